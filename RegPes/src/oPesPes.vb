Option Strict Off
Option Explicit On

''' <summary>The personal data of a person that a transfer reads and changes (PESSOA_PESS), one row per CodPessoa.</summary>
Friend Class oPesPes
    Inherits oTabela

    Public CodPessoa As Integer
    Public NroFilial As Short
    Public MatrExterna As Integer
    Public TelCelular As String
    Public EndEstado As String

    Public Sub New()
        MyBase.New("PESSOA_PESS", "pes", "CodPessoa")
    End Sub

    Public Sub BuscaPessoa()
        AbreChave()
    End Sub

End Class
