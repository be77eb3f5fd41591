-- The least data a start needs (no licence key of any kind).
-- The user ADMIN (level 0, administrator) logs in with the password regpes80.

INSERT INTO INSTALACAO (insCustomID, insTipoPessoaPadrao, insGeraTrilha, insNumMatr, insControleMatricula, insMatriculaPorAgrupamento)
VALUES ('', '01', 1, 1, 1, 1);

INSERT INTO SIS_MODULO (NroModulo, Nome, VersaoBD, ServicePack) VALUES (4, 'Registros de Pessoal', '8.0', 18);

INSERT INTO SIS_NIVEL (Nivel, Denominacao, Privilegio) VALUES (0, 'Administrador', '3');
INSERT INTO SIS_USUARIO (CodUsuario, Senha, Nivel, Restricao) VALUES ('ADMIN', 'regpes80', 0, 0);
-- A second user, OPERADOR / operador80 (level 1, no level privilege): a privilege is a level (0 denied,
-- 1 consult and print, 2 include/alter, 3 delete); what is not listed here is denied.
INSERT INTO SIS_USUARIO (CodUsuario, Senha, Nivel, Restricao) VALUES ('OPERADOR', 'operador80', 1, 0);
INSERT INTO SIS_USUARIO_RECURSO (CodUsuario, NroModulo, ItemID, Privilegio) VALUES
  ('OPERADOR', 4, 'CADASTRO', '3'), ('OPERADOR', 4, 'TPDEPEND', '0'), ('OPERADOR', 4, 'TPMOVIM', '1'), ('OPERADOR', 4, 'TPAFAST', '3'),
  ('OPERADOR', 4, 'RELAT', '1'), ('OPERADOR', 4, 'RELANIV', '1');

-- Options the start reads: 4 this module, 5 admission, 6 projects, 9 security.
INSERT INTO SIS_OPCAO_MODULO (NroModulo, NroOpcao, Descricao, Valor) VALUES
  (4, 0, 'Aprovação de admissão (1 ativa)', '0'),
  (5, 1, 'Lote de informações na admissão (1 ativo)', '0'),
  (5, 2, 'Dias de aviso de vencimento de contrato', '10'),
  (5, 3, 'Rotina de vínculo de documentos do colaborador', '0'),
  (5, 4, 'Permite editar a data de admissão (1 sim)', '0'),
  (5, 5, 'Dias de aviso de retorno de afastamento', '10'),
  (6, 13, 'Tipo de rateio de projeto (0 nenhum, 1, 2)', '0'),
  (9, 1, 'Tamanho mínimo da senha (6 a 10)', '6'),
  (9, 2, 'Quantidade de senhas anteriores guardadas', '0'),
  (9, 3, 'Minutos de inatividade até o bloqueio do módulo (0 sem bloqueio)', '0'),
  (9, 4, 'Restrição de horário por usuário (1 ativa)', '0'),
  (9, 20, 'Usa agentes ADO (1 sim)', '0'),
  (9, 26, 'Oculta o gravador de telas (1 sim)', '0');

INSERT INTO EMPRESA (empCodEmpresa, empRazaoSocial, empTipoEmpresa) VALUES ('001', 'EMPRESA MODELO LTDA', '1');
INSERT INTO EMPRESA_DESCRITOR (dcrCodEmpresa, dcrCodEmpLotac, dcrCodEmpCargo, dcrCodEmpHorar, dcrCodEmpCCusto, dcrCodEmpRubrica,
  dcrCodEmpTabSalar, dcrCodEmpExMed, dcrCodEmpTpFolha) VALUES ('001', '001', '001', '001', '001', '001', '001', '001', '001');
INSERT INTO FILIAL (filCodEmpresa, filNroFilial, filNomeFilial, filHabilitado) VALUES ('001', 1, 'MATRIZ', 0), ('001', 2, 'FILIAL CAMPINAS', 0);

-- Edit masks of the documents (mscNroMascara: 4 CNPJ, 5 CEI, 6 CPF, 7 inscr. estadual, 8 inscr. municipal, 12 município IBGE, 13 identidade, 14 PIS).
INSERT INTO MASCARA_EDICAO (mscNroMascara, mscCodEmpresa, mscMascara, mscFormato) VALUES
  (4, 'global', '##.###.###/####-##', '@@.@@@.@@@/@@@@-@@'),
  (5, 'global', '##.###.#####/##', '@@.@@@.@@@@@/@@'),
  (6, 'global', '###.###.###-##', '@@@.@@@.@@@-@@'),
  (7, 'global', '###############', '@@@@@@@@@@@@@@@'),
  (8, 'global', '###############', '@@@@@@@@@@@@@@@'),
  (12, 'global', '#######', '@@@@@@@'),
  (13, 'global', '###############', '@@@@@@@@@@@@@@@'),
  (14, 'global', '###.#####.##-#', '@@@.@@@@@.@@-@');

-- One collaborator (person 1, registration 1 of company 001, branch 1), shared by the screens that show a person's records.
INSERT INTO TIPO_PESSOA (tppCodTipoPessoa, tppDenominacao, tppTipoFisJur, tppPesFisCad, tppHabilitado, tppCodAgrupMatr,
  tppESTipoCategoria, tppESTipoVinculo, tppESTpRegimeTrab, tppESTpRegimePrev, tppESNatAtividade, tppESParticipaESocial)
VALUES ('01', 'EMPREGADO', 1, 1, 0, '01', 1, 1, 1, 1, 1, 1);
INSERT INTO PESSOA_PESS (pesCodPessoa, pesCandidato, pesNomeExtenso, pesNomeReduzido, pesNroFilial, pesMatrExterna, pesTipoPessoa,
  pesEndRua, pesEndNumero, pesEndBairro, pesEndCidade, pesEndEstado, pesEndCEP)
