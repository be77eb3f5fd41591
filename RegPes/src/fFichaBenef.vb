' Shows, in a read-only grid, the dependents flagged as beneficiaries of the person whose code is
' in A_FCHREG.P_frgCodPessoa. Form_Load sets up the toolbar and the four grid columns with their
' headers, then calls sMostraGrid. sMostraGrid runs a join of DEPENDENTE with TIPO_DEPEND and
' writes one grid row per record. The toolbar only reacts to the "SAI" key, which closes the form.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports ADODB
Friend Class fFichaBenef
	Inherits VBLibrary.VB6Form

	Dim vrTipoDepend As String = ""

	<System.Diagnostics.DebuggerNonUserCode()>
	Public Sub New()
		MyBase.New()
		InitializeComponents()
	End Sub

	<System.Diagnostics.DebuggerNonUserCode()>
	Protected Overrides Sub InitializeComponents()
		Me.ObjectIsInitializing = True
		InitializeComponent()
		Me.ObjectIsInitializing = False
	End Sub

	Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado
		On Error GoTo TrataErro

		' Any other button key does nothing here.
		Select Case Button.Key
			Case "SAI"
				VBLibrary.VB6Methods.Unload6(Me)
		End Select
		Exit Sub
TrataErro: 
		Call CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Operação", 0)
	End Sub

	Private Sub Form_Load() Handles MyBase.Load
		Call CR77Lib.setaHelpContextID(Me)
		Me.Icon = CR77LibView.FMDI.Icon


		CRTBAR1.CR_MostraTitulo(CR77LibLogin.HSIS.MostraTituloTBar)
		CRTBAR1.CR_SetBarra("0000000")

		Me.Top = 2310
		Me.Left = 435

		' Column order (name, type, birth date, sex) must match the columns sMostraGrid fills by
		' index.
		grCot.Cols = 4
		grCot.Rows = CInt(grCot.Height / 230)

		grCot.FixedAlignment(0) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
		grCot.FixedAlignment(1) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
		grCot.FixedAlignment(2) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
		grCot.FixedAlignment(3) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter


		grCot.ColWidth(0) = 3750
		grCot.ColWidth(1) = 2500
		grCot.ColWidth(2) = 1250
		grCot.ColWidth(3) = 625

		'Primeira linha de nomenclatura dos campos do Grid
		grCot.Row = 0

		grCot.Col = 0
		grCot.Text = "Nome"

		grCot.Col = 1
		grCot.Text = "Tipo"

		grCot.Col = 2
		grCot.Text = "Nascimento"

		grCot.Col = 3
		grCot.Text = "Sexo"

		sMostraGrid()

	End Sub


	Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
		On Error Resume Next
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass

		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
	End Sub

	Private Sub sMostraGrid()

		Dim SQL As String = ""
		Dim RSTemp As ADODB.Recordset
		Dim X As Short

		On Error GoTo TrataErro
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass

		' Setting Rows to 1 drops all data rows and keeps only the header, so an earlier fill
		' cannot leave old lines. The grid is then refilled with blank rows up to its visible
		' height.
		With grCot
			.Rows = 1
			.Rows = CInt(.Height / 235)
		End With

		SQL = "SELECT * FROM DEPENDENTE,TIPO_DEPEND "
		SQL = SQL & "  WHERE depCodPessoa =" & A_FCHREG.P_frgCodPessoa
		SQL = SQL & "  AND depTipoDepend=tdpTipoDepend"
		SQL = SQL & "  AND depBeneficiario = 1"
		RSTemp = CR77LibLogin.HSIS.BDConexao.Execute(SQL, , 0)

		' With no records, the grid keeps only its header and blank rows.
		If RSTemp.EOF Then
			Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
			GoTo FechaArquivo
		End If

		X = 1

		With RSTemp
			Do While Not .EOF

				grCot.Row = X
				grCot.Col = 0
				grCot.ColAlignment(0) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
				grCot.Text = "" & .Fields("depNomeDepend").Value
				grCot.Col = 1
				grCot.ColAlignment(1) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
				vrTipoDepend = "" & .Fields("depTipoDepend").Value
				' Shows the type description from TIPO_DEPEND rather than the stored type code.
				grCot.Text = "" & .Fields("tdpDescTpDepend").Value

				grCot.Col = 2
				grCot.ColAlignment(2) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
				grCot.Text = VBLibrary.VB6Methods.Format6(.Fields("depDataNascDep").Value, "dd/mm/yyyy", 0, 0) & ""
				grCot.Col = 3
				grCot.ColAlignment(3) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
				' A value of 0 shows "Masc." and any other value shows "Fem.".
				If .Fields("depSexoDepend").Value = 0 Then
					grCot.Text = "Masc."
				Else
					grCot.Text = "Fem."
				End If

				X = X + 1

				' Adds a row whenever the next write index would pass the last row. For example, a
				' grid of 10 rows grows to 11 once X reaches 10.
				If X > grCot.Rows - 1 Then
					grCot.Rows = X + 1
				End If

				.MoveNext()

			Loop 
		End With

		GoTo FechaArquivo

TrataErro: 
		' If the handler returns 5, execution resumes at the statement after the error. Any other
		' result jumps to closing the recordset.
		Select Case CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Exibição da Tela")
			Case 5
				Resume Next
		End Select
		Resume FechaArquivo

FechaArquivo: 
		If Not RSTemp Is Nothing Then
			RSTemp.Close()
		End If

SaidaSub: 
		RSTemp = Nothing
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
		Exit Sub

	End Sub
End Class
