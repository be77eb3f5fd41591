' Prints a personnel report for one competence month, limited to chosen person types and to a
' company-wide, branch or specific lotação/team scope. Form_Load fills the branch combo and
' person-type list, shows the lotação/team break frame only when the module option allows it, and
' recreates Report1. The picklist (cmdPList_Click, then PL1_Change) stores the chosen code in
' sLotac and its name in txNomeLotacao. sImprime reads these fields, the competence text and the
' option buttons, validates them, builds the selection formula and numbered report formulas, then
' runs the report.
Imports CRRelMgr80
Imports CRPLst80
Imports CRLib80
Imports CRSelFilial80
Partial Friend Class fRelVcCtrImp
    Inherits VBLibrary.VB6Form
    Private CodPessoa As Integer
    Dim P_CodAgrupMatr As String = ""
    Dim P_TipoPessoa As String = ""
    Dim P_PesFisJur As Short
    Dim P_PesFisCadastro As Short
    ''' <summary>
    ''' Code picked in the picklist, a lotação or a team code depending on opQbrLT(0); sImprime
    ''' filters on it only for the optOpc(2) scope.
    ''' </summary>
    Dim sLotac As String = ""
    Dim lsDtCompet As String = ""
    Dim llCompetencia As Integer
    Dim Report1 As New CRGerenciadorRelatorios
    ''' <summary>
    ''' One-based list of the selected person-type codes; index 0 is never filled and only entries
    ''' 1..U of the current run are read.
    ''' </summary>
    Dim vtTpPess As Object()

    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        InitializeComponents()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub InitializeComponents()
        MyBase.ObjectIsInitializing = True
        InitializeComponent()
        optOpc = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {optOpc_003, optOpc_002, optOpc_001, optOpc_000})
        opQbrLT = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {opQbrLT_000, opQbrLT_001})
        MyBase.ObjectIsInitializing = False
    End Sub

    ''' <summary>
    ''' The new-page option only makes sense with the lotação break, so it is reset to 0 either way
    ''' and locked when the break is off.
    ''' </summary>
    Private Sub chkQbrLot_Click() Handles chkQbrLot.Click

        If chkQbrLot.Value = 1 Then
            chkPagNova.Value = 0
            chkPagNova.Enabled = True
        Else
            chkPagNova.Enabled = False
            chkPagNova.Value = 0
        End If
    End Sub

    Private Sub cmdDesmTodos_Click() Handles cmdDesmTodos.Click
        Dim I As Short

        For I = 0 To lstTpPes.ListCount - 1
            lstTpPes.Selected(I) = False
        Next I

    End Sub

    ''' <summary>
    ''' Validates the inputs, then builds the selection formula as clauses joined by AND and runs
    ''' the report; any runtime error jumps to L1, which shows it and resumes at L0 so the cursor is
    ''' always restored.
    ''' </summary>
    Private Sub sImprime()
        On Error GoTo L1
        Dim I As Short
        Dim J As Short
        Dim U As Short
        Dim sTipoPess As String = ""
        Dim sFormula As String = ""
        Dim sSql As String = ""

        ' Re-read here as well as in LostFocus, so a value typed without leaving the field is
        ' still used.
        If CRLib80.CRBiblioteca.GetTextBoxValue(txeCompet) <> "" Then
            llCompetencia = CRLib80.CRBiblioteca.GetTextBoxValue(txeCompet)
            lsDtCompet = CRLib80.CRBiblioteca.GetTextBoxValue(txeCompet)
        Else
            llCompetencia = 0
            lsDtCompet = ""
        End If

        '-- Verifica se estáo selecionados Tipo de Pessoas
        U = 0
        For I = 0 To lstTpPes.ListCount - 1
            If lstTpPes.Selected(I) = True Then
                sTipoPess = lstTpPes.List(I)
                ' Entries look like "01-Description", so "01" is kept; an entry without a hyphen
                ' gives J = 0, Left fails with a negative length and the error handler takes over.
                J = InStr(sTipoPess, "-")
                sTipoPess = Strings.Left(sTipoPess, J - 1)
                U = U + 1
                ReDim Preserve vtTpPess(U)
                vtTpPess(U) = sTipoPess
            End If
        Next I

        ' No person type selected: show message 264 and stop before touching the report.
        If U = 0 Then
            oErr.CR_Msg(264, 16, "Crítica")
            Exit Sub
        End If

        If Trim(txeCompet.Text) = "" Then
            oErr.CR_Msg(130, 16, "Crítica")
            txeCompet.SetFocus()
            Exit Sub

        ElseIf Val(Strings.Left(lsDtCompet, 4)) < 1900 Or Val(Strings.Left(lsDtCompet, 4)) > 9999 Then
            oErr.CR_Msg(130, 16, "Crítica")
            txeCompet.SetFocus()
            Exit Sub

        ElseIf Strings.Right(lsDtCompet, 2) < "01" Or Strings.Right(lsDtCompet, 2) > "12" Then
            oErr.CR_Msg(21, 16, "Crítica")
            txeCompet.SetFocus()
            Exit Sub

        End If

        ' The specific lotação/team scope needs a picklist choice; txNomeLotacao is cleared
        ' whenever another scope is chosen, so a leftover sLotac is never used.
        If optOpc(2).Value = True And Trim(txNomeLotacao.Text) = "" Then
            oErr.CR_Msg(24, 16, "Crítica")
            cmdPlist.SetFocus()
            Exit Sub
        End If

        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass

        Report1.LogOnServer(CR_oRegConexao.FonteDados, CR_oRegConexao.UserID, CR_oRegConexao.UserPWD)

        ' When the company clause is present it ends with AND, so the candidate clause joins it;
        ' with optOpc(3) the formula starts at the candidate clause.
        If optOpc(3).Value = False Then
            sFormula = "{MATRICULA_EXTERNA.mteCodEmpresa} = '" & HSIS.CodEmpresa & "' AND"
        End If

        sFormula = sFormula & " {MATRICULA_EXTERNA.mteCandidato} = 0  "
        If optOpc(1).Value = True Then
            sFormula = sFormula & " and {MATRICULA_EXTERNA.mteNroFilial} = " & CStr(cbFilial.ItemData(cbFilial.ListIndex))
        ElseIf optOpc(2).Value = True Then
            sFormula = sFormula & " and {MATRICULA_EXTERNA.mteNroFilial} = " & CStr(cbFilial.ItemData(cbFilial.ListIndex))
            ' Lotação mode filters on the lotação code, team mode on the team code, both using
            ' sLotac.
            If opQbrLT(0).Value Then
                sFormula = sFormula & " and {PESSOA_FUNC.pfuCodLotacao} = '" & sLotac & "'"
            Else
                sFormula = sFormula & " and {PESSOA_FUNC.pfuCodTime} = '" & sLotac & "'"
            End If
        End If

        ' With codes "01" and "03" this appends " AND {PESSOA_PESS.pesTipoPessoa} in ['01',
        ' '03']"; the closing bracket is added once after the loop.
        For I = 1 To U
            If I = 1 Then
                sFormula = sFormula & " AND {PESSOA_PESS.pesTipoPessoa} in ['" & vtTpPess(I) & "'"
            Else
                sFormula = sFormula & ", '" & vtTpPess(I) & "'"
            End If
        Next I
        If U > 0 Then
            sFormula = sFormula & "]"
        End If

        sSql = CR77Lib.CR_GetSqlRelRestricao(HSIS.CodEmpresa, _
                                             "{MATRICULA_EXTERNA.mteNroFilial}", _
                                             "{PESSOA_FUNC.pfuCodLotacao}", _
                                             CType(oModObj.CR_TipoRestricao, _
                                             crEnumTipoRestricao))
        ' The access-restriction text from the library is appended as-is after the person-type
        ' clause.
        sFormula = sFormula & sSql

        Report1.SelectionFormula = sFormula

        ' Report formulas are set by position 1 to 6; competence text "202403" would give AnoComp=
        ' 2024 and MesComp= 3.
        Report1.SetFormula("AnoComp= " & CStr(Val(Strings.Left(lsDtCompet, 4))), 1)
        Report1.SetFormula("MesComp= " & CStr(Val(Strings.Right(lsDtCompet, 2))), 2)
        Report1.SetFormula("QbrLot= " & CStr(CInt(chkQbrLot.Value)), 3)
        Report1.SetFormula("PagNova= " & CStr(CInt(chkPagNova.Value)), 4)
        Report1.SetFormula("Compet= '" & txeCompet.Text & "'", 5)
        ' I_PacRelTime tells the report whether grouping is by lotação (0) or by team (1).
        If opQbrLT(0).Value = True Then
            Report1.SetFormula("I_PacRelTime= " & 0, 6)
        Else
            Report1.SetFormula("I_PacRelTime= " & 1, 6)
        End If
        Report1.ReportFileName = CR_f76MontaNomeExterno("rarlvc", False, 0)

        ' Action(1) returning False means the report did not run, and its own error code and
        ' message are shown.
        If Report1.Action(1) = False Then
            I = oErr.CR_ExibeErros(Report1.CodErro, Report1.MsgErro, 16, "Impressão", 0)
        End If

L0:
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Exit Sub
L1:
        I = oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Impressão", 0)

        Resume L0
    End Sub

    ''' <summary>
    ''' Sets up the picklist for the current break mode; the choice arrives in PL1_Change, and
    ''' either that handler or PL1_TrapError restores the cursor.
    ''' </summary>
    Private Sub cmdPList_Click() Handles cmdPlist.Click

        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass

        PL1.DBClasse = HSIS.BDClasse
        PL1.DBConexao = HSIS.BDConexao

        PL1.Tipo = CRPLst80.crEnumTipoPickList.plLotacao

        If opQbrLT(0).Value Then
            PL1.Titulo = "Lotação"
            PL1.Campo1 = "lotCodLotacao"
            PL1.Campo2 = "lotDenominacao"
            ' Only enabled lotações of P_EmpLotac are listed; teams count as enabled when
            ' Habilitado is 0 or null.
            PL1.Sql = "LOTACAO WHERE lotCodEmpresa='" & P_EmpLotac & "' AND lotHabilitado=0"
            PL1.SqlOrdCod = "ORDER BY lotCodLotacao ASC"
            PL1.SqlOrdAlfa = "ORDER BY lotDenominacao ASC"
        Else
            PL1.Titulo = "Times"
            PL1.Campo1 = "CodTime"
            PL1.Campo2 = "Denominacao"
            PL1.Sql = " PROJETO_TIME WHERE (Habilitado = 0 OR Habilitado Is Null)"
            PL1.SqlOrdCod = "ORDER BY CodTime ASC"
            PL1.SqlOrdAlfa = "ORDER BY Denominacao ASC"
        End If


        PL1.Ativa()

    End Sub

    Private Sub cmdSelTodos_Click() Handles cmdSelTodos.Click
        Dim I As Short

        For I = 0 To lstTpPes.ListCount - 1
            lstTpPes.Selected(I) = True
        Next

    End Sub

    ''' <summary>
    ''' Toolbar buttons: SAI closes the form and IMPRIME prints; other keys do nothing.
    ''' </summary>
    Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado
        On Error GoTo L1

        Select Case Button.Key
            Case "SAI"
                VBLibrary.VB6Methods.Unload6(Me)

            Case "IMPRIME"
                Call sImprime()

            Case Else

        End Select
        Exit Sub

