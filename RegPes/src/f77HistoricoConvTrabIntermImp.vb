''' <summary>Print dialog of f77HistoricoConvTrabInterm: the call-ups of the company, the branch or the worker it hands over.</summary>
Friend Class f77HistoricoConvTrabIntermImp
    Inherits fImpHistorico

    Public Sub New()
        MyBase.New()
        mRelatorio = "rahcti"
        mTitulo = "Histórico de Convocações Trabalho Intermitente"
        mCampoData = "{RGL_HIST_CONV_INTERM.DataInicio}"
    End Sub
End Class
