' Stand-in for the VB6 compatibility library's toolbar Button (MSComctlLib.Button): a WinForms ToolStripButton with its Key.
Namespace VBLibrary
    Public Class VB6Button
        Inherits ToolStripButton

        ''' <summary>VB6 Key: the name by which the code knows the button.</summary>
        Public Property Key() As String = ""
    End Class
End Namespace
