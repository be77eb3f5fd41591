' Maintains a person's lotação history: a person is picked in CRMATR1, their records are listed in
' grCot, and one record at a time is included, edited or deleted in the frEdicao frame. Control
' flows from CRMATR1_Resposta, which copies the chosen person into the P_hlt globals and calls
' sMostraGrid, to the grid click handlers, which copy the row's date and code into the edit
' fields, and then to the toolbar handler, which uses those fields as the record key. Every
' database step goes through oHstLot, whose key properties are set again before each MontaSet,
' Salva or Exclui. A second record object adds an observation only when HSIS.CustomID is
' "CST0068", and "CST0139" widens the grid to 12 columns. The fLoading flag stops the Change
' handlers from resetting the toolbar while code fills the fields.
Imports CRLib80

Imports VBLibrary
Imports VBLibrary.VB6
Imports VBLibrary.VB6Type
Imports VBLibrary.VB6Methods


Partial Friend Class f76HistoricoLotacao

    ''' <summary>
    ''' One record object serves the grid listing, the single-record load, the save and the delete,
    ''' so each caller sets CodPessoa, DataEntrada and CodLotacao itself before using it.
    ''' </summary>
    Private oHstLot As New o76HistoricoLotacao
    ''' <summary>
    ''' Created and connected in Form_Load; read and written only in the branches where
    ''' HSIS.CustomID is "CST0068".
    ''' </summary>
    Private o76HistoricoLotacaoCompelementar As o76HistoricoLotacaoCompelementar
    ''' <summary>
    ''' True while Form_Load or the EDITA branch fills controls, so the Change handlers skip their
    ''' toolbar update; the toolbar error handler clears it too.
    ''' </summary>
    Private fLoading As Boolean
    ''' <summary>
    ''' Read once in Form_Load from A_ADM.A_Priv.HistLotac and passed to every CR_f76ChecaUsrPriv
    ''' call in this form.
    ''' </summary>
    Private lsUsrPrivInd As String = ""
    ''' <summary>
    ''' Set to 1 by INCLUI and to 0 by EDITA and CANCELA; SALVA passes it to Salva and uses it to
    ''' pick "Inclui" or "Edita" in the audit text.
    ''' </summary>
    Private iModoEdicao As Short
    Private dDataEntrada As Object
    Private LotacMask As String = ""
    ''' <summary>
    ''' Indexed by grid row and filled by sMostraGrid, so EXCLUI can read the code of the row that
    ''' is selected.
    ''' </summary>
    Private vtCodLotac() As String
    Private vtCnpjCei() As String
    ''' <summary>
    ''' The CNPJ pair is filled by CR_fGetMascEdicao with code 4 and the CEI pair with code 5 in
    ''' Form_Load; the Format strings are used for display and the Mask strings for typing in
    ''' txeCampo.
    ''' </summary>
    Private CgcFormat As String = ""
    Private CgcMask As String = ""
    Private CEIFormat As String = ""
    Private CeiMask As String = ""

    ''' <summary>
    ''' The code uses indexes 0, 1, 5 and 6 on cmdPLst1, and cmdPLst1_Click and PL1_Change expect
    ''' these same values.
    ''' </summary>
    Public cmdPLst1 As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)
    Public opOpc As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponents()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub InitializeComponents()
        MyBase.ObjectIsInitializing = True
        InitializeComponent()
        cmdPLst1 = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)(New VBLibrary.VB6CommandButton() {cmdPLst1_001, cmdPLst1_000, cmdPLst1_005, cmdPLst1_006})
        opOpc = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {opOpc_001, opOpc_000})
        MyBase.ObjectIsInitializing = False
    End Sub

    ''' <summary>
    ''' Sets up the shared picklist PL1 for the pressed button and opens it. Indice is stored so
    ''' that PL1_Change knows which field receives the result. Case 1 keeps the default
    ''' character-table type, while cases 0, 5 and 6 switch to the DB type and give fields and ORDER
    ''' BY clauses. Any other index opens with only the default type set.
    ''' </summary>
    Private Sub cmdPLst1_Click(ByRef Index As Short)

        PL1.Indice = Index
        PL1.Tipo = CRPLst80.crEnumTipoPickList.crPickListCarac

        Select Case Index

            Case 0
                PL1.Tipo = CRPLst80.crEnumTipoPickList.crPickListDB
                PL1.Titulo = "Lotação"
                PL1.Campo1 = "lotCodLotacao"
                PL1.Campo2 = "lotDenominacao"
                ' Single quotes are doubled so that a quote in the company code cannot end the SQL
                ' literal. Only rows with lotTipoLotacao = 0 are offered.
                PL1.Sql = "LOTACAO WHERE lotCodEmpresa='" & Replace(P_EmpLotac, "'", "''") & "' AND lotTipoLotacao = 0"
                PL1.SqlOrdCod = "ORDER BY lotCodLotacao ASC"
                PL1.SqlOrdAlfa = "ORDER BY lotDenominacao ASC"

            Case 1
                ' For the character-table type, Sql holds only the table name; EDITA reads
                ' descriptions from the same TPMOTMOV table.
                PL1.Sql = "TPMOTMOV"
                PL1.Titulo = "Tipos de Movimentação"

            Case 5
                PL1.Tipo = CRPLst80.crEnumTipoPickList.crPickListDB
                PL1.Titulo = "Empresas"
                PL1.Campo1 = "empCodEmpresa"
                PL1.Campo2 = "empRazaoSocial"
                PL1.Sql = "EMPRESA"
                PL1.SqlOrdCod = "ORDER BY empCodEmpresa ASC"
                PL1.SqlOrdAlfa = "ORDER BY empRazaoSocial ASC"

            Case 6
                PL1.Tipo = CRPLst80.crEnumTipoPickList.crPickListDB
                PL1.Titulo = "Filiais"
                PL1.Campo1 = "filNroFilial"
                PL1.Campo2 = "filNomeFilial"
                ' Branches are filtered by the company currently typed in txCodEmpresa, so the
                ' company must be filled before this list is useful. Only rows whose filHabilitado
                ' is null or 0 are offered.
                PL1.Sql = "FILIAL WHERE filCodEmpresa='" & Replace(Me.txCodEmpresa.Text, "'", "''") & "' AND (filHabilitado Is Null OR filHabilitado = 0)"
                PL1.SqlOrdCod = "ORDER BY filNroFilial ASC"
                PL1.SqlOrdAlfa = "ORDER BY filNomeFilial ASC"

        End Select

        ' The choice comes back through PL1_Change, with the Indice set above.
        PL1.Ativa()

    End Sub


    Private Sub CRMATR1_Erro(ByVal CodErro As Integer, ByVal Descricao As String, ByVal Onde As String, ByVal Tipo As Short) Handles CRMATR1.Erro

        CR77Lib.oErr.CR_ExibeErros(CodErro, Descricao, 16, Onde, Tipo)

    End Sub


    ''' <summary>
    ''' On a true Status, copies the selected person's keys into the P_hlt globals and lists their
    ''' records. Otherwise it empties the grid, sets the globals to -1, -1 and 0, and starts the
    ''' selector again with Candidato set to 0.
    ''' </summary>
    Private Sub CRMATR1_Resposta(ByVal Status As Boolean) Handles CRMATR1.Resposta

        ' Lets pending window messages run before the grid is rebuilt.
        DoEvents6()

        If Status Then

            P_hltCodPessoa = CRMATR1.CR_oCodPessoa
            P_hltCodAgrupMatr = CRMATR1.CR_oCodAgrupMatr
            P_hltNroMatrExterno = CRMATR1.CR_oMatricula
            P_hltNroFilial = CRMATR1.CR_oNroFilial

            sMostraGrid()

        Else

            Me.MousePointer = vbHourglass

            ' Setting Rows to 1 removes every data row, and the next line refills it with the
            ' number of blank rows that fit at 230 twips each. For example, a height of 4600 gives
            ' 20 rows.
            Me.grCot.Rows = 1
            Me.grCot.Rows = Me.grCot.Height / 230

            P_hltCodPessoa = -1
            P_hltNroMatrExterno = -1
            P_hltNroFilial = 0

            Me.CRTBAR1.CR_SetBarra("2222201")

            CRLibMatric.MATRIC.Candidato = 0

            CR_fStartMATRIC(Me.CRMATR1)

            Me.MousePointer = vbDefault

        End If

    End Sub

    ''' <summary>
    ''' Dispatches toolbar buttons by Key. A runtime error jumps to SubErro, which clears fLoading,
    ''' shows the error and resumes at SubSai to reset the pointer. The early Exit Sub after a
    ''' failed privilege check does not pass through SubSai.
    ''' </summary>
    Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado

        On Error GoTo SubErro

        Select Case Button.Key

            Case "SAI"
                Unload6(Me)
                Exit Sub

            Case "INCLUI"

                ' INCLUI, EDITA and SALVA all check crPrvInclusao; EXCLUI checks crPrvExclusao and
                ' IMPRIME checks crPrvImpressao.
                If Not (CR_f76ChecaUsrPriv(lsUsrPrivInd, crPrvInclusao, 0)) Then Exit Sub

                ' sLimpaTela disables txeData, so it is enabled again below because a new record
                ' needs its date typed in.
                sLimpaTela()

                iModoEdicao = 1

                frEdicao.Caption = "Inclusão"
                frEdicao.Visible = True

                frEdicao.ZOrder(0)

                grCot.Enabled = False

                txeData.Enabled = True

                cmdPLst1(0).Enabled = True

                ' Company comes from HSIS, branch and matrícula come from the person chosen in
                ' CRMATR1, and the registration number is looked up from P_hltCodPessoa.
                txCodEmpresa.Text = HSIS.CodEmpresa
                txNroFilial.Text = P_hltNroFilial
                txNroMatric.Text = P_hltNroMatrExterno
                txNroRegistro.Text = oModObj.CR_fGetNroRegistro(P_hltCodPessoa)
                txeCampo.Mask = ""
                txeCampo.Text = ""

                ' txeCampo_GotFocus reads this option to choose the CNPJ mask.
                opOpc(0).Value = True

                txeData.SetFocus()

                Me.CRTBAR1.CR_SetBarra("2222102")
                ' Keeps the person selector locked while the frame is open; CANCELA unlocks it.
                CRMATR1.CR_iBloqueado = True

            Case "EDITA"

                ' Reloads the record whose key the grid click put into txeData and txCodLotacao.
                If Not (CR_f76ChecaUsrPriv(lsUsrPrivInd, crPrvInclusao, 0)) Then Exit Sub

                iModoEdicao = 0

                ' The toolbar is switched before MontaSet, so if MontaSet returns nonzero the
                ' toolbar changes but the frame stays hidden.
                Me.CRTBAR1.CR_SetBarra("2222102")

                With oHstLot

                    .CodPessoa = P_hltCodPessoa
                    .DataEntrada = txeData.FormattedText
                    .CodLotacao = txCodLotacao.Text
                    .TotalSet = False ' Faz somente o Essencial
                    .MontaSet()

                    If .Retorno = 0 Then

                        frEdicao.Caption = "Edição"
                        frEdicao.Visible = True

                        frEdicao.ZOrder(0)

                        fLoading = True

                        grCot.Enabled = False

                        ' The date and the lotação picker are the key, so they are disabled while
                        ' an existing record is edited.
                        txeData.Enabled = False

                        cmdPLst1(0).Enabled = False

                        lbDenominacao.Caption = .Denominacao

                        txCodEmpresa.Text = .CodEmpresa
                        txNroFilial.Text = .NroFilial
                        txNroMatric.Text = .NroMatrExterno
                        txNroRegistro.Text = .NroRegistro

                        txNumeroDocumento.Text = IIf(.NroDocumento = "", "", .NroDocumento)
                        txTipoDocumento.Text = IIf(.TipoDocumento = "", "", .TipoDocumento)
                        ' Looks up the description of the numeric value of the type in TPMOTMOV;
                        ' If(...,"") shows an empty caption when the lookup returns Nothing.
                        lblTipoDocumento.Caption = If(oModObj.CR_fGetDescrCarac("TPMOTMOV", Val(txTipoDocumento.Text)), "")
                        txeDataDocumento.Text = IIf(.DataDocumento = "", "", .DataDocumento)
                        txtObservacaoDoc.Text = IIf(.ObservacaoDocumento = "", "", .ObservacaoDocumento)

                        ' The address is stored as two parts and joined here; SALVA splits it
                        ' again at 250 characters.
                        txtEndCobranca.Text = .EndCobranca & .EndCobranca1

                        ' A trimmed Reserva of 1 to 13 characters selects the CEI option (1),
                        ' while an empty value or one of 14 or more selects CNPJ (0). For example,
                        ' 12 characters gives option 1 and 14 gives option 0. sMostraGrid tests
                        ' only for less than 14, so it formats an empty value with CEIFormat.
                        If Len6(Trim$(.Reserva)) < 14 And Len6(Trim$(.Reserva)) > 0 Then
                            opOpc(1).Value = True
                            txeCampo.Text = .Reserva
                        Else
                            opOpc(0).Value = True
                            txeCampo.Text = .Reserva
                        End If

                        Select Case HSIS.CustomID

                            Case "CST0068"

                                ' Cleared first so the field stays empty when no complementary
                                ' record exists.
                                Me.txtObservacao.Text = ""

                                With o76HistoricoLotacaoCompelementar

                                    .CodPessoa = P_hltCodPessoa
                                    .DataEntrada = txeData.FormattedText
                                    .CodLotacao = txCodLotacao.Text

                                    .MontaSet()

                                    If .Retorno = 0 Then

                                        Me.txtObservacao.Text = .Observacao01

                                    End If

                                End With
                        End Select

                        fLoading = False

                        CRMATR1.CR_iBloqueado = True

                    End If

                End With

            Case "EXCLUI"

                If Not (CR_f76ChecaUsrPriv(lsUsrPrivInd, crPrvExclusao, 0)) Then Exit Sub

                ' Nothing is deleted unless the confirmation returns Yes.
                If oErr.CR_Msg(12, 292, "Exclusão") = MsgBoxResult.Yes Then

                    Me.MousePointer = vbDefault

                    With oHstLot

                        .CodPessoa = P_hltCodPessoa
                        .DataEntrada = Me.txeData.FormattedText
                        ' vtCodLotac is indexed by the same grid row numbers that sMostraGrid used
                        ' when it filled the grid.
                        .CodLotacao = vtCodLotac(Me.grCot.Row)
                        .Exclui()

                        Select Case HSIS.CustomID
                            Case "CST0068"
                                With Me.o76HistoricoLotacaoCompelementar

                                    .CodPessoa = P_hltCodPessoa
                                    .DataEntrada = Me.txeData.FormattedText
                                    .CodLotacao = Me.txCodLotacao.Text
                                    .Exclui()

                                End With
                        End Select

                        ' The inner With has ended, so this Retorno belongs to oHstLot; the audit
                        ' entry and the crTBTeclaF8 key depend only on the main deletion.
                        If .Retorno = 0 Then
                            oAudit.CR_Registra("Hist. Lotação/Exclui/Matr.: " & P_hltNroMatrExterno)
                            Me.CRTBAR1.CR_ClicaBotao(crTBTeclaF8)
                        End If

                    End With

                End If

            ' The checks run in this order: date, lotação, company, branch, matrícula and
            ' registration. The first one that fails shows message 22 or 24, focuses the control
            ' that fills the value (the picker button for picklist fields) and exits without
            ' saving.
            Case "SALVA"

                If Not (CR_f76ChecaUsrPriv(lsUsrPrivInd, crPrvInclusao, 0)) Then Exit Sub

                If Not IsDate6(Trim$(txeData.FormattedText)) Then
                    oErr.CR_Msg(22, 64, "Crítica")
                    txeData.SetFocus()
                    Exit Sub
                End If

                If Trim$(txCodLotacao.Text) = "" Then
                    oErr.CR_Msg(24, 64, "Crítica")
                    cmdPLst1(0).SetFocus()
                    Exit Sub
                End If

                If Trim$(txCodEmpresa.Text) = "" Then
                    oErr.CR_Msg(24, 64, "Crítica")
                    cmdPLst1(5).SetFocus()
                    Exit Sub
                End If

                If Trim$(txNroFilial.Text) = "" Then
                    oErr.CR_Msg(24, 64, "Crítica")
                    cmdPLst1(6).SetFocus()
                    Exit Sub
                End If

                If Trim$(txNroMatric.Text) = "" Then
                    oErr.CR_Msg(24, 64, "Crítica")
                    txNroMatric.SetFocus()
                    Exit Sub
                End If

                If Trim$(txNroRegistro.Text) = "" Then
                    oErr.CR_Msg(24, 64, "Crítica")
                    txNroRegistro.SetFocus()
                    Exit Sub
                End If

                With oHstLot

                    .CodPessoa = P_hltCodPessoa
                    .DataEntrada = txeData.FormattedText
                    .CodLotacao = txCodLotacao.Text
                    .CodEmpresa = txCodEmpresa.Text

                    .NroFilial = txNroFilial.Text
                    .NroMatrExterno = txNroMatric.Text
                    .NroRegistro = txNroRegistro.Text
                    ' This uses the same CRBiblioteca.GetTextBoxValue call that txeCampo_LostFocus
                    ' uses to test for an empty value.
                    .Reserva = CRBiblioteca.GetTextBoxValue(txeCampo)

                    .NroDocumento = txNumeroDocumento.Text
                    .TipoDocumento = txTipoDocumento.Text
                    .DataDocumento = txeDataDocumento.FormattedText
                    .ObservacaoDocumento = txtObservacaoDoc.Text

                    ' Characters 1 to 250 go to EndCobranca and 251 to 500 to EndCobranca1, and
                    ' anything past 500 is dropped. For example, a 300-character address is stored
                    ' as 250 plus 50.
                    .EndCobranca = Strings.Left(txtEndCobranca.Text, 250)
                    .EndCobranca1 = Mid(txtEndCobranca.Text, 251, 250)

                    .Salva(iModoEdicao)

                    ' A failed main save jumps to SubSai, so the complementary observation is not
                    ' saved.
                    If .Retorno <> 0 Then GoTo SubSai

                    If .Retorno = 0 Then
                        oAudit.CR_Registra("Hist. Lotação/" & If(iModoEdicao = 1, "Inclui", "Edita") & "/Matricula:" & txNroMatric.Text)
                        Me.CRTBAR1.CR_ClicaBotao(crTBTeclaF8)
                    End If

                End With

                ' MontaSet runs on the key first, and Observacao01 is set afterwards, so the typed
                ' text replaces whatever was loaded. A Retorno of 1 leads to Inclui and any other
                ' value to Edita.
                Select Case HSIS.CustomID
                    Case "CST0068"
                        With Me.o76HistoricoLotacaoCompelementar

                            .CodPessoa = P_hltCodPessoa
                            .DataEntrada = txeData.FormattedText
                            .CodLotacao = txCodLotacao.Text

                            .MontaSet()

                            .Observacao01 = txtObservacao.Text

                            If .Retorno = 1 Then
                                .Inclui()
                            Else
                                .Edita()
                            End If

                        End With
                End Select

            ' Closes the frame without saving, lists the records again, unlocks the selector and
            ' resets the mode.
            Case "CANCELA"

                frEdicao.Visible = False

                grCot.Enabled = True

                sMostraGrid()

                CRMATR1.CR_iBloqueado = False

                iModoEdicao = 0

            Case "IMPRIME"

                If Not (CR_f76ChecaUsrPriv(lsUsrPrivInd, crPrvImpressao, 0)) Then Exit Sub

                ' Show with 0 opens the print form modeless, so this form stays usable.
                f76HistoricoLotacaoImp.Show(0, Nothing)

                DoEvents6()

                Me.Refresh()

        End Select

' Common exit for the toolbar handler: the pointer is reset on both the success path and the error
' path.
SubSai:

        Me.MousePointer = vbDefault

        Exit Sub

SubErro:

        fLoading = False
        oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Operação", 0)
        Resume SubSai

    End Sub

    ''' <summary>
    ''' Connects the record objects and the picklist, lays out the grid (8 columns, or 12 for
    ''' "CST0139") and makes the form as wide as the grid. It then loads the CNPJ and CEI masks,
    ''' configures and starts the person selector, and sizes the edit frame for each custom. A
    ''' failed mask load or selector start unloads the form.
    ''' </summary>
    Private Sub Form_Load() Handles Me.Load

        setaHelpContextID(Me)

        Me.Icon = FMDI.Icon

        lsUsrPrivInd = A_ADM.A_Priv.HistLotac

        Me.CRTBAR1.CR_SetBarra("2222202")

        lbDenominacao.Caption = ""

        ' Stays 0 until CRMATR1_Resposta provides a person.
        P_hltCodPessoa = 0

        SetaConexao(oHstLot.BD)
        oHstLot.TipoBanco = HSIS.BDClasse

        grCot.Width = 13695

        grCot.Cols = 8

        If HSIS.CustomID = "CST0139" Then
            grCot.Width = 17470
            grCot.Cols = 12
        End If

        ' The form is kept 200 twips wider than the grid, whichever width was chosen above.
        Me.Width = grCot.Width + 200

        o76HistoricoLotacaoCompelementar = New o76HistoricoLotacaoCompelementar

        With o76HistoricoLotacaoCompelementar
            .BDClasse = HSIS.BDClasse
            SetaConexao(.BDConexao)
            .CustomID = HSIS.CustomID
        End With

        With PL1
            .DBClasse = HSIS.BDClasse
            SetaConexao(.DBConexao)
        End With

        Me.Left = 0
        Me.Top = 0

        Me.grCot.Rows = Me.grCot.Height / 230
        ' Only the first 8 header cells get this alignment; the 4 extra "CST0139" columns are left
        ' unaligned.
        Me.grCot.FixedAlignment(0) = 4
        Me.grCot.FixedAlignment(1) = 4
        Me.grCot.FixedAlignment(2) = 4
        Me.grCot.FixedAlignment(3) = 4
        Me.grCot.FixedAlignment(4) = 4
        Me.grCot.FixedAlignment(5) = 4
        Me.grCot.FixedAlignment(6) = 4
        Me.grCot.FixedAlignment(7) = 4

        Me.grCot.ColWidth(0) = 1125
        Me.grCot.ColWidth(1) = 2500
        Me.grCot.ColWidth(2) = 3750
        Me.grCot.ColWidth(3) = 750
        Me.grCot.ColWidth(4) = 625
        Me.grCot.ColWidth(5) = 1375
        Me.grCot.ColWidth(6) = 1375
        Me.grCot.ColWidth(7) = 1800

        If HSIS.CustomID = "CST0139" Then

            Me.grCot.ColWidth(8) = 2415
            Me.grCot.ColWidth(9) = 1375
            ' Columns 10 and 11 have zero width, so they are hidden even though sMostraGrid fills
            ' them.
            Me.grCot.ColWidth(10) = 0
            Me.grCot.ColWidth(11) = 0

        End If

        Me.grCot.Row = 0
        Me.grCot.Col = 0
        grCot.Text = "Data"
        Me.grCot.Col = 1
        grCot.Text = "Código"
        Me.grCot.Col = 2
        grCot.Text = "Denominação"
        Me.grCot.Col = 3
        grCot.Text = "Empresa"
        Me.grCot.Col = 4
        grCot.Text = "Filial"
        Me.grCot.Col = 5
        grCot.Text = "Matrícula"
        Me.grCot.Col = 6
        grCot.Text = "Nro. Registro"
        Me.grCot.Col = 7
        grCot.Text = "CNPJ/CEI Efetivos"


        If HSIS.CustomID = "CST0139" Then
            Me.grCot.Col = 8
            grCot.Text = "Número Documento"
            Me.grCot.Col = 9
            grCot.Text = "Data Documento"
            Me.grCot.Col = 10
            grCot.Text = "Tipo Documento"
            Me.grCot.Col = 11
            grCot.Text = "Observação Documento"
        End If

        ' Cleared again only on the success path further down; the failure paths unload the form
        ' instead.
        fLoading = True

        ' A result above zero shows message 30 for the CNPJ mask or 31 for the CEI mask and
        ' unloads the form, so the rest of the setup never runs without both masks.
        If oModObj.CR_fGetMascEdicao(4, "global", CgcMask, CgcFormat) > 0 Then
            oErr.CR_Msg(30, 16, "Crítica")
            Unload6(Me)
        ElseIf oModObj.CR_fGetMascEdicao(5, "global", CeiMask, CEIFormat) > 0 Then
            oErr.CR_Msg(31, 16, "Crítica")
            Unload6(Me)
        Else

            ' The selector options must be set before CR_fStartMATRIC reads them.
            With CRLibMatric.MATRIC

                .Cadastro = crCadastroAtivo
                .Pessoa = crPessoaFisica
                .Situacao = crUltimaSituacao
                .PermiteSelecao = True

            End With

            If CR_fStartMATRIC(CRMATR1) = True Then

                ' Default frame geometry; the Select below enlarges it for "CST0068" and
                ' "CST0139".
                frEdicao.Left = 1800
                frEdicao.Height = 3735
                frEdicao.Width = 5175

                ' The observation controls are hidden for every custom except "CST0068", which
                ' also makes the frame taller.
                Me.Label9.Visible = False
                Me.txtObservacao.Visible = False
                Select Case HSIS.CustomID
                    Case "CST0068"
                        frEdicao.Height = 6465
                        lbDenominacao.Width = 12975
                        Me.Label9.Visible = True
                        Me.txtObservacao.Visible = True
                    Case "CST0139"
                        frEdicao.Width = 13335
                        frEdicao.Height = 5715
                        frEdicao.Left = 240
                End Select

                fLoading = False

            Else

                Unload6(Me)

            End If

        End If

    End Sub


    Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload

        On Error Resume Next

    End Sub

    ''' <summary>
    ''' If column 0 of the clicked row is blank, raises crTBTeclaF8 and stops. Otherwise copies the
    ''' date and code, which are the key EDITA and EXCLUI use, then selects the whole row from
    ''' column 0 to the last column.
    ''' </summary>
    Private Sub grCot_Click() Handles grCot.Click

        With Me.grCot

            .Col = 0

            If Trim$(.Text) = "" Then
                Me.CRTBAR1.CR_ClicaBotao(crTBTeclaF8)
                Exit Sub
            End If

            txeData.Text = .Text

            .Col = 1
            txCodLotacao.Text = .Text

            .Col = 0
            .ColSel = .Cols - 1

        End With

        Me.CRTBAR1.CR_SetBarra("1112101")
        CRMATR1.CR_iBloqueado = True

    End Sub

    ''' <summary>
    ''' Does the same as a single click, but checks the inclusion privilege first and then starts
    ''' EDITA through the toolbar.
    ''' </summary>
    Private Sub grCot_DblClick() Handles grCot.DblClick

        With Me.grCot

            If Not (CR_f76ChecaUsrPriv(lsUsrPrivInd, crPrvInclusao, 0)) Then Exit Sub

            .Col = 0

            If Trim$(.Text) = "" Then
                Me.CRTBAR1.CR_ClicaBotao(crTBTeclaF8)
                Exit Sub
            End If

            txeData.Text = .Text

            .Col = 1
            txCodLotacao.Text = .Text

            .Col = 0
            .ColSel = .Cols - 1

            Me.CRTBAR1.CR_ClicaBotao(crTBTeclaEdita)
            CRMATR1.CR_iBloqueado = True

        End With

    End Sub

    ''' <summary>
    ''' Switching between CNPJ and CEI clears the value and sets the display Format; the edit mask
    ''' is applied later, in txeCampo_GotFocus.
    ''' </summary>
    Private Sub opOpc_Click(ByRef Index As Short)

        Select Case Index
            Case 0
                txeCampo.Mask = ""
                txeCampo.Text = ""
                txeCampo.Format = CgcFormat
            Case 1
                txeCampo.Mask = ""
                txeCampo.Text = ""
                txeCampo.Format = CEIFormat

        End Select

    End Sub

    ''' <summary>
    ''' A false Status means nothing was chosen. Indice matches the button index set in
    ''' cmdPLst1_Click, and decides which field receives Retorno1 and, where shown, the Retorno2
    ''' description.
    ''' </summary>
    Private Sub PL1_Change(ByVal Indice As Short, ByVal Status As Boolean) Handles PL1.Change

        If Not Status Then
            Me.MousePointer = vbDefault
            Exit Sub
        End If

        Select Case Indice
            Case 0
                txCodLotacao.Text = Me.PL1.Retorno1
                lbDenominacao.Caption = Me.PL1.Retorno2
            Case 1
                Me.txTipoDocumento.Text = Me.PL1.Retorno1
                Me.lblTipoDocumento.Caption = Me.PL1.Retorno2
            Case 5
                txCodEmpresa.Text = Me.PL1.Retorno1
            Case 6
                txNroFilial.Text = Me.PL1.Retorno1
        End Select

        Me.MousePointer = vbDefault

    End Sub


    Private Sub PL1_TrapError(ByVal Tipo As Short, ByVal CodErro As Integer, ByVal Descricao As String, ByVal OndeOcorreu As String) Handles PL1.TrapError

        oErr.CR_ExibeErros(CodErro, Descricao, 16, "Picklist", Tipo)

    End Sub

    ''' <summary>
    ''' Like the other Change handlers below, any user edit switches the toolbar to the editing
    ''' state unless fLoading marks the change as coming from code.
    ''' </summary>
    Private Sub txCodEmpresa_Change() Handles txCodEmpresa.Change
        If Me.fLoading Then Exit Sub
        Me.CRTBAR1.CR_SetBarra("2221102")
    End Sub


    Private Sub txCodLotacao_Change() Handles txCodLotacao.Change
        If Me.fLoading Then Exit Sub
        Me.CRTBAR1.CR_SetBarra("2221102")
    End Sub

    Private Sub txeCampo_Change() Handles txeCampo.Change
        If Me.fLoading Then Exit Sub
        Me.CRTBAR1.CR_SetBarra("2221102")

    End Sub

    ''' <summary>
    ''' Applies the mask for the selected option and clears Format, so typing happens in the mask;
    ''' opOpc_Click sets the Format again.
    ''' </summary>
    Private Sub txeCampo_GotFocus() Handles txeCampo.GotFocus
        If opOpc(0).Value = True Then
            txeCampo.Mask = CgcMask
        Else
            txeCampo.Mask = CeiMask
        End If
        txeCampo.Format = ""


    End Sub

    ''' <summary>
    ''' When no value was typed, the mask is removed and the text cleared, so an empty field shows
    ''' no mask characters.
    ''' </summary>
    Private Sub txeCampo_LostFocus() Handles txeCampo.LostFocus

        If CRBiblioteca.GetTextBoxValue(txeCampo) = "" Then
            txeCampo.Mask = ""
            txeCampo.Text = ""
        End If
    End Sub

    Private Sub txeData_Change() Handles txeData.Change
        If Me.fLoading Then Exit Sub
        Me.CRTBAR1.CR_SetBarra("2221102")
    End Sub

    Private Sub txeDataDocumento_Change() Handles txeDataDocumento.Change
        If Me.fLoading Then Exit Sub
        Me.CRTBAR1.CR_SetBarra("2221102")
    End Sub


    Private Sub txNroFilial_Change() Handles txNroFilial.Change

        If Me.fLoading Then Exit Sub
        Me.CRTBAR1.CR_SetBarra("2221102")
    End Sub

    Private Sub txNroMatric_Change() Handles txNroMatric.Change
        If Me.fLoading Then Exit Sub
        Me.CRTBAR1.CR_SetBarra("2221102")
    End Sub

    Private Sub txNroRegistro_Change() Handles txNroRegistro.Change
        If Me.fLoading Then Exit Sub
        Me.CRTBAR1.CR_SetBarra("2221102")
    End Sub

    Private Sub txNumeroDocumento_Change() Handles txNumeroDocumento.Change
        If Me.fLoading Then Exit Sub
        Me.CRTBAR1.CR_SetBarra("2221102")
    End Sub


    Private Sub txTipoDocumento_Change() Handles txTipoDocumento.Change

        If Me.fLoading Then Exit Sub
        Me.CRTBAR1.CR_SetBarra("2221102")
    End Sub

    Private Sub txtObservacao_Change() Handles txtObservacao.Change
        If Me.fLoading Then Exit Sub
        Me.CRTBAR1.CR_SetBarra("2221102")
    End Sub


    ''' <summary>
    ''' Empties the edit fields for a new entry. txeCampo and the CNPJ/CEI option are reset by
    ''' INCLUI itself, not here.
    ''' </summary>
    Private Sub sLimpaTela()

        Me.cmdPLst1.Item(0).Enabled = True
        txeData.Enabled = False
        txeData.Text = ""

        txCodLotacao.Text = ""
        lbDenominacao.Caption = ""
        txCodEmpresa.Text = ""
        txNroFilial.Text = ""
        txNroMatric.Text = ""
        txNroRegistro.Text = ""
        txtObservacao.Text = ""

        txNumeroDocumento.Text = ""
        txTipoDocumento.Text = ""
        lblTipoDocumento.Caption = ""
        txeDataDocumento.Text = ""
        txtObservacaoDoc.Text = ""

        Me.txtEndCobranca.Text = ""

    End Sub

    ''' <summary>
    ''' Lists every record of P_hltCodPessoa, one per grid row starting at row 1, while keeping each
    ''' row's code and raw Reserva in the arrays. On an error it shows the message and resets the
    ''' pointer.
    ''' </summary>
    Private Sub sMostraGrid()

        On Error GoTo SubErro

        Me.MousePointer = vbHourglass

        With grCot

            .Rows = 1
            ' This fits rows at 235 twips each, while Form_Load and CRMATR1_Resposta use 230.
            .Rows = .Height / 235

            With oHstLot

                .CodPessoa = P_hltCodPessoa
                ' TotalSet True asks MontaSet for the full listing, unlike the EDITA load, which
                ' sets it to False.
                .TotalSet = True
                .MontaSet()

                Dim iLinha As Short

                If .Retorno <> 0 Then
                    Me.CRTBAR1.CR_SetBarra("1222201")
                Else

                    ' The upper bound is the record count, and rows start at 1, so N records fill
                    ' indexes 1 to N. For example, 3 records give an array of 0 to 3, with index 0
                    ' left unused.
                    ReDim vtCodLotac(oHstLot.CalcNroRegistros())
                    ReDim vtCnpjCei(oHstLot.CalcNroRegistros())
                    iLinha = 1

                    ' LeProximo advances the record, and the loop ends when Retorno becomes
                    ' nonzero.
                    Do While .Retorno = 0

                        Me.grCot.Row = iLinha

                        Me.grCot.Col = 0
                        grCot.ColAlignment(0) = 5
                        grCot.Text = Format6(.DataEntrada, "dd/mm/yyyy", 0, 0)

                        Me.grCot.Col = 1
                        grCot.ColAlignment(1) = 2
                        grCot.Text = .CodLotacao
                        vtCodLotac(Me.grCot.Row) = .CodLotacao

                        Me.grCot.Col = 2
                        grCot.ColAlignment(2) = 2
                        grCot.Text = .Denominacao

                        Me.grCot.Col = 3
                        grCot.ColAlignment(3) = 5
                        grCot.Text = .CodEmpresa

                        Me.grCot.Col = 4
                        grCot.ColAlignment(4) = 5
                        grCot.Text = .NroFilial


                        Me.grCot.Col = 5
                        grCot.ColAlignment(5) = 5
                        grCot.Text = .NroMatrExterno

                        Me.grCot.Col = 6
                        grCot.ColAlignment(6) = 5
                        grCot.Text = .NroRegistro

                        Me.grCot.Col = 7
                        grCot.ColAlignment(7) = 5
                        vtCnpjCei(Me.grCot.Row) = .Reserva
                        ' A trimmed Reserva under 14 characters is shown with the CEI format and
                        ' anything longer with the CNPJ format. The leading "!" makes Format fill
                        ' the placeholders from left to right.
                        If Len6(Trim(.Reserva)) < 14 Then
                            grCot.Text = Format6(.Reserva, "!" + CEIFormat, 0, 0)
                        Else
                            grCot.Text = Format6(.Reserva, "!" + CgcFormat, 0, 0)
                        End If

                        If HSIS.CustomID = "CST0139" Then

                            Me.grCot.Col = 8
                            grCot.Text = IIf(IsNothing(.NroDocumento), "", .NroDocumento) 'Os documentos de movimentação se tornaram opcionais. Somente para cont. vai ser obrigatório. Mesma coisa para o campos de endereço de cobrança.
                            grCot.ColAlignment(8) = 2
                            Me.grCot.Col = 9
                            grCot.Text = IIf(IsNothing(Format6(.DataDocumento, "dd/mm/yyyy", 0, 0)), "", Format6(.DataDocumento, "dd/mm/yyyy", 0, 0))
                            grCot.ColAlignment(9) = 2
                            Me.grCot.Col = 10
                            grCot.Text = IIf(IsNothing(.TipoDocumento), "", .TipoDocumento) 'Os documentos de movimentação se tornaram opcionais. Somente para cont. vai ser obrigatório. Mesma coisa para o campos de endereço de cobrança.
                            grCot.ColAlignment(10) = 2
                            Me.grCot.Col = 11
                            grCot.Text = IIf(IsNothing(.ObservacaoDocumento), "", .ObservacaoDocumento) 'Os documentos de movimentação se tornaram opcionais. Somente para cont. vai ser obrigatório. Mesma coisa para o campos de endereço de cobrança.
                            grCot.ColAlignment(11) = 2

                        End If


                        iLinha = iLinha + 1

                        ' Adds one row each time the records outrun the fitted rows, so the row
                        ' after the last record always exists. For example, with 20 rows, writing
                        ' row 19 makes iLinha 20, which is more than 19, so Rows becomes 21.
                        If iLinha > Me.grCot.Rows - 1 Then
                            Me.grCot.Rows = iLinha + 1
                        End If

                        .LeProximo()

                        ' Yields once per record so the form keeps repainting during long
                        ' listings.
                        DoEvents6()

                    Loop

                    Me.CRTBAR1.CR_SetBarra("1222201")

                End If

            End With

        End With

SubSai:

        Me.MousePointer = vbDefault
        Exit Sub

' Shows the error under "Exibição da Tela" and resumes at SubSai, so the pointer is reset even
' after a failure.
SubErro:

        oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Exibição da Tela", 0)
        Resume SubSai

    End Sub

    Private Sub txtObservacaoDoc_Change() Handles txtObservacaoDoc.Change
        If Me.fLoading Then Exit Sub
        Me.CRTBAR1.CR_SetBarra("2221102")
    End Sub

    ''' <summary>
    ''' SALVA later splits this text into two stored parts of 250 characters each.
    ''' </summary>
    Private Sub txtEndCobranca_Change() Handles txtEndCobranca.Change

        If Me.fLoading Then Exit Sub
        Me.CRTBAR1.CR_SetBarra("2221102")

    End Sub
End Class
