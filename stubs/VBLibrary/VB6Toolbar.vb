' Stand-in for the Toolbar ActiveX control (MSComctlLib.Toolbar): the VB6 face of the WinForms ToolStrip the designer builds beside it.
Namespace VBLibrary
    Public Class VB6Toolbar
        Inherits VB6Control

        ''' <summary>VB6 ButtonClick: a button was clicked; Button carries its Key.</summary>
        Public Event ButtonClick(ByVal Button As VB6Button)

        ''' <summary>The images of the buttons; the tool strip takes them when it has none of its own.</summary>
        Public Property ImageList() As VB6ImageList
        ''' <summary>Button size in twips, given to every button of the tool strip.</summary>
        Public Property ButtonHeight() As Single
        Public Property ButtonWidth() As Single

        ''' <summary>The WinForms ToolStrip that shows the buttons (its buttons are joined to ButtonClick when the designer code ends).</summary>
        Public Property ToolStrip() As ToolStrip

        ''' <summary>The buttons (separators included), from 1, or by Key.</summary>
        Public ReadOnly Property Buttons() As VB6ToolStripItems
            Get
                Return New VB6ToolStripItems(ToolStrip)
            End Get
        End Property

        Public Overrides Sub EndInit()
            MyBase.EndInit()
            If ToolStrip Is Nothing Then Return
            If ToolStrip.ImageList Is Nothing Then ToolStrip.ImageList = ImageList
            For Each item As ToolStripItem In ToolStrip.Items
                If Not TypeOf item Is ToolStripButton Then Continue For
                If ButtonWidth > 0 AndAlso ButtonHeight > 0 Then item.Size = New Size(VB6Support.TwipsToPixels(ButtonWidth), VB6Support.TwipsToPixels(ButtonHeight))
                AddHandler item.Click, AddressOf OnButtonClick
            Next
        End Sub

        Private Sub OnButtonClick(ByVal sender As Object, ByVal e As EventArgs)
            RaiseEvent ButtonClick(New VB6Button With {.Key = VB6ToolStripItems.KeyOf(DirectCast(sender, ToolStripItem))})
        End Sub
    End Class

    ''' <summary>
    ''' The items of a WinForms ToolStrip as a VB6 collection (Buttons, Panels): Item(n) from 1, or Item(key) where the
    ''' designer kept the VB6 Key in the item's Tag ("Key" &amp; vbCr &amp; key &amp; vbLf).
    ''' </summary>
    Public Class VB6ToolStripItems
        Private ReadOnly mStrip As ToolStrip

        Public Sub New(ByVal strip As ToolStrip)
            mStrip = strip
        End Sub

        Default Public ReadOnly Property Item(ByVal Index As Object) As ToolStripItem
            Get
                If TypeOf Index Is String Then
                    For Each it As ToolStripItem In mStrip.Items
                        If KeyOf(it) = CStr(Index) Then Return it
                    Next
                    Err.Raise(35601, , "Element not found")
                End If
                If CInt(Index) < 1 OrElse CInt(Index) > Count Then Err.Raise(35600, , "Index out of bounds")
                Return mStrip.Items(CInt(Index) - 1)
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return mStrip.Items.Count
            End Get
        End Property

        ''' <summary>The VB6 Key the designer kept in the item's Tag, or "".</summary>
        Friend Shared Function KeyOf(ByVal item As ToolStripItem) As String
            For Each entry In If(TryCast(item.Tag, String), "").Split(ControlChars.Lf)
                Dim parts = entry.Split(ControlChars.Cr)
                If parts.Length = 2 AndAlso parts(0) = "Key" Then Return parts(1)
            Next
            Return ""
        End Function
    End Class
End Namespace
