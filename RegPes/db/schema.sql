-- RegPes tables and columns that the code's SQL names (MariaDB; plainest types). Tables in alphabetical order.
-- Dates DATETIME, codes as the text or number the code compares them with, flags SMALLINT;
-- primary keys where a data class looks a row up by them before it writes.
CREATE TABLE AFARAIS (
  cadCodDetAssunto VARCHAR(60) NOT NULL,
  cadDenominacao VARCHAR(255),
  PRIMARY KEY (cadCodDetAssunto)
);
CREATE TABLE AFAREMAG (
  cadCodDetAssunto VARCHAR(60) NOT NULL,
  cadDenominacao VARCHAR(255),
  PRIMARY KEY (cadCodDetAssunto)
);
CREATE TABLE AGRUP_ESP_MATR (
  aemCodAgrupMatr VARCHAR(60) NOT NULL,
  aemCodAgrupEspecial VARCHAR(60),
  PRIMARY KEY (aemCodAgrupMatr)
);
CREATE TABLE ALJ_CAD_ALOJAMENTO (
  alcCodAlojamento VARCHAR(60) NOT NULL,
  alcCodEmpresa VARCHAR(60) NOT NULL,
  alcCEINumero VARCHAR(255),
  alcCGCCompleto VARCHAR(255),
  alcCPFNumeroDigito VARCHAR(255),
  alcEmail VARCHAR(255),
  alcEndBairro VARCHAR(255),
  alcEndCEP VARCHAR(255),
  alcEndCidade VARCHAR(255),
  alcEndComplem VARCHAR(255),
  alcEndEstado VARCHAR(255),
  alcEndNumero VARCHAR(255),
  alcEndRua VARCHAR(255),
  alcFax VARCHAR(255),
  alcInscrEstadual VARCHAR(255),
  alcInscrMunicipal VARCHAR(255),
  alcNomeContato VARCHAR(255),
  alcNomeFantasia VARCHAR(255),
  alcNroVagas INT,
  alcNroVagasDisp INT,
  alcRamal VARCHAR(255),
  alcRazaoSocial VARCHAR(255),
  alcReserva VARCHAR(255),
  alcTelefone VARCHAR(255),
  alcTipoAlojamento VARCHAR(255),
  alcTipoEmpresa INT,
  alcVagasOcup INT,
  PRIMARY KEY (alcCodAlojamento, alcCodEmpresa)
);
CREATE TABLE ALJ_CTRL_ALOJAMENTO (
  CodAlojamento VARCHAR(60) NOT NULL,
  CodEmpresa VARCHAR(60) NOT NULL,
  Dia SMALLINT NOT NULL,
  NroEstacao INT NOT NULL,
  Antigo INT,
  Entrada INT,
  Saida INT,
  PRIMARY KEY (CodAlojamento, CodEmpresa, Dia, NroEstacao)
);
CREATE TABLE ALJ_VINC_ALOJAMENTO (
  alvCodAlojamento VARCHAR(255),
  alvCodEmpresa VARCHAR(255),
  alvCodPessoa INT,
  alvDataEntrada DATETIME,
  alvDataSaida DATETIME,
  alvObservacao1 VARCHAR(255),
  alvObservacao10 VARCHAR(255),
  alvObservacao2 VARCHAR(255),
  alvObservacao3 VARCHAR(255),
  alvObservacao4 VARCHAR(255),
  alvObservacao5 VARCHAR(255),
  alvObservacao6 VARCHAR(255),
  alvObservacao7 VARCHAR(255),
  alvObservacao8 VARCHAR(255),
  alvObservacao9 VARCHAR(255)
);
CREATE TABLE BANCO_AGENCIA (
  bcoCodBancoAgencia VARCHAR(255),
  bcoHabilitado SMALLINT,
  bcoNomeBanco VARCHAR(255),
  bcoTipoBancoAgencia INT
);
CREATE TABLE BANCO_AGRUPAMENTO (
  bcaCodAgrup VARCHAR(255),
  bcaDenominacao VARCHAR(255),
  bcaAgenciaEmp VARCHAR(60),
  bcaDigAgenEmp VARCHAR(60),
  bcaContaEmp VARCHAR(60),
  bcaDigContaEmp VARCHAR(60),
  bcaNroContrato VARCHAR(60)
);
CREATE TABLE BANCO_GRUPO (
  bcgCodAgrup INT NOT NULL,
  bcgCodBancoAgencia VARCHAR(60) NOT NULL,
  PRIMARY KEY (bcgCodAgrup, bcgCodBancoAgencia)
);
CREATE TABLE BXDBENEF (
  cadCodDetAssunto VARCHAR(60) NOT NULL,
  cadDenominacao VARCHAR(255),
  PRIMARY KEY (cadCodDetAssunto)
);
CREATE TABLE BXD_BAIXADA (
  CodPessoa INT NOT NULL,
  Baixadas INT,
  DiasUteis INT,
  DtInicBenef DATETIME,
  DtInicDireito DATETIME,
  Intervalo INT,
  Observacao1 VARCHAR(255),
  Observacao2 VARCHAR(255),
  Observacao3 VARCHAR(255),
  Observacao4 VARCHAR(255),
  TpBenef VARCHAR(255),
  Valor DOUBLE,
  PRIMARY KEY (CodPessoa)
);
CREATE TABLE BXD_BAIXADA_DET (
  CodPessoa INT NOT NULL,
  Compet INT,
  DiasUteis INT,
  DtCadastro DATETIME,
  DtCompensacao DATETIME,
  DtDireitoProx DATETIME,
  DtFolga DATETIME,
  DtRetorno DATETIME,
  DtViagem DATETIME,
  IdSelecao VARCHAR(255),
  InicDireito DATETIME,
  Observacao1 VARCHAR(255),
  Observacao2 VARCHAR(255),
  Observacao3 VARCHAR(255),
  Observacao4 VARCHAR(255),
  Status SMALLINT,
  Valor DOUBLE,
  PRIMARY KEY (CodPessoa)
);
CREATE TABLE BXD_HIST_BAIXADA (
  Baixadas INT,
  CodPessoa INT,
  DiasUteis INT,
  DtCadastro DATETIME,
  DtCompensacao DATETIME,
  DtFolga DATETIME,
  DtInicDir DATETIME,
  DtRetorno DATETIME,
  DtViagem DATETIME,
  Observacao1 VARCHAR(255),
  Observacao2 VARCHAR(255),
  Observacao3 VARCHAR(255),
  Observacao4 VARCHAR(255),
  Status SMALLINT,
  TpBenef VARCHAR(255),
  Valor DOUBLE
);
CREATE TABLE BXD_MUNICIPIO (
  CodEmpresa VARCHAR(60) NOT NULL,
  CodMunicipio INT NOT NULL,
  Filial INT NOT NULL,
  TpBenef VARCHAR(60) NOT NULL,
  Valor DOUBLE,
  PRIMARY KEY (CodEmpresa, CodMunicipio, Filial, TpBenef)
);
CREATE TABLE CAD_MUNICIPIO (
  Codigo VARCHAR(255),
  Denominacao VARCHAR(255),
  Estado VARCHAR(60)
);
CREATE TABLE CAGEDRES (
  cadCodDetAssunto VARCHAR(60) NOT NULL,
  cadDenominacao VARCHAR(255),
  PRIMARY KEY (cadCodDetAssunto)
);
CREATE TABLE CAMPO_USUARIO (
  cusCodPessoa INT NOT NULL,
  cusUsuNroSeql INT NOT NULL,
  cusData DATETIME,
  cusReserva VARCHAR(255),
  cusString VARCHAR(255),
  cusValorDbl DOUBLE,
  cusValorInt INT,
  PRIMARY KEY (cusCodPessoa, cusUsuNroSeql)
);
CREATE TABLE CAMPO_USUARIO_TIPOPESSOA (
  cmpUsuNroSeql INT NOT NULL,
  cmpUsuTipoPessoa VARCHAR(60) NOT NULL,
  cmpReserva VARCHAR(255),
  PRIMARY KEY (cmpUsuNroSeql, cmpUsuTipoPessoa)
);
CREATE TABLE CARGOCIP (
  cadCodDetAssunto VARCHAR(60) NOT NULL,
  cadDenominacao VARCHAR(255),
  PRIMARY KEY (cadCodDetAssunto)
);
CREATE TABLE CARGOSIN (
  cadCodDetAssunto VARCHAR(60) NOT NULL,
  cadDenominacao VARCHAR(255),
  PRIMARY KEY (cadCodDetAssunto)
);
CREATE TABLE CATEGTRA (
  cadCodDetAssunto VARCHAR(60) NOT NULL,
  cadDenominacao VARCHAR(255),
  PRIMARY KEY (cadCodDetAssunto)
);
CREATE TABLE CATTRAES (
  cadCodDetAssunto VARCHAR(60) NOT NULL,
  cadDenominacao VARCHAR(255),
  PRIMARY KEY (cadCodDetAssunto)
);
CREATE TABLE CAUSARES (
  cadCodDetAssunto VARCHAR(60) NOT NULL,
  cadDenominacao VARCHAR(255),
  PRIMARY KEY (cadCodDetAssunto)
);
CREATE TABLE CDACTRAB (
  cadCodDetAssunto VARCHAR(60) NOT NULL,
  cadDenominacao VARCHAR(255),
  PRIMARY KEY (cadCodDetAssunto)
);
CREATE TABLE CDDOEOCP (
  cadCodDetAssunto VARCHAR(60) NOT NULL,
  cadDenominacao VARCHAR(255),
  PRIMARY KEY (cadCodDetAssunto)
);
CREATE TABLE CDRETIR (
  cadCodDetAssunto VARCHAR(60) NOT NULL,
  cadDenominacao VARCHAR(255),
  PRIMARY KEY (cadCodDetAssunto)
);
CREATE TABLE CENTRO_CUSTO (
  ccuCodEmpresa VARCHAR(60) NOT NULL,
  ccuCodCentroCusto VARCHAR(60) NOT NULL,
  ccuDenominacao VARCHAR(255),
  ccuHabilitado SMALLINT,
  PRIMARY KEY (ccuCodEmpresa, ccuCodCentroCusto)
);
CREATE TABLE CEP (
  cepCodigo VARCHAR(8) NOT NULL,
  cepTpLogr VARCHAR(60),
  cepNoLogr VARCHAR(255),
  cepBairro VARCHAR(255),
  cepCidade VARCHAR(255),
  cepUnidFed VARCHAR(2),
  cepCodMun VARCHAR(60),
  PRIMARY KEY (cepCodigo)
);
CREATE TABLE CES_CARGO (
  CodEmpresa VARCHAR(60) NOT NULL,
  CodCargo VARCHAR(60) NOT NULL,
  CodCBO VARCHAR(255),
  CodCBO2002 VARCHAR(255),
  Denominacao VARCHAR(255),
  Habilitado VARCHAR(255),
  CargoConfianca SMALLINT,
  PRIMARY KEY (CodEmpresa, CodCargo)
);
CREATE TABLE CES_CLASSE_CARGO (
  CodCargo VARCHAR(255),
  CodClasse VARCHAR(255),
  CodEmpresa VARCHAR(255),
  CodGrupo VARCHAR(255)
);
CREATE TABLE CES_QL_VAGA (
  CodCargo VARCHAR(255),
  CodEmpCargo VARCHAR(255),
  CodEmpLotacao VARCHAR(255),
  CodEmpresa VARCHAR(255),
  CodLotacao VARCHAR(255),
  DataCriacao DATETIME,
  Desabilitada INT,
  NroFilial INT,
  NroVaga INT,
  Ocupada INT,
  TipoPessoa VARCHAR(255),
  CodPessoaOcupante INT,
  DataOcupacao DATETIME
);
CREATE TABLE CES_TABSAL_HEADER (
  CodEmpresa VARCHAR(255),
  CodGrupo VARCHAR(255),
  CodSindicato VARCHAR(255),
  CodTabela VARCHAR(255)
);
CREATE TABLE CES_TABSAL_VIGENCIA (
  Ativa SMALLINT,
  CodEmpresa VARCHAR(255),
  CodGrupo VARCHAR(255),
  CodTabela VARCHAR(255),
  DataVigencia DATETIME
);
CREATE TABLE CODRECEB (
  cadCodDetAssunto VARCHAR(60) NOT NULL,
  cadDenominacao VARCHAR(255),
  PRIMARY KEY (cadCodDetAssunto)
);
CREATE TABLE CONTROLE_GLOBAL (
  ctlUltColab INT
);
CREATE TABLE CST_ORC_HISTORICO (
  ohsCodPessoa INT,
  ohsNroVisto VARCHAR(255),
  ohsTpVisto INT,
  ohsVectoVisto DATETIME
);
CREATE TABLE CST_SINALIZA_RONDA (
  ronCodPessoa INT
);
CREATE TABLE CST_VINC_TRANSF (
  CodEmpresaOrigem VARCHAR(60) NOT NULL,
  NroFilialOrigem SMALLINT NOT NULL,
  CodLotacaoOrigem VARCHAR(60) NOT NULL,
  CodEmpresaDestino VARCHAR(60) NOT NULL,
  NroFilialDestino SMALLINT NOT NULL,
  CodLotacaoDestino VARCHAR(60) NOT NULL,
  PRIMARY KEY (CodEmpresaOrigem, NroFilialOrigem, CodLotacaoOrigem, CodEmpresaDestino, NroFilialDestino, CodLotacaoDestino)
);
CREATE TABLE DEPENDENTE (
  depBenefAssMedica VARCHAR(255),
  depBeneficiario SMALLINT,
  depBenefPenJudic VARCHAR(255),
  depCartAssistMedica VARCHAR(255),
  depCartAssistOdonto VARCHAR(255),
  depCodPessoa INT,
  depCPFNumeroDigito VARCHAR(255),
  depDataNascDep DATETIME,
  depDataNascMae DATETIME,
  depDIDtEmissao DATETIME,
  depDIEstado VARCHAR(255),
  depDINumero VARCHAR(255),
  depDIOrgaoEmissor VARCHAR(255),
  depESRICDtExpedicao DATETIME,
  depESRICOrgaoEmissor VARCHAR(255),
  depEstadoCivil VARCHAR(255),
  depESTpDepESocial VARCHAR(255),
  depEstudante VARCHAR(255),
  depIdDep2 VARCHAR(255),
  depIdFalecimento SMALLINT,
  depIdSegVida VARCHAR(255),
  depNomeDepend VARCHAR(255),
  depNomeMae VARCHAR(255),
  depNroCartNacSaude INT,
  depNroDeclNascVivo INT,
  depNroDepend INT,
  depNroRegIdentCivil INT,
  depPercSegVida DOUBLE,
  depSexoDepend VARCHAR(255),
  depTipoBeneficiario SMALLINT,
  depTipoDepend VARCHAR(255)
);
CREATE TABLE DEPENDENTE_SAL_FAMILIA (
  dsfCartorio VARCHAR(255),
  dsfCodPessoa INT,
  dsfDtBaixa DATETIME,
  dsfDtEntrCertidao DATETIME,
  dsfDtReinSF DATETIME,
  dsfDtSuspSF DATETIME,
  dsfEstadoNascim VARCHAR(255),
  dsfLocalNascim VARCHAR(255),
  dsfNacionalidade VARCHAR(255),
  dsfNroDepend INT,
  dsfNroFolhaRegistro INT,
  dsfNroLivroRegistro INT,
  dsfNroRegistroDep INT
);
CREATE TABLE DIR_SINDICAL (
  disCodEmpresa VARCHAR(60) NOT NULL,
  disCodPessoa INT NOT NULL,
  disCodSindicato VARCHAR(60) NOT NULL,
  disDtInicioMandato DATETIME NOT NULL,
  disCodCargoSind VARCHAR(255),
  disDtFimEstabilidade DATETIME,
  disDtFimMandato DATETIME,
  disObservacao VARCHAR(255),
  PRIMARY KEY (disCodEmpresa, disCodPessoa, disCodSindicato, disDtInicioMandato)
);
CREATE TABLE EMPRESA (
  empCodEmpresa VARCHAR(60) NOT NULL,
  empRazaoSocial VARCHAR(255),
  empNomeFantasia VARCHAR(255),
  empTipoEmpresa VARCHAR(255),
  PRIMARY KEY (empCodEmpresa)
);
CREATE TABLE EMPRESA_DESCRITOR (
  dcrCodEmpresa VARCHAR(60) NOT NULL,
  dcrCodEmpCargo VARCHAR(255),
  dcrCodEmpCCusto VARCHAR(255),
  dcrCodEmpHorar VARCHAR(255),
  dcrCodEmpLotac VARCHAR(255),
  dcrCodEmpRubrica VARCHAR(255),
  dcrCodEmpTabSalar VARCHAR(255),
  dcrCodEmpExMed VARCHAR(255),
  dcrCodEmpTpFolha VARCHAR(255),
  PRIMARY KEY (dcrCodEmpresa)
);
CREATE TABLE ESO_CTR_GER_EVENTO (
  CodEmpresa VARCHAR(60),
  CodPessoa INT,
  Evento VARCHAR(20),
  DataHora DATETIME,
  CodUsuario VARCHAR(60)
);
CREATE TABLE ESO_PARAMETRO (
  Nivel SMALLINT NOT NULL,
  CodEmpresa VARCHAR(60) NOT NULL DEFAULT '',
  NroFilial INT NOT NULL DEFAULT 0,
  NroParametro INT NOT NULL,
  Valor VARCHAR(255),
  PRIMARY KEY (Nivel, CodEmpresa, NroFilial, NroParametro)
);
CREATE TABLE ESO_REG_PRELIMINAR (
  CodEmpresa VARCHAR(60),
  CodPessoa INT,
  AdmissaoEfetivada SMALLINT
);
CREATE TABLE ESO_S1050_TAB_HORARIO (
  CodEmpresa VARCHAR(255),
  CodHorario VARCHAR(255),
  codJornada VARCHAR(255),
  descJornada VARCHAR(255),
  Exportado VARCHAR(255),
  nroRecibo VARCHAR(255)
);
CREATE TABLE ESPECIAL (
  cadCodDetAssunto VARCHAR(60) NOT NULL,
  cadDenominacao VARCHAR(255),
  PRIMARY KEY (cadCodDetAssunto)
);
CREATE TABLE ESTADO (
  cadCodDetAssunto VARCHAR(60) NOT NULL,
  cadDenominacao VARCHAR(255),
  PRIMARY KEY (cadCodDetAssunto)
);
CREATE TABLE ESTCIVIL (
  cadCodDetAssunto VARCHAR(60) NOT NULL,
  cadDenominacao VARCHAR(255),
  PRIMARY KEY (cadCodDetAssunto)
);
CREATE TABLE ESTRUTURA_CHEFIAS (
  CodPessoa INT NOT NULL,
  EstrutEspecifica VARCHAR(255),
  EstrutNavegacao VARCHAR(255),
  NivelChefia SMALLINT,
  CodEmpresa VARCHAR(60),
  NroFilial SMALLINT,
  CodEmpLotac VARCHAR(60),
  CodLotacao VARCHAR(60),
  PRIMARY KEY (CodPessoa)
);
CREATE TABLE ESTRUT_CAMPO_USUARIO (
  ecuUsuDecimais INT,
  ecuUsuNomeCampo VARCHAR(255),
  ecuUsuNroSeql INT,
  ecuUsuTipoCampo INT,
  ecuUsuTamanhoCampo INT,
  ecuUsuEnumerado SMALLINT,
  ecuUsuObservacao VARCHAR(255)
);
CREATE TABLE ESTRUT_CAMPO_USUARIO_ENUM (
  eceUsuNroSeql INT NOT NULL,
  eceString VARCHAR(255),
  eceValorInt INT,
  eceValorDbl DOUBLE
);
CREATE TABLE EXAME_MEDICO (
  exmCodEmpresa VARCHAR(255),
  exmCodExameMedico VARCHAR(255),
  exmDenominacao VARCHAR(255),
  exmPeriodicidade INT
);
CREATE TABLE EXAME_MEDICO_PESSOA (
  expCodExameMedico VARCHAR(255),
  expCodPessoa INT,
  expDataExame DATETIME,
  expParecer VARCHAR(255)
);
CREATE TABLE FGCAURES (
  cadCodDetAssunto VARCHAR(60) NOT NULL,
  cadDenominacao VARCHAR(255),
  PRIMARY KEY (cadCodDetAssunto)
);
CREATE TABLE FICHAFINANC_DETALHE (
  finCaracFolha VARCHAR(255),
  finCodigoRubrica INT,
  finCodPessoa INT,
  finDataCompet INT,
  finDtInicVigencia DATETIME,
  finTipoFolha VARCHAR(255),
  finTipoFolhaSecund VARCHAR(255),
  finValorMonetario DOUBLE
);
CREATE TABLE FICHAFINANC_HEADER (
  fihCaracFolha VARCHAR(255),
  fihCodCargo VARCHAR(255),
  fihCodEmpresa VARCHAR(255),
  fihCodGRPS VARCHAR(255),
  fihCodLotacao VARCHAR(255),
  fihCodMaoObra VARCHAR(255),
  fihCodPessoa INT,
  fihCodRecebimento VARCHAR(255),
  fihCodSindicato VARCHAR(255),
  fihCodTime VARCHAR(255),
  fihDataCompet INT,
  fihDtFimVigencia DATETIME,
  fihDtInicVigencia DATETIME,
  fihNomeExtenso VARCHAR(255),
  fihNroFilial INT,
  fihNroMatrExterno INT,
  fihTipoFolha VARCHAR(255),
  fihTipoFolhaSecund VARCHAR(255),
  fihTipoPessoa VARCHAR(255)
);
CREATE TABLE FILIAL (
  filCodEmpresa VARCHAR(60) NOT NULL,
  filNroFilial INT NOT NULL,
  filHabilitado SMALLINT,
  filNomeFilial VARCHAR(255),
  filCGCCompleto VARCHAR(255),
  filCodAtivEcon VARCHAR(255),
  filCPFCompleto VARCHAR(255),
  filCEINumero VARCHAR(60),
  filEndRua VARCHAR(255),
  filEndNumero VARCHAR(60),
  filEndComplem VARCHAR(255),
  filEndBairro VARCHAR(255),
  filEndCidade VARCHAR(255),
  filEndEstado VARCHAR(60),
  filEndCEP VARCHAR(60),
  filCodMunIBGE VARCHAR(60),
  PRIMARY KEY (filCodEmpresa, filNroFilial)
);
CREATE TABLE FONTEREC (
  cadCodDetAssunto VARCHAR(60) NOT NULL,
  cadDenominacao VARCHAR(255),
  PRIMARY KEY (cadCodDetAssunto)
);
CREATE TABLE GPRS (
  grpCodEmpresa VARCHAR(60) NOT NULL,
  grpCodGRPS VARCHAR(60) NOT NULL,
  grpDenominacao VARCHAR(255),
  grpHabilitado SMALLINT,
  PRIMARY KEY (grpCodEmpresa, grpCodGRPS)
);
CREATE TABLE GRATIFICACAO (
  gtfCodEmpresa VARCHAR(255),
  gtfCodTabela VARCHAR(255),
  gtfDataVigencia DATETIME,
  gtfDenominacao VARCHAR(255)
);
CREATE TABLE GRATIF_PESSOA (
  gpsCodGratificacao VARCHAR(255),
  gpsCodPessoa INT,
  gpsCodTabela VARCHAR(255),
  gpsDataFimFuncConf DATETIME,
  gpsDataIniFuncConf DATETIME,
  gpsDataVigencia DATETIME,
  gpsIncorporaFuncao SMALLINT
);
CREATE TABLE GRATIF_VALOR (
  gvlCodEmpresa VARCHAR(255),
  gvlCodGratificacao VARCHAR(255),
  gvlCodTabela VARCHAR(255),
  gvlDataVigencia DATETIME,
  gvlDenominacao VARCHAR(255),
  gvlValorGratificacao DOUBLE
);
CREATE TABLE GRAUINST (
  cadCodDetAssunto VARCHAR(60) NOT NULL,
  cadDenominacao VARCHAR(255),
  PRIMARY KEY (cadCodDetAssunto)
);
CREATE TABLE GRAVIDAD (
  cadCodDetAssunto VARCHAR(60) NOT NULL,
  cadDenominacao VARCHAR(255),
  PRIMARY KEY (cadCodDetAssunto)
);
CREATE TABLE GRL_INFOR_ALVO_CLAUSULA (
  gicCodInfAlvo VARCHAR(60) NOT NULL,
  gicTipoBanco INT NOT NULL,
  gicPropSentenca SMALLINT,
  gicCodClausula VARCHAR(60),
  gicNroSegmento SMALLINT,
  gicTextoSegmento VARCHAR(255)
);
CREATE TABLE GRL_INFOR_ALVO_N (
  griCodInfAlvo VARCHAR(255),
  griDenominacao VARCHAR(255),
  griTipoBanco INT
);
CREATE TABLE GRUPAMENTO (
  gsgCodEmpresa VARCHAR(255),
  gsgCodGrupo INT,
  gsgCodSubGrupo VARCHAR(255),
  gsgDenomGrupamento VARCHAR(255)
);
CREATE TABLE GRUPAMENTO_RUBRICA (
  grrCodEmpresa VARCHAR(255),
  grrCodGrupo INT,
  grrCodigoRubrica VARCHAR(255),
  grrCodSubGrupo VARCHAR(255),
  grrFatorDivisao DOUBLE,
  grrFatorMultipl DOUBLE,
  grrReferValor DOUBLE
);
CREATE TABLE GRUPO (
  grpCodEmpresa VARCHAR(255),
  grpCodGrupo VARCHAR(255),
  grpDenominacao VARCHAR(255)
);
CREATE TABLE HIST_ACIDTRAB_DOENCA_OCUP (
  hacAcidDoenca VARCHAR(255),
  hacAfastamento VARCHAR(255),
  hacAgCauAcid VARCHAR(255),
  hacAgCauDoe VARCHAR(255),
  hacAposentado SMALLINT,
  hacArea VARCHAR(255),
  hacCGCAcid VARCHAR(255),
  hacCodAcidTrabalho VARCHAR(255),
  hacCodAgCauAcid VARCHAR(255),
  hacCodAgCauDoe VARCHAR(255),
  hacCodDoencaOcupac VARCHAR(255),
  hacCodEspLocAcid VARCHAR(255),
  hacCodLocalAcid VARCHAR(255),
  hacCodPessoa INT,
  hacDataAcidente DATETIME,
  hacDataEmissaoCAT DATETIME,
  hacDataInicioAfast DATETIME,
  hacDescrSitGeradora VARCHAR(255),
  hacDtObito DATETIME,
  hacDtUltDiaTrab DATETIME,
  hacEspLocAcid VARCHAR(255),
  hacEstadoAcid VARCHAR(255),
  hacFilPrevSocial VARCHAR(255),
  hacGravidade VARCHAR(255),
  hacHoraAcidente VARCHAR(255),
  hacLocalAtingido VARCHAR(255),
  hacLotacaoAcidTrabalho VARCHAR(255),
  hacMorte VARCHAR(255),
  hacMunicipioAcid VARCHAR(255),
  hacNroCAT VARCHAR(255),
  hacNroHorasTrab DOUBLE,
  hacRegPolicial VARCHAR(255),
  hacReserva VARCHAR(255),
  hacTestem1Bairro VARCHAR(255),
  hacTestem1CEP VARCHAR(255),
  hacTestem1Compl VARCHAR(255),
  hacTestem1Municipio VARCHAR(255),
  hacTestem1Nome VARCHAR(255),
  hacTestem1Nro VARCHAR(255),
  hacTestem1Rua VARCHAR(255),
  hacTestem1Telef VARCHAR(255),
  hacTestem1UF VARCHAR(255),
  hacTestem2Bairro VARCHAR(255),
  hacTestem2CEP VARCHAR(255),
  hacTestem2Compl VARCHAR(255),
  hacTestem2Municipio VARCHAR(255),
  hacTestem2Nome VARCHAR(255),
  hacTestem2Nro VARCHAR(255),
  hacTestem2Rua VARCHAR(255),
  hacTestem2Telef VARCHAR(255),
  hacTestem2UF VARCHAR(255),
  hacTipoAfastamento VARCHAR(255),
  hacTipoCAT VARCHAR(255)
);
CREATE TABLE HIST_AFASTAMENTO (
  hafCodAfastRAIS VARCHAR(255),
  hafCodAfastREMAG VARCHAR(255),
  hafCodAfastRetRAIS VARCHAR(255),
  hafCodAfastRetREMAG VARCHAR(255),
  hafCodEmpresa VARCHAR(255),
  hafCodPessoa INT,
  hafDataEntregaAtestado DATETIME,
  hafDataFimEstabil DATETIME,
  hafDataInicioAfast DATETIME,
  hafDataParto DATETIME,
  hafDataRetorno DATETIME,
  hafEspecialidade VARCHAR(255),
  hafHorasAfast DOUBLE,
  hafMinutosAfast VARCHAR(255),
  hafMotivoAfastamento VARCHAR(255),
  hafNroFilial INT,
  hafNroMatrExterno INT,
  hafNroRegistro INT,
  hafObservacao VARCHAR(255),
  hafReserva VARCHAR(255),
  hafTipoAfastamento VARCHAR(255)
);
CREATE TABLE HIST_CHEFIAS (
  CodPessoa INT NOT NULL,
  DataAlteracao DATETIME NOT NULL,
  CodPessoaSuperv INT,
  CodEmpresaSuperv VARCHAR(60),
  NroFilialSuperv SMALLINT,
  PRIMARY KEY (CodPessoa, DataAlteracao)
);
CREATE TABLE HIST_COD_GFIP (
  hcgCodPessoa INT NOT NULL,
  hcgDataCodigo DATETIME NOT NULL,
  hcgCategTrab VARCHAR(255),
  hcgClasseContrib VARCHAR(255),
  hcgOcorrencia VARCHAR(255),
  hcgReserva VARCHAR(255),
  hcgESCodCateg VARCHAR(255),
  hcgESGrauExp VARCHAR(255),
  hcgCodEmpresa VARCHAR(60),
  hcgNroFilial SMALLINT,
  hcgNroMatrExterno INT,
  hcgNroRegistro INT,
  hcgNroDocumento VARCHAR(255),
  hcgTipoMovimento VARCHAR(255),
  hcgDataDocumento DATETIME,
  hcgObservacaoDocumento VARCHAR(255),
  PRIMARY KEY (hcgCodPessoa, hcgDataCodigo)
);
CREATE TABLE HIST_FERIAS_AQS (
  hfaCodEmpresa VARCHAR(255),
  hfaCodPessoa INT,
  hfaDiasAntecipacao INT,
  hfaDiasSaldo DOUBLE,
  hfaFimPerAquisitivo DATETIME,
  hFAInicPerAquisitivo DATETIME,
  hfaNroFilial INT,
  hfaNroMatrExterno INT,
  hfaNroRegistro INT,
  hfaQtdeDiasDireito INT,
  hfaQtdeDiasPerdidos INT,
  hfaQtdeFaltas INT
);
CREATE TABLE HIST_FERIAS_GOZO (
  hfgAbonoPecuniario VARCHAR(255),
  hfgAdto13Salario DOUBLE,
  hfgCodPessoa INT,
  hfgDataPagamento DATETIME,
  hfgDataRetorno DATETIME,
  hfgDiasGozados INT,
  hfgFimPerAquisitivo DATETIME,
  hfgFimUsoFruicao DATETIME,
  hfgInicPerAquisitivo DATETIME,
  hfgInicUsoFruicao DATETIME,
  hfgNroPeriodoGozo INT
);
CREATE TABLE HIST_FUNCAO_CONFIANCA (
  CodAtoDesignacao VARCHAR(255),
  CodAtoDispensa VARCHAR(255),
  CodEmpresaSub VARCHAR(255),
  CodEmpresaTit VARCHAR(255),
  CodGratificacaoSub VARCHAR(255),
  CodGratificacaoTit VARCHAR(255),
  CodPessoaSubstituto INT,
  CodPessoaTitular INT,
  CodTabelaSub VARCHAR(255),
  CodTabelaTit VARCHAR(255),
  DataDesignacao DATETIME,
  DataDispensa DATETIME,
  DataVigenciaFimSub DATETIME,
  DataVigenciaInicioSub DATETIME,
  DataVigenciaSub DATETIME,
  DataVigenciaTit DATETIME,
  FilialSub INT,
  FilialTit INT,
  OBS VARCHAR(255),
  TipoAtrib INT,
  TipoSubs INT,
  Valor DOUBLE
);
CREATE TABLE HIST_LIC_PREMIO_GOZO (
  hlgCodPessoa INT NOT NULL,
  hlgInicPerAquisitivo DATETIME NOT NULL,
  hlgFimPerAquisitivo DATETIME,
  hlgInicUsofruicao DATETIME,
  hlgFimUsofruicao DATETIME,
  hlgTipoLicenca SMALLINT,
  hlgAbonoPecuniario SMALLINT,
  hlgCompetPagamento INT,
  hlgDataPagamento DATETIME,
  hlgNroSeq SMALLINT,
  hlgNroDias SMALLINT,
  hlgAlteracaoManual SMALLINT,
  hlgStatus SMALLINT,
  hlgSituacao SMALLINT,
  hlgObservacao VARCHAR(255),
  PRIMARY KEY (hlgCodPessoa, hlgInicPerAquisitivo)
);
CREATE TABLE HIST_LOTACAO (
  hltCodEmpresa VARCHAR(255),
  hltCodLotacao VARCHAR(255),
  hltCodPessoa INT,
  hltDataEntrada DATETIME,
  hltNroFilial INT,
  hltNroMatrExterno INT,
  hltNroRegistro INT,
  hltReserva VARCHAR(255),
  hltNroDocumento VARCHAR(255),
  hltTipoDocumento VARCHAR(255),
  hltDataDocumento DATETIME,
  hltObservacaoDocumento VARCHAR(255),
  hltEndCobranca VARCHAR(255),
  hltEndCobranca1 VARCHAR(255)
);
CREATE TABLE HIST_LOTACAO_COMPLEMENTO (
  hltCodLotacao VARCHAR(255),
  hltCodPessoa INT,
  hltDataEntrada DATETIME,
  hltObservacao01 VARCHAR(255)
);
CREATE TABLE HIST_MOVIMENTACAO (
  hmvCodPessoa INT NOT NULL,
  hmvDataMovimentacao DATETIME NOT NULL,
  hmvTipoMovimentacao VARCHAR(60) NOT NULL,
  hmvCodEmpresa VARCHAR(255),
  hmvCodMovimCAGED VARCHAR(255),
  hmvCodMovimESocial VARCHAR(255),
  hmvCodMovimRAIS VARCHAR(255),
  hmvCodMovimREMAG VARCHAR(255),
  hmvDataDocumento DATETIME,
  hmvESMatrESocial INT,
  hmvESMatrESocialTx VARCHAR(255),
  hmvNroDocumento VARCHAR(255),
  hmvNroFilial INT,
  hmvNroMatrExterno INT,
  hmvNroRegistro INT,
  hmvObservacaoDocumento VARCHAR(255),
  hmvReserva VARCHAR(255),
  hmvTipoDocumento VARCHAR(255),
  PRIMARY KEY (hmvCodPessoa, hmvDataMovimentacao, hmvTipoMovimentacao)
);
CREATE TABLE HIST_MULT_AMB_TRAB (
  CodAmbiente VARCHAR(255),
  CodCargo VARCHAR(255),
  CodEmpresa VARCHAR(255),
  CodGPS INT,
  CodLotacao VARCHAR(255),
  CodPessoa INT,
  HistDtFim DATETIME,
  HistDtInicio DATETIME,
  NroFilial INT
);
CREATE TABLE HIST_PER_DESC_PJUR (
  hdJCodEmpresa VARCHAR(255),
  hdJCodLotacao VARCHAR(255),
  hdJCodPessoa INT,
  hdJDataFimPA DATETIME,
  hdJDataFimPDesc DATETIME,
  hdJDataIniPA DATETIME,
  hdJDataIniPDesc DATETIME,
  hdJNroFilial INT,
  hdJNroPeriodo INT,
  hdJObservacao1 VARCHAR(255),
  hdJObservacao2 VARCHAR(255),
  hdJSaldo DOUBLE
);
CREATE TABLE HIST_SALARIO (
  hslCodPessoa INT NOT NULL,
  hslDataAltSalarial DATETIME NOT NULL,
  hslMotivoAlter VARCHAR(60) NOT NULL,
  hslClasse INT,
  hslCodCargo INT,
  hslCodEmpresa VARCHAR(255),
  hslCodTabela VARCHAR(255),
  hslDenominacaoCargo VARCHAR(255),
  hslNroFilial INT,
  hslNroMatrExterno INT,
  hslNroNivel INT,
  hslNroRegistro INT,
  hslReserva VARCHAR(255),
  hslSalario DOUBLE,
  PRIMARY KEY (hslCodPessoa, hslDataAltSalarial, hslMotivoAlter)
);
CREATE TABLE HIST_SALARIO_GRADE (
  hsgCodPessoa INT NOT NULL,
  hsgDataAlteracao DATETIME NOT NULL,
  hsgTipoAlteracao VARCHAR(60) NOT NULL,
  hsgCondicao VARCHAR(255),
  PRIMARY KEY (hsgCodPessoa, hsgDataAlteracao, hsgTipoAlteracao)
);
CREATE TABLE HIST_SUBSTITUICAO (
  CodPessoa INT NOT NULL,
  CodPessoaDemitido INT,
  PRIMARY KEY (CodPessoa)
);
CREATE TABLE HIST_SUBSTITUICAO_REL (
  Agrupamento VARCHAR(255),
  CodEmpresa VARCHAR(255),
  CodPessoaFilho INT,
  CodPessoaPai INT,
  NroEstacao INT,
  Usuario VARCHAR(255)
);
CREATE TABLE HSTSALAR (
  cadCodDetAssunto VARCHAR(60) NOT NULL,
  cadDenominacao VARCHAR(255),
  PRIMARY KEY (cadCodDetAssunto)
);
CREATE TABLE INSTALACAO (
  insCustomID VARCHAR(60),
  insTipoPessoaPadrao VARCHAR(60),
  insGeraTrilha SMALLINT,
  insNumMatr SMALLINT,
  insControleMatricula SMALLINT,
  insMatriculaPorAgrupamento SMALLINT
);
CREATE TABLE LIC_PREMIO_PROGRAMACAO (
  lppCodPessoa INT NOT NULL,
  lppCompetLP INT NOT NULL,
  lppNroSeq SMALLINT NOT NULL,
  lppInicPerAquisitivo DATETIME NOT NULL,
  lppFimPerAquisitivo DATETIME,
  lppCodEmpresa VARCHAR(60),
  lppNroMatrExterno INT,
  lppInicUsofruicao DATETIME,
  lppFimUsofruicao DATETIME,
  lppTipoLicenca SMALLINT,
  lppAbonoPecuniario SMALLINT,
  lppDataPagamento DATETIME,
  lppCompetPagamento INT,
  lppNroDias SMALLINT,
  lppStatus SMALLINT,
  lppHistorico SMALLINT,
  lppSituacao SMALLINT,
  lppObservacao VARCHAR(255),
  PRIMARY KEY (lppCodPessoa, lppCompetLP, lppNroSeq, lppInicPerAquisitivo)
);
CREATE TABLE LINHA_PRECO_ATUAL (
  lpaCodEmpresa VARCHAR(255),
  lpaCodLinha VARCHAR(255),
  lpaDataPreco DATETIME,
  lpaValorPassagem DOUBLE
);
CREATE TABLE LOCALATG (
  cadCodDetAssunto VARCHAR(60) NOT NULL,
  cadDenominacao VARCHAR(255),
  PRIMARY KEY (cadCodDetAssunto)
);
CREATE TABLE LOTACAO (
  lotCodEmpresa VARCHAR(60) NOT NULL,
  lotCodLotacao VARCHAR(60) NOT NULL,
  lotDenominacao VARCHAR(255),
  lotGrauInsalubr INT,
  lotHabilitado SMALLINT,
  lotInsalubridade INT,
  lotPericulosidade INT,
  lotTipoLotacao INT,
  PRIMARY KEY (lotCodEmpresa, lotCodLotacao)
);
CREATE TABLE LOTACAO_GPS (
  lgpCodEmpresa VARCHAR(60) NOT NULL,
  lgpNroFilial INT NOT NULL,
  lgpCodLotacao VARCHAR(60) NOT NULL,
  lgpCodGRPS VARCHAR(60),
  PRIMARY KEY (lgpCodEmpresa, lgpNroFilial, lgpCodLotacao)
);
CREATE TABLE MAOOBRA (
  cadCodDetAssunto VARCHAR(60) NOT NULL,
  cadDenominacao VARCHAR(255),
  PRIMARY KEY (cadCodDetAssunto)
);
CREATE TABLE MAPA_CUSTO (
  mapCodCentroCusto VARCHAR(255),
  mapCodEmpresa VARCHAR(255),
  mapCodlotacao VARCHAR(255)
);
CREATE TABLE MASCARA_EDICAO (
  mscNroMascara SMALLINT NOT NULL,
  mscCodEmpresa VARCHAR(60) NOT NULL,
  mscMascara VARCHAR(60),
  mscFormato VARCHAR(60),
  PRIMARY KEY (mscNroMascara, mscCodEmpresa)
);
CREATE TABLE MATRICULA_EXTERNA (
  mteCodPessoa INT NOT NULL,
  mteCandidato SMALLINT,
  mteCodAgrupMatr VARCHAR(255),
  mteCodEmpresa VARCHAR(255),
  mteNomeExtenso VARCHAR(255),
  mteNroFilial INT,
  mteNroFilialChave INT,
  mteNroMatrExterno INT,
  mteUltSituacao VARCHAR(255),
  PRIMARY KEY (mteCodPessoa)
);
CREATE TABLE MOTAFAES (
  cadCodDetAssunto VARCHAR(60) NOT NULL,
  cadDenominacao VARCHAR(255),
  PRIMARY KEY (cadCodDetAssunto)
);
CREATE TABLE MOTCONTR (
  cadCodDetAssunto VARCHAR(60) NOT NULL,
  cadDenominacao VARCHAR(255),
  PRIMARY KEY (cadCodDetAssunto)
);
CREATE TABLE MOTVOSAI (
  cadCodDetAssunto VARCHAR(60) NOT NULL,
  cadDenominacao VARCHAR(255),
  PRIMARY KEY (cadCodDetAssunto)
);
CREATE TABLE MOVCAGED (
  cadCodDetAssunto VARCHAR(60) NOT NULL,
  cadDenominacao VARCHAR(255),
  PRIMARY KEY (cadCodDetAssunto)
);
CREATE TABLE MOVESOC (
  cadCodDetAssunto VARCHAR(60) NOT NULL,
  cadDenominacao VARCHAR(255),
  PRIMARY KEY (cadCodDetAssunto)
);
CREATE TABLE MOVRAIS (
  cadCodDetAssunto VARCHAR(60) NOT NULL,
  cadDenominacao VARCHAR(255),
  PRIMARY KEY (cadCodDetAssunto)
);
CREATE TABLE MOVREMAG (
  cadCodDetAssunto VARCHAR(60) NOT NULL,
  cadDenominacao VARCHAR(255),
  PRIMARY KEY (cadCodDetAssunto)
);
CREATE TABLE NACIONAL (
  cadCodDetAssunto VARCHAR(60) NOT NULL,
  cadDenominacao VARCHAR(255),
  PRIMARY KEY (cadCodDetAssunto)
);
CREATE TABLE PARAM_CALCULO (
  pcaCodEmpresa VARCHAR(60) NOT NULL,
  pcaDataCompetencia INT NOT NULL,
  pcaCodFolha INT NOT NULL,
  pcaDtInicVigencia DATETIME NOT NULL,
  pcaDtFimVigencia DATETIME,
  pcaCaracFolha SMALLINT,
  pcaValidFolha SMALLINT,
  PRIMARY KEY (pcaCodEmpresa, pcaDataCompetencia, pcaCodFolha, pcaDtInicVigencia)
);
CREATE TABLE PESSOA_ASSINATURA (
  pasCodPessoa INT NOT NULL,
  pasAssinatura LONGBLOB,
  PRIMARY KEY (pasCodPessoa)
);
CREATE TABLE PESSOA_CANDIDATO (
  cndCodPessoa INT NOT NULL,
  cndCodCargoPretend VARCHAR(60),
  cndCodCargoAltern VARCHAR(60),
  cndRemMinPretend DOUBLE,
  cndRemMaxPretend DOUBLE,
  cndDispViagem SMALLINT,
  cndTransfCidade SMALLINT,
  cndTransfEstado SMALLINT,
  cndTransfPais SMALLINT,
  cndEmpregado SMALLINT,
  cndDtRegistro DATETIME,
  cndRecomendPor VARCHAR(255),
  cndNroVaga VARCHAR(60),
  cndObservacao VARCHAR(255),
  cndManterNoCadastro SMALLINT,
  cndFonteRecrutamento VARCHAR(60),
  cndNotaConcurso DOUBLE,
  PRIMARY KEY (cndCodPessoa)
);
CREATE TABLE PESSOA_DEFICIENCIA (
  pdfCodPessoa INT NOT NULL,
  pdfTipoDeficiencia VARCHAR(60),
  pdfObservacao VARCHAR(255)
);
CREATE TABLE PESSOA_FISICA (
  pfiCodPessoa INT NOT NULL,
  pfiCasadoBras INT,
  pfiCMCategoria TEXT,
  pfiCMDtEmissao DATETIME,
  pfiCMEspecie TEXT,
  pfiCMEstado TEXT,
  pfiCMNumero TEXT,
  pfiCMTpDispensa TEXT,
  pfiCNHCategoria TEXT,
  pfiCNHDtVencimento DATETIME,
  pfiCNHNumero TEXT,
  pfiCodSindCategProf TEXT,
  pfiCPFNumeroDigito TEXT,
  pfiCTPSDtEmissao DATETIME,
  pfiCTPSEstado TEXT,
  pfiCTPSNumero TEXT,
  pfiCTPSSerie TEXT,
  pfiDataNascim DATETIME,
  pfiDataUltimaDoacao DATETIME,
  pfiDecreto TEXT,
  pfiDeficFisico INT,
  pfiDIDtEmissao DATETIME,
  pfiDIEstado TEXT,
  pfiDINumero TEXT,
  pfiDIOrgaoEmissor TEXT,
  pfiDoador INT,
  pfiDtChegada DATETIME,
  pfiEscaninho TEXT,
  pfiESCNHDtExpedicao DATETIME,
  pfiESCNHDtPrimHabilitacao DATETIME,
  pfiESCNHEstadoEmissor TEXT,
  pfiESCNHOrgaoEmissor TEXT,
  pfiESOCDtExpedicao DATETIME,
  pfiESOCDtValidade DATETIME,
  pfiEstabilidadePCD TEXT,
  pfiEstadoCivil TEXT,
  pfiEstadoNascim TEXT,
  pfiEstrangCartNro TEXT,
  pfiEstrangRENro TEXT,
  pfiFisAltura TEXT,
  pfiFisCorCabelo TEXT,
  pfiFisCorOlhos TEXT,
  pfiFisPeso TEXT,
  pfiFumante TEXT,
  pfiGrauInstrucao TEXT,
  pfiLocalNascim TEXT,
  pfiManequim TEXT,
  pfiMobilityFinal TEXT,
  pfiMobilityHome TEXT,
  pfiMobilityId TEXT,
  pfiMobilityInicio TEXT,
  pfiMobilityJob TEXT,
  pfiMobilityProgr1 TEXT,
  pfiMobilityProgr2 TEXT,
  pfiMobilityPrograma TEXT,
  pfiNacionalidade TEXT,
  pfiNacionalMae TEXT,
  pfiNacionalPai TEXT,
  pfiNaturalizado INT,
  pfiNomeMae TEXT,
  pfiNomePai TEXT,
  pfiNroCamisa INT,
  pfiNroCartNacSaude INT,
  pfiNroRegIdentCivil INT,
  pfiNroRegProfis TEXT,
  pfiNumeroCalcado INT,
  pfiPISCodBanco TEXT,
  pfiPISDescrBanco TEXT,
  pfiPISDtCadastram DATETIME,
  pfiPISNumeroDigito TEXT,
  pfiProfisNomeConselho TEXT,
  pfiProfisRegiaoConselho TEXT,
  pfiProfissao TEXT,
  pfiProfissaoMae TEXT,
  pfiProfissaoPai TEXT,
  pfiProfisSiglaConselho TEXT,
  pfiSexo TEXT,
  pfiTEDtEmissao DATETIME,
  pfiTEEstado TEXT,
  pfiTENumero TEXT,
  pfiTESecao TEXT,
  pfiTEZona TEXT,
  pfiTipoDeficiencia TEXT,
  pfiTpFtrSangue TEXT,
  pfiTpVisto INT,
  pfiDtVenctoCTPS DATETIME,
  pfiDtVenctoDI DATETIME,
  pfiDtVenctoVisto DATETIME,
  PRIMARY KEY (pfiCodPessoa)
);
CREATE TABLE PESSOA_FIS_FUNC (
  pffCodPessoa INT NOT NULL,
  pffAvisoIndenizado SMALLINT,
  pffCAGEDCausaResc VARCHAR(255),
  pffCAGEDTpAdmissao VARCHAR(255),
  pffCausaResc VARCHAR(255),
  pffCodCargo VARCHAR(255),
  pffCodClasse VARCHAR(255),
  pffCodHorario VARCHAR(255),
  pffCodMotivoSaida VARCHAR(255),
  pffCodSindicato VARCHAR(255),
  pffCodTabSalarial VARCHAR(255),
  pffDataInicioATS DATETIME,
  pffDiasVlTransp INT,
  pffDtAvisoPrevio DATETIME,
  pffDtRescisao DATETIME,
  pffESCNPJEmpregadorAnterior VARCHAR(255),
  pffESInicioVinculo DATETIME,
  pffESMatrESocial INT,
  PFFESmatresocialTx VARCHAR(255),
  pffESMatriculaAnterior VARCHAR(255),
  pffESTpAdmissao INT,
  pffFGTSCausaResc VARCHAR(255),
  pffFGTSCodBanco VARCHAR(255),
  pffFGTSContaVinc VARCHAR(255),
  pffFGTSDtOpcao DATETIME,
  pffFGTSTpAdmissao VARCHAR(255),
  pffIdIntegrCipa INT,
  pffMultiContrato INT,
  pffNivelSalarial INT,
  pffNroChapeira VARCHAR(255),
  pffNroMltContr INT,
  pffNroPontosBeneficio INT,
  pffNroRegistro INT,
  pffPerAquisitivo DATETIME,
  pffPerAquisitivoLP DATETIME,
  pffRacaCor VARCHAR(255),
  pffRAISCausaResc VARCHAR(255),
  pffRAISComissao INT,
  pffRAISMes13Sal INT,
  pffRAISMesAdt13Sal INT,
  pffRAISNroMeses VARCHAR(255),
  pffRAISPartcipa INT,
  pffRAISTpAdmissao VARCHAR(255),
  pffRAISTpSalario VARCHAR(255),
  pffRAISTpVinculo VARCHAR(255),
  pffTipoBeneficiario VARCHAR(255),
  pffValorSalario DOUBLE,
  pffCAGEDGerado SMALLINT,
  PRIMARY KEY (pffCodPessoa)
);
CREATE TABLE PESSOA_FOTO1 (
  ftoCodPessoa INT NOT NULL,
  ftoFoto LONGBLOB,
  PRIMARY KEY (ftoCodPessoa)
);
CREATE TABLE PESSOA_FUNC (
  pfuCodPessoa INT NOT NULL,
  pfuCategTrab VARCHAR(255),
  pfuClasseContrib VARCHAR(255),
  pfuCodBancoPgto VARCHAR(255),
  pfuCodGRPS INT,
  pfuCodLotacao VARCHAR(255),
  pfuCodMaoObra VARCHAR(255),
  pfuCodPessoaSuperv INT,
  pfuCodRecebimento VARCHAR(255),
  pfuCodTime VARCHAR(255),
  pfuDireitoBaixada INT,
  pfuDtInicioContrato DATETIME,
  pfuDtTerminoContrato DATETIME,
  pfuDtTermProrrogContr DATETIME,
  pfuESCodCateg VARCHAR(255),
  pfuESGrauExp VARCHAR(255),
  pfuESIndMV VARCHAR(255),
  pfuESIndSimples VARCHAR(255),
  pfuMotivoContrato VARCHAR(255),
  pfuNroDigCCorrente VARCHAR(255),
  pfuObservacao VARCHAR(255),
  pfuOcorrencia VARCHAR(255),
  pfuTipoContrato VARCHAR(255),
  pfuTipoSalario VARCHAR(255),
  pfuDataAdmissao DATETIME,
  PRIMARY KEY (pfuCodPessoa)
);
CREATE TABLE PESSOA_JURIDICA (
  pjuCodPessoa INT NOT NULL,
  pjuCEINumero VARCHAR(255),
  pjuCGCCompleto VARCHAR(255),
  pjuCPFNumeroDigito VARCHAR(255),
  pjuEspecialidade VARCHAR(255),
  pjuInscrEstadual VARCHAR(255),
  pjuInscrMunicipal VARCHAR(255),
  pjuNomeContato VARCHAR(255),
  PRIMARY KEY (pjuCodPessoa)
);
CREATE TABLE PESSOA_PESS (
  pesCodPessoa INT NOT NULL,
  pesCandidato SMALLINT,
  pesEmail VARCHAR(255),
  pesEmailPessoal VARCHAR(255),
  pesEndBairro VARCHAR(255),
  pesEndCEP VARCHAR(255),
  pesEndCidade VARCHAR(255),
  pesEndComplem VARCHAR(255),
  pesEndEstado VARCHAR(255),
  pesEndNumero VARCHAR(255),
  pesEndRua VARCHAR(255),
  pesESEndTpLogradouro VARCHAR(255),
  pesFax VARCHAR(255),
  pesGpid VARCHAR(255),
  pesMatrExterna INT,
  pesNomeExtenso VARCHAR(255),
  pesNomeReduzido VARCHAR(255),
  pesNroFilial INT,
  pesSapid VARCHAR(255),
  pesTelCelular VARCHAR(255),
  pesTelComercial VARCHAR(255),
  pesTelefone VARCHAR(255),
  pesTipoPessoa VARCHAR(255),
  pesUserID VARCHAR(255),
  pesRamal VARCHAR(255),
  PRIMARY KEY (pesCodPessoa)
);
CREATE TABLE PES_CAND_HIST_SELECAO (
  CodPessoa INT NOT NULL,
  CodEmpresa VARCHAR(60),
  CodProcSeletivo VARCHAR(60),
  DataSelecao DATETIME,
  Resultado VARCHAR(255)
);
CREATE TABLE PES_CAND_HIST_SITUACAO (
  CodPessoa INT NOT NULL,
  DataSituacao DATETIME,
  Situacao VARCHAR(60),
  Observacao VARCHAR(255)
);
CREATE TABLE PES_CAND_TREINAMENTO (
  CodPessoa INT NOT NULL,
  CodCurso VARCHAR(60),
  DataInicio DATETIME,
  DataFim DATETIME,
  CargaHoraria DOUBLE
);
CREATE TABLE PES_PREFERENCIAS (
  CodPessoa INT NOT NULL,
  CodCargo VARCHAR(60),
  CodLotacao VARCHAR(60),
  Turno VARCHAR(60),
  Observacao VARCHAR(255),
  PRIMARY KEY (CodPessoa)
);
CREATE TABLE PES_SOLICITACAO_MOVIMENTO (
  CodSolicitante INT NOT NULL,
  NroSolicitacao INT NOT NULL,
  CodAprovador INT,
  CodEmpresaDestino VARCHAR(255),
  CodGPRSDestino INT,
  CodHorarioDestino VARCHAR(255),
  CodLotacDestino VARCHAR(255),
  CodPessoaMov INT,
  DataAprovacao DATETIME,
  DataInclusao DATETIME,
  Justificativa1 VARCHAR(255),
  Justificativa2 VARCHAR(255),
  Justificativa3 VARCHAR(255),
  Justificativa4 VARCHAR(255),
  NroFilialDestino INT,
  ObservacaoAprov1 VARCHAR(255),
  ObservacaoAprov2 VARCHAR(255),
  ObservacaoAprov3 VARCHAR(255),
  ObservacaoAprov4 VARCHAR(255),
  ObservacaoSolic1 VARCHAR(255),
  ObservacaoSolic2 VARCHAR(255),
  ObservacaoSolic3 VARCHAR(255),
  ObservacaoSolic4 VARCHAR(255),
  OrigemSolicitacao INT,
  Situacao INT,
  PRIMARY KEY (CodSolicitante, NroSolicitacao)
);
CREATE TABLE PONTO_MOVEL (
  codPes INT NOT NULL,
  Tipo SMALLINT NOT NULL,
  DataProc DATETIME NOT NULL,
  id INT,
  Status SMALLINT,
  Name VARCHAR(255),
  CPF VARCHAR(60),
  PIS VARCHAR(60),
  CTPS VARCHAR(60),
  Cell VARCHAR(60),
  Email VARCHAR(255),
  DepName VARCHAR(255),
  IvrRoute SMALLINT,
  TelAllow VARCHAR(60),
  CarNumber VARCHAR(60),
  State VARCHAR(60),
  DtAdmissao DATETIME,
  Empresa VARCHAR(60),
  Filial SMALLINT,
  ApiKey VARCHAR(255),
  PRIMARY KEY (codPes, Tipo, DataProc)
);
CREATE TABLE PROJETO (
  prjCodProjeto VARCHAR(255),
  prjDenominacao VARCHAR(255),
  prjHabilitado SMALLINT,
  prjCodEmpresa VARCHAR(255),
  prjCodCentroCusto VARCHAR(255),
  prjCodUnidade VARCHAR(255)
);
CREATE TABLE PROJETO_ATIVIDADE (
  CodAtividade VARCHAR(255),
  CodProjeto VARCHAR(255),
  Denominacao VARCHAR(255),
  Habilitado VARCHAR(255)
);
CREATE TABLE PROJETO_PESSOA (
  pjpCodPessoa INT,
  pjpCodProjeto VARCHAR(255),
  pjpCompetInicial INT,
  pjpCompetFinal INT,
  pjpParticipacao DOUBLE,
  pjpPreponderante SMALLINT,
  pjpReserva VARCHAR(255)
);
CREATE TABLE PROJETO_PESSOA_ATIV (
  pjpCodAtividade VARCHAR(255),
  pjpCodPessoa INT,
  pjpCodProjeto VARCHAR(255),
  pjpCompetFinal INT,
  pjpCompetInicial INT,
  pjpParticipacao DOUBLE,
  pjpPreponderante SMALLINT,
  pjpReserva VARCHAR(255)
);
CREATE TABLE PROJETO_PESSOA_ATIV_LOTAC (
  pjpCodAtividade VARCHAR(60) NOT NULL,
  pjpCodEmpresa VARCHAR(60) NOT NULL,
  pjpCodLotacao VARCHAR(60) NOT NULL,
  pjpCodPessoa INT NOT NULL,
  pjpCodProjeto VARCHAR(60) NOT NULL,
  pjpCompetInicial INT NOT NULL,
  pjpNroFilial INT NOT NULL,
  pjpCompetFinal INT,
  pjpParticipacao DOUBLE,
  pjpPreponderante SMALLINT,
  pjpReserva VARCHAR(255),
  PRIMARY KEY (pjpCodAtividade, pjpCodEmpresa, pjpCodLotacao, pjpCodPessoa, pjpCodProjeto, pjpCompetInicial, pjpNroFilial)
);
CREATE TABLE PROJETO_TIME (
  CodTime VARCHAR(255),
  Denominacao VARCHAR(255),
  Habilitado VARCHAR(255)
);
CREATE TABLE RACACOR (
  cadCodDetAssunto VARCHAR(60) NOT NULL,
  cadDenominacao VARCHAR(255),
  PRIMARY KEY (cadCodDetAssunto)
);
CREATE TABLE RACAURES (
  cadCodDetAssunto VARCHAR(60) NOT NULL,
  cadDenominacao VARCHAR(255),
  PRIMARY KEY (cadCodDetAssunto)
);
CREATE TABLE REL_SAL_CONTRIB (
  rscCmpSalCtbrP1_3 VARCHAR(255),
  rscCmpSalCtbrP2_3 VARCHAR(255),
  rscCmpSalCtbrP3_3 VARCHAR(255),
  rscCmpSalCtbrP4_3 VARCHAR(255),
  rscCmpSalCtbrP5_3 VARCHAR(255),
  rscCmpSalCtbrP6_3 VARCHAR(255),
  rscCodEmpresa VARCHAR(255),
  rscCodMotivo_2 VARCHAR(255),
  rscCodPessoa INT,
  rscDtCompet DATETIME,
  rscDtRecolh_1 DATETIME,
  rscPagina INT,
  rscParte INT,
  rscPercentual_2 DOUBLE,
  rscSalario_2 DOUBLE,
  rscSalContr_1 VARCHAR(255),
  rscTotal_3 DOUBLE,
  rscVlrRecolh_1 DOUBLE
);
CREATE TABLE RES_FASES_SELECAO (
  fasCodProcSeletivo VARCHAR(255),
  fasCodPessoa INT,
  fasCodFase VARCHAR(60),
  fasDenominacao VARCHAR(255),
  fasStatus VARCHAR(60)
);
CREATE TABLE RES_PROC_CANDIDATO (
  cnpCodProcesso VARCHAR(255),
  cnpCodPessoa INT,
  cnpCodLotacao VARCHAR(255),
  cnpCodCargo VARCHAR(255),
  cnpStatus SMALLINT
);
CREATE TABLE RES_PROC_SELETIVO (
  pslCodEmpresa VARCHAR(60) NOT NULL,
  pslCodProcSeletivo VARCHAR(60) NOT NULL,
  pslDataEncerramento DATETIME,
  pslDataInicio DATETIME,
  pslDenominacao VARCHAR(255),
  pslNroFilial INT,
  PRIMARY KEY (pslCodEmpresa, pslCodProcSeletivo)
);
CREATE TABLE RGL_GRUPO_HORARIO (
  CodEmpresa VARCHAR(255),
  CodGrupo VARCHAR(255),
  Descricao VARCHAR(255),
  HorasDiaPadrao DOUBLE
);
CREATE TABLE RGL_HISTORICO_DISCIPLINAR (
  hdcCodPessoa INT NOT NULL,
  hdcCodTipo VARCHAR(60) NOT NULL,
  hdcDataOcorrencia DATETIME NOT NULL,
  hdcCodMotivo VARCHAR(255),
  hdcNroDias INT,
  hdcObservacao VARCHAR(255),
  hdcObservacao1 VARCHAR(255),
  hdcObservacao2 VARCHAR(255),
  PRIMARY KEY (hdcCodPessoa, hdcCodTipo, hdcDataOcorrencia)
);
CREATE TABLE RGL_HISTORICO_GRATIFICACAO (
  CodPessoa INT,
  DataAlteracao DATETIME,
  CodMotivo VARCHAR(255),
  Denominacao VARCHAR(255),
  ValorGratificacao DOUBLE,
  VariacaoPercentual DOUBLE
);
CREATE TABLE RGL_HISTORICO_HORARIO (
  CodHorario VARCHAR(255),
  CodPessoa INT,
  DataAlteracao DATETIME,
  DataDocumento DATETIME,
  NroDocumento VARCHAR(255),
  Observacao VARCHAR(255),
  ObservacaoDocumento VARCHAR(255),
  TipoDocumento VARCHAR(255)
);
CREATE TABLE RGL_HISTORICO_SALARIAL (
  CodCargo VARCHAR(255),
  CodClasse VARCHAR(255),
  CodEmpresa VARCHAR(255),
  CodEmpresaCargo VARCHAR(255),
  CodGrupo VARCHAR(255),
  CodMotivo VARCHAR(255),
  CodPessoa INT,
  CodTabela VARCHAR(255),
  DataAlteracao DATETIME,
  DataVigencia DATETIME,
  Denominacao VARCHAR(255),
  NroFilial INT,
  NroMatricula INT,
  NroNivel INT,
  NroRegistro INT,
  ValorSalario DOUBLE,
  VariacaoPercentual DOUBLE
);
CREATE TABLE RGL_HIST_CONV_INTERM (
  CodPessoa INT NOT NULL,
  CodConv VARCHAR(60) NOT NULL,
  DataInicio DATETIME,
  DataFinal DATETIME,
  DtPrevPgto DATETIME,
  CodHorContrat VARCHAR(60),
  DscJornada1 VARCHAR(255),
  DscJornada2 VARCHAR(255),
  DscJornada3 VARCHAR(255),
  DscJornada4 VARCHAR(255),
  LocTrabIndLocal SMALLINT,
  LocTrabTpLograd VARCHAR(60),
  LocTrabDscLograd VARCHAR(255),
  LocTrabNrLograd VARCHAR(60),
  LocTrabComplem VARCHAR(255),
  LocTrabBairro VARCHAR(255),
  LocTrabCidade VARCHAR(255),
  LocTrabUF VARCHAR(60),
  LocTrabCEP VARCHAR(60),
  LocTrabCodMunic VARCHAR(60),
  Habilitado SMALLINT,
  CodEmpresa VARCHAR(60),
  NroFilial SMALLINT,
  NroMatrExterno INT,
  NroRegistro INT,
  PRIMARY KEY (CodPessoa, CodConv)
);
CREATE TABLE RGL_HORARIO (
  CodEmpresa VARCHAR(60) NOT NULL,
  CodHorario VARCHAR(60) NOT NULL,
  CHMensal DOUBLE,
  CHSemanal DOUBLE,
  CodGrupo VARCHAR(255),
  Descricao VARCHAR(255),
  Habilitado VARCHAR(255),
  PRIMARY KEY (CodEmpresa, CodHorario)
);
CREATE TABLE RGL_HORARIO_CALENDARIO (
  CodEmpresa VARCHAR(255),
  CodGrupo VARCHAR(255),
  dia DATETIME,
  TipoOcorrencia INT
);
CREATE TABLE RGL_HORARIO_DIA (
  CodHorario VARCHAR(255),
  Descanso SMALLINT,
  DiaSemana INT,
  HoraFimTurno1 INT,
  HoraFimTurno2 INT,
  HoraInicioTurno1 INT,
  HoraInicioTurno2 INT,
  HorasDia DOUBLE
);
CREATE TABLE RGL_MOTIVO_PUNICAO (
  mpdCodMotivo VARCHAR(60) NOT NULL,
  mpdClassificacao INT,
  mpdDescricao VARCHAR(255),
  mpdNroPontos INT,
  PRIMARY KEY (mpdCodMotivo)
);
CREATE TABLE RGL_TIPOOCORR_DISCIPLINAR (
  todCodTipo VARCHAR(60) NOT NULL,
  todDescricao VARCHAR(255),
  todESIntegraESocial SMALLINT,
  todSuspendeAtividade SMALLINT,
  PRIMARY KEY (todCodTipo)
);
CREATE TABLE RUBRICA (
  rubcodempresa VARCHAR(255),
  rubCodigoRubrica VARCHAR(255),
  rubDenominacao VARCHAR(255),
  rubHabilitada SMALLINT
);
CREATE TABLE RUBRICA_FIXA (
  rfxCodEmpresa VARCHAR(60) NOT NULL,
  rfxCriCodEmpresa VARCHAR(60) NOT NULL,
  rfxCriNroFilial SMALLINT NOT NULL,
  rfxCriCodPessoa INT NOT NULL,
  rfxCodRubrica VARCHAR(60) NOT NULL,
  rfxReferencia DOUBLE,
  rfxValor DOUBLE,
  PRIMARY KEY (rfxCodEmpresa, rfxCriCodEmpresa, rfxCriNroFilial, rfxCriCodPessoa, rfxCodRubrica)
);
CREATE TABLE SAU_CIPA (
  cipCodCipa VARCHAR(255),
  cipCodEmpresa VARCHAR(255),
  cipDataInicio DATETIME
);
CREATE TABLE SAU_CIPA_MEMBRO (
  cipCodCargoCIPA VARCHAR(255),
  cipCodCipa VARCHAR(255),
  cipCodEmpresa VARCHAR(255),
  cipCodPessoa INT,
  cipDataFimEstabilidade DATETIME,
  cipDataFimMandato DATETIME
);
CREATE TABLE SINDICATO (
  sinCodSindicato VARCHAR(60) NOT NULL,
  sinEstabilDirSindic VARCHAR(255),
  sinHabilitado SMALLINT,
  sinNomeSindicato VARCHAR(255),
  PRIMARY KEY (sinCodSindicato)
);
CREATE TABLE SIS_AUDITORIA (
  DataHora DATETIME,
  CodUsuario VARCHAR(60),
  NroModulo SMALLINT,
  CodEmpresa VARCHAR(60),
  NomeEstacao VARCHAR(255),
  Descricao VARCHAR(255)
);
CREATE TABLE SIS_CONTROLE_SERVICO (
  Versao VARCHAR(20) NOT NULL,
  NroServico INT NOT NULL,
  DataExecucao DATETIME,
  PRIMARY KEY (Versao, NroServico)
);
CREATE TABLE SIS_CUSTOMIZACAO (
  NroModulo SMALLINT NOT NULL,
  Chave VARCHAR(60) NOT NULL,
  Descricao VARCHAR(255),
  Comando VARCHAR(255),
  PRIMARY KEY (NroModulo, Chave)
);
CREATE TABLE SIS_EMAIL_AVISO (
  TipoAviso SMALLINT NOT NULL,
  CodEmpresa VARCHAR(60) NOT NULL DEFAULT '',
  Destinatarios VARCHAR(255),
  ServidorSMTP VARCHAR(255),
  Remetente VARCHAR(255),
  PRIMARY KEY (TipoAviso, CodEmpresa)
);
CREATE TABLE SIS_MODULO (
  NroModulo INT NOT NULL,
  Nome VARCHAR(255),
  VersaoBD VARCHAR(20),
  ServicePack SMALLINT,
  PRIMARY KEY (NroModulo)
);
CREATE TABLE SIS_NIVEL (
  Nivel SMALLINT NOT NULL,
  Denominacao VARCHAR(255),
  Privilegio VARCHAR(10),
  PRIMARY KEY (Nivel)
);
CREATE TABLE SIS_OPCAO_MODULO (
  NroModulo SMALLINT NOT NULL,
  NroOpcao SMALLINT NOT NULL,
  Descricao VARCHAR(255),
  Valor VARCHAR(255),
  PRIMARY KEY (NroModulo, NroOpcao)
);
CREATE TABLE SIS_PARAMETRO_GEF (
  Nivel SMALLINT NOT NULL,
  CodEmpresa VARCHAR(60) NOT NULL DEFAULT '',
  NroFilial INT NOT NULL DEFAULT 0,
  NroParametro INT NOT NULL,
  Valor VARCHAR(255),
  PRIMARY KEY (Nivel, CodEmpresa, NroFilial, NroParametro)
);
CREATE TABLE SIS_PERFIL_FILIAL (
  CodEmpresa VARCHAR(255),
  CodPerfil VARCHAR(255),
  NroFilial INT
);
CREATE TABLE SIS_PERFIL_LOTACAO (
  CodEmpresa VARCHAR(255),
  CodLotacao VARCHAR(255),
  CodPerfil VARCHAR(255),
  NroFilial INT
);
CREATE TABLE SIS_PERFIL_TIPOPESSOA (
  CodPerfil VARCHAR(60),
  TipoPessoa VARCHAR(60)
);
CREATE TABLE SIS_USUARIO (
  CodUsuario VARCHAR(60) NOT NULL,
  Senha VARCHAR(60),
  Nivel SMALLINT,
  Restricao SMALLINT,
  PRIMARY KEY (CodUsuario)
);
CREATE TABLE SIS_USUARIO_HORARIO (
  CodUsuario VARCHAR(60) NOT NULL,
  DiaSemana SMALLINT NOT NULL,
  HoraInicio VARCHAR(5),
  HoraFim VARCHAR(5),
  PRIMARY KEY (CodUsuario, DiaSemana)
);
CREATE TABLE SIS_USUARIO_PERFIL (
  CodPerfil VARCHAR(255),
  CodUsuario VARCHAR(255)
);
CREATE TABLE SIS_USUARIO_RECURSO (
  CodUsuario VARCHAR(60) NOT NULL,
  NroModulo SMALLINT NOT NULL,
  ItemID VARCHAR(60) NOT NULL,
  Privilegio VARCHAR(10),
  CustomID VARCHAR(60)
);
CREATE TABLE SITUACAO (
  cadCodDetAssunto VARCHAR(60) NOT NULL,
  cadDenominacao VARCHAR(255),
  PRIMARY KEY (cadCodDetAssunto)
);
CREATE TABLE SITUACAO_PESSOA (
  sitCodPessoa INT,
  sitCodSituacao VARCHAR(255),
  sitDataFim DATETIME,
  sitDataInicio DATETIME
);
CREATE TABLE SOLICITACAO_DEPEND (
  CodEmpresa VARCHAR(60) NOT NULL,
  NroSolicitacao INT NOT NULL,
  CodAprovador INT,
  CodPessoaDepend INT,
  CodSolicitante INT,
  CpfDep VARCHAR(255),
  DataAprovacao DATETIME,
  DataInclusao DATETIME,
  DataNascDep DATETIME,
  EstadoCivil VARCHAR(255),
  NomeDepend VARCHAR(255),
  NomeMae VARCHAR(255),
  OrigemSolicitacao INT,
  SexoDepend VARCHAR(255),
  Status SMALLINT,
  TipoDepend VARCHAR(255),
  PRIMARY KEY (CodEmpresa, NroSolicitacao)
);
CREATE TABLE TABOCESO (
  cadCodDetAssunto VARCHAR(60) NOT NULL,
  cadDenominacao VARCHAR(255),
  PRIMARY KEY (cadCodDetAssunto)
);
CREATE TABLE TABOCOR (
  cadCodDetAssunto VARCHAR(60) NOT NULL,
  cadDenominacao VARCHAR(255),
  PRIMARY KEY (cadCodDetAssunto)
);
CREATE TABLE TAB_VERBASMOV (
  vbmCodEmpresa VARCHAR(60) NOT NULL,
  vbmCodPessoa INT NOT NULL,
  vbmDataCompetencia INT NOT NULL,
  vbmCodVerba VARCHAR(60) NOT NULL,
  vbmTipoFolha VARCHAR(60),
  vbmTipoFolhaSecund VARCHAR(60),
  vbmReferencia DOUBLE,
  vbmValor DOUBLE,
  PRIMARY KEY (vbmCodEmpresa, vbmCodPessoa, vbmDataCompetencia, vbmCodVerba)
);
CREATE TABLE TIPBENEF (
  cadCodDetAssunto VARCHAR(60) NOT NULL,
  cadDenominacao VARCHAR(255),
  PRIMARY KEY (cadCodDetAssunto)
);
CREATE TABLE TIPCONTR (
  cadCodDetAssunto VARCHAR(60) NOT NULL,
  cadDenominacao VARCHAR(255),
  PRIMARY KEY (cadCodDetAssunto)
);
CREATE TABLE TIPOALOJ (
  cadCodDetAssunto VARCHAR(60) NOT NULL,
  cadDenominacao VARCHAR(255),
  PRIMARY KEY (cadCodDetAssunto)
);
CREATE TABLE TIPOFOLHA (
  tflCodEmpresa VARCHAR(255),
  tflCodFolha VARCHAR(255),
  tflDenominFolha VARCHAR(255),
  tflDenominRotina VARCHAR(255),
  tflTipoFolha SMALLINT
);
CREATE TABLE TIPOFOLHA_HORARIO_RUBRICA (
  hrfCodEmpresa VARCHAR(255),
  hrfCodFolha VARCHAR(255),
  hrfCodHorario INT,
  hrfCodRubrica INT,
  hrfReferencia DOUBLE,
  hrfReserva VARCHAR(255),
  hrfValor DOUBLE
);
CREATE TABLE TIPOFOLHA_TIPOPESSOA (
  tftCodEmpresa VARCHAR(60) NOT NULL,
  tftCodFolha VARCHAR(60) NOT NULL,
  tftTipoPessoa VARCHAR(60) NOT NULL,
  PRIMARY KEY (tftCodEmpresa, tftCodFolha, tftTipoPessoa)
);
CREATE TABLE TIPOSAL (
  cadCodDetAssunto VARCHAR(60) NOT NULL,
  cadDenominacao VARCHAR(255),
  PRIMARY KEY (cadCodDetAssunto)
);
CREATE TABLE TIPO_AFASTAMENTO (
  tafTipoAfastamento VARCHAR(60) NOT NULL,
  tafAfetaFerias SMALLINT,
  tafAfetaRais SMALLINT,
  tafCodCAGED VARCHAR(255),
  tafCodFGTS VARCHAR(255),
  tafCodHomologNet VARCHAR(255),
  tafCodRAIS VARCHAR(255),
  tafCodRetHomologNet VARCHAR(255),
  tafDenominacao VARCHAR(255),
  tafReserva VARCHAR(255),
  tafRetCodCAGED VARCHAR(255),
  tafRetCodFGTS VARCHAR(255),
  tafRetCodRAIS VARCHAR(255),
  tafESIntegraESocial SMALLINT,
  tafESCodESocial VARCHAR(60),
  tafESContemplaCAT SMALLINT,
  tafIndEstabilidade SMALLINT,
  PRIMARY KEY (tafTipoAfastamento)
);
CREATE TABLE TIPO_DEPEND (
  tdpTipoDepend VARCHAR(60) NOT NULL,
  tdpDescTpDepend VARCHAR(255),
  tdpESTpDepESocial VARCHAR(255),
  tdpIRRFLimiteIdade INT,
  tdpReserva VARCHAR(255),
  tdpSFLimiteIdade INT,
  tdpTipoDepDIRF VARCHAR(255),
  tdpTipoDepDIRFESocial VARCHAR(255),
  tdpValidoIRRF SMALLINT,
  tdpValidoSF SMALLINT,
  PRIMARY KEY (tdpTipoDepend)
);
CREATE TABLE TIPO_MOVIMENTACAO (
  tpmCodTipMovim VARCHAR(60) NOT NULL,
  tpmCodCAGED VARCHAR(255),
  tpmCodESocial VARCHAR(255),
  tpmCodFGTS VARCHAR(255),
  tpmCodRAIS VARCHAR(255),
  tpmDenominacao VARCHAR(255),
  tpmFichaRegistro INT,
  tpmReserva VARCHAR(255),
  PRIMARY KEY (tpmCodTipMovim)
);
CREATE TABLE TIPO_PESSOA (
  tppCodTipoPessoa VARCHAR(60) NOT NULL,
  tppCodAgrupMatr VARCHAR(255),
  tppDenominacao VARCHAR(255),
  tppTipoVinculo SMALLINT,
  tppPesFisCad SMALLINT,
  tppTipoFisJur SMALLINT,
  tppHabilitado SMALLINT,
  tppCodEspAgrupMatr VARCHAR(60),
  tppCodRetencao VARCHAR(60),
  tppESTipoCategoria SMALLINT,
  tppESTipoVinculo SMALLINT,
  tppESTpRegimeTrab SMALLINT,
  tppESTpRegimePrev SMALLINT,
  tppESNatAtividade SMALLINT,
  tppESParticipaESocial SMALLINT,
  tppDVAtivo SMALLINT,
  tppImpCurriculo SMALLINT,
  PRIMARY KEY (tppCodTipoPessoa)
);
CREATE TABLE TPADCAGE (
  cadCodDetAssunto VARCHAR(60) NOT NULL,
  cadDenominacao VARCHAR(255),
  PRIMARY KEY (cadCodDetAssunto)
);
CREATE TABLE TPADFGTS (
  cadCodDetAssunto VARCHAR(60) NOT NULL,
  cadDenominacao VARCHAR(255),
  PRIMARY KEY (cadCodDetAssunto)
);
CREATE TABLE TPADRAIS (
  cadCodDetAssunto VARCHAR(60) NOT NULL,
  cadDenominacao VARCHAR(255),
  PRIMARY KEY (cadCodDetAssunto)
);
CREATE TABLE TPDEFIC (
  cadCodDetAssunto VARCHAR(60) NOT NULL,
  cadDenominacao VARCHAR(255),
  PRIMARY KEY (cadCodDetAssunto)
);
CREATE TABLE TPDPESOC (
  cadCodDetAssunto VARCHAR(60) NOT NULL,
  cadDenominacao VARCHAR(255),
  PRIMARY KEY (cadCodDetAssunto)
);
CREATE TABLE TPLOGRAD (
  cadCodDetAssunto VARCHAR(60) NOT NULL,
  cadDenominacao VARCHAR(255),
  PRIMARY KEY (cadCodDetAssunto)
);
CREATE TABLE TPMOTMOV (
  cadCodDetAssunto VARCHAR(60) NOT NULL,
  cadDenominacao VARCHAR(255),
  PRIMARY KEY (cadCodDetAssunto)
);
CREATE VIEW TPOCORDISCIPLINAR AS SELECT todCodTipo AS codTpOcor, todDescricao AS descricao,
  todSuspendeAtividade AS SuspendeAtividade, todESIntegraESocial AS ESIntegraESocial FROM RGL_TIPOOCORR_DISCIPLINAR;
