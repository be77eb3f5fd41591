' Collects one person's link to a project, and optionally to an activity and a lotação, with its
' competência range, participation percentage and preponderant flag, through the shared P_pjp*
' values. Form_Load picks the layout from A_TipoRateioProjeto and the mode from P_ModoOperacao,
' then fills the fields. The cmdPlist buttons set up the PL1 picklist, and PL1_Change copies the
' chosen row back into the fields. CRTBAR1_Clicado runs the checks, clears lfCancela and unloads
' the form. Form_Unload then writes the fields back and presses the parent's save, so lfCancela
' must be cleared before the unload.
Option Strict Off
Option Explicit On
Partial Friend Class f77VinculacaoProjetoEdita
	Inherits VBLibrary.VB6Form
	
	''' <summary>
	''' Non-zero means close without returning anything. Form_Load and CANCELA/SAI set it, only a
	''' passed SALVA clears it, and Form_Unload reads it.
	''' </summary>
	Dim lfCancela As Short
	
	''' <summary>
	''' Activity code kept apart from txCodAtividade. Only load, the picklist and a project change
	''' set it, and SALVA and Form_Unload use it rather than the text box.
	''' </summary>
	Dim sCodAtividade As String = ""
	
	''' <summary>
	''' Index selects the list. PL1 gets the connection, the table filter, the columns and both sort
	''' orders, then Ativa. The hourglass set here is reset in PL1_Change or PL1_TrapError.
	''' </summary>
	Private Sub cmdPlist_Click(ByRef Index As Short)
		
		Dim Sql As String = ""
		
		MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
		
		PL1.DBClasse = CR77LibLogin.HSIS.BDClasse
		PL1.DBConexao = CR77LibLogin.HSIS.BDConexao
		' Passed so that PL1_Change can tell which list answered.
		PL1.Indice = Index
		
		Select Case Index
			
			Case 0 ' Projetos
				PL1.Tipo = 0
				PL1.Titulo = "Projetos"
				PL1.TituloCol1 = "Cód.Projeto"
				PL1.TituloCol2 = "Denominação"
				PL1.Campo1 = "prjCodProjeto"
				PL1.Campo2 = "prjDenominacao"
				' Only enabled projects, meaning prjHabilitado is 0 or null.
				PL1.Sql = "PROJETO WHERE prjHabilitado = 0 OR prjHabilitado Is Null"
				PL1.SqlOrdCod = "ORDER BY prjCodProjeto ASC"
				PL1.SqlOrdAlfa = "ORDER BY prjDenominacao ASC"
				
			Case 1 ' Atividade
				PL1.Titulo = "Projetos/Atividades"
				PL1.TituloCol1 = "Cód.Atividade"
				PL1.TituloCol2 = "Denominação"
				PL1.Campo1 = "CodAtividade"
				PL1.Campo2 = "Denominacao"
				' Activities of the project now in txCodProjeto. Quotes are doubled, so O'B
				' becomes O''B inside the literal.
				Sql = "PROJETO_ATIVIDADE WHERE CodProjeto='" & Replace(txCodProjeto.Text, "'", "''") & "'"
				Sql = Sql & " AND (Habilitado = 0 OR Habilitado Is Null)"
				PL1.Sql = Sql
				PL1.SqlOrdCod = "ORDER BY  CodAtividade ASC"
				PL1.SqlOrdAlfa = "ORDER BY  Denominacao ASC"
				
			Case 2 ' Lotação
				PL1.Tipo = 0
				PL1.Titulo = "Lotação"
				PL1.Campo1 = "lotCodLotacao"
				PL1.Campo2 = "lotDenominacao"
				' Lotações of the P_EmpLotac company with lotHabilitado exactly 0. Here null does
				' not count as enabled, unlike the other two lists.
				PL1.Sql = "LOTACAO WHERE lotCodEmpresa='" & Replace(CR77Lib.P_EmpLotac, "'", "''") & "' AND lotHabilitado=0"
				PL1.SqlOrdCod = "ORDER BY lotCodLotacao ASC"
				PL1.SqlOrdAlfa = "ORDER BY lotDenominacao ASC"
				
		End Select
		
		PL1.Ativa()
		
	End Sub
	
	Private Sub Form_Load() Handles MyBase.Load
		
		CR77Lib.setaHelpContextID(Me)
		
		Me.Icon = CR77LibView.FMDI.Icon
		CR77LibView.CR_s76CenterForm(Me)
		CRTBAR1.CR_MostraTitulo(CR77LibLogin.HSIS.MostraTituloTBar)
		CRTBAR1.CR_SetBarra("0001100") 'habilita o Confirma e Cancela
		
		lblProj.Caption = ""
		
		lblAtividade.Caption = ""
		lblLotac.Caption = ""
		
		' Three layouts: 0 shows the project only, 1 adds the activity, and any other value adds
		' the lotação too.
		If A_TipoRateioProjeto = 0 Then 'Não gerencia atividades
			lblTitAtividade.Visible = False
			txCodAtividade.Visible = False
			cmdPlist(1).Visible = False
			lblAtividade.Visible = False
			lblTitLotacao.Visible = False
			txCodLotacao.Visible = False
			cmdPlist(2).Visible = False
			lblLotac.Visible = False
			
		ElseIf A_TipoRateioProjeto = 1 Then ' Gerencia Atividades
			lblTitAtividade.Visible = True
			txCodAtividade.Visible = True
			cmdPlist(1).Visible = True
			lblAtividade.Visible = True
			lblTitLotacao.Visible = False
			txCodLotacao.Visible = False
			cmdPlist(2).Visible = False
			lblLotac.Visible = False
			
		Else ' Gerencia ativiades e Lotacao
			lblTitAtividade.Visible = True
			txCodAtividade.Visible = True
			cmdPlist(1).Visible = True
			lblAtividade.Visible = True
			lblTitLotacao.Visible = True
			txCodLotacao.Visible = True
			cmdPlist(2).Visible = True
			lblLotac.Visible = True
			
		End If
		
		' In edit mode the picklists and the initial competência are locked, so the link's keys
		' cannot change. Only the final competência, participation and preponderant flag stay
		' editable.
		If P_ModoOperacao = 0 Then 'Estou chamando para editar um registro edicao=0
			If A_TipoRateioProjeto = 0 Then
				Me.Caption = "Edita Vinculação Colaboradores Projetos"
				txCodProjeto.Text = P_pjpCodProjeto
				lblProj.Caption = P_pjpDenomProjeto
				
			ElseIf A_TipoRateioProjeto = 1 Then
				Me.Caption = "Edita Vinculação Colaboradores Projetos/Atividades"
				txCodProjeto.Text = P_pjpCodProjeto
				sCodAtividade = P_pjpCodAtividade
				txCodAtividade.Text = P_pjpCodAtividade
				lblProj.Caption = P_pjpDenomProjeto
				lblAtividade.Caption = P_pjpDenomAtividade
				
			Else
				Me.Caption = "Edita Vinculação Colaboradores Projetos/Atividades/Lotação"
				
				txCodProjeto.Text = P_pjpCodProjeto
				sCodAtividade = P_pjpCodAtividade
				
				txCodAtividade.Text = P_pjpCodAtividade
				lblProj.Caption = P_pjpDenomProjeto
				lblAtividade.Caption = P_pjpDenomAtividade
				' When the passed lotação equals this X placeholder, the person's current lotação
				' and its name are looked up from P_pjpCodPessoa instead.
				If P_pjpCodLotacao = "XXXXXXXXXXXXXXXXX" Then
					txCodLotacao.Text = CR77Lib.oModObj.CR_fGetCodLotPessoa(P_pjpCodPessoa)
					lblLotac.Caption = CR77Lib.oModObj.CR_fGetNomeLotacao(CR77Lib.P_EmpLotac, txCodLotacao.Text)
				Else
					txCodLotacao.Text = P_pjpCodLotacao
					lblLotac.Caption = P_pjpDenomLotacao
				End If
			End If
			
			txeCompetInicial.Text = CStr(P_pjpCompetInicial)
			' A final competência of 0 means no end, so the box stays empty.
			If P_pjpCompetFinal <> 0 Then
				txeCompetFinal.Text = CStr(P_pjpCompetFinal)
			End If
			
			
			chkProjetoPreponderante.Value = P_pjpPreponderante
			txParticipacao.Text = VBLibrary.VB6Methods.Format6(P_pjpParticipacao, "##0.00", 0, 0)
			
			
			cmdPlist(0).Enabled = False
			cmdPlist(1).Enabled = False
			cmdPlist(2).Enabled = False
			txeCompetInicial.Enabled = False
			
		Else ' P_ModoOpercao = 1 => incluir um registro
			If A_TipoRateioProjeto = 0 Then
				Me.Caption = "Inclui Vinculação Colaboradores Projetos"
			ElseIf A_TipoRateioProjeto = 1 Then
				Me.Caption = "Inclui Vinculação Colaboradores Projetos/Atividades"
			Else
				Me.Caption = "Inclui Vinculação Colaboradores Projetos/Atividades/Lotação"
			End If
			
			' In include mode every picklist is open and the lotação starts as the person's
			' current one.
			cmdPlist(0).Enabled = True
			cmdPlist(1).Enabled = True
			cmdPlist(2).Enabled = True
			txeCompetInicial.Enabled = True
			txCodProjeto.Text = ""
			sCodAtividade = ""
			txCodLotacao.Text = CR77Lib.oModObj.CR_fGetCodLotPessoa(P_pjpCodPessoa)
			lblLotac.Caption = CR77Lib.oModObj.CR_fGetNomeLotacao(CR77Lib.P_EmpLotac, txCodLotacao.Text)
			txeCompetInicial.Text = ""
			txeCompetFinal.Text = ""
			txParticipacao.Text = ""
			chkProjetoPreponderante.Value = VBLibrary.VBRUN.CheckBoxConstants.vbUnchecked
			
		End If
		
		' Set on every load, so the dialog counts as cancelled unless SALVA clears it.
		lfCancela = True
		
	End Sub
	
	Private Sub PL1_Change(ByVal Indice As Short, ByVal Status As Boolean) Handles PL1.Change
		
		' A false Status means nothing was chosen, so only the pointer is reset.
		If Status = True Then
			Select Case Indice
				Case 0
					txCodProjeto.Text = CStr(PL1.Retorno1)
					lblProj.Caption = CStr(PL1.Retorno2)
					' A new project clears the activity, since the activity list depends on the
					' project. Focus then moves to the activity picklist, or to the competência
					' when activities are not managed.
					If A_TipoRateioProjeto = 0 Then 'Não gerencia atividades
						txeCompetInicial.SetFocus()
					Else
						txCodAtividade.Text = ""
						sCodAtividade = ""
						lblAtividade.Caption = ""
						cmdPlist(1).SetFocus()
					End If
					
				Case 1
					txCodAtividade.Text = CStr(PL1.Retorno1)
					sCodAtividade = CStr(PL1.Retorno1)
					lblAtividade.Caption = CStr(PL1.Retorno2)
					txeCompetInicial.SetFocus()
					
				Case 2
					txCodLotacao.Text = CStr(PL1.Retorno1)
					lblLotac.Caption = CStr(PL1.Retorno2)
			End Select
		End If
		MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
	End Sub
	
	''' <summary>
	''' Picklist failures reset the pointer before the error is shown, so the hourglass does not
	''' stay.
	''' </summary>
	Private Sub PL1_TrapError(ByVal Tipo As Short, ByVal CodErro As Integer, ByVal Descricao As String, ByVal OndeOcorreu As String) Handles PL1.TrapError
		MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
		CR77Lib.oErr.CR_TrataErros(CodErro, Descricao, 16, "Picklist")
	End Sub
	
	Private Sub txParticipacao_KeyPress(ByRef KeyAscii As Short) Handles txParticipacao.KeyPress
		' A typed '.' (46) becomes ',' (44), so "2.5" is entered as "2,5". Enter (13) turns
		' non-numeric text into 0 and then formats it.
		If KeyAscii = 46 Then
			KeyAscii = 44
		End If
		
		If KeyAscii = 13 Then
			If Not VBLibrary.VB6Methods.IsNumeric6(txParticipacao.Text) Then
				txParticipacao.Text = CStr(0)
			End If
			txParticipacao.Text = VBLibrary.VB6Methods.Format6(txParticipacao.Text, "#,##0.00", 0, 0)
		End If
	End Sub
	
	Private Sub txParticipacao_LostFocus() Handles txParticipacao.LostFocus
		' Reformats to two decimals on leaving, with no numeric check.
		txParticipacao.Text = VBLibrary.VB6Methods.Format6(txParticipacao.Text, "##0.00", 0, 0)
	End Sub
	

	''' <summary>
	''' SALVA checks the link and closes the form, Form_Unload then hands it back through A_ADM;
	''' CANCELA and SAI close it without a return. Joined by the AddHandler in the designer.
	''' </summary>
	Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button)
		On Error GoTo Trata_Erro
		Select Case Button.Key
			Case "SAI", "CANCELA"
				lfCancela = True
				VBLibrary.VB6Methods.Unload6(Me)
			Case "SALVA"
				' Required fields are checked in order: project, then the activity for types 1 and
				' 2, then the lotação for type 2 only.
				If Trim(txCodProjeto.Text) = "" Then
					CR77Lib.oErr.CR_Msg(13, 64, "Crítica")
					Exit Sub
				End If
				If A_TipoRateioProjeto <> 0 And Trim(sCodAtividade) = "" Then
					CR77Lib.oErr.CR_Msg(13, 64, "Crítica")
					Exit Sub
				End If
				If A_TipoRateioProjeto = 2 And Trim(txCodLotacao.Text) = "" Then
					CR77Lib.oErr.CR_Msg(13, 64, "Crítica")
					Exit Sub
				End If
				' Competências are yyyymm; the final one is optional but not before the initial one.
				If Not fCompetValida(CRLib80.CRBiblioteca.GetTextBoxValue(txeCompetInicial)) Then
					CR77Lib.oErr.CR_Msg(22, 64, "Crítica")
					txeCompetInicial.SetFocus()
					Exit Sub
				End If
				If CRLib80.CRBiblioteca.GetTextBoxValue(txeCompetFinal) <> "" Then
					' Compared as numbers, so a final of 202403 against an initial of 202405 is
					' refused.
					If Not fCompetValida(CRLib80.CRBiblioteca.GetTextBoxValue(txeCompetFinal)) Or Val(CRLib80.CRBiblioteca.GetTextBoxValue(txeCompetFinal)) < Val(CRLib80.CRBiblioteca.GetTextBoxValue(txeCompetInicial)) Then
						CR77Lib.oErr.CR_Msg(22, 64, "Crítica")
						txeCompetFinal.SetFocus()
						Exit Sub
					End If
				End If
				' Participation must lie above 0 and at most 100: 0 fails and 100 passes. OrElse
				' keeps CDbl from running on text that is not numeric.
				If Not VBLibrary.VB6Methods.IsNumeric6(txParticipacao.Text) OrElse CDbl(txParticipacao.Text) <= 0 OrElse CDbl(txParticipacao.Text) > 100 Then
					CR77Lib.oErr.CR_Msg(24, 64, "Crítica")
					txParticipacao.SetFocus()
					Exit Sub
				End If
				' Cleared before Unload6 so that Form_Unload returns the values.
				lfCancela = 0
				VBLibrary.VB6Methods.Unload6(Me)
		End Select
		Exit Sub
