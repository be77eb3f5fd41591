Option Strict Off
Option Explicit On

''' <summary>
''' The chain of supervisors of a person (ESTRUTURA_CHEFIAS), one row per CodPessoa: the chain
''' from the person up (EstrutEspecifica) and from the top down (EstrutNavegacao), 12 digits a
''' level, and the number of levels. A person's supervisor is PESSOA_FUNC.pfuCodPessoaSuperv.
''' </summary>
Friend Class o77EstrutChefias
    Inherits oTabela

    Public CodPessoa As Integer
    Public EstrutEspecifica As String
    Public EstrutNavegacao As String
    Public NivelChefia As Short
    Public CodEmpresa As String
    Public NroFilial As Short
    Public CodEmpLotac As String
    Public CodLotacao As String

    Public Sub New()
        MyBase.New("ESTRUTURA_CHEFIAS", "", "CodPessoa")
    End Sub

    ''' <summary>The supervisor of pCodPessoa; 0 when there is none.</summary>
    Public Function BuscaSupervisor(ByVal pCodPessoa As Integer) As Integer
        BuscaSupervisor = Val(CR77Lib.CR_fValor("SELECT pfuCodPessoaSuperv FROM PESSOA_FUNC WHERE pfuCodPessoa = ?", pCodPessoa))
    End Function

    Public Sub ExcluiPessoa()
        Apaga()
    End Sub

    Public Overloads Sub Salva()
        Grava(1)
    End Sub

End Class
