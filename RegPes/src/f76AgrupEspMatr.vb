' Shows person types in a grid and lets the user edit the special matrícula grouping code of one
' type. Form_Load connects the shared o77TipoPessoa object, writes the grid headers and fills the
' grid. Clicking a filled row copies its three cells into the edit fields and enables the
' maintenance frame. Saving checks the privilege and the fields, then writes the type code and
' grouping code through SalvaEsp; on success it audits the change and reloads the grid from the
' same object.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class f76AgrupEspMatr
	Inherits VBLibrary.VB6Form
	
	Private oTpPess As New o77TipoPessoa
	Dim lsUsrPrivInd As String = ""
	
	
	
	Private Sub cmdOK_Click()
		
		VBLibrary.VB6Methods.Unload6(Me)
		
	End Sub
	
	Private Sub cmdSalva_Click() Handles cmdSalva.Click
		
		Dim resposta As Short
		On Error GoTo Trata_Erro
		
		' The privilege check runs before any validation, so a user without inclusion rights sees
		' no field messages and nothing is saved.
		If Not (CR_f76ChecaUsrPriv((A_Priv.CadTpPessoa), CRSegMgr80.crEnumPrivilegios.cr_PrivInclusao, Nothing)) Then Exit Sub
		
		
		If Trim(txCodTpPessoa.Text) = "" Then
			resposta = oErr.CR_Msg(13, vbInformation, "Crítica")
			Exit Sub
		End If
		
		If Trim(txDenominacao.Text) = "" Then
			resposta = oErr.CR_Msg(14, vbInformation, "Crítica")
			Exit Sub
		End If
		
		If Trim(txCodEspAgrupMatr.Text) = "" Then
			resposta = oErr.CR_Msg(13, vbInformation, "Crítica")
			txCodEspAgrupMatr.SetFocus()
			Exit Sub
		End If
		
		' Only the type code and the grouping code are passed to the object; the denomination is
		' checked but only shown from the grid.
		With oTpPess
			.CodTipoPessoa = txCodTpPessoa.Text
			.CodEspAgrupMatr = txCodEspAgrupMatr.Text
			
			.SalvaEsp()
			
			' A Retorno of 0 audits the change and reloads the grid, values above 2 are shown as
			' error messages, and 1 or 2 do neither.
			If .Retorno > 2 Then
				resposta = oErr.CR_Msg(.Retorno, 16, "Salva")
			ElseIf .Retorno = 0 Then
				oAudit.CR_Registra("Cad.Tipo Pessoas/Agrup.Esp.Matrículas/Edita:" & txCodTpPessoa.Text)
				sMostraGrid()
			End If
		End With 
		
		MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
		
		Exit Sub
Trata_Erro: 
		resposta = oErr.CR_TrataErros(Err.Number, ErrorToString, Nothing, "Atualização")
		' A reply of 4 retries the statement that raised the error.
		If resposta = 4 Then Resume 
		
		MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
		
	End Sub
	
	Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado
		
		Dim msg As Short
		On Error GoTo Trata_Erro
		
		
		Select Case Button.Key
			Case "SAI"
				VBLibrary.VB6Methods.Unload6(Me)
		End Select
		
		Exit Sub
		
Trata_Erro: 
		msg = oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Operação", Nothing)
		
		
	End Sub
	
	Private Sub Form_Load() Handles MyBase.Load
		
		
		setaHelpContextID(Me)
		CR_s76CenterForm(Me)
		
		
		' These must be set before sMostraGrid calls MontaSet on the same object.
		oTpPess.BD = HSIS.BDConexao
		oTpPess.CodCustom = HSIS.CustomID
		
		
		CRTBAR1.CR_MostraTitulo(HSIS.MostraTituloTBar)
		
		CRTBAR1.CR_SetBarra("0000000") ' Tipos de SUBs passíveis de execução


		With grCot
			.Cols = 3
			' The row count comes from the grid height; for example, a height of 2300 gives 10
			' rows, with row 0 as the header.
			.Rows = .Height / 230
			
			.FixedAlignment(0) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
			.FixedAlignment(1) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
			.FixedAlignment(2) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
			
			.ColWidth(0) = 625
			.ColWidth(1) = 4000
			.ColWidth(2) = 1300
			
			.Row = 0
			
			.Col = 0
			.Text = "Tipo"
			.Col = 1
			.Text = "Denominação"
			.Col = 2
			.Text = "Cód. Esp. Agrup."
		End With 
		
		sMostraGrid()
		
	End Sub
	
	
	Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
		
		On Error Resume Next
		
		MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
		
		MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
		
	End Sub
	
	Private Sub grCot_Click() Handles grCot.Click
		
		With grCot
			.Col = 0
			' An empty first cell marks a row past the loaded data, so editing is turned off
			' instead of loading blank fields.
			If Trim(.Text) = "" Then
				frManut.Enabled = False
				Exit Sub
			End If
			txCodTpPessoa.Text = .Text
			.Col = 1
			txDenominacao.Text = .Text
			.Col = 2
			txCodEspAgrupMatr.Text = .Text
		End With 
		
		frManut.Enabled = True
		
	End Sub
	
	Private Sub sMostraGrid()
		
		Dim proximo As Short
		Dim ultimo As Short
		Dim resposta As Short
		On Error GoTo Trata_Erro
		
		MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
		
		
		CR_sLimpaGrid(grCot)
		
		
		
		With oTpPess
			.SetTotal = True
			.MontaSet()
		End With 
		
		
		
		' A nonzero Retorno after MontaSet leaves the cleared grid empty.
		If oTpPess.Retorno Then
			MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
			Exit Sub
		End If
		
		
		' Data starts in row 1, below the header; ultimo tracks the last row the grid currently
		' has.
		proximo = 1
		ultimo = grCot.Rows - 1
		
		With oTpPess
			
			
			While .Retorno = 0
				
				grCot.Row = proximo
				
				grCot.Col = 0
				
				grCot.ColAlignment(0) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
				
				grCot.Text = .CodTipoPessoa
				
				grCot.Col = 1
				
				grCot.ColAlignment(1) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
				
				grCot.Text = .Denominacao
				
				grCot.Col = 2
				
				grCot.ColAlignment(2) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
				
				grCot.Text = .CodEspAgrupMatr
				
				proximo = proximo + 1
				' The grid grows one row at a time once its rows are used up. With 10 rows, ultimo
				' is 9, so writing row 9 moves proximo to 10 and Rows becomes 11, leaving one
				' blank row after the data.
				If proximo > ultimo Then
					ultimo = proximo
					grCot.Rows = ultimo + 1
				End If
				
				
				' The loop runs until LeProximo leaves a nonzero Retorno.
				Call .LeProximo()
				
			End While 
			
		End With 
		
		MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
		
		Exit Sub
		
Trata_Erro: 
		resposta = oErr.CR_TrataErros(Err.Number, ErrorToString, Nothing, "Exibição da Tela")
		' A reply of 5 skips the failing statement and keeps filling the grid; any other reply
		' ends the load and resets the cursor.
		If resposta = 5 Then Resume Next
		
		MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
		
	End Sub
End Class
