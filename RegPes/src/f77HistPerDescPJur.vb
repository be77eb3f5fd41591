' Lists one person's rest periods and their acquisition periods, and lets the user add, change or
' delete them. The person comes from the CRMATR1 selector, which is started on Shown with MATRIC
' set to crPessoaJuridica; its Resposta event loads the grid through sMostraGrid. A grid row click
' stores that record's key, which CRTBAR1_Clicado then uses to edit or delete through oHist, while
' insert proposes dates from the latest record that sMostraGrid kept. Save checks the edit panel,
' writes through oHist and reloads the grid, and sMostraGrid always ends by clicking Cancel, so
' each reload also closes frEdicao and resets the toolbar.
Imports VBLibrary.VB6Methods
Imports VBLibrary.VB6VariantMethods

Friend Class f77HistPerDescPJur
    Inherits VBLibrary.VB6Form
    ''' <summary>
    ''' Shared by every operation below: each sets key or field properties, calls MontaSet, Exclui
    ''' or Salva, then reads Retorno, and 0 is the only value the form treats as success.
    ''' </summary>
    Dim oHist As New o77HistPerDescPJur
    ''' <summary>
    ''' Raised around programmatic fills so the Change handlers neither enable Save and Cancel nor
    ''' recompute days and balance; being a Short assigned from True or False, it holds -1 or 0.
    ''' </summary>
    Dim lfLoading As Short
    ''' <summary>
    ''' Set to 1 by insert and to 0 by Cancel; EDITA leaves it untouched, so Salva receives 1 for an
    ''' insert and 0 for an edit, and the audit text picks Inclui or Edita from it.
    ''' </summary>
    Dim liModoEdicao As Short
    Dim lsUsrPrivInd As String = ""
    ''' <summary>
    ''' lCodPessoa is -1 after a failed selection; lMatricula appears only in the audit texts.
    ''' </summary>
    Dim lCodPessoa, lMatricula As Integer
    ''' <summary>
    ''' Key of the row last clicked or double-clicked, read by EDITA and EXCLUI; iNroPeriodo is also
    ''' set by sMostraGrid and read by insert to propose the next period number.
    ''' </summary>
    Dim dDataIniPA As Object
    Dim iNroPeriodo As Short
    ' vSaldoAnt is the balance before the rest being entered: on insert the latest record's, which
    ' sMostraGrid keeps in vSaldoUltPA, and on edit the edited record's own.
    Dim vSaldoAnt, vSaldoUltPA As Double
    ''' <summary>
    ''' Dates of the first record sMostraGrid reads, or an empty string when there is none, which
    ''' makes IsDate6 fail in insert and switches the proposal to the admission date kept in dtAdm.
    ''' </summary>
    Dim dtIniUltPA, dtFimUltPA, dtAdm As Object

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponents()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub InitializeComponents()
        MyBase.ObjectIsInitializing = True
        InitializeComponent()
        cmdPLst1 = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)(New VBLibrary.VB6CommandButton() {cmdPLst1_006, cmdPLst1_005, cmdPLst1_000})
        MyBase.ObjectIsInitializing = False
    End Sub

    ''' <summary>
    ''' Sets up PL1 for the button index and opens it with Ativa; because the index is stored in
    ''' PL1.Indice, PL1_Change gets it back and knows which text box to fill.
    ''' </summary>
    Private Sub cmdPLst1_Click(ByRef Index As Short)
        PL1.Indice = Index
        PL1.Tipo = crPicklist 'Tipo Padrão

        Select Case Index
            Case 0 'Lotação
                PL1.Tipo = crPickupCodigo
                PL1.Titulo = "Lotação"
                PL1.Campo1 = "lotCodLotacao"
                PL1.Campo2 = "lotDenominacao"
                ' Single quotes are doubled so that a value containing an apostrophe stays inside
                ' the SQL string literal.
                PL1.Sql = "LOTACAO WHERE lotCodEmpresa='" & Replace(P_EmpLotac, "'", "''") & "' AND lotTipoLotacao = 0"
                PL1.SqlOrdCod = "ORDER BY lotCodLotacao ASC"
                PL1.SqlOrdAlfa = "ORDER BY lotDenominacao ASC"
            Case 1 'Tipo de Movimentação
                PL1.Sql = "TPMOTMOV"
                PL1.Titulo = "Tipos de Movimentação"
            Case 5 'Empresa
                PL1.Tipo = crPickupCodigo
                PL1.Titulo = "Empresas"
                PL1.Campo1 = "empCodEmpresa"
                PL1.Campo2 = "empRazaoSocial"
                PL1.Sql = "EMPRESA"
                PL1.SqlOrdCod = "ORDER BY empCodEmpresa ASC"
                PL1.SqlOrdAlfa = "ORDER BY empRazaoSocial ASC"
            Case 6 'Filial
                PL1.Tipo = crPickupCodigo
                PL1.Titulo = "Filiais"
                PL1.Campo1 = "filNroFilial"
                PL1.Campo2 = "filNomeFilial"
                ' Branches are filtered by whatever company code sits in txCodEmpresa at click
                ' time, so the company should be chosen before the branch.
                PL1.Sql = "FILIAL WHERE filCodEmpresa='" & Replace(Me.txCodEmpresa.Text, "'", "''") & "' AND (filHabilitado Is Null OR filHabilitado = 0)"
                PL1.SqlOrdCod = "ORDER BY filNroFilial ASC"
                PL1.SqlOrdAlfa = "ORDER BY filNomeFilial ASC"
        End Select

        PL1.Ativa()
    End Sub

    ''' <summary>
    ''' Shows the selector's error and resets the mouse pointer, which a lookup may have left as an
    ''' hourglass.
    ''' </summary>
    Private Sub CRMATR1_Erro(ByVal CodErro As Integer, ByVal Descricao As String, ByVal Onde As String, ByVal Tipo As Short) Handles CRMATR1.Erro
        Dim iRet As Short

        iRet = oErr.CR_ExibeErros(CodErro, Descricao, 16, Onde, Tipo)
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
    End Sub

    ''' <summary>
    ''' On success it stores the chosen person's identifiers and loads the grid; on failure it
    ''' clears the grid and restarts the selector.
    ''' </summary>
    Private Sub CRMATR1_Resposta(ByVal Status As Boolean) Handles CRMATR1.Resposta
        If Status Then
            lCodPessoa = CRMATR1.CR_oCodPessoa
            lMatricula = CRMATR1.CR_oMatricula
            ' The P_hdj values are module-wide copies; insert later reads P_hdjNroFilial to
            ' propose the branch.
            P_hdjNroMatricula = CRMATR1.CR_oMatricula
            P_hdjNroFilial = CRMATR1.CR_oNroFilial
            P_hdjCodAgrupMatr = CRMATR1.CR_oCodAgrupMatr
            Me.grCot.Enabled = True

            sMostraGrid()
        Else
            lCodPessoa = -1
            CRTBAR1.CR_SetBarra("2222202")
            ' Dropping to one row clears the old rows before the row count is rebuilt from the
            ' grid height, with the same divisor Form_Load uses.
            grCot.Rows = 1
            grCot.Rows = grCot.Height / 230
            grCot.Enabled = False
            MATRIC.Candidato = 0
            Call CR_fStartMATRIC(CRMATR1)
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Copies the connection to oHist and PL1 and builds the grid headers; the grid stays empty
    ''' until a person is chosen.
    ''' </summary>
    Private Sub Form_Load() Handles MyBase.Load
        setaHelpContextID(Me)

        ' Privilege string checked by CR_f76ChecaUsrPriv before every insert, edit, delete, save
        ' and print.
        lsUsrPrivInd = A_Priv.HistFerias

        Me.Icon = FMDI.Icon
        Me.Left = 45
        Me.Top = 45

        lbDenominacao.Caption = ""

        With oHist
            .BDConexao = HSIS.BDConexao
            .BDClasse = HSIS.BDClasse
        End With

        With PL1
            .DBConexao = HSIS.BDConexao
            .DBClasse = HSIS.BDClasse
        End With

        With grCot
            ' Columns 10 to 12 have zero width; column 10 holds the joined observation text, which
            ' the row click handlers read back.
            .Cols = 13
            .Rows = Me.grCot.Height / 230
            .FixedAlignment(0) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
            .FixedAlignment(1) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
            .FixedAlignment(2) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
            .FixedAlignment(3) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
            .FixedAlignment(4) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
            .FixedAlignment(5) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
            .FixedAlignment(6) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
            .FixedAlignment(7) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
            .FixedAlignment(8) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
            .FixedAlignment(9) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
            .FixedAlignment(10) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter

            .ColWidth(0) = 1300
            .ColWidth(1) = 1300
            .ColWidth(2) = 1000
            .ColWidth(3) = 700
            .ColWidth(4) = 700
            .ColWidth(5) = 1300
            .ColWidth(6) = 1300
            .ColWidth(7) = 900
            .ColWidth(8) = 900
            .ColWidth(9) = 1800
            .ColWidth(10) = 0
            .ColWidth(11) = 0
            .ColWidth(12) = 0

            .Row = 0
            .Col = 0
            .Text = "Início Per.Aqs."
            .Col = 1
            .Text = "Fim Per.Aqs."
            .Col = 2
            .Text = "Nro.Período"
            .Col = 3
            .Text = "Dias"
            .Col = 4
            .Text = "Saldo"
            .Col = 5
            .Text = "Início Descanso"
            .Col = 6
            .Text = "Fim Descanso"
            .Col = 7
            .Text = "Empresa"
            .Col = 8
            .Text = "Filial"
            .Col = 9
            .Text = "Lotação"
        End With

        ' The flag surrounds the toolbar reset so that no Change handler reacts while the form
        ' loads.
        lfLoading = True
        Call CRTBAR1.CR_SetBarra("2222202")
        lfLoading = False
    End Sub

    ''' <summary>
    ''' If Save is enabled, asks for confirmation; on Yes it cancels the close and clicks Save, so
    ''' the form stays open and has to be closed again.
    ''' </summary>
    Private Sub Form_QueryUnload(ByRef Cancel As Short, ByRef UnloadMode As Short) Handles MyBase.QueryUnload
        Dim iRet As Short
        If Me.CRTBAR1.CR_BotaoAtivo(crTBSalva) Then
            iRet = oErr.CR_ExibeErros(1, "", 36, "Confirmação", 1)
            If iRet = MsgBoxResult.Yes Then
                Cancel = True
                CRTBAR1.CR_ClicaBotao(crTBSalva)
            End If
        End If
    End Sub

    Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
        On Error Resume Next
        oHist = Nothing
    End Sub

    ''' <summary>
    ''' Stores the clicked row's start date and period number as the record key and locks the
    ''' selector while the row is selected.
    ''' </summary>
    Private Sub grCot_Click() Handles grCot.Click
        With grCot
            .Col = 0
            P_hdjDataIniPA = .Text

            ' The grid has more rows than records, so a blank row can be clicked; that runs Cancel
            ' and leaves the previous key in place.
            If .Text = "" Then
                CRTBAR1.CR_ClicaBotao(crTBCancela)
                Exit Sub
            Else
                dDataIniPA = .Text

                .Col = 2
                ' The cell text is converted implicitly to Short, so a non-numeric cell would
                ' raise an error here.
                iNroPeriodo = .Text
                P_hdjNroPeriodo = .Text

                .Col = 10
                lblObservacao.Caption = .Text

                CRTBAR1.CR_SetBarra("2112101")
                CRMATR1.CR_iBloqueado = True
            End If

            ' Selecting columns 0 to 10 highlights the whole visible row.
            .Col = 0
            .ColSel = 10
        End With

    End Sub

    ''' <summary>
    ''' Same as a single click but needs the change privilege and goes straight to EDITA through the
    ''' toolbar; the Short key values are read again here, not taken from the click handler.
    ''' </summary>
    Private Sub grCot_DblClick() Handles grCot.DblClick
        If CR_f76ChecaUsrPriv(lsUsrPrivInd, crAlteracao, 0) Then
            With grCot
                .Col = 0
                If .Text = "" Then
                    CRTBAR1.CR_ClicaBotao(crTBCancela)
                Else
                    dDataIniPA = .Text

                    .Col = 2
                    iNroPeriodo = .Text
                    P_hdjNroPeriodo = .Text
                    .Col = 10
                    lblObservacao.Caption = .Text
                    CRTBAR1.CR_ClicaBotao(crTBEdita)
                    CRTBAR1.CR_SetBarra("2112101")
                End If
            End With
        End If

    End Sub

    ''' <summary>
    ''' Handles each toolbar button by its Key; errors jump to the label at the end of the method.
    ''' </summary>
    Private Sub CRTBAR1_Clicado(ByVal Button As Object) Handles CRTBAR1.Clicado
        On Error GoTo Erro_CRTBAR1_Clicar

        Dim dtAux As Object = Nothing

        Select Case Button.Key
            Case "SAI" 'Volta LPA
                Unload6(Me)
            Case "INCLUI"
                ' Insert clears the edit panel, then proposes company, branch, unit and period
                ' dates for the selected person.
                If CR_f76ChecaUsrPriv(lsUsrPrivInd, crAlteracao, 0) = False Then Exit Sub

                frEdicao.Visible = True
                frEdicao.Caption = "Inclusão"
                frEdicao.ZOrder(0)

                txeDataIniPA.Enabled = True
                txNroPeriodo.Enabled = True

                ' The flag covers only the clearing; the assignments that follow fire their Change
                ' handlers with it False, which enables Save and Cancel.
                lfLoading = True
                txeDataIniPA.Text = ""
                txeDataFimPA.Text = ""
                txNroPeriodo.Text = ""
                txeDataIniPDesc.Text = ""
                txeDataFimPDesc.Text = ""
                txNroDias.Text = ""
                txDiasSaldo.Text = ""
                txObservacao.Text = ""
                lfLoading = False

                txCodEmpresa.Text = HSIS.CodEmpresa
                txNroFilial.Text = P_hdjNroFilial
                txCodLotacao.Text = oModObj.CR_fGetCodLotPessoa(lCodPessoa)
                lbDenominacao.Caption = oModObj.CR_f77GetNomeLotacao(HSIS.CodEmpresa, txCodLotacao.Text)

                ' No prior record: the period starts at the admission date and is numbered 1, and
                ' the end date is left blank for the user.
                If IsDate6(dtIniUltPA) = False Then
                    dtAdm = oModObj.CR_fGetDtAdm(lCodPessoa)
                    txeDataIniPA.Text = dtAdm
                    txNroPeriodo.Text = 1
                Else
                    ' Traced: with vSaldoAnt at 20, a latest period from day D gives a proposal
                    ' one year later with number 1; any other balance repeats the latest period's
                    ' dates with iNroPeriodo plus 1, so a previous period 2 gives 3.
                    If vSaldoAnt = 20 Then
                        'O último período já acabou, portanto chuta para o próximo
                        txeDataIniPA.Text = DateAdd6("yyyy", 1, dtIniUltPA)
                        txeDataFimPA.Text = DateAdd6("yyyy", 1, dtFimUltPA)
                        txNroPeriodo.Text = 1
                    Else
                        txeDataIniPA.Text = dtIniUltPA
                        txeDataFimPA.Text = dtFimUltPA
                        ' iNroPeriodo is overwritten by every row click, so after a click the
                        ' proposed number follows that row and not the latest record.
                        txNroPeriodo.Text = iNroPeriodo + 1
                    End If
                End If


                grCot.Enabled = False
                liModoEdicao = 1
                CRMATR1.CR_iBloqueado = True
                CRTBAR1.CR_SetBarra("2221102")
            Case "EDITA"
                If CR_f76ChecaUsrPriv(lsUsrPrivInd, crAlteracao, 0) = False Then Exit Sub

                ' The flag is held through the whole fill, so the rest-date Change handlers do not
                ' recompute days or balance and the stored balance is shown as it is.
                lfLoading = True
                CRTBAR1.CR_SetBotao(crTBExclui, 1)
                With oHist
                    .CodPessoa = lCodPessoa
                    .DataIniPA = dDataIniPA
                    .NroPeriodo = iNroPeriodo
                    ' Unlike sMostraGrid, which sets only CodPessoa with TotalSet True and walks
                    ' records with LeProximo, this sets the full key with TotalSet False and reads
                    ' a single record.
                    .TotalSet = False
                    .MontaSet()

                    If .Retorno = 0 Then
                        frEdicao.Visible = True
                        frEdicao.Caption = "Edição"
                        frEdicao.ZOrder(0)
                        grCot.Enabled = False

                        txeDataIniPA.Text = Format6(.DataIniPA, "dd/mm/yyyy", 0, 0)
                        txeDataFimPA.Text = Format6(.DataFimPA, "dd/mm/yyyy", 0, 0)
                        txNroPeriodo.Text = .NroPeriodo
                        ' Rest days count both ends: a period from the 10th to the 19th gives 9
                        ' plus 1, so 10 days.
                        txNroDias.Text = DateDiff6("d", .DataIniPDesc, .DataFimPDesc) + 1
                        txDiasSaldo.Text = .Saldo
                        ' Adding the record's own days back rebuilds the balance before this
                        ' record: a stored balance of 15 with 10 days gives 25, so unchanged dates
                        ' reproduce 15 on save.
                        vSaldoAnt = .Saldo + CDbl(txNroDias.Text)
                        txeDataIniPDesc.Text = Format6(.DataIniPDesc, "dd/mm/yyyy", 0, 0)
                        txeDataFimPDesc.Text = Format6(.DataFimPDesc, "dd/mm/yyyy", 0, 0)
                        txObservacao.Text = .Observacao1 & .Observacao2
                        txCodEmpresa.Text = .CodEmpresa
                        txNroFilial.Text = .NroFilial
                        txCodLotacao.Text = .CodLotacao
                        lbDenominacao.Caption = oModObj.CR_f77GetNomeLotacao(HSIS.CodEmpresa, txCodLotacao.Text)

                        ' Start date and period number form the key, so they are locked while
                        ' editing.
                        txeDataIniPA.Enabled = False
                        txNroPeriodo.Enabled = False
                    End If
                End With
                CRTBAR1.CR_SetBarra("2222102")
                CRMATR1.CR_iBloqueado = True
                lfLoading = False
            Case "EXCLUI"
                If CR_f76ChecaUsrPriv(lsUsrPrivInd, crExclusao, 0) = False Then Exit Sub

                ' Deletion goes ahead only when the confirmation dialog does not return No.
                If oErr.CR_ExibeErros(12, "", 292, "Confirmação", 1) = MsgBoxResult.No Then Exit Sub

                With oHist
                    .CodPessoa = lCodPessoa
                    .DataIniPA = dDataIniPA
                    .NroPeriodo = iNroPeriodo
                    .Exclui()
                    If .Retorno = 0 Then
                        Call CRTBAR1.CR_ClicaBotao(crTBCancela)
                        oAudit.CR_Registra("Hist. Descanso PJ/Exclui/Matr: " & lMatricula)
                        sMostraGrid()
                    End If
                End With
            Case "SALVA"
                If CR_f76ChecaUsrPriv(lsUsrPrivInd, crAlteracao, 0) = False Then Exit Sub

                ' Checks run in order; each failure shows a message, moves focus to the field and
                ' stops, so only the first problem is reported.
                If oLib.CR_fIsDate(txeDataIniPA.FormattedText) = False Then
                    Call oErr.CR_ExibeErros(22, "", 16, "Crítica", 1)
                    txeDataIniPA.SetFocus()
                    Exit Sub
                End If

                If oLib.CR_fIsDate(txeDataFimPA.FormattedText) = False Then
                    Call oErr.CR_ExibeErros(22, "", 16, "Crítica", 1)
                    txeDataFimPA.SetFocus()
                    Exit Sub
                End If

                ' Zero or negative day differences are rejected, so the end has to fall at least
                ' one day after the start.
                If (DateDiff6("d", txeDataIniPA.FormattedText, txeDataFimPA.FormattedText) <= 0) Then
                    Call oErr.CR_Msg(238, 16, "Crítica")
                    txeDataIniPA.SetFocus()
                    Exit Sub
                End If

                ' The end must be the start plus one year minus one day: a period starting on the
                ' 10th of a month must end on the 9th of that month a year later.
                dtAux = DateAdd6("d", -1, DateAdd6("yyyy", 1, txeDataIniPA.FormattedText))
                If DateDiff6("d", txeDataFimPA.FormattedText, dtAux) <> 0 Then
                    MsgBox6("O período aquisitivo não corresponde ao período de um ano!", 16, "Crítica")
                    txeDataIniPA.SetFocus()
                    Exit Sub
                End If

                If Trim(txNroPeriodo.Text) = "" Then
                    Call oErr.CR_ExibeErros(24, "", 16, "Crítica", 1)
                    txNroPeriodo.SetFocus()
                    Exit Sub
                End If

                If oLib.CR_fIsDate(txeDataIniPDesc.FormattedText) = False Then
                    Call oErr.CR_ExibeErros(22, "", 16, "Crítica", 1)
                    txeDataIniPDesc.SetFocus()
                    Exit Sub
                End If

                If oLib.CR_fIsDate(txeDataFimPDesc.FormattedText) = False Then
                    Call oErr.CR_ExibeErros(22, "", 16, "Crítica", 1)
                    txeDataFimPDesc.SetFocus()
                    Exit Sub
                End If

                If (DateDiff6("d", txeDataIniPDesc.FormattedText, txeDataFimPDesc.FormattedText) <= 0) Then
                    Call oErr.CR_Msg(238, 16, "Crítica")
                    txeDataIniPDesc.SetFocus()
                    Exit Sub
                End If

                If IsNumeric6(Trim(txNroDias.Text)) = False Then
                    Call oErr.CR_ExibeErros(24, "", 16, "Crítica", 1)
                    txNroDias.SetFocus()
                    Exit Sub
                Else
                    ' The typed days must equal the day difference plus 1, the same count the
                    ' rest-date Change handlers write.
                    If (DateDiff6("d", txeDataIniPDesc.FormattedText, txeDataFimPDesc.FormattedText) + 1) <> CDbl(txNroDias.Text) Then
                        MsgBox6("Os dias de descanso não correspondem à diferença entre as datas do período de descanso!", 16, "Crítica")
                        txeDataIniPDesc.SetFocus()
                        Exit Sub
                    End If
                End If

                If IsNumeric6(Trim(txDiasSaldo.Text)) = False Then
                    Call oErr.CR_ExibeErros(24, "", 16, "Crítica", 1)
                    txDiasSaldo.SetFocus()
                    Exit Sub
                Else
                    ' The typed balance must equal vSaldoAnt minus the days: with vSaldoAnt 25 and
                    ' 10 days, only 15 passes.
                    If (vSaldoAnt - CDbl(txNroDias.Text)) <> CDbl(txDiasSaldo.Text) Then
                        MsgBox6("Os dias de descanso não correspondem à diferença entre as datas do período de descanso!", 16, "Crítica")
                        txDiasSaldo.SetFocus()
                        Exit Sub
                    End If
                End If

                ' The three code checks move focus to the picklist button with the matching index,
                ' 0, 5 or 6, the same indices cmdPLst1_Click handles.
                If Trim(txCodLotacao.Text) = "" Then
                    Call oErr.CR_Msg(24, 64, "Crítica")
                    cmdPLst1(0).SetFocus()
                    Exit Sub
                End If

                If Trim(txCodEmpresa.Text) = "" Then
                    Call oErr.CR_Msg(24, 64, "Crítica")
                    cmdPLst1(5).SetFocus()
                    Exit Sub
                End If

                If Trim(txNroFilial.Text) = "" Then
                    Call oErr.CR_Msg(24, 64, "Crítica")
                    cmdPLst1(6).SetFocus()
                    Exit Sub
                End If

                With oHist
                    .CodPessoa = lCodPessoa
                    .DataIniPA = txeDataIniPA.FormattedText
                    .DataFimPA = txeDataFimPA.FormattedText
                    .NroPeriodo = CShort(txNroPeriodo.Text)
                    .Saldo = CDbl(txDiasSaldo.Text)
                    .DataIniPDesc = txeDataIniPDesc.FormattedText
                    .DataFimPDesc = txeDataFimPDesc.FormattedText
                    ' The observation is split into two 250-character halves; characters past the
                    ' 500th go into neither field.
                    .Observacao1 = Strings.Left(txObservacao.Text, 250)
                    .Observacao2 = Mid(txObservacao.Text, 251, 250)
                    .CodEmpresa = txCodEmpresa.Text
                    .NroFilial = CShort(txNroFilial.Text)
                    .CodLotacao = txCodLotacao.Text

                    ' BuscaChave is called on oHist just before Salva, once all the fields above
                    ' are set.
                    Call .BuscaChave()
                    Call .Salva(liModoEdicao)

                    ' Above 2 an error is shown; 0 audits and reloads; 1 and 2 neither show an
                    ' error nor reload, and the panel stays open.
                    If .Retorno > 2 Then
                        Call oErr.CR_ExibeErros(.Retorno, "", 16, "Salva", 1)
                    Else
                        If .Retorno = 0 Then
                            oAudit.CR_Registra("Hist. Descanso PJ/" & IIf(liModoEdicao = 1, "Inclui", "Edita") & "/Matr: " & lMatricula)
                            ' Cancel closes the panel before the reload; sMostraGrid clicks Cancel
                            ' again when it finishes.
                            Call CRTBAR1.CR_ClicaBotao(crTBCancela)
                            sMostraGrid()
                        End If
                    End If
                End With
            Case "CANCELA"
                ' An edit took the edited record's balance, so the latest one is put back for
                ' the next insert.
                vSaldoAnt = vSaldoUltPA
                ' Closes the panel, unlocks grid and selector and restores the toolbar; it is also
                ' the reset that sMostraGrid, grid clicks on blank rows, delete and save run.
                frEdicao.Visible = False
                liModoEdicao = 0
                grCot.Enabled = True
                CRTBAR1.CR_SetBarra("1222201")
                CRMATR1.CR_iBloqueado = False
                lblObservacao.Caption = ""
            Case "IMPRIME"
                If CR_f76ChecaUsrPriv(lsUsrPrivInd, crImpressao, 0) = False Then Exit Sub

                ' Opens the print form, then lets pending events run and repaints this form.
                f77HistPerDescPJurImp.Show()
                DoEvents6()
                Refresh()
        End Select

        Exit Sub

