' Builds and prints time-card labels for employees: the form collects a competence month, a
' weekday, a print layout, an ordering and a scope (whole company, one filial, one lotação or one
' person), then turns them into a report selection formula and report formulas. Form_Load fills
' the person-type list and the filial combo and starts the matrícula selector. The selector and
' the lotação picklist report back through events that store lCodPessoa and sCodLotacao. The
' toolbar "IMPRIME" button calls sImprime, which checks those values, converts the global edit
' masks, assembles the filter and opens the report. Changing the competence or the printer option
' refills the period dates that sImprime later sends to the report.
Option Strict Off
Option Explicit On

Imports CRAudit80.o77Audit
Imports ADODB
Imports CRSelMat80.TD_SelMatric
Imports CRPLst80.crEnumAcaoPickList
Imports CRPLst80.crEnumTipoPickList
Imports CRSelMat80.crEnumTipoCadastro
Imports CRSelMat80.crEnumTipoPessoa
Imports CRSelMat80.crEnumUltimaSituacao
Imports CRSegMgr80.cr_Base.crEnumTipoRestricao
Imports CRLib80.CRBiblioteca.TipoMsgErr
Imports CRToolBar80.crEnumTBarEstado
Imports CRErro80.o77TrataErro
Imports VBRUN
Imports CRRelMgr80.crBool
Imports CRRelMgr80.crEnumDestino
Imports CRLib80.crEnumTipoMasc