VALUES (1, 0, 'JOSE DA SILVA', 'JOSE', 1, 1, '01', 'RUA DAS PALMEIRAS', '25', 'CENTRO', 'SAO PAULO', 'SP', '01001000');
INSERT INTO MATRICULA_EXTERNA (mteCodPessoa, mteCandidato, mteCodAgrupMatr, mteCodEmpresa, mteNomeExtenso, mteNroFilial, mteNroFilialChave, mteNroMatrExterno, mteUltSituacao)
VALUES (1, 0, '01', '001', 'JOSE DA SILVA', 1, 0, 1, '1');
INSERT INTO PESSOA_FISICA (pfiCodPessoa, pfiDataNascim, pfiSexo, pfiEstadoCivil, pfiNomeMae) VALUES (1, '1980-05-10', '1', '1', 'MARIA DA SILVA');
INSERT INTO PESSOA_FUNC (pfuCodPessoa, pfuDataAdmissao, pfuCodLotacao) VALUES (1, '2020-01-02', '');
INSERT INTO PESSOA_FIS_FUNC (pffCodPessoa, pffNroRegistro, pffValorSalario) VALUES (1, 1, 3000);
INSERT INTO SITUACAO (cadCodDetAssunto, cadDenominacao) VALUES ('1', 'ATIVO'), ('3', 'DESLIGADO');
INSERT INTO SITUACAO_PESSOA (sitCodPessoa, sitCodSituacao, sitDataInicio) VALUES (1, '1', '2020-01-02');

-- Cadastros ▸ Extensão do Cadastro de Pessoal (f76EstrutExtCadastro): one extension field.
INSERT INTO ESTRUT_CAMPO_USUARIO (ecuUsuNroSeql, ecuUsuNomeCampo, ecuUsuTipoCampo, ecuUsuTamanhoCampo, ecuUsuDecimais, ecuUsuEnumerado, ecuUsuObservacao)
VALUES (1, 'TAMANHO DA CAMISA', 1, 3, 0, 0, ''), (2, 'ADICIONAL DE FUNCAO', 2, 10, 2, 0, '');
-- Cadastros ▸ Grupos de Horários / Horários (f76HorarioGrupo, f76HorarioCadastro).
INSERT INTO RGL_GRUPO_HORARIO (CodEmpresa, CodGrupo, Descricao, HorasDiaPadrao) VALUES ('001', '01', 'ADMINISTRATIVO', 8);
INSERT INTO RGL_HORARIO (CodEmpresa, CodHorario, Descricao, CodGrupo, CHSemanal, CHMensal, Habilitado) VALUES ('001', '001', 'COMERCIAL 08-17', '01', 44, 220, '0');
-- Cadastros ▸ Tipos de Dependentes (fTpDepen).
INSERT INTO TIPO_DEPEND (tdpTipoDepend, tdpDescTpDepend, tdpValidoIRRF, tdpIRRFLimiteIdade, tdpValidoSF, tdpSFLimiteIdade, tdpReserva, tdpTipoDepDIRF, tdpESTpDepESocial, tdpTipoDepDIRFESocial)
VALUES ('3', 'FILHO(A) ATE 21 ANOS', 1, 21, 1, 14, '', '3', '03', '3');
INSERT INTO TPDPESOC (cadCodDetAssunto, cadDenominacao) VALUES ('03', 'FILHO(A) OU ENTEADO(A)');
-- Cadastros ▸ Tipos de Movimentação (fTpMovim).
INSERT INTO TIPO_MOVIMENTACAO (tpmCodTipMovim, tpmDenominacao, tpmFichaRegistro, tpmCodFGTS, tpmCodRAIS, tpmCodCAGED, tpmCodESocial, tpmReserva)
VALUES ('01', 'TRANSFERENCIA DE SETOR', 1, '', '', '', '', ''), ('02', 'ENTRADA POR TRANSFERENCIA', 1, '', '', '', '', '');
INSERT INTO MOVREMAG (cadCodDetAssunto, cadDenominacao) VALUES ('N1', 'TRANSFERENCIA PARA OUTRO ESTABELECIMENTO DA MESMA EMPRESA');
INSERT INTO MOVRAIS (cadCodDetAssunto, cadDenominacao) VALUES ('30', 'TRANSFERENCIA ENTRE ESTABELECIMENTOS COM ONUS');
INSERT INTO MOVCAGED (cadCodDetAssunto, cadDenominacao) VALUES ('70', 'TRANSFERENCIA DE ENTRADA');
INSERT INTO MOVESOC (cadCodDetAssunto, cadDenominacao) VALUES ('1', 'TRANSFERENCIA ENTRE ESTABELECIMENTOS');
-- Cadastros ▸ Tipos de Afastamentos (fTpAfast).
INSERT INTO TIPO_AFASTAMENTO (tafTipoAfastamento, tafDenominacao, tafAfetaFerias, tafAfetaRais, tafCodFGTS, tafCodRAIS, tafCodCAGED, tafRetCodFGTS, tafRetCodRAIS, tafRetCodCAGED, tafReserva, tafESIntegraESocial, tafESCodESocial, tafESContemplaCAT, tafIndEstabilidade)
VALUES ('10', 'DOENCA ATE 15 DIAS', 0, 0, '', '', '', '', '', '', '', 0, '', 0, 0);
INSERT INTO MOTAFAES (cadCodDetAssunto, cadDenominacao) VALUES ('01', 'ACIDENTE/DOENCA DO TRABALHO'), ('03', 'ACIDENTE/DOENCA NAO RELACIONADA AO TRABALHO');
-- Cadastros ▸ Tipos de Afastamentos (RAIS, FGTS), Tipos de Pessoa (IRRF retention), Reg. Legais ▸ Solicitação de Movimento (causes of rescission).
INSERT INTO AFARAIS (cadCodDetAssunto, cadDenominacao) VALUES ('10', 'ACIDENTE DO TRABALHO TIPICO'), ('40', 'DOENCA NAO RELACIONADA AO TRABALHO');
INSERT INTO AFAREMAG (cadCodDetAssunto, cadDenominacao) VALUES ('O1', 'ACIDENTE DO TRABALHO POR MAIS DE 15 DIAS'), ('P1', 'DOENCA POR MAIS DE 15 DIAS');
INSERT INTO CDRETIR (cadCodDetAssunto, cadDenominacao) VALUES ('0561', 'RENDIMENTO DO TRABALHO ASSALARIADO'), ('1708', 'SERVICOS PRESTADOS POR PESSOA JURIDICA');
INSERT INTO CAUSARES (cadCodDetAssunto, cadDenominacao) VALUES ('11', 'SEM JUSTA CAUSA POR INICIATIVA DO EMPREGADOR'), ('21', 'PEDIDO DE DEMISSAO');
-- Cadastros ▸ Tipos de Ocorrências Disciplinares (f76DisciplinaTpOcorr).
INSERT INTO RGL_TIPOOCORR_DISCIPLINAR (todCodTipo, todDescricao, todSuspendeAtividade, todESIntegraESocial) VALUES ('01', 'ADVERTENCIA ESCRITA', 0, 0);
-- Cadastros ▸ Dirigentes Sindicais (fDirSind): person 1 leads union 01.
INSERT INTO SINDICATO (sinCodSindicato, sinNomeSindicato, sinEstabilDirSindic, sinHabilitado) VALUES ('01', 'SINDICATO DOS EMPREGADOS NO COMERCIO', '12', 0);
INSERT INTO CARGOSIN (cadCodDetAssunto, cadDenominacao) VALUES ('1', 'DIRETOR');
INSERT INTO DIR_SINDICAL (disCodEmpresa, disCodPessoa, disCodSindicato, disDtInicioMandato, disCodCargoSind, disDtFimMandato, disDtFimEstabilidade, disObservacao)
VALUES ('001', 1, '01', '2024-01-01', '1', '2026-12-31', '2027-12-31', '');
-- Cadastros ▸ Motivos de Ocorrências Disciplinares (f76DisciplinaMotPunicao).
INSERT INTO RGL_MOTIVO_PUNICAO (mpdCodMotivo, mpdDescricao, mpdNroPontos, mpdClassificacao) VALUES ('01', 'ATRASO INJUSTIFICADO', 1, 1);
-- Cadastros ▸ Alojamentos (F77AlojamentoCadastro).
INSERT INTO TIPOALOJ (cadCodDetAssunto, cadDenominacao) VALUES ('1', 'REPUBLICA');
INSERT INTO ESTADO (cadCodDetAssunto, cadDenominacao) VALUES ('SP', 'SAO PAULO');
INSERT INTO ALJ_CAD_ALOJAMENTO (alcCodAlojamento, alcCodEmpresa, alcRazaoSocial, alcNomeFantasia, alcTipoAlojamento, alcTipoEmpresa, alcNroVagas, alcNroVagasDisp, alcVagasOcup, alcEndRua, alcEndNumero, alcEndCidade, alcEndEstado)
VALUES ('01', '001', 'ALOJAMENTO CENTRAL', 'CENTRAL', '1', 1, 10, 10, 0, 'RUA DAS FLORES', '100', 'SAO PAULO', 'SP');
-- Cadastros ▸ Solicitação de Inclusão de Dependente (F77CadSolicDepend): one approved request of person 1
-- (an open one, Status 0, makes the company choice ask about pending requests).
INSERT INTO SOLICITACAO_DEPEND (CodEmpresa, NroSolicitacao, CodSolicitante, NomeDepend, DataNascDep, SexoDepend, EstadoCivil, NomeMae, TipoDepend, CpfDep, DataInclusao, Status, OrigemSolicitacao, CodPessoaDepend)
VALUES ('001', 1, 1, 'ANA DA SILVA', '2015-03-20', '0', '1', 'MARIA SOUZA', '3', '', '2026-12-01', 1, 0, 1),
       ('001', 2, 1, 'PEDRO DA SILVA', '2020-07-10', '1', '1', 'MARIA SOUZA', '3', '', '2026-12-10', 0, 0, 1);
