' Maintains one person's detail record for the "baixada" benefit: trip, return, compensation and
' day-off dates, working days, value, status and notes. When CRMATR1 answers with a person,
' sMostraTela fills the screen from oCadPes, the base record oBaixada and the detail oBaixadaDet.
' The CRTBAR1 toolbar then drives include, edit, save, cancel and delete. A save writes
' oBaixadaDet, then writes the oBaixadaHist row through sGravaHist, and for status 1 adds one to
' oBaixada.Baixadas and moves its right date forward. fLoading must be True while code fills
' controls, so the Change handlers only react to user edits.
Imports VBLibrary

Friend Class f77BaixadaDet
    Inherits VBLibrary.VB6Form
    Private rs As ADODB.Recordset
    ''' <summary>
    ''' Set in CRMATR1_Resposta (True when CR_oTpPessoaCadastro is 1) and passed to oCadPes before
    ''' the personal data is fetched.
    ''' </summary>
    Private fPessoaFisica As Boolean
    ''' <summary>
    ''' Save mode passed to Salva: 1 inserts and 0 updates. It is shared by the detail save and
    ''' sGravaHist, and each of them recomputes it from its own BuscaChave just before saving.
    ''' </summary>
    Private iModoEdicao As Short
    ''' <summary>
    ''' While True, the Change and Click handlers leave the toolbar alone. Callers set it around
    ''' sLimpaTela and sMostraTela when the filling is not a user edit.
    ''' </summary>
    Private fLoading As Boolean
    ''' <summary>
    ''' Schedule code for the current person, fetched again on each date LostFocus and passed on to
    ''' fCalcDias.
    ''' </summary>
    Private sCodHor As String = ""
    Private x As Object
    ''' <summary>
    ''' Query text built and run by fCalcDias.
    ''' </summary>
    Private Sql As String = ""
    ''' <summary>
    ''' Privilege key loaded in Form_Load. Include and save check it at level 2, and delete checks
    ''' it at level 3.
    ''' </summary>
    Dim lsUsrPrivInd As String = ""
    ''' <summary>
    ''' Ceiling on working days, set only through pDiasUteis. It stays 0 if never set, so any
    ''' positive count then raises the warning in MskDtRetorno_LostFocus.
    ''' </summary>
    Dim iDiasUteis As Short

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        InitializeComponents()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub InitializeComponents()
        Me.ObjectIsInitializing = True
        InitializeComponent()
        FrmDados = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6Frame)(New VBLibrary.VB6Frame() {FrmDados_000, FrmDados_002, FrmDados_001})
        OpStatus = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {OpStatus_001, OpStatus_000})
        cmdPList = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)(New VBLibrary.VB6CommandButton() {cmdPList_000})
        Me.ObjectIsInitializing = False
    End Sub

    ''' <summary>
    ''' Opens the pick list asynchronously. The choice comes back in PL1_Change with the same
    ''' Indice, and that handler or PL1_TrapError resets the hourglass set here.
    ''' </summary>
    Private Sub cmdPList_Click(ByRef Index As Short)
        MousePointer = VBRUN.MousePointerConstants.vbHourglass
        PL1.DBClasse = HSIS.BDClasse
        PL1.DBConexao = HSIS.BDConexao
        PL1.Tipo = CRPLST80.crEnumTipoPickList.crPLTLista
        PL1.Indice = Index
        Select Case Index
            Case 0
                ' Index 0 is the only list: benefit types read from the BXDBENEF characteristic
                ' table.
                PL1.Sql = "BXDBENEF"
                PL1.Titulo = "Tipos de Benefícios"
        End Select
        PL1.Ativa()
    End Sub

    Private Sub Command1_Click()
        f77BaixadaHist.Show()
    End Sub

    Private Sub CRMATR1_Erro(ByVal CodErro As Integer, ByVal Descricao As String, ByVal Onde As String, ByVal Tipo As Short) Handles CRMATR1.Erro
        Dim iResp As Short
        ' Control errors are shown through the common error object with style 16; the answer is
        ' not used.
        iResp = oErr.CR_ExibeErros(CodErro, Descricao, 16, Onde, Tipo)
    End Sub


    ''' <summary>
    ''' When a person is found, the code and type are stored and the screen is reloaded. Otherwise
    ''' lCodPessoa becomes 0 and the screen is cleared. Both paths run under fLoading so the toolbar
    ''' does not treat them as edits.
    ''' </summary>
    Private Sub CRMATR1_Resposta(ByVal Status As Boolean) Handles CRMATR1.Resposta
        On Error GoTo TrataErro
        If Status = True Then
            lCodPessoa = CRMATR1.CR_oCodPessoa
            If CRMATR1.CR_oTpPessoaCadastro = 1 Then
                fPessoaFisica = True
            Else
                fPessoaFisica = False
            End If
        Else
            lCodPessoa = 0
            fLoading = True
            Call sLimpaTela()
            fLoading = False
            Exit Sub
        End If
        fLoading = True
        Call sMostraTela()
        fLoading = False
