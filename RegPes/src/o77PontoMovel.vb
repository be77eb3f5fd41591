Option Strict Off
Option Explicit On

''' <summary>
''' The records a transfer leaves for the mobile time clock (PONTO_MOVEL): per person (codPes),
''' kind (Tipo 3 leaving the origin, 4 entering the destination) and processing date, the data the
''' clock's service takes (registration id, name, documents, phone, e-mail, lotação, state,
''' admission, company and branch, and the branch's API key).
''' </summary>
Friend Class o77PontoMovel
    Inherits oTabela

    Public codPes As Integer
    Public Tipo As Short
    Public DataProc As Object
    Public id As Integer
    Public Status As Short
    Public Name As String
    Public CPF As String
    Public PIS As String
    Public CTPS As String
    Public Cell As String
    Public Email As String
    Public DepName As String
    Public IvrRoute As Short
    Public TelAllow As String
    Public CarNumber As String
    Public State As String
    Public DtAdmissao As Object
    Public Empresa As String
    Public Filial As Short
    Public ApiKey As String

    Public Sub New()
        MyBase.New("PONTO_MOVEL", "", "codPes", "Tipo", "DataProc")
    End Sub

    ''' <summary>With TotalSet: whether the person has any record; otherwise whether the record of the key exists.</summary>
    Public Overrides Function BuscaChave() As Boolean
        Try
            If mvarTotalSet Then
                BuscaChave = Not CR77Lib.CR_fConsulta("SELECT 1 FROM PONTO_MOVEL WHERE " & Onde("codPes"), Valores("codPes")).EOF
            Else
                BuscaChave = ExisteChave()
            End If
            mvarRetorno = If(BuscaChave, RetOK, RetEOF)
        Catch ex As Exception
            Falha("BuscaChave")
        End Try
    End Function

End Class