Partial Friend Class fEtqCPonto
	Inherits VBLibrary.VB6Form
    '=========================================================================
    ' Variáveis do processo
    '=========================================================================
    Dim Report1 As CRRelMgr80.CRGerenciadorRelatorios = New CRRelMgr80.CRGerenciadorRelatorios
    ''' <summary>
    ''' Person chosen in the matrícula selector; set to -1 when the selection fails, and sImprime
    ''' rejects any value below 1 in individual mode, including the initial 0.
    ''' </summary>
    Dim lCodPessoa As Integer
    ''' <summary>
    ''' Lotação code picked in the picklist; emptied when the pick is cancelled or access is
    ''' refused, so sImprime can demand it for the lotação option.
    ''' </summary>
    Dim sCodLotacao As String = ""

	''' <summary>
	''' Builds the designer controls and groups them into the indexed control arrays used by the
	''' handlers below.
	''' </summary>
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		InitializeComponents()
	End Sub

	<System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub InitializeComponents()
		Me.ObjectIsInitializing = True
		InitializeComponent()
		mskDataPeriodo = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6MaskEdBox)(New VBLibrary.VB6MaskEdBox() {mskDataPeriodo_000, mskDataPeriodo_001})
		opOrdEmissao = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {opOrdEmissao_001, opOrdEmissao_000})
		opImp = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {opImp_001, opImp_000})
		optOpc = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {optOpc_004, optOpc_003, optOpc_002, optOpc_001})
		Me.ObjectIsInitializing = False
	End Sub
    '=========================================================================
    ' Desmarca todos os tipos cadastrados
    '=========================================================================
    Private Sub cmdDesmTodos_Click() Handles cmdDesmTodos.Click
        ' Clears every entry, so sImprime will refuse a non-individual print until at least one
        ' type is selected again.
        Dim I As Short
        For I = 0 To lstTpPes.ListCount - 1
            lstTpPes.set_Selected(I, False)
        Next I

    End Sub
    '=========================================================================
    ' Chama Consulta de Lotações
    '=========================================================================
    Private Sub cmdPlst_Click() Handles cmdPLst.Click

        ' The picklist queries the same database class and connection as the login session.
        PL1.DBClasse = CR77LibLogin.HSIS.BDClasse
        PL1.DBConexao = CR77LibLogin.HSIS.BDConexao

        PL1.Tipo = crLOTACAO
        PL1.Titulo = "Lotação"
        ' Only lotações of the company given by P_EmpLotac with lotHabilitado = 0 are offered; the
        ' chosen code and name come back through PL1_Change.
        PL1.Sql = "LOTACAO WHERE lotCodEmpresa='" & CR77Lib.P_EmpLotac & "' AND lotHabilitado=0"
        PL1.Campo1 = "lotCodLotacao"
        PL1.Campo2 = "lotDenominacao"
        PL1.SqlOrdCod = "ORDER BY lotCodLotacao ASC"
        PL1.SqlOrdAlfa = "ORDER BY lotDenominacao ASC"
        PL1.Ativa()

    End Sub
    '=========================================================================
    ' Seleciona todos os tipos cadastrados
    '=========================================================================
    Private Sub cmdSelTodos_Click() Handles cmdSelTodos.Click
        Dim I As Short
        ' Selecting every entry makes sImprime skip the person-type filter, since a full selection
        ' adds no IN clause.
        For I = 0 To lstTpPes.ListCount - 1
            lstTpPes.set_Selected(I, True)
        Next I

    End Sub
    '=========================================================================
    ' Erro no controle de seleção das Matrículas
    '=========================================================================
    Private Sub CRMATR1_Erro(ByVal CodErro As Integer, ByVal Descricao As String, ByVal Onde As String, ByVal Tipo As Short) Handles CRMATR1.Erro
        ' Selector errors are shown as critical messages and do not change lCodPessoa.
        CR77Lib.oErr.CR_ExibeErros(CodErro, Descricao, vbCritical, Onde, Tipo)
    End Sub
    '=========================================================================
    ' Aciona quando selecionada alguma opção
    '=========================================================================
    Private Sub CRMATR1_Resposta(ByVal Status As Boolean) Handles CRMATR1.Resposta
        ' A successful selection stores the person code that sImprime uses as the only filter in
        ' individual mode.
        If Status Then
            lCodPessoa = CRMATR1.CR_oCodPessoa
        Else
            lCodPessoa = -1
        End If

    End Sub
    '=========================================================================
    ' Processar botões da barra de ferramentas
    '=========================================================================
    Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado
        ' Any error raised while printing or unloading falls to LbErro and is shown as an
        ' "Operação" message.
        On Error GoTo LbErro

        ' Only the "SAI" and "IMPRIME" keys are handled; any other key does nothing.
        Select Case Button.Key

            Case "SAI"
                VBLibrary.VB6Methods.Unload6(Me)
            Case "IMPRIME"
                Call sImprime()

        End Select

        Exit Sub

