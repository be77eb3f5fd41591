' Stand-in for the VB6 compatibility library's ListBox (VBLibrary can't be had): a WinForms ListBox with the VB6 surface.
Namespace VBLibrary
    Public Class VB6ListBox
        Inherits ListBox

        ''' <summary>VB6 Click: the selection changed, by the user or by the code.</summary>
        Public Shadows Event Click()

        Private mNewIndex As Integer = -1
        Private mQuieto As Boolean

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

        Public Property Selected(ByVal Index As Integer) As Boolean
            Get
                Return GetSelected(Index)
            End Get
            Set(ByVal value As Boolean)
                SetSelected(Index, value)
            End Set
        End Property

        Public ReadOnly Property SelCount() As Integer
            Get
                Return SelectedIndices.Count
            End Get
        End Property

        Public Sub AddItem(ByVal Item As String, Optional ByVal Index As Integer = -1)
            mNewIndex = VB6ListItem.Add(Items, Item, Index)
        End Sub

        ''' <summary>Removes the item; the items after it keep their selection, as in VB6 (Mono leaves the selected positions behind).</summary>
        Public Sub RemoveItem(ByVal Index As Integer)
            Dim marcados = SelectedIndices.Cast(Of Integer)().Where(Function(i) i <> Index).Select(Function(i) If(i > Index, i - 1, i)).ToList()
            Items.RemoveAt(Index)
            If SelectionMode <> SelectionMode.MultiSimple AndAlso SelectionMode <> SelectionMode.MultiExtended Then Exit Sub
            mQuieto = True
            ClearSelected()
            For Each i In marcados
                SetSelected(i, True)
            Next
            mQuieto = False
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
            If VB6ControlEvents.IsLive(Me) AndAlso Not mQuieto Then RaiseEvent Click()
        End Sub
    End Class
End Namespace
