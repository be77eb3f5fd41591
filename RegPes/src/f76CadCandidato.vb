' Edits the candidate record of one person. The caller sets the person's code, registration
' number, name and the physical/legal and normal/reduced flags through the write-only properties,
' then calls CR_Exibe. CR_Exibe fills the status bar and tab states, and sMostraTela loads the
' stored record through oPessCandidato. The Change and Click handlers of the input controls enable
' the Gravar and Desfazer toolbar buttons unless lfLoading is set. CR_Unload and Form_QueryUnload
' treat an active Gravar button as unsaved edits. Picklist PL1 fills the cargo and
' recruitment-source fields, and choosing tab 3 builds a tree of the person's selection processes
' and their phases.
Partial Friend Class f76CadCandidato
	Inherits VBLibrary.VB6Form
	'Variáveis Privadas a Classe
	'***************************
	Private mCodPessoa As Integer
	''' <summary>
	''' Only shown in the status bar and written to the audit text on save; it takes no part in
	''' loading or saving.
	''' </summary>
	Private mMatricula As Integer
	Private mNomePessoa As String = ""
	Private mPessoaFisica As Boolean
	Private mCadastroNormal As Boolean
	''' <summary>
	''' Set while code fills or clears controls, so the Change and Click events that this raises do
	''' not enable Gravar as if the user had edited something.
	''' </summary>
	Private lfLoading As Boolean
	''' <summary>
	''' 1 when MontaSet found no candidate record (insert), 0 after a record is loaded or saved
	''' (update); Salva receives it and the audit text is built from it.
	''' </summary>
	Private lfModoEdicao As Short
	
	'Objeto Manipulador de Dados (2.o Nível)
	'Aqui é definida a camada de objeto que manipula os dados da entidade
	Private oCandidato As New oPessCandidato
	''' <summary>
	''' Lists the selection processes of the person for the tree on tab 3; oFases lists the phases
	''' of each of those processes.
	''' </summary>
	Private oCandProc As New oCandProcSel
	Private oFases As New oFasesSelecao
	
	
	''' <summary>
	''' An active Gravar button means unsaved edits, so the caller is refused the unload until they
	''' are saved or undone.
	''' </summary>
	Public Sub CR_Unload(ByRef Autorizado As Boolean)
		If CRTBAR1.CR_BotaoAtivo(CRToolBar80.crEnumTBBotoes.crTBBotaoGravar) Then
			Autorizado = False
		Else
			Autorizado = True
		End If
	End Sub
	
	''' <summary>
	''' The write-only properties must be set first, because this reads them to fill the status bar
	''' and sMostraTela loads by mCodPessoa. Returns False when any step raises an error, after
	''' showing it.
	''' </summary>
	Public Function CR_Exibe() As Boolean
		On Error GoTo Trata_erro
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
		CR_Exibe = True
		If mCadastroNormal Then '1-Normal
			stBar.Panels.Item(2).Text = "Normal"
		Else 'Reduzido
			stBar.Panels.Item(2).Text = "Reduzido"
		End If
		If Not mPessoaFisica Then
			stBar.Panels.Item(3).Text = "Jurídica"
			' A legal person gets no access to the first two tabs.
			SSTab1.TabEnabled(0) = False
			SSTab1.TabEnabled(1) = False
		Else
			stBar.Panels.Item(3).Text = "Física"
			' Per the inline note, value 2 lets any user register, and then the first two tabs are
			' disabled just as for a legal person.
			If P_colPesFisCadastro = 2 Then '2-Usuário Qualquer pode Cadastrar
				SSTab1.TabEnabled(0) = False
				SSTab1.TabEnabled(1) = False
			Else
				SSTab1.TabEnabled(0) = True
				SSTab1.TabEnabled(1) = True
			End If
		End If
		stBar.Panels.Item(4).Text = CStr(mMatricula)
		stBar.Panels.Item(5).Text = mNomePessoa
		' Loading before Show makes the form appear already filled; DoEvents6 then lets it paint.
		sMostraTela()
		Me.Show()
		VBLibrary.VB6Methods.DoEvents6()
Trata_Saida: 
		Exit Function
Trata_erro: 
		Call oErr.CR_ExibeErros(Err.Number, Err.Description, MsgBoxStyle.Critical, "Exibição", Nothing)
		CR_Exibe = False
		Resume Trata_Saida
	End Function
	
	
	Public WriteOnly Property CR_PessoaFisica() As Boolean
		Set(ByVal Value As Boolean)
			mPessoaFisica = Value
		End Set
	End Property
	
	Public WriteOnly Property CR_CadastroNormal() As Boolean
		Set(ByVal Value As Boolean)
			mCadastroNormal = Value
		End Set
	End Property
	
	Public WriteOnly Property CR_CodPessoa() As Integer
		Set(ByVal Value As Integer)
			mCodPessoa = Value
		End Set
	End Property
	
	
	Public WriteOnly Property CR_Matricula() As Integer
		Set(ByVal Value As Integer)
			mMatricula = Value
		End Set
	End Property
	
	
	Public WriteOnly Property CR_NomePessoa() As String
		Set(ByVal Value As String)
			mNomePessoa = Value
		End Set
	End Property
	
	''' <summary>
	''' Used by CANCELA before sMostraTela reloads. Clearing under lfLoading keeps Gravar from being
	''' enabled by these assignments.
	''' </summary>
	Private Sub sLimpaTela()
		
		lfLoading = True
		
		txCodCargoPretend.Text = ""
		txCodCargoAltern.Text = ""
		chkManter.Value = VBLibrary.VBRUN.CheckBoxConstants.vbUnchecked
		lblCargo.Caption = ""
		lblCargoAlt.Caption = ""
		txRemMinPretend.Text = ""
		txRemMaxPretend.Text = ""
		txeDtRegistro.Text = ""
		txObservacao.Text = ""
		txNotaConcurso.Text = ""
		txFonteRecrutamento.Text = ""
		lblFonteRecrutamento.Caption = ""
		
		lfLoading = False
		
	End Sub
	
	''' <summary>
	''' MontaSet sets Retorno. 1 means no candidate record yet, so the form switches to insert mode
	''' and leaves the fields as they are. 2 means the person is not registered, so the tabs are
	''' locked. Any other value fills the controls from the record.
	''' </summary>
	Private Sub sMostraTela()
		On Error GoTo Trata_erro
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
		
		With oCandidato
			.CodPessoa = mCodPessoa
			.TotalSet = False
			.MontaSet(0)
			If .Retorno = 1 Then
				stBar.Panels.Item(1).Text = "Inclusão"
				lfModoEdicao = 1
			Else
				If .Retorno = 2 Then
					'Pessoa não cadastrada
					SSTab1.Enabled = False
					Call CRTBAR1.CR_SetBarra("0002200")
				Else
					'Populando a Tela com dados da Pessoa
					lfLoading = True
					stBar.Panels.Item(1).Text = "Edição"
					lfModoEdicao = 0
					
					txCodCargoPretend.Text = .CodCargoPretend
					' The extra parentheses pass P_EmpCargo by value, so the lookup cannot change
					' the global.
					lblCargo.Caption = oModObj.CR_f76GetNomeCargo((P_EmpCargo), txCodCargoPretend.Text)
					txCodCargoAltern.Text = .CodCargoAltern
					lblCargoAlt.Caption = oModObj.CR_f76GetNomeCargo((P_EmpCargo), txCodCargoAltern.Text)
					
					' Shown with the same mask the LostFocus handlers apply, which the save
					' parsing in CRTBAR1_Clicado expects.
					txRemMinPretend.Text = VBLibrary.VB6Methods.Format6(.RemMinPretend, "#,##0.00")
					txRemMaxPretend.Text = VBLibrary.VB6Methods.Format6(.RemMaxPretend, "#,##0.00")
					
					If .DispViagem = 0 Then
						chkDispViagem.Value = VBLibrary.VBRUN.CheckBoxConstants.vbUnchecked
					Else
						chkDispViagem.Value = VBLibrary.VBRUN.CheckBoxConstants.vbChecked
					End If
					' The stored flags are used directly as option-array indexes (0 or 1, as the
					' save writes them). A value with no matching index raises an error, which
					' Trata_erro reports.
					opTransfCidade.Item(.TransfCidade).Value = True
					opTransfEstado.Item(.TransfEstado).Value = True
					opTransfPais.Item(.TransfPais).Value = True
					opSitAtual.Item(.Empregado).Value = True
					' The mask is cleared so the stored date string is assigned as-is rather than
					' through the input mask.
					txeDtRegistro.Mask = ""
					txeDtRegistro.Text = .DtRegistro
					txRecomend.Text = .RecomendPor
					txNroVaga.Text = .NroVaga
					txObservacao.Text = .Observacao
					chkManter.Value = .ManterNoCadastro
					txFonteRecrutamento.Text = .FonteRecrutamento
					lblFonteRecrutamento.Caption = oModObj.CR_fGetDescrCarac("FONTEREC", VBLibrary.VB6SpecialMethods.ByVal6(Of String)(.FonteRecrutamento))
					txNotaConcurso.Text = VBLibrary.VB6Methods.Format6(.NotaConcurso, "#,##0.00")
					
					' The processes tab becomes usable only once a candidate record exists.
					SSTab1.TabEnabled(3) = True
					
					lfLoading = False
				End If
			End If
		End With
		
