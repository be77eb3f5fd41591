Option Strict Off
Option Explicit On

''' <summary>
''' The origin/destination pairs of company, branch and lotação between which a transfer is not
''' allowed (CST_VINC_TRANSF, customer CST0060). MontaSet finds the pair of the fields: Retorno 0
''' when it is listed.
''' </summary>
Friend Class o77CstVincTrasnf
    Inherits oTabela

    Public CodEmpresaOrigem As String
    Public NroFilialOrigem As Short
    Public CodLotacaoOrigem As String
    Public CodEmpresaDestino As String
    Public NroFilialDestino As Short
    Public CodLotacaoDestino As String

    Public Sub New()
        MyBase.New("CST_VINC_TRANSF", "", "CodEmpresaOrigem", "NroFilialOrigem", "CodLotacaoOrigem", "CodEmpresaDestino", "NroFilialDestino", "CodLotacaoDestino")
    End Sub

    Public Sub MontaSet()
        AbreSet("CodEmpresaOrigem, NroFilialOrigem, CodLotacaoOrigem")
    End Sub

End Class
