' Stand-in for the VB6 compatibility library's menu bar (VBLibrary can't be had): a WinForms MenuStrip.
Namespace VBLibrary
    Public Class VB6MainMenu
        Inherits MenuStrip
    End Class
End Namespace
