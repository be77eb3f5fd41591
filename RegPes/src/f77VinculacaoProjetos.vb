' Links a person, chosen through the CRMATR1 matrícula control, to projects over competence
' periods; the links are listed in grCot, and participation is totalled for the reference
' competence typed in txeCompetReferencia. Choosing a person fills the P_pjp* globals and the
' labels, then sMostraGrid walks every link through the shared oPrjPes cursor. Clicking a row
' copies its cells back into those globals, which the toolbar's INCLUI, EDITA, SALVA and EXCLUI
' cases and the modal edit form then use. A_TipoRateioProjeto selects one of three grid layouts in
' Form_Load, and the click handlers and sMostraGrid must read and write the same column positions.
' Before another person is picked and before the form closes, fFechaEm100 checks that in-period
' participation totals 100 and that exactly one link is preponderant, prompting or blocking
' depending on HSIS.CustomID.
Imports VB = Microsoft.VisualBasic
Imports ADODB
Imports VBLibrary
Friend Class f77VinculacaoProjetos
    Inherits VBLibrary.VB6Form
    ''' <summary>
    ''' Single data object shared by fFechaEm100, sMostraGrid and the toolbar handler. Each caller
    ''' sets its key fields before calling MontaSet, Salva or Exclui, so a call from one routine
    ''' replaces the cursor and values left by another.
    ''' </summary>
    Dim oPrjPes As New o77ProjetoPessoa
    Private lfLoading As Short
    Dim tbVazia As Short
    Dim matrAnt As Integer
    Dim lsUsrPrivInd As String = ""
    ''' <summary>
    ''' Reference competence as a YYYYMM integer, rebuilt from txeCompetReferencia each time it is
    ''' used. The first four characters are joined to the last two, so a separator between them is
    ''' dropped. Zero when the box is blank.
    ''' </summary>
    Dim lCompRef As Integer
    ''' <summary>
    ''' Running participation total for rows inside the reference period. Both fFechaEm100 and
    ''' sMostraGrid zero it before summing.
    ''' </summary>
    Dim acumul As Double
    ''' <summary>
    ''' Count of in-period links flagged as preponderant, filled by fFechaEm100 and tested after its
    ''' Preponderante label.
    ''' </summary>
    Dim iPreponderante As Short

    ''' <summary>
    ''' Returns True (stored as -1 in this Short) when the person's links may be left as they are,
    ''' and False (0) otherwise. Callers test it with Not, which maps -1 to 0 and 0 to -1.
    ''' </summary>
    Private Function fFechaEm100() As Short

        'Status=True Fecha

        lCompRef = 0
        If Trim(txeCompetReferencia.Text) <> "" Then
            lCompRef = CInt(VB.Left(txeCompetReferencia.Text, 4) & VB.Right(txeCompetReferencia.Text, 2))
        End If

        ' Reloads the person's links, which discards any cursor position sMostraGrid left in
        ' oPrjPes.
        With oPrjPes
            .CodPessoa = P_pjpCodPessoa
            .MontaSet()
        End With

        ' A nonzero Retorno right after MontaSet means there is no current record to check, so
        ' leaving is allowed.
        If oPrjPes.Retorno Then
            fFechaEm100 = True
            Exit Function
        End If

        iPreponderante = 0
        acumul = 0
        ' Sums only links active in the reference competence. A CompetFinal of 0 is open-ended, so
        ' such a link counts once CompetInicial is at or before lCompRef. For example, links of 60
        ' and 40 in period give 100, while 60 and 50 give 110.
        While oPrjPes.Retorno = 0
            If oPrjPes.CompetInicial <= lCompRef And (oPrjPes.CompetFinal = 0 Or oPrjPes.CompetFinal >= lCompRef) Then
                acumul = acumul + oPrjPes.Participacao
                If oPrjPes.Preponderante = 1 Then
                    iPreponderante = iPreponderante + 1
                End If
            End If

            oPrjPes.LeProximo()
        End While
        ' Totals above 100, or between 0 and 100, either ask the user or stop outright. The hard
        ' stop applies when HSIS.CustomID equals the compared code. Accepting the prompt still
        ' goes on to the preponderant check.
        If acumul > 100 Then
            If HSIS.CustomID <> "CST0017" Then
                If VB6Methods.MsgBox6("O percentual da participação supera os 100%! Continua mesmo assim? ", MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2, "Confirmação") = MsgBoxResult.Yes Then
                    GoTo Preponderante
                Else
                    fFechaEm100 = False
                    Exit Function
                End If
            Else
                VB6Methods.MsgBox6("O percentual da participação supera os 100%!", MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical, "Crítica")
                fFechaEm100 = False
                Exit Function
            End If
        ElseIf acumul > 0 And acumul < 100 Then
            If HSIS.CustomID <> "CST0017" Then
                If VB6Methods.MsgBox6("O percentual da participação está ausente ou não totaliza 100%! Continua mesmo assim? ", MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2, "Confirmação") = MsgBoxResult.Yes Then
                    GoTo Preponderante
                Else
                    fFechaEm100 = False
                    Exit Function
                End If
            Else
                VB6Methods.MsgBox6("O percentual da participação está ausente ou não totaliza 100%!", MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical, "Crítica")
                fFechaEm100 = False
                Exit Function
            End If
        ElseIf acumul = 100 Then
            GoTo Preponderante
        Else
            ' This branch covers a total of 0 or less. True is returned here and the main-project
            ' count below is never checked. That count is reached for a total of exactly 100 or
            ' after the user accepts a total other than 100.
            fFechaEm100 = True
            Exit Function
        End If

