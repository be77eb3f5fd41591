Partial Class f76FichaRegistro
    Inherits VBLibrary.VB6Form

    Public WithEvents Frame2 As VBLibrary.VB6Frame
    Public WithEvents opAvisoIndenizado_000 As VBLibrary.VB6OptionButton
    Public WithEvents opAvisoIndenizado_001 As VBLibrary.VB6OptionButton
    Public WithEvents txCodLotac As VBLibrary.VB6TextBox
    Public WithEvents txCodReceb As VBLibrary.VB6TextBox
    Public WithEvents txTpSal As VBLibrary.VB6TextBox
    Public WithEvents txCodCargo As VBLibrary.VB6TextBox
    Public WithEvents txCodSind As VBLibrary.VB6TextBox
    Public WithEvents txSalario As VBLibrary.VB6TextBox
    Public WithEvents txCausaResc As VBLibrary.VB6TextBox
    Public WithEvents txeDtRescisao As VBLibrary.VB6MaskEdBox
    Public WithEvents txeDtAvisoPrevio As VBLibrary.VB6MaskEdBox
    Public WithEvents txeAdmissao As VBLibrary.VB6MaskEdBox
    Public WithEvents Label40 As VBLibrary.VB6Label
    Public WithEvents Label54 As VBLibrary.VB6Label
    Public WithEvents Label56 As VBLibrary.VB6Label
    Public WithEvents Label57 As VBLibrary.VB6Label
    Public WithEvents Label58 As VBLibrary.VB6Label
    Public WithEvents Label38 As VBLibrary.VB6Label
    Public WithEvents Label41 As VBLibrary.VB6Label
    Public WithEvents Label49 As VBLibrary.VB6Label
    Public WithEvents Label55 As VBLibrary.VB6Label
    Public WithEvents Label59 As VBLibrary.VB6Label
    Public WithEvents Label60 As VBLibrary.VB6Label
    Public WithEvents cmdAfastAcid As VBLibrary.VB6CommandButton
    Public WithEvents cmdBenef As VBLibrary.VB6CommandButton
    Public WithEvents cmdFichaFinac As VBLibrary.VB6CommandButton
    Public WithEvents cmdTreinNR As VBLibrary.VB6CommandButton
    Public WithEvents cmdHistExMed As VBLibrary.VB6CommandButton
    Public WithEvents cmdHistSalar As VBLibrary.VB6CommandButton
    Public WithEvents cmdHistFerias As VBLibrary.VB6CommandButton
    Public WithEvents cmdHistCIPA As VBLibrary.VB6CommandButton
    Public WithEvents cmdJornada As VBLibrary.VB6CommandButton
    Public WithEvents CRTBAR1 As CRToolBar80.CRTBAR
    Public WithEvents CRFoto1 As CRFotoMgr.CRFoto
End Class
