' Prints the disciplinary history report for the loaded occurrence types, or an individual notice
' for a single occurrence. Form_Load configures the occurrence-type object, enables options from
' P_hdcModeloRelat, fills the type list and creates the report manager. The toolbar's IMPRIME
' button calls sImprime. sImprime validates the selected types and dates, builds a Crystal
' selection formula from the chosen option, and runs the report. The lotação picklist feeds
' sLotac, which option 3 uses as a filter.
Partial Friend Class f76HistoricoDisciplImprime

    Dim sLotac As String = ""

    ''' <summary>
    ''' Replaced by a fresh instance in Form_Load before any print, so the instance created here is
    ''' never used for output.
    ''' </summary>
    Dim Report1 As New CRRelMgr80.CRGerenciadorRelatorios()

    Dim oTpOcor As New o76TipoOcorDisciplinar

    ''' <summary>
    ''' Holds the selected type codes from index 1 up to the count found by sImprime; index 0 is
    ''' never filled, and it keeps its size between prints.
    ''' </summary>
    Dim vtTpOcorr() As Object

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
        MyBase.New()
        InitializeComponents()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub InitializeComponents()
        Me.ObjectIsInitializing = True
        InitializeComponent()
        optOpc = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {optOpc_004, optOpc_003, optOpc_000, optOpc_001, optOpc_002})
        Me.ObjectIsInitializing = False
    End Sub

    ''' <summary>
    ''' Walks the occurrence-type set until Retorno is nonzero, adding each row as
    ''' "code-description"; sImprime relies on that hyphen to recover the code.
    ''' </summary>
    Private Sub sCarregaTpOcorrencia(ByRef pLstTpOcorr As VBLibrary.VB6ListBox)

        On Error GoTo Trata_Erro

        With oTpOcor
            .TotalSet = True
            .MontaSet()
            Do While .Retorno = 0
                pLstTpOcorr.AddItem(.CodTipo & "-" & .Descricao, -1)
                .LeProximo()
            Loop
        End With

Trata_Fim:
        Exit Sub

