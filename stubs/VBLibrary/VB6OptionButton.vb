' Stand-in for the VB6 compatibility library's OptionButton (VBLibrary can't be had): a WinForms RadioButton with the VB6 surface.
Namespace VBLibrary
    Public Class VB6OptionButton
        Inherits RadioButton

        ''' <summary>VB6 Click: the button was chosen, by the user or by the code (Value = True).</summary>
        Public Shadows Event Click()

        Public Property Caption() As String
            Get
                Return Text
            End Get
            Set(ByVal value As String)
                Text = value
            End Set
        End Property

        ''' <summary>VB6 Value: True chooses the button (and raises Click, even when it was chosen already).</summary>
        Public Property Value() As Boolean
            Get
                Return Checked
            End Get
            Set(ByVal value As Boolean)
                If value AndAlso Checked Then
                    If VB6ControlEvents.IsLive(Me) Then RaiseEvent Click()
                Else
                    Checked = value
                End If
            End Set
        End Property

        Protected Overrides Sub OnCheckedChanged(ByVal e As EventArgs)
            MyBase.OnCheckedChanged(e)
            If Checked AndAlso VB6ControlEvents.IsLive(Me) Then RaiseEvent Click()
        End Sub
    End Class
End Namespace
