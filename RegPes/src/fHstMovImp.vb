''' <summary>Print dialog of fHstMov: the movement history of the company, the branch or the worker chosen there (P_hmv...).</summary>
Friend Class fHstMovImp
    Inherits fImpHistorico

    Public Sub New()
        MyBase.New()
        mRelatorio = "rahsmv"
        mTitulo = "Histórico de Movimentação"
        mCampoData = "{HIST_MOVIMENTACAO.hmvDataMovimentacao}"
    End Sub

    Protected Overrides Sub sLeColaborador()
        mNroFilial = A_ADM.P_hmvNroFilial
        mCodAgrupMatr = A_ADM.P_hmvCodAgrupMatr
        mNroMatr = IIf(A_ADM.P_hmvCodPessoa > 0, A_ADM.P_hmvMatricula, 0)
    End Sub
End Class
