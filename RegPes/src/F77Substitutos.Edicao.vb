' Edits the records of substitutes for a titular's trust function on a form. Toolbar clicks drive
' inclusion, deletion, saving, cancelling and printing through the oHistFunc object, which is
' keyed by the titular (lCodPessoa) and the substitute (lCodPessoaSubs). CarregaGratif fills the
' titular's side (control index 0) from the titular's open gratification. The PL1 lookup and grid
' clicks fill the substitute's side (index 1). The flag fLoading tells the change handlers whether
' a change came from loading code or from the user, so only user edits move the toolbar into its
' editing state.
Option Strict Off
Option Explicit On
Imports VBLibrary
Partial Friend Class F77Substitutos
	Inherits VBLibrary.VB6Form
    '=========================================================================
    ' Tela de Cadastro de Substitutos de função gratificada
    '=========================================================================


    '
    '
    '
	'
    Public WithEvents gridHist As VBLibrary.VB6MSFlexGrid
    '
    Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado
        ' Any runtime error jumps to TrataErro, which shows the message and resumes at sai, so the
        ' mouse pointer is always restored.
        On Error GoTo TrataErro
        '
        Select Case Button.Key
            '
            Case "SAI"
                VB6Methods.Unload6(Me)
                Exit Sub
                '
                ' Nova Inclusão
                '
            Case "INCLUI"
                '
                fLoading = False

                ' txCodGrupo(0) is filled only by CarregaGratif, and only when the titular has a
                ' gratification whose end date is null. An empty box therefore means there is
                ' nothing to substitute, and inclusion stops here.
                If txCodGrupo.Item((0)).Text = "" Then
                    VB6Methods.MsgBox6("Colaborador sem função gratificada em aberto", MsgBoxStyle.Information, "AVISO")
                    Exit Sub
                Else
                    FrameSubstituto.Enabled = True
                End If

                ' Unlocks the second registration selector so a substitute can be chosen. Before
                ' that, fLoading is cleared so that later edits by the user update the toolbar.
                CRTBAR1.CR_SetBarra("2221101")
                CRMATR2.CR_iBloqueado = False
                CRMATR2.SetFocus()
                '
            Case "EXCLUI"
                ' Deletes the record whose key is the current titular, substitute, designation
                ' date and titular table vigência, all taken from the form as it stands. The form
                ' is then refreshed by clicking the toolbar's previous-record button.
                With oHistFunc

                    .CodPessoaTitular = lCodPessoa
                    .CodPessoaSubstituto = lCodPessoaSubs
                    .DataDesignacao = mskDtDesignacao.FormattedText
                    .DataVigenciaTit = mskVigTab.Item((0)).FormattedText
                    .Exclui()

                End With

                CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.toBTRegAnt)
                '
            Case "SALVA"
                '
                If Not VB6Methods.IsDate6(mskDtDesignacao.FormattedText) Then
                    VB6Methods.MsgBox6("Data Inválida", MsgBoxStyle.Information, "AVISO")
                    mskDtDesignacao.SetFocus()
                    Exit Sub
                End If
                ' Dispensa is optional. When it is filled it must be a valid date later than
                ' designation.
                If CRLib80.CRBiblioteca.GetTextBoxValue(mskDtDispensa) <> "" Then
                    If Not VB6Methods.IsDate6(mskDtDispensa.FormattedText) Then
                        VB6Methods.MsgBox6("Data Inválida", MsgBoxStyle.Information, "AVISO")
                        Exit Sub
                    Else
                        'CDate - Ajustes conforme procedimento informado (19/10/2017).
                        If VB6Methods.CDate6(mskDtDesignacao.FormattedText) >= VB6Methods.CDate6(mskDtDispensa.FormattedText) Then
                            VB6Methods.MsgBox6("Data de dispensa deve ser maior que a data de desginação", MsgBoxStyle.Information, "AVISO")
                            Exit Sub
                        End If
                    End If
                End If

                ' The titular's start of vigência must be a valid date whatever the substitute
                ' type, because the Titular branch below copies it as the substitute's start.
                If Not VB6Methods.IsDate6(mskVigInicio.Item((0)).FormattedText) Then
                    VB6Methods.MsgBox6("Vigência Inicio do Titular inválida.", MsgBoxStyle.Information, "AVISO")
                    Exit Sub
                End If

                ' Option 1 is the Contratado type. Only then must the substitute's own group,
                ' gratification, table date, value and start date be given, because the save
                ' copies them from the index 1 controls.
                If opTipoSubstituto.Item((1)).Value = True Then

                    If txCodGrupo.Item((1)).Text = "" Then
                        VB6Methods.MsgBox6("Informe o Grupo.", MsgBoxStyle.Information, "AVISO")
                        txCodGrupo.Item((1)).SetFocus()
                        Exit Sub
                    End If

                    If txCodGratif.Item((1)).Text = "" Then
                        VB6Methods.MsgBox6("Informe a Gratificação.", MsgBoxStyle.Information, "AVISO")
                        txCodGratif.Item((1)).SetFocus()
                        Exit Sub
                    End If

                    If mskVigTab.Item((1)).FormattedText = "" Then
                        VB6Methods.MsgBox6("Data Inválida.", MsgBoxStyle.Information, "AVISO")
                        mskVigTab.Item((1)).SetFocus()
                        Exit Sub
                    End If

                    ' Concatenating "0" turns an empty box into "0", which compares equal to 0. An
                    ' empty or zero value therefore shows the same message.
                    If (0 & txValor.Item((1)).Text) = 0 Then
                        VB6Methods.MsgBox6("Informe o valor.", MsgBoxStyle.Information, "AVISO")
                        txValor.Item((1)).SetFocus()
                        Exit Sub
                    End If

                    If Not VB6Methods.IsDate6(mskVigInicio.Item((1)).FormattedText) Then
                        VB6Methods.MsgBox6("Data Inválida.", MsgBoxStyle.Information, "AVISO")
                        mskVigInicio.Item((1)).SetFocus()
                        Exit Sub
                    End If

                    If mskVigFim.Item((1)).Text <> "" And Not VB6Methods.IsDate6(mskVigFim.Item((1)).FormattedText) Then
                        VB6Methods.MsgBox6("Data Inválida.", MsgBoxStyle.Information, "AVISO")
                        mskVigFim.Item((1)).SetFocus()
                        Exit Sub
                    End If

                End If

                With oHistFunc

                    .CodPessoaTitular = lCodPessoa
                    .CodPessoaSubstituto = lCodPessoaSubs
                    .DataDesignacao = mskDtDesignacao.FormattedText
                    .CodAtoDesignacao = txCodAtoDesig.Text
                    ' An empty dispensa is stored as an empty string rather than the mask's
                    ' formatted placeholder text.
                    If mskDtDispensa.Text <> "" Then
                        .DataDispensa = mskDtDispensa.FormattedText
                    Else
                        .DataDispensa = ""
                    End If
                    .CodAtoDispensa = txCodAtoDisp.Text
                    ' The first option of each group maps to 0 and the second to 1. gridHist_Click
                    ' uses the same mapping when it reads rows back.
                    .TipoAtrib = If(opTipoAtrib.Item((0)).Value, 0, 1)
                    .TipoSubs = If(opTipoSubstituto.Item((0)).Value, 0, 1)
                    .OBS = txObservacao.Text
                    ' The titular and the substitute are both recorded under the logged-in
                    ' company.
                    .CodEmpresaTit = CR77LibLogin.HSIS.CodEmpresa
                    .CodEmpresaSub = CR77LibLogin.HSIS.CodEmpresa

                    .CodGratificacaoTit = txCodGratif.Item((0)).Text

                    .CodTabelaTit = txCodGrupo.Item((0)).Text

                    .DataVigenciaTit = mskVigTab.Item((0)).FormattedText

                    .FilialTit = iFilial
                    .FilialSub = iFilialSub

                    ' With type 0, the substitute inherits the titular's group, gratification,
                    ' table date, value and vigência from the index 0 controls. Otherwise all of
                    ' these come from the index 1 controls the user filled in.
                    If .TipoSubs = 0 Then 'Titular

                        .CodTabelaSub = txCodGrupo.Item((0)).Text

                        .DataVigenciaSub = mskVigTab.Item((0)).FormattedText

                        .CodGratificacaoSub = txCodGratif.Item((0)).Text

                        .Valor = txValor.Item((0)).Text

                        .DataVigenciaInicioSub = mskVigInicio.Item((0)).FormattedText

                        'INCLUSÃO (CÓDIGO ABAIXO): Erro julho/2005
                        If mskVigFim.Item((0)).Text <> "" Then
                            .DataVigenciaFimSub = mskVigFim.Item((0)).FormattedText
                        Else
                            .DataVigenciaFimSub = ""
                        End If

                    Else 'Contratado

                        .CodTabelaSub = txCodGrupo.Item((1)).Text

                        .CodGratificacaoSub = txCodGratif.Item((1)).Text

                        .DataVigenciaSub = mskVigTab.Item((1)).FormattedText

                        .Valor = txValor.Item((1)).Text

                        .DataVigenciaInicioSub = mskVigInicio.Item((1)).FormattedText

                        'INCLUSÃO (CÓDIGO ABAIXO): Erro julho/2005
                        If mskVigFim.Item((1)).Text <> "" Then
                            .DataVigenciaFimSub = mskVigFim.Item((1)).FormattedText
                        Else
                            .DataVigenciaFimSub = ""
                        End If
                    End If

                    'INCLUSÃO (CÓDIGO ABAIXO): Erro nov/2003
                    If .VerificaIntervalo() Then
                        VB6Methods.MsgBox6("Período de designação/dispensa inválido, Intervalo entre designação e dispensa não pode invadir outro período já existente.", MsgBoxStyle.Information, "AVISO")
                        GoTo sai
                    End If
                    '
                    If .BuscaChave Then

                        .Salva((2))

                    Else

                        .Salva((1))

                        sCarregaHist()

                        CR77Lib.oAudit.CR_Registra("Cad. Função Confiança/Edita/Matr(Tit): " & lMatricula & " Matr(Sub): " & CRMATR2.CR_oMatricula)

                        CRTBAR1.CR_SetBarra("2222201")

                        fLoading = False
                        GoTo sai

                    End If

                End With


                sCarregaHist()

                CR77Lib.oAudit.CR_Registra("Cad. Função Confiança/Edita/Matr: " & lMatricula & " Matr(Sub): " & CRMATR2.CR_oMatricula)

                CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.toBTRegAnt)

                '
            Case "CANCELA"
                ' Cancel throws away the substitute side only. It disables the frame, clears the
                ' grid and the index 1 fields, reloads history, and resets and unlocks the
                ' substitute selector.
                FrameSubstituto.Enabled = False

                '
                sLimpaGrid()
                '
                sLimpaTela((1))
                sCarregaHist()
                '
                CRMATR2.CR_Reset()
                CRMATR2.CR_iBloqueado = False

                ' Re-applies the titular to the first selector so the titular data stays shown
                ' after the reset. This happens only when a titular has already been chosen.
                If lCodPessoa > 0 Then
                    CRMATR1.CR_SetPessoa((lCodPessoa))
                End If

                CRTBAR1.CR_SetBarra("1222201")

                '
            Case "IMPRIME"

                ' Printing needs the user's print privilege. Without it the click does nothing
                ' further.
                If CR77Lib.CR_f76ChecaUsrPriv(sUsrPrivInd, CRSegMgr80.crEnumPrivilegios.prImprime, 0) = False Then Exit Sub

                F77SubstitutosImp.Show(0, Nothing)

                '
        End Select