Trata_Erro:
        oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Carrega Tipos de Ocorrências Disciplinares")
        Resume Trata_Fim
    End Sub

    Private Sub sImprime()

        ' Field values are concatenated into the formula as text, so single quotes in them are not
        ' escaped, unlike the company name below.
        Dim sSelectStr As String = ""
        Dim sPar As String = ""
        Dim dIni As Object = Nothing
        Dim dFim As Object = Nothing
        Dim i As Short
        Dim nTpOcorr As Short = 0
        Dim sCodTp As String = ""
        Dim nPos As Short

        On Error GoTo Trata_Erro

        ' Extracts the code before the first hyphen, e.g. "05-Advertência" gives InStr 3 and Left
        ' 2, "05"; codes fill positions 1..nTpOcorr, so older entries past the count are ignored.
        For i = 0 To (lstTpOcorr.ListCount - 1)
            If lstTpOcorr.Selected(i) Then
                sCodTp = lstTpOcorr.List(i)
                nPos = InStr(sCodTp, "-")
                sCodTp = Microsoft.VisualBasic.Left(sCodTp, nPos - 1)
                nTpOcorr = nTpOcorr + 1
                ReDim Preserve vtTpOcorr(nTpOcorr)
                vtTpOcorr(nTpOcorr) = sCodTp
            End If
        Next

        ' Option 4 prints a single occurrence identified by P_hdcTipo, so it needs no type
        ' selection.
        If (Not optOpc(4).Value) AndAlso nTpOcorr = 0 Then
            VBLibrary.VB6Methods.MsgBox6("Nenhum tipo de ocorrência selecionado!", MsgBoxStyle.Critical, "Crítica")
            Exit Sub
        End If

        ' Either both dates are filled or neither; a single date is rejected and focus moves to
        ' the empty field.
        If Not VBLibrary.VB6Methods.IsDate6(txeDataInicio.FormattedText) And VBLibrary.VB6Methods.IsDate6(txeDataFinal.FormattedText) Then
            oErr.CR_Msg(22, 64, "Crítica")
            txeDataInicio.SetFocus()
            Exit Sub
        End If

        If VBLibrary.VB6Methods.IsDate6(txeDataInicio.FormattedText) And Not VBLibrary.VB6Methods.IsDate6(txeDataFinal.FormattedText) Then
            oErr.CR_Msg(22, 64, "Crítica")
            txeDataFinal.SetFocus()
            Exit Sub
        End If

        If VBLibrary.VB6Methods.IsDate6(txeDataInicio.FormattedText) Then
            ' A negative day difference means the start date is after the end date.
            If VBLibrary.VB6VariantMethods.DateDiff6("d", txeDataInicio.FormattedText, txeDataFinal.FormattedText, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) < 0 Then
                oErr.CR_Msg(238, 16, "Crítica")
                txeDataInicio.SetFocus()
                Exit Sub
            End If
        End If

        dIni = txeDataInicio.FormattedText
        dFim = txeDataFinal.FormattedText

        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass

        ' Logs on with the shared connection's credentials before the formula and file are set.
        Report1.LogOnServer(CR_oRegConexao.FonteDados, CR_oRegConexao.UserID, CR_oRegConexao.UserPWD)

        ' Every variant starts with company, grouping and non-candidate records; option 0 adds
        ' nothing more before the common filters.
        sSelectStr = "{MATRICULA_EXTERNA.mteCodEmpresa} = '" & HSIS.CodEmpresa & "'"
        sSelectStr = sSelectStr & " and {MATRICULA_EXTERNA.mteCodAgrupMatr} = '" & P_hdcCodAgrupMatr & "'"
        sSelectStr = sSelectStr & " and {MATRICULA_EXTERNA.mteCandidato} = 0"

        If optOpc(1).Value Then

            sSelectStr = sSelectStr & " and {MATRICULA_EXTERNA.mteNroFilial} = " & P_hdcNroFilial

        ElseIf optOpc(2).Value Then

            sSelectStr = sSelectStr & " and {MATRICULA_EXTERNA.mteNroFilial} = " & P_hdcNroFilial
            sSelectStr = sSelectStr & " and {MATRICULA_EXTERNA.mteNroMatrExterno} = " & P_hdcNroMatricula

        ElseIf optOpc(3).Value Then

            sSelectStr = sSelectStr & " and {MATRICULA_EXTERNA.mteNroFilial} = " & P_hdcNroFilial
            sSelectStr = sSelectStr & " and {PESSOA_FUNC.pfuCodLotacao} = '" & sLotac & "'"

        ElseIf optOpc(4).Value Then
            sSelectStr = sSelectStr & " and {MATRICULA_EXTERNA.mteNroFilial} = " & P_hdcNroFilial
            sSelectStr = sSelectStr & " and {MATRICULA_EXTERNA.mteNroMatrExterno} = " & P_hdcNroMatricula
            ' Reads P_hdcData as dd/mm/yyyy by position: the last 4 characters are the year,
            ' characters 4–5 the month and the first 2 the day, giving Date(yyyy,mm,dd).
            sSelectStr = sSelectStr & " and {RGL_HISTORICO_DISCIPLINAR.HDCDATAOCORRENCIA} = Date(" & Microsoft.VisualBasic.Right(P_hdcData, 4) & "," & Mid(P_hdcData, 4, 2) & "," & Microsoft.VisualBasic.Left(P_hdcData, 2) & ")"
            sSelectStr = sSelectStr & " and {RGL_HISTORICO_DISCIPLINAR.HDCCODTIPO} = '" & P_hdcTipo & "'"
        End If

        ' Records with last situation '3' are excluded unless the box is checked, but never when
        ' printing one registration (option 2).
        If (Not optOpc(2).Value) Then
            If chkInclRes.Value = VBLibrary.VBRUN.CheckBoxConstants.vbUnchecked Then
                sSelectStr = sSelectStr & " AND {MATRICULA_EXTERNA.mteUltSituacao} <> '3'"
            End If
        End If

        If (Not optOpc(4).Value) Then
            If CRLib80.CRBiblioteca.GetTextBoxValue(txeDataInicio) <> "" Then

                ' Date and type filters apply to every option except the single-occurrence option
                ' 4.
                sSelectStr = sSelectStr & " AND {RGL_HISTORICO_DISCIPLINAR.hdcDataOcorrencia} In Date(" & CInt(Year(dIni)) & "," & CInt(Month(dIni)) & "," & CInt(Day(dIni)) & ")"
                sSelectStr = sSelectStr & " To Date(" & CInt(Year(dFim)) & "," & CInt(Month(dFim)) & "," & CInt(Day(dFim)) & ")"
            End If
            ' With codes "05" and "07" this appends " AND {...hdcCodTipo} in ['05', '07']"; the
            ' closing bracket is added only when at least one code exists.
            For i = 1 To nTpOcorr
                If i = 1 Then
                    sSelectStr = sSelectStr & " AND {RGL_HISTORICO_DISCIPLINAR.hdcCodTipo} in ['" & vtTpOcorr(i) & "'"
                Else
                    sSelectStr = sSelectStr & ", '" & vtTpOcorr(i) & "'"
                End If
            Next i

            If nTpOcorr > 0 Then
                sSelectStr = sSelectStr & "]"
            End If
        End If

        ' Access restrictions by filial and lotação are appended after all other filters.
        sPar = CR_GetSqlRelRestricao(HSIS.CodEmpresa, "{MATRICULA_EXTERNA.mteNroFilial}", "{PESSOA_FUNC.pfuCodLotacao}", oModObj.CR_TipoRestricao)
        sSelectStr = sSelectStr & sPar

        Report1.SelectionFormula = sSelectStr

        ' Quotes in the company name are doubled so it stays inside the single-quoted formula
        ' string.
        Report1.SetFormula("NomEmpr= '" & Replace(HSIS.NomeEmpresa, "'", "''") & "'", 0)
        Report1.SetFormula("QbrLot= " & chkQbrLot.Value, 1)

        ' Option 4 picks the notice layout from P_hdcModeloRelat: 0 uses "raavad"; any other value
        ' uses "raavsu" and also passes the suspension start date as formula 2.
        If (Not optOpc(4).Value) Then
            Report1.ReportFileName = CR_f76MontaNomeExterno("rahsdc", False, 0)
        Else
            If P_hdcModeloRelat = 0 Then
                Report1.ReportFileName = CR_f76MontaNomeExterno("raavad", False, 0)
            Else
                Report1.SetFormula("DtInicSusp= '" & txeInicioSuspensao.FormattedText & "'", 2)
                Report1.ReportFileName = CR_f76MontaNomeExterno("raavsu", False, 0)
            End If
        End If

        ' A false return shows the report manager's own error code and message.
        If Not Report1.Action(1) Then
            i = oErr.CR_ExibeErros(Report1.CodErro, Report1.MsgErro, 16, "Impressão", 0)
        End If

