Option Strict Off
Option Explicit On

''' <summary>
''' Who replaced whom (HIST_SUBSTITUICAO): one row per admitted person CodPessoa and dismissed
''' person CodPessoaDemitido it replaced. MontaSet reads the rows of CodPessoa; with TotalSet, every row.
''' </summary>
Friend Class oHist_Substituicao
    Inherits oTabela

    Public CodPessoa As Integer
    Public CodPessoaDemitido As Integer

    Public Sub New()
        MyBase.New("HIST_SUBSTITUICAO", "", "CodPessoa", "CodPessoaDemitido")
    End Sub

    Public Sub MontaSet()
        If mvarTotalSet Then Abre("", "CodPessoa, CodPessoaDemitido") Else AbreCampos("CodPessoaDemitido", "CodPessoa")
    End Sub

    Public Sub Inclui()
        Grava(1)
    End Sub

    ''' <summary>Gives the row MontaSet loaded the dismissed person now in CodPessoaDemitido.</summary>
    Public Sub Edita()
        Executa("Salva", "UPDATE HIST_SUBSTITUICAO SET CodPessoaDemitido = ? WHERE CodPessoa = ? AND CodPessoaDemitido = ?", CodPessoaDemitido, CodPessoa, mvarDset.Fields("CodPessoaDemitido").Value)
    End Sub

    ''' <summary>True when pCodPessoa replaced pCodPessoaDemitido; asked for a pair the other way round, it tells that the chain loops.</summary>
    Public Function VerificaReferenciaCircular(ByVal pCodPessoa As Integer, ByVal pCodPessoaDemitido As Integer) As Boolean
        VerificaReferenciaCircular = Not CR77Lib.CR_fConsulta("SELECT 1 FROM HIST_SUBSTITUICAO WHERE CodPessoa = ? AND CodPessoaDemitido = ?", pCodPessoa, pCodPessoaDemitido).EOF
    End Function

End Class
