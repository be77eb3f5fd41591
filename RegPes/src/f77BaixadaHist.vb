' Lets a user pick a person through the CRMATR1 selector and maintain that person's history
' records of type BXD_HIST_BAIXADA, shown in grid grCot and edited through the shared object
' A_ADM.oBaixadaHist. Form_Load configures the selector and starts it. CRMATR1_Resposta then
' stores the chosen person in fields and in A_ADM and calls sMostraTela to fill the grid. A grid
' click records the key of the chosen row in sData and sStatus, and a double click copies the
' whole row into the edit fields. CRTBAR1_Clicado checks privileges, validates, and saves, deletes
' or prints. The flag fLoading is raised whenever code fills controls, so their Change handlers
' leave the toolbar state alone.
Imports VBLibrary
Imports VBLibrary.VB6Methods

Friend Class f77BaixadaHist
	Inherits VBLibrary.VB6Form
	'=========================================================
	' Sistema...: Benefícios
	' Objetivo.: Cadastro de Baixadas e Históricos
	'---------------------------------------------------------
	
	Private fPessoaFisica As Boolean
	''' <summary>
	''' Set to 1 by INCLUI and to 0 by EDITA and CANCELA, but SALVA recomputes it from BuscaChave
	''' before calling Salva, so the saved mode never depends on which button was pressed.
	''' </summary>
	Private iModoEdicao As Short
	''' <summary>
	''' While True, every Change/Click handler skips its toolbar update; code that writes into
	''' controls sets it around the writes and clears it afterwards.
	''' </summary>
	Private fLoading As Boolean
	
	''' <summary>
	''' Receives return codes from message, error and selector calls; only the error handler of
	''' CRMATR1_Resposta reads it back, comparing it with vbIgnore.
	''' </summary>
	Private x As Integer
	
	''' <summary>
	''' Key of the row last clicked in grCot: column 0 text here and column 10 (raw status) in
	''' sStatus; EXCLUI passes both to oBaixadaHist, so they must come from a grid click before
	''' deleting.
	''' </summary>
	Private sData As String = ""
	Private sStatus As String = ""
	''' <summary>
	''' Privilege indicator read from A_ADM.A_Priv.BxdHist in Form_Load and passed to every
	''' CR_f76ChecaUsrPriv check.
	''' </summary>
	Private lsUsrPrivInd As String = ""

	''' <summary>
	''' These three come from the selected registration and are used only when handing parameters to
	''' the print form; a failed selection sets lMatricula to -1 and iNroFilial to 0.
	''' </summary>
	Private lMatricula As Integer
	Private sCodAgrupMatr As String = ""
    Private iNroFilial As Short

	''' <summary>
	''' Built in InitializeComponents with one button, cmdPList_000, so index 0 is the only position
	''' filled.
	''' </summary>
	Public cmdPList As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)

	<System.Diagnostics.DebuggerNonUserCode()> _
	Public Sub New()
		MyBase.New()
		InitializeComponents()
	End Sub

	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub InitializeComponents()
		Me.ObjectIsInitializing = True
		InitializeComponent()
		cmdPList = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)(New VBLibrary.VB6CommandButton() {cmdPList_000})
		Me.ObjectIsInitializing = False
	End Sub
	
	''' <summary>
	''' Change and Click both react to the combo only when the user, not code, alters it.
	''' </summary>
	Private Sub CbStatus_Change() Handles CbStatus.Change
		If fLoading = False Then
			CRTBAR1.CR_SetBarra("2221102")
		End If
	End Sub
	
	Private Sub CbStatus_Click() Handles CbStatus.Click
		If fLoading = False Then
			CRTBAR1.CR_SetBarra("2221102")
		End If
	End Sub
	
	''' <summary>
	''' Prepares picklist PL1 with the login's database class and connection and tags it with Index;
	''' the selection comes back through PL1_Change with the same index, which also restores the
	''' hourglass cursor set here. Index 0 lists the BXDBENEF table; any other index keeps whatever
	''' Sql and Titulo PL1 already held.
	''' </summary>
	Private Sub cmdPList_Click(ByRef Index As Short)
		
		Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass
		PL1.DBClasse = CR77LibLogin.HSIS.BDClasse
		PL1.DBConexao = CR77LibLogin.HSIS.BDConexao
		PL1.Tipo = CRPLst80.crEnumTipoPickList.crPickPadrao
		PL1.Indice = Index
		
		Select Case Index
			Case 0
				PL1.Sql = "BXDBENEF"
				PL1.Titulo = "Tipos de Benefícios"
		End Select
		
		PL1.Ativa()
	End Sub
	
	''' <summary>
	''' Selector errors are shown with style 16; the returned value is not used.
	''' </summary>
	Private Sub CRMATR1_Erro(ByVal CodErro As Integer, ByVal Descricao As String, ByVal Onde As String, ByVal Tipo As Short) Handles CRMATR1.Erro
		Dim iRet As Short
		iRet = CR77Lib.oErr.CR_ExibeErros(CodErro, Descricao, 16, Onde, Tipo)
	End Sub
	
	''' <summary>
	''' Status True means a registration was chosen. Its codes are copied into the form fields and
	''' into A_ADM, including the P_hsl* properties, and the grid is then filled. Status False
	''' resets the person to -1, empties the grid and returns without restarting the selector.
	''' </summary>
	Private Sub CRMATR1_Resposta(ByVal Status As Boolean) Handles CRMATR1.Resposta
		On Error GoTo Trata_Erro
		
		If Status = True Then
            sCodAgrupMatr = CRMATR1.CR_oCodAgrupMatr
			A_ADM.lCodPessoa = CRMATR1.CR_oCodPessoa
			lMatricula = CRMATR1.CR_oMatricula
			iNroFilial = CRMATR1.CR_oNroFilial
			A_ADM.P_hslCodPessoa = A_ADM.lCodPessoa
			A_ADM.P_hslMatricula = lMatricula
			' Only the value 1 counts as a natural person; any other registration type sets the
			' flag False.
			If CRMATR1.CR_oTpPessoaCadastro = 1 Then
				fPessoaFisica = True
			Else
				fPessoaFisica = False
			End If
			CRTBAR1.CR_SetBarra("2222201")
		Else
			A_ADM.lCodPessoa = - 1
			lMatricula = - 1
			iNroFilial = 0
			fLoading = True
			sLimpaGrid()
			fLoading = False
			CRTBAR1.CR_SetBarra("2222202")
			Exit Sub
		End If
		
		' fLoading is raised around sMostraTela so the grid refill does not trigger field Change
		' handlers.
		fLoading = True
		sMostraTela()
		fLoading = False
		
		' Candidato is forced to 0 before the selector is restarted, so restarts after the first
		' selection use 0 whatever Form_Load took from HSIS.IndCandidato.
		CRLibMatric.MATRIC.Candidato = 0
		
		x = CRLibMatric.CR_fStartMATRIC(CRMATR1)
		
		Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
