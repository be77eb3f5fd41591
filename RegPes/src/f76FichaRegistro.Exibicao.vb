' Shows one employee's registration record: the company and branch, personal documents and
' address, and employment data. It also opens modal history forms for the chosen person. Form_Load
' builds the company and branch objects, fetches edit masks, clears and locks the tabs, and starts
' the CRMATR1 selector. When the selector answers, CRMATR1_Resposta copies the chosen codes into
' the shared P_frg variables and iPessoaFisica, and sMostraTela reads them to fill the tabs
' through oEmp, oFil, CRFoto1 and A_ADM.oCadPes. sLimpaCampos runs before every fill, and
' sAjustaTela enables the history buttons only after a fully successful load.
Imports VBLibrary
Imports VBLibrary.VBRUN

Partial Class f76FichaRegistro
    Inherits VBLibrary.VB6Form

    'Descrição: Variáveis referentes ao Formato do CGC, CEI, CPF,
    '           Documento de Id, NroPis, que será passado para
    '           o dialog de escolha de formato criado para o
    '           RegToool!
    'Variáveis:
    '1)CgcFormat ==> String - contém o formato do CGC, que será
    '                passado para o dialog de Escolha de Formato
    'CgcMask ==> String - contém a máscara do CGC, q será usada
    '            para montar o campo txeCgcNumero
    '2) as mesmas variáveis para o CEI, CPF, Doc.Ident, Nro do
    'Pis, Código do Município do IBGE
    Dim CgcFormat As String = ""
    ''' <summary>
    ''' Each mask here is filled once in Form_Load and copied into its edit box by the matching
    ''' GotFocus handler, so until Form_Load has run the boxes get an empty mask.
    ''' </summary>
    Dim CgcMask As String = ""
    Dim CEIFormat As String = ""
    Dim CeiMask As String = ""
    Dim CPFFormat As String = ""
    Dim CpfMask As String = ""
    Dim DocIdentFormat As String = ""
    Dim DocIdentmask As String = ""
    Dim NroPisFormat As String = ""
    Dim NroPismask As String = ""
    Dim CodMnIBGEmask As String = ""
    Dim CodMnIBGEformat As String = ""
    '

    '
    Private sCodHorario As String = "" 'referente ao botão jornada

