' Stand-in for the VB6 compatibility library's CommandButton (VBLibrary can't be had): a WinForms Button with the VB6 surface.
Namespace VBLibrary
    Public Class VB6CommandButton
        Inherits Button

        Private mStyle As VBRUN.ButtonConstants
        Private mPicture As Image
        Private mDisabledPicture As Image

        Public Property Caption() As String
            Get
                Return Text
            End Get
            Set(ByVal value As String)
                Text = value
            End Set
        End Property

        ''' <summary>
        ''' The value is only stored here and no help is shown, while VB6 opens this topic of
        ''' App.HelpFile when F1 is pressed on the button.
        ''' </summary>
        Public Property HelpContextID() As Integer

        ''' <summary>VB6 Style: only a graphical button (vbButtonGraphical) shows its Picture.</summary>
        Public Property Style() As VBRUN.ButtonConstants
            Get
                Return mStyle
            End Get
            Set(ByVal value As VBRUN.ButtonConstants)
                mStyle = value
                ShowPicture()
            End Set
        End Property

        Public Property Picture() As Image
            Get
                Return mPicture
            End Get
            Set(ByVal value As Image)
                mPicture = value
                ShowPicture()
            End Set
        End Property

        ''' <summary>VB6 DisabledPicture: what a graphical button shows while disabled.</summary>
        Public Property DisabledPicture() As Image
            Get
                Return mDisabledPicture
            End Get
            Set(ByVal value As Image)
                mDisabledPicture = value
                ShowPicture()
            End Set
        End Property

        Public Sub SetFocus()
            ' Focus quietly does nothing on a hidden or disabled button, where VB6 SetFocus raises
            ' error 5.
            Focus()
        End Sub

        Private Sub ShowPicture()
            If mStyle <> VBRUN.ButtonConstants.vbButtonGraphical Then Return
            Image = If(Not Enabled AndAlso mDisabledPicture IsNot Nothing, mDisabledPicture, mPicture)
        End Sub

        Protected Overrides Sub OnEnabledChanged(ByVal e As EventArgs)
            MyBase.OnEnabledChanged(e)
            ShowPicture()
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
