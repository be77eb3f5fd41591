''' <summary>Relatórios &gt; Gráficos: chart of the leaves (HIST_AFASTAMENTO) begun in the period, by leave type, through fGrafico.</summary>
Friend Class f76GrafAfastamento
    Inherits fGrafico

    Public Sub New()
        MyBase.New()
        mRelatorio = "ragraf"
        mTitulo = "Afastamentos"
        mCampoData = "{HIST_AFASTAMENTO.hafDataInicioAfast}"
        mCampoTipo = "{HIST_AFASTAMENTO.hafTipoAfastamento}"
    End Sub
End Class
