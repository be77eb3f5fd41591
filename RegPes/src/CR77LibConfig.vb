Option Strict Off
Option Explicit On

''' <summary>The module's common file dialog (oCmdDialog).</summary>
Public Module CR77LibConfig
    Public oCmdDialog As New ClsCommonDialog
End Module

''' <summary>
''' A VB6-style file dialog: set its properties, then Action 1 opens a file, 2 saves one. With
''' CancelError, Cancel raises error 32755.
''' </summary>
Partial Public Class ClsCommonDialog
    Public FileName As String = ""
    Public Filter As String = ""
    Public FilterIndex As Integer = 1
    Public DialogTitle As String = ""
    Public InitDir As String = ""
    Public CancelError As Boolean

    ''' <summary>The chosen file's name without its folder.</summary>
    Public ReadOnly Property FileTitle As String
        Get
            Return System.IO.Path.GetFileName(Replace(FileName, "\", System.IO.Path.DirectorySeparatorChar))
        End Get
    End Property

    Public WriteOnly Property Action As Short
        Set(ByVal value As Short)
            Using d As System.Windows.Forms.FileDialog = If(value = 2, CType(New System.Windows.Forms.SaveFileDialog, System.Windows.Forms.FileDialog), New System.Windows.Forms.OpenFileDialog)
                d.Title = DialogTitle
                d.InitialDirectory = Replace(InitDir, "\", System.IO.Path.DirectorySeparatorChar)
                d.FileName = FileName
                d.Filter = Filter
                d.FilterIndex = FilterIndex
                If d.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                    FileName = d.FileName
                    FilterIndex = d.FilterIndex
                ElseIf CancelError Then
                    Err.Raise(32755, "CommonDialog", "Cancel was selected.")
                End If
            End Using
        End Set
    End Property
End Class
