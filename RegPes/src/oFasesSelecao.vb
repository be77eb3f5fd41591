Option Strict Off
Option Explicit On

''' <summary>The phases of a selection process a candidate went through (RES_FASES_SELECAO) and the opinion (Status) of each.</summary>
Friend Class oFasesSelecao
    Inherits oTabela

    Public CodProcSeletivo As String
    Public CodPessoa As Integer
    Public CodFase As String
    Public Denominacao As String
    Public Status As String

    Public Sub New()
        MyBase.New("RES_FASES_SELECAO", "fas", "CodProcSeletivo", "CodPessoa", "CodFase")
    End Sub

    ''' <summary>The phases of the candidate in process CodProcSeletivo (with TotalSet) or phase CodFase.</summary>
    Public Sub MontaSet()
        AbreSet(Coluna("CodFase"), "CodProcSeletivo", "CodPessoa")
    End Sub

End Class
