' Event handlers for a form that records movements for a person. The flow starts with the CRMATR1
' selector: its Resposta event fills the shared P_mov* fields and turns the action buttons on or
' off. The cmdPList buttons all reuse the single pick list PL1, set up per index. Toolbar clicks
' are routed to cmdOper_Click by index. For one customization, saving first goes through a
' supervisor check that can show the grSupervisor grid and finish later in cmdSelecionar_Click.
' Form_Load must connect the data objects and start the selector before any of this runs.
Imports VBLibrary

Partial Friend Class fMovimento
    Inherits VBLibrary.VB6Form

    ''' <summary>
    ''' Sets up the one shared pick list PL1 from the button Index and opens it with Ativa. PL1
    ''' keeps the Indice, so the caller can tell which button asked. An index with no Case here gets
    ''' only Indice and the complete type, and every other property keeps its value from the
    ''' previous use.
    ''' </summary>
    Private Sub cmdPList_Click(ByRef Index As Short)
        Dim sSqlTemp As String = ""
        Dim lCodEmpresaPickList As String = ""
        ' The hourglass set here is not reset anywhere in this method.
        Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass

        With PL1
            .DBClasse = CR77LibLogin.HSIS.BDClasse
            .DBConexao = CR77LibLogin.HSIS.BDConexao
            .Indice = Index
            ' Complete is the default type. Cases that set Campo1 and Campo2 switch to simple. The
            ' complete cases (5–10, 16–18) set only a title and a table name.
            .Tipo = CRPLst80.crEnumTipoPickList.crTPLcompleta
            Select Case Index
                Case 1
                    .Tipo = CRPLst80.crEnumTipoPickList.crTPLsimples
                    .Titulo = "Empresas"
                    .Campo1 = "empCodEmpresa"
                    .Campo2 = "empRazaoSocial"
                    .Sql = "EMPRESA"
                    .SqlOrdCod = "ORDER BY empCodEmpresa ASC"
                    .SqlOrdAlfa = "ORDER BY empRazaoSocial ASC"

                Case 2
                    .Tipo = CRPLst80.crEnumTipoPickList.crTPLsimples
                    .Titulo = "Filiais"
                    .Campo1 = "filNroFilial"
                    .Campo2 = "filNomeFilial"
                    ' Embedded quotes in the company code are doubled so the value stays one SQL
                    ' literal. Only branches whose enable flag is null or 0 are listed.
                    .Sql = "FILIAL WHERE filCodEmpresa='" & Replace(vrCodEmpresa, "'", "''") & "' AND (filHabilitado Is Null OR filHabilitado = 0)"
                    .SqlOrdCod = "ORDER BY filNroFilial ASC"
                    .SqlOrdAlfa = "ORDER BY filNomeFilial ASC"

                Case 3, 4
                    .Tipo = CRPLst80.crEnumTipoPickList.crTPLsimples
                    .Titulo = "Tipos de Movimentação"
                    .Campo1 = "tpmCodTipMovim"
                    .Campo2 = "tpmDenominacao"
                    .Sql = "TIPO_MOVIMENTACAO"
                    .SqlOrdCod = "ORDER BY tpmCodTipMovim ASC"
                    .SqlOrdAlfa = "ORDER BY tpmDenominacao ASC"

                ' Paired indexes share one lookup, so buttons 5 and 6, for example, open the same
                ' CAGED list.
                Case 5, 6
                    .Titulo = "Cód. Movimentação CAGED"
                    .Sql = "MOVCAGED"

                Case 7, 8
                    .Titulo = "Cód. Movimentação RAIS"
                    .Sql = "MOVRAIS"

                Case 9, 10
                    .Titulo = "Cód. Movimentação GFIP - FGTS"
                    .Sql = "MOVREMAG"

                Case 11
                    .Tipo = CRPLst80.crEnumTipoPickList.crTPLsimples
                    .Titulo = "Lotação"
                    .Campo1 = "lotCodLotacao"
                    .Campo2 = "lotDenominacao"

                    ' When the lotation parameter is "000", lotations are read under the shared
                    ' company code "000". Otherwise they are read under the current company
                    ' vrCodEmpresa.
                    If CR77Lib.P_EmpLotac = "000" Then
                        lCodEmpresaPickList = "000"
                    Else
                        lCodEmpresaPickList = vrCodEmpresa
                    End If
                    .Sql = "LOTACAO WHERE lotCodEmpresa='" & Replace(lCodEmpresaPickList, "'", "''") & "' AND lotHabilitado=0"
                    .SqlOrdCod = "ORDER BY lotCodLotacao ASC"
                    .SqlOrdAlfa = "ORDER BY lotDenominacao ASC"

                Case 12
                    ' For customization CST0076 this first list picks a schedule group. The
                    ' schedule itself is picked in a second list, opened after Ativa below.
                    If CR77LibLogin.HSIS.CustomID = "CST0076" Then
                        .Titulo = "Grupos de Horários"
                        .Tipo = CRPLst80.crEnumTipoPickList.crTPLsimples
                        .Campo1 = "CodGrupo"
                        .Campo2 = "Descricao"
                        .Sql = "RGL_GRUPO_HORARIO" & " WHERE CodEmpresa='" & Replace(CR77Lib.P_EmpHorar, "'", "''") & "'"
                        ' With the box unchecked, sorting is by description or code alone. With it
                        ' checked, IndGrpHorPrincipal is sorted first.
                        If chkOrdenaNaoVinc.Value = System.Windows.Forms.CheckState.Unchecked Then
                            .SqlOrdAlfa = "Descricao ASC"
                            .SqlOrdCod = "CodGrupo ASC"
                        Else
                            .SqlOrdAlfa = "IndGrpHorPrincipal ASC, Descricao ASC"
                            .SqlOrdCod = "IndGrpHorPrincipal ASC, CodGrupo ASC"
                        End If
                        ' ExibeHorario False marks that the list being shown is the group list,
                        ' not the schedule list.
                        ExibeHorario = False
                    Else
                        .Tipo = CRPLst80.crEnumTipoPickList.crTPLsimples
                        .Titulo = "Horários"
                        .Campo1 = "CodHorario"
                        .Campo2 = "Descricao"
                        ' Same company rule as lotation: parameter "000" selects the shared
                        ' schedules, otherwise the current company's schedules are used.
                        If CR77Lib.P_EmpHorar = "000" Then
                            lCodEmpresaPickList = "000"
                        Else
                            lCodEmpresaPickList = vrCodEmpresa
                        End If
                        .Sql = "RGL_HORARIO WHERE CodEmpresa='" & Replace(lCodEmpresaPickList, "'", "''") & "' AND (Habilitado = 0 OR Habilitado Is Null)"
                        .SqlOrdCod = "ORDER BY CodHorario ASC"
                    End If

                Case 13
                    .Tipo = CRPLst80.crEnumTipoPickList.crTPLsimples
                    .Titulo = "Cód. GRPS"
                    .Campo1 = "grpCodGRPS"
                    .Campo2 = "grpDenominacao"
                    .Sql = "GPRS WHERE grpCodEmpresa='" & Replace(vrCodEmpresa, "'", "''") & "' AND (grpHabilitado = 0 OR grpHabilitado Is Null)"
                    .SqlOrdCod = "ORDER BY grpCodGRPS ASC"
                    .SqlOrdAlfa = "ORDER BY grpDenominacao ASC"

                Case 15
                    .Tipo = CRPLst80.crEnumTipoPickList.crTPLsimples
                    .Titulo = "Sindicatos"
                    .Campo1 = "sinCodSindicato"
                    .Campo2 = "sinNomeSindicato"
                    .Sql = "SINDICATO WHERE (sinHabilitado Is Null or sinHabilitado = 0)"
                    .SqlOrdCod = "ORDER BY  sinCodSindicato ASC"
                    .SqlOrdAlfa = "ORDER BY sinNomeSindicato ASC"

                Case 16, 17
                    .Titulo = "Cód. Movimentação eSocial"
                    .Sql = "MOVESOC"

                Case 18
                    .Titulo = "Tipos de Motivos de Movimentação"
                    .Sql = "TPMOTMOV"

            End Select
            ' Ativa opens the list. The block below runs after it returns and reads the chosen
            ' group from Retorno1.
            .Ativa()

            ' Second stage for CST0076: lists the schedules of the group just chosen, joined to
            ' the group table so the group code and description appear as columns 3 and 4.
            If CR77LibLogin.HSIS.CustomID = "CST0076" And Index = 12 Then
                .Tipo = CRPLst80.crEnumTipoPickList.crTPLsimples
                .Titulo = "Horários"
                .TituloCol1 = "Cód.Horário"
                .TituloCol2 = "Descrição"
                .TituloCol3 = "Cód.Grupo"
                .TituloCol4 = "Descrição"
                .Campo1 = "RH.CodHorario"
                .Campo2 = "RH.Descricao "
                .Campo3 = "RG.CodGrupo"
                .Campo4 = "RG.Descricao"
                sSqlTemp = "RGL_HORARIO RH, RGL_GRUPO_HORARIO RG WHERE RH.CodEmpresa = RG.CodEmpresa"
                sSqlTemp = sSqlTemp & " AND RH.CodGrupo=RG.CodGrupo"
                sSqlTemp = sSqlTemp & " AND RH.CodEmpresa='" & Replace(CR77Lib.P_EmpHorar, "'", "''") & "' AND (Habilitado = 0 OR Habilitado Is Null)"
                ' If no group was returned, Retorno1 & "" yields an empty string and the filter
                ' becomes CodGrupo=''.
                sSqlTemp = sSqlTemp & " AND RH.CodGrupo='" & Replace(.Retorno1 & "", "'", "''") & "'" 'grupo
                .Sql = sSqlTemp
                ' With numeric schedule codes, the sort casts the code by database class (0 Val, 1
                ' TO_NUMBER, 2–4 Cast as int), so "10" sorts after "9". Any other class, or
                ' non-numeric codes, sort as text, where "10" comes before "9".
                If CR77Lib.oModObj.CR_f76CodHorarioNumerico = True Then
                    Select Case CR77LibLogin.HSIS.BDClasse
                        Case 0
                            .SqlOrdCod = "ORDER BY RG.CodGrupo ASC, Val(RH.CodHorario) ASC"

                        Case 1
                            .SqlOrdCod = "ORDER BY RG.CodGrupo ASC, TO_NUMBER(RH.CodHorario) ASC"

                        Case 2, 3, 4
                            .SqlOrdCod = "ORDER BY RG.CodGrupo ASC, Cast(RH.CodHorario as int) ASC"

                        Case Else
                            .SqlOrdCod = "ORDER BY RG.CodGrupo ASC, RH.CodHorario ASC"

                    End Select
                Else
                    .SqlOrdCod = "ORDER BY RG.CodGrupo ASC, RH.CodHorario ASC"
                End If
                .SqlOrdAlfa = "RG.CodGrupo ASC, RH.Descricao ASC"
                ExibeHorario = True
                .Ativa()
            End If

        End With
    End Sub

    ''' <summary>
    ''' Focus on button 0 while cmdOper(3) is enabled (an edit is open) shows message 202 with style
    ''' 64 as a warning.
    ''' </summary>
    Private Sub cmdPList_GotFocus(ByRef Index As Short)
        If Index = 0 Then
            If cmdOper(3).Enabled = True Then
                CR77Lib.oErr.CR_Msg(202, 64, "Aviso")
            End If
        End If

    End Sub

    ''' <summary>
    ''' Confirms the supervisor picked in grSupervisor, whose column 2 holds the person code. With
    ''' no row selected (RowSel &lt;= 0), data row 1 is used.
    ''' </summary>
    Private Sub cmdSelecionar_Click() Handles cmdSelecionar.Click

        If Me.grSupervisor.RowSel <= 0 Then
            grSupervisor.RowSel = 1
        End If

        grSupervisor.Col = 2
        grSupervisor.Row = grSupervisor.RowSel
        If Trim(grSupervisor.Text) <> "" Then
            ' A "0" is put before the text before it is assigned to the numeric variable, so "123"
            ' becomes "0123" and converts to 123.
            lCodPessoaSup = 0 & grSupervisor.Text
            ' iRet = 1 records that a supervisor was chosen.
            iRet = 1
        Else
            VB6Methods.MsgBox6("Nenhum supervisor selecionado!", MsgBoxStyle.Critical, "Aviso")
            Exit Sub
        End If

        ' Unlocks the selector, hides the grid frame and resumes the save through
        ' cmdOper_Click(4), the same call the toolbar save path makes.
        CRMATR1.CR_iBloqueado = False
        frNovoSuperv.Visible = False
        Call cmdOper_Click(4)

    End Sub

    ''' <summary>
    ''' Passes selector errors to the shared error display with style 16; the returned answer is not
    ''' used.
    ''' </summary>
    Private Sub CRMATR1_Erro(ByVal CodErro As Integer, ByVal Descricao As String, ByVal Onde As String, ByVal Tipo As Short) Handles CRMATR1.Erro
        Dim Resp As Short
        Resp = CR77Lib.oErr.CR_ExibeErros(CodErro, Descricao, 16, Onde, Tipo)
    End Sub

    ''' <summary>
    ''' While an edit is open (cmdOper(3) enabled), the selector is locked so the person cannot
    ''' change in the middle of the edit.
    ''' </summary>
    Private Sub CRMATR1_GotFocus() Handles CRMATR1.GotFocus
        If cmdOper(3).Enabled = True Then
            CRMATR1.CR_iBloqueado = True
        End If
    End Sub

    ''' <summary>
    ''' Status True copies the chosen person's data into the P_mov* fields and enables include,
    ''' cancel and print. Status False resets those fields to -1, 0 and empty, disables the buttons
    ''' and pick lists, clears the fields and restarts the selector.
    ''' </summary>
    Private Sub CRMATR1_Resposta(ByVal Status As Boolean) Handles CRMATR1.Resposta
        VB6Methods.DoEvents6()
        Dim iCont As Short
        Dim iParamESocial As Short
        Dim DBProperty As Boolean
        If Status = True Then
            P_movCodPessoa = CRMATR1.CR_oCodPessoa
            P_movMatricula = CRMATR1.CR_oMatricula
            P_movNomePessoa = CRMATR1.CR_oNomePessoa
            P_movNroFilial = CRMATR1.CR_oNroFilial
            P_movCodLotacao = CRMATR1.CR_oCodLotacao
            P_movCodAgrupMatr = CRMATR1.CR_oCodAgrupMatr
            P_movTipoPessoa = CRMATR1.CR_oTpPessoaCodigo
            P_movPesFisJur = CRMATR1.CR_oTpPessoaFisica
            P_movPesFisCadastro = CRMATR1.CR_oTpPessoaCadastro
            ' A person with P_movPesFisJur = 2 is forced to cadastro type 2, so frAltNroReg shows
            ' only for cadastro type 1.
            If P_movPesFisJur = 2 Then
                P_movPesFisCadastro = 2
            End If
            If P_movPesFisCadastro = 1 Then
                frAltNroReg.Visible = True
            Else
                frAltNroReg.Visible = False
            End If
            'verificação do parâmetro do eSocial
            DBProperty = CR77Lib.oModObj.CR_f77ExisteColunaTabela("PESSOA_FIS_FUNC", "pffESMatrESocial")
            ' The global parameter is read only when the column exists; otherwise it stays 0.
            If DBProperty = True Then
                iParamESocial = CR77Lib.oModObj.CR_fGetParamGlobalESocial(1)
            End If
            ' idESMatrESocial4 ends True only when the column exists, the parameter is 4 and the
            ' person's link type is 1. For example, parameter 4 with link type 2 gives False.
            If DBProperty = True And Val(iParamESocial) = 4 Then
                'Implantação da controle da Matr registro no eSocial
                idESMatrESocial4 = True
                If CR77Lib.oModObj.CR_f77GetTipoVinculo(P_movTipoPessoa) <> 1 Then idESMatrESocial4 = False
            Else
                idESMatrESocial4 = False
            End If
            cmdOper(1).Enabled = True
            cmdOper(3).Enabled = True
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.CR_TBinclui, CRToolBar80.crEnumTBBotaoStatus.CR_TBenabled)
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.CR_TBimprime, CRToolBar80.crEnumTBBotaoStatus.CR_TBenabled)
        Else
            ' The hourglass is put back to the default cursor at the end of this branch.
            Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass
            P_movCodPessoa = -1
            P_movMatricula = -1
            P_movNroFilial = 0
            P_movCodLotacao = ""
            cmdOper(1).Enabled = False
            cmdOper(4).Enabled = False
            cmdOper(3).Enabled = False
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.CR_TBinclui, CRToolBar80.crEnumTBBotaoStatus.CR_TBdisabled)
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.CR_TBsalva, CRToolBar80.crEnumTBBotaoStatus.CR_TBdisabled)
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.CR_TBimprime, CRToolBar80.crEnumTBBotaoStatus.CR_TBdisabled)
            CRMATR1.CR_iBloqueado = False
            sLimpaCampos()

            ' Disables pick-list buttons 1–13 and 15–17; buttons 14 and 18 are left as they were.
            For iCont = 1 To 13
                cmdPList(iCont).Enabled = False
            Next
            cmdPList(15).Enabled = False
            cmdPList(16).Enabled = False
            cmdPList(17).Enabled = False

            ' Uses the same MATRIC settings as Form_Load before the restart, so the selector
            ' reopens in the same mode.
            With MATRIC
                .Cadastro = 1
                .Pessoa = 1
                .Situacao = 0
                .PermiteSelecao = True
            End With

            MATRIC.Candidato = 0

            Call CRLibMatric.CR_fStartMATRIC(CRMATR1)
            Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
        End If

    End Sub

    ''' <summary>
    ''' Routes toolbar keys to cmdOper indexes: SAI 0, INCLUI 1, SALVA 4, CANCELA 3. IMPRIME and
    ''' unknown keys fall through to the exit label, which only resets the cursor.
    ''' </summary>
    Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado
        Dim Resp As Short
        On Error GoTo Err_CRTBAR1_Clicado

        Select Case Button.Key
            Case "SAI"
                Call cmdOper_Click(0)
                Exit Sub
            Case "INCLUI"
                Call cmdOper_Click(1)
                Exit Sub
            Case "SALVA"

                ' For CST0004, the save first looks up the collaborator's current supervisor.
                If CR77LibLogin.HSIS.CustomID = "CST0004" Then
                    'antes de salvar verifica se o colaborador possui um supervisor
                    lRet = -1
                    lCodPessoa = CRMATR1.CR_oCodPessoa
                    lCodPessoaSup = oEstrChefia.BuscaSupervisor(lCodPessoa)
                    'Se existir supervisor, pergunta se VC deseja alterar
                    If lCodPessoaSup > 0 Then ' se tiver supervisor
                        ' Looks up a supervisor for the typed branch and lotation. A result above
                        ' 0 is a supervisor code, 0 leads to the grid, and a negative result skips
                        ' the question and goes straight to saving.
                        lRet = fBuscaSupervisorLotacao(CShort(Val(txFilial.Text)), Trim(txCodLotacao.Text))
                        idAltSuperv = 0
                        If (lRet >= 0) AndAlso (VB6Methods.MsgBox6("Você deseja manter o supervisor deste colaborador?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Aviso") = MsgBoxResult.No) Then
                            'tem que buscar um novo
                            idAltSuperv = 1
                            If lRet > 0 Then
                                lCodPessoaSupAux = lRet
                            Else 'chamar o grid
                                ' Shows the grid, changes the toolbar state and returns without
                                ' saving. The save then continues in cmdSelecionar_Click.
                                frNovoSuperv.Visible = True
                                CRTBAR1.CR_SetBarra("2222222")
                                Exit Sub
                            End If
                        End If
                        If lRet > 0 And idAltSuperv = 1 Then lCodPessoaSupAux = lRet
                        Call cmdOper_Click(4)
                    Else
                        Call cmdOper_Click(4)
                    End If
                Else
                    Call cmdOper_Click(4)
                End If
                Exit Sub

            Case "CANCELA"
                Call cmdOper_Click(3)
                Exit Sub
            Case "IMPRIME"

        End Select
Exit_CRTBAR1_Clicado:
        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
        Exit Sub
' Shows any error with style 16 under "Operação", then resumes at the exit label so the cursor is
' reset.
Err_CRTBAR1_Clicado:
        Resp = CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Operação", 0)
        Resume Exit_CRTBAR1_Clicado
    End Sub

    ''' <summary>
    ''' Places the form and shows tab 1 only for CST0139. Connects each data object to the shared
    ''' connection and database class, then loads the CGC and CEI masks. If either mask fails, a
    ''' message is shown and loading stops before the selector starts. If the selector fails to
    ''' start, the form is unloaded.
    ''' </summary>
    Private Sub Form_Load() Handles MyBase.Load
        CR77Lib.setaHelpContextID(Me)
        Me.Icon = FMDI.Icon
        Me.Left = 45
        Me.Top = 45
        Me.Width = 9945

        frNovoSuperv.Left = 120
        frNovoSuperv.Top = 2520

        SSTab1.Tab = 0
        If CR77LibLogin.HSIS.CustomID <> "CST0139" Then
            SSTab1.TabVisible(1) = False
        End If

        lsUsrPrivInd = A_Priv.RLMovim
        CRTBAR1.CR_MostraTitulo(CR77LibLogin.HSIS.MostraTituloTBar)
        CRTBAR1.CR_SetBarra("2222220")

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

        CR77LibLogin.SetaConexao(oHstGfip.BD)
        oHstGfip.TipoBanco = CR77LibLogin.HSIS.BDClasse

        CR77LibLogin.SetaConexao(oHistFunc.BDConexao)
        oHistFunc.BDClasse = CR77LibLogin.HSIS.BDClasse

        oVincTransf = New o77CstVincTrasnf
        oVincTransf.BDConexao = CR77LibLogin.HSIS.BDConexao
        oVincTransf.BDClasse = CR77LibLogin.HSIS.BDClasse

        ' Reads a module option into sLotVincGPS.
        Call CR77Lib.oFAD.CR_fGetOpcaoModulo(1, 1, sLotVincGPS)

        ' A return above 0 is handled as an error: the message is shown and the rest of the load
        ' is skipped.
        If CR77Lib.oModObj.CR_fGetMascEdicao(4, "global", CgcMask, CgcFormat) > 0 Then
            CR77Lib.oErr.CR_Msg(30, 16, "Crítica")
            Exit Sub
        End If

        If CR77Lib.oModObj.CR_fGetMascEdicao(5, "global", CeiMask, CEIFormat) > 0 Then
            CR77Lib.oErr.CR_Msg(31, 16, "Crítica")
            Exit Sub
        End If

        opOpc(0).Value = True

        With MATRIC
            .Cadastro = 1
            .Pessoa = 1
            .Situacao = 0
            .PermiteSelecao = True
        End With

        ' The supervisor objects are connected only after the selector has started.
        If CRLibMatric.CR_fStartMATRIC(CRMATR1) Then
            If CR77LibLogin.HSIS.CustomID = "CST0076" Then
                chkOrdenaNaoVinc.Visible = True
            End If

            CR77LibLogin.SetaConexao(oEstrChefia.BDConexao)
            oEstrChefia.BDClasse = CR77LibLogin.HSIS.BDClasse

            CR77LibLogin.SetaConexao(oHistChefias.BDConexao)
            oHistChefias.BDClasse = CR77LibLogin.HSIS.BDClasse

            lblMatrESocial.Visible = False
            txMatrESocial.Visible = False


            ' Asks for column "*" to check whether the ESTRUTURA_CHEFIAS table exists at all.
            If CR77Lib.oModObj.CR_f77ExisteColunaTabela("ESTRUTURA_CHEFIAS", "*") = False Then
                bExisteTabEstrChefia = False
            Else
                bExisteTabEstrChefia = True
            End If

            idAltSuperv = 0

        Else
            VB6Methods.Unload6(Me)
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Ignores all errors; the cursor is set to hourglass and straight back to the default.
    ''' </summary>
    Private Sub Form_Unload(ByRef Cancel As Short) Handles Me.Unload
        'Inibe o Tratamento de erro
        On Error Resume Next
        Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass
        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
    End Sub

    ''' <summary>
    ''' Clicking a row that has text in column 1 stores column 2 (the person code) in
    ''' lCodPessoaSupAux. It then selects the whole row, from column 0 to Cols - 1.
    ''' </summary>
    Private Sub grSupervisor_Click() Handles grSupervisor.Click

        grSupervisor.Col = 1
        If grSupervisor.Text <> "" Then
            grSupervisor.Col = 2
            lCodPessoaSupAux = grSupervisor.Text
            grSupervisor.Col = 0
            grSupervisor.ColSel = grSupervisor.Cols - 1
        End If

    End Sub

    ''' <summary>
    ''' The two options mirror each other. The matricula box and its label are shown and focused
    ''' only while option 1 is on, and the box is cleared when hidden.
    ''' </summary>
    Private Sub opAltMatr_Click(ByRef Index As Short)
        Select Case Index
            Case 0
                If opAltMatr(0).Value = True Then
                    txNroMatricCol.Visible = False
                    Label2.Visible = False
                    txNroMatricCol.Text = ""
                Else
                    txNroMatricCol.Visible = True
                    Label2.Visible = True
                    txNroMatricCol.SetFocus()
                End If

            Case Else
                If opAltMatr(1).Value = True Then
                    txNroMatricCol.Visible = True
                    Label2.Visible = True
                    txNroMatricCol.SetFocus()
                Else
                    txNroMatricCol.Visible = False
                    Label2.Visible = False
                    txNroMatricCol.Text = ""
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Index 0 hides and clears the new registration number. Any other index shows it and gives it
    ''' focus.
    ''' </summary>
    Private Sub opAltNroReg_Click(ByRef Index As Short)
        Select Case Index

            Case 0

                txNvNroRegistro.Visible = False
                Label9.Visible = False
                txNvNroRegistro.Text = ""
            Case Else
                txNvNroRegistro.Visible = True
                Label9.Visible = True
                txNvNroRegistro.SetFocus()
        End Select
    End Sub

    ''' <summary>
    ''' Disables include, cancel and save and their toolbar buttons. The pick lists and P_mov*
    ''' fields are left as they are, unlike the False branch of CRMATR1_Resposta.
    ''' </summary>
    Private Sub sDesablBotoes()
        cmdOper(4).Enabled = False
        cmdOper(3).Enabled = False
        cmdOper(1).Enabled = False
        CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.CR_TBsalva, CRToolBar80.crEnumTBBotaoStatus.CR_TBdisabled)
        CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.CR_TBimprime, CRToolBar80.crEnumTBBotaoStatus.CR_TBdisabled)
        CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.CR_TBinclui, CRToolBar80.crEnumTBBotaoStatus.CR_TBdisabled)
    End Sub


End Class
