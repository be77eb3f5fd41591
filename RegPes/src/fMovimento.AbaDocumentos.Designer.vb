Partial Class fMovimento
	Inherits VBLibrary.VB6Form

    Public WithEvents Label7 As VBLibrary.VB6Label
Public WithEvents Label8 As VBLibrary.VB6Label
Public WithEvents Label12 As VBLibrary.VB6Label
Public WithEvents Label11 As VBLibrary.VB6Label
Public WithEvents Label10 As VBLibrary.VB6Label
Public WithEvents Label13 As VBLibrary.VB6Label
Public WithEvents Label14 As VBLibrary.VB6Label
Public WithEvents Label15 As VBLibrary.VB6Label
Public WithEvents Label21 As VBLibrary.VB6Label
Public WithEvents Label22 As VBLibrary.VB6Label
Public WithEvents SSTab1_TabPage1 As System.Windows.Forms.TabPage
Public WithEvents Label27 As VBLibrary.VB6Label
Public WithEvents Label28 As VBLibrary.VB6Label
Public WithEvents txeDataDocumento As VBLibrary.VB6MaskEdBox
Public WithEvents Frame2 As VBLibrary.VB6Frame
Public WithEvents cmdPList_018 As VBLibrary.VB6CommandButton
Public WithEvents txTipoDocumento As VBLibrary.VB6TextBox
Public WithEvents txtObservacaoDoc As VBLibrary.VB6TextBox
Public WithEvents lblTipoDocumento As VBLibrary.VB6Label
Public WithEvents Label26 As VBLibrary.VB6Label
Public WithEvents Label24 As VBLibrary.VB6Label
Public WithEvents txNumeroDocumento As VBLibrary.VB6TextBox
Public WithEvents Picture1 As VBLibrary.VB6PictureBox
Public WithEvents Label17 As VBLibrary.VB6Label
Public WithEvents Label1 As VBLibrary.VB6Label
Public WithEvents chkGeraHist As VBLibrary.VB6CheckBox
Public WithEvents chkPresCont As VBLibrary.VB6CheckBox
Public WithEvents CRMATR1 As CRSelMat80.CRMATR
Public WithEvents cmdOper_000 As VBLibrary.VB6CommandButton
Public WithEvents cmdOper_004 As VBLibrary.VB6CommandButton
Public WithEvents cmdOper_001 As VBLibrary.VB6CommandButton
Public WithEvents cmdOper_003 As VBLibrary.VB6CommandButton
Public WithEvents CRTBAR1 As CRToolBar80.CRTBAR
Public WithEvents txMatrESocial As VBLibrary.VB6TextBox
Public WithEvents lblMatrESocial As VBLibrary.VB6Label
End Class
