' Stand-in for the maker's date picker CRDater80 (ActiveX, can't be had): a small button that opens a calendar; Click tells the form a date was chosen.
Namespace CRDater80

    Public Class CRDater
        Inherits CRComum80.CRControle

        Private mData As String = ""

        Public Sub New()
            BackgroundImageLayout = ImageLayout.Stretch
            Cursor = Cursors.Hand
        End Sub

        ''' <summary>The date chosen, as dd/MM/yyyy ("" before any).</summary>
        Public ReadOnly Property Data() As String
            Get
                Return mData
            End Get
        End Property

        ''' <summary>Opens the calendar; Click reaches the form only when a date is chosen.</summary>
        Protected Overrides Sub OnClick(ByVal e As EventArgs)
            Using f As New Form With {.Text = "Data", .FormBorderStyle = FormBorderStyle.FixedToolWindow, .StartPosition = FormStartPosition.CenterParent, .ShowInTaskbar = False}
                Dim cal As New MonthCalendar With {.MaxSelectionCount = 1}
                If IsDate(mData) Then cal.SetDate(CDate(mData))
                AddHandler cal.DateSelected, Sub() f.DialogResult = DialogResult.OK
                f.Controls.Add(cal)
                f.ClientSize = cal.Size
                If f.ShowDialog() <> DialogResult.OK Then Exit Sub
                mData = cal.SelectionStart.ToString("dd/MM/yyyy")
            End Using
            MyBase.OnClick(e)
        End Sub
    End Class

End Namespace
