''' <summary>A paid leave inside a premium-leave acquisition period (f77LicPremioHistPerAqs): its dates as text and its length in days.</summary>
Public Structure TD_AFA_LP
    Public DataAfastamento As String
    Public DataRetorno As String
    Public DiasAfastados As Integer
End Structure