Erro_CRTBAR1_Clicar:
        Call oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Operação", 0)
        ' After the error message, a failed save stops there, so nothing is saved with values it
        ' could not read. The other buttons go on with the statement after the one that failed.
        If Button.Key = "SALVA" Then Exit Sub
        Resume Next
        Resume
    End Sub

    ''' <summary>
    ''' Reloads the grid for lCodPessoa and stores the first record's balance, dates and period
    ''' number for later inserts and their balance checks.
    ''' </summary>
    Private Sub sMostraGrid()
        On Error GoTo Erro_Sub

        Dim lCnt As Short
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
        With grCot
            ' Clearing to one row drops the previous person's rows before the count is rebuilt
            ' from the height, with a different divisor from Form_Load's.
            .Rows = 1
            .Rows = .Height / 235

            With oHist
                .CodPessoa = lCodPessoa
                .TotalSet = True
                .MontaSet()

                If .Retorno <> 0 Then
                    'Não tem historico de ferias da pessoa
                    vSaldoAnt = 20
                    dtIniUltPA = ""
                    dtFimUltPA = ""
                    iNroPeriodo = 0
                Else
                    ' These values come from the first record MontaSet returns, before the
                    ' loop. They feed the proposed dates on insert and its balance checks on
                    ' save.
                    vSaldoAnt = .Saldo
                    ' A zero balance is also turned into 20, which makes the next insert propose
                    ' the following year with period 1.
                    If vSaldoAnt = 0 Then vSaldoAnt = 20
                    dtIniUltPA = .DataIniPA
                    dtFimUltPA = .DataFimPA
                    iNroPeriodo = .NroPeriodo

                    lCnt = 1
                    ' Writes one grid row per record, advancing oHist with LeProximo until Retorno
                    ' stops being 0.
                    Do While .Retorno = 0
                        grCot.Row = lCnt

                        grCot.Col = 0
                        grCot.ColAlignment(0) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
                        grCot.Text = Format6(.DataIniPA, "dd/mm/yyyy", 0, 0)

                        grCot.Col = 1
                        grCot.ColAlignment(1) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
                        grCot.Text = Format6(.DataFimPA, "dd/mm/yyyy", 0, 0)

                        grCot.Col = 2
                        grCot.ColAlignment(2) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
                        grCot.Text = .NroPeriodo

                        grCot.Col = 3
                        grCot.ColAlignment(3) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
                        grCot.Text = DateDiff6("d", .DataIniPDesc, .DataFimPDesc)

                        grCot.Col = 4
                        grCot.ColAlignment(4) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
                        grCot.Text = .Saldo

                        grCot.Col = 5
                        grCot.ColAlignment(5) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
                        grCot.Text = Format6(.DataIniPDesc, "dd/mm/yyyy", 0, 0)

                        grCot.Col = 6
                        grCot.ColAlignment(6) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
                        grCot.Text = Format6(.DataFimPDesc, "dd/mm/yyyy", 0, 0)

                        grCot.Col = 7
                        grCot.ColAlignment(7) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
                        grCot.Text = .CodEmpresa

                        grCot.Col = 8
                        grCot.ColAlignment(8) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
                        grCot.Text = .NroFilial

                        grCot.Col = 9
                        grCot.ColAlignment(9) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
                        grCot.Text = .CodLotacao

                        grCot.Col = 10
                        ' Hidden column 10 keeps both observation halves joined, for the row click
                        ' handlers to show.
                        grCot.Text = .Observacao1 & .Observacao2

                        lCnt = lCnt + 1
                        ' Grows the grid when the next row would fall past the end: with 20 rows,
                        ' writing row 19 sets Rows to 21, so a blank row always follows the data.
                        If lCnt > (grCot.Rows - 1) Then grCot.Rows = lCnt + 1
                        .LeProximo()
                        ' Lets the form repaint and handle input during long loads.
                        DoEvents6()
                    Loop
                End If
            End With
        End With

