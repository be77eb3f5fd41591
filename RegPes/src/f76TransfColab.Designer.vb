Partial Class f76TransfColab
	Inherits VBLibrary.VB6Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f76TransfColab))
		Me.Picture1 = New VBLibrary.VB6PictureBox
		Me.Label29 = New VBLibrary.VB6Label
		Me.Label28 = New VBLibrary.VB6Label
		Me.Frame2 = New VBLibrary.VB6Frame
		Me.opOrdem_001 = New VBLibrary.VB6OptionButton
		Me.opOrdem_000 = New VBLibrary.VB6OptionButton
		Me.Frame1 = New VBLibrary.VB6Frame
		Me.opTipoTransf_001 = New VBLibrary.VB6OptionButton
		Me.opTipoTransf_000 = New VBLibrary.VB6OptionButton
		Me.SSTab2 = New VBLibrary.VB6SSTab
		Me.SSTab2_TabPage0 = New System.Windows.Forms.TabPage
		Me.chkDesligados = New VBLibrary.VB6CheckBox
		Me.txCodGPS = New VBLibrary.VB6TextBox
		Me.cmdPList_015 = New VBLibrary.VB6CommandButton
		Me.cbCond = New VBLibrary.VB6ComboBox
		Me.txTpContr = New VBLibrary.VB6TextBox
		Me.cmdPList_000 = New VBLibrary.VB6CommandButton
		Me.cbTpPes = New VBLibrary.VB6ComboBox
		Me.cbFilial = New VBLibrary.VB6ComboBox
		Me.cbCondRS = New VBLibrary.VB6ComboBox
		Me.txeDataAdmissao = New VBLibrary.VB6MaskEdBox
		Me.txeDataRescisao = New VBLibrary.VB6MaskEdBox
		Me.Label4 = New VBLibrary.VB6Label
		Me.lblGPS = New VBLibrary.VB6Label
		Me.Label13 = New VBLibrary.VB6Label
		Me.Label11 = New VBLibrary.VB6Label
		Me.Label6 = New VBLibrary.VB6Label
		Me.Label1 = New VBLibrary.VB6Label
		Me.Label27 = New VBLibrary.VB6Label
		Me.SSTab2_TabPage1 = New System.Windows.Forms.TabPage
		Me.cmdDesmLotacTodos = New VBLibrary.VB6CommandButton
		Me.cmdSelLotacTodos = New VBLibrary.VB6CommandButton
		Me.lstLotac = New VBLibrary.VB6CheckedListBox
		Me.SSTab2_TabPage2 = New System.Windows.Forms.TabPage
		Me.cmdDesmCrgTodos = New VBLibrary.VB6CommandButton
		Me.cmdSelCrgTodos = New VBLibrary.VB6CommandButton
		Me.lstCargo = New VBLibrary.VB6CheckedListBox
		Me.SSTab2_TabPage3 = New System.Windows.Forms.TabPage
		Me.CRMATR1 = New CRSelMat80.CRMATR
		Me.Label3 = New VBLibrary.VB6Label
		Me.Label12 = New VBLibrary.VB6Label
		Me.List1 = New VBLibrary.VB6CheckedListBox
		Me.cmdDesmarcaTodos = New VBLibrary.VB6CommandButton
		Me.cmdSelTodos = New VBLibrary.VB6CommandButton
		Me.cmdInicialFiltros = New VBLibrary.VB6CommandButton
		Me.cmdPrograma = New VBLibrary.VB6CommandButton
		Me.cmdExecSelec = New VBLibrary.VB6CommandButton
		Me.SSTab1 = New VBLibrary.VB6SSTab
		Me.SSTab1_TabPage0 = New System.Windows.Forms.TabPage
		Me.frLocEfet = New VBLibrary.VB6Frame
		Me.txeCampo = New VBLibrary.VB6MaskEdBox
		Me.opOpc_001 = New VBLibrary.VB6OptionButton
		Me.opOpc_000 = New VBLibrary.VB6OptionButton
		Me.Label26 = New VBLibrary.VB6Label
		Me.cmdPList_011 = New VBLibrary.VB6CommandButton
		Me.txCodLotacao = New VBLibrary.VB6TextBox
		Me.txEmpresa = New VBLibrary.VB6TextBox
		Me.txFilial = New VBLibrary.VB6TextBox
		Me.cmdPList_001 = New VBLibrary.VB6CommandButton
		Me.cmdPList_002 = New VBLibrary.VB6CommandButton
		Me.lblLotacao = New VBLibrary.VB6Label
		Me.lblFilial = New VBLibrary.VB6Label
		Me.Label16 = New VBLibrary.VB6Label
		Me.Label5 = New VBLibrary.VB6Label
		Me.Label2 = New VBLibrary.VB6Label
		Me.Label14 = New VBLibrary.VB6Label
		Me.SSTab1_TabPage1 = New System.Windows.Forms.TabPage
		Me.frMatrColetiv = New VBLibrary.VB6Frame
		Me.opMatrColet_001 = New VBLibrary.VB6OptionButton
		Me.opMatrColet_000 = New VBLibrary.VB6OptionButton
		Me.frMatrIndiv = New VBLibrary.VB6Frame
		Me.opMatrIndiv_001 = New VBLibrary.VB6OptionButton
		Me.opMatrIndiv_000 = New VBLibrary.VB6OptionButton
		Me.txNroMatricCol = New VBLibrary.VB6TextBox
		Me.Frame3 = New VBLibrary.VB6Frame
		Me.opAltMatr_000 = New VBLibrary.VB6OptionButton
		Me.opAltMatr_001 = New VBLibrary.VB6OptionButton
		Me.Label7 = New VBLibrary.VB6Label
		Me.SSTab1_TabPage2 = New System.Windows.Forms.TabPage
		Me.frRegColetivOpc = New VBLibrary.VB6Frame
		Me.opRegColetivOpc_001 = New VBLibrary.VB6OptionButton
		Me.opRegColetivOpc_000 = New VBLibrary.VB6OptionButton
		Me.frRegColetiv = New VBLibrary.VB6Frame
		Me.opRegColetiv_000 = New VBLibrary.VB6OptionButton
		Me.opRegColetiv_001 = New VBLibrary.VB6OptionButton
		Me.Frame7 = New VBLibrary.VB6Frame
		Me.opNroRegistro_001 = New VBLibrary.VB6OptionButton
		Me.opNroRegistro_000 = New VBLibrary.VB6OptionButton
		Me.frRegIndiv = New VBLibrary.VB6Frame
		Me.opRegIndiv_000 = New VBLibrary.VB6OptionButton
		Me.txNvNroRegistro = New VBLibrary.VB6TextBox
		Me.opRegIndiv_002 = New VBLibrary.VB6OptionButton
		Me.opRegIndiv_001 = New VBLibrary.VB6OptionButton
		Me.frAltNroReg = New VBLibrary.VB6Frame
		Me.opAltNroReg_000 = New VBLibrary.VB6OptionButton
		Me.opAltNroReg_001 = New VBLibrary.VB6OptionButton
		Me.SSTab1_TabPage3 = New System.Windows.Forms.TabPage
		Me.frCodLegal = New VBLibrary.VB6Frame
		Me.txESocial1 = New VBLibrary.VB6TextBox
		Me.txESocial = New VBLibrary.VB6TextBox
		Me.txCAGED1 = New VBLibrary.VB6TextBox
		Me.txRAIS1 = New VBLibrary.VB6TextBox
		Me.txREMAG1 = New VBLibrary.VB6TextBox
		Me.txMovDestino = New VBLibrary.VB6TextBox
		Me.txCAGED = New VBLibrary.VB6TextBox
		Me.txRAIS = New VBLibrary.VB6TextBox
		Me.txREMAG = New VBLibrary.VB6TextBox
		Me.txMovOrigem = New VBLibrary.VB6TextBox
		Me.cmdPList_018 = New VBLibrary.VB6CommandButton
		Me.cmdPList_017 = New VBLibrary.VB6CommandButton
		Me.cmdPList_006 = New VBLibrary.VB6CommandButton
		Me.cmdPList_008 = New VBLibrary.VB6CommandButton
		Me.cmdPList_010 = New VBLibrary.VB6CommandButton
		Me.cmdPList_004 = New VBLibrary.VB6CommandButton
		Me.cmdPList_005 = New VBLibrary.VB6CommandButton
		Me.cmdPList_007 = New VBLibrary.VB6CommandButton
		Me.cmdPList_009 = New VBLibrary.VB6CommandButton
		Me.cmdPList_003 = New VBLibrary.VB6CommandButton
		Me.Label31 = New VBLibrary.VB6Label
		Me.Label30 = New VBLibrary.VB6Label
		Me.Label22 = New VBLibrary.VB6Label
		Me.Label21 = New VBLibrary.VB6Label
		Me.Label20 = New VBLibrary.VB6Label
		Me.Label19 = New VBLibrary.VB6Label
		Me.Label18 = New VBLibrary.VB6Label
		Me.Label17 = New VBLibrary.VB6Label
		Me.Label15 = New VBLibrary.VB6Label
		Me.Label10 = New VBLibrary.VB6Label
		Me.Frame9 = New VBLibrary.VB6Frame
		Me.txeDtMovOrigem = New VBLibrary.VB6MaskEdBox
		Me.txeDtMovDestino = New VBLibrary.VB6MaskEdBox
		Me.Label8 = New VBLibrary.VB6Label
		Me.Label9 = New VBLibrary.VB6Label
		Me.SSTab1_TabPage4 = New System.Windows.Forms.TabPage
		Me.Label23 = New VBLibrary.VB6Label
		Me.Label24 = New VBLibrary.VB6Label
		Me.Label25 = New VBLibrary.VB6Label
		Me.lblHorario = New VBLibrary.VB6Label
		Me.lblGPSDest = New VBLibrary.VB6Label
		Me.lblSind = New VBLibrary.VB6Label
		Me.txCodGPSDest = New VBLibrary.VB6TextBox
		Me.cmdPList_013 = New VBLibrary.VB6CommandButton
		Me.txCodHorar = New VBLibrary.VB6TextBox
		Me.cmdPList_012 = New VBLibrary.VB6CommandButton
		Me.txCodSind = New VBLibrary.VB6TextBox
		Me.cmdPList_014 = New VBLibrary.VB6CommandButton
		Me.chkGeraHist = New VBLibrary.VB6CheckBox
		Me.chkOrdenaNaoVinc = New VBLibrary.VB6CheckBox
		Me.SSTab1_TabPage5 = New System.Windows.Forms.TabPage
		Me.Label34 = New VBLibrary.VB6Label
		Me.Label35 = New VBLibrary.VB6Label
		Me.txeDataDocumento = New VBLibrary.VB6MaskEdBox
		Me.txNumeroDocumento = New VBLibrary.VB6TextBox
		Me.Frame4 = New VBLibrary.VB6Frame
		Me.cmdPList_019 = New VBLibrary.VB6CommandButton
		Me.txTipoDocumento = New VBLibrary.VB6TextBox
		Me.txtObservacaoDoc = New VBLibrary.VB6TextBox
		Me.Label33 = New VBLibrary.VB6Label
		Me.Label32 = New VBLibrary.VB6Label
		Me.lblTipoDocumento = New VBLibrary.VB6Label
		Me.PL1 = New CRPLst80.PL
		Me.CRTBAR1 = New CRToolBar80.CRTBAR
		Me.lblTipoTransferencia = New VBLibrary.VB6Label
		CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.Picture1.SuspendLayout()
		Me.Frame2.SuspendLayout()
		Me.Frame1.SuspendLayout()
		CType(Me.SSTab2, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SSTab2.SuspendLayout()
		Me.SSTab2_TabPage0.SuspendLayout()
		Me.SSTab2_TabPage1.SuspendLayout()
		Me.SSTab2_TabPage2.SuspendLayout()
		Me.SSTab2_TabPage3.SuspendLayout()
		CType(Me.CRMATR1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.SSTab1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SSTab1.SuspendLayout()
		Me.SSTab1_TabPage0.SuspendLayout()
		Me.frLocEfet.SuspendLayout()
		Me.SSTab1_TabPage1.SuspendLayout()
		Me.frMatrColetiv.SuspendLayout()
		Me.frMatrIndiv.SuspendLayout()
		Me.Frame3.SuspendLayout()
		Me.SSTab1_TabPage2.SuspendLayout()
		Me.frRegColetivOpc.SuspendLayout()
		Me.frRegColetiv.SuspendLayout()
		Me.Frame7.SuspendLayout()
		Me.frRegIndiv.SuspendLayout()
		Me.frAltNroReg.SuspendLayout()
		Me.SSTab1_TabPage3.SuspendLayout()
		Me.frCodLegal.SuspendLayout()
		Me.Frame9.SuspendLayout()
		Me.SSTab1_TabPage4.SuspendLayout()
		Me.SSTab1_TabPage5.SuspendLayout()
		Me.Frame4.SuspendLayout()
		CType(Me.PL1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'Picture1
		'
		Me.Picture1.AutoRedraw = True
		Me.Picture1.AutoSize = True
		Me.Picture1.BackColor = System.Drawing.SystemColors.Window
		Me.Picture1.BorderStyle = VBLibrary.VB6BorderStyleConstants.vb6FixedSingle
		Me.Picture1.Controls.Add(Me.Label29)
		Me.Picture1.Controls.Add(Me.Label28)
		Me.Picture1.Dock = System.Windows.Forms.DockStyle.Top
		Me.Picture1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture1.Location = New System.Drawing.Point(0, 0)
		Me.Picture1.Name = "Picture1"
		Me.Picture1.Size = New System.Drawing.Size(864, 49)
		Me.Picture1.TabIndex = 130
		'
		'Label29
		'
		Me.Label29.AutoSize = True
		Me.Label29.BackColor = System.Drawing.SystemColors.Control
		Me.Label29.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
		Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label29.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label29.Location = New System.Drawing.Point(8, 4)
		Me.Label29.Name = "Label29"
		Me.Label29.Size = New System.Drawing.Size(192, 13)
		Me.Label29.TabIndex = 132
		Me.Label29.Text = "Movimentação de Colaboradores"
		'
		'Label28
		'
		Me.Label28.AutoSize = True
		Me.Label28.BackColor = System.Drawing.SystemColors.Control
		Me.Label28.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
		Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label28.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label28.Location = New System.Drawing.Point(24, 24)
		Me.Label28.Name = "Label28"
		Me.Label28.Size = New System.Drawing.Size(245, 13)
		Me.Label28.TabIndex = 131
		Me.Label28.Text = "Rotina de transferência coletiva de colaboradores."
		'
		'Frame2
		'
		Me.Frame2.BackColor = System.Drawing.SystemColors.Control
		Me.Frame2.Controls.Add(Me.opOrdem_001)
		Me.Frame2.Controls.Add(Me.opOrdem_000)
		Me.Frame2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame2.Location = New System.Drawing.Point(8, 88)
		Me.Frame2.Name = "Frame2"
		Me.Frame2.Size = New System.Drawing.Size(345, 40)
		Me.Frame2.TabIndex = 127
		Me.Frame2.TabStop = False
		Me.Frame2.Text = "Ordem de Exibição"
		'
		'opOrdem_001
		'
		Me.opOrdem_001.BackColor = System.Drawing.SystemColors.Control
		Me.opOrdem_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.opOrdem_001.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opOrdem_001.Location = New System.Drawing.Point(208, 16)
		Me.opOrdem_001.Name = "opOrdem_001"
		Me.opOrdem_001.Size = New System.Drawing.Size(132, 18)
		Me.opOrdem_001.TabIndex = 129
		Me.opOrdem_001.TabStop = True
		Me.opOrdem_001.Text = "Matrícula"
		Me.opOrdem_001.UseVisualStyleBackColor = False
		'
		'opOrdem_000
		'
		Me.opOrdem_000.BackColor = System.Drawing.SystemColors.Control
		Me.opOrdem_000.Checked = True
		Me.opOrdem_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.opOrdem_000.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opOrdem_000.Location = New System.Drawing.Point(36, 16)
		Me.opOrdem_000.Name = "opOrdem_000"
		Me.opOrdem_000.Size = New System.Drawing.Size(96, 18)
		Me.opOrdem_000.TabIndex = 128
		Me.opOrdem_000.TabStop = True
		Me.opOrdem_000.Text = "Alfabética"
		Me.opOrdem_000.UseVisualStyleBackColor = False
		'
		'Frame1
		'
		Me.Frame1.BackColor = System.Drawing.SystemColors.Control
		Me.Frame1.Controls.Add(Me.opTipoTransf_001)
		Me.Frame1.Controls.Add(Me.opTipoTransf_000)
		Me.Frame1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1.Location = New System.Drawing.Point(368, 329)
		Me.Frame1.Name = "Frame1"
		Me.Frame1.Size = New System.Drawing.Size(269, 38)
		Me.Frame1.TabIndex = 36
		Me.Frame1.TabStop = False
		Me.Frame1.Text = "Tipo de Transferência"
		'
		'opTipoTransf_001
		'
		Me.opTipoTransf_001.BackColor = System.Drawing.SystemColors.Control
		Me.opTipoTransf_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.opTipoTransf_001.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opTipoTransf_001.Location = New System.Drawing.Point(136, 16)
		Me.opTipoTransf_001.Name = "opTipoTransf_001"
		Me.opTipoTransf_001.Size = New System.Drawing.Size(123, 18)
		Me.opTipoTransf_001.TabIndex = 38
		Me.opTipoTransf_001.TabStop = True
		Me.opTipoTransf_001.Text = "Somente Lotação"
		Me.opTipoTransf_001.UseVisualStyleBackColor = False
		'
		'opTipoTransf_000
		'
		Me.opTipoTransf_000.BackColor = System.Drawing.SystemColors.Control
		Me.opTipoTransf_000.Checked = True
		Me.opTipoTransf_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.opTipoTransf_000.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opTipoTransf_000.Location = New System.Drawing.Point(16, 16)
		Me.opTipoTransf_000.Name = "opTipoTransf_000"
		Me.opTipoTransf_000.Size = New System.Drawing.Size(111, 18)
		Me.opTipoTransf_000.TabIndex = 37
		Me.opTipoTransf_000.TabStop = True
		Me.opTipoTransf_000.Text = "Empresa/Filial"
		Me.opTipoTransf_000.UseVisualStyleBackColor = False
		'
		'SSTab2
		'
		Me.SSTab2.Controls.Add(Me.SSTab2_TabPage0)
		Me.SSTab2.Controls.Add(Me.SSTab2_TabPage1)
		Me.SSTab2.Controls.Add(Me.SSTab2_TabPage2)
		Me.SSTab2.Controls.Add(Me.SSTab2_TabPage3)
		Me.SSTab2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SSTab2.ItemSize = New System.Drawing.Size(62, 20)
		Me.SSTab2.Location = New System.Drawing.Point(368, 88)
		Me.SSTab2.Multiline = True
		Me.SSTab2.Name = "SSTab2"
		Me.SSTab2.SelectedIndex = 0
		Me.SSTab2.ShowToolTips = True
		Me.SSTab2.Size = New System.Drawing.Size(492, 216)
		Me.SSTab2.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
		Me.SSTab2.Tab = 0
		Me.SSTab2.TabCaptionAlignment = System.Drawing.StringAlignment.Center
		Me.SSTab2.TabIndex = 8
		Me.SSTab2.TabMaxWidth = 0
		'
		'SSTab2_TabPage0
		'
		Me.SSTab2_TabPage0.BackColor = System.Drawing.SystemColors.Control
		Me.SSTab2_TabPage0.Controls.Add(Me.chkDesligados)
		Me.SSTab2_TabPage0.Controls.Add(Me.txCodGPS)
		Me.SSTab2_TabPage0.Controls.Add(Me.cmdPList_015)
		Me.SSTab2_TabPage0.Controls.Add(Me.cbCond)
		Me.SSTab2_TabPage0.Controls.Add(Me.txTpContr)
		Me.SSTab2_TabPage0.Controls.Add(Me.cmdPList_000)
		Me.SSTab2_TabPage0.Controls.Add(Me.cbTpPes)
		Me.SSTab2_TabPage0.Controls.Add(Me.cbFilial)
		Me.SSTab2_TabPage0.Controls.Add(Me.cbCondRS)
		Me.SSTab2_TabPage0.Controls.Add(Me.txeDataAdmissao)
		Me.SSTab2_TabPage0.Controls.Add(Me.txeDataRescisao)
		Me.SSTab2_TabPage0.Controls.Add(Me.Label4)
		Me.SSTab2_TabPage0.Controls.Add(Me.lblGPS)
		Me.SSTab2_TabPage0.Controls.Add(Me.Label13)
		Me.SSTab2_TabPage0.Controls.Add(Me.Label11)
		Me.SSTab2_TabPage0.Controls.Add(Me.Label6)
		Me.SSTab2_TabPage0.Controls.Add(Me.Label1)
		Me.SSTab2_TabPage0.Controls.Add(Me.Label27)
		Me.SSTab2_TabPage0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SSTab2_TabPage0.Location = New System.Drawing.Point(4, 24)
		Me.SSTab2_TabPage0.Name = "SSTab2_TabPage0"
		Me.SSTab2_TabPage0.Size = New System.Drawing.Size(484, 188)
		Me.SSTab2_TabPage0.TabIndex = 0
		Me.SSTab2_TabPage0.Text = "Parâmetros de Seleção"
		'
		'chkDesligados
		'
		Me.chkDesligados.BackColor = System.Drawing.SystemColors.Control
		Me.chkDesligados.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkDesligados.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkDesligados.Location = New System.Drawing.Point(344, 72)
		Me.chkDesligados.Name = "chkDesligados"
		Me.chkDesligados.Size = New System.Drawing.Size(125, 17)
		Me.chkDesligados.TabIndex = 123
		Me.chkDesligados.Text = "Inclui Desligados"
		Me.chkDesligados.UseVisualStyleBackColor = False
		'
		'txCodGPS
		'
		Me.txCodGPS.Enabled = False
		Me.txCodGPS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCodGPS.Location = New System.Drawing.Point(16, 160)
		Me.txCodGPS.MaxLength = 4
		Me.txCodGPS.Name = "txCodGPS"
		Me.txCodGPS.Size = New System.Drawing.Size(49, 20)
		Me.txCodGPS.TabIndex = 32
		Me.txCodGPS.TabStop = False
		'
		'cmdPList_015
		'
		Me.cmdPList_015.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPList_015.DisabledPicture = CType(resources.GetObject("cmdPList_015.DisabledPicture"), System.Drawing.Image)
		Me.cmdPList_015.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPList_015.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPList_015.Location = New System.Drawing.Point(68, 159)
		Me.cmdPList_015.Name = "cmdPList_015"
		Me.cmdPList_015.Picture = CType(resources.GetObject("cmdPList_015.Picture"), System.Drawing.Image)
		Me.cmdPList_015.Size = New System.Drawing.Size(24, 22)
		Me.cmdPList_015.TabIndex = 31
		Me.cmdPList_015.Text = "..."
		Me.cmdPList_015.UseVisualStyleBackColor = False
		'
		'cbCond
		'
		Me.cbCond.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cbCond.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cbCond.Location = New System.Drawing.Point(16, 116)
		Me.cbCond.Name = "cbCond"
		Me.cbCond.Size = New System.Drawing.Size(117, 21)
		Me.cbCond.Style = VBLibrary.VBRUN.ComboBoxConstants.vbComboDropDownList
		Me.cbCond.TabIndex = 20
		'
		'txTpContr
		'
		Me.txTpContr.BackColor = System.Drawing.Color.White
		Me.txTpContr.Enabled = False
		Me.txTpContr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txTpContr.ForeColor = System.Drawing.Color.Black
		Me.txTpContr.Location = New System.Drawing.Point(244, 73)
		Me.txTpContr.Name = "txTpContr"
		Me.txTpContr.Size = New System.Drawing.Size(57, 20)
		Me.txTpContr.TabIndex = 19
		Me.txTpContr.Tag = "TIPCONTR"
		'
		'cmdPList_000
		'
		Me.cmdPList_000.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPList_000.DisabledPicture = CType(resources.GetObject("cmdPList_000.DisabledPicture"), System.Drawing.Image)
		Me.cmdPList_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPList_000.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPList_000.Location = New System.Drawing.Point(304, 72)
		Me.cmdPList_000.Name = "cmdPList_000"
		Me.cmdPList_000.Picture = CType(resources.GetObject("cmdPList_000.Picture"), System.Drawing.Image)
		Me.cmdPList_000.Size = New System.Drawing.Size(24, 22)
		Me.cmdPList_000.TabIndex = 18
		Me.cmdPList_000.Text = "..."
		Me.cmdPList_000.UseVisualStyleBackColor = False
		'
		'cbTpPes
		'
		Me.cbTpPes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cbTpPes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cbTpPes.Location = New System.Drawing.Point(16, 72)
		Me.cbTpPes.Name = "cbTpPes"
		Me.cbTpPes.Size = New System.Drawing.Size(203, 21)
		Me.cbTpPes.Style = VBLibrary.VBRUN.ComboBoxConstants.vbComboDropDownList
		Me.cbTpPes.TabIndex = 17
		'
		'cbFilial
		'
		Me.cbFilial.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cbFilial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cbFilial.Location = New System.Drawing.Point(16, 28)
		Me.cbFilial.Name = "cbFilial"
		Me.cbFilial.Size = New System.Drawing.Size(403, 21)
		Me.cbFilial.Style = VBLibrary.VBRUN.ComboBoxConstants.vbComboDropDownList
		Me.cbFilial.TabIndex = 16
		'
		'cbCondRS
		'
		Me.cbCondRS.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cbCondRS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cbCondRS.Location = New System.Drawing.Point(244, 116)
		Me.cbCondRS.Name = "cbCondRS"
		Me.cbCondRS.Size = New System.Drawing.Size(117, 21)
		Me.cbCondRS.Style = VBLibrary.VBRUN.ComboBoxConstants.vbComboDropDownList
		Me.cbCondRS.TabIndex = 15
		'
		'txeDataAdmissao
		'
		Me.txeDataAdmissao.AllowPromptAsInput = False
		Me.txeDataAdmissao.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.txeDataAdmissao.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.txeDataAdmissao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txeDataAdmissao.HidePromptOnLeave = True
		Me.txeDataAdmissao.Location = New System.Drawing.Point(140, 116)
		Me.txeDataAdmissao.Mask = "##/##/####"
		Me.txeDataAdmissao.Name = "txeDataAdmissao"
		Me.txeDataAdmissao.ResetOnPrompt = False
		Me.txeDataAdmissao.ResetOnSpace = False
		Me.txeDataAdmissao.Size = New System.Drawing.Size(81, 20)
		Me.txeDataAdmissao.TabIndex = 21
		Me.txeDataAdmissao.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		'
		'txeDataRescisao
		'
		Me.txeDataRescisao.AllowPromptAsInput = False
		Me.txeDataRescisao.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.txeDataRescisao.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.txeDataRescisao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txeDataRescisao.HidePromptOnLeave = True
		Me.txeDataRescisao.Location = New System.Drawing.Point(372, 116)
		Me.txeDataRescisao.Mask = "##/##/####"
		Me.txeDataRescisao.Name = "txeDataRescisao"
		Me.txeDataRescisao.ResetOnPrompt = False
		Me.txeDataRescisao.ResetOnSpace = False
		Me.txeDataRescisao.Size = New System.Drawing.Size(81, 20)
		Me.txeDataRescisao.TabIndex = 22
		Me.txeDataRescisao.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		'
		'Label4
		'
		Me.Label4.AutoSize = True
		Me.Label4.BackColor = System.Drawing.SystemColors.Control
		Me.Label4.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
		Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.Location = New System.Drawing.Point(13, 144)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(29, 13)
		Me.Label4.TabIndex = 34
		Me.Label4.Text = "GPS"
		'
		'lblGPS
		'
		Me.lblGPS.BackColor = System.Drawing.SystemColors.Control
		Me.lblGPS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblGPS.ForeColor = System.Drawing.Color.Blue
		Me.lblGPS.Location = New System.Drawing.Point(95, 164)
		Me.lblGPS.Name = "lblGPS"
		Me.lblGPS.Size = New System.Drawing.Size(365, 13)
		Me.lblGPS.TabIndex = 33
		Me.lblGPS.Text = "lblGPS"
		'
		'Label13
		'
		Me.Label13.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
		Me.Label13.AutoSize = True
		Me.Label13.BackColor = System.Drawing.SystemColors.Window
		Me.Label13.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
		Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label13.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label13.Location = New System.Drawing.Point(240, 56)
		Me.Label13.Name = "Label13"
		Me.Label13.Size = New System.Drawing.Size(86, 13)
		Me.Label13.TabIndex = 27
		Me.Label13.Text = "Tipo de Contrato"
		'
		'Label11
		'
		Me.Label11.AutoSize = True
		Me.Label11.BackColor = System.Drawing.SystemColors.Control
		Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label11.Location = New System.Drawing.Point(13, 56)
		Me.Label11.Name = "Label11"
		Me.Label11.Size = New System.Drawing.Size(81, 13)
		Me.Label11.TabIndex = 26
		Me.Label11.Text = "Tipo de Pessoa"
		'
		'Label6
		'
		Me.Label6.AutoSize = True
		Me.Label6.BackColor = System.Drawing.SystemColors.Control
		Me.Label6.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
		Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label6.Location = New System.Drawing.Point(13, 12)
		Me.Label6.Name = "Label6"
		Me.Label6.Size = New System.Drawing.Size(27, 13)
		Me.Label6.TabIndex = 25
		Me.Label6.Text = "Filial"
		'
		'Label1
		'
		Me.Label1.AutoSize = True
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
		Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(13, 100)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(52, 13)
		Me.Label1.TabIndex = 24
		Me.Label1.Text = "Admissão"
		'
		'Label27
		'
		Me.Label27.AutoSize = True
		Me.Label27.BackColor = System.Drawing.SystemColors.Control
		Me.Label27.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
		Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label27.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label27.Location = New System.Drawing.Point(241, 100)
		Me.Label27.Name = "Label27"
		Me.Label27.Size = New System.Drawing.Size(51, 13)
		Me.Label27.TabIndex = 23
		Me.Label27.Text = "Rescisão"
		'
		'SSTab2_TabPage1
		'
		Me.SSTab2_TabPage1.BackColor = System.Drawing.SystemColors.Control
		Me.SSTab2_TabPage1.Controls.Add(Me.cmdDesmLotacTodos)
		Me.SSTab2_TabPage1.Controls.Add(Me.cmdSelLotacTodos)
		Me.SSTab2_TabPage1.Controls.Add(Me.lstLotac)
		Me.SSTab2_TabPage1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SSTab2_TabPage1.Location = New System.Drawing.Point(4, 24)
		Me.SSTab2_TabPage1.Name = "SSTab2_TabPage1"
		Me.SSTab2_TabPage1.Size = New System.Drawing.Size(484, 188)
		Me.SSTab2_TabPage1.TabIndex = 1
		Me.SSTab2_TabPage1.Text = "Lotações"
		'
		'cmdDesmLotacTodos
		'
		Me.cmdDesmLotacTodos.BackColor = System.Drawing.SystemColors.Control
		Me.cmdDesmLotacTodos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdDesmLotacTodos.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdDesmLotacTodos.Location = New System.Drawing.Point(356, 159)
		Me.cmdDesmLotacTodos.Name = "cmdDesmLotacTodos"
		Me.cmdDesmLotacTodos.Size = New System.Drawing.Size(109, 23)
		Me.cmdDesmLotacTodos.TabIndex = 11
		Me.cmdDesmLotacTodos.Text = "&Desmarca Todos"
		Me.cmdDesmLotacTodos.UseVisualStyleBackColor = False
		'
		'cmdSelLotacTodos
		'
		Me.cmdSelLotacTodos.BackColor = System.Drawing.SystemColors.Control
		Me.cmdSelLotacTodos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdSelLotacTodos.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdSelLotacTodos.Location = New System.Drawing.Point(356, 131)
		Me.cmdSelLotacTodos.Name = "cmdSelLotacTodos"
		Me.cmdSelLotacTodos.Size = New System.Drawing.Size(109, 23)
		Me.cmdSelLotacTodos.TabIndex = 10
		Me.cmdSelLotacTodos.Text = "&Seleciona Todos"
		Me.cmdSelLotacTodos.UseVisualStyleBackColor = False
		'
		'lstLotac
		'
		Me.lstLotac.CheckOnClick = True
		Me.lstLotac.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lstLotac.ItemDataValues = "lstLotac\r0"
		Me.lstLotac.Location = New System.Drawing.Point(16, 12)
		Me.lstLotac.Name = "lstLotac"
		Me.lstLotac.Size = New System.Drawing.Size(317, 169)
		Me.lstLotac.TabIndex = 9
		'
		'SSTab2_TabPage2
		'
		Me.SSTab2_TabPage2.BackColor = System.Drawing.SystemColors.Control
		Me.SSTab2_TabPage2.Controls.Add(Me.cmdDesmCrgTodos)
		Me.SSTab2_TabPage2.Controls.Add(Me.cmdSelCrgTodos)
		Me.SSTab2_TabPage2.Controls.Add(Me.lstCargo)
		Me.SSTab2_TabPage2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SSTab2_TabPage2.Location = New System.Drawing.Point(4, 24)
		Me.SSTab2_TabPage2.Name = "SSTab2_TabPage2"
		Me.SSTab2_TabPage2.Size = New System.Drawing.Size(484, 188)
		Me.SSTab2_TabPage2.TabIndex = 2
		Me.SSTab2_TabPage2.Text = "Cargos"
		'
		'cmdDesmCrgTodos
		'
		Me.cmdDesmCrgTodos.BackColor = System.Drawing.SystemColors.Control
		Me.cmdDesmCrgTodos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdDesmCrgTodos.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdDesmCrgTodos.Location = New System.Drawing.Point(356, 159)
		Me.cmdDesmCrgTodos.Name = "cmdDesmCrgTodos"
		Me.cmdDesmCrgTodos.Size = New System.Drawing.Size(109, 23)
		Me.cmdDesmCrgTodos.TabIndex = 14
		Me.cmdDesmCrgTodos.Text = "&Desmarca Todos"
		Me.cmdDesmCrgTodos.UseVisualStyleBackColor = False
		'
		'cmdSelCrgTodos
		'
		Me.cmdSelCrgTodos.BackColor = System.Drawing.SystemColors.Control
		Me.cmdSelCrgTodos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdSelCrgTodos.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdSelCrgTodos.Location = New System.Drawing.Point(356, 131)
		Me.cmdSelCrgTodos.Name = "cmdSelCrgTodos"
		Me.cmdSelCrgTodos.Size = New System.Drawing.Size(109, 23)
		Me.cmdSelCrgTodos.TabIndex = 13
		Me.cmdSelCrgTodos.Text = "&Seleciona Todos"
		Me.cmdSelCrgTodos.UseVisualStyleBackColor = False
		'
		'lstCargo
		'
		Me.lstCargo.CheckOnClick = True
		Me.lstCargo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lstCargo.ItemDataValues = "lstCargo\r0"
		Me.lstCargo.Location = New System.Drawing.Point(16, 12)
		Me.lstCargo.Name = "lstCargo"
		Me.lstCargo.Size = New System.Drawing.Size(317, 169)
		Me.lstCargo.TabIndex = 12
		'
		'SSTab2_TabPage3
		'
		Me.SSTab2_TabPage3.BackColor = System.Drawing.SystemColors.Control
		Me.SSTab2_TabPage3.Controls.Add(Me.CRMATR1)
		Me.SSTab2_TabPage3.Controls.Add(Me.Label3)
		Me.SSTab2_TabPage3.Controls.Add(Me.Label12)
		Me.SSTab2_TabPage3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SSTab2_TabPage3.Location = New System.Drawing.Point(4, 24)
		Me.SSTab2_TabPage3.Name = "SSTab2_TabPage3"
		Me.SSTab2_TabPage3.Size = New System.Drawing.Size(484, 188)
		Me.SSTab2_TabPage3.TabIndex = 3
		Me.SSTab2_TabPage3.Text = "Colaborador Específico"
		'
		'CRMATR1
		'
		Me.CRMATR1.BackColor = System.Drawing.SystemColors.Control
		Me.CRMATR1.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
		Me.CRMATR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CRMATR1.Location = New System.Drawing.Point(14, 40)
		Me.CRMATR1.MaximumSize = New System.Drawing.Size(694, 98)
		Me.CRMATR1.MinimumSize = New System.Drawing.Size(414, 76)
		Me.CRMATR1.Name = "CRMATR1"
		Me.CRMATR1.ScaleMode = VBLibrary.VBRUN.ScaleModeConstants.vbPixels
		Me.CRMATR1.Size = New System.Drawing.Size(414, 98)
		Me.CRMATR1.TabIndex = 28
		'
		'Label3
		'
		Me.Label3.BackColor = System.Drawing.SystemColors.Control
		Me.Label3.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
		Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(17, 24)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(126, 15)
		Me.Label3.TabIndex = 30
		Me.Label3.Text = "Colaborador Específico"
		'
		'Label12
		'
		Me.Label12.BackColor = System.Drawing.SystemColors.Control
		Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label12.ForeColor = System.Drawing.Color.Blue
		Me.Label12.Location = New System.Drawing.Point(16, 144)
		Me.Label12.Name = "Label12"
		Me.Label12.Size = New System.Drawing.Size(407, 16)
		Me.Label12.TabIndex = 29
		Me.Label12.Text = "Seleciona para transferência somente o colaborador acima informado."
		'
		'List1
		'
		Me.List1.CheckOnClick = True
		Me.List1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.List1.Location = New System.Drawing.Point(8, 132)
		Me.List1.Name = "List1"
		Me.List1.Size = New System.Drawing.Size(345, 424)
		Me.List1.TabIndex = 2
		'
		'cmdDesmarcaTodos
		'
		Me.cmdDesmarcaTodos.BackColor = System.Drawing.SystemColors.Control
		Me.cmdDesmarcaTodos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdDesmarcaTodos.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdDesmarcaTodos.Location = New System.Drawing.Point(184, 564)
		Me.cmdDesmarcaTodos.Name = "cmdDesmarcaTodos"
		Me.cmdDesmarcaTodos.Size = New System.Drawing.Size(133, 22)
		Me.cmdDesmarcaTodos.TabIndex = 7
		Me.cmdDesmarcaTodos.Text = "Desmarca Todos"
		Me.cmdDesmarcaTodos.UseVisualStyleBackColor = False
		'
		'cmdSelTodos
		'
		Me.cmdSelTodos.BackColor = System.Drawing.SystemColors.Control
		Me.cmdSelTodos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdSelTodos.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdSelTodos.Location = New System.Drawing.Point(40, 564)
		Me.cmdSelTodos.Name = "cmdSelTodos"
		Me.cmdSelTodos.Size = New System.Drawing.Size(133, 22)
		Me.cmdSelTodos.TabIndex = 6
		Me.cmdSelTodos.Text = "Seleciona Todos"
		Me.cmdSelTodos.UseVisualStyleBackColor = False
		'
		'cmdInicialFiltros
		'
		Me.cmdInicialFiltros.BackColor = System.Drawing.SystemColors.Control
		Me.cmdInicialFiltros.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdInicialFiltros.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdInicialFiltros.Location = New System.Drawing.Point(654, 308)
		Me.cmdInicialFiltros.Name = "cmdInicialFiltros"
		Me.cmdInicialFiltros.Size = New System.Drawing.Size(98, 22)
		Me.cmdInicialFiltros.TabIndex = 5
		Me.cmdInicialFiltros.Text = "Inicializa Filtros"
		Me.cmdInicialFiltros.UseVisualStyleBackColor = False
		'
		'cmdPrograma
		'
		Me.cmdPrograma.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPrograma.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPrograma.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPrograma.Location = New System.Drawing.Point(724, 564)
		Me.cmdPrograma.Name = "cmdPrograma"
		Me.cmdPrograma.Size = New System.Drawing.Size(133, 22)
		Me.cmdPrograma.TabIndex = 4
		Me.cmdPrograma.Text = "Processa Transferência"
		Me.cmdPrograma.UseVisualStyleBackColor = False
		'
		'cmdExecSelec
		'
		Me.cmdExecSelec.BackColor = System.Drawing.SystemColors.Control
		Me.cmdExecSelec.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdExecSelec.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdExecSelec.Location = New System.Drawing.Point(756, 308)
		Me.cmdExecSelec.Name = "cmdExecSelec"
		Me.cmdExecSelec.Size = New System.Drawing.Size(102, 22)
		Me.cmdExecSelec.TabIndex = 3
		Me.cmdExecSelec.Text = "Executa Seleção"
		Me.cmdExecSelec.UseVisualStyleBackColor = False
		'
		'SSTab1
		'
		Me.SSTab1.Controls.Add(Me.SSTab1_TabPage0)
		Me.SSTab1.Controls.Add(Me.SSTab1_TabPage1)
		Me.SSTab1.Controls.Add(Me.SSTab1_TabPage2)
		Me.SSTab1.Controls.Add(Me.SSTab1_TabPage3)
		Me.SSTab1.Controls.Add(Me.SSTab1_TabPage4)
		Me.SSTab1.Controls.Add(Me.SSTab1_TabPage5)
		Me.SSTab1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SSTab1.ItemSize = New System.Drawing.Size(62, 20)
		Me.SSTab1.Location = New System.Drawing.Point(368, 372)
		Me.SSTab1.Multiline = True
		Me.SSTab1.Name = "SSTab1"
		Me.SSTab1.SelectedIndex = 0
		Me.SSTab1.ShowToolTips = True
		Me.SSTab1.Size = New System.Drawing.Size(491, 188)
		Me.SSTab1.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
		Me.SSTab1.Tab = 0
		Me.SSTab1.TabCaptionAlignment = System.Drawing.StringAlignment.Center
		Me.SSTab1.TabIndex = 0
		Me.SSTab1.TabMaxWidth = 0
		'
		'SSTab1_TabPage0
		'
		Me.SSTab1_TabPage0.BackColor = System.Drawing.SystemColors.Control
		Me.SSTab1_TabPage0.Controls.Add(Me.frLocEfet)
		Me.SSTab1_TabPage0.Controls.Add(Me.cmdPList_011)
		Me.SSTab1_TabPage0.Controls.Add(Me.txCodLotacao)
		Me.SSTab1_TabPage0.Controls.Add(Me.txEmpresa)
		Me.SSTab1_TabPage0.Controls.Add(Me.txFilial)
		Me.SSTab1_TabPage0.Controls.Add(Me.cmdPList_001)
		Me.SSTab1_TabPage0.Controls.Add(Me.cmdPList_002)
		Me.SSTab1_TabPage0.Controls.Add(Me.lblLotacao)
		Me.SSTab1_TabPage0.Controls.Add(Me.lblFilial)
		Me.SSTab1_TabPage0.Controls.Add(Me.Label16)
		Me.SSTab1_TabPage0.Controls.Add(Me.Label5)
		Me.SSTab1_TabPage0.Controls.Add(Me.Label2)
		Me.SSTab1_TabPage0.Controls.Add(Me.Label14)
		Me.SSTab1_TabPage0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SSTab1_TabPage0.Location = New System.Drawing.Point(4, 24)
		Me.SSTab1_TabPage0.Name = "SSTab1_TabPage0"
		Me.SSTab1_TabPage0.Size = New System.Drawing.Size(483, 160)
		Me.SSTab1_TabPage0.TabIndex = 0
		Me.SSTab1_TabPage0.Text = "Destino"
		'
		'frLocEfet
		'
		Me.frLocEfet.BackColor = System.Drawing.SystemColors.Control
		Me.frLocEfet.Controls.Add(Me.txeCampo)
		Me.frLocEfet.Controls.Add(Me.opOpc_001)
		Me.frLocEfet.Controls.Add(Me.opOpc_000)
		Me.frLocEfet.Controls.Add(Me.Label26)
		Me.frLocEfet.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.frLocEfet.ForeColor = System.Drawing.SystemColors.ControlText
		Me.frLocEfet.Location = New System.Drawing.Point(12, 92)
		Me.frLocEfet.Name = "frLocEfet"
		Me.frLocEfet.Size = New System.Drawing.Size(465, 64)
		Me.frLocEfet.TabIndex = 115
		Me.frLocEfet.TabStop = False
		Me.frLocEfet.Text = "CNPJ/CEI do Efetivo Local de Trabalho (Informação utilizada pelo PPP)"
		'
		'txeCampo
		'
		Me.txeCampo.AllowPromptAsInput = False
		Me.txeCampo.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.txeCampo.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.txeCampo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txeCampo.HidePromptOnLeave = True
		Me.txeCampo.Location = New System.Drawing.Point(160, 16)
		Me.txeCampo.Name = "txeCampo"
		Me.txeCampo.ResetOnPrompt = False
		Me.txeCampo.ResetOnSpace = False
		Me.txeCampo.Size = New System.Drawing.Size(167, 20)
		Me.txeCampo.TabIndex = 118
		Me.txeCampo.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		'
		'opOpc_001
		'
		Me.opOpc_001.BackColor = System.Drawing.SystemColors.Control
		Me.opOpc_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.opOpc_001.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opOpc_001.Location = New System.Drawing.Point(74, 20)
		Me.opOpc_001.Name = "opOpc_001"
		Me.opOpc_001.Size = New System.Drawing.Size(58, 16)
		Me.opOpc_001.TabIndex = 117
		Me.opOpc_001.TabStop = True
		Me.opOpc_001.Text = "CEI"
		Me.opOpc_001.UseVisualStyleBackColor = False
		'
		'opOpc_000
		'
		Me.opOpc_000.BackColor = System.Drawing.SystemColors.Control
		Me.opOpc_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.opOpc_000.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opOpc_000.Location = New System.Drawing.Point(9, 20)
		Me.opOpc_000.Name = "opOpc_000"
		Me.opOpc_000.Size = New System.Drawing.Size(62, 16)
		Me.opOpc_000.TabIndex = 116
		Me.opOpc_000.TabStop = True
		Me.opOpc_000.Text = "CNPJ"
		Me.opOpc_000.UseVisualStyleBackColor = False
		'
		'Label26
		'
		Me.Label26.BackColor = System.Drawing.SystemColors.Control
		Me.Label26.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
		Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label26.ForeColor = System.Drawing.Color.Blue
		Me.Label26.Location = New System.Drawing.Point(4, 42)
		Me.Label26.Name = "Label26"
		Me.Label26.Size = New System.Drawing.Size(454, 19)
		Me.Label26.TabIndex = 119
		Me.Label26.Text = "Informar somente quando a atividade for exercida em tomadores de serviço ou obra."
		'
		'cmdPList_011
		'
		Me.cmdPList_011.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPList_011.DisabledPicture = CType(resources.GetObject("cmdPList_011.DisabledPicture"), System.Drawing.Image)
		Me.cmdPList_011.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPList_011.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPList_011.Location = New System.Drawing.Point(216, 67)
		Me.cmdPList_011.Name = "cmdPList_011"
		Me.cmdPList_011.Picture = CType(resources.GetObject("cmdPList_011.Picture"), System.Drawing.Image)
		Me.cmdPList_011.Size = New System.Drawing.Size(24, 22)
		Me.cmdPList_011.TabIndex = 111
		Me.cmdPList_011.Text = "..."
		Me.cmdPList_011.UseVisualStyleBackColor = False
		'
		'txCodLotacao
		'
		Me.txCodLotacao.Enabled = False
		Me.txCodLotacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCodLotacao.Location = New System.Drawing.Point(64, 68)
		Me.txCodLotacao.MaxLength = 40
		Me.txCodLotacao.Name = "txCodLotacao"
		Me.txCodLotacao.Size = New System.Drawing.Size(149, 20)
		Me.txCodLotacao.TabIndex = 110
		Me.txCodLotacao.TabStop = False
		'
		'txEmpresa
		'
		Me.txEmpresa.Enabled = False
		Me.txEmpresa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txEmpresa.Location = New System.Drawing.Point(64, 12)
		Me.txEmpresa.Name = "txEmpresa"
		Me.txEmpresa.Size = New System.Drawing.Size(361, 20)
		Me.txEmpresa.TabIndex = 107
		'
		'txFilial
		'
		Me.txFilial.Enabled = False
		Me.txFilial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txFilial.Location = New System.Drawing.Point(64, 40)
		Me.txFilial.Name = "txFilial"
		Me.txFilial.Size = New System.Drawing.Size(89, 20)
		Me.txFilial.TabIndex = 106
		'
		'cmdPList_001
		'
		Me.cmdPList_001.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPList_001.DisabledPicture = CType(resources.GetObject("cmdPList_001.DisabledPicture"), System.Drawing.Image)
		Me.cmdPList_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPList_001.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPList_001.Location = New System.Drawing.Point(428, 11)
		Me.cmdPList_001.Name = "cmdPList_001"
		Me.cmdPList_001.Picture = CType(resources.GetObject("cmdPList_001.Picture"), System.Drawing.Image)
		Me.cmdPList_001.Size = New System.Drawing.Size(24, 22)
		Me.cmdPList_001.TabIndex = 105
		Me.cmdPList_001.Text = "..."
		Me.cmdPList_001.UseVisualStyleBackColor = False
		'
		'cmdPList_002
		'
		Me.cmdPList_002.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPList_002.DisabledPicture = CType(resources.GetObject("cmdPList_002.DisabledPicture"), System.Drawing.Image)
		Me.cmdPList_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPList_002.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPList_002.Location = New System.Drawing.Point(156, 39)
		Me.cmdPList_002.Name = "cmdPList_002"
		Me.cmdPList_002.Picture = CType(resources.GetObject("cmdPList_002.Picture"), System.Drawing.Image)
		Me.cmdPList_002.Size = New System.Drawing.Size(24, 22)
		Me.cmdPList_002.TabIndex = 104
		Me.cmdPList_002.Text = "..."
		Me.cmdPList_002.UseVisualStyleBackColor = False
		'
		'lblLotacao
		'
		Me.lblLotacao.BackColor = System.Drawing.SystemColors.Control
		Me.lblLotacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblLotacao.ForeColor = System.Drawing.Color.Blue
		Me.lblLotacao.Location = New System.Drawing.Point(244, 72)
		Me.lblLotacao.Name = "lblLotacao"
		Me.lblLotacao.Size = New System.Drawing.Size(197, 13)
		Me.lblLotacao.TabIndex = 114
		Me.lblLotacao.Text = "lblLotacao"
		'
		'lblFilial
		'
		Me.lblFilial.BackColor = System.Drawing.SystemColors.Control
		Me.lblFilial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblFilial.ForeColor = System.Drawing.Color.Blue
		Me.lblFilial.Location = New System.Drawing.Point(184, 44)
		Me.lblFilial.Name = "lblFilial"
		Me.lblFilial.Size = New System.Drawing.Size(209, 13)
		Me.lblFilial.TabIndex = 113
		Me.lblFilial.Text = "lblFilial"
		'
		'Label16
		'
		Me.Label16.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
		Me.Label16.AutoSize = True
		Me.Label16.BackColor = System.Drawing.SystemColors.Window
		Me.Label16.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
		Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label16.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label16.Location = New System.Drawing.Point(14, 71)
		Me.Label16.Name = "Label16"
		Me.Label16.Size = New System.Drawing.Size(46, 13)
		Me.Label16.TabIndex = 112
		Me.Label16.Text = "Lotaçao"
		'
		'Label5
		'
		Me.Label5.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
		Me.Label5.AutoSize = True
		Me.Label5.BackColor = System.Drawing.SystemColors.Window
		Me.Label5.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
		Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label5.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label5.Location = New System.Drawing.Point(12, 15)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(48, 13)
		Me.Label5.TabIndex = 109
		Me.Label5.Text = "Empresa"
		'
		'Label2
		'
		Me.Label2.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
		Me.Label2.AutoSize = True
		Me.Label2.BackColor = System.Drawing.SystemColors.Window
		Me.Label2.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
		Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label2.Location = New System.Drawing.Point(32, 43)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(27, 13)
		Me.Label2.TabIndex = 108
		Me.Label2.Text = "Filial"
		'
		'Label14
		'
		Me.Label14.AutoSize = True
		Me.Label14.BackColor = System.Drawing.SystemColors.Control
		Me.Label14.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
		Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label14.Location = New System.Drawing.Point(-192, 0)
		Me.Label14.Name = "Label14"
		Me.Label14.Size = New System.Drawing.Size(99, 13)
		Me.Label14.TabIndex = 1
		Me.Label14.Text = "Causa da Rescisão"
		'
		'SSTab1_TabPage1
		'
		Me.SSTab1_TabPage1.BackColor = System.Drawing.SystemColors.Control
		Me.SSTab1_TabPage1.Controls.Add(Me.frMatrColetiv)
		Me.SSTab1_TabPage1.Controls.Add(Me.frMatrIndiv)
		Me.SSTab1_TabPage1.Controls.Add(Me.Frame3)
		Me.SSTab1_TabPage1.Controls.Add(Me.Label7)
		Me.SSTab1_TabPage1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SSTab1_TabPage1.Location = New System.Drawing.Point(4, 24)
		Me.SSTab1_TabPage1.Name = "SSTab1_TabPage1"
		Me.SSTab1_TabPage1.Size = New System.Drawing.Size(483, 160)
		Me.SSTab1_TabPage1.TabIndex = 1
		Me.SSTab1_TabPage1.Text = "Matrícula"
		'
		'frMatrColetiv
		'
		Me.frMatrColetiv.BackColor = System.Drawing.SystemColors.Control
		Me.frMatrColetiv.Controls.Add(Me.opMatrColet_001)
		Me.frMatrColetiv.Controls.Add(Me.opMatrColet_000)
		Me.frMatrColetiv.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.frMatrColetiv.ForeColor = System.Drawing.SystemColors.ControlText
		Me.frMatrColetiv.Location = New System.Drawing.Point(12, 73)
		Me.frMatrColetiv.Name = "frMatrColetiv"
		Me.frMatrColetiv.Size = New System.Drawing.Size(433, 59)
		Me.frMatrColetiv.TabIndex = 44
		Me.frMatrColetiv.TabStop = False
		Me.frMatrColetiv.Text = "Tratamento para Colisão de Matrículas em Transferência Coletiva"
		'
		'opMatrColet_001
		'
		Me.opMatrColet_001.BackColor = System.Drawing.SystemColors.Control
		Me.opMatrColet_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.opMatrColet_001.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opMatrColet_001.Location = New System.Drawing.Point(12, 37)
		Me.opMatrColet_001.Name = "opMatrColet_001"
		Me.opMatrColet_001.Size = New System.Drawing.Size(261, 17)
		Me.opMatrColet_001.TabIndex = 49
		Me.opMatrColet_001.TabStop = True
		Me.opMatrColet_001.Text = "Não Transfere"
		Me.opMatrColet_001.UseVisualStyleBackColor = False
		'
		'opMatrColet_000
		'
		Me.opMatrColet_000.BackColor = System.Drawing.SystemColors.Control
		Me.opMatrColet_000.Checked = True
		Me.opMatrColet_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.opMatrColet_000.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opMatrColet_000.Location = New System.Drawing.Point(12, 17)
		Me.opMatrColet_000.Name = "opMatrColet_000"
		Me.opMatrColet_000.Size = New System.Drawing.Size(261, 17)
		Me.opMatrColet_000.TabIndex = 48
		Me.opMatrColet_000.TabStop = True
		Me.opMatrColet_000.Text = "Procura Próxima Disponível"
		Me.opMatrColet_000.UseVisualStyleBackColor = False
		'
		'frMatrIndiv
		'
		Me.frMatrIndiv.BackColor = System.Drawing.SystemColors.Control
		Me.frMatrIndiv.Controls.Add(Me.opMatrIndiv_001)
		Me.frMatrIndiv.Controls.Add(Me.opMatrIndiv_000)
		Me.frMatrIndiv.Controls.Add(Me.txNroMatricCol)
		Me.frMatrIndiv.Enabled = False
		Me.frMatrIndiv.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.frMatrIndiv.ForeColor = System.Drawing.SystemColors.ControlText
		Me.frMatrIndiv.Location = New System.Drawing.Point(168, 8)
		Me.frMatrIndiv.Name = "frMatrIndiv"
		Me.frMatrIndiv.Size = New System.Drawing.Size(277, 57)
		Me.frMatrIndiv.TabIndex = 42
		Me.frMatrIndiv.TabStop = False
		Me.frMatrIndiv.Text = "Matrícula para Transferência Individual"
		'
		'opMatrIndiv_001
		'
		Me.opMatrIndiv_001.BackColor = System.Drawing.SystemColors.Control
		Me.opMatrIndiv_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.opMatrIndiv_001.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opMatrIndiv_001.Location = New System.Drawing.Point(9, 36)
		Me.opMatrIndiv_001.Name = "opMatrIndiv_001"
		Me.opMatrIndiv_001.Size = New System.Drawing.Size(126, 16)
		Me.opMatrIndiv_001.TabIndex = 47
		Me.opMatrIndiv_001.TabStop = True
		Me.opMatrIndiv_001.Text = "Matrícula Informada"
		Me.opMatrIndiv_001.UseVisualStyleBackColor = False
		'
		'opMatrIndiv_000
		'
		Me.opMatrIndiv_000.BackColor = System.Drawing.SystemColors.Control
		Me.opMatrIndiv_000.Checked = True
		Me.opMatrIndiv_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.opMatrIndiv_000.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opMatrIndiv_000.Location = New System.Drawing.Point(9, 16)
		Me.opMatrIndiv_000.Name = "opMatrIndiv_000"
		Me.opMatrIndiv_000.Size = New System.Drawing.Size(122, 16)
		Me.opMatrIndiv_000.TabIndex = 46
		Me.opMatrIndiv_000.TabStop = True
		Me.opMatrIndiv_000.Text = "Próxima Disponível"
		Me.opMatrIndiv_000.UseVisualStyleBackColor = False
		'
		'txNroMatricCol
		'
		Me.txNroMatricCol.Enabled = False
		Me.txNroMatricCol.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txNroMatricCol.Location = New System.Drawing.Point(140, 33)
		Me.txNroMatricCol.MaxLength = 10
		Me.txNroMatricCol.Name = "txNroMatricCol"
		Me.txNroMatricCol.Size = New System.Drawing.Size(121, 20)
		Me.txNroMatricCol.TabIndex = 43
		Me.txNroMatricCol.TabStop = False
		Me.txNroMatricCol.Text = " "
		'
		'Frame3
		'
		Me.Frame3.BackColor = System.Drawing.SystemColors.Control
		Me.Frame3.Controls.Add(Me.opAltMatr_000)
		Me.Frame3.Controls.Add(Me.opAltMatr_001)
		Me.Frame3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame3.Location = New System.Drawing.Point(12, 8)
		Me.Frame3.Name = "Frame3"
		Me.Frame3.Size = New System.Drawing.Size(137, 57)
		Me.Frame3.TabIndex = 39
		Me.Frame3.TabStop = False
		Me.Frame3.Text = "Altera Matrícula"
		'
		'opAltMatr_000
		'
		Me.opAltMatr_000.BackColor = System.Drawing.SystemColors.Control
		Me.opAltMatr_000.Checked = True
		Me.opAltMatr_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.opAltMatr_000.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opAltMatr_000.Location = New System.Drawing.Point(12, 37)
		Me.opAltMatr_000.Name = "opAltMatr_000"
		Me.opAltMatr_000.Size = New System.Drawing.Size(52, 16)
		Me.opAltMatr_000.TabIndex = 41
		Me.opAltMatr_000.TabStop = True
		Me.opAltMatr_000.Text = "Não"
		Me.opAltMatr_000.UseVisualStyleBackColor = False
		'
		'opAltMatr_001
		'
		Me.opAltMatr_001.BackColor = System.Drawing.SystemColors.Control
		Me.opAltMatr_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.opAltMatr_001.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opAltMatr_001.Location = New System.Drawing.Point(12, 17)
		Me.opAltMatr_001.Name = "opAltMatr_001"
		Me.opAltMatr_001.Size = New System.Drawing.Size(56, 16)
		Me.opAltMatr_001.TabIndex = 40
		Me.opAltMatr_001.TabStop = True
		Me.opAltMatr_001.Text = "Sim"
		Me.opAltMatr_001.UseVisualStyleBackColor = False
		'
		'Label7
		'
		Me.Label7.BackColor = System.Drawing.SystemColors.Control
		Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label7.ForeColor = System.Drawing.Color.Blue
		Me.Label7.Location = New System.Drawing.Point(9, 138)
		Me.Label7.Name = "Label7"
		Me.Label7.Size = New System.Drawing.Size(470, 17)
		Me.Label7.TabIndex = 45
		Me.Label7.Text = "A alteração de matrícula para a transferência coletiva atribui a próxima matrícul" & _
			"a disponível."
		'
		'SSTab1_TabPage2
		'
		Me.SSTab1_TabPage2.BackColor = System.Drawing.SystemColors.Control
		Me.SSTab1_TabPage2.Controls.Add(Me.frRegColetivOpc)
		Me.SSTab1_TabPage2.Controls.Add(Me.frRegColetiv)
		Me.SSTab1_TabPage2.Controls.Add(Me.Frame7)
		Me.SSTab1_TabPage2.Controls.Add(Me.frRegIndiv)
		Me.SSTab1_TabPage2.Controls.Add(Me.frAltNroReg)
		Me.SSTab1_TabPage2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SSTab1_TabPage2.Location = New System.Drawing.Point(4, 24)
		Me.SSTab1_TabPage2.Name = "SSTab1_TabPage2"
		Me.SSTab1_TabPage2.Size = New System.Drawing.Size(483, 160)
		Me.SSTab1_TabPage2.TabIndex = 2
		Me.SSTab1_TabPage2.Text = "Número Registro"
		'
		'frRegColetivOpc
		'
		Me.frRegColetivOpc.BackColor = System.Drawing.SystemColors.Control
		Me.frRegColetivOpc.Controls.Add(Me.opRegColetivOpc_001)
		Me.frRegColetivOpc.Controls.Add(Me.opRegColetivOpc_000)
		Me.frRegColetivOpc.Enabled = False
		Me.frRegColetivOpc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.frRegColetivOpc.ForeColor = System.Drawing.SystemColors.ControlText
		Me.frRegColetivOpc.Location = New System.Drawing.Point(8, 92)
		Me.frRegColetivOpc.Name = "frRegColetivOpc"
		Me.frRegColetivOpc.Size = New System.Drawing.Size(225, 61)
		Me.frRegColetivOpc.TabIndex = 124
		Me.frRegColetivOpc.TabStop = False
		Me.frRegColetivOpc.Text = "Registro para Transferência Coletiva"
		'
		'opRegColetivOpc_001
		'
		Me.opRegColetivOpc_001.BackColor = System.Drawing.SystemColors.Control
		Me.opRegColetivOpc_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.opRegColetivOpc_001.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opRegColetivOpc_001.Location = New System.Drawing.Point(7, 36)
		Me.opRegColetivOpc_001.Name = "opRegColetivOpc_001"
		Me.opRegColetivOpc_001.Size = New System.Drawing.Size(212, 17)
		Me.opRegColetivOpc_001.TabIndex = 126
		Me.opRegColetivOpc_001.TabStop = True
		Me.opRegColetivOpc_001.Text = "Atribui a Matrícula ao Nro. do Registro"
		Me.opRegColetivOpc_001.UseVisualStyleBackColor = False
		'
		'opRegColetivOpc_000
		'
		Me.opRegColetivOpc_000.BackColor = System.Drawing.SystemColors.Control
		Me.opRegColetivOpc_000.Checked = True
		Me.opRegColetivOpc_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.opRegColetivOpc_000.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opRegColetivOpc_000.Location = New System.Drawing.Point(7, 16)
		Me.opRegColetivOpc_000.Name = "opRegColetivOpc_000"
		Me.opRegColetivOpc_000.Size = New System.Drawing.Size(148, 17)
		Me.opRegColetivOpc_000.TabIndex = 125
		Me.opRegColetivOpc_000.TabStop = True
		Me.opRegColetivOpc_000.Text = "Próximo Disponível"
		Me.opRegColetivOpc_000.UseVisualStyleBackColor = False
		'
		'frRegColetiv
		'
		Me.frRegColetiv.BackColor = System.Drawing.SystemColors.Control
		Me.frRegColetiv.Controls.Add(Me.opRegColetiv_000)
		Me.frRegColetiv.Controls.Add(Me.opRegColetiv_001)
		Me.frRegColetiv.Enabled = False
		Me.frRegColetiv.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.frRegColetiv.ForeColor = System.Drawing.SystemColors.ControlText
		Me.frRegColetiv.Location = New System.Drawing.Point(238, 92)
		Me.frRegColetiv.Name = "frRegColetiv"
		Me.frRegColetiv.Size = New System.Drawing.Size(237, 61)
		Me.frRegColetiv.TabIndex = 61
		Me.frRegColetiv.TabStop = False
		Me.frRegColetiv.Text = "Tratamento para Colisão em Transf. Coletiva"
		'
		'opRegColetiv_000
		'
		Me.opRegColetiv_000.BackColor = System.Drawing.SystemColors.Control
		Me.opRegColetiv_000.Checked = True
		Me.opRegColetiv_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.opRegColetiv_000.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opRegColetiv_000.Location = New System.Drawing.Point(12, 19)
		Me.opRegColetiv_000.Name = "opRegColetiv_000"
		Me.opRegColetiv_000.Size = New System.Drawing.Size(184, 17)
		Me.opRegColetiv_000.TabIndex = 63
		Me.opRegColetiv_000.TabStop = True
		Me.opRegColetiv_000.Text = "Procura Próximo Disponível"
		Me.opRegColetiv_000.UseVisualStyleBackColor = False
		'
		'opRegColetiv_001
		'
		Me.opRegColetiv_001.BackColor = System.Drawing.SystemColors.Control
		Me.opRegColetiv_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.opRegColetiv_001.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opRegColetiv_001.Location = New System.Drawing.Point(12, 39)
		Me.opRegColetiv_001.Name = "opRegColetiv_001"
		Me.opRegColetiv_001.Size = New System.Drawing.Size(120, 17)
		Me.opRegColetiv_001.TabIndex = 62
		Me.opRegColetiv_001.TabStop = True
		Me.opRegColetiv_001.Text = "Não Transfere"
		Me.opRegColetiv_001.UseVisualStyleBackColor = False
		'
		'Frame7
		'
		Me.Frame7.BackColor = System.Drawing.SystemColors.Control
		Me.Frame7.Controls.Add(Me.opNroRegistro_001)
		Me.Frame7.Controls.Add(Me.opNroRegistro_000)
		Me.Frame7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame7.Location = New System.Drawing.Point(8, 44)
		Me.Frame7.Name = "Frame7"
		Me.Frame7.Size = New System.Drawing.Size(181, 41)
		Me.Frame7.TabIndex = 57
		Me.Frame7.TabStop = False
		Me.Frame7.Text = "Numeração de Registro Utilizada"
		'
		'opNroRegistro_001
		'
		Me.opNroRegistro_001.BackColor = System.Drawing.SystemColors.Control
		Me.opNroRegistro_001.Checked = True
		Me.opNroRegistro_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.opNroRegistro_001.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opNroRegistro_001.Location = New System.Drawing.Point(104, 20)
		Me.opNroRegistro_001.Name = "opNroRegistro_001"
		Me.opNroRegistro_001.Size = New System.Drawing.Size(68, 17)
		Me.opNroRegistro_001.TabIndex = 59
		Me.opNroRegistro_001.TabStop = True
		Me.opNroRegistro_001.Text = "Filial"
		Me.opNroRegistro_001.UseVisualStyleBackColor = False
		'
		'opNroRegistro_000
		'
		Me.opNroRegistro_000.BackColor = System.Drawing.SystemColors.Control
		Me.opNroRegistro_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.opNroRegistro_000.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opNroRegistro_000.Location = New System.Drawing.Point(10, 20)
		Me.opNroRegistro_000.Name = "opNroRegistro_000"
		Me.opNroRegistro_000.Size = New System.Drawing.Size(80, 17)
		Me.opNroRegistro_000.TabIndex = 58
		Me.opNroRegistro_000.TabStop = True
		Me.opNroRegistro_000.Text = "Empresa"
		Me.opNroRegistro_000.UseVisualStyleBackColor = False
		'
		'frRegIndiv
		'
		Me.frRegIndiv.BackColor = System.Drawing.SystemColors.Control
		Me.frRegIndiv.Controls.Add(Me.opRegIndiv_000)
		Me.frRegIndiv.Controls.Add(Me.txNvNroRegistro)
		Me.frRegIndiv.Controls.Add(Me.opRegIndiv_002)
		Me.frRegIndiv.Controls.Add(Me.opRegIndiv_001)
		Me.frRegIndiv.Enabled = False
		Me.frRegIndiv.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.frRegIndiv.ForeColor = System.Drawing.SystemColors.ControlText
		Me.frRegIndiv.Location = New System.Drawing.Point(195, 5)
		Me.frRegIndiv.Name = "frRegIndiv"
		Me.frRegIndiv.Size = New System.Drawing.Size(280, 81)
		Me.frRegIndiv.TabIndex = 53
		Me.frRegIndiv.TabStop = False
		Me.frRegIndiv.Text = "Registro para Transferência Individual"
		'
		'opRegIndiv_000
		'
		Me.opRegIndiv_000.BackColor = System.Drawing.SystemColors.Control
		Me.opRegIndiv_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.opRegIndiv_000.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opRegIndiv_000.Location = New System.Drawing.Point(12, 18)
		Me.opRegIndiv_000.Name = "opRegIndiv_000"
		Me.opRegIndiv_000.Size = New System.Drawing.Size(221, 17)
		Me.opRegIndiv_000.TabIndex = 60
		Me.opRegIndiv_000.TabStop = True
		Me.opRegIndiv_000.Text = "Atribui a Matrícula ao Nro. do Registro"
		Me.opRegIndiv_000.UseVisualStyleBackColor = False
		'
		'txNvNroRegistro
		'
		Me.txNvNroRegistro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txNvNroRegistro.Location = New System.Drawing.Point(139, 56)
		Me.txNvNroRegistro.MaxLength = 9
		Me.txNvNroRegistro.Name = "txNvNroRegistro"
		Me.txNvNroRegistro.Size = New System.Drawing.Size(93, 20)
		Me.txNvNroRegistro.TabIndex = 56
		Me.txNvNroRegistro.TabStop = False
		'
		'opRegIndiv_002
		'
		Me.opRegIndiv_002.BackColor = System.Drawing.SystemColors.Control
		Me.opRegIndiv_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.opRegIndiv_002.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opRegIndiv_002.Location = New System.Drawing.Point(12, 58)
		Me.opRegIndiv_002.Name = "opRegIndiv_002"
		Me.opRegIndiv_002.Size = New System.Drawing.Size(121, 17)
		Me.opRegIndiv_002.TabIndex = 55
		Me.opRegIndiv_002.TabStop = True
		Me.opRegIndiv_002.Text = "Registro Informado"
		Me.opRegIndiv_002.UseVisualStyleBackColor = False
		'
		'opRegIndiv_001
		'
		Me.opRegIndiv_001.BackColor = System.Drawing.SystemColors.Control
		Me.opRegIndiv_001.Checked = True
		Me.opRegIndiv_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.opRegIndiv_001.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opRegIndiv_001.Location = New System.Drawing.Point(12, 38)
		Me.opRegIndiv_001.Name = "opRegIndiv_001"
		Me.opRegIndiv_001.Size = New System.Drawing.Size(121, 17)
		Me.opRegIndiv_001.TabIndex = 54
		Me.opRegIndiv_001.TabStop = True
		Me.opRegIndiv_001.Text = "Próximo Disponível"
		Me.opRegIndiv_001.UseVisualStyleBackColor = False
		'
		'frAltNroReg
		'
		Me.frAltNroReg.BackColor = System.Drawing.SystemColors.Control
		Me.frAltNroReg.Controls.Add(Me.opAltNroReg_000)
		Me.frAltNroReg.Controls.Add(Me.opAltNroReg_001)
		Me.frAltNroReg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.frAltNroReg.ForeColor = System.Drawing.SystemColors.ControlText
		Me.frAltNroReg.Location = New System.Drawing.Point(9, 5)
		Me.frAltNroReg.Name = "frAltNroReg"
		Me.frAltNroReg.Size = New System.Drawing.Size(181, 37)
		Me.frAltNroReg.TabIndex = 50
		Me.frAltNroReg.TabStop = False
		Me.frAltNroReg.Text = "Altera Registro"
		'
		'opAltNroReg_000
		'
		Me.opAltNroReg_000.BackColor = System.Drawing.SystemColors.Control
		Me.opAltNroReg_000.Checked = True
		Me.opAltNroReg_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.opAltNroReg_000.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opAltNroReg_000.Location = New System.Drawing.Point(100, 16)
		Me.opAltNroReg_000.Name = "opAltNroReg_000"
		Me.opAltNroReg_000.Size = New System.Drawing.Size(58, 17)
		Me.opAltNroReg_000.TabIndex = 52
		Me.opAltNroReg_000.TabStop = True
		Me.opAltNroReg_000.Text = "Não"
		Me.opAltNroReg_000.UseVisualStyleBackColor = False
		'
		'opAltNroReg_001
		'
		Me.opAltNroReg_001.BackColor = System.Drawing.SystemColors.Control
		Me.opAltNroReg_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.opAltNroReg_001.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opAltNroReg_001.Location = New System.Drawing.Point(9, 16)
		Me.opAltNroReg_001.Name = "opAltNroReg_001"
		Me.opAltNroReg_001.Size = New System.Drawing.Size(66, 17)
		Me.opAltNroReg_001.TabIndex = 51
		Me.opAltNroReg_001.TabStop = True
		Me.opAltNroReg_001.Text = "Sim"
		Me.opAltNroReg_001.UseVisualStyleBackColor = False
		'
		'SSTab1_TabPage3
		'
		Me.SSTab1_TabPage3.BackColor = System.Drawing.SystemColors.Control
		Me.SSTab1_TabPage3.Controls.Add(Me.frCodLegal)
		Me.SSTab1_TabPage3.Controls.Add(Me.Frame9)
		Me.SSTab1_TabPage3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SSTab1_TabPage3.Location = New System.Drawing.Point(4, 24)
		Me.SSTab1_TabPage3.Name = "SSTab1_TabPage3"
		Me.SSTab1_TabPage3.Size = New System.Drawing.Size(483, 160)
		Me.SSTab1_TabPage3.TabIndex = 3
		Me.SSTab1_TabPage3.Text = "Transferência"
		'
		'frCodLegal
		'
		Me.frCodLegal.BackColor = System.Drawing.SystemColors.Control
		Me.frCodLegal.Controls.Add(Me.txESocial1)
		Me.frCodLegal.Controls.Add(Me.txESocial)
		Me.frCodLegal.Controls.Add(Me.txCAGED1)
		Me.frCodLegal.Controls.Add(Me.txRAIS1)
		Me.frCodLegal.Controls.Add(Me.txREMAG1)
		Me.frCodLegal.Controls.Add(Me.txMovDestino)
		Me.frCodLegal.Controls.Add(Me.txCAGED)
		Me.frCodLegal.Controls.Add(Me.txRAIS)
		Me.frCodLegal.Controls.Add(Me.txREMAG)
		Me.frCodLegal.Controls.Add(Me.txMovOrigem)
		Me.frCodLegal.Controls.Add(Me.cmdPList_018)
		Me.frCodLegal.Controls.Add(Me.cmdPList_017)
		Me.frCodLegal.Controls.Add(Me.cmdPList_006)
		Me.frCodLegal.Controls.Add(Me.cmdPList_008)
		Me.frCodLegal.Controls.Add(Me.cmdPList_010)
		Me.frCodLegal.Controls.Add(Me.cmdPList_004)
		Me.frCodLegal.Controls.Add(Me.cmdPList_005)
		Me.frCodLegal.Controls.Add(Me.cmdPList_007)
		Me.frCodLegal.Controls.Add(Me.cmdPList_009)
		Me.frCodLegal.Controls.Add(Me.cmdPList_003)
		Me.frCodLegal.Controls.Add(Me.Label31)
		Me.frCodLegal.Controls.Add(Me.Label30)
		Me.frCodLegal.Controls.Add(Me.Label22)
		Me.frCodLegal.Controls.Add(Me.Label21)
		Me.frCodLegal.Controls.Add(Me.Label20)
		Me.frCodLegal.Controls.Add(Me.Label19)
		Me.frCodLegal.Controls.Add(Me.Label18)
		Me.frCodLegal.Controls.Add(Me.Label17)
		Me.frCodLegal.Controls.Add(Me.Label15)
		Me.frCodLegal.Controls.Add(Me.Label10)
		Me.frCodLegal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.frCodLegal.ForeColor = System.Drawing.SystemColors.ControlText
		Me.frCodLegal.Location = New System.Drawing.Point(12, 48)
		Me.frCodLegal.Name = "frCodLegal"
		Me.frCodLegal.Size = New System.Drawing.Size(461, 101)
		Me.frCodLegal.TabIndex = 69
		Me.frCodLegal.TabStop = False
		Me.frCodLegal.Text = "Códigos Legais"
		'
		'txESocial1
		'
		Me.txESocial1.Enabled = False
		Me.txESocial1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txESocial1.Location = New System.Drawing.Point(396, 72)
		Me.txESocial1.MaxLength = 2
		Me.txESocial1.Name = "txESocial1"
		Me.txESocial1.Size = New System.Drawing.Size(37, 20)
		Me.txESocial1.TabIndex = 139
		'
		'txESocial
		'
		Me.txESocial.Enabled = False
		Me.txESocial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txESocial.Location = New System.Drawing.Point(396, 32)
		Me.txESocial.MaxLength = 2
		Me.txESocial.Name = "txESocial"
		Me.txESocial.Size = New System.Drawing.Size(37, 20)
		Me.txESocial.TabIndex = 136
		'
		'txCAGED1
		'
		Me.txCAGED1.Enabled = False
		Me.txCAGED1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCAGED1.Location = New System.Drawing.Point(208, 72)
		Me.txCAGED1.MaxLength = 2
		Me.txCAGED1.Name = "txCAGED1"
		Me.txCAGED1.Size = New System.Drawing.Size(37, 20)
		Me.txCAGED1.TabIndex = 90
		'
		'txRAIS1
		'
		Me.txRAIS1.Enabled = False
		Me.txRAIS1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txRAIS1.Location = New System.Drawing.Point(276, 72)
		Me.txRAIS1.MaxLength = 2
		Me.txRAIS1.Name = "txRAIS1"
		Me.txRAIS1.Size = New System.Drawing.Size(29, 20)
		Me.txRAIS1.TabIndex = 89
		'
		'txREMAG1
		'
		Me.txREMAG1.Enabled = False
		Me.txREMAG1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txREMAG1.Location = New System.Drawing.Point(336, 72)
		Me.txREMAG1.MaxLength = 2
		Me.txREMAG1.Name = "txREMAG1"
		Me.txREMAG1.Size = New System.Drawing.Size(29, 20)
		Me.txREMAG1.TabIndex = 88
		'
		'txMovDestino
		'
		Me.txMovDestino.Enabled = False
		Me.txMovDestino.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txMovDestino.Location = New System.Drawing.Point(12, 72)
		Me.txMovDestino.Name = "txMovDestino"
		Me.txMovDestino.Size = New System.Drawing.Size(165, 20)
		Me.txMovDestino.TabIndex = 83
		Me.txMovDestino.TabStop = False
		'
		'txCAGED
		'
		Me.txCAGED.Enabled = False
		Me.txCAGED.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCAGED.Location = New System.Drawing.Point(208, 32)
		Me.txCAGED.MaxLength = 2
		Me.txCAGED.Name = "txCAGED"
		Me.txCAGED.Size = New System.Drawing.Size(37, 20)
		Me.txCAGED.TabIndex = 78
		'
		'txRAIS
		'
		Me.txRAIS.Enabled = False
		Me.txRAIS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txRAIS.Location = New System.Drawing.Point(276, 32)
		Me.txRAIS.MaxLength = 2
		Me.txRAIS.Name = "txRAIS"
		Me.txRAIS.Size = New System.Drawing.Size(29, 20)
		Me.txRAIS.TabIndex = 77
		'
		'txREMAG
		'
		Me.txREMAG.Enabled = False
		Me.txREMAG.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txREMAG.Location = New System.Drawing.Point(336, 32)
		Me.txREMAG.MaxLength = 2
		Me.txREMAG.Name = "txREMAG"
		Me.txREMAG.Size = New System.Drawing.Size(29, 20)
		Me.txREMAG.TabIndex = 76
		'
		'txMovOrigem
		'
		Me.txMovOrigem.Enabled = False
		Me.txMovOrigem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txMovOrigem.Location = New System.Drawing.Point(12, 32)
		Me.txMovOrigem.Name = "txMovOrigem"
		Me.txMovOrigem.Size = New System.Drawing.Size(165, 20)
		Me.txMovOrigem.TabIndex = 71
		Me.txMovOrigem.TabStop = False
		'
		'cmdPList_018
		'
		Me.cmdPList_018.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPList_018.DisabledPicture = CType(resources.GetObject("cmdPList_018.DisabledPicture"), System.Drawing.Image)
		Me.cmdPList_018.Enabled = False
		Me.cmdPList_018.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPList_018.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPList_018.Location = New System.Drawing.Point(436, 71)
		Me.cmdPList_018.Name = "cmdPList_018"
		Me.cmdPList_018.Picture = CType(resources.GetObject("cmdPList_018.Picture"), System.Drawing.Image)
		Me.cmdPList_018.Size = New System.Drawing.Size(24, 22)
		Me.cmdPList_018.TabIndex = 138
		Me.cmdPList_018.Text = "..."
		Me.cmdPList_018.UseVisualStyleBackColor = False
		'
		'cmdPList_017
		'
		Me.cmdPList_017.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPList_017.DisabledPicture = CType(resources.GetObject("cmdPList_017.DisabledPicture"), System.Drawing.Image)
		Me.cmdPList_017.Enabled = False
		Me.cmdPList_017.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPList_017.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPList_017.Location = New System.Drawing.Point(436, 31)
		Me.cmdPList_017.Name = "cmdPList_017"
		Me.cmdPList_017.Picture = CType(resources.GetObject("cmdPList_017.Picture"), System.Drawing.Image)
		Me.cmdPList_017.Size = New System.Drawing.Size(24, 22)
		Me.cmdPList_017.TabIndex = 135
		Me.cmdPList_017.Text = "..."
		Me.cmdPList_017.UseVisualStyleBackColor = False
		'
		'cmdPList_006
		'
		Me.cmdPList_006.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPList_006.DisabledPicture = CType(resources.GetObject("cmdPList_006.DisabledPicture"), System.Drawing.Image)
		Me.cmdPList_006.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPList_006.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPList_006.Location = New System.Drawing.Point(248, 71)
		Me.cmdPList_006.Name = "cmdPList_006"
		Me.cmdPList_006.Picture = CType(resources.GetObject("cmdPList_006.Picture"), System.Drawing.Image)
		Me.cmdPList_006.Size = New System.Drawing.Size(24, 22)
		Me.cmdPList_006.TabIndex = 87
		Me.cmdPList_006.Text = "..."
		Me.cmdPList_006.UseVisualStyleBackColor = False
		'
		'cmdPList_008
		'
		Me.cmdPList_008.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPList_008.DisabledPicture = CType(resources.GetObject("cmdPList_008.DisabledPicture"), System.Drawing.Image)
		Me.cmdPList_008.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPList_008.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPList_008.Location = New System.Drawing.Point(308, 71)
		Me.cmdPList_008.Name = "cmdPList_008"
		Me.cmdPList_008.Picture = CType(resources.GetObject("cmdPList_008.Picture"), System.Drawing.Image)
		Me.cmdPList_008.Size = New System.Drawing.Size(24, 22)
		Me.cmdPList_008.TabIndex = 86
		Me.cmdPList_008.Text = "..."
		Me.cmdPList_008.UseVisualStyleBackColor = False
		'
		'cmdPList_010
		'
		Me.cmdPList_010.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPList_010.DisabledPicture = CType(resources.GetObject("cmdPList_010.DisabledPicture"), System.Drawing.Image)
		Me.cmdPList_010.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPList_010.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPList_010.Location = New System.Drawing.Point(368, 71)
		Me.cmdPList_010.Name = "cmdPList_010"
		Me.cmdPList_010.Picture = CType(resources.GetObject("cmdPList_010.Picture"), System.Drawing.Image)
		Me.cmdPList_010.Size = New System.Drawing.Size(24, 22)
		Me.cmdPList_010.TabIndex = 85
		Me.cmdPList_010.Text = "..."
		Me.cmdPList_010.UseVisualStyleBackColor = False
		'
		'cmdPList_004
		'
		Me.cmdPList_004.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPList_004.DisabledPicture = CType(resources.GetObject("cmdPList_004.DisabledPicture"), System.Drawing.Image)
		Me.cmdPList_004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPList_004.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPList_004.Location = New System.Drawing.Point(180, 71)
		Me.cmdPList_004.Name = "cmdPList_004"
		Me.cmdPList_004.Picture = CType(resources.GetObject("cmdPList_004.Picture"), System.Drawing.Image)
		Me.cmdPList_004.Size = New System.Drawing.Size(24, 22)
		Me.cmdPList_004.TabIndex = 82
		Me.cmdPList_004.Text = "..."
		Me.cmdPList_004.UseVisualStyleBackColor = False
		'
		'cmdPList_005
		'
		Me.cmdPList_005.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPList_005.DisabledPicture = CType(resources.GetObject("cmdPList_005.DisabledPicture"), System.Drawing.Image)
		Me.cmdPList_005.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPList_005.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPList_005.Location = New System.Drawing.Point(248, 31)
		Me.cmdPList_005.Name = "cmdPList_005"
		Me.cmdPList_005.Picture = CType(resources.GetObject("cmdPList_005.Picture"), System.Drawing.Image)
		Me.cmdPList_005.Size = New System.Drawing.Size(24, 22)
		Me.cmdPList_005.TabIndex = 75
		Me.cmdPList_005.Text = "..."
		Me.cmdPList_005.UseVisualStyleBackColor = False
		'
		'cmdPList_007
		'
		Me.cmdPList_007.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPList_007.DisabledPicture = CType(resources.GetObject("cmdPList_007.DisabledPicture"), System.Drawing.Image)
		Me.cmdPList_007.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPList_007.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPList_007.Location = New System.Drawing.Point(308, 31)
		Me.cmdPList_007.Name = "cmdPList_007"
		Me.cmdPList_007.Picture = CType(resources.GetObject("cmdPList_007.Picture"), System.Drawing.Image)
		Me.cmdPList_007.Size = New System.Drawing.Size(24, 22)
		Me.cmdPList_007.TabIndex = 74
		Me.cmdPList_007.Text = "..."
		Me.cmdPList_007.UseVisualStyleBackColor = False
		'
		'cmdPList_009
		'
		Me.cmdPList_009.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPList_009.DisabledPicture = CType(resources.GetObject("cmdPList_009.DisabledPicture"), System.Drawing.Image)
		Me.cmdPList_009.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPList_009.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPList_009.Location = New System.Drawing.Point(368, 31)
		Me.cmdPList_009.Name = "cmdPList_009"
		Me.cmdPList_009.Picture = CType(resources.GetObject("cmdPList_009.Picture"), System.Drawing.Image)
		Me.cmdPList_009.Size = New System.Drawing.Size(24, 22)
		Me.cmdPList_009.TabIndex = 73
		Me.cmdPList_009.Text = "..."
		Me.cmdPList_009.UseVisualStyleBackColor = False
		'
		'cmdPList_003
		'
		Me.cmdPList_003.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPList_003.DisabledPicture = CType(resources.GetObject("cmdPList_003.DisabledPicture"), System.Drawing.Image)
		Me.cmdPList_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPList_003.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPList_003.Location = New System.Drawing.Point(180, 31)
		Me.cmdPList_003.Name = "cmdPList_003"
		Me.cmdPList_003.Picture = CType(resources.GetObject("cmdPList_003.Picture"), System.Drawing.Image)
		Me.cmdPList_003.Size = New System.Drawing.Size(24, 22)
		Me.cmdPList_003.TabIndex = 70
		Me.cmdPList_003.Text = "..."
		Me.cmdPList_003.UseVisualStyleBackColor = False
		'
		'Label31
		'
		Me.Label31.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
		Me.Label31.AutoSize = True
		Me.Label31.BackColor = System.Drawing.SystemColors.Window
		Me.Label31.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
		Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label31.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label31.Location = New System.Drawing.Point(393, 56)
		Me.Label31.Name = "Label31"
		Me.Label31.Size = New System.Drawing.Size(43, 13)
		Me.Label31.TabIndex = 140
		Me.Label31.Text = "ESocial"
		'
		'Label30
		'
		Me.Label30.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
		Me.Label30.AutoSize = True
		Me.Label30.BackColor = System.Drawing.SystemColors.Window
		Me.Label30.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
		Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label30.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label30.Location = New System.Drawing.Point(393, 16)
		Me.Label30.Name = "Label30"
		Me.Label30.Size = New System.Drawing.Size(43, 13)
		Me.Label30.TabIndex = 137
		Me.Label30.Text = "ESocial"
		'
		'Label22
		'
		Me.Label22.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
		Me.Label22.AutoSize = True
		Me.Label22.BackColor = System.Drawing.SystemColors.Window
		Me.Label22.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
		Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label22.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label22.Location = New System.Drawing.Point(206, 56)
		Me.Label22.Name = "Label22"
		Me.Label22.Size = New System.Drawing.Size(44, 13)
		Me.Label22.TabIndex = 93
		Me.Label22.Text = "CAGED"
		'
		'Label21
		'
		Me.Label21.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
		Me.Label21.AutoSize = True
		Me.Label21.BackColor = System.Drawing.SystemColors.Window
		Me.Label21.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
		Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label21.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label21.Location = New System.Drawing.Point(273, 56)
		Me.Label21.Name = "Label21"
		Me.Label21.Size = New System.Drawing.Size(32, 13)
		Me.Label21.TabIndex = 92
		Me.Label21.Text = "RAIS"
		'
		'Label20
		'
		Me.Label20.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
		Me.Label20.AutoSize = True
		Me.Label20.BackColor = System.Drawing.SystemColors.Window
		Me.Label20.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
		Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label20.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label20.Location = New System.Drawing.Point(334, 56)
		Me.Label20.Name = "Label20"
		Me.Label20.Size = New System.Drawing.Size(31, 13)
		Me.Label20.TabIndex = 91
		Me.Label20.Text = "GFIP"
		'
		'Label19
		'
		Me.Label19.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
		Me.Label19.AutoSize = True
		Me.Label19.BackColor = System.Drawing.SystemColors.Window
		Me.Label19.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
		Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label19.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label19.Location = New System.Drawing.Point(9, 56)
		Me.Label19.Name = "Label19"
		Me.Label19.Size = New System.Drawing.Size(193, 13)
		Me.Label19.TabIndex = 84
		Me.Label19.Text = "Cód. Movimentação Destino (Chegada)"
		'
		'Label18
		'
		Me.Label18.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
		Me.Label18.AutoSize = True
		Me.Label18.BackColor = System.Drawing.SystemColors.Window
		Me.Label18.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
		Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label18.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label18.Location = New System.Drawing.Point(205, 16)
		Me.Label18.Name = "Label18"
		Me.Label18.Size = New System.Drawing.Size(44, 13)
		Me.Label18.TabIndex = 81
		Me.Label18.Text = "CAGED"
		'
		'Label17
		'
		Me.Label17.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
		Me.Label17.AutoSize = True
		Me.Label17.BackColor = System.Drawing.SystemColors.Window
		Me.Label17.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
		Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label17.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label17.Location = New System.Drawing.Point(273, 16)
		Me.Label17.Name = "Label17"
		Me.Label17.Size = New System.Drawing.Size(32, 13)
		Me.Label17.TabIndex = 80
		Me.Label17.Text = "RAIS"
		'
		'Label15
		'
		Me.Label15.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
		Me.Label15.AutoSize = True
		Me.Label15.BackColor = System.Drawing.SystemColors.Window
		Me.Label15.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
		Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label15.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label15.Location = New System.Drawing.Point(333, 16)
		Me.Label15.Name = "Label15"
		Me.Label15.Size = New System.Drawing.Size(31, 13)
		Me.Label15.TabIndex = 79
		Me.Label15.Text = "GFIP"
		'
		'Label10
		'
		Me.Label10.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
		Me.Label10.AutoSize = True
		Me.Label10.BackColor = System.Drawing.SystemColors.Window
		Me.Label10.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
		Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label10.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label10.Location = New System.Drawing.Point(9, 16)
		Me.Label10.Name = "Label10"
		Me.Label10.Size = New System.Drawing.Size(176, 13)
		Me.Label10.TabIndex = 72
		Me.Label10.Text = "Cód. Movimentação Origem (Saída)"
		'
		'Frame9
		'
		Me.Frame9.BackColor = System.Drawing.SystemColors.Control
		Me.Frame9.Controls.Add(Me.txeDtMovOrigem)
		Me.Frame9.Controls.Add(Me.txeDtMovDestino)
		Me.Frame9.Controls.Add(Me.Label8)
		Me.Frame9.Controls.Add(Me.Label9)
		Me.Frame9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame9.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame9.Location = New System.Drawing.Point(12, 4)
		Me.Frame9.Name = "Frame9"
		Me.Frame9.Size = New System.Drawing.Size(461, 41)
		Me.Frame9.TabIndex = 64
		Me.Frame9.TabStop = False
		'
		'txeDtMovOrigem
		'
		Me.txeDtMovOrigem.AllowPromptAsInput = False
		Me.txeDtMovOrigem.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.txeDtMovOrigem.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.txeDtMovOrigem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txeDtMovOrigem.HidePromptOnLeave = True
		Me.txeDtMovOrigem.Location = New System.Drawing.Point(96, 16)
		Me.txeDtMovOrigem.Mask = "##/##/####"
		Me.txeDtMovOrigem.Name = "txeDtMovOrigem"
		Me.txeDtMovOrigem.ResetOnPrompt = False
		Me.txeDtMovOrigem.ResetOnSpace = False
		Me.txeDtMovOrigem.Size = New System.Drawing.Size(89, 20)
		Me.txeDtMovOrigem.TabIndex = 65
		Me.txeDtMovOrigem.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		'
		'txeDtMovDestino
		'
		Me.txeDtMovDestino.AllowPromptAsInput = False
		Me.txeDtMovDestino.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.txeDtMovDestino.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.txeDtMovDestino.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txeDtMovDestino.HidePromptOnLeave = True
		Me.txeDtMovDestino.Location = New System.Drawing.Point(352, 16)
		Me.txeDtMovDestino.Mask = "##/##/####"
		Me.txeDtMovDestino.Name = "txeDtMovDestino"
		Me.txeDtMovDestino.ResetOnPrompt = False
		Me.txeDtMovDestino.ResetOnSpace = False
		Me.txeDtMovDestino.Size = New System.Drawing.Size(85, 20)
		Me.txeDtMovDestino.TabIndex = 66
		Me.txeDtMovDestino.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		'
		'Label8
		'
		Me.Label8.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
		Me.Label8.AutoSize = True
		Me.Label8.BackColor = System.Drawing.SystemColors.Window
		Me.Label8.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
		Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label8.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label8.Location = New System.Drawing.Point(211, 19)
		Me.Label8.Name = "Label8"
		Me.Label8.Size = New System.Drawing.Size(137, 13)
		Me.Label8.TabIndex = 68
		Me.Label8.Text = "Data de Entrada (Chegada)"
		'
		'Label9
		'
		Me.Label9.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
		Me.Label9.AutoSize = True
		Me.Label9.BackColor = System.Drawing.SystemColors.Window
		Me.Label9.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
		Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label9.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label9.Location = New System.Drawing.Point(15, 19)
		Me.Label9.Name = "Label9"
		Me.Label9.Size = New System.Drawing.Size(77, 13)
		Me.Label9.TabIndex = 67
		Me.Label9.Text = "Data de Saída"
		'
		'SSTab1_TabPage4
		'
		Me.SSTab1_TabPage4.BackColor = System.Drawing.SystemColors.Control
		Me.SSTab1_TabPage4.Controls.Add(Me.Label23)
		Me.SSTab1_TabPage4.Controls.Add(Me.Label24)
		Me.SSTab1_TabPage4.Controls.Add(Me.Label25)
		Me.SSTab1_TabPage4.Controls.Add(Me.lblHorario)
		Me.SSTab1_TabPage4.Controls.Add(Me.lblGPSDest)
		Me.SSTab1_TabPage4.Controls.Add(Me.lblSind)
		Me.SSTab1_TabPage4.Controls.Add(Me.txCodGPSDest)
		Me.SSTab1_TabPage4.Controls.Add(Me.cmdPList_013)
		Me.SSTab1_TabPage4.Controls.Add(Me.txCodHorar)
		Me.SSTab1_TabPage4.Controls.Add(Me.cmdPList_012)
		Me.SSTab1_TabPage4.Controls.Add(Me.txCodSind)
		Me.SSTab1_TabPage4.Controls.Add(Me.cmdPList_014)
		Me.SSTab1_TabPage4.Controls.Add(Me.chkGeraHist)
		Me.SSTab1_TabPage4.Controls.Add(Me.chkOrdenaNaoVinc)
		Me.SSTab1_TabPage4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SSTab1_TabPage4.Location = New System.Drawing.Point(4, 24)
		Me.SSTab1_TabPage4.Name = "SSTab1_TabPage4"
		Me.SSTab1_TabPage4.Size = New System.Drawing.Size(483, 160)
		Me.SSTab1_TabPage4.TabIndex = 4
		Me.SSTab1_TabPage4.Text = "Complemento"
		'
		'Label23
		'
		Me.Label23.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
		Me.Label23.AutoSize = True
		Me.Label23.BackColor = System.Drawing.SystemColors.Window
		Me.Label23.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
		Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label23.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label23.Location = New System.Drawing.Point(27, 67)
		Me.Label23.Name = "Label23"
		Me.Label23.Size = New System.Drawing.Size(29, 13)
		Me.Label23.TabIndex = 98
		Me.Label23.Text = "GPS"
		'
		'Label24
		'
		Me.Label24.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
		Me.Label24.AutoSize = True
		Me.Label24.BackColor = System.Drawing.SystemColors.Window
		Me.Label24.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
		Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label24.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label24.Location = New System.Drawing.Point(15, 23)
		Me.Label24.Name = "Label24"
		Me.Label24.Size = New System.Drawing.Size(41, 13)
		Me.Label24.TabIndex = 99
		Me.Label24.Text = "Horário"
		'
		'Label25
		'
		Me.Label25.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
		Me.Label25.AutoSize = True
		Me.Label25.BackColor = System.Drawing.SystemColors.Window
		Me.Label25.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
		Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label25.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label25.Location = New System.Drawing.Point(5, 95)
		Me.Label25.Name = "Label25"
		Me.Label25.Size = New System.Drawing.Size(51, 13)
		Me.Label25.TabIndex = 102
		Me.Label25.Text = "Sindicato"
		'
		'lblHorario
		'
		Me.lblHorario.BackColor = System.Drawing.SystemColors.Control
		Me.lblHorario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblHorario.ForeColor = System.Drawing.Color.Blue
		Me.lblHorario.Location = New System.Drawing.Point(160, 24)
		Me.lblHorario.Name = "lblHorario"
		Me.lblHorario.Size = New System.Drawing.Size(297, 13)
		Me.lblHorario.TabIndex = 120
		Me.lblHorario.Text = "lblHorario"
		'
		'lblGPSDest
		'
		Me.lblGPSDest.BackColor = System.Drawing.SystemColors.Control
		Me.lblGPSDest.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblGPSDest.ForeColor = System.Drawing.Color.Blue
		Me.lblGPSDest.Location = New System.Drawing.Point(160, 68)
		Me.lblGPSDest.Name = "lblGPSDest"
		Me.lblGPSDest.Size = New System.Drawing.Size(297, 13)
		Me.lblGPSDest.TabIndex = 121
		Me.lblGPSDest.Text = "lblGPSDest"
		'
		'lblSind
		'
		Me.lblSind.BackColor = System.Drawing.SystemColors.Control
		Me.lblSind.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblSind.ForeColor = System.Drawing.Color.Blue
		Me.lblSind.Location = New System.Drawing.Point(160, 96)
		Me.lblSind.Name = "lblSind"
		Me.lblSind.Size = New System.Drawing.Size(297, 13)
		Me.lblSind.TabIndex = 122
		Me.lblSind.Text = "lblSindicato"
		'
		'txCodGPSDest
		'
		Me.txCodGPSDest.Enabled = False
		Me.txCodGPSDest.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCodGPSDest.Location = New System.Drawing.Point(60, 64)
		Me.txCodGPSDest.Name = "txCodGPSDest"
		Me.txCodGPSDest.Size = New System.Drawing.Size(69, 20)
		Me.txCodGPSDest.TabIndex = 94
		Me.txCodGPSDest.TabStop = False
		'
		'cmdPList_013
		'
		Me.cmdPList_013.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPList_013.DisabledPicture = CType(resources.GetObject("cmdPList_013.DisabledPicture"), System.Drawing.Image)
		Me.cmdPList_013.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPList_013.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPList_013.Location = New System.Drawing.Point(132, 63)
		Me.cmdPList_013.Name = "cmdPList_013"
		Me.cmdPList_013.Picture = CType(resources.GetObject("cmdPList_013.Picture"), System.Drawing.Image)
		Me.cmdPList_013.Size = New System.Drawing.Size(24, 22)
		Me.cmdPList_013.TabIndex = 95
		Me.cmdPList_013.Text = "..."
		Me.cmdPList_013.UseVisualStyleBackColor = False
		'
		'txCodHorar
		'
		Me.txCodHorar.Enabled = False
		Me.txCodHorar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCodHorar.Location = New System.Drawing.Point(60, 20)
		Me.txCodHorar.Name = "txCodHorar"
		Me.txCodHorar.Size = New System.Drawing.Size(69, 20)
		Me.txCodHorar.TabIndex = 96
		Me.txCodHorar.TabStop = False
		'
		'cmdPList_012
		'
		Me.cmdPList_012.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPList_012.DisabledPicture = CType(resources.GetObject("cmdPList_012.DisabledPicture"), System.Drawing.Image)
		Me.cmdPList_012.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPList_012.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPList_012.Location = New System.Drawing.Point(132, 19)
		Me.cmdPList_012.Name = "cmdPList_012"
		Me.cmdPList_012.Picture = CType(resources.GetObject("cmdPList_012.Picture"), System.Drawing.Image)
		Me.cmdPList_012.Size = New System.Drawing.Size(24, 22)
		Me.cmdPList_012.TabIndex = 97
		Me.cmdPList_012.Text = "..."
		Me.cmdPList_012.UseVisualStyleBackColor = False
		'
		'txCodSind
		'
		Me.txCodSind.Enabled = False
		Me.txCodSind.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCodSind.Location = New System.Drawing.Point(60, 92)
		Me.txCodSind.Name = "txCodSind"
		Me.txCodSind.Size = New System.Drawing.Size(69, 20)
		Me.txCodSind.TabIndex = 100
		Me.txCodSind.TabStop = False
		'
		'cmdPList_014
		'
		Me.cmdPList_014.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPList_014.DisabledPicture = CType(resources.GetObject("cmdPList_014.DisabledPicture"), System.Drawing.Image)
		Me.cmdPList_014.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPList_014.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPList_014.Location = New System.Drawing.Point(132, 91)
		Me.cmdPList_014.Name = "cmdPList_014"
		Me.cmdPList_014.Picture = CType(resources.GetObject("cmdPList_014.Picture"), System.Drawing.Image)
		Me.cmdPList_014.Size = New System.Drawing.Size(24, 22)
		Me.cmdPList_014.TabIndex = 101
		Me.cmdPList_014.Text = "..."
		Me.cmdPList_014.UseVisualStyleBackColor = False
		'
		'chkGeraHist
		'
		Me.chkGeraHist.BackColor = System.Drawing.SystemColors.Control
		Me.chkGeraHist.Checked = True
		Me.chkGeraHist.CheckState = System.Windows.Forms.CheckState.Checked
		Me.chkGeraHist.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkGeraHist.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkGeraHist.Location = New System.Drawing.Point(12, 128)
		Me.chkGeraHist.Name = "chkGeraHist"
		Me.chkGeraHist.Size = New System.Drawing.Size(345, 17)
		Me.chkGeraHist.TabIndex = 103
		Me.chkGeraHist.Text = "Gera históricos de movimentação (filial, gps, lotação e horário)"
		Me.chkGeraHist.UseVisualStyleBackColor = False
		'
		'chkOrdenaNaoVinc
		'
		Me.chkOrdenaNaoVinc.BackColor = System.Drawing.SystemColors.Control
		Me.chkOrdenaNaoVinc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkOrdenaNaoVinc.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkOrdenaNaoVinc.Location = New System.Drawing.Point(60, 42)
		Me.chkOrdenaNaoVinc.Name = "chkOrdenaNaoVinc"
		Me.chkOrdenaNaoVinc.Size = New System.Drawing.Size(222, 17)
		Me.chkOrdenaNaoVinc.TabIndex = 134
		Me.chkOrdenaNaoVinc.Text = "Ordenar Horário por Tipo de Grupo"
		Me.chkOrdenaNaoVinc.UseVisualStyleBackColor = False
		Me.chkOrdenaNaoVinc.Visible = False
		'
		'SSTab1_TabPage5
		'
		Me.SSTab1_TabPage5.BackColor = System.Drawing.SystemColors.Control
		Me.SSTab1_TabPage5.Controls.Add(Me.Label34)
		Me.SSTab1_TabPage5.Controls.Add(Me.Label35)
		Me.SSTab1_TabPage5.Controls.Add(Me.txeDataDocumento)
		Me.SSTab1_TabPage5.Controls.Add(Me.txNumeroDocumento)
		Me.SSTab1_TabPage5.Controls.Add(Me.Frame4)
		Me.SSTab1_TabPage5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SSTab1_TabPage5.Location = New System.Drawing.Point(4, 24)
		Me.SSTab1_TabPage5.Name = "SSTab1_TabPage5"
		Me.SSTab1_TabPage5.Size = New System.Drawing.Size(483, 160)
		Me.SSTab1_TabPage5.TabIndex = 5
		Me.SSTab1_TabPage5.Text = "Documentos"
		'
		'Label34
		'
		Me.Label34.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
		Me.Label34.AutoSize = True
		Me.Label34.BackColor = System.Drawing.SystemColors.Window
		Me.Label34.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
		Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label34.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label34.Location = New System.Drawing.Point(16, 13)
		Me.Label34.Name = "Label34"
		Me.Label34.Size = New System.Drawing.Size(117, 13)
		Me.Label34.TabIndex = 150
		Me.Label34.Text = "Número do Documento"
		'
		'Label35
		'
		Me.Label35.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
		Me.Label35.AutoSize = True
		Me.Label35.BackColor = System.Drawing.SystemColors.Window
		Me.Label35.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
		Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label35.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label35.Location = New System.Drawing.Point(367, 13)
		Me.Label35.Name = "Label35"
		Me.Label35.Size = New System.Drawing.Size(30, 13)
		Me.Label35.TabIndex = 151
		Me.Label35.Text = "Data"
		'
		'txeDataDocumento
		'
		Me.txeDataDocumento.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.txeDataDocumento.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.txeDataDocumento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txeDataDocumento.HidePromptOnLeave = True
		Me.txeDataDocumento.Location = New System.Drawing.Point(397, 10)
		Me.txeDataDocumento.Mask = "##/##/####"
		Me.txeDataDocumento.Name = "txeDataDocumento"
		Me.txeDataDocumento.ResetOnPrompt = False
		Me.txeDataDocumento.ResetOnSpace = False
		Me.txeDataDocumento.Size = New System.Drawing.Size(77, 20)
		Me.txeDataDocumento.TabIndex = 142
		Me.txeDataDocumento.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		'
		'txNumeroDocumento
		'
		Me.txNumeroDocumento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txNumeroDocumento.Location = New System.Drawing.Point(135, 10)
		Me.txNumeroDocumento.MaxLength = 40
		Me.txNumeroDocumento.Name = "txNumeroDocumento"
		Me.txNumeroDocumento.Size = New System.Drawing.Size(221, 20)
		Me.txNumeroDocumento.TabIndex = 141
		Me.txNumeroDocumento.TabStop = False
		'
		'Frame4
		'
		Me.Frame4.BackColor = System.Drawing.SystemColors.Control
		Me.Frame4.Controls.Add(Me.cmdPList_019)
		Me.Frame4.Controls.Add(Me.txTipoDocumento)
		Me.Frame4.Controls.Add(Me.txtObservacaoDoc)
		Me.Frame4.Controls.Add(Me.Label33)
		Me.Frame4.Controls.Add(Me.Label32)
		Me.Frame4.Controls.Add(Me.lblTipoDocumento)
		Me.Frame4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame4.Location = New System.Drawing.Point(10, 32)
		Me.Frame4.Name = "Frame4"
		Me.Frame4.Size = New System.Drawing.Size(465, 125)
		Me.Frame4.TabIndex = 146
		Me.Frame4.TabStop = False
		Me.Frame4.Text = "Detalhamento da Alteração de Lotação"
		'
		'cmdPList_019
		'
		Me.cmdPList_019.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPList_019.DisabledPicture = CType(resources.GetObject("cmdPList_019.DisabledPicture"), System.Drawing.Image)
		Me.cmdPList_019.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPList_019.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPList_019.Location = New System.Drawing.Point(48, 39)
		Me.cmdPList_019.Name = "cmdPList_019"
		Me.cmdPList_019.Picture = CType(resources.GetObject("cmdPList_019.Picture"), System.Drawing.Image)
		Me.cmdPList_019.Size = New System.Drawing.Size(24, 22)
		Me.cmdPList_019.TabIndex = 144
		Me.cmdPList_019.Text = "..."
		Me.cmdPList_019.UseVisualStyleBackColor = False
		'
		'txTipoDocumento
		'
		Me.txTipoDocumento.Enabled = False
		Me.txTipoDocumento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txTipoDocumento.Location = New System.Drawing.Point(8, 40)
		Me.txTipoDocumento.MaxLength = 70
		Me.txTipoDocumento.Name = "txTipoDocumento"
		Me.txTipoDocumento.ReadOnly = True
		Me.txTipoDocumento.Size = New System.Drawing.Size(37, 20)
		Me.txTipoDocumento.TabIndex = 143
		Me.txTipoDocumento.TabStop = False
		'
		'txtObservacaoDoc
		'
		Me.txtObservacaoDoc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtObservacaoDoc.Location = New System.Drawing.Point(8, 80)
		Me.txtObservacaoDoc.MaxLength = 250
		Me.txtObservacaoDoc.Multiline = True
		Me.txtObservacaoDoc.Name = "txtObservacaoDoc"
		Me.txtObservacaoDoc.Size = New System.Drawing.Size(440, 41)
		Me.txtObservacaoDoc.TabIndex = 145
		'
		'Label33
		'
		Me.Label33.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
		Me.Label33.AutoSize = True
		Me.Label33.BackColor = System.Drawing.SystemColors.Window
		Me.Label33.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
		Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label33.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label33.Location = New System.Drawing.Point(8, 64)
		Me.Label33.Name = "Label33"
		Me.Label33.Size = New System.Drawing.Size(65, 13)
		Me.Label33.TabIndex = 149
		Me.Label33.Text = "Observação"
		'
		'Label32
		'
		Me.Label32.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
		Me.Label32.AutoSize = True
		Me.Label32.BackColor = System.Drawing.SystemColors.Window
		Me.Label32.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
		Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label32.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label32.Location = New System.Drawing.Point(4, 23)
		Me.Label32.Name = "Label32"
		Me.Label32.Size = New System.Drawing.Size(116, 13)
		Me.Label32.TabIndex = 148
		Me.Label32.Text = "Tipo de Movimentação"
		'
		'lblTipoDocumento
		'
		Me.lblTipoDocumento.BackColor = System.Drawing.SystemColors.Control
		Me.lblTipoDocumento.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
		Me.lblTipoDocumento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblTipoDocumento.ForeColor = System.Drawing.Color.Blue
		Me.lblTipoDocumento.Location = New System.Drawing.Point(75, 43)
		Me.lblTipoDocumento.Name = "lblTipoDocumento"
		Me.lblTipoDocumento.Size = New System.Drawing.Size(377, 16)
		Me.lblTipoDocumento.TabIndex = 147
		Me.lblTipoDocumento.Text = "lblTipoDocumento"
		'
		'PL1
		'
		Me.PL1.BackColor = System.Drawing.SystemColors.Control
		Me.PL1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PL1.InvisibleAtRuntime = True
		Me.PL1.KeyPreview = True
		Me.PL1.Location = New System.Drawing.Point(344, 564)
		Me.PL1.Name = "PL1"
		Me.PL1.Size = New System.Drawing.Size(22, 22)
		Me.PL1.TabIndex = 131
		'
		'CRTBAR1
		'
		Me.CRTBAR1.Align = VBLibrary.VBRUN.AlignConstants.vbAlignTop
		Me.CRTBAR1.BackColor = System.Drawing.SystemColors.Control
		Me.CRTBAR1.Dock = System.Windows.Forms.DockStyle.Top
		Me.CRTBAR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CRTBAR1.Location = New System.Drawing.Point(0, 49)
		Me.CRTBAR1.Name = "CRTBAR1"
		Me.CRTBAR1.Size = New System.Drawing.Size(864, 39)
		Me.CRTBAR1.TabIndex = 133
		'
		'lblTipoTransferencia
		'
		Me.lblTipoTransferencia.BackColor = System.Drawing.SystemColors.Control
		Me.lblTipoTransferencia.BorderStyle = VBLibrary.VB6BorderStyleConstants.vb6FixedSingle
		Me.lblTipoTransferencia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblTipoTransferencia.ForeColor = System.Drawing.Color.Blue
		Me.lblTipoTransferencia.Location = New System.Drawing.Point(368, 308)
		Me.lblTipoTransferencia.Name = "lblTipoTransferencia"
		Me.lblTipoTransferencia.Size = New System.Drawing.Size(125, 17)
		Me.lblTipoTransferencia.TabIndex = 35
		Me.lblTipoTransferencia.Text = "Transferência Coletiva"
		'
		'f76TransfColab
		'
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
		Me.AutoSize = True
		Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
		Me.BorderStyle = VBLibrary.VBRUN.FormBorderStyleConstants.FixedSingle
		Me.ClientSize = New System.Drawing.Size(864, 594)
		Me.Controls.Add(Me.CRTBAR1)
		Me.Controls.Add(Me.Picture1)
		Me.Controls.Add(Me.Frame2)
		Me.Controls.Add(Me.Frame1)
		Me.Controls.Add(Me.SSTab2)
		Me.Controls.Add(Me.List1)
		Me.Controls.Add(Me.cmdDesmarcaTodos)
		Me.Controls.Add(Me.cmdSelTodos)
		Me.Controls.Add(Me.cmdInicialFiltros)
		Me.Controls.Add(Me.cmdPrograma)
		Me.Controls.Add(Me.cmdExecSelec)
		Me.Controls.Add(Me.SSTab1)
		Me.Controls.Add(Me.PL1)
		Me.Controls.Add(Me.lblTipoTransferencia)
		Me.HelpContextID = 60203250
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(56, 43)
		Me.MaxButton = False
		Me.MDIChild = True
		Me.Name = "f76TransfColab"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "Movimentação Coletiva"
		CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.Picture1.ResumeLayout(False)
		Me.Picture1.PerformLayout()
		Me.Frame2.ResumeLayout(False)
		Me.Frame1.ResumeLayout(False)
		CType(Me.SSTab2, System.ComponentModel.ISupportInitialize).EndInit()
		Me.SSTab2.ResumeLayout(False)
		Me.SSTab2_TabPage0.ResumeLayout(False)
		Me.SSTab2_TabPage0.PerformLayout()
		Me.SSTab2_TabPage1.ResumeLayout(False)
		Me.SSTab2_TabPage2.ResumeLayout(False)
		Me.SSTab2_TabPage3.ResumeLayout(False)
		CType(Me.CRMATR1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.SSTab1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.SSTab1.ResumeLayout(False)
		Me.SSTab1_TabPage0.ResumeLayout(False)
		Me.SSTab1_TabPage0.PerformLayout()
		Me.frLocEfet.ResumeLayout(False)
		Me.frLocEfet.PerformLayout()
		Me.SSTab1_TabPage1.ResumeLayout(False)
		Me.frMatrColetiv.ResumeLayout(False)
		Me.frMatrIndiv.ResumeLayout(False)
		Me.frMatrIndiv.PerformLayout()
		Me.Frame3.ResumeLayout(False)
		Me.SSTab1_TabPage2.ResumeLayout(False)
		Me.frRegColetivOpc.ResumeLayout(False)
		Me.frRegColetiv.ResumeLayout(False)
		Me.Frame7.ResumeLayout(False)
		Me.frRegIndiv.ResumeLayout(False)
		Me.frRegIndiv.PerformLayout()
		Me.frAltNroReg.ResumeLayout(False)
		Me.SSTab1_TabPage3.ResumeLayout(False)
		Me.frCodLegal.ResumeLayout(False)
		Me.frCodLegal.PerformLayout()
		Me.Frame9.ResumeLayout(False)
		Me.Frame9.PerformLayout()
		Me.SSTab1_TabPage4.ResumeLayout(False)
		Me.SSTab1_TabPage4.PerformLayout()
		Me.SSTab1_TabPage5.ResumeLayout(False)
		Me.SSTab1_TabPage5.PerformLayout()
		Me.Frame4.ResumeLayout(False)
		Me.Frame4.PerformLayout()
		CType(Me.PL1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region 
End Class