-- Cadastros ▸ Controle de Baixada (f77Baixada, f77BaixadaHist, f77BaixadaMunicipio): person 1 has the benefit.
INSERT INTO BXDBENEF (cadCodDetAssunto, cadDenominacao) VALUES ('1', 'PASSAGEM RODOVIARIA');
INSERT INTO CAD_MUNICIPIO (Codigo, Denominacao, Estado) VALUES ('3550308', 'SAO PAULO', 'SP');
INSERT INTO BXD_MUNICIPIO (CodEmpresa, CodMunicipio, Filial, TpBenef, Valor) VALUES ('001', 3550308, 1, '1', 250);
UPDATE PESSOA_FUNC SET pfuDireitoBaixada = 1 WHERE pfuCodPessoa = 1;
INSERT INTO BXD_BAIXADA (CodPessoa, Baixadas, DiasUteis, DtInicBenef, DtInicDireito, Intervalo, TpBenef, Valor) VALUES (1, 1, 5, '2024-01-02', '2024-04-01', 90, '1', 250);
INSERT INTO BXD_BAIXADA_DET (CodPessoa, Compet, InicDireito, DtCadastro, DtViagem, DtRetorno, DtFolga, DtCompensacao, DtDireitoProx, DiasUteis, Status, Valor)
VALUES (1, 202404, '2024-04-01', '2024-03-25', '2024-04-01', '2024-04-08', '2024-04-01', '2024-04-08', '2024-06-30', 5, 1, 250);
INSERT INTO BXD_HIST_BAIXADA (CodPessoa, Baixadas, DiasUteis, DtCadastro, DtInicDir, DtViagem, DtFolga, DtRetorno, Status, TpBenef, Valor)
VALUES (1, 1, 5, '2024-03-25', '2024-01-02', '2024-04-01', '2024-04-01', '2024-04-08', 1, '1', 250);
-- Grupo Bancário of Controle de Baixada ▸ Relatórios (f77BaixadaRelatorio) and Ficha de Salário Maternidade (f77RelSalMat).
INSERT INTO BANCO_AGRUPAMENTO (bcaCodAgrup, bcaDenominacao, bcaAgenciaEmp, bcaDigAgenEmp, bcaContaEmp, bcaDigContaEmp, bcaNroContrato)
VALUES ('1', 'BANCOS DA FOLHA', '1234', '5', '12345', '6', '900001'), ('2', 'BANCOS DOS ESTAGIARIOS', '4321', '0', '54321', '9', '900002');

