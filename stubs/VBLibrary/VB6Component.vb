' Stand-in for the VB6 compatibility library's base of invisible components (VBLibrary can't be had).
Namespace VBLibrary
    Public Class VB6Component
        Inherits System.ComponentModel.Component
        Implements System.ComponentModel.ISupportInitialize

        Private mInitializing As Boolean

        Public Property Name() As String
        ''' <summary>The name the component had in the VB6 form.</summary>
        Public Property Name6() As String
        ''' <summary>The form the component sits on.</summary>
        Public Property ParentForm() As Form

        ''' <summary>True between BeginInit and EndInit (while the designer code sets the properties).</summary>
        Protected ReadOnly Property Initializing() As Boolean
            Get
                Return mInitializing
            End Get
        End Property

        Public Overridable Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
            mInitializing = True
        End Sub

        Public Overridable Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
            mInitializing = False
        End Sub
    End Class
End Namespace
