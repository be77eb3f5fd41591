''' <summary>One resource of the security manager and the user's privilege on it (A_ADM.A_Rec).</summary>
Public Structure TD_Recurso
    Public CodRecurso As String
    Public Privilegio As String
End Structure