-- Reg. Legais ▸ Afastamentos (f76HistoricoAfastamentosNv): one ended leave of person 1.
INSERT INTO HIST_AFASTAMENTO (hafCodPessoa, hafTipoAfastamento, hafDataInicioAfast, hafDataRetorno, hafMotivoAfastamento, hafObservacao, hafCodEmpresa, hafNroFilial, hafNroMatrExterno, hafNroRegistro)
VALUES (1, '10', '2025-03-10', '2025-03-20', '', 'GRIPE', '001', 1, 1, 1);
-- Reg. Legais ▸ Movimentação (fMovimento, f76TransfColab): global eSocial parameter 1, the kind of eSocial registration number (1 free text, 4 by function).
INSERT INTO ESO_PARAMETRO (Nivel, CodEmpresa, NroFilial, NroParametro, Valor) VALUES (0, '', 0, 1, '1');
-- Movimentação, Movimentação Coletiva, Históricos ▸ Movimentação, Lotação, Descanso PJ: Tipos de Motivos de Movimentação (TPMOTMOV).
INSERT INTO TPMOTMOV (cadCodDetAssunto, cadDenominacao) VALUES ('1', 'SOLICITACAO DO COLABORADOR'), ('2', 'NECESSIDADE DA EMPRESA');
-- Reg. Legais ▸ Ficha de Registro Eletrônica (f76FichaRegistro), Gerenciador de Fotos (F77GerFotos): the branch's documents
-- and address, person 1's position, union and schedule, and a photo (a 24x32 PNG).
UPDATE FILIAL SET filCGCCompleto = '12345678000190', filCodAtivEcon = '4711302', filEndRua = 'AVENIDA PAULISTA', filEndNumero = '1000',
  filEndBairro = 'BELA VISTA', filEndCidade = 'SAO PAULO', filEndEstado = 'SP', filEndCEP = '01310100', filCodMunIBGE = '3550308'
WHERE filCodEmpresa = '001' AND filNroFilial = 1;
INSERT INTO CES_CARGO (CodEmpresa, CodCargo, Denominacao, Habilitado, CargoConfianca) VALUES ('001', '01', 'CHEFE DE SETOR', '0', 1);
UPDATE PESSOA_FIS_FUNC SET pffCodCargo = '01', pffCodSindicato = '01', pffCodHorario = '001' WHERE pffCodPessoa = 1;
INSERT INTO PESSOA_FOTO1 (ftoCodPessoa, ftoFoto) VALUES (1, 0x89504e470d0a1a0a0000000d4948445200000018000000200802000000873c2f6f0000005a4944415478da63b870e3015510c3083728206102450601f56322920dc26a0a1eb318483505975943c22082a660356b64851135d31135533635f31a1572ff604a90449a82691603d9a6a099c5408929c8668d1a346ad0a0320800e294cc5402462b600000000049454e44ae426082);
-- The week of schedule 001 (Jornada Trabalho of the Ficha): 1 Sunday (rest) to 7 Saturday, hours as hhmm.
INSERT INTO RGL_HORARIO_DIA (CodHorario, DiaSemana, HoraInicioTurno1, HoraFimTurno1, HoraInicioTurno2, HoraFimTurno2, Descanso, HorasDia) VALUES
  ('001', 1, 0, 0, 0, 0, 1, 0), ('001', 2, 800, 1200, 1300, 1700, 0, 8), ('001', 3, 800, 1200, 1300, 1700, 0, 8), ('001', 4, 800, 1200, 1300, 1700, 0, 8),
  ('001', 5, 800, 1200, 1300, 1700, 0, 8), ('001', 6, 800, 1200, 1300, 1700, 0, 8), ('001', 7, 800, 1200, 0, 0, 0, 4);
-- Ficha Financeira of the Ficha: pay-item group 3, subgroup 01 (the base salary, item 1) in March 2025.
INSERT INTO GRUPAMENTO (gsgCodEmpresa, gsgCodGrupo, gsgCodSubGrupo, gsgDenomGrupamento) VALUES ('001', 3, '01', 'SALARIO BASE');
INSERT INTO RUBRICA (rubcodempresa, rubCodigoRubrica, rubDenominacao, rubHabilitada) VALUES ('001', '1', 'SALARIO', 0);
INSERT INTO GRUPAMENTO_RUBRICA (grrCodEmpresa, grrCodGrupo, grrCodigoRubrica, grrCodSubGrupo, grrFatorMultipl, grrFatorDivisao, grrReferValor) VALUES ('001', 3, '1', '01', 1, 1, 1);
-- Reg. Legais ▸ Solicitação de Movimento (f77CadSolicMovimento): an approved request by person 1 to move person 4
-- (approved, so the company choice does not warn of pending requests).
INSERT INTO PES_SOLICITACAO_MOVIMENTO (CodSolicitante, NroSolicitacao, CodPessoaMov, CodAprovador, DataInclusao, DataAprovacao, CodEmpresaDestino, NroFilialDestino,
  CodLotacDestino, CodHorarioDestino, Justificativa1, ObservacaoAprov1, OrigemSolicitacao, Situacao)
