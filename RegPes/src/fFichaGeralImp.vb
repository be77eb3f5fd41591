' Prints a person's registration record as one or more reports picked from a ten-entry checklist.
' Form_Load fills the checklist and creates the shared report manager Report1. The toolbar's print
' button calls sImprime, which loads six edit masks and turns them into print patterns. It then
' walks the checklist and, for each checked index, sets Report1's selection formula, numbered
' formula slots and report file before running it. Most entries first query the database for the
' person's rows and skip their report when none exist, and the chkHistInt check box swaps the
' separate history reports for one combined report.
Imports CR77Lib
Imports CR77LibLogin
Imports CR77LibRelats
Imports CR77LibView
Imports CRRelMgr80
Imports CRObsoletas
Imports VBLibrary

Partial Class fFichaGeralImp

    ''' <summary>
    ''' Holds the last recordset sImprime opened to test whether a history section has rows; it is
    ''' closed at the start of each checklist pass and again when the form unloads.
    ''' </summary>
    Dim dset As ADODB.Recordset
    ''' <summary>
    ''' SQL text of the latest existence probe; cleared on unload.
    ''' </summary>
    Dim Sql As String = ""
    ''' <summary>
    ''' Each mask and format pair is passed to CR_fGetMascEdicao in sImprime; only the format half
    ''' of each pair is read afterward, to build the pattern strings sent to the reports.
    ''' </summary>
    Dim CgcFormat As String = ""
    Dim CgcMask As String = ""
    Dim CEIFormat As String = ""
    Dim CeiMask As String = ""
    Dim CPFFormat As String = ""
    Dim CpfMask As String = ""
    Dim InscrEstFormat As String = ""
    Dim InscrEstmask As String = ""
    Dim InscrMunFormat As String = ""
    Dim InscrMunmask As String = ""
    Dim DocIdentmask As String = ""
    Dim DocIdentFormat As String = ""
    Dim NroPismask As String = ""
    Dim NroPisFormat As String = ""
    Dim CodMnIBGEmask As String = ""
    Dim CodMnIBGEformat As String = ""
    ''' <summary>
    ''' One report manager is reused for every report in a print run, so each run must overwrite or
    ''' blank every formula slot an earlier report set. Form_Load replaces this instance with a new
    ''' one.
    ''' </summary>
    Dim Report1 As CRGerenciadorRelatorios = New CRGerenciadorRelatorios

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        ' ObjectIsInitializing is raised only while InitializeComponent builds the controls and is
        ' lowered right after.
        MyBase.New()
        InitializeComponents()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub InitializeComponents()
        MyBase.ObjectIsInitializing = True
        InitializeComponent()
        MyBase.ObjectIsInitializing = False
    End Sub

    ''' <summary>
    ''' Clears every checklist entry; the indexes visited are the same ones sImprime switches on.
    ''' </summary>
    Private Sub cmdDesmTodos_Click() Handles cmdDesmTodos.Click
        Dim I As Short
        For I = 0 To lstNomeRel.ListCount - 1
            lstNomeRel.Selected(I) = False
        Next
    End Sub

    ''' <summary>
    ''' Runs a print: masks first, then one report per checked entry, then the combined report if it
    ''' is still owed. A failed mask lookup stops the run before anything prints; any runtime error
    ''' after that jumps to Trata_erro, which reports it and closes the form.
    ''' </summary>
    Private Sub sImprime()

        Dim PosMask As Short
        Dim CgcImp As String = ""
        Dim CeiImp As String = ""
        Dim CpfImp As String = ""
        Dim IdeImp As String = ""
        Dim PisImp As String = ""
        ' Print patterns built from the formats below; only entry 0 sends them, in formula slots 1
        ' to 6.
        Dim CodMunIBGEImp As String = ""

        Dim I As Short
        Dim MsgRelat As String = ""
        Dim NomeSubRel As String = ""
        ' FilDeAte1 and FilDeAte2 are the message arguments for mask failures; FilDeAte1 is reused
        ' later as the subreport loop counter.
        Dim FilDeAte1, FilDeAte2 As Short
        ' Set when entry 0 has already printed the combined report, so the block after the loop
        ' does not print it a second time.
        Dim entrouDM As Boolean = False
        ' Receives the CR_ExibeErros results; nothing reads it.
        Dim xx As Short

        On Error GoTo Trata_erro
        ' Every exit path resets the pointer to default, including the mask failures and the error
        ' handler.
        Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass

        ' A result above zero from CR_fGetMascEdicao is treated as failure: a "Crítica" message is
        ' shown, the pointer restored and the routine left. The six lookups run in a fixed order,
        ' so only the first one that fails is reported.
        If CR77Lib.oModObj.CR_fGetMascEdicao(4, "global", CgcMask, CgcFormat) > 0 Then
            FilDeAte2 = 30 : FilDeAte1 = 16 : MsgRelat = "Crítica"
            Call CR77Lib.oErr.CR_Msg(FilDeAte2, FilDeAte1, MsgRelat)
            Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
            Exit Sub
        End If

        If CR77Lib.oModObj.CR_fGetMascEdicao(5, "global", CeiMask, CEIFormat) > 0 Then
            FilDeAte1 = 31 : FilDeAte2 = 16 : MsgRelat = "Crítica"
            Call CR77Lib.oErr.CR_Msg(FilDeAte1, FilDeAte2, MsgRelat)
            Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
            Exit Sub
        End If

        If CR77Lib.oModObj.CR_fGetMascEdicao(6, "global", CpfMask, CPFFormat) > 0 Then
            FilDeAte2 = 32 : FilDeAte1 = 16 : MsgRelat = "Crítica"
            Call CR77Lib.oErr.CR_Msg(FilDeAte2, FilDeAte1, MsgRelat)
            Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
            Exit Sub
        End If
        If CR77Lib.oModObj.CR_fGetMascEdicao(13, "global", DocIdentmask, DocIdentFormat) > 0 Then
            FilDeAte1 = 34 : FilDeAte2 = 16 : MsgRelat = "Crítica"
            Call CR77Lib.oErr.CR_Msg(FilDeAte1, FilDeAte2, MsgRelat)
            Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
            Exit Sub
        End If
        If CR77Lib.oModObj.CR_fGetMascEdicao(14, "global", NroPismask, NroPisFormat) > 0 Then
            FilDeAte2 = 34 : FilDeAte1 = 16 : MsgRelat = "Crítica"
            Call CR77Lib.oErr.CR_Msg(FilDeAte2, FilDeAte1, MsgRelat)
            Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
            Exit Sub
        End If
        If CR77Lib.oModObj.CR_fGetMascEdicao(12, "global", CodMnIBGEmask, CodMnIBGEformat) > 0 Then
            FilDeAte1 = 34 : FilDeAte2 = 64 : MsgRelat = "Crítica"
            Call CR77Lib.oErr.CR_Msg(FilDeAte1, FilDeAte2, MsgRelat)
            Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
            Exit Sub
        End If

        ' Builds a print pattern by scanning at most 30 characters of the format: a space ends the
        ' scan, "@" becomes "X", a backslash is dropped and anything else is copied. For example
        ' "@@.@@@-@@ 9" yields "XX.XXX-XX", with everything after the space ignored. Past the end
        ' of a shorter string Mid returns "", which the Case Else appends as nothing, so the loop
        ' just runs out.
        For PosMask = 1 To 30
            Select Case Mid(CgcFormat, PosMask, 1)
                Case " " : Exit For
                Case "@" : CgcImp = CgcImp & "X"
                Case "\" :
                Case Else : CgcImp = CgcImp & Mid(CgcFormat, PosMask, 1)
            End Select
        Next PosMask

        ' Same scan as above, filling CeiImp from CEIFormat; the following loops do the same for
        ' CpfImp, IdeImp, PisImp and CodMunIBGEImp.
        For PosMask = 1 To 30
            Select Case Mid(CEIFormat, PosMask, 1)
                Case " " : Exit For
                Case "@" : CeiImp = CeiImp & "X"
                Case "\" :
                Case Else : CeiImp = CeiImp & Mid(CEIFormat, PosMask, 1)
            End Select
        Next PosMask

        For PosMask = 1 To 30
            Select Case Mid(CPFFormat, PosMask, 1)
                Case " " : Exit For
                Case "@" : CpfImp = CpfImp & "X"
                Case "\" :
                Case Else : CpfImp = CpfImp & Mid(CPFFormat, PosMask, 1)
            End Select
        Next PosMask

        For PosMask = 1 To 30
            Select Case Mid(DocIdentFormat, PosMask, 1)
                Case " " : Exit For
                Case "@" : IdeImp = IdeImp & "X"
                Case "\" :
                Case Else : IdeImp = IdeImp & Mid(DocIdentFormat, PosMask, 1)
            End Select
        Next PosMask

        For PosMask = 1 To 30
            Select Case Mid(NroPisFormat, PosMask, 1)
                Case " " : Exit For
                Case "@" : PisImp = PisImp & "X"
                Case "\" :
                Case Else : PisImp = PisImp & Mid(NroPisFormat, PosMask, 1)
            End Select
        Next PosMask

        For PosMask = 1 To 30
            Select Case Mid(CodMnIBGEformat, PosMask, 1)
                Case " " : Exit For
                Case "@" : CodMunIBGEImp = CodMunIBGEImp & "X"
                Case "\" :
                Case Else : CodMunIBGEImp = CodMunIBGEImp & Mid(CodMnIBGEformat, PosMask, 1)
            End Select
        Next PosMask

        ' Checked sends every report of this run to a preview window, otherwise each goes straight
        ' to the printer; this is decided once, before the loop.
        If chkExibeRel.Value = VBRUN.CheckBoxConstants.vbChecked Then
            Report1.Destination = crExpDestinationType.crDestinationPreview
        Else
            Report1.Destination = crExpDestinationType.crDestinationPrinter
        End If

        'Definir a fórmula de acordo com a opção selecionada
        For I = 0 To lstNomeRel.ListCount - 1

            ' Closes the probe recordset left by the previous pass before another query can
            ' replace it. It then points SubreportToChange back at the main report and clears the
            ' subreport list added by earlier passes.
            If Not dset Is Nothing Then dset.Close() : dset = Nothing
            Report1.SubreportToChange = ""
            Report1.ClearSubRelatorios()

            'Define a formula padrao
            MsgRelat = "{MATRICULA_EXTERNA.mteCodEmpresa} = '" & CR77LibLogin.HSIS.CodEmpresa & _
                        "' and {MATRICULA_EXTERNA.mteNroFilialChave} = " & If(P_InsNumMatr <> 1, P_frgNroFilial, 0) & _
                        " and {MATRICULA_EXTERNA.mteCodAgrupMatr} = '" & P_frgCodAgrupMatr & _
                        "' and {MATRICULA_EXTERNA.mteCandidato} = 0 and {MATRICULA_EXTERNA.mteNroMatrExterno} = " & P_frgNroMatricula

            ' The base filter above is rebuilt on every pass, so clauses one Case appends never
            ' leak into the next. The branch puts 0 in mteNroFilialChave when P_InsNumMatr is 1
            ' and P_frgNroFilial otherwise. Single quotes in the company name are doubled so it
            ' stays inside the quoted formula literal, e.g. A'B becomes A''B.
            Report1.SetFormula("NomEmpr= '" & Replace(CR77LibLogin.HSIS.NomeEmpresa, "'", "''") & "'", 0)

            ' Slot 8 gets ImpNomeFilial only when CustomID equals this literal; entry 0 then
            ' overwrites slot 8 with CodCustom.
            If HSIS.CustomID = "CST0024" Then
                Report1.SetFormula("ImpNomeFilial= '" & UCase(P_sParEmp500) & "'", 8)
            End If

            ' An unchecked entry does nothing on its pass beyond the reset above.
            If lstNomeRel.Selected(I) Then
                ' The Case numbers are checklist indexes, so they depend on the AddItem order in
                ' Form_Load.
                Select Case I

                    Case 0
                        ' Logs the main report on to the data source in CR_oRegConexao; each
                        ' subreport needs its own logon, done in the loop below.
                        Report1.LogOnServer(CR_oRegConexao.FonteDados, CR_oRegConexao.UserID, CR_oRegConexao.UserPWD)
                        'Filtro
                        MsgRelat = MsgRelat & " and {LOTACAO.lotCodEmpresa} ='" & P_EmpLotac & "'"
                        ' Entry 0 narrows the base filter with the company codes for LOTACAO,
                        ' CES_CARGO and RGL_HORARIO, each taken from its own P_Emp value.
                        MsgRelat = MsgRelat & " and {CES_CARGO.CodEmpresa} ='" & P_EmpCargo & "'"
                        MsgRelat = MsgRelat & " and {RGL_HORARIO.CodEmpresa} ='" & P_EmpHorar & "'"

                        Report1.SelectionFormula = MsgRelat
                        ' Slots 1 to 6 carry the mask patterns built above, and slot 7 carries the
                        ' text of txCodAtivEcon on f76FichaRegistro.
                        Report1.SetFormula("maskImpFilial= '" & CgcImp & "'", 1)
                        Report1.SetFormula("maskImpCEI= '" & CeiImp & "'", 2)
                        Report1.SetFormula("maskImpCodMunIBGE= '" & CodMunIBGEImp & "'", 3)
                        Report1.SetFormula("maskImpCPF= '" & CpfImp & "'", 4)
                        Report1.SetFormula("maskImpIdentidade= '" & IdeImp & "'", 5)
                        Report1.SetFormula("maskImpPIS= '" & PisImp & "'", 6)
                        Report1.SetFormula("CodAtivEcon= '" & f76FichaRegistro.txCodAtivEcon.Text & "'", 7)
                        Report1.SetFormula("CodCustom= '" & CR77LibLogin.HSIS.CustomID & "'", 8)
                        ' The report file name is built by CR_f76MontaNomeExterno from the base
                        ' name "rafcad".
                        Report1.ReportFileName = CR_f76MontaNomeExterno("rafcad", False, 0)
                        ' Each subreport of the loaded file is selected by name and logged on
                        ' separately; after the loop SubreportToChange still names the last
                        ' subreport.
                        For FilDeAte1 = 0 To Report1.GetNSubreports - 1
                            NomeSubRel = Report1.GetNthSubreportName(FilDeAte1)
                            Report1.SubreportToChange = NomeSubRel
                            Report1.LogOnServer(CR_oRegConexao.FonteDados, CR_oRegConexao.UserID, CR_oRegConexao.UserPWD)
                        Next FilDeAte1

                        ' A False result shows CodErro and MsgErro, but the run goes on to the
                        ' next entry.
                        If Report1.Action(1) = False Then
                            'UPGRADE_WARNING: O resultado padrão de Function CR_ExibeErros tem um novo comportamento. Clique aqui para obter mais informações: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="2EED02CB-5C0E-4DC1-AE94-4FAA3A30F51A"'
                            xx = oErr.CR_ExibeErros(Report1.CodErro, Report1.MsgErro, 16, "Impressão", 0)
                        End If

                        ' With chkHistInt checked, entry 0 also prints the combined report and
                        ' sets entrouDM so the block after the loop skips it.
                        If chkHistInt.Value = VBRUN.CheckBoxConstants.vbChecked Then
                            entrouDM = True

                            'Monta o subRelatorio HistoricoGratificacoes
                            Report1.SubreportToChange = ""
                            ' Returns to the main report before its filter and file are changed.
                            Report1.LogOnServer(CR_oRegConexao.FonteDados, CR_oRegConexao.UserID, CR_oRegConexao.UserPWD)

                            'Define a formula padrao
                            MsgRelat = "{MATRICULA_EXTERNA.mteCodEmpresa} = '" & CR77LibLogin.HSIS.CodEmpresa & _
                                                            "' and {MATRICULA_EXTERNA.mteNroFilialChave} = " & If(P_InsNumMatr <> 1, P_frgNroFilial, 0) & _
                                                            " and {MATRICULA_EXTERNA.mteCodAgrupMatr} = '" & P_frgCodAgrupMatr & _
                                                            "' and {MATRICULA_EXTERNA.mteCandidato} = 0 and {MATRICULA_EXTERNA.mteNroMatrExterno} = " & P_frgNroMatricula

                            ' The filter is rebuilt from scratch, dropping the LOTACAO, CES_CARGO
                            ' and RGL_HORARIO clauses added for rafcad.
                            Report1.SelectionFormula = MsgRelat

                            Report1.SetFormula("NomEmpr= '" & Replace(CR77LibLogin.HSIS.NomeEmpresa, "'", "''") & "'", 0)
                            ' Blanks slots 1 to 7 so the mask and activity values sent to rafcad
                            ' do not reach the combined report.
                            Report1.SetFormula("", 1)
                            Report1.SetFormula("", 2)
                            Report1.SetFormula("", 3)
                            Report1.SetFormula("", 4)
                            Report1.SetFormula("", 5)
                            Report1.SetFormula("", 6)
                            Report1.SetFormula("", 7)

                            If HSIS.CustomID = "CST0024" Then
                                Report1.SetFormula("ImpNomeFilial= '" & UCase(P_sParEmp500) & "'", 8)
                            End If

                            Report1.ReportFileName = CR_f76MontaNomeExterno("rafger", False, 0)

                            ' Adds "rafhaf_o.rpt" to the manager's subreport list with a filter
                            ' that keeps rows whose LOTACAO company is null or equals P_EmpLotac,
                            ' so records without a LOTACAO row still appear.
                            Dim aSub As CRSubRelatorio = New CRSubRelatorio
                            aSub.SeletionFormula = " (IsNull({LOTACAO.lotCodEmpresa}) OR  {LOTACAO.lotCodEmpresa} = '" & P_EmpLotac & "')"
                            aSub.Nome = "rafhaf_o.rpt"
                            Report1.AddSubRelatorio(aSub)

                            ' Logs each subreport on; when the name is "rafhaf_o.rpt", the same
                            ' LOTACAO filter is also set as its selection formula while it is the
                            ' subreport being changed.
                            For FilDeAte1 = 0 To Report1.GetNSubreports - 1
                                NomeSubRel = Report1.GetNthSubreportName(FilDeAte1)
                                Report1.SubreportToChange = NomeSubRel
                                Report1.LogOnServer(CR_oRegConexao.FonteDados, CR_oRegConexao.UserID, CR_oRegConexao.UserPWD)
                                If NomeSubRel = "rafhaf_o.rpt" Then
                                    Report1.SelectionFormula = " (IsNull({LOTACAO.lotCodEmpresa}) OR  {LOTACAO.lotCodEmpresa} = '" & P_EmpLotac & "')"
                                End If

                            Next FilDeAte1
                            '### FIM ###
                            If Report1.Action(2) = False Then
                                'UPGRADE_WARNING: O resultado padrão de Function CR_ExibeErros tem um novo comportamento. Clique aqui para obter mais informações: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="2EED02CB-5C0E-4DC1-AE94-4FAA3A30F51A"'
                                xx = oErr.CR_ExibeErros(Report1.CodErro, Report1.MsgErro, 16, "Impressão", 0)
                            End If
                        End If

                    Case 1
                        ' Any nonzero chkHistInt.Value skips entries 1 to 8. The GoTo lands on the
                        ' label at the end of this Case, which ends the Select; it does not fall
                        ' into Case 2.
                        If chkHistInt.Value Then GoTo PulaAf

                        'Monta o subRelatorio Afastamentos/Acidentes/Doencas
                        Sql = "SELECT * FROM HIST_AFASTAMENTO " & _
                                "WHERE hafCodPessoa = " & P_frgCodPessoa
                        'Executa a query
                        Sql = Sql & " ORDER BY hafDataInicioAfast DESC"
                        ' Probe query whose only use is whether it returns a row; the rows are
                        ' never read. dset keeps the recordset until the next pass or unload
                        ' closes it.
                        dset = HSIS.BDConexao.Execute(Sql, , 0)

                        ' No rows for P_frgCodPessoa means no report for this entry.
                        If dset.EOF Then GoTo PulaAf

                        Report1.LogOnServer(CR_oRegConexao.FonteDados, CR_oRegConexao.UserID, CR_oRegConexao.UserPWD)

                        'Filtro
                        MsgRelat = MsgRelat & " and (IsNull({LOTACAO.lotCodEmpresa}) OR  {LOTACAO.lotCodEmpresa} = '" & P_EmpLotac & "')"
                        ' Entry 1 extends the base filter with the same null-or-matching LOTACAO
                        ' clause used for rafhaf_o.rpt.
                        Report1.SelectionFormula = MsgRelat

                        ' Slots 1 to 7 are blanked here and in every later entry because Report1
                        ' may still hold entry 0's values from the same run.
                        Report1.SetFormula("", 1)
                        Report1.SetFormula("", 2)
                        Report1.SetFormula("", 3)
                        Report1.SetFormula("", 4)
                        Report1.SetFormula("", 5)
                        Report1.SetFormula("", 6)
                        Report1.SetFormula("", 7)

                        Report1.ReportFileName = CR_f76MontaNomeExterno("rafhaf", False, 0)

                        ' Each entry passes its own number to Action, from 2 here up to 10 for
                        ' entry 9. Entry 0 and the combined report after the loop use 1, while the
                        ' combined report printed inside entry 0 uses 2.
                        If Report1.Action(2) = False Then
                            'UPGRADE_WARNING: O resultado padrão de Function CR_ExibeErros tem um novo comportamento. Clique aqui para obter mais informações: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="2EED02CB-5C0E-4DC1-AE94-4FAA3A30F51A"'
                            xx = oErr.CR_ExibeErros(Report1.CodErro, Report1.MsgErro, 16, "Impressão", 0)
                        End If
