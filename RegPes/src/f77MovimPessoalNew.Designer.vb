Partial Class f77MovimPessoalNew
	Inherits VBLibrary.VB6Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f77MovimPessoalNew))
Me.Frame2 = New VBLibrary.VB6Frame
Me.txtDenCmpUsu = New VBLibrary.VB6TextBox
Me.cmdPLst_000 = New VBLibrary.VB6CommandButton
Me.txtCodCmpUsu = New VBLibrary.VB6TextBox
Me.Label1 = New VBLibrary.VB6Label
Me.Frame1 = New VBLibrary.VB6Frame
Me.optRel_009 = New VBLibrary.VB6OptionButton
Me.optRel_008 = New VBLibrary.VB6OptionButton
Me.optRel_007 = New VBLibrary.VB6OptionButton
Me.optRel_006 = New VBLibrary.VB6OptionButton
Me.optRel_005 = New VBLibrary.VB6OptionButton
Me.optRel_004 = New VBLibrary.VB6OptionButton
Me.optRel_002 = New VBLibrary.VB6OptionButton
Me.optRel_003 = New VBLibrary.VB6OptionButton
Me.optRel_000 = New VBLibrary.VB6OptionButton
Me.optRel_001 = New VBLibrary.VB6OptionButton
Me.PL1 = New CRPLst80.PL
Me.Picture1 = New VBLibrary.VB6PictureBox
Me.lblTitulo = New VBLibrary.VB6Label
Me.Label96 = New VBLibrary.VB6Label
Me.fraOpcaoGeracaoRel = New VBLibrary.VB6Frame
Me.chkOpcaoRel_004 = New VBLibrary.VB6CheckBox
Me.chkOpcaoRel_003 = New VBLibrary.VB6CheckBox
Me.chkOpcaoRel_002 = New VBLibrary.VB6CheckBox
Me.chkOpcaoRel_001 = New VBLibrary.VB6CheckBox
Me.chkOpcaoRel_000 = New VBLibrary.VB6CheckBox
Me.fraOpcaoQuebra = New VBLibrary.VB6Frame
Me.optQuebra_001 = New VBLibrary.VB6OptionButton
Me.optQuebra_000 = New VBLibrary.VB6OptionButton
Me.optQuebra_003 = New VBLibrary.VB6OptionButton
Me.optQuebra_002 = New VBLibrary.VB6OptionButton
Me.fraIntervaloDatas_000 = New VBLibrary.VB6Frame
Me.chkFeriasIniciadas = New VBLibrary.VB6CheckBox
Me.chkFerias = New VBLibrary.VB6CheckBox
Me.mskDataFim_000 = New VBLibrary.VB6MaskEdBox
Me.mskDataIni_000 = New VBLibrary.VB6MaskEdBox
Me.lblDataFim_000 = New VBLibrary.VB6Label
Me.lblDataIni_000 = New VBLibrary.VB6Label
Me.CMDialog1_old = New VBLibrary.VB6CommonDialog
Me.SSTab1 = New VBLibrary.VB6SSTab
Me.SSTab1_TabPage0 = New System.Windows.Forms.TabPage
Me.lstDados_000 = New VBLibrary.VB6CheckedListBox
Me.cmdTodSel_000 = New VBLibrary.VB6CommandButton
Me.cmdTodDes_000 = New VBLibrary.VB6CommandButton
Me.lblDados_000 = New VBLibrary.VB6Label
Me.SSTab1_TabPage1 = New System.Windows.Forms.TabPage
Me.cmdTodDes_001 = New VBLibrary.VB6CommandButton
Me.cmdTodSel_001 = New VBLibrary.VB6CommandButton
Me.lstDados_001 = New VBLibrary.VB6CheckedListBox
Me.lblDados_001 = New VBLibrary.VB6Label
Me.SSTab1_TabPage2 = New System.Windows.Forms.TabPage
Me.cmdTodDes_002 = New VBLibrary.VB6CommandButton
Me.cmdTodSel_002 = New VBLibrary.VB6CommandButton
Me.lstDados_002 = New VBLibrary.VB6CheckedListBox
Me.lblDados_002 = New VBLibrary.VB6Label
Me.SSTab1_TabPage3 = New System.Windows.Forms.TabPage
Me.cmdTodDes_003 = New VBLibrary.VB6CommandButton
Me.cmdTodSel_003 = New VBLibrary.VB6CommandButton
Me.lstDados_003 = New VBLibrary.VB6CheckedListBox
Me.lblDados_003 = New VBLibrary.VB6Label
Me.SSTab1_TabPage4 = New System.Windows.Forms.TabPage
Me.lstDados_004 = New VBLibrary.VB6CheckedListBox
Me.cmdTodSel_004 = New VBLibrary.VB6CommandButton
Me.cmdTodDes_004 = New VBLibrary.VB6CommandButton
Me.lblDados_004 = New VBLibrary.VB6Label
Me.SSTab1_TabPage5 = New System.Windows.Forms.TabPage
Me.cmdTodDes_005 = New VBLibrary.VB6CommandButton
Me.cmdTodSel_005 = New VBLibrary.VB6CommandButton
Me.lstDados_005 = New VBLibrary.VB6CheckedListBox
Me.lblDados_005 = New VBLibrary.VB6Label
Me.SSTab1_TabPage6 = New System.Windows.Forms.TabPage
Me.cmdTodSel_006 = New VBLibrary.VB6CommandButton
Me.cmdTodDes_006 = New VBLibrary.VB6CommandButton
Me.lstDados_006 = New VBLibrary.VB6CheckedListBox
Me.lblDados_006 = New VBLibrary.VB6Label
Me.SSTab1_TabPage7 = New System.Windows.Forms.TabPage
Me.cmdBuscaFolhas = New VBLibrary.VB6CommandButton
Me.picOk = New VBLibrary.VB6PictureBox
Me.grCot = New VBLibrary.VB6MSFlexGrid
Me.lblDados_007 = New VBLibrary.VB6Label
Me.SSTab1_TabPage8 = New System.Windows.Forms.TabPage
Me.lstDados_008 = New VBLibrary.VB6CheckedListBox
Me.cmdTodSel_008 = New VBLibrary.VB6CommandButton
Me.cmdTodDes_008 = New VBLibrary.VB6CommandButton
Me.lblDados_008 = New VBLibrary.VB6Label
Me.SSTab1_TabPage9 = New System.Windows.Forms.TabPage
Me.lstDados_009 = New VBLibrary.VB6CheckedListBox
Me.cmdTodSel_009 = New VBLibrary.VB6CommandButton
Me.cmdTodDes_009 = New VBLibrary.VB6CommandButton
Me.lblDados_009 = New VBLibrary.VB6Label
Me.SSTab1_TabPage10 = New System.Windows.Forms.TabPage
Me.cmdTodSel_010 = New VBLibrary.VB6CommandButton
Me.cmdTodDes_010 = New VBLibrary.VB6CommandButton
Me.lstDados_010 = New VBLibrary.VB6CheckedListBox
Me.lblDados_010 = New VBLibrary.VB6Label
Me.SSTab1_TabPage11 = New System.Windows.Forms.TabPage
Me.cmdTodSel_011 = New VBLibrary.VB6CommandButton
Me.cmdTodDes_011 = New VBLibrary.VB6CommandButton
Me.lstDados_011 = New VBLibrary.VB6CheckedListBox
Me.lblDados_011 = New VBLibrary.VB6Label
Me.SSTab1_TabPage12 = New System.Windows.Forms.TabPage
Me.lstDados_012 = New VBLibrary.VB6CheckedListBox
Me.cmdTodDes_012 = New VBLibrary.VB6CommandButton
Me.cmdTodSel_012 = New VBLibrary.VB6CommandButton
Me.lblDados_012 = New VBLibrary.VB6Label
Me.SSTab1_TabPage13 = New System.Windows.Forms.TabPage
Me.cmdTodSel_013 = New VBLibrary.VB6CommandButton
Me.cmdTodDes_013 = New VBLibrary.VB6CommandButton
Me.lstDados_013 = New VBLibrary.VB6CheckedListBox
Me.VB6Label1 = New VBLibrary.VB6Label
Me.CRTBAR1 = New CRToolBar80.CRTBAR
Me.frQbrLT = New VBLibrary.VB6Frame
Me.opQbrLT_000 = New VBLibrary.VB6OptionButton
Me.opQbrLT_001 = New VBLibrary.VB6OptionButton
Me.Frame2.SuspendLayout()
Me.Frame1.SuspendLayout()
CType(Me.PL1, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
Me.Picture1.SuspendLayout()
Me.fraOpcaoGeracaoRel.SuspendLayout()
Me.fraOpcaoQuebra.SuspendLayout()
Me.fraIntervaloDatas_000.SuspendLayout()
CType(Me.SSTab1, System.ComponentModel.ISupportInitialize).BeginInit()
Me.SSTab1.SuspendLayout()
Me.SSTab1_TabPage0.SuspendLayout()
Me.SSTab1_TabPage1.SuspendLayout()
Me.SSTab1_TabPage2.SuspendLayout()
Me.SSTab1_TabPage3.SuspendLayout()
Me.SSTab1_TabPage4.SuspendLayout()
Me.SSTab1_TabPage5.SuspendLayout()
Me.SSTab1_TabPage6.SuspendLayout()
Me.SSTab1_TabPage7.SuspendLayout()
CType(Me.picOk, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.grCot, System.ComponentModel.ISupportInitialize).BeginInit()
Me.SSTab1_TabPage8.SuspendLayout()
Me.SSTab1_TabPage9.SuspendLayout()
Me.SSTab1_TabPage10.SuspendLayout()
Me.SSTab1_TabPage11.SuspendLayout()
Me.SSTab1_TabPage12.SuspendLayout()
Me.SSTab1_TabPage13.SuspendLayout()
CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).BeginInit()
Me.frQbrLT.SuspendLayout()
Me.SuspendLayout()
'
'Frame2
'
Me.Frame2.BackColor = System.Drawing.SystemColors.Control
Me.Frame2.Controls.Add(Me.txtDenCmpUsu)
Me.Frame2.Controls.Add(Me.cmdPLst_000)
Me.Frame2.Controls.Add(Me.txtCodCmpUsu)
Me.Frame2.Controls.Add(Me.Label1)
Me.Frame2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
Me.Frame2.Location = New System.Drawing.Point(314, 450)
Me.Frame2.Name = "Frame2"
Me.Frame2.Size = New System.Drawing.Size(310, 64)
Me.Frame2.TabIndex = 59
Me.Frame2.TabStop = False
'
'txtDenCmpUsu
'
Me.txtDenCmpUsu.Enabled = False
Me.txtDenCmpUsu.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.txtDenCmpUsu.Location = New System.Drawing.Point(74, 30)
Me.txtDenCmpUsu.Name = "txtDenCmpUsu"
Me.txtDenCmpUsu.ReadOnly = True
Me.txtDenCmpUsu.Size = New System.Drawing.Size(229, 20)
Me.txtDenCmpUsu.TabIndex = 62
'
'cmdPLst_000
'
Me.cmdPLst_000.BackColor = System.Drawing.SystemColors.Control
Me.cmdPLst_000.Enabled = False
Me.cmdPLst_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.cmdPLst_000.ForeColor = System.Drawing.SystemColors.ControlText
Me.cmdPLst_000.Location = New System.Drawing.Point(44, 29)
Me.cmdPLst_000.Name = "cmdPLst_000"
Me.cmdPLst_000.Size = New System.Drawing.Size(26, 22)
Me.cmdPLst_000.TabIndex = 61
Me.cmdPLst_000.Text = "..."
Me.cmdPLst_000.UseVisualStyleBackColor = False
'
'txtCodCmpUsu
'
Me.txtCodCmpUsu.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.txtCodCmpUsu.Location = New System.Drawing.Point(9, 30)
Me.txtCodCmpUsu.MaxLength = 4
Me.txtCodCmpUsu.Name = "txtCodCmpUsu"
Me.txtCodCmpUsu.ReadOnly = True
Me.txtCodCmpUsu.Size = New System.Drawing.Size(33, 20)
Me.txtCodCmpUsu.TabIndex = 60
'
'Label1
'
Me.Label1.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
Me.Label1.AutoSize = True
Me.Label1.BackColor = System.Drawing.SystemColors.Window
Me.Label1.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Label1.ForeColor = System.Drawing.SystemColors.WindowText
Me.Label1.Location = New System.Drawing.Point(6, 12)
Me.Label1.Name = "Label1"
Me.Label1.Size = New System.Drawing.Size(152, 13)
Me.Label1.TabIndex = 63
Me.Label1.Text = "Campo Extensao do Tipo Data"
'
'Frame1
'
Me.Frame1.BackColor = System.Drawing.SystemColors.Control
Me.Frame1.Controls.Add(Me.optRel_009)
Me.Frame1.Controls.Add(Me.optRel_008)
Me.Frame1.Controls.Add(Me.optRel_007)
Me.Frame1.Controls.Add(Me.optRel_006)
Me.Frame1.Controls.Add(Me.optRel_005)
Me.Frame1.Controls.Add(Me.optRel_004)
Me.Frame1.Controls.Add(Me.optRel_002)
Me.Frame1.Controls.Add(Me.optRel_003)
Me.Frame1.Controls.Add(Me.optRel_000)
Me.Frame1.Controls.Add(Me.optRel_001)
Me.Frame1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
Me.Frame1.Location = New System.Drawing.Point(163, 308)
Me.Frame1.Name = "Frame1"
Me.Frame1.Size = New System.Drawing.Size(140, 213)
Me.Frame1.TabIndex = 52
Me.Frame1.TabStop = False
Me.Frame1.Text = "Relatórios"
'
'optRel_009
'
Me.optRel_009.BackColor = System.Drawing.SystemColors.Control
Me.optRel_009.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.optRel_009.ForeColor = System.Drawing.SystemColors.ControlText
Me.optRel_009.Location = New System.Drawing.Point(8, 173)
Me.optRel_009.Name = "optRel_009"
Me.optRel_009.Size = New System.Drawing.Size(99, 16)
Me.optRel_009.TabIndex = 92
Me.optRel_009.TabStop = True
Me.optRel_009.Text = "Deficiência"
Me.optRel_009.UseVisualStyleBackColor = False
'
'optRel_008
'
Me.optRel_008.BackColor = System.Drawing.SystemColors.Control
Me.optRel_008.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.optRel_008.ForeColor = System.Drawing.SystemColors.ControlText
Me.optRel_008.Location = New System.Drawing.Point(8, 190)
Me.optRel_008.Name = "optRel_008"
Me.optRel_008.Size = New System.Drawing.Size(122, 17)
Me.optRel_008.TabIndex = 82
Me.optRel_008.TabStop = True
Me.optRel_008.Text = "Estabilidades"
Me.optRel_008.UseVisualStyleBackColor = False
'
'optRel_007
'
Me.optRel_007.BackColor = System.Drawing.SystemColors.Control
Me.optRel_007.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.optRel_007.ForeColor = System.Drawing.SystemColors.ControlText
Me.optRel_007.Location = New System.Drawing.Point(8, 154)
Me.optRel_007.Name = "optRel_007"
Me.optRel_007.Size = New System.Drawing.Size(122, 17)
Me.optRel_007.TabIndex = 72
Me.optRel_007.TabStop = True
Me.optRel_007.Text = "Movimentações"
Me.optRel_007.UseVisualStyleBackColor = False
'
'optRel_006
'
Me.optRel_006.BackColor = System.Drawing.SystemColors.Control
Me.optRel_006.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.optRel_006.ForeColor = System.Drawing.SystemColors.ControlText
Me.optRel_006.Location = New System.Drawing.Point(8, 135)
Me.optRel_006.Name = "optRel_006"
Me.optRel_006.Size = New System.Drawing.Size(121, 17)
Me.optRel_006.TabIndex = 71
Me.optRel_006.TabStop = True
Me.optRel_006.Text = "Promoções"
Me.optRel_006.UseVisualStyleBackColor = False
'
'optRel_005
'
Me.optRel_005.BackColor = System.Drawing.SystemColors.Control
Me.optRel_005.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.optRel_005.ForeColor = System.Drawing.SystemColors.ControlText
Me.optRel_005.Location = New System.Drawing.Point(8, 115)
Me.optRel_005.Name = "optRel_005"
Me.optRel_005.Size = New System.Drawing.Size(121, 17)
Me.optRel_005.TabIndex = 58
Me.optRel_005.TabStop = True
Me.optRel_005.Text = "Aniversários"
Me.optRel_005.UseVisualStyleBackColor = False
'
'optRel_004
'
Me.optRel_004.BackColor = System.Drawing.SystemColors.Control
Me.optRel_004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.optRel_004.ForeColor = System.Drawing.SystemColors.ControlText
Me.optRel_004.Location = New System.Drawing.Point(8, 95)
Me.optRel_004.Name = "optRel_004"
Me.optRel_004.Size = New System.Drawing.Size(121, 17)
Me.optRel_004.TabIndex = 57
Me.optRel_004.TabStop = True
Me.optRel_004.Text = "Afastamentos"
Me.optRel_004.UseVisualStyleBackColor = False
'
'optRel_002
'
Me.optRel_002.BackColor = System.Drawing.SystemColors.Control
Me.optRel_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.optRel_002.ForeColor = System.Drawing.SystemColors.ControlText
Me.optRel_002.Location = New System.Drawing.Point(8, 55)
Me.optRel_002.Name = "optRel_002"
Me.optRel_002.Size = New System.Drawing.Size(121, 17)
Me.optRel_002.TabIndex = 56
Me.optRel_002.TabStop = True
Me.optRel_002.Text = "Férias"
Me.optRel_002.UseVisualStyleBackColor = False
'
'optRel_003
'
Me.optRel_003.BackColor = System.Drawing.SystemColors.Control
Me.optRel_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.optRel_003.ForeColor = System.Drawing.SystemColors.ControlText
Me.optRel_003.Location = New System.Drawing.Point(8, 75)
Me.optRel_003.Name = "optRel_003"
Me.optRel_003.Size = New System.Drawing.Size(121, 17)
Me.optRel_003.TabIndex = 55
Me.optRel_003.TabStop = True
Me.optRel_003.Text = "Extensão"
Me.optRel_003.UseVisualStyleBackColor = False
'
'optRel_000
'
Me.optRel_000.BackColor = System.Drawing.SystemColors.Control
Me.optRel_000.Checked = True
Me.optRel_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.optRel_000.ForeColor = System.Drawing.SystemColors.ControlText
Me.optRel_000.Location = New System.Drawing.Point(8, 15)
Me.optRel_000.Name = "optRel_000"
Me.optRel_000.Size = New System.Drawing.Size(121, 17)
Me.optRel_000.TabIndex = 54
Me.optRel_000.TabStop = True
Me.optRel_000.Text = "Admitidos"
Me.optRel_000.UseVisualStyleBackColor = False
'
'optRel_001
'
Me.optRel_001.BackColor = System.Drawing.SystemColors.Control
Me.optRel_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.optRel_001.ForeColor = System.Drawing.SystemColors.ControlText
Me.optRel_001.Location = New System.Drawing.Point(8, 35)
Me.optRel_001.Name = "optRel_001"
Me.optRel_001.Size = New System.Drawing.Size(121, 17)
Me.optRel_001.TabIndex = 53
Me.optRel_001.TabStop = True
Me.optRel_001.Text = "Desligados"
Me.optRel_001.UseVisualStyleBackColor = False
'
'PL1
'
Me.PL1.BackColor = System.Drawing.SystemColors.Control
Me.PL1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.PL1.InvisibleAtRuntime = True
Me.PL1.KeyPreview = True
Me.PL1.Location = New System.Drawing.Point(110, 498)
Me.PL1.Name = "PL1"
Me.PL1.Size = New System.Drawing.Size(22, 22)
Me.PL1.TabIndex = 60
'
'Picture1
'
Me.Picture1.AutoSize = True
Me.Picture1.BackColor = System.Drawing.SystemColors.Window
Me.Picture1.BorderStyle = VBLibrary.VB6BorderStyleConstants.vb6FixedSingle
Me.Picture1.Controls.Add(Me.lblTitulo)
Me.Picture1.Controls.Add(Me.Label96)
Me.Picture1.Dock = System.Windows.Forms.DockStyle.Top
Me.Picture1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
Me.Picture1.Location = New System.Drawing.Point(0, 0)
Me.Picture1.Name = "Picture1"
Me.Picture1.Size = New System.Drawing.Size(634, 49)
Me.Picture1.TabIndex = 48
'
'lblTitulo
'
Me.lblTitulo.AutoSize = True
Me.lblTitulo.BackColor = System.Drawing.SystemColors.Control
Me.lblTitulo.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
Me.lblTitulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.lblTitulo.ForeColor = System.Drawing.SystemColors.ControlText
Me.lblTitulo.Location = New System.Drawing.Point(8, 4)
Me.lblTitulo.Name = "lblTitulo"
Me.lblTitulo.Size = New System.Drawing.Size(64, 13)
Me.lblTitulo.TabIndex = 50
Me.lblTitulo.Text = "Impressão"
'
'Label96
'
Me.Label96.AutoSize = True
Me.Label96.BackColor = System.Drawing.SystemColors.Control
Me.Label96.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
Me.Label96.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Label96.ForeColor = System.Drawing.SystemColors.ControlText
Me.Label96.Location = New System.Drawing.Point(28, 24)
Me.Label96.Name = "Label96"
Me.Label96.Size = New System.Drawing.Size(250, 13)
Me.Label96.TabIndex = 49
Me.Label96.Text = "Emissão de relatórios de movimentação de pessoal."
'
'fraOpcaoGeracaoRel
'
Me.fraOpcaoGeracaoRel.BackColor = System.Drawing.SystemColors.Control
Me.fraOpcaoGeracaoRel.Controls.Add(Me.chkOpcaoRel_004)
Me.fraOpcaoGeracaoRel.Controls.Add(Me.chkOpcaoRel_003)
Me.fraOpcaoGeracaoRel.Controls.Add(Me.chkOpcaoRel_002)
Me.fraOpcaoGeracaoRel.Controls.Add(Me.chkOpcaoRel_001)
Me.fraOpcaoGeracaoRel.Controls.Add(Me.chkOpcaoRel_000)
Me.fraOpcaoGeracaoRel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.fraOpcaoGeracaoRel.ForeColor = System.Drawing.SystemColors.ControlText
Me.fraOpcaoGeracaoRel.Location = New System.Drawing.Point(314, 308)
Me.fraOpcaoGeracaoRel.Name = "fraOpcaoGeracaoRel"
Me.fraOpcaoGeracaoRel.Size = New System.Drawing.Size(137, 124)
Me.fraOpcaoGeracaoRel.TabIndex = 43
Me.fraOpcaoGeracaoRel.TabStop = False
Me.fraOpcaoGeracaoRel.Text = "Opções do Relatório"
'
'chkOpcaoRel_004
'
Me.chkOpcaoRel_004.BackColor = System.Drawing.SystemColors.Control
Me.chkOpcaoRel_004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.chkOpcaoRel_004.ForeColor = System.Drawing.SystemColors.ControlText
Me.chkOpcaoRel_004.Location = New System.Drawing.Point(21, 96)
Me.chkOpcaoRel_004.Name = "chkOpcaoRel_004"
Me.chkOpcaoRel_004.Size = New System.Drawing.Size(112, 16)
Me.chkOpcaoRel_004.TabIndex = 89
Me.chkOpcaoRel_004.Text = "Atual. Cadastral"
Me.ToolTip1.SetToolTip(Me.chkOpcaoRel_004, "Padrão Ordem Alfabética")
Me.chkOpcaoRel_004.UseVisualStyleBackColor = False
'
'chkOpcaoRel_003
'
Me.chkOpcaoRel_003.BackColor = System.Drawing.SystemColors.Control
Me.chkOpcaoRel_003.Checked = True
Me.chkOpcaoRel_003.CheckState = System.Windows.Forms.CheckState.Checked
Me.chkOpcaoRel_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.chkOpcaoRel_003.ForeColor = System.Drawing.SystemColors.ControlText
Me.chkOpcaoRel_003.Location = New System.Drawing.Point(5, 78)
Me.chkOpcaoRel_003.Name = "chkOpcaoRel_003"
Me.chkOpcaoRel_003.Size = New System.Drawing.Size(112, 16)
Me.chkOpcaoRel_003.TabIndex = 88
Me.chkOpcaoRel_003.Text = "Somente Ativos"
Me.ToolTip1.SetToolTip(Me.chkOpcaoRel_003, "Padrão Ordem Alfabética")
Me.chkOpcaoRel_003.UseVisualStyleBackColor = False
'
'chkOpcaoRel_002
'
Me.chkOpcaoRel_002.BackColor = System.Drawing.SystemColors.Control
Me.chkOpcaoRel_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.chkOpcaoRel_002.ForeColor = System.Drawing.SystemColors.ControlText
Me.chkOpcaoRel_002.Location = New System.Drawing.Point(5, 60)
Me.chkOpcaoRel_002.Name = "chkOpcaoRel_002"
Me.chkOpcaoRel_002.Size = New System.Drawing.Size(128, 16)
Me.chkOpcaoRel_002.TabIndex = 87
Me.chkOpcaoRel_002.Text = "Ordem por Matrícula"
Me.ToolTip1.SetToolTip(Me.chkOpcaoRel_002, "Padrão Ordem Alfabética")
Me.chkOpcaoRel_002.UseVisualStyleBackColor = False
'
'chkOpcaoRel_001
'
Me.chkOpcaoRel_001.BackColor = System.Drawing.SystemColors.Control
Me.chkOpcaoRel_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.chkOpcaoRel_001.ForeColor = System.Drawing.SystemColors.ControlText
Me.chkOpcaoRel_001.Location = New System.Drawing.Point(5, 40)
Me.chkOpcaoRel_001.Name = "chkOpcaoRel_001"
Me.chkOpcaoRel_001.Size = New System.Drawing.Size(128, 16)
Me.chkOpcaoRel_001.TabIndex = 45
Me.chkOpcaoRel_001.Text = "Exporta para Arquivo"
Me.chkOpcaoRel_001.UseVisualStyleBackColor = False
'
'chkOpcaoRel_000
'
Me.chkOpcaoRel_000.BackColor = System.Drawing.SystemColors.Control
Me.chkOpcaoRel_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.chkOpcaoRel_000.ForeColor = System.Drawing.SystemColors.ControlText
Me.chkOpcaoRel_000.Location = New System.Drawing.Point(5, 20)
Me.chkOpcaoRel_000.Name = "chkOpcaoRel_000"
Me.chkOpcaoRel_000.Size = New System.Drawing.Size(128, 16)
Me.chkOpcaoRel_000.TabIndex = 44
Me.chkOpcaoRel_000.Text = "Imprime Salário"
Me.chkOpcaoRel_000.UseVisualStyleBackColor = False
'
'fraOpcaoQuebra
'
Me.fraOpcaoQuebra.BackColor = System.Drawing.SystemColors.Control
Me.fraOpcaoQuebra.Controls.Add(Me.optQuebra_001)
Me.fraOpcaoQuebra.Controls.Add(Me.optQuebra_000)
Me.fraOpcaoQuebra.Controls.Add(Me.optQuebra_003)
Me.fraOpcaoQuebra.Controls.Add(Me.optQuebra_002)
Me.fraOpcaoQuebra.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.fraOpcaoQuebra.ForeColor = System.Drawing.SystemColors.ControlText
Me.fraOpcaoQuebra.Location = New System.Drawing.Point(11, 311)
Me.fraOpcaoQuebra.Name = "fraOpcaoQuebra"
Me.fraOpcaoQuebra.Size = New System.Drawing.Size(142, 100)
Me.fraOpcaoQuebra.TabIndex = 40
Me.fraOpcaoQuebra.TabStop = False
Me.fraOpcaoQuebra.Text = "Opções de Quebra"
'
'optQuebra_001
'
Me.optQuebra_001.BackColor = System.Drawing.SystemColors.Control
Me.optQuebra_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.optQuebra_001.ForeColor = System.Drawing.SystemColors.ControlText
Me.optQuebra_001.Location = New System.Drawing.Point(8, 38)
Me.optQuebra_001.Name = "optQuebra_001"
Me.optQuebra_001.Size = New System.Drawing.Size(96, 16)
Me.optQuebra_001.TabIndex = 47
Me.optQuebra_001.TabStop = True
Me.optQuebra_001.Text = "Filial"
Me.optQuebra_001.UseVisualStyleBackColor = False
'
'optQuebra_000
'
Me.optQuebra_000.BackColor = System.Drawing.SystemColors.Control
Me.optQuebra_000.Checked = True
Me.optQuebra_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.optQuebra_000.ForeColor = System.Drawing.SystemColors.ControlText
Me.optQuebra_000.Location = New System.Drawing.Point(8, 18)
Me.optQuebra_000.Name = "optQuebra_000"
Me.optQuebra_000.Size = New System.Drawing.Size(96, 16)
Me.optQuebra_000.TabIndex = 46
Me.optQuebra_000.TabStop = True
Me.optQuebra_000.Text = "Empresa"
Me.optQuebra_000.UseVisualStyleBackColor = False
'
'optQuebra_003
'
Me.optQuebra_003.BackColor = System.Drawing.SystemColors.Control
Me.optQuebra_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.optQuebra_003.ForeColor = System.Drawing.SystemColors.ControlText
Me.optQuebra_003.Location = New System.Drawing.Point(8, 78)
Me.optQuebra_003.Name = "optQuebra_003"
Me.optQuebra_003.Size = New System.Drawing.Size(96, 16)
Me.optQuebra_003.TabIndex = 42
Me.optQuebra_003.TabStop = True
Me.optQuebra_003.Text = "GPS"
Me.optQuebra_003.UseVisualStyleBackColor = False
'
'optQuebra_002
'
Me.optQuebra_002.BackColor = System.Drawing.SystemColors.Control
Me.optQuebra_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.optQuebra_002.ForeColor = System.Drawing.SystemColors.ControlText
Me.optQuebra_002.Location = New System.Drawing.Point(8, 58)
Me.optQuebra_002.Name = "optQuebra_002"
Me.optQuebra_002.Size = New System.Drawing.Size(96, 16)
Me.optQuebra_002.TabIndex = 41
Me.optQuebra_002.TabStop = True
Me.optQuebra_002.Text = "Lotação"
Me.optQuebra_002.UseVisualStyleBackColor = False
'
'fraIntervaloDatas_000
'
Me.fraIntervaloDatas_000.BackColor = System.Drawing.SystemColors.Control
Me.fraIntervaloDatas_000.Controls.Add(Me.chkFeriasIniciadas)
Me.fraIntervaloDatas_000.Controls.Add(Me.chkFerias)
Me.fraIntervaloDatas_000.Controls.Add(Me.mskDataFim_000)
Me.fraIntervaloDatas_000.Controls.Add(Me.mskDataIni_000)
Me.fraIntervaloDatas_000.Controls.Add(Me.lblDataFim_000)
Me.fraIntervaloDatas_000.Controls.Add(Me.lblDataIni_000)
Me.fraIntervaloDatas_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.fraIntervaloDatas_000.ForeColor = System.Drawing.SystemColors.ControlText
Me.fraIntervaloDatas_000.Location = New System.Drawing.Point(457, 308)
Me.fraIntervaloDatas_000.Name = "fraIntervaloDatas_000"
Me.fraIntervaloDatas_000.Size = New System.Drawing.Size(167, 124)
Me.fraIntervaloDatas_000.TabIndex = 0
Me.fraIntervaloDatas_000.TabStop = False
Me.fraIntervaloDatas_000.Text = "Intervalo de Seleção de Datas"
'
'chkFeriasIniciadas
'
Me.chkFeriasIniciadas.BackColor = System.Drawing.SystemColors.Control
Me.chkFeriasIniciadas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.chkFeriasIniciadas.ForeColor = System.Drawing.SystemColors.ControlText
Me.chkFeriasIniciadas.Location = New System.Drawing.Point(5, 89)
Me.chkFeriasIniciadas.Name = "chkFeriasIniciadas"
Me.chkFeriasIniciadas.Size = New System.Drawing.Size(159, 16)
Me.chkFeriasIniciadas.TabIndex = 90
Me.chkFeriasIniciadas.Text = "Férias Iniciadas no Intervalo"
Me.ToolTip1.SetToolTip(Me.chkFeriasIniciadas, "Lista colaboradores cujas férias estejam contidas integralmente no intervalo de se" & _
        "leção, desmarcado lista colaboradores que tenhal algum dia no interevalo.")
