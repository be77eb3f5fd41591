''' <summary>The user's privilege string for each screen (A_ADM.A_Priv), filled by A_fVerificaAcesso and read by the screens.</summary>
Public Structure TD_Privilegio
    ''' <summary>
    ''' Each member holds the privilege string for one screen. A screen passes such a string to
    ''' CR77Lib.CR_f76ChecaUsrPriv along with the privilege it needs, as f76CadDependentes does with
    ''' Edicao before INCLUI or EDITA and with Exclusao before EXCLUI.
    ''' </summary>
    Public ExtensaoCad As String
    Public CadGrupoHorario As String
    Public CadHorario As String
    Public CadTpDepen As String
    Public CadTpMovim As String
    Public CadTpAfast As String
    Public CadTpPessoa As String
    Public CadTpOcDisc As String
    Public CadDirSind As String
    Public CadMotPunicao As String
    Public Alojamento As String
    Public BxdBaixada As String
    Public BxdHist As String
    Public BxdMunic As String
    Public BxdImport As String
    Public BxdRelat As String
    Public RLAfast As String
    Public RLMovim As String
    Public HISTMOV As String
    Public HistFerias As String
    Public HistLicPremio As String
    Public HistLotac As String
    Public HistCodGfip As String
    Public HistDiscip As String
    Public HistCtSind As String
    Public HistCTraInt As String
    Public HistMAT As String
    Public CadProjVinc As String
    Public ManutCmpExt As String
End Structure