PulaAf:
                    Case 2

                        ' Entry 2 probes DEPENDENTE only for rows with depBeneficiario = 1, and
                        ' its report uses the base filter unchanged.
                        If chkHistInt.Value Then GoTo PulaDep
                        'Monta o subRelatorio Dependentes
                        Sql = "SELECT * FROM DEPENDENTE WHERE depCodPessoa =" & P_frgCodPessoa & _
                                " AND depBeneficiario = 1"

                        dset = HSIS.BDConexao.Execute(Sql, , 0)

                        If dset.EOF Then GoTo PulaDep

                        Report1.LogOnServer(CR_oRegConexao.FonteDados, CR_oRegConexao.UserID, CR_oRegConexao.UserPWD)

                        Report1.SelectionFormula = MsgRelat

                        Report1.SetFormula("", 1)
                        Report1.SetFormula("", 2)
                        Report1.SetFormula("", 3)
                        Report1.SetFormula("", 4)
                        Report1.SetFormula("", 5)
                        Report1.SetFormula("", 6)
                        Report1.SetFormula("", 7)

                        Report1.ReportFileName = CR_f76MontaNomeExterno("rafbnf", False, 0)

                        If Report1.Action(3) = False Then
                            'UPGRADE_WARNING: O resultado padrão de Function CR_ExibeErros tem um novo comportamento. Clique aqui para obter mais informações: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="2EED02CB-5C0E-4DC1-AE94-4FAA3A30F51A"'
                            xx = oErr.CR_ExibeErros(Report1.CodErro, Report1.MsgErro, 16, "Impressão", 0)
                        End If
