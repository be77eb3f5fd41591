' Maintains the person-type table TIPO_PESSOA through one shared o77TipoPessoa object: tab 0 lists
' every type in grCot and tab 1 edits a single type. A grid click puts the chosen code in
' txTipoPessoa, and toolbar clicks reach CRTBAR1_Clicado, which loads fields with
' sBuscaTipoPessoa, clears them with sLimpaTela, writes or deletes through oTpPess, then rebuilds
' the list with sMostraGrid. While code fills the controls, lfLoading is raised so the change
' handlers enable Gravar only for user edits. Form_Load must run first: it gives oTpPess its
' connection, fills the five ES combos and lays out the grid, with extra controls and a column
' shown only for one CustomID and an existing table column.
Partial Friend Class f77TipoPessoa
    Inherits VBLibrary.VB6Form
    ''' <summary>
    ''' Single data object shared by every method: its properties carry one record in and out,
    ''' Retorno reports the outcome of each call, and MontaSet/LeProximo walk the current result.
    ''' </summary>
    Private oTpPess As New o77TipoPessoa
    Private Report1 As New CRRelMgr80.CRGerenciadorRelatorios
    ''' <summary>
    ''' True while code fills controls; every Click/Change handler tests it so programmatic loads do
    ''' not enable the Gravar button.
    ''' </summary>
    Private lfLoading As Boolean
    ''' <summary>
    ''' Set by INCLUI (1) and by EDITA and CANCELA (0), passed unchanged to oTpPess.Salva and used
    ''' to pick the audit word.
    ''' </summary>
    Private liModoEdicao As Short
    ''' <summary>
    ''' Privilege indicator read in Form_Load and passed to every CR_f76ChecaUsrPriv check before
    ''' editing, deleting or printing.
    ''' </summary>
    Private lsUsrPrivInd As String = ""

    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponents()
        ' CRTBAR1_Clicado has no Handles clause, so this line is the only thing that connects the
        ' toolbar to it.
        AddHandler CRTBAR1.Clicado, AddressOf CRTBAR1_Clicado
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub InitializeComponents()
        MyBase.ObjectIsInitializing = True
        InitializeComponent()
        opCadastro = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {opCadastro_001, opCadastro_000})
        opNatureza = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {opNatureza_000, opNatureza_001})
        MyBase.ObjectIsInitializing = False
    End Sub

    '---------------------------------------------------------------------------------------
    ' Procedure : sBuscaTipoPessoa
    ' DateTime  : 12/07/2001 09:12
    ' Objetivo   : Busca o registro solicitado e qdo OK exibe dados nos campos para suas
    '            modificação
    '---------------------------------------------------------------------------------------
    '
    Private Sub sBuscaTipoPessoa()

        ' Any error jumps to L1, which reports it and resumes at L0 so lfLoading and the cursor
        ' are always restored.
        On Error GoTo L1

        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
        ' Raised before the fields are written so their Click/Change handlers leave Gravar as it
        ' is.
        lfLoading = True
        With oTpPess
            ' SetTotal False asks for the one type named in CodTipoPessoa, unlike sMostraGrid,
            ' which asks for all of them.
            .SetTotal = False
            .CodTipoPessoa = txTipoPessoa.Text
            .MontaSet()
            ' Only Retorno 0 fills the tab; on any other value the controls keep whatever they
            ' held before.
            If .Retorno = 0 Then
                txDenominacao.Text = .Denominacao
                If .TipoFisJur = 1 Then
                    opNatureza(0).Value = 1
                Else
                    opNatureza(1).Value = 1
                End If
                If .PesFisCadastro = 1 Then
                    opCadastro(0).Value = 1
                Else
                    opCadastro(1).Value = 1

                End If
                txCodAgrupMatr.Text = .CodAgrupMatr
                txCdRetIR.Text = .CodRetencao
                ' Stored codes 1 to 10 map to ListIndex code minus 1, matching the order Form_Load
                ' adds them; e.g. 8 selects index 7, "8-Estagiário/Bolsistas". Any other code
                ' leaves the combo unselected.
                Select Case .ESTipoCategoria
                    Case 1
                        cbESTipoCategoria.ListIndex = 0
                    Case 2
                        cbESTipoCategoria.ListIndex = 1
                    Case 3
                        cbESTipoCategoria.ListIndex = 2
                    Case 4
                        cbESTipoCategoria.ListIndex = 3
                    Case 5
                        cbESTipoCategoria.ListIndex = 4
                    Case 6
                        cbESTipoCategoria.ListIndex = 5
                    Case 7
                        cbESTipoCategoria.ListIndex = 6
                    Case 8
                        cbESTipoCategoria.ListIndex = 7
                    Case 9
                        cbESTipoCategoria.ListIndex = 8
                    Case 10
                        cbESTipoCategoria.ListIndex = 9
                    Case Else
                        cbESTipoCategoria.ListIndex = -1
                End Select
                ' Codes here are 1, 2, 3 and 9, so 9 maps to the last index, 3, where Form_Load
                ' put "9-Outros". The three combos below follow the same pattern with 1, 2 and 9
                ' mapping to 0, 1 and 2.
                Select Case .ESTipoVinculo
                    Case 1
                        cbESTipoVinculo.ListIndex = 0
                    Case 2
                        cbESTipoVinculo.ListIndex = 1
                    Case 3
                        cbESTipoVinculo.ListIndex = 2
                    Case 9
                        cbESTipoVinculo.ListIndex = 3
                    Case Else
                        cbESTipoVinculo.ListIndex = -1
                End Select
                Select Case .ESTpRegimeTrab
                    Case 1
                        cbESTpRegimeTrab.ListIndex = 0
                    Case 2
                        cbESTpRegimeTrab.ListIndex = 1
                    Case 9
                        cbESTpRegimeTrab.ListIndex = 2
                    Case Else
                        cbESTpRegimeTrab.ListIndex = -1
                End Select
                Select Case .ESTpRegimePrev
                    Case 1
                        cbESTpRegimePrev.ListIndex = 0
                    Case 2
                        cbESTpRegimePrev.ListIndex = 1
                    Case 9
                        cbESTpRegimePrev.ListIndex = 2
                    Case Else
                        cbESTpRegimePrev.ListIndex = -1
                End Select
                Select Case .ESNatAtividade
                    Case 1
                        cbESNatAtividade.ListIndex = 0
                    Case 2
                        cbESNatAtividade.ListIndex = 1
                    Case 9
                        cbESNatAtividade.ListIndex = 2
                    Case Else
                        cbESNatAtividade.ListIndex = -1
                End Select
                chkESParticipaESocial.Value = .ESParticipaESocial
                ' These two checkboxes are read only when their column exists in TIPO_PESSOA, so
                ' databases without them still load.
                If oModObj.CR_f77ExisteColunaTabela("TIPO_PESSOA", "tppDVAtivo") Then
                    chkDV.Value = .DVAtivo
                End If
                If oModObj.CR_f77ExisteColunaTabela("TIPO_PESSOA", "tppImpCurriculo") Then
                    chkIC.Value = .ImpCurriculo
                End If
            End If
        End With
