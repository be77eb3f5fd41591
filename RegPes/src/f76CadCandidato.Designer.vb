<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class f76CadCandidato
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponents()
		AddHandler CRTBAR1.Clicado, AddressOf CRTBAR1_Clicado
	End Sub
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub InitializeComponents()
		Me.ObjectIsInitializing = True
		InitializeComponent()
		cmdPlist = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)(New VBLibrary.VB6CommandButton() {cmdPlist_002, cmdPlist_001, cmdPlist_000})
		opTransfPais = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {opTransfPais_001, opTransfPais_000})
		opTransfEstado = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {opTransfEstado_001, opTransfEstado_000})
		opSitAtual = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {opSitAtual_001, opSitAtual_000})
		opTransfCidade = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {opTransfCidade_001, opTransfCidade_000})
		Me.ObjectIsInitializing = False
	End Sub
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
	Public cmdPlist As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)
	Public opTransfPais As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
	Public opTransfEstado As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
	Public opSitAtual As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
	Public opTransfCidade As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f76CadCandidato))
		Me.CRTBAR1 = New CRToolBar80.CRTBAR
		Me.Picture1 = New VBLibrary.VB6PictureBox
		Me.Label95 = New VBLibrary.VB6Label
		Me.Label96 = New VBLibrary.VB6Label
		Me.SSTab1 = New VBLibrary.VB6SSTab
		Me.SSTab1_TabPage0 = New System.Windows.Forms.TabPage
		Me.Label3 = New VBLibrary.VB6Label
		Me.Label5 = New VBLibrary.VB6Label
		Me.Label11 = New VBLibrary.VB6Label
		Me.Label9 = New VBLibrary.VB6Label
		Me.Label8 = New VBLibrary.VB6Label
		Me.Label7 = New VBLibrary.VB6Label
		Me.Label6 = New VBLibrary.VB6Label
		Me.lblCargo = New VBLibrary.VB6Label
		Me.lblCargoAlt = New VBLibrary.VB6Label
		Me.Label1 = New VBLibrary.VB6Label
		Me.txeDtRegistro = New VBLibrary.VB6MaskEdBox
		Me.txNroVaga = New VBLibrary.VB6TextBox
		Me.txRecomend = New VBLibrary.VB6TextBox
		Me.txRemMaxPretend = New VBLibrary.VB6TextBox
		Me.txRemMinPretend = New VBLibrary.VB6TextBox
		Me.txCodCargoAltern = New VBLibrary.VB6TextBox
		Me.txCodCargoPretend = New VBLibrary.VB6TextBox
		Me.cmdPlist_000 = New VBLibrary.VB6CommandButton
		Me.cmdPlist_001 = New VBLibrary.VB6CommandButton
		Me.chkManter = New VBLibrary.VB6CheckBox
		Me.PL1 = New CRPLst80.PL
		Me.txNotaConcurso = New VBLibrary.VB6TextBox
		Me.SSTab1_TabPage1 = New System.Windows.Forms.TabPage
		Me.Label2 = New VBLibrary.VB6Label
		Me.lblFonteRecrutamento = New VBLibrary.VB6Label
		Me.lblTitFonteRecrutamento = New VBLibrary.VB6Label
		Me.Frame2 = New VBLibrary.VB6Frame
		Me.opTransfCidade_001 = New VBLibrary.VB6OptionButton
		Me.opTransfCidade_000 = New VBLibrary.VB6OptionButton
		Me.Frame1 = New VBLibrary.VB6Frame
		Me.opSitAtual_001 = New VBLibrary.VB6OptionButton
		Me.opSitAtual_000 = New VBLibrary.VB6OptionButton
		Me.Frame3 = New VBLibrary.VB6Frame
		Me.opTransfEstado_001 = New VBLibrary.VB6OptionButton
		Me.opTransfEstado_000 = New VBLibrary.VB6OptionButton
		Me.Frame4 = New VBLibrary.VB6Frame
		Me.opTransfPais_001 = New VBLibrary.VB6OptionButton
		Me.opTransfPais_000 = New VBLibrary.VB6OptionButton
		Me.chkDispViagem = New VBLibrary.VB6CheckBox
		Me.cmdPlist_002 = New VBLibrary.VB6CommandButton
		Me.txFonteRecrutamento = New VBLibrary.VB6TextBox
		Me.SSTab1_TabPage2 = New System.Windows.Forms.TabPage
		Me.txObservacao = New VBLibrary.VB6TextBox
		Me.SSTab1_TabPage3 = New System.Windows.Forms.TabPage
		Me.TVProcSel = New VBLibrary.VB6TreeView
		Me.stBar = New VBLibrary.VB6StatusBar
		Me.stBar_Control = New System.Windows.Forms.StatusStrip
		Me.stBar_Panel1 = New System.Windows.Forms.ToolStripStatusLabel
		Me.stBar_Panel2 = New System.Windows.Forms.ToolStripStatusLabel
		Me.stBar_Panel3 = New System.Windows.Forms.ToolStripStatusLabel
		Me.stBar_Panel4 = New System.Windows.Forms.ToolStripStatusLabel
		Me.stBar_Panel5 = New System.Windows.Forms.ToolStripStatusLabel
		CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.Picture1.SuspendLayout()
		CType(Me.SSTab1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SSTab1.SuspendLayout()
		Me.SSTab1_TabPage0.SuspendLayout()
		CType(Me.PL1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SSTab1_TabPage1.SuspendLayout()
		Me.Frame2.SuspendLayout()
		Me.Frame1.SuspendLayout()
		Me.Frame3.SuspendLayout()
		Me.Frame4.SuspendLayout()
		Me.SSTab1_TabPage2.SuspendLayout()
		Me.SSTab1_TabPage3.SuspendLayout()
		CType(Me.stBar, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.stBar_Control.SuspendLayout()
		Me.SuspendLayout()
		'
		'CRTBAR1
		'
		Me.CRTBAR1.Align = VBLibrary.VBRUN.AlignConstants.vbAlignTop
		Me.CRTBAR1.BackColor = System.Drawing.SystemColors.Control
		Me.CRTBAR1.Dock = System.Windows.Forms.DockStyle.Top
		Me.CRTBAR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CRTBAR1.Location = New System.Drawing.Point(0, 49)
		Me.CRTBAR1.Name = "CRTBAR1"
		Me.CRTBAR1.Size = New System.Drawing.Size(465, 39)
		Me.CRTBAR1.TabIndex = 40
		'
		'Picture1
		'
		Me.Picture1.AutoSize = True
		Me.Picture1.BackColor = System.Drawing.SystemColors.Window
		Me.Picture1.BorderStyle = VBLibrary.VB6BorderStyleConstants.FixedSingle
		Me.Picture1.Controls.Add(Me.Label95)
		Me.Picture1.Controls.Add(Me.Label96)
		Me.Picture1.Dock = System.Windows.Forms.DockStyle.Top
		Me.Picture1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture1.Location = New System.Drawing.Point(0, 0)
		Me.Picture1.Name = "Picture1"
		Me.Picture1.Size = New System.Drawing.Size(465, 49)
		Me.Picture1.TabIndex = 36
		'
		'Label95
		'
		Me.Label95.AutoSize = True
		Me.Label95.BackColor = System.Drawing.SystemColors.Control
		Me.Label95.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label95.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label95.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label95.Location = New System.Drawing.Point(8, 8)
		Me.Label95.Name = "Label95"
		Me.Label95.Size = New System.Drawing.Size(122, 13)
		Me.Label95.TabIndex = 38
		Me.Label95.Text = "Dados do Candidato"
		'
		'Label96
		'
		Me.Label96.AutoSize = True
		Me.Label96.BackColor = System.Drawing.SystemColors.Control
		Me.Label96.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label96.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label96.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label96.Location = New System.Drawing.Point(28, 24)
		Me.Label96.Name = "Label96"
		Me.Label96.Size = New System.Drawing.Size(323, 13)
		Me.Label96.TabIndex = 37
		Me.Label96.Text = "Manutenção dos Dados do Candidato conforme o Tipo de Pessoa."
		'
		'SSTab1
		'
		Me.SSTab1.Controls.Add(Me.SSTab1_TabPage0)
		Me.SSTab1.Controls.Add(Me.SSTab1_TabPage1)
		Me.SSTab1.Controls.Add(Me.SSTab1_TabPage2)
		Me.SSTab1.Controls.Add(Me.SSTab1_TabPage3)
		Me.SSTab1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SSTab1.ItemSize = New System.Drawing.Size(62, 20)
		Me.SSTab1.Location = New System.Drawing.Point(12, 116)
		Me.SSTab1.Multiline = True
		Me.SSTab1.Name = "SSTab1"
		Me.SSTab1.SelectedIndex = 0
		Me.SSTab1.ShowToolTips = True
		Me.SSTab1.Size = New System.Drawing.Size(445, 229)
		Me.SSTab1.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
		Me.SSTab1.Tab = 3
		Me.SSTab1.TabCaptionAlignment = System.Drawing.StringAlignment.Center
		Me.SSTab1.TabIndex = 18
		Me.SSTab1.TabMaxWidth = 0
		'
		'SSTab1_TabPage0
		'
		Me.SSTab1_TabPage0.BackColor = System.Drawing.SystemColors.Control
		Me.SSTab1_TabPage0.Controls.Add(Me.Label3)
		Me.SSTab1_TabPage0.Controls.Add(Me.Label5)
		Me.SSTab1_TabPage0.Controls.Add(Me.Label11)
		Me.SSTab1_TabPage0.Controls.Add(Me.Label9)
		Me.SSTab1_TabPage0.Controls.Add(Me.Label8)
		Me.SSTab1_TabPage0.Controls.Add(Me.Label7)
		Me.SSTab1_TabPage0.Controls.Add(Me.Label6)
		Me.SSTab1_TabPage0.Controls.Add(Me.lblCargo)
		Me.SSTab1_TabPage0.Controls.Add(Me.lblCargoAlt)
		Me.SSTab1_TabPage0.Controls.Add(Me.Label1)
		Me.SSTab1_TabPage0.Controls.Add(Me.txeDtRegistro)
		Me.SSTab1_TabPage0.Controls.Add(Me.txNroVaga)
		Me.SSTab1_TabPage0.Controls.Add(Me.txRecomend)
		Me.SSTab1_TabPage0.Controls.Add(Me.txRemMaxPretend)
		Me.SSTab1_TabPage0.Controls.Add(Me.txRemMinPretend)
		Me.SSTab1_TabPage0.Controls.Add(Me.txCodCargoAltern)
		Me.SSTab1_TabPage0.Controls.Add(Me.txCodCargoPretend)
		Me.SSTab1_TabPage0.Controls.Add(Me.cmdPlist_000)
		Me.SSTab1_TabPage0.Controls.Add(Me.cmdPlist_001)
		Me.SSTab1_TabPage0.Controls.Add(Me.chkManter)
		Me.SSTab1_TabPage0.Controls.Add(Me.PL1)
		Me.SSTab1_TabPage0.Controls.Add(Me.txNotaConcurso)
		Me.SSTab1_TabPage0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SSTab1_TabPage0.Location = New System.Drawing.Point(4, 24)
		Me.SSTab1_TabPage0.Name = "SSTab1_TabPage0"
		Me.SSTab1_TabPage0.Size = New System.Drawing.Size(437, 201)
		Me.SSTab1_TabPage0.TabIndex = 0
		Me.SSTab1_TabPage0.Text = "Dados do Candidato"
		'
		'Label3
		'
		Me.Label3.AutoSize = True
		Me.Label3.BackColor = System.Drawing.SystemColors.Control
		Me.Label3.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(17, 135)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(128, 13)
		Me.Label3.TabIndex = 21
		Me.Label3.Text = "Nro. da Vaga/Requisição"
		'
		'Label5
		'
		Me.Label5.AutoSize = True
		Me.Label5.BackColor = System.Drawing.SystemColors.Control
		Me.Label5.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label5.Location = New System.Drawing.Point(50, 111)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(95, 13)
		Me.Label5.TabIndex = 22
		Me.Label5.Text = "Recomendado por"
		'
		'Label11
		'
		Me.Label11.AutoSize = True
		Me.Label11.BackColor = System.Drawing.SystemColors.Control
		Me.Label11.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label11.Location = New System.Drawing.Point(73, 159)
		Me.Label11.Name = "Label11"
		Me.Label11.Size = New System.Drawing.Size(72, 13)
		Me.Label11.TabIndex = 23
		Me.Label11.Text = "Data Registro"
		'
		'Label9
		'
		Me.Label9.AutoSize = True
		Me.Label9.BackColor = System.Drawing.SystemColors.Control
		Me.Label9.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label9.Location = New System.Drawing.Point(32, 87)
		Me.Label9.Name = "Label9"
		Me.Label9.Size = New System.Drawing.Size(113, 13)
		Me.Label9.TabIndex = 24
		Me.Label9.Text = "Remuneração Máxima"
		'
		'Label8
		'
		Me.Label8.AutoSize = True
		Me.Label8.BackColor = System.Drawing.SystemColors.Control
		Me.Label8.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label8.Location = New System.Drawing.Point(33, 63)
		Me.Label8.Name = "Label8"
		Me.Label8.Size = New System.Drawing.Size(112, 13)
		Me.Label8.TabIndex = 25
		Me.Label8.Text = "Remuneração Mínima"
		'
		'Label7
		'
		Me.Label7.AutoSize = True
		Me.Label7.BackColor = System.Drawing.SystemColors.Control
		Me.Label7.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label7.Location = New System.Drawing.Point(12, 39)
		Me.Label7.Name = "Label7"
		Me.Label7.Size = New System.Drawing.Size(88, 13)
		Me.Label7.TabIndex = 26
		Me.Label7.Text = "Cargo Alternativo"
		'
		'Label6
		'
		Me.Label6.AutoSize = True
		Me.Label6.BackColor = System.Drawing.SystemColors.Control
		Me.Label6.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label6.Location = New System.Drawing.Point(12, 15)
		Me.Label6.Name = "Label6"
		Me.Label6.Size = New System.Drawing.Size(89, 13)
		Me.Label6.TabIndex = 27
		Me.Label6.Text = "Cargo Pretendido"
		'
		'lblCargo
		'
		Me.lblCargo.BackColor = System.Drawing.SystemColors.Control
		Me.lblCargo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblCargo.ForeColor = System.Drawing.Color.Blue
		Me.lblCargo.Location = New System.Drawing.Point(216, 15)
		Me.lblCargo.Name = "lblCargo"
		Me.lblCargo.Size = New System.Drawing.Size(209, 13)
		Me.lblCargo.TabIndex = 28
		Me.lblCargo.Text = "Cargo Pretendido"
		'
		'lblCargoAlt
		'
		Me.lblCargoAlt.BackColor = System.Drawing.SystemColors.Control
		Me.lblCargoAlt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblCargoAlt.ForeColor = System.Drawing.Color.Blue
		Me.lblCargoAlt.Location = New System.Drawing.Point(216, 39)
		Me.lblCargoAlt.Name = "lblCargoAlt"
		Me.lblCargoAlt.Size = New System.Drawing.Size(209, 13)
		Me.lblCargoAlt.TabIndex = 29
		Me.lblCargoAlt.Text = "Cargo Alter"
		'
		'Label1
		'
		Me.Label1.AutoSize = True
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(67, 183)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(78, 13)
		Me.Label1.TabIndex = 46
		Me.Label1.Text = "Nota Concurso"
		'
		'txeDtRegistro
		'
		Me.txeDtRegistro.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.txeDtRegistro.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.txeDtRegistro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txeDtRegistro.HidePromptOnLeave = True
		Me.txeDtRegistro.Location = New System.Drawing.Point(148, 156)
		Me.txeDtRegistro.Mask = "##/##/####"
		Me.txeDtRegistro.Name = "txeDtRegistro"
		Me.txeDtRegistro.ResetOnPrompt = False
		Me.txeDtRegistro.ResetOnSpace = False
		Me.txeDtRegistro.Size = New System.Drawing.Size(81, 20)
		Me.txeDtRegistro.TabIndex = 6
		Me.txeDtRegistro.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		'
		'txNroVaga
		'
		Me.txNroVaga.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txNroVaga.Location = New System.Drawing.Point(148, 132)
		Me.txNroVaga.MaxLength = 30
		Me.txNroVaga.Name = "txNroVaga"
		Me.txNroVaga.Size = New System.Drawing.Size(193, 20)
		Me.txNroVaga.TabIndex = 5
		'
		'txRecomend
		'
		Me.txRecomend.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txRecomend.Location = New System.Drawing.Point(148, 108)
		Me.txRecomend.MaxLength = 40
		Me.txRecomend.Name = "txRecomend"
		Me.txRecomend.Size = New System.Drawing.Size(273, 20)
		Me.txRecomend.TabIndex = 4
		'
		'txRemMaxPretend
		'
		Me.txRemMaxPretend.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txRemMaxPretend.Location = New System.Drawing.Point(148, 84)
		Me.txRemMaxPretend.MaxLength = 15
		Me.txRemMaxPretend.Multiline = True
		Me.txRemMaxPretend.Name = "txRemMaxPretend"
		Me.txRemMaxPretend.Size = New System.Drawing.Size(125, 19)
		Me.txRemMaxPretend.TabIndex = 3
		Me.txRemMaxPretend.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'txRemMinPretend
		'
		Me.txRemMinPretend.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txRemMinPretend.Location = New System.Drawing.Point(148, 60)
		Me.txRemMinPretend.MaxLength = 15
		Me.txRemMinPretend.Multiline = True
		Me.txRemMinPretend.Name = "txRemMinPretend"
		Me.txRemMinPretend.Size = New System.Drawing.Size(125, 19)
		Me.txRemMinPretend.TabIndex = 2
		Me.txRemMinPretend.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'txCodCargoAltern
		'
		Me.txCodCargoAltern.Enabled = False
		Me.txCodCargoAltern.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCodCargoAltern.Location = New System.Drawing.Point(104, 36)
		Me.txCodCargoAltern.Name = "txCodCargoAltern"
		Me.txCodCargoAltern.Size = New System.Drawing.Size(81, 20)
		Me.txCodCargoAltern.TabIndex = 19
		Me.txCodCargoAltern.TabStop = False
		'
		'txCodCargoPretend
		'
		Me.txCodCargoPretend.Enabled = False
		Me.txCodCargoPretend.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCodCargoPretend.Location = New System.Drawing.Point(104, 12)
		Me.txCodCargoPretend.Name = "txCodCargoPretend"
		Me.txCodCargoPretend.Size = New System.Drawing.Size(81, 20)
		Me.txCodCargoPretend.TabIndex = 20
		Me.txCodCargoPretend.TabStop = False
		'
		'cmdPlist_000
		'
		Me.cmdPlist_000.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPlist_000.DisabledPicture = CType(resources.GetObject("cmdPlist_000.DisabledPicture"), System.Drawing.Image)
		Me.cmdPlist_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPlist_000.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPlist_000.Location = New System.Drawing.Point(188, 11)
		Me.cmdPlist_000.Name = "cmdPlist_000"
		Me.cmdPlist_000.Picture = CType(resources.GetObject("cmdPlist_000.Picture"), System.Drawing.Image)
		Me.cmdPlist_000.Size = New System.Drawing.Size(24, 22)
		Me.cmdPlist_000.TabIndex = 0
		Me.cmdPlist_000.Text = "..."
		Me.cmdPlist_000.UseVisualStyleBackColor = False
		'
		'cmdPlist_001
		'
		Me.cmdPlist_001.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPlist_001.DisabledPicture = CType(resources.GetObject("cmdPlist_001.DisabledPicture"), System.Drawing.Image)
		Me.cmdPlist_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPlist_001.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPlist_001.Location = New System.Drawing.Point(188, 35)
		Me.cmdPlist_001.Name = "cmdPlist_001"
		Me.cmdPlist_001.Picture = CType(resources.GetObject("cmdPlist_001.Picture"), System.Drawing.Image)
		Me.cmdPlist_001.Size = New System.Drawing.Size(24, 22)
		Me.cmdPlist_001.TabIndex = 1
		Me.cmdPlist_001.Text = "..."
		Me.cmdPlist_001.UseVisualStyleBackColor = False
		'
		'chkManter
		'
		Me.chkManter.BackColor = System.Drawing.SystemColors.Control
		Me.chkManter.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkManter.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkManter.Location = New System.Drawing.Point(248, 160)
		Me.chkManter.Name = "chkManter"
		Me.chkManter.Size = New System.Drawing.Size(172, 17)
		Me.chkManter.TabIndex = 7
		Me.chkManter.Text = "Manter no Cadastro"
		Me.chkManter.UseVisualStyleBackColor = False
		'
		'PL1
		'
		Me.PL1.BackColor = System.Drawing.SystemColors.Control
		Me.PL1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PL1.InvisibleAtRuntime = True
		Me.PL1.KeyPreview = True
		Me.PL1.Location = New System.Drawing.Point(4, 92)
		Me.PL1.Name = "PL1"
		Me.PL1.Size = New System.Drawing.Size(22, 22)
		Me.PL1.TabIndex = 47
		'
		'txNotaConcurso
		'
		Me.txNotaConcurso.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txNotaConcurso.Location = New System.Drawing.Point(148, 180)
		Me.txNotaConcurso.MaxLength = 15
		Me.txNotaConcurso.Multiline = True
		Me.txNotaConcurso.Name = "txNotaConcurso"
		Me.txNotaConcurso.Size = New System.Drawing.Size(81, 19)
		Me.txNotaConcurso.TabIndex = 45
		Me.txNotaConcurso.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'SSTab1_TabPage1
		'
		Me.SSTab1_TabPage1.BackColor = System.Drawing.SystemColors.Control
		Me.SSTab1_TabPage1.Controls.Add(Me.Label2)
		Me.SSTab1_TabPage1.Controls.Add(Me.lblFonteRecrutamento)
		Me.SSTab1_TabPage1.Controls.Add(Me.lblTitFonteRecrutamento)
		Me.SSTab1_TabPage1.Controls.Add(Me.Frame2)
		Me.SSTab1_TabPage1.Controls.Add(Me.Frame1)
		Me.SSTab1_TabPage1.Controls.Add(Me.Frame3)
		Me.SSTab1_TabPage1.Controls.Add(Me.Frame4)
		Me.SSTab1_TabPage1.Controls.Add(Me.chkDispViagem)
		Me.SSTab1_TabPage1.Controls.Add(Me.cmdPlist_002)
		Me.SSTab1_TabPage1.Controls.Add(Me.txFonteRecrutamento)
		Me.SSTab1_TabPage1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SSTab1_TabPage1.Location = New System.Drawing.Point(4, 24)
		Me.SSTab1_TabPage1.Name = "SSTab1_TabPage1"
		Me.SSTab1_TabPage1.Size = New System.Drawing.Size(437, 201)
		Me.SSTab1_TabPage1.TabIndex = 1
		Me.SSTab1_TabPage1.Text = "Disponibilidades"
		'
		'Label2
		'
		Me.Label2.Appearance = VBLibrary.VB6AppearanceConstants.vbFlat
		Me.Label2.AutoSize = True
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label2.Location = New System.Drawing.Point(12, 84)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(151, 13)
		Me.Label2.TabIndex = 31
		Me.Label2.Text = "Possibilidade de Transferência"
		'
		'lblFonteRecrutamento
		'
		Me.lblFonteRecrutamento.BackColor = System.Drawing.SystemColors.Control
		Me.lblFonteRecrutamento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblFonteRecrutamento.ForeColor = System.Drawing.Color.Blue
		Me.lblFonteRecrutamento.Location = New System.Drawing.Point(133, 180)
		Me.lblFonteRecrutamento.Name = "lblFonteRecrutamento"
		Me.lblFonteRecrutamento.Size = New System.Drawing.Size(301, 13)
		Me.lblFonteRecrutamento.TabIndex = 43
		Me.lblFonteRecrutamento.Text = "Fonte Recrutamento"
		'
		'lblTitFonteRecrutamento
		'
		Me.lblTitFonteRecrutamento.AutoSize = True
		Me.lblTitFonteRecrutamento.BackColor = System.Drawing.SystemColors.Control
		Me.lblTitFonteRecrutamento.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.lblTitFonteRecrutamento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblTitFonteRecrutamento.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblTitFonteRecrutamento.Location = New System.Drawing.Point(9, 160)
		Me.lblTitFonteRecrutamento.Name = "lblTitFonteRecrutamento"
		Me.lblTitFonteRecrutamento.Size = New System.Drawing.Size(119, 13)
		Me.lblTitFonteRecrutamento.TabIndex = 44
		Me.lblTitFonteRecrutamento.Text = "Fonte de Recrutamento"
		'
		'Frame2
		'
		Me.Frame2.BackColor = System.Drawing.SystemColors.Control
		Me.Frame2.Controls.Add(Me.opTransfCidade_001)
		Me.Frame2.Controls.Add(Me.opTransfCidade_000)
		Me.Frame2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame2.Location = New System.Drawing.Point(12, 100)
		Me.Frame2.Name = "Frame2"
		Me.Frame2.Size = New System.Drawing.Size(93, 57)
		Me.Frame2.TabIndex = 32
		Me.Frame2.TabStop = False
		Me.Frame2.Text = "Cidade"
		'
		'opTransfCidade_001
		'
		Me.opTransfCidade_001.BackColor = System.Drawing.SystemColors.Control
		Me.opTransfCidade_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.opTransfCidade_001.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opTransfCidade_001.Location = New System.Drawing.Point(12, 36)
		Me.opTransfCidade_001.Name = "opTransfCidade_001"
		Me.opTransfCidade_001.Size = New System.Drawing.Size(68, 16)
		Me.opTransfCidade_001.TabIndex = 12
		Me.opTransfCidade_001.TabStop = True
		Me.opTransfCidade_001.Text = "Sim"
		Me.opTransfCidade_001.UseVisualStyleBackColor = False
		'
		'opTransfCidade_000
		'
		Me.opTransfCidade_000.BackColor = System.Drawing.SystemColors.Control
		Me.opTransfCidade_000.Checked = True
		Me.opTransfCidade_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.opTransfCidade_000.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opTransfCidade_000.Location = New System.Drawing.Point(12, 16)
		Me.opTransfCidade_000.Name = "opTransfCidade_000"
		Me.opTransfCidade_000.Size = New System.Drawing.Size(68, 16)
		Me.opTransfCidade_000.TabIndex = 11
		Me.opTransfCidade_000.TabStop = True
		Me.opTransfCidade_000.Text = "Não"
		Me.opTransfCidade_000.UseVisualStyleBackColor = False
		'
		'Frame1
		'
		Me.Frame1.BackColor = System.Drawing.SystemColors.Control
		Me.Frame1.Controls.Add(Me.opSitAtual_001)
		Me.Frame1.Controls.Add(Me.opSitAtual_000)
		Me.Frame1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1.Location = New System.Drawing.Point(12, 12)
		Me.Frame1.Name = "Frame1"
		Me.Frame1.Size = New System.Drawing.Size(193, 61)
		Me.Frame1.TabIndex = 30
		Me.Frame1.TabStop = False
		Me.Frame1.Text = "Situação Atual"
		'
		'opSitAtual_001
		'
		Me.opSitAtual_001.BackColor = System.Drawing.SystemColors.Control
		Me.opSitAtual_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.opSitAtual_001.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opSitAtual_001.Location = New System.Drawing.Point(12, 40)
		Me.opSitAtual_001.Name = "opSitAtual_001"
		Me.opSitAtual_001.Size = New System.Drawing.Size(106, 17)
		Me.opSitAtual_001.TabIndex = 9
		Me.opSitAtual_001.TabStop = True
		Me.opSitAtual_001.Text = "Empregado"
		Me.opSitAtual_001.UseVisualStyleBackColor = False
		'
		'opSitAtual_000
		'
		Me.opSitAtual_000.BackColor = System.Drawing.SystemColors.Control
		Me.opSitAtual_000.Checked = True
		Me.opSitAtual_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.opSitAtual_000.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opSitAtual_000.Location = New System.Drawing.Point(12, 20)
		Me.opSitAtual_000.Name = "opSitAtual_000"
		Me.opSitAtual_000.Size = New System.Drawing.Size(130, 17)
		Me.opSitAtual_000.TabIndex = 8
		Me.opSitAtual_000.TabStop = True
		Me.opSitAtual_000.Text = "Não Empregado"
		Me.opSitAtual_000.UseVisualStyleBackColor = False
		'
		'Frame3
		'
		Me.Frame3.BackColor = System.Drawing.SystemColors.Control
		Me.Frame3.Controls.Add(Me.opTransfEstado_001)
		Me.Frame3.Controls.Add(Me.opTransfEstado_000)
		Me.Frame3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame3.Location = New System.Drawing.Point(112, 100)
		Me.Frame3.Name = "Frame3"
		Me.Frame3.Size = New System.Drawing.Size(93, 57)
		Me.Frame3.TabIndex = 33
		Me.Frame3.TabStop = False
		Me.Frame3.Text = "Estado"
		'
		'opTransfEstado_001
		'
		Me.opTransfEstado_001.BackColor = System.Drawing.SystemColors.Control
		Me.opTransfEstado_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.opTransfEstado_001.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opTransfEstado_001.Location = New System.Drawing.Point(12, 36)
		Me.opTransfEstado_001.Name = "opTransfEstado_001"
		Me.opTransfEstado_001.Size = New System.Drawing.Size(68, 16)
		Me.opTransfEstado_001.TabIndex = 14
		Me.opTransfEstado_001.TabStop = True
		Me.opTransfEstado_001.Text = "Sim"
		Me.opTransfEstado_001.UseVisualStyleBackColor = False
		'
		'opTransfEstado_000
		'
		Me.opTransfEstado_000.BackColor = System.Drawing.SystemColors.Control
		Me.opTransfEstado_000.Checked = True
		Me.opTransfEstado_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.opTransfEstado_000.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opTransfEstado_000.Location = New System.Drawing.Point(12, 16)
		Me.opTransfEstado_000.Name = "opTransfEstado_000"
		Me.opTransfEstado_000.Size = New System.Drawing.Size(68, 16)
		Me.opTransfEstado_000.TabIndex = 13
		Me.opTransfEstado_000.TabStop = True
		Me.opTransfEstado_000.Text = "Não"
		Me.opTransfEstado_000.UseVisualStyleBackColor = False
		'
		'Frame4
		'
		Me.Frame4.BackColor = System.Drawing.SystemColors.Control
		Me.Frame4.Controls.Add(Me.opTransfPais_001)
		Me.Frame4.Controls.Add(Me.opTransfPais_000)
		Me.Frame4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame4.Location = New System.Drawing.Point(212, 100)
		Me.Frame4.Name = "Frame4"
		Me.Frame4.Size = New System.Drawing.Size(93, 57)
		Me.Frame4.TabIndex = 34
		Me.Frame4.TabStop = False
		Me.Frame4.Text = "País"
		'
		'opTransfPais_001
		'
		Me.opTransfPais_001.BackColor = System.Drawing.SystemColors.Control
		Me.opTransfPais_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.opTransfPais_001.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opTransfPais_001.Location = New System.Drawing.Point(12, 36)
		Me.opTransfPais_001.Name = "opTransfPais_001"
		Me.opTransfPais_001.Size = New System.Drawing.Size(64, 16)
		Me.opTransfPais_001.TabIndex = 16
		Me.opTransfPais_001.TabStop = True
		Me.opTransfPais_001.Text = "Sim"
		Me.opTransfPais_001.UseVisualStyleBackColor = False
		'
		'opTransfPais_000
		'
		Me.opTransfPais_000.BackColor = System.Drawing.SystemColors.Control
		Me.opTransfPais_000.Checked = True
		Me.opTransfPais_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.opTransfPais_000.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opTransfPais_000.Location = New System.Drawing.Point(12, 16)
		Me.opTransfPais_000.Name = "opTransfPais_000"
		Me.opTransfPais_000.Size = New System.Drawing.Size(68, 16)
		Me.opTransfPais_000.TabIndex = 15
		Me.opTransfPais_000.TabStop = True
		Me.opTransfPais_000.Text = "Não"
		Me.opTransfPais_000.UseVisualStyleBackColor = False
		'
		'chkDispViagem
		'
		Me.chkDispViagem.BackColor = System.Drawing.SystemColors.Control
		Me.chkDispViagem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkDispViagem.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkDispViagem.Location = New System.Drawing.Point(224, 20)
		Me.chkDispViagem.Name = "chkDispViagem"
		Me.chkDispViagem.Size = New System.Drawing.Size(179, 18)
		Me.chkDispViagem.TabIndex = 10
		Me.chkDispViagem.Text = "Disponível para viagens"
		Me.chkDispViagem.UseVisualStyleBackColor = False
		'
		'cmdPlist_002
		'
		Me.cmdPlist_002.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPlist_002.DisabledPicture = CType(resources.GetObject("cmdPlist_002.DisabledPicture"), System.Drawing.Image)
		Me.cmdPlist_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPlist_002.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPlist_002.Location = New System.Drawing.Point(108, 175)
		Me.cmdPlist_002.Name = "cmdPlist_002"
		Me.cmdPlist_002.Picture = CType(resources.GetObject("cmdPlist_002.Picture"), System.Drawing.Image)
		Me.cmdPlist_002.Size = New System.Drawing.Size(24, 22)
		Me.cmdPlist_002.TabIndex = 41
		Me.cmdPlist_002.Text = "..."
		Me.cmdPlist_002.UseVisualStyleBackColor = False
		'
		'txFonteRecrutamento
		'
		Me.txFonteRecrutamento.Enabled = False
		Me.txFonteRecrutamento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txFonteRecrutamento.Location = New System.Drawing.Point(12, 176)
		Me.txFonteRecrutamento.Name = "txFonteRecrutamento"
		Me.txFonteRecrutamento.Size = New System.Drawing.Size(93, 20)
		Me.txFonteRecrutamento.TabIndex = 42
		Me.txFonteRecrutamento.TabStop = False
		'
		'SSTab1_TabPage2
		'
		Me.SSTab1_TabPage2.BackColor = System.Drawing.SystemColors.Control
		Me.SSTab1_TabPage2.Controls.Add(Me.txObservacao)
		Me.SSTab1_TabPage2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SSTab1_TabPage2.Location = New System.Drawing.Point(4, 24)
		Me.SSTab1_TabPage2.Name = "SSTab1_TabPage2"
		Me.SSTab1_TabPage2.Size = New System.Drawing.Size(437, 201)
		Me.SSTab1_TabPage2.TabIndex = 2
		Me.SSTab1_TabPage2.Text = "Observações"
		'
		'txObservacao
		'
		Me.txObservacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txObservacao.Location = New System.Drawing.Point(8, 12)
		Me.txObservacao.MaxLength = 255
		Me.txObservacao.Multiline = True
		Me.txObservacao.Name = "txObservacao"
		Me.txObservacao.ScrollBars = VBLibrary.VBRUN.ScrollBarConstants.vbVertical
		Me.txObservacao.Size = New System.Drawing.Size(425, 169)
		Me.txObservacao.TabIndex = 17
		'
		'SSTab1_TabPage3
		'
		Me.SSTab1_TabPage3.BackColor = System.Drawing.SystemColors.Control
		Me.SSTab1_TabPage3.Controls.Add(Me.TVProcSel)
		Me.SSTab1_TabPage3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SSTab1_TabPage3.Location = New System.Drawing.Point(4, 24)
		Me.SSTab1_TabPage3.Name = "SSTab1_TabPage3"
		Me.SSTab1_TabPage3.Size = New System.Drawing.Size(437, 201)
		Me.SSTab1_TabPage3.TabIndex = 3
		Me.SSTab1_TabPage3.Text = "Processos Seletivos"
		'
		'TVProcSel
		'
		Me.TVProcSel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TVProcSel.Indent = 38
		Me.TVProcSel.LabelEdit = VBLibrary.MSComctlLib.LabelEditConstants.tvwAutomatic
		Me.TVProcSel.Location = New System.Drawing.Point(4, 8)
		Me.TVProcSel.Name = "TVProcSel"
		Me.TVProcSel.ShowRootLines = False
		Me.TVProcSel.Size = New System.Drawing.Size(433, 193)
		Me.TVProcSel.TabIndex = 35
		'
		'stBar
		'
		Me.stBar.Location = New System.Drawing.Point(0, 88)
		Me.stBar.Name = "stBar"
		Me.stBar.Size = New System.Drawing.Size(2, 2)
		Me.stBar.StatusStrip = Me.stBar_Control
		'
		'stBar_Control
		'
		Me.stBar_Control.BackColor = System.Drawing.SystemColors.Control
		Me.stBar_Control.Dock = System.Windows.Forms.DockStyle.Top
		Me.stBar_Control.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.stBar_Control.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.stBar_Panel1, Me.stBar_Panel2, Me.stBar_Panel3, Me.stBar_Panel4, Me.stBar_Panel5})
		Me.stBar_Control.Location = New System.Drawing.Point(0, 88)
		Me.stBar_Control.Name = "stBar_Control"
		Me.stBar_Control.ShowItemToolTips = True
		Me.stBar_Control.Size = New System.Drawing.Size(465, 22)
		Me.stBar_Control.TabIndex = 39
		'
		'stBar_Panel1
		'
		Me.stBar_Panel1.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
							Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
							Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
		Me.stBar_Panel1.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
		Me.stBar_Panel1.DoubleClickEnabled = True
		Me.stBar_Panel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.stBar_Panel1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.stBar_Panel1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.stBar_Panel1.Name = "stBar_Panel1"
		Me.stBar_Panel1.Size = New System.Drawing.Size(4, 17)
		Me.stBar_Panel1.Tag = "AutoSize" & Global.Microsoft.VisualBasic.ChrW(13) & "2" & Global.Microsoft.VisualBasic.ChrW(10) & "MinWidth" & Global.Microsoft.VisualBasic.ChrW(13) & "1000" & Global.Microsoft.VisualBasic.ChrW(10)
		Me.stBar_Panel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.stBar_Panel1.ToolTipText = "Tipo de Operação"
		'
		'stBar_Panel2
		'
		Me.stBar_Panel2.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
							Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
							Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
		Me.stBar_Panel2.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
		Me.stBar_Panel2.DoubleClickEnabled = True
		Me.stBar_Panel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.stBar_Panel2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.stBar_Panel2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.stBar_Panel2.Name = "stBar_Panel2"
		Me.stBar_Panel2.Size = New System.Drawing.Size(4, 17)
		Me.stBar_Panel2.Tag = "AutoSize" & Global.Microsoft.VisualBasic.ChrW(13) & "2" & Global.Microsoft.VisualBasic.ChrW(10) & "MinWidth" & Global.Microsoft.VisualBasic.ChrW(13) & "1200" & Global.Microsoft.VisualBasic.ChrW(10)
		Me.stBar_Panel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.stBar_Panel2.ToolTipText = "Tipo de Cadastro"
		'
		'stBar_Panel3
		'
		Me.stBar_Panel3.AutoSize = False
		Me.stBar_Panel3.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
							Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
							Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
		Me.stBar_Panel3.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
		Me.stBar_Panel3.DoubleClickEnabled = True
		Me.stBar_Panel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.stBar_Panel3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.stBar_Panel3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.stBar_Panel3.Name = "stBar_Panel3"
		Me.stBar_Panel3.Size = New System.Drawing.Size(98, 17)
		Me.stBar_Panel3.Tag = "MinWidth" & Global.Microsoft.VisualBasic.ChrW(13) & "1200" & Global.Microsoft.VisualBasic.ChrW(10)
		Me.stBar_Panel3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.stBar_Panel3.ToolTipText = "Natureza da Pessoa (Fisica/Juridica)"
		'
		'stBar_Panel4
		'
		Me.stBar_Panel4.AutoSize = False
		Me.stBar_Panel4.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
							Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
							Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
		Me.stBar_Panel4.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
		Me.stBar_Panel4.DoubleClickEnabled = True
		Me.stBar_Panel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.stBar_Panel4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.stBar_Panel4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.stBar_Panel4.Name = "stBar_Panel4"
		Me.stBar_Panel4.Size = New System.Drawing.Size(98, 17)
		Me.stBar_Panel4.Tag = "MinWidth" & Global.Microsoft.VisualBasic.ChrW(13) & "950" & Global.Microsoft.VisualBasic.ChrW(10)
		Me.stBar_Panel4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.stBar_Panel4.ToolTipText = "Número de Inscrição"
		'
		'stBar_Panel5
		'
		Me.stBar_Panel5.AutoSize = False
		Me.stBar_Panel5.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
							Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
							Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
		Me.stBar_Panel5.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
		Me.stBar_Panel5.DoubleClickEnabled = True
		Me.stBar_Panel5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.stBar_Panel5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.stBar_Panel5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.stBar_Panel5.Name = "stBar_Panel5"
		Me.stBar_Panel5.Size = New System.Drawing.Size(98, 17)
		Me.stBar_Panel5.Tag = "AutoSize" & Global.Microsoft.VisualBasic.ChrW(13) & "1" & Global.Microsoft.VisualBasic.ChrW(10)
		Me.stBar_Panel5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.stBar_Panel5.ToolTipText = "Nome do Candidato"
		'
		'f76CadCandidato
		'
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
		Me.AutoSize = True
		Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
		Me.BorderStyle = VBLibrary.VBRUN.FormBorderStyleConstants.vbFixedSingle
		Me.ClientSize = New System.Drawing.Size(465, 354)
		Me.Controls.Add(Me.stBar)
		Me.Controls.Add(Me.SSTab1)
		Me.Controls.Add(Me.stBar_Control)
		Me.Controls.Add(Me.CRTBAR1)
		Me.Controls.Add(Me.Picture1)
		Me.HelpContextID = 40101200
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(0, -3)
		Me.MaxButton = False
		Me.MDIChild = True
		Me.Name = "f76CadCandidato"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "Cadastro de Pessoal"
		CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.Picture1.ResumeLayout(False)
		Me.Picture1.PerformLayout()
		CType(Me.SSTab1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.SSTab1.ResumeLayout(False)
		Me.SSTab1_TabPage0.ResumeLayout(False)
		Me.SSTab1_TabPage0.PerformLayout()
		CType(Me.PL1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.SSTab1_TabPage1.ResumeLayout(False)
		Me.SSTab1_TabPage1.PerformLayout()
		Me.Frame2.ResumeLayout(False)
		Me.Frame1.ResumeLayout(False)
		Me.Frame3.ResumeLayout(False)
		Me.Frame4.ResumeLayout(False)
		Me.SSTab1_TabPage2.ResumeLayout(False)
		Me.SSTab1_TabPage2.PerformLayout()
		Me.SSTab1_TabPage3.ResumeLayout(False)
		CType(Me.stBar, System.ComponentModel.ISupportInitialize).EndInit()
		Me.stBar_Control.ResumeLayout(False)
		Me.stBar_Control.PerformLayout()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Public WithEvents CRTBAR1 As CRToolBar80.CRTBAR
	Public WithEvents Picture1 As VBLibrary.VB6PictureBox
	Public WithEvents Label95 As VBLibrary.VB6Label
	Public WithEvents Label96 As VBLibrary.VB6Label
	Public WithEvents SSTab1 As VBLibrary.VB6SSTab
	Public WithEvents SSTab1_TabPage0 As System.Windows.Forms.TabPage
	Public WithEvents Label3 As VBLibrary.VB6Label
	Public WithEvents Label5 As VBLibrary.VB6Label
	Public WithEvents Label11 As VBLibrary.VB6Label
	Public WithEvents Label9 As VBLibrary.VB6Label
	Public WithEvents Label8 As VBLibrary.VB6Label
	Public WithEvents Label7 As VBLibrary.VB6Label
	Public WithEvents Label6 As VBLibrary.VB6Label
	Public WithEvents lblCargo As VBLibrary.VB6Label
	Public WithEvents lblCargoAlt As VBLibrary.VB6Label
	Public WithEvents Label1 As VBLibrary.VB6Label
	Public WithEvents txeDtRegistro As VBLibrary.VB6MaskEdBox
	Public WithEvents txNroVaga As VBLibrary.VB6TextBox
	Public WithEvents txRecomend As VBLibrary.VB6TextBox
	Public WithEvents txRemMaxPretend As VBLibrary.VB6TextBox
	Public WithEvents txRemMinPretend As VBLibrary.VB6TextBox
	Public WithEvents txCodCargoAltern As VBLibrary.VB6TextBox
	Public WithEvents txCodCargoPretend As VBLibrary.VB6TextBox
	Public WithEvents cmdPlist_000 As VBLibrary.VB6CommandButton
	Public WithEvents cmdPlist_001 As VBLibrary.VB6CommandButton
	Public WithEvents chkManter As VBLibrary.VB6CheckBox
	Public WithEvents PL1 As CRPLst80.PL
	Public WithEvents txNotaConcurso As VBLibrary.VB6TextBox
	Public WithEvents SSTab1_TabPage1 As System.Windows.Forms.TabPage
	Public WithEvents Label2 As VBLibrary.VB6Label
	Public WithEvents lblFonteRecrutamento As VBLibrary.VB6Label
	Public WithEvents lblTitFonteRecrutamento As VBLibrary.VB6Label
	Public WithEvents Frame2 As VBLibrary.VB6Frame
	Public WithEvents opTransfCidade_001 As VBLibrary.VB6OptionButton
	Public WithEvents opTransfCidade_000 As VBLibrary.VB6OptionButton
	Public WithEvents Frame1 As VBLibrary.VB6Frame
	Public WithEvents opSitAtual_001 As VBLibrary.VB6OptionButton
	Public WithEvents opSitAtual_000 As VBLibrary.VB6OptionButton
	Public WithEvents Frame3 As VBLibrary.VB6Frame
	Public WithEvents opTransfEstado_001 As VBLibrary.VB6OptionButton
	Public WithEvents opTransfEstado_000 As VBLibrary.VB6OptionButton
	Public WithEvents Frame4 As VBLibrary.VB6Frame
	Public WithEvents opTransfPais_001 As VBLibrary.VB6OptionButton
	Public WithEvents opTransfPais_000 As VBLibrary.VB6OptionButton
	Public WithEvents chkDispViagem As VBLibrary.VB6CheckBox
	Public WithEvents cmdPlist_002 As VBLibrary.VB6CommandButton
	Public WithEvents txFonteRecrutamento As VBLibrary.VB6TextBox
	Public WithEvents SSTab1_TabPage2 As System.Windows.Forms.TabPage
	Public WithEvents txObservacao As VBLibrary.VB6TextBox
	Public WithEvents SSTab1_TabPage3 As System.Windows.Forms.TabPage
	Public WithEvents TVProcSel As VBLibrary.VB6TreeView
	Public WithEvents stBar As VBLibrary.VB6StatusBar
	Public WithEvents stBar_Control As System.Windows.Forms.StatusStrip
	Public WithEvents stBar_Panel1 As System.Windows.Forms.ToolStripStatusLabel
	Public WithEvents stBar_Panel2 As System.Windows.Forms.ToolStripStatusLabel
	Public WithEvents stBar_Panel3 As System.Windows.Forms.ToolStripStatusLabel
	Public WithEvents stBar_Panel4 As System.Windows.Forms.ToolStripStatusLabel
	Public WithEvents stBar_Panel5 As System.Windows.Forms.ToolStripStatusLabel
#End Region 
End Class
