' Maintains the dependent-type table: sMostraGrid lists the records read through oTpDep in grCot,
' and the toolbar and grid events add, edit, delete or print them. Adding and editing go through a
' modal fEdTpDepen. This form fills shared A_ADM properties, opens the editor, and if
' A_ADM.P_CodRetorno comes back set, copies those properties into oTpDep and calls Salva. After a
' save or delete returns 0, the change is written to the audit log and the grid is reloaded.
' Form_Load must run first, because it sets the privilege string and the oTpDep connection that
' every later step depends on.
Option Strict Off
Option Explicit On

Friend Class fTpDepen
	Inherits VBLibrary.VB6Form
	''' <summary>
	''' Shared by every handler: it saves, deletes and loads single records, and it also walks the
	''' full set for the grid. Each use sets TipoDepend or TotalSet again first, because values from
	''' the previous operation stay on it.
	''' </summary>
	Private oTpDep As oTipoDepend = New oTipoDepend
	''' <summary>
	''' Filled in Form_Load from A_ADM.A_Priv.CadTpDepen. It is then passed to each
	''' CR_f76ChecaUsrPriv call, which decides whether an action may run.
	''' </summary>
	Private lsUsrPrivInd As String = "" ' usuario tem privilegio para pesquisar    CONCORDO
    ''' <summary>
    ''' This instance is replaced by a new one in Form_Load before its preview setup, so printing
    ''' always uses the Form_Load instance.
    ''' </summary>
    Private Report1 As CRRelMgr80.CRGerenciadorRelatorios = New CRRelMgr80.CRGerenciadorRelatorios

    ''' <summary>
    ''' Runs the designer setup through InitializeComponents, so ObjectIsInitializing is True only
    ''' while InitializeComponent builds the controls.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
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
    ''' Dispatches on Button.Key. Add, edit and print set the hourglass and leave through Fim, which
    ''' restores the cursor. Privilege refusals use Exit Sub, but they all happen before the
    ''' hourglass is set.
    ''' </summary>
    Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado
        On Error GoTo Trata_Erro

        Dim lsSQL As String = ""

        'referente a barra de ferramenta
        Select Case Button.Key
            Case "SAI"
                VBLibrary.VB6Methods.Unload6(Me)
                ' Exit Sub skips Fim because the form is already unloaded and its cursor no longer
                ' matters.
                Exit Sub
            Case "INCLUI"
                ' Exit Sub is enough here because the cursor has not been changed yet.
                If Not CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crPrivGravacao, 0) Then
                    Exit Sub
                End If

                'CONCORDO
                A_ADM.P_ModoOperacao = 1 'frmstart do formulario é modoinclui
                Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass

                ' A mode of 1 makes the show modal, so nothing below runs until the editor closes.
                ' The editor hands back its values and P_CodRetorno through A_ADM.
                fEdTpDepen.Show(1, Nothing)

                ' Lets pending paint messages run so this form redraws where the modal editor
                ' covered it.
                VBLibrary.VB6Methods.DoEvents6()
                Me.Refresh()

                If A_ADM.P_CodRetorno Then  ' retornou codigo
                    'CONCORDO
                    With oTpDep
                        .TipoDepend = A_ADM.P_tdpTipDepen
                        .DescTpDepend = A_ADM.P_tdpDenominacao
                        .ValidoIRRF = A_ADM.P_tdpValidoIRRF
                        .IRRFLimiteIdade = A_ADM.P_tdpIRRFLimite
                        .ValidoSF = A_ADM.P_tdpValidoSF
                        .SFLimiteIdade = A_ADM.P_tdpSFLimite
                        .TipoDepDIRF = A_ADM.P_tdpDepDirf
                        .ESTpDepESocial = A_ADM.P_tdpESTpDepESocial
                        .TipoDepDIRFESocial = A_ADM.P_tdpDepDirfESocial
                        ' The Salva argument matches P_ModoOperacao: 1 when adding, 0 in both edit
                        ' paths.
                        .Salva(1)
                        ' Only a Retorno above 2 shows a message. A Retorno of 1 or 2 gives no
                        ' message, no audit entry and no grid reload.
                        If .Retorno > 2 Then
                            'CONCORDO
                            Call CR77Lib.oErr.CR_Msg(.Retorno, 16, "Salva")
                        ElseIf .Retorno = 0 Then ' salvou!
                            CR77Lib.oAudit.CR_Registra("Tipos de Dependentes/Inclui/Tipo: " & A_ADM.P_tdpTipDepen)
                            'CONCORDO
                            Call sMostraGrid()
                        End If
                    End With
                End If

            Case "EDITA"
                ' FlexGrid Text reads the cell at the current Row and Col, so column 0 of the
                ' clicked row holds the type code that acts as the record key.
                grCot.Col = 0
                ' A blank key means the user picked one of the empty filler rows that sMostraGrid
                ' leaves below the data.
                If Trim(grCot.Text) = "" Then ' grid vazio
                    CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crTBEsvaziaBtn)
                    Exit Sub
                Else
                    If Not CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crPrivGravacao, 0) Then
                        Exit Sub
                    End If
                    ' botão alterar clicado
                    Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass

                    ' The grid shows only description, flags and age limits. The DIRF and eSocial
                    ' fields are reloaded from the database by type code below.
                    A_ADM.P_tdpTipDepen = grCot.Text

                    'CONCORDO
                    With oTpDep
                        .TipoDepend = A_ADM.P_tdpTipDepen
                        ' With TotalSet False, MontaSet reads the single record whose TipoDepend
                        ' is set just above. The full-set read is used only in sMostraGrid.
                        .TotalSet = False
                        .MontaSet()

                        If .Retorno = 0 Then
                            A_ADM.P_tdpDepDirf = .TipoDepDIRF
                            A_ADM.P_tdpESTpDepESocial = .ESTpDepESocial
                            A_ADM.P_tdpDepDirfESocial = .TipoDepDIRFESocial
                        Else
                            A_ADM.P_tdpDepDirf = ""
                            A_ADM.P_tdpESTpDepESocial = ""
                            A_ADM.P_tdpDepDirfESocial = ""
                        End If
                    End With
                    grCot.Col = 1
                    A_ADM.P_tdpDenominacao = grCot.Text

                    grCot.Col = 2
                    ' Reverses the "Sim"/"Não" text that sMostraGrid writes, so a flag is 1 only
                    ' when the cell reads exactly "Sim".
                    A_ADM.P_tdpValidoIRRF = If(grCot.Text = "Sim", 1, 0)

                    grCot.Col = 3
                    ' A blank limit cell becomes 0. sMostraGrid leaves the cell blank whenever the
                    ' flag is not 1. For example, ValidoIRRF=0 shows "Não" with a blank limit,
                    ' which comes back here as 0.
                    A_ADM.P_tdpIRRFLimite = If(grCot.Text = "", 0, grCot.Text)

                    grCot.Col = 4
                    A_ADM.P_tdpValidoSF = If(grCot.Text = "Sim", 1, 0)

                    grCot.Col = 5
                    A_ADM.P_tdpSFLimite = If(grCot.Text = "", 0, grCot.Text)

                    ' The editor receives the current values through A_ADM in modify mode, and the
                    ' key in P_tdpTipDepen is the one saved back.
                    A_ADM.P_ModoOperacao = 0 ' modificar

                    fEdTpDepen.Show(1, Nothing)
                    VBLibrary.VB6Methods.DoEvents6()
                    Me.Refresh()

                    If A_ADM.P_CodRetorno Then  ' retornou codigo
                        With oTpDep
                            .TipoDepend = A_ADM.P_tdpTipDepen
                            .DescTpDepend = A_ADM.P_tdpDenominacao
                            .ValidoIRRF = A_ADM.P_tdpValidoIRRF
                            .IRRFLimiteIdade = A_ADM.P_tdpIRRFLimite
                            .ValidoSF = A_ADM.P_tdpValidoSF
                            .SFLimiteIdade = A_ADM.P_tdpSFLimite
                            .TipoDepDIRF = A_ADM.P_tdpDepDirf
                            .ESTpDepESocial = A_ADM.P_tdpESTpDepESocial
                            .TipoDepDIRFESocial = A_ADM.P_tdpDepDirfESocial
                            .Salva(0)
                            If .Retorno > 2 Then
                                'CONCORDO
                                Call CR77Lib.oErr.CR_Msg(.Retorno, 16, "Salva")
                            ElseIf .Retorno = 0 Then ' salvou!
                                CR77Lib.oAudit.CR_Registra("Tipos de Dependentes/Edita/Tipo: " & A_ADM.P_tdpTipDepen)
                                'CONCORDO
                                Call sMostraGrid()
                            End If

                        End With
                    End If

                    'CONCORDO
                    CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crTBEsvaziaBtn)

                End If

            ' Delete needs the exclusion privilege, not the recording privilege used by add and
            ' edit.
            Case "EXCLUI"
                If Not CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crPrivExclusao, 0) Then
                    Exit Sub
                End If

                Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
                ' Puts the toolbar back in its no-selection state before any check, so it stays
                ' that way even if the delete is refused or not confirmed.
                With CRTBAR1
                    .CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBEditaBtn, CRToolBar80.crEnumTBBotaoStatus.crTBBotaoDisabled)
                    .CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBExcluiBtn, CRToolBar80.crEnumTBBotaoStatus.crTBBotaoDisabled)
                    .CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBEsvaziaBtn, CRToolBar80.crEnumTBBotaoStatus.crTBBotaoDisabled)
                    .CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBIncluiBtn, CRToolBar80.crEnumTBBotaoStatus.crTBBotaoEnabled)
                    .CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBImprimeBtn, CRToolBar80.crEnumTBBotaoStatus.crTBBotaoEnabled)
                End With

                grCot.Col = 0
                A_ADM.P_tdpTipDepen = grCot.Text

                lsSQL = "SELECT depCodPessoa FROM DEPENDENTE "
                ' Doubling single quotes keeps a type code that contains ' inside the SQL string
                ' literal.
                lsSQL = lsSQL & " WHERE depTipoDepend='" & Replace(A_ADM.P_tdpTipDepen, "'", "''") & "'"
                ' The query finds DEPENDENTE rows that use this type. When CR_fNaoPodeExcluir
                ' returns True, Exit Select jumps to Fim, so the cursor is still restored.
                If CR77Lib.oModObj.CR_fNaoPodeExcluir(lsSQL, "Dependentes") Then
                    Exit Select
                End If

                ' The record is removed only when this prompt returns Yes. Any other answer falls
                ' through to Fim with nothing changed.
                If CR77Lib.oErr.CR_Msg(12, 292, "Exclusão") = MsgBoxResult.Yes Then

                    'CONCORDO
                    With oTpDep
                        .TipoDepend = A_ADM.P_tdpTipDepen
                        .Exclui()
                        If .Retorno = 0 Then
                            CR77Lib.oAudit.CR_Registra("Tipos de Dependentes/Exclui/Tipo: " & A_ADM.P_tdpTipDepen)
                            'CONCORDO
                            Call sMostraGrid()
                        End If
                    End With
                End If

            Case "CANCELA"
                With CRTBAR1
                    .CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBEditaBtn, CRToolBar80.crEnumTBBotaoStatus.crTBBotaoDisabled)
                    .CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBEsvaziaBtn, CRToolBar80.crEnumTBBotaoStatus.crTBBotaoDisabled)
                    .CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBExcluiBtn, CRToolBar80.crEnumTBBotaoStatus.crTBBotaoDisabled)
                    .CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBIncluiBtn, CRToolBar80.crEnumTBBotaoStatus.crTBBotaoEnabled)
                    .CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBImprimeBtn, CRToolBar80.crEnumTBBotaoStatus.crTBBotaoEnabled)
                End With

            Case "IMPRIME"
                If Not CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crPrivImpressao, 0) Then
                    Exit Sub
                End If

                Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
                ' Logs the report onto the server with the stored connection's data source, user
                ' and password before the report file is chosen.
                Call Report1.LogOnServer(CR77Lib.CR_oRegConexao.FonteDados, CR77Lib.CR_oRegConexao.UserID, CR77Lib.CR_oRegConexao.UserPWD)

                ' The company name is passed as a quoted formula value, with single quotes doubled
                ' so a name containing ' does not break the formula.
                Report1.SetFormula("NomEmpr= '" & Replace(CR77LibLogin.HSIS.NomeEmpresa, "'", "''") & "'", 1)

                Report1.ReportFileName = CR77Lib.CR_f76MontaNomeExterno("raTpdp", False, 0)

                ' When Action returns False, the report's error code and message are shown
                ' instead.
                If Not Report1.Action(1) Then
                    'CONCORDO
                    Dim ret As Short = CR77Lib.oErr.CR_ExibeErros(Report1.CodErro, Report1.MsgErro, 16, "Impressão", 0)
                End If

        End Select

