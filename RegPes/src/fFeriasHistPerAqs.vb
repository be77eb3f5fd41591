' Keeps a person's vacation acquisition-period history (períodos aquisitivos). The user picks a
' matrícula with CRMATR1. sMostraGrid then loads that person's periods from oHstFA into the
' 11-column grCot, and a row click arms the toolbar for edit, delete or the cmdComplem detail.
' Inserts and edits go to the modal fFeriasHistPerAqsEdita through A_ADM properties; when
' P_CodRetorno comes back true they are saved with oHstFA.Salva, audited and redrawn. A delete
' removes the period through oHstFA and its taken periods through oHstFG, inside one transaction
' unless HSIS.BDClasse is 2. A blank column 0 on the current row is the shared test for "no record
' here", and a Cancela toolbar click is the usual way the toolbar and selector return to idle.
Imports VBLibrary

Friend Class fFeriasHistPerAqs
    Inherits VBLibrary.VB6Form

    ''' <summary>
    ''' Set to True while Form_Load starts the matrícula selector and cleared to 0 once the start
    ''' succeeds; no other code in this form reads it.
    ''' </summary>
    Private lfLoading As Short

    ''' <summary>
    ''' Data object for the acquisition periods. It feeds the grid through MontaSet/LeProximo, saves
    ''' through Salva and deletes through Exclui, and is always keyed by A_ADM.P_hfaCodPessoa plus
    ''' the period start.
    ''' </summary>
    Private oHstFA As New oHistFerAqs
    ''' <summary>
    ''' Data object for the taken periods, used here only by sExclui to remove the taken periods of
    ''' a deleted acquisition period.
    ''' </summary>
    Private oHstFG As New oHistFerGozo
    ''' <summary>
    ''' Privilege index loaded from A_Priv.HistFerias in Form_Load and passed to every
    ''' CR_f76ChecaUsrPriv check for include, edit, delete and print.
    ''' </summary>
    Private lsUsrPrivInd As String = ""

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub InitializeComponents()
        MyBase.ObjectIsInitializing = True
        InitializeComponent()
        MyBase.ObjectIsInitializing = False
    End Sub

    ''' <summary>
    ''' Opens the taken-period detail for the selected row. It passes the period start (column 0)
    ''' and end (column 1) through A_ADM.P_hfaData and P_hfaData1.
    ''' </summary>
    Private Sub cmdComplem_Click() Handles cmdComplem.Click

        grCot.Col = 0
        ' A blank start date means the current row holds no record, for example the spare rows
        ' sMostraGrid leaves below the data, so nothing is opened.
        If Trim(grCot.Text) = "" Then Exit Sub

        A_ADM.P_hfaData = grCot.Text

        grCot.Col = 1
        A_ADM.P_hfaData1 = grCot.Text

        MousePointer = VBRUN.MousePointerConstants.vbHourglass

        ' The form is shown modally, so the lines below run only after the detail form has been
        ' closed.
        fFeriasPeriodoGozo.Show(VBRUN.FormShowConstants.vbModal)

        VB6Methods.DoEvents6()
        Refresh()

        ' Simulating a Cancela click routes through CRTBAR1_Clicado and restores the idle toolbar
        ' and unlocks CRMATR1, undoing what grCot_Click set up.
        CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.tbrCancela)

        MousePointer = VBRUN.MousePointerConstants.vbDefault

    End Sub

    ''' <summary>
    ''' Deletes the selected acquisition period and its taken periods after a privilege check and a
    ''' confirmation, then audits and redraws the grid. It is called only from the EXCLUI toolbar
    ''' case.
    ''' </summary>
    Private Sub sExclui()
        '--------------------------------------------------------------
        'Objetivo: Dar a ordem de exclusão do perído aquisitivo selec.
        'Parâmetros: nenhum
        'Retorno: nenhum
        ''--------------------------------------------------------------

        'Verifica se Tem Privilégio para esta Opção
        If (CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crPrivExclui, 0)) = False Then Exit Sub

        'Desativa Botões de Edição e Exclusão
        CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.tbrEdita, CRToolBar80.crEnumTBBotaoStatus.tbrInativo)
        ' The toolbar is reset and the selector unlocked before the confirmation, so the form ends
        ' in the same idle state whether the user confirms, declines or the delete fails.
        CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.tbrCancela, CRToolBar80.crEnumTBBotaoStatus.tbrInativo)
        CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.tbrExclui, CRToolBar80.crEnumTBBotaoStatus.tbrInativo)
        CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.tbrInclui, CRToolBar80.crEnumTBBotaoStatus.tbrAtivo)

        'Libera Matrícula
        CRMATR1.CR_iBloqueado = False

        ' Tells the error handler whether a transaction may be open and so needs a rollback; it
        ' stays 0 until just after BeginTrans.
        Dim lError As Short = 0
        Dim liAnswer As Short
        Dim liRetorno As Short

        'Chamada de mensagem de confirmação
        liAnswer = oErr.CR_Msg(12, 292, "Exclusão")
        ' Only an answer of 6 proceeds; any other answer falls to the Exit Sub below with nothing
        ' changed.
        If liAnswer = 6 Then

            On Error GoTo Err_sExclui

            MousePointer = VBRUN.MousePointerConstants.vbHourglass

            grCot.Col = 0
            ' The key comes from column 0 of the grid's current row, which is still the row picked
            ' by grCot_Click.
            A_ADM.P_hfaData = grCot.Text

            '----------------------
            'Rotinas de gravação
            If HSIS.BDClasse <> 2 Then HSIS.BDConexao.BeginTrans()

            ' Assigning True to a Short stores -1, which is nonzero, so the If lError test in
            ' Err_sExclui sees the flag as set.
            lError = True

            'Exclui Períodos Gozados e os dados do período Aquisitivo. Não observa Go
            'Portanto, Exclui primeiro os períodos Aquisitivos e depois os perídos gozados.
            With oHstFA
                .CodPessoa = A_ADM.P_hfaCodPessoa
                .InicPerAquisitivo = A_ADM.P_hfaData

                ' The acquisition period is deleted first and its taken periods second. Both
                ' deletes run in the same transaction, so the order only matters when no
                ' transaction is opened.
                .Exclui()

                ' Any nonzero Retorno rolls back and leaves without audit or redraw, so the grid
                ' still shows the row.
                If (.Retorno = 0) = False Then
                    'Cancela Transação
                    If HSIS.BDClasse <> 2 Then HSIS.BDConexao.RollbackTrans()
                    MousePointer = VBRUN.MousePointerConstants.vbDefault
                    Exit Sub
                End If
            End With

            'Exlui Períodos Gozados
            With oHstFG
                ' Uses the same person and period start as the oHstFA delete above, so the taken
                ' periods removed are those of the period just deleted.
                .CodPessoa = A_ADM.P_hfaCodPessoa
                .InicPerAquisitivo = A_ADM.P_hfaData

                'exclui os periodos gozados
                .TotalSet = True

                .Exclui()
                If (.Retorno = 0) = False Then
                    'Cancela Transação
                    If HSIS.BDClasse <> 2 Then HSIS.BDConexao.RollbackTrans()
                    MousePointer = VBRUN.MousePointerConstants.vbDefault
                    Exit Sub
                End If

            End With
            ' The commit happens only after both deletes returned 0. When BDClasse is 2 no
            ' transaction is opened, so a failure in the second delete leaves the first delete in
            ' place.
            If HSIS.BDClasse <> 2 Then HSIS.BDConexao.CommitTrans()
            'Libera Protecao de Erro (End Go)
            lError = 0

            'Audita
            oAudit.CR_Registra("Hist. Férias/Exclui/Matr.: " & A_ADM.P_hfaMatricula)

            'Redesenha o Grid
            sMostraGrid()

            MousePointer = VBRUN.MousePointerConstants.vbDefault

            ' This exit keeps the successful path from falling into the error label below.
            Exit Sub
        End If
        Exit Sub

