Option Strict Off
Option Explicit On

''' <summary>
''' A table of rows of a person that the individual register copy (f77RotCopCadInd) copies whole
''' from one person to another: MontaSet opens the rows of CodPessoa; after CodPessoa is changed,
''' Exclui deletes, BuscaChave looks for and Salva inserts the current row as the new person's.
''' </summary>
Public MustInherit Class oLinhasPessoa
    Inherits oTabela

    Public CodPessoa As Integer

    Protected Sub New(ByVal pTabela As String, ByVal pPrefixo As String)
        MyBase.New(pTabela, pPrefixo, "CodPessoa")
    End Sub

    Public Sub MontaSet()
        AbreCampos("", "CodPessoa")
    End Sub

    ''' <summary>The name f77RotCopCadInd gives MontaSet for some of these tables.</summary>
    Public Sub MontaSet_14904()
        MontaSet()
    End Sub

    Public Overrides Function BuscaChave() As Boolean
        BuscaChave = ExisteCopia()
    End Function

    ''' <summary>Inserts the current row as CodPessoa's (pModo 1, the only one the copy uses).</summary>
    Public Overrides Sub Salva(ByVal pModo As Short)
        InsereCopia()
    End Sub

    Public Overrides Sub Exclui()
        ApagaCopia()
    End Sub

End Class
