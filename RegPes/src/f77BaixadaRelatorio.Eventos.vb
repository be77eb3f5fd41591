' Event handlers of a report form whose tabs each hold one filter, described by an entry of
' vFiltros; the entry's Dados code selects how B_Filtros loads and filters that tab. Form_Load
' must run first. It builds vFiltros, gets the tab indexes iIdxFolha, iIdxBanco and iIdxRubri (-1
' when the tab is absent), and loads each tab while bLoad is True. While bLoad is True, the click
' handlers skip their reloads. After load, the handlers reload dependent filters through
' B_Filtros.sCarregaDados as choices change. sImprime joins every filter into one selection
' formula, picks the report file from optRel, and runs Report1.
Partial Friend Class f77BaixadaRelatorio
    Inherits VBLibrary.VB6Form

    ''' <summary>
    ''' Replaced by a new instance in Form_Load. sImprime sets its title, formulas and file name
    ''' again on every print.
    ''' </summary>
    Private Report1 As New CRRelMgr80.CRGerenciadorRelatorios
    Private sUsrPrivInd As String = ""

    ''' <summary>
    ''' Configures the shared picklist PL1 for the pressed button and opens it. Index is stored in
    ''' .Indice so PL1_Change knows which row the result belongs to. The hourglass set here is reset
    ''' in PL1_Change.
    ''' </summary>
    Private Sub cmdPlst_Click(ByRef Index As Short)
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass

        With PL1
            .DBClasse = HSIS.BDClasse
            Call SetaConexao(.DBConexao)
            .Tipo = CRPLst80.crEnumTipoPickList.enumPLNormal
            .Indice = Index

            ' Index 0 browses bank groupings and index 1 browses groups; any other index sets no
            ' table or columns before Ativa.
            Select Case Index
                Case 0
                    .Titulo = "Grupo Bancário"
                    .Campo1 = "bcaCodAgrup"
                    .Campo2 = "bcaDenominacao"
                    .Sql = "BANCO_AGRUPAMENTO"
                    .SqlOrdCod = " ORDER BY bcaCodAgrup"
                    .SqlOrdAlfa = " ORDER BY bcaDenominacao"
                Case 1
                    .Titulo = "Grupamento"
                    .Campo1 = "grpCodGrupo"
                    .Campo2 = "grpDenominacao"
                    .Sql = "GRUPO"
                    .SqlOrdAlfa = "ORDER BY grpDenominacao ASC"
                    .SqlOrdCod = "ORDER BY grpCodGrupo ASC"

            End Select
            .Ativa()
        End With
    End Sub

    ''' <summary>
    ''' On the payroll tab (iIdxFolha) this removes the tick picture from column 6 of every filled
    ''' grid row; on any other tab it unchecks every item of that tab's list box.
    ''' </summary>
    Private Sub cmdTodDes_Click(ByRef Index As Short)
        Dim iIdx As Short

        If iIdxFolha = Index Then
            ' Starts at row 1, so row 0 of the grid is never changed.
            For iIdx = 1 To msfFolha.Rows - 1
                msfFolha.Row = iIdx
                msfFolha.Col = 0
                ' Rows with an empty column 0 are left alone, so blank rows never carry a tick.
                If msfFolha.Text <> "" Then
                    msfFolha.Col = 6
                    msfFolha.CellPicture = VBLibrary.VB6Methods.LoadPicture6(Nothing, Nothing, Nothing, Nothing, Nothing)
                End If
                ' Runs inside the loop, so the folha vector is rebuilt after each row.
                B_Filtros.sCarregaVetorFolha(Me)
            Next
        Else
            Call sMarcaDesmarcaTodos(lstDados(Index), False)
        End If
    End Sub

    ''' <summary>
    ''' Same as cmdTodDes_Click, but it sets picOk's picture as the tick on every filled row, or
    ''' checks every list item.
    ''' </summary>
    Private Sub cmdTodSel_Click(ByRef Index As Short)
        Dim iIdx As Short

        If iIdxFolha = Index Then
            For iIdx = 1 To msfFolha.Rows - 1
                msfFolha.Row = iIdx
                msfFolha.Col = 0
                If msfFolha.Text <> "" Then
                    msfFolha.Col = 6
                    msfFolha.CellPicture = picOk.Picture
                End If
                B_Filtros.sCarregaVetorFolha(Me)
            Next
        Else
            Call sMarcaDesmarcaTodos(lstDados(Index), True)
        End If
    End Sub

    ''' <summary>
    ''' Only SAI and IMPRIME act; every other key falls through to restoring the mouse pointer.
    ''' </summary>
    Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado

        On Error GoTo TrataErro

        Select Case Button.Key
            Case "SAI"
                VBLibrary.VB6Methods.Unload6(Me)
                Exit Sub
            Case "INCLUI"
            Case "EXCLUI"
            Case "EDITA"
            Case "SALVA"
            Case "CANCELA"
            Case "IMPRIME"
                Call sImprime()
        End Select

