' Lists requests to add a dependent in a grid, filtered by situation and an optional date range,
' and lets the user either pick one (selection mode) or carry one into the dependent edit form to
' approve it. Exibe sets the mode, sMontaTela builds the grid headers and situation combos, and
' sCarregaGrade asks oCadSolic to load the requests and writes one row per request. The hidden
' column 9 keeps each row's request number, which grGrid_Click and cmdEfetiva_Click read back.
' Form_Load gives oCadSolic its database connection and hooks the two child forms before calling
' Exibe(False, 0). The grid loop, cmdEfetiva_Click and the toolbar's select action all use the
' shared field oSolic.
Partial Friend Class F77CadSolicDepend
	Inherits VBLibrary.VB6Form
	'F77CadSolicDepend : Cadastro - Solicitação de inclusão de dependente
	
	Public Event Selecao(ByVal oSolic As o77SolicDepend)
	
    ''' <summary>
    ''' Set to f76CadDependentes in Form_Load so that form's Load and Unload events reach the
    ''' handlers below.
    ''' </summary>
    Private WithEvents CadDep As VBLibrary.VB6Form

    ''' <summary>
    ''' Set to f76CadDependEdita in Form_Load.
    ''' </summary>
    Private WithEvents CadDepE As VBLibrary.VB6Form
	
    ''' <summary>
    ''' True while f76CadDependentes is loaded; Form_QueryUnload uses it to make that form close
    ''' first.
    ''' </summary>
    Private fCadDependAberto As Boolean
	
	''' <summary>
	''' Filled from CR77Lib.I_PrivCad just before the include-privilege check in cmdEfetiva_Click.
	''' </summary>
	Private lsUsrPrivInd As String = "" 'privilegio do usuário no objeto
	
	Private oCadSolic As o77CadSolicDepend = New o77CadSolicDepend
	Private oSolic As o77SolicDepend = New o77SolicDepend
	
	
	'Usuário logado no sistema
	Private sUsrPrivInd As String = ""

    ''' <summary>
    ''' True for the whole of sCarregaGrade and reset at its L0 label, which also runs after an
    ''' error.
    ''' </summary>
    Private fLoading As Boolean
    Private fInclusao As Boolean
    ''' <summary>
    ''' Copied from ModoSelecao in Exibe; sCarregaGrade uses it once to preselect the requested row
    ''' and then clears it, so later reloads do not repeat the preselection.
    ''' </summary>
    Private fModoExibe As Boolean
	
	Private Report1 As CRRelMgr80.CRGerenciadorRelatorios = New CRRelMgr80.CRGerenciadorRelatorios
	
	Private lCodPessoaRequisitante As Integer
	Private lCodPessoaDepend As Integer
	Private lCodPessoaAprovador As Integer
	
	''' <summary>
	''' Decides in grGrid_Click which toolbar mask applies and whether cmdEfetiva can be enabled.
	''' </summary>
	Private fModoSelecao As Boolean

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        InitializeComponents()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub InitializeComponents()
        Me.ObjectIsInitializing = True
        InitializeComponent()
        fraIntervaloDatas = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6Frame)(New VBLibrary.VB6Frame() {fraIntervaloDatas_000})
        mskDataFim = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6MaskEdBox)(New VBLibrary.VB6MaskEdBox() {mskDataFim_000})
        mskDataIni = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6MaskEdBox)(New VBLibrary.VB6MaskEdBox() {mskDataIni_000})
        lblDataFim = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)(New VBLibrary.VB6Label() {lblDataFim_000})
        lblDataIni = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)(New VBLibrary.VB6Label() {lblDataIni_000})
        opTipoAvisoPrevio = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {opTipoAvisoPrevio_000, opTipoAvisoPrevio_001})
        cmdPlist = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)(New VBLibrary.VB6CommandButton() {cmdPlist_002, cmdPlist_001})
        opOrigem = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {opOrigem_000, opOrigem_001})
        Me.ObjectIsInitializing = False
    End Sub

	Public Sub MostraTituloTBar(ByVal Mostra As Boolean)
		
		CRTBAR1.CR_MostraTitulo(Mostra)
		
	End Sub
	Public Sub Exibe(ByVal ModoSelecao As Boolean, ByVal pCodigo As Short)
		
		CRTBAR1.CR_MostraTitulo(CR77LibLogin.HSIS.MostraTituloTBar)
		
		CRTBAR1.CR_PermiteSelecao = ModoSelecao
		fModoSelecao = ModoSelecao
		
		'Habilita devida opcao do menu do toobBar
        CRTBAR1.CR_SetBarra("0000000")     'Teorico
		fModoExibe = ModoSelecao
		
		' pCodigo is the request to preselect after loading; 0 selects nothing, because
		' sCarregaGrade requires Val of this text to be above 0.
		txCodSolicitacao.Text = CStr(pCodigo)
		
		sUsrPrivInd = ""
		sMontaTela()
		
		If ModoSelecao = True Then
			cbSelSituacao.ListIndex = 0 '0 = Aberta
		Else
			cbSelSituacao.ListIndex = 3 '3 = Todos
		End If
		
		sCarregaGrade()
		
		Me.Show(0, Nothing)
		
	End Sub
	
	''' <summary>
	''' Builds ten grid columns in row 0 with widths in twips and fills both situation combos; item
	''' order is significant because indexes stand for situation values elsewhere.
	''' </summary>
	Private Sub sMontaTela()
		'*********************************
		'* Monta as coLunas do grid
		'*********************************
		
		With grGrid
			.Cols = 10
			.Row = 0
			
			.Col = 0
            .set_FixedAlignment(0, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
			.set_ColWidth(0, 1200)
			.Text = "Solicitação"
			
			.Col = 1
            .set_FixedAlignment(1, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
			.set_ColWidth(1, 1200)
            .Text = "Data Inclusão"

            .Col = 2
            .set_FixedAlignment(2, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
            .set_ColWidth(2, 3700)
            .Text = "Colaborador"
			
			.Col = 3
            .set_FixedAlignment(3, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
            .set_ColWidth(3, 1200)
            .Text = "Situação"
						
			.Col = 4
            .set_FixedAlignment(4, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
            .set_ColWidth(4, 2200)
            .Text = "Tipo Dependente"
						
			.Col = 5
            .set_FixedAlignment(5, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
            .set_ColWidth(5, 1500)
            .Text = "Data Nascimento"
						
			.Col = 6
            .set_FixedAlignment(6, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
            .set_ColWidth(6, 1500)
            .Text = "Origem Solicitação"
			
			.Col = 7
            .set_FixedAlignment(7, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
            .set_ColWidth(7, 3700)
            .Text = "Aprovador"

            .Col = 8
            .set_FixedAlignment(8, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
            .set_ColWidth(8, 1690)
            .Text = "Data Ação Aprovador"

            .Col = 9
            .set_FixedAlignment(9, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
            ' Width 0 hides this column, which keeps the request number that grGrid_Click and
            ' cmdEfetiva_Click read back.
            .set_ColWidth(9, 0)
            .Text = " "

		End With
		
		'Preenche combo com situação
        cbSituacao.Clear()
        cbSelSituacao.Clear()
        ' sCarregaGrade uses a request's Situacao as the index into this list, so 0, 1 and 2 show
        ' Aberta, Aprovada and Não Aprovada, and cmdEfetiva_Click sets Situacao to 1.
        cbSituacao.AddItem("Aberta", -1)
        cbSituacao.AddItem("Aprovada", -1)
        cbSituacao.AddItem("Não Aprovada", -1)

        cbSelSituacao.AddItem("Aberta", -1)
        cbSelSituacao.AddItem("Aprovada", -1)
        cbSelSituacao.AddItem("Não Aprovada", -1)
		cbSelSituacao.AddItem("Todos", -1)
	End Sub
    ''' <summary>
    ''' Each filled date must parse, both dates must be filled or both empty, and the start date
    ''' must not come after the end date; only then is the grid reloaded.
    ''' </summary>
    Public Sub cmdBusca_Click() Handles cmdBusca.Click

        If CRLib80.CRBiblioteca.GetTextBoxValue(mskDataIni.Item(0)) <> "" Then
            If Not VBLibrary.VB6Methods.IsDate6(mskDataIni.Item(0).FormattedText) Then
                CR77Lib.oErr.CR_Msg(22, 16, "Crítica")
                mskDataIni.Item(0).SetFocus()
                Exit Sub
            End If
        End If

        If CRLib80.CRBiblioteca.GetTextBoxValue(mskDataFim.Item(0)) <> "" Then
            If Not VBLibrary.VB6Methods.IsDate6(mskDataFim.Item(0).FormattedText) Then
                CR77Lib.oErr.CR_Msg(22, 16, "Crítica")
                mskDataFim.Item(0).SetFocus()
                Exit Sub
            End If
        End If

        If CRLib80.CRBiblioteca.GetTextBoxValue(mskDataIni.Item(0)) <> "" And CRLib80.CRBiblioteca.GetTextBoxValue(mskDataFim.Item(0)) = "" Then
            CR77Lib.oErr.CR_Msg(22, 16, "Crítica")
            mskDataFim.Item(0).SetFocus()
            Exit Sub
        End If

        If CRLib80.CRBiblioteca.GetTextBoxValue(mskDataIni.Item(0)) = "" And CRLib80.CRBiblioteca.GetTextBoxValue(mskDataFim.Item(0)) <> "" Then
            CR77Lib.oErr.CR_Msg(22, 16, "Crítica")
            mskDataIni.Item(0).SetFocus()
            Exit Sub
        End If

        If CRLib80.CRBiblioteca.GetTextBoxValue(mskDataIni.Item(0)) <> "" Or CRLib80.CRBiblioteca.GetTextBoxValue(mskDataFim.Item(0)) <> "" Then
            ' DateDiff counts days from start to end; for example a start of 10/05 and an end of
            ' 01/05 gives -9 and is rejected, while equal dates give 0 and pass.
            If (VBLibrary.VB6VariantMethods.DateDiff6("d", mskDataIni.Item(0).FormattedText, mskDataFim.Item(0).FormattedText, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) < 0) Then
                CR77Lib.oErr.CR_Msg(238, 16, "Crítica")
                mskDataIni.Item(0).SetFocus()
                Exit Sub
            End If
        End If

        sCarregaGrade()

    End Sub
	
	''' <summary>
	''' Checks the include privilege, reloads only the request in the current row, marks it Situacao
	''' 1 (Aprovada) and opens f76CadDependEdita filled from it. If the dependent's name lookup
	''' comes back blank, it leaves before Edita is called.
	''' </summary>
	Private Sub cmdEfetiva_Click() Handles cmdEfetiva.Click
		
		lsUsrPrivInd = CR77Lib.I_PrivCad
		
		If CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.CRSEG_INCLUIR, 0) = False Then
			Exit Sub
		End If
		
		grGrid.Col = 9
		
		' The button is enabled only by grGrid_Click on a row whose hidden column holds a number,
		' so CShort has text to convert here; passing the number loads just that request.
		oCadSolic.Carrega((CR77LibLogin.HSIS.CodEmpresa), CShort(grGrid.Text))
		If Not oCadSolic.SolicDepends Is Nothing Then
			' Takes the first request of the reloaded collection, indexed from 1.
			oSolic = oCadSolic.Item(1)
			oSolic.Situacao = 1
		End If
		
        VBLibrary.VB6Methods.Load6(f76CadDependEdita)

        f76CadDependEdita.cmdIncluiProximo.Enabled = False

        With f76CadDependEdita
            .CR_CodPessoa = oSolic.CodPessoaDepend
            Call CR77Lib.oModObj.CR_fGetNomePessoa((oSolic.CodPessoaDepend))

            If Trim(CR77Lib.oModObj.CR_retNomePessoa) = "" Then
                Exit Sub
            End If
            ' Edita receives the request with Situacao 1 before the edit form is shown by
            ' CR_Exibe.
            oCadSolic.Edita(oSolic)
            .CR_Matricula = CR77Lib.oModObj.CR_retMatricula
            .CR_NomePessoa = CR77Lib.oModObj.CR_retNomePessoa
            .CR_NroDependente = 0
            .CR_ModoEdicao = 3

            .cmdIncluiProximo.Enabled = False

            .txNomeDP.Text = oSolic.NomeDepend & ""
            .txNomeMae.Text = oSolic.NomeMae & ""
            .txTipoDepend.Text = oSolic.TipoDepend & ""
            .txEstadoCivil.Text = oSolic.EstadoCivil & ""
            .txeDataNascDep.Text = oSolic.DataNascDep & ""
            ' The stored SexoDepend value is used directly as the index of the opSexo option
            ' button.
            .opSexo(oSolic.SexoDepend).Value = True

            If .CR_Exibe() = False Then
            End If

        End With
		
	End Sub
	
	''' <summary>
	''' While the dependents form is open the requester selector CRMATR1 is locked; Unload below
	''' unlocks it.
	''' </summary>
	Private Sub CadDep_Load() Handles CadDep.Load
		fCadDependAberto = True
		CRMATR1.CR_iBloqueado = True
	End Sub
	
	Private Sub CadDep_Unload(ByRef Cancel As Short) Handles CadDep.Unload
		fCadDependAberto = False
		CRMATR1.CR_iBloqueado = False
	End Sub
	
	''' <summary>
	''' SAI closes the form; SELECT raises Selecao with oSolic before unloading so the caller
	''' receives it; IMPRIME only checks the print privilege. Any error is shown at L1, and L0 then
	''' resets the mouse pointer.
	''' </summary>
	Private Sub CRTBAR1_Clicado(ByVal Button As Object) Handles CRTBAR1.Clicado
		
		On Error GoTo L1
		
		'*********************************************
		' Nome:  CRTBAR1_Clicado
		' Parametros: nenhum
		' Retorno:    nenhum
		' Objetivo:   Barra de Botoes
		'*********************************************
		Select Case Button.Key
			Case "SAI" 'Caso o botao tenha sido o de Saida, fecha o aplicativo
				VBLibrary.VB6Methods.Unload6(Me)
				Exit Sub
				
			Case "SELECT"
				' CInt raises an error when no request code is set; L1 shows it and the form stays
				' open.
				oSolic.NroSolicitacao = CInt(txCodSolicitacao.Text)
				RaiseEvent Selecao(oSolic)
				VBLibrary.VB6Methods.Unload6(Me)
				Exit Sub
				
			Case "IMPRIME"
				If CR77Lib.CR_f76ChecaUsrPriv(sUsrPrivInd, CRSegMgr80.crEnumPrivilegios.CRSEG_IMPRIMIR, 0) = False Then
					Exit Sub
				Else
					Call VBLibrary.VB6Methods.DoEvents6()
				End If
		End Select
		
L0: 
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
		Exit Sub
		
L1: 
		Call CR77Lib.CR_s77ExibeMsg(Err, "Operação")
		Resume L0
		Resume
		
	End Sub
	
	''' <summary>
	''' Refills the grid from oCadSolic using the situation and date filters, and may preselect the
	''' row given to Exibe.
	''' </summary>
	Private Sub sCarregaGrade()
	
        Dim liLinha As Short
        Dim iCodSolic As Short
		On Error GoTo L1
		
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
		'*********************************************
		' Nome: sCarregaGrade
		' Parametros: nenhum
		' Retorno:   nenhum
		' Objetivo:  Carrega Grade - Requisicoes do sistema
		'*********************************************
		fLoading = True
		cmdEfetiva.Enabled = False
		
		With grGrid
			
			' Setting Rows to 1 drops old data rows, then the grid is padded to about one row per
			' 230 twips of height, so a height of 4600 gives 20 blank rows.
			.Rows = 1
			.Rows = CInt(.Height / 230)
			
		End With
			
		liLinha = 0
			
		With oCadSolic
			.SelSituacao = CShort(cbSelSituacao.ListIndex)
			
			' A blank or invalid masked date is passed as "" so no date limit is applied.
			If VBLibrary.VB6Methods.IsDate6(mskDataIni.Item(0).FormattedText) Then
				.DataIni = mskDataIni.Item(0).FormattedText
			Else
				.DataIni = ""
			End If
			
			If VBLibrary.VB6Methods.IsDate6(mskDataFim.Item(0).FormattedText) Then
				.DataFim = mskDataFim.Item(0).FormattedText
			Else
				.DataFim = ""
			End If
			
			' The second argument 0 loads the whole filtered list, while cmdEfetiva_Click passes
			' one request number.
			.Carrega((CR77LibLogin.HSIS.CodEmpresa), 0)
			
			' The loop variable is the form field oSolic, so each request in turn is assigned to
			' that shared field.
			For	Each oSolic In .SolicDepends
				liLinha = liLinha + 1
				
				With grGrid
					' Adds a row when the requests outnumber the padded rows.
					If liLinha > .Rows - 1 Then .Rows = liLinha + 1
					.Row = liLinha
					
					.Col = 0
					.CellAlignment = 4
					.Text = CStr(oSolic.NroSolicitacao)
					' Remembers the row of the request named in txCodSolicitacao for the
					' preselection after the loop.
					If Val(txCodSolicitacao.Text) = oSolic.NroSolicitacao Then
                        iCodSolic = liLinha
					End If
					
					.Col = 1
					.CellAlignment = 4
                    .Text = VBLibrary.VB6Methods.Format6(oSolic.DataInclusao, "dd/mm/yyyy", 0, 0)
					
					.Col = 2
					.CellAlignment = 4
                    .Text = ""

                    ' A non-zero code counts as True, so a code of 0 leaves the cell blank without
                    ' a lookup.
                    If CInt(oSolic.CodPessoaDepend) Then
                        Call CR77Lib.oModObj.CR_fGetNomePessoa((oSolic.CodPessoaDepend))

                        If Trim(CR77Lib.oModObj.CR_retNomePessoa) <> "" Then
                            .Text = CStr(CR77Lib.oModObj.CR_retMatricula) & "-" & CR77Lib.oModObj.CR_retNomePessoa
                        End If
                    End If


                    .Col = 3
                    .CellAlignment = 4
                    .Text = cbSituacao.get_List(CInt(oSolic.Situacao))
					
					.Col = 4
					.CellAlignment = 4
                    .Text = CR77Lib.oModObj.CR_fGetNomeTipoDependente(oSolic.TipoDepend) & " "
						
					.Col = 5
					.CellAlignment = 4
					.Text = ""
					If VBLibrary.VB6Methods.IsDate6(oSolic.DataNascDep) Then
                        .Text = VBLibrary.VB6Methods.Format6(oSolic.DataNascDep, "dd/mm/yyyy", 0, 0)
                    End If
                    .Col = 6
					.CellAlignment = 4
                    ' Origin 0 shows RH; any other value shows Portal.
                    If oSolic.OrigemSolicitacao = 0 Then
                        .Text = "RH"
                    Else
                        .Text = "Portal"
                    End If

                    .Col = 7
                    .CellAlignment = 2
                    .Text = ""
                    If CInt(oSolic.CodAprovador) Then
                        Call CR77Lib.oModObj.CR_fGetNomePessoa((oSolic.CodAprovador))

                        If Trim(CR77Lib.oModObj.CR_retNomePessoa) <> "" Then
                            .Text = CStr(CR77Lib.oModObj.CR_retMatricula) & "-" & CR77Lib.oModObj.CR_retNomePessoa
                        End If
                    End If

                    .Col = 8
                    .CellAlignment = 4
                    .Text = ""
                    If VBLibrary.VB6Methods.IsDate6(oSolic.DataAprovacao) Then
                        .Text = VBLibrary.VB6Methods.Format6(oSolic.DataAprovacao, "dd/mm/yyyy", 0, 0)
                    End If

                    .Col = 9
                    .CellAlignment = 4
                    .Text = CStr(oSolic.NroSolicitacao) & ""
				End With

				' Lets the form repaint and handle input between rows of a long list.
				Call VBLibrary.VB6Methods.DoEvents6()
			Next oSolic
			
		End With
		
		If liLinha > 0 Then
			SSTab1.Enabled = True
			
            ' Example: Exibe(True, 15) with request 15 on row 4 selects row 4 across every column
            ' and presses Exibir; if 15 is not listed, iCodSolic stays 0 and the header row
            ' becomes current.
            If fModoExibe And (Val(txCodSolicitacao.Text) > 0) Then
                grGrid.Row = iCodSolic
                grGrid.Col = 0
                grGrid.ColSel = grGrid.Cols - 1
				CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.CR_TB_EXIBIR)
				fModoExibe = False
			End If
		End If
		
L0: 
		fLoading = False
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
		Exit Sub
		
L1: 
		Call CR77Lib.CR_s77ExibeMsg(Err, "Carga da Tela")
		Resume L0
		Resume
		
	End Sub
	
	''' <summary>
	''' Sets up help, icon, position and report preview, hooks the child forms, connects oCadSolic,
	''' starts the three person selectors and finally loads the grid through Exibe.
	''' </summary>
	Private Sub Form_Load() Handles MyBase.Load
		
		'Form Generico
        Dim oForm As VBLibrary.VB6Form = Me
        Call CR77Lib.setaHelpContextID(oForm)

		Me.Icon = FMDI.Icon
		Call CR77Lib.CR_s77SetLeftPos(Me, 0)
		
		Call CR77LibRelats.CR_s77SetRPreviewDim(Report1, lblTitulo.Caption)
		
		'impede a selecao da aba2
		SSTab1.Tab = 0
		' Only the first tab can be used; the second is disabled with the caption "...".
		SSTab1.set_TabCaption(1, "...")
		SSTab1.set_TabEnabled(1, False)
		
        Me.CadDep = f76CadDependentes
        Me.CadDepE = f76CadDependEdita

		' The connection has to be set before Exibe, which runs Carrega at the end of this
		' handler.
		With oCadSolic
			.BDClasse = CR77LibLogin.HSIS.BDClasse
			.BDConexao = CR77LibLogin.HSIS.BDConexao
        End With

        '--------------------Requisitante da solicitação
        With MATRIC
            ' MATRIC is one shared settings object, set again before each CR_fStartMATRIC call so
            ' the requester, employee and approver selectors each start with their own settings.
            .Cadastro = CRSelMat80.crEnumTipoCadastro.CRCAD_TODOS
            .Pessoa = 0
            .Situacao = CRSelMat80.crEnumUltimaSituacao.CRSEL_MAT_ULTSIT_TODAS
            .PermiteSelecao = True
            .Candidato = False
        End With
        If Not CR_fStartMATRIC(CRMATR1) Then
        End If

        '------------------Colaborador da solicitação
        With MATRIC
            .Cadastro = CRSelMat80.crEnumTipoCadastro.CRCAD_FUNCS
            .Pessoa = CRSelMat80.crEnumTipoCadastro.CRCAD_TODOS
            .Situacao = CRSelMat80.crEnumUltimaSituacao.CRSEL_MAT_ULTSIT_TODAS
            .PermiteSelecao = True
            .Candidato = False
        End With
        If Not CR_fStartMATRIC(CRMATR2) Then
        End If

        '------------------Aprovador da solicitação
        With MATRIC
            .Cadastro = CRSelMat80.crEnumTipoCadastro.CRCAD_TODOS
            .Pessoa = CRSelMat80.crEnumTipoCadastro.CRCAD_TODOS
            .Situacao = CRSelMat80.crEnumUltimaSituacao.CRSEL_MAT_ULTSIT_TODAS
            .PermiteSelecao = True
            .Candidato = False
        End With
        If Not CR_fStartMATRIC(CRMATR3) Then
        End If

		Exibe(False, 0)
		
	End Sub
	
	''' <summary>
	''' If the dependents form is open it is asked to close; when it declines, this form's close is
	''' cancelled, message 687 is shown and that form is brought to the front.
	''' </summary>
	Private Sub Form_QueryUnload(ByRef Cancel As Short, ByRef UnloadMode As Short) Handles MyBase.QueryUnload
		
		Dim Cad As Boolean
		Dim Obj As Object
		
        If fCadDependAberto Then
            Call f76CadDependentes.CR_Unload(Cad)
            If Cad = False Then
                Cancel = True
                Obj = CShort(CR77Lib.oErr.CR_ExibeErros(687, "", 16, "Aviso", 1))
                Call f76CadDependentes.ZOrder(0)
                Exit Sub
			Else
				VBLibrary.VB6Methods.Unload6(f76CadDependentes)
			End If
		End If
		
	End Sub

    Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
        ' Errors are ignored so that both objects are still released.
        On Error Resume Next
        Call CR77Lib.CR_s77SetLeftPos(Me, 1)

        oCadSolic = Nothing
        oSolic = Nothing

    End Sub

    ''' <summary>
    ''' A click on a padding row (empty hidden column) clears the code and disables cmdEfetiva; a
    ''' data row takes its code, selects the full row and applies the toolbar mask for the current
    ''' mode, and cmdEfetiva is enabled only outside selection mode.
    ''' </summary>
    Private Sub grGrid_Click() Handles grGrid.Click

        With grGrid

            .Col = 9
            If .Text = "" Then
                txCodSolicitacao.Text = ""
                CRTBAR1.CR_SetBarra("1222220")
                cmdEfetiva.Enabled = False
            Else
                ' Converting through CShort and back stores the number as plain digits.
                txCodSolicitacao.Text = CStr(CShort(.Text))
                If fModoSelecao Then
                    CRTBAR1.CR_SetBarra("2222210") 'Habilita devida opcao do menu do toobBar
                    .ColSel = .Cols - 1
                Else
                    CRTBAR1.CR_SetBarra("2112120") 'Habilita devida opcao do menu do toobBar
                    .Col = 0
                    .ColSel = .Cols - 1
                    cmdEfetiva.Enabled = True
                End If
            End If

        End With

    End Sub

End Class
