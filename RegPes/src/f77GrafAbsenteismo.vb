''' <summary>Relatórios &gt; Gráficos: chart of the absences (leave hours and days, HIST_AFASTAMENTO) of the period, by reason, through fGrafico.</summary>
Friend Class f77GrafAbsenteismo
    Inherits fGrafico

    Public Sub New()
        MyBase.New()
        mRelatorio = "ragrab"
        mTitulo = "Absenteísmo"
        mCampoData = "{HIST_AFASTAMENTO.hafDataInicioAfast}"
        mCampoTipo = "{HIST_AFASTAMENTO.hafMotivoAfastamento}"
    End Sub
End Class