VALUES (1, 1, 4, 1, '2025-05-02', '2025-05-05', '001', 1, '01', '001', 'REFORCO DA EQUIPE', 'DE ACORDO', 0, 1);
-- Reg. Legais ▸ Substituto Função de Confiança (F77Substitutos): person 4 (active, same position and schedule as person 1)
-- stands in for person 1 in the trust position G1 of table T1.
INSERT INTO PESSOA_PESS (pesCodPessoa, pesCandidato, pesNomeExtenso, pesNomeReduzido, pesNroFilial, pesMatrExterna, pesTipoPessoa)
VALUES (4, 0, 'MARIA OLIVEIRA', 'MARIA', 1, 4, '01');
INSERT INTO MATRICULA_EXTERNA (mteCodPessoa, mteCandidato, mteCodAgrupMatr, mteCodEmpresa, mteNomeExtenso, mteNroFilial, mteNroFilialChave, mteNroMatrExterno, mteUltSituacao)
VALUES (4, 0, '01', '001', 'MARIA OLIVEIRA', 1, 0, 4, '1');
INSERT INTO PESSOA_FISICA (pfiCodPessoa, pfiDataNascim, pfiSexo, pfiEstadoCivil) VALUES (4, '1985-09-15', '0', '1');
INSERT INTO PESSOA_FUNC (pfuCodPessoa, pfuDataAdmissao, pfuDtInicioContrato, pfuCodLotacao) VALUES (4, '2021-03-01', '2021-03-01', '01');
INSERT INTO PESSOA_FIS_FUNC (pffCodPessoa, pffNroRegistro, pffValorSalario, pffCodCargo, pffCodHorario, pffCodSindicato) VALUES (4, 4, 2800, '01', '001', '01');
INSERT INTO SITUACAO_PESSOA (sitCodPessoa, sitCodSituacao, sitDataInicio) VALUES (4, '1', '2021-03-01');
INSERT INTO GRATIFICACAO (gtfCodEmpresa, gtfCodTabela, gtfDataVigencia, gtfDenominacao) VALUES ('001', 'T1', '2024-01-01', 'FUNCOES GRATIFICADAS');
INSERT INTO GRATIF_VALOR (gvlCodEmpresa, gvlCodGratificacao, gvlCodTabela, gvlDataVigencia, gvlDenominacao, gvlValorGratificacao) VALUES ('001', 'G1', 'T1', '2024-01-01', 'CHEFIA DE SETOR', 500);
INSERT INTO GRATIF_PESSOA (gpsCodGratificacao, gpsCodPessoa, gpsCodTabela, gpsDataVigencia, gpsDataIniFuncConf, gpsDataFimFuncConf, gpsIncorporaFuncao) VALUES ('G1', 1, 'T1', '2024-01-01', '2024-01-01', NULL, 0);
INSERT INTO HIST_FUNCAO_CONFIANCA (CodPessoaTitular, CodPessoaSubstituto, CodEmpresaTit, FilialTit, CodTabelaTit, DataVigenciaTit, CodGratificacaoTit,
  CodEmpresaSub, FilialSub, DataDesignacao, CodAtoDesignacao, DataDispensa, TipoAtrib, TipoSubs, Valor, OBS)
