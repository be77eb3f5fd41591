Partial Class fMovimento
    Inherits VBLibrary.VB6Form

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Ele pode ser modificado usando o Windows Form Designer.  
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fMovimento))
        Me.frNovoSuperv = New VBLibrary.VB6Frame()
        Me.grSupervisor = New VBLibrary.VB6MSFlexGrid()
        Me.cmdCancelarSelecao = New VBLibrary.VB6CommandButton()
        Me.cmdSelecionar = New VBLibrary.VB6CommandButton()
        Me.Label23 = New VBLibrary.VB6Label()
        Me.SSTab1 = New VBLibrary.VB6SSTab()
        Me.SSTab1_TabPage0 = New System.Windows.Forms.TabPage()
        Me.txMovOrigem = New VBLibrary.VB6TextBox()
        Me.txMovDestino = New VBLibrary.VB6TextBox()
        Me.txCAGED = New VBLibrary.VB6TextBox()
        Me.txRAIS = New VBLibrary.VB6TextBox()
        Me.txREMAG = New VBLibrary.VB6TextBox()
        Me.txCAGED1 = New VBLibrary.VB6TextBox()
        Me.txRAIS1 = New VBLibrary.VB6TextBox()
        Me.txREMAG1 = New VBLibrary.VB6TextBox()
        Me.txESocial = New VBLibrary.VB6TextBox()
        Me.txESocial1 = New VBLibrary.VB6TextBox()
        Me.txeDtMovDestino = New VBLibrary.VB6MaskEdBox()
        Me.txeDtMovOrigem = New VBLibrary.VB6MaskEdBox()
        Me.Frame1 = New VBLibrary.VB6Frame()
        Me.txFilial = New VBLibrary.VB6TextBox()
        Me.txEmpresa = New VBLibrary.VB6TextBox()
        Me.cmdPList_001 = New VBLibrary.VB6CommandButton()
        Me.cmdPList_002 = New VBLibrary.VB6CommandButton()
        Me.Label3 = New VBLibrary.VB6Label()
        Me.Label4 = New VBLibrary.VB6Label()
        Me.frAltNroReg = New VBLibrary.VB6Frame()
        Me.txNvNroRegistro = New VBLibrary.VB6TextBox()
        Me.opAltNroReg_000 = New VBLibrary.VB6OptionButton()
        Me.opAltNroReg_001 = New VBLibrary.VB6OptionButton()
        Me.Label9 = New VBLibrary.VB6Label()
        Me.Frame3 = New VBLibrary.VB6Frame()
        Me.txNroMatricCol = New VBLibrary.VB6TextBox()
        Me.opAltMatr_000 = New VBLibrary.VB6OptionButton()
        Me.opAltMatr_001 = New VBLibrary.VB6OptionButton()
        Me.Label2 = New VBLibrary.VB6Label()
        Me.cmdPList_003 = New VBLibrary.VB6CommandButton()
        Me.cmdPList_004 = New VBLibrary.VB6CommandButton()
        Me.cmdPList_005 = New VBLibrary.VB6CommandButton()
        Me.cmdPList_006 = New VBLibrary.VB6CommandButton()
        Me.cmdPList_007 = New VBLibrary.VB6CommandButton()
        Me.cmdPList_008 = New VBLibrary.VB6CommandButton()
        Me.cmdPList_009 = New VBLibrary.VB6CommandButton()
        Me.cmdPList_010 = New VBLibrary.VB6CommandButton()
        Me.frDestino = New VBLibrary.VB6Frame()
        Me.txMatrESocial = New VBLibrary.VB6TextBox()
        Me.lblMatrESocial = New VBLibrary.VB6Label()
        Me.txCodLotacao = New VBLibrary.VB6TextBox()
        Me.txCodGRPS = New VBLibrary.VB6TextBox()
        Me.txCodSind = New VBLibrary.VB6TextBox()
        Me.cmdPList_011 = New VBLibrary.VB6CommandButton()
        Me.cmdPList_012 = New VBLibrary.VB6CommandButton()
        Me.txCodHorar = New VBLibrary.VB6TextBox()
        Me.cmdPList_013 = New VBLibrary.VB6CommandButton()
        Me.frLocEfet = New VBLibrary.VB6Frame()
        Me.txeCampo = New VBLibrary.VB6MaskEdBox()
        Me.opOpc_000 = New VBLibrary.VB6OptionButton()
        Me.opOpc_001 = New VBLibrary.VB6OptionButton()
        Me.Label20 = New VBLibrary.VB6Label()
        Me.chkOrdenaNaoVinc = New VBLibrary.VB6CheckBox()
        Me.cmdPList_015 = New VBLibrary.VB6CommandButton()
        Me.Label16 = New VBLibrary.VB6Label()
        Me.Label19 = New VBLibrary.VB6Label()
        Me.Label18 = New VBLibrary.VB6Label()
        Me.Label25 = New VBLibrary.VB6Label()
        Me.cmdPList_016 = New VBLibrary.VB6CommandButton()
        Me.cmdPList_017 = New VBLibrary.VB6CommandButton()
        Me.PL1 = New CRPLst80.PL()
        Me.Label5 = New VBLibrary.VB6Label()
        Me.Label6 = New VBLibrary.VB6Label()
        Me.Label7 = New VBLibrary.VB6Label()
        Me.Label8 = New VBLibrary.VB6Label()
        Me.Label12 = New VBLibrary.VB6Label()
        Me.Label11 = New VBLibrary.VB6Label()
        Me.Label10 = New VBLibrary.VB6Label()
        Me.Label13 = New VBLibrary.VB6Label()
        Me.Label14 = New VBLibrary.VB6Label()
        Me.Label15 = New VBLibrary.VB6Label()
        Me.Label21 = New VBLibrary.VB6Label()
        Me.Label22 = New VBLibrary.VB6Label()
        Me.SSTab1_TabPage1 = New System.Windows.Forms.TabPage()
        Me.Label27 = New VBLibrary.VB6Label()
        Me.Label28 = New VBLibrary.VB6Label()
        Me.txeDataDocumento = New VBLibrary.VB6MaskEdBox()
        Me.Frame2 = New VBLibrary.VB6Frame()
        Me.txtObservacaoDoc = New VBLibrary.VB6TextBox()
        Me.lblTipoDocumento = New VBLibrary.VB6Label()
        Me.cmdPList_018 = New VBLibrary.VB6CommandButton()
        Me.txTipoDocumento = New VBLibrary.VB6TextBox()
        Me.Label26 = New VBLibrary.VB6Label()
        Me.Label24 = New VBLibrary.VB6Label()
        Me.txNumeroDocumento = New VBLibrary.VB6TextBox()
        Me.Picture1 = New VBLibrary.VB6PictureBox()
        Me.Label1 = New VBLibrary.VB6Label()
        Me.Label17 = New VBLibrary.VB6Label()
        Me.chkGeraHist = New VBLibrary.VB6CheckBox()
        Me.chkPresCont = New VBLibrary.VB6CheckBox()
        Me.CRMATR1 = New CRSelMat80.CRMATR()
        Me.cmdOper_000 = New VBLibrary.VB6CommandButton()
        Me.cmdOper_004 = New VBLibrary.VB6CommandButton()
        Me.cmdOper_001 = New VBLibrary.VB6CommandButton()
        Me.cmdOper_003 = New VBLibrary.VB6CommandButton()
        Me.CRTBAR1 = New CRToolBar80.CRTBAR()
        Me.frNovoSuperv.SuspendLayout
        CType(Me.grSupervisor,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.SSTab1,System.ComponentModel.ISupportInitialize).BeginInit
        Me.SSTab1.SuspendLayout
        Me.SSTab1_TabPage0.SuspendLayout
        Me.Frame1.SuspendLayout
        Me.frAltNroReg.SuspendLayout
        Me.Frame3.SuspendLayout
        Me.frDestino.SuspendLayout
        Me.frLocEfet.SuspendLayout
        CType(Me.PL1,System.ComponentModel.ISupportInitialize).BeginInit
        Me.SSTab1_TabPage1.SuspendLayout
        Me.Frame2.SuspendLayout
        CType(Me.Picture1,System.ComponentModel.ISupportInitialize).BeginInit
        Me.Picture1.SuspendLayout
        CType(Me.CRMATR1,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.CRTBAR1,System.ComponentModel.ISupportInitialize).BeginInit
        Me.SuspendLayout
        '
        'frNovoSuperv
        '
        Me.frNovoSuperv.BackColor = System.Drawing.SystemColors.Control
        Me.frNovoSuperv.Controls.Add(Me.grSupervisor)
        Me.frNovoSuperv.Controls.Add(Me.cmdCancelarSelecao)
        Me.frNovoSuperv.Controls.Add(Me.cmdSelecionar)
        Me.frNovoSuperv.Controls.Add(Me.Label23)
        Me.frNovoSuperv.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frNovoSuperv.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frNovoSuperv.Location = New System.Drawing.Point(664, 168)
        Me.frNovoSuperv.Name = "frNovoSuperv"
        Me.frNovoSuperv.Size = New System.Drawing.Size(641, 361)
        Me.frNovoSuperv.TabIndex = 11
        Me.frNovoSuperv.TabStop = false
        Me.frNovoSuperv.Text = "<Novo supervisor>"
        Me.frNovoSuperv.Visible = false
        '
        'grSupervisor
        '
        Me.grSupervisor.AllowBigSelection = false
        Me.grSupervisor.Appearance = VBLibrary.MSFlexGridLib.AppearanceSettings.flexFlat
        Me.grSupervisor.BackColorBkg = System.Drawing.Color.Empty
        Me.grSupervisor.BackColorFixed = System.Drawing.Color.Empty
        Me.grSupervisor.BackColorSel = System.Drawing.Color.Empty
        Me.grSupervisor.BorderStyle = VBLibrary.MSFlexGridLib.BorderStyleSettings.flexBorderNone
        Me.grSupervisor.FixedCols = 0
        Me.grSupervisor.FocusRect = VBLibrary.MSFlexGridLib.FocusRectSettings.flexFocusNone
        Me.grSupervisor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grSupervisor.ForeColorFixed = System.Drawing.Color.Empty
        Me.grSupervisor.ForeColorSel = System.Drawing.Color.Empty
        Me.grSupervisor.FormatString = Nothing
        Me.grSupervisor.GridColor = System.Drawing.Color.Empty
        Me.grSupervisor.GridColorFixed = System.Drawing.Color.Empty
        Me.grSupervisor.GridLines = VBLibrary.MSFlexGridLib.GridLineSettings.flexGridNone
        Me.grSupervisor.GridLinesFixed = VBLibrary.MSFlexGridLib.GridLineSettings.flexGridNone
        Me.grSupervisor.GridLineWidth = CType(0,Short)
        Me.grSupervisor.HighLight = VBLibrary.MSFlexGridLib.HighLightSettings.flexHighlightNever
        Me.grSupervisor.Location = New System.Drawing.Point(32, 40)
        Me.grSupervisor.Name = "grSupervisor"
        Me.grSupervisor.Redraw = false
        Me.grSupervisor.SelectionMode = VBLibrary.MSFlexGridLib.SelectionModeSettings.flexSelectionByRow
        Me.grSupervisor.Size = New System.Drawing.Size(553, 281)
        Me.grSupervisor.TabIndex = 14
        '
        'cmdCancelarSelecao
        '
        Me.cmdCancelarSelecao.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancelarSelecao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancelarSelecao.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancelarSelecao.Location = New System.Drawing.Point(462, 326)
        Me.cmdCancelarSelecao.Name = "cmdCancelarSelecao"
        Me.cmdCancelarSelecao.Size = New System.Drawing.Size(121, 22)
        Me.cmdCancelarSelecao.TabIndex = 13
        Me.cmdCancelarSelecao.Text = "&Cancelar Seleção"
        Me.cmdCancelarSelecao.UseVisualStyleBackColor = false
        '
        'cmdSelecionar
        '
        Me.cmdSelecionar.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSelecionar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSelecionar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSelecionar.Location = New System.Drawing.Point(336, 326)
        Me.cmdSelecionar.Name = "cmdSelecionar"
        Me.cmdSelecionar.Size = New System.Drawing.Size(123, 22)
        Me.cmdSelecionar.TabIndex = 12
        Me.cmdSelecionar.Text = "&Selecionar"
        Me.cmdSelecionar.UseVisualStyleBackColor = false
        '
        'Label23
        '
        Me.Label23.AutoSize = true
        Me.Label23.BackColor = System.Drawing.SystemColors.Control
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label23.Location = New System.Drawing.Point(29, 24)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(133, 13)
        Me.Label23.TabIndex = 15
        Me.Label23.Text = "Selecione um colaborador:"
        '
        'SSTab1
        '
        Me.SSTab1.Controls.Add(Me.SSTab1_TabPage0)
        Me.SSTab1.Controls.Add(Me.SSTab1_TabPage1)
        Me.SSTab1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1.ItemSize = New System.Drawing.Size(62, 20)
        Me.SSTab1.Location = New System.Drawing.Point(8, 165)
        Me.SSTab1.Multiline = true
        Me.SSTab1.Name = "SSTab1"
        Me.SSTab1.SelectedIndex = 0
        Me.SSTab1.ShowToolTips = true
        Me.SSTab1.Size = New System.Drawing.Size(646, 366)
        Me.SSTab1.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
        Me.SSTab1.Tab = 0
        Me.SSTab1.TabCaptionAlignment = System.Drawing.StringAlignment.Center
        Me.SSTab1.TabIndex = 16
        Me.SSTab1.TabMaxWidth = 0!
        '
        'SSTab1_TabPage0
        '
        Me.SSTab1_TabPage0.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab1_TabPage0.Controls.Add(Me.txMovOrigem)
        Me.SSTab1_TabPage0.Controls.Add(Me.txMovDestino)
        Me.SSTab1_TabPage0.Controls.Add(Me.txCAGED)
        Me.SSTab1_TabPage0.Controls.Add(Me.txRAIS)
        Me.SSTab1_TabPage0.Controls.Add(Me.txREMAG)
        Me.SSTab1_TabPage0.Controls.Add(Me.txCAGED1)
        Me.SSTab1_TabPage0.Controls.Add(Me.txRAIS1)
        Me.SSTab1_TabPage0.Controls.Add(Me.txREMAG1)
        Me.SSTab1_TabPage0.Controls.Add(Me.txESocial)
        Me.SSTab1_TabPage0.Controls.Add(Me.txESocial1)
        Me.SSTab1_TabPage0.Controls.Add(Me.txeDtMovDestino)
        Me.SSTab1_TabPage0.Controls.Add(Me.txeDtMovOrigem)
        Me.SSTab1_TabPage0.Controls.Add(Me.Frame1)
        Me.SSTab1_TabPage0.Controls.Add(Me.frAltNroReg)
        Me.SSTab1_TabPage0.Controls.Add(Me.Frame3)
        Me.SSTab1_TabPage0.Controls.Add(Me.cmdPList_003)
        Me.SSTab1_TabPage0.Controls.Add(Me.cmdPList_004)
        Me.SSTab1_TabPage0.Controls.Add(Me.cmdPList_005)
        Me.SSTab1_TabPage0.Controls.Add(Me.cmdPList_006)
        Me.SSTab1_TabPage0.Controls.Add(Me.cmdPList_007)
        Me.SSTab1_TabPage0.Controls.Add(Me.cmdPList_008)
        Me.SSTab1_TabPage0.Controls.Add(Me.cmdPList_009)
        Me.SSTab1_TabPage0.Controls.Add(Me.cmdPList_010)
        Me.SSTab1_TabPage0.Controls.Add(Me.frDestino)
        Me.SSTab1_TabPage0.Controls.Add(Me.cmdPList_016)
        Me.SSTab1_TabPage0.Controls.Add(Me.cmdPList_017)
        Me.SSTab1_TabPage0.Controls.Add(Me.PL1)
        Me.SSTab1_TabPage0.Controls.Add(Me.Label5)
        Me.SSTab1_TabPage0.Controls.Add(Me.Label6)
        Me.SSTab1_TabPage0.Controls.Add(Me.Label7)
        Me.SSTab1_TabPage0.Controls.Add(Me.Label8)
        Me.SSTab1_TabPage0.Controls.Add(Me.Label12)
        Me.SSTab1_TabPage0.Controls.Add(Me.Label11)
        Me.SSTab1_TabPage0.Controls.Add(Me.Label10)
        Me.SSTab1_TabPage0.Controls.Add(Me.Label13)
        Me.SSTab1_TabPage0.Controls.Add(Me.Label14)
        Me.SSTab1_TabPage0.Controls.Add(Me.Label15)
        Me.SSTab1_TabPage0.Controls.Add(Me.Label21)
        Me.SSTab1_TabPage0.Controls.Add(Me.Label22)
        Me.SSTab1_TabPage0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1_TabPage0.Location = New System.Drawing.Point(4, 24)
        Me.SSTab1_TabPage0.Name = "SSTab1_TabPage0"
        Me.SSTab1_TabPage0.Size = New System.Drawing.Size(638, 338)
        Me.SSTab1_TabPage0.TabIndex = 0
        Me.SSTab1_TabPage0.Text = "Geral"
        '
        'txMovOrigem
        '
        Me.txMovOrigem.Enabled = false
        Me.txMovOrigem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txMovOrigem.Location = New System.Drawing.Point(8, 144)
        Me.txMovOrigem.Name = "txMovOrigem"
        Me.txMovOrigem.Size = New System.Drawing.Size(225, 20)
        Me.txMovOrigem.TabIndex = 74
        Me.txMovOrigem.TabStop = false
        '
        'txMovDestino
        '
        Me.txMovDestino.Enabled = false
        Me.txMovDestino.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txMovDestino.Location = New System.Drawing.Point(8, 184)
        Me.txMovDestino.Name = "txMovDestino"
        Me.txMovDestino.Size = New System.Drawing.Size(225, 20)
        Me.txMovDestino.TabIndex = 71
        Me.txMovDestino.TabStop = false
        '
        'txCAGED
        '
        Me.txCAGED.Enabled = false
        Me.txCAGED.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCAGED.Location = New System.Drawing.Point(352, 144)
        Me.txCAGED.MaxLength = 2
        Me.txCAGED.Name = "txCAGED"
        Me.txCAGED.Size = New System.Drawing.Size(37, 20)
        Me.txCAGED.TabIndex = 70
        '
        'txRAIS
        '
        Me.txRAIS.Enabled = false
        Me.txRAIS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txRAIS.Location = New System.Drawing.Point(424, 144)
        Me.txRAIS.MaxLength = 2
        Me.txRAIS.Name = "txRAIS"
        Me.txRAIS.Size = New System.Drawing.Size(37, 20)
        Me.txRAIS.TabIndex = 69
        '
        'txREMAG
        '
        Me.txREMAG.Enabled = false
        Me.txREMAG.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txREMAG.Location = New System.Drawing.Point(496, 144)
        Me.txREMAG.MaxLength = 2
        Me.txREMAG.Name = "txREMAG"
        Me.txREMAG.Size = New System.Drawing.Size(37, 20)
        Me.txREMAG.TabIndex = 68
        '
        'txCAGED1
        '
        Me.txCAGED1.Enabled = false
        Me.txCAGED1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCAGED1.Location = New System.Drawing.Point(352, 184)
        Me.txCAGED1.MaxLength = 2
        Me.txCAGED1.Name = "txCAGED1"
        Me.txCAGED1.Size = New System.Drawing.Size(37, 20)
        Me.txCAGED1.TabIndex = 67
        '
        'txRAIS1
        '
        Me.txRAIS1.Enabled = false
        Me.txRAIS1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txRAIS1.Location = New System.Drawing.Point(424, 184)
        Me.txRAIS1.MaxLength = 2
        Me.txRAIS1.Name = "txRAIS1"
        Me.txRAIS1.Size = New System.Drawing.Size(37, 20)
        Me.txRAIS1.TabIndex = 66
        '
        'txREMAG1
        '
        Me.txREMAG1.Enabled = false
        Me.txREMAG1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txREMAG1.Location = New System.Drawing.Point(496, 184)
        Me.txREMAG1.MaxLength = 2
        Me.txREMAG1.Name = "txREMAG1"
        Me.txREMAG1.Size = New System.Drawing.Size(37, 20)
        Me.txREMAG1.TabIndex = 65
        '
        'txESocial
        '
        Me.txESocial.Enabled = false
        Me.txESocial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txESocial.Location = New System.Drawing.Point(564, 144)
        Me.txESocial.MaxLength = 2
        Me.txESocial.Name = "txESocial"
        Me.txESocial.Size = New System.Drawing.Size(37, 20)
        Me.txESocial.TabIndex = 20
        '
        'txESocial1
        '
        Me.txESocial1.Enabled = false
        Me.txESocial1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txESocial1.Location = New System.Drawing.Point(564, 184)
        Me.txESocial1.MaxLength = 2
        Me.txESocial1.Name = "txESocial1"
        Me.txESocial1.Size = New System.Drawing.Size(37, 20)
        Me.txESocial1.TabIndex = 19
        '
        'txeDtMovDestino
        '
        Me.txeDtMovDestino.AllowPromptAsInput = false
        Me.txeDtMovDestino.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
        Me.txeDtMovDestino.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeDtMovDestino.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeDtMovDestino.HidePromptOnLeave = true
        Me.txeDtMovDestino.Location = New System.Drawing.Point(268, 184)
        Me.txeDtMovDestino.Name = "txeDtMovDestino"
        Me.txeDtMovDestino.ResetOnPrompt = false
        Me.txeDtMovDestino.ResetOnSpace = false
        Me.txeDtMovDestino.Size = New System.Drawing.Size(73, 20)
        Me.txeDtMovDestino.TabIndex = 72
        Me.txeDtMovDestino.TabStop = false
        Me.txeDtMovDestino.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        '
        'txeDtMovOrigem
        '
        Me.txeDtMovOrigem.AllowPromptAsInput = false
        Me.txeDtMovOrigem.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
        Me.txeDtMovOrigem.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeDtMovOrigem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeDtMovOrigem.HidePromptOnLeave = true
        Me.txeDtMovOrigem.Location = New System.Drawing.Point(268, 144)
        Me.txeDtMovOrigem.Name = "txeDtMovOrigem"
        Me.txeDtMovOrigem.ResetOnPrompt = false
        Me.txeDtMovOrigem.ResetOnSpace = false
        Me.txeDtMovOrigem.Size = New System.Drawing.Size(73, 20)
        Me.txeDtMovOrigem.TabIndex = 73
        Me.txeDtMovOrigem.TabStop = false
        Me.txeDtMovOrigem.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.txFilial)
        Me.Frame1.Controls.Add(Me.txEmpresa)
        Me.Frame1.Controls.Add(Me.cmdPList_001)
        Me.Frame1.Controls.Add(Me.cmdPList_002)
        Me.Frame1.Controls.Add(Me.Label3)
        Me.Frame1.Controls.Add(Me.Label4)
        Me.Frame1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(8, 8)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Size = New System.Drawing.Size(617, 57)
        Me.Frame1.TabIndex = 58
        Me.Frame1.TabStop = false
        Me.Frame1.Text = "Destino"
        '
        'txFilial
        '
        Me.txFilial.Enabled = false
        Me.txFilial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txFilial.Location = New System.Drawing.Point(464, 32)
        Me.txFilial.Name = "txFilial"
        Me.txFilial.Size = New System.Drawing.Size(89, 20)
        Me.txFilial.TabIndex = 61
        '
        'txEmpresa
        '
        Me.txEmpresa.Enabled = false
        Me.txEmpresa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txEmpresa.Location = New System.Drawing.Point(12, 32)
        Me.txEmpresa.Name = "txEmpresa"
        Me.txEmpresa.Size = New System.Drawing.Size(385, 20)
        Me.txEmpresa.TabIndex = 62
        '
        'cmdPList_001
        '
        Me.cmdPList_001.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPList_001.DisabledPicture = CType(resources.GetObject("cmdPList_001.DisabledPicture"),System.Drawing.Image)
        Me.cmdPList_001.Enabled = false
        Me.cmdPList_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPList_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPList_001.Location = New System.Drawing.Point(400, 31)
        Me.cmdPList_001.Name = "cmdPList_001"
        Me.cmdPList_001.Picture = CType(resources.GetObject("cmdPList_001.Picture"),System.Drawing.Image)
        Me.cmdPList_001.Size = New System.Drawing.Size(24, 22)
        Me.cmdPList_001.TabIndex = 60
        Me.cmdPList_001.Text = "..."
        Me.cmdPList_001.UseVisualStyleBackColor = false
        '
        'cmdPList_002
        '
        Me.cmdPList_002.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPList_002.DisabledPicture = CType(resources.GetObject("cmdPList_002.DisabledPicture"),System.Drawing.Image)
        Me.cmdPList_002.Enabled = false
        Me.cmdPList_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPList_002.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPList_002.Location = New System.Drawing.Point(556, 31)
        Me.cmdPList_002.Name = "cmdPList_002"
        Me.cmdPList_002.Picture = CType(resources.GetObject("cmdPList_002.Picture"),System.Drawing.Image)
        Me.cmdPList_002.Size = New System.Drawing.Size(24, 22)
        Me.cmdPList_002.TabIndex = 59
        Me.cmdPList_002.Text = "..."
        Me.cmdPList_002.UseVisualStyleBackColor = false
        '
        'Label3
        '
        Me.Label3.Appearance = VBLibrary.VB6AppearanceConstants.VB6Flat
        Me.Label3.AutoSize = true
        Me.Label3.BackColor = System.Drawing.SystemColors.Window
        Me.Label3.BackStyle = VBLibrary.VB6BackStyleConstants.VB6Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label3.Location = New System.Drawing.Point(9, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(48, 13)
        Me.Label3.TabIndex = 64
        Me.Label3.Text = "Empresa"
        '
        'Label4
        '
        Me.Label4.Appearance = VBLibrary.VB6AppearanceConstants.VB6Flat
        Me.Label4.AutoSize = true
        Me.Label4.BackColor = System.Drawing.SystemColors.Window
        Me.Label4.BackStyle = VBLibrary.VB6BackStyleConstants.VB6Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label4.Location = New System.Drawing.Point(461, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(34, 13)
        Me.Label4.TabIndex = 63
        Me.Label4.Text = "CNPJ"
        '
        'frAltNroReg
        '
        Me.frAltNroReg.BackColor = System.Drawing.SystemColors.Control
        Me.frAltNroReg.Controls.Add(Me.txNvNroRegistro)
        Me.frAltNroReg.Controls.Add(Me.opAltNroReg_000)
        Me.frAltNroReg.Controls.Add(Me.opAltNroReg_001)
        Me.frAltNroReg.Controls.Add(Me.Label9)
        Me.frAltNroReg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frAltNroReg.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frAltNroReg.Location = New System.Drawing.Point(316, 68)
        Me.frAltNroReg.Name = "frAltNroReg"
        Me.frAltNroReg.Size = New System.Drawing.Size(309, 53)
        Me.frAltNroReg.TabIndex = 53
        Me.frAltNroReg.TabStop = false
        Me.frAltNroReg.Text = "Alteração de Registro"
        '
        'txNvNroRegistro
        '
        Me.txNvNroRegistro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txNvNroRegistro.Location = New System.Drawing.Point(156, 28)
        Me.txNvNroRegistro.MaxLength = 9
        Me.txNvNroRegistro.Name = "txNvNroRegistro"
        Me.txNvNroRegistro.Size = New System.Drawing.Size(121, 20)
        Me.txNvNroRegistro.TabIndex = 54
        Me.txNvNroRegistro.TabStop = false
        '
        'opAltNroReg_000
        '
        Me.opAltNroReg_000.BackColor = System.Drawing.SystemColors.Control
        Me.opAltNroReg_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opAltNroReg_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opAltNroReg_000.Location = New System.Drawing.Point(20, 27)
        Me.opAltNroReg_000.Name = "opAltNroReg_000"
        Me.opAltNroReg_000.Size = New System.Drawing.Size(45, 17)
        Me.opAltNroReg_000.TabIndex = 56
        Me.opAltNroReg_000.TabStop = true
        Me.opAltNroReg_000.Text = "Não"
        Me.opAltNroReg_000.UseVisualStyleBackColor = false
        '
        'opAltNroReg_001
        '
        Me.opAltNroReg_001.BackColor = System.Drawing.SystemColors.Control
        Me.opAltNroReg_001.Checked = true
        Me.opAltNroReg_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opAltNroReg_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opAltNroReg_001.Location = New System.Drawing.Point(84, 27)
        Me.opAltNroReg_001.Name = "opAltNroReg_001"
        Me.opAltNroReg_001.Size = New System.Drawing.Size(53, 17)
        Me.opAltNroReg_001.TabIndex = 55
        Me.opAltNroReg_001.TabStop = true
        Me.opAltNroReg_001.Text = "Sim"
        Me.opAltNroReg_001.UseVisualStyleBackColor = false
        '
        'Label9
        '
        Me.Label9.AutoSize = true
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.BackStyle = VBLibrary.VB6BackStyleConstants.VB6Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(153, 12)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(73, 13)
        Me.Label9.TabIndex = 57
        Me.Label9.Text = "Novo Número"
        '
        'Frame3
        '
        Me.Frame3.BackColor = System.Drawing.SystemColors.Control
        Me.Frame3.Controls.Add(Me.txNroMatricCol)
        Me.Frame3.Controls.Add(Me.opAltMatr_000)
        Me.Frame3.Controls.Add(Me.opAltMatr_001)
        Me.Frame3.Controls.Add(Me.Label2)
        Me.Frame3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame3.Location = New System.Drawing.Point(8, 68)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.Size = New System.Drawing.Size(293, 53)
        Me.Frame3.TabIndex = 48
        Me.Frame3.TabStop = false
        Me.Frame3.Text = "Alteração de Matrícula"
        '
        'txNroMatricCol
        '
        Me.txNroMatricCol.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txNroMatricCol.Location = New System.Drawing.Point(136, 28)
        Me.txNroMatricCol.MaxLength = 10
        Me.txNroMatricCol.Name = "txNroMatricCol"
        Me.txNroMatricCol.Size = New System.Drawing.Size(121, 20)
        Me.txNroMatricCol.TabIndex = 51
        Me.txNroMatricCol.TabStop = false
        '
        'opAltMatr_000
        '
        Me.opAltMatr_000.BackColor = System.Drawing.SystemColors.Control
        Me.opAltMatr_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opAltMatr_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opAltMatr_000.Location = New System.Drawing.Point(16, 28)
        Me.opAltMatr_000.Name = "opAltMatr_000"
        Me.opAltMatr_000.Size = New System.Drawing.Size(51, 17)
        Me.opAltMatr_000.TabIndex = 50
        Me.opAltMatr_000.TabStop = true
        Me.opAltMatr_000.Text = "Não"
        Me.opAltMatr_000.UseVisualStyleBackColor = false
        '
        'opAltMatr_001
        '
        Me.opAltMatr_001.BackColor = System.Drawing.SystemColors.Control
        Me.opAltMatr_001.Checked = true
        Me.opAltMatr_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opAltMatr_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opAltMatr_001.Location = New System.Drawing.Point(72, 28)
        Me.opAltMatr_001.Name = "opAltMatr_001"
        Me.opAltMatr_001.Size = New System.Drawing.Size(55, 17)
        Me.opAltMatr_001.TabIndex = 49
        Me.opAltMatr_001.TabStop = true
        Me.opAltMatr_001.Text = "Sim"
        Me.opAltMatr_001.UseVisualStyleBackColor = false
        '
        'Label2
        '
        Me.Label2.AutoSize = true
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.BackStyle = VBLibrary.VB6BackStyleConstants.VB6Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(136, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(91, 13)
        Me.Label2.TabIndex = 52
        Me.Label2.Text = "Matr. Colaborador"
        '
        'cmdPList_003
        '
        Me.cmdPList_003.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPList_003.DisabledPicture = CType(resources.GetObject("cmdPList_003.DisabledPicture"),System.Drawing.Image)
        Me.cmdPList_003.Enabled = false
        Me.cmdPList_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPList_003.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPList_003.Location = New System.Drawing.Point(236, 143)
        Me.cmdPList_003.Name = "cmdPList_003"
        Me.cmdPList_003.Picture = CType(resources.GetObject("cmdPList_003.Picture"),System.Drawing.Image)
        Me.cmdPList_003.Size = New System.Drawing.Size(24, 22)
        Me.cmdPList_003.TabIndex = 47
        Me.cmdPList_003.Text = "..."
        Me.cmdPList_003.UseVisualStyleBackColor = false
        '
        'cmdPList_004
        '
        Me.cmdPList_004.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPList_004.DisabledPicture = CType(resources.GetObject("cmdPList_004.DisabledPicture"),System.Drawing.Image)
        Me.cmdPList_004.Enabled = false
        Me.cmdPList_004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPList_004.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPList_004.Location = New System.Drawing.Point(236, 183)
        Me.cmdPList_004.Name = "cmdPList_004"
        Me.cmdPList_004.Picture = CType(resources.GetObject("cmdPList_004.Picture"),System.Drawing.Image)
        Me.cmdPList_004.Size = New System.Drawing.Size(24, 22)
        Me.cmdPList_004.TabIndex = 46
        Me.cmdPList_004.Text = "..."
        Me.cmdPList_004.UseVisualStyleBackColor = false
        '
        'cmdPList_005
        '
        Me.cmdPList_005.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPList_005.DisabledPicture = CType(resources.GetObject("cmdPList_005.DisabledPicture"),System.Drawing.Image)
        Me.cmdPList_005.Enabled = false
        Me.cmdPList_005.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPList_005.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPList_005.Location = New System.Drawing.Point(392, 143)
        Me.cmdPList_005.Name = "cmdPList_005"
        Me.cmdPList_005.Picture = CType(resources.GetObject("cmdPList_005.Picture"),System.Drawing.Image)
        Me.cmdPList_005.Size = New System.Drawing.Size(24, 22)
        Me.cmdPList_005.TabIndex = 45
        Me.cmdPList_005.Text = "..."
        Me.cmdPList_005.UseVisualStyleBackColor = false
        '
        'cmdPList_006
        '
        Me.cmdPList_006.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPList_006.DisabledPicture = CType(resources.GetObject("cmdPList_006.DisabledPicture"),System.Drawing.Image)
        Me.cmdPList_006.Enabled = false
        Me.cmdPList_006.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPList_006.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPList_006.Location = New System.Drawing.Point(392, 183)
        Me.cmdPList_006.Name = "cmdPList_006"
        Me.cmdPList_006.Picture = CType(resources.GetObject("cmdPList_006.Picture"),System.Drawing.Image)
        Me.cmdPList_006.Size = New System.Drawing.Size(24, 22)
        Me.cmdPList_006.TabIndex = 44
        Me.cmdPList_006.Text = "..."
        Me.cmdPList_006.UseVisualStyleBackColor = false
        '
        'cmdPList_007
        '
        Me.cmdPList_007.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPList_007.DisabledPicture = CType(resources.GetObject("cmdPList_007.DisabledPicture"),System.Drawing.Image)
        Me.cmdPList_007.Enabled = false
        Me.cmdPList_007.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPList_007.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPList_007.Location = New System.Drawing.Point(464, 143)
        Me.cmdPList_007.Name = "cmdPList_007"
        Me.cmdPList_007.Picture = CType(resources.GetObject("cmdPList_007.Picture"),System.Drawing.Image)
        Me.cmdPList_007.Size = New System.Drawing.Size(24, 22)
        Me.cmdPList_007.TabIndex = 43
        Me.cmdPList_007.Text = "..."
        Me.cmdPList_007.UseVisualStyleBackColor = false
        '
        'cmdPList_008
        '
        Me.cmdPList_008.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPList_008.DisabledPicture = CType(resources.GetObject("cmdPList_008.DisabledPicture"),System.Drawing.Image)
        Me.cmdPList_008.Enabled = false
        Me.cmdPList_008.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPList_008.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPList_008.Location = New System.Drawing.Point(464, 183)
        Me.cmdPList_008.Name = "cmdPList_008"
        Me.cmdPList_008.Picture = CType(resources.GetObject("cmdPList_008.Picture"),System.Drawing.Image)
        Me.cmdPList_008.Size = New System.Drawing.Size(24, 22)
        Me.cmdPList_008.TabIndex = 42
        Me.cmdPList_008.Text = "..."
        Me.cmdPList_008.UseVisualStyleBackColor = false
        '
        'cmdPList_009
        '
        Me.cmdPList_009.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPList_009.DisabledPicture = CType(resources.GetObject("cmdPList_009.DisabledPicture"),System.Drawing.Image)
        Me.cmdPList_009.Enabled = false
        Me.cmdPList_009.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPList_009.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPList_009.Location = New System.Drawing.Point(536, 143)
        Me.cmdPList_009.Name = "cmdPList_009"
        Me.cmdPList_009.Picture = CType(resources.GetObject("cmdPList_009.Picture"),System.Drawing.Image)
        Me.cmdPList_009.Size = New System.Drawing.Size(24, 22)
        Me.cmdPList_009.TabIndex = 41
        Me.cmdPList_009.Text = "..."
        Me.cmdPList_009.UseVisualStyleBackColor = false
        '
        'cmdPList_010
        '
        Me.cmdPList_010.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPList_010.DisabledPicture = CType(resources.GetObject("cmdPList_010.DisabledPicture"),System.Drawing.Image)
        Me.cmdPList_010.Enabled = false
        Me.cmdPList_010.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPList_010.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPList_010.Location = New System.Drawing.Point(536, 183)
        Me.cmdPList_010.Name = "cmdPList_010"
        Me.cmdPList_010.Picture = CType(resources.GetObject("cmdPList_010.Picture"),System.Drawing.Image)
        Me.cmdPList_010.Size = New System.Drawing.Size(24, 22)
        Me.cmdPList_010.TabIndex = 40
        Me.cmdPList_010.Text = "..."
        Me.cmdPList_010.UseVisualStyleBackColor = false
        '
        'frDestino
        '
        Me.frDestino.BackColor = System.Drawing.SystemColors.Control
        Me.frDestino.Controls.Add(Me.txMatrESocial)
        Me.frDestino.Controls.Add(Me.lblMatrESocial)
        Me.frDestino.Controls.Add(Me.txCodLotacao)
        Me.frDestino.Controls.Add(Me.txCodGRPS)
        Me.frDestino.Controls.Add(Me.txCodSind)
        Me.frDestino.Controls.Add(Me.cmdPList_011)
        Me.frDestino.Controls.Add(Me.cmdPList_012)
        Me.frDestino.Controls.Add(Me.txCodHorar)
        Me.frDestino.Controls.Add(Me.cmdPList_013)
        Me.frDestino.Controls.Add(Me.frLocEfet)
        Me.frDestino.Controls.Add(Me.chkOrdenaNaoVinc)
        Me.frDestino.Controls.Add(Me.cmdPList_015)
        Me.frDestino.Controls.Add(Me.Label16)
        Me.frDestino.Controls.Add(Me.Label19)
        Me.frDestino.Controls.Add(Me.Label18)
        Me.frDestino.Controls.Add(Me.Label25)
        Me.frDestino.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frDestino.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frDestino.Location = New System.Drawing.Point(8, 208)
        Me.frDestino.Name = "frDestino"
        Me.frDestino.Size = New System.Drawing.Size(617, 125)
        Me.frDestino.TabIndex = 21
        Me.frDestino.TabStop = false
        Me.frDestino.Text = "Destino"
        '
        'txMatrESocial
        '
        Me.txMatrESocial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txMatrESocial.Location = New System.Drawing.Point(208, 32)
        Me.txMatrESocial.MaxLength = 30
        Me.txMatrESocial.Name = "txMatrESocial"
        Me.txMatrESocial.Size = New System.Drawing.Size(172, 20)
        Me.txMatrESocial.TabIndex = 100
        Me.txMatrESocial.TabStop = false
        '
        'lblMatrESocial
        '
        Me.lblMatrESocial.AutoSize = true
        Me.lblMatrESocial.BackColor = System.Drawing.SystemColors.Control
        Me.lblMatrESocial.BackStyle = VBLibrary.VB6BackStyleConstants.VB6Transparent
        Me.lblMatrESocial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMatrESocial.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMatrESocial.Location = New System.Drawing.Point(205, 16)
        Me.lblMatrESocial.Name = "lblMatrESocial"
        Me.lblMatrESocial.Size = New System.Drawing.Size(90, 13)
        Me.lblMatrESocial.TabIndex = 101
        Me.lblMatrESocial.Text = "Matrícula eSocial"
        '
        'txCodLotacao
        '
        Me.txCodLotacao.Enabled = false
        Me.txCodLotacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCodLotacao.Location = New System.Drawing.Point(12, 32)
        Me.txCodLotacao.MaxLength = 40
        Me.txCodLotacao.Name = "txCodLotacao"
        Me.txCodLotacao.Size = New System.Drawing.Size(160, 20)
        Me.txCodLotacao.TabIndex = 34
        Me.txCodLotacao.TabStop = false
        '
        'txCodGRPS
        '
        Me.txCodGRPS.Enabled = false
        Me.txCodGRPS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCodGRPS.Location = New System.Drawing.Point(128, 76)
        Me.txCodGRPS.Name = "txCodGRPS"
        Me.txCodGRPS.Size = New System.Drawing.Size(57, 20)
        Me.txCodGRPS.TabIndex = 30
        Me.txCodGRPS.TabStop = false
        '
        'txCodSind
        '
        Me.txCodSind.Enabled = false
        Me.txCodSind.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCodSind.Location = New System.Drawing.Point(224, 76)
        Me.txCodSind.Name = "txCodSind"
        Me.txCodSind.Size = New System.Drawing.Size(69, 20)
        Me.txCodSind.TabIndex = 22
        Me.txCodSind.TabStop = false
        '
        'cmdPList_011
        '
        Me.cmdPList_011.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPList_011.DisabledPicture = CType(resources.GetObject("cmdPList_011.DisabledPicture"),System.Drawing.Image)
        Me.cmdPList_011.Enabled = false
        Me.cmdPList_011.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPList_011.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPList_011.Location = New System.Drawing.Point(176, 31)
        Me.cmdPList_011.Name = "cmdPList_011"
        Me.cmdPList_011.Picture = CType(resources.GetObject("cmdPList_011.Picture"),System.Drawing.Image)
        Me.cmdPList_011.Size = New System.Drawing.Size(24, 22)
        Me.cmdPList_011.TabIndex = 35
        Me.cmdPList_011.Text = "..."
        Me.cmdPList_011.UseVisualStyleBackColor = false
        '
        'cmdPList_012
        '
        Me.cmdPList_012.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPList_012.DisabledPicture = CType(resources.GetObject("cmdPList_012.DisabledPicture"),System.Drawing.Image)
        Me.cmdPList_012.Enabled = false
        Me.cmdPList_012.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPList_012.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPList_012.Location = New System.Drawing.Point(92, 75)
        Me.cmdPList_012.Name = "cmdPList_012"
        Me.cmdPList_012.Picture = CType(resources.GetObject("cmdPList_012.Picture"),System.Drawing.Image)
        Me.cmdPList_012.Size = New System.Drawing.Size(24, 22)
        Me.cmdPList_012.TabIndex = 33
        Me.cmdPList_012.Text = "..."
        Me.cmdPList_012.UseVisualStyleBackColor = false
        '
        'txCodHorar
        '
        Me.txCodHorar.Enabled = false
        Me.txCodHorar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCodHorar.Location = New System.Drawing.Point(12, 76)
        Me.txCodHorar.Name = "txCodHorar"
        Me.txCodHorar.Size = New System.Drawing.Size(77, 20)
        Me.txCodHorar.TabIndex = 32
        Me.txCodHorar.TabStop = false
        '
        'cmdPList_013
        '
        Me.cmdPList_013.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPList_013.DisabledPicture = CType(resources.GetObject("cmdPList_013.DisabledPicture"),System.Drawing.Image)
        Me.cmdPList_013.Enabled = false
        Me.cmdPList_013.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPList_013.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPList_013.Location = New System.Drawing.Point(188, 75)
        Me.cmdPList_013.Name = "cmdPList_013"
        Me.cmdPList_013.Picture = CType(resources.GetObject("cmdPList_013.Picture"),System.Drawing.Image)
        Me.cmdPList_013.Size = New System.Drawing.Size(24, 22)
        Me.cmdPList_013.TabIndex = 31
        Me.cmdPList_013.Text = "..."
        Me.cmdPList_013.UseVisualStyleBackColor = false
        '
        'frLocEfet
        '
        Me.frLocEfet.BackColor = System.Drawing.SystemColors.Control
        Me.frLocEfet.Controls.Add(Me.txeCampo)
        Me.frLocEfet.Controls.Add(Me.opOpc_000)
        Me.frLocEfet.Controls.Add(Me.opOpc_001)
        Me.frLocEfet.Controls.Add(Me.Label20)
        Me.frLocEfet.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frLocEfet.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frLocEfet.Location = New System.Drawing.Point(386, 12)
        Me.frLocEfet.Name = "frLocEfet"
        Me.frLocEfet.Size = New System.Drawing.Size(225, 101)
        Me.frLocEfet.TabIndex = 25
        Me.frLocEfet.TabStop = false
        Me.frLocEfet.Text = "CNPJ/CEI do Efetivo Local de Trabalho"
        '
        'txeCampo
        '
        Me.txeCampo.AllowPromptAsInput = false
        Me.txeCampo.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
        Me.txeCampo.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeCampo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeCampo.HidePromptOnLeave = true
        Me.txeCampo.Location = New System.Drawing.Point(12, 36)
        Me.txeCampo.Name = "txeCampo"
        Me.txeCampo.ResetOnPrompt = false
        Me.txeCampo.ResetOnSpace = false
        Me.txeCampo.Size = New System.Drawing.Size(167, 20)
        Me.txeCampo.TabIndex = 28
        Me.txeCampo.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'opOpc_000
        '
        Me.opOpc_000.BackColor = System.Drawing.SystemColors.Control
        Me.opOpc_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opOpc_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opOpc_000.Location = New System.Drawing.Point(12, 18)
        Me.opOpc_000.Name = "opOpc_000"
        Me.opOpc_000.Size = New System.Drawing.Size(56, 16)
        Me.opOpc_000.TabIndex = 27
        Me.opOpc_000.TabStop = true
        Me.opOpc_000.Text = "CNPJ"
        Me.opOpc_000.UseVisualStyleBackColor = false
        '
        'opOpc_001
        '
        Me.opOpc_001.BackColor = System.Drawing.SystemColors.Control
        Me.opOpc_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opOpc_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opOpc_001.Location = New System.Drawing.Point(81, 18)
        Me.opOpc_001.Name = "opOpc_001"
        Me.opOpc_001.Size = New System.Drawing.Size(59, 16)
        Me.opOpc_001.TabIndex = 26
        Me.opOpc_001.TabStop = true
        Me.opOpc_001.Text = "CEI"
        Me.opOpc_001.UseVisualStyleBackColor = false
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.SystemColors.Control
        Me.Label20.BackStyle = VBLibrary.VB6BackStyleConstants.VB6Transparent
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Blue
        Me.Label20.Location = New System.Drawing.Point(5, 60)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(216, 35)
        Me.Label20.TabIndex = 29
        Me.Label20.Text = "Informar somente quando a atividade for exercida em tomadores de serviço ou obra."
        '
        'chkOrdenaNaoVinc
        '
        Me.chkOrdenaNaoVinc.BackColor = System.Drawing.SystemColors.Control
        Me.chkOrdenaNaoVinc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOrdenaNaoVinc.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkOrdenaNaoVinc.Location = New System.Drawing.Point(12, 102)
        Me.chkOrdenaNaoVinc.Name = "chkOrdenaNaoVinc"
        Me.chkOrdenaNaoVinc.Size = New System.Drawing.Size(217, 17)
        Me.chkOrdenaNaoVinc.TabIndex = 24
        Me.chkOrdenaNaoVinc.Text = "Ordenar Horário por Tipo de Grupo"
        Me.chkOrdenaNaoVinc.UseVisualStyleBackColor = false
        Me.chkOrdenaNaoVinc.Visible = false
        '
        'cmdPList_015
        '
        Me.cmdPList_015.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPList_015.DisabledPicture = CType(resources.GetObject("cmdPList_015.DisabledPicture"),System.Drawing.Image)
        Me.cmdPList_015.Enabled = false
        Me.cmdPList_015.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPList_015.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPList_015.Location = New System.Drawing.Point(296, 75)
        Me.cmdPList_015.Name = "cmdPList_015"
        Me.cmdPList_015.Picture = CType(resources.GetObject("cmdPList_015.Picture"),System.Drawing.Image)
        Me.cmdPList_015.Size = New System.Drawing.Size(24, 22)
        Me.cmdPList_015.TabIndex = 23
        Me.cmdPList_015.Text = "..."
        Me.cmdPList_015.UseVisualStyleBackColor = false
        '
        'Label16
        '
        Me.Label16.Appearance = VBLibrary.VB6AppearanceConstants.VB6Flat
        Me.Label16.AutoSize = true
        Me.Label16.BackColor = System.Drawing.SystemColors.Window
        Me.Label16.BackStyle = VBLibrary.VB6BackStyleConstants.VB6Transparent
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label16.Location = New System.Drawing.Point(9, 16)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(46, 13)
        Me.Label16.TabIndex = 39
        Me.Label16.Text = "Lotaçao"
        '
        'Label19
        '
        Me.Label19.Appearance = VBLibrary.VB6AppearanceConstants.VB6Flat
        Me.Label19.AutoSize = true
        Me.Label19.BackColor = System.Drawing.SystemColors.Window
        Me.Label19.BackStyle = VBLibrary.VB6BackStyleConstants.VB6Transparent
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label19.Location = New System.Drawing.Point(9, 60)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(41, 13)
        Me.Label19.TabIndex = 38
        Me.Label19.Text = "Horário"
        '
        'Label18
        '
        Me.Label18.Appearance = VBLibrary.VB6AppearanceConstants.VB6Flat
        Me.Label18.AutoSize = true
        Me.Label18.BackColor = System.Drawing.SystemColors.Window
        Me.Label18.BackStyle = VBLibrary.VB6BackStyleConstants.VB6Transparent
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label18.Location = New System.Drawing.Point(125, 60)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(62, 13)
        Me.Label18.TabIndex = 37
        Me.Label18.Text = "Cód. GRPS"
        '
        'Label25
        '
        Me.Label25.Appearance = VBLibrary.VB6AppearanceConstants.VB6Flat
        Me.Label25.AutoSize = true
        Me.Label25.BackColor = System.Drawing.SystemColors.Window
        Me.Label25.BackStyle = VBLibrary.VB6BackStyleConstants.VB6Transparent
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label25.Location = New System.Drawing.Point(221, 60)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(51, 13)
        Me.Label25.TabIndex = 36
        Me.Label25.Text = "Sindicato"
        '
        'cmdPList_016
        '
        Me.cmdPList_016.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPList_016.DisabledPicture = CType(resources.GetObject("cmdPList_016.DisabledPicture"),System.Drawing.Image)
        Me.cmdPList_016.Enabled = false
        Me.cmdPList_016.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPList_016.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPList_016.Location = New System.Drawing.Point(604, 143)
        Me.cmdPList_016.Name = "cmdPList_016"
        Me.cmdPList_016.Picture = CType(resources.GetObject("cmdPList_016.Picture"),System.Drawing.Image)
        Me.cmdPList_016.Size = New System.Drawing.Size(24, 22)
        Me.cmdPList_016.TabIndex = 18
        Me.cmdPList_016.Text = "..."
        Me.cmdPList_016.UseVisualStyleBackColor = false
        '
        'cmdPList_017
        '
        Me.cmdPList_017.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPList_017.DisabledPicture = CType(resources.GetObject("cmdPList_017.DisabledPicture"),System.Drawing.Image)
        Me.cmdPList_017.Enabled = false
        Me.cmdPList_017.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPList_017.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPList_017.Location = New System.Drawing.Point(604, 183)
        Me.cmdPList_017.Name = "cmdPList_017"
        Me.cmdPList_017.Picture = CType(resources.GetObject("cmdPList_017.Picture"),System.Drawing.Image)
        Me.cmdPList_017.Size = New System.Drawing.Size(24, 22)
        Me.cmdPList_017.TabIndex = 17
        Me.cmdPList_017.Text = "..."
        Me.cmdPList_017.UseVisualStyleBackColor = false
        '
        'PL1
        '
        Me.PL1.BackColor = System.Drawing.SystemColors.Control
        Me.PL1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PL1.InvisibleAtRuntime = true
        Me.PL1.KeyPreview = true
        Me.PL1.Location = New System.Drawing.Point(188, 124)
        Me.PL1.Name = "PL1"
        Me.PL1.Size = New System.Drawing.Size(22, 22)
        Me.PL1.TabIndex = 75
        '
        'Label5
        '
        Me.Label5.Appearance = VBLibrary.VB6AppearanceConstants.VB6Flat
        Me.Label5.AutoSize = true
        Me.Label5.BackColor = System.Drawing.SystemColors.Window
        Me.Label5.BackStyle = VBLibrary.VB6BackStyleConstants.VB6Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label5.Location = New System.Drawing.Point(5, 128)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(176, 13)
        Me.Label5.TabIndex = 86
        Me.Label5.Text = "Cód. Movimentação Origem (Saída)"
        '
        'Label6
        '
        Me.Label6.Appearance = VBLibrary.VB6AppearanceConstants.VB6Flat
        Me.Label6.AutoSize = true
        Me.Label6.BackColor = System.Drawing.SystemColors.Window
        Me.Label6.BackStyle = VBLibrary.VB6BackStyleConstants.VB6Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label6.Location = New System.Drawing.Point(265, 128)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(30, 13)
        Me.Label6.TabIndex = 85
        Me.Label6.Text = "Data"
        '
        'Label7
        '
        Me.Label7.Appearance = VBLibrary.VB6AppearanceConstants.VB6Flat
        Me.Label7.AutoSize = true
        Me.Label7.BackColor = System.Drawing.SystemColors.Window
        Me.Label7.BackStyle = VBLibrary.VB6BackStyleConstants.VB6Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label7.Location = New System.Drawing.Point(265, 168)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(30, 13)
        Me.Label7.TabIndex = 84
        Me.Label7.Text = "Data"
        '
        'Label8
        '
        Me.Label8.Appearance = VBLibrary.VB6AppearanceConstants.VB6Flat
        Me.Label8.AutoSize = true
        Me.Label8.BackColor = System.Drawing.SystemColors.Window
        Me.Label8.BackStyle = VBLibrary.VB6BackStyleConstants.VB6Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label8.Location = New System.Drawing.Point(5, 168)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(187, 13)
        Me.Label8.TabIndex = 83
        Me.Label8.Text = "Cód. Movimentação Destino (Entrada)"
        '
        'Label12
        '
        Me.Label12.Appearance = VBLibrary.VB6AppearanceConstants.VB6Flat
        Me.Label12.AutoSize = true
        Me.Label12.BackColor = System.Drawing.SystemColors.Window
        Me.Label12.BackStyle = VBLibrary.VB6BackStyleConstants.VB6Transparent
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label12.Location = New System.Drawing.Point(349, 128)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(44, 13)
        Me.Label12.TabIndex = 82
        Me.Label12.Text = "CAGED"
        '
        'Label11
        '
        Me.Label11.Appearance = VBLibrary.VB6AppearanceConstants.VB6Flat
        Me.Label11.AutoSize = true
        Me.Label11.BackColor = System.Drawing.SystemColors.Window
        Me.Label11.BackStyle = VBLibrary.VB6BackStyleConstants.VB6Transparent
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label11.Location = New System.Drawing.Point(421, 128)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(32, 13)
        Me.Label11.TabIndex = 81
        Me.Label11.Text = "RAIS"
        '
        'Label10
        '
        Me.Label10.Appearance = VBLibrary.VB6AppearanceConstants.VB6Flat
        Me.Label10.AutoSize = true
        Me.Label10.BackColor = System.Drawing.SystemColors.Window
        Me.Label10.BackStyle = VBLibrary.VB6BackStyleConstants.VB6Transparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label10.Location = New System.Drawing.Point(494, 168)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(31, 13)
        Me.Label10.TabIndex = 80
        Me.Label10.Text = "GFIP"
        '
        'Label13
        '
        Me.Label13.Appearance = VBLibrary.VB6AppearanceConstants.VB6Flat
        Me.Label13.AutoSize = true
        Me.Label13.BackColor = System.Drawing.SystemColors.Window
        Me.Label13.BackStyle = VBLibrary.VB6BackStyleConstants.VB6Transparent
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label13.Location = New System.Drawing.Point(349, 168)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(44, 13)
        Me.Label13.TabIndex = 79
        Me.Label13.Text = "CAGED"
        '
        'Label14
        '
        Me.Label14.Appearance = VBLibrary.VB6AppearanceConstants.VB6Flat
        Me.Label14.AutoSize = true
        Me.Label14.BackColor = System.Drawing.SystemColors.Window
        Me.Label14.BackStyle = VBLibrary.VB6BackStyleConstants.VB6Transparent
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label14.Location = New System.Drawing.Point(421, 168)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(32, 13)
        Me.Label14.TabIndex = 78
        Me.Label14.Text = "RAIS"
        '
        'Label15
        '
        Me.Label15.Appearance = VBLibrary.VB6AppearanceConstants.VB6Flat
        Me.Label15.AutoSize = true
        Me.Label15.BackColor = System.Drawing.SystemColors.Window
        Me.Label15.BackStyle = VBLibrary.VB6BackStyleConstants.VB6Transparent
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label15.Location = New System.Drawing.Point(494, 128)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(31, 13)
        Me.Label15.TabIndex = 77
        Me.Label15.Text = "GFIP"
        '
        'Label21
        '
        Me.Label21.Appearance = VBLibrary.VB6AppearanceConstants.VB6Flat
        Me.Label21.AutoSize = true
        Me.Label21.BackColor = System.Drawing.SystemColors.Window
        Me.Label21.BackStyle = VBLibrary.VB6BackStyleConstants.VB6Transparent
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label21.Location = New System.Drawing.Point(561, 128)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(43, 13)
        Me.Label21.TabIndex = 76
        Me.Label21.Text = "ESocial"
        '
        'Label22
        '
        Me.Label22.Appearance = VBLibrary.VB6AppearanceConstants.VB6Flat
        Me.Label22.AutoSize = true
        Me.Label22.BackColor = System.Drawing.SystemColors.Window
        Me.Label22.BackStyle = VBLibrary.VB6BackStyleConstants.VB6Transparent
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label22.Location = New System.Drawing.Point(561, 168)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(43, 13)
        Me.Label22.TabIndex = 75
        Me.Label22.Text = "ESocial"
        '
        'SSTab1_TabPage1
        '
        Me.SSTab1_TabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab1_TabPage1.Controls.Add(Me.Label27)
        Me.SSTab1_TabPage1.Controls.Add(Me.Label28)
        Me.SSTab1_TabPage1.Controls.Add(Me.txeDataDocumento)
        Me.SSTab1_TabPage1.Controls.Add(Me.Frame2)
        Me.SSTab1_TabPage1.Controls.Add(Me.txNumeroDocumento)
        Me.SSTab1_TabPage1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1_TabPage1.Location = New System.Drawing.Point(4, 24)
        Me.SSTab1_TabPage1.Name = "SSTab1_TabPage1"
        Me.SSTab1_TabPage1.Size = New System.Drawing.Size(638, 338)
        Me.SSTab1_TabPage1.TabIndex = 1
        Me.SSTab1_TabPage1.Text = "Documentos"
        '
        'Label27
        '
        Me.Label27.Appearance = VBLibrary.VB6AppearanceConstants.VB6Flat
        Me.Label27.AutoSize = true
        Me.Label27.BackColor = System.Drawing.SystemColors.Window
        Me.Label27.BackStyle = VBLibrary.VB6BackStyleConstants.VB6Transparent
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label27.Location = New System.Drawing.Point(363, 31)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(30, 13)
        Me.Label27.TabIndex = 92
        Me.Label27.Text = "Data"
        '
        'Label28
        '
        Me.Label28.Appearance = VBLibrary.VB6AppearanceConstants.VB6Flat
        Me.Label28.AutoSize = true
        Me.Label28.BackColor = System.Drawing.SystemColors.Window
        Me.Label28.BackStyle = VBLibrary.VB6BackStyleConstants.VB6Transparent
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label28.Location = New System.Drawing.Point(13, 31)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(117, 13)
        Me.Label28.TabIndex = 95
        Me.Label28.Text = "Número do Documento"
        '
        'txeDataDocumento
        '
        Me.txeDataDocumento.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
        Me.txeDataDocumento.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeDataDocumento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeDataDocumento.HidePromptOnLeave = true
        Me.txeDataDocumento.Location = New System.Drawing.Point(397, 28)
        Me.txeDataDocumento.Mask = "##/##/####"
        Me.txeDataDocumento.Name = "txeDataDocumento"
        Me.txeDataDocumento.ResetOnPrompt = false
        Me.txeDataDocumento.ResetOnSpace = false
        Me.txeDataDocumento.Size = New System.Drawing.Size(77, 20)
        Me.txeDataDocumento.TabIndex = 91
        Me.txeDataDocumento.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.txtObservacaoDoc)
        Me.Frame2.Controls.Add(Me.lblTipoDocumento)
        Me.Frame2.Controls.Add(Me.cmdPList_018)
        Me.Frame2.Controls.Add(Me.txTipoDocumento)
        Me.Frame2.Controls.Add(Me.Label26)
        Me.Frame2.Controls.Add(Me.Label24)
        Me.Frame2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(16, 72)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Size = New System.Drawing.Size(617, 189)
        Me.Frame2.TabIndex = 87
        Me.Frame2.TabStop = false
        Me.Frame2.Text = "Detalhamento da Alteração de Lotação"
        '
        'txtObservacaoDoc
        '
        Me.txtObservacaoDoc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtObservacaoDoc.Location = New System.Drawing.Point(8, 80)
        Me.txtObservacaoDoc.MaxLength = 250
        Me.txtObservacaoDoc.Multiline = true
        Me.txtObservacaoDoc.Name = "txtObservacaoDoc"
        Me.txtObservacaoDoc.Size = New System.Drawing.Size(600, 97)
        Me.txtObservacaoDoc.TabIndex = 96
        '
        'lblTipoDocumento
        '
        Me.lblTipoDocumento.BackColor = System.Drawing.SystemColors.Control
        Me.lblTipoDocumento.BackStyle = VBLibrary.VB6BackStyleConstants.VB6Transparent
        Me.lblTipoDocumento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTipoDocumento.ForeColor = System.Drawing.Color.Blue
        Me.lblTipoDocumento.Location = New System.Drawing.Point(75, 42)
        Me.lblTipoDocumento.Name = "lblTipoDocumento"
        Me.lblTipoDocumento.Size = New System.Drawing.Size(537, 16)
        Me.lblTipoDocumento.TabIndex = 97
        Me.lblTipoDocumento.Text = "lblTipoDocumento"
        '
        'cmdPList_018
        '
        Me.cmdPList_018.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPList_018.DisabledPicture = CType(resources.GetObject("cmdPList_018.DisabledPicture"),System.Drawing.Image)
        Me.cmdPList_018.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPList_018.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPList_018.Location = New System.Drawing.Point(48, 39)
        Me.cmdPList_018.Name = "cmdPList_018"
        Me.cmdPList_018.Picture = CType(resources.GetObject("cmdPList_018.Picture"),System.Drawing.Image)
        Me.cmdPList_018.Size = New System.Drawing.Size(24, 22)
        Me.cmdPList_018.TabIndex = 94
        Me.cmdPList_018.Text = "..."
        Me.cmdPList_018.UseVisualStyleBackColor = false
        '
        'txTipoDocumento
        '
        Me.txTipoDocumento.Enabled = false
        Me.txTipoDocumento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txTipoDocumento.Location = New System.Drawing.Point(8, 40)
        Me.txTipoDocumento.MaxLength = 70
        Me.txTipoDocumento.Name = "txTipoDocumento"
        Me.txTipoDocumento.ReadOnly = true
        Me.txTipoDocumento.Size = New System.Drawing.Size(37, 20)
        Me.txTipoDocumento.TabIndex = 93
        Me.txTipoDocumento.TabStop = false
        '
        'Label26
        '
        Me.Label26.Appearance = VBLibrary.VB6AppearanceConstants.VB6Flat
        Me.Label26.AutoSize = true
        Me.Label26.BackColor = System.Drawing.SystemColors.Window
        Me.Label26.BackStyle = VBLibrary.VB6BackStyleConstants.VB6Transparent
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label26.Location = New System.Drawing.Point(4, 23)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(116, 13)
        Me.Label26.TabIndex = 89
        Me.Label26.Text = "Tipo de Movimentação"
        '
        'Label24
        '
        Me.Label24.Appearance = VBLibrary.VB6AppearanceConstants.VB6Flat
        Me.Label24.AutoSize = true
        Me.Label24.BackColor = System.Drawing.SystemColors.Window
        Me.Label24.BackStyle = VBLibrary.VB6BackStyleConstants.VB6Transparent
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label24.Location = New System.Drawing.Point(5, 64)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(65, 13)
        Me.Label24.TabIndex = 88
        Me.Label24.Text = "Observação"
        '
        'txNumeroDocumento
        '
        Me.txNumeroDocumento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txNumeroDocumento.Location = New System.Drawing.Point(135, 28)
        Me.txNumeroDocumento.MaxLength = 40
        Me.txNumeroDocumento.Name = "txNumeroDocumento"
        Me.txNumeroDocumento.Size = New System.Drawing.Size(221, 20)
        Me.txNumeroDocumento.TabIndex = 90
        Me.txNumeroDocumento.TabStop = false
        '
        'Picture1
        '
        Me.Picture1.AutoRedraw = true
        Me.Picture1.AutoSize = true
        Me.Picture1.BackColor = System.Drawing.SystemColors.Window
        Me.Picture1.BorderStyle = VBLibrary.VB6BorderStyleConstants.VB6FixedSingle
        Me.Picture1.Controls.Add(Me.Label1)
        Me.Picture1.Controls.Add(Me.Label17)
        Me.Picture1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Picture1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(0, 0)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.Size = New System.Drawing.Size(1284, 49)
        Me.Picture1.TabIndex = 7
        '
        'Label1
        '
        Me.Label1.AutoSize = true
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.BackStyle = VBLibrary.VB6BackStyleConstants.VB6Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(8, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(89, 13)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Movimentação"
        '
        'Label17
        '
        Me.Label17.AutoSize = true
        Me.Label17.BackColor = System.Drawing.SystemColors.Control
        Me.Label17.BackStyle = VBLibrary.VB6BackStyleConstants.VB6Transparent
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(24, 24)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(205, 13)
        Me.Label17.TabIndex = 9
        Me.Label17.Text = "Rotina de transferência de colaboradores."
        '
        'chkGeraHist
        '
        Me.chkGeraHist.BackColor = System.Drawing.SystemColors.Control
        Me.chkGeraHist.Checked = true
        Me.chkGeraHist.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkGeraHist.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGeraHist.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkGeraHist.Location = New System.Drawing.Point(8, 534)
        Me.chkGeraHist.Name = "chkGeraHist"
        Me.chkGeraHist.Size = New System.Drawing.Size(345, 17)
        Me.chkGeraHist.TabIndex = 6
        Me.chkGeraHist.Text = "Gera históricos de movimentação (filial, gps, lotação e horário)"
        Me.chkGeraHist.UseVisualStyleBackColor = false
        '
        'chkPresCont
        '
        Me.chkPresCont.BackColor = System.Drawing.SystemColors.Control
        Me.chkPresCont.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPresCont.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPresCont.Location = New System.Drawing.Point(368, 534)
        Me.chkPresCont.Name = "chkPresCont"
        Me.chkPresCont.Size = New System.Drawing.Size(225, 17)
        Me.chkPresCont.TabIndex = 5
        Me.chkPresCont.Text = "Preserva conteúdo dos campos da tela"
        Me.chkPresCont.UseVisualStyleBackColor = false
        '
        'CRMATR1
        '
        Me.CRMATR1.BackColor = System.Drawing.SystemColors.Control
        Me.CRMATR1.BackStyle = VBLibrary.VB6BackStyleConstants.VB6Transparent
        Me.CRMATR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRMATR1.Location = New System.Drawing.Point(8, 84)
        Me.CRMATR1.MaximumSize = New System.Drawing.Size(694, 98)
        Me.CRMATR1.MinimumSize = New System.Drawing.Size(414, 76)
        Me.CRMATR1.Name = "CRMATR1"
        Me.CRMATR1.ScaleMode = VBLibrary.VBRUN.ScaleModeConstants.vbPixels
        Me.CRMATR1.Size = New System.Drawing.Size(644, 76)
        Me.CRMATR1.TabIndex = 4
        '
        'cmdOper_000
        '
        Me.cmdOper_000.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOper_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOper_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOper_000.Location = New System.Drawing.Point(288, 532)
        Me.cmdOper_000.Name = "cmdOper_000"
        Me.cmdOper_000.Size = New System.Drawing.Size(73, 22)
        Me.cmdOper_000.TabIndex = 3
        Me.cmdOper_000.Text = "&Sai"
        Me.cmdOper_000.UseVisualStyleBackColor = false
        Me.cmdOper_000.Visible = false
        '
        'cmdOper_004
        '
        Me.cmdOper_004.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOper_004.Enabled = false
        Me.cmdOper_004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOper_004.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOper_004.Location = New System.Drawing.Point(288, 532)
        Me.cmdOper_004.Name = "cmdOper_004"
        Me.cmdOper_004.Size = New System.Drawing.Size(73, 22)
        Me.cmdOper_004.TabIndex = 0
        Me.cmdOper_004.Text = "&Salva"
        Me.cmdOper_004.UseVisualStyleBackColor = false
        Me.cmdOper_004.Visible = false
        '
        'cmdOper_001
        '
        Me.cmdOper_001.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOper_001.Enabled = false
        Me.cmdOper_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOper_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOper_001.Location = New System.Drawing.Point(288, 532)
        Me.cmdOper_001.Name = "cmdOper_001"
        Me.cmdOper_001.Size = New System.Drawing.Size(73, 22)
        Me.cmdOper_001.TabIndex = 2
        Me.cmdOper_001.Text = "&Inclui"
        Me.cmdOper_001.UseVisualStyleBackColor = false
        Me.cmdOper_001.Visible = false
        '
        'cmdOper_003
        '
        Me.cmdOper_003.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOper_003.Enabled = false
        Me.cmdOper_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOper_003.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOper_003.Location = New System.Drawing.Point(288, 532)
        Me.cmdOper_003.Name = "cmdOper_003"
        Me.cmdOper_003.Size = New System.Drawing.Size(73, 22)
        Me.cmdOper_003.TabIndex = 1
        Me.cmdOper_003.Text = "&Cancela"
        Me.cmdOper_003.UseVisualStyleBackColor = false
        Me.cmdOper_003.Visible = false
        '
        'CRTBAR1
        '
        Me.CRTBAR1.Align = VBLibrary.VBRUN.AlignConstants.vbAlignTop
        Me.CRTBAR1.BackColor = System.Drawing.SystemColors.Control
        Me.CRTBAR1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CRTBAR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRTBAR1.Location = New System.Drawing.Point(0, 49)
        Me.CRTBAR1.Name = "CRTBAR1"
        Me.CRTBAR1.Size = New System.Drawing.Size(1284, 39)
        Me.CRTBAR1.TabIndex = 10
        '
        'fMovimento
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSize = true
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BorderStyle = VBLibrary.VBRUN.FormBorderStyleConstants.vbFixedSingle
        Me.ClientSize = New System.Drawing.Size(1284, 557)
        Me.Controls.Add(Me.CRTBAR1)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.frNovoSuperv)
        Me.Controls.Add(Me.SSTab1)
        Me.Controls.Add(Me.chkGeraHist)
        Me.Controls.Add(Me.chkPresCont)
        Me.Controls.Add(Me.CRMATR1)
        Me.Controls.Add(Me.cmdOper_000)
        Me.Controls.Add(Me.cmdOper_004)
        Me.Controls.Add(Me.cmdOper_001)
        Me.Controls.Add(Me.cmdOper_003)
        Me.HelpContextID = 40202000
        Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(8, 71)
        Me.MaxButton = false
        Me.MDIChild = true
        Me.Name = "fMovimento"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Tag = "4302000"
        Me.Text = "Movimentação"
        Me.frNovoSuperv.ResumeLayout(false)
        Me.frNovoSuperv.PerformLayout
        CType(Me.grSupervisor,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.SSTab1,System.ComponentModel.ISupportInitialize).EndInit
        Me.SSTab1.ResumeLayout(false)
        Me.SSTab1_TabPage0.ResumeLayout(false)
        Me.SSTab1_TabPage0.PerformLayout
        Me.Frame1.ResumeLayout(false)
        Me.Frame1.PerformLayout
        Me.frAltNroReg.ResumeLayout(false)
        Me.frAltNroReg.PerformLayout
        Me.Frame3.ResumeLayout(false)
        Me.Frame3.PerformLayout
        Me.frDestino.ResumeLayout(false)
        Me.frDestino.PerformLayout
        Me.frLocEfet.ResumeLayout(false)
        Me.frLocEfet.PerformLayout
        CType(Me.PL1,System.ComponentModel.ISupportInitialize).EndInit
        Me.SSTab1_TabPage1.ResumeLayout(false)
        Me.SSTab1_TabPage1.PerformLayout
        Me.Frame2.ResumeLayout(false)
        Me.Frame2.PerformLayout
        CType(Me.Picture1,System.ComponentModel.ISupportInitialize).EndInit
        Me.Picture1.ResumeLayout(false)
        Me.Picture1.PerformLayout
        CType(Me.CRMATR1,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.CRTBAR1,System.ComponentModel.ISupportInitialize).EndInit
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub
End Class
