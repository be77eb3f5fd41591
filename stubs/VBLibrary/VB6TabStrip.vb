' Stand-in for the TabStrip ActiveX control (MSComctlLib.TabStrip): a WinForms TabControl with the VB6 Tabs collection (from 1).
Namespace VBLibrary
    Public Class VB6TabStrip
        Inherits TabControl
        Implements System.ComponentModel.ISupportInitialize

        Private mInitializing As Boolean
        Private mQuiet As Boolean

        ''' <summary>VB6 Click: another tab was selected, by the user or by the code (not by adding or clearing tabs).</summary>
        Public Shadows Event Click()

        Public ReadOnly Property Tabs() As VB6Tabs
            Get
                Return New VB6Tabs(Me)
            End Get
        End Property

        ''' <summary>The selected tab; setting a tab selects it.</summary>
        Public Property SelectedItem() As VB6Tab
            Get
                Return If(SelectedTab Is Nothing, Nothing, New VB6Tab(SelectedTab))
            End Get
            Set(ByVal value As VB6Tab)
                SelectedTab = value.Object
            End Set
        End Property

        ''' <summary>Width of the area inside the tabs, in twips.</summary>
        Public ReadOnly Property ClientWidth() As Single
            Get
                Return VB6Support.PixelsToTwips(DisplayRectangle.Width)
            End Get
        End Property

        Public ReadOnly Property ClientHeight() As Single
            Get
                Return VB6Support.PixelsToTwips(DisplayRectangle.Height)
            End Get
        End Property

        ''' <summary>Runs a change of the tabs themselves, which raises no Click.</summary>
        Friend Sub Quietly(ByVal action As Action)
            mQuiet = True
            Try
                action()
            Finally
                mQuiet = False
            End Try
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
            mInitializing = True
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
            mInitializing = False
        End Sub

        Protected Overrides Sub OnSelectedIndexChanged(ByVal e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            If Not mInitializing AndAlso Not mQuiet AndAlso VB6ControlEvents.IsLive(Me) Then RaiseEvent Click()
        End Sub
    End Class

    ''' <summary>The tabs of a VB6TabStrip, from 1.</summary>
    Public Class VB6Tabs
        Private ReadOnly mStrip As VB6TabStrip

        Friend Sub New(ByVal strip As VB6TabStrip)
            mStrip = strip
        End Sub

        Default Public ReadOnly Property Item(ByVal Index As Integer) As VB6Tab
            Get
                If Index < 1 OrElse Index > Count Then Err.Raise(35600, , "Index out of bounds")
                Return New VB6Tab(mStrip.TabPages(Index - 1))
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return mStrip.TabPages.Count
            End Get
        End Property

        Public Sub Clear()
            mStrip.Quietly(Sub() mStrip.TabPages.Clear())
        End Sub

        ''' <summary>Adds a tab (at Index, from 1, or last) with its Key and Caption.</summary>
        Public Function Add(Optional ByVal Index As Object = Nothing, Optional ByVal Key As Object = Nothing, Optional ByVal Caption As Object = Nothing) As VB6Tab
            Dim page As New TabPage(CStr(If(Caption, ""))) With {.Name = CStr(If(Key, "")), .UseVisualStyleBackColor = True}
            mStrip.Quietly(Sub() If Index Is Nothing Then mStrip.TabPages.Add(page) Else mStrip.TabPages.Insert(CInt(Index) - 1, page))
            Return New VB6Tab(page)
        End Function
    End Class

    ''' <summary>One tab of a VB6TabStrip.</summary>
    Public Class VB6Tab
        ''' <summary>The tab page: the container the code puts the tab's controls in.</summary>
        Public ReadOnly Property [Object]() As TabPage

        Public Sub New(ByVal page As TabPage)
            [Object] = page
        End Sub

        ''' <summary>Number of the tab, from 1.</summary>
        Public ReadOnly Property Index() As Integer
            Get
                Return Strip.TabPages.IndexOf([Object]) + 1
            End Get
        End Property

        Public Property Selected() As Boolean
            Get
                Return Strip.SelectedTab Is [Object]
            End Get
            Set(ByVal value As Boolean)
                If value Then Strip.SelectedTab = [Object]
            End Set
        End Property

        Private ReadOnly Property Strip() As TabControl
            Get
                Return DirectCast([Object].Parent, TabControl)
            End Get
        End Property
    End Class
End Namespace
