' Shows one person's salary history and gratification history in two flex grids, with a pair of
' option buttons choosing which grid is visible. On load the form hands the shared history object
' its database class and connection, then initializes it; if that fails the form unloads before
' either grid is built. Otherwise each grid gets headers and widths, and the matching filler walks
' a record set opened by CR_MontaSet and advanced by CR_LeProximo until CR_oRetorno is nonzero.
' Both fillers read the person code from P_frgCodPessoa and reuse the same history object, one
' after the other.
Imports VBLibrary

Partial Friend Class fFichaHistSal
	Inherits VBLibrary.VB6Form
	
	''' <summary>
	''' One history object serves both grids; each CR_MontaSet call reopens its record set, so the
	''' salary and gratification reads cannot be interleaved.
	''' </summary>
	Private oHistSal As New CRHstSal80.CRHistoricoSalarial
	
	<System.Diagnostics.DebuggerNonUserCode()> _
	Public Sub New()
		InitializeComponents()
	End Sub
	
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub InitializeComponents()
		Me.ObjectIsInitializing = True
		InitializeComponent()
		optGrid = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {optGrid_000, optGrid_001})
		Me.ObjectIsInitializing = False
	End Sub
	
	Private Sub cmdOK_Click()
		VB6Methods.Unload6(Me)
	End Sub
	
	Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado
		On Error GoTo TrataErro
		' Only the "SAI" key acts; any other button key falls through and does nothing.
		Select Case Button.Key
			Case "SAI"
				VB6Methods.Unload6(Me)
		End Select
		Exit Sub
