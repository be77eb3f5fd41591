' Stand-in for the maker's library (CRLib80): text-box values, the shared connection of the CR80 stand-ins, and its enums.
Namespace CRLib80

    Public Module CRBiblioteca
        ''' <summary>
        ''' The open connection that the CR80 stand-ins use where the code hands them none (report lists,
        ''' login, security, company data, CRObsoletas); the start sets it once it has opened HSIS.BDConexao.
        ''' </summary>
        Public CR_oConexao As ADODB.Connection

        ''' <summary>What was typed in a text or masked box: without the mask's literals and prompts, trimmed.</summary>
        Public Function GetTextBoxValue(ByVal pCaixa As Object) As String
            Dim m = TryCast(pCaixa, MaskedTextBox)
            If m IsNot Nothing AndAlso m.MaskedTextProvider IsNot Nothing Then
                Return Trim(m.MaskedTextProvider.ToString(False, False))
            End If
            Return Trim(CStr(pCaixa.Text))
        End Function

        Friend Function Conexao(ByVal cn As ADODB.Connection) As ADODB.Connection
            If cn IsNot Nothing Then Return cn
            If CR_oConexao Is Nothing Then Err.Raise(3704, "CRLib80", "CRBiblioteca.CR_oConexao não foi definida.")
            Return CR_oConexao
        End Function
    End Module

    Public Enum crEnumClasseBD
        crMSAccess = 0 : IsAccess = 0
        crOracle = 1 : IsOracle = 1
        crMSSQLServer = 2
        crDB2 = 3
        crAdabas = 4
    End Enum

    ''' <summary>What oLib.CR_fValidaCompetencia returns for a valid competence.</summary>
    Public Enum crEnumValCompetencia
        crecvNenhum = 0
        ceSucesso = 0
        crCPETENCIA_OK = 0
    End Enum

    Public Enum CRJustifColuna
        crJustColunaEsquerda = 0
        crJustColunaCentro = 2
    End Enum

    Public Enum CRJustifTextoColuna
        crJustTextoNenhum = 0
    End Enum

    Public Enum CRRelListagem
        crListSimples = 0
    End Enum

    Public Enum CRRecordPageBreak
        prNever = 0
    End Enum

    Public Enum CRStatusReport
        crFim = 1
    End Enum

    ''' <summary>Message box styles by meaning.</summary>
    Public Enum CRErro
        Alerta = MsgBoxStyle.Exclamation
    End Enum

End Namespace
