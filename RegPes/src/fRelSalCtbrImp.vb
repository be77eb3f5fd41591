' Builds the salary-of-contribution report for one registration chosen in the CRMATR1 control.
' CRMATR1_Resposta stores the person code, and the toolbar's IMPRIME button runs sImprime.
' sImprime checks the inputs, deletes the person's earlier report rows through oRSC, and writes
' new rows in two passes: grouping 9 payroll amounts per competence month, then salary-history
' changes with the percentage of each raise. Report1 then gets its selection formula, formulas and
' the "radet1" subreport, and is run. Form_Load must run first, because it creates oRSC and
' Report1 and starts the registration control.
Imports CRLib80.CRBiblioteca
Imports VBLibrary.VB6Methods
Imports VBLibrary.VB6VariantMethods

Partial Class fRelSalCtbrImp
    ''' <summary>
    ''' Recordset reused by both queries in sImprime, closed at its sai label and released in
    ''' Form_Unload.
    ''' </summary>
    Private dset As ADODB.Recordset
    ''' <summary>
    ''' Report-row writer created in Form_Load. sImprime sets CodEmpresa and CodPessoa before Exclui
    ''' and before each Salva, and checks Retorno after each Salva, where a nonzero value jumps to
    ''' cleanup.
    ''' </summary>
    Private oRSC As oRelSalContrib
    ''' <summary>
    ''' Person of the selected registration, set by CRMATR1_Resposta and set to -1 when the
    ''' registration is rejected. Used in both queries and in the report selection formula.
    ''' </summary>
    Private lCodPessoa As Integer
    ''' <summary>
    ''' Registration number, used only in the audit text written after printing.
    ''' </summary>
    Private lNroMatricula As Integer
    Private lsCodAgrupMatr As String = ""
    ''' <summary>
    ''' Competence as yyyymm digits. sImprime takes the year from the first 4 characters and the
    ''' month from the last 2, so 202403 gives 2024 and 3.
    ''' </summary>
    Private lsDtCompet As String = ""
    ''' <summary>
    ''' Competence as an integer yyyymm. It is the upper bound of the payroll BETWEEN filter and is
    ''' refreshed from txeCompet on LostFocus and again when sImprime starts.
    ''' </summary>
    Private llCompetencia As Integer
    ''' <summary>
    ''' First competence of the requested period as yyyymm text, derived from the month count.
    ''' llCompetenciaInic holds the same value as an integer and is the lower bound of the filter.
    ''' </summary>
    Private lsDtCompetInic As String = ""
    Private llCompetenciaInic As Integer
    ''' <summary>
    ''' Mask and format pairs filled by reference through CR_fGetMascEdicao. sImprime turns the CGC,
    ''' CEI and PIS formats into the mask formulas it passes to the report.
    ''' </summary>
    Private CgcFormat As String = "", CgcMask As String = ""
    Private CEIFormat As String = "", CeiMask As String = ""
    Private CPFFormat As String = "", CpfMask As String = ""
    Private DocIdentmask As String = "", DocIdentFormat As String = ""
    Private NroPismask As String = "", NroPisFormat As String = ""
    Private CodMnIBGEmask As String = "", CodMnIBGEformat As String = ""
    ''' <summary>
    ''' Branch number of the selected registration, stored by CRMATR1_Resposta.
    ''' </summary>
    Private liNroFilial As Short
    ''' <summary>
    ''' Replaced by a new manager in Form_Load. The same instance is reused on every print, so
    ''' sImprime clears its subreports first.
    ''' </summary>
    Private Report1 As New CRRelMgr80.CRGerenciadorRelatorios

    ''' <summary>
    ''' Built in InitializeComponents, where index 0 is opSalContrib_001. Index 0 makes the report
    ''' use the largest single amount, and index 1 the monthly sum.
    ''' </summary>
    Public opSalContrib As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
    ''' <summary>
    ''' Index order reverses the control suffixes, so opOpcSal(0) is opOpcSal_003. Indexes 0 to 2
    ''' pick 36, 48 or 60 months, and index 3 means the count typed in txNroMeses.
    ''' </summary>
    Public opOpcSal As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)

    ''' <summary>
    ''' The constructor runs InitializeComponents, which builds the designer controls and then wraps
    ''' the option buttons in the two control arrays.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        InitializeComponents()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub InitializeComponents()
        MyBase.ObjectIsInitializing = True
        InitializeComponent()
        opSalContrib = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {opSalContrib_001, opSalContrib_000})
        opOpcSal = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {opOpcSal_003, opOpcSal_002, opOpcSal_001, opOpcSal_000})
        MyBase.ObjectIsInitializing = False
    End Sub

    ''' <summary>
    ''' Checks the competence, month count, document date and edit masks, then rebuilds the person's
    ''' report rows and prints them. Checks that fail show a message and leave the method at once.
    ''' Once the work starts, every exit goes through sai, which closes dset, unlocks CRMATR1 and
    ''' restores the pointer.
    ''' </summary>
    Private Sub sImprime()
        ' Any runtime error goes to TrataErro, which reports it and resumes at sai so the cleanup
        ' still runs.
        On Error GoTo TrataErro
        Dim lsSQL As String = ""
        Dim lvasalario As Double
        Dim lMesCompet As String = ""
        Dim lAnoCompet As String = ""
        Dim lCData As String, lsData As String, liNroMeses As Short, lvSalCtb As Double
        Dim llAno As Short, llMes As Short, llDia As Short
        Dim llAnoInicial As Short, llMesInicial As Short
        Dim liContador As Short, llDtCompet As Integer

        'Nome dos subgrupos (Tipo de salário).
        Dim llNomSub2 As String = "", llNomSub3 As String = "", llNomSub4 As String = "", llNomSub5 As String = ""
        Dim llNomSub6 As String = "", llNomSub7 As String = ""
        Dim lDtCompetReg As String
        Dim llMesDoc As Short, lNomMes As String = "", lValSalBase As Double
        Dim lMatrEnter As String = "", lCEnInsEFip As String = "", lNumPis As String = ""

        ' Locks the registration control so the selection cannot change while rows are generated.
        ' sai sets it back to False.
        CRMATR1.CR_iBloqueado = True
        ' GetTextBoxValue returns text, which is converted to Integer here. An empty box gives 0.
        If GetTextBoxValue(txeCompet) <> "" Then
            llCompetencia = GetTextBoxValue(txeCompet)
        Else
            llCompetencia = 0
        End If

        ' An empty competence, or one for which CR_fValidaCompetencia returns 1, shows message 130
        ' and returns focus to the box.
        If Trim(GetTextBoxValue(txeCompet)) = "" Then
            CR77Lib.oErr.CR_Msg(130, 16, "Crítica")
            txeCompet.SetFocus()
            Exit Sub
        Else
            'Se a competência for inválida.
            If CR77Lib.oLib.CR_fValidaCompetencia(txeCompet.FormattedText) = 1 Then
                CR77Lib.oErr.CR_Msg(130, 16, "Crítica")
                txeCompet.SetFocus()
                Exit Sub
            End If
        End If

        'Carrega a variável com a competência sem o formato XXXX/XX.
        lsDtCompet = llCompetencia
        'Verifica qual a opção de extração foi escolhida:
        If opOpcSal(0).Value = True Then
            'Últimos 36 meses do salário.
            liNroMeses = 36
        ElseIf opOpcSal(1).Value = True Then
            'Últimos 48 meses do salário.
            liNroMeses = 48
        ElseIf opOpcSal(2).Value = True Then
            'Últimos 60 meses do salário.
            liNroMeses = 60
        Else
            ' A typed month count must be numeric and nonzero. Otherwise message 24 is shown.
            If Not IsNumeric6(txNroMeses.Text) Then
                CR77Lib.oErr.CR_Msg(24, 64, "Crítica")
                txNroMeses.SetFocus()
                Exit Sub
            Else
                If Val(txNroMeses.Text) = 0 Then
                    CR77Lib.oErr.CR_Msg(24, 64, "Crítica")
                    txNroMeses.SetFocus()
                    Exit Sub
                Else
                    ' Val converts the text to the Short count.
                    liNroMeses = Val(txNroMeses.Text)
                End If
            End If
        End If

        ' An invalid document date stops here. The Else branch holds the whole generation and
        ' printing.
        If Not IsDate6(txeDtDoc.FormattedText) Then
            CR77Lib.oErr.CR_Msg(22, 64, "Crítica")
            txeDtDoc.SetFocus()
            Exit Sub
        Else

            ' Mask codes 4, 5 and 14 are read for CGC, CEI and PIS. A return above 0 means failure
            ' and stops before the hourglass is set.
            If CR77Lib.oModObj.CR_fGetMascEdicao(4, "global", CgcMask, CgcFormat) > 0 Then
                CR77Lib.oErr.CR_Msg(30, 16, "Crítica")
                Exit Sub
            End If
            If CR77Lib.oModObj.CR_fGetMascEdicao(5, "global", CeiMask, CEIFormat) > 0 Then
                CR77Lib.oErr.CR_Msg(31, 16, "Crítica")
                Exit Sub
            End If

            If CR77Lib.oModObj.CR_fGetMascEdicao(14, "global", NroPismask, NroPisFormat) > 0 Then
                CR77Lib.oErr.CR_Msg(34, 16, "Crítica")
                Exit Sub
            End If
            ' Hourglass cursor, restored at sai.
            Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass

            'Máscara do CGC.
            For llDia = 1 To 30
                ' Converts the format into a report mask. It reads at most 30 characters and stops
                ' at the first space. Each "@" becomes "X", each "\" is dropped and other
                ' characters are copied. For example, "@@.@@@\-@" becomes "XX.XXX-X".
                Select Case Mid$(CgcFormat, llDia, 1)
                    Case " "
                        Exit For
                    Case "@"
                        lMatrEnter = lMatrEnter & "X"
                    Case "\"
                    Case Else
                        lMatrEnter = lMatrEnter & Mid$(CgcFormat, llDia, 1)
                End Select
            Next llDia

            'Máscara do CEI.
            For llDia = 1 To 30
                ' Same conversion for the CEI format, giving the maskImpCEI formula.
                Select Case Mid$(CEIFormat, llDia, 1)
                    Case " "
                        Exit For
                    Case "@"
                        lCEnInsEFip = lCEnInsEFip & "X"
                    Case "\"
                    Case Else
                        lCEnInsEFip = lCEnInsEFip & Mid$(CEIFormat, llDia, 1)
                End Select
            Next llDia

            'Máscara de Pis.
            For llDia = 1 To 30
                ' Same conversion for the PIS format, giving the maskImpPIS formula.
                Select Case Mid$(NroPisFormat, llDia, 1)
                    Case " "
                        Exit For
                    Case "@"
                        lNumPis = lNumPis & "X"
                    Case "\"
                    Case Else
                        lNumPis = lNumPis & Mid$(NroPisFormat, llDia, 1)
                End Select
            Next llDia

            'Pega o nome do mês.
            llMesDoc = Month(txeDtDoc.FormattedText)
            ' Month name of the document date, sent to the report as MesDoc.
            lNomMes = CR77Lib.oLib.CR_fNomeDoMes(llMesDoc, False)

            llAno = Val(Strings.Left(lsDtCompet, 4))
            llMes = Val(Strings.Right(lsDtCompet, 2))

            ' lsData is the last day of the competence month in dd/mm/yyyy form. It is the upper
            ' limit for salary-history changes.
            llDia = CR77Lib.oLib.CR_fUltimoDiaMes(llMes, llAno)
            lsData = Format6(Format6(llDia, "00", 0, 0) & "/" & Format6(llMes, "00", 0, 0) & "/" & Format6(llAno, "0000", 0, 0), "dd/mm/yyyy", 0, 0)
            ' One month is subtracted so that the range includes both ends. For competence 202403
            ' and 36 months: 35 months before March 2024 is April 2021, so lsDtCompetInic is
            ' "202104", and 202104 to 202403 covers 36 months.
            liNroMeses = liNroMeses - 1
            'Salva a data da competência do primeiro período.
            lCData = DateAdd6("m", liNroMeses * (-1), lsData)

            'Guarda o ano e o mês da competência do primeiro período.
            llAnoInicial = Year(lCData)
            ' Year and month of the first period, used to build lsDtCompetInic.
            llMesInicial = Month(lCData)

            'Esta variável será usada para buscar o salário de contribuição.
            lsDtCompetInic = Format6(llAnoInicial, "0000", 0, 0) & Format6(llMesInicial, "00", 0, 0)
            'Guarda somente o conteúdo da competência inicial para extração do salário de contribuição.
            llCompetenciaInic = lsDtCompetInic


            'Exclui os dados do relatório, para uma nova extração.
            With oRSC
                ' Deletes the person's earlier report rows so that they are not mixed with this
                ' run's rows.
                .CodEmpresa = HSIS.CodEmpresa
                .CodPessoa = lCodPessoa
                .Exclui()
            End With


            '=============================================================================================================================
            '== Lê os salários de contribuição, filtrando pelo Grupamento 9 (Salários de Contribuição).
            '== A partir do Grupamento 9, o sistema lê os subgrupos e os respectivos códigos de rubricas que o compoem.
            '=============================================================================================================================
            lsSQL = "SELECT fihDataCompet, grrCodSubGrupo,"

            ' With BDClasse 4 the amount is cast to double before it is scaled. Other database
            ' classes use the column as it is.
            If HSIS.BDClasse = 4 Then
                ' VLR adds up the scaled rubric amounts of a subgroup in a month. VMAX is the
                ' largest single scaled amount.
                lsSQL = lsSQL & " sum(Cast(finValorMonetario as double) * grrFatorMultipl / grrFatorDivisao) AS VLR,"
                lsSQL = lsSQL & " max(Cast(finValorMonetario as double) * grrFatorMultipl / grrFatorDivisao) AS VMAX"
            Else
                lsSQL = lsSQL & " sum(finValorMonetario * grrFatorMultipl / grrFatorDivisao) AS VLR,"
                lsSQL = lsSQL & " max(finValorMonetario * grrFatorMultipl / grrFatorDivisao) AS VMAX"
            End If

            lsSQL = lsSQL & " FROM FICHAFINANC_HEADER, FICHAFINANC_DETALHE,GRUPAMENTO_RUBRICA"
            lsSQL = lsSQL & " WHERE fihCodPessoa = " & lCodPessoa

            ' The rubric company code is quoted with its apostrophes doubled.
            lsSQL = lsSQL & " AND grrCodEmpresa = '" & Replace(CR77Lib.P_EmpRubrica, "'", "''") & "'"

            lsSQL = lsSQL & " AND grrCodGrupo = 9"

            ' Competences are compared as yyyymm numbers, so the period can cross year boundaries.
            lsSQL = lsSQL & " AND fihDataCompet BETWEEN " & llCompetenciaInic & " AND " & llCompetencia

            ' The header and the detail rows are joined on their full shared key: person,
            ' competence, sheet types, validity start and characteristic.
            lsSQL = lsSQL & " AND fihCodPessoa = finCodPessoa"
            lsSQL = lsSQL & " AND fihDataCompet = finDataCompet"
            lsSQL = lsSQL & " AND fihTipoFolha = finTipoFolha"
            lsSQL = lsSQL & " AND fihTipoFolhaSecund = finTipoFolhaSecund"
            lsSQL = lsSQL & " AND fihDtInicVigencia = finDtInicVigencia"
            lsSQL = lsSQL & " AND fihCaracFolha = finCaracFolha"

            'A linha abaixo liga as duas tabelas para obtenção do código do subgrupo a partir dos códigos de rubricas. 
            lsSQL = lsSQL & " AND finCodigoRubrica = grrCodigoRubrica"

            ' One row per competence and subgroup. Newest months come first, and within a month
            ' subgroup 1 comes before subgroups 2 to 7.
            lsSQL = lsSQL & " GROUP BY fihDataCompet, grrCodSubGrupo"
            lsSQL = lsSQL & " ORDER BY fihDataCompet DESC, grrCodSubGrupo ASC"
            dset = HSIS.BDConexao.Execute(lsSQL, , 0)
            ' Here llMes is a flag: 1 means a page-2 row for competence llDtCompet is filled but
            ' not saved yet. liContador counts subgroup-1 rows.
            llMes = 0 : llDtCompet = 0 : liContador = 0
            Do While Not dset.EOF
                lvasalario = CR77Lib.oLib.CR_fFormataValor(dset.Fields("Vlr").Value)
                lvSalCtb = CR77Lib.oLib.CR_fFormataValor(dset.Fields("VMax").Value)

                ' When the competence changes, the pending page-2 row of the previous month is
                ' saved before the new month starts.
                If llMes = 1 And llDtCompet <> dset.Fields("fihDataCompet").Value Then
                    oRSC.Salva()
                    If oRSC.Retorno <> 0 Then GoTo sai
                    llMes = 0
                End If

                llDtCompet = CInt(dset.Fields("fihDataCompet").Value)

                'Faz a leitura dos grupos a partir do grupamento "9", que é o salário de contribuição.
                Select Case dset.Fields("grrcodsubgrupo").Value
                    ' Subgroup 1 gives one page-1, part-1 row per month, holding the contribution
                    ' salary and the payment date.
                    Case 1
                        'Verifica se já carregou o número de meses solicitado.
                        liContador = liContador + 1
                        ' liNroMeses was already reduced by one, so the loop stops at the row
                        ' after the requested count. With 36 months, the 37th subgroup-1 row ends
                        ' the loop and 36 rows are saved.
                        If liContador > liNroMeses + 1 Then
                            Exit Do
                        End If

                        With oRSC
                            .CodEmpresa = HSIS.CodEmpresa
                            .CodPessoa = lCodPessoa
                            .Pagina = 1
                            .Parte = 1
                            ' The yyyymm value is turned into the first day of that month. For
                            ' example, 202403 becomes "01/03/2024".
                            lMesCompet = Format6(Strings.Right(dset.Fields("fihDataCompet").Value, 2), "00", 0, 0)
                            lAnoCompet = Format6(Strings.Left(dset.Fields("fihDataCompet").Value, 4), "0000", 0, 0)
                            lDtCompetReg = Format6("01" & "/" & lMesCompet & "/" & lAnoCompet, "dd/mm/yyyy", 0, 0)
                            .DtCompet = lDtCompetReg

                            .CodMotivo_2 = "00"

                            ' opSalContrib(0) uses VMAX, the largest single amount. The other
                            ' option uses the VLR sum.
                            If opSalContrib(0).Value = True Then
                                .SalContr_1 = lvSalCtb
                            Else
                                .SalContr_1 = lvasalario
                            End If
                            .VlrRecolh_1 = 0

                            'Data recolhimento.
                            lDtCompetReg = DateAdd6("m", 1, lDtCompetReg)
                            .DtRecolh_1 = lDtCompetReg
                            .Salva()
                            If .Retorno <> 0 Then GoTo sai
                        End With
                    ' Subgroups above 1 are collected into one page-2 row per month. That row is
                    ' saved when the competence changes or after the loop.
                    Case Is > 1
                        'Os demais subgrupos do salário de contribuição são armazenados no mês de competência.
                        With oRSC
                            ' Only the first of these subgroups in a month sets the row header and
                            ' sets Total_3 to zero.
                            If llMes = 0 Then
                                .CodEmpresa = HSIS.CodEmpresa
                                .CodPessoa = lCodPessoa
                                .Pagina = 2
                                .Parte = 1
                                lMesCompet = Format6(Strings.Right(dset.Fields("fihDataCompet").Value, 2), "00", 0, 0)
                                lAnoCompet = Format6(Strings.Left(dset.Fields("fihDataCompet").Value, 4), "0000", 0, 0)
                                lDtCompetReg = Format6("01" & "/" & lMesCompet & "/" & lAnoCompet, "dd/mm/yyyy", 0, 0)
                                .DtCompet = lDtCompetReg
                                .CodMotivo_2 = "00"
                                .Total_3 = 0

                            End If
                            llMes = 1

                            'Faz a leitura dos subgrupos.
                            Select Case dset.Fields("grrcodsubgrupo").Value
                                Case 2
                                    .CmpSalCtbrP1_3 = lvasalario
                                Case 3
                                    .CmpSalCtbrP2_3 = lvasalario
                                Case 4
                                    .CmpSalCtbrP3_3 = lvasalario
                                Case 5
                                    .CmpSalCtbrP4_3 = lvasalario
                                Case 6
                                    .CmpSalCtbrP5_3 = lvasalario
                                Case 7
                                    .CmpSalCtbrP6_3 = lvasalario
                            End Select '.....Subgrupos.

                        End With
                End Select '.....Fim do select case grupamento 9 - subgrupos.
                dset.MoveNext()
                DoEvents6()
            Loop
            'Salva o último mês de competência.
            If llMes = 1 Then
                oRSC.Salva()
                If oRSC.Retorno <> 0 Then GoTo sai
            End If
            '=================================================================================================================================
            '== Faz a leitura dos subgrupos, para exibir no relatório.
            '=================================================================================================================================
            llNomSub2 = Strings.Left(CR77Lib.oModObj.CR_fGetNomeSubGrupo(CR77Lib.P_EmpRubrica, 9, 2), 11)
            llNomSub3 = Strings.Left(CR77Lib.oModObj.CR_fGetNomeSubGrupo(CR77Lib.P_EmpRubrica, 9, 3), 11)
            llNomSub4 = Strings.Left(CR77Lib.oModObj.CR_fGetNomeSubGrupo(CR77Lib.P_EmpRubrica, 9, 4), 11)
            llNomSub5 = Strings.Left(CR77Lib.oModObj.CR_fGetNomeSubGrupo(CR77Lib.P_EmpRubrica, 9, 5), 11)
            llNomSub6 = Strings.Left(CR77Lib.oModObj.CR_fGetNomeSubGrupo(CR77Lib.P_EmpRubrica, 9, 6), 11)
            llNomSub7 = Strings.Left(CR77Lib.oModObj.CR_fGetNomeSubGrupo(CR77Lib.P_EmpRubrica, 9, 7), 11)

            ' Closed so that dset can be reused for the salary history.
            dset.Close()
            ' All salary changes of the person, oldest first, so that each change can be compared
            ' with the one before it.
            lsSQL = "SELECT * FROM RGL_HISTORICO_SALARIAL"
            lsSQL = lsSQL & " WHERE CodPessoa = " & lCodPessoa

            lsSQL = lsSQL & " ORDER BY DataAlteracao ASC"

            dset = HSIS.BDConexao.Execute(lsSQL, , 0)

            ' lvasalario now holds the previous salary. llMes now means that a previous salary is
            ' known.
            lvasalario = 0
            llMes = 0
            Do While Not dset.EOF
                ' Salary changes dated before the first day of lCData's month only set the starting
                ' salary. Changes from that day up to the last day of the reference month (lsData)
                ' are listed. Later changes are ignored. Both dates are formatted as yyyy/mm/dd so
                ' that comparing them as strings follows date order. The query's ascending order
                ' keeps lvasalario equal to the previous salary.
                If Format6(dset.Fields("DataAlteracao").Value, "yyyy/mm/dd", 0, 0) < Format6(lCData, "yyyy/mm", 0, 0) & "/01" Then
                    lvasalario = CR77Lib.oLib.CR_fFormataValor(dset.Fields("ValorSalario").Value)
                    llMes = 1
                Else
                    ' Changes inside the period are listed, up to the last day of the competence
                    ' month.
                    If Format6(dset.Fields("DataAlteracao").Value, "yyyy/mm/dd", 0, 0) <= Format6(lsData, "yyyy/mm/dd", 0, 0) Then
                        ' If no earlier salary exists and the change has motive "1", the change
                        ' only sets the base salary and is not listed.
                        If llMes = 0 And dset.Fields("CodMotivo").Value = "1" Then
                            'Quando o motivo é 1, pega o valor do salário atual, pois este é o primeiro registro encontrado.
                            lvasalario = CR77Lib.oLib.CR_fFormataValor(dset.Fields("ValorSalario").Value)
                            llMes = 1
                        Else
                            ' Each listed change becomes a page-1, part-2 row with its date,
                            ' motive, salary and raise percentage.
                            With oRSC
                                .CodEmpresa = HSIS.CodEmpresa
                                .CodPessoa = lCodPessoa
                                .Pagina = 1
                                .Parte = 2
                                .DtCompet = dset.Fields("DataAlteracao").Value
                                .CodMotivo_2 = dset.Fields("CodMotivo").Value
                                .Salario_2 = dset.Fields("ValorSalario").Value

                                'Calcula o valor percentual do reajuste.
                                If lvasalario = 0 Then
                                    'Se o salário anterior for zero, não há reajuste.
                                    .Percentual_2 = 0
                                Else
                                    ' Percentage of the raise over the previous salary. For
                                    ' example, 1000 to 1234.56 gives 23.456, plus 0.005 is 23.461,
                                    ' truncated to 23.46. A raise from 2000 to 2150 gives 7.50.
                                    lValSalBase = CR77Lib.oLib.CR_fFormataValor(dset.Fields("ValorSalario").Value) - lvasalario
                                    'Calcula o valor do reajuste.
                                    lValSalBase = lValSalBase / lvasalario * 100
                                    'Soma 0,005 forçando arredondar para cima.
                                    lValSalBase = lValSalBase + 0.005
                                    'Trunca o valor somado.
                                    .Percentual_2 = CR77Lib.oLib.CR_fTrunca(lValSalBase, 2)
                                End If

                                'Salva o valor do salário atual, pois este é o anterior para o dado seguinte.
                                lvasalario = CR77Lib.oLib.CR_fFormataValor(dset.Fields("ValorSalario").Value)

                                ' Saved before the next change is read. A nonzero Retorno stops
                                ' the generation at sai.
                                .Salva()
                                If .Retorno <> 0 Then GoTo sai
                            End With
                        End If
                    End If
                End If
                dset.MoveNext() : DoEvents6()
            Loop

            'Parametrização do relatório.
            Report1.SubreportToChange = ""
            ' Removes subreports added by an earlier print, because Report1 is reused.
            Report1.ClearSubRelatorios()

            ' Logs on to the main report with the data source from the registered connection.
            Report1.LogOnServer(CR77Lib.CR_oRegConexao.FonteDados, CR77Lib.CR_oRegConexao.UserID, CR77Lib.CR_oRegConexao.UserPWD)

            ' Limits both tables to the current company, and the external registration to the
            ' selected person.
            lsSQL = "{MATRICULA_EXTERNA.mteCodEmpresa} = '" & HSIS.CodEmpresa & "' and {REL_SAL_CONTRIB.rscCodEmpresa} = '" & HSIS.CodEmpresa & "'"
            lsSQL = lsSQL & " and {MATRICULA_EXTERNA.mteCodPessoa} = " & lCodPessoa
            Report1.SelectionFormula = lsSQL

            ' Formulas are set at consecutive indexes 0 to 12, in the order shown.
            Report1.SetFormula("NomEmpr= '" & Replace(HSIS.NomeEmpresa, "'", "''") & "'", 0)
            ' Masks built from the CGC, CEI and PIS formats, so the report shows the edited
            ' numbers.
            Report1.SetFormula("maskImpFilial= '" & lMatrEnter & "'", 1)

            'Máscara do Cei.
            Report1.SetFormula("maskImpCEI= '" & lCEnInsEFip & "'", 2)

            'Máscara do número do Pis.
            Report1.SetFormula("maskImpPIS= '" & lNumPis & "'", 3)

            ' Subgroup names have their apostrophes doubled so that each formula stays a valid
            ' quoted string.
            Report1.SetFormula("NomeP1= '" & Replace(llNomSub2, "'", "''") & "'", 4)
            Report1.SetFormula("NomeP2= '" & Replace(llNomSub3, "'", "''") & "'", 5)
            Report1.SetFormula("NomeP3= '" & Replace(llNomSub4, "'", "''") & "'", 6)
            Report1.SetFormula("NomeP4= '" & Replace(llNomSub5, "'", "''") & "'", 7)
            Report1.SetFormula("NomeP5= '" & Replace(llNomSub6, "'", "''") & "'", 8)

            Report1.SetFormula("NomeP6= '" & Replace(llNomSub7, "'", "''") & "'", 9)

            'Dia da data de geração do documento.
            Report1.SetFormula("DiaDoc= " & Day(txeDtDoc.FormattedText), 10)

            'Mês da data de geração do documento.
            Report1.SetFormula("MesDoc= '" & lNomMes & "'", 11)

            'Ano da data de geração do documento.
            Report1.SetFormula("AnoDoc= " & Year(txeDtDoc.FormattedText), 12)
            'Define o arquivo físico do relatório.
            Report1.ReportFileName = CR77Lib.CR_f76MontaNomeExterno("rarlsc", False, 0)

            'Define os subrelatórios.
            Dim SubRl As New CRRelMgr80.CRSubRelatorio

            ' The subreport is added to the manager and then made current, so that the second
            ' LogOnServer applies to it.
            SubRl.Nome = "radet1"

            'Adiciona o subrelatório na coleção de subrelatórios do gerenciador de relatórios.
            Report1.AddSubRelatorio(SubRl)

            Report1.SubreportToChange = "radet1"
            Report1.LogOnServer(CR77Lib.CR_oRegConexao.FonteDados, CR77Lib.CR_oRegConexao.UserID, CR77Lib.CR_oRegConexao.UserPWD)

            ' Action(1) runs the report. A False result shows the manager's error code and
            ' message.
            If Not Report1.Action(1) Then
                Call CR77Lib.oErr.CR_ExibeErros(Report1.CodErro, Report1.MsgErro, 16, "Impressão", 0)
            End If

            'Registro da auditoria.
            CR77Lib.oAudit.CR_Registra("Relação Sal. Contribuição/Matr:" & lNroMatricula)

        End If
