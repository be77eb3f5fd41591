Imports VBLibrary

''' <summary>
''' The print dialog the history screens open (fHstMovImp, f76HistoricoLotacaoImp,
''' f77HistoricoMultAmbTrabImp, f77HistPerDescPJurImp, f77HistoricoConvTrabIntermImp), after fHstSubImp: the company, the current
''' branch or the current worker, an optional date range on the history's date and whether dismissed
''' workers count; IMPRIME hands the report manager the history's report and selection. Each
''' dialog gives its report, title and date field, and the worker its screen has chosen.
''' </summary>
Partial Friend Class fImpHistorico
    Inherits VB6Form

    Private Report1 As New CRRelMgr80.CRGerenciadorRelatorios
    ''' <summary>The history's report file, title and the report field its dates are on.</summary>
    Protected mRelatorio As String = ""
    Protected mTitulo As String = ""
    Protected mCampoData As String = ""
    ''' <summary>The branch, grouping and registration of the history screen's worker; registration 0: none chosen.</summary>
    Protected mNroFilial As Integer
    Protected mCodAgrupMatr As String = ""
    Protected mNroMatr As Integer
    ''' <summary>Candidates (1) or staff (0), and what the dialog adds to the selection.</summary>
    Protected mCandidato As Short
    Protected mSeleExtra As String = ""

    ''' <summary>The worker (registration of CR_CodPessoa), branch and grouping a history screen hands over before Show.</summary>
    Public WriteOnly Property CR_CodPessoa() As Integer
        Set(ByVal value As Integer)
            mNroMatr = IIf(value > 0, CR77Lib.oModObj.CR_fGetMatrExterna(value), 0)
        End Set
    End Property

    Public WriteOnly Property CR_NroFilial() As Short
        Set(ByVal value As Short)
            mNroFilial = value
        End Set
    End Property

    Public WriteOnly Property CR_CodAgrupamento() As String
        Set(ByVal value As String)
            mCodAgrupMatr = value
        End Set
    End Property

    ''' <summary>Copies the worker chosen on the history screen into mNroMatr etc. before the options are set.</summary>
    Protected Overridable Sub sLeColaborador()
    End Sub

    Private Sub Form_Load() Handles MyBase.Load
        Report1 = CR77LibRelats.CR_fIniciaDialogo(Me, CRTBAR1, "0000001", mTitulo)
        Call CR77LibView.CR_s76CenterForm(Me)
        sLeColaborador()
        sAjustaOpcoes()
    End Sub

    ''' <summary>Title, and the branch and worker options offered only when the screen has them.</summary>
    Protected Sub sAjustaOpcoes()
        Me.Caption = mTitulo
        Label96.Caption = "Emissão: " & mTitulo
        optOpc(1).Enabled = mNroFilial > 0
        optOpc(2).Enabled = mNroMatr > 0
        If mNroMatr > 0 Then optOpc(2).Value = True Else optOpc(0).Value = True
    End Sub

    Private Sub CRTBAR1_Clicado(ByVal Button As VB6Button) Handles CRTBAR1.Clicado
        Select Case Button.Key
            Case "SAI" : VB6Methods.Unload6(Me)
            Case "IMPRIME" : sImprime()
        End Select
    End Sub

    Private Sub sImprime()
        Dim sSele As String
        On Error GoTo Erro_Imprime
        ' Both dates or neither, and not backwards.
        If VB6Methods.IsDate6(txeDataInicio.FormattedText) <> VB6Methods.IsDate6(txeDataFinal.FormattedText) Then
            Call CR77Lib.oErr.CR_Msg(22, vbInformation, "Crítica")
            Exit Sub
        End If
        If VB6Methods.IsDate6(txeDataInicio.FormattedText) AndAlso CDate(txeDataFinal.FormattedText) < CDate(txeDataInicio.FormattedText) Then
            Call CR77Lib.oErr.CR_Msg(238, vbCritical, "Crítica")
            Exit Sub
        End If
        MousePointer = VBRUN.MousePointerConstants.vbHourglass
        sSele = "{MATRICULA_EXTERNA.mteCodEmpresa} = '" & CR77LibLogin.HSIS.CodEmpresa & "' AND {MATRICULA_EXTERNA.mteCandidato} = " & mCandidato & mSeleExtra
        If optOpc(1).Value Or optOpc(2).Value Then
            sSele = sSele & " AND {MATRICULA_EXTERNA.mteNroFilial} = " & mNroFilial & " AND {MATRICULA_EXTERNA.mteCodAgrupMatr} = '" & mCodAgrupMatr & "'"
        End If
        If optOpc(2).Value Then sSele = sSele & " AND {MATRICULA_EXTERNA.mteNroMatrExterno} = " & mNroMatr
        If Not optOpc(2).Value And chkInclRes.Value = vbUnchecked Then sSele = sSele & " AND {MATRICULA_EXTERNA.mteUltSituacao} <> '3'"
        If VB6Methods.IsDate6(txeDataInicio.FormattedText) Then
            Dim dIni As Date = CDate(txeDataInicio.FormattedText), dFim As Date = CDate(txeDataFinal.FormattedText)
            sSele = sSele & " AND " & mCampoData & " In Date(" & dIni.Year & "," & dIni.Month & "," & dIni.Day & ") To Date(" & dFim.Year & "," & dFim.Month & "," & dFim.Day & ")"
        End If
        sSele = sSele & CR77LibRelats.CR_fRestricao()
        Report1.SetFormula("Titulo = '" & mTitulo & "'", 0)
        Report1.SetFormula("NomEmpr = '" & Replace(CR77LibLogin.HSIS.NomeEmpresa, "'", "''") & "'", 1)
        Call CR77LibRelats.CR_fImprime(Report1, sSele, CR77Lib.CR_f76MontaNomeExterno(mRelatorio, False, 0))
Fim_Imprime:
        MousePointer = VBRUN.MousePointerConstants.vbDefault
        Exit Sub
Erro_Imprime:
        Call CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, vbCritical, "Impressão", 0)
        Resume Fim_Imprime
    End Sub
End Class
