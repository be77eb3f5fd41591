Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
''' <summary>
''' Members of a Module are shared by the whole project and can be used without qualifying them.
''' Every form reads and writes the same instance of each field.
''' </summary>
Module A_ADM

	'Outras Variaveis
	Public A_sFotoPath As String = ""
	''' <summary>
	''' A_sNomeTbFaixas and A_dDtVigTbFaixas are plain Public module fields with no accessor, so any
	''' code in the project can overwrite them and a reader sees the last value written.
	''' </summary>
	Public A_sNomeTbFaixas As String = ""
	''' <summary>
	''' Declared As Object, so it starts as Nothing rather than as a date, and under Option Strict
	''' Off any conversion of it is resolved at run time from whatever value was last stored.
	''' </summary>
	Public A_dDtVigTbFaixas As Object
	
	'Criados para o cadastro
	Public A_sEmpTabela As String = ""
	''' <summary>
	''' Short fields hold -32768 to 32767 and start at 0, so a reader cannot tell 0 set on purpose
	''' from a field that was never assigned.
	''' </summary>
	Public A_iTelaCarregada As Short
	''' <summary>
	''' A_fVerificaAcesso assigns the members of A_Priv only for resources whose parent gate passed.
	''' Members for gated-off resources, and all members on the level 0 path, keep what an earlier
	''' call or the default left.
	''' </summary>
	Public A_Priv As TD_Privilegio
	''' <summary>
	''' A_Rec is filled and checked only inside A_fVerificaAcesso and is cleared before that
	''' function returns.
	''' </summary>
	Public A_Rec() As TD_Recurso
	
	'Criados para as scans
	Public S_Priv As TD_PrivilegioRes
	''' <summary>
	''' This object and the other As New fields below are created when the module is first used and
	''' are shared by every caller.
	''' </summary>
	Public oOpcMgr As New CROpcMgr80.CRGerenciadorOpcoes
	' VB6 As New: the Baixada screens set these to Nothing when they close and the next screen reads them again.
	Private mBaixadaDet As o77BaixadaDet, mBaixada As o77Baixada, mBaixadaHist As o77BaixadaHist
	''' <summary>
	''' A read never yields Nothing. A Nothing backing field is first replaced by a new
	''' o77BaixadaDet, so repeated reads without a clear share one instance, and the read after a
	''' clear gets a fresh one.
	''' </summary>
	Public Property oBaixadaDet() As o77BaixadaDet
		Get
			If mBaixadaDet Is Nothing Then mBaixadaDet = New o77BaixadaDet
			Return mBaixadaDet
		End Get
		Set(ByVal Value As o77BaixadaDet)
			' Accepts Nothing. The object is rebuilt only when the Get next runs.
			mBaixadaDet = Value
		End Set
	End Property
	''' <summary>
	''' Same lazy pattern as oBaixadaDet, with its own backing field, so clearing one of the three
	''' properties does not affect the other two.
	''' </summary>
	Public Property oBaixada() As o77Baixada
		Get
			If mBaixada Is Nothing Then mBaixada = New o77Baixada
			Return mBaixada
		End Get
		Set(ByVal Value As o77Baixada)
			mBaixada = Value
		End Set
	End Property
	''' <summary>
	''' Same lazy pattern again. A screen that sets this to Nothing starts the next reader on a new
	''' o77BaixadaHist with its initial state.
	''' </summary>
	Public Property oBaixadaHist() As o77BaixadaHist
		Get
			If mBaixadaHist Is Nothing Then mBaixadaHist = New o77BaixadaHist
			Return mBaixadaHist
		End Get
		Set(ByVal Value As o77BaixadaHist)
			mBaixadaHist = Value
		End Set
	End Property
	''' <summary>
	''' Unlike the three properties above, this is a plain As New field with no getter. Once it is
	''' set to Nothing it stays Nothing, and the next member access on it raises
	''' NullReferenceException.
	''' </summary>
	Public oCadMun As New o77BaixadaMun
	
	'Objeto para o cadastro de pessoal
	Public oCadPes As CRCadPes80.CRCadastroDePessoal

	'Usado pelo CR77TELA
	Public A_FilhaCad(5) As TD_TelaAberta
	'Usado pela TINTA
	Public A_QH As TD_CargaHoraria
	
	
	''' <summary>
	''' A_Opcoes is the TD_ field that A_sCarregaOpcoes fills. Until that routine runs, its members
	''' hold their default values.
	''' </summary>
	Public A_IC As TD_InfoCargo
	Public A_MT As TD_MatrExterna
	Public A_Opcoes As TD_Opcoes
	
	Public CtAltCmp As TD_CtrlAltCampos
	
	'buscas do CRCadastro
	Public P_cslDataAfast As Object
	
	''' <summary>
	''' Nothing in this module resets the P_ fields below, so each keeps its last assigned value
	''' until some code writes it again.
	''' </summary>
	Public P_cslTipoAfast As String = ""
	
	Public P_dusCodAgrupMatr As String = ""
	
	''' <summary>
	''' P_pjpCodPessoa and P_pjpMatricula are Integer (32-bit), while P_pjpNroFilial is Short, so a
	''' branch number above 32767 raises an overflow when assigned.
	''' </summary>
	Public P_pjpCodPessoa As Integer
	Public P_pjpNroFilial As Short
	''' <summary>
	''' Single keeps about seven significant digits, so a share such as 33.333333 is stored rounded,
	''' and several shares summed may not come out exactly whole.
	''' </summary>
	Public P_pjpParticipacao As Single
	Public P_pjpMatricula As Integer
	Public P_pjpCodAgrupMatr As String = ""
	Public P_pjpCodProjeto As String = ""
	Public P_pjpDenomProjeto As String = ""
	''' <summary>
	''' The competence fields are Integer, not a date type, so no date check happens when a value is
	''' assigned.
	''' </summary>
	Public P_pjpCompetInicial As Integer
	Public P_pjpCompetFinal As Integer
	Public P_pjpCodAtividade As String = ""
	Public P_pjpDenomAtividade As String = ""
	Public P_pjpCodLotacao As String = ""
	Public P_pjpDenomLotacao As String = ""
	Public A_TipoRateioProjeto As Short
	Public P_pjpPreponderante As Short
	
	Public P_horIndGrpHorPrincipal As Boolean
	''' <summary>
	''' The hour quantities here are Single, so fractional hours such as 7.5 are kept exactly.
	''' </summary>
	Public P_horHorasFisicas As Single
	Public P_horHorasSemanais As Single
	Public P_horHorasDiaPadrao As Single
	Public P_horDiasValeTransp As Single
	''' <summary>
	''' Unlike P_horDiasValeTransp just above, this day count is Short. A fractional value assigned
	''' under Option Strict Off is rounded to even at .5, so 21.5 becomes 22 and 20.5 becomes 20.
	''' </summary>
	Public P_horDiasValeRefeicao As Short
	Public P_horCodGrupo As String = ""
	Public P_horCodHorario As String = ""
	Public P_horUsrPrivInd As String = ""
	Public P_horDescricao As String = ""
	Public P_horDiaSemana As Short
	Public P_horHorasDia As Single
	''' <summary>
	''' The times are stored as text in whatever format the writer used. Nothing in this module
	''' parses or checks them.
	''' </summary>
	Public P_horHoraInicM As String = ""
	Public P_horHoraFimM As String = ""
	Public P_horHoraInicT As String = ""
	Public P_horHoraFimT As String = ""
	Public P_horDescanso As Short
	''' <summary>
	''' Unlike the neighbouring strings, this String has no initializer and starts as Nothing. The =
	''' operator treats Nothing as equal to "", but calling a String instance method such as Length
	''' on it raises NullReferenceException until it is assigned.
	''' </summary>
	Public P_horData As String
	Public P_horTipoOcor As Short
	Public P_horTipoTransp As Short
	Public P_horCodFolha As String = ""
	Public P_horDenomTpFolha As String = ""
	''' <summary>
	''' P_horCodRubrica is Short while the reference and value beside it are Double, so the rubric
	''' code is limited to 32767.
	''' </summary>
	Public P_horCodRubrica As Short
	Public P_horReferenciaRub As Double
	Public P_horValorRub As Double
	Public P_horDenomRub As String = ""
	Public P_horTipoJornada As Short
	
	Public P_lstCodHorario As String = ""
	Public P_lstDescricao As String = ""
	
	Public P_tpmTipMovim As String = ""
	Public P_tpmFichaRegistro As Short
	Public P_tpmDenominacao As String = ""
	Public P_tpmCodFGTS As String = ""
	Public P_tpmCodRAIS As String = ""
	Public P_tpmCodCAGED As String = ""
	Public P_tpmCodESocial As String = ""
	
	Public P_IA As TD_TipoAfast
	Public P_tafTipAfast As String = ""
	Public P_tafAfetaFerias As Short
	Public P_tafAfetaRais As Short
	Public P_tafDenominacao As String = ""
	Public P_tafCodFGTS As String = ""
	Public P_tafCodRAIS As String = ""
	Public P_tafRetCodFGTS As String = ""
	Public P_tafCodHomologNet As String = ""
	Public P_tafCodRetHomologNet As String = ""
	Public P_tafCodESocial As String = ""
	Public P_tafIntegraESocial As Short
	Public P_tafContemplaCAT As Short
	Public P_tafSuspContrFerias As Short
	
	Public P_tppTipPessoa As String = ""
	Public P_tppDenominacao As String = ""
	Public P_tppCodAgrupMatr As String = ""
	Public P_tppCodRetencao As String = ""
	Public P_tppTipFisJur As Short
	Public P_tppPesFisCad As Short
	
	Public P_tdpTipDepen As String = ""
	Public P_tdpDenominacao As String = ""
	Public P_tdpDepDirf As String = ""
	Public P_tdpESTpDepESocial As String = ""
	Public P_tdpDepDirfESocial As String = ""
	Public P_tdpValidoIRRF As Short
	Public P_tdpIRRFLimite As Short
	Public P_tdpValidoSF As Short
	Public P_tdpSFLimite As Short
	
	Public P_hmvCodPessoa As Integer
	Public P_hmvNroFilial As Short
	Public P_hmvMatricula As Integer
	Public P_hmvCodAgrupMatr As String = ""
	''' <summary>
	''' P_hmvData starts as Nothing, like P_horData, because it has no initializer.
	''' </summary>
	Public P_hmvData As String
	Public P_hmvNroRegistro As Integer
	Public P_hmvDenominacao As String = ""
	Public P_hmvTipoMovto As String = ""
	Public P_hmvCodEmpresa As String = ""
	Public P_hmvCAGED As String = ""
	Public P_hmvRAIS As String = ""
	Public P_hmvREMAG As String = ""
	Public P_hmvESocial As String = ""
	Public P_hmvNroDocumento As String = ""
	Public P_hmvTipoDocumento As String = ""
	Public P_hmvTipoMovimento As String = ""
	''' <summary>
	''' The document dates in this group are initialized to "", while P_hmvData is not. An emptiness
	''' test written as Length = 0 therefore works here but raises on P_hmvData until it is
	''' assigned.
	''' </summary>
	Public P_hmvDataDocumento As String = ""
	Public P_hmvDataRetroativaDocumento As String = ""
	Public P_hmvObservacaoDocumento As String = ""
	Public P_hmvMatrEsocial As String = ""
	Public P_hmvSucessora As String = ""
	
	''' <summary>
	''' The candidate and person-type flags are Short, not Boolean, so they hold numbers and a test
	''' must compare them against a number rather than True.
	''' </summary>
	Public P_hscCandidato As Short
	Public P_hscPesFisJur As Short
	Public P_hscPesFisCadastro As Short
	Public P_hscTipoPessoa As String = ""
	Public P_hscCodAgrupMatr As String = ""
	Public P_hscData As String
	''' <summary>
	''' The generic CmpInt, CmpLng, CodStr, CmpStr and VlrDbl slots are typed only by size. The code
	''' that fills them decides what each one carries.
	''' </summary>
	Public P_hscCmpInt1 As Short
	Public P_hscCmpLng1 As Integer
	Public P_hscCmpLng2 As Integer
	Public P_hscCodStr1 As String = ""
	Public P_hscCmpStr1 As String = ""
	Public P_hscVlrDbl1 As Double
	
	Public P_hslCodPessoa As Integer
	Public P_hslMatricula As Integer
	Public P_hslNroFilial As Short
	Public P_hslCodAgrupMatr As String = ""
	Public P_hslTabAtiva As Short
	Public P_hslData As String
	''' <summary>
	''' This field uses a lowercase p_ prefix. VB names are case-insensitive, so P_hslMotivo refers
	''' to this same field.
	''' </summary>
	Public p_hslMotivo As String = ""
	
	Public P_hafCodPessoa As Integer
	Public P_hafFilial As Short
	Public P_hafMatricula As Integer
	Public P_hafNomePessoa As String = ""
	Public P_hafCodAgrupMatr As String = ""
	''' <summary>
	''' P_hafData and P_hafData1 have no initializer and start as Nothing, as do the other date
	''' strings in this group that are not set to "".
	''' </summary>
	Public P_hafData As String
	Public P_hafData1 As String
	Public P_hafDenominacao As String = ""
	Public P_hafCodCID As String = ""
	Public P_hafNomeMedico As String = ""
	Public P_hafNroCRM As String = ""
	Public P_hafDataFimEstabil As String
	Public P_hafDataParto As String
	Public P_hafDataEntregaAtestado As String
	''' <summary>
	''' Hours and minutes are kept as separate Short fields. Nothing here carries minutes above 59
	''' into the hour field.
	''' </summary>
	Public P_hafHorasAfastamento As Short
	Public P_hafMinutosAfastamento As Short
	Public P_hafNomeClinica As String = ""
	Public P_hafCodEncam As String = ""
	Public P_hafDenomEncam As String = ""
	Public P_hafCodStr1 As String = ""
	Public P_hafCmpStr1 As String = ""
	Public P_hafCmpStr2 As String = ""
	Public P_hafCmpInt1 As Short
	Public P_hafCmpLng1 As Integer
	Public P_hafCmpLng2 As Integer
	Public P_hafRAIS As String = ""
	Public P_hafREMAG As String = ""
	Public P_hafRetRAIS As String = ""
	Public P_hafRetREMAG As String = ""
	Public P_hafMotivoAfast As String = ""
	Public P_hafDenomMotAfast As String = ""
	Public P_hafUsrPrivInd As String = ""
	Public P_hafESTpAcidenteTransito As Short
	Public P_hafESCessaoInfoOnus As Short
	''' <summary>
	''' CNPJ values are stored as text, so leading zeros and punctuation are kept as written.
	''' </summary>
	Public P_hafESCessaoCNPJCessionario As String = ""
	Public P_hafESMSindInfoOnus As Short
	Public P_hafESMSindCNPJSindicato As String = ""
	Public P_hafESDtAltMotivo As String
	Public P_hafESCodMotivoAnterior As String = ""
	Public P_hafESIndEfeitoRetroativo As Short
	Public P_hafNroProcesso As String = ""
	Public P_hafOrigemAlt As Short
	Public P_hafESIntegraESocial As Short
	Public P_hafESMECnpjMandElet As String = ""
	Public P_hafESDescrSitExerc As String = ""
	Public P_hafESIndAfastMesmoMtv As Short
	Public P_hafIndAlteracao As Short
	Public P_hafNroDocumento As String = ""
	Public P_hafTipoDocumento As String = ""
	Public P_hafTipoMovimento As String = ""
	Public P_hafDataDocumento As String = ""
	Public P_hafDataRetroativaDocumento As String = ""
	Public P_hafObservacaoDocumento As String = ""
	Public P_hafESCessaoRespRemun As Short
	Public P_hafESMEIndRemunCargo As Short
	Public P_hafESIndCessao As Short
	Public P_hafNroProtocolo As String = ""
	Public P_hafCidPendInd As Short
	''' <summary>
	''' P_hafCidPendData starts as Nothing, while P_hafCidPendInd beside it starts at 0.
	''' </summary>
	Public P_hafCidPendData As String
	
	'Afastamento Parcial
	Public P_ModoOperacao As Short
	Public P_CodRetorno As Short
	Public P_hfaCodPessoa As Integer
	Public P_hfaNroFilial As Short
	Public P_hfaMatricula As Integer
	Public P_hfaNomePessoa As String = ""
	Public P_hfaCodAgrupMatr As String = ""
	Public P_hfaData As String
	Public P_hfaData1 As String
	Public P_hfaCmpInt1 As Short
	Public P_hfaCmpLng1 As Integer
	Public P_hfaCmpLng2 As Integer
	Public P_hfaCmpStr2 As String = ""
	Public P_hfaUsrPrivInd As String = ""
	Public P_hfaDiasDireito As Short
	Public P_hfaFaltas As Short
	Public P_hfaDiasPerdidos As Short
	Public P_hfaNroPeriodoGozo As Short
	Public P_hfaInicUsofruicao As String
	Public P_hfaFimUsofruicao As String
	Public P_hfaDataRetorno As String
	Public P_hfaAbonoPecuniario As Short
	Public P_hfaAdto13Salario As Short
	Public P_hfaDataPagamento As String
	Public P_hfaDiasGozados As Short
	''' <summary>
	''' The day balances are Single, unlike the Short day counts above, so a half day such as 2.5
	''' can be stored.
	''' </summary>
	Public P_hfaDiasSaldo As Single
	Public P_hfaDiasAntec As Single
	
	'Licenças
	Public P_hlaCodPessoa As Integer
	Public P_hlaNroFilial As Short
	Public P_hlaMatricula As Integer
	Public P_hlaNomePessoa As String = ""
	Public P_hlaCodAgrupMatr As String = ""
	Public P_hlaData As String
	Public P_hlaData1 As String
	Public P_hlaInicUsofruicao As String
	Public P_hlaFimUsofruicao As String
	Public P_hlaAbonoPecuniario As Short
	Public P_hlaUsrPrivInd As String = ""
	''' <summary>
	''' An Object field, starting as Nothing. A value placed here is converted only when it is read
	''' under Option Strict Off.
	''' </summary>
	Public P_hlaCompetPagamento As Object
	Public P_hlaTipoLicenca As Short
	Public P_hlaStatus As Short
	Public P_hlaSituacao As Short
	Public P_hlaNroDias As Short
	Public P_hlaObservacao As String = ""
	Public P_hlaNroSeq As Short
	Public P_hlaAlteracaoManual As Short
	''' <summary>
	''' P_hlaDataPagamento is Object while P_hfaDataPagamento above is String. Copying between them
	''' relies on run-time conversion under Option Strict Off.
	''' </summary>
	Public P_hlaDataPagamento As Object

	
	'Gratificações Funçao
	Public P_gtfCodTabGtf As String = ""
	Public P_gtfDenominacao As String = ""
	Public P_gtfCodGratif As String = ""
	Public P_gtfDenomGratif As String = ""
	Public P_gtfDtCompetencia As Object
	''' <summary>
	''' Money values are Double. With binary rounding, 0.1 plus 0.2 is not exactly 0.3, so equality
	''' tests on these values can fail for amounts that look equal.
	''' </summary>
	Public P_gtfValor As Double
	
	Public P_HistSal_NroDocumento As String = ""
	Public P_HistSal_TipoDocumento As String = ""
	Public P_HistSal_DataDocumento As String = ""
	Public P_HistSal_ObservacaoDocumento As String = ""
	
	'Gratificações Portarias
	Public P_gpsCodPessoa As Integer
	Public P_gpsCodTabGtf As String = ""
	Public P_gpsCodGratif As String = ""
	Public P_gpsDtCompetencia As Object
	Public P_gpsValor As Double
	''' <summary>
	''' P_gpsCodRub is Short, as P_horCodRubrica is.
	''' </summary>
	Public P_gpsCodRub As Short
	
	
	'Gratificações Historicas
	Public P_ghsDataAlter As Object
	''' <summary>
	''' Both competence and alteration dates in this group are Object and start as Nothing.
	''' </summary>
	Public P_ghsDtCompetencia As Object
	Public P_ghsCodTabGtf As String = ""
	Public P_ghsCodGratif As String = ""
	Public P_ghsDenom As String = ""
	Public P_ghsValor As Double
	Public P_ghsCodMotAlt As String = ""
	Public P_ghsMotivoAlter As String = ""
	Public P_ghsMatric As Integer
	Public P_ghsNroReg As Integer
	Public P_ghsFilial As Short
	Public P_ghsEmpresa As String = ""
	
	
	'Cargo
	Public P_crgCodCargo As Short
	Public P_crgDenominacao As String = ""
	Public P_crgIdEnqTab As Short
	Public P_crgCodTabSal As String = ""
	Public P_crgDtVigTbSal As Object
	Public P_crgNomeTbSal As String = ""
	Public P_crgCodClasse As Short
	
	Public P_tscModoCall As Short
	Public P_tscVigTab As Object
	Public P_tscCodTab As String = ""
	Public P_tscClasse As Short
	
	Public P_dsiModoAbre As Short
	''' <summary>
	''' P_dsiAlterou starts False, and nothing in this module sets it.
	''' </summary>
	Public P_dsiAlterou As Boolean
	''' <summary>
	''' P_dsiCodPessoa is a String while the other CodPessoa fields are Integer. Moving a value
	''' between them goes through an implicit conversion, which raises InvalidCastException for
	''' non-numeric text.
	''' </summary>
	Public P_dsiCodPessoa As String = ""
	Public P_dsiDtInicioMandato As String = ""
	Public P_dsiCodSindicato As String = ""
	
	
	Public P_hcgCodPessoa As Integer
	Public P_hcgCodAgrupMatr As String = ""
	Public P_hcgDataCodigo As Object
	Public P_hcgNroFilial As Short
	Public P_hcgNroMatricula As Integer
	'Controle de alteração mudanças
	Public P_colOperacao As Short
	
	Public P_colNroMatric As Integer
	Public P_colNroFilial As Short
	Public P_colCodPessoa As Integer
	Public P_colCandidato As Short
	Public P_colPesFisJur As Short
	Public P_colPesFisCadastro As Short
	Public P_colNomePessoa As String = ""
	Public P_colTipoPessoa As String = ""
	Public P_colCodAgrupMatr As String = ""
	Public P_colPrivCmpSal As String = ""
	Public P_colTpCurr As Short
	Public P_colNroSeql As Short
	Public P_colOpcCurr As Short
	Public P_colValorInt As Integer
	Public P_colValorDbl As Double
	Public P_colTipoCampo As Short
	Public P_colTamCampo As Short
	Public P_colDecimais As Short
	Public P_colString As String = ""
	''' <summary>
	''' The P_gfp document fields sit inside the P_col group but carry their own prefix.
	''' </summary>
	Public P_gfpNroDocumento As String = ""
	Public P_gfpTipoDocumento As String = ""
	Public P_gfpDataDocumento As String = ""
	Public P_gfpDataRetroatDocumento As String = ""
	Public P_gfpObservacaoDocumento As String = ""
	Public P_colTpPesExt As String = ""
	Public P_colNomeParam As String = ""
	Public P_colNroDocumentoAltHor As String = ""
	Public P_colTipoDocumentoAltHor As String = ""
	Public P_colDataDocumentoAltHor As String = ""
	Public P_colObservacaoDocumentoAltHor As String = ""
	
	Public P_colData As Object
	Public P_colControle As Short
	Public P_ColIncl As Boolean 'Incluir colaborador
	''' <summary>
	''' Each P_colRegAlt* Short is paired with a P_colDtAlt* Object, and for GFIP, hours and union
	''' also with a P_iTelaHst*Carregada Short.
	''' </summary>
	Public P_colRegAltLot As Short
	Public P_colDtAltLot As Object
	Public P_colRegAltGfip As Short
	Public P_colDtAltGfip As Object
	Public P_iTelaHstGfipCarregada As Short
	Public P_colRegAltHor As Short
	Public P_colDtAltHor As Object
	Public P_iTelaHstHorCarregada As Short
	Public P_colRegAltSind As Short
	Public P_colDtAltSind As Object
	Public P_iTelaHstSindCarregada As Short
	
	Public P_colTabSalar As String = ""
	Public P_colcodCnpjCei As String = ""
	Public P_colObservacao As String = ""
	'Lotação
	Public P_hltCodPessoa As Integer
	Public P_hltDataEntrada As Object
	Public P_hltNroFilial As Short
	Public P_hltNroMatrExterno As Integer
	Public P_hltNroRegistro As Integer
	Public P_hltCodAgrupMatr As String = ""
	Public P_hltCodLotac As String = ""
	Public P_hltCodLotacEd As String = ""
	Public P_hltDenominacao As String = ""
	Public P_hltCodEmpresa As String = ""
	Public P_hltFormat As String = ""
	Public P_hltNroDocumento As String = ""
	Public P_hltTipoDocumento As String = ""
	Public P_hltDataDocumento As String = ""
	Public P_hltObservacaoDocumento As String = ""
	''' <summary>
	''' This pair uses the prefix P_lht, not P_hlt like the fields above, so references must use
	''' this exact spelling.
	''' </summary>
	Public P_lhtEndCobranca As String = ""
	Public P_lhtEndCobranca1 As String = ""

	Public P_admCodPessoa As Integer
	Public P_admPesFisJur As Short
	Public P_admPesFisCadastro As Short
	Public P_admNroFilial As Short
	Public P_admTipoPessoa As String = ""
	Public P_admTpPesExt As String = ""
	Public P_admNomePessoa As String = ""
	Public P_admCodAgrupMatr As String = ""

	Public P_movCodPessoa As Integer
	Public P_movNroFilial As Short
	Public P_movMatricula As Integer
	Public P_movPesFisJur As Short
	Public P_movPesFisCadastro As Short
	Public P_movNomePessoa As String = ""
	Public P_movCodAgrupMatr As String = ""
	Public P_movTipoPessoa As String = ""
	Public P_movCodLotacao As String = ""

	Public P_alpPesFisJur As Short
	Public P_alpPesFisCadastro As Short
	Public P_alpNomePessoa As String = ""
	Public P_alpTipoPessoa As String = ""
	Public P_alpCodAgrupMatr As String = ""
	Public P_alpCodTipoPessoa As String = ""

	Public P_alpnPesFisJur As Short
	Public P_alpnPesFisCadastro As Short
	Public P_alpnTipoPessoa As String = ""
	Public P_alpnCodAgrupMatr As String = ""
	Public P_alpnCodTipoPessoa As String = ""

	'gfip
	Public P_hdcNroFilial As Short
	Public P_hdcNroMatricula As Integer
	Public P_hdcCodAgrupMatr As String = ""
	Public P_hdcModeloRelat As Short
	Public P_hdcData As String = ""
	Public P_hdcTipo As String = ""
	'Escalas de Patronato
	Public P_ecuNroSeql As Short
	Public P_ecuRedefine As Short
	Public P_ecuNomeParam As String = ""
	Public P_ecuUsrPriv As String = ""
	Public P_ecuTpCmpAnt As Short
	Public P_ecuTpCmpAtual As Short
	''' <summary>
	''' RH_RetornoOK starts False, and neither routine in this module sets it.
	''' </summary>
	Public RH_RetornoOK As Boolean
	
	'Outros Situacionais
	Public P_ohsCodPessoa As Integer
	Public P_ohsNroFilial As Short
	Public P_ohsNroMatricula As Integer
	Public P_ohsCodAgrupMatr As String = ""
	Public P_ohsDataCodigo As Object
	Public P_ohsTpVisto As Short
	Public A_iTipoResumo As Short
	Public A_sTitResumo As String = ""
	
	Public P_dtaCodPessoa As Integer
	Public P_dtaNomePessoa As String = ""
	Public P_dtaCodAgrupMatr As String = ""
	Public P_dtaNroFilial As Short
	Public P_dtaMatricula As Integer
	Public P_dtaPesFisJur As Short
	Public P_dtaPesFisCadastro As Short
	Public P_dtaTipoPessoa As String = ""
	'baixada
	Public P_bxdCodPessoa As Integer
	Public P_bxdMatricula As Integer
	Public P_bxdNroFilial As Short
	Public P_bxdCodAgrupMatr As String = ""
	'alojamento
	Public P_CodAlojamento As String = ""
	Public P_NomeAlojamento As String = ""

	Public P_sListaCodPessoa As String = ""
	''' <summary>
	''' Like oOpcMgr, this instance is created with the module and shared by every caller. It has no
	''' getter that would rebuild it after it is set to Nothing.
	''' </summary>
	Public oADOAgentes As New o77ADOAgentes
	''' <summary>
	''' sUsaMegaADO, sFilMega and sOwner start as "", so a test against "" is True until something
	''' assigns them.
	''' </summary>
	Public sUsaMegaADO As String = ""
	'Existe para ajudar na conversao para producao
	'com base de trabalho com filial default diferente
	'de zero
	Public sFilMega As String = ""
	Public sOwner As String = ""
	
	' Venda de Ponto Móvel
	Public oPontoMovel As New o77PontoMovel
	Public lCodPessoa As Integer
	Public PtoMovel As TD_PontoMovel
	Public sUsaPontoMovel As String = ""
	'gestao de escala
	Public P_hcsCodPessoa As Integer
	Public P_hcsMatricula As Integer
	Public P_hcsNroFilial As Short
	Public P_hcsNroMatrExterno As Integer
	Public P_hcsCodAgrupMatr As String = ""
	
	Public gTipoAmbAtualeSocial As Short
	Public P_hdjNroFilial As Short
	Public P_hdjNroMatricula As Integer
	Public P_hdjCodAgrupMatr As String = ""
	Public P_hdjDataIniPA As String = ""
	Public P_hdjNroPeriodo As String = ""

    ''' <summary>
    ''' Reads the admission options into the shared A_Opcoes and copies the approval setting to
    ''' CR77Lib.oModObj. Any code that reads A_Opcoes before this runs sees only default member
    ''' values.
    ''' </summary>
    Public Sub A_sCarregaOpcoes()
        ' Each failing call or conversion is skipped on its own and the next statement runs. For
        ' example, a CShort that raises leaves A_Opcoes.AprovAdmissao at whatever value it held
        ' before, and that value is still copied on to CR_AprovAdmissao.
        On Error Resume Next
        Dim sDado As String = ""

        ' oOpcMgr is the shared module instance, so this read goes through the manager created
        ' when the module was initialized.
        With oOpcMgr
            sDado = .CR_GetValorOpcao(CRCustom80.crEnumOpcoes.crOPCAO_CR77_APROVADM)
        End With

        ' Only the exact text "0" takes this branch. Any other text goes through CShort: "3" gives
        ' 3, while "" or "x" raises and the assignment is skipped.
        If sDado = "0" Then
            A_Opcoes.AprovAdmissao = 0
        Else
            ' With On Error Resume Next active, "40000" also fails here, because it is outside the
            ' Short range that CShort returns, and the field keeps its prior value.
            A_Opcoes.AprovAdmissao = CShort(sDado)
        End If

        ' The value is pushed to the shared CR77Lib object after the conversion above, so a
        ' skipped conversion propagates the prior value.
        CR77Lib.oModObj.CR_AprovAdmissao = A_Opcoes.AprovAdmissao

        ' The result is compared after Trim. Only "1" turns the option on.
        Call CR77Lib.oFAD.CR_fGetOpcaoModulo(CRCustom80.crEnumModulos.crMODULO_ADMISSAO, CRCustom80.crOpcoesadmissao.crOPCAO_ADM_LOTEINFO, sDado)
        ' Only this option is trimmed. " 1 " counts as 1, and any other text, including empty,
        ' gives 0.
        If Trim(sDado) = "1" Then
            A_Opcoes.LoteInformacoes = 1
        Else
            A_Opcoes.LoteInformacoes = 0
        End If

        '23/06/2011 - Novas opções do modulo FAD. 
        sDado = ""
        ' The result comes back in sDado, which is why sDado is cleared on the line above: if the
        ' call leaves sDado untouched, the empty text selects the default.
        Call CR77Lib.oFAD.CR_fGetOpcaoModulo(CRCustom80.crEnumModulos.crMODULO_ADMISSAO, CRCustom80.crOpcoesadmissao.crOPCAO_ADM_ENTRADA, sDado)
        ' The test does not trim, so a text of spaces is not empty here. It goes to Val, which
        ' returns 0 for it.
        If sDado = "" Then
            ' The default of 10 applies only to empty text. An explicit "0" stored for the option
            ' gives 0, not 10.
            A_Opcoes.DiasMensVctoContr = 10
        Else
            ' Val reads leading digits and ignores the rest: "15" gives 15, "15x" gives 15, "x"
            ' gives 0.
            A_Opcoes.DiasMensVctoContr = Val(sDado)
        End If

        sDado = ""
        ' ROTINA_DOCVINC defaults to 0, so for this option empty text and "0" end the same.
        Call CR77Lib.oFAD.CR_fGetOpcaoModulo(CRCustom80.crEnumModulos.crMODULO_ADMISSAO, CRCustom80.crOpcoesadmissao.crOPCAO_ADM_ROTINA_DOCVINC, sDado)
        If sDado = "" Then
            A_Opcoes.RotVincDocColab = 0
        Else
            ' Val also reads a decimal point: "1.5" yields 1.5, which is then converted to the
            ' field's type on assignment.
            A_Opcoes.RotVincDocColab = Val(sDado)
        End If

        ' Unlike the two reads above, sDado is not cleared first, so it enters this call holding
        ' the text read for ROTINA_DOCVINC.
        Call CR77Lib.oFAD.CR_fGetOpcaoModulo(CRCustom80.crEnumModulos.crMODULO_ADMISSAO, CRCustom80.crOpcoesadmissao.crOPCAO_ADM_EDITDATAADM, sDado)
        If sDado = "" Then
            A_Opcoes.EditDataAdm = 0
        Else
            A_Opcoes.EditDataAdm = Val(sDado)
        End If

        ' As with the call above, sDado enters holding the EDITDATAADM text rather than "".
        Call CR77Lib.oFAD.CR_fGetOpcaoModulo(CRCustom80.crEnumModulos.crMODULO_ADMISSAO, CRCustom80.crOpcoesadmissao.crOPCAO_ADM_DIASRETORNO, sDado)
        If sDado = "" Then
            A_Opcoes.DiasMensRetornoAfast = 0
        Else
            A_Opcoes.DiasMensRetornoAfast = Val(sDado)
        End If
    End Sub

    ''' <summary>
    ''' Sets the menu and toolbar items on CR77LibView.FMDI from the current user's resource
    ''' privileges, and stores selected privileges in A_Priv and the I_ fields. Apart from the COLAB
    ''' menu and button, which APROVADM or I_fAprovAdm can turn on, it only disables items, so a
    ''' second call does not re-enable what an earlier call turned off.
    ''' </summary>
    Public Function A_fVerificaAcesso() As Boolean
        ' Rec1 and Rec2 are parent gates: 0 means the parent allowed access and 1 means it was
        ' denied. As Short locals, both start at 0.
        Dim Rec1 As Short
        Dim Rec2 As Short
        ' A new search object is created on each call. The With block below sets its module, user
        ' and custom ID before the first search.
        Dim oSis As New CRSegMgr80.RecursoSistema
        Dim Ind As Short
        ' Becomes 1 once the FICHACTPS entry is reached in the main loop, and is read once after
        ' it.
        Dim iFlPonto As Short = 0
        ' RecHist keeps the HISTORICO result after Rec2 is reused by the Baixada group.
        Dim RecHist As Short
        ' The handler turns every error into a resume at the next statement. There is no path that
        ' reports a failure to the caller.
        On Error GoTo L261

        ' These defaults are set before any exit, so the level 0 and Retorno = 2 paths return with
        ' full flags. The checks below can only lower them, except where a Case sets True again.
        A_fVerificaAcesso = True
        I_fCampoSalario = True
        I_fAprovResc = True
        I_fConsultaCadBasico = True

        ' This starts False. Only the level 0 path and an allowed APROVADM set it True.
        I_fAprovAdm = False

        ' A level 0 user skips every check. No menu or toolbar item is touched, and the A_Priv
        ' fields are not filled. I_fAprovAdm, I_fCampoSalario, I_fAprovResc and
        ' I_fConsultaCadBasico all end up True.
        If HSIS.UsrNivel = 0 Then
            I_fAprovAdm = True
            GoTo L260
        End If

        ' 65 slots, 0 to 64, without Preserve. Only 0 to 63 are filled and checked, and slot 64
        ' stays empty.
        ReDim A_Rec(64)
        ' Every resource starts with the user's level privilege. Only resources returned by
        ' BuscaRecurso below get an individual privilege.
        For Ind = 0 To 63 'nao incluir Historico/Historico Geral
            A_Rec(Ind).Privilegio = HSIS.UsrPrivilegioNivel
            ' DoEvents lets the window process pending messages while the array is being filled.
            ' Any handler that runs then sees A_Rec only partly set.
            VBLibrary.VB6Methods.DoEvents6()
        Next Ind
        VBLibrary.VB6Methods.DoEvents6()

        'Recursos de Cadastro de Pessoal
        A_Rec(0).CodRecurso = "CADASTRO"
        ' These codes must match the Case labels in both loops below. A code spelled differently
        ' here keeps the level privilege and is never handled.
        A_Rec(1).CodRecurso = "COLAB"
        ' Each index here is hard-coded again in both Select Case lists below. Adding a resource
        ' therefore means growing the ReDim and both 0 To 63 loop bounds as well as both Case
        ' lists.
        A_Rec(2).CodRecurso = "CMPSAL"
        A_Rec(3).CodRecurso = "EXTCAD"
        A_Rec(4).CodRecurso = "GRPHOR"
        A_Rec(5).CodRecurso = "HORARIO"
        A_Rec(6).CodRecurso = "TPDEPEND"
        A_Rec(7).CodRecurso = "TPMOVIM"
        A_Rec(8).CodRecurso = "TPAFAST"
        A_Rec(9).CodRecurso = "TPPESSOA"
        A_Rec(10).CodRecurso = "TPOCDISC"
        A_Rec(11).CodRecurso = "DIRSINDIC"
        A_Rec(12).CodRecurso = "MOTPUNIC"

        ' Entries 13 to 24 form the REGLEGAL group. HISTORICO at 16 opens a nested group whose
        ' children 17 to 22 are gated by Rec2 instead of Rec1.
        A_Rec(13).CodRecurso = "REGLEGAL"
        A_Rec(14).CodRecurso = "RLAFAST"
        A_Rec(15).CodRecurso = "RLMOVIM"
        A_Rec(16).CodRecurso = "HISTORICO"
        A_Rec(17).CodRecurso = "HMOVIM"
        A_Rec(18).CodRecurso = "HSALARIAL"
        A_Rec(19).CodRecurso = "HFERIAS"
        A_Rec(20).CodRecurso = "HLOTAC"
        A_Rec(21).CodRecurso = "HGFIP"
        A_Rec(22).CodRecurso = "HDISCIP"

        A_Rec(23).CodRecurso = "RELFCHREG"
        A_Rec(24).CodRecurso = "GERFOTO"
        A_Rec(25).CodRecurso = "MANUT"
        A_Rec(26).CodRecurso = "MTPPESS"
        A_Rec(27).CodRecurso = "MVINCPROJ"
        A_Rec(28).CodRecurso = "MRJCMPUSU"
        A_Rec(29).CodRecurso = "MDATADM"
        A_Rec(30).CodRecurso = "MCMPUSU"

        ' RELAT at 31 opens the report group. Its Rec1 result also gates later report entries such
        ' as RELMOVPES (45), CONSVINC (46), EXPCOLAB, EXPDEPEND, FICHACTPS and RELSALMAT (59),
        ' since no later parent resets Rec1.
        A_Rec(31).CodRecurso = "RELAT"
        A_Rec(32).CodRecurso = "RELANIV"
        A_Rec(33).CodRecurso = "RELEMISDOC"
        A_Rec(34).CodRecurso = "RELCOLAB"
        A_Rec(35).CodRecurso = "RELENDER"
        A_Rec(36).CodRecurso = "RELETQCP"
        A_Rec(37).CodRecurso = "RELVCTCT"
        A_Rec(38).CodRecurso = "RELSALCON"
        A_Rec(39).CodRecurso = "RELPESTAT"
        A_Rec(40).CodRecurso = "GRAFAFAST"
        A_Rec(41).CodRecurso = "GRAFMOVIM"
        A_Rec(42).CodRecurso = "GRAFABSENT"
        A_Rec(43).CodRecurso = "RELESP"
        A_Rec(44).CodRecurso = "APROVADM"
        A_Rec(45).CodRecurso = "RELMOVPES"
        A_Rec(46).CodRecurso = "CONSVINC"
        A_Rec(47).CodRecurso = "EXPCOLAB"
        A_Rec(48).CodRecurso = "EXPDEPEND"
        A_Rec(49).CodRecurso = "OPCOES"
        A_Rec(50).CodRecurso = "FICHACTPS"
        A_Rec(51).CodRecurso = "ALOJAMENTO"
        'Controle de Baixadas
        A_Rec(52).CodRecurso = "CTRLBAIXA"
        A_Rec(53).CodRecurso = "BXDBAIXADA"
        A_Rec(54).CodRecurso = "BXDHIST"
        A_Rec(55).CodRecurso = "BXDMUNIC"
        A_Rec(56).CodRecurso = "BXDIMPORT"
        A_Rec(57).CodRecurso = "BXDRELAT"
        'Liberação Resc/Vários
        A_Rec(58).CodRecurso = "ABARESC"
        A_Rec(59).CodRecurso = "RELSALMAT"

        ' Indices 60 to 63 are history resources placed after the Baixada group. They are gated by
        ' RecHist, not Rec2.
        A_Rec(60).CodRecurso = "HLICPREMIO"
        A_Rec(61).CodRecurso = "HCTSIND"
        A_Rec(62).CodRecurso = "HCTRAINT"
        A_Rec(63).CodRecurso = "HMLTAMBTR"

        With oSis
            ' The search keys come from HSIS, so the result reflects whichever user, module and
            ' custom ID HSIS holds at call time.
            .NroModulo = HSIS.NroModulo
            .CodUsuario = HSIS.UsrNome
            .CustomID = HSIS.CustomID
            'Verificações de acesso ao sistema
            .BuscaRecurso(CRSegMgr80.crEnumModoBusca.crCarregaItem) 'Procura com like 
            ' Retorno = 2 returns False, as a runtime error does (L261). The I_ flags set just above stay
            ' True and no menu is changed.
            If .Retorno = 2 Then
                A_fVerificaAcesso = False
                GoTo L260
            End If

            ' Retorno = 0 means an item was loaded. Any other value ends the loop. An ItemID that
            ' matches no Case is ignored, and a repeated ItemID leaves the last privilege read.
            Do While .Retorno = 0
                ' The index used in each Case must be the index whose CodRecurso carries the same
                ' text. Otherwise the privilege lands on another resource.
                Select Case .ItemID
                    Case "CADASTRO"
                        ' This overwrites the level privilege set in the first loop. Resources
                        ' that the search never returns keep the level privilege.
                        A_Rec(0).Privilegio = .PrivilegioIndividual
                    Case "COLAB"
                        A_Rec(1).Privilegio = .PrivilegioIndividual
                    Case "CMPSAL"
                        A_Rec(2).Privilegio = .PrivilegioIndividual
                    Case "EXTCAD"
                        A_Rec(3).Privilegio = .PrivilegioIndividual
                    Case "GRPHOR"
                        A_Rec(4).Privilegio = .PrivilegioIndividual
                    Case "HORARIO"
                        A_Rec(5).Privilegio = .PrivilegioIndividual
                    Case "TPDEPEND"
                        A_Rec(6).Privilegio = .PrivilegioIndividual
                    Case "TPMOVIM"
                        A_Rec(7).Privilegio = .PrivilegioIndividual
                    Case "TPAFAST"
                        A_Rec(8).Privilegio = .PrivilegioIndividual
                    Case "TPPESSOA"
                        A_Rec(9).Privilegio = .PrivilegioIndividual
                    Case "TPOCDISC"
                        A_Rec(10).Privilegio = .PrivilegioIndividual
                    Case "DIRSINDIC"
                        A_Rec(11).Privilegio = .PrivilegioIndividual
                    Case "MOTPUNIC"
                        A_Rec(12).Privilegio = .PrivilegioIndividual

                    Case "REGLEGAL"
                        A_Rec(13).Privilegio = .PrivilegioIndividual
                    Case "RLAFAST"
                        A_Rec(14).Privilegio = .PrivilegioIndividual
                    Case "RLMOVIM"
                        A_Rec(15).Privilegio = .PrivilegioIndividual
                    Case "HISTORICO"
                        A_Rec(16).Privilegio = .PrivilegioIndividual
                    Case "HMOVIM"
                        A_Rec(17).Privilegio = .PrivilegioIndividual
                    Case "HSALARIAL"
                        A_Rec(18).Privilegio = .PrivilegioIndividual
                    Case "HFERIAS"
                        A_Rec(19).Privilegio = .PrivilegioIndividual
                    Case "HLOTAC"
                        A_Rec(20).Privilegio = .PrivilegioIndividual
                    Case "HGFIP"
                        A_Rec(21).Privilegio = .PrivilegioIndividual
                    Case "HDISCIP"
                        A_Rec(22).Privilegio = .PrivilegioIndividual
                    Case "RELFCHREG"
                        A_Rec(23).Privilegio = .PrivilegioIndividual
                    Case "GERFOTO"
                        A_Rec(24).Privilegio = .PrivilegioIndividual
                    Case "MANUT"
                        A_Rec(25).Privilegio = .PrivilegioIndividual
                    Case "MTPPESS"
                        A_Rec(26).Privilegio = .PrivilegioIndividual
                    Case "MVINCPROJ"
                        A_Rec(27).Privilegio = .PrivilegioIndividual
                    Case "MRJCMPUSU"
                        A_Rec(28).Privilegio = .PrivilegioIndividual
                    Case "MDATADM"
                        A_Rec(29).Privilegio = .PrivilegioIndividual
                    Case "MCMPUSU"
                        A_Rec(30).Privilegio = .PrivilegioIndividual

                    Case "RELAT"
                        A_Rec(31).Privilegio = .PrivilegioIndividual
                    Case "RELANIV"
                        A_Rec(32).Privilegio = .PrivilegioIndividual
                    Case "RELEMISDOC"
                        A_Rec(33).Privilegio = .PrivilegioIndividual
                    Case "RELCOLAB"
                        A_Rec(34).Privilegio = .PrivilegioIndividual
                    Case "RELENDER"
                        A_Rec(35).Privilegio = .PrivilegioIndividual
                    Case "RELETQCP"
                        A_Rec(36).Privilegio = .PrivilegioIndividual
                    Case "RELVCTCT"
                        A_Rec(37).Privilegio = .PrivilegioIndividual
                    Case "RELSALCON"
                        A_Rec(38).Privilegio = .PrivilegioIndividual
                    Case "RELPESTAT"
                        A_Rec(39).Privilegio = .PrivilegioIndividual
                    Case "GRAFAFAST"
                        A_Rec(40).Privilegio = .PrivilegioIndividual
                    Case "GRAFMOVIM"
                        A_Rec(41).Privilegio = .PrivilegioIndividual
                    Case "GRAFABSENT"
                        A_Rec(42).Privilegio = .PrivilegioIndividual
                    Case "RELESP"
                        A_Rec(43).Privilegio = .PrivilegioIndividual
                    Case "APROVADM"
                        A_Rec(44).Privilegio = .PrivilegioIndividual
                    Case "RELMOVPES"
                        A_Rec(45).Privilegio = .PrivilegioIndividual
                    Case "CONSVINC"
                        A_Rec(46).Privilegio = .PrivilegioIndividual
                    Case "EXPCOLAB"
                        A_Rec(47).Privilegio = .PrivilegioIndividual
                    Case "EXPDEPEND"
                        A_Rec(48).Privilegio = .PrivilegioIndividual
                    Case "OPCOES"
                        A_Rec(49).Privilegio = .PrivilegioIndividual
                    Case "FICHACTPS"
                        A_Rec(50).Privilegio = .PrivilegioIndividual
                    Case "ALOJAMENTO"
                        A_Rec(51).Privilegio = .PrivilegioIndividual

                    Case "CTRLBAIXA"
                        A_Rec(52).Privilegio = .PrivilegioIndividual
                    Case "BXDBAIXADA"
                        A_Rec(53).Privilegio = .PrivilegioIndividual
                    Case "BXDHIST"
                        A_Rec(54).Privilegio = .PrivilegioIndividual
                    Case "BXDMUNIC"
                        A_Rec(55).Privilegio = .PrivilegioIndividual

                    Case "BXDIMPORT"
                        A_Rec(56).Privilegio = .PrivilegioIndividual
                    Case "BXDRELAT"
                        A_Rec(57).Privilegio = .PrivilegioIndividual
                    Case "ABARESC"
                        A_Rec(58).Privilegio = .PrivilegioIndividual

                    Case "RELSALMAT"
                        A_Rec(59).Privilegio = .PrivilegioIndividual
                    Case "HLICPREMIO"
                        A_Rec(60).Privilegio = .PrivilegioIndividual
                    Case "HCTSIND"
                        A_Rec(61).Privilegio = .PrivilegioIndividual
                    Case "HCTRAINT"
                        A_Rec(62).Privilegio = .PrivilegioIndividual
                    Case "HMLTAMBTR"
                        A_Rec(63).Privilegio = .PrivilegioIndividual

                End Select

                ' Advances to the next item. Retorno after this call decides whether the loop
                ' continues.
                .BuscaProximo(CRSegMgr80.crEnumModoBusca.crCarregaItem)

                VBLibrary.VB6Methods.DoEvents6()

            Loop
        End With

        'Cadastros gerais
        Rec1 = 0
        ' The second pass walks A_Rec in index order and applies each privilege to menus and
        ' toolbar, gated by Rec1, Rec2 and RecHist as left by earlier entries.
        For Ind = 0 To 63 'não incluirrecursos com origem Histórico geral
            ' Order matters here. Rec1 is reset by each group parent: CADASTRO (0), REGLEGAL (13),
            ' MANUT (25) and RELAT (31). Rec2 is reset by HISTORICO (16) and CTRLBAIXA (52). Most
            ' children read the flag as the most recent parent left it, so moving an entry in A_Rec
            ' changes which parent gates it.
            Select Case A_Rec(Ind).CodRecurso
                Case "CADASTRO"
                    ' Example: a CADASTRO privilege that fails the crACESSO_NEGADO test sets Rec1
                    ' = 1. Entries 2 to 12 then skip their own checks and leave members such as
                    ' A_Priv.CadHorario unassigned, until REGLEGAL at 13 sets Rec1 again.
                    If Not CR77Lib.CR_f76ChecaUsrPriv(A_Rec(Ind).Privilegio, CRSegMgr80.crEnumPrivilegios.crACESSO_NEGADO, 1) Then
                        CR77LibView.FMDI.mnuCadastros.Enabled = False
                        ' These toolbar buttons are disabled by the parent here. The child Cases
                        ' also disable them in their Else branches, so a denied parent turns them
                        ' off through both paths.
                        CType(CR77LibView.FMDI, VBLibrary.VB6Form).Controls6("Toolbar").Buttons("COLAB").Enabled = False
                        CType(CR77LibView.FMDI, VBLibrary.VB6Form).Controls6("Toolbar").Buttons("GRUPOHORARIO").Enabled = False
                        CType(CR77LibView.FMDI, VBLibrary.VB6Form).Controls6("Toolbar").Buttons("HORARIO").Enabled = False
                        CType(CR77LibView.FMDI, VBLibrary.VB6Form).Controls6("Toolbar").Buttons("TPPESSOA").Enabled = False
                        Rec1 = 1
                    Else
                        Rec1 = 0
                    End If
                ' COLAB is at index 1, and APROVADM, which can set I_fAprovAdm, is at index 44. At
                ' this point I_fAprovAdm still holds the False set before the checks.
                Case "COLAB"
                    ' When CADASTRO passed, I_PrivCad gets COLAB's privilege whether or not COLAB
                    ' itself passes. When CADASTRO failed, I_PrivCad is not assigned here.
                    If Rec1 = 0 Then
                        I_PrivCad = A_Rec(Ind).Privilegio
                        If Not CR77Lib.CR_f76ChecaUsrPriv(I_PrivCad, CRSegMgr80.crEnumPrivilegios.crACESSO_NEGADO, 1) Then
                            CR77LibView.FMDI.mnuCadOpc_000.Enabled = False
                            CType(CR77LibView.FMDI, VBLibrary.VB6Form).Controls6("Toolbar").Buttons("COLAB").Enabled = False
                        Else
                            I_fConsultaCadBasico = True
                        End If
                    Else
                        CType(CR77LibView.FMDI, VBLibrary.VB6Form).Controls6("Toolbar").Buttons("COLAB").Enabled = False
                    End If
                    If I_fAprovAdm Then
                        CR77LibView.FMDI.mnuCadOpc_000.Enabled = True
                        CType(CR77LibView.FMDI, VBLibrary.VB6Form).Controls6("Toolbar").Buttons("COLAB").Enabled = True
                    End If

                ' I_fCampoSalario goes False only when CADASTRO was allowed and CMPSAL is denied.
                ' Otherwise it keeps the True it was given before the checks.
                Case "CMPSAL"
                    If Rec1 = 0 Then

                        If Not CR77Lib.CR_f76ChecaUsrPriv(A_Rec(Ind).Privilegio, CRSegMgr80.crEnumPrivilegios.crACESSO_NEGADO, 1) Then
                            I_fCampoSalario = False
                        End If
                    End If
                ' This Case only ever enables. If APROVADM is denied, I_fAprovAdm keeps the False
                ' set before the checks and mnuCadOpc_000 keeps the state COLAB gave it.
                Case "APROVADM"
                    'Esta opção:
                    'Negada: não seleciona Grade do Cadastro quando criado - default Aprovação de Admissao
                    'Liberada: Seleciona Grade do Cadastro quando criado. Quando negado, seleciona Grade de Admissao
                    If CR77Lib.CR_f76ChecaUsrPriv(A_Rec(Ind).Privilegio, CRSegMgr80.crEnumPrivilegios.crACESSO_NEGADO, 1) Then
                        ' This runs whatever Rec1 holds, so an allowed APROVADM turns
                        ' mnuCadOpc_000 and the COLAB button back on even after a denied CADASTRO
                        ' or COLAB disabled them. The parent mnuCadastros stays off in that case.
                        CR77LibView.FMDI.mnuCadOpc_000.Enabled = True
                        CType(CR77LibView.FMDI, VBLibrary.VB6Form).Controls6("Toolbar").Buttons("COLAB").Enabled = True
                        I_fAprovAdm = True
                    End If
                Case "EXTCAD"
                    If Rec1 = 0 Then
                        ' A_Priv.ExtensaoCad is stored before its own check, so it holds the
                        ' privilege even when mnuCadOpc_001 is disabled. The same store-then-check
                        ' pattern repeats for the other A_Priv members below.
                        A_Priv.ExtensaoCad = A_Rec(Ind).Privilegio
                        If Not CR77Lib.CR_f76ChecaUsrPriv(A_Priv.ExtensaoCad, CRSegMgr80.crEnumPrivilegios.crACESSO_NEGADO, 1) Then
                            CR77LibView.FMDI.mnuCadOpc_001.Enabled = False
                        End If
                    End If

                Case "GRPHOR"
                    If Rec1 = 0 Then
                        A_Priv.CadGrupoHorario = A_Rec(Ind).Privilegio
                        If Not CR77Lib.CR_f76ChecaUsrPriv(A_Priv.CadGrupoHorario, CRSegMgr80.crEnumPrivilegios.crACESSO_NEGADO, 1) Then
                            CR77LibView.FMDI.mnuCadOpc_003.Enabled = False
                            CType(CR77LibView.FMDI, VBLibrary.VB6Form).Controls6("Toolbar").Buttons("GRUPOHORARIO").Enabled = False
                        End If
                    Else
                        CType(CR77LibView.FMDI, VBLibrary.VB6Form).Controls6("Toolbar").Buttons("GRUPOHORARIO").Enabled = False
                    End If

                Case "HORARIO"
                    If Rec1 = 0 Then
                        A_Priv.CadHorario = A_Rec(Ind).Privilegio
                        If Not CR77Lib.CR_f76ChecaUsrPriv(A_Priv.CadHorario, CRSegMgr80.crEnumPrivilegios.crACESSO_NEGADO, 1) Then
                            CR77LibView.FMDI.mnuCadOpc_004.Enabled = False
                            CType(CR77LibView.FMDI, VBLibrary.VB6Form).Controls6("Toolbar").Buttons("HORARIO").Enabled = False
                        End If
                    Else
                        CType(CR77LibView.FMDI, VBLibrary.VB6Form).Controls6("Toolbar").Buttons("HORARIO").Enabled = False
                    End If

                Case "TPDEPEND"
                    If Rec1 = 0 Then
                        A_Priv.CadTpDepen = A_Rec(Ind).Privilegio
                        If Not CR77Lib.CR_f76ChecaUsrPriv(A_Priv.CadTpDepen, CRSegMgr80.crEnumPrivilegios.crACESSO_NEGADO, 1) Then
                            CR77LibView.FMDI.mnuCadOpc_006.Enabled = False
                        End If
                    End If

                Case "TPMOVIM"
                    If Rec1 = 0 Then
                        A_Priv.CadTpMovim = A_Rec(Ind).Privilegio
                        If Not CR77Lib.CR_f76ChecaUsrPriv(A_Priv.CadTpMovim, CRSegMgr80.crEnumPrivilegios.crACESSO_NEGADO, 1) Then
                            CR77LibView.FMDI.mnuCadOpc_007.Enabled = False
                        End If
                    End If

                Case "TPAFAST"
                    If Rec1 = 0 Then
                        A_Priv.CadTpAfast = A_Rec(Ind).Privilegio
                        If Not CR77Lib.CR_f76ChecaUsrPriv(A_Priv.CadTpAfast, CRSegMgr80.crEnumPrivilegios.crACESSO_NEGADO, 1) Then
                            CR77LibView.FMDI.mnuCadOpc_008.Enabled = False
                        End If
                    End If

                Case "TPPESSOA"
                    If Rec1 = 0 Then
                        A_Priv.CadTpPessoa = A_Rec(Ind).Privilegio
                        If Not CR77Lib.CR_f76ChecaUsrPriv(A_Priv.CadTpPessoa, CRSegMgr80.crEnumPrivilegios.crACESSO_NEGADO, 1) Then
                            CR77LibView.FMDI.mnuCadOpc_009.Enabled = False
                            CType(CR77LibView.FMDI, VBLibrary.VB6Form).Controls6("Toolbar").Buttons("TPPESSOA").Enabled = False
                        End If
                    Else
                        CType(CR77LibView.FMDI, VBLibrary.VB6Form).Controls6("Toolbar").Buttons("TPPESSOA").Enabled = False
                    End If

                Case "TPOCDISC"
                    If Rec1 = 0 Then
                        A_Priv.CadTpOcDisc = A_Rec(Ind).Privilegio
                        If Not CR77Lib.CR_f76ChecaUsrPriv(A_Priv.CadTpOcDisc, CRSegMgr80.crEnumPrivilegios.crACESSO_NEGADO, 1) Then
                            CR77LibView.FMDI.mnuCadOpc_010.Enabled = False
                        End If
                    End If

                Case "DIRSINDIC"
                    If Rec1 = 0 Then
                        A_Priv.CadDirSind = A_Rec(Ind).Privilegio
                        If Not CR77Lib.CR_f76ChecaUsrPriv(A_Priv.CadDirSind, CRSegMgr80.crEnumPrivilegios.crACESSO_NEGADO, 1) Then
                            CR77LibView.FMDI.mnuCadOpc_012.Enabled = False
                        End If
                    End If

                Case "MOTPUNIC"
                    If Rec1 = 0 Then
                        A_Priv.CadMotPunicao = A_Rec(Ind).Privilegio
                        If Not CR77Lib.CR_f76ChecaUsrPriv(A_Priv.CadMotPunicao, CRSegMgr80.crEnumPrivilegios.crACESSO_NEGADO, 1) Then
                            CR77LibView.FMDI.mnuCadOpc_014.Enabled = False
                        End If
                    End If

                ' ALOJAMENTO sits at index 51, after RELAT (31), so it tests the CADASTRO
                ' privilege directly instead of Rec1.
                Case "ALOJAMENTO"
                    ' When CADASTRO fails, A_Priv.Alojamento is not assigned and mnuCadOpc_016 is
                    ' left as it was, with its parent mnuCadastros already off.
                    If CR77Lib.CR_f76ChecaUsrPriv(A_Rec(0).Privilegio, CRSegMgr80.crEnumPrivilegios.crACESSO_NEGADO, 1) Then
                        A_Priv.Alojamento = A_Rec(Ind).Privilegio
                        If Not CR77Lib.CR_f76ChecaUsrPriv(A_Priv.Alojamento, CRSegMgr80.crEnumPrivilegios.crACESSO_NEGADO, 1) Then
                            CR77LibView.FMDI.mnuCadOpc_016.Enabled = False
                        End If
                    End If

                ' CTRLBAIXA is at index 52, after RELAT (31), so it tests the CADASTRO privilege
                ' directly instead of Rec1. Its result in Rec2 then gates BXDBAIXADA through
                ' BXDRELAT (53 to 57).
                Case "CTRLBAIXA"
                    If CR77Lib.CR_f76ChecaUsrPriv(A_Rec(0).Privilegio, CRSegMgr80.crEnumPrivilegios.crACESSO_NEGADO, 1) Then
                        If Not CR77Lib.CR_f76ChecaUsrPriv(A_Rec(Ind).Privilegio, CRSegMgr80.crEnumPrivilegios.crACESSO_NEGADO, 1) Then
                            CR77LibView.FMDI.mnuCadOpc_018.Enabled = False
                            Rec2 = 1
                        Else
                            Rec2 = 0
                        End If
                    Else
                        ' A denied CADASTRO closes the whole Baixada group without touching
                        ' mnuCadOpc_018 or any mnuCadOpcBxd item.
                        Rec2 = 1
                    End If
                Case "BXDBAIXADA"
                    If Rec2 = 0 Then
                        A_Priv.BxdBaixada = A_Rec(Ind).Privilegio
                        If Not CR77Lib.CR_f76ChecaUsrPriv(A_Priv.BxdBaixada, CRSegMgr80.crEnumPrivilegios.crACESSO_NEGADO, 1) Then
                            CR77LibView.FMDI.mnuCadOpcBxd_000.Enabled = False
                        End If
                    End If
                Case "BXDHIST"
                    If Rec2 = 0 Then
                        A_Priv.BxdHist = A_Rec(Ind).Privilegio
                        If Not CR77Lib.CR_f76ChecaUsrPriv(A_Priv.BxdHist, CRSegMgr80.crEnumPrivilegios.crACESSO_NEGADO, 1) Then
                            CR77LibView.FMDI.mnuCadOpcBxd_001.Enabled = False
                        End If
                    End If
                Case "BXDMUNIC"
                    If Rec2 = 0 Then
                        A_Priv.BxdMunic = A_Rec(Ind).Privilegio
                        If Not CR77Lib.CR_f76ChecaUsrPriv(A_Priv.BxdMunic, CRSegMgr80.crEnumPrivilegios.crACESSO_NEGADO, 1) Then
                            CR77LibView.FMDI.mnuCadOpcBxd_002.Enabled = False
                        End If
                    End If
                Case "BXDIMPORT"
                    If Rec2 = 0 Then
                        A_Priv.BxdImport = A_Rec(Ind).Privilegio
                        If Not CR77Lib.CR_f76ChecaUsrPriv(A_Priv.BxdImport, CRSegMgr80.crEnumPrivilegios.crACESSO_NEGADO, 1) Then
                            CR77LibView.FMDI.mnuCadOpcBxd_003.Enabled = False
                        End If
                    End If
                Case "BXDRELAT"
                    If Rec2 = 0 Then
                        A_Priv.BxdRelat = A_Rec(Ind).Privilegio
                        If Not CR77Lib.CR_f76ChecaUsrPriv(A_Priv.BxdRelat, CRSegMgr80.crEnumPrivilegios.crACESSO_NEGADO, 1) Then
                            CR77LibView.FMDI.mnuCadOpcBxd_004.Enabled = False
                        End If
                    End If


                ' REGLEGAL overwrites Rec1 whatever CADASTRO left. Entries 14 to 24 are gated by
                ' this result only.
                Case "REGLEGAL"
                    ' Example: CADASTRO denied (Rec1 = 1) but REGLEGAL allowed gives Rec1 = 0
                    ' here, so RLAFAST, RLMOVIM, RELFCHREG and GERFOTO are checked normally.
                    If Not CR77Lib.CR_f76ChecaUsrPriv(A_Rec(Ind).Privilegio, CRSegMgr80.crEnumPrivilegios.crACESSO_NEGADO, 1) Then
                        CR77LibView.FMDI.mnuRegLegais.Enabled = False
                        CType(CR77LibView.FMDI, VBLibrary.VB6Form).Controls6("Toolbar").Buttons("REG_LEG").Enabled = False
                        CType(CR77LibView.FMDI, VBLibrary.VB6Form).Controls6("Toolbar").Buttons("FICHA_REG").Enabled = False
                        Rec1 = 1
                    Else
                        Rec1 = 0
                    End If

                Case "RLAFAST"
                    If Rec1 = 0 Then
                        A_Priv.RLAfast = A_Rec(Ind).Privilegio
                        If Not CR77Lib.CR_f76ChecaUsrPriv(A_Priv.RLAfast, CRSegMgr80.crEnumPrivilegios.crACESSO_NEGADO, 1) Then
                            CR77LibView.FMDI.mnuRLegOpc_000.Enabled = False
                            ' The REG_LEG toolbar button is turned off either by a denied REGLEGAL
                            ' or by a denied RLAFAST.
                            CType(CR77LibView.FMDI, VBLibrary.VB6Form).Controls6("Toolbar").Buttons("REG_LEG").Enabled = False
                        End If
                    Else
                        CType(CR77LibView.FMDI, VBLibrary.VB6Form).Controls6("Toolbar").Buttons("REG_LEG").Enabled = False
                    End If

                Case "RLMOVIM"
                    If Rec1 = 0 Then
                        A_Priv.RLMovim = A_Rec(Ind).Privilegio
                        If Not CR77Lib.CR_f76ChecaUsrPriv(A_Priv.RLMovim, CRSegMgr80.crEnumPrivilegios.crACESSO_NEGADO, 1) Then
                            CR77LibView.FMDI.mnuRLegOpc_001.Enabled = False
                            CR77LibView.FMDI.mnuRLegOpc_002.Enabled = False
                        End If
                    End If

                ' HISTORICO sets Rec2 for the history entries 17 to 22. When Rec1 is 1, Rec2 is
                ' forced to 1 without checking.
                Case "HISTORICO"
                    ' HISTORICO reads Rec1 from REGLEGAL, so the history menus depend on both
                    ' REGLEGAL and HISTORICO being allowed.
                    If Rec1 = 0 Then
                        If Not CR77Lib.CR_f76ChecaUsrPriv(A_Rec(Ind).Privilegio, CRSegMgr80.crEnumPrivilegios.crACESSO_NEGADO, 1) Then
                            CR77LibView.FMDI.mnuRLegOpc_004.Enabled = False
                            Rec2 = 1
                        Else
                            Rec2 = 0
                        End If
                    Else
                        Rec2 = 1
                    End If
                    RecHist = Rec2

                Case "HMOVIM"
                    If Rec2 = 0 Then
                        A_Priv.HISTMOV = A_Rec(Ind).Privilegio
                        If Not CR77Lib.CR_f76ChecaUsrPriv(A_Priv.HISTMOV, CRSegMgr80.crEnumPrivilegios.crACESSO_NEGADO, 1) Then
                            CR77LibView.FMDI.mnuRLegHst_000.Enabled = False
                        End If
                    End If

                Case "HSALARIAL"
                    If Rec2 = 0 Then
                        ' I_PrivHistSal is also read by the fallback after the loop. When REGLEGAL
                        ' or HISTORICO is denied, it is not assigned here and keeps its earlier
                        ' value.
                        I_PrivHistSal = A_Rec(Ind).Privilegio
                        If Not CR77Lib.CR_f76ChecaUsrPriv(I_PrivHistSal, CRSegMgr80.crEnumPrivilegios.crACESSO_NEGADO, 1) Then
                            CR77LibView.FMDI.mnuRLegHst_001.Enabled = False
                        End If
                    End If

                Case "HFERIAS"
                    If Rec2 = 0 Then
                        A_Priv.HistFerias = A_Rec(Ind).Privilegio
                        If Not CR77Lib.CR_f76ChecaUsrPriv(A_Priv.HistFerias, CRSegMgr80.crEnumPrivilegios.crACESSO_NEGADO, 1) Then
                            CR77LibView.FMDI.mnuRLegHst_002.Enabled = False
                        End If
                    End If

                ' RecHist here is the value left by HISTORICO at 16, since CTRLBAIXA at index 52
                ' overwrites Rec2 before index 60. The same holds for HCTSIND,
                ' HCTRAINT and HMLTAMBTR below.
                Case "HLICPREMIO"
                    If RecHist = 0 Then
                        A_Priv.HistLicPremio = A_Rec(Ind).Privilegio
                        If Not CR77Lib.CR_f76ChecaUsrPriv(A_Priv.HistLicPremio, CRSegMgr80.crEnumPrivilegios.crACESSO_NEGADO, 1) Then
                            CR77LibView.FMDI.mnuRLegHst_008.Enabled = False
                        End If
                    End If

                Case "HLOTAC"
                    If Rec2 = 0 Then
                        A_Priv.HistLotac = A_Rec(Ind).Privilegio
                        If Not CR77Lib.CR_f76ChecaUsrPriv(A_Priv.HistLotac, CRSegMgr80.crEnumPrivilegios.crACESSO_NEGADO, 1) Then
                            CR77LibView.FMDI.mnuRLegHst_003.Enabled = False
                        End If
                    End If

                Case "HGFIP"
                    If Rec2 = 0 Then
                        A_Priv.HistCodGfip = A_Rec(Ind).Privilegio
                        If Not CR77Lib.CR_f76ChecaUsrPriv(A_Priv.HistCodGfip, CRSegMgr80.crEnumPrivilegios.crACESSO_NEGADO, 1) Then
                            CR77LibView.FMDI.mnuRLegHst_004.Enabled = False
                        End If
                    End If

                Case "HDISCIP"
                    If Rec2 = 0 Then
                        A_Priv.HistDiscip = A_Rec(Ind).Privilegio
                        If Not CR77Lib.CR_f76ChecaUsrPriv(A_Priv.HistDiscip, CRSegMgr80.crEnumPrivilegios.crACESSO_NEGADO, 1) Then
                            CR77LibView.FMDI.mnuRLegHst_005.Enabled = False
                        End If
                    End If

                Case "HCTSIND"
                    If RecHist = 0 Then
                        A_Priv.HistCtSind = A_Rec(Ind).Privilegio
                        If Not CR77Lib.CR_f76ChecaUsrPriv(A_Priv.HistCtSind, CRSegMgr80.crEnumPrivilegios.crACESSO_NEGADO, 1) Then
                            CR77LibView.FMDI.mnuRLegHst_009.Enabled = False
                        End If
                    End If

                Case "HCTRAINT"
                    If RecHist = 0 Then
                        A_Priv.HistCTraInt = A_Rec(Ind).Privilegio
                        If Not CR77Lib.CR_f76ChecaUsrPriv(A_Priv.HistCTraInt, CRSegMgr80.crEnumPrivilegios.crACESSO_NEGADO, 1) Then
                            ' This item is reached through the form's control lookup by name and
                            ' index rather than a named menu field. If that lookup raises, the
                            ' handler at L261 makes the function return False.
                            CType(CR77LibView.FMDI, VBLibrary.VB6Form).Controls6("mnuRLegHst", 10).Enabled = False
                        End If
                    End If

                Case "HMLTAMBTR"
                    If RecHist = 0 Then
                        A_Priv.HistMAT = A_Rec(Ind).Privilegio
                        If Not CR77Lib.CR_f76ChecaUsrPriv(A_Priv.HistMAT, CRSegMgr80.crEnumPrivilegios.crACESSO_NEGADO, 1) Then
                            CType(CR77LibView.FMDI, VBLibrary.VB6Form).Controls6("mnuRLegHst", 11).Enabled = False
                        End If
                    End If

                ' Report-type entries test against crACESSO_CONSULTAR, while menu and register
                ' entries test against crACESSO_NEGADO.
                Case "RELFCHREG"
                    If Rec1 = 0 Then
                        If Not CR77Lib.CR_f76ChecaUsrPriv(A_Rec(Ind).Privilegio, CRSegMgr80.crEnumPrivilegios.crACESSO_CONSULTAR, 1) Then
                            CR77LibView.FMDI.mnuRLegOpc_006.Enabled = False
                            ' The FICHA_REG button is turned off by a denied REGLEGAL, by a denied
                            ' RELFCHREG, or here when REGLEGAL had set Rec1 = 1.
                            CType(CR77LibView.FMDI, VBLibrary.VB6Form).Controls6("Toolbar").Buttons("FICHA_REG").Enabled = False
                        End If
                    Else
                        CType(CR77LibView.FMDI, VBLibrary.VB6Form).Controls6("Toolbar").Buttons("FICHA_REG").Enabled = False
                    End If

                ' I_PrivFoto is stored before the check, so it holds the privilege even when the
                ' menu is disabled.
                Case "GERFOTO"
                    If Rec1 = 0 Then
                        I_PrivFoto = A_Rec(Ind).Privilegio
                        If Not CR77Lib.CR_f76ChecaUsrPriv(A_Rec(Ind).Privilegio, CRSegMgr80.crEnumPrivilegios.crACESSO_NEGADO, 1) Then
                            CR77LibView.FMDI.mnuRLegOpc_007.Enabled = False
                        End If
                    End If

                ' MANUT overwrites Rec1 for entries 26 to 30.
                Case "MANUT"
                    If Not CR77Lib.CR_f76ChecaUsrPriv(A_Rec(Ind).Privilegio, CRSegMgr80.crEnumPrivilegios.crACESSO_NEGADO, 1) Then
                        CR77LibView.FMDI.mnuManut.Enabled = False
                        Rec1 = 1
                    Else
                        Rec1 = 0
                    End If

                ' mnuManutOpc_003 is also disabled by MDATADM. A denial from either entry turns it
                ' off, and neither one turns it back on.
                Case "MTPPESS"
                    If Rec1 = 0 Then
                        If Not CR77Lib.CR_f76ChecaUsrPriv(A_Rec(Ind).Privilegio, CRSegMgr80.crEnumPrivilegios.crACESSO_NEGADO, 1) Then
                            CR77LibView.FMDI.mnuManutOpc_000.Enabled = False
                            CR77LibView.FMDI.mnuManutOpc_003.Enabled = False
                        End If
                    End If
                Case "MVINCPROJ"
                    If Rec1 = 0 Then
                        A_Priv.CadProjVinc = A_Rec(Ind).Privilegio
                        If Not CR77Lib.CR_f76ChecaUsrPriv(A_Priv.CadProjVinc, CRSegMgr80.crEnumPrivilegios.crACESSO_NEGADO, 1) Then
                            CR77LibView.FMDI.mnuManutOpc_001.Enabled = False
                        End If
                    End If
                Case "MRJCMPUSU"
                    If Rec1 = 0 Then
                        If Not CR77Lib.CR_f76ChecaUsrPriv(A_Rec(Ind).Privilegio, CRSegMgr80.crEnumPrivilegios.crACESSO_NEGADO, 1) Then
                            CR77LibView.FMDI.mnuManutOpc_002.Enabled = False
                        End If
                    End If
                Case "MDATADM"
                    If Rec1 = 0 Then
                        If Not CR77Lib.CR_f76ChecaUsrPriv(A_Rec(Ind).Privilegio, CRSegMgr80.crEnumPrivilegios.crACESSO_NEGADO, 1) Then
                            CR77LibView.FMDI.mnuManutOpc_003.Enabled = False
                        End If
                    End If

                ' ManutCmpExt is stored first, and the check reads A_Rec directly. Both hold the
                ' same value.
                Case "MCMPUSU"
                    If Rec1 = 0 Then
                        A_Priv.ManutCmpExt = A_Rec(Ind).Privilegio
                        If Not CR77Lib.CR_f76ChecaUsrPriv(A_Rec(Ind).Privilegio, CRSegMgr80.crEnumPrivilegios.crACESSO_NEGADO, 1) Then
                            CR77LibView.FMDI.mnuManutOpc_004.Enabled = False
                        End If
                    End If

                ' OPCOES is not gated by any parent flag. Only its own privilege decides
                ' mnuOpcoes.
                Case "OPCOES"
                    If Not CR77Lib.CR_f76ChecaUsrPriv(A_Rec(Ind).Privilegio, CRSegMgr80.crEnumPrivilegios.crACESSO_NEGADO, 1) Then
                        CR77LibView.FMDI.mnuOpcoes.Enabled = False
                    End If

                ' RELAT overwrites Rec1 for every later entry that reads it, up to index 63.
                Case "RELAT"
                    If Not CR77Lib.CR_f76ChecaUsrPriv(A_Rec(Ind).Privilegio, CRSegMgr80.crEnumPrivilegios.crACESSO_NEGADO, 1) Then
                        CR77LibView.FMDI.mnuRelat.Enabled = False
                        Rec1 = 1
                    Else
                        Rec1 = 0
                    End If

                ' Every report, export and chart entry from here on uses crACESSO_CONSULTAR as its
                ' threshold, not crACESSO_NEGADO.
                Case "RELANIV"
                    If Rec1 = 0 Then
                        If Not CR77Lib.CR_f76ChecaUsrPriv(A_Rec(Ind).Privilegio, CRSegMgr80.crEnumPrivilegios.crACESSO_CONSULTAR, 1) Then
                            CR77LibView.FMDI.mnuRelOpc_000.Enabled = False
                        End If
                    End If

                Case "RELEMISDOC"
                    If Rec1 = 0 Then
                        If Not CR77Lib.CR_f76ChecaUsrPriv(A_Rec(Ind).Privilegio, CRSegMgr80.crEnumPrivilegios.crACESSO_CONSULTAR, 1) Then
                            CR77LibView.FMDI.mnuRelOpc_001.Enabled = False
                        End If
                    End If
                Case "RELCOLAB"
                    If Rec1 = 0 Then
                        If Not CR77Lib.CR_f76ChecaUsrPriv(A_Rec(Ind).Privilegio, CRSegMgr80.crEnumPrivilegios.crACESSO_CONSULTAR, 1) Then
                            CR77LibView.FMDI.mnuRelOpc_002.Enabled = False
                            ' One resource governs two report menus here, mnuRelOpc_002 and
                            ' mnuRelOpc_018.
                            CR77LibView.FMDI.mnuRelOpc_018.Enabled = False
                        End If
                    End If

                Case "RELENDER"
                    If Rec1 = 0 Then
                        If Not CR77Lib.CR_f76ChecaUsrPriv(A_Rec(Ind).Privilegio, CRSegMgr80.crEnumPrivilegios.crACESSO_CONSULTAR, 1) Then
                            CR77LibView.FMDI.mnuRelOpc_003.Enabled = False
                        End If
                    End If

                Case "RELETQCP"
                    If Rec1 = 0 Then
                        If Not CR77Lib.CR_f76ChecaUsrPriv(A_Rec(Ind).Privilegio, CRSegMgr80.crEnumPrivilegios.crACESSO_CONSULTAR, 1) Then
                            CR77LibView.FMDI.mnuRelOpc_004.Enabled = False
                        End If
                    End If

                Case "RELVCTCT"
                    If Rec1 = 0 Then
                        If Not CR77Lib.CR_f76ChecaUsrPriv(A_Rec(Ind).Privilegio, CRSegMgr80.crEnumPrivilegios.crACESSO_CONSULTAR, 1) Then
                            CR77LibView.FMDI.mnuRelOpc_005.Enabled = False
                        End If
                    End If

                Case "RELSALCON"
                    If Rec1 = 0 Then
                        If Not CR77Lib.CR_f76ChecaUsrPriv(A_Rec(Ind).Privilegio, CRSegMgr80.crEnumPrivilegios.crACESSO_CONSULTAR, 1) Then
                            CR77LibView.FMDI.mnuRelOpc_006.Enabled = False
                        End If
                    End If

                Case "RELPESTAT"
                    If Rec1 = 0 Then
                        If Not CR77Lib.CR_f76ChecaUsrPriv(A_Rec(Ind).Privilegio, CRSegMgr80.crEnumPrivilegios.crACESSO_CONSULTAR, 1) Then
                            CR77LibView.FMDI.mnuRelOpc_007.Enabled = False
                        End If
                    End If
                Case "RELMOVPES"
                    If Rec1 = 0 Then
                        If Not CR77Lib.CR_f76ChecaUsrPriv(A_Rec(Ind).Privilegio, CRSegMgr80.crEnumPrivilegios.crACESSO_CONSULTAR, 1) Then
                            CR77LibView.FMDI.mnuRelOpc_008.Enabled = False
                        End If
                    End If
                Case "CONSVINC"
                    If Rec1 = 0 Then
                        If Not CR77Lib.CR_f76ChecaUsrPriv(A_Rec(Ind).Privilegio, CRSegMgr80.crEnumPrivilegios.crACESSO_CONSULTAR, 1) Then
                            CR77LibView.FMDI.mnuRelOpc_009.Enabled = False
                        End If
                    End If
                ' RELSALMAT is at index 59, past the other report entries, but it still reads the
                ' Rec1 set by RELAT.
                Case "RELSALMAT"
                    If Rec1 = 0 Then
                        If Not CR77Lib.CR_f76ChecaUsrPriv(A_Rec(Ind).Privilegio, CRSegMgr80.crEnumPrivilegios.crACESSO_CONSULTAR, 1) Then
                            CR77LibView.FMDI.mnuRelOpc_010.Enabled = False
                        End If
                    End If

                Case "EXPCOLAB"
                    If Rec1 = 0 Then
                        If Not CR77Lib.CR_f76ChecaUsrPriv(A_Rec(Ind).Privilegio, CRSegMgr80.crEnumPrivilegios.crACESSO_CONSULTAR, 1) Then
                            CR77LibView.FMDI.mnuRelExpOpc_000.Enabled = False
                        End If
                    End If

                Case "EXPDEPEND"
                    If Rec1 = 0 Then
                        If Not CR77Lib.CR_f76ChecaUsrPriv(A_Rec(Ind).Privilegio, CRSegMgr80.crEnumPrivilegios.crACESSO_CONSULTAR, 1) Then
                            CR77LibView.FMDI.mnuRelExpOpc_001.Enabled = False
                        End If
                    End If

                Case "GRAFAFAST"
                    If Rec1 = 0 Then
                        If Not CR77Lib.CR_f76ChecaUsrPriv(A_Rec(Ind).Privilegio, CRSegMgr80.crEnumPrivilegios.crACESSO_CONSULTAR, 1) Then
                            CR77LibView.FMDI.mnuRelGrafOpc_000.Enabled = False
                        End If
                    End If

                Case "GRAFMOVIM"
                    If Rec1 = 0 Then
                        If Not CR77Lib.CR_f76ChecaUsrPriv(A_Rec(Ind).Privilegio, CRSegMgr80.crEnumPrivilegios.crACESSO_CONSULTAR, 1) Then
                            CR77LibView.FMDI.mnuRelGrafOpc_001.Enabled = False
                        End If
                    End If

                Case "GRAFABSENT"
                    If Rec1 = 0 Then
                        If Not CR77Lib.CR_f76ChecaUsrPriv(A_Rec(Ind).Privilegio, CRSegMgr80.crEnumPrivilegios.crACESSO_CONSULTAR, 1) Then
                            CR77LibView.FMDI.mnuRelGrafOpc_002.Enabled = False
                        End If
                    End If

                Case "FICHACTPS"
                    If Rec1 = 0 Then
                        If Not CR77Lib.CR_f76ChecaUsrPriv(A_Rec(Ind).Privilegio, CRSegMgr80.crEnumPrivilegios.crACESSO_CONSULTAR, 1) Then
                            CR77LibView.FMDI.mnuRelOpc_016.Enabled = False 'Aconsiderar não lib 
                        End If
                    End If
                    ' The flag is set outside the Rec1 test, so reaching this Case is enough.
                    iFlPonto = 1

                Case "RELESP"
                    If Rec1 = 0 Then
                        If Not CR77Lib.CR_f76ChecaUsrPriv(A_Rec(Ind).Privilegio, CRSegMgr80.crEnumPrivilegios.crACESSO_CONSULTAR, 1) Then
                            CR77LibView.FMDI.mnuRelOpc_020.Enabled = False
                        End If
                    End If
                ' Index 58 comes after RELAT (31), so the gate tests the CADASTRO privilege instead
                ' of Rec1. I_PrivAbaResc
                ' is stored before the gate, so it is set even when the flag below ends up False.
                Case "ABARESC"
                    I_PrivAbaResc = A_Rec(Ind).Privilegio
                    If CR77Lib.CR_f76ChecaUsrPriv(A_Rec(0).Privilegio, CRSegMgr80.crEnumPrivilegios.crACESSO_NEGADO, 1) Then
                        ' Example: CADASTRO allowed and ABARESC denied gives True here, then False
                        ' on the next check. CADASTRO denied gives False whatever ABARESC holds.
                        I_fAprovResc = True
                        If Not CR77Lib.CR_f76ChecaUsrPriv(A_Rec(Ind).Privilegio, CRSegMgr80.crEnumPrivilegios.crACESSO_NEGADO, 1) Then
                            I_fAprovResc = False
                        End If
                    Else
                        I_fAprovResc = False
                    End If
            End Select
            VBLibrary.VB6Methods.DoEvents6()
        Next Ind

        ' iFlPonto is set to 1 whenever the FICHACTPS entry is reached, whatever Rec1 holds. This
        ' fallback to I_PrivHistSal runs only if that entry was never processed.
        If iFlPonto = 0 Then
            ' Uses I_PrivHistSal as last assigned. That may come from this call, from an earlier
            ' call, or be the field's initial value if HSALARIAL was gated off.
            If Not CR77Lib.CR_f76ChecaUsrPriv(I_PrivHistSal, CRSegMgr80.crEnumPrivilegios.crACESSO_CONSULTAR, 1) Then
                CR77LibView.FMDI.mnuRelOpc_016.Enabled = False
            End If
        End If

        ' These checks must run after the loop, because they read the Enabled states the loop just
        ' set. mnuRelOpc_014 goes off only when both mnuRelExpOpc entries are off.
        If CR77LibView.FMDI.mnuRelExpOpc(0).Enabled = False And CR77LibView.FMDI.mnuRelExpOpc(1).Enabled = False Then
            CR77LibView.FMDI.mnuRelOpc_014.Enabled = False
        End If
        ' mnuRelOpc_012 goes off only when all three mnuRelGrafOpc entries are off. One enabled
        ' entry keeps it on.
        If CR77LibView.FMDI.mnuRelGrafOpc(0).Enabled = False And CR77LibView.FMDI.mnuRelGrafOpc(1).Enabled = False And CR77LibView.FMDI.mnuRelGrafOpc(2).Enabled = False Then
            CR77LibView.FMDI.mnuRelOpc_012.Enabled = False
        End If

L260:
        ' Both exits through L260 release oSis here. The function then returns whatever value was
        ' last assigned to it.
        oSis = Nothing
        ' A_Rec is cleared on every exit path, including the level 0 and Retorno = 2 early exits.
        ' After this function returns, other code can read the privileges only through A_Priv and
        ' the I_ fields copied above, not through A_Rec.
        VBLibrary.VB6ArrayMethods.Erase6(A_Rec)
        Exit Function
' Reached through On Error GoTo. Menus changed before the failing statement keep their new state,
' and the rest keep whatever they had before the call.
L261:
        ' Every runtime error in this function lands here. The access is then refused: the
        ' function returns False through L260, as when the lookup fails.
        A_fVerificaAcesso = False
        ' Resume L260 also clears the error state, so the cleanup and Exit Function at L260 run
        ' normally.
        Resume L260
    End Function

End Module
