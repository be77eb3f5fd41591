' Shows and maintains the substitution history of employees: the person picked in CRMATR1 is
' linked to the dismissed person they replaced, picked in CRMATR2, and each link is stored through
' oHist_Substituicao. sMontaGrid fills the grid by following that chain from person to
' predecessor, row by row, through fMontaGridResursivo, and fills the two detail panels. Toolbar
' clicks switch between browse, include and edit modes, sharing the fEdic flag and the person
' codes held in fields. Printing fills the HIST_SUBSTITUICAO_REL table with the same chains,
' walked by fRecursivo, before the report runs.
Option Explicit On

Imports ADODB
Imports CRRelMgr80
Imports CRCadPes80
Imports CRSelMat80
Imports CRToolBar80
Imports CRSegMgr80
Imports VBLibrary

Friend Class f76HistoricoSubstituicao

    ''' <summary>
    ''' Report engine used by sImprime. Form_Load replaces this instance and sets its preview size.
    ''' </summary>
    Private Report1 As New CRGerenciadorRelatorios

    ''' <summary>
    ''' History record object shared by the toolbar, the grid recursion and the print recursion.
    ''' Each MontaSet call repositions it, so its current record changes as the chain is walked.
    ''' </summary>
    Private oHistSubs As oHist_Substituicao
    ''' <summary>
    ''' Person selected in CRMATR1. It is -1 after a failed selection and 0 after a delete. Only
    ''' values above 0 make sMontaGrid build the grid.
    ''' </summary>
    Private lCodPessoa As Integer
    ''' <summary>
    ''' Dismissed predecessor of lCodPessoa. -1 means none is known yet, and sMontaGrid relies on
    ''' that to capture the first link it finds.
    ''' </summary>
    Private lCodPessoaDemit As Integer
    ''' <summary>
    ''' Root person of the chain being printed. sImprime sets it and fRecursivo reads it as the
    ''' parent code of every row it inserts.
    ''' </summary>
    Private lCodPessoaImp As Integer
    ''' <summary>
    ''' Next grid row to fill. Row 0 holds the headers, so filling starts at 1.
    ''' </summary>
    Private lLinha As Integer
    ''' <summary>
    ''' True after INCLUI and False after EDITA or CANCELA. SALVA uses it to choose between Inclui
    ''' and Edita.
    ''' </summary>
    Private fEdic As Boolean
    ''' <summary>
    ''' Privilege key, set in Form_Load, that is checked before each write, delete or print action.
    ''' </summary>
    Private lsUsrPrivInd As String = ""

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponents()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub InitializeComponents()
        ObjectIsInitializing = True
        InitializeComponent()
        txtLotacao = New VB6ControlArray(Of VB6TextBox)(New VB6TextBox() {txtLotacao_000, txtLotacao_001})
        txtMotivoContrato = New VB6ControlArray(Of VB6TextBox)(New VB6TextBox() {txtMotivoContrato_000, txtMotivoContrato_001})
        txtDataAdmissao = New VB6ControlArray(Of VB6TextBox)(New VB6TextBox() {txtDataAdmissao_000, txtDataAdmissao_001})
        txtDataRescisao = New VB6ControlArray(Of VB6TextBox)(New VB6TextBox() {txtDataRescisao_000, txtDataRescisao_001})
        txtMotivoSaida = New VB6ControlArray(Of VB6TextBox)(New VB6TextBox() {txtMotivoSaida_000, txtMotivoSaida_001})
        ObjectIsInitializing = False
    End Sub

#Region "Form Events"
    ''' <summary>
    ''' Shows errors raised by the first selector and restores the cursor that a running operation
    ''' may have left as an hourglass.
    ''' </summary>
    Private Sub CRMATR1_Erro(ByVal CodErro As Integer, ByVal Descricao As String, ByVal Onde As String, ByVal Tipo As Short) Handles CRMATR1.Erro
        Dim iRetorno As Short
        iRetorno = oErr.CR_ExibeErros(CodErro, Descricao, 16, Onde, Tipo)
        MousePointer = VBRUN.MousePointerConstants.vbDefault
    End Sub

    ''' <summary>
    ''' A successful selection stores the person and rebuilds the grid and panels. A failure resets
    ''' the second selector, both panels, the print form fields and the toolbar, and empties and
    ''' disables the grid.
    ''' </summary>
    Private Sub CRMATR1_Resposta(ByVal Status As Boolean) Handles CRMATR1.Resposta
        If Status Then
            lCodPessoa = CRMATR1.CR_oCodPessoa

            grCot.Enabled = True

            Call sMontaGrid()
        Else
            CRMATR2.CR_Reset()
            Call sLimpaCampos(0)
            Call sLimpaCampos(1)
            lCodPessoa = -1
            fHstSubImp.NroFilial = 0
            fHstSubImp.CodPessoa = 0
            CRTBAR1.CR_SetBarra("2222201")
            grCot.Rows = 1
            ' Setting Rows to 1 first drops every old data row. The new count fills the visible
            ' height at 230 units per row, so a height of 2300 gives 10 rows.
            grCot.Rows = CInt(grCot.Height / 230)
            grCot.Enabled = False
        End If
    End Sub

    Private Sub CRMATR2_Erro(ByVal CodErro As Integer, ByVal Descricao As String, ByVal Onde As String, ByVal Tipo As Short) Handles CRMATR2.Erro
        Dim iRetorno As Short
        iRetorno = oErr.CR_ExibeErros(CodErro, Descricao, 16, Onde, Tipo)
        MousePointer = VBRUN.MousePointerConstants.vbDefault
    End Sub

    ''' <summary>
    ''' Fills detail panel 1 with the functional data of the chosen predecessor. This is the person
    ''' that SALVA stores as CodPessoaDemitido.
    ''' </summary>
    Private Sub CRMATR2_Resposta(ByVal Status As Boolean) Handles CRMATR2.Resposta
        If Status Then
            lCodPessoaDemit = CRMATR2.CR_oCodPessoa

            grCot.Enabled = True

            With oCadPes
                .CR_EEMCodPessoa = lCodPessoaDemit
                .CR_iPessoaFisica = True
                .CR_BuscaDadosFuncionais()

                ' The lotação name is looked up under company "000" when P_EmpLotac is "000", and
                ' otherwise under the current company.
                txtLotacao(1).Text = .CR_PFUCodLotacao & " - " & _
                        oModObj.CR_fGetNomeLotacao(If(P_EmpLotac = "000", "000", HSIS.CodEmpresa), .CR_PFUCodLotacao)
                txtDataAdmissao(1).Text = VB6Methods.Format6(.CR_PFUDtInicioContrato, "dd/mm/yyyy", 0, 0)
                txtMotivoContrato(1).Text = oModObj.CR_fGetDescrCarac("MOTCONTR", VB6SpecialMethods.ByVal6(.CR_PFUMotivoContrato))
                txtDataRescisao(1).Text = VB6Methods.Format6(.CR_PFFDtRescisao, "dd/mm/yyyy", 0, 0)
                txtMotivoSaida(1).Text = oModObj.CR_fGetDescrCarac("MOTVOSAI", VB6SpecialMethods.ByVal6(.CR_PFFCodMotivoSaida))
            End With
            ' Frame2 is enabled only in include or edit mode. Only in that case is the
            ' save-and-exit button set to crTBBloqueado.
            If Frame2.Enabled Then
                CRTBAR1.CR_SetBotao(crEnumTBBotoes.crTBGravaSair, crEnumTBBotaoStatus.crTBBloqueado)
            End If
        Else
            Call sLimpaCampos(1)
            lCodPessoaDemit = -1
        End If
    End Sub

    ''' <summary>
    ''' Both selectors must start for the form to stay open. If either CR_fStartMATRIC call fails,
    ''' the form unloads itself.
    ''' </summary>
    Private Sub Form_Load() Handles MyBase.Load

        setaHelpContextID(Me)

        Icon = FMDI.Icon

        Left = 45
        Top = 45

        lsUsrPrivInd = A_Priv.HISTMOV

        Report1 = New CRGerenciadorRelatorios
        Call CR_s77SetRPreviewDim(Report1, Caption)

        ' The history object gets the shared connection and the class from HSIS before any
        ' MontaSet, Inclui, Edita or Exclui call.
        oHistSubs = New oHist_Substituicao()
        With oHistSubs
            Call SetaConexao(.BDConexao)
            .BDClasse = HSIS.BDClasse
        End With

        Call sMontaCabecalho()

        CRTBAR1.CR_SetBarra("2222201")

        ' The selectors are set up to list natural persons with any last situation, and selection
        ' is allowed.
        With MATRIC
            .Cadastro = crEnumTipoCadastro.crEnumCadFisica
            .Pessoa = crEnumTipoPessoa.crEnumPessoaFisica
            .Situacao = crEnumUltimaSituacao.crTodas
            .PermiteSelecao = True
        End With

        If CR_fStartMATRIC(CRMATR1) Then
            If CR_fStartMATRIC(CRMATR2) Then
                Exit Sub
            End If
        End If

        VB6Methods.Unload6(Me)

    End Sub

    ''' <summary>
    ''' If the save-and-exit button is still active, there may be unsaved changes. When the user
    ''' answers Yes, the unload is cancelled and a save is triggered.
    ''' </summary>
    Private Sub Form_QueryUnload(ByRef Cancel As Short, ByRef UnloadMode As Short) Handles MyBase.QueryUnload
        If CRTBAR1.CR_BotaoAtivo(crEnumTBBotoes.crTBGravaSair) Then
            If oErr.CR_ExibeErros(1, "", 36, "Confirmação", 1) = MsgBoxResult.Yes Then
                Cancel = -1
                CRTBAR1.CR_ClicaBotao(crEnumTBBotoes.crTBGravaSair)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Errors are ignored here so that releasing the objects cannot block the form from closing.
    ''' </summary>
    Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
        On Error Resume Next
        oHistSubs = Nothing
        Report1 = Nothing
    End Sub

#End Region

#Region "Tool Bar"
    Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado
        On Error GoTo Trata_Erro
        Select Case Button.Key
            Case "SAI"
                VB6Methods.Unload6(Me)

            ' Include mode: panels are editable, the first selector is locked, and SALVA will call
            ' Inclui.
            Case "INCLUI"
                If CR_f76ChecaUsrPriv(lsUsrPrivInd, crEnumPrivilegios.crGrava, 0) Then
                    fEdic = True

                    Frame2.Enabled = True

                    CRMATR1.CR_iBloqueado = True

                    CRTBAR1.CR_SetBarra("2222102")
                End If

            ' Edit mode first loads the existing history record of lCodPessoa, so that Edita works
            ' on it. The Cancela button is set to crTBBloqueado before the toolbar state is
            ' replaced.
            Case "EDITA"
                If CR_f76ChecaUsrPriv(lsUsrPrivInd, crEnumPrivilegios.crGrava, 0) Then
                    fEdic = False
                    Frame2.Enabled = True

                    CRTBAR1.CR_SetBotao(crEnumTBBotoes.crTBCancela, crEnumTBBotaoStatus.crTBBloqueado)
                    With oHistSubs
                        .CodPessoa = lCodPessoa
                        .TotalSet = False
                        .MontaSet()
                    End With

                    CRTBAR1.CR_SetBarra("2222102")

                    CRMATR1.CR_iBloqueado = True
                End If

            ' Deletion asks for confirmation, then deletes the history of lCodPessoa. Only a
            ' Retorno of 0 resets both selectors and the screen through the Limpa button.
            Case "EXCLUI"
                If CR_f76ChecaUsrPriv(lsUsrPrivInd, crEnumPrivilegios.crApaga, 0) Then

                    If oErr.CR_ExibeErros(12, "", 292, "Confirmação", 1) = MsgBoxResult.No Then
                        Exit Sub
                    End If

                    With oHistSubs
                        .CodPessoa = lCodPessoa
                        .Exclui()
                        If .Retorno = 0 Then
                            CRMATR1.CR_Reset()
                            CRMATR2.CR_Reset()
                            lCodPessoa = 0
                            lCodPessoaDemit = -1
                            CRTBAR1.CR_ClicaBotao(crEnumTBBotoes.crTBLimpa)
                        End If
                    End With

                End If

            ' Both person codes are copied into the history object before Inclui or Edita runs. A
            ' value of -1 for the predecessor is passed as it stands. Return values other than
            ' crErroExecucao and crOK leave the screen unchanged.
            Case "SALVA"
                If CR_f76ChecaUsrPriv(lsUsrPrivInd, crEnumPrivilegios.crGrava, 0) Then
                    With oHistSubs
                        .CodPessoa = lCodPessoa
                        .CodPessoaDemitido = lCodPessoaDemit

                        If fEdic Then
                            .Inclui()
                        Else
                            .Edita()
                        End If

                        Select Case .Retorno
                            Case crEnumRetornoSet.crErroExecucao
                                Call oErr.CR_ExibeErros(.Retorno, "", 16, "Salva", 1)
                            Case crEnumRetornoSet.crOK
                                CRTBAR1.CR_ClicaBotao(crEnumTBBotoes.crTBLimpa)
                        End Select

                    End With
                End If

            ' Leaves include or edit mode and rebuilds the grid from stored data, which discards
            ' what was on screen.
            Case "CANCELA"
                fEdic = False
                Frame2.Enabled = False
                grCot.Enabled = True
                CRMATR1.CR_iBloqueado = False

                sMontaGrid()

            Case "IMPRIME"
                If CR_f76ChecaUsrPriv(lsUsrPrivInd, crEnumPrivilegios.crImprime, 0) Then

                    ' Prefixing "0" turns an empty value into "0" before CInt. For example, ""
                    ' becomes 0 and "12" becomes "012", which is 12.
                    fHstSubImp.NroFilial = CInt(0 & CStr(CRMATR1.CR_oNroFilial))
                    fHstSubImp.CodPessoa = If(lCodPessoa > 0, lCodPessoa, 0)
                    fHstSubImp.NroMatr = CInt(0 & CStr(CRMATR1.CR_oMatricula))
                    fHstSubImp.CodAgrupMatr = CRMATR1.CR_oCodAgrupMatr & ""

                    ' The print form is shown modeless. DoEvents and Refresh let it paint while
                    ' this form stays usable.
                    fHstSubImp.Show(0, Nothing)

                    VB6Methods.DoEvents6()

                    Me.Refresh()

                End If

        End Select

        Exit Sub

Trata_Erro:
        Call oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Operação", 0)

    End Sub
#End Region

#Region "Métodos - Tela"
    ''' <summary>
    ''' Builds the report data for this company, station and user, then runs the report. It first
    ''' deletes the old rows, then walks every history record, or only that of lCodPessoa when one
    ''' is selected. It starts a numbered chain for each person who is not yet stored as a child.
    ''' </summary>
    Private Sub sImprime()
        On Error GoTo Trata_Erro

        Dim oRecHSM As oHist_Substituicao
        Dim oReg As ADODB.Recordset

        Dim Sql As String

        Dim sMat As String
        Dim lContFilhos As Integer

        oRecHSM = New oHist_Substituicao()


        '----------------------------------------------------------------
        ' Limpa Tabela Relatório
        '----------------------------------------------------------------
        Sql = "DELETE FROM " & "HIST_SUBSTITUICAO_REL"

        sMat = ""

        MousePointer = VBRUN.MousePointerConstants.vbHourglass

        Sql = Sql & " WHERE "
        Sql = Sql & "CodEmpresa = " & "$[" & HSIS.CodEmpresa & "]"
        Sql = Sql & " AND "
        Sql = Sql & "NroEstacao = " & "%" & CStr(HSIS.NroEstacao)
        Sql = Sql & " AND "
        Sql = Sql & "Usuario = " & "$[" & HSIS.UsrNome & "]"

        ' The statement is passed through oSQL.CR_Traduz and the translated text is executed. If
        ' the translation fails, the error is shown and the print stops before any rows are
        ' written.
        With oSQL
            If .CR_Traduz(Sql, False) Then
                HSIS.BDConexao.Execute(.CR_SQLGerado)
            Else
                Call oErr.CR_ExibeErros(1019, .CR_MsgErro & vbNewLine & .CR_SQLGerado, 16, "Sub: sImprime", 0)
                GoTo Sai
            End If
        End With

        ' A separate history object walks the records here. The fRecursivo calls reposition
        ' oHistSubs, so the loop cursor must not be that object.
        With oRecHSM
            Call SetaConexao(.BDConexao)
            .BDClasse = HSIS.BDClasse
            If lCodPessoa > 0 Then
                .TotalSet = False
                .CodPessoa = lCodPessoa
            Else
                .TotalSet = True
            End If
            .OrdemSet = 2
            .MontaSet()

            Do While .Retorno = crEnumRetornoSet.crOK
                lCodPessoaImp = .CodPessoa

                Sql = "SELECT *"
                Sql = Sql & " FROM "
                Sql = Sql & "HIST_SUBSTITUICAO_REL"
                Sql = Sql & " WHERE "
                Sql = Sql & "CodEmpresa = " & "$[" & HSIS.CodEmpresa & "]"
                Sql = Sql & " AND "
                Sql = Sql & "NroEstacao = " & "%" & CStr(HSIS.NroEstacao)
                Sql = Sql & " AND "
                Sql = Sql & "Usuario = " & "$[" & HSIS.UsrNome & "]"
                Sql = Sql & " AND "
                Sql = Sql & "CodPessoaFilho = " & "%" & CStr(lCodPessoaImp)


                With oSQL
                    If .CR_Traduz(Sql, False) Then
                        oReg = HSIS.BDConexao.Execute(.CR_SQLGerado, , 0)
                    Else
                        Call oErr.CR_ExibeErros(1019, .CR_MsgErro & vbNewLine & .CR_SQLGerado, 16, "Sub: sImprime", 0)
                    End If
                End With

                ' A new chain starts only when this person is not already a child row of this
                ' session. The counter gives chains the groups "1.", "2.", and so on.
                If oReg.EOF Then
                    lContFilhos = lContFilhos + 1
                    Call fRecursivo(lCodPessoaImp, CStr(lContFilhos) & ".")
                End If
                oReg.Close()
                oReg = Nothing

                ' Advances the walk. The loop ends when Retorno is no longer crOK.
                Call .LeProximo()
            Loop
        End With

        ' Restricts the report by filial and lotação according to the current restriction type.
        sMat = sMat & CR_GetSqlRelRestricao(HSIS.CodEmpresa, "{MATRICULA_EXTERNA.mteNroFilial}", _
                                             "{PESSOA_FUNC.pfuCodLotacao}", oModObj.CR_TipoRestricao)


        With Report1
            .SelectionFormula = sMat

            Call .LogOnServer(CR_oRegConexao.FonteDados, CR_oRegConexao.UserID, CR_oRegConexao.UserPWD)
            Call .SetFormula("Titulo = 'Histórico de Substituição'", 0)
            .ReportFileName = CR_f76MontaNomeExterno("raHiSu.rpt", True, 0)

            If Not .Action(1) Then
                Call oErr.CR_ExibeErros(.CodErro, .MsgErro, 16, "Impressão", 0)
            End If
        End With