Sair_CRMATR1_Resposta:

        Exit Sub

TrataErro:
        ' An error-handler result of 5 resumes at the next statement; any other result leaves the
        ' Sub.
        Select Case oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Sub: CRMATR1_Resposta")
            Case 5
                Resume Next
        End Select
        Resume Sair_CRMATR1_Resposta
    End Sub

    ''' <summary>
    ''' Dispatches on the button key. Only SALVA and EXCLUI write to the database, and any runtime
    ''' error shows a message and clears the screen.
    ''' </summary>
    Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado
        Dim iResp As Short
        On Error GoTo Trata_Erro
        Select Case Button.Key
            Case "SAI"
                Call Unload6(Me)
                Exit Sub
            Case "INCLUI"
                ' Including needs level 2 of the form privilege.
                If CR_f76ChecaUsrPriv(lsUsrPrivInd, 2, 0) = False Then
                    Exit Sub
                End If
                iModoEdicao = 1


                ' Only the trip-related fields are blanked; benefit, interval and right dates
                ' loaded by sMostraTela stay in place for the new record.
                MskDtCadastro.Text = ""
                MskDtViagem.Text = ""
                MskDtRetorno.Text = ""
                MskDtCompensacao.Text = ""
                MskDtFolga.Text = ""
                TxValor2.Text = ""
                TxDiasUteis.Text = ""
                TxObs.Text = ""

                Call CRTBAR1.CR_SetBarra("2222100")

                FrmDados(0).Enabled = True
                FrmDados(1).Enabled = True
                FrmDados(2).Enabled = True

                ' A new record can only start with status 0; option 1 stays disabled until a saved
                ' record is loaded.
                OpStatus(0).Enabled = True
                OpStatus(0).Value = True
                OpStatus(1).Enabled = False

                MskDtCadastro.SetFocus()
            Case "EDITA"
                FrmDados(0).Enabled = True
                FrmDados(1).Enabled = True
                FrmDados(2).Enabled = True

                ' Only sets the mode and unlocks the frames. SALVA decides insert or update again
                ' from the database.
                iModoEdicao = 0

                Call CRTBAR1.CR_SetBarra("2222100")

            Case "SALVA"

                ' Checks run in this order and stop at the first failure, putting focus on the
                ' faulty field: benefit code, interval, the two right dates, then registration,
                ' trip and return dates.
                If CR_f76ChecaUsrPriv(lsUsrPrivInd, 2, 0) = False Then
                    Exit Sub
                End If

                If Trim(TxCodBenef.Text) = "" Then
                    Call oErr.CR_Msg(475, 64, "Crítica")
                    cmdPList(0).SetFocus()
                    Exit Sub
                End If
                ' A blank or non-numeric value is stored as 0 instead of blocking the save.
                If Trim(TxValor2.Text) = "" Or Not IsNumeric6(TxValor2.Text) Then
                    TxValor2.Text = 0
                End If
                If Trim(TxIntervalo.Text) = "" Or Not IsNumeric6(TxIntervalo.Text) Then
                    Call oErr.CR_Msg(688, 64, "Crítica")
                    TxIntervalo.SetFocus()
                    Exit Sub
                End If
                If Trim(MskInicBenef.Text) = "" Or Not IsDate6(MskInicBenef.FormattedText) Then
                    Call oErr.CR_Msg(22, 64, "Crítica")
                    MskInicBenef.SetFocus()
                    Exit Sub
                End If
                If Trim(MskDireito.Text) = "" Or Not IsDate6(MskDireito.FormattedText) Then
                    Call oErr.CR_Msg(22, 64, "Crítica")
                    MskDireito.SetFocus()
                    Exit Sub
                End If
                If Trim(MskDtCadastro.Text) = "" Or Not IsDate6(MskDtCadastro.FormattedText) Then
                    Call oErr.CR_Msg(22, 64, "Crítica")
                    MskDtCadastro.SetFocus()
                    Exit Sub
                End If
                If Trim(MskDtViagem.Text) = "" Or Not IsDate6(MskDtViagem.FormattedText) Then
                    Call oErr.CR_Msg(22, 64, "Crítica")
                    MskDtViagem.SetFocus()
                    Exit Sub
                End If
                If Trim(MskDtRetorno.Text) = "" Or Not IsDate6(MskDtRetorno.FormattedText) Then
                    Call oErr.CR_Msg(22, 64, "Crítica")
                    MskDtRetorno.SetFocus()
                    Exit Sub
                End If

                With oBaixadaDet
                    .CodPessoa = lCodPessoa

                    ' Insert or update depends on whether a detail row already exists for the
                    ' person, not on the INCLUI or EDITA button.
                    If .BuscaChave() = False Then
                        iModoEdicao = 1
                    Else
                        iModoEdicao = 0
                    End If

                    ' The notes are split into four 250-character fields, and text past 1000
                    ' characters is dropped. For example, 600 characters give chunks 1–250,
                    ' 251–500 and 501–600, and Observacao4 is empty because Mid past the end
                    ' returns "". sMostraTela joins the four back together.
                    .Observacao1 = Microsoft.VisualBasic.Left(TxObs.Text, 250)
                    .Observacao2 = Microsoft.VisualBasic.Mid(TxObs.Text, 251, 250)
                    .Observacao3 = Microsoft.VisualBasic.Mid(TxObs.Text, 501, 250)
                    .Observacao4 = Microsoft.VisualBasic.Mid(TxObs.Text, 751, 250)

                    .InicDireito = MskDireito.FormattedText
                    ' The next right date is the start of the right plus the interval in days. For
                    ' example, an interval of 30 becomes "030", which converts to 30, so the date
                    ' lands 30 days after InicDireito.
                    .DtDireitoProx = CStr(DateAdd6("d", CType("0" & TxIntervalo.Text, Integer), .InicDireito))

                    .DtCadastro = MskDtCadastro.FormattedText
                    .DtViagem = MskDtViagem.FormattedText
                    .DtRetorno = MskDtRetorno.FormattedText

                    ' Compensation and day-off dates are optional; anything that is not a date is
                    ' stored as an empty string.
                    If IsDate6(MskDtCompensacao.FormattedText) = False Then
                        .DtCompensacao = ""
                    Else
                        .DtCompensacao = MskDtCompensacao.FormattedText
                    End If

                    If IsDate6(MskDtFolga.FormattedText) = False Then
                        .DtFolga = ""
                    Else
                        .DtFolga = MskDtFolga.FormattedText
                    End If

                    ' Val turns a blank or non-numeric count into 0.
                    .DiasUteis = CType(Val(TxDiasUteis.Text), Short)

                    ' CType raises on a blank competence, which sends control to Trata_Erro and
                    ' clears the screen.
                    .Compet = CType(MskCompet.Text, Integer)
                    .Valor = CDbl(TxValor2.Text)
                    If OpStatus(0).Value = True Then
                        .Status = 0
                    Else
                        .Status = 1
                    End If

                    .Salva(iModoEdicao)
                    ' Every follow-up runs only when the detail save returns 0: audit entry,
                    ' history row, then the base update for status 1.
                    If .Retorno = 0 Then
                        If iModoEdicao = 1 Then
                            oAudit.CR_Registra("Cad. Baixada/Inclui/Matricula: " & CRMATR1.CR_oMatricula & " " & CRMATR1.CR_oNomePessoa)
                        Else
                            oAudit.CR_Registra("Cad. Baixada/Edita/Matricula: " & CRMATR1.CR_oMatricula & " " & CRMATR1.CR_oNomePessoa)
                        End If

                        ' The history is written before oBaixada changes, so sGravaHist still sees
                        ' the old count and right date; that is why it adds 1 itself for status 1.
                        Call sGravaHist()
                        ' Status 1 adds one to the base record's count and moves its right date to
                        ' DtDireitoProx. fExcluiBaixadaDet undoes exactly these two changes.
                        If OpStatus(1).Value = True Then
                            oBaixada.CodPessoa = lCodPessoa
                            oBaixada.DtInicDireito = .DtDireitoProx
                            With oBaixada
                                .Baixadas = .Baixadas + 1
                            End With
                            oBaixada.TpAtualiza = False
                            oBaixada.Salva(0)
                            If oBaixada.Retorno <> 0 Then
                                MsgBox6("Erro ao atualizar o cadastro da Baixada", 64, "AVISO")
                                MsgBox6(CStr(Err.Number) & " " & Err.Description)
                            End If
                        End If
                        CRTBAR1.CR_ClicaBotao(7)
                    End If
                End With
            Case "CANCELA"
                ' Cancelling discards edits by reloading everything from the database.
                fLoading = True
                Call sMostraTela()
                fLoading = False
            Case "EXCLUI"
                If CR_f76ChecaUsrPriv(lsUsrPrivInd, 3, 0) = False Then
                    Exit Sub
                End If
                ' Only a fully completed delete clears the screen.
                If Me.fExcluiBaixadaDet(lCodPessoa) = True Then
                    Me.CRTBAR1.CR_ClicaBotao(7)
                    Call sLimpaTela()
                End If
        End Select
