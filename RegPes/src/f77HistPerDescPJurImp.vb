''' <summary>Print dialog of f77HistPerDescPJur: the rest periods of the company, the branch or the legal person chosen there (P_hdj...).</summary>
Friend Class f77HistPerDescPJurImp
    Inherits fImpHistorico

    Public Sub New()
        MyBase.New()
        mRelatorio = "rahpdj"
        mTitulo = "Histórico de Descansos Pessoa Jurídica"
        mCampoData = "{HIST_PER_DESC_PJUR.hdJDataIniPDesc}"
    End Sub

    Protected Overrides Sub sLeColaborador()
        mNroFilial = A_ADM.P_hdjNroFilial
        mCodAgrupMatr = A_ADM.P_hdjCodAgrupMatr
        mNroMatr = A_ADM.P_hdjNroMatricula
    End Sub
End Class