Done: 
		Exit Sub
		
Trata_Erro: 
		' When the user picks Ignore, execution resumes at the statement after the failure; any
		' other answer leaves through Done without restoring the cursor.
		x = CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Sub: CRMATR1_Resposta")
		If x = vbIgnore Then
			Resume Next
		End If
		
		Resume Done
	End Sub
	
	''' <summary>
	''' Dispatches on the toolbar button key; any runtime error is shown once and leaves through
	''' Sair, which always restores the default cursor.
	''' </summary>
	Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado
        Dim iRet As Short
        On Error GoTo Trata_Erro

        Select Case Button.Key
            Case "SAI"
                Unload6(Me)
                Exit Sub

            Case "INCLUI"
                ' Insert mode disables the grid so a double click cannot load a row over the new
                ' entry, then opens Frame4 and the key date field; the other fields keep whatever
                ' they held.
                If CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crIncluir, 0) = False Then
                    Exit Sub
                End If
                iModoEdicao = 1
                grCot.Enabled = False
                CRTBAR1.CR_SetBarra("2222102")
                Frame4.Enabled = True
                MskDireito.Enabled = True
                MskDireito.SetFocus()
                fLoading = False

            Case "EDITA"
                ' Editing reuses the double-click routine, which loads the grid's current row into
                ' the fields.
                iModoEdicao = 0
                grCot_DblClick()

            Case "EXCLUI"
                ' Deletion uses the key captured by the last grid click. If no row was clicked,
                ' sStatus is empty, CShort fails and the error handler reports it. The Limpa
                ' button is clicked whether or not the user confirmed.
                If CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crExcluir, 0) = False Then
                    Exit Sub
                End If
                If CR77Lib.oErr.CR_Msg(12, 292, "Exclusão") = vbYes Then
                    Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass
                    With A_ADM.oBaixadaHist
                        .CodPessoa = A_ADM.lCodPessoa
                        .DtInicDir = sData
                        .Status = CShort(sStatus)
                        .Exclui()
                        If .Retorno = 0 Then
                            CR77Lib.oAudit.CR_Registra("Cad. Baixada/Exclui/Histórico: " & CRMATR1.CR_oMatricula & " " & CRMATR1.CR_oNomePessoa)
                        End If
                    End With
                End If
                CRTBAR1.CR_ClicaBotao(crTBLimpa)

            Case "SALVA"
                ' Saving requires the insert privilege even when it updates an existing record.
                ' The checks run in a fixed order: benefit code, value, baixadas, working days,
                ' the six dates, then status. The first failure shows its message, focuses that
                ' control and aborts.
                If CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crIncluir, 0) = False Then
                    Exit Sub
                End If
                If Trim(TxCodBenef.Text) = "" Then
                    CR77Lib.oErr.CR_Msg(475, 64, "Crítica")
                    Exit Sub
                End If
                If Trim(TxValor.Text) = "" Or IsNumeric6(TxValor.Text) = False Then
                    CR77Lib.oErr.CR_Msg(688, 64, "Crítica")
                    TxValor.SetFocus()
                    Exit Sub
                End If
                If Trim(TxBaixadas.Text) = "" Or IsNumeric6(TxBaixadas.Text) = False Then
                    CR77Lib.oErr.CR_Msg(688, 64, "Crítica")
                    TxBaixadas.SetFocus()
                    Exit Sub
                End If
                If Trim(TxDiasUteis.Text) = "" Or IsNumeric6(TxDiasUteis.Text) = False Then
                    CR77Lib.oErr.CR_Msg(688, 64, "Crítica")
                    TxDiasUteis.SetFocus()
                    Exit Sub
                End If
                ' Dates are tested on FormattedText so the mask literals are included; the blank
                ' test uses the raw Text.
                If Trim(MskDireito.Text) = "" Or IsDate6(MskDireito.FormattedText) = False Then
                    CR77Lib.oErr.CR_Msg(22, 64, "Crítica")
                    MskDireito.SetFocus()
                    Exit Sub
                End If
                If Trim(MskDtCadastro.Text) = "" Or IsDate6(MskDtCadastro.FormattedText) = False Then
                    CR77Lib.oErr.CR_Msg(22, 64, "Crítica")
                    MskDtCadastro.SetFocus()
                    Exit Sub
                End If
                If Trim(MskDtViagem.Text) = "" Or IsDate6(MskDtViagem.FormattedText) = False Then
                    CR77Lib.oErr.CR_Msg(22, 64, "Crítica")
                    MskDtViagem.SetFocus()
                    Exit Sub
                End If
                If Trim(MskDtRetorno.Text) = "" Or IsDate6(MskDtRetorno.FormattedText) = False Then
                    CR77Lib.oErr.CR_Msg(22, 64, "Crítica")
                    MskDtRetorno.SetFocus()
                    Exit Sub
                End If
                If Trim(MskDtCompensacao.Text) = "" Or IsDate6(MskDtCompensacao.FormattedText) = False Then
                    CR77Lib.oErr.CR_Msg(22, 64, "Crítica")
                    MskDtCompensacao.SetFocus()
                    Exit Sub
                End If
                If Trim(MskDtFolga.Text) = "" Or IsDate6(MskDtFolga.FormattedText) = False Then
                    CR77Lib.oErr.CR_Msg(22, 64, "Crítica")
                    MskDtFolga.SetFocus()
                    Exit Sub
                End If
                ' ListIndex is -1 when no item is selected.
                If CbStatus.ListIndex < 0 Then
                    MsgBox6("Selecione o Status", MsgBoxStyle.Critical, "Crítica")
                    CbStatus.SetFocus()
                    Exit Sub
                End If

                With A_ADM.oBaixadaHist
                    .CodPessoa = A_ADM.lCodPessoa
                    .DtInicDir = MskDireito.FormattedText
                    .Baixadas = CShort(TxBaixadas.Text)
                    .DiasUteis = CShort(TxDiasUteis.Text)
                    .DtCadastro = MskDtCadastro.FormattedText
                    .DtCompensacao = MskDtCompensacao.FormattedText
                    .DtFolga = MskDtFolga.FormattedText
                    .DtRetorno = MskDtRetorno.FormattedText
                    .DtViagem = MskDtViagem.FormattedText
                    ' The stored status is the combo index: 0 for the first item and 1 for the
                    ' second, in the order Form_Load adds them.
                    .Status = CbStatus.ListIndex
                    .TpBenef = TxCodBenef.Text
                    .Valor = CDbl(TxValor.Text)

                    ' The observation is assembled from four 250-character slices, which equals
                    ' the first 1000 characters. A 1200-character text keeps characters 1 to 1000,
                    ' and a 300-character text is kept whole because Mid returns only what exists.
                    .Observacao = Strings.Left(TxObservacao.Text, 250)
                    .Observacao = .Observacao & Mid(TxObservacao.Text, 251, 250)
                    .Observacao = .Observacao & Mid(TxObservacao.Text, 501, 250)
                    .Observacao = .Observacao & Mid(TxObservacao.Text, 751, 250)

                    ' BuscaChave runs with the key fields just set; finding a record selects
                    ' update (0) and not finding one selects insert (1).
                    .TotalSet = True
                    If .BuscaChave() = False Then
                        iModoEdicao = 1
                    Else
                        iModoEdicao = 0
                    End If
                    .Salva(iModoEdicao)
                    ' An audit entry is written only when Salva reports Retorno 0, labelled by the
                    ' mode that was actually used.
                    If .Retorno = 0 Then
                        If iModoEdicao = 1 Then
                            CR77Lib.oAudit.CR_Registra("Baixadas/Inclui: " & CRMATR1.CR_oMatricula & " " & CRMATR1.CR_oNomePessoa)
                        Else
                            CR77Lib.oAudit.CR_Registra("Baixadas/Edita: " & CRMATR1.CR_oMatricula & " " & CRMATR1.CR_oNomePessoa)
                        End If
                    End If
                End With

                ' After a successful save the status is flipped between 0 and 1 and Exclui is
                ' called with the same other fields, targeting the record under the opposite
                ' status. Saving with status 1, for example, calls Exclui with status 0.
                With A_ADM.oBaixadaHist
                    If .Retorno = 0 Then
                        .Status = If(.Status = 1, 0, 1)
                        .Exclui()
                    End If
                End With
                Frame4.Enabled = False
                CRTBAR1.CR_ClicaBotao(crTBLimpa)

            Case "CANCELA"
                ' Cancel clears the fields and rebuilds the grid from the database with fLoading
                ' raised, then re-enables the grid and closes Frame4.
                fLoading = True
                iModoEdicao = 0
                CRTBAR1.CR_SetBarra("1222201")
                grCot.Enabled = True
                Call sLimpaCampos()
                sLimpaGrid()
                sMostraTela()
                Frame4.Enabled = False
                fLoading = False

            Case "IMPRIME"
                If CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crImprimir, 0) = False Then
                    Exit Sub
                End If
                ' The print form reads its person, branch, grouping and registration from these
                ' A_ADM properties, so they must be set before Show; DoEvents6 lets it paint
                ' before this form refreshes.
                A_ADM.P_bxdCodPessoa = A_ADM.lCodPessoa
                A_ADM.P_bxdNroFilial = iNroFilial
                A_ADM.P_bxdCodAgrupMatr = sCodAgrupMatr
                A_ADM.P_bxdMatricula = lMatricula
                f77HistoricoBaixadaImp.Show()
                DoEvents6()
                Me.Refresh()
        End Select