L1:
        Dim I As Short
        I = oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Operação", 0)

    End Sub

    Private Sub Form_Load() Handles MyBase.Load
        Dim lsCodOpc As String
        Dim liTipoFAP As Short

        CR77Lib.setaHelpContextID(Me)

        Me.Icon = FMDI.Icon
        Me.Left = 2600
        Me.Top = 500

        CRTBAR1.CR_MostraTitulo(HSIS.MostraTituloTBar)

        Call CRTBAR1.CR_SetBarra("0000001")

        ' Module option 6/13 gives "1" or "2" to enable the lotação/team break; any other value
        ' maps to 0.
        oFAD.CR_fGetOpcaoModulo(6, 13, lsCodOpc)

        If Trim(lsCodOpc) = "1" Then
            liTipoFAP = 1
        ElseIf Trim(lsCodOpc) = "2" Then
            liTipoFAP = 2
        Else
            liTipoFAP = 0
        End If

        ' The break-mode frame stays hidden unless both I_PacRelTime and the module option allow
        ' it.
        If I_PacRelTime = 0 Or liTipoFAP = 0 Then
            frQbrLT.Visible = False
        Else
            frQbrLT.Visible = True
        End If

        Call oModObj.CR_sCarregaFiliais(cbFilial, 2)

        Call oModObj.CR_sCarregaTpPessLstBox(lstTpPes, 2)

        ' Defaults: branch scope and lotação break on.
        optOpc(1).Value = True
        chkQbrLot.Value = 1

        ' Replaces the instance made by the field initializer before preview settings are applied
        ' to it.
        Report1 = New CRRelMgr80.CRGerenciadorRelatorios
        CR77LibRelats.CR_s77SetRPreviewDim(Report1, Me.Caption)

    End Sub

    Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload

    End Sub

    Private Sub optOpc_Click(ByRef Index As Short)
        ' The specific scope forces both the break and the new-page option on and locks them;
        ' other scopes clear the chosen name and unlock them.
        If optOpc(2).Value = True Then
            Me.cmdPlist.Enabled = True
            chkQbrLot.Value = 1
            chkQbrLot.Enabled = False
            chkPagNova.Value = 1
            chkPagNova.Enabled = False

        Else
            cmdPlist.Enabled = False
            txNomeLotacao.Text = ""
            If chkQbrLot.Enabled = False Then
                chkQbrLot.Enabled = True
                chkPagNova.Enabled = True
            End If

        End If


    End Sub

    Private Sub PL1_Change(ByVal Indice As Short, ByVal Status As Boolean) Handles PL1.Change
        ' Status False means the picklist closed without a choice, so nothing changes.
        If Status = False Then
            Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
            Exit Sub
        End If
        If opQbrLT(0).Value = True Then
            sLotac = PL1.Retorno1
            txNomeLotacao.Text = CStr(PL1.Retorno2)

            ' In lotação mode the user must have access to that lotação in the selected branch
            ' (number read from the combo text); if not, message 559 is shown and the choice is
            ' cleared.
            If CR_GetAcessoLotacao(HSIS.CodEmpresa, CStr(Val(cbFilial.Text)), sLotac, CType(oModObj.CR_TipoRestricao, crEnumTipoRestricao)) = False Then

                oErr.CR_Msg(559, 16, "Crítica")
                sLotac = ""
                txNomeLotacao.Text = ""
                Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
                Exit Sub
            End If

        Else
            sLotac = PL1.Retorno1
            txNomeLotacao.Text = CStr(PL1.Retorno2)
        End If
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault

    End Sub

    Private Sub PL1_TrapError(ByVal Tipo As Short, ByVal CodErro As Integer, ByVal Descricao As String, ByVal OndeOcorreu As String) Handles PL1.TrapError
        oErr.CR_TrataErros(CodErro, Descricao, 16, "Picklist")
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault

    End Sub

    Private Sub txeCompet_GotFocus() Handles txeCompet.GotFocus

        ' The mask is applied on focus so the field takes four year digits, a slash and two month
        ' digits.
        txeCompet.Mask = "####\/##"
    End Sub

    Private Sub txeCompet_LostFocus() Handles txeCompet.LostFocus

        If CRLib80.CRBiblioteca.GetTextBoxValue(txeCompet) <> "" Then
            llCompetencia = CRLib80.CRBiblioteca.GetTextBoxValue(txeCompet)
            lsDtCompet = CRLib80.CRBiblioteca.GetTextBoxValue(txeCompet)
        Else
            llCompetencia = 0
            lsDtCompet = ""
        End If
    End Sub

    ''' <summary>
    ''' The labels follow the break mode so the checkbox and scope option say lotação or team to
    ''' match the picklist.
    ''' </summary>
    Private Sub opQbrLT_000_Click() Handles opQbrLT_000.Click
        chkQbrLot.Text = "Quebra por Lotação"
        optOpc_002.Text = "Lotação Específica"

    End Sub

    Private Sub opQbrLT_001_Click() Handles opQbrLT_001.Click
        chkQbrLot.Text = "Quebra por Time"
        optOpc_002.Text = "Time Específico"
    End Sub

End Class
