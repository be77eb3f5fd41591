' Stand-in for the maker's options manager (CROpcMgr80): the module's option rows (SIS_OPCAO_MODULO) and a dialog to edit them.
Imports CRSql80.CRBanco

Namespace CROpcMgr80

    Public Class CRGerenciadorOpcoes
        Public CR_Conexao As ADODB.Connection
        Public CR_NroModulo As Short
        Public CR_NomeModulo As String = ""
        Public CR_ClasseBD As Short
        Public CR_UserNivel As Short
        Public CR_MostraTitulo As Boolean
        Public CR_NomeComputador As String = ""
        Public CR_UserID As String = ""
        Public CR_AuditAtiva As Boolean

        ''' <summary>True when the module's option rows can be read.</summary>
        Public Function CR_Inicializa() As Boolean
            Try
                Valor(CR_Conexao, "SELECT COUNT(*) FROM SIS_OPCAO_MODULO WHERE NroModulo = ?", CR_NroModulo)
                Return True
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Opções")
                Return False
            End Try
        End Function

        ''' <summary>The value of option pOpcao of the module; empty when it has no row.</summary>
        Public Function CR_GetValorOpcao(ByVal pOpcao As Integer) As String
            Return Texto(Valor(CR_Conexao, "SELECT Valor FROM SIS_OPCAO_MODULO WHERE NroModulo = ? AND NroOpcao = ?", CR_NroModulo, pOpcao))
        End Function

        ''' <summary>The module's options in a grid; OK saves the values (in the audit trail too when CR_AuditAtiva). 1 when saved, 0 when cancelled.</summary>
        Public Function CR_Exibe() As Short
            Dim rs = Abre(CR_Conexao, "SELECT NroOpcao, Descricao, Valor FROM SIS_OPCAO_MODULO WHERE NroModulo = ? ORDER BY NroOpcao", CR_NroModulo)
            Using f As New Form With {.Text = "Opções - " & CR_NomeModulo, .Width = 560, .Height = 400, .StartPosition = FormStartPosition.CenterScreen}
                Dim g As New DataGridView With {.Name = "grOpcoes", .Dock = DockStyle.Fill, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False,
                    .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill}
                g.Columns.Add("NroOpcao", "Opção") : g.Columns.Add("Descricao", "Descrição") : g.Columns.Add("Valor", "Valor")
                g.Columns(0).ReadOnly = True : g.Columns(1).ReadOnly = True
                Do While Not rs.EOF
                    g.Rows.Add(rs.Fields("NroOpcao").Value, Texto(rs.Fields("Descricao").Value), Texto(rs.Fields("Valor").Value))
                    rs.MoveNext()
                Loop
                rs.Close()
                Dim painel As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .FlowDirection = FlowDirection.RightToLeft, .Height = 36}
                Dim cancela As New Button With {.Name = "cmdCancela", .Text = "Cancelar", .DialogResult = DialogResult.Cancel}
                Dim ok As New Button With {.Name = "cmdOK", .Text = "OK", .DialogResult = DialogResult.OK}
                painel.Controls.Add(cancela) : painel.Controls.Add(ok)
                f.Controls.Add(g) : f.Controls.Add(painel)
                f.AcceptButton = ok : f.CancelButton = cancela
                If f.ShowDialog() <> DialogResult.OK Then Return 0
                g.EndEdit()
                For Each r As DataGridViewRow In g.Rows
                    Abre(CR_Conexao, "UPDATE SIS_OPCAO_MODULO SET Valor = ? WHERE NroModulo = ? AND NroOpcao = ?", Texto(r.Cells(2).Value), CR_NroModulo, r.Cells(0).Value)
                Next
                If CR_AuditAtiva Then Abre(CR_Conexao, "INSERT INTO SIS_AUDITORIA (DataHora, CodUsuario, NroModulo, NomeEstacao, Descricao) VALUES (?, ?, ?, ?, ?)",
                                           Now, CR_UserID, CR_NroModulo, CR_NomeComputador, "Opções do módulo " & CR_NomeModulo)
            End Using
            Return 1
        End Function
    End Class

End Namespace
