Option Strict Off
Option Explicit On

Imports System.Windows.Forms

''' <summary>The progress window of a batch (CR77Lib.oProgresso): title, process text, a bar in percent and, when allowed, a Stop button.</summary>
Public Class CR77LibProgresso
    Inherits Form

    Private ReadOnly lblProcesso As New Label With {.Name = "lblProcesso", .Location = New Drawing.Point(12, 10), .Size = New Drawing.Size(370, 18)}
    Private ReadOnly lblDetalhe As New Label With {.Name = "lblDetalhe", .Location = New Drawing.Point(12, 30), .Size = New Drawing.Size(370, 18)}
    Private ReadOnly pbProgresso As New ProgressBar With {.Name = "pbProgresso", .Location = New Drawing.Point(12, 52), .Size = New Drawing.Size(370, 20), .Minimum = 0, .Maximum = 100}
    Private WithEvents cmdInterrompe As New Button With {.Name = "cmdInterrompe", .Text = "Interromper", .Location = New Drawing.Point(292, 80), .Size = New Drawing.Size(90, 24)}

    ''' <summary>The window covers the whole module: the main window takes no input while it shows.</summary>
    Public CR_iAtivaGlobal As Boolean
    Public CR_iPermiteInterromper As Boolean
    ''' <summary>True once the user pressed Stop, until the window closes.</summary>
    Public CR_Interrompido As Boolean

    Public Sub New()
        FormBorderStyle = FormBorderStyle.FixedDialog : ControlBox = False : ShowInTaskbar = False
        StartPosition = FormStartPosition.CenterScreen : ClientSize = New Drawing.Size(394, 112) : TopMost = True
        Controls.AddRange(New Control() {lblProcesso, lblDetalhe, pbProgresso, cmdInterrompe})
    End Sub

    Public WriteOnly Property CR_iTituloJanela As String
        Set(ByVal value As String)
            Text = value
        End Set
    End Property

    Public WriteOnly Property CR_iTituloProcesso As String
        Set(ByVal value As String)
            lblProcesso.Text = value
            If Visible Then lblProcesso.Refresh()
        End Set
    End Property

    ''' <summary>Shows the window if it is not showing and moves the bar to pPercentual (0 to 100).</summary>
    Public Sub CR_SetProgresso(ByVal pDetalhe As String, ByVal pPercentual As Object)
        If Not Visible Then
            cmdInterrompe.Visible = CR_iPermiteInterromper
            If CR_iAtivaGlobal AndAlso CR77LibView.FMDI IsNot Nothing Then CR77LibView.FMDI.Enabled = False
            Show()
        End If
        If pDetalhe <> "" Then lblDetalhe.Text = pDetalhe
        pbProgresso.Value = Math.Max(0, Math.Min(100, CInt(Val(pPercentual))))
        Refresh()
        Application.DoEvents()
    End Sub

    ''' <summary>Closes the window and readies it for the next batch.</summary>
    Public Sub CR_Termina()
        Hide()
        If CR77LibView.FMDI IsNot Nothing Then CR77LibView.FMDI.Enabled = True
        pbProgresso.Value = 0
        lblDetalhe.Text = ""
        CR_Interrompido = False
        CR_iAtivaGlobal = False
        CR_iPermiteInterromper = False
    End Sub

    Private Sub cmdInterrompe_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdInterrompe.Click
        CR_Interrompido = True
        cmdInterrompe.Enabled = False
    End Sub

    Protected Overrides Sub OnVisibleChanged(ByVal e As EventArgs)
        cmdInterrompe.Enabled = True
        MyBase.OnVisibleChanged(e)
    End Sub

End Class
