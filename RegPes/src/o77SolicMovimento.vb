Option Strict Off
Option Explicit On

''' <summary>
''' One movement request (PES_SOLICITACAO_MOVIMENTO) as o77CadSolicMovimento reads, inserts, edits
''' and deletes it: the request of CodSolicitante number NroSolicitacao to move CodPessoaMov to the
''' destination company, branch, lotação, GPS code and schedule. Dates are kept as text ("" for
''' none), which o77CadSolicMovimento saves as NULL.
''' </summary>
Friend Class o77SolicMovimento

    Public NroSolicitacao As Integer
    Public CodSolicitante As Integer
    Public CodPessoaMov As Integer
    Public DataInclusao As String = ""
    Public Justificativa As String = ""
    Public OrigemSolicitacao As crOrigemSolicitacao
    Public ObservacaoSolic As String = ""
    Public CodAprovador As Integer
    Public DataAprovacao As String = ""
    Public ObservacaoAprov As String = ""
    Public Situacao As Short
    Public CodEmpresaDestino As String = ""
    Public NroFilialDestino As Short
    Public CodLotacDestino As String = ""
    Public CodGPRSDestino As Integer
    Public CodHorarioDestino As String = ""

End Class