VALUES (1, 4, '001', 1, 'T1', '2024-01-01', 'G1', '001', 1, '2025-01-10', 'PORT-01/2025', NULL, 0, 0, 500, 'FERIAS DO TITULAR');
-- Históricos ▸ Movimentação (fHstMov).
INSERT INTO HIST_MOVIMENTACAO (hmvCodPessoa, hmvDataMovimentacao, hmvTipoMovimentacao, hmvCodEmpresa, hmvNroFilial, hmvNroMatrExterno, hmvNroRegistro, hmvCodMovimCAGED, hmvCodMovimRAIS)
VALUES (1, '2024-06-01', '01', '001', 1, 1, 1, '', '');
-- Históricos ▸ Salarial (f77HistoricoSalarial), Manutenção ▸ Cópia de Cadastro Individual (f77RotCopCadInd): the reasons.
INSERT INTO HSTSALAR (cadCodDetAssunto, cadDenominacao) VALUES ('01', 'ADMISSAO'), ('02', 'PROMOCAO');
INSERT INTO RGL_HISTORICO_SALARIAL (CodPessoa, DataAlteracao, DataVigencia, CodMotivo, Denominacao, ValorSalario, CodEmpresa, NroFilial, NroMatricula, NroRegistro)
VALUES (1, '2020-01-02', '2020-01-02', '01', 'ADMISSAO', 2500, '001', 1, 1, 1), (1, '2024-06-01', '2024-06-01', '02', 'PROMOCAO', 3000, '001', 1, 1, 1);
-- Históricos ▸ Férias (fFeriasHistPerAqs): one acquisition period and its leave.
INSERT INTO HIST_FERIAS_AQS (hfaCodPessoa, hFAInicPerAquisitivo, hfaFimPerAquisitivo, hfaQtdeDiasDireito, hfaDiasSaldo, hfaQtdeDiasPerdidos, hfaQtdeFaltas, hfaDiasAntecipacao, hfaCodEmpresa, hfaNroFilial, hfaNroMatrExterno, hfaNroRegistro)
VALUES (1, '2020-01-02', '2021-01-01', 30, 0, 0, 0, 0, '001', 1, 1, 1);
INSERT INTO HIST_FERIAS_GOZO (hfgCodPessoa, hfgInicPerAquisitivo, hfgFimPerAquisitivo, hfgNroPeriodoGozo, hfgInicUsoFruicao, hfgFimUsoFruicao, hfgDiasGozados, hfgDataRetorno, hfgDataPagamento, hfgAbonoPecuniario, hfgAdto13Salario)
VALUES (1, '2020-01-02', '2021-01-01', 1, '2021-02-01', '2021-03-02', 30, '2021-03-03', '2021-01-29', '0', 0);
-- Históricos ▸ Lotação (f76HistoricoLotacao): person 1 in lotação 01.
INSERT INTO LOTACAO (lotCodEmpresa, lotCodLotacao, lotDenominacao, lotHabilitado, lotTipoLotacao) VALUES ('001', '01', 'ADMINISTRACAO', 0, 1), ('001', '02', 'PRODUCAO', 0, 0);
UPDATE PESSOA_FUNC SET pfuCodLotacao = '01' WHERE pfuCodPessoa = 1;
INSERT INTO HIST_LOTACAO (hltCodPessoa, hltDataEntrada, hltCodEmpresa, hltCodLotacao, hltNroFilial, hltNroMatrExterno, hltNroRegistro)
VALUES (1, '2020-01-02', '001', '01', 1, 1, 1);
-- Históricos ▸ Códigos GFIP/eSocial (f76HistoricoCodGfip).
INSERT INTO HIST_COD_GFIP (hcgCodPessoa, hcgDataCodigo, hcgCategTrab, hcgClasseContrib, hcgOcorrencia, hcgESCodCateg, hcgESGrauExp, hcgCodEmpresa, hcgNroFilial, hcgNroMatrExterno, hcgNroRegistro)
VALUES (1, '2020-01-02', '01', '', '00', '101', '1', '001', 1, 1, 1);
-- Históricos ▸ Disciplinar (f76HistoricoDisciplinar).
INSERT INTO RGL_HISTORICO_DISCIPLINAR (hdcCodPessoa, hdcCodTipo, hdcDataOcorrencia, hdcCodMotivo, hdcNroDias, hdcObservacao) VALUES (1, '01', '2025-02-03', '01', 0, 'ATRASO DE 2 HORAS');
-- Históricos ▸ Substituição (f76HistoricoSubstituicao): person 1 was admitted in place of person 3, dismissed.
INSERT INTO MOTVOSAI (cadCodDetAssunto, cadDenominacao) VALUES ('01', 'PEDIDO DE DEMISSAO');
INSERT INTO MOTCONTR (cadCodDetAssunto, cadDenominacao) VALUES ('01', 'SUBSTITUICAO DE EMPREGADO');
UPDATE PESSOA_FUNC SET pfuMotivoContrato = '01', pfuDtInicioContrato = '2020-01-02' WHERE pfuCodPessoa = 1;
INSERT INTO PESSOA_PESS (pesCodPessoa, pesCandidato, pesNomeExtenso, pesNomeReduzido, pesNroFilial, pesMatrExterna, pesTipoPessoa)
VALUES (3, 0, 'PEDRO SANTOS', 'PEDRO', 1, 3, '01');
INSERT INTO MATRICULA_EXTERNA (mteCodPessoa, mteCandidato, mteCodAgrupMatr, mteCodEmpresa, mteNomeExtenso, mteNroFilial, mteNroFilialChave, mteNroMatrExterno, mteUltSituacao)
VALUES (3, 0, '01', '001', 'PEDRO SANTOS', 1, 0, 3, '3');
INSERT INTO PESSOA_FISICA (pfiCodPessoa, pfiDataNascim, pfiSexo, pfiEstadoCivil) VALUES (3, '1975-02-20', '1', '1');
INSERT INTO PESSOA_FUNC (pfuCodPessoa, pfuDataAdmissao, pfuDtInicioContrato, pfuCodLotacao) VALUES (3, '2015-04-01', '2015-04-01', '01');
INSERT INTO PESSOA_FIS_FUNC (pffCodPessoa, pffNroRegistro, pffValorSalario, pffCodCargo, pffDtRescisao, pffCodMotivoSaida) VALUES (3, 3, 2500, '01', '2019-12-20', '01');
INSERT INTO SITUACAO_PESSOA (sitCodPessoa, sitCodSituacao, sitDataInicio) VALUES (3, '1', '2015-04-01'), (3, '3', '2019-12-20');
INSERT INTO HIST_SUBSTITUICAO (CodPessoa, CodPessoaDemitido) VALUES (1, 3);
-- Históricos ▸ Vistos (f76HistoricoVisto).
INSERT INTO CST_ORC_HISTORICO (ohsCodPessoa, ohsNroVisto, ohsTpVisto, ohsVectoVisto) VALUES (1, 'V123456', 2, '2027-06-30');
-- Históricos ▸ Licença Prêmio (f77LicPremioHistPerAqs): one acquisition period and its programme (leave 1 of
-- competence 2021/03, 6 days), shaped as the screen writes them; Editar reads the programme.
INSERT INTO HIST_LIC_PREMIO_GOZO (hlgCodPessoa, hlgInicPerAquisitivo, hlgFimPerAquisitivo, hlgInicUsofruicao, hlgFimUsofruicao, hlgTipoLicenca, hlgAbonoPecuniario, hlgCompetPagamento, hlgNroSeq, hlgNroDias, hlgAlteracaoManual, hlgStatus, hlgSituacao, hlgObservacao)
VALUES (1, '2020-01-02', '2021-01-01', '2021-03-01', '2021-03-06', 1, 0, 202103, 1, 6, 1, 1, 0, 'PRIMEIRO PERIODO');
INSERT INTO LIC_PREMIO_PROGRAMACAO (lppCodPessoa, lppCompetLP, lppNroSeq, lppInicPerAquisitivo, lppFimPerAquisitivo, lppCodEmpresa, lppNroMatrExterno, lppInicUsofruicao, lppFimUsofruicao, lppTipoLicenca, lppAbonoPecuniario, lppCompetPagamento, lppNroDias, lppStatus, lppHistorico, lppSituacao, lppObservacao)
VALUES (1, 202103, 1, '2020-01-02', '2021-01-01', '001', 1, '2021-03-01', '2021-03-06', 1, 0, 202103, 6, 1, 1, 0, 'PRIMEIRO PERIODO');
-- Históricos ▸ Contribuição Sindical (fHstContSind): module option 4/2 names the pay-item group 5; one month paid to union 01.
INSERT INTO SIS_OPCAO_MODULO (NroModulo, NroOpcao, Descricao, Valor) VALUES (4, 2, 'Grupo de rubricas da contribuição sindical', '5');
INSERT INTO GRUPO (grpCodEmpresa, grpCodGrupo, grpDenominacao) VALUES ('001', '5', 'CONTRIBUICAO SINDICAL');
INSERT INTO RUBRICA (rubcodempresa, rubCodigoRubrica, rubDenominacao, rubHabilitada) VALUES ('001', '500', 'CONTRIBUICAO SINDICAL', 0);
INSERT INTO GRUPAMENTO_RUBRICA (grrCodEmpresa, grrCodGrupo, grrCodigoRubrica, grrCodSubGrupo) VALUES ('001', 5, '500', '');
-- Relatórios ▸ Ficha de Anotações CTPS ▸ Busca Folhas (f77FichaAnotacaoCTPS): the monthly payroll 101 of March 2025.
INSERT INTO TIPOFOLHA (tflCodEmpresa, tflCodFolha, tflDenominFolha, tflTipoFolha) VALUES ('001', '101', 'FOLHA MENSAL', 1);
INSERT INTO PARAM_CALCULO (pcaCodEmpresa, pcaDataCompetencia, pcaCodFolha, pcaDtInicVigencia, pcaDtFimVigencia, pcaCaracFolha, pcaValidFolha)
VALUES ('001', 202503, 101, '2025-03-01', '2025-03-31', 0, 0);
INSERT INTO FICHAFINANC_HEADER (fihCodPessoa, fihCodEmpresa, fihNroFilial, fihNroMatrExterno, fihDataCompet, fihTipoFolha, fihTipoFolhaSecund, fihDtInicVigencia, fihCaracFolha, fihCodSindicato, fihCodLotacao)
VALUES (1, '001', 1, 1, 202503, '1', '0', '2025-03-01', '1', '01', '01');
INSERT INTO FICHAFINANC_DETALHE (finCodPessoa, finDataCompet, finTipoFolha, finTipoFolhaSecund, finDtInicVigencia, finCaracFolha, finCodigoRubrica, finValorMonetario)
VALUES (1, 202503, '1', '0', '2025-03-01', '1', 500, 100), (1, 202503, '1', '0', '2025-03-01', '1', 1, 3000);
-- Históricos ▸ Convocações Trabalho Intermitente (f77HistoricoConvTrabInterm).
INSERT INTO RGL_HIST_CONV_INTERM (CodPessoa, CodConv, DataInicio, DataFinal, DtPrevPgto, CodHorContrat, DscJornada1, LocTrabIndLocal, LocTrabDscLograd, LocTrabNrLograd, LocTrabCidade, LocTrabUF, Habilitado, CodEmpresa, NroFilial, NroMatrExterno, NroRegistro)
VALUES (1, 'CONV001', '2025-04-01', '2025-04-05', '2025-05-05', '01', '08:00 AS 17:00', 1, 'RUA DAS FLORES', '100', 'SAO PAULO', 'SP', 1, '001', 1, 1, 1);
-- Movimentação Coletiva, Alteração da Data de Admissão, Reajuste de Campos de Extensão and Convocação Intermitente's pick lists.
INSERT INTO TIPCONTR (cadCodDetAssunto, cadDenominacao) VALUES ('01', 'PRAZO INDETERMINADO'), ('02', 'PRAZO DETERMINADO');
INSERT INTO TIPOSAL (cadCodDetAssunto, cadDenominacao) VALUES ('1', 'MENSALISTA'), ('2', 'HORISTA');
INSERT INTO TPLOGRAD (cadCodDetAssunto, cadDenominacao) VALUES ('01', 'RUA'), ('02', 'AVENIDA');
-- Históricos ▸ Multiambientes de Trabalho (f77HistoricoMultAmbTrab).
INSERT INTO HIST_MULT_AMB_TRAB (CodEmpresa, NroFilial, CodPessoa, CodLotacao, CodCargo, CodAmbiente, CodGPS, HistDtInicio, HistDtFim)
VALUES ('001', 1, 1, '01', '', '', 0, '2024-01-01', '2024-12-31');
-- Históricos ▸ Descanso Pessoa Jurídica (f77HistPerDescPJur): person 2 is a legal person (registration 2) with one rest period.
INSERT INTO TIPO_PESSOA (tppCodTipoPessoa, tppDenominacao, tppTipoFisJur, tppPesFisCad, tppHabilitado, tppCodAgrupMatr,
  tppESTipoCategoria, tppESTipoVinculo, tppESTpRegimeTrab, tppESTpRegimePrev, tppESNatAtividade, tppESParticipaESocial)
