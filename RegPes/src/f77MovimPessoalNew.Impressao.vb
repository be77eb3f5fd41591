' Builds and runs one of ten personnel movement reports (admissions, dismissals, vacations, user
' extension field, leaves, birthdays, promotions, movements, stability, disability) through a
' Crystal report manager held in the form's Report1 field. sImprime first validates the date boxes
' and the extension code, then reads the visible filter tabs into comma-separated code lists. It
' combines those lists into a base selection formula, and each report block appends its own date
' and status conditions, sets numbered formula slots, and picks a report file. In export mode a
' save dialog runs first and its path becomes the disk destination. Every path, including
' validation failures and handled errors, ends at label L11, which restores the mouse pointer and
' closes the progress display.
Partial Friend Class f77MovimPessoalNew
    Inherits VBLibrary.VB6Form

    ''' <summary>
    ''' Only the optRel options that are set have any effect: each report block tests its own
    ''' option, and the blocks run one after another against the same Report1 and the same
    ''' sAuxSelFormula. The form's controls are the only input, and the routine returns nothing.
    ''' </summary>
    Private Sub sImprime()

        ' Any runtime error jumps to L12. There a cancelled dialog or the user's answer to the
        ' error handler decides whether execution resumes after the failing statement or ends
        ' through the L11 cleanup.
        On Error GoTo L12

        Dim rst As ADODB.Recordset

        ' iCont walks list and option indexes. iCont1 only receives the return values of the
        ' message and error display calls.
        Dim iCont As Short, iCont1 As Short

        ' Flags for the stability report (optRel(8)): each one switches on one of the five fixed
        ' subreports, CIPA, Dirigente, PCD, Aposentadoria and Ferias, in that order. They start
        ' False and are set only from lstDados(12) item data 100 to 500.
        Dim bIndRet1 As Boolean
        Dim bIndRet2 As Boolean
        Dim bIndRet3 As Boolean
        Dim bIndRet4 As Boolean
        Dim bIndRet5 As Boolean
        Dim subRelatorio1 As CRRelMgr80.CRSubRelatorio
        ' sEmpresa through sMotivo hold comma-separated code lists read from the filter tabs. An
        ' empty list means no filter on that field.
        Dim sEmpresa As String = ""
        Dim sFilial As String = ""
        Dim sLotacao As String = ""
        Dim sGrupos As String = ""
        Dim sVinculo As String = ""
        Dim sTurno As String = ""
        Dim sCargo As String = ""
        Dim sTipoAfast As String = ""
        Dim sTitulo As String = ""
        ' Base selection formula shared by all report blocks: company, branch, lotação, group,
        ' vínculo, cargo and turno conditions joined with AND. Each report copies it into sFiltro
        ' and appends its own conditions. The leave and promotion blocks append to it directly.
        Dim sAuxSelFormula As String = ""
        Dim sFiltro As String = ""
        ' Holds the path chosen in the export save dialog. Every report block uses it as
        ' PrintFileName when exporting.
        Dim sTamEmpresas As String = ""
        ' Holds the grouping suffix added to the movements report title, such as "   (Filial)".
        Dim sTamAfast As String = ""
        Dim sMotivo As String = ""

        ' The extension report needs an extension code; Val of an empty or non-numeric box gives
        ' 0, which is rejected here before any other work.
        If optRel(3).Value Then
            If Val(txtCodCmpUsu.Text) = 0 Then
                VBLibrary.VB6Methods.MsgBox6("Selecione o código de extensão!", MsgBoxStyle.Critical, "Crítica")
                cmdPLst(0).SetFocus()
                GoTo L11
            End If
        End If

        ' For the birthday report the two date boxes hold month numbers rather than dates, so they
        ' are range-checked as 1 to 12 instead of being parsed.
        If optRel(5).Value Then
            ' Val of a blank box gives 0 and is rejected, as are values such as 13. The message is
            ' chosen by CR_Msg's own code, and focus returns to the box at fault.
            If Val(CRLib80.CRBiblioteca.GetTextBoxValue(mskDataIni(0))) < 1 Or Val(CRLib80.CRBiblioteca.GetTextBoxValue(mskDataIni(0))) > 12 Then
                iCont1 = CR77Lib.oErr.CR_Msg(21, 16, "Crítica")
                mskDataIni(0).SetFocus()
                GoTo L11
            End If
            If Val(CRLib80.CRBiblioteca.GetTextBoxValue(mskDataFim(0))) < 1 Or Val(CRLib80.CRBiblioteca.GetTextBoxValue(mskDataFim(0))) > 12 Then
                iCont1 = CR77Lib.oErr.CR_Msg(21, 16, "Crítica")
                mskDataFim(0).SetFocus()
                GoTo L11
            End If
        Else
            ' True only for the admissions, leaves and promotions reports, whose date filters are
            ' skipped when the start box is blank.
            Dim lIndRelFiltByDate As Boolean
            'Teste inserido pois nem todos os relatórios trabalham com datas
            If optRel(0).Value Or optRel(4).Value Or optRel(6).Value Then
                lIndRelFiltByDate = True
            Else
                lIndRelFiltByDate = False
            End If
            ' For reports outside that set, Not False makes the check always run, so dismissals,
            ' vacations, extension, movements, stability and disability always need two valid
            ' dates. For admissions, leaves and promotions, both boxes blank skips validation; any
            ' text in either box forces both to be valid.
            If Not lIndRelFiltByDate Or Trim(CRLib80.CRBiblioteca.GetTextBoxValue(mskDataIni(0))) <> "" Or Trim(CRLib80.CRBiblioteca.GetTextBoxValue(mskDataFim(0))) <> "" Then
                ' The box text is formatted as dd/mm/yyyy and then tested with IsDate6, so text
                ' that is not a date stops the routine at L11 with focus on that box.
                If Not VBLibrary.VB6Methods.IsDate6(VBLibrary.VB6Methods.Format6(mskDataIni(0).Text, "dd/mm/yyyy", 0, 0)) Then
                    iCont1 = CR77Lib.oErr.CR_Msg(22, 16, "Crítica")
                    mskDataIni(0).SetFocus()
                    GoTo L11
                End If
                If Not VBLibrary.VB6Methods.IsDate6(VBLibrary.VB6Methods.Format6(mskDataFim(0).Text, "dd/mm/yyyy", 0, 0)) Then
                    iCont1 = CR77Lib.oErr.CR_Msg(22, 16, "Crítica")
                    mskDataFim(0).SetFocus()
                    GoTo L11
                End If
                ' DateDiff in days from start to end is negative only when the end precedes the
                ' start. For example, an end nine days before the start gives -9 and is rejected;
                ' equal dates give 0 and pass.
                If VBLibrary.VB6VariantMethods.DateDiff6("d", mskDataIni(0).Text, mskDataFim(0).Text, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) < 0 Then
                    iCont1 = CR77Lib.oErr.CR_Msg(238, 16, "Crítica")
                    mskDataIni(0).SetFocus()
                    GoTo L11
                End If
            End If
        End If

        ' From here on the hourglass stays up until L11 resets it, on success, on validation exits
        ' and on handled errors alike.
        VisualBasic6_Support.Screen6.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass

        ' With the company tab hidden, the logged-in company code from HSIS is the only company.
        ' Otherwise at least one company must be selected in lstDados(0).
        If Not SSTab1.TabVisible(0) Then
            sEmpresa = CR77LibLogin.HSIS.CodEmpresa
        Else
            If lstDados(0).SelCount > 0 Then
                For iCont = 0 To lstDados(0).ListCount - 1
                    If lstDados(0).Selected(iCont) Then
                        ' The company code is the text before the first hyphen, trimmed and
                        ' quoted. For example, "01 - Matriz" has its hyphen at position 4, so Mid
                        ' takes the first 3 characters "01 ", which becomes "'01',".
                        sEmpresa = sEmpresa & "'" & Trim(Mid(lstDados(0).List(iCont), 1, InStr(lstDados(0).List(iCont), "-") - 1)) & "',"
                    End If
                Next iCont
                ' Drops the trailing comma, turning "'01','02'," into "'01','02'" for use inside a
                ' Crystal IN [ ] list.
                sEmpresa = Left(sEmpresa, VBLibrary.VB6Methods.Len6(sEmpresa) - 1)
            Else
                VBLibrary.VB6Methods.MsgBox6("Selecione a Empresa!", MsgBoxStyle.Critical, "Crítica")
                SSTab1.Tab = 0
                lstDados(0).SetFocus()
                GoTo L11
            End If
        End If

        ' For branches, an empty selection means all listed branches. The list is built from every
        ' item instead of being left empty, so the branch condition is always present when this
        ' tab is visible.
        If SSTab1.TabVisible(1) Then
            If lstDados(1).SelCount > 0 Then
                For iCont = 0 To lstDados(1).ListCount - 1
                    If lstDados(1).Selected(iCont) Then
                        ' The branch number is read from the text after the first hyphen: trimmed,
                        ' cut to 4 characters and passed through Val, so it is unquoted. For
                        ' example, "X - 12 Loja" gives "12 Loja", then "12 L", then 12.
                        sFilial = sFilial & Val(Left(Trim(Mid(lstDados(1).List(iCont), InStr(1, lstDados(1).List(iCont), "-") + 1, VBLibrary.VB6Methods.Len6(lstDados(1).List(iCont)))), 4)) & ","
                    End If
                Next iCont
            Else
                ' Same extraction as above, applied to every item regardless of selection.
                For iCont = 0 To lstDados(1).ListCount - 1
                    sFilial = sFilial & Val(Left(Trim(Mid(lstDados(1).List(iCont), InStr(1, lstDados(1).List(iCont), "-") + 1, VBLibrary.VB6Methods.Len6(lstDados(1).List(iCont)))), 4)) & ","
                Next iCont
            End If
            ' Removes the last comma, so "12,15," becomes "12,15".
            sFilial = Left(sFilial, VBLibrary.VB6Methods.Len6(sFilial) - 1)
        End If

        ' The lotação and later tabs add a condition only when some, but not all, items are
        ' selected. No selection or a full selection leaves the string empty, and later steps then
        ' skip the condition.
        If SSTab1.TabVisible(2) Then
            If lstDados(2).SelCount > 0 Then
                'Se o SelCount ficar ao lado dele, o form Load fica lentão.
                If lstDados(2).ListCount <> lstDados(2).SelCount Then
                    For iCont = 0 To lstDados(2).ListCount - 1
                        If lstDados(2).Selected(iCont) Then
                            ' The lotação code is taken as the first 17 characters of the item,
                            ' trimmed and quoted.
                            sLotacao = sLotacao & "'" & Trim(Left(lstDados(2).List(iCont), 17)) & "',"
                        End If
                    Next iCont
                    sLotacao = Left(sLotacao, VBLibrary.VB6Methods.Len6(sLotacao) - 1)
                End If
            End If
        End If

        If SSTab1.TabVisible(3) Then
            If lstDados(3).SelCount > 0 Then
                'Se o SelCount ficar ao lado dele, o form Load fica lentão.
                If lstDados(3).ListCount <> lstDados(3).SelCount Then
                    For iCont = 0 To lstDados(3).ListCount - 1
                        If lstDados(3).Selected(iCont) Then
                            ' Group codes use the same after-hyphen, 4-character Val extraction as
                            ' branches and so end up as unquoted numbers.
                            sGrupos = sGrupos & Val(Left(Trim(Mid(lstDados(3).List(iCont), InStr(1, lstDados(3).List(iCont), "-") + 1, VBLibrary.VB6Methods.Len6(lstDados(3).List(iCont)))), 4)) & ","
                        End If
                    Next iCont
                    sGrupos = Left(sGrupos, VBLibrary.VB6Methods.Len6(sGrupos) - 1)
                End If
            End If
        End If

        If SSTab1.TabVisible(4) Then
            If lstDados(4).SelCount > 0 Then
                'Se o SelCount ficar ao lado dele, o form Load fica lentão.
                If lstDados(4).ListCount <> lstDados(4).SelCount Then
                    For iCont = 0 To lstDados(4).ListCount - 1
                        If lstDados(4).Selected(iCont) Then
                            ' Vínculo codes are the first 2 characters of each item, quoted.
                            ' Cargo, tipo de afastamento, motivo and turno below use the same
                            ' pattern, with cargo taking the first 8 characters.
                            sVinculo = sVinculo & "'" & Trim(Left(lstDados(4).List(iCont), 2)) & "',"
                        End If
                    Next iCont
                    sVinculo = Left(sVinculo, VBLibrary.VB6Methods.Len6(sVinculo) - 1)
                End If
            End If
        End If

        If SSTab1.TabVisible(5) Then
            If lstDados(5).SelCount > 0 Then
                'Se o SelCount ficar ao lado dele, o form Load fica lentão.
                If lstDados(5).ListCount <> lstDados(5).SelCount Then
                    For iCont = 0 To lstDados(5).ListCount - 1
                        If lstDados(5).Selected(iCont) Then
                            sCargo = sCargo & "'" & Trim(Left(lstDados(5).List(iCont), 8)) & "',"
                        End If
                    Next iCont
                    sCargo = Left(sCargo, VBLibrary.VB6Methods.Len6(sCargo) - 1)
                End If
            End If
        End If

        If SSTab1.TabVisible(9) Then
            If lstDados(9).SelCount > 0 Then
                'Se o SelCount ficar ao lado dele, o form Load fica lentão.
                If lstDados(9).ListCount <> lstDados(9).SelCount Then
                    For iCont = 0 To lstDados(9).ListCount - 1
                        If lstDados(9).Selected(iCont) Then
                            sTipoAfast = sTipoAfast & "'" & Trim(Left(lstDados(9).List(iCont), 2)) & "',"
                        End If
                    Next iCont
                    sTipoAfast = Left(sTipoAfast, VBLibrary.VB6Methods.Len6(sTipoAfast) - 1)
                End If
            End If
        End If

        ' Motivo codes feed only the promotions report, and tipo de afastamento feeds only the
        ' leaves report. Both are appended to the base formula inside their own blocks rather than
        ' below.
        If SSTab1.TabVisible(10) Then
            If lstDados(10).SelCount > 0 Then
                If lstDados(10).ListCount <> lstDados(10).SelCount Then
                    For iCont = 0 To lstDados(10).ListCount - 1
                        If lstDados(10).Selected(iCont) Then
                            sMotivo = sMotivo & "'" & Trim(Left(lstDados(10).List(iCont), 2)) & "',"
                        End If
                    Next iCont
                    sMotivo = Left(sMotivo, VBLibrary.VB6Methods.Len6(sMotivo) - 1)
                End If
            End If
        End If

        If SSTab1.TabVisible(13) Then
            If lstDados(13).SelCount > 0 Then
                'Se o SelCount ficar ao lado dele, o form Load fica lentão.
                If lstDados(13).ListCount <> lstDados(13).SelCount Then
                    For iCont = 0 To lstDados(13).ListCount - 1
                        If lstDados(13).Selected(iCont) Then
                            sTurno = sTurno & "'" & Trim(Left(lstDados(13).List(iCont), 2)) & "',"
                        End If
                    Next iCont
                    sTurno = Left(sTurno, VBLibrary.VB6Methods.Len6(sTurno) - 1)
                End If
            End If
        End If

        ' A new report manager replaces the one in Report1 on every call. The caption setup and
        ' server logon that follow run against this instance before any formula is set.
        Report1 = New CRRelMgr80.CRGerenciadorRelatorios
        Call CR77LibRelats.CR_s77SetRPreviewDim(Report1, Me.Caption)

        ' Logs the report engine on with the data source, user and password kept in
        ' CR_oRegConexao.
        Report1.LogOnServer(CR77Lib.CR_oRegConexao.FonteDados, CR77Lib.CR_oRegConexao.UserID, CR77Lib.CR_oRegConexao.UserPWD)

        ' In export mode the target file is chosen before any formula is built. A cancelled dialog
        ' ends the routine through the error handler, so no report runs.
        If chkOpcaoRel(1).Value = 1 Then
            With CR77LibConfig.oCmdDialog
                .DialogTitle = "Salva como"
                .InitDir = CR77LibLogin.HSIS.DiretorioTemp
                ' For the custom ID compared here, both csv and txt filters are offered; every
                ' other installation gets the txt filter only.
                If CR77LibLogin.HSIS.CustomID = "CST0004" Then
                    .Filter = ".csv|*.csv|.txt|*.txt"
                Else
                    .Filter = "(*.txt)|*.txt"
                End If
                ' The suggested file name follows the selected report; the first matching option
                ' in this chain wins.
                If optRel(0).Value Then
                    .FileName = "RAdmitidos_o.txt"
                ElseIf optRel(1).Value Then
                    .FileName = "RDemitidos_o.txt"
                ElseIf optRel(2).Value Then
                    .FileName = "RFerias_o.txt"
                ElseIf optRel(3).Value Then
                    .FileName = "RExtensao.txt"
                ElseIf optRel(4).Value Then
                    .FileName = "RAfastamentos.txt"
                ElseIf optRel(5).Value Then
                    .FileName = "RAniversario.txt"
                ElseIf optRel(6).Value Then
                    .FileName = "RPromocoes.txt"
                ElseIf optRel(7).Value Then
                    .FileName = "RMovimentacoes.txt"
                ElseIf optRel(8).Value Then
                    .FileName = "RegPesEstabilidades_o.txt"
                ElseIf optRel(9).Value Then
                    If CR77LibLogin.HSIS.CustomID = "CST0004" Then
                        If .FilterIndex = 0 Then
                            .FileName = "RDeficiencia.txt"
                        Else
                            .FileName = "RDeficiencia.csv"
                        End If
                    Else
                        .FileName = "RDeficiencia.txt"
                    End If
                End If
                ' With CancelError set, choosing Cancel raises a runtime error instead of
                ' returning an empty name, which routes control to L12.
                .CancelError = True
                .Action = 2
                ' The path the user confirmed is kept for the PrintFileName assignments in the
                ' report blocks.
                sTamEmpresas = .FileName
            End With
        End If
        ' Every selection starts with the company list. For example, sEmpresa "'01','02'" gives
        ' "{MATRICULA_EXTERNA.MTECODEMPRESA} IN ['01','02']".
        sAuxSelFormula = "{MATRICULA_EXTERNA.MTECODEMPRESA} IN [" & sEmpresa & "]"
        If Trim(sFilial) <> "" Then
            sAuxSelFormula = sAuxSelFormula & " AND "
            sAuxSelFormula = sAuxSelFormula & "{MATRICULA_EXTERNA.MTENROFILIAL} IN [" & sFilial & "]"
        End If
        If Trim(sLotacao) <> "" Then
            'Qdo. a query ultrapassa 2010 caracteres, há um erro, que não pode ser tratado na formula, C.I.M.
            'Assim, qdo. excede a qtd de caracteres de 400, cada codigo é tratado com um OR
            Dim asTpLota() As String = sLotacao.Split(CChar(","))

            ' UBound of the split array is the code count minus one. So 402 selected lotações
            ' (UBound 401) switch to the OR chain, while 401 (UBound 400) still use a single IN
            ' list.
            If UBound(asTpLota) > 400 Then
                sAuxSelFormula = sAuxSelFormula & " AND ("
                For Each lota As String In asTpLota
                    ' Each code already carries its quotes from the list building, so each term
                    ' reads like " {PESSOA_FUNC.PFUCODLOTACAO} = 'A' OR".
                    sAuxSelFormula = sAuxSelFormula & " {PESSOA_FUNC.PFUCODLOTACAO} = " & lota & " OR"
                Next
                ' Cuts the final two characters "OR" and leaves the preceding space, then closes
                ' the parenthesis. For example, "... = 'B' OR" becomes "... = 'B' ) ".
                sAuxSelFormula = sAuxSelFormula.Substring(0, sAuxSelFormula.Length - 2)
                sAuxSelFormula = sAuxSelFormula & ") "
            Else
                sAuxSelFormula = sAuxSelFormula & " AND "
                sAuxSelFormula = sAuxSelFormula & "{PESSOA_FUNC.PFUCODLOTACAO} IN [" & sLotacao & "]"
            End If
        End If
        If Trim(sGrupos) <> "" Then
            sAuxSelFormula = sAuxSelFormula & " AND "
            sAuxSelFormula = sAuxSelFormula & "{PESSOA_FUNC.PFUCODGRPS} IN [" & sGrupos & "]"
        End If
        If Trim(sVinculo) <> "" Then
            sAuxSelFormula = sAuxSelFormula & " AND "
            sAuxSelFormula = sAuxSelFormula & "{PESSOA_PESS.PESTIPOPESSOA} IN [" & sVinculo & "]"
        End If
        If Trim(sCargo) <> "" Then
            'Qdo. a query ultrapassa 2010 caracteres, há um erro, que não pode ser tratado na formula, C.I.M.
            'Assim, qdo. excede a qtd de caracteres de 400, cada codigo é tratado com um OR
            Dim asTpCargo() As String = sCargo.Split(CChar(","))

            ' Same threshold as for lotação: more than 401 cargo codes produce an OR chain of
            ' equality tests, and fewer produce one IN list.
            If UBound(asTpCargo) > 400 Then
                sAuxSelFormula = sAuxSelFormula & " AND ("
                For Each cargo As String In asTpCargo
                    sAuxSelFormula = sAuxSelFormula & " {PESSOA_FIS_FUNC.PFFCODCARGO} = " & cargo & " OR"
                Next
                sAuxSelFormula = sAuxSelFormula.Substring(0, sAuxSelFormula.Length - 2)
                sAuxSelFormula = sAuxSelFormula & ") "
            Else
                sAuxSelFormula = sAuxSelFormula & " AND "
                sAuxSelFormula = sAuxSelFormula & "{PESSOA_FIS_FUNC.PFFCODCARGO} IN [" & sCargo & "]"
            End If
        End If
        If Trim(sTurno) <> "" Then
            sAuxSelFormula = sAuxSelFormula & " AND "
            sAuxSelFormula = sAuxSelFormula & "{PESSOA_FUNC.PFUCODTIME} IN [" & sTurno & "]"
        End If

        ' SetFormula's second argument is the formula slot. In normal mode slots 0 to 3 carry
        ' salary visibility, break type, export flag and ordering, and each report then starts its
        ' own formulas at slot 4. In layout mode only break type and ordering are sent, in slots 0
        ' and 1.
        If chkOpcaoRel(4).Value = System.Windows.Forms.CheckState.Unchecked Then
            ' The check box's numeric value goes straight into the formula, so an unchecked box
            ' gives "OptSalarioVisivel = 0".
            Report1.SetFormula("OptSalarioVisivel = " & CStr(chkOpcaoRel(0).Value), 0)
            ' The index of the selected break option becomes QbrTipo; for example, the third
            ' option gives "QbrTipo = 2".
            For iCont = 0 To optQuebra.Count - 1
                If optQuebra(iCont).Value Then
                    Report1.SetFormula("QbrTipo = " & iCont, 1)
                End If
            Next iCont
            Report1.SetFormula("OptExportar = " & CStr(chkOpcaoRel(1).Value), 2)
            Report1.SetFormula("OptOrdem = " & CStr(chkOpcaoRel(2).Value), 3)
        Else
            'Se estou exportando, não posso expor o salário nem existe quebra
            For iCont = 0 To optQuebra.Count - 1
                If optQuebra(iCont).Value Then
                    ' Same break index as in normal mode, but placed in slot 0 because the salary
                    ' formula is not sent.
                    Report1.SetFormula("QbrTipo = " & iCont, 0)
                End If
            Next iCont
            Report1.SetFormula("OptOrdem = " & CStr(chkOpcaoRel(2).Value), 1)
        End If

        ' Normal admissions report: title in slot 4, time grouping flag in slot 5, and contract
        ' start date bounds only when a start date was typed.
        If optRel(0).Value And chkOpcaoRel(4).Value = System.Windows.Forms.CheckState.Unchecked Then
            sTitulo = "Relatório de Colaboradores Admitidos no Período " & mskDataIni(0).Text & " a " & mskDataFim(0).Text
            ' The title is wrapped in single quotes so the report receives it as a string literal.
            Report1.SetFormula("Titulo = '" & sTitulo & "'", 4)
            ' opQbrLT(0) sends I_PacRelTime 0; any other choice sends 1. Every report except
            ' promotions and movements uses slot 5 for it.
            If opQbrLT(0).Value Then
                Report1.SetFormula("I_PacRelTime= 0", 5)
            Else
                Report1.SetFormula("I_PacRelTime= 1", 5)
            End If

            If Trim(CRLib80.CRBiblioteca.GetTextBoxValue(mskDataIni(0))) <> "" Then
                sFiltro = sAuxSelFormula & " AND "
                ' Each date is split into year, month and day after CDate parsing. A box parsed as
                ' day d, month m, year y becomes "CDate('' & Date(y,m,d))", so the formula does
                ' not depend on how the text was typed. Both bounds are inclusive.
                sFiltro = sFiltro & "{PESSOA_FUNC.PFUDTINICIOCONTRATO} >= CDate('' & Date(" & Year(CDate(mskDataIni(0).Text)) & "," & Month(CDate(mskDataIni(0).Text)) & "," & Day(CDate(mskDataIni(0).Text)) & "))"
                sFiltro = sFiltro & " AND "
                sFiltro = sFiltro & "{PESSOA_FUNC.PFUDTINICIOCONTRATO} <= CDate('' & Date(" & Year(CDate(mskDataFim(0).Text)) & "," & Month(CDate(mskDataFim(0).Text)) & "," & Day(CDate(mskDataFim(0).Text)) & "))"
            Else
                sFiltro = sAuxSelFormula
            End If
            ' chkOpcaoRel(3) adds the exclusion of last situation '3'. The reports that offer this
            ' option apply it only when checked.
            If chkOpcaoRel(3).Value = System.Windows.Forms.CheckState.Checked Then
                sFiltro = sFiltro & " AND "
                sFiltro = sFiltro & "{MATRICULA_EXTERNA.MTEULTSITUACAO}<>'3'"
            End If
            ' The candidate flag condition is appended last on every report, so only records with
            ' MTECANDIDATO = 0 are selected.
            sFiltro = sFiltro & " AND {MATRICULA_EXTERNA.MTECANDIDATO} = 0"
            Report1.SelectionFormula = sFiltro

            ' Export settings must be in place before Exporta runs: disk file destination, the
            ' dialog's path and text format.
            If chkOpcaoRel(1).Value = System.Windows.Forms.CheckState.Checked Then
                Report1.Destination = CRRelMgr80.crExpDestinationType.crEDTDiskFile
                Report1.PrintFileName = sTamEmpresas
                Report1.PrintFormatType = CRRelMgr80.crExpFormatType.crEFTText
            End If

            ' The report file name is resolved through CR_f76MontaNomeExterno; only the base name
            ' changes between reports.
            Report1.ReportFileName = CR77Lib.CR_f76MontaNomeExterno("raadmi_o.rpt", True, 0)
            If chkOpcaoRel(1).Value = System.Windows.Forms.CheckState.Checked Then
                ' A failed export shows the report's own error code and message.
                If Report1.Exporta(False) Then

                Else
                    'Falha ao exportar.
                    iCont1 = CR77Lib.oErr.CR_ExibeErros(Report1.CodErro, Report1.MsgErro, 16, "Impressão", 0)
                End If
            Else
                ' Outside export mode, Action(1) runs the report. On failure the manager's own
                ' code and message are shown.
                If Not Report1.Action(1) Then
                    iCont1 = CR77Lib.oErr.CR_ExibeErros(Report1.CodErro, Report1.MsgErro, 16, "Impressão", 0)
                End If
            End If

        ElseIf optRel(0).Value And chkOpcaoRel(4).Value = System.Windows.Forms.CheckState.Checked Then
            'Montar 2 relatórios no eSocial um no grupo Colaboradores, para o evento de inclusão sociais
            'outro para salvar no banco de dados, não feito na opção exportar layout.
            'Se seleciono Exportar Layout eSocial montar outro relatório

            If opQbrLT(0).Value Then
                ' In layout mode no title is set and no export destination is configured. The time
                ' grouping flag still goes to slot 5, so it follows the two formulas in slots 0
                ' and 1.
                Report1.SetFormula("I_PacRelTime= 0", 5)
            Else
                Report1.SetFormula("I_PacRelTime= 1", 5)
            End If

            ' Contract start bounds are applied the same way as in the normal admissions report:
            ' only when a start date was typed.
            If Trim(CRLib80.CRBiblioteca.GetTextBoxValue(mskDataIni(0))) <> "" Then
                sFiltro = sAuxSelFormula & " AND "
                sFiltro = sFiltro & "{PESSOA_FUNC.PFUDTINICIOCONTRATO} >= CDate('' & Date(" & Year(CDate(mskDataIni(0).Text)) & "," & Month(CDate(mskDataIni(0).Text)) & "," & Day(CDate(mskDataIni(0).Text)) & "))"
                sFiltro = sFiltro & " AND "
                sFiltro = sFiltro & "{PESSOA_FUNC.PFUDTINICIOCONTRATO} <= CDate('' & Date(" & Year(CDate(mskDataFim(0).Text)) & "," & Month(CDate(mskDataFim(0).Text)) & "," & Day(CDate(mskDataFim(0).Text)) & "))"
            Else
                sFiltro = sAuxSelFormula
            End If

            ' Unlike the normal report, this branch always excludes situation '3', whatever
            ' chkOpcaoRel(3) says.
            sFiltro = sFiltro & " AND "
            sFiltro = sFiltro & "{MATRICULA_EXTERNA.MTEULTSITUACAO}<>'3'"
            sFiltro = sFiltro & " AND {MATRICULA_EXTERNA.MTECANDIDATO} = 0"
            Report1.SelectionFormula = sFiltro


            ' This branch always runs the report through Action(1), even when the export box is
            ' checked, and it uses the separate raadmiES_o layout file.
            Report1.ReportFileName = CR77Lib.CR_f76MontaNomeExterno("raadmiES_o.rpt", True, 0)
            If Not Report1.Action(1) Then
                iCont1 = CR77Lib.oErr.CR_ExibeErros(Report1.CodErro, Report1.MsgErro, 16, "Impressão", 0)
            End If
        End If

        ' Dismissals always use both dates, which validation guarantees for this report. The
        ' rescission date must fall inside the period, bounds included, and no situation exclusion
        ' is offered.
        If optRel(1).Value Then
            sTitulo = "Relatório de Colaboradores Desligados no Período " & mskDataIni(0).Text & " a " & mskDataFim(0).Text
            Report1.SetFormula("Titulo = '" & sTitulo & "'", 4)
            If opQbrLT(0).Value Then
                Report1.SetFormula("I_PacRelTime= 0", 5)
            Else
                Report1.SetFormula("I_PacRelTime= 1", 5)
            End If
            sFiltro = sAuxSelFormula & " AND "
            sFiltro = sFiltro & "{PESSOA_FIS_FUNC.PFFDTRESCISAO} >= CDate('' & Date(" & Year(CDate(mskDataIni(0).Text)) & "," & Month(CDate(mskDataIni(0).Text)) & "," & Day(CDate(mskDataIni(0).Text)) & "))"
            sFiltro = sFiltro & " AND "
            sFiltro = sFiltro & "{PESSOA_FIS_FUNC.PFFDTRESCISAO} <= CDate('' & Date(" & Year(CDate(mskDataFim(0).Text)) & "," & Month(CDate(mskDataFim(0).Text)) & "," & Day(CDate(mskDataFim(0).Text)) & "))"
            ' The candidate condition closes the formula here too, after the date range.
            sFiltro = sFiltro & " AND {MATRICULA_EXTERNA.MTECANDIDATO} = 0"
            Report1.SelectionFormula = sFiltro

            If chkOpcaoRel(1).Value = System.Windows.Forms.CheckState.Checked Then
                Report1.Destination = CRRelMgr80.crExpDestinationType.crEDTDiskFile
                Report1.PrintFileName = sTamEmpresas
                Report1.PrintFormatType = CRRelMgr80.crExpFormatType.crEFTText
            End If

            ' Export and print handling matches the admissions block; only the report file
            ' differs.
            Report1.ReportFileName = CR77Lib.CR_f76MontaNomeExterno("rademi_o.rpt", True, 0)
            If chkOpcaoRel(1).Value = System.Windows.Forms.CheckState.Checked Then
                If Report1.Exporta(False) Then

                Else
                    'Falha ao exportar.
                    iCont1 = CR77Lib.oErr.CR_ExibeErros(Report1.CodErro, Report1.MsgErro, 16, "Impressão", 0)
                End If
            Else
                If Not Report1.Action(1) Then
                    iCont1 = CR77Lib.oErr.CR_ExibeErros(Report1.CodErro, Report1.MsgErro, 16, "Impressão", 0)
                End If
            End If

        End If

        ' Vacations: title and time grouping as in the other reports, then one of three date rules
        ' chosen by the two vacation check boxes.
        If optRel(2).Value Then
            sTitulo = "Relatório de Colaboradores em Férias no Período " & mskDataIni(0).Text & " a " & mskDataFim(0).Text
            Report1.SetFormula("Titulo = '" & sTitulo & "'", 4)
            If opQbrLT(0).Value Then
                Report1.SetFormula("I_PacRelTime= 0", 5)
            Else
                Report1.SetFormula("I_PacRelTime= 1", 5)
            End If

            ' chkFerias selects vacations lying wholly inside the period, and it takes precedence
            ' over chkFeriasIniciadas. For example, vacations from day 5 to 20 against a period of
            ' day 10 to 15 fail here, because they start before day 10.
            If chkFerias.Value = System.Windows.Forms.CheckState.Checked Then
                sFiltro = sAuxSelFormula & " AND "
                sFiltro = sFiltro & "{HIST_FERIAS_GOZO.HFGINICUSOFRUICAO} >= CDate('' & Date(" & Year(CDate(mskDataIni(0).Text)) & "," & Month(CDate(mskDataIni(0).Text)) & "," & Day(CDate(mskDataIni(0).Text)) & "))"
                sFiltro = sFiltro & " AND "
                sFiltro = sFiltro & "{HIST_FERIAS_GOZO.HFGFIMUSOFRUICAO} <= CDate('' & Date(" & Year(CDate(mskDataFim(0).Text)) & "," & Month(CDate(mskDataFim(0).Text)) & "," & Day(CDate(mskDataFim(0).Text)) & "))"
            ElseIf chkFeriasIniciadas.Value = System.Windows.Forms.CheckState.Checked Then
                ' Vacations that start on or after the start date, with no upper bound. The same 5
                ' to 20 example fails because it starts on day 5.
                sFiltro = sAuxSelFormula & " AND "
                sFiltro = sFiltro & "{HIST_FERIAS_GOZO.HFGINICUSOFRUICAO} >= CDate('' & Date(" & Year(CDate(mskDataIni(0).Text)) & "," & Month(CDate(mskDataIni(0).Text)) & "," & Day(CDate(mskDataIni(0).Text)) & "))"
            Else
                ' By default, vacations overlapping the period are selected: they end on or after
                ' the start and begin on or before the end. The 5 to 20 example passes (20 ≥ 10
                ' and 5 ≤ 15).
                sFiltro = sAuxSelFormula & " AND "
                sFiltro = sFiltro & "{HIST_FERIAS_GOZO.HFGFIMUSOFRUICAO} >= CDate('' & Date(" & Year(CDate(mskDataIni(0).Text)) & "," & Month(CDate(mskDataIni(0).Text)) & "," & Day(CDate(mskDataIni(0).Text)) & "))"
                sFiltro = sFiltro & " AND "
                sFiltro = sFiltro & "{HIST_FERIAS_GOZO.HFGINICUSOFRUICAO} <= CDate('' & Date(" & Year(CDate(mskDataFim(0).Text)) & "," & Month(CDate(mskDataFim(0).Text)) & "," & Day(CDate(mskDataFim(0).Text)) & "))"
            End If
            If chkOpcaoRel(3).Value = System.Windows.Forms.CheckState.Checked Then
                sFiltro = sFiltro & " AND "
                sFiltro = sFiltro & "{MATRICULA_EXTERNA.MTEULTSITUACAO}<>'3'"
            End If
            sFiltro = sFiltro & " AND {MATRICULA_EXTERNA.MTECANDIDATO} = 0"
            Report1.SelectionFormula = sFiltro

            If chkOpcaoRel(1).Value = System.Windows.Forms.CheckState.Checked Then
                Report1.Destination = CRRelMgr80.crExpDestinationType.crEDTDiskFile
                Report1.PrintFileName = sTamEmpresas
                Report1.PrintFormatType = CRRelMgr80.crExpFormatType.crEFTText
            End If

            Report1.ReportFileName = CR77Lib.CR_f76MontaNomeExterno("raferi_o.rpt", True, 0)
            If chkOpcaoRel(1).Value = System.Windows.Forms.CheckState.Checked Then
                If Report1.Exporta(False) Then

                Else
                    'Falha ao exportar.
                    iCont1 = CR77Lib.oErr.CR_ExibeErros(Report1.CodErro, Report1.MsgErro, 16, "Impressão", 0)
                End If
            Else
                If Not Report1.Action(1) Then
                    iCont1 = CR77Lib.oErr.CR_ExibeErros(Report1.CodErro, Report1.MsgErro, 16, "Impressão", 0)
                End If
            End If
        End If

        ' Extension field report; validation already guaranteed a nonzero code and valid dates.
        ' The title shows the extension's description text.
        If optRel(3).Value Then
            sTitulo = "Relatório de Colaboradores - " & txtDenCmpUsu.Text & " - Período " & mskDataIni(0).Text & " a " & mskDataFim(0).Text
            Report1.SetFormula("Titulo = '" & sTitulo & "'", 4)
            If opQbrLT(0).Value Then
                Report1.SetFormula("I_PacRelTime= 0", 5)
            Else
                Report1.SetFormula("I_PacRelTime= 1", 5)
            End If
            sFiltro = sAuxSelFormula & " AND "
            ' The extension code is compared as a number, so Val turns "07" into 7 before it is
            ' embedded.
            sFiltro = sFiltro & "{CAMPO_USUARIO.CUSUSUNROSEQL} = " & Val(txtCodCmpUsu.Text)
            sFiltro = sFiltro & " AND "
            sFiltro = sFiltro & "{CAMPO_USUARIO.CUSDATA} >= CDate('' & Date(" & Year(CDate(mskDataIni(0).Text)) & "," & Month(CDate(mskDataIni(0).Text)) & "," & Day(CDate(mskDataIni(0).Text)) & "))"
            sFiltro = sFiltro & " AND "
            sFiltro = sFiltro & "{CAMPO_USUARIO.CUSDATA} <= CDate('' & Date(" & Year(CDate(mskDataFim(0).Text)) & "," & Month(CDate(mskDataFim(0).Text)) & "," & Day(CDate(mskDataFim(0).Text)) & "))"
            If chkOpcaoRel(3).Value = System.Windows.Forms.CheckState.Checked Then
                sFiltro = sFiltro & " AND "
                sFiltro = sFiltro & "{MATRICULA_EXTERNA.MTEULTSITUACAO}<>'3'"
            End If
            sFiltro = sFiltro & " AND {MATRICULA_EXTERNA.MTECANDIDATO} = 0"
            Report1.SelectionFormula = sFiltro

            If chkOpcaoRel(1).Value = System.Windows.Forms.CheckState.Checked Then
                Report1.Destination = CRRelMgr80.crExpDestinationType.crEDTDiskFile
                Report1.PrintFileName = sTamEmpresas
                Report1.PrintFormatType = CRRelMgr80.crExpFormatType.crEFTText
            End If

            Report1.ReportFileName = CR77Lib.CR_f76MontaNomeExterno("raexte_o.rpt", True, 0)
            If chkOpcaoRel(1).Value = System.Windows.Forms.CheckState.Checked Then
                If Report1.Exporta(False) Then

                Else
                    'Falha ao exportar.
                    iCont1 = CR77Lib.oErr.CR_ExibeErros(Report1.CodErro, Report1.MsgErro, 16, "Impressão", 0)
                End If
            Else
                If Not Report1.Action(1) Then
                    iCont1 = CR77Lib.oErr.CR_ExibeErros(Report1.CodErro, Report1.MsgErro, 16, "Impressão", 0)
                End If
            End If

        End If

        ' The leave type list is appended to the base formula itself, not to sFiltro, so it also
        ' stays in sAuxSelFormula for the rest of this run.
        If optRel(4).Value Then
            If Trim(sTipoAfast) <> "" Then
                sAuxSelFormula = sAuxSelFormula & " AND "
                sAuxSelFormula = sAuxSelFormula & "{HIST_AFASTAMENTO.HAFTIPOAFASTAMENTO} IN [" & sTipoAfast & "]"
            End If
            sTitulo = "Relatório de Colaboradores Afastados no Período " & mskDataIni(0).Text & " a " & mskDataFim(0).Text
            Report1.SetFormula("Titulo = '" & sTitulo & "'", 4)
            If opQbrLT(0).Value Then
                Report1.SetFormula("I_PacRelTime= 0", 5)
            Else
                Report1.SetFormula("I_PacRelTime= 1", 5)
            End If

            ' Without a start date only the base formula applies. With dates, a leave qualifies
            ' under any of three ORed cases built below.
            If Trim(CRLib80.CRBiblioteca.GetTextBoxValue(mskDataIni(0))) <> "" Then
                sFiltro = sAuxSelFormula & " AND "
                ' Case one: the leave starts inside the period. For a period of day 10 to 20, a
                ' leave starting on day 15 matches here.
                sFiltro = sFiltro & "(({HIST_AFASTAMENTO.HAFDATAINICIOAFAST} >= CDate('' & Date(" & Year(CDate(mskDataIni(0).Text)) & "," & Month(CDate(mskDataIni(0).Text)) & "," & Day(CDate(mskDataIni(0).Text)) & "))"
                sFiltro = sFiltro & " AND "
                sFiltro = sFiltro & "{HIST_AFASTAMENTO.HAFDATAINICIOAFAST} <= CDate('' & Date(" & Year(CDate(mskDataFim(0).Text)) & "," & Month(CDate(mskDataFim(0).Text)) & "," & Day(CDate(mskDataFim(0).Text)) & ")))"
                sFiltro = sFiltro & " OR "
                sFiltro = sFiltro & "("
                ' Case two: the leave started before the period and is still open, meaning no
                ' return date or a return after the end. A leave from day 5 with no return
                ' matches.
                sFiltro = sFiltro & "{HIST_AFASTAMENTO.HAFDATAINICIOAFAST} < CDate('' & Date(" & Year(CDate(mskDataIni(0).Text)) & "," & Month(CDate(mskDataIni(0).Text)) & "," & Day(CDate(mskDataIni(0).Text)) & "))"
                sFiltro = sFiltro & " AND "
                sFiltro = sFiltro & "("
                ' When BDClasse is 4 only a null return date counts as open; otherwise a zero date
                ' Date(0,0,0) also counts.
                If CR77LibLogin.HSIS.BDClasse = 4 Then 'oracle
                    sFiltro = sFiltro & "ISNULL({HIST_AFASTAMENTO.HAFDATARETORNO}) "
                Else
                    sFiltro = sFiltro & "ISNULL({HIST_AFASTAMENTO.HAFDATARETORNO}) OR {HIST_AFASTAMENTO.HAFDATARETORNO}= Date(0,0,0)"
                End If
                sFiltro = sFiltro & " OR "
                sFiltro = sFiltro & "{HIST_AFASTAMENTO.HAFDATARETORNO} > CDate('' & Date(" & Year(CDate(mskDataFim(0).Text)) & "," & Month(CDate(mskDataFim(0).Text)) & "," & Day(CDate(mskDataFim(0).Text)) & "))"
                sFiltro = sFiltro & ")) "
                sFiltro = sFiltro & " OR "
                sFiltro = sFiltro & "("
                ' Case three: the return falls inside the period. A leave from day 5 to day 12
                ' matches here, since 12 lies between 10 and 20.
                sFiltro = sFiltro & "{HIST_AFASTAMENTO.HAFDATARETORNO} >= CDate('' & Date(" & Year(CDate(mskDataIni(0).Text)) & "," & Month(CDate(mskDataIni(0).Text)) & "," & Day(CDate(mskDataIni(0).Text)) & "))"
                sFiltro = sFiltro & " AND "
                sFiltro = sFiltro & "{HIST_AFASTAMENTO.HAFDATARETORNO} <= CDate('' & Date(" & Year(CDate(mskDataFim(0).Text)) & "," & Month(CDate(mskDataFim(0).Text)) & "," & Day(CDate(mskDataFim(0).Text)) & "))"
                sFiltro = sFiltro & " )) "
            Else
                sFiltro = sAuxSelFormula
            End If
            If chkOpcaoRel(3).Value = System.Windows.Forms.CheckState.Checked Then
                sFiltro = sFiltro & " AND "
                sFiltro = sFiltro & "{MATRICULA_EXTERNA.MTEULTSITUACAO}<>'3'"
            End If
            sFiltro = sFiltro & " AND {MATRICULA_EXTERNA.MTECANDIDATO} = 0"
            Report1.SelectionFormula = sFiltro

            If chkOpcaoRel(1).Value = System.Windows.Forms.CheckState.Checked Then
                Report1.Destination = CRRelMgr80.crExpDestinationType.crEDTDiskFile
                Report1.PrintFileName = sTamEmpresas
                Report1.PrintFormatType = CRRelMgr80.crExpFormatType.crEFTText
            End If

            ' The report file also depends on BDClasse, the same test used for the open-leave
            ' condition.
            If CR77LibLogin.HSIS.BDClasse = 4 Then 'oracle
                Report1.ReportFileName = CR77Lib.CR_f76MontaNomeExterno("raafah_o.rpt", True, 0)
            Else
                Report1.ReportFileName = CR77Lib.CR_f76MontaNomeExterno("raafas_o.rpt", True, 0)
            End If

            If chkOpcaoRel(1).Value = System.Windows.Forms.CheckState.Checked Then
                If Report1.Exporta(False) Then

                Else
                    'Falha ao exportar.
                    iCont1 = CR77Lib.oErr.CR_ExibeErros(Report1.CodErro, Report1.MsgErro, 16, "Impressão", 0)
                End If
            Else
                If Not Report1.Action(1) Then
                    iCont1 = CR77Lib.oErr.CR_ExibeErros(Report1.CodErro, Report1.MsgErro, 16, "Impressão", 0)
                End If
            End If
        End If

        ' Birthdays: the two boxes were checked as months 1 to 12, and the filter compares only
        ' the birth month, ignoring year and day.
        If optRel(5).Value Then
            sTitulo = "Relatório de Colaboradores Aniversariantes no Período " & mskDataIni(0).Text & " a " & mskDataFim(0).Text
            Report1.SetFormula("Titulo = '" & sTitulo & "'", 4)
            If opQbrLT(0).Value Then
                Report1.SetFormula("I_PacRelTime= 0", 5)
            Else
                Report1.SetFormula("I_PacRelTime= 1", 5)
            End If
            sFiltro = sAuxSelFormula & " AND "
            ' Both bounds are inclusive, so 3 and 5 select people born in months 3, 4 and 5.
            sFiltro = sFiltro & "Month({PESSOA_FISICA.PFIDATANASCIM}) >= " & Val(CRLib80.CRBiblioteca.GetTextBoxValue(mskDataIni(0)))
            sFiltro = sFiltro & " AND "
            sFiltro = sFiltro & "Month({PESSOA_FISICA.PFIDATANASCIM}) <= " & Val(CRLib80.CRBiblioteca.GetTextBoxValue(mskDataFim(0)))
            If chkOpcaoRel(3).Value = System.Windows.Forms.CheckState.Checked Then
                sFiltro = sFiltro & " AND "
                sFiltro = sFiltro & "{MATRICULA_EXTERNA.MTEULTSITUACAO}<>'3'"
            End If
            sFiltro = sFiltro & " AND {MATRICULA_EXTERNA.MTECANDIDATO} = 0"
            Report1.SelectionFormula = sFiltro

            If chkOpcaoRel(1).Value = System.Windows.Forms.CheckState.Checked Then
                Report1.Destination = CRRelMgr80.crExpDestinationType.crEDTDiskFile
                Report1.PrintFileName = sTamEmpresas
                Report1.PrintFormatType = CRRelMgr80.crExpFormatType.crEFTText
            End If

            Report1.ReportFileName = CR77Lib.CR_f76MontaNomeExterno("ranive_o.rpt", True, 0)
            If chkOpcaoRel(1).Value = System.Windows.Forms.CheckState.Checked Then
                If Report1.Exporta(False) Then

                Else
                    'Falha ao exportar.
                    iCont1 = CR77Lib.oErr.CR_ExibeErros(Report1.CodErro, Report1.MsgErro, 16, "Impressão", 0)
                End If
            Else
                If Not Report1.Action(1) Then
                    iCont1 = CR77Lib.oErr.CR_ExibeErros(Report1.CodErro, Report1.MsgErro, 16, "Impressão", 0)
                End If
            End If
        End If

        If optRel(6).Value Then
            ' Like the leave types, the motivo list is appended to the base formula itself.
            If Trim(sMotivo) <> "" Then
                sAuxSelFormula = sAuxSelFormula & " AND "
                sAuxSelFormula = sAuxSelFormula & "{RGL_HISTORICO_SALARIAL.CodMotivo} IN [" & sMotivo & "]"
            End If
            sTitulo = "Relatório de Promoções no Período " & mskDataIni(0).Text & " a " & mskDataFim(0).Text
            Report1.SetFormula("Titulo = '" & sTitulo & "'", 4)
            ' For promotions the start date goes to the report as the DataInicio formula in slot
            ' 5. The selection formula only caps DataAlteracao at the end date.
            If Trim(CRLib80.CRBiblioteca.GetTextBoxValue(mskDataIni(0))) <> "" Then
                Report1.SetFormula("DataInicio = CDate('' & Date(" & Year(CDate(mskDataIni(0).Text)) & "," & Month(CDate(mskDataIni(0).Text)) & "," & Day(CDate(mskDataIni(0).Text)) & "))", 5)
                sFiltro = sAuxSelFormula & " AND "
                sFiltro = sFiltro & "{RGL_HISTORICO_SALARIAL.DataAlteracao} <= CDate('' & Date(" & Year(CDate(mskDataFim(0).Text)) & "," & Month(CDate(mskDataFim(0).Text)) & "," & Day(CDate(mskDataFim(0).Text)) & "))"
            Else
                ' Without a start date DataInicio gets a fixed early date and no date condition is
                ' added to the selection.
                Report1.SetFormula("DataInicio = CDate('' & Date(1900,01,01))", 5)
                sFiltro = sAuxSelFormula
            End If
            If opQbrLT(0).Value Then
                ' Because DataInicio occupies slot 5, the time grouping flag moves to slot 6 in
                ' this report.
                Report1.SetFormula("I_PacRelTime= 0", 6)
            Else
                Report1.SetFormula("I_PacRelTime= 1", 6)
            End If
            If chkOpcaoRel(3).Value = System.Windows.Forms.CheckState.Checked Then
                sFiltro = sFiltro & " AND "
                sFiltro = sFiltro & "{MATRICULA_EXTERNA.MTEULTSITUACAO}<>'3'"
            End If
            sFiltro = sFiltro & " AND {MATRICULA_EXTERNA.MTECANDIDATO} = 0"
            Report1.SelectionFormula = sFiltro

            If chkOpcaoRel(1).Value = System.Windows.Forms.CheckState.Checked Then
                Report1.Destination = CRRelMgr80.crExpDestinationType.crEDTDiskFile
                Report1.PrintFileName = sTamEmpresas
                Report1.PrintFormatType = CRRelMgr80.crExpFormatType.crEFTText
            End If

            Report1.ReportFileName = CR77Lib.CR_f76MontaNomeExterno("raprcl_o.rpt", True, 0)
            If chkOpcaoRel(1).Value = System.Windows.Forms.CheckState.Checked Then
                If Report1.Exporta(False) Then

                Else
                    'Falha ao exportar.
                    iCont1 = CR77Lib.oErr.CR_ExibeErros(Report1.CodErro, Report1.MsgErro, 16, "Impressão", 0)
                End If
            Else
                If Not Report1.Action(1) Then
                    iCont1 = CR77Lib.oErr.CR_ExibeErros(Report1.CodErro, Report1.MsgErro, 16, "Impressão", 0)
                End If
            End If

        End If

        ' Movements use only the end date in the selection (entry date on or before it). The start
        ' date reaches the report through the DtInicial formula.
        If optRel(7).Value Then
            'Erro ao exibir o relatório de movimentação pois a formula ultrapassou o limite
            'de caracteres aceito pelo Crystal
            'Forçar relatório por empresa, qdo. não foi selecionada nenhuma opção
            'Programador não poderá forçar filtro
            If Trim(CRLib80.CRBiblioteca.GetTextBoxValue(mskDataIni(0))) <> "" Then
                sFiltro = sAuxSelFormula & " AND "
                sFiltro = sFiltro & "{HIST_LOTACAO.hltDataEntrada} <= CDate('' & Date(" & Year(CDate(mskDataFim(0).Text)) & "," & Month(CDate(mskDataFim(0).Text)) & "," & Day(CDate(mskDataFim(0).Text)) & "))"
            Else
                sFiltro = sAuxSelFormula
            End If
            If chkOpcaoRel(3).Value = System.Windows.Forms.CheckState.Checked Then
                sFiltro = sFiltro & " AND "
                sFiltro = sFiltro & "{MATRICULA_EXTERNA.MTEULTSITUACAO}<>'3'"
            End If
            sFiltro = sFiltro & " AND {MATRICULA_EXTERNA.MTECANDIDATO} = 0"
            ' Grouping priority follows lstDados(11): item 2 selected gives TpRel 3 (Lotação),
            ' otherwise item 1 gives 2 (Filial), otherwise item 0 gives 1 (Empresa). With nothing
            ' selected the default is 3 (Lotação).
            If lstDados(11).Selected(2) = False Then
                If lstDados(11).Selected(1) = False Then
                    If lstDados(11).Selected(0) = True Then
                        Report1.SetFormula("TpRel = 1", 4)
                        sTamAfast = "   (Empresa)"
                    Else
                        Report1.SetFormula("TpRel = 3", 4)
                        sTamAfast = "   (Lotação)"
                    End If
                Else
                    Report1.SetFormula("TpRel = 2", 4)
                    sTamAfast = "   (Filial)"
                End If
            Else
                Report1.SetFormula("TpRel = 3", 4)
                sTamAfast = "   (Lotação)"
            End If

            ' The period and the grouping suffix together form the title, which here sits in slot
            ' 5 because TpRel holds slot 4.
            sTitulo = "Relatório de Movimentações no Período " & mskDataIni(0).Text & " a " & mskDataFim(0).Text
            sTitulo = sTitulo & sTamAfast
            Report1.SetFormula("Titulo = '" & sTitulo & "'", 5)
            ' DtInicial uses the same year, month, day split as the selection dates, in slot 6,
            ' and the time grouping flag follows in slot 7.
            Report1.SetFormula("DtInicial=CDate('' & Date(" & Year(CDate(mskDataIni(0).Text)) & "," & Month(CDate(mskDataIni(0).Text)) & "," & Day(CDate(mskDataIni(0).Text)) & "))", 6)
            If opQbrLT(0).Value Then
                Report1.SetFormula("I_PacRelTime= 0", 7)
            Else
                Report1.SetFormula("I_PacRelTime= 1", 7)
            End If
            Report1.SelectionFormula = sFiltro

            If chkOpcaoRel(1).Value = System.Windows.Forms.CheckState.Checked Then
                Report1.Destination = CRRelMgr80.crExpDestinationType.crEDTDiskFile
                Report1.PrintFileName = sTamEmpresas
                Report1.PrintFormatType = CRRelMgr80.crExpFormatType.crEFTText
            End If

            Report1.ReportFileName = CR77Lib.CR_f76MontaNomeExterno("ramvcl_o.rpt", True, 0)
            If chkOpcaoRel(1).Value = System.Windows.Forms.CheckState.Checked Then
                If Report1.Exporta(False) Then

                Else
                    'Falha ao exportar.
                    iCont1 = CR77Lib.oErr.CR_ExibeErros(Report1.CodErro, Report1.MsgErro, 16, "Impressão", 0)
                End If
            Else
                If Not Report1.Action(1) Then
                    iCont1 = CR77Lib.oErr.CR_ExibeErros(Report1.CodErro, Report1.MsgErro, 16, "Impressão", 0)
                End If
            End If

        End If

        ' Stability report: the main selection is the base formula, and each of six subreports
        ' gets its own formula through AddSubRelatorio, always in the same order.
        If optRel(8).Value Then
            ' sTipoAfast is reused here for lstDados(12) and is cleared first, so any value from
            ' the leave type tab does not leak in.
            sTipoAfast = ""

            If lstDados(12).SelCount > 0 Then
                For iCont = 0 To lstDados(12).ListCount - 1
                    If lstDados(12).Selected(iCont) Then
                        ' Item data below 100 marks a leave type, whose 2-character code is
                        ' collected. The values 100, 200, 300, 400 and 500 switch on the CIPA,
                        ' Dirigente, PCD, Aposentadoria and Ferias subreports.
                        Select Case lstDados(12).ItemData(iCont)
                            Case Is < 100
                                sTipoAfast = sTipoAfast & "'" & Trim(Left(lstDados(12).List(iCont), 2)) & "',"
                            Case 100
                                bIndRet1 = True
                            Case 200
                                bIndRet2 = True
                            Case 300
                                bIndRet3 = True
                            Case 400
                                bIndRet4 = True
                            Case 500
                                bIndRet5 = True
                        End Select
                    End If
                Next iCont
                ' The trailing comma is removed only when at least one leave type was picked,
                ' since selecting only flag items leaves the string empty.
                If VBLibrary.VB6Methods.Len6(sTipoAfast) > 0 Then
                    sTipoAfast = Left(sTipoAfast, VBLibrary.VB6Methods.Len6(sTipoAfast) - 1)
                End If
            Else
                ' With no selection every leave type below 100 is collected and all five flags are
                ' set, so every subreport is filtered.
                For iCont = 0 To lstDados(12).ListCount - 1
                    If lstDados(12).ItemData(iCont) < 100 Then
                        sTipoAfast = sTipoAfast & "'" & Trim(Left(lstDados(12).List(iCont), 2)) & "',"
                    End If
                Next iCont
                sTipoAfast = Left(sTipoAfast, VBLibrary.VB6Methods.Len6(sTipoAfast) - 1)
                bIndRet1 = True
                bIndRet2 = True
                bIndRet3 = True
                bIndRet4 = True
                bIndRet5 = True
            End If

            ' Leave type list present: the Afastamentos subreport takes those types, narrowed to
            ' stability end dates from start to end inclusive when a start date was typed.
            If Trim(sTipoAfast) <> "" Then
                sFiltro = "{HIST_AFASTAMENTO.HAFTIPOAFASTAMENTO} IN [" & sTipoAfast & "]"
                If Trim(CRLib80.CRBiblioteca.GetTextBoxValue(mskDataIni(0))) <> "" Then
                    sFiltro = sFiltro & " AND "
                    sFiltro = sFiltro & "{HIST_AFASTAMENTO.HAFDATAFIMESTABIL} IN "
                    sFiltro = sFiltro & "CDate('' & Date(" & Year(CDate(mskDataIni(0).Text)) & "," & Month(CDate(mskDataIni(0).Text)) & "," & Day(CDate(mskDataIni(0).Text)) & "))"
                    sFiltro = sFiltro & " TO "
                    sFiltro = sFiltro & "CDate('' & Date(" & Year(CDate(mskDataFim(0).Text)) & "," & Month(CDate(mskDataFim(0).Text)) & "," & Day(CDate(mskDataFim(0).Text)) & "))"
                End If
            Else
                ' When no leave type applies, the subreport gets a condition on person code 0,
                ' which stands in place of real filtering.
                sFiltro = "{MATRICULA_EXTERNA.MTECODPESSOA} = 0"
            End If
            ' Each subreport is a new CRSubRelatorio whose Nome tells the manager which subreport
            ' in the file receives the formula.
            subRelatorio1 = New CRRelMgr80.CRSubRelatorio
            With subRelatorio1
                .SeletionFormula = sFiltro
                .Nome = "Afastamentos"
            End With
            Report1.AddSubRelatorio(subRelatorio1)
            ' Clearing the variable lets the next block create its own object; the one already
            ' added stays with Report1.
            subRelatorio1 = Nothing

            ' CIPA subreport: when flagged and a start date exists, membership stability end dates
            ' must fall in the period.
            If bIndRet1 Then
                If Trim(CRLib80.CRBiblioteca.GetTextBoxValue(mskDataIni(0))) <> "" Then
                    sFiltro = "{SAU_CIPA_MEMBRO.CIPDATAFIMESTABILIDADE} IN "
                    sFiltro = sFiltro & "CDate('' & Date(" & Year(CDate(mskDataIni(0).Text)) & "," & Month(CDate(mskDataIni(0).Text)) & "," & Day(CDate(mskDataIni(0).Text)) & "))"
                    sFiltro = sFiltro & " TO "
                    sFiltro = sFiltro & "CDate('' & Date(" & Year(CDate(mskDataFim(0).Text)) & "," & Month(CDate(mskDataFim(0).Text)) & "," & Day(CDate(mskDataFim(0).Text)) & "))"
                End If
            Else
                ' An unflagged subreport gets the person code 0 condition, the same as the
                ' Afastamentos fallback.
                sFiltro = "{MATRICULA_EXTERNA.MTECODPESSOA} = 0"
            End If
            subRelatorio1 = New CRRelMgr80.CRSubRelatorio
            With subRelatorio1
                .SeletionFormula = sFiltro
                .Nome = "CIPA"
            End With
            Report1.AddSubRelatorio(subRelatorio1)
            subRelatorio1 = Nothing

            ' Dirigente subreport: union leadership stability end date within the period when
            ' flagged.
            If bIndRet2 Then
                If Trim(CRLib80.CRBiblioteca.GetTextBoxValue(mskDataIni(0))) <> "" Then
                    sFiltro = "{DIR_SINDICAL.DISDTFIMESTABILIDADE} IN "
                    sFiltro = sFiltro & "CDate('' & Date(" & Year(CDate(mskDataIni(0).Text)) & "," & Month(CDate(mskDataIni(0).Text)) & "," & Day(CDate(mskDataIni(0).Text)) & "))"
                    sFiltro = sFiltro & " TO "
                    sFiltro = sFiltro & "CDate('' & Date(" & Year(CDate(mskDataFim(0).Text)) & "," & Month(CDate(mskDataFim(0).Text)) & "," & Day(CDate(mskDataFim(0).Text)) & "))"
                End If
            Else
                sFiltro = "{MATRICULA_EXTERNA.MTECODPESSOA} = 0"
            End If
            subRelatorio1 = New CRRelMgr80.CRSubRelatorio
            With subRelatorio1
                .SeletionFormula = sFiltro
                .Nome = "Dirigente"
            End With
            Report1.AddSubRelatorio(subRelatorio1)
            subRelatorio1 = Nothing

            ' PCD subreport: the PFIESTABILIDADEPCD date within the period when flagged.
            If bIndRet3 Then
                If Trim(CRLib80.CRBiblioteca.GetTextBoxValue(mskDataIni(0))) <> "" Then
                    sFiltro = "{PESSOA_FISICA.PFIESTABILIDADEPCD} IN "
                    sFiltro = sFiltro & "CDate('' & Date(" & Year(CDate(mskDataIni(0).Text)) & "," & Month(CDate(mskDataIni(0).Text)) & "," & Day(CDate(mskDataIni(0).Text)) & "))"
                    sFiltro = sFiltro & " TO "
                    sFiltro = sFiltro & "CDate('' & Date(" & Year(CDate(mskDataFim(0).Text)) & "," & Month(CDate(mskDataFim(0).Text)) & "," & Day(CDate(mskDataFim(0).Text)) & "))"
                End If
            Else
                sFiltro = "{MATRICULA_EXTERNA.MTECODPESSOA} = 0"
            End If
            subRelatorio1 = New CRRelMgr80.CRSubRelatorio
            With subRelatorio1
                .SeletionFormula = sFiltro
                .Nome = "PCD"
            End With
            Report1.AddSubRelatorio(subRelatorio1)
            subRelatorio1 = Nothing

            ' Aposentadoria subreport: the extension field date CUSDATA within the period when
            ' flagged.
            If bIndRet4 Then
                If Trim(CRLib80.CRBiblioteca.GetTextBoxValue(mskDataIni(0))) <> "" Then
                    sFiltro = "{CAMPO_USUARIO.CUSDATA} IN "
                    sFiltro = sFiltro & "CDate('' & Date(" & Year(CDate(mskDataIni(0).Text)) & "," & Month(CDate(mskDataIni(0).Text)) & "," & Day(CDate(mskDataIni(0).Text)) & "))"
                    sFiltro = sFiltro & " TO "
                    sFiltro = sFiltro & "CDate('' & Date(" & Year(CDate(mskDataFim(0).Text)) & "," & Month(CDate(mskDataFim(0).Text)) & "," & Day(CDate(mskDataFim(0).Text)) & "))"
                End If
            Else
                sFiltro = "{MATRICULA_EXTERNA.MTECODPESSOA} = 0"
            End If
            subRelatorio1 = New CRRelMgr80.CRSubRelatorio
            With subRelatorio1
                .SeletionFormula = sFiltro
                .Nome = "Aposentadoria"
            End With
            Report1.AddSubRelatorio(subRelatorio1)
            subRelatorio1 = Nothing

            ' Ferias subreport: the vacation schedule stability end date within the period when
            ' flagged.
            If bIndRet5 Then
                If Trim(CRLib80.CRBiblioteca.GetTextBoxValue(mskDataIni(0))) <> "" Then
                    sFiltro = "{PROGRAMACAO_FERIAS.PRFDATAFIMESTABILIDADE} IN "
                    sFiltro = sFiltro & "CDate('' & Date(" & Year(CDate(mskDataIni(0).Text)) & "," & Month(CDate(mskDataIni(0).Text)) & "," & Day(CDate(mskDataIni(0).Text)) & "))"
                    sFiltro = sFiltro & " TO "
                    sFiltro = sFiltro & "CDate('' & Date(" & Year(CDate(mskDataFim(0).Text)) & "," & Month(CDate(mskDataFim(0).Text)) & "," & Day(CDate(mskDataFim(0).Text)) & "))"
                End If
            Else
                sFiltro = "{MATRICULA_EXTERNA.MTECODPESSOA} = 0"
            End If
            subRelatorio1 = New CRRelMgr80.CRSubRelatorio
            With subRelatorio1
                .SeletionFormula = sFiltro
                .Nome = "Ferias"
            End With
            Report1.AddSubRelatorio(subRelatorio1)
            subRelatorio1 = Nothing

            ' Title and time grouping use slots 4 and 5, as in most reports.
            sTitulo = "Empregados com Estabilidade no Período " & mskDataIni(0).Text & " a " & mskDataFim(0).Text
            Report1.SetFormula("Titulo = '" & sTitulo & "'", 4)
            If opQbrLT(0).Value Then
                Report1.SetFormula("I_PacRelTime= 0", 5)
            Else
                Report1.SetFormula("I_PacRelTime= 1", 5)
            End If

            ' The situation and candidate conditions are appended to the base formula, which
            ' becomes the main selection with no date condition of its own.
            If chkOpcaoRel(3).Value = System.Windows.Forms.CheckState.Checked Then
                sAuxSelFormula = sAuxSelFormula & " AND "
                sAuxSelFormula = sAuxSelFormula & "{MATRICULA_EXTERNA.MTEULTSITUACAO}<>'3'"
            End If
            sAuxSelFormula = sAuxSelFormula & " AND {MATRICULA_EXTERNA.MTECANDIDATO} = 0"
            Report1.SelectionFormula = sAuxSelFormula

            If chkOpcaoRel(1).Value = System.Windows.Forms.CheckState.Checked Then
                Report1.Destination = CRRelMgr80.crExpDestinationType.crEDTDiskFile
                Report1.PrintFileName = sTamEmpresas
                Report1.PrintFormatType = CRRelMgr80.crExpFormatType.crEFTText
            End If

            ' Export or print runs after all six subreports are attached, using the stability
            ' report file.
            Report1.ReportFileName = CR77Lib.CR_f76MontaNomeExterno("RegPesEstabilidades_o.rpt", True, 0)
            If chkOpcaoRel(1).Value = System.Windows.Forms.CheckState.Checked Then
                If Report1.Exporta(False) Then

                Else
                    'Falha ao exportar.
                    iCont1 = CR77Lib.oErr.CR_ExibeErros(Report1.CodErro, Report1.MsgErro, 16, "Impressão", 0)
                End If
            Else
                If Not Report1.Action(1) Then
                    iCont1 = CR77Lib.oErr.CR_ExibeErros(Report1.CodErro, Report1.MsgErro, 16, "Impressão", 0)
                End If
            End If
        End If

        ' Disability report: same contract start rule as admissions, applied only when the start
        ' box is not blank.
        If optRel(9).Value Then
            sTitulo = "Relatório de Colaboradores com Deficiência no Período " & mskDataIni(0).Text & " a " & mskDataFim(0).Text
            Report1.SetFormula("Titulo = '" & sTitulo & "'", 4)
            If opQbrLT(0).Value Then
                Report1.SetFormula("I_PacRelTime= 0", 5)
            Else
                Report1.SetFormula("I_PacRelTime= 1", 5)
            End If
            ' The blank test here reads the box through oModObj.GetTextBoxValue, unlike the other
            ' blocks.
            If Trim(CR77Lib.oModObj.GetTextBoxValue(mskDataIni(0))) <> "" Then
                sFiltro = sAuxSelFormula & " AND "
                sFiltro = sFiltro & "{PESSOA_FUNC.PFUDTINICIOCONTRATO} >= CDate('' & Date(" & Year(CDate(mskDataIni(0).Text)) & "," & Month(CDate(mskDataIni(0).Text)) & "," & Day(CDate(mskDataIni(0).Text)) & "))"
                sFiltro = sFiltro & " AND "
                sFiltro = sFiltro & "{PESSOA_FUNC.PFUDTINICIOCONTRATO} <= CDate('' & Date(" & Year(CDate(mskDataFim(0).Text)) & "," & Month(CDate(mskDataFim(0).Text)) & "," & Day(CDate(mskDataFim(0).Text)) & "))"
            Else
                sFiltro = sAuxSelFormula
            End If

            If chkOpcaoRel(3).Value = System.Windows.Forms.CheckState.Checked Then
                sFiltro = sFiltro & " AND "
                sFiltro = sFiltro & "{MATRICULA_EXTERNA.MTEULTSITUACAO}<>'3'"
            End If
            sFiltro = sFiltro & " AND {MATRICULA_EXTERNA.MTECANDIDATO} = 0"

            Report1.SelectionFormula = sFiltro

            If chkOpcaoRel(1).Value = System.Windows.Forms.CheckState.Checked Then
                Report1.Destination = CRRelMgr80.crExpDestinationType.crEDTDiskFile
                Report1.PrintFileName = sTamEmpresas
                Report1.PrintFormatType = CRRelMgr80.crExpFormatType.crEFTText
            End If

            ' Export and print handling follow the same pattern as the other blocks, with the
            ' RelDef_o file.
            Report1.ReportFileName = CR77Lib.CR_f76MontaNomeExterno("RelDef_o.rpt", True, 0)
            If chkOpcaoRel(1).Value = System.Windows.Forms.CheckState.Checked Then
                If Report1.Exporta(False) Then

                Else
                    'Falha ao exportar.
                    iCont1 = CR77Lib.oErr.CR_ExibeErros(Report1.CodErro, Report1.MsgErro, 16, "Impressão", 0)
                End If
            Else
                If Not Report1.Action(1) Then
                    iCont1 = CR77Lib.oErr.CR_ExibeErros(Report1.CodErro, Report1.MsgErro, 16, "Impressão", 0)
                End If
            End If

        End If


' Shared exit for normal completion, validation failures and handled errors. rst is closed only if
' it holds an object.
L11:    If Not rst Is Nothing Then
            rst.Close()
        End If
        rst = Nothing
        ' Ends the progress display and restores the default pointer that was switched to the
        ' hourglass before the filters were read.
        Call CR77Lib.oProgresso.CR_Termina()
        VisualBasic6_Support.Screen6.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Me.Refresh()
        Exit Sub

' Error 32755 goes straight to cleanup without any message, which is the path a cancelled save
' dialog takes.
L12:    If Err.Number = 32755 Then Resume L11
        ' Other errors go to CR_TrataErros with the error number and text, and its return value
        ' decides how the routine continues.
        iCont1 = CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString, 0, "Impressão")
        ' A handler result of Ignore resumes at the statement after the failing one. Any other result
        ' ends the routine through L11.
        If iCont1 = vbIgnore Then
            ' Resume Next continues with the statement after the one that failed, so the rest of
            ' the report setup still runs.
            Resume Next
        End If
        ' Any other answer abandons the report and passes through the L11 cleanup.
        Resume L11
        Resume

    End Sub

End Class
