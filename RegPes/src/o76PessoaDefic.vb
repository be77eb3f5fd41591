Option Strict Off
Option Explicit On

''' <summary>The disabilities of a person (PESSOA_DEFICIENCIA), copied whole by the individual register copy.</summary>
Friend Class o76PessoaDefic
    Inherits oLinhasPessoa

    Public Sub New()
        MyBase.New("PESSOA_DEFICIENCIA", "pdf")
    End Sub

End Class
