' Edits the definition of one user extension field: its number, name, data type, size, decimal
' places, note and an optional list of allowed values. Form_Load fills the controls from the
' stored structure when P_ModoOperacao is 0, or with the next free field number otherwise, keeping
' fLoading True so the change handlers do not treat filled-in values as edits. Changes to the
' structure's controls call CR_SetBarra("00011"), while loading, cancelling and saving set
' "00022", and QueryUnload checks toolbar button 6 before the form may close. Allowed values are
' written and deleted at once through oEstEC and reloaded into grEnum by sCarregaEnumeracao, while
' the structure itself is written only by SALVA.
Imports VBLibrary

Friend Class f76EstrutExtCadEdita

    ''' <summary>
    ''' Shared by every handler. Each call first sets ENUMTipoCampo or the Usu properties and then
    ''' reads Retorno, where 0 means success.
    ''' </summary>
    Dim oEstEC As New o76EstrutExtCadastro
    Dim lsUsrPrivInd As String = ""
    ''' <summary>
    ''' True only while Form_Load copies stored values into the controls, so their Click and Change
    ''' handlers neither mark the form as modified nor rebuild the type-dependent inputs.
    ''' </summary>
    Dim fLoading As Boolean
    Dim iModoEdicao As Short
    Dim iTipoCampo As Short
    Dim iTamanho As Short
    Dim iDecimais As Short
    ''' <summary>
    ''' Combo index of the type as loaded (0 date, 1 text, 2 whole number, 3 decimal). SALVA
    ''' compares it with iTpCmpAtual to decide whether stored data needs converting.
    ''' </summary>
    Dim iTpCmpAnt As Short
    Dim iTpCmpAtual As Short
    Dim iIdxCampo As Short
    ''' <summary>
    ''' Set to 1 by sCarregaEnumeracao once at least one allowed value is read. It then blocks
    ''' changing the type and unticking the enumeration box.
    ''' </summary>
    Dim iIdEnum As Short

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponents()
        AddHandler CRTBAR1.Clicado, AddressOf CRTBAR1_Clicado
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub InitializeComponents()
        MyBase.ObjectIsInitializing = True
        InitializeComponent()
        MyBase.ObjectIsInitializing = False
    End Sub

    Private Sub cbTipoCampo_Click() Handles cbTipoCampo.Click
        If fLoading = False Then
            If iIdEnum = 1 Then '-- Já está enumerado
                ' The type is locked once at least one allowed value exists (iIdEnum = 1), and the
                ' combo is put back to iTpCmpAtual.
                If cbTipoCampo.ListIndex <> iTpCmpAtual Then ' Não permite alterar o tipo do campo se estiver enumerado.
                    oErr.CR_Msg(737, vbCritical, "Crítica")

                    cbTipoCampo.ListIndex = iTpCmpAtual
                End If
            Else
                CRTBAR1.CR_SetBarra("00011")
                ' The combo's indexes match the type codes because Form_Load adds the four items
                ' in that order.
                If cbTipoCampo.ListIndex <> -1 Then
                    iTpCmpAtual = cbTipoCampo.ListIndex

                    ' Every input is first disabled and cleared, and each type branch then
                    ' re-enables only what it uses. Index 0 (date) reaches the end with none
                    ' enabled.
                    frCampo.Caption = cbTipoCampo.Text
                    frCampo.Refresh()
                    frCampo.Enabled = False
                    txQtdePos.Enabled = False
                    txQtdePos.Text = ""
                    txDecimais.Enabled = False
                    txDecimais.Text = ""
                    lblDecimais.Enabled = False
                    lblPosicoes.Enabled = False
                    If iTpCmpAtual = 1 Then  'Caracter
                        lblPosicoes.Enabled = True
                        txQtdePos.Enabled = True
                        frCampo.Enabled = True
                        lblAjuda.Caption = "Máximo de 100 posições"
                        chkEnumeracao.Value = 0
                        chkEnumeracao.Enabled = True
                        Exit Sub
                    End If
                    If iTpCmpAtual = 2 Then  'Numerico Inteiro
                        lblPosicoes.Enabled = True
                        txQtdePos.Enabled = False
                        ' Whole numbers get a fixed 9 positions and 0 decimals. Decimals get a
                        ' fixed 12 positions, with only the decimal places left for the user to
                        ' type.
                        txQtdePos.Text = 9
                        txDecimais.Text = 0
                        frCampo.Enabled = True
                        lblAjuda.Caption = "Máximo de 9 dígitos"
                        chkEnumeracao.Value = 0
                        chkEnumeracao.Enabled = True
                        Exit Sub
                    End If
                    If iTpCmpAtual = 3 Then  'numerico com decimais
                        lblPosicoes.Enabled = True
                        txQtdePos.Enabled = False
                        txQtdePos.Text = 12
                        lblDecimais.Enabled = True
                        txDecimais.Enabled = True
                        frCampo.Enabled = True
                        lblAjuda.Caption = "Máximo de 6 casas decimais"
                        chkEnumeracao.Value = 0
                        chkEnumeracao.Enabled = True
                        Exit Sub
                    End If

                    ' Only index 0 falls through to here. Dates cannot be enumerated, so the box
                    ' is cleared and locked.
                    lblAjuda.Caption = "Formato DD/MM/AAAA"
                    chkEnumeracao.Value = 0
                    chkEnumeracao.Enabled = False

                End If
            End If
        End If
    End Sub

    Private Sub chkEnumeracao_Click() Handles chkEnumeracao.Click
        If chkEnumeracao.Value = 0 Then
            ' An existing list keeps the box ticked and shows message 737, the same check
            ' cbTipoCampo_Click makes for the type.
            If iIdEnum = 1 Then '-- Já está enumerado
                oErr.CR_Msg(737, vbCritical, "Crítica")
                chkEnumeracao.Value = 1
                frEnumeracao.Enabled = True
                Exit Sub
            Else
                frEnumeracao.Enabled = False
                With grEnum
                    .Rows = 1
                    ' Removing all rows but one and then regrowing leaves blank rows that fill the
                    ' grid's height. For example, a height of 2300 gives 10 rows.
                    .Rows = .Height / 230
                End With

            End If

        Else
            frEnumeracao.Enabled = True
        End If
        ' Form_Load calls this handler directly while fLoading is True, so that call does not mark
        ' the form as modified.
        If fLoading = False Then
            CRTBAR1.CR_SetBarra("00011")
        End If

    End Sub

    Private Sub cmdExclui_Click() Handles cmdExclui.Click
        Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass
        With oEstEC
            .ENUMTipoCampo = iTpCmpAtual
            ' Removes the value currently shown in txValor, which grEnum_Click copied from the
            ' grid, for field P_ecuNroSeql. On success the grid is reloaded from storage.
            .ENUMExcluiValor(P_ecuNroSeql, _
                        txValor.Text)

            If .Retorno = 0 Then
                txValor.Text = ""
                cmdExclui.Enabled = False
                Call sCarregaEnumeracao()
            End If
        End With
        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
    End Sub

    Private Sub cmdInclui_Click() Handles cmdInclui.Click
        On Error Resume Next

        ' Text values must not be blank. Whole and decimal values must be numeric before anything
        ' is stored.
        If iTpCmpAtual = 1 And Trim(txValor.Text) = "" Then
            Call oErr.CR_ExibeErros(24, _
                                    "", _
                                    16, _
                                    "Crítica", _
                                    1)
            txValor.SetFocus()
        Else
            If (iTpCmpAtual = 2 Or iTpCmpAtual = 3) Then
                If Not VB6Methods.IsNumeric6(txValor.Text) Then
                    Call oErr.CR_ExibeErros(168, _
                                        "", _
                                        16, _
                                        "Crítica", _
                                        1)
                    txValor.SetFocus()
                    Exit Sub
                End If
                If iTpCmpAtual = 3 Then
                    'formata o numero de acordo com informação dos decimais
                    txValor.Text = VB6Methods.Format6(txValor.Text, "#,##0." & VB6Methods.String6(CInt(txDecimais.Text), "0"), 0, 0)
                End If
            End If
            ' Dates (index 0) are never stored as allowed values.
            If iTpCmpAtual = 0 Then Exit Sub
            With oEstEC
                .ENUMTipoCampo = iTpCmpAtual
                .ENUMGravaValor(P_ecuNroSeql, _
                            txValor.Text)
                If .Retorno = 0 Then
                    txValor.Text = ""
                    Call sCarregaEnumeracao()
                End If
            End With
        End If

    End Sub

    Private Sub sCarregaEnumeracao()
        On Error Resume Next
        Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass
        ' Cleared before reading, so it stays 0 when the search finds no values.
        iIdEnum = 0 '-- Não está enumerado

        With grEnum
            .Rows = 0
            .Rows = .Height / 230
        End With

        With oEstEC
            .ENUMTipoCampo = iTpCmpAtual
            .ENUMBuscaValores(P_ecuNroSeql)

            Dim liLinha As Short

            liLinha = 0

            ' ENUMBuscaValores loads the first value and ENUMLeProximo each next one. The loop
            ' ends when Retorno becomes non-zero, and each value goes into the next grid row.
            Do While .Retorno = 0
                iIdEnum = 1 '-- Está enumerado
                With grEnum
                    .Row = liLinha
                    .Col = 0

                    If iTpCmpAtual = 1 Then 'Caracter
                        .ColAlignment(0) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
                        .Text = oEstEC.ENUMValor
                    Else
                        .ColAlignment(0) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignRightCenter
                        If iTpCmpAtual = 2 Then ' Numerico Inteiro
                            .Text = VB6Methods.Format6(oEstEC.ENUMValor, "#,##0", 0, 0)
                        ElseIf iTpCmpAtual = 3 Then
                            ' Decimal values are reformatted with the places currently in
                            ' txDecimais, not with any count stored beside the value.
                            .Text = VB6Methods.Format6(oEstEC.ENUMValor, "#,##0." & VB6Methods.String6(CInt(txDecimais.Text), "0"), 0, 0)
                        End If
                    End If

                    liLinha = liLinha + 1
                    ' The grid grows one row at a time once its visible rows are full. For
                    ' example, with 10 rows, writing row 9 makes liLinha 10, and Rows becomes 11.
                    If liLinha > .Rows - 1 Then .Rows = liLinha + 1

                End With

                .ENUMLeProximo()
                ' Lets the form repaint while a long list is read.
                VB6Methods.DoEvents6()
            Loop

        End With

        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault

    End Sub

    Private Sub Form_Load() Handles MyBase.Load
        On Error Resume Next

        Call CR77Lib.setaHelpContextID(Me)
        Call CR_s76CenterForm(Me)

        CRTBAR1.CR_SetBarra("00022")

        RH_RetornoOK = False

        ' Privilege string checked by CR_f76ChecaUsrPriv when SALVA is pressed.
        lsUsrPrivInd = A_ADM.A_Priv.ExtensaoCad

        lblAjuda.Caption = ""

        With oEstEC
            Call SetaConexao(.BD)
            .TipoBanco = HSIS.BDClasse
        End With

        ' - configura o grid
        With grEnum
            .Rows = 1
            .Rows = .Height / 230
            .ColWidth(0) = .Width - 315
        End With

        'Carrega a lista dos Tipos do Campo.

        With cbTipoCampo
            .AddItem("Data", -1)
            .AddItem("Texto", -1)
            .AddItem("Número Inteiro", -1)
            .AddItem("Numero Decimal", -1)
            .ListIndex = -1
        End With

        ' 0 edits the field P_ecuNroSeql. Any other value creates a new field, and SALVA audits a
        ' value of 1 as "Inclui".
        iModoEdicao = P_ModoOperacao

        If P_ModoOperacao = 0 Then
            txNroParam.Enabled = False
            txNroParam.Text = P_ecuNroSeql
            With oEstEC
                .BuscaEstrutura(P_ecuNroSeql)

                If .Retorno = 0 Then
                    ' Set before the combo and text boxes are filled, so cbTipoCampo_Click skips
                    ' its work and the Change handlers do not mark the form as modified.
                    fLoading = True
                    txDenom.Text = .UsuNomeCampo
                    chkEnumeracao.Value = .UsuEnumerado
                    txtDescUtil.Text = .UsuObservacao
                    Call chkEnumeracao_Click()
                    iTipoCampo = .UsuTipoCampo
                    ' Stored types map to combo indexes. 1 becomes 1 (text). 2 becomes 3 when
                    ' decimals are above 0, otherwise 2. Anything else becomes 0 (date).
                    If .UsuTipoCampo = 1 Then
                        cbTipoCampo.ListIndex = 1
                        txQtdePos.Text = .UsuTamanhoCampo
                        iTpCmpAnt = 1
                    ElseIf (.UsuTipoCampo = 2) Then

                        If (.UsuDecimais > 0) Then
                            cbTipoCampo.ListIndex = 3
                            txDecimais.Text = .UsuDecimais
                            txQtdePos.Text = "12"
                            iTpCmpAnt = 3
                        Else
                            cbTipoCampo.ListIndex = 2
                            iTpCmpAnt = 2
                            txDecimais.Text = "0"
                            txQtdePos.Text = "9"
                        End If
                    Else
                        cbTipoCampo.ListIndex = 0
                        iTpCmpAnt = 0
                        chkEnumeracao.Enabled = False
                    End If
                    ' Current and original type start equal, so saving without a type change skips
                    ' the conversion dialog.
                    iTpCmpAtual = iTpCmpAnt
                    fLoading = False
                    ' Runs after fLoading is cleared, but it does not check fLoading, so the list
                    ' loads either way.
                    Call sCarregaEnumeracao()
                    ' A ticked box keeps the frame enabled after loading as well.
                    If chkEnumeracao.Value = 1 Then
                        frEnumeracao.Enabled = True
                    End If
                End If

            End With
        Else
            txNroParam.Enabled = True
            ' New fields get the number from GetProximoCampo, and the box stays editable so the
            ' user may change it.
            txNroParam.Text = oEstEC.GetProximoCampo()
            cbTipoCampo.ListIndex = 0
        End If

    End Sub

    Private Sub Form_QueryUnload(ByRef Cancel As Short, ByRef UnloadMode As Short) Handles MyBase.QueryUnload

        'Caso tenha ocorrido alguma alteração nos dados, alerta o usuario para não sair sem salvar
        If CRTBAR1.CR_BotaoAtivo(6) Then

            ' On a yes, Cancel keeps the form open and button 6 is clicked in its place.
            If oErr.CR_ExibeErros(1, "", 36, "Confirmação", 1) = vbYes Then
                Cancel = True
                CRTBAR1.CR_ClicaBotao(6)
            End If

        End If

    End Sub


    Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload

        On Error Resume Next

    End Sub

    Private Sub grEnum_Click() Handles grEnum.Click
        With grEnum
            .Col = 0
            ' Clicking a blank row only disables deletion. A filled row puts its value in txValor,
            ' ready for cmdExclui.
            If .Text = "" Then
                cmdExclui.Enabled = False
            Else
                iIdxCampo = .Row
                txValor.Text = .Text
                .ColSel = 0
                cmdExclui.Enabled = True
            End If

        End With
    End Sub

    Private Sub txDecimais_Change() Handles txDecimais.Change
        'Calcula Tamanho de caracteres a ser digitado
        txValor.MaxLength = Val(txQtdePos.Text) + Val(txDecimais.Text)

        If fLoading = False Then
            CRTBAR1.CR_SetBarra("00011")
        End If

    End Sub

    Private Sub txDenom_Change() Handles txDenom.Change

        If fLoading = False Then
            CRTBAR1.CR_SetBarra("00011")
        End If

    End Sub


    Private Sub txQtdePos_Change() Handles txQtdePos.Change

        ' A blank size, as left by choosing date, disables value entry completely.
        If Trim(txQtdePos.Text) = "" Then
            txValor.Enabled = False
        Else
            txValor.Enabled = True
            'Calcula Tamanho de caracteres a ser digitado
            txValor.MaxLength = Val(txQtdePos.Text) + Val(txDecimais.Text)

            ' The cap holds even for text fields allowed up to 100 positions.
            If txValor.MaxLength > 30 Then txValor.MaxLength = 30
        End If

        If fLoading = False Then
            CRTBAR1.CR_SetBarra("00011")
        End If

    End Sub


    Private Sub txtDescUtil_Change() Handles txtDescUtil.Change

        If fLoading = False Then
            CRTBAR1.CR_SetBarra("00011")
        End If

    End Sub

    Private Sub txValor_KeyPress(ByRef KeyAscii As Short) Handles txValor.KeyPress

        ' Enter (13) is discarded so it adds nothing to the value.
        If KeyAscii = 13 Then KeyAscii = 0

        'abre exceção para o caso de numerico com casas decimais, para adequar o separador de decimais ao padrão br
        If iTpCmpAtual = 3 Then
            ' In decimal fields a typed "." (46) becomes "," (44). Whole-number fields drop both
            ' separators.
            If KeyAscii = 46 Then 'Caractere "."
                KeyAscii = 44 'Alterada par a virgula "," para modalidade br
            End If
        End If

        If iTpCmpAtual = 2 Then
            If KeyAscii = 44 Then KeyAscii = 0 'Caractere ","
            If KeyAscii = 46 Then KeyAscii = 0 'Caractere "."
        End If


    End Sub

    ''' <summary>
    ''' SALVA writes the field's structure through o76EstrutExtCadastro (iModoEdicao 1 inserts, 0
    ''' updates) and tells f76EstrutExtCadastro through RH_RetornoOK; a changed type of a field in use
    ''' goes first through f76ExtCadConversao, which converts or clears the stored values.
    ''' CANCELA and SAI close without saving. Joined by the AddHandler in New.
    ''' </summary>
    Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button)
        On Error GoTo Trata_Erro
        Select Case Button.Key
            Case "SAI", "CANCELA"
                RH_RetornoOK = False
                CRTBAR1.CR_SetBarra("00022")
                VB6Methods.Unload6(Me)
            Case "SALVA"
                ' Without the edit privilege the save stops with no further message here.
                If Not CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.Edicao, 0) Then Exit Sub
                If Val(txNroParam.Text) <= 0 Then
                    oErr.CR_Msg(13, vbCritical, "Crítica")
                    txNroParam.SetFocus()
                    Exit Sub
                End If
                If Trim(txDenom.Text) = "" Then
                    oErr.CR_Msg(14, vbCritical, "Crítica")
                    txDenom.SetFocus()
                    Exit Sub
                End If
                ' Text holds 1 to 100 positions; decimals 1 to 6 places.
                If (iTpCmpAtual = 1 And (Val(txQtdePos.Text) < 1 Or Val(txQtdePos.Text) > 100)) Or (iTpCmpAtual = 3 And (Val(txDecimais.Text) < 1 Or Val(txDecimais.Text) > 6)) Then
                    oErr.CR_Msg(24, vbCritical, "Crítica")
                    Exit Sub
                End If
                ' Only an existing field whose type changed needs f76ExtCadConversao. It receives
                ' the name and both type indexes through the P_ecu variables and shows modally,
                ' and the save continues only if it sets P_ecuRedefine.
                If iModoEdicao = 0 And iTpCmpAnt <> iTpCmpAtual Then
                    P_ecuNomeParam = txDenom.Text
                    P_ecuTpCmpAnt = iTpCmpAnt
                    P_ecuTpCmpAtual = iTpCmpAtual
                    f76ExtCadConversao.Show(1, Nothing)
                    If Not P_ecuRedefine Then Exit Sub
                End If
                Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass
                With oEstEC
                    .UsuNroSeql = Val(txNroParam.Text)
                    .UsuNomeCampo = Trim(txDenom.Text)
                    ' Stored types: 1 text, 2 number (whole or with decimals), 3 date.
                    .UsuTipoCampo = If(iTpCmpAtual = 0, 3, If(iTpCmpAtual = 1, 1, 2))
                    ' Dates are stored with size 10, the length of DD/MM/AAAA.
                    .UsuTamanhoCampo = If(iTpCmpAtual = 0, 10, Val(txQtdePos.Text))
                    .UsuDecimais = If(iTpCmpAtual = 3, Val(txDecimais.Text), 0)
                    .UsuEnumerado = chkEnumeracao.Value
                    .UsuObservacao = txtDescUtil.Text
                    .Salva(iModoEdicao)
                    ' Retorno above 2 is shown as a message code. A value of 1 or 2 leaves the
                    ' form open with no message.
                    If .Retorno > 2 Then
                        oErr.CR_Msg(.Retorno, vbCritical, "Salva")
                    ElseIf .Retorno = 0 Then
                        ' Audit entry such as "Estrutura Campos de Usuário/Edita/Nro:5".
                        oAudit.CR_Registra("Estrutura Campos de Usuário/" & IIf(iModoEdicao = 1, "Inclui", "Edita") & "/Nro:" & .UsuNroSeql)
                        RH_RetornoOK = True
                        CRTBAR1.CR_SetBarra("00022")
                        VB6Methods.Unload6(Me)
                    End If
                End With
        End Select
Fim:
        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
        Exit Sub
Trata_Erro:
        ' Any error reaching here is shown, and Resume Fim restores the mouse pointer.
        oErr.CR_ExibeErros(Err.Number, Err.Description, vbCritical, "Operação", 0)
        Resume Fim
    End Sub
End Class
