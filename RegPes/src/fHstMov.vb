' Shows and maintains the movement history of one person chosen in the CRMATR1 selector, listed in
' the grCot grid. Once the selector answers, sMostraGrid reloads the grid by asking oHstMov for a
' record set and reading it record by record. Include, edit (toolbar or double-click) and delete
' pass values to the fEdHstMov dialog and back through shared P_hmv* variables: P_ModoOperacao
' gives the mode and P_CodRetorno tells whether the user confirmed. The form then copies those
' values into oHstMov, saves, audits and redraws the grid. Form_Load must run first, since it
' connects oHstMov, lays out the grid and starts the selector; the column layout has two forms,
' chosen by HSIS.CustomID.
Option Strict Off
Option Explicit On

Imports VBLibrary
Imports CRCadPes80
Imports CRProg80
Imports CRRegMgr80
Imports CR_URLCheck
Imports CRLib80


Partial Friend Class fHstMov
    Inherits VB6Form

    ''' <summary>
    ''' Single data object reused for listing, adding, editing and deleting; each action sets the
    ''' properties it relies on just before the call. Form_Load gives it the connection and database
    ''' type before any other use.
    ''' </summary>
    Private oHstMov As oHistMovim = New oHistMovim
    ''' <summary>
    ''' Set while the selector is being started in Form_Load and cleared once it starts.
    ''' </summary>
    Private lfLoading As Short
    ''' <summary>
    ''' Privilege string for this screen, read in Form_Load and passed to CR_f76ChecaUsrPriv before
    ''' each write, delete or print action.
    ''' </summary>
    Private lsUsrPrivInd As String = ""
    ''' <summary>
    ''' True when table PESSOA_FIS_FUNC has column pffESMatrESocial, as checked in Form_Load; the
    ''' result is handed on to oHstMov.
    ''' </summary>
    Private idESMatrESocial4 As Boolean

    ''' <summary>
    ''' Passes the selector's error code, text, place and type on to the common error display.
    ''' </summary>
    Private Sub CRMATR1_Erro(ByVal CodErro As Integer, ByVal Descricao As String, ByVal Onde As String, ByVal Tipo As Short) Handles CRMATR1.Erro
        Dim iRet As Short

        iRet = CR77Lib.oErr.CR_ExibeErros(CodErro, Descricao, 16, Onde, Tipo)

    End Sub

    ''' <summary>
    ''' Runs when the selector finishes a choice. On success the chosen person becomes the current
    ''' one for the whole screen through the P_hmv* variables, so the grid and later saves or
    ''' deletes use that person. On failure the grid is emptied, the person and branch are
    ''' overwritten, New and Print are disabled and the selector is started again.
    ''' </summary>
    Private Sub CRMATR1_Resposta(ByVal Status As Boolean) Handles CRMATR1.Resposta
        Dim iRet As Short

        ' Lets pending window messages be handled before the grid is redrawn.
        VB6Methods.DoEvents6()
        If Status Then
            ' * Tenta entrar no último visto...
            P_hmvCodAgrupMatr = CRMATR1.CR_oCodAgrupMatr
            P_hmvCodPessoa = CRMATR1.CR_oCodPessoa
            P_hmvMatricula = CRMATR1.CR_oMatricula
            P_hmvNroFilial = CRMATR1.CR_oNroFilial
            ' Must come after the P_hmv* assignments, because sMostraGrid lists by P_hmvCodPessoa.
            sMostraGrid()
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crToolBarBotaoNew, CRToolBar80.crEnumTBBotaoStatus.crTBStatusHabilitado)
            ' * Habilita a tela...
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crToolBarBotaoPrint, CRToolBar80.crEnumTBBotaoStatus.crTBStatusHabilitado)
        Else
            ' * Não foi achada uma empresa válida. Então não permite uso,
            ' * apaga campos e desabilita a tela.

            Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass
            ' Setting Rows to 1 drops every data row but keeps the header row; the next assignment
            ' refills the grid with blank rows that fit its height.
            grCot.Rows = 1
            grCot.Rows = grCot.Height / 230
            ' Overwrites the previous person so the last valid selection is not left as the
            ' current one.
            P_hmvCodPessoa = -1
            P_hmvNroFilial = 0
            CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crToolBarBotaoCancel)
            Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
            ' * Desabilita Botões...
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crToolBarBotaoPrint, CRToolBar80.crEnumTBBotaoStatus.crTBStatusDesabilitado)
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crToolBarBotaoNew, CRToolBar80.crEnumTBBotaoStatus.crTBStatusDesabilitado)
            ' Restarts the selector with the MATRIC settings from Form_Load and Candidato reset to
            ' 0.
            MATRIC.Candidato = 0 ' Adicao
            iRet = CR_fStartMATRIC(CRMATR1)
            Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
        End If
    End Sub

    ''' <summary>
    ''' Each key checks its own privilege against lsUsrPrivInd: write for INCLUI and EDITA, delete
    ''' for EXCLUI, reports for IMPRIME. Any runtime error, including a failed conversion of grid
    ''' text, goes to Err_CRTBAR1_Clicado, which reports it and restores the pointer.
    ''' </summary>
    Private Sub CRTBAR1_Clicado(ByVal Button As VB6Button) Handles CRTBAR1.Clicado
        Dim iRet As Short
        ' * Todas as verificações de previlégios: são feitas pela rotina
        ' * chamada da opção de menu.
        On Error GoTo Err_CRTBAR1_Clicado

        ' Button.Key picks the action; keys not listed do nothing and fall through to the exit
        ' label, which restores the pointer.
        Select Case Button.Key
            Case "SAI"
                VB6Methods.Unload6(Me)
                Exit Sub
            Case "INCLUI"
                If Not CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crGravação, 0) Then Exit Sub
                ' Mode 1 is used only for adding; both edit paths set 0 before opening the same
                ' dialog.
                P_ModoOperacao = 1
                Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass
                ' Shown modally (first argument 1), so the code below runs only after the dialog
                ' closes and has left its values in the P_hmv* variables and P_CodRetorno.
                fEdHstMov.Show(1, Nothing)
                VB6Methods.DoEvents6()
                Me.Refresh()

                ' Only a confirmed dialog is saved; otherwise nothing is written and the grid
                ' stays as it was.
                If P_CodRetorno Then
                    With oHstMov
                        .CodPessoa = P_hmvCodPessoa
                        .DataMovimentacao = P_hmvData
                        .TipoMovimentacao = P_hmvTipoMovto
                        .CodMovimCAGED = P_hmvCAGED
                        .CodMovimRAIS = P_hmvRAIS
                        .CodMovimREMAG = P_hmvREMAG
                        .CodMovimESocial = P_hmvESocial
                        .CodEmpresa = P_hmvCodEmpresa
                        .NroFilial = P_hmvNroFilial
                        .NroMatrExterno = P_hmvMatricula
                        .NroRegistro = P_hmvNroRegistro
                        .NroDocumento = P_hmvNroDocumento
                        .TipoDocumento = P_hmvTipoDocumento
                        .DataDocumento = P_hmvDataDocumento
                        .ObservacaoDocumento = P_hmvObservacaoDocumento
                        ' When I_TpMatrESocial is 1 the eSocial registration goes to
                        ' ESMatrESocial, any other value sends it to ESMatrESocialTx; sMostraGrid
                        ' reads it back by the same rule, so both places must change together.
                        If I_TpMatrESocial = 1 Then
                            .ESMatrESocial = P_hmvMatrEsocial
                        Else
                            .ESMatrESocialTx = P_hmvMatrEsocial
                        End If
                        .Reserva = P_hmvSucessora
                        ' Salva(1) is the add mode; the edit paths call Salva(2) with the same
                        ' properties.
                        .Salva(1)
                        ' Retorno above 2 is shown as an error; 0 is audited and the grid is
                        ' redrawn; 1 and 2 end with no message and the grid unchanged.
                        If (.Retorno > 2) Then
                            iRet = CR77Lib.oErr.CR_Msg(.Retorno, 16, "Salva")
                        ElseIf .Retorno = 0 Then
                            Call CR77Lib.oAudit.CR_Registra("Hist. Lotação/Inclui/Matr.: " & P_hmvMatricula)
                            Call sMostraGrid()
                        End If
                    End With
                End If

            Case "EDITA"
                ' The grid's current row is the one the user clicked, so setting only Col picks a
                ' cell of that row; column 0 holds the movement type and is blank on filler rows,
                ' which is what the check tests.
                grCot.Col = 0
                If Trim(grCot.Text) = "" Then
                    ' * Voltou do Browse sem selecionar nada
                    CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crToolBarBotaoCancel)
                    Exit Sub
                End If
                If Not CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crGravação, 0) Then Exit Sub

                Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass
                ' Column indexes read here must match those written by sMostraGrid, including the
                ' CST0139 layout below.
                P_hmvTipoMovto = grCot.Text
                grCot.Col = 1
                P_hmvDenominacao = grCot.Text
                grCot.Col = 2
                P_hmvData = grCot.Text
                grCot.Col = 3
                P_hmvCAGED = grCot.Text
                grCot.Col = 4
                P_hmvRAIS = grCot.Text
                grCot.Col = 5
                P_hmvREMAG = grCot.Text
                grCot.Col = 6
                P_hmvESocial = grCot.Text
                grCot.Col = 7
                P_hmvCodEmpresa = grCot.Text
                grCot.Col = 8
                ' CShort and CInt raise an error on blank or non-numeric text. That sends control
                ' to Err_CRTBAR1_Clicado before the dialog opens.
                P_hmvNroFilial = CShort(grCot.Text)
                grCot.Col = 9
                P_hmvMatricula = CInt(grCot.Text)
                grCot.Col = 10
                P_hmvNroRegistro = CInt(grCot.Text)

                ' Layout CST0139 keeps four document columns at 11 to 14 and the eSocial
                ' registration at 15, and has no Reserva column, so P_hmvSucessora is not read;
                ' the other layout has the registration at 11 and Reserva at 12, and the document
                ' variables are not read.
                If HSIS.CustomID = "CST0139" Then
                    grCot.Col = 11
                    P_hmvNroDocumento = grCot.Text
                    grCot.Col = 12
                    P_hmvDataDocumento = grCot.Text
                    grCot.Col = 13
                    P_hmvTipoDocumento = grCot.Text
                    grCot.Col = 14
                    P_hmvObservacaoDocumento = grCot.Text
                    grCot.Col = 15
                    P_hmvMatrEsocial = grCot.Text
                Else
                    grCot.Col = 11
                    P_hmvMatrEsocial = grCot.Text
                    grCot.Col = 12
                    P_hmvSucessora = grCot.Text
                End If

                P_ModoOperacao = 0
                fEdHstMov.Show(1, Nothing)
                VB6Methods.DoEvents6()
                Me.Refresh()
                If P_CodRetorno Then
                    With oHstMov
                        .CodPessoa = P_hmvCodPessoa
                        .DataMovimentacao = P_hmvData
                        .TipoMovimentacao = P_hmvTipoMovto
                        .CodMovimCAGED = P_hmvCAGED
                        .CodMovimRAIS = P_hmvRAIS
                        .CodMovimREMAG = P_hmvREMAG
                        .CodMovimESocial = P_hmvESocial
                        .CodEmpresa = P_hmvCodEmpresa
                        .NroFilial = P_hmvNroFilial
                        .NroMatrExterno = P_hmvMatricula
                        .NroRegistro = P_hmvNroRegistro
                        .NroDocumento = P_hmvNroDocumento
                        .TipoDocumento = P_hmvTipoDocumento
                        .DataDocumento = P_hmvDataDocumento
                        .ObservacaoDocumento = P_hmvObservacaoDocumento
                        If I_TpMatrESocial = 1 Then
                            .ESMatrESocial = P_hmvMatrEsocial
                        Else
                            .ESMatrESocialTx = P_hmvMatrEsocial
                        End If
                        .Reserva = P_hmvSucessora
                        ' Salva(2) is the edit mode, as against Salva(1) for adding.
                        .Salva(2)
                        If (.Retorno > 2) Then
                            iRet = CR77Lib.oErr.CR_Msg(.Retorno, 16, "Salva")
                        ElseIf .Retorno = 0 Then
                            Call CR77Lib.oAudit.CR_Registra("Hist. Lotação/Edita/Matr.: " & P_hmvMatricula)
                            Call sMostraGrid()
                        End If
                    End With
                End If

                ' * Fez a edição?
                CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crToolBarBotaoCancel)
            Case "EXCLUI"
                If Not CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crExclusão, 0) Then Exit Sub
                ' Asks for confirmation first; only a Yes answer deletes.
                If CR77Lib.oErr.CR_Msg(12, 292, "Exclusão") = vbYes Then
                    Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass
                    ' The record is identified by the current person plus the type in column 0 and
                    ' the date in column 2 of the current row; no other column is read.
                    grCot.Col = 0
                    P_hmvTipoMovto = grCot.Text
                    grCot.Col = 2
                    P_hmvData = grCot.Text
                    With oHstMov
                        .CodPessoa = P_hmvCodPessoa
                        .DataMovimentacao = P_hmvData
                        .TipoMovimentacao = P_hmvTipoMovto
                        .Exclui()
                        If .Retorno = 0 Then
                            ' The audit text uses P_hmvMatricula as set by the selector or by the
                            ' last row edited, not a value read from the deleted row.
                            Call CR77Lib.oAudit.CR_Registra("Hist. Lotação/Exclui/Matr.: " & P_hmvMatricula)
                            Call sMostraGrid()
                        End If
                    End With
                    CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crToolBarBotaoCancel)
                    Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
                End If
            ' Returns to browsing: Delete, Cancel and Edit off, New on, and the selector unlocked
            ' so another person can be chosen. grCot_Click sets the opposite state.
            Case "CANCELA" : CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crToolBarBotaoDelete, CRToolBar80.crEnumTBBotaoStatus.crTBStatusDesabilitado) : CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crToolBarBotaoCancel, CRToolBar80.crEnumTBBotaoStatus.crTBStatusDesabilitado) : CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crToolBarBotaoEdit, CRToolBar80.crEnumTBBotaoStatus.crTBStatusDesabilitado) : CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crToolBarBotaoNew, CRToolBar80.crEnumTBBotaoStatus.crTBStatusHabilitado) : CRMATR1.CR_iBloqueado = False
            Case "IMPRIME"
                If Not CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crRelatórios, 0) Then Exit Sub
                Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass
                ' Opened modeless (0), so this form stays usable while the print screen is open,
                ' and the pointer is reset at once.
                fHstMovImp.Show(0, Nothing)
                VB6Methods.DoEvents6()
                Me.Refresh()
                Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
        End Select
