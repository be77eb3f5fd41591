Partial Class fImporta
    Inherits VBLibrary.VB6Form

    Public WithEvents frOpcImportacao As VBLibrary.VB6Frame
    Public WithEvents ChkHAfast As VBLibrary.VB6CheckBox
    Public WithEvents ChkPessoal As VBLibrary.VB6CheckBox
    Public WithEvents ChkLotacCargo As VBLibrary.VB6CheckBox
    Public WithEvents ChkHSalario As VBLibrary.VB6CheckBox
    Public WithEvents ChkHFerias As VBLibrary.VB6CheckBox
    Public WithEvents ChkHLot As VBLibrary.VB6CheckBox
    Public WithEvents ChkHMovim As VBLibrary.VB6CheckBox
    Public WithEvents ChkContinua As VBLibrary.VB6CheckBox
    Public WithEvents CmdImporta As VBLibrary.VB6CommandButton
    Public WithEvents CRTBAR1 As CRToolBar80.CRTBAR
End Class
