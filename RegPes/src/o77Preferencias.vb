Option Strict Off
Option Explicit On

''' <summary>The preferences of a person as o77CadPreferencias reads and saves them: CodPessoa (0 for none) and the other columns of the row.</summary>
Friend Class o77Preferencias

    Public CodPessoa As Integer
    Friend Colunas As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)

End Class
