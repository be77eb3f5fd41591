Option Strict Off
Option Explicit On

''' <summary>
''' The fixed payroll items of a person at a company and branch (RUBRICA_FIXA), for the rubric
''' table of company CodEmpresa. A transfer reads the person's items at the origin (MontaSet), saves
''' each one again at the destination (Salva after changing CriCodEmpresa and CriNroFilial) and
''' deletes those at the origin (Exclui).
''' </summary>
Friend Class oTransfRubFix
    Inherits oTabela

    Public CodEmpresa As String
    Public CriCodEmpresa As String
    Public CriNroFilial As Short
    Public CriCodPessoa As Integer

    Public Sub New()
        MyBase.New("RUBRICA_FIXA", "rfx", "CodEmpresa", "CriCodEmpresa", "CriNroFilial", "CriCodPessoa")
    End Sub

    Public Sub MontaSet()
        AbreCampos(Coluna("CodRubrica"), "CodEmpresa", "CriCodEmpresa", "CriNroFilial", "CriCodPessoa")
    End Sub

    ''' <summary>Inserts the item read last, at the company and branch the fields now give.</summary>
    Public Overloads Sub Salva()
        InsereCopia()
    End Sub

End Class
