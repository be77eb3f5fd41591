' Lets the user pick employees and give all of them one new admission date. Employees are picked
' either individually, through the CRMATR1 selector, or collectively, through filters for branch,
' person type, current admission date, contract type, GRPS code, lotação and cargo. Either way the
' matches land in List1, and the module-level P_dta* values and iTipoTransferencia record the
' selection. cmdPrograma_Click reads back each selected List1 entry and calls
' ProcessaAjusteAdmissao for it. That method updates PESSOA_FUNC and then rewrites the lotação,
' GFIP and salary history records, all in one transaction per person when BDClasse is not 2.
' Form_Load must first hand the database connection to the four data objects, or the selection and
' processing buttons stay disabled.
Imports CRSelMat80
Imports ADODB
Imports CRSelFilial80
Imports CRLib80

Partial Class f76AltDtAdmissao
    Inherits VBLibrary.VB6Form
    ''' <summary>
    ''' The four data objects get their connection and database class in Form_Load;
    ''' ProcessaAjusteAdmissao then reuses them for each employee in turn.
    ''' </summary>
    Dim oPesPFU As New oTransfPFU
    Dim oHstLot As New o76HistoricoLotacao
    Dim oHstGfip As New o76HistoricoCodGfip
    Dim oHistSal As New CRHstSal80.CRHistoricoSalarial
    ''' <summary>
    ''' Holds the result of the collective selection query; the error handler in cmdExecSelec_Click
    ''' closes it only if it is still open.
    ''' </summary>
    Dim dset As ADODB.Recordset
    Dim lsCodAgrupMat As String = ""
    Dim iCondicao As Short
    ''' <summary>
    ''' File number of the occurrence log; -1 means it is not open, and ProcessaAjusteAdmissao
    ''' writes one line to it for each failure in collective mode.
    ''' </summary>
    Dim ArqMsg As Short
    ''' <summary>
    ''' Set by ProcessaAjusteAdmissao whenever a collective-mode failure is logged;
    ''' cmdPrograma_Click shows the summary form only when it is True.
    ''' </summary>
    Dim FlagErro As Boolean
    Dim lNroMatric As Integer
    Dim sNomeColab As String = ""
    Dim sMens As String = ""
    Dim lsUsrPrivInd As String = ""
    ''' <summary>
    ''' vCargo and vLotacao are filled from index 1 and index 0 is left empty, so UBound equals the
    ''' number of selected list items.
    ''' </summary>
    Dim vCargo() As String
    Dim vLotacao() As String
    ''' <summary>
    ''' 1 after a collective selection and 2 after an individual one. ProcessaAjusteAdmissao uses it
    ''' to choose between logging a failure and going on, or showing a message and stopping.
    ''' </summary>
    Dim iTipoTransferencia As Short

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        InitializeComponents()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub InitializeComponents()
        MyBase.ObjectIsInitializing = True
        InitializeComponent()
        opOrdem = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {opOrdem_001, opOrdem_000})
        cmdPList = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)(New VBLibrary.VB6CommandButton() {cmdPList_015, cmdPList_000})
        MyBase.ObjectIsInitializing = False
    End Sub

    ''' <summary>
    ''' Rebuilds vLotacao from the selected lotações: the first ReDim drops any previous entries,
    ''' then each selected item adds the trimmed text before its first hyphen. Example: "ADM" padded
    ''' to 17 characters, then " - Administração", gives "ADM". Every item needs a hyphen, which
    ''' sListaLotacao supplies; otherwise InStr returns 0 and Mid gets a length of -1.
    ''' </summary>
    Private Function fSelLotacao()
        Dim i As Short
        Dim contador As Short = 0
        ReDim Preserve vLotacao(contador)
        If lstLotac.SelCount > 0 Then
            For i = 0 To lstLotac.ListCount - 1
                If lstLotac.Selected(i) Then
                    contador = contador + 1
                    ReDim Preserve vLotacao(contador)
                    vLotacao(contador) = Trim(Mid(lstLotac.List(i), 1, InStr(lstLotac.List(i), "-") - 1))
                End If
            Next i
        End If
    End Function

    ''' <summary>
    ''' Same scheme as fSelLotacao, but the text before the first hyphen is not trimmed, so each
    ''' code keeps the 8-character padding from sListaCargo plus the space before the hyphen.
    ''' </summary>
    Private Function fSelCargo()
        Dim i As Short
        Dim contador As Short = 0
        ReDim Preserve vCargo(contador)
        If lstCargo.SelCount > 0 Then
            For i = 0 To lstCargo.ListCount - 1
                If lstCargo.Selected(i) Then
                    contador = contador + 1
                    ReDim Preserve vCargo(contador)
                    vCargo(contador) = Mid(lstCargo.List(i), 1, InStr(lstCargo.List(i), "-") - 1)
                End If
            Next i
        End If
    End Function

    ''' <summary>
    ''' Fills lstLotac with the company's lotações in code order. Each item is the code, padded or
    ''' cut to 17 characters, then " - " and the name; fSelLotacao relies on that hyphen to get the
    ''' code back.
    ''' </summary>
    Private Sub sListaLotacao()
        Dim Sql As String
        Dim rset As ADODB.Recordset
        On Error GoTo TrataErro
        Sql = "SELECT lotCodlotacao, lotDenominacao FROM LOTACAO"
        lstLotac.Clear()
        Sql = Sql & " WHERE lotCodEmpresa = '" & Replace(CR77Lib.P_EmpLotac, "'", "''") & "'"
        Sql = Sql & " ORDER BY lotCodLotacao ASC"
        With CR77LibLogin.HSIS.BDConexao
            rset = .Execute(Sql, , 0)
            While Not rset.EOF
                lstLotac.AddItem((Strings.Left(Trim(rset.Fields.Item("lotCodlotacao").Value) _
                          & Space(17), 17) & " - " & rset.Fields.Item("lotDenominacao").Value))
                rset.MoveNext()
            End While
        End With
' Also reached from the error handler; rset is still Nothing if Execute itself failed.
Fecha:
        If Not rset Is Nothing Then rset.Close()
        rset = Nothing
        Exit Sub
TrataErro:
        Dim opcao As Short
        opcao = CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString, 0, "Carrega Lotações")
        ' If the error routine returns 5, execution resumes at the statement after the failing
        ' one; any other choice closes the recordset and leaves.
        If opcao = 5 Then Resume Next
        Resume Fecha

    End Sub
    ''' <summary>
    ''' Same pattern as sListaLotacao, for CES_CARGO rows with Habilitado = 0; codes are padded or
    ''' cut to 8 characters.
    ''' </summary>
    Private Sub sListaCargo()
        Dim Sql As String
        Dim rset As ADODB.Recordset
        On Error GoTo TrataErro
        Sql = "Select CodCargo, Denominacao From CES_CARGO"
        lstCargo.Clear()
        Sql = Sql & " Where CodEmpresa = '" & Replace(CR77Lib.P_EmpCargo, "'", "''") & "' AND Habilitado=0"
        Sql = Sql & " Order by CodCargo ASC"
        With CR77LibLogin.HSIS.BDConexao
            rset = .Execute(Sql, , 0)
            While Not rset.EOF
                lstCargo.AddItem((Strings.Left(Trim(rset.Fields.Item("CodCargo").Value) _
                          & Space(8), 8) & " - " & rset.Fields.Item("Denominacao").Value))
                rset.MoveNext()
            End While
        End With
Fecha:
        If Not rset Is Nothing Then rset.Close()
        rset = Nothing
        Exit Sub
TrataErro:
        Dim opcao As Short
        opcao = CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString, 0, "Carrega Cargos")
        If opcao = 5 Then Resume Next
        Resume Fecha
    End Sub

    Private Sub cbCond_Click() Handles cbCond.Click
        iCondicao = cbCond.ListIndex
    End Sub

    Private Sub cbFilial_Click() Handles cbFilial.Click
        ' The branch number comes from ItemData, not from the text, and becomes the mteNroFilial
        ' filter of the collective query.
        P_dtaNroFilial = cbFilial.ItemData(cbFilial.ListIndex)
    End Sub

    ''' <summary>
    ''' The person-type code is the text before the first hyphen of the combo entry. It is used to
    ''' get the matrícula grouping in P_dtaCodAgrupMatr and the registration kind in
    ''' P_dtaPesFisCadastro.
    ''' </summary>
    Private Sub cbTpPes_Click() Handles cbTpPes.Click
        Dim Ind As Short
        Dim Tmp As String
        Tmp = cbTpPes.Text
        Ind = InStr(Tmp, "-")
        P_dtaTipoPessoa = Strings.Left(Tmp, Ind - 1)
        Ind = CR77Lib.oFAD.CR_fGetAgrupMatricula(P_dtaTipoPessoa, P_dtaCodAgrupMatr)
        P_dtaPesFisCadastro = CR77Lib.oModObj.CR_fGetCadNorRed(P_dtaTipoPessoa)
    End Sub

    Private Sub cmdDesmarcaTodos_Click() Handles cmdDesmarcaTodos.Click
        Dim i As Short
        For i = 0 To List1.ListCount - 1
            List1.Selected(i) = False
        Next i
    End Sub

    Private Sub cmdDesmCrgTodos_Click() Handles cmdDesmCrgTodos.Click
        Dim i As Short
        For i = 0 To lstCargo.ListCount - 1
            lstCargo.Selected(i) = False
        Next i
    End Sub

    Private Sub cmdDesmLotacTodos_Click() Handles cmdDesmLotacTodos.Click
        Dim i As Short
        For i = 0 To lstLotac.ListCount - 1
            lstLotac.Selected(i) = False
        Next i
    End Sub

    ''' <summary>
    ''' Runs the collective selection: builds the filtered query, fills List1 with every match left
    ''' unselected, and switches the form to collective mode.
    ''' </summary>
    Private Sub cmdExecSelec_Click() Handles cmdExecSelec.Click
        Dim wSQL As String = ""
        Dim i As Short
        On Error GoTo TrataErro
        ' The admission-date filter is optional; the date is checked only when something was
        ' typed.
        If txeDataAdmissao.Text <> "" Then
            If Not VBLibrary.VB6Methods.IsDate6(txeDataAdmissao.FormattedText) Then
                CR77Lib.oErr.CR_Msg(22, 64, "Crítica")
                txeDataAdmissao.SetFocus()
                Exit Sub
            End If
        End If
        'seleciona o(s) cargo(s)
        fSelCargo()
        'seleciona a(s) lotação(ões)
        fSelLotacao()
        ' Joins the three tables on the person code and always restricts to the logged-in company,
        ' the chosen branch and the matrícula grouping of the chosen person type.
        wSQL = "SELECT MATRICULA_EXTERNA.* FROM MATRICULA_EXTERNA, PESSOA_FUNC, PESSOA_FIS_FUNC "
        wSQL = wSQL & " WHERE mtecodPessoa = pfuCodPessoa"
        wSQL = wSQL & " AND mtecodPessoa = pffCodPessoa"
        wSQL = wSQL & " AND mteCodEmpresa='" & Replace(CR77LibLogin.HSIS.CodEmpresa, "'", "''") & "'"
        wSQL = wSQL & " AND mteNroFilial=" & P_dtaNroFilial
        wSQL = wSQL & " AND mteCodAgrupMatr='" & Replace(P_dtaCodAgrupMatr, "'", "''") & "'"
        If Trim(txTpContr.Text) <> "" Then
            wSQL = wSQL & " AND pfuTipoContrato = '" & Replace(txTpContr.Text, "'", "''") & "'"
        End If
        If Trim(txCodGPS.Text) <> "" Then
            ' Val reads only the leading number, so "12a" filters on 12 and non-numeric text
            ' filters on 0.
            wSQL = wSQL & " AND pfuCodGrps = " & CLng(Val(txCodGPS.Text))
        End If
        If txeDataAdmissao.Text <> "" Then
            wSQL = wSQL & " AND pfuDtInicioContrato "
            ' ListIndex 0 to 5 follow the order in which Form_Load adds the entries to cbCond:
            ' equal, greater, less, greater-or-equal, less-or-equal, different.
            Select Case cbCond.ListIndex
                Case 0 : wSQL = wSQL & " = "
                Case 1 : wSQL = wSQL & " > "
                Case 2 : wSQL = wSQL & " < "
                Case 3 : wSQL = wSQL & " >= "
                Case 4 : wSQL = wSQL & " <= "
                Case 5 : wSQL = wSQL & " <> "
            End Select
            ' The date literal is formatted according to BDClasse.
            wSQL = wSQL & CR77Lib.oLib.CR_FormatData(txeDataAdmissao.FormattedText, CR77LibLogin.HSIS.BDClasse)
        End If
        ' The IN filter is added only when some but not all lotações are selected. With 3 of 10
        ' selected, UBound is 3 and the clause is IN ('A','B','C'); with 0 or all 10 selected, no
        ' lotação restriction applies.
        If VBLibrary.VB6ArrayMethods.UBound6(vLotacao, 1) > 0 And VBLibrary.VB6ArrayMethods.UBound6(vLotacao, 1) < lstLotac.ListCount Then
            For i = 1 To VBLibrary.VB6ArrayMethods.UBound6(vLotacao, 1)
                If i = 1 Then
                    wSQL = wSQL & " AND PESSOA_FUNC.pfuCodLotacao In ('" & Replace(vLotacao(i), "'", "''") & "'"
                Else
                    wSQL = wSQL & ",'" & Replace(vLotacao(i), "'", "''") & "'"
                End If
            Next i
            wSQL = wSQL & ")"
        End If
        ' Same rule for cargos, but the quotes are placed differently: an opening quote with the
        ' first code, "','" between codes and "')" after the loop, giving IN ('C1','C2').
        If VBLibrary.VB6ArrayMethods.UBound6(vCargo, 1) > 0 And VBLibrary.VB6ArrayMethods.UBound6(vCargo, 1) < lstCargo.ListCount Then
            For i = 1 To VBLibrary.VB6ArrayMethods.UBound6(vCargo, 1)
                If i = 1 Then
                    wSQL = wSQL & " AND PESSOA_FIS_FUNC.pffCodCargo In ('" & Replace(vCargo(i), "'", "''")
                Else
                    wSQL = wSQL & "','" & Replace(vCargo(i), "'", "''")
                End If
            Next i
            wSQL = wSQL & "')"
        End If
        'valida a situação na matricula externa
        wSQL = wSQL & " AND mteCandidato=0"
        ' Option 0 sorts by full name; otherwise the list is sorted by external matrícula.
        If opOrdem(0).Value = True Then
            wSQL = wSQL & " ORDER BY mteNomeExtenso ASC"
        Else
            wSQL = wSQL & " ORDER BY mteNroMatrExterno ASC"
        End If
        dset = CR77LibLogin.HSIS.BDConexao.Execute(wSQL, , 0)
        ' With no matches, the old list is cleared as well, so nothing remains to process.
        If dset.EOF Then
            CR77Lib.oErr.CR_Msg(289, 16, "Crítica")
            List1.Clear()
            dset.Close()
            Exit Sub
        Else
            List1.Clear()
            While dset.EOF = False
                ' Situation codes 4 to 11 get the labels shown; any other value is shown as
                ' "(Ativo)". cmdPrograma_Click reads the matrícula and name back from this
                ' "matrícula - name  -  (label)" text.
                Select Case Trim(dset.Fields.Item("mteUltSituacao").Value)
                    Case "4" : List1.AddItem(dset.Fields.Item("mteNroMatrExterno").Value & " - " & dset.Fields.Item("mteNomeExtenso").Value & "  -  " & "(Serv.Militar)")
                    Case "5" : List1.AddItem(dset.Fields.Item("mteNroMatrExterno").Value & " - " & dset.Fields.Item("mteNomeExtenso").Value & "  -  " & "(Aux.Doença)")
                    Case "6" : List1.AddItem(dset.Fields.Item("mteNroMatrExterno").Value & " - " & dset.Fields.Item("mteNomeExtenso").Value & "  -  " & "(Acid.Trabalho)")
                    Case "7" : List1.AddItem(dset.Fields.Item("mteNroMatrExterno").Value & " - " & dset.Fields.Item("mteNomeExtenso").Value & "  -  " & "(Aux.Maternidade)")
                    Case "8" : List1.AddItem(dset.Fields.Item("mteNroMatrExterno").Value & " - " & dset.Fields.Item("mteNomeExtenso").Value & "  -  " & "(Lic.s/Remun.)")
                    Case "9" : List1.AddItem(dset.Fields.Item("mteNroMatrExterno").Value & " - " & dset.Fields.Item("mteNomeExtenso").Value & "  -  " & "(Lic.c/Remun.)")
                    Case "10" : List1.AddItem(dset.Fields.Item("mteNroMatrExterno").Value & " - " & dset.Fields.Item("mteNomeExtenso").Value & "  -  " & "(Atest.Médico Doença)")
                    Case "11" : List1.AddItem(dset.Fields.Item("mteNroMatrExterno").Value & " - " & dset.Fields.Item("mteNomeExtenso").Value & "  -  " & "(Atest.Méd. Ac.Trab.)")
                    Case Else : List1.AddItem(dset.Fields.Item("mteNroMatrExterno").Value & " - " & dset.Fields.Item("mteNomeExtenso").Value & "  -  " & "(Ativo)")
                End Select
                ' ItemData keeps the person code, which cmdPrograma_Click reads back into
                ' P_dtaCodPessoa.
                List1.ItemData(List1.NewIndex) = dset.Fields.Item("mteCodPessoa").Value
                List1.Selected(List1.NewIndex) = False
                dset.MoveNext()
            End While
        End If
        dset.Close()
        'tipo de transferencia coletiva
        iTipoTransferencia = 1
        lblTipoTransferencia.Caption = "Alteração Coletiva"
        Exit Sub
TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString, 0, "Executa Seleção Coletiva")
        ' The recordset is closed here only if it is still open, since the error may come before
        ' or after the Close calls above.
        If Not dset Is Nothing AndAlso (dset.State And ADODB.ObjectStateEnum.adStateOpen) <> 0 Then dset.Close()
    End Sub

    ''' <summary>
    ''' Clears every filter and resets the individual selector, but List1 keeps its contents.
    ''' </summary>
    Private Sub cmdInicialFiltros_Click() Handles cmdInicialFiltros.Click
        Dim i As Short
        txeDataAdmissao.Text = ""
        txTpContr.Text = ""
        txCodGPS.Text = ""
        lblGPS.Caption = ""
        For i = 0 To lstLotac.ListCount - 1
            lstLotac.Selected(i) = False
        Next i
        For i = 0 To lstCargo.ListCount - 1
            lstCargo.Selected(i) = False
        Next i
        CRMATR1.CR_Reset()
    End Sub

    Private Sub cmdOK_Click()
        VBLibrary.VB6Methods.Unload6(Me)
    End Sub

    ''' <summary>
    ''' Sets up the PL1 picklist for the button pressed. Index is passed as Indice, so PL1_Change
    ''' knows which field gets the result: 0 for contract types, 15 for the company's GRPS codes
    ''' that are enabled or have a null flag.
    ''' </summary>
    Private Sub cmdPList_Click(ByRef Index As Short)
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
        PL1.DBClasse = CR77LibLogin.HSIS.BDClasse
        PL1.DBConexao = CR77LibLogin.HSIS.BDConexao
        PL1.Tipo = CRPLst80.crEnumTipoPickList.crPickListAmbos
        PL1.Indice = Index
        Select Case Index
            Case 0 : PL1.Sql = "TIPCONTR" : PL1.Titulo = "Tipos de Contrato"
            Case 15
                PL1.Tipo = CRPLst80.crEnumTipoPickList.crPickListCodigo
                PL1.Titulo = "Cód. GRPS"
                PL1.Campo1 = "grpCodGRPS"
                PL1.Campo2 = "grpDenominacao"
                PL1.Sql = "GPRS WHERE grpCodEmpresa='" & Replace(CR77LibLogin.HSIS.CodEmpresa, "'", "''") & "' AND (grpHabilitado = 0 OR grpHabilitado Is Null)"
                PL1.SqlOrdCod = "ORDER BY grpCodGRPS ASC"
                PL1.SqlOrdAlfa = "ORDER BY grpDenominacao ASC"
        End Select
        PL1.Ativa()
    End Sub

    ''' <summary>
    ''' Applies the new admission date to each selected List1 entry and logs failures. The progress
    ''' step V is 100 divided by the number of list items; with 4 items, each one adds 25.
    ''' </summary>
    Private Sub cmdPrograma_Click() Handles cmdPrograma.Click
        Dim iArq As Short
        Dim pasta As New Stack(Of Integer)
        Dim sArquivo As String = ""
        Dim y As Integer
        Dim Buffer As String = ""
        Dim iI, iA As Short
        Dim V As Single
        Dim iErro As Short = 0
        Dim I As Integer
        Dim pos As Integer
        Dim Cancela As Short
        On Error GoTo trataerro
        'validação campos informados
        If Not VBLibrary.VB6Methods.IsDate6(txeDtAdmissao.FormattedText) Then
            CR77Lib.oErr.CR_Msg(22, 64, "Crítica")
            txeDtAdmissao.SetFocus()
            Exit Sub
        End If
        'verifica a existencia de colaboradores
        If List1.ListCount = 0 Then
            VBLibrary.VB6Methods.MsgBox6("Nenhum Colaborador foi selecionado!", MsgBoxStyle.Critical, "Crítica")
            Exit Sub
        End If
        V = 100 / List1.ListCount
        pos = 0
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
        'abertura do log
        ArqMsg = -1
        ' The log goes to the temp directory as DTA plus the station number padded to five digits,
        ' so station 7 writes DTA00007.LOG.
        ArqMsg = VBLibrary.VB6FileMethods.FreeFile6(0)
        sArquivo = CR77LibLogin.HSIS.DiretorioTemp & "DTA" & VBLibrary.VB6Methods.Format6(CR77LibLogin.HSIS.NroEstacao, "0000#", 0, 0) & ".LOG"
        VBLibrary.VB6FileMethods.FileOpen6(CInt(ArqMsg), sArquivo, OpenMode.Output, , , -1)
        VBLibrary.VB6FileMethods.FilePrintLine6(CInt(ArqMsg), "Ocorrências Ajustes Data de Admissão")
        VBLibrary.VB6FileMethods.FilePrintLine6(CInt(ArqMsg), "*--------------------------------------------")
        FlagErro = False
        Cancela = CR77LibView.CR_fSetProgresso("Ajustes Data de Admissão...", 2, "Inicializando...", "", 0)
        I = 0
        ' The loop goes over every item but processes only selected ones. Example: for "123 - JOAO
        ' -  (Ativo)" the first hyphen is at 5, so the matrícula is 123; the second is at 13, so
        ' the name is the trimmed 6 characters from position 6, "JOAO". A name that contains a
        ' hyphen is cut at that hyphen.
        For y = 1 To List1.ListCount
            If List1.Selected(y - 1) = True Then
                I = I + 1
                Buffer = List1.List(y - 1)
                iI = InStr(Buffer, "-")
                P_dtaMatricula = Val(Trim(Strings.Left(Buffer, iI - 1)))
                iA = InStr(iI + 1, Buffer, "-")
                P_dtaNomePessoa = Trim(Mid(Buffer, iI + 1, iA - 1 - (iI + 1)))
                P_dtaCodPessoa = List1.ItemData(y - 1)
                ' A return of 1 happens only in individual mode after a failure and ends the loop;
                ' a collective-mode failure returns 0 and the loop goes on.
                If ProcessaAjusteAdmissao(iErro) = 1 Then
                    GoTo Sair
                End If
            End If
            ' pos counts unselected items too, so the progress bar reaches 100 after the last item
            ' either way.
            pos = pos + 1 'percentual
            Cancela = CR77LibView.CR_fSetProgresso("Ajustes Data de Admissão...", 1, "Processando...", "", pos * V)
        Next y
        If I = 0 Then
            VBLibrary.VB6Methods.MsgBox6("Nenhum Colaborador foi selecionado!", MsgBoxStyle.Critical, "Crítica")
        End If
