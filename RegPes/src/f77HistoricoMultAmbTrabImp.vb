''' <summary>Print dialog of f77HistoricoMultAmbTrab: the work environments of the company, the branch or the worker it hands over.</summary>
Friend Class f77HistoricoMultAmbTrabImp
    Inherits fImpHistorico

    Public Sub New()
        MyBase.New()
        mRelatorio = "rahmat"
        mTitulo = "Histórico de Multiambientes de Trabalho"
        mCampoData = "{HIST_MULT_AMB_TRAB.HistDtInicio}"
    End Sub
End Class
