' Stand-in for the maker's customisation constants (CRCustom80): module and option numbers of the option rows.
Namespace CRCustom80

    Public Enum crEnumModulos
        crMODULO_ADMISSAO = 5
    End Enum

    ''' <summary>Options of the module itself (oOpcMgr, module HSIS.NroModulo).</summary>
    Public Enum crEnumOpcoes
        crOPCAO_CR77_APROVADM = 0
    End Enum

    ''' <summary>Options of the admission module (crMODULO_ADMISSAO).</summary>
    Public Enum crOpcoesadmissao
        crOPCAO_ADM_LOTEINFO = 1
        crOPCAO_ADM_ENTRADA = 2
        crOPCAO_ADM_ROTINA_DOCVINC = 3
        crOPCAO_ADM_EDITDATAADM = 4
        crOPCAO_ADM_DIASRETORNO = 5
    End Enum

End Namespace
