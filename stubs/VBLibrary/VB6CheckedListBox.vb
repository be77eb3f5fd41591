' Stand-in for the VB6 compatibility library's ListBox with check boxes (VBLibrary can't be had): a WinForms CheckedListBox.
Namespace VBLibrary
    Public Class VB6CheckedListBox
        Inherits CheckedListBox

        ''' <summary>VB6 Click: an item was checked or unchecked, or the current item changed, by the user or by the code.</summary>
        Public Shadows Event Click()
        ''' <summary>VB6 ItemCheck: the item's check changed; the handler may set it again through Selected.</summary>
        Public Shadows Event ItemCheck(ByRef Item As Short)

        Private mChecking As ItemCheckEventArgs

        Private mNewIndex As Integer = -1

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

        ''' <summary>VB6 Selected of a check-box list: whether the item is checked.</summary>
        Public Property Selected(ByVal Index As Integer) As Boolean
            Get
                Return GetItemChecked(Index)
            End Get
            Set(ByVal value As Boolean)
                If mChecking IsNot Nothing AndAlso mChecking.Index = Index Then
                    mChecking.NewValue = If(value, CheckState.Checked, CheckState.Unchecked)
                Else
                    SetItemChecked(Index, value)
                End If
            End Set
        End Property

        ''' <summary>VB6 SelCount of a check-box list: how many items are checked.</summary>
        Public ReadOnly Property SelCount() As Integer
            Get
                Return CheckedIndices.Count
            End Get
        End Property

        Public Sub AddItem(ByVal Item As String, Optional ByVal Index As Integer = -1)
            mNewIndex = VB6ListItem.Add(Items, Item, Index)
        End Sub

        Public Sub Clear()
            Items.Clear()
            mNewIndex = -1
        End Sub

        Public Sub SetFocus()
            Focus()
        End Sub

        Protected Overrides Sub OnSelectedIndexChanged(ByVal e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            If VB6ControlEvents.IsLive(Me) Then RaiseEvent Click()
        End Sub

        Protected Overrides Sub OnItemCheck(ByVal ice As ItemCheckEventArgs)
            MyBase.OnItemCheck(ice)
            If Not VB6ControlEvents.IsLive(Me) Then Return
            Dim item As Short = CShort(ice.Index)
            mChecking = ice
            Try
                RaiseEvent ItemCheck(item)
            Finally
                mChecking = Nothing
            End Try
            RaiseEvent Click()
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
