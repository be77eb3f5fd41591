<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f77VinculacaoProjetoEdita
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponents()
		AddHandler MyBase.Unload, AddressOf Form_Unload
		AddHandler CRTBAR1.Clicado, AddressOf CRTBAR1_Clicado
	End Sub
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub InitializeComponents()
		MyBase.ObjectIsInitializing = True
		InitializeComponent()
		cmdPlist = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)(New VBLibrary.VB6CommandButton() {cmdPlist_002, cmdPlist_001, cmdPlist_000})
		MyBase.ObjectIsInitializing = False
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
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
	Public cmdPlist As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)
	Public WithEvents cmdPlist_002 As VBLibrary.VB6CommandButton
	Public WithEvents txCodLotacao As VBLibrary.VB6TextBox
	Public WithEvents txCodAtividade As VBLibrary.VB6TextBox
	Public WithEvents cmdPlist_001 As VBLibrary.VB6CommandButton
	Public WithEvents Picture1 As VBLibrary.VB6PictureBox
	Public WithEvents Label4 As VBLibrary.VB6Label
	Public WithEvents Label5 As VBLibrary.VB6Label
	Public WithEvents chkProjetoPreponderante As VBLibrary.VB6CheckBox
	Public WithEvents cmdPlist_000 As VBLibrary.VB6CommandButton
	Public WithEvents PL1 As CRPLst80.PL
	Public WithEvents txCodProjeto As VBLibrary.VB6TextBox
	Public WithEvents txParticipacao As VBLibrary.VB6TextBox
	Public WithEvents txeCompetInicial As VBLibrary.VB6MaskEdBox
	Public WithEvents txeCompetFinal As VBLibrary.VB6MaskEdBox
	Public WithEvents CRTBAR1 As CRToolBar80.CRTBAR
	Public WithEvents lblLotac As VBLibrary.VB6Label
	Public WithEvents lblTitLotacao As VBLibrary.VB6Label
	Public WithEvents lblTitAtividade As VBLibrary.VB6Label
	Public WithEvents lblAtividade As VBLibrary.VB6Label
	Public WithEvents Label3 As VBLibrary.VB6Label
	Public WithEvents Label2 As VBLibrary.VB6Label
	Public WithEvents lblProj As VBLibrary.VB6Label
	Public WithEvents Label6 As VBLibrary.VB6Label
	Public WithEvents Label1 As VBLibrary.VB6Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f77VinculacaoProjetoEdita))
        Me.cmdPlist_002 = New VBLibrary.VB6CommandButton
        Me.txCodLotacao = New VBLibrary.VB6TextBox
        Me.txCodAtividade = New VBLibrary.VB6TextBox
        Me.cmdPlist_001 = New VBLibrary.VB6CommandButton
        Me.Picture1 = New VBLibrary.VB6PictureBox
        Me.Label5 = New VBLibrary.VB6Label
        Me.Label4 = New VBLibrary.VB6Label
        Me.chkProjetoPreponderante = New VBLibrary.VB6CheckBox
        Me.cmdPlist_000 = New VBLibrary.VB6CommandButton
        Me.PL1 = New CRPLst80.PL
        Me.txCodProjeto = New VBLibrary.VB6TextBox
        Me.txParticipacao = New VBLibrary.VB6TextBox
        Me.txeCompetInicial = New VBLibrary.VB6MaskEdBox
        Me.txeCompetFinal = New VBLibrary.VB6MaskEdBox
        Me.CRTBAR1 = New CRToolBar80.CRTBAR
        Me.lblLotac = New VBLibrary.VB6Label
        Me.lblTitLotacao = New VBLibrary.VB6Label
        Me.lblTitAtividade = New VBLibrary.VB6Label
        Me.lblAtividade = New VBLibrary.VB6Label
        Me.Label3 = New VBLibrary.VB6Label
        Me.Label2 = New VBLibrary.VB6Label
        Me.lblProj = New VBLibrary.VB6Label
        Me.Label6 = New VBLibrary.VB6Label
        Me.Label1 = New VBLibrary.VB6Label
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Picture1.SuspendLayout()
        CType(Me.PL1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdPlist_002
        '
        Me.cmdPlist_002.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_002.DisabledPicture = CType(resources.GetObject("cmdPlist_002.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_002.Enabled = False
        Me.cmdPlist_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_002.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_002.Location = New System.Drawing.Point(188, 95)
        Me.cmdPlist_002.Name = "cmdPlist_002"
        Me.cmdPlist_002.Picture = CType(resources.GetObject("cmdPlist_002.Picture"), System.Drawing.Image)
        Me.cmdPlist_002.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_002.TabIndex = 20
        Me.cmdPlist_002.Text = "..."
        Me.cmdPlist_002.UseVisualStyleBackColor = False
        '
        'txCodLotacao
        '
        Me.txCodLotacao.Enabled = False
        Me.txCodLotacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCodLotacao.Location = New System.Drawing.Point(56, 96)
        Me.txCodLotacao.MaxLength = 40
        Me.txCodLotacao.Name = "txCodLotacao"
        Me.txCodLotacao.Size = New System.Drawing.Size(129, 20)
        Me.txCodLotacao.TabIndex = 19
        Me.txCodLotacao.TabStop = False
        '
        'txCodAtividade
        '
        Me.txCodAtividade.Enabled = False
        Me.txCodAtividade.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCodAtividade.Location = New System.Drawing.Point(56, 152)
        Me.txCodAtividade.MaxLength = 40
        Me.txCodAtividade.Name = "txCodAtividade"
        Me.txCodAtividade.Size = New System.Drawing.Size(130, 20)
        Me.txCodAtividade.TabIndex = 16
        '
        'cmdPlist_001
        '
        Me.cmdPlist_001.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_001.DisabledPicture = CType(resources.GetObject("cmdPlist_001.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_001.Location = New System.Drawing.Point(188, 151)
        Me.cmdPlist_001.Name = "cmdPlist_001"
        Me.cmdPlist_001.Picture = CType(resources.GetObject("cmdPlist_001.Picture"), System.Drawing.Image)
        Me.cmdPlist_001.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_001.TabIndex = 15
        Me.cmdPlist_001.Text = "..."
        Me.cmdPlist_001.UseVisualStyleBackColor = False
        '
        'Picture1
        '
        Me.Picture1.AutoRedraw = True
        Me.Picture1.AutoSize = True
        Me.Picture1.BackColor = System.Drawing.SystemColors.Window
        Me.Picture1.BorderStyle = VBLibrary.VB6BorderStyleConstants.vbFixedSingle
        Me.Picture1.Controls.Add(Me.Label5)
        Me.Picture1.Controls.Add(Me.Label4)
        Me.Picture1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Picture1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(0, 0)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.Size = New System.Drawing.Size(712, 49)
        Me.Picture1.TabIndex = 11
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(8, 4)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(205, 13)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "Vinculação Colaboradores Projetos"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(24, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(279, 13)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "Manutenção da vinculação dos colaboradores a projetos."
        '
        'chkProjetoPreponderante
        '
        Me.chkProjetoPreponderante.BackColor = System.Drawing.SystemColors.Control
        Me.chkProjetoPreponderante.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkProjetoPreponderante.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkProjetoPreponderante.Location = New System.Drawing.Point(555, 183)
        Me.chkProjetoPreponderante.Name = "chkProjetoPreponderante"
        Me.chkProjetoPreponderante.Size = New System.Drawing.Size(145, 16)
        Me.chkProjetoPreponderante.TabIndex = 4
        Me.chkProjetoPreponderante.Text = "Projeto Preponderante"
        Me.chkProjetoPreponderante.UseVisualStyleBackColor = False
        '
        'cmdPlist_000
        '
        Me.cmdPlist_000.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_000.DisabledPicture = CType(resources.GetObject("cmdPlist_000.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_000.Location = New System.Drawing.Point(188, 123)
        Me.cmdPlist_000.Name = "cmdPlist_000"
        Me.cmdPlist_000.Picture = CType(resources.GetObject("cmdPlist_000.Picture"), System.Drawing.Image)
        Me.cmdPlist_000.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_000.TabIndex = 0
        Me.cmdPlist_000.Text = "..."
        Me.cmdPlist_000.UseVisualStyleBackColor = False
        '
        'PL1
        '
        Me.PL1.BackColor = System.Drawing.SystemColors.Control
        Me.PL1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PL1.InvisibleAtRuntime = True
        Me.PL1.KeyPreview = True
        Me.PL1.Location = New System.Drawing.Point(376, 192)
        Me.PL1.Name = "PL1"
        Me.PL1.Size = New System.Drawing.Size(22, 22)
        Me.PL1.TabIndex = 21
        '
        'txCodProjeto
        '
        Me.txCodProjeto.Enabled = False
        Me.txCodProjeto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCodProjeto.Location = New System.Drawing.Point(56, 124)
        Me.txCodProjeto.MaxLength = 40
        Me.txCodProjeto.Name = "txCodProjeto"
        Me.txCodProjeto.Size = New System.Drawing.Size(130, 20)
        Me.txCodProjeto.TabIndex = 5
        '
        'txParticipacao
        '
        Me.txParticipacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txParticipacao.Location = New System.Drawing.Point(464, 180)
        Me.txParticipacao.MaxLength = 6
        Me.txParticipacao.Name = "txParticipacao"
        Me.txParticipacao.Size = New System.Drawing.Size(77, 20)
        Me.txParticipacao.TabIndex = 3
        Me.txParticipacao.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txeCompetInicial
        '
        Me.txeCompetInicial.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
        Me.txeCompetInicial.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeCompetInicial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeCompetInicial.HidePromptOnLeave = True
        Me.txeCompetInicial.Location = New System.Drawing.Point(112, 180)
        Me.txeCompetInicial.Mask = "####\/##"
        Me.txeCompetInicial.Name = "txeCompetInicial"
        Me.txeCompetInicial.ResetOnPrompt = False
        Me.txeCompetInicial.ResetOnSpace = False
        Me.txeCompetInicial.Size = New System.Drawing.Size(69, 20)
        Me.txeCompetInicial.TabIndex = 1
        Me.txeCompetInicial.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'txeCompetFinal
        '
        Me.txeCompetFinal.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
        Me.txeCompetFinal.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeCompetFinal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeCompetFinal.HidePromptOnLeave = True
        Me.txeCompetFinal.Location = New System.Drawing.Point(308, 180)
        Me.txeCompetFinal.Mask = "####\/##"
        Me.txeCompetFinal.Name = "txeCompetFinal"
        Me.txeCompetFinal.ResetOnPrompt = False
        Me.txeCompetFinal.ResetOnSpace = False
        Me.txeCompetFinal.Size = New System.Drawing.Size(65, 20)
        Me.txeCompetFinal.TabIndex = 2
        Me.txeCompetFinal.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'CRTBAR1
        '
        Me.CRTBAR1.Align = VBLibrary.VBRUN.AlignConstants.vbAlignTop
        Me.CRTBAR1.BackColor = System.Drawing.SystemColors.Control
        Me.CRTBAR1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CRTBAR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRTBAR1.Location = New System.Drawing.Point(0, 49)
        Me.CRTBAR1.Name = "CRTBAR1"
        Me.CRTBAR1.Size = New System.Drawing.Size(712, 39)
        Me.CRTBAR1.TabIndex = 14
        '
        'lblLotac
        '
        Me.lblLotac.BackColor = System.Drawing.SystemColors.Control
        Me.lblLotac.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.lblLotac.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLotac.ForeColor = System.Drawing.Color.Blue
        Me.lblLotac.Location = New System.Drawing.Point(216, 100)
        Me.lblLotac.Name = "lblLotac"
        Me.lblLotac.Size = New System.Drawing.Size(489, 13)
        Me.lblLotac.TabIndex = 22
        Me.lblLotac.Text = "lblLotac"
        '
        'lblTitLotacao
        '
        Me.lblTitLotacao.Appearance = VBLibrary.VB6AppearanceConstants.vbAppearFlat
        Me.lblTitLotacao.AutoSize = True
        Me.lblTitLotacao.BackColor = System.Drawing.SystemColors.Window
        Me.lblTitLotacao.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.lblTitLotacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitLotacao.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblTitLotacao.Location = New System.Drawing.Point(7, 99)
        Me.lblTitLotacao.Name = "lblTitLotacao"
        Me.lblTitLotacao.Size = New System.Drawing.Size(46, 13)
        Me.lblTitLotacao.TabIndex = 21
        Me.lblTitLotacao.Text = "Lotaçao"
        '
        'lblTitAtividade
        '
        Me.lblTitAtividade.Appearance = VBLibrary.VB6AppearanceConstants.vbAppearFlat
        Me.lblTitAtividade.AutoSize = True
        Me.lblTitAtividade.BackColor = System.Drawing.SystemColors.Window
        Me.lblTitAtividade.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.lblTitAtividade.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitAtividade.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblTitAtividade.Location = New System.Drawing.Point(2, 155)
        Me.lblTitAtividade.Name = "lblTitAtividade"
        Me.lblTitAtividade.Size = New System.Drawing.Size(51, 13)
        Me.lblTitAtividade.TabIndex = 18
        Me.lblTitAtividade.Text = "Atividade"
        '
        'lblAtividade
        '
        Me.lblAtividade.BackColor = System.Drawing.SystemColors.Control
        Me.lblAtividade.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.lblAtividade.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAtividade.ForeColor = System.Drawing.Color.Blue
        Me.lblAtividade.Location = New System.Drawing.Point(216, 156)
        Me.lblAtividade.Name = "lblAtividade"
        Me.lblAtividade.Size = New System.Drawing.Size(485, 13)
        Me.lblAtividade.TabIndex = 17
        Me.lblAtividade.Text = "lblAtividade"
        '
        'Label3
        '
        Me.Label3.Appearance = VBLibrary.VB6AppearanceConstants.vbAppearFlat
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.SystemColors.Window
        Me.Label3.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label3.Location = New System.Drawing.Point(210, 183)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(94, 13)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "Competência Final"
        '
        'Label2
        '
        Me.Label2.Appearance = VBLibrary.VB6AppearanceConstants.vbAppearFlat
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.Window
        Me.Label2.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label2.Location = New System.Drawing.Point(9, 183)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(99, 13)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Competência Inicial"
        '
        'lblProj
        '
        Me.lblProj.BackColor = System.Drawing.SystemColors.Control
        Me.lblProj.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.lblProj.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProj.ForeColor = System.Drawing.Color.Blue
        Me.lblProj.Location = New System.Drawing.Point(216, 128)
        Me.lblProj.Name = "lblProj"
        Me.lblProj.Size = New System.Drawing.Size(485, 13)
        Me.lblProj.TabIndex = 8
        Me.lblProj.Text = "lblPproj"
        '
        'Label6
        '
        Me.Label6.Appearance = VBLibrary.VB6AppearanceConstants.vbAppearFlat
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.SystemColors.Window
        Me.Label6.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label6.Location = New System.Drawing.Point(13, 127)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(40, 13)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "Projeto"
        '
        'Label1
        '
        Me.Label1.Appearance = VBLibrary.VB6AppearanceConstants.vbAppearFlat
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Window
        Me.Label1.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label1.Location = New System.Drawing.Point(394, 183)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(66, 13)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Participação"
        '
        'f77VinculacaoProjetoEdita
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BorderStyle = VBLibrary.VBRUN.FormBorderStyleConstants.vbFixedSingle
        Me.ClientSize = New System.Drawing.Size(712, 211)
        Me.ControlBox = False
        Me.Controls.Add(Me.CRTBAR1)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.cmdPlist_002)
        Me.Controls.Add(Me.txCodLotacao)
        Me.Controls.Add(Me.txCodAtividade)
        Me.Controls.Add(Me.cmdPlist_001)
        Me.Controls.Add(Me.chkProjetoPreponderante)
        Me.Controls.Add(Me.cmdPlist_000)
        Me.Controls.Add(Me.PL1)
        Me.Controls.Add(Me.txCodProjeto)
        Me.Controls.Add(Me.txParticipacao)
        Me.Controls.Add(Me.txeCompetInicial)
        Me.Controls.Add(Me.txeCompetFinal)
        Me.Controls.Add(Me.lblLotac)
        Me.Controls.Add(Me.lblTitLotacao)
        Me.Controls.Add(Me.lblTitAtividade)
        Me.Controls.Add(Me.lblAtividade)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblProj)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label1)
        Me.HelpContextID = 40302100
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(79, 143)
        Me.MaxButton = False
        Me.MinButton = False
        Me.MinimizeBox = False
        Me.Name = "f77VinculacaoProjetoEdita"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Form3"
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Picture1.ResumeLayout(False)
        Me.Picture1.PerformLayout()
        CType(Me.PL1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
End Class
