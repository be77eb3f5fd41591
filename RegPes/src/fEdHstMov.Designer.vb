<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fEdHstMov
	Inherits VBLibrary.VB6Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> _
	Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponents()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
		Try
			If Disposing AndAlso components IsNot Nothing Then
				components.Dispose()
			End If
		Finally
			MyBase.Dispose(Disposing)
		End Try
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public cmdPLst1 As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)
	Public WithEvents Frame1 As VBLibrary.VB6Frame
	Public WithEvents Frame2 As VBLibrary.VB6Frame
	Public WithEvents txTipoDocumento As VBLibrary.VB6TextBox
	Public WithEvents cmdPLst1_007 As VBLibrary.VB6CommandButton
	Public WithEvents txtObservacaoDoc As VBLibrary.VB6TextBox
	Public WithEvents lblTipoDocumento As VBLibrary.VB6Label
	Public WithEvents Label26 As VBLibrary.VB6Label
	Public WithEvents Label24 As VBLibrary.VB6Label
	Public WithEvents txNumeroDocumento As VBLibrary.VB6TextBox
	Public WithEvents txeDataDocumento As VBLibrary.VB6MaskEdBox
	Public WithEvents Label27 As VBLibrary.VB6Label
	Public WithEvents Label28 As VBLibrary.VB6Label
	Public WithEvents txESocial As VBLibrary.VB6TextBox
	Public WithEvents cmdPLst1_006 As VBLibrary.VB6CommandButton
	Public WithEvents Picture1 As VBLibrary.VB6PictureBox
	Public WithEvents Label8 As VBLibrary.VB6Label
	Public WithEvents Label5 As VBLibrary.VB6Label
	Public WithEvents PL1 As CRPLst80.PL
	Public WithEvents cmdPLst1_005 As VBLibrary.VB6CommandButton
	Public WithEvents cmdPLst1_004 As VBLibrary.VB6CommandButton
	Public WithEvents cmdPLst1_003 As VBLibrary.VB6CommandButton
	Public WithEvents cmdPLst1_002 As VBLibrary.VB6CommandButton
	Public WithEvents cmdPLst1_001 As VBLibrary.VB6CommandButton
	Public WithEvents cmdPLst1_000 As VBLibrary.VB6CommandButton
	Public WithEvents txTipoMovimentacao As VBLibrary.VB6TextBox
	Public WithEvents txCodEmpresa As VBLibrary.VB6TextBox
	Public WithEvents txNroFilial As VBLibrary.VB6TextBox
	Public WithEvents txNroMatric As VBLibrary.VB6TextBox
	Public WithEvents txREMAG As VBLibrary.VB6TextBox
	Public WithEvents txRAIS As VBLibrary.VB6TextBox
	Public WithEvents txCAGED As VBLibrary.VB6TextBox
	Public WithEvents txeData As VBLibrary.VB6MaskEdBox
	Public WithEvents CRTBAR1 As CRToolBar80.CRTBAR
	Public WithEvents Label13 As VBLibrary.VB6Label
	Public WithEvents lblESocial As VBLibrary.VB6Label
	Public WithEvents lblFilial As VBLibrary.VB6Label
	Public WithEvents lblEmp As VBLibrary.VB6Label
	Public WithEvents lblREMAG As VBLibrary.VB6Label
	Public WithEvents lblRAIS As VBLibrary.VB6Label
	Public WithEvents lblCAGED As VBLibrary.VB6Label
	Public WithEvents lblTpMov As VBLibrary.VB6Label
	Public WithEvents Label7 As VBLibrary.VB6Label
	Public WithEvents Label6 As VBLibrary.VB6Label
	Public WithEvents Label1 As VBLibrary.VB6Label
	Public WithEvents Label2 As VBLibrary.VB6Label
	Public WithEvents Label3 As VBLibrary.VB6Label
	Public WithEvents Label10 As VBLibrary.VB6Label
	Public WithEvents Label11 As VBLibrary.VB6Label
	Public WithEvents Label12 As VBLibrary.VB6Label
	Public WithEvents txMatrESocial As VBLibrary.VB6TextBox
	Public WithEvents txNroRegistro As VBLibrary.VB6TextBox
	Public WithEvents lblMatrESocial As VBLibrary.VB6Label
	Public WithEvents Label4 As VBLibrary.VB6Label
	Public WithEvents frSucessora As VBLibrary.VB6Frame
	Public WithEvents txSucessora As VBLibrary.VB6TextBox
	Public WithEvents Label53 As VBLibrary.VB6Label
	Public WithEvents Label69 As VBLibrary.VB6Label

	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fEdHstMov))
		Me.Frame1 = New VBLibrary.VB6Frame()
		Me.Frame2 = New VBLibrary.VB6Frame()
		Me.txtObservacaoDoc = New VBLibrary.VB6TextBox()
		Me.lblTipoDocumento = New VBLibrary.VB6Label()
		Me.cmdPLst1_007 = New VBLibrary.VB6CommandButton()
		Me.txTipoDocumento = New VBLibrary.VB6TextBox()
		Me.Label26 = New VBLibrary.VB6Label()
		Me.Label24 = New VBLibrary.VB6Label()
		Me.txNumeroDocumento = New VBLibrary.VB6TextBox()
		Me.txeDataDocumento = New VBLibrary.VB6MaskEdBox()
		Me.Label27 = New VBLibrary.VB6Label()
		Me.Label28 = New VBLibrary.VB6Label()
		Me.txESocial = New VBLibrary.VB6TextBox()
		Me.cmdPLst1_006 = New VBLibrary.VB6CommandButton()
		Me.Picture1 = New VBLibrary.VB6PictureBox()
		Me.Label8 = New VBLibrary.VB6Label()
		Me.Label5 = New VBLibrary.VB6Label()
		Me.PL1 = New CRPLst80.PL()
		Me.cmdPLst1_005 = New VBLibrary.VB6CommandButton()
		Me.cmdPLst1_004 = New VBLibrary.VB6CommandButton()
		Me.cmdPLst1_003 = New VBLibrary.VB6CommandButton()
		Me.cmdPLst1_002 = New VBLibrary.VB6CommandButton()
		Me.cmdPLst1_001 = New VBLibrary.VB6CommandButton()
		Me.cmdPLst1_000 = New VBLibrary.VB6CommandButton()
		Me.txTipoMovimentacao = New VBLibrary.VB6TextBox()
		Me.txCodEmpresa = New VBLibrary.VB6TextBox()
		Me.txNroFilial = New VBLibrary.VB6TextBox()
		Me.txNroMatric = New VBLibrary.VB6TextBox()
		Me.txREMAG = New VBLibrary.VB6TextBox()
		Me.txRAIS = New VBLibrary.VB6TextBox()
		Me.txCAGED = New VBLibrary.VB6TextBox()
		Me.txeData = New VBLibrary.VB6MaskEdBox()
		Me.CRTBAR1 = New CRToolBar80.CRTBAR()
		Me.Label13 = New VBLibrary.VB6Label()
		Me.lblESocial = New VBLibrary.VB6Label()
		Me.lblFilial = New VBLibrary.VB6Label()
		Me.lblEmp = New VBLibrary.VB6Label()
		Me.lblREMAG = New VBLibrary.VB6Label()
		Me.lblRAIS = New VBLibrary.VB6Label()
		Me.lblCAGED = New VBLibrary.VB6Label()
		Me.lblTpMov = New VBLibrary.VB6Label()
		Me.Label7 = New VBLibrary.VB6Label()
		Me.Label6 = New VBLibrary.VB6Label()
		Me.Label1 = New VBLibrary.VB6Label()
		Me.Label2 = New VBLibrary.VB6Label()
		Me.Label3 = New VBLibrary.VB6Label()
		Me.Label10 = New VBLibrary.VB6Label()
		Me.Label11 = New VBLibrary.VB6Label()
		Me.Label12 = New VBLibrary.VB6Label()
		Me.txMatrESocial = New VBLibrary.VB6TextBox()
		Me.txNroRegistro = New VBLibrary.VB6TextBox()
		Me.lblMatrESocial = New VBLibrary.VB6Label()
		Me.Label4 = New VBLibrary.VB6Label()
		Me.frSucessora = New VBLibrary.VB6Frame()
		Me.txSucessora = New VBLibrary.VB6TextBox()
		Me.Label53 = New VBLibrary.VB6Label()
		Me.Label69 = New VBLibrary.VB6Label()
		Me.Frame1.SuspendLayout()
		Me.Frame2.SuspendLayout()
		CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.Picture1.SuspendLayout()
		CType(Me.PL1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.frSucessora.SuspendLayout()
		Me.SuspendLayout()
		'
		'Frame1
		'
		Me.Frame1.BackColor = System.Drawing.SystemColors.Control
		Me.Frame1.Controls.Add(Me.Frame2)
		Me.Frame1.Controls.Add(Me.txNumeroDocumento)
		Me.Frame1.Controls.Add(Me.txeDataDocumento)
		Me.Frame1.Controls.Add(Me.Label27)
		Me.Frame1.Controls.Add(Me.Label28)
		Me.Frame1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1.Location = New System.Drawing.Point(8, 312)
		Me.Frame1.Name = "Frame1"
		Me.Frame1.Size = New System.Drawing.Size(648, 257)
		Me.Frame1.TabIndex = 38
		Me.Frame1.TabStop = False
		'
		'Frame2
		'
		Me.Frame2.BackColor = System.Drawing.SystemColors.Control
		Me.Frame2.Controls.Add(Me.txtObservacaoDoc)
		Me.Frame2.Controls.Add(Me.lblTipoDocumento)
		Me.Frame2.Controls.Add(Me.cmdPLst1_007)
		Me.Frame2.Controls.Add(Me.txTipoDocumento)
		Me.Frame2.Controls.Add(Me.Label26)
		Me.Frame2.Controls.Add(Me.Label24)
		Me.Frame2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame2.Location = New System.Drawing.Point(10, 60)
		Me.Frame2.Name = "Frame2"
		Me.Frame2.Size = New System.Drawing.Size(630, 189)
		Me.Frame2.TabIndex = 40
		Me.Frame2.TabStop = False
		Me.Frame2.Text = "Detalhamento da Alteração"
		'
		'txtObservacaoDoc
		'
		Me.txtObservacaoDoc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtObservacaoDoc.Location = New System.Drawing.Point(8, 83)
		Me.txtObservacaoDoc.MaxLength = 250
		Me.txtObservacaoDoc.Multiline = True
		Me.txtObservacaoDoc.Name = "txtObservacaoDoc"
		Me.txtObservacaoDoc.Size = New System.Drawing.Size(613, 97)
		Me.txtObservacaoDoc.TabIndex = 41
		'
		'lblTipoDocumento
		'
		Me.lblTipoDocumento.BackColor = System.Drawing.SystemColors.Control
		Me.lblTipoDocumento.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.lblTipoDocumento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblTipoDocumento.ForeColor = System.Drawing.Color.Blue
		Me.lblTipoDocumento.Location = New System.Drawing.Point(76, 42)
		Me.lblTipoDocumento.Name = "lblTipoDocumento"
		Me.lblTipoDocumento.Size = New System.Drawing.Size(461, 16)
		Me.lblTipoDocumento.TabIndex = 49
		Me.lblTipoDocumento.Text = "lblTipoDocumento"
		'
		'cmdPLst1_007
		'
		Me.cmdPLst1_007.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPLst1_007.DisabledPicture = CType(resources.GetObject("cmdPLst1_007.DisabledPicture"), System.Drawing.Image)
		Me.cmdPLst1_007.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPLst1_007.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPLst1_007.Location = New System.Drawing.Point(48, 39)
		Me.cmdPLst1_007.Name = "cmdPLst1_007"
		Me.cmdPLst1_007.Picture = CType(resources.GetObject("cmdPLst1_007.Picture"), System.Drawing.Image)
		Me.cmdPLst1_007.Size = New System.Drawing.Size(24, 22)
		Me.cmdPLst1_007.TabIndex = 47
		Me.cmdPLst1_007.Text = "..."
		Me.cmdPLst1_007.UseVisualStyleBackColor = False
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
		Me.txTipoDocumento.TabIndex = 48
		Me.txTipoDocumento.TabStop = False
		'
		'Label26
		'
		Me.Label26.Appearance = VBLibrary.VB6AppearanceConstants.vbAppearFlat
		Me.Label26.AutoSize = True
		Me.Label26.BackColor = System.Drawing.SystemColors.Window
		Me.Label26.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label26.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label26.Location = New System.Drawing.Point(4, 23)
		Me.Label26.Name = "Label26"
		Me.Label26.Size = New System.Drawing.Size(116, 13)
		Me.Label26.TabIndex = 43
		Me.Label26.Text = "Tipo de Movimentação"
		'
		'Label24
		'
		Me.Label24.Appearance = VBLibrary.VB6AppearanceConstants.vbAppearFlat
		Me.Label24.AutoSize = True
		Me.Label24.BackColor = System.Drawing.SystemColors.Window
		Me.Label24.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label24.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label24.Location = New System.Drawing.Point(5, 67)
		Me.Label24.Name = "Label24"
		Me.Label24.Size = New System.Drawing.Size(65, 13)
		Me.Label24.TabIndex = 42
		Me.Label24.Text = "Observação"
		'
		'txNumeroDocumento
		'
		Me.txNumeroDocumento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txNumeroDocumento.Location = New System.Drawing.Point(127, 16)
		Me.txNumeroDocumento.MaxLength = 40
		Me.txNumeroDocumento.Name = "txNumeroDocumento"
		Me.txNumeroDocumento.Size = New System.Drawing.Size(221, 20)
		Me.txNumeroDocumento.TabIndex = 39
		Me.txNumeroDocumento.TabStop = False
		'
		'txeDataDocumento
		'
		Me.txeDataDocumento.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.txeDataDocumento.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.txeDataDocumento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txeDataDocumento.HidePromptOnLeave = True
		Me.txeDataDocumento.Location = New System.Drawing.Point(389, 16)
		Me.txeDataDocumento.Mask = "##/##/####"
		Me.txeDataDocumento.Name = "txeDataDocumento"
		Me.txeDataDocumento.ResetOnPrompt = False
		Me.txeDataDocumento.ResetOnSpace = False
		Me.txeDataDocumento.Size = New System.Drawing.Size(77, 20)
		Me.txeDataDocumento.TabIndex = 44
		Me.txeDataDocumento.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		'
		'Label27
		'
		Me.Label27.Appearance = VBLibrary.VB6AppearanceConstants.vbAppearFlat
		Me.Label27.AutoSize = True
		Me.Label27.BackColor = System.Drawing.SystemColors.Window
		Me.Label27.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label27.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label27.Location = New System.Drawing.Point(356, 19)
		Me.Label27.Name = "Label27"
		Me.Label27.Size = New System.Drawing.Size(30, 13)
		Me.Label27.TabIndex = 46
		Me.Label27.Text = "Data"
		'
		'Label28
		'
		Me.Label28.Appearance = VBLibrary.VB6AppearanceConstants.vbAppearFlat
		Me.Label28.AutoSize = True
		Me.Label28.BackColor = System.Drawing.SystemColors.Window
		Me.Label28.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label28.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label28.Location = New System.Drawing.Point(8, 19)
		Me.Label28.Name = "Label28"
		Me.Label28.Size = New System.Drawing.Size(117, 13)
		Me.Label28.TabIndex = 45
		Me.Label28.Text = "Número do Documento"
		'
		'txESocial
		'
		Me.txESocial.Enabled = False
		Me.txESocial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txESocial.Location = New System.Drawing.Point(112, 208)
		Me.txESocial.MaxLength = 2
		Me.txESocial.Name = "txESocial"
		Me.txESocial.Size = New System.Drawing.Size(54, 20)
		Me.txESocial.TabIndex = 35
		'
		'cmdPLst1_006
		'
		Me.cmdPLst1_006.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPLst1_006.DisabledPicture = CType(resources.GetObject("cmdPLst1_006.DisabledPicture"), System.Drawing.Image)
		Me.cmdPLst1_006.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPLst1_006.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPLst1_006.Location = New System.Drawing.Point(170, 207)
		Me.cmdPLst1_006.Name = "cmdPLst1_006"
		Me.cmdPLst1_006.Picture = CType(resources.GetObject("cmdPLst1_006.Picture"), System.Drawing.Image)
		Me.cmdPLst1_006.Size = New System.Drawing.Size(24, 22)
		Me.cmdPLst1_006.TabIndex = 34
		Me.cmdPLst1_006.Text = "..."
		Me.cmdPLst1_006.UseVisualStyleBackColor = False
		'
		'Picture1
		'
		Me.Picture1.AutoRedraw = True
		Me.Picture1.AutoSize = True
		Me.Picture1.BackColor = System.Drawing.SystemColors.Window
		Me.Picture1.BorderStyle = VBLibrary.VB6BorderStyleConstants.vbFixedSingle
		Me.Picture1.Controls.Add(Me.Label8)
		Me.Picture1.Controls.Add(Me.Label5)
		Me.Picture1.Dock = System.Windows.Forms.DockStyle.Top
		Me.Picture1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture1.Location = New System.Drawing.Point(0, 0)
		Me.Picture1.Name = "Picture1"
		Me.Picture1.Size = New System.Drawing.Size(668, 49)
		Me.Picture1.TabIndex = 30
		'
		'Label8
		'
		Me.Label8.AutoSize = True
		Me.Label8.BackColor = System.Drawing.SystemColors.Control
		Me.Label8.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label8.Location = New System.Drawing.Point(8, 4)
		Me.Label8.Name = "Label8"
		Me.Label8.Size = New System.Drawing.Size(161, 13)
		Me.Label8.TabIndex = 32
		Me.Label8.Text = "Histórico de Movimentação"
		'
		'Label5
		'
		Me.Label5.AutoSize = True
		Me.Label5.BackColor = System.Drawing.SystemColors.Control
		Me.Label5.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label5.Location = New System.Drawing.Point(24, 24)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(296, 13)
		Me.Label5.TabIndex = 31
		Me.Label5.Text = " Manutenção do histórico de movimentações do colaborador."
		'
		'PL1
		'
		Me.PL1.BackColor = System.Drawing.SystemColors.Control
		Me.PL1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PL1.InvisibleAtRuntime = True
		Me.PL1.KeyPreview = True
		Me.PL1.Location = New System.Drawing.Point(240, 112)
		Me.PL1.Name = "PL1"
		Me.PL1.Size = New System.Drawing.Size(22, 22)
		Me.PL1.TabIndex = 39
		'
		'cmdPLst1_005
		'
		Me.cmdPLst1_005.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPLst1_005.DisabledPicture = CType(resources.GetObject("cmdPLst1_005.DisabledPicture"), System.Drawing.Image)
		Me.cmdPLst1_005.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPLst1_005.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPLst1_005.Location = New System.Drawing.Point(170, 255)
		Me.cmdPLst1_005.Name = "cmdPLst1_005"
		Me.cmdPLst1_005.Picture = CType(resources.GetObject("cmdPLst1_005.Picture"), System.Drawing.Image)
		Me.cmdPLst1_005.Size = New System.Drawing.Size(24, 22)
		Me.cmdPLst1_005.TabIndex = 6
		Me.cmdPLst1_005.Text = "..."
		Me.cmdPLst1_005.UseVisualStyleBackColor = False
		'
		'cmdPLst1_004
		'
		Me.cmdPLst1_004.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPLst1_004.DisabledPicture = CType(resources.GetObject("cmdPLst1_004.DisabledPicture"), System.Drawing.Image)
		Me.cmdPLst1_004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPLst1_004.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPLst1_004.Location = New System.Drawing.Point(170, 231)
		Me.cmdPLst1_004.Name = "cmdPLst1_004"
		Me.cmdPLst1_004.Picture = CType(resources.GetObject("cmdPLst1_004.Picture"), System.Drawing.Image)
		Me.cmdPLst1_004.Size = New System.Drawing.Size(24, 22)
		Me.cmdPLst1_004.TabIndex = 5
		Me.cmdPLst1_004.Text = "..."
		Me.cmdPLst1_004.UseVisualStyleBackColor = False
		'
		'cmdPLst1_003
		'
		Me.cmdPLst1_003.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPLst1_003.DisabledPicture = CType(resources.GetObject("cmdPLst1_003.DisabledPicture"), System.Drawing.Image)
		Me.cmdPLst1_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPLst1_003.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPLst1_003.Location = New System.Drawing.Point(170, 183)
		Me.cmdPLst1_003.Name = "cmdPLst1_003"
		Me.cmdPLst1_003.Picture = CType(resources.GetObject("cmdPLst1_003.Picture"), System.Drawing.Image)
		Me.cmdPLst1_003.Size = New System.Drawing.Size(24, 22)
		Me.cmdPLst1_003.TabIndex = 4
		Me.cmdPLst1_003.Text = "..."
		Me.cmdPLst1_003.UseVisualStyleBackColor = False
		'
		'cmdPLst1_002
		'
		Me.cmdPLst1_002.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPLst1_002.DisabledPicture = CType(resources.GetObject("cmdPLst1_002.DisabledPicture"), System.Drawing.Image)
		Me.cmdPLst1_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPLst1_002.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPLst1_002.Location = New System.Drawing.Point(170, 159)
		Me.cmdPLst1_002.Name = "cmdPLst1_002"
		Me.cmdPLst1_002.Picture = CType(resources.GetObject("cmdPLst1_002.Picture"), System.Drawing.Image)
		Me.cmdPLst1_002.Size = New System.Drawing.Size(24, 22)
		Me.cmdPLst1_002.TabIndex = 3
		Me.cmdPLst1_002.Text = "..."
		Me.cmdPLst1_002.UseVisualStyleBackColor = False
		'
		'cmdPLst1_001
		'
		Me.cmdPLst1_001.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPLst1_001.DisabledPicture = CType(resources.GetObject("cmdPLst1_001.DisabledPicture"), System.Drawing.Image)
		Me.cmdPLst1_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPLst1_001.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPLst1_001.Location = New System.Drawing.Point(170, 135)
		Me.cmdPLst1_001.Name = "cmdPLst1_001"
		Me.cmdPLst1_001.Picture = CType(resources.GetObject("cmdPLst1_001.Picture"), System.Drawing.Image)
		Me.cmdPLst1_001.Size = New System.Drawing.Size(24, 22)
		Me.cmdPLst1_001.TabIndex = 2
		Me.cmdPLst1_001.Text = "..."
		Me.cmdPLst1_001.UseVisualStyleBackColor = False
		'
		'cmdPLst1_000
		'
		Me.cmdPLst1_000.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPLst1_000.DisabledPicture = CType(resources.GetObject("cmdPLst1_000.DisabledPicture"), System.Drawing.Image)
		Me.cmdPLst1_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPLst1_000.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPLst1_000.Location = New System.Drawing.Point(170, 87)
		Me.cmdPLst1_000.Name = "cmdPLst1_000"
		Me.cmdPLst1_000.Picture = CType(resources.GetObject("cmdPLst1_000.Picture"), System.Drawing.Image)
		Me.cmdPLst1_000.Size = New System.Drawing.Size(24, 22)
		Me.cmdPLst1_000.TabIndex = 0
		Me.cmdPLst1_000.Text = "..."
		Me.cmdPLst1_000.UseVisualStyleBackColor = False
		'
		'txTipoMovimentacao
		'
		Me.txTipoMovimentacao.Enabled = False
		Me.txTipoMovimentacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txTipoMovimentacao.Location = New System.Drawing.Point(112, 88)
		Me.txTipoMovimentacao.MaxLength = 40
		Me.txTipoMovimentacao.Name = "txTipoMovimentacao"
		Me.txTipoMovimentacao.Size = New System.Drawing.Size(54, 20)
		Me.txTipoMovimentacao.TabIndex = 9
		Me.txTipoMovimentacao.TabStop = False
		'
		'txCodEmpresa
		'
		Me.txCodEmpresa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCodEmpresa.Location = New System.Drawing.Point(112, 232)
		Me.txCodEmpresa.MaxLength = 3
		Me.txCodEmpresa.Name = "txCodEmpresa"
		Me.txCodEmpresa.Size = New System.Drawing.Size(54, 20)
		Me.txCodEmpresa.TabIndex = 13
		Me.txCodEmpresa.TabStop = False
		'
		'txNroFilial
		'
		Me.txNroFilial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txNroFilial.Location = New System.Drawing.Point(112, 256)
		Me.txNroFilial.MaxLength = 4
		Me.txNroFilial.Name = "txNroFilial"
		Me.txNroFilial.Size = New System.Drawing.Size(54, 20)
		Me.txNroFilial.TabIndex = 14
		Me.txNroFilial.TabStop = False
		'
		'txNroMatric
		'
		Me.txNroMatric.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txNroMatric.Location = New System.Drawing.Point(112, 280)
		Me.txNroMatric.MaxLength = 9
		Me.txNroMatric.Name = "txNroMatric"
		Me.txNroMatric.Size = New System.Drawing.Size(105, 20)
		Me.txNroMatric.TabIndex = 7
		'
		'txREMAG
		'
		Me.txREMAG.Enabled = False
		Me.txREMAG.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txREMAG.Location = New System.Drawing.Point(112, 184)
		Me.txREMAG.MaxLength = 2
		Me.txREMAG.Name = "txREMAG"
		Me.txREMAG.Size = New System.Drawing.Size(54, 20)
		Me.txREMAG.TabIndex = 12
		'
		'txRAIS
		'
		Me.txRAIS.Enabled = False
		Me.txRAIS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txRAIS.Location = New System.Drawing.Point(112, 160)
		Me.txRAIS.MaxLength = 2
		Me.txRAIS.Name = "txRAIS"
		Me.txRAIS.Size = New System.Drawing.Size(54, 20)
		Me.txRAIS.TabIndex = 11
		'
		'txCAGED
		'
		Me.txCAGED.Enabled = False
		Me.txCAGED.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCAGED.Location = New System.Drawing.Point(112, 136)
		Me.txCAGED.MaxLength = 2
		Me.txCAGED.Name = "txCAGED"
		Me.txCAGED.Size = New System.Drawing.Size(54, 20)
		Me.txCAGED.TabIndex = 10
		'
		'txeData
		'
		Me.txeData.AllowPromptAsInput = False
		Me.txeData.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.txeData.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.txeData.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txeData.HidePromptOnLeave = True
		Me.txeData.Location = New System.Drawing.Point(112, 112)
		Me.txeData.Name = "txeData"
		Me.txeData.ResetOnPrompt = False
		Me.txeData.ResetOnSpace = False
		Me.txeData.Size = New System.Drawing.Size(81, 20)
		Me.txeData.TabIndex = 1
		Me.txeData.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
		'
		'CRTBAR1
		'
		Me.CRTBAR1.Align = VBLibrary.VBRUN.AlignConstants.vbAlignTop
		Me.CRTBAR1.BackColor = System.Drawing.SystemColors.Control
		Me.CRTBAR1.Dock = System.Windows.Forms.DockStyle.Top
		Me.CRTBAR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CRTBAR1.Location = New System.Drawing.Point(0, 49)
		Me.CRTBAR1.Name = "CRTBAR1"
		Me.CRTBAR1.Size = New System.Drawing.Size(668, 39)
		Me.CRTBAR1.TabIndex = 33
		'
		'Label13
		'
		Me.Label13.Appearance = VBLibrary.VB6AppearanceConstants.vbAppearFlat
		Me.Label13.AutoSize = True
		Me.Label13.BackColor = System.Drawing.SystemColors.Window
		Me.Label13.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label13.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label13.Location = New System.Drawing.Point(67, 211)
		Me.Label13.Name = "Label13"
		Me.Label13.Size = New System.Drawing.Size(42, 13)
		Me.Label13.TabIndex = 37
		Me.Label13.Text = "eSocial"
		'
		'lblESocial
		'
		Me.lblESocial.BackColor = System.Drawing.SystemColors.Control
		Me.lblESocial.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.lblESocial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblESocial.ForeColor = System.Drawing.Color.Blue
		Me.lblESocial.Location = New System.Drawing.Point(198, 212)
		Me.lblESocial.Name = "lblESocial"
		Me.lblESocial.Size = New System.Drawing.Size(319, 15)
		Me.lblESocial.TabIndex = 36
		Me.lblESocial.Text = "eSocial"
		'
		'lblFilial
		'
		Me.lblFilial.AutoSize = True
		Me.lblFilial.BackColor = System.Drawing.SystemColors.Control
		Me.lblFilial.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.lblFilial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblFilial.ForeColor = System.Drawing.Color.Blue
		Me.lblFilial.Location = New System.Drawing.Point(199, 260)
		Me.lblFilial.Name = "lblFilial"
		Me.lblFilial.Size = New System.Drawing.Size(27, 13)
		Me.lblFilial.TabIndex = 29
		Me.lblFilial.Text = "Filial"
		'
		'lblEmp
		'
		Me.lblEmp.AutoSize = True
		Me.lblEmp.BackColor = System.Drawing.SystemColors.Control
		Me.lblEmp.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.lblEmp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblEmp.ForeColor = System.Drawing.Color.Blue
		Me.lblEmp.Location = New System.Drawing.Point(198, 236)
		Me.lblEmp.Name = "lblEmp"
		Me.lblEmp.Size = New System.Drawing.Size(28, 13)
		Me.lblEmp.TabIndex = 28
		Me.lblEmp.Text = "Emp"
		'
		'lblREMAG
		'
		Me.lblREMAG.AutoSize = True
		Me.lblREMAG.BackColor = System.Drawing.SystemColors.Control
		Me.lblREMAG.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.lblREMAG.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblREMAG.ForeColor = System.Drawing.Color.Blue
		Me.lblREMAG.Location = New System.Drawing.Point(198, 188)
		Me.lblREMAG.Name = "lblREMAG"
		Me.lblREMAG.Size = New System.Drawing.Size(41, 13)
		Me.lblREMAG.TabIndex = 27
		Me.lblREMAG.Text = "Remag"
		'
		'lblRAIS
		'
		Me.lblRAIS.AutoSize = True
		Me.lblRAIS.BackColor = System.Drawing.SystemColors.Control
		Me.lblRAIS.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.lblRAIS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblRAIS.ForeColor = System.Drawing.Color.Blue
		Me.lblRAIS.Location = New System.Drawing.Point(198, 164)
		Me.lblRAIS.Name = "lblRAIS"
		Me.lblRAIS.Size = New System.Drawing.Size(28, 13)
		Me.lblRAIS.TabIndex = 26
		Me.lblRAIS.Text = "Rais"
		'
		'lblCAGED
		'
		Me.lblCAGED.AutoSize = True
		Me.lblCAGED.BackColor = System.Drawing.SystemColors.Control
		Me.lblCAGED.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.lblCAGED.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblCAGED.ForeColor = System.Drawing.Color.Blue
		Me.lblCAGED.Location = New System.Drawing.Point(198, 140)
		Me.lblCAGED.Name = "lblCAGED"
		Me.lblCAGED.Size = New System.Drawing.Size(38, 13)
		Me.lblCAGED.TabIndex = 25
		Me.lblCAGED.Text = "Caged"
		'
		'lblTpMov
		'
		Me.lblTpMov.AutoSize = True
		Me.lblTpMov.BackColor = System.Drawing.SystemColors.Control
		Me.lblTpMov.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.lblTpMov.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblTpMov.ForeColor = System.Drawing.Color.Blue
		Me.lblTpMov.Location = New System.Drawing.Point(197, 92)
		Me.lblTpMov.Name = "lblTpMov"
		Me.lblTpMov.Size = New System.Drawing.Size(41, 13)
		Me.lblTpMov.TabIndex = 24
		Me.lblTpMov.Text = "TpMov"
		'
		'Label7
		'
		Me.Label7.Appearance = VBLibrary.VB6AppearanceConstants.vbAppearFlat
		Me.Label7.AutoSize = True
		Me.Label7.BackColor = System.Drawing.SystemColors.Window
		Me.Label7.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label7.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label7.Location = New System.Drawing.Point(5, 115)
		Me.Label7.Name = "Label7"
		Me.Label7.Size = New System.Drawing.Size(103, 13)
		Me.Label7.TabIndex = 23
		Me.Label7.Text = "Data Movimentação"
		'
		'Label6
		'
		Me.Label6.Appearance = VBLibrary.VB6AppearanceConstants.vbAppearFlat
		Me.Label6.AutoSize = True
		Me.Label6.BackColor = System.Drawing.SystemColors.Window
		Me.Label6.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label6.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label6.Location = New System.Drawing.Point(6, 91)
		Me.Label6.Name = "Label6"
		Me.Label6.Size = New System.Drawing.Size(102, 13)
		Me.Label6.TabIndex = 22
		Me.Label6.Text = "Cód. Movimentação"
		'
		'Label1
		'
		Me.Label1.Appearance = VBLibrary.VB6AppearanceConstants.vbAppearFlat
		Me.Label1.AutoSize = True
		Me.Label1.BackColor = System.Drawing.SystemColors.Window
		Me.Label1.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label1.Location = New System.Drawing.Point(36, 235)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(73, 13)
		Me.Label1.TabIndex = 21
		Me.Label1.Text = "Cod. Empresa"
		'
		'Label2
		'
		Me.Label2.Appearance = VBLibrary.VB6AppearanceConstants.vbAppearFlat
		Me.Label2.AutoSize = True
		Me.Label2.BackColor = System.Drawing.SystemColors.Window
		Me.Label2.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label2.Location = New System.Drawing.Point(59, 259)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(50, 13)
		Me.Label2.TabIndex = 20
		Me.Label2.Text = "Nro. Filial"
		'
		'Label3
		'
		Me.Label3.Appearance = VBLibrary.VB6AppearanceConstants.vbAppearFlat
		Me.Label3.AutoSize = True
		Me.Label3.BackColor = System.Drawing.SystemColors.Window
		Me.Label3.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label3.Location = New System.Drawing.Point(34, 283)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(75, 13)
		Me.Label3.TabIndex = 19
		Me.Label3.Text = "Nro. Matrícula"
		'
		'Label10
		'
		Me.Label10.Appearance = VBLibrary.VB6AppearanceConstants.vbAppearFlat
		Me.Label10.AutoSize = True
		Me.Label10.BackColor = System.Drawing.SystemColors.Window
		Me.Label10.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label10.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label10.Location = New System.Drawing.Point(78, 187)
		Me.Label10.Name = "Label10"
		Me.Label10.Size = New System.Drawing.Size(31, 13)
		Me.Label10.TabIndex = 17
		Me.Label10.Text = "GFIP"
		'
		'Label11
		'
		Me.Label11.Appearance = VBLibrary.VB6AppearanceConstants.vbAppearFlat
		Me.Label11.AutoSize = True
		Me.Label11.BackColor = System.Drawing.SystemColors.Window
		Me.Label11.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label11.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label11.Location = New System.Drawing.Point(77, 163)
		Me.Label11.Name = "Label11"
		Me.Label11.Size = New System.Drawing.Size(32, 13)
		Me.Label11.TabIndex = 16
		Me.Label11.Text = "RAIS"
		'
		'Label12
		'
		Me.Label12.Appearance = VBLibrary.VB6AppearanceConstants.vbAppearFlat
		Me.Label12.AutoSize = True
		Me.Label12.BackColor = System.Drawing.SystemColors.Window
		Me.Label12.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label12.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label12.Location = New System.Drawing.Point(65, 139)
		Me.Label12.Name = "Label12"
		Me.Label12.Size = New System.Drawing.Size(44, 13)
		Me.Label12.TabIndex = 15
		Me.Label12.Text = "CAGED"
		'
		'txMatrESocial
		'
		Me.txMatrESocial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txMatrESocial.Location = New System.Drawing.Point(496, 281)
		Me.txMatrESocial.MaxLength = 30
		Me.txMatrESocial.Name = "txMatrESocial"
		Me.txMatrESocial.Size = New System.Drawing.Size(161, 20)
		Me.txMatrESocial.TabIndex = 54
		Me.txMatrESocial.TabStop = False
		'
		'txNroRegistro
		'
		Me.txNroRegistro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txNroRegistro.Location = New System.Drawing.Point(299, 281)
		Me.txNroRegistro.MaxLength = 9
		Me.txNroRegistro.Name = "txNroRegistro"
		Me.txNroRegistro.Size = New System.Drawing.Size(97, 20)
		Me.txNroRegistro.TabIndex = 52
		'
		'lblMatrESocial
		'
		Me.lblMatrESocial.AutoSize = True
		Me.lblMatrESocial.BackColor = System.Drawing.SystemColors.Control
		Me.lblMatrESocial.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.lblMatrESocial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblMatrESocial.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblMatrESocial.Location = New System.Drawing.Point(401, 284)
		Me.lblMatrESocial.Name = "lblMatrESocial"
		Me.lblMatrESocial.Size = New System.Drawing.Size(90, 13)
		Me.lblMatrESocial.TabIndex = 55
		Me.lblMatrESocial.Text = "Matrícula eSocial"
		'
		'Label4
		'
		Me.Label4.Appearance = VBLibrary.VB6AppearanceConstants.vbAppearFlat
		Me.Label4.AutoSize = True
		Me.Label4.BackColor = System.Drawing.SystemColors.Window
		Me.Label4.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label4.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label4.Location = New System.Drawing.Point(225, 284)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(69, 13)
		Me.Label4.TabIndex = 53
		Me.Label4.Text = "Nro. Registro"
		'
		'frSucessora
		'
		Me.frSucessora.BackColor = System.Drawing.SystemColors.Control
		Me.frSucessora.Controls.Add(Me.txSucessora)
		Me.frSucessora.Controls.Add(Me.Label53)
		Me.frSucessora.Controls.Add(Me.Label69)
		Me.frSucessora.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.frSucessora.ForeColor = System.Drawing.SystemColors.ControlText
		Me.frSucessora.Location = New System.Drawing.Point(464, 94)
		Me.frSucessora.Name = "frSucessora"
		Me.frSucessora.Size = New System.Drawing.Size(193, 117)
		Me.frSucessora.TabIndex = 56
		Me.frSucessora.TabStop = False
		Me.frSucessora.Visible = False
		'
		'txSucessora
		'
		Me.txSucessora.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txSucessora.Location = New System.Drawing.Point(8, 28)
		Me.txSucessora.MaxLength = 30
		Me.txSucessora.Name = "txSucessora"
		Me.txSucessora.Size = New System.Drawing.Size(173, 20)
		Me.txSucessora.TabIndex = 55
		Me.txSucessora.TabStop = False
		'
		'Label53
		'
		Me.Label53.AutoSize = True
		Me.Label53.BackColor = System.Drawing.SystemColors.Control
		Me.Label53.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label53.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label53.Location = New System.Drawing.Point(8, 12)
		Me.Label53.Name = "Label53"
		Me.Label53.Size = New System.Drawing.Size(112, 13)
		Me.Label53.TabIndex = 54
		Me.Label53.Text = "CNPJ/CPF Sucessora"
		'
		'Label69
		'
		Me.Label69.BackColor = System.Drawing.SystemColors.Control
		Me.Label69.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label69.ForeColor = System.Drawing.Color.Blue
		Me.Label69.Location = New System.Drawing.Point(8, 48)
		Me.Label69.Name = "Label69"
		Me.Label69.Size = New System.Drawing.Size(181, 65)
		Me.Label69.TabIndex = 53
		Me.Label69.Text = "Informe somente para o histórico destino/entrada quando a inscrição destino não faz parte dos cadastros do Mitadex, somente  números (sem pontos)."
		'
		'fEdHstMov
		'
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
		Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
		Me.BorderStyle = VBLibrary.VBRUN.FormBorderStyleConstants.vbFixedSingle
		Me.ClientSize = New System.Drawing.Size(668, 577)
		Me.ControlBox = False
		Me.Controls.Add(Me.frSucessora)
		Me.Controls.Add(Me.txMatrESocial)
		Me.Controls.Add(Me.txNroRegistro)
		Me.Controls.Add(Me.lblMatrESocial)
		Me.Controls.Add(Me.Label4)
		Me.Controls.Add(Me.CRTBAR1)
		Me.Controls.Add(Me.Picture1)
		Me.Controls.Add(Me.Frame1)
		Me.Controls.Add(Me.txESocial)
		Me.Controls.Add(Me.cmdPLst1_006)
		Me.Controls.Add(Me.PL1)
		Me.Controls.Add(Me.cmdPLst1_005)
		Me.Controls.Add(Me.cmdPLst1_004)
		Me.Controls.Add(Me.cmdPLst1_003)
		Me.Controls.Add(Me.cmdPLst1_002)
		Me.Controls.Add(Me.cmdPLst1_001)
		Me.Controls.Add(Me.cmdPLst1_000)
		Me.Controls.Add(Me.txTipoMovimentacao)
		Me.Controls.Add(Me.txCodEmpresa)
		Me.Controls.Add(Me.txNroFilial)
		Me.Controls.Add(Me.txNroMatric)
		Me.Controls.Add(Me.txREMAG)
		Me.Controls.Add(Me.txRAIS)
		Me.Controls.Add(Me.txCAGED)
		Me.Controls.Add(Me.txeData)
		Me.Controls.Add(Me.Label13)
		Me.Controls.Add(Me.lblESocial)
		Me.Controls.Add(Me.lblFilial)
		Me.Controls.Add(Me.lblEmp)
		Me.Controls.Add(Me.lblREMAG)
		Me.Controls.Add(Me.lblRAIS)
		Me.Controls.Add(Me.lblCAGED)
		Me.Controls.Add(Me.lblTpMov)
		Me.Controls.Add(Me.Label7)
		Me.Controls.Add(Me.Label6)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.Label3)
		Me.Controls.Add(Me.Label10)
		Me.Controls.Add(Me.Label11)
		Me.Controls.Add(Me.Label12)
		Me.HelpContextID = 40203100
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(94, 74)
		Me.MaxButton = False
		Me.MinButton = False
		Me.MinimizeBox = False
		Me.Name = "fEdHstMov"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "Histórico de Movimento"
		Me.Frame1.ResumeLayout(False)
		Me.Frame1.PerformLayout()
		Me.Frame2.ResumeLayout(False)
		Me.Frame2.PerformLayout()
		CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.Picture1.ResumeLayout(False)
		Me.Picture1.PerformLayout()
		CType(Me.PL1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.frSucessora.ResumeLayout(False)
		Me.frSucessora.PerformLayout()
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub
#End Region 
End Class
