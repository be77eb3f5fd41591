' Shows a person's union contribution history: for each competence month and union code, the
' summed monetary value of payroll entries whose rubrics belong to a chosen rubric group.
' Form_Load builds the grid, loads privileges, preselects a group from a module option and starts
' the registration selector CRMATR1. CRMATR1_Resposta stores the chosen person in A_ADM and fills
' the grid through sMostraGrid. The pick list opened by cmdPlst_Click changes the group in
' PL1_Change, which reloads the grid. wgCodGrupo and A_ADM.P_hcsCodPessoa are the shared state
' that the query reads.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports VBLibrary
Imports ADODB
Partial Friend Class fHstContSind
	
    ''' <summary>
    ''' Receives the connection, database type and column-existence flag in Form_Load, and is
    ''' released in Form_Unload.
    ''' </summary>
    Dim oHstMov As New oHistMovim
	''' <summary>
	''' Set to -1 while Form_Load runs and to 0 once the selector starts.
	''' </summary>
	Private lfLoading As Short
	''' <summary>
	''' Privilege string from A_Priv.HistCtSind, checked before printing.
	''' </summary>
	Private lsUsrPrivInd As String = ""
	''' <summary>
	''' Rubric group used as the grrCodGrupo filter; 0 after the pick list is cancelled.
	''' </summary>
	Private wgCodGrupo As Short

    ''' <summary>
    ''' True when PESSOA_FIS_FUNC has the column pffESMatrESocial; passed on to oHstMov.
    ''' </summary>
    Dim idESMatrESocial4 As Boolean

	<System.Diagnostics.DebuggerNonUserCode()> _
	Public Sub New()
		MyBase.New()
		InitializeComponents()
	End Sub

	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub InitializeComponents()
		MyBase.ObjectIsInitializing = True
		InitializeComponent()
		cmdPLst = New VB6ControlArray(Of VB6CommandButton)(New VB6CommandButton() {cmdPLst_000})
		MyBase.ObjectIsInitializing = False
	End Sub

	''' <summary>
	''' Configures PL1 as a code/title list; the chosen row comes back in PL1_Change with the same
	''' Indice.
	''' </summary>
	Private Sub cmdPlst_Click(ByRef Index As Short)
		MousePointer = VBRUN.MousePointerConstants.vbHourglass
		
		PL1.DBClasse = HSIS.BDClasse
		PL1.DBConexao = HSIS.BDConexao
		PL1.Tipo = CRPLst80.crEnumTipoPickList.crpCodigoTitulo
		
		PL1.Indice = Index
		
		Select Case Index
			Case 0
				PL1.Titulo = "Grupos de Rubricas"
				PL1.Campo1 = "grpCodGrupo"
				PL1.Campo2 = "grpDenominacao"
				' Single quotes are doubled so the company code cannot end the SQL literal early.
				PL1.Sql = "GRUPO WHERE grpCodEmpresa='" & Replace(CR77Lib.P_EmpRubrica, "'", "''") & "'"
				PL1.SqlOrdCod = "ORDER BY grpCodGrupo ASC"
				PL1.SqlOrdAlfa = "ORDER BY grpDenominacao ASC"
		End Select
		
		' chama o P/L
		PL1.Ativa()
	End Sub
	
	Private Sub CRMATR1_Erro(ByVal CodErro As Integer, ByVal Descricao As String, ByVal Onde As String, ByVal Tipo As Short) Handles CRMATR1.Erro
		Dim Resp As Short
		
		Resp = CR77Lib.oErr.CR_ExibeErros(CodErro, Descricao, MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, Onde, Tipo)
		
	End Sub
	
	''' <summary>
	''' When a person is found, their identifiers are copied into A_ADM, Execute is enabled and the
	''' grid is filled.
	''' </summary>
	Private Sub CRMATR1_Resposta(ByVal Status As Boolean) Handles CRMATR1.Resposta
		Dim w_sRet As Short
		' ----- Retorna o tipo e o valor selecionada -----
		' Tipo(numerico) - Tipo(texto) - Valor
		' 0 - Mat - número da matrícula
		' 1 - CPF  - número do CPF
		' 2 - PIS - número do PIS
		' 3 - Nome - Texto do Nome
		' 3 - Cand - número da matrícula
		' -----
		' Status - Resultado da busca.
		'          True  - Encontrou
		'          False - Não encontrou
		
		VB6Methods.DoEvents6()
		
		If Status Then
			A_ADM.P_hcsCodAgrupMatr = CRMATR1.CR_oCodAgrupMatr
			A_ADM.P_hcsCodPessoa = CRMATR1.CR_oCodPessoa
			A_ADM.P_hcsMatricula = CRMATR1.CR_oMatricula
			A_ADM.P_hcsNroFilial = CRMATR1.CR_oNroFilial
			
			
			CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.tbExecuta, CRToolBar80.crEnumTBBotaoStatus.tbBotaoOK)
			
			' Modificada em 20/05/2003
			sMostraGrid()
			
			
		Else
			' When nothing is found, the grid is cleared and the person is set to -1 so no header
			' row matches. The selector is then restarted for non-candidates and Execute is
			' disabled.
			MousePointer = VBRUN.MousePointerConstants.vbHourglass
			grCot.Rows = 1
			' Fills the visible area with blank rows, e.g. a height of 2300 gives 10 rows.
			grCot.Rows = (grCot.Height / 230)
			A_ADM.P_hcsCodPessoa = CLng(- 1)
			A_ADM.P_hcsNroFilial = 0
			
			CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.tbCancela)
			
			MousePointer = VBRUN.MousePointerConstants.vbDefault
			
			CRLibMatric.MATRIC.Candidato = 0
			w_sRet = CRLibMatric.CR_fStartMATRIC(CRMATR1)
			
			
			MousePointer = VBRUN.MousePointerConstants.vbDefault
			
			CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.tbExecuta, CRToolBar80.crEnumTBBotaoStatus.tbBotaoDesativado)
		End If
	End Sub
	
	
	''' <summary>
	''' Errors jump to Trata_Erro, which shows the message and resumes at Fim so the pointer is
	''' reset.
	''' </summary>
	Private Sub CRTBAR1_Clicado(ByVal Button As VB6Button) Handles CRTBAR1.Clicado
		Dim Resp As Short
		
		On Error GoTo Trata_Erro
		
		Select Case Button.Key
			Case "SAI"
				VB6Methods.Unload6(Me)
				Exit Sub
				
			Case "CANCELA"
				' Unlocks the selector that grCot_Click locks when a filled row is clicked.
				CRMATR1.CR_iBloqueado = False
				
			Case "IMPRIME"
				If Not CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crPrivImprime, 0) Then Exit Sub
				' Printing needs a group, because the report is about the group's contributions.
				If Trim(txCodGrupo.Text) = "" Then
					VB6Methods.MsgBox6("Informe o grupo de rubricas referente à contribuição sindical!", MsgBoxStyle.Critical, "Aviso")
				Else
					MousePointer = VBRUN.MousePointerConstants.vbHourglass
					fHstContSindImp.Show(0, Nothing)
					VB6Methods.DoEvents6()
					Me.Refresh()
					MousePointer = VBRUN.MousePointerConstants.vbDefault
				End If
		End Select
		
