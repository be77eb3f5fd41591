''' <summary>Where a request (of a dependant or of a movement) came from: the HR department or a manager through the portal.</summary>
Public Enum crOrigemSolicitacao
    cr0DeptoRecursosHumanos = 0
    cr1GestorViaPortal = 1
End Enum
