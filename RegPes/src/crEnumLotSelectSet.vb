''' <summary>Which set of lotações o76Lotacao.MontaSet reads: cr0Lotacao, the lotações of the company.</summary>
Public Enum crEnumLotSelectSet
    cr0Lotacao = 0
End Enum
