' Shows and saves one person's Dirigentes Sindicais record, made of a sindicato code, a cargo
' code, mandate start and end dates, an optional stability end date and an observation, all held
' in the data object oDirSin. A_ADM.P_dsiModoAbre chooses the mode: 0 edits the record named by
' the A_ADM fields with the person locked, and any other value takes the person picked in CRMATR1.
' Form_Load must give oDirSin its connection before sAtualizaTela or Save use it. lfLoading keeps
' the Change handlers from enabling Save and Delete while the form fills itself. Save validates,
' writes, audits and sets A_ADM.P_dsiAlterou for the caller.
Imports VBLibrary
Imports VBLibrary.VBRUN
Imports CRToolBar80
Imports CRSegMgr80

Friend Class fDirSindGr
    Inherits VB6Form

    ''' <summary>
    ''' Gets its connection in Form_Load and its key fields from the text boxes before each MontaSet
    ''' or Salva; its Retorno reports how that call ended.
    ''' </summary>
    Private oDirSin As New oDirSind
    ''' <summary>
    ''' Nonzero while Form_Load fills the controls, so the Change handlers leave the Save and Delete
    ''' buttons alone.
    ''' </summary>
    Private lfLoading As Short
    Private liNroFilial As Short
    ''' <summary>
    ''' The person chosen in CRMATR1, or -1 after a failed selection; Save in non-zero mode rejects
    ''' any value of 0 or less.
    ''' </summary>
    Private lCodPessoa As Integer
    ''' <summary>
    ''' Passed to the insert-privilege check that guards Save.
    ''' </summary>
    Private lsUsrPrivInd As String = ""

    ''' <summary>
    ''' Sets up the shared picklist PL1 for the clicked button and opens it. Index goes into
    ''' PL1.Indice so PL1_Change knows which code and description boxes to fill. Index 1 lists
    ''' sindicatos and index 2 lists cargos; any other index opens PL1 with only the connection and
    ''' index set.
    ''' </summary>
    Private Sub cmdPlst_Click(ByRef Index As Short)

        With PL1

            .DBClasse = CR77LibLogin.HSIS.BDClasse
            .DBConexao = CR77LibLogin.HSIS.BDConexao
            .Indice = Index

            Select Case Index

                Case 1

                    .Tipo = CRPLst80.crEnumTipoPickList.CR_PICKLIST_MODELO_2

                    .Titulo = "Sindicatos"
                    .Campo1 = "sinCodSindicato"
                    .Campo2 = "sinNomeSindicato"
                    ' CRFIX - 20036139 / 20001571 - Nao exibir sindicatos inativos
                    .Sql = "SINDICATO WHERE (sinHabilitado Is Null OR sinHabilitado = 0)"

                Case 2

                    .Tipo = CRPLst80.crEnumTipoPickList.CR_PICKLIST_MODELO_2

                    .Titulo = "Cargo em Sindicatos"
                    .Campo1 = "cadCodDetAssunto"
                    .Campo2 = "cadDenominacao"
                    .Sql = "CARGOSIN"

            End Select

            ' The choice comes back through PL1_Change with the same Indice.
            .Ativa()

        End With

    End Sub

    ''' <summary>
    ''' Focusing the button at index 0 locks Save and Delete.
    ''' </summary>
    Private Sub cmdPlst_GotFocus(ByRef Index As Short)

        If Index = 0 Then

            Call CRTBAR1.CR_SetBotao(crEnumTBBotoes.crTBExclui, crEnumTBBotaoStatus.CR_TB_BLOQ)
            Call CRTBAR1.CR_SetBotao(crEnumTBBotoes.crTBSalva, crEnumTBBotaoStatus.CR_TB_BLOQ)

        End If

    End Sub

    Private Sub CRMATR1_Erro(ByVal CodErro As Integer, ByVal Descricao As String, ByVal Onde As String, ByVal Tipo As Short) Handles CRMATR1.Erro

        Dim cErr As Short

        cErr = CR77Lib.oErr.CR_ExibeErros(CodErro, Descricao, 16, "Seleção de Matrícula", Tipo)

    End Sub


    ''' <summary>
    ''' On success keeps the chosen person's code. On failure marks the person invalid with -1,
    ''' clears MATRIC.Candidato and restarts the selector so another choice can be made.
    ''' </summary>
    Private Sub CRMATR1_Resposta(ByVal Status As Boolean) Handles CRMATR1.Resposta


        Dim lRetorno As Boolean

        ' Lets pending window messages run before CRMATR1 is read.
        VB6Methods.DoEvents6()

        If Status Then
            lCodPessoa = CRMATR1.CR_oCodPessoa
        Else
            lCodPessoa = -1
            MATRIC.Candidato = 0
            lRetorno = CR_fStartMATRIC(CRMATR1)
        End If
    End Sub

    ''' <summary>
    ''' Dispatches toolbar buttons by key. A runtime error jumps to Criticar, which shows it and
    ''' resumes at Sair to restore the cursor.
    ''' </summary>
    Private Sub CRTBAR1_Clicado(ByVal Button As VB6Button) Handles CRTBAR1.Clicado

        ' CRFIX 20033472 - corrigida montagem do nome do Sindicato e Cargo
        Dim lCod As Integer
        Dim cErr As Short

        On Error GoTo Criticar

        Select Case Button.Key

            Case "SAI"

                VB6Methods.Unload6(Me)
                Exit Sub

            ' No action here; these keys fall through to Sair, which only resets the mouse
            ' pointer.
            Case "INCLUI", "EDITA", "EXCLUI"

            Case "SALVA"

                ' Saving requires the insert privilege.
                If Not CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, crEnumPrivilegios.crPrivInclui, 0) Then
                    Exit Sub
                End If

                ' Checks run in a fixed order: sindicato, cargo, start date, end date, end not
                ' before start, then the optional stability date. The first failure shows its
                ' message and focuses its field. Example: an end date one day before the start
                ' gives DateDiff -1, so message 238 is shown.
                If Trim(txsindicato.Text) = "" Then
                    CR77Lib.oErr.CR_Msg(13, 16, "Crítica")
                    cmdPLst(1).SetFocus()
                    Exit Sub
                End If

                If Trim(txcargo.Text) = "" Then
                    CR77Lib.oErr.CR_Msg(24, 16, "Crítica")
                    cmdPLst(2).SetFocus()
                    Exit Sub
                End If

                If Not VB6Methods.IsDate6(txeDataInicio.FormattedText) Then
                    CR77Lib.oErr.CR_Msg(22, 16, "Crítica")
                    txeDataInicio.SetFocus()
                    Exit Sub
                End If

                If Not VB6Methods.IsDate6(txeDataFim.FormattedText) Then
                    CR77Lib.oErr.CR_Msg(22, 16, "Crítica")
                    txeDataFim.SetFocus()
                    Exit Sub
                End If

                If VB6VariantMethods.DateDiff6("d", txeDataInicio.FormattedText, txeDataFim.FormattedText, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) < 0 Then
                    CR77Lib.oErr.CR_Msg(238, 16, "Crítica")
                    txeDataFim.SetFocus()
                    Exit Sub
                End If

                ' The stability date may stay blank. If it is filled, it must be a date that is
                ' not before the mandate end; on the ordering error focus goes to the end date.
                If (Trim(CRLib80.CRBiblioteca.GetTextBoxValue(txeDataFimEstabil)) <> "") Then
                    If Not VB6Methods.IsDate6(txeDataFimEstabil.FormattedText) Then
                        CR77Lib.oErr.CR_Msg(22, 64, "Crítica")
                        txeDataFimEstabil.SetFocus()
                        Exit Sub
                    End If

                    If VB6VariantMethods.DateDiff6("d", txeDataFim.FormattedText, txeDataFimEstabil.FormattedText, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) < 0 Then
                        CR77Lib.oErr.CR_Msg(576, 16, "Crítica")
                        txeDataFim.SetFocus()
                        Exit Sub
                    End If
                End If

                ' In non-zero mode a person must be chosen: 0 (no answer yet) and -1 (failed
                ' choice) are both refused.
                If A_ADM.P_dsiModoAbre <> 0 And lCodPessoa <= 0 Then
                    CR77Lib.oErr.CR_Msg(289, 16, "Crítica")
                    Exit Sub
                End If

                ' The hourglass is reset at Sair on both the success and the Retorno 2 paths.
                Me.MousePointer = MousePointerConstants.vbHourglass

                With oDirSin
                    ' Mode 0 edits the record the caller passed in. Any other mode saves for the
                    ' employee picked in CRMATR1, which must be a valid selection.
                    If A_ADM.P_dsiModoAbre = 0 Then
                        .CodPessoa = A_ADM.P_dsiCodPessoa
                    Else
                        .CodPessoa = lCodPessoa
                    End If
                    .CodEmpresa = CR77LibLogin.HSIS.CodEmpresa
                    .CodSindicato = txsindicato.Text
                    .DtInicioMandato = txeDataInicio.FormattedText

                    .DtFimMandato = txeDataFim.FormattedText
                    .CodCargoSind = txcargo.Text

                    .Observacao = txobservacao.Text

                    ' A blank stability box is stored as an empty string rather than the control's
                    ' formatted empty mask.
                    .DtFimEstabilidade = If(CRLib80.CRBiblioteca.GetTextBoxValue(txeDataFimEstabil) = "", "", txeDataFimEstabil.FormattedText)

                    ' BuscaChave runs on the fields just set, then Salva gets the open mode. A
                    ' Retorno of 2 is shown as message 2.
                    Call .BuscaChave()
                    Call .Salva(A_ADM.P_dsiModoAbre)

                    If .Retorno = 2 Then
                        CR77Lib.oErr.CR_Msg(.Retorno, 16, "Salva")
                        GoTo Sair
                    Else
                        ' The flag is only raised when Salva does not report Retorno 2.
                        A_ADM.P_dsiAlterou = True
                        ' The audit text records the person's external registration number, not
                        ' the internal CodPessoa.
                        lCod = CR77Lib.oModObj.CR_fGetMatrExterna(.CodPessoa)
                        CR77Lib.oAudit.CR_Registra("Dirigentes Sindicais/Edita/Matr.: " & lCod)
                    End If
                End With

                ' After a save both buttons stay locked until the next edit.
                Call CRTBAR1.CR_SetBotao(crEnumTBBotoes.crTBExclui, crEnumTBBotaoStatus.CR_TB_BLOQ)
                Call CRTBAR1.CR_SetBotao(crEnumTBBotoes.crTBSalva, crEnumTBBotaoStatus.CR_TB_BLOQ)


            ' Reloads the stored record only when a sindicato code is present, then locks the
            ' buttons. The locking must come after the reload, because filling the boxes fires
            ' their Change handlers, which enable the buttons again.
            Case "CANCELA"

                If Trim(txsindicato.Text) <> "" Then
                    Call sAtualizaTela()
                End If

                Call CRTBAR1.CR_SetBotao(crEnumTBBotoes.crTBExclui, crEnumTBBotaoStatus.CR_TB_BLOQ)
                Call CRTBAR1.CR_SetBotao(crEnumTBBotoes.crTBSalva, crEnumTBBotaoStatus.CR_TB_BLOQ)
                Exit Sub

        End Select

