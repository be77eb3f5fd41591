' Handles the company-selection panel of the main MDI window. When an entry is picked, it parses
' the company code and name, initializes that company and records the choice in the local-machine
' registry. It then passes the code to the shared objects oModObj, oAudit and A_ADM.oCadPes, loads
' per-company parameters, refreshes menu status and runs a chain of pending-item warnings. Each
' warning check is first called with 1 and its result compared to 1. Only after the user answers
' Yes is it called again with 2 and the same company. Closing the panel skips all of this and only
' re-enables the toolbar button.
Imports CR77Glob.CR77Tipos
Imports RegPes.CR77Glob
Imports CRLib
Imports RegPes.CR77RegMgr
Imports RegPes.CR77SegMgr
Imports VBLibrary.VB6Methods
Partial Friend Class MDIRegPes
	Inherits VBLibrary.VB6MdiForm

#Region "Escolha de empresa"
	Private Sub cbEmpresa_Click() Handles cbEmpresa.Click

		Dim criBln As Short
		Dim sMsg As String

		Me.MousePointer = vbHourglass
		stBar.Panels(2).Text = ""  'Limpa para q as alterações na barra sejam melhor percebidas

		'UPGRADE_WARNING: Lower bound of collection cbEmpresa.List has changed from 1 to 0. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="0F1C9BE2-11C6-4F92-9667-DE554AC6C18A"'
		'UPGRADE_WARNING: Couldn't resolve default property of object cbEmpresa.ListIndex. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		cbEmpresa.ListIndex = cbEmpresa.SelectedIndex

		' The combo text is expected as "code - name", split at the first hyphen and trimmed; for
		' example "0001 - Matriz" gives CodEmpresa "0001" and NomeEmpresa "Matriz".
		HSIS.CodEmpresa = Trim(Strings.Left(cbEmpresa.Text, InStr(cbEmpresa.Text, "-") - 1))
		HSIS.NomeEmpresa = Trim(Mid(cbEmpresa.Text, InStr(cbEmpresa.Text, "-") + 1))
		' Concatenating with "" forces a String value into the login connection's company code.
		HConexLoginAtivo.CodEmpresa = HSIS.CodEmpresa & ""

		' On failure the GoTo skips everything else, so the panel stays open and the status panel
		' stays blank; only the mouse pointer is restored.
		If CR_f77IniciaEmpresa() = False Then
			GoTo FimSelecEmp
		End If

		stBar.Panels(2).Text = HSIS.CodEmpresa & "-" & HSIS.NomeEmpresa

		With oRegistry
			.CR_HKEY = crHKEY_LOCAL_MACHINE
			.CR_PermanentKey = "SOFTWARE"
			.CR_SubKey = "Mitadex\" & HSIS.VERSAO
			' Stores the last chosen company under a subkey built from HSIS.VERSAO, so each
			' version keeps its own last selection.
			criBln = (.CR_GravaValor("UltimaSelecao", "Empresa", HSIS.CodEmpresa))
		End With

		With oModObj
			.CR_CodEmpresa = HSIS.CodEmpresa
			' The restriction type is recalculated by the security manager for every company
			' switch, because it depends on the company code.
			.CR_TipoRestricao = oSegMgr.CR_TipoRestricao(HSIS.CodEmpresa)
		End With

		oAudit.CR_aCodEmpresa = HSIS.CodEmpresa

		A_ADM.oCadPes.CR_EEMCodEmpresa = HSIS.CodEmpresa

		'Vincula parametros para GEF 077
		If HSIS.CustomID = "CST0024" Then
			' If the parameter fetch fails, the value is cleared so a value loaded for a
			' previously selected company is not carried over.
			If Not oFAD.CR_fGetParametrosSistema(crFAD_GEF077, HSIS.CodEmpresa, 0, 500, P_sParEmp500) Then
				P_sParEmp500 = ""
			End If

			'Zera para os demais
		Else
			' Clearing here ensures the parameter is empty for every other CustomID, even after
			' switching away from a company that had it.
			P_sParEmp500 = ""
		End If

		' Status is enabled first and then turned off if the access check fails, so the final
		' state follows A_fVerificaAcesso.
		sSetStatus(True)
		If Not A_fVerificaAcesso() Then
			sSetStatus(False)
		End If


		''   **********MENSAGENS DE AVISO SOBRE VENCIMENTOS, RETORNO DE AFASTAMENTO E SOLICITAÇÕES

		If oModObj.CR_f77ExisteColunaTabela("ESO_REG_PRELIMINAR", "*") Then
			If oModObj.CR_f77VerifAdmPendentes(HSIS.CodEmpresa) Then
				MsgBox6("Há registros de admissão preliminar enviados ao eSocial mas cuja admissão está pendente!", MsgBoxStyle.Critical Or MsgBoxStyle.OkOnly, "Aviso")
			End If
		End If

		'Vencimento de contratos
		If HSIS.UsrNivel = 0 Then

			' Level 0 users get every warning below; other users go through the privilege check in
			' the Else branch.
			If oModObj.CR_fVerifVctoContrato(HSIS.CodEmpresa, 1, A_ADM.A_Opcoes.DiasMensVctoContr) = 1 Then
				oAudit.CR_Registra("Aviso - Contratos com vencimento próximo")
				sMsg = "Há contratos de trabalho vencendo nos próximos " & A_ADM.A_Opcoes.DiasMensVctoContr & " dias! "
				' Holds the day window used when listing; the return-from-leave check below
				' overwrites it, so the last check that fires decides its final value.
				DiasPrazoVenctoContrato = A_ADM.A_Opcoes.DiasMensVctoContr
				'Verifica se deseja ver os contratos
				If MsgBox6(sMsg & "Você deseja verificar a lista agora? " & _
						  "A lista poderá ser verificada mais tarde através " & _
						  "da rotina de controle de vencimentos.", MsgBoxStyle.Question Or vbYesNo Or MsgBoxStyle.DefaultButton2, "Aviso") = vbYes Then
					oModObj.CR_fVerifVctoContrato(HSIS.CodEmpresa, 2, A_ADM.A_Opcoes.DiasMensVctoContr)
				End If
				' Lets pending window messages run after the dialog closes and before the e-mail
				' routine is called.
				DoEvents6()
				' Runs after the check returned 1, whatever the user answered in the dialog.
				CR_s77EnviaEmail(Me, 0, 0, 3, False, "", "")
			End If

			If oModObj.CR_fVerifRetornoAfast(HSIS.CodEmpresa, 1, A_ADM.A_Opcoes.DiasMensRetornoAfast) = 1 Then
				oAudit.CR_Registra("Aviso - Retorno de afastamento próximo")
				sMsg = "Há retorno de afastamento nos próximos " & A_ADM.A_Opcoes.DiasMensRetornoAfast & " dias! "
				' Reuses the contract-expiry variable for the return-from-leave window.
				DiasPrazoVenctoContrato = A_ADM.A_Opcoes.DiasMensRetornoAfast
				'Verifica se deseja ver os contratos
				If MsgBox6(sMsg & "Você deseja verificar a lista agora?", MsgBoxStyle.Question Or vbYesNo Or MsgBoxStyle.DefaultButton2, "Aviso") = vbYes Then
					oModObj.CR_fVerifRetornoAfast(HSIS.CodEmpresa, 2, A_ADM.A_Opcoes.DiasMensRetornoAfast)
				End If
				DoEvents6()
				' Same e-mail routine as for contracts, with a different numeric code argument (15
				' instead of 3).
				CR_s77EnviaEmail(Me, 0, 0, 15, False, "", "")
			End If

			'Solicitação de Movimento 10/10/08
			If oModObj.CR_f77ExisteColunaTabela("PES_SOLICITACAO_MOVIMENTO", "*") Then
				If oModObj.CR_fVerifSolicitacaoMovimento(HSIS.CodEmpresa, 1) = 1 Then
					If MsgBox6("Existem solicitações de movimentação!" & vbNewLine & _
							  "Você deseja verificar a lista agora? " & _
							  "A lista poderá ser verificada mais tarde através " & _
							  "da rotina de solicitação de Movimentos.", MsgBoxStyle.Question Or vbYesNo Or MsgBoxStyle.DefaultButton2, "Aviso") = vbYes Then
						oModObj.CR_fVerifSolicitacaoMovimento(HSIS.CodEmpresa, 2)
					End If
				End If
			End If

			'Solicitação de inclusão de dependentes 19/10/08
			If oModObj.CR_f77ExisteColunaTabela("SOLICITACAO_DEPEND", "*") Then
				' Dependent-inclusion requests are checked only in this level 0 branch; the
				' privileged-user branch has no such check.
				If oModObj.CR_fVerifSolicitacaoDepend(HSIS.CodEmpresa, 1) = 1 Then
					If MsgBox6("Existem solicitações de Inclusão de dependente!" & vbNewLine & _
							  "Você deseja verificar a lista agora? " & _
							  "A lista poderá ser verificada mais tarde através " & _
							  "da rotina de solicitação de Inclusão de Dependentes.", MsgBoxStyle.Question Or vbYesNo Or MsgBoxStyle.DefaultButton2, "Aviso") = vbYes Then
						oModObj.CR_fVerifSolicitacaoDepend(HSIS.CodEmpresa, 2)
					End If
				End If
			End If

			If oModObj.CR_fVerifaCAGEDSegDes(HSIS.CodEmpresa, 1) = 1 Then
				oAudit.CR_Registra("Aviso - Colaboradores com CAGED pendente.")
				If MsgBox6("Há colaboradores para os quais ainda não foi gerado o CAGED! " & _
						  "Você deseja verificar a lista agora?", MsgBoxStyle.Question Or vbYesNo Or MsgBoxStyle.DefaultButton2, "Aviso") = vbYes Then
					oModObj.CR_fVerifaCAGEDSegDes(HSIS.CodEmpresa, 2)
				End If
				DoEvents6()
			End If

			''Vencimento do período de descanso PJ, 30 dias antes do vencimento
			If HSIS.CustomID = "CST0203" Then
				' Uses a fixed 30-day window instead of a value from A_ADM.A_Opcoes, and only for
				' one CustomID.
				If oModObj.CR_f77VerifPerDescPJ(HSIS.CodEmpresa, 1, 30) = 1 Then
					oAudit.CR_Registra("Aviso - Colaboradores PJ com período de descanso próximo do vencimento")
					If MsgBox6("Há colaboradores PJ com períodos de vencimento de descanso próximo ou vencido " & _
							  "Você deseja verificar a lista agora?", MsgBoxStyle.Question Or vbYesNo Or MsgBoxStyle.DefaultButton2, "Aviso") = vbYes Then
						oModObj.CR_f77VerifPerDescPJ(HSIS.CodEmpresa, 2, 30)
					End If
					DoEvents6()
				End If
			End If

		Else


			' Non-zero levels see the warnings only if they pass this inclusion-privilege check;
			' otherwise the whole block is skipped and the flow goes straight to the crypto key
			' check.
			If CR_f76ChecaUsrPriv(I_PrivCad, giPRIV_INCLUSAO, 1) Then
				If oModObj.CR_fVerifVctoContrato(HSIS.CodEmpresa, 1, A_ADM.A_Opcoes.DiasMensVctoContr) = 1 Then
					oAudit.CR_Registra("Aviso - Contratos com vencimento próximo")
					sMsg = "Há contratos de trabalho vencendo nos próximos " & A_ADM.A_Opcoes.DiasMensVctoContr & " dias! "
					DiasPrazoVenctoContrato = A_ADM.A_Opcoes.DiasMensVctoContr
					'Verifica se deseja ver os contratos
					If MsgBox6(sMsg & "Você deseja verificar a lista agora? " & _
							  "A lista poderá ser verificada mais tarde através " & _
							  "da rotina de controle de vencimentos.", MsgBoxStyle.Question Or vbYesNo Or MsgBoxStyle.DefaultButton2, "Aviso") = vbYes Then
						oModObj.CR_fVerifVctoContrato(HSIS.CodEmpresa, 2, A_ADM.A_Opcoes.DiasMensVctoContr)
					End If
					DoEvents6()
					CR_s77EnviaEmail(Me, 0, 0, 3, False, "", "")
				End If

				If oModObj.CR_fVerifRetornoAfast(HSIS.CodEmpresa, 1, A_ADM.A_Opcoes.DiasMensRetornoAfast) = 1 Then
					oAudit.CR_Registra("Aviso - Retorno de afastamento próximo")
					sMsg = "Há retorno de afastamento nos próximos " & A_ADM.A_Opcoes.DiasMensRetornoAfast & " dias! "
					DiasPrazoVenctoContrato = A_ADM.A_Opcoes.DiasMensRetornoAfast
					'Verifica se deseja ver os contratos
					If MsgBox6(sMsg & "Você deseja verificar a lista agora?", MsgBoxStyle.Question Or vbYesNo Or MsgBoxStyle.DefaultButton2, "Aviso") = vbYes Then
						oModObj.CR_fVerifRetornoAfast(HSIS.CodEmpresa, 2, A_ADM.A_Opcoes.DiasMensRetornoAfast)
					End If
					DoEvents6()
					CR_s77EnviaEmail(Me, 0, 0, 15, False, "", "")
				End If

				'Solicitação de Movimento 10/10/08
				If oModObj.CR_f77ExisteColunaTabela("PES_SOLICITACAO_MOVIMENTO", "*") Then
					If oModObj.CR_fVerifSolicitacaoMovimento(HSIS.CodEmpresa, 1) = 1 Then
						If MsgBox6("Existem solicitações de movimentação!" & vbNewLine & _
								  "Você deseja verificar a lista agora? " & _
								  "A lista poderá ser verificada mais tarde através " & _
								  "da rotina de solicitação de Movimentos.", MsgBoxStyle.Question Or vbYesNo Or MsgBoxStyle.DefaultButton2, "Aviso") = vbYes Then
							oModObj.CR_fVerifSolicitacaoMovimento(HSIS.CodEmpresa, 2)
						End If
					End If
				End If


				' Unlike the level 0 branch, no DoEvents6 follows this CAGED prompt.
				If oModObj.CR_fVerifaCAGEDSegDes(HSIS.CodEmpresa, 1) = 1 Then
					oAudit.CR_Registra("Aviso - Colaboradores com CAGED pendente.")
					If MsgBox6("Há colaboradores para os quais ainda não foi gerado o CAGED! " & _
							  "Você deseja verificar a lista agora?", MsgBoxStyle.Question Or vbYesNo Or MsgBoxStyle.DefaultButton2, "Aviso") = vbYes Then
						oModObj.CR_fVerifaCAGEDSegDes(HSIS.CodEmpresa, 2)
					End If
				End If

				''Vencimento do período de descanso PJ, 30 dias antes do vencimento
				If HSIS.CustomID = "CST0203" Then
					If oModObj.CR_f77VerifPerDescPJ(HSIS.CodEmpresa, 1, 30) = 1 Then
						oAudit.CR_Registra("Aviso - Colaboradores PJ com período de descanso próximo do vencimento")
						If MsgBox6("Há colaboradores PJ com períodos de vencimento de descanso próximo ou vencido " & _
								  "Você deseja verificar a lista agora?", MsgBoxStyle.Question Or vbYesNo Or MsgBoxStyle.DefaultButton2, "Aviso") = vbYes Then
							oModObj.CR_f77VerifPerDescPJ(HSIS.CodEmpresa, 2, 30)
						End If
						DoEvents6()
					End If
				End If

			End If

		End If

		' Runs after the warnings for every company that initialized successfully.
		fVerificaChaveCripto()

		' The panel is hidden only on the success path; the failure jump lands below this line.
		picSelEmp.Visible = False

FimSelecEmp:

		' Reached on both the success and the failure path, so the hourglass set at entry is
		' always cleared.
		Me.MousePointer = vbDefault

	End Sub
#End Region

	''' <summary>
	''' Dismisses the selection panel without changing the current company or any shared state.
	''' </summary>
	Private Sub cmdFecha_Click() Handles cmdFecha.Click

		picSelEmp.Visible = False
		' Re-enables the EMPRESA toolbar button on this close path; the selection path hides the
		' panel without touching the button.
		Toolbar.Buttons.Item("EMPRESA").Enabled = True

	End Sub
End Class
