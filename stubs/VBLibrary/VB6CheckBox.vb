' Stand-in for the VB6 compatibility library's CheckBox (VBLibrary can't be had): a WinForms CheckBox with the VB6 surface.
Namespace VBLibrary
    Public Class VB6CheckBox
        Inherits CheckBox

        ''' <summary>VB6 Click: the Value changed, by the user or by the code.</summary>
        Public Shadows Event Click()

        Public Property Caption() As String
            Get
                Return Text
            End Get
            Set(ByVal value As String)
                Text = value
            End Set
        End Property

        ''' <summary>VB6 Value: 0 unchecked, 1 checked, 2 grayed.</summary>
        Public Property Value() As Short
            Get
                Return CShort(CheckState)
            End Get
            Set(ByVal value As Short)
                CheckState = CType(value, CheckState)
            End Set
        End Property

        Protected Overrides Sub OnCheckStateChanged(ByVal e As EventArgs)
            MyBase.OnCheckStateChanged(e)
            If VB6ControlEvents.IsLive(Me) Then RaiseEvent Click()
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