CREATE TABLE TREINAM_NR (
  tnrCargaHoraria VARCHAR(255),
  tnrCodNorRegul VARCHAR(255),
  tnrCodPessoa INT,
  tnrData DATETIME,
  tnrDenominacao VARCHAR(255),
  tnrIntExt VARCHAR(255)
);
CREATE TABLE TRN_CARGO_CURSO (
  tccCodCargo VARCHAR(255),
  tccCodCurso VARCHAR(255),
  tccCodEmpCurso VARCHAR(255),
  tccCodEmpresa VARCHAR(255)
);
CREATE TABLE TRN_CURSO (
  crsCodCurso VARCHAR(255),
  crsCodEmpresa VARCHAR(255),
  crsExigido SMALLINT,
  crsTituloCurso VARCHAR(255),
  crsTreinamento VARCHAR(255)
);
CREATE TABLE UNIDADE_NEGOCIO (
  CodEmpresaLotacao VARCHAR(255),
  CodUnidade VARCHAR(255),
  Denominacao VARCHAR(255)
);
CREATE TABLE UNIDADE_NEGOCIO_X_LOTACAO (
  CodEmpresaLotacao VARCHAR(255),
  CodEmpresaLotacaoUnidade VARCHAR(255),
  CodLotacao VARCHAR(255),
  CodUnidade VARCHAR(255)
);
CREATE TABLE VINCRAIS (
  cadCodDetAssunto VARCHAR(60) NOT NULL,
  cadDenominacao VARCHAR(255),
  PRIMARY KEY (cadCodDetAssunto)
);
