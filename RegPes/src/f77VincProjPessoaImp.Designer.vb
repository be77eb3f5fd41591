<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f77VincProjPessoaImp
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponents()
	End Sub
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub InitializeComponents()
		MyBase.ObjectIsInitializing = True
		InitializeComponent()
		opAfast = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {opAfast_004, opAfast_003, opAfast_002, opAfast_000, opAfast_001})
		optOpc = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {optOpc_000, optOpc_001})
		MyBase.ObjectIsInitializing = False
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
	Public WithEvents opAfast_004 As VBLibrary.VB6OptionButton
	Public WithEvents opAfast_003 As VBLibrary.VB6OptionButton
	Public WithEvents opAfast_002 As VBLibrary.VB6OptionButton
	Public WithEvents opAfast_000 As VBLibrary.VB6OptionButton
	Public WithEvents opAfast_001 As VBLibrary.VB6OptionButton
	Public opAfast As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
	Public WithEvents optOpc_000 As VBLibrary.VB6OptionButton
	Public WithEvents optOpc_001 As VBLibrary.VB6OptionButton
	Public optOpc As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
	' NOTE: The following procedure is required by the Windows Form Designer
	' It can be modified using the Windows Form Designer. 
	' Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f77VincProjPessoaImp))
        Me.frDiasLimite = New VBLibrary.VB6Frame
        Me.txDiasLimite = New VBLibrary.VB6TextBox
        Me.Label4 = New VBLibrary.VB6Label
        Me.Label1 = New VBLibrary.VB6Label
        Me.Frame5 = New VBLibrary.VB6Frame
        Me.txeCompetReferencia = New VBLibrary.VB6MaskEdBox
        Me.Label3 = New VBLibrary.VB6Label
        Me.Frame4 = New VBLibrary.VB6Frame
        Me.chkLotVinc = New VBLibrary.VB6CheckBox
        Me.Frame3 = New VBLibrary.VB6Frame
        Me.lstTpPes = New VBLibrary.VB6CheckedListBox
        Me.cmdSelTodos = New VBLibrary.VB6CommandButton
        Me.cmdDesmTodos = New VBLibrary.VB6CommandButton
        Me.Picture1 = New VBLibrary.VB6PictureBox
        Me.lblTitulo = New VBLibrary.VB6Label
        Me.Label96 = New VBLibrary.VB6Label
        Me.frRelat = New VBLibrary.VB6Frame
        Me.opAfast_004 = New VBLibrary.VB6OptionButton
        Me.opAfast_003 = New VBLibrary.VB6OptionButton
        Me.opAfast_002 = New VBLibrary.VB6OptionButton
        Me.opAfast_000 = New VBLibrary.VB6OptionButton
        Me.opAfast_001 = New VBLibrary.VB6OptionButton
        Me.Frame2 = New VBLibrary.VB6Frame
        Me.optOpc_000 = New VBLibrary.VB6OptionButton
        Me.optOpc_001 = New VBLibrary.VB6OptionButton
        Me.CRTBAR1 = New CRToolBar80.CRTBAR
        Me.frDiasLimite.SuspendLayout()
        Me.Frame5.SuspendLayout()
        Me.Frame4.SuspendLayout()
        Me.Frame3.SuspendLayout()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Picture1.SuspendLayout()
        Me.frRelat.SuspendLayout()
        Me.Frame2.SuspendLayout()
        CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'frDiasLimite
        '
        Me.frDiasLimite.BackColor = System.Drawing.SystemColors.Control
        Me.frDiasLimite.Controls.Add(Me.txDiasLimite)
        Me.frDiasLimite.Controls.Add(Me.Label4)
        Me.frDiasLimite.Controls.Add(Me.Label1)
        Me.frDiasLimite.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frDiasLimite.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frDiasLimite.Location = New System.Drawing.Point(4, 312)
        Me.frDiasLimite.Name = "frDiasLimite"
        Me.frDiasLimite.Size = New System.Drawing.Size(541, 45)
        Me.frDiasLimite.TabIndex = 22
        Me.frDiasLimite.TabStop = False
        Me.frDiasLimite.Text = "Relatório Situação de Férias"
        '
        'txDiasLimite
        '
        Me.txDiasLimite.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txDiasLimite.Location = New System.Drawing.Point(232, 16)
        Me.txDiasLimite.MaxLength = 2
        Me.txDiasLimite.Name = "txDiasLimite"
        Me.txDiasLimite.Size = New System.Drawing.Size(29, 20)
        Me.txDiasLimite.TabIndex = 23
        '
        'Label4
        '
        Me.Label4.Appearance = VBLibrary.VB6AppearanceConstants.[vb6]
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.Location = New System.Drawing.Point(264, 12)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(273, 27)
        Me.Label4.TabIndex = 25
        Me.Label4.Text = "Informe o número de dias mínimos antes do vencimento do segundo período para a fr" & _
            "uição das férias."
        '
        'Label1
        '
        Me.Label1.Appearance = VBLibrary.VB6AppearanceConstants.[vb6]
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Window
        Me.Label1.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(2, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(223, 13)
        Me.Label1.TabIndex = 24
        Me.Label1.Text = "Número de dias limite para a fruição das férias"
        '
        'Frame5
        '
        Me.Frame5.BackColor = System.Drawing.SystemColors.Control
        Me.Frame5.Controls.Add(Me.txeCompetReferencia)
        Me.Frame5.Controls.Add(Me.Label3)
        Me.Frame5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame5.Location = New System.Drawing.Point(4, 84)
        Me.Frame5.Name = "Frame5"
        Me.Frame5.Size = New System.Drawing.Size(333, 37)
        Me.Frame5.TabIndex = 18
        Me.Frame5.TabStop = False
        '
        'txeCompetReferencia
        '
        Me.txeCompetReferencia.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
        Me.txeCompetReferencia.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeCompetReferencia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeCompetReferencia.HidePromptOnLeave = True
        Me.txeCompetReferencia.Location = New System.Drawing.Point(164, 12)
        Me.txeCompetReferencia.Mask = "####\/##"
        Me.txeCompetReferencia.Name = "txeCompetReferencia"
        Me.txeCompetReferencia.ResetOnPrompt = False
        Me.txeCompetReferencia.ResetOnSpace = False
        Me.txeCompetReferencia.Size = New System.Drawing.Size(69, 20)
        Me.txeCompetReferencia.TabIndex = 19
        Me.txeCompetReferencia.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'Label3
        '
        Me.Label3.Appearance = VBLibrary.VB6AppearanceConstants.[vb6]
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.SystemColors.Window
        Me.Label3.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label3.Location = New System.Drawing.Point(20, 15)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(139, 13)
        Me.Label3.TabIndex = 20
        Me.Label3.Text = "Competência de Referência"
        '
        'Frame4
        '
        Me.Frame4.BackColor = System.Drawing.SystemColors.Control
        Me.Frame4.Controls.Add(Me.chkLotVinc)
        Me.Frame4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame4.Location = New System.Drawing.Point(344, 84)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.Size = New System.Drawing.Size(201, 37)
        Me.Frame4.TabIndex = 16
        Me.Frame4.TabStop = False
        '
        'chkLotVinc
        '
        Me.chkLotVinc.BackColor = System.Drawing.SystemColors.Control
        Me.chkLotVinc.Checked = True
        Me.chkLotVinc.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkLotVinc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLotVinc.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkLotVinc.Location = New System.Drawing.Point(8, 13)
        Me.chkLotVinc.Name = "chkLotVinc"
        Me.chkLotVinc.Size = New System.Drawing.Size(188, 17)
        Me.chkLotVinc.TabIndex = 17
        Me.chkLotVinc.Text = "Lotações Vinculadas a Projetos"
        Me.ToolTip1.SetToolTip(Me.chkLotVinc, "Busca colaboradores somente dentro das lotações assinaladas como vinculadas a pro" & _
                "jetos no cadastro de lotações.")
        Me.chkLotVinc.UseVisualStyleBackColor = False
        '
        'Frame3
        '
        Me.Frame3.BackColor = System.Drawing.SystemColors.Control
        Me.Frame3.Controls.Add(Me.lstTpPes)
        Me.Frame3.Controls.Add(Me.cmdSelTodos)
        Me.Frame3.Controls.Add(Me.cmdDesmTodos)
        Me.Frame3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame3.Location = New System.Drawing.Point(4, 124)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.Size = New System.Drawing.Size(333, 185)
        Me.Frame3.TabIndex = 10
        Me.Frame3.TabStop = False
        Me.Frame3.Text = "Seleção de Tipos de Pessoa"
        '
        'lstTpPes
        '
        Me.lstTpPes.CheckOnClick = True
        Me.lstTpPes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstTpPes.Location = New System.Drawing.Point(12, 24)
        Me.lstTpPes.Name = "lstTpPes"
        Me.lstTpPes.Size = New System.Drawing.Size(197, 154)
        Me.lstTpPes.Sorted = True
        Me.lstTpPes.TabIndex = 13
        '
        'cmdSelTodos
        '
        Me.cmdSelTodos.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSelTodos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSelTodos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSelTodos.Location = New System.Drawing.Point(216, 132)
        Me.cmdSelTodos.Name = "cmdSelTodos"
        Me.cmdSelTodos.Size = New System.Drawing.Size(109, 22)
        Me.cmdSelTodos.TabIndex = 12
        Me.cmdSelTodos.Text = "&Seleciona Todos"
        Me.cmdSelTodos.UseVisualStyleBackColor = False
        '
        'cmdDesmTodos
        '
        Me.cmdDesmTodos.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDesmTodos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDesmTodos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDesmTodos.Location = New System.Drawing.Point(216, 156)
        Me.cmdDesmTodos.Name = "cmdDesmTodos"
        Me.cmdDesmTodos.Size = New System.Drawing.Size(109, 22)
        Me.cmdDesmTodos.TabIndex = 11
        Me.cmdDesmTodos.Text = "&Desmarca Todos"
        Me.cmdDesmTodos.UseVisualStyleBackColor = False
        '
        'Picture1
        '
        Me.Picture1.AutoSize = True
        Me.Picture1.BackColor = System.Drawing.SystemColors.Window
        Me.Picture1.BorderStyle = VBLibrary.VB6BorderStyleConstants.vbFixedSingle
        Me.Picture1.Controls.Add(Me.lblTitulo)
        Me.Picture1.Controls.Add(Me.Label96)
        Me.Picture1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Picture1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(0, 0)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.Size = New System.Drawing.Size(552, 49)
        Me.Picture1.TabIndex = 6
        '
        'lblTitulo
        '
        Me.lblTitulo.AutoSize = True
        Me.lblTitulo.BackColor = System.Drawing.SystemColors.Control
        Me.lblTitulo.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.lblTitulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitulo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTitulo.Location = New System.Drawing.Point(8, 4)
        Me.lblTitulo.Name = "lblTitulo"
        Me.lblTitulo.Size = New System.Drawing.Size(64, 13)
        Me.lblTitulo.TabIndex = 7
        Me.lblTitulo.Text = "Impressão"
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
        Me.Label96.Size = New System.Drawing.Size(256, 13)
        Me.Label96.TabIndex = 8
        Me.Label96.Text = "Emissão da Vinculação de Colaboradores a Projetos."
        '
        'frRelat
        '
        Me.frRelat.BackColor = System.Drawing.SystemColors.Control
        Me.frRelat.Controls.Add(Me.opAfast_004)
        Me.frRelat.Controls.Add(Me.opAfast_003)
        Me.frRelat.Controls.Add(Me.opAfast_002)
        Me.frRelat.Controls.Add(Me.opAfast_000)
        Me.frRelat.Controls.Add(Me.opAfast_001)
        Me.frRelat.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frRelat.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frRelat.Location = New System.Drawing.Point(344, 124)
        Me.frRelat.Name = "frRelat"
        Me.frRelat.Size = New System.Drawing.Size(201, 121)
        Me.frRelat.TabIndex = 3
        Me.frRelat.TabStop = False
        Me.frRelat.Text = "Relatórios"
        '
        'opAfast_004
        '
        Me.opAfast_004.BackColor = System.Drawing.SystemColors.Control
        Me.opAfast_004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opAfast_004.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opAfast_004.Location = New System.Drawing.Point(12, 100)
        Me.opAfast_004.Name = "opAfast_004"
        Me.opAfast_004.Size = New System.Drawing.Size(129, 17)
        Me.opAfast_004.TabIndex = 21
        Me.opAfast_004.TabStop = True
        Me.opAfast_004.Text = "Situação de Férias"
        Me.opAfast_004.UseVisualStyleBackColor = False
        '
        'opAfast_003
        '
        Me.opAfast_003.BackColor = System.Drawing.SystemColors.Control
        Me.opAfast_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opAfast_003.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opAfast_003.Location = New System.Drawing.Point(12, 80)
        Me.opAfast_003.Name = "opAfast_003"
        Me.opAfast_003.Size = New System.Drawing.Size(185, 17)
        Me.opAfast_003.TabIndex = 15
        Me.opAfast_003.TabStop = True
        Me.opAfast_003.Text = "Colab.sem Proj. Preponderante"
        Me.opAfast_003.UseVisualStyleBackColor = False
        '
        'opAfast_002
        '
        Me.opAfast_002.BackColor = System.Drawing.SystemColors.Control
        Me.opAfast_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opAfast_002.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opAfast_002.Location = New System.Drawing.Point(12, 60)
        Me.opAfast_002.Name = "opAfast_002"
        Me.opAfast_002.Size = New System.Drawing.Size(181, 17)
        Me.opAfast_002.TabIndex = 14
        Me.opAfast_002.TabStop = True
        Me.opAfast_002.Text = "Percentuais Inconsistentes"
        Me.opAfast_002.UseVisualStyleBackColor = False
        '
        'opAfast_000
        '
        Me.opAfast_000.BackColor = System.Drawing.SystemColors.Control
        Me.opAfast_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opAfast_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opAfast_000.Location = New System.Drawing.Point(12, 40)
        Me.opAfast_000.Name = "opAfast_000"
        Me.opAfast_000.Size = New System.Drawing.Size(161, 17)
        Me.opAfast_000.TabIndex = 5
        Me.opAfast_000.TabStop = True
        Me.opAfast_000.Text = "&Projetos por Colaborador"
        Me.opAfast_000.UseVisualStyleBackColor = False
        '
        'opAfast_001
        '
        Me.opAfast_001.BackColor = System.Drawing.SystemColors.Control
        Me.opAfast_001.Checked = True
        Me.opAfast_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opAfast_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opAfast_001.Location = New System.Drawing.Point(12, 20)
        Me.opAfast_001.Name = "opAfast_001"
        Me.opAfast_001.Size = New System.Drawing.Size(173, 17)
        Me.opAfast_001.TabIndex = 4
        Me.opAfast_001.TabStop = True
        Me.opAfast_001.Text = "&Colaboradores por Projeto"
        Me.opAfast_001.UseVisualStyleBackColor = False
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.optOpc_000)
        Me.Frame2.Controls.Add(Me.optOpc_001)
        Me.Frame2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(344, 248)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Size = New System.Drawing.Size(201, 61)
        Me.Frame2.TabIndex = 0
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "&Opções de Abrangência"
        '
        'optOpc_000
        '
        Me.optOpc_000.BackColor = System.Drawing.SystemColors.Control
        Me.optOpc_000.Checked = True
        Me.optOpc_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optOpc_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optOpc_000.Location = New System.Drawing.Point(12, 18)
        Me.optOpc_000.Name = "optOpc_000"
        Me.optOpc_000.Size = New System.Drawing.Size(85, 17)
        Me.optOpc_000.TabIndex = 2
        Me.optOpc_000.TabStop = True
        Me.optOpc_000.Text = "&Empresa"
        Me.optOpc_000.UseVisualStyleBackColor = False
        '
        'optOpc_001
        '
        Me.optOpc_001.BackColor = System.Drawing.SystemColors.Control
        Me.optOpc_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optOpc_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optOpc_001.Location = New System.Drawing.Point(12, 38)
        Me.optOpc_001.Name = "optOpc_001"
        Me.optOpc_001.Size = New System.Drawing.Size(105, 17)
        Me.optOpc_001.TabIndex = 1
        Me.optOpc_001.TabStop = True
        Me.optOpc_001.Text = "&Filial Corrente"
        Me.optOpc_001.UseVisualStyleBackColor = False
        '
        'CRTBAR1
        '
        Me.CRTBAR1.Align = VBLibrary.VBRUN.AlignConstants.vbAlignTop
        Me.CRTBAR1.BackColor = System.Drawing.SystemColors.Control
        Me.CRTBAR1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CRTBAR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRTBAR1.Location = New System.Drawing.Point(0, 49)
        Me.CRTBAR1.Name = "CRTBAR1"
        Me.CRTBAR1.Size = New System.Drawing.Size(552, 39)
        Me.CRTBAR1.TabIndex = 9
        '
        'f77VincProjPessoaImp
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BorderStyle = VBLibrary.VBRUN.FormBorderStyleConstants.FixedSingle
        Me.ClientSize = New System.Drawing.Size(552, 364)
        Me.Controls.Add(Me.CRTBAR1)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.frDiasLimite)
        Me.Controls.Add(Me.Frame5)
        Me.Controls.Add(Me.Frame4)
        Me.Controls.Add(Me.Frame3)
        Me.Controls.Add(Me.frRelat)
        Me.Controls.Add(Me.Frame2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(160, 95)
        Me.MaxButton = False
        Me.MDIChild = True
        Me.MinButton = False
        Me.MinimizeBox = False
        Me.Name = "f77VincProjPessoaImp"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Vinculação de Colaboradores a Projetos"
        Me.frDiasLimite.ResumeLayout(False)
        Me.frDiasLimite.PerformLayout()
        Me.Frame5.ResumeLayout(False)
        Me.Frame5.PerformLayout()
        Me.Frame4.ResumeLayout(False)
        Me.Frame3.ResumeLayout(False)
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Picture1.ResumeLayout(False)
        Me.Picture1.PerformLayout()
        Me.frRelat.ResumeLayout(False)
        Me.Frame2.ResumeLayout(False)
        CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
	Public WithEvents frDiasLimite As VBLibrary.VB6Frame
    Public WithEvents txDiasLimite As VBLibrary.VB6TextBox
    Public WithEvents Label4 As VBLibrary.VB6Label
    Public WithEvents Label1 As VBLibrary.VB6Label
    Public WithEvents Frame5 As VBLibrary.VB6Frame
    Public WithEvents txeCompetReferencia As VBLibrary.VB6MaskEdBox
    Public WithEvents Label3 As VBLibrary.VB6Label
    Public WithEvents Frame4 As VBLibrary.VB6Frame
    Public WithEvents chkLotVinc As VBLibrary.VB6CheckBox
    Public WithEvents Frame3 As VBLibrary.VB6Frame
    Public WithEvents lstTpPes As VBLibrary.VB6CheckedListBox
    Public WithEvents cmdSelTodos As VBLibrary.VB6CommandButton
    Public WithEvents cmdDesmTodos As VBLibrary.VB6CommandButton
    Public WithEvents Picture1 As VBLibrary.VB6PictureBox
    Public WithEvents Label96 As VBLibrary.VB6Label
    Public WithEvents lblTitulo As VBLibrary.VB6Label
    Public WithEvents frRelat As VBLibrary.VB6Frame
    Public WithEvents Frame2 As VBLibrary.VB6Frame
    Public WithEvents CRTBAR1 As CRToolBar80.CRTBAR
#End Region
End Class
