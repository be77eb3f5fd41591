' Maintains the values of user-defined extension fields for one person picked from a selection
' list, and prints them. Picking a person in List1 sets the shared person fields and refreshes the
' field grid. Clicking a grid row loads that field's sequence number. The toolbar handler then
' opens the editor, validates and saves a value, deletes it, or prints it through oExtensao. The
' module-level type, decimals and value variables are filled on Edit and read back on Save, so
' Edit must run before Save. fLoading stops the change handlers from re-enabling Save while the
' editor is being filled.
Imports CRSegMgr80.CR_Privilegios
Imports CRSegMgr80.crEnumPrivilegios
Imports CRToolBar80.CRTBAR
Imports CRToolBar80.crEnumTBBotaoStatus
Imports CRToolBar80.crEnumTBBotoes
Imports CRLib80.Biblioteca
Imports CRSelMat80.CR_SelMatDefTypes
Imports CRSelMat80.crEnumTipoPessoa
Imports CRSelMat80.crEnumTipoCadastro
Imports CRSelMat80.crEnumUltimaSituacao
Imports CRSelMat80.crEnumOrdenacao
Imports CRSelMat80.TD_SelMatric
Imports CRSelMat80.crEnumTipoCampoUsuario
Imports VBLibrary.VB6Methods