LbErro:
        CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, vbCritical, "Operação", vbOKOnly)
    End Sub
    '=========================================================================
    ' Carga inicial do formulário
    '=========================================================================
    Private Sub Form_Load() Handles MyBase.Load
        Call CR77Lib.setaHelpContextID(Me)

        Me.Icon = CR77LibView.FMDI.Icon

        ' Fixed top offset, centred horizontally on the screen.
        Me.Top = 150
        Me.Left = (VisualBasic6_Support.Screen6.Width - Me.Width) / 2

        CRTBAR1.CR_MostraTitulo(CR77LibLogin.HSIS.MostraTituloTBar)
        ' The toolbar state string is passed through to the toolbar control unchanged.
        CRTBAR1.CR_SetBarra("0000001")

        ' The person-type list must be filled before any print, because sImprime reads the codes
        ' back out of the entry text.
        Call sCarregaTpPess(lstTpPes)

        Call CR77Lib.oModObj.CR_sCarregaFiliais(cbFilial, 0)

        ' Weekday defaults to 2; sImprime accepts only 1 to 7 and filters
        ' RGL_HORARIO_DIA.DiaSemana by it.
        txDiaSem.Text = "2"

        Select Case CR77LibLogin.HSIS.CustomID
            ' For this custom ID the second printer option only gets a different caption; its
            ' behaviour is the same.
            Case "CST0095"
                opImp(1).Caption = "Laser/Deskjet (Pimaco 6180)"
        End Select

        'Inicializa CRMatrícula
        With CRLibMatric.MATRIC
            ' The selector is configured for chapa registration, employees and every situation
            ' before it is started.
            .Cadastro = crCHAPA
            .Pessoa = crEnumTipoPessoa.crFUNCIONARIO
            .Situacao = crEnumUltimaSituacao.crTODOS
            .PermiteSelecao = True
        End With
        ' Without a working matrícula selector the form cannot serve individual prints, so it
        ' closes at once.
        If Not CRLibMatric.CR_fStartMATRIC(CRMATR1) Then
            VBLibrary.VB6Methods.Unload6(Me)
            Exit Sub
        End If

        'Desabilita por padrão o formulário individual
        fraIndividual.Enabled = False

    End Sub
    '=========================================================================
    ' Quando descarregando o formulário
    '=========================================================================
    Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload

    End Sub
    '=========================================================================
    ' Quando alterada a Competência
    '=========================================================================
    Private Sub mskCompetencia_Change() Handles mskCompetencia.Change

        ' Both period dates are cleared first, so an incomplete competence never leaves stale
        ' dates behind.
        mskDataPeriodo.Item(0).Text = ""
        mskDataPeriodo.Item(1).Text = ""

        ' The competence is read as YYYYMM: the left four characters are the year and the right
        ' two the month, giving a period from 01/MM/YYYY to the last day of that month.
        If VBLibrary.VB6Methods.Len6(CRLib80.CRBiblioteca.GetTextBoxValue(mskCompetencia)) = 6 Then
            Select Case CR77LibLogin.HSIS.CustomID
                ' For CST0093 the period is filled whichever printer option is selected.
                Case "CST0093"
                    mskDataPeriodo.Item(0).Text = "01/" & Microsoft.VisualBasic.Right(CRLib80.CRBiblioteca.GetTextBoxValue(mskCompetencia), 2) & "/" & Microsoft.VisualBasic.Left(CRLib80.CRBiblioteca.GetTextBoxValue(mskCompetencia), 4)
                    mskDataPeriodo.Item(1).Text = CR77Lib.oLib.CR_fUltimoDiaMes(CShort(Microsoft.VisualBasic.Right(CRLib80.CRBiblioteca.GetTextBoxValue(mskCompetencia), 2)), CShort(Microsoft.VisualBasic.Left(CRLib80.CRBiblioteca.GetTextBoxValue(mskCompetencia), 4))) & "/" & Microsoft.VisualBasic.Right(CRLib80.CRBiblioteca.GetTextBoxValue(mskCompetencia), 2) & "/" & Microsoft.VisualBasic.Left(CRLib80.CRBiblioteca.GetTextBoxValue(mskCompetencia), 4)
                Case Else
                    ' Otherwise the period is filled only when the first printer option is not
                    ' selected, matching opImp_Click, which disables the period frame for that
                    ' option.
                    If Not opImp(0).Value Then
                        mskDataPeriodo.Item(0).Text = "01/" & Microsoft.VisualBasic.Right(CRLib80.CRBiblioteca.GetTextBoxValue(mskCompetencia), 2) & "/" & Microsoft.VisualBasic.Left(CRLib80.CRBiblioteca.GetTextBoxValue(mskCompetencia), 4)
                        mskDataPeriodo.Item(1).Text = CR77Lib.oLib.CR_fUltimoDiaMes(CShort(Microsoft.VisualBasic.Right(CRLib80.CRBiblioteca.GetTextBoxValue(mskCompetencia), 2)), CShort(Microsoft.VisualBasic.Left(CRLib80.CRBiblioteca.GetTextBoxValue(mskCompetencia), 4))) & "/" & Microsoft.VisualBasic.Right(CRLib80.CRBiblioteca.GetTextBoxValue(mskCompetencia), 2) & "/" & Microsoft.VisualBasic.Left(CRLib80.CRBiblioteca.GetTextBoxValue(mskCompetencia), 4)
                    End If
            End Select
        End If

    End Sub
    '=========================================================================
    ' Quando alterada a impressora, habilita ou não o período de competência
    '=========================================================================
    Private Sub opImp_Click(ByRef Index As Short)

        ' Index 0 is the printer whose report shows the competence code itself; index 1 uses the
        ' period dates.
        Select Case Index

            Case 0
                Select Case CR77LibLogin.HSIS.CustomID
                    Case "CST0093"
                        ' CST0093 keeps the period for both printers, so it is recomputed and the
                        ' frame stays enabled.
                        Call mskCompetencia_Change()
                        fraPeriodoCompetencia.Enabled = True
                    Case Else
                        ' The period is emptied and locked, so sImprime sends no period for this
                        ' printer.
                        mskDataPeriodo.Item(0).Text = ""
                        mskDataPeriodo.Item(1).Text = ""
                        fraPeriodoCompetencia.Enabled = False
                End Select

            Case 1
                Call mskCompetencia_Change()
                fraPeriodoCompetencia.Enabled = True

        End Select


    End Sub
    Private Sub optOpc_Click(ByRef Index As Short)
        ' Only option 4 (individual) enables the person frame; every other scope resets the
        ' selector so an earlier person does not remain selected.
        Select Case Index
            Case 4
                fraIndividual.Enabled = True
            Case Else
                CRMATR1.CR_Reset()
                fraIndividual.Enabled = False

        End Select

    End Sub
    '=========================================================================
    ' Quando selecionado alguma opção da Consulta de Lotações
    '=========================================================================
    Private Sub PL1_Change(ByVal Indice As Short, ByVal Status As Boolean) Handles PL1.Change

        ' A cancelled or empty pick clears both the name and the code, which makes the lotação
        ' scope fail validation.
        If Status = False Then
            txNomeLotacao.Text = ""
            sCodLotacao = ""
            Exit Sub
        End If

        sCodLotacao = PL1.Retorno1
        txNomeLotacao.Text = PL1.Retorno2

        ' Access is checked against the filial currently shown in cbFilial and the user's
        ' restriction type; a denied lotação is discarded here, at pick time.
        If Not CR77Lib.CR_GetAcessoLotacao(CR77LibLogin.HSIS.CodEmpresa, CStr(Val(cbFilial.Text)), sCodLotacao, CR77Lib.oModObj.CR_TipoRestricao) Then
            CR77Lib.oErr.CR_Msg(559, vbCritical, "Crítica")
            sCodLotacao = ""
            txNomeLotacao.Text = ""
            ' The mouse pointer is reset even though this handler never set it.
            Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
            Exit Sub
        End If

    End Sub
    '=========================================================================
    ' Trata de possíveis erros para a consulta de lotações
    '=========================================================================
    Private Sub PL1_TrapError(ByVal Tipo As Short, ByVal CodErro As Integer, ByVal Descricao As String, ByVal OndeOcorreu As String) Handles PL1.TrapError

        CR77Lib.oErr.CR_TrataErros(CodErro, Descricao, vbCritical, "Picklist")

    End Sub
    '=========================================================================
    ' CARREGA O LISTBOX COM TIPOS DE PESSOA
    '=========================================================================
    Private Sub sCarregaTpPess(ByRef pLstTpPess As VBLibrary.VB6ListBox)
        On Error GoTo LbErro

        ' Reads person types one row at a time: MontaSet opens the set, LeProximo advances, and
        ' Retorno leaves crOK at the end or on failure.
        Dim oTpPess As New o77TipoPessoa

        With oTpPess
            Call CR77LibLogin.SetaConexao(.BD)

            .SetTotal = True
            .MontaSet()

            While .Retorno = crOK
                ' Only physical-person types registered as employees are listed.
                If ((.TipoFisJur = crFISICA) And (.PesFisCadastro = crEnumTipoCadastro.crFUNCIONARIO)) Then
                    ' Entries are stored as "code-name"; sImprime splits on "-" and keeps the
                    ' first piece as the type code.
                    Call pLstTpPess.AddItem(.CodTipoPessoa & "-" & .Denominacao, -1)
                End If
                Call .LeProximo()
            End While
        End With

        oTpPess = Nothing

