' Stand-in for the maker's login manager (CRLgnMgr80): the module's own login dialogs, checked against SIS_USUARIO.
Imports CRSql80.CRBanco

Namespace CRLgnMgr80

    ''' <summary>The user a login accepted: SIS_USUARIO with its level (SIS_NIVEL).</summary>
    Public Class CRPerfil
        Public CR_UserID As String = ""
        Public CR_UserNivel As Short
        Public CR_UserNomeNivel As String = ""
        Public CR_UserPrivilegioNivel As String = ""
    End Class

    Public Class CRGerenciadorLogin
        ''' <summary>Where SIS_USUARIO is read; CRLib80.CRBiblioteca.CR_oConexao when not given.</summary>
        Public CR_Conexao As ADODB.Connection

        ''' <summary>Asks pUsuario's password again (to unlock the module); Nothing when cancelled.</summary>
        Public Function CR_LoginInterno(ByVal pUsuario As String) As CRPerfil
            Return Login(pUsuario, False)
        End Function

        ''' <summary>As CR_LoginInterno, but another user may log in instead.</summary>
        Public Function CR_LoginInternoFlexivel(ByVal pUsuario As String) As CRPerfil
            Return Login(pUsuario, True)
        End Function

        ''' <summary>Changes pUsuario's password: the current one, then the new one twice. True once changed.</summary>
        Public Function CR_TrocaSenha(ByVal pUsuario As String) As Boolean
            Using d As New Dialogo("Altera a Senha", pUsuario, False, True)
                Do While d.ShowDialog() = DialogResult.OK
                    If Perfil(d.Usuario, d.Senha) Is Nothing Then
                        MsgBox("Senha atual inválida.", MsgBoxStyle.Critical, d.Text)
                    ElseIf d.NovaSenha = "" OrElse d.NovaSenha <> d.Confirmacao Then
                        MsgBox("A nova senha e a confirmação devem ser iguais e não vazias.", MsgBoxStyle.Critical, d.Text)
                    Else
                        Abre(CRLib80.Conexao(CR_Conexao), "UPDATE SIS_USUARIO SET Senha = ? WHERE CodUsuario = ?", d.NovaSenha, UCase(d.Usuario))
                        Return True
                    End If
                Loop
            End Using
            Return False
        End Function

        Private Function Login(ByVal pUsuario As String, ByVal pTrocaUsuario As Boolean) As CRPerfil
            Using d As New Dialogo("Login", pUsuario, pTrocaUsuario, False)
                Do While d.ShowDialog() = DialogResult.OK
                    Dim p = Perfil(d.Usuario, d.Senha)
                    If p IsNot Nothing Then Return p
                    MsgBox("Usuário ou senha inválidos.", MsgBoxStyle.Critical, d.Text)
                    d.Senha = ""
                Loop
            End Using
            Return Nothing
        End Function

        ''' <summary>The user's profile when the password matches (case counts), else Nothing.</summary>
        Private Function Perfil(ByVal pUsuario As String, ByVal pSenha As String) As CRPerfil
            Dim rs = Abre(CRLib80.Conexao(CR_Conexao), "SELECT U.CodUsuario, U.Senha, U.Nivel, N.Denominacao, N.Privilegio FROM SIS_USUARIO U" &
                          " LEFT JOIN SIS_NIVEL N ON N.Nivel = U.Nivel WHERE U.CodUsuario = ?", UCase(Trim(pUsuario)))
            Dim p As CRPerfil = Nothing
            If Not rs.EOF AndAlso String.Equals(Texto(rs.Fields("Senha").Value), pSenha, StringComparison.Ordinal) Then
                p = New CRPerfil With {.CR_UserID = Texto(rs.Fields("CodUsuario").Value), .CR_UserNivel = CShort(Val(Texto(rs.Fields("Nivel").Value))),
                    .CR_UserNomeNivel = Texto(rs.Fields("Denominacao").Value), .CR_UserPrivilegioNivel = Texto(rs.Fields("Privilegio").Value)}
            End If
            rs.Close()
            Return p
        End Function
    End Class

    ''' <summary>User and password, and for a change of password the new one twice.</summary>
    Friend Class Dialogo
        Inherits Form
        Private txUsuario, txSenha, txNova, txConfirma As TextBox

        Public Sub New(ByVal titulo As String, ByVal usuario As String, ByVal trocaUsuario As Boolean, ByVal novaSenha As Boolean)
            Text = titulo : FormBorderStyle = FormBorderStyle.FixedDialog : MaximizeBox = False : MinimizeBox = False
            StartPosition = FormStartPosition.CenterScreen : ClientSize = New Size(300, If(novaSenha, 160, 100))
            txUsuario = Campo("Usuário:", 10, usuario)
            txUsuario.Name = "txUsuario" : txUsuario.ReadOnly = Not trocaUsuario
            txSenha = Campo(If(novaSenha, "Senha atual:", "Senha:"), 40, "")
            txSenha.Name = "txSenha"
            If novaSenha Then
                txNova = Campo("Nova senha:", 70, "") : txNova.Name = "txNova"
                txConfirma = Campo("Confirmação:", 100, "") : txConfirma.Name = "txConfirma"
            End If
            Dim ok As New Button With {.Name = "cmdOK", .Text = "OK", .DialogResult = DialogResult.OK, .Location = New Point(130, ClientSize.Height - 30), .Width = 75}
            Dim cancela As New Button With {.Name = "cmdCancela", .Text = "Cancelar", .DialogResult = DialogResult.Cancel, .Location = New Point(215, ClientSize.Height - 30), .Width = 75}
            Controls.Add(ok) : Controls.Add(cancela)
            AcceptButton = ok : CancelButton = cancela
            If trocaUsuario OrElse usuario = "" Then ActiveControl = txUsuario Else ActiveControl = txSenha
        End Sub

        Private Function Campo(ByVal rotulo As String, ByVal y As Integer, ByVal valor As String) As TextBox
            Controls.Add(New Label With {.Text = rotulo, .Location = New Point(10, y + 3), .AutoSize = True})
            Dim t As New TextBox With {.Text = valor, .Location = New Point(100, y), .Width = 190}
            If rotulo <> "Usuário:" Then t.UseSystemPasswordChar = True
            Controls.Add(t)
            Return t
        End Function

        Public ReadOnly Property Usuario As String
            Get
                Return txUsuario.Text
            End Get
        End Property

        Public Property Senha As String
            Get
                Return txSenha.Text
            End Get
            Set(ByVal value As String)
                txSenha.Text = value
            End Set
        End Property

        Public ReadOnly Property NovaSenha As String
            Get
                Return txNova.Text
            End Get
        End Property

        Public ReadOnly Property Confirmacao As String
            Get
                Return txConfirma.Text
            End Get
        End Property
    End Class

End Namespace