Trata_Fim:
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Exit Sub

Trata_Erro:
        ' Unexpected errors also end at Trata_Fim so the hourglass cursor is restored.
        i = oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Impressão", 0)
        Resume Trata_Fim
    End Sub

    Private Sub cmdDesmTodos_Click() Handles cmdDesmTodos.Click
        Dim i As Short

        For i = 0 To (lstTpOcorr.ListCount - 1)
            lstTpOcorr.Selected(i) = False
        Next
    End Sub

    ''' <summary>
    ''' Opens the lotação picklist for P_EmpLotac, limited to rows with lotHabilitado=0; the result
    ''' arrives in PL1_Change.
    ''' </summary>
    Private Sub cmdPlst_Click() Handles cmdPLst.Click
        With PL1
            .DBClasse = HSIS.BDClasse
            .DBConexao = HSIS.BDConexao
            .Tipo = CRPLst80.crEnumTipoPickList.Pick_Tela
            .Titulo = "Lotação"
            .Sql = "LOTACAO WHERE lotCodEmpresa='" & P_EmpLotac & "' AND lotHabilitado=0"
            .Campo1 = "lotCodLotacao"
            .Campo2 = "lotDenominacao"
            .SqlOrdCod = "ORDER BY lotCodLotacao ASC"
            .SqlOrdAlfa = "ORDER BY lotDenominacao ASC"
            .Ativa()
        End With
    End Sub

    Private Sub cmdSelTodos_Click() Handles cmdSelTodos.Click
        Dim i As Short

        For i = 0 To (lstTpOcorr.ListCount - 1)
            lstTpOcorr.Selected(i) = True
        Next
    End Sub

    Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado

        Dim sKey As String

        On Error GoTo Trata_Erro

        ' Only the SAI and IMPRIME keys are handled; other buttons do nothing.
        sKey = Button.Key
        Select Case sKey
            Case "SAI" : Call VBLibrary.VB6Methods.Unload6(Me)
            Case "IMPRIME" : Call sImprime()
        End Select

