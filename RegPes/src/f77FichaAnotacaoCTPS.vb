' Collects report filters and runs the "rafaac" report through Report1. The filters are person
' types, branch, lotação, one matrícula, a date range, rubric groups and, on the payroll base, one
' payroll of a competência. Form_Load fills the lists, the payroll grid header and the default
' rubric group. The pick-list buttons open PL1, and PL1_Change stores the chosen codes in the form
' fields that sImprime later reads. For the payroll base, cmdBuscaFolhas_Click must fill grCot and
' grCot_Click must tick a row before printing. The toolbar's "IMPRIME" key calls sImprime, which
' validates the input, builds the selection and subreport formulas, and runs the report.
Option Strict Off
Option Explicit On

Friend Class f77FichaAnotacaoCTPS

	Dim P_CodAgrupMatr As String = "" ' Código de Agrupamento Empresas escolhido para ser utilizado na Matrícula de pessoal.
	Dim P_TipoPessoa As String = "" 'Constante que determina o tipo geral da pessoa
	Dim CodPessoa As Integer 'Código da Pessoa selecionada (usado no MATR)
	Dim P_PesFisJur As Short ' Indica Pessoa Física(1) ou Jurídica (0).
	Dim P_PesFisCadastro As Short ' Indica Pessoa Física(1) ou Jurídica (0).
    ''' <summary>
    ''' Filled by PL1_Change for pick-list index 4 and cleared again there when access to the
    ''' lotação is refused. sImprime reads it only when optOpc(2) is chosen.
    ''' </summary>
    Dim sLotac As String = "" ' Contem codigo da lotacao
    ''' <summary>
    ''' Form_Load replaces this instance with a new one. The same object is reused for every print,
    ''' so sImprime clears its subreports before adding new ones.
    ''' </summary>
    Private Report1 As New CRRelMgr80.CRGerenciadorRelatorios
    ''' <summary>
    ''' 1-based list of the person-type codes selected for the current print; slot 0 is never
    ''' written. Entries left over from an earlier print stay in the array, but sImprime reads only
    ''' up to its local count wTpPess.
    ''' </summary>
    Dim vtTpPess() As Object
	Dim lsDtCompet As String = ""
    Dim llCompetencia As Integer
    ''' <summary>
    ''' These masks and formats are filled by CR_fGetMascEdicao inside sImprime, then turned into
    ''' print masks passed to the report as formulas.
    ''' </summary>
    Dim CgcFormat As String = "", CgcMask As String = ""
    Dim CEIFormat As String = "", CeiMask As String = ""
    Dim NroPismask As String = "", NroPisFormat As String = ""
    Dim CPFFormat As String = "", CpfMask As String = ""
    ''' <summary>
    ''' Rubric group codes chosen in the pick list, where 0 means no group. wgCodGrupo can also be
    ''' preset in Form_Load from a module option. sImprime sends the main group to the
    ''' ContribuicaoSindical subreport and the three additional groups to SubRepAdc1 to SubRepAdc3.
    ''' </summary>
    Dim wgCodGrupoAdc1, wgCodGrupoAdc2, wgCodGrupoAdc3, wgCodGrupo As Short

    ''' <summary>
    ''' Parallel 1-based arrays describing the ticked payrolls. sImprime re-dimensions them on each
    ''' payroll-base print, and slot 0 stays empty.
    ''' </summary>
    Dim vtCodFolha() As String, vtDtInicVigencia() As Object, vtDtFimVigencia() As Object
    Dim vtTpFol() As Short
    Dim vtCaracFolha() As Short

    ''' <summary>
    ''' Index 0 to 4 of this button array is passed to PL1 as Indice. Indices 0 to 3 pick rubric
    ''' groups for wgCodGrupo and the three additional groups, and index 4 picks a lotação.
    ''' </summary>
    Public cmdPLst As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)
    Public optBaseRelat As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
    ''' <summary>
    ''' The index in this array is not the suffix of the control's name, because
    ''' InitializeComponents builds the array in its own order. Read every optOpc(n) by its index.
    ''' </summary>
    Public optOpc As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)

    Private Sub cmdDesmTodos_Click() Handles cmdDesmTodos.Click
        Dim cont As Short
        For cont = 0 To lstTpPes.ListCount - 1
            lstTpPes.Selected(cont) = False
        Next cont
    End Sub
	''' <summary>
	''' Validates the form, builds the main selection formula for one of two data bases, attaches
	''' the subreports with their filters, and runs the report. Any runtime error jumps to
	''' Trata_Erro, which shows the error and resumes at Trata_Saida so the cursor is restored.
	''' </summary>
	Private Sub sImprime()
    On Error GoTo Trata_Erro

        Dim w As Short
        Dim sSql As String = ""
        Dim sSqlMatrExt As String = ""

        Dim sMaskImpFilial As String = ""
        Dim sMaskImpCEI As String = ""
        Dim sMaskImpPIS As String = ""
        Dim sMaskImpCPF As String = ""

        Dim SubRel As CRRelMgr80.CRSubRelatorio
        Dim Formulas As Collection
        Dim Objeto As CRRelMgr80.CRObjeto
        Dim vDtIni As Object = Nothing
        Dim vDtFim As Object = Nothing

        Dim wTpPess As Short
        Dim sTpPessao As String = ""
        Dim i As Short

        ' The person-type filter is skipped in single-person mode (optOpc(4)). Otherwise each
        ' selected list item contributes the text before its first "-", so an item "01-Empregado"
        ' yields the code "01".
        If optOpc(4).Value = False Then
            wTpPess = 0
            For i = 0 To lstTpPes.ListCount - 1
                If lstTpPes.Selected(i) = True Then 'seleciona diversos
                    sTpPessao = lstTpPes.List(i)
                    Dim nPos1ExprTpPess As Short
                    nPos1ExprTpPess = InStr(sTpPessao, "-")
                    sTpPessao = Microsoft.VisualBasic.Left(sTpPessao, nPos1ExprTpPess - 1)

                    wTpPess = wTpPess + 1
                    ' ReDim Preserve grows the array by one slot for each selected item, keeping
                    ' the codes already stored from index 1 upward.
                    ReDim Preserve vtTpPess(wTpPess)
                    vtTpPess(wTpPess) = sTpPessao
                End If
            Next i
            ' With no person type selected, nothing can match, so printing stops with a message.
            If wTpPess = 0 Then
                oErr.CR_Msg(264, 16, "Crítica")
                Exit Sub
            End If
        End If

        ' An empty string here means "no bound". The subreport filters below test for it to choose
        ' between an open-ended filter, a closed range or no filter at all.
        vDtIni = ""
        vDtFim = ""

        If CRLib80.CRBiblioteca.GetTextBoxValue(txeDtDoc) <> "" Then
            If Not VBLibrary.VB6Methods.IsDate6(txeDtDoc.FormattedText) Then
                oErr.CR_Msg(22, 64, "Crítica")
                txeDtDoc.SetFocus()
                Exit Sub
            End If
        End If

        ' An end date without a start date is rejected, so a range is never open at the start.
        If CRLib80.CRBiblioteca.GetTextBoxValue(txeDtDoc) = "" Then
            If CRLib80.CRBiblioteca.GetTextBoxValue(txeDtDocF) <> "" Then
                oErr.CR_Msg(22, 64, "Crítica")
                txeDtDoc.SetFocus()
                Exit Sub
            End If
        End If

        If CRLib80.CRBiblioteca.GetTextBoxValue(txeDtDocF) <> "" Then
            If Not VBLibrary.VB6Methods.IsDate6(txeDtDocF.FormattedText) Then
                oErr.CR_Msg(22, 64, "Crítica")
                txeDtDocF.SetFocus()
                Exit Sub
            End If
        End If

        ' DateDiff counts days from the start date to the end date. A negative count means the
        ' start is after the end; for example, a start on the 10th and an end on the 1st of the
        ' same month give -9, and the print is refused.
        If VBLibrary.VB6Methods.IsDate6(txeDtDoc.FormattedText) And VBLibrary.VB6Methods.IsDate6(txeDtDocF.FormattedText) Then
            If VBLibrary.VB6VariantMethods.DateDiff6("d", txeDtDoc.FormattedText, txeDtDocF.FormattedText, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) < 0 Then
                oErr.CR_Msg(238, 16, "Crítica")
                txeDtDoc.SetFocus()
                Exit Sub
            End If
        End If

        If CRLib80.CRBiblioteca.GetTextBoxValue(txeDtDoc) <> "" Then
            vDtIni = txeDtDoc.FormattedText
        End If

        If CRLib80.CRBiblioteca.GetTextBoxValue(txeDtDocF) <> "" Then
            vDtFim = txeDtDocF.FormattedText
        End If

        ' The main rubric group is required. Focus moves to pick-list button 0, which chooses that
        ' group.
        If Trim(txDenomGrupo.Text) = "" Then
            oErr.CR_Msg(24, 16, "Crítica")
            cmdPLst(0).SetFocus()
            Exit Sub
        End If

        Dim wQtdFolhas As Short
        Dim grVidas As Short

        ' On the payroll base, a grid row counts as chosen when its column 2 holds the picOk
        ' picture that grCot_Click sets. A first pass counts the ticked rows and rejects more than
        ' one. A second pass copies the ticked row into slot 1 of the arrays.
        If optBaseRelat(1).Value Then
            grVidas = grCot.Rows - 1
            wQtdFolhas = 0
            For w = 1 To grVidas
                grCot.Row = w
                grCot.Col = 2

                ' This check compares picture object references, while grCot_Click compares
                ' picture handles. A picture assigned from picOk.Picture satisfies both.
                If grCot.CellPicture Is picOk.Picture Then
                    wQtdFolhas = wQtdFolhas + 1
                End If
            Next w

            If wQtdFolhas > 1 Then
                oErr.CR_Msg(272, 16, "Crítica")
                SSTab1.Tab = 1
                Exit Sub
            End If
            ReDim vtCodFolha(wQtdFolhas)
            ReDim vtDtInicVigencia(wQtdFolhas)
            ReDim vtDtFimVigencia(wQtdFolhas)
            ReDim vtTpFol(wQtdFolhas)
            ReDim vtCaracFolha(wQtdFolhas)

            wQtdFolhas = 0
            For w = 1 To grVidas
                grCot.Row = w
                grCot.Col = 2
                If grCot.CellPicture Is picOk.Picture Then
                    wQtdFolhas = wQtdFolhas + 1
                    grCot.Col = 0
                    i = InStr(grCot.Text, ".")
                    ' Column 0 holds the payroll code as cmdBuscaFolhas_Click formatted it with
                    ' "0#\.0#". The text before the dot plus the last two characters rebuild the
                    ' plain code, so "01.03" becomes "0103".
                    vtCodFolha(wQtdFolhas) = Microsoft.VisualBasic.Left(grCot.Text, i - 1) & Microsoft.VisualBasic.Right(grCot.Text, 2)
                    grCot.Col = 3
                    vtDtInicVigencia(wQtdFolhas) = grCot.Text
                    grCot.Col = 4
                    vtDtFimVigencia(wQtdFolhas) = grCot.Text

                    grCot.Col = 5
                    Dim wTpFolhaTmp As Short
                    wTpFolhaTmp = oModObj.CR_fGetTipoFolha(P_EmpTpFolha, Trim(vtCodFolha(wQtdFolhas)))
                    vtTpFol(wQtdFolhas) = wTpFolhaTmp
                    ' Column 5 holds the characteristic as text, written by F_fCaracFolhaLit.
                    ' F_fCaracFolhaNum turns it back into the number used in the fihCaracFolha
                    ' condition, using the payroll type found just above.
                    vtCaracFolha(wQtdFolhas) = F_fCaracFolhaNum(grCot.Text, wTpFolhaTmp)
                End If
            Next w

            ' No ticked row means no payroll to filter on, so the print stops and the payroll tab
            ' is shown.
            If wQtdFolhas = 0 Then
                oErr.CR_Msg(267, 16, "Crítica")
                SSTab1.Tab = 1
                Exit Sub
            End If
        End If

        ' From here on, every early exit goes through Trata_Saida so the hourglass cursor is
        ' reset.
        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass

        ' Each edit-format lookup that returns a value above 0 aborts the print with its own
        ' message, before any report work starts.
        If oModObj.CR_fGetMascEdicao(4, "global", CgcMask, CgcFormat) > 0 Then
            oErr.CR_Msg(30, 16, "Crítica")
            GoTo Trata_Saida
        End If

        If oModObj.CR_fGetMascEdicao(5, "global", CeiMask, CEIFormat) > 0 Then
            oErr.CR_Msg(31, 16, "Crítica")
            GoTo Trata_Saida
        End If

        If oModObj.CR_fGetMascEdicao(14, "global", NroPismask, NroPisFormat) > 0 Then
            oErr.CR_Msg(34, 16, "Crítica")
            GoTo Trata_Saida
        End If

        If oModObj.CR_fGetMascEdicao(6, "global", CpfMask, CPFFormat) > 0 Then
            oErr.CR_Msg(32, 16, "Crítica")
            GoTo Trata_Saida
        End If
        Dim c As String

        ' Turns an edit format into a print mask by reading up to 30 characters and stopping at
        ' the first space. "@" becomes "X", "\" is dropped and every other character is kept, so
        ' "@@\.@@@" gives "XX.XXX". Past the end of the string, Mid returns an empty string, which
        ' adds nothing.
        For w = 1 To 30
            c = Mid(CgcFormat, w, 1)
            If c = " " Then
                Exit For
            End If

            If c = "@" Then
                sMaskImpFilial = sMaskImpFilial & "X"
            Else
                If c <> "\" Then
                    sMaskImpFilial = sMaskImpFilial & Mid(CgcFormat, w, 1)
                End If
            End If
        Next w

        For w = 1 To 30
            c = Mid(CEIFormat, w, 1)
            If c = " " Then
                Exit For
            End If

            If c = "@" Then
                sMaskImpCEI = sMaskImpCEI & "X"
            Else
                If c <> "\" Then
                    sMaskImpCEI = sMaskImpCEI & Mid(CEIFormat, w, 1)
                End If
            End If
        Next w

        For w = 1 To 30
            c = Mid(NroPisFormat, w, 1)
            If c = " " Then
                Exit For
            End If

            If c = "@" Then
                sMaskImpPIS = sMaskImpPIS & "X"
            Else
                If c <> "\" Then
                    sMaskImpPIS = sMaskImpPIS & Mid(NroPisFormat, w, 1)
                End If
            End If
        Next w

        For w = 1 To 30
            c = Mid(CPFFormat, w, 1)
            If c = " " Then
                Exit For
            End If

            If c = "@" Then
                sMaskImpCPF = sMaskImpCPF & "X"
            Else
                If c <> "\" Then
                    sMaskImpCPF = sMaskImpCPF & Mid(CPFFormat, w, 1)
                End If
            End If
        Next w

        ' The report is reset on every print: the dimensions and title are set, the subreport
        ' target is cleared and the subreports from the previous print are removed.
        CR_s77SetRPreviewDim(Report1, "Histórico Salarial")
        Report1.SubreportToChange = ""
        Report1.ClearSubRelatorios()

        Report1.LogOnServer(CR_oRegConexao.FonteDados, CR_oRegConexao.UserID, CR_oRegConexao.UserPWD)

        ' Base 0 filters on the external matrícula. The company condition is added only when
        ' optOpc(3) is off; optOpc(3) can be enabled only for users without restriction.
        ' Candidates (mteCandidato <> 0) are excluded in every case.
        If optBaseRelat(0).Value = True Then
            sSql = ""


            '----------------matric----------------
            If optOpc(3).Value = False Then
                sSql = "{MATRICULA_EXTERNA.mteCodEmpresa} = '" & Replace(HSIS.CodEmpresa, "'", "''") & "' AND "
            End If

            sSql = sSql & " {MATRICULA_EXTERNA.mteCandidato} = 0"

            If optOpc(4).Value = False Then
                For w = 1 To wTpPess
                    If w = 1 Then
                        ' Builds a bracketed list with quotes doubled inside each code, so the
                        ' codes "01" and "03" give " AND {PESSOA_PESS.pesTipoPessoa} in ['01',
                        ' '03']".
                        sSql = sSql & " AND {PESSOA_PESS.pesTipoPessoa} in ['" & Replace(CStr(vtTpPess(w)), "'", "''") & "'"
                    Else
                        sSql = sSql & ", '" & Replace(CStr(vtTpPess(w)), "'", "''") & "'"
                    End If
                Next w
                If wTpPess > 0 Then
                    sSql = sSql & "]"
                End If
            End If

            ' The branch, single-person and branch-plus-lotação options are exclusive, so at most
            ' one of these conditions is added. The branch code comes from the ItemData of the
            ' selected combo entry.
            If optOpc(1).Value = True Then
                sSql = sSql & " AND {MATRICULA_EXTERNA.mteNroFilial} = " & cbFilial.ItemData(cbFilial.ListIndex)
            ElseIf optOpc(4).Value = True Then
                sSql = sSql & " AND {MATRICULA_EXTERNA.mteCodPessoa} = " & CRMATR1.CR_oCodPessoa
            ElseIf optOpc(2).Value = True Then
                sSql = sSql & " and {MATRICULA_EXTERNA.mteNroFilial} = " & cbFilial.ItemData(cbFilial.ListIndex)
                sSql = sSql & " and {PESSOA_FUNC.pfuCodLotacao} = '" & Replace(sLotac, "'", "''") & "'"
            End If

            ' Unless Check1 is ticked, matrículas whose last situation is '3' are left out. This
            ' condition is skipped in single-person mode.
            If optOpc(4).Value = False Then
                If Check1.Value = 0 Then
                    sSql = sSql & " AND {MATRICULA_EXTERNA.mteUltSituacao} <> '3'"
                End If
            End If

            ' Adds the user's branch and lotação restriction for the fields named in the call,
            ' appended exactly as it is returned.
            sSqlMatrExt = CR_GetSqlRelRestricao(HSIS.CodEmpresa, _
                                                "{MATRICULA_EXTERNA.mteNroFilial}", _
                                                "{PESSOA_FUNC.pfuCodLotacao}", _
                                                oModObj.CR_TipoRestricao)
            sSql = sSql & sSqlMatrExt

            '-----------rafaac.rpt----------------
        Else 'optBaseRelat(0)

            ' Base 1 filters on the financial-record header. Because the company condition may be
            ' absent, the type filter adds " AND" only when something is already in the formula.
            sSql = ""

            '----------------matric----------------

            If optOpc(3).Value = False Then
                sSql = "{FICHAFINANC_HEADER.fihCodEmpresa} = '" & Replace(HSIS.CodEmpresa, "'", "''") & "'"
            End If

            If optOpc(4).Value = False Then
                For w = 1 To wTpPess
                    If w = 1 Then
                        If sSql <> "" Then sSql = sSql & " AND"
                        sSql = sSql & " {PESSOA_PESS.pesTipoPessoa} in ['" & Replace(CStr(vtTpPess(w)), "'", "''") & "'"
                    Else
                        sSql = sSql & ", '" & Replace(CStr(vtTpPess(w)), "'", "''") & "'"
                    End If
                Next w
                If wTpPess > 0 Then
                    sSql = sSql & "]"
                End If
            End If

            If optOpc(1).Value = True Then
                sSql = sSql & " AND {MATRICULA_EXTERNA.mteNroFilial} = " & cbFilial.ItemData(cbFilial.ListIndex)
            ElseIf optOpc(4).Value = True Then
                sSql = sSql & " AND {MATRICULA_EXTERNA.mteCodPessoa} = " & CRMATR1.CR_oCodPessoa
            ElseIf optOpc(2).Value = True Then
                sSql = sSql & " and {MATRICULA_EXTERNA.mteNroFilial} = " & cbFilial.ItemData(cbFilial.ListIndex)
                sSql = sSql & " and {PESSOA_FUNC.pfuCodLotacao} = '" & Replace(sLotac, "'", "''") & "'"
            End If

            If optOpc(4).Value = False Then
                If Check1.Value = 0 Then
                    sSql = sSql & " AND {MATRICULA_EXTERNA.mteUltSituacao} <> '3'"
                End If
            End If

            sSqlMatrExt = CR_GetSqlRelRestricao(HSIS.CodEmpresa, _
                                                "{FICHAFINANC_HEADER.fihNroFilial}", _
                                                "{FICHAFINANC_HEADER.fihCodLotacao}", _
                                                oModObj.CR_TipoRestricao)
            sSql = sSql & sSqlMatrExt

            '-----------rafaac.rpt----------------
            sSql = sSql & " AND {FICHAFINANC_HEADER.fihDataCompet} = " & CRLib80.CRBiblioteca.GetTextBoxValue(txeCompet)

            ' The first payroll opens "((" and each further one adds " OR (". One closing ")"
            ' follows the loop. For a type-2 payroll, the validity dates are left out. For
            ' example, code "0103" with characteristic 2 gives " AND
            ' (({FICHAFINANC_HEADER.fihTipoFolhaSecund} = '0103' AND
            ' {FICHAFINANC_HEADER.fihCaracFolha} = 2))".
            For w = 1 To VBLibrary.VB6ArrayMethods.UBound6(vtCodFolha, 1)
                If w = 1 Then
                    sSql = sSql & " AND (({FICHAFINANC_HEADER.fihTipoFolhaSecund} = '" & vtCodFolha(w) & "'"

                    If vtTpFol(w) <> 2 Then
                        sSql = sSql & " AND {FICHAFINANC_HEADER.fihDtInicVigencia} = Date(" & Year(vtDtInicVigencia(w)) & "," & Month(vtDtInicVigencia(w)) & "," & Microsoft.VisualBasic.Day(vtDtInicVigencia(w)) & ")"
                        sSql = sSql & " AND {FICHAFINANC_HEADER.fihDtFimVigencia} = Date(" & Year(vtDtFimVigencia(w)) & "," & Month(vtDtFimVigencia(w)) & "," & Microsoft.VisualBasic.Day(vtDtFimVigencia(w)) & ")"
                    End If
                    sSql = sSql & " AND {FICHAFINANC_HEADER.fihCaracFolha} = " & vtCaracFolha(w) & ")"
                Else
                    sSql = sSql & " OR ({FICHAFINANC_HEADER.fihTipoFolhaSecund} = '" & vtCodFolha(w) & "'"
                    If vtTpFol(w) <> 2 Then
                        sSql = sSql & " AND {FICHAFINANC_HEADER.fihDtInicVigencia} = Date(" & Year(vtDtInicVigencia(w)) & "," & Month(vtDtInicVigencia(w)) & "," & Microsoft.VisualBasic.Day(vtDtInicVigencia(w)) & ")"
                        sSql = sSql & " AND {FICHAFINANC_HEADER.fihDtFimVigencia} = Date(" & Year(vtDtFimVigencia(w)) & "," & Month(vtDtFimVigencia(w)) & "," & Microsoft.VisualBasic.Day(vtDtFimVigencia(w)) & ")"
                    End If
                    sSql = sSql & " AND {FICHAFINANC_HEADER.fihCaracFolha} = " & vtCaracFolha(w) & ")"
                End If
            Next w
            If VBLibrary.VB6ArrayMethods.UBound6(vtCodFolha, 1) > 0 Then
                sSql = sSql & ")"
            End If

        End If 'optBaseRelat(0)

        ' The main formula and the external report file name are set before the report's formulas
        ' and subreports are filled in.
        Report1.SelectionFormula = sSql
        Report1.ReportFileName = CR_f76MontaNomeExterno("rafaac", False, 0)

        ' The second argument of SetFormula is the formula's slot. The masks are passed as quoted
        ' string literals.
        Report1.SetFormula("maskImpFilial= '" & sMaskImpFilial & "'", 1)
        Report1.SetFormula("maskImpCEI= '" & sMaskImpCEI & "'", 2)
        Report1.SetFormula("maskImpPIS= '" & sMaskImpPIS & "'", 3)
        Report1.SetFormula("maskImpCPF= '" & sMaskImpCPF & "'", 4)

        ' Each IdRelAdcN flag is 1 when the matching additional group was picked and 0 otherwise.
        If wgCodGrupoAdc1 = 0 Then
            Report1.SetFormula("IdRelAdc1= 0", 5)
        Else
            Report1.SetFormula("IdRelAdc1= 1", 5)
        End If
        If wgCodGrupoAdc2 = 0 Then
            Report1.SetFormula("IdRelAdc2= 0", 6)
        Else
            Report1.SetFormula("IdRelAdc2= 1", 6)
        End If
        If wgCodGrupoAdc3 = 0 Then
            Report1.SetFormula("IdRelAdc3= 0", 7)
        Else
            Report1.SetFormula("IdRelAdc3= 1", 7)
        End If
        ' chkOrdAlt is visible only for one custom installation (see Form_Load), but its value is
        ' passed in every case.
        Report1.SetFormula("OrdAlt= " & chkOrdAlt.Value, 8)

        ' The date range filters four kinds of subreport. A start date alone gives ">=", and start
        ' plus end gives the inclusive "In Date(...) To Date(...)" form; each date's text is split
        ' with Year, Month and Day. Alteracao_Salarial, PeriodoGozo and Transferencia are attached
        ' only when a start date exists.
        SubRel = New CRRelMgr80.CRSubRelatorio
        sSql = ""
        If vDtIni <> "" Then
            If vDtFim = "" Then
                sSql = sSql & " {RGL_HISTORICO_SALARIAL.DATAALTERACAO} >= Date(" & Year(vDtIni) & "," & Month(vDtIni) & "," & Microsoft.VisualBasic.Day(vDtIni) & ")"
            Else
                sSql = sSql & " {RGL_HISTORICO_SALARIAL.DATAALTERACAO} In Date(" & Year(vDtIni) & "," & Month(vDtIni) & "," & Microsoft.VisualBasic.Day(vDtIni) & ")"
                sSql = sSql & " To Date(" & Year(vDtFim) & "," & Month(vDtFim) & "," & Microsoft.VisualBasic.Day(vDtFim) & ")"
            End If
            SubRel.SeletionFormula = sSql
            SubRel.Nome = "Alteracao_Salarial"
            Report1.AddSubRelatorio(SubRel)
        End If

        SubRel = New CRRelMgr80.CRSubRelatorio
        sSql = ""
        If vDtIni <> "" Then
            If vDtFim = "" Then
                sSql = sSql & " {HIST_FERIAS_GOZO.HFGINICUSOFRUICAO} >= Date(" & Year(vDtIni) & "," & Month(vDtIni) & "," & Microsoft.VisualBasic.Day(vDtIni) & ")"
            Else
                sSql = sSql & " {HIST_FERIAS_GOZO.HFGINICUSOFRUICAO} In Date(" & Year(vDtIni) & "," & Month(vDtIni) & "," & Microsoft.VisualBasic.Day(vDtIni) & ")"
                sSql = sSql & " To Date(" & Year(vDtFim) & "," & Month(vDtFim) & "," & Microsoft.VisualBasic.Day(vDtFim) & ")"
            End If
            SubRel.SeletionFormula = sSql
            SubRel.Nome = "PeriodoGozo"
            Report1.AddSubRelatorio(SubRel)
        End If

        ' ContribuicaoSindical and the three additional subreports are attached in every case,
        ' filtered by their group code and, when a start date exists, by the same range. A group
        ' left unpicked filters on code 0.
        SubRel = New CRRelMgr80.CRSubRelatorio
        sSql = "{GRUPAMENTO_RUBRICA.GRRCODGRUPO} = " & wgCodGrupo
        If vDtIni <> "" Then
            If vDtFim = "" Then
                sSql = sSql & " AND {FICHAFINANC_DETALHE.FINDTINICVIGENCIA} >= Date(" & Year(vDtIni) & "," & Month(vDtIni) & "," & Microsoft.VisualBasic.Day(vDtIni) & ")"
            Else
                sSql = sSql & " AND {FICHAFINANC_DETALHE.FINDTINICVIGENCIA} In Date(" & Year(vDtIni) & "," & Month(vDtIni) & "," & Microsoft.VisualBasic.Day(vDtIni) & ")"
                sSql = sSql & " To Date(" & Year(vDtFim) & "," & Month(vDtFim) & "," & Microsoft.VisualBasic.Day(vDtFim) & ")"
            End If
        End If
        SubRel.SeletionFormula = sSql
        SubRel.Nome = "ContribuicaoSindical"
        Report1.AddSubRelatorio(SubRel)

        SubRel = New CRRelMgr80.CRSubRelatorio
        sSql = ""
        If vDtIni <> "" Then
            If vDtFim = "" Then
                sSql = sSql & " {HIST_MOVIMENTACAO.HMVDATAMOVIMENTACAO} >= Date(" & Year(vDtIni) & "," & Month(vDtIni) & "," & Microsoft.VisualBasic.Day(vDtIni) & ")"
            Else
                sSql = sSql & " {HIST_MOVIMENTACAO.HMVDATAMOVIMENTACAO} In Date(" & Year(vDtIni) & "," & Month(vDtIni) & "," & Microsoft.VisualBasic.Day(vDtIni) & ")"
                sSql = sSql & " To Date(" & Year(vDtFim) & "," & Month(vDtFim) & "," & Microsoft.VisualBasic.Day(vDtFim) & ")"
            End If
            SubRel.SeletionFormula = sSql
            SubRel.Nome = "Transferencia"
            Report1.AddSubRelatorio(SubRel)
        End If

        SubRel = New CRRelMgr80.CRSubRelatorio
        sSql = "{GRUPAMENTO_RUBRICA.GRRCODGRUPO} = " & wgCodGrupoAdc1
        If vDtIni <> "" Then
            If vDtFim = "" Then
                sSql = sSql & " AND {FICHAFINANC_DETALHE.FINDTINICVIGENCIA} >= Date(" & Year(vDtIni) & "," & Month(vDtIni) & "," & Microsoft.VisualBasic.Day(vDtIni) & ")"
            Else
                sSql = sSql & " AND {FICHAFINANC_DETALHE.FINDTINICVIGENCIA} In Date(" & Year(vDtIni) & "," & Month(vDtIni) & "," & Microsoft.VisualBasic.Day(vDtIni) & ")"
                sSql = sSql & " To Date(" & Year(vDtFim) & "," & Month(vDtFim) & "," & Microsoft.VisualBasic.Day(vDtFim) & ")"
            End If
        End If
        ' Each additional subreport gets its title through a formula holding the group's name,
        ' quoted and with quotes doubled.
        Formulas = New Collection
        Objeto = New CRRelMgr80.CRObjeto
        Objeto.Nome = "TitSubRep1"
        Objeto.Valor = "'" & Replace(txDenomGrupoAdc1.Text, "'", "''") & "'"

        Formulas.Add(Objeto)
        SubRel.Formulas = Formulas
        SubRel.SeletionFormula = sSql
        SubRel.Nome = "SubRepAdc1"
        Report1.AddSubRelatorio(SubRel)

        SubRel = New CRRelMgr80.CRSubRelatorio
        sSql = "{GRUPAMENTO_RUBRICA.GRRCODGRUPO} = " & wgCodGrupoAdc2
        If vDtIni <> "" Then
            If vDtFim = "" Then
                sSql = sSql & " AND {FICHAFINANC_DETALHE.FINDTINICVIGENCIA} >= Date(" & Year(vDtIni) & "," & Month(vDtIni) & "," & Microsoft.VisualBasic.Day(vDtIni) & ")"
            Else
                sSql = sSql & " AND {FICHAFINANC_DETALHE.FINDTINICVIGENCIA} In Date(" & Year(vDtIni) & "," & Month(vDtIni) & "," & Microsoft.VisualBasic.Day(vDtIni) & ")"
                sSql = sSql & " To Date(" & Year(vDtFim) & "," & Month(vDtFim) & "," & Microsoft.VisualBasic.Day(vDtFim) & ")"
            End If
        End If
        Formulas = New Collection
        Objeto = New CRRelMgr80.CRObjeto
        Objeto.Nome = "TitSubRep2"
        Objeto.Valor = "'" & Replace(txDenomGrupoAdc2.Text, "'", "''") & "'"

        Formulas.Add(Objeto)
        SubRel.Formulas = Formulas
        SubRel.SeletionFormula = sSql
        SubRel.Nome = "SubRepAdc2"
        Report1.AddSubRelatorio(SubRel)

        SubRel = New CRRelMgr80.CRSubRelatorio
        sSql = "{GRUPAMENTO_RUBRICA.GRRCODGRUPO} = " & wgCodGrupoAdc3
        If vDtIni <> "" Then
            If vDtFim = "" Then
                sSql = sSql & " AND {FICHAFINANC_DETALHE.FINDTINICVIGENCIA} >= Date(" & Year(vDtIni) & "," & Month(vDtIni) & "," & Microsoft.VisualBasic.Day(vDtIni) & ")"
            Else
                sSql = sSql & " AND {FICHAFINANC_DETALHE.FINDTINICVIGENCIA} In Date(" & Year(vDtIni) & "," & Month(vDtIni) & "," & Microsoft.VisualBasic.Day(vDtIni) & ")"
                sSql = sSql & " To Date(" & Year(vDtFim) & "," & Month(vDtFim) & "," & Microsoft.VisualBasic.Day(vDtFim) & ")"
            End If
        End If
        Formulas = New Collection
        Objeto = New CRRelMgr80.CRObjeto
        Objeto.Nome = "TitSubRep3"
        Objeto.Valor = "'" & Replace(txDenomGrupoAdc3.Text, "'", "''") & "'"

        Formulas.Add(Objeto)
        SubRel.Formulas = Formulas
        SubRel.SeletionFormula = sSql
        SubRel.Nome = "SubRepAdc3"
        Report1.AddSubRelatorio(SubRel)

        ' Logs on again after the subreports are attached, before the report is run.
        Report1.LogOnServer(CR_oRegConexao.FonteDados, CR_oRegConexao.UserID, CR_oRegConexao.UserPWD)

        ' When Action returns False, the report's own error code and message are shown. The print
        ' is not retried.
        If Not Report1.Action(1) Then
            w = oErr.CR_ExibeErros(Report1.CodErro, Report1.MsgErro, 16, "Impressão", 0)
        End If

Trata_Saida:
        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Exit Sub

Trata_Erro:
        w = oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Impressão", 0)
        Resume Trata_Saida
    End Sub

    ''' <summary>
    ''' Sets up the shared pick list PL1 for the button at Index. The index is stored in PL1.Indice
    ''' so PL1_Change knows which field to fill. Index values other than 0 to 4 keep PL1's previous
    ''' query settings. The hourglass set here is reset in PL1_Change.
    ''' </summary>
    Private Sub cmdPlst_Click(ByRef Index As Short)


        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass

        PL1.DBClasse = HSIS.BDClasse
        PL1.DBConexao = HSIS.BDConexao

        PL1.Tipo = CRPLst80.crEnumTipoPickList.crPLGrupo

        'A rotina de picklist compartilha teclas
        PL1.Indice = Index
        Select Case Index
            Case 0, 1, 2, 3
                PL1.Titulo = "Grupos de Rubricas"
                PL1.Campo1 = "grpCodGrupo"
                PL1.Campo2 = "grpDenominacao"
                PL1.Sql = "GRUPO WHERE grpCodEmpresa='" & Replace(P_EmpRubrica, "'", "''") & "'"
                PL1.SqlOrdCod = "ORDER BY grpCodGrupo ASC"
                PL1.SqlOrdAlfa = "ORDER BY grpDenominacao ASC"
            Case 4
                PL1.Titulo = "Lotação"
                ' Only lotações of the P_EmpLotac company with lotHabilitado = 0 are offered.
                PL1.Sql = "LOTACAO WHERE lotCodEmpresa='" & Replace(P_EmpLotac, "'", "''") & "' AND lotHabilitado=0"
                PL1.Campo1 = "lotCodLotacao"
                PL1.Campo2 = "lotDenominacao"
                PL1.SqlOrdCod = "ORDER BY lotCodLotacao ASC"
                PL1.SqlOrdAlfa = "ORDER BY lotDenominacao ASC"
        End Select

        PL1.Ativa()


    End Sub
    Private Sub cmdSelTodos_Click() Handles cmdSelTodos.Click
        Dim cont As Short
        For cont = 0 To lstTpPes.ListCount - 1
            lstTpPes.Selected(cont) = True
        Next cont
    End Sub
	Private Sub CRMATR1_Erro(ByVal CodErro As Integer, ByVal Descricao As String, ByVal Onde As String, ByVal Tipo As Short) Handles CRMATR1.Erro
		Dim i As Short
        i = oErr.CR_ExibeErros(CodErro, Descricao, 16, Onde, Tipo)

	End Sub
	''' <summary>
	''' DoEvents lets pending UI messages run first. A successful answer from the matrícula selector
	''' switches the form to single-person mode, optOpc(4), which sImprime filters with
	''' CRMATR1.CR_oCodPessoa.
	''' </summary>
	Private Sub CRMATR1_Resposta(ByVal Status As Boolean) Handles CRMATR1.Resposta
		VBLibrary.VB6Methods.DoEvents6()


		If Status = True Then
			optOpc(4).Value = True
		End If
	End Sub
	''' <summary>
	''' "SAI" closes the form and "IMPRIME" prints. Other keys do nothing. Errors raised inside
	''' sImprime are handled there, so this handler only sees errors raised outside it.
	''' </summary>
	Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado
        On Error GoTo Erro_Click
        Select Case Button.Key
            Case "SAI"
                VBLibrary.VB6Methods.Unload6(Me)
            Case "IMPRIME"
                Call sImprime()
        End Select
		Exit Sub

Erro_Click: 
		Dim i As Short
		i = oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Operação", 0)
	End Sub
	''' <summary>
	''' Prepares the form. It enables the unrestricted company option only for users with no
	''' restriction, fills the branch and person-type lists, configures the matrícula selector for
	''' individuals, builds the payroll grid header, presets the main group and creates the report
	''' object.
	''' </summary>
	Private Sub Form_Load() Handles MyBase.Load

        setaHelpContextID(Me)

        Me.Icon = FMDI.Icon
        Me.Top = 100
        Me.Left = 100

        If oSegMgr.CR_Restricao = 0 Then
            optOpc(3).Enabled = True
        Else
            optOpc(3).Enabled = False
        End If

        CRTBAR1.CR_MostraTitulo(HSIS.MostraTituloTBar)
        CRTBAR1.CR_SetBarra("0000001")

        oModObj.CR_sCarregaFiliais(cbFilial, 2)

        oModObj.CR_sCarregaTpPessLstBox(lstTpPes, 2)

        With CRLibMatric.MATRIC
            .Cadastro = CRSelMat80.crEnumTipoCadastro.crTC_Todos
            .Pessoa = CRSelMat80.crEnumTipoPessoa.crTP_Fisica
            .Situacao = CRSelMat80.crEnumUltimaSituacao.crUS_Todas
            .PermiteSelecao = True
        End With

        Dim Ret As Boolean
        Ret = CRLibMatric.CR_fStartMATRIC(CRMATR1)

        'Esse quadro é específico para um cliente. No relatório Ficha de Anotação da CTPS para Farmácias é possível emitir o relatório com a opção de ordenação Empresa/Filial/Matrícula
        If HSIS.CustomID <> "CST0002" Then
            Me.Height = 8565
            chkOrdAlt.Visible = False
        End If

        '-----------CRBaseC1.ocx
        grCot.Rows = CInt(grCot.Height / 235)
        grCot.Cols = 6

		grCot.ColWidth(0) = 750
		grCot.ColWidth(1) = 4200
		grCot.ColWidth(2) = 375
		grCot.ColWidth(3) = 1245
		grCot.ColWidth(4) = 1245
		grCot.ColWidth(5) = 895
        grCot.FixedAlignment(0) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
        grCot.FixedAlignment(1) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
        grCot.FixedAlignment(2) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
        grCot.FixedAlignment(3) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
        grCot.FixedAlignment(4) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
        grCot.FixedAlignment(5) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom

        grCot.Row = 0
        grCot.Col = 0
        grCot.Text = "Folha"
        grCot.Col = 1
        grCot.Text = "Denominação"
        grCot.Col = 2
        grCot.Text = "?"
        grCot.Col = 3
        grCot.Text = "Inic. Vig."
        grCot.Col = 4
        grCot.Text = "Fim Vig."
        grCot.Col = 5
        grCot.Text = "Carac."
        '-----------CRBaseC1.ocx

        Dim retorno As Short
        ' Reads module option (4, 2) into I_sArgRet. A numeric value other than "0" becomes the
        ' default main group, and its name is filled in.
        retorno = oFAD.CR_fGetOpcaoModulo(4, 2, I_sArgRet)

        If VBLibrary.VB6Methods.IsNumeric6(Trim(I_sArgRet)) And Trim(I_sArgRet) <> "0" Then
            wgCodGrupo = CShort(Val(I_sArgRet))

            txDenomGrupo.Text = oModObj.CR_fGetNomeGrupo(P_EmpRubrica, wgCodGrupo)
        End If

        Report1 = New CRRelMgr80.CRGerenciadorRelatorios
        Call CR_s77SetRPreviewDim(Report1, Me.Caption)

    End Sub
    Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload

    End Sub
	''' <summary>
	''' Toggles the tick in column 2 for the current row, and ignores rows with an empty column 0
	''' that cmdBuscaFolhas_Click never filled. The ticked state is what sImprime reads. Errors are
	''' ignored, and the grid's current column is left at 2 or 0.
	''' </summary>
	Private Sub grCot_Click() Handles grCot.Click
		'MSFGRID - GRID DE COMPETENCIAS DE IR
		On Error Resume Next

		With grCot
			.Col = 0
			If .Text = "" Then Exit Sub
			.Col = 2
			If VBLibrary.VB6Support.GetPictureHandle6(.CellPicture) = VBLibrary.VB6Support.GetPictureHandle6(picOk.Picture) Then
				.CellPicture = VBLibrary.VB6Methods.LoadPicture6(Nothing, Nothing, Nothing, Nothing, Nothing)
			Else
				.CellPicture = picOk.Picture
			End If
		End With
	End Sub

    ''' <summary>
    ''' Applies a pick-list result to the field chosen by Indice. A successful pick stores the code,
    ''' converted with Val for groups, and the name. A cancelled pick clears the field and the name,
    ''' with groups reset to 0.
    ''' </summary>
    Private Sub PL1_Change(ByVal Indice As Short, ByVal Status As Boolean) Handles PL1.Change

        If Status Then
            If Indice = 0 Then
                wgCodGrupo = Val(PL1.Retorno1)
                txDenomGrupo.Text = CStr(PL1.Retorno2)
            ElseIf Indice = 1 Then
                wgCodGrupoAdc1 = Val(PL1.Retorno1)
                txDenomGrupoAdc1.Text = CStr(PL1.Retorno2)
            ElseIf Indice = 2 Then
                wgCodGrupoAdc2 = Val(PL1.Retorno1)
                txDenomGrupoAdc2.Text = CStr(PL1.Retorno2)
            ElseIf Indice = 3 Then
                wgCodGrupoAdc3 = Val(PL1.Retorno1)
                txDenomGrupoAdc3.Text = CStr(PL1.Retorno2)
            ElseIf Indice = 4 Then
                sLotac = CStr(PL1.Retorno1)
                txNomeLotacao.Text = CStr(PL1.Retorno2)
                ' A lotação the user may not access is refused and both its code and name are
                ' cleared. Branch-plus-lotação mode is still selected afterwards.
                If Not CR77Lib.CR_GetAcessoLotacao(CR77LibLogin.HSIS.CodEmpresa, A_ADM.P_hslNroFilial, sLotac, CR77Lib.oModObj.CR_TipoRestricao) Then
                    Call CR77Lib.oErr.CR_Msg(559, 16, "Crítica")
                    sLotac = ""
                    txNomeLotacao.Text = ""
                End If
                optOpc(2).Value = True
            End If
        Else
            If Indice = 0 Then
                wgCodGrupo = 0
                txDenomGrupo.Text = ""
            ElseIf Indice = 1 Then
                wgCodGrupoAdc1 = 0
                txDenomGrupoAdc1.Text = ""
            ElseIf Indice = 2 Then
                wgCodGrupoAdc2 = 0
                txDenomGrupoAdc2.Text = ""
            ElseIf Indice = 3 Then
                wgCodGrupoAdc3 = 0
                txDenomGrupoAdc3.Text = ""
            ElseIf Indice = 4 Then
                txNomeLotacao.Text = ""
                sLotac = ""
            End If
        End If

        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault

    End Sub
	Private Sub PL1_TrapError(ByVal Tipo As Short, ByVal CodErro As Integer, ByVal Descricao As String, ByVal OndeOcorreu As String) Handles PL1.TrapError
		Call CR77Lib.oErr.CR_TrataErros(CodErro, Descricao, 16, "Picklist")
    End Sub
	<System.Diagnostics.DebuggerNonUserCode()> _
	Public Sub New()
		MyBase.New()
		' InitializeComponents builds the optOpc, optBaseRelat and cmdPLst control arrays, which
		' Form_Load and the handlers index into, so it runs before any of them.
		Call InitializeComponents()
		AddHandler cmdBuscaFolhas.Click, AddressOf cmdBuscaFolhas_Click
	End Sub

	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub InitializeComponents()
        Me.ObjectIsInitializing = True
        'Required by the Windows Form Designer
        InitializeComponent()

        ' VB6 --> .NET
        cmdPLst = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)(New VBLibrary.VB6CommandButton() {cmdPLst_000, cmdPLst_001, cmdPLst_002, cmdPLst_003, cmdPLst_004})
        optBaseRelat = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {optBaseRelat_001, optBaseRelat_000})
        optOpc = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {optOpc_002, optOpc_001, optOpc_000, optOpc_003, optOpc_004})
        Me.ObjectIsInitializing = False
    End Sub
    ''' <summary>
    ''' Lists the payrolls of the competência in txeCompet (through oParamCalculo, the way B_Filtros
    ''' fills its payroll grid) in the columns sImprime reads back; grCot_Click ticks the one to print.
    ''' Joined by the AddHandler in New.
    ''' </summary>
    Private Sub cmdBuscaFolhas_Click()
        Dim oParam As New oParamCalculo
        Dim iLin As Short
        On Error GoTo Erro_Busca

        ' Without a competência there is nothing to search, so the search stops with a message.
        If CRLib80.CRBiblioteca.GetTextBoxValue(txeCompet) = "" Then
            oErr.CR_Msg(22, 64, "Crítica")
            txeCompet.SetFocus()
            Exit Sub
        End If
        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
        ' Setting Rows to 1 and then back to the height-based count empties every previous row,
        ' ticks included, so an old selection cannot carry into a new search.
        grCot.Rows = 1
        grCot.Rows = CInt(grCot.Height / 235)
        iLin = 1
        With oParam
            SetaConexao(.BD)
            .CodEmpresa = HSIS.CodEmpresa
            .DataCompetencia = Val(CRLib80.CRBiblioteca.GetTextBoxValue(txeCompet))
            .ValidFolha = 0
            .MontaSet()
            ' MontaSet opens the set of payrolls for the company and competência. Each pass writes
            ' one grid row, and LeProximo advances until Retorno is no longer 0.
            Do While .Retorno = 0
                grCot.Row = iLin
                grCot.Col = 0
                ' The payroll code is shown with a dot, so 103 becomes "01.03". sImprime strips
                ' the dot again to rebuild "0103".
                grCot.Text = VBLibrary.VB6Methods.Format6(.CodFolha, "0#\.0#", 0, 0)
                grCot.Col = 1
                grCot.Text = oModObj.CR_fGetNomeFolha(P_EmpTpFolha, .CodFolha)
                grCot.Col = 3
                grCot.Text = VBLibrary.VB6Methods.Format6(.DtInicVigencia, "dd/mm/yyyy", 0, 0)
                grCot.Col = 4
                grCot.Text = VBLibrary.VB6Methods.Format6(.DtFimVigencia, "dd/mm/yyyy", 0, 0)
                grCot.Col = 5
                grCot.Text = F_fCaracFolhaLit(.CaracFolha, oModObj.CR_fGetTipoFolha(P_EmpTpFolha, .CodFolha))
                iLin = iLin + 1
                ' Grows the grid once the next row would be past the end. With 10 rows, writing
                ' row 9 makes iLin 10, so Rows becomes 11.
                If iLin > grCot.Rows - 1 Then grCot.Rows = iLin + 1
                .LeProximo()
            Loop
        End With
Fim_Busca:
        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Exit Sub
Erro_Busca:
        oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Busca Folhas", 0)
        Resume Fim_Busca
    End Sub
End Class