VALUES ('02', 'PRESTADOR PJ', 2, 1, 0, '01', 10, 9, 9, 9, 1, 0);
INSERT INTO PESSOA_PESS (pesCodPessoa, pesCandidato, pesNomeExtenso, pesNomeReduzido, pesNroFilial, pesMatrExterna, pesTipoPessoa)
VALUES (2, 0, 'CONSULTORIA SILVA LTDA', 'CONSULTORIA', 1, 2, '02');
INSERT INTO MATRICULA_EXTERNA (mteCodPessoa, mteCandidato, mteCodAgrupMatr, mteCodEmpresa, mteNomeExtenso, mteNroFilial, mteNroFilialChave, mteNroMatrExterno, mteUltSituacao)
VALUES (2, 0, '01', '001', 'CONSULTORIA SILVA LTDA', 1, 0, 2, '1');
INSERT INTO PESSOA_JURIDICA (pjuCodPessoa, pjuCGCCompleto, pjuNomeContato) VALUES (2, '12345678000190', 'JOAO SILVA');
INSERT INTO PESSOA_FUNC (pfuCodPessoa, pfuDataAdmissao, pfuCodLotacao) VALUES (2, '2023-01-02', '01');
INSERT INTO HIST_PER_DESC_PJUR (hdJCodPessoa, hdJCodEmpresa, hdJNroFilial, hdJCodLotacao, hdJNroPeriodo, hdJDataIniPA, hdJDataFimPA, hdJDataIniPDesc, hdJDataFimPDesc, hdJSaldo, hdJObservacao1)
VALUES (2, '001', 1, '01', 1, '2023-01-02', '2024-01-01', '2024-02-01', '2024-02-15', 15, '');
-- Manutenção ▸ Vinculação do Colaborador a Projetos (f77VinculacaoProjetos): person 1 in project P01 since 2025/01.
INSERT INTO PROJETO (prjCodProjeto, prjDenominacao, prjHabilitado, prjCodEmpresa, prjCodCentroCusto, prjCodUnidade) VALUES ('P01', 'IMPLANTACAO DO SISTEMA', 0, '001', '', '');
INSERT INTO PROJETO_PESSOA (pjpCodPessoa, pjpCodProjeto, pjpCompetInicial, pjpCompetFinal, pjpParticipacao, pjpPreponderante, pjpReserva) VALUES (1, 'P01', 202501, 0, 100, 1, '');
-- Relatórios ▸ Ficha de Salário Maternidade (f77RelSalMat): person 4 on maternity leave (type 04); module option 4/3 names pay-item group 3.
INSERT INTO TIPO_AFASTAMENTO (tafTipoAfastamento, tafDenominacao, tafAfetaFerias, tafAfetaRais, tafCodFGTS, tafCodRAIS, tafCodCAGED, tafRetCodFGTS, tafRetCodRAIS, tafRetCodCAGED, tafReserva, tafESIntegraESocial, tafESCodESocial, tafESContemplaCAT, tafIndEstabilidade)
VALUES ('04', 'LICENCA MATERNIDADE', 0, 0, '', '', '', '', '', '', '', 0, '', 0, 0);
INSERT INTO HIST_AFASTAMENTO (hafCodPessoa, hafTipoAfastamento, hafDataInicioAfast, hafDataRetorno, hafMotivoAfastamento, hafObservacao, hafCodEmpresa, hafNroFilial, hafNroMatrExterno, hafNroRegistro)
VALUES (4, '04', '2025-08-01', '2025-11-29', '', 'NASCIMENTO DO FILHO', '001', 1, 4, 4);
INSERT INTO SIS_OPCAO_MODULO (NroModulo, NroOpcao, Descricao, Valor) VALUES (4, 3, 'Grupo de rubricas do salário maternidade', '3');
-- Manutenção ▸ Manutenção de Campos de Extensão (f76ManutCmpExtensao): extension field 1 belongs to person type 01; person 1's value.
INSERT INTO CAMPO_USUARIO_TIPOPESSOA (cmpUsuNroSeql, cmpUsuTipoPessoa, cmpReserva) VALUES (1, '01', '');
INSERT INTO CAMPO_USUARIO (cusCodPessoa, cusUsuNroSeql, cusString, cusValorDbl) VALUES (1, 1, 'M', NULL), (1, 2, NULL, 150);
-- Relatórios ▸ Exportação Colaborador/Dependentes (f77ExpColaboradores, f77ExpDependentes) and the GPS filters of the reports:
-- GPS 1 of company 001, which persons 1 and 4 pay through.
INSERT INTO GPRS (grpCodEmpresa, grpCodGRPS, grpDenominacao, grpHabilitado) VALUES ('001', '1', 'GPS PADRAO', 0);
UPDATE PESSOA_FUNC SET pfuCodGRPS = 1 WHERE pfuCodPessoa IN (1, 4);
-- Exportação Colaborador/Dependentes, Relação de Colaboradores, Movimentação Coletiva and Reajuste de Campos de Extensão filters:
-- person 1 holds the first code of each (cost centre through lotação 01).
INSERT INTO BANCO_AGENCIA (bcoCodBancoAgencia, bcoNomeBanco, bcoTipoBancoAgencia, bcoHabilitado) VALUES ('00100001', 'BANCO DO BRASIL', 1, 0), ('10400001', 'CAIXA ECONOMICA FEDERAL', 1, 0);
INSERT INTO CENTRO_CUSTO (ccuCodEmpresa, ccuCodCentroCusto, ccuDenominacao, ccuHabilitado) VALUES ('001', '0101', 'ADMINISTRATIVO', 0), ('001', '0102', 'INDUSTRIAL', 0);
INSERT INTO MAPA_CUSTO (mapCodEmpresa, mapCodlotacao, mapCodCentroCusto) VALUES ('001', '01', '0101');
INSERT INTO CODRECEB (cadCodDetAssunto, cadDenominacao) VALUES ('1', 'CREDITO EM CONTA'), ('2', 'DINHEIRO');
INSERT INTO MAOOBRA (cadCodDetAssunto, cadDenominacao) VALUES ('01', 'DIRETA'), ('02', 'INDIRETA');
INSERT INTO PROJETO_TIME (CodTime, Denominacao, Habilitado) VALUES ('T01', 'TIME DE IMPLANTACAO', '0'), ('T02', 'TIME DE SUPORTE', '0');
UPDATE PESSOA_FUNC SET pfuCodBancoPgto = '00100001', pfuCodRecebimento = '1', pfuCodMaoObra = '01', pfuCodTime = 'T01',
  pfuTipoContrato = '01', pfuTipoSalario = '1' WHERE pfuCodPessoa = 1;
