' Stand-in for the VB6 compatibility library's form (VBLibrary can't be had): a WinForms Form with the VB6 form surface.
Imports System.Reflection

Namespace VBLibrary
    Public Class VB6Form
        Inherits Form

        ''' <summary>VB6 QueryUnload: a non-zero Cancel keeps the form open; UnloadMode tells why it closes.</summary>
        Public Event QueryUnload(ByRef Cancel As Short, ByRef UnloadMode As Short)
        ''' <summary>VB6 Unload: a non-zero Cancel keeps the form open.</summary>
        Public Event Unload(ByRef Cancel As Short)
        ''' <summary>VB6 Load: raised once per load, by the Load statement (Load6) or else when the form is first shown.</summary>
        Public Shadows Event Load As EventHandler
        ''' <summary>VB6 Activate: the form became the active window.</summary>
        Public Shadows Event Activate()

        Private Const vbFormControlMenu As Short = 0
        Private Const vbFormCode As Short = 1

        Private mObjectIsInitializing As Boolean
        Private mLoaded As Boolean
        Private mInLoad As Boolean
        Private mClosed As Boolean
        Private mUnloadMode As Short = -1
        Private mMousePointer As VBRUN.MousePointerConstants
        Private mBorderStyle As VBRUN.FormBorderStyleConstants = VBRUN.FormBorderStyleConstants.sbSizeable
        Private mToolTip1 As ToolTip
        Private mControls6 As VB6ControlCollection

        ''' <summary>
        ''' True while InitializeComponents builds the form. Set back to False, the form joins the events of
        ''' its control arrays to its methods named array_Event (with the element's Index first).
        ''' </summary>
        Public Property ObjectIsInitializing() As Boolean
            Get
                Return mObjectIsInitializing
            End Get
            Set(ByVal value As Boolean)
                Dim wasInitializing = mObjectIsInitializing
                mObjectIsInitializing = value
                If wasInitializing AndAlso Not value Then JoinControlArrays()
            End Set
        End Property

        ''' <summary>Builds the form; forms override it to call their designer code and make their control arrays.</summary>
        Protected Overridable Sub InitializeComponents()
            JoinControlArrays()
        End Sub

        ''' <summary>Joins every control array of the form (fields of type VB6ControlArray) to the form's handlers.</summary>
        Protected Sub JoinControlArrays()
            Dim t = Me.GetType()
            Do While t IsNot Nothing AndAlso t IsNot GetType(VB6Form)
                For Each f In t.GetFields(BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.DeclaredOnly)
                    Dim arr = TryCast(f.GetValue(Me), IVB6ControlArray)
                    If arr IsNot Nothing Then arr.JoinEvents(Me, f.Name)
                Next
                t = t.BaseType
            Loop
        End Sub

        Public Property Caption() As String
            Get
                Return Text
            End Get
            Set(ByVal value As String)
                Text = value
            End Set
        End Property

        Public Property MousePointer() As VBRUN.MousePointerConstants
            Get
                Return mMousePointer
            End Get
            Set(ByVal value As VBRUN.MousePointerConstants)
                mMousePointer = value
                Cursor = VB6Support.CursorOf(value)
            End Set
        End Property

        Public Shadows Property BorderStyle() As VBRUN.FormBorderStyleConstants
            Get
                Return mBorderStyle
            End Get
            Set(ByVal value As VBRUN.FormBorderStyleConstants)
                mBorderStyle = value
                Select Case value
                    Case VBRUN.FormBorderStyleConstants.vbFixedSingle : FormBorderStyle = FormBorderStyle.FixedSingle
                    Case VBRUN.FormBorderStyleConstants.vbFixedDouble : FormBorderStyle = FormBorderStyle.FixedDialog
                    Case Else : FormBorderStyle = FormBorderStyle.Sizable
                End Select
            End Set
        End Property

        Public Property MaxButton() As Boolean
            Get
                Return MaximizeBox
            End Get
            Set(ByVal value As Boolean)
                MaximizeBox = value
            End Set
        End Property

        Public Property MinButton() As Boolean
            Get
                Return MinimizeBox
            End Get
            Set(ByVal value As Boolean)
                MinimizeBox = value
            End Set
        End Property

        ''' <summary>VB6 MDIChild: the form shows inside the MDI form of the application when shown modeless.</summary>
        Public Property MDIChild() As Boolean

        Public Property HelpContextID() As Integer

        ''' <summary>VB6 user scale (ScaleMode vbUser with ScaleWidth/ScaleHeight).</summary>
        Public Property ScaleMode() As VBRUN.ScaleModeConstants = VBRUN.ScaleModeConstants.vbTwips
        Public Property ScaleWidth() As Single
        Public Property ScaleHeight() As Single

        ''' <summary>The form's ToolTip, as the VB6 ToolTipText of its controls needs.</summary>
        Public ReadOnly Property ToolTip1() As ToolTip
            Get
                If mToolTip1 Is Nothing Then mToolTip1 = New ToolTip()
                Return mToolTip1
            End Get
        End Property

        ''' <summary>VB6 Controls: every control of the form (also those inside frames, tabs and pictures), by name.</summary>
        Public ReadOnly Property Controls6() As VB6ControlCollection
            Get
                If mControls6 Is Nothing Then mControls6 = New VB6ControlCollection(Me)
                Return mControls6
            End Get
        End Property

        ' VB6 measures a form in twips.
        Public Shadows Property Left() As Single
            Get
                Return VB6Support.PixelsToTwips(MyBase.Left)
            End Get
            Set(ByVal value As Single)
                MyBase.Left = VB6Support.TwipsToPixels(value)
            End Set
        End Property

        ''' <summary>Inside a form VB6's Left(text, n) is the string function.</summary>
        Public Shadows ReadOnly Property Left(ByVal str As String, ByVal length As Integer) As String
            Get
                Return Strings.Left(str, length)
            End Get
        End Property

        ''' <summary>Inside a form VB6's Right(text, n) is the string function.</summary>
        Public Overloads ReadOnly Property Right(ByVal str As String, ByVal length As Integer) As String
            Get
                Return Strings.Right(str, length)
            End Get
        End Property

        ''' <summary>Inside a form VB6's Day(date) is the date function (not the WinForms Day enum).</summary>
        Public Function Day(ByVal DateValue As Date) As Integer
            Return DateAndTime.Day(DateValue)
        End Function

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

        ''' <summary>VB6 TextWidth: the width of the text in the form's font, in twips.</summary>
        Public Function TextWidth(ByVal str As String) As Single
            Return VB6Support.PixelsToTwips(TextRenderer.MeasureText(str, Font, Size.Empty, TextFormatFlags.NoPadding).Width)
        End Function

        Public Sub refresh6()
            Refresh()
        End Sub

        ''' <summary>VB6 Show: modeless (an MDI child goes into the MDI form) or modal (vbModal), optionally over an owner.</summary>
        Public Shadows Sub Show()
            Show(VBRUN.FormShowConstants.vbModeless, Nothing)
        End Sub

        Public Shadows Sub Show(ByVal Modal As Object, Optional ByVal OwnerForm As Object = Nothing)
            Load6()
            If IsDisposed Then Return
            If CInt(Modal) = VBRUN.FormShowConstants.vbModal Then
                mClosed = False
                ShowDialog(TryCast(OwnerForm, IWin32Window))
                If mClosed AndAlso Not IsDisposed Then Dispose()
                Return
            End If
            ' Mono's MDI fails on a child shown while the MDI form's Load runs: the child shows once the MDI form is up.
            If MDIChild AndAlso VB6MdiForm.Current IsNot Nothing AndAlso VB6MdiForm.Current.mInLoad Then VB6MdiForm.Current.BeginInvoke(New Action(Sub() Show(Modal, OwnerForm))) : Return
            If MDIChild AndAlso MdiParent Is Nothing AndAlso Not TypeOf Me Is VB6MdiForm Then MdiParent = VB6MdiForm.Current
            If OwnerForm IsNot Nothing AndAlso MdiParent Is Nothing Then Owner = TryCast(OwnerForm, Form)
            MyBase.Show()
            BringToFront()
        End Sub

        ''' <summary>VB6 Load: raises the form's Load once, also before the form is shown (VB6 Load statement).</summary>
        Friend Sub Load6()
            If mLoaded Then Return
            mLoaded = True
            mInLoad = True
            Try
                RaiseEvent Load(Me, EventArgs.Empty)
            Finally
                mInLoad = False
            End Try
        End Sub

        Protected Overrides Sub OnLoad(ByVal e As EventArgs)
            MyBase.OnLoad(e)
            Load6()
        End Sub

        ''' <summary>VB6 Unload: QueryUnload and Unload run; unless cancelled the form closes and is gone (a form never loaded just goes).</summary>
        Public Sub Unload6()
            If IsDisposed Then Return
            If Not mLoaded Then
                Dispose()
                Return
            End If
            mUnloadMode = vbFormCode
            Try
                mClosed = False
                If IsHandleCreated Then
                    Close()
                ElseIf RaiseUnload(vbFormCode) Then
                    mClosed = True
                End If
                If mClosed AndAlso Not Modal AndAlso Not IsDisposed Then Dispose()
            Finally
                mUnloadMode = -1
            End Try
        End Sub

        ''' <summary>Inside a form VB6's Unload statement names the form to unload.</summary>
        Public Sub Unload6(ByVal Form As Form)
            VB6Methods.Unload6(Form)
        End Sub

        ''' <summary>Raises QueryUnload and Unload; True when neither cancelled.</summary>
        Private Function RaiseUnload(ByVal mode As Short) As Boolean
            Dim cancel As Short = 0
            RaiseEvent QueryUnload(cancel, mode)
            If cancel = 0 Then RaiseEvent Unload(cancel)
            Return cancel = 0
        End Function

        Protected Overrides Sub OnFormClosing(ByVal e As FormClosingEventArgs)
            MyBase.OnFormClosing(e)
            ' Mono closes a modal form that hides itself (Me.Hide hands control back to the caller): that is no unload.
            If e.Cancel OrElse (Modal AndAlso Not Visible AndAlso mUnloadMode < 0) Then Return
            Dim mode As Short = mUnloadMode
            If mode < 0 Then
                Select Case e.CloseReason
                    Case CloseReason.MdiFormClosing : mode = 4
                    Case CloseReason.WindowsShutDown : mode = 2
                    Case CloseReason.TaskManagerClosing : mode = 3
                    Case CloseReason.FormOwnerClosing : mode = 5
                    Case CloseReason.ApplicationExitCall : mode = vbFormCode
                    Case Else : mode = vbFormControlMenu
                End Select
            End If
            e.Cancel = Not RaiseUnload(mode)
        End Sub

        Protected Overrides Sub OnFormClosed(ByVal e As FormClosedEventArgs)
            mClosed = True
            MyBase.OnFormClosed(e)
        End Sub

        Protected Overrides Sub OnActivated(ByVal e As EventArgs)
            MyBase.OnActivated(e)
            ' Mono activates an MDI child while Show makes its window; VB6's Activate comes once the form is shown.
            If Not Created Then BeginInvoke(New Action(Sub() RaiseEvent Activate())) : Return
            RaiseEvent Activate()
        End Sub
    End Class

    ''' <summary>VB6 Controls collection of a form: all its controls and menus, by name (and index in a control array).</summary>
    Public Class VB6ControlCollection
        Implements IEnumerable

        Private ReadOnly mForm As Form

        Friend Sub New(ByVal frm As Form)
            mForm = frm
        End Sub

        Default Public ReadOnly Property Item(ByVal Name As String, Optional ByVal Index As Object = Nothing) As Object
            Get
                Dim t = mForm.GetType()
                Do While t IsNot Nothing
                    Dim f = t.GetField(Name, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.IgnoreCase Or BindingFlags.DeclaredOnly)
                    If f IsNot Nothing Then
                        Dim value = f.GetValue(mForm)
                        If Index Is Nothing Then Return value
                        Return DirectCast(value, IVB6ControlArray).ElementAt(CShort(Index))
                    End If
                    t = t.BaseType
                Loop
                Dim found = mForm.Controls.Find(Name, True)
                If found.Length = 0 Then Throw New ArgumentException("Control '" & Name & "' not found on " & mForm.Name)
                Return found(0)
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Dim all As New List(Of Object)
            AddControls(mForm, all)
            Return all.GetEnumerator()
        End Function

        ' VB6 lists the controls inside containers too, but not the parts a user control is made of.
        Private Shared Sub AddControls(ByVal parent As Control, ByVal all As List(Of Object))
            For Each c As Control In parent.Controls
                all.Add(c)
                If Not TypeOf c Is UserControl Then AddControls(c, all)
            Next
        End Sub
    End Class
End Namespace