Trata_Saida: 
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
		Exit Sub
Trata_erro: 
		' Reset here because the error may have skipped the reset in the fill branch, which would
		' leave every edit handler muted.
		lfLoading = False
		Call oErr.CR_ExibeErros(Err.Number, Err.Description, MsgBoxStyle.Critical, "Exibição da Tela", Nothing)
		Resume Trata_Saida
	End Sub
	
	
	Private Sub chkDispViagem_Click() Handles chkDispViagem.Click
		If Not lfLoading Then
			Call CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBBotaoGravar, CRToolBar80.crEnumTBBotaoStatus.crTBBotaoHabilitado)
			Call CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBBotaoDesfazer, CRToolBar80.crEnumTBBotaoStatus.crTBBotaoHabilitado)
		End If
	End Sub
	
	Private Sub chkManter_Click() Handles chkManter.Click
		If Not lfLoading Then
			Call CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBBotaoGravar, CRToolBar80.crEnumTBBotaoStatus.crTBBotaoHabilitado)
			Call CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBBotaoDesfazer, CRToolBar80.crEnumTBBotaoStatus.crTBBotaoHabilitado)
		End If
	End Sub
	
	''' <summary>
	''' Index matches the picklist button and comes back as Indice in PL1_Change: 0 pretended cargo,
	''' 1 alternative cargo, 2 recruitment source. The hourglass set here is restored by PL1_Change
	''' or PL1_TrapError.
	''' </summary>
	Private Sub cmdPList_Click(ByRef Index As Short)
		Dim wSql As String
		wSql = ""

		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
		PL1.Indice = Index
		If Index = 2 Then
			PL1.Tipo = CRPLst80.crEnumTipoPickList.crPLSQLPadrao
			PL1.Sql = "FONTEREC"
		Else
			PL1.Tipo = CRPLst80.crEnumTipoPickList.crPLCodAlfa
			PL1.Titulo = "Cargos"
			PL1.Campo1 = "CodCargo"
			PL1.Campo2 = "Denominacao"
			' Apostrophes in the company code are doubled so the value stays inside its SQL
			' literal; only rows with Habilitado=0 are listed.
			wSql = "CES_CARGO WHERE CodEmpresa='" & Replace(P_EmpCargo, "'", "''") & "' AND Habilitado=0"
			PL1.Sql = wSql
			' For numeric cargo codes the sort casts to a number, so codes 2 and 10 list as 2, 10
			' instead of the text order 10, 2. The cast syntax depends on the database class in
			' HSIS.BDClasse, and unknown classes fall back to TO_NUMBER.
			If oModObj.CR_f76CodCargoNumerico() Then
				If HSIS.BDClasse = 0 Then
					PL1.SqlOrdCod = "ORDER BY Val(Codcargo) ASC"
				ElseIf HSIS.BDClasse = 1 Then 
					PL1.SqlOrdCod = "ORDER BY TO_NUMBER(Codcargo) ASC"
				ElseIf HSIS.BDClasse = 2 Or HSIS.BDClasse = 3 Or HSIS.BDClasse = 4 Then 
					PL1.SqlOrdCod = "ORDER BY Cast(Codcargo as int) ASC"
				Else 
					PL1.SqlOrdCod = "ORDER BY TO_NUMBER(Codcargo) ASC"
				End If
			Else
				PL1.SqlOrdCod = "ORDER BY Codcargo ASC"
			End If
			PL1.SqlOrdAlfa = "ORDER BY Denominacao ASC"
		End If
		PL1.Ativa()
	End Sub
	
	''' <summary>
	''' Every data object and the picklist receive the login connection and database class here,
	''' before CR_Exibe makes any data call.
	''' </summary>
	Private Sub Form_Load() Handles MyBase.Load
		
		CR77Lib.setaHelpContextID(Me)
		Me.Icon = CR77LibView.FMDI.Icon
		Me.Top = 45
		' Centers the form horizontally inside the main MDI window.
		Me.Left = (CType(CR77LibView.FMDI, VBLibrary.VB6Form).Width - Me.Width) / 2
		
		'Setando Conexão com a Classe oPessCandidato
		With oCandidato
			.TipoBanco = HSIS.BDClasse
			CR77LibLogin.SetaConexao(.BD)
		End With
		
		'Setando Conexão com a Classe oCandProc
		oCandProc.BD = HSIS.BDConexao
		
		'Setando Conexão com a Classe ofases
		With oFases
			CR77LibLogin.SetaConexao(.BD)
			.TipoBanco = HSIS.BDClasse
		End With
		
		'Setando Conexao com a Picklist
		With PL1
			.DBClasse = HSIS.BDClasse
			CR77LibLogin.SetaConexao(.DBConexao)
		End With
		
		lblTitFonteRecrutamento.Visible = True
		txFonteRecrutamento.Visible = True
		cmdPlist(2).Visible = True
		lblFonteRecrutamento.Visible = True
		
		'Habilitando Toolbar
		Call CRTBAR1.CR_SetBarra("0002200")
		lblCargo.Caption = ""
		lblCargoAlt.Caption = ""
		lblFonteRecrutamento.Caption = ""
	End Sub
	
	
	''' <summary>
	''' With unsaved edits the user is asked. Yes cancels the close and triggers Gravar, so the form
	''' stays open after saving. No lets the close go ahead and the edits are lost.
	''' </summary>
	Private Sub Form_QueryUnload(ByRef Cancel As Short, ByRef UnloadMode As Short) Handles MyBase.QueryUnload
		On Error Resume Next
		If CRTBAR1.CR_BotaoAtivo(CRToolBar80.crEnumTBBotoes.crTBBotaoGravar) Then
			If oErr.CR_Msg(1, 36, "Saída") = MsgBoxResult.Yes Then
				Cancel = -1
				CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crTBBotaoGravar)
			End If
		End If
	End Sub
	
	
	Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
		On Error Resume Next
	End Sub
	
	
	Private Sub opSitAtual_Click(ByRef Index As Short)
		If Not lfLoading Then
			Call CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBBotaoGravar, CRToolBar80.crEnumTBBotaoStatus.crTBBotaoHabilitado)
			Call CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBBotaoDesfazer, CRToolBar80.crEnumTBBotaoStatus.crTBBotaoHabilitado)
		End If
	End Sub
	
	Private Sub opTransfCidade_Click(ByRef Index As Short)
		If Not lfLoading Then
			Call CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBBotaoGravar, CRToolBar80.crEnumTBBotaoStatus.crTBBotaoHabilitado)
			Call CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBBotaoDesfazer, CRToolBar80.crEnumTBBotaoStatus.crTBBotaoHabilitado)
		End If
	End Sub
	
	Private Sub opTransfEstado_Click(ByRef Index As Short)
		If Not lfLoading Then
			Call CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBBotaoGravar, CRToolBar80.crEnumTBBotaoStatus.crTBBotaoHabilitado)
			Call CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBBotaoDesfazer, CRToolBar80.crEnumTBBotaoStatus.crTBBotaoHabilitado)
		End If
	End Sub
	
	Private Sub opTransfPais_Click(ByRef Index As Short)
		If Not lfLoading Then
			Call CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBBotaoGravar, CRToolBar80.crEnumTBBotaoStatus.crTBBotaoHabilitado)
			Call CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBBotaoDesfazer, CRToolBar80.crEnumTBBotaoStatus.crTBBotaoHabilitado)
		End If
	End Sub
	
	''' <summary>
	''' A cancelled pick (Status False) leaves the fields untouched. Filling a text box raises its
	''' Change event, and since lfLoading is False that enables Gravar.
	''' </summary>
	Private Sub PL1_Change(ByVal Indice As Short, ByVal Status As Boolean) Handles PL1.Change
		
		If Status Then
			Select Case Indice
				Case 0
					txCodCargoPretend.Text = PL1.Retorno1
					lblCargo.Caption = PL1.Retorno2
				Case 1
					txCodCargoAltern.Text = PL1.Retorno1
					lblCargoAlt.Caption = PL1.Retorno2
				Case 2
					txFonteRecrutamento.Text = PL1.Retorno1
					lblFonteRecrutamento.Caption = PL1.Retorno2
				
			End Select
		End If
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
	End Sub
	
	
	Private Sub PL1_TrapError(ByVal Tipo As Short, ByVal CodErro As Integer, ByVal Descricao As String, ByVal OndeOcorreu As String) Handles PL1.TrapError
		Call oErr.CR_TrataErros(CodErro, Descricao, MsgBoxStyle.Critical, "Picklist")
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
	End Sub
	
	''' <summary>
	''' The tree is rebuilt on every visit to tab 3, so it reflects saves made since the last visit.
	''' </summary>
	Private Sub SSTab1_Click(ByRef PreviousTab As Short) Handles SSTab1.Click
		If SSTab1.Tab = 3 Then
			sMostraProcSel()
		End If
	End Sub
	
	''' <summary>
	''' Builds a root node with one child per selection process and, under each process, one child
	''' per phase. Process keys are "P" plus the process code. Phase keys append the process code
	''' and the phase code, so process 5 phase 3 gives "P553". A repeated key makes Nodes.Add raise
	''' an error, which ends the build in Trata_erro.
	''' </summary>
	Private Sub sMostraProcSel()
		On Error GoTo Trata_erro
		
		Dim qNodeP As String
		Dim qNodeF As String
		Dim qStatusF As String
		Dim NodeX As VBLibrary.VB6Node
		
		qNodeP = ""
		qNodeF = ""
		qStatusF = ""
		
		With TVProcSel
			.Nodes.Clear()
			.Indentation = 2
			.Style = VBLibrary.MSComctlLib.TreeStyleConstants.tvwTreelinesPlusMinusPictureText
			.ImageList = CR77LibView.FMDI.ImageList1
			.LabelEdit = VBLibrary.MSComctlLib.LabelEditConstants.tvwManual
			NodeX = .Nodes.Add(Nothing, 2, "Root", "Processos Seletivos do Candidato")
			NodeX.Expanded = True
			NodeX.Image = 7
		End With
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
		
		With oCandProc
			.CodEmpresa = HSIS.CodEmpresa
			' A nonzero P_colCodPessoa, per the note a value returned from the detail screen,
			' takes precedence over the code this form was opened with.
			If P_colCodPessoa Then 'Retorno do detalhamento no BD
				.CodPessoa = P_colCodPessoa
			Else
				.CodPessoa = mCodPessoa
			End If
			.BuscaProcSel()
			While .Retorno = 0 'ficam aqui todos Processos Seletivos do Candidato
				qNodeP = "P" & .CodProcesso
				' A status outside 0 to 2 leaves qStatusF unchanged, so the text from the previous
				' process (or an empty one) is shown.
				Select Case .Status
					Case 0
						qStatusF = "Em Seleção"
					Case 1
						qStatusF = "Selecionado"
					Case 2
						qStatusF = "Dispensado"
				End Select
				
				NodeX = TVProcSel.Nodes.Add("Root", 4, qNodeP, .CodProcesso & " - " & .Denominacao & " (" & qStatusF & ")")
				NodeX.Tag = .CodProcesso
				NodeX.Expanded = True
				NodeX.Image = 11
				With oFases
					
					.CodPessoa = oCandProc.CodPessoa
					.CodProcSeletivo = oCandProc.CodProcesso
					.TotalSet = True
					.MontaSet()
					
					While .Retorno = 0
						qNodeF = qNodeP & oCandProc.CodProcesso & .CodFase
						' The phase status is turned into a description through the PARECMED
						' characteristic table.
						NodeX = TVProcSel.Nodes.Add(qNodeP, 4, qNodeF, .CodFase & " - " & .Denominacao & " (" & oModObj.CR_fGetDescrCarac("PARECMED", VBLibrary.VB6SpecialMethods.ByVal6(Of String)(.Status)) & ")")
						NodeX.Tag = .CodFase
						NodeX.Expanded = True
						NodeX.Image = 9
						.LeProximo()
					End While
				End With
				' Advances the process cursor; the loop ends when Retorno is no longer 0.
				.LeProximo(1)
			End While
		End With
		
		' Node 1 is the root, so Item(2) is the first process added; it is selected only when at
		' least one process exists.
		If TVProcSel.Nodes.Count > 1 Then
			TVProcSel.SelectedItem = TVProcSel.Nodes.Item(2)
		End If
		TVProcSel.SetFocus()
		
