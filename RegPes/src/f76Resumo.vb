''' <summary>
''' The summary of a batch run, shown modally after it: the occurrences log the run wrote in the temp
''' directory (A_iTipoResumo 1: TRA&lt;station&gt;.LOG of f76TransfColab, 2: DTA&lt;station&gt;.LOG of
''' f76AltDtAdmissao), under the title A_sTitResumo.
''' </summary>
Partial Friend Class f76Resumo
    Inherits VBLibrary.VB6Form

    Private Sub Form_Load() Handles MyBase.Load
        Dim sArquivo As String
        CR77Lib.setaHelpContextID(Me)
        Me.Caption = A_ADM.A_sTitResumo
        sArquivo = CR77LibLogin.HSIS.DiretorioTemp & IIf(A_ADM.A_iTipoResumo = 2, "DTA", "TRA") & VBLibrary.VB6Methods.Format6(CR77LibLogin.HSIS.NroEstacao, "0000#", 0, 0) & ".LOG"
        If IO.File.Exists(sArquivo) Then
            txResumo.Text = IO.File.ReadAllText(sArquivo, System.Text.Encoding.Default).Replace(vbLf, vbCrLf).Replace(vbCr & vbCrLf, vbCrLf)
        Else
            txResumo.Text = "Arquivo " & sArquivo & " não encontrado."
        End If
    End Sub

    Private Sub cmdOK_Click() Handles cmdOK.Click
        VBLibrary.VB6Methods.Unload6(Me)
    End Sub
End Class