LbFim:
        Exit Sub

LbErro:
        ' Load errors are reported and the form stays open with whatever entries were already
        ' added.
        CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString(), vbOKOnly, "sCarregaTpPess")
        Resume LbFim
    End Sub
    '=========================================================================
    ' Processa a impressão
    '=========================================================================
    Private Sub sImprime()
        On Error GoTo LbErro

        Dim vVet() As String
        Dim dSoma As Short
        Dim sMaskImpFilial As String = ""
        Dim sMaskImpCEI As String = ""
        Dim sMaskImpFilialFormat As String = ""
        Dim sMaskImpFilialValue As String = ""
        Dim sMaskImpCEIFormat As String = ""
        Dim sMaskImpCEIValue As String = ""
        Dim sPessoa As String = ""
        Dim sSqlRestricao As String = ""

        'verifica se a competencia foi digitada corretamente
        If CR77Lib.oLib.CR_fValidaCompetencia(CRLib80.CRBiblioteca.GetTextBoxValue(mskCompetencia)) <> CRLib80.crEnumValCompetencia.crCPETENCIA_OK Then
            CR77Lib.oErr.CR_Msg(535, vbCritical, "Crítica")
            mskCompetencia.SetFocus()
            GoTo LbFim
        End If

        'Verifica se foi selecionada opção individual, sem seleçao das informações necessárias
        If (Not optOpc(4).Value And lstTpPes.SelCount < 1) Then
            CR77Lib.oErr.CR_Msg(264, vbCritical, "Crítica")
            lstTpPes.SetFocus()
            Exit Sub

        ElseIf (optOpc(4).Value And lCodPessoa < 1) Then
            CR77Lib.oErr.CR_Msg(128, vbCritical, "Crítica")
            CRMATR1.SetFocus()
            Exit Sub

        ElseIf (optOpc(3).Value And Trim(sCodLotacao) = "") Then
            CR77Lib.oErr.CR_Msg(24, vbCritical, "Crítica")
            cmdPLst.SetFocus()
            Exit Sub

        ElseIf Val(txDiaSem.Text) < 1 Or Val(txDiaSem.Text) > 7 Then    'Verifica se o dia da semana é um dia válido
            CR77Lib.oErr.CR_Msg(24, vbCritical, "Crítica")
            txDiaSem.SetFocus()
            Exit Sub

        ElseIf CR77Lib.oModObj.CR_fGetMascEdicao(4, "global", sMaskImpFilialValue, sMaskImpFilialFormat) > 0 Then
            CR77Lib.oErr.CR_Msg(30, vbCritical, "Crítica")
            Exit Sub

        ElseIf CR77Lib.oModObj.CR_fGetMascEdicao(5, "global", sMaskImpCEIValue, sMaskImpCEIFormat) > 0 Then
            CR77Lib.oErr.CR_Msg(31, vbCritical, "Crítica")
            Exit Sub

        End If

        ' Converts the filial mask format into a display mask of at most 30 characters: "@"
        ' becomes "X", "\" is dropped, any other character is kept, and the first space ends it.
        ' Format "@@\.@@@" gives "XX.XXX".
        For dSoma = 1 To 30
            Select Case Mid(sMaskImpFilialFormat, dSoma, 1)
                Case " " : Exit For
                Case "@" : sMaskImpFilial = sMaskImpFilial & "X"
                Case "\"
                Case Else : sMaskImpFilial = sMaskImpFilial & Mid(sMaskImpFilialFormat, dSoma, 1)
            End Select
        Next

        ' Same conversion for the CEI mask; past the end of the format Mid returns an empty
        ' string, which adds nothing.
        For dSoma = 1 To 30
            Select Case Mid(sMaskImpCEIFormat, dSoma, 1)
                Case " " : Exit For
                Case "@" : sMaskImpCEI = sMaskImpCEI & "X"
                Case "\"
                Case Else : sMaskImpCEI = sMaskImpCEI & Mid(sMaskImpCEIFormat, dSoma, 1)
            End Select
        Next

        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass

        ' Restriction fragment for the user's access type on filial and lotação fields, appended
        ' to the selection formula at the end.
        sSqlRestricao = CR77Lib.CR_GetSqlRelRestricao(CR77LibLogin.HSIS.CodEmpresa, "{MATRICULA_EXTERNA.mteNroFilial}", "{PESSOA_FUNC.pfuCodLotacao}", CR77Lib.oModObj.CR_TipoRestricao)

        'Renomeia os labels do Report para Impressão
        Report1 = New CRRelMgr80.CRGerenciadorRelatorios
        Call CR77LibRelats.CR_s77SetRPreviewDim(Report1, "Etiqueta de Cartão Ponto")

        Report1.LogOnServer(CR77Lib.CR_oRegConexao.FonteDados, CR77Lib.CR_oRegConexao.UserID, CR77Lib.CR_oRegConexao.UserPWD)

        Report1.SubreportToChange = ""

        ' Individual mode filters by the person alone; company, candidate, filial, lotação and
        ' type conditions are skipped.
        If optOpc(4).Value Then
            sPessoa = "{MATRICULA_EXTERNA.mteCodPessoa} = " & lCodPessoa
        Else
            sPessoa = "{MATRICULA_EXTERNA.mteCodEmpresa} = '" & CR77LibLogin.HSIS.CodEmpresa & "'"
            sPessoa = sPessoa & " AND {MATRICULA_EXTERNA.mteCandidato} = 0"


            ' Select Case True takes the first option that is selected; option 1 (all filiais)
            ' adds no condition.
            Select Case True

                Case optOpc(2).Value    'Filial Específica
                    sPessoa = sPessoa & " AND {MATRICULA_EXTERNA.mteNroFilial} = " & Val(cbFilial.Text)

                Case optOpc(3).Value    'Lotação Específica
                    sPessoa = sPessoa & " AND {MATRICULA_EXTERNA.mteNroFilial} = " & Val(cbFilial.Text)
                    sPessoa = sPessoa & " AND {PESSOA_FUNC.pfuCodLotacao} = '" & sCodLotacao & "'"

            End Select

            ' The type filter is added only for a partial selection. With codes 1 and 3 selected
            ' the loop builds "['1','3',", the trailing comma is removed and "]" closes it, giving
            ' "IN ['1','3']".
            If lstTpPes.SelCount > 0 And (lstTpPes.SelCount <> lstTpPes.ListCount) Then
                sPessoa = sPessoa & " AND {PESSOA_PESS.pesTipoPessoa} IN "

                'Escreve todos os tipos de pessoas selecionadas
                sPessoa = sPessoa & "["
                For dSoma = 0 To lstTpPes.ListCount - 1
                    If lstTpPes.get_Selected(dSoma) = True Then
                        vVet = VBLibrary.VB6Methods.Split6(Trim(lstTpPes.get_List(dSoma)), "-", -1, CompareMethod.Binary)
                        sPessoa = sPessoa & "'" & Trim(vVet(0)) & "',"
                    End If
                Next dSoma
                sPessoa = Microsoft.VisualBasic.Left(sPessoa, VBLibrary.VB6Methods.Len6(sPessoa) - 1)
                sPessoa = sPessoa & "]"
            End If
        End If

        ' Cargo and horário rows must belong to the configured companies or carry an empty company
        ' code; these conditions apply in every scope.
        sPessoa = sPessoa & " AND {CES_CARGO.CodEmpresa} in ['" & CR77Lib.P_EmpCargo & "', '']"
        sPessoa = sPessoa & " AND {RGL_HORARIO.CodEmpresa} in ['" & CR77Lib.P_EmpHorar & "', '']"
        sPessoa = sPessoa & " AND {RGL_HORARIO_DIA.DiaSemana} = " & txDiaSem.Text
        sPessoa = sPessoa & sSqlRestricao
        Report1.SelectionFormula = sPessoa

        ' Formula slots 0 to 5 carry the two masks, the order, the competence text and the two
        ' period dates.
        Report1.SetFormula("maskImpFilial= '" & sMaskImpFilial & "'", 0)
        Report1.SetFormula("maskImpCEI= '" & sMaskImpCEI & "'", 1)

        ' The first ordering option sends 1 and any other choice sends 2.
        If opOrdEmissao(0).Value Then
            Report1.SetFormula("OrdEmissao= 1", 2)
        Else
            Report1.SetFormula("OrdEmissao= 2", 2)
        End If

        If opImp(0).Value Then
            ' The first printer receives the raw YYYYMM competence text.
            Report1.SetFormula("DtCompetAux= '" & CRLib80.CRBiblioteca.GetTextBoxValue(mskCompetencia) & "'", 3)
            Select Case CR77LibLogin.HSIS.CustomID
                Case "CST0093"
                    ' Left 5 of the formatted date keeps only the day and month, for example
                    ' 01/MM.
                    Report1.SetFormula("Periodo01 = '" & Microsoft.VisualBasic.Left(mskDataPeriodo(0).FormattedText, 5) & "'", 4)
                    Report1.SetFormula("Periodo02 = '" & Microsoft.VisualBasic.Left(mskDataPeriodo(1).FormattedText, 5) & "'", 5)
            End Select
            Report1.ReportFileName = CR77Lib.CR_f76MontaNomeExterno("raetpt", False, 0)
        Else
            ' The second printer receives the month name from CR_fNomeDoMes followed by "/" and
            ' the year.
            Report1.SetFormula("DtCompetAux= '" & CR77Lib.oLib.CR_fNomeDoMes(Val(Microsoft.VisualBasic.Right(CRLib80.CRBiblioteca.GetTextBoxValue(mskCompetencia), 2)), False) & "/" & Microsoft.VisualBasic.Left(CRLib80.CRBiblioteca.GetTextBoxValue(mskCompetencia), 4) & "'", 3)
            Report1.SetFormula("Periodo01 = '" & Microsoft.VisualBasic.Left(mskDataPeriodo(0).FormattedText, 5) & "'", 4)
            Report1.SetFormula("Periodo02 = '" & Microsoft.VisualBasic.Left(mskDataPeriodo(1).FormattedText, 5) & "'", 5)

            Select Case CR77LibLogin.HSIS.CustomID
                Case "CST0095"
                    ' For CST0095 slots 4 and 5 are set again with the full formatted dates.
                    Report1.SetFormula("Periodo01 = '" & mskDataPeriodo(0).FormattedText & "'", 4)
                    Report1.SetFormula("Periodo02 = '" & mskDataPeriodo(1).FormattedText & "'", 5)
            End Select

            Report1.ReportFileName = CR77Lib.CR_f76MontaNomeExterno("raetdj", False, 0)
        End If

        ' Opening the engine runs the report; on failure the manager's own error code and message
        ' are shown.
        If Not Report1.Action(crAbrirEngine) Then
            CR77Lib.oErr.CR_ExibeErros(Report1.CodErro, Report1.MsgErro, vbCritical, "Impressão", vbOKOnly)
        End If


LbFim:
        ' Reached after success, an invalid competence or an error, so the hourglass is always
        ' reset.
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Exit Sub

LbErro:
        CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, vbCritical, "Impressão", vbOKOnly)
        Resume LbFim
    End Sub

End Class