Fim_Sub:
        ' Reached on success and on error alike. It keeps the latest balance for Cancel to put
        ' back, and always resets the edit panel, toolbar and selector lock through the Cancel
        ' button.
        vSaldoUltPA = vSaldoAnt
        Call CRTBAR1.CR_ClicaBotao(crTBCancela)
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Exit Sub

Erro_Sub:
        Call oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Exibição da Tela", 0)
        Resume Fim_Sub
    End Sub

    ''' <summary>
    ''' Status False means nothing was picked, so only the pointer is reset; company and branch
    ''' receive just the code, while the unit also sets its name.
    ''' </summary>
    Private Sub PL1_Change(ByVal Indice As Short, ByVal Status As Boolean) Handles PL1.Change
        If Status = False Then
            Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
            Exit Sub
        End If

        Select Case Indice
            Case 0
                'Lotação
                txCodLotacao.Text = CStr(PL1.Retorno1)
                lbDenominacao.Caption = CStr(PL1.Retorno2)
            Case 5
                'Empresa
                txCodEmpresa.Text = CStr(PL1.Retorno1)
            Case 6
                'Filial
                txNroFilial.Text = CStr(PL1.Retorno1)
        End Select

        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
    End Sub

    ''' <summary>
    ''' Each plain Change handler enables Save and Cancel only when the text was not set by code
    ''' under lfLoading.
    ''' </summary>
    Private Sub txCodEmpresa_Change() Handles txCodEmpresa.Change
        If lfLoading = False Then
            CRTBAR1.CR_SetBotao(crTBSalva, 1)
            CRTBAR1.CR_SetBotao(crTBCancela, 1)
        End If
    End Sub

    Private Sub txCodLotacao_Change() Handles txCodLotacao.Change
        If lfLoading = False Then
            CRTBAR1.CR_SetBotao(crTBSalva, 1)
            CRTBAR1.CR_SetBotao(crTBCancela, 1)
        End If
    End Sub

    Private Sub txDiasSaldo_Change() Handles txDiasSaldo.Change
        If lfLoading = False Then
            CRTBAR1.CR_SetBotao(crTBSalva, 1)
            CRTBAR1.CR_SetBotao(crTBCancela, 1)
        End If
    End Sub

    Private Sub txeDataFimPA_Change() Handles txeDataFimPA.Change
        If lfLoading = False Then
            CRTBAR1.CR_SetBotao(crTBSalva, 1)
            CRTBAR1.CR_SetBotao(crTBCancela, 1)
        End If
    End Sub

    ''' <summary>
    ''' Identical to txeDataIniPDesc_Change, so editing either rest date recomputes the days and
    ''' balance.
    ''' </summary>
    Private Sub txeDataFimPDesc_Change() Handles txeDataFimPDesc.Change
        If lfLoading = False Then
            ' A length of 8 in ClipText means the masked date has all its digits; shorter input is
            ' left alone.
            If Len6(txeDataIniPDesc.ClipText) = 8 Then
                If oLib.CR_fIsDate(txeDataIniPDesc.FormattedText) = False Then
                    Call oErr.CR_ExibeErros(22, "", 16, "Crítica", 1)
                    txeDataIniPDesc.SetFocus()
                    Exit Sub
                End If
            End If

            If Len6(txeDataFimPDesc.ClipText) = 8 Then
                If oLib.CR_fIsDate(txeDataFimPDesc.FormattedText) = False Then
                    Call oErr.CR_ExibeErros(22, "", 16, "Crítica", 1)
                    txeDataFimPDesc.SetFocus()
                    Exit Sub
                End If
            End If

            ' Only when both dates are complete and valid are days and balance filled: 10th to
            ' 19th gives 10 days, and with vSaldoAnt 25 the balance 15.
            If Len6(txeDataIniPDesc.ClipText) = 8 And Len6(txeDataFimPDesc.ClipText) = 8 Then
                If oLib.CR_fIsDate(txeDataIniPDesc.FormattedText) And oLib.CR_fIsDate(txeDataFimPDesc.FormattedText) Then
                    If (DateDiff6("d", txeDataIniPDesc.FormattedText, txeDataFimPDesc.FormattedText) <= 0) Then
                        Call oErr.CR_Msg(238, 16, "Crítica")
                        txeDataIniPDesc.SetFocus()
                        Exit Sub
                    Else
                        txNroDias.Text = CStr(DateDiff6("d", txeDataIniPDesc.FormattedText, txeDataFimPDesc.FormattedText) + 1)
                        ' These assignments fire the txNroDias and txDiasSaldo Change handlers,
                        ' which only enable Save and Cancel.
                        txDiasSaldo.Text = vSaldoAnt - CDbl(txNroDias.Text)
                    End If
                End If
            End If

            CRTBAR1.CR_SetBotao(crTBSalva, 1)
            CRTBAR1.CR_SetBotao(crTBCancela, 1)
        End If
    End Sub

    Private Sub txeDataIniPA_Change() Handles txeDataIniPA.Change
        If lfLoading = False Then
            CRTBAR1.CR_SetBotao(crTBSalva, 1)
            CRTBAR1.CR_SetBotao(crTBCancela, 1)
        End If
    End Sub

    Private Sub txeDataIniPDesc_Change() Handles txeDataIniPDesc.Change
        If lfLoading = False Then
            If Len6(txeDataIniPDesc.ClipText) = 8 Then
                If oLib.CR_fIsDate(txeDataIniPDesc.FormattedText) = False Then
                    Call oErr.CR_ExibeErros(22, "", 16, "Crítica", 1)
                    txeDataIniPDesc.SetFocus()
                    Exit Sub
                End If
            End If

            If Len6(txeDataFimPDesc.ClipText) = 8 Then
                If oLib.CR_fIsDate(txeDataFimPDesc.FormattedText) = False Then
                    Call oErr.CR_ExibeErros(22, "", 16, "Crítica", 1)
                    txeDataFimPDesc.SetFocus()
                    Exit Sub
                End If
            End If

            If Len6(txeDataIniPDesc.ClipText) = 8 And Len6(txeDataFimPDesc.ClipText) = 8 Then
                If oLib.CR_fIsDate(txeDataIniPDesc.FormattedText) And oLib.CR_fIsDate(txeDataFimPDesc.FormattedText) Then
                    If (DateDiff6("d", txeDataIniPDesc.FormattedText, txeDataFimPDesc.FormattedText) <= 0) Then
                        Call oErr.CR_Msg(238, 16, "Crítica")
                        txeDataIniPDesc.SetFocus()
                        Exit Sub
                    Else
                        txNroDias.Text = CStr(DateDiff6("d", txeDataIniPDesc.FormattedText, txeDataFimPDesc.FormattedText) + 1)
                        txDiasSaldo.Text = vSaldoAnt - CDbl(txNroDias.Text)
                    End If
                End If
            End If

            CRTBAR1.CR_SetBotao(crTBSalva, 1)
            CRTBAR1.CR_SetBotao(crTBCancela, 1)
        End If
    End Sub

    Private Sub txNroDias_Change() Handles txNroDias.Change
        If lfLoading = False Then
            CRTBAR1.CR_SetBotao(crTBSalva, 1)
            CRTBAR1.CR_SetBotao(crTBCancela, 1)
        End If
    End Sub

    ''' <summary>
    ''' Enter is swallowed, and a period typed is turned into a comma.
    ''' </summary>
    Private Sub txNroDias_KeyPress(ByRef KeyAscii As Short) Handles txNroDias.KeyPress
        If KeyAscii = 13 Then KeyAscii = 0
        If KeyAscii = 46 Then KeyAscii = 44

    End Sub

    Private Sub txNroFilial_Change() Handles txNroFilial.Change
        If lfLoading = False Then
            CRTBAR1.CR_SetBotao(crTBSalva, 1)
            CRTBAR1.CR_SetBotao(crTBCancela, 1)
        End If
    End Sub

    Private Sub txObservacao_Change() Handles txObservacao.Change
        If lfLoading = False Then
            CRTBAR1.CR_SetBotao(crTBSalva, 1)
            CRTBAR1.CR_SetBotao(crTBCancela, 1)
        End If
    End Sub

    ''' <summary>
    ''' Sets the selector's filters and starts it; if CR_fStartMATRIC returns False the form closes.
    ''' </summary>
    Private Sub f77HistPerDescPJur_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        With MATRIC
            .Cadastro = crCadCadastrado
            .Pessoa = crPessoaJuridica
            .Situacao = crTodas
            .PermiteSelecao = True
        End With

        If Not CR_fStartMATRIC(CRMATR1) Then
            Close()
        End If
    End Sub

    ''' <summary>
    ''' Sends picklist errors to oErr.CR_TrataErros and resets the pointer left by the lookup.
    ''' </summary>
    Private Sub PL1_TrapError(ByVal Tipo As Short, ByVal CodErro As Integer, ByVal Descricao As String, ByVal OndeOcorreu As String) Handles PL1.TrapError
        Call oErr.CR_TrataErros(CodErro, Descricao, 16, "Picklist")
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
    End Sub
End Class
