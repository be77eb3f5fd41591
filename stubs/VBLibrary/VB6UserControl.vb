' Stand-in for the VB6 compatibility library's UserControl base (VBLibrary can't be had): a plain WinForms UserControl.
Namespace VBLibrary
    Public Class VB6UserControl
        Inherits UserControl

        Private mAlign As VBRUN.AlignConstants
        Private mInvisibleAtRuntime As Boolean

        ''' <summary>VB6 Align: docks the control to an edge of its container.</summary>
        Public Property Align() As VBRUN.AlignConstants
            Get
                Return mAlign
            End Get
            Set(ByVal value As VBRUN.AlignConstants)
                mAlign = value
                Dock = If(value = VBRUN.AlignConstants.vbAlignTop, DockStyle.Top, DockStyle.None)
            End Set
        End Property

        ''' <summary>A control invisible at run time is never shown on its form.</summary>
        Public Property InvisibleAtRuntime() As Boolean
            Get
                Return mInvisibleAtRuntime
            End Get
            Set(ByVal value As Boolean)
                mInvisibleAtRuntime = value
                If value Then Visible = False
            End Set
        End Property

        ''' <summary>VB6 KeyPreview: the control gets the key events of its constituent controls first.</summary>
        Public Property KeyPreview() As Boolean

        Protected Overrides Function ProcessKeyPreview(ByRef m As Message) As Boolean
            If KeyPreview AndAlso ProcessKeyEventArgs(m) Then Return True
            Return MyBase.ProcessKeyPreview(m)
        End Function
    End Class
End Namespace