Partial Friend Class f76ManutCmpExtensao
    Inherits VBLibrary.VB6Form

    ''' <summary>
    ''' Data-access objects share the connection and database class from HSIS, set in Form_Load;
    ''' oHistSal must also initialise successfully or selection stays disabled.
    ''' </summary>
    Dim oPesPFU As New oTransfPFU
    Dim oHstLot As New o76HistoricoLotacao
    Dim oHstGfip As New o76HistoricoCodGfip
    Dim oHistSal As New CRHstSal80.CRHistoricoSalarial
    Dim lsCodAgrupMat As String = ""
    Dim sNomeColab As String = ""
    Dim sMens As String = ""
    Dim lsUsrPrivInd As String = ""
    Dim mNomePessoa As String = ""
    Dim mTipoPessoa As String = ""
    Dim mCodAgrupMatr As String = ""
    ''' <summary>
    ''' Reads, saves and deletes extension-field values; Retorno = 0 after a call is taken as
    ''' success.
    ''' </summary>
    Dim oExtensao As New o76EstrutExtCadastro

    ''' <summary>
    ''' Holds the text value between loading it on Edit and writing it on Save.
    ''' </summary>
    Dim sString As String = ""

    ''' <summary>
    ''' Every toolbar action comes through here; any runtime error is shown once and then resumes at
    ''' erro_sair, which also restores the mouse pointer set to hourglass by Save.
    ''' </summary>
    Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado

        On Error GoTo erro_perguntar

        Dim Resp As Short
        Dim iNrDecimais As Short
        Dim iNrInteiros As Short

        Select Case Button.Key

            Case "SAI"

                Unload6(Me)
                Exit Sub

            Case "EXCLUI"

                ' Each branch that changes or prints data first checks the user's privilege string
                ' loaded in Form_Load, and leaves quietly if it is denied.
                If Not CR_f76ChecaUsrPriv(lsUsrPrivInd, crTPrv_Excl_Dir, 0) Then
                    Exit Sub
                End If

                If oErr.CR_Msg(12, 292, "Exclusão") <> vbYes Then
                    ' Exit Select rather than Exit Sub, so declining still passes through
                    ' erro_sair and resets the pointer.
                    Exit Select
                End If

                With oExtensao
                    .ExcluiCmpUsr(mCodPessoa, iNroSeql)
                    If .Retorno = 0 Then
                        oAudit.CR_Registra("Campos Usuário/Remove Conteúdo/Matr.: " & mMatricula)
                        sMostraGrid()
                        ' Pressing Cancel through the toolbar hides the editor and restores the
                        ' normal bar after the grid is refreshed.
                        Call CRTBAR1.CR_ClicaBotao(tbCancela)
                    End If
                End With

            Case "EDITA"

                ' Loads the definition of the selected field (type, size, decimals) into the
                ' shared variables; if that fails nothing is shown.
                If Not fBuscaEstrutCampo(iNroSeql) Then
                    Exit Select
                End If

                lblDec.Caption = ""

                ' Set before filling the controls so their Change events do not re-enable Save;
                ' cleared only after the enumeration combo is loaded.
                fLoading = True

                cbEnumeracao.Visible = False

                frEdicao.Height = 2175

                With oExtensao

                    ' If a stored value exists the editor opens in edit mode (0) with that value;
                    ' otherwise mode 1 (insert) starts from empty or zero values, and the frame
                    ' caption shows which mode is active.
                    If .BuscaValorCmpUsr(mCodPessoa, iNroSeql) Then
                        iModoEdicao = 0
                        If iTipoCampo = TPC_Texto Then
                            sString = .VcuString
                        ElseIf iTipoCampo = TPC_Data Then
                            dData = .VcuData
                        ElseIf iDecimais = 0 Then 'campo inteiro
                            iValorInt = .VcuValorInt
                        Else 'campo numerico
                            nValorDbl = .VcuValorDbl
                        End If
                    Else
                        iModoEdicao = 1
                        sString = ""
                        dData = ""
                        iValorInt = 0
                        nValorDbl = 0
                    End If

                End With


                ' Only the control matching the field type is made visible and placed at the
                ' shared top position; the combo indexes follow the order added in Form_Load (0
                ' Data, 1 Texto, 2 Inteiro, 3 Decimal).
                If iTipoCampo = TPC_Texto Then

                    cbTipoCampo.ListIndex = 1 'TEXTO

                    txCadeia.Visible = True
                    txCadeia.Top = 1440
                    txCadeia.Text = sString
                    ' Limits typing to the field's defined size.
                    txCadeia.MaxLength = iTamCampo

                    txCadeia.Enabled = True
                    txeData.Visible = False
                    txInteiro.Visible = False
                    txNumero.Visible = False

                ElseIf iTipoCampo = TPC_Data Then

                    cbTipoCampo.ListIndex = 0 'DATA
                    iEnumerado = 0

                    txeData.Visible = True
                    txeData.Text = dData
                    txCadeia.Visible = False
                    txInteiro.Visible = False
                    txNumero.Visible = False

                Else

                    If iDecimais = 0 Then 'INTEIRO

                        cbTipoCampo.ListIndex = 2

                        txInteiro.Top = 1440
                        txInteiro.Visible = True
                        txInteiro.Text = iValorInt
                        txInteiro.Enabled = True
                        txeData.Visible = False
                        txCadeia.Visible = False
                        txNumero.Visible = False

                    Else 'NUMERICO DECIMAL

                        cbTipoCampo.ListIndex = 3

                        txNumero.Top = 1440
                        txNumero.Visible = True
                        lblDec.Caption = iDecimais & " decimais"
                        lblDec.Top = txNumero.Top + txNumero.Height + 45
                        ' The mask has one zero per decimal place, e.g. 2 decimals gives
                        ' "#,##0.00", so 1234.5 displays as "1,234.50".
                        txNumero.Text = Format6(nValorDbl, "#,##0." & String6(iDecimais, "0"))
                        txNumero.Enabled = True
                        txeData.Visible = False
                        txInteiro.Visible = False
                        txCadeia.Visible = False

                    End If
                End If

                sBuscaEnumeracao()

                fLoading = False

                'definir barra de edicao
                CRTBAR1.CR_SetBarra("021211")

                frEdicao.Caption = If(iModoEdicao = 1, "Inclusão", "Edição")
                frEdicao.Visible = True

            Case "CANCELA"

                frEdicao.Visible = False
                iModoEdicao = 0
                'definir barra de edicao
                CRTBAR1.CR_SetBarra("022221")

            Case "SALVA"

                If Not CR_f76ChecaUsrPriv(lsUsrPrivInd, crTPrv_Incl_Alt, 0) Then
                    Exit Sub
                End If

                ' Each type is validated only against its own control; a blank text, an invalid
                ' date or a non-numeric number stops the save and returns focus to that control.
                If iTipoCampo = TPC_Texto Then
                    If Trim(txCadeia.Text) = "" Then
                        Resp = oErr.CR_Msg(24, 16, "Crítica")
                        txCadeia.SetFocus()
                        Exit Sub
                    Else
                        sString = txCadeia.Text
                    End If
                End If

                If iTipoCampo = TPC_Data Then
                    If Not IsDate6(txeData.FormattedText) Then
                        Resp = oErr.CR_Msg(22, 16, "Crítica")
                        txeData.SetFocus()
                        Exit Sub
                    Else
                        dData = txeData.FormattedText
                    End If
                End If

                If iTipoCampo = TPC_Numerico Then
                    ' Subtype 2 is whole numbers and 3 is decimals, the same values as the combo
                    ' indexes used when editing.
                    If iSubTipoCampo = 2 Then
                        If Not IsNumeric6(txInteiro.Text) Then
                            Resp = oErr.CR_Msg(24, 16, "Crítica")
                            txInteiro.SetFocus()
                            Exit Sub
                        Else
                            ' Fix drops any fraction typed into the integer box, e.g. 12.9 becomes
                            ' 12, and writes the result back so the user sees what is stored.
                            iValorInt = Fix(txInteiro.Text)
                            txInteiro.Text = iValorInt
                        End If
                    ElseIf iSubTipoCampo = 3 Then
                        If Not IsNumeric6(txNumero.Text) Then
                            Resp = oErr.CR_Msg(24, 16, "Crítica")
                            txNumero.SetFocus()
                            Exit Sub
                        Else
                            ' The allowed integer digits shrink as decimals grow: 1–2 decimals
                            ' allow 12, 3 allow 11, 4 allow 10, 5–6 allow 9. For any other
                            ' decimals count the limit stays 0, so every value with a digit is
                            ' rejected.
                            Select Case iDecimais
                                Case 1, 2
                                    iNrInteiros = 12
                                Case 3
                                    iNrInteiros = 11
                                Case 4
                                    iNrInteiros = 10
                                Case 5, 6
                                    iNrInteiros = 9
                            End Select
                            ' Resp is reused as the position of the decimal point in the
                            ' unformatted value; only the digits before it are counted, or the
                            ' whole string when there is no point. With 3 decimals, a 12-digit
                            ' integer part fails the limit of 11.
                            Resp = InStr(oLib.CR_DesformatVlr(txNumero.Text), ".")
                            If Resp Then
                                If Len6(Mid(oLib.CR_DesformatVlr(txNumero.Text), 1, Resp - 1)) > iNrInteiros Then
                                    MsgBox6("Este campo deve possuir no maximo " & iNrInteiros & " inteiros!", MsgBoxStyle.Critical)
                                    txNumero.SetFocus()
                                    Exit Sub
                                End If
                            Else
                                If Len6(oLib.CR_DesformatVlr(txNumero.Text)) > iNrInteiros Then
                                    MsgBox6("Este campo deve possuir no maximo " & iNrInteiros & " inteiros!", MsgBoxStyle.Critical)
                                    txNumero.SetFocus()
                                    Exit Sub
                                End If
                            End If
                            ' The value is truncated, not rounded, to the field's decimals and
                            ' redisplayed with the same mask used on Edit.
                            nValorDbl = oLib.CR_fTrunca(VBLibrary.VB6SpecialMethods.ByVal6(txNumero.Text), iDecimais)
                            txNumero.Text = Format6(nValorDbl, "#,##0." & String6(iDecimais, "0"))
                        End If
                    End If
                End If

                MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
                ' All value slots are sent regardless of type, together with the type and
                ' decimals, so the save call can choose which one applies.
                With oExtensao
                    .UsuDecimais = iDecimais
                    .UsuTipoCampo = iTipoCampo
                    .VcuString = sString
                    .VcuData = dData
                    .VcuValorInt = iValorInt
                    .VcuValorDbl = nValorDbl
                    .SalvaValorCmpUsr(mCodPessoa, iNroSeql)

                    If .Retorno = 0 Then
                        oAudit.CR_Registra("Campos Usuário/Edita Conteúdo/Matr.: " & mMatricula & "-Campo: " & iNroSeql)
                        ' On success the editor is closed before the grid is reloaded, so the new
                        ' value appears with the normal toolbar.
                        CRTBAR1.CR_ClicaBotao(tbCancela)
                        sMostraGrid()
                    End If
                End With

            Case "IMPRIME"

                If Not CR_f76ChecaUsrPriv(lsUsrPrivInd, crTPrv_ImpressaoFicha, 0) Then
                    Exit Sub
                End If

                Load6(fCmpUsImp)

                With fCmpUsImp

                    ' The print form receives the selected person and branch, plus a 0/1 candidate
                    ' flag taken from HSIS.IndCandidato.
                    .CR_CodAgrupMatricula = P_dtaCodAgrupMatr
                    .CR_Matricula = mMatricula
                    .CR_NroFilial = P_dtaNroFilial
                    If Not HSIS.IndCandidato Then
                        .CR_Candidato = 0
                    Else
                        .CR_Candidato = 1
                    End If

                    ' A numeric parameter box means a grid row was chosen, so that field's number
                    ' and name are passed; otherwise 0 and an empty name are sent.
                    If IsNumeric6(txNroParam.Text) Then
                        .CR_NroSeql = txNroParam.Text
                        .CR_NomeParametro = txDenom.Text
                    Else
                        .CR_NroSeql = 0
                        .CR_NomeParametro = ""
                    End If

                    Resp = .CR_Exibe()

                End With

                ' Lets pending paint messages run so the form redraws after the print window
                ' closes.
                DoEvents6()
                Me.Refresh()

        End Select

erro_sair:

        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault

        Exit Sub

erro_perguntar:

        Resp = oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Operação", 0)

        Resume erro_sair

    End Sub

    Private Sub Form_Load() Handles MyBase.Load

        setaHelpContextID(Me)

        On Error GoTo erro_form_load

        ' Takes the main window's icon and pins the form near the top-left corner.
        MyBase.Icon = CType(FMDI, VBLibrary.VB6Form).Icon
        MyBase.Left = 45
        MyBase.Top = 45

        With oExtensao
            SetaConexao(.BD)

            .TipoBanco = HSIS.BDClasse
        End With


        lsUsrPrivInd = A_ADM.A_Priv.ManutCmpExt
        ' The order of these items gives the ListIndex values used by the Edit branch.
        With Me.cbTipoCampo
            .AddItem("Data")
            .AddItem("Texto")
            .AddItem("Número Inteiro")
            .AddItem("Numero Decimal")
        End With

        'definir barra de normal
        CRTBAR1.CR_SetBarra("022222")

        'TRATAMENTO PARA O GRID
        With Me.grCot

            .Cols = 3 'numero de colunas

            ' Rows are sized so the grid is filled, one row per 230 units of height; for example,
            ' a height of 2300 gives 10 rows.
            .Rows = (Me.grCot.Height / 230) 'numero de linhas

            .set_FixedAlignment(0, VBLibrary.MSFlexGridLib.AlignmentSettings.AlignMiddleCenter)
            .set_FixedAlignment(1, VBLibrary.MSFlexGridLib.AlignmentSettings.AlignMiddleCenter)
            .set_FixedAlignment(2, VBLibrary.MSFlexGridLib.AlignmentSettings.AlignMiddleCenter)
            ' Column 0 shows the field number, 1 the field name and 2 the content; the click
            ' handlers read columns 0 and 1.
            .set_ColWidth(0, 750)
            .set_ColWidth(1, 4050)
            .set_ColWidth(2, 10000)

            .Clear()

        End With

        sMontaCabec()

        With oPesPFU
            .BD = HSIS.BDConexao
            .TipoBanco = HSIS.BDClasse
        End With
        With oHstLot
            .BD = HSIS.BDConexao
            .TipoBanco = HSIS.BDClasse
        End With


        With oHstGfip
            .BD = HSIS.BDConexao
            .TipoBanco = HSIS.BDClasse
        End With

        With oHistSal
            .CR_iBDClasse = HSIS.BDClasse
            .CR_iBDConexao = HSIS.BDConexao
            ' If the salary history object fails to initialise, the rest of the setup is skipped
            ' and only the selection button is disabled.
            If .CR_Inicializa = False Then
                GoTo erro_fechar_form
            End If
        End With
        lblGPS.Caption = ""
        iTipoTransferencia = 1

        oModObj.CR_sCarregaFiliais(Me.cbFilial, 2)
        oModObj.CR_sCarregaTpPess(Me.cbTpPes, 4)

        sListaLotacao()

        'carregar o combo de cargos
        sListaCargo()

        With Me.cbCond
            .AddItem("Igual a")
            .AddItem("Maior que")
            .AddItem("Menor que")
            .AddItem("Maior ou igual a")
            .AddItem("Menor ou igual a")
            .AddItem("Diferente de")
            .ListIndex = 0
        End With

        ' Configures the shared matriculation selector for contracts of both person types in any
        ' situation before starting it on CRMATR1.
        With CRLibMatric.MATRIC
            .Cadastro = crEnumTipoCadastro.crTCad_Contrato
            .Pessoa = crEnumTipoPessoa.crTPess_Ambos
            .Situacao = crEnumUltimaSituacao.crUltSituacao_TodosOsCasos
            .PermiteSelecao = True
        End With

        Me.SSTab1.Tab = 0

        If Not CRLibMatric.CR_fStartMATRIC(Me.CRMATR1) Then
            GoTo erro_fechar_form
        End If

        Exit Sub

erro_form_load:

        ' A runtime error is reported and then falls through into erro_fechar_form, so any load
        ' failure also disables selection.
        oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Ajuste Data de Admissão")

erro_fechar_form:

        Me.cmdExecSelec.Enabled = False

    End Sub

    Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload

        ' Errors are ignored so closing the form cannot be blocked.
        On Error Resume Next

        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
        oHistSal = Nothing

        f76AltDtAdmissao = Nothing
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault

    End Sub

    ''' <summary>
    ''' Column 0 of a row holds the field number; a blank row only cancels any open edit.
    ''' </summary>
    Private Sub grCot_Click() Handles grCot.Click

        With grCot
            .Col = 0
            If Trim(.Text) = "" Then
                CRTBAR1.CR_ClicaBotao(tbCancela)
                Exit Sub
            End If
            ' Cancel runs before the new bar is set so an open editor closes before the selection
            ' changes.
            CRTBAR1.CR_ClicaBotao(tbCancela)
            CRTBAR1.CR_SetBarra("011211")
            iNroSeql = .Text
            ' ColSel is widened across all columns so the whole row appears selected while cells
            ' are read.
            .ColSel = 2
            txNroParam.Text = iNroSeql
            .Col = 1
            txDenom.Text = .Text
            .Col = 0
            .ColSel = .Cols - 1
        End With

    End Sub

    ''' <summary>
    ''' Does the same work as a single click but then presses Edit, opening the editor for that
    ''' field at once.
    ''' </summary>
    Private Sub grCot_DblClick() Handles grCot.DblClick

        'QUANDO DAR UM DUPLO CLIQUE NA LINHA DO GRID, DISPARAR O EVENTO DE BUSCA
        On Error Resume Next

        With grCot
            .Col = 0
            If Trim(.Text) = "" Then
                CRTBAR1.CR_ClicaBotao(tbCancela)
                Exit Sub
            End If
            iNroSeql = .Text
            txNroParam.Text = iNroSeql
            .Col = 1
            txDenom.Text = .Text
            .Col = 0
            .ColSel = 2
            CRTBAR1.CR_ClicaBotao(tbEdita)
        End With

    End Sub

    Private Sub List1_Click() Handles List1.Click

        On Error GoTo erro_List1_Click

        Dim PosTra1 As Short
        Dim PosTra2 As Short
        Dim PosTra3 As Short
        Dim Resp As Short

        'Se o elemento na list box não estiver selecionado, sair
        If Not List1.Selected(List1.ListIndex) Then
            Exit Sub
        End If

        ' The item text is split on its first three dashes into matriculation, name and person
        ' type. Each Mid length stops one character short of the next dash, so the layout needs a
        ' space before each dash, e.g. "15 - ANA - PF - …" gives 15, "ANA" and "PF". A text with
        ' fewer dashes raises an error that goes to the handler.
        PosTra1 = InStr(Me.List1.Text, "-")
        mMatricula = Val(Trim(Strings.Left(Me.List1.Text, PosTra1 - 1)))
        P_dtaMatricula = mMatricula

        PosTra2 = InStr(PosTra1 + 1, Me.List1.Text, "-")
        mNomePessoa = Trim(Mid(Me.List1.Text, PosTra1 + 1, PosTra2 - 1 - (PosTra1 + 1)))
        P_dtaNomePessoa = mNomePessoa

        PosTra3 = InStr(PosTra2 + 1, Me.List1.Text, "-")
        mTipoPessoa = Trim(Mid(Me.List1.Text, PosTra2 + 1, PosTra3 - 1 - (PosTra2 + 1)))
        P_dtaTipoPessoa = mTipoPessoa

        ' The person code comes from ItemData, not from the text, and is copied to the P_dta
        ' globals for other forms.
        mCodPessoa = Me.List1.ItemData(Me.List1.ListIndex)
        P_dtaCodPessoa = mCodPessoa

        'carrega as informacoes gerais do empregado e mostra no SSTab
        Me.stBar_Panel1.Text = mMatricula
        Me.stBar_Panel2.Text = mNomePessoa
        stBar_Panel3.Text = mTipoPessoa

        Me.SstBar2_Panel1.Text = mMatricula
        Me.SstBar2_Panel2.Text = mNomePessoa
        SstBar2_Panel3.Text = mTipoPessoa

        ' The length of txCampo_074 depends on the I_TpMatrESocial setting: 10 when it is 1,
        ' otherwise 30.
        If I_TpMatrESocial = 1 Then
            txCampo_074.MaxLength = 10
        Else
            txCampo_074.MaxLength = 30
        End If

        If Me.SSTab1.Tab = 1 Then
            txCampo_074.SetFocus()
        End If

        sMostraGrid()

        'habilitar o frame que contem as informacoes acerca da extensao do empregado selecionado
        Me.frCmpExt.Enabled = True

        CRTBAR1.CR_SetBarra("022221")