PulaDep:
                    Case 3
                        ' Entry 3 probes FICHAFINANC_DETALHE and prints raffic only when rows
                        ' exist.
                        If chkHistInt.Value Then GoTo PulaFiF

                        'Monta o subRelatorio RglFichaFinanc
                        Sql = "SELECT * FROM FICHAFINANC_DETALHE"
                        Sql = Sql & " WHERE finCodPessoa = " & P_frgCodPessoa
                        dset = HSIS.BDConexao.Execute(Sql, , 0)


                        If dset.EOF Then GoTo PulaFiF

                        Report1.LogOnServer(CR_oRegConexao.FonteDados, CR_oRegConexao.UserID, CR_oRegConexao.UserPWD)

                        'Define a formula principal
                        MsgRelat = MsgRelat & " and {GRUPAMENTO_RUBRICA.grrCodEmpresa} = '" & P_EmpRubrica & "'"

                        ' Only entry 3 adds the GRUPAMENTO_RUBRICA company clause, using
                        ' P_EmpRubrica.
                        Report1.SelectionFormula = MsgRelat

                        Report1.SetFormula("", 1)
                        Report1.SetFormula("", 2)
                        Report1.SetFormula("", 3)
                        Report1.SetFormula("", 4)
                        Report1.SetFormula("", 5)
                        Report1.SetFormula("", 6)
                        Report1.SetFormula("", 7)

                        Report1.ReportFileName = CR_f76MontaNomeExterno("raffic", False, 0)

                        If Report1.Action(4) = False Then
                            'UPGRADE_WARNING: O resultado padrão de Function CR_ExibeErros tem um novo comportamento. Clique aqui para obter mais informações: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="2EED02CB-5C0E-4DC1-AE94-4FAA3A30F51A"'
                            xx = oErr.CR_ExibeErros(Report1.CodErro, Report1.MsgErro, 16, "Impressão", 0)
                        End If
