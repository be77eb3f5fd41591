Imports System.Linq
Imports RegPes

''' <summary>The main window's menus, behind the licence check, logged in as ADMIN with the seed's company chosen.</summary>
Public Class MenuTests

    ''' <summary>Each menu item that opens a screen, and the screen (jobs-regpes.md §1): the form's class, or the title of a dialog.</summary>
    Private Shared ReadOnly Telas As String()() = {
        ({"mnuCadOpc_000", "f77CadBasico"}), ({"mnuCadOpc_001", "f76EstrutExtCadastro"}), ({"mnuCadOpc_003", "f76HorarioGrupo"}),
        ({"mnuCadOpc_004", "f76HorarioCadastro"}), ({"mnuCadOpc_006", "fTpDepen"}), ({"mnuCadOpc_007", "fTpMovim"}),
        ({"mnuCadOpc_008", "fTpAfast"}), ({"mnuCadOpc_009", "f77TipoPessoa"}), ({"mnuCadOpc_010", "f76DisciplinaTpOcorr"}),
        ({"mnuCadOpc_012", "fDirSind"}), ({"mnuCadOpc_014", "f76DisciplinaMotPunicao"}), ({"mnuCadOpc_016", "F77AlojamentoCadastro"}),
        ({"mnuCadOpc_020", "F77CadSolicDepend"}),
        ({"mnuCadOpcBxd_000", "f77Baixada"}), ({"mnuCadOpcBxd_001", "f77BaixadaHist"}), ({"mnuCadOpcBxd_002", "f77BaixadaMunicipio"}),
        ({"mnuCadOpcBxd_003", "f77BaixadaImporta"}), ({"mnuCadOpcBxd_004", "f77BaixadaRelatorio"}),
        ({"mnuRLegOpc_000", "f76HistoricoAfastamentosNv"}), ({"mnuRLegOpc_001", "fMovimento"}), ({"mnuRLegOpc_002", "f76TransfColab"}),
        ({"mnuRLegOpc_006", "f76FichaRegistro"}), ({"mnuRLegOpc_007", "F77GerFotos"}), ({"mnuRLegOpc_008", "f77CadSolicMovimento"}),
        ({"mnuRLegOpc_009", "F77Substitutos"}),
        ({"mnuRLegHst_000", "fHstMov"}), ({"mnuRLegHst_001", "f77HistoricoSalarial"}), ({"mnuRLegHst_002", "fFeriasHistPerAqs"}),
        ({"mnuRLegHst_003", "f76HistoricoLotacao"}), ({"mnuRLegHst_004", "f76HistoricoCodGfip"}), ({"mnuRLegHst_005", "f76HistoricoDisciplinar"}),
        ({"mnuRLegHst_006", "f76HistoricoVisto"}), ({"mnuRLegHst_007", "f76HistoricoSubstituicao"}), ({"mnuRLegHst_008", "f77LicPremioHistPerAqs"}),
        ({"mnuRLegHst_009", "fHstContSind"}), ({"mnuRLegHst_010", "f77HistoricoConvTrabInterm"}), ({"mnuRLegHst_011", "f77HistoricoMultAmbTrab"}),
        ({"mnuRLegHst_012", "f77HistPerDescPJur"}),
        ({"mnuManutOpc_000", "f76AlteraTipoPessoa"}), ({"mnuManutOpc_001", "f77VinculacaoProjetos"}), ({"mnuManutOpc_002", "f76CadExtensaoReajuste"}),
        ({"mnuManutOpc_003", "f76AltDtAdmissao"}), ({"mnuManutOpc_004", "f76ManutCmpExtensao"}), ({"mnuManutOpc_005", "f77RotCopCadInd"}),
        ({"mnuRelOpc_000", "fAniverImp"}), ({"mnuRelOpc_001", "fEmissDocum"}), ({"mnuRelOpc_002", "f77RelacaoColaboradores"}),
        ({"mnuRelOpc_003", "f77RelacaoEnderecos"}), ({"mnuRelOpc_004", "fEtqCPonto"}), ({"mnuRelOpc_005", "fRelVcCtrImp"}),
        ({"mnuRelOpc_006", "fRelSalCtbrImp"}), ({"mnuRelOpc_007", "f76RelPerfilEstatistico"}), ({"mnuRelOpc_008", "f77MovimPessoalNew"}),
        ({"mnuRelOpc_009", "f77ConsistenciaVinculos"}), ({"mnuRelOpc_010", "f77RelSalMat"}), ({"mnuRelOpc_016", "f77FichaAnotacaoCTPS"}),
        ({"mnuRelOpc_018", "f77MobilityBranch"}), ({"mnuRelOpc_020", "f77DlgRelatEspecial"}),
        ({"mnuRelGrafOpc_000", "f76GrafAfastamento"}), ({"mnuRelGrafOpc_001", "f76GrafMovimento"}), ({"mnuRelGrafOpc_002", "f77GrafAbsenteismo"}),
        ({"mnuRelExpOpc_000", "f77ExpColaboradores"}), ({"mnuRelExpOpc_001", "f77ExpDependentes"}),
        ({"mnuAjuOpc_002", "f77InfoSessao"}), ({"mnuArqOpc_002", "janela Altera a Senha"}), ({"mnuOpcoes", "janela Opções"})}

    ''' <summary>Windows that opened while a step ran (modal ones are closed by the timer, after they are noted).</summary>
    Private ReadOnly mVistas As New List(Of String)
    ''' <summary>
    ''' A modal dialog keeps PerformClick from returning until it closes; the timer ticks every 300
    ''' ms while the dialog runs its message loop, so it can note such windows and close them.
    ''' </summary>
    Private WithEvents mFecha As New Timer With {.Interval = 300}
    ''' <summary>
    ''' The main window, set by the test before any click and left out by Abertas.
    ''' </summary>
    Private mdi As MDIRegPes

    Private Function Abertas() As List(Of Form)
        ' Only visible forms other than the main window count, so hidden forms never show up as
        ' opened.
        Return Application.OpenForms.Cast(Of Form)().Where(Function(f) f IsNot mdi AndAlso f.Visible).ToList()
    End Function

    Private Shared Function Nome(ByVal f As Form) As String
        ' Program forms are named by their class, the way the second column of Telas writes them.
        If TypeOf f Is VBLibrary.VB6Form Then Return f.GetType().Name
        ' Any other form that is not a message box is named "janela " plus its caption, as in
        ' "janela Opções" in Telas.
        If f.GetType().Name <> "MessageBoxForm" Then Return "janela " & f.Text
        ' A message box's text is read from its non-public msgbox_text field by reflection; if
        ' that field isn't found, only the caption is kept.
        Dim campo = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Return "mensagem: " & f.Text & " " & If(campo Is Nothing, "", CStr(campo.GetValue(f)))
    End Function

    Private Sub Fecha(ByVal f As Form)
        ' Noted before closing, so Clica's result includes it even when the timer closed it during
        ' the click.
        mVistas.Add(Nome(f))
        If TypeOf f Is VBLibrary.VB6Form Then
            ' Program forms are unloaded through Unload6, not plain Close.
            VBLibrary.VB6Methods.Unload6(f)
        ElseIf f.GetType().Name = "MessageBoxForm" Then
            ' A question is answered with its first button (Yes, OK), as a user who goes on would.
            f.Controls.OfType(Of Button)().First().PerformClick()
        Else
            f.Close()
        End If
    End Sub

    Private Sub mFecha_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles mFecha.Tick
        ' Only modal windows are handled here; modeless ones are closed by Clica after the click
        ' returns.
        For Each f In Abertas().Where(Function(x) x.Modal)
            ' With mSenha set, a Login dialog is answered instead of closed, and is still noted as
            ' "janela Login", the exact text the test expects.
            If mSenha <> "" AndAlso f.Text = "Login" Then
                mVistas.Add("janela Login")
                Respondedor.Entra("ADMIN", mSenha).Invoke(f)
            Else
                Fecha(f)
            End If
        Next
    End Sub

    ''' <summary>When set, the login dialog (unlocking the module) is answered with ADMIN and this password.</summary>
    Private mSenha As String = ""

    ''' <summary>Clicks a menu item and returns what opened, then closes it.</summary>
    Private Function Clica(ByVal item As VBLibrary.VB6Menu) As String
        ' Each click reports only its own windows.
        mVistas.Clear()
        ' Snapshot taken before the click, so only windows new since then are closed below.
        Dim antes = Abertas()
        Try
            item.PerformClick()
        Catch ex As Exception
            ' An exception becomes part of the result instead of ending the test, so every menu
            ' item still gets checked.
            mVistas.Add("exceção: " & ex.Message)
        End Try
        ' Lets windows shown by the click finish appearing before they are compared with the
        ' snapshot.
        Application.DoEvents()
        ' ToList copies the difference first, because closing a form changes Application.OpenForms
        ' during the loop.
        For Each f In Abertas().Except(antes).ToList()
            Fecha(f)
        Next
        Application.DoEvents()
        ' A click that opened f77CadBasico and then a message returns "f77CadBasico, mensagem: …",
        ' which the test counts as a failure.
        Return String.Join(", ", mVistas)
    End Function

    <Fact>
    Public Sub EscolhaDaEmpresa_LigaOsMenus_ECadaItemFazOSeuTrabalho()
        Dim faltas As New List(Of String)
        Ambiente.NaJanelaPrincipal(
            Sub(m)
                mdi = m
                ' The timer runs only while the main window is up and the items are being clicked.
                mFecha.Start()
                For Each t In Telas
                    ' CallByName reads the menu field named in the first column of Telas.
                    Dim item = DirectCast(CallByName(mdi, t(0), CallType.Get), VBLibrary.VB6Menu)
                    Dim viu = Clica(item)
                    ' It fails if the result doesn't start with the expected screen, or if it has
                    ' a comma, which means more than one window was noted.
                    If Not viu.StartsWith(t(1)) OrElse viu.Contains(",") Then faltas.Add(t(0) & " (" & item.Text & "): esperava " & t(1) & ", abriu [" & viu & "]")
                Next
                ' The items that act on the main window itself.
                Dim acao = Sub(nome As String, esperado As String, feito As Func(Of Boolean))
                               ' The same Clica as the screen items, but esperado must match
                               ' exactly and feito is checked after the click.
                               Dim viu = Clica(DirectCast(CallByName(mdi, nome, CallType.Get), VBLibrary.VB6Menu))
                               If viu <> esperado OrElse Not feito() Then faltas.Add(nome & ": abriu [" & viu & "]")
                           End Sub
                ' The title option's state before the click, so the toggle is checked whichever
                ' way it started.
                Dim titulos = mdi.mnuArqOpc_004.Checked
                ' The click must flip the check mark, and HSIS.MostraTituloTBar must end up equal
                ' to it.
                acao("mnuArqOpc_004", "", Function() mdi.mnuArqOpc_004.Checked <> titulos AndAlso HSIS.MostraTituloTBar = mdi.mnuArqOpc_004.Checked)
                ' Without a password, mnuArqOpc_003 disables mnuCadastros and mnuRelat and opens
                ' no window.
                acao("mnuArqOpc_003", "", Function() Not mdi.mnuCadastros.Enabled AndAlso Not mdi.mnuRelat.Enabled)
                ' Setting mSenha makes the timer answer the Login dialog that the next click of
                ' the same item raises.
                mSenha = "regpes80"
                ' With the login answered, both menus must be enabled again.
                acao("mnuArqOpc_003", "janela Login", Function() mdi.mnuCadastros.Enabled AndAlso mdi.mnuRelat.Enabled)
                ' Cleared, so no later Login dialog is answered.
                mSenha = ""
                ' mnuArqOpc_000 opens no window and shows picSelEmp.
                acao("mnuArqOpc_000", "", Function() mdi.picSelEmp.Visible)
                mFecha.Stop()
            End Sub)
        ' All failures are collected and reported together, one per line.
        Assert.True(faltas.Count = 0, String.Join(Environment.NewLine, faltas))
    End Sub

End Class