Fim:
		MousePointer = VBRUN.MousePointerConstants.vbDefault
		Exit Sub
		
Trata_Erro: 
		Resp = CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Operação", 0)
		Resume Fim
	End Sub
	
	Private Sub Form_Load() Handles MyBase.Load
        setaHelpContextID(Me)
		Me.Icon = FMDI.Icon
		
		' Inicializar as variáveis de privilégio de usuário (Inclusão,Alteração...)
		lsUsrPrivInd = A_Priv.HistCtSind
		
		' Decide se o Título aparece na barra de botões
		CRTBAR1.CR_MostraTitulo(HSIS.MostraTituloTBar)
		
		' Exibe a barra de ferramentas
		CRTBAR1.CR_SetBarra("0000001")
		'Adicionado em 09/02/2011
		oHstMov.BD = HSIS.BDConexao
		oHstMov.TipoBanco = HSIS.BDClasse
		
		CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.tbExecuta, CRToolBar80.crEnumTBBotaoStatus.tbBotaoDesativado)
		
		Me.Left = 100
		Me.Top = 100
		grCot.Width = 7720
		
		grCot.Cols = 3
		' Same sizing rule as the not-found branch: one row per 230 units of height.
		grCot.Rows = (grCot.Height / 230)
		
		'ALINHA O TEXTO DO GRID AO CENTRO...
		grCot.set_FixedAlignment(0, 4)
		grCot.set_FixedAlignment(1, 4)
		grCot.set_FixedAlignment(2, 4)
		
		grCot.set_ColWidth(0, 1860)
		grCot.set_ColWidth(1, 1860)
		grCot.set_ColWidth(2, 4000)
		
		grCot.Row = 0
		grCot.Col = 0
		grCot.Text = "Competência"
		
		grCot.Col = 1
		grCot.Text = "Valor"
		
		grCot.Col = 2
		grCot.Text = "Sindicato"
		
		'Modificado em 08/03/2012
		If oModObj.CR_f77ExisteColunaTabela("PESSOA_FIS_FUNC", "pffESMatrESocial") Then
			idESMatrESocial4 = True
		Else
			idESMatrESocial4 = False
		End If
		oHstMov.idESMatrESocial4 = idESMatrESocial4
		
		lfLoading = -1
		With CRLibMatric.MATRIC
			.Cadastro = CRSelMat80.crEnumTipoCadastro.crCadPessoal
			.Pessoa = CRSelMat80.crEnumTipoPessoa.crPessoaFisica
			.Situacao = CRSelMat80.crEnumUltimaSituacao.crAtiva
			.PermiteSelecao = True
		End With
		
		Dim w_sRet As Short
		' Reads module option 4,2 into I_sArgRet; only a numeric, non-zero value preselects a
		' group and its name.
		w_sRet = CR77Lib.oFAD.CR_fGetOpcaoModulo(4, 2, I_sArgRet)
		If VB6Methods.IsNumeric6(Trim(I_sArgRet)) And Trim(I_sArgRet) <> "0" Then
			wgCodGrupo = Val(I_sArgRet)
			txDenomGrupo.Text = CR77Lib.oModObj.CR_fGetNomeGrupo(CR77Lib.P_EmpRubrica, wgCodGrupo)
			txCodGrupo.Text = CStr(wgCodGrupo)
		End If
		' If the selector cannot start, the form unloads itself.
		If CRLibMatric.CR_fStartMATRIC(CRMATR1) Then
			lfLoading = 0
		Else
			VB6Methods.Unload6(Me)
		End If
	End Sub
	
	Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
		On Error Resume Next
		MousePointer = VBRUN.MousePointerConstants.vbHourglass
		' Release do Objeto
		'Adicionado em 03/02/2011
		oHstMov = Nothing
		MousePointer = VBRUN.MousePointerConstants.vbDefault
	End Sub
	
	
	''' <summary>
	''' Reads column 0 of the clicked row. A blank row triggers Cancel, and a filled row locks the
	''' selector on the current person.
	''' </summary>
	Private Sub grCot_Click() Handles grCot.Click
		grCot.Col = 0
		If Trim(grCot.Text) = "" Then
			CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.tbCancela)
		Else
			CRMATR1.CR_iBloqueado = True
		End If
	End Sub
	
	
	Private Sub sMostraGrid()
		Dim i As Short
		Dim y As Short
		
		Dim tb As ADODB.Recordset
		Dim s_sql As String = ""
		
		' Setting Rows to 1 first drops old content before the blank rows are recreated.
		grCot.Rows = 1
		grCot.Rows = (grCot.Height / 235)
		grCot.Enabled = True
		
		On Error GoTo sMostraGrid_Erro
		
		MousePointer = VBRUN.MousePointerConstants.vbHourglass
		
		' Joins header and detail on their six shared key columns, keeps only rubrics of the
		' chosen group, and sums values per competence, group and union, newest first.
		s_sql = "SELECT finDataCompet, grrCodGrupo, fihCodSindicato, sum(finValorMonetario) as Vlr"
		s_sql = s_sql & " FROM FICHAFINANC_HEADER, FICHAFINANC_DETALHE,GRUPAMENTO_RUBRICA"
		' With a person of -1 from the not-found branch, the query returns no rows and the grid
		' stays blank.
		s_sql = s_sql & " WHERE fihCodPessoa = " & A_ADM.P_hcsCodPessoa
		s_sql = s_sql & " AND grrCodEmpresa = '" & Replace(CR77Lib.P_EmpRubrica, "'", "''") & "'"
		s_sql = s_sql & " AND grrCodGrupo = " & wgCodGrupo
		s_sql = s_sql & " AND fihCodPessoa = finCodPessoa"
		s_sql = s_sql & " AND fihDataCompet = finDataCompet"
		s_sql = s_sql & " AND fihTipoFolha = finTipoFolha"
		s_sql = s_sql & " AND fihTipoFolhaSecund = finTipoFolhaSecund"
		s_sql = s_sql & " AND fihDtInicVigencia = finDtInicVigencia"
		s_sql = s_sql & " AND fihCaracFolha = finCaracFolha"
		s_sql = s_sql & " AND finCodigoRubrica = grrCodigoRubrica"
		s_sql = s_sql & " GROUP BY finDataCompet, grrCodGrupo, fihCodSindicato"
		s_sql = s_sql & " ORDER BY finDataCompet DESC, grrCodGrupo, fihCodSindicato"
		
		tb = HSIS.BDConexao.Execute(s_sql, , 0)
		
		i = 1
		y = grCot.Rows - 1
		
		' Loop pelos registros.
        While Not tb.EOF
            grCot.Row = i
            grCot.Col = 0
            grCot.set_ColAlignment(0, 4)
            ' The numeric competence is shown with a slash, e.g. 202305 becomes 2023/05.
            grCot.Text = VB6Methods.Format6(tb.Fields("finDataCompet").Value, "####/##", 0, 0)
            grCot.Col = 1
            grCot.set_ColAlignment(1, 7)
            grCot.Text = VB6Methods.Format6(tb.Fields("Vlr").Value, "#,##0.00", 0, 0)
            grCot.Col = 2
            grCot.set_ColAlignment(2, 2)
            ' Shows the union code followed by its name looked up from that code.
            grCot.Text = tb.Fields("fihCodSindicato").Value & " - " & CR77Lib.oModObj.CR_fGetNomeSind(VB6SpecialMethods.ByVal6(tb.Fields("fihCodSindicato").Value))
            i = i + 1
            ' Controla Linhas do Grid
            If i > y Then
                y = i
                grCot.Rows = y + 1
            End If
            tb.MoveNext()
        End While
		tb.Close()
		tb = Nothing
		
		MousePointer = VBRUN.MousePointerConstants.vbDefault
		Exit Sub
		
