' Stand-in for the VB6 compatibility library's borderless Frame (VBLibrary can't be had): a WinForms Panel.
Namespace VBLibrary
    Public Class VB6FrameNoBorder
        Inherits Panel
    End Class
End Namespace