#Region "Rotinas Internas"

  ''' <summary>
  ''' pModo is a Short assigned to Boolean Enabled properties: 0 turns every history button off, and
  ''' -1 (any nonzero value) turns them on. Form_Load and the empty-selection path pass 0, and only
  ''' sMostraTela passes -1, after all its lookups succeeded, so these buttons open their forms only
  ''' once a person has been loaded.
  ''' </summary>
  Private Sub sAjustaTela(ByVal pModo As Short)
    '####################################################################
    ' sAjustaTela ( pModo )
    ' se for Cadastro (0), desabilita botões de Acesso à históricos
    ' se for Inclusão ou Alteração(-1), habilita botões de Acesso à históricos
    '
    cmdHistFerias.Enabled = pModo
    cmdAfastAcid.Enabled = pModo
    cmdHistCIPA.Enabled = pModo
    cmdBenef.Enabled = pModo
    cmdHistExMed.Enabled = pModo
    cmdTreinNR.Enabled = pModo
    cmdHistSalar.Enabled = pModo
    cmdFichaFinac.Enabled = pModo
    cmdJornada.Enabled = pModo

    '
  End Sub

  ''' <summary>
  ''' Resets every data field so one person's values never mix with the previous one's; sMostraTela
  ''' calls it before refilling, and the empty-selection path calls it before locking the tabs.
  ''' opTpEmp, opAvisoIndenizado and the company names set in Form_Load are not touched here.
  ''' </summary>
  Private Sub sLimpaCampos()
    '#############################################################
    '  Entrada:
    '  Saída:
    '  Objetivo: Limpar os campos, com intuito de prepara-los
    '            para o preenchimento com os dados da Pessoa
    '            escolhida
    '#############################################################

    txeCGC.Text = "" 'NumeroCGCCPF da Filial
    txeCEI.Text = ""
    txEndEmpRua.Text = "" 'dados da filial
    txEndEmpNumero.Text = ""
    txEndEmpCompl.Text = ""
    txEndEmpBairro.Text = ""
    txEndEmpCidade.Text = ""
    txEndEmpEstado.Text = ""
    txeEndEmpCEP.Text = ""
    txeCodMunicIBGE.Text = ""
    txCodAtivEcon.Text = ""
    txNomeMae.Text = ""
    txNomePai.Text = ""
    txeDataNascim.Text = ""
    txLocalNascim.Text = ""
    txEstadoNascim.Text = ""
    opSexo(0).Value = True
    opTpVisto(0).Value = False
    opTpVisto(1).Value = False
    txEstadoCivil.Text = ""
    txNacionalidade.Text = ""
    txGrauInstrucao.Text = ""
    txProfissao.Text = ""
    txNroRegProfis.Text = ""
    txProfisNomeConselho.Text = ""
    txProfisSiglaConselho.Text = ""
    txProfisRegiaoConselho.Text = ""
    txEndRua.Text = "" 'dados na CTPS
    txEndNumero.Text = ""
    txEndComplem.Text = ""
    txEndBairro.Text = ""
    txEndCidade.Text = ""
    txEndEstado.Text = ""
    txeEndCep.Text = ""
    txTelefone.Text = ""
    txRamal.Text = ""
    txFax.Text = ""
    txeDINumero.Text = ""
    txeDIDtEmissao.Text = ""
    txDIOrgaoEmissor.Text = ""
    txDIEstado.Text = ""
    txePISNumeroDigito.Text = ""
    txePISDtCadastram.Text = ""
    txeCPFNumeroDigito.Text = ""
    txCTPSNumero.Text = ""
    txCTPSSerie.Text = ""
    txeCTPSDtEmissao.Text = ""
    txCTPSEstado.Text = ""
    txEstrangCartNro.Text = ""
    txEstrangRENro.Text = ""
    txDecreto.Text = ""
    txeDtVenctoVisto.Text = ""
    txeDtVenctoCTPS.Text = ""
    txeDtVenctoDI.Text = ""
    chkNaturalizado.Value = 0  'desmarcado
    chkCasBras.Value = 0       'desmarcado
    txNroReg.Text = ""
    txCodCargo.Text = "" 'dados da coleção PFF
    txSalario.Text = CStr(0)
    txCodSind.Text = ""
    txeAdmissao.Text = ""
    txTpSal.Text = ""
    txCodReceb.Text = ""
    txCodLotac.Text = ""
    txCodCargo.Text = ""
    txeDtRescisao.Text = ""
    txeDtAvisoPrevio.Text = ""
    txCausaResc.Text = ""
    ' Clearing the schedule code matters because cmdJornada hands it on to the schedule form;
    ' without this the previous person's code would be passed.
    sCodHorario = ""

  End Sub

#End Region

  ''' <summary>
  ''' Moving focus straight to the tab control keeps the user from toggling this checkbox, so it
  ''' only reflects the loaded value.
  ''' </summary>
  Private Sub chkCasBras_GotFocus() Handles chkCasBras.GotFocus
    SSTab1.SetFocus()
  End Sub

  ''' <summary>
  ''' Same focus redirect as chkCasBras, so the naturalization flag is display only.
  ''' </summary>
  Private Sub chkNaturalizado_GotFocus() Handles chkNaturalizado.GotFocus
    SSTab1.SetFocus()
  End Sub

  ''' <summary>
  ''' Show(1) opens the form modally and blocks until it closes; DoEvents6 and Refresh then repaint
  ''' this form before the pointer is restored. Exit Sub keeps the normal path out of Erro, which
  ''' restores the pointer first so an error never leaves the hourglass showing, then reports it
  ''' with code 16 under the title Operação.
  ''' </summary>
  Private Sub cmdAfastAcid_Click() Handles cmdAfastAcid.Click
    On Error GoTo Erro

    MousePointer = MousePointerConstants.vbHourglass
    fFichaAfastLegal.Show(1, Nothing)
    VB6Methods.DoEvents6()
    Me.Refresh()
    MousePointer = MousePointerConstants.vbDefault
    Exit Sub

Erro:
    Dim i As Short
    MousePointer = MousePointerConstants.vbDefault
    i = oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Operação", 0)

  End Sub

  ''' <summary>
  ''' Same modal-open and error pattern as cmdAfastAcid_Click; here the CR_ExibeErros result is
  ''' discarded with Call.
  ''' </summary>
  Private Sub cmdBenef_Click() Handles cmdBenef.Click
    On Error GoTo Erro

    MousePointer = MousePointerConstants.vbHourglass
    fFichaBenef.Show(1, Nothing)
    VB6Methods.DoEvents6()
    Me.Refresh()
    MousePointer = MousePointerConstants.vbDefault
    Exit Sub

Erro:
    MousePointer = MousePointerConstants.vbDefault
    Call oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Operação", 0)

  End Sub

  ''' <summary>
  ''' Same modal pattern, for the financial record form.
  ''' </summary>
  Private Sub cmdFichaFinac_Click() Handles cmdFichaFinac.Click
    On Error GoTo Erro

    MousePointer = MousePointerConstants.vbHourglass
    fFichaFichaFinanc.Show(1, Nothing)
    VB6Methods.DoEvents6()
    Me.Refresh()
    MousePointer = MousePointerConstants.vbDefault
    Exit Sub

Erro:
    MousePointer = MousePointerConstants.vbDefault
    Call oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Operação", 0)

  End Sub

  ''' <summary>
  ''' Same modal pattern, for the CIPA participation form.
  ''' </summary>
  Private Sub cmdHistCIPA_Click() Handles cmdHistCIPA.Click
    On Error GoTo Erro

    MousePointer = MousePointerConstants.vbHourglass
    fFichaPartCIPA.Show(1, Nothing)
    VB6Methods.DoEvents6()
    Me.Refresh()
    MousePointer = MousePointerConstants.vbDefault
    Exit Sub

