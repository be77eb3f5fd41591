' Implements the form's event handlers that take the collaborators checked in lstColab and, for
' each one, create or update a master record through oBaixada, a detail record through oBaixadaDet
' and a history record through oBaixadaHist, logging each successful save through oAudit. The
' OpStatus option pair picks the mode: option 0 validates the entry frame, applies its fields and
' saves status 0; option 1 saves status 1 and advances the master record's start date and counter.
' Form_Load must run first because it binds the three data objects to the database connection.
' Collaborators whose detail working days exceed the reference days are written to a summary shown
' at the end.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports ADODB
Partial Friend Class f77BaixadaColet
	Inherits VBLibrary.VB6Form
	
	
	
	''' <summary>
	''' Runs the batch: validates the frame in mode 0, then walks lstColab, saving master, detail
	''' and history for each checked entry and updating a progress bar after every entry.
	''' </summary>
	Private Sub cmdPrograma_Click() Handles cmdPrograma.Click
		On Error GoTo L3
		Dim Matricula, Contador As Integer
		Dim PorIncremento As Single
		Dim X, X1, Y As Short
		Dim inicio As Short
		
		Dim Nome As String
		
		Dim NomeArquivo As String
		
		Dim NomeProc As String
		
		Dim barra As Short
		Dim IncluExclu As Short
		
		Dim b_GravaResumo As Boolean
		
		Nome = ""
		NomeArquivo = ""
		
		If lstColab.ListCount = 0 Then
			VBLibrary.VB6Methods.MsgBox6("Nenhum Colaborador foi selecionado!", VB.MsgBoxStyle.Critical, "Crítica")
			Exit Sub
		End If
		
		' The progress step is spread over every list entry, checked or not, and Contador grows
		' for each one, so 4 entries give 25 per entry and the bar reaches 100 when the loop ends.
		PorIncremento = 100 / lstColab.ListCount
		Contador = 0
		b_GravaResumo = False
		
		' Field checks apply only to mode 0, since mode 1 takes its values from stored records.
		If OpStatus(0).Value = True Then
			
			If VB.Trim(TxCodBenef(1).Text) = "" Then
				oErr.CR_Msg(475, 64, "Crítica")
				cmdPList(1).SetFocus()
				Exit Sub
			End If
			
			' An empty or non-numeric value becomes 0 instead of stopping the run.
			If VB.Trim(TxValor.Text) = "" Or VBLibrary.VB6Methods.IsNumeric6(TxValor.Text) = False Then
				TxValor.Text = 0
			End If

			If VB.Trim(TxIntervalo.Text) = "" Or VBLibrary.VB6Methods.IsNumeric6(TxIntervalo.Text) = False Then
				oErr.CR_Msg(688, 64, "Crítica")
				TxIntervalo.SetFocus()
				Exit Sub
			End If

			If VB.Trim(MskInicBenef.Text) = "" Or VBLibrary.VB6Methods.IsDate6(MskInicBenef.FormattedText) = False Then
				oErr.CR_Msg(22, 64, "Crítica")
				MskInicBenef.SetFocus()
				Exit Sub
			End If

			If VB.Trim(MskDireito(2).Text) = "" Or VBLibrary.VB6Methods.IsDate6(MskDireito(2).FormattedText) = False Then
				oErr.CR_Msg(22, 64, "Crítica")
				MskDireito(2).SetFocus()
				Exit Sub
			End If

			If VB.Trim(MskDtCadastro(2).Text) = "" Or VBLibrary.VB6Methods.IsDate6(MskDtCadastro(2).FormattedText) = False Then
				oErr.CR_Msg(22, 64, "Crítica")
				MskDtCadastro(2).SetFocus()
				Exit Sub
			End If

			If VB.Trim(MskDtViagem(2).Text) = "" Or VBLibrary.VB6Methods.IsDate6(MskDtViagem(2).FormattedText) = False Then
				oErr.CR_Msg(22, 64, "Crítica")
				MskDtViagem(2).SetFocus()
				Exit Sub
			End If

			If VB.Trim(MskDtRetorno(2).Text) = "" Or VBLibrary.VB6Methods.IsDate6(MskDtRetorno(2).FormattedText) = False Then
				oErr.CR_Msg(22, 64, "Crítica")
				MskDtRetorno(2).SetFocus()
				Exit Sub
			End If
		End If
		
		oResumo = New CRResMgr80.CRGerenciadorResumos
		With oResumo
			.CR_DirTemp = CR77LibLogin.HSIS.DiretorioTemp
			.CR_Formato = CRResMgr80.crEnumRESNomeArquivo.crRESTpArq_Data
			' The summary file name ends in today's date as day, month and four-digit year digits.
			.CR_NomeArquivo = "BxdGeracaoColetiva_" & VBLibrary.VB6Methods.Format6(VB.Today, "DDMMYYYY")
			.CR_NroEstacao = CR77LibLogin.HSIS.NroEstacao
			.CR_Titulo = "Resumo do processo"
		End With
		
		MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
		
		' The loop runs from 1, so each list call uses X - 1 as the zero-based index.
		For X = 1 To lstColab.ListCount Step 1

			If lstColab.Selected(X - 1) = True Then
				lCodPessoa = lstColab.ItemData(X - 1)
				Nome = lstColab.List(X - 1)
				' Entry text is split on hyphens: for "123 - ANA - X", Y = 5, Matricula = 123, X1
				' = 11, and Mid(Nome, 6, 4) trimmed gives "ANA". An entry without two hyphens
				' raises an error, which ends the run through L3.
				Y = InStr(Nome, "-")
				Matricula = Val(VB.Trim(VB.Left(Nome, Y - 1)))
				X1 = InStr(Y + 1, Nome, "-")
				NomeArquivo = VB.Trim(VB.Mid(Nome, (Y + 1), (X1 - 1) - (Y + 1)))
				
				With oBaixada
					.CodPessoa = lCodPessoa
					' An existing master record is loaded and supplies the reference days and
					' interval, and its creation below is skipped; otherwise the reference days
					' come from TxDiasUteis.
					If .BuscaChave = False Then
						barra = Val(TxDiasUteis.Text)
					Else
						.MontaSet()
						
						barra = Val(.DiasUteis)
						inicio = Val(.Intervalo)
						GoTo ProcDet
					End If
					
					.DtInicBenef = MskInicBenef.FormattedText
					.DtInicDireito = MskDireito(2).FormattedText
					.Intervalo = TxIntervalo.Text
					.Valor = TxValor.Text
					.TpBenef = TxCodBenef(1).Text
					' Observations are stored as four 250-character slices: 600 characters fill
					' slices one and two, put 100 in the third and leave the fourth empty. Text
					' past 1000 characters is not stored.
					.Observacao1 = VB.Left(TxObs.Text, 250)
					.Observacao2 = VB.Mid(TxObs.Text, 251, 250)
					.Observacao3 = VB.Mid(TxObs.Text, 501, 250)
					.Observacao4 = VB.Mid(TxObs.Text, 751, 250)
					.DiasUteis = VB.Val(TxDiasUteis.Text)
					.Baixadas = 0
					.TpAtualiza = True
					' Salva(1) is also the argument used below for a new detail record, while
					' existing records are saved with Salva(0).
					.Salva(1)

					If .Retorno = 0 Then
						oAudit.CR_Registra("Cad. Baixada Coletiva/Inclui/Matricula: " & Matricula & " " & NomeArquivo)
					End If
					
				End With
				
