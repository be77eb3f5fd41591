' Shows the history of substitutes for the person in lCodPessoa and looks up gratification dates
' and values for that person. sCarregaHist first calls sLimpaGrid to reset the headers. It then
' walks the oHistFunc cursor and writes one grid row per record. sListaDatas and fBuscaValor build
' SQL against GRATIF_PESSOA, and fBuscaValor also joins GRATIF_VALOR. The constructor pairs each
' _000/_001 control into a control array, which lets code write mskVigInicio(0). The change
' handlers switch the toolbar pattern only while fLoading is False.
Partial Class F77Substitutos
    Inherits VBLibrary.VB6Form

    Private Report1 As New CRRelMgr80.CRGerenciadorRelatorios

    Dim sUsrPrivInd    As String = ""
    Dim sNomePessoa As String = ""
    ''' <summary>
    ''' Cursor over history rows: MontaSetHist opens it, Retorno = 0 means the current row is valid,
    ''' and LeProximo advances it.
    ''' </summary>
    Dim oHistFunc As New o77HistFuncConfianca
    ''' <summary>
    ''' Shared query text reused by fBuscaValor. sListaDatas declares its own local Sql, which
    ''' shadows this field.
    ''' </summary>
    Dim Sql As String = ""

    ''' <summary>
    ''' Second elements of the control arrays built in InitializeComponents; index 1 in each array
    ''' refers to these.
    ''' </summary>
    Public WithEvents txDescGrupo_001 As VBLibrary.VB6TextBox
    Public WithEvents txCodGrupo_001 As VBLibrary.VB6TextBox
    Public WithEvents mskVigTab_001 As VBLibrary.VB6MaskEdBox
    Public WithEvents mskVigInicio_001 As VBLibrary.VB6MaskEdBox
    Public WithEvents mskVigFim_001 As VBLibrary.VB6MaskEdBox

    ''' <summary>
    ''' Loads the history of the titular person in lCodPessoa into gridHist, one row per record,
    ''' starting below the header row.
    ''' </summary>
    Public Sub sCarregaHist()
        Dim lLinha As Short
        lLinha = 1
        Me.oHistFunc.CodPessoaTitular = Me.lCodPessoa
        Me.oHistFunc.MontaSetHist()
        Call sLimpaGrid()
        ' With no records the loop never runs and the grid keeps the six blank rows left by
        ' sLimpaGrid.
        Do While Me.oHistFunc.Retorno = 0
            With Me.gridHist
                ' The grid starts with 7 rows (header 0 plus rows 1 to 6). Records 1 to 6 reuse
                ' those rows; the 7th record grows Rows from 7 to 8 so that row 7 exists.
                If lLinha >= 7 Then .Rows += 1
                .Row = lLinha
                .Col = 0
                ' Columns 0 to 5 are not stored in the history record; they are looked up per row
                ' from the substitute's person code.
                .Text = CR77Lib.oModObj.CR_fGetMatrExterna(Me.oHistFunc.CodPessoaSubstituto)
                .Col = 1
                .Text = CR77Lib.oModObj.CR_fGetNomePessoa(Me.oHistFunc.CodPessoaSubstituto)
                .Col = 2
                .Text = CR77Lib.oModObj.CR_fGetNomeLotacao(CR77Lib.P_EmpLotac, CR77Lib.oModObj.CR_fGetCodLotPessoa(Me.oHistFunc.CodPessoaSubstituto))
                .Col = 3
                .Text = CR77Lib.oModObj.CR_f76GetNomeCargo(CR77Lib.P_EmpCargo, CR77Lib.oModObj.CR_f76GetCodCargo(Me.oHistFunc.CodPessoaSubstituto))
                .Col = 4
                .Text = CR77Lib.oModObj.CR_fGetDtAdm(Me.oHistFunc.CodPessoaSubstituto)
                .Col = 5
                .Text = CR77Lib.oModObj.CR_f76GetDescHorario(CR77Lib.P_EmpHorar, CR77Lib.oModObj.CR_f76GetCodHorario(Me.oHistFunc.CodPessoaSubstituto))
                .Col = 6
                .Text = Me.oHistFunc.DataDesignacao
                .Col = 7
                .Text = Me.oHistFunc.CodAtoDesignacao
                .Col = 8
                .Text = Me.oHistFunc.DataDispensa
                .Col = 9
                .Text = Me.oHistFunc.CodAtoDispensa
                .Col = 10
                .Text = Me.oHistFunc.CodTabelaSub
                .Col = 11
                .Text = Me.oHistFunc.CodGratificacaoSub
                .Col = 12
                .Text = Me.oHistFunc.DataVigenciaSub
                .Col = 13
                ' Only 0 maps to the first label; any other value shows "Função". TipoSubs on the
                ' next line works the same way.
                .Text = If(Me.oHistFunc.TipoAtrib = 0, "Lotação/Centro de Custo", "Função")
                .Col = 14
                .Text = If(Me.oHistFunc.TipoSubs = 0, "Eventual", "Extraquadro")
                .Col = 15
                ' Shows the value with thousands grouping and exactly two decimals.
                .Text = VBLibrary.VB6Methods.Format6(Me.oHistFunc.Valor, "#,##0.00", 0, 0)
                .Col = 16
                ' Columns 16 to 18 have zero width (set in sLimpaGrid), so they keep raw values
                ' out of sight for later reads.
                .Text = Me.oHistFunc.CodPessoaSubstituto
                .Col = 17
                .Text = Me.oHistFunc.DataVigenciaInicioSub
                .Col = 18
                .Text = Me.oHistFunc.DataVigenciaFimSub
            End With
            lLinha = lLinha + 1
            Me.oHistFunc.LeProximo()
        Loop
    End Sub
    ''' <summary>
    ''' Resets gridHist to a header row plus six empty rows and 19 columns. The column order here
    ''' must match the indexes written in sCarregaHist.
    ''' </summary>
    Public Sub sLimpaGrid()
        With Me.gridHist
            .Clear()
            .Rows = 7
            .Cols = 19
            .Row = 0
            .Col = 0
            .set_ColWidth(0, 1200)
            .Text = "Matricula"
            .Col = 1
            .set_ColWidth(1, 2500)
            .Text = "Nome Substituto"
            .Col = 2
            .set_ColWidth(2, 2500)
            .Text = "Lotação"
            .Col = 3
            .set_ColWidth(3, 2500)
            .Text = "Cargo"
            .Col = 4
            .set_ColWidth(4, 1000)
            .Text = "Admissão"
            .Col = 5
            .set_ColWidth(5, 2000)
            .Text = "Horário"
            .Col = 6
            .set_ColWidth(6, 1500)
            .Text = "Data Designação"
            .Col = 7
            .set_ColWidth(7, 2700)
            .Text = "Cod Ato Designação"
            .Col = 8
            .set_ColWidth(8, 1500)
            .Text = "Data Dispensa"
            .Col = 9
            .set_ColWidth(9, 2700)
            .Text = "Cod Ato Dispensa"
            .Col = 10
            .set_ColWidth(10, 1500)
            .Text = "Cod Grupo"
            .Col = 11
            .set_ColWidth(11, 1500)
            .Text = "Cod Gratificação"
            .Col = 12
            .set_ColWidth(12, 1500)
            .Text = "Vigência"
            .Col = 13
            .set_ColWidth(13, 1500)
            .Text = "Tipo Atrib"
            .Col = 14
            .set_ColWidth(14, 1500)
            .Text = "Tipo Substituto"
            .Col = 15
            .set_ColWidth(15, 1300)
            .Text = "Valor"
            .Col = 16
            ' A width of 0 hides the column while still keeping its text.
            .set_ColWidth(16, 0)
            .Text = "codpessoa subst"
            .Col = 17
            .set_ColWidth(17, 0)
            .Text = "DataVigenciaInicioSub"
            .Col = 18
            .set_ColWidth(18, 0)
            .Text = "DataVigenciaFimSub"
        End With
    End Sub

    'Esta procedure preenche o campo de vigência inicial e final quando o grupo,
    'vigência da tabela e gratificação são associados à pessoa (tabela GRATIF_PESSOA)
    Public Sub sListaDatas(ByRef pCodPes As Integer, ByRef pCodTab As String, ByRef pData As String, ByRef pCodGrat As String)
        ' Fills mskVigInicio(0) and mskVigFim(0) from the first matching row. If no row matches,
        ' both fields stay as they were. Text parameters have single quotes doubled; pData is
        ' formatted for the connected database class.
        Dim rRs As ADODB.Recordset
        Dim Sql As String
        Sql = "SELECT gpsDataIniFuncConf, gpsDataFimFuncConf"
        Sql = Sql & " FROM GRATIF_PESSOA"
        Sql = Sql & " WHERE gpsCodPessoa = " & pCodPes
        Sql = Sql & " AND gpsCodTabela = '" & Replace(pCodTab, "'", "''") & "'"
        Sql = Sql & " AND gpsDataVigencia = " & CR77Lib.oLib.CR_fFormatData(pData, CR77LibLogin.HSIS.BDClasse)
        Sql = Sql & " AND gpsCodGratificacao = '" & Replace(pCodGrat, "'", "''") & "'"

        rRs = CR77LibLogin.HSIS.BDConexao.Execute(Sql)

        If Not rRs.EOF Then
            mskVigInicio(0).Text = rRs.Fields("gpsDataIniFuncConf").Value
            ' Prefixing "" turns a Null end date into an empty string, and an empty end date
            ' leaves the field's previous text in place.
            If "" & rRs.Fields("gpsDataFimFuncConf").Value <> "" Then
                mskVigFim(0).Text = "" & rRs.Fields("gpsDataFimFuncConf").Value
            End If
        End If
        ' The recordset is closed on both the found and not-found paths.
        rRs.Close()

    End Sub

    Private Sub txCodAtoDesig_Change() Handles txCodAtoDesig.Change
        ' fLoading keeps fills made by code from changing the toolbar state; only edits made while
        ' not loading do.
        If fLoading = False Then
            Me.CRTBAR1.CR_SetBarra("2221101")
        End If
    End Sub

    Private Sub txCodAtoDisp_Change() Handles txCodAtoDisp.Change
        ' Editing the dismissal act sets a different toolbar pattern than editing the designation
        ' act or the observation.
        If fLoading = False Then
            Me.CRTBAR1.CR_SetBarra("0001101")
        End If
    End Sub

    Private Sub txObservacao_Change() Handles txObservacao.Change
        If fLoading = False Then
            Me.CRTBAR1.CR_SetBarra("2221101")
        End If
    End Sub

    'Essa função retorna o valor da gratificacao para o cod da tabela, cod gratificacao e
    'Data informados.
    Public Function fBuscaValor(ByRef pCodTab As String, ByRef pCodGrat As String, ByRef pData As Object, ByRef pValor As Double, ByRef pIncorp As Short) As Boolean
        ' Joins the person's gratification to its value row on code, validity date and table,
        ' filtered by the P_EmpTabSalar company and lCodPessoa. It returns True and fills pValor
        ' and pIncorp from the first row; otherwise it returns False and leaves both outputs
        ' unchanged.
        Dim rRs As ADODB.Recordset
        Sql = "Select gvlValorGratificacao, gpsIncorporaFuncao "
        Sql = Sql & " from GRATIF_VALOR, GRATIF_PESSOA"
        Sql = Sql & " where gvlCodEmpresa='" & CR77Lib.P_EmpTabSalar & "'"
        Sql = Sql & " AND gpsCodPessoa = " & Me.lCodPessoa
        Sql = Sql & " AND gpsCodGratificacao = gvlCodGratificacao"
        Sql = Sql & " AND gpsDataVigencia = gvlDataVigencia"
        Sql = Sql & " AND gpsCodTabela = gvlCodTabela"
        Sql = Sql & " AND gvlCodTabela = '" & Replace(pCodTab, "'", "''") & "' and gvlDataVigencia = " & CR77Lib.oLib.CR_fFormatData(pData, CR77LibLogin.HSIS.BDClasse)
        Sql = Sql & " AND gvlCodGratificacao = '" & Replace(pCodGrat, "'", "''") & "'"

        rRs = CR77LibLogin.HSIS.BDConexao.Execute(Sql)

        fBuscaValor = False
        If rRs.EOF = False Then
            fBuscaValor = True
            pValor = rRs.Fields("gvlValorGratificacao").Value
            ' Prefixing 0 makes Null give Val("0") = 0, while a stored "1" becomes "01", which
            ' gives 1.
            pIncorp = Val(0 & rRs.Fields("gpsIncorporaFuncao").Value)
        End If
        rRs.Close()
    End Function

    Private Sub txObservacao_GotFocus() Handles txObservacao.GotFocus
        ' Selects the whole observation text on focus, and errors raised while setting the
        ' selection are ignored.
        On Error Resume Next
        Me.txObservacao.SelStart = 0
        Me.txObservacao.SelLength = VBLibrary.VB6Methods.Len6(Me.txObservacao.Text)
    End Sub

    ''' <summary>
    ''' Runs InitializeComponents, which builds the designer controls and then groups them into the
    ''' control arrays.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        Call InitializeComponents()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub InitializeComponents()
        ObjectIsInitializing = True
        InitializeComponent()
        txCodGrupo = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6TextBox)(New VBLibrary.VB6TextBox() {txCodGrupo_000, txCodGrupo_001})
        txDescGrupo = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6TextBox)(New VBLibrary.VB6TextBox() {txDescGrupo_000, txDescGrupo_001})
        txDescFuncao = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6TextBox)(New VBLibrary.VB6TextBox() {txDescFuncao_000, txDescFuncao_001})
        txValor = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6TextBox)(New VBLibrary.VB6TextBox() {txValor_000, txValor_001})
        txCodGratif = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6TextBox)(New VBLibrary.VB6TextBox() {txCodGratif_000, txCodGratif_001})
        mskVigTab = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6MaskEdBox)(New VBLibrary.VB6MaskEdBox() {mskVigTab_000, mskVigTab_001})
        mskVigInicio = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6MaskEdBox)(New VBLibrary.VB6MaskEdBox() {mskVigInicio_000, mskVigInicio_001})
        mskVigFim = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6MaskEdBox)(New VBLibrary.VB6MaskEdBox() {mskVigFim_000, mskVigFim_001})
        lblAdmissao = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)(New VBLibrary.VB6Label() {lblAdmissao_000, lblAdmissao_001})
        lblLotacao = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)(New VBLibrary.VB6Label() {lblLotacao_000, lblLotacao_001})
        lblSituacao = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)(New VBLibrary.VB6Label() {lblSituacao_000, lblSituacao_001})
        lblCargo = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)(New VBLibrary.VB6Label() {lblCargo_000, lblCargo_001})
        lblHorario = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)(New VBLibrary.VB6Label() {lblHorario_000, lblHorario_001})
        opTipoSubstituto = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {opTipoSubstituto_001, opTipoSubstituto_000})
        opTipoAtrib = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {opTipoAtrib_001, opTipoAtrib_000})
        cmdPList = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)(New VBLibrary.VB6CommandButton() {cmdPList_001, cmdPList_002})
        ObjectIsInitializing = False
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' The Finally block makes sure the base Dispose runs even if components.Dispose throws.
        Try
            If Disposing Then
                If Not components Is Nothing Then
                    components.Dispose()
                End If
            End If
        Finally
            MyBase.Dispose(Disposing)
        End Try
    End Sub
End Class