Erro:
    MousePointer = MousePointerConstants.vbDefault
    Call oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Operação", 0)

  End Sub

  ''' <summary>
  ''' Same modal pattern, for the medical exam form.
  ''' </summary>
  Private Sub cmdHistExMed_Click() Handles cmdHistExMed.Click
    On Error GoTo Erro

    MousePointer = MousePointerConstants.vbHourglass
    fFichaExmColab.Show(1, Nothing)
    VB6Methods.DoEvents6()
    Me.Refresh()
    MousePointer = MousePointerConstants.vbDefault
    Exit Sub

Erro:
    MousePointer = MousePointerConstants.vbDefault
    Call oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Operação", 0)

  End Sub

  ''' <summary>
  ''' Same modal pattern, for the vacation periods form.
  ''' </summary>
  Private Sub cmdHistFerias_Click() Handles cmdHistFerias.Click
    On Error GoTo Erro

    MousePointer = MousePointerConstants.vbHourglass
    fFichaPerAqs.Show(1, Nothing)
    VB6Methods.DoEvents6()
    Me.Refresh()
    MousePointer = MousePointerConstants.vbDefault
    Exit Sub

Erro:
    MousePointer = MousePointerConstants.vbDefault
    Call oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Operação", 0)

  End Sub

  ''' <summary>
  ''' Same modal pattern, for the salary history form.
  ''' </summary>
  Private Sub cmdHistSalar_Click() Handles cmdHistSalar.Click
    On Error GoTo Erro

    MousePointer = MousePointerConstants.vbHourglass
    fFichaHistSal.Show(1, Nothing)
    VB6Methods.DoEvents6()
    Me.Refresh()
    MousePointer = MousePointerConstants.vbDefault
    Exit Sub

Erro:
    MousePointer = MousePointerConstants.vbDefault
    Call oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Operação", 0)

  End Sub

  ''' <summary>
  ''' Show(0) opens the print form modeless, so this form stays usable while it is open. With no
  ''' Exit Sub, the normal path falls into the empty Erro label, and an error ends the handler
  ''' without any message.
  ''' </summary>
  Private Sub cmdImprime_Click()
    On Error GoTo Erro

    MousePointer = MousePointerConstants.vbHourglass
    fFichaGeralImp.Show(0, Nothing)
    VB6Methods.DoEvents6()
    Me.Refresh()
    MousePointer = MousePointerConstants.vbDefault

Erro:

  End Sub

  Private Sub cmdJornada_Click() Handles cmdJornada.Click
    On Error GoTo Erro

    ' Publishes the schedule code loaded by sMostraTela in the shared P_frgCodHorario before the
    ' modal form opens; it is empty until functional data has been read.
    P_frgCodHorario = sCodHorario

    MousePointer = MousePointerConstants.vbHourglass
    fFichaJornada.Show(1, Nothing)
    VB6Methods.DoEvents6()
    Me.Refresh()
    MousePointer = MousePointerConstants.vbDefault
    Exit Sub