' Shared exit for normal, failed-translation and error paths. It closes the recordset if it is
' still open and restores the cursor.
Sai:
        oRecHSM = Nothing

        If Not oReg Is Nothing Then
            oReg.Close()
        End If
        oReg = Nothing

        MousePointer = VBRUN.MousePointerConstants.vbDefault

        Exit Sub

Trata_Erro:
        Call oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Exibição da Tela", 0)

        Resume Sai
    End Sub

    ''' <summary>
    ''' Writes one grid row for the predecessor of pCodPessoa, then calls itself for that
    ''' predecessor. It stops when no record with a positive predecessor exists, or when
    ''' VerificaReferenciaCircular detects a loop. The return value is not used by sMontaGrid.
    ''' </summary>
    Private Function fMontaGridResursivo(ByRef pCodPessoa As Integer) As Boolean
        Dim iRetorno As Short
        Dim lCodPessoaDemitido As Integer

        With oHistSubs
            .CodPessoa = pCodPessoa
            .TotalSet = False
            .MontaSet()

            lCodPessoaDemitido = .CodPessoaDemitido

            If .Retorno = crEnumRetornoSet.crOK And lCodPessoaDemitido > 0 Then
                ' Only the first link found sets lCodPessoaDemit, because sMontaGrid resets it to
                ' -1 before the walk. It is therefore the direct predecessor of the selected
                ' person.
                If lCodPessoaDemit = -1 Then
                    lCodPessoaDemit = lCodPessoaDemitido
                End If

                With grCot
                    grCot.Row = lLinha
                End With

                With oCadPes
                    .CR_EEMCodPessoa = lCodPessoaDemitido
                    .CR_iPessoaFisica = True
                    .CR_BuscaPessoa()

                    iRetorno = .CR_oRetorno

                    ' Columns 0 to 3 are filled only when the person lookup succeeds. Otherwise
                    ' the row keeps whatever text it had in those columns.
                    If iRetorno = crEnumRetornoBD.crOK Then
                        grCot.Col = 0
                        grCot.ColAlignment(0) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
                        ' The filial number is right-aligned to 4 digits with zeros, so 7 becomes
                        ' "0007".
                        grCot.Text = oLib.CR_fAjustaDireita(CStr(oCadPes.CR_EEMNroFilial), 4, "0")
                        grCot.Col = 1
                        grCot.ColAlignment(1) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
                        grCot.Text = oCadPes.CR_PESTipoPessoa & " - " & oModObj.CR_fGetNomeTipoPessoa(oCadPes.CR_PESTipoPessoa)
                        grCot.Col = 2
                        grCot.ColAlignment(2) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
                        grCot.Text = CStr(oCadPes.CR_EEMNroMatricula)
                        grCot.Col = 3
                        grCot.ColAlignment(3) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
                        grCot.Text = oCadPes.CR_EEMNomeExtenso
                    End If

                    ' Columns 4 to 7 come from the functional data and are filled only when that
                    ' lookup returns crOK.
                    Call .CR_BuscaDadosFuncionais()

                    iRetorno = .CR_oRetorno

                    If iRetorno = crEnumRetornoBD.crOK Then
                        grCot.Col = 4
                        grCot.ColAlignment(4) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
                        grCot.Text = oCadPes.CR_PFUCodLotacao & " - " & _
                                oModObj.CR_fGetNomeLotacao(If(P_EmpLotac = "000", "000", HSIS.CodEmpresa), oCadPes.CR_PFUCodLotacao)

                        grCot.Col = 5
                        grCot.ColAlignment(5) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
                        grCot.Text = oCadPes.CR_PFFCodCargo & " - " & _
                                oModObj.CR_f76GetNomeCargo(If(P_EmpCargo = "000", "000", HSIS.CodEmpresa), oCadPes.CR_PFFCodCargo)

                        grCot.Col = 6
                        grCot.ColAlignment(6) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
                        grCot.Text = VB6Methods.Format6(oCadPes.CR_PFFDtRescisao, "dd/mm/yyyy", 0, 0)

                        grCot.Col = 7
                        grCot.ColAlignment(7) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
                        grCot.Text = oCadPes.CR_PFFCodMotivoSaida

                    End If
                End With
                lLinha += 1

                ' Adds a row whenever the chain is longer than the visible rows. For example, with
                ' 10 rows and lLinha now 10, Rows becomes 11.
                If lLinha > grCot.Rows - 1 Then
                    grCot.Rows = lLinha + 1
                End If

                VB6Methods.DoEvents6()

                ' The row for the current link is already written when the loop check runs. A loop
                ' therefore shows its last row before the warning and the stop.
                If .VerificaReferenciaCircular(lCodPessoaDemitido, pCodPessoa) Then
                    VB6Methods.MsgBox6("Colaborador em Referência Circular, Colaborador Admitido apontando para Colaborador Demitido e vice-versa.", MsgBoxStyle.Critical, "Crítica")
                    fMontaGridResursivo = False
                    Exit Function
                End If

                Call fMontaGridResursivo(lCodPessoaDemitido)
            Else
                fMontaGridResursivo = False
                Exit Function
            End If
        End With

        fMontaGridResursivo = fMontaGridResursivo
    End Function
    ''' <summary>
    ''' Inserts a report row for each link of the chain from pCodPessoa, using the same stop rules
    ''' as the grid walk. Each deeper level appends "1." to the group, so chain "2." yields "2.",
    ''' "2.1.", "2.1.1.". The parent code in every row is lCodPessoaImp, the chain root.
    ''' </summary>
    Private Function fRecursivo(ByRef pCodPessoa As Integer, ByRef pAgrupamento As String) As Boolean
        Dim lCodPessoaDemitido As Integer

        Dim sConst As String = ""

        With oHistSubs
            .CodPessoa = pCodPessoa
            .TotalSet = False
            .MontaSet()

            lCodPessoaDemitido = .CodPessoaDemitido

            If .Retorno = crEnumRetornoSet.crOK And lCodPessoaDemitido > 0 Then

                sConst = "INSERT INTO HIST_SUBSTITUICAO_REL"
                sConst = sConst & "("
                sConst = sConst & "CodEmpresa, "
                sConst = sConst & "NroEstacao, "
                sConst = sConst & "Usuario, "
                sConst = sConst & "CodPessoaPai, "
                sConst = sConst & "CodPessoaFilho, "
                sConst = sConst & "Agrupamento"
                sConst = sConst & ")"
                sConst = sConst & " VALUES "
                sConst = sConst & "("
                ' Single quotes in text values are doubled before being placed in the INSERT
                ' statement.
                sConst = sConst & "'" & Replace(HSIS.CodEmpresa, "'", "''") & "', "
                sConst = sConst & "" & HSIS.NroEstacao & ", "
                sConst = sConst & "'" & Replace(HSIS.UsrNome, "'", "''") & "', "
                sConst = sConst & "" & lCodPessoaImp & ", "
                sConst = sConst & "" & lCodPessoaDemitido & ", "
                sConst = sConst & "'" & Replace(pAgrupamento, "'", "''") & "'"
                sConst = sConst & ")"

                '    Executa SQL
                HSIS.BDConexao.Execute(sConst)

                VB6Methods.DoEvents6()

                If .VerificaReferenciaCircular(lCodPessoaDemitido, pCodPessoa) Then
                    fRecursivo = False
                    Exit Function
                End If

                Call fRecursivo(lCodPessoaDemitido, pAgrupamento & "1.")

            Else
                fRecursivo = False
                Exit Function
            End If
        End With

        fRecursivo = fRecursivo
    End Function

    ''' <summary>
    ''' Index 0 is the selected person's panel and index 1 is the predecessor's panel.
    ''' </summary>
    Private Sub sLimpaCampos(ByRef pIndex As Short)
        txtLotacao(pIndex).Text = ""
        txtDataAdmissao(pIndex).Text = ""
        txtMotivoContrato(pIndex).Text = ""
        txtDataRescisao(pIndex).Text = ""
        txtMotivoSaida(pIndex).Text = ""
    End Sub

    ''' <summary>
    ''' Resets the grid to 8 columns and a header row. The columns match the eight indexes that
    ''' fMontaGridResursivo writes.
    ''' </summary>
    Private Sub sMontaCabecalho()
        With grCot
            .Cols = 8
            .Rows = 1
            .Rows = CInt(grCot.Height / 230)
            .FixedAlignment(0) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
            .FixedAlignment(1) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
            .FixedAlignment(2) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
            .FixedAlignment(3) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
            .FixedAlignment(4) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
            .FixedAlignment(5) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
            .FixedAlignment(6) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
            .FixedAlignment(7) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter

            .ColWidth(0) = 500
            .ColWidth(1) = 1500
            .ColWidth(2) = 1000
            .ColWidth(3) = 3000
            .ColWidth(4) = 3000
            .ColWidth(5) = 3000
            .ColWidth(6) = 1000
            .ColWidth(7) = 1000

            .Row = 0
            .Col = 0
            .Text = "Filial"
            .Col = 1
            .Text = "Tipo de Pessoa"
            .Col = 2
            .Text = "Matrícula"
            .Col = 3
            .Text = "Nome"
            .Col = 4
            .Text = "Lotação"
            .Col = 5
            .Text = "Cargo"
            .Col = 6
            .Text = "Rescisão"
            .Col = 7
            .Text = "Saída"

        End With
    End Sub
    ''' <summary>
    ''' Rebuilds the grid and panels for lCodPessoa. It walks the chain, fills panel 0, and passes
    ''' the first predecessor found to CRMATR2 so that panel 1 is filled too. It then sets the
    ''' toolbar according to whether a history record exists.
    ''' </summary>
    Private Sub sMontaGrid()
        On Error GoTo Trata_Erro

        MousePointer = VBRUN.MousePointerConstants.vbHourglass

        Call sMontaCabecalho()

        If lCodPessoa > 0 Then

            lLinha = 1
            lCodPessoaDemit = -1

            Call fMontaGridResursivo(lCodPessoa)

            With oCadPes
                .CR_EEMCodPessoa = lCodPessoa
                .CR_iPessoaFisica = True
                .CR_BuscaDadosFuncionais()

                txtLotacao(0).Text = .CR_PFUCodLotacao & " - " & _
                        oModObj.CR_fGetNomeLotacao(If(P_EmpLotac = "000", "000", HSIS.CodEmpresa), .CR_PFUCodLotacao)
                txtDataAdmissao(0).Text = VB6Methods.Format6(.CR_PFUDtInicioContrato, "dd/mm/yyyy", 0, 0)
                txtMotivoContrato(0).Text = oModObj.CR_fGetDescrCarac("MOTCONTR", VB6SpecialMethods.ByVal6(.CR_PFUMotivoContrato))
                txtDataRescisao(0).Text = VB6Methods.Format6(.CR_PFFDtRescisao, "dd/mm/yyyy", 0, 0)
                txtMotivoSaida(0).Text = oModObj.CR_fGetDescrCarac("MOTVOSAI", VB6SpecialMethods.ByVal6(.CR_PFFCodMotivoSaida))
            End With
            ' The chain walk may leave lCodPessoaDemit at -1, and then the second selector is left
            ' untouched.
            If lCodPessoaDemit > 0 Then
                CRMATR2.CR_SetPessoa(lCodPessoaDemit)
            End If

            ' The history record is reread because the recursion left oHistSubs on the last link
            ' of the chain. On crErroExecucao the toolbar keeps its previous state.
            With oHistSubs
                .CodPessoa = lCodPessoa
                .TotalSet = False
                .MontaSet()
                Select Case .Retorno
                    Case crEnumRetornoSet.crOK
                        CRTBAR1.CR_SetBarra("1112201")
                    Case crEnumRetornoSet.crSetVazio
                        CRTBAR1.CR_SetBarra("1222201")
                    Case crEnumRetornoSet.crErroExecucao
                End Select
            End With

        Else
            Call sLimpaCampos(0)
            Call sLimpaCampos(1)
        End If

' Always reached, so that the hourglass set at the start is cleared even after an error.
Sai:
        MousePointer = VBRUN.MousePointerConstants.vbDefault

        Exit Sub

Trata_Erro:
        Call oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Exibição da Tela", 0)

        Resume Sai

    End Sub

#End Region

End Class
