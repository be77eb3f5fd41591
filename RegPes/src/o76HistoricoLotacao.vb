Option Strict Off
Option Explicit On

''' <summary>
''' The lotação history of a person (HIST_LOTACAO), one row per CodPessoa, DataEntrada and
''' CodLotacao; Denominacao is the lotação's name (LOTACAO). MontaSet with TotalSet lists the
''' person's rows, newest first (OrdemSet 9: oldest first).
''' </summary>
Friend Class o76HistoricoLotacao
    Inherits oTabela

    Public CodPessoa As Integer
    Public DataEntrada As Object
    Public CodLotacao As String
    Public CodEmpresa As String
    Public NroFilial As Short
    Public NroMatrExterno As Integer
    Public NroRegistro As Integer
    Public Reserva As String
    Public NroDocumento As String
    Public TipoDocumento As String
    Public DataDocumento As Object
    Public ObservacaoDocumento As String
    Public EndCobranca As String
    Public EndCobranca1 As String
    Private mDenominacao As String = ""

    Public Sub New()
        MyBase.New("HIST_LOTACAO", "hlt", "CodPessoa", "DataEntrada", "CodLotacao")
    End Sub

    Public ReadOnly Property Denominacao() As String
        Get
            Denominacao = mDenominacao
        End Get
    End Property

    Public Sub MontaSet()
        Dim sSQL As String = "SELECT HIST_LOTACAO.*, lotDenominacao FROM HIST_LOTACAO LEFT JOIN LOTACAO" &
            " ON lotCodEmpresa = hltCodEmpresa AND lotCodLotacao = hltCodLotacao WHERE "
        If mvarTotalSet Then
            AbreSQL(sSQL & Onde("CodPessoa") & " ORDER BY hltDataEntrada" & If(mvarOrdemSet = 9, "", " DESC"), Valores("CodPessoa"))
        Else
            AbreSQL(sSQL & Onde("CodPessoa", "DataEntrada", "CodLotacao"), Valores("CodPessoa", "DataEntrada", "CodLotacao"))
        End If
    End Sub

    ''' <summary>The person's rows read with TotalSet (f77RotCopCadInd copies them all).</summary>
    Public Sub MontaSet_14904()
        mvarTotalSet = True
        MontaSet()
    End Sub

    Protected Overrides Sub MoveDados(ByVal rs As ADODB.Recordset)
        MyBase.MoveDados(rs)
        mDenominacao = rs.Fields("lotDenominacao").Value & ""
    End Sub

    ''' <summary>How many lotação rows the person has.</summary>
    Public Function CalcNroRegistros() As Integer
        CalcNroRegistros = CR77Lib.CR_fValor("SELECT COUNT(*) FROM HIST_LOTACAO WHERE " & Onde("CodPessoa"), Valores("CodPessoa"))
    End Function

End Class
