' Stand-in for the VB6 compatibility library's Frame (VBLibrary can't be had): a WinForms GroupBox with the VB6 surface.
Namespace VBLibrary
    Public Class VB6Frame
        Inherits GroupBox

        Private mBorderStyle As Short = 1

        Public Property Caption() As String
            Get
                Return Text
            End Get
            Set(ByVal value As String)
                Text = value
            End Set
        End Property

        ''' <summary>VB6 ZOrder: 0 (the default) brings the frame to the front, 1 sends it to the back.</summary>
        Public Sub ZOrder(Optional ByVal Position As Short = 0)
            If Position = 0 Then BringToFront() Else SendToBack()
        End Sub

        ' VB6 BorderStyle of a frame: 0 shows neither border nor caption, 1 (the default) shows both.
        Public Property BorderStyle() As Short
            Get
                Return mBorderStyle
            End Get
            Set(ByVal value As Short)
                mBorderStyle = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            If mBorderStyle <> 0 Then MyBase.OnPaint(e)
        End Sub

        ' VB6 Move, in twips.
        Public Shadows Sub Move(ByVal Left As Single, ByVal Top As Single, ByVal Width As Single, ByVal Height As Single)
            SetBounds(VB6Support.TwipsToPixels(Left), VB6Support.TwipsToPixels(Top), VB6Support.TwipsToPixels(Width), VB6Support.TwipsToPixels(Height))
        End Sub

        ' VB6 places and sizes a control in twips.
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

        ' VB6 Container: the frame, picture or form the control sits in.
        Public Shadows Property Container() As Control
            Get
                Return Parent
            End Get
            Set(ByVal value As Control)
                value.Controls.Add(Me)
                BringToFront()
            End Set
        End Property
    End Class
End Namespace
