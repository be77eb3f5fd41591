' Lists absence types in a nine-column flex grid and drives insert, edit, delete and print from
' toolbar buttons. Grid values pass to the modal edit dialog through the shared A_ADM.P_taf*
' properties. When the dialog sets A_ADM.P_CodRetorno non-zero, the same properties are copied
' into oTpAfast and saved. After a successful save or delete, sMostraGrid rebuilds the grid from
' the object's record set. Form_Load must run first, because it binds oTpAfast to the connection
' and fixes the column layout that every later step reads by index.
Option Strict Off
Option Explicit On
Imports VBLibrary
Imports VB = Microsoft.VisualBasic
Friend Class f77TipoAfastamento
	Inherits VBLibrary.VB6Form

	''' <summary>
	''' Single data object shared by every handler; after each call its Retorno value decides which
	''' branch runs next.
	''' </summary>
	Private oTpAfast As New o77TipoAfastamento
	''' <summary>
	''' Filled in Form_Load and passed to every privilege check below.
	''' </summary>
	Private lsUsrPrivInd As String = ""
	''' <summary>
	''' Replaced by a fresh instance in Form_Load before any report is run.
	''' </summary>
	Private Report1 As New CRRelMgr80.CRGerenciadorRelatorios

	''' <summary>
	''' Dispatches on Button.Key. Any runtime error shows a message and resumes at Exit_Proc, which
	''' restores the mouse pointer.
	''' </summary>
	Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado

		On Error GoTo Trata_Erro

		Dim lsSql1 As String = ""
		Select Case Button.Key
			Case "SAI"
				VB6Methods.Unload6(Me)
				Exit Sub
			Case "INCLUI"
				' Privilege level 2 guards insert and edit, 3 guards delete and 4 guards print.
				If CR_f76ChecaUsrPriv(lsUsrPrivInd, CType(2, CRSegMgr80.crEnumPrivilegios), 0) = False Then
					Exit Sub
				End If
				' P_ModoOperacao is 1 here and 0 in both edit paths, matching the argument later
				' passed to Salva.
				A_ADM.P_ModoOperacao = 1 'Inclui
				Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass
				f77EdTipoAfastamento.Show(1, Nothing)
				VB6Methods.DoEvents6()
				Refresh()

				' A zero return code from the dialog means nothing is saved and the grid is left
				' as it was.
				If A_ADM.P_CodRetorno <> 0 Then
					With oTpAfast
						.TipoAfastamento = A_ADM.P_tafTipAfast
						.Denominacao = A_ADM.P_tafDenominacao
						.AfetaFerias = A_ADM.P_tafAfetaFerias
						.AfetaRais = A_ADM.P_tafAfetaRais
						.CodFGTS = A_ADM.P_tafCodFGTS
						.CodRAIS = A_ADM.P_tafCodRAIS
						.RetCodFGTS = A_ADM.P_tafRetCodFGTS
						.CodHomologNet = A_ADM.P_tafCodHomologNet
						.CodRetHomologNet = A_ADM.P_tafCodRetHomologNet

						.Salva(1)

						' Codes above 2 are shown as an error message; 1 or 2 pass silently. Only
						' 0 writes the audit entry and reloads the grid.
						If oTpAfast.Retorno > 2 Then
							oErr.CR_Msg(oTpAfast.Retorno, vbCritical, "Salva")
						Else
							If oTpAfast.Retorno = 0 Then
								oAudit.CR_Registra("Tipos de Afastamento/Inclui/Tipo: " & A_ADM.P_tafTipAfast)
								sMostraGrid()
							End If
						End If
					End With
				End If
			Case "EDITA"
				' Column 0 holds the type code. Blank filler rows from sMostraGrid have no code,
				' so button 7 is clicked instead of opening the dialog.
				grCot.Col = 0
				If Trim(grCot.Text) = "" Then
					CRTBAR1.CR_ClicaBotao(CType(7, CRToolBar80.crEnumTBBotoes))
					Exit Sub
				End If

				If CR_f76ChecaUsrPriv(lsUsrPrivInd, CType(2, CRSegMgr80.crEnumPrivilegios), 0) = False Then
					' Unlike the insert path, this leaves via Exit Select. The pointer reset at
					' Exit_Proc still runs, but the final click on button 7 is skipped.
					Exit Select
				End If

				Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass
				A_ADM.P_tafTipAfast = grCot.Text
				grCot.Col = 1
				A_ADM.P_tafDenominacao = grCot.Text
				grCot.Col = 2
				' Reverses the labels written by sMostraGrid. "" gives 0, "Férias" 1, "13 Sal." 2,
				' and any other text, such as "Fér/13Sal", gives 3.
				Select Case grCot.Text
					Case ""
						A_ADM.P_tafAfetaFerias = 0
					Case "Férias"
						A_ADM.P_tafAfetaFerias = 1
					Case "13 Sal."
						A_ADM.P_tafAfetaFerias = 2
					Case Else
						A_ADM.P_tafAfetaFerias = 3
				End Select
				grCot.Col = 3
				' Any non-empty text, such as the "Rais" label, gives 1.
				Select Case grCot.Text
					Case ""
						A_ADM.P_tafAfetaRais = 0
					Case Else
						A_ADM.P_tafAfetaRais = 1
				End Select
				grCot.Col = 4
				A_ADM.P_tafCodFGTS = grCot.Text
				grCot.Col = 5
				A_ADM.P_tafCodRAIS = grCot.Text
				grCot.Col = 6
				A_ADM.P_tafRetCodFGTS = grCot.Text
				' Columns 7 and 8 have zero width, so they are hidden but still carry values that
				' must round-trip through the dialog.
				grCot.Col = 7
				A_ADM.P_tafCodHomologNet = grCot.Text
				grCot.Col = 8
				A_ADM.P_tafCodRetHomologNet = grCot.Text


				A_ADM.P_ModoOperacao = 0
				f77EdTipoAfastamento.Show(1, Nothing)
				VB6Methods.DoEvents6()
				Refresh()

				If A_ADM.P_CodRetorno <> 0 Then
					With oTpAfast
						.TipoAfastamento = A_ADM.P_tafTipAfast
						.Denominacao = A_ADM.P_tafDenominacao
						.AfetaFerias = A_ADM.P_tafAfetaFerias
						.AfetaRais = A_ADM.P_tafAfetaRais
						.CodFGTS = A_ADM.P_tafCodFGTS
						.CodRAIS = A_ADM.P_tafCodRAIS
						.RetCodFGTS = A_ADM.P_tafRetCodFGTS
						.CodHomologNet = A_ADM.P_tafCodHomologNet
						.CodRetHomologNet = A_ADM.P_tafCodRetHomologNet

						.Salva(0)
						If .Retorno > 2 Then
							oErr.CR_Msg(.Retorno, vbCritical, "Salva")
						Else
							If .Retorno = 0 Then
								oAudit.CR_Registra("Tipos de Afastamento/Edita/Tipo: " & A_ADM.P_tafTipAfast)
								sMostraGrid()
							End If
						End If
					End With
				End If
				' Clicked whether or not anything was saved.
				CRTBAR1.CR_ClicaBotao(CType(7, CRToolBar80.crEnumTBBotoes))
			Case "EXCLUI"
				If CR_f76ChecaUsrPriv(lsUsrPrivInd, CType(3, CRSegMgr80.crEnumPrivilegios), 0) = False Then
					Exit Sub
				End If
				Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass

				' Puts the toolbar back in the no-row-selected state, the opposite of what
				' grCot_Click sets for a selected row.
				CRTBAR1.CR_SetBotao(CType(5, CRToolBar80.crEnumTBBotoes), CType(2, CRToolBar80.crEnumTBBotaoStatus))
				CRTBAR1.CR_SetBotao(CType(7, CRToolBar80.crEnumTBBotoes), CType(2, CRToolBar80.crEnumTBBotaoStatus))
				CRTBAR1.CR_SetBotao(CType(4, CRToolBar80.crEnumTBBotoes), CType(2, CRToolBar80.crEnumTBBotaoStatus))
				CRTBAR1.CR_SetBotao(CType(3, CRToolBar80.crEnumTBBotoes), CType(1, CRToolBar80.crEnumTBBotaoStatus))
				CRTBAR1.CR_SetBotao(CType(10, CRToolBar80.crEnumTBBotoes), CType(1, CRToolBar80.crEnumTBBotaoStatus))
				grCot.Col = 0
				A_ADM.P_tafTipAfast = grCot.Text

				' This is a string comparison. For example, "05" is refused with message 212,
				' while "00", "09" and "10" go on to the checks below.
				If A_ADM.P_tafTipAfast > "00" And A_ADM.P_tafTipAfast < "09" Then
					oErr.CR_Msg(212, vbInformation, "Crítica")
					Exit Select
				End If

				' Single quotes are doubled so the code stays inside the SQL literal. A True
				' result from CR_fNaoPodeExcluir means the type is still referenced, and the
				' delete stops.
				lsSql1 = "SELECT hafTipoAfastamento FROM HIST_AFASTAMENTO"
				lsSql1 = lsSql1 & " WHERE hafTipoAfastamento='" & Replace(A_ADM.P_tafTipAfast, "'", "''") & "'"
				If oModObj.CR_fNaoPodeExcluir(lsSql1, "Hist. Afastamentos") Then
					Exit Select
				End If

				lsSql1 = "SELECT hacTipoAfastamento FROM HIST_ACIDTRAB_DOENCA_OCUP"
				lsSql1 = lsSql1 & " WHERE hacTipoAfastamento='" & Replace(A_ADM.P_tafTipAfast, "'", "''") & "'"
				If oModObj.CR_fNaoPodeExcluir(lsSql1, "Hist. Acid. Trabalho") Then
					Exit Select
				End If

				' The object is deleted only on a Yes answer.
				If oErr.CR_Msg(12, 292, "Exclusão") = VB.MsgBoxResult.Yes Then
					With oTpAfast
						.TipoAfastamento = A_ADM.P_tafTipAfast
						.Exclui()
						If .Retorno = 0 Then
							oAudit.CR_Registra("Tipos de Afastamento/Exclui/Tipo: " & A_ADM.P_tafTipAfast)
							sMostraGrid()
						End If
					End With
				End If
			' Uses the same toolbar state as the start of the delete path, leaving nothing
			' selected.
			Case "CANCELA"
				CRTBAR1.CR_SetBotao(CType(5, CRToolBar80.crEnumTBBotoes), CType(2, CRToolBar80.crEnumTBBotaoStatus))
				CRTBAR1.CR_SetBotao(CType(7, CRToolBar80.crEnumTBBotoes), CType(2, CRToolBar80.crEnumTBBotaoStatus))
				CRTBAR1.CR_SetBotao(CType(4, CRToolBar80.crEnumTBBotoes), CType(2, CRToolBar80.crEnumTBBotaoStatus))
				CRTBAR1.CR_SetBotao(CType(3, CRToolBar80.crEnumTBBotoes), CType(1, CRToolBar80.crEnumTBBotaoStatus))
				CRTBAR1.CR_SetBotao(CType(10, CRToolBar80.crEnumTBBotoes), CType(1, CRToolBar80.crEnumTBBotaoStatus))
			Case "IMPRIME"
				If CR_f76ChecaUsrPriv(lsUsrPrivInd, CType(4, CRSegMgr80.crEnumPrivilegios), 0) = False Then
					Exit Sub
				End If
				Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass
				' The report logs on with the current connection's credentials. The company name
				' goes in as the NomEmpr formula with its quotes doubled. A False result from
				' Action(1) shows the report's own error code and message.
				Report1.LogOnServer(CR_oRegConexao.FonteDados, CR_oRegConexao.UserID, CR_oRegConexao.UserPWD)
				Report1.SetFormula("NomEmpr= '" & Replace(HSIS.NomeEmpresa, "'", "''") & "'", 1)
				Report1.ReportFileName = CR_f76MontaNomeExterno("raTpaf", False, 0)
				If Not Report1.Action(1) Then
					Dim X As Short
					X = oErr.CR_ExibeErros(Report1.CodErro, Report1.MsgErro, vbCritical, "Impressão", 0)
				End If
		End Select