' Reached only with a total of exactly 100 or after the user accepted another total. Exactly one
' in-period preponderant link gives True; zero or more than one asks or blocks by the same
' CustomID rule.
Preponderante:

        If iPreponderante = 0 Then
            If HSIS.CustomID <> "CST0017" Then
                If VB6Methods.MsgBox6("Não há projeto preponderante assinalado para esta competência! Continua mesmo assim? ", MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2, "Confirmação") = MsgBoxResult.Yes Then
                    GoTo Fim
                Else
                    ' Declining the prompt, or the hard-stop branch below, leaves False and falls
                    ' through to End Function.
                    fFechaEm100 = False
                End If
            Else
                VB6Methods.MsgBox6("Não há projeto preponderante assinalado para esta competência!", MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical, "Crítica")
                fFechaEm100 = False
            End If
        ElseIf iPreponderante > 1 Then
            If HSIS.CustomID <> "CST0017" Then
                If VB6Methods.MsgBox6("Há mais de um projeto preponderante assinalado para esta competência! Continua mesmo assim? ", MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2, "Confirmação") = MsgBoxResult.Yes Then
                    GoTo Fim
                Else
                    fFechaEm100 = False
                End If
            Else
                VB6Methods.MsgBox6("Há mais de um projeto preponderante assinalado para esta competência!", MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical, "Crítica")
                fFechaEm100 = False
            End If
        Else