Sair_CRTBAR1_Clicado:
        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault

        Exit Sub
Trata_Erro:
        iResp = oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "CRTBAR1_Clicado", 0)
        Call sLimpaTela()
    End Sub

    Private Sub Form_Load() Handles MyBase.Load
        ' The form is centred horizontally at a fixed top. Only the detail and history objects get
        ' their connection here.
        Call setaHelpContextID(Me)

        Me.Top = 400
        Me.Left = (Screen6.Width - Me.Width) / 2
        Me.Icon = FMDI.Icon
        lsUsrPrivInd = A_Priv.BxdBaixada

        CRTBAR1.CR_MostraTitulo(HSIS.MostraTituloTBar)

        Call CRTBAR1.CR_SetBarra("2112100")
        fLoading = True
        Call sLimpaTela()
        fLoading = False

        With oBaixadaDet
            Call SetaConexao(.BDConexao)
            .BDClasse = HSIS.BDClasse
        End With

        With oBaixadaHist
            Call SetaConexao(.BDConexao)
            .BDClasse = HSIS.BDClasse
        End With

        ' Without a working matricula control the form closes at once.
        If CR_fStartMATRIC(CRMATR1) = False Then
            Call Unload6(Me)
            Exit Sub
        End If
        ' Hands the current lCodPessoa to CRMATR1 so the form starts on that person.
        x = CRMATR1.CR_SetPessoa(lCodPessoa)
    End Sub


    Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
        Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass
        On Error Resume Next
        ' DoEvents6 lets pending messages be processed before the form goes away.
        DoEvents6()
        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
    End Sub


    ''' <summary>
    ''' A user edit sets toolbar buttons 6 and 7 to state 1 and button 9 to state 2. The other
    ''' Change handlers and OpStatus_Click repeat this; fields without a handler (interval, right
    ''' dates, competence, working days) do not change the toolbar.
    ''' </summary>
    Private Sub MskDtCadastro_Change() Handles MskDtCadastro.Change
        If fLoading = False Then
            CRTBAR1.CR_SetBotao(6, 1)
            CRTBAR1.CR_SetBotao(7, 1)
            CRTBAR1.CR_SetBotao(9, 2)
        End If
    End Sub

    Private Sub MskDtCompensacao_Change() Handles MskDtCompensacao.Change
        If fLoading = False Then
            CRTBAR1.CR_SetBotao(6, 1)
            CRTBAR1.CR_SetBotao(7, 1)
            CRTBAR1.CR_SetBotao(9, 2)
        End If
    End Sub

    Private Sub MskDtFolga_Change() Handles MskDtFolga.Change
        If fLoading = False Then
            CRTBAR1.CR_SetBotao(6, 1)
            CRTBAR1.CR_SetBotao(7, 1)
            CRTBAR1.CR_SetBotao(9, 2)
        End If
    End Sub

    Private Sub MskDtRetorno_Change() Handles MskDtRetorno.Change
        If fLoading = False Then
            CRTBAR1.CR_SetBotao(6, 1)
            CRTBAR1.CR_SetBotao(7, 1)
            CRTBAR1.CR_SetBotao(9, 2)
        End If
    End Sub

    ''' <summary>
    ''' Working days are the span from trip to return minus the calendar days counted by fCalcDias.
    ''' For example, trip on day 1, return on day 10 and 7 counted days: fCalcDias gives -7, return
    ''' minus 7 is day 3, and DateDiff from day 1 gives 2.
    ''' </summary>
    Private Sub MskDtRetorno_LostFocus() Handles MskDtRetorno.LostFocus
        sCodHor = oModObj.CR_f76GetCodHorario(lCodPessoa)
        If MskDtRetorno.Text <> "" And MskDtViagem.Text <> "" Then
            TxDiasUteis.Text = CStr(DateDiff6("d", MskDtViagem.FormattedText, _
                                             DateAdd6("d", fCalcDias(MskDtViagem.FormattedText, MskDtRetorno.FormattedText, sCodHor), MskDtRetorno.FormattedText)))
            ' Exceeding the ceiling from pDiasUteis only warns; the value is still kept and can be
            ' saved.
            If iDiasUteis < Val(TxDiasUteis.Text) Then
                MsgBox6("Atenção: O total de dias úteis é maior do que o definido no cadastro", 64, "AVISO")
            End If
            MskDtCompensacao.SetFocus()
        End If
    End Sub


    Private Sub MskDtViagem_Change() Handles MskDtViagem.Change
        If fLoading = False Then
            CRTBAR1.CR_SetBotao(6, 1)
            CRTBAR1.CR_SetBotao(7, 1)
            CRTBAR1.CR_SetBotao(9, 2)
        End If
    End Sub

    ''' <summary>
    ''' Same calculation as on the return date, but without the ceiling warning or the focus move,
    ''' so the order in which dates are typed does not matter.
    ''' </summary>
    Private Sub MskDtViagem_LostFocus() Handles MskDtViagem.LostFocus
        sCodHor = oModObj.CR_f76GetCodHorario(lCodPessoa)
        If MskDtRetorno.Text <> "" And MskDtViagem.Text <> "" Then
            TxDiasUteis.Text = CStr(DateDiff6("d", MskDtViagem.FormattedText, _
                                             DateAdd6("d", fCalcDias(MskDtViagem.FormattedText, MskDtRetorno.FormattedText, sCodHor), MskDtRetorno.FormattedText)))
        End If
    End Sub

    Private Sub OpStatus_Click(ByRef Index As Short)
        If fLoading = False Then
            CRTBAR1.CR_SetBotao(6, 1)
            CRTBAR1.CR_SetBotao(7, 1)
            CRTBAR1.CR_SetBotao(9, 2)
        End If
    End Sub


    Private Sub PL1_Change(ByVal Indice As Short, ByVal Status As Boolean) Handles PL1.Change
        ' When nothing is chosen, only the description is cleared; a previously chosen code stays
        ' in TxCodBenef.
        If Status = False Then
            Select Case Indice
                Case 0
                    TxBenef.Text = ""
            End Select
            Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
            Exit Sub
        End If
        Select Case Indice
            Case 0
                TxCodBenef.Text = CType(PL1.Retorno1, String)
                TxBenef.Text = CType(PL1.Retorno2, String)
        End Select
        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
    End Sub


    Private Sub PL1_TrapError(ByVal Tipo As Short, ByVal CodErro As Integer, ByVal Descricao As String, ByVal OndeOcorreu As String) Handles PL1.TrapError
        Call oErr.CR_TrataErros(CodErro, Descricao, 16, "Picklist")
        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault

    End Sub


    ''' <summary>
    ''' Reloads everything for lCodPessoa. Each lookup proceeds only when the previous one returned
    ''' 0. A failed personal or functional lookup stops silently after the screen has already been
    ''' cleared.
    ''' </summary>
    Public Sub sMostraTela()
        On Error GoTo TrataErro
        With oCadPes
            Call sLimpaTela()
            .CR_iPessoaFisica = fPessoaFisica
            .CR_EEMCodPessoa = lCodPessoa
            .CR_EEMCustomID = HSIS.CustomID
            .CR_EEMCodEmpresa = HSIS.CodEmpresa
            .CR_EEMCodPessoa = lCodPessoa
            .CR_BuscaDadosPessoais()
            If .CR_oRetorno = 0 Then
                .CR_BuscaDadosFuncionais()
                If .CR_oRetorno = 0 Then


                    With oBaixada
                        .CodPessoa = lCodPessoa
                        .MontaSet()
                        If .Retorno = 0 Then
                            TxCodBenef.Text = .TpBenef
                            ' The description comes from the BXDBENEF table, matched on the base
                            ' record's benefit type.
                            TxBenef.Text = oModObj.CR_fGetDescrCarac("BXDBENEF", ByVal6(.TpBenef))
                            TxValor.Text = oLib.CR_fFormataValor(Format6(.Valor, "##0.00"))
                            TxIntervalo.Text = CType(.Intervalo, String)
                            TxDestino.Text = oCadPes.CR_PESEndCidade


                            ' The right flag comes from the functional data: 0 (or non-numeric)
                            ' shows "Não", and anything else shows "Sim".
                            If Val(oCadPes.CR_PFUDireitoBaixada) = 0 Then
                                LblBaixadaSN.Caption = "Não"
                            Else
                                LblBaixadaSN.Caption = "Sim"
                            End If


                            LblBaixadaExec.Caption = CType(.Baixadas, String)
                            MskInicBenef.Text = .DtInicBenef
                            MskDireito.Text = .DtInicDireito

                        Else
                            ' Without a base record nothing more is loaded, and the jump skips the
                            ' frame and status setup.
                            MsgBox6("Colaborador não possui o cadastro básico da baixada", 64, "AVISO")
                            Call CRTBAR1.CR_SetBarra("2222200")
                            GoTo Exit_Enabled
                        End If

                        With oBaixadaDet
                            .CodPessoa = lCodPessoa
                            ' An existing detail is shown read-only (frames disabled) until EDITA
                            ' unlocks it.
                            If .BuscaChave = True Then
                                .MontaSet()
                                FrmDados(0).Enabled = False
                                FrmDados(1).Enabled = False
                                FrmDados(2).Enabled = False

                                ' A stored competence of 0 falls back to the year and month of the
                                ' right date, formatted as year followed by two-digit month.
                                If .Compet = 0 Then
                                    MskCompet.Text = Format6(MskDireito.FormattedText, "YYYYMM")
                                Else
                                    MskCompet.Text = CType(.Compet, String)
                                End If

                                MskDtFolga.Text = .DtFolga
                                MskDtRetorno.Text = .DtRetorno
                                MskDtViagem.Text = .DtViagem
                                ' The next baixada date shown is the base record's right date plus
                                ' the interval in days.
                                MskProxBaixada.Text = CStr(DateAdd6("d", Val(TxIntervalo.Text), oBaixada.DtInicDireito))
                                MskDtCadastro.Text = .DtCadastro
                                MskDtCompensacao.Text = .DtCompensacao
                                TxDiasUteis.Text = CType(.DiasUteis, String)

                                TxValor2.Text = Format6(.Valor, "#,##0.00")
                                TxObs.Text = .Observacao1 & .Observacao2 & .Observacao3 & .Observacao4

                                ' Status 0 programmatically presses toolbar button 4. Status 1
                                ' instead sets button 4 to state 2 and button 3 to state 1 after
                                ' the bar is reset.
                                If Val(.Status) = 0 Then
                                    OpStatus(1).Enabled = True
                                    OpStatus(0).Enabled = True
                                    OpStatus(0).Value = True
                                    CRTBAR1.CR_ClicaBotao(4)
                                Else
                                    OpStatus(0).Enabled = True
                                    OpStatus(1).Enabled = True
                                    OpStatus(1).Value = True
                                End If

                                CRTBAR1.CR_SetBarra("2112100")
                                If Val(.Status) = 1 Then
                                    CRTBAR1.CR_SetBotao(4, 2)
                                    CRTBAR1.CR_SetBotao(3, 1)
                                End If
                            Else
                                ' With no detail yet, competence and next date are derived as
                                ' above, and only status 0 can be chosen.
                                MskCompet.Text = Format6(MskDireito.FormattedText, "YYYYMM")
                                MskProxBaixada.Text = CStr(DateAdd6("d", Val(TxIntervalo.Text), oBaixada.DtInicDireito))
                                FrmDados(0).Enabled = False
                                FrmDados(1).Enabled = False
                                FrmDados(2).Enabled = False
                                OpStatus(1).Enabled = False
                                OpStatus(0).Enabled = True
                                OpStatus(0).Value = True
                                CRTBAR1.CR_SetBarra("122220000")
                            End If
                        End With
                    End With
                End If
            End If
        End With
Exit_Enabled:
        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault

        Exit Sub
TrataErro:
        x = oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Exibição da Tela", 0)
        Call sLimpaTela()
    End Sub

    ''' <summary>
    ''' The loop clears every VB6TextBox, and the masked fields and labels are reset one by one
    ''' after it. The Change handlers fire here unless the caller has set fLoading.
    ''' </summary>
    Sub sLimpaTela()
        On Error GoTo TrataErro
        Dim c As Object

        For Each c In Controls6
            If TypeOf c Is VBLibrary.VB6TextBox Then
                c.Text = ""
            End If
        Next c

        MskInicBenef.Text = ""
        MskDireito.Text = ""
        MskDtCadastro.Text = ""
        MskDtCompensacao.Text = ""
        MskDtFolga.Text = ""
        MskDtRetorno.Text = ""
        MskDtViagem.Text = ""
        MskCompet.Text = ""
        MskProxBaixada.Text = ""
        LblBaixadaExec.Caption = "0"
        LblBaixadaSN.Caption = ""
Sair_sLimpaTela:
        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault

        Exit Sub
TrataErro:
        x = oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "sLimpaTela", 0)
    End Sub

    ''' <summary>
    ''' Returns True only when the detail delete, the history delete and (for status 1) the base
    ''' update all succeed. These are separate calls, so a failure after the detail delete returns
    ''' False with the detail already removed. The record deleted is the one for lCodPessoa.
    ''' </summary>
    Private Function fExcluiBaixadaDet(ByRef CodPes As Integer) As Boolean
        fExcluiBaixadaDet = False

        ' Nothing is deleted unless the user confirms.
        If oErr.CR_Msg(12, 292, "Exclusão") = MsgBoxResult.Yes Then
            On Error GoTo TrataErr
            Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass
            With oBaixadaDet
                .CodPessoa = lCodPessoa
                .Exclui()
                If .Retorno = 0 Then
                    oAudit.CR_Registra("Cad. Baixada/Exclui/Matricula: " & CRMATR1.CR_oMatricula & " " & CRMATR1.CR_oNomePessoa)
                    With oBaixadaHist
                        .CodPessoa = lCodPessoa
                        ' The history row is keyed by person and the detail's right date, matching
                        ' the key sGravaHist wrote.
                        .DtInicDir = oBaixadaDet.InicDireito
                        .Exclui()
                        If .Retorno <> 0 Then
                            MsgBox6(CStr(Err.Number) & " - " & Err.Description, MsgBoxStyle.Critical, "Erro ao excluir o Histórico")
                            GoTo SaiExclui
                        End If
                    End With

                    ' Reverses the status 1 save: the base right date goes back to the detail's
                    ' InicDireito, and the count drops by one, so n+1 returns to n.
                    If .Status = 1 Then
                        With oBaixada
                            .CodPessoa = lCodPessoa
                            .DtInicDireito = oBaixadaDet.InicDireito
                            .Baixadas -= 1
                        End With
                        oBaixada.TpAtualiza = False
                        oBaixada.Salva(0)
                        If oBaixada.Retorno <> 0 Then
                            MsgBox6(CStr(Err.Number) & " - " & Err.Description, MsgBoxStyle.Critical, "Erro ao Atualizar Baixada")
                            GoTo SaiExclui
                        End If
                    End If

                    fExcluiBaixadaDet = True

                End If
            End With

            Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
        End If
