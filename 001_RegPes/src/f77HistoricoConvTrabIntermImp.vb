''' <summary>Print dialog of f77HistoricoConvTrabInterm: the call-ups of the company, the branch or the worker it hands over.</summary>
Friend Class f77HistoricoConvTrabIntermImp
    Inherits fImpHistorico

    Public Sub New()
        MyBase.New()
        mRelatorio = "rahcti"
        mTitulo = "Histórico de Convocações Trabalho Intermitente"
        mCampoData = "{RGL_HIST_CONV_INTERM.DataInicio}"
    End Sub

    Public WriteOnly Property CR_CodPessoa() As Integer
        Set(ByVal value As Integer)
            mNroMatr = IIf(value > 0, CR77Lib.oModObj.CR_fGetMatrExterna(value), 0)
        End Set
    End Property

    Public WriteOnly Property CR_NroFilial() As Short
        Set(ByVal value As Short)
            mNroFilial = value
        End Set
    End Property

    Public WriteOnly Property CR_CodAgrupamento() As String
        Set(ByVal value As String)
            mCodAgrupMatr = value
        End Set
    End Property
End Class
