' Stand-in for the CommonDialog ActiveX control (MSComDlg.CommonDialog): the VB6 file dialogs over the WinForms ones.
Namespace VBLibrary
    Public Class VB6CommonDialog
        Inherits VB6Component

        ''' <summary>True: Cancel raises error 32755 instead of returning quietly.</summary>
        Public Property CancelError() As Boolean
        Public Property DialogTitle() As String = ""
        ''' <summary>The chosen file (full path); set before the dialog, it is the name offered.</summary>
        Public Property FileName() As String = ""
        ''' <summary>VB6 Filter: "description|pattern" pairs.</summary>
        Public Property Filter() As String = ""
        ''' <summary>The filter picked in the last dialog (from 1); 0 before any.</summary>
        Public Property FilterIndex() As Short
        Public Property InitDir() As String = ""
        ''' <summary>The dialogs used; where the designer leaves them Nothing, a new one is made for each call.</summary>
        Public Property OpenFileDialog() As OpenFileDialog
        Public Property SaveFileDialog() As SaveFileDialog
        Public Property ColorDialog() As ColorDialog
        Public Property FontDialog() As FontDialog
        Public Property PrintDialog() As PrintDialog
        ''' <summary>The font size the font dialog starts from.</summary>
        Public Property FontSize() As Single

        ''' <summary>The chosen file's name without its folder.</summary>
        Public ReadOnly Property FileTitle() As String
            Get
                Return System.IO.Path.GetFileName(FileName)
            End Get
        End Property

        ''' <summary>VB6 Action: 1 shows the Open dialog, 2 the Save As dialog (the two the code asks for).</summary>
        Public WriteOnly Property Action() As Short
            Set(ByVal value As Short)
                Dim dlg As FileDialog
                Select Case value
                    Case 1 : dlg = If(OpenFileDialog, New OpenFileDialog())
                    Case 2 : dlg = If(SaveFileDialog, New SaveFileDialog())
                    Case Else : Err.Raise(380, "CommonDialog", "Invalid property value") : Return
                End Select
                dlg.Title = DialogTitle
                dlg.Filter = String.Join("|", Array.ConvertAll(If(Filter, "").Split("|"c), Function(s) s.Trim()))
                If FilterIndex > 0 Then dlg.FilterIndex = FilterIndex
                dlg.InitialDirectory = InitDir
                dlg.FileName = FileName
                If dlg.ShowDialog(ParentForm) <> DialogResult.OK Then
                    If CancelError Then Err.Raise(32755, "CommonDialog", "Cancel was selected.")
                    Return
                End If
                FileName = dlg.FileName
                FilterIndex = CShort(dlg.FilterIndex)
            End Set
        End Property
    End Class
End Namespace