Fim:
            fFechaEm100 = True

        End If

    End Function

    Private IdVrf As Boolean

    Private Sub ckhProjRelacionado_Click() Handles ckhProjRelacionado.Click
        ' Toggling the checkbox switches the grid between all links and only those active in the
        ' reference competence.
        sMostraGrid()
    End Sub

    Private Sub CmdVinculacao_Click() Handles CmdVinculacao.Click
        ' Opens the generation form non-modally, so this form stays usable meanwhile.
        f77VinculacaoProjetosGeracao.Show(0, Nothing)
    End Sub

    Private Sub CRMATR1_Erro(ByVal CodErro As Integer, ByVal Decsricao As String, ByVal Onde As String, ByVal Tipo As Short) Handles CRMATR1.Erro

        Dim ret As Short

        ' Forwards errors raised by the matrícula control to the shared error display; the
        ' returned value is not used.
        ret = CR77Lib.oErr.CR_ExibeErros(CodErro, Decsricao, 16, Onde, Tipo)

    End Sub

    ''' <summary>
    ''' Runs when the matrícula control finishes a selection. Status True loads the chosen person;
    ''' False clears the form back to its no-person state.
    ''' </summary>
    Private Sub CRMATR1_Resposta(ByVal Status As Boolean) Handles CRMATR1.Resposta

        Dim Cat As String = ""
        Dim Descr As String = ""

        If Status Then
            ' Lets pending UI messages run before the control's output properties are copied into
            ' the globals.
            VB6Methods.DoEvents6()
            ' These globals are what sMostraGrid, fFechaEm100 and the toolbar cases read, so they
            ' must be set before sMostraGrid is called below.
            P_pjpCodAgrupMatr = CRMATR1.CR_oCodAgrupMatr
            P_pjpCodPessoa = CRMATR1.CR_oCodPessoa
            P_pjpMatricula = CRMATR1.CR_oMatricula
            P_pjpNroFilial = CRMATR1.CR_oNroFilial

            Cat = ""
            Descr = ""
            ' Cat and Descr are reset before each lookup because the calls fill or return them
            ' afresh. Here both come back through the arguments.
            CR77Lib.oModObj.CR_fGetLotacaoPessoa(P_pjpCodPessoa, CR77Lib.P_EmpLotac, Cat, Descr)
            Me.lblLotacao.Caption = "Lotação: " & Cat & " - " & Descr

            Cat = ""
            Descr = ""
            Cat = CR77Lib.oModObj.CR_f77GetMDOPFU(P_pjpCodPessoa)
            Descr = CR77Lib.oModObj.CR_fGetDescrCarac("MAOOBRA", Cat)
            Me.lblMDO.Caption = "Mão de Obra: " & Cat & " - " & Descr

            Cat = ""
            Descr = ""
            Cat = CR77Lib.oModObj.CR_f77GetTimePFU(P_pjpCodPessoa)
            Descr = CR77Lib.oModObj.CR_fGetNomeProjetoTime(Cat)
            Me.lblTime.Caption = "Time: " & Cat & " - " & Descr

            ' Pads the last situation code to two characters before looking up its description, so
            ' 5 becomes "05" and 12 stays "12".
            Cat = VB.Right("0" & CRMATR1.CR_oUltimaSituacao, 2)
            Descr = CR77Lib.oModObj.CR_fGetDescrCarac("SITUACAO", Cat)
            Me.lblUltSituacao.Caption = "Última Situação: " & Cat & " - " & Descr

            sMostraGrid()
            grCot.Enabled = True

        Else

            Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass

            ' Setting Rows to 1 drops every data row, then the grid is regrown to a row count
            ' taken from its height, leaving empty rows.
            grCot.Rows = 1
            grCot.Rows = grCot.Height / 235

            Me.txTotal.Text = ""

            ' A CodPessoa of -1 makes sMostraGrid stop at its CodPessoa <= 0 guard, so no links
            ' are read until a person is chosen again.
            P_pjpCodPessoa = -1
            P_pjpNroFilial = 0
            P_pjpMatricula = 0


            Me.CRTBAR1.CR_SetBarra("2222201")

            ' Clearing IdVrf arms the 100% check in CRMATR1_ValidaAntes.
            Me.IdVrf = False

            Me.lblLotacao.Caption = ""
            Me.lblMDO.Caption = ""
            Me.lblTime.Caption = ""
            Me.lblUltSituacao.Caption = ""
            grCot.Enabled = False

            Me.MousePointer = VBRUN.MousePointerConstants.vbDefault

        End If

    End Sub

    ''' <summary>
    ''' Runs before the matrícula control accepts a new choice. Setting Cancela keeps the current
    ''' person when fFechaEm100 refuses. After a pass, IdVrf becomes True and later validations skip
    ''' the check until the Resposta handler clears it again.
    ''' </summary>
    Private Sub CRMATR1_ValidaAntes(ByRef Cancela As Boolean) Handles CRMATR1.ValidaAntes
        If Not IdVrf Then
            If P_pjpMatricula <> 0 Then
                If Not fFechaEm100() Then
                    Cancela = True
                    Exit Sub
                End If
                IdVrf = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Dispatches on the toolbar button's Key. Any runtime error goes to TrataErro, which shows it
    ''' and resumes at Fim so the mouse pointer is always restored.
    ''' </summary>
    Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado
        On Error GoTo TrataErro

        Dim lCodResposta As String

        lCodResposta = Button.Key

        Select Case lCodResposta

            Case "SAI"
                VB6Methods.Unload6(Me)
                Exit Sub

            Case "INCLUI"
                ' Each case checks the privilege set held in lsUsrPrivInd, loaded in Form_Load,
                ' and leaves silently when it is denied.
                If Not CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.prvInclusao, 0) Then
                    Exit Sub
                End If

                ' P_ModoOperacao 1 marks an insert for the edit form; SALVA later passes the same
                ' value to oPrjPes.Salva.
                P_ModoOperacao = 1
                Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass

                ' Shown modally, so the P_CodRetorno test below runs only after the edit form has
                ' closed.
                f77VinculacaoProjetoEdita.Show(1, Nothing)

                If P_CodRetorno <> 0 Then
                    CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.tbLimpar)
                End If

            Case "EDITA"
                If Not CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.prvInclusao, 0) Then
                    Exit Sub
                End If

                P_ModoOperacao = 0

                f77VinculacaoProjetoEdita.Show(1, Nothing)

                If P_CodRetorno <> 0 Then
                    CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.tbLimpar)
                Else
                    ' When editing returns 0, the matrícula control, locked by grCot_Click, is
                    ' unlocked and the mode is reset.
                    Me.CRMATR1.CR_iBloqueado = False
                    P_ModoOperacao = 0
                End If

            Case "EXCLUI"
                If Not CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.prvExclusao, 0) Then
                    Exit Sub
                End If

                ' Anything but Yes on the confirmation skips the delete and goes straight to Fim.
                If CR77Lib.oErr.CR_Msg(12, 292, "Exclusão") <> MsgBoxResult.Yes Then
                    GoTo Fim
                End If

                ' The delete is keyed by person, project, activity, initial competence and
                ' lotação, all taken from the globals last filled by a grid click.
                With oPrjPes
                    .CodPessoa = P_pjpCodPessoa
                    .CodProjeto = P_pjpCodProjeto
                    .CodAtividade = P_pjpCodAtividade
                    .CompetInicial = P_pjpCompetInicial
                    .CodLotacao = P_pjpCodLotacao
                    .Exclui()
                End With


                ' Only a successful delete is audited, after which the toolbar's save button is
                ' pressed programmatically.
                If oPrjPes.Retorno = 0 Then
                    CR77Lib.oAudit.CR_Registra("Vinc. Colab. Projetos/Exclui/Matr.: " & P_pjpMatricula & " - " & P_pjpCompetInicial)
                    CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.tbSalva)
                End If

            Case "SALVA"
                If Not CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.prvInclusao, 0) Then
                    Exit Sub
                End If


                With oPrjPes
                    .CodPessoa = P_pjpCodPessoa
                    .CodProjeto = P_pjpCodProjeto
                    .CodAtividade = P_pjpCodAtividade
                    .CodEmpresa = "000"
                    .NroFilial = 0
                    ' In lotação mode (2), when the chosen lotação equals the person's current
                    ' one, the global is overwritten with a fixed string before it is stored, so
                    ' the replacement also remains in P_pjpCodLotacao afterwards.
                    If A_TipoRateioProjeto = 2 AndAlso CR77Lib.oModObj.CR_fGetCodLotPessoa(P_pjpCodPessoa) = P_pjpCodLotacao Then
                        P_pjpCodLotacao = "XXXXXXXXXXXXXXXXX"
                    End If
                    .CodLotacao = P_pjpCodLotacao
                    .CompetInicial = P_pjpCompetInicial
                    .CompetFinal = P_pjpCompetFinal
                    .Participacao = P_pjpParticipacao
                    .Preponderante = P_pjpPreponderante
                    .Salva(P_ModoOperacao)

                    ' A Retorno above 2 is shown as a message with that code; 0 is audited as
                    ' Inclui or Edita according to P_ModoOperacao. Values 1 and 2 get no action
                    ' here.
                    If .Retorno > 2 Then
                        CR77Lib.oErr.CR_Msg(.Retorno, 16, "Salva")
                    ElseIf .Retorno = 0 Then
                        CR77Lib.oAudit.CR_Registra("Vinc. Colab. Projetos/" & If(P_ModoOperacao = 1, "Inclui", "Edita") & "/Matr: " & P_pjpMatricula & " - " & P_pjpCompetInicial)
                        Me.CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.tbSalva)
                    End If
                End With

            Case "CANCELA"
                ' Cancelling unlocks the matrícula control, returns to mode 0 and redraws the grid
                ' from the stored data.
                Me.CRMATR1.CR_iBloqueado = False
                P_ModoOperacao = 0
                sMostraGrid()

            Case "IMPRIME"
                If Not CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.prvImpressao, 0) Then
                    Exit Sub
                End If

                Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass
                ' The print form opens non-modally; DoEvents and Refresh let it paint before the
                ' pointer is restored.
                f77VincProjPessoaImp.Show(0, Nothing)
                VB6Methods.DoEvents6()
                Me.Refresh()
                Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
        End Select

Fim:
        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
        Exit Sub

TrataErro:
        Dim ret As Short
        ret = CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Operação", 0)
        Resume Fim
    End Sub

    Private Sub Form_Load() Handles MyBase.Load
        CR77Lib.setaHelpContextID(Me)
        ' From here on, any error in this handler is ignored and execution continues with the next
        ' statement.
        On Error Resume Next

        Me.Icon = CR77LibView.FMDI.Icon


        ' Privilege set used by every CR_f76ChecaUsrPriv call in the toolbar handler.
        lsUsrPrivInd = A_Priv.CadProjVinc

        oPrjPes.BD = HSIS.BDConexao
        oPrjPes.TipoBanco = HSIS.BDClasse

        ' The data object is given the same rateio type that drives the grid layout below.
        oPrjPes.TipoRateio = A_TipoRateioProjeto

        Me.Left = 50
        Me.Top = 50


        matrAnt = 0
        ' Starts True so the first matrícula validation skips fFechaEm100; it only becomes False
        ' after the Resposta handler clears a selection.
        Me.IdVrf = True
        CRTBAR1.CR_MostraTitulo(HSIS.MostraTituloTBar)
        CRTBAR1.CR_SetBarra("2222201")

        ' Three layouts by A_TipoRateioProjeto: 0 shows project columns only (6), 1 adds activity
        ' columns (8), and any other value adds lotação in front (10). sMostraGrid and the click
        ' handlers use the same indices.
        If A_TipoRateioProjeto = 0 Then
            grCot.Cols = 6

            grCot.Rows = grCot.Height / 235
            grCot.FixedAlignment(0) = MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
            grCot.FixedAlignment(1) = MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
            grCot.FixedAlignment(2) = MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
            grCot.FixedAlignment(3) = MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
            grCot.FixedAlignment(4) = MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
            grCot.FixedAlignment(5) = MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom

            grCot.ColWidth(0) = 2000
            grCot.ColWidth(1) = 5000
            grCot.ColWidth(2) = 2000
            grCot.ColWidth(3) = 2000
            grCot.ColWidth(4) = 1360
            grCot.ColWidth(5) = 2000

            grCot.Row = 0
            grCot.Col = 0
            grCot.Text = "Cód. Projeto"
            grCot.Col = 1
            grCot.Text = "Denominação"
            grCot.Col = 2
            grCot.Text = "Início"
            grCot.Col = 3
            grCot.Text = "Final"
            grCot.Col = 4
            grCot.Text = "Participação"
            grCot.Col = 5
            grCot.Text = "Preponderante"

            lblAvisoLotacao.Visible = False
            ' The generation button is hidden only in mode 0.
            CmdVinculacao.Visible = False
        ElseIf A_TipoRateioProjeto = 1 Then
            grCot.Cols = 8

            grCot.Rows = grCot.Height / 235
            grCot.FixedAlignment(0) = MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
            grCot.FixedAlignment(1) = MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
            grCot.FixedAlignment(2) = MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
            grCot.FixedAlignment(3) = MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
            grCot.FixedAlignment(4) = MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
            grCot.FixedAlignment(5) = MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
            grCot.FixedAlignment(6) = MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
            grCot.FixedAlignment(7) = MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom

            grCot.ColWidth(0) = 1500
            grCot.ColWidth(1) = 3380
            grCot.ColWidth(2) = 1500
            grCot.ColWidth(3) = 3380
            grCot.ColWidth(4) = 1000
            grCot.ColWidth(5) = 1000
            grCot.ColWidth(6) = 1200
            grCot.ColWidth(7) = 1400

            grCot.Row = 0
            grCot.Col = 0
            grCot.Text = "Cód. Projeto"
            grCot.Col = 1
            grCot.Text = "Denominação"
            grCot.Col = 2
            grCot.Text = "Cód. Atividade"
            grCot.Col = 3
            grCot.Text = "Denominação"
            grCot.Col = 4
            grCot.Text = "Início"
            grCot.Col = 5
            grCot.Text = "Final"
            grCot.Col = 6
            grCot.Text = "Participação"
            grCot.Col = 7
            grCot.Text = "Preponderante"

            lblAvisoLotacao.Visible = False
            CmdVinculacao.Visible = True
        Else

            grCot.Cols = 10

            grCot.Rows = grCot.Height / 235
            grCot.FixedAlignment(0) = MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
            grCot.FixedAlignment(1) = MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
            grCot.FixedAlignment(2) = MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
            grCot.FixedAlignment(3) = MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
            grCot.FixedAlignment(4) = MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
            grCot.FixedAlignment(5) = MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
            grCot.FixedAlignment(6) = MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
            grCot.FixedAlignment(7) = MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
            grCot.FixedAlignment(8) = MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
            grCot.FixedAlignment(9) = MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom

            grCot.ColWidth(0) = 1300
            grCot.ColWidth(1) = 2500
            grCot.ColWidth(2) = 1300
            grCot.ColWidth(3) = 2500
            grCot.ColWidth(4) = 1300
            grCot.ColWidth(5) = 2500
            grCot.ColWidth(6) = 800
            grCot.ColWidth(7) = 800
            grCot.ColWidth(8) = 700
            grCot.ColWidth(9) = 700

            grCot.Row = 0
            grCot.Col = 0
            grCot.Col = 0
            grCot.Text = "Cód. Lotação"
            grCot.Col = 1
            grCot.Text = "Denominação"
            grCot.Col = 2
            grCot.Text = "Cód. Projeto"
            grCot.Col = 3
            grCot.Text = "Denominação"
            grCot.Col = 4
            grCot.Text = "Cód. Atividade"
            grCot.Col = 5
            grCot.Text = "Denominação"
            grCot.Col = 6
            grCot.Text = "Início"
            grCot.Col = 7
            grCot.Text = "Final"
            grCot.Col = 8
            grCot.Text = "Part."
            grCot.Col = 9
            grCot.Text = "Prep."


            lblAvisoLotacao.Visible = True
            CmdVinculacao.Visible = True
        End If

        P_pjpCodPessoa = 0
        P_hafMatricula = 0
        P_hafFilial = 0
        P_pjpCodAgrupMatr = ""

        ' Defaults the reference competence to the current year followed by the zero-padded month,
        ' six digits that lCompRef parses back.
        txeCompetReferencia.Text = Year(Today) & VB6Methods.Format6(Month(Today), "0#", 0, 0)

        ' The matrícula control is configured before it starts; if it cannot start, the form
        ' unloads itself at once.
        With CRLibMatric.MATRIC
            .Cadastro = False
            .Pessoa = False
            .Situacao = False
            .PermiteSelecao = True
        End With
        If Not CRLibMatric.CR_fStartMATRIC(CRMATR1) Then
            VB6Methods.Unload6(Me)
            Exit Sub
        End If
        lfLoading = 0

    End Sub

    Private Sub Form_QueryUnload(ByRef Cancel As Short, ByRef UnloadMode As Short) Handles MyBase.QueryUnload

        ' Closing with a person loaded runs the same 100% and preponderant check, and a refusal
        ' cancels the close.
        If P_pjpMatricula <> 0 Then
            If Not fFechaEm100() Then
                Cancel = True
            End If
        End If

    End Sub

    Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
        On Error Resume Next
    End Sub

    ''' <summary>
    ''' Copies the clicked row of grCot into the P_pjp* globals by changing Col and reading Text,
    ''' which always reads the current Row. A blank first cell means an empty row and only resets
    ''' the toolbar.
    ''' </summary>
    Private Sub grCot_Click() Handles grCot.Click

        With grCot
            .Col = 0
            If Trim(.Text) = "" Then
                Me.CRTBAR1.CR_SetBarra("1222201")
                Exit Sub
            End If
            ' In mode 0 there is no activity column, so the activity code is set equal to the
            ' project code.
            If A_TipoRateioProjeto = 0 Then
                P_pjpCodProjeto = .Text
                .Col = 1
                P_pjpDenomProjeto = grCot.Text
                P_pjpCodAtividade = P_pjpCodProjeto
                .Col = 2
                ' Competences are shown as text, and the first four and last two characters are
                ' joined back into a YYYYMM integer. A blank final cell becomes 0, meaning
                ' open-ended.
                P_pjpCompetInicial = CInt(VB.Left(.Text, 4) & VB.Right(.Text, 2))
                .Col = 3
                If Trim(.Text) <> "" Then
                    P_pjpCompetFinal = CInt(VB.Left(.Text, 4) & VB.Right(.Text, 2))
                Else
                    P_pjpCompetFinal = 0
                End If
                grCot.Col = 4
                P_pjpParticipacao = grCot.Text
                grCot.Col = 5
                ' Only the exact text "Sim" written by sMostraGrid counts as preponderant;
                ' anything else gives 0.
                If grCot.Text = "Sim" Then
                    P_pjpPreponderante = 1
                Else
                    P_pjpPreponderante = 0
                End If
            ElseIf A_TipoRateioProjeto = 1 Then
                P_pjpCodProjeto = .Text
                .Col = 1
                P_pjpDenomProjeto = grCot.Text
                .Col = 2
                P_pjpCodAtividade = .Text
                .Col = 3
                P_pjpDenomAtividade = grCot.Text
                .Col = 4
                P_pjpCompetInicial = CInt(VB.Left(.Text, 4) & VB.Right(.Text, 2))
                .Col = 5
                If Trim(.Text) <> "" Then
                    P_pjpCompetFinal = CInt(VB.Left(.Text, 4) & VB.Right(.Text, 2))
                Else
                    P_pjpCompetFinal = 0
                End If
                grCot.Col = 6
                P_pjpParticipacao = grCot.Text
                grCot.Col = 7
                If grCot.Text = "Sim" Then
                    P_pjpPreponderante = 1
                Else
                    P_pjpPreponderante = 0
                End If
            ElseIf A_TipoRateioProjeto = 2 Then

                ' Col is still 0 from the empty-row test, so this reads the lotação code.
                P_pjpCodLotacao = grCot.Text

                grCot.Col = 1
                P_pjpDenomLotacao = grCot.Text

                grCot.Col = 2
                P_pjpCodProjeto = .Text
                grCot.Col = 3
                P_pjpDenomProjeto = grCot.Text
                grCot.Col = 4
                P_pjpCodAtividade = .Text
                grCot.Col = 5
                P_pjpDenomAtividade = grCot.Text

                .Col = 6
                P_pjpCompetInicial = CInt(VB.Left(.Text, 4) & VB.Right(.Text, 2))
                .Col = 7
                If Trim(.Text) <> "" Then
                    P_pjpCompetFinal = CInt(VB.Left(.Text, 4) & VB.Right(.Text, 2))
                Else
                    P_pjpCompetFinal = 0
                End If
                grCot.Col = 8
                P_pjpParticipacao = grCot.Text
                grCot.Col = 9
                If grCot.Text = "Sim" Then
                    P_pjpPreponderante = 1
                Else
                    P_pjpPreponderante = 0
                End If
            End If
            ' Selects the whole row, then locks the matrícula control so the person stays fixed
            ' until CANCELA or a completed EDITA unlocks it.
            .Col = 0
            .ColSel = .Cols - 1
            Me.CRTBAR1.CR_SetBarra("2112101")
            Me.CRMATR1.CR_iBloqueado = True
        End With
    End Sub

    ''' <summary>
    ''' Loads the row the same way as a single click, then presses the toolbar's alter button
    ''' programmatically.
    ''' </summary>
    Private Sub grCot_DblClick() Handles grCot.DblClick
        With grCot
            .Col = 0
            If Trim(.Text) = "" Then
                Me.CRTBAR1.CR_SetBarra("1222201")
                Exit Sub
            End If
            If A_TipoRateioProjeto = 0 Then
                P_pjpCodProjeto = .Text
                .Col = 1
                P_pjpDenomProjeto = grCot.Text
                P_pjpCodAtividade = P_pjpCodProjeto
                .Col = 2
                P_pjpCompetInicial = CInt(VB.Left(.Text, 4) & VB.Right(.Text, 2))
                .Col = 3
                If Trim(.Text) <> "" Then
                    P_pjpCompetFinal = CInt(VB.Left(.Text, 4) & VB.Right(.Text, 2))
                Else
                    P_pjpCompetFinal = 0
                End If
                grCot.Col = 4
                P_pjpParticipacao = grCot.Text
                grCot.Col = 5
                If grCot.Text = "Sim" Then
                    P_pjpPreponderante = 1
                Else
                    P_pjpPreponderante = 0
                End If
            ElseIf A_TipoRateioProjeto = 1 Then

                P_pjpCodProjeto = .Text
                .Col = 1
                P_pjpDenomProjeto = grCot.Text
                .Col = 2
                P_pjpCodAtividade = .Text
                .Col = 3
                P_pjpDenomAtividade = grCot.Text
                .Col = 4
                P_pjpCompetInicial = CInt(VB.Left(.Text, 4) & VB.Right(.Text, 2))
                .Col = 5
                If Trim(.Text) <> "" Then
                    P_pjpCompetFinal = CInt(VB.Left(.Text, 4) & VB.Right(.Text, 2))
                Else
                    P_pjpCompetFinal = 0
                End If
                grCot.Col = 6
                P_pjpParticipacao = grCot.Text
                grCot.Col = 7
                If grCot.Text = "Sim" Then
                    P_pjpPreponderante = 1
                Else
                    P_pjpPreponderante = 0
                End If

            ElseIf A_TipoRateioProjeto = 2 Then
                P_pjpCodLotacao = grCot.Text
                grCot.Col = 1
                P_pjpDenomLotacao = grCot.Text
                grCot.Col = 2
                P_pjpCodProjeto = .Text
                grCot.Col = 3
                P_pjpDenomProjeto = grCot.Text
                grCot.Col = 4
                P_pjpCodAtividade = .Text
                grCot.Col = 5
                P_pjpDenomAtividade = grCot.Text
                .Col = 6
                P_pjpCompetInicial = CInt(VB.Left(.Text, 4) & VB.Right(.Text, 2))
                .Col = 7
                If Trim(.Text) <> "" Then
                    P_pjpCompetFinal = CInt(VB.Left(.Text, 4) & VB.Right(.Text, 2))
                Else
                    P_pjpCompetFinal = 0
                End If
                grCot.Col = 8
                P_pjpParticipacao = grCot.Text
                grCot.Col = 9
                If grCot.Text = "Sim" Then
                    P_pjpPreponderante = 1
                Else
                    P_pjpPreponderante = 0
                End If
            End If
            .Col = 0
            .ColSel = .Cols - 1
            Me.CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.tbAlterar)
        End With
    End Sub
    ''' <summary>
    ''' Rebuilds grCot from the person's links. When ckhProjRelacionado is checked, rows outside the
    ''' reference competence are skipped. txTotal always sums only in-period participation, even
    ''' when every row is shown.
    ''' </summary>
    Private Sub sMostraGrid()
        On Error GoTo TrataErro

        Dim cont As Short
        Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass
        Me.txTotal.Text = ""

        lCompRef = 0
        If Trim(txeCompetReferencia.Text) <> "" Then
            lCompRef = CInt(VB.Left(txeCompetReferencia.Text, 4) & VB.Right(txeCompetReferencia.Text, 2))
        End If

        'Este IF protege a rotina de ser executada por ocasião da inclusão de novo
        With grCot
            ' Clears old rows before the CodPessoa guard, so a person-less form still ends with an
            ' empty grid.
            .Rows = 1
            .Rows = .Height / 235
        End With

        If P_pjpCodPessoa <= 0 Then
            Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
            Exit Sub
        End If
        With oPrjPes
            .CodPessoa = P_pjpCodPessoa
            .MontaSet()

            ' A nonzero Retorno after MontaSet means no links, so the grid stays empty.
            If .Retorno Then
                Me.CRTBAR1.CR_SetBarra("1222201")
                GoTo Fim
            End If
            acumul = 0
            ' Row 0 holds the headers, so data starts at row 1.
            cont = 1

            While .Retorno = 0

                If Me.ckhProjRelacionado.Value = 1 Then
                    ' The negation of fFechaEm100's period test: skip links that start after the
                    ' reference or ended before it. A final of 0 never ends.
                    If oPrjPes.CompetInicial > lCompRef Or (oPrjPes.CompetFinal < lCompRef And oPrjPes.CompetFinal <> 0) Then
                        GoTo Passa
                    End If
                End If

                If A_TipoRateioProjeto = 0 Then

                    grCot.Row = CInt(cont)

                    grCot.Col = 0
                    grCot.ColAlignment(0) = MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
                    grCot.Text = .CodProjeto

                    grCot.Col = 1
                    grCot.ColAlignment(1) = MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
                    grCot.Text = CStr(.Denominacao)
                    grCot.Col = 2
                    grCot.ColAlignment(2) = MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
                    ' The integer YYYYMM is shown with a slash before the last two digits, the
                    ' form grCot_Click parses back.
                    grCot.Text = VB6Methods.Format6(.CompetInicial, "####\/##", 0, 0)
                    grCot.Col = 3
                    grCot.ColAlignment(3) = MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
                    If .CompetFinal <> 0 Then
                        grCot.Text = VB6Methods.Format6(.CompetFinal, "####\/##", 0, 0)
                    Else
                        grCot.Text = ""
                    End If
                    grCot.Col = 4
                    grCot.ColAlignment(4) = MSFlexGridLib.AlignmentSettings.flexAlignRightCenter
                    grCot.Text = VB6Methods.Format6(.Participacao, "##0.00", 0, 0)

                    grCot.Col = 5
                    grCot.ColAlignment(5) = MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
                    If .Preponderante = 0 Then
                        grCot.Text = "Não"
                    Else
                        grCot.Text = "Sim"
                    End If
                    If oPrjPes.CompetInicial <= lCompRef And (oPrjPes.CompetFinal = 0 Or oPrjPes.CompetFinal >= lCompRef) Then
                        acumul = acumul + oPrjPes.Participacao
                    End If
                    ' The total is rewritten after every row, so it shows the final sum once the
                    ' loop ends.
                    Me.txTotal.Text = VB6Methods.Format6(acumul, "#,##0.00", 0, 0)
                ElseIf A_TipoRateioProjeto = 1 Then

                    grCot.Row = CInt(cont)

                    grCot.Col = 0
                    grCot.ColAlignment(0) = MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
                    grCot.Text = .CodProjeto

                    grCot.Col = 1
                    grCot.ColAlignment(1) = MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
                    grCot.Text = CStr(.Denominacao)
                    grCot.Col = 2
                    grCot.ColAlignment(2) = MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
                    grCot.Text = .CodAtividade
                    grCot.Col = 3
                    grCot.ColAlignment(3) = MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
                    grCot.Text = .DenominacaoAtividade
                    grCot.Col = 4
                    grCot.ColAlignment(4) = MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
                    grCot.Text = VB6Methods.Format6(.CompetInicial, "####\/##", 0, 0)
                    grCot.Col = 5
                    grCot.ColAlignment(5) = MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
                    If .CompetFinal <> 0 Then
                        grCot.Text = VB6Methods.Format6(.CompetFinal, "####\/##", 0, 0)
                    Else
                        grCot.Text = ""
                    End If
                    grCot.Col = 6
                    grCot.ColAlignment(6) = MSFlexGridLib.AlignmentSettings.flexAlignRightCenter
                    grCot.Text = VB6Methods.Format6(.Participacao, "##0.00", 0, 0)

                    grCot.Col = 7
                    grCot.ColAlignment(7) = MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
                    If .Preponderante = 0 Then
                        grCot.Text = "Não"
                    Else
                        grCot.Text = "Sim"
                    End If
                    If oPrjPes.CompetInicial <= lCompRef And (oPrjPes.CompetFinal = 0 Or oPrjPes.CompetFinal >= lCompRef) Then
                        acumul = acumul + oPrjPes.Participacao
                    End If
                    Me.txTotal.Text = VB6Methods.Format6(acumul, "#,##0.00", 0, 0)

                Else

                    grCot.Row = CInt(cont)

                    grCot.Col = 0
                    grCot.ColAlignment(0) = MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
                    grCot.Text = .CodLotacao
                    grCot.Col = 1
                    grCot.ColAlignment(1) = MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
                    ' The lotação name is fetched per row, one lookup for each link shown.
                    grCot.Text = CR77Lib.oModObj.CR_fGetNomeLotacao(CR77Lib.P_EmpLotac, .CodLotacao)

                    grCot.Col = 2
                    grCot.ColAlignment(2) = MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
                    grCot.Text = .CodProjeto
                    grCot.Col = 3
                    grCot.ColAlignment(3) = MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
                    grCot.Text = .Denominacao
                    grCot.Col = 4
                    grCot.ColAlignment(4) = MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
                    grCot.Text = .CodAtividade
                    grCot.Col = 5
                    grCot.ColAlignment(5) = MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
                    grCot.Text = .DenominacaoAtividade

                    grCot.Col = 6
                    grCot.ColAlignment(6) = MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
                    grCot.Text = VB6Methods.Format6(.CompetInicial, "####\/##", 0, 0)
                    grCot.Col = 7
                    grCot.ColAlignment(7) = MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
                    If .CompetFinal <> 0 Then
                        grCot.Text = VB6Methods.Format6(.CompetFinal, "####\/##", 0, 0)
                    Else
                        grCot.Text = ""
                    End If

                    grCot.Col = 8
                    grCot.ColAlignment(8) = MSFlexGridLib.AlignmentSettings.flexAlignRightCenter
                    grCot.Text = VB6Methods.Format6(.Participacao, "##0.00", 0, 0)

                    grCot.Col = 9
                    grCot.ColAlignment(9) = MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
                    If .Preponderante = 0 Then
                        grCot.Text = "Não"
                    Else
                        grCot.Text = "Sim"
                    End If
                    If oPrjPes.CompetInicial <= lCompRef And (oPrjPes.CompetFinal = 0 Or oPrjPes.CompetFinal >= lCompRef) Then
                        acumul = acumul + oPrjPes.Participacao
                    End If
                    Me.txTotal.Text = VB6Methods.Format6(acumul, "#,##0.00", 0, 0)

                End If
                ' Grows the grid so a free row always follows the last written one. With Rows =
                ' 10, writing row 9 makes cont 10, which exceeds the last index 9, so Rows becomes
                ' 11.
                cont = cont + 1
                If cont > (grCot.Rows - 1) Then
                    grCot.Rows = CInt(cont + 1)
                End If

' Skipped rows jump here, so cont is not advanced and no blank row is left.
Passa:

                .LeProximo()
                ' Yields to the UI after each record so the form stays responsive on long lists.
                VB6Methods.DoEvents6()
            End While
        End With
        Me.CRTBAR1.CR_SetBarra("1222201")

Fim:

        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
        Exit Sub

TrataErro:

        ' Errors are shown and control resumes at Fim, restoring the mouse pointer.
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 16, "Exibição da Tela")
        Resume Fim
        Resume

    End Sub

    Private Sub txeCompetReferencia_KeyPress(ByRef KeyAscii As Short) Handles txeCompetReferencia.KeyPress

        ' KeyAscii 13 is the Enter key; pressing it applies the new reference competence at once.
        If KeyAscii = 13 Then
            sMostraGrid()
        End If

    End Sub

    Private Sub txeCompetReferencia_LostFocus() Handles txeCompetReferencia.LostFocus

        ' Leaving the box also refreshes, so the grid and total follow the typed competence.
        sMostraGrid()

    End Sub
End Class
