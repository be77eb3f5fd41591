' Edits one accommodation record of the current company, either as a new entry or as maintenance
' of the one named by P_CodAlojamento, depending on P_ModoOperacao. Form_Load binds oAloj and the
' picklist to the database, applies the document masks and calls sMostraTela. sMostraTela either
' clears every field or loads the record through MontaSet and copies it into the controls.
' lfLoading is raised meanwhile so the Change handlers leave the toolbar alone. The SALVA button
' validates fields in a fixed order, copies them into oAloj, derives available vacancies and calls
' Salva, while CANCELA redraws the screen. Picklist buttons, Enter-key lookups and the CGC/CEI/CPF
' option group fill or constrain single fields along the way.
Option Explicit On
Imports VBLibrary

Imports CRLib80.CRBiblioteca
Partial Class F77AlojamentoEdita
    Inherits VB6Form

    ''' <summary>
    ''' Single record object shared by sMostraTela, Form_Activate and the save path; in edit mode,
    ''' the save subtracts the VagasOcup left by the last MontaSet.
    ''' </summary>
    Dim oAloj    As New o77CadAlojamento
    ''' <summary>
    ''' True while code fills the controls; every Change handler and opTpEmp_Click check it, so
    ''' programmatic writes do not switch the toolbar to "00011". Form_Load raises it and
    ''' sMostraTela lowers it.
    ''' </summary>
    Dim lfLoading As Boolean
    ''' <summary>A_ADM.P_ModoOperacao as F77AlojamentoCadastro sets it: 1 for INCLUI (0 for EDITA).</summary>
    Private Enum crEnumModoOperacao
        crIncluir = 1
    End Enum
    ''' <summary>
    ''' Mask and format pairs are filled by reference in Form_Load through CR_fGetMascEdicao; only
    ''' the masks are applied to the masked edit boxes.
    ''' </summary>
    Dim CgcFormat As String = ""
    Dim CgcMask As String = ""
    Dim CEIFormat As String = ""
    Dim CeiMask As String = ""
    Dim CPFFormat As String = ""
    Dim CpfMask As String = ""
    Dim InscrEstFormat As String = ""
    Dim InscrEstmask As String = ""
    Dim InscrMunFormat As String = ""
    Dim InscrMunmask As String = ""
    ''' <summary>
    ''' Privilege key checked by the save button; it is assigned only in Form_Activate, and only in
    ''' edit mode.
    ''' </summary>
    Dim lsUsrPrivInd As String = ""
    ''' <summary>
    ''' Holds 1, 2 or 3 as set by opTpEmp_Click and is stored as TipoEmpresa on save; it changes
    ''' only when that handler runs.
    ''' </summary>
    Dim iTipoEmpresa As Short

    ''' <summary>
    ''' cmdPList_Click receives the button's index and hands it to PL1 as Indice, which PL1_Change
    ''' uses to route the result.
    ''' </summary>
    Public cmdPlist As VB6ControlArray(Of VB6CommandButton)
    ''' <summary>
    ''' Options 0, 1 and 2 map to TipoEmpresa 1, 2 and 3; sMostraTela selects opTpEmp(TipoEmpresa -
    ''' 1) when loading.
    ''' </summary>
    Public opTpEmp As VB6ControlArray(Of VB6OptionButton)

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponents()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub InitializeComponents()
        MyBase.ObjectIsInitializing = True
        InitializeComponent()
        cmdPlist = New VB6ControlArray(Of VB6CommandButton)(New VB6CommandButton() {cmdPlist_001, cmdPlist_000})
        opTpEmp = New VB6ControlArray(Of VB6OptionButton)(New VB6OptionButton() {opTpEmp_000, opTpEmp_001, opTpEmp_002})
        MyBase.ObjectIsInitializing = False
    End Sub

    Private Sub CmdAlojar_Click() Handles CmdAlojar.Click
        ' Style 0 shows the form modeless, so this form stays open; in edit mode Form_Activate
        ' re-reads the vacancy counters when focus returns here.
        F77Alojamento.Show(0, Nothing)
    End Sub

    Private Sub cmdPList_Click(ByRef Index As Short)

        ' The hourglass stays on until PL1_Change or PL1_TrapError resets it.
        Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass
        PL1.Indice = Index
        PL1.Tipo = CRPLst80.crEnumTipoPickList.crEnumPLNormal

        ' Index 0 picks a state and 1 an accommodation type; any other index leaves Titulo and Sql
        ' as the previous call set them.
        Select Case Index
            Case 0
                PL1.Titulo = "Estados"
                PL1.Sql = "ESTADO"
            Case 1
                PL1.Titulo = "Tipo de Alojamento"
                PL1.Sql = "TIPOALOJ"
        End Select

        PL1.Ativa()

    End Sub

    Private Sub CRTBAR1_Clicado(ByVal Button As VB6Button) Handles CRTBAR1.Clicado

        Dim lvCgcCpf As String = ""

        ' Unexpected errors go to L4, which reports them and resumes at L3 to restore the pointer.
        On Error GoTo L4

        Select Case Button.Key
            Case "SAI"
                VB6Methods.Unload6(Me)
                Exit Sub
            Case "SALVA"
                ' The privilege check runs before any field is validated; a refusal jumps to L3,
                ' which only restores the pointer and exits.
                If Not CR_f76ChecaUsrPriv((lsUsrPrivInd), crEnumPrivilegios.PrivPodeIncluirAlterar, 0) Then GoTo L3
                ' Validation stops at the first failure, switching SSTab1 to the tab that holds
                ' the field before setting focus so the control is visible.
                If Trim(txCodAloj.Text) = "" Then
                    oErr.CR_Msg(13, 16, "Crítica")
                    SSTab1.Tab = 0
                    txCodAloj.SetFocus()
                    Exit Sub
                End If
                If Trim(txRazaoSocial.Text) = "" Then
                    oErr.CR_Msg(14, 64, "Crítica")
                    SSTab1.Tab = 0
                    txRazaoSocial.SetFocus()
                    Exit Sub
                End If
                ' A blank state is accepted; a filled one is upper-cased first and must resolve
                ' through the ESTADO lookup, the same rule txEndEstado_KeyDown applies.
                If Trim(txEndEstado.Text) <> "" Then
                    txEndEstado.Text = UCase(txEndEstado.Text)
                    If oModObj.CR_fGetDescrCarac("ESTADO", txEndEstado.Text) = "" Then
                        oErr.CR_Msg(24, 64, "Crítica")
                        SSTab1.Tab = 1
                        txEndEstado.SetFocus()
                        Exit Sub
                    End If
                End If
                ' Unlike txeCPF_KeyDown, this check does not test the length, and it lets the user
                ' keep a failing check digit when the confirmation returns 6. opTpEmp_Click clears
                ' this box whenever another option is chosen.
                lvCgcCpf = CRLib80.CRBiblioteca.GetTextBoxValue(txeCPF)
                If CRLib80.CRBiblioteca.GetTextBoxValue(txeCPF) <> "" Then
                    If Not oLib.CR_fCalcDgCPF(lvCgcCpf) Then
                        If oErr.CR_Msg(276, 292, "Confirmação de Parâmetros") <> 6 Then
                            SSTab1.Tab = 0
                            txeCPF.SetFocus()
                            Exit Sub
                        End If
                    End If
                End If
                ' The type code is upper-cased and looked up with no blank check first, unlike the
                ' state above.
                TxCodTPAloj.Text = UCase(TxCodTPAloj.Text)
                If oModObj.CR_fGetDescrCarac("TIPOALOJ", TxCodTPAloj.Text) = "" Then
                    oErr.CR_Msg(24, 64, "Crítica")
                    SSTab1.Tab = 1
                    TxCodTPAloj.SetFocus()
                    Exit Sub
                End If

                ' Val reads only leading digits, so blank text and "0" both stop the save;
                ' TxVagas_KeyPress limits typing to digits.
                If Val(TxVagas.Text) = 0 Then
                    MsgBox6("Informe o número de vagas disponíveis", MsgBoxStyle.Critical, "Crítica")
                    SSTab1.Tab = 0
                    TxVagas.SetFocus()
                    Exit Sub
                End If
                Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass
                ' P_CodAlojamento is set before saving, so the audit entry and any later reload
                ' use the code typed here.
                P_CodAlojamento = txCodAloj.Text
                With oAloj

                    .CodEmpresa = (HSIS.CodEmpresa)
                    .CodAlojamento = (P_CodAlojamento)
                    .RazaoSocial = (txRazaoSocial.Text)
                    .NomeFantasia = (txNomeFantasia.Text)

                    ' TipoEmpresa comes from iTipoEmpresa, while the document fields below follow
                    ' the option values directly; only the document for the selected option is
                    ' kept, and the other two are stored as empty strings.
                    .TipoEmpresa = (iTipoEmpresa)
                    If opTpEmp(0).Value = True Then
                        .CGCCompleto = (CRLib80.CRBiblioteca.GetTextBoxValue(txeCGC))
                        .CEINumero = ("")
                        .CPFNumeroDigito = ("")
                    ElseIf opTpEmp(1).Value = True Then
                        .CGCCompleto = ("")
                        .CEINumero = (CRLib80.CRBiblioteca.GetTextBoxValue(txeCEI))
                        .CPFNumeroDigito = ("")
                    Else
                        .CPFNumeroDigito = (CRLib80.CRBiblioteca.GetTextBoxValue(txeCPF))
                        .CGCCompleto = ("")
                        .CEINumero = ("")
                    End If
                    .InscrEstadual = (CRLib80.CRBiblioteca.GetTextBoxValue(txeInscrEst))
                    .InscrMunicipal = (CRLib80.CRBiblioteca.GetTextBoxValue(txeInscrMun))

                    .EndRua = (txEndRua.Text)
                    .EndNumero = (txEndNumero.Text)
                    .EndComplem = (txEndComplem.Text)
                    .EndBairro = (txEndBairro.Text)
                    .EndCidade = (txEndCidade.Text)
                    .EndEstado = (txEndEstado.Text)
                    .EndCEP = (CRLib80.CRBiblioteca.GetTextBoxValue(txeEndCep))

                    .Telefone = (txTelefone.Text)
                    .Ramal = (txRamal.Text)
                    .Fax = (txFax.Text)

                    .NomeContato = (txContato.Text)
                    .Email = (TxEmail.Text)

                    .TipoAlojamento = (TxCodTPAloj.Text)

                    ' Worked example: with TxVagas "12", including sets VagasOcup to 0, so
                    ' available = 12 - Val("00") = 12; editing a record loaded with 5 occupied
                    ' gives 12 - Val("05") = 7.
                    .NroVagas = (Val("0" & TxVagas.Text))
                    If P_ModoOperacao = crEnumModoOperacao.crIncluir Then .VagasOcup = (0)
                    .NroVagasDisp = (Val(TxVagas.Text) - Val("0" & .VagasOcup))
                    ' The recomputed figure is written back so the screen shows what was sent to
                    ' Salva.
                    TxVagasDisp.Text = CStr(.NroVagasDisp)

                    ' BuscaChave runs before Salva, and TotalSet is True here where the loading
                    ' paths set it False.
                    .BuscaChave()
                    .TotalSet = True
                    .Salva(P_ModoOperacao)

                    ' Retorno 0 means success: the operation is audited as Inclui or Edita with
                    ' the code, the toolbar returns to "00022" and P_CodRetorno becomes -1. On any
                    ' other value the form stays as it is, with the pointer restored.
                    If .Retorno = 0 Then
                        oAudit.CR_Registra("Alojamentos/" & If(P_ModoOperacao = crEnumModoOperacao.crIncluir, "Inclui/Cód.:", "Edita/Cód.:") & P_CodAlojamento)
                        CRTBAR1.CR_SetBarra("00022")
                        P_CodRetorno = -1
                        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
                        Exit Sub
                    Else
                        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
                    End If
                End With
            ' Cancel discards edits by redrawing: include mode clears every field, and edit mode
            ' reloads the record from the database. P_CodRetorno goes back to 0.
            Case "CANCELA"
                CRTBAR1.CR_SetBarra("00022")
                If P_ModoOperacao = crEnumModoOperacao.crIncluir Then
                    sMostraTela(1)
                Else
                    sMostraTela(0)
                End If
                P_CodRetorno = 0
        End Select
L3:
        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
        Exit Sub

L4:
        oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Operação", 0)
        Resume L3
    End Sub

    Private Sub Form_Activate() Handles MyBase.Activate
        ' Runs on every activation, not only the first, so in edit mode the vacancy counters are
        ' re-read from the database each time the form regains focus; if MontaSet fails, all three
        ' show "0".
        If P_ModoOperacao <> crEnumModoOperacao.crIncluir Then
            lsUsrPrivInd = A_ADM.A_Priv.Alojamento
            With oAloj
                .CodEmpresa = HSIS.CodEmpresa
                .CodAlojamento = P_CodAlojamento
                .TotalSet = False
                .MontaSet()
                If .Retorno = 0 Then
                    TxVagas.Text = .NroVagas
                    TxVagasDisp.Text = .NroVagasDisp
                    TxVagasOcup.Text = .VagasOcup
                Else
                    TxVagas.Text = "0"
                    TxVagasDisp.Text = "0"
                    TxVagasOcup.Text = "0"
                End If
            End With
        End If
    End Sub

    Private Sub Form_Load() Handles MyBase.Load

        ' Called before the error handler is installed, so a failure here is not caught by L0.
        SetaHelpContextID(Me)

        On Error GoTo L0

        Me.Icon = FMDI.Icon
        CR_s76CenterForm(Me)
        CRTBAR1.CR_MostraTitulo(HSIS.MostraTituloTBar)
        CRTBAR1.CR_SetBarra("00022")

        ' Both the record object and the picklist get the shared connection and database class
        ' before any query runs.
        With oAloj
            CR77LibLogin.SetaConexao(.BDConexao)
            .BDClasse = HSIS.BDClasse
        End With
        With PL1
            .DBClasse = (HSIS.BDClasse)
            CR77LibLogin.SetaConexao(.DBConexao)
        End With
        P_CodRetorno = 0

        ' Raised before the masks are applied so the resulting Change events do not switch the
        ' toolbar; sMostraTela lowers it at the end.
        lfLoading = True

        ' Each of the five masks must load; a nonzero result shows its own message and jumps to
        ' L1, which unloads the form without an error report.
        If oModObj.CR_fGetMascEdicao(4, "global", CgcMask, CgcFormat) > 0 Then
            oErr.CR_Msg(31, 16, "Crítica")
            GoTo L1
        End If

        txeCGC.Mask = (CgcMask)

        If oModObj.CR_fGetMascEdicao(5, "global", CeiMask, CEIFormat) > 0 Then
            oErr.CR_Msg(31, 16, "Crítica")
            GoTo L1
        End If

        txeCEI.Mask = (CeiMask)

        If oModObj.CR_fGetMascEdicao(6, "global", CpfMask, CPFFormat) > 0 Then
            oErr.CR_Msg(32, 16, "Crítica")
            GoTo L1
        End If

        txeCPF.Mask = (CpfMask)

        If oModObj.CR_fGetMascEdicao(7, "global", InscrEstmask, InscrEstFormat) > 0 Then
            oErr.CR_Msg(33, 64, "Crítica")
            GoTo L1
        End If

        txeInscrEst.Mask = (InscrEstmask)


        If oModObj.CR_fGetMascEdicao(8, "global", InscrMunmask, InscrMunFormat) > 0 Then
            oErr.CR_Msg(34, 64, "Crítica")
            GoTo L1
        End If

        txeInscrMun.Mask = (InscrMunmask)

        Refresh()

        ' Include mode opens with a cleared screen; any other mode loads the record named by
        ' P_CodAlojamento.
        If P_ModoOperacao = crEnumModoOperacao.crIncluir Then
            lblOperacao.Caption = "Inclusão de novo Alojamento"
            sMostraTela(1)
        Else
            lblOperacao.Caption = "Manutenção dos dados do Alojamento selecionado"
            sMostraTela(0)

        End If

        Exit Sub

' Unexpected errors are reported and then fall through to L1, so the form closes.
L0:
        oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Exibição da Tela", 0)
L1:
        VB6Methods.Unload6(Me)
    End Sub

    Private Sub Form_QueryUnload(ByRef Cancel As Short, ByRef UnloadMode As Short) Handles MyBase.QueryUnload
        ' When toolbar button TBB6 is active, a reply of 6 clicks it programmatically, which runs
        ' CRTBAR1_Clicado for that button. The unload is then cancelled so the form stays open;
        ' any other reply lets it close.
        If CRTBAR1.CR_BotaoAtivo(crEnumTBBotoes.TBB6) Then
            If oErr.CR_Msg(1, 36, "Aviso") = 6 Then
                CRTBAR1.CR_ClicaBotao(crEnumTBBotoes.TBB6)
                Cancel = True
            End If
        End If
    End Sub

    Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
        On Error Resume Next

        Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass

        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault

    End Sub

    Private Sub opTpEmp_Click(ByRef Index As Short)
        ' Enables only the box for the chosen document and clears the others, so switching options
        ' discards a typed number; the third option also disables the trade name and its label.
        If opTpEmp(0).Value = True Then
            txeCGC.Enabled = True
            txeCEI.Text = ""
            txeCEI.Enabled = False
            txeCPF.Enabled = False
            txeCPF.Text = ""

            Label16.Enabled = True
            txNomeFantasia.Enabled = True
            ' Stored as TipoEmpresa on save; sMostraTela reverses this with TipoEmpresa - 1.
            Me.iTipoEmpresa = 1
        ElseIf opTpEmp(1).Value = True Then
            txeCGC.Enabled = False
            txeCGC.Text = ""
            txeCEI.Enabled = True
            txeCPF.Enabled = False
            txeCPF.Text = ""

            Label16.Enabled = True
            txNomeFantasia.Enabled = True
            Me.iTipoEmpresa = 2
        Else
            txeCPF.Enabled = True
            txeCGC.Enabled = False
            txeCGC.Text = ""
            txeCEI.Enabled = False
            txeCEI.Text = ""

            Label16.Enabled = False
            txNomeFantasia.Enabled = False
            Me.iTipoEmpresa = 3
        End If
        ' Option changes made while lfLoading is set, such as sMostraTela selecting an option, do
        ' not switch the toolbar.
        If Not lfLoading Then CRTBAR1.CR_SetBarra("00011")
    End Sub

    ''' <summary>
    ''' pOper 1 clears the screen for a new record; any other value loads P_CodAlojamento from the
    ''' database into the controls.
    ''' </summary>
    Private Sub sMostraTela(ByRef pOper As Short)

        On Error GoTo L1

        Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass

        Select Case pOper

            Case 1

                ' lfLoading wraps the clearing so the Change events it raises leave the toolbar
                ' alone.
                lfLoading = True
                txCodAloj.Enabled = True
                txCodAloj.Text = ""
                txRazaoSocial.Text = ""
                txNomeFantasia.Text = ""
                opTpEmp(0).Value = True
                txeCGC.Text = ""
                txeCEI.Text = ""
                txeCPF.Text = ""
                txeInscrEst.Text = ""
                txeInscrMun.Text = ""

                txEndRua.Text = ""
                txEndNumero.Text = ""
                txEndComplem.Text = ""
                txEndBairro.Text = ""
                txEndCidade.Text = ""
                txEndEstado.Text = ""
                txeEndCep.Text = ""

                txTelefone.Text = ""
                txRamal.Text = ""
                txFax.Text = ""
                txContato.Text = ""
                TxEmail.Text = ""

                TxCodTPAloj.Text = ""
                TxTpAloj.Text = ""

                TxVagas.Text = "0"
                TxVagasDisp.Text = "0"
                TxVagasOcup.Text = "0"

                lfLoading = False
                Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
                Exit Sub

            Case Else

                ' The code is the record key, so its box is disabled once a record is loaded.
                txCodAloj.Enabled = False
                lfLoading = True
                With oAloj
                    .CodEmpresa = HSIS.CodEmpresa
                    .CodAlojamento = P_CodAlojamento
                    .TotalSet = False
                    .MontaSet()

                    ' A failed read jumps to L0, leaving the controls as they were.
                    If .Retorno <> 0 Then GoTo L0

                    txCodAloj.Text = .CodAlojamento
                    txRazaoSocial.Text = .RazaoSocial
                    txNomeFantasia.Text = .NomeFantasia
                    ' Maps the stored TipoEmpresa 1..3 to option 0..2; a value outside that range
                    ' raises an error handled at L1.
                    opTpEmp(.TipoEmpresa - 1).Value = True
                    If opTpEmp(0).Value = True Then
                        txeCGC.Enabled = True
                        txeCGC.Text = .CGCCompleto
                        txeCEI.Text = ""
                    ElseIf opTpEmp(1).Value Then
                        txeCGC.Enabled = False
                        txeCEI.Enabled = True
                        txeCEI.Text = .CEINumero
                    Else
                        txeCPF.Text = .CpfNumeroDigito
                        txeCGC.Text = ""
                        txeCEI.Text = ""
                    End If
                    txeInscrEst.Text = (.InscrEstadual)
                    txeInscrMun.Text = (.InscrMunicipal)

                    txEndRua.Text = (.EndRua)
                    txEndNumero.Text = (.EndNumero)
                    txEndComplem.Text = (.EndComplem)
                    txEndBairro.Text = (.EndBairro)
                    txEndCidade.Text = (.EndCidade)
                    txEndEstado.Text = (.EndEstado)
                    txeEndCep.Text = (.EndCEP)

                    txTelefone.Text = (.Telefone)
                    txRamal.Text = (.Ramal)
                    txFax.Text = (.Fax)

                    txContato.Text = (.NomeContato)
                    TxEmail.Text = (.Email)

                    TxCodTPAloj.Text = (.TipoAlojamento)
                    ' Only the type code is stored, so its description is looked up again for
                    ' display.
                    TxTpAloj.Text = oModObj.CR_fGetDescrCarac("TIPOALOJ", TxCodTPAloj.Text)

                    TxVagas.Text = CStr(.NroVagas)
                    TxVagasOcup.Text = CStr(.VagasOcup)
                    TxVagasDisp.Text = CStr(.NroVagasDisp)
                End With
        End Select
L0:     lfLoading = False
        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
        Exit Sub
L1:
        ' If CR_ExibeErros returns 5, execution continues after the failing line; any other reply
        ' goes to L0, which clears lfLoading and restores the pointer.
        Select Case oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Exibição da Tela", 0)
            Case 5
                Resume Next
        End Select
        Resume L0

    End Sub

    Private Sub PL1_Change(ByVal Indice As Short, ByVal Status As Boolean) Handles PL1.Change
        ' Status True copies the chosen code, and for accommodation types also its description
        ' into TxTpAloj; False clears the same fields. Indice is the index set in cmdPList_Click.
        If Status Then
            Select Case Indice
                Case 0
                    txEndEstado.Text = PL1.Retorno1
                Case 1
                    TxCodTPAloj.Text = PL1.Retorno1
                    TxTpAloj.Text = PL1.Retorno2
                Case Else
            End Select
        Else
            Select Case Indice
                Case 0
                    txEndEstado.Text = ""
                Case 1
                    TxCodTPAloj.Text = ""
                    TxTpAloj.Text = ""
            End Select
        End If
        ' Ends the hourglass started in cmdPList_Click.
        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
    End Sub

    Private Sub PL1_TrapError(ByVal Tipo As Short, ByVal CodErro As Integer, ByVal Descricao As String, ByVal OndeOcorreu As String) Handles PL1.TrapError
        ' The pointer is also reset so a failed picklist does not leave the hourglass on.
        oErr.CR_TrataErros(CodErro, Descricao, 16, "Picklist")
        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
    End Sub

    ''' <summary>
    ''' Like every Change handler in this form, a user edit switches the toolbar to "00011"; save,
    ''' cancel and load set it back to "00022".
    ''' </summary>
    Private Sub txContato_Change() Handles txContato.Change
        If Not lfLoading Then CRTBAR1.CR_SetBarra("00011")
    End Sub

    Private Sub txeCei_Change() Handles txeCEI.Change
        If Not lfLoading Then CRTBAR1.CR_SetBarra("00011")
    End Sub


    Private Sub txeCGC_Change() Handles txeCGC.Change
        If Not lfLoading Then CRTBAR1.CR_SetBarra("00011")
    End Sub

    Private Sub txeCPF_Change() Handles txeCPF.Change
        If Not lfLoading Then CRTBAR1.CR_SetBarra("00011")
    End Sub

    Private Sub txeCPF_KeyDown(ByRef KeyCode As Short, ByRef Shift As Short) Handles txeCPF.KeyDown
        Dim lvCgcCpf As String = ""
        ' Enter requires exactly 11 characters and a valid check digit, and either failure shows
        ' message 275 and keeps focus. For example, ten characters fail the length test before
        ' CR_fCalcDgCPF is called.
        If KeyCode = System.Windows.Forms.Keys.Enter Then
            lvCgcCpf = CRLib80.CRBiblioteca.GetTextBoxValue(txeCPF)

            If VB6Methods.Len6(lvCgcCpf) = 11 Then
                If Not oLib.CR_fCalcDgCPF(lvCgcCpf) Then
                    oErr.CR_Msg(275, 64, "Crítica")
                    txeCPF.SetFocus()
                End If
            Else
                oErr.CR_Msg(275, 64, "Crítica")
                txeCPF.SetFocus()
            End If
        End If
    End Sub

    Private Sub txeEndCep_Change() Handles txeEndCep.Change
        If Not lfLoading Then CRTBAR1.CR_SetBarra("00011")
    End Sub

    Private Sub txeEndCep_KeyDown(ByRef KeyCode As Short, ByRef Shift As Short) Handles txeEndCep.KeyDown
        If KeyCode = System.Windows.Forms.Keys.Enter Then
            ' The current street text and the CEP value go to CR_f77BuscaLogradouro, which fills
            ' I_LogrCep. On success, street, district, city and state are overwritten while number
            ' and complement are left alone; on failure nothing changes.
            If CR_f77BuscaLogradouro(txEndRua.Text, CRLib80.CRBiblioteca.GetTextBoxValue(txeEndCep), I_LogrCep) Then
                txEndRua.Text = (I_LogrCep.NoLogr)
                txEndBairro.Text = (I_LogrCep.Bairro)
                txEndCidade.Text = (I_LogrCep.Cidade)
                txEndEstado.Text = (I_LogrCep.UnidFed)
            End If
        End If
    End Sub

    Private Sub txeInscrEst_Change() Handles txeInscrEst.Change
        If Not lfLoading Then CRTBAR1.CR_SetBarra("00011")
    End Sub

    Private Sub txeInscrMun_Change() Handles txeInscrMun.Change
        If Not lfLoading Then CRTBAR1.CR_SetBarra("00011")
    End Sub

    Private Sub TxEmail_Change() Handles TxEmail.Change
        If Not lfLoading Then CRTBAR1.CR_SetBarra("00011")
    End Sub

    Private Sub txEndBairro_Change() Handles txEndBairro.Change
        If Not lfLoading Then CRTBAR1.CR_SetBarra("00011")
    End Sub

    Private Sub txEndCidade_Change() Handles txEndCidade.Change
        If Not lfLoading Then CRTBAR1.CR_SetBarra("00011")
    End Sub

    Private Sub txEndComplem_Change() Handles txEndComplem.Change
        If Not lfLoading Then CRTBAR1.CR_SetBarra("00011")
    End Sub

    ''' <summary>
    ''' Also fires when the picklist or the CEP lookup writes the state, so those writes switch the
    ''' toolbar too.
    ''' </summary>
    Private Sub txEndEstado_Change() Handles txEndEstado.Change
        If Not lfLoading Then CRTBAR1.CR_SetBarra("00011")
    End Sub

    Private Sub txEndEstado_KeyDown(ByRef KeyCode As Short, ByRef Shift As Short) Handles txEndEstado.KeyDown
        ' Same rule as the save check: blank is accepted, otherwise the text is upper-cased and
        ' must resolve in the ESTADO lookup. Unlike the save, it does not switch tabs.
        If KeyCode = System.Windows.Forms.Keys.Enter Then
            If Trim(txEndEstado.Text) <> "" Then
                txEndEstado.Text = UCase(txEndEstado.Text)
                If oModObj.CR_fGetDescrCarac("ESTADO", txEndEstado.Text) = "" Then
                    oErr.CR_Msg(24, 64, "Crítica")
                    txEndEstado.SetFocus()
                End If
            End If
        End If
    End Sub

    Private Sub txEndNumero_Change() Handles txEndNumero.Change
        If Not lfLoading Then CRTBAR1.CR_SetBarra("00011")
    End Sub

    Private Sub txEndRua_Change() Handles txEndRua.Change
        If Not lfLoading Then CRTBAR1.CR_SetBarra("00011")
    End Sub

    Private Sub txFax_Change() Handles txFax.Change
        If Not lfLoading Then CRTBAR1.CR_SetBarra("00011")
    End Sub

    Private Sub txNomeFantasia_Change() Handles txNomeFantasia.Change
        If Not lfLoading Then CRTBAR1.CR_SetBarra("00011")
    End Sub

    Private Sub txRamal_Change() Handles txRamal.Change
        If Not lfLoading Then CRTBAR1.CR_SetBarra("00011")
    End Sub

    Private Sub txRazaoSocial_Change() Handles txRazaoSocial.Change
        If Not lfLoading Then CRTBAR1.CR_SetBarra("00011")
    End Sub

    Private Sub txTelefone_Change() Handles txTelefone.Change
        If Not lfLoading Then CRTBAR1.CR_SetBarra("00011")
    End Sub

    ''' <summary>
    ''' Edits here change only the total; available vacancies are recomputed from it when saving.
    ''' </summary>
    Private Sub TxVagas_Change() Handles TxVagas.Change
        If Not lfLoading Then CRTBAR1.CR_SetBarra("00011")
    End Sub


    Private Sub TxVagas_KeyPress(ByRef KeyAscii As Short) Handles TxVagas.KeyPress
        ' Only ASCII 48 to 57 (the digits) and 8 (backspace) pass, and setting KeyAscii to 0 drops
        ' the key, so typing "-" (45) has no effect.
        If (KeyAscii < 48 Or KeyAscii > 57) AndAlso KeyAscii <> 8 Then
            KeyAscii = 0
        End If
    End Sub

    Private Sub TxVagasDisp_KeyPress(ByRef KeyAscii As Short) Handles TxVagasDisp.KeyPress
        ' Same digit filter as TxVagas_KeyPress.
        If (KeyAscii < 48 Or KeyAscii > 57) AndAlso KeyAscii <> 8 Then
            KeyAscii = 0
        End If
    End Sub

    Private Sub TxVagasOcup_KeyPress(ByRef KeyAscii As Short) Handles TxVagasOcup.KeyPress
        ' The occupied counter gets the same digit-and-backspace filter.
        If (KeyAscii < 48 Or KeyAscii > 57) AndAlso KeyAscii <> 8 Then
            KeyAscii = 0
        End If
    End Sub
End Class
