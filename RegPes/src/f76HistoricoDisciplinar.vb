' Lists and maintains the disciplinary history of one person, picked through the matriculation
' selector CRMATR1. Form_Load connects the history, motive and type objects and the picklist, lays
' out the grid and starts the selector. Its positive answer fills the grid in sMostraGrid, looking
' up type and motive text for each row. A grid click stores the row's date and type code in form
' fields, and together with lCodPessoa these form the record key that Edit and Delete act on
' later. The toolbar handler runs include, edit, delete, save, cancel and print, with liModoEdicao
' telling Salva whether the save is an insert, and lfLoading muting the change handlers while
' fields are filled by code.
Option Strict Off
Option Explicit On

Friend Class f76HistoricoDisciplinar
    Inherits VBLibrary.VB6Form

    ' Instanciação dos objetos que serão utilizados no form
    Dim oHist As New o76HistoricoDisciplinar
    ''' <summary>
    ''' Shared by fGetDescricaoMotivo and fGetClasseMotivo, so after either call it stays on the
    ''' last motive looked up, which sMostraGrid relies on when it reads NroPontos.
    ''' </summary>
    Dim oMot As New o76MotivoPunicao
    Dim oTipo As New o76TipoOcorDisciplinar

    ' Variáveis globais
    Dim lfLoading As Short
    ''' <summary>
    ''' Set to 1 by Include and 0 by Cancel, then passed to Salva; the audit text says "Inclui" only
    ''' for 1 and "Edita" for any other value.
    ''' </summary>
    Dim liModoEdicao As Short
    ''' <summary>
    ''' Privilege indicator for this screen, passed to every CR_f76ChecaUsrPriv call below.
    ''' </summary>
    Dim lsUsrPrivInd As String = ""

    ''' <summary>
    ''' Set to -1 when the selector returns without a selection.
    ''' </summary>
    Dim lCodPessoa As Integer
    Dim lMatricula As Integer
    ''' <summary>
    ''' Holds the date text of the clicked grid row; with sCodTipo and lCodPessoa it keys the
    ''' history lookups in Edit, Delete and fGetObservacao.
    ''' </summary>
    Dim dDataOcorrencia As Object
    Dim sCodTipo As String = ""
    ''' <summary>
    ''' 0 means the occurrence type does not suspend activity: the day count is disabled and not
    ''' validated, and the report model is 0 instead of 1.
    ''' </summary>
    Dim iSuspende As Short

    ''' <summary>
    ''' Index 0 opens the type picklist and any other index opens the motive picklist, as
    ''' cmdPList_Click shows.
    ''' </summary>
    Public cmdPlist As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        InitializeComponents()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub InitializeComponents()
        Me.ObjectIsInitializing = True
        InitializeComponent()
        cmdPlist = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)(New VBLibrary.VB6CommandButton() {cmdPlist_001, cmdPlist_000})
        Me.ObjectIsInitializing = False
    End Sub

    ''' <summary>
    ''' Sets PL1 up for the requested list and opens it; the choice comes back through PL1_Change
    ''' with the same Indice, which also restores the cursor set to hourglass here, as PL1_TrapError
    ''' does on failure.
    ''' </summary>
    Private Sub cmdPList_Click(ByRef Index As Short)
        'é chamada de todos os botões PIcklist
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
        With PL1
            .Indice = Index
            .Tipo = CRPLst80.crEnumTipoPickList.csPickList
            Select Case Index
                ' The type list also returns the suspend flag as a third column, which PL1_Change
                ' reads from Retorno3 into iSuspende.
                Case 0
                    .Campo1 = "todCodTipo"
                    .Campo2 = "todDescricao"
                    .Campo3 = "todSuspendeAtividade"
                    .Sql = "RGL_TIPOOCORR_DISCIPLINAR"
                    .SqlOrdAlfa = "todDescricao"
                    .SqlOrdCod = "todCodTipo"
                Case Else
                    .Campo1 = "mpdCodMotivo"
                    .Campo2 = "mpdDescricao"
                    .Sql = "RGL_MOTIVO_PUNICAO"
                    .SqlOrdAlfa = "mpdDescricao"
                    .SqlOrdCod = "mpdCodMotivo"
            End Select
            .Ativa()
        End With
    End Sub


    Private Sub CRMATR1_Erro(ByVal CodErro As Integer, ByVal Descricao As String, ByVal Onde As String, ByVal Tipo As Short) Handles CRMATR1.Erro
        ' **************************************************************
        ' Chamada: Ao receber um erro da CR_MATRIC
        ' **************************************************************

        ' CRMatric tratando o erro
        Dim iRet As Short
        iRet = oErr.CR_ExibeErros(CodErro, Descricao, vbCritical, Onde, Tipo)
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
    End Sub

    ''' <summary>
    ''' On a selection it stores the person and matriculation in the form and in the P_hdc globals,
    ''' then reloads the grid. Without a selection it empties the grid, disables it and restarts the
    ''' selector. Both paths forget any previously clicked row by clearing P_hdcData and P_hdcTipo.
    ''' </summary>
    Private Sub CRMATR1_Resposta(ByVal Status As Boolean) Handles CRMATR1.Resposta
        ' **************************************************************
        '
        ' Chamada: Ao receber a resposta da seleção de matrícula
        '
        ' **************************************************************
        Dim iRet As Short

        If Status Then

            ' Setando variáveis com os valores da matrícula em questão.
            lCodPessoa = Me.CRMATR1.CR_oCodPessoa
            lMatricula = Me.CRMATR1.CR_oMatricula
            P_hdcNroMatricula = Me.CRMATR1.CR_oMatricula
            P_hdcNroFilial = Me.CRMATR1.CR_oNroFilial
            P_hdcCodAgrupMatr = Me.CRMATR1.CR_oCodAgrupMatr

            ' sMostraGrid disables the grid again while filling it and ends by clicking Cancel,
            ' which enables it once more.
            grCot.Enabled = True ' O grid de cotação fica habilitado.
            Call sMostraGrid()

        Else

            ' Caso contrário, limpa os detalhes da matrícula
            lCodPessoa = -1
            CRTBAR1.CR_SetBarra("2222202")
            ' Setting Rows to 1 first drops every data row, so the resize that follows yields only
            ' blank rows; a grid 2300 twips high gets 2300 / 230 = 10 rows.
            grCot.Rows = 1
            grCot.Rows = CInt(grCot.Height / 230)

            ' A grade de cotação fica desabilitada.
            grCot.Enabled = False
            CRLibMatric.MATRIC.Candidato = 0
            iRet = CR_fStartMATRIC(Me.CRMATR1)

        End If

        'limpa a variável para sua próxima utilização.
        P_hdcData = ""
        P_hdcTipo = ""
        P_hdcModeloRelat = 9

    End Sub

    ''' <summary>
    ''' The order matters: every data object needs its connection before any query, and lfLoading
    ''' stays -1 until the selector has started. If the selector cannot start, the form unloads
    ''' itself.
    ''' </summary>
    Private Sub Form_Load() Handles MyBase.Load
        setaHelpContextID(Me)

        lsUsrPrivInd = A_ADM.A_Priv.HistDiscip
        Me.Icon = FMDI.Icon
        Me.Left = 45
        Me.Top = 45

        lblDenomTipo.Caption = ""
        lblDenomMotivo.Caption = ""

        ' Testa se existem as novas colunas para histórico disciplinar.
        If Not oModObj.CR_f77ExisteColunaTabela("RGL_HISTORICO_DISCIPLINAR", "hdcObservacao1") Then
            Call VBLibrary.VB6Methods.MsgBox6("Por favor, execute o serviço de atualização 707", MsgBoxStyle.Critical, "Crítica")
        End If

        ' Atribuição das conexões para os objetos.
        SetaConexao(oHist.BD)
        oHist.TipoBanco = HSIS.BDClasse

        SetaConexao(oMot.BD)
        oMot.TipoBanco = HSIS.BDClasse

        SetaConexao(oTipo.BD)
        oTipo.TipoBanco = HSIS.BDClasse

        SetaConexao(PL1.DBConexao)
        PL1.DBClasse = HSIS.BDClasse

        ' Iniciando o grid de cotação.
        With grCot
            ' Eight columns, 0 to 7, in the order of the headers below; widths are in twips and
            ' row 0 is the fixed header row.
            .Cols = 8
            .Rows = CInt(Me.grCot.Height / 230)
            .FixedAlignment(0) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
            .FixedAlignment(1) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
            .FixedAlignment(2) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
            .FixedAlignment(3) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
            .FixedAlignment(4) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
            .FixedAlignment(5) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
            .FixedAlignment(6) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
            .FixedAlignment(7) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
            .ColWidth(0) = 1095
            .ColWidth(1) = 750
            .ColWidth(2) = 2715
            .ColWidth(3) = 850
            .ColWidth(4) = 2715
            .ColWidth(5) = 750
            .ColWidth(6) = 750
            .ColWidth(7) = 750
            .Row = 0
            .Col = 0
            .Text = "Data"
            .Col = 1
            .Text = "Tipo"
            .Col = 2
            .Text = "Denominação Tipo"
            .Col = 3
            .Text = "Motivo"
            .Col = 4
            .Text = "Denominação Motivo"
            .Col = 5
            .Text = "Classe"
            .Col = 6
            .Text = "Nro.Pts."
            .Col = 7
            .Text = "Nro.Dias"
        End With

        lfLoading = -1
        CRTBAR1.CR_SetBarra("2222202")

        With CRLibMatric.MATRIC
            .Cadastro = CRSelMat80.crEnumTipoCadastro.csSelecao
            .Pessoa = CRSelMat80.crEnumTipoPessoa.csPessoaFisica
            .Situacao = CRSelMat80.crEnumUltimaSituacao.csTodas
            .PermiteSelecao = True
        End With

        ' Change handlers stay muted (lfLoading = -1) unless the selector starts.
        If CR_fStartMATRIC(Me.CRMATR1) Then
            lfLoading = 0
        Else
            VBLibrary.VB6Methods.Unload6(Me)
        End If

    End Sub


    ''' <summary>
    ''' With Save active the user is asked; Yes keeps the form open (Cancel = -1) and fires Save,
    ''' while No lets it close without saving.
    ''' </summary>
    Private Sub Form_QueryUnload(ByRef Cancel As Short, ByRef UnloadMode As Short) Handles MyBase.QueryUnload
        ' **************************************************************

        ' Chamada: Ao se fechar o form.

        ' **************************************************************
        Dim iRet As Short

        ' se o botao "BTNSAL" estiver ativo, dispara-lo
        If CRTBAR1.CR_BotaoAtivo(CRToolBar80.crEnumTBBotoes.csSalvar) Then
            iRet = oErr.CR_ExibeErros(1, "", vbYesNo + vbQuestion, "Confirmação", 1)
            If iRet = MsgBoxResult.Yes Then
                Cancel = -1
                CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.csSalvar)
            End If
        End If
    End Sub

    Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
        On Error Resume Next
        oHist = Nothing
        oMot = Nothing
    End Sub

    ''' <summary>
    ''' A click on a blank filler row (empty date) clears P_hdcData and resets the screen through
    ''' Cancel. Otherwise it captures the row key into the form fields and the P_hdc globals, shows
    ''' the stored observation and locks the selector. It then re-reads the record to choose the
    ''' report model from the type's suspend flag.
    ''' </summary>
    Private Sub grCot_Click() Handles grCot.Click
        With grCot

            .Col = 0
            ' Coluna da data.
            P_hdcData = .Text

            If .Text = "" Then
                CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.csCancelar)
                Exit Sub
            Else
                dDataOcorrencia = .Text
                .Col = 1
                ' coluna do código da ocorrência.
                sCodTipo = .Text ' Pegando o código da ocorrência.
                P_hdcTipo = .Text

                lblObservacao.Caption = fGetObservacao() ' Chamando a função que mostra a observação do histórico.
                CRTBAR1.CR_SetBarra("2112101")
                CRMATR1.CR_iBloqueado = True

                ' Selecting columns 0 through 7 highlights the whole clicked row.
                .Col = 0
                .ColSel = 7
            End If
        End With

        ' The same key fields are used in fGetObservacao, so this reads the record the label was
        ' just filled from.
        With oHist
            .CodPessoa = lCodPessoa
            .DataOcorrencia = dDataOcorrencia
            .CodTipo = sCodTipo
            .TotalSet = False
            .MontaSet()
            If .Retorno = 0 Then
                iSuspende = CShort(fGetDadosDoTipo(.CodTipo, "SUSP"))

                If iSuspende = 0 Then
                    P_hdcModeloRelat = 0
                Else
                    P_hdcModeloRelat = 1
                End If
            End If
        End With

    End Sub

    ''' <summary>
    ''' Needs the alter privilege; it captures the same key as a single click, but does not set
    ''' P_hdcData or P_hdcTipo, and then fires the Edit button.
    ''' </summary>
    Private Sub grCot_DblClick() Handles grCot.DblClick
        If CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.csAlterar, 0) Then
            With grCot
                .Col = 0
                If .Text = "" Then
                    CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.csCancelar)
                Else
                    dDataOcorrencia = .Text
                    .Col = 1

                    ' coluna do código da ocorrência.
                    sCodTipo = .Text ' Pegando o código da ocorrência.
                    lblObservacao.Caption = fGetObservacao() ' Chamando a função que mostra a observação do histórico.
                    CRTBAR1.CR_SetBarra("2112101")
                    CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.csEditar)
                End If
            End With
        End If
    End Sub

    ''' <summary>
    ''' Status False (picklist closed without a choice) changes nothing but the cursor.
    ''' </summary>
    Private Sub PL1_Change(ByVal Indice As Short, ByVal Status As Boolean) Handles PL1.Change
        If Status Then

            If Indice = 0 Then
                txTipo.Text = PL1.Retorno1
                lblDenomTipo.Caption = PL1.Retorno2
                ' The type's suspend flag decides at once whether a day count can be typed.
                iSuspende = PL1.Retorno3
                If iSuspende = 0 Then
                    txNroDias.Enabled = False
                Else
                    txNroDias.Enabled = True
                End If
            Else
                txMotivo.Text = PL1.Retorno1
                lblDenomMotivo.Caption = PL1.Retorno2
            End If
        End If
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
    End Sub


    Private Sub PL1_TrapError(ByVal Tipo As Short, ByVal CodErro As Integer, ByVal Descricao As String, ByVal OndeOcorreu As String) Handles PL1.TrapError
        ' oErr tratando o erro de picklist
        Dim iRet As Short
        iRet = oErr.CR_ExibeErros(CodErro, Descricao, vbCritical, "Picklist", Tipo)
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
    End Sub


    ''' <summary>
    ''' Also runs when other methods call CR_ClicaBotao, so Cancel serves as the common reset after
    ''' deletes, saves and grid loads. Any runtime error jumps to TrataErro, which only shows it.
    ''' </summary>
    Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado
        ' **************************************************************
        '
        ' Chamada: Ao se clicar em qualquer botão da Toolbar do Form.
        '
        ' **************************************************************
        Dim iRet As Short
        Dim sKey As String

        On Error GoTo TrataErro

        sKey = Button.Key

        Select Case sKey

            Case "SAI"
                VBLibrary.VB6Methods.Unload6(Me)

            Case "INCLUI"

                ' Inclusion needs the alter privilege, not a separate one.
                If CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.csAlterar, 0) Then

                    ' Novas frames de edição na tela.
                    frEdicao.Visible = True
                    frEdicao.Caption = "Inclusão"
                    frEdicao.ZOrder(0)

                    txeDataOcorrencia.Enabled = True
                    txeDataOcorrencia.SetFocus()
                    ' The type picklist is enabled only for inclusion; in edit it and the date
                    ' field are disabled, because date and type are part of the record key.
                    cmdPlist(0).Enabled = True

                    ' Limpando os campos
                    txeDataOcorrencia.Text = ""
                    lblDenomTipo.Caption = ""
                    lblDenomMotivo.Caption = ""
                    txTipo.Text = ""
                    txMotivo.Text = ""
                    ' A day count of 0 passes CDbl in Save when the type does not suspend.
                    txNroDias.Text = 0
                    txObservacao.Text = ""

                    grCot.Enabled = False

                    ' Colocando a variável de edição com o valor da inclusão
                    liModoEdicao = 1

                    ' Bloqueando a seleção de pessoa
                    CRMATR1.CR_iBloqueado = True

                    ' Mudando o toolbar.
                    CRTBAR1.CR_SetBarra("2221102")
                End If

            Case "EDITA"
                'Chama processo de editar
                If CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.csAlterar, 0) Then

                    ' Mutes the Change handlers while the fields are filled from the stored
                    ' record, and is set back to 0 at the end of the branch.
                    lfLoading = -1

                    CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.csIncluir, VBLibrary.VBRUN.CheckBoxConstants.vbChecked)

                    With oHist
                        .CodPessoa = lCodPessoa
                        .DataOcorrencia = dDataOcorrencia
                        .CodTipo = sCodTipo
                        .TotalSet = False
                        ' Re-reads the record by the key captured from the last grid click; the
                        ' frame is filled only if it is found.
                        .MontaSet()

                        If .Retorno = 0 Then

                            ' Novas frames de edição na tela.
                            frEdicao.Visible = True
                            frEdicao.Caption = "Edição"
                            frEdicao.ZOrder(0)
                            grCot.Enabled = False

                            cmdPlist(0).Enabled = False
                            txeDataOcorrencia.Text = VBLibrary.VB6Methods.Format6(.DataOcorrencia, "dd/mm/yyyy", 0, 0)
                            txeDataOcorrencia.Enabled = False
                            txTipo.Text = .CodTipo
                            txTipo.Enabled = False
                            lblDenomTipo.Caption = fGetDadosDoTipo(.CodTipo, "DESCR")
                            iSuspende = CShort(fGetDadosDoTipo(.CodTipo, "SUSP"))
                            If iSuspende = 0 Then
                                txNroDias.Enabled = False
                                txNroDias.Text = 0
                            Else
                                txNroDias.Enabled = True
                            End If
                            txMotivo.Text = .CodMotivo
                            lblDenomMotivo.Caption = fGetDescricaoMotivo(.CodMotivo)
                            txNroDias.Text = .NroDias
                            ' Rebuilds the observation from the three stored pieces that Save
                            ' splits it into.
                            txObservacao.Text = .Observacao & .Observacao1 & .Observacao2
                        End If
                    End With

                    CRTBAR1.CR_SetBarra("2222102")
                    CRMATR1.CR_iBloqueado = True
                    lfLoading = 0
                End If

            Case "EXCLUI"

                If CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.csExcluir, 0) Then
                    ' The confirmation defaults to No, and answering No leaves the record
                    ' untouched.
                    iRet = oErr.CR_ExibeErros(12, "", vbYesNo + vbQuestion + vbDefaultButton2, "Confirmação", 1)
                    If iRet = MsgBoxResult.No Then Exit Sub

                    ' Chama processo de excluir
                    With oHist
                        .CodPessoa = lCodPessoa
                        .DataOcorrencia = dDataOcorrencia
                        .CodTipo = sCodTipo
                        .Exclui()

                        ' On success Cancel closes the frame and re-enables the grid, then the
                        ' audit entry names the matriculation and the grid is reloaded.
                        If .Retorno = 0 Then

                            ' Atualizando o grid.
                            CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.csCancelar)

                            oAudit.CR_Registra("Hist. Disciplinar/Exclui/Matr: " & CStr(lMatricula))
                            sMostraGrid()

                        End If
                    End With
                End If

            Case "SALVA"

                ' Checks run in order (date, type, motive, then the day count only when iSuspende
                ' is 1), and the first failure focuses its field and stops the save.
                If CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.csAlterar, 0) Then

                    ' Validações
                    If Not oLib.CR_fIsDate(txeDataOcorrencia.FormattedText) Then
                        iRet = oErr.CR_ExibeErros(22, "", vbCritical, "Crítica", 1)
                        txeDataOcorrencia.SetFocus()
                        Exit Sub
                    End If

                    If Trim(txTipo.Text) = "" Then
                        iRet = oErr.CR_ExibeErros(24, "", vbCritical, "Crítica", 1)
                        cmdPlist(0).SetFocus()
                        Exit Sub
                    End If

                    If Trim(txMotivo.Text) = "" Then
                        iRet = oErr.CR_ExibeErros(672, "", vbCritical, "Crítica", 1)
                        cmdPlist(1).SetFocus()
                        Exit Sub
                    End If

                    If iSuspende = 1 Then
                        ' A suspending type needs a day count that is not blank, not "0" and
                        ' numeric.
                        If Trim(txNroDias.Text) = "" Then
                            iRet = oErr.CR_ExibeErros(24, "", vbCritical, "Crítica", 1)
                            txNroDias.SetFocus()
                            Exit Sub
                        ElseIf Trim(txNroDias.Text) = "0" Then
                            iRet = oErr.CR_ExibeErros(24, "", vbCritical, "Crítica", 1)
                            txNroDias.SetFocus()
                            Exit Sub
                        ElseIf Not VBLibrary.VB6Methods.IsNumeric6(txNroDias.Text) Then
                            iRet = oErr.CR_ExibeErros(24, "", vbCritical, "Crítica", 1)
                            txNroDias.SetFocus()
                            Exit Sub
                        End If
                    End If

                    With oHist
                        .CodPessoa = lCodPessoa
                        .DataOcorrencia = txeDataOcorrencia.FormattedText
                        .CodTipo = txTipo.Text
                        .CodMotivo = txMotivo.Text
                        .NroDias = CDbl(txNroDias.Text)
                        ' The observation is split into 250-character pieces: with 600 characters
                        ' the pieces hold 1 to 250, 251 to 500 and 501 to 600. Characters past 750
                        ' are not saved.
                        .Observacao = Strings.Left(txObservacao.Text, 250)
                        .Observacao1 = Mid(txObservacao.Text, 251, 250)
                        .Observacao2 = Mid(txObservacao.Text, 501, 250)

                        ' verifica se os dados do histórico estão ok
                        iRet = .BuscaChave()

                        .Salva(liModoEdicao)

                        ' A Retorno above 2 is shown as an error code and the frame stays open;
                        ' only 0 records the audit entry and reloads the grid.
                        If .Retorno > 2 Then
                            iRet = oErr.CR_ExibeErros(.Retorno, "", vbCritical, "Salva", 1)
                            Exit Sub
                        Else
                            If .Retorno = 0 Then
                                ' Registra nos audit's do sistema
                                oAudit.CR_Registra("Hist. Disciplinar/" & If(liModoEdicao = 1, "Inclui", "Edita") & "/" & "Matr: " & CStr(lMatricula))

                                CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.csCancelar)
                                sMostraGrid()
                            End If
                        End If
                    End With
                End If

            ' Hides the edit frame, clears the include mode, re-enables the grid and unlocks the
            ' person selector.
            Case "CANCELA"

                ' Querem cancelar um registro
                frEdicao.Visible = False

                liModoEdicao = 0

                ' habilita o grid
                grCot.Enabled = True
                CRTBAR1.CR_SetBarra("1222201")
                CRMATR1.CR_iBloqueado = False

                lblObservacao.Caption = ""

            Case "IMPRIME"
                If CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.csImprimir, 0) Then
                    ' Ativa form de seleção de filtros para impressão.
                    My.Forms.f76HistoricoDisciplImprime.Show(0)
                    VBLibrary.VB6Methods.DoEvents6()
                    Me.Refresh()
                End If

        End Select

        ' Keeps normal flow out of the error handler below.
        Exit Sub

