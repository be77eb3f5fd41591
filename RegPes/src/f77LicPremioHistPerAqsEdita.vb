' Dialog for adding or editing one acquisition-period history record of a person's license. When
' A_ADM.P_ModoOperacao is 0, Form_Load reads an existing record through oProgLP; in any other mode
' it starts with empty fields. CmdVerifica_Click checks the dates, competence and license type,
' derives the period count, days, usage end date and sequence number, and copies everything into
' A_ADM properties. Every edit handler clears bVerifica, so SALVA closes the form only when
' verification ran after the last change. Form_Unload reports the outcome through
' A_ADM.P_CodRetorno.
Imports VB = Microsoft.VisualBasic
Imports VBLibrary

Partial Class f77LicPremioHistPerAqsEdita

    Inherits VB6Form

    ''' <summary>
    ''' Form_Unload turns a nonzero value into A_ADM.P_CodRetorno = 0 and zero into -1; only the
    ''' SALVA branch sets it to 0.
    ''' </summary>
    Private lfCancela As Short
    Private oHstLG As New oHistLicPremioGozo
    ''' <summary>
    ''' Used in edit mode to read the record and its follow-up rows, and by CmdVerifica_Click to
    ''' find the next free sequence number.
    ''' </summary>
    Private oProgLP As New o77LicPremioProgramacao

    'variável de controle de verificação
    Private bVerifica As Boolean

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        InitializeComponents()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub InitializeComponents()
        MyBase.ObjectIsInitializing = True
        InitializeComponent()
        cmdSetaAno = New VB6ControlArray(Of VB6CommandButton)(New VB6CommandButton() {cmdSetaAno_001, cmdSetaAno_000})
        MyBase.ObjectIsInitializing = False
    End Sub

    ''' <summary>
    ''' Set True only at the very end of CmdVerifica_Click, after every check has passed; each
    ''' Change handler below clears it, so any edit after verification forces a new verification
    ''' before SALVA.
    ''' </summary>
    Private Sub CbStatus_Change() Handles cbStatus.Change
        bVerifica = False
    End Sub

    Private Sub cbStatus_Click() Handles cbStatus.Click
        bVerifica = False
        ' The status code is the trimmed text before the first "-" of the selected item, e.g. "5 -
        ' Judicial" gives "5". Status 5 forces license type index 8, which is "9 - Reintegração"
        ' given the order built in sCarregaCBTipoLicencas.
        If Trim(VB.Left(cbStatus.List(cbStatus.ListIndex), InStr(cbStatus.List(cbStatus.ListIndex), "-") - 1)) = 5 Then
            cbTipoLicenca.ListIndex = 8
        End If
    End Sub
    Private Sub cbTipoLicenca_Change() Handles cbTipoLicenca.Change
        bVerifica = False
    End Sub
    ''' <summary>
    ''' Index 0 moves the acquisition end date one year forward and any other index moves it one
    ''' year back, e.g. 31/12/2020 becomes 31/12/2021 with index 0; a field that does not hold a
    ''' valid date is left unchanged.
    ''' </summary>
    Private Sub cmdSetaAno_Click(ByRef Index As Short)

        If VB6Methods.IsDate6(txeDtFimAqs.FormattedText) Then
            If VB6Methods.IsDate6(VB6Methods.CDate6(txeDtFimAqs.FormattedText)) Then
                txeDtFimAqs.Text = VB6VariantMethods.DateAdd6("yyyy", CDbl(If(Index = 0, 1, -1)), VB6Methods.CDate6(txeDtFimAqs.FormattedText))
            End If
        End If
    End Sub
    Private Sub CmdVerifica_Click() Handles cmdVerifica.Click
        Dim nTipoLicenca As Short
        Dim nNroPer As Short

        If Not VB6Methods.IsDate6(txeDtIniAqs.FormattedText) Then
            VB6Methods.MsgBox6("Data inválida!", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Aviso")
            txeDtIniAqs.SetFocus()
            Exit Sub
        End If
        If Not VB6Methods.IsDate6(txeDtFimAqs.FormattedText) Then
            VB6Methods.MsgBox6("Data inválida!", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Aviso")
            txeDtFimAqs.SetFocus()
            Exit Sub
        End If

        ' Same code parsing as for status; for "10 - Gozo Parcelado" InStr finds "-" at 4, Left
        ' takes "10 " and Trim leaves "10".
        nTipoLicenca = Trim(VB.Left(cbTipoLicenca.List(cbTipoLicenca.ListIndex), InStr(cbTipoLicenca.List(cbTipoLicenca.ListIndex), "-") - 1))
        ' Stored before the remaining checks, so A_ADM.P_hlaData1 holds this end date even when
        ' verification stops below.
        A_ADM.P_hlaData1 = VB6Methods.CDate6(txeDtFimAqs.FormattedText)

        If CR77Lib.oLib.CR_fValidaCompetencia(txeCompetPagto.FormattedText) <> 0 Then
            VB6Methods.MsgBox6("Competência inválida ou faltando!", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Aviso")
            txeCompetPagto.SetFocus()
            Exit Sub
        End If

        ' A zero or negative day difference rejects an end date equal to or earlier than the start
        ' date.
        If VB6VariantMethods.DateDiff6("d", VB6Methods.CDate6(txeDtIniAqs.FormattedText), VB6Methods.CDate6(txeDtFimAqs.FormattedText)) <= 0 Then
            VB6Methods.MsgBox6("Data de Fim do Período Aquisitivo não pode ser menor ou igual a Data de Início do Período Aquisitivo!", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Aviso")
            Exit Sub
        Else
            ' The period count is the month span divided by 12 and passed through RoundUp; a
            ' 60-month span gives 60 / 12 = 5 periods.
            nNroPer = CR77Lib.oModObj.RoundUp(VB6VariantMethods.DateDiff6("m", VB6Methods.CDate6(txeDtIniAqs.FormattedText), VB6Methods.CDate6(txeDtFimAqs.FormattedText)) / 12)

            ' A span shorter than one month gives a month difference of 0, so at least one period
            ' is always counted.
            If nNroPer = 0 Then
                nNroPer = 1
            End If
            ' Days are computed from the month count itself, not from nNroPer after its minimum of
            ' 1 is applied; 60 months give 60 / 12 * 6 = 30 days.
            txDias.Text = CR77Lib.oModObj.RoundUp(VB6VariantMethods.DateDiff6("m", VB6Methods.CDate6(txeDtIniAqs.FormattedText), VB6Methods.CDate6(txeDtFimAqs.FormattedText)) / 12 * 6)
            ' Six periods of 6 days would exceed the 30-day cap named in the message; license
            ' types 7 and 4 are exempt from this limit.
            If nNroPer > 5 And nTipoLicenca <> 7 And nTipoLicenca <> 4 Then
                VB6Methods.MsgBox6("O número de períodos ultrapassa 30 dias!", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Aviso")
                Exit Sub
            End If
            ' Types 1, 2, 3 and 10 are the usage types: they force status "1 - Apurado" and
            ' require a usage start date from which the end date is derived.
            If nTipoLicenca = 1 Or nTipoLicenca = 2 Or nTipoLicenca = 3 Or nTipoLicenca = 10 Then
                cbStatus.ListIndex = 0
                If Not VB6Methods.IsDate6(txeDtIniUsu.FormattedText) Then
                    VB6Methods.MsgBox6("Data de Início de Fruição inválida ou faltando!", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Aviso")
                    txeDtIniUsu.SetFocus()
                    Exit Sub
                Else
                    ' The usage end is inclusive: start plus periods * 6 - 1 days. With 5 periods
                    ' and a start of 01/03/2021, 29 days are added, giving 30/03/2021.
                    txeDtFimUsu.Text = VB6VariantMethods.DateAdd6("d", (nNroPer * 6) - 1, VB6Methods.CDate6(txeDtIniUsu.FormattedText))

                End If
            Else
                If nTipoLicenca = 7 Then
                    ' Index 5 is "6 - Rescisão" given the order built in sCarregaCBStatus.
                    cbStatus.ListIndex = 5
                End If
                If CR77Lib.oLib.CR_fValidaCompetencia(txeCompetPagto.Text) <> 0 Then
                    VB6Methods.MsgBox6("Competência inválida!", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Aviso")
                    Exit Sub
                End If

                ' Non-usage types must leave both usage dates blank; otherwise verification stops
                ' and bVerifica stays False.
                If Trim(CRLib80.CRBiblioteca.GetTextBoxValue(txeDtIniUsu)) <> "" Or Trim(CRLib80.CRBiblioteca.GetTextBoxValue(txeDtFimUsu)) <> "" Then
                    VB6Methods.MsgBox6("Tipo de Licença não permite preenchimento de Datas de Fruição!", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Aviso")
                    Exit Sub
                End If
            End If

            A_ADM.P_hlaData = txeDtIniAqs.FormattedText
            A_ADM.P_hlaData1 = txeDtFimAqs.FormattedText
            A_ADM.P_hlaTipoLicenca = nTipoLicenca
            A_ADM.P_hlaStatus = Trim(VB.Left(cbStatus.List(cbStatus.ListIndex), InStr(cbStatus.List(cbStatus.ListIndex), "-") - 1))
            ' Usage types store abono 0 and the usage dates; all other types store abono 1, blank
            ' usage dates and the payment date.
            If nTipoLicenca = 1 Or nTipoLicenca = 2 Or nTipoLicenca = 3 Or nTipoLicenca = 10 Then
                A_ADM.P_hlaAbonoPecuniario = 0
                A_ADM.P_hlaInicUsofruicao = txeDtIniUsu.FormattedText
                A_ADM.P_hlaFimUsofruicao = txeDtFimUsu.FormattedText
                A_ADM.P_hlaCompetPagamento = CRLib80.CRBiblioteca.GetTextBoxValue(txeCompetPagto)
            Else
                A_ADM.P_hlaAbonoPecuniario = 1
                A_ADM.P_hlaInicUsofruicao = ""
                A_ADM.P_hlaFimUsofruicao = ""
                A_ADM.P_hlaCompetPagamento = CRLib80.CRBiblioteca.GetTextBoxValue(txeCompetPagto)
                A_ADM.P_hlaDataPagamento = If(txeDtPagamento.FormattedText, "")
            End If
            ' An empty or zero sequence takes the highest sequence stored for the payment
            ' competence plus one; CInt requires the competence text to be numeric.
            If Val(txNroSeq.Text) = 0 Then
                oProgLP.CodPessoa = A_ADM.P_hlaCodPessoa
                txNroSeq.Text = oProgLP.BuscaNroSeq(CInt(A_ADM.P_hlaCompetPagamento)) + 1
            End If
            ' CShort raises an error if either box holds non-numeric text.
            A_ADM.P_hlaNroDias = CShort(txDias.Text)
            A_ADM.P_hlaNroSeq = CShort(txNroSeq.Text)
            A_ADM.P_hlaObservacao = txObservacao.Text
            A_ADM.P_hlaAlteracaoManual = 1
            A_ADM.P_hlaSituacao = 0
            ' Reached only when every check above has passed.
            bVerifica = True

        End If
    End Sub

    ''' <summary>
    ''' Only the usage start is filled; its end date is recalculated by the next verification.
    ''' </summary>
    Private Sub CRDater1_Click() Handles CRDater1.Click
        Dim sData As String = CRDater1.Data

        txeDtIniUsu.Text = sData
    End Sub
    Private Sub CRTBAR1_Clicado(ByVal Button As VB6Button) Handles CRTBAR1.Clicado
        Dim xPos As Short

        ' Any error shows a message through CR_ExibeErros and resumes at Sai, which restores the
        ' mouse pointer and leaves the form open.
        On Error GoTo Trata_Erro

        Select Case Button.Key
            ' SAI and CANCELA both close the form as not saved.
            Case "SAI"
                lfCancela = -1
                VB6Methods.Unload6(Me)
                Exit Sub
            Case "SALVA"
                ' After a passed verification lfCancela is cleared, so Form_Unload reports -1, which
                ' means saved.
                If bVerifica Then
                    lfCancela = 0
                    VB6Methods.Unload6(Me)
                    Exit Sub
                End If

                ' A SALVA without valid verification leaves the form open and still counts as not
                ' saved.
                lfCancela = -1
                VB6Methods.MsgBox6("Verificação não realizada!", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Aviso")
                Exit Sub
            Case "CANCELA"
                lfCancela = -1

                VB6Methods.Unload6(Me)
                Exit Sub
        End Select

Sai:
        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
        Exit Sub
Trata_Erro:
        xPos = CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Operação", 0)
        Resume Sai
    End Sub
    Private Sub Form_Load() Handles MyBase.Load
        Dim i As Short
        Dim nCont As Integer, nSeqAnt As Short


        CR77Lib.setaHelpContextID(Me)

        Me.Icon = CR77LibView.FMDI.Icon
        CR77LibView.CR_s76CenterForm(Me)

        CRTBAR1.CR_MostraTitulo(CR77LibLogin.HSIS.MostraTituloTBar)
        ' The combo boxes must be filled before any ListIndex is set below, since their indexes
        ' come from the insertion order.
        CRTBAR1.CR_SetBarra("0001100")

        oHstLG.BD = CR77LibLogin.HSIS.BDConexao
        oHstLG.TipoBanco = CR77LibLogin.HSIS.BDClasse
        oProgLP.BD = CR77LibLogin.HSIS.BDConexao
        oProgLP.TipoBanco = CR77LibLogin.HSIS.BDClasse

        Call sCarregaCBTipoLicencas()
        Call sCarregaCBStatus()
        ' oHstLG gets only the person code here; the record is read through oProgLP.
        oHstLG.CodPessoa = A_ADM.P_hlaCodPessoa
        If A_ADM.P_ModoOperacao = 0 Then
            txeDtIniAqs.Enabled = False
            txeCompetPagto.Enabled = False
            With oProgLP
                .TotalSet = False
                .InicPerAquisitivo = A_ADM.P_hlaData
                .NroSeq = A_ADM.P_hlaNroSeq
                .CodPessoa = A_ADM.P_hlaCodPessoa
                .CodEmpresa = CR77LibLogin.HSIS.CodEmpresa
                ' A positive competence from BuscaCompetencia switches the lookup to that
                ' competence and clears the start-date filter.
                nCont = .BuscaCompetencia(VB6SpecialMethods.ByVal6(.NroSeq))
                If nCont > 0 Then
                    .CompetLP = nCont
                    .InicPerAquisitivo = ""
                End If
                .MontaSet()
                ' A Retorno of 0 means a row was found; otherwise the edit fields stay empty.
                If .Retorno = 0 Then
                    Me.Caption = "Edita Histórico de Período Aquisitivo"
                    txeDtIniAqs.Text = .InicPerAquisitivo
                    txeDtIniAqs.Enabled = False
                    txeDtIniUsu.Text = .InicUsofruicao
                    txeDtFimUsu.Text = .FimUsofruicao
                    txeCompetPagto.Text = If(.CompetPagamento = 0, "", .CompetPagamento)
                    txObservacao.Text = .Observacao
                    ' Relies on license codes 1 to 13 sitting at indexes 0 to 12.
                    cbTipoLicenca.ListIndex = .TipoLicenca - 1
                    For i = 0 To cbStatus.ListCount - 1
                        If Trim(VB.Left(cbStatus.List(i), InStr(cbStatus.List(i), "-") - 1)) = .Status Then
                            cbStatus.ListIndex = i
                            Exit For
                        End If
                    Next
                    txeDtPagamento.Text = If(.DataPagamento, "")
                    txDias.Text = .NroDias
                    txNroSeq.Text = Val(.NroSeq)

                    ' Walks the following rows while they share the first row's sequence; nSeqAnt
                    ' starts at 0, so the first row is always read, and the last matching row's
                    ' end date wins.
                    Do Until .Retorno <> 0
                        If nSeqAnt <> .NroSeq And nSeqAnt > 0 Then Exit Do
                        txeDtFimAqs.Text = .FimPerAquisitivo
                        A_ADM.P_hlaData1 = .FimPerAquisitivo
                        nSeqAnt = .NroSeq
                        Call .LeProximo()
                    Loop
                End If
            End With
        Else
            ' Any mode other than 0 is treated as inclusion, with editable start date and default
            ' selections.
            Me.Caption = "Inclui Histórico de Período Aquisitivo"
            txeDtIniAqs.Enabled = True
            txeDtIniAqs.Text = ""
            txeDtFimAqs.Text = ""
            txeDtIniUsu.Text = ""
            txeDtFimUsu.Text = ""
            txDias.Text = ""
            txNroSeq.Text = ""
            txeCompetPagto.Text = ""
            txeDtPagamento.Text = ""
            txObservacao.Text = ""
            cbTipoLicenca.ListIndex = 0
            cbStatus.ListIndex = 0
        End If

        ' The dialog counts as cancelled unless SALVA clears this.
        lfCancela = -1
    End Sub
    Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
        ' On a cancelled close the usage-date masks are also cleared.
        If lfCancela <> 0 Then
            A_ADM.P_CodRetorno = 0
            txeDtIniUsu.Mask = ""
            txeDtFimUsu.Mask = ""
        Else
            A_ADM.P_CodRetorno = -1
        End If
    End Sub

    Private Sub txeDtFimAqs_Change() Handles txeDtFimAqs.Change
        bVerifica = False
    End Sub

    Private Sub txeDtFimAqs_GotFocus() Handles txeDtFimAqs.GotFocus
        ' The date mask is applied only when the box gains focus.
        txeDtFimAqs.Mask = "##/##/####"
    End Sub
    Private Sub txeDtIniAqs_Change() Handles txeDtIniAqs.Change
        bVerifica = False
    End Sub

    Private Sub txeDtIniAqs_GotFocus() Handles txeDtIniAqs.GotFocus
        txeDtIniAqs.Mask = "##/##/####"
    End Sub
    Private Sub txeCompetPagto_Change() Handles txeCompetPagto.Change
        bVerifica = False
    End Sub
    Private Sub txeDtIniUsu_Change() Handles txeDtIniUsu.Change
        ' The usage end is derived from the start, so it is cleared whenever the start changes.
        txeDtFimUsu.Text = ""
        bVerifica = False
    End Sub

    Private Sub txeDtIniUsu_GotFocus() Handles txeDtIniUsu.GotFocus
        txeDtIniUsu.Mask = "##/##/####"
    End Sub
    Private Sub txeDtFimUsu_GotFocus() Handles txeDtFimUsu.GotFocus
        txeDtFimUsu.Mask = "##/##/####"
    End Sub

    ''' <summary>
    ''' Item order matters: Form_Load sets ListIndex as code - 1 and cbStatus_Click uses index 8.
    ''' </summary>
    Private Sub sCarregaCBTipoLicencas()
        With cbTipoLicenca
            .AddItem("1 - Gozo Integral")
            .AddItem("2 - Gozo Primeiro Período")
            .AddItem("3 - Gozo Segundo Período")
            .AddItem("4 - Pecúnia Integral Caso Social")
            .AddItem("5 - Pecúnia Parcial ACT")
            .AddItem("6 - Pecúnia 20%")
            .AddItem("7 - Indenização por Rescisão")
            .AddItem("8 - Licença Sem Vencimento")
            .AddItem("9 - Reintegração")
            .AddItem("10 - Gozo Parcelado")
            .AddItem("11 - Pecúnia Caso Social")
            .AddItem("12 - Pecúnia ACT")
            .AddItem("13 - Sem Direito")
            cbTipoLicenca.ListIndex = 0
        End With
    End Sub

    ''' <summary>
    ''' CmdVerifica_Click relies on index 0 being "1 - Apurado" and index 5 being "6 - Rescisão".
    ''' </summary>
    Private Sub sCarregaCBStatus()
        With cbStatus
            .AddItem("1 - Apurado")
            .AddItem("2 - Não Apurado")
            .AddItem("3 - Usufruido")
            .AddItem("4 - Perdido")
            .AddItem("5 - Judicial")
            .AddItem("6 - Rescisão")
            .AddItem("7 - Bloqueado")
            cbStatus.ListIndex = 0
        End With
    End Sub

    Private Sub txeDtPagamento_GotFocus() Handles txeDtPagamento.GotFocus
        txeDtPagamento.Mask = "##/##/####"
    End Sub
End Class
