Partial Class f77ExpColaboradores
    Inherits VBLibrary.VB6Form

    Public WithEvents lblDenominacaoGrupo_000 As VBLibrary.VB6Label
    Public WithEvents lblGrupo_000 As VBLibrary.VB6Label
    Public WithEvents lstDados_000 As VBLibrary.VB6CheckedListBox
    Public WithEvents cmdTodDes_000 As VBLibrary.VB6CommandButton
    Public WithEvents cmdTodSel_000 As VBLibrary.VB6CommandButton
    Public WithEvents picOk As VBLibrary.VB6PictureBox
    Public WithEvents msfFolha As VBLibrary.VB6MSFlexGrid
    Public WithEvents mskCompetencia As VBLibrary.VB6MaskEdBox
    Public WithEvents lblTexto As VBLibrary.VB6Label
    Public WithEvents lblDados_000 As VBLibrary.VB6Label
    Public WithEvents TabStrip1 As VBLibrary.VB6TabStrip
    Public WithEvents TabStrip1_TabPage1 As System.Windows.Forms.TabPage
    Public WithEvents FrameSalvaCons As VBLibrary.VB6Frame
    Public WithEvents TxCodigo As VBLibrary.VB6TextBox
    Public WithEvents TxNome As VBLibrary.VB6TextBox
    Public WithEvents Grid As VBLibrary.VB6MSFlexGrid
    Public WithEvents CRTBAR2 As CRToolBar80.CRTBAR
    Public WithEvents Label1 As VBLibrary.VB6Label
    Public WithEvents Label2 As VBLibrary.VB6Label
    Public WithEvents lblDataFim_003 As VBLibrary.VB6Label
    Public WithEvents lblDataFim_002 As VBLibrary.VB6Label
End Class
