' Stand-in for the VB6 Masked Edit control (MSMask) of the VBLibrary compatibility library: a WinForms MaskedTextBox.
Namespace VBLibrary
    Public Class VB6MaskEdBox
        Inherits MaskedTextBox

        ''' <summary>VB6 Change: the text changed, by the user or by the code (not by a new Mask).</summary>
        Public Event Change()
        ''' <summary>VB6 ValidationError: a character did not fit the mask.</summary>
        Public Event ValidationError(ByRef InvalidText As String, ByRef StartPosition As Short)
        Public Shadows Event KeyPress(ByRef KeyAscii As Short)
        Public Shadows Event KeyDown(ByRef KeyCode As Short, ByRef Shift As Short)

        Private mClipMode As MSMask.ClipModeConstants
        Private mChangingMask As Boolean

        ''' <summary>VB6 Format: how FormattedText shows the text when no mask is set.</summary>
        Public Property Format() As String = ""

        ''' <summary>VB6 Mask: a new mask keeps the text there is (VB6 clears the mask to put in free text and sets it back).</summary>
        Public Shadows Property Mask() As String
            Get
                Return MyBase.Mask
            End Get
            Set(ByVal value As String)
                Dim old = If(MyBase.Mask = "", MyBase.Text, If(MaskedTextProvider.AssignedEditPositionCount = 0, "", MaskedTextProvider.ToString(False, True)))
                Dim textFormat = TextMaskFormat, onPrompt = ResetOnPrompt, onSpace = ResetOnSpace
                mChangingMask = True
                Try
                    MyBase.Mask = value
                    ' Mono's MaskedTextBox resets these with a new mask; VB6 and .NET keep them.
                    TextMaskFormat = textFormat
                    ResetOnPrompt = onPrompt
                    ResetOnSpace = onSpace
                    MyBase.Text = old
                Finally
                    mChangingMask = False
                End Try
            End Set
        End Property

        ''' <summary>Text: Nothing clears it, as in .NET (Mono's MaskedTextBox fails on it; VB's Replace gives Nothing for "").</summary>
        Public Overrides Property Text() As String
            Get
                Return MyBase.Text
            End Get
            Set(ByVal value As String)
                MyBase.Text = If(value, "")
            End Set
        End Property

        ''' <summary>VB6 FormattedText: the text as shown without the focus (literals in; prompts unless hidden on leave, and always in a half-typed mask).</summary>
        Public ReadOnly Property FormattedText() As String
            Get
                If MyBase.Mask <> "" Then Return MaskedTextProvider.ToString(Not HidePromptOnLeave OrElse MaskedTextProvider.AssignedEditPositionCount > 0, True)
                If Format <> "" AndAlso MyBase.Text <> "" Then Return VB6Methods.Format6(MyBase.Text, Format)
                Return MyBase.Text
            End Get
        End Property

        ''' <summary>VB6 ClipText: the text without the literals and prompts of the mask.</summary>
        Public ReadOnly Property ClipText() As String
            Get
                If MyBase.Mask = "" Then Return MyBase.Text
                Return MaskedTextProvider.ToString(False, False)
            End Get
        End Property

        ''' <summary>VB6 ClipMode: whether copy and cut take the literals of the mask.</summary>
        Public Property ClipMode() As MSMask.ClipModeConstants
            Get
                Return mClipMode
            End Get
            Set(ByVal value As MSMask.ClipModeConstants)
                mClipMode = value
                CutCopyMaskFormat = If(value = MSMask.ClipModeConstants.mskExcludeLiterals, MaskFormat.ExcludePromptAndLiterals, MaskFormat.IncludeLiterals)
            End Set
        End Property

        Public Sub SetFocus()
            Focus()
        End Sub

        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            MyBase.OnTextChanged(e)
            If Not mChangingMask AndAlso VB6ControlEvents.IsLive(Me) Then RaiseEvent Change()
        End Sub

        Private Sub VB6MaskEdBox_MaskInputRejected(ByVal sender As Object, ByVal e As MaskInputRejectedEventArgs) Handles MyBase.MaskInputRejected
            Dim invalidText = MyBase.Text, startPosition = CShort(e.Position)
            RaiseEvent ValidationError(invalidText, startPosition)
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
