<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f76EstrutExtCadEdita
    Inherits VBLibrary.VB6Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f76EstrutExtCadEdita))
        Me.Frame1 = New VBLibrary.VB6Frame()
        Me.txtDescUtil = New VBLibrary.VB6TextBox()
        Me.chkEnumeracao = New VBLibrary.VB6CheckBox()
        Me.frEnumeracao = New VBLibrary.VB6Frame()
        Me.cmdExclui = New VBLibrary.VB6CommandButton()
        Me.grEnum = New VBLibrary.VB6MSFlexGrid()
        Me.cmdInclui = New VBLibrary.VB6CommandButton()
        Me.txValor = New VBLibrary.VB6TextBox()
        Me.frCampo = New VBLibrary.VB6Frame()
        Me.txDecimais = New VBLibrary.VB6TextBox()
        Me.txQtdePos = New VBLibrary.VB6TextBox()
        Me.lblDecimais = New VBLibrary.VB6Label()
        Me.lblAjuda = New VBLibrary.VB6Label()
        Me.lblPosicoes = New VBLibrary.VB6Label()
        Me.cbTipoCampo = New VBLibrary.VB6ComboBox()
        Me.Picture1 = New VBLibrary.VB6PictureBox()
        Me.Label8 = New VBLibrary.VB6Label()
        Me.Label9 = New VBLibrary.VB6Label()
        Me.txNroParam = New VBLibrary.VB6TextBox()
        Me.txDenom = New VBLibrary.VB6TextBox()
        Me.CRTBAR1 = New CRToolBar80.CRTBAR()
        Me.Label3 = New VBLibrary.VB6Label()
        Me.Label7 = New VBLibrary.VB6Label()
        Me.Label6 = New VBLibrary.VB6Label()
        Me.Frame1.SuspendLayout()
        Me.frEnumeracao.SuspendLayout()
        CType(Me.grEnum, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frCampo.SuspendLayout()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Picture1.SuspendLayout()
        CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.txtDescUtil)
        Me.Frame1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(12, 340)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Size = New System.Drawing.Size(457, 133)
        Me.Frame1.TabIndex = 22
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Descrição da utilização do campo"
        '
        'txtDescUtil
        '
        Me.txtDescUtil.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescUtil.Location = New System.Drawing.Point(8, 16)
        Me.txtDescUtil.MaxLength = 499
        Me.txtDescUtil.Multiline = True
        Me.txtDescUtil.Name = "txtDescUtil"
        Me.txtDescUtil.Size = New System.Drawing.Size(441, 107)
        Me.txtDescUtil.TabIndex = 23
        '
        'chkEnumeracao
        '
        Me.chkEnumeracao.BackColor = System.Drawing.SystemColors.Control
        Me.chkEnumeracao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEnumeracao.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkEnumeracao.Location = New System.Drawing.Point(12, 308)
        Me.chkEnumeracao.Name = "chkEnumeracao"
        Me.chkEnumeracao.Size = New System.Drawing.Size(150, 17)
        Me.chkEnumeracao.TabIndex = 21
        Me.chkEnumeracao.Text = "Enumerado"
        Me.chkEnumeracao.UseVisualStyleBackColor = False
        '
        'frEnumeracao
        '
        Me.frEnumeracao.BackColor = System.Drawing.SystemColors.Control
        Me.frEnumeracao.Controls.Add(Me.cmdExclui)
        Me.frEnumeracao.Controls.Add(Me.grEnum)
        Me.frEnumeracao.Controls.Add(Me.cmdInclui)
        Me.frEnumeracao.Controls.Add(Me.txValor)
        Me.frEnumeracao.Enabled = False
        Me.frEnumeracao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frEnumeracao.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frEnumeracao.Location = New System.Drawing.Point(204, 144)
        Me.frEnumeracao.Name = "frEnumeracao"
        Me.frEnumeracao.Size = New System.Drawing.Size(265, 189)
        Me.frEnumeracao.TabIndex = 16
        Me.frEnumeracao.TabStop = False
        Me.frEnumeracao.Text = "Enumeração"
        '
        'cmdExclui
        '
        Me.cmdExclui.BackColor = System.Drawing.SystemColors.Control
        Me.cmdExclui.Enabled = False
        Me.cmdExclui.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExclui.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdExclui.Location = New System.Drawing.Point(125, 164)
        Me.cmdExclui.Name = "cmdExclui"
        Me.cmdExclui.Size = New System.Drawing.Size(65, 21)
        Me.cmdExclui.TabIndex = 20
        Me.cmdExclui.Text = "&Exclui"
        Me.cmdExclui.UseVisualStyleBackColor = False
        '
        'grEnum
        '
        Me.grEnum.AllowBigSelection = False
        Me.grEnum.AllowUserResizing = VBLibrary.MSFlexGridLib.AllowUserResizeSettings.flexResizeColumns
        Me.grEnum.Appearance = VBLibrary.MSFlexGridLib.AppearanceSettings.flexFlat
        Me.grEnum.BackColorBkg = System.Drawing.Color.Empty
        Me.grEnum.BackColorFixed = System.Drawing.Color.Empty
        Me.grEnum.BackColorSel = System.Drawing.Color.Empty
        Me.grEnum.BorderStyle = VBLibrary.MSFlexGridLib.BorderStyleSettings.flexBorderNone
        Me.grEnum.CausesValidation = False
        Me.grEnum.Cols = 1
        Me.grEnum.FixedCols = 0
        Me.grEnum.FixedRows = 0
        Me.grEnum.FocusRect = VBLibrary.MSFlexGridLib.FocusRectSettings.flexFocusNone
        Me.grEnum.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grEnum.ForeColorFixed = System.Drawing.Color.Empty
        Me.grEnum.ForeColorSel = System.Drawing.Color.Red
        Me.grEnum.FormatString = Nothing
        Me.grEnum.GridColor = System.Drawing.Color.Empty
        Me.grEnum.GridColorFixed = System.Drawing.Color.Empty
        Me.grEnum.GridLines = VBLibrary.MSFlexGridLib.GridLineSettings.flexGridNone
        Me.grEnum.GridLinesFixed = VBLibrary.MSFlexGridLib.GridLineSettings.flexGridNone
        Me.grEnum.GridLineWidth = CType(0, Short)
        Me.grEnum.HighLight = VBLibrary.MSFlexGridLib.HighLightSettings.flexHighlightNever
        Me.grEnum.Location = New System.Drawing.Point(8, 16)
        Me.grEnum.Name = "grEnum"
        Me.grEnum.Redraw = False
        Me.grEnum.ScrollBars = VBLibrary.MSFlexGridLib.ScrollBarsSettings.flexScrollBarVertical
        Me.grEnum.SelectionMode = VBLibrary.MSFlexGridLib.SelectionModeSettings.flexSelectionByRow
        Me.grEnum.Size = New System.Drawing.Size(249, 117)
        Me.grEnum.TabIndex = 19
        Me.grEnum.TabStop = False
        '
        'cmdInclui
        '
        Me.cmdInclui.BackColor = System.Drawing.SystemColors.Control
        Me.cmdInclui.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdInclui.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdInclui.Location = New System.Drawing.Point(193, 164)
        Me.cmdInclui.Name = "cmdInclui"
        Me.cmdInclui.Size = New System.Drawing.Size(65, 21)
        Me.cmdInclui.TabIndex = 18
        Me.cmdInclui.Text = "&Inclui"
        Me.cmdInclui.UseVisualStyleBackColor = False
        '
        'txValor
        '
        Me.txValor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txValor.Location = New System.Drawing.Point(8, 140)
        Me.txValor.Name = "txValor"
        Me.txValor.Size = New System.Drawing.Size(249, 20)
        Me.txValor.TabIndex = 17
        '
        'frCampo
        '
        Me.frCampo.BackColor = System.Drawing.SystemColors.Control
        Me.frCampo.Controls.Add(Me.txDecimais)
        Me.frCampo.Controls.Add(Me.txQtdePos)
        Me.frCampo.Controls.Add(Me.lblDecimais)
        Me.frCampo.Controls.Add(Me.lblAjuda)
        Me.frCampo.Controls.Add(Me.lblPosicoes)
        Me.frCampo.Enabled = False
        Me.frCampo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frCampo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frCampo.Location = New System.Drawing.Point(12, 192)
        Me.frCampo.Name = "frCampo"
        Me.frCampo.Size = New System.Drawing.Size(185, 101)
        Me.frCampo.TabIndex = 9
        Me.frCampo.TabStop = False
        Me.frCampo.Text = "<>"
        '
        'txDecimais
        '
        Me.txDecimais.BackColor = System.Drawing.Color.White
        Me.txDecimais.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txDecimais.Location = New System.Drawing.Point(64, 52)
        Me.txDecimais.MaxLength = 6
        Me.txDecimais.Name = "txDecimais"
        Me.txDecimais.Size = New System.Drawing.Size(73, 20)
        Me.txDecimais.TabIndex = 14
        '
        'txQtdePos
        '
        Me.txQtdePos.BackColor = System.Drawing.Color.White
        Me.txQtdePos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txQtdePos.Location = New System.Drawing.Point(64, 24)
        Me.txQtdePos.Name = "txQtdePos"
        Me.txQtdePos.Size = New System.Drawing.Size(73, 20)
        Me.txQtdePos.TabIndex = 10
        '
        'lblDecimais
        '
        Me.lblDecimais.Appearance = VBLibrary.VB6AppearanceConstants.vb6InFlat
        Me.lblDecimais.AutoSize = True
        Me.lblDecimais.BackColor = System.Drawing.SystemColors.Window
        Me.lblDecimais.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.lblDecimais.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDecimais.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDecimais.Location = New System.Drawing.Point(10, 55)
        Me.lblDecimais.Name = "lblDecimais"
        Me.lblDecimais.Size = New System.Drawing.Size(50, 13)
        Me.lblDecimais.TabIndex = 15
        Me.lblDecimais.Text = "Decimais"
        '
        'lblAjuda
        '
        Me.lblAjuda.BackColor = System.Drawing.SystemColors.Control
        Me.lblAjuda.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAjuda.ForeColor = System.Drawing.Color.Blue
        Me.lblAjuda.Location = New System.Drawing.Point(7, 80)
        Me.lblAjuda.Name = "lblAjuda"
        Me.lblAjuda.Size = New System.Drawing.Size(172, 16)
        Me.lblAjuda.TabIndex = 13
        Me.lblAjuda.Text = "Label10"
        '
        'lblPosicoes
        '
        Me.lblPosicoes.Appearance = VBLibrary.VB6AppearanceConstants.vb6InFlat
        Me.lblPosicoes.AutoSize = True
        Me.lblPosicoes.BackColor = System.Drawing.SystemColors.Window
        Me.lblPosicoes.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.lblPosicoes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPosicoes.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblPosicoes.Location = New System.Drawing.Point(10, 27)
        Me.lblPosicoes.Name = "lblPosicoes"
        Me.lblPosicoes.Size = New System.Drawing.Size(50, 13)
        Me.lblPosicoes.TabIndex = 11
        Me.lblPosicoes.Text = "Posições"
        '
        'cbTipoCampo
        '
        Me.cbTipoCampo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTipoCampo.Location = New System.Drawing.Point(12, 160)
        Me.cbTipoCampo.Name = "cbTipoCampo"
        Me.cbTipoCampo.Size = New System.Drawing.Size(149, 21)
        Me.cbTipoCampo.TabIndex = 8
        Me.cbTipoCampo.Text = "Combo1"
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.SystemColors.Window
        Me.Picture1.BorderStyle = VBLibrary.VB6BorderStyleConstants.vb6FixedSingle
        Me.Picture1.Controls.Add(Me.Label8)
        Me.Picture1.Controls.Add(Me.Label9)
        Me.Picture1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Picture1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(0, 0)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.Size = New System.Drawing.Size(477, 49)
        Me.Picture1.TabIndex = 5
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(8, 4)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(134, 13)
        Me.Label8.TabIndex = 6
        Me.Label8.Text = "Definição de Estrutura"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(32, 24)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(358, 13)
        Me.Label9.TabIndex = 7
        Me.Label9.Text = "Manutenção da Estrutura do Campo de Extensão do Cadastro de Pessoal."
        '
        'txNroParam
        '
        Me.txNroParam.Enabled = False
        Me.txNroParam.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txNroParam.Location = New System.Drawing.Point(12, 112)
        Me.txNroParam.MaxLength = 4
        Me.txNroParam.Name = "txNroParam"
        Me.txNroParam.Size = New System.Drawing.Size(73, 20)
        Me.txNroParam.TabIndex = 0
        '
        'txDenom
        '
        Me.txDenom.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txDenom.Location = New System.Drawing.Point(96, 112)
        Me.txDenom.MaxLength = 70
        Me.txDenom.Name = "txDenom"
        Me.txDenom.Size = New System.Drawing.Size(373, 20)
        Me.txDenom.TabIndex = 1
        '
        'CRTBAR1
        '
        Me.CRTBAR1.Align = VBLibrary.VBRUN.AlignConstants.vbAlignTop
        Me.CRTBAR1.BackColor = System.Drawing.SystemColors.Control
        Me.CRTBAR1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CRTBAR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRTBAR1.Location = New System.Drawing.Point(0, 49)
        Me.CRTBAR1.Name = "CRTBAR1"
        Me.CRTBAR1.Size = New System.Drawing.Size(477, 39)
        Me.CRTBAR1.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(9, 144)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(138, 13)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "Selecione o Tipo do Campo"
        '
        'Label7
        '
        Me.Label7.Appearance = VBLibrary.VB6AppearanceConstants.vb6InFlat
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.SystemColors.Window
        Me.Label7.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label7.Location = New System.Drawing.Point(93, 96)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(73, 13)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "Denominação"
        '
        'Label6
        '
        Me.Label6.Appearance = VBLibrary.VB6AppearanceConstants.vb6InFlat
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.SystemColors.Window
        Me.Label6.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label6.Location = New System.Drawing.Point(9, 96)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(78, 13)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "Nro. do Campo"
        '
        'f76EstrutExtCadEdita
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BorderStyle = VBLibrary.VBRUN.FormBorderStyleConstants.vbFixedSingle
        Me.ClientSize = New System.Drawing.Size(477, 485)
        Me.ControlBox = False
        Me.Controls.Add(Me.cbTipoCampo)
        Me.Controls.Add(Me.txNroParam)
        Me.Controls.Add(Me.txDenom)
        Me.Controls.Add(Me.CRTBAR1)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.chkEnumeracao)
        Me.Controls.Add(Me.frEnumeracao)
        Me.Controls.Add(Me.frCampo)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.HelpContextID = 40102100
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(450, 58)
        Me.MaxButton = False
        Me.MinButton = False
        Me.MinimizeBox = False
        Me.Name = "f76EstrutExtCadEdita"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Campos de Extensão do Cadastro"
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.frEnumeracao.ResumeLayout(False)
        Me.frEnumeracao.PerformLayout()
        CType(Me.grEnum, System.ComponentModel.ISupportInitialize).EndInit()
        Me.frCampo.ResumeLayout(False)
        Me.frCampo.PerformLayout()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Picture1.ResumeLayout(False)
        Me.Picture1.PerformLayout()
        CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents Frame1 As VBLibrary.VB6Frame
    Public WithEvents txtDescUtil As VBLibrary.VB6TextBox
    Public WithEvents chkEnumeracao As VBLibrary.VB6CheckBox
    Public WithEvents frEnumeracao As VBLibrary.VB6Frame
    Public WithEvents cmdExclui As VBLibrary.VB6CommandButton
    Public WithEvents grEnum As VBLibrary.VB6MSFlexGrid
    Public WithEvents cmdInclui As VBLibrary.VB6CommandButton
    Public WithEvents txValor As VBLibrary.VB6TextBox
    Public WithEvents frCampo As VBLibrary.VB6Frame
    Public WithEvents txDecimais As VBLibrary.VB6TextBox
    Public WithEvents txQtdePos As VBLibrary.VB6TextBox
    Public WithEvents lblDecimais As VBLibrary.VB6Label
    Public WithEvents lblAjuda As VBLibrary.VB6Label
    Public WithEvents lblPosicoes As VBLibrary.VB6Label
    Public WithEvents cbTipoCampo As VBLibrary.VB6ComboBox
    Public WithEvents Picture1 As VBLibrary.VB6PictureBox
    Public WithEvents Label9 As VBLibrary.VB6Label
    Public WithEvents Label8 As VBLibrary.VB6Label
    Public WithEvents txNroParam As VBLibrary.VB6TextBox
    Public WithEvents txDenom As VBLibrary.VB6TextBox
    Public WithEvents CRTBAR1 As CRToolBar80.CRTBAR
    Public WithEvents Label3 As VBLibrary.VB6Label
    Public WithEvents Label7 As VBLibrary.VB6Label
    Public WithEvents Label6 As VBLibrary.VB6Label
End Class
