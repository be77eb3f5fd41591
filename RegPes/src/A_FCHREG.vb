''' <summary>
''' Holds program-wide public state that any code can read or write; strings start empty, numbers at
''' zero, and the two untyped fields are Object.
''' </summary>
Module A_FCHREG
    Public P_frgTipoPessoa As String = ""
    Public P_frgCodAgrupMatr As String = ""
    Public P_frgCodHorario As String = ""
    Public P_frgDenominacao As String = ""
    Public P_frgPesFisJur As Short
    Public P_frgCodStr1 As String = ""
    Public P_frgPesFisCadastro As Short
    Public P_frgData
    Public P_frgData1
    Public P_frgCodPessoa As Integer
    Public P_frgNroFilial As Short
    Public P_frgNroMatricula As Integer
End Module
