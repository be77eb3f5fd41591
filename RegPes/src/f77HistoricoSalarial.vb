Imports VBLibrary

''' <summary>
''' Reg. Legais > Históricos > Salarial: the salary changes of the worker chosen in the selector
''' (RGL_HISTORICO_SALARIAL through the salary history component, as fFichaHistSal reads it): date,
''' reason (HSTSALAR), position and salary, listed, added, edited and deleted as
''' f76HistoricoAfastamentosNv does; the change over the previous salary is kept with each one.
''' MDIRegPes opens it for every installation.
''' </summary>
Partial Friend Class f77HistoricoSalarial
    Inherits VB6Form

    ''' <summary>
    ''' Report manager handed to sAbreTela when the form opens and to sImprimeRegistros when the
    ''' history is printed.
    ''' </summary>
    Private Report1 As New CRRelMgr80.CRGerenciadorRelatorios
    ''' <summary>
    ''' Privilege indicator read on load. Add and edit check it for the edit privilege, delete
    ''' checks it for the delete privilege, and printing receives it.
    ''' </summary>
    Private lsUsrPrivInd As String = ""
    ''' <summary>
    ''' Code of the worker chosen in the selector. -1 means none, and add, edit and the grid refresh
    ''' on Cancel run only when it is above zero.
    ''' </summary>
    Private lCodPessoa As Integer = -1
    ''' <summary>1 while a new change is being added, 0 while the chosen one (P_hslData, p_hslMotivo) is edited.</summary>
    Private liModoEdicao As Short

    ''' <summary>
    ''' Each read, delete and save builds its own salary history component on the current login's
    ''' database class and connection, so no cursor or key is shared between operations.
    ''' </summary>
    Private Function fNovoHistorico() As CRHstSal80.CRHistoricoSalarial
        fNovoHistorico = New CRHstSal80.CRHistoricoSalarial
        fNovoHistorico.CR_iBDClasse = CR77LibLogin.HSIS.BDClasse
        fNovoHistorico.CR_iBDConexao = CR77LibLogin.HSIS.BDConexao
    End Function

    ''' <summary>
    ''' The toolbar pattern set here is the one restored by sReiniciaMATRIC when the selector has no
    ''' worker.
    ''' </summary>
    Private Sub Form_Load() Handles MyBase.Load
        CR77Lib.setaHelpContextID(Me)
        sAbreTela(Me, CRTBAR1, Report1)
        lsUsrPrivInd = CR77Lib.I_PrivHistSal ' HSALARIAL
        CRTBAR1.CR_SetBarra("2222202")
        PL1.DBClasse = CR77LibLogin.HSIS.BDClasse
        PL1.DBConexao = CR77LibLogin.HSIS.BDConexao
        sPreparaGrid(grCot, {"Data", "Motivo", "Cargo", "Salário", "Variação %"}, {1200, 800, 3600, 1300, 1000})
        ' When the worker selector cannot be started, the form unloads itself.
        If fIniciaMATRIC(CRMATR1) = False Then VB6Methods.Unload6(Me)
    End Sub

    Private Sub CRMATR1_Erro(ByVal CodErro As Integer, ByVal Descricao As String, ByVal Onde As String, ByVal Tipo As Short) Handles CRMATR1.Erro
        Call CR77Lib.oErr.CR_ExibeErros(CodErro, Descricao, vbCritical, Onde, Tipo)
    End Sub

    ''' <summary>
    ''' A successful pick stores the person and the branch and then fills the grid. Save later uses
    ''' P_hslNroFilial as the change's branch.
    ''' </summary>
    Private Sub CRMATR1_Resposta(ByVal Status As Boolean) Handles CRMATR1.Resposta
        If Status Then
            lCodPessoa = CRMATR1.CR_oCodPessoa
            A_ADM.P_hslNroFilial = CRMATR1.CR_oNroFilial
            sMostraGrid()
        Else
            lCodPessoa = -1
            sReiniciaMATRIC(CRMATR1, grCot, CRTBAR1, "2222202")
        End If
    End Sub

    ''' <summary>The history, newest first; each change's variation over the one before it.</summary>
    Private Sub sMostraGrid()
        ' Setting Rows to 1 and then 2 clears the old lines and leaves one empty row. Each record
        ' adds a row, so one empty row always stays at the bottom, and iLin ends at the record
        ' count plus one.
        Dim oHstSal As CRHstSal80.CRHistoricoSalarial = fNovoHistorico()
        Dim iLin As Integer = 1
        grCot.Rows = 1
        grCot.Rows = 2
        oHstSal.CR_aCodPessoa = lCodPessoa
        oHstSal.CR_MontaSet()
        Do While oHstSal.CR_oRetorno = 0
            grCot.Rows = iLin + 2
            grCot.TextMatrix(iLin, 0) = fTextoCampo(oHstSal.CR_aDataAlteracao)
            grCot.TextMatrix(iLin, 1) = oHstSal.CR_aCodMotivo
            grCot.TextMatrix(iLin, 2) = oHstSal.CR_aHSDenominacao
            grCot.TextMatrix(iLin, 3) = Format(oHstSal.CR_aHSValorSalario, "#,##0.00")
            iLin = iLin + 1
            oHstSal.CR_LeProximo()
        Loop
        ' With the set listed newest first, row i+1 holds the earlier change. The loop stops at
        ' iLin-2, so the oldest change and any change whose predecessor shows 0 get no variation.
        ' Example: 3,300.00 over 3,000.00 gives (3300/3000-1)*100 = 10.00. The value comes from
        ' the grid text and not from the stored percentage.
        For i As Integer = 1 To iLin - 2
            Dim nAnterior As Double = fNumero(grCot.TextMatrix(i + 1, 3))
            If nAnterior > 0 Then grCot.TextMatrix(i, 4) = Format((fNumero(grCot.TextMatrix(i, 3)) / nAnterior - 1) * 100, "0.00")
        Next
        CRTBAR1.CR_SetBarra("1222201")
    End Sub

    ''' <summary>
    ''' Keeps the date and reason of the clicked row as the key that Edit and Delete use. The method
    ''' returns early when fLinhaVazia reports the row as empty.
    ''' </summary>
    Private Sub grCot_Click() Handles grCot.Click
        If fLinhaVazia(grCot, CRTBAR1) Then Exit Sub
        A_ADM.P_hslData = grCot.TextMatrix(grCot.Row, 0)
        A_ADM.p_hslMotivo = grCot.TextMatrix(grCot.Row, 1)
        CRTBAR1.CR_SetBarra("1112101")
    End Sub

    Private Sub grCot_DblClick() Handles grCot.DblClick
        grCot_Click()
        sEditaLinha(grCot, CRTBAR1)
    End Sub

    ''' <summary>
    ''' Index 0 picks a reason from HSTSALAR. Any other index picks a position of the P_EmpCargo
    ''' company that is enabled (Habilitado 0 or NULL), with quotes doubled inside the literal.
    ''' </summary>
    Private Sub cmdPLst_Click(ByRef Index As Short)
        If Index = 0 Then
            sAtivaPicklist(PL1, Index, "Motivos de Alteração Salarial", "HSTSALAR")
        Else
            sAtivaPicklist(PL1, Index, "Cargos", "CES_CARGO WHERE CodEmpresa='" & Replace(CR77Lib.P_EmpCargo, "'", "''") & "' AND (Habilitado = 0 OR Habilitado IS NULL)", "CodCargo", "Denominacao")
        End If
    End Sub

    ''' <summary>
    ''' A cancelled pick leaves the code and caption as they were.
    ''' </summary>
    Private Sub PL1_Change(ByVal Indice As Short, ByVal Status As Boolean) Handles PL1.Change
        If Not Status Then Exit Sub
        If Indice = 0 Then sRecebePicklist(PL1, txMotivo, lblMotivo) Else sRecebePicklist(PL1, txCargo, lblCargo)
    End Sub

    Private Sub PL1_TrapError(ByVal Tipo As Short, ByVal CodErro As Integer, ByVal Descricao As String, ByVal OndeOcorreu As String) Handles PL1.TrapError
        Call CR77Lib.oErr.CR_TrataErros(CodErro, Descricao, vbCritical, "Picklist")
    End Sub

    Private Sub CRTBAR1_Clicado(ByVal Button As VB6Button) Handles CRTBAR1.Clicado
        Dim oHstSal As CRHstSal80.CRHistoricoSalarial
        Dim rs As ADODB.Recordset
        On Error GoTo Trata_Erro
        Select Case Button.Key
            Case "SAI"
                VB6Methods.Unload6(Me)
                Exit Sub
            ' Add and edit need a chosen worker and the edit privilege, and both start from empty
            ' fields. Edit then reloads the row of the stored key from the database and does not
            ' read it from the grid.
            Case "INCLUI", "EDITA"
                If lCodPessoa <= 0 Then Exit Sub
                If Not CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.Edicao, 0) Then Exit Sub
                liModoEdicao = IIf(Button.Key = "INCLUI", 1, 0)
                txeData.Text = "" : txMotivo.Text = "" : lblMotivo.Caption = "" : txCargo.Text = "" : lblCargo.Caption = "" : txSalario.Text = ""
                If liModoEdicao = 0 Then
                    rs = CR77Lib.CR_fConsulta("SELECT DataAlteracao, CodMotivo, CodCargo, ValorSalario FROM RGL_HISTORICO_SALARIAL WHERE CodPessoa = ? AND DataAlteracao = ? AND CodMotivo = ?",
                                     lCodPessoa, fDataSql(A_ADM.P_hslData), A_ADM.p_hslMotivo)
                    If Not rs.EOF Then
                        ' The slashes are removed so the date fits the masked date box.
                        txeData.Text = Replace(fTextoCampo(rs.Fields(0).Value), "/", "")
                        txMotivo.Text = fTextoCampo(rs.Fields(1).Value)
                        lblMotivo.Caption = CR77Lib.oModObj.CR_fGetDescrCarac("HSTSALAR", txMotivo.Text)
                        txCargo.Text = fTextoCampo(rs.Fields(2).Value)
                        lblCargo.Caption = CR77Lib.oModObj.CR_f76GetNomeCargo(CR77Lib.P_EmpCargo, txCargo.Text)
                        txSalario.Text = Format(Val(fTextoCampo(rs.Fields(3).Value)), "#,##0.00")
                    End If
                    rs.Close()
                End If
                ' The date and reason are the change's key.
                txeData.Enabled = (liModoEdicao = 1)
                txMotivo.Enabled = (liModoEdicao = 1)
                cmdPLst(0).Enabled = (liModoEdicao = 1)
                sMostraEdicao(frEdicao, grCot, liModoEdicao, CRMATR1)
                CRTBAR1.CR_SetBarra("2221101")
            ' Delete needs the delete privilege and a Yes answer, and No is the default button. It
            ' removes the row keyed by person, date and reason from the last grid click. On
            ' success it writes the audit entry and presses Cancel to reload the grid.
            Case "EXCLUI"
                If Not CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.Exclusao, 0) Then Exit Sub
                If CR77Lib.oErr.CR_ExibeErros(12, "", vbQuestion + vbYesNo + vbDefaultButton2, "Confirmação", 1) = vbNo Then Exit Sub
                oHstSal = fNovoHistorico()
                oHstSal.CR_aCodPessoa = lCodPessoa
                oHstSal.CR_aDataAlteracao = A_ADM.P_hslData
                oHstSal.CR_aCodMotivo = A_ADM.p_hslMotivo
                oHstSal.CR_Exclui()
                If oHstSal.CR_oRetorno = 0 Then
                    CR77Lib.oAudit.CR_Registra("Hist. Salarial/Exclui/Matr.: " & CRMATR1.CR_oMatricula & " - " & A_ADM.P_hslData)
                    CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crTBCancela)
                End If
            Case "SALVA"
                ' Save rejects a missing or invalid date, a reason or position with no
                ' description, and a salary of zero or less, and it stops at the first failure.
                If IsDBNull(fDataSql(txeData.FormattedText)) Then
                    CR77Lib.oErr.CR_Msg(22, vbCritical, "Crítica")
                    Exit Sub
                End If
                If CR77Lib.oModObj.CR_fGetDescrCarac("HSTSALAR", Trim(txMotivo.Text)) = "" Or CR77Lib.oModObj.CR_f76GetNomeCargo(CR77Lib.P_EmpCargo, Trim(txCargo.Text)) = "" Then
                    CR77Lib.oErr.CR_Msg(24, vbCritical, "Crítica")
                    Exit Sub
                End If
                If fNumero(txSalario.Text) <= 0 Then
                    CR77Lib.oErr.CR_Msg(24, vbCritical, "Crítica")
                    txSalario.SetFocus()
                    Exit Sub
                End If
                ' The salary in force just before this change, for the variation.
                rs = CR77Lib.CR_fConsulta("SELECT ValorSalario FROM RGL_HISTORICO_SALARIAL WHERE CodPessoa = ? AND DataAlteracao < ? ORDER BY DataAlteracao DESC", lCodPessoa, fDataSql(txeData.FormattedText))
                ' The descending query puts the latest change strictly before the new date first.
                ' With none, the previous salary is 0, and the variation is stored as 0.
                Dim nAnterior As Double = If(rs.EOF, 0, Val(fTextoCampo(rs.Fields(0).Value)))
                rs.Close()
                oHstSal = fNovoHistorico()
                With oHstSal
                    .CR_aCodPessoa = lCodPessoa
                    .CR_aDataAlteracao = txeData.FormattedText
                    .CR_aCodMotivo = Trim(txMotivo.Text)
                    .CR_aCodEmpresaCargo = CR77Lib.P_EmpCargo
                    .CR_aHSCodCargo = Trim(txCargo.Text)
                    .CR_aHSDenominacao = CR77Lib.oModObj.CR_f76GetNomeCargo(CR77Lib.P_EmpCargo, Trim(txCargo.Text))
                    .CR_aHSValorSalario = fNumero(txSalario.Text)
                    ' Example: 2,750.00 over a previous 2,500.00 gives (2750/2500-1)*100 = 10,
                    ' rounded to two decimals. On edit, the previous salary is still the change
                    ' dated before this one.
                    .CR_aHGVariacaoPercentual = If(nAnterior > 0, Math.Round((fNumero(txSalario.Text) / nAnterior - 1) * 100, 2), 0)
                    .CR_aCodEmpresa = CR77LibLogin.HSIS.CodEmpresa
                    .CR_aNroFilial = A_ADM.P_hslNroFilial
                    .CR_aNroMatricula = CRMATR1.CR_oMatricula
                    .CR_aNroRegistro = CR77Lib.oModObj.CR_fGetNroRegistro(lCodPessoa)
                    ' liModoEdicao tells the component to insert (1) or to update (0) the change.
                    .CR_Salva(CRHstSal80.crEnumHSSelectSet.crHSSetHS, liModoEdicao)
                    ' A return of 0 is a success and gets audited, then Cancel is pressed to
                    ' reload the grid. A return of 1 shows message 15, and any other value shows
                    ' message 1.
                    If .CR_oRetorno = 1 Then
                        CR77Lib.oErr.CR_Msg(15, vbCritical, "Salva")
                    ElseIf .CR_oRetorno = 0 Then
                        CR77Lib.oAudit.CR_Registra("Hist. Salarial/" & IIf(liModoEdicao = 1, "Inclui", "Edita") & "/Matr.: " & CRMATR1.CR_oMatricula & " - " & txeData.FormattedText)
                        CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crTBCancela)
                    Else
                        CR77Lib.oErr.CR_Msg(1, vbCritical, "Salva")
                    End If
                End With
            ' Cancel closes the edit frame, falls back to edit mode and reloads the grid only when
            ' a worker is chosen.
            Case "CANCELA"
                sMostraEdicao(frEdicao, grCot, -1, CRMATR1)
                liModoEdicao = 0
                If lCodPessoa > 0 Then sMostraGrid()
            Case "IMPRIME"
                ' The report is limited to the chosen person. With no worker, the filter uses the
                ' code -1.
                sImprimeRegistros(Me, Report1, lsUsrPrivInd, "{RGL_HISTORICO_SALARIAL.CodPessoa} = " & lCodPessoa, "rahsal")
        End Select
' Shared exit for every button. A runtime error is shown first and then resumes here, so the
' cursor is always reset.
Fim:
        MousePointer = VBRUN.MousePointerConstants.vbDefault
        Exit Sub
Trata_Erro:
        CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, vbCritical, "Operação", 0)
        Resume Fim
    End Sub
End Class
