' Stand-in for the TreeView ActiveX control (MSComctlLib.TreeView, Node, Nodes): a WinForms TreeView with the VB6 surface.
Namespace VBLibrary
    Public Class VB6TreeView
        Inherits TreeView

        Private ReadOnly mNodes As VB6Nodes

        ''' <summary>VB6 NodeClick: the user clicked a node.</summary>
        Public Event NodeClick(ByVal Node As VB6Node)
        Public Event DblClick()

        Public Sub New()
            mNodes = New VB6Nodes(Me)
        End Sub

        ''' <summary>Every node of the tree, from 1 in the order added, or by Key.</summary>
        Public Shadows ReadOnly Property Nodes() As VB6Nodes
            Get
                Return mNodes
            End Get
        End Property

        ''' <summary>VB6 Style: tree lines and plus/minus signs as its bits ask (pictures show where the tree has an ImageList).</summary>
        Public Property Style() As MSComctlLib.TreeStyleConstants
            Get
                Return mStyle
            End Get
            Set(ByVal value As MSComctlLib.TreeStyleConstants)
                mStyle = value
                ShowLines = (value And 4) <> 0
                ShowPlusMinus = (value And 2) <> 0
            End Set
        End Property
        Private mStyle As MSComctlLib.TreeStyleConstants

        ''' <summary>VB6 Indentation: the indent of each level, in twips.</summary>
        Public Property Indentation() As Single
            Get
                Return VB6Support.PixelsToTwips(Indent)
            End Get
            Set(ByVal value As Single)
                Indent = VB6Support.TwipsToPixels(value)
            End Set
        End Property

        Public Shadows Property LabelEdit() As MSComctlLib.LabelEditConstants
            Get
                Return If(MyBase.LabelEdit, MSComctlLib.LabelEditConstants.tvwAutomatic, MSComctlLib.LabelEditConstants.tvwManual)
            End Get
            Set(ByVal value As MSComctlLib.LabelEditConstants)
                MyBase.LabelEdit = (value = MSComctlLib.LabelEditConstants.tvwAutomatic)
            End Set
        End Property

        Public Property SelectedItem() As VB6Node
            Get
                Return TryCast(SelectedNode, VB6Node)
            End Get
            Set(ByVal value As VB6Node)
                SelectedNode = value
            End Set
        End Property

        Public Sub SetFocus()
            Focus()
        End Sub

        Protected Overrides Sub OnNodeMouseClick(ByVal e As TreeNodeMouseClickEventArgs)
            MyBase.OnNodeMouseClick(e)
            If e.Button = MouseButtons.Left AndAlso TypeOf e.Node Is VB6Node Then RaiseEvent NodeClick(DirectCast(e.Node, VB6Node))
        End Sub

        Protected Overrides Sub OnDoubleClick(ByVal e As EventArgs)
            MyBase.OnDoubleClick(e)
            RaiseEvent DblClick()
        End Sub
    End Class

    ''' <summary>The nodes of a VB6TreeView: Add places a node by its relative, Item finds one by number (from 1) or Key.</summary>
    Public Class VB6Nodes
        Private ReadOnly mTree As TreeView
        Private ReadOnly mList As New List(Of VB6Node)

        Friend Sub New(ByVal tree As TreeView)
            mTree = tree
        End Sub

        Default Public ReadOnly Property Item(ByVal Index As Object) As VB6Node
            Get
                If TypeOf Index Is VB6Node Then Return DirectCast(Index, VB6Node)
                If TypeOf Index Is String Then
                    Dim found = mList.Find(Function(n) n.Key = CStr(Index))
                    If found Is Nothing Then Err.Raise(35601, , "Element not found")
                    Return found
                End If
                If CInt(Index) < 1 OrElse CInt(Index) > mList.Count Then Err.Raise(35600, , "Index out of bounds")
                Return mList(CInt(Index) - 1)
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return mList.Count
            End Get
        End Property

        Public Sub Clear()
            mTree.Nodes.Clear()
            mList.Clear()
        End Sub

        ''' <summary>
        ''' Adds a node: with no Relative at the top level; tvwChild as the relative's last child; otherwise (tvwNext)
        ''' right after the relative. A Key already in the tree is refused, as in VB6. Image 0 means none.
        ''' </summary>
        Public Function Add(Optional ByVal Relative As Object = Nothing, Optional ByVal Relationship As MSComctlLib.TreeRelationshipConstants = MSComctlLib.TreeRelationshipConstants.tvwNext,
                            Optional ByVal Key As String = "", Optional ByVal Text As String = "", Optional ByVal Image As Object = Nothing,
                            Optional ByVal SelectedImage As Object = Nothing) As VB6Node
            If Key <> "" AndAlso mList.Exists(Function(n) n.Key = Key) Then Err.Raise(35602, , "Key is not unique in collection")
            Dim node As New VB6Node With {.Key = Key, .Text = Text, .Image = Image}
            If SelectedImage IsNot Nothing AndAlso CStr(SelectedImage) <> "0" Then node.SelectedImageIndex = CInt(SelectedImage) - 1
            Dim rel = If(Relative Is Nothing OrElse Relative.Equals(""), Nothing, Item(Relative))
            If rel Is Nothing Then
                mTree.Nodes.Add(node)
            ElseIf Relationship = MSComctlLib.TreeRelationshipConstants.tvwChild Then
                rel.Nodes.Add(node)
                If rel.Expanded Then rel.Expand()
            Else
                Dim siblings = If(rel.Parent Is Nothing, mTree.Nodes, rel.Parent.Nodes)
                siblings.Insert(rel.Index + 1, node)
            End If
            mList.Add(node)
            Return node
        End Function
    End Class

    Public Class VB6Node
        Inherits TreeNode

        Private mImage As Object
        Private mExpanded As Boolean

        ''' <summary>VB6 Key: the name by which the code finds the node.</summary>
        Public Property Key() As String
            Get
                Return Name
            End Get
            Set(ByVal value As String)
                Name = value
            End Set
        End Property

        ''' <summary>VB6 Image: the number (from 1) or key of the picture in the tree's ImageList; 0 or nothing for none.</summary>
        Public Property Image() As Object
            Get
                Return mImage
            End Get
            Set(ByVal value As Object)
                mImage = value
                If TypeOf value Is String Then
                    ImageKey = CStr(value) : SelectedImageKey = CStr(value)
                ElseIf value IsNot Nothing AndAlso CInt(value) > 0 Then
                    ImageIndex = CInt(value) - 1 : SelectedImageIndex = CInt(value) - 1
                End If
            End Set
        End Property

        ''' <summary>VB6 Expanded: the node shows its children; kept for children added later.</summary>
        Public Shadows Property Expanded() As Boolean
            Get
                Return IsExpanded OrElse (mExpanded AndAlso Nodes.Count = 0)
            End Get
            Set(ByVal value As Boolean)
                mExpanded = value
                If value Then Expand() Else Collapse()
            End Set
        End Property
    End Class
End Namespace
