' Stand-in for the maker's parameter library constants (CRLibFAD80): the kinds of system parameter oFAD reads.
Namespace CRLibFAD80

    Public Enum crEnumFAD_TipoGEF
        crGEF_Nenhum = 0
        crParTpGlobal = 2
    End Enum

End Namespace
