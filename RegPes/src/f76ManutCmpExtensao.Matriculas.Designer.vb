Partial Class f76ManutCmpExtensao
    Inherits VBLibrary.VB6Form

    Public WithEvents stBar_Control As System.Windows.Forms.StatusStrip
    Public WithEvents stBar_Panel1 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents stBar_Panel2 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents stBar_Panel3 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents SSTab1_TabPage1 As System.Windows.Forms.TabPage
    Public WithEvents Frame4 As VBLibrary.VB6Frame
    Public WithEvents frESMatrESocial As VBLibrary.VB6Frame
    Public WithEvents cmdSalvaMatr As VBLibrary.VB6CommandButton
    Public WithEvents txCampo_074 As VBLibrary.VB6TextBox
    Public WithEvents SstBar2_Control As System.Windows.Forms.StatusStrip
    Public WithEvents SstBar2_Panel1 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents SstBar2_Panel2 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents SstBar2_Panel3 As System.Windows.Forms.ToolStripStatusLabel
End Class