PulaFiF:
                    Case 4

                        If chkHistInt.Value Then GoTo PulaFer

                        'Monta o Histórico de Férias
                        Sql = "SELECT * FROM HIST_FERIAS_AQS WHERE hfaCodPessoa = " & P_frgCodPessoa

                        dset = HSIS.BDConexao.Execute(Sql, , 0)

                        ' Same skip on an empty probe as the other entries, written as If/Else.
                        If dset.EOF Then
                            GoTo PulaFer
                        Else
                            Report1.LogOnServer(CR_oRegConexao.FonteDados, CR_oRegConexao.UserID, CR_oRegConexao.UserPWD)

                            'Define a formula principal
                            Report1.SelectionFormula = MsgRelat

                            Report1.SetFormula("", 1)
                            Report1.SetFormula("", 2)
                            Report1.SetFormula("", 3)
                            Report1.SetFormula("", 4)
                            Report1.SetFormula("", 5)
                            Report1.SetFormula("", 6)
                            Report1.SetFormula("", 7)

                            Report1.ReportFileName = CR_f76MontaNomeExterno("raffer", False, 0)

                            If Report1.Action(5) = False Then
                                'UPGRADE_WARNING: O resultado padrão de Function CR_ExibeErros tem um novo comportamento. Clique aqui para obter mais informações: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="2EED02CB-5C0E-4DC1-AE94-4FAA3A30F51A"'
                                xx = oErr.CR_ExibeErros(Report1.CodErro, Report1.MsgErro, 16, "Impressão", 0)
                            End If
                        End If
