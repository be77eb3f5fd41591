''' <summary>
''' Takes no arguments and returns nothing, so any parameterless Sub fits.
''' </summary>
Public Delegate Sub Completedelegate()

'Evento para atualizar os controles do form de controle
Public Delegate Sub ProgressChangeDelegate(ByVal Persentage As Double, ByRef Cancel As Boolean)
