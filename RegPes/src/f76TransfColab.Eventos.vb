' Runs the events of a form that moves employees in bulk or one at a time. On load, every data
' object gets the logged-in connection, the filter lists and condition combos are filled, edit
' masks are read and the person selector CRMATR1 is started. A person picked in that selector
' switches the form from collective mode (iTipoTransferencia = 1) to individual mode (2). The
' option-button handlers read that mode to decide which matrícula and registration frames can be
' edited. Picklist results from PL1 are sent to text boxes by index, and ProgRescSaida closes the
' files and shows summaries when processing ends. I_ProcGeracaoAtivo goes up on load and down on
' unload.
Imports VBLibrary
Imports VBLibrary.VBRUN.MousePointerConstants

Partial Friend Class f76TransfColab
    Inherits VBLibrary.VB6Form

    ''' <summary>
    ''' Clean-up after a run: resets the progress display, closes the main file and closes ArqMsg
    ''' only when it is not -1, which marks that no message file was opened. The ByRef arguments are
    ''' read here but not changed.
    ''' </summary>
    Private Sub ProgRescSaida(ByRef Arq As Short, ByRef ArqMsg As Short, ByRef bPessoasComFuncaoConfianca As Boolean)
        
        CR77Lib.CR_sResetProgresso()
        VB6FileMethods.FileClose6(Arq)
        If ArqMsg <> -1 Then
            VB6FileMethods.FileClose6(ArqMsg)
        End If
        
        ' AndAlso means the question is only asked when some people were skipped; answering Yes
        ' opens the oResumo summary.
        If bPessoasComFuncaoConfianca AndAlso VB6Methods.MsgBox6("Existem colaboradores que não puderam ser movidos por estarem em função de confiança. Deseja exibir a lista agora? Esta lista pode ser acessada futuramente pelo arquivo de log gerado.", MsgBoxStyle.YesNo, "Aviso") = MsgBoxResult.Yes Then
            oResumo.CR_ExibeResumo(True)
        End If
        
        ' And evaluates both sides; the f76Resumo summary opens modally only in collective mode
        ' with FlagErro set. Its type and title go into A_ADM before Show, so they must be set
        ' first.
        If FlagErro And iTipoTransferencia = 1 Then
            A_ADM.A_iTipoResumo = 1
            A_ADM.A_sTitResumo = "Resumo Processo Transferência"
            My.Forms.f76Resumo.Show(1, Nothing)
        End If
        
        ' Clearing List1 and restoring the pointer leaves the form ready for a new selection.
        List1.Clear()
        MousePointer = vbDefault
        
    End Sub


    ''' <summary>
    ''' Hides lstCargo while every item is selected and shows it again afterwards, so the list is
    ''' not redrawn after each change. cmdSelLotacTodos does the same for lstLotac.
    ''' </summary>
    Private Sub cmdSelCrgTodos_Click() Handles cmdSelCrgTodos.Click
        
        Dim i As Int16
        
        lstCargo.Visible = False
        
        For i = 0 To lstCargo.ListCount - 1
            lstCargo.Selected(i) = True
        Next i
        
        lstCargo.Visible = True
        
        
    End Sub


    Private Sub cmdSelLotacTodos_Click() Handles cmdSelLotacTodos.Click
        
        Dim i As Int16
        
        lstLotac.Visible = False
        
        For i = 0 To lstLotac.ListCount - 1
            lstLotac.Selected(i) = True
        Next i
        
        lstLotac.Visible = True
        
    End Sub


    ''' <summary>
    ''' Selects every row of List1 without hiding it first.
    ''' </summary>
    Private Sub cmdSelTodos_Click() Handles cmdSelTodos.Click
        
        Dim i As Int16
        
        For i = 0 To List1.ListCount - 1
            List1.Selected(i) = True
        Next i
        
    End Sub


    ''' <summary>
    ''' Sends errors raised by the person selector to the shared error display with style 16.
    ''' </summary>
    Private Sub CRMATR1_Erro(ByVal CodErro As Integer, ByVal Descricao As String, ByVal Onde As String, ByVal Tipo As Short) Handles CRMATR1.Erro
        
        Dim i As Int16
        
        i = CR77Lib.oErr.CR_ExibeErros(CodErro, Descricao, 16, Onde, Tipo)
        
    End Sub


    ''' <summary>
    ''' On success, copies the chosen person's data into the P_mov fields and turns the form into a
    ''' one-person transfer. On failure, clears the list and sets code and matrícula to -1 to mark
    ''' that no one is selected.
    ''' </summary>
    Private Sub CRMATR1_Resposta(ByVal Status As Boolean) Handles CRMATR1.Resposta
        
        VB6Methods.DoEvents6()
        If Status = True Then
            P_movCodPessoa = CRMATR1.CR_oCodPessoa
            P_movMatricula = CRMATR1.CR_oMatricula
            P_movNomePessoa = CRMATR1.CR_oNomePessoa
            P_movNroFilial = CRMATR1.CR_oNroFilial
            P_movCodAgrupMatr = CRMATR1.CR_oCodAgrupMatr
            P_movTipoPessoa = CRMATR1.CR_oTpPessoaCodigo
            P_movPesFisJur = CRMATR1.CR_oTpPessoaFisica
            P_movPesFisCadastro = CRMATR1.CR_oTpPessoaCadastro

            ' A person whose TpPessoaFisica is 2 is forced to cadastro 2. Tab 2 is then enabled
            ' only for cadastro 1. For example, FisJur 2 with Cadastro 1 becomes 2, so tab 2 is
            ' disabled.
            If P_movPesFisJur = 2 Then
                P_movPesFisCadastro = 2
            End If
            If P_movPesFisCadastro = 1 Then
                SSTab1.TabEnabled(2) = True
            Else
                SSTab1.TabEnabled(2) = False
            End If

            List1.Clear()
            ' Trim lets padded codes match, so "  5" is treated as "5". Codes 4 to 11 add a leave
            ' label, and anything else, empty included, shows "(Ativo)". Example: matrícula 123,
            ' name Ana, code 5 gives "123 - Ana  -  (Aux.Doença)".
            Select Case Trim(CRMATR1.CR_oUltimaSituacao)
                Case "4"
                    List1.AddItem(CStr(P_movMatricula) & " - " & P_movNomePessoa & "  -  " & "(Serv.Militar)")
                Case "5"
                    List1.AddItem(CStr(P_movMatricula) & " - " & P_movNomePessoa & "  -  " & "(Aux.Doença)")
                Case "6"
                    List1.AddItem(CStr(P_movMatricula) & " - " & P_movNomePessoa & "  -  " & "(Acid.Trabalho)")
                Case "7"
                    List1.AddItem(CStr(P_movMatricula) & " - " & P_movNomePessoa & "  -  " & "(Aux.Maternidade)")
                Case "8"
                    List1.AddItem(CStr(P_movMatricula) & " - " & P_movNomePessoa & "  -  " & "(Lic.s/Remun.)")
                Case "9"
                    List1.AddItem(CStr(P_movMatricula) & " - " & P_movNomePessoa & "  -  " & "(Lic.c/Remun.)")
                Case "10"
                    List1.AddItem(CStr(P_movMatricula) & " - " & P_movNomePessoa & "  -  " & "(Atest.Médico Doença)")
                Case "11"
                    List1.AddItem(CStr(P_movMatricula) & " - " & P_movNomePessoa & "  -  " & "(Atest.Méd. Ac.Trab.)")
                Case Else
                    List1.AddItem(CStr(P_movMatricula) & " - " & P_movNomePessoa & "  -  " & "(Ativo)")
            End Select

            ' NewIndex is the row just added; the person code is stored on that row and the row is
            ' selected.
            List1.ItemData(List1.NewIndex) = P_movCodPessoa
            List1.Selected(List1.NewIndex) = True

            ' Mode 2 is the value that opAltMatr_Click and opAltNroReg_Click test to pick their
            ' individual branches.
            iTipoTransferencia = 2
            lblTipoTransferencia.Caption = "Transferência Individual"
            opAltMatr(1).Value = True
            frMatrColetiv.Enabled = False
            frMatrIndiv.Enabled = True

            frRegColetiv.Enabled = False
            frRegColetivOpc.Enabled = False
            opAltNroReg(1).Value = True
            frRegIndiv.Enabled = True

            ' After the frames are set above, all four alteration options are cleared, so none of
            ' them stays chosen.
            opAltMatr(0).Value = False
            opAltMatr(1).Value = False
            opAltNroReg(0).Value = False
            opAltNroReg(1).Value = False

        Else
            List1.Clear()
            P_movCodPessoa = -1
            P_movMatricula = -1
        End If
    End Sub


    ''' <summary>
    ''' Only the "SAI" key is handled, and it unloads the form. Any error is shown and then resumed
    ''' at L0, which restores the pointer.
    ''' </summary>
    Private Sub CRTBAR1_Clicado(ByVal Button As VB6Button) Handles CRTBAR1.Clicado
        
        Dim RetVal As Short
        
        On Error GoTo L1
        
        Select Case Button.Key
            Case "SAI"
                VB6Methods.Unload6(Me)
                Exit Sub
        End Select
        
