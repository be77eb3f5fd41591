''' <summary>
''' Lists movement requests in a grid, filtered by situation and an optional date range, and edits
''' one request at a time on a second tab; the form can also act as a picker that raises Selecao.
''' Exibe or Form_Load calls sMontaTela to build the grid headers and combo lists, then
''' sCarregaGrade. sCarregaGrade asks oCadSolic.Carrega for rows and stores each row's requester and
''' moved-person codes in hidden columns 7 and 8. Grid clicks read those columns, and sCarregaObjeto
''' refetches through BuscaSolicitacao to fill the edit tab. The toolbar SALVA action copies the
''' fields into oSolic and calls Inclui or Edita depending on fInclusao. fLoading stops the Change
''' handlers from touching the toolbar while code fills controls, and the three person codes are fed
''' by the CRMATR Resposta events.
''' </summary>
Friend Class f77CadSolicMovimento
Inherits VBLibrary.VB6Form

	''' <summary>
	''' Raised only by the toolbar SELECT action, right after NroSolicitacao is copied from
	''' txCodSolicitacao; the form unloads immediately afterwards.
	''' </summary>
	Public Event Selecao(oSolic As o77SolicMovimento)
	
	
    ''' <summary>
    ''' Data object shared by the grid load (Carrega) and the detail load (BuscaSolicitacao); each
    ''' path reads SolicMovimentos right after its own query, and the filters SelSituacao, DataIni
    ''' and DataFim are set on it before Carrega.
    ''' </summary>
    Private oCadSolic As New o77CadSolicMovimento
    ''' <summary>
    ''' Current request. It is also the For Each variable in sCarregaGrade, so loading the grid
    ''' overwrites it; SALVA refills every field it sends before Inclui or Edita.
    ''' </summary>
    Private oSolic As New o77SolicMovimento
    ''' <summary>
    ''' Filled in Exibe and passed to CR_f76ChecaUsrPriv before the edit, include, delete, save and
    ''' print actions.
    ''' </summary>
    Private sUsrPrivInd As String = ""
    ''' <summary>
    ''' True while code fills controls, so the Change and Click handlers leave the toolbar state
    ''' alone.
    ''' </summary>
    Private fLoading As Boolean
    ''' <summary>
    ''' Chooses between oCadSolic.Inclui and oCadSolic.Edita in SALVA; INCLUI sets it, and EDITA and
    ''' CANCELA clear it.
    ''' </summary>
    Private fInclusao As Boolean
    ''' <summary>
    ''' One-shot flag: sCarregaGrade uses it once to open the request passed to Exibe, then clears
    ''' it.
    ''' </summary>
    Private fModoExibe As Boolean
    ''' <summary>
    ''' Only used in Form_Load to set preview dimensions.
    ''' </summary>
    Private Report1 As New CRRelMgr80.CRGerenciadorRelatorios
    ''' <summary>
    ''' Person codes for requester, moved person and approver. They are set by the CRMATR Resposta
    ''' events, the hidden grid columns and sCarregaObjeto, and read by SALVA, EXCLUI and
    ''' cmdEfetiva.
    ''' </summary>
    Private lCodPessoaRequisitante As Integer
    Private lCodPessoaMovida As Integer
    Private lCodPessoaAprovador As Integer
    ''' <summary>
    ''' In selection mode, EDITA does nothing and a grid click shows the select-oriented toolbar.
    ''' </summary>
    Private fModoSelecao As Boolean

    ''' <summary>
    ''' The constructor only builds the controls; InitializeComponents wraps the designer's single
    ''' controls into VB6ControlArray instances, so the rest of the form can index mskDataIni(0),
    ''' opOrigem(0) and opOrigem(1).
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponents()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub InitializeComponents()
        MyBase.ObjectIsInitializing = True
        InitializeComponent()
        fraIntervaloDatas = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6Frame)(New VBLibrary.VB6Frame() {fraIntervaloDatas_000})
        mskDataFim = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6MaskEdBox)(New VBLibrary.VB6MaskEdBox() {mskDataFim_000})
        mskDataIni = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6MaskEdBox)(New VBLibrary.VB6MaskEdBox() {mskDataIni_000})
        lblDataFim = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)(New VBLibrary.VB6Label() {lblDataFim_000})
        lblDataIni = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)(New VBLibrary.VB6Label() {lblDataIni_000})
        cmdPlst = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)(New VBLibrary.VB6CommandButton() {cmdPlst_000})
        opOrigem = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {opOrigem_000, opOrigem_001})
        MyBase.ObjectIsInitializing = False
    End Sub
	
	Public Sub MostraTituloTBar(Mostra As Boolean)
		Me.CRTBAR1.CR_MostraTitulo(Mostra)
	End Sub
	
	
	''' <summary>
	''' Entry point for callers. The order matters: the modes and pCodigo are stored first,
	''' sMontaTela fills the combos, the filter is set, and only then is the grid loaded. Example:
	''' Exibe(True, 15) sets the filter to index 1 and loads the grid; because fModoExibe is True
	''' and 15 &gt; 0, sCarregaGrade opens request 15 and selects its row.
	''' </summary>
	Public Sub Exibe(ModoSelecao As Boolean, pCodigo As Short)
		
		CRTBAR1.CR_MostraTitulo(HSIS.MostraTituloTBar)
		CRTBAR1.CR_PermiteSelecao = ModoSelecao
		fModoSelecao = ModoSelecao
		Me.CRTBAR1.CR_SetBarra("1222220")
		fModoExibe = ModoSelecao
        ' Kept in the text box so sCarregaGrade can find the matching row and sCarregaObjeto can
        ' pick the matching request.
        txCodSolicitacao.Text = CStr(pCodigo)
		sUsrPrivInd = A_ADM.A_Priv.RLMovim
		
		' Must run before ListIndex is set below, because on the first call it is what fills
		' cbSelSituacao; setting an index on an empty list would fail.
		sMontaTela()
        ' Overrides the index 3 default that sMontaTela sets: selection mode starts on index 1
        ' ("Aprovada"), otherwise on index 0 ("Aberta").
        If ModoSelecao = True Then
            cbSelSituacao.ListIndex = 1
        Else
            cbSelSituacao.ListIndex = 0
        End If
		sCarregaGrade()
        Me.Show()
	End Sub
	
	
	''' <summary>
	''' Builds nine grid columns. Columns 7 and 8 have zero width and hold the requester and
	''' moved-person codes that clicks and cmdEfetiva read back.
	''' </summary>
	Private Sub sMontaTela()
		
		With grGrid
			.Cols = 9
			Me.grGrid.Row = 0
			Me.grGrid.Col = 0
			Me.grGrid.FixedAlignment(0) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
			Me.grGrid.ColWidth(0) = 1200
			Me.grGrid.Text = "Solicitação"
			
			Me.grGrid.Col = 1
			Me.grGrid.FixedAlignment(1) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
			Me.grGrid.ColWidth(1) = 1200
			Me.grGrid.Text = "Data Inclusão"
			
			Me.grGrid.Col = 2
			Me.grGrid.FixedAlignment(2) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
			Me.grGrid.ColWidth(2) = 1200
			Me.grGrid.Text = "Situação"
			
			Me.grGrid.Col = 3
			Me.grGrid.FixedAlignment(3) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
			Me.grGrid.ColWidth(3) = 1000
			Me.grGrid.Text = "Origem"
			
			Me.grGrid.Col = 4
			Me.grGrid.FixedAlignment(4) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
			Me.grGrid.ColWidth(4) = 3730
			Me.grGrid.Text = "Requisitante"
			
			Me.grGrid.Col = 5
			Me.grGrid.FixedAlignment(5) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
			Me.grGrid.ColWidth(5) = 3730
			Me.grGrid.Text = "Colaborador"
			
			Me.grGrid.Col = 6
			Me.grGrid.FixedAlignment(6) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
			Me.grGrid.ColWidth(6) = 1800
			Me.grGrid.Text = "Data Ação Aprovador"
			
			Me.grGrid.Col = 7
			' Zero width hides the column while keeping its text readable through grGrid.Text.
			Me.grGrid.ColWidth(7) = 0
			Me.grGrid.Text = "cod req."
			
			Me.grGrid.Col = 8
			Me.grGrid.ColWidth(8) = 0
			Me.grGrid.Text = "cod mov"
			
		End With
		
		' Guards against adding items twice, since both Exibe and Form_Load call this. It tests
		' cbSelSituacao but fills cbSituacao too, so both lists are filled together. The
		' cbSituacao index order (0 Aberta, 1 Aprovada, 2 Não Aprovada) is the stored Situacao
		' value, used by SALVA and in sCarregaGrade column 2.
		If Me.cbSelSituacao.ListCount = 0 Then
		Me.cbSituacao.AddItem("Aberta")
		Me.cbSituacao.AddItem("Aprovada")
		Me.cbSituacao.AddItem("Não Aprovada")
		
		Me.cbSelSituacao.AddItem("Aberta")
		Me.cbSelSituacao.AddItem("Aprovada")
		Me.cbSelSituacao.AddItem("Não Aprovada")
		Me.cbSelSituacao.AddItem("Todos")
		Me.cbSelSituacao.ListIndex = 3
		Me.cbSituacao.ListIndex = 0
		End If
	End Sub
	
	Private Sub cbSituacao_Click() Handles cbSituacao.Click
		
		' Ignores clicks caused by code, such as sCarregaObjeto setting ListIndex, so only user
		' changes update the toolbar.
		If fLoading = False Then
			Me.CRTBAR1.CR_SetBarra("2221120")
		End If
		
	End Sub
	
	''' <summary>
	''' Validates the date filter before reloading: each filled date must parse, the dates must be
	''' filled both or neither, and the end must not be before the start. Example: start 10/05/2023
	''' and end 01/05/2023 give DateDiff of -9, so message 238 is shown and focus returns to the
	''' start date.
	''' </summary>
	Private Sub cmdBusca_Click() Handles cmdBusca.Click
		Dim oError As CRErro80.CRGerenciadorDeErros
		
		If CRLib80.CRBiblioteca.GetTextBoxValue(mskDataIni(0)) <> "" Then 'Tem conteudo
			If VBLibrary.VB6Methods.IsDate6(mskDataIni(0).FormattedText) = False Then 'É data?
				oError = CR77Lib.oErr
				oError.CR_Msg(22, 16, "Crítica")
				mskDataIni(0).SetFocus()
				Exit Sub
			End If
		End If
		
		If CRLib80.CRBiblioteca.GetTextBoxValue(mskDataFim(0)) <> "" Then 'Tem conteudo
			If VBLibrary.VB6Methods.IsDate6(mskDataFim(0).FormattedText) = False Then 'É data?
				oError = CR77Lib.oErr
				Call oError.CR_Msg(22, 16, "Crítica")
				mskDataFim(0).SetFocus()
				Exit Sub
			End If
		End If
		
		' A start date without an end date is rejected, with focus on the end field.
		If CRLib80.CRBiblioteca.GetTextBoxValue(mskDataIni(0)) <> "" And CRLib80.CRBiblioteca.GetTextBoxValue(mskDataFim(0)) = "" Then 'Tem conteudo
			oError = CR77Lib.oErr
			Call oError.CR_Msg(22, 16, "Crítica")
			mskDataFim(0).SetFocus()
			Exit Sub
		End If
		
		' An end date without a start date is rejected, with focus on the start field.
		If CRLib80.CRBiblioteca.GetTextBoxValue(mskDataIni(0)) = "" And CRLib80.CRBiblioteca.GetTextBoxValue(mskDataFim(0)) <> "" Then 'Tem conteudo
			oError = CR77Lib.oErr
			Call oError.CR_Msg(22, 16, "Crítica")
			mskDataIni(0).SetFocus()
			Exit Sub
		End If
		
		' After the two checks above, getting here with either field filled means both are filled,
		' so DateDiff always gets two dates.
		If (CRLib80.CRBiblioteca.GetTextBoxValue(mskDataIni(0)) <> "" Or CRLib80.CRBiblioteca.GetTextBoxValue(mskDataFim(0)) <> "") Then 
			If VBLibrary.VB6VariantMethods.DateDiff6("d", mskDataIni(0).FormattedText, mskDataFim(0).FormattedText) < 0 Then
				oError = CR77Lib.oErr
				Call oError.CR_Msg(238, 16, "Crítica")
				mskDataIni(0).SetFocus()
				Exit Sub
			End If
		End If
		
		sCarregaGrade()
	End Sub
	
	''' <summary>
	''' Configures the picklist for Index 1 or 2; any other Index keeps the previous Titulo and Sql.
	''' The hourglass set here is reset in PL1_Change or PL1_TrapError.
	''' </summary>
	Private Sub cmdPListRescisao_Click(ByRef Index As Short)
		
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
		PL1.DBClasse = HSIS.BDClasse
		PL1.DBConexao = HSIS.BDConexao
		PL1.Tipo = CRPLst80.crEnumTipoPickList.crPickListTipo2
		PL1.Indice = Index
		
		Select Case Index
			Case 1
				PL1.Titulo = "Rescisão: causas"
				PL1.Sql = "CAUSARES"
			
			Case 2
				PL1.Titulo = "Rescisão: motivos"
				PL1.Sql = "MOTVOSAI"
		End Select
		PL1.Ativa()
	End Sub
	
	''' <summary>
	''' Index 0 opens a picklist of branches for HSIS.CodEmpresa; the chosen value comes back
	''' through PL1_Change with Indice 0 into txeFilialDestino.
	''' </summary>
	Private Sub cmdPlst_Click(ByRef Index As Short)
		
		
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
		PL1.DBClasse = HSIS.BDClasse
		PL1.DBConexao = HSIS.BDConexao
		
		PL1.Indice = Index
		Select Case Index
			Case 0 'Filiais
				PL1.Tipo = CRPLst80.crEnumTipoPickList.crPickListTipo1
				PL1.Titulo = "Filiais"
				PL1.TituloCol1 = "Número"
				PL1.TituloCol2 = "Nome Filial"
				PL1.Campo1 = "filNroFilial"
				PL1.Campo2 = "filNomeFilial"
				' Doubling single quotes keeps the company code inside the SQL string literal.
				PL1.Sql = "FILIAL WHERE filCodEmpresa='" & Replace(HSIS.CodEmpresa, "'", "''") & "'"
				PL1.SqlOrdCod = "ORDER BY filNroFilial ASC"
				PL1.SqlOrdAlfa = "ORDER BY filNomeFilial ASC"
		End Select
		PL1.Ativa()
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
	End Sub
	
	''' <summary>
	''' Passes selector errors to the shared error display; the returned value is not used.
	''' </summary>
	Private Sub CRMATR1_Erro(CodErro As Integer, Descricao As String, Onde As String, Tipo As Short) Handles CRMATR1.Erro
        Dim iRet As Short
        iRet = CR77Lib.oErr.CR_ExibeErros(CodErro, Descricao, 16, Onde, Tipo)
	End Sub
	
	''' <summary>
	''' On success, stores the chosen requester code and marks the form as changed. On failure, it
	''' zeroes the code and restarts the selector after resetting the shared MATRIC.Candidato
	''' setting, because CR_fStartMATRIC reads those shared settings. DoEvents runs first so pending
	''' UI messages are processed.
	''' </summary>
	Private Sub CRMATR1_Resposta(Status As Boolean) Handles CRMATR1.Resposta
        Dim iRet As Short
        VBLibrary.VB6Methods.DoEvents6()
		
		If Status = True Then
			lCodPessoaRequisitante = CRMATR1.CR_oCodPessoa
			Me.CRTBAR1.CR_SetBarra("2221120")
		Else
			lCodPessoaRequisitante = 0
            CRLibMatric.MATRIC.Candidato = CRLibMatric.crEnumCandidato.crFalse
            iRet = CRLibMatric.CR_fStartMATRIC(Me.CRMATR1)
			Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
		End If
	End Sub
	
	Private Sub CRMATR2_Erro(CodErro As Integer, Descricao As String, Onde As String, Tipo As Short) Handles CRMATR2.Erro
        Dim iRet As Short
        iRet = CR77Lib.oErr.CR_ExibeErros(CodErro, Descricao, 16, Onde, Tipo)
	End Sub
	
	''' <summary>
	''' Same pattern as CRMATR1_Resposta, for the moved person's code.
	''' </summary>
	Private Sub CRMATR2_Resposta(Status As Boolean) Handles CRMATR2.Resposta
        Dim iRet As Short
        VBLibrary.VB6Methods.DoEvents6()
		
		If Status = True Then
			lCodPessoaMovida = Me.CRMATR2.CR_oCodPessoa
			Me.CRTBAR1.CR_SetBarra("2221120")
		Else
			Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
			lCodPessoaMovida = 0
            CRLibMatric.MATRIC.Candidato = CRLibMatric.crEnumCandidato.crFalse
            iRet = CRLibMatric.CR_fStartMATRIC(Me.CRMATR2)
			Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
		End If
	End Sub
	
	Private Sub CRMATR3_Erro(CodErro As Integer, Descricao As String, Onde As String, Tipo As Short) Handles CRMATR3.Erro
        Dim iRet As Short
        iRet = CR77Lib.oErr.CR_ExibeErros(CodErro, Descricao, 16, Onde, Tipo)
	End Sub
	
	
	''' <summary>
	''' Same pattern as CRMATR1_Resposta, for the approver's code.
	''' </summary>
	Private Sub CRMATR3_Resposta(Status As Boolean) Handles CRMATR3.Resposta
        Dim iRet As Short
        VBLibrary.VB6Methods.DoEvents6()
		
		If Status = True Then
			lCodPessoaAprovador = Me.CRMATR3.CR_oCodPessoa
			Me.CRTBAR1.CR_SetBarra("2221120")
		Else
			lCodPessoaAprovador = 0
            CRLibMatric.MATRIC.Candidato = CRLibMatric.crEnumCandidato.crFalse
            iRet = CRLibMatric.CR_fStartMATRIC(Me.CRMATR3)
			Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
		End If
	End Sub
	
	''' <summary>
	''' Toolbar dispatcher. Any runtime error goes to CR_s77ExibeMsg and then to
	''' Sai_CRTBAR1_Clicado, which restores the mouse pointer. SAI and SELECT unload the form and
	''' leave before that label.
	''' </summary>
	Private Sub CRTBAR1_Clicado(Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado
		Dim oError As CRErro80.CRGerenciadorDeErros
		
		On Error GoTo Erro_CRTBAR1_Clicado
		Select Case Button.Key
			
			Case "SAI"
				VBLibrary.VB6Methods.Unload6(Me)
				Exit Sub
				
			Case "SELECT"
				oSolic.NroSolicitacao = txCodSolicitacao.Text
				RaiseEvent Selecao(oSolic)
				VBLibrary.VB6Methods.Unload6(Me)
				Exit Sub
				
			' Opens the edit tab on the request in txCodSolicitacao; sCarregaObjeto reads the
			' codes from the grid's current row.
			Case "EDITA"
                If CR77Lib.CR_f76ChecaUsrPriv(sUsrPrivInd, CR77Lib.CR77_Edicao) = False Then Exit Sub
				
				If fModoSelecao Then Exit Sub
				
				fInclusao = False
				Me.SSTab1.Tab = 1
				SSTab1.TabCaption(1) = "Edição"
				Me.SSTab1.TabEnabled(1) = True
				Me.CRMATR1.CR_iBloqueado = True  'Só checa o flag para decidir se pode acionar o botão, não precisa do prosseguimento que o Bloqueado faz
				Me.CRMATR2.CR_iBloqueado = True  'Só checa o flag para decidir se pode acionar o botão, não precisa do prosseguimento que o Bloqueado faz
				sCarregaObjeto()
				Me.CRTBAR1.CR_SetBarra("2212110")
				
			' Clears the edit tab and proposes the next number from oCadSolic.Proximo for the
			' company. It sets today's date as dd/MM/yyyy, situation 0, and origin option 0, then
			' unblocks the requester and moved-person selectors.
			Case "INCLUI"
				If CR77Lib.CR_f76ChecaUsrPriv(sUsrPrivInd, CR77Lib.CR77_Edicao) = False Then Exit Sub
				Call sLimpaTela()
				fInclusao = True
				
				frmGeral.Enabled = True
				txeDataInclusao.Enabled = True
				txeDataInclusao.Text = ""
				txeDataInclusao.Text = Now.ToString("dd/MM/yyyy")
				frmGeral.Enabled = True
				txCodSolicitacao.Text = CStr(oCadSolic.Proximo(HSIS.CodEmpresa))
				cbSituacao.ListIndex = 0
				Me.CRTBAR1.CR_SetBarra("2222120")
				
				Me.CRMATR1.CR_iBloqueado = False
				Me.CRMATR2.CR_iBloqueado = False
				
				opOrigem(0).Value = True
				opOrigem(1).Value = False
				SSTab1.Enabled = True
				SSTab1.Tab = 1
				SSTab2.Tab = 0
				SSTab1.TabEnabled(1) = True
				SSTab1.TabCaption(1) = "Inclusão"
				
			' Deletes after confirmation. Declining clicks Cancela, which returns to the list. On
			' Yes, only the key fields are set before Exclui, then the action is audited and
			' Cancela reloads the grid.
			Case "EXCLUI"
                If CR77Lib.CR_f76ChecaUsrPriv(sUsrPrivInd, CR77Lib.CR77_Exclusao) = False Then Exit Sub
				
                oError = CR77Lib.oErr
                
                If oError.CR_Msg(12, 292, "Confirmação") <> MsgBoxResult.Yes Then
                    Call CRTBAR1.CR_ClicaBotao(CR77LibBarra.crEnumTBBotoes.CR77_Cancela)
                    Exit Sub
                Else
                    grGrid.Col = 4 '   cod do requisitante
                    oSolic.CodSolicitante = lCodPessoaRequisitante
                    oSolic.NroSolicitacao = txCodSolicitacao.Text
                    Call oCadSolic.Exclui(oSolic)
                    Call CR77Lib.oAudit.CR_Registra("Cad. Solicitação de Rescisão/Exclui/Código: " & txCodSolicitacao.Text & " - Usuário: " & HSIS.UsrNome)
                    Call Me.CRTBAR1.CR_ClicaBotao(CR77LibBarra.crEnumTBBotoes.CR77_Cancela)
                End If
				
			' Validates in a fixed order: code present, inclusion date valid, approver date valid
			' if filled, branch numeric. Each failure focuses its field and exits without saving.
			Case "SALVA"
                If CR77Lib.CR_f76ChecaUsrPriv(sUsrPrivInd, CR77Lib.CR77_Edicao) = False Then Exit Sub
				
				'Verificações
				If txCodSolicitacao.Text = "" Then
					oError = CR77Lib.oErr
					Call oError.CR_Msg(13, 16, "Crítica")
					txCodSolicitacao.SetFocus()
					Exit Sub
				End If
				
				If VBLibrary.VB6Methods.IsDate6(txeDataInclusao.FormattedText) = False Then
					oError = CR77Lib.oErr
					Call oError.CR_Msg(22, 16, "Crítica")
					txeDataInclusao.SetFocus()
					Exit Sub
				End If
				If Trim(CRLib80.CRBiblioteca.GetTextBoxValue(txeDataAcaoAprovador)) <> "" Then
					If VBLibrary.VB6Methods.IsDate6(txeDataAcaoAprovador.FormattedText) = False Then
						oError = CR77Lib.oErr
						Call oError.CR_Msg(22, 16, "Crítica")
						Me.SSTab2.Tab = 1
						txeDataAcaoAprovador.SetFocus()
						Exit Sub
					End If
				End If
				
				' The branch must be numeric because it is stored with a leading "0" below.
				If VBLibrary.VB6Methods.IsNumeric6(Trim(txeFilialDestino.Text)) = False Then
					VBLibrary.VB6Methods.MsgBox6("Filial não selecionada ou inválida!", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Crítica")
					txeFilialDestino.SetFocus()
					Exit Sub
				End If
				
				Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
                With oSolic
                    ' Takes the text before the first "-" of the selected entry, so "001 - Name"
                    ' gives "001". An entry without "-" makes the length -1, which raises an error
                    ' handled by Erro_CRTBAR1_Clicado.
                    .CodEmpresaDestino = Trim(Strings.Left(cbEmpresaDestino.List(cbEmpresaDestino.ListIndex), InStr(cbEmpresaDestino.List(cbEmpresaDestino.ListIndex), "-") - 1))
                    ' Prefixes "0" to the text, so "12" is sent as "012".
                    .NroFilialDestino = CStr(0) & txeFilialDestino.Text
                    ' Lotação entries are built in sCarregaLotacao as the code padded to 17
                    ' characters followed by " - ". For "ABC", "-" is at position 19, Left takes
                    ' 18 characters, and Trim leaves "ABC".
                    .CodLotacDestino = Trim(Strings.Left(cbLotacaoDestino.List(cbLotacaoDestino.ListIndex), InStr(cbLotacaoDestino.List(cbLotacaoDestino.ListIndex), "-") - 1))
                    .CodGPRSDestino = 0
                    .CodHorarioDestino = ""
                    .NroSolicitacao = txCodSolicitacao.Text
                    If VBLibrary.VB6Methods.IsDate6(txeDataInclusao.FormattedText) = True Then
                        .DataInclusao = txeDataInclusao.FormattedText
                    Else
                        .DataInclusao = ""
                    End If
                    .CodPessoaMov = lCodPessoaMovida
                    .Justificativa = txJustificativa1.Text
                    If opOrigem(0).Value = True Then
                        .OrigemSolicitacao = crOrigemSolicitacao.cr0DeptoRecursosHumanos
                    Else
                        .OrigemSolicitacao = crOrigemSolicitacao.cr1GestorViaPortal
                    End If
                    .CodSolicitante = lCodPessoaRequisitante
                    .ObservacaoSolic = txObservacaoSolic1.Text
                    .CodAprovador = lCodPessoaAprovador
                    If VBLibrary.VB6Methods.IsDate6(txeDataAcaoAprovador.FormattedText) = True Then
                        .DataAprovacao = txeDataAcaoAprovador.FormattedText
                    Else
                        .DataAprovacao = ""
                    End If
                    .ObservacaoAprov = txObservacaoAprov1.Text
                    ' Stores the combo index as the situation, relying on the item order set in
                    ' sMontaTela.
                    .Situacao = cbSituacao.ListIndex
                End With
				
				
				If fInclusao Then
					Call oCadSolic.Inclui(oSolic)
				Else
					Call oCadSolic.Edita(oSolic)
				End If
				
				' The audit text records the action, the request code and HSIS.UsrNome.
				Call CR77Lib.oAudit.CR_Registra("Cad. Solicitação de Rescisão/" & If(fInclusao = True, "Inclui/", "Edita/") & "Código: " & txCodSolicitacao.Text & " - Usuário: " & HSIS.UsrNome)
				' Clicking Cancela after saving returns to the list tab and reloads the grid, so
				' the saved values appear.
				Call Me.CRTBAR1.CR_ClicaBotao(CR77LibBarra.crEnumTBBotoes.CR77_Cancela)
				
			' Returns to the list tab, disables the edit tab, clears the include flag and reloads
			' the grid. SALVA, EXCLUI and SSTab1_Click reuse it.
			Case "CANCELA"
				Me.CRTBAR1.CR_SetBarra("1222220")
				SSTab1.Tab = 0
				SSTab1.TabCaption(1) = "..."
				SSTab1.TabEnabled(1) = False
				fInclusao = False
				sCarregaGrade()
				
			' Only checks the consulta privilege and yields to pending UI messages.
			Case "IMPRIME"
                If CR77Lib.CR_f76ChecaUsrPriv(sUsrPrivInd, CR77Lib.CR77_Consulta) = False Then Exit Sub
				Call VBLibrary.VB6Methods.DoEvents6()
		End Select
Sai_CRTBAR1_Clicado: 
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
		Exit Sub
Erro_CRTBAR1_Clicado: 
		CR77Lib.CR_s77ExibeMsg(Err, "Operação")
		Resume Sai_CRTBAR1_Clicado
		Resume
	End Sub
	
	
	''' <summary>
	''' Fills the edit tab for the grid's current row. iIndex records which part is being filled, so
	''' on exit SSTab2 shows tab 0 after a full load, or the tab where an error stopped the load (1
	''' while the requester and moved-person fields fill, 2 while the approver fields fill).
	''' </summary>
	Private Sub sCarregaObjeto()
		Dim iIndex As Short
		
		On Error GoTo Erro_sCarregaObjeto
		
        iIndex = 0
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
		' Keeps the Change handlers from marking the form as edited while fields are filled.
		fLoading = True
		
		If txCodSolicitacao.Text = "" Then
			Exit Sub
		End If
		
		' The row's requester and moved-person codes come from the hidden columns 7 and 8. The
		' lookup is keyed by these two codes; the result whose request number matches
		' txCodSolicitacao is shown, otherwise the first result (Item(1)).
		grGrid.Col = 7
		lCodPessoaRequisitante = Val(grGrid.Text)
		grGrid.Col = 8
		lCodPessoaMovida = Val(grGrid.Text)
		
		Dim i As Short
		
		With oCadSolic
			.BuscaSolicitacao(lCodPessoaRequisitante, lCodPessoaMovida)
			
			If Not .SolicMovimentos Is Nothing Then
				If oCadSolic.SolicMovimentos.Count > 0 Then
					' Item(1) is the fallback when no request matches txCodSolicitacao; the loop
					' replaces it with the match.
					oSolic = .Item(1)
					For Each oItem As o77SolicMovimento In .SolicMovimentos
						If Val(txCodSolicitacao.Text) = oItem.NroSolicitacao Then oSolic = oItem
					Next
					With oSolic
                        iIndex = 0
						Me.txCodSolicitacao.Text = CStr(.NroSolicitacao)
						Me.txeDataInclusao.Text = .DataInclusao
						
						If .OrigemSolicitacao = crOrigemSolicitacao.cr1GestorViaPortal Then
							frmGeral.Enabled = False
						End If
						
						' Matches the first three characters of each entry against the stored
						' company code; if several match, the last one wins, and with no match
						' ListIndex is unchanged.
						For i = 0 To Me.cbEmpresaDestino.ListCount - 1
							If Strings.Left(Me.cbEmpresaDestino.List(i), 3) = .CodEmpresaDestino Then
								Me.cbEmpresaDestino.ListIndex = i
							End If
						Next i
						
						Me.txeFilialDestino.Text = CStr(.NroFilialDestino)
						
						For i = 0 To Me.cbLotacaoDestino.ListCount - 1
							' Uses the same text-before-"-" split as SALVA, so each entry must
							' contain "-".
							If Trim(Strings.Left(Me.cbLotacaoDestino.List(i), InStr(Me.cbLotacaoDestino.List(i), "-") - 1)) = .CodLotacDestino Then
								Me.cbLotacaoDestino.ListIndex = i
							End If
						Next i
						
						' Requests whose origin is the portal manager keep frmGeral disabled, and
						' HR-origin requests enable it.
						If .OrigemSolicitacao = crOrigemSolicitacao.cr0DeptoRecursosHumanos Then
							Me.opOrigem(0).Value = True
							frmGeral.Enabled = True
						Else
							Me.opOrigem(1).Value = True
							frmGeral.Enabled = False
						End If
						
						' The stored Situacao is used directly as the combo index.
						Me.cbSituacao.ListIndex = .Situacao
                        iIndex = 1
						lCodPessoaRequisitante = .CodSolicitante
						Me.CRMATR1.CR_SetPessoa(lCodPessoaRequisitante)
						
						
						lCodPessoaMovida = .CodPessoaMov
						Me.CRMATR2.CR_SetPessoa(lCodPessoaMovida)
						
						Me.txJustificativa1.Text = .Justificativa
						Me.txObservacaoSolic1.Text = .ObservacaoSolic
						iIndex = 2
						lCodPessoaAprovador = .CodAprovador
						Me.CRMATR3.CR_SetPessoa(lCodPessoaAprovador)
                        Me.txeDataAcaoAprovador.Text = .DataAprovacao
                        Me.txObservacaoAprov1.Text = .ObservacaoAprov
                        iIndex = 0
					End With
				End If
			End If
		End With
		
		
' Runs on normal exit and after errors, so fLoading is always cleared there.
Sai_sCarregaObjeto: 
		fLoading = False
        Me.SSTab2.Tab = iIndex
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
		Exit Sub
Erro_sCarregaObjeto: 
		CR77Lib.CR_s77ExibeMsg(Err, "Busca Dados")
		Resume Sai_sCarregaObjeto
		Resume
	End Sub
	
	
	Private Sub sCarregaGrade()
		Dim i As Short
        Dim iSaveIndex As Short
        '//
        '// Esta rotina carrega a grade com os objetos
        '// selecionados no modo consulta e que são
        '// escolhidos pelas condições informadas pelo
        '// usuário.
        '//
		On Error GoTo Erro_sCarregaGrade
		' Reloads the grid from oCadSolic.Carrega using the filter controls.
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
		
		fLoading = True
		With grGrid
			' Setting Rows to 1 drops all data rows. Height / 200 then adds blank rows to fill the
			' visible area; for example, a Height of 4000 gives 20 rows. Rows grow further only
			' when results exceed that count.
			.Rows = 1
			.Rows = .Height / 200
		End With
		
		i = 0
		
		With oCadSolic
			.SelSituacao = Me.cbSelSituacao.ListIndex
			' An empty or invalid date is sent as "", so Carrega gets no bound on that side.
			If VBLibrary.VB6Methods.IsDate6(mskDataIni(0).FormattedText) Then
				.DataIni = mskDataIni(0).FormattedText
			Else
				.DataIni = ""
			End If
			If VBLibrary.VB6Methods.IsDate6(mskDataFim(0).FormattedText) Then
				.DataFim = mskDataFim(0).FormattedText
			Else
				.DataFim = ""
			End If
			Call .Carrega()
			
			For	Each oSolic In .SolicMovimentos
				
				i = i + 1
				With Me.grGrid
					If i > .Rows - 1 Then
						.Rows = i + 1
					End If
					.Row = i
					
					.Col = 0
					.CellAlignment = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
					.Text = oSolic.NroSolicitacao
                    ' Remembers the row of the request in txCodSolicitacao; with no match it stays
                    ' 0, the header row.
                    If Val(txCodSolicitacao.Text) = oSolic.NroSolicitacao Then
                        iSaveIndex = i
                    End If
					.Col = 1
					.CellAlignment = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
					.Text = VBLibrary.VB6Methods.Format6(oSolic.DataInclusao, "dd/mm/yyyy")
					
					.Col = 2
					.CellAlignment = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
					' Shows the situation text by indexing cbSituacao with the stored value, which
					' relies on sMontaTela having filled that list.
					.Text = cbSituacao.List(oSolic.Situacao)
					
					.Col = 3
					.CellAlignment = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
					If oSolic.OrigemSolicitacao = crOrigemSolicitacao.cr0DeptoRecursosHumanos Then
						.Text = "RH"
					Else
						.Text = "Gestor"
					End If
					
					.Col = 4
					.CellAlignment = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
					.Text = ""
					If oSolic.CodSolicitante <> 0 Then
						' The name lookup fills shared result properties on CR77Lib.oModObj. The
						' cell shows "matrícula-name" only when a name is returned, otherwise it
						' stays blank.
						Call CR77Lib.oModObj.CR_fGetNomePessoa(oSolic.CodSolicitante)
						If Trim(CR77Lib.oModObj.CR_retNomePessoa) <> "" Then
							.Text = CR77Lib.oModObj.CR_retMatricula & "-" & CR77Lib.oModObj.CR_retNomePessoa
						End If
					End If
					
					.Col = 5
					.CellAlignment = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
					.Text = ""
					If oSolic.CodPessoaMov <> 0 Then
						Call CR77Lib.oModObj.CR_fGetNomePessoa(oSolic.CodPessoaMov)
						If Trim(CR77Lib.oModObj.CR_retNomePessoa) <> "" Then
							.Text = CR77Lib.oModObj.CR_retMatricula & "-" & CR77Lib.oModObj.CR_retNomePessoa
						End If
					End If
					
					.Col = 6
					.CellAlignment = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
					.Text = ""
					If VBLibrary.VB6Methods.IsDate6(oSolic.DataAprovacao) = True Then
						.Text = VBLibrary.VB6Methods.Format6(oSolic.DataAprovacao, "dd/mm/yyyy")
					End If
					
					' Writes the hidden columns that grGrid_Click, sCarregaObjeto and cmdEfetiva
					' read back.
					.Col = 7
					.Text = CStr(oSolic.CodSolicitante)
					.Col = 8
					.Text = CStr(oSolic.CodPessoaMov)
					
				End With
				' Yields once per row so the form stays responsive during long loads.
				VBLibrary.VB6Methods.DoEvents6()
			Next 
			
		End With
		
		If i > 0 Then
			Me.SSTab1.Enabled = True
			' Only on the first load after Exibe with a positive code: it opens that request,
			' highlights its row across all columns and clicks Pesquisa.
			If Me.fModoExibe And Val(Me.txCodSolicitacao.Text) > 0 Then
				Me.sCarregaObjeto()
				Me.grGrid.Row = iSaveIndex
				Me.grGrid.Col = 0
				Me.grGrid.ColSel = Me.grGrid.Cols - 1
				Me.CRTBAR1.CR_ClicaBotao(CR77LibBarra.crEnumTBBotoes.CR77_Pesquisa)
				Me.fModoExibe = False
			Else
				Me.CRTBAR1.CR_SetBarra("1222220")
			End If
		Else
			Me.CRTBAR1.CR_SetBarra("1222220")
		End If
		
Sai_sCarregaGrade: 
		fLoading = False
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
		Exit Sub
Erro_sCarregaGrade: 
		CR77Lib.CR_s77ExibeMsg(Err, "Carga da Tela")
		Resume Sai_sCarregaGrade
		Resume
	End Sub
	
	
	'Limpa a tela no momento da inclusão
	Private Sub sLimpaTela()
		On Error GoTo Erro_sLimpaTela
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
		' fLoading stays True while fields are cleared, so no Change handler marks the form as
		' edited. cbSituacao is left at -1 here, and INCLUI then sets it to 0.
		fLoading = True
		Me.txeDataInclusao.Text = ""
		Me.txeFilialDestino.Text = ""
		Me.cbEmpresaDestino.ListIndex = 0
		Me.cbLotacaoDestino.ListIndex = 0
		Me.opOrigem(0).Value = True
		Me.opOrigem(1).Value = False
		Me.cbSituacao.ListIndex = -1
		
		CRMATR1.CR_Reset()
		CRMATR2.CR_Reset()
		CRMATR3.CR_Reset()
		
		Me.txJustificativa1.Text = ""
		Me.txObservacaoSolic1.Text = ""
		Me.txeDataAcaoAprovador.Text = ""
		' The approver code is zeroed together with the CRMATR3 reset.
		lCodPessoaAprovador = 0
		Me.txObservacaoAprov1.Text = ""
		
Sai_sLimpaTela: 
		fLoading = False
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
		Exit Sub
Erro_sLimpaTela: 
		CR77Lib.CR_s77ExibeMsg(Err, "Limpeza da Tela")
		Resume Sai_sLimpaTela
		Resume
	End Sub
	
    ''' <summary>
    ''' The connection must be set on oCadSolic and the combo lists filled before sMontaTela and
    ''' sCarregaGrade, which query and index them.
    ''' </summary>
    Private Sub Form_Load() Handles MyBase.Load

        '//Chamando rotina para Buscar o ID do HELP
        Call CR77Lib.setaHelpContextID(Me)
        
		Me.Icon = CR77LibView.FMDI.Icon

		' Passes 0 on load and 1 in Form_Unload to the same positioning routine.
		CR77Lib.CR_s77SetLeftPos(Me, 0)

		'Setando dimensões do relatório gráfico
		CR77LibRelats.CR_s77SetRPreviewDim(Report1, lblTitulo.Caption)

		SSTab1.Tab = 0
		SSTab1.TabCaption(1) = "..."
		SSTab1.TabEnabled(1) = False
		
		With oCadSolic
			.BDClasse = HSIS.BDClasse
			CR77LibLogin.SetaConexao(.BDConexao)
		End With
		
		'Montando os TDs de seleção de Pessoas
		With CRLibMatric.MATRIC
			.Cadastro = CRSelMat80.crEnumTipoCadastro.crEnumTipoCadastro0
			.Pessoa = CRSelMat80.crEnumTipoPessoa.crEnumTipoPessoa0
			.Situacao = CRSelMat80.crEnumUltimaSituacao.crEnumUltimaSituacao0
			.PermiteSelecao = True
			.Candidato = CRLibMatric.crEnumCandidato.crFalse
		End With
		' Each start reads the shared MATRIC settings assigned just above, so those must be set
		' first.
		Call CRLibMatric.CR_fStartMATRIC(Me.CRMATR1)
		Call CRLibMatric.CR_fStartMATRIC(Me.CRMATR2)
		Call CRLibMatric.CR_fStartMATRIC(Me.CRMATR3)
		
		Call CRObsoletas.CR_sCarregaEmpresas(cbEmpresaDestino, "", 0, "")
		
		
		Call sCarregaLotacao(cbLotacaoDestino)
		
		Call sMontaTela()
		Call sCarregaGrade()
		
	End Sub
	
	''' <summary>
	''' Fills the combo with entries of the form "code padded to 17 characters - name", so " - "
	''' always sits at the same position. SALVA and sCarregaObjeto split entries on "-" to recover
	''' the code. If the CR_TrataErros result is 5, execution resumes at the next statement; any
	''' other result closes the recordset and exits.
	''' </summary>
	Private Sub sCarregaLotacao(ByRef pCbEmp As VBLibrary.VB6ComboBox)
		
		Dim oRs As ADODB.Recordset
		Dim sSql As String
		
		On Error GoTo Erro_sCarregaLotacao
		sSql = "SELECT lotCodlotacao, lotDenominacao FROM LOTACAO"
		pCbEmp.Clear()
		' Doubling single quotes keeps the company code inside the SQL literal.
		sSql = sSql & " WHERE lotCodEmpresa = '" & Replace(CR77Lib.P_EmpLotac, "'", "''") & "'"
		sSql = sSql & " ORDER BY lotCodLotacao ASC"
		oRs = HSIS.BDConexao.Execute(sSql, , 0)
		Do While Not oRs.EOF
			pCbEmp.AddItem(Strings.Left(Trim(oRs.Fields("lotCodLotacao").Value) & Space(17), 17) & " - " & oRs.Fields("lotDenominacao").Value)
            oRs.MoveNext()
		Loop 
Sai_sCarregaLotacao: 
		' The recordset is closed on both the normal and the error path before it is released.
		If Not oRs Is Nothing Then
			oRs.Close()
		End If
		oRs = Nothing
		Exit Sub
Erro_sCarregaLotacao: 
		Select Case CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Carrega Lotações")
			Case 5
				Resume Next
			Case Else
				Resume Sai_sCarregaLotacao
		End Select
	End Sub
	
	''' <summary>
	''' Errors are ignored so that unloading always completes; the data objects are released.
	''' </summary>
	Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
		On Error Resume Next
		CR77Lib.CR_s77SetLeftPos(Me, 1)
		oCadSolic = Nothing
		oSolic = Nothing
	End Sub
	
	
	''' <summary>
	''' Selects the clicked row. A blank first cell, as in the filler rows from sCarregaGrade,
	''' clears the code and disables cmdEfetiva. Otherwise it stores the request code, converted
	''' with CShort so values beyond the Short range raise, and reads the requester code from hidden
	''' column 7.
	''' </summary>
	Private Sub grGrid_Click() Handles grGrid.Click
		With grGrid
			.Row = grGrid.RowSel
			.Col = 0
			If grGrid.Text = "" Then
				Me.txCodSolicitacao.Text = ""
				Me.CRTBAR1.CR_SetBarra("1222220")
				Me.cmdEfetiva.Enabled = False
			Else
				txCodSolicitacao.Text = CStr(CShort(grGrid.Text))
				grGrid.Col = 7
				lCodPessoaRequisitante = Trim(grGrid.Text)
				' In selection mode only the first column stays selected; otherwise the whole row
				' is highlighted and cmdEfetiva is enabled.
				If fModoSelecao Then
					Me.CRTBAR1.CR_SetBarra("2222210")
					.ColSel = 0
				Else
					Me.CRTBAR1.CR_SetBarra("2112120")
					.Col = 0
					.ColSel = Me.grGrid.Cols - 1
					Me.cmdEfetiva.Enabled = True
				End If
			End If
		End With
	End Sub
	
	
	''' <summary>
	''' Opens the double-clicked request directly, then clicks Pesquisa, as sCarregaGrade does for
	''' Exibe.
	''' </summary>
	Private Sub grGrid_DblClick() Handles grGrid.DblClick
		With grGrid
			.Col = 0
            If grGrid.Text = "" Then
                Me.txCodSolicitacao.Text = ""
                Me.CRTBAR1.CR_SetBarra("1222220")
            Else
                Me.txCodSolicitacao.Text = CStr(CShort(grGrid.Text))
                Me.sCarregaObjeto()
                Me.CRTBAR1.CR_ClicaBotao(CR77LibBarra.crEnumTBBotoes.CR77_Pesquisa)
                .Col = 0
                .Row = .RowSel
            End If
		End With
	End Sub
	
	Private Sub opOrigem_Click(ByRef Index As Short)
		If fLoading = False Then
			Me.CRTBAR1.CR_SetBarra("2221120")
		End If
	End Sub
	
	''' <summary>
	''' Only Indice 0, the branch picklist, is applied: a cancelled pick clears the branch and a
	''' confirmed pick writes Retorno1. Both paths restore the mouse pointer.
	''' </summary>
	Private Sub PL1_Change(Indice As Short, Status As Boolean) Handles PL1.Change
		'Tratamento dos Retornos
		
		If Status = False Then
			Select Case Indice
				Case 0
					Me.txeFilialDestino.Text = ""
			End Select
		Else
			Select Case Indice
				Case 0
					Me.txeFilialDestino.Text = CStr(PL1.Retorno1)
			End Select
		End If
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
	End Sub
	
	''' <summary>
	''' Reports the picklist error and restores the mouse pointer set when the picklist opened.
	''' </summary>
	Private Sub PL1_TrapError(Tipo As Short, CodErro As Integer, Descricao As String, OndeOcorreu As String) Handles PL1.TrapError
        Call CR77Lib.oErr.CR_TrataErros(CodErro, Descricao, 16, "Picklist")
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
	End Sub
	
	''' <summary>
	''' Leaving the edit tab (1) acts as Cancela, so unsaved edits are discarded and the grid
	''' reloads.
	''' </summary>
	Private Sub SSTab1_Click(ByRef PreviousTab As Short) Handles SSTab1.Click
		If PreviousTab = 1 Then
			Call CRTBAR1.CR_ClicaBotao(CR77LibBarra.crEnumTBBotoes.CR77_Cancela)
		End If
	End Sub
	
	Private Sub txeLotacaoDestino_Change()
		If fLoading = False Then
			Me.CRTBAR1.CR_SetBarra("2221120")
		End If
	End Sub
	
	Private Sub txeEmpresaDestino_Change()
		If fLoading = False Then
			Me.CRTBAR1.CR_SetBarra("2221120")
		End If
	End Sub
	
	''' <summary>
	''' Like the other Change and Click handlers, only user edits (fLoading False) switch the
	''' toolbar to the state used after any edit.
	''' </summary>
	Private Sub txeDataAcaoAprovador_Change() Handles txeDataAcaoAprovador.Change
		If fLoading = False Then
			Me.CRTBAR1.CR_SetBarra("2221120")
		End If
	End Sub
	
	Private Sub txeDataInclusao_Change() Handles txeDataInclusao.Change
		If fLoading = False Then
			Me.CRTBAR1.CR_SetBarra("2221120")
		End If
	End Sub
	
	Private Sub txeFilialDestino_Change() Handles txeFilialDestino.Change
		If fLoading = False Then
			Me.CRTBAR1.CR_SetBarra("2221120")
		End If
	End Sub
	
	Private Sub txJustificativa1_Change() Handles txJustificativa1.Change
		If fLoading = False Then
			Me.CRTBAR1.CR_SetBarra("2221120")
		End If
	End Sub
	
	Private Sub txObservacaoAprov1_Change() Handles txObservacaoAprov1.Change
		If fLoading = False Then
			Me.CRTBAR1.CR_SetBarra("2221120")
		End If
	End Sub
	
	Private Sub txObservacaoSolic1_Change() Handles txObservacaoSolic1.Change
		If fLoading = False Then
			Me.CRTBAR1.CR_SetBarra("2221120")
		End If
	End Sub

    ''' <summary>
    ''' Loads fMovimento prefilled from the selected request. It reads the current row's hidden
    ''' codes, refetches with BuscaSolicitacao and picks the request whose number matches
    ''' txCodSolicitacao, falling back to Item(1). Then it copies the destination company, lotação,
    ''' branch, moved person and dates, and adjusts the toolbar buttons.
    ''' </summary>
    Private Sub cmdEfetiva_Click() Handles cmdEfetiva.Click

        grGrid.Col = 7
        lCodPessoaRequisitante = Val(grGrid.Text)
        grGrid.Col = 8
        lCodPessoaMovida = Val(grGrid.Text)

        With oCadSolic
            .BuscaSolicitacao(lCodPessoaRequisitante, lCodPessoaMovida)
            ' Picks the request of the current row among those for its requester and moved person.
            oSolic = .Item(1)
            For Each oItem As o77SolicMovimento In .SolicMovimentos
                If Val(txCodSolicitacao.Text) = oItem.NroSolicitacao Then oSolic = oItem
            Next
        End With

        VBLibrary.VB6Methods.Load6(fMovimento)
        ' Shows the company name from CR_fBuscaEmpNome, and stores the code separately through
        ' SetaEmpresa.
        fMovimento.txEmpresa.Text = CR77Lib.oModObj.CR_fBuscaEmpNome(oSolic.CodEmpresaDestino)
        fMovimento.SetaEmpresa = oSolic.CodEmpresaDestino
        fMovimento.txCodLotacao.Text = oSolic.CodLotacDestino
        fMovimento.txFilial.Text = CStr(oSolic.NroFilialDestino)
        fMovimento.CRMATR1.CR_SetPessoa(lCodPessoaMovida)
        fMovimento.CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.CR77_Imprime, CRToolBar80.crEnumTBBotaoStatus.CRTB_HIDDEN)
        fMovimento.CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.CR77_Exclui, CRToolBar80.crEnumTBBotaoStatus.CRTB_HIDDEN)
        fMovimento.CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.CR77_Edita, CRToolBar80.crEnumTBBotaoStatus.CRTB_VISIBLE)
        Dim i As Integer
        ' Enables picklists 1 to 13 and 15 to 17; picklist 14 keeps its current state.
        For i = 1 To 13
            fMovimento.cmdPList(i).Enabled = True
        Next i
        fMovimento.cmdPList(15).Enabled = True
        fMovimento.cmdPList(16).Enabled = True
        fMovimento.cmdPList(17).Enabled = True
        fMovimento.txeDtMovOrigem.Text = oSolic.DataInclusao
        fMovimento.txeDtMovDestino.Text = oSolic.DataAprovacao

	End Sub
End Class