Trata_Erro:
		' On error the message is shown and the form stays open.
		CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Operação", 0)
	End Sub

	''' <summary>
	''' Needs six numeric characters ending in a month from 01 to 12. "202413" fails on the month
	''' and "20241" fails on the length. The year part is not checked beyond being numeric.
	''' </summary>
	Private Function fCompetValida(ByVal pCompet As String) As Boolean
		Return Len(pCompet) = 6 AndAlso VBLibrary.VB6Methods.IsNumeric6(pCompet) AndAlso Val(Right(pCompet, 2)) >= 1 AndAlso Val(Right(pCompet, 2)) <= 12
	End Function

	''' <summary>
	''' Hands the link back to f77VinculacaoProjetos through A_ADM and has its SALVA save it; P_CodRetorno is
	''' 0 when the form closes through SALVA and non-zero (the parent clears its screen) when it is
	''' cancelled. Joined by the AddHandler in the designer.
	''' </summary>
	Private Sub Form_Unload(ByRef Cancel As Short)
		' On cancel P_CodRetorno becomes non-zero and the shared P_pjp* values are left untouched.
		If lfCancela Then
			P_CodRetorno = True
			Exit Sub
		End If
		P_pjpCodProjeto = Trim(txCodProjeto.Text)
		P_pjpDenomProjeto = lblProj.Caption
		' Without activities the project code stands for the activity, as the grid reads it.
		P_pjpCodAtividade = If(A_TipoRateioProjeto = 0, P_pjpCodProjeto, sCodAtividade)
		P_pjpDenomAtividade = lblAtividade.Caption
		' The lotação is returned only for type 2. Otherwise P_pjpCodLotacao keeps whatever it
		' held before.
		If A_TipoRateioProjeto = 2 Then
			P_pjpCodLotacao = Trim(txCodLotacao.Text)
			P_pjpDenomLotacao = lblLotac.Caption
		End If
		P_pjpCompetInicial = CInt(Val(CRLib80.CRBiblioteca.GetTextBoxValue(txeCompetInicial)))
		' An empty final box gives Val("") = 0, the same no-end value that Form_Load tests for.
		P_pjpCompetFinal = CInt(Val(CRLib80.CRBiblioteca.GetTextBoxValue(txeCompetFinal)))
		' Relies on SALVA having already checked that the text is numeric.
		P_pjpParticipacao = CSng(txParticipacao.Text)
		P_pjpPreponderante = chkProjetoPreponderante.Value
		P_CodRetorno = 0
		' The parent's own SALVA writes the link (its Salvar is enabled for this press only), so the
		' parent's INCLUI and EDITA find it saved when Show returns 0.
		With f77VinculacaoProjetos.CRTBAR1
			' The button is enabled, clicked, then disabled again, so the parent's save runs only
			' for this press.
			.CR_SetBotao(CRToolBar80.crEnumTBBotoes.tbSalva, CRToolBar80.crEnumTBBotaoStatus.crTBBotaoHabilitado)
			.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.tbSalva)
			.CR_SetBotao(CRToolBar80.crEnumTBBotoes.tbSalva, CRToolBar80.crEnumTBBotaoStatus.crTBBotaoDisabled)
		End With
	End Sub
End Class
