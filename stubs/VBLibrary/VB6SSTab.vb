' Stand-in for the SSTab ActiveX control (TabDlg.SSTab): a WinForms TabControl whose tabs keep their VB6 numbers (from 0) while hidden.
Namespace VBLibrary
    ''' <summary>The tab control. VB6SSTab adds set_TabCaption/set_TabEnabled, which VB does not allow beside the indexed properties.</summary>
    Public Class VB6SSTabBase
        Inherits TabControl
        Implements System.ComponentModel.ISupportInitialize

        Private ReadOnly mPages As New List(Of TabPage)
        Private mInitializing As Boolean
        Private mByCode As Boolean
        Private mPrevious As Short = -1

        ''' <summary>VB6 Click: another tab came to the front; PreviousTab is the one shown before.</summary>
        Public Shadows Event Click(ByRef PreviousTab As Short)

        ''' <summary>Alignment of the captions; the tabs draw them centred, the one alignment the forms ask for.</summary>
        Public Property TabCaptionAlignment() As StringAlignment = StringAlignment.Center
        ''' <summary>Width of the tabs in twips; 0 (what the forms give) leaves them as the strip sizes them.</summary>
        Public Property TabMaxWidth() As Single
            Get
                Return mTabMaxWidth
            End Get
            Set(ByVal value As Single)
                mTabMaxWidth = value
                If value > 0 Then SizeMode = TabSizeMode.Fixed : ItemSize = New Size(VB6Support.TwipsToPixels(value), ItemSize.Height)
            End Set
        End Property
        Private mTabMaxWidth As Single

        ''' <summary>The tab in front (its VB6 number, hidden tabs counted).</summary>
        Public Property Tab() As Short
            Get
                Return CShort(mPages.IndexOf(SelectedTab))
            End Get
            Set(ByVal value As Short)
                If value < 0 OrElse value >= mPages.Count Then Return
                If Not TabPages.Contains(mPages(value)) Then Return
                mByCode = True
                SelectedTab = mPages(value)
                mByCode = False
            End Set
        End Property

        Public Property TabCaption(ByVal Index As Integer) As String
            Get
                Return mPages(Index).Text
            End Get
            Set(ByVal value As String)
                mPages(Index).Text = value
            End Set
        End Property

        ''' <summary>A disabled tab can't be brought to the front by the user, and its controls are disabled.</summary>
        Public Property TabEnabled(ByVal Index As Integer) As Boolean
            Get
                Return mPages(Index).Enabled
            End Get
            Set(ByVal value As Boolean)
                mPages(Index).Enabled = value
            End Set
        End Property

        ''' <summary>A hidden tab leaves the strip; shown again, it goes back to its place.</summary>
        Public Property TabVisible(ByVal Index As Integer) As Boolean
            Get
                Return TabPages.Contains(mPages(Index))
            End Get
            Set(ByVal value As Boolean)
                Dim page = mPages(Index)
                If value = TabPages.Contains(page) Then Return
                If value Then
                    Dim pos = 0
                    For i = 0 To Index - 1
                        If TabPages.Contains(mPages(i)) Then pos += 1
                    Next
                    ByCode(Sub() TabPages.Insert(pos, page))
                Else
                    ByCode(Sub() TabPages.Remove(page))
                End If
            End Set
        End Property

        Public Sub SetFocus()
            Focus()
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
            mInitializing = True
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
            mInitializing = False
            mPrevious = Tab
        End Sub

        ''' <summary>Runs a change made by the code: disabled tabs are no obstacle, and the tab in front stays in front if it can.</summary>
        Private Sub ByCode(ByVal action As Action)
            Dim front = SelectedTab
            mByCode = True
            Try
                action()
                If front IsNot Nothing AndAlso TabPages.Contains(front) Then SelectedTab = front
            Finally
                mByCode = False
            End Try
        End Sub

        Protected Overrides Sub OnControlAdded(ByVal e As ControlEventArgs)
            Dim page = TryCast(e.Control, TabPage)
            If page IsNot Nothing AndAlso Not mPages.Contains(page) Then mPages.Add(page)
            MyBase.OnControlAdded(e)
        End Sub

        Protected Overrides Sub OnSelecting(ByVal e As TabControlCancelEventArgs)
            If Not mByCode AndAlso e.TabPage IsNot Nothing AndAlso Not e.TabPage.Enabled Then e.Cancel = True
            MyBase.OnSelecting(e)
        End Sub

        Protected Overrides Sub OnSelectedIndexChanged(ByVal e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            Dim previous = mPrevious
            mPrevious = Tab
            If Not mInitializing AndAlso previous <> mPrevious AndAlso VB6ControlEvents.IsLive(Me) Then RaiseEvent Click(previous)
        End Sub
    End Class

    Public Class VB6SSTab
        Inherits VB6SSTabBase

        Public Shadows Sub set_TabCaption(ByVal Index As Integer, ByVal value As String)
            TabCaption(Index) = value
        End Sub

        Public Shadows Sub set_TabEnabled(ByVal Index As Integer, ByVal value As Boolean)
            TabEnabled(Index) = value
        End Sub
    End Class
End Namespace
