''' <summary>Relatórios &gt; Gráficos: chart of the movements (HIST_MOVIMENTACAO) of the period, by movement type, through fGrafico.</summary>
Friend Class f76GrafMovimento
    Inherits fGrafico

    Public Sub New()
        MyBase.New()
        mRelatorio = "ragrmv"
        mTitulo = "Movimentações"
        mCampoData = "{HIST_MOVIMENTACAO.hmvDataMovimentacao}"
        mCampoTipo = "{HIST_MOVIMENTACAO.hmvTipoMovimentacao}"
    End Sub
End Class
