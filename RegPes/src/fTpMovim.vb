' Lists movement types in a seven-column grid and turns toolbar clicks and grid clicks into
' inclusion, editing, deletion and printing of those records. For inclusion and editing, values
' travel through the shared A_ADM properties: grid cells are copied there, the modal editor
' fEdTpMovim is shown, and a nonzero P_CodRetorno leads to copying A_ADM back into oTpMov and
' saving. After a successful save or deletion the action is audited and sMostraGrid reloads every
' row. Form_Load must run first, since it binds oTpMov to the connection and reads the privilege
' string that every privilege check uses.
Option Strict Off
Option Explicit On

Imports CRSegMgr80.crEnumPrivilegios
Imports CRToolBar80.crEnumTBBotoes
Imports CRToolBar80.crEnumTBBotaoStatus

Friend Class fTpMovim
	Inherits VBLibrary.VB6Form
	
	''' <summary>
	''' Shared by loading, saving and deleting; its Retorno always reflects the most recent of those
	''' operations.
	''' </summary>
	Private oTpMov As oTipoMovim = New oTipoMovim
	''' <summary>
	''' Filled in Form_Load from A_ADM.A_Priv.CadTpMovim and passed to every CR_f76ChecaUsrPriv
	''' call.
	''' </summary>
	Private lsUsrPrivInd As String = ""
	''' <summary>
	''' Form_Load replaces this instance before any report is printed.
	''' </summary>
	Private Report1 As CRRelMgr80.CRGerenciadorRelatorios = New CRRelMgr80.CRGerenciadorRelatorios
	
	
	
	''' <summary>
	''' Dispatches on Button.Key; runtime errors go to Trata_Erro, which shows the error and resumes
	''' at Sai so the cursor is restored.
	''' </summary>
	Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado
		Dim vFiltro As String
		On Error GoTo Trata_Erro
		
		vFiltro = ""
		
		Select Case Button.Key
			Case "SAI"
				VBLibrary.VB6Methods.Unload6(Me)
				Exit Sub
			Case "INCLUI" 
				If Not CR_f76ChecaUsrPriv(Me.lsUsrPrivInd, crPrivAltera, 0) Then Exit Sub
				' Mode 1 marks inclusion for the editor; both editing paths set 0 instead.
				A_ADM.P_ModoOperacao = 1
				Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
				fEdTpMovim.Show(1, Nothing)
				VBLibrary.VB6Methods.DoEvents6()
				Me.Refresh()
				' Only a nonzero P_CodRetorno from the editor leads to a save; zero leaves the
				' record and grid untouched.
				If A_ADM.P_CodRetorno <> 0 Then
					With Me.oTpMov
						.CodTipMovim = A_ADM.P_tpmTipMovim
						.Denominacao = A_ADM.P_tpmDenominacao
						.FichaRegistro = A_ADM.P_tpmFichaRegistro
						.CodFGTS = A_ADM.P_tpmCodFGTS
						.CodRAIS = A_ADM.P_tpmCodRAIS
						.CodCAGED = A_ADM.P_tpmCodCAGED
						.CodESocial = A_ADM.P_tpmCodESocial
						
						.Salva(1) 
						' Retorno above 2 is reported as an error, 1 or 2 pass silently, and only
						' 0 is audited and reloads the grid.
						If .Retorno > 2 Then
							oErr.CR_Msg(.Retorno, 16, "Salva")
						ElseIf .Retorno = 0 Then 
							oAudit.CR_Registra("Tipos de Movimentação/Inclui/Tipo: " & A_ADM.P_tpmTipMovim)
							Me.sMostraGrid()
						End If
					End With
				End If
				
			Case "EDITA"
				' Column 0 holds the type code, so a blank cell means no data row is selected and
				' the Consulta button is triggered instead.
				Me.grCot.Col = 0
				If Trim(Me.grCot.Text) = "" Then
					Me.CRTBAR1.CR_ClicaBotao(crTBConsulta)
					Exit Sub
				Else 
					
					' Exit Select here jumps past End Select to Sai, so the Consulta click near
					' the end of this branch is skipped.
					If Not CR_f76ChecaUsrPriv(Me.lsUsrPrivInd, crPrivAltera, 0) Then Exit Select
					
					Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
					
					A_ADM.P_tpmTipMovim = Me.grCot.Text
					Me.grCot.Col = 1
					A_ADM.P_tpmDenominacao = Me.grCot.Text
					Me.grCot.Col = 2
					' The grid shows "Sim" or "Não"; any text other than "Sim" becomes 0,
					' mirroring how sMostraGrid displays the flag.
					A_ADM.P_tpmFichaRegistro = If(Me.grCot.Text = "Sim", 1, 0)
					Me.grCot.Col = 3
					A_ADM.P_tpmCodFGTS = Me.grCot.Text
					Me.grCot.Col = 4
					A_ADM.P_tpmCodRAIS = Me.grCot.Text
					Me.grCot.Col = 5
					A_ADM.P_tpmCodCAGED = Me.grCot.Text
					Me.grCot.Col = 6
					A_ADM.P_tpmCodESocial = Me.grCot.Text
					A_ADM.P_ModoOperacao = 0
					
					fEdTpMovim.Show(1, Nothing)
					VBLibrary.VB6Methods.DoEvents6()
					Me.Refresh()
					
					If A_ADM.P_CodRetorno = 0 Then
						Me.CRTBAR1.CR_ClicaBotao(crTBConsulta)
						Exit Select
					End If
					
					With Me.oTpMov
						.CodTipMovim = A_ADM.P_tpmTipMovim
						.Denominacao = A_ADM.P_tpmDenominacao
						.FichaRegistro = A_ADM.P_tpmFichaRegistro
						.CodFGTS = A_ADM.P_tpmCodFGTS
						.CodRAIS = A_ADM.P_tpmCodRAIS
						.CodCAGED = A_ADM.P_tpmCodCAGED
						.CodESocial = A_ADM.P_tpmCodESocial
						.Salva(0)
						If .Retorno > 2 Then
							oErr.CR_Msg(.Retorno, 16, "Salva")
						ElseIf .Retorno = 0 Then 
							oAudit.CR_Registra("Tipos de Movimentação/Edita/Tipo: " & A_ADM.P_tpmTipMovim)
							Me.sMostraGrid()
						End If
					End With
				End If
				
				' Reached only after a save attempt, returning the toolbar to browsing mode.
				Me.CRTBAR1.CR_ClicaBotao(crTBConsulta)
				
			Case "EXCLUI"
				If Not CR_f76ChecaUsrPriv(Me.lsUsrPrivInd, crPrivExclui, 0) Then Exit Sub
				Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
				
				Me.grCot.Col = 0
				A_ADM.P_tpmTipMovim = Me.grCot.Text
				
				' The toolbar is reset before the checks below, so it returns to inclusion mode
				' even when deletion is refused or cancelled.
				Me.CRTBAR1.CR_SetBotao(crTBAltera, crTBBotaoDesativado)
				Me.CRTBAR1.CR_SetBotao(crTBExclui, crTBBotaoDesativado)
				Me.CRTBAR1.CR_SetBotao(crTBConsulta, crTBBotaoDesativado)
				Me.CRTBAR1.CR_SetBotao(crTBInclui, crTBBotaoAtivado)
				
				' Looks for history rows using this type; doubling quotes keeps a code such as A'B
				' valid as 'A''B'. When CR_fNaoPodeExcluir returns true, the record is kept.
				vFiltro = "SELECT hmvCodPessoa FROM HIST_MOVIMENTACAO"
				vFiltro = vFiltro & " WHERE hmvTipoMovimentacao='" & Replace(A_ADM.P_tpmTipMovim, "'", "''") & "'"
				If oModObj.CR_fNaoPodeExcluir(vFiltro, "Hist. Movimentação") Then
					Exit Select
				End If
				' 6 is the Yes answer of a standard message box; any other answer abandons the
				' deletion.
				If oErr.CR_Msg(12, 292, "Exclusão") <> 6 Then
					Exit Select
				End If
				
				With Me.oTpMov
					.CodTipMovim = A_ADM.P_tpmTipMovim
					.Exclui()
					If .Retorno = 0 Then
						oAudit.CR_Registra("Tipos de Movimentação/Exclui/Tipo: " & A_ADM.P_tpmTipMovim)
						Me.sMostraGrid()
					End If
				End With
				
			' Puts the toolbar back in browsing mode without touching the grid.
			Case "CANCELA"
				CRTBAR1.CR_SetBotao(crTBAltera, crTBBotaoDesativado)
				CRTBAR1.CR_SetBotao(crTBConsulta, crTBBotaoDesativado)
				CRTBAR1.CR_SetBotao(crTBExclui, crTBBotaoDesativado)
				CRTBAR1.CR_SetBotao(crTBInclui, crTBBotaoAtivado)
				Me.CRTBAR1.CR_SetBotao(crTBImprime, crTBBotaoAtivado)
				
			Case "IMPRIME"
				
				If Not (CR_f76ChecaUsrPriv(Me.lsUsrPrivInd, crPrivImprime, 0)) Then Exit Sub
				
				Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
				
				' The report logs on with the current connection's data source and credentials,
				' and receives the company name as the NomEmpr formula with quotes doubled.
				Report1.LogOnServer(CR_oRegConexao.FonteDados, CR_oRegConexao.UserID, CR_oRegConexao.UserPWD)
				Report1.SetFormula("NomEmpr= '" & Replace(CR77LibLogin.HSIS.NomeEmpresa, "'", "''") & "'", 1)
				Report1.ReportFileName = CR_f76MontaNomeExterno("raTpmv", False, 0)
				If Not Report1.Action(1) Then
					oErr.CR_ExibeErros(Report1.CodErro, Report1.MsgErro, 16, "Impressão", 0)
				End If
				
		End Select
		
' Reached by falling out of the Select or by Resume from Trata_Erro.
Sai:
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
		Exit Sub
		
Trata_Erro:
		Call oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Operação", 0)
		Resume Sai
		
	End Sub
	
	Private Sub Form_Load() Handles MyBase.Load
		
		CR77Lib.setaHelpContextID(Me)
		
		lsUsrPrivInd = A_ADM.A_Priv.CadTpMovim
		
		' Configuração do objeto de manipulação de banco de dados.
		oTpMov.BD = HSIS.BDConexao
		oTpMov.TipoBanco = HSIS.BDClasse
		
		' Apresenta descrição do Relatório na Barra de Título.
		CRTBAR1.CR_MostraTitulo(HSIS.MostraTituloTBar)
		
		CRTBAR1.CR_SetBarra("1222201")
		
		Me.Left = 10
		Me.Top = 10
		
		Me.grCot.Cols = 7
		' One row per 230 twips of grid height, e.g. a height of 2300 gives 10 rows.
		Me.grCot.Rows = Me.grCot.Height / 230
		
		Me.grCot.FixedAlignment(0) = 5
		Me.grCot.FixedAlignment(1) = 5
		Me.grCot.FixedAlignment(2) = 5
		Me.grCot.FixedAlignment(3) = 5
		Me.grCot.FixedAlignment(4) = 5
		Me.grCot.FixedAlignment(5) = 5
		Me.grCot.FixedAlignment(6) = 5

		Me.grCot.ColWidth(0) = 625
		Me.grCot.ColWidth(1) = 2600
		Me.grCot.ColWidth(2) = 1300
		Me.grCot.ColWidth(3) = 1000
		Me.grCot.ColWidth(4) = 1000
		Me.grCot.ColWidth(5) = 1000
		Me.grCot.ColWidth(6) = 1000
		
		
		' Row 0 is the fixed header; data rows start at 1.
		Me.grCot.Row = 0
		Me.grCot.Col = 0
		Me.grCot.Text = "Tipo"
		Me.grCot.Col = 1
		Me.grCot.Text = "Denominação"
		Me.grCot.Col = 2
		Me.grCot.Text = "Ficha Registro"
		Me.grCot.Col = 3
		Me.grCot.Text = "Cód. FGTS"
		Me.grCot.Col = 4
		Me.grCot.Text = "Cód. RAIS"
		Me.grCot.Col = 5
		Me.grCot.Text = "Cód. CAGED"
		Me.grCot.Col = 6
		Me.grCot.Text = "Cód.eSocial"
		
		Me.Report1 = New CRRelMgr80.CRGerenciadorRelatorios
		CR77LibRelats.CR_s77SetRPreviewDim(Me.Report1, Me.Caption)
		
		' Fills the grid once the columns and the database binding are ready.
		Me.sMostraGrid()
	End Sub
	
	Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
		
		On Error Resume Next
		
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
		
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
		
	End Sub
	
	''' <summary>
	''' A click on a filled row switches the toolbar to selected-row mode.
	''' </summary>
	Private Sub grCot_Click() Handles grCot.Click
		
		' Este procedimento tem a finalidade de setar o MODO de Operação para
		' Navegação, anulando a possibilidade de uma Alteração de um registro.
		
		Me.grCot.Col = 0
		
		If Trim(Me.grCot.Text) = "" Then
			Me.CRTBAR1.CR_ClicaBotao(crTBConsulta)
			Exit Sub
		End If
		
		Me.CRTBAR1.CR_SetBotao(crTBAltera, crTBBotaoAtivado)
		Me.CRTBAR1.CR_SetBotao(crTBConsulta, crTBBotaoAtivado)
		Me.CRTBAR1.CR_SetBotao(crTBExclui, crTBBotaoAtivado)
		Me.CRTBAR1.CR_SetBotao(crTBInclui, crTBBotaoDesativado)
		Me.CRTBAR1.CR_SetBotao(crTBImprime, crTBBotaoDesativado)
		
		Me.grCot.Col = 0
		' Extending ColSel to the last column highlights the whole row.
		Me.grCot.ColSel = Me.grCot.Cols - 1
		
	End Sub
	
	''' <summary>
	''' Does the same as EDITA, with its own error handling; every normal exit passes through Trap,
	''' which resets the toolbar and cursor.
	''' </summary>
	Private Sub grCot_DblClick() Handles grCot.DblClick
		
		Dim liRet As Short

		Me.grCot.Col = 0
		If Trim(Me.grCot.Text) = "" Then
			GoTo Trap
		End If
		
		If Not (CR_f76ChecaUsrPriv(Me.lsUsrPrivInd, crPrivAltera, 0)) Then
			GoTo Trap
		End If
		
		' Set only after the checks above, so those checks are not covered by Trata_Erro.
		On Error GoTo Trata_Erro
		
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
		
		A_ADM.P_tpmTipMovim = Me.grCot.Text
		Me.grCot.Col = 1
		A_ADM.P_tpmDenominacao = Me.grCot.Text
		Me.grCot.Col = 2
		A_ADM.P_tpmFichaRegistro = If(Me.grCot.Text = "Sim", 1, 0)
		Me.grCot.Col = 3
		A_ADM.P_tpmCodFGTS = Me.grCot.Text
		Me.grCot.Col = 4
		A_ADM.P_tpmCodRAIS = Me.grCot.Text
		Me.grCot.Col = 5
		A_ADM.P_tpmCodCAGED = Me.grCot.Text
		Me.grCot.Col = 6
		A_ADM.P_tpmCodESocial = Me.grCot.Text
		A_ADM.P_ModoOperacao = 0
		
		fEdTpMovim.Show(1, Nothing)
		VBLibrary.VB6Methods.DoEvents6()
		Me.Refresh()
		
		If A_ADM.P_CodRetorno = 0 Then
			GoTo Trap
		End If
		
		With Me.oTpMov
			.CodTipMovim = A_ADM.P_tpmTipMovim
			.Denominacao = A_ADM.P_tpmDenominacao
			.FichaRegistro = A_ADM.P_tpmFichaRegistro
			.CodFGTS = A_ADM.P_tpmCodFGTS
			.CodRAIS = A_ADM.P_tpmCodRAIS
			.CodCAGED = A_ADM.P_tpmCodCAGED
			.CodESocial = A_ADM.P_tpmCodESocial

			.Salva(0) 
			If .Retorno > 2 Then
				liRet = oErr.CR_Msg(.Retorno, 16, "Salva")
			ElseIf .Retorno = 0 Then 
				oAudit.CR_Registra("Tipos de Movimentação/Edita/Tipo: " & A_ADM.P_tpmTipMovim)
				Me.sMostraGrid()
			End If
		End With
		
