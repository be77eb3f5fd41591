<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f77TipoPessoa
#Region "Windows Form Designer generated code "
    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        Try
            If Disposing Then
                If Not components Is Nothing Then
                    components.Dispose()
                End If
            End If
        Finally
            MyBase.Dispose(Disposing)
        End Try
    End Sub
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Public WithEvents SSTab1 As VBLibrary.VB6SSTab
    Public WithEvents SSTab1_TabPage0 As System.Windows.Forms.TabPage
    Public WithEvents grCot As VBLibrary.VB6MSFlexGrid
    Public WithEvents PL1 As CRPLst80.PL
    Public WithEvents SSTab1_TabPage1 As System.Windows.Forms.TabPage
    Public WithEvents cmdPLst As VBLibrary.VB6CommandButton
    Public WithEvents Frame2 As VBLibrary.VB6Frame
    Public opCadastro As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
    Public WithEvents opCadastro_001 As VBLibrary.VB6OptionButton
    Public WithEvents opCadastro_000 As VBLibrary.VB6OptionButton
    Public WithEvents txCdRetIR As VBLibrary.VB6TextBox
    Public WithEvents chkDV As VBLibrary.VB6CheckBox
    Public WithEvents chkIC As VBLibrary.VB6CheckBox
    Public WithEvents Frame3 As VBLibrary.VB6Frame
    Public WithEvents chkESParticipaESocial As VBLibrary.VB6CheckBox
    Public WithEvents cbESNatAtividade As VBLibrary.VB6ComboBox
    Public WithEvents cbESTpRegimePrev As VBLibrary.VB6ComboBox
    Public WithEvents cbESTpRegimeTrab As VBLibrary.VB6ComboBox
    Public WithEvents cbESTipoVinculo As VBLibrary.VB6ComboBox
    Public WithEvents cbESTipoCategoria As VBLibrary.VB6ComboBox
    Public WithEvents Label11 As VBLibrary.VB6Label
    Public WithEvents Label10 As VBLibrary.VB6Label
    Public WithEvents Label8 As VBLibrary.VB6Label
    Public WithEvents Label9 As VBLibrary.VB6Label
    Public WithEvents Label5 As VBLibrary.VB6Label
    Public WithEvents txDenominacao As VBLibrary.VB6TextBox
    Public WithEvents txTipoPessoa As VBLibrary.VB6TextBox
    Public WithEvents txCodAgrupMatr As VBLibrary.VB6TextBox
    Public WithEvents Frame1 As VBLibrary.VB6Frame
    Public opNatureza As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
    Public WithEvents opNatureza_000 As VBLibrary.VB6OptionButton
    Public WithEvents opNatureza_001 As VBLibrary.VB6OptionButton
    Public WithEvents Label3 As VBLibrary.VB6Label
    Public WithEvents Label6 As VBLibrary.VB6Label
    Public WithEvents Label7 As VBLibrary.VB6Label
    Public WithEvents Label4 As VBLibrary.VB6Label
    Public WithEvents Picture1 As VBLibrary.VB6PictureBox
    Public WithEvents Label2 As VBLibrary.VB6Label
    Public WithEvents Label1 As VBLibrary.VB6Label
    Public WithEvents cmdAgrupEspMatr As VBLibrary.VB6CommandButton
    Public WithEvents CRTBAR1 As CRToolBar80.CRTBAR
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f77TipoPessoa))
        Me.SSTab1 = New VBLibrary.VB6SSTab()
        Me.SSTab1_TabPage0 = New System.Windows.Forms.TabPage()
        Me.grCot = New VBLibrary.VB6MSFlexGrid()
        Me.PL1 = New CRPLst80.PL()
        Me.SSTab1_TabPage1 = New System.Windows.Forms.TabPage()
        Me.cmdPLst = New VBLibrary.VB6CommandButton()
        Me.Frame2 = New VBLibrary.VB6Frame()
        Me.opCadastro_001 = New VBLibrary.VB6OptionButton()
        Me.opCadastro_000 = New VBLibrary.VB6OptionButton()
        Me.txCdRetIR = New VBLibrary.VB6TextBox()
        Me.chkDV = New VBLibrary.VB6CheckBox()
        Me.chkIC = New VBLibrary.VB6CheckBox()
        Me.Frame3 = New VBLibrary.VB6Frame()
        Me.cbESTipoVinculo = New VBLibrary.VB6ComboBox()
        Me.cbESTpRegimePrev = New VBLibrary.VB6ComboBox()
        Me.cbESNatAtividade = New VBLibrary.VB6ComboBox()
        Me.cbESTipoCategoria = New VBLibrary.VB6ComboBox()
        Me.cbESTpRegimeTrab = New VBLibrary.VB6ComboBox()
        Me.chkESParticipaESocial = New VBLibrary.VB6CheckBox()
        Me.Label11 = New VBLibrary.VB6Label()
        Me.Label10 = New VBLibrary.VB6Label()
        Me.Label8 = New VBLibrary.VB6Label()
        Me.Label9 = New VBLibrary.VB6Label()
        Me.Label5 = New VBLibrary.VB6Label()
        Me.txDenominacao = New VBLibrary.VB6TextBox()
        Me.txTipoPessoa = New VBLibrary.VB6TextBox()
        Me.txCodAgrupMatr = New VBLibrary.VB6TextBox()
        Me.Frame1 = New VBLibrary.VB6Frame()
        Me.opNatureza_000 = New VBLibrary.VB6OptionButton()
        Me.opNatureza_001 = New VBLibrary.VB6OptionButton()
        Me.Label3 = New VBLibrary.VB6Label()
        Me.Label6 = New VBLibrary.VB6Label()
        Me.Label7 = New VBLibrary.VB6Label()
        Me.Label4 = New VBLibrary.VB6Label()
        Me.Picture1 = New VBLibrary.VB6PictureBox()
        Me.Label1 = New VBLibrary.VB6Label()
        Me.Label2 = New VBLibrary.VB6Label()
        Me.cmdAgrupEspMatr = New VBLibrary.VB6CommandButton()
        Me.CRTBAR1 = New CRToolBar80.CRTBAR()
        CType(Me.SSTab1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SSTab1.SuspendLayout()
        Me.SSTab1_TabPage0.SuspendLayout()
        CType(Me.grCot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PL1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SSTab1_TabPage1.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.Frame3.SuspendLayout()
        Me.Frame1.SuspendLayout()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Picture1.SuspendLayout()
        CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SSTab1
        '
        Me.SSTab1.Controls.Add(Me.SSTab1_TabPage0)
        Me.SSTab1.Controls.Add(Me.SSTab1_TabPage1)
        Me.SSTab1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1.ItemSize = New System.Drawing.Size(62, 20)
        Me.SSTab1.Location = New System.Drawing.Point(8, 88)
        Me.SSTab1.Multiline = True
        Me.SSTab1.Name = "SSTab1"
        Me.SSTab1.SelectedIndex = 0
        Me.SSTab1.ShowToolTips = True
        Me.SSTab1.Size = New System.Drawing.Size(674, 297)
        Me.SSTab1.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
        Me.SSTab1.Tab = 1
        Me.SSTab1.TabCaptionAlignment = System.Drawing.StringAlignment.Center
        Me.SSTab1.TabIndex = 14
        Me.SSTab1.TabMaxWidth = 0!
        '
        'SSTab1_TabPage0
        '
        Me.SSTab1_TabPage0.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab1_TabPage0.Controls.Add(Me.grCot)
        Me.SSTab1_TabPage0.Controls.Add(Me.PL1)
        Me.SSTab1_TabPage0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1_TabPage0.Location = New System.Drawing.Point(4, 24)
        Me.SSTab1_TabPage0.Name = "SSTab1_TabPage0"
        Me.SSTab1_TabPage0.Size = New System.Drawing.Size(666, 269)
        Me.SSTab1_TabPage0.TabIndex = 0
        Me.SSTab1_TabPage0.Text = "Geral"
        '
        'grCot
        '
        Me.grCot.AllowBigSelection = False
        Me.grCot.AllowUserResizing = VBLibrary.MSFlexGridLib.AllowUserResizeSettings.flexResizeColumns
        Me.grCot.Appearance = VBLibrary.MSFlexGridLib.AppearanceSettings.flexFlat
        Me.grCot.BackColor = System.Drawing.Color.White
        Me.grCot.BackColorBkg = System.Drawing.Color.Empty
        Me.grCot.BackColorFixed = System.Drawing.Color.Empty
        Me.grCot.BackColorSel = System.Drawing.Color.Empty
        Me.grCot.BorderStyle = VBLibrary.MSFlexGridLib.BorderStyleSettings.flexBorderNone
        Me.grCot.Cols = 6
        Me.grCot.FixedCols = 0
        Me.grCot.FocusRect = VBLibrary.MSFlexGridLib.FocusRectSettings.flexFocusNone
        Me.grCot.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grCot.ForeColorFixed = System.Drawing.Color.Empty
        Me.grCot.ForeColorSel = System.Drawing.Color.Empty
        Me.grCot.FormatString = Nothing
        Me.grCot.GridColor = System.Drawing.Color.Empty
        Me.grCot.GridColorFixed = System.Drawing.Color.Empty
        Me.grCot.GridLines = VBLibrary.MSFlexGridLib.GridLineSettings.flexGridNone
        Me.grCot.GridLinesFixed = VBLibrary.MSFlexGridLib.GridLineSettings.flexGridNone
        Me.grCot.GridLineWidth = CType(0, Short)
        Me.grCot.HighLight = VBLibrary.MSFlexGridLib.HighLightSettings.flexHighlightNever
        Me.grCot.Location = New System.Drawing.Point(4, 8)
        Me.grCot.Name = "grCot"
        Me.grCot.Redraw = False
        Me.grCot.ScrollBars = VBLibrary.MSFlexGridLib.ScrollBarsSettings.flexScrollBarVertical
        Me.grCot.SelectionMode = VBLibrary.MSFlexGridLib.SelectionModeSettings.flexSelectionByRow
        Me.grCot.Size = New System.Drawing.Size(657, 253)
        Me.grCot.TabIndex = 15
        Me.grCot.TabStop = False
        '
        'PL1
        '
        Me.PL1.BackColor = System.Drawing.SystemColors.Control
        Me.PL1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PL1.InvisibleAtRuntime = True
        Me.PL1.KeyPreview = True
        Me.PL1.Location = New System.Drawing.Point(516, 144)
        Me.PL1.Name = "PL1"
        Me.PL1.Size = New System.Drawing.Size(22, 22)
        Me.PL1.TabIndex = 16
        '
        'SSTab1_TabPage1
        '
        Me.SSTab1_TabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab1_TabPage1.Controls.Add(Me.cmdPLst)
        Me.SSTab1_TabPage1.Controls.Add(Me.Frame2)
        Me.SSTab1_TabPage1.Controls.Add(Me.txCdRetIR)
        Me.SSTab1_TabPage1.Controls.Add(Me.chkDV)
        Me.SSTab1_TabPage1.Controls.Add(Me.chkIC)
        Me.SSTab1_TabPage1.Controls.Add(Me.Frame3)
        Me.SSTab1_TabPage1.Controls.Add(Me.txDenominacao)
        Me.SSTab1_TabPage1.Controls.Add(Me.txTipoPessoa)
        Me.SSTab1_TabPage1.Controls.Add(Me.txCodAgrupMatr)
        Me.SSTab1_TabPage1.Controls.Add(Me.Frame1)
        Me.SSTab1_TabPage1.Controls.Add(Me.Label3)
        Me.SSTab1_TabPage1.Controls.Add(Me.Label6)
        Me.SSTab1_TabPage1.Controls.Add(Me.Label7)
        Me.SSTab1_TabPage1.Controls.Add(Me.Label4)
        Me.SSTab1_TabPage1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1_TabPage1.Location = New System.Drawing.Point(4, 24)
        Me.SSTab1_TabPage1.Name = "SSTab1_TabPage1"
        Me.SSTab1_TabPage1.Size = New System.Drawing.Size(666, 269)
        Me.SSTab1_TabPage1.TabIndex = 1
        Me.SSTab1_TabPage1.Text = "..."
        '
        'cmdPLst
        '
        Me.cmdPLst.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPLst.DisabledPicture = CType(resources.GetObject("cmdPLst.DisabledPicture"), System.Drawing.Image)
        Me.cmdPLst.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPLst.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPLst.Location = New System.Drawing.Point(212, 84)
        Me.cmdPLst.Name = "cmdPLst"
        Me.cmdPLst.Size = New System.Drawing.Size(24, 22)
        Me.cmdPLst.Style = VBLibrary.VBRUN.ButtonConstants.vbButtonGraphical
        Me.cmdPLst.TabIndex = 34
        Me.cmdPLst.Text = "..."
        Me.cmdPLst.UseVisualStyleBackColor = False
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.opCadastro_001)
        Me.Frame2.Controls.Add(Me.opCadastro_000)
        Me.Frame2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(471, 60)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Size = New System.Drawing.Size(181, 49)
        Me.Frame2.TabIndex = 31
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "Tipo de Cadastro"
        '
        'opCadastro_001
        '
        Me.opCadastro_001.BackColor = System.Drawing.SystemColors.Control
        Me.opCadastro_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opCadastro_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opCadastro_001.Location = New System.Drawing.Point(96, 24)
        Me.opCadastro_001.Name = "opCadastro_001"
        Me.opCadastro_001.Size = New System.Drawing.Size(82, 17)
        Me.opCadastro_001.TabIndex = 33
        Me.opCadastro_001.TabStop = True
        Me.opCadastro_001.Text = "&Reduzido"
        Me.opCadastro_001.UseVisualStyleBackColor = False
        '
        'opCadastro_000
        '
        Me.opCadastro_000.BackColor = System.Drawing.SystemColors.Control
        Me.opCadastro_000.Checked = True
        Me.opCadastro_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opCadastro_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opCadastro_000.Location = New System.Drawing.Point(9, 24)
        Me.opCadastro_000.Name = "opCadastro_000"
        Me.opCadastro_000.Size = New System.Drawing.Size(70, 17)
        Me.opCadastro_000.TabIndex = 32
        Me.opCadastro_000.TabStop = True
        Me.opCadastro_000.Text = "&Normal"
        Me.opCadastro_000.UseVisualStyleBackColor = False
        '
        'txCdRetIR
        '
        Me.txCdRetIR.Enabled = False
        Me.txCdRetIR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCdRetIR.HelpContextID = 622140
        Me.txCdRetIR.Location = New System.Drawing.Point(136, 85)
        Me.txCdRetIR.MaxLength = 10
        Me.txCdRetIR.Name = "txCdRetIR"
        Me.txCdRetIR.Size = New System.Drawing.Size(73, 20)
        Me.txCdRetIR.TabIndex = 30
        Me.txCdRetIR.TabStop = False
        '
        'chkDV
        '
        Me.chkDV.BackColor = System.Drawing.SystemColors.Control
        Me.chkDV.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDV.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDV.Location = New System.Drawing.Point(216, 62)
        Me.chkDV.Name = "chkDV"
        Me.chkDV.Size = New System.Drawing.Size(187, 17)
        Me.chkDV.TabIndex = 28
        Me.chkDV.Text = "Usa Dígito Verificador"
        Me.chkDV.UseVisualStyleBackColor = False
        '
        'chkIC
        '
        Me.chkIC.BackColor = System.Drawing.SystemColors.Control
        Me.chkIC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkIC.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkIC.Location = New System.Drawing.Point(216, 14)
        Me.chkIC.Name = "chkIC"
        Me.chkIC.Size = New System.Drawing.Size(247, 16)
        Me.chkIC.TabIndex = 27
        Me.chkIC.Text = "Tipo de Pessoa p/ Importação de Currículo"
        Me.chkIC.UseVisualStyleBackColor = False
        '
        'Frame3
        '
        Me.Frame3.BackColor = System.Drawing.SystemColors.Control
        Me.Frame3.Controls.Add(Me.cbESTipoVinculo)
        Me.Frame3.Controls.Add(Me.cbESTpRegimePrev)
        Me.Frame3.Controls.Add(Me.cbESNatAtividade)
        Me.Frame3.Controls.Add(Me.cbESTipoCategoria)
        Me.Frame3.Controls.Add(Me.cbESTpRegimeTrab)
        Me.Frame3.Controls.Add(Me.chkESParticipaESocial)
        Me.Frame3.Controls.Add(Me.Label11)
        Me.Frame3.Controls.Add(Me.Label10)
        Me.Frame3.Controls.Add(Me.Label8)
        Me.Frame3.Controls.Add(Me.Label9)
        Me.Frame3.Controls.Add(Me.Label5)
        Me.Frame3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame3.Location = New System.Drawing.Point(8, 117)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.Size = New System.Drawing.Size(645, 145)
        Me.Frame3.TabIndex = 21
        Me.Frame3.TabStop = False
        Me.Frame3.Text = "eSocial"
        '
        'cbESTipoVinculo
        '
        Me.cbESTipoVinculo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbESTipoVinculo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbESTipoVinculo.Location = New System.Drawing.Point(332, 32)
        Me.cbESTipoVinculo.Name = "cbESTipoVinculo"
        Me.cbESTipoVinculo.Size = New System.Drawing.Size(302, 21)
        Me.cbESTipoVinculo.Style = VBLibrary.VBRUN.ComboBoxConstants.vbComboDropdownList
        Me.cbESTipoVinculo.TabIndex = 7
        '
        'cbESTpRegimePrev
        '
        Me.cbESTpRegimePrev.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbESTpRegimePrev.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbESTpRegimePrev.Location = New System.Drawing.Point(332, 72)
        Me.cbESTpRegimePrev.Name = "cbESTpRegimePrev"
        Me.cbESTpRegimePrev.Size = New System.Drawing.Size(303, 21)
        Me.cbESTpRegimePrev.Style = VBLibrary.VBRUN.ComboBoxConstants.vbComboDropdownList
        Me.cbESTpRegimePrev.TabIndex = 8
        '
        'cbESNatAtividade
        '
        Me.cbESNatAtividade.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbESNatAtividade.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbESNatAtividade.Location = New System.Drawing.Point(12, 112)
        Me.cbESNatAtividade.Name = "cbESNatAtividade"
        Me.cbESNatAtividade.Size = New System.Drawing.Size(301, 21)
        Me.cbESNatAtividade.Style = VBLibrary.VBRUN.ComboBoxConstants.vbComboDropdownList
        Me.cbESNatAtividade.TabIndex = 6
        '
        'cbESTipoCategoria
        '
        Me.cbESTipoCategoria.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbESTipoCategoria.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbESTipoCategoria.Location = New System.Drawing.Point(12, 32)
        Me.cbESTipoCategoria.Name = "cbESTipoCategoria"
        Me.cbESTipoCategoria.Size = New System.Drawing.Size(301, 21)
        Me.cbESTipoCategoria.Style = VBLibrary.VBRUN.ComboBoxConstants.vbComboDropdownList
        Me.cbESTipoCategoria.TabIndex = 4
        '
        'cbESTpRegimeTrab
        '
        Me.cbESTpRegimeTrab.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbESTpRegimeTrab.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbESTpRegimeTrab.Location = New System.Drawing.Point(12, 72)
        Me.cbESTpRegimeTrab.Name = "cbESTpRegimeTrab"
        Me.cbESTpRegimeTrab.Size = New System.Drawing.Size(301, 21)
        Me.cbESTpRegimeTrab.Style = VBLibrary.VBRUN.ComboBoxConstants.vbComboDropdownList
        Me.cbESTpRegimeTrab.TabIndex = 5
        '
        'chkESParticipaESocial
        '
        Me.chkESParticipaESocial.BackColor = System.Drawing.SystemColors.Control
        Me.chkESParticipaESocial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkESParticipaESocial.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkESParticipaESocial.Location = New System.Drawing.Point(336, 114)
        Me.chkESParticipaESocial.Name = "chkESParticipaESocial"
        Me.chkESParticipaESocial.Size = New System.Drawing.Size(224, 17)
        Me.chkESParticipaESocial.TabIndex = 29
        Me.chkESParticipaESocial.Text = "Tipo de Pessoa Participa do eSocial"
        Me.chkESParticipaESocial.UseVisualStyleBackColor = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.SystemColors.Control
        Me.Label11.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(329, 56)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(156, 13)
        Me.Label11.TabIndex = 26
        Me.Label11.Text = "Tipo de Regime de Previdência"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(9, 97)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(112, 13)
        Me.Label10.TabIndex = 25
        Me.Label10.Text = "Natureza da Atividade"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(9, 57)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(142, 13)
        Me.Label8.TabIndex = 24
        Me.Label8.Text = "Tipo de Regime de Trabalho"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(329, 16)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(44, 13)
        Me.Label9.TabIndex = 23
        Me.Label9.Text = "Vínculo"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(8, 17)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(91, 13)
        Me.Label5.TabIndex = 22
        Me.Label5.Text = "Tipo de Categoria"
        '
        'txDenominacao
        '
        Me.txDenominacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txDenominacao.Location = New System.Drawing.Point(136, 36)
        Me.txDenominacao.MaxLength = 30
        Me.txDenominacao.Name = "txDenominacao"
        Me.txDenominacao.Size = New System.Drawing.Size(297, 20)
        Me.txDenominacao.TabIndex = 1
        '
        'txTipoPessoa
        '
        Me.txTipoPessoa.Enabled = False
        Me.txTipoPessoa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txTipoPessoa.Location = New System.Drawing.Point(136, 12)
        Me.txTipoPessoa.MaxLength = 2
        Me.txTipoPessoa.Name = "txTipoPessoa"
        Me.txTipoPessoa.Size = New System.Drawing.Size(73, 20)
        Me.txTipoPessoa.TabIndex = 0
        '
        'txCodAgrupMatr
        '
        Me.txCodAgrupMatr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCodAgrupMatr.Location = New System.Drawing.Point(136, 60)
        Me.txCodAgrupMatr.MaxLength = 2
        Me.txCodAgrupMatr.Name = "txCodAgrupMatr"
        Me.txCodAgrupMatr.Size = New System.Drawing.Size(73, 20)
        Me.txCodAgrupMatr.TabIndex = 2
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.opNatureza_000)
        Me.Frame1.Controls.Add(Me.opNatureza_001)
        Me.Frame1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(471, 12)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Size = New System.Drawing.Size(181, 46)
        Me.Frame1.TabIndex = 16
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Natureza da Pessoa"
        '
        'opNatureza_000
        '
        Me.opNatureza_000.BackColor = System.Drawing.SystemColors.Control
        Me.opNatureza_000.Checked = True
        Me.opNatureza_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opNatureza_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opNatureza_000.Location = New System.Drawing.Point(8, 21)
        Me.opNatureza_000.Name = "opNatureza_000"
        Me.opNatureza_000.Size = New System.Drawing.Size(71, 17)
        Me.opNatureza_000.TabIndex = 3
        Me.opNatureza_000.TabStop = True
        Me.opNatureza_000.Text = "&Física"
        Me.opNatureza_000.UseVisualStyleBackColor = False
        '
        'opNatureza_001
        '
        Me.opNatureza_001.BackColor = System.Drawing.SystemColors.Control
        Me.opNatureza_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opNatureza_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opNatureza_001.Location = New System.Drawing.Point(96, 21)
        Me.opNatureza_001.Name = "opNatureza_001"
        Me.opNatureza_001.Size = New System.Drawing.Size(75, 17)
        Me.opNatureza_001.TabIndex = 17
        Me.opNatureza_001.TabStop = True
        Me.opNatureza_001.Text = "&Jurídica"
        Me.opNatureza_001.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(53, 88)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 13)
        Me.Label3.TabIndex = 35
        Me.Label3.Text = "Cód. Ret. IRRF"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(52, 15)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(81, 13)
        Me.Label6.TabIndex = 20
        Me.Label6.Text = "Tipo de Pessoa"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(60, 39)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(73, 13)
        Me.Label7.TabIndex = 19
        Me.Label7.Text = "Denominação"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(17, 63)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(116, 13)
        Me.Label4.TabIndex = 18
        Me.Label4.Text = "Cód. Agrup. Matrículas"
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.SystemColors.Window
        Me.Picture1.BorderStyle = VBLibrary.VB6BorderStyleConstants.vbFixedSingle
        Me.Picture1.Controls.Add(Me.Label1)
        Me.Picture1.Controls.Add(Me.Label2)
        Me.Picture1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Picture1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(0, 0)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.Size = New System.Drawing.Size(686, 49)
        Me.Picture1.TabIndex = 11
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(16, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(101, 13)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "Tipos de Pessoa"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(32, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(149, 13)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "Cadastro de Tipos de Pessoa."
        '
        'cmdAgrupEspMatr
        '
        Me.cmdAgrupEspMatr.BackColor = System.Drawing.SystemColors.Control
        Me.cmdAgrupEspMatr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAgrupEspMatr.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdAgrupEspMatr.HelpContextID = 805100
        Me.cmdAgrupEspMatr.Location = New System.Drawing.Point(518, 387)
        Me.cmdAgrupEspMatr.Name = "cmdAgrupEspMatr"
        Me.cmdAgrupEspMatr.Size = New System.Drawing.Size(161, 21)
        Me.cmdAgrupEspMatr.TabIndex = 9
        Me.cmdAgrupEspMatr.Text = "Agrupamento de Matrículas"
        Me.cmdAgrupEspMatr.UseVisualStyleBackColor = False
        '
        'CRTBAR1
        '
        Me.CRTBAR1.Align = VBLibrary.VBRUN.AlignConstants.vbAlignTop
        Me.CRTBAR1.BackColor = System.Drawing.SystemColors.Control
        Me.CRTBAR1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CRTBAR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRTBAR1.Location = New System.Drawing.Point(0, 49)
        Me.CRTBAR1.Name = "CRTBAR1"
        Me.CRTBAR1.Size = New System.Drawing.Size(686, 39)
        Me.CRTBAR1.TabIndex = 10
        '
        'f77TipoPessoa
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BorderStyle = VBLibrary.VBRUN.FormBorderStyleConstants.vbFixedSingle
        Me.ClientSize = New System.Drawing.Size(686, 413)
        Me.Controls.Add(Me.CRTBAR1)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.SSTab1)
        Me.Controls.Add(Me.cmdAgrupEspMatr)
        Me.HelpContextID = 40108000
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(228, 138)
        Me.MaxButton = False
        Me.MDIChild = True
        Me.Name = "f77TipoPessoa"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Tag = "4106000"
        Me.Text = "Cadastros"
        CType(Me.SSTab1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SSTab1.ResumeLayout(False)
        Me.SSTab1_TabPage0.ResumeLayout(False)
        CType(Me.grCot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PL1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SSTab1_TabPage1.ResumeLayout(False)
        Me.SSTab1_TabPage1.PerformLayout()
        Me.Frame2.ResumeLayout(False)
        Me.Frame3.ResumeLayout(False)
        Me.Frame3.PerformLayout()
        Me.Frame1.ResumeLayout(False)
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Picture1.ResumeLayout(False)
        Me.Picture1.PerformLayout()
        CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region
End Class
