Option Strict Off
Option Explicit On

''' <summary>
''' The leave periods taken out of a vacation acquisition period (HIST_FERIAS_GOZO), one row per
''' CodPessoa, InicPerAquisitivo and NroPeriodoGozo. With TotalSet, MontaSet lists and Exclui
''' deletes every period of the acquisition period.
''' </summary>
Friend Class oHistFerGozo
    Inherits oTabela

    Public CodPessoa As Integer
    Public InicPerAquisitivo As Object
    Public FimPerAquisitivo As Object
    Public NroPeriodoGozo As Short
    Public InicUsofruicao As Object
    Public FimUsofruicao As Object
    Public DataRetorno As Object
    Public AbonoPecuniario As Short
    Public Adto13Salario As Short
    Public DataPagamento As Object
    Public DiasGozados As Short

    Public Sub New()
        MyBase.New("HIST_FERIAS_GOZO", "hfg", "CodPessoa", "InicPerAquisitivo", "NroPeriodoGozo")
    End Sub

    Public Sub MontaSet()
        AbreSet(Coluna("NroPeriodoGozo"), "CodPessoa", "InicPerAquisitivo")
    End Sub

    Public Overrides Sub Exclui()
        If mvarTotalSet Then Apaga("CodPessoa", "InicPerAquisitivo") Else Apaga()
    End Sub

End Class