ProcDet: 
				With oBaixadaDet
					.CodPessoa = lCodPessoa
					' IncluExclu records whether the detail is new (1, filled from the screen) or
					' loaded (0), and later chooses the save argument and the audit text.
					If .BuscaChave = False Then
						IncluExclu = 1
						.Observacao1 = VB.Left(TxObs.Text, 250)
						.Observacao2 = VB.Mid(TxObs.Text, 251, 250)
						.Observacao3 = VB.Mid(TxObs.Text, 501, 250)
						.Observacao4 = VB.Mid(TxObs.Text, 751, 250)
						.InicDireito = MskDireito(2).FormattedText
						' Prefixing "0" turns an empty interval into 0, so with an interval of 30
						' the next date falls 30 days after the start of the right.
						.DtDireitoProx = VBLibrary.VB6VariantMethods.DateAdd6("d", CInt("0" & TxIntervalo.Text), .InicDireito)
						.DtCadastro = MskDtCadastro(2).FormattedText
						.DtViagem = MskDtViagem(2).FormattedText
						.DtRetorno = MskDtRetorno(2).FormattedText
						' Compensation and day-off dates are optional and are stored empty when
						' the field does not hold a valid date.
						.DtCompensacao = If(VBLibrary.VB6Methods.IsDate6(MskDtCompensacao.FormattedText) = True, MskDtCompensacao.FormattedText, "")
						.DtFolga = If(VBLibrary.VB6Methods.IsDate6(MskDtFolga.FormattedText) = True, MskDtFolga.FormattedText, "")
						.DiasUteis = Val(TxDiasUteis.Text)
						.Compet = VBLibrary.VB6Methods.Format6(MskDireito(2).FormattedText, "YYYYMM")
						.Valor = TxValor.Text
					Else
						IncluExclu = 0
						.MontaSet()
						' A detail record that fails to load is skipped entirely, but it still
						' counts toward progress.
						If .Retorno <> 0 Then
							GoTo proximo
						End If
					End If

					' Only mode 0 stores the selection identifier from txtIdentificacao(0).
					If OpStatus(0).Value = True Then
						.Status = 0
						.IdSelecao = txtIdentificacao(0).Text
					Else
						.Status = 1
					End If

					' The summary file is shown only if at least one collaborator hit this case.
					If barra < .DiasUteis Then
						oResumo.CR_GravaTexto("Colaborador :" & Matricula & " - " & NomeArquivo & " - Dias Cadastrados: " & barra & " Dias concedidos: " & Val(.DiasUteis))
						b_GravaResumo = True
					End If

					.Salva(IncluExclu)

					' History, audit and the mode 1 master update happen only after a successful
					' detail save.
					If .Retorno = 0 Then
						If IncluExclu = 1 Then
							oAudit.CR_Registra("Cad. Baixada Colet./Inclui/Matricula: " & Matricula & " " & NomeArquivo)
						Else
							oAudit.CR_Registra("Cad. Baixada Colet./Edita/Matricula: " & Matricula & " " & NomeArquivo)
						End If

						' sGravaHist reloads oBaixada from the database, so the increment below
						' starts from the stored counter.
						sGravaHist()

						If OpStatus(1).Value = True Then
							oBaixada.CodPessoa = lCodPessoa
							' Mode 1 moves the master's start date to the detail's next date and
							' adds one to its counter.
							oBaixada.DtInicDireito = oBaixadaDet.DtDireitoProx
							oBaixada.Baixadas = oBaixada.Baixadas + 1
							oBaixada.TpAtualiza = False
							oBaixada.Salva(0)
							If oBaixada.Retorno <> 0 Then
								VBLibrary.VB6Methods.MsgBox6("Erro ao atualizar o cadastro da Baixada", VB.MsgBoxStyle.Information, "AVISO")
								VBLibrary.VB6Methods.MsgBox6(Err.Number & " " & Err.Description, VB.MsgBoxStyle.OkOnly, Nothing)
							End If
						End If

					End If
				End With