Retorno:
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Exit Sub

TrataErro:
        ' When CR_ExibeErros returns 5, execution resumes at the statement after the failing one.
        ' Any other return value goes to Retorno, which resets the pointer.
        Select Case CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Sub: CRTBAR1_Clicado - Botão: " & Button.Key, 0)
            Case 5
                Resume Next
            Case Else
                Resume Retorno
        End Select
    End Sub

    ''' <summary>
    ''' Order matters. bLoad is set before the tabs are filled, so list and option click handlers
    ''' raised during loading do not start cascading reloads. It is cleared only after every filter
    ''' is loaded.
    ''' </summary>
    Private Sub Form_Load() Handles MyBase.Load
        Dim iRetorno As Short
        Dim sParam As String
        Call setaHelpContextID(Me)
        sParam = ""

        Me.Icon = FMDI.Icon
        Me.Top = 100
        Me.Left = 100

        sUsrPrivInd = A_ADM.A_Priv.BxdMunic

        CRTBAR1.CR_MostraTitulo(HSIS.MostraTituloTBar)
        CRTBAR1.CR_SetBarra("0000001")

        Report1 = New CRRelMgr80.CRGerenciadorRelatorios()
        Call CR_s77SetRPreviewDim(Report1, Me.Caption)

        vFiltros = B_Filtros.fMontaEstruturaGuias(Me, True)
        bLoad = True
        ' The -1 tests below and in the other handlers treat these indexes as "tab not present".
        B_Filtros.sAjustaControles(Me, vFiltros, iIdxFolha, iIdxBanco, iIdxRubri)

        ' Global parameter 2000 is checked only when there is a payroll tab but no rubric tab. A
        ' blank or non-numeric value gives Val = 0 and shows message 47, but loading still
        ' continues.
        If iIdxFolha > -1 Then
            If iIdxRubri = -1 Then
                iRetorno = CR77Lib.oFAD.CR_fGetParamGEF(0, "", 0, 2000, sParam)

                If Val(Trim(sParam)) = 0 Then
                    iRetorno = CR77Lib.oErr.CR_Msg(47, 16, "Parâmetro Global 2000")
                End If
            End If
        End If

        ' iRetorno is reused as the loop counter; vFiltros is walked from index 1 to its upper
        ' bound.
        For iRetorno = 1 To VBLibrary.VB6ArrayMethods.UBound6(vFiltros, 1)
            B_Filtros.sCarregaDados(Me, vFiltros, vFiltros(iRetorno).Dados, bLoad)
        Next
        bLoad = False

        Me.fraDados(1).ZOrder(0)
    End Sub

    Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
    End Sub

    ''' <summary>
    ''' When a list whose filter has Dados 1 is clicked, every filter flagged Empresa is reloaded so
    ''' it follows the new choice; nothing happens during Form_Load.
    ''' </summary>
    Private Sub lstDados_Click(ByRef Index As Short)
        Dim iIdx As Short

        If Not bLoad Then
            Select Case vFiltros(Index).Dados
                Case 1
                    For iIdx = 1 To VBLibrary.VB6ArrayMethods.UBound6(vFiltros, 1)
                        If vFiltros(iIdx).Empresa And Not bLoad Then
                            Call B_Filtros.sCarregaDados(Me, vFiltros, vFiltros(iIdx).Dados, False)
                        End If
                    Next
            End Select
        End If
    End Sub

    ''' <summary>
    ''' In the rubric list, when its filter has Grupo set, any item whose check changes is forced
    ''' back to selected, so the user cannot uncheck it there.
    ''' </summary>
    Private Sub lstDados_ItemCheck(ByRef Index As Short, ByRef Item As Short)
        If iIdxRubri > -1 AndAlso (iIdxRubri = Index And vFiltros(iIdxRubri).Grupo) Then
            lstDados(iIdxRubri).Selected(Item) = True
        End If
    End Sub

    ''' <summary>
    ''' Toggles the tick on the current row. Column 6 is compared with picOk by picture handle: a
    ''' tick is removed, anything else becomes a tick. Rows with an empty column 0 are ignored.
    ''' </summary>
    Private Sub msfFolha_Click() Handles msfFolha.Click
        With msfFolha
            .Col = 0
            If .Text <> "" Then
                .Col = 6
                If VBLibrary.VB6Support.GetPictureHandle6(.CellPicture) = VBLibrary.VB6Support.GetPictureHandle6(picOk.Picture) Then
                    .CellPicture = VBLibrary.VB6Methods.LoadPicture6(Nothing, Nothing, Nothing, Nothing, Nothing)
                Else
                    .CellPicture = picOk.Picture
                End If

                B_Filtros.sCarregaVetorFolha(Me)
            End If
        End With
    End Sub

    ''' <summary>
    ''' Acts only when the field holds 6 characters. A True result from CR_fValidaCompetencia is
    ''' treated as a rejection: message 535, back to the payroll tab and focus on the field.
    ''' Otherwise the payroll grid is reloaded. Any other length clears the grid.
    ''' </summary>
    Private Sub mskCompetencia_Change() Handles mskCompetencia.Change

        If VBLibrary.VB6Methods.Len6(CRLib80.CRBiblioteca.GetTextBoxValue(mskCompetencia)) = 6 Then

            If CR77Lib.oLib.CR_fValidaCompetencia(CStr(CRLib80.CRBiblioteca.GetTextBoxValue(mskCompetencia))) Then
                Call CR77Lib.oErr.CR_Msg(535, 16, "Crítica")
                Me.TabStrip1.SelectedItem = Me.TabStrip1.Tabs(iIdxFolha)
                Me.mskCompetencia.SetFocus()
            Else
                Call B_Filtros.sCarregaDados(Me, vFiltros, vFiltros(iIdxFolha).Dados, False)
            End If

        Else
            Call CR_sLimpaGrid(msfFolha)
        End If

    End Sub

    Private Sub mskCompetencia_GotFocus() Handles mskCompetencia.GotFocus
        ' The mask is applied when the field gains focus.
        mskCompetencia.Mask = "####\/##"
    End Sub

    ''' <summary>
    ''' A change of ordering reloads only the first filter whose Dados is 11.
    ''' </summary>
    Private Sub optOrdem_Click(ByRef Index As Short)
        Dim iIdx As Short
        If Not bLoad Then
            For iIdx = 1 To VBLibrary.VB6ArrayMethods.UBound6(vFiltros, 1)
                If vFiltros(iIdx).Dados = 11 Then
                    Call B_Filtros.sCarregaDados(Me, vFiltros, vFiltros(iIdx).Dados, False)
                    Exit Sub
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Options 1 and 3 enable both frames and hide the month; 4 also shows the month; 2 enables
    ''' only the date range. Any other index disables both frames and clears the dates and month.
    ''' The FROM part is then rebuilt and TabStrip1_Click rerun, so the visible tab reflects the
    ''' chosen report.
    ''' </summary>
    Private Sub optRel_Click(ByRef Index As Short)
        Select Case Index
            Case 1, 3
                Me.fraOpcRel.Enabled = True
                Me.fraIntervaloDatas.Enabled = True
                Me.lblMes.Visible = False
                Me.TxMes.Visible = False

            Case 4
                Me.fraOpcRel.Enabled = True
                Me.fraIntervaloDatas.Enabled = True
                Me.lblMes.Visible = True
                Me.TxMes.Visible = True

            Case 2
                Me.fraOpcRel.Enabled = False
                Me.fraIntervaloDatas.Enabled = True
                Me.lblMes.Visible = False
                Me.TxMes.Visible = False


            Case Else
                Me.fraOpcRel.Enabled = False
                Me.fraIntervaloDatas.Enabled = False
                Call sLimpaMask()
                Me.lblMes.Visible = False
                Me.TxMes.Visible = False
                Me.TxMes.Text = ""
        End Select

        B_Filtros.sMontaFROM(Me)

        Call TabStrip1_Click()
    End Sub

    ''' <summary>
    ''' A change of bank type reloads only the first filter whose Dados is 8.
    ''' </summary>
    Private Sub optTipoBanco_Click(ByRef Index As Short)
        Dim iIdx As Short
        If Not bLoad Then
            For iIdx = 1 To VBLibrary.VB6ArrayMethods.UBound6(vFiltros, 1)
                If vFiltros(iIdx).Dados = 8 Then
                    Call B_Filtros.sCarregaDados(Me, vFiltros, vFiltros(iIdx).Dados, False)
                    Exit Sub
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Status False means nothing was picked, so only the pointer is reset. For index 0, the chosen
    ''' grouping code is shown and its banks and account data are filled by sMarcaBancos. For index
    ''' 1, the filter with Dados 10 is reloaded for the new group.
    ''' </summary>
    Private Sub PL1_Change(ByVal Indice As Short, ByVal Status As Boolean) Handles PL1.Change
        Dim iIdx As Short

        If Status Then
            Select Case Indice
                Case 0
                    txtCodGrupo(0).Text = PL1.Retorno1
                    lblDenominacaoGrupo(0).Caption = PL1.Retorno2
                    lblDenominacaoGrupo(0).Visible = True

                    Call sMarcaBancos()
                Case 1
                    txtCodGrupo(1).Text = PL1.Retorno1
                    lblDenominacaoGrupo(1).Caption = PL1.Retorno2
                    lblDenominacaoGrupo(1).Visible = True

                    For iIdx = 1 To VBLibrary.VB6ArrayMethods.UBound6(vFiltros, 1)
                        If vFiltros(iIdx).Dados = 10 Then
                            Call B_Filtros.sCarregaDados(Me, vFiltros, vFiltros(iIdx).Dados, False)
                            Exit For
                        End If
                    Next
            End Select
        End If

        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
    End Sub

    ''' <summary>
    ''' The selected tab's index, or 0 when none is selected, picks the vFiltros entry.
    ''' </summary>
    Private Sub TabStrip1_Click() Handles TabStrip1.Click
        Dim iIdxTabStrip As Short = 0
        Dim iIdx As Short
        Dim iQtd As Short

        If Me.TabStrip1.SelectedIndex >= 0 Then
            iIdxTabStrip = Me.TabStrip1.SelectedItem.Index
        End If

        Select Case vFiltros(iIdxTabStrip).Dados
            ' Dados 9 only moves focus to the competence field.
            Case 9
                mskCompetencia.SetFocus()
            ' Dados 10 and 11 need at least one ticked payroll row when a payroll tab exists. For
            ' example, with 0 ticks, message 267 is shown and the payroll tab is reselected; with
            ' 3 ticks the checks continue.
            Case 10, 11
                If iIdxFolha > -1 Then
                    For iIdx = 1 To msfFolha.Rows - 1
                        msfFolha.Row = iIdx
                        msfFolha.Col = 6
                        If VBLibrary.VB6Support.GetPictureHandle6(msfFolha.CellPicture) = VBLibrary.VB6Support.GetPictureHandle6(picOk.Picture) Then
                            iQtd += 1
                        End If
                    Next

                    If iQtd = 0 Then
                        iIdxTabStrip = CR77Lib.oErr.CR_Msg(267, 16, "Crítica")
                        Me.TabStrip1.SelectedItem = Me.TabStrip1.Tabs(iIdxFolha)
                        mskCompetencia.SetFocus()
                        Exit Sub
                    End If
                End If

                iIdx = B_Filtros.fQtdVetorFolha()

                ' A grouped rubric filter with no group code (Val = 0) blocks moving to a Dados 11
                ' tab: message 126 is shown and focus goes to the group code.
                If iIdxRubri > -1 Then
                    If vFiltros(iIdxRubri).Grupo And Val(txtCodGrupo(1).Text) = 0 And vFiltros(iIdxTabStrip).Dados = 11 Then
                        iIdxTabStrip = CR77Lib.oErr.CR_Msg(126, 16, "Crítica")
                        Me.TabStrip1.SelectedItem = Me.TabStrip1.Tabs(iIdxRubri)
                        txtCodGrupo(1).SetFocus()
                        Exit Sub
                    End If
                End If

                ' iQtdFolha stores the count from fQtdVetorFolha only after both checks pass.
                iQtdFolha = iIdx

                Me.fraDados(iIdxTabStrip).ZOrder(0)
                ' DoEvents lets the raised frame repaint before the possibly slow data load.
                VBLibrary.VB6Methods.DoEvents6()
                B_Filtros.sCarregaDados(Me, vFiltros, vFiltros(iIdxTabStrip).Dados, False)
        End Select

        Me.fraDados(iIdxTabStrip).ZOrder(0)
    End Sub

    ''' <summary>
    ''' For index 0, a blank code also blanks the name and account fields, and every item of the
    ''' bank list is unchecked on any edit. Marks come back only through sMarcaBancos, which runs on
    ''' Enter or on a picklist choice. For index 1, the first filter with Dados 10 is reloaded.
    ''' </summary>
    Private Sub txtCodGrupo_Change(ByRef Index As Short)
        Dim iIdx As Short

        Select Case Index
            Case 0
                If Trim(txtCodGrupo(0).Text) = "" Then
                    lblDenominacaoGrupo(0).Caption = ""
                    txtAgEmp.Text = ""
                    txtDigAgEmp.Text = ""
                    txtNroContaEmp.Text = ""
                    txtDigContaEmp.Text = ""
                    txtConv.Text = ""
                End If
                Call sMarcaDesmarcaTodos(lstDados(iIdxBanco), False)
            Case 1
                If Trim(txtCodGrupo(1).Text) = "" Then
                    lblDenominacaoGrupo(1).Caption = ""
                End If
                For iIdx = 1 To VBLibrary.VB6ArrayMethods.UBound6(vFiltros, 1)
                    If vFiltros(iIdx).Dados = 10 Then
                        Call B_Filtros.sCarregaDados(Me, vFiltros, vFiltros(iIdx).Dados, False)
                        Exit Sub
                    End If
                Next

        End Select
    End Sub


    Private Sub txtCodGrupo_KeyPress(ByRef Index As Short, ByRef KeyAscii As Short)
        Select Case Index
            Case 0
                ' 13 is the Enter key code.
                If KeyAscii = 13 Then
                    Call sMarcaBancos()
                End If
            Case 1
        End Select
    End Sub

    ''' <summary>
    ''' Marks the bank list items that belong to the grouping typed in txtCodGrupo(0), then copies
    ''' that grouping's account data into the text boxes. Both data objects share the connection and
    ''' class from HSIS, and both are released at Retorno on success and on error.
    ''' </summary>
    Private Sub sMarcaBancos()

        On Error GoTo TrataErro

        '### Banco_Agrupamento
        oBancoAgrupamento = New oBancoAgrupamento
        Dim iIdx1 As Short
        Dim iRetorno As Short
        With oBancoAgrupamento
            Call SetaConexao(.BDConexao)
            .BDClasse = HSIS.BDClasse
        End With

        oBancoGrupo = New oBancoGrupo
        With oBancoGrupo
            Call SetaConexao(.BDConexao)
            .BDClasse = HSIS.BDClasse
        End With

        With oBancoGrupo
            .bcgCodAgrup = Val(txtCodGrupo(0).Text)
            .TotalSet = False
            .MontaSet()

            ' Each pass handles the current row and LeProximo advances; the loop stops when
            ' Retorno becomes non-zero.
            Do While .Retorno = 0
                For iIdx1 = 0 To lstDados(iIdxBanco).ListCount - 1
                    ' Compares the trimmed text before the first "-" of each list item. For
                    ' example, "001 - X" gives Mid(…,1,4) = "001 ", trimmed to "001". An item with
                    ' no "-" gives a length of -1, which raises an error handled by TrataErro. The
                    ' first match is selected.
                    If Trim(.bcgCodBancoAgencia) = Trim(Mid(lstDados(iIdxBanco).List(iIdx1), 1, InStr(1, lstDados(iIdxBanco).List(iIdx1), "-") - 1)) Then
                        lstDados(iIdxBanco).Selected(iIdx1) = True
                        Exit For
                    End If
                Next
                .LeProximo()
            Loop
        End With

        With oBancoAgrupamento
            .bcaCodAgrup = Val(txtCodGrupo(0).Text)
            .TotalSet = False
            .MontaSet()

            ' When several rows match, each overwrites the fields, so the last row read is what
            ' stays shown.
            Do While .Retorno = 0
                txtAgEmp.Text = .bcaAgenciaEmp
                txtDigAgEmp.Text = .bcaDigAgenEmp
                txtNroContaEmp.Text = .bcaContaEmp
                txtDigContaEmp.Text = .bcaDigContaEmp
                txtConv.Text = .bcaNroContrato
                .LeProximo()
            Loop
        End With