PulaFer:
                    ' Entries 5 to 8 repeat the same probe, logon, blank-slots and run sequence,
                    ' each with its own table and report file.
                    Case 5
                        If chkHistInt.Value Then GoTo PulaHiF

                        'Monta o subRelatorio RglHistSalFunc
                        Sql = "SELECT * FROM RGL_HISTORICO_SALARIAL WHERE CodPessoa = " & P_frgCodPessoa

                        dset = HSIS.BDConexao.Execute(Sql, , 0)

                        If dset.EOF Then GoTo PulaHiF

                        Report1.LogOnServer(CR_oRegConexao.FonteDados, CR_oRegConexao.UserID, CR_oRegConexao.UserPWD)

                        'Define a formula principal
                        Report1.SelectionFormula = MsgRelat

                        Report1.SetFormula("", 1)
                        Report1.SetFormula("", 2)
                        Report1.SetFormula("", 3)
                        Report1.SetFormula("", 4)
                        Report1.SetFormula("", 5)
                        Report1.SetFormula("", 6)
                        Report1.SetFormula("", 7)

                        Report1.ReportFileName = CR_f76MontaNomeExterno("rafhsf", False, 0)

                        If Report1.Action(6) = False Then
                            'UPGRADE_WARNING: O resultado padrão de Function CR_ExibeErros tem um novo comportamento. Clique aqui para obter mais informações: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="2EED02CB-5C0E-4DC1-AE94-4FAA3A30F51A"'
                            xx = oErr.CR_ExibeErros(Report1.CodErro, Report1.MsgErro, 16, "Impressão", 0)
                        End If

