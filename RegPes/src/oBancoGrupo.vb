Option Strict Off
Option Explicit On

''' <summary>The banks and agencies (BANCO_GRUPO) that make up bank grouping bcgCodAgrup.</summary>
Friend Class oBancoGrupo
    Inherits oTabela

    Public bcgCodAgrup As Integer
    Public bcgCodBancoAgencia As String

    Public Sub New()
        MyBase.New("BANCO_GRUPO", "", "bcgCodAgrup")
    End Sub

    ''' <summary>The banks of grouping bcgCodAgrup (with TotalSet, of every grouping).</summary>
    Public Sub MontaSet()
        If mvarTotalSet Then Abre("", "bcgCodAgrup, bcgCodBancoAgencia") Else AbreCampos("bcgCodBancoAgencia", "bcgCodAgrup")
    End Sub

End Class