Trap:
		Me.CRTBAR1.CR_ClicaBotao(crTBConsulta)
		
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
		Exit Sub
		
Trata_Erro: 
		
		' A result of 4 from CR_TrataErros retries the failing statement with Resume; otherwise
		' the cursor is restored and the handler exits.
		liRet = oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Atualização")
		If liRet = 4 Then
			Resume
		End If
		
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
		
	End Sub
	
	''' <summary>
	''' Clears the grid, asks oTpMov for the whole set (TotalSet True, then MontaSet) and writes one
	''' row per record, calling LeProximo until Retorno becomes nonzero.
	''' </summary>
	Private Sub sMostraGrid()
		
		Dim liProxLin As Short
		Dim liLinhas As Short
		Dim liRet As Short
		
		On Error GoTo Trata_Erro
		
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
		
		With Me.grCot
			' Setting Rows to 1 discards the old data rows before the grid is resized to its
			' visible height at 235 twips per row.
			.Rows = 1
			.Rows = .Height / 235
		End With
		
		With Me.oTpMov
			.TotalSet = True
			.MontaSet()
		End With
		
		' A nonzero Retorno right after MontaSet leaves the grid empty and disables printing.
		If Me.oTpMov.Retorno <> 0 Then
			Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
			Me.CRTBAR1.CR_SetBotao(crTBImprime, crTBBotaoDesativado)
			Exit Sub
		Else
			Me.CRTBAR1.CR_SetBotao(crTBImprime, crTBBotaoAtivado)
		End If
		
		liProxLin = 1
		liLinhas = Me.grCot.Rows - 1
		
		With Me.oTpMov
			Do While .Retorno = 0
				
				Me.grCot.Row = liProxLin
				
				Me.grCot.Col = 0
				Me.grCot.ColAlignment(0) = 5
				Me.grCot.Text = .CodTipMovim
				Me.grCot.Col = 1
				Me.grCot.ColAlignment(1) = 2
				Me.grCot.Text = .Denominacao
				Me.grCot.Col = 2
				Me.grCot.ColAlignment(2) = 5
				' FichaRegistro 0 is shown as "Não" and any other value as "Sim".
				Me.grCot.Text = If(.FichaRegistro = 0, "Não", "Sim")
				Me.grCot.Col = 3
				Me.grCot.ColAlignment(3) = 5
				Me.grCot.Text = .CodFGTS
				Me.grCot.Col = 4
				Me.grCot.ColAlignment(4) = 5
				Me.grCot.Text = .CodRAIS
				Me.grCot.Col = 5
				Me.grCot.ColAlignment(5) = 5
				Me.grCot.Text = .CodCAGED
				Me.grCot.Col = 6
				Me.grCot.ColAlignment(6) = 5
				Me.grCot.Text = .CodESocial
				
				liProxLin = liProxLin + 1
				' Grows the grid once the visible rows run out, e.g. with Rows 10 (liLinhas 9),
				' writing row 9 makes liProxLin 10 and Rows 11, which leaves one blank row.
				If liProxLin > liLinhas Then
					liLinhas = liProxLin
					Me.grCot.Rows = liLinhas + 1
				End If
				.LeProximo()
				
			Loop 
		End With
		
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
		
Sai_Ok: 
		Exit Sub
		
Trata_Erro: 
		
		liRet = oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Exibição da Tela")
		' A result of 5 skips the failing statement with Resume Next and continues filling.
		If liRet = 5 Then
			Resume Next
		End If
		
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
		
	End Sub
End Class
