' Manages which person types are linked to the user field whose sequence number is in
' P_ecuNroSeql. A grid lists the linked types and a person-type selector picks new ones, both
' through oCpUTPe. Toolbar clicks reach CRTBAR1_Clicado, which chooses include, save, delete or
' cancel from the button key. sTipoPessoa holds the current type for every action; either the
' selector's Resposta event or a grid click sets it. After a successful save or delete, and always
' at the end of clearing, the code clicks the toolbar's Sair button.
Imports VB = Microsoft.VisualBasic
Imports ADODB

Friend Class f76EstrutExtCadVinculo

    ''' <summary>
    ''' oCpUTPe handles the type links (save, delete, listing), and oCmpUsr clears stored values.
    ''' Form_Load gives both their connections and Form_Unload releases them.
    ''' </summary>
    Private oCpUTPe As New o76EstrutExtCadTpPessoa, oCmpUsr As New o76ExtCadastroValores
    ''' <summary>
    ''' INCLUI sets this to 1 and CANCELA sets it to 0. SALVA does nothing unless it is 1.
    ''' </summary>
    Private iModoEdicao As Short
    ''' <summary>
    ''' Set while the selector loads, so its Resposta events change neither sTipoPessoa nor the
    ''' Salva button.
    ''' </summary>
    Private fLoading As Boolean
    ''' <summary>
    ''' The type code acted on. It is empty when the selector reports no choice.
    ''' </summary>
    Private sTipoPessoa As String = ""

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

