' Copies an existing person's personnel record into a new registration under a destination
' company, branch and person type chosen on the form. The user picks the origin in the CRMATR2
' selector, a salary-change reason through the PL1 picklist and a salary, and either types a
' registration number or leaves numbering automatic. The toolbar's SALVA button validates these
' inputs and asks the shared CRCadastroDePessoal object for the next registration, which yields
' the destination person code. It then copies the functional, personal and access data, the
' related history and preference tables, a new salary-history entry and the signature and photo
' images from origin to destination. The private fields carry origin and destination values
' between these steps, and bLoad keeps selector and text events quiet while Form_Load configures
' the controls.
Imports ADODB

Partial Friend Class f77RotCopCadInd
	Inherits VBLibrary.VB6Form
	
	''' <summary>
	''' Shared cadastro object, taken from A_ADM.oCadPes at the start of each save and released at
	''' Final. It first allocates the destination registration, then reads the origin data and
	''' writes it back under the destination person. The salary-history entry later reads its
	''' destination company, branch, registration, cargo and contract start date from it.
	''' </summary>
	Private oCRCadPes80 As CRCadPes80.CRCadastroDePessoal
	
	''' <summary>
	''' Origin and destination values captured by each SALVA click; they remain in the fields after
	''' the click ends, and lMatriculaDestino also feeds the audit message.
	''' </summary>
	Dim lCodPessoaOrigem As Integer
	Dim lCodPessoaDestino As Integer
	Dim lMatriculaDestino As Integer
	Dim sCodEmpresaDestino As String = ""
	Dim iNroFilialDestino As Short
	Dim sCodAgrupMatrDestino As String = ""
	Dim sTipoPessoaDestino As String = ""
    ''' <summary>
    ''' Person-type flags read from CRTPES1 during SALVA; bPessoaFisicaDestino is passed to the
    ''' cadastro object both when the registration is allocated and again after the origin data is
    ''' loaded.
    ''' </summary>
    Dim bPessoaFisicaDestino As Boolean
    Dim bCadastroNormalDestino As Boolean

    ''' <summary>
    ''' True only while Form_Load configures the selectors, so CREMP1_Resposta and
    ''' txtMatricula_Change ignore the events that loading raises.
    ''' </summary>
    Private bLoad As Boolean

	<System.Diagnostics.DebuggerNonUserCode()> _
	Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponents()
	End Sub

	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub InitializeComponents()
		MyBase.ObjectIsInitializing = True
		InitializeComponent()
		cmdPL1 = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)(New VBLibrary.VB6CommandButton() {cmdPL1_000})
		MyBase.ObjectIsInitializing = False
	End Sub
	
	''' <summary>
	''' Checked means the next registration number is generated: the typed number is cleared and the
	''' field disabled, so SALVA skips the manual validation and duplicate check and
	''' CR_GetProxMatricula receives Val of an empty text, which is 0. Unchecking re-enables manual
	''' entry.
	''' </summary>
	Private Sub chkAutomatica_Click() Handles chkAutomatica.Click
        If chkAutomatica.Value = VBLibrary.VBRUN.CheckBoxConstants.vbChecked Then
            txtMatricula.Enabled = False
            txtMatricula.Text = ""
            lblMatric.Enabled = False
        Else
            txtMatricula.Enabled = True
            lblMatric.Enabled = True
        End If
	End Sub
	
	''' <summary>
	''' Opens the PL1 picklist for the button at Index; only index 0 is configured, listing
	''' salary-change reasons from HSTSALAR. The hourglass set here is reset in PL1_Change or
	''' PL1_TrapError, and the chosen code and description come back through PL1_Change.
	''' </summary>
	Private Sub cmdPL1_Click(ByRef Index As Short)
		
		MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
		
		With PL1
			
			.DBClasse = CR77LibLogin.HSIS.BDClasse
			' The picklist gets the session's database class and connection before it is
			' activated.
			CR77LibLogin.SetaConexao(.DBConexao)
			
			' Tipo and Indice are set on every click so settings from a previous button don't
			' carry over; PL1_Change selects the field to fill by the index it receives.
			.Tipo = 0
			.Indice = Index
			
			Select Case Index
				Case 0
					.Tipo = 1
					.Titulo = "Motivos Alteração Salarial"
					.Sql = "HSTSALAR"
			End Select
			
		End With 
		
		PL1.Ativa()

    End Sub

    ''' <summary>
    ''' Selector errors are shown through CR_ExibeErros with the selector's own description and
    ''' location, in the same way as the other selector error handlers.
    ''' </summary>
    Private Sub CREMP1_Erro(ByVal CodErro As Integer, ByVal Descricao As String, ByVal OndeOcorreu As String, ByVal Tipo As Short) Handles CREMP1.Erro
        Dim iRetorno As Short

        iRetorno = CR77Lib.oErr.CR_ExibeErros(CodErro, Descricao, 16, OndeOcorreu, Tipo)

    End Sub

    ''' <summary>
    ''' When the company selector reports a valid choice, the branch selector is pointed at that
    ''' company and reloaded so its branches are offered.
    ''' </summary>
    Private Sub CREMP1_Resposta(ByVal pModo As Boolean) Handles CREMP1.Resposta

        ' Form_Load sets the company and loads the branch selector itself, so reacting here during
        ' loading would reload the branch list a second time.
        If bLoad = True Then
            Exit Sub
        End If

        If pModo = True Then
            CRFILIAL1.CR_CodEmpresa = CREMP1.CR_CodEmpresa
            CRFILIAL1.CR_Carrega()
        End If

    End Sub

    Private Sub CRFILIAL1_Erro(ByVal CodErro As Integer, ByVal Descricao As String, ByVal OndeOcorreu As String, ByVal Tipo As Short) Handles CRFILIAL1.Erro
        Dim iRetorno As Short

        iRetorno = CR77Lib.oErr.CR_ExibeErros(CodErro, Descricao, 16, OndeOcorreu, Tipo)

    End Sub

    Private Sub CRMATR2_Erro(ByVal CodErro As Integer, ByVal Descricao As String, ByVal Onde As String, ByVal Tipo As Short) Handles CRMATR2.Erro
        Dim iRetorno As Short

        iRetorno = CR77Lib.oErr.CR_ExibeErros(CodErro, Descricao, 16, Onde, Tipo)

    End Sub

	''' <summary>
	''' Admission data are editable only after a successful origin selection; a failed one leaves
	''' the frame disabled. The toolbar mask set here differs from the one Form_Load and CANCELA
	''' use.
	''' </summary>
	Private Sub CRMATR2_Resposta(ByVal Status As Boolean) Handles CRMATR2.Resposta
        fraDadosAdmissao.Enabled = False
        If Status = True Then
            fraDadosAdmissao.Enabled = True
            CRTBAR1.CR_SetBarra("000100000")
        End If
    End Sub

	''' <summary>
	''' Handles the toolbar buttons by key. Any run-time error jumps to L15, which reports it with
	''' the button key and Erl() of the failing statement.
	''' </summary>
	Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado
10000:  On Error GoTo L15

10005:  Dim iRetorno As Short
10010:  Dim oHSTSAL1 As CRHstSal80.CRHistoricoSalarial
10015:  Dim objAcesso As CRCadPes80.CRPessoaAcesso
10020:  Dim oPessCandidatoNew1 As oPessCandidatoNew
10025:  Dim oPesCandHstSel1 As o77PesCandHstSel
10030:  Dim oPesCandHstSit1 As o77PesCandHstSit
10035:  Dim oPessCandTrein1 As o77PesCandTrein
10040:  Dim oPessoaDefic1 As o76PessoaDefic
10045:  Dim oCadPreferencias1 As o77CadPreferencias
10050:  Dim oPreferencias As o77Preferencias
10055:  Dim oHSTLOT As o76HistoricoLotacao
10060:  Dim oHSTGFIP As o76HistoricoCodGfip

10065:  Select Case Button.Key
			' SAI closes the form and returns at once, skipping the Final cleanup.
			Case "SAI"
10070:          VBLibrary.VB6Methods.Unload6(Me)
10075:          Exit Sub
			' CANCELA puts the form back in its initial state: automatic numbering on, branches
			' reloaded for the current company, the default person type, an empty origin
			' selection, blank reason and salary, and the same toolbar mask Form_Load sets; it
			' then falls through to Final.
			Case "CANCELA"
10080:          chkAutomatica.Value = VBLibrary.VBRUN.CheckBoxConstants.vbChecked
10085:          CRFILIAL1.CR_CodEmpresa = CREMP1.CR_CodEmpresa
10090:          CRFILIAL1.CR_Carrega()
10095:          CRTPES1.CR_SetTipoPessoa(CR77LibLogin.HSIS.TipoPessoaPadrao)
10100:          CRMATR2.CR_Reset()
10105:          txtCodMotivo.Text = ""
10110:          lblDenMotivo.Caption = ""
10115:          txtSalario.Text = ""
10120:          CRTBAR1.CR_SetBarra("000200000")
			' SALVA stops with a critical message at the first missing input: origin person code
			' not positive, blank company, branch not positive, blank registration grouping, blank
			' reason or non-numeric salary. With manual numbering the typed number must also pass
			' CR_fValidaMatricula and must not come back from CR_fGetMatrOuPessoa; that lookup and
			' CR_EEMNroFilialChave use branch 0 when P_InsNumMatr is 1, so for branch 3 the key
			' becomes 0. A negative number from CR_GetProxMatricula ends the save at Final, and
			' only a positive destination person code starts the copy.
			Case "SALVA"

10125:          lCodPessoaOrigem = CRMATR2.CR_oCodPessoa
10130:          If lCodPessoaOrigem <= 0 Then
10135:              iRetorno = CR77Lib.oErr.CR_Msg(289, 16, "Crítica")
10140:              Exit Sub
10145:          End If

10150:          sCodEmpresaDestino = CREMP1.CR_CodEmpresa
10155:          If Trim(sCodEmpresaDestino) = "" Then
10160:              iRetorno = CR77Lib.oErr.CR_Msg(557, 16, "Crítica")
10165:              Exit Sub
10170:          End If

10175:          iNroFilialDestino = CRFILIAL1.CR_NroFilial
10180:          If iNroFilialDestino <= 0 Then
10185:              iRetorno = CR77Lib.oErr.CR_Msg(134, 16, "Crítica")
10190:              Exit Sub
10195:          End If

10200:          sCodAgrupMatrDestino = CRTPES1.CR_CodAgrupMatr
10205:          If Trim(sCodAgrupMatrDestino) = "" Then
10210:              iRetorno = CR77Lib.oErr.CR_Msg(700, 16, "Crítica")
10215:              Exit Sub
10220:          End If

10225:          sTipoPessoaDestino = CRTPES1.CR_CodTipoPessoa
10230:          bPessoaFisicaDestino = CRTPES1.CR_PessoaFisica
10235:          bCadastroNormalDestino = CRTPES1.CR_CadastroNormal

10240:          If Trim(txtCodMotivo.Text) = "" Then
10245:              iRetorno = CR77Lib.oErr.CR_Msg(184, 16, "Crítica")
10250:              Exit Sub
10255:          End If

10260:          If Not VBLibrary.VB6Methods.IsNumeric6(txtSalario.Text) Then
10265:              iRetorno = CR77Lib.oErr.CR_Msg(349, 16, "Crítica")
10270:              Exit Sub
10275:          End If
10280:          txtSalario.Text = VBLibrary.VB6Methods.Format6(txtSalario.Text, "#,##0.00", 0, 0)

10285:          If chkAutomatica.Value = VBLibrary.VBRUN.CheckBoxConstants.vbUnchecked Then

10290:              If CR77Lib.oLib.CR_fValidaMatricula(txtMatricula.Text) = False Then
10295:                  iRetorno = CR77Lib.oErr.CR_Msg(466, 16, "Crítica")
10300:                  Exit Sub
10305:              End If
10310:              CR77Lib.oModObj.CR_CustomID = CR77LibLogin.HSIS.CustomID

10315:              If CR77Lib.oModObj.CR_fGetMatrOuPessoa(sCodEmpresaDestino, If(CR77Lib.P_InsNumMatr = 1, 0, iNroFilialDestino), sCodAgrupMatrDestino, 0, txtMatricula.Text, 5, 1) = txtMatricula.Text Then
10320:                  iRetorno = CR77Lib.oErr.CR_Msg(15, 16, "Inclusão")
10325:                  txtMatricula.SetFocus()
10330:                  Exit Sub
10335:              End If
10340:          End If

10345:          VisualBasic6_Support.Screen6.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass

10350:          oCRCadPes80 = A_ADM.oCadPes
10355:          With oCRCadPes80
10360:              .CR_iMatriculasGlobais = If(CR77Lib.P_InsControleMatricula = 2, True, False)
10365:              .CR_iMatricPorAgrupamento = If(CR77Lib.P_InsMatriculaPorAgrupamento < 2, True, False)

10370:              .CR_EEMCodEmpresa = sCodEmpresaDestino
10375:              .CR_EEMCodAgrupMatr = sCodAgrupMatrDestino
10380:              .CR_EEMNroFilial = iNroFilialDestino
10385:              .CR_EEMNroFilialChave = If(CR77Lib.P_InsNumMatr = 1, 0, iNroFilialDestino)
10390:              .CR_EEMCandidato = 0
10395:              .CR_iPessoaFisica = bPessoaFisicaDestino
10400:              .CR_EEMNomeExtenso = CRMATR2.CR_oNomePessoa
10405:              .CR_PESTipoPessoa = sTipoPessoaDestino
10410:              .CR_EEMCustomID = CR77LibLogin.HSIS.CustomID
10415:              .CR_EEMCandidatoEspecif = 1
10420:              lMatriculaDestino = .CR_GetProxMatricula(If(chkAutomatica.Value = VBLibrary.VBRUN.CheckBoxConstants.vbChecked, True, False), Val(txtMatricula.Text))

10425:              If lMatriculaDestino < 0 Then
10430:                  CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crTBSalva)
10435:                  GoTo Final
10440:              Else
10445:                  lCodPessoaDestino = .CR_EEMCodPessoa
10450:              End If

10455:          End With

10460:          If lCodPessoaDestino > 0 Then

10465:              With oCRCadPes80
10470:                  .CR_EEMCodPessoa = lCodPessoaOrigem
10475:                  .CR_BuscaDadosFuncionais()
10480:                  .CR_BuscaDadosPessoais()
10485:                  objAcesso = .CR_BuscaAcesso(lCodPessoaOrigem)
10490:                  .CR_iDirTemp = CR77LibLogin.HSIS.DiretorioTemp
10495:                  .CR_BuscaFoto()

                    ' Loading the origin's functional and personal data into the shared object can
                    ' replace the destination keys set before allocation, so company, grouping,
                    ' branch, branch key, candidate flags, person kind, name and custom ID are
                    ' assigned again before the person code is switched to the destination and the
                    ' data are written back. Most related tables then follow one pattern: open the
                    ' origin's rows, and for each row set CodPessoa to the destination, run
                    ' Exclui, BuscaChave where present and Salva(1), then LeProximo until Retorno
                    ' is no longer 0.
                    .CR_EEMCodEmpresa = sCodEmpresaDestino
                    .CR_EEMCodAgrupMatr = sCodAgrupMatrDestino
                    .CR_EEMNroFilial = iNroFilialDestino
                    .CR_EEMNroFilialChave = If(CR77Lib.P_InsNumMatr = 1, 0, iNroFilialDestino)
                    .CR_EEMCandidato = 0
                    .CR_iPessoaFisica = bPessoaFisicaDestino
                    .CR_EEMNomeExtenso = CRMATR2.CR_oNomePessoa
                    .CR_EEMCustomID = CR77LibLogin.HSIS.CustomID
                    .CR_EEMCandidatoEspecif = 1

10500:                  .CR_EEMCodPessoa = lCodPessoaDestino
10505:                  .CR_EEMNroFilial = iNroFilialDestino
10510:                  .CR_PESTipoPessoa = sTipoPessoaDestino
10515:                  .CR_PFFValorSalario = CDbl(txtSalario.Text)
10520:                  Call .CR_EditaDadosFuncionais()
10525:                  Call .CR_EditaDadosPessoais()
10530:                  .CR_AtualizaAcesso(objAcesso)
10535:              End With

10540:              oPessCandidatoNew1 = New oPessCandidatoNew
10545:              With oPessCandidatoNew1
10550:                  .TipoBanco = CR77LibLogin.HSIS.BDClasse
10555:                  CR77LibLogin.SetaConexao(.BD)
10560:                  .TotalSet = False
10565:                  .CodPessoa = lCodPessoaOrigem
10570:                  .MontaSet(0)
10575:                  .CodPessoa = lCodPessoaDestino
10580:                  .Exclui()
10585:                  .BuscaChave()
10590:                  .Salva(1)
10595:              End With

10600:              oPesCandHstSel1 = New o77PesCandHstSel
10605:              With oPesCandHstSel1
10610:                  .BDClasse = CR77LibLogin.HSIS.BDClasse
10615:                  CR77LibLogin.SetaConexao(.BDConexao)

10620:                  .TotalSet = True
10625:                  .CodPessoa = lCodPessoaOrigem
10630:                  .MontaSet()

10635:                  Do While .Retorno = 0
10640:                      .CodPessoa = lCodPessoaDestino
10645:                      Call .Exclui()
10650:                      .BuscaChave()
10655:                      Call .Salva(1)
10660:                      Call .LeProximo()
10665:                  Loop

10670:              End With

10675:              oPesCandHstSit1 = New o77PesCandHstSit
10680:              With oPesCandHstSit1

10685:                  .BDClasse = CR77LibLogin.HSIS.BDClasse
10690:                  CR77LibLogin.SetaConexao(.BDConexao)
10695:                  .CodPessoa = lCodPessoaOrigem
10700:                  .MontaSet_14904()

10705:                  Do While .Retorno = 0
10710:                      .CodPessoa = lCodPessoaDestino
10715:                      Call .Exclui()
10720:                      .BuscaChave()
10725:                      Call .Salva(1)
10730:                      Call .LeProximo()
10735:                  Loop

10740:              End With


10745:              oPessCandTrein1 = New o77PesCandTrein
10750:              With oPessCandTrein1

10755:                  .BDClasse = CR77LibLogin.HSIS.BDClasse
10760:                  CR77LibLogin.SetaConexao(.BDConexao)

10765:                  .TotalSet = True
10770:                  .CodPessoa = lCodPessoaOrigem
10775:                  .MontaSet_14904()

10780:                  Do While .Retorno = 0
10785:                      .CodPessoa = lCodPessoaDestino
10790:                      Call .Exclui()
10795:                      .BuscaChave()
10800:                      Call .Salva(1)
10805:                      Call .LeProximo()
10810:                  Loop
10815:              End With


10820:              oPessoaDefic1 = New o76PessoaDefic
10825:              With oPessoaDefic1

10830:                  .BDClasse = CR77LibLogin.HSIS.BDClasse
10835:                  CR77LibLogin.SetaConexao(.BDConexao)

10840:                  .TotalSet = True
10845:                  .CodPessoa = lCodPessoaOrigem
10850:                  .MontaSet()

10855:                  Do While .Retorno = 0
10860:                      .CodPessoa = lCodPessoaDestino
10865:                      Call .Exclui()
10870:                      .BuscaChave()
10875:                      Call .Salva(1)
10880:                      Call .LeProximo()
10885:                  Loop
10890:              End With

10895:              oCadPreferencias1 = New o77CadPreferencias
10900:              With oCadPreferencias1

10905:                  .BDClasse = CR77LibLogin.HSIS.BDClasse
10910:                  CR77LibLogin.SetaConexao(.BDConexao)

10915:                  oPreferencias = .BuscaPreferencias(lCodPessoaOrigem)

10920:                  If oPreferencias.CodPessoa > 0 Then
10925:                      oPreferencias.CodPessoa = lCodPessoaDestino
10930:                      Call .SalvaPreferencias(oPreferencias)
10935:                  End If

10940:              End With

10945:              oHSTSAL1 = New CRHstSal80.CRHistoricoSalarial
10950:              With oHSTSAL1
10955:                  .CR_iBDClasse = CR77LibLogin.HSIS.BDClasse
10960:                  .CR_iBDConexao = CR77LibLogin.HSIS.BDConexao

10965:                  If .CR_Inicializa() Then

10970:                      .CR_aCodPessoa = oCRCadPes80.CR_EEMCodPessoa
10975:                      .CR_aDataAlteracao = oCRCadPes80.CR_PFUDtInicioContrato
10980:                      .CR_aCodMotivo = txtCodMotivo.Text
10985:                      .CR_aCodEmpresaCargo = If(CR77Lib.P_EmpCargo = "000", "000", oCRCadPes80.CR_EEMCodEmpresa)
10990:                      .CR_aHSCodCargo = oCRCadPes80.CR_PFFCodCargo
10995:                      .CR_aHSDenominacao = CR77Lib.oModObj.CR_f76GetNomeCargo(If(CR77Lib.P_EmpCargo = "000", "000", oCRCadPes80.CR_EEMCodEmpresa), oCRCadPes80.CR_PFFCodCargo)
11000:                      .CR_aHSValorSalario = CDbl(txtSalario.Text)
11005:                      .CR_aHGVariacaoPercentual = 0

11010:                      .CR_aHSCodGrupo = ""
11015:                      .CR_aHSCodClasse = ""
11020:                      .CR_aHSCodTabela = ""
11025:                      .CR_aHSDataVigencia = ""

11030:                      .CR_aCodEmpresa = oCRCadPes80.CR_EEMCodEmpresa
11035:                      .CR_aNroFilial = oCRCadPes80.CR_EEMNroFilial
11040:                      .CR_aNroRegistro = oCRCadPes80.CR_PFFNroRegistro
11045:                      .CR_aNroMatricula = oCRCadPes80.CR_EEMNroMatricula

11050:                      Call .CR_Exclui(0)
11055:                      Call .CR_Salva(0, 1)

11060:                  End If

11065:              End With

11070:              oHSTLOT = New o76HistoricoLotacao
11075:              With oHSTLOT

11080:                  .TipoBanco = CR77LibLogin.HSIS.BDClasse
11085:                  CR77LibLogin.SetaConexao(.BD)

11090:                  .CodPessoa = lCodPessoaOrigem
11095:                  .MontaSet_14904()
11100:                  Do While .Retorno = 0

11105:                      .CodPessoa = lCodPessoaDestino
11110:                      .Exclui()
11115:                      .Salva(1)

11120:                      .LeProximo()
11125:                  Loop

11130:              End With

11135:              oHSTGFIP = New o76HistoricoCodGfip
11140:              With oHSTGFIP

11145:                  .TipoBanco = CR77LibLogin.HSIS.BDClasse
11150:                  CR77LibLogin.SetaConexao(.BD)

11155:                  .CodPessoa = lCodPessoaOrigem
11160:                  .TotalSet = True
11165:                  .MontaSet()
11170:                  Do While .Retorno = 0

11175:                      .CodPessoa = lCodPessoaDestino
11180:                      .Exclui()
11185:                      .BuscaChave()
11190:                      .Salva(1)

11195:                      .LeProximo()
11200:                  Loop

11205:              End With

11210:              sInsereImagem("PESSOA_ASSINATURA", lCodPessoaOrigem, lCodPessoaDestino)

11215:              sInsereImagem("PESSOA_FOTO1", lCodPessoaOrigem, lCodPessoaDestino)

11220:              CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crTBSalva)

11225:              CR77Lib.oAudit.CR_Registra("Cópia de Cadastro de Pessoal Individual Matr. Origem: " & CRMATR2.CR_oMatricula & " Destino: " & lMatriculaDestino)

11230:          End If
11235:  End Select

11240:
' Reached after a completed save, after CANCELA, after a negative registration number and from the
' error handler; it releases the objects and restores the default pointer.
Final:
11245:  oCRCadPes80 = Nothing
11250:  oPessCandidatoNew1 = Nothing
11255:  oPesCandHstSel1 = Nothing
11260:  oPessCandTrein1 = Nothing
11265:  oPessoaDefic1 = Nothing
11270:  oCadPreferencias1 = Nothing
11275:  oPreferencias = Nothing

11280:  VisualBasic6_Support.Screen6.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
11285:  Exit Sub

11290:
' CR_ExibeErros decides how to continue: a return of 5 resumes at the statement after the failing
' one, so the rest of the copy still runs; any other value clicks the toolbar's save button and
' resumes at Final.
L15:
11295:  iRetorno = CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "CRTBAR1_Clicado - Botão: " & Button.Key & " - Linha: " & Erl(), 0)
11300:  If iRetorno = 5 Then
			Resume Next
		End If
11305:  CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crTBSalva)
11310:  Resume Final
    End Sub

    Private Sub CRTPES1_Erro(ByVal CodErro As Integer, ByVal Descricao As String, ByVal OndeOcorreu As String, ByVal Tipo As Short) Handles CRTPES1.Erro
        Dim iRetorno As Short

        iRetorno = CR77Lib.oErr.CR_ExibeErros(CodErro, Descricao, 16, OndeOcorreu, Tipo)

    End Sub

	''' <summary>
	''' Configures the company, branch and person-type selectors from the session login data and
	''' sets the shared MATRIC options before CRMATR2 is started, so the origin selector starts with
	''' those options. bLoad is raised for the whole setup and lowered before the initial toolbar
	''' mask is applied.
	''' </summary>
	Private Sub Form_Load() Handles MyBase.Load
        CR77Lib.setaHelpContextID(Me)
10000:  On Error GoTo L0
10005:
10010:
10015:  Me.Icon = CR77LibView.FMDI.Icon
10020:  Me.Left = 150
10025:  Me.Top = 150

10030:  VisualBasic6_Support.Screen6.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass

10035:  chkAutomatica.Value = VBLibrary.VBRUN.CheckBoxConstants.vbChecked
10040:  lblDenMotivo.Caption = ""

10045:  bLoad = True

10050:  With CREMP1

10055:      .CR_DBClasse = CR77LibLogin.HSIS.BDClasse
10060:      .CR_DBConexao = CR77LibLogin.HSIS.BDConexao
10065:      .CR_UserID = CR77LibLogin.HSIS.UsrNome
10070:      .CR_UserNivel = CR77LibLogin.HSIS.UsrNivel
10075:      .CR_CodEmpresa = CR77LibLogin.HSIS.CodEmpresa
10080:      .CR_Carrega(0)

10085:  End With

10090:  With CRFILIAL1

10095:      .CR_CodEmpresa = CR77LibLogin.HSIS.CodEmpresa
10100:      .CR_DBClasse = CR77LibLogin.HSIS.BDClasse
10105:      .CR_DBConexao = CR77LibLogin.HSIS.BDConexao
10110:      .CR_IncluiMsgSelecao = True
10115:      .CR_ModoDeCarga = CRSelFilial80.crEnumFilialModoCarga.crFLCargaComCodEmpresa
10120:      .CR_UsrNivel = CR77LibLogin.HSIS.UsrNivel
10125:      .CR_UsrNome = CR77LibLogin.HSIS.UsrNome
10130:      .CR_TipoRestricao = CR77Lib.oModObj.CR_TipoRestricao
10135:      .CR_Carrega()

10140:  End With

10145:  With CRTPES1

10150:      .CR_DBClasse = CR77LibLogin.HSIS.BDClasse
10155:      .CR_DBConexao = CR77LibLogin.HSIS.BDConexao
10160:      .CR_IncluiMsgSelecao = True
10165:      .CR_ModoDeCarga = CRTPes80.crEnumTPESModoCarga.crTPESCargaCompleta
10170:      .CR_CodTpPessoaDefault = CR77LibLogin.HSIS.TipoPessoaPadrao
10175:      .CR_Carrega()

10180:  End With

10185:  With CRLibMatric.MATRIC
10190:      .Candidato = 0
10195:      .Cadastro = CRSelMat80.crEnumTipoCadastro.crMatrOuCandInd
10200:      .Pessoa = CRSelMat80.crEnumTipoPessoa.crTipoPessoaIndef
10205:      .Situacao = CRSelMat80.crEnumUltimaSituacao.crMTSTodos
10210:      .PermiteSelecao = True
10215:  End With

10220:  CRLibMatric.CR_fStartMATRIC(CRMATR2)

10225:  bLoad = False
10230:
10235:  CRTBAR1.CR_SetBarra("000200000")

10240:  VisualBasic6_Support.Screen6.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
10245:  Exit Sub

' A loading failure restores the pointer, shows the error and closes the form instead of leaving
' it partly configured.
L0:
10255:  VisualBasic6_Support.Screen6.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
10260:  Call CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Form_Load - Linha: " & Erl(), 0)
10265:  VBLibrary.VB6Methods.Unload6(Me)
10270:
	End Sub

	''' <summary>
	''' Errors are ignored while unloading; the pointer is set to hourglass and straight back to
	''' default.
	''' </summary>
	Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
		On Error Resume Next
		MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
		MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
	End Sub
	
	''' <summary>
	''' Receives the picklist result: on success, index 0 fills the reason code from Retorno1 and
	''' its description from Retorno2. The pointer set in cmdPL1_Click is restored whether or not a
	''' choice was made.
	''' </summary>
	Private Sub PL1_Change(ByVal Indice As Short, ByVal Status As Boolean) Handles PL1.Change
		
		If Status = True Then
			
			Select Case Indice
				Case 0
					txtCodMotivo.Text = PL1.Retorno1
					lblDenMotivo.Caption = PL1.Retorno2
			End Select
			
		End If
		
		MousePointer = VBRUN.MousePointerConstants.vbDefault
	End Sub
	
	''' <summary>
	''' Picklist errors go through CR_TrataErros labelled as picklist, and the pointer set in
	''' cmdPL1_Click is restored here as well.
	''' </summary>
	Private Sub PL1_TrapError(ByVal Tipo As Short, ByVal CodErro As Integer, ByVal Descricao As String, ByVal OndeOcorreu As String) Handles PL1.TrapError
		
		CR77Lib.oErr.CR_TrataErros(CodErro, Descricao, 16, "Picklist")
		MousePointer = VBRUN.MousePointerConstants.vbDefault
	End Sub
	
	''' <summary>
	''' Typing a registration number outside loading switches the toolbar mask.
	''' </summary>
	Private Sub txtMatricula_Change() Handles txtMatricula.Change
        If bLoad = True Then
            Exit Sub
        End If

        CRTBAR1.CR_SetBarra("00010")
    End Sub

    ''' <summary>
    ''' Enter, comma and period are swallowed, so the registration can't be submitted with Enter or
    ''' contain decimal or group separators.
    ''' </summary>
    Private Sub txtMatricula_KeyPress(ByRef KeyAscii As Short) Handles txtMatricula.KeyPress
        If KeyAscii = 13 Then
            KeyAscii = 0
        End If

        If KeyAscii = Asc(",") Then
            KeyAscii = 0
        End If
        If KeyAscii = Asc(".") Then
            KeyAscii = 0
        End If
    End Sub

    ''' <summary>
    ''' Copies one person's image from pTabela to a new row for the destination person. The table's
    ''' first column is taken as the person key and its second as the image column, as learned from
    ''' a one-row probe query. The origin image is read over a separate client-side connection; if a
    ''' row exists, a destination row with a NULL image is inserted and then filled by a
    ''' parameterized UPDATE whose binary parameter is declared 100 bytes above ActualSize, 20,100
    ''' for a 20,000-byte image. Nothing is written when the origin has no row.
    ''' </summary>
    Private Sub sInsereImagem(ByRef pTabela As String, ByRef pCodPessoaOrigem As Integer, ByRef pCodPessoaDestino As Integer)

10000:  On Error GoTo L2

10005:  Dim dt1 As Connection
10010:  Dim Comando As Command
10015:  Dim Parametro As Parameter
10020:  Dim rs1 As ADODB.Recordset
10025:  Dim rs2 As ADODB.Recordset
10030:  Dim bytes() As Byte
10035:  Dim ChunkValue
10040:  ChunkValue = Nothing

10045:  Dim lTamChunk As Integer
10050:  Dim iRetorno As Short
10055:  Dim sSQL As String = ""

10060:  Select Case CR77LibLogin.HSIS.BDClasse
            ' Classes 0 and 2 limit the probe with TOP 1 and class 1 with ROWNUM = 1; only the
            ' field names are read from it, so one row is enough.
            Case 0, 2
10065:          sSQL = "SELECT TOP 1 *"
10070:          sSQL = sSQL & " FROM "
10075:          sSQL = sSQL & pTabela
            Case 1
10080:          sSQL = "SELECT *"
10085:          sSQL = sSQL & " FROM "
10090:          sSQL = sSQL & pTabela
10095:          sSQL = sSQL & " WHERE "
10100:          sSQL = sSQL & "ROWNUM = 1"
10105:  End Select

10110:  rs1 = CR77LibLogin.HSIS.BDConexao.Execute(sSQL, , 0)

10115:  dt1 = New Connection

10120:  With dt1
10125:      .CursorLocation = CursorLocationEnum.adUseClient
10130:      .ConnectionTimeout = 300
10135:      .Open(CR77LibLogin.HSIS.BDCnxString)
10140:  End With

10145:  sSQL = "SELECT " & rs1.Fields(1).Name & " FROM " & pTabela & " WHERE " & rs1.Fields(0).Name & "=" & pCodPessoaOrigem

10150:  rs2 = dt1.Execute(sSQL, , 1)

10155:  If rs2.EOF = False Then

10160:      sSQL = "INSERT INTO " & pTabela & " (" & rs1.Fields(0).Name & "," & rs1.Fields(1).Name & ") VALUES (" & pCodPessoaDestino & ",NULL)"
10165:      CR77LibLogin.HSIS.BDConexao.Execute(sSQL)

10170:      ChunkValue = rs2.Fields(0).Value

			'Tamanho em bytes
10175:      bytes = VBLibrary.VB6Support.CloneArray6(ChunkValue)
10180:      lTamChunk = rs2.Fields(0).ActualSize

10185:      rs2 = Nothing


			'Create Command to update image columns and assign command properties including Parameters
10190:      sSQL = "UPDATE " & pTabela & " SET " & rs1.Fields(1).Name & "=? WHERE " & rs1.Fields(0).Name & "=" & pCodPessoaDestino

10195:      Comando = New Command

10200:      With Comando

10205:          .ActiveConnection = CR77LibLogin.HSIS.BDConexao
10210:          .CommandText = sSQL
10215:          .CommandType = CommandTypeEnum.adCmdText

				'Criando objeto Parameters
10220:          Parametro = .CreateParameter("Foto", DataTypeEnum.adLongVarBinary, ParameterDirectionEnum.adParamInput, lTamChunk + 100)
10225:          Parametro.AppendChunk(bytes)

10230:          .Parameters.Append(Parametro)

				'Executa Command p/ gerar recordset
10235:          rs2 = .Execute

10240:      End With

10245:  End If

10250:
' Reached normally or from L2; the extra connection is closed only when it exists and is open, so
' cleanup doesn't raise a second error.
L0:
        If Not dt1 Is Nothing AndAlso dt1.State <> ObjectStateEnum.adStateClosed Then dt1.Close()
10255:  dt1 = Nothing
10260:  Comando = Nothing
10265:  rs2 = Nothing
10270:  rs1 = Nothing
10275:  Parametro = Nothing

10280:  Exit Sub

10285:
' A return of 5 from CR_TrataErros resumes at the next statement; otherwise cleanup at L0 runs and
' the error is not raised to the caller, which continues with its next step.
L2:
10290:  iRetorno = CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "sInsereImagem - Linha: " & Erl())
10295:  If iRetorno = 5 Then
			Resume Next
		End If
10300:  Resume L0
	End Sub

    ''' <summary>
    ''' Enter is swallowed and a typed period becomes a comma, so the salary is always keyed with a
    ''' comma as decimal separator.
    ''' </summary>
    Private Sub txtSalario_KeyPress(ByRef KeyAscii As Short) Handles txtSalario.KeyPress
        If KeyAscii = 13 Then
            KeyAscii = 0
        End If

        If KeyAscii = Asc(".") Then
            KeyAscii = Asc(",")
        End If

    End Sub

    ''' <summary>
    ''' Reformats the salary with two decimals and grouping whenever the field loses focus; SALVA
    ''' formats it again after IsNumeric6 and before CDbl reads it.
    ''' </summary>
    Private Sub txtSalario_LostFocus() Handles txtSalario.LostFocus
        txtSalario.Text = VBLibrary.VB6Methods.Format6(txtSalario.Text, "#,##0.00", 0, 0)
    End Sub
End Class