TrataErro: 
		Call oErr.CR_ExibeErros(Err.Number, Err.Description, vbRetryCancel Or vbCritical, "Operação")
	End Sub
	
	Private Sub Form_Load() Handles MyBase.Load
		With Me
			Call setaHelpContextID(Me)
			.Icon = FMDI.Icon
			.Top = 2310
			.Left = 225
		End With
		
		Call CRTBAR1.CR_MostraTitulo(HSIS.MostraTituloTBar)
		Call CRTBAR1.CR_SetBarra("0000000")
		
		With oHistSal
			.CR_iBDClasse = HSIS.BDClasse
			.CR_iBDConexao = HSIS.BDConexao
			
			' Initialization must succeed before any record set is opened; on failure the form
			' unloads without touching the grids.
			If .CR_Inicializa() Then
				optGrid(0).Value = True
				With grCot
					.Cols = 4
					' Visible row count comes from the grid height, e.g. a height of 2300 gives 10
					' rows, with row 0 holding the headers.
					.Rows = (.Height / 230)
					.set_FixedAlignment(0, MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
					.set_FixedAlignment(1, MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
					.set_FixedAlignment(2, MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
					.set_FixedAlignment(3, MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
					.set_ColWidth(0, 1250)
					.set_ColWidth(1, 3000)
					.set_ColWidth(2, 1800)
					.set_ColWidth(3, 3000)
					.Row = 0
					.Col = 0
					.Text = "Data"
					.Col = 1
					.Text = "Cargo"
					.Col = 2
					.Text = "Salário"
					.Col = 3
					.Text = "Motivo"
				End With
				Call sMostraGridSL()
				With grGrat
					.Cols = 4
					.Rows = (.Height / 230)
					.set_FixedAlignment(0, MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
					.set_FixedAlignment(1, MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
					.set_FixedAlignment(2, MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
					.set_FixedAlignment(3, MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
					.set_ColWidth(0, 1250)
					.set_ColWidth(1, 3000)
					.set_ColWidth(2, 1800)
					.set_ColWidth(3, 3000)
					.Row = 0
					.Col = 0
					.Text = "Data"
					.Col = 1
					.Text = "Gratif."
					.Col = 2
					.Text = "Valor"
					.Col = 3
					.Text = "Motivo"
				End With
				Call sMostraGridGF()
			Else
				VB6Methods.Unload6(Me)
			End If
		End With
	End Sub
	
	Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
		Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass
		On Error Resume Next 
		Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
	End Sub
	
	''' <summary>
	''' Index is not used; visibility follows option 0 alone, so exactly one grid is shown.
	''' </summary>
	Private Sub optGrid_Click(ByRef Index As Short)
		If optGrid(0).Value Then
			grCot.Visible = True
			grGrat.Visible = False
		Else
			grCot.Visible = False
			grGrat.Visible = True
		End If
	End Sub
	
	Private Sub sMostraGridGF()
		Dim lCont As Short
		Dim iRetorno As Short
		Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass
		On Error GoTo Erro_sMostraGridGF
		With grGrat
			' Dropping to one row clears earlier data rows, then the grid grows back to height /
			' 235, e.g. 2350 gives 10 rows.
			.Rows = 1
			.Rows = (.Height / 235)
		End With
		With oHistSal
			.CR_aCodPessoa = P_frgCodPessoa
			.CR_MontaSet(CRHstSal80.crEnumHSSelectSet.crHSSetHGF)
			lCont = 1
			' Each pass writes the current record into row lCont; the loop ends when CR_oRetorno
			' becomes nonzero after CR_LeProximo.
			Do While .CR_oRetorno = 0
				grGrat.Row = lCont
				grGrat.Col = 0
				grGrat.set_ColAlignment(0, MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
				grGrat.Text = VB6Methods.Format6(.CR_aDataAlteracao, "dd/mm/yyyy", 0, 0)
				grGrat.Col = 1
				grGrat.set_ColAlignment(1, MSFlexGridLib.AlignmentSettings.flexAlignLeftCenter)
				grGrat.Text = .CR_aHGDenominacao
				grGrat.Col = 2
				grGrat.set_ColAlignment(2, MSFlexGridLib.AlignmentSettings.flexAlignRightCenter)
				grGrat.Text = VB6Methods.Format6(.CR_aHGValorGratificacao, "#,##0.00", 0, 0)
				grGrat.Col = 3
				grGrat.set_ColAlignment(3, MSFlexGridLib.AlignmentSettings.flexAlignLeftCenter)
				' The motive code is trimmed and turned into its description under the "HSTSALAR"
				' characteristic.
				grGrat.Text = oModObj.CR_fGetDescrCarac("HSTSALAR", Trim(.CR_aCodMotivo))
				lCont = lCont + 1
				' The grid grows one row ahead of need, e.g. with 10 rows, after filling row 9
				' lCont is 10, which exceeds 9, so Rows becomes 11.
				If lCont > grGrat.Rows - 1 Then
					grGrat.Rows = lCont + 1
				End If
				Call .CR_LeProximo(CRHstSal80.crEnumHSSelectSet.crHSSetHGF)
				' DoEvents keeps the form painting while a long history loads.
				Call VB6Methods.DoEvents6()
			Loop 
		End With
Exit_sMostraGridGF: 
		Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
		Exit Sub
Erro_sMostraGridGF: 
		iRetorno = oErr.CR_TrataErros(Err.Number, ErrorToString(), vbOKOnly, "Exibição da Tela")
		' A handler result of 5 resumes after the failing statement; any other result leaves
		' through the exit label, which restores the pointer.
		If iRetorno = 5 Then
			Resume Next
		End If
		Resume Exit_sMostraGridGF
	End Sub
	
	''' <summary>
	''' Mirrors sMostraGridGF, but fills the salary grid from the salary record set.
	''' </summary>
	Private Sub sMostraGridSL()
		Dim lCont As Short
		Dim iRetorno As Short
		Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass
		On Error GoTo Erro_sMostraGridSL
		With grCot
			.Rows = 1
			.Rows = (.Height / 235)
		End With
		
		With oHistSal
			.CR_aCodPessoa = P_frgCodPessoa
			.CR_MontaSet(CRHstSal80.crEnumHSSelectSet.crHSSetHS)
			lCont = 1
			Do While .CR_oRetorno = 0
				grCot.Row = lCont
				grCot.Col = 0
				grCot.set_ColAlignment(0, MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
				grCot.Text = VB6Methods.Format6(.CR_aDataAlteracao, "dd/mm/yyyy", 0, 0)
				grCot.Col = 1
				grCot.set_ColAlignment(1, MSFlexGridLib.AlignmentSettings.flexAlignLeftCenter)
				grCot.Text = .CR_aHSDenominacao
				grCot.Col = 2
				grCot.set_ColAlignment(2, MSFlexGridLib.AlignmentSettings.flexAlignRightCenter)
				grCot.Text = VB6Methods.Format6(.CR_aHSValorSalario, "#,##0.00", 0, 0)
				grCot.Col = 3
				grCot.set_ColAlignment(3, MSFlexGridLib.AlignmentSettings.flexAlignLeftCenter)
				grCot.Text = oModObj.CR_fGetDescrCarac("HSTSALAR", Trim(.CR_aCodMotivo))
				lCont = lCont + 1
				If lCont > grCot.Rows - 1 Then
					grCot.Rows = lCont + 1
				End If
				Call .CR_LeProximo(CRHstSal80.crEnumHSSelectSet.crHSSetHS)
				Call VB6Methods.DoEvents6()
			Loop 
		End With
Exit_sMostraGridSL: 
		Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
		Exit Sub
Erro_sMostraGridSL: 
		iRetorno = oErr.CR_TrataErros(Err.Number, ErrorToString(), vbOKOnly, "Exibição da Tela")
		If iRetorno = 5 Then
			Resume Next
		End If
		Resume Exit_sMostraGridSL
	End Sub
End Class