Sair:
        CR77Lib.CR_sResetProgresso()
        VBLibrary.VB6FileMethods.FileClose6(iArq)
        ' The -1 value set before FreeFile6 lets this line tell whether the log was ever opened.
        If ArqMsg <> -1 Then VBLibrary.VB6FileMethods.FileClose6(ArqMsg)
        'gera resumo
        If FlagErro = True And iTipoTransferencia = 1 Then
            A_iTipoResumo = 2
            A_sTitResumo = "Resumo Processo Ajustes Data de Admissão"
            My.Forms.f76Resumo.Show(1, Nothing)
        End If
        List1.Clear()
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        ' iErro is -1 while ProcessaAjusteAdmissao has begun a transaction and not ended it.
        If iErro <> 0 Then
            If CR77LibLogin.HSIS.BDClasse <> 2 Then
                CR77LibLogin.HSIS.BDConexao.RollbackTrans()
            End If
        End If
        Exit Sub
' An error raised inside ProcessaAjusteAdmissao comes here while its transaction is still open. It
' is rolled back here, and iErro is cleared so the code at Sair does not roll back a second time.
trataerro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString, 0, "Ajustes Data de Admissão")
        If iErro <> 0 Then
            If CR77LibLogin.HSIS.BDClasse <> 2 Then
                CR77LibLogin.HSIS.BDConexao.RollbackTrans()
            End If
            iErro = 0
        End If
        Resume Sair
    End Sub

    ''' <summary>
    ''' Updates one employee in order: PESSOA_FUNC, lotação history, GFIP history, salary history.
    ''' The first failing step rolls back and either logs and returns 0 (collective mode) or shows a
    ''' message and returns 1 (individual mode). tr is -1 while a transaction is open and 0 after
    ''' commit or rollback.
    ''' </summary>
    Public Function ProcessaAjusteAdmissao(ByRef tr As Short) As Short
        ' When BDClasse is 2 no transaction is started, so a later failure leaves earlier steps
        ' written and tr stays -1.
        If CR77LibLogin.HSIS.BDClasse <> 2 Then CR77LibLogin.HSIS.BDConexao.BeginTrans()
        tr = -1
        'Pessoa_Func
        With oPesPFU
            .CodPessoa = P_dtaCodPessoa
            .DataAdmissao = txeDtAdmissao.FormattedText
            .AjustaDtAdmissao()
            ' A non-zero Retorno from AjustaDtAdmissao means PESSOA_FUNC was not changed for this
            ' person.
            If .Retorno <> 0 Then
                If CR77LibLogin.HSIS.BDClasse <> 2 Then
                    CR77LibLogin.HSIS.BDConexao.RollbackTrans()
                    tr = 0
                End If
                'se individual, pára processo
                If iTipoTransferencia = 2 Then
                    VBLibrary.VB6Methods.MsgBox6("Alteração PESSOA_FUNC!", MsgBoxStyle.Critical, "")
                    Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
                    Return 1
                Else
                    sMens = "Alteração PESSOA_FUNC!"
                    sMens = sMens & "(" & P_dtaMatricula & " - " & P_dtaNomePessoa & ")"
                    FlagErro = True
                    VBLibrary.VB6FileMethods.FilePrintLine6(ArqMsg, sMens)
                    Return 0
                End If
            End If
        End With
        'Hist_Lotacao
        With oHstLot
            .CodPessoa = P_dtaCodPessoa
            .TotalSet = True
            .OrdemSet = 9
            ' The set is built for this person with TotalSet and OrdemSet 9. If it finds a record,
            ' that record is deleted and saved again with the new entry date; if not, this step is
            ' skipped without error.
            .MontaSet()
            If .Retorno = 0 Then
                .Exclui()
                .DataEntrada = txeDtAdmissao.FormattedText
                .Salva(1)
                If .Retorno <> 0 Then
                    If CR77LibLogin.HSIS.BDClasse <> 2 Then
                        CR77LibLogin.HSIS.BDConexao.RollbackTrans()
                        tr = 0
                    End If
                    'se individual, pára processo 
                    If iTipoTransferencia = 2 Then
                        VBLibrary.VB6Methods.MsgBox6("Histórico de Lotação já Existente!", MsgBoxStyle.Critical, "")
                        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
                        Return 1
                    Else
                        sMens = "Histórico de Lotação já Existente!"
                        sMens = sMens & "(" & P_dtaMatricula & " - " & P_dtaNomePessoa & ")"
                        FlagErro = True
                        VBLibrary.VB6FileMethods.FilePrintLine6(ArqMsg, sMens)
                        Return 0
                    End If
                End If
            End If
        End With
        'Hist_GFIP
        With oHstGfip
            .CodPessoa = P_dtaCodPessoa
            .TotalSet = True
            .OrdemSet = 9
            .MontaSet()
            If .Retorno = 0 Then
                .Exclui()
                .DataCodigo = txeDtAdmissao.FormattedText
                ' BuscaChave runs after the new date is set and before Salva, so the save uses the
                ' key found for that date.
                .BuscaChave()
                .Salva(1)
                If .Retorno <> 0 Then
                    If CR77LibLogin.HSIS.BDClasse <> 2 Then
                        CR77LibLogin.HSIS.BDConexao.RollbackTrans()
                        tr = 0
                    End If
                    'se individual, pára processo 
                    If iTipoTransferencia = 2 Then
                        VBLibrary.VB6Methods.MsgBox6("Histórico de Cod. GFIP já Existente!", MsgBoxStyle.Critical, "")
                        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
                        Return 1
                    Else
                        sMens = "Histórico de Cod. GFIP já Existente!"
                        sMens = sMens & "(" & P_dtaMatricula & " - " & P_dtaNomePessoa & ")"
                        FlagErro = True
                        VBLibrary.VB6FileMethods.FilePrintLine6(ArqMsg, sMens)
                        Return 0
                    End If
                End If
            End If
        End With
        'Hist_Salarial
        With oHistSal
            .CR_aCodPessoa = P_dtaCodPessoa
            .CR_MontaSet()
            If .CR_oRetorno = 0 Then
                ' Reads forward until CR_oRetorno is non-zero; the delete and save that follow act
                ' on whatever the object holds when the reading stops.
                While .CR_oRetorno = 0
                    .CR_LeProximo()
                End While
                .CR_Exclui()
                .CR_aDataAlteracao = txeDtAdmissao.FormattedText
                .CR_Salva()
                If .CR_oRetorno <> 0 Then
                    If CR77LibLogin.HSIS.BDClasse <> 2 Then
                        CR77LibLogin.HSIS.BDConexao.RollbackTrans()
                        tr = 0
                    End If
                    'se individual, pára processo 
                    If iTipoTransferencia = 2 Then
                        VBLibrary.VB6Methods.MsgBox6("Histórico Salarial já Existente!", MsgBoxStyle.Critical, "")
                        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
                        Return 1
                    Else
                        sMens = "Histórico Salarial já Existente!"
                        sMens = sMens & "(" & P_dtaMatricula & " - " & P_dtaNomePessoa & ")"
                        FlagErro = True
                        VBLibrary.VB6FileMethods.FilePrintLine6(ArqMsg, sMens)
                        Return 0
                    End If
                End If
            End If
        End With
        ' Reached only when every step succeeded; it commits and writes an audit entry naming the
        ' matrícula.
        If CR77LibLogin.HSIS.BDClasse <> 2 Then CR77LibLogin.HSIS.BDConexao.CommitTrans()
        tr = 0
        CR77Lib.oAudit.CR_Registra("Alteração Data de Admissão/Matr:" & P_dtaMatricula)
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Return 0
    End Function

    ''' <summary>
    ''' Hiding the list while every item is selected avoids a redraw for each item.
    ''' </summary>
    Private Sub cmdSelCrgTodos_Click() Handles cmdSelCrgTodos.Click
        Dim i As Short
        lstCargo.Visible = False
        For i = 0 To lstCargo.ListCount - 1
            lstCargo.Selected(i) = True
        Next i
        lstCargo.Visible = True
    End Sub
    Private Sub cmdSelLotacTodos_Click() Handles cmdSelLotacTodos.Click 'Seleciona todos os itens da lista de Lotação.
        Dim i As Short
        lstLotac.Visible = False
        For i = 0 To lstLotac.ListCount - 1
            lstLotac.Selected(i) = True
        Next i
        lstLotac.Visible = True
    End Sub
    Private Sub cmdSelTodos_Click() Handles cmdSelTodos.Click
        Dim i As Short
        For i = 0 To List1.ListCount - 1
            List1.Selected(i) = True
        Next i
    End Sub

    ''' <summary>
    ''' Errors raised by the matrícula selector are shown through the shared error routine.
    ''' </summary>
    Private Sub CRMATR1_Erro(ByVal CodErro As Integer, ByVal Descricao As String, ByVal Onde As String, ByVal Tipo As Short) Handles CRMATR1.Erro
        Dim opcao As Short
        opcao = CR77Lib.oErr.CR_ExibeErros(CodErro, Descricao, 16, Onde, Tipo)
    End Sub

    ''' <summary>
    ''' Individual selection: a successful pick fills the P_dta* values from the selector, replaces
    ''' List1 with that one employee, already selected, and switches to individual mode, so a
    ''' failure stops with a message.
    ''' </summary>
    Private Sub CRMATR1_Resposta(ByVal Status As Boolean) Handles CRMATR1.Resposta
        ' Pending UI events are processed before the list is rebuilt.
        VBLibrary.VB6Methods.DoEvents6()
        If Status Then
            P_dtaCodPessoa = CRMATR1.CR_oCodPessoa
            P_dtaMatricula = CRMATR1.CR_oMatricula
            P_dtaNomePessoa = CRMATR1.CR_oNomePessoa
            P_dtaNroFilial = CRMATR1.CR_oNroFilial
            P_dtaCodAgrupMatr = CRMATR1.CR_oCodAgrupMatr
            P_dtaTipoPessoa = CRMATR1.CR_oTpPessoaCodigo
            P_dtaPesFisJur = CRMATR1.CR_oTpPessoaFisica
            P_dtaPesFisCadastro = CRMATR1.CR_oTpPessoaCadastro
            ' When CR_oTpPessoaFisica is 2, the registration kind is forced to 2 as well.
            If P_dtaPesFisJur = 2 Then
                P_dtaPesFisCadastro = 2
            End If
            List1.Clear()
            Select Case Trim(CRMATR1.CR_oUltimaSituacao)
                Case "4" : List1.AddItem((P_dtaMatricula & " - " & P_dtaNomePessoa & "  -  " & "(Serv.Militar)"))
                Case "5" : List1.AddItem((P_dtaMatricula & " - " & P_dtaNomePessoa & "  -  " & "(Aux.Doença)"))
                Case "6" : List1.AddItem((P_dtaMatricula & " - " & P_dtaNomePessoa & "  -  " & "(Acid.Trabalho)"))
                Case "7" : List1.AddItem((P_dtaMatricula & " - " & P_dtaNomePessoa & "  -  " & "(Aux.Maternidade)"))
                Case "8" : List1.AddItem((P_dtaMatricula & " - " & P_dtaNomePessoa & "  -  " & "(Lic.s/Remun.)"))
                Case "9" : List1.AddItem((P_dtaMatricula & " - " & P_dtaNomePessoa & "  -  " & "(Lic.c/Remun.)"))
                Case "10" : List1.AddItem((P_dtaMatricula & " - " & P_dtaNomePessoa & "  -  " & "(Atest.Médico Doença)"))
                Case "11" : List1.AddItem((P_dtaMatricula & " - " & P_dtaNomePessoa & "  -  " & "(Atest.Méd. Ac.Trab.)"))
                Case Else : List1.AddItem((P_dtaMatricula & " - " & P_dtaNomePessoa & "  -  " & "(Ativo)"))
            End Select
            List1.ItemData(List1.NewIndex) = P_dtaCodPessoa
            List1.Selected(List1.NewIndex) = True
            iTipoTransferencia = 2
            lblTipoTransferencia.Caption = "Alteração Individual"
        Else
            List1.Clear()
            ' A failed pick leaves no employee and sets the person code and matrícula to -1.
            P_dtaCodPessoa = -1
            P_dtaMatricula = -1
        End If
    End Sub

    Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado
        On Error GoTo TrataErro
        ' Only the "SAI" key is handled; any other button just restores the cursor.
        Select Case Button.Key
            Case "SAI"
                VBLibrary.VB6Methods.Unload6(Me)
                Exit Sub
        End Select
Sair:
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Exit Sub
TrataErro:
        Dim opcao As Short
        opcao = CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Operação", 0)
        Resume Sair
    End Sub

    ''' <summary>
    ''' Sets up the form: registers an active process (Form_Unload undoes it), connects the data
    ''' objects, fills the combos and lists, and starts the selector. If setup fails, the selection
    ''' and processing buttons are disabled.
    ''' </summary>
    Private Sub Form_Load() Handles MyBase.Load
        CR77Lib.setaHelpContextID(Me)
        On Error GoTo TrataErro
        CR77Lib.I_ProcGeracaoAtivo = CR77Lib.I_ProcGeracaoAtivo + 1
        Me.Icon = CR77LibView.FMDI.Icon
        Me.Left = 45
        Me.Top = 45
        'tool bar
        CRTBAR1.CR_MostraTitulo(CR77LibLogin.HSIS.MostraTituloTBar)
        CRTBAR1.CR_SetBarra("0000000")
        'obj
        oPesPFU.BD = CR77LibLogin.HSIS.BDConexao
        oPesPFU.TipoBanco = CR77LibLogin.HSIS.BDClasse
        oHstLot.BD = CR77LibLogin.HSIS.BDConexao
        oHstLot.TipoBanco = CR77LibLogin.HSIS.BDClasse
        oHstGfip.BD = CR77LibLogin.HSIS.BDConexao
        oHstGfip.TipoBanco = CR77LibLogin.HSIS.BDClasse
        With oHistSal
            .CR_iBDClasse = CR77LibLogin.HSIS.BDClasse
            .CR_iBDConexao = CR77LibLogin.HSIS.BDConexao
            If .CR_Inicializa() = False Then GoTo Inicializacao
        End With
        lblGPS.Caption = ""
        iTipoTransferencia = 1
        CR77Lib.oModObj.CR_sCarregaFiliais(cbFilial, 2)
        CR77Lib.oModObj.CR_sCarregaTpPess(cbTpPes, 4)
        sListaLotacao()
        sListaCargo()
        ' The order of these entries sets the operator that cmdExecSelec_Click uses for each
        ' ListIndex.
        cbCond.AddItem("Igual a")
        cbCond.AddItem("Maior que")
        cbCond.AddItem("Menor que")
        cbCond.AddItem("Maior ou igual a")
        cbCond.AddItem("Menor ou igual a")
        cbCond.AddItem("Diferente de")
        'seleciona a condição como sendo "="
        cbCond.ListIndex = 0
        ' Inicializa propriedades do CRMATR1
        With CRLibMatric.MATRIC
            .Cadastro = CRSelMat80.crEnumTipoCadastro.crEmpresa
            .Pessoa = CRSelMat80.crEnumTipoPessoa.crFuncionario
            .Situacao = CRSelMat80.crEnumUltimaSituacao.crAmbas
            .PermiteSelecao = True
        End With
        If Not CRLibMatric.CR_fStartMATRIC(CRMATR1) Then
            GoTo Inicializacao
        End If
        Exit Sub
