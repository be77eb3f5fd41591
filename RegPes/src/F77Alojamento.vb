' Maintains the list of people lodged in the lodging named by A_ADM.P_CodAlojamento, together with
' its vacancy counters. Toolbar clicks drive the form: CANCELA rebuilds the grid through
' sLimpaGrid and sMostraTela, INCLUI and EDITA open the second tab, SALVA writes the
' person-to-lodging link through oVincAloj and moves the counters on oAloj, and EXCLUI deletes a
' link. A grid click copies one row into the detail fields and sets lCodPessoa and sDataEnt, which
' EDITA, SALVA and EXCLUI then rely on. Form_Load must run first, because it connects both objects
' to the database and starts the person selector before it simulates a Cancel.
Imports VBLibrary

Friend Class F77Alojamento
    Inherits VB6Form
    ''' <summary>
    ''' Holds the person-to-lodging link. SALVA, EXCLUI, sMostraTela and sListaObs share it, and its
    ''' fields keep whatever the previous operation left, so each caller sets the key fields it
    ''' needs before BuscaChave or MontaSet.
    ''' </summary>
    Dim oVincAloj As New o77VincAlojamento
    ''' <summary>
    ''' Lodging record whose NroVagasDisp and VagasOcup counters are shown in
    ''' TxVagasDisp/TxVagasOcup and rewritten by SALVA and EXCLUI.
    ''' </summary>
    Dim oAloj As New o77CadAlojamento
    ''' <summary>
    ''' True while fields are filled by code (INCLUI, CANCELA), so the Change handlers of TxEntrada,
    ''' TxObs and TxSaida leave the toolbar alone; CANCELA leaves it True until INCLUI or EDITA sets
    ''' it False.
    ''' </summary>
    Dim fLoading As Boolean
    ''' <summary>
    ''' 1 means inclusion and 0 means edit; SALVA recomputes it from BuscaChave right before saving
    ''' and passes it to Salva.
    ''' </summary>
    Dim iModoEdicao As Short
    ''' <summary>
    ''' Code of the selected person, with 0 meaning none; SALVA refuses to save while it is 0.
    ''' </summary>
    Dim lCodPessoa As Integer
	''' <summary>
	''' Entry date of the grid row last clicked, part of the key EXCLUI deletes by; an empty row
	''' clears it.
	''' </summary>
	Dim sDataEnt As String = ""
	''' <summary>
	''' sTel, sCel and sTelCom are filled by reference from CR_fGetTelefones; only sTel and sCel are
	''' shown.
	''' </summary>
	Dim sTel As String = ""
	Dim sCel As String = ""
    Dim sTelCom As String = ""
	''' <summary>
	''' sCargo and sLot hold codes that are turned into names for TxCargo/TxLotacao and grid columns
	''' 5 and 6.
	''' </summary>
	Dim sCargo As String = ""
	Dim sLot As String = ""
	''' <summary>
	''' Privilege indicator read in Form_Load and passed to every CR_f76ChecaUsrPriv check in the
	''' toolbar handler.
	''' </summary>
	Dim lsUsrPrivInd As String = ""

    ''' <summary>
    ''' InitializeComponents builds OpTipo in the order OpTipo_001, OpTipo_000, so OpTipo(0) is
    ''' OpTipo_001 and OpTipo(1) is OpTipo_000.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        InitializeComponents()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub InitializeComponents()
        Me.ObjectIsInitializing = True
        InitializeComponent()
        OpTipo = New VB6ControlArray(Of VB6OptionButton)(New VB6OptionButton() {OpTipo_001, OpTipo_000})
        Me.ObjectIsInitializing = False
    End Sub
	
	''' <summary>
	''' Errors raised by the person selector go to the shared error display; its return value is not
	''' used.
	''' </summary>
	Private Sub CRMATR1_Erro(ByVal CodErro As Integer, ByVal Descricao As String, ByVal Onde As String, ByVal Tipo As Short) Handles CRMATR1.Erro
        Dim iRetorno As Short

        iRetorno = CR77Lib.oErr.CR_ExibeErros(CodErro, Descricao, 16, Onde, Tipo)
	End Sub
	
	''' <summary>
	''' When Status is True the chosen person is loaded into the detail fields; otherwise lCodPessoa
	''' becomes 0, which blocks SALVA.
	''' </summary>
	Private Sub CRMATR1_Resposta(ByVal Status As Boolean) Handles CRMATR1.Resposta
		On Error GoTo TrataErro
		Dim sMatric As String
		Dim tmpErr As Object
		
		If Status Then
			lCodPessoa = CRMATR1.CR_oCodPessoa
			
            sMatric = CR77Lib.oModObj.CR_fGetMatrExterna(lCodPessoa)
            TxMatricula.Text = sMatric
			TxNome.Text = CR77Lib.oModObj.CR_fGetNomePessoa(lCodPessoa)
			TxCPF.Text = CR77Lib.oModObj.CR_fBuscaCPF(lCodPessoa)
			
			' Phones come back through sTel and sCel by reference; the function result is
			' discarded.
			tmpErr = CR77Lib.oModObj.CR_fGetTelefones(lCodPessoa, sTel, sCel, sTelCom)
			TxTelefone.Text = sTel
			TxCelular.Text = sCel
			
            ' A result of 0 takes lotação and position from the person's own record; any other
            ' result takes them from the candidate lookup, which fills sLot and sCargo by
            ' reference.
            If CR77Lib.oModObj.CR_f77GetmteCandidato(lCodPessoa) = 0 Then
                sLot = CR77Lib.oModObj.CR_fGetCodLotPessoa(lCodPessoa)
                sCargo = CR77Lib.oModObj.CR_f76GetCodCargo(lCodPessoa)
            Else
                tmpErr = CR77Lib.oModObj.CR_f77GetCargoLotacaoCandidato(lCodPessoa, sLot, sCargo)
			End If
            TxCargo.Text = CR77Lib.oModObj.CR_f76GetNomeCargo(CR77Lib.P_EmpCargo, sCargo)
            TxLotacao.Text = CR77Lib.oModObj.CR_fGetNomeLotacao(CR77Lib.P_EmpLotac, sLot)
            ' The dates are cleared so a newly picked person starts with no entry or exit shown.
            TxEntrada.Text = ""
            TxSaida.Text = ""

            ' Registration type 1 selects OpTipo(0); every other value selects OpTipo(1).
            If CRMATR1.CR_oTpPessoaCadastro = 1 Then
                OpTipo(0).Value = True
            Else
                OpTipo(1).Value = True
            End If

        Else
            lCodPessoa = 0
		End If
		