Err_sExclui:

        'Processa Erros
        liRetorno = oErr.CR_TrataErros(Err().Number, ErrorToString(), 0, "Atualização")
        ' A result of 4 from CR_TrataErros retries the statement that raised the error; any other
        ' result ends the delete.
        If liRetorno = 4 Then Resume

        'Cancela Transacao (End Go)
        If lError Then
            ' The rollback runs only when the error came after BeginTrans and before the commit
            ' cleared lError; an error raised before then needs no rollback.
            If HSIS.BDClasse <> 2 Then HSIS.BDConexao.RollbackTrans()
        End If

        MousePointer = VBRUN.MousePointerConstants.vbDefault

    End Sub

    ''' <summary>
    ''' Forwards errors raised by the matrícula selector to the shared error display with style 16.
    ''' </summary>
    Private Sub CRMATR1_Erro(ByVal CodErro As Integer, ByVal Descricao As String, ByVal Onde As String, ByVal Tipo As Short) Handles CRMATR1.Erro

        Dim liNumBotoes As Short

        liNumBotoes = oErr.CR_ExibeErros(CodErro, Descricao, 16, Onde, Tipo)

    End Sub

    ''' <summary>
    ''' When Status is true, the chosen person's codes are copied into the A_ADM fields that every
    ''' other method here reads, and the grid is loaded. When Status is false, the grid is emptied,
    ''' the person fields get sentinel values and the selector is restarted.
    ''' </summary>
    Private Sub CRMATR1_Resposta(ByVal Status As Boolean) Handles CRMATR1.Resposta
        '----------------------------------------------------------
        'Objetivo: Verificar se há resposta do usuário
        ' quando da digitação de uma Matrícula Válida.
        'Retorna: TRUE - existe matrícula escolhida pelo usuário
        '         FALSE - não há matrícula marcada pelo usuário
        '----------------------------------------------------------
        VB6Methods.DoEvents6()   'Libera o processamento

        'Verifica o Status da Resposta
        If Status Then

            'Obtém a Matrícula digitada
            A_ADM.P_hfaCodAgrupMatr = CRMATR1.CR_oCodAgrupMatr
            A_ADM.P_hfaCodPessoa = CRMATR1.CR_oCodPessoa
            A_ADM.P_hfaMatricula = CRMATR1.CR_oMatricula
            A_ADM.P_hfaNroFilial = CRMATR1.CR_oNroFilial
            A_ADM.P_hfaNomePessoa = CRMATR1.CR_oNomePessoa

            'Mostra o Grid Preenchido
            sMostraGrid()

            ' Only Refresh and Inclui are enabled here; Edita and Exclui wait until a row is
            ' clicked in grCot_Click.
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.tbrRefresh, CRToolBar80.crEnumTBBotaoStatus.tbrAtivo)
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.tbrInclui, CRToolBar80.crEnumTBBotaoStatus.tbrAtivo)


            Exit Sub
        End If

        'Limpa a Flexgrid
        MousePointer = VBRUN.MousePointerConstants.vbHourglass

        'Redimensiona o Grid
        grCot.Rows = 1
        ' Setting Rows to 1 drops all data rows, and the second assignment refills the grid with
        ' blank rows to its visible height, for example Height 2300 / 230 = 10 rows.
        grCot.Rows = grCot.Height / 230

        ' -1 marks that no person or matrícula is selected.
        A_ADM.P_hfaCodPessoa = -1
        A_ADM.P_hfaMatricula = -1
        A_ADM.P_hfaNroFilial = 0

        ' Cancela also releases the selector lock, which is needed before the selector is
        ' restarted below.
        CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.tbrCancela)

        MousePointer = VBRUN.MousePointerConstants.vbDefault

        CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.tbrRefresh, CRToolBar80.crEnumTBBotaoStatus.tbrInativo)
        CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.tbrInclui, CRToolBar80.crEnumTBBotaoStatus.tbrInativo)


        CRLibMatric.MATRIC.Candidato = 0
        ' Candidato is cleared before CR_fStartMATRIC restarts the selector for a new matrícula.
        CRLibMatric.CR_fStartMATRIC(CRMATR1)
        MousePointer = VBRUN.MousePointerConstants.vbDefault

    End Sub

    ''' <summary>
    ''' Dispatches toolbar buttons by Key. Any runtime error in a case, such as a non-numeric grid
    ''' cell in EDITA, is shown by Err_CRTBAR1_Clicado, which then resumes at Sai_CRTBAR1_Clicado to
    ''' reset the mouse pointer.
    ''' </summary>
    Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado

        On Error GoTo Err_CRTBAR1_Clicado

        Select Case Button.Key

            Case "SAI"
                ' Exit Sub skips the pointer reset at the label, which is not needed once the form
                ' is unloaded.
                VB6Methods.Unload6(Me)
                Exit Sub

            Case "INCLUI"
                '----------------------------------------------------
                ' Inclusão de Novo Registro
                '----------------------------------------------------
                'Verifica Privilégio para o grupo
                If (CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crPrivModifica, 0)) = False Then Exit Sub

                ' Mode 1 is passed to the edit form as an insert; the EDITA case and
                ' grCot_DblClick pass 0 for an edit.
                A_ADM.P_ModoOperacao = 1 'Indica Inclusão
                MousePointer = VBRUN.MousePointerConstants.vbHourglass
                fFeriasHistPerAqsEdita.Show(VBRUN.FormShowConstants.vbModal)
                VB6Methods.DoEvents6()
                Refresh()
                ' After the modal form closes, a true P_CodRetorno is taken as confirmation, and
                ' the period fields it left in A_ADM are copied into oHstFA.
                If A_ADM.P_CodRetorno Then

                    With oHstFA
                        .CodPessoa = A_ADM.P_hfaCodPessoa
                        .InicPerAquisitivo = A_ADM.P_hfaData
                        .FimPerAquisitivo = A_ADM.P_hfaData1
                        .QtdeDiasDireito = A_ADM.P_hfaDiasDireito
                        .QtdeFaltas = A_ADM.P_hfaFaltas
                        .QtdeDiasPerdidos = A_ADM.P_hfaDiasPerdidos
                        .DiasSaldo = A_ADM.P_hfaDiasSaldo
                        .DiasAntecipacao = A_ADM.P_hfaDiasAntec
                        .CodEmpresa = A_ADM.P_hfaCmpStr2
                        .NroFilial = A_ADM.P_hfaCmpInt1
                        .NroMatrExterno = A_ADM.P_hfaCmpLng1
                        .NroRegistro = A_ADM.P_hfaCmpLng2

                        ' The argument follows P_ModoOperacao: Salva(1) here for an insert, and
                        ' Salva(0) in the edit paths.
                        .Salva(1)

                        ' Only codes above 2 are shown to the user; 1 or 2 end silently with no
                        ' audit.
                        If .Retorno > 2 Then

                            oErr.CR_Msg(.Retorno, 16, "Salva")

                        ElseIf .Retorno = 0 Then

                            'Audita
                            oAudit.CR_Registra("Hist. Férias/Inclui/Matr.: " & A_ADM.P_hfaMatricula)

                            'Redesenha o Grid
                            sMostraGrid()

                        End If
                    End With

                    'Redesenha o Grid
                    sMostraGrid()

                End If
            Case "EDITA"
                '-------------------------------------------------------
                'Edição de Registro
                '-------------------------------------------------------
                grCot.Col = 0
                ' A blank start date means no record row is selected, so the toolbar is simply
                ' reset.
                If Trim(grCot.Text) = "" Then   'chegou ao fim
                    CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.tbrCancela)
                    Exit Sub
                Else
                    If (CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crPrivModifica, 0)) = False Then Exit Sub
                End If

                MousePointer = VBRUN.MousePointerConstants.vbHourglass
                ' Columns 0 to 10 are read in the same order sMostraGrid writes them, so the edit
                ' form opens with the row's current values.
                A_ADM.P_hfaData = grCot.Text

                grCot.Col = 1
                A_ADM.P_hfaData1 = grCot.Text

                grCot.Col = 2
                ' CType raises an error on a blank or non-numeric cell, which sends control to
                ' Err_CRTBAR1_Clicado before the edit form opens.
                A_ADM.P_hfaDiasDireito = CType(grCot.Text, Short)

                grCot.Col = 3
                A_ADM.P_hfaFaltas = CType(grCot.Text, Short)

                grCot.Col = 4
                A_ADM.P_hfaDiasPerdidos = CType(grCot.Text, Short)

                grCot.Col = 5
                A_ADM.P_hfaDiasSaldo = CType(grCot.Text, Single)

                grCot.Col = 6
                A_ADM.P_hfaDiasAntec = CType(grCot.Text, Single)

                grCot.Col = 7
                A_ADM.P_hfaCmpStr2 = grCot.Text

                grCot.Col = 8
                A_ADM.P_hfaCmpInt1 = CType(grCot.Text, Short)

                grCot.Col = 9
                A_ADM.P_hfaCmpLng1 = CType(grCot.Text, Integer)

                grCot.Col = 10
                If IsDBNull(grCot.Text) Then
                    A_ADM.P_hfaCmpLng2 = 0
                Else
                    ' Val turns text with no leading number into 0, and "123x" into 123, so an
                    ' empty registration column still loads.
                    A_ADM.P_hfaCmpLng2 = CInt(Val(grCot.Text))
                End If

                ' Mode 0 marks an edit.
                A_ADM.P_ModoOperacao = 0 'Indica Edição

                fFeriasHistPerAqsEdita.Show(VBRUN.FormShowConstants.vbModal)
                VB6Methods.DoEvents6()
                Refresh()
                If A_ADM.P_CodRetorno Then

                    With oHstFA
                        .CodPessoa = A_ADM.P_hfaCodPessoa
                        .InicPerAquisitivo = A_ADM.P_hfaData
                        .FimPerAquisitivo = A_ADM.P_hfaData1
                        .QtdeDiasDireito = A_ADM.P_hfaDiasDireito
                        .QtdeFaltas = A_ADM.P_hfaFaltas
                        .QtdeDiasPerdidos = A_ADM.P_hfaDiasPerdidos
                        .DiasSaldo = A_ADM.P_hfaDiasSaldo
                        .DiasAntecipacao = A_ADM.P_hfaDiasAntec
                        .CodEmpresa = A_ADM.P_hfaCmpStr2
                        .NroFilial = A_ADM.P_hfaCmpInt1
                        .NroMatrExterno = A_ADM.P_hfaCmpLng1
                        .NroRegistro = A_ADM.P_hfaCmpLng2

                        .Salva(0)

                        If .Retorno > 2 Then

                            oErr.CR_Msg(.Retorno, 16, "Salva")

                            'Retorno zero
                        ElseIf .Retorno = 0 Then

                            'Audita
                            oAudit.CR_Registra("Hist. Férias/Edita/Matr.: " & A_ADM.P_hfaMatricula)

                            'Redesenha o Grid
                            sMostraGrid()

                        End If

                    End With

                End If

                ' Cancela runs after the edit whatever the outcome, returning the toolbar to idle
                ' and unlocking the selector.
                CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.tbrCancela)

            Case "EXCLUI"
                '----------------------------------------------
                'Exclusão de Registro
                '-----------------------------------------------
                sExclui()

            Case "CANCELA"
                '----------------------------------------------
                'Cancela Sair de Edição
                '----------------------------------------------
                CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.tbrEdita, CRToolBar80.crEnumTBBotaoStatus.tbrInativo)
                CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.tbrCancela, CRToolBar80.crEnumTBBotaoStatus.tbrInativo)
                CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.tbrExclui, CRToolBar80.crEnumTBBotaoStatus.tbrInativo)
                ' This leaves only Inclui active among the edit buttons, the same state sExclui
                ' sets.
                CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.tbrInclui, CRToolBar80.crEnumTBBotaoStatus.tbrAtivo)

                'Libera Matricula
                CRMATR1.CR_iBloqueado = False

            Case "IMPRIME"

                'Verifica Privilégio para a Impressão
                If (CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crPrivImprime, 0)) = False Then Exit Sub

                MousePointer = VBRUN.MousePointerConstants.vbHourglass
                ' The print form opens modeless, so this handler returns at once while that form
                ' stays open.
                fHstPAqsImp.Show(VBRUN.FormShowConstants.vbModeless)
                VB6Methods.DoEvents6()
                Refresh()
                MousePointer = VBRUN.MousePointerConstants.vbDefault

        End Select

Sai_CRTBAR1_Clicado:

        MousePointer = VBRUN.MousePointerConstants.vbDefault

        Exit Sub

Err_CRTBAR1_Clicado:

        ' The error is shown and control resumes at the exit label, so the mouse pointer is always
        ' restored.
        oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Operação", 0)

        Resume Sai_CRTBAR1_Clicado
    End Sub

    ''' <summary>
    ''' Sets up the toolbar, the grid layout and the data connections, then starts the matrícula
    ''' selector. If the selector fails to start, the form unloads itself.
    ''' </summary>
    Private Sub Form_Load() Handles MyBase.Load
        'Carrega Formulário

        setaHelpContextID(Me)

        ' The form takes the icon of FMDI.
        Icon = FMDI.Icon

        'Inicializa Privilégio de Usuário/Programa
        lsUsrPrivInd = A_Priv.HistFerias

        'Indica a Conexão do ADO
        oHstFA.BD = HSIS.BDConexao
        ' Both data objects share HSIS.BDConexao, so the BeginTrans/CommitTrans in sExclui on that
        ' connection covers the deletes of both.
        oHstFA.TipoBanco = HSIS.BDClasse
        oHstFG.BD = HSIS.BDConexao
        oHstFG.TipoBanco = HSIS.BDClasse

        CRTBAR1.CR_MostraTitulo(HSIS.MostraTituloTBar) 'a janela possui barra de ferramentas
        CRTBAR1.CR_SetBarra("2222221")

        ' Refresh stays inactive until a matrícula is chosen in CRMATR1_Resposta.
        CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.tbrRefresh, CRToolBar80.crEnumTBBotaoStatus.tbrInativo)

        '---------------------------------------
        'Trata Características do Formulário
        '---------------------------------------
        Left = 45
        ' Fixed position near the top-left of the container.
        Top = 45


        '---------------------------------------
        'Carga inicial do grid
        '---------------------------------------
        'Número Máximo de Colunas
        grCot.Cols = 11
        'Número Máximo de Linhas
        grCot.Rows = grCot.Height / 230
        'Alinhamento
        grCot.FixedAlignment(0) = VBRUN.AlignmentConstants.vbCenter
        ' The 11 columns set above match the 11 fields each row carries, indexed 0 to 10.
        grCot.FixedAlignment(1) = VBRUN.AlignmentConstants.vbCenter
        grCot.FixedAlignment(2) = VBRUN.AlignmentConstants.vbCenter
        grCot.FixedAlignment(3) = VBRUN.AlignmentConstants.vbCenter
        grCot.FixedAlignment(4) = VBRUN.AlignmentConstants.vbCenter
        grCot.FixedAlignment(5) = VBRUN.AlignmentConstants.vbCenter
        grCot.FixedAlignment(6) = VBRUN.AlignmentConstants.vbCenter
        grCot.FixedAlignment(7) = VBRUN.AlignmentConstants.vbCenter
        grCot.FixedAlignment(8) = VBRUN.AlignmentConstants.vbCenter
        grCot.FixedAlignment(9) = VBRUN.AlignmentConstants.vbCenter
        grCot.FixedAlignment(10) = VBRUN.AlignmentConstants.vbCenter
        grCot.ColWidth(0) = 1125
        grCot.ColWidth(1) = 1125
        grCot.ColWidth(2) = 750
        grCot.ColWidth(3) = 625
        grCot.ColWidth(4) = 750
        grCot.ColWidth(5) = 750
        grCot.ColWidth(6) = 750
        grCot.ColWidth(7) = 750
        grCot.ColWidth(8) = 625
        grCot.ColWidth(9) = 1375
        grCot.ColWidth(10) = 1375
        '
        grCot.Row = 0
        ' Row 0 is the header. The column order here is the one sMostraGrid writes and the EDITA
        ' and double-click paths read back.
        grCot.Col = 0
        grCot.Text = "Início"
        grCot.Col = 1
        grCot.Text = "Fim"
        grCot.Col = 2
        grCot.Text = "Direito"
        grCot.Col = 3
        grCot.Text = "Faltas"
        grCot.Col = 4
        grCot.Text = "Perda"
        grCot.Col = 5
        grCot.Text = "Saldo"
        grCot.Col = 6
        grCot.Text = "Antecip"
        grCot.Col = 7
        grCot.Text = "Empresa"
        grCot.Col = 8
        grCot.Text = "Filial"
        grCot.Col = 9
        grCot.Text = "Matrícula"
        grCot.Col = 10
        grCot.Text = "Nro. Registro"

        ' Marks that the form is still loading while the selector is configured and started.
        lfLoading = True

        With MATRIC
            ' Limits the selector to natural persons of any last status and allows picking from
            ' its grid.
            .Cadastro = CRSelMat80.crEnumTipoCadastro.tpCadCRConsultas   'Usar a Consulta de Pessoas CR80
            .Pessoa = CRSelMat80.crEnumTipoPessoa.tpPessoaFisi    'Apenas Fisica
            .Situacao = CRSelMat80.crEnumUltimaSituacao.ULT_SIT_TODAS    'Todas as Cadastradas
            .PermiteSelecao = True  'Libera seleção pela grid

            'Incializa a Seleção de Matrícula no CR80
            If CR_fStartMATRIC(CRMATR1) = False Then
                ' If the selector cannot start, the form closes and lfLoading is left set.
                VB6Methods.Unload6(Me)
                Exit Sub
            End If
            lfLoading = 0

        End With

    End Sub

    ''' <summary>
    ''' Errors are ignored while closing; the pointer is only toggled.
    ''' </summary>
    Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload

        On Error Resume Next  'Sem tratadores

        MousePointer = VBRUN.MousePointerConstants.vbHourglass

        MousePointer = VBRUN.MousePointerConstants.vbDefault

    End Sub

    ''' <summary>
    ''' Selects a record row for action. It enables Edita, Cancela and Exclui, disables Inclui and
    ''' locks the matrícula selector so the person cannot change while a row is selected. A blank
    ''' row resets everything through Cancela instead.
    ''' </summary>
    Private Sub grCot_Click() Handles grCot.Click

        grCot.Col = 0
        If Trim(grCot.Text) = "" Then

            CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.tbrCancela)

            ' cmdComplem is enabled only while a record row is selected.
            Me.cmdComplem.Enabled = False
            Exit Sub
        Else
            Me.cmdComplem.Enabled = True
        End If



        CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.tbrEdita, CRToolBar80.crEnumTBBotaoStatus.tbrAtivo)
        CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.tbrInclui, CRToolBar80.crEnumTBBotaoStatus.tbrInativo)
        CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.tbrCancela, CRToolBar80.crEnumTBBotaoStatus.tbrAtivo)
        CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.tbrExclui, CRToolBar80.crEnumTBBotaoStatus.tbrAtivo)

        ' Locking the selector keeps A_ADM.P_hfaCodPessoa fixed for the selected row; Cancela and
        ' sExclui release it.
        CRMATR1.CR_iBloqueado = True

        'Bloqueio efetivo da Flexgrid
        grCot.Col = 0
        ' Extending ColSel from column 0 to the last column highlights the whole row.
        grCot.ColSel = grCot.Cols - 1

    End Sub

    ''' <summary>
    ''' Edits the double-clicked row in the same way as the EDITA toolbar case. Here the privilege
    ''' check comes before the blank-row test, and errors go to a local handler that can retry.
    ''' </summary>
    Private Sub grCot_DblClick() Handles grCot.DblClick


        ' Without the modify privilege the double-click does nothing.
        If (CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crPrivModifica, 0)) = False Then Exit Sub


        '----------------------------------------------------------------
        'NOTA: Se a opção no Menu de Contexto <Edição> estiver Habilitado
        'então, esta rotina é executada
        '----------------------------------------------------------------

        grCot.Col = 0
        ' A blank start date means no record row, so the toolbar is reset and nothing is edited.
        If Trim(grCot.Text) = "" Then   'chegou ao fim
            CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.tbrCancela)
            MousePointer = VBRUN.MousePointerConstants.vbDefault
            Exit Sub
        End If

        ' The handler is armed only after the blank-row exit, so errors from the cell conversions
        ' below reach Err_grCot_DblClick.
        On Error GoTo Err_grCot_DblClick

        Dim liRetorno As Short

        MousePointer = VBRUN.MousePointerConstants.vbHourglass
        A_ADM.P_hfaData = grCot.Text

        grCot.Col = 1
        A_ADM.P_hfaData1 = grCot.Text

        grCot.Col = 2
        A_ADM.P_hfaDiasDireito = CType(grCot.Text, Short)

        grCot.Col = 3
        A_ADM.P_hfaFaltas = CType(grCot.Text, Short)

        grCot.Col = 4
        A_ADM.P_hfaDiasPerdidos = CType(grCot.Text, Short)

        grCot.Col = 5
        A_ADM.P_hfaDiasSaldo = CType(grCot.Text, Single)

        grCot.Col = 6
        A_ADM.P_hfaDiasAntec = CType(grCot.Text, Single)

        grCot.Col = 7
        A_ADM.P_hfaCmpStr2 = grCot.Text

        grCot.Col = 8
        A_ADM.P_hfaCmpInt1 = CType(grCot.Text, Short)

        grCot.Col = 9
        A_ADM.P_hfaCmpLng1 = CType(grCot.Text, Integer)

        grCot.Col = 10
        If IsDBNull(grCot.Text) Then
            A_ADM.P_hfaCmpLng2 = 0
        Else
            A_ADM.P_hfaCmpLng2 = CInt(Val(grCot.Text))
        End If

        A_ADM.P_ModoOperacao = 0 'Indica Edição

        fFeriasHistPerAqsEdita.Show(VBRUN.FormShowConstants.vbModal)
        VB6Methods.DoEvents6()
        Refresh()

        ' A true P_CodRetorno after the modal form closes is taken as confirmation to save the
        ' edited values.
        If A_ADM.P_CodRetorno Then

            With oHstFA
                .CodPessoa = A_ADM.P_hfaCodPessoa
                .InicPerAquisitivo = A_ADM.P_hfaData
                .FimPerAquisitivo = A_ADM.P_hfaData1
                .QtdeDiasDireito = A_ADM.P_hfaDiasDireito
                .QtdeFaltas = A_ADM.P_hfaFaltas
                .QtdeDiasPerdidos = A_ADM.P_hfaDiasPerdidos
                .DiasSaldo = A_ADM.P_hfaDiasSaldo
                .DiasAntecipacao = A_ADM.P_hfaDiasAntec
                .CodEmpresa = A_ADM.P_hfaCmpStr2
                .NroFilial = A_ADM.P_hfaCmpInt1
                .NroMatrExterno = A_ADM.P_hfaCmpLng1
                .NroRegistro = A_ADM.P_hfaCmpLng2

                .Salva(0)

                If .Retorno > 2 Then

                    liRetorno = oErr.CR_Msg(.Retorno, 16, "Salva")

                ElseIf .Retorno = 0 Then

                    'Audita
                    oAudit.CR_Registra("Hist. Férias/Edita/Matr.: " & A_ADM.P_hfaMatricula)

                    'Redesenha o Grid
                    sMostraGrid()

                End If

            End With

        End If

        ' The toolbar returns to idle after the edit whether it was saved or not.
        CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.tbrCancela)

        MousePointer = VBRUN.MousePointerConstants.vbDefault


        Exit Sub

Err_grCot_DblClick:

        liRetorno = oErr.CR_TrataErros(Err().Number, ErrorToString(), 0, "Atualização")

        ' A result of 4 retries the failing statement, for example a conversion of a bad cell; any
        ' other result abandons the edit.
        If liRetorno = 4 Then Resume

        MousePointer = VBRUN.MousePointerConstants.vbDefault

    End Sub

    ''' <summary>
    ''' Rebuilds grCot from oHstFA for the person in A_ADM.P_hfaCodPessoa. It writes one row per
    ''' record starting at row 1 and grows the grid when the records pass its visible height.
    ''' </summary>
    Private Sub sMostraGrid()
        'MOSTRA o Histórico de Férias do Colaborador
        '-------------------------------------------------------
        'Carga do Grid
        '-------------------------------------------------------
        Dim liLinha As Short
        Dim liUltLinha As Short
        Dim liRetorno As Short

        On Error GoTo Err_sMostraGrid

        MousePointer = VBRUN.MousePointerConstants.vbHourglass

        'Redimensiona o Grid
        With grCot
            .Rows = 1
            ' This resize divides by 235, while Form_Load and CRMATR1_Resposta divide by 230, so
            ' the blank row count here can differ from theirs for the same Height.
            .Rows = .Height / 235
        End With

        ' O grid estava sendo mostrado desabilitado, não sei porque
        grCot.Enabled = True

        'Obtém o Total de Registros Retornados
        With oHstFA
            .CodPessoa = A_ADM.P_hfaCodPessoa
            .TotalSet = True
            ' TotalSet is set before MontaSet opens the record set for the person.
            .MontaSet()
            ' Any nonzero Retorno leaves the grid with only the header and blank rows, so the
            ' blank-row checks elsewhere see no records.
            If .Retorno Then
                MousePointer = VBRUN.MousePointerConstants.vbDefault
                Exit Sub
            End If
        End With

        'Processamento
        liLinha = 1
        ' liUltLinha is the last row index available; row 0 is the header, so data starts at
        ' liLinha = 1.
        liUltLinha = CShort(grCot.Rows - 1)

        With oHstFA
            ' Retorno stays 0 while records remain; LeProximo at the end of each pass updates it,
            ' which ends the loop after the last record.
            Do While .Retorno = 0

                grCot.Row = liLinha
                grCot.Col = 0
                grCot.ColAlignment(0) = VBRUN.AlignmentConstants.vbCenter
                ' Dates are written as dd/mm/yyyy text, and that text is what the edit paths copy
                ' back into P_hfaData and P_hfaData1.
                grCot.Text = VB6Methods.Format6(.InicPerAquisitivo, "dd/mm/yyyy", 0, 0)

                grCot.Col = 1
                grCot.ColAlignment(1) = VBRUN.AlignmentConstants.vbCenter
                grCot.Text = VB6Methods.Format6(.FimPerAquisitivo, "dd/mm/yyyy", 0, 0)

                grCot.Col = 2
                grCot.ColAlignment(2) = VBRUN.AlignmentConstants.vbCenter
                grCot.Text = .QtdeDiasDireito

                grCot.Col = 3
                grCot.ColAlignment(3) = VBRUN.AlignmentConstants.vbCenter
                grCot.Text = .QtdeFaltas

                grCot.Col = 4
                grCot.ColAlignment(4) = VBRUN.AlignmentConstants.vbCenter
                grCot.Text = .QtdeDiasPerdidos

                grCot.Col = 5
                grCot.ColAlignment(5) = VBRUN.AlignmentConstants.vbCenter
                grCot.Text = .DiasSaldo

                grCot.Col = 6
                grCot.ColAlignment(6) = VBRUN.AlignmentConstants.vbCenter
                grCot.Text = .DiasAntecipacao

                grCot.Col = 7
                grCot.ColAlignment(7) = VBRUN.AlignmentConstants.vbCenter
                grCot.Text = .CodEmpresa

                grCot.Col = 8
                grCot.ColAlignment(8) = VBRUN.AlignmentConstants.vbCenter
                grCot.Text = .NroFilial

                grCot.Col = 9
                grCot.ColAlignment(9) = VBRUN.AlignmentConstants.vbCenter
                grCot.Text = .NroMatrExterno

                grCot.Col = 10
                grCot.ColAlignment(10) = VBRUN.AlignmentConstants.vbCenter
                grCot.Text = .NroRegistro

                'Prepara Próxima Linha
                liLinha = liLinha + 1

                'Último Registro Abaixo
                If liLinha > liUltLinha Then
                    ' With 10 rows (indexes 0 to 9), writing row 9 makes liLinha 10, which is more
                    ' than 9, so Rows becomes 11. This keeps one blank row below the last record,
                    ' which the column-0 blank test relies on.
                    liUltLinha = liLinha
                    grCot.Rows = liUltLinha + 1 'Redimensiona a grid
                End If

                'Leitura Prévia do Próximo Registro
                .LeProximo()

            Loop
        End With

        MousePointer = VBRUN.MousePointerConstants.vbDefault

        Exit Sub

Err_sMostraGrid:
        liRetorno = oErr.CR_TrataErros(Err().Number, ErrorToString(), 0, "Exibição da Tela")
        ' A result of 5 skips the failing statement and continues, so one bad field does not stop
        ' the load; other results end the load with whatever rows were already written.
        If liRetorno = 5 Then Resume Next

        MousePointer = VBRUN.MousePointerConstants.vbDefault

    End Sub

End Class