' Normal exits from the Select land here, so the hourglass set by add, edit, delete or print is
' always cleared.
Fim:
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Exit Sub
Trata_Erro:

        ' Any runtime error in the handler is displayed, then Resume Fim clears it and restores
        ' the cursor.
        Call CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Operação", 0)
        Resume Fim
        Resume
    End Sub

    ''' <summary>
    ''' Prepares privileges, the database link, the toolbar, the grid layout and the report, then
    ''' loads the grid. sMostraGrid is last because it needs oTpDep's connection already set.
    ''' </summary>
    Private Sub Form_Load() Handles MyBase.Load
        ' exibe a qual formulario esta se referindo
        Call CR77Lib.setaHelpContextID(Me)

        'CONCORDO
        lsUsrPrivInd = A_ADM.A_Priv.CadTpDepen

        'CONCORDO
        With oTpDep
            ' oTpDep needs this connection and database class before any MontaSet, Salva or Exclui
            ' call.
            .BD = CR77LibLogin.HSIS.BDConexao
            .TipoBanco = CR77LibLogin.HSIS.BDClasse
        End With

        CRTBAR1.CR_MostraTitulo(CR77LibLogin.HSIS.MostraTituloTBar)
        CRTBAR1.CR_SetBarra("1222201")

        ''afasta
        Me.Left = 0
        Me.Top = 0

        ' set formato do grid
        'CONCORDO
        ' alinhamento Default é o do Header
        grCot.Cols = 6
        ' Sizes the grid to its visible height, using 230 per row. For example, a Height of 2300
        ' gives 10 rows. sMostraGrid adds rows when there are more records.
        grCot.Rows = CInt(grCot.Height / 230)
        grCot.FixedAlignment(0) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
        grCot.FixedAlignment(1) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
        grCot.FixedAlignment(2) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
        grCot.FixedAlignment(3) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
        grCot.FixedAlignment(4) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
        grCot.FixedAlignment(5) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter

        ' Column 1 is wider because it holds the free-text description. The four flag and limit
        ' columns share one width.
        grCot.ColWidth(0) = 625
        grCot.ColWidth(1) = 3150
        grCot.ColWidth(2) = 1000
        grCot.ColWidth(3) = 1000
        grCot.ColWidth(4) = 1000
        grCot.ColWidth(5) = 1000

        ' monta header
        grCot.Row = 0 ' headers

        grCot.Col = 0
        grCot.Text = "Tipo"

        grCot.Col = 1
        grCot.Text = "Descrição"

        grCot.Col = 2
        grCot.Text = "IRRF"

        grCot.Col = 3
        grCot.Text = "Id.Limite"

        grCot.Col = 4
        grCot.Text = "S.F."

        grCot.Col = 5
        grCot.Text = "Id.Limite"

        grCot.Row = 1 ' headers

        grCot.Col = 0
        grCot.Text = "Tipo"

        grCot.Col = 1
        grCot.Text = "Denominação"

        grCot.Col = 2
        grCot.Text = "IRRF"

        grCot.Col = 3
        grCot.Text = "IRFF"

        grCot.Col = 4
        grCot.Text = "Sal. Fam."

        grCot.Col = 5
        grCot.Text = "Sal. Fam."

        ' CONCORDO
        Report1 = New CRRelMgr80.CRGerenciadorRelatorios
        Call CR77LibRelats.CR_s77SetRPreviewDim(Report1, Me.Caption)
        'CONCORDO
        Call sMostraGrid()
    End Sub

    ''' <summary>
    ''' Selecting a filled row enables edit, delete and Esvazia and disables add and print. Those
    ''' buttons return to their defaults after delete, cancel or edit.
    ''' </summary>
    Private Sub grCot_Click() Handles grCot.Click

        grCot.Col = 0
        If Trim(grCot.Text) = "" Then ' grid vazio
            CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crTBEsvaziaBtn)
            Exit Sub
        Else
            With CRTBAR1
                Call .CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBEditaBtn, CRToolBar80.crEnumTBBotaoStatus.crTBBotaoEnabled)
                Call .CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBEsvaziaBtn, CRToolBar80.crEnumTBBotaoStatus.crTBBotaoEnabled)
                Call .CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBExcluiBtn, CRToolBar80.crEnumTBBotaoStatus.crTBBotaoEnabled)
                Call .CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBIncluiBtn, CRToolBar80.crEnumTBBotaoStatus.crTBBotaoDisabled)
                Call .CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBImprimeBtn, CRToolBar80.crEnumTBBotaoStatus.crTBBotaoDisabled)
            End With
        End If

        ' seleciona toda a linha que foi clicada
        grCot.Col = 0

        ' Running the selection from column 0 to Cols-1 (column 5) highlights the whole clicked
        ' row.
        grCot.ColSel = grCot.Cols - 1

    End Sub

    ''' <summary>
    ''' Double-clicking repeats the toolbar edit path on the clicked row. Errors here go through
    ''' CR_TrataErros instead of CR_ExibeErros.
    ''' </summary>
    Private Sub grCot_DblClick() Handles grCot.DblClick
        Dim liRet As Short

        grCot.Col = 0
        If Trim(grCot.Text) = "" Then
            ' Jumping to Fim on a blank row still runs the Esvazia click and restores the cursor.
            GoTo Fim
        End If

        'CONCORDO
        If Not CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crPrivGravacao, 0) Then
            ' Exit Sub skips Fim, but the hourglass has not been set yet at this point.
            Exit Sub
        End If
        ' botão alterar clicado

        On Error GoTo Trata_Erro
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass

        A_ADM.P_tdpTipDepen = grCot.Text

        'CONCORDO
        With oTpDep
            .TipoDepend = A_ADM.P_tdpTipDepen
            .TotalSet = False
            .MontaSet()

            If .Retorno = 0 Then
                A_ADM.P_tdpDepDirf = .TipoDepDIRF
                A_ADM.P_tdpESTpDepESocial = .ESTpDepESocial
                A_ADM.P_tdpDepDirfESocial = .TipoDepDIRFESocial
            Else
                A_ADM.P_tdpDepDirf = ""
                A_ADM.P_tdpESTpDepESocial = ""
                A_ADM.P_tdpDepDirfESocial = ""
            End If
        End With

        grCot.Col = 1
        A_ADM.P_tdpDenominacao = grCot.Text

        grCot.Col = 2
        A_ADM.P_tdpValidoIRRF = If(grCot.Text = "Sim", 1, 0)

        grCot.Col = 3
        A_ADM.P_tdpIRRFLimite = If(grCot.Text = "", 0, grCot.Text)

        grCot.Col = 4
        A_ADM.P_tdpValidoSF = If(grCot.Text = "Sim", 1, 0)

        grCot.Col = 5
        A_ADM.P_tdpSFLimite = If(grCot.Text = "", 0, grCot.Text)

        A_ADM.P_ModoOperacao = 0 ' modificar

        fEdTpDepen.Show(1, Nothing)
        VBLibrary.VB6Methods.DoEvents6()
        Me.Refresh()

        If A_ADM.P_CodRetorno Then  ' retornou codigo
            With oTpDep
                .TipoDepend = A_ADM.P_tdpTipDepen
                .DescTpDepend = A_ADM.P_tdpDenominacao
                .ValidoIRRF = A_ADM.P_tdpValidoIRRF
                .IRRFLimiteIdade = A_ADM.P_tdpIRRFLimite
                .ValidoSF = A_ADM.P_tdpValidoSF
                .SFLimiteIdade = A_ADM.P_tdpSFLimite
                .TipoDepDIRF = A_ADM.P_tdpDepDirf
                .ESTpDepESocial = A_ADM.P_tdpESTpDepESocial
                .TipoDepDIRFESocial = A_ADM.P_tdpDepDirfESocial
                ' Salva(0) updates the existing record keyed by P_tdpTipDepen, matching the modify
                ' mode given to the editor.
                .Salva(0)
                If .Retorno > 2 Then
                    liRet = CR77Lib.oErr.CR_Msg(.Retorno, 16, "Salva")
                ElseIf .Retorno = 0 Then ' salvou!
                    CR77Lib.oAudit.CR_Registra("Tipos de Dependentes/Edita/Tipo: " & A_ADM.P_tdpTipDepen)
                    Call sMostraGrid()
                End If

            End With
        End If