PulaHiF:
                    Case 6
                        If chkHistInt.Value Then GoTo PulaHE

                        'Monta o subRelatorio Historico de Exames Médicos
                        Sql = "SELECT * FROM EXAME_MEDICO_PESSOA WHERE expCodPessoa = " & P_frgCodPessoa

                        dset = HSIS.BDConexao.Execute(Sql, , 0)

                        If dset.EOF Then GoTo PulaHE

                        Report1.LogOnServer(CR_oRegConexao.FonteDados, CR_oRegConexao.UserID, CR_oRegConexao.UserPWD)

                        Report1.SelectionFormula = MsgRelat

                        Report1.SetFormula("", 1)
                        Report1.SetFormula("", 2)
                        Report1.SetFormula("", 3)
                        Report1.SetFormula("", 4)
                        Report1.SetFormula("", 5)
                        Report1.SetFormula("", 6)
                        Report1.SetFormula("", 7)

                        Report1.ReportFileName = CR_f76MontaNomeExterno("rafhex", False, 0)

                        If Report1.Action(7) = False Then
                            'UPGRADE_WARNING: O resultado padrão de Function CR_ExibeErros tem um novo comportamento. Clique aqui para obter mais informações: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="2EED02CB-5C0E-4DC1-AE94-4FAA3A30F51A"'
                            xx = oErr.CR_ExibeErros(Report1.CodErro, Report1.MsgErro, 16, "Impressão", 0)
                        End If

PulaHE:
                    Case 7

                        If chkHistInt.Value Then GoTo PulaHC

                        'Monta o subRelatorio Historico de CIPA
                        Sql = "SELECT * FROM SAU_CIPA_MEMBRO WHERE cipCodPessoa = " & P_frgCodPessoa

                        dset = HSIS.BDConexao.Execute(Sql, , 0)
                        If dset.EOF Then GoTo PulaHC

                        Report1.LogOnServer(CR_oRegConexao.FonteDados, CR_oRegConexao.UserID, CR_oRegConexao.UserPWD)

                        Report1.SelectionFormula = MsgRelat

                        Report1.SetFormula("", 1)
                        Report1.SetFormula("", 2)
                        Report1.SetFormula("", 3)
                        Report1.SetFormula("", 4)
                        Report1.SetFormula("", 5)
                        Report1.SetFormula("", 6)
                        Report1.SetFormula("", 7)

                        Report1.ReportFileName = CR_f76MontaNomeExterno("rafcip", False, 0)

                        If Report1.Action(8) = False Then
                            'UPGRADE_WARNING: O resultado padrão de Function CR_ExibeErros tem um novo comportamento. Clique aqui para obter mais informações: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="2EED02CB-5C0E-4DC1-AE94-4FAA3A30F51A"'
                            xx = oErr.CR_ExibeErros(Report1.CodErro, Report1.MsgErro, 16, "Impressão", 0)
                        End If

