Imports VBLibrary

''' <summary>
''' Relatórios > Especiais: the installation's own reports, the .rpt files of the Especiais folder
''' beside the module's reports; IMPRIME hands the report manager the chosen one with the company (or
''' branch) selection.
''' </summary>
Partial Friend Class f77DlgRelatEspecial
    Inherits VB6Form

    ''' <summary>
    ''' Form_Load replaces this instance with the one returned by CR_fIniciaDialogo, so every print
    ''' goes through that returned manager.
    ''' </summary>
    Private Report1 As New CRRelMgr80.CRGerenciadorRelatorios
    Private sDirEspeciais As String = ""

    Private Sub Form_Load() Handles MyBase.Load
        Report1 = CR77LibRelats.CR_fIniciaDialogo(Me, CRTBAR1, "0000001", Me.Caption)
        CR77Lib.oModObj.CR_sCarregaFiliais(cbFilial, 1)
        ' sImprime adds a branch condition only above index 0, so item 0 means no branch filter.
        cbFilial.ListIndex = 0
        ' The folder of the module's reports, less the file name, then Especiais.
        sDirEspeciais = IO.Path.Combine(IO.Path.GetDirectoryName(Replace(CR77Lib.CR_f76MontaNomeExterno("x", False, 0), "\", IO.Path.DirectorySeparatorChar)), "Especiais")
        lstRelat.Clear()
        ' If the folder is missing, the list stays empty and sImprime refuses to print.
        If IO.Directory.Exists(sDirEspeciais) Then
            For Each sArquivo As String In IO.Directory.GetFiles(sDirEspeciais, "*.rpt")
                ' The extension is dropped for display, and sImprime adds ".rpt" back to build the
                ' path.
                lstRelat.AddItem(IO.Path.GetFileNameWithoutExtension(sArquivo))
            Next
        End If
        If lstRelat.ListCount > 0 Then lstRelat.ListIndex = 0
    End Sub

    Private Sub CRTBAR1_Clicado(ByVal Button As VB6Button) Handles CRTBAR1.Clicado
        Select Case Button.Key
            Case "SAI" : VB6Methods.Unload6(Me)
            Case "IMPRIME" : sImprime()
        End Select
    End Sub

    Private Sub lstRelat_DblClick() Handles lstRelat.DoubleClick
        sImprime()
    End Sub

    Private Sub sImprime()
        Dim sSele As String
        On Error GoTo Erro_Imprime
        If lstRelat.ListIndex < 0 Then
            VB6Methods.MsgBox6("Nenhum relatório especial selecionado!", MsgBoxStyle.Critical, "Crítica")
            Exit Sub
        End If
        MousePointer = VBRUN.MousePointerConstants.vbHourglass
        ' Every selection is tied to the logged company and excludes rows whose mteCandidato is
        ' not 0.
        sSele = "{MATRICULA_EXTERNA.mteCodEmpresa} = '" & CR77LibLogin.HSIS.CodEmpresa & "' AND {MATRICULA_EXTERNA.mteCandidato} = 0"
        ' Val keeps only the leading number of the branch text.
        If cbFilial.ListIndex > 0 Then sSele = sSele & " AND {MATRICULA_EXTERNA.mteNroFilial} = " & Val(cbFilial.Text)
        If chkInclRes.Value = vbUnchecked Then sSele = sSele & " AND {MATRICULA_EXTERNA.mteUltSituacao} <> '3'"
        ' The user's access restriction is appended last, after all the form's own conditions.
        sSele = sSele & CR77LibRelats.CR_fRestricao()
        ' Apostrophes are doubled so the company name stays inside the formula's quoted string.
        Report1.SetFormula("NomEmpr = '" & Replace(CR77LibLogin.HSIS.NomeEmpresa, "'", "''") & "'", 0)
        Report1.WindowTitle = lstRelat.Text
        Call CR77LibRelats.CR_fImprime(Report1, sSele, IO.Path.Combine(sDirEspeciais, lstRelat.Text & ".rpt"))
Fim_Imprime:
        MousePointer = VBRUN.MousePointerConstants.vbDefault
        Exit Sub
Erro_Imprime:
        Call CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, vbCritical, "Impressão", 0)
        ' Resuming at Fim_Imprime restores the mouse pointer after an error, as on a normal exit.
        Resume Fim_Imprime
    End Sub
End Class