#Region "Eventos FORM"
    ''' <summary>
    ''' Needs crPrivConsexc and a Yes to the confirmation, then calls AltGeral with flag 1 for the
    ''' selected type and writes an audit entry. Saida clicks Sair on every path, including refusal
    ''' and errors.
    ''' </summary>
    Private Sub cmdLimpa_Click() Handles cmdLimpa.Click
        On Error GoTo Erro

        If CR_f76ChecaUsrPriv(P_ecuUsrPriv, CRSegMgr80.crEnumPrivilegios.crPrivConsexc, 0) = True Then
            If oErr.CR_Msg(12, 292, "Confirmação") = MsgBoxResult.Yes Then
                Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass

                oCmpUsr.AltGeral(P_ecuNroSeql, sTipoPessoa, 1)
                oAudit.CR_Registra("Campos Usuário/Limpeza/Campo-TipoPessoa: " & P_ecuNroSeql & "-" & sTipoPessoa)

            End If
        End If

Saida:
        CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.Sair)
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Exit Sub
Erro:
        Call oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Limpeza dos Campos", 0)
        Resume Saida
    End Sub

    Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado
        On Error GoTo Erro
        Dim sWhere As String = ""

        Select Case Button.Key

            Case "SAI"
                VBLibrary.VB6Methods.Unload6(Me)
                Exit Sub

            Case "INCLUI"
                ' Include mode only enables the selector and clears its choice. Saving waits until
                ' Resposta has filled sTipoPessoa and SALVA is clicked.
                If Not CR_f76ChecaUsrPriv(P_ecuUsrPriv, CRSegMgr80.crEnumPrivilegios.crPrivConsexc, 0) Then Exit Sub
                iModoEdicao = 1
                Call Me.CRTBAR1.CR_SetBarra("20221")
                Me.CRTPES1.CR_Habilita = True
                Me.CRTPES1.CR_SetTipoPessoa("")

            Case "EXCLUI"
                ' Deleting requires crPrivConsIncExc, a different privilege from INCLUI.
                If Not CR_f76ChecaUsrPriv(P_ecuUsrPriv, CRSegMgr80.crEnumPrivilegios.crPrivConsIncExc, 0) Then Exit Sub
                ' Selects the persons of this type that have data for this user field;
                ' CR_fNaoPodeExcluir can stop the delete on that result. Quotes in the type code
                ' are doubled so the SQL literal stays intact.
                sWhere = "SELECT pesCodPessoa FROM PESSOA_PESS,CAMPO_USUARIO "
                sWhere = sWhere & " WHERE pesCodPessoa=cusCodPessoa"
                sWhere = sWhere & " AND pesTipoPessoa='" & Replace(sTipoPessoa, "'", "''") & "'"
                sWhere = sWhere & " AND cusUsuNroSeql=" & P_ecuNroSeql
                If oModObj.CR_fNaoPodeExcluir(sWhere, "Campo de Usuário:Pessoa") Then Exit Sub
                If oErr.CR_Msg(12, 292, "Exclusão") = MsgBoxResult.Yes Then
                    Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
                    With oCpUTPe
                        .UsuNroSeql = P_ecuNroSeql
                        .UsuTipoPessoa = sTipoPessoa
                        .Exclui()
                        ' Retorno 0 marks success; the audit and the Sair click happen only then.
                        If .Retorno = 0 Then
                            oAudit.CR_Registra("Campos Usuário/Exclui/Campo-TpPessoa: " & P_ecuNroSeql & "-" & sTipoPessoa)
                            Me.CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.Sair)
                        End If
                    End With
                End If

            Case "SALVA"
                ' Exit Select leaves through Saida. A Salva click outside include mode, such as
                ' from Form_QueryUnload, therefore saves nothing.
                If iModoEdicao <> 1 Then Exit Select
                With oCpUTPe
                    .UsuNroSeql = P_ecuNroSeql
                    .UsuTipoPessoa = sTipoPessoa
                    Call .Salva(1)
                    If .Retorno = 0 Then
                        oAudit.CR_Registra("Campos Usuário/Inclui/Campo-TpPessoa: " & P_ecuNroSeql & "-" & sTipoPessoa)
                        Me.CRTPES1.CR_SetTipoPessoa("")
                        Me.CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.Sair)
                    End If
                End With
            ' Restores the view state: toolbar as at load, selector disabled, Limpa disabled, grid
            ' reloaded.
            Case "CANCELA"
                Me.CRTBAR1.CR_SetBarra("10222")
                Me.CRTPES1.CR_Habilita = False
                iModoEdicao = 0

                Me.cmdLimpa.Enabled = False
                Call sMostraGrid()

        End Select

Saida:
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Exit Sub
Erro:
        Call oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Operação", 0)
        Resume Saida
    End Sub

    Private Sub CRTPES1_Erro(ByVal CodErro As Integer, ByVal Descricao As String, ByVal OndeOcorreu As String, ByVal Tipo As Short) Handles CRTPES1.Erro
        Call oErr.CR_ExibeErros(CodErro, Descricao, 16, OndeOcorreu, Tipo)
    End Sub

    ''' <summary>
    ''' With pModo True the selector's code becomes sTipoPessoa and Salva is enabled; otherwise both
    ''' are cleared.
    ''' </summary>
    Private Sub CRTPES1_Resposta(ByVal pModo As Boolean) Handles CRTPES1.Resposta
        If fLoading Then Exit Sub
        If pModo Then
            sTipoPessoa = Me.CRTPES1.CR_CodTipoPessoa
            Call CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.Salva, CRToolBar80.crEnumTBBotaoStatus.Ativa)
        Else
            sTipoPessoa = ""
            Call CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.Salva, CRToolBar80.crEnumTBBotaoStatus.Inativa)
        End If
    End Sub

    Private Sub Form_Load() Handles MyBase.Load
        Call setaHelpContextID(Me)
        Call CR_s76CenterForm(Me)
        Call CRTBAR1.CR_SetBarra("10222")

        With oCpUTPe
            ' Connections must be set before sMostraGrid calls MontaSet at the end of this method.
            Call SetaConexao(.BD)
            .TipoBanco = HSIS.BDClasse
        End With
        With oCmpUsr
            Call SetaConexao(.BD)
            .TipoBanco = HSIS.BDClasse
        End With

        Me.stBar.Panels(1).Text = CStr(P_ecuNroSeql)
        Me.stBar.Panels(2).Text = P_ecuNomeParam

        With Me.grCot
            .Cols = 2
            ' Visible rows come from the control height, e.g. 2300 / 230 = 10 rows, header
            ' included.
            .Rows = CInt(.Height / 230)

            .set_FixedAlignment(0, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom)
            .set_FixedAlignment(1, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom)

            .set_ColWidth(0, 1000)
            .set_ColWidth(1, 3500)

            .Row = 0
            .Col = 0
            .Text = "Tipo Pessoa"
            .Col = 1
            .Text = "Denominação"
        End With

        ' fLoading brackets CR_Carrega, because loading may raise Resposta before any user choice.
        fLoading = True
        With CRTPES1
            .CR_DBConexao = HSIS.BDConexao
            .CR_DBClasse = HSIS.BDClasse
            .CR_IncluiMsgSelecao = True
            .CR_IncluiTODAS = False
            .CR_ModoDeCarga = CRTPes80.crEnumTPESModoCarga.crTPESAtivos
            Call .CR_Carrega()
            .CR_Habilita = False
        End With
        fLoading = False
        Call sMostraGrid()
    End Sub

    ''' <summary>
    ''' An active Salva means an unsaved choice. On Yes, Cancel = -1 keeps the form open and the
    ''' Salva click is simulated.
    ''' </summary>
    Private Sub Form_QueryUnload(ByRef Cancel As Short, ByRef UnloadMode As Short) Handles MyBase.QueryUnload
        If CRTBAR1.CR_BotaoAtivo(CRToolBar80.crEnumTBBotoes.Salva) = True Then
            If oErr.CR_ExibeErros(1, "", 36, "Confirmação", 1) = MsgBoxResult.Yes Then
                Cancel = -1
                Call CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.Salva)
            End If
        End If
    End Sub

    Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
        ' Errors are ignored so teardown always finishes.
        On Error Resume Next
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
        oCpUTPe.BD = Nothing
        oCmpUsr.BD = Nothing
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
    End Sub

    ''' <summary>
    ''' Reads column 0 of the clicked row. A blank row clicks Sair; a filled one selects that type,
    ''' enables Limpa and extends the selection to column 1.
    ''' </summary>
    Private Sub grCot_Click() Handles grCot.Click
        With grCot
            .Col = 0
            If Trim(.Text) = "" Then
                Call CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.Sair)
            Else
                sTipoPessoa = .Text
                Me.cmdLimpa.Enabled = True
                Call CRTBAR1.CR_SetBarra("20121")

                .ColSel = 1
            End If
        End With
    End Sub
#End Region
#Region "Manipulação do Grid"
    ''' <summary>
    ''' Refills the grid from oCpUTPe. MontaSet opens the list for P_ecuNroSeql, and LeProximo
    ''' advances until Retorno is nonzero. A nonzero Retorno right after MontaSet leaves the grid
    ''' empty.
    ''' </summary>
    Private Sub sMostraGrid()
        On Error GoTo Erro
        Dim iNroCont As Short
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
        With grCot
            ' Setting Rows to 1 drops the old data rows before sizing again from the height.
            .Rows = 1
            .Rows = CInt(.Height / 235)

            With oCpUTPe

                .UsuNroSeql = P_ecuNroSeql
                Call .MontaSet()
                If .Retorno <> 0 Then GoTo Saida
                iNroCont = 1
                Do While .Retorno = 0
                    With grCot
                        .Row = iNroCont
                        .Col = 0
                        .set_ColAlignment(0, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom)

                        .Text = oCpUTPe.UsuTipoPessoa
                        .Col = 1
                        .set_ColAlignment(1, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftTop)

                        .Text = oCpUTPe.Denominacao

                        iNroCont = iNroCont + 1
                        ' Grows the grid ahead of the data: with Rows 10, filling row 9 makes
                        ' iNroCont 10, so Rows becomes 11.
                        If iNroCont >= .Rows Then .Rows = iNroCont + 1
                    End With
                    Call .LeProximo()
                    ' Lets the form handle pending events between records during long loads.
                    VBLibrary.VB6Methods.DoEvents6()
                Loop
            End With
        End With
Saida:
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Exit Sub
Erro:
        Call oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Exibição da Tela", 0)
        Resume Saida
    End Sub

#End Region
End Class
