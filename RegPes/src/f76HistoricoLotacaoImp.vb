''' <summary>Print dialog of f76HistoricoLotacao: the lotação history of the company, the branch or the worker chosen there (P_hlt...).</summary>
Friend Class f76HistoricoLotacaoImp
    Inherits fImpHistorico

    Public Sub New()
        MyBase.New()
        mRelatorio = "rahslt"
        mTitulo = "Histórico de Lotação"
        mCampoData = "{HIST_LOTACAO.hltDataEntrada}"
    End Sub

    Protected Overrides Sub sLeColaborador()
        mNroFilial = A_ADM.P_hltNroFilial
        mCodAgrupMatr = A_ADM.P_hltCodAgrupMatr
        mNroMatr = IIf(A_ADM.P_hltCodPessoa > 0, A_ADM.P_hltNroMatrExterno, 0)
    End Sub
End Class