Sair:
        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
        Exit Sub

Trata_Erro:
        iRet = CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Operação", 0)
        Resume Sair
    End Sub
	
	''' <summary>
	''' The combo items are added at indexes 0 and 1 because the saved status is the combo index and
	''' grid column 10 holds that number. The shared record object gets its connection here. If the
	''' selector cannot start, the form unloads at once.
	''' </summary>
	Private Sub Form_Load() Handles MyBase.Load
		Call CR77Lib.setaHelpContextID(Me)
		Me.Top = 45
        Me.Left = 45
		Me.Icon = CR77LibView.FMDI.Icon
		
		lsUsrPrivInd = A_ADM.A_Priv.BxdHist
		CRTBAR1.CR_MostraTitulo(CR77LibLogin.HSIS.MostraTituloTBar)
		CRTBAR1.CR_SetBarra("2222202")
		
		CbStatus.AddItem("Progamado", 0)
		CbStatus.AddItem("Executado", 1)
		
		sLimpaGrid()
		
		With A_ADM.oBaixadaHist
			CR77LibLogin.SetaConexao(.BDConexao)
			.BDClasse = CR77LibLogin.HSIS.BDClasse
		End With
		
		With CRLibMatric.MATRIC
			.Cadastro = CRSelMat80.crEnumTipoCadastro.crAmbos
			.Pessoa = CRSelMat80.crEnumTipoPessoa.crTodos
			.Situacao = CRSelMat80.crEnumUltimaSituacao.crTodos
            ' Candidato follows the login setting only for this first start; CRMATR1_Resposta
            ' later sets it to 0.
            .Candidato = CShort(If(CR77LibLogin.HSIS.IndCandidato = True, 1, 0))
			.PermiteSelecao = True
		End With
		
		If CRLibMatric.CR_fStartMATRIC(CRMATR1) = False Then
			Unload6(Me)
		End If
		
	End Sub
	
	''' <summary>
	''' Releases the shared A_ADM.oBaixadaHist; On Error Resume Next lets the unload finish even if
	''' a step fails.
	''' </summary>
	Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
		Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass
        On Error Resume Next
        DoEvents6()
		A_ADM.oBaixadaHist = Nothing
		Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
	End Sub
	
	''' <summary>
	''' Unlike most field handlers, this one and the observation handler set three individual
	''' buttons instead of a whole bar string.
	''' </summary>
	Private Sub MskDireito_Change() Handles MskDireito.Change
		If fLoading = False Then
			CRTBAR1.CR_SetBotao(crTBInclui, 1)
			CRTBAR1.CR_SetBotao(crTBLimpa, 1)
			CRTBAR1.CR_SetBotao(crTBSalva, 2)
		End If
    End Sub
	
	Private Sub MskInicBenef_Change()
        If fLoading = False Then
            CRTBAR1.CR_SetBotao(crTBInclui, 1)
            CRTBAR1.CR_SetBotao(crTBLimpa, 1)
            CRTBAR1.CR_SetBotao(crTBSalva, 2)
        End If
	End Sub
	
	''' <summary>
	''' Row 0 is the header and is ignored. A data row with an empty first cell clears the stored
	''' key and resets the toolbar. Otherwise the key is taken from column 0 and from hidden column
	''' 10. The selection then spans every column so the whole row is highlighted.
	''' </summary>
	Private Sub grCot_Click() Handles grCot.Click
        With grCot
            .Col = 0
            If .Row <> 0 Then
                If Trim(.Text) = "" Then
                    sData = ""
                    sStatus = ""
                    CRTBAR1.CR_ClicaBotao(crTBLimpa)
                    CRTBAR1.CR_SetBarra("2222202")
                Else
                    .Row = .RowSel
                    .Col = 0
                    sData = .Text
                    .Col = 10
                    sStatus = .Text
                    CRTBAR1.CR_SetBarra("1112101")
                    .ColSel = 1
                End If
                .Col = 0
                .ColSel = .Cols - 1
            End If
        End With
	End Sub
	
	''' <summary>
	''' Copies every visible and hidden column of the selected row into the edit fields, leaving out
	''' column 11, the status label. fLoading is not raised, so each field's Change handler fires;
	''' the SetBarra call at the end sets the final toolbar state. Any conversion error is reported
	''' and the grid is cleared.
	''' </summary>
	Private Sub grCot_DblClick() Handles grCot.DblClick
		On Error GoTo Trata_Erro
        With grCot
            .Col = 0
            If .Row = 0 Then
                Exit Sub
            End If
            If Trim(.Text) = "" Then
                CRTBAR1.CR_ClicaBotao(crTBLimpa)
            Else
                .Row = .RowSel
                .Col = 0
                MskDireito.Text = .Text
                .Col = 1
                MskDtCadastro.Text = .Text
                .Col = 2
                MskDtViagem.Text = .Text
                .Col = 3
                MskDtRetorno.Text = .Text
                .Col = 4
                MskDtCompensacao.Text = .Text
                .Col = 5
                MskDtFolga.Text = .Text
                .Col = 6
                TxBaixadas.Text = .Text
                .Col = 7
                TxDiasUteis.Text = .Text
                .Col = 8
                TxValor.Text = .Text
                .Col = 9
                ' Column 9 holds "code - description". The code is its first two characters
                ' trimmed, so "05 - Name" gives "05", and the description is then looked up again
                ' from that code.
                TxCodBenef.Text = Trim(Strings.Left(.Text, 2))
                TxBenef.Text = CR77Lib.oModObj.CR_fGetDescrCarac("BXDBENEF", TxCodBenef.Text)
                .Col = 10
                ' Column 10 holds 0 or 1, which becomes the combo index directly; a non-numeric
                ' cell raises an error that goes to the handler.
                CbStatus.ListIndex = CInt(.Text)
                .Col = 0
                sData = .Text
                .Col = 10
                sStatus = .Text
                .Col = 12
                TxObservacao.Text = Trim(.Text)

                CRTBAR1.CR_SetBarra("2222102")
                Frame4.Enabled = True
            End If
        End With

		Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
		Exit Sub
		
		'================================================================