Me.chkFeriasIniciadas.UseVisualStyleBackColor = False
Me.chkFeriasIniciadas.Visible = False
'
'chkFerias
'
Me.chkFerias.BackColor = System.Drawing.SystemColors.Control
Me.chkFerias.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.chkFerias.ForeColor = System.Drawing.SystemColors.ControlText
Me.chkFerias.Location = New System.Drawing.Point(5, 71)
Me.chkFerias.Name = "chkFerias"
Me.chkFerias.Size = New System.Drawing.Size(159, 16)
Me.chkFerias.TabIndex = 81
Me.chkFerias.Text = "Férias Integrais no Intervalo"
Me.ToolTip1.SetToolTip(Me.chkFerias, "Lista colaboradores cujas férias estejam contidas integralmente no intervalo de se" & _
        "leção, desmarcado lista colaboradores que tenhal algum dia no interevalo.")
Me.chkFerias.UseVisualStyleBackColor = False
Me.chkFerias.Visible = False
'
'mskDataFim_000
'
Me.mskDataFim_000.AllowPromptAsInput = False
Me.mskDataFim_000.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
Me.mskDataFim_000.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
Me.mskDataFim_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.mskDataFim_000.HidePromptOnLeave = True
Me.mskDataFim_000.Location = New System.Drawing.Point(88, 47)
Me.mskDataFim_000.Mask = "##/##/####"
Me.mskDataFim_000.Name = "mskDataFim_000"
Me.mskDataFim_000.ResetOnPrompt = False
Me.mskDataFim_000.ResetOnSpace = False
Me.mskDataFim_000.Size = New System.Drawing.Size(71, 20)
Me.mskDataFim_000.TabIndex = 70
Me.mskDataFim_000.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
'
'mskDataIni_000
'
Me.mskDataIni_000.AllowPromptAsInput = False
Me.mskDataIni_000.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
Me.mskDataIni_000.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
Me.mskDataIni_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.mskDataIni_000.HidePromptOnLeave = True
Me.mskDataIni_000.Location = New System.Drawing.Point(8, 47)
Me.mskDataIni_000.Mask = "##/##/####"
Me.mskDataIni_000.Name = "mskDataIni_000"
Me.mskDataIni_000.ResetOnPrompt = False
Me.mskDataIni_000.ResetOnSpace = False
Me.mskDataIni_000.Size = New System.Drawing.Size(71, 20)
Me.mskDataIni_000.TabIndex = 69
Me.mskDataIni_000.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
'
'lblDataFim_000
'
Me.lblDataFim_000.AutoSize = True
Me.lblDataFim_000.BackColor = System.Drawing.SystemColors.Control
Me.lblDataFim_000.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
Me.lblDataFim_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.lblDataFim_000.ForeColor = System.Drawing.SystemColors.ControlText
Me.lblDataFim_000.Location = New System.Drawing.Point(85, 31)
Me.lblDataFim_000.Name = "lblDataFim_000"
Me.lblDataFim_000.Size = New System.Drawing.Size(29, 13)
Me.lblDataFim_000.TabIndex = 68
Me.lblDataFim_000.Text = "Final"
'
'lblDataIni_000
'
Me.lblDataIni_000.AutoSize = True
Me.lblDataIni_000.BackColor = System.Drawing.SystemColors.Control
Me.lblDataIni_000.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
Me.lblDataIni_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.lblDataIni_000.ForeColor = System.Drawing.SystemColors.ControlText
Me.lblDataIni_000.Location = New System.Drawing.Point(5, 31)
Me.lblDataIni_000.Name = "lblDataIni_000"
Me.lblDataIni_000.Size = New System.Drawing.Size(34, 13)
Me.lblDataIni_000.TabIndex = 15
Me.lblDataIni_000.Text = "Inicial"
'
'CMDialog1_old
'
Me.CMDialog1_old.ColorDialog = Nothing
Me.CMDialog1_old.FontDialog = Nothing
Me.CMDialog1_old.FontSize = 8!
Me.CMDialog1_old.Name = "CMDialog1"
Me.CMDialog1_old.Name6 = "CMDialog1"
Me.CMDialog1_old.OpenFileDialog = Nothing
Me.CMDialog1_old.ParentForm = Me
Me.CMDialog1_old.PrintDialog = Nothing
Me.CMDialog1_old.SaveFileDialog = Nothing
'
'SSTab1
'
Me.SSTab1.Controls.Add(Me.SSTab1_TabPage0)
Me.SSTab1.Controls.Add(Me.SSTab1_TabPage1)
Me.SSTab1.Controls.Add(Me.SSTab1_TabPage2)
Me.SSTab1.Controls.Add(Me.SSTab1_TabPage3)
Me.SSTab1.Controls.Add(Me.SSTab1_TabPage4)
Me.SSTab1.Controls.Add(Me.SSTab1_TabPage5)
Me.SSTab1.Controls.Add(Me.SSTab1_TabPage6)
Me.SSTab1.Controls.Add(Me.SSTab1_TabPage7)
Me.SSTab1.Controls.Add(Me.SSTab1_TabPage8)
Me.SSTab1.Controls.Add(Me.SSTab1_TabPage9)
Me.SSTab1.Controls.Add(Me.SSTab1_TabPage10)
Me.SSTab1.Controls.Add(Me.SSTab1_TabPage11)
Me.SSTab1.Controls.Add(Me.SSTab1_TabPage12)
Me.SSTab1.Controls.Add(Me.SSTab1_TabPage13)
Me.SSTab1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.SSTab1.ItemSize = New System.Drawing.Size(62, 20)
Me.SSTab1.Location = New System.Drawing.Point(10, 87)
Me.SSTab1.Multiline = True
Me.SSTab1.Name = "SSTab1"
Me.SSTab1.SelectedIndex = 0
Me.SSTab1.ShowToolTips = True
Me.SSTab1.Size = New System.Drawing.Size(620, 219)
Me.SSTab1.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
Me.SSTab1.Tab = CType(0, Short)
Me.SSTab1.TabCaptionAlignment = System.Drawing.StringAlignment.Center
Me.SSTab1.TabIndex = 1
Me.SSTab1.TabMaxWidth = 0
'
'SSTab1_TabPage0
'
Me.SSTab1_TabPage0.BackColor = System.Drawing.SystemColors.Control
Me.SSTab1_TabPage0.Controls.Add(Me.lstDados_000)
Me.SSTab1_TabPage0.Controls.Add(Me.cmdTodSel_000)
Me.SSTab1_TabPage0.Controls.Add(Me.cmdTodDes_000)
Me.SSTab1_TabPage0.Controls.Add(Me.lblDados_000)
Me.SSTab1_TabPage0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.SSTab1_TabPage0.Location = New System.Drawing.Point(4, 44)
Me.SSTab1_TabPage0.Name = "SSTab1_TabPage0"
Me.SSTab1_TabPage0.Size = New System.Drawing.Size(612, 171)
Me.SSTab1_TabPage0.TabIndex = 0
Me.SSTab1_TabPage0.Text = "Empresa"
'
'lstDados_000
'
Me.lstDados_000.CheckOnClick = True
Me.lstDados_000.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.lstDados_000.Location = New System.Drawing.Point(8, 23)
Me.lstDados_000.Name = "lstDados_000"
Me.lstDados_000.Size = New System.Drawing.Size(597, 116)
Me.lstDados_000.TabIndex = 10
'
'cmdTodSel_000
'
Me.cmdTodSel_000.BackColor = System.Drawing.SystemColors.Control
Me.cmdTodSel_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.cmdTodSel_000.ForeColor = System.Drawing.SystemColors.ControlText
Me.cmdTodSel_000.Location = New System.Drawing.Point(505, 142)
Me.cmdTodSel_000.Name = "cmdTodSel_000"
Me.cmdTodSel_000.Size = New System.Drawing.Size(100, 21)
Me.cmdTodSel_000.TabIndex = 2
Me.cmdTodSel_000.Text = "&Seleciona Todos"
Me.cmdTodSel_000.UseVisualStyleBackColor = False
'
'cmdTodDes_000
'
Me.cmdTodDes_000.BackColor = System.Drawing.SystemColors.Control
Me.cmdTodDes_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.cmdTodDes_000.ForeColor = System.Drawing.SystemColors.ControlText
Me.cmdTodDes_000.Location = New System.Drawing.Point(398, 142)
Me.cmdTodDes_000.Name = "cmdTodDes_000"
Me.cmdTodDes_000.Size = New System.Drawing.Size(100, 21)
Me.cmdTodDes_000.TabIndex = 3
Me.cmdTodDes_000.Text = "&Desmarca Todos"
Me.cmdTodDes_000.UseVisualStyleBackColor = False
'
'lblDados_000
'
Me.lblDados_000.AutoSize = True
Me.lblDados_000.BackColor = System.Drawing.SystemColors.Control
Me.lblDados_000.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
Me.lblDados_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.lblDados_000.ForeColor = System.Drawing.Color.Blue
Me.lblDados_000.Location = New System.Drawing.Point(5, 6)
Me.lblDados_000.Name = "lblDados_000"
Me.lblDados_000.Size = New System.Drawing.Size(123, 13)
Me.lblDados_000.TabIndex = 13
Me.lblDados_000.Text = "Empresa - Denominação"
'
'SSTab1_TabPage1
'
Me.SSTab1_TabPage1.BackColor = System.Drawing.SystemColors.Control
Me.SSTab1_TabPage1.Controls.Add(Me.cmdTodDes_001)
Me.SSTab1_TabPage1.Controls.Add(Me.cmdTodSel_001)
Me.SSTab1_TabPage1.Controls.Add(Me.lstDados_001)
Me.SSTab1_TabPage1.Controls.Add(Me.lblDados_001)
Me.SSTab1_TabPage1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.SSTab1_TabPage1.Location = New System.Drawing.Point(4, 44)
Me.SSTab1_TabPage1.Name = "SSTab1_TabPage1"
Me.SSTab1_TabPage1.Size = New System.Drawing.Size(612, 171)
Me.SSTab1_TabPage1.TabIndex = 1
Me.SSTab1_TabPage1.Text = "Filial"
'
'cmdTodDes_001
'
Me.cmdTodDes_001.BackColor = System.Drawing.SystemColors.Control
Me.cmdTodDes_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.cmdTodDes_001.ForeColor = System.Drawing.SystemColors.ControlText
Me.cmdTodDes_001.Location = New System.Drawing.Point(398, 142)
Me.cmdTodDes_001.Name = "cmdTodDes_001"
Me.cmdTodDes_001.Size = New System.Drawing.Size(100, 21)
Me.cmdTodDes_001.TabIndex = 5
Me.cmdTodDes_001.Text = "&Desmarca Todos"
Me.cmdTodDes_001.UseVisualStyleBackColor = False
'
'cmdTodSel_001
'
Me.cmdTodSel_001.BackColor = System.Drawing.SystemColors.Control
Me.cmdTodSel_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.cmdTodSel_001.ForeColor = System.Drawing.SystemColors.ControlText
Me.cmdTodSel_001.Location = New System.Drawing.Point(505, 142)
Me.cmdTodSel_001.Name = "cmdTodSel_001"
Me.cmdTodSel_001.Size = New System.Drawing.Size(100, 21)
Me.cmdTodSel_001.TabIndex = 4
Me.cmdTodSel_001.Text = "&Seleciona Todos"
Me.cmdTodSel_001.UseVisualStyleBackColor = False
'
'lstDados_001
'
Me.lstDados_001.CheckOnClick = True
Me.lstDados_001.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.lstDados_001.Location = New System.Drawing.Point(8, 23)
Me.lstDados_001.Name = "lstDados_001"
Me.lstDados_001.Size = New System.Drawing.Size(597, 116)
Me.lstDados_001.TabIndex = 8
'
'lblDados_001
'
Me.lblDados_001.AutoSize = True
Me.lblDados_001.BackColor = System.Drawing.SystemColors.Control
Me.lblDados_001.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
Me.lblDados_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.lblDados_001.ForeColor = System.Drawing.Color.Blue
Me.lblDados_001.Location = New System.Drawing.Point(5, 6)
Me.lblDados_001.Name = "lblDados_001"
Me.lblDados_001.Size = New System.Drawing.Size(152, 13)
Me.lblDados_001.TabIndex = 12
Me.lblDados_001.Text = "Empresa - Filial - Denominação"
'
'SSTab1_TabPage2
'
Me.SSTab1_TabPage2.BackColor = System.Drawing.SystemColors.Control
Me.SSTab1_TabPage2.Controls.Add(Me.cmdTodDes_002)
Me.SSTab1_TabPage2.Controls.Add(Me.cmdTodSel_002)
Me.SSTab1_TabPage2.Controls.Add(Me.lstDados_002)
Me.SSTab1_TabPage2.Controls.Add(Me.lblDados_002)
Me.SSTab1_TabPage2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.SSTab1_TabPage2.Location = New System.Drawing.Point(4, 44)
Me.SSTab1_TabPage2.Name = "SSTab1_TabPage2"
Me.SSTab1_TabPage2.Size = New System.Drawing.Size(612, 171)
Me.SSTab1_TabPage2.TabIndex = 2
Me.SSTab1_TabPage2.Text = "Lotação"
'
'cmdTodDes_002
'
Me.cmdTodDes_002.BackColor = System.Drawing.SystemColors.Control
Me.cmdTodDes_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.cmdTodDes_002.ForeColor = System.Drawing.SystemColors.ControlText
Me.cmdTodDes_002.Location = New System.Drawing.Point(398, 142)
Me.cmdTodDes_002.Name = "cmdTodDes_002"
Me.cmdTodDes_002.Size = New System.Drawing.Size(100, 21)
Me.cmdTodDes_002.TabIndex = 7
Me.cmdTodDes_002.Text = "&Desmarca Todos"
Me.cmdTodDes_002.UseVisualStyleBackColor = False
'
'cmdTodSel_002
'
Me.cmdTodSel_002.BackColor = System.Drawing.SystemColors.Control
Me.cmdTodSel_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.cmdTodSel_002.ForeColor = System.Drawing.SystemColors.ControlText
Me.cmdTodSel_002.Location = New System.Drawing.Point(505, 142)
Me.cmdTodSel_002.Name = "cmdTodSel_002"
Me.cmdTodSel_002.Size = New System.Drawing.Size(100, 21)
Me.cmdTodSel_002.TabIndex = 6
Me.cmdTodSel_002.Text = "&Seleciona Todos"
Me.cmdTodSel_002.UseVisualStyleBackColor = False
'
'lstDados_002
'
Me.lstDados_002.CheckOnClick = True
Me.lstDados_002.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.lstDados_002.Location = New System.Drawing.Point(8, 23)
Me.lstDados_002.Name = "lstDados_002"
Me.lstDados_002.Size = New System.Drawing.Size(597, 116)
Me.lstDados_002.TabIndex = 9
'
'lblDados_002
'
Me.lblDados_002.AutoSize = True
Me.lblDados_002.BackColor = System.Drawing.SystemColors.Control
Me.lblDados_002.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
Me.lblDados_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.lblDados_002.ForeColor = System.Drawing.Color.Blue
Me.lblDados_002.Location = New System.Drawing.Point(5, 6)
Me.lblDados_002.Name = "lblDados_002"
Me.lblDados_002.Size = New System.Drawing.Size(121, 13)
Me.lblDados_002.TabIndex = 14
Me.lblDados_002.Text = "Lotação - Denominação"
'
'SSTab1_TabPage3
'
Me.SSTab1_TabPage3.BackColor = System.Drawing.SystemColors.Control
Me.SSTab1_TabPage3.Controls.Add(Me.cmdTodDes_003)
Me.SSTab1_TabPage3.Controls.Add(Me.cmdTodSel_003)
Me.SSTab1_TabPage3.Controls.Add(Me.lstDados_003)
Me.SSTab1_TabPage3.Controls.Add(Me.lblDados_003)
Me.SSTab1_TabPage3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.SSTab1_TabPage3.Location = New System.Drawing.Point(4, 44)
Me.SSTab1_TabPage3.Name = "SSTab1_TabPage3"
Me.SSTab1_TabPage3.Size = New System.Drawing.Size(612, 171)
Me.SSTab1_TabPage3.TabIndex = 3
Me.SSTab1_TabPage3.Text = "GPS"
'
'cmdTodDes_003
'
Me.cmdTodDes_003.BackColor = System.Drawing.SystemColors.Control
Me.cmdTodDes_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.cmdTodDes_003.ForeColor = System.Drawing.SystemColors.ControlText
Me.cmdTodDes_003.Location = New System.Drawing.Point(398, 142)
Me.cmdTodDes_003.Name = "cmdTodDes_003"
Me.cmdTodDes_003.Size = New System.Drawing.Size(100, 21)
Me.cmdTodDes_003.TabIndex = 38
Me.cmdTodDes_003.Text = "&Desmarca Todos"
Me.cmdTodDes_003.UseVisualStyleBackColor = False
'
'cmdTodSel_003
'
Me.cmdTodSel_003.BackColor = System.Drawing.SystemColors.Control
Me.cmdTodSel_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.cmdTodSel_003.ForeColor = System.Drawing.SystemColors.ControlText
Me.cmdTodSel_003.Location = New System.Drawing.Point(505, 142)
Me.cmdTodSel_003.Name = "cmdTodSel_003"
Me.cmdTodSel_003.Size = New System.Drawing.Size(100, 21)
Me.cmdTodSel_003.TabIndex = 37
Me.cmdTodSel_003.Text = "&Seleciona Todos"
Me.cmdTodSel_003.UseVisualStyleBackColor = False
'
'lstDados_003
'
Me.lstDados_003.CheckOnClick = True
Me.lstDados_003.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.lstDados_003.Location = New System.Drawing.Point(8, 23)
Me.lstDados_003.Name = "lstDados_003"
Me.lstDados_003.Size = New System.Drawing.Size(597, 116)
Me.lstDados_003.TabIndex = 36
'
'lblDados_003
'
Me.lblDados_003.AutoSize = True
Me.lblDados_003.BackColor = System.Drawing.SystemColors.Control
Me.lblDados_003.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
Me.lblDados_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.lblDados_003.ForeColor = System.Drawing.Color.Blue
Me.lblDados_003.Location = New System.Drawing.Point(5, 6)
Me.lblDados_003.Name = "lblDados_003"
Me.lblDados_003.Size = New System.Drawing.Size(154, 13)
Me.lblDados_003.TabIndex = 39
Me.lblDados_003.Text = "Empresa - GPS - Denominação"
'
'SSTab1_TabPage4
'
Me.SSTab1_TabPage4.BackColor = System.Drawing.SystemColors.Control
Me.SSTab1_TabPage4.Controls.Add(Me.lstDados_004)
Me.SSTab1_TabPage4.Controls.Add(Me.cmdTodSel_004)
Me.SSTab1_TabPage4.Controls.Add(Me.cmdTodDes_004)
Me.SSTab1_TabPage4.Controls.Add(Me.lblDados_004)
Me.SSTab1_TabPage4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.SSTab1_TabPage4.Location = New System.Drawing.Point(4, 44)
Me.SSTab1_TabPage4.Name = "SSTab1_TabPage4"
Me.SSTab1_TabPage4.Size = New System.Drawing.Size(612, 171)
Me.SSTab1_TabPage4.TabIndex = 4
Me.SSTab1_TabPage4.Text = "Tipo Pessoa"
'
'lstDados_004
'
Me.lstDados_004.CheckOnClick = True
Me.lstDados_004.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.lstDados_004.Location = New System.Drawing.Point(8, 23)
Me.lstDados_004.Name = "lstDados_004"
Me.lstDados_004.Size = New System.Drawing.Size(597, 116)
Me.lstDados_004.TabIndex = 34
'
'cmdTodSel_004
'
Me.cmdTodSel_004.BackColor = System.Drawing.SystemColors.Control
Me.cmdTodSel_004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.cmdTodSel_004.ForeColor = System.Drawing.SystemColors.ControlText
Me.cmdTodSel_004.Location = New System.Drawing.Point(505, 142)
Me.cmdTodSel_004.Name = "cmdTodSel_004"
Me.cmdTodSel_004.Size = New System.Drawing.Size(100, 21)
Me.cmdTodSel_004.TabIndex = 33
Me.cmdTodSel_004.Text = "&Seleciona Todos"
Me.cmdTodSel_004.UseVisualStyleBackColor = False
'
'cmdTodDes_004
'
Me.cmdTodDes_004.BackColor = System.Drawing.SystemColors.Control
Me.cmdTodDes_004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.cmdTodDes_004.ForeColor = System.Drawing.SystemColors.ControlText
Me.cmdTodDes_004.Location = New System.Drawing.Point(398, 142)
Me.cmdTodDes_004.Name = "cmdTodDes_004"
Me.cmdTodDes_004.Size = New System.Drawing.Size(100, 21)
Me.cmdTodDes_004.TabIndex = 32
Me.cmdTodDes_004.Text = "&Desmarca Todos"
Me.cmdTodDes_004.UseVisualStyleBackColor = False
'
'lblDados_004
'
Me.lblDados_004.AutoSize = True
Me.lblDados_004.BackColor = System.Drawing.SystemColors.Control
Me.lblDados_004.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
Me.lblDados_004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.lblDados_004.ForeColor = System.Drawing.Color.Blue
Me.lblDados_004.Location = New System.Drawing.Point(5, 6)
Me.lblDados_004.Name = "lblDados_004"
Me.lblDados_004.Size = New System.Drawing.Size(141, 13)
Me.lblDados_004.TabIndex = 35
Me.lblDados_004.Text = "Tipo Pessoa - Denominação"
'
'SSTab1_TabPage5
'
Me.SSTab1_TabPage5.BackColor = System.Drawing.SystemColors.Control
Me.SSTab1_TabPage5.Controls.Add(Me.cmdTodDes_005)
Me.SSTab1_TabPage5.Controls.Add(Me.cmdTodSel_005)
Me.SSTab1_TabPage5.Controls.Add(Me.lstDados_005)
Me.SSTab1_TabPage5.Controls.Add(Me.lblDados_005)
Me.SSTab1_TabPage5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.SSTab1_TabPage5.Location = New System.Drawing.Point(4, 44)
Me.SSTab1_TabPage5.Name = "SSTab1_TabPage5"
Me.SSTab1_TabPage5.Size = New System.Drawing.Size(612, 171)
Me.SSTab1_TabPage5.TabIndex = 5
Me.SSTab1_TabPage5.Text = "Cargo"
'
'cmdTodDes_005
'
Me.cmdTodDes_005.BackColor = System.Drawing.SystemColors.Control
Me.cmdTodDes_005.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.cmdTodDes_005.ForeColor = System.Drawing.SystemColors.ControlText
Me.cmdTodDes_005.Location = New System.Drawing.Point(398, 142)
Me.cmdTodDes_005.Name = "cmdTodDes_005"
Me.cmdTodDes_005.Size = New System.Drawing.Size(100, 21)
Me.cmdTodDes_005.TabIndex = 30
Me.cmdTodDes_005.Text = "&Desmarca Todos"
Me.cmdTodDes_005.UseVisualStyleBackColor = False
'
'cmdTodSel_005
'
Me.cmdTodSel_005.BackColor = System.Drawing.SystemColors.Control
Me.cmdTodSel_005.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.cmdTodSel_005.ForeColor = System.Drawing.SystemColors.ControlText
Me.cmdTodSel_005.Location = New System.Drawing.Point(505, 142)
Me.cmdTodSel_005.Name = "cmdTodSel_005"
Me.cmdTodSel_005.Size = New System.Drawing.Size(100, 21)
Me.cmdTodSel_005.TabIndex = 29
Me.cmdTodSel_005.Text = "&Seleciona Todos"
Me.cmdTodSel_005.UseVisualStyleBackColor = False
'
'lstDados_005
'
Me.lstDados_005.CheckOnClick = True
Me.lstDados_005.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.lstDados_005.Location = New System.Drawing.Point(8, 23)
Me.lstDados_005.Name = "lstDados_005"
Me.lstDados_005.Size = New System.Drawing.Size(597, 116)
Me.lstDados_005.TabIndex = 28
'
'lblDados_005
'
Me.lblDados_005.AutoSize = True
Me.lblDados_005.BackColor = System.Drawing.SystemColors.Control
Me.lblDados_005.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
Me.lblDados_005.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.lblDados_005.ForeColor = System.Drawing.Color.Blue
Me.lblDados_005.Location = New System.Drawing.Point(5, 6)
Me.lblDados_005.Name = "lblDados_005"
Me.lblDados_005.Size = New System.Drawing.Size(110, 13)
Me.lblDados_005.TabIndex = 31
Me.lblDados_005.Text = "Cargo - Denominação"
'
'SSTab1_TabPage6
'
Me.SSTab1_TabPage6.BackColor = System.Drawing.SystemColors.Control
Me.SSTab1_TabPage6.Controls.Add(Me.cmdTodSel_006)
Me.SSTab1_TabPage6.Controls.Add(Me.cmdTodDes_006)
Me.SSTab1_TabPage6.Controls.Add(Me.lstDados_006)
Me.SSTab1_TabPage6.Controls.Add(Me.lblDados_006)
Me.SSTab1_TabPage6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.SSTab1_TabPage6.Location = New System.Drawing.Point(4, 44)
Me.SSTab1_TabPage6.Name = "SSTab1_TabPage6"
Me.SSTab1_TabPage6.Size = New System.Drawing.Size(612, 171)
Me.SSTab1_TabPage6.TabIndex = 6
Me.SSTab1_TabPage6.Text = "Situação"
'
'cmdTodSel_006
'
Me.cmdTodSel_006.BackColor = System.Drawing.SystemColors.Control
Me.cmdTodSel_006.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.cmdTodSel_006.ForeColor = System.Drawing.SystemColors.ControlText
Me.cmdTodSel_006.Location = New System.Drawing.Point(505, 142)
Me.cmdTodSel_006.Name = "cmdTodSel_006"
Me.cmdTodSel_006.Size = New System.Drawing.Size(100, 21)
Me.cmdTodSel_006.TabIndex = 26
Me.cmdTodSel_006.Text = "&Seleciona Todos"
Me.cmdTodSel_006.UseVisualStyleBackColor = False
'
'cmdTodDes_006
'
Me.cmdTodDes_006.BackColor = System.Drawing.SystemColors.Control
Me.cmdTodDes_006.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.cmdTodDes_006.ForeColor = System.Drawing.SystemColors.ControlText
Me.cmdTodDes_006.Location = New System.Drawing.Point(398, 142)
Me.cmdTodDes_006.Name = "cmdTodDes_006"
Me.cmdTodDes_006.Size = New System.Drawing.Size(100, 21)
Me.cmdTodDes_006.TabIndex = 25
Me.cmdTodDes_006.Text = "&Desmarca Todos"
Me.cmdTodDes_006.UseVisualStyleBackColor = False
'
'lstDados_006
'
Me.lstDados_006.CheckOnClick = True
Me.lstDados_006.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.lstDados_006.Location = New System.Drawing.Point(8, 23)
Me.lstDados_006.Name = "lstDados_006"
Me.lstDados_006.Size = New System.Drawing.Size(597, 116)
Me.lstDados_006.TabIndex = 24
'
'lblDados_006
'
Me.lblDados_006.AutoSize = True
Me.lblDados_006.BackColor = System.Drawing.SystemColors.Control
Me.lblDados_006.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
Me.lblDados_006.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.lblDados_006.ForeColor = System.Drawing.Color.Blue
Me.lblDados_006.Location = New System.Drawing.Point(5, 6)
Me.lblDados_006.Name = "lblDados_006"
Me.lblDados_006.Size = New System.Drawing.Size(124, 13)
Me.lblDados_006.TabIndex = 27
Me.lblDados_006.Text = "Situação - Denominação"
'
'SSTab1_TabPage7
'
Me.SSTab1_TabPage7.BackColor = System.Drawing.SystemColors.Control
Me.SSTab1_TabPage7.Controls.Add(Me.cmdBuscaFolhas)
Me.SSTab1_TabPage7.Controls.Add(Me.picOk)
Me.SSTab1_TabPage7.Controls.Add(Me.grCot)
Me.SSTab1_TabPage7.Controls.Add(Me.lblDados_007)
Me.SSTab1_TabPage7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.SSTab1_TabPage7.Location = New System.Drawing.Point(4, 44)
Me.SSTab1_TabPage7.Name = "SSTab1_TabPage7"
Me.SSTab1_TabPage7.Size = New System.Drawing.Size(612, 171)
Me.SSTab1_TabPage7.TabIndex = 7
Me.SSTab1_TabPage7.Text = "Folha"
'
'cmdBuscaFolhas
'
Me.cmdBuscaFolhas.BackColor = System.Drawing.SystemColors.Control
Me.cmdBuscaFolhas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.cmdBuscaFolhas.ForeColor = System.Drawing.SystemColors.ControlText
Me.cmdBuscaFolhas.Location = New System.Drawing.Point(518, 145)
Me.cmdBuscaFolhas.Name = "cmdBuscaFolhas"
Me.cmdBuscaFolhas.Size = New System.Drawing.Size(88, 21)
Me.cmdBuscaFolhas.TabIndex = 21
Me.cmdBuscaFolhas.Text = "Busca Folhas"
Me.cmdBuscaFolhas.UseVisualStyleBackColor = False
'
'picOk
'
Me.picOk.BackColor = System.Drawing.SystemColors.Control
Me.picOk.BackgroundImage = CType(resources.GetObject("picOk.BackgroundImage"), System.Drawing.Image)
Me.picOk.BorderStyle = VBLibrary.VB6BorderStyleConstants.vb6FixedSingle
Me.picOk.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.picOk.ForeColor = System.Drawing.SystemColors.ControlText
Me.picOk.Location = New System.Drawing.Point(8, 144)
Me.picOk.Name = "picOk"
Me.picOk.Size = New System.Drawing.Size(27, 21)
Me.picOk.TabIndex = 20
Me.picOk.Visible = False
'
'grCot
'
Me.grCot.AllowBigSelection = False
Me.grCot.Appearance = VBLibrary.MSFlexGridLib.AppearanceSettings.flexFlat
Me.grCot.BackColorBkg = System.Drawing.Color.Empty
Me.grCot.BackColorFixed = System.Drawing.Color.Empty
Me.grCot.BackColorSel = System.Drawing.Color.Empty
Me.grCot.BorderStyle = VBLibrary.MSFlexGridLib.BorderStyleSettings.flexBorderNone
Me.grCot.FixedCols = 0
Me.grCot.FocusRect = VBLibrary.MSFlexGridLib.FocusRectSettings.flexFocusNone
Me.grCot.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.grCot.ForeColorFixed = System.Drawing.Color.Empty
Me.grCot.ForeColorSel = System.Drawing.Color.Empty
Me.grCot.FormatString = Nothing
Me.grCot.GridColor = System.Drawing.Color.Empty
Me.grCot.GridColorFixed = System.Drawing.Color.Empty
Me.grCot.GridLines = VBLibrary.MSFlexGridLib.GridLineSettings.flexGridNone
Me.grCot.GridLinesFixed = VBLibrary.MSFlexGridLib.GridLineSettings.flexGridNone
Me.grCot.GridLineWidth = CType(0, Short)
Me.grCot.HighLight = VBLibrary.MSFlexGridLib.HighLightSettings.flexHighlightNever
Me.grCot.Location = New System.Drawing.Point(8, 22)
Me.grCot.Name = "grCot"
Me.grCot.Redraw = False
Me.grCot.ScrollBars = VBLibrary.MSFlexGridLib.ScrollBarsSettings.flexScrollBarVertical
Me.grCot.SelectionMode = VBLibrary.MSFlexGridLib.SelectionModeSettings.flexSelectionByRow
Me.grCot.Size = New System.Drawing.Size(597, 117)
Me.grCot.TabIndex = 22
'
'lblDados_007
'
Me.lblDados_007.AutoSize = True
Me.lblDados_007.BackColor = System.Drawing.SystemColors.Control
Me.lblDados_007.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
Me.lblDados_007.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.lblDados_007.ForeColor = System.Drawing.Color.Blue
Me.lblDados_007.Location = New System.Drawing.Point(6, 6)
Me.lblDados_007.Name = "lblDados_007"
Me.lblDados_007.Size = New System.Drawing.Size(25, 13)
Me.lblDados_007.TabIndex = 23
Me.lblDados_007.Text = "???"
Me.lblDados_007.Visible = False
'
'SSTab1_TabPage8
'
Me.SSTab1_TabPage8.BackColor = System.Drawing.SystemColors.Control
Me.SSTab1_TabPage8.Controls.Add(Me.lstDados_008)
Me.SSTab1_TabPage8.Controls.Add(Me.cmdTodSel_008)
Me.SSTab1_TabPage8.Controls.Add(Me.cmdTodDes_008)
Me.SSTab1_TabPage8.Controls.Add(Me.lblDados_008)
Me.SSTab1_TabPage8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.SSTab1_TabPage8.Location = New System.Drawing.Point(4, 44)
Me.SSTab1_TabPage8.Name = "SSTab1_TabPage8"
Me.SSTab1_TabPage8.Size = New System.Drawing.Size(612, 171)
Me.SSTab1_TabPage8.TabIndex = 8
Me.SSTab1_TabPage8.Text = "Colaboradores"
'
'lstDados_008
'
Me.lstDados_008.CheckOnClick = True
Me.lstDados_008.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.lstDados_008.Location = New System.Drawing.Point(8, 25)
Me.lstDados_008.Name = "lstDados_008"
Me.lstDados_008.Size = New System.Drawing.Size(597, 109)
Me.lstDados_008.TabIndex = 18
'
'cmdTodSel_008
'
Me.cmdTodSel_008.BackColor = System.Drawing.SystemColors.Control
Me.cmdTodSel_008.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.cmdTodSel_008.ForeColor = System.Drawing.SystemColors.ControlText
Me.cmdTodSel_008.Location = New System.Drawing.Point(505, 143)
Me.cmdTodSel_008.Name = "cmdTodSel_008"
Me.cmdTodSel_008.Size = New System.Drawing.Size(100, 21)
Me.cmdTodSel_008.TabIndex = 17
Me.cmdTodSel_008.Text = "&Seleciona Todos"
Me.cmdTodSel_008.UseVisualStyleBackColor = False
'
'cmdTodDes_008
'
Me.cmdTodDes_008.BackColor = System.Drawing.SystemColors.Control
Me.cmdTodDes_008.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.cmdTodDes_008.ForeColor = System.Drawing.SystemColors.ControlText
Me.cmdTodDes_008.Location = New System.Drawing.Point(398, 143)
Me.cmdTodDes_008.Name = "cmdTodDes_008"
Me.cmdTodDes_008.Size = New System.Drawing.Size(100, 21)
Me.cmdTodDes_008.TabIndex = 16
Me.cmdTodDes_008.Text = "&Desmarca Todos"
Me.cmdTodDes_008.UseVisualStyleBackColor = False
'
'lblDados_008
'
Me.lblDados_008.AutoSize = True
Me.lblDados_008.BackColor = System.Drawing.SystemColors.Control
Me.lblDados_008.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
Me.lblDados_008.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.lblDados_008.ForeColor = System.Drawing.Color.Blue
Me.lblDados_008.Location = New System.Drawing.Point(5, 6)
Me.lblDados_008.Name = "lblDados_008"
Me.lblDados_008.Size = New System.Drawing.Size(219, 13)
Me.lblDados_008.TabIndex = 19
Me.lblDados_008.Text = "Empresa - Filial - Matrícula - Nome - Situação"
'
'SSTab1_TabPage9
'
Me.SSTab1_TabPage9.BackColor = System.Drawing.SystemColors.Control
Me.SSTab1_TabPage9.Controls.Add(Me.lstDados_009)
Me.SSTab1_TabPage9.Controls.Add(Me.cmdTodSel_009)
Me.SSTab1_TabPage9.Controls.Add(Me.cmdTodDes_009)
Me.SSTab1_TabPage9.Controls.Add(Me.lblDados_009)
Me.SSTab1_TabPage9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.SSTab1_TabPage9.Location = New System.Drawing.Point(4, 44)
Me.SSTab1_TabPage9.Name = "SSTab1_TabPage9"
Me.SSTab1_TabPage9.Size = New System.Drawing.Size(612, 171)
Me.SSTab1_TabPage9.TabIndex = 9
Me.SSTab1_TabPage9.Text = "Afastamentos"
'
'lstDados_009
'
Me.lstDados_009.CheckOnClick = True
Me.lstDados_009.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.lstDados_009.Location = New System.Drawing.Point(8, 25)
Me.lstDados_009.Name = "lstDados_009"
Me.lstDados_009.Size = New System.Drawing.Size(597, 109)
Me.lstDados_009.TabIndex = 67
'
'cmdTodSel_009
'
Me.cmdTodSel_009.BackColor = System.Drawing.SystemColors.Control
Me.cmdTodSel_009.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.cmdTodSel_009.ForeColor = System.Drawing.SystemColors.ControlText
Me.cmdTodSel_009.Location = New System.Drawing.Point(505, 143)
Me.cmdTodSel_009.Name = "cmdTodSel_009"
Me.cmdTodSel_009.Size = New System.Drawing.Size(100, 21)
Me.cmdTodSel_009.TabIndex = 66
Me.cmdTodSel_009.Text = "&Seleciona Todos"
Me.cmdTodSel_009.UseVisualStyleBackColor = False
'
'cmdTodDes_009
'
Me.cmdTodDes_009.BackColor = System.Drawing.SystemColors.Control
Me.cmdTodDes_009.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.cmdTodDes_009.ForeColor = System.Drawing.SystemColors.ControlText
Me.cmdTodDes_009.Location = New System.Drawing.Point(398, 143)
Me.cmdTodDes_009.Name = "cmdTodDes_009"
Me.cmdTodDes_009.Size = New System.Drawing.Size(100, 21)
Me.cmdTodDes_009.TabIndex = 65
Me.cmdTodDes_009.Text = "&Desmarca Todos"
Me.cmdTodDes_009.UseVisualStyleBackColor = False
'
'lblDados_009
'
Me.lblDados_009.AutoSize = True
Me.lblDados_009.BackColor = System.Drawing.SystemColors.Control
Me.lblDados_009.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
Me.lblDados_009.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.lblDados_009.ForeColor = System.Drawing.Color.Blue
Me.lblDados_009.Location = New System.Drawing.Point(5, 7)
Me.lblDados_009.Name = "lblDados_009"
Me.lblDados_009.Size = New System.Drawing.Size(141, 13)
Me.lblDados_009.TabIndex = 64
Me.lblDados_009.Text = "Afastamento - Denominação"
'
'SSTab1_TabPage10
'
Me.SSTab1_TabPage10.BackColor = System.Drawing.SystemColors.Control
Me.SSTab1_TabPage10.Controls.Add(Me.cmdTodSel_010)
Me.SSTab1_TabPage10.Controls.Add(Me.cmdTodDes_010)
Me.SSTab1_TabPage10.Controls.Add(Me.lstDados_010)
Me.SSTab1_TabPage10.Controls.Add(Me.lblDados_010)
Me.SSTab1_TabPage10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.SSTab1_TabPage10.Location = New System.Drawing.Point(4, 44)
Me.SSTab1_TabPage10.Name = "SSTab1_TabPage10"
Me.SSTab1_TabPage10.Size = New System.Drawing.Size(612, 171)
Me.SSTab1_TabPage10.TabIndex = 10
Me.SSTab1_TabPage10.Text = "Promoções"
'
'cmdTodSel_010
'
Me.cmdTodSel_010.BackColor = System.Drawing.SystemColors.Control
Me.cmdTodSel_010.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.cmdTodSel_010.ForeColor = System.Drawing.SystemColors.ControlText
Me.cmdTodSel_010.Location = New System.Drawing.Point(505, 143)
Me.cmdTodSel_010.Name = "cmdTodSel_010"
Me.cmdTodSel_010.Size = New System.Drawing.Size(100, 21)
Me.cmdTodSel_010.TabIndex = 76
Me.cmdTodSel_010.Text = "&Seleciona Todos"
Me.cmdTodSel_010.UseVisualStyleBackColor = False
'
'cmdTodDes_010
'
Me.cmdTodDes_010.BackColor = System.Drawing.SystemColors.Control
Me.cmdTodDes_010.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.cmdTodDes_010.ForeColor = System.Drawing.SystemColors.ControlText
Me.cmdTodDes_010.Location = New System.Drawing.Point(398, 143)
Me.cmdTodDes_010.Name = "cmdTodDes_010"
Me.cmdTodDes_010.Size = New System.Drawing.Size(100, 21)
Me.cmdTodDes_010.TabIndex = 75
Me.cmdTodDes_010.Text = "&Desmarca Todos"
Me.cmdTodDes_010.UseVisualStyleBackColor = False
'
'lstDados_010
'
Me.lstDados_010.CheckOnClick = True
Me.lstDados_010.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.lstDados_010.Location = New System.Drawing.Point(8, 25)
Me.lstDados_010.Name = "lstDados_010"
Me.lstDados_010.Size = New System.Drawing.Size(597, 109)
Me.lstDados_010.TabIndex = 74
'
'lblDados_010
'
Me.lblDados_010.AutoSize = True
Me.lblDados_010.BackColor = System.Drawing.SystemColors.Control
Me.lblDados_010.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
Me.lblDados_010.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.lblDados_010.ForeColor = System.Drawing.Color.Blue
Me.lblDados_010.Location = New System.Drawing.Point(5, 7)
Me.lblDados_010.Name = "lblDados_010"
Me.lblDados_010.Size = New System.Drawing.Size(144, 13)
Me.lblDados_010.TabIndex = 73
Me.lblDados_010.Text = "Alterações Salariais e Cargos"
'
'SSTab1_TabPage11
'
Me.SSTab1_TabPage11.BackColor = System.Drawing.SystemColors.Control
Me.SSTab1_TabPage11.Controls.Add(Me.cmdTodSel_011)
Me.SSTab1_TabPage11.Controls.Add(Me.cmdTodDes_011)
Me.SSTab1_TabPage11.Controls.Add(Me.lstDados_011)
Me.SSTab1_TabPage11.Controls.Add(Me.lblDados_011)
Me.SSTab1_TabPage11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.SSTab1_TabPage11.Location = New System.Drawing.Point(4, 44)
Me.SSTab1_TabPage11.Name = "SSTab1_TabPage11"
Me.SSTab1_TabPage11.Size = New System.Drawing.Size(612, 171)
Me.SSTab1_TabPage11.TabIndex = 11
Me.SSTab1_TabPage11.Text = "Movimentações"
'
'cmdTodSel_011
'
Me.cmdTodSel_011.BackColor = System.Drawing.SystemColors.Control
Me.cmdTodSel_011.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.cmdTodSel_011.ForeColor = System.Drawing.SystemColors.ControlText
Me.cmdTodSel_011.Location = New System.Drawing.Point(505, 143)
Me.cmdTodSel_011.Name = "cmdTodSel_011"
Me.cmdTodSel_011.Size = New System.Drawing.Size(100, 21)
Me.cmdTodSel_011.TabIndex = 80
Me.cmdTodSel_011.Text = "&Seleciona Todos"
Me.cmdTodSel_011.UseVisualStyleBackColor = False
'
'cmdTodDes_011
'
Me.cmdTodDes_011.BackColor = System.Drawing.SystemColors.Control
Me.cmdTodDes_011.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.cmdTodDes_011.ForeColor = System.Drawing.SystemColors.ControlText
Me.cmdTodDes_011.Location = New System.Drawing.Point(398, 143)
Me.cmdTodDes_011.Name = "cmdTodDes_011"
Me.cmdTodDes_011.Size = New System.Drawing.Size(100, 21)
Me.cmdTodDes_011.TabIndex = 79
Me.cmdTodDes_011.Text = "&Desmarca Todos"
Me.cmdTodDes_011.UseVisualStyleBackColor = False
'
'lstDados_011
'
Me.lstDados_011.CheckOnClick = True
Me.lstDados_011.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.lstDados_011.Location = New System.Drawing.Point(8, 25)
Me.lstDados_011.Name = "lstDados_011"
Me.lstDados_011.Size = New System.Drawing.Size(597, 109)
Me.lstDados_011.TabIndex = 78
'
'lblDados_011
'
Me.lblDados_011.AutoSize = True
Me.lblDados_011.BackColor = System.Drawing.SystemColors.Control
Me.lblDados_011.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
Me.lblDados_011.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.lblDados_011.ForeColor = System.Drawing.Color.Blue
Me.lblDados_011.Location = New System.Drawing.Point(5, 7)
Me.lblDados_011.Name = "lblDados_011"
Me.lblDados_011.Size = New System.Drawing.Size(168, 13)
Me.lblDados_011.TabIndex = 77
Me.lblDados_011.Text = "Movimentações de Colaboradores"
'
'SSTab1_TabPage12
'
Me.SSTab1_TabPage12.BackColor = System.Drawing.SystemColors.Control
Me.SSTab1_TabPage12.Controls.Add(Me.lstDados_012)
Me.SSTab1_TabPage12.Controls.Add(Me.cmdTodDes_012)
Me.SSTab1_TabPage12.Controls.Add(Me.cmdTodSel_012)
Me.SSTab1_TabPage12.Controls.Add(Me.lblDados_012)
Me.SSTab1_TabPage12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.SSTab1_TabPage12.Location = New System.Drawing.Point(4, 44)
Me.SSTab1_TabPage12.Name = "SSTab1_TabPage12"
Me.SSTab1_TabPage12.Size = New System.Drawing.Size(612, 171)
Me.SSTab1_TabPage12.TabIndex = 12
Me.SSTab1_TabPage12.Text = "Estabilidades"
'
'lstDados_012
'
Me.lstDados_012.CheckOnClick = True
Me.lstDados_012.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.lstDados_012.Location = New System.Drawing.Point(8, 25)
Me.lstDados_012.Name = "lstDados_012"
Me.lstDados_012.Size = New System.Drawing.Size(597, 109)
Me.lstDados_012.TabIndex = 85
'
'cmdTodDes_012
'
Me.cmdTodDes_012.BackColor = System.Drawing.SystemColors.Control
Me.cmdTodDes_012.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.cmdTodDes_012.ForeColor = System.Drawing.SystemColors.ControlText
Me.cmdTodDes_012.Location = New System.Drawing.Point(398, 143)
Me.cmdTodDes_012.Name = "cmdTodDes_012"
Me.cmdTodDes_012.Size = New System.Drawing.Size(100, 21)
Me.cmdTodDes_012.TabIndex = 84
Me.cmdTodDes_012.Text = "&Desmarca Todos"
Me.cmdTodDes_012.UseVisualStyleBackColor = False
'
'cmdTodSel_012
'
Me.cmdTodSel_012.BackColor = System.Drawing.SystemColors.Control
Me.cmdTodSel_012.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.cmdTodSel_012.ForeColor = System.Drawing.SystemColors.ControlText
Me.cmdTodSel_012.Location = New System.Drawing.Point(505, 143)
Me.cmdTodSel_012.Name = "cmdTodSel_012"
Me.cmdTodSel_012.Size = New System.Drawing.Size(100, 21)
Me.cmdTodSel_012.TabIndex = 83
Me.cmdTodSel_012.Text = "&Seleciona Todos"
Me.cmdTodSel_012.UseVisualStyleBackColor = False
'
'lblDados_012
'
Me.lblDados_012.AutoSize = True
Me.lblDados_012.BackColor = System.Drawing.SystemColors.Control
Me.lblDados_012.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
Me.lblDados_012.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.lblDados_012.ForeColor = System.Drawing.Color.Blue
Me.lblDados_012.Location = New System.Drawing.Point(5, 7)
Me.lblDados_012.Name = "lblDados_012"
Me.lblDados_012.Size = New System.Drawing.Size(168, 13)
Me.lblDados_012.TabIndex = 86
Me.lblDados_012.Text = "Movimentações de Colaboradores"
'
'SSTab1_TabPage13
'
Me.SSTab1_TabPage13.Controls.Add(Me.cmdTodSel_013)
Me.SSTab1_TabPage13.Controls.Add(Me.cmdTodDes_013)
Me.SSTab1_TabPage13.Controls.Add(Me.lstDados_013)
Me.SSTab1_TabPage13.Controls.Add(Me.VB6Label1)
Me.SSTab1_TabPage13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
Me.SSTab1_TabPage13.Location = New System.Drawing.Point(4, 44)
Me.SSTab1_TabPage13.Name = "SSTab1_TabPage13"
Me.SSTab1_TabPage13.Size = New System.Drawing.Size(612, 171)
Me.SSTab1_TabPage13.TabIndex = 13
Me.SSTab1_TabPage13.Text = "Time"
Me.SSTab1_TabPage13.UseVisualStyleBackColor = True
'
'cmdTodSel_013
'
Me.cmdTodSel_013.BackColor = System.Drawing.SystemColors.Control
Me.cmdTodSel_013.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.cmdTodSel_013.ForeColor = System.Drawing.SystemColors.ControlText
Me.cmdTodSel_013.Location = New System.Drawing.Point(505, 143)
Me.cmdTodSel_013.Name = "cmdTodSel_013"
Me.cmdTodSel_013.Size = New System.Drawing.Size(100, 21)
Me.cmdTodSel_013.TabIndex = 88
Me.cmdTodSel_013.Text = "&Seleciona Todos"
Me.cmdTodSel_013.UseVisualStyleBackColor = False
'
'cmdTodDes_013
'
Me.cmdTodDes_013.BackColor = System.Drawing.SystemColors.Control
Me.cmdTodDes_013.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.cmdTodDes_013.ForeColor = System.Drawing.SystemColors.ControlText
Me.cmdTodDes_013.Location = New System.Drawing.Point(398, 143)
Me.cmdTodDes_013.Name = "cmdTodDes_013"
Me.cmdTodDes_013.Size = New System.Drawing.Size(100, 21)
Me.cmdTodDes_013.TabIndex = 87
Me.cmdTodDes_013.Text = "&Desmarca Todos"
Me.cmdTodDes_013.UseVisualStyleBackColor = False
'
'lstDados_013
'
Me.lstDados_013.CheckOnClick = True
Me.lstDados_013.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.lstDados_013.Location = New System.Drawing.Point(8, 25)
Me.lstDados_013.Name = "lstDados_013"
Me.lstDados_013.Size = New System.Drawing.Size(597, 109)
Me.lstDados_013.TabIndex = 86
'
'VB6Label1
'
Me.VB6Label1.AutoSize = True
Me.VB6Label1.BackColor = System.Drawing.SystemColors.Control
Me.VB6Label1.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
Me.VB6Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.VB6Label1.ForeColor = System.Drawing.Color.Blue
Me.VB6Label1.Location = New System.Drawing.Point(6, 6)
Me.VB6Label1.Name = "VB6Label1"
Me.VB6Label1.Size = New System.Drawing.Size(115, 13)
Me.VB6Label1.TabIndex = 14
Me.VB6Label1.Text = "Código - Denominação"
'
'CRTBAR1
'
Me.CRTBAR1.Align = VBLibrary.VBRUN.AlignConstants.vbAlignTop
Me.CRTBAR1.BackColor = System.Drawing.SystemColors.Control
Me.CRTBAR1.Dock = System.Windows.Forms.DockStyle.Top
Me.CRTBAR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.CRTBAR1.Location = New System.Drawing.Point(0, 49)
Me.CRTBAR1.Name = "CRTBAR1"
Me.CRTBAR1.Size = New System.Drawing.Size(634, 39)
Me.CRTBAR1.TabIndex = 51
'
'frQbrLT
'
Me.frQbrLT.BackColor = System.Drawing.SystemColors.Control
Me.frQbrLT.Controls.Add(Me.opQbrLT_000)
Me.frQbrLT.Controls.Add(Me.opQbrLT_001)
Me.frQbrLT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.frQbrLT.ForeColor = System.Drawing.SystemColors.ControlText
Me.frQbrLT.Location = New System.Drawing.Point(11, 419)
Me.frQbrLT.Name = "frQbrLT"
Me.frQbrLT.Size = New System.Drawing.Size(141, 72)
Me.frQbrLT.TabIndex = 490
Me.frQbrLT.TabStop = False
Me.frQbrLT.Text = "Lotação/Time"
'
'opQbrLT_000
'
Me.opQbrLT_000.BackColor = System.Drawing.SystemColors.Control
Me.opQbrLT_000.Checked = True
Me.opQbrLT_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.opQbrLT_000.ForeColor = System.Drawing.SystemColors.ControlText
Me.opQbrLT_000.Location = New System.Drawing.Point(14, 21)
Me.opQbrLT_000.Name = "opQbrLT_000"
Me.opQbrLT_000.Size = New System.Drawing.Size(64, 16)
Me.opQbrLT_000.TabIndex = 73
Me.opQbrLT_000.TabStop = True
Me.opQbrLT_000.Text = "Lotação"
Me.opQbrLT_000.UseVisualStyleBackColor = False
'
'opQbrLT_001
'
Me.opQbrLT_001.BackColor = System.Drawing.SystemColors.Control
Me.opQbrLT_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.opQbrLT_001.ForeColor = System.Drawing.SystemColors.ControlText
Me.opQbrLT_001.Location = New System.Drawing.Point(14, 44)
Me.opQbrLT_001.Name = "opQbrLT_001"
Me.opQbrLT_001.Size = New System.Drawing.Size(50, 16)
Me.opQbrLT_001.TabIndex = 453
Me.opQbrLT_001.Text = "Time"
Me.opQbrLT_001.UseVisualStyleBackColor = False
'
'f77MovimPessoalNew
'
Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
Me.AutoSize = True
Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
Me.BorderStyle = VBLibrary.VBRUN.FormBorderStyleConstants.vbFixedSingle
Me.ClientSize = New System.Drawing.Size(634, 523)
Me.Controls.Add(Me.frQbrLT)
Me.Controls.Add(Me.CRTBAR1)
Me.Controls.Add(Me.Picture1)
Me.Controls.Add(Me.Frame2)
Me.Controls.Add(Me.PL1)
Me.Controls.Add(Me.Frame1)
Me.Controls.Add(Me.fraOpcaoGeracaoRel)
Me.Controls.Add(Me.fraOpcaoQuebra)
Me.Controls.Add(Me.fraIntervaloDatas_000)
Me.Controls.Add(Me.SSTab1)
Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
Me.Location = New System.Drawing.Point(0, -3)
Me.MaxButton = False
Me.MDIChild = True
Me.MinButton = False
Me.MinimizeBox = False
Me.Name = "f77MovimPessoalNew"
Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
Me.Text = "Movimentação de Pessoal"
Me.Frame2.ResumeLayout(False)
Me.Frame2.PerformLayout()
Me.Frame1.ResumeLayout(False)
CType(Me.PL1, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
Me.Picture1.ResumeLayout(False)
Me.Picture1.PerformLayout()
Me.fraOpcaoGeracaoRel.ResumeLayout(False)
Me.fraOpcaoQuebra.ResumeLayout(False)
Me.fraIntervaloDatas_000.ResumeLayout(False)
Me.fraIntervaloDatas_000.PerformLayout()
CType(Me.SSTab1, System.ComponentModel.ISupportInitialize).EndInit()
Me.SSTab1.ResumeLayout(False)
Me.SSTab1_TabPage0.ResumeLayout(False)
Me.SSTab1_TabPage0.PerformLayout()
Me.SSTab1_TabPage1.ResumeLayout(False)
Me.SSTab1_TabPage1.PerformLayout()
Me.SSTab1_TabPage2.ResumeLayout(False)
Me.SSTab1_TabPage2.PerformLayout()
Me.SSTab1_TabPage3.ResumeLayout(False)
Me.SSTab1_TabPage3.PerformLayout()
Me.SSTab1_TabPage4.ResumeLayout(False)
Me.SSTab1_TabPage4.PerformLayout()
Me.SSTab1_TabPage5.ResumeLayout(False)
Me.SSTab1_TabPage5.PerformLayout()
Me.SSTab1_TabPage6.ResumeLayout(False)
Me.SSTab1_TabPage6.PerformLayout()
Me.SSTab1_TabPage7.ResumeLayout(False)
Me.SSTab1_TabPage7.PerformLayout()
CType(Me.picOk, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.grCot, System.ComponentModel.ISupportInitialize).EndInit()
Me.SSTab1_TabPage8.ResumeLayout(False)
Me.SSTab1_TabPage8.PerformLayout()
Me.SSTab1_TabPage9.ResumeLayout(False)
Me.SSTab1_TabPage9.PerformLayout()
Me.SSTab1_TabPage10.ResumeLayout(False)
Me.SSTab1_TabPage10.PerformLayout()
Me.SSTab1_TabPage11.ResumeLayout(False)
Me.SSTab1_TabPage11.PerformLayout()
Me.SSTab1_TabPage12.ResumeLayout(False)
Me.SSTab1_TabPage12.PerformLayout()
Me.SSTab1_TabPage13.ResumeLayout(False)
Me.SSTab1_TabPage13.PerformLayout()
CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).EndInit()
Me.frQbrLT.ResumeLayout(False)
Me.ResumeLayout(False)
Me.PerformLayout()

End Sub
#End Region
End Class
