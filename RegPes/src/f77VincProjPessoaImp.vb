' Runs a print dialog for worker-to-project links. Loading fills the person-type list, defaults
' the reference competência, shapes the layout by the module's apportionment type and prepares the
' report manager kept in Report1. The toolbar's print button calls sImprime, which turns the
' dialog's inputs into a selection formula and report formulas, then runs the report that matches
' the ticked option.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports ADODB
Imports VBLibrary
Imports VBLibrary.VBRUN
Imports VBLibrary.FileSystem
Imports VBLibrary.Strings
Imports CRLib80
Imports CRCustom80
Imports CRSql80
Imports CRResMgr80
Imports CRLibFAD80
Imports CRFatorMgr80
Imports CRTPes80

Partial Friend Class f77VincProjPessoaImp
    Inherits VBLibrary.VB6Form

    ''' <summary>
    ''' Replaced in Form_Load and kept for the life of the form, so each print from sImprime reuses
    ''' that manager and its preview settings.
    ''' </summary>
    Dim Report1 As New CRRelMgr80.CRGerenciadorRelatorios

    Private vtTpPess() As Object

    Private Sub cmdDesmTodos_Click() Handles cmdDesmTodos.Click

        Dim wTpPes As Short

        For wTpPes = 0 To lstTpPes.ListCount - 1

            lstTpPes.Selected(wTpPes) = False

        Next wTpPes

    End Sub

    Private Sub cmdSelTodos_Click() Handles cmdSelTodos.Click

        Dim wTpPes As Short

        For wTpPes = 0 To lstTpPes.ListCount - 1

            lstTpPes.Selected(wTpPes) = True

        Next wTpPes

    End Sub

    Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado

        ' SAI unloads the form, IMPRIME prints, and any other key does nothing.
        Select Case Button.Key

            Case "SAI" : VB6Methods.Unload6(Me)

            Case "IMPRIME"

                Call sImprime()

        End Select

    End Sub

    Private Sub Form_Load() Handles MyBase.Load

        Call CR77Lib.setaHelpContextID(Me)
        Call CR77LibView.CR_s76CenterForm(Me)

        Call CRTBAR1.CR_MostraTitulo(CR77LibLogin.HSIS.MostraTituloTBar)

        Call CRTBAR1.CR_SetBarra("0000001")

        ' Year followed by a zero-padded month, six characters, which is the shape sImprime
        ' requires.
        txeCompetReferencia.Text = CStr(Year(Today)) & VB6Methods.Format6(Month(Today), "0#", 0, 0)

        ' carrega conteudo de tipos de pessoal
        Call CR77Lib.oModObj.CR_sCarregaTpPessLstBox(lstTpPes, 2)

        ' Types 0 and 1 hide the vacation-situation option and the days-limit frame and shrink the
        ' form; any other type shows them. sImprime ignores hidden options, so report 4 can only
        ' be picked under the other types.
        If A_ADM.A_TipoRateioProjeto = 0 Then
            opAfast(4).Visible = False
            frRelat.Height = 1550
            frDiasLimite.Visible = False
            Me.Height = 5175
        ElseIf A_ADM.A_TipoRateioProjeto = 1 Then
            opAfast(4).Visible = False
            frRelat.Height = 1550
            frDiasLimite.Visible = False
            Me.Height = 5175
        Else
            opAfast(4).Visible = True
            frRelat.Height = 1815
            frDiasLimite.Visible = True
            Me.Height = 5835
        End If
        ' Sent to the reports as DiasLimite; sImprime reads it with Val, so text that is not
        ' numeric becomes 0.
        txDiasLimite.Text = "30"

        Report1 = New CRRelMgr80.CRGerenciadorRelatorios
        Call CR77LibRelats.CR_s77SetRPreviewDim(Report1, "Vinculação de Colaboradores a Projetos")

        ' With no current branch number, the branch-only option is disabled, so the selection is
        ' never narrowed to branch 0.
        If A_ADM.P_pjpNroFilial = 0 Then
            optOpc(1).Enabled = False
        End If


    End Sub

    Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload

    End Sub

    ''' <summary>
    ''' Prints the chosen view of the project links in force in the reference competência: 0
    ''' projects by worker, 1 workers by project, 2 shares that don't add up, 3 workers without a
    ''' main project, 4 vacation situation (with the days limit); for the company or the current
    ''' branch and the ticked person types (none ticked: all), as the other print dialogs hand
    ''' their report and selection to the report manager.
    ''' </summary>
    Private Sub sImprime()
        Dim vRelat() As String = {"rapjcl", "rapjpr", "rapjpi", "rapjsp", "rapjsf"}
        Dim sTabela As String
        Dim sSele As String
        Dim sTipos As String = ""
        Dim sCompet As String
        Dim i As Short
        On Error GoTo Erro_Imprime

        sCompet = CRLib80.CRBiblioteca.GetTextBoxValue(txeCompetReferencia)
        ' Only six characters whose last two give a month from 1 to 12 pass, so 202413 is rejected
        ' and 202412 passes; the year digits are not checked.
        If Len(sCompet) <> 6 OrElse Val(Right(sCompet, 2)) < 1 OrElse Val(Right(sCompet, 2)) > 12 Then
            CR77Lib.oErr.CR_Msg(22, 16, "Crítica")
            txeCompetReferencia.SetFocus()
            Exit Sub
        End If
        ' The links live in the table of the apportionment type the module uses.
        sTabela = If(A_ADM.A_TipoRateioProjeto = 0, "PROJETO_PESSOA", If(A_ADM.A_TipoRateioProjeto = 1, "PROJETO_PESSOA_ATIV", "PROJETO_PESSOA_ATIV_LOTAC"))

        ' Starts from the logged-in company and leaves out candidates; every later clause is
        ' appended with AND.
        sSele = "{MATRICULA_EXTERNA.mteCodEmpresa} = '" & CR77LibLogin.HSIS.CodEmpresa & "' AND {MATRICULA_EXTERNA.mteCandidato} = 0"
        If optOpc(1).Value Then sSele = sSele & " AND {MATRICULA_EXTERNA.mteNroFilial} = " & A_ADM.P_pjpNroFilial
        ' A link is in force when it began on or before the competência and either has no end (0)
        ' or ends on or after it.
        sSele = sSele & " AND {" & sTabela & ".pjpCompetInicial} <= " & sCompet
        sSele = sSele & " AND ({" & sTabela & ".pjpCompetFinal} = 0 OR {" & sTabela & ".pjpCompetFinal} >= " & sCompet & ")"
        For i = 0 To lstTpPes.ListCount - 1
            ' The text before the first hyphen of each ticked entry becomes a quoted item, so
            ' ticks on "1 - A" and "3 - B" give '1', '3'.
            If lstTpPes.Selected(i) Then sTipos = sTipos & If(sTipos = "", "'", ", '") & Trim(Split(lstTpPes.List(i), "-")(0)) & "'"
        Next i
        If sTipos <> "" Then sSele = sSele & " AND {PESSOA_PESS.pesTipoPessoa} in [" & sTipos & "]"
        ' Appends the user's access restriction by branch and lotação.
        sSele = sSele & CR77Lib.CR_GetSqlRelRestricao(CR77LibLogin.HSIS.CodEmpresa, "{MATRICULA_EXTERNA.mteNroFilial}", "{PESSOA_FUNC.pfuCodLotacao}", CType(CR77Lib.oModObj.CR_TipoRestricao, CRSegMgr80.cr_Base.crEnumTipoRestricao))

        MousePointer = VBRUN.MousePointerConstants.vbHourglass
        Report1.LogOnServer(CR77Lib.CR_oRegConexao.FonteDados, CR77Lib.CR_oRegConexao.UserID, CR77Lib.CR_oRegConexao.UserPWD)
        Report1.SelectionFormula = sSele
        Report1.SetFormula("Competencia= " & sCompet, 0)
        Report1.SetFormula("LotVinculadas= " & chkLotVinc.Value, 1)
        Report1.SetFormula("TipoRateio= " & A_ADM.A_TipoRateioProjeto, 2)
        Report1.SetFormula("DiasLimite= " & Val(txDiasLimite.Text), 3)
        ' Each option that is both visible and selected sets the file name.
        For i = 0 To 4
            If opAfast(i).Visible And opAfast(i).Value Then Report1.ReportFileName = CR77Lib.CR_f76MontaNomeExterno(vRelat(i), False, 0)
        Next i
        ' A false result shows the manager's own error. Runtime errors go to Erro_Imprime, which
        ' resumes at Fim_Imprime, so the pointer is restored either way.
        If Not Report1.Action(1) Then
            CR77Lib.oErr.CR_ExibeErros(Report1.CodErro, Report1.MsgErro, 16, "Impressão", 0)
        End If
Fim_Imprime:
        MousePointer = VBRUN.MousePointerConstants.vbDefault
        Exit Sub
Erro_Imprime:
        CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Impressão", 0)
        Resume Fim_Imprime
    End Sub
End Class
