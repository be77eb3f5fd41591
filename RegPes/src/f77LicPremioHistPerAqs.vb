' Lets the user pick an employee through CRMATR1, lists that employee's premium-leave acquisition
' periods in grCot, and creates, rebuilds or deletes those entries. Data moves between this form
' and the modal edit form through shared P_hla* variables and P_CodRetorno. Rows are read back
' into those variables, the edit form is shown, and the values left afterwards drive the save
' loops. Each period is saved twice: once through oHstLG and once through oProgLP. Form_Load must
' bind both objects to the connection, and CRMATR1_Resposta must set P_hlaCodPessoa, before
' sCarregaGrid or any save runs.
Imports VBLibrary
Imports ADODB

Partial Friend Class f77LicPremioHistPerAqs
	Inherits VBLibrary.VB6Form
	
	''' <summary>
	''' Set True while Form_Load starts the selection control and reset to False once that start
	''' succeeds.
	''' </summary>
	Private lfLoading As Short
	''' <summary>
	''' History object. sCarregaGrid walks its result set with MontaSet and LeProximo, and both save
	''' loops write one record per period through it.
	''' </summary>
	Private oHstLG As New oHistLicPremioGozo
	''' <summary>
	''' Programming object. It receives a record matching each saved history period, and its Exclui
	''' removes entries when Historico is True.
	''' </summary>
	Private oProgLP As New o77LicPremioProgramacao
    ''' <summary>
    ''' Privilege key filled in Form_Load and passed to every privilege check made before delete,
    ''' edit and print.
    ''' </summary>
    Private lsUsrPrivInd As String = ""
	' P_ModoOperacao for f77LicPremioHistPerAqsEdita: 0 edits the chosen record, any other value inserts.
	Private Enum ModoAcesso
		macAlterar = 0
		macIncluir = 1
	End Enum

	<System.Diagnostics.DebuggerNonUserCode()> _
	Public Sub New()
		MyBase.New()
		InitializeComponents()
	End Sub

	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub InitializeComponents()
		Me.ObjectIsInitializing = True
		InitializeComponent()
		Me.ObjectIsInitializing = False
	End Sub
	
	''' <summary>
	''' Deletes the grid row chosen in grCot_Click after a privilege check and a Yes/No
	''' confirmation, then reloads the grid.
	''' </summary>
	Private Sub sExclui()
		Dim liRes As Short
		
		If CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.privExclusao, 0) = False Then Exit Sub
		
		' The toolbar is reset and CRMATR1 unlocked before the confirmation, so they stay that way
		' even when the user answers No.
		With CRTBAR1
			.CR_SetBotao(CRToolBar80.crEnumTBBotoes.tbbExclui, CRToolBar80.crEnumTBBotaoStatus.tbsDesabilitado)
			.CR_SetBotao(CRToolBar80.crEnumTBBotoes.tbbFechar, CRToolBar80.crEnumTBBotaoStatus.tbsDesabilitado)
			.CR_SetBotao(CRToolBar80.crEnumTBBotoes.tbbAltera, CRToolBar80.crEnumTBBotaoStatus.tbsDesabilitado)
			.CR_SetBotao(CRToolBar80.crEnumTBBotoes.tbbInclui, CRToolBar80.crEnumTBBotaoStatus.tbsInvisivel)
		End With
		CRMATR1.CR_iBloqueado = False
		
		liRes = CR77Lib.oErr.CR_Msg(12, 292, "Exclusão")
		If liRes <> vbYes Then
			Exit Sub
		End If
		
		On Error GoTo Atualiza_Err
		
		Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass
		
		' Reads the current row: column 0 is the start, column 1 the end, and hidden column 11 is
		' NroSeq. An empty column 11 makes CShort raise, which jumps to Atualiza_Err.
		With grCot
			.Col = 0
			P_hlaData = grCot.Text
			.Col = 1
			P_hlaData1 = grCot.Text
			.Col = 11
			P_hlaNroSeq = CShort(grCot.Text)
		End With
		' The record is removed by person, acquisition start, the competence from
		' BuscaCompetencia(0) and NroSeq, with Historico set.
		With oProgLP
			.CodPessoa = P_hlaCodPessoa
			.InicPerAquisitivo = P_hlaData
			.CompetLP = .BuscaCompetencia(0)
			.NroSeq = P_hlaNroSeq
			.Historico = True
			.Exclui()
		End With
		oAudit.CR_Registra("Hist. Licença Prêmio/Exclui/Matr.: " & P_hlaMatricula & " - " & P_hlaNomePessoa)
		Call sCarregaGrid()
		
		Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
		Exit Sub
