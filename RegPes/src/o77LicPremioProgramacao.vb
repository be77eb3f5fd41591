Option Strict Off
Option Explicit On

''' <summary>
''' The premium-leave programme of a person (LIC_PREMIO_PROGRAMACAO): leave NroSeq of payment
''' competence CompetLP, one row per acquisition period it covers. Historico marks a programme
''' kept from the leave history screen: deleting it then deletes its periods in
''' HIST_LIC_PREMIO_GOZO too.
''' </summary>
Friend Class o77LicPremioProgramacao
    Inherits oTabela

    Public CodPessoa As Integer
    Public CompetLP As Integer
    Public NroSeq As Short
    Public InicPerAquisitivo As Object
    Public FimPerAquisitivo As Object
    Public CodEmpresa As String
    Public NroMatrExterno As Integer
    Public InicUsofruicao As Object
    Public FimUsofruicao As Object
    Public TipoLicenca As Short
    Public AbonoPecuniario As Short
    Public DataPagamento As Object
    Public CompetPagamento As Integer
    Public NroDias As Short
    Public Status As Short
    Public Historico As Boolean
    Public Situacao As Short
    Public Observacao As String

    Public Sub New()
        MyBase.New("LIC_PREMIO_PROGRAMACAO", "lpp", "CodPessoa", "CompetLP", "NroSeq", "InicPerAquisitivo")
    End Sub

    ''' <summary>
    ''' The periods of leave NroSeq of the person in date order; CompetLP and InicPerAquisitivo
    ''' narrow it when given. With TotalSet, every period of the person.
    ''' </summary>
    Public Sub MontaSet()
        Dim campos As New List(Of String)({"CodPessoa"})
        If Not mvarTotalSet Then
            campos.Add("NroSeq")
            If CompetLP > 0 Then campos.Add("CompetLP")
            If Trim(InicPerAquisitivo & "") <> "" Then campos.Add("InicPerAquisitivo")
        End If
        AbreCampos(Coluna("InicPerAquisitivo"), campos.ToArray())
    End Sub

    ''' <summary>The competence of the programme that has the person's period InicPerAquisitivo (of leave pNroSeq when above 0); 0 when none.</summary>
    Public Function BuscaCompetencia(ByVal pNroSeq As Short) As Integer
        Dim campos As New List(Of String)({"CodPessoa", "InicPerAquisitivo"})
        If pNroSeq > 0 Then campos.Add("NroSeq")
        Dim v() As Object = Valores(campos.ToArray())
        If pNroSeq > 0 Then v(2) = pNroSeq
        BuscaCompetencia = Val(CR77Lib.CR_fValor("SELECT MAX(lppCompetLP) FROM LIC_PREMIO_PROGRAMACAO WHERE " & Onde(campos.ToArray()), v))
    End Function

    ''' <summary>The highest leave number of the person in competence pCompetLP; 0 when none.</summary>
    Public Function BuscaNroSeq(ByVal pCompetLP As Integer) As Short
        BuscaNroSeq = Val(CR77Lib.CR_fValor("SELECT MAX(lppNroSeq) FROM LIC_PREMIO_PROGRAMACAO WHERE lppCodPessoa = ? AND lppCompetLP = ?", CodPessoa, pCompetLP))
    End Function

    ''' <summary>Deletes every period of leave NroSeq of competence CompetLP of the person (and with Historico its history).</summary>
    Public Overrides Sub Exclui()
        If Historico Then
            Executa("Exclui", "DELETE FROM HIST_LIC_PREMIO_GOZO WHERE hlgCodPessoa = ? AND hlgCompetPagamento = ? AND hlgNroSeq = ?", CodPessoa, CompetLP, NroSeq)
            If mvarRetorno <> RetOK Then Exit Sub
        End If
        Apaga("CodPessoa", "CompetLP", "NroSeq")
    End Sub

End Class