L0:
        lfLoading = False
        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Exit Sub
L1:
        ' Shows the error, then Resume L0 clears lfLoading and resets the cursor before leaving.
        oErr.CR_ExibeErros(Err.Number, Err.Description, vbCritical, "Operação", 0)
        Resume L0
        Resume
    End Sub
    '---------------------------------------------------------------------------------------
    ' Procedure : sLimpaTela
    ' DateTime  : 12/07/2001 09:13
    ' Objetivo   : Limpar todos os campos preparando o form para nova inclusão
    '---------------------------------------------------------------------------------------
    '
    Private Sub sLimpaTela()

        ' Keeps the resets below from enabling Gravar through the change handlers.
        lfLoading = True

        txTipoPessoa.Text = ""
        ' Left disabled here; INCLUI enables it again after the call, while EDITA keeps it
        ' disabled so the key of an existing type cannot be changed.
        txTipoPessoa.Enabled = False
        txDenominacao.Text = ""

        opNatureza(0).Value = 1
        opCadastro(0).Value = 1
        txCodAgrupMatr.Text = ""
        txCdRetIR.Text = ""
        ' Index 0 needs the lists that Form_Load fills; each combo goes back to its first item,
        ' whose ItemData is 1.
        cbESTipoCategoria.ListIndex = 0
        cbESTipoVinculo.ListIndex = 0
        cbESTpRegimeTrab.ListIndex = 0
        cbESTpRegimePrev.ListIndex = 0
        cbESNatAtividade.ListIndex = 0
        chkESParticipaESocial.Value = VBLibrary.VBRUN.CheckBoxConstants.vbUnchecked
        chkDV.Value = VBLibrary.VBRUN.CheckBoxConstants.vbUnchecked
        chkIC.Value = VBLibrary.VBRUN.CheckBoxConstants.vbUnchecked

        lfLoading = False

    End Sub

    ''' <summary>
    ''' This handler and the six that follow act alike: a user change to a combo or checkbox enables
    ''' Gravar, but only outside a programmatic load.
    ''' </summary>
    Private Sub cbESNatAtividade_Click() Handles cbESNatAtividade.Click
        If lfLoading = False Then
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBGravar, CRToolBar80.crEnumTBBotaoStatus.crHabilitado)
        End If
    End Sub

    Private Sub cbESTipoCategoria_Click() Handles cbESTipoCategoria.Click
        If lfLoading = False Then
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBGravar, CRToolBar80.crEnumTBBotaoStatus.crHabilitado)
        End If
    End Sub

    Private Sub cbESTipoVinculo_Click() Handles cbESTipoVinculo.Click
        If lfLoading = False Then
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBGravar, CRToolBar80.crEnumTBBotaoStatus.crHabilitado)
        End If
    End Sub

    Private Sub cbESTpRegimePrev_Click() Handles cbESTpRegimePrev.Click
        If lfLoading = False Then
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBGravar, CRToolBar80.crEnumTBBotaoStatus.crHabilitado)
        End If
    End Sub

    Private Sub cbESTpRegimeTrab_Click() Handles cbESTpRegimeTrab.Click
        If lfLoading = False Then
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBGravar, CRToolBar80.crEnumTBBotaoStatus.crHabilitado)
        End If
    End Sub

    Private Sub chkDV_Click() Handles chkDV.Click
        If lfLoading = False Then
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBGravar, CRToolBar80.crEnumTBBotaoStatus.crHabilitado)
        End If
    End Sub

    Private Sub chkIC_Click() Handles chkIC.Click
        If lfLoading = False Then
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBGravar, CRToolBar80.crEnumTBBotaoStatus.crHabilitado)
        End If
    End Sub

    Private Sub chkESParticipaESocial_Click() Handles chkESParticipaESocial.Click
        If lfLoading = False Then
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBGravar, CRToolBar80.crEnumTBBotaoStatus.crHabilitado)
        End If
    End Sub

    Private Sub cmdAgrupEspMatr_Click() Handles cmdAgrupEspMatr.Click
        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
        ' Show(1) is modal, so the rest runs only after the dialog closes; DoEvents6 and Refresh
        ' then repaint this form.
        f76AgrupEspMatr.Show(1)
        VBLibrary.VB6Methods.DoEvents6()
        Me.Refresh()
        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault

    End Sub

    ''' <summary>
    ''' Sets up picklist PL1 on the shared connection and opens it; the chosen code comes back
    ''' through PL1_Change.
    ''' </summary>
    Private Sub cmdPlst_Click() Handles cmdPLst.Click

        With PL1
            .DBClasse = HSIS.BDClasse
            .DBConexao = HSIS.BDConexao
            .Tipo = CRPLst80.crEnumTipoPickList.crPLOutros
            .Titulo = "Cód. de Retenção IRRF"

            'Inform nome da tabela
            .Sql = "CDRETIR"

            ' Opens the list only after every property above is set.
            .Ativa()
        End With
    End Sub

    '-----------------------------------------------------------------------------------------------
    '-TRATAMENTO DE EVENTOS
    '-----------------------------------------------------------------------------------------------
    '
    Private Sub Form_Load() Handles MyBase.Load
        ' The order of steps matters: toolbar and privileges first, then the data object's
        ' connection, the combos and the grid, and sMostraGrid last, because it needs oTpPess.BD.
        setaHelpContextID(Me)
        Me.Icon = CR77LibView.FMDI.Icon
        ' Replaces the instance created by the field initializer before the preview settings are
        ' applied to it.
        Report1 = New CRRelMgr80.CRGerenciadorRelatorios
        CR_s77SetRPreviewDim(Report1, Me.Caption)


        CRTBAR1.CR_MostraTitulo(HSIS.MostraTituloTBar)
        ' The same bar string that CANCELA restores, the state with no type in edit.
        CRTBAR1.CR_SetBarra("1222201")

        'PERMISSOES:
        '---------------------------------------
        lsUsrPrivInd = A_ADM.A_Priv.CadTpPessoa

        '28/03/2017 - para teste da API na CST0007
        If HSIS.CustomID = "CST0007" Then ' tratar em DLL futuramente
            ' cmdAgrupEspMatr, which opens f76AgrupEspMatr, is shown only for this CustomID.
            cmdAgrupEspMatr.Visible = True
        Else
            cmdAgrupEspMatr.Visible = False
        End If
        ' Stays True after Form_Load until sLimpaTela or sBuscaTipoPessoa resets it, so the
        ' ListIndex assignments below do not enable Gravar.
        lfLoading = True


        chkDV.Visible = False
        ' The edit tab stays closed until INCLUI or EDITA opens it.
        SSTab1.TabEnabled(1) = False
        SSTab1.Tab = 0

        '-- CST0139 - 04/06/2018
        If HSIS.CustomID = "CST0139" Then
            If oModObj.CR_f77ExisteColunaTabela("TIPO_PESSOA", "tppDVAtivo") Then
                ' chkDV, which sBuscaTipoPessoa fills and SALVA always sends, becomes visible only
                ' when both the CustomID and the tppDVAtivo column match.
                chkDV.Visible = True
            End If
        End If
        If Not oModObj.CR_f77ExisteColunaTabela("TIPO_PESSOA", "tppImpCurriculo") Then
            ' Only a warning: loading goes on, and sBuscaTipoPessoa simply skips chkIC while the
            ' column is missing.
            VBLibrary.VB6Methods.MsgBox6("Por favor, execute o serviço de atualização 715", MsgBoxStyle.Critical, "Crítica")
        End If

        With oTpPess
            ' Must be set before any MontaSet call, i.e. before sMostraGrid at the end of this
            ' method.
            .BD = HSIS.BDConexao
        End With
        'popula combo-box de tipo de categoria
        cbESTipoCategoria.Clear()   '-- 4 campos no SX3? caso haja mudanças, estes dados devem ser atualizados no arquivo CR_MacrosN.bas. IMPORTAÇÃO EFD ???
        cbESTipoCategoria.AddItem("1-Empregado")
        ' ItemData keeps the stored code apart from the list position; SALVA saves
        ' ItemData(ListIndex), so these items must stay in the order that sBuscaTipoPessoa's
        ' Select Case expects.
        cbESTipoCategoria.ItemData(cbESTipoCategoria.NewIndex) = 1
        cbESTipoCategoria.AddItem("2-Avulso Portuário")
        cbESTipoCategoria.ItemData(cbESTipoCategoria.NewIndex) = 2
        cbESTipoCategoria.AddItem("3-Avulso Não Portuário")
        cbESTipoCategoria.ItemData(cbESTipoCategoria.NewIndex) = 3
        cbESTipoCategoria.AddItem("4-Servidor Público")
        cbESTipoCategoria.ItemData(cbESTipoCategoria.NewIndex) = 4
        '
        cbESTipoCategoria.AddItem("5-Cessão Dirigente Sindical")
        cbESTipoCategoria.ItemData(cbESTipoCategoria.NewIndex) = 5
        cbESTipoCategoria.AddItem("6-Cessão Trabalhador Cedido")
        cbESTipoCategoria.ItemData(cbESTipoCategoria.NewIndex) = 6
        cbESTipoCategoria.AddItem("7-Contribuinte Individual")
        cbESTipoCategoria.ItemData(cbESTipoCategoria.NewIndex) = 7
        cbESTipoCategoria.AddItem("8-Estagiário/Bolsistas")
        cbESTipoCategoria.ItemData(cbESTipoCategoria.NewIndex) = 8
        cbESTipoCategoria.AddItem("9-Médico Residente")
        cbESTipoCategoria.ItemData(cbESTipoCategoria.NewIndex) = 9
        cbESTipoCategoria.AddItem("10-Outros")
        cbESTipoCategoria.ItemData(cbESTipoCategoria.NewIndex) = 10
        cbESTipoCategoria.ListIndex = 0

        'populacombo-box de tipo de vínculo
        cbESTipoVinculo.Clear()
        cbESTipoVinculo.AddItem("1-Vínculo Normal de Empregado")
        cbESTipoVinculo.ItemData(cbESTipoVinculo.NewIndex) = 1
        cbESTipoVinculo.AddItem("2-Sem Vínculo COM Inf. Início e Fim de Atividade")
        cbESTipoVinculo.ItemData(cbESTipoVinculo.NewIndex) = 2
        cbESTipoVinculo.AddItem("3-Sem Vínculo SEM Inf. Início e Fim de Atividade")
        cbESTipoVinculo.ItemData(cbESTipoVinculo.NewIndex) = 3
        cbESTipoVinculo.AddItem("9-Outros")
        ' The fourth item carries 9, not 4: position 3 saves code 9.
        cbESTipoVinculo.ItemData(cbESTipoVinculo.NewIndex) = 9
        cbESTipoVinculo.ListIndex = 0


        'popula combo-box de regime de trabalho
        cbESTpRegimeTrab.Clear()
        '
        cbESTpRegimeTrab.AddItem("1-CLT - Consolid. Leis do Trabalho")
        cbESTpRegimeTrab.ItemData(cbESTpRegimeTrab.NewIndex) = 1
        cbESTpRegimeTrab.AddItem("2-Regime Jurídico Próprio")
        cbESTpRegimeTrab.ItemData(cbESTpRegimeTrab.NewIndex) = 2
        cbESTpRegimeTrab.AddItem("9-Outros")
        cbESTpRegimeTrab.ItemData(cbESTpRegimeTrab.NewIndex) = 9
        cbESTpRegimeTrab.ListIndex = 0

        'popula combo-box de regime de CS trabalhador
        cbESTpRegimePrev.Clear()
        '
        cbESTpRegimePrev.AddItem("1-RGPS - Regime Geral da Prev. Social")
        cbESTpRegimePrev.ItemData(cbESTpRegimePrev.NewIndex) = 1
        cbESTpRegimePrev.AddItem("2-RPPS - Regime Próprio da Prev. Social")
        cbESTpRegimePrev.ItemData(cbESTpRegimePrev.NewIndex) = 2
        cbESTpRegimePrev.AddItem("9-Outros")
        cbESTpRegimePrev.ItemData(cbESTpRegimePrev.NewIndex) = 9
        cbESTpRegimePrev.ListIndex = 0

        'popula combo-box de natureza de atividade
        cbESNatAtividade.Clear()
        '
        cbESNatAtividade.AddItem("1-Trabalho Urbano")
        cbESNatAtividade.ItemData(cbESNatAtividade.NewIndex) = 1
        cbESNatAtividade.AddItem("2-Trabalho Rural")
        cbESNatAtividade.ItemData(cbESNatAtividade.NewIndex) = 2
        cbESNatAtividade.AddItem("9-Outros")
        cbESNatAtividade.ItemData(cbESNatAtividade.NewIndex) = 9
        cbESNatAtividade.ListIndex = 0

        'Definição das dimensões do formulário
        '
        Left = 0
        Top = 0

        'Definição das dimensões do grid
        grCot.Cols = 6
        ' One row per 230 units of grid height, e.g. a height of 2300 gives 10 rows; sMostraGrid
        ' recomputes this with 235.
        grCot.Rows = Me.grCot.Height / 230

        'Ajustes específicos da grid
        '
        grCot.FixedAlignment(0) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
        grCot.FixedAlignment(1) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
        grCot.FixedAlignment(2) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
        grCot.FixedAlignment(3) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
        grCot.FixedAlignment(4) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
        grCot.FixedAlignment(5) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
        grCot.ColWidth(0) = 625
        grCot.ColWidth(1) = 4330
        grCot.ColWidth(2) = 1000
        grCot.ColWidth(3) = 1000
        grCot.ColWidth(4) = 1100
        ' The six widths add up to 9505 (625+4330+1000+1000+1100+1450).
        grCot.ColWidth(5) = 1450

        'Definição dos títulos das colunas
        grCot.Row = 0
        grCot.Col = 0
        grCot.Text = "Tipo"
        grCot.Col = 1
        grCot.Text = "Denominação"
        grCot.Col = 2
        grCot.Text = "Natureza"
        grCot.Col = 3
        grCot.Text = "Cadastro"
        grCot.Col = 4
        grCot.Text = "Cód. Agrup."
        grCot.Col = 5
        grCot.Text = "Cód. Ret. IRRF"

        'Atualização Automática 23/02/2006
        'Implementação p/ Configuração de Utilização de Dígito Verificador
        '
        If HSIS.CustomID = "CST0139" Then
            If oModObj.CR_f77ExisteColunaTabela("TIPO_PESSOA", "tppDVAtivo") Then
                ' The seventh column is added only under the same two conditions that sMostraGrid
                ' tests before writing column 6; the two tests must stay alike or Col = 6 would
                ' point past the grid.
                grCot.Cols = 7
                ' Narrowing Denominação to 3200 frees room for the 1130 column, so the total width
                ' stays at 9505.
                grCot.ColWidth(1) = 3200
                grCot.FixedAlignment(6) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
                grCot.ColWidth(6) = 1130
                grCot.Col = 6
                grCot.Text = "Dig. V. Ativo"
            End If
        End If


        'Chamada da procedure para mostrar grade de operadores
        '
        sMostraGrid()

    End Sub

    Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
        ' Errors are ignored here, so a failure in VerificaAgrupamentoDV does not block closing.
        On Error Resume Next

        If HSIS.CustomID = "CST0139" Then
            If Not oTpPess.VerificaAgrupamentoDV() Then
                VBLibrary.VB6Methods.MsgBox6("Todos os Tipos de Pessoas do mesmo agrupamento devem utilizar a mesma configuração do Dígito Verificador!" & vbCrLf & "Revise os cadastros.", MsgBoxStyle.Critical, "Aviso")
                ' Cancel = 1 keeps the form open until every type in the same group uses the same
                ' DV setting.
                Cancel = 1
                Exit Sub
            End If
        End If

        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass


        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault


    End Sub


    Private Sub grCot_Click() Handles grCot.Click
        With Me.grCot
            ' Column 0 of the clicked row holds the type code, the key used by EDITA and EXCLUI.
            .Col = 0
            Select Case Trim(.Text)
                Case ""
                    ' A blank row, such as the empty one that sMostraGrid always leaves at the
                    ' end, starts a new type instead.
                    CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crTBIncluir)
                    Exit Sub
            End Select

            txTipoPessoa.Text = .Text
            CRTBAR1.CR_SetBarra("2112101")
            ' Extends the selection from column 0 to the last column, highlighting the whole row.
            .ColSel = .Cols - 1
        End With
    End Sub

    Private Sub grCot_DblClick() Handles grCot.DblClick
        'Evento DblClick da Grid de Faixas
        With Me.grCot
            .Col = 0
            Select Case Trim(.Text)
                Case ""
                    '---não é permitido dupla ação sobre a linha vazia da grid
                    CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crTBIncluir)
                    Exit Sub
            End Select

            txTipoPessoa.Text = grCot.Text

            ' Unlike a single click, which only stores the code, a double click presses the
            ' toolbar's modify button for the selected type.
            CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crTBModificar)
            .ColSel = .Cols - 1

        End With
    End Sub


    Private Sub sMostraGrid()

        On Error GoTo L0
        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass

        'Tipo de Pessoa
        Dim i, xRowCount As Short

        'Altera tamanho de linhas do grid
        With Me.grCot
            ' Dropping to one row clears the old data before the grid is resized to fit its
            ' height.
            .Rows = 1
            .Rows = Me.grCot.Height / 235
        End With


        'Execução do método público da classe o77TipoPessoa
        '----------------------------------------------------
        With oTpPess
            ' SetTotal True makes MontaSet fetch every type, read one at a time with LeProximo.
            .SetTotal = True
            .MontaSet()
        End With
        'Conta número de registros preenchidos
        '
        With oTpPess

            If .Retorno = 0 Then
                '   Pode ocorrer retorno de 113 - RetNoData
                '          ou retorno de erro de BD
                '                else ok !
                'EXECUTA
                i = 1
                ' Rows beyond the header that are already available; the loop adds more when the
                ' data passes this count.
                xRowCount = Me.grCot.Rows - 1

                ' The loop runs while Retorno is 0; LeProximo moves to the next record and a
                ' nonzero Retorno ends it.
                Do While .Retorno = 0
                    'Atribuição de valores da linha corrente do Recordset para a grid
                    '
                    Me.grCot.Row = i

                    Me.grCot.Col = 0
                    Me.grCot.ColAlignment(0) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
                    Me.grCot.Text = .CodTipoPessoa

                    Me.grCot.Col = 1
                    Me.grCot.ColAlignment(1) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
                    Me.grCot.Text = .Denominacao

                    Me.grCot.Col = 2
                    Me.grCot.ColAlignment(2) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
                    ' Stored 1 shows as Física and anything else as Jurídica; column 3 maps
                    ' PesFisCadastro the same way to Normal or Reduzido.
                    Me.grCot.Text = If(.TipoFisJur = 1, "Física", "Jurídica")

                    Me.grCot.Col = 3
                    Me.grCot.ColAlignment(3) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
                    Me.grCot.Text = If(.PesFisCadastro = 1, "Normal", "Reduzido")

                    Me.grCot.Col = 4
                    Me.grCot.ColAlignment(4) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
                    Me.grCot.Text = .CodAgrupMatr

                    Me.grCot.Col = 5
                    Me.grCot.ColAlignment(5) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
                    Me.grCot.Text = .CodRetencao

                    'Atualização 18/05/2018
                    'Implementação p/ Configuração de Utilização de Dígito Verificador
                    '
                    If HSIS.CustomID = "CST0139" Then
                        If oModObj.CR_f77ExisteColunaTabela("TIPO_PESSOA", "tppDVAtivo") Then
                            Me.grCot.Col = 6
                            Me.grCot.ColAlignment(6) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
                            Me.grCot.Text = If(.DVAtivo = 1, "Sim", "Não")
                        End If
                    End If


                    'Contador Auxiliar
                    i = i + 1

                    'Verifica a existência de outras linhas no Recordset que ainda não foram mostradas na tela
                    If i > xRowCount Then
                        ' Always keeps row i available for the next record: e.g. with 10 rows
                        ' (xRowCount 9), after row 9 is filled i becomes 10, so Rows grows to 11.
                        ' After the last record one blank row is left at the bottom.
                        xRowCount = i
                        Me.grCot.Rows = xRowCount + 1
                    End If

                    .LeProximo()

                Loop

            End If

        End With

        'Termina macro mostraGrid
        '
        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Exit Sub

