Option Strict Off
Option Explicit On

''' <summary>The training of a candidate (PES_CAND_TREINAMENTO), copied whole by the individual register copy.</summary>
Friend Class o77PesCandTrein
    Inherits oLinhasPessoa

    Public Sub New()
        MyBase.New("PES_CAND_TREINAMENTO", "")
    End Sub

End Class