Retorno:
        oBancoGrupo = Nothing
        oBancoAgrupamento = Nothing
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Exit Sub

TrataErro:
        iRetorno = CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Sub: sMarcaBancos", 0)
        Select Case iRetorno
            Case 5
                Resume Next
            Case Else
                Resume Retorno
        End Select
    End Sub

    ''' <summary>
    ''' The mask is removed first so an empty Text can be assigned, then restored so typing keeps
    ''' the date format.
    ''' </summary>
    Private Sub sLimpaMask()
        mskDataIni.Mask = ""
        mskDataIni.Text = ""
        mskDataIni.Mask = "##/##/####"

        mskDataFim.Mask = ""
        mskDataFim.Text = ""
        mskDataFim.Mask = "##/##/####"
    End Sub

    ''' <summary>
    ''' Builds the full selection formula from every filter plus the company restriction. It then
    ''' sets the preview title, the break option, the extra formulas of report 4 and the file name
    ''' from the selected option buttons, and runs the report. When no optRel option is selected,
    ''' the title and file name keep their previous values.
    ''' </summary>
    Private Sub sImprime()

        On Error GoTo TrataErro

        Dim iIdx As Short
        Dim iRetorno As Short
        Dim sFiltro As String = ""
        Dim sFiltroFixo As String = ""

        For iIdx = 1 To VBLibrary.VB6ArrayMethods.UBound6(vFiltros, 1)
            sFiltroFixo &= B_Filtros.fMontaFiltroCrystal(Me, vFiltros, vFiltros(iIdx).Dados)
        Next

        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
        Select Case True
            Case optRel(0).Value
                Call CR_s77SetRPreviewDim(Report1, "Baixadas - Relatório Cadastro")

            Case optRel(1).Value
                Call CR_s77SetRPreviewDim(Report1, "Baixadas - Relatório Programação")

            Case optRel(2).Value
                Call CR_s77SetRPreviewDim(Report1, "Baixadas - Relatório Histórico")

            Case optRel(3).Value
                Call CR_s77SetRPreviewDim(Report1, "Baixadas - Relatório Gerencial")

            Case optRel(4).Value
                Call CR_s77SetRPreviewDim(Report1, "Baixadas - Relatório Viagens")

        End Select

        Report1.LogOnServer(CR_oRegConexao.FonteDados, CR_oRegConexao.UserID, CR_oRegConexao.UserPWD)

        ' The restriction is built from the company code and the branch and lotação fields,
        ' written in brace field syntax, and is appended after all the tab filters.
        sFiltro = CR_GetSqlRelRestricao(HSIS.CodEmpresa, "{MATRICULA_EXTERNA.mteNroFilial}", _
        "{PESSOA_FUNC.pfuCodLotacao}", CR77Lib.oModObj.CR_TipoRestricao)

        sFiltroFixo &= sFiltro

        Report1.SelectionFormula = sFiltroFixo

        Select Case True
            Case optQuebra(0).Value
                ' The break choice always goes into formula slot 0; report option 4 uses slots 1
                ' and 2.
                Report1.SetFormula("OptQbr=0", 0)
            Case optQuebra(1).Value
                Report1.SetFormula("OptQbr=1", 0)
            Case optQuebra(2).Value
                Report1.SetFormula("OptQbr=2", 0)
            Case optQuebra(3).Value
                Report1.SetFormula("OptQbr=3", 0)
            Case optQuebra(4).Value
                Report1.SetFormula("OptQbr=4", 0)
        End Select

        Select Case True
            Case optRel(4).Value
                ' DataEntrega is empty when the delivery date box is empty, and MesFiltro becomes
                ' 0 when no month is typed.
                Report1.SetFormula("DataEntrega=" & If(CRLib80.CRBiblioteca.GetTextBoxValue(mskDtEntrega) <> "", mskDtEntrega.Text, ""), 1)
                Report1.SetFormula("MesFiltro=" & If(TxMes.Text <> "", TxMes.Text, 0), 2)
        End Select

        Select Case True
            Case optRel(0).Value
                Report1.ReportFileName = CR_f76MontaNomeExterno("rabxdc", False, 0)
            Case optRel(1).Value
                Report1.ReportFileName = CR_f76MontaNomeExterno("rabxdp", False, 0)
            Case optRel(2).Value
                Report1.ReportFileName = CR_f76MontaNomeExterno("rabxdh", False, 0)
            Case optRel(3).Value
                Report1.ReportFileName = CR_f76MontaNomeExterno("rabxdg", False, 0)
            Case optRel(4).Value
                Report1.ReportFileName = CR_f76MontaNomeExterno("rabxdv", False, 0)
        End Select

        ' A False result from Action(1) shows the report's own error code and message instead of
        ' raising an error.
        If Not Report1.Action(1) Then
            iRetorno = CR77Lib.oErr.CR_ExibeErros(Report1.CodErro, Report1.MsgErro, 16, "Impressão", 0)
        End If

Retorno:
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Exit Sub

TrataErro:
        ' Every error here goes back to Retorno, so the pointer is always reset.
        iRetorno = CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Impressão", 0)
        Resume Retorno
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
        InitializeComponents()
    End Sub

End Class
