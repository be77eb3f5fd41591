' Prints a birthday report for a chosen month. The user picks a month, one or more person types, a
' scope (the logged company, one branch, or all companies) and break and page options. The
' toolbar's print button then runs sImprime, which builds a selection formula and named formulas
' from those controls and sends them to the report manager. Form_Load fills the branch combo and
' the type list, decides whether the break frame is shown, and prepares Report1, which Form_Unload
' releases.
Imports VBLibrary
Imports VBLibrary.VBKernel
Imports VB = Microsoft.VisualBasic

Partial Class fAniverImp
  Inherits VBLibrary.VB6Form


    Private CodPessoa As Integer
    Private P_CodAgrupMatr As String = ""
    Private P_TipoPessoa As String = ""
    Private P_PesFisJur As Short
    Private P_PesFisCadastro As Short
    Private Report1 As CRRelMgr80.CRGerenciadorRelatorios = New CRRelMgr80.CRGerenciadorRelatorios
    ''' <summary>
    ''' Holds the codes of the selected person types from index 1 to Ct; index 0 is never used.
    ''' sImprime resizes it on each print.
    ''' </summary>
    Private vtTpPess() As Object

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponents()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub InitializeComponents()
        MyBase.ObjectIsInitializing = True
        InitializeComponent()
        opTpRel = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {opTpRel_001, opTpRel_000})
        optOpc = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {optOpc_002, optOpc_001, optOpc_000})
        opQbrLT = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {opQbrLT_000, opQbrLT_001})
        MyBase.ObjectIsInitializing = False
    End Sub

    ''' <summary>
    ''' Page break on a new page only applies when breaking by lotação, so chkPagNova ends up
    ''' unchecked in both branches and is enabled only while the break is on.
    ''' </summary>
    Private Sub chkQbrLot_Click() Handles chkQbrLot.Click
        If chkQbrLot.Value = 1 Then
            Me.chkPagNova.Value = VBLibrary.VBRUN.CheckBoxConstants.vbUnchecked
            Me.chkPagNova.Enabled = True
        Else
            Me.chkPagNova.Enabled = False
            Me.chkPagNova.Value = VBLibrary.VBRUN.CheckBoxConstants.vbUnchecked
        End If
    End Sub

    Private Sub cmdDesmTodos_Click() Handles cmdDesmTodos.Click
        Dim intCont As Short
        With lstTpPes
            For intCont = 0 To (.ListCount - 1)
                .set_Selected(intCont, False)
            Next intCont
        End With
    End Sub

    ''' <summary>
    ''' Checks the month and the type selection, then composes the selection formula in this order:
    ''' company, candidate flag, branch, type list, restriction text. It sets formulas 0 to 4, picks
    ''' the report file and runs the report.
    ''' </summary>
    Private Sub sImprime()

        On Error GoTo Trata_Erro
        Dim II, Ct As Short

        Dim strSql, strSql2 As String
        Dim StrVList As String

        Dim I As Short
        Dim intResp As Short

        ' Val turns non-numeric text into 0, so "abc" fails here just like "13".
        If Val(txMes.Text) < 1 Or Val(txMes.Text) > 12 Then
            CR77Lib.oErr.CR_Msg(21, 64, "Crítica")
            txMes.SetFocus()
            Exit Sub
        End If

        'Carrega os Tipos de Pessoas Selecionadas
        Ct = 0
        ' Each list entry must contain "-": the code is the text before the first dash, so
        ' "03-Aluno" gives "03".
        For II = 0 To lstTpPes.ListCount - 1
            If lstTpPes.get_Selected(II) Then
                StrVList = lstTpPes.get_List(II)
                I = InStr(StrVList, "-")
                StrVList = VB.Left(StrVList, I - 1)

                Ct = Ct + 1
                ReDim Preserve vtTpPess(Ct)
                vtTpPess(Ct) = StrVList
            End If
        Next II

        'Se não houver tipo de pessoa, exibe a msg de alerta
        If Ct = 0 Then
            Dim _oExcept1 As CRErro80.CRGerenciadorDeErros
            _oExcept1 = CR77Lib.oErr
            _oExcept1.CR_Msg(264, 16, "Crítica")
            Exit Sub
        End If
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass


        Report1.LogOnServer(CR77Lib.CR_oRegConexao.FonteDados, CR77Lib.CR_oRegConexao.UserID, CR77Lib.CR_oRegConexao.UserPWD)

        ' optOpc(2) means all companies. Without it the filter is limited to the logged-in
        ' company, and the formula begins with the company test.
        If optOpc(2).Value = False Then
            strSql = "{MATRICULA_EXTERNA.mteCodEmpresa} = '" & CR77LibLogin.HSIS.CodEmpresa & "' AND"
        End If
        strSql = strSql & " {MATRICULA_EXTERNA.mteCandidato} = 0"

        ' optOpc(1) limits the report to the branch chosen in cbFilial, using that item's ItemData
        ' as the branch number.
        If optOpc(1).Value = True Then
            strSql = strSql & " AND{MATRICULA_EXTERNA.mteNroFilial} = " & cbFilial.ItemData(cbFilial.ListIndex)
        End If

        ' With codes A and B this appends " AND {PESSOA_PESS.pesTipoPessoa} in ['A', 'B'", and the
        ' bracket is closed just below.
        For II = 1 To Ct
            If II = 1 Then
                strSql = strSql & " AND {PESSOA_PESS.pesTipoPessoa} in ['" & vtTpPess(II) & "'"
            Else
                strSql = strSql & ", '" & vtTpPess(II) & "'"
            End If
        Next II

        If Ct > 0 Then
            strSql = strSql & "]"
        End If

        ' Adds the branch and lotação restrictions that apply to the user's restriction type.
        strSql2 = CR77Lib.CR_GetSqlRelRestricao(CR77LibLogin.HSIS.CodEmpresa, "{MATRICULA_EXTERNA.mteNroFilial}", "{PESSOA_FUNC.pfuCodLotacao}", CR77Lib.oModObj.CR_TipoRestricao)
        strSql = strSql & strSql2

        Report1.SelectionFormula = strSql
        ' Doubles any single quotes so that a company name with an apostrophe stays a valid string
        ' literal.
        Report1.SetFormula("NomEmpr= '" & Replace(CR77LibLogin.HSIS.NomeEmpresa, "'", "''") & "'", 0)
        Report1.SetFormula("MesAniver= " & Val(txMes.Text) & "", 1)
        Report1.SetFormula("QbrLot= " & Me.chkQbrLot.Value, 2)
        Report1.SetFormula("PagNova= " & Me.chkPagNova.Value, 3)

        'Seta a quebra por Time ou Lotação
        If opQbrLT(0).Value = True Then
            Report1.SetFormula("I_PacRelTime= " & "0", 4)
        Else
            Report1.SetFormula("I_PacRelTime= " & "1", 4)
        End If

        ' The first report-type option selects the "raaniv" layout; otherwise "raanva" is used.
        If opTpRel(0).Value = True Then

            Report1.ReportFileName = CR77Lib.CR_f76MontaNomeExterno("raaniv", False, 0)
        Else
            Report1.ReportFileName = CR77Lib.CR_f76MontaNomeExterno("raanva", False, 0)
        End If

        If Not Report1.Action(1) Then
            intResp = CR77Lib.oErr.CR_ExibeErros(Report1.CodErro, Report1.MsgErro, 16, "Impressão", 0)
        End If
' The cursor is restored whether the report succeeded or the error handler ran.
Trata_Fim:
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Exit Sub
Trata_Erro:
        intResp = CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Impressão", 0)
        Resume Trata_Fim
    End Sub

    Private Sub cmdSelTodos_Click() Handles cmdSelTodos.Click
        Dim intCont As Short

        With lstTpPes
            For intCont = 0 To .ListCount - 1
                .set_Selected(intCont, True)
            Next intCont
        End With
    End Sub


    ''' <summary>
    ''' "SAI" closes the form and "IMPRIME" prints; other keys are ignored.
    ''' </summary>
    Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado
        On Error GoTo Trata_Erro
        Dim intResp As Short

        Select Case Button.Key
            Case "SAI"
                VB6Methods.Unload6(Me)
            Case "IMPRIME"
                sImprime()
        End Select
        Exit Sub
