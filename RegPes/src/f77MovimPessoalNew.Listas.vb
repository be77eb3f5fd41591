' Fills the form's checked list boxes with filter choices read from the database: companies,
' branches, lotações, GPRS groups, person types, cargos, afastamento types, HSTSALAR subjects,
' movement kinds and teams. sCarregaDados takes a list index and builds a query from the user's
' level and restriction type, from whether tab 0 is visible, and from the companies checked in
' list 0. It runs the query on HSIS.BDConexao and writes "code - description" lines into that
' list, sometimes keeping a numeric code in ItemData. Lists 1, 2, 3 and 5 read the checks in list
' 0, so list 0 must be loaded and checked before those lists are reloaded. sMarcaDesmarcaTodos and
' the opQbrLT handlers adjust lists and break options; the constructor creates Report1 before
' building the control arrays.
Partial Friend Class f77MovimPessoalNew
	Inherits VBLibrary.VB6Form

#Region "Bloco de Procedimentos do Form"
	''' <summary>
	''' Any error jumps to L1; every path that reaches L0 closes the recordset and restores the
	''' cursor. An index with no Case (6, 7 or 8) changes nothing but still passes through L0.
	''' </summary>
	Private Sub sCarregaDados(ByRef pIndex As Short)
        '**************************************************************************************************************************
        'Objetivo....: Carregar os dados na interface de acordo com o indice enviado por parametro
        '
        '**************************************************************************************************************************

        On Error GoTo L1
        Dim i As Short
        Dim iRet As Short

        Dim sSQL As String
        Dim rs As ADODB.Recordset
        Dim sCodEmpresa As String
        Dim sCodLotacao As String
        Dim sCodEmp As String

        sCodEmpresa = ""
        sCodLotacao = ""
        sCodEmp = ""
        sSQL = ""

        ' The hourglass is reset to the default at L0, which both the normal path and the error
        ' handler's Resume L0 reach.
        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass

        Select Case pIndex
            Case 0
                ' Level 0 users, and users above level 0 whose restriction type is below 2, see
                ' every company through CRObsoletas; all other users get only their own company.
                If oModObj.CR_UsrNivel = 0 Or (oModObj.CR_UsrNivel > 0 And oModObj.CR_TipoRestricao < 2) Then
                    Call CRObsoletas.CR_sCarregaEmpresasLstBox(lstDados.Item(pIndex), HSIS.UsrNome, HSIS.UsrNivel, HSIS.CodEmpresa)
                Else
                    ' The single company is checked at once, so the lists that filter by list 0
                    ' pick it up.
                    lstDados.Item(pIndex).AddItem(HSIS.CodEmpresa & " - " & oModObj.CR_fBuscaEmpNome((HSIS.CodEmpresa)))
                    lstDados.Item(pIndex).Selected(0) = True
                End If

            Case 1

                If oModObj.CR_UsrNivel = 0 Or (oModObj.CR_UsrNivel > 0 And oModObj.CR_TipoRestricao < 2) Then
                    sSQL = "SELECT filCodEmpresa, filNroFilial, filNomeFilial FROM FILIAL"
                    ' A branch counts as enabled when filHabilitado is 0 or Null.
                    sSQL = sSQL & " WHERE (filHabilitado = " & "0" & " OR filHabilitado Is Null) "
                    ' With tab 0 hidden the company list is not available, so the user's company
                    ' is the filter. If the tab is visible and no company is checked, no company
                    ' filter is added and every enabled branch is listed.
                    If SSTab1.TabVisible(0) = False Then
                        'FILTRAR PELA EMPRESA DO USUARIO
                        sSQL = sSQL & " AND filCodEmpresa ='" & Replace(HSIS.CodEmpresa, "'", "''") & "'"
                    ElseIf (lstDados.Item(0).SelCount > 0) Then
                        sSQL = sSQL & " AND "
                        sSQL = sSQL & " filCodEmpresa IN ("
                        For i = 0 To lstDados.Item(0).ListCount - 1
                            If lstDados.Item(0).Selected(i) Then
                                ' The company code is the text before the first hyphen, trimmed,
                                ' with quotes doubled. For example "001 - Matriz" gives "'001',".
                                sCodEmp = sCodEmp & "'" & Replace(Trim(Mid(lstDados.Item(0).List(i), 1, InStr(1, lstDados.Item(0).List(i), "-") - 1)), "'", "''") & "',"
                            End If
                        Next i
                        ' Removes the trailing comma. SelCount > 0 guarantees at least one code,
                        ' so the string is never empty here.
                        sCodEmp = Strings.Left(sCodEmp, VBLibrary.VB6Methods.Len6(sCodEmp) - 1)
                        sSQL = sSQL & sCodEmp
                        sSQL = sSQL & ")"
                    End If
                Else
                    ' Restricted users see only branches of their own company that are linked to
                    ' one of their profiles. DISTINCT removes a branch granted by more than one
                    ' profile.
                    sSQL = "SELECT DISTINCT filCodEmpresa, filNroFilial, filNomeFilial "
                    sSQL = sSQL & " FROM SIS_PERFIL_FILIAL, FILIAL"
                    sSQL = sSQL & " WHERE CodEmpresa = filCodEmpresa"
                    sSQL = sSQL & " AND NroFilial = filNroFilial"

                    sSQL = sSQL & " AND filCodEmpresa ='" & Replace(HSIS.CodEmpresa, "'", "''") & "'"

                    sSQL = sSQL & " AND (filHabilitado = " & "0" & " OR filHabilitado Is Null) "
                    sSQL = sSQL & " AND CodPerfil IN"
                    sSQL = sSQL & " (SELECT CodPerfil FROM SIS_USUARIO_PERFIL"
                    ' The user name is upper-cased before it is compared with CodUsuario.
                    sSQL = sSQL & " WHERE CodUsuario = '" & Replace(UCase(oModObj.CR_UsrNome), "'", "''") & "')"
                End If
                sSQL = sSQL & " ORDER BY "
                sSQL = sSQL & "filCodEmpresa ASC, filNroFilial ASC"
                rs = HSIS.BDConexao.Execute(sSQL)
                lstDados.Item(pIndex).Clear()
                Do While Not rs.EOF
                    ' The branch number is passed through oLib.CR_fAjustaDireita with width 4 for
                    ' display. ItemData keeps the raw number, so callers need not parse the text.
                    lstDados.Item(pIndex).AddItem(rs.Fields("filCodEmpresa").Value & " - " & oLib.CR_fAjustaDireita(CStr(rs.Fields("filNroFilial").Value), 4) & " - " & rs.Fields("filNomeFilial").Value)
                    lstDados.Item(pIndex).ItemData(lstDados.Item(pIndex).NewIndex) = rs.Fields("filNroFilial").Value
                    rs.MoveNext()
                Loop

            Case 2
                ' When P_EmpLotac is "000", lotações are read only under company code '000', and
                ' list 0 is ignored.
                If P_EmpLotac = "000" Then
                    sCodEmpresa = "'000'"
                ElseIf SSTab1.TabVisible(0) = False Then
                    sCodEmpresa = "'" & Replace(HSIS.CodEmpresa, "'", "''") & "'"
                ElseIf lstDados.Item(0).SelCount > 0 Then
                    For i = 0 To lstDados.Item(0).ListCount - 1
                        If lstDados.Item(0).Selected(i) Then
                            sCodEmpresa = sCodEmpresa & "'" & Replace(Trim(Mid(lstDados.Item(0).List(i), 1, InStr(1, lstDados.Item(0).List(i), "-") - 1)), "'", "''") & "',"
                        End If
                    Next i
                    sCodEmpresa = Strings.Left(sCodEmpresa, VBLibrary.VB6Methods.Len6(sCodEmpresa) - 1)
                    sSQL = sSQL & sCodEmpresa
                    sSQL = sSQL & ")"
                End If
                ' Falls back to the user's company, so the IN list below is never empty.
                If sCodEmpresa = "" Then
                    sCodEmpresa = "'" & Replace(HSIS.CodEmpresa, "'", "''") & "'"
                End If
                ' sSQL is reassigned here, so this query depends only on sCodEmpresa.
                sSQL = "SELECT lotCodLotacao, lotDenominacao"
                sSQL = sSQL & " FROM "
                sSQL = sSQL & "LOTACAO"
                sSQL = sSQL & " WHERE "
                sSQL = sSQL & "lotCodEmpresa IN (" & sCodEmpresa & ")"
                sSQL = sSQL & " ORDER BY "
                sSQL = sSQL & "lotCodEmpresa ASC, lotCodLotacao ASC"
                rs = HSIS.BDConexao.Execute(sSQL)
                lstDados.Item(pIndex).Clear()
                Do While Not rs.EOF
                    ' The code is padded with 17 spaces and cut to 17 characters, so descriptions
                    ' line up; "12" becomes "12" followed by 15 spaces. Substring cannot fail
                    ' because the padded text always has at least 17 characters. Longer codes are
                    ' cut, and no ItemData is set.
                    lstDados.Item(pIndex).AddItem(CStr(rs.Fields("lotCodlotacao").Value & Space(17)).Substring(0, 17) & " - " & rs.Fields("lotDenominacao").Value)
                    rs.MoveNext()
                Loop

            Case 3
                sSQL = "SELECT DISTINCT grpCodEmpresa, grpCodGRPS, grpDenominacao"
                sSQL = sSQL & " FROM "
                sSQL = sSQL & "GPRS"

                ' Unlike lotação and cargo, there is no fallback here. With tab 0 visible and no
                ' company checked, no WHERE is added and groups of all companies are listed.
                If SSTab1.TabVisible(0) = False Then
                    'FILTRAR PELA EMPRESA DO USUARIO
                    sSQL = sSQL & " WHERE "
                    sSQL = sSQL & "grpCodEmpresa ='" & Replace(HSIS.CodEmpresa, "'", "''") & "'"

                ElseIf (lstDados.Item(0).SelCount > 0) Then

                    sSQL = sSQL & " WHERE "
                    sSQL = sSQL & "grpCodEmpresa IN ("
                    For i = 0 To lstDados.Item(0).ListCount - 1
                        If lstDados.Item(0).Selected(i) Then
                            sCodEmpresa = sCodEmpresa & "'" & Replace(Trim(Mid(lstDados.Item(0).List(i), 1, InStr(1, lstDados.Item(0).List(i), "-") - 1)), "'", "''") & "',"
                        End If
                    Next i
                    sCodEmpresa = Strings.Left(sCodEmpresa, VBLibrary.VB6Methods.Len6(sCodEmpresa) - 1)
                    sSQL = sSQL & sCodEmpresa
                    sSQL = sSQL & ")"
                End If
                sSQL = sSQL & " ORDER BY "
                sSQL = sSQL & "grpCodEmpresa ASC, grpCodGRPS ASC"
                rs = HSIS.BDConexao.Execute(sSQL)
                lstDados.Item(pIndex).Clear()
                Do While Not rs.EOF
                    lstDados.Item(pIndex).AddItem(rs.Fields("grpCodEmpresa").Value & " - " & oLib.CR_fAjustaDireita(CStr(rs.Fields("grpCodGRPS").Value), 4) & " - " & rs.Fields("grpDenominacao").Value)
                    ' ItemData keeps the GRPS code for callers that need it without parsing.
                    lstDados.Item(pIndex).ItemData(lstDados.Item(pIndex).NewIndex) = rs.Fields("grpCodGRPS").Value
                    rs.MoveNext()
                Loop

            Case 4
                sSQL = "SELECT tppCodTipoPessoa, tppDenominacao"
                sSQL = sSQL & " FROM "
                sSQL = sSQL & "TIPO_PESSOA"
                sSQL = sSQL & " ORDER BY "
                sSQL = sSQL & "tppCodTipoPessoa ASC"
                rs = HSIS.BDConexao.Execute(sSQL)
                lstDados.Item(pIndex).Clear()
                Do While Not rs.EOF
                    lstDados.Item(pIndex).AddItem(rs.Fields("tppCodTipoPessoa").Value & " - " & rs.Fields("tppDenominacao").Value)
                    rs.MoveNext()
                Loop

            Case 5
                ' Same company choice as lotação, but driven by P_EmpCargo, and the code column is
                ' 8 characters wide.
                If P_EmpCargo = "000" Then
                    sCodEmpresa = "'000'"
                ElseIf SSTab1.TabVisible(0) = False Then
                    sCodEmpresa = "'" & Replace(HSIS.CodEmpresa, "'", "''") & "'"
                ElseIf lstDados.Item(0).SelCount > 0 Then
                    For i = 0 To lstDados.Item(0).ListCount - 1
                        If lstDados.Item(0).Selected(i) Then
                            sCodEmpresa = sCodEmpresa & "'" & Replace(Trim(Mid(lstDados.Item(0).List(i), 1, InStr(1, lstDados.Item(0).List(i), "-") - 1)), "'", "''") & "',"
                        End If
                    Next i
                    sCodEmpresa = Strings.Left(sCodEmpresa, VBLibrary.VB6Methods.Len6(sCodEmpresa) - 1)
                    sSQL = sSQL & sCodEmpresa
                    sSQL = sSQL & ")"
                End If
                If sCodEmpresa = "" Then
                    sCodEmpresa = "'" & Replace(HSIS.CodEmpresa, "'", "''") & "'"
                End If
                sSQL = "SELECT CodCargo, Denominacao"
                sSQL = sSQL & " FROM "
                sSQL = sSQL & "CES_CARGO"
                sSQL = sSQL & " WHERE "
                sSQL = sSQL & "CodEmpresa IN (" & sCodEmpresa & ")"
                sSQL = sSQL & " ORDER BY "
                sSQL = sSQL & "CodEmpresa ASC, CodCargo ASC"
                rs = HSIS.BDConexao.Execute(sSQL)
                lstDados.Item(pIndex).Clear()
                Do While Not rs.EOF
                    lstDados.Item(pIndex).AddItem((CStr(rs.Fields("CodCargo").Value & Space(8)).Substring(0, 8)) & " - " & rs.Fields("Denominacao").Value)
                    rs.MoveNext()
                Loop

            Case 9
                sSQL = "SELECT tafTipoAfastamento, tafDenominacao"
                sSQL = sSQL & " FROM "
                sSQL = sSQL & "TIPO_AFASTAMENTO"
                sSQL = sSQL & " ORDER BY "
                sSQL = sSQL & "tafTipoAfastamento ASC"
                rs = HSIS.BDConexao.Execute(sSQL)
                lstDados.Item(pIndex).Clear()
                Do While Not rs.EOF
                    lstDados.Item(pIndex).AddItem(rs.Fields("tafTipoAfastamento").Value & " - " & rs.Fields("tafDenominacao").Value)
                    rs.MoveNext()
                Loop

            Case 10
                ' All columns are fetched, but only cadCodDetAssunto and cadDenominacao are shown.
                sSQL = "SELECT *"
                sSQL = sSQL & " FROM "
                sSQL = sSQL & "HSTSALAR"
                sSQL = sSQL & " ORDER BY "
                sSQL = sSQL & "cadcodDetAssunto ASC"
                rs = HSIS.BDConexao.Execute(sSQL)
                lstDados.Item(pIndex).Clear()
                Do While Not rs.EOF
                    lstDados.Item(pIndex).AddItem(rs.Fields("cadCodDetAssunto").Value & " - " & rs.Fields("cadDenominacao").Value)
                    rs.MoveNext()
                Loop

            Case 11
                ' Fixed entries with no query; rs stays Nothing, and L0 allows for that.
                lstDados.Item(pIndex).AddItem("1 - Movimentação de Empresa")
                lstDados.Item(pIndex).AddItem("2 - Movimentação de Filial")
                lstDados.Item(pIndex).AddItem("3 - Movimentação de Lotação")
            Case 12
                ' The list is cleared before the query because fixed entries are appended after
                ' the database rows.
                lstDados.Item(pIndex).Clear()

                sSQL = "SELECT tafTipoAfastamento, tafDenominacao"
                sSQL = sSQL & " FROM "
                sSQL = sSQL & "TIPO_AFASTAMENTO"
                sSQL = sSQL & " WHERE "
                ' Only these five afastamento codes are read from the table.
                sSQL = sSQL & "tafTipoAfastamento IN ('01','02','03','04','12')"
                sSQL = sSQL & " ORDER BY "
                sSQL = sSQL & "tafTipoAfastamento ASC"
                rs = HSIS.BDConexao.Execute(sSQL)

                Do While Not rs.EOF
                    lstDados.Item(pIndex).AddItem(rs.Fields("tafTipoAfastamento").Value & " - " & rs.Fields("tafDenominacao").Value)
                    ' Val turns the text code into a number, for example '04' into 4. Database
                    ' rows and the fixed entries below then share one numeric range in ItemData.
                    lstDados.Item(pIndex).ItemData(lstDados.Item(pIndex).NewIndex) = Val("" & rs.Fields("tafTipoAfastamento").Value)
                    rs.MoveNext()
                Loop

                ' The fixed entries use ItemData 100 to 500, above the largest queried code, 12,
                ' so a reader of ItemData can tell them apart from table rows.
                lstDados.Item(pIndex).AddItem("100 - CIPA")
                lstDados.Item(pIndex).ItemData(lstDados.Item(pIndex).NewIndex) = 100
                lstDados.Item(pIndex).AddItem("200 - Dirigente Sindical")
                lstDados.Item(pIndex).ItemData(lstDados.Item(pIndex).NewIndex) = 200
                lstDados.Item(pIndex).AddItem("300 - PCD")
                lstDados.Item(pIndex).ItemData(lstDados.Item(pIndex).NewIndex) = 300

                lstDados.Item(pIndex).AddItem("400 - Pré-Aposentadoria")
                lstDados.Item(pIndex).ItemData(lstDados.Item(pIndex).NewIndex) = 400

                lstDados.Item(pIndex).AddItem("500 - Férias")
                lstDados.Item(pIndex).ItemData(lstDados.Item(pIndex).NewIndex) = 500

            Case 13
                sSQL = "SELECT CodTime, Denominacao"
                sSQL = sSQL & " FROM "
                sSQL = sSQL & " PROJETO_TIME"
                ' Only teams whose Habilitado is 0 or Null are listed.
                sSQL = sSQL & " WHERE (Habilitado = " & "0" & " Or Habilitado Is Null)"
                sSQL = sSQL & " ORDER BY CodTime ASC"
                rs = HSIS.BDConexao.Execute(sSQL)
                lstDados.Item(pIndex).Clear()
                Do While Not rs.EOF
                    lstDados.Item(pIndex).AddItem(rs.Fields("CodTime").Value & " - " & rs.Fields("Denominacao").Value)
                    rs.MoveNext()
                Loop
        End Select

