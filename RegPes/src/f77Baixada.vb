' Maintains one person's "baixada" benefit record. The CRMATR1 selector reports the chosen person,
' sMostraTela loads personal and functional data through A_ADM.oCadPes and the benefit through
' A_ADM.oBaixada, and CRTBAR1_Clicado drives insert, edit, save, cancel and delete. State is
' shared through A_ADM (lCodPessoa, oBaixada, oCadMun), and Form_Load must create those objects
' before any load or save runs. fLoading is raised while code fills the fields, so the Change
' handlers do not put the toolbar into editing state. The value lookup goes through oCadMun, keyed
' by company, branch, benefit type and a municipality code found by fBuscaCodMun.
Imports VBLibrary

Friend Class f77Baixada
    Inherits VBLibrary.VB6Form


    '=========================================================================
    '= SISTEMA.: SCI - Sistema de Controle Integrado
    '= MODULO..: REGPES - Cadastro de Pessoal
    '= OBJETO..: f77Baixada - controle de baixadas da empresa
    '=========================================================================

    Dim fPessoaFisica As Boolean
    ''' <summary>
    ''' Set to 1 by INCLUI and to 0 by EDITA; SALVA passes it to Salva and uses it to pick the audit
    ''' text.
    ''' </summary>
    Dim iModoEdicao As Short
    ''' <summary>
    ''' Raised by CRMATR1_Resposta and sMostraTela around programmatic fills; the Change handlers
    ''' and TxIntervalo_LostFocus check it.
    ''' </summary>
    Dim fLoading As Boolean   'Flag para tela sendo carregada
    ''' <summary>
    ''' Filled in Form_Load from A_Priv.BxdBaixada, and checked by CR_f76ChecaUsrPriv before INCLUI,
    ''' EDITA, SALVA and EXCLUI.
    ''' </summary>
    Dim lsUsrPrivInd As String = ""

    '---
    ' Rotina que chama o Form de detalhes.
    '---

    Private Sub CmdDetalhes_Click() Handles CmdDetalhes.Click

        ' Val turns an empty box into 0 and reads only leading digits, so "12a" passes 12; the
        ' value is set before Show so the detail form opens with it.
        f77BaixadaDet.pDiasUteis = Val(TxDiasUteis.Text)
        f77BaixadaDet.Show(0, Nothing)

    End Sub

    ''' <summary>
    ''' Opens the picklist; the choice comes back asynchronously in PL1_Change, and only index 0
    ''' (benefit types) is configured.
    ''' </summary>
    Private Sub cmdPList_Click(ByRef Index As Short)

        MousePointer = vbHourglass

        'Carregando dados Basicos para PList
        PL1.DBClasse = HSIS.BDClasse
        PL1.DBConexao = HSIS.BDConexao
        PL1.Tipo = ENUM_TIPOPL.PICK_BUSCA
        ' PL1 hands this index back in PL1_Change, which uses it to decide which fields to fill.
        PL1.Indice = Index

        'Carregando PL
        Select Case Index
            Case 0
                PL1.Sql = "BXDBENEF"
                PL1.Titulo = "Tipos de Benefícios"
        End Select

        PL1.Ativa()

    End Sub

    ''' <summary>
    ''' Looks up the benefit value for the person's city, checking in order that a person is
    ''' selected, a benefit type is chosen and a city is present.
    ''' </summary>
    Private Sub CmdVerifica_Click() Handles CmdVerifica.Click

        If A_ADM.lCodPessoa = 0 Then
            oErr.CR_Msg(289, vbInformation, "Crítica")
            Exit Sub
        End If

        If Trim(TxCodBenef.Text) = "" Then
            oErr.CR_Msg(475, vbInformation, "Crítica")
            cmdPList(0).SetFocus()
            Exit Sub
        End If

        If Trim(TxCidade.Text) = "" Then
            MsgBox6("Colaborador sem Cidade informada", vbInformation, "AVISO")
            Exit Sub
        End If

        'Monta SET com dados em tela
        With A_ADM.oCadMun
            .CodEmpresa = HSIS.CodEmpresa
            .Filial = CRMATR1.CR_oNroFilial
            .TpBenef = TxCodBenef.Text
            ' fBuscaCodMun returns 0 when no municipality name matches, and the key lookup then
            ' runs with code 0.
            .CodMunicipio = fBuscaCodMun((TxCidade.Text))
            .TotalSet = True

            ' On a hit, MontaSet loads the record and Valor is shown with two decimals (12.5
            ' becomes "12.50"); on a miss the box is set to "0.00".
            If .BuscaChave Then
                .MontaSet()
                TxValor.Text = Format6(.Valor, "##0.00", 0, 0)
            Else
                MsgBox6("Valor não cadastrado para a cidade informada", vbInformation, "Aviso")
                TxValor.Text = Format6(0, "##0.00", 0, 0)
            End If
        End With

    End Sub

    Private Sub Command1_Click() Handles Command1.Click

        f77BaixadaColet.Show(0, Nothing)

    End Sub

    ''' <summary>
    ''' Errors raised inside the matricula selector are only forwarded to the shared error display.
    ''' </summary>
    Private Sub CRMATR1_Erro(ByVal CodErro As Integer, ByVal Descricao As String, ByVal Onde As String, ByVal Tipo As Short) Handles CRMATR1.Erro

        oErr.CR_ExibeErros(CodErro, Descricao, 16, Onde, Tipo)

    End Sub

    ''' <summary>
    ''' Status True means a person was picked; the code and the person-type flag (1 means pessoa
    ''' física) are stored for sMostraTela, which reads them.
    ''' </summary>
    Private Sub CRMATR1_Resposta(ByVal Status As Boolean) Handles CRMATR1.Resposta

        On Error GoTo CRMATR1_Resposta_Error

        If Status Then
            A_ADM.lCodPessoa = CRMATR1.CR_oCodPessoa

            fPessoaFisica = IIf(CRMATR1.CR_oTpPessoaCadastro = 1, True, False)
        Else
            A_ADM.lCodPessoa = 0

            ' The clear is wrapped in fLoading so that emptying the boxes does not fire the Change
            ' handlers that enable Cancel and Atualizar.
            fLoading = True

            Call sLimpaTela()

            fLoading = False

            ' Same toolbar state that Form_Load sets when no person is selected.
            CRTBar1.CR_SetBarra("1222200")

            Exit Sub
        End If

        fLoading = True

        Call sMostraTela()

        fLoading = False

CRMATR1_Resposta_Exit:

        Exit Sub


CRMATR1_Resposta_Error:

        ' A return of 5 from CR_TrataErros resumes at the statement after the failing one; any
        ' other value leaves the sub.
        Dim iRtn As Short = oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Sub: CRMATR1_Resposta")

        Select Case iRtn
            Case 5
                Resume Next
            Case Else
                Resume CRMATR1_Resposta_Exit
        End Select

    End Sub

    ''' <summary>
    ''' Dispatches on Button.Key; every path except SAI falls through to reset the mouse pointer.
    ''' </summary>
    Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBar1.Clicado

        On Error GoTo ErrorHandler

        Select Case Button.Key
            Case "SAI"
                Unload6(Me)
                Exit Sub
            Case "INCLUI"


                ' INCLUI only unlocks the frames and records mode 1; nothing is stored until
                ' SALVA.
                If Not CR_f76ChecaUsrPriv(lsUsrPrivInd, Priv_Inclui, 0) Then
                    Exit Sub
                End If

                CRTBar1.CR_SetBarra("2222100")

                ' Both FrmBaixada frames stay disabled until INCLUI or EDITA, and CANCELA disables
                ' them again.
                FrmBaixada(0).Enabled = True
                FrmBaixada(1).Enabled = True

                MskInicBenef.SetFocus()

                iModoEdicao = 1
            Case "EDITA"

                ' EDITA checks the same Priv_Inclui privilege as INCLUI and SALVA.
                If Not CR_f76ChecaUsrPriv(lsUsrPrivInd, Priv_Inclui, 0) Then
                    Exit Sub
                End If

                FrmBaixada(0).Enabled = True
                FrmBaixada(1).Enabled = True

                iModoEdicao = 0

                CRTBar1.CR_SetBarra("2222100")
            Case "SALVA"

                ' SALVA rejects in this order: privilege, no person, no right to the benefit, no
                ' benefit type, bad interval, bad start date, bad right date.
                If Not CR_f76ChecaUsrPriv(lsUsrPrivInd, Priv_Inclui, 0) Then
                    Exit Sub
                End If

                If A_ADM.lCodPessoa = 0 Then
                    oErr.CR_Msg(289, vbInformation, "Crítica")
                    Exit Sub
                End If
                ' sMostraTela sets "Não" when the functional data has DireitoBaixada equal to 0.
                If LblBaixadaSN.Caption = "Não" Then
                    MsgBox6("Colaborador não tem Direito a Baixada", vbCritical, "Crítica")
                    Exit Sub
                End If

                If Trim(TxCodBenef.Text) = "" Then
                    oErr.CR_Msg(475, vbInformation, "Crítica")
                    cmdPList(0).SetFocus()
                    Exit Sub
                End If


                ' An empty or non-numeric value is saved as 0 rather than rejected; TxDiasUteis is
                ' treated the same way below, while the interval and both dates are mandatory.
                If Trim(TxValor.Text) = "" Or Not IsNumeric6(TxValor.Text) Then
                    TxValor.Text = 0
                End If
                If Trim(TxIntervalo.Text) = "" Or Not IsNumeric6(TxIntervalo.Text) Then
                    oErr.CR_Msg(688, vbInformation, "Crítica")
                    TxIntervalo.SetFocus()
                    Exit Sub
                End If
                If Trim(MskInicBenef.Text) = "" Or Not IsDate6(MskInicBenef.FormattedText) Then
                    oErr.CR_Msg(22, vbInformation, "Crítica")
                    MskInicBenef.SetFocus()
                    Exit Sub
                End If
                If Trim(MskDireito.Text) = "" Or Not IsDate6(MskDireito.FormattedText) Then
                    oErr.CR_Msg(22, vbInformation, "Crítica")
                    MskDireito.SetFocus()
                    Exit Sub
                End If
                If Trim(TxDiasUteis.Text) = "" Or Not IsNumeric6(TxDiasUteis.Text) Then
                    TxDiasUteis.Text = 0
                End If

                With A_ADM.oBaixada

                    .CodPessoa = A_ADM.lCodPessoa
                    .DtInicBenef = MskInicBenef.FormattedText
                    .DtInicDireito = MskDireito.FormattedText
                    ' CShort raises an error for an interval beyond the Short range; that error
                    ' lands in ErrorHandler, which shows it and clears the screen.
                    .Intervalo = CShort(TxIntervalo.Text)
                    .Valor = CDbl(TxValor.Text)
                    .TpBenef = TxCodBenef.Text
                    ' The observation is split into four 250-character pieces: 600 characters fill
                    ' Observacao1 with 1–250, Observacao2 with 251–500, Observacao3 with 501–600
                    ' and leave Observacao4 empty; text past 1000 characters is not stored.
                    .Observacao1 = Microsoft.VisualBasic.Left(TxObs.Text, 250)
                    .Observacao2 = Mid(TxObs.Text, 251, 250)
                    .Observacao3 = Mid(TxObs.Text, 501, 250)
                    .Observacao4 = Mid(TxObs.Text, 751, 250)
                    .DiasUteis = Val(TxDiasUteis.Text)
                    .TpAtualiza = True

                    ' Mode 1 inserts and mode 0 updates; Retorno 0 is taken as success, and any
                    ' other value skips the audit, the refresh and the detail form.
                    .Salva(iModoEdicao)

                    If .Retorno = 0 Then
                        If iModoEdicao = 1 Then
                            oAudit.CR_Registra("Cad. Baixada/Inclui/Matricula: " & CRMATR1.CR_oMatricula & " " & CRMATR1.CR_oNomePessoa)
                        Else
                            oAudit.CR_Registra("Cad. Baixada/Edita/Matricula: " & CRMATR1.CR_oMatricula & " " & CRMATR1.CR_oNomePessoa)
                        End If

                        ' The saved record is shown again (its clear runs under fLoading), so the toolbar
                        ' has SALVA off and the Programação Individual gets the saved working days.
                        Call sMostraTela()

                        ' Refreshes through the same Atualizar click that Form_Activate uses.
                        CRTBar1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.TBBotaoAtualizar)

                        ' Only a successful save opens the Programação Individual.
                        CmdDetalhes_Click()
                    End If

                End With
            Case "CANCELA"

                ' Cancelling reloads the stored record, which discards unsaved edits, and then
                ' locks the frames.
                Call sMostraTela()

                FrmBaixada(0).Enabled = False
                FrmBaixada(1).Enabled = False

            Case "EXCLUI"

                If Not CR_f76ChecaUsrPriv(lsUsrPrivInd, Priv_Exclui, 0) Then
                    Exit Sub
                End If

                ' fExcluiBaixada returns True only after a confirmed and successful delete; only
                ' then are the selector reset and the screen cleared.
                If fExcluiBaixada(A_ADM.lCodPessoa) Then
                    CRMATR1.CR_Reset()

                    Call sLimpaTela()
                End If

        End Select

        MousePointer = vbDefault

        Exit Sub