Trata_Erro: 
		x = CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Exibição da Tela", 0)
		sLimpaGrid()
    End Sub
	
	'======================================================================
	Private Sub MskDireito_LostFocus() Handles MskDireito.LostFocus
		' An empty mask is accepted here, since SALVA catches blanks; only a non-empty invalid
		' date shows message 22 and pulls focus back.
		If CRLib80.CRBiblioteca.GetTextBoxValue(MskDireito) <> "" Then
			If (CR77Lib.oLib.CR_fIsDate(MskDireito.FormattedText) = False) Then
				x = CR77Lib.oErr.CR_Msg(22, 16, "Crítica")
				MskDireito.SetFocus()
			End If
		End If
	End Sub
	
	'======================================================================
	Private Sub MskDtCadastro_Change() Handles MskDtCadastro.Change
		' The date, number and benefit-code fields all switch the toolbar to the same edit state
		' when the user types.
		If fLoading = False Then
			CRTBAR1.CR_SetBarra("2221102")
		End If
	End Sub
	
	Private Sub MskDtCadastro_LostFocus() Handles MskDtCadastro.LostFocus
		If CRLib80.CRBiblioteca.GetTextBoxValue(MskDtCadastro) <> "" Then
			If (CR77Lib.oLib.CR_fIsDate(MskDtCadastro.FormattedText) = False) Then
				x = CR77Lib.oErr.CR_Msg(22, 16, "Crítica")
				MskDtCadastro.SetFocus()
			End If
		End If
	End Sub
	
	'======================================================================
	Private Sub MskDtCompensacao_Change() Handles MskDtCompensacao.Change
		If fLoading = False Then
			CRTBAR1.CR_SetBarra("2221102")
		End If
	End Sub
	
	Private Sub MskDtCompensacao_LostFocus() Handles MskDtCompensacao.LostFocus
		If CRLib80.CRBiblioteca.GetTextBoxValue(MskDtCompensacao) <> "" Then
			If (CR77Lib.oLib.CR_fIsDate(MskDtCompensacao.FormattedText) = False) Then
				x = CR77Lib.oErr.CR_Msg(22, 16, "Crítica")
				MskDtCompensacao.SetFocus()
			End If
		End If
	End Sub
	
	'======================================================================
	Private Sub MskDtFolga_Change() Handles MskDtFolga.Change
		If fLoading = False Then
			CRTBAR1.CR_SetBarra("2221102")
		End If
	End Sub
	
	Private Sub MskDtFolga_LostFocus() Handles MskDtFolga.LostFocus
		If CRLib80.CRBiblioteca.GetTextBoxValue(MskDtFolga) <> "" Then
			If (CR77Lib.oLib.CR_fIsDate(MskDtFolga.FormattedText) = False) Then
				x = CR77Lib.oErr.CR_Msg(22, 16, "Crítica")
				MskDtFolga.SetFocus()
			End If
		End If
	End Sub
	
	Private Sub MskDtRetorno_Change() Handles MskDtRetorno.Change
		If fLoading = False Then
			CRTBAR1.CR_SetBarra("2221102")
		End If
	End Sub
	
	Private Sub MskDtRetorno_LostFocus() Handles MskDtRetorno.LostFocus
		If CRLib80.CRBiblioteca.GetTextBoxValue(MskDtRetorno) <> "" Then
			If (CR77Lib.oLib.CR_fIsDate(MskDtRetorno.FormattedText) = False) Then
				x = CR77Lib.oErr.CR_Msg(22, 16, "Crítica")
				MskDtRetorno.SetFocus()
			End If
		End If
	End Sub
	
	'======================================================================
	Private Sub MskDtViagem_Change() Handles MskDtViagem.Change
		If fLoading = False Then
			CRTBAR1.CR_SetBarra("2221102")
		End If
	End Sub
	
	Private Sub MskDtViagem_LostFocus() Handles MskDtViagem.LostFocus
		If CRLib80.CRBiblioteca.GetTextBoxValue(MskDtViagem) <> "" Then
			If (CR77Lib.oLib.CR_fIsDate(MskDtViagem.FormattedText) = False) Then
				x = CR77Lib.oErr.CR_Msg(22, 16, "Crítica")
				MskDtViagem.SetFocus()
			End If
		End If
	End Sub
	
	'======================================================================
	Private Sub PL1_Change(ByVal Indice As Short, ByVal Status As Boolean) Handles PL1.Change
		If Status = False Then
            Select Case Indice
                Case 0
                    TxBenef.Text = ""
            End Select
			Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
			Exit Sub
		End If
		
		'=====
        Select Case Indice
            Case 0
                TxCodBenef.Text = PL1.Retorno1
                TxBenef.Text = PL1.Retorno2
        End Select
		'=====
		
		Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
	End Sub
	
	''' <summary>
	''' Picklist errors go through CR_TrataErros with style 16; the cursor is restored because
	''' PL1_Change will not run.
	''' </summary>
	Private Sub PL1_TrapError(ByVal Tipo As Short, ByVal CodErro As Integer, ByVal Descricao As String, ByVal OndeOcorreu As String) Handles PL1.TrapError
		CR77Lib.oErr.CR_TrataErros(CodErro, Descricao, 16, "Picklist")
		Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
	End Sub

	''' <summary>
	''' Fills grCot with every record of A_ADM.lCodPessoa. MontaSet opens the set and LeProximo
	''' advances until Retorno is nonzero. MskDireito, part of the record key, is disabled so a
	''' loaded row's key date cannot be edited; only INCLUI re-enables it. When no record exists the
	''' grid is cleared and the method returns.
	''' </summary>
	Public Sub sMostraTela()
        On Error GoTo Trata_Erro

        MskDireito.Enabled = False

        A_ADM.oBaixadaHist.CodPessoa = A_ADM.lCodPessoa
        A_ADM.oBaixadaHist.TotalSet = False
        ' If no record exists for the person, the grid is cleared here and the toolbar still
        ' gets the browse state.
        If A_ADM.oBaixadaHist.BuscaChave() = True Then
            A_ADM.oBaixadaHist.MontaSet()
            CRTBAR1.CR_SetBarra("1222201")
        Else
            sLimpaGrid()
            CRTBAR1.CR_SetBarra("1222201")
            Exit Sub
        End If

        With grCot
            .Rows = 1
            ' The grid is sized to roughly its visible height before filling. A height of 2350
            ' gives 10 rows, a header plus 9 data rows.
            .Rows = .Height / 235
            Dim iRow As Short
            With A_ADM.oBaixadaHist
                iRow = 1
                Do While .Retorno = 0

                    grCot.Row = iRow
                    grCot.Col = 0
                    grCot.Text = .DtInicDir
                    grCot.Col = 1
                    grCot.Text = .DtCadastro
                    grCot.Col = 2
                    grCot.Text = .DtViagem
                    grCot.Col = 3
                    grCot.Text = .DtRetorno
                    grCot.Col = 4
                    grCot.Text = .DtCompensacao
                    grCot.Col = 5
                    grCot.Text = .DtFolga
                    grCot.Col = 6
                    grCot.Text = CStr(.Baixadas)
                    grCot.Col = 7
                    grCot.Text = CStr(.DiasUteis)
                    grCot.Col = 8
                    ' The value is formatted with two decimals before CR_fFormataValor adds its
                    ' own formatting; the double click copies this text back into TxValor.
                    grCot.Text = CR77Lib.oLib.CR_fFormataValor(Format6(.Valor, "##0.00"))
                    grCot.Col = 9
                    grCot.ColAlignment(9) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
                    ' The "code - description" layout is what grCot_DblClick parses back by taking
                    ' the first two characters.
                    grCot.Text = .TpBenef & " - " & CR77Lib.oModObj.CR_fGetDescrCarac("BXDBENEF", VBLibrary.VB6SpecialMethods.ByVal6(.TpBenef))
                    grCot.Col = 10
                    ' Column 10 (zero width) keeps the raw status used as the delete key and the
                    ' combo index, while column 11 shows its label.
                    grCot.Text = CStr(.Status)
                    grCot.Col = 11
                    grCot.Text = If(.Status = 0, "Progamado", "Executado")
                    grCot.Col = 12
                    ' Column 12 (zero width) carries the full observation so a double click can
                    ' restore it.
                    grCot.Text = .Observacao

                    iRow = iRow + 1
                    ' The grid grows one row at a time once filled. With 10 rows, writing row 9
                    ' makes iRow 10, which exceeds 9, so Rows becomes 11 and there is always a
                    ' blank row below the last record.
                    If iRow > grCot.Rows - 1 Then
                        grCot.Rows = iRow + 1
                    End If

                    .LeProximo()
                Loop
            End With
        End With

        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
        Exit Sub
        '================================================================