SaiExclui:
        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault

        Exit Function
' Any runtime error ends the delete with False and the pointer reset.
TrataErr:
        fExcluiBaixadaDet = False
        Resume SaiExclui

    End Function


    Private Sub TxObs_Change() Handles TxObs.Change
        If fLoading = False Then
            CRTBAR1.CR_SetBotao(6, 1)
            CRTBAR1.CR_SetBotao(7, 1)
            CRTBAR1.CR_SetBotao(9, 2)
        End If
    End Sub

    Private Sub TxValor2_Change() Handles TxValor2.Change
        If fLoading = False Then
            CRTBAR1.CR_SetBotao(6, 1)
            CRTBAR1.CR_SetBotao(7, 1)
            CRTBAR1.CR_SetBotao(9, 2)
        End If
    End Sub
    ''' <summary>
    ''' Counts calendar days of the person's schedule group between the two dates, both ends
    ''' included, leaving out TipoOcorrencia 4. The count is returned negated so callers can DateAdd
    ''' backwards from the return date. No row or an error gives 0.
    ''' </summary>
    Function fCalcDias(ByRef inicio As String, ByRef Fim As String, ByRef pCodHorario As String) As Short
        On Error GoTo TrataErro

        Sql = "SELECT COUNT(dia) as Dias"
        Sql = Sql & " FROM RGL_HORARIO_CALENDARIO"
        Sql = Sql & " WHERE CodEmpresa = '" & P_EmpHorar & "'"
        Sql = Sql & " AND CodGrupo = '" & oModObj.CR_f76GetCodGrupoHorario(P_EmpHorar, pCodHorario) & "'"
        ' Dates are formatted for the database class in use before being placed into the query.
        Sql = Sql & " AND (dia >= " & oLib.CR_FormatData(inicio, HSIS.BDClasse)
        Sql = Sql & " AND dia <= " & oLib.CR_FormatData(Fim, HSIS.BDClasse) & ")"
        Sql = Sql & " AND TipoOcorrencia <> 4"
        rs = HSIS.BDConexao.Execute(Sql)
        If Not rs.EOF Then
            fCalcDias = CType((Val(rs.Fields("Dias").Value) * -1), Short)
        Else
            fCalcDias = 0
        End If
        rs.Close()

Sair_CRMATR1_Resposta:
        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault

        Exit Function
TrataErro:
        x = oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Exibição da Tela", 0)
        Exit Function

    End Function

    ''' <summary>
    ''' Writes the history row keyed by person and the base record's current right date. For status
    ''' 1 it stores the base count plus one, matching the increment the save applies to oBaixada
    ''' afterwards.
    ''' </summary>
    Public Sub sGravaHist()
        On Error GoTo TrataErro
        With oBaixadaHist
            .CodPessoa = lCodPessoa
            .DtInicDir = oBaixada.DtInicDireito
            If OpStatus(0).Value = True Then
                .Status = 0
                .Baixadas = oBaixada.Baixadas
            Else
                .Status = 1
                .Baixadas = oBaixada.Baixadas + 1
            End If
            ' Reuses iModoEdicao, overwriting the mode that the detail save just used.
            If .BuscaChave = True Then
                iModoEdicao = 0
            Else
                iModoEdicao = 1
            End If

            .TpBenef = oBaixada.TpBenef
            .DiasUteis = CType(Val(TxDiasUteis.Text), Short)
            .DtCadastro = MskDtCadastro.FormattedText
            If IsDate6(MskDtCompensacao.FormattedText) = False Then
                .DtCompensacao = ""
            Else
                .DtCompensacao = MskDtCompensacao.FormattedText
            End If
            If IsDate6(MskDtFolga.FormattedText) = False Then
                .DtFolga = ""
            Else
                .DtFolga = MskDtFolga.FormattedText
            End If
            .DtRetorno = MskDtRetorno.FormattedText
            .DtViagem = MskDtViagem.FormattedText
            .Valor = CDbl(TxValor2.Text)
            ' Unlike the detail record, the history keeps the notes as one field.
            .Observacao = TxObs.Text

            .Salva(iModoEdicao)
            ' A failed history save only warns; the caller goes on to update the base record.
            If .Retorno <> 0 Then
                MsgBox6("Erro ao gravar Histórico", 64, "AVISO")
            End If
            ' Inside this branch .Status is 1, so the expression always sets it to 0 before Exclui
            ' is called on the same person and date.
            If .Status = 1 Then
                .Status = CShort(If(.Status = 1, 0, 1))
                .Exclui()
            End If

        End With
Sair_sGravaHist:
        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault

        Exit Sub
TrataErro:
        x = oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "sGravaHist", 0)
    End Sub

    ''' <summary>
    ''' Working-day ceiling supplied by the caller. CType raises on a value that cannot become a
    ''' Short.
    ''' </summary>
    Public WriteOnly Property pDiasUteis() As Object
        Set(ByVal Value As Object)
            iDiasUteis = CType(Value, Short)
        End Set
    End Property

    Private Sub TxValor2_LostFocus() Handles TxValor2.LostFocus
        ' Reformats with thousands separators and two decimals according to the regional settings;
        ' for example, 1234.5 shows as 1,234.50 or 1.234,50. The save's CDbl reads it back under
        ' the same settings.
        TxValor2.Text = Format6(TxValor2.Text, "#,##0.00")
    End Sub
End Class
