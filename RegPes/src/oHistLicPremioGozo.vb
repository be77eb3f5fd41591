Option Strict Off
Option Explicit On

''' <summary>
''' The premium-leave history of a person (HIST_LIC_PREMIO_GOZO), one row per CodPessoa and
''' InicPerAquisitivo: the acquisition period, its enjoyment, payment, type, status and the number
''' NroSeq of the leave it belongs to in its payment competence. MontaSet with TotalSet lists the
''' person's periods in date order.
''' </summary>
Friend Class oHistLicPremioGozo
    Inherits oTabela

    Public CodPessoa As Integer
    Public InicPerAquisitivo As Object
    Public FimPerAquisitivo As Object
    Public InicUsofruicao As Object
    Public FimUsofruicao As Object
    Public TipoLicenca As Short
    Public AbonoPecuniario As Short
    Public CompetPagamento As Integer
    Public DataPagamento As Object
    Public NroSeq As Short
    Public NroDias As Short
    Public AlteracaoManual As Short
    Public Status As Short
    Public Situacao As Short
    Public Observacao As String

    Public Sub New()
        MyBase.New("HIST_LIC_PREMIO_GOZO", "hlg", "CodPessoa", "InicPerAquisitivo")
    End Sub

    Public Sub MontaSet()
        AbreSet(Coluna("InicPerAquisitivo"), "CodPessoa")
    End Sub

    ''' <summary>The start of the person's first acquisition period; "" when there is none.</summary>
    Public ReadOnly Property fBuscaInicioPerAqsLP() As String
        Get
            Dim v As Object = CR77Lib.CR_fConsulta("SELECT MIN(hlgInicPerAquisitivo) FROM HIST_LIC_PREMIO_GOZO WHERE " & Onde("CodPessoa"), Valores("CodPessoa")).Fields(0).Value
            fBuscaInicioPerAqsLP = If(IsDBNull(v), "", Format(v, "dd/MM/yyyy"))
        End Get
    End Property

    ''' <summary>Writes the period: inserted when new, otherwise updated (an edit saves its periods again).</summary>
    Public Overrides Sub Salva(ByVal pModo As Short)
        Try
            GravaSempre(Not ExisteChave())
        Catch ex As Exception
            Falha("Salva")
        End Try
    End Sub

End Class
