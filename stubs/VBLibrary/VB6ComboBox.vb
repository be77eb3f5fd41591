' Stand-in for the VB6 compatibility library's ComboBox (VBLibrary can't be had): a WinForms ComboBox with the VB6 surface.
Namespace VBLibrary
    Public Class VB6ComboBox
        Inherits ComboBox

        ''' <summary>VB6 Click: the chosen item changed, by the user or by the code (ListIndex).</summary>
        Public Shadows Event Click()
        ''' <summary>VB6 Change: the text of the edit part changed to something other than the chosen item.</summary>
        Public Event Change()

        Private mStyle As VBRUN.ComboBoxConstants
        Private mNewIndex As Integer = -1

        ''' <summary>VB6 Style: 0 drop-down combo, 1 simple combo, 2 drop-down list.</summary>
        Public Property Style() As VBRUN.ComboBoxConstants
            Get
                Return mStyle
            End Get
            Set(ByVal value As VBRUN.ComboBoxConstants)
                mStyle = value
                Select Case CInt(value)
                    Case 1 : DropDownStyle = ComboBoxStyle.Simple
                    Case VBRUN.ComboBoxConstants.vbComboDropdownList : DropDownStyle = ComboBoxStyle.DropDownList
                    Case Else : DropDownStyle = ComboBoxStyle.DropDown
                End Select
            End Set
        End Property

        ''' <summary>The design-time list and its ItemData.</summary>
        Public WriteOnly Property ItemDataValues() As String
            Set(ByVal value As String)
                VB6ListItem.Fill(Items, value)
            End Set
        End Property

        Public Property ListIndex() As Integer
            Get
                Return SelectedIndex
            End Get
            Set(ByVal value As Integer)
                SelectedIndex = value
            End Set
        End Property

        Public ReadOnly Property ListCount() As Integer
            Get
                Return Items.Count
            End Get
        End Property

        ''' <summary>VB6 NewIndex: where the last AddItem put its item.</summary>
        Public ReadOnly Property NewIndex() As Integer
            Get
                Return mNewIndex
            End Get
        End Property

        Public ReadOnly Property List(ByVal Index As Integer) As String
            Get
                Return VB6ListItem.TextAt(Items, Index)
            End Get
        End Property

        Public Property ItemData(ByVal Index As Integer) As Integer
            Get
                Return VB6ListItem.At(Items, Index).ItemData
            End Get
            Set(ByVal value As Integer)
                VB6ListItem.At(Items, Index).ItemData = value
            End Set
        End Property

        Public Sub AddItem(ByVal Item As String, Optional ByVal Index As Integer = -1)
            mNewIndex = VB6ListItem.Add(Items, Item, Index)
        End Sub

        Public Sub Clear()
            Items.Clear()
            Text = ""
            mNewIndex = -1
        End Sub

        Public Sub SetFocus()
            Focus()
        End Sub

        Protected Overrides Sub OnSelectedIndexChanged(ByVal e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            If VB6ControlEvents.IsLive(Me) Then RaiseEvent Click()
        End Sub

        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            MyBase.OnTextChanged(e)
            If DropDownStyle = ComboBoxStyle.DropDownList OrElse Not VB6ControlEvents.IsLive(Me) Then Return
            If SelectedIndex < 0 OrElse Text <> GetItemText(SelectedItem) Then RaiseEvent Change()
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
    End Class
End Namespace