' After an error is reported, control falls through to Inicializacao, so errors also disable the
' buttons.
TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString, 0, "Ajuste Data de Admissão")
Inicializacao:
        cmdExecSelec.Enabled = False
        cmdPrograma.Enabled = False
    End Sub

    Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
        ' Errors are ignored so the decrement that pairs with Form_Load always runs.
        On Error Resume Next
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
        oHistSal = Nothing
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        CR77Lib.I_ProcGeracaoAtivo = CR77Lib.I_ProcGeracaoAtivo - 1
    End Sub

    ''' <summary>
    ''' Changing the sort order runs the collective selection again, which replaces List1 and
    ''' switches to collective mode, even after an individual pick.
    ''' </summary>
    Private Sub opOrdem_Click(ByRef Index As Short)
        cmdExecSelec_Click()
    End Sub

    ''' <summary>
    ''' A cancelled picklist (Status False) still copies Retorno1 into the contract-type field, but
    ''' clears the GRPS code and its label. A confirmed pick fills the code and, for GRPS, the name
    ''' label too.
    ''' </summary>
    Private Sub PL1_Change(ByVal Indice As Short, ByVal Status As Boolean) Handles PL1.Change
        Dim i As Short
        If Not Status Then
            i = Indice
            Select Case i
                Case 0 : Me.txTpContr.Text = PL1.Retorno1
                Case 15 : txCodGPS.Text = "" : Me.lblGPS.Caption = ""
            End Select
            Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
            Exit Sub
        Else
            i = Indice
            Select Case i
                Case 0 : Me.txTpContr.Text = PL1.Retorno1
                Case 15 : txCodGPS.Text = PL1.Retorno1 : Me.lblGPS.Caption = PL1.Retorno2
            End Select
            Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        End If
    End Sub

    ''' <summary>
    ''' Picklist errors are reported and the hourglass set in cmdPList_Click is turned back to the
    ''' default cursor.
    ''' </summary>
    Private Sub PL1_TrapError(ByVal Tipo As Short, ByVal CodErro As Integer, ByVal Descricao As String, ByVal OndeOcorreu As String) Handles PL1.TrapError
        CR77Lib.oErr.CR_TrataErros(CodErro, Descricao, 16, "Picklist")
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
    End Sub

End Class