Atualiza_Err: 
		' A CR_TrataErros result of 4 makes Resume retry the failing statement. Any other result
		' abandons the delete and only restores the pointer.
		liRes = oErr.CR_TrataErros(Err.Number, ErrorToString, 0, "Atualização")
		If liRes = 4 Then
			Resume 
		End If
		Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
	End Sub
	
	''' <summary>
	''' Forwards errors raised by the selection control to oErr, shown with the critical icon.
	''' </summary>
	Private Sub CRMATR1_Erro(ByVal CodErro As Integer, ByVal Descricao As String, ByVal Onde As String, ByVal Tipo As Short) Handles CRMATR1.Erro
		Dim liRes As Short
		liRes = oErr.CR_ExibeErros(CodErro, Descricao, vbCritical, Onde, Tipo)
	End Sub
	
	''' <summary>
	''' Status True means an employee was picked. False clears the screen and restarts the
	''' selection.
	''' </summary>
	Private Sub CRMATR1_Resposta(ByVal Status As Boolean) Handles CRMATR1.Resposta
		VB6Methods.DoEvents6()
		
		If Status Then
			' These shared values must be set before sCarregaGrid, which filters by P_hlaCodPessoa
			' and writes P_hlaMatricula to the audit log.
			P_hlaCodAgrupMatr = CRMATR1.CR_oCodAgrupMatr
			P_hlaCodPessoa = CRMATR1.CR_oCodPessoa
			P_hlaMatricula = CRMATR1.CR_oMatricula
			P_hlaNroFilial = CRMATR1.CR_oNroFilial
			P_hlaNomePessoa = CRMATR1.CR_oNomePessoa
			Call sCarregaGrid()
			
			CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.tbbInclui, CRToolBar80.crEnumTBBotaoStatus.tbsHabilitado)
		Else
			Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass
			' Setting Rows to 1 drops every data row. The grid is then refilled with blank rows,
			' as many as its height divided by 230.
			grCot.Rows = 1
			grCot.Rows = (grCot.Height / 230)
			' A value of -1 for person and matricula marks that no employee is selected.
			P_hlaCodPessoa = -1
			P_hlaMatricula = -1
			P_hlaNroFilial = 0
			
			CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.tbbFechar)
			Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
			
			CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.tbbInclui, CRToolBar80.crEnumTBBotaoStatus.tbsDesabilitado)
			
			' Restarts the selection with Candidato 0 so another employee can be chosen. The
			' returned value is not checked.
			CRLibMatric.MATRIC.Candidato = 0
			Dim liResp As Short = CRLibMatric.CR_fStartMATRIC(CRMATR1)
			
			Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
		End If
	End Sub
	
	''' <summary>
	''' Dispatches on Button.Key. Every error goes to Operacao_Err, and both paths end at
	''' Operacao_End, which restores the pointer.
	''' </summary>
	Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado
		
		On Error GoTo Operacao_Err
		
		Dim i As Short
		Dim liNroReg As Short
		Dim lsData As String
		Dim lsData1 As String
		Dim liRetorno As Short
		
		lsData = ""
		lsData1 = ""
		Select Case Button.Key
			
			Case "SAI"
				VB6Methods.Unload6(Me)
				Exit Sub
				
			Case "INCLUI"
				' The mode is set before the employee check, so it stays macIncluir even when the
				' handler stops at the warning.
				P_ModoOperacao = ModoAcesso.macIncluir
				If CRMATR1.CR_oCodPessoa <= 0 Then
					VB6Methods.MsgBox6("Matrícula não informada!", vbCritical, "Aviso")
					Exit Sub
				End If
				P_hlaMatricula = CRMATR1.CR_oMatricula
				' Show(1) is modal, so the code below runs only after the edit form closes, using
				' the P_hla* and P_CodRetorno values present at that point.
				f77LicPremioHistPerAqsEdita.Show(1, Nothing)
				VB6Methods.DoEvents6()
				Refresh()
				' One period per 6 days, rounded up as the grid groups them: 15 days give 3 periods
				' (6, 6 and 3 days), and 3 days give 1.
				liNroReg = CR77Lib.oModObj.RoundUp(P_hlaNroDias / 6)
				' When P_CodRetorno is zero nothing is saved, but the grid is still reloaded and
				' Fechar clicked.
				If P_CodRetorno <> 0 Then
					For i = 1 To liNroReg
						' The first period starts on P_hlaData, and each later one starts a year
						' after the previous start. Each ends one day before the next start, so a
						' period starting on 1 March ends on the last day of February, the 28th or
						' 29th. As on Editar, the last one is cut short to the end in P_hlaData1.
						If lsData = "" Then
							lsData = P_hlaData
						Else
							lsData = VB6VariantMethods.DateAdd6("yyyy", 1, VB6Methods.CDate6(lsData))
						End If
						' Worked example: P_hlaData 10/05/2018, P_hlaData1 20/11/2019 and 12 days
						' give two periods. The first runs 10/05/2018 to 09/05/2019. The second
						' runs from 10/05/2019, and its computed end of 09/05/2020 is cut to
						' 20/11/2019.
						lsData1 = VB6VariantMethods.DateAdd6("yyyy", 1, VB6Methods.CDate6(lsData))
						lsData1 = VB6VariantMethods.DateAdd6("d", -1, VB6Methods.CDate6(lsData1))
						If VB6Methods.CDate6(lsData1) > VB6Methods.CDate6(P_hlaData1) Then
							lsData1 = P_hlaData1
						End If
						' Every period gets the same total NroDias, NroSeq and fruition dates.
						' AlteracaoManual 1 is what sCarregaGrid shows as "*" in column 10.
						With oHstLG
							.CodPessoa = P_hlaCodPessoa
							.InicPerAquisitivo = lsData
							.FimPerAquisitivo = lsData1
							.InicUsofruicao = P_hlaInicUsofruicao
							.FimUsofruicao = P_hlaFimUsofruicao
							.TipoLicenca = P_hlaTipoLicenca
							.AbonoPecuniario = P_hlaAbonoPecuniario
							' CInt raises on text that is not a number, such as an empty string.
							' That jumps to Operacao_Err and skips the remaining periods, while
							' periods already saved stay.
							.CompetPagamento = CInt(P_hlaCompetPagamento)
							.DataPagamento = P_hlaDataPagamento
							.NroSeq = P_hlaNroSeq
							.NroDias = P_hlaNroDias
							.AlteracaoManual = 1
							.Status = P_hlaStatus
							.Situacao = 0
							.Observacao = P_hlaObservacao
							.Salva(1)
							' Retorno above 2 shows the message for that code, and 0 writes the
							' audit line. 1 and 2 pass silently, and the loop continues in every
							' case.
							If .Retorno > 2 Then
								liRetorno = oErr.CR_Msg(.Retorno, 16, "Salva")
							Else
								If .Retorno = 0 Then
									oAudit.CR_Registra("Hist. Licença Prêmio/Edita/Matr.: " & P_hlaMatricula & " - " & P_hlaNomePessoa)
								End If
							End If
						End With
						
						' The matching programming record for the same period is saved with
						' Historico True. Here CompetLP comes from the payment competence, not
						' from BuscaCompetencia.
						With oProgLP
							.CodPessoa = P_hlaCodPessoa
							.NroMatrExterno = P_hlaMatricula
							.InicPerAquisitivo = lsData
							.FimPerAquisitivo = lsData1
							.InicUsofruicao = P_hlaInicUsofruicao
							.FimUsofruicao = P_hlaFimUsofruicao
							.TipoLicenca = P_hlaTipoLicenca
							.AbonoPecuniario = P_hlaAbonoPecuniario
							.DataPagamento = P_hlaDataPagamento
							.CompetPagamento = CInt(P_hlaCompetPagamento)
							.CompetLP = CInt(P_hlaCompetPagamento)
							.NroDias = P_hlaNroDias
							.NroSeq = P_hlaNroSeq
							.Status = P_hlaStatus
							.Historico = True
							.Situacao = 0
							.Observacao = P_hlaObservacao
							.Salva(1)
							If .Retorno > 2 Then
								liRetorno = oErr.CR_Msg(.Retorno, 16, "Salva")
							Else
								If .Retorno = 0 Then
									oAudit.CR_Registra("Hist. Licença Prêmio/Edita/Matr.: " & P_hlaMatricula & " - " & P_hlaNomePessoa)
								End If
							End If
						End With
					Next 
				End If
				' The reload and the Fechar click run whether or not anything was saved.
				Call sCarregaGrid()
				CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.tbbFechar)
			Case "EDITA"
				With grCot
					.Col = 0
					' An empty column 0 means no data row is selected, so the handler only clicks
					' Fechar.
					If Trim(grCot.Text) = "" Then
						CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.tbbFechar)
						Exit Sub
					End If
				End With
				
				If CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.privAlteracao, 0) = False Then Exit Sub
				
				Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass
				
				' Loads the selected row into the shared variables so the edit form opens on it.
				With grCot
					.Col = 0
					P_hlaData = grCot.Text
					.Col = 1
					P_hlaData1 = grCot.Text
					.Col = 2
					P_hlaInicUsofruicao = grCot.Text
				End With
				P_hlaMatricula = CRMATR1.CR_oMatricula
				With grCot
					.Col = 11
					P_hlaNroSeq = CShort(grCot.Text)
				End With
				P_ModoOperacao = ModoAcesso.macAlterar
				f77LicPremioHistPerAqsEdita.Show(1, Nothing)
				VB6Methods.DoEvents6()
				Refresh()
				
				' The old programming record is deleted first and the periods are then recreated.
				' The key uses P_hlaData as it stands after the edit form closes.
				If P_CodRetorno <> 0 Then
					With oProgLP
						.CodPessoa = P_hlaCodPessoa
						.NroMatrExterno = P_hlaMatricula
						.InicPerAquisitivo = P_hlaData
						.CompetLP = .BuscaCompetencia(0)
						.NroSeq = P_hlaNroSeq
						.Exclui()
					End With
					
					' Rebuilt as Incluir builds them: one period per 6 days, rounded up.
					liNroReg = CR77Lib.oModObj.RoundUp(P_hlaNroDias / 6)
					' lsData was set to "" at the top of this handler, so the first period again
					' starts at P_hlaData. With P_hlaNroDias 12, two periods are written.
					For i = 1 To liNroReg
						If lsData = "" Then
							lsData = P_hlaData
						Else
							lsData = VB6VariantMethods.DateAdd6("yyyy", 1, VB6Methods.CDate6(lsData))
						End If
						lsData1 = VB6VariantMethods.DateAdd6("yyyy", 1, VB6Methods.CDate6(lsData))
						lsData1 = VB6VariantMethods.DateAdd6("d", -1, VB6Methods.CDate6(lsData1))
						If VB6Methods.CDate6(lsData1) > VB6Methods.CDate6(P_hlaData1) Then
							lsData1 = P_hlaData1
						End If
						With oHstLG
							.CodPessoa = P_hlaCodPessoa
							.InicPerAquisitivo = lsData
							.FimPerAquisitivo = lsData1
							.InicUsofruicao = P_hlaInicUsofruicao
							.FimUsofruicao = P_hlaFimUsofruicao
							.TipoLicenca = P_hlaTipoLicenca
							.AbonoPecuniario = P_hlaAbonoPecuniario
							.DataPagamento = P_hlaDataPagamento
							.CompetPagamento = CInt(P_hlaCompetPagamento)
							.NroDias = P_hlaNroDias
							.NroSeq = P_hlaNroSeq
							.AlteracaoManual = 1
							.Status = P_hlaStatus
							.Situacao = 0
							.Observacao = P_hlaObservacao
							.Salva(1)
							If .Retorno > 2 Then
								liRetorno = oErr.CR_Msg(.Retorno, 16, "Salva")
							Else
								If .Retorno = 0 Then
									oAudit.CR_Registra("Hist. Licença Prêmio/Edita/Matr.: " & P_hlaMatricula & " - " & P_hlaNomePessoa)
								End If
							End If
						End With
						
						With oProgLP
							.CodPessoa = P_hlaCodPessoa
							.InicPerAquisitivo = lsData
							.FimPerAquisitivo = lsData1
							.InicUsofruicao = P_hlaInicUsofruicao
							.FimUsofruicao = P_hlaFimUsofruicao
							.TipoLicenca = P_hlaTipoLicenca
							.AbonoPecuniario = P_hlaAbonoPecuniario
							.DataPagamento = P_hlaDataPagamento
							.CompetPagamento = CInt(P_hlaCompetPagamento)
							.CompetLP = CInt(P_hlaCompetPagamento)
							.NroDias = P_hlaNroDias
							.NroSeq = P_hlaNroSeq
							.Historico = True
							.Status = P_hlaStatus
							.Situacao = 0
							.Observacao = P_hlaObservacao
							.Salva(1)
							If .Retorno > 2 Then
								liRetorno = oErr.CR_Msg(.Retorno, 16, "Salva")
							Else
								If .Retorno = 0 Then
									oAudit.CR_Registra("Hist. Licença Prêmio/Edita/Matr.: " & P_hlaMatricula & " - " & P_hlaNomePessoa)
								End If
							End If
						End With
					Next 
				End If
				' Same ending as Incluir: the grid is reloaded and Fechar clicked, even when the
				' edit was cancelled.
				Call sCarregaGrid()
				CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.tbbFechar)
			Case "EXCLUI"
				Call sExclui()
				
			Case "CANCELA"
				' Returns the toolbar to its no-row state and unlocks CRMATR1, undoing what
				' grCot_Click set.
				With CRTBAR1
					.CR_SetBotao(CRToolBar80.crEnumTBBotoes.tbbInclui, CRToolBar80.crEnumTBBotaoStatus.tbsHabilitado)
					.CR_SetBotao(CRToolBar80.crEnumTBBotoes.tbbExclui, CRToolBar80.crEnumTBBotaoStatus.tbsDesabilitado)
					.CR_SetBotao(CRToolBar80.crEnumTBBotoes.tbbFechar, CRToolBar80.crEnumTBBotaoStatus.tbsDesabilitado)
					.CR_SetBotao(CRToolBar80.crEnumTBBotoes.tbbAltera, CRToolBar80.crEnumTBBotaoStatus.tbsDesabilitado)
				End With
				CRMATR1.CR_iBloqueado = False
				
			Case "IMPRIME"
				If CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.privImpressao, 0) = False Then Exit Sub
				
				Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass
				
				' Show(0) is not modal, so the pointer is restored as soon as the print form
				' opens.
				f77LicPremioHistImp.Show(0, Nothing)
				VB6Methods.DoEvents6()
				Refresh()
				Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
				
		End Select
Operacao_End: 
		Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
		Exit Sub
		
Operacao_Err: 
		Dim liRes As Short
		' Every error is shown once and then left behind through Resume Operacao_End; unlike
		' sExclui, there is no retry.
		liRes = oErr.CR_ExibeErros(Err.Number, Err.Description, vbCritical, "Operação", 0)
		Resume Operacao_End
	End Sub
	
	''' <summary>
	''' Binds the data objects, lays out the grid and starts employee selection. If the selection
	''' cannot start, the form unloads.
	''' </summary>
	Private Sub Form_Load() Handles MyBase.Load
        ' #UsesHelpContextID#
        setaHelpContextID(Me)
		Me.Icon = CR77LibView.FMDI.Icon
        lsUsrPrivInd = A_Priv.HistLicPremio
        ' Both objects need the connection and database class before sCarregaGrid or any save
        ' touches them.
        oHstLG.BD = HSIS.BDConexao
        oHstLG.TipoBanco = HSIS.BDClasse
        oProgLP.BD = HSIS.BDConexao
        oProgLP.TipoBanco = HSIS.BDClasse
        
        CRTBAR1.CR_MostraTitulo(HSIS.MostraTituloTBar)
        CRTBAR1.CR_SetBarra("1222221")
        Me.Left = 45
        Me.Top = 45
        Call sMontaGrid()
        lfLoading = True
		' Restricts the selection to admission-registry employees in any last situation.
		With CRLibMatric.MATRIC
			.Cadastro = CRSelMat80.crEnumTipoCadastro.tpcADMISSAO
			.Pessoa = CRSelMat80.crEnumTipoPessoa.tppFUNCIONARIO
			.Situacao = CRSelMat80.crEnumUltimaSituacao.ultSitTODOS
			.PermiteSelecao = True
		End With
		Dim liResp As Boolean = CRLibMatric.CR_fStartMATRIC(CRMATR1)
		' When the start fails the form unloads, so no grid load or toolbar action runs without a
		' selection control.
		If liResp Then
			lfLoading = False
		Else
			VB6Methods.Unload6(Me)
		End If
	End Sub
	
	Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
		On Error Resume Next
		Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass
		Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
	End Sub
	
	''' <summary>
	''' A click on a data row enables the row actions and locks the employee selection. A click on
	''' an empty row only clicks Fechar.
	''' </summary>
	Private Sub grCot_Click() Handles grCot.Click
		With grCot
			.Col = 0
			If Trim(grCot.Text) = "" Then
				CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.tbbFechar)
				Exit Sub
			End If
		End With
		' With a row chosen, Exclui, Fechar and Altera are enabled, while Inclui and Salva are
		' disabled.
		CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.tbbSalva, CRToolBar80.crEnumTBBotaoStatus.tbsDesabilitado)
		CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.tbbExclui, CRToolBar80.crEnumTBBotaoStatus.tbsHabilitado)
		CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.tbbInclui, CRToolBar80.crEnumTBBotaoStatus.tbsDesabilitado)
		CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.tbbFechar, CRToolBar80.crEnumTBBotaoStatus.tbsHabilitado)
		CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.tbbAltera, CRToolBar80.crEnumTBBotaoStatus.tbsHabilitado)
		' The lock keeps the employee from changing while a row is chosen. CANCELA and sExclui
		' release it.
		CRMATR1.CR_iBloqueado = True
		
		With grCot
			.Col = 0
			' Extends the selection to the last column so the whole row is highlighted.
			.ColSel = .Cols - 1
		End With
	End Sub
	
	Private Sub grCot_DblClick() Handles grCot.DblClick
		' Double-click needs the edit privilege. On a data row it clicks Altera, and Fechar is
		' clicked in every case that passes the check.
		If CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.privAlteracao, 0) = False Then Exit Sub
		With grCot
			.Col = 0
			If Trim(grCot.Text) = "" Then
			Else
				On Error GoTo Atualiza_Err
				
				Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass
				
				CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.tbbAltera)
			End If
		End With
		
		CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.tbbFechar)
		Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
		Exit Sub
Atualiza_Err: 
		Dim liRes As Short
		' A result of 4 retries the failing statement, the same rule as in sExclui.
		liRes = oErr.CR_TrataErros(Err.Number, ErrorToString, 0, "Atualização")
		If liRes = 4 Then
			Resume 
		End If
		Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
	End Sub
	
	''' <summary>
	''' Fills grcot with one row per history record of P_hlaCodPessoa. Each row shows the period,
	''' fruition, payment, type, avos, a days slice and the status. NroSeq goes into hidden column
	''' 11.
	''' </summary>
	Private Sub sCarregaGrid()
		Dim lsData As String
		Dim liRow As Short
		Dim liCol As Short
		Dim liNroRegistros As Integer
		Dim liNroRegLP As Integer
		Dim lbFruicaoOK As Boolean
		Dim liMesesGozo As Short
        Dim liDiasGozo As Integer
        Dim lsDataSoma As String
        Dim tAfast As TD_AFA_LP
		Dim liResiduoLP As Double
		Dim liQtdeLPPorPeriodo As Short
		Dim liContInsert As Double

        lsData = ""
		
		On Error GoTo Exibicao_Err
        Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass
        With grCot
            ' Setting Rows to 1 clears the old rows. Setting it to 13 leaves the header plus 12
            ' blank rows.
            .Rows = 1
            .Rows = 0 + 13
        End With
        grCot.Enabled = True
        With oHstLG
            .CodPessoa = P_hlaCodPessoa
            ' The start date is fetched before the set is built. If it is empty, a warning is
            ' shown and the grid stays blank.
            lsData = oHstLG.fBuscaInicioPerAqsLP
            .TotalSet = True
            .MontaSet()
        End With
        If Trim(lsData) = "" Then
            VB6Methods.MsgBox6("Colaborador não possui Data de Início de Licença Prêmio Cadastrada!", vbCritical, "Aviso")
            Exit Sub
        End If
        liRow = 1
		liContInsert = 0
		
		' A Retorno of 0 marks a current record. LeProximo at the bottom advances, and any other
		' value ends the loop.
		Do While oHstLG.Retorno = 0
			
            ' Rows grows with each record so 12 blank rows always remain below the last filled
            ' one.
            grCot.Rows = liRow + 13

            tAfast = fRetornaAfastRemuneradoLP(P_hlaCodPessoa, oHstLG.InicPerAquisitivo, oHstLG.FimPerAquisitivo)
            liNroRegistros = 0
            liDiasGozo = 0
            liNroRegLP = 0

            ' liNroRegLP is the number of month boundaries between absence start and return, as
            ' DateDiff "m" counts them. For example, 15/01/2020 to 10/04/2020 gives 3, which is
            ' later deducted from the avos.
            If tAfast.DiasAfastados > 0 Then
                liDiasGozo = DateDiff("d", CDate(oHstLG.InicPerAquisitivo), CDate(tAfast.DataAfastamento))
                liNroRegLP = DateDiff("m", CDate(tAfast.DataAfastamento), CDate(tAfast.DataRetorno))
                For liCol = 0 To liNroRegLP - 1
                    lsDataSoma = DateAdd("m", CDbl(liCol), CDate(tAfast.DataAfastamento))
                    If Month(CDate(lsDataSoma)) = 2 And liCol + 1 < liNroRegLP Then
                        If IsDate("29/02" & Year(CDate(lsDataSoma))) Then
                            liNroRegistros = liNroRegistros + 1
                        End If
                    End If
                    If liCol = liNroRegLP - 1 And Month(CDate(lsDataSoma)) = 2 Then
                        If tAfast.DataRetorno = "29/02" & Year(CDate(tAfast.DataRetorno)) Then
                            liNroRegistros = liNroRegistros + 1
                        End If
                    End If
                Next
                lsDataSoma = DateAdd("d", 365 - liDiasGozo - 1 + liNroRegistros, CDate(tAfast.DataRetorno))
                
            End If

            'verifica se o período de Fruição já foi apurado
            lbFruicaoOK = True
            ' Fruition dates and the "*" mark are hidden when the fruition start is not a date,
            ' unless Status is 3.
            If Not VB6Methods.IsDate6(oHstLG.InicUsofruicao) And (Not oHstLG.Status = 3) Then
                lbFruicaoOK = False
            End If

            'Escreve a quantidade de meses excedentes
            If (Not oHstLG.Status = 6) And (Not oHstLG.TipoLicenca = 7) Then
                ' DateDiff "yyyy" counts calendar-year boundaries, not full years. A start of
                ' 15/12/2022 with today at 10/01/2024 already gives 2.
                If VB6VariantMethods.DateDiff6("yyyy", VB6Methods.CDate6(oHstLG.InicPerAquisitivo), Today) < 2 Then
                    liMesesGozo = VB6VariantMethods.DateDiff6("m", VB6Methods.CDate6(oHstLG.InicPerAquisitivo), Today)
                    ' A month that has not yet reached the start's day is not counted. Start
                    ' 20/03/2023 with today 10/09/2023 gives 6 - 1 = 5.
                    If Day(VB6Methods.CDate6(oHstLG.InicPerAquisitivo)) > Day(Today) Then
                        liMesesGozo = liMesesGozo - 1
                    End If
                    ' The floor at zero is applied before the absence months are deducted.
                    If liMesesGozo < 0 Then
                        liMesesGozo = 0
                    End If
                    If liNroRegLP > 0 Then
                        liMesesGozo = liMesesGozo - liNroRegLP
                    End If
                    If liMesesGozo > 12 Then
                        liMesesGozo = 12
                    End If
                Else
                    ' Older periods take two avos per day, capped at 12: 4 days give 8, and 6 or
                    ' more give 12.
                    liMesesGozo = oHstLG.NroDias * 2
                    If liMesesGozo > 12 Then
                        liMesesGozo = 12
                    End If
                End If
            Else
                liMesesGozo = oHstLG.NroDias * 2
                ' For Status 6 or type 7, the value is the months between start and end. For
                ' example, 01/03/2020 to 28/02/2021 gives 11.
                liMesesGozo = VB6VariantMethods.DateDiff6("m", oHstLG.InicPerAquisitivo, oHstLG.FimPerAquisitivo)
                If liMesesGozo > 12 Then
                    liMesesGozo = 12
                End If
            End If

            grCot.Row = liRow
            grCot.Col = 0
            grCot.set_ColAlignment(0, MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
            ' Columns 0 and 1 hold dd/mm/yyyy text, which sExclui and Editar read back into
            ' P_hlaData and P_hlaData1.
            grCot.Text = VB6Methods.Format6(VB6Methods.CDate6(oHstLG.InicPerAquisitivo), "dd/mm/yyyy", 0, 0)
            grCot.Col = 1
            grCot.set_ColAlignment(1, MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
            grCot.Text = VB6Methods.Format6(oHstLG.FimPerAquisitivo, "dd/mm/yyyy", 0, 0)
            grCot.Col = 2
            grCot.set_ColAlignment(2, MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
            grCot.Text = "" & If(lbFruicaoOK, oHstLG.InicUsofruicao, "")
            grCot.Col = 3
            grCot.set_ColAlignment(3, MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
            grCot.Text = "" & If(lbFruicaoOK, oHstLG.FimUsofruicao, "")
            grCot.Col = 4
            grCot.set_ColAlignment(4, MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
            grCot.Text = "" & oHstLG.DataPagamento
            grCot.Col = 5
            grCot.set_ColAlignment(5, MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom)
            grCot.Text = oHstLG.TipoLicenca & " - " & fBuscaDescricaoTipoLicenca(oHstLG.TipoLicenca)
            grCot.Col = 6
            grCot.set_ColAlignment(6, MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
            grCot.Text = liMesesGozo & ""

			' The days are sliced into steps of 6 across consecutive records, with liContInsert
			' counting them. With NroDias 8, RoundUp gives 2, so the rows show 6 and then 8 - 6 =
			' 2, and the counter resets to 0 for the next group.
			liResiduoLP = oHstLG.NroDias
			liQtdeLPPorPeriodo = CR77Lib.oModObj.RoundUp(liResiduoLP / 6)
			liContInsert = liContInsert + 1
			liResiduoLP = 6
			If liContInsert >= liQtdeLPPorPeriodo Then
				liResiduoLP = CDbl(oHstLG.NroDias) - ((liContInsert - 1) * 6)
			End If
			If liContInsert >= liQtdeLPPorPeriodo Then
				liContInsert = 0
			End If
            grCot.Col = 7
            grCot.set_ColAlignment(7, MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
            grCot.Text = liResiduoLP & ""
            grCot.Col = 8
            grCot.set_ColAlignment(8, MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom)
            grCot.Text = ""
            ' Prefixing "0" lets an empty status convert to 0, which has no description.
            grCot.Text = oHstLG.Status & " - " & fBuscaDescricaoStatus(CShort("0" & oHstLG.Status))
            ' Any period below 12 avos is shown as not computed, unless its status is 6 or 3.
            If (liMesesGozo < 12) And Not oHstLG.Status = 6 And Not oHstLG.Status = 3 Then
                grCot.Text = "2 - Não Apurado"
            End If
            grCot.Col = 9
            grCot.set_ColAlignment(9, MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom)
            grCot.Text = ""
            grCot.Col = 10
            grCot.set_ColAlignment(10, MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
            If lbFruicaoOK Then
                grCot.Text = "" & If(oHstLG.AlteracaoManual = 1, "*", "")
            End If
            grCot.Col = 11
            ' The hidden column holds NroSeq, which sExclui and Editar read back with CShort.
            grCot.Text = Val(oHstLG.NroSeq)
            liRow = liRow + 1
            oHstLG.LeProximo()
		Loop 
		Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
		Exit Sub
		
		
Exibicao_Err: 
		Dim liRetorno As Short
		liRetorno = oErr.CR_TrataErros(Err.Number, ErrorToString, 0, "Exibição da Tela")
		' A result of 5 makes Resume Next skip the failing statement and continue the row. Any
		' other result stops the load with the pointer restored.
		If liRetorno = 5 Then
			Resume Next
		End If
		Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
		Exit Sub
		
		
	End Sub
	
	''' <summary>
	''' Returns the newest type '05' absence that starts inside the given period. DiasAfastados is
	''' the day count to its return. If there is none, it returns empty dates and 0.
	''' </summary>
	Private Function fRetornaAfastRemuneradoLP(ByVal pCodPessoa As Integer, ByVal pIniPeriodo As String, ByVal pFimPeriodo As String) As TD_AFA_LP
		'----------------------------------------------------------------------------------------------------
		'Lê uma tabela de afastamento para retornar a data de retorno de um determinado tipo de afastamento
		'----------------------------------------------------------------------------------------------------
		
        On Error GoTo Erro

        Dim lsSQL As String = ""
        Dim tRS As ADODB.Recordset
        Dim tAfa As TD_AFA_LP

        tAfa.DataAfastamento = ""
        tAfa.DataRetorno = ""
        tAfa.DiasAfastados = 0

        lsSQL = "SELECT * "
        lsSQL = lsSQL & " FROM HIST_AFASTAMENTO "
        lsSQL = lsSQL & " WHERE hafCodPessoa = " & pCodPessoa
        ' Both bounds are inclusive, and the dates are formatted by oLib for HSIS.BDClasse.
        lsSQL = lsSQL & " AND hafDataInicioAfast >= " & oLib.CR_fFormatData(pIniPeriodo, HSIS.BDClasse)
        lsSQL = lsSQL & " AND hafDataInicioAfast <= " & oLib.CR_fFormatData(pFimPeriodo, HSIS.BDClasse)
        lsSQL = lsSQL & " AND hafTipoAfastamento = '05' "
        ' The newest absence comes first, and only that first row is read.
        lsSQL = lsSQL & " ORDER BY hafDataInicioAfast DESC"

		tRS = HSIS.BDConexao.Execute(lsSQL, , 0)
		If Not tRS.EOF Then
			' A null or non-date return leaves the defaults. DiasAfastados then stays 0, which the
			' caller treats as no absence.
			If Not IsDBNull(tRS.Fields("hafDataRetorno").Value) Then
				If VB6Methods.IsDate6(tRS.Fields("hafDataRetorno").Value) Then
                    tAfa.DataAfastamento = "" & tRS.Fields("hafDataInicioAfast").Value
                    tAfa.DataRetorno = "" & tRS.Fields("hafDataRetorno").Value
                    tAfa.DiasAfastados = VB6VariantMethods.DateDiff6("d", VB6Methods.CDate6(tRS.Fields("hafDataInicioAfast").Value), VB6Methods.CDate6(tRS.Fields("hafDataRetorno").Value))
				End If
			End If
        End If
        fRetornaAfastRemuneradoLP = tAfa

Sair:
        Exit Function
Erro:
        ' Errors are reported under the "sCarregaGrid" label. Resume Sair returns whatever result
        ' had been assigned, which is the default when the failure came before it.
        oErr.CR_TrataErros(Err.Number, ErrorToString, 0, "sCarregaGrid")
        Resume Sair
	End Function
	
	''' <summary>
	''' Lays out 12 columns and the header row. Column 11 has width 0, so NroSeq stays hidden but
	''' readable.
	''' </summary>
	Private Sub sMontaGrid()
		With grCot
			.Rows = 30
			.Cols = 12
			.set_ColWidth(0, 1200)
			.set_ColWidth(1, 1200)
            .set_ColWidth(2, 1200)
            .set_ColWidth(3, 1200)
            .set_ColWidth(4, 1200)
            .set_ColWidth(5, 2000)
            .set_ColWidth(6, 460)
			.set_ColWidth(7, 500)
			.set_ColWidth(8, 1250)
			.set_ColWidth(9, 2030)
			.set_ColWidth(10, 350)
			.set_ColWidth(11, 0)
            .set_FixedAlignment(0, MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
            .set_FixedAlignment(1, MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
            .set_FixedAlignment(2, MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
            .set_FixedAlignment(3, MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
            .set_FixedAlignment(4, MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
            .set_FixedAlignment(5, MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom)
            .set_FixedAlignment(6, MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
            .set_FixedAlignment(7, MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
            .set_FixedAlignment(8, MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom)
            .set_FixedAlignment(9, MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom)
            .set_FixedAlignment(10, MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
			.Row = 0
			.Col = 0
            .Text = "Período Inicial"
			.Col = 1
            .Text = "Período Final"
			.Col = 2
            .Text = "Fruição Inicial"
            .Col = 3
            .Text = "Fruição Final"
            .Col = 4
            .Text = "Data Pagto"
            .Col = 5
            .Text = "Tipo de Licença Prêmio"
            .Col = 6
            .Text = "Avos"
            .Col = 7
            .Text = "Dias"
            .Col = 8
            .Text = "Status"
			.Col = 9
			.Text = "Sit. Período de Gozo"
			.Col = 10
			.Text = "*"
            .Col = 11
            .Text = ""
        End With
	End Sub
	
	Private Function fBuscaDescricaoTipoLicenca(ByVal pTipoLicenca As Short) As String
		
		'---------------------------------------------------------------------
		'Função criada para buscar a descrição da Tipo de Licença
		'---------------------------------------------------------------------
		Dim lsRet As String
        lsRet = ""
		
		' Codes outside 1 to 13 return "", so the grid shows only the number followed by " - ".
		Select Case pTipoLicenca
            Case 1
                lsRet = "Gozo Integral"
            Case 2
                lsRet = "Gozo Primeiro Período"
            Case 3
                lsRet = "Gozo Segundo Período"
            Case 4
                lsRet = "Pecúnia Integral Caso Social"
            Case 5
                lsRet = "Pecúnia Parcial ACT"
            Case 6
                lsRet = "Pecúnia 20%"
            Case 7
                lsRet = "Indenização por Rescisão"
            Case 8
                lsRet = "Licença Sem Vencimento"
            Case 9
                lsRet = "Reintegração"
            Case 10
                lsRet = "Gozo Parcelado"
            Case 11
                lsRet = "Pecúnia Caso Social"
            Case 12
                lsRet = "Pecúnia ACT"
            Case 13
                lsRet = "Sem Direito"
        End Select

        fBuscaDescricaoTipoLicenca = lsRet
	End Function

    Private Function fBuscaDescricaoStatus(ByVal pStatus As Short) As String

        '---------------------------------------------------------------------
        'Função criada para buscar a descrição do Status
        '---------------------------------------------------------------------
        Dim lsRet As String
        lsRet = ""

        ' Codes outside 1 to 7 return "". Code 2's text matches the label sCarregaGrid forces for
        ' periods with fewer than 12 avos.
        Select Case pStatus
            Case 1
                lsRet = "Apurado"
            Case 2
                lsRet = "Não Apurado"
            Case 3
                lsRet = "Usufruido"
            Case 4
                lsRet = "Perdido"
            Case 5
                lsRet = "Judicial"
            Case 6
                lsRet = "Rescisão"
            Case 7
                lsRet = "Bloqueado"
        End Select

        fBuscaDescricaoStatus = lsRet
    End Function
End Class
