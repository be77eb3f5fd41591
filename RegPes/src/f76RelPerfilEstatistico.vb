Imports VBLibrary

''' <summary>
''' Relatórios > Perfil Estatístico: the profile of the staff active at a reference date, in the
''' company or one branch, with the distributions chosen (sex, age band, education, marital status,
''' time in the company, position), optionally broken by lotação; IMPRIME hands the report manager
''' report rapfes with the selection and one formula a distribution, as the other report dialogs do.
''' </summary>
Partial Friend Class f76RelPerfilEstatistico
    Inherits VB6Form

    Private Report1 As New CRRelMgr80.CRGerenciadorRelatorios

    Private Sub Form_Load() Handles MyBase.Load
        Dim i As Short
        Report1 = CR77LibRelats.CR_fIniciaDialogo(Me, CRTBAR1, "0000001", Me.Caption)
        ' "TODAS" first: the whole company.
        CR77Lib.oModObj.CR_sCarregaFiliais(cbFilial, 1)
        cbFilial.ListIndex = 0
        txeDataRef.Text = Format(Today, "ddMMyyyy")
        For i = 0 To 5
            chkDist(i).Value = vbChecked
        Next i
    End Sub

    Private Sub CRTBAR1_Clicado(ByVal Button As VB6Button) Handles CRTBAR1.Clicado
        Select Case Button.Key
            Case "SAI" : VB6Methods.Unload6(Me)
            Case "IMPRIME" : sImprime()
        End Select
    End Sub

    Private Sub sImprime()
        Dim sSele As String
        Dim dRef As Date
        Dim i As Short
        Dim vNomes() As String = {"PorSexo", "PorFaixaEtaria", "PorGrauInstrucao", "PorEstadoCivil", "PorTempoCasa", "PorCargo"}
        On Error GoTo Erro_Imprime
        If Not VB6Methods.IsDate6(txeDataRef.FormattedText) Then
            Call CR77Lib.oErr.CR_Msg(22, vbInformation, "Crítica")
            txeDataRef.SetFocus()
            Exit Sub
        End If
        dRef = CDate(txeDataRef.FormattedText)
        MousePointer = VBRUN.MousePointerConstants.vbHourglass
        ' Admitted by the reference date and not dismissed before it.
        sSele = "{MATRICULA_EXTERNA.mteCodEmpresa} = '" & CR77LibLogin.HSIS.CodEmpresa & "' AND {MATRICULA_EXTERNA.mteCandidato} = 0"
        sSele = sSele & " AND {PESSOA_FUNC.pfuDtInicioContrato} <= Date(" & dRef.Year & "," & dRef.Month & "," & dRef.Day & ")"
        sSele = sSele & " AND (IsNull({PESSOA_FIS_FUNC.pffDtRescisao}) OR {PESSOA_FIS_FUNC.pffDtRescisao} > Date(" & dRef.Year & "," & dRef.Month & "," & dRef.Day & "))"
        If cbFilial.ListIndex > 0 Then sSele = sSele & " AND {MATRICULA_EXTERNA.mteNroFilial} = " & Val(cbFilial.Text)
        sSele = sSele & CR77LibRelats.CR_fRestricao()
        Report1.SetFormula("NomEmpr = '" & Replace(CR77LibLogin.HSIS.NomeEmpresa, "'", "''") & "'", 0)
        Report1.SetFormula("DataReferencia = Date(" & dRef.Year & "," & dRef.Month & "," & dRef.Day & ")", 1)
        Report1.SetFormula("QbrLot = " & chkQbrLot.Value, 2)
        For i = 0 To 5
            Report1.SetFormula(vNomes(i) & " = " & chkDist(i).Value, 3 + i)
        Next i
        Call CR77LibRelats.CR_fImprime(Report1, sSele, CR77Lib.CR_f76MontaNomeExterno("rapfes", False, 0))
Fim_Imprime:
        MousePointer = VBRUN.MousePointerConstants.vbDefault
        Exit Sub
Erro_Imprime:
        Call CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, vbCritical, "Impressão", 0)
        Resume Fim_Imprime
    End Sub
End Class