sMostraGrid_Erro: 
		Dim iResp As Short
		' A result of 5 resumes at the statement after the error. Any other result closes an open
		' recordset and stops filling.
		iResp = CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Exibição da Tela")
		If iResp = 5 Then
			Resume Next
		End If
		If Not tb Is Nothing AndAlso tb.State = ADODB.ObjectStateEnum.adStateOpen Then tb.Close()
		tb = Nothing
		MousePointer = VBRUN.MousePointerConstants.vbDefault
	End Sub
	
	
	''' <summary>
	''' A confirmed selection sets the group from Retorno1; a cancelled one clears it. Either way
	''' the grid is reloaded for the current person.
	''' </summary>
	Private Sub PL1_Change(ByVal Indice As Short, ByVal Status As Boolean) Handles PL1.Change
		
		If Status = True Then
			
			Select Case Indice
				Case 0
					wgCodGrupo = Val(PL1.Retorno1)
					txCodGrupo.Text = Val(PL1.Retorno1)
					txDenomGrupo.Text = PL1.Retorno2
			End Select
		Else
			Select Case Indice
				Case 0
					wgCodGrupo = 0
					txDenomGrupo.Text = ""
					txCodGrupo.Text = ""
			End Select
		End If
		
		MousePointer = VBRUN.MousePointerConstants.vbDefault
		
		sMostraGrid()
	End Sub
End Class