ErrorHandler:

        ' Any runtime error in a toolbar action is shown and the screen is cleared, so partly
        ' typed data is lost.
        oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "CRTBAR1_Clicado", 0)

        Call sLimpaTela()

    End Sub

    Private Sub Form_Activate() Handles MyBase.Activate

        ' Every activation, including a return from the detail or collective forms, triggers the
        ' Atualizar button.
        CRTBar1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.TBBotaoAtualizar)

    End Sub

    ''' <summary>
    ''' Order matters: the privilege key and toolbar are set first, the selector must start
    ''' (otherwise the form unloads before any business object exists), and then oBaixada and
    ''' oCadMun get their connection and database class.
    ''' </summary>
    Private Sub Form_Load() Handles MyBase.Load

        Call setaHelpContextID(Me)

        Top = 50
        Left = 1000

        Icon = FMDI.Icon

        lsUsrPrivInd = A_Priv.BxdBaixada

        CRTBar1.CR_MostraTitulo(HSIS.MostraTituloTBar)
        CRTBar1.CR_SetBarra("1222200")

        'Iniciando Selecao de Matriculas
        With MATRIC
            .Cadastro = CR_Selecao_Nenhuma
            .Pessoa = CR_Ambas
            .Situacao = CR_Situacao_Nenhuma
            .Candidato = CShort(If(HSIS.IndCandidato, 1, 0))
            .PermiteSelecao = True
        End With

        If Not CR_fStartMATRIC(CRMATR1) Then
            Unload6(Me)
            Exit Sub
        End If

        'Iniciando os objetos globais

        A_ADM.oBaixada = New o77Baixada

        With A_ADM.oBaixada
            Call SetaConexao(.BDConexao)
            .BDClasse = HSIS.BDClasse
        End With

        A_ADM.oCadMun = New o77BaixadaMun

        With A_ADM.oCadMun
            Call SetaConexao(.BDConexao)
            .BDClasse = HSIS.BDClasse
        End With

        ' The executed counter starts at "0" and the right label starts empty until a person is
        ' loaded.
        LblBaixadaExec.Caption = "0"
        LblBaixadaSN.Caption = ""

    End Sub

    Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload

        MousePointer = vbHourglass

        On Error Resume Next

        DoEvents6()

        ' Only oBaixada is released here; errors during unload are ignored because of On Error
        ' Resume Next.
        A_ADM.oBaixada = Nothing

        MousePointer = vbDefault

    End Sub

    ''' <summary>
    ''' A user edit enables Cancel and Atualizar and disables Alterar, while changes made during
    ''' fLoading are ignored; the other field Change handlers below repeat this rule.
    ''' </summary>
    Private Sub MskDireito_Change() Handles MskDireito.Change

        If Not fLoading Then
            CRTBar1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.TBBotaoCancelar, CRToolBar80.crEnumTBBotaoStatus.TBBotaoStatusDisponivel)
            CRTBar1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.TBBotaoAtualizar, CRToolBar80.crEnumTBBotaoStatus.TBBotaoStatusDisponivel)
            CRTBar1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.TBBotaoAlterar, CRToolBar80.crEnumTBBotaoStatus.TBBotaoStatusIndisponivel)
        End If

    End Sub

    Private Sub MskInicBenef_Change() Handles MskInicBenef.Change

        If Not fLoading Then
            CRTBar1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.TBBotaoCancelar, CRToolBar80.crEnumTBBotaoStatus.TBBotaoStatusDisponivel)
            CRTBar1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.TBBotaoAtualizar, CRToolBar80.crEnumTBBotaoStatus.TBBotaoStatusDisponivel)
            CRTBar1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.TBBotaoAlterar, CRToolBar80.crEnumTBBotaoStatus.TBBotaoStatusIndisponivel)
        End If

    End Sub

    ''' <summary>
    ''' Status False (nothing picked) clears only the description and leaves the benefit code as it
    ''' was; Status True copies the code from Retorno1 and the description from Retorno2.
    ''' </summary>
    Private Sub PL1_Change(ByVal Indice As Short, ByVal Status As Boolean) Handles PL1.Change

        If Not Status Then

            Select Case Indice

                Case 0
                    TxBenef.Text = ""

            End Select

            ' Resets the hourglass that cmdPList_Click set before opening the picklist.
            MousePointer = vbDefault

            Exit Sub
        End If

        Select Case Indice

            Case 0
                TxCodBenef.Text = PL1.Retorno1
                TxBenef.Text = PL1.Retorno2

        End Select

        MousePointer = vbDefault

    End Sub

    Private Sub PL1_TrapError(ByVal Tipo As Short, ByVal CodErro As Integer, ByVal Descricao As String, ByVal OndeOcorreu As String) Handles PL1.TrapError

        ' Picklist errors go through the same handler as the form's errors, and the pointer is
        ' restored afterwards.
        oErr.CR_TrataErros(CodErro, Descricao, 16, "Picklist")

        MousePointer = vbDefault

    End Sub

    ''' <summary>
    ''' Loads personal data, then functional data, then the benefit record; a non-zero CR_oRetorno
    ''' at either of the first two steps stops the load and leaves the fields as they were. With no
    ''' person selected it goes straight to the shared exit.
    ''' </summary>
    Public Sub sMostraTela()

        'Mostrando dados pessoais
        On Error GoTo ErrorHandler

        If A_ADM.lCodPessoa = 0 Then GoTo ErrorHandlerResume

        MousePointer = vbHourglass

        fLoading = True

        ' The detail button stays disabled unless a stored benefit record is found below.
        CmdDetalhes.Enabled = False

        With A_ADM.oCadPes

            .CR_iPessoaFisica = fPessoaFisica

            .CR_EEMCodPessoa = A_ADM.lCodPessoa

            .CR_EEMCustomID = HSIS.CustomID
            .CR_EEMCodEmpresa = HSIS.CodEmpresa

            .CR_BuscaDadosPessoais()

            If .CR_oRetorno = 0 Then

                .CR_BuscaDadosFuncionais()

                If .CR_oRetorno = 0 Then

                    ' The clear runs while fLoading is set, so only the values filled below are
                    ' shown.
                    Call sLimpaTela()

                    TxRua.Text = .CR_PESEndRua
                    TxNro.Text = .CR_PESEndNumero
                    TxCompl.Text = .CR_PESEndComplem
                    TxBairro.Text = .CR_PESEndBairro
                    TxCidade.Text = .CR_PESEndCidade
                    ' The CEP is left-padded to 8 digits before the mask is applied: "1234567"
                    ' becomes "01234567" and then "01234-567".
                    TxCEP.Text = Format6(Microsoft.VisualBasic.Right("00000" & .CR_PESEndCEP, 8), "@@@@@-@@@", 0, 0)
                    TxEstado.Text = .CR_PESEndEstado
                    TxestCivil.Text = .CR_PFIDenomEstCiv
                    TxIdentidade.Text = .CR_PFIDINumero
                    TxCPF.Text = Format6(.CR_PFICPFNumeroDigito, "@@@.@@@.@@@-@@", 0, 0)
                    TxCargo.Text = oModObj.CR_f76GetNomeCargo(CR77Lib.P_EmpCargo, .CR_PFFCodCargo)
                    MskNasc.Text = .CR_PFIDataNascimento
                    MskAdm.Text = .CR_PFUDtInicioContrato

                    ' Val treats an empty or non-numeric value as 0, so that case also shows
                    ' "Não".
                    If Val(.CR_PFUDireitoBaixada) = 0 Then
                        LblBaixadaSN.Caption = "Não"
                    Else
                        LblBaixadaSN.Caption = "Sim"
                    End If

                    With A_ADM.oBaixada

                        .CodPessoa = A_ADM.lCodPessoa

                        ' When a record exists, the toolbar gets the "211210000" state and details
                        ' are enabled; otherwise it gets "122220000" and the benefit fields stay
                        ' empty from the clear.
                        If .BuscaChave() Then

                            .MontaSet()

                            CmdDetalhes.Enabled = True

                            CRTBar1.CR_SetBarra("211210000")

                        Else

                            CmdDetalhes.Enabled = False

                            CRTBar1.CR_SetBarra("122220000")

                            GoTo ErrorHandlerResume
                        End If

                        TxCodBenef.Text = .TpBenef
                        TxBenef.Text = oModObj.CR_fGetDescrCarac("BXDBENEF", (.TpBenef))
                        TxValor.Text = CR77Lib.oLib.CR_fFormataValor(Format6(.Valor, "##0.00", 0, 0))
                        TxIntervalo.Text = CShort(.Intervalo)
                        ' Rejoins the four pieces that SALVA split, so the text box round-trips up
                        ' to 1000 characters.
                        TxObs.Text = .Observacao1 & .Observacao2 & .Observacao3 & .Observacao4
                        LblBaixadaExec.Caption = CShort(.Baixadas)
                        MskInicBenef.Text = .DtInicBenef
                        MskDireito.Text = .DtInicDireito
                        TxDiasUteis.Text = CShort(.DiasUteis)

                    End With

                End If

            End If

        End With

