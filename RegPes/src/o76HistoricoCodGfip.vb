Option Strict Off
Option Explicit On

''' <summary>
''' The GFIP code history of a person (HIST_COD_GFIP), one row per CodPessoa and DataCodigo.
''' MontaSet with TotalSet lists the person's rows, newest first (OrdemSet 9: oldest first).
''' </summary>
Friend Class o76HistoricoCodGfip
    Inherits oTabela

    Public CodPessoa As Integer
    Public DataCodigo As Object
    Public CategTrab As String
    Public ClasseContrib As String
    Public Ocorrencia As String
    Public Reserva As String
    Public ESCodCateg As String
    Public ESGrauExp As String
    Public CodEmpresa As String
    Public NroFilial As Short
    Public NroMatrExterno As Integer
    Public NroRegistro As Integer
    Public NroDocumento As String
    Public TipoMovimento As String
    Public DataDocumento As Object
    Public ObservacaoDocumento As String

    Public Sub New()
        MyBase.New("HIST_COD_GFIP", "hcg", "CodPessoa", "DataCodigo")
    End Sub

    Public Sub MontaSet()
        AbreSet(Coluna("DataCodigo") & If(mvarOrdemSet = 9, "", " DESC"), "CodPessoa")
    End Sub

End Class
