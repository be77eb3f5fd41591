' Shows the HIST_AFASTAMENTO records of the person in P_frgCodPessoa, joined to TIPO_AFASTAMENTO,
' in the five-column grid grCot. Form_Load builds the headers and calls sMostraGrid to fill one
' row per record, newest start date first. Clicking a row enables cmdComplem only for type "08" or
' "10". The button copies that row's date, type and denomination into the shared P_frg variables,
' then opens fFichaComplAfLegal modally.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports VBLibrary
Friend Class fFichaAfastLegal
	Inherits VB6Form
	
	<System.Diagnostics.DebuggerNonUserCode()> _
	Public Sub New()
		MyBase.New()
		InitializeComponents()
	End Sub
	
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub InitializeComponents()
		MyBase.ObjectIsInitializing = True
		InitializeComponent()
		MyBase.ObjectIsInitializing = False
	End Sub
	
	''' <summary>
	''' The current row is the one last selected in grCot_Click; a blank first column means an empty
	''' row, so nothing is passed on.
	''' </summary>
	Private Sub cmdComplem_Click() Handles cmdComplem.Click
		grCot.Col = 0
		If Trim(grCot.Text) = "" Then Exit Sub
		
		' These globals must be set before the modal Show below, because they are the only channel
		' this code uses to hand over the selected row.
		P_frgData = grCot.Text
		
		grCot.Col = 1
		P_frgCodStr1 = grCot.Text
		
		grCot.Col = 2
		P_frgDenominacao = grCot.Text
		
		Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass
		' Show with 1 is modal, so the following lines run only after that form closes.
		My.Forms.fFichaComplAfLegal.Show(1, Nothing)
		VB6Methods.DoEvents6()
		Me.Refresh()
		Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
	End Sub
	
	Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado
		Dim Tecla As String
		On Error GoTo TrataErro
		
		Tecla = Button.Key
		
		' Only the "SAI" key acts; any other key is ignored.
		Select Case Tecla
			Case "SAI" 
				VB6Methods.Unload6(Me)
		End Select
		
		Exit Sub
TrataErro: 
		
		oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Operação", 0)
	End Sub
	
	Private Sub Form_Load() Handles MyBase.Load
		Call setaHelpContextID(Me)
		
		Me.Icon = FMDI.Icon
		
		Call CRTBAR1.CR_MostraTitulo(HSIS.MostraTituloTBar)
		Call CRTBAR1.CR_SetBarra("0000000")
		
		Me.Top = 2310
		Me.Left = 420
		
		grCot.Cols = 5
		' Visible row count comes from the grid height, header included; for example a height of
		' 2300 / 230 gives 10 rows.
		grCot.Rows = CInt(grCot.Height / 230)
		grCot.set_FixedAlignment(0, MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
		grCot.set_FixedAlignment(1, MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
		grCot.set_FixedAlignment(2, MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
		grCot.set_FixedAlignment(3, MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
		grCot.set_FixedAlignment(4, MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
		
		grCot.set_ColWidth(0, 1250)
		grCot.set_ColWidth(1, 500)
		grCot.set_ColWidth(2, 3750)
		grCot.set_ColWidth(3, 1250)
		grCot.set_ColWidth(4, 1250)
		
		grCot.Row = 0
		grCot.Col = 0
		grCot.Text = "Afastamento"
		grCot.Col = 1
		grCot.Text = "Tipo"
		grCot.Col = 2
		grCot.Text = "Denominação"
		grCot.Col = 3
		grCot.Text = "Fim Afast."
		grCot.Col = 4
		grCot.Text = "Fim Estabil."
		
		Call sMostraGrid()
	End Sub
	
	Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
		On Error Resume Next
		Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass
		Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
	End Sub
	
	Private Sub grCot_Click() Handles grCot.Click
		grCot.Col = 0
		' Disabling here stops an enable left over from an earlier row from carrying over to a
		' blank row.
		If Trim(grCot.Text) = "" Then
			cmdComplem.Enabled = False
			Exit Sub
		End If
		
		Call sHablCompl()
		
		' sHablCompl moved Col to 1, so Col is reset and ColSel is stretched to the last column to
		' highlight the whole row.
		grCot.Col = 0
		grCot.ColSel = grCot.Cols - 1
	End Sub
	
	Private Sub sHablCompl()
		Dim sCodEst As String
		sCodEst = ""
		grCot.Col = 1
		sCodEst = grCot.Text
		Select Case sCodEst
			' This is a text comparison, so only the exact two-digit codes enable the button.
			Case "08", "10" 
				cmdComplem.Enabled = True
			Case Else
				cmdComplem.Enabled = False
		End Select
	End Sub
	
	Private Sub sMostraGrid()
		Dim nCont As Short
		Dim rsCot As ADODB.Recordset
		Dim sSql As String
		Dim nErro As Short
		sSql = ""
		On Error GoTo Erro_Renamed
		
		Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass
		
		With grCot
			' Setting Rows to 1 first drops old data before resizing; for example a height of 2350
			' / 235 gives 10 rows.
			.Rows = 1
			.Rows = CInt(.Height / 235)
		End With
		
		sSql = "SELECT * FROM HIST_AFASTAMENTO, TIPO_AFASTAMENTO "
		sSql = sSql & " WHERE hafCodPessoa = " & P_frgCodPessoa
		sSql = sSql & " AND hafTipoAfastamento=tafTipoAfastamento"
		sSql = sSql & " ORDER BY hafDataInicioAfast DESC"
		rsCot = HSIS.BDConexao.Execute(sSql)
		If rsCot.EOF = True Then
			GoTo SaidaO
		End If
		nCont = 1
		Do Until rsCot.EOF
			grCot.Row = nCont
			grCot.Col = 0
			grCot.set_ColAlignment(0, MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
			grCot.Text = VB6Methods.Format6(rsCot("hafDataInicioAfast").Value, "dd/mm/yyyy", 0, 0)

			grCot.Col = 1
			grCot.set_ColAlignment(1, MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
			grCot.Text = rsCot("hafTipoAfastamento").Value

			grCot.Col = 2
			grCot.set_ColAlignment(2, MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom)
			grCot.Text = rsCot("tafDenominacao").Value

			grCot.Col = 3
			grCot.set_ColAlignment(3, MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
			grCot.Text = VB6Methods.Format6(rsCot("hafDataRetorno").Value, "dd/mm/yyyy", 0, 0) & ""

			grCot.Col = 4
			grCot.set_ColAlignment(4, MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
			grCot.Text = VB6Methods.Format6(rsCot("hafDataFimEstabil").Value, "dd/mm/yyyy", 0, 0) & ""

			nCont = nCont + 1
			' The grid grows one row at a time. With 10 rows (0 to 9), after row 9 is filled nCont
			' is 10, which is greater than 9, so Rows becomes 11.
			If nCont > grCot.Rows - 1 Then
				grCot.Rows = nCont + 1
			End If
			rsCot.MoveNext()
		Loop 
SaidaO: 
		' Reached both after the loop ends and through Resume SaidaO from the handler.
		If Not rsCot Is Nothing Then
			rsCot.Close()
		End If
		rsCot = Nothing
		
		Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
		Exit Sub
		
Erro_Renamed: 
		nErro = oErr.CR_TrataErros(Err.Number, ErrorToString, 0, "Exibição da Tela")
		' Code 5 resumes after the failing statement, and any other code skips to cleanup.
		If nErro = 5 Then
			Resume Next
		End If
		Resume SaidaO
	End Sub
End Class
