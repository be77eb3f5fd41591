Option Strict Off
Option Explicit On

''' <summary>
''' The toolbar buttons the module clicks by its own names (buttons of CRToolBar80.crEnumTBBotoes);
''' a class, so that its enum does not hide the toolbar's where files name crEnumTBBotoes alone.
''' </summary>
Public NotInheritable Class CR77LibBarra
    Public Enum crEnumTBBotoes
        CR77_Cancela = CRToolBar80.crEnumTBBotoes.crTBCancela
        ''' <summary>Opens the record chosen in the list on the edit tab (the EDITA button).</summary>
        CR77_Pesquisa = CRToolBar80.crEnumTBBotoes.crTBEdita
    End Enum
End Class
