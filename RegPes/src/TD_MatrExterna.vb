''' <summary>The external registration (MATRICULA_EXTERNA) a transfer gives a person (A_ADM.A_MT), as CRObsoletas.CR_fIncluiMatricExt_UltSit inserts it.</summary>
Public Structure TD_MatrExterna
    Public CodEmp As String
    Public FilChave As Short
    Public Filial As Short
    Public Agrup As String
    Public Cand As Short
    Public NroMatr As Integer
    Public CodPessoa As Integer
    Public Nome As String
    Public UltSituacao As String
End Structure