-- Relatórios ▸ Exportação ▸ Dependentes (f77ExpDependentes): person 1's daughter, a dependant for income tax and family allowance.
INSERT INTO TIPBENEF (cadCodDetAssunto, cadDenominacao) VALUES ('1', 'DEPENDENTE');
INSERT INTO ESTCIVIL (cadCodDetAssunto, cadDenominacao) VALUES ('1', 'SOLTEIRO(A)'), ('2', 'CASADO(A)');
-- Cadastro de Pessoal ▸ Dados do Candidato (f76CadCandidato): the recruitment sources of its pick list.
INSERT INTO FONTEREC (cadCodDetAssunto, cadDenominacao) VALUES ('01', 'ANUNCIO EM JORNAL'), ('02', 'INDICACAO'), ('03', 'SITE DA EMPRESA');
INSERT INTO DEPENDENTE (depCodPessoa, depNroDepend, depNomeDepend, depDataNascDep, depSexoDepend, depEstadoCivil, depTipoDepend, depTipoBeneficiario, depBeneficiario, depIdFalecimento, depNomeMae)
VALUES (1, 1, 'ANA DA SILVA', '2015-03-20', '1', '1', '3', 1, 1, 0, 'MARIA SOUZA');

-- Cadastro de Pessoal (new person): the last person code handed out, past the seeded people
INSERT INTO CONTROLE_GLOBAL (ctlUltColab) SELECT MAX(pesCodPessoa) FROM PESSOA_PESS;
