' Stand-in for the VB6 compatibility library's TextBox (VBLibrary can't be had): a WinForms TextBox with the VB6 surface.
Namespace VBLibrary
    Public Class VB6TextBox
        Inherits TextBox

        ''' <summary>VB6 Change: the text changed, by the user or by the code.</summary>
        Public Event Change()
        ''' <summary>VB6 KeyPress: KeyAscii set to 0 drops the key, another value replaces it.</summary>
        Public Shadows Event KeyPress(ByRef KeyAscii As Short)
        ''' <summary>VB6 KeyDown: KeyCode set to 0 drops the key; Shift is 1 Shift, 2 Ctrl, 4 Alt.</summary>
        Public Shadows Event KeyDown(ByRef KeyCode As Short, ByRef Shift As Short)

        Public Property HelpContextID() As Integer

        Public Property SelStart() As Integer
            Get
                Return SelectionStart
            End Get
            Set(ByVal value As Integer)
                SelectionStart = value
            End Set
        End Property

        Public Property SelLength() As Integer
            Get
                Return SelectionLength
            End Get
            Set(ByVal value As Integer)
                SelectionLength = value
            End Set
        End Property

        Public Sub SetFocus()
            Focus()
        End Sub

        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            MyBase.OnTextChanged(e)
            If VB6ControlEvents.IsLive(Me) Then RaiseEvent Change()
        End Sub

        Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
            Dim before = VB6ControlEvents.KeyAsciiOf(e), keyAscii = before
            RaiseEvent KeyPress(keyAscii)
            VB6ControlEvents.ApplyKeyAscii(e, before, keyAscii)
            MyBase.OnKeyPress(e)
        End Sub

        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            Dim keyCode = CShort(e.KeyCode), shift = VB6ControlEvents.ShiftOf(e)
            RaiseEvent KeyDown(keyCode, shift)
            VB6ControlEvents.ApplyKeyCode(e, keyCode)
            MyBase.OnKeyDown(e)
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
    End Class
End Namespace