Trata_Erro:
        x = CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Exibição da Tela", 0)
        sLimpaGrid()
    End Sub
	
	''' <summary>
	''' Setting Rows to 1 first discards every data row, so the rows added back are blank. The grid
	''' then gets 13 columns, left alignment, widths and header texts. Columns 10 and 12 have width
	''' 0, hiding the raw status and the observation. The final row count is Height/230, so a height
	''' of 2300 gives 10 rows.
	''' </summary>
	Public Sub sLimpaGrid()
		
        On Error GoTo Trata_Erro
        With grCot
            .Rows = 1
            .Rows = CInt(.Height / 235)
            .Cols = 13
            .Rows = CInt(.Height / 230)
            .FixedAlignment(0) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
            .FixedAlignment(1) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
            .FixedAlignment(2) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
            .FixedAlignment(3) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
            .FixedAlignment(4) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
            .FixedAlignment(5) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
            .FixedAlignment(6) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
            .FixedAlignment(7) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
            .FixedAlignment(8) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
            .FixedAlignment(9) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
            .FixedAlignment(10) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
            .FixedAlignment(11) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
            .FixedAlignment(12) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
            .ColWidth(0) = 1000
            .ColWidth(1) = 1000
            .ColWidth(2) = 1000
            .ColWidth(3) = 1000
            .ColWidth(4) = 1200
            .ColWidth(5) = 1000
            .ColWidth(6) = 750
            .ColWidth(7) = 900
            .ColWidth(8) = 900
            .ColWidth(9) = 1270
            .ColWidth(10) = 0
            .ColWidth(11) = 1000
            .ColWidth(12) = 0
            .Row = 0
            .Col = 0
            grCot.Text = "Período"
            .Col = 1
            grCot.Text = "Cadastro"
            .Col = 2
            grCot.Text = "Inicio"
            .Col = 3
            grCot.Text = "Fim"
            .Col = 4
            grCot.Text = "Compensação"
            .Col = 5
            grCot.Text = "Folga"
            .Col = 6
            grCot.Text = "Baixadas"
            .Col = 7
            grCot.Text = "Dias Úteis"
            .Col = 8
            grCot.Text = "Valor"
            .Col = 9
            grCot.Text = "Benefício"
            .Col = 10
            grCot.Text = ""
            .Col = 11
            grCot.Text = "Status"
            .Col = 12
            grCot.Text = ""
        End With

        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
        Exit Sub
