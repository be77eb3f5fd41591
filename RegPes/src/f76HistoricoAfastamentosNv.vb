Imports VBLibrary

''' <summary>
''' Reg. Legais > Afastamentos: the leaves of the worker chosen in the selector (HIST_AFASTAMENTO),
''' listed, added, edited and deleted in the way of fHstMov with its fEdHstMov, the edit part in the
''' form's own frame. A leave takes its type (TIPO_AFASTAMENTO, whose FGTS and RAIS exit and return
''' codes it copies), start, return and reason; it may not overlap another leave of the worker.
''' </summary>
Partial Friend Class f76HistoricoAfastamentosNv
    Inherits VB6Form

    Private Report1 As New CRRelMgr80.CRGerenciadorRelatorios
    Private lsUsrPrivInd As String = ""
    ''' <summary>1 while a new leave is being added, 0 while the chosen one (start P_hafData, type P_hafCodStr1) is edited.</summary>
    Private liModoEdicao As Short

    ''' <summary>
    ''' Runs once when the form opens. It reads the leave privilege string and points the picklist
    ''' at the login session's database. If the worker selector cannot start, the form is unloaded.
    ''' </summary>
    Private Sub Form_Load() Handles MyBase.Load
        CR77Lib.setaHelpContextID(Me)
        sAbreTela(Me, CRTBAR1, Report1)
        ' This string is checked for the edit right before INCLUI/EDITA and for the delete right
        ' before EXCLUI. It is also passed on to printing.
        lsUsrPrivInd = A_ADM.A_Priv.RLAfast
        ' The toolbar takes one state string per stage: "2222202" with no worker chosen, "1222201"
        ' once the list is shown, "1112101" after a row is picked and "2221101" while editing.
        CRTBAR1.CR_SetBarra("2222202")
        PL1.DBClasse = CR77LibLogin.HSIS.BDClasse
        PL1.DBConexao = CR77LibLogin.HSIS.BDConexao
        sPreparaGrid(grCot, {"Tipo", "Denominação", "Início", "Retorno", "Motivo", "Observação"}, {600, 3000, 1100, 1100, 800, 3600})
        ' -1 means no worker is chosen. INCLUI/EDITA stop while it is 0 or less, and CANCELA only
        ' re-queries the list when it is above 0.
        A_ADM.P_hafCodPessoa = -1
        If fIniciaMATRIC(CRMATR1) = False Then VB6Methods.Unload6(Me)
    End Sub

    Private Sub CRMATR1_Erro(ByVal CodErro As Integer, ByVal Descricao As String, ByVal Onde As String, ByVal Tipo As Short) Handles CRMATR1.Erro
        Call CR77Lib.oErr.CR_ExibeErros(CodErro, Descricao, vbCritical, Onde, Tipo)
    End Sub

    ''' <summary>
    ''' On success, the worker chosen in the selector is copied into the shared A_ADM fields, which
    ''' SALVA's INSERT and the audit text read later. On failure, the worker is cleared and the
    ''' selector, grid and toolbar are reset.
    ''' </summary>
    Private Sub CRMATR1_Resposta(ByVal Status As Boolean) Handles CRMATR1.Resposta
        If Status Then
            A_ADM.P_hafCodPessoa = CRMATR1.CR_oCodPessoa
            A_ADM.P_hafFilial = CRMATR1.CR_oNroFilial
            A_ADM.P_hafMatricula = CRMATR1.CR_oMatricula
            A_ADM.P_hafCodAgrupMatr = CRMATR1.CR_oCodAgrupMatr
            sMostraGrid()
        Else
            A_ADM.P_hafCodPessoa = -1
            sReiniciaMATRIC(CRMATR1, grCot, CRTBAR1, "2222202")
        End If
    End Sub

    Private Sub sMostraGrid()
        ' Grid column order follows the SELECT, newest start first. Column 0 (type) and column 2
        ' (start) are what grCot_Click reads back as the row's key.
        fMostraRegistros(grCot, CR77Lib.CR_fConsulta("SELECT H.hafTipoAfastamento, T.tafDenominacao, H.hafDataInicioAfast, H.hafDataRetorno, H.hafMotivoAfastamento, H.hafObservacao" &
                                            " FROM HIST_AFASTAMENTO H LEFT JOIN TIPO_AFASTAMENTO T ON T.tafTipoAfastamento = H.hafTipoAfastamento" &
                                            " WHERE H.hafCodPessoa = ? ORDER BY H.hafDataInicioAfast DESC", A_ADM.P_hafCodPessoa))
        CRTBAR1.CR_SetBarra("1222201")
    End Sub

    Private Sub grCot_Click() Handles grCot.Click
        If fLinhaVazia(grCot, CRTBAR1) Then Exit Sub
        ' The chosen row is identified by person, type and start date. The start is kept as grid
        ' text and converted with fDataSql wherever it is used in SQL.
        A_ADM.P_hafCodStr1 = grCot.TextMatrix(grCot.Row, 0)
        A_ADM.P_hafData = grCot.TextMatrix(grCot.Row, 2)
        CRTBAR1.CR_SetBarra("1112101")
    End Sub

    Private Sub grCot_DblClick() Handles grCot.DblClick
        ' Selecting the row first sets the key before sEditaLinha acts on it.
        grCot_Click()
        sEditaLinha(grCot, CRTBAR1)
    End Sub

    Private Sub cmdPLst_Click(ByRef Index As Short)
        If Index = 0 Then
            ' Index 0 picks the leave type from TIPO_AFASTAMENTO by code and description. Any
            ' other index picks the reason from the MOTAFAES list.
            sAtivaPicklist(PL1, Index, "Tipos de Afastamento", "TIPO_AFASTAMENTO", "tafTipoAfastamento", "tafDenominacao")
        Else
            sAtivaPicklist(PL1, Index, "Motivos de Afastamento eSocial", "MOTAFAES")
        End If
    End Sub

    Private Sub PL1_Change(ByVal Indice As Short, ByVal Status As Boolean) Handles PL1.Change
        ' A cancelled picklist (Status False) leaves the fields as they were. Indice 0 fills the
        ' type fields, and any other value fills the reason fields.
        If Not Status Then Exit Sub
        If Indice = 0 Then sRecebePicklist(PL1, txTipoAfast, lblTipoAfast) Else sRecebePicklist(PL1, txMotivo, lblMotivo)
    End Sub

    Private Sub PL1_TrapError(ByVal Tipo As Short, ByVal CodErro As Integer, ByVal Descricao As String, ByVal OndeOcorreu As String) Handles PL1.TrapError
        Call CR77Lib.oErr.CR_TrataErros(CodErro, Descricao, vbCritical, "Picklist")
    End Sub

    Private Sub CRTBAR1_Clicado(ByVal Button As VB6Button) Handles CRTBAR1.Clicado
        Dim rs As ADODB.Recordset
        ' These are Object because fDataSql can return DBNull for an empty or invalid date, as the
        ' IsDBNull checks below rely on.
        Dim dInicio, dRetorno As Object
        ' Any runtime error shows its message and resumes at Fim, which restores the mouse
        ' pointer.
        On Error GoTo Trata_Erro
        Select Case Button.Key
            Case "SAI"
                VB6Methods.Unload6(Me)
                Exit Sub
            Case "INCLUI", "EDITA"
                If A_ADM.P_hafCodPessoa <= 0 Then Exit Sub
                If Not CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.Edicao, 0) Then Exit Sub
                liModoEdicao = IIf(Button.Key = "INCLUI", 1, 0)
                ' Clearing the fields first means an include starts blank, and an edit whose row
                ' is no longer found opens empty rather than with stale values.
                txTipoAfast.Text = "" : lblTipoAfast.Caption = "" : txMotivo.Text = "" : lblMotivo.Caption = ""
                txeDataInicio.Text = "" : txeDataRetorno.Text = "" : txObservacao.Text = ""
                If liModoEdicao = 0 Then
                    rs = CR77Lib.CR_fConsulta("SELECT H.hafTipoAfastamento, H.hafDataInicioAfast, H.hafDataRetorno, H.hafMotivoAfastamento, H.hafObservacao, T.tafDenominacao" &
                                     " FROM HIST_AFASTAMENTO H LEFT JOIN TIPO_AFASTAMENTO T ON T.tafTipoAfastamento = H.hafTipoAfastamento" &
                                     " WHERE H.hafCodPessoa = ? AND H.hafDataInicioAfast = ? AND H.hafTipoAfastamento = ?", A_ADM.P_hafCodPessoa, fDataSql(A_ADM.P_hafData), A_ADM.P_hafCodStr1)
                    If Not rs.EOF Then
                        txTipoAfast.Text = fTextoCampo(rs.Fields(0).Value)
                        ' Slashes are removed so the masked date box gets digits only:
                        ' "dd/mm/yyyy" becomes "ddmmyyyy".
                        txeDataInicio.Text = Replace(fTextoCampo(rs.Fields(1).Value), "/", "")
                        txeDataRetorno.Text = Replace(fTextoCampo(rs.Fields(2).Value), "/", "")
                        txMotivo.Text = fTextoCampo(rs.Fields(3).Value)
                        txObservacao.Text = fTextoCampo(rs.Fields(4).Value)
                        lblTipoAfast.Caption = fTextoCampo(rs.Fields(5).Value)
                        ' The query joins only the type table, so the reason's description is
                        ' looked up separately.
                        lblMotivo.Caption = CR77Lib.oModObj.CR_fGetDescrCarac("MOTAFAES", txMotivo.Text)
                    End If
                    rs.Close()
                End If
                sMostraEdicao(frEdicao, grCot, liModoEdicao, CRMATR1)
                CRTBAR1.CR_SetBarra("2221101")
            Case "EXCLUI"
                If Not CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.Exclusao, 0) Then Exit Sub
                ' The confirmation defaults to No. After the DELETE, clicking Cancel reuses the
                ' CANCELA path to hide the edit frame and refresh the list.
                If CR77Lib.oErr.CR_ExibeErros(12, "", vbQuestion + vbYesNo + vbDefaultButton2, "Confirmação", 1) = vbNo Then Exit Sub
                CR77Lib.CR_fConsulta("DELETE FROM HIST_AFASTAMENTO WHERE hafCodPessoa = ? AND hafDataInicioAfast = ? AND hafTipoAfastamento = ?", A_ADM.P_hafCodPessoa, fDataSql(A_ADM.P_hafData), A_ADM.P_hafCodStr1)
                CR77Lib.oAudit.CR_Registra("Hist. Afastamentos/Exclui/Matr.: " & A_ADM.P_hafMatricula & " - " & A_ADM.P_hafData)
                CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crTBCancela)
            Case "SALVA"
                ' The type must exist in TIPO_AFASTAMENTO. This recordset stays open until after
                ' the INSERT, because its four FGTS and RAIS codes are copied, in this order, into
                ' the four code columns.
                rs = CR77Lib.CR_fConsulta("SELECT tafCodFGTS, tafRetCodFGTS, tafCodRAIS, tafRetCodRAIS FROM TIPO_AFASTAMENTO WHERE tafTipoAfastamento = ?", Trim(txTipoAfast.Text))
                If rs.EOF Then
                    CR77Lib.oErr.CR_Msg(24, vbCritical, "Crítica")
                    txTipoAfast.SetFocus()
                    Exit Sub
                End If
                dInicio = fDataSql(txeDataInicio.FormattedText)
                dRetorno = fDataSql(txeDataRetorno.FormattedText)
                ' The start is required. The return may be left empty, but if anything is typed it
                ' must be a valid date.
                If IsDBNull(dInicio) Or (CRLib80.CRBiblioteca.GetTextBoxValue(txeDataRetorno) <> "" And IsDBNull(dRetorno)) Then
                    CR77Lib.oErr.CR_Msg(22, vbCritical, "Crítica")
                    Exit Sub
                End If
                ' A return before the start is rejected; a return on the start day is allowed.
                If Not IsDBNull(dRetorno) AndAlso CDate(dRetorno) < CDate(dInicio) Then
                    CR77Lib.oErr.CR_Msg(238, vbCritical, "Crítica")
                    Exit Sub
                End If
                ' No other leave of the worker (an open one runs on) may share a day with this one.
                If fJaExiste("Período sobreposto a outro afastamento do colaborador!", "SELECT COUNT(*) FROM HIST_AFASTAMENTO WHERE hafCodPessoa = ?" &
                    " AND NOT (hafDataInicioAfast = ? AND hafTipoAfastamento = ? AND ? = 0)" &
                    " AND hafDataInicioAfast <= COALESCE(?, '9999-12-31') AND (hafDataRetorno IS NULL OR hafDataRetorno >= ?)",
                    A_ADM.P_hafCodPessoa, fDataSql(A_ADM.P_hafData), A_ADM.P_hafCodStr1, liModoEdicao, dRetorno, dInicio) Then Exit Sub
                ' An edit deletes the row under its old key and then inserts anew, so a changed
                ' type or start replaces the old key.
                If liModoEdicao = 0 Then
                    CR77Lib.CR_fConsulta("DELETE FROM HIST_AFASTAMENTO WHERE hafCodPessoa = ? AND hafDataInicioAfast = ? AND hafTipoAfastamento = ?", A_ADM.P_hafCodPessoa, fDataSql(A_ADM.P_hafData), A_ADM.P_hafCodStr1)
                End If
                ' Besides the form fields, the row stores the session company, the selector's
                ' branch and registration, and the number from CR_fGetNroRegistro.
                CR77Lib.CR_fConsulta("INSERT INTO HIST_AFASTAMENTO (hafCodPessoa, hafTipoAfastamento, hafDataInicioAfast, hafDataRetorno, hafMotivoAfastamento, hafObservacao," &
                            " hafCodAfastREMAG, hafCodAfastRetREMAG, hafCodAfastRAIS, hafCodAfastRetRAIS, hafCodEmpresa, hafNroFilial, hafNroMatrExterno, hafNroRegistro)" &
                            " VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)",
                            A_ADM.P_hafCodPessoa, Trim(txTipoAfast.Text), dInicio, dRetorno, Trim(txMotivo.Text), txObservacao.Text,
                            rs.Fields(0).Value, rs.Fields(1).Value, rs.Fields(2).Value, rs.Fields(3).Value,
                            CR77LibLogin.HSIS.CodEmpresa, A_ADM.P_hafFilial, A_ADM.P_hafMatricula, CR77Lib.oModObj.CR_fGetNroRegistro(A_ADM.P_hafCodPessoa))
                rs.Close()
                ' The audit line records whether this was an include or an edit, plus the start
                ' date as typed.
                CR77Lib.oAudit.CR_Registra("Hist. Afastamentos/" & IIf(liModoEdicao = 1, "Inclui", "Edita") & "/Matr.: " & A_ADM.P_hafMatricula & " - " & txeDataInicio.FormattedText)
                CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crTBCancela)
            Case "CANCELA"
                ' Mode -1 hides the edit frame and gives the grid back. The list is re-read only
                ' while a worker is chosen.
                sMostraEdicao(frEdicao, grCot, -1, CRMATR1)
                liModoEdicao = 0
                If A_ADM.P_hafCodPessoa > 0 Then sMostraGrid()
            Case "IMPRIME"
                ' The "rahsaf" report is limited to the chosen worker's rows.
                sImprimeRegistros(Me, Report1, lsUsrPrivInd, "{HIST_AFASTAMENTO.hafCodPessoa} = " & A_ADM.P_hafCodPessoa, "rahsaf")
        End Select
Fim:
        MousePointer = VBRUN.MousePointerConstants.vbDefault
        Exit Sub
Trata_Erro:
        CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, vbCritical, "Operação", 0)
        Resume Fim
    End Sub
End Class