TrataErro:

        iRet = oErr.CR_ExibeErros(Err.Number, Err.Description, vbCritical, "Operação", 0)

    End Sub


    ' Modulo: - Preenche Grid de Histórico.
    Private Sub sMostraGrid()
        ' Reads every history record of the current person and writes one grid row per record,
        ' starting at row 1. Each exit, error or not, passes through MostraSai, which clicks
        ' Cancel and restores the cursor.
        On Error GoTo MostraErro

        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass

        With grCot
            .Rows = 1
            ' Uses 235 twips per row here, against 230 elsewhere: a 2350-twip grid gets 10 rows,
            ' the header plus 9 data rows.
            .Rows = CInt(.Height / 235)
            .Enabled = False
        End With

        Dim iInd As Short
        Dim iRet As Short

        With oHist

            .CodPessoa = lCodPessoa
            .TOTALSET = True
            .MontaSet()

            If .Retorno = 0 Then

                iInd = 1

                Do While .Retorno = 0
                    grCot.Row = iInd
                    grCot.Col = 0
                    grCot.ColAlignment(0) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
                    grCot.Text = VBLibrary.VB6Methods.Format6(.DataOcorrencia, "dd/mm/yyyy", 0, 0)
                    grCot.Col = 1
                    grCot.ColAlignment(1) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
                    grCot.Text = .CodTipo

                    grCot.Col = 2
                    grCot.ColAlignment(2) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
                    ' The lookups within the loop use oTipo and oMot, not oHist, so the record set
                    ' being iterated is not replaced.
                    grCot.Text = fGetDadosDoTipo(.CodTipo, "DESCR")

                    grCot.Col = 3
                    grCot.ColAlignment(3) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
                    grCot.Text = .CodMotivo

                    grCot.Col = 4
                    grCot.ColAlignment(4) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
                    grCot.Text = fGetDescricaoMotivo(.CodMotivo)

                    grCot.Col = 5
                    grCot.ColAlignment(5) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
                    grCot.Text = fGetClasseMotivo(.CodMotivo)

                    grCot.Col = 6
                    grCot.ColAlignment(6) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
                    ' Valid only because fGetClasseMotivo has just positioned oMot on this row's
                    ' motive; moving that call would show another motive's points.
                    grCot.Text = oMot.NroPontos

                    grCot.Col = 7
                    grCot.ColAlignment(7) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
                    grCot.Text = .NroDias

                    iInd = iInd + 1

                    'Colocando uma linha em branco para não dar bombo na hora de rodar
                    If iInd > grCot.Rows - 1 Then
                        grCot.Rows = iInd + 1
                    End If
                    ' Advances to the next record; the loop ends once Retorno is no longer 0.
                    .LeProximo()
                    ' Lets the form repaint and respond while long histories load.
                    Call VBLibrary.VB6Methods.DoEvents6()
                Loop
            End If
        End With

