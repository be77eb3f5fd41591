Imports VBLibrary

Partial Class f76ManutCmpExtensao
  Inherits VB6Form
#Region "VB6 Designer Fields"
  Public WithEvents SSTab2 As VB6SSTab
  Public WithEvents SSTab2_TabPage0 As System.Windows.Forms.TabPage
  Public WithEvents Frame1 As VB6Frame
  Public WithEvents opSituacao_000 As VB6OptionButton
  Public WithEvents opSituacao_001 As VB6OptionButton
  Public WithEvents opSituacao_002 As VB6OptionButton
  Public WithEvents Frame2 As VB6Frame
  Public WithEvents opOrdem_000 As VB6OptionButton
  Public WithEvents opOrdem_001 As VB6OptionButton
  Public WithEvents txCodGPS As VB6TextBox
  Public WithEvents cmdPList_015 As VB6CommandButton
  Public WithEvents cbCond As VB6ComboBox
  Public WithEvents txTpContr As VB6TextBox
  Public WithEvents cmdPList_000 As VB6CommandButton
  Public WithEvents cbTpPes As VB6ComboBox
  Public WithEvents cbFilial As VB6ComboBox
  Public WithEvents txeDataAdmissao As VB6MaskEdBox
  Public WithEvents Label4 As VB6Label
  Public WithEvents lblGPS As VB6Label
  Public WithEvents Label13 As VB6Label
  Public WithEvents Label11 As VB6Label
  Public WithEvents Label6 As VB6Label
  Public WithEvents Label1 As VB6Label
  Public WithEvents SSTab2_TabPage1 As System.Windows.Forms.TabPage
  Public WithEvents lstLotac As VB6CheckedListBox
  Public WithEvents cmdSelLotacTodos As VB6CommandButton
  Public WithEvents cmdDesmLotacTodos As VB6CommandButton
  Public WithEvents SSTab2_TabPage2 As System.Windows.Forms.TabPage
  Public WithEvents lstCargo As VB6CheckedListBox
  Public WithEvents cmdSelCrgTodos As VB6CommandButton
  Public WithEvents cmdDesmCrgTodos As VB6CommandButton
  Public WithEvents SSTab2_TabPage3 As System.Windows.Forms.TabPage
  Public WithEvents Label12 As VB6Label
  Public WithEvents Label3 As VB6Label
  Public WithEvents CRMATR1 As CRSelMat80.CRMATR
  Public WithEvents List1 As VB6ListBox
  Public WithEvents cmdInicialFiltros As VB6CommandButton
  Public WithEvents cmdExecSelec As VB6CommandButton
  Public WithEvents PL1 As CRPLst80.PL
  Public WithEvents SSTab1 As VB6SSTab
  Public WithEvents SSTab1_TabPage0 As System.Windows.Forms.TabPage
  Public WithEvents frCmpExt As VB6Frame
  Public WithEvents frEdicao As VB6Frame
  Public WithEvents txNroParam As VB6TextBox
  Public WithEvents txDenom As VB6TextBox
  Public WithEvents txNumero As VB6TextBox
  Public WithEvents txInteiro As VB6TextBox
  Public WithEvents txCadeia As VB6TextBox
  Public WithEvents cbEnumeracao As VB6ComboBox
  Public WithEvents Frame3 As VB6Frame
  Public WithEvents cbTipoCampo As VB6ComboBox
  Public WithEvents txeData As VB6MaskEdBox
  Public WithEvents lblDec As VB6Label
  Public WithEvents Label7 As VB6Label
  Public WithEvents Label2 As VB6Label
  Public WithEvents CRTBAR1 As CRToolBar80.CRTBAR
  Public WithEvents grCot As VB6MSFlexGrid
#End Region
End Class