Trata_Erro:
        x = CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "sLimpaGrid", 0)
    End Sub
	
	
	''' <summary>
	''' Builds a query of BXD_HIST_BAIXADA rows for CodPes and lets CR_fNaoPodeExcluir decide, under
	''' the label "Vinculação", whether deletion is blocked; if it is, the function returns False.
	''' Otherwise, after confirmation, Exclui runs with only CodPessoa set, and an audit entry is
	''' written when Retorno is 0.
	''' </summary>
	Private Function fExcluiBaixada(ByRef CodPes As Integer) As Boolean
		On Error GoTo Trata_Erro
		
		Dim wsSql As String
		
		wsSql = "SELECT CodPessoa FROM BXD_HIST_BAIXADA WHERE"
		
		fExcluiBaixada = False
		
		wsSql = wsSql & " CodPessoa=" & CodPes
		
		If CR77Lib.oModObj.CR_fNaoPodeExcluir(wsSql, "Vinculação") Then Exit Function
		
		If CR77Lib.oErr.CR_Msg(12, 292, "Exclusão") = vbYes Then
			' From here any error in Exclui or the audit call is ignored and execution continues.
			On Error Resume Next
			Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass
			
			With A_ADM.oBaixadaHist
				
				.CodPessoa = A_ADM.lCodPessoa
				.Exclui()
				If .Retorno = 0 Then
					CR77Lib.oAudit.CR_Registra("Cad. Baixada/Exclui/Matricula: " & CRMATR1.CR_oMatricula & " " & CRMATR1.CR_oNomePessoa)
				End If
			End With
			Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
		End If
		
		'================================================================
