Option Strict Off
Option Explicit On

''' <summary>
''' The selection processes a candidate takes part in (RES_PROC_CANDIDATO) with the process's name
''' (RES_PROC_SELETIVO of company CodEmpresa) and the candidate's status in it (0 in selection, 1
''' selected, 2 dismissed).
''' </summary>
Friend Class oCandProcSel
    Inherits oTabela

    Public CodPessoa As Integer
    Public CodProcesso As String
    Public Status As Short
    Public Denominacao As String
    Public CodEmpresa As String

    Public Sub New()
        MyBase.New("RES_PROC_CANDIDATO", "cnp", "CodPessoa", "CodProcesso")
    End Sub

    Public Sub BuscaProcSel()
        AbreSQL("SELECT RES_PROC_CANDIDATO.*, pslDenominacao AS cnpDenominacao FROM RES_PROC_CANDIDATO JOIN RES_PROC_SELETIVO" &
                " ON pslCodProcSeletivo = cnpCodProcesso AND pslCodEmpresa = ? WHERE cnpCodPessoa = ? ORDER BY cnpCodProcesso", CodEmpresa, CodPessoa)
    End Sub

    ''' <summary>The next process; pModo is the caller's own flag, there being one list.</summary>
    Public Overloads Sub LeProximo(ByVal pModo As Short)
        LeProximo()
    End Sub

End Class