PulaHC:
                    Case 8
                        If chkHistInt.Value Then GoTo PulaTrein

                        'Monta o subRelatorio Treinamento NR
                        Sql = "SELECT * FROM TREINAM_NR WHERE tnrCodPessoa =" & P_frgCodPessoa

                        dset = HSIS.BDConexao.Execute(Sql, , 0)

                        If dset.EOF Then GoTo PulaTrein

                        Report1.LogOnServer(CR_oRegConexao.FonteDados, CR_oRegConexao.UserID, CR_oRegConexao.UserPWD)

                        Report1.SelectionFormula = MsgRelat

                        Report1.SetFormula("", 1)
                        Report1.SetFormula("", 2)
                        Report1.SetFormula("", 3)
                        Report1.SetFormula("", 4)
                        Report1.SetFormula("", 5)
                        Report1.SetFormula("", 6)
                        Report1.SetFormula("", 7)

                        Report1.ReportFileName = CR_f76MontaNomeExterno("raftnr", False, 0)

                        If Report1.Action(9) = False Then
                            'UPGRADE_WARNING: O resultado padrão de Function CR_ExibeErros tem um novo comportamento. Clique aqui para obter mais informações: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="2EED02CB-5C0E-4DC1-AE94-4FAA3A30F51A"'
                            xx = oErr.CR_ExibeErros(Report1.CodErro, Report1.MsgErro, 16, "Impressão", 0)
                        End If
PulaTrein:
                    Case 9
                        ' Entry 9 tests for Value = 0 instead of jumping, so it prints only when
                        ' the box is cleared, the same outcome the GoTo entries reach.
                        If chkHistInt.Value = 0 Then
                            '** Monta o subRelatorio RGL_HISTORICO_GRATIFICACAO **'
                            Sql = "SELECT * FROM RGL_HISTORICO_GRATIFICACAO WHERE CodPessoa = " & P_frgCodPessoa

                            dset = HSIS.BDConexao.Execute(Sql, , 0)

                            If Not dset.EOF Then

                                Report1.LogOnServer(CR_oRegConexao.FonteDados, CR_oRegConexao.UserID, CR_oRegConexao.UserPWD)

                                Report1.SelectionFormula = MsgRelat

                                Report1.SetFormula("", 1)
                                Report1.SetFormula("", 2)
                                Report1.SetFormula("", 3)
                                Report1.SetFormula("", 4)
                                Report1.SetFormula("", 5)
                                Report1.SetFormula("", 6)
                                Report1.SetFormula("", 7)

                                Report1.ReportFileName = CR_f76MontaNomeExterno("rafhgr", False, 0)

                                If Report1.Action(10) = False Then
                                    'UPGRADE_WARNING: O resultado padrão de Function CR_ExibeErros tem um novo comportamento. Clique aqui para obter mais informações: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="2EED02CB-5C0E-4DC1-AE94-4FAA3A30F51A"'
                                    xx = oErr.CR_ExibeErros(Report1.CodErro, Report1.MsgErro, 16, "Impressão", 0)
                                End If
                                '** Fim RGL_HISTORICO_GRATIFICACAO
                            End If
                        End If
                End Select
            End If
        Next I

        'Imprime tudo se for o caso
        If chkHistInt.Value = VBRUN.CheckBoxConstants.vbChecked And Not entrouDM Then
            ' After the loop, when chkHistInt is checked and entry 0 was not, the combined report
            ' prints once here. This happens whatever other entries were selected, even if none
            ' were.
            Report1.SubreportToChange = ""
            ' Clears state left by the last pass, including any subreport added earlier in the
            ' run.
            Report1.ClearSubRelatorios()

            Report1.LogOnServer(CR_oRegConexao.FonteDados, CR_oRegConexao.UserID, CR_oRegConexao.UserPWD)

            'Define a formula padrao
            MsgRelat = "{MATRICULA_EXTERNA.mteCodEmpresa} = '" & CR77LibLogin.HSIS.CodEmpresa & _
                        "' and {MATRICULA_EXTERNA.mteNroFilialChave} = " & If(P_InsNumMatr <> 1, P_frgNroFilial, 0) & _
                        " and {MATRICULA_EXTERNA.mteCodAgrupMatr} = '" & P_frgCodAgrupMatr & _
                        "' and {MATRICULA_EXTERNA.mteCandidato} = 0 and {MATRICULA_EXTERNA.mteNroMatrExterno} = " & P_frgNroMatricula
            Report1.SelectionFormula = MsgRelat

            Report1.SetFormula("NomEmpr= '" & Replace(CR77LibLogin.HSIS.NomeEmpresa, "'", "''") & "'", 0)

            If HSIS.CustomID = "CST0024" Then
                Report1.SetFormula("ImpNomeFilial= '" & UCase(P_sParEmp500) & "'", 8)
            End If

            'Monta o subRelatorio Cadastral
            Report1.ReportFileName = CR_f76MontaNomeExterno("rafger", False, 0)

            ' Same rafhaf_o.rpt subreport and filter as entry 0's combined path; the two copies
            ' must stay in step for both outputs to match.
            Dim aSub As CRSubRelatorio = New CRSubRelatorio
            aSub.SeletionFormula = " (IsNull({LOTACAO.lotCodEmpresa}) OR  {LOTACAO.lotCodEmpresa} = '" & P_EmpLotac & "')"
            aSub.Nome = "rafhaf_o.rpt"
            Report1.AddSubRelatorio(aSub)

            For FilDeAte1 = 0 To Report1.GetNSubreports - 1
                NomeSubRel = Report1.GetNthSubreportName(FilDeAte1)
                Report1.SubreportToChange = NomeSubRel
                Report1.LogOnServer(CR_oRegConexao.FonteDados, CR_oRegConexao.UserID, CR_oRegConexao.UserPWD)
                If NomeSubRel = "rafhaf_o.rpt" Then
                    Report1.SelectionFormula = " (IsNull({LOTACAO.lotCodEmpresa}) OR  {LOTACAO.lotCodEmpresa} = '" & P_EmpLotac & "')"
                End If

            Next FilDeAte1
            '### FIM ###

            If Report1.Action(1) = False Then
                'UPGRADE_WARNING: O resultado padrão de Function CR_ExibeErros tem um novo comportamento. Clique aqui para obter mais informações: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="2EED02CB-5C0E-4DC1-AE94-4FAA3A30F51A"'
                xx = oErr.CR_ExibeErros(Report1.CodErro, Report1.MsgErro, 16, "Impressão", 0)
            End If
        End If

        ' Exit Sub below keeps the normal path from falling into the error handler.
        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault

        Exit Sub

