Partial Class f76ManutCmpExtensao
    Inherits VBLibrary.VB6Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f76ManutCmpExtensao))
        Me.SSTab2 = New VBLibrary.VB6SSTab()
        Me.SSTab2_TabPage0 = New System.Windows.Forms.TabPage()
        Me.Frame1 = New VBLibrary.VB6Frame()
        Me.opSituacao_000 = New VBLibrary.VB6OptionButton()
        Me.opSituacao_001 = New VBLibrary.VB6OptionButton()
        Me.opSituacao_002 = New VBLibrary.VB6OptionButton()
        Me.Frame2 = New VBLibrary.VB6Frame()
        Me.opOrdem_000 = New VBLibrary.VB6OptionButton()
        Me.opOrdem_001 = New VBLibrary.VB6OptionButton()
        Me.txCodGPS = New VBLibrary.VB6TextBox()
        Me.cmdPList_015 = New VBLibrary.VB6CommandButton()
        Me.cbCond = New VBLibrary.VB6ComboBox()
        Me.txTpContr = New VBLibrary.VB6TextBox()
        Me.cmdPList_000 = New VBLibrary.VB6CommandButton()
        Me.cbTpPes = New VBLibrary.VB6ComboBox()
        Me.cbFilial = New VBLibrary.VB6ComboBox()
        Me.txeDataAdmissao = New VBLibrary.VB6MaskEdBox()
        Me.Label4 = New VBLibrary.VB6Label()
        Me.lblGPS = New VBLibrary.VB6Label()
        Me.Label13 = New VBLibrary.VB6Label()
        Me.Label11 = New VBLibrary.VB6Label()
        Me.Label6 = New VBLibrary.VB6Label()
        Me.Label1 = New VBLibrary.VB6Label()
        Me.SSTab2_TabPage1 = New System.Windows.Forms.TabPage()
        Me.lstLotac = New VBLibrary.VB6CheckedListBox()
        Me.cmdSelLotacTodos = New VBLibrary.VB6CommandButton()
        Me.cmdDesmLotacTodos = New VBLibrary.VB6CommandButton()
        Me.SSTab2_TabPage2 = New System.Windows.Forms.TabPage()
        Me.lstCargo = New VBLibrary.VB6CheckedListBox()
        Me.cmdSelCrgTodos = New VBLibrary.VB6CommandButton()
        Me.cmdDesmCrgTodos = New VBLibrary.VB6CommandButton()
        Me.SSTab2_TabPage3 = New System.Windows.Forms.TabPage()
        Me.Label12 = New VBLibrary.VB6Label()
        Me.Label3 = New VBLibrary.VB6Label()
        Me.CRMATR1 = New CRSelMat80.CRMATR()
        Me.List1 = New VBLibrary.VB6ListBox()
        Me.cmdInicialFiltros = New VBLibrary.VB6CommandButton()
        Me.cmdExecSelec = New VBLibrary.VB6CommandButton()
        Me.PL1 = New CRPLst80.PL()
        Me.SSTab1 = New VBLibrary.VB6SSTab()
        Me.SSTab1_TabPage0 = New System.Windows.Forms.TabPage()
        Me.frCmpExt = New VBLibrary.VB6Frame()
        Me.frEdicao = New VBLibrary.VB6Frame()
        Me.txNroParam = New VBLibrary.VB6TextBox()
        Me.txDenom = New VBLibrary.VB6TextBox()
        Me.txNumero = New VBLibrary.VB6TextBox()
        Me.txInteiro = New VBLibrary.VB6TextBox()
        Me.txCadeia = New VBLibrary.VB6TextBox()
        Me.cbEnumeracao = New VBLibrary.VB6ComboBox()
        Me.Frame3 = New VBLibrary.VB6Frame()
        Me.cbTipoCampo = New VBLibrary.VB6ComboBox()
        Me.txeData = New VBLibrary.VB6MaskEdBox()
        Me.lblDec = New VBLibrary.VB6Label()
        Me.Label7 = New VBLibrary.VB6Label()
        Me.Label2 = New VBLibrary.VB6Label()
        Me.CRTBAR1 = New CRToolBar80.CRTBAR()
        Me.grCot = New VBLibrary.VB6MSFlexGrid()
        Me.stBar_Control = New System.Windows.Forms.StatusStrip()
        Me.stBar_Panel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.stBar_Panel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.stBar_Panel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.SSTab1_TabPage1 = New System.Windows.Forms.TabPage()
        Me.Frame4 = New VBLibrary.VB6Frame()
        Me.frESMatrESocial = New VBLibrary.VB6Frame()
        Me.cmdSalvaMatr = New VBLibrary.VB6CommandButton()
        Me.txCampo_074 = New VBLibrary.VB6TextBox()
        Me.SstBar2_Control = New System.Windows.Forms.StatusStrip()
        Me.SstBar2_Panel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.SstBar2_Panel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.SstBar2_Panel3 = New System.Windows.Forms.ToolStripStatusLabel()
        CType(Me.SSTab2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SSTab2.SuspendLayout()
        Me.SSTab2_TabPage0.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.SSTab2_TabPage1.SuspendLayout()
        Me.SSTab2_TabPage2.SuspendLayout()
        Me.SSTab2_TabPage3.SuspendLayout()
        CType(Me.CRMATR1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PL1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SSTab1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SSTab1.SuspendLayout()
        Me.SSTab1_TabPage0.SuspendLayout()
        Me.frCmpExt.SuspendLayout()
        Me.frEdicao.SuspendLayout()
        Me.Frame3.SuspendLayout()
        CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grCot, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.stBar_Control.SuspendLayout()
        Me.SSTab1_TabPage1.SuspendLayout()
        Me.Frame4.SuspendLayout()
        Me.frESMatrESocial.SuspendLayout()
        Me.SstBar2_Control.SuspendLayout()
        Me.SuspendLayout()
        '
        'SSTab2
        '
        Me.SSTab2.Controls.Add(Me.SSTab2_TabPage0)
        Me.SSTab2.Controls.Add(Me.SSTab2_TabPage1)
        Me.SSTab2.Controls.Add(Me.SSTab2_TabPage2)
        Me.SSTab2.Controls.Add(Me.SSTab2_TabPage3)
        Me.SSTab2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab2.ItemSize = New System.Drawing.Size(62, 20)
        Me.SSTab2.Location = New System.Drawing.Point(364, 8)
        Me.SSTab2.Multiline = True
        Me.SSTab2.Name = "SSTab2"
        Me.SSTab2.SelectedIndex = 0
        Me.SSTab2.ShowToolTips = True
        Me.SSTab2.Size = New System.Drawing.Size(548, 188)
        Me.SSTab2.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
        Me.SSTab2.Tab = 0
        Me.SSTab2.TabCaptionAlignment = System.Drawing.StringAlignment.Center
        Me.SSTab2.TabIndex = 3
        Me.SSTab2.TabMaxWidth = 0!
        '
        'SSTab2_TabPage0
        '
        Me.SSTab2_TabPage0.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab2_TabPage0.Controls.Add(Me.Frame1)
        Me.SSTab2_TabPage0.Controls.Add(Me.Frame2)
        Me.SSTab2_TabPage0.Controls.Add(Me.txCodGPS)
        Me.SSTab2_TabPage0.Controls.Add(Me.cmdPList_015)
        Me.SSTab2_TabPage0.Controls.Add(Me.cbCond)
        Me.SSTab2_TabPage0.Controls.Add(Me.txTpContr)
        Me.SSTab2_TabPage0.Controls.Add(Me.cmdPList_000)
        Me.SSTab2_TabPage0.Controls.Add(Me.cbTpPes)
        Me.SSTab2_TabPage0.Controls.Add(Me.cbFilial)
        Me.SSTab2_TabPage0.Controls.Add(Me.txeDataAdmissao)
        Me.SSTab2_TabPage0.Controls.Add(Me.Label4)
        Me.SSTab2_TabPage0.Controls.Add(Me.lblGPS)
        Me.SSTab2_TabPage0.Controls.Add(Me.Label13)
        Me.SSTab2_TabPage0.Controls.Add(Me.Label11)
        Me.SSTab2_TabPage0.Controls.Add(Me.Label6)
        Me.SSTab2_TabPage0.Controls.Add(Me.Label1)
        Me.SSTab2_TabPage0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab2_TabPage0.Location = New System.Drawing.Point(4, 24)
        Me.SSTab2_TabPage0.Name = "SSTab2_TabPage0"
        Me.SSTab2_TabPage0.Size = New System.Drawing.Size(540, 160)
        Me.SSTab2_TabPage0.TabIndex = 0
        Me.SSTab2_TabPage0.Text = "Parâmetros de Seleção"
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.opSituacao_000)
        Me.Frame1.Controls.Add(Me.opSituacao_001)
        Me.Frame1.Controls.Add(Me.opSituacao_002)
        Me.Frame1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(92, 120)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Size = New System.Drawing.Size(230, 36)
        Me.Frame1.TabIndex = 47
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Situação"
        '
        'opSituacao_000
        '
        Me.opSituacao_000.BackColor = System.Drawing.SystemColors.Control
        Me.opSituacao_000.Checked = True
        Me.opSituacao_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opSituacao_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opSituacao_000.Location = New System.Drawing.Point(14, 16)
        Me.opSituacao_000.Name = "opSituacao_000"
        Me.opSituacao_000.Size = New System.Drawing.Size(57, 16)
        Me.opSituacao_000.TabIndex = 50
        Me.opSituacao_000.TabStop = True
        Me.opSituacao_000.Text = "Ativos"
        Me.opSituacao_000.UseVisualStyleBackColor = False
        '
        'opSituacao_001
        '
        Me.opSituacao_001.BackColor = System.Drawing.SystemColors.Control
        Me.opSituacao_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opSituacao_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opSituacao_001.Location = New System.Drawing.Point(76, 16)
        Me.opSituacao_001.Name = "opSituacao_001"
        Me.opSituacao_001.Size = New System.Drawing.Size(81, 16)
        Me.opSituacao_001.TabIndex = 49
        Me.opSituacao_001.TabStop = True
        Me.opSituacao_001.Text = "Desligados"
        Me.opSituacao_001.UseVisualStyleBackColor = False
        '
        'opSituacao_002
        '
        Me.opSituacao_002.BackColor = System.Drawing.SystemColors.Control
        Me.opSituacao_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opSituacao_002.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opSituacao_002.Location = New System.Drawing.Point(160, 16)
        Me.opSituacao_002.Name = "opSituacao_002"
        Me.opSituacao_002.Size = New System.Drawing.Size(61, 16)
        Me.opSituacao_002.TabIndex = 48
        Me.opSituacao_002.TabStop = True
        Me.opSituacao_002.Text = "Todos"
        Me.opSituacao_002.UseVisualStyleBackColor = False
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.opOrdem_000)
        Me.Frame2.Controls.Add(Me.opOrdem_001)
        Me.Frame2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(328, 120)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Size = New System.Drawing.Size(201, 36)
        Me.Frame2.TabIndex = 44
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "Ordem de Exibição"
        '
        'opOrdem_000
        '
        Me.opOrdem_000.BackColor = System.Drawing.SystemColors.Control
        Me.opOrdem_000.Checked = True
        Me.opOrdem_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opOrdem_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opOrdem_000.Location = New System.Drawing.Point(16, 16)
        Me.opOrdem_000.Name = "opOrdem_000"
        Me.opOrdem_000.Size = New System.Drawing.Size(84, 16)
        Me.opOrdem_000.TabIndex = 46
        Me.opOrdem_000.TabStop = True
        Me.opOrdem_000.Text = "Alfabética"
        Me.opOrdem_000.UseVisualStyleBackColor = False
        '
        'opOrdem_001
        '
        Me.opOrdem_001.BackColor = System.Drawing.SystemColors.Control
        Me.opOrdem_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opOrdem_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opOrdem_001.Location = New System.Drawing.Point(112, 16)
        Me.opOrdem_001.Name = "opOrdem_001"
        Me.opOrdem_001.Size = New System.Drawing.Size(80, 16)
        Me.opOrdem_001.TabIndex = 45
        Me.opOrdem_001.TabStop = True
        Me.opOrdem_001.Text = "Matrícula"
        Me.opOrdem_001.UseVisualStyleBackColor = False
        '
        'txCodGPS
        '
        Me.txCodGPS.Enabled = False
        Me.txCodGPS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCodGPS.Location = New System.Drawing.Point(92, 96)
        Me.txCodGPS.MaxLength = 4
        Me.txCodGPS.Name = "txCodGPS"
        Me.txCodGPS.Size = New System.Drawing.Size(49, 20)
        Me.txCodGPS.TabIndex = 24
        Me.txCodGPS.TabStop = False
        '
        'cmdPList_015
        '
        Me.cmdPList_015.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPList_015.DisabledPicture = CType(resources.GetObject("cmdPList_015.DisabledPicture"), System.Drawing.Image)
        Me.cmdPList_015.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPList_015.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPList_015.Location = New System.Drawing.Point(144, 95)
        Me.cmdPList_015.Name = "cmdPList_015"
        Me.cmdPList_015.Picture = CType(resources.GetObject("cmdPList_015.Picture"), System.Drawing.Image)
        Me.cmdPList_015.Size = New System.Drawing.Size(24, 22)
        Me.cmdPList_015.TabIndex = 23
        Me.cmdPList_015.Text = "..."
        Me.cmdPList_015.UseVisualStyleBackColor = False
        '
        'cbCond
        '
        Me.cbCond.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCond.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbCond.Location = New System.Drawing.Point(92, 68)
        Me.cbCond.Name = "cbCond"
        Me.cbCond.Size = New System.Drawing.Size(117, 21)
        Me.cbCond.Style = VBLibrary.VBRUN.ComboBoxConstants.vbComboDropdownList
        Me.cbCond.TabIndex = 14
        '
        'txTpContr
        '
        Me.txTpContr.BackColor = System.Drawing.Color.White
        Me.txTpContr.Enabled = False
        Me.txTpContr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txTpContr.ForeColor = System.Drawing.Color.Black
        Me.txTpContr.Location = New System.Drawing.Point(396, 45)
        Me.txTpContr.Name = "txTpContr"
        Me.txTpContr.Size = New System.Drawing.Size(57, 20)
        Me.txTpContr.TabIndex = 13
        Me.txTpContr.Tag = "TIPCONTR"
        '
        'cmdPList_000
        '
        Me.cmdPList_000.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPList_000.DisabledPicture = CType(resources.GetObject("cmdPList_000.DisabledPicture"), System.Drawing.Image)
        Me.cmdPList_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPList_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPList_000.Location = New System.Drawing.Point(456, 44)
        Me.cmdPList_000.Name = "cmdPList_000"
        Me.cmdPList_000.Picture = CType(resources.GetObject("cmdPList_000.Picture"), System.Drawing.Image)
        Me.cmdPList_000.Size = New System.Drawing.Size(24, 22)
        Me.cmdPList_000.TabIndex = 12
        Me.cmdPList_000.Text = "..."
        Me.cmdPList_000.UseVisualStyleBackColor = False
        '
        'cbTpPes
        '
        Me.cbTpPes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTpPes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTpPes.Location = New System.Drawing.Point(92, 40)
        Me.cbTpPes.Name = "cbTpPes"
        Me.cbTpPes.Size = New System.Drawing.Size(203, 21)
        Me.cbTpPes.Style = VBLibrary.VBRUN.ComboBoxConstants.vbComboDropdownList
        Me.cbTpPes.TabIndex = 11
        '
        'cbFilial
        '
        Me.cbFilial.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbFilial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFilial.Location = New System.Drawing.Point(92, 12)
        Me.cbFilial.Name = "cbFilial"
        Me.cbFilial.Size = New System.Drawing.Size(435, 21)
        Me.cbFilial.Style = VBLibrary.VBRUN.ComboBoxConstants.vbComboDropdownList
        Me.cbFilial.TabIndex = 10
        '
        'txeDataAdmissao
        '
        Me.txeDataAdmissao.AllowPromptAsInput = False
        Me.txeDataAdmissao.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
        Me.txeDataAdmissao.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeDataAdmissao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeDataAdmissao.HidePromptOnLeave = True
        Me.txeDataAdmissao.Location = New System.Drawing.Point(216, 68)
        Me.txeDataAdmissao.Mask = "##/##/####"
        Me.txeDataAdmissao.Name = "txeDataAdmissao"
        Me.txeDataAdmissao.ResetOnPrompt = False
        Me.txeDataAdmissao.ResetOnSpace = False
        Me.txeDataAdmissao.Size = New System.Drawing.Size(81, 20)
        Me.txeDataAdmissao.TabIndex = 15
        Me.txeDataAdmissao.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(59, 99)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(29, 13)
        Me.Label4.TabIndex = 26
        Me.Label4.Text = "GPS"
        '
        'lblGPS
        '
        Me.lblGPS.BackColor = System.Drawing.SystemColors.Control
        Me.lblGPS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGPS.ForeColor = System.Drawing.Color.Blue
        Me.lblGPS.Location = New System.Drawing.Point(171, 100)
        Me.lblGPS.Name = "lblGPS"
        Me.lblGPS.Size = New System.Drawing.Size(249, 13)
        Me.lblGPS.TabIndex = 25
        Me.lblGPS.Text = "lblGPS"
        '
        'Label13
        '
        Me.Label13.Appearance = CType(0, VBLibrary.VB6AppearanceConstants)
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.SystemColors.Window
        Me.Label13.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label13.Location = New System.Drawing.Point(306, 48)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(86, 13)
        Me.Label13.TabIndex = 19
        Me.Label13.Text = "Tipo de Contrato"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.SystemColors.Control
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(9, 43)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(81, 13)
        Me.Label11.TabIndex = 18
        Me.Label11.Text = "Tipo de Pessoa"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(63, 15)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(27, 13)
        Me.Label6.TabIndex = 17
        Me.Label6.Text = "Filial"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(38, 71)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(52, 13)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "Admissão"
        '
        'SSTab2_TabPage1
        '
        Me.SSTab2_TabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab2_TabPage1.Controls.Add(Me.lstLotac)
        Me.SSTab2_TabPage1.Controls.Add(Me.cmdSelLotacTodos)
        Me.SSTab2_TabPage1.Controls.Add(Me.cmdDesmLotacTodos)
        Me.SSTab2_TabPage1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab2_TabPage1.Location = New System.Drawing.Point(4, 24)
        Me.SSTab2_TabPage1.Name = "SSTab2_TabPage1"
        Me.SSTab2_TabPage1.Size = New System.Drawing.Size(540, 160)
        Me.SSTab2_TabPage1.TabIndex = 1
        Me.SSTab2_TabPage1.Text = "Lotações"
        '
        'lstLotac
        '
        Me.lstLotac.CheckOnClick = True
        Me.lstLotac.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstLotac.ItemDataValues = "lstLotac\r0"
        Me.lstLotac.Location = New System.Drawing.Point(16, 8)
        Me.lstLotac.Name = "lstLotac"
        Me.lstLotac.Size = New System.Drawing.Size(317, 139)
        Me.lstLotac.TabIndex = 4
        '
        'cmdSelLotacTodos
        '
        Me.cmdSelLotacTodos.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSelLotacTodos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSelLotacTodos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSelLotacTodos.Location = New System.Drawing.Point(356, 98)
        Me.cmdSelLotacTodos.Name = "cmdSelLotacTodos"
        Me.cmdSelLotacTodos.Size = New System.Drawing.Size(109, 22)
        Me.cmdSelLotacTodos.TabIndex = 5
        Me.cmdSelLotacTodos.Text = "&Seleciona Todos"
        Me.cmdSelLotacTodos.UseVisualStyleBackColor = False
        '
        'cmdDesmLotacTodos
        '
        Me.cmdDesmLotacTodos.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDesmLotacTodos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDesmLotacTodos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDesmLotacTodos.Location = New System.Drawing.Point(356, 126)
        Me.cmdDesmLotacTodos.Name = "cmdDesmLotacTodos"
        Me.cmdDesmLotacTodos.Size = New System.Drawing.Size(109, 22)
        Me.cmdDesmLotacTodos.TabIndex = 6
        Me.cmdDesmLotacTodos.Text = "&Desmarca Todos"
        Me.cmdDesmLotacTodos.UseVisualStyleBackColor = False
        '
        'SSTab2_TabPage2
        '
        Me.SSTab2_TabPage2.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab2_TabPage2.Controls.Add(Me.lstCargo)
        Me.SSTab2_TabPage2.Controls.Add(Me.cmdSelCrgTodos)
        Me.SSTab2_TabPage2.Controls.Add(Me.cmdDesmCrgTodos)
        Me.SSTab2_TabPage2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab2_TabPage2.Location = New System.Drawing.Point(4, 24)
        Me.SSTab2_TabPage2.Name = "SSTab2_TabPage2"
        Me.SSTab2_TabPage2.Size = New System.Drawing.Size(540, 160)
        Me.SSTab2_TabPage2.TabIndex = 2
        Me.SSTab2_TabPage2.Text = "Cargos"
        '
        'lstCargo
        '
        Me.lstCargo.CheckOnClick = True
        Me.lstCargo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstCargo.ItemDataValues = "lstCargo\r0"
        Me.lstCargo.Location = New System.Drawing.Point(16, 8)
        Me.lstCargo.Name = "lstCargo"
        Me.lstCargo.Size = New System.Drawing.Size(317, 139)
        Me.lstCargo.TabIndex = 7
        '
        'cmdSelCrgTodos
        '
        Me.cmdSelCrgTodos.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSelCrgTodos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSelCrgTodos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSelCrgTodos.Location = New System.Drawing.Point(356, 98)
        Me.cmdSelCrgTodos.Name = "cmdSelCrgTodos"
        Me.cmdSelCrgTodos.Size = New System.Drawing.Size(109, 22)
        Me.cmdSelCrgTodos.TabIndex = 8
        Me.cmdSelCrgTodos.Text = "&Seleciona Todos"
        Me.cmdSelCrgTodos.UseVisualStyleBackColor = False
        '
        'cmdDesmCrgTodos
        '
        Me.cmdDesmCrgTodos.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDesmCrgTodos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDesmCrgTodos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDesmCrgTodos.Location = New System.Drawing.Point(356, 126)
        Me.cmdDesmCrgTodos.Name = "cmdDesmCrgTodos"
        Me.cmdDesmCrgTodos.Size = New System.Drawing.Size(109, 22)
        Me.cmdDesmCrgTodos.TabIndex = 9
        Me.cmdDesmCrgTodos.Text = "&Desmarca Todos"
        Me.cmdDesmCrgTodos.UseVisualStyleBackColor = False
        '
        'SSTab2_TabPage3
        '
        Me.SSTab2_TabPage3.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab2_TabPage3.Controls.Add(Me.Label12)
        Me.SSTab2_TabPage3.Controls.Add(Me.Label3)
        Me.SSTab2_TabPage3.Controls.Add(Me.CRMATR1)
        Me.SSTab2_TabPage3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab2_TabPage3.Location = New System.Drawing.Point(4, 24)
        Me.SSTab2_TabPage3.Name = "SSTab2_TabPage3"
        Me.SSTab2_TabPage3.Size = New System.Drawing.Size(540, 160)
        Me.SSTab2_TabPage3.TabIndex = 3
        Me.SSTab2_TabPage3.Text = "Colaborador Específico"
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.SystemColors.Control
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Blue
        Me.Label12.Location = New System.Drawing.Point(16, 128)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(441, 16)
        Me.Label12.TabIndex = 21
        Me.Label12.Text = "Seleciona somente o colaborador acima informado."
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(16, 12)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(126, 15)
        Me.Label3.TabIndex = 22
        Me.Label3.Text = "Colaborador Específico"
        '
        'CRMATR1
        '
        Me.CRMATR1.BackColor = System.Drawing.SystemColors.Control
        Me.CRMATR1.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.CRMATR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRMATR1.Location = New System.Drawing.Point(16, 24)
        Me.CRMATR1.MaximumSize = New System.Drawing.Size(694, 98)
        Me.CRMATR1.MinimumSize = New System.Drawing.Size(414, 76)
        Me.CRMATR1.Name = "CRMATR1"
        Me.CRMATR1.ScaleMode = VBLibrary.VBRUN.ScaleModeConstants.vbPixels
        Me.CRMATR1.Size = New System.Drawing.Size(414, 98)
        Me.CRMATR1.TabIndex = 20
        '
        'List1
        '
        Me.List1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.List1.Location = New System.Drawing.Point(8, 10)
        Me.List1.Name = "List1"
        Me.List1.Size = New System.Drawing.Size(346, 589)
        Me.List1.TabIndex = 0
        '
        'cmdInicialFiltros
        '
        Me.cmdInicialFiltros.BackColor = System.Drawing.SystemColors.Control
        Me.cmdInicialFiltros.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdInicialFiltros.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdInicialFiltros.Location = New System.Drawing.Point(709, 200)
        Me.cmdInicialFiltros.Name = "cmdInicialFiltros"
        Me.cmdInicialFiltros.Size = New System.Drawing.Size(93, 22)
        Me.cmdInicialFiltros.TabIndex = 2
        Me.cmdInicialFiltros.Text = "Inicializa Filtros"
        Me.cmdInicialFiltros.UseVisualStyleBackColor = False
        '
        'cmdExecSelec
        '
        Me.cmdExecSelec.BackColor = System.Drawing.SystemColors.Control
        Me.cmdExecSelec.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExecSelec.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdExecSelec.Location = New System.Drawing.Point(806, 200)
        Me.cmdExecSelec.Name = "cmdExecSelec"
        Me.cmdExecSelec.Size = New System.Drawing.Size(103, 22)
        Me.cmdExecSelec.TabIndex = 1
        Me.cmdExecSelec.Text = "Executa Seleção"
        Me.cmdExecSelec.UseVisualStyleBackColor = False
        '
        'PL1
        '
        Me.PL1.BackColor = System.Drawing.SystemColors.Control
        Me.PL1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PL1.InvisibleAtRuntime = True
        Me.PL1.KeyPreview = True
        Me.PL1.Location = New System.Drawing.Point(492, 196)
        Me.PL1.Name = "PL1"
        Me.PL1.Size = New System.Drawing.Size(22, 22)
        Me.PL1.TabIndex = 28
        '
        'SSTab1
        '
        Me.SSTab1.Controls.Add(Me.SSTab1_TabPage0)
        Me.SSTab1.Controls.Add(Me.SSTab1_TabPage1)
        Me.SSTab1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1.ItemSize = New System.Drawing.Size(62, 20)
        Me.SSTab1.Location = New System.Drawing.Point(363, 224)
        Me.SSTab1.Multiline = True
        Me.SSTab1.Name = "SSTab1"
        Me.SSTab1.SelectedIndex = 0
        Me.SSTab1.ShowToolTips = True
        Me.SSTab1.Size = New System.Drawing.Size(549, 378)
        Me.SSTab1.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
        Me.SSTab1.Tab = 1
        Me.SSTab1.TabCaptionAlignment = System.Drawing.StringAlignment.Center
        Me.SSTab1.TabIndex = 35
        Me.SSTab1.TabMaxWidth = 0!
        '
        'SSTab1_TabPage0
        '
        Me.SSTab1_TabPage0.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab1_TabPage0.Controls.Add(Me.frCmpExt)
        Me.SSTab1_TabPage0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1_TabPage0.Location = New System.Drawing.Point(4, 24)
        Me.SSTab1_TabPage0.Name = "SSTab1_TabPage0"
        Me.SSTab1_TabPage0.Size = New System.Drawing.Size(541, 350)
        Me.SSTab1_TabPage0.TabIndex = 0
        Me.SSTab1_TabPage0.Text = "Campos de Extensão"
        '
        'frCmpExt
        '
        Me.frCmpExt.BackColor = System.Drawing.SystemColors.Control
        Me.frCmpExt.Controls.Add(Me.frEdicao)
        Me.frCmpExt.Controls.Add(Me.CRTBAR1)
        Me.frCmpExt.Controls.Add(Me.grCot)
        Me.frCmpExt.Controls.Add(Me.stBar_Control)
        Me.frCmpExt.Enabled = False
        Me.frCmpExt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frCmpExt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frCmpExt.Location = New System.Drawing.Point(3, 3)
        Me.frCmpExt.Name = "frCmpExt"
        Me.frCmpExt.Size = New System.Drawing.Size(535, 345)
        Me.frCmpExt.TabIndex = 36
        Me.frCmpExt.TabStop = False
        '
        'frEdicao
        '
        Me.frEdicao.BackColor = System.Drawing.SystemColors.Control
        Me.frEdicao.Controls.Add(Me.txNroParam)
        Me.frEdicao.Controls.Add(Me.txDenom)
        Me.frEdicao.Controls.Add(Me.txNumero)
        Me.frEdicao.Controls.Add(Me.txInteiro)
        Me.frEdicao.Controls.Add(Me.txCadeia)
        Me.frEdicao.Controls.Add(Me.cbEnumeracao)
        Me.frEdicao.Controls.Add(Me.Frame3)
        Me.frEdicao.Controls.Add(Me.txeData)
        Me.frEdicao.Controls.Add(Me.lblDec)
        Me.frEdicao.Controls.Add(Me.Label7)
        Me.frEdicao.Controls.Add(Me.Label2)
        Me.frEdicao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frEdicao.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frEdicao.Location = New System.Drawing.Point(52, 81)
        Me.frEdicao.Name = "frEdicao"
        Me.frEdicao.Size = New System.Drawing.Size(433, 145)
        Me.frEdicao.TabIndex = 31
        Me.frEdicao.TabStop = False
        Me.frEdicao.Text = "<>"
        Me.frEdicao.Visible = False
        '
        'txNroParam
        '
        Me.txNroParam.Enabled = False
        Me.txNroParam.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txNroParam.Location = New System.Drawing.Point(16, 32)
        Me.txNroParam.MaxLength = 4
        Me.txNroParam.Name = "txNroParam"
        Me.txNroParam.Size = New System.Drawing.Size(73, 20)
        Me.txNroParam.TabIndex = 36
        '
        'txDenom
        '
        Me.txDenom.Enabled = False
        Me.txDenom.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txDenom.Location = New System.Drawing.Point(16, 68)
        Me.txDenom.MaxLength = 50
        Me.txDenom.Name = "txDenom"
        Me.txDenom.Size = New System.Drawing.Size(321, 20)
        Me.txDenom.TabIndex = 35
        '
        'txNumero
        '
        Me.txNumero.BackColor = System.Drawing.Color.White
        Me.txNumero.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txNumero.Location = New System.Drawing.Point(16, 97)
        Me.txNumero.MaxLength = 18
        Me.txNumero.Multiline = True
        Me.txNumero.Name = "txNumero"
        Me.txNumero.Size = New System.Drawing.Size(145, 19)
        Me.txNumero.TabIndex = 39
        Me.txNumero.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txInteiro
        '
        Me.txInteiro.BackColor = System.Drawing.Color.White
        Me.txInteiro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txInteiro.Location = New System.Drawing.Point(16, 96)
        Me.txInteiro.MaxLength = 9
        Me.txInteiro.Multiline = True
        Me.txInteiro.Name = "txInteiro"
        Me.txInteiro.Size = New System.Drawing.Size(109, 19)
        Me.txInteiro.TabIndex = 38
        Me.txInteiro.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txCadeia
        '
        Me.txCadeia.BackColor = System.Drawing.Color.White
        Me.txCadeia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCadeia.Location = New System.Drawing.Point(16, 96)
        Me.txCadeia.MaxLength = 30
        Me.txCadeia.Name = "txCadeia"
        Me.txCadeia.Size = New System.Drawing.Size(261, 20)
        Me.txCadeia.TabIndex = 37
        '
        'cbEnumeracao
        '
        Me.cbEnumeracao.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbEnumeracao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbEnumeracao.Location = New System.Drawing.Point(104, 96)
        Me.cbEnumeracao.Name = "cbEnumeracao"
        Me.cbEnumeracao.Size = New System.Drawing.Size(185, 21)
        Me.cbEnumeracao.Style = VBLibrary.VBRUN.ComboBoxConstants.vbComboDropdownList
        Me.cbEnumeracao.TabIndex = 34
        Me.cbEnumeracao.Visible = False
        '
        'Frame3
        '
        Me.Frame3.BackColor = System.Drawing.SystemColors.Control
        Me.Frame3.Controls.Add(Me.cbTipoCampo)
        Me.Frame3.Enabled = False
        Me.Frame3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame3.Location = New System.Drawing.Point(280, 12)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.Size = New System.Drawing.Size(145, 45)
        Me.Frame3.TabIndex = 32
        Me.Frame3.TabStop = False
        '
        'cbTipoCampo
        '
        Me.cbTipoCampo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTipoCampo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTipoCampo.Location = New System.Drawing.Point(8, 16)
        Me.cbTipoCampo.Name = "cbTipoCampo"
        Me.cbTipoCampo.Size = New System.Drawing.Size(129, 21)
        Me.cbTipoCampo.Style = VBLibrary.VBRUN.ComboBoxConstants.vbComboDropdownList
        Me.cbTipoCampo.TabIndex = 33
        '
        'txeData
        '
        Me.txeData.BackColor = System.Drawing.Color.White
        Me.txeData.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
        Me.txeData.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeData.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeData.HidePromptOnLeave = True
        Me.txeData.Location = New System.Drawing.Point(16, 96)
        Me.txeData.Mask = "##/##/####"
        Me.txeData.Name = "txeData"
        Me.txeData.ResetOnPrompt = False
        Me.txeData.ResetOnSpace = False
        Me.txeData.Size = New System.Drawing.Size(77, 20)
        Me.txeData.TabIndex = 40
        Me.txeData.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'lblDec
        '
        Me.lblDec.Appearance = CType(0, VBLibrary.VB6AppearanceConstants)
        Me.lblDec.AutoSize = True
        Me.lblDec.BackColor = System.Drawing.SystemColors.Window
        Me.lblDec.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.lblDec.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDec.ForeColor = System.Drawing.Color.Blue
        Me.lblDec.Location = New System.Drawing.Point(16, 120)
        Me.lblDec.Name = "lblDec"
        Me.lblDec.Size = New System.Drawing.Size(39, 13)
        Me.lblDec.TabIndex = 43
        Me.lblDec.Text = "Label1"
        '
        'Label7
        '
        Me.Label7.Appearance = CType(0, VBLibrary.VB6AppearanceConstants)
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.SystemColors.Window
        Me.Label7.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label7.Location = New System.Drawing.Point(13, 52)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(73, 13)
        Me.Label7.TabIndex = 42
        Me.Label7.Text = "Denominação"
        '
        'Label2
        '
        Me.Label2.Appearance = CType(0, VBLibrary.VB6AppearanceConstants)
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.Window
        Me.Label2.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label2.Location = New System.Drawing.Point(13, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(78, 13)
        Me.Label2.TabIndex = 41
        Me.Label2.Text = "Nro. do Campo"
        '
        'CRTBAR1
        '
        Me.CRTBAR1.BackColor = System.Drawing.SystemColors.Control
        Me.CRTBAR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRTBAR1.Location = New System.Drawing.Point(8, 16)
        Me.CRTBAR1.Name = "CRTBAR1"
        Me.CRTBAR1.Size = New System.Drawing.Size(507, 39)
        Me.CRTBAR1.TabIndex = 28
        '
        'grCot
        '
        Me.grCot.AllowBigSelection = False
        Me.grCot.AllowUserResizing = CType(1, VBLibrary.MSFlexGridLib.AllowUserResizeSettings)
        Me.grCot.Appearance = CType(0, VBLibrary.MSFlexGridLib.AppearanceSettings)
        Me.grCot.BackColorBkg = System.Drawing.Color.Empty
        Me.grCot.BackColorFixed = System.Drawing.Color.Empty
        Me.grCot.BackColorSel = System.Drawing.Color.Empty
        Me.grCot.BorderStyle = CType(0, VBLibrary.MSFlexGridLib.BorderStyleSettings)
        Me.grCot.FixedCols = 0
        Me.grCot.FocusRect = CType(0, VBLibrary.MSFlexGridLib.FocusRectSettings)
        Me.grCot.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grCot.ForeColorFixed = System.Drawing.Color.Empty
        Me.grCot.ForeColorSel = System.Drawing.Color.Red
        Me.grCot.FormatString = Nothing
        Me.grCot.GridColor = System.Drawing.Color.Empty
        Me.grCot.GridColorFixed = System.Drawing.Color.Empty
        Me.grCot.GridLines = CType(0, VBLibrary.MSFlexGridLib.GridLineSettings)
        Me.grCot.GridLinesFixed = CType(0, VBLibrary.MSFlexGridLib.GridLineSettings)
        Me.grCot.GridLineWidth = CType(0, Short)
        Me.grCot.HighLight = CType(0, VBLibrary.MSFlexGridLib.HighLightSettings)
        Me.grCot.Location = New System.Drawing.Point(8, 61)
        Me.grCot.Name = "grCot"
        Me.grCot.Redraw = False
        Me.grCot.SelectionMode = CType(1, VBLibrary.MSFlexGridLib.SelectionModeSettings)
        Me.grCot.Size = New System.Drawing.Size(517, 249)
        Me.grCot.TabIndex = 30
        '
        'stBar_Control
        '
        Me.stBar_Control.BackColor = System.Drawing.SystemColors.Control
        Me.stBar_Control.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.stBar_Control.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.stBar_Panel1, Me.stBar_Panel2, Me.stBar_Panel3})
        Me.stBar_Control.Location = New System.Drawing.Point(3, 320)
        Me.stBar_Control.Name = "stBar_Control"
        Me.stBar_Control.ShowItemToolTips = True
        Me.stBar_Control.Size = New System.Drawing.Size(529, 22)
        Me.stBar_Control.TabIndex = 29
        '
        'stBar_Panel1
        '
        Me.stBar_Panel1.AutoSize = False
        Me.stBar_Panel1.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.stBar_Panel1.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me.stBar_Panel1.DoubleClickEnabled = True
        Me.stBar_Panel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.stBar_Panel1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.stBar_Panel1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.stBar_Panel1.Name = "stBar_Panel1"
        Me.stBar_Panel1.Size = New System.Drawing.Size(98, 17)
        Me.stBar_Panel1.Tag = "MinWidth" & Global.Microsoft.VisualBasic.ChrW(13) & "800" & Global.Microsoft.VisualBasic.ChrW(10)
        Me.stBar_Panel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.stBar_Panel1.ToolTipText = "Tipo de Pessoa"
        '
        'stBar_Panel2
        '
        Me.stBar_Panel2.AutoSize = False
        Me.stBar_Panel2.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.stBar_Panel2.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me.stBar_Panel2.DoubleClickEnabled = True
        Me.stBar_Panel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.stBar_Panel2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.stBar_Panel2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.stBar_Panel2.Name = "stBar_Panel2"
        Me.stBar_Panel2.Size = New System.Drawing.Size(98, 17)
        Me.stBar_Panel2.Tag = "MinWidth" & Global.Microsoft.VisualBasic.ChrW(13) & "6400" & Global.Microsoft.VisualBasic.ChrW(10)
        Me.stBar_Panel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.stBar_Panel2.ToolTipText = "Nome do Colaborador"
        '
        'stBar_Panel3
        '
        Me.stBar_Panel3.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.stBar_Panel3.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me.stBar_Panel3.DoubleClickEnabled = True
        Me.stBar_Panel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.stBar_Panel3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.stBar_Panel3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.stBar_Panel3.Name = "stBar_Panel3"
        Me.stBar_Panel3.Size = New System.Drawing.Size(4, 17)
        Me.stBar_Panel3.Tag = "AutoSize" & Global.Microsoft.VisualBasic.ChrW(13) & "2" & Global.Microsoft.VisualBasic.ChrW(10) & "MinWidth" & Global.Microsoft.VisualBasic.ChrW(13) & "600" & Global.Microsoft.VisualBasic.ChrW(10)
        Me.stBar_Panel3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.stBar_Panel3.ToolTipText = "Tipo de Pessoa"
        '
        'SSTab1_TabPage1
        '
        Me.SSTab1_TabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab1_TabPage1.Controls.Add(Me.Frame4)
        Me.SSTab1_TabPage1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1_TabPage1.Location = New System.Drawing.Point(4, 24)
        Me.SSTab1_TabPage1.Name = "SSTab1_TabPage1"
        Me.SSTab1_TabPage1.Size = New System.Drawing.Size(541, 350)
        Me.SSTab1_TabPage1.TabIndex = 1
        Me.SSTab1_TabPage1.Text = "Alteração de Matrículas"
        '
        'Frame4
        '
        Me.Frame4.BackColor = System.Drawing.SystemColors.Control
        Me.Frame4.Controls.Add(Me.frESMatrESocial)
        Me.Frame4.Controls.Add(Me.SstBar2_Control)
        Me.Frame4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame4.Location = New System.Drawing.Point(3, 5)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.Size = New System.Drawing.Size(535, 342)
        Me.Frame4.TabIndex = 52
        Me.Frame4.TabStop = False
        '
        'frESMatrESocial
        '
        Me.frESMatrESocial.BackColor = System.Drawing.SystemColors.Control
        Me.frESMatrESocial.Controls.Add(Me.cmdSalvaMatr)
        Me.frESMatrESocial.Controls.Add(Me.txCampo_074)
        Me.frESMatrESocial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frESMatrESocial.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frESMatrESocial.Location = New System.Drawing.Point(12, 48)
        Me.frESMatrESocial.Name = "frESMatrESocial"
        Me.frESMatrESocial.Size = New System.Drawing.Size(501, 49)
        Me.frESMatrESocial.TabIndex = 54
        Me.frESMatrESocial.TabStop = False
        Me.frESMatrESocial.Text = "Matrícula eSocial"
        '
        'cmdSalvaMatr
        '
        Me.cmdSalvaMatr.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSalvaMatr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSalvaMatr.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSalvaMatr.Location = New System.Drawing.Point(352, 20)
        Me.cmdSalvaMatr.Name = "cmdSalvaMatr"
        Me.cmdSalvaMatr.Size = New System.Drawing.Size(137, 21)
        Me.cmdSalvaMatr.TabIndex = 56
        Me.cmdSalvaMatr.Text = "Salva Nova Matrícula"
        Me.cmdSalvaMatr.UseVisualStyleBackColor = False
        '
        'txCampo_074
        '
        Me.txCampo_074.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_074.Location = New System.Drawing.Point(12, 20)
        Me.txCampo_074.MaxLength = 10
        Me.txCampo_074.Name = "txCampo_074"
        Me.txCampo_074.Size = New System.Drawing.Size(333, 20)
        Me.txCampo_074.TabIndex = 55
        '
        'SstBar2_Control
        '
        Me.SstBar2_Control.BackColor = System.Drawing.SystemColors.Control
        Me.SstBar2_Control.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SstBar2_Control.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SstBar2_Panel1, Me.SstBar2_Panel2, Me.SstBar2_Panel3})
        Me.SstBar2_Control.Location = New System.Drawing.Point(3, 317)
        Me.SstBar2_Control.Name = "SstBar2_Control"
        Me.SstBar2_Control.ShowItemToolTips = True
        Me.SstBar2_Control.Size = New System.Drawing.Size(529, 22)
        Me.SstBar2_Control.TabIndex = 53
        '
        'SstBar2_Panel1
        '
        Me.SstBar2_Panel1.AutoSize = False
        Me.SstBar2_Panel1.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.SstBar2_Panel1.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me.SstBar2_Panel1.DoubleClickEnabled = True
        Me.SstBar2_Panel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SstBar2_Panel1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SstBar2_Panel1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SstBar2_Panel1.Name = "SstBar2_Panel1"
        Me.SstBar2_Panel1.Size = New System.Drawing.Size(98, 17)
        Me.SstBar2_Panel1.Tag = "MinWidth" & Global.Microsoft.VisualBasic.ChrW(13) & "800" & Global.Microsoft.VisualBasic.ChrW(10)
        Me.SstBar2_Panel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SstBar2_Panel1.ToolTipText = "Tipo de Pessoa"
        '
        'SstBar2_Panel2
        '
        Me.SstBar2_Panel2.AutoSize = False
        Me.SstBar2_Panel2.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.SstBar2_Panel2.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me.SstBar2_Panel2.DoubleClickEnabled = True
        Me.SstBar2_Panel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SstBar2_Panel2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SstBar2_Panel2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SstBar2_Panel2.Name = "SstBar2_Panel2"
        Me.SstBar2_Panel2.Size = New System.Drawing.Size(98, 17)
        Me.SstBar2_Panel2.Tag = "MinWidth" & Global.Microsoft.VisualBasic.ChrW(13) & "6400" & Global.Microsoft.VisualBasic.ChrW(10)
        Me.SstBar2_Panel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SstBar2_Panel2.ToolTipText = "Nome do Colaborador"
        '
        'SstBar2_Panel3
        '
        Me.SstBar2_Panel3.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.SstBar2_Panel3.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me.SstBar2_Panel3.DoubleClickEnabled = True
        Me.SstBar2_Panel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SstBar2_Panel3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SstBar2_Panel3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SstBar2_Panel3.Name = "SstBar2_Panel3"
        Me.SstBar2_Panel3.Size = New System.Drawing.Size(4, 17)
        Me.SstBar2_Panel3.Tag = "AutoSize" & Global.Microsoft.VisualBasic.ChrW(13) & "2" & Global.Microsoft.VisualBasic.ChrW(10) & "MinWidth" & Global.Microsoft.VisualBasic.ChrW(13) & "600" & Global.Microsoft.VisualBasic.ChrW(10)
        Me.SstBar2_Panel3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SstBar2_Panel3.ToolTipText = "Tipo de Pessoa"
        '
        'f76ManutCmpExtensao
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BorderStyle = VBLibrary.VBRUN.FormBorderStyleConstants.vbFixedSingle
        Me.ClientSize = New System.Drawing.Size(926, 613)
        Me.Controls.Add(Me.SSTab1)
        Me.Controls.Add(Me.SSTab2)
        Me.Controls.Add(Me.List1)
        Me.Controls.Add(Me.cmdInicialFiltros)
        Me.Controls.Add(Me.cmdExecSelec)
        Me.Controls.Add(Me.PL1)
        Me.HelpContextID = 60203250
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(56, 43)
        Me.MaxButton = False
        Me.MDIChild = True
        Me.Name = "f76ManutCmpExtensao"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Rotina de Manutenção de Campos de Extensão"
        CType(Me.SSTab2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SSTab2.ResumeLayout(False)
        Me.SSTab2_TabPage0.ResumeLayout(False)
        Me.SSTab2_TabPage0.PerformLayout()
        Me.Frame1.ResumeLayout(False)
        Me.Frame2.ResumeLayout(False)
        Me.SSTab2_TabPage1.ResumeLayout(False)
        Me.SSTab2_TabPage2.ResumeLayout(False)
        Me.SSTab2_TabPage3.ResumeLayout(False)
        CType(Me.CRMATR1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PL1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SSTab1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SSTab1.ResumeLayout(False)
        Me.SSTab1_TabPage0.ResumeLayout(False)
        Me.frCmpExt.ResumeLayout(False)
        Me.frCmpExt.PerformLayout()
        Me.frEdicao.ResumeLayout(False)
        Me.frEdicao.PerformLayout()
        Me.Frame3.ResumeLayout(False)
        CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grCot, System.ComponentModel.ISupportInitialize).EndInit()
        Me.stBar_Control.ResumeLayout(False)
        Me.stBar_Control.PerformLayout()
        Me.SSTab1_TabPage1.ResumeLayout(False)
        Me.Frame4.ResumeLayout(False)
        Me.Frame4.PerformLayout()
        Me.frESMatrESocial.ResumeLayout(False)
        Me.frESMatrESocial.PerformLayout()
        Me.SstBar2_Control.ResumeLayout(False)
        Me.SstBar2_Control.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
