Partial Friend Class f76TransfColab
    Inherits VBLibrary.VB6Form

#Region " Windows Form Designer generated code "

    Public WithEvents Label25 As VBLibrary.VB6Label
    Public WithEvents lblHorario As VBLibrary.VB6Label
    Public WithEvents lblGPSDest As VBLibrary.VB6Label
    Public WithEvents lblSind As VBLibrary.VB6Label
    Public WithEvents txCodGPSDest As VBLibrary.VB6TextBox
    Public WithEvents cmdPList_013 As VBLibrary.VB6CommandButton
    Public WithEvents txCodHorar As VBLibrary.VB6TextBox
    Public WithEvents cmdPList_012 As VBLibrary.VB6CommandButton
    Public WithEvents txCodSind As VBLibrary.VB6TextBox
    Public WithEvents cmdPList_014 As VBLibrary.VB6CommandButton
    Public WithEvents chkGeraHist As VBLibrary.VB6CheckBox
    Public WithEvents chkOrdenaNaoVinc As VBLibrary.VB6CheckBox
    Public WithEvents SSTab1_TabPage5 As System.Windows.Forms.TabPage
    Public WithEvents Label34 As VBLibrary.VB6Label
    Public WithEvents Label35 As VBLibrary.VB6Label
    Public WithEvents txeDataDocumento As VBLibrary.VB6MaskEdBox
    Public WithEvents txNumeroDocumento As VBLibrary.VB6TextBox
    Public WithEvents Frame4 As VBLibrary.VB6Frame
    Public WithEvents txtObservacaoDoc As VBLibrary.VB6TextBox
    Public WithEvents txTipoDocumento As VBLibrary.VB6TextBox
    Public WithEvents cmdPList_019 As VBLibrary.VB6CommandButton
    Public WithEvents Label33 As VBLibrary.VB6Label
    Public WithEvents Label32 As VBLibrary.VB6Label
    Public WithEvents lblTipoDocumento As VBLibrary.VB6Label
    Public WithEvents PL1 As CRPLst80.PL
    Public WithEvents CRTBAR1 As CRToolBar80.CRTBAR
    Public WithEvents lblTipoTransferencia As VBLibrary.VB6Label
#End Region
End Class
