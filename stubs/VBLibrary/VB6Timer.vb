' Stand-in for the VB6 compatibility library's Timer control (VBLibrary can't be had): a WinForms Timer.
Namespace VBLibrary
    ''' <summary>A VB6 Timer: enabled from the start, it raises Timer every Interval milliseconds once Interval is above 0.</summary>
    Public Class VB6Timer
        Inherits System.Windows.Forms.Timer

        Public Event Timer()

        Private mEnabled As Boolean = True
        Private mInterval As Integer

        Public Sub New(ByVal container As System.ComponentModel.IContainer)
            MyBase.New(container)
        End Sub

        Public Property Name6() As String
        Public Property ParentForm() As Form

        Public Overrides Property Enabled() As Boolean
            Get
                Return mEnabled
            End Get
            Set(ByVal value As Boolean)
                mEnabled = value
                Apply()
            End Set
        End Property

        Public Shadows Property Interval() As Integer
            Get
                Return mInterval
            End Get
            Set(ByVal value As Integer)
                mInterval = value
                Apply()
            End Set
        End Property

        Private Sub Apply()
            If mInterval > 0 Then MyBase.Interval = mInterval
            MyBase.Enabled = mEnabled AndAlso mInterval > 0
        End Sub

        Protected Overrides Sub OnTick(ByVal e As EventArgs)
            MyBase.OnTick(e)
            RaiseEvent Timer()
        End Sub
    End Class
End Namespace
