Partial Friend Class f77BaixadaRelatorio
    Inherits VBLibrary.VB6Form
#Region "VB6 Inserted Code"
    Public WithEvents cmdExporta As VBLibrary.VB6CommandButton
    Public WithEvents fraOpcRel As VBLibrary.VB6Frame
    Public WithEvents fraRel As VBLibrary.VB6Frame
    Public WithEvents TxMes As VBLibrary.VB6TextBox
    Public WithEvents lblMes As VBLibrary.VB6Label
    Public WithEvents fraTipoBanco As VBLibrary.VB6Frame
    Public WithEvents picOk As VBLibrary.VB6PictureBox
    Public WithEvents fraGrupoBancario As VBLibrary.VB6Frame
    Public WithEvents PL1 As CRPLst80.PL
    Public WithEvents fraDadosEmpresa As VBLibrary.VB6Frame
    Public WithEvents txtDigContaEmp As VBLibrary.VB6TextBox
    Public WithEvents txtNroContaEmp As VBLibrary.VB6TextBox
    Public WithEvents txtAgEmp As VBLibrary.VB6TextBox
    Public WithEvents txtConv As VBLibrary.VB6TextBox
    Public WithEvents txtDigAgEmp As VBLibrary.VB6TextBox
    Public WithEvents Label11 As VBLibrary.VB6Label
    Public WithEvents Label10 As VBLibrary.VB6Label
    Public WithEvents Label9 As VBLibrary.VB6Label
    Public WithEvents Label7 As VBLibrary.VB6Label
    Public WithEvents Label8 As VBLibrary.VB6Label
    Public WithEvents fraGrupoRubrica As VBLibrary.VB6Frame
    Public WithEvents fraOrdemEmissao As VBLibrary.VB6Frame
    Public WithEvents msfFolha As VBLibrary.VB6MSFlexGrid
    Public WithEvents mskCompetencia As VBLibrary.VB6MaskEdBox
    Public WithEvents lblTexto As VBLibrary.VB6Label
    Public WithEvents fraIntervaloDatas As VBLibrary.VB6Frame
    Public WithEvents mskDataFim As VBLibrary.VB6MaskEdBox
    Public WithEvents mskDataIni As VBLibrary.VB6MaskEdBox
    Public WithEvents mskDtEntrega As VBLibrary.VB6MaskEdBox
    Public WithEvents Label1 As VBLibrary.VB6Label
    Public WithEvents fraOpcaoQuebra As VBLibrary.VB6Frame
    Public WithEvents Picture1 As VBLibrary.VB6PictureBox
    Public WithEvents Label96 As VBLibrary.VB6Label
#End Region
End Class