Fim:
        ' Reached after the edit, or straight from an empty row. It resets the toolbar and cursor
        ' in both cases.
        CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crTBEsvaziaBtn)
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Exit Sub


Trata_Erro:

        ' When CR_TrataErros returns 4, Resume runs the failing statement again. Any other value
        ' restores the cursor and leaves without the Fim toolbar reset.
        liRet = CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Atualização")
        If liRet = 4 Then
            Resume
        End If

        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
    End Sub

    ''' <summary>
    ''' Rebuilds the grid from the full record set. It is called at load time and after each
    ''' successful add, edit or delete. Print is enabled only when the read succeeds.
    ''' </summary>
    Private Sub sMostraGrid()

        On Error GoTo Trata_Erro

        Dim Ind As Short
        Dim LastFilled As Short

        Dim siRetorno As Short

        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
        With grCot
            ' Setting Rows to 1 drops every row below row 0. Restoring the visible height then
            ' leaves blank rows to fill.
            .Rows = 1 ' eliminando linhas do grid
            .Rows = CInt(.Height / 230)
        End With

        'CONCORDO
        With oTpDep

            ' TotalSet True makes MontaSet open the full set. Retorno stays 0 while a current
            ' record is available.
            .TotalSet = True
            .MontaSet()
            ' A nonzero Retorno right after MontaSet is taken as a read failure. The grid stays
            ' blank and print is disabled.
            If .Retorno Then
                ' erro na leitura!
                Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
                With CRTBAR1
                    Call .CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBImprimeBtn, CRToolBar80.crEnumTBBotaoStatus.crTBBotaoDisabled)
                End With
                Exit Sub
            End If

            With CRTBAR1
                Call .CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBImprimeBtn, CRToolBar80.crEnumTBBotaoStatus.crTBBotaoEnabled)
            End With

            Ind = 1
            ' LastFilled tracks the highest row index that already exists, so the grid only grows
            ' when the records outrun the visible rows.
            LastFilled = CShort(grCot.Rows - 1)

            ' LeProximo advances the set, and the loop ends once Retorno becomes nonzero. The edit
            ' paths read these cells back by column number.
            Do While .Retorno = 0
                grCot.Row = Ind

                grCot.Col = 0
                grCot.ColAlignment(0) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
                grCot.Text = .TipoDepend

                grCot.Col = 1
                grCot.ColAlignment(1) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
                grCot.Text = .DescTpDepend

                ' alinhamento dos campos para Ok
                grCot.Col = 2
                grCot.ColAlignment(2) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
                grCot.Text = If(.ValidoIRRF = 0, "Não", "Sim")

                grCot.Col = 3
                grCot.ColAlignment(3) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignRightCenter
                ' The age limit is shown only when the flag is exactly 1. Any other nonzero flag
                ' shows "Sim" with a blank limit.
                If .ValidoIRRF = 1 Then
                    'CONCORDO
                    grCot.Text = CStr(.IRRFLimiteIdade)
                Else
                    grCot.Text = "" 'nao valido, vazio no grid
                End If

                grCot.Col = 4
                grCot.ColAlignment(4) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
                grCot.Text = If(.ValidoSF = 0, "Não", "Sim")

                grCot.Col = 5
                grCot.ColAlignment(5) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignRightCenter
                If .ValidoSF = 1 Then
                    'CONCORDO
                    grCot.Text = CStr(.SFLimiteIdade)
                Else
                    grCot.Text = ""
                End If

                Ind = Ind + 1

                ' Example with 10 initial rows: after the ninth record Ind is 10, above LastFilled
                ' 9, so Rows becomes 11. One empty row is always left under the newest record.
                If Ind > LastFilled Then
                    LastFilled = Ind
                    grCot.Rows = LastFilled + 1 ' seta row count
                End If

                .LeProximo()
            Loop
        End With

        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Exit Sub
Trata_Erro:

        ' When CR_TrataErros returns 5, Resume Next carries on after the failing statement. Any
        ' other value restores the cursor and stops filling.
        siRetorno = CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Exibição da Tela")
        If siRetorno = 5 Then
            Resume Next
        End If

        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
    End Sub
End Class