L0:     MousePointer = vbDefault
        Exit Sub
        
L1:     RetVal = CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Operação", 0)
        Resume L0
        
    End Sub


    Private Sub Form_Load() Handles MyBase.Load
        
        CR77Lib.setaHelpContextID(Me)
                
On Error GoTo L0
                
        ' Paired with the decrement in Form_Unload, so the count covers open instances of this
        ' form.
        I_ProcGeracaoAtivo = I_ProcGeracaoAtivo + 1

        Me.Left = 45
        Me.Top = 45

        CRTBAR1.CR_MostraTitulo(CR77LibLogin.HSIS.MostraTituloTBar)
        CRTBAR1.CR_SetBarra("0000000")

        lsUsrPrivInd = A_ADM.A_Priv.RLMovim

        ' Each data object gets the same connection; those that expose TipoBanco also get the
        ' database class.
        oMte.BD = CR77LibLogin.HSIS.BDConexao
        oPesPes.BD = CR77LibLogin.HSIS.BDConexao
        oPesPFF.BD = CR77LibLogin.HSIS.BDConexao
        oPesPFF.TipoBanco = CR77LibLogin.HSIS.BDClasse
        oPesPFU.BD = CR77LibLogin.HSIS.BDConexao
        oPesPFU.TipoBanco = CR77LibLogin.HSIS.BDClasse
        oRubFx.BD = CR77LibLogin.HSIS.BDConexao
        oRubFx.TipoBanco = CR77LibLogin.HSIS.BDClasse
        oHstMov.BD = CR77LibLogin.HSIS.BDConexao
        oHstMov.TipoBanco = CR77LibLogin.HSIS.BDClasse
        oHstLot.BD = CR77LibLogin.HSIS.BDConexao
        oHstLot.TipoBanco = CR77LibLogin.HSIS.BDClasse

        With oHistFunc
            
            .BDConexao = CR77LibLogin.HSIS.BDConexao
            .BDClasse = CR77LibLogin.HSIS.BDClasse
            
        End With
        
        With oHstGfip
            
            'Alteração do objeto para Novo Histórico
            .BD = CR77LibLogin.HSIS.BDConexao
            .TipoBanco = CR77LibLogin.HSIS.BDClasse
            
        End With
        
        oVincTransf = New o77CstVincTrasnf
        oVincTransf.BDConexao = CR77LibLogin.HSIS.BDConexao
        oVincTransf.BDClasse = CR77LibLogin.HSIS.BDClasse

        
        ' The module option read into sLotVincGPS is checked again in PL1_Change index 11, where
        ' "1" turns on the GPS lookup by lotação.
        Call CR77Lib.oFAD.CR_fGetOpcaoModulo(1, 1, sLotVincGPS)
        
        lblGPS.Caption = ""
        lblFilial.Caption = ""
        lblLotacao.Caption = ""
        lblHorario.Caption = ""
        lblGPSDest.Caption = ""
        lblSind.Caption = ""
        lblTipoDocumento.Caption = ""

        ' The form starts in collective mode (1); a successful CRMATR1 response switches it to 2.
        iTipoTransferencia = 1
        Call CR77Lib.oModObj.CR_sCarregaFiliais(cbFilial, 2)
        Call CR77Lib.oModObj.CR_sCarregaTpPess(cbTpPes, 4)

        sListaLotacao()
        sListaCargo()

        ' Both condition combos get the same six comparisons, and ListIndex 0 preselects "Igual
        ' a".
        cbCond.AddItem("Igual a")
        cbCond.AddItem("Maior que")
        cbCond.AddItem("Menor que")
        cbCond.AddItem("Maior ou igual a")
        cbCond.AddItem("Menor ou igual a")
        cbCond.AddItem("Diferente de")

        cbCond.ListIndex = 0    ' exibe primeiro item

        cbCondRS.AddItem("Igual a")
        cbCondRS.AddItem("Maior que")
        cbCondRS.AddItem("Menor que")
        cbCondRS.AddItem("Maior ou igual a")
        cbCondRS.AddItem("Menor ou igual a")
        cbCondRS.AddItem("Diferente de")

        cbCondRS.ListIndex = 0    ' exibe primeiro item

        ' Loads the masks and formats for codes 4 and 5 that opOpc_Click and the txeCampo focus
        ' handlers use. A nonzero return shows a message and leaves Form_Load, so the rest of the
        ' setup, the selector start and L1 do not run.
        If oModObj.CR_fGetMascEdicao(4, "global", CgcMask, CgcFormat) > 0 Then
            Call oErr.CR_Msg(30, 16, "Crítica")
            Exit Sub
        End If

        If oModObj.CR_fGetMascEdicao(5, "global", CeiMask, CEIFormat) > 0 Then
            Call oErr.CR_Msg(31, 16, "Crítica")
            Exit Sub
        End If

        ' The checkbox appears only for custom ID "CST0076". Otherwise the destination GPS row
        ' moves to top 1020 and the union row to 1440.
        If CR77LibLogin.HSIS.CustomID = "CST0076" Then
            chkOrdenaNaoVinc.Visible = True
        Else
            Label23.Top = 1020
            txCodGPSDest.Top = 1020
            cmdPList(13).Top = 1020
            lblGPSDest.Top = 1020
            Label25.Top = 1440
            txCodSind.Top = 1440
            cmdPList(14).Top = 1440
            lblSind.Top = 1440
        End If

        opOpc(0).Value = True

        ' Tab 5 stays visible only for custom ID "CST0139".
        If CR77LibLogin.HSIS.CustomID <> "CST0139" Then
            SSTab1.TabVisible(5) = False
        End If

        ' The selector filters are set on MATRIC before CR_fStartMATRIC starts CRMATR1.
        With MATRIC
            .Cadastro = CRSelMat80.crEnumTipoCadastro.CR_CadFunc
            .Pessoa = CRSelMat80.crEnumTipoPessoa.CR_PesFisica
            .Situacao = CRSelMat80.crEnumUltimaSituacao.CR_NaoInformado
            .PermiteSelecao = True
        End With

        ' A True result leaves Form_Load without reaching L1, so both buttons stay as they were. A
        ' False result jumps past the error handler to L1.
        If CR_fStartMATRIC(CRMATR1) Then
            Exit Sub
        End If
        
        GoTo L1
        
