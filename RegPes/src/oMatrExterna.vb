Option Strict Off
Option Explicit On

''' <summary>The external registration numbers of a person (MATRICULA_EXTERNA); a transfer deletes them before it gives the new one.</summary>
Friend Class oMatrExterna
    Inherits oTabela

    Public CodPessoa As Integer

    Public Sub New()
        MyBase.New("MATRICULA_EXTERNA", "mte", "CodPessoa")
    End Sub

End Class
