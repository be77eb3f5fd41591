' Stand-in for the VB6 compatibility library's start-up hook (VBLibrary can't be had).
Public Module VisualBasic6_Support
    Public Sub EnsureVB6LibraryInitialization()
        Application.EnableVisualStyles()
    End Sub
End Module