' Reached only through On Error; after reporting, it falls through to L1.
L0:     oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Movimentação")
        
' Both run buttons start disabled whenever L1 is reached.
L1:     cmdExecSelec.Enabled = False
        cmdPrograma.Enabled = False
        
    End Sub


    ''' <summary>
    ''' On Error Resume Next lets the counter decrement run even if the pointer changes fail.
    ''' </summary>
    Private Sub Form_Unload(ByRef Cancel As Short) Handles Me.Unload
        
        On Error Resume Next
        Me.MousePointer = vbHourglass
        Me.MousePointer = vbDefault
        I_ProcGeracaoAtivo = I_ProcGeracaoAtivo - 1
        
        Exit Sub
        
    End Sub


    ''' <summary>
    ''' Every branch selects opMatrIndiv(0) and clears txNroMatricCol. frMatrColetiv is enabled only
    ''' for option 0 in collective mode. frMatrIndiv is enabled for option 1 in individual mode, and
    ''' otherwise only under custom ID "CST0004".
    ''' </summary>
    Private Sub opAltMatr_Click(ByRef Index As Short)
        
        If Index = 1 Then
            If iTipoTransferencia = 1 Then
                opMatrIndiv(0).Value = True
                txNroMatricCol.Text = ""
                If CR77LibLogin.HSIS.CustomID = "CST0004" Then
                    frMatrIndiv.Enabled = True
                Else
                    frMatrIndiv.Enabled = False
                End If
                frMatrColetiv.Enabled = False
            Else
                opMatrIndiv(0).Value = True
                txNroMatricCol.Text = ""
                frMatrIndiv.Enabled = True
                frMatrColetiv.Enabled = False
            End If
        Else
            If iTipoTransferencia = 1 Then
                opMatrIndiv(0).Value = True
                txNroMatricCol.Text = ""
                If CR77LibLogin.HSIS.CustomID = "CST0004" Then
                    frMatrIndiv.Enabled = True
                Else
                    frMatrIndiv.Enabled = False
                End If
                frMatrColetiv.Enabled = True
            Else
                opMatrIndiv(0).Value = True
                txNroMatricCol.Text = ""
                If CR77LibLogin.HSIS.CustomID = "CST0004" Then
                    frMatrIndiv.Enabled = True
                Else
                    frMatrIndiv.Enabled = False
                End If
                frMatrColetiv.Enabled = False
            End If
        End If
        
    End Sub

    ''' <summary>
    ''' Every branch selects opRegIndiv(1) and clears the new number. At most one frame is enabled:
    ''' option 1 in collective mode enables frRegColetivOpc, option 1 in individual mode enables
    ''' frRegIndiv, option 0 in collective mode enables frRegColetiv, and option 0 in individual
    ''' mode disables all three.
    ''' </summary>
    Private Sub opAltNroReg_Click(ByRef Index As Short)
        
        If Index = 1 Then
            If iTipoTransferencia = 1 Then
                opRegIndiv(1).Value = True
                txNvNroRegistro.Text = ""
                frRegIndiv.Enabled = False
                frRegColetiv.Enabled = False
                frRegColetivOpc.Enabled = True
            Else
                opRegIndiv(1).Value = True
                txNvNroRegistro.Text = ""
                frRegIndiv.Enabled = True
                frRegColetiv.Enabled = False
                frRegColetivOpc.Enabled = False
            End If
        Else
            If iTipoTransferencia = 1 Then
                opRegIndiv(1).Value = True
                txNvNroRegistro.Text = ""
                frRegIndiv.Enabled = False
                frRegColetiv.Enabled = True
                frRegColetivOpc.Enabled = False
            Else
                opRegIndiv(1).Value = True
                txNvNroRegistro.Text = ""
                frRegIndiv.Enabled = False
                frRegColetiv.Enabled = False
                frRegColetivOpc.Enabled = False
            End If
        End If
        
    End Sub


    ''' <summary>
    ''' Only option 1 allows typing a collective matrícula number; either choice clears the value.
    ''' </summary>
    Private Sub opMatrIndiv_Click(ByRef Index As Short)
        
        If Index = 1 Then
            txNroMatricCol.Enabled = True
            txNroMatricCol.Text = ""
        Else
            txNroMatricCol.Enabled = False
            txNroMatricCol.Text = ""
        End If
        
    End Sub

    ''' <summary>
    ''' The mask is removed before the text is cleared, so the empty text is not checked against the
    ''' old mask. Option 0 uses the CGC format and any other index uses the CEI format.
    ''' </summary>
    Private Sub opOpc_Click(ByRef Index As Short)
        
        If Index = 0 Then
            txeCampo.Mask = ""
            txeCampo.Text = ""
            txeCampo.Format = CgcFormat
        Else
            txeCampo.Mask = ""
            txeCampo.Text = ""
            txeCampo.Format = CEIFormat
        End If
        
    End Sub


    ''' <summary>
    ''' Changing the sort order runs the selection again straight away.
    ''' </summary>
    Private Sub opOrdem_Click(ByRef Index As Short)
        
        cmdExecSelec_Click()
        
    End Sub

    ''' <summary>
    ''' Only option 2 allows typing a new registration number; any other index disables and clears
    ''' the field.
    ''' </summary>
    Private Sub opRegIndiv_Click(ByRef Index As Short)
        
        If Index = 2 Then
            txNvNroRegistro.Enabled = True
            txNvNroRegistro.Text = ""
        Else
            txNvNroRegistro.Enabled = False
            txNvNroRegistro.Text = ""
        End If
        
    End Sub


    ''' <summary>
    ''' Option 0 clears company and branch, enables their picklist buttons, tabs 1 and 2 and
    ''' frCodLegal. Any other index fixes the logged company and the person's branch, locks the
    ''' pickers, clears the movement and legal code fields and disables those tabs.
    ''' </summary>
    Private Sub opTipoTransf_Click(ByRef Index As Short)
        
        If Index = 0 Then
            txEmpresa.Text = ""
            vrCodEmpresa = ""
            txFilial.Text = ""
            lblFilial.Caption = ""
            cmdPList(1).Enabled = True
            cmdPList(2).Enabled = True
            SSTab1.TabEnabled(1) = True
            SSTab1.TabEnabled(2) = True
            frCodLegal.Enabled = True
        Else
            ' Setting txEmpresa fires txEmpresa_Change, which clears the branch, so txFilial and
            ' lblFilial must be filled after this line.
            txEmpresa.Text = CR77LibLogin.HSIS.CodEmpresa & " - " & CR77LibLogin.HSIS.NomeEmpresa
            vrCodEmpresa = CR77LibLogin.HSIS.CodEmpresa
            txFilial.Text = CStr(P_movNroFilial)
            ' CR_CodEmpresa is set before CR_fGetNomeFilial looks up the branch name on the next
            ' line.
            oModObj.CR_CodEmpresa = CR77LibLogin.HSIS.CodEmpresa
            lblFilial.Caption = oModObj.CR_fGetNomeFilial(P_movNroFilial)
            cmdPList(1).Enabled = False
            cmdPList(2).Enabled = False
            txMovOrigem.Text = ""
            txCAGED.Text = ""
            txRAIS.Text = ""
            txREMAG.Text = ""
            txMovDestino.Text = ""
            txCAGED1.Text = ""
            txRAIS1.Text = ""
            txREMAG1.Text = ""
            SSTab1.TabEnabled(1) = False
            SSTab1.TabEnabled(2) = False
            frCodLegal.Enabled = False
        End If
        
    End Sub


    ''' <summary>
    ''' Indice tells which picklist answered. With Status False, the code and caption for that index
    ''' are cleared: index 0 still copies Retorno1, indexes 3 to 10 and 16 to 18 are left as they
    ''' are. With Status True, Retorno1 is the code and Retorno2 is its description.
    ''' </summary>
    Private Sub PL1_Change(ByVal Indice As Short, ByVal Status As Boolean) Handles PL1.Change
        
        Dim sCODREMAG As String
        Dim sCODRAIS As String
        Dim sCODCAGED As String
        Dim sCodESocial As String
        Dim iGPSPessoa As Int16
        Dim sGPSPessoa As String
        
        ' The lookup outputs start empty, and Nothing sets the Int16 to 0, so values from one
        ' lookup do not carry into the next.
        sCODREMAG = ""
        sCODRAIS = ""
        sCODCAGED = ""
        sCodESocial = ""
        iGPSPessoa = Nothing
        sGPSPessoa = ""
        
        If Status = False Then
            Select Case Indice
                Case 0
                    txTpContr.Text = PL1.Retorno1
                Case 1
                    vrCodEmpresa = ""
                    txEmpresa.Text = ""
                Case 2
                    txFilial.Text = ""
                    lblFilial.Caption = ""
                Case 11
                    txCodLotacao.Text = ""
                    lblLotacao.Caption = ""
                Case 12
                    txCodHorar.Text = ""
                    lblHorario.Caption = ""
                Case 13
                    txCodGPSDest.Text = ""
                    lblGPSDest.Caption = ""
                Case 14
                    txCodSind.Text = ""
                    lblSind.Caption = ""
                Case 15
                    txCodGPS.Text = ""
                    lblGPS.Caption = ""
                Case 19
                    txTipoDocumento.Text = ""
                    lblTipoDocumento.Caption = ""
                Case 16
                Case 17
                Case 18
            End Select
            MousePointer = vbDefault
            Exit Sub
        End If

        Select Case Indice
            Case 0
                txTpContr.Text = PL1.Retorno1
            Case 1
                vrCodEmpresa = PL1.Retorno1
                txEmpresa.Text = PL1.Retorno2
            Case 2
                txFilial.Text = PL1.Retorno1
                lblFilial.Caption = PL1.Retorno2
                ' A destination branch equal to the person's own branch in the logged company is
                ' rejected with message 214 and cleared. For example, branch 3 picked for a person
                ' already in branch 3 of the same company.
                If txFilial.Text = A_ADM.P_movNroFilial And vrCodEmpresa = CR77LibLogin.HSIS.CodEmpresa Then
                    Call oErr.CR_Msg(214, 16, "Crítica")
                    txFilial.Text = ""
                    lblFilial.Caption = ""
                End If
            ' Index 3 sets the origin movement and index 4 sets the destination movement. Each
            ' lookup fills the REMAG, RAIS, CAGED and eSocial codes, and the fields ending in 1
            ' belong to the destination.
            Case 3, 4
                If Indice = 3 Then
                    vrMovOrigem = PL1.Retorno1
                    txMovOrigem.Text = PL1.Retorno2
                    Call CR77Lib.oModObj.CR_fGetCodLegalTransf(vrMovOrigem, sCODREMAG, sCODRAIS, sCODCAGED, sCodESocial)
                    
                    txREMAG.Text = sCODREMAG
                    txRAIS.Text = sCODRAIS
                    txCAGED.Text = sCODCAGED
                    txESocial.Text = sCodESocial
                Else
                    vrMovDestino = PL1.Retorno1
                    txMovDestino.Text = PL1.Retorno2
                    Call CR77Lib.oModObj.CR_fGetCodLegalTransf(vrMovDestino, sCODREMAG, sCODRAIS, sCODCAGED, sCodESocial)
                    
                    txREMAG1.Text = sCODREMAG
                    txRAIS1.Text = sCODRAIS
                    txCAGED1.Text = sCODCAGED
                    txESocial1.Text = sCodESocial
                End If
            Case 5
                txCAGED.Text = PL1.Retorno1
            Case 6
                txCAGED1.Text = PL1.Retorno1
            Case 7
                txRAIS.Text = PL1.Retorno1
            Case 8
                txRAIS1.Text = PL1.Retorno1
            Case 9
                txREMAG.Text = PL1.Retorno1
            Case 10
                txREMAG1.Text = PL1.Retorno1
            Case 11
                txCodLotacao.Text = PL1.Retorno1
                lblLotacao.Caption = PL1.Retorno2

                ' When the load-time option is "1", picking a lotação also fills the destination
                ' GPS linked to it. If no GPS is linked, a message is shown and the GPS fields are
                ' not changed.
                If Trim(sLotVincGPS) = "1" AndAlso IsNumeric(txFilial.Text) Then
                    ' CShort needs a numeric branch already in txFilial. Without one the lookup
                    ' is skipped and the GPS entry stays as it is.
                    If oModObj.CR_fGetGPSPessoa(vrCodEmpresa, CShort(txFilial.Text), txCodLotacao.Text, iGPSPessoa, sGPSPessoa) = True Then
                        txCodGPSDest.Text = iGPSPessoa
                        lblGPSDest.Caption = sGPSPessoa
                    Else
                        VB6Methods.MsgBox6("Não há GPS vinculada a esta lotação!", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Crítica")
                    End If
                End If
            Case 12
                ' Under custom ID "CST0076", the chosen schedule is accepted only when
                ' ExibeHorario is True; otherwise the pick is ignored.
                If CR77LibLogin.HSIS.CustomID <> "CST0076" Or ExibeHorario = True Then
                    txCodHorar.Text = PL1.Retorno1
                    lblHorario.Caption = PL1.Retorno2
                End If
            Case 13
                txCodGPSDest.Text = PL1.Retorno1
                lblGPSDest.Caption = PL1.Retorno2
            Case 14
                txCodSind.Text = PL1.Retorno1
                lblSind.Caption = PL1.Retorno2
            Case 15
                txCodGPS.Text = PL1.Retorno1
                lblGPS.Caption = PL1.Retorno2
            ' Index 16 has no case here, so a successful pick with that index changes nothing.
            Case 17
                txESocial.Text = PL1.Retorno1
            Case 18
                txESocial1.Text = PL1.Retorno1
            Case 19
                txTipoDocumento.Text = PL1.Retorno1
                lblTipoDocumento.Caption = PL1.Retorno2
        End Select
        MousePointer = vbDefault
        
    End Sub


    ''' <summary>
    ''' Picklist errors go to the shared handler, and the pointer is restored just as PL1_Change
    ''' does at its end.
    ''' </summary>
    Private Sub PL1_TrapError(ByVal Tipo As Short, ByVal CodErro As Integer, ByVal Descricao As String, ByVal OndeOcorreu As String) Handles PL1.TrapError
        
        Call CR77Lib.oErr.CR_TrataErros(CodErro, Descricao, 16, "Picklist")
        MousePointer = vbDefault
        
    End Sub


    ''' <summary>
    ''' On focus, the CGC mask is used when option 0 is set and the CEI mask otherwise. The display
    ''' format is removed while editing.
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
    ''' A field left empty loses its mask, so it shows blank instead of mask placeholders.
    ''' </summary>
    Private Sub txeCampo_LostFocus() Handles txeCampo.LostFocus

        If CRLib80.CRBiblioteca.GetTextBoxValue(txeCampo) = "" Then
            txeCampo.Mask = ""
            txeCampo.Text = ""
        End If

    End Sub


    ''' <summary>
    ''' A new company makes the chosen branch invalid, so the branch is cleared here.
    ''' opTipoTransf_Click relies on this when it sets the company before the branch.
    ''' </summary>
    Private Sub txEmpresa_Change() Handles txEmpresa.Change
            
            txFilial.Text = ""
            lblFilial.Caption = ""
            
        End Sub


End Class