L0:
        Dim i2 As Short
        ' CR_TrataErros returns the user's choice; 5 resumes at the statement after the failing
        ' one, anything else resets the cursor and leaves.
        i2 = oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Exibição da Tela")

        Select Case i2
            Case 5
                Resume Next
        End Select

        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault

    End Sub

    ''' <summary>
    ''' Option-button changes enable Gravar only outside a programmatic load.
    ''' </summary>
    Private Sub opCadastro_Click(ByRef Index As Short)
        If lfLoading = False Then
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBGravar, CRToolBar80.crEnumTBBotaoStatus.crHabilitado)
        End If
    End Sub

    Private Sub opNatureza_Click(ByRef Index As Short)
        If lfLoading = False Then
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBGravar, CRToolBar80.crEnumTBBotaoStatus.crHabilitado)
            ' Choosing index 1 selects the second register option and locks Frame2; choosing index
            ' 0 unlocks it again. None of this happens while lfLoading is True.
            If Index = 1 Then  '-- se for pessoa jurídica, força cadastro reduzido
                opCadastro(1).Checked = 1
                Frame2.Enabled = False
            Else
                Frame2.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Status False means nothing was picked, so the code is cleared; setting the text fires
    ''' txCdRetIR_Change, which enables Gravar.
    ''' </summary>
    Private Sub PL1_Change(ByVal Indice As Short, ByVal Status As Boolean) Handles PL1.Change
        If Status = False Then
            txCdRetIR.Text = ""
        Else
            txCdRetIR.Text = PL1.Retorno1
        End If
    End Sub

    Private Sub PL1_TrapError(ByVal Tipo As Short, ByVal CodErro As Integer, ByVal Descricao As String, ByVal OndeOcorreu As String) Handles PL1.TrapError
        oErr.CR_TrataErros(CodErro, Descricao, vbCritical, "Picklist")
    End Sub

    Private Sub SSTab1_Click(ByRef PreviousTab As Short) Handles SSTab1.Click
        ' Leaving the edit tab runs INCLUI, which clears the edit fields.
        If PreviousTab = 1 Then
            CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crTBIncluir)
        End If
    End Sub

    ''' <summary>
    ''' Typed or picked codes enable Gravar; the same holds for the two text boxes below.
    ''' </summary>
    Private Sub txCdRetIR_Change() Handles txCdRetIR.Change
        If lfLoading = False Then
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBGravar, CRToolBar80.crEnumTBBotaoStatus.crHabilitado)
        End If
    End Sub

    Private Sub txCodAgrupMatr_Change() Handles txCodAgrupMatr.Change
        If lfLoading = False Then
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBGravar, CRToolBar80.crEnumTBBotaoStatus.crHabilitado)
        End If
    End Sub

    Private Sub txDenominacao_Change() Handles txDenominacao.Change
        If lfLoading = False Then
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBGravar, CRToolBar80.crEnumTBBotaoStatus.crHabilitado)
        End If
    End Sub


    ''' <summary>
    ''' The list (tab 0) and the edit tab (1) of TIPO_PESSOA through o77TipoPessoa, as
    ''' f76DisciplinaMotPunicao does with its grid and frame. INCLUI clears the edit tab for a new
    ''' type (opening it, with the privilege check, when it was closed; SSTab1_Click and a blank
    ''' grid row also call it),
    ''' EDITA loads the type chosen in the grid, SALVA writes it (liModoEdicao 1 inserts, 0 updates),
    ''' EXCLUI deletes it unless a person uses it, CANCELA goes back to the list. Joined by the
    ''' AddHandler in New.
    ''' </summary>
    Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button)
        On Error GoTo Trata_Erro

        Select Case Button.Key
            Case "SAI"
                ' Exit Sub skips Fim, since the form is already unloading.
                VBLibrary.VB6Methods.Unload6(Me)
                Exit Sub

            Case "INCLUI"
                ' Form_Load's tab setup clicks it before the lists are filled; nothing to clear yet.
                If cbESTipoCategoria.ListCount = 0 Then Exit Sub
                ' The privilege check applies only when the edit tab has to be opened; a new
                ' inclusion while the tab is already open clears it without asking again.
                If Not SSTab1.TabEnabled(1) Then
                    If Not CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.Edicao, 0) Then Exit Sub
                    SSTab1.TabEnabled(1) = True
                    SSTab1.Tab = 1
                End If
                sLimpaTela()
                txTipoPessoa.Enabled = True
                liModoEdicao = 1
                CRTBAR1.CR_SetBarra("1222101")

            Case "EDITA"
                ' Needs a code placed by a grid click; without one nothing happens.
                If Trim(txTipoPessoa.Text) = "" Then Exit Sub
                If Not CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.Edicao, 0) Then Exit Sub
                sBuscaTipoPessoa()
                txTipoPessoa.Enabled = False
                liModoEdicao = 0
                SSTab1.TabEnabled(1) = True
                SSTab1.Tab = 1
                CRTBAR1.CR_SetBarra("2222101")

            Case "EXCLUI"
                If Trim(txTipoPessoa.Text) = "" Then Exit Sub
                If Not CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.Exclusao, 0) Then Exit Sub
                ' A type still given to a person is kept.
                If oModObj.CR_fNaoPodeExcluir("SELECT pesCodPessoa FROM PESSOA_PESS WHERE pesTipoPessoa = ?", "Cadastro de Pessoal", txTipoPessoa.Text) = -1 Then Exit Sub
                ' vbDefaultButton2 makes No the default answer, so pressing Enter does not delete.
                If oErr.CR_ExibeErros(12, "", vbQuestion + vbYesNo + vbDefaultButton2, "Confirmação", 1) = vbNo Then Exit Sub
                With oTpPess
                    .CodTipoPessoa = txTipoPessoa.Text
                    .Exclui()
                    If .Retorno = 0 Then
                        CR77Lib.oAudit.CR_Registra("Tipos de Pessoa/Exclui/Tipo: " & txTipoPessoa.Text)
                        ' After a successful delete, Cancela closes the edit tab and sMostraGrid
                        ' rebuilds the list; on failure the list stays as it was.
                        CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crTBCancela)
                        sMostraGrid()
                    End If
                End With

            Case "SALVA"
                If Not CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.Edicao, 0) Then Exit Sub
                ' Code and denomination are required; focus moves to the first field that is
                ' empty.
                If Trim(txTipoPessoa.Text) = "" Then
                    oErr.CR_ExibeErros(13, "", vbCritical, "Crítica", 1)
                    txTipoPessoa.SetFocus()
                    Exit Sub
                ElseIf Trim(txDenominacao.Text) = "" Then
                    oErr.CR_ExibeErros(14, "", vbCritical, "Crítica", 1)
                    txDenominacao.SetFocus()
                    Exit Sub
                End If
                MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
                With oTpPess
                    .CodTipoPessoa = Trim(txTipoPessoa.Text)
                    .Denominacao = txDenominacao.Text
                    ' 1 natural and 2 legal person; 1 full and 2 reduced register (sBuscaTipoPessoa reads 1 as the first option).
                    .TipoFisJur = If(opNatureza(0).Value, 1, 2)
                    .PesFisCadastro = If(opCadastro(0).Value, 1, 2)
                    .CodAgrupMatr = txCodAgrupMatr.Text
                    .CodRetencao = txCdRetIR.Text
                    ' Each combo saves its ItemData rather than its position, e.g. "9-Outros" at
                    ' ListIndex 3 saves 9.
                    .ESTipoCategoria = cbESTipoCategoria.ItemData(cbESTipoCategoria.ListIndex)
                    .ESTipoVinculo = cbESTipoVinculo.ItemData(cbESTipoVinculo.ListIndex)
                    .ESTpRegimeTrab = cbESTpRegimeTrab.ItemData(cbESTpRegimeTrab.ListIndex)
                    .ESTpRegimePrev = cbESTpRegimePrev.ItemData(cbESTpRegimePrev.ListIndex)
                    .ESNatAtividade = cbESNatAtividade.ItemData(cbESNatAtividade.ListIndex)
                    .ESParticipaESocial = chkESParticipaESocial.Value
                    ' chkDV is always sent, even when it is hidden and stays at the value
                    ' sLimpaTela or sBuscaTipoPessoa gave it.
                    .DVAtivo = chkDV.Value
                    .ImpCurriculo = chkIC.Value
                    .Salva(liModoEdicao)
                    ' Retorno above 2 is shown as an error, 0 audits, closes the tab and refreshes
                    ' the list, while 1 and 2 give no message and leave the tab open.
                    If .Retorno > 2 Then
                        oErr.CR_ExibeErros(.Retorno, "", vbCritical, "Salva", 1)
                    ElseIf .Retorno = 0 Then
                        CR77Lib.oAudit.CR_Registra("Tipos de Pessoa/" & IIf(liModoEdicao = 1, "Inclui", "Edita") & "/Tipo: " & .CodTipoPessoa)
                        CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crTBCancela)
                        sMostraGrid()
                    End If
                End With

            Case "CANCELA"
                ' The list tab is shown first: its SSTab1_Click clears the edit tab through INCLUI.
                SSTab1.Tab = 0
                SSTab1.TabEnabled(1) = False
                sLimpaTela()
                liModoEdicao = 0
                CRTBAR1.CR_SetBarra("1222201")

            Case "IMPRIME"
                If Not CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.Impressao, 0) Then Exit Sub
                MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
                Report1.LogOnServer(CR_oRegConexao.FonteDados, CR_oRegConexao.UserID, CR_oRegConexao.UserPWD)
                ' An empty selection formula prints every type.
                Report1.SelectionFormula = ""
                ' Single quotes in the company name are doubled so the formula literal stays
                ' valid, e.g. A'B becomes 'A''B'.
                Report1.SetFormula("NomEmpr= '" & Replace(HSIS.NomeEmpresa, "'", "''") & "'", 1)
                Report1.ReportFileName = CR_f76MontaNomeExterno("raTppe", False, 0)
                If Not Report1.Action(1) Then
                    oErr.CR_ExibeErros(Report1.CodErro, Report1.MsgErro, vbCritical, "Impressão", 0)
                End If
        End Select
Fim:
        ' Reached by every case that does not exit early and by the error handler, so the cursor
        ' is always reset.
        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Exit Sub
Trata_Erro:
        ' Reports any runtime error from the cases above and resumes at Fim, leaving the form as
        ' it was.
        oErr.CR_ExibeErros(Err.Number, Err.Description, vbCritical, "Operação", 0)
        Resume Fim
    End Sub
End Class
