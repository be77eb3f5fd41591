''' <summary>One day of the monthly lodging control (f77AlojamentoImprime): arrivals, departures and the lodgers carried over.</summary>
Public Structure TD_Aloj
    Public Dia As Short
    Public Entrada As Short
    Public SAIDA As Short
    Public Antigo As Integer
End Structure
