''' <summary>The module's options read at start (A_ADM.A_Opcoes).</summary>
Public Structure TD_Opcoes
    ''' <summary>
    ''' Every option is kept as a Short, as A_ADM.A_Opcoes reads it at start; nothing here limits
    ''' its range.
    ''' </summary>
    Public DiasMensVctoContr As Short
    Public DiasMensRetornoAfast As Short
    Public AprovAdmissao As Short
    Public LoteInformacoes As Short
    Public RotVincDocColab As Short
    Public EditDataAdm As Short
    Public TamMinSenha As Short
    Public SalvaUltNSenha As Short
End Structure
