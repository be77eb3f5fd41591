Option Strict Off
Option Explicit On

''' <summary>The situation history of a candidate (PES_CAND_HIST_SITUACAO), copied whole by the individual register copy.</summary>
Friend Class o77PesCandHstSit
    Inherits oLinhasPessoa

    Public Sub New()
        MyBase.New("PES_CAND_HIST_SITUACAO", "")
    End Sub

End Class
