' Helpers of the VBLibrary list stand-ins (VB6 ListBox, ComboBox, checked ListBox): the item with its ItemData.
Imports System.Runtime.CompilerServices

Namespace VBLibrary
    ''' <summary>An item of a VB6 list: its text and its ItemData number.</summary>
    Friend Class VB6ListItem
        Public Text As String
        Public ItemData As Integer

        Public Overrides Function ToString() As String
            Return Text
        End Function

        ''' <summary>VB6 AddItem: at the end (Index -1) or at Index; a sorted list puts it in order. Gives NewIndex.</summary>
        Friend Shared Function Add(ByVal items As IList, ByVal text As String, ByVal index As Integer) As Integer
            Dim item As New VB6ListItem With {.Text = text}
            If index < 0 Then Return items.Add(item)
            items.Insert(index, item)
            Return items.IndexOf(item)
        End Function

        ''' <summary>VB6 List(Index): the text of the item, "" past the ends.</summary>
        Friend Shared Function TextAt(ByVal items As IList, ByVal index As Integer) As String
            If index < 0 OrElse index >= items.Count Then Return ""
            Return items(index).ToString()
        End Function

        Friend Shared Function At(ByVal items As IList, ByVal index As Integer) As VB6ListItem
            Return DirectCast(items(index), VB6ListItem)
        End Function

        ''' <summary>The design-time list: text and ItemData pairs, each part ending in "\r" as the designer wrote it.</summary>
        Friend Shared Sub Fill(ByVal items As IList, ByVal values As String)
            items.Clear()
            Dim parts = Split(values, "\r")
            For i = 0 To parts.Length - 2 Step 2
                At(items, Add(items, parts(i), -1)).ItemData = CInt(Val(parts(i + 1)))
            Next
        End Sub
    End Class

    ''' <summary>The VB6 property accessors the migrated code calls by name (get_List, set_Selected, ...).</summary>
    Public Module VB6ListAccessors
        <Extension()> Public Function get_List(ByVal c As VB6ComboBox, ByVal Index As Integer) As String
            Return c.List(Index)
        End Function

        <Extension()> Public Function get_List(ByVal c As VB6ListBox, ByVal Index As Integer) As String
            Return c.List(Index)
        End Function

        <Extension()> Public Function get_ItemData(ByVal c As VB6ListBox, ByVal Index As Integer) As Integer
            Return c.ItemData(Index)
        End Function

        <Extension()> Public Function get_Selected(ByVal c As VB6ListBox, ByVal Index As Integer) As Boolean
            Return c.Selected(Index)
        End Function

        <Extension()> Public Sub set_Selected(ByVal c As VB6ListBox, ByVal Index As Integer, ByVal Value As Boolean)
            c.Selected(Index) = Value
        End Sub

        <Extension()> Public Function get_List(ByVal c As VB6CheckedListBox, ByVal Index As Integer) As String
            Return c.List(Index)
        End Function

        <Extension()> Public Function get_Selected(ByVal c As VB6CheckedListBox, ByVal Index As Integer) As Boolean
            Return c.Selected(Index)
        End Function

        <Extension()> Public Sub set_Selected(ByVal c As VB6CheckedListBox, ByVal Index As Integer, ByVal Value As Boolean)
            c.Selected(Index) = Value
        End Sub
    End Module
End Namespace
