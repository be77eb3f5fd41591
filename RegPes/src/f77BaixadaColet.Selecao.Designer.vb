Partial Friend Class f77BaixadaColet
    Inherits VBLibrary.VB6Form

    Public WithEvents Label6 As VBLibrary.VB6Label
    Public WithEvents SSTab2_TabPage1 As System.Windows.Forms.TabPage
    Public WithEvents cmdTodDes_001 As VBLibrary.VB6CommandButton
    Public WithEvents cmdTodSel_001 As VBLibrary.VB6CommandButton
    Public WithEvents lstLotac As VBLibrary.VB6CheckedListBox
    Public WithEvents SSTab2_TabPage2 As System.Windows.Forms.TabPage
    Public WithEvents cmdTodDes_002 As VBLibrary.VB6CommandButton
    Public WithEvents cmdTodSel_002 As VBLibrary.VB6CommandButton
    Public WithEvents lstCargo As VBLibrary.VB6CheckedListBox
    Public WithEvents lstColab As VBLibrary.VB6CheckedListBox
    Public WithEvents cmdTodDes_000 As VBLibrary.VB6CommandButton
    Public WithEvents cmdTodSel_000 As VBLibrary.VB6CommandButton
    Public WithEvents cmdInicialFiltros As VBLibrary.VB6CommandButton
    Public WithEvents cmdExecSelec As VBLibrary.VB6CommandButton
    Public WithEvents CRTBAR1 As CRToolBar80.CRTBAR
End Class