L0:
        ' rs is Nothing for case 11, for an index with no Case, or when an error happens before
        ' Execute.
        If Not rs Is Nothing Then
            rs.Close()
        End If
        rs = Nothing

        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Exit Sub

L1:
        ' CR_TrataErros decides the outcome. vbIgnore resumes at the statement after the failing
        ' one; any other answer goes to cleanup at L0.
        iRet = oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Sub: sCarregaDados")
        If iRet = vbIgnore Then
            Resume Next
        End If
        Resume L0
        Resume
	End Sub
	
	''' <summary>
	''' Sets every item's check state to pSel. The list is hidden while the loop runs and shown
	''' again afterwards. An empty list is left unchanged apart from that hide and show.
	''' </summary>
	Public Sub sMarcaDesmarcaTodos(ByRef pList As VBLibrary.VB6CheckedListBox, ByRef pSel As Boolean)
        '*********************************************************************************************
        'Objetivo...: Marcar ou desmarcar todos os itens de pList de acordo com Sel
        '
        'Parametros.: pList ->  objeto a ser carregado
        '             pSel  ->  Teste para Marcar/Desmarcar registros
        '
        'Retornos...: Nulo
        '**********************************************************************************************
        Dim i As Short

        pList.Visible = False
        For i = 0 To pList.ListCount - 1
            pList.Selected(i) = pSel
        Next i
        pList.Visible = True
        ' ListIndex 0 is set only when an item exists, because index 0 does not exist in an empty
        ' list.
        If pList.ListCount > 0 Then
            'SETA PRIMEIRO ITEM DA LISTA CASO EXISTA
            pList.ListIndex = 0
        End If
	End Sub

	''' <summary>
	''' Relabels the third break option as "Lotação" but does not select it, unlike the "Time"
	''' handler.
	''' </summary>
	Private Sub opQbrLT_000_Click() Handles opQbrLT_000.Click
        '************************************************************************************
        'Objetivo....: Verifica a quebra lotação
        '************************************************************************************
        optQuebra(2).Text = "Lotação"

	End Sub

	''' <summary>
	''' Relabels the same break option as "Time" and also selects it.
	''' </summary>
	Private Sub opQbrLT_001_Click() Handles opQbrLT_001.Click
        '************************************************************************************
        'Objetivo....: Verifica a quebra de primeiro nivel
        '************************************************************************************
        optQuebra(2).Text = "Time"
        optQuebra(2).Value = True
    End Sub

#End Region

	<System.Diagnostics.DebuggerNonUserCode()> _
	Public Sub New()
		' Report1 is created before InitializeComponents builds the controls and groups them into
		' indexed arrays.
		Report1 = New CRRelMgr80.CRGerenciadorRelatorios()
		InitializeComponents()
	End Sub

	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub InitializeComponents()
		ObjectIsInitializing = True
		InitializeComponent()
		cmdPLst = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)(New VBLibrary.VB6CommandButton() {cmdPLst_000})
		optRel = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {optRel_008, optRel_007, optRel_006, optRel_005, optRel_004, optRel_002, optRel_003, optRel_000, optRel_001, optRel_009})
		chkOpcaoRel = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CheckBox)(New VBLibrary.VB6CheckBox() {chkOpcaoRel_004, chkOpcaoRel_003, chkOpcaoRel_002, chkOpcaoRel_001, chkOpcaoRel_000})
		optQuebra = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {optQuebra_001, optQuebra_000, optQuebra_003, optQuebra_002})
		fraIntervaloDatas = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6Frame)(New VBLibrary.VB6Frame() {fraIntervaloDatas_000})
		mskDataFim = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6MaskEdBox)(New VBLibrary.VB6MaskEdBox() {mskDataFim_000})
		mskDataIni = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6MaskEdBox)(New VBLibrary.VB6MaskEdBox() {mskDataIni_000})
		lblDataFim = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)(New VBLibrary.VB6Label() {lblDataFim_000})
		lblDataIni = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)(New VBLibrary.VB6Label() {lblDataIni_000})
		lstDados = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CheckedListBox)(New VBLibrary.VB6CheckedListBox() {lstDados_013, lstDados_012, lstDados_011, lstDados_010, lstDados_009, lstDados_003, lstDados_004, lstDados_005, lstDados_006, lstDados_008, lstDados_000, lstDados_002, lstDados_001})
		cmdTodDes = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)(New VBLibrary.VB6CommandButton() {cmdTodDes_012, cmdTodDes_011, cmdTodDes_010, cmdTodDes_009, cmdTodDes_003, cmdTodDes_004, cmdTodDes_005, cmdTodDes_006, cmdTodDes_008, cmdTodDes_002, cmdTodDes_001, cmdTodDes_000})
		cmdTodSel = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)(New VBLibrary.VB6CommandButton() {cmdTodSel_012, cmdTodSel_011, cmdTodSel_010, cmdTodSel_009, cmdTodSel_003, cmdTodSel_004, cmdTodSel_005, cmdTodSel_006, cmdTodSel_008, cmdTodSel_002, cmdTodSel_001, cmdTodSel_000})
		lblDados = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)(New VBLibrary.VB6Label() {lblDados_012, lblDados_011, lblDados_010, lblDados_009, lblDados_003, lblDados_004, lblDados_005, lblDados_006, lblDados_007, lblDados_008, lblDados_002, lblDados_000, lblDados_001})
		opQbrLT = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {opQbrLT_000, opQbrLT_001})
		ObjectIsInitializing = False
	End Sub

	''' <summary>
	''' components is disposed only when disposing is True. MyBase.Dispose sits in Finally, so it
	''' runs even if that call throws.
	''' </summary>
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		Try
			If disposing AndAlso components IsNot Nothing Then
				components.Dispose()
			End If
		Finally
			MyBase.Dispose(disposing)
		End Try
	End Sub
End Class
