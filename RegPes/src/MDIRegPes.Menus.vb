' Wires the main MDI window's menus, toolbar, idle lock and screen tracking. InitializeComponents
' groups the numbered menu items into control arrays, and each *_Click handler receives the
' clicked item's index and opens the matching screen, most of them through CR_oWinUtil so that a
' screen already open gets focus instead of a second copy. Toolbar_ButtonClick maps button keys
' onto those same handlers. Timer1_Timer polls the Windows idle time on every tick and carries
' I_ModBloqInatRestAcesso and I_TempoAnterior across ticks to lock the module, using sSetStatus
' and per-form disabling, and to unlock it after a fresh login. GetPosMonitor records in
' FMDINroTela which monitor the window is on whenever it moves or resizes.
Imports VBLibrary

Partial Class MDIRegPes
    Inherits VB6MdiForm

    ''' <summary>
    ''' Builds the designer controls first, because the control arrays below wrap the menu items
    ''' that InitializeComponent creates.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
        InitializeComponents()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub InitializeComponents()
        MyBase.ObjectIsInitializing = True
        InitializeComponent()
        mnuArqOpc = New VB6ControlArray(Of VB6Menu)(New VB6Menu() {mnuArqOpc_000, mnuArqOpc_002, mnuArqOpc_003, mnuArqOpc_004, mnuArqOpc_006})
        mnuCadOpc = New VB6ControlArray(Of VB6Menu)(New VB6Menu() {mnuCadOpc_000, mnuCadOpc_001, mnuCadOpc_003, mnuCadOpc_004, mnuCadOpc_006, mnuCadOpc_007, mnuCadOpc_008, mnuCadOpc_009, mnuCadOpc_010, mnuCadOpc_012, mnuCadOpc_014, mnuCadOpc_016, mnuCadOpc_018, mnuCadOpc_020})
        mnuCadOpcBxd = New VB6ControlArray(Of VB6Menu)(New VB6Menu() {mnuCadOpcBxd_000, mnuCadOpcBxd_001, mnuCadOpcBxd_002, mnuCadOpcBxd_003, mnuCadOpcBxd_004})
        mnuRLegOpc = New VB6ControlArray(Of VB6Menu)(New VB6Menu() {mnuRLegOpc_000, mnuRLegOpc_001, mnuRLegOpc_002, mnuRLegOpc_004, mnuRLegOpc_006, mnuRLegOpc_007, mnuRLegOpc_008, mnuRLegOpc_009})
        mnuRLegHst = New VB6ControlArray(Of VB6Menu)(New VB6Menu() {mnuRLegHst_000, mnuRLegHst_001, mnuRLegHst_002, mnuRLegHst_003, mnuRLegHst_004, mnuRLegHst_005, mnuRLegHst_006, mnuRLegHst_007, mnuRLegHst_008, mnuRLegHst_009, mnuRLegHst_010, mnuRLegHst_011, mnuRLegHst_012})
        mnuManutOpc = New VB6ControlArray(Of VB6Menu)(New VB6Menu() {mnuManutOpc_000, mnuManutOpc_001, mnuManutOpc_002, mnuManutOpc_003, mnuManutOpc_004, mnuManutOpc_005})
        mnuRelOpc = New VB6ControlArray(Of VB6Menu)(New VB6Menu() {mnuRelOpc_000, mnuRelOpc_001, mnuRelOpc_002, mnuRelOpc_003, mnuRelOpc_004, mnuRelOpc_005, mnuRelOpc_006, mnuRelOpc_007, mnuRelOpc_008, mnuRelOpc_009, mnuRelOpc_010, mnuRelOpc_012, mnuRelOpc_014, mnuRelOpc_016, mnuRelOpc_018, mnuRelOpc_020})
        mnuRelGrafOpc = New VB6ControlArray(Of VB6Menu)(New VB6Menu() {mnuRelGrafOpc_000, mnuRelGrafOpc_001, mnuRelGrafOpc_002})
        mnuRelExpOpc = New VB6ControlArray(Of VB6Menu)(New VB6Menu() {mnuRelExpOpc_000, mnuRelExpOpc_001})
        mnuCustomOpc = New VB6ControlArray(Of VB6Menu)(New VB6Menu() {mnuCustomOpc_000})
        mnuAjuOpc = New VB6ControlArray(Of VB6Menu)(New VB6Menu() {mnuAjuOpc_000, mnuAjuOpc_002})
        MyBase.ObjectIsInitializing = False
    End Sub

#Region " Form Regras de Negócios "

    ''' <summary>
    ''' Opens maintenance screens by menu index with a plain Show, without the already-open check
    ''' the other handlers use and without error trapping or hourglass. An index outside 0 to 5 does
    ''' nothing.
    ''' </summary>
    Private Sub mnuManutOpc_Click(ByRef Index As Short)
        Select Case Index
            Case 0
                f76AlteraTipoPessoa.Show()

            Case 1
                f77VinculacaoProjetos.Show()

            Case 2
                f76CadExtensaoReajuste.Show()

            Case 3
                f76AltDtAdmissao.Show()

            Case 4
                f76ManutCmpExtensao.Show()

            Case 5
                f77RotCopCadInd.Show()

        End Select
    End Sub


    ''' <summary>
    ''' Shows the options dialog and then reloads the options, whatever the dialog returned. On
    ''' Error Resume Next lets the pointer reset at the end run even if a call fails.
    ''' </summary>
    Private Sub mnuOpcoes_Click() Handles mnuOpcoes.Click
        On Error Resume Next
        Dim resultado As Short
        MousePointer = VBRUN.MousePointerConstants.vbHourglass

        With A_ADM.oOpcMgr
            ' The dialog's title display follows the HSIS setting, so it must be set before
            ' CR_Exibe.
            .CR_MostraTitulo = HSIS.MostraTituloTBar
            resultado = .CR_Exibe()
        End With

        ' Runs after the dialog closes so the application's option values reflect any change made
        ' there.
        Call A_ADM.A_sCarregaOpcoes()
        MousePointer = VBRUN.MousePointerConstants.vbDefault
    End Sub


    ''' <summary>
    ''' Opens the export screens. Every branch follows the same rule: CR_FormAtivo returning 0 leads
    ''' to Show, and any other result passes the same form name to CR_ForcaFoco. The name string
    ''' must therefore match the form's name exactly.
    ''' </summary>
    Private Sub mnuRelExpOpc_Click(ByRef Index As Short)
        Dim ativo, indice As Short
        On Error Resume Next
        MousePointer = VBRUN.MousePointerConstants.vbHourglass
        Select Case Index
            Case 0 'Colaboradores
                ativo = CR_oWinUtil.CR_FormAtivo("f77ExpColaboradores", indice)
                If ativo = 0 Then
                    f77ExpColaboradores.Show()
                Else
                    CR_oWinUtil.CR_ForcaFoco("f77ExpColaboradores")
                End If

            Case 1 'Dependentes
                ativo = CR_oWinUtil.CR_FormAtivo("f77ExpDependentes", indice)
                If ativo = 0 Then
                    f77ExpDependentes.Show()
                Else
                    CR_oWinUtil.CR_ForcaFoco("f77ExpDependentes")
                End If
        End Select


        MousePointer = VBRUN.MousePointerConstants.vbDefault
    End Sub


    ''' <summary>
    ''' Opens report screens by index using the same open-or-focus rule. Indices in the array with
    ''' no Case, such as 12 and 14, only hide picSelEmp and toggle the pointer.
    ''' </summary>
    Private Sub mnuRelOpc_Click(ByRef Index As Short)
        Dim ativo, indice As Short
        On Error Resume Next
        MousePointer = VBRUN.MousePointerConstants.vbHourglass
        ' Hidden for every index before the Select, including indices that open nothing.
        picSelEmp.Visible = False
        Select Case Index
            Case 0
                ativo = CR_oWinUtil.CR_FormAtivo("fAniverImp", indice)
                If ativo = 0 Then
                    fAniverImp.Show()
                Else
                    CR_oWinUtil.CR_ForcaFoco("fAniverImp")
                End If

            Case 1
                ativo = CR_oWinUtil.CR_FormAtivo("fEmissDocum", indice)
                If ativo = 0 Then
                    fEmissDocum.Show()
                Else
                    CR_oWinUtil.CR_ForcaFoco("fEmissDocum")
                End If

            Case 2
                ativo = CR_oWinUtil.CR_FormAtivo("f77RelacaoColaboradores", indice)
                If ativo = 0 Then
                    f77RelacaoColaboradores.Show()
                Else
                    CR_oWinUtil.CR_ForcaFoco("f77RelacaoColaboradores")
                End If

            Case 3
                ativo = CR_oWinUtil.CR_FormAtivo("f77RelacaoEnderecos", indice)
                If ativo = 0 Then
                    f77RelacaoEnderecos.Show()
                Else
                    CR_oWinUtil.CR_ForcaFoco("f77RelacaoEnderecos")
                End If

            Case 4
                ativo = CR_oWinUtil.CR_FormAtivo("fEtqCPonto", indice)
                If ativo = 0 Then
                    fEtqCPonto.Show()
                Else
                    CR_oWinUtil.CR_ForcaFoco("fEtqCPonto")
                End If

            Case 5
                ativo = CR_oWinUtil.CR_FormAtivo("fRelVcCtrImp", indice)
                If ativo = 0 Then
                    fRelVcCtrImp.Show()
                Else
                    CR_oWinUtil.CR_ForcaFoco("fRelVcCtrImp")
                End If

            Case 6
                ativo = CR_oWinUtil.CR_FormAtivo("fRelSalCtbrImp", indice)
                If ativo = 0 Then
                    fRelSalCtbrImp.Show()
                Else
                    CR_oWinUtil.CR_ForcaFoco("fRelSalCtbrImp")
                End If

            Case 7
                ativo = CR_oWinUtil.CR_FormAtivo("f76RelPerfilEstatistico", indice)
                If ativo = 0 Then
                    f76RelPerfilEstatistico.Show()
                Else
                    CR_oWinUtil.CR_ForcaFoco("f76RelPerfilEstatistico")
                End If

            Case 8
                ativo = CR_oWinUtil.CR_FormAtivo("f77MovimPessoalNew", indice)
                If ativo = 0 Then
                    f77MovimPessoalNew.Show()
                Else
                    CR_oWinUtil.CR_ForcaFoco("f77MovimPessoalNew")
                End If

            Case 9
                ativo = CR_oWinUtil.CR_FormAtivo("f77ConsistenciaVinculos", indice)
                If ativo = 0 Then
                    f77ConsistenciaVinculos.Show()
                Else
                    CR_oWinUtil.CR_ForcaFoco("f77ConsistenciaVinculos")
                End If

            Case 10
                ativo = CR_oWinUtil.CR_FormAtivo("f77RelSalMat", indice)
                If ativo = 0 Then
                    f77RelSalMat.Show()
                Else
                    CR_oWinUtil.CR_ForcaFoco("f77RelSalMat")
                End If

            Case 16
                ativo = CR_oWinUtil.CR_FormAtivo("f77FichaAnotacaoCTPS", indice)
                If ativo = 0 Then
                    f77FichaAnotacaoCTPS.Show()
                Else
                    CR_oWinUtil.CR_ForcaFoco("f77FichaAnotacaoCTPS")
                End If

            Case 18
                ativo = CR_oWinUtil.CR_FormAtivo("f77MobilityBranch", indice)
                If ativo = 0 Then
                    f77MobilityBranch.Show()
                Else
                    CR_oWinUtil.CR_ForcaFoco("f77MobilityBranch")
                End If

            Case 20
                ativo = CR_oWinUtil.CR_FormAtivo("f77DlgRelatEspecial", indice)
                If ativo = 0 Then
                    f77DlgRelatEspecial.Show()
                Else
                    CR_oWinUtil.CR_ForcaFoco("f77DlgRelatEspecial")
                End If

        End Select
        ' Reached even after an error, because On Error Resume Next skips failing calls rather
        ' than leaving the method.
        MousePointer = VBRUN.MousePointerConstants.vbDefault
    End Sub


    ''' <summary>
    ''' Opens the chart screens for indices 0 to 2, again showing each one only when CR_FormAtivo
    ''' reports it is not already open.
    ''' </summary>
    Private Sub mnuRelGrafOpc_Click(ByRef Index As Short)
        Dim ativo, indice As Short
        On Error Resume Next
        MousePointer = VBRUN.MousePointerConstants.vbHourglass
        Select Case Index
            Case 0
                ativo = CR_oWinUtil.CR_FormAtivo("f76GrafAfastamento", indice)
                If ativo = 0 Then
                    f76GrafAfastamento.Show()
                Else
                    CR_oWinUtil.CR_ForcaFoco("f76GrafAfastamento")
                End If

            Case 1
                ativo = CR_oWinUtil.CR_FormAtivo("f76GrafMovimento", indice)
                If ativo = 0 Then
                    f76GrafMovimento.Show()
                Else
                    CR_oWinUtil.CR_ForcaFoco("f76GrafMovimento")
                End If

            Case 2
                ativo = CR_oWinUtil.CR_FormAtivo("f77GrafAbsenteismo", indice)
                If ativo = 0 Then
                    f77GrafAbsenteismo.Show()
                Else
                    CR_oWinUtil.CR_ForcaFoco("f77GrafAbsenteismo")
                End If

        End Select

        MousePointer = VBRUN.MousePointerConstants.vbDefault
    End Sub

    ''' <summary>
    ''' Opens the history screens by index with the open-or-focus rule. Only Case 4 sets properties
    ''' before showing.
    ''' </summary>
    Private Sub mnuRLegHst_Click(ByRef Index As Short)
        Dim ativo, indice As Short
        On Error Resume Next
        MousePointer = VBRUN.MousePointerConstants.vbHourglass
        Select Case Index
            Case 0
                ativo = CR_oWinUtil.CR_FormAtivo("fHstMov", indice)
                If ativo = 0 Then
                    fHstMov.Show()
                Else
                    CR_oWinUtil.CR_ForcaFoco("fHstMov")
                End If
            Case 1
                ' Both branches open the same salary history screen.
                If HSIS.CustomID <> "CST0139" Then

                    ativo = CR_oWinUtil.CR_FormAtivo("f77HistoricoSalarial", indice)
                    If ativo = 0 Then
                        f77HistoricoSalarial.Show()
                    Else
                        CR_oWinUtil.CR_ForcaFoco("f77HistoricoSalarial")
                    End If

                Else

                    ativo = CR_oWinUtil.CR_FormAtivo("f77HistoricoSalarial", indice)
                    If ativo = 0 Then
                        f77HistoricoSalarial.Show()
                    Else
                        CR_oWinUtil.CR_ForcaFoco("f77HistoricoSalarial")
                    End If

                End If
            Case 2
                ativo = CR_oWinUtil.CR_FormAtivo("fFeriasHistPerAqs", indice)
                If ativo = 0 Then
                    fFeriasHistPerAqs.Show()
                Else
                    CR_oWinUtil.CR_ForcaFoco("fFeriasHistPerAqs")
                End If

            Case 3
                ativo = CR_oWinUtil.CR_FormAtivo("f76HistoricoLotacao", indice)
                If ativo = 0 Then
                    f76HistoricoLotacao.Show()
                Else
                    CR_oWinUtil.CR_ForcaFoco("f76HistoricoLotacao")
                End If
            Case 4
                ativo = CR_oWinUtil.CR_FormAtivo("f76HistoricoCodGfip", indice)
                If ativo = 0 Then
                    ' HelpID and Privilegios are assigned only on a fresh open. A screen that is
                    ' already open keeps the values it was opened with and is only focused.
                    f76HistoricoCodGfip.HelpID = 40208000
                    f76HistoricoCodGfip.Privilegios = A_ADM.A_Priv.HistCodGfip
                    f76HistoricoCodGfip.Show()
                Else
                    CR_oWinUtil.CR_ForcaFoco("f76HistoricoCodGfip")
                End If

            Case 5
                ativo = CR_oWinUtil.CR_FormAtivo("f76HistoricoDisciplinar", indice)
                If ativo = 0 Then
                    f76HistoricoDisciplinar.Show()
                Else
                    CR_oWinUtil.CR_ForcaFoco("f76HistoricoDisciplinar")
                End If

            Case 6
                ativo = CR_oWinUtil.CR_FormAtivo("f76HistoricoVisto", indice)
                If ativo = 0 Then
                    f76HistoricoVisto.Show()
                Else
                    CR_oWinUtil.CR_ForcaFoco("f76HistoricoVisto")
                End If

            Case 7
                ativo = CR_oWinUtil.CR_FormAtivo("f76HistoricoSubstituicao", indice)
                If ativo = 0 Then
                    f76HistoricoSubstituicao.Show()
                Else
                    CR_oWinUtil.CR_ForcaFoco("f76HistoricoSubstituicao")
                End If

            Case 8
                ativo = CR_oWinUtil.CR_FormAtivo("f77LicPremioHistPerAqs", indice)
                If ativo = 0 Then
                    f77LicPremioHistPerAqs.Show()
                Else
                    CR_oWinUtil.CR_ForcaFoco("f77LicPremioHistPerAqs")
                End If

            Case 9
                ativo = CR_oWinUtil.CR_FormAtivo("fHstContSind", indice)
                If ativo = 0 Then
                    fHstContSind.Show()
                Else
                    CR_oWinUtil.CR_ForcaFoco("fHstContSind")
                End If

            Case 10
                ativo = CR_oWinUtil.CR_FormAtivo("f77HistoricoConvTrabInterm", indice)
                If ativo = 0 Then
                    f77HistoricoConvTrabInterm.Show()
                Else
                    CR_oWinUtil.CR_ForcaFoco("f77HistoricoConvTrabInterm")
                End If

            Case 11
                ativo = CR_oWinUtil.CR_FormAtivo("f77HistoricoMultAmbTrab", indice)
                If ativo = 0 Then
                    f77HistoricoMultAmbTrab.Show()
                Else
                    CR_oWinUtil.CR_ForcaFoco("f77HistoricoMultAmbTrab")
                End If

            Case 12
                ativo = CR_oWinUtil.CR_FormAtivo("f77HistPerDescPJur", indice)

                If ativo = 0 Then
                    f77HistPerDescPJur.Show()
                Else
                    CR_oWinUtil.CR_ForcaFoco("f77HistPerDescPJur")
                End If

        End Select
        MousePointer = VBRUN.MousePointerConstants.vbDefault
    End Sub

    ''' <summary>
    ''' Opens legal-register screens. Index 4 has no Case, so it only hides picSelEmp and toggles
    ''' the pointer. The toolbar's REG_LEG and FICHA_REG buttons call this with 0 and 6.
    ''' </summary>
    Private Sub mnuRLegOpc_Click(ByRef Index As Short)
        Dim ativo, indice As Short
        On Error Resume Next
        MousePointer = VBRUN.MousePointerConstants.vbHourglass
        picSelEmp.Visible = False
        Select Case Index
            Case 0
                ativo = CR_oWinUtil.CR_FormAtivo("f76HistoricoAfastamentosNv", indice)
                If ativo = 0 Then
                    f76HistoricoAfastamentosNv.Show()
                Else
                    CR_oWinUtil.CR_ForcaFoco("f76HistoricoAfastamentosNv")
                End If

            Case 1
                ativo = CR_oWinUtil.CR_FormAtivo("fMovimento", indice)
                If ativo = 0 Then
                    fMovimento.Show()
                Else
                    CR_oWinUtil.CR_ForcaFoco("fMovimento")
                End If

            Case 2
                ativo = CR_oWinUtil.CR_FormAtivo("f76TransfColab", indice)
                If ativo = 0 Then
                    f76TransfColab.Show()
                Else
                    CR_oWinUtil.CR_ForcaFoco("f76TransfColab")
                End If

            Case 6
                ativo = CR_oWinUtil.CR_FormAtivo("f76FichaRegistro", indice)
                If ativo = 0 Then
                    f76FichaRegistro.Show()
                Else
                    CR_oWinUtil.CR_ForcaFoco("f76FichaRegistro")
                End If

            Case 7
                ativo = CR_oWinUtil.CR_FormAtivo("F77GerFotos", indice)
                If ativo = 0 Then
                    ' CodPessoaFt is reset before each fresh show, so a reopened screen does not
                    ' start from a value left by an earlier caller.
                    F77GerFotos.CodPessoaFt = 0
                    F77GerFotos.Show()
                Else
                    CR_oWinUtil.CR_ForcaFoco("F77GerFotos")
                End If

            Case 8
                ativo = CR_oWinUtil.CR_FormAtivo("f77CadSolicMovimento", indice)
                If ativo = 0 Then
                    f77CadSolicMovimento.Show()
                Else
                    CR_oWinUtil.CR_ForcaFoco("f77CadSolicMovimento")
                End If

            Case 9
                ativo = CR_oWinUtil.CR_FormAtivo("F77Substitutos", indice)
                If ativo = 0 Then
                    F77Substitutos.Show()
                Else
                    CR_oWinUtil.CR_ForcaFoco("F77Substitutos")
                End If

        End Select

        MousePointer = VBRUN.MousePointerConstants.vbDefault
    End Sub

    ''' <summary>
    ''' Runs on every tick to lock the module after idle time or restricted hours, and to unlock it
    ''' after a new login. While unlocked and below every limit, it jumps to Ajuste and skips the
    ''' unlock section entirely.
    ''' </summary>
    Private Sub Timer1_Timer() Handles Timer1.Timer

        Dim Restricao As Boolean
        Dim ltInputInfo As LASTINPUTINFO
        Dim TempoInativo As Short
        Dim oForm As VB6Form

        ' cbSize must hold the structure length before GetLastInputInfo fills dwTime.
        ltInputInfo.cbSize = VB6Methods.Len6(ltInputInfo)
        GetLastInputInfo(ltInputInfo)
        ' Idle seconds are the tick count minus the last input tick, divided by 1000, capped at
        ' Short.MaxValue so CShort cannot overflow, and rounded to whole seconds. For example, a
        ' tick count of 125400 and dwTime of 5000 give 120.4, which becomes 120.
        TempoInativo = CShort(FormatNumber(Math.Min(CDbl(Short.MaxValue), (GetTickCount() - ltInputInfo.dwTime) / 1000), 0))

        '-----------------------------
        'Testa modo bloqueio inatividade
        '-----------------------------
        If Not I_ModBloqInatRestAcesso Then
            ' Saves the current idle time as the baseline that the generation test below compares
            ' against.
            I_TempoAnterior = TempoInativo
            'Verifica Modo Bloqueio Restrição de Acesso
            If I_RestricaoHorario = 1 And HSIS.UsrNivel <> 0 Then
                ' Restricted hours are checked only when the restriction flag is 1 and the user
                ' level is not 0. Otherwise Restricao stays False.
                Restricao = oModObj.CR_f77VerificaRestrHorario(HSIS.UsrNome, I_ProcGeracaoAtivo)
            Else
                Restricao = False
            End If
            'Se veio com restrição ativa faz CR_Controle diferenciado
            If Not Restricao Then
                'Verifica tempo de inatividade
                If I_TempoMaxInatividade > 0 Then
                    ' I_TempoMaxInatividade is in minutes and TempoInativo in seconds. A limit of
                    ' 10 locks once 600 or more idle seconds have passed. A limit of 0 or less
                    ' never locks on idle time.
                    If TempoInativo >= (I_TempoMaxInatividade * 60) Then
                        oAudit.CR_Registra("Módulo bloqueado por limite do tempo de inatividade")
                    Else
                        GoTo Ajuste
                    End If
                Else
                    GoTo Ajuste
                End If
            Else
                oAudit.CR_Registra("Módulo bloqueado por entrada em horário restrito")
            End If

            ' From here on the module counts as locked. The flag makes later ticks skip this whole
            ' block and go straight to the unlock test.
            FMDI.Timer1.Interval = 1 * 1000 : I_ModBloqInatRestAcesso = True
            sSetStatus(False)

            ' Disables the file-menu items directly, on top of sSetStatus, so that items that
            ' method does not touch, such as 0 and 6, are also blocked.
            FMDI.mnuArqOpc(0).Enabled = False
            FMDI.mnuArqOpc(2).Enabled = False
            FMDI.mnuArqOpc(3).Enabled = False
            FMDI.mnuArqOpc(4).Enabled = False
            FMDI.mnuArqOpc(6).Enabled = False

            picSelEmp.Visible = False
            Toolbar.Buttons.Item("EMPRESA").Enabled = False
            stBar.Panels.Item(3).Text = "BLOQUEADO"

            ' Disables every visible form except this MDI window, so the locked window stays
            ' usable.
            For Each oForm In VisualBasic6_Support.Forms6
                If oForm.Visible And oForm.Name <> Me.Name Then
                    oForm.Enabled = False
                End If
            Next
        End If
        '-----------------------------
        'Testa modo bloqueio processo geração
        '-----------------------------
        If Not (I_ProcGeracaoAtivo > 0 And TempoInativo >= I_TempoAnterior) Then
            Dim oPerfil As CRLgnMgr80.CRPerfil
            ' Only a returned profile whose CR_UserID is not empty unlocks. Nothing, or an empty
            ' ID, leaves the module locked, and the next tick tries again.
            oPerfil = oLogin.CR_LoginInternoFlexivel(HSIS.UsrNome)

            If Not oPerfil Is Nothing Then
                If oPerfil.CR_UserID <> "" Then

                    ' Copies the logged-in profile into HSIS so the rest of the program sees the
                    ' user who unlocked, who may differ from the previous one.
                    HSIS.UsrNivel = oPerfil.CR_UserNivel
                    HSIS.UsrNome = oPerfil.CR_UserID
                    HSIS.UsrNomeNivel = oPerfil.CR_UserNomeNivel
                    HSIS.UsrPrivilegioNivel = oPerfil.CR_UserPrivilegioNivel

                    oAudit.CR_aUserID = UCase(HSIS.UsrNome)

                    ' Re-enables the menus, then disables them again if A_fVerificaAcesso fails
                    ' for the new user. The file-menu items below are enabled in either case.
                    sSetStatus(True)
                    If Not A_ADM.A_fVerificaAcesso Then
                        sSetStatus(False)
                    End If

                    FMDI.mnuArqOpc(0).Enabled = True
                    FMDI.mnuArqOpc(3).Enabled = True '//Opcoes
                    FMDI.mnuArqOpc(2).Enabled = True
                    FMDI.mnuArqOpc(4).Enabled = True
                    FMDI.mnuArqOpc(6).Enabled = True

                    stBar.Panels.Item(3).Text = "ATIVO"
                    ' Enables every disabled form, not only those disabled at lock time.
                    For Each oForm In VisualBasic6_Support.Forms6
                        If Not oForm.Enabled Then
                            oForm.Enabled = True
                        End If
                    Next
                    ' Clears the lock and saves the new baseline so the next tick starts from a
                    ' clean state.
                    I_ModBloqInatRestAcesso = False : FMDI.Timer1.Interval = 1 * 1000
                    I_TempoAnterior = TempoInativo
                    oAudit.CR_Registra("Módulo desbloqueado")
                End If

            End If
        End If
