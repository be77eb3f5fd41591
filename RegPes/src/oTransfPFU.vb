Option Strict Off
Option Explicit On

''' <summary>
''' The functional data of a person that a transfer reads and changes (PESSOA_FUNC), one row per
''' CodPessoa, beside oTransfPFF for PESSOA_FIS_FUNC.
''' </summary>
Friend Class oTransfPFU
    Inherits oTabela

    Public CodPessoa As Integer
    Public DataAdmissao As Object
    Public CodLotacao As String
    Public CodGRPS As Integer
    Public CodPessoaSuperv As Integer
    Public CategTrab As String
    Public ClasseContrib As String
    Public Ocorrencia As String
    Public ESCodCateg As String
    Public ESGrauExp As String

    Public Sub New()
        MyBase.New("PESSOA_FUNC", "pfu", "CodPessoa")
    End Sub

    Public Sub MontaSet()
        AbreChave()
    End Sub

    ''' <summary>Sets only the admission date of the person's row.</summary>
    Public Sub AjustaDtAdmissao()
        Executa("AjustaDtAdmissao", "UPDATE PESSOA_FUNC SET pfuDataAdmissao = ? WHERE " & Onde("CodPessoa"), DataBanco(DataAdmissao), CodPessoa)
    End Sub

End Class