Trata_Fim:
        Exit Sub

Trata_Erro:
        oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Operação", 0)
        GoTo Trata_Fim
    End Sub

    Private Sub Form_Load() Handles MyBase.Load

        setaHelpContextID(Me)
        CR_s76CenterForm(Me)

        With oTpOcor
            ' via ADODB
            SetaConexao(.BD)
            ' via ADO.NET
            .TipoBanco = HSIS.BDClasse
        End With

        ' Model 9 cannot print the single-occurrence notice, so option 4 is disabled. Model 1
        ' enables the suspension start field and pre-fills it from P_hdcData.
        If P_hdcModeloRelat = 9 Then
            optOpc(4).Enabled = False
        Else
            optOpc(4).Enabled = True
            If P_hdcModeloRelat = 1 Then
                txeInicioSuspensao.Enabled = True
                txeInicioSuspensao.Text = P_hdcData
            End If
        End If

        Call sCarregaTpOcorrencia(lstTpOcorr)

        CRTBAR1.CR_MostraTitulo((HSIS.MostraTituloTBar))
        CRTBAR1.CR_SetBarra("0000001")

        Report1 = New CRRelMgr80.CRGerenciadorRelatorios

        Call CR_s77SetRPreviewDim(Report1, "Histórico Disciplinar")

    End Sub

    Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload

    End Sub

    ''' <summary>
    ''' Turns off both frames while option 4 is chosen and turns them back on for any other option.
    ''' </summary>
    Private Sub optOpc_Click(ByRef Index As Short)
        If Index = 4 Then
            Frame1.Enabled = False
            Frame3.Enabled = False
        Else
            Frame1.Enabled = True
            Frame3.Enabled = True
        End If
    End Sub

    Private Sub PL1_Change(ByVal Indice As Short, ByVal Status As Boolean) Handles PL1.Change

        ' Clearing the picklist empties the lotação, so option 3 then filters on an empty code.
        If Not Status Then
            txNomeLotacao.Text = ""
            sLotac = ""
            Exit Sub
        End If


        sLotac = PL1.Retorno1
        txNomeLotacao.Text = PL1.Retorno2

        ' A lotação the user may not access under the current restriction type is rejected and
        ' cleared after the message.
        If Not CR_GetAcessoLotacao(HSIS.CodEmpresa, P_hdcNroFilial, sLotac, oModObj.CR_TipoRestricao) Then
            oErr.CR_Msg(559, 16, "Crítica")
            sLotac = ""
            txNomeLotacao.Text = ""
            Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        End If

    End Sub

    Private Sub PL1_TrapError(ByVal Tipo As Short, ByVal CodErro As Integer, ByVal Descricao As String, ByVal OndeOcorreu As String) Handles PL1.TrapError

        oErr.CR_TrataErros(CodErro, Descricao, 16, "Picklist")

    End Sub

End Class