Trata_Erro:
        intResp = CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Operação", 0)

    End Sub


    Private Sub Form_Load() Handles MyBase.Load
        CR77Lib.setaHelpContextID(Me)

        Me.Icon = CR77LibView.FMDI.Icon

        Me.Top = 500
        Me.Left = 2070

        CRTBAR1.CR_MostraTitulo(CR77LibLogin.HSIS.MostraTituloTBar)
        CRTBAR1.CR_SetBarra("0000001")

        ' The all-companies option is offered only to users with no restriction.
        If CR77Lib.oSegMgr.CR_Restricao = 0 Then
            optOpc(2).Enabled = True
        Else
            optOpc(2).Enabled = False
        End If

        Dim StrQueb As String
        ' Module option 6/13 decides the break mode: "1" is lotação, "2" is time, and anything
        ' else is the default.
        CR77Lib.oFAD.CR_fGetOpcaoModulo(6, 13, StrQueb)
        Dim intOpQueb As Short

        If Trim(StrQueb) = "1" Then
            intOpQueb = 1 'Lotação
        ElseIf Trim(StrQueb) = "2" Then
            intOpQueb = 2 'Time
        Else
            intOpQueb = 0 'Padrão
        End If

        ' The lotação/time frame appears only when I_PacRelTime is non-zero and the module option
        ' is not the default.
        If CR77Lib.I_PacRelTime = 0 Or intOpQueb = 0 Then
            frQbrLT.Visible = False
        Else
            frQbrLT.Visible = True
        End If


        CR77Lib.oModObj.CR_sCarregaFiliais(cbFilial, 2)
        ' filial + empresa consolidada
        CR77Lib.oModObj.CR_sCarregaTpPessLstBox(lstTpPes, 2)

        'Seleciona a caixa de Checklists Quebra por Lotação
        Me.chkQbrLot.Value = 1
        ' The box ends unchecked, the state in which chkQbrLot_Click leaves chkPagNova disabled.
        Me.chkQbrLot.Value = 0


        ' Replaces the instance created with the field and sets its preview window from the form
        ' caption.
        Report1 = New CRRelMgr80.CRGerenciadorRelatorios
        CR77LibRelats.CR_s77SetRPreviewDim(Report1, Me.Caption)


    End Sub

    Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
        Report1 = Nothing
    End Sub


    Private Sub opQbrLT_000_Click() Handles opQbrLT_000.Click
        chkQbrLot.Text = "Quebra por Lotação"
    End Sub

    Private Sub opQbrLT_001_Click() Handles opQbrLT_001.Click
        chkQbrLot.Text = "Quebra por Time"
    End Sub
End Class