Exit_Proc:
		Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
		Exit Sub

Trata_Erro:
		Dim X2 As Short
		X2 = oErr.CR_ExibeErros(Err.Number, Err.Description, vbCritical, "Operação", 0)
		Resume Exit_Proc

	End Sub

	''' <summary>
	''' Loads privileges, connects the data object, lays out the grid and fills it. Each step must
	''' come before sMostraGrid runs.
	''' </summary>
	Private Sub Form_Load() Handles MyBase.Load
		setaHelpContextID(Me)
		Me.Icon = FMDI.Icon
		lsUsrPrivInd = A_ADM.A_Priv.CadTpAfast

		oTpAfast.BD = HSIS.BDConexao
		oTpAfast.TipoBanco = HSIS.BDClasse

		CRTBAR1.CR_MostraTitulo(HSIS.MostraTituloTBar)
		CRTBAR1.CR_SetBarra("1222201")

		Me.Left = 10
		Me.Top = 10

		grCot.Cols = 9
		' Creates enough rows to fill the visible grid. For example, a height of 2300 gives 10
		' rows: one header and nine blank.
		grCot.Rows = CInt(grCot.Height / 230)

		grCot.ColWidth(0) = 625
		grCot.ColWidth(1) = 3175
		grCot.ColWidth(2) = 950
		grCot.ColWidth(3) = 950
		grCot.ColWidth(4) = 1000
		grCot.ColWidth(5) = 1000
		grCot.ColWidth(6) = 1200
		' Columns 7 and 8 get zero width, so they stay hidden.
		grCot.ColWidth(7) = 0
		grCot.ColWidth(8) = 0


		grCot.Row = 0

		grCot.Col = 0
		grCot.CellAlignment = MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
		grCot.Text = "Tipo"

		grCot.Col = 1
		grCot.CellAlignment = MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
		grCot.Text = "Denominação"

		grCot.Col = 2
		grCot.CellAlignment = MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
		grCot.Text = "Afeta"

		grCot.Col = 3
		grCot.CellAlignment = MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
		grCot.Text = "Afeta"

		grCot.Col = 4
		grCot.CellAlignment = MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
		grCot.Text = "Cód. FGTS"

		grCot.Col = 5
		grCot.CellAlignment = MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
		grCot.Text = "Cód. RAIS"

		grCot.Col = 6
		grCot.CellAlignment = MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
		grCot.Text = "Cod. Ret. FGTS"

		grCot.Col = 7
		grCot.Text = "Cod. Homolognet"

		grCot.Col = 8
		grCot.Text = "Cod. Ret. Homolognet"

		' Preview settings are applied to this new instance, which is the one used by the print
		' path.
		Report1 = New CRRelMgr80.CRGerenciadorRelatorios
		CR_s77SetRPreviewDim(Report1, Me.Caption)
		sMostraGrid()
	End Sub

	''' <summary>
	''' Clears the global form reference. Errors are ignored so closing cannot be blocked.
	''' </summary>
	Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
		On Error Resume Next
		Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass

		fTpAfast = Nothing
		Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
	End Sub

	''' <summary>
	''' A blank row behaves like button 7. A filled row enables buttons 5, 7 and 4 (status 1) and
	''' disables 3 and 10 (status 2).
	''' </summary>
	Private Sub grCot_Click() Handles grCot.Click

		grCot.Col = 0
		If Trim(grCot.Text) = "" Then
			CRTBAR1.CR_ClicaBotao(CType(7, CRToolBar80.crEnumTBBotoes))
		Else
			CRTBAR1.CR_SetBotao(CType(5, CRToolBar80.crEnumTBBotoes), CType(1, CRToolBar80.crEnumTBBotaoStatus))
			CRTBAR1.CR_SetBotao(CType(7, CRToolBar80.crEnumTBBotoes), CType(1, CRToolBar80.crEnumTBBotaoStatus))
			CRTBAR1.CR_SetBotao(CType(4, CRToolBar80.crEnumTBBotoes), CType(1, CRToolBar80.crEnumTBBotaoStatus))
			CRTBAR1.CR_SetBotao(CType(3, CRToolBar80.crEnumTBBotoes), CType(2, CRToolBar80.crEnumTBBotaoStatus))
			CRTBAR1.CR_SetBotao(CType(10, CRToolBar80.crEnumTBBotoes), CType(2, CRToolBar80.crEnumTBBotaoStatus))
		End If
	End Sub

	''' <summary>
	''' Repeats the edit path with its own error handling, which is set only after the privilege
	''' check. An error skips Exit_Proc, so button 7 is not clicked in that case.
	''' </summary>
	Private Sub grCot_DblClick() Handles grCot.DblClick

		grCot.Col = 0
		If Trim(grCot.Text) <> "" Then
			If CR_f76ChecaUsrPriv(lsUsrPrivInd, CType(2, CRSegMgr80.crEnumPrivilegios), 0) = False Then
				' A failed check still reaches Exit_Proc, which clicks button 7 and resets the
				' pointer.
				GoTo Exit_Proc
			End If
			On Error GoTo Trata_Erro
			Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass
			A_ADM.P_tafTipAfast = grCot.Text
			grCot.Col = 1
			A_ADM.P_tafDenominacao = grCot.Text
			grCot.Col = 2
			Select Case grCot.Text
				Case ""
					A_ADM.P_tafAfetaFerias = 0
				Case "Férias"
					A_ADM.P_tafAfetaFerias = 1
				Case "13 Sal."
					A_ADM.P_tafAfetaFerias = 2
				Case Else
					A_ADM.P_tafAfetaFerias = 3
			End Select
			grCot.Col = 3
			Select Case grCot.Text
				Case ""
					A_ADM.P_tafAfetaRais = 0
				Case Else
					A_ADM.P_tafAfetaRais = 1
			End Select
			grCot.Col = 4
			A_ADM.P_tafCodFGTS = grCot.Text
			grCot.Col = 5
			A_ADM.P_tafCodRAIS = grCot.Text
			grCot.Col = 6
			A_ADM.P_tafRetCodFGTS = grCot.Text
			grCot.Col = 7
			A_ADM.P_tafCodHomologNet = grCot.Text
			grCot.Col = 8
			A_ADM.P_tafCodRetHomologNet = grCot.Text
			A_ADM.P_ModoOperacao = 0
			f77EdTipoAfastamento.Show(1, Nothing)
			VB6Methods.DoEvents6()
			Refresh()

			If A_ADM.P_CodRetorno <> 0 Then
				With oTpAfast
					.TipoAfastamento = A_ADM.P_tafTipAfast
					.Denominacao = A_ADM.P_tafDenominacao
					.AfetaFerias = A_ADM.P_tafAfetaFerias
					.AfetaRais = A_ADM.P_tafAfetaRais
					.CodFGTS = A_ADM.P_tafCodFGTS
					.CodRAIS = A_ADM.P_tafCodRAIS
					.RetCodFGTS = A_ADM.P_tafRetCodFGTS
					.CodHomologNet = A_ADM.P_tafCodHomologNet
					.CodRetHomologNet = A_ADM.P_tafCodRetHomologNet

					.Salva(0)

					If oTpAfast.Retorno > 2 Then
						Dim X As Short
						X = oErr.CR_Msg(.Retorno, vbCritical, "Salva")
					Else
						If oTpAfast.Retorno = 0 Then
							oAudit.CR_Registra("Tipos de Afastamento/Edita/Tipo: " & A_ADM.P_tafTipAfast)
							sMostraGrid()
						End If
					End If
				End With
			End If
		End If
Exit_Proc:
		CRTBAR1.CR_ClicaBotao(CType(7, CRToolBar80.crEnumTBBotoes))
		Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
		Exit Sub

Trata_Erro:
		' A result of 4 from CR_TrataErros retries the failing statement. Any other result just
		' restores the pointer.
		If oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Atualização") = 4 Then
			Resume
		End If
		Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
	End Sub

	''' <summary>
	''' Rebuilds the grid from scratch. Setting Rows to 1 drops old data, and resizing adds blank
	''' filler rows before the record set is read.
	''' </summary>
	Private Sub sMostraGrid()
		On Error GoTo Trata_Erro
		Dim X As Short
		Dim Ij As Short

		Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass
		grCot.Rows = 1

		grCot.Rows = CInt(grCot.Height / 230)

		With oTpAfast
			.TotalSet = True
			.MontaSet()
		End With

		' Any non-zero Retorno counts as True here. It means no records or a failure, so button 10
		' is disabled and the grid stays blank.
		If oTpAfast.Retorno Then
			Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
			CRTBAR1.CR_SetBotao(CType(10, CRToolBar80.crEnumTBBotoes), CType(2, CRToolBar80.crEnumTBBotaoStatus))
			Exit Sub
		End If
		CRTBAR1.CR_SetBotao(CType(10, CRToolBar80.crEnumTBBotoes), CType(1, CRToolBar80.crEnumTBBotaoStatus))

		' X is the next row to write and Ij the last existing row. When X passes Ij, one row is
		' added. With 10 rows (Ij = 9) and 12 records, Rows grows to 11, 12, 13 and 14, leaving
		' one blank row under the last record.
		X = 1
		Ij = grCot.Rows - 1
		With oTpAfast
			Do While .Retorno = 0
				grCot.Row = X
				grCot.Col = 0
				grCot.ColAlignment(0) = MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
				grCot.Text = .TipoAfastamento
				grCot.Col = 1
				grCot.ColAlignment(1) = MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
				grCot.Text = .Denominacao
				grCot.Col = 2
				grCot.ColAlignment(2) = MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
				' Any value outside 0 to 3 writes nothing, so the cell stays blank.
				Select Case .AfetaFerias
					Case 0
						grCot.Text = ""
					Case 1
						grCot.Text = "Férias"
					Case 2
						grCot.Text = "13 Sal."
					Case 3
						grCot.Text = "Fér/13Sal"

				End Select

				grCot.Col = 3
				grCot.ColAlignment(3) = MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
				Select Case .AfetaRais
					Case 0
						grCot.Text = ""
					Case 1
						grCot.Text = "Rais"
				End Select

				grCot.Col = 4
				grCot.ColAlignment(4) = MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
				grCot.Text = .CodFGTS

				grCot.Col = 5
				grCot.ColAlignment(5) = MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
				grCot.Text = .CodRAIS

				grCot.Col = 6
				grCot.ColAlignment(6) = MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
				grCot.Text = .RetCodFGTS

				grCot.Col = 7
				grCot.Text = .CodHomologNet

				grCot.Col = 8
				grCot.Text = .CodRetHomologNet

				X = X + 1
				If X > Ij Then
					Ij = X
					grCot.Rows = Ij + 1
				End If
				' Advances the set and updates Retorno. A non-zero value ends the loop.
				.LeProximo()
			Loop
		End With
		Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
		Exit Sub

Trata_Erro:
		' A result of 5 from CR_TrataErros skips the failing statement and continues the fill. Any
		' other result abandons it.
		If oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Exibição da Tela") = 5 Then
			Resume Next
		End If
		Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
	End Sub

End Class