Trata_Saida: 
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
		Exit Sub
Trata_erro: 
		Call oErr.CR_ExibeErros(Err.Number, Err.Description, MsgBoxStyle.Critical, "Montagem da Lista", Nothing)
		Resume Trata_Saida
	End Sub
	
	Private Sub txCodCargoAltern_Change() Handles txCodCargoAltern.Change
		If Not lfLoading Then
			Call CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBBotaoGravar, CRToolBar80.crEnumTBBotaoStatus.crTBBotaoHabilitado)
			Call CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBBotaoDesfazer, CRToolBar80.crEnumTBBotaoStatus.crTBBotaoHabilitado)
		End If
	End Sub
	
	Private Sub txCodCargoPretend_Change() Handles txCodCargoPretend.Change
		If Not lfLoading Then
			Call CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBBotaoGravar, CRToolBar80.crEnumTBBotaoStatus.crTBBotaoHabilitado)
			Call CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBBotaoDesfazer, CRToolBar80.crEnumTBBotaoStatus.crTBBotaoHabilitado)
		End If
	End Sub
	
	Private Sub txeDtRegistro_Change() Handles txeDtRegistro.Change
		If Not lfLoading Then
			Call CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBBotaoGravar, CRToolBar80.crEnumTBBotaoStatus.crTBBotaoHabilitado)
			Call CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBBotaoDesfazer, CRToolBar80.crEnumTBBotaoStatus.crTBBotaoHabilitado)
		End If
	End Sub
	
	Private Sub txFonteRecrutamento_Change() Handles txFonteRecrutamento.Change
		If Not lfLoading Then
			Call CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBBotaoGravar, CRToolBar80.crEnumTBBotaoStatus.crTBBotaoHabilitado)
			Call CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBBotaoDesfazer, CRToolBar80.crEnumTBBotaoStatus.crTBBotaoHabilitado)
		End If
	End Sub
	
	Private Sub txNotaConcurso_Change() Handles txNotaConcurso.Change
		If Not lfLoading Then
			Call CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBBotaoGravar, CRToolBar80.crEnumTBBotaoStatus.crTBBotaoHabilitado)
			Call CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBBotaoDesfazer, CRToolBar80.crEnumTBBotaoStatus.crTBBotaoHabilitado)
		End If
	End Sub
	
	''' <summary>
	''' Enter is swallowed, and a typed period (46) becomes a comma (44), so the decimal separator
	''' matches the comma form the save parsing expects.
	''' </summary>
	Private Sub txNotaConcurso_KeyPress(ByRef KeyAscii As Short) Handles txNotaConcurso.KeyPress
		If KeyAscii = 13 Then
			KeyAscii = 0
		Else
			If KeyAscii = 46 Then
				KeyAscii = 44
			End If
		End If
	End Sub
	
	''' <summary>
	''' Re-applies the display mask on leaving, for example 7,5 becomes 7,50.
	''' </summary>
	Private Sub txNotaConcurso_LostFocus() Handles txNotaConcurso.LostFocus
		txNotaConcurso.Text = VBLibrary.VB6Methods.Format6(txNotaConcurso.Text, "#,##0.00")
	End Sub
	
	Private Sub txNroVaga_Change() Handles txNroVaga.Change
		If Not lfLoading Then
			Call CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBBotaoGravar, CRToolBar80.crEnumTBBotaoStatus.crTBBotaoHabilitado)
			Call CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBBotaoDesfazer, CRToolBar80.crEnumTBBotaoStatus.crTBBotaoHabilitado)
		End If
	End Sub
	
	Private Sub txObservacao_Change() Handles txObservacao.Change
		If Not lfLoading Then
			Call CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBBotaoGravar, CRToolBar80.crEnumTBBotaoStatus.crTBBotaoHabilitado)
			Call CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBBotaoDesfazer, CRToolBar80.crEnumTBBotaoStatus.crTBBotaoHabilitado)
		End If
	End Sub
	
	Private Sub txRecomend_Change() Handles txRecomend.Change
		If Not lfLoading Then
			Call CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBBotaoGravar, CRToolBar80.crEnumTBBotaoStatus.crTBBotaoHabilitado)
			Call CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBBotaoDesfazer, CRToolBar80.crEnumTBBotaoStatus.crTBBotaoHabilitado)
		End If
	End Sub
	
	Private Sub txRemMaxPretend_Change() Handles txRemMaxPretend.Change
		If Not lfLoading Then
			Call CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBBotaoGravar, CRToolBar80.crEnumTBBotaoStatus.crTBBotaoHabilitado)
			Call CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBBotaoDesfazer, CRToolBar80.crEnumTBBotaoStatus.crTBBotaoHabilitado)
		End If
	End Sub
	
	''' <summary>
	''' Same key handling as the contest score: Enter is dropped and a period becomes a comma.
	''' </summary>
	Private Sub txRemMaxPretend_KeyPress(ByRef KeyAscii As Short) Handles txRemMaxPretend.KeyPress
		If KeyAscii = 13 Then
			KeyAscii = 0
		Else
			If KeyAscii = 46 Then
				KeyAscii = 44
			End If
		End If
	End Sub
	
	Private Sub txRemMaxPretend_LostFocus() Handles txRemMaxPretend.LostFocus
		txRemMaxPretend.Text = VBLibrary.VB6Methods.Format6(txRemMaxPretend.Text, "#,##0.00")
	End Sub
	
	Private Sub txRemMinPretend_Change() Handles txRemMinPretend.Change
		If Not lfLoading Then
			Call CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBBotaoGravar, CRToolBar80.crEnumTBBotaoStatus.crTBBotaoHabilitado)
			Call CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBBotaoDesfazer, CRToolBar80.crEnumTBBotaoStatus.crTBBotaoHabilitado)
		End If
	End Sub
	
	''' <summary>
	''' Same key handling as the contest score: Enter is dropped and a period becomes a comma.
	''' </summary>
	Private Sub txRemMinPretend_KeyPress(ByRef KeyAscii As Short) Handles txRemMinPretend.KeyPress
		If KeyAscii = 13 Then
			KeyAscii = 0
		Else
			If KeyAscii = 46 Then
				KeyAscii = 44
			End If
		End If
	End Sub
	
	Private Sub txRemMinPretend_LostFocus() Handles txRemMinPretend.LostFocus
		txRemMinPretend.Text = VBLibrary.VB6Methods.Format6(txRemMinPretend.Text, "#,##0.00")
	End Sub

	''' <summary>
	''' SALVA writes the candidate data of the person through oPessCandidato (lfModoEdicao 1 inserts,
	''' 0 updates); CANCELA reloads what is stored; SAI closes (QueryUnload asks about unsaved
	''' edits). Joined by the AddHandler in the designer.
	''' </summary>
	Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button)
		On Error GoTo Trata_erro
		Select Case Button.Key
			Case "SAI"
				VBLibrary.VB6Methods.Unload6(Me)
			Case "CANCELA"
				' Discards edits by clearing and reloading from the stored record, then resets the
				' toolbar to the state Form_Load sets.
				sLimpaTela()
				sMostraTela()
				Call CRTBAR1.CR_SetBarra("0002200")
			Case "SALVA"
				' A non-empty date must be a valid date. Otherwise the save stops before the
				' hourglass is set, and focus returns to the field.
				If oModObj.GetTextBoxValue(txeDtRegistro) <> "" AndAlso Not VBLibrary.VB6Methods.IsDate6(txeDtRegistro.FormattedText) Then
					Call oErr.CR_Msg(22, 64, "Crítica")
					txeDtRegistro.SetFocus()
					Exit Sub
				End If
				Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
				With oCandidato
					.CodPessoa = mCodPessoa
					.CodCargoPretend = txCodCargoPretend.Text
					.CodCargoAltern = txCodCargoAltern.Text
					' Thousands dots are removed and the decimal comma becomes a period before
					' Val, so "1.234,50" becomes "1234,50", then "1234.50", giving 1234.5.
					.RemMinPretend = Val(Replace(Replace(txRemMinPretend.Text, ".", ""), ",", "."))
					.RemMaxPretend = Val(Replace(Replace(txRemMaxPretend.Text, ".", ""), ",", "."))
					.DispViagem = If(chkDispViagem.Value = VBLibrary.VBRUN.CheckBoxConstants.vbChecked, 1, 0)
					' Each flag is the index of the option chosen (1 Sim / Empregado), as sMostraTela reads it.
					.TransfCidade = If(opTransfCidade(1).Value, 1, 0)
					.TransfEstado = If(opTransfEstado(1).Value, 1, 0)
					.TransfPais = If(opTransfPais(1).Value, 1, 0)
					.Empregado = If(opSitAtual(1).Value, 1, 0)
					' An empty date is stored as an empty string rather than the masked
					' placeholder text.
					.DtRegistro = IIf(oModObj.GetTextBoxValue(txeDtRegistro) = "", "", txeDtRegistro.FormattedText)
					.RecomendPor = txRecomend.Text
					.NroVaga = txNroVaga.Text
					.Observacao = txObservacao.Text
					' The checkbox state (0 or 1) is stored directly; sMostraTela assigns it back
					' the same way.
					.ManterNoCadastro = chkManter.Value
					.FonteRecrutamento = txFonteRecrutamento.Text
					.NotaConcurso = Val(Replace(Replace(txNotaConcurso.Text, ".", ""), ",", "."))
					.Salva(lfModoEdicao)
					If .Retorno = 0 Then
						' The audit text reads lfModoEdicao before the next line resets it, so a
						' first save is logged as Inclui and later saves as Edita.
						Call oAudit.CR_Registra("Cadastro de Candidatos/" & IIf(lfModoEdicao = 1, "Inclui", "Edita") & "/Matr: " & mMatricula)
						lfModoEdicao = 0
						stBar.Panels.Item(1).Text = "Edição"
						Call CRTBAR1.CR_SetBarra("0002200")
					Else
						' A nonzero Retorno from Salva is passed as the message number; mode and
						' toolbar stay as they were, so Gravar remains active for a retry.
						Call oErr.CR_Msg(.Retorno, MsgBoxStyle.Critical, "Salva")
					End If
				End With
		End Select
Trata_Saida:
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
		Exit Sub
Trata_erro:
		Call oErr.CR_ExibeErros(Err.Number, Err.Description, MsgBoxStyle.Critical, "Operação", Nothing)
		Resume Trata_Saida
	End Sub
End Class
