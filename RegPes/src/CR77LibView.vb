Option Strict Off
Option Explicit On

Imports System.Windows.Forms

''' <summary>The module's windows: the main window (FMDI), placing forms, the progress window, the open screens.</summary>
Public Module CR77LibView

    Friend FMDI As MDIRegPes
    ''' <summary>The monitor the main window is on (0 the primary), kept up by the main window.</summary>
    Public FMDINroTela As Short

    Friend Sub CR_s76SetMDI(ByVal pMDI As MDIRegPes)
        FMDI = pMDI
    End Sub

    ''' <summary>Centres a form in the main window's client area (in the screen when there is no main window).</summary>
    Public Sub CR_s76CenterForm(ByVal pForm As Form)
        Dim area As Drawing.Rectangle = If(FMDI Is Nothing OrElse FMDI.IsDisposed, Screen.FromControl(pForm).WorkingArea, FMDI.RectangleToScreen(FMDI.ClientRectangle))
        pForm.StartPosition = FormStartPosition.Manual
        Dim p As New Drawing.Point(area.Left + Math.Max(0, (area.Width - pForm.Width) \ 2), area.Top + Math.Max(0, (area.Height - pForm.Height) \ 2))
        If pForm.IsMdiChild Then p = pForm.MdiParent.PointToClient(p)
        pForm.Location = p
    End Sub

    ''' <summary>
    ''' The progress window of a batch: pModo 2 opens it with its title, 1 moves it to pValor percent
    ''' with the process text; at 100 the batch is over and the progress is reset. Returns 1 when the
    ''' user asked to stop the batch, else 0.
    ''' </summary>
    Public Function CR_fSetProgresso(ByVal pTitulo As String, ByVal pModo As Short, ByVal pProcesso As String, ByVal pDetalhe As String, ByVal pValor As Object) As Short
        With CR77Lib.oProgresso
            If pModo = 2 Then
                .CR_iTituloJanela = pTitulo
                .CR_iPermiteInterromper = True
            End If
            .CR_iTituloProcesso = pProcesso
            .CR_SetProgresso(pDetalhe, Val(pValor))
            CR_fSetProgresso = If(.CR_Interrompido, 1, 0)
            If pModo = 1 AndAlso CInt(Val(pValor)) >= 100 Then CR77Lib.CR_sResetProgresso()
        End With
    End Function

    ''' <summary>The customer's background picture in the main window (Imagens\&lt;CustomID&gt;.jpg, else Imagens\Fundo.jpg, under the system folder).</summary>
    Public Sub CR_s76SetaImgFundo(ByVal pCustomID As String)
        If FMDI Is Nothing Then Exit Sub
        Dim sDir As String = Replace(CR77LibLogin.HSIS.DirSistema & "Imagens\", "\", IO.Path.DirectorySeparatorChar)
        For Each sArq As String In {sDir & pCustomID & ".jpg", sDir & "Fundo.jpg"}
            If pCustomID <> "" OrElse sArq.EndsWith("Fundo.jpg") Then
                If IO.File.Exists(sArq) Then
                    If FMDI.BackgroundImage IsNot Nothing AndAlso CStr(FMDI.BackgroundImage.Tag) = sArq Then Exit Sub
                    FMDI.BackgroundImage = Drawing.Image.FromFile(sArq)
                    FMDI.BackgroundImage.Tag = sArq
                    FMDI.BackgroundImageLayout = ImageLayout.Center
                    Exit Sub
                End If
            End If
        Next
    End Sub

    ''' <summary>Lists the rows of a query in a window (the column names as headers), closed with OK.</summary>
    Public Sub CR_s76ListaRegistros(ByVal pTitulo As String, ByVal pRs As ADODB.Recordset)
        Using f As New Form With {.Text = pTitulo, .Width = 640, .Height = 420, .StartPosition = FormStartPosition.CenterScreen}
            Dim g As New DataGridView With {.Name = "grLista", .Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False,
                                             .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells}
            For i As Integer = 0 To pRs.Fields.Count - 1
                g.Columns.Add(pRs.Fields(i).Name, pRs.Fields(i).Name)
            Next
            Do While Not pRs.EOF
                Dim v(pRs.Fields.Count - 1) As Object
                For i As Integer = 0 To pRs.Fields.Count - 1
                    v(i) = If(TypeOf pRs.Fields(i).Value Is Date, Strings.Format(pRs.Fields(i).Value, "dd/MM/yyyy"), pRs.Fields(i).Value)
                Next
                g.Rows.Add(v)
                pRs.MoveNext()
            Loop
            Dim ok As New Button With {.Name = "cmdOK", .Text = "OK", .Dock = DockStyle.Bottom, .DialogResult = DialogResult.OK}
            f.Controls.Add(g) : f.Controls.Add(ok)
            f.AcceptButton = ok
            f.ShowDialog()
        End Using
    End Sub

    ''' <summary>Whether a program whose window title holds pTitulo is running. Mono gives processes no window
    ''' title, so on Linux the X server's window names are read (xwininfo), and a window counts only when its whole
    ''' name is pTitulo (case ignored).</summary>
    Public Function CR_f76Executando(ByVal pTitulo As String) As Boolean
        If Environment.OSVersion.Platform = PlatformID.Unix Then
            Using x = Process.Start(New ProcessStartInfo("xwininfo", "-root -tree") With {.UseShellExecute = False, .RedirectStandardOutput = True})
                For Each m As Text.RegularExpressions.Match In Text.RegularExpressions.Regex.Matches(x.StandardOutput.ReadToEnd(), "0x[0-9a-f]+ ""(.*)"":")
                    If String.Equals(m.Groups(1).Value, pTitulo, StringComparison.OrdinalIgnoreCase) Then Return True
                Next
            End Using
            Return False
        End If
        For Each p As Process In Process.GetProcesses()
            Try
                If p.MainWindowTitle <> "" AndAlso InStr(p.MainWindowTitle, pTitulo, CompareMethod.Text) > 0 Then Return True
            Catch ex As InvalidOperationException
            End Try
        Next
        Return False
    End Function

End Module

''' <summary>The calendar of the toolbar (oCalend): a month calendar to pick a date.</summary>
Public Class CR77Calendario
    ''' <summary>Shows the calendar on pData (today when empty) and returns the date picked, or "" when cancelled.</summary>
    Public Function CR_GetData(ByVal pData As String) As Object
        Dim d As Date
        Using f As New Form With {.Text = "Calendário", .FormBorderStyle = FormBorderStyle.FixedDialog, .MaximizeBox = False, .MinimizeBox = False,
                                  .StartPosition = FormStartPosition.CenterScreen}
            Dim cal As New MonthCalendar With {.Name = "calData", .MaxSelectionCount = 1}
            If Global.CR77Lib.oLib.fData(pData, d) Then cal.SetDate(d)
            Dim ok As New Button With {.Name = "cmdOK", .Text = "OK", .DialogResult = DialogResult.OK, .Dock = DockStyle.Bottom}
            f.Controls.Add(cal) : f.Controls.Add(ok)
            cal.Location = New Drawing.Point(0, 0)
            f.ClientSize = New Drawing.Size(cal.Width, cal.Height + ok.Height)
            f.AcceptButton = ok
            If f.ShowDialog() <> DialogResult.OK Then Return ""
            Return cal.SelectionStart.Date
        End Using
    End Function
End Class

''' <summary>The module's open screens, by form name (CR_oWinUtil).</summary>
Public Class CR77LibWinUtil

    ''' <summary>How many copies of the form are open; pIndice gets the position of the first among the open forms.</summary>
    Public Function CR_FormAtivo(ByVal pNomeForm As String, ByRef pIndice As Short) As Short
        Dim n As Short = 0
        pIndice = -1
        For i As Integer = 0 To Application.OpenForms.Count - 1
            If String.Equals(Application.OpenForms(i).Name, pNomeForm, StringComparison.OrdinalIgnoreCase) Then
                If n = 0 Then pIndice = i
                n += 1
            End If
        Next
        Return n
    End Function

    ''' <summary>Brings the open form to the front and gives it the focus.</summary>
    Public Sub CR_ForcaFoco(ByVal pNomeForm As String)
        Dim i As Short
        If CR_FormAtivo(pNomeForm, i) = 0 Then Exit Sub
        Dim f As Form = Application.OpenForms(i)
        If f.WindowState = FormWindowState.Minimized Then f.WindowState = FormWindowState.Normal
        f.Activate()
        f.Focus()
    End Sub

End Class