' Reached at the normal end, after a nonzero Retorno, and from the error handler.
sai:
        ' dset is closed only when it exists and is open, because an error may come before or
        ' after a query opens it.
        If Not dset Is Nothing Then
            If dset.State = ADODB.ObjectStateEnum.adStateOpen Then dset.Close()
        End If
        ' Unlocks the registration control that was locked at the start of sImprime.
        CRMATR1.CR_iBloqueado = False
        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Exit Sub
' Reports the error with the report title, then resumes at sai for cleanup.
TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Geração Rel. Sal. Contrib.")
        Resume sai
        Resume
    End Sub
    ''' <summary>
    ''' Passes the registration control's errors to the common error display, with the message type
    ''' fixed at 16.
    ''' </summary>
    Private Sub CRMATR1_Erro(ByVal CodErro As Integer, ByVal Descricao As String, ByVal Onde As String, ByVal Tipo As Short) Handles CRMATR1.Erro
        Call CR77Lib.oErr.CR_ExibeErros(CodErro, Descricao, 16, Onde, Tipo)
    End Sub

    ''' <summary>
    ''' Called when the registration control accepts or rejects the entry. On acceptance it stores
    ''' the person, registration, grouping and branch used by sImprime.
    ''' </summary>
    Private Sub CRMATR1_Resposta(ByVal Status As Boolean) Handles CRMATR1.Resposta
        DoEvents6()
        If Status Then
            'Tudo ok com a matrícula.
            lsCodAgrupMatr = CRMATR1.CR_oCodAgrupMatr
            lCodPessoa = CRMATR1.CR_oCodPessoa
            lNroMatricula = CRMATR1.CR_oMatricula
            liNroFilial = CRMATR1.CR_oNroFilial
            'Habilita os principais botões. 
            Call CRTBAR1.CR_SetBotao(crTBProcuraCandidato, CR_TB_HABILITADO)
        Else
            'Algum problema com a matrícula. Desabilite os principais botões.
            lCodPessoa = -1
            ' On rejection the search button is disabled, the candidate in MATRIC is reset and the
            ' control is restarted.
            Call CRTBAR1.CR_SetBotao(crTBProcuraCandidato, CR_TB_DESABILITADO)
            MATRIC.Candidato = 0
            CR_fStartMATRIC(CRMATR1)
        End If
    End Sub
    ''' <summary>
    ''' Routes the toolbar buttons: IMPRIME builds and prints the report, and SAI closes the form.
    ''' </summary>
    Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado
        On Error GoTo TrataErro

        Select Case Button.Key
            Case "IMPRIME"
                sImprime()
            Case "SAI"
                Unload6(Me)
        End Select
        Exit Sub
TrataErro:
        Call CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Operação", 0)
    End Sub
    ''' <summary>
    ''' Creates oRSC with its connection and database type, and creates Report1 with its preview
    ''' settings. It then sets up MATRIC for external registrations of individuals in any status,
    ''' and starts the registration control.
    ''' </summary>
    Private Sub Form_Load() Handles MyBase.Load
        Call CR77Lib.setaHelpContextID(Me)
        Me.Icon = CR77LibView.FMDI.Icon

        Me.Left = 2600
        Me.Top = 250

        Call CRTBAR1.CR_MostraTitulo(HSIS.MostraTituloTBar)
        Call CRTBAR1.CR_SetBarra("0000001") 'Sai e ajuda.

        'Instancia a classe de banco de dados.
        oRSC = New oRelSalContrib
        ' Gives the row writer the application's database connection.
        Call SetaConexao(oRSC.BD)
        oRSC.TipoBanco = HSIS.BDClasse

        'Define a configuração do relatório de acordo com a empresa.
        Report1 = New CRRelMgr80.CRGerenciadorRelatorios
        Call CR77LibRelats.CR_s77SetRPreviewDim(Report1, "Relação dos Salários de Contribuição")

        'Carrega as opções para o componente de seleção de matrículas.
        With MATRIC
            .Cadastro = crMatriculaExterna
            .Pessoa = crPessoaFisica
            .Situacao = crTodos
            .PermiteSelecao = True
        End With

        ' If the registration control cannot start, the form unloads itself.
        If Not CR_fStartMATRIC(CRMATR1) Then 'Carrega TD_MATRIC
            'Algum problema com a matrícula... Saia!
            Unload6(Me)
        End If

    End Sub
    ''' <summary>
    ''' Releases the recordset reference when the form closes. Errors are ignored.
    ''' </summary>
    Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload

        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
        On Error Resume Next
        dset = Nothing
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault

    End Sub

    ''' <summary>
    ''' Keeps llCompetencia in step with the box, using 0 when it is empty.
    ''' </summary>
    Private Sub txeCompet_LostFocus() Handles txeCompet.LostFocus
        If GetTextBoxValue(txeCompet) <> "" Then
            llCompetencia = GetTextBoxValue(txeCompet)
        Else
            llCompetencia = 0
        End If

    End Sub
    ''' <summary>
    ''' Focusing the month-count box selects the typed-count option, so sImprime reads txNroMeses.
    ''' </summary>
    Private Sub txNroMeses_GotFocus() Handles txNroMeses.GotFocus
        opOpcSal(3).Value = True
    End Sub
End Class