TrataFuncao: 
		Exit Sub
		
TrataErro: 
		' CR_TrataErros decides the flow: 5 resumes at the statement after the failing one,
		' anything else leaves the sub.
		tmpErr = CR77Lib.oErr.CR_TrataErros(Err().Number, ErrorToString(), 0, "Sub: " & "CRMATR1_Resposta")
		If tmpErr = 5 Then
			Resume Next
		Else
			Resume TrataFuncao
		End If
	End Sub
	
	''' <summary>
	''' Every case that completes falls out of the Select into ERROR_HANDLER, which restores the
	''' mouse pointer; SAI and the failed checks return early instead.
	''' </summary>
	Private Sub CRTBAR1_Clicado(ByVal Button As VB6Button) Handles CRTBAR1.Clicado
		On Error GoTo ErrorHandler
		
		Dim iRetorno As Short
		Dim fVerificaAlojPessoa As Boolean
		
		Select Case Button.Key
			Case "SAI"
				VB6Methods.Unload6(Me)
				Exit Sub
			' Clears the fields under fLoading, sets mode 1, opens tab 1 for inclusion and
			' disables the exit date so a new link starts open, then unlocks the selector.
			Case "INCLUI"
                'Verifica se o usuario tem prvilegio para executar este comando
                If Not CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crPrivAlterar, 0) Then
                    Exit Sub
                End If
                'Configura carga e edicao
                fLoading = True
                Call sLimpaTela()
                iModoEdicao = 1
                CRTBAR1.CR_SetBarra("2222100")
                SSTab1.Enabled = True
                SSTab1.TabEnabled(1) = True
                SSTab1.TabCaption(1) = "Inclusão"
                SSTab1.Tab = 1
                TxSaida.Enabled = False
                fLoading = False

                'Reinicializa conteinr de selecao de matricula
                CRMATR1.CR_iBloqueado = False
                CRMATR1.SetFocus()
            ' Works on the row already loaded by a grid click: mode 0, the selector is locked so
            ' the person cannot change, and the exit date becomes editable.
            Case "EDITA"
                'Verifica se o usuario tem prvilegios para executar este comando
                If Not CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crPrivAlterar, 0) Then
                    Exit Sub
                End If
                iModoEdicao = 0
                SSTab1.Tab = 1
                SSTab1.TabCaption(1) = "Edição"
                SSTab1.TabEnabled(1) = True
                CRTBAR1.CR_SetBarra("2212100")
                CRMATR1.CR_iBloqueado = True
                fLoading = False
                TxSaida.Enabled = True
                TxEntrada.SetFocus()
            ' Deletes by lCodPessoa and sDataEnt from the clicked row; declining the confirmation
            ' runs CANCELA instead.
            Case "EXCLUI"
                If Not CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crPrivExcluir, 0) Then
                    Exit Sub
                End If
                If CR77Lib.oErr.CR_Msg(12, 292, "Confirmação") <> MsgBoxResult.Yes Then
                    CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crTBCancela)
                    Exit Select
                End If
                oVincAloj.CodEmpresa = CR77LibLogin.HSIS.CodEmpresa
                oVincAloj.CodPessoa = lCodPessoa
                oVincAloj.CodAlojamento = A_ADM.P_CodAlojamento
                oVincAloj.DataEntrada = sDataEnt
                oVincAloj.Exclui()
                'Update Alojamento no caso de exclusao de uma vinculação que não tenha sido finalizada
                If TxSaida.Text = "" Then
                    With oAloj
                        .CodEmpresa = CR77LibLogin.HSIS.CodEmpresa
                        .CodAlojamento = A_ADM.P_CodAlojamento
                        .NroVagasDisp = Val(.NroVagasDisp) + 1
                        .VagasOcup = Val(.VagasOcup) - 1
                        'Busca Chave
                        .BuscaChave()
                        'Atualiza Total de Vagas
                        .TotalSet = False
                        'Evoca Salva
                        .Salva(0)
                    End With
                End If
                'Audita
                CR77Lib.oAudit.CR_Registra("Cad. Alojamento/Exclui Alojado/" & "Matricula: " & TxMatricula.Text & "-" & TxNome.Text)
                'Apresenta a Tela
                CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crTBCancela)
			' Checks in order: privilege, a selected person, a filled entry date; the vacancy and
			' duplicate checks below apply only to a link not yet stored.
			Case "SALVA"
                'Verifica se o usuario tem prvilegio para executar este comando
                If Not CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crPrivAlterar, 0) Then
                    Exit Sub
                End If
                'Verifica se foi selecionado alguem
                If lCodPessoa = 0 Then
                    iRetorno = CR77Lib.oErr.CR_ExibeErros(289, "", 16, "Critica", 1)
                    Exit Sub
                End If
                'Verifica se entrada é prenchido
                If Trim(TxEntrada.Text) = "" Then
                    Call VB6Methods.MsgBox6("Informe a Data de Entrada", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Crítica")
                    SSTab1.Tab = 1
                    TxEntrada.SetFocus()
                    Exit Sub
                End If

                'Testa se ja existe
                With oVincAloj
                    .CodEmpresa = CR77LibLogin.HSIS.CodEmpresa
                    .CodAlojamento = A_ADM.P_CodAlojamento
                    .CodPessoa = lCodPessoa
                    .DataEntrada = TxEntrada.FormattedText
                    .TotalSet = True
                End With
                'Busca Chave
                If oVincAloj.BuscaChave Then
                    iModoEdicao = 0
                Else
                    'Verifica se data saída é prenchido ou não
                    If TxSaida.Text = "" Then
                        With oAloj
                            .CodEmpresa = CR77LibLogin.HSIS.CodEmpresa
                            .CodAlojamento = A_ADM.P_CodAlojamento
                            .TotalSet = False

                            'Monta o set
                            .MontaSet()
                            If .Retorno = 0 Then
                                If Val(.NroVagasDisp) = 0 Then
                                    Call VB6Methods.MsgBox6("Não há Vagas Disponíveis para este Alojamento", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Critica")
                                    Exit Sub
                                End If
                            Else
                                Call VB6Methods.MsgBox6("Alojamento Não Encontrado", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Critica")
                                Exit Sub
                            End If
                        End With

                        ' Company, lodging and entry date set above are still in oVincAloj; only
                        ' the person is set again.
                        With oVincAloj
                            .CodPessoa = lCodPessoa
                            If .BuscaAlojPessoa Then
                                Call VB6Methods.MsgBox6("Colaborador está atualmente alocado em outro Alojamento", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Critica")
                                Exit Sub
                            End If
                        End With

                    End If

                End If


                'Seta o mouse pra modo "Aguarde"
                Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass

                ' The key is set and searched again so iModoEdicao matches the record right before
                ' saving, whatever the checks above left in oVincAloj.
                With oVincAloj
                    .CodEmpresa = CR77LibLogin.HSIS.CodEmpresa
                    .CodAlojamento = A_ADM.P_CodAlojamento
                    .CodPessoa = lCodPessoa
                    .DataEntrada = TxEntrada.FormattedText
                    .TotalSet = True
                End With
                fVerificaAlojPessoa = False
                'Busca Chave
                If oVincAloj.BuscaChave Then
                    iModoEdicao = 0
                Else
                    iModoEdicao = 1
                End If


                With oVincAloj
                    'Traz as informacoes para o BD
                    If TxSaida.Text <> "" Then
                        .DataSaida = TxSaida.FormattedText
                    Else
                        .DataSaida = ""
                    End If

                    ' The observation is stored in ten 250-character pieces: 1-250, 251-500, up to
                    ' 2251-2500. For 600 characters, piece 1 takes 1-250, piece 2 takes 251-500,
                    ' piece 3 takes 501-600, and Mid returns empty text for the rest.
                    .Observacao1 = Strings.Left(TxObs.Text, 250)
                    .Observacao2 = Mid(TxObs.Text, 251, 250)
                    .Observacao3 = Mid(TxObs.Text, 501, 250)
                    .Observacao4 = Mid(TxObs.Text, 751, 250)
                    .Observacao5 = Mid(TxObs.Text, 1001, 250)
                    .Observacao6 = Mid(TxObs.Text, 1251, 250)
                    .Observacao7 = Mid(TxObs.Text, 1501, 250)
                    .Observacao8 = Mid(TxObs.Text, 1751, 250)
                    .Observacao9 = Mid(TxObs.Text, 2001, 250)
                    .Observacao10 = Mid(TxObs.Text, 2251, 250)

                    ' Taken before Salva, this flag decides below whether an edit moves the
                    ' counters.
                    If oVincAloj.VerifAlojPessoa(lCodPessoa) Then
                        fVerificaAlojPessoa = True
                    End If

                    'Evoca o Salva de Eventualidades da FAD
                    .Salva(iModoEdicao)

                    'Se incluiu ou mudou a matricula entao
                    If .Retorno = 0 Then
                        'Update Alojamento no caso de inclusão
                        If iModoEdicao = 1 Then
                            With oAloj
                                .CodEmpresa = CR77LibLogin.HSIS.CodEmpresa
                                .CodAlojamento = A_ADM.P_CodAlojamento
                                .NroVagasDisp = Val(.NroVagasDisp) - 1
                                .VagasOcup = Val(.VagasOcup) + 1
                                'Busca Chave
                                .BuscaChave()
                                'Atualiza Total de Vagas
                                .TotalSet = False
                                'Evoca Salva
                                .Salva(0)
                            End With
                            'Update Alojamento no caso de alteração (sem saída)
                        ElseIf iModoEdicao = 0 And TxSaida.Text = "" Then
                            With oAloj
                                .CodEmpresa = CR77LibLogin.HSIS.CodEmpresa
                                .CodAlojamento = A_ADM.P_CodAlojamento
                                If fVerificaAlojPessoa Then
                                    .NroVagasDisp = Val(.NroVagasDisp)
                                    .VagasOcup = Val(.VagasOcup)
                                Else
                                    .NroVagasDisp = Val(.NroVagasDisp) - 1
                                    .VagasOcup = Val(.VagasOcup) + 1
                                End If

                                'Busca Chave
                                .BuscaChave()
                                'Atualiza Total de Vagas
                                .TotalSet = False
                                'Evoca Salva
                                .Salva(0)
                            End With
                        ElseIf iModoEdicao = 0 And TxSaida.Text <> "" Then
                            'Update Alojamento no caso de alteração (com saída )
                            With oAloj
                                .CodEmpresa = CR77LibLogin.HSIS.CodEmpresa
                                .CodAlojamento = A_ADM.P_CodAlojamento
                                If fVerificaAlojPessoa Then
                                    .NroVagasDisp = Val(.NroVagasDisp) + 1
                                    .VagasOcup = Val(.VagasOcup) - 1
                                Else
                                    .NroVagasDisp = Val(.NroVagasDisp)
                                    .VagasOcup = Val(.VagasOcup)
                                End If
                                'Busca Chave
                                .BuscaChave()
                                'Atualiza Total de Vagas
                                .TotalSet = False
                                'Evoca Salva
                                .Salva(0)
                            End With
                        End If

                        'Audita
                        CR77Lib.oAudit.CR_Registra("Cad. Alojamento/" & If(iModoEdicao = 1, "Inclui/", "Edita/") & "Matricula: " & TxMatricula.Text & "-" & TxNome.Text)
                    End If
                End With

                'Mostra a Tela
                CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crTBCancela)

            ' Returns to list state: selector reset, tab 1 disabled, grid cleared and reloaded, no
            ' person selected, selector locked.
            Case "CANCELA"
                'Configura carga para a edicao dos dados
                fLoading = True
                'Devolve o Ponteiro
                CRMATR1.CR_Reset()
                'Muda a barra de botoes
                CRTBAR1.CR_SetBarra("1222200")
                SSTab1.Tab = 0
                SSTab1.TabCaption(1) = "..."
                SSTab1.TabEnabled(1) = False
                'Limpa a tela
                Call sLimpaTela()
                Call sLimpaGrid()
                Call sMostraTela()
                lCodPessoa = 0
                'Bloqueia a selecao de matricula
                CRMATR1.CR_iBloqueado = True
        End Select

' Reached by falling out of the Select and by Resume from ErrorHandler.
ERROR_HANDLER:
        'Devolve o mouse pro modo normal
        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault

        Exit Sub

ErrorHandler:
        ' Any runtime error in an action is shown and then handled by ERROR_HANDLER.
        iRetorno = CR77Lib.oErr.CR_ExibeErros(Err().Number, Err().Description, 16, "Operação", 0)
        Resume ERROR_HANDLER

    End Sub

    ''' <summary>
    ''' The order matters: help context, then selector start (failure unloads the form), database
    ''' wiring of both objects, counters, and finally a simulated Cancel that fills the grid.
    ''' </summary>
    Private Sub Form_Load() Handles Me.Load
        Dim iRetorno As Object
        CR77Lib.setaHelpContextID(Me)
        On Error GoTo ErrorHandler

        'Seta o mouse pra modo "Aguarde"
        Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass

        'Carrega icone
        Me.Icon = CR77LibView.FMDI.Icon

        'Centraliza o form na tela, independente de resolucao
        CR77LibView.CR_s76CenterForm(Me)

        'Descobre o privilégio inicial do usuário
        lsUsrPrivInd = A_ADM.A_Priv.Alojamento

        LblAlojamento.Caption = "Alojamento " & A_ADM.P_CodAlojamento & " - " & A_ADM.P_NomeAlojamento

        'Aplica configuracao do bd
        With CRTBAR1
            .CR_MostraTitulo(CR77LibLogin.HSIS.MostraTituloTBar)
            .CR_SetBarra("1222200")
        End With

        'Inicializa o FrameMatric
        With CRLibMatric.MATRIC
            .Cadastro = CRSelMat80.crEnumTipoCadastro.crTpCadAMBOS
            .Pessoa = CRSelMat80.crEnumTipoPessoa.crTpPessoaAMBOS
            .Situacao = CRSelMat80.crEnumUltimaSituacao.crUltSituacaoAMBOS
            ' The selector's candidate filter is 1 when HSIS.IndCandidato is set, otherwise 0.
            .Candidato = If(CR77LibLogin.HSIS.IndCandidato, 1, 0)
            .PermiteSelecao = True
        End With
        If Not CRLibMatric.CR_fStartMATRIC(CRMATR1) Then
            VB6Methods.Unload6(Me)
            Exit Sub
        End If

        'Seta BD para os objetos locais
        CR77LibLogin.SetaConexao(oVincAloj.BDConexao)
        oVincAloj.BDClasse = CR77LibLogin.HSIS.BDClasse
        With oAloj
            CR77LibLogin.SetaConexao(.BDConexao)
            .BDClasse = CR77LibLogin.HSIS.BDClasse
            .CodEmpresa = CR77LibLogin.HSIS.CodEmpresa
            .CodAlojamento = A_ADM.P_CodAlojamento
            .TotalSet = False

            'Monta o set
            .MontaSet()
            If .Retorno = 0 Then
                TxVagas.Text = .NroVagas
                TxVagasDisp.Text = .NroVagasDisp
                TxVagasOcup.Text = .VagasOcup
            Else
                TxVagas.Text = 0
                TxVagasDisp.Text = 0
                TxVagasOcup.Text = 0
            End If
        End With

        ' BDClasse 0 caps the observation at 1800 characters, which fills pieces 1 to 7 (1750) and
        ' 50 characters of piece 8; otherwise 2500 fills all ten.
        If CR77LibLogin.HSIS.BDClasse = 0 Then 'acess
            TxObs.MaxLength = 1800
        Else
            TxObs.MaxLength = 2500
        End If
        'Simula a apresentacao da barra
        CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crTBCancela)

ERROR_HANDLER:
        'Devolve o mouse pro modo normal
        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
        lCodPessoa = 0
        Exit Sub

ErrorHandler:
        iRetorno = CR77Lib.oErr.CR_ExibeErros(Err().Number, Err().Description, 16, "Load", 0)
        Resume ERROR_HANDLER
    End Sub
	
	''' <summary>
	''' Rebuilds an empty grid with a header row; column 9 has zero width and stores the person code
	''' that the grid click handlers read.
	''' </summary>
	Sub sLimpaGrid()
		On Error GoTo ErrorHandler
		Dim iRetorno As Object
		
		Grid.Clear()
		Grid.Cols = 10
		' Rows fill the visible height at 230 twips each, e.g. a height of 2300 gives 10 rows, row
		' 0 being the header.
		Grid.Rows = Grid.Height / 230
		
		'Define larguras das colunas
		Grid.ColWidth(0) = 800 'Chapa
		Grid.ColWidth(1) = 2000 'Nome
		Grid.ColWidth(2) = 1250 'Telefone
		Grid.ColWidth(3) = 1000 'De
		Grid.ColWidth(4) = 1000 'Ate
		Grid.ColWidth(5) = 1500
		Grid.ColWidth(6) = 1500
		Grid.ColWidth(7) = 1000
		Grid.ColWidth(8) = 1000
		Grid.ColWidth(9) = 0 'Cod. Pessoa
		
		'Cabecalho
		Grid.Row = 0
		Grid.Col = 0
		Grid.Text = "Matricula"
		Grid.Col = 1
		Grid.Text = "Nome"
		Grid.Col = 2
		Grid.Text = "CPF"
		Grid.Col = 3
		Grid.Text = "Telefone"
		Grid.Col = 4
		Grid.Text = "Celular"
		Grid.Col = 5
		Grid.Text = "Cargo"
		Grid.Col = 6
		Grid.Text = "Lotação"
		Grid.Col = 7
		Grid.Text = "Entrada"
		Grid.Col = 8
		Grid.Text = "Saída"
		Grid.Col = 9
		Grid.Text = ""
' Reached by fall-through and from ErrorHandler, so the pointer is restored either way.
TrataErro: 
		'Devolve o mouse pro modo normal
		Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
		
		Exit Sub
ErrorHandler: 
		iRetorno = CR77Lib.oErr.CR_ExibeErros(Err().Number, Err().Description, 16, "sLimpaGrid", 0)
		GoTo TrataErro

	End Sub
	
	''' <summary>
	''' Lists every link of the lodging: BuscaChave plus MontaSet open the set, then LeProximo
	''' advances until Retorno is nonzero. When BuscaChave finds nothing the grid stays as
	''' sLimpaGrid left it and only the counters are refreshed.
	''' </summary>
	Sub sMostraTela()
		On Error GoTo ErrorHandler
		Dim i As Short
		Dim iRetorno As Boolean
		
		With oVincAloj
			.CodEmpresa = CR77LibLogin.HSIS.CodEmpresa
			.CodAlojamento = A_ADM.P_CodAlojamento
			.TotalSet = False
			'Busca Chave
			If .BuscaChave() Then
				'Monta o set
				.MontaSet()
			Else
                CRTBAR1.CR_SetBarra("1222200")
                GoTo AtualizaVagas
			End If
		End With
		
		With Grid
			' Setting Rows to 1 drops the old data rows before sizing to the visible height at 235
			' twips per row.
			.Rows = 1
			'Ajusta numero de linhas (em Twips)
			.Rows = Grid.Height / 235
		End With
		
		With oVincAloj
			i = 1
			' Rows are written from 1; once i passes the last row the grid grows by one, e.g. with
			' rows 0 to 9, writing row 9 makes i 10 and Rows 11.
			While .Retorno = 0
				Grid.Row = i
				' Reset for each person so one row's phones are not reused in the next unless the
				' call fills them.
				sTel = ""
                sCel = ""

                Grid.Col = 0
                Grid.Text = CR77Lib.oModObj.CR_fGetMatrExterna(.CodPessoa)
                Grid.Col = 1
                Grid.Text = CR77Lib.oModObj.CR_fGetNomePessoa(.CodPessoa)
                Grid.Col = 2
                ' The CPF is shown through the mask @@@.@@@.@@@-@@.
                Grid.Text = VB6Methods.Format6(CR77Lib.oModObj.CR_fBuscaCPF(.CodPessoa), "@@@.@@@.@@@-@@", 0, 0)
                CR77Lib.oModObj.CR_fGetTelefones(.CodPessoa, sTel, sCel, sTelCom)
                Grid.Col = 3
                Grid.Text = Trim(sTel)
                Grid.Col = 4
                Grid.Text = Trim(sCel)
                If CR77Lib.oModObj.CR_f77GetmteCandidato(VB6SpecialMethods.ByVal6(.CodPessoa)) = 0 Then
                    sLot = CR77Lib.oModObj.CR_fGetCodLotPessoa(.CodPessoa)
                    sCargo = CR77Lib.oModObj.CR_f76GetCodCargo(.CodPessoa)
                Else
                    CR77Lib.oModObj.CR_f77GetCargoLotacaoCandidato(.CodPessoa, sLot, sCargo)
                End If
                Grid.Col = 5
                Grid.Text = CR77Lib.oModObj.CR_f76GetNomeCargo(CR77Lib.P_EmpCargo, sCargo)
                Grid.Col = 6
                Grid.Text = CR77Lib.oModObj.CR_fGetNomeLotacao(CR77Lib.P_EmpLotac, sLot)
                Grid.Col = 7
                Grid.Text = .DataEntrada
                Grid.Col = 8
                Grid.Text = .DataSaida
                Grid.Col = 9
                ' The hidden column keeps the person code for Grid_Click and Grid_DblClick.
                Grid.Text = .CodPessoa
                i = i + 1

                If i > Grid.Rows - 1 Then
                    Grid.Rows = i + 1
                End If

                .LeProximo()
			End While
		End With
AtualizaVagas:

        With oAloj
            .CodEmpresa = CR77LibLogin.HSIS.CodEmpresa
            .CodAlojamento = A_ADM.P_CodAlojamento
            .TotalSet = False

            'Monta o set
            .MontaSet()
            If .Retorno = 0 Then
                TxVagas.Text = .NroVagas
                TxVagasDisp.Text = .NroVagasDisp
                TxVagasOcup.Text = .VagasOcup
            Else
                TxVagas.Text = 0
                TxVagasDisp.Text = 0
                TxVagasOcup.Text = 0
            End If
        End With

        CRTBAR1.CR_SetBarra("1222200")
ERROR_HANDLER: 
		Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
		
		Exit Sub
ErrorHandler: 
		' On error the message is shown and the grid is cleared.
		iRetorno = CR77Lib.oErr.CR_ExibeErros(Err().Number, Err().Description, 16, "Exibição da Tela", 0)
		Call sLimpaGrid()
	End Sub
	
	''' <summary>
	''' An empty column 0 marks an unused row, which clears sDataEnt and resets the toolbar.
	''' Otherwise the row is copied into the detail fields, the selector, lCodPessoa and sDataEnt,
	''' and its observation is loaded.
	''' </summary>
	Private Sub Grid_Click() Handles Grid.Click
		With Grid
			'Só pode clicar em uma celula realmente preenchida laçando "clicofone"
			.Col = 0
			If .Text = "" Then
				sDataEnt = ""
                CRTBAR1.CR_SetBarra("1222200")
                Exit Sub
            End If
			
			'Considera apenas o click via mouse
			.Row = .RowSel
			.Col = 9
            ' CInt of column 9 requires a numeric code, which every filled row gets from
            ' sMostraTela.
            CRMATR1.CR_SetPessoa(CInt(.Text))
            .Col = 0
            TxMatricula.Text = .Text
            .Col = 1
            TxNome.Text = .Text
            .Col = 2
            TxCPF.Text = .Text
            .Col = 3
            TxTelefone.Text = .Text
            .Col = 4
            TxCelular.Text = .Text
            .Col = 5
            TxCargo.Text = .Text
            .Col = 6
            TxLotacao.Text = .Text
            .Col = 7
            TxEntrada.Text = .Text
            sDataEnt = .Text
            .Col = 8
            TxSaida.Text = .Text
            .Col = 9
            lCodPessoa = CInt(.Text)
            If CR77Lib.oModObj.CR_f77GetmteCandidato(lCodPessoa) = 0 Then
                OpTipo(0).Value = True
            Else
                OpTipo(1).Value = True
            End If
            ' Must run after TxEntrada and lCodPessoa are set, because sListaObs builds its key
            ' from them.
            Call sListaObs()
            'Muda a barra de botoes
            CRTBAR1.CR_SetBarra("2112100")
            'Seleciona por linha
            .ColSel = .Cols - 1

        End With
	End Sub
	
	''' <summary>
	''' Same loading as Grid_Click, then it runs EDITA through the toolbar instead of only changing
	''' the buttons.
	''' </summary>
	Private Sub Grid_DblClick() Handles Grid.DblClick
		With Grid
			'Só pode clicar em uma celula realmente preenchida laçando "clicofone"
			.Col = 0
			If .Text = "" Then
				sDataEnt = ""
                CRTBAR1.CR_SetBarra("1222200")
                Exit Sub
            End If
			'Considera apenas o click via mouse
			.Row = .RowSel
            .Col = 9
            CRMATR1.CR_SetPessoa(CInt(.Text))
            .Col = 0
            TxMatricula.Text = .Text
            .Col = 1
            TxNome.Text = .Text
            .Col = 2
            TxCPF.Text = .Text
            .Col = 3
            TxTelefone.Text = .Text
            .Col = 4
            TxCelular.Text = .Text
            .Col = 5
            TxCargo.Text = .Text
            .Col = 6
            TxLotacao.Text = .Text
            .Col = 7
            TxEntrada.Text = .Text
            sDataEnt = .Text
            .Col = 8
            TxSaida.Text = .Text
            .Col = 9
            lCodPessoa = CInt(.Text)
            If CR77Lib.oModObj.CR_f77GetmteCandidato(lCodPessoa) = 0 Then
                OpTipo(0).Value = True
            Else
                OpTipo(1).Value = True
            End If
            Call sListaObs()
            'Muda a barra de botoes
            CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crTBEdita)
            'Seleciona por linha
            .ColSel = .Cols - 1

        End With
	End Sub
	
	''' <summary>
	''' INCLUI and CANCELA set fLoading before calling this, so the cleared fields do not switch the
	''' toolbar.
	''' </summary>
	Sub sLimpaTela()
		'Apaga os Dados
		TxMatricula.Text = ""
		TxNome.Text = ""
		TxCPF.Text = ""
		TxTelefone.Text = ""
		TxCelular.Text = ""
		TxCargo.Text = ""
		TxLotacao.Text = ""
		TxObs.Text = ""
		TxEntrada.Text = ""
		TxSaida.Text = ""
	End Sub
	
    Private Sub OpTipo_Click(ByRef Index As Short)
        With CRLibMatric.MATRIC
            .Cadastro = CRSelMat80.crEnumTipoCadastro.crTpCadAMBOS
            .Pessoa = CRSelMat80.crEnumTipoPessoa.crTpPessoaAMBOS
            .Situacao = CRSelMat80.crEnumUltimaSituacao.crUltSituacaoAMBOS
            .Candidato = Index
            .PermiteSelecao = True
        End With
        If Not CRLibMatric.CR_fStartMATRIC(CRMATR1) Then
            Call VB6Methods.MsgBox6("Erro ao buscar Candidato", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Critica")
            Exit Sub
        End If

    End Sub
	
	''' <summary>
	''' Going back to tab 0 acts as Cancel and reloads the list.
	''' </summary>
	Private Sub SSTab1_Click(ByRef PreviousTab As Short) Handles SSTab1.Click
		If SSTab1.Tab = 0 Then
            CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crTBCancela)
		End If
	End Sub
	
	''' <summary>
	''' A user edit of the entry date switches the toolbar to its editing layout; edits made by code
	''' under fLoading are ignored.
	''' </summary>
	Private Sub TxEntrada_Change() Handles TxEntrada.Change
        If fLoading = True Then Exit Sub
        Call CRTBAR1.CR_SetBarra("2221100")
    End Sub
	
	''' <summary>
	''' Same rule as TxEntrada_Change, for the observation text.
	''' </summary>
	Private Sub TxObs_Change() Handles TxObs.Change
        If fLoading = True Then Exit Sub
        Call CRTBAR1.CR_SetBarra("2221100")
    End Sub
	
	''' <summary>
	''' Same rule as TxEntrada_Change, for the exit date.
	''' </summary>
	Private Sub TxSaida_Change() Handles TxSaida.Change
        If fLoading = True Then Exit Sub
        Call CRTBAR1.CR_SetBarra("2221100")
    End Sub
	
	''' <summary>
	''' Reads the link by its full key (TotalSet True) and joins the ten pieces back in order,
	''' reversing the split in SALVA; when not found the observation is left empty.
	''' </summary>
	Sub sListaObs()
		With oVincAloj
			.CodEmpresa = CR77LibLogin.HSIS.CodEmpresa
			.CodAlojamento = A_ADM.P_CodAlojamento
			.CodPessoa = lCodPessoa
			.DataEntrada = TxEntrada.FormattedText
			.TotalSet = True
			
			'Monta o set
			.MontaSet()
			If .Retorno = 0 Then
				TxObs.Text = .Observacao1 & .Observacao2 & .Observacao3 & .Observacao4 & .Observacao5
                TxObs.AppendText(.Observacao6 & .Observacao7 & .Observacao8 & .Observacao9 & .Observacao10)
            Else
				TxObs.Text = ""
			End If
		End With
	End Sub

    Private Sub Form_Unload(ByRef Cancel As Short) Handles Me.Unload
    End Sub
End Class
