<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f77MobilityBranch
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()


		'This call is required by the Windows Form Designer.
		InitializeComponents()

	End Sub
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub InitializeComponents()
		Me.ObjectIsInitializing = True
		InitializeComponent()
		opTpRel = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {opTpRel_002, opTpRel_003, opTpRel_000, opTpRel_001})
		opLot = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {opLot_000, opLot_001})
		cmdDesmarca = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)(New VBLibrary.VB6CommandButton() {cmdDesmarca_002})
		cmdMarca = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)(New VBLibrary.VB6CommandButton() {cmdMarca_002})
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
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f77MobilityBranch))
        Me.Picture1 = New VBLibrary.VB6PictureBox
        Me.lblTitulo = New VBLibrary.VB6Label
        Me.Label12 = New VBLibrary.VB6Label
        Me.CRTBAR1 = New CRToolBar80.CRTBAR
        Me.SSTab1 = New VBLibrary.VB6SSTab
        Me.SSTab1_TabPage0 = New System.Windows.Forms.TabPage
        Me.Frame2 = New VBLibrary.VB6Frame
        Me.chkQbrFil = New VBLibrary.VB6CheckBox
        Me.chkQbrLot = New VBLibrary.VB6CheckBox
        Me.Frame3 = New VBLibrary.VB6Frame
        Me.chkEmissaoGeral = New VBLibrary.VB6CheckBox
        Me.Frame4 = New VBLibrary.VB6Frame
        Me.Frame6 = New VBLibrary.VB6Frame
        Me.txeDtDoc2 = New VBLibrary.VB6MaskEdBox
        Me.txeDtDocF2 = New VBLibrary.VB6MaskEdBox
        Me.Label5 = New VBLibrary.VB6Label
        Me.Label4 = New VBLibrary.VB6Label
        Me.opTpRel_002 = New VBLibrary.VB6OptionButton
        Me.opTpRel_003 = New VBLibrary.VB6OptionButton
        Me.Frame5 = New VBLibrary.VB6Frame
        Me.txeDtDoc = New VBLibrary.VB6MaskEdBox
        Me.txeDtDocF = New VBLibrary.VB6MaskEdBox
        Me.Label6 = New VBLibrary.VB6Label
        Me.Label3 = New VBLibrary.VB6Label
        Me.opTpRel_000 = New VBLibrary.VB6OptionButton
        Me.opTpRel_001 = New VBLibrary.VB6OptionButton
        Me.cbFilial = New VBLibrary.VB6ComboBox
        Me.cbTpPess = New VBLibrary.VB6ComboBox
        Me.Frame1 = New VBLibrary.VB6Frame
        Me.opLot_000 = New VBLibrary.VB6OptionButton
        Me.opLot_001 = New VBLibrary.VB6OptionButton
        Me.txNomeLotacao = New VBLibrary.VB6TextBox
        Me.cmdPList = New VBLibrary.VB6CommandButton
        Me.PL1 = New CRPLst80.PL
        Me.Label1 = New VBLibrary.VB6Label
        Me.Label2 = New VBLibrary.VB6Label
        Me.SSTab1_TabPage1 = New System.Windows.Forms.TabPage
        Me.LstCargo = New VBLibrary.VB6CheckedListBox
        Me.cmdMarca_002 = New VBLibrary.VB6CommandButton
        Me.cmdDesmarca_002 = New VBLibrary.VB6CommandButton
        Me.CD1_old = New VBLibrary.VB6CommonDialog
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Picture1.SuspendLayout()
        CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SSTab1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SSTab1.SuspendLayout()
        Me.SSTab1_TabPage0.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.Frame3.SuspendLayout()
        Me.Frame4.SuspendLayout()
        Me.Frame6.SuspendLayout()
        Me.Frame5.SuspendLayout()
        Me.Frame1.SuspendLayout()
        CType(Me.PL1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SSTab1_TabPage1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.Color.White
        Me.Picture1.BorderStyle = VBLibrary.VB6BorderStyleConstants.vbFixedSingle
        Me.Picture1.Controls.Add(Me.lblTitulo)
        Me.Picture1.Controls.Add(Me.Label12)
        Me.Picture1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Picture1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(0, 0)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.Size = New System.Drawing.Size(454, 45)
        Me.Picture1.TabIndex = 0
        '
        'lblTitulo
        '
        Me.lblTitulo.AutoSize = True
        Me.lblTitulo.BackColor = System.Drawing.SystemColors.Control
        Me.lblTitulo.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.lblTitulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitulo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTitulo.Location = New System.Drawing.Point(12, 4)
        Me.lblTitulo.Name = "lblTitulo"
        Me.lblTitulo.Size = New System.Drawing.Size(64, 13)
        Me.lblTitulo.TabIndex = 1
        Me.lblTitulo.Text = "Impressão"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.SystemColors.Control
        Me.Label12.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(24, 24)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(213, 13)
        Me.Label12.TabIndex = 2
        Me.Label12.Text = "Emissão dos relatórios de Mobility e Branch."
        '
        'CRTBAR1
        '
        Me.CRTBAR1.Align = VBLibrary.VBRUN.AlignConstants.vbAlignTop
        Me.CRTBAR1.BackColor = System.Drawing.SystemColors.Control
        Me.CRTBAR1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CRTBAR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRTBAR1.Location = New System.Drawing.Point(0, 45)
        Me.CRTBAR1.Name = "CRTBAR1"
        Me.CRTBAR1.Size = New System.Drawing.Size(454, 39)
        Me.CRTBAR1.TabIndex = 3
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
        Me.SSTab1.Size = New System.Drawing.Size(442, 462)
        Me.SSTab1.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
        Me.SSTab1.Tab = 0
        Me.SSTab1.TabCaptionAlignment = System.Drawing.StringAlignment.Center
        Me.SSTab1.TabIndex = 4
        Me.SSTab1.TabMaxWidth = 0.0!
        '
        'SSTab1_TabPage0
        '
        Me.SSTab1_TabPage0.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab1_TabPage0.Controls.Add(Me.Frame2)
        Me.SSTab1_TabPage0.Controls.Add(Me.Frame3)
        Me.SSTab1_TabPage0.Controls.Add(Me.Frame4)
        Me.SSTab1_TabPage0.Controls.Add(Me.cbFilial)
        Me.SSTab1_TabPage0.Controls.Add(Me.cbTpPess)
        Me.SSTab1_TabPage0.Controls.Add(Me.Frame1)
        Me.SSTab1_TabPage0.Controls.Add(Me.Label1)
        Me.SSTab1_TabPage0.Controls.Add(Me.Label2)
        Me.SSTab1_TabPage0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1_TabPage0.Location = New System.Drawing.Point(4, 24)
        Me.SSTab1_TabPage0.Name = "SSTab1_TabPage0"
        Me.SSTab1_TabPage0.Size = New System.Drawing.Size(434, 434)
        Me.SSTab1_TabPage0.TabIndex = 0
        Me.SSTab1_TabPage0.Text = "Geral"
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.chkQbrFil)
        Me.Frame2.Controls.Add(Me.chkQbrLot)
        Me.Frame2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(160, 386)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Size = New System.Drawing.Size(265, 41)
        Me.Frame2.TabIndex = 18
        Me.Frame2.TabStop = False
        '
        'chkQbrFil
        '
        Me.chkQbrFil.BackColor = System.Drawing.SystemColors.Control
        Me.chkQbrFil.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkQbrFil.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkQbrFil.Location = New System.Drawing.Point(12, 16)
        Me.chkQbrFil.Name = "chkQbrFil"
        Me.chkQbrFil.Size = New System.Drawing.Size(112, 18)
        Me.chkQbrFil.TabIndex = 20
        Me.chkQbrFil.Text = "Quebra por Filial"
        Me.chkQbrFil.UseVisualStyleBackColor = False
        '
        'chkQbrLot
        '
        Me.chkQbrLot.BackColor = System.Drawing.SystemColors.Control
        Me.chkQbrLot.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkQbrLot.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkQbrLot.Location = New System.Drawing.Point(131, 16)
        Me.chkQbrLot.Name = "chkQbrLot"
        Me.chkQbrLot.Size = New System.Drawing.Size(129, 18)
        Me.chkQbrLot.TabIndex = 19
        Me.chkQbrLot.Text = "Quebra por Lotação"
        Me.chkQbrLot.UseVisualStyleBackColor = False
        '
        'Frame3
        '
        Me.Frame3.BackColor = System.Drawing.SystemColors.Control
        Me.Frame3.Controls.Add(Me.chkEmissaoGeral)
        Me.Frame3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame3.Location = New System.Drawing.Point(12, 386)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.Size = New System.Drawing.Size(137, 41)
        Me.Frame3.TabIndex = 24
        Me.Frame3.TabStop = False
        '
        'chkEmissaoGeral
        '
        Me.chkEmissaoGeral.BackColor = System.Drawing.SystemColors.Control
        Me.chkEmissaoGeral.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEmissaoGeral.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkEmissaoGeral.Location = New System.Drawing.Point(8, 16)
        Me.chkEmissaoGeral.Name = "chkEmissaoGeral"
        Me.chkEmissaoGeral.Size = New System.Drawing.Size(118, 16)
        Me.chkEmissaoGeral.TabIndex = 25
        Me.chkEmissaoGeral.Text = "Emissão Geral"
        Me.chkEmissaoGeral.UseVisualStyleBackColor = False
        '
        'Frame4
        '
        Me.Frame4.BackColor = System.Drawing.SystemColors.Control
        Me.Frame4.Controls.Add(Me.Frame6)
        Me.Frame4.Controls.Add(Me.opTpRel_002)
        Me.Frame4.Controls.Add(Me.opTpRel_003)
        Me.Frame4.Controls.Add(Me.Frame5)
        Me.Frame4.Controls.Add(Me.opTpRel_000)
        Me.Frame4.Controls.Add(Me.opTpRel_001)
        Me.Frame4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame4.Location = New System.Drawing.Point(12, 154)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.Size = New System.Drawing.Size(413, 229)
        Me.Frame4.TabIndex = 21
        Me.Frame4.TabStop = False
        Me.Frame4.Text = "Opções de Relatórios"
        '
        'Frame6
        '
        Me.Frame6.BackColor = System.Drawing.SystemColors.Control
        Me.Frame6.Controls.Add(Me.txeDtDoc2)
        Me.Frame6.Controls.Add(Me.txeDtDocF2)
        Me.Frame6.Controls.Add(Me.Label5)
        Me.Frame6.Controls.Add(Me.Label4)
        Me.Frame6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame6.Location = New System.Drawing.Point(28, 166)
        Me.Frame6.Name = "Frame6"
        Me.Frame6.Size = New System.Drawing.Size(293, 49)
        Me.Frame6.TabIndex = 33
        Me.Frame6.TabStop = False
        Me.Frame6.Text = "Abrangência do Relatório (Opcional)"
        '
        'txeDtDoc2
        '
        Me.txeDtDoc2.AllowPromptAsInput = False
        Me.txeDtDoc2.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
        Me.txeDtDoc2.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeDtDoc2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeDtDoc2.HidePromptOnLeave = True
        Me.txeDtDoc2.Location = New System.Drawing.Point(56, 20)
        Me.txeDtDoc2.Mask = "##/##/####"
        Me.txeDtDoc2.Name = "txeDtDoc2"
        Me.txeDtDoc2.ResetOnPrompt = False
        Me.txeDtDoc2.ResetOnSpace = False
        Me.txeDtDoc2.Size = New System.Drawing.Size(85, 20)
        Me.txeDtDoc2.TabIndex = 34
        Me.txeDtDoc2.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'txeDtDocF2
        '
        Me.txeDtDocF2.AllowPromptAsInput = False
        Me.txeDtDocF2.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
        Me.txeDtDocF2.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeDtDocF2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeDtDocF2.HidePromptOnLeave = True
        Me.txeDtDocF2.Location = New System.Drawing.Point(192, 20)
        Me.txeDtDocF2.Mask = "##/##/####"
        Me.txeDtDocF2.Name = "txeDtDocF2"
        Me.txeDtDocF2.ResetOnPrompt = False
        Me.txeDtDocF2.ResetOnSpace = False
        Me.txeDtDocF2.Size = New System.Drawing.Size(85, 20)
        Me.txeDtDocF2.TabIndex = 35
        Me.txeDtDocF2.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'Label5
        '
        Me.Label5.Appearance = VBLibrary.VB6AppearanceConstants.vbFlat
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.SystemColors.Window
        Me.Label5.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label5.Location = New System.Drawing.Point(159, 23)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(29, 13)
        Me.Label5.TabIndex = 37
        Me.Label5.Text = "Final"
        '
        'Label4
        '
        Me.Label4.Appearance = VBLibrary.VB6AppearanceConstants.vbFlat
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.SystemColors.Window
        Me.Label4.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label4.Location = New System.Drawing.Point(18, 23)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(34, 13)
        Me.Label4.TabIndex = 36
        Me.Label4.Text = "Início"
        '
        'opTpRel_002
        '
        Me.opTpRel_002.BackColor = System.Drawing.SystemColors.Control
        Me.opTpRel_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opTpRel_002.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opTpRel_002.Location = New System.Drawing.Point(8, 140)
        Me.opTpRel_002.Name = "opTpRel_002"
        Me.opTpRel_002.Size = New System.Drawing.Size(255, 21)
        Me.opTpRel_002.TabIndex = 32
        Me.opTpRel_002.TabStop = True
        Me.opTpRel_002.Text = "Colaboradores por Carros de Gerentes"
        Me.opTpRel_002.UseVisualStyleBackColor = False
        '
        'opTpRel_003
        '
        Me.opTpRel_003.BackColor = System.Drawing.SystemColors.Control
        Me.opTpRel_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opTpRel_003.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opTpRel_003.Location = New System.Drawing.Point(8, 112)
        Me.opTpRel_003.Name = "opTpRel_003"
        Me.opTpRel_003.Size = New System.Drawing.Size(223, 21)
        Me.opTpRel_003.TabIndex = 31
        Me.opTpRel_003.TabStop = True
        Me.opTpRel_003.Text = "Colaboradores por Acting Manager"
        Me.opTpRel_003.UseVisualStyleBackColor = False
        '
        'Frame5
        '
        Me.Frame5.BackColor = System.Drawing.SystemColors.Control
        Me.Frame5.Controls.Add(Me.txeDtDoc)
        Me.Frame5.Controls.Add(Me.txeDtDocF)
        Me.Frame5.Controls.Add(Me.Label6)
        Me.Frame5.Controls.Add(Me.Label3)
        Me.Frame5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame5.Location = New System.Drawing.Point(28, 36)
        Me.Frame5.Name = "Frame5"
        Me.Frame5.Size = New System.Drawing.Size(293, 48)
        Me.Frame5.TabIndex = 26
        Me.Frame5.TabStop = False
        Me.Frame5.Text = "Abrangência do Relatório (Opcional)"
        '
        'txeDtDoc
        '
        Me.txeDtDoc.AllowPromptAsInput = False
        Me.txeDtDoc.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
        Me.txeDtDoc.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeDtDoc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeDtDoc.HidePromptOnLeave = True
        Me.txeDtDoc.Location = New System.Drawing.Point(56, 20)
        Me.txeDtDoc.Mask = "##/##/####"
        Me.txeDtDoc.Name = "txeDtDoc"
        Me.txeDtDoc.ResetOnPrompt = False
        Me.txeDtDoc.ResetOnSpace = False
        Me.txeDtDoc.Size = New System.Drawing.Size(85, 20)
        Me.txeDtDoc.TabIndex = 27
        Me.txeDtDoc.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'txeDtDocF
        '
        Me.txeDtDocF.AllowPromptAsInput = False
        Me.txeDtDocF.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
        Me.txeDtDocF.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeDtDocF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeDtDocF.HidePromptOnLeave = True
        Me.txeDtDocF.Location = New System.Drawing.Point(192, 20)
        Me.txeDtDocF.Mask = "##/##/####"
        Me.txeDtDocF.Name = "txeDtDocF"
        Me.txeDtDocF.ResetOnPrompt = False
        Me.txeDtDocF.ResetOnSpace = False
        Me.txeDtDocF.Size = New System.Drawing.Size(85, 20)
        Me.txeDtDocF.TabIndex = 28
        Me.txeDtDocF.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'Label6
        '
        Me.Label6.Appearance = VBLibrary.VB6AppearanceConstants.vbFlat
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.SystemColors.Window
        Me.Label6.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label6.Location = New System.Drawing.Point(19, 23)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(34, 13)
        Me.Label6.TabIndex = 30
        Me.Label6.Text = "Início"
        '
        'Label3
        '
        Me.Label3.Appearance = VBLibrary.VB6AppearanceConstants.vbFlat
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.SystemColors.Window
        Me.Label3.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label3.Location = New System.Drawing.Point(159, 23)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(29, 13)
        Me.Label3.TabIndex = 29
        Me.Label3.Text = "Final"
        '
        'opTpRel_000
        '
        Me.opTpRel_000.BackColor = System.Drawing.SystemColors.Control
        Me.opTpRel_000.Checked = True
        Me.opTpRel_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opTpRel_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opTpRel_000.Location = New System.Drawing.Point(8, 17)
        Me.opTpRel_000.Name = "opTpRel_000"
        Me.opTpRel_000.Size = New System.Drawing.Size(244, 17)
        Me.opTpRel_000.TabIndex = 23
        Me.opTpRel_000.TabStop = True
        Me.opTpRel_000.Text = "Colaboradores Alocados em Mobility"
        Me.opTpRel_000.UseVisualStyleBackColor = False
        '
        'opTpRel_001
        '
        Me.opTpRel_001.BackColor = System.Drawing.SystemColors.Control
        Me.opTpRel_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opTpRel_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opTpRel_001.Location = New System.Drawing.Point(8, 88)
        Me.opTpRel_001.Name = "opTpRel_001"
        Me.opTpRel_001.Size = New System.Drawing.Size(179, 17)
        Me.opTpRel_001.TabIndex = 22
        Me.opTpRel_001.TabStop = True
        Me.opTpRel_001.Text = "Colaboradores por Branch"
        Me.opTpRel_001.UseVisualStyleBackColor = False
        '
        'cbFilial
        '
        Me.cbFilial.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbFilial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFilial.Location = New System.Drawing.Point(12, 28)
        Me.cbFilial.Name = "cbFilial"
        Me.cbFilial.Size = New System.Drawing.Size(89, 21)
        Me.cbFilial.Style = VBLibrary.VBRUN.ComboBoxConstants.vbComboDropdownList
        Me.cbFilial.TabIndex = 15
        '
        'cbTpPess
        '
        Me.cbTpPess.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTpPess.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTpPess.Location = New System.Drawing.Point(124, 28)
        Me.cbTpPess.Name = "cbTpPess"
        Me.cbTpPess.Size = New System.Drawing.Size(301, 21)
        Me.cbTpPess.Style = VBLibrary.VBRUN.ComboBoxConstants.vbComboDropdownList
        Me.cbTpPess.TabIndex = 14
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.opLot_000)
        Me.Frame1.Controls.Add(Me.opLot_001)
        Me.Frame1.Controls.Add(Me.txNomeLotacao)
        Me.Frame1.Controls.Add(Me.cmdPList)
        Me.Frame1.Controls.Add(Me.PL1)
        Me.Frame1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(12, 60)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Size = New System.Drawing.Size(413, 85)
        Me.Frame1.TabIndex = 9
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Lotações"
        '
        'opLot_000
        '
        Me.opLot_000.BackColor = System.Drawing.SystemColors.Control
        Me.opLot_000.Checked = True
        Me.opLot_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opLot_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opLot_000.Location = New System.Drawing.Point(16, 16)
        Me.opLot_000.Name = "opLot_000"
        Me.opLot_000.Size = New System.Drawing.Size(138, 17)
        Me.opLot_000.TabIndex = 13
        Me.opLot_000.TabStop = True
        Me.opLot_000.Text = "Lotações em Geral"
        Me.opLot_000.UseVisualStyleBackColor = False
        '
        'opLot_001
        '
        Me.opLot_001.BackColor = System.Drawing.SystemColors.Control
        Me.opLot_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opLot_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opLot_001.Location = New System.Drawing.Point(16, 36)
        Me.opLot_001.Name = "opLot_001"
        Me.opLot_001.Size = New System.Drawing.Size(100, 17)
        Me.opLot_001.TabIndex = 12
        Me.opLot_001.TabStop = True
        Me.opLot_001.Text = "Específica"
        Me.opLot_001.UseVisualStyleBackColor = False
        '
        'txNomeLotacao
        '
        Me.txNomeLotacao.Enabled = False
        Me.txNomeLotacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txNomeLotacao.Location = New System.Drawing.Point(36, 56)
        Me.txNomeLotacao.Name = "txNomeLotacao"
        Me.txNomeLotacao.Size = New System.Drawing.Size(341, 20)
        Me.txNomeLotacao.TabIndex = 11
        '
        'cmdPList
        '
        Me.cmdPList.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPList.DisabledPicture = CType(resources.GetObject("cmdPList.DisabledPicture"), System.Drawing.Image)
        Me.cmdPList.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPList.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPList.Location = New System.Drawing.Point(380, 55)
        Me.cmdPList.Name = "cmdPList"
        Me.cmdPList.Picture = CType(resources.GetObject("cmdPList.Picture"), System.Drawing.Image)
        Me.cmdPList.Size = New System.Drawing.Size(24, 22)
        Me.cmdPList.TabIndex = 10
        Me.cmdPList.Text = "..."
        Me.cmdPList.UseVisualStyleBackColor = False
        '
        'PL1
        '
        Me.PL1.BackColor = System.Drawing.SystemColors.Control
        Me.PL1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PL1.InvisibleAtRuntime = True
        Me.PL1.KeyPreview = True
        Me.PL1.Location = New System.Drawing.Point(372, 16)
        Me.PL1.Name = "PL1"
        Me.PL1.Size = New System.Drawing.Size(22, 22)
        Me.PL1.TabIndex = 14
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(9, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(32, 13)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "Filiais"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(121, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(86, 13)
        Me.Label2.TabIndex = 16
        Me.Label2.Text = "Tipos de Pessoa"
        '
        'SSTab1_TabPage1
        '
        Me.SSTab1_TabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab1_TabPage1.Controls.Add(Me.LstCargo)
        Me.SSTab1_TabPage1.Controls.Add(Me.cmdMarca_002)
        Me.SSTab1_TabPage1.Controls.Add(Me.cmdDesmarca_002)
        Me.SSTab1_TabPage1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1_TabPage1.Location = New System.Drawing.Point(4, 24)
        Me.SSTab1_TabPage1.Name = "SSTab1_TabPage1"
        Me.SSTab1_TabPage1.Size = New System.Drawing.Size(434, 434)
        Me.SSTab1_TabPage1.TabIndex = 1
        Me.SSTab1_TabPage1.Text = "Cargos"
        '
        'LstCargo
        '
        Me.LstCargo.CheckOnClick = True
        Me.LstCargo.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LstCargo.ItemDataValues = "LstCargo\r0"
        Me.LstCargo.Location = New System.Drawing.Point(12, 16)
        Me.LstCargo.Name = "LstCargo"
        Me.LstCargo.Size = New System.Drawing.Size(409, 379)
        Me.LstCargo.TabIndex = 6
        '
        'cmdMarca_002
        '
        Me.cmdMarca_002.BackColor = System.Drawing.SystemColors.Control
        Me.cmdMarca_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdMarca_002.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdMarca_002.Location = New System.Drawing.Point(220, 403)
        Me.cmdMarca_002.Name = "cmdMarca_002"
        Me.cmdMarca_002.Size = New System.Drawing.Size(97, 22)
        Me.cmdMarca_002.TabIndex = 7
        Me.cmdMarca_002.Text = "Seleciona Todos"
        Me.cmdMarca_002.UseVisualStyleBackColor = False
        '
        'cmdDesmarca_002
        '
        Me.cmdDesmarca_002.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDesmarca_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDesmarca_002.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDesmarca_002.Location = New System.Drawing.Point(324, 403)
        Me.cmdDesmarca_002.Name = "cmdDesmarca_002"
        Me.cmdDesmarca_002.Size = New System.Drawing.Size(97, 22)
        Me.cmdDesmarca_002.TabIndex = 8
        Me.cmdDesmarca_002.Text = "Desmarca Todos"
        Me.cmdDesmarca_002.UseVisualStyleBackColor = False
        '
        'CD1_old
        '
        Me.CD1_old.CancelError = True
        Me.CD1_old.ColorDialog = Nothing
        Me.CD1_old.FontDialog = Nothing
        Me.CD1_old.FontSize = CType(8.0!, Single)
        Me.CD1_old.Name = "CD1"
        Me.CD1_old.Name6 = "CD1"
        Me.CD1_old.OpenFileDialog = Nothing
        Me.CD1_old.ParentForm = Me
        Me.CD1_old.PrintDialog = Nothing
        Me.CD1_old.SaveFileDialog = Nothing
        '
        'f77MobilityBranch
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BorderStyle = VBLibrary.VBRUN.FormBorderStyleConstants.FixedSingle
        Me.ClientSize = New System.Drawing.Size(454, 555)
        Me.Controls.Add(Me.CRTBAR1)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.SSTab1)
        Me.HelpContextID = 30400000
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(128, 92)
        Me.MaxButton = False
        Me.MDIChild = True
        Me.MinButton = False
        Me.MinimizeBox = False
        Me.Name = "f77MobilityBranch"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Mobility, Branch e Acting Manager"
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Picture1.ResumeLayout(False)
        Me.Picture1.PerformLayout()
        CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SSTab1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SSTab1.ResumeLayout(False)
        Me.SSTab1_TabPage0.ResumeLayout(False)
        Me.SSTab1_TabPage0.PerformLayout()
        Me.Frame2.ResumeLayout(False)
        Me.Frame3.ResumeLayout(False)
        Me.Frame4.ResumeLayout(False)
        Me.Frame6.ResumeLayout(False)
        Me.Frame6.PerformLayout()
        Me.Frame5.ResumeLayout(False)
        Me.Frame5.PerformLayout()
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        CType(Me.PL1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SSTab1_TabPage1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents Picture1 As VBLibrary.VB6PictureBox
    Public WithEvents Label12 As VBLibrary.VB6Label
    Public WithEvents lblTitulo As VBLibrary.VB6Label
    Public WithEvents CRTBAR1 As CRToolBar80.CRTBAR
    Public WithEvents SSTab1 As VBLibrary.VB6SSTab
    Public WithEvents SSTab1_TabPage0 As System.Windows.Forms.TabPage
    Public WithEvents Frame2 As VBLibrary.VB6Frame
    Public WithEvents chkQbrFil As VBLibrary.VB6CheckBox
    Public WithEvents chkQbrLot As VBLibrary.VB6CheckBox
    Public WithEvents Frame3 As VBLibrary.VB6Frame
    Public WithEvents chkEmissaoGeral As VBLibrary.VB6CheckBox
    Public WithEvents Frame4 As VBLibrary.VB6Frame
    Public WithEvents Frame6 As VBLibrary.VB6Frame
    Public WithEvents txeDtDoc2 As VBLibrary.VB6MaskEdBox
    Public WithEvents txeDtDocF2 As VBLibrary.VB6MaskEdBox
    Public WithEvents Label5 As VBLibrary.VB6Label
    Public WithEvents Label4 As VBLibrary.VB6Label
    Public WithEvents opTpRel_002 As VBLibrary.VB6OptionButton
    Public WithEvents opTpRel_003 As VBLibrary.VB6OptionButton
    Public WithEvents Frame5 As VBLibrary.VB6Frame
    Public WithEvents txeDtDoc As VBLibrary.VB6MaskEdBox
    Public WithEvents txeDtDocF As VBLibrary.VB6MaskEdBox
    Public WithEvents Label6 As VBLibrary.VB6Label
    Public WithEvents Label3 As VBLibrary.VB6Label
    Public WithEvents opTpRel_000 As VBLibrary.VB6OptionButton
    Public WithEvents opTpRel_001 As VBLibrary.VB6OptionButton
    Public opTpRel As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
    Public WithEvents cbFilial As VBLibrary.VB6ComboBox
    Public WithEvents cbTpPess As VBLibrary.VB6ComboBox
    Public WithEvents Frame1 As VBLibrary.VB6Frame
    Public WithEvents opLot_000 As VBLibrary.VB6OptionButton
    Public WithEvents opLot_001 As VBLibrary.VB6OptionButton
    Public opLot As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
    Public WithEvents txNomeLotacao As VBLibrary.VB6TextBox
    Public WithEvents cmdPList As VBLibrary.VB6CommandButton
    Public WithEvents PL1 As CRPLst80.PL
    Public WithEvents Label1 As VBLibrary.VB6Label
    Public WithEvents Label2 As VBLibrary.VB6Label
    Public WithEvents CD1_old As VBLibrary.VB6CommonDialog
    Public WithEvents SSTab1_TabPage1 As System.Windows.Forms.TabPage
    Public WithEvents LstCargo As VBLibrary.VB6CheckedListBox
    Public WithEvents cmdMarca_002 As VBLibrary.VB6CommandButton
    Public WithEvents cmdDesmarca_002 As VBLibrary.VB6CommandButton
    Public cmdMarca As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)
    Public cmdDesmarca As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)
#End Region
End Class
