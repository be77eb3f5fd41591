Partial Class f77BaixadaRelatorio
#Region "Windows Form Designer generated code "
    Inherits VBLibrary.VB6Form

    Public WithEvents lblTitulo As VBLibrary.VB6Label
    Public WithEvents CMDialog1_old As VBLibrary.VB6CommonDialog
    Public WithEvents CRTBAR1 As CRToolBar80.CRTBAR
    Public WithEvents TabStrip1 As VBLibrary.VB6TabStrip
    Public WithEvents TabStrip1_TabPage1 As System.Windows.Forms.TabPage

#End Region 
End Class
