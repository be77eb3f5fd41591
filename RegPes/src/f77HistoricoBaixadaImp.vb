' Prints the "Histórico de Baixadas" report by turning the form's choices into a report selection
' formula. Form_Load sets which scope options (optOpc) are available from the P_bxd values and the
' security restriction. The lotação pick list (cmdPLst_Click, then PL1_Change) fills sLotac and
' selects scope 4. The toolbar's IMPRIME button calls sImprime, which checks the dates, adds
' filter clauses in a fixed order, logs on and runs the report through the shared Report1.
Imports RegPes.CR77Lib
Imports RegPes.CR77LibLogin
Imports RegPes.CR77LibRelats
Imports RegPes.CR77LibView
Imports CRLib80
Friend Class f77HistoricoBaixadaImp
    Inherits VBLibrary.VB6Form
    Dim CgcFormat As String = ""
    Dim CgcMask As String = ""
    Dim CEIFormat As String = ""
    Dim CeiMask As String = ""
    Dim NroPismask As String = ""
    Dim NroPisFormat As String = ""
    Dim CPFFormat As String = ""
    Dim CpfMask As String = ""

    ''' <summary>
    ''' Form_Load replaces this instance, and sImprime sends every report setting through it.
    ''' </summary>
    Dim Report1 As CRRelMgr80.CRGerenciadorRelatorios = New CRRelMgr80.CRGerenciadorRelatorios()
    ''' <summary>
    ''' Holds the lotação code picked in the pick list. It is empty when nothing is picked or access
    ''' was refused, and sImprime reads it only under scope option 4.
    ''' </summary>
    Dim sLotac As String = ""

    ''' <summary>
    ''' Any runtime error jumps to Erro, which shows the error and resumes at erro1 so the cursor is
    ''' restored.
    ''' </summary>
    Private Sub sImprime()
        Dim sSQLR As String
        On Error GoTo Erro

        'verificar se as datas são válidas
        If CRBiblioteca.GetTextBoxValue(txeDtDoc) <> "" Then
            ' A filled start field must hold a valid date, otherwise message 22 is shown.
            If Not VBLibrary.VB6Methods.IsDate6(txeDtDoc.FormattedText) Then
                oErr.CR_Msg(22, 64, "Crítica")
                txeDtDoc.SetFocus()
                Exit Sub
            End If
        End If
        ' An end date without a start date is rejected.
        If CRBiblioteca.GetTextBoxValue(txeDtDoc) = "" Then
            If CRBiblioteca.GetTextBoxValue(txeDtDocF) <> "" Then
                oErr.CR_Msg(22, 64, "Crítica")
                txeDtDoc.SetFocus()
                Exit Sub
            End If
        End If
        If CRBiblioteca.GetTextBoxValue(txeDtDocF) <> "" Then
            If Not VBLibrary.VB6Methods.IsDate6(txeDtDocF.FormattedText) Then
                oErr.CR_Msg(22, 64, "Crítica")
                txeDtDocF.SetFocus()
                Exit Sub
            End If
        End If

        ' DateDiff in days is negative when the end is earlier, e.g. 10/03 to 05/03 gives -5, so
        ' message 238 is shown.
        If VBLibrary.VB6Methods.IsDate6(txeDtDoc.FormattedText) And VBLibrary.VB6Methods.IsDate6(txeDtDocF.FormattedText) Then
            If VBLibrary.VB6VariantMethods.DateDiff6("d", txeDtDoc.FormattedText, txeDtDocF.FormattedText, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) < 0 Then
                oErr.CR_Msg(238, 16, "Crítica")
                txeDtDoc.SetFocus()
                Exit Sub
            End If
        End If

        ' The hourglass is set only after the early checks, which exit directly; every later exit
        ' passes through erro1, which resets it.
        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass

        ''*****************************************************
        '' espaço para montagem e ativação da SQL e do SelectionFormula
        ''*****************************************************

        CR77LibRelats.CR_s77SetRPreviewDim(Report1, "Histórico de Baixadas")
        Report1.SubreportToChange = ""

        Report1.LogOnServer(CR77Lib.CR_oRegConexao.FonteDados, CR77Lib.CR_oRegConexao.UserID, CR77Lib.CR_oRegConexao.UserPWD)

        sSqlR = ""
        ' Scope 3 leaves out the company clause, so rows are not limited to HSIS.CodEmpresa.
        ' Form_Load enables this option only when there is no security restriction.
        If optOpc(3).Value = False Then
            ' Single quotes are doubled so the value stays inside the quoted literal, e.g. O'X
            ' becomes O''X.
            sSqlR = "{MATRICULA_EXTERNA.mteCodEmpresa} = '" & Replace(HSIS.CodEmpresa, "'", "''") & "' AND "
        End If

        ' The grouping clause and mteCandidato = 0 are always part of the filter.
        sSqlR = sSqlR & "{MATRICULA_EXTERNA.mteCodAgrupMatr} = '" & Replace(P_bxdCodAgrupMatr, "'", "''") & "' and " & _
                         "{MATRICULA_EXTERNA.mteCandidato} = 0"
        ' Scope 1 filters by filial, scope 2 by filial and matrícula, and scope 4 by filial and
        ' lotação. Scopes 0 and 3 add nothing here, and the numeric values are joined without
        ' quotes.
        If optOpc(1).Value = True Then
            sSqlR = sSqlR & " AND {MATRICULA_EXTERNA.mteNroFilial} = " & P_bxdNroFilial
        ElseIf optOpc(2).Value = True Then
            sSqlR = sSqlR & " AND {MATRICULA_EXTERNA.mteNroFilial} = " & P_bxdNroFilial & " AND " & _
                             "{MATRICULA_EXTERNA.mteNroMatrExterno} = " & P_bxdMatricula
        ElseIf optOpc(4).Value = True Then
            sSqlR = sSqlR & " and {MATRICULA_EXTERNA.mteNroFilial} = " & P_bxdNroFilial
            ' If no lotação was picked, sLotac is empty and this compares against ''.
            sSqlR = sSqlR & " and {PESSOA_FUNC.pfuCodLotacao} = '" & Replace(sLotac, "'", "''") & "'"
        End If

        ' Except for the single-matrícula scope, an unchecked Check1 leaves out rows whose last
        ' situation is '3'.
        If optOpc(2).Value <> True Then
            If Check1.Value = VBLibrary.VBRUN.CheckBoxConstants.vbUnchecked Then
                sSqlR = sSqlR & " AND {MATRICULA_EXTERNA.mteUltSituacao} <> '3'"
            End If
        End If

        ' The date filter is added only when a start date is given.
        If CRBiblioteca.GetTextBoxValue(txeDtDoc) <> "" Then
            If Not optInterv(3).Value = True Then
                ' The entitlement-date option (index 3) needs no end date; every other option
                ' does, and the routine leaves through erro1 so the cursor is reset.
                If CRBiblioteca.GetTextBoxValue(txeDtDocF) = "" Then
                    oErr.CR_Msg(22, 16, "Crítica")
                    txeDtDocF.SetFocus()
                    GoTo erro1
                End If
            End If

            If VBLibrary.VB6Methods.IsDate6(txeDtDoc.FormattedText) And (VBLibrary.VB6Methods.IsDate6(txeDtDocF.FormattedText) Or optInterv(3).Value = True) Then
                ' Start must not be after end, so a one-day range such as 05/03/2024 to
                ' 05/03/2024 is accepted. The entitlement option skips this because it has no end
                ' date.
                If Not optInterv(3).Value = True AndAlso VBLibrary.VB6Methods.Format6(txeDtDoc.FormattedText, "yyyymmdd", 0, 0) > VBLibrary.VB6Methods.Format6(txeDtDocF.FormattedText, "yyyymmdd", 0, 0) Then
                    oErr.CR_Msg(238, 16, "Crítica")
                    txeDtDocF.SetFocus()
                    GoTo erro1
                End If

                ' With optInterv(1) and a full range, this produces " AND
                ' ({BXD_BAIXADA_DET.DtViagem} >= start AND  {BXD_BAIXADA_DET.DtViagem} <= end) ",
                ' with both dates written by CR_fFormatData for the database class.
                sSqlR = sSqlR & " AND "
                Select Case True
                    Case optInterv(0).Value
                        sSqlR = sSqlR & " ({BXD_BAIXADA_DET.DtCadastro} >= "
                    Case optInterv(1).Value
                        sSqlR = sSqlR & " ({BXD_BAIXADA_DET.DtViagem} >= "
                    Case optInterv(2).Value
                        sSqlR = sSqlR & " ({BXD_BAIXADA_DET.DtRetorno} >= "
                    Case optInterv(3).Value
                        sSqlR = sSqlR & " ({BXD_BAIXADA_DET.DtInicDireito} >= "
                End Select

                ' With only a lower bound, the parenthesis is closed right after the start date.
                If optInterv(3).Value = True Then
                    sSqlR = sSqlR & CR77Lib.oLib.CR_fFormatData(txeDtDoc.FormattedText, CR77LibLogin.HSIS.BDClasse) & ") "
                Else
                    sSqlR = sSqlR & CR77Lib.oLib.CR_fFormatData(txeDtDoc.FormattedText, CR77LibLogin.HSIS.BDClasse)

                    sSqlR = sSqlR & " AND "

                    Select Case True
                        Case optInterv(0).Value
                            sSqlR = sSqlR & " {BXD_BAIXADA_DET.DtCadastro} <= "
                        Case optInterv(1).Value
                            sSqlR = sSqlR & " {BXD_BAIXADA_DET.DtViagem} <= "
                        Case optInterv(2).Value
                            sSqlR = sSqlR & " {BXD_BAIXADA_DET.DtRetorno} <= "
                        Case optInterv(3).Value
                            sSqlR = sSqlR & " {BXD_BAIXADA_DET.DtInicDireito} <= "
                    End Select
                    If Not optInterv(3).Value = True Then
                        sSqlR = sSqlR & CR77Lib.oLib.CR_fFormatData(txeDtDocF.FormattedText, CR77LibLogin.HSIS.BDClasse) & ") "
                    End If
                End If
            End If
        End If

        ' The restriction clause for filial and lotação is appended last, on top of all the user's
        ' filters.
        sSQLR = sSQLR & CR_GetSqlRelRestricao(HSIS.CodEmpresa, _
                                               "{MATRICULA_EXTERNA.mteNroFilial}", _
                                               "{PESSOA_FUNC.pfuCodLotacao}", _
                                               CType(oModObj.CR_TipoRestricao, crEnumTipoRestricao))

        Report1.SelectionFormula = sSQLR

        ' The QbrLot formula receives chkQbrLot's numeric state, 0 when unchecked and 1 when
        ' checked.
        Report1.SetFormula("QbrLot= " & chkQbrLot.Value, 1)

        Report1.ReportFileName = CR_f76MontaNomeExterno("rahbxd", False, 0)

        ' When Action(1) fails, the report manager's own error code and message are shown.
        If Not Report1.Action(1) Then
            oErr.CR_ExibeErros(Report1.CodErro, Report1.MsgErro, 16, "Impressão", 0)
        End If

erro1:
        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Exit Sub
' Resume clears the error state and continues at erro1, which restores the cursor.
Erro:
        oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Impressão", 0)
        Resume erro1
    End Sub

    ''' <summary>
    ''' Sets up PL1 as a combo-box pick list over enabled LOTACAO rows (lotHabilitado=0) of company
    ''' P_EmpLotac. It returns code and name, and Index comes back as Indice in PL1_Change. The
    ''' hourglass set here is cleared in PL1_Change or PL1_TrapError.
    ''' </summary>
    Private Sub cmdPLst_Click(ByRef Index As Short)
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
        PL1.DBClasse = CR77LibLogin.HSIS.BDClasse
        PL1.DBConexao = CR77LibLogin.HSIS.BDConexao
        PL1.Tipo = CRPLst80.crEnumTipoPickList.PLComboBox
        PL1.Indice = Index

        PL1.Titulo = "Lotação"

        '::: Critério de pesquisa :::::::::::::::::::::::::::::::::::::::::::::::::::::
        PL1.Sql = "LOTACAO" & " WHERE lotCodEmpresa='" & Replace(P_EmpLotac, "'", "''") & "' AND lotHabilitado=0"

        '::: Campos de retorno :::::::::::::::::::::::::::::::::::::::::::::::::::::::
        PL1.Campo1 = "lotCodLotacao"
        PL1.Campo2 = "lotDenominacao"

        '::: Campos de ordenação ::::::::::::::::::::::::::::::::::::::::::::::::::::::
        PL1.SqlOrdCod = "ORDER BY lotCodLotacao ASC"
        ' The list can be sorted by code or by name.
        PL1.SqlOrdAlfa = "ORDER BY lotDenominacao ASC"
        PL1.Ativa()
    End Sub

    ''' <summary>
    ''' "SAI" unloads the form and "IMPRIME" runs sImprime. Any other key does nothing.
    ''' </summary>
    Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado
        On Error GoTo Erro

        Select Case Button.Key 'Action
            Case "SAI"
                VBLibrary.VB6Methods.Unload6(Me)
            Case "IMPRIME"
                sImprime()
        End Select
        Exit Sub
Erro:
        oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Operação", 0)
    End Sub

    ''' <summary>
    ''' Recreates Report1 and sets its preview title, then sets the toolbar and the option defaults.
    ''' </summary>
    Private Sub Form_Load() Handles MyBase.Load
        setaHelpContextID(Me)
        CR_s76CenterForm(Me)

        Report1 = New CRRelMgr80.CRGerenciadorRelatorios()

        CR77LibRelats.CR_s77SetRPreviewDim(Report1, "Histórico de Baixadas")

        CRTBAR1.CR_MostraTitulo(HSIS.MostraTituloTBar)

        CRTBAR1.CR_SetBarra("0000001")

        chkQbrLot.Value = VBLibrary.VBRUN.CheckBoxConstants.vbUnchecked

        ' The single-matrícula scope needs a person code, so it is disabled when the code is -1 or
        ' 0.
        If P_bxdCodPessoa = -1 Or P_bxdCodPessoa = 0 Then
            optOpc(2).Enabled = False
        End If

        ' Without a filial, scope 3 ends up selected and the filial scope is disabled.
        If P_bxdNroFilial = 0 Then
            optOpc(0).Value = True
            optOpc(1).Enabled = False
            optOpc(3).Value = True
        End If

        ' Scope 3 is offered only when the security manager reports no restriction.
        If oSegMgr.CR_Restricao = False Then
            optOpc(3).Enabled = True
        Else
            optOpc(3).Enabled = False
        End If
    End Sub

    Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
    End Sub

    ''' <summary>
    ''' The entitlement-date option filters on a start date only, so the end field is cleared and
    ''' locked. Any other choice unlocks it.
    ''' </summary>
    Private Sub optInterv_Click(ByRef Index As Short)

        Select Case True
            Case optInterv(3).Value
                txeDtDocF.Text = ""
                txeDtDocF.Enabled = False
            Case Else
                txeDtDocF.Enabled = True
        End Select
        txeDtDoc.SetFocus()
    End Sub

    ''' <summary>
    ''' The lotação pick-list button is usable only under scope 4.
    ''' </summary>
    Private Sub optOpc_Click(ByRef Index As Short)
        Select Case True
            Case optOpc(4).Value
                cmdPLst(0).Enabled = True
            Case Else
                cmdPLst(0).Enabled = False
        End Select
    End Sub

    ''' <summary>
    ''' On success, the code and name are stored and access to that lotação is checked; if access is
    ''' refused, message 559 is shown and both are cleared. Either way scope 4 is selected. A failed
    ''' pick clears the lotação.
    ''' </summary>
    Private Sub PL1_Change(ByVal Indice As Short, ByVal Status As Boolean) Handles PL1.Change

        If Status Then
            Select Case Indice
                Case 0
                    sLotac = PL1.Retorno1
                    txNomeLotacao.Text = PL1.Retorno2
                    If Not CR77Lib.CR_GetAcessoLotacao(CR77LibLogin.HSIS.CodEmpresa, CStr(P_bxdNroFilial), sLotac, CType(CR77Lib.oModObj.CR_TipoRestricao, crEnumTipoRestricao)) Then
                        CR77Lib.oErr.CR_Msg(559, 16, "Crítica")
                        sLotac = ""
                        txNomeLotacao.Text = ""
                    End If

            End Select
            optOpc(4).Value = True
        Else
            Select Case Indice
                Case 0
                    txNomeLotacao.Text = ""
                    sLotac = ""
            End Select
        End If

        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
    End Sub

    ''' <summary>
    ''' Pick-list errors are shown with the shared error handler, and the cursor set in
    ''' cmdPLst_Click is restored.
    ''' </summary>
    Private Sub PL1_TrapError(ByVal Tipo As Short, ByVal CodErro As Integer, ByVal Descricao As String, ByVal OndeOcorreu As String) Handles PL1.TrapError
        CR77Lib.oErr.CR_TrataErros(CodErro, Descricao, 16, "Picklist")
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
    End Sub


End Class
