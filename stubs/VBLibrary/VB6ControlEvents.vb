' Helpers shared by the VBLibrary control stand-ins (VB6 events on WinForms controls).
Namespace VBLibrary
    Friend Module VB6ControlEvents
        ''' <summary>
        ''' VB6 raises no Click/Change for the values the form's design gives its controls: the events start once
        ''' the control sits on a form that has finished building (the designer adds the controls to the form last).
        ''' </summary>
        Friend Function IsLive(ByVal c As Control) As Boolean
            Dim frm = c.FindForm()
            If frm Is Nothing Then Return False
            Dim vb6Frm = TryCast(frm, VB6Form)
            Return vb6Frm Is Nothing OrElse Not vb6Frm.ObjectIsInitializing
        End Function

        ''' <summary>VB6 Shift argument of KeyDown: 1 Shift, 2 Ctrl, 4 Alt.</summary>
        Friend Function ShiftOf(ByVal e As KeyEventArgs) As Short
            Return CShort(CInt(e.Modifiers) >> 16)
        End Function

        ''' <summary>VB6 KeyAscii of a KeyPress (characters past the Short range pass as 0 and are left alone).</summary>
        Friend Function KeyAsciiOf(ByVal e As KeyPressEventArgs) As Short
            Return CShort(If(AscW(e.KeyChar) > Short.MaxValue, 0, AscW(e.KeyChar)))
        End Function

        ''' <summary>Hands back what a VB6 KeyPress handler did: KeyAscii set to 0 drops the key, another value replaces it.</summary>
        Friend Sub ApplyKeyAscii(ByVal e As KeyPressEventArgs, ByVal before As Short, ByVal keyAscii As Short)
            If keyAscii = before Then Return
            If keyAscii = 0 Then
                e.Handled = True
            Else
                e.KeyChar = ChrW(keyAscii)
            End If
        End Sub

        ''' <summary>Hands back what a VB6 KeyDown handler did: KeyCode set to 0 drops the key.</summary>
        Friend Sub ApplyKeyCode(ByVal e As KeyEventArgs, ByVal keyCode As Short)
            If keyCode = 0 Then
                e.Handled = True
                e.SuppressKeyPress = True
            End If
        End Sub
    End Module
End Namespace
