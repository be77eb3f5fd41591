Partial Class f77MovimPessoalNew
    Inherits VBLibrary.VB6Form

    Public WithEvents cmdTodDes_006 As VBLibrary.VB6CommandButton
    Public WithEvents lstDados_006 As VBLibrary.VB6CheckedListBox
    Public WithEvents lblDados_006 As VBLibrary.VB6Label

    Public WithEvents SSTab1_TabPage7 As System.Windows.Forms.TabPage
    Public WithEvents cmdBuscaFolhas As VBLibrary.VB6CommandButton
    Public WithEvents picOk As VBLibrary.VB6PictureBox
    Public WithEvents grCot As VBLibrary.VB6MSFlexGrid
    Public WithEvents lblDados_007 As VBLibrary.VB6Label

    Public WithEvents SSTab1_TabPage8 As System.Windows.Forms.TabPage
    Public WithEvents lstDados_008 As VBLibrary.VB6CheckedListBox
    Public WithEvents cmdTodSel_008 As VBLibrary.VB6CommandButton
    Public WithEvents cmdTodDes_008 As VBLibrary.VB6CommandButton
    Public WithEvents lblDados_008 As VBLibrary.VB6Label

    Public WithEvents SSTab1_TabPage9 As System.Windows.Forms.TabPage
    Public WithEvents lstDados_009 As VBLibrary.VB6CheckedListBox
    Public WithEvents cmdTodSel_009 As VBLibrary.VB6CommandButton
    Public WithEvents cmdTodDes_009 As VBLibrary.VB6CommandButton
    Public WithEvents lblDados_009 As VBLibrary.VB6Label

    Public WithEvents SSTab1_TabPage10 As System.Windows.Forms.TabPage
    Public WithEvents cmdTodSel_010 As VBLibrary.VB6CommandButton
    Public WithEvents cmdTodDes_010 As VBLibrary.VB6CommandButton
    Public WithEvents lstDados_010 As VBLibrary.VB6CheckedListBox
    Public WithEvents lblDados_010 As VBLibrary.VB6Label

    Public WithEvents SSTab1_TabPage11 As System.Windows.Forms.TabPage
    Public WithEvents cmdTodSel_011 As VBLibrary.VB6CommandButton
    Public WithEvents cmdTodDes_011 As VBLibrary.VB6CommandButton
    Public WithEvents lstDados_011 As VBLibrary.VB6CheckedListBox
    Public WithEvents lblDados_011 As VBLibrary.VB6Label

    Public WithEvents SSTab1_TabPage12 As System.Windows.Forms.TabPage
    Public WithEvents lstDados_012 As VBLibrary.VB6CheckedListBox
    Public WithEvents cmdTodDes_012 As VBLibrary.VB6CommandButton
    Public WithEvents cmdTodSel_012 As VBLibrary.VB6CommandButton
    Public WithEvents lblDados_012 As VBLibrary.VB6Label
    Public WithEvents PL1 As CRPLst80.PL
    Public WithEvents CRTBAR1 As CRToolBar80.CRTBAR
    Public WithEvents optRel_009 As VBLibrary.VB6OptionButton
    Friend WithEvents SSTab1_TabPage13 As System.Windows.Forms.TabPage
    Public WithEvents cmdTodSel_013 As VBLibrary.VB6CommandButton
    Public WithEvents cmdTodDes_013 As VBLibrary.VB6CommandButton
    Public WithEvents lstDados_013 As VBLibrary.VB6CheckedListBox
    Public WithEvents VB6Label1 As VBLibrary.VB6Label
    Public WithEvents frQbrLT As VBLibrary.VB6Frame
    Public WithEvents opQbrLT_000 As VBLibrary.VB6OptionButton
    Public WithEvents opQbrLT_001 As VBLibrary.VB6OptionButton
End Class
