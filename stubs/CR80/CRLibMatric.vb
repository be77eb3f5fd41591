' Stand-in for the maker's library that starts the employee selectors (CRLibMatric): the settings of the next start and the start itself.
Namespace CRLibMatric

    Public Enum crEnumCandidato
        crFalse = 0
    End Enum

    Public Module LibMatric
        ''' <summary>Settings the forms fill before each CR_fStartMATRIC.</summary>
        Public MATRIC As New CRSelMat80.TD_SelMatric

        ''' <summary>Starts the selector with the settings in MATRIC; False (and its Erro) when the database can't be read.</summary>
        Public Function CR_fStartMATRIC(ByVal pSelecao As CRSelMat80.CRMATR) As Boolean
            Return pSelecao.CR_Start(MATRIC)
        End Function
    End Module

End Namespace

Namespace CRLibMatric
    ''' <summary>
    ''' Values of the CR80 controls' enums that some forms name without qualifying them or importing their enum.
    ''' A module (imported with its namespace) and not an import of the enum types, which would hide Format().
    ''' </summary>
    Public Module CRConstantes
        Public Const crTBInclui As CRToolBar80.crEnumTBBotoes = CRToolBar80.crEnumTBBotoes.crTBInclui
        Public Const crTBEdita As CRToolBar80.crEnumTBBotoes = CRToolBar80.crEnumTBBotoes.crTBEdita
        Public Const crTBTeclaEdita As CRToolBar80.crEnumTBBotoes = CRToolBar80.crEnumTBBotoes.crTBTeclaEdita
        Public Const crTBExclui As CRToolBar80.crEnumTBBotoes = CRToolBar80.crEnumTBBotoes.crTBExclui
        Public Const crTBSalva As CRToolBar80.crEnumTBBotoes = CRToolBar80.crEnumTBBotoes.crTBSalva
        Public Const crTBCancela As CRToolBar80.crEnumTBBotoes = CRToolBar80.crEnumTBBotoes.crTBCancela
        Public Const crTBLimpa As CRToolBar80.crEnumTBBotoes = CRToolBar80.crEnumTBBotoes.crTBLimpa
        Public Const crTBTeclaF8 As CRToolBar80.crEnumTBBotoes = CRToolBar80.crEnumTBBotoes.crTBTeclaF8
        Public Const crTBProcuraCandidato As CRToolBar80.crEnumTBBotoes = CRToolBar80.crEnumTBBotoes.crTBProcuraCandidato
        Public Const CR_TB_HABILITADO As CRToolBar80.crEnumTBBotaoStatus = CRToolBar80.crEnumTBBotaoStatus.CR_TB_HABILITADO
        Public Const CR_TB_DESABILITADO As CRToolBar80.crEnumTBBotaoStatus = CRToolBar80.crEnumTBBotaoStatus.CR_TB_DESABILITADO
        Public Const crPickupCodigo As CRPLst80.crEnumTipoPickList = CRPLst80.crEnumTipoPickList.crPickupCodigo
        Public Const crPLSLotacao As CRPLst80.crEnumTipoPickList = CRPLst80.crEnumTipoPickList.crPLSLotacao
        Public Const PL77 As CRPLst80.crEnumTipoPickList = CRPLst80.crEnumTipoPickList.PL77
        Public Const crPicklist As CRPLst80.crEnumTipoPickList = CRPLst80.crEnumTipoPickList.crPicklist
        Public Const PLST_TABELA_TIPO As CRPLst80.crEnumTipoPickList = CRPLst80.crEnumTipoPickList.PLST_TABELA_TIPO
        Public Const CR_Selecao_Nenhuma As CRSelMat80.crEnumTipoCadastro = CRSelMat80.crEnumTipoCadastro.CR_Selecao_Nenhuma
        Public Const crCadastroAtivo As CRSelMat80.crEnumTipoCadastro = CRSelMat80.crEnumTipoCadastro.crCadastroAtivo
        Public Const crCadCadastrado As CRSelMat80.crEnumTipoCadastro = CRSelMat80.crEnumTipoCadastro.crCadCadastrado
        Public Const crTFAtivos As CRSelMat80.crEnumTipoCadastro = CRSelMat80.crEnumTipoCadastro.crTFAtivos
        Public Const crMatriculaExterna As CRSelMat80.crEnumTipoCadastro = CRSelMat80.crEnumTipoCadastro.crMatriculaExterna
        Public Const CR_Ambas As CRSelMat80.crEnumTipoPessoa = CRSelMat80.crEnumTipoPessoa.CR_Ambas
        Public Const crPessoaFisica As CRSelMat80.crEnumTipoPessoa = CRSelMat80.crEnumTipoPessoa.crPessoaFisica
        Public Const crTPColaborador As CRSelMat80.crEnumTipoPessoa = CRSelMat80.crEnumTipoPessoa.crTPColaborador
        Public Const crPessoaJuridica As CRSelMat80.crEnumTipoPessoa = CRSelMat80.crEnumTipoPessoa.crPessoaJuridica
        Public Const CR_Situacao_Nenhuma As CRSelMat80.crEnumUltimaSituacao = CRSelMat80.crEnumUltimaSituacao.CR_Situacao_Nenhuma
        Public Const crSitNaoDefinido As CRSelMat80.crEnumUltimaSituacao = CRSelMat80.crEnumUltimaSituacao.crSitNaoDefinido
        Public Const crTodos As CRSelMat80.crEnumUltimaSituacao = CRSelMat80.crEnumUltimaSituacao.crTodos
        Public Const crTodas As CRSelMat80.crEnumUltimaSituacao = CRSelMat80.crEnumUltimaSituacao.crTodas
        Public Const crUltimaSituacao As CRSelMat80.crEnumUltimaSituacao = CRSelMat80.crEnumUltimaSituacao.crUltimaSituacao
        Public Const cr_novo As CRToolBar80.crEnumTBBotoes = CRToolBar80.crEnumTBBotoes.cr_novo
        Public Const cr_inclui As CRToolBar80.crEnumTBBotoes = CRToolBar80.crEnumTBBotoes.cr_inclui
        Public Const cr_salva As CRToolBar80.crEnumTBBotoes = CRToolBar80.crEnumTBBotoes.cr_salva
        Public Const cr_recupera As CRToolBar80.crEnumTBBotoes = CRToolBar80.crEnumTBBotoes.cr_recupera
        Public Const crBTList As CRToolBar80.crEnumTBBotoes = CRToolBar80.crEnumTBBotoes.crBTList
        Public Const cr_habilitado As CRToolBar80.crEnumTBBotaoStatus = CRToolBar80.crEnumTBBotaoStatus.cr_habilitado
        Public Const cr_desabilitado As CRToolBar80.crEnumTBBotaoStatus = CRToolBar80.crEnumTBBotaoStatus.cr_desabilitado
        Public Const crSemRestEmpresa As CRSegMgr80.cr_Base.crEnumTipoRestricao = CRSegMgr80.cr_Base.crEnumTipoRestricao.crSemRestEmpresa
        Public Const crOK As CRCadPes80.crEnumRetornoSet = CRCadPes80.crEnumRetornoSet.crOK
        ''' <summary>The action of CRRelMgr80's Action that runs the report (the forms call Action(1)).</summary>
        Public Const crAbrirEngine As Integer = 1
    End Module
End Namespace
