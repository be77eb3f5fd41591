Option Strict Off
Option Explicit On

''' <summary>A bank grouping (BANCO_AGRUPAMENTO) with the company's account for it: agency, account, their check digits and the agreement number.</summary>
Friend Class oBancoAgrupamento
    Inherits oTabela

    Public bcaCodAgrup As Integer
    Public bcaAgenciaEmp As String
    Public bcaDigAgenEmp As String
    Public bcaContaEmp As String
    Public bcaDigContaEmp As String
    Public bcaNroContrato As String

    Public Sub New()
        MyBase.New("BANCO_AGRUPAMENTO", "", "bcaCodAgrup")
    End Sub

    Public Sub MontaSet()
        AbreSet("bcaCodAgrup")
    End Sub

End Class