Sair:
        Me.MousePointer = MousePointerConstants.vbDefault
        Exit Sub

Criticar:
        cErr = CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Operação", 0)
        Resume Sair

    End Sub


    ''' <summary>
    ''' Order matters: oDirSin gets its connection before any lookup, P_dsiAlterou starts False so
    ''' the caller sees True only after a save here, and lfLoading is set before any control is
    ''' filled.
    ''' </summary>
    Private Sub Form_Load() Handles MyBase.Load

        Dim lRetorno As Boolean

        Call CR77Lib.setaHelpContextID(Me)
        Me.Icon = FMDI.Icon
        Call CR_s76CenterForm(Me)
        Call CRTBAR1.CR_MostraTitulo(CR77LibLogin.HSIS.MostraTituloTBar)
        Call CRTBAR1.CR_SetBarra("0002200")

        ' Passa a conexao com o banco para os objetos de acesso a dados...
        oDirSin.BD = CR77LibLogin.HSIS.BDConexao
        oDirSin.TipoBanco = CR77LibLogin.HSIS.BDClasse

        A_ADM.P_dsiAlterou = False

        lfLoading = True

        With MATRIC
            .Cadastro = CRSelMat80.crEnumTipoCadastro.CR_SELMAT_COLABORADOR
            .Pessoa = CRSelMat80.crEnumTipoPessoa.CR_SELMAT_FISICA
            .Situacao = CRSelMat80.crEnumUltimaSituacao.crECand_None
            .PermiteSelecao = True
        End With

        lRetorno = CR_fStartMATRIC(CRMATR1)

        ' If the selector cannot start, the form closes at once.
        If Not lRetorno Then
            VB6Methods.Unload6(Me)
            Exit Sub
        End If

        lfLoading = True

        ' CRFIX 20035194
        ' Verifica se o campo existe no BD, caso nao exista, sugere a execucao de servico de atualizacao
        If Not CR77Lib.oModObj.CR_f77ExisteColunaTabela("SINDICATO", "sinEstabilDirSindic") Then
            ' Only warns; loading continues without the column.
            VB6Methods.MsgBox6("Por favor, execute o serviço de atualização 704", MsgBoxStyle.Critical, "Crítica")
        End If

        ' Mode 0 sets and locks the person, fills the two lookup keys from A_ADM and loads the
        ' rest through sAtualizaTela. The start date and the sindicato picker are then disabled
        ' because sAtualizaTela finds the record by them.
        If A_ADM.P_dsiModoAbre = 0 Then
            'Carrega em tela os dados desejados
            With CRMATR1

                lRetorno = .CR_SetPessoa(A_ADM.P_dsiCodPessoa)
                .CR_iBloqueado = True

                txsindicato.Text = A_ADM.P_dsiCodSindicato
                txeDataInicio.Text = A_ADM.P_dsiDtInicioMandato

                Call sAtualizaTela()

                txeDataInicio.Enabled = False
                cmdPLst(1).Enabled = False

            End With


        Else 'Inclusão...

            txeDataInicio.Enabled = True

        End If


        'Atribui 0 para variável indicando que o form terminou o carregamento
        lfLoading = False

    End Sub


    ''' <summary>
    ''' An enabled Save button means unsaved edits. Yes runs Save and cancels the close, so the user
    ''' must close again; No closes without saving.
    ''' </summary>
    Private Sub Form_QueryUnload(ByRef Cancel As Short, ByRef UnloadMode As Short) Handles MyBase.QueryUnload

        If CRTBAR1.CR_BotaoAtivo(crEnumTBBotoes.crTBSalva) Then
            If VB6Methods.MsgBox6("Salva os dados?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Aviso") = MsgBoxResult.Yes Then
                Call CRTBAR1.CR_ClicaBotao(crEnumTBBotoes.crTBSalva)
                Cancel = True
            End If
        End If

    End Sub


    ''' <summary>
    ''' Releases the data object; any error here is ignored.
    ''' </summary>
    Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload

        On Error Resume Next

        Me.MousePointer = MousePointerConstants.vbHourglass

        oDirSin = Nothing

        Me.MousePointer = MousePointerConstants.vbDefault

    End Sub


    ''' <summary>
    ''' Status False means the picklist closed without a choice, so only the cursor is reset.
    ''' Otherwise Indice chooses which code and description pair to fill; writing the code box fires
    ''' its Change handler, which enables Save.
    ''' </summary>
    Private Sub PL1_Change(ByVal Indice As Short, ByVal Status As Boolean) Handles PL1.Change

        If Status = False Then
            Me.MousePointer = MousePointerConstants.vbDefault
            Exit Sub
        End If

        Select Case Indice

            Case 1
                txsindicato.Text = PL1.Retorno1
                txdescsind.Text = PL1.Retorno2

            Case 2
                txcargo.Text = PL1.Retorno1
                txdesccargo.Text = PL1.Retorno2

        End Select

    End Sub


    ''' <summary>
    ''' Picklist errors are shown under the "Picklist" heading.
    ''' </summary>
    Private Sub PL1_TrapError(ByVal Tipo As Short, ByVal CodErro As Integer, ByVal Descricao As String, ByVal OndeOcorreu As String) Handles PL1.TrapError

        Call CR77Lib.oErr.CR_TrataErros(CodErro, Descricao, 16, "Picklist")

    End Sub

    ''' <summary>
    ''' Every edit after loading enables Save and Delete; the other Change handlers follow the same
    ''' pattern.
    ''' </summary>
    Private Sub txCargo_Change() Handles txcargo.Change

        If lfLoading = False Then
            Call CRTBAR1.CR_SetBotao(crEnumTBBotoes.crTBExclui, crEnumTBBotaoStatus.CR_TB_HABILITA)
            Call CRTBAR1.CR_SetBotao(crEnumTBBotoes.crTBSalva, crEnumTBBotaoStatus.CR_TB_HABILITA)
        End If

    End Sub

    ''' <summary>
    ''' Besides enabling the buttons, fills in a default stability date: the mandate end plus the
    ''' sindicato's sinEstabilDirSindic value in months. The default is written only when the
    ''' stability box does not already hold a valid date. Example: with 12 stored, the stability
    ''' date becomes the end date plus twelve months.
    ''' </summary>
    Private Sub txeDataFim_Change() Handles txeDataFim.Change

        ' CRFIX 20035194 - Padrao de estabilidade para dirigentes sindicais
        ' mascara a data fim da estabilidade (fdata fim+ PadraoEstabil)

        Dim sSql As String = ""
        Dim oRs As ADODB.Recordset
        Dim sPadrao As Short

        If lfLoading = False Then
            Call CRTBAR1.CR_SetBotao(crEnumTBBotoes.crTBExclui, crEnumTBBotaoStatus.CR_TB_HABILITA)
            Call CRTBAR1.CR_SetBotao(crEnumTBBotoes.crTBSalva, crEnumTBBotaoStatus.CR_TB_HABILITA)

            ' Single quotes in the code are doubled so they stay inside the SQL literal.
            sSql = "SELECT sinEstabilDirSindic" & _
                    " FROM SINDICATO " & _
                    " WHERE sinCodSindicato = '" & Replace(txsindicato.Text, "'", "''") & "'"

            oRs = CR77LibLogin.HSIS.BDConexao.Execute(sSql, , 0)

            If Not oRs.EOF Then
                ' Prefixing "0" turns a Null into "0" and 12 into "012", which converts to 12.
                ' With no matching row sPadrao stays 0, so the default equals the end date.
                sPadrao = 0 & oRs.Fields("sinEstabilDirSindic").Value
            End If
            oRs.Close()

            If (Not VB6Methods.IsDate6(txeDataFimEstabil.FormattedText)) Then
                If VB6Methods.IsDate6(txeDataFim.FormattedText) Then
                    txeDataFimEstabil.Text = VB6VariantMethods.DateAdd6("M", sPadrao, txeDataFim.FormattedText)
                End If
            End If

        End If

    End Sub

    Private Sub txeDataInicio_Change() Handles txeDataInicio.Change

        If lfLoading = False Then
            Call CRTBAR1.CR_SetBotao(crEnumTBBotoes.crTBExclui, crEnumTBBotaoStatus.CR_TB_HABILITA)
            Call CRTBAR1.CR_SetBotao(crEnumTBBotoes.crTBSalva, crEnumTBBotaoStatus.CR_TB_HABILITA)
        End If

    End Sub

    Private Sub txeDataFimEstabil_Change() Handles txeDataFimEstabil.Change

        If lfLoading = False Then
            Call CRTBAR1.CR_SetBotao(crEnumTBBotoes.crTBExclui, crEnumTBBotaoStatus.CR_TB_HABILITA)
            Call CRTBAR1.CR_SetBotao(crEnumTBBotoes.crTBSalva, crEnumTBBotaoStatus.CR_TB_HABILITA)
        End If
    End Sub


    ''' <summary>
    ''' Loads the record for the person, company, sindicato and start date through MontaSet. When
    ''' Retorno is 0 it fills every box and looks up the two descriptions. In mode 1 a blank
    ''' sindicato or start date ends it with no lookup.
    ''' </summary>
    Sub sAtualizaTela()
        ' A failing statement stops the lookup and its error is shown.
        Dim cErr As Short

        On Error GoTo Criticar

        If (A_ADM.P_dsiModoAbre = 1 And (Trim(txsindicato.Text) = "" Or Trim(CRLib80.CRBiblioteca.GetTextBoxValue(txeDataInicio)) = "")) Then
            Exit Sub
        End If

        With oDirSin
            ' Mode 0 reads the caller's person. Other modes read the employee picked in CRMATR1.
            If A_ADM.P_dsiModoAbre = 0 Then
                .CodPessoa = A_ADM.P_dsiCodPessoa
            Else
                .CodPessoa = lCodPessoa
            End If
            .CodEmpresa = CR77LibLogin.HSIS.CodEmpresa
            .CodSindicato = txsindicato.Text
            .DtInicioMandato = txeDataInicio.FormattedText
            Call .MontaSet()

            ' Any other Retorno leaves the controls as they were.
            If .Retorno = 0 Then
                txsindicato.Text = .CodSindicato
                txeDataInicio.Text = .DtInicioMandato
                txeDataFim.Text = .DtFimMandato
                txcargo.Text = .CodCargoSind
                txobservacao.Text = .Observacao

                ' CRFIX 20035194 - Padrao de estabilidade para dirigentes sindicais
                txeDataFimEstabil.Text = .DtFimEstabilidade

                'obter a descrição do sindicato e do cargo do sindicato
                txdescsind.Text = CR77Lib.oModObj.CR_fGetNomeSind(VB6SpecialMethods.ByVal6(Of String)(.CodSindicato))
                txdesccargo.Text = CR77Lib.oModObj.CR_fGetCargoSind(.CodCargoSind)

            End If

        End With
        Exit Sub

Criticar:
        cErr = CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Operação", 0)

    End Sub

    ''' <summary>
    ''' Same rule as the other Change handlers: edits made after loading enable Save and Delete.
    ''' </summary>
    Private Sub txObservacao_Change() Handles txobservacao.Change

        If lfLoading = False Then
            Call CRTBAR1.CR_SetBotao(crEnumTBBotoes.crTBExclui, crEnumTBBotaoStatus.CR_TB_HABILITA)
            Call CRTBAR1.CR_SetBotao(crEnumTBBotoes.crTBSalva, crEnumTBBotaoStatus.CR_TB_HABILITA)
        End If

    End Sub

    Private Sub txsindicato_Change() Handles txsindicato.Change

        If lfLoading = False Then
            Call CRTBAR1.CR_SetBotao(crEnumTBBotoes.crTBExclui, crEnumTBBotaoStatus.CR_TB_HABILITA)
            Call CRTBAR1.CR_SetBotao(crEnumTBBotoes.crTBSalva, crEnumTBBotaoStatus.CR_TB_HABILITA)
        End If

    End Sub
End Class
