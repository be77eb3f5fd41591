' Stand-in for the VB6 compatibility library's Label (VBLibrary can't be had): a WinForms Label with the VB6 surface.
Namespace VBLibrary
    Public Class VB6Label
        Inherits Label

        Private mBackStyle As VB6BackStyleConstants = CType(1, VB6BackStyleConstants)
        Private mOpaqueBackColor As Color
        Private mAppearance As VB6AppearanceConstants = CType(1, VB6AppearanceConstants)
        Private mBorderStyle As BorderStyle

        Public Property Caption() As String
            Get
                Return Text
            End Get
            Set(ByVal value As String)
                Text = value
            End Set
        End Property

        ''' <summary>VB6 BackStyle: transparent lets the parent show through; BackColor then waits for opaque.</summary>
        Public Property BackStyle() As VB6BackStyleConstants
            Get
                Return mBackStyle
            End Get
            Set(ByVal value As VB6BackStyleConstants)
                If value = mBackStyle Then Return
                If value = VB6BackStyleConstants.vbTransparent Then mOpaqueBackColor = MyBase.BackColor
                mBackStyle = value
                MyBase.BackColor = If(value = VB6BackStyleConstants.vbTransparent, Color.Transparent, mOpaqueBackColor)
            End Set
        End Property

        Public Overrides Property BackColor() As Color
            Get
                Return If(mBackStyle = VB6BackStyleConstants.vbTransparent, mOpaqueBackColor, MyBase.BackColor)
            End Get
            Set(ByVal value As Color)
                If mBackStyle = VB6BackStyleConstants.vbTransparent Then
                    mOpaqueBackColor = value
                Else
                    MyBase.BackColor = value
                End If
            End Set
        End Property

        ''' <summary>VB6 Appearance: with 3D (1, VB6's default) a fixed single border is drawn sunken.</summary>
        Public Property Appearance() As VB6AppearanceConstants
            Get
                Return mAppearance
            End Get
            Set(ByVal value As VB6AppearanceConstants)
                mAppearance = value
                BorderStyle = mBorderStyle
            End Set
        End Property

        Public Overrides Property BorderStyle() As BorderStyle
            Get
                Return mBorderStyle
            End Get
            Set(ByVal value As BorderStyle)
                mBorderStyle = value
                MyBase.BorderStyle = If(value = BorderStyle.FixedSingle AndAlso mAppearance <> VB6AppearanceConstants.vbFlat, BorderStyle.Fixed3D, value)
            End Set
        End Property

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