sai:
        MousePointer = VBRUN.MousePointerConstants.vbArrow

        Exit Sub

TrataErro:
        CR77Lib.CR_s77ExibeMsg(Err(), "Operação")
        Resume sai
    End Sub

    ''' <summary>
    ''' Fills the labels for index idx (0 titular, 1 substitute) with lotação, cargo, horário,
    ''' admission date and situation for person pCodPes. It returns 0 when the person is acceptable.
    ''' It returns 1 when the cargo is not eligible for a trust function, or when a substitute's
    ''' daily workload differs from the titular's. On an error it shows the message and returns
    ''' True.
    ''' </summary>
    Private Function fCarregaDados(ByVal idx As Short, ByVal pCodPes As Integer) As Short

        On Error GoTo TrataErro

        fCarregaDados = False

        Dim strSituacao As String
        Dim strHorarioTit As String
        Dim strHorarioSub As String

        MousePointer = VBRUN.MousePointerConstants.vbHourglass

        lblLotacao.Item((idx)).Caption = CR77Lib.oModObj.CR_fGetCodLotPessoa((pCodPes)) & " - " & CR77Lib.oModObj.CR_fGetNomeLotacao(CR77Lib.P_EmpLotac, CR77Lib.oModObj.CR_fGetCodLotPessoa((pCodPes)))

        lblCargo.Item((idx)).Caption = CR77Lib.oModObj.CR_f76GetCodCargo((pCodPes)) & " - " & CR77Lib.oModObj.CR_f76GetNomeCargo(CR77Lib.P_EmpCargo, CR77Lib.oModObj.CR_f76GetCodCargo((pCodPes)))
        '
        lblHorario.Item((idx)).Caption = CR77Lib.oModObj.CR_f76GetCodHorario((pCodPes)) & " - " & CR77Lib.oModObj.CR_f76GetDescHorario(CR77Lib.P_EmpHorar, CR77Lib.oModObj.CR_f76GetCodHorario((pCodPes)))

        lblAdmissao.Item((idx)).Caption = CR77Lib.oModObj.CR_fGetDtAdm((pCodPes))

        strSituacao = CR77Lib.oModObj.CR_fGetUltSitPessoa((pCodPes))

        lblSituacao.Item((idx)).Caption = CR77Lib.oModObj.CR_fGetDescrCarac("SITUACAO", strSituacao)

        ' The eligibility check is made for both indexes. The workload comparison below applies
        ' only to the substitute and depends on lCodPessoa already holding the titular.
        If CR77Lib.oModObj.CR_f77CargoConfianca(CR77Lib.P_EmpCargo, CR77Lib.oModObj.CR_f76GetCodCargo((pCodPes))) = False Then

            VB6Methods.MsgBox6("Colaborador com cargo não elegível para função de confiança", MsgBoxStyle.Information, "AVISO")
            fCarregaDados = 1

        ElseIf idx = 1 Then

            ' Item 6 of each person's schedule-group information is compared as text. Any
            ' difference in the strings, even in formatting, counts as a different workload.
            strHorarioTit = CR77Lib.oModObj.CR_f77GetInformacaoGrupoHorario(CR77Lib.P_EmpHorar, CR77Lib.oModObj.CR_f76GetCodGrupoHorario(CR77Lib.P_EmpHorar, CR77Lib.oModObj.CR_f76GetCodHorario(lCodPessoa)), 6)
            strHorarioSub = CR77Lib.oModObj.CR_f77GetInformacaoGrupoHorario(CR77Lib.P_EmpHorar, CR77Lib.oModObj.CR_f76GetCodGrupoHorario(CR77Lib.P_EmpHorar, CR77Lib.oModObj.CR_f76GetCodHorario(pCodPes)), 6)

            If strHorarioTit <> strHorarioSub Then
                VB6Methods.MsgBox6("Substituto com carga horária diária diferente do titular.", MsgBoxStyle.Information, "AVISO")
                fCarregaDados = 1
            End If

        End If

sai:
        MousePointer = VBRUN.MousePointerConstants.vbArrow

        Exit Function

TrataErro:
        CR77Lib.CR_s77ExibeMsg(Err(), "Busca Dados")
        fCarregaDados = True
        Resume sai

    End Function
	
	''' <summary>
	''' Clears the labels and the gratification fields of one side, given by idx. The designation
	''' and dispensa fields are shared by both sides and are always cleared. It sets fLoading to
	''' True so that these changes do not fire the toolbar's edit state, and only INCLUI sets the
	''' flag back.
	''' </summary>
	Private Sub sLimpaTela(ByVal idx As Short)
		
		On Error GoTo TrataErro
		
		MousePointer = VBRUN.MousePointerConstants.vbHourglass

        fLoading = True

        lblHorario.Item((idx)).Caption = ""
        lblCargo.Item((idx)).Caption = ""
        lblLotacao.Item((idx)).Caption = ""
        lblSituacao.Item((idx)).Caption = ""
        lblAdmissao.Item((idx)).Caption = ""

        txCodAtoDesig.Text = ""
        mskDtDesignacao.Text = ""
        txCodAtoDisp.Text = ""
        mskDtDispensa.Text = ""
        txCodGrupo.Item((idx)).Text = ""
        mskVigTab.Item((idx)).Text = ""
        txCodGratif.Item((idx)).Text = ""
        txDescGrupo.Item((idx)).Text = ""
        txDescFuncao.Item((idx)).Text = ""
        mskVigInicio.Item((idx)).Text = ""
        mskVigFim.Item((idx)).Text = ""

sai:
        MousePointer = VBRUN.MousePointerConstants.vbArrow

        Exit Sub

TrataErro:
        CR77Lib.CR_s77ExibeMsg(Err(), "Limpeza da Tela")
        Resume sai
    End Sub
    ''' <summary>
    ''' Both registration selectors must start before the form is usable. If either fails, the form
    ''' unloads at once and the remaining setup is skipped.
    ''' </summary>
    Private Sub Form_Load() Handles MyBase.Load

        Call CR77Lib.setaHelpContextID(Me)

        Icon = CR77LibView.FMDI.Icon

        'Como formulário maior, retirada chamada para tela sem o "Table1"
        CR77LibRelats.CR_s77SetRPreviewDim(Report1, lblTitulo.Caption)

        Top = 0
        Left = 60

        CRTBAR1.CR_SetBarra("2222201")

        ' oHistFunc and the lookup control PL1 each get the login connection and database class
        ' before any save or lookup uses them.
        CR77LibLogin.SetaConexao(oHistFunc.BDConexao)
        oHistFunc.BDClasse = CR77LibLogin.HSIS.BDClasse

        ' These defaults limit selection to effective, physical and active people, and they are
        ' set before both selectors start.
        With CRLibMatric.MATRIC                '* Define os padrões de seleção *)
            .Cadastro = CRSelMat80.crEnumTipoCadastro.mtEfetivo
            .Pessoa = CRSelMat80.crEnumTipoPessoa.mtFisica
            .Situacao = CRSelMat80.crEnumUltimaSituacao.mtAtiva
            .PermiteSelecao = True
        End With

        'PessoaTit
        If CRLibMatric.CR_fStartMATRIC(CRMATR1) = False Then
            VB6Methods.Unload6(Me)
            Exit Sub
        End If

        'PessoaSubs
        If CRLibMatric.CR_fStartMATRIC(CRMATR2) = False Then
            VB6Methods.Unload6(Me)
            Exit Sub
        End If

        CR77LibLogin.SetaConexao(PL1.DBConexao)
        PL1.DBClasse = CR77LibLogin.HSIS.BDClasse

        sLimpaGrid()

        CRTBAR1.CR_SetBarra("2222201")

    End Sub

    Private Sub Form_Unload(ByRef Cancel As Short) Handles Me.Unload
        ' Errors are ignored while the form closes, so a failure saving its position cannot block
        ' the unload.
        On Error Resume Next
        CR77Lib.CR_s77SetLeftPos(Me, 1)
    End Sub
    '
    Private Sub gridHist_Click() Handles gridHist.Click

        ' Column 16 holds the substitute's person code. Rows without it are ignored, so a click
        ' there changes nothing.
        With gridHist
            If .TextMatrix(.RowSel, 16) <> "" Then
                CRMATR2.CR_SetPessoa(.TextMatrix(.RowSel, 16))
                ' Locks the substitute selector so the key of the loaded record cannot be changed
                ' while it is edited or deleted.
                CRMATR2.CR_iBloqueado = True
                mskDtDesignacao.Text = .TextMatrix(.RowSel, 6)
                txCodAtoDesig.Text = .TextMatrix(.RowSel, 7)
                If .TextMatrix(.RowSel, 8) <> "" Then
                    mskDtDispensa.Text = .TextMatrix(.RowSel, 8)
                Else
                    mskDtDispensa.Text = ""
                End If
                txCodAtoDisp.Text = .TextMatrix(.RowSel, 9)

                ' The type options are rebuilt from the first two letters of the displayed text:
                ' "Lo" selects the first attribution option and "Ev" selects the first substitute
                ' type.
                If Strings.Left(.TextMatrix(.RowSel, 13), 2) = "Lo" Then
                    opTipoAtrib.Item((0)).Value = True
                Else
                    opTipoAtrib.Item((1)).Value = True
                End If

                If Strings.Left(.TextMatrix(.RowSel, 14), 2) = "Ev" Then
                    opTipoSubstituto.Item((0)).Value = True
                Else
                    opTipoSubstituto.Item((1)).Value = True
                End If

                ' For the first substitute type only the value is loaded, since the save copies
                ' the rest from the titular. For the other type, group, table date, gratification
                ' and vigência go to the index 1 controls, and their descriptions are looked up
                ' again.
                If opTipoSubstituto.Item((0)).Value = True Then
                    txValor.Item((0)).Text = .TextMatrix(.RowSel, 15)
                Else
                    txValor.Item((1)).Text = .TextMatrix(.RowSel, 15)
                    txCodGrupo.Item((1)).Text = .TextMatrix(.RowSel, 10)
                    mskVigTab.Item((1)).Text = .TextMatrix(.RowSel, 12)
                    txCodGratif.Item((1)).Text = .TextMatrix(.RowSel, 11)
                    mskVigInicio.Item((1)).Text = .TextMatrix(.RowSel, 17)
                    mskVigFim.Item((1)).Text = .TextMatrix(.RowSel, 18)

                    txDescGrupo.Item((1)).Text = fDescricao((txCodGrupo.Item((1)).Text), "", (mskVigTab.Item((1)).FormattedText), 0)
                    txDescFuncao.Item((1)).Text = fDescricao((txCodGrupo.Item((1)).Text), (txCodGratif.Item((1)).Text), (mskVigTab.Item((1)).FormattedText), 1)

                End If

                FrameSubstituto.Enabled = True
                CRTBAR1.CR_SetBarra("0011101")

                ' Extends the selection from the first to the last column so the whole clicked row
                ' is highlighted.
                .Col = 0
                .ColSel = .Cols - 1
            End If
        End With

    End Sub

    Private Sub mskDtDesignacao_Change() Handles mskDtDesignacao.Change

        ' Only user edits, with fLoading False, move the toolbar into its editing state. Values
        ' put in by code leave it as it is.
        If fLoading = False Then
            CRTBAR1.CR_SetBarra("2221101")
        End If

    End Sub

    Private Sub mskDtDispensa_Change() Handles mskDtDispensa.Change

        If fLoading = False Then
            CRTBAR1.CR_SetBarra("2221101")
        End If

    End Sub
	
	Private Sub opTipoAtrib_Click(ByRef Index As Short)
		
		If fLoading = False Then
			CRTBAR1.CR_SetBarra("2221101")
		End If
		
	End Sub
	''' <summary>
	''' Besides the toolbar, index 1 (Contratado) enables the extra frame for the substitute's own
	''' group and gratification, and index 0 disables it.
	''' </summary>
	Private Sub opTipoSubstituto_Click(ByRef Index As Short)
		
		If fLoading = False Then
			
			CRTBAR1.CR_SetBarra("2221101")
			
			If Index = 1 Then
				fraExtraQuadro.Enabled = True
			Else
				fraExtraQuadro.Enabled = False
			End If
			
		End If
		
	End Sub
	'
	Private Sub PL1_Change(ByVal Indice As Short, ByVal Status As Boolean) Handles PL1.Change

        ' Status False means the lookup returned nothing, and the fields stay unchanged.
        If Status = True Then

            Select Case Indice

                Case 1
                    txCodGrupo.Item((1)).Text = PL1.Retorno1
                    txDescGrupo.Item((1)).Text = PL1.Retorno2
                    mskVigTab.Item((1)).Text = PL1.Retorno3
                    ' The gratification lookup is enabled only after a group is picked, since the
                    ' gratification list depends on the group.
                    cmdPList.Item((2)).Enabled = True
                Case 2
                    txCodGratif.Item((1)).Text = PL1.Retorno1
                    txDescFuncao.Item((1)).Text = PL1.Retorno2
                    ' Retorno3 is the gratification value, shown with thousands separators and two
                    ' decimals.
                    txValor.Item((1)).Text = VB6Methods.Format6(PL1.Retorno3, "#,##0.00", 0, 0)

            End Select

        End If

        '
sai:
        MousePointer = VBRUN.MousePointerConstants.vbDefault

    End Sub
	
    Private Sub PL1_TrapError(ByVal Tipo As Short, ByVal CodErro As Integer, ByVal Descricao As String, ByVal OndeOcorreu As String) Handles PL1.TrapError

        '* Controla erros no ActiveX
        CR77Lib.oErr.CR_ExibeErros((CodErro), (Descricao), 16, (OndeOcorreu), (Tipo))
        '
        MousePointer = VBRUN.MousePointerConstants.vbArrow

    End Sub

    ''' <summary>
    ''' With pTipo 0 it returns the group name for the table code and vigência date. Any other pTipo
    ''' returns the gratification name within that table, filtered by the salary-table company.
    ''' Single quotes in codes are doubled before being placed in the SQL. When no row matches, the
    ''' result is left unassigned.
    ''' </summary>
    Private Function fDescricao(ByRef pCodTab As String, ByRef pCodGrat As String, ByRef pData As Object, ByRef pTipo As Short) As String
        '=============================================================================
        Dim rs As ADODB.Recordset

        If pTipo = 0 Then

            Sql = "Select gtfDenominacao from GRATIFICACAO where gtfCodTabela = '" & Replace(pCodTab, "'", "''") & "' and gtfDataVigencia = " & CR77Lib.oLib.CR_fFormatData(CStr(pData), CR77LibLogin.HSIS.BDClasse)

            rs = CR77LibLogin.HSIS.BDConexao.Execute(Sql, , 0)

            If Not rs.EOF Then
                fDescricao = rs.Fields("gtfDenominacao").Value
            End If

        Else
            Sql = "Select gvlDenominacao from GRATIF_VALOR where gvlCodEmpresa='" & CR77Lib.P_EmpTabSalar & "'"
            Sql = Sql & " and gvlCodTabela = '" & Replace(pCodTab, "'", "''") & "' and gvlDataVigencia = " & CR77Lib.oLib.CR_fFormatData(CStr(pData), CR77LibLogin.HSIS.BDClasse)
            Sql = Sql & " and gvlCodGratificacao = '" & Replace(pCodGrat, "'", "''") & "'"

            rs = CR77LibLogin.HSIS.BDConexao.Execute(Sql, , 0)

            If Not rs.EOF Then
                fDescricao = rs.Fields("gvlDenominacao").Value
            End If

        End If
        If rs IsNot Nothing Then rs.Close()
        rs = Nothing

    End Function

	''' <summary>
	''' Loads the titular's open gratification into the index 0 controls. It joins the person's
	''' gratification to its value and its group on table, vigência date and company, and keeps only
	''' rows with a null end date. Only the first row returned is used.
	''' </summary>
	Private Sub CarregaGratif(ByVal pCodPes As Object)
		
		Dim Sql As String
		Dim RsGR As ADODB.Recordset
		
		
		On Error GoTo TrataErro
		
		Sql = "SELECT * FROM GRATIF_PESSOA, GRATIF_VALOR, GRATIFICACAO "
		Sql = Sql & " WHERE gpsCodPessoa=" & pCodPes
		Sql = Sql & " AND gvlCodEmpresa='" & CR77Lib.P_EmpCargo & "'"
		Sql = Sql & " AND gpsCodTabela=gvlCodTabela"
		Sql = Sql & " AND gpsDataVigencia=gvlDataVigencia"
		Sql = Sql & " AND gvlCodEmpresa=gtfCodEmpresa"
		Sql = Sql & " AND gpsCodTabela=gtfCodTabela"
		Sql = Sql & " AND gpsDataVigencia=gtfDataVigencia"
		Sql = Sql & " AND gpsCodGratificacao=gvlCodGratificacao"
		Sql = Sql & " AND gpsDataFimFuncConf is null "
		
		RsGR = CR77LibLogin.HSIS.BDConexao.Execute((Sql), , 0)
		
		If Not RsGR.EOF Then
			txCodGrupo.Item((0)).Text = Trim(RsGR.Fields("gtfCodTabela").Value)
			txDescGrupo.Item((0)).Text = Trim(RsGR.Fields("gtfDenominacao").Value)
			txCodGratif.Item((0)).Text = Trim(RsGR.Fields("gvlCodGratificacao").Value)
			txDescFuncao.Item((0)).Text = Trim(RsGR.Fields("gvlDenominacao").Value)
			mskVigTab.Item((0)).Text = RsGR.Fields("gpsDataVigencia").Value
			mskVigInicio.Item((0)).Text = "" & RsGR.Fields("gpsDataIniFuncConf").Value
			' The end date is copied only when it is a real date, so a null leaves the field
			' empty.
			If VB6Methods.IsDate6((RsGR.Fields("gpsDataFimFuncConf").Value)) Then mskVigFim.Item((0)).Text = RsGR.Fields("gpsDataFimFuncConf").Value
            ' Prefixing "" turns a null into an empty string, and Val of an empty string gives 0,
            ' so the first list entry is selected.
            cbIncorporada.ListIndex = Val("" & RsGR.Fields("gpsIncorporaFuncao").Value)
            txValor.Item((0)).Text = VB6Methods.Format6(RsGR.Fields("gvlValorGratificacao").Value, "#,##0.00", 0, 0)
        End If

sai:
		' sai closes the recordset on both the normal path and the error path.
		If RsGR IsNot Nothing Then RsGR.Close()
		RsGR = Nothing
		
		Exit Sub
		
TrataErro: 
		CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Carrega Gratificação")
		Resume sai

    End Sub
End Class