Erro:
    Dim i As Short
    MousePointer = MousePointerConstants.vbDefault
    i = oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Operação", 0)

  End Sub

  ''' <summary>
  ''' Closes the form; Form_Unload then releases the company and branch objects.
  ''' </summary>
  Private Sub cmdOK_Click()
      VB6Methods.Unload6(Me)
  End Sub

  Private Sub cmdTreinNR_Click() Handles cmdTreinNR.Click
    On Error GoTo Erro
    ' Same modal pattern, for the NR training form.
    MousePointer = MousePointerConstants.vbHourglass
    fFichaTreinNR.Show(1, Nothing)
    VB6Methods.DoEvents6()
    Me.Refresh()
    MousePointer = MousePointerConstants.vbDefault
    Exit Sub

Erro:
    MousePointer = MousePointerConstants.vbDefault
    Call oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Operação", 0)

  End Sub

  ''' <summary>
  ''' Forwards selector errors to the common error display under the title Seleção de Matrícula,
  ''' passing the selector's own Tipo instead of the 0 used by the other handlers.
  ''' </summary>
  Private Sub CRMATR1_Erro(ByVal CodErro As Integer, ByVal Descricao As String, ByVal Onde As String, ByVal Tipo As Short) Handles CRMATR1.Erro
    Dim i As Short

    i = oErr.CR_ExibeErros(CodErro, Descricao, 16, "Seleção de Matrícula", Tipo)

  End Sub

  ''' <summary>
  ''' Status True means a registration was chosen: its person, grouping, branch and registration
  ''' codes go into the shared P_frg variables, and the screen is filled from them. Status False
  ''' drops the current person and starts the selector again.
  ''' </summary>
  Private Sub CRMATR1_Resposta(ByVal Status As Boolean) Handles CRMATR1.Resposta
    Dim i As Short
    Dim b_Matricula As Boolean

    If Status Then
      VB6Methods.DoEvents6()
      P_frgCodPessoa = CRMATR1.CR_oCodPessoa
      P_frgCodAgrupMatr = CRMATR1.CR_oCodAgrupMatr
      P_frgNroFilial = CRMATR1.CR_oNroFilial
      P_frgNroMatricula = CRMATR1.CR_oMatricula
      ' sMostraTela compares this with 1 to tell the person lookup whether a natural person is
      ' being read.
      iPessoaFisica = CRMATR1.CR_oTpPessoaFisica

      VB6Methods.DoEvents6()
      ' Nunca se sabe !!!
      SSTab1.Enabled = True

      ' sMostraTela takes its argument ByRef, so a local holding 0 (consulta) is passed rather
      ' than a literal.
      i = 0
      sMostraTela(i)
      ' Consultar is enabled only after the screen has been filled, and is disabled again on the
      ' empty path below.
      CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBConsultar, CRToolBar80.crEnumTBBotaoStatus.crTBHabilitado)

    Else
      ' -1 marks that no person is selected.
      P_frgCodPessoa = -1
      Call sLimpaCampos()
      Call sAjustaTela(0)
      CRFoto1.CR_LimpaFoto()
      ' Tab 0 is shown and the tabs are locked, matching the state Form_Load starts in.
      SSTab1.Tab = 0
      SSTab1.Enabled = False
      CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBConsultar, CRToolBar80.crEnumTBBotaoStatus.crTBdesabilitado)
      ' Candidato is put back to 0, the value Form_Load sets, before the selector is started again
      ' for a new choice.
      MATRIC.Candidato = 0
      b_Matricula = CR_fStartMATRIC(CRMATR1)

    End If

  End Sub


  ''' <summary>
  ''' Only the SAI and IMPRIME keys act; any other key reaches Exit Sub with nothing done.
  ''' </summary>
  Private Sub CRTBAR1_Clicado(ByVal Button As VB6Button) Handles CRTBAR1.Clicado
    On Error GoTo ErrorHandler
  
    Select Case Button.Key

      Case "SAI"
          VB6Methods.Unload6(Me)

        ' 5.1 Trata o botão Imprimir
      Case "IMPRIME"
    
        MousePointer = MousePointerConstants.vbHourglass
        ' Same modeless print path as cmdImprime_Click, but here an error reaches ErrorHandler and
        ' is shown.
        fFichaGeralImp.Show(0, Nothing)
        VB6Methods.DoEvents6()
        Me.Refresh()
        MousePointer = MousePointerConstants.vbDefault

    End Select

    Exit Sub

ErrorHandler:
    ' 3 Assume erro como calculado

    Dim i As Short

    ' 4 Chama a funcao com o erro
    i = oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Operação", 0)

  End Sub

  ''' <summary>
  ''' Makes the company manager (filling the company's Razão Social and Nome de Fantasia from it) and
  ''' the branch reader that sMostraTela reads, takes the edit masks
  ''' the GotFocus handlers apply (the same kinds fFichaGeralImp prints with), and starts the
  ''' employee selector. Print is offered once an employee is chosen; without a selector the form
  ''' closes.
  ''' </summary>
  Private Sub Form_Load() Handles MyBase.Load
    setaHelpContextID(Me)
    Me.Icon = FMDI.Icon
    Me.Top = 45
    Me.Left = 45

    ' oEmp is created once here and reused by sMostraTela for each selection; Form_Unload releases
    ' it.
    oEmp = New CREmpMgr80.CRGerenciadorEmpresas
    oEmp.CR_Conexao = HSIS.BDConexao
    oEmp.CR_CodEmpresa = HSIS.CodEmpresa
    oEmp.CR_BuscaEmpresas()
    txRazaoSocial.Text = oEmp.CR_RazaoSocial
    txNomeFantasia.Text = oEmp.CR_NomeFantasia
    ' oFil is only created here; sMostraTela sets its company and branch before each read.
    oFil = New o76Filial

    ' Each call passes a fixed code and the global scope and gets back a mask/format pair in the
    ' fields above. Of these, the masks are what txeCGC, txeCEI, txeCPFNumeroDigito, txeDINumero,
    ' txePISNumeroDigito and txeCodMunicIBGE take on focus.
    Call oModObj.CR_fGetMascEdicao(4, "global", CgcMask, CgcFormat)
    Call oModObj.CR_fGetMascEdicao(5, "global", CeiMask, CEIFormat)
    Call oModObj.CR_fGetMascEdicao(6, "global", CpfMask, CPFFormat)
    Call oModObj.CR_fGetMascEdicao(13, "global", DocIdentmask, DocIdentFormat)
    Call oModObj.CR_fGetMascEdicao(14, "global", NroPismask, NroPisFormat)
    Call oModObj.CR_fGetMascEdicao(12, "global", CodMnIBGEmask, CodMnIBGEformat)

    CRTBAR1.CR_MostraTitulo(HSIS.MostraTituloTBar)
    CRTBAR1.CR_SetBarra("0000002")

    ' The screen starts empty and locked, with history buttons off, the first tab shown and the
    ' tabs disabled, until the selector answers.
    Call sLimpaCampos()
    Call sAjustaTela(0)
    SSTab1.Tab = 0
    SSTab1.Enabled = False

    ' These MATRIC settings are what CR_fStartMATRIC starts the selector with; Candidato 0 is also
    ' restored on the empty-selection path.
    With MATRIC
      .Cadastro = crTFAtivos
      .Pessoa = crTPColaborador
      .Situacao = crSitNaoDefinido
      .Candidato = 0
      .PermiteSelecao = True
    End With
    ' If the selector cannot be started, the form closes right away.
    If CR_fStartMATRIC(CRMATR1) = False Then
      VB6Methods.Unload6(Me)
    End If
  End Sub

  ''' <summary>
  ''' On Error Resume Next lets every cleanup step run even if one fails; the screen pointer is
  ''' reset so no hourglass survives the form, and both lookup objects are released.
  ''' </summary>
  Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
    On Error Resume Next
    VisualBasic6_Support.Screen6.MousePointer = MousePointerConstants.vbDefault
    oEmp = Nothing
    oFil = Nothing
  End Sub


  ''' <summary>
  ''' Fills the tabs for the person in P_frgCodPessoa in order: company type, branch, photo, then
  ''' personal and functional data. A true Retorno flag from the company lookup or either person
  ''' lookup jumps to L1, leaving the remaining fields as sLimpaCampos left them. A failed branch
  ''' lookup only skips the branch fields.
  ''' </summary>
  Private Sub sMostraTela(ByRef pOper As Short)
    '#############################################################
    '  Entrada: pOper = 0 se for Consulta, -1 se for Alteração
    '  Saída:
    '  Objetivo: Concentrar as tarefas que irão preencher a tela
    '            com os dados das tabelas!
    '#############################################################

    On Error GoTo Erro

    MousePointer = MousePointerConstants.vbHourglass
    Call sLimpaCampos()
    ' Busca os dados da filial em que a Pessoa trabalha

    With oEmp
      ' The company is searched again for each person, here only to set the company-type option:
      ' type "1" selects the first button, and any other value selects the second.
      .CR_CodEmpresa = HSIS.CodEmpresa
      .CR_TotalSet = False
      .CR_BuscaEmpresas()
      If .CR_Retorno Then
        GoTo L1
      Else

        If .CR_TipoEmpresa = "1" Then
          opTpEmp(0).Value = True
        Else
          opTpEmp(1).Value = True
        End If

      End If

    End With

    With oFil
      .CodEmpresa = HSIS.CodEmpresa
      ' The branch comes from the chosen registration, so two people of one company can show
      ' different branch data.
      .NroFilial = P_frgNroFilial
      .TotalSet = False
      .MontaSet()
      If .Retorno Then
      Else
        '   Exibe os dados pertinentes à filial da Pessoa

        txeCGC.Text = .CGCCompleto
        txeCEI.Text = .CEINumero
        txEndEmpRua.Text = .EndRua
        txEndEmpNumero.Text = .EndNumero
        txEndEmpCompl.Text = .EndComplem
        txEndEmpBairro.Text = .EndBairro
        txEndEmpCidade.Text = .EndCidade
        txEndEmpEstado.Text = .EndEstado
        txeEndEmpCEP.Text = .EndCEP
        txeCodMunicIBGE.Text = .CodMunIBGE
        ' The economic activity code is looked up by branch number through oModObj rather than
        ' read from oFil.
        txCodAtivEcon.Text = oModObj.CR_fPesqPrFil(P_frgNroFilial, 13)

      End If

    End With

    With CRFoto1
      ' Carrega a foto da pessoa
      .CR_iCodPessoa = P_frgCodPessoa
      .CR_BuscaFoto()

    End With

    With A_ADM.oCadPes
      ' Pesquisa dados pessoais do empregado selecionado
      .CR_iPessoaFisica = (iPessoaFisica = 1)
      .CR_EEMCodEmpresa = HSIS.CodEmpresa
      .CR_EEMCodPessoa = P_frgCodPessoa
      .CR_BuscaDadosPessoais()
      If .CR_oRetorno Then
        GoTo L1

      Else
        txNomeMae.Text = .CR_PFINomeMae
        txNomePai.Text = .CR_PFINomePai
        txeDataNascim.Text = .CR_PFIDataNascimento
        txLocalNascim.Text = .CR_PFILocalNascimento
        txEstadoNascim.Text = .CR_PFIEstadoNascimento
        ' A stored "0" selects the second option; any other value, including empty, selects the
        ' first.
        If .CR_PFISexo = "0" Then
          'com o "M" ao invés de U, ver item Enum tpSexo em CR_DefGeralTipos
          opSexo(1).Value = True
        Else
          opSexo(0).Value = True

        End If

        ' Coded values are shown as code, space, dash, space, description: code 3 with description
        ' ABC displays "3 - ABC".
        txEstadoCivil.Text = .CR_PFIEstadoCivil & " - " & .CR_PFIDenomEstCiv
        txNacionalidade.Text = .CR_PFINacionalidade & " - " & .CR_PFIDenomNacion
        txGrauInstrucao.Text = .CR_PFIGrauInstrucao & " - " & .CR_PFIDenomGInstr

        txProfissao.Text = .CR_PFIProfissao
        txNroRegProfis.Text = .CR_PFINroRegProfissional
        txProfisNomeConselho.Text = .CR_PFIProfNomeConselho
        txProfisSiglaConselho.Text = .CR_PFIProfSiglaConselho
        txProfisRegiaoConselho.Text = .CR_PFIProfRegiaoConselho

        txEndRua.Text = .CR_PESEndRua
        txEndNumero.Text = .CR_PESEndNumero
        txEndComplem.Text = .CR_PESEndComplem
        txEndBairro.Text = .CR_PESEndBairro
        txEndCidade.Text = .CR_PESEndCidade
        txEndEstado.Text = .CR_PESEndEstado
        txeEndCep.Text = .CR_PESEndCEP
        txTelefone.Text = .CR_PESTelefone
        txRamal.Text = .CR_PESRamal
        txFax.Text = .CR_PESFax

        txeDINumero.Text = .CR_PFIDINumero
        txeDIDtEmissao.Text = .CR_PFIDIDataEmissao
        txDIOrgaoEmissor.Text = .CR_PFIDIOrgaoEmissor
        txDIEstado.Text = .CR_PFIDIEstado
        txePISNumeroDigito.Text = .CR_PFIPISNumeroDigito
        txePISDtCadastram.Text = .CR_PFIPISDataCadastram
        txeCPFNumeroDigito.Text = .CR_PFICPFNumeroDigito
        txCTPSNumero.Text = .CR_PFICTPSNumero
        txCTPSSerie.Text = .CR_PFICTPSSerie
        txeCTPSDtEmissao.Text = .CR_PFICTPSDataEmissao
        txCTPSEstado.Text = .CR_PFICTPSEstado
        txEstrangCartNro.Text = .CR_PFIEstrangCartNro
        txEstrangRENro.Text = .CR_PFIEstrangRENro
        txDecreto.Text = .CR_PFIDecreto
        txeDtVenctoVisto.Text = .CR_PFIVenctoVisto
        txeDtVenctoCTPS.Text = .CR_PFIVenctoCTPS
        txeDtVenctoDI.Text = .CR_PFIVenctoDI

        ' The foreign-person block runs only when a nationality is set and differs from "10". For
        ' "10" or empty, the naturalization, visa and married-to-Brazilian controls keep the
        ' cleared state from sLimpaCampos.
        If (.CR_PFINacionalidade <> "") And (.CR_PFINacionalidade <> "10") Then
          If .CR_PFINaturalizado = 0 Then
            chkNaturalizado.Value = 0
          Else
            chkNaturalizado.Value = 1
            ' Brasileiro Naturalizado
          End If

          ' Visa type 1 selects the first option and 2 the second; any other value clears both.
          If .CR_PFITipoVisto = 1 Then
            opTpVisto(0).Value = True
          ElseIf .CR_PFITipoVisto = 2 Then
            opTpVisto(1).Value = True
          Else
            opTpVisto(0).Value = False
            opTpVisto(1).Value = False
          End If

          If .CR_PFICasadoBrasil = 0 Then
            chkCasBras.Value = 0
          Else
            chkCasBras.Value = 1
            ' Casado com Brasileiro(a)

          End If


        End If
      End If

      ' Functional data is read on the same object after the personal data, so a failure here
      ' still leaves the personal fields already shown.
      .CR_BuscaDadosFuncionais()
      If .CR_oRetorno Then
        GoTo L1

      Else
        txeAdmissao.Text = .CR_PFUDtInicioContrato

        txCodLotac.Text = .CR_PFUCodLotacao & " - " & .CR_PFUDenomLotacao
        txTpSal.Text = .CR_PFUTipoSalario & " - " & .CR_PFUDenomTipoSalario
        '8-Jan-2010
        txCodReceb.Text = .CR_PFUCodRecebimento & " - " & .CR_PFUDenomCodRecebimento
        txNroReg.Text = .CR_PFFNroRegistro
        txCodCargo.Text = .CR_PFFCodCargo & " - " & .CR_PFFDenomCargo
        ' The salary goes through CR_fFormataValor and then the pattern "#,##0.00", which gives
        ' grouped thousands and two decimals: if that call hands back 1234.5, the box shows
        ' 1,234.50 with English separators.
        txSalario.Text = VB6Methods.Format6(oLib.CR_fFormataValor(.CR_PFFValorSalario), "#,##0.00", 0, 0)
        ' The union code is shown together with the name CR_fGetNomeSind returns for it.
        txCodSind.Text = .CR_PFFCodSindicato & " - " & oModObj.CR_fGetNomeSind(VB6SpecialMethods.ByVal6(Of String)(.CR_PFFCodSindicato))
        txeDtRescisao.Text = .CR_PFFDtRescisao
        txeDtAvisoPrevio.Text = .CR_PFFDtAvisoPrevio

        ' Both options are cleared first because sLimpaCampos does not reset them. One is then
        ' selected only when the notice date parses as a date, using the stored value as the
        ' index: 1 selects opAvisoIndenizado_001.
        opAvisoIndenizado(0).Value = False
        opAvisoIndenizado(1).Value = False
        If VB6Methods.IsDate6(txeDtAvisoPrevio.Text) Then
          opAvisoIndenizado(.CR_PFFAvisoIndenizado).Value = True
        End If
        txCausaResc.Text = .CR_PFFDenomCausaResc
        ' Kept for cmdJornada, which passes it on to the schedule form.
        sCodHorario = .CR_PFFCodHorario


        Call sAjustaTela(-1)

      End If

    End With

