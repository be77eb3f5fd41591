' Lists the records handled through oTpAfast in an 11-column grid and lets the user add, edit,
' delete and print them. Toolbar clicks go through CRTBAR1_Clicado, a grid click enables the
' record buttons, and a double-click runs the same edit as the Edit button. Data moves between
' this form and the modal dialog fEdTpAfast only through shared A_ADM properties: the form fills
' the P_taf fields and P_ModoOperacao, shows the dialog, then reads P_CodRetorno and copies the
' fields into oTpAfast before saving. Each successful save or delete is audited and the grid is
' rebuilt by sMostraGrid, whose cell texts the edit paths parse back into codes.
Option Explicit On
Partial Friend Class fTpAfast
    Inherits VBLibrary.VB6Form
    'Definição do objeto para manipulação da tabela
    Private oTpAfast As New oTipoAfast
    'Buffer para nome do privilégio associado a esse programa/tela 
    Private lsUsrPrivInd As String = ""

    'Define as propriedades de classes/formulários dentro do objeto de relatórios
    Private Report1 As New CRRelMgr80.CRGerenciadorRelatorios

    ''' <summary>
    ''' Builds the form through the base class, which then calls the overridden InitializeComponents
    ''' below.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        ' The base constructor runs before the designer controls exist, so the controls are only
        ' ready after the next call.
        MyBase.New()
        InitializeComponents()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub InitializeComponents()
        MyBase.ObjectIsInitializing = True
        InitializeComponent()
        MyBase.ObjectIsInitializing = False
    End Sub

    ''' <summary>
    ''' Dispatches on Button.Key. Any runtime error jumps to Trata_Erro, which shows the error and
    ''' resumes at Sai_Tratamento so the hourglass cursor is always reset.
    ''' </summary>
    Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado
        On Error GoTo Trata_Erro
        Dim lsSQL As String = ""
        Select Case Button.Key
            Case "SAI"
                VBLibrary.VB6Methods.Unload6(Me)
                Exit Sub
            Case "INCLUI"
                ' Exits before the hourglass is set, so nothing needs restoring when the privilege
                ' is missing.
                If Not CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.Edicao, 0) Then Exit Sub
                ' Mode 1 is set only on this insert path; the edit paths set 0 before opening the
                ' same dialog.
                A_ADM.P_ModoOperacao = 1
                Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
                ' Shown modally, so this method waits here and the A_ADM values read afterwards
                ' are those the dialog left when it closed.
                fEdTpAfast.Show(1, Nothing)
                VBLibrary.VB6Methods.DoEvents6()
                Me.Refresh()
                ' A False return code means the dialog was not confirmed; jumping to
                ' Sai_Tratamento restores the cursor without saving.
                If A_ADM.P_CodRetorno = False Then GoTo Sai_Tratamento
                With oTpAfast
                    .TipoAfastamento = A_ADM.P_tafTipAfast
                    .Denominacao = A_ADM.P_tafDenominacao
                    .AfetaFerias = A_ADM.P_tafAfetaFerias
                    .AfetaRais = A_ADM.P_tafAfetaRais
                    .CodFGTS = A_ADM.P_tafCodFGTS
                    .CodRAIS = A_ADM.P_tafCodRAIS
                    .RetCodFGTS = A_ADM.P_tafRetCodFGTS
                    .ESIntegraESocial = A_ADM.P_tafIntegraESocial
                    .ESCodESocial = A_ADM.P_tafCodESocial
                    .ESContemplaCAT = A_ADM.P_tafContemplaCAT
                    ' Any nonzero suspension flag is stored as 9 and zero as 0; sMostraGrid shows
                    ' any nonzero value as "S", which the edit paths read back as 1, so the flag
                    ' round-trips as 1, then 9, then "S", then 1.
                    .IndEstabilidade = If(A_ADM.P_tafSuspContrFerias = 0, 0, 9)
                    ' Called with 1 on this path and with 0 on both edit paths.
                    .Salva(1)
                    ' Retorno above 2 shows a message, 0 audits and reloads the grid, and 1 or 2
                    ' leave everything unchanged without a message.
                    If .Retorno > 2 Then
                        oErr.CR_Msg(.Retorno, 16, "Salva")
                    ElseIf .Retorno = 0 Then
                        oAudit.CR_Registra("Tipos de Afastamento/Inclui/Tipo: " & A_ADM.P_tafTipAfast)
                        Call sMostraGrid()
                    End If
                End With
            Case "EDITA"
                'Verifica se há registro selecionado
                grCot.Col = 0
                ' Column 0 of the current row is blank on the padding rows sMostraGrid adds, so a
                ' blank code means no record is selected; the simulated Cancel click resets the
                ' toolbar.
                If Trim(grCot.Text) = "" Then
                    CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.botao_Cancelar)
                    Exit Sub
                End If
                ' Unlike the insert path, a missing privilege here still passes through
                ' Sai_Tratamento to reset the cursor.
                If Not CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.Edicao, 0) Then GoTo Sai_Tratamento
                Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
                'Carrega dados do item selecionado na grade
                A_ADM.P_tafTipAfast = grCot.Text
                grCot.Col = 1
                A_ADM.P_tafDenominacao = grCot.Text
                grCot.Col = 2
                ' Reverses the text mapping in sMostraGrid: blank gives 0, "Férias" 1, "13 Sal."
                ' 2, and "Fér/13Sal" falls into Case Else and gives 3, as would any other text.
                Select Case grCot.Text
                    Case ""
                        A_ADM.P_tafAfetaFerias = 0
                    Case "Férias"
                        A_ADM.P_tafAfetaFerias = 1
                    Case "13 Sal."
                        A_ADM.P_tafAfetaFerias = 2
                    Case Else
                        A_ADM.P_tafAfetaFerias = 3
                End Select
                grCot.Col = 3
                ' Any non-blank text, such as the "Rais" written by sMostraGrid, becomes 1.
                Select Case grCot.Text
                    Case ""
                        A_ADM.P_tafAfetaRais = 0
                    Case Else
                        A_ADM.P_tafAfetaRais = 1
                End Select
                grCot.Col = 4
                A_ADM.P_tafCodFGTS = grCot.Text
                grCot.Col = 5
                A_ADM.P_tafCodRAIS = grCot.Text
                grCot.Col = 6
                A_ADM.P_tafRetCodFGTS = grCot.Text
                grCot.Col = 7
                ' Only the exact text "S" gives 1; "N" or anything else gives 0.
                A_ADM.P_tafIntegraESocial = If(grCot.Text = "S", 1, 0)
                grCot.Col = 8
                A_ADM.P_tafCodESocial = grCot.Text
                grCot.Col = 9
                A_ADM.P_tafContemplaCAT = If(grCot.Text = "S", 1, 0)
                grCot.Col = 10
                A_ADM.P_tafSuspContrFerias = If(grCot.Text = "S", 1, 0)
                A_ADM.P_ModoOperacao = 0
                fEdTpAfast.Show(1, Nothing)
                VBLibrary.VB6Methods.DoEvents6()
                Me.Refresh()
                ' Any nonzero return code is treated as confirmation and the record is saved as an
                ' update.
                If A_ADM.P_CodRetorno <> 0 Then
                    With oTpAfast
                        .TipoAfastamento = A_ADM.P_tafTipAfast
                        .Denominacao = A_ADM.P_tafDenominacao
                        .AfetaFerias = A_ADM.P_tafAfetaFerias
                        .AfetaRais = A_ADM.P_tafAfetaRais
                        .CodFGTS = A_ADM.P_tafCodFGTS
                        .CodRAIS = A_ADM.P_tafCodRAIS
                        .RetCodFGTS = A_ADM.P_tafRetCodFGTS
                        .ESIntegraESocial = A_ADM.P_tafIntegraESocial
                        .ESCodESocial = A_ADM.P_tafCodESocial
                        .ESContemplaCAT = A_ADM.P_tafContemplaCAT
                        .IndEstabilidade = If(A_ADM.P_tafSuspContrFerias = 0, 0, 9)
                        .Salva(0)
                        If .Retorno > 2 Then
                            oErr.CR_Msg(.Retorno, 16, "Salva")
                        ElseIf .Retorno = 0 Then
                            oAudit.CR_Registra("Tipos de Afastamento/Edita/Tipo: " & A_ADM.P_tafTipAfast)
                            Call sMostraGrid()
                        End If
                    End With
                End If
                ' Runs whether or not the dialog was confirmed or the save succeeded, returning
                ' the toolbar to its no-selection state.
                CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.botao_Cancelar)
            Case "EXCLUI"
                ' Deleting checks the Exclusao privilege rather than the Edicao privilege used by
                ' insert and edit.
                If Not CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.Exclusao, 0) Then Exit Sub
                Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
                ' The toolbar is reset to the no-selection state before any check, so it stays
                ' reset even when the deletion is refused or cancelled.
                Me.CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.botao_Exclui, CRToolBar80.crEnumTBBotaoStatus.botao_Desabilitado)
                Me.CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.botao_Cancelar, CRToolBar80.crEnumTBBotaoStatus.botao_Desabilitado)
                Me.CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.botao_Edita, CRToolBar80.crEnumTBBotaoStatus.botao_Desabilitado)
                Me.CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.botao_Inclui, CRToolBar80.crEnumTBBotaoStatus.botao_Habilitado)
                Me.CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.botao_Imprime, CRToolBar80.crEnumTBBotaoStatus.botao_Habilitado)
                grCot.Col = 0
                A_ADM.P_tafTipAfast = grCot.Text
                ' A plain string comparison: a code such as "05" is above "00" and below "09" and
                ' is refused with message 212, while "00" and "09" themselves go on to the checks
                ' below.
                If A_ADM.P_tafTipAfast > "00" And A_ADM.P_tafTipAfast < "09" Then
                    oErr.CR_Msg(212, 64, "Crítica")
                Else
                    ' Deletion is blocked while any history row uses this code; quotes in the code
                    ' are doubled so they stay inside the SQL literal. A True result from
                    ' CR_fNaoPodeExcluir aborts.
                    lsSQL = "SELECT hafTipoAfastamento FROM HIST_AFASTAMENTO"
                    lsSQL &= " WHERE hafTipoAfastamento='" & Replace(A_ADM.P_tafTipAfast, "'", "''") & "'"
                    If oModObj.CR_fNaoPodeExcluir(lsSQL, "Hist. Afastamentos") Then GoTo Sai_Tratamento
                    lsSQL = "SELECT hacTipoAfastamento FROM HIST_ACIDTRAB_DOENCA_OCUP"
                    lsSQL &= " WHERE hacTipoAfastamento='" & Replace(A_ADM.P_tafTipAfast, "'", "''") & "'"
                    If oModObj.CR_fNaoPodeExcluir(lsSQL, "Hist. Acid. Trabalho") Then GoTo Sai_Tratamento
                    ' The record is deleted only when the confirmation returns vbYes.
                    If oErr.CR_Msg(12, 292, "Exclusão") = vbYes Then
                        With oTpAfast
                            .TipoAfastamento = A_ADM.P_tafTipAfast
                            .Exclui()
                            ' The audit entry and the grid reload happen only when Exclui reports
                            ' 0.
                            If .Retorno() = 0 Then
                                oAudit.CR_Registra("Tipos de Afastamento/Exclui/Tipo: " & A_ADM.P_tafTipAfast)
                                Call sMostraGrid()
                            End If
                        End With
                    End If
                End If
            ' Restores the same button states as a fresh load with nothing selected: only Include
            ' and Print enabled.
            Case "CANCELA"
                ' Refaz os botões de comando da tool Bar 
                Me.CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.botao_Exclui, CRToolBar80.crEnumTBBotaoStatus.botao_Desabilitado)
                Me.CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.botao_Cancelar, CRToolBar80.crEnumTBBotaoStatus.botao_Desabilitado)
                Me.CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.botao_Edita, CRToolBar80.crEnumTBBotaoStatus.botao_Desabilitado)
                Me.CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.botao_Inclui, CRToolBar80.crEnumTBBotaoStatus.botao_Habilitado)
                Me.CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.botao_Imprime, CRToolBar80.crEnumTBBotaoStatus.botao_Habilitado)
                Exit Select
            Case "IMPRIME"
                ' Printing requires the Impressao privilege; exiting here needs no cursor reset
                ' because the hourglass is not yet set.
                If Not CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.Impressao, 0) Then
                    Exit Sub
                End If
                Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
                ' Logs the report on with the connection's data source and credentials, then
                ' passes the company name as a report formula with quotes doubled to keep the
                ' literal intact.
                Me.Report1.LogOnServer(CR_oRegConexao.FonteDados, CR_oRegConexao.UserID, CR_oRegConexao.UserPWD)
                Me.Report1.SetFormula("NomEmpr= '" & Replace(HSIS.NomeEmpresa, "'", "''") & "'", 1)
                ' The report file name is built from the fixed base name "raTpaf".
                Me.Report1.ReportFileName = CR77Lib.CR_f76MontaNomeExterno("raTpaf", False, 0)
                'Envia relatório para a Impressora 
                '1- Janela Normal, 2- Minimizada, 3-Maximizada
                If Me.Report1.Action(1) = False Then
                    ' Action returning False means the report failed; its own error code and
                    ' message are shown.
                    CR77Lib.oErr.CR_ExibeErros(Me.Report1.CodErro, Me.Report1.MsgErro, 16, "Impressão", 0)
                End If
        End Select
' Shared exit, reached by falling through the Select, by the GoTo jumps above, and by Resume from
' the error handler.
Sai_Tratamento:
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Exit Sub
Trata_Erro:
        ' Shows the error and then resumes at the shared exit, so the handler never retries the
        ' failing statement.
        CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Operação", 0)
        Resume Sai_Tratamento
    End Sub

    ''' <summary>
    ''' Order matters here: the privilege name and database connection are set before sMostraGrid
    ''' runs at the end, since loading the grid uses oTpAfast.
    ''' </summary>
    Private Sub Form_Load() Handles MyBase.Load
        CR77Lib.setaHelpContextID(Me)

        ' The form takes its icon from the main MDI window.
        Me.Icon = CR77LibView.FMDI.Icon
        'Carrega privilégio associado a esse programa/tela 
        lsUsrPrivInd = A_ADM.A_Priv.CadTpAfast
        'Inicializa objeto de manipulação da tabela 
        oTpAfast.BD = HSIS.BDConexao
        ' Binds the table object to the session's connection and database type, which MontaSet,
        ' Salva and Exclui rely on.
        oTpAfast.TipoBanco = HSIS.BDClasse
        CRTBAR1.CR_MostraTitulo(HSIS.MostraTituloTBar)
        'Cria toolbar
        Call Me.CRTBAR1.CR_SetBarra("1222201")
        ' Sets position and grid layout; the toolbar pattern set just above is applied before the
        ' grid is filled.
        Me.Left = 10
        Me.Top = 10
        ' Eleven columns, indices 0 to 10, matching the positions the edit paths read back.
        grCot.Cols = 11
        ' The row count follows the grid's height, so the grid is filled with blank rows; a height
        ' of 4600 gives 4600 / 230 = 20 rows, header included.
        grCot.Rows = grCot.Height / 230
        grCot.ColWidth(0) = 625
        grCot.ColWidth(1) = 3850
        grCot.ColWidth(2) = 950
        grCot.ColWidth(3) = 950
        grCot.ColWidth(4) = 1000
        grCot.ColWidth(5) = 1000
        grCot.ColWidth(6) = 1200
        grCot.ColWidth(7) = 1200
        grCot.ColWidth(8) = 1200
        grCot.ColWidth(9) = 1200
        grCot.ColWidth(10) = 1800

        ' Row 0 holds the headers; columns 2 and 3 both carry the header "Afeta".
        grCot.Row = 0
        grCot.Col = 0
        grCot.CellAlignment = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
        grCot.Text = "Tipo"
        grCot.Col = 1
        grCot.CellAlignment = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
        grCot.Text = "Denominação"
        grCot.Col = 2
        grCot.CellAlignment = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
        grCot.Text = "Afeta"
        grCot.Col = 3
        grCot.CellAlignment = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
        grCot.Text = "Afeta"
        grCot.Col = 4
        grCot.CellAlignment = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
        grCot.Text = "Cód. FGTS"
        grCot.Col = 5
        grCot.CellAlignment = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
        grCot.Text = "Cód. RAIS"
        grCot.Col = 6
        grCot.CellAlignment = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
        grCot.Text = "Cod. Ret. FGTS"
        grCot.Col = 7
        grCot.CellAlignment = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
        grCot.Text = "Integra eSocial"
        grCot.Col = 8
        grCot.CellAlignment = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
        grCot.Text = "Cod. eSocial"
        grCot.Col = 9
        grCot.CellAlignment = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
        grCot.Text = "Contempla CAT"
        grCot.Col = 10
        grCot.CellAlignment = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
        grCot.Text = "Suspensão Contrato"
        'Limpa Relatório 
        Report1 = New CRRelMgr80.CRGerenciadorRelatorios
        ' Sets the report preview with the form's caption, using the fresh report object created
        ' just above.
        CR77LibRelats.CR_s77SetRPreviewDim(Report1, Me.Caption)
        'Mostra grade
        Call sMostraGrid()
    End Sub

    ''' <summary>
    ''' Only switches the cursor to hourglass and straight back; On Error Resume Next keeps any
    ''' failure here from stopping the unload.
    ''' </summary>
    Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
        On Error Resume Next
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
    End Sub


    ''' <summary>
    ''' Enables the record buttons only when the clicked row has a code in column 0; blank padding
    ''' rows fall back to the Cancel state instead.
    ''' </summary>
    Private Sub grCot_Click() Handles grCot.Click
        grCot.Col = 0
        If Trim(grCot.Text) = "" Then
            CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.botao_Cancelar)
            Exit Sub
        End If
        'Desabilita botões de comando 
        Me.CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.botao_Exclui, CRToolBar80.crEnumTBBotaoStatus.botao_Habilitado)
        ' Edit, Delete and Cancel become enabled, and Include and Print disabled, the reverse of
        ' the Cancel state.
        Me.CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.botao_Cancelar, CRToolBar80.crEnumTBBotaoStatus.botao_Habilitado)
        Me.CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.botao_Edita, CRToolBar80.crEnumTBBotaoStatus.botao_Habilitado)
        Me.CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.botao_Inclui, CRToolBar80.crEnumTBBotaoStatus.botao_Desabilitado)
        Me.CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.botao_Imprime, CRToolBar80.crEnumTBBotaoStatus.botao_Desabilitado)
        'Restringe seleção a uma linha 
        grCot.Col = 0
        ' Extends the selection from column 0 to the last column so the whole row shows as
        ' selected.
        grCot.ColSel = grCot.Cols - 1
    End Sub

    ''' <summary>
    ''' Repeats the Edit button's path, but with its own error handler and with the toolbar reset
    ''' always done at Sai_Tratamento.
    ''' </summary>
    Private Sub grCot_DblClick() Handles grCot.DblClick
        grCot.Col = 0
        Dim lRetorno As Short
        'Verifica se há registro selecionado
        If Trim(grCot.Text) = "" Then GoTo Sai_Tratamento
        'Privilégio de usuário
        If Not CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.Edicao, 0) Then GoTo Sai_Tratamento
        ' The handler is installed only after the selection and privilege checks, so those checks
        ' run without it.
        On Error GoTo Trata_Erro
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
        'Carrega dados do item selecionado na grade
        A_ADM.P_tafTipAfast = grCot.Text
        grCot.Col = 1
        A_ADM.P_tafDenominacao = grCot.Text
        grCot.Col = 2
        Select Case grCot.Text
            Case ""
                A_ADM.P_tafAfetaFerias = 0
            Case "Férias"
                A_ADM.P_tafAfetaFerias = 1
            Case "13 Sal."
                A_ADM.P_tafAfetaFerias = 2
            Case Else
                A_ADM.P_tafAfetaFerias = 3
        End Select
        grCot.Col = 3
        Select Case grCot.Text
            Case ""
                A_ADM.P_tafAfetaRais = 0
            Case Else
                A_ADM.P_tafAfetaRais = 1
        End Select
        grCot.Col = 4
        A_ADM.P_tafCodFGTS = grCot.Text
        grCot.Col = 5
        A_ADM.P_tafCodRAIS = grCot.Text
        grCot.Col = 6
        A_ADM.P_tafRetCodFGTS = grCot.Text
        grCot.Col = 7
        A_ADM.P_tafIntegraESocial = If(grCot.Text = "S", 1, 0)
        grCot.Col = 8
        A_ADM.P_tafCodESocial = grCot.Text
        grCot.Col = 9
        A_ADM.P_tafContemplaCAT = If(grCot.Text = "S", 1, 0)
        grCot.Col = 10
        A_ADM.P_tafSuspContrFerias = If(grCot.Text = "S", 1, 0)
        A_ADM.P_ModoOperacao = 0
        fEdTpAfast.Show(1, Nothing)
        VBLibrary.VB6Methods.DoEvents6()
        Me.Refresh()
        If A_ADM.P_CodRetorno <> 0 Then
            With oTpAfast
                .TipoAfastamento = A_ADM.P_tafTipAfast
                .Denominacao = A_ADM.P_tafDenominacao
                .AfetaFerias = A_ADM.P_tafAfetaFerias
                .AfetaRais = A_ADM.P_tafAfetaRais
                .CodFGTS = A_ADM.P_tafCodFGTS
                .CodRAIS = A_ADM.P_tafCodRAIS
                .RetCodFGTS = A_ADM.P_tafRetCodFGTS
                .ESIntegraESocial = A_ADM.P_tafIntegraESocial
                .ESCodESocial = A_ADM.P_tafCodESocial
                .ESContemplaCAT = A_ADM.P_tafContemplaCAT
                .IndEstabilidade = If(A_ADM.P_tafSuspContrFerias = 0, 0, 9)
                .Salva(0)
                If .Retorno > 2 Then
                    lRetorno = oErr.CR_Msg(.Retorno, 16, "Salva")
                ElseIf .Retorno = 0 Then
                    oAudit.CR_Registra("Tipos de Afastamento/Edita/Tipo: " & A_ADM.P_tafTipAfast)
                    Call sMostraGrid()
                End If
            End With
        End If
' Reached after an edit, and also when the row is blank or the privilege is missing; the simulated
' Cancel click resets the toolbar in each case.
Sai_Tratamento:
        'Habilita botões de comando 
        CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.botao_Cancelar)
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Exit Sub
Trata_Erro:
        ' A result of 4 retries the failing statement with Resume; any other result resets the
        ' cursor and leaves without the toolbar reset done at Sai_Tratamento.
        lRetorno = oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Atualização")
        If lRetorno = 4 Then
            Resume
        End If
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
    End Sub


    ''' <summary>
    ''' Reloads every record into the grid: MontaSet opens the full set with TotalSet True, and the
    ''' loop reads records until Retorno is no longer 0.
    ''' </summary>
    Private Sub sMostraGrid()
        'OBJETIVO: Carregar os registros na grid
        On Error GoTo Trata_Erro
        'Ponteiro do mouse em ampulheta 
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
        'Limpa e redimensiona o grid 
        grCot.Redraw = False

        ' Setting Rows to 1 drops every data row while keeping the header, and regrowing to the
        ' visible height adds blank rows that later show as having no record.
        grCot.Rows = 1   'cabeçalho
        grCot.Rows = grCot.Height / 230
        Dim ix As Short
        Dim fim As Short
        Dim lRetorno As Short
        With oTpAfast
            .TotalSet = True
            .MontaSet()
        End With
        ' A nonzero Retorno right after MontaSet means no rows were read; the grid is left blank
        ' and Print is disabled, since there is nothing to print.
        If oTpAfast.Retorno <> 0 Then
            grCot.Redraw = True
            Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
            'Desabilita botão imprimir
            Me.CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.botao_Imprime, CRToolBar80.crEnumTBBotaoStatus.botao_Desabilitado)
            Exit Sub
        End If
        'Habilita botão imprimir
        Me.CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.botao_Imprime, CRToolBar80.crEnumTBBotaoStatus.botao_Habilitado)
        ' Data rows start at 1 below the header, and fim holds the index of the last row that
        ' exists.
        ix = 1
        fim = grCot.Rows - 1
        With oTpAfast
            While .Retorno() = 0
                grCot.Row = ix
                grCot.Col = 0
                grCot.ColAlignment(0) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
                grCot.Text = .TipoAfastamento()
                grCot.Col = 1
                grCot.ColAlignment(1) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
                grCot.Text = .Denominacao()
                grCot.Col = 2
                grCot.ColAlignment(2) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
                ' Codes 0 to 3 map to the texts the edit paths parse back; any other value writes
                ' nothing, so the cell keeps its current text.
                Select Case .AfetaFerias
                    Case 0
                        grCot.Text = ""
                    Case 1
                        grCot.Text = "Férias"
                    Case 2
                        grCot.Text = "13 Sal."
                    Case 3
                        grCot.Text = "Fér/13Sal"
                End Select
                grCot.Col = 3
                grCot.ColAlignment(3) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
                Select Case .AfetaRais()
                    Case 0
                        grCot.Text = ""
                    Case 1
                        grCot.Text = "Rais"
                End Select
                grCot.Col = 4
                grCot.ColAlignment(4) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
                grCot.Text = .CodFGTS
                grCot.Col = 5
                grCot.ColAlignment(5) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
                grCot.Text = .CodRAIS()
                grCot.Col = 6
                grCot.ColAlignment(6) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
                grCot.Text = .RetCodFGTS
                grCot.Col = 7
                grCot.ColAlignment(7) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
                ' Any nonzero value shows as "S", matching the "S" test on the edit paths.
                grCot.Text = If(.ESIntegraESocial = 0, "N", "S")
                grCot.Col = 8
                grCot.ColAlignment(8) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
                grCot.Text = .ESCodESocial
                grCot.Col = 9
                grCot.ColAlignment(9) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
                grCot.Text = If(.ESContemplaCAT = 0, "N", "S")
                grCot.Col = 10
                grCot.ColAlignment(10) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
                ' Any nonzero value, such as the 9 stored by the save paths, shows as "S".
                grCot.Text = If(.IndEstabilidade = 0, "N", "S")
                ix = ix + 1
                ' Grows the grid one row at a time once the records pass the visible rows: with 20
                ' rows, fim is 19, and after row 19 is written ix becomes 20, so fim becomes 20
                ' and Rows becomes 21.
                If ix > fim Then
                    fim = ix
                    grCot.Rows = fim + 1
                End If
                ' Advances to the next record; the loop ends when Retorno is no longer 0.
                .LeProximo()
            End While
        End With
        grCot.Redraw = True
Sai_Tratamento:
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Exit Sub
Trata_Erro:
        ' A result of 5 continues with the statement after the one that failed; any other result
        ' resets the cursor and leaves.
        lRetorno = oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Exibição da Tela")
        If lRetorno = 5 Then
            Resume Next
        End If
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
    End Sub
End Class
