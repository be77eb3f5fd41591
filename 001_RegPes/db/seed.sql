-- The least data a start needs (no licence key of any kind).
-- The user ADMIN (level 0, administrator) logs in with the password regpes80.

INSERT INTO INSTALACAO (insCustomID, insTipoPessoaPadrao, insGeraTrilha, insNumMatr, insControleMatricula, insMatriculaPorAgrupamento)
VALUES ('', '01', 1, 1, 1, 1);

INSERT INTO SIS_MODULO (NroModulo, Nome, VersaoBD) VALUES (4, 'Registros de Pessoal', '8.0');

INSERT INTO SIS_NIVEL (Nivel, Denominacao, Privilegio) VALUES (0, 'Administrador', '3');
INSERT INTO SIS_USUARIO (CodUsuario, Senha, Nivel, Restricao) VALUES ('ADMIN', 'regpes80', 0, 0);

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
INSERT INTO FILIAL (filCodEmpresa, filNroFilial, filNomeFilial, filHabilitado) VALUES ('001', 1, 'MATRIZ', 0);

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