' Jump target that ends the tick without the lock or unlock steps.
Ajuste:
    End Sub

    ''' <summary>
    ''' Maps toolbar keys onto the menu handlers so buttons and menus share one code path. Keys with
    ''' no Case are ignored.
    ''' </summary>
    Private Sub Toolbar_ButtonClick(ByVal Button As VB6Button) Handles Toolbar.ButtonClick

        Select Case Button.Key

            Case "SAI"
                Call mnuArqOpc_click(6)

            Case "EMPRESA"
                Call mnuArqOpc_click(0)

            Case "CALENDAR"
                MousePointer = VBRUN.MousePointerConstants.vbHourglass
                ' The calendar's return value is kept in I_dArgRet for other code to read.
                I_dArgRet = oCalend.CR_GetData("")
                MousePointer = VBRUN.MousePointerConstants.vbDefault
            Case "CALC"
                MousePointer = VBRUN.MousePointerConstants.vbHourglass
                ' Starts calc.exe only when CR_f76Executando does not report a running
                ' Calculadora, so repeated clicks do not stack copies. Shell does not wait for the
                ' program.
                If Not CR_f76Executando("Calculadora") Then
                    Shell("calc.exe", AppWinStyle.NormalFocus, False, -1)
                End If
                MousePointer = VBRUN.MousePointerConstants.vbDefault

            Case "AJUDA"
                Call mnuAjuOpc_click(0)

            Case "COLAB"
                Call mnuCadOpc_Click(0)

            Case "GRUPOHORARIO"
                Call mnuCadOpc_Click(3)

            Case "HORARIO"
                Call mnuCadOpc_Click(4)

            Case "TPPESSOA"
                Call mnuCadOpc_Click(9)

            Case "REG_LEG"  '//Registro Legal - Movimentação
                Call mnuRLegOpc_Click(0)

            Case "FICHA_REG"  '//Registro Legal - Ficha de Registro
                Call mnuRLegOpc_Click(6)

            Case "GRAVATELA" '//Gravador de telas
                sAbreGravador()
        End Select


    End Sub

    ''' <summary>
    ''' Starts the system's screen steps recorder (psr.exe); where it can't be started, says why.
    ''' </summary>
    Private Sub sAbreGravador()
        ' Exit Sub keeps a successful launch from falling into the error handler.
        On Error GoTo Trata
        Shell("psr.exe", AppWinStyle.NormalFocus, False, -1)
        Exit Sub
Trata:
        ' Shows the Err number and description under the recorder's title instead of letting the
        ' error propagate to the toolbar click.
        oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Gravador de telas", 0)
    End Sub

    ''' <summary>
    ''' Enables or disables the file items, the top-level menus and the toolbar together. On Error
    ''' Resume Next lets a missing index or control be skipped without stopping the rest.
    ''' </summary>
    Private Sub sSetStatus(ByVal pModo As Boolean)
        Dim contador As Short

        On Error Resume Next
        Me.mnuArqOpc.Item(2).Enabled = pModo
        Me.mnuArqOpc.Item(3).Enabled = pModo
        Me.mnuArqOpc.Item(5).Enabled = pModo

        Me.mnuCadastros.Enabled = pModo
        Me.mnuRelat.Enabled = pModo
        Me.mnuRegLegais.Enabled = pModo
        Me.mnuManut.Enabled = pModo
        Me.mnuCustom.Enabled = pModo

        ' Toolbar buttons are 1-based. A button whose Tag equals 1 keeps its state whatever pModo
        ' is.
        For contador = 1 To Toolbar.Buttons.Count
            If Toolbar.Buttons.Item(contador).Tag <> 1 Then
                Me.Toolbar.Buttons.Item(contador).Enabled = pModo
            End If
        Next
    End Sub

#End Region
#Region " Controles Internos "

    ''' <summary>
    ''' Updates the screen number whenever cbEmpresa moves.
    ''' </summary>
    Private Sub cbEmpresa_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbEmpresa.LocationChanged
        GetPosMonitor()
    End Sub
    ''' <summary>
    ''' Handles the form's own Resize, despite the name. It updates the screen number and reapplies
    ''' the background image for the current CustomID.
    ''' </summary>
    Private Sub cbEmpresa_Resize() Handles MyBase.Resize
        GetPosMonitor()
        CR_s76SetaImgFundo(HSIS.CustomID)
    End Sub
    ''' <summary>
    ''' With two or more monitors, FMDINroTela is 1 when the window's horizontal centre lies past
    ''' the first screen's width, and 0 otherwise. For example, with a 1920-wide first screen, X =
    ''' 1500 and width 1000 give a centre of 2000, so the result is 1. With a single monitor it is
    ''' always 0.
    ''' </summary>
    Private Sub GetPosMonitor()
        If Screen.AllScreens.Count >= 2 Then
            If Me.Location.X + (Me.Size.Width \ 2) > Screen.AllScreens(0).Bounds.Width Then
                FMDINroTela = 1
            Else
                FMDINroTela = 0
            End If
        Else
            FMDINroTela = 0
        End If
    End Sub

#End Region

End Class
