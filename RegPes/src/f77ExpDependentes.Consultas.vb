' Declares the form's controls as public WithEvents fields, so Handles clauses in this partial
' class can receive their events; Option Strict Off permits late binding and implicit narrowing
' conversions in this file.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports VB6 = VBLibrary.VB6Support
Imports VBLibrary
Imports ADODB

Partial Friend Class f77ExpDependentes
	Inherits VB6Form

	Public WithEvents mskCompetencia As VBLibrary.VB6MaskEdBox
	Public WithEvents lblTexto As VBLibrary.VB6Label
	Public WithEvents TabStrip1 As VBLibrary.VB6TabStrip
	Public WithEvents TabStrip1_TabPage1 As System.Windows.Forms.TabPage
	Public WithEvents FrameSalvaCons As VBLibrary.VB6Frame
	Public WithEvents TxCodigo As VBLibrary.VB6TextBox
	Public WithEvents TxNome As VBLibrary.VB6TextBox
	Public WithEvents Grid As VBLibrary.VB6MSFlexGrid
	''' <summary>
	''' CRTBAR2 is the only field typed from CRToolBar80; the other fields come from VBLibrary or
	''' Windows Forms.
	''' </summary>
	Public WithEvents CRTBAR2 As CRToolBar80.CRTBAR
	Public WithEvents Label1 As VBLibrary.VB6Label
	Public WithEvents Label2 As VBLibrary.VB6Label
	Public WithEvents fraColunas As VBLibrary.VB6Frame
	Public WithEvents fraCampos As VBLibrary.VB6Frame

End Class