Sair: 
		Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
		Exit Function

Trata_Erro:
		fExcluiBaixada = False
		Resume Sair
	End Function
	
	Private Sub TxBaixadas_Change() Handles TxBaixadas.Change
		If fLoading = False Then
			CRTBAR1.CR_SetBarra("2221102")
		End If
	End Sub
	
	Private Sub TxCodBenef_Change() Handles TxCodBenef.Change
		If fLoading = False Then
			CRTBAR1.CR_SetBarra("2221102")
		End If
	End Sub
	
	Private Sub TxIntervalo_Change()
        If fLoading = False Then
            CRTBAR1.CR_SetBotao(crTBInclui, 1)
            CRTBAR1.CR_SetBotao(crTBLimpa, 1)
            CRTBAR1.CR_SetBotao(crTBSalva, 2)
        End If
	End Sub
	
	''' <summary>
	''' Observation edits enable insert, clear and save individually instead of applying a bar
	''' string.
	''' </summary>
	Private Sub txObservacao_Change() Handles TxObservacao.Change
        If fLoading = False Then
            CRTBAR1.CR_SetBotao(crTBInclui, 1)
            CRTBAR1.CR_SetBotao(crTBLimpa, 1)
            CRTBAR1.CR_SetBotao(crTBSalva, 2)
        End If
    End Sub
	
	Private Sub TxDiasUteis_Change() Handles TxDiasUteis.Change
		If fLoading = False Then
			CRTBAR1.CR_SetBarra("2221102")
		End If
	End Sub
	
	Private Sub TxValor_Change() Handles TxValor.Change
		If fLoading = False Then
			CRTBAR1.CR_SetBarra("2221102")
		End If
	End Sub
	
	'Limpa Campos do Formulário
	Public Sub sLimpaCampos()
        Dim ctl As Object
        ' fLoading is set True so clearing does not trigger Change handlers, and it is left True;
        ' CANCELA, the caller shown, sets it back to False.
        fLoading = True
		
		' Two passes clear every text box and then every masked box in Controls6 through
		' late-bound Text assignment; other control types such as the combo keep their state.
		For Each ctl In Controls6
            If TypeOf ctl Is VBLibrary.VB6TextBox Then
                ctl.Text = ""
            End If
        Next 

        For Each ctl In Controls6
            If TypeOf ctl Is VBLibrary.VB6MaskEdBox Then
                ctl.Text = ""
            End If
		Next 
	End Sub
	
End Class
