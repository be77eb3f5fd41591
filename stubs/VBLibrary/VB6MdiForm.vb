' Stand-in for the VB6 compatibility library's MDI form (VBLibrary can't be had): a WinForms MDI container.
Namespace VBLibrary
    Public Class VB6MdiForm
        Inherits VB6Form

        ''' <summary>The application's MDI form, which VB6 MDI children go into.</summary>
        Friend Shared Current As VB6MdiForm

        Public Sub New()
            MyBase.New()
            IsMdiContainer = True
            Current = Me
        End Sub

        ''' <summary>VB6 ActiveForm of an MDI form: its active MDI child (Nothing when no child is open).</summary>
        Public Shadows ReadOnly Property ActiveForm() As Form
            Get
                Return ActiveMdiChild
            End Get
        End Property

        Protected Overrides Sub OnFormClosed(ByVal e As FormClosedEventArgs)
            If Current Is Me Then Current = Nothing
            MyBase.OnFormClosed(e)
        End Sub
    End Class
End Namespace
