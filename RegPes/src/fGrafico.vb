Imports VBLibrary

''' <summary>
''' The chart dialogs of Relatórios > Gráficos (f76GrafAfastamento, f76GrafMovimento,
''' f77GrafAbsenteismo), after the report dialogs: a period on the chart's date, a grouping (by type,
''' lotação or month) and the chart's form; IMPRIME hands the report manager the chart report, its
''' selection and the grouping. Each chart gives its report, title, date field and type field.
''' </summary>
Partial Friend Class fGrafico
    Inherits VB6Form

    Private Report1 As New CRRelMgr80.CRGerenciadorRelatorios
    Protected mRelatorio As String = ""
    Protected mTitulo As String = ""
    ''' <summary>The report fields of the record's date and of the type it is grouped by.</summary>
    Protected mCampoData As String = ""
    Protected mCampoTipo As String = ""

    Private Sub Form_Load() Handles MyBase.Load
        Me.Caption = mTitulo
        Label96.Caption = "Gráfico: " & mTitulo
        Report1 = CR77LibRelats.CR_fIniciaDialogo(Me, CRTBAR1, "0000001", mTitulo)
        ' The current year up to today.
        txeDataInicio.Text = "0101" & Year(Today)
        txeDataFinal.Text = Format(Today, "ddMMyyyy")
        optAgrup(0).Value = True
        optTipo(0).Value = True
    End Sub

    Private Sub CRTBAR1_Clicado(ByVal Button As VB6Button) Handles CRTBAR1.Clicado
        Select Case Button.Key
            Case "SAI" : VB6Methods.Unload6(Me)
            Case "IMPRIME" : sImprime()
        End Select
    End Sub

    Private Sub sImprime()
        Dim sSele As String
        Dim dIni, dFim As Date
        Dim i, iAgrup As Short
        On Error GoTo Erro_Imprime
        If Not VB6Methods.IsDate6(txeDataInicio.FormattedText) Or Not VB6Methods.IsDate6(txeDataFinal.FormattedText) Then
            Call CR77Lib.oErr.CR_Msg(22, vbInformation, "Crítica")
            Exit Sub
        End If
        dIni = CDate(txeDataInicio.FormattedText)
        dFim = CDate(txeDataFinal.FormattedText)
        If dFim < dIni Then
            Call CR77Lib.oErr.CR_Msg(238, vbCritical, "Crítica")
            Exit Sub
        End If
        For i = 0 To 2
            If optAgrup(i).Value Then iAgrup = i
        Next i
        MousePointer = VBRUN.MousePointerConstants.vbHourglass
        sSele = "{MATRICULA_EXTERNA.mteCodEmpresa} = '" & CR77LibLogin.HSIS.CodEmpresa & "' AND {MATRICULA_EXTERNA.mteCandidato} = 0"
        sSele = sSele & " AND " & mCampoData & " In Date(" & dIni.Year & "," & dIni.Month & "," & dIni.Day & ") To Date(" & dFim.Year & "," & dFim.Month & "," & dFim.Day & ")"
        If chkInclRes.Value = vbUnchecked Then sSele = sSele & " AND {MATRICULA_EXTERNA.mteUltSituacao} <> '3'"
        sSele = sSele & CR77LibRelats.CR_fRestricao()
        Report1.SetFormula("Titulo = '" & mTitulo & "'", 0)
        Report1.SetFormula("Periodo = '" & txeDataInicio.FormattedText & " a " & txeDataFinal.FormattedText & "'", 1)
        ' The field the chart groups by, and its form (1 bars, 2 pie).
        Report1.SetFormula("Agrupamento = " & Choose(iAgrup + 1, mCampoTipo, "{PESSOA_FUNC.pfuCodLotacao}", "Month(" & mCampoData & ")"), 2)
        Report1.SetFormula("TipoGrafico = " & IIf(optTipo(0).Value, 1, 2), 3)
        Call CR77LibRelats.CR_fImprime(Report1, sSele, CR77Lib.CR_f76MontaNomeExterno(mRelatorio, False, 0))
Fim_Imprime:
        MousePointer = VBRUN.MousePointerConstants.vbDefault
        Exit Sub
Erro_Imprime:
        Call CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, vbCritical, "Impressão", 0)
        Resume Fim_Imprime
    End Sub
End Class
