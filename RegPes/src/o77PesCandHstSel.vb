Option Strict Off
Option Explicit On

''' <summary>The selection history of a candidate (PES_CAND_HIST_SELECAO), copied whole by the individual register copy.</summary>
Friend Class o77PesCandHstSel
    Inherits oLinhasPessoa

    Public Sub New()
        MyBase.New("PES_CAND_HIST_SELECAO", "")
    End Sub

End Class
