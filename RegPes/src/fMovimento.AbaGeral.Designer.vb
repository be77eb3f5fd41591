Partial Class fMovimento
    Inherits VBLibrary.VB6Form

    Public WithEvents frNovoSuperv As VBLibrary.VB6Frame

    Public WithEvents cmdCancelarSelecao As VBLibrary.VB6CommandButton

    Public WithEvents cmdSelecionar As VBLibrary.VB6CommandButton

    Public WithEvents grSupervisor As VBLibrary.VB6MSFlexGrid

    Public WithEvents Label23 As VBLibrary.VB6Label

    Public WithEvents SSTab1 As VBLibrary.VB6SSTab

    Public WithEvents SSTab1_TabPage0 As System.Windows.Forms.TabPage

    Public WithEvents txMovOrigem As VBLibrary.VB6TextBox

    Public WithEvents txMovDestino As VBLibrary.VB6TextBox

    Public WithEvents txCAGED As VBLibrary.VB6TextBox

    Public WithEvents txRAIS As VBLibrary.VB6TextBox

    Public WithEvents txREMAG As VBLibrary.VB6TextBox

    Public WithEvents txCAGED1 As VBLibrary.VB6TextBox

    Public WithEvents txRAIS1 As VBLibrary.VB6TextBox

    Public WithEvents txREMAG1 As VBLibrary.VB6TextBox

    Public WithEvents Frame1 As VBLibrary.VB6Frame

    Public WithEvents txEmpresa As VBLibrary.VB6TextBox

    Public WithEvents txFilial As VBLibrary.VB6TextBox

    Public WithEvents cmdPList_001 As VBLibrary.VB6CommandButton

    Public WithEvents cmdPList_002 As VBLibrary.VB6CommandButton

    Public WithEvents Label3 As VBLibrary.VB6Label

    Public WithEvents Label4 As VBLibrary.VB6Label

    Public WithEvents frAltNroReg As VBLibrary.VB6Frame

    Public WithEvents opAltNroReg_000 As VBLibrary.VB6OptionButton

    Public WithEvents opAltNroReg_001 As VBLibrary.VB6OptionButton

    Public WithEvents txNvNroRegistro As VBLibrary.VB6TextBox

    Public WithEvents Label9 As VBLibrary.VB6Label

    Public WithEvents Frame3 As VBLibrary.VB6Frame

    Public WithEvents txNroMatricCol As VBLibrary.VB6TextBox

    Public WithEvents opAltMatr_000 As VBLibrary.VB6OptionButton

    Public WithEvents opAltMatr_001 As VBLibrary.VB6OptionButton

    Public WithEvents Label2 As VBLibrary.VB6Label

    Public WithEvents cmdPList_003 As VBLibrary.VB6CommandButton

    Public WithEvents cmdPList_004 As VBLibrary.VB6CommandButton

    Public WithEvents cmdPList_005 As VBLibrary.VB6CommandButton

    Public WithEvents cmdPList_006 As VBLibrary.VB6CommandButton

    Public WithEvents cmdPList_007 As VBLibrary.VB6CommandButton

    Public WithEvents cmdPList_008 As VBLibrary.VB6CommandButton

    Public WithEvents cmdPList_009 As VBLibrary.VB6CommandButton

    Public WithEvents cmdPList_010 As VBLibrary.VB6CommandButton

    Public WithEvents frDestino As VBLibrary.VB6Frame

    Public WithEvents cmdPList_011 As VBLibrary.VB6CommandButton

    Public WithEvents txCodLotacao As VBLibrary.VB6TextBox

    Public WithEvents cmdPList_012 As VBLibrary.VB6CommandButton

    Public WithEvents txCodHorar As VBLibrary.VB6TextBox

    Public WithEvents cmdPList_013 As VBLibrary.VB6CommandButton

    Public WithEvents txCodGRPS As VBLibrary.VB6TextBox

    Public WithEvents frLocEfet As VBLibrary.VB6Frame

    Public WithEvents opOpc_000 As VBLibrary.VB6OptionButton

    Public WithEvents opOpc_001 As VBLibrary.VB6OptionButton

    Public WithEvents txeCampo As VBLibrary.VB6MaskEdBox

    Public WithEvents Label20 As VBLibrary.VB6Label

    Public WithEvents chkOrdenaNaoVinc As VBLibrary.VB6CheckBox

    Public WithEvents cmdPList_015 As VBLibrary.VB6CommandButton

    Public WithEvents txCodSind As VBLibrary.VB6TextBox

    Public WithEvents Label16 As VBLibrary.VB6Label

    Public WithEvents Label19 As VBLibrary.VB6Label

    Public WithEvents Label18 As VBLibrary.VB6Label

    Public WithEvents Label25 As VBLibrary.VB6Label

    Public WithEvents txESocial As VBLibrary.VB6TextBox

    Public WithEvents txESocial1 As VBLibrary.VB6TextBox

    Public WithEvents cmdPList_016 As VBLibrary.VB6CommandButton

    Public WithEvents cmdPList_017 As VBLibrary.VB6CommandButton

    Public WithEvents PL1 As CRPLst80.PL

    Public WithEvents txeDtMovDestino As VBLibrary.VB6MaskEdBox

    Public WithEvents txeDtMovOrigem As VBLibrary.VB6MaskEdBox

    Public WithEvents Label5 As VBLibrary.VB6Label

    Public WithEvents Label6 As VBLibrary.VB6Label

End Class
