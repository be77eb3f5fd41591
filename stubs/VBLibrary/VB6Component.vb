' Stand-in for the VB6 compatibility library's base of invisible components (VBLibrary can't be had).
Namespace VBLibrary
    Public Class VB6Component
        Inherits System.ComponentModel.Component
        Implements System.ComponentModel.ISupportInitialize

        Public Property Name() As String
        ''' <summary>The name the component had in the VB6 form.</summary>
        Public Property Name6() As String
        ''' <summary>The form the component sits on.</summary>
        Public Property ParentForm() As Form

        ''' <summary>The designer code casts the component to ISupportInitialize; it has nothing to hold back meanwhile.</summary>
        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
