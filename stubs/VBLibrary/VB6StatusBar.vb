' Stand-in for the StatusBar ActiveX control (MSComctlLib.StatusBar): the VB6 face of the WinForms StatusStrip the designer builds beside it.
Namespace VBLibrary
    Public Class VB6StatusBar
        Inherits VB6Control

        ''' <summary>The WinForms StatusStrip that shows the panels.</summary>
        Public Property StatusStrip() As StatusStrip

        ''' <summary>The panels, from 1: Panels(n).Text is the text shown in panel n.</summary>
        Public ReadOnly Property Panels() As VB6ToolStripItems
            Get
                Return New VB6ToolStripItems(StatusStrip)
            End Get
        End Property
    End Class
End Namespace