proximo: 
			End If
			
			Contador = Contador + 1
			NomeProc = "Baixada Coletiva..."
			Call CR77LibView.CR_fSetProgresso(NomeProc, 1, "Processando...", "", Contador * PorIncremento)
		Next 
		
' Reached both after the loop and from the error handler, so the progress bar, list and frame are
' always reset.
Proc: 
		Call CR77Lib.CR_sResetProgresso()
		lstColab.Clear()
		MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault

		If b_GravaResumo Then
			oResumo.CR_ExibeResumo(True)
		End If
		sLimpaFrameBaixada()
		VBLibrary.VB6Methods.MsgBox6("Processo Concluído", VB.MsgBoxStyle.Information, "AVISO")

		Exit Sub
		
L3: 
		' Any error stops the remaining entries and resumes at Proc for cleanup.
		oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Baixada Coletiva")
		Resume Proc
	End Sub
	
	''' <summary>
	''' Index 0 clears every check in the collaborator list; indexes 1 and 2 both act on the
	''' location list.
	''' </summary>
	Private Sub cmdTodDes_Click(ByRef Index As Short)
		
		Select Case Index
			Case 0 'Filtro por colaborados
				Call sMarcaDesmarcaTodos(lstColab, False)
			Case 1 'Colaborados da lotação selecionada
				Call sMarcaDesmarcaTodos(lstLotac, False)
			Case 2 'Colaborados da lotação selecionada
				Call sMarcaDesmarcaTodos(lstLotac, False)
		End Select
		
	End Sub
	
	''' <summary>
	''' Mirrors cmdTodDes_Click but checks every entry.
	''' </summary>
	Private Sub cmdTodSel_Click(ByRef Index As Short)
		
		Select Case Index
			Case 0 'Filtro por colaborados
				Call sMarcaDesmarcaTodos(lstColab, True)
			Case 1 'Colaborados da lotação selecionada
				Call sMarcaDesmarcaTodos(lstLotac, True)
			Case 2 'Colaborados da lotação selecionada
				Call sMarcaDesmarcaTodos(lstLotac, True)
		End Select
		
	End Sub
	
	Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado
		On Error GoTo L1
		Dim Resp As Short
		
		' Only the "SAI" key is handled, and it unloads the form.
		Select Case Button.Key
			
			Case "SAI" 'sair
				VBLibrary.VB6Methods.Unload6(Me)
				Exit Sub

		End Select


L0:
		MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
		
		Exit Sub
L1: 
		Resp = oErr.CR_ExibeErros(Err.Number, Err.Description, MsgBoxStyle.Critical, "Operação")
		Resume L0
	End Sub
	
	Private Sub Form_Load() Handles MyBase.Load
		Call setaHelpContextID(Me)
		
		On Error GoTo L0

		' This counter is incremented here and decremented in Form_Unload.
		I_ProcGeracaoAtivo = I_ProcGeracaoAtivo + 1

		Icon = FMDI.Icon
		Left = 0
		Top = 0

		Call CRTBAR1.CR_MostraTitulo(CR77LibLogin.HSIS.MostraTituloTBar)
		'Set barra de botões
		CRTBAR1.CR_SetBarra("0000000")
		'Seta conexão com o banco
		Call SetaConexao(oBaixada.BDConexao)
		' The same BDClasse also controls how fCalcDias formats dates for SQL.
		oBaixada.BDClasse = CR77LibLogin.HSIS.BDClasse
		Call SetaConexao(oBaixadaDet.BDConexao)
		oBaixadaDet.BDClasse = CR77LibLogin.HSIS.BDClasse

		Call SetaConexao(oBaixadaHist.BDConexao)
		oBaixadaHist.BDClasse = CR77LibLogin.HSIS.BDClasse
		
		Call oModObj.CR_sCarregaFiliais(cbFilial, 2)

		Call oModObj.CR_sCarregaTpPess(cbTpPes, 5)
		
		'Carrega lista de Lotações
		Call sListaLotacao(lstLotac)
		
		'Carrega lista cargos
		Call sListaCargo(lstCargo)
		
		'Seta para a 1a. página
		SSTab2.Tab = 0
		
		'Desabilitar Identificação
		fraIdentificacao.Enabled = False
		
		Exit Sub
L0: 
		' If setup fails, both processing buttons are disabled so no batch can run without
		' connections.
		oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Baixada Coletiva")
		cmdExecSelec.Enabled = False
		cmdPrograma.Enabled = False
	End Sub
	
	Private Sub Form_Unload(ByRef Cancel As Short) Handles Me.Unload
		On Error Resume Next
		I_ProcGeracaoAtivo = I_ProcGeracaoAtivo - 1

		' Releases the summary manager created by each processing run.
		oResumo = Nothing

	End Sub
	
	Private Sub MskDtRetorno_LostFocus(ByRef Index As Short)
		Dim sHorario As String
		' Uses the current value of lCodPessoa to find the schedule whose calendar is counted.
		sHorario = CR77Lib.oModObj.CR_f76GetCodHorario(lCodPessoa)
		If MskDtRetorno(2).Text <> "" And MskDtViagem(2).Text <> "" Then
			' fCalcDias returns a negative count, so the return date is moved back before the
			' difference: a 10-day span with 3 counted calendar days gives 7.
			TxDiasUteis.Text = VBLibrary.VB6VariantMethods.DateDiff6("d", MskDtViagem(2).FormattedText, VBLibrary.VB6VariantMethods.DateAdd6("d", fCalcDias(sHorario, MskDtViagem(2).FormattedText, MskDtRetorno(2).FormattedText), MskDtRetorno(2).FormattedText))
		End If
	End Sub

	''' <summary>
	''' Changing the sort order reruns the selection.
	''' </summary>
	Private Sub opOrdem_Click(ByRef Index As Short)
		cmdExecSelec_Click()
	End Sub

	Private Sub OpStatus_Click(ByRef Index As Short)
		' The list is cleared because its entries were selected under the previous mode.
		lstColab.Clear()
		
		Select Case Index
			Case 0
				FrameBaixada.Enabled = True
				txtIdentificacao(1).Text = ""
				fraIdentificacao.Enabled = False
				cmdPrograma.Caption = "Processa Progamação"
				cmdCancela.Caption = "Cancela Progamação"
			Case 1
				FrameBaixada.Enabled = False
				sLimpaFrameBaixada()
				fraIdentificacao.Enabled = True
				cmdPrograma.Caption = "Processa Execução"
				cmdCancela.Caption = "Cancela Execução"
		End Select
		
		' The cancel checkbox decides which of the two action buttons is active.
		If chkCancela.Value = VBLibrary.VBRUN.CheckBoxConstants.vbChecked Then
			cmdCancela.Enabled = True
			cmdPrograma.Enabled = False
		Else
			cmdCancela.Enabled = False
			cmdPrograma.Enabled = True
		End If

		' This overrides the frame state set above, enabling identification in mode 1 or whenever
		' cancel is checked.
		If Index = 1 Or chkCancela.Value = VBLibrary.VBRUN.CheckBoxConstants.vbChecked Then
			Me.fraIdentificacao.Enabled = True
		Else
			Me.fraIdentificacao.Enabled = False
			txtIdentificacao(1).Text = ""
		End If
	End Sub

	Private Sub PL1_Change(ByVal Indice As Short, ByVal Status As Boolean) Handles PL1.Change
		
		' Status False means nothing was picked, so the target fields are cleared.
		If Status = False Then
			Select Case Indice
				Case 0
					TxCodBenef(0).Text = ""
					TxBenef(0).Text = ""
				Case 1
					TxCodBenef(1).Text = ""
					TxBenef(1).Text = ""
				Case 2
					txtIdentificacao(1).Text = ""
			End Select
			MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
			Exit Sub
		End If
		
		' Indexes 0 and 1 fill a code and description pair; index 2 fills only the identification
		' code.
		Select Case Indice
			Case 0
				TxCodBenef(0).Text = PL1.Retorno1
				TxBenef(0).Text = PL1.Retorno2
			Case 1
				TxCodBenef(1).Text = PL1.Retorno1
				TxBenef(1).Text = PL1.Retorno2
			Case 2
				txtIdentificacao(1).Text = PL1.Retorno1
		End Select
				
		MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
	End Sub

	Private Sub PL1_TrapError(ByVal Tipo As Short, ByVal CodErro As Integer, ByVal Descricao As String, ByVal OndeOcorreu As String) Handles PL1.TrapError
		
		oErr.CR_TrataErros(CodErro, Descricao, MsgBoxStyle.Critical, "Picklist")
		MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
	End Sub
	
	Private Sub TxIntervalo_KeyPress(ByRef KeyAscii As Short) Handles TxIntervalo.KeyPress
		
		' Only digits (ASCII 48 to 57) and backspace (8) are accepted; any other key is discarded.
		If (KeyAscii < 48 Or KeyAscii > 57) And KeyAscii <> 8 Then
			KeyAscii = 0
		End If
	End Sub
	
	Private Sub TxIntervalo_LostFocus() Handles TxIntervalo.LostFocus
		' If either field is empty, nothing changes; otherwise the start of the right is the
		' benefit start plus the interval in days.
		If TxIntervalo.Text = "" Or MskInicBenef.Text = "" Then
		Else
			MskDireito(2).Text = VBLibrary.VB6VariantMethods.DateAdd6("d", Val(TxIntervalo.Text), MskInicBenef.FormattedText)
		End If
	End Sub

	''' <summary>
	''' Counts calendar days from inicio to fim inclusive for the schedule group of pCodHorario,
	''' excluding occurrence type 4, and returns the count negated so callers can add it to a date
	''' to step backwards.
	''' </summary>
	Private Function fCalcDias(ByRef pCodHorario As String, ByRef inicio As String, ByRef Fim As String) As Short
		On Error GoTo L1
		Dim sSql As String
		Dim rSql As ADODB.Recordset
		Dim Resp As Short

		sSql = "SELECT COUNT(dia) as Dias"
		sSql = sSql & " FROM "
		sSql = sSql & "RGL_HORARIO_CALENDARIO"
		sSql = sSql & " WHERE "
		' Single quotes are doubled so the values stay inside their SQL string literals.
		sSql = sSql & "RGL_HORARIO_CALENDARIO.CodEmpresa = '" & VB.Replace(P_EmpHorar, "'", "''") & "'"
		sSql = sSql & " AND "
		sSql = sSql & "RGL_HORARIO_CALENDARIO.CodGrupo = '" & VB.Replace(CR77Lib.oModObj.CR_f76GetCodGrupoHorario(P_EmpHorar, pCodHorario), "'", "''") & "'"
		sSql = sSql & " AND "
		sSql = sSql & "("
		sSql = sSql & "RGL_HORARIO_CALENDARIO.dia >= " & oLib.CR_FormatData((inicio), CR77LibLogin.HSIS.BDClasse)
		sSql = sSql & " AND "
		sSql = sSql & "RGL_HORARIO_CALENDARIO.dia <= " & oLib.CR_FormatData((Fim), CR77LibLogin.HSIS.BDClasse)
		sSql = sSql & ")"
		sSql = sSql & " AND TipoOcorrencia <> 4"

		rSql = CR77LibLogin.HSIS.BDConexao.Execute(sSql)  'Obtem dias uteis qde a exibir na tela
		If rSql.EOF = False Then
			fCalcDias = Val(rSql.Fields("Dias").Value) * -1
		Else
			fCalcDias = 0
		End If
L0:

		' The recordset is closed on both the normal and the error path.
		If rSql IsNot Nothing Then
			rSql.Close()
		End If
		rSql = Nothing
		Exit Function
L1:
		Resp = oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "fCalcDias")
		' A handler reply of 5 resumes at the statement after the failing one; any other reply
		' returns 0.
		If Resp = 5 Then
			Resume Next
		End If
		fCalcDias = 0
		Resume L0
	End Function

	''' <summary>
	''' Writes the history row for the current collaborator from the detail just saved and the
	''' stored master record, inserting it or updating the existing one.
	''' </summary>
	Private Sub sGravaHist()
		On Error GoTo L1
		Dim oHistor As o77BaixadaHist
		Dim Resp As Short
		Dim IncluExclu As Short

		oBaixadaHist.CodPessoa = lCodPessoa
		oBaixadaHist.DtInicDir = oBaixadaDet.InicDireito
		oBaixada.CodPessoa = lCodPessoa
		If oBaixada.BuscaChave Then
			oBaixada.MontaSet()
		End If
		' In mode 1 the history shows the counter plus one, because the master counter is advanced
		' only after this call returns.
		If OpStatus(0).Value = True Then
			oBaixadaHist.Status = 0
			oBaixadaHist.Baixadas = oBaixada.Baixadas
		Else
			oBaixadaHist.Status = 1
			oBaixadaHist.Baixadas = oBaixada.Baixadas + 1
		End If
		If oBaixadaHist.BuscaChave Then
			IncluExclu = 0
		Else
			IncluExclu = 1
		End If
		oBaixadaHist.TpBenef = oBaixada.TpBenef
		oBaixadaHist.DiasUteis = oBaixadaDet.DiasUteis
		oBaixadaHist.DtCadastro = oBaixadaDet.DtCadastro
		oBaixadaHist.DtCompensacao = If(VBLibrary.VB6Methods.IsDate6(oBaixadaDet.DtCompensacao) = False, "", oBaixadaDet.DtCompensacao)
		oBaixadaHist.DtFolga = If(VBLibrary.VB6Methods.IsDate6(oBaixadaDet.DtFolga) = False, "", oBaixadaDet.DtFolga)
		oBaixadaHist.DtRetorno = oBaixadaDet.DtRetorno
		oBaixadaHist.DtViagem = oBaixadaDet.DtViagem
		oBaixadaHist.Valor = oBaixadaDet.Valor
		oBaixadaHist.Observacao = TxObs.Text

		oBaixadaHist.Salva(IncluExclu)
		If oBaixadaHist.Retorno <> 0 Then
			VBLibrary.VB6Methods.MsgBox6("Erro ao gravar Histórico", VB.MsgBoxStyle.Information, "AVISO")
		End If
		If oBaixadaHist.Status = 1 Then
			' oHistor is the same object as oBaixadaHist, so switching Status to 0 makes Exclui
			' run with status 0 and leaves oBaixadaHist holding that status.
			oHistor = oBaixadaHist
			oHistor.Status = If(oHistor.Status = 1, 0, 1)
			oHistor.Exclui()
			oHistor = Nothing
		End If

L0:
		Exit Sub
L1:
		Resp = oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "sGravaHist")
		If Resp = 5 Then
			Resume Next
		End If
		Resume L0
	End Sub
	''' <summary>
	''' Clears the mode 0 entry fields and the selection identifier after a run or when switching to
	''' mode 1.
	''' </summary>
	Private Sub sLimpaFrameBaixada()
		MskInicBenef.Text = ""
		TxIntervalo.Text = ""
		MskDireito(2).Text = ""
		TxValor.Text = ""
		TxCodBenef(1).Text = ""
		TxBenef(1).Text = ""
		MskDtCadastro(2).Text = ""
		MskDtCompensacao.Text = ""
		MskDtViagem(2).Text = ""
		MskDtFolga.Text = ""
		MskDtRetorno(2).Text = ""
		TxDiasUteis.Text = ""
		TxObs.Text = ""
		txtIdentificacao(0).Text = ""
	End Sub

	''' <summary>
	''' Clears the index 0 and 1 range fields and the first benefit code and description pair.
	''' </summary>
	Private Sub sLimpaTela()
		MskInicBenef.Text = ""
		MskDireito(0).Text = ""
		MskDireito(1).Text = ""
		MskDtCadastro(0).Text = ""
		MskDtCadastro(1).Text = ""
		MskDtViagem(0).Text = ""
		MskDtViagem(1).Text = ""
		MskDtRetorno(0).Text = ""
		MskDtRetorno(1).Text = ""
		TxCodBenef(0).Text = ""
		TxBenef(0).Text = ""
	End Sub
End Class
