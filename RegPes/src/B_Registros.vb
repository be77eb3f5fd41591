''' <summary>
''' Values for parameterised SQL (dates, numbers), the grid filling and the steps their forms share
''' (opening, worker selector, picklists, grid clicks, edit frame, printing), for the record and history screens
''' (f76HorarioGrupo, f76HorarioCadastro, f76HistoricoAfastamentosNv, f76CadDependentes, ...).
''' </summary>
Module B_Registros

    ''' <summary>A date typed dd/mm/yyyy (or a Date) for a parameter; blank or not a date: NULL.</summary>
    Public Function fDataSql(ByVal pData As Object) As Object
        If pData Is Nothing OrElse IsDBNull(pData) Then Return DBNull.Value
        If TypeOf pData Is Date Then Return pData
        Dim dData As Date
        If Date.TryParseExact(Trim(CStr(pData)), "dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, dData) Then Return dData
        Return DBNull.Value
    End Function

    ''' <summary>A number typed with a decimal comma (1.234,5) or point (1234.5); not a number: 0.</summary>
    Public Function fNumero(ByVal pTexto As String) As Double
        pTexto = Trim(pTexto)
        If InStr(pTexto, ",") > 0 Then pTexto = Replace(Replace(pTexto, ".", ""), ",", ".")
        Return Val(pTexto)
    End Function

    ''' <summary>A field's value as the grid shows it: dates dd/mm/yyyy, NULL blank.</summary>
    Public Function fTextoCampo(ByVal pValor As Object) As String
        If pValor Is Nothing OrElse IsDBNull(pValor) Then Return ""
        If TypeOf pValor Is Date Then Return CDate(pValor).ToString("dd/MM/yyyy")
        Return Trim(CStr(pValor))
    End Function

    ''' <summary>Sets a grid's column titles and widths (twips); the rows are cleared.</summary>
    Public Sub sPreparaGrid(ByVal pGrid As VBLibrary.VB6MSFlexGrid, ByVal pTitulos() As String, ByVal pLarguras() As Integer)
        Dim i As Integer
        pGrid.Rows = 1
        pGrid.Cols = pTitulos.Length
        pGrid.FixedCols = 0
        For i = 0 To pTitulos.Length - 1
            pGrid.TextMatrix(0, i) = pTitulos(i)
            pGrid.ColWidth(i) = pLarguras(i)
        Next
        pGrid.Rows = 2
    End Sub

    ''' <summary>
    ''' Fills a grid prepared by sPreparaGrid with the rows of pRs, field i in column i, and closes
    ''' pRs; a blank row stays after the data, for the screens that read a blank row as "none".
    ''' Returns the number of rows.
    ''' </summary>
    Public Function fMostraRegistros(ByVal pGrid As VBLibrary.VB6MSFlexGrid, ByVal pRs As ADODB.Recordset) As Integer
        Dim iLin, i As Integer
        pGrid.Rows = 1
        pGrid.Rows = 2
        iLin = 1
        Do While Not pRs.EOF
            pGrid.Rows = iLin + 2
            For i = 0 To pGrid.Cols - 1
                pGrid.TextMatrix(iLin, i) = fTextoCampo(pRs.Fields(i).Value)
            Next
            iLin = iLin + 1
            pRs.MoveNext()
        Loop
        pRs.Close()
        Return iLin - 1
    End Function

    ''' <summary>What a record or history screen's Load sets first: icon, place, toolbar title and its report's preview title.</summary>
    Public Sub sAbreTela(ByVal pForm As VBLibrary.VB6Form, ByVal pBarra As CRToolBar80.CRTBAR, Optional ByVal pReport As CRRelMgr80.CRGerenciadorRelatorios = Nothing)
        pForm.Icon = CR77LibView.FMDI.Icon
        pForm.Top = 45
        pForm.Left = 45
        pBarra.CR_MostraTitulo(CR77LibLogin.HSIS.MostraTituloTBar)
        If pReport IsNot Nothing Then Call CR77LibRelats.CR_s77SetRPreviewDim(pReport, pForm.Caption)
    End Sub

    ''' <summary>Starts a history screen's worker selector on the active staff (or pCadastro); False when it can't.</summary>
    Public Function fIniciaMATRIC(ByVal pMatr As CRSelMat80.CRMATR, Optional ByVal pCadastro As CRSelMat80.crEnumTipoCadastro = crTFAtivos) As Boolean
        With MATRIC
            .Cadastro = pCadastro
            .Pessoa = crTPColaborador
            .Situacao = crSitNaoDefinido
            .Candidato = 0
            .PermiteSelecao = True
        End With
        Return CR_fStartMATRIC(pMatr)
    End Function

    ''' <summary>The worker selector chose no one on a history screen: the grid is emptied, the toolbar set to pSetBarra and the selector started again.</summary>
    Public Sub sReiniciaMATRIC(ByVal pMatr As CRSelMat80.CRMATR, ByVal pGrid As VBLibrary.VB6MSFlexGrid, ByVal pBarra As CRToolBar80.CRTBAR, ByVal pSetBarra As String)
        pGrid.Rows = 1
        pGrid.Rows = 2
        pBarra.CR_SetBarra(pSetBarra)
        MATRIC.Candidato = 0
        CR_fStartMATRIC(pMatr)
    End Sub

    ''' <summary>
    ''' Opens a screen's picklist pPL for its field pIndice: the rows of table pSql by code pCampo1 and
    ''' name pCampo2 or, without them, the characteristic group pSql.
    ''' </summary>
    Public Sub sAtivaPicklist(ByVal pPL As CRPLst80.PL, ByVal pIndice As Short, ByVal pTitulo As String, ByVal pSql As String, Optional ByVal pCampo1 As String = "", Optional ByVal pCampo2 As String = "")
        pPL.Indice = pIndice
        pPL.Titulo = pTitulo
        pPL.Sql = pSql
        If pCampo1 = "" Then
            pPL.Tipo = CRPLst80.crEnumTipoPickList.crPkListPadrao
        Else
            pPL.Tipo = CRPLst80.crEnumTipoPickList.crTipoTabela
            pPL.Campo1 = pCampo1
            pPL.Campo2 = pCampo2
            pPL.SqlOrdCod = "ORDER BY " & pCampo1
            pPL.SqlOrdAlfa = "ORDER BY " & pCampo2
        End If
        pPL.Ativa()
    End Sub

    ''' <summary>A picklist's choice into the screen's code box and the name beside it.</summary>
    Public Sub sRecebePicklist(ByVal pPL As CRPLst80.PL, ByVal pCodigo As VBLibrary.VB6TextBox, ByVal pNome As VBLibrary.VB6Label)
        pCodigo.Text = pPL.Retorno1
        pNome.Caption = pPL.Retorno2
    End Sub

    ''' <summary>A click on a record screen's grid: on the blank row the toolbar cancels and it gives True.</summary>
    Public Function fLinhaVazia(ByVal pGrid As VBLibrary.VB6MSFlexGrid, ByVal pBarra As CRToolBar80.CRTBAR) As Boolean
        If Trim(pGrid.TextMatrix(pGrid.Row, 0)) <> "" Then Return False
        pBarra.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crTBCancela)
        Return True
    End Function

    ''' <summary>A double click on a record screen's grid, after its click: a row with data is edited.</summary>
    Public Sub sEditaLinha(ByVal pGrid As VBLibrary.VB6MSFlexGrid, ByVal pBarra As CRToolBar80.CRTBAR)
        If Trim(pGrid.TextMatrix(pGrid.Row, 0)) <> "" Then pBarra.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crTBEdita)
    End Sub

    ''' <summary>
    ''' Opens a record screen's edit frame for pModo (1 Inclusão, 0 Edição) or, with pModo -1, closes it;
    ''' the grid and the worker selector (pMatr, on the history screens) wait while it is open.
    ''' </summary>
    Public Sub sMostraEdicao(ByVal pFrame As VBLibrary.VB6Frame, ByVal pGrid As VBLibrary.VB6MSFlexGrid, ByVal pModo As Short, Optional ByVal pMatr As CRSelMat80.CRMATR = Nothing)
        If pModo >= 0 Then pFrame.Text = IIf(pModo = CR77Lib.CR_MODO_INCLUSAO, "Inclusão", "Edição")
        pFrame.Visible = (pModo >= 0)
        pGrid.Enabled = (pModo < 0)
        If pMatr IsNot Nothing Then pMatr.CR_iBloqueado = (pModo >= 0)
    End Sub

    ''' <summary>A record or history screen's IMPRIME: with the print privilege pPriv, pRelatorio for the records of pSelecao (the caller resets the pointer).</summary>
    Public Sub sImprimeRegistros(ByVal pForm As VBLibrary.VB6Form, ByVal pReport As CRRelMgr80.CRGerenciadorRelatorios, ByVal pPriv As String, ByVal pSelecao As String, ByVal pRelatorio As String)
        If Not CR77Lib.CR_f76ChecaUsrPriv(pPriv, CRSegMgr80.crEnumPrivilegios.Impressao, 0) Then Exit Sub
        pForm.MousePointer = VBRUN.MousePointerConstants.vbHourglass
        pReport.SetFormula("NomEmpr = '" & Replace(CR77LibLogin.HSIS.NomeEmpresa, "'", "''") & "'", 1)
        CR77LibRelats.CR_fImprime(pReport, pSelecao, CR77Lib.CR_f76MontaNomeExterno(pRelatorio, False, 0))
    End Sub

    ''' <summary>True, after pMensagem, when the COUNT(*) of pSql (values pValores) finds records: the one being saved is already there or overlaps.</summary>
    Public Function fJaExiste(ByVal pMensagem As String, ByVal pSql As String, ByVal ParamArray pValores() As Object) As Boolean
        Dim rs As ADODB.Recordset = CR77Lib.CR_fConsulta(pSql, pValores)
        If rs.Fields(0).Value > 0 Then VB6Methods.MsgBox6(pMensagem, MsgBoxStyle.Critical, "Crítica")
        Return rs.Fields(0).Value > 0
    End Function

End Module
