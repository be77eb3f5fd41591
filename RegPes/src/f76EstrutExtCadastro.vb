' Lists user-defined field structures in a grid and runs the toolbar actions on them: include,
' edit, delete, cancel, print and exit. Rows are read from oEstEC through MontaSet and LeProximo,
' and Retorno 0 means a current row is available. Selecting a row stores its number in the shared
' A_ADM.P_ecuNroSeql, which is then read by the delete branch and by the modal edit and link
' forms. Form_Load must give oEstEC its connection before the first sMostraGrid call, and grid
' clicks change which toolbar buttons are offered.
Imports VBLibrary

Friend Class f76EstrutExtCadastro
    Inherits VBLibrary.VB6Form

    ''' <summary>
    ''' Data object used both to read the listed rows and, with UsuNroSeql set first, to delete one;
    ''' Retorno reports the outcome of each call.
    ''' </summary>
    Private oEstEC As New o76EstrutExtCadastro
    ''' <summary>
    ''' Privilege indicator loaded in Form_Load; it is passed to every privilege check and handed to
    ''' the link form through A_ADM.
    ''' </summary>
    Private lsUsrPrivInd As String = ""

    ''' <summary>
    ''' Replaced with a fresh instance in Form_Load before the preview size is set on it.
    ''' </summary>
    Dim Report1 As New CRRelMgr80.CRGerenciadorRelatorios

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponents()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub InitializeComponents()
        Me.ObjectIsInitializing = True
        InitializeComponent()
        Me.ObjectIsInitializing = False
    End Sub

    ' ---------------------------------------------------------------------------------
    ' -- Monta o Cabecalho do Grid da Grade
    ' ---------------------------------------------------------------------------------

    Private Sub sMontaCabec()
        ' Monta Cabecalho
        grCot.Row = 0
        ' Row 0 holds the headers; sMostraGrid calls this right after grCot.Clear, which wipes
        ' them.
        grCot.Col = 0
        grCot.Text = "#"
        grCot.Col = 1
        grCot.Text = "Nome campo"
        grCot.Col = 2
        grCot.Text = "Tipo"
        grCot.Col = 3
        grCot.Text = "Tamanho"
        grCot.Col = 4
        grCot.Text = "Decimais"
    End Sub


    ''' <summary>
    ''' The button is disabled whether or not column 0 of the current row is blank; only a later
    ''' grid click enables it again.
    ''' </summary>
    Private Sub cmdVincTpPess_Click() Handles cmdVincTpPess.Click
        cmdVincTpPess.Enabled = False
        grCot.Col = 0
        If Trim(grCot.Text) <> "" Then
            A_ADM.P_ecuNroSeql = grCot.Text
            grCot.Col = 1
            A_ADM.P_ecuNomeParam = grCot.Text
            MousePointer = VBRUN.MousePointerConstants.vbHourglass
            A_ADM.P_ecuUsrPriv = lsUsrPrivInd
            ' Shown modally, so the refresh and cursor reset below run only after the link form
            ' closes.
            f76EstrutExtCadVinculo.Show(1, Nothing)
            VB6Methods.DoEvents6()
            Me.Refresh()
            MousePointer = VBRUN.MousePointerConstants.vbDefault
        End If
    End Sub

    ''' <summary>
    ''' Any runtime error jumps to Erro_TBar, which reports it and resumes at Fim_TBar so the cursor
    ''' is restored. Branches that exit early skip that reset.
    ''' </summary>
    Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado
        On Error GoTo Erro_TBar

        Dim CR_sSQL As String = ""
        Dim lNomeRPT As String = ""
        Dim i As Short

        Select Case Button.Key

            Case Is = "SAI"
                VB6Methods.Unload6(Me)
                Exit Sub

            Case Is = "INCLUI"
                If Not CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crIncluir, 0) Then Exit Sub
                ' Mode passed to the modal edit form through A_ADM: 1 here and 0 in EDITA. After
                ' an OK return, the toolbar's query button is clicked in code.
                A_ADM.P_ModoOperacao = 1
                f76EstrutExtCadEdita.Show(1, Nothing)
                If A_ADM.RH_RetornoOK Then CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crtbrConsultar)

            Case Is = "EDITA"
                If Not CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.Edicao, 0) Then Exit Sub
                A_ADM.P_ModoOperacao = 0
                cmdVincTpPess.Enabled = False
                f76EstrutExtCadEdita.Show(1, Nothing)
                If A_ADM.RH_RetornoOK Then CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crtbrConsultar)

            Case Is = "EXCLUI"
                ' testa privilegio
                If Not CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crExcluir, 0) Then Exit Sub
                ' Builds the dependency query with the selected number appended directly. When
                ' CR_fNaoPodeExcluir returns True for it, the delete is abandoned.
                CR_sSQL = "SELECT cmpusuNroSeql FROM CAMPO_USUARIO_TIPOPESSOA WHERE"
                CR_sSQL = CR_sSQL & " cmpUsuNroSeql=" & A_ADM.P_ecuNroSeql
                If oModObj.CR_fNaoPodeExcluir(CR_sSQL, "Campo de Usuário: Tipo Pessoa") Then
                    Exit Sub
                End If
                ' 6 is the VB "Yes" answer, so nothing is deleted unless the user confirms.
                If oErr.CR_Msg(12, 292, "Exclusão") = 6 Then
                    MousePointer = VBRUN.MousePointerConstants.vbHourglass
                    With oEstEC
                        .UsuNroSeql = A_ADM.P_ecuNroSeql
                        .Exclui()
                        ' The audit entry and the grid reload happen only when Exclui reports
                        ' success; otherwise the grid keeps the old row.
                        If .Retorno = 0 Then
                            oAudit.CR_Registra("Estrutura Campos de Usuário/Exclui/Nro:" & A_ADM.P_ecuNroSeql)
                            sMostraGrid()
                        End If
                    End With
                End If

            ' Rebuilds the grid, which also resets the toolbar state.
            Case Is = "CANCELA"
                cmdVincTpPess.Enabled = False
                sMostraGrid()

            Case Is = "IMPRIME"
                ' testa privilegio
                If Not CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crImprimir, 0) Then Exit Sub
                MousePointer = VBRUN.MousePointerConstants.vbHourglass

                ' Clearing SubreportToChange makes the logon below apply to the main report.
                Report1.SubreportToChange = ""
                Report1.LogOnServer(CR_oRegConexao.FonteDados, CR_oRegConexao.UserID, CR_oRegConexao.UserPWD)
                ' Single quotes in the company name are doubled so the formula literal stays
                ' valid: A'B becomes 'A''B'.
                Report1.SetFormula(("NomEmpr= '" & Replace(CR77LibLogin.HSIS.NomeEmpresa, "'", "''") & "'"), 1)
                Report1.ReportFileName = CR_f76MontaNomeExterno("rpEscu", False, 0)
                ' Each subreport needs its own logon; with zero subreports the loop body never
                ' runs.
                For i = 0 To Report1.GetNSubreports - 1
                    lNomeRPT = Report1.GetNthSubreportName(i)
                    Report1.SubreportToChange = lNomeRPT
                    Report1.LogOnServer(CR_oRegConexao.FonteDados, CR_oRegConexao.UserID, CR_oRegConexao.UserPWD)
                Next
                ' A False result from Action(1) means the report failed, and its own code and
                ' message are shown.
                If Report1.Action(1) = False Then
                    oErr.CR_ExibeErros(Report1.CodErro, Report1.MsgErro, 16, "Impressão", 0)
                End If

        End Select

' Common exit reached normally and after Resume, resetting the cursor.
Fim_TBar:
        MousePointer = VBRUN.MousePointerConstants.vbDefault
        Exit Sub

Erro_TBar:
        oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Operação", 0)
        Resume Fim_TBar

    End Sub

    Private Sub Form_Load() Handles MyBase.Load

        setaHelpContextID(Me)

        Me.Icon = CR77LibView.FMDI.Icon
        Me.Left = 45
        Me.Top = 45

        ' Must be set before any toolbar action, since every privilege check reads it.
        lsUsrPrivInd = A_ADM.A_Priv.ExtensaoCad

        CRTBAR1.CR_MostraTitulo(CR77LibLogin.HSIS.MostraTituloTBar)

        ' Configura botoes da barra
        CRTBAR1.CR_SetBarra("2220202")

        ' Define conexao
        With oEstEC
            ' The connection has to be set before sMostraGrid runs below, because MontaSet reads
            ' through it.
            CR77LibLogin.SetaConexao(.BD)
            .TipoBanco = CR77LibLogin.HSIS.BDClasse
        End With

        ' Define numero de colunas, linhas de grid
        grCot.Cols = 5
        ' Visible rows come from the height divided by 230, for example 2300 gives 10 rows with
        ' row 0 as the header.
        grCot.Rows = grCot.Height / 230

        grCot.FixedAlignment(0) = MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
        grCot.FixedAlignment(1) = MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
        grCot.FixedAlignment(2) = MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
        grCot.FixedAlignment(3) = MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
        grCot.FixedAlignment(4) = MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom

        ' Column 1, the field name, is roughly four times wider than the others.
        grCot.ColWidth(0) = 1000
        grCot.ColWidth(1) = 4050
        grCot.ColWidth(2) = 1000
        grCot.ColWidth(3) = 1000
        grCot.ColWidth(4) = 1000

        sMostraGrid()

        'instancia o CR 
        Report1 = New CRRelMgr80.CRGerenciadorRelatorios
        'passa para o relatorio o tamanho de previsualizacao dos report
        CR_s77SetRPreviewDim(Report1, Me.Caption)

    End Sub

    ''' <summary>
    ''' Errors are ignored here, and the cursor only ends back at default.
    ''' </summary>
    Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload

        On Error Resume Next

        MousePointer = VBRUN.MousePointerConstants.vbHourglass
        MousePointer = VBRUN.MousePointerConstants.vbDefault

    End Sub

    ''' <summary>
    ''' A blank first cell clicks the query button in code instead of selecting the row. Otherwise
    ''' the number is stored, the selection is extended to column 4, the toolbar is switched and the
    ''' link button is enabled.
    ''' </summary>
    Private Sub grCot_Click() Handles grCot.Click

        With grCot

            .Col = 0
            If Trim(.Text) = "" Then
                CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crtbrConsultar)
                Exit Sub
            End If
            A_ADM.P_ecuNroSeql = .Text
            .ColSel = 4

            CRTBAR1.CR_SetBarra("2110101")

            cmdVincTpPess.Enabled = True
        End With
    End Sub

    ''' <summary>
    ''' Same selection as a single click, but it then clicks Editar, which runs the EDITA branch for
    ''' the stored number.
    ''' </summary>
    Private Sub grCot_DblClick() Handles grCot.DblClick

        On Error Resume Next

        With grCot
            .Col = 0
            If Trim(.Text) = "" Then
                CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crtbrConsultar)
                Exit Sub
            End If
            A_ADM.P_ecuNroSeql = .Text
            .ColSel = 4
            CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crtbrEditar)
        End With

    End Sub

    ''' <summary>
    ''' Clears the grid and rewrites the headers, then fills rows from 1 onward while oEstEC keeps
    ''' returning Retorno 0.
    ''' </summary>
    Private Sub sMostraGrid()

        grCot.Clear()
        sMontaCabec()

        On Error GoTo Erro_MontaSet

        Dim i As Short

        MousePointer = VBRUN.MousePointerConstants.vbHourglass

        With oEstEC
            .MontaSet()
            ' A nonzero Retorno on the first read, such as an empty set, leaves only the header
            ' and sets a different toolbar state.
            If .Retorno <> 0 Then
                MousePointer = VBRUN.MousePointerConstants.vbDefault
                CRTBAR1.CR_SetBarra("1220202")
                Exit Sub
            End If

            i = 1
            Do While .Retorno = 0

                With grCot
                    .Row = i

                    .Col = 0
                    .ColAlignment(0) = MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
                    .Text = oEstEC.UsuNroSeql
                    .Col = 1
                    .ColAlignment(1) = MSFlexGridLib.AlignmentSettings.flexAlignLeftTop
                    .Text = oEstEC.UsuNomeCampo
                    .Col = 2
                    .ColAlignment(2) = MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
                    ' Type 1 shows as caracter and 2 as número; any other code shows as data.
                    If oEstEC.UsuTipoCampo = 1 Then
                        .Text = "caracter"
                    ElseIf oEstEC.UsuTipoCampo = 2 Then
                        .Text = "número"
                    Else
                        .Text = "data"
                    End If
                    .Col = 3
                    .ColAlignment(3) = MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
                    ' A zero size or zero decimals shows as a blank cell rather than 0.
                    .Text = If(oEstEC.UsuTamanhoCampo = 0, "", oEstEC.UsuTamanhoCampo)
                    .Col = 4
                    .ColAlignment(4) = MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
                    .Text = If(oEstEC.UsuDecimais = 0, "", oEstEC.UsuDecimais)

                    i = i + 1
                    ' Adds a row when the next index passes the last one: with Rows 10, writing
                    ' row 9 makes i 10, so Rows becomes 11.
                    If i > grCot.Rows - 1 Then
                        grCot.Rows = i + 1
                    End If
                End With

                ' Advances to the next row; the loop ends once Retorno is nonzero.
                .LeProximo()
                VB6Methods.DoEvents6()
            Loop

        End With

        ' Toolbar state used after a successful fill, before any row is selected.
        CRTBAR1.CR_SetBarra("1220201")

Fim:

        MousePointer = VBRUN.MousePointerConstants.vbDefault
        Exit Sub

Erro_MontaSet:
        oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Exibição da Tela", 0)
        Resume Fim
    End Sub
End Class
