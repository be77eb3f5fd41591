' Stand-in for the VB6 compatibility library's Shape (VBLibrary can't be had): a rectangle drawn on its container, placed in twips as every VB6Control.
Namespace VBLibrary
    Public Class VB6Shape
        Inherits VB6Control

        Private mContainer As Control

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.ResizeRedraw, True)
            BackColor = Color.Transparent
            TabStop = False
        End Sub

        ''' <summary>The name the shape had in the VB6 form.</summary>
        Public Property Name6() As String
        ''' <summary>The form the shape sits on.</summary>
        Public Property ParentForm() As Form

        ''' <summary>VB6 Container: the frame or form the shape is drawn on, behind its other controls (once the form is built: EndInit).</summary>
        Public Shadows Property Container() As Control
            Get
                Return mContainer
            End Get
            Set(ByVal value As Control)
                mContainer = value
                value.Controls.Add(Me)
            End Set
        End Property

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Using pen As New Pen(ForeColor)
                e.Graphics.DrawRectangle(pen, 0, 0, Size.Width - 1, Size.Height - 1)
            End Using
        End Sub

        Public Overrides Sub EndInit()
            MyBase.EndInit()
            SendToBack()
        End Sub
    End Class
End Namespace
