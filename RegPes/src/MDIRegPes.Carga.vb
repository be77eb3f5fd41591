' Runs the main MDI window of the personnel module. The Load handler connects and configures the
' shared managers (oCadPes, oOpcMgr, oFator), copies module options into global settings, and
' shows or hides menus by CustomID before showing the window. Any failed step goes to a common
' exit that sets fErroCargaMDI and unloads the form. QueryUnload reads that flag and
' fModuloBloqueado to decide whether closing may go ahead, and Unload releases the managers and
' the database connection. Menu handlers open child forms by index, and the File menu's lock entry
' switches fModuloBloqueado using its Tag, which Load sets to "D".
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports VBLibrary.ExtensionMethods
Imports VBLibrary.AppUtil
Imports VBLibrary.Compatibility.VB6
Imports Microsoft.Win32
Imports ADODB

Partial Class MDIRegPes
    Inherits VBLibrary.VB6MdiForm

    ''' <summary>
    ''' Each failed check jumps straight to L11, which skips the error message. A runtime error
    ''' instead goes to L10, which reports it and then falls through into L11. Both paths end by
    ''' setting fErroCargaMDI and unloading the form.
    ''' </summary>
    Private Sub MDIForm_Load() Handles MyBase.Load

        ''*****************************************************************************
        ''*****************************************************************************
        ''NOME DA ROTINA: Form_Load
        ''OBJETIVO: Leitura da Tabela de Organização e Preenchimento da Tabela MDI
        ''DADO DE SAÍDA: Nenhum
        ''*****************************************************************************
        ''*****************************************************************************

        On Error GoTo L10

        Dim sRet As Short
        Dim sPosRem As String = ""
        Dim sParSenha As String = ""
        Dim sTipoRateio As String = ""

        CR_s76SetMDI(Me)
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        ' Cleared at the start, so QueryUnload asks for confirmation unless a later step sets the
        ' flag again on failure.
        fErroCargaMDI = False
        ' Seeds the title check mark from the stored preference; Case 4 of mnuArqOpc_click writes
        ' the toggled value back to the same field.
        mnuArqOpc(4).Checked = CR77LibLogin.HSIS.MostraTituloTBar
        Call sSetStatus(False)
        CR77LibLogin.HSIS.IndCandidato = False
        sRet = App6.PrevInstance
        If CR_f77Inicializa(sRet, VB.Command(), CR77LibLogin.HSIS.NroModulo) = False Then GoTo L11
        sRet = CR_f77VerificaAtualizacao()
        ' Only 0 or 1 from the update check lets loading continue; any other result, for example
        ' -1 or 2, aborts through L11.
        If sRet < 0 Or sRet > 1 Then GoTo L11

        oCadPes = New CRCadPes80.CRCadastroDePessoal
        With oCadPes
            .CR_iDBClasse = CR77LibLogin.HSIS.BDClasse
            .CR_iDBConectStr = CR77LibLogin.HSIS.BDCnxString
            If .CR_Conecta() = False Then GoTo L11
            ' Module option (4,0) turns admission approval on only when it trims to "1"; any other
            ' text, including empty, gives 0. The same value goes to both oCadPes and CR77Lib.
            CR77Lib.oFAD.CR_fGetOpcaoModulo(4, 0, sPosRem)
            If Trim(sPosRem) = "1" Then
                .CR_iAprovAdmissao = 1
                CR77Lib.I_AprovAdmissao = 1
            Else
                .CR_iAprovAdmissao = 0
                CR77Lib.I_AprovAdmissao = 0
            End If
        End With

        With oOpcMgr
            .CR_Conexao = CR77LibLogin.HSIS.BDConexao
            .CR_NroModulo = CR77LibLogin.HSIS.NroModulo
            .CR_NomeModulo = CR77Lib.CR_vModulo(CR77LibLogin.HSIS.NroModulo).Nome
            .CR_ClasseBD = CR77LibLogin.HSIS.BDClasse
            .CR_UserNivel = CR77LibLogin.HSIS.UsrNivel
            .CR_MostraTitulo = CR77LibLogin.HSIS.MostraTituloTBar
            .CR_NomeComputador = CR77LibLogin.HSIS.NomeEstacao
            .CR_UserID = UCase(CR77LibLogin.HSIS.UsrNome)
            .CR_AuditAtiva = CR77LibLogin.HSIS.GeraTrilha

            ' Every property above is set before CR_Inicializa runs, and a False result aborts the
            ' load.
            If .CR_Inicializa() = False Then GoTo L11

        End With

        'PREENCHE AS VARIÁVEIS DE TAM DE SENHA E NUMERO DE VEZES
        With CR77Lib.oFAD
            .CR_fGetOpcaoModulo(9, 1, sParSenha)
            ' Val returns 0 for empty or non-numeric text, so those fall below 6 and use the
            ' default. For example, "12" gives 6 and "8" gives 8.
            If Val(sParSenha) < 6 Or Val(sParSenha) > 10 Then
                A_ADM.A_Opcoes.TamMinSenha = 6
            Else
                A_ADM.A_Opcoes.TamMinSenha = Val(sParSenha)
            End If
            .CR_fGetOpcaoModulo(9, 2, sParSenha)
            ' A value from 0 to 99 is stored in SalvaUltNSenha; any other value (for example 150
            ' or -1) sets it to 0.
            If Val(sParSenha) < 0 Or Val(sParSenha) > 99 Then
                A_ADM.A_Opcoes.SalvaUltNSenha = 0
            Else
                A_ADM.A_Opcoes.SalvaUltNSenha = Val(sParSenha)
            End If
        End With
        Call A_sCarregaOpcoes()
        ' If the user's companies cannot be loaded, the load aborts through L11.
        If CR_f76CarregaEmpresasUsuario() = False Then GoTo L11
        Call fBuscaChaveClienteNaMitadex()

        stBar.Panels.Item(4).Text = "Versão: " + gVersaoLicenca.Replace("777", "800")

        App6.HelpFile = CR_f76SetCaminhoAjuda("CRPes77.chm") 'FUNCAO CR ALTERADA***

        setaHelpContextID(Me)

        oFator = New CRFatorMgr80.CRGerenciadorFatores
        With oFator
            .CR_BDClasse = CR77LibLogin.HSIS.BDClasse
            .CR_BDConexao = CR77LibLogin.HSIS.BDConexao
            .CR_MostraTitulo = CR77LibLogin.HSIS.MostraTituloTBar
            ' The factor manager gets the same database class and connection as the other
            ' managers; initialization failure aborts the load.
            If .CR_Inicializa = False Then GoTo L11
        End With

        sRet = CR_f77CarregaCustomizacoes()
        If CR77LibLogin.HSIS.CustomID = "CST0024" Then
            ' For CST0024, P_sParEmp500 takes system parameter 500 of the current company. If that
            ' lookup fails, or for any other CustomID, the value is set to empty.
            If CR77Lib.oFAD.CR_fGetParametrosSistema(1, CR77LibLogin.HSIS.CodEmpresa, 0, 500, CRObsoletas.P_sParEmp500) = False Then
                CRObsoletas.P_sParEmp500 = ""
            End If
        Else
            CRObsoletas.P_sParEmp500 = ""
        End If

        If CR77LibLogin.HSIS.CustomID = "CST0034" Then
            mnuRLegHst(6).Visible = True
        End If
        If CR77LibLogin.HSIS.CustomID = "CST0203" Then
            mnuRLegHst(12).Visible = True
        End If

        ' Hidden first, so only CST0139 ends up with item 8 visible.
        mnuRLegHst(8).Visible = False
        If CR77LibLogin.HSIS.CustomID = "CST0139" Then
            mnuRLegHst(8).Visible = True
        End If

        If CR77LibLogin.HSIS.CustomID = "CST0002" Or CR77LibLogin.HSIS.CustomID = "DMS0000" Then
            mnuManutOpc(3).Visible = True
        End If

        ' Item 11 is visible exactly when CR_f77ExisteColunaTabela reports the HIST_MULT_AMB_TRAB
        ' table with the "*" argument.
        If CR77Lib.oModObj.CR_f77ExisteColunaTabela("HIST_MULT_AMB_TRAB", "*") Then
            mnuRLegHst(11).Visible = True
        Else
            mnuRLegHst(11).Visible = False
        End If

        CR77Lib.oFAD.CR_fGetOpcaoModulo(6, 13, sTipoRateio)
        ' Option (6,13) gives 1 for "1" and 2 for "2"; anything else, including empty, gives 0.
        ' The result is then copied into A_ADM.oCadPes.
        If Trim(sTipoRateio) = "1" Then
            A_ADM.A_TipoRateioProjeto = 1
        ElseIf Trim(sTipoRateio) = "2" Then
            A_ADM.A_TipoRateioProjeto = 2
        Else
            A_ADM.A_TipoRateioProjeto = 0
        End If
        A_ADM.oCadPes.CR_TipoRateioProjeto = A_ADM.A_TipoRateioProjeto

        If CR77LibLogin.HSIS.CustomID = "CST0248" Or CR77LibLogin.HSIS.CustomID = "CST0281" Then
            I_PacRelTime = 1
        Else
            I_PacRelTime = 0
        End If

        ' Together with the "D" tag and the "ATIVO" status text below, this is the unlocked state
        ' that Case 3 of mnuArqOpc_click switches to and from.
        fModuloBloqueado = False

        mnuArqOpc(3).Tag = "D" 'Setando 'D' na variável de CONTROLE Tag do Botão

        stBar.Panels.Item(3).Text = "ATIVO"

        Select Case CR77LibLogin.HSIS.CustomID
            ' Only these three CustomIDs show item 7; every other ID hides it.
            Case "CST0046", "CST0085", "CST0004"
                mnuRLegHst(7).Visible = True
            Case Else
                mnuRLegHst(7).Visible = False
        End Select

        mnuRLegOpc(7).Visible = True

        If CR77LibLogin.HSIS.CustomID = "CST0139" Then
            mnuRLegOpc(9).Visible = True
        End If

        ' The company-level eSocial parameter 1 is converted with Val and passed as the second
        ' argument of the branch-level lookup for parameter 630. That result is converted with Val
        ' again, so empty text gives 0.
        gTipoAmbAtualeSocial = Val(CR77Lib.oModObj.CR_f77GetParamFilialESocial(CR77LibLogin.HSIS.CodEmpresa, Val(CR77Lib.oModObj.CR_f77GetParamEmpESocial(CR77LibLogin.HSIS.CodEmpresa, 1)), 630))

        If CR77LibLogin.HSIS.CustomID = "CST0003" Then
            mnuRelOpc_017.Visible = True
            mnuRelOpc(18).Visible = True
            ' For CST0003, GEF parameter 73 is read into sUsaPontoMovel. oPontoMovel gets a
            ' connection only when that value trims to "S", ignoring case. Other customers get
            ' sUsaPontoMovel set to empty.
            sRet = CR77Lib.oFAD.CR_fGetParamGEF(0, "", 0, 73, sUsaPontoMovel)
            If Trim(UCase(sUsaPontoMovel)) = "S" Then
                With oPontoMovel
                    Call SetaConexao(.BDConexao)
                    .BDClasse = CR77LibLogin.HSIS.BDClasse
                End With
            End If
        Else
            mnuRelOpc_017.Visible = False
            mnuRelOpc(18).Visible = False
            sUsaPontoMovel = ""
        End If

        sPosRem = CR77Lib.oModObj.CR_fGetParamGlobalESocial(3)
        ' An empty global eSocial parameter 3 gives 1; otherwise Val is used, so "2" gives 2 and
        ' "abc" gives 0.
        If Trim(sPosRem) = "" Then
            I_TpMatrESocial = 1
        Else
            I_TpMatrESocial = Val(sPosRem)
        End If


        '****** Busca Admissões Pendentes

        If A_ADM.A_Opcoes.AprovAdmissao = 1 Then
            ' Users with maintenance privilege on I_PrivCad get message 746 when type-3 pendings
            ' exist. Separately, when I_fAprovAdm is set, type-2 pendings raise message 747, so
            ' one user can see both.
            If CR_f76ChecaUsrPriv(I_PrivCad, CRSegMgr80.crEnumPrivilegios.CR_PRIV_MAN, 1) Then
                If CR77Lib.oModObj.CR_fGetAdmPendentes(CR77LibLogin.HSIS.CodEmpresa, 3) = True Then
                    sRet = CR77Lib.oErr.CR_Msg(746, 64, "Aviso")
                End If
            End If
            If I_fAprovAdm = True Then
                If CR77Lib.oModObj.CR_fGetAdmPendentes(CR77LibLogin.HSIS.CodEmpresa, 2) = True Then
                    sRet = CR77Lib.oErr.CR_Msg(747, 64, "Aviso")
                End If
            End If
        End If
        '**********************************************************

        Select Case CR77LibLogin.HSIS.CustomID
            ' The listed CustomIDs leave mnuManutOpc(5) as it is; every other ID hides it.
            Case "CST0082", "CST0083", "CST0099", "CST0101", "CST0105", "CST0117", _
                     "CST0119", "CST0139", "CST0106", "CST0046", "DMS0000" 'AVISO DE ADMISSÕES PENDENTES
            Case Else
                mnuManutOpc(5).Visible = False
        End Select


        sRet = CR77Lib.oFAD.CR_fGetOpcaoModulo(9, 20, sUsaMegaADO)
        ' Only when option (9,20) has the value 1 is oADOAgentes connected and option (9,21) read
        ' into sOwner.
        If Val(sUsaMegaADO) = 1 Then
            With oADOAgentes
                Call SetaConexao(.BDConexao)
                .BDClasse = CR77LibLogin.HSIS.BDClasse
                sRet = CR77Lib.oFAD.CR_fGetOpcaoModulo(9, 21, sOwner)

            End With
        End If


        'UC0263
        CR77Lib.oFAD.CR_fGetOpcaoModulo(9, 26, sPosRem)
        ' Option (9,26) equal to "1" hides Toolbar_Button99; any other value leaves it as it is.
        If sPosRem.Trim() = "1" Then
            Toolbar_Button99.Visible = False
        End If

        ' The main window is shown before the pointer is reset and before fImporta opens for
        ' CST0098 or CST0003.
        Me.Show()

        Screen6.MousePointer = VBRUN.MousePointerConstants.vbDefault
        If CR77LibLogin.HSIS.CustomID = "CST0098" Or CR77LibLogin.HSIS.CustomID = "CST0003" Then
            fImporta.Show()
        End If


        ' Keeps the successful path out of the error labels below.
        Exit Sub

L10:

        sRet = oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Carga da MDI", 0)

L11:
        ' Tells QueryUnload to close without asking for confirmation.
        fErroCargaMDI = True
        Screen6.MousePointer = VBRUN.MousePointerConstants.vbDefault
        Unload6(Me)
    End Sub

    ''' <summary>
    ''' A nonzero Cancel keeps the window open. A locked module always refuses to close. After a
    ''' successful load the user's answer decides, and after a failed load the window closes without
    ''' a prompt.
    ''' </summary>
    Private Sub MDIForm_QueryUnload(ByRef Cancel As Short, ByRef UnloadMode As Short) Handles Me.QueryUnload
        ''*****************************************************************************
        ''*****************************************************************************
        ''NOME DA ROTINA: Form_QueryUnload
        ''L.DADO DE SAÍDA: Nenhum
        ''*****************************************************************************
        ''*****************************************************************************

        If fModuloBloqueado = True Then
            Call MsgBox6("Desbloqueie o Módulo para encerrar!", VB.MsgBoxStyle.Critical, "Aviso")
            Cancel = True
            Exit Sub
        End If

        ' Skipped when the load failed, so the Unload6 call in the load's exit path is not
        ' interrupted by a prompt.
        If fErroCargaMDI = False Then
            Cancel = CR_f76ConfirmaEncerramento 'SE CANCELAR RETORNA TRUE PARA O CANCEL!
        End If

    End Sub

    ''' <summary>
    ''' Resume Next lets every release step run even if an earlier one fails, for example when the
    ''' connection was never opened because the load aborted. Customizations are closed before the
    ''' shared connection is closed and released.
    ''' </summary>
    Private Sub MDIForm_Unload(ByRef Cancel As Short) Handles Me.Unload
        ''*****************************************************************************
        ''*****************************************************************************
        ''NOME DA ROTINA: Form_Unload
        ''OBJETIVO: Desativa o Modulo Selecionado antes de encerrar MDI
        ''*****************************************************************************
        ''*****************************************************************************
        On Error Resume Next
        Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass

        CR_s77FechaCustomizacoes()


        oCadPes = Nothing

        CR77LibLogin.HSIS.BDConexao.Close()
        CR77LibLogin.HSIS.BDConexao = Nothing
        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
        oOpcMgr = Nothing
    End Sub


    Private Sub mnuAjuOpc_click(ByRef Index As Short)
        ''*****************************************************************************
        ''*****************************************************************************
        ''NOME DA ROTINA: mnu_Click(Index As Integer)
        ''OBJETIVO: Trata Opções do Menu
        ''DADO DE ENTRADA: Index do Menu Selecionado
        ''*****************************************************************************
        ''*****************************************************************************
        On Error Resume Next

        ' Index 0 opens the help file set during Load; index 2 hides the company panel and then
        ' opens session information modally. Other indexes do nothing.
        Select Case Index
            Case 0
                Call CR77LibHHelp.CR_s77ObtemAjuda(App6.HelpFile)
                'indica assuntos de ajuda
                Exit Sub
            Case 2
                'Chama a tela de informações do sistema 05/08/2004
                Me.picSelEmp.Visible = False
                f77InfoSessao.Show(1)
                Exit Sub
        End Select

    End Sub

    Private Sub mnuArqOpc_click(ByRef Index As Short)
        ''*****************************************************************************
        ''*****************************************************************************
        ''NOME DA ROTINA: mnu_Click(Index As Integer)
        ''OBJETIVO: Trata Opções do Menu
        ''DADO DE ENTRADA: Index do Menu Selecionado
        ''*****************************************************************************
        ''*****************************************************************************

        Dim oMenu As CRLgnMgr80.CRPerfil

        Select Case Index

            ' Company selection is allowed only when no child form is active. It turns the status
            ' off through sSetStatus(False) and shows picSelEmp for the choice.
            Case 0 '&Seleciona (CTRL + A)

                'SELECIONA EMPRESA DEVE FECHAR TODAS AS TELAS!!!
                If FMDI.ActiveForm Is Nothing = False Then
                    Call MsgBox6("Feche todas as telas para selecionar Empresa!", VB.MsgBoxStyle.Critical, "Seleção")
                    Exit Sub
                End If

                Me.picSelEmp.Visible = True
                Call sSetStatus(False)

                Exit Sub

            ' Password change is audited only when CR_TrocaSenha returns True.
            Case 2
                'TROCA SENHA

                If oLogin.CR_TrocaSenha(CR77LibLogin.HSIS.UsrNome) Then
                    Call oAudit.CR_Registra("Troca de Senha")
                End If
                Exit Sub

                '******************* Bloqueia Módulo *********************}

            Case 3
                'Bloqueio do módulo 29/11/00
                'Setando o evento manual, cuidado na programação!
                If FMDI.mnuArqOpc(3).Tag = "D" Then

                    'Setando 'B' na variável de CONTROLE Tag do Botão
                    If Not (FMDI.ActiveForm Is Nothing) Then
                        Call MsgBox6("Feche todas as telas para bloquear o Módulo!", VB.MsgBoxStyle.Critical, "Seleção")
                        Exit Sub
                    End If

                    ' Locking needs every child form closed. It disables Select, Password and
                    ' Title, relabels item 3 for unlocking, sets the tag to "B", and disables the
                    ' EMPRESA button. It also sets fModuloBloqueado, which QueryUnload checks.
                    Call sSetStatus(False)
                    FMDI.mnuArqOpc(0).Enabled = False
                    FMDI.mnuArqOpc(2).Enabled = False
                    FMDI.mnuArqOpc(4).Enabled = False
                    FMDI.mnuArqOpc(3).Enabled = True
                    FMDI.mnuArqOpc(3).Caption = "&Desbloqueia Módulo..."
                    FMDI.mnuArqOpc(3).Tag = "B"
                    Me.picSelEmp.Visible = False
                    Toolbar.Buttons.Item("EMPRESA").Enabled = False
                    stBar.Panels.Item(3).Text = "BLOQUEADO"
                    fModuloBloqueado = True
                Else
                    ' Unlocking needs an internal login. A Nothing result or an empty CR_UserID
                    ' exits and leaves the module locked. Once logged in, the status is turned on
                    ' and turned off again if A_fVerificaAcesso fails, but the menus return to the
                    ' unlocked state in either case.
                    oMenu = oLogin.CR_LoginInterno(CR77LibLogin.HSIS.UsrNome) 'FUNCAO CR ALTERADA***
                    If oMenu Is Nothing = False Then
                        If oMenu.CR_UserID = "" Then Exit Sub
                        Call sSetStatus(True)
                        If A_fVerificaAcesso() = False Then
                            Call sSetStatus(False)
                        End If

                        FMDI.mnuArqOpc(3).Caption = "&Bloqueia Módulo..."
                        FMDI.mnuArqOpc(3).Tag = "D"
                        FMDI.mnuArqOpc(0).Enabled = True
                        FMDI.mnuArqOpc(3).Enabled = True
                        FMDI.mnuArqOpc(2).Enabled = True
                        FMDI.mnuArqOpc(4).Enabled = True
                        fModuloBloqueado = False
                        stBar.Panels.Item(3).Text = "ATIVO"
                    End If
                End If

            ' The check mark and HSIS.MostraTituloTBar stay equal, and Load reads the same field
            ' to set the mark at the next start.
            Case 4
                'Visualiza Titulo
                mnuArqOpc(4).Checked = Not mnuArqOpc(4).Checked
                'Setando VBlib.Global altera o HShell a ser gravado quando
                'encerrar o módulo!NUNCA VÁ ATE O CR102ACM.
                CR77LibLogin.HSIS.MostraTituloTBar = mnuArqOpc(4).Checked

            Case 6
                ' Goes through QueryUnload, which refuses to close while the module is locked even
                ' though this item stays enabled.
                Unload6(Me)

            Case 1, 5

        End Select

    End Sub

    ''' <summary>
    ''' The hourglass is shown while the child form opens. Resume Next makes sure the pointer is
    ''' restored at the end even if a form fails to open. Indexes not listed open nothing.
    ''' </summary>
    Private Sub mnuCadOpc_Click(ByRef Index As Short)
        ''*****************************************************************************
        ''*****************************************************************************
        ''NOME DA ROTINA: mnuCadOpc_click(Index As Integer)
        ''OBJETIVO: Trata Opções do Menu
        ''DADO DE ENTRADA: Index do Menu Selecionado
        ''*****************************************************************************
        ''*****************************************************************************

        On Error Resume Next
        Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass
        Me.picSelEmp.Visible = False

        Select Case Index
            Case 0
                'Form f77CadBasico
                f77CadBasico.Show()

            Case 1
                'Estrutura Externa de Dependência
                f76EstrutExtCadastro.Show()


            Case 3
                f76HorarioGrupo.Show()

            Case 4
                f76HorarioCadastro.Show()


            Case 6
                fTpDepen.Show()

            Case 7 'CONTROLE DE MOVIMENTAÇÕES - NULIDADE COM AT-1000
                fTpMovim.Show()


            Case 8
                fTpAfast.Show()

            Case 9
                f77TipoPessoa.Show()

            Case 10
                f76DisciplinaTpOcorr.Show()

            Case 12
                fDirSind.Show()

            Case 14
                f76DisciplinaMotPunicao.Show()

            Case 16
                F77AlojamentoCadastro.Show()

            Case 20
                F77CadSolicDepend.Show()

        End Select
        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault

    End Sub

    Private Sub mnuCadOpcBxd_Click(ByRef Index As Short)
        ''*****************************************************************************
        ''*****************************************************************************
        ''NOME DA ROTINA: mnuCadOpcBxd_click(Index As Integer)
        ''OBJETIVO: Trata Opções do Menu
        ''DADO DE ENTRADA: Index do Menu Selecionado
        ''*****************************************************************************
        ''*****************************************************************************

        Select Case Index
            ' Indexes 0 to 4 each open one form; other indexes do nothing.
            Case 0
                f77Baixada.Show()
            Case 1
                f77BaixadaHist.Show()
            Case 2
                f77BaixadaMunicipio.Show()
            Case 3
                f77BaixadaImporta.Show()
            Case 4
                f77BaixadaRelatorio.Show()

        End Select

    End Sub

    Private Sub mnuCustomOpc_Click(ByRef Index As Short)
        Me.picSelEmp.Visible = False
        ' The module number and the Tag of the clicked menu item choose which customization runs.
        ' The company panel is hidden first.
        CR_s77ExecutaCustomizacao(CR77LibLogin.HSIS.NroModulo, mnuCustomOpc(Index).Tag)

    End Sub
End Class
