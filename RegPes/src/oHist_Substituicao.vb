Option Strict Off
Option Explicit On

''' <summary>
''' Who replaced whom (HIST_SUBSTITUICAO): per admitted person CodPessoa, the dismissed person
''' CodPessoaDemitido it replaced. MontaSet with TotalSet lists every row.
''' </summary>
Friend Class oHist_Substituicao
    Inherits oTabela

    Public CodPessoa As Integer
    Public CodPessoaDemitido As Integer

    Public Sub New()
        MyBase.New("HIST_SUBSTITUICAO", "", "CodPessoa")
    End Sub

    Public Sub MontaSet()
        AbreSet("CodPessoa")
    End Sub

    Public Sub Inclui()
        Grava(1)
    End Sub

    Public Sub Edita()
        Grava(0)
    End Sub

    ''' <summary>True when pCodPessoa replaced pCodPessoaDemitido; asked for a pair the other way round, it tells that the chain loops.</summary>
    Public Function VerificaReferenciaCircular(ByVal pCodPessoa As Integer, ByVal pCodPessoaDemitido As Integer) As Boolean
        VerificaReferenciaCircular = Not CR77Lib.CR_fConsulta("SELECT 1 FROM HIST_SUBSTITUICAO WHERE CodPessoa = ? AND CodPessoaDemitido = ?", pCodPessoa, pCodPessoaDemitido).EOF
    End Function

End Class