' Shared exit: both the early jumps and the normal end reset fLoading and the pointer here.
ErrorHandlerResume:

        fLoading = False

        MousePointer = vbDefault

        Exit Sub

ErrorHandler:

        oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "sMostraTela", 0)

        ' After an error, the screen is cleared so partly filled data is not left on display.
        Call sLimpaTela()

    End Sub

    ''' <summary>
    ''' Clears every VB6TextBox found in Controls6, then the masked boxes and labels one by one; it
    ''' does not touch fLoading, so callers set it around the call.
    ''' </summary>
    Public Sub sLimpaTela()
        Dim cControl As Object
        'Limpando campos
        For Each cControl In Controls6
            If TypeOf cControl Is VBLibrary.VB6TextBox Then
                cControl.Text = ""
            End If
        Next

        MskInicBenef.Text = ""
        MskNasc.Text = ""
        MskAdm.Text = ""

        MskDireito.Text = ""

        LblBaixadaExec.Caption = CShort(0)
        LblBaixadaSN.Caption = ""
    End Sub

    ''' <summary>
    ''' Returns False when the vinculação check blocks deletion, when the user declines, or when
    ''' Exclui reports a non-zero Retorno. CodPes is used only in the check query, while the delete
    ''' itself uses A_ADM.lCodPessoa.
    ''' </summary>
    Private Function fExcluiBaixada(ByRef CodPes As Integer) As Boolean

        Dim SQL As String

        SQL = "SELECT CodPessoa FROM BXD_BAIXADA WHERE"
        fExcluiBaixada = False
        SQL = SQL & " CodPessoa=" & CodPes

        If oModObj.CR_fNaoPodeExcluir(SQL, "Vinculação") Then Exit Function

        ' Message 12 is a Yes/No question with No as the default button, so pressing Enter does
        ' not delete.
        If oErr.CR_Msg(12, vbYesNo + vbQuestion + vbDefaultButton2, "Exclusão") = vbYes Then

            ' Errors from Exclui do not stop the function; the result rests only on Retorno.
            On Error Resume Next

            MousePointer = vbHourglass

            With A_ADM.oBaixada
                .CodPessoa = A_ADM.lCodPessoa
                .Exclui()

                If .Retorno = 0 Then
                    fExcluiBaixada = True
                    oAudit.CR_Registra("Cad. Baixada/Exclui/Matricula: " & CRMATR1.CR_oMatricula & " " & CRMATR1.CR_oNomePessoa)
                End If

            End With

            MousePointer = vbDefault
        End If

ErrorHandlerResume:

        MousePointer = vbDefault

        Exit Function

ErrorHandler:
        fExcluiBaixada = False
        Resume ErrorHandlerResume

    End Function

    ''' <summary>
    ''' Same toolbar rule as MskDireito_Change.
    ''' </summary>
    Private Sub TxCodBenef_Change() Handles TxCodBenef.Change

        If Not fLoading Then
            CRTBar1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.TBBotaoCancelar, CRToolBar80.crEnumTBBotaoStatus.TBBotaoStatusDisponivel)
            CRTBar1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.TBBotaoAtualizar, CRToolBar80.crEnumTBBotaoStatus.TBBotaoStatusDisponivel)
            CRTBar1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.TBBotaoAlterar, CRToolBar80.crEnumTBBotaoStatus.TBBotaoStatusIndisponivel)
        End If

    End Sub

    Private Sub TxDiasUteis_Change() Handles TxDiasUteis.Change

        If Not fLoading Then
            CRTBar1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.TBBotaoCancelar, CRToolBar80.crEnumTBBotaoStatus.TBBotaoStatusDisponivel)
            CRTBar1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.TBBotaoAtualizar, CRToolBar80.crEnumTBBotaoStatus.TBBotaoStatusDisponivel)
            CRTBar1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.TBBotaoAlterar, CRToolBar80.crEnumTBBotaoStatus.TBBotaoStatusIndisponivel)
        End If

    End Sub

    Private Sub TxIntervalo_Change() Handles TxIntervalo.Change

        If Not fLoading Then
            CRTBar1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.TBBotaoCancelar, CRToolBar80.crEnumTBBotaoStatus.TBBotaoStatusDisponivel)
            CRTBar1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.TBBotaoAtualizar, CRToolBar80.crEnumTBBotaoStatus.TBBotaoStatusDisponivel)
            CRTBar1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.TBBotaoAlterar, CRToolBar80.crEnumTBBotaoStatus.TBBotaoStatusIndisponivel)
        End If

    End Sub

    ''' <summary>
    ''' Only digits (ASCII 48–57) and backspace (8) get through; any other key becomes 0 and is
    ''' discarded.
    ''' </summary>
    Private Sub TxIntervalo_KeyPress(ByRef KeyAscii As Short) Handles TxIntervalo.KeyPress

        If (KeyAscii < 48 Or KeyAscii > 57) And (Not KeyAscii = 8) Then
            KeyAscii = 0
        End If

    End Sub

    ''' <summary>
    ''' When both the interval and the start date are filled, the right date becomes the start date
    ''' plus the interval in days (interval 30 gives the date 30 days later); if either is empty,
    ''' the right date is left untouched.
    ''' </summary>
    Private Sub TxIntervalo_LostFocus() Handles TxIntervalo.LostFocus

        If Not fLoading Then
            If TxIntervalo.Text = "" Or MskInicBenef.Text = "" Then
            Else
                MskDireito.Text = DateAdd6("d", Val(TxIntervalo.Text), MskInicBenef.FormattedText)
            End If
        End If

    End Sub

    Private Sub TxObs_Change() Handles TxObs.Change

        If Not fLoading Then
            CRTBar1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.TBBotaoCancelar, CRToolBar80.crEnumTBBotaoStatus.TBBotaoStatusDisponivel)
            CRTBar1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.TBBotaoAtualizar, CRToolBar80.crEnumTBBotaoStatus.TBBotaoStatusDisponivel)
            CRTBar1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.TBBotaoAlterar, CRToolBar80.crEnumTBBotaoStatus.TBBotaoStatusIndisponivel)
        End If

    End Sub

    ''' <summary>
    ''' Same toolbar rule as MskDireito_Change.
    ''' </summary>
    Private Sub TxValor_Change() Handles TxValor.Change

        If Not fLoading Then
            CRTBar1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.TBBotaoCancelar, CRToolBar80.crEnumTBBotaoStatus.TBBotaoStatusDisponivel)
            CRTBar1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.TBBotaoAtualizar, CRToolBar80.crEnumTBBotaoStatus.TBBotaoStatusDisponivel)
            CRTBar1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.TBBotaoAlterar, CRToolBar80.crEnumTBBotaoStatus.TBBotaoStatusIndisponivel)
        End If

    End Sub

    ''' <summary>
    ''' Returns the Codigo of the first CAD_MUNICIPIO row whose Denominacao starts with the trimmed
    ''' TxCidade text, or 0 when no row matches; the text goes in as a bound parameter with "%"
    ''' appended.
    ''' </summary>
    Function fBuscaCodMun(ByRef sCod As String) As Integer

        Dim SQL As String
        Dim rs As ADODB.Recordset
        Dim cmd As New ADODB.Command

        SQL = "Select * from "
        fBuscaCodMun = 0

        cmd.ActiveConnection = HSIS.BDConexao

        ' For BDClasse 0 the LIKE compares the text as typed; otherwise both sides are
        ' upper-cased, so "Sao" becomes "SAO%" and matches regardless of case.
        If HSIS.BDClasse = 0 Then
            SQL = SQL & "CAD_MUNICIPIO WHERE Denominacao like ?"
            cmd.Parameters.Append(cmd.CreateParameter("Denominacao", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, Trim(TxCidade.Text) & "%"))
        Else
            SQL = SQL & "CAD_MUNICIPIO WHERE UPPER(Denominacao) like ?"
            cmd.Parameters.Append(cmd.CreateParameter("Denominacao", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, UCase(Trim(TxCidade.Text)) & "%"))
        End If

        cmd.CommandText = SQL
        rs = cmd.Execute()

        If Not rs.EOF Then
            fBuscaCodMun = Val(rs.Fields("Codigo").Value)
        Else
            fBuscaCodMun = 0
        End If

    End Function
End Class