MostraSai:
        CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.csCancelar)
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Exit Sub

MostraErro:

        iRet = oErr.CR_ExibeErros(Err.Number, Err.Description, vbCritical, "Exibição da Tela", 0)
        ' Resumes at MostraSai, so the toolbar reset and cursor restore still run after an error.
        Resume MostraSai

    End Sub

    ''' <summary>
    ''' Returns an empty string when the motive code is not found.
    ''' </summary>
    Private Function fGetDescricaoMotivo(ByVal pCodigo As String) As String
        ' Função que recebe o valor de um código de motivo e retorna a sua descrição

        With oMot
            .CodMotivo = pCodigo
            .TOTALSET = False
            .MontaSet()
            If .Retorno = 0 Then
                fGetDescricaoMotivo = .Descricao
            Else
                fGetDescricaoMotivo = ""
            End If
        End With
    End Function


    ''' <summary>
    ''' Classification 0 gives "Leve", 1 gives "Médio" and any other value "Grave"; an unknown
    ''' motive code gives an empty string.
    ''' </summary>
    Private Function fGetClasseMotivo(ByVal pCodigo As String) As String
        ' Função que recebe o valor de um código de motivo e retorna a sua classificação

        With oMot
            .CodMotivo = pCodigo
            .TOTALSET = False
            .MontaSet()
            If .Retorno = 0 Then
                If .Classificacao = 0 Then
                    fGetClasseMotivo = "Leve"
                ElseIf .Classificacao = 1 Then
                    fGetClasseMotivo = "Médio"
                Else
                    fGetClasseMotivo = "Grave"
                End If
            Else
                fGetClasseMotivo = ""
            End If
        End With
    End Function


    ''' <summary>
    ''' Keyed by the form fields set on a grid click, and joins the three stored observation pieces
    ''' in order; it returns an empty string when the record is not found.
    ''' </summary>
    Private Function fGetObservacao() As String
        On Error Resume Next

        With oHist
            .CodPessoa = lCodPessoa
            .DataOcorrencia = dDataOcorrencia
            .CodTipo = sCodTipo
            .TOTALSET = False
            .MontaSet()
            If .Retorno = 0 Then
                fGetObservacao = .Observacao & .Observacao1 & .Observacao2
            Else
                fGetObservacao = ""
            End If
        End With
    End Function


    ''' <summary>
    ''' pDado "DESCR" returns the description and any other value returns the suspend flag as text;
    ''' an unknown code returns an empty string, and errors are skipped by Resume Next.
    ''' </summary>
    Private Function fGetDadosDoTipo(ByVal pCodigo As String, ByVal pDado As String) As String
        On Error Resume Next
        Dim lsDescr As String = ""

        With oTipo
            .CodTipo = pCodigo
            .TOTALSET = False
            .MontaSet()  ' Query para buscar a descricação da ocorrência pelo seu codigo.
            If .Retorno = 0 Then
                If pDado = "DESCR" Then
                    lsDescr = .Descricao
                Else
                    lsDescr = CStr(.SuspendeAtividade)
                End If
            End If
        End With
        fGetDadosDoTipo = lsDescr
    End Function

    ''' <summary>
    ''' After loading, any typed change enables Save and Cancel; an active Save is what makes
    ''' Form_QueryUnload ask before closing.
    ''' </summary>
    Private Sub txMotivo_Change() Handles txMotivo.Change
        'Chama processo de alteração de código de Função

        If lfLoading = 0 Then
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.csSalvar, VBLibrary.VBRUN.CheckBoxConstants.vbChecked)
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.csCancelar, VBLibrary.VBRUN.CheckBoxConstants.vbChecked)
        End If

    End Sub

    Private Sub txNroDias_Change() Handles txNroDias.Change
        'Chama processo de alteração de código de Função

        If lfLoading = 0 Then
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.csSalvar, VBLibrary.VBRUN.CheckBoxConstants.vbChecked)
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.csCancelar, VBLibrary.VBRUN.CheckBoxConstants.vbChecked)
        End If

    End Sub

    ''' <summary>
    ''' Enter (13) is discarded so it adds nothing to the field, and a period (46) becomes a comma
    ''' (44), so decimals are typed with a comma.
    ''' </summary>
    Private Sub txNroDias_KeyPress(ByRef KeyAscii As Short) Handles txNroDias.KeyPress
        If KeyAscii = 13 Then
            KeyAscii = 0
        End If
        If KeyAscii = 46 Then
            KeyAscii = 44
        End If
    End Sub

    ''' <summary>
    ''' Same rule as the other Change handlers: it acts only when lfLoading is 0.
    ''' </summary>
    Private Sub txObservacao_Change() Handles txObservacao.Change
        'Chama processo de alteração de código de Função

        If lfLoading = 0 Then
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.csSalvar, VBLibrary.VBRUN.CheckBoxConstants.vbChecked)
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.csCancelar, VBLibrary.VBRUN.CheckBoxConstants.vbChecked)
        End If

    End Sub


    ''' <summary>
    ''' Also fires when PL1_Change fills the type, which enables Save once loading is over.
    ''' </summary>
    Private Sub txTipo_Change() Handles txTipo.Change
        'Chama processo de alteração de código de Função

        If lfLoading = 0 Then
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.csSalvar, VBLibrary.VBRUN.CheckBoxConstants.vbChecked)
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.csCancelar, VBLibrary.VBRUN.CheckBoxConstants.vbChecked)
        End If

    End Sub
End Class
