' Stand-in for the VB6 compatibility library's Shape (VBLibrary can't be had): a rectangle drawn on its container.
Namespace VBLibrary
    Public Class VB6Shape
        Inherits Control
        Implements System.ComponentModel.ISupportInitialize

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

        ' VB6 places a shape in twips.
        Public Shadows Property Left() As Single
            Get
                Return VB6Support.PixelsToTwips(MyBase.Left)
            End Get
            Set(ByVal value As Single)
                MyBase.Left = VB6Support.TwipsToPixels(value)
            End Set
        End Property

        Public Shadows Property Top() As Single
            Get
                Return VB6Support.PixelsToTwips(MyBase.Top)
            End Get
            Set(ByVal value As Single)
                MyBase.Top = VB6Support.TwipsToPixels(value)
            End Set
        End Property

        Public Shadows Property Width() As Single
            Get
                Return VB6Support.PixelsToTwips(MyBase.Width)
            End Get
            Set(ByVal value As Single)
                MyBase.Width = VB6Support.TwipsToPixels(value)
            End Set
        End Property

        Public Shadows Property Height() As Single
            Get
                Return VB6Support.PixelsToTwips(MyBase.Height)
            End Get
            Set(ByVal value As Single)
                MyBase.Height = VB6Support.TwipsToPixels(value)
            End Set
        End Property

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Using pen As New Pen(ForeColor)
                e.Graphics.DrawRectangle(pen, 0, 0, MyBase.Width - 1, MyBase.Height - 1)
            End Using
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
            SuspendLayout()
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
            ResumeLayout(False)
            SendToBack()
        End Sub
    End Class
End Namespace
