Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Friend Class F77Substitutos
	Inherits VBLibrary.VB6Form
	
	
	''' <summary>
	''' Being WithEvents, each label's Handles clauses in this partial class bind to whatever
	''' instance the field holds, so assigning a new label moves those handlers to it.
	''' </summary>
	Public WithEvents Label22 As VBLibrary.VB6Label
	Public WithEvents Label21 As VBLibrary.VB6Label
	Public WithEvents Label20 As VBLibrary.VB6Label
	Public WithEvents Label19 As VBLibrary.VB6Label
	Public WithEvents Label18 As VBLibrary.VB6Label
	Public WithEvents Label17 As VBLibrary.VB6Label
	Public WithEvents Label16 As VBLibrary.VB6Label
	Public WithEvents Label15 As VBLibrary.VB6Label
	''' <summary>
	''' Declaration order ignores the numeric suffixes, and these declarations do not depend on it.
	''' </summary>
	Public WithEvents Label33 As VBLibrary.VB6Label
	Public WithEvents Label14 As VBLibrary.VB6Label
	Public WithEvents Label13 As VBLibrary.VB6Label
	Public WithEvents Label12 As VBLibrary.VB6Label
	Public WithEvents Label10 As VBLibrary.VB6Label
	Public WithEvents Label32 As VBLibrary.VB6Label
End Class