' Normal completion and the error handler both end here to reset the pointer.
Exit_CRTBAR1_Clicado:
        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
        Exit Sub

Err_CRTBAR1_Clicado:
        ' Reports the error under "Operação" and leaves through the exit label; the failed action
        ' is not retried.
        iRet = CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Operação", 0)
        Resume Exit_CRTBAR1_Clicado
    End Sub

    ''' <summary>
    ''' Sets up connection, toolbar, grid and selector in that order; oHstMov gets its connection
    ''' before the selector starts, as the selector's answer leads to sMostraGrid.
    ''' </summary>
    Private Sub Form_Load() Handles MyBase.Load

        setaHelpContextID(Me)

        '--------------------------------------------------------------------------------
        ' Atribui o ícone da MDI:
        Me.Icon = FMDI.Icon


        lsUsrPrivInd = A_ADM.A_Priv.HISTMOV

        With CRTBAR1
            Call .CR_MostraTitulo(HSIS.MostraTituloTBar)
            CRTBAR1.CR_SetBarra("2222221")
        End With


        With oHstMov
            .BD = HSIS.BDConexao
            .TipoBanco = HSIS.BDClasse
            ' Print stays disabled until the selector returns a person.
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crToolBarBotaoPrint, CRToolBar80.crEnumTBBotaoStatus.crTBStatusDesabilitado)
        End With

        Me.Left = 100
        Me.Top = 100

        ' The default layout has 13 columns (0 to 12); CST0139 widens it to 16 columns (0 to 15),
        ' and the form is sized 200 wider than the grid.
        grCot.Width = 14500
        grCot.Cols = 13
        If HSIS.CustomID = "CST0139" Then
            grCot.Width = 15795
            grCot.Cols = 16
        End If

        Me.Width = grCot.Width + 200

        ' Blank rows fill the visible height, for example a Height of 4600 gives 4600 / 230 = 20
        ' rows including the header.
        grCot.Rows = grCot.Height / 230

        grCot.FixedAlignment(0) = 2
        grCot.FixedAlignment(1) = 2
        grCot.FixedAlignment(2) = 2
        grCot.FixedAlignment(3) = 2
        grCot.FixedAlignment(4) = 2
        grCot.FixedAlignment(5) = 2
        grCot.FixedAlignment(6) = 2
        grCot.FixedAlignment(7) = 2
        grCot.FixedAlignment(8) = 2
        grCot.FixedAlignment(9) = 2
        grCot.FixedAlignment(10) = 2
        grCot.FixedAlignment(11) = 2

        grCot.ColWidth(0) = 625
        grCot.ColWidth(1) = 2750
        grCot.ColWidth(2) = 1125
        grCot.ColWidth(3) = 750
        grCot.ColWidth(4) = 750
        grCot.ColWidth(5) = 750
        grCot.ColWidth(6) = 750
        grCot.ColWidth(7) = 750
        grCot.ColWidth(8) = 625
        grCot.ColWidth(9) = 1375
        grCot.ColWidth(10) = 1375

        If HSIS.CustomID = "CST0139" Then
            ' Width 0 hides a column while keeping its text: in CST0139 columns 13 and 14 stay
            ' hidden but are still read on edit, and in the other layout column 12 (Reserva) is
            ' hidden.
            grCot.ColWidth(11) = 2415
            grCot.ColWidth(12) = 1375
            grCot.ColWidth(13) = 0
            grCot.ColWidth(14) = 0
            grCot.ColWidth(15) = 2500
        Else
            grCot.ColWidth(11) = 2500
            grCot.ColWidth(12) = 0
        End If

        ' Row 0 is the header row; its captions are set one cell at a time by moving Col.
        grCot.Row = 0

        grCot.Col = 0
        grCot.Text = "Código"
        grCot.Col = 1
        grCot.Text = "Denominação"
        grCot.Col = 2
        grCot.Text = "Data"
        grCot.Col = 3
        grCot.Text = "CAGED"
        grCot.Col = 4
        grCot.Text = "RAIS"
        grCot.Col = 5
        grCot.Text = "GFIP"
        grCot.Col = 6
        grCot.Text = "eSocial"
        grCot.Col = 7
        grCot.Text = "Empresa"
        grCot.Col = 8
        grCot.Text = "Filial"
        grCot.Col = 9
        grCot.Text = "Matrícula"
        grCot.Col = 10
        grCot.Text = "Nro. Registro"

        If HSIS.CustomID = "CST0139" Then
            grCot.Col = 11
            grCot.Text = "Número Documento"
            grCot.Col = 12
            grCot.Text = "Data Documento"
            grCot.Col = 13
            grCot.Text = "Tipo Documento"
            grCot.Col = 14
            grCot.Text = "Observação Documento"
            grCot.Col = 15
            grCot.Text = "Matr.eSocial"
        Else
            grCot.Col = 11
            grCot.Text = "Matr.eSocial"
        End If

        If CR77Lib.oModObj.CR_f77ExisteColunaTabela("PESSOA_FIS_FUNC", "pffESMatrESocial") Then
            idESMatrESocial4 = True
        Else
            idESMatrESocial4 = False
        End If

        oHstMov.idESMatrESocial4 = idESMatrESocial4

        lfLoading = True

        ' Limits the selector to employee records of natural persons in any last situation, with
        ' selection allowed.
        With MATRIC
            .Cadastro = CRSelMat80.crEnumTipoCadastro.crFuncionario
            .Pessoa = CRSelMat80.crEnumTipoPessoa.crFísica
            .Situacao = CRSelMat80.crEnumUltimaSituacao.crQQUERSit
            .PermiteSelecao = True
        End With

        ' If the selector cannot start, the form unloads itself and nothing else on it is used.
        If CR_fStartMATRIC(CRMATR1) Then

            lfLoading = False

        Else
            VB6Methods.Unload6(Me)
        End If
    End Sub

    Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
        ' Any error while closing is ignored.
        On Error Resume Next
        Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass

        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
    End Sub



    ''' <summary>
    ''' Clicking a non-blank row switches the toolbar to row mode and locks the selector, so the
    ''' person cannot change while one of their rows is selected; a blank filler row clicks Cancel
    ''' instead.
    ''' </summary>
    Private Sub grCot_Click() Handles grCot.Click
        grCot.Col = 0
        If Trim(grCot.Text) = "" Then
            ' * Voltou do Browse sem selecionar nada
            CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crToolBarBotaoCancel)
            Exit Sub
        End If
        CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crToolBarBotaoDelete, CRToolBar80.crEnumTBBotaoStatus.crTBStatusHabilitado)
        CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crToolBarBotaoNew, CRToolBar80.crEnumTBBotaoStatus.crTBStatusDesabilitado)
        CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crToolBarBotaoCancel, CRToolBar80.crEnumTBBotaoStatus.crTBStatusHabilitado)
        CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crToolBarBotaoEdit, CRToolBar80.crEnumTBBotaoStatus.crTBStatusHabilitado)
        CRMATR1.CR_iBloqueado = True
    End Sub

    ''' <summary>
    ''' Same edit path as the EDITA button, but with its own error handling, and it does not click
    ''' Cancel afterwards, so the row stays selected.
    ''' </summary>
    Private Sub grCot_DblClick() Handles grCot.DblClick
        Dim iRet As Short

        grCot.Col = 0
        If Trim(grCot.Text) = "" Then
            ' * Voltou do Browse sem selecionar nada
        Else

            ' The privilege check comes before On Error, so the pointer has not yet changed when
            ' it exits.
            If Not CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crGravação, 0) Then Exit Sub

            On Error GoTo ErrorLabel

            Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass
            P_hmvTipoMovto = grCot.Text
            grCot.Col = 1
            P_hmvDenominacao = grCot.Text
            grCot.Col = 2
            P_hmvData = grCot.Text
            grCot.Col = 3
            P_hmvCAGED = grCot.Text
            grCot.Col = 4
            P_hmvRAIS = grCot.Text
            grCot.Col = 5
            P_hmvREMAG = grCot.Text
            grCot.Col = 6
            P_hmvESocial = grCot.Text
            grCot.Col = 7
            P_hmvCodEmpresa = grCot.Text
            grCot.Col = 8
            ' A blank or non-numeric branch, registration or register number raises an error here
            ' and goes to ErrorLabel before the dialog opens.
            P_hmvNroFilial = CShort(grCot.Text)
            grCot.Col = 9
            P_hmvMatricula = CInt(grCot.Text)
            grCot.Col = 10
            P_hmvNroRegistro = CInt(grCot.Text)

            If HSIS.CustomID = "CST0139" Then
                grCot.Col = 11
                P_hmvNroDocumento = grCot.Text
                grCot.Col = 12
                P_hmvDataDocumento = grCot.Text
                grCot.Col = 13
                P_hmvTipoDocumento = grCot.Text
                grCot.Col = 14
                P_hmvObservacaoDocumento = grCot.Text
                grCot.Col = 15
                P_hmvMatrEsocial = grCot.Text
            Else
                grCot.Col = 11
                P_hmvMatrEsocial = grCot.Text
                grCot.Col = 12
                P_hmvSucessora = grCot.Text
            End If

            P_ModoOperacao = 0
            fEdHstMov.Show(1, Nothing)
            VB6Methods.DoEvents6()
            Me.Refresh()
            If P_CodRetorno Then
                With oHstMov
                    .CodPessoa = P_hmvCodPessoa
                    .DataMovimentacao = P_hmvData
                    .TipoMovimentacao = P_hmvTipoMovto
                    .CodMovimCAGED = P_hmvCAGED
                    .CodMovimRAIS = P_hmvRAIS
                    .CodMovimREMAG = P_hmvREMAG
                    .CodMovimESocial = P_hmvESocial
                    .CodEmpresa = P_hmvCodEmpresa
                    .NroFilial = P_hmvNroFilial
                    .NroMatrExterno = P_hmvMatricula
                    .NroRegistro = P_hmvNroRegistro
                    .NroDocumento = P_hmvNroDocumento
                    .TipoDocumento = P_hmvTipoDocumento
                    .DataDocumento = P_hmvDataDocumento
                    .ObservacaoDocumento = P_hmvObservacaoDocumento
                    If I_TpMatrESocial = 1 Then
                        .ESMatrESocial = P_hmvMatrEsocial
                    Else
                        .ESMatrESocialTx = P_hmvMatrEsocial
                    End If
                    .Reserva = P_hmvSucessora
                    .Salva(2)
                    If (.Retorno > 2) Then
                        iRet = CR77Lib.oErr.CR_Msg(.Retorno, 16, "Salva")
                    ElseIf .Retorno = 0 Then
                        Call CR77Lib.oAudit.CR_Registra("Hist. Lotação/Edita/Matr.: " & P_hmvMatricula)
                        Call sMostraGrid()
                    End If
                End With
            End If
        End If

        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
        Exit Sub
ErrorLabel:
        ' CR_TrataErros decides the outcome: 4 retries the failing statement with Resume, and any
        ' other value resets the pointer and leaves.
        iRet = CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Atualização")
        If iRet = 4 Then
            Resume
        End If
        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
    End Sub

    ''' <summary>
    ''' Rebuilds the grid for P_hmvCodPessoa: clears it, asks oHstMov for the set with TotalSet on
    ''' and MontaSet, and copies each record to the next row until LeProximo leaves a nonzero
    ''' Retorno. A nonzero Retorno right after MontaSet leaves only blank rows.
    ''' </summary>
    Private Sub sMostraGrid()
        Dim FixedRow As Short
        Dim NumRows As Short
        Dim iRet As Short

        With grCot
            .Rows = 1
            ' Uses 235 per row rather than the 230 of Form_Load, for example a Height of 4700
            ' gives 20 rows.
            .Rows = .Height / 235
        End With
        grCot.Enabled = True
        On Error GoTo ErrorLabel

        Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass
        With oHstMov
            .CodPessoa = P_hmvCodPessoa
            .TotalSet = True
            .MontaSet()
            If .Retorno Then
                Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
                Exit Sub
            End If
            ' Row 0 is the header, so records start at row 1; NumRows is the last existing row
            ' index.
            FixedRow = 1
            NumRows = grCot.Rows - 1
            Do While .Retorno = 0
                grCot.Row = FixedRow

                grCot.Col = 0
                grCot.ColAlignment(0) = 2
                grCot.Text = .TipoMovimentacao
                ' * ---------------------------------------------------------------------------
                grCot.Col = 1
                grCot.ColAlignment(1) = 0
                ' Column 1 is not a field of the record; it is looked up from the type code for
                ' each row.
                grCot.Text = CR77Lib.oModObj.CR_fGetDescrTpMov(VB6SpecialMethods.ByVal6(Of String)(.TipoMovimentacao))
                ' * ---------------------------------------------------------------------------
                grCot.Col = 2
                grCot.ColAlignment(2) = 2
                ' Dates are shown as day/month/year text, and the edit paths read this text back
                ' into P_hmvData.
                grCot.Text = VB6Methods.Format6(.DataMovimentacao, "dd/mm/yyyy", 0, 0)
                ' * --------------------------------------------------------------------------
                grCot.Col = 3
                grCot.ColAlignment(3) = 2
                grCot.Text = .CodMovimCAGED
                ' * --------------------------------------------------------------------------
                grCot.Col = 4
                grCot.ColAlignment(4) = 2
                grCot.Text = .CodMovimRAIS
                ' * --------------------------------------------------------------------------
                grCot.Col = 5
                grCot.ColAlignment(5) = 2
                grCot.Text = .CodMovimREMAG
                ' * --------------------------------------------------------------------------
                grCot.Col = 6
                grCot.ColAlignment(6) = 2
                grCot.Text = .CodMovimESocial
                ' * --------------------------------------------------------------------------
                grCot.Col = 7
                grCot.ColAlignment(7) = 2
                grCot.Text = .CodEmpresa
                ' * --------------------------------------------------------------------------
                grCot.Col = 8
                grCot.ColAlignment(8) = 2
                grCot.Text = CStr(.NroFilial)
                ' * --------------------------------------------------------------------------
                grCot.Col = 9
                grCot.ColAlignment(9) = 2
                grCot.Text = .NroMatrExterno
                ' * --------------------------------------------------------------------------
                grCot.Col = 10
                grCot.ColAlignment(10) = 2
                grCot.Text = .NroRegistro
                ' * --------------------------------------------------------------------------
                If HSIS.CustomID = "CST0139" Then
                    grCot.Col = 11
                    ' Appending "" turns a Null or Nothing value into an empty string before it
                    ' goes into the cell.
                    grCot.Text = .NroDocumento & ""
                    grCot.ColAlignment(11) = 2
                    grCot.Col = 12
                    grCot.Text = VB6Methods.Format6(.DataDocumento, "dd/mm/yyyy", 0, 0) & ""
                    grCot.ColAlignment(12) = 2
                    grCot.Col = 13
                    grCot.Text = .TipoDocumento & ""
                    grCot.ColAlignment(13) = 2
                    grCot.Col = 14
                    grCot.Text = .ObservacaoDocumento & ""
                    grCot.ColAlignment(14) = 2
                    grCot.Col = 15
                    If I_TpMatrESocial = 1 Then
                        grCot.Text = .ESMatrESocial
                    Else
                        grCot.Text = .ESMatrESocialTx
                    End If
                    grCot.ColAlignment(15) = 2
                Else
                    grCot.Col = 11
                    If I_TpMatrESocial = 1 Then
                        grCot.Text = .ESMatrESocial
                    Else
                        grCot.Text = .ESMatrESocialTx
                    End If
                    grCot.ColAlignment(11) = 2
                    grCot.Col = 12
                    grCot.Text = .Reserva
                End If
                ' * --------------------------------------------------------------------------
                FixedRow = FixedRow + 1
                ' Grows the grid one row at a time once the blank rows run out: with 20 rows
                ' NumRows starts at 19, after row 19 is written FixedRow is 20, so Rows becomes 21
                ' and row 20 is ready for the next record.
                If FixedRow > NumRows Then
                    NumRows = FixedRow
                    grCot.Rows = NumRows + 1
                End If
                ' LeProximo moves to the next record and sets Retorno; the loop stops at the first
                ' nonzero value.
                Call .LeProximo()
            Loop
        End With

        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
        Exit Sub
ErrorLabel:
        ' Code 5 from CR_TrataErros skips the failing statement and goes on filling; any other
        ' value stops filling and keeps the rows written so far.
        iRet = CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Exibição da Tela")
        If iRet = 5 Then
            Resume Next
        End If
        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
    End Sub

    ''' <summary>
    ''' Designer constructor: InitializeComponents runs InitializeComponent with
    ''' ObjectIsInitializing set, and clears the flag afterwards.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        InitializeComponents()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub InitializeComponents()
        Me.ObjectIsInitializing = True
        InitializeComponent()
        Me.ObjectIsInitializing = False
    End Sub
End Class
