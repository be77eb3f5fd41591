' Stand-in for the VB6 compatibility library's PictureBox (VBLibrary can't be had): a WinForms PictureBox with the VB6 surface.
Namespace VBLibrary
    Public Class VB6PictureBox
        Inherits PictureBox

        Private mAppearance As VB6AppearanceConstants = CType(1, VB6AppearanceConstants)
        Private mBorderStyle As BorderStyle

        Public Sub New()
            BackgroundImageLayout = ImageLayout.None
        End Sub

        ''' <summary>VB6 Picture: the image drawn at the top left corner (the designer puts it in BackgroundImage).</summary>
        Public Property Picture() As Image
            Get
                Return BackgroundImage
            End Get
            Set(ByVal value As Image)
                BackgroundImage = value
            End Set
        End Property

        ''' <summary>VB6 AutoRedraw: what is drawn stays drawn. WinForms repaints the picture and the child controls itself.</summary>
        Public Property AutoRedraw() As Boolean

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

        Public Shadows Property BorderStyle() As BorderStyle
            Get
                Return mBorderStyle
            End Get
            Set(ByVal value As BorderStyle)
                mBorderStyle = value
                MyBase.BorderStyle = If(value = BorderStyle.FixedSingle AndAlso mAppearance <> VB6AppearanceConstants.vbFlat, BorderStyle.Fixed3D, value)
            End Set
        End Property
    End Class
End Namespace