exit_function:

        Exit Sub

erro_List1_Click:

        Resp = oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Exibição", 0)

        Resume exit_function

    End Sub

    Private Sub opOrdem_Click(ByRef Index As Short)

        cmdExecSelec_Click()

    End Sub

    Private Sub PL1_Change(ByVal Indice As Short, ByVal Status As Boolean) Handles PL1.Change

        ' Index 0 copies Retorno1 into the contract type whether or not a value was chosen; index
        ' 15 clears the GPS code and label when nothing was chosen and fills both otherwise.
        If Status = False Then
            Select Case Indice
                Case 0
                    Me.txTpContr.Text = Me.PL1.Retorno1
                Case 15
                    Me.txCodGPS.Text = ""
                    Me.lblGPS.Caption = ""
            End Select
            MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Else
            Select Case Indice
                Case 0
                    Me.txTpContr.Text = PL1.Retorno1
                Case 15
                    Me.txCodGPS.Text = PL1.Retorno1
                    Me.lblGPS.Caption = PL1.Retorno2
            End Select
            MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        End If

    End Sub

    Private Sub PL1_TrapError(ByVal Tipo As Short, ByVal CodErro As Integer, ByVal Descricao As String, ByVal OndeOcorreu As String) Handles PL1.TrapError

        oErr.CR_TrataErros(CodErro, Descricao, 16, "Picklist")

        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault

    End Sub

    ''' <summary>
    ''' These four handlers re-enable Save only for real user edits, not while the Edit branch is
    ''' filling the controls.
    ''' </summary>
    Private Sub txCadeia_Change() Handles txCadeia.Change

        If Not fLoading Then CRTBAR1.CR_SetBotao(tbSalva, crTBEstBotão_Normal)

    End Sub

    Private Sub txeData_Change() Handles txeData.Change

        If Not fLoading Then CRTBAR1.CR_SetBotao(tbSalva, crTBEstBotão_Normal)

    End Sub

    Private Sub txInteiro_Change() Handles txInteiro.Change

        If Not fLoading Then CRTBAR1.CR_SetBotao(tbSalva, crTBEstBotão_Normal)

    End Sub

    Private Sub txNumero_Change() Handles txNumero.Change

        If Not fLoading Then CRTBAR1.CR_SetBotao(tbSalva, crTBEstBotão_Normal)

    End Sub

    ''' <summary>
    ''' The option and command buttons are grouped into control arrays after the designer controls
    ''' exist, so their shared handlers receive an index.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponents()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub InitializeComponents()
        MyBase.ObjectIsInitializing = True
        InitializeComponent()
        opSituacao = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {opSituacao_000, opSituacao_001, opSituacao_002})
        opOrdem = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {opOrdem_000, opOrdem_001})
        cmdPList = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)(New VBLibrary.VB6CommandButton() {cmdPList_015, cmdPList_000})
        MyBase.ObjectIsInitializing = False
    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Designer components are released before the base form, and the base Dispose always runs,
        ' even if that fails.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