' Every exit passes here, whether normal, after a failed lookup or after an error, so the
' hourglass set at the top is always cleared.
L1:
    MousePointer = MousePointerConstants.vbDefault

    Exit Sub

Erro:
    Dim i As Short

    ' The error is shown under Exibição da Tela, and Resume L1 then ends the routine through the
    ' pointer reset.
    i = oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Exibição da Tela", 0)
    Resume L1
    Resume

  End Sub

  ''' <summary>
  ''' Sends focus to the tab control so these option buttons only display the loaded value, like the
  ''' checkbox handlers.
  ''' </summary>
  Private Sub opAvisoIndenizado_GotFocus(ByRef Index As Short)
    SSTab1.SetFocus()
  End Sub

  ''' <summary>
  ''' Same focus redirect, for the sex options.
  ''' </summary>
  Private Sub opSexo_GotFocus(ByRef Index As Short)
    SSTab1.SetFocus()
  End Sub

  ''' <summary>
  ''' Same focus redirect, for the company-type options.
  ''' </summary>
  Private Sub opTpEmp_GotFocus(ByRef Index As Short)
    SSTab1.SetFocus()
  End Sub

  ''' <summary>
  ''' Same focus redirect, for the visa-type options.
  ''' </summary>
  Private Sub opTpVisto_GotFocus(ByRef Index As Short)
    SSTab1.SetFocus()
  End Sub

  ''' <summary>
  ''' On focus, the CEI mask fetched in Form_Load is applied and Format is cleared, so the box is
  ''' edited through its mask.
  ''' </summary>
  Private Sub txeCei_GotFocus() Handles txeCEI.GotFocus
    txeCEI.Mask = CeiMask
    txeCEI.Format = ""
  End Sub

  ''' <summary>
  ''' Same mask-on-focus step, with the CGC mask.
  ''' </summary>
  Private Sub txeCGC_GotFocus() Handles txeCGC.GotFocus
    txeCGC.Mask = CgcMask
    txeCGC.Format = ""
  End Sub

  ''' <summary>
  ''' Same mask-on-focus step, with the IBGE municipality mask.
  ''' </summary>
  Private Sub txeCodMunicIBGE_GotFocus() Handles txeCodMunicIBGE.GotFocus
    txeCodMunicIBGE.Mask = CodMnIBGEmask
    txeCodMunicIBGE.Format = ""
  End Sub

  ''' <summary>
  ''' Same mask-on-focus step, with the CPF mask.
  ''' </summary>
  Private Sub txeCPFNumeroDigito_GotFocus() Handles txeCPFNumeroDigito.GotFocus
    txeCPFNumeroDigito.Mask = CpfMask
    txeCPFNumeroDigito.Format = ""
  End Sub

  Private Sub txeCTPSDtEmissao_GotFocus() Handles txeCTPSDtEmissao.GotFocus
    ' Date boxes use a fixed two-two-four digit mask instead of one fetched in Form_Load.
    txeCTPSDtEmissao.Mask = "##/##/####"

  End Sub

  Private Sub txeDataNascim_GotFocus() Handles txeDataNascim.GotFocus
    txeDataNascim.Mask = "##/##/####"
  End Sub

  Private Sub txeDIDtEmissao_GotFocus() Handles txeDIDtEmissao.GotFocus
    txeDIDtEmissao.Mask = "##/##/####"
  End Sub

  ''' <summary>
  ''' Same mask-on-focus step, with the identity document mask.
  ''' </summary>
  Private Sub txeDINumero_GotFocus() Handles txeDINumero.GotFocus
    txeDINumero.Mask = DocIdentmask
    txeDINumero.Format = ""

  End Sub

  ''' <summary>
  ''' For this date the mask is set when validation fails rather than on focus.
  ''' </summary>
  Private Sub txeDtAvisoPrevio_ValidationError(ByRef InvalidText As String, ByRef StartPosition As Short) Handles txeDtAvisoPrevio.ValidationError
    txeDtAvisoPrevio.Mask = "##/##/####"
  End Sub

  ''' <summary>
  ''' Same validation-time date mask as the notice date.
  ''' </summary>
  Private Sub txeDtRescisao_ValidationError(ByRef InvalidText As String, ByRef StartPosition As Short) Handles txeDtRescisao.ValidationError
    txeDtRescisao.Mask = "##/##/####"
  End Sub

  Private Sub txeDtVenctoCTPS_GotFocus() Handles txeDtVenctoCTPS.GotFocus
    txeDtVenctoCTPS.Mask = "##/##/####"
  End Sub

  Private Sub txeDtVenctoDI_GotFocus() Handles txeDtVenctoDI.GotFocus
    txeDtVenctoDI.Mask = "##/##/####"
  End Sub

  Private Sub txeDtVenctoVisto_GotFocus() Handles txeDtVenctoVisto.GotFocus
    txeDtVenctoVisto.Mask = "##/##/####"
  End Sub

  Private Sub txeEndCep_GotFocus() Handles txeEndCep.GotFocus
    ' The CEP uses a fixed five-plus-three digit mask.
    txeEndCep.Mask = "#####-###"
  End Sub

  Private Sub txeEndEmpCEP_GotFocus() Handles txeEndEmpCEP.GotFocus
    txeEndEmpCEP.Mask = "#####-###"
  End Sub

  Private Sub txePISDtCadastram_GotFocus() Handles txePISDtCadastram.GotFocus
    txePISDtCadastram.Mask = "##/##/####"
  End Sub

  ''' <summary>
  ''' Same mask-on-focus step, with the PIS mask.
  ''' </summary>
  Private Sub txePISNumeroDigito_GotFocus() Handles txePISNumeroDigito.GotFocus
    txePISNumeroDigito.Mask = NroPismask
    txePISNumeroDigito.Format = ""
  End Sub

  <System.Diagnostics.DebuggerNonUserCode()>
  Public Sub New()
    ' InitializeComponents wraps the paired option buttons into opTpVisto, opSexo,
    ' opAvisoIndenizado and opTpEmp, with _000 at index 0 and _001 at index 1, which is how the
    ' other routines address them.
    MyBase.New()
    InitializeComponents()
  End Sub

  <System.Diagnostics.DebuggerNonUserCode()>
  Protected Overrides Sub InitializeComponents()
    ObjectIsInitializing = True
    InitializeComponent()
    opTpVisto = New VB6ControlArray(Of VB6OptionButton)(New VB6OptionButton() {opTpVisto_000, opTpVisto_001})
    opSexo = New VB6ControlArray(Of VB6OptionButton)(New VB6OptionButton() {opSexo_000, opSexo_001})
    opAvisoIndenizado = New VB6ControlArray(Of VB6OptionButton)(New VB6OptionButton() {opAvisoIndenizado_000, opAvisoIndenizado_001})
    opTpEmp = New VB6ControlArray(Of VB6OptionButton)(New VB6OptionButton() {opTpEmp_000, opTpEmp_001})
    ObjectIsInitializing = False
  End Sub

  <System.Diagnostics.DebuggerNonUserCode()>
  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    ' components is disposed only on an explicit dispose, and Finally makes sure the base form is
    ' disposed even if that step throws.
    Try
      If disposing AndAlso components IsNot Nothing Then
        components.Dispose()
      End If
    Finally
      MyBase.Dispose(disposing)
    End Try
  End Sub

End Class
