' Stand-in for the VB6 compatibility library's menu item (VBLibrary can't be had): a WinForms ToolStripMenuItem.
Namespace VBLibrary
    Public Class VB6Menu
        Inherits ToolStripMenuItem

        Public Property Caption() As String
            Get
                Return Text
            End Get
            Set(ByVal value As String)
                Text = value
            End Set
        End Property

        Public Property HelpContextID() As Integer
    End Class
End Namespace