Trata_erro:
        ' Reports the error under "Atualização", then closes the form through Unload6, so one
        ' failed report ends this form's session.
        Call oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Atualização")
        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
        VB6Methods.Unload6(Me)

    End Sub

    ''' <summary>
    ''' Selects every entry; with all checked, the run visits each Case in index order.
    ''' </summary>
    Private Sub cmdSelTodos_Click() Handles cmdSelTodos.Click
        Dim I As Short
        For I = 0 To Me.lstNomeRel.ListCount - 1
            Me.lstNomeRel.Selected(I) = True
        Next
    End Sub

    '=========================================================================
    'Evento   : CRTBAR1_Clicado
    'Descricao: Tratamento dos botoes da barra de acoes do MDI
    '           (principal click de botoes e menus)
    '=========================================================================
    Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado
        ' Errors inside sImprime are handled there; this handler shows anything raised by the
        ' toolbar dispatch itself and keeps the form open.
        On Error GoTo Trata_Erro
        Select Case Button.Key
            ' "SAI" closes the form and "IMPRIME" starts a print run; any other key is ignored.
            Case "SAI"
                VB6Methods.Unload6(Me)
            Case "IMPRIME"
                Call sImprime()
        End Select
        Exit Sub
Trata_Erro:
        Dim Retorno As Short '### CRFIXFORWARD - Ignorando retorno de funcao
        Retorno = CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Operação", 0)
    End Sub

    Private Sub Form_Load() Handles MyBase.Load
        Call setaHelpContextID(Me)

        Call CRTBAR1.CR_MostraTitulo(CR77LibLogin.HSIS.MostraTituloTBar)
        Call CRTBAR1.CR_SetBarra("0000001")

        ' The order of these entries defines the indexes sImprime switches on; inserting or
        ' reordering here means renumbering the Case blocks there.
        Me.lstNomeRel.AddItem("Ficha Cadastral/Jornada Trabalho", -1)
        Me.lstNomeRel.AddItem("Afast./Acid./Doença Ocupacional", -1)
        Me.lstNomeRel.AddItem("Beneficiários", -1)
        Me.lstNomeRel.AddItem("Ficha Financeira", -1)
        Me.lstNomeRel.AddItem("Histórico de Férias", -1)
        Me.lstNomeRel.AddItem("Histórico Salarial/Funcional", -1)
        Me.lstNomeRel.AddItem("Histórico de Exames Médicos", -1)
        Me.lstNomeRel.AddItem("Histórico CIPA", -1)
        Me.lstNomeRel.AddItem("Treinamento Normas Regulamentadoras", -1)
        Me.lstNomeRel.AddItem("Histórico de Gratificações", -1)

        Call CR_s76CenterForm(Me)

        ' A fresh report manager replaces the one from the field initializer, then gets the
        ' preview window setup with the caption shown.
        Report1 = New CRGerenciadorRelatorios
        Call CR_s77SetRPreviewDim(Report1, "Ficha Registro do Colaborador")
    End Sub

    Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
        ' Resume Next lets the unload finish when dset is Nothing or already closed, as it is when
        ' no print ran or no probe query was made.
        On Error Resume Next
        Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass
        dset.Close()
        dset = Nothing
        Sql = ""
        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
    End Sub
End Class
