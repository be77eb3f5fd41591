<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f77RelacaoColaboradores
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponents()
		AddHandler SSTab1.Click, AddressOf SSTab1_Click
	End Sub
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub InitializeComponents()
		MyBase.ObjectIsInitializing = True
		InitializeComponent()
		opRel = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {opRel_002, opRel_001, opRel_000})
		ChkHabilitado = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CheckBox)(New VBLibrary.VB6CheckBox() {ChkHabilitado_000, ChkHabilitado_001, ChkHabilitado_002})
		Label4 = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)(New VBLibrary.VB6Label() {Label4_003, Label4_002, Label4_001, Label4_000})
		opQbrLT = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {opQbrLT_000, opQbrLT_001})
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
	Public opQbrLT As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
    Public opRel As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
    Public ChkHabilitado As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CheckBox)
    Public Label4 As VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f77RelacaoColaboradores))
        Me.frOpcQuebras = New VBLibrary.VB6Frame
        Me.chkQbrFilial = New VBLibrary.VB6CheckBox
        Me.chkQbrLot = New VBLibrary.VB6CheckBox
        Me.chkPagNova = New VBLibrary.VB6CheckBox
        Me.cmdSelTodos = New VBLibrary.VB6CommandButton
        Me.cmdDesmTodos = New VBLibrary.VB6CommandButton
        Me.Frame2 = New VBLibrary.VB6Frame
        Me.TxeCompetFunc = New VBLibrary.VB6MaskEdBox
        Me.VB6Label2 = New VBLibrary.VB6Label
        Me.chkAnaliticoDF = New VBLibrary.VB6CheckBox
        Me.opRel_002 = New VBLibrary.VB6OptionButton
        Me.chkAnaliticoMA = New VBLibrary.VB6CheckBox
        Me.chkCatSefip = New VBLibrary.VB6CheckBox
        Me.chkImpSalario = New VBLibrary.VB6CheckBox
        Me.opRel_001 = New VBLibrary.VB6OptionButton
        Me.opRel_000 = New VBLibrary.VB6OptionButton
        Me.txeCompet = New VBLibrary.VB6MaskEdBox
        Me.TxeCompetDef = New VBLibrary.VB6MaskEdBox
        Me.Label2 = New VBLibrary.VB6Label
        Me.Label1 = New VBLibrary.VB6Label
        Me.Picture1 = New VBLibrary.VB6PictureBox
        Me.lblTitulo = New VBLibrary.VB6Label
        Me.Label96 = New VBLibrary.VB6Label
        Me.CRTBAR1 = New CRToolBar80.CRTBAR
        Me.SSTab1 = New VBLibrary.VB6SSTab
        Me.SSTab1_TabPage0 = New System.Windows.Forms.TabPage
        Me.lstEmpresa = New VBLibrary.VB6CheckedListBox
        Me.Label77 = New VBLibrary.VB6Label
        Me.Label15 = New VBLibrary.VB6Label
        Me.LblLotacao = New VBLibrary.VB6Label
        Me.LblCargos = New VBLibrary.VB6Label
        Me.Label3 = New VBLibrary.VB6Label
        Me.SSTab1_TabPage1 = New System.Windows.Forms.TabPage
        Me.lstFilial = New VBLibrary.VB6CheckedListBox
        Me.Label4_000 = New VBLibrary.VB6Label
        Me.SSTab1_TabPage2 = New System.Windows.Forms.TabPage
        Me.Label4_001 = New VBLibrary.VB6Label
        Me.ChkHabilitado_000 = New VBLibrary.VB6CheckBox
        Me.lstLotac = New VBLibrary.VB6CheckedListBox
        Me.SSTab1_TabPage3 = New System.Windows.Forms.TabPage
        Me.lstCargo = New VBLibrary.VB6CheckedListBox
        Me.Label4_002 = New VBLibrary.VB6Label
        Me.ChkHabilitado_001 = New VBLibrary.VB6CheckBox
        Me.SSTab1_TabPage4 = New System.Windows.Forms.TabPage
        Me.lstGPS = New VBLibrary.VB6CheckedListBox
        Me.Label4_003 = New VBLibrary.VB6Label
        Me.ChkHabilitado_002 = New VBLibrary.VB6CheckBox
        Me.SSTab1_TabPage5 = New System.Windows.Forms.TabPage
        Me.lstTpPess = New VBLibrary.VB6CheckedListBox
        Me.Label9 = New VBLibrary.VB6Label
        Me.SSTab1_TabPage6 = New System.Windows.Forms.TabPage
        Me.lstTime = New VBLibrary.VB6CheckedListBox
        Me.VB6Label1 = New VBLibrary.VB6Label
        Me.frQbrLT = New VBLibrary.VB6Frame
        Me.opQbrLT_000 = New VBLibrary.VB6OptionButton
        Me.opQbrLT_001 = New VBLibrary.VB6OptionButton
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.frOpcQuebras.SuspendLayout()
        Me.Frame2.SuspendLayout()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Picture1.SuspendLayout()
        CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SSTab1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SSTab1.SuspendLayout()
        Me.SSTab1_TabPage0.SuspendLayout()
        Me.SSTab1_TabPage1.SuspendLayout()
        Me.SSTab1_TabPage2.SuspendLayout()
        Me.SSTab1_TabPage3.SuspendLayout()
        Me.SSTab1_TabPage4.SuspendLayout()
        Me.SSTab1_TabPage5.SuspendLayout()
        Me.SSTab1_TabPage6.SuspendLayout()
        Me.frQbrLT.SuspendLayout()
        Me.SuspendLayout()
        '
        'frOpcQuebras
        '
        Me.frOpcQuebras.BackColor = System.Drawing.SystemColors.Control
        Me.frOpcQuebras.Controls.Add(Me.chkQbrFilial)
        Me.frOpcQuebras.Controls.Add(Me.chkQbrLot)
        Me.frOpcQuebras.Controls.Add(Me.chkPagNova)
        Me.frOpcQuebras.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frOpcQuebras.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frOpcQuebras.Location = New System.Drawing.Point(432, 359)
        Me.frOpcQuebras.Name = "frOpcQuebras"
        Me.frOpcQuebras.Size = New System.Drawing.Size(192, 87)
        Me.frOpcQuebras.TabIndex = 37
        Me.frOpcQuebras.TabStop = False
        Me.frOpcQuebras.Text = "Quebras"
        '
        'chkQbrFilial
        '
        Me.chkQbrFilial.BackColor = System.Drawing.SystemColors.Control
        Me.chkQbrFilial.Enabled = False
        Me.chkQbrFilial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkQbrFilial.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkQbrFilial.Location = New System.Drawing.Point(19, 20)
        Me.chkQbrFilial.Name = "chkQbrFilial"
        Me.chkQbrFilial.Size = New System.Drawing.Size(116, 17)
        Me.chkQbrFilial.TabIndex = 40
        Me.chkQbrFilial.Text = "Quebra por Filial"
        Me.chkQbrFilial.UseVisualStyleBackColor = False
        '
        'chkQbrLot
        '
        Me.chkQbrLot.BackColor = System.Drawing.SystemColors.Control
        Me.chkQbrLot.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkQbrLot.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkQbrLot.Location = New System.Drawing.Point(19, 42)
        Me.chkQbrLot.Name = "chkQbrLot"
        Me.chkQbrLot.Size = New System.Drawing.Size(123, 17)
        Me.chkQbrLot.TabIndex = 39
        Me.chkQbrLot.Text = "Quebra por Lotação"
        Me.chkQbrLot.UseVisualStyleBackColor = False
        '
        'chkPagNova
        '
        Me.chkPagNova.BackColor = System.Drawing.SystemColors.Control
        Me.chkPagNova.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPagNova.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPagNova.Location = New System.Drawing.Point(19, 64)
        Me.chkPagNova.Name = "chkPagNova"
        Me.chkPagNova.Size = New System.Drawing.Size(117, 17)
        Me.chkPagNova.TabIndex = 38
        Me.chkPagNova.Text = "Página Nova"
        Me.chkPagNova.UseVisualStyleBackColor = False
        '
        'cmdSelTodos
        '
        Me.cmdSelTodos.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSelTodos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSelTodos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSelTodos.Location = New System.Drawing.Point(208, 399)
        Me.cmdSelTodos.Name = "cmdSelTodos"
        Me.cmdSelTodos.Size = New System.Drawing.Size(102, 23)
        Me.cmdSelTodos.TabIndex = 16
        Me.cmdSelTodos.Text = "&Seleciona Todos"
        Me.cmdSelTodos.UseVisualStyleBackColor = False
        '
        'cmdDesmTodos
        '
        Me.cmdDesmTodos.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDesmTodos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDesmTodos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDesmTodos.Location = New System.Drawing.Point(312, 399)
        Me.cmdDesmTodos.Name = "cmdDesmTodos"
        Me.cmdDesmTodos.Size = New System.Drawing.Size(102, 23)
        Me.cmdDesmTodos.TabIndex = 15
        Me.cmdDesmTodos.Text = "&Desmarca Todos"
        Me.cmdDesmTodos.UseVisualStyleBackColor = False
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.TxeCompetFunc)
        Me.Frame2.Controls.Add(Me.VB6Label2)
        Me.Frame2.Controls.Add(Me.chkAnaliticoDF)
        Me.Frame2.Controls.Add(Me.opRel_002)
        Me.Frame2.Controls.Add(Me.chkAnaliticoMA)
        Me.Frame2.Controls.Add(Me.chkCatSefip)
        Me.Frame2.Controls.Add(Me.chkImpSalario)
        Me.Frame2.Controls.Add(Me.opRel_001)
        Me.Frame2.Controls.Add(Me.opRel_000)
        Me.Frame2.Controls.Add(Me.txeCompet)
        Me.Frame2.Controls.Add(Me.TxeCompetDef)
        Me.Frame2.Controls.Add(Me.Label2)
        Me.Frame2.Controls.Add(Me.Label1)
        Me.Frame2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(432, 112)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Size = New System.Drawing.Size(305, 244)
        Me.Frame2.TabIndex = 4
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "Relatórios"
        '
        'TxeCompetFunc
        '
        Me.TxeCompetFunc.AllowPromptAsInput = False
        Me.TxeCompetFunc.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
        Me.TxeCompetFunc.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.TxeCompetFunc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxeCompetFunc.HidePromptOnLeave = True
        Me.TxeCompetFunc.Location = New System.Drawing.Point(188, 62)
        Me.TxeCompetFunc.Name = "TxeCompetFunc"
        Me.TxeCompetFunc.ResetOnPrompt = False
        Me.TxeCompetFunc.ResetOnSpace = False
        Me.TxeCompetFunc.Size = New System.Drawing.Size(70, 20)
        Me.TxeCompetFunc.TabIndex = 44
        Me.TxeCompetFunc.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'VB6Label2
        '
        Me.VB6Label2.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
        Me.VB6Label2.AutoSize = True
        Me.VB6Label2.BackColor = System.Drawing.SystemColors.Window
        Me.VB6Label2.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.VB6Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VB6Label2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VB6Label2.Location = New System.Drawing.Point(40, 64)
        Me.VB6Label2.Name = "VB6Label2"
        Me.VB6Label2.Size = New System.Drawing.Size(145, 13)
        Me.VB6Label2.TabIndex = 43
        Me.VB6Label2.Text = "Competência para Apuração:"
        '
        'chkAnaliticoDF
        '
        Me.chkAnaliticoDF.BackColor = System.Drawing.SystemColors.Control
        Me.chkAnaliticoDF.Enabled = False
        Me.chkAnaliticoDF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAnaliticoDF.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkAnaliticoDF.Location = New System.Drawing.Point(40, 195)
        Me.chkAnaliticoDF.Name = "chkAnaliticoDF"
        Me.chkAnaliticoDF.Size = New System.Drawing.Size(130, 17)
        Me.chkAnaliticoDF.TabIndex = 41
        Me.chkAnaliticoDF.Text = "Versão Analítica"
        Me.chkAnaliticoDF.UseVisualStyleBackColor = False
        '
        'opRel_002
        '
        Me.opRel_002.BackColor = System.Drawing.SystemColors.Control
        Me.opRel_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opRel_002.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opRel_002.Location = New System.Drawing.Point(16, 175)
        Me.opRel_002.Name = "opRel_002"
        Me.opRel_002.Size = New System.Drawing.Size(284, 17)
        Me.opRel_002.TabIndex = 12
        Me.opRel_002.TabStop = True
        Me.opRel_002.Text = "Relação de Colaboradores com Deficiência Física"
        Me.ToolTip1.SetToolTip(Me.opRel_002, "Apuração dos menores aprendizes conforme assinalamento no Cadastro de Cargos.")
        Me.opRel_002.UseVisualStyleBackColor = False
        '
        'chkAnaliticoMA
        '
        Me.chkAnaliticoMA.BackColor = System.Drawing.SystemColors.Control
        Me.chkAnaliticoMA.Enabled = False
        Me.chkAnaliticoMA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAnaliticoMA.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkAnaliticoMA.Location = New System.Drawing.Point(36, 127)
        Me.chkAnaliticoMA.Name = "chkAnaliticoMA"
        Me.chkAnaliticoMA.Size = New System.Drawing.Size(131, 16)
        Me.chkAnaliticoMA.TabIndex = 11
        Me.chkAnaliticoMA.Text = "Versão Analítica"
        Me.chkAnaliticoMA.UseVisualStyleBackColor = False
        '
        'chkCatSefip
        '
        Me.chkCatSefip.BackColor = System.Drawing.SystemColors.Control
        Me.chkCatSefip.Checked = True
        Me.chkCatSefip.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkCatSefip.Enabled = False
        Me.chkCatSefip.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCatSefip.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkCatSefip.Location = New System.Drawing.Point(36, 147)
        Me.chkCatSefip.Name = "chkCatSefip"
        Me.chkCatSefip.Size = New System.Drawing.Size(257, 17)
        Me.chkCatSefip.TabIndex = 10
        Me.chkCatSefip.Text = "Exclui Colaboradores da Categoria Sefip 04"
        Me.chkCatSefip.UseVisualStyleBackColor = False
        '
        'chkImpSalario
        '
        Me.chkImpSalario.BackColor = System.Drawing.SystemColors.Control
        Me.chkImpSalario.Checked = True
        Me.chkImpSalario.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkImpSalario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkImpSalario.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkImpSalario.Location = New System.Drawing.Point(36, 44)
        Me.chkImpSalario.Name = "chkImpSalario"
        Me.chkImpSalario.Size = New System.Drawing.Size(131, 17)
        Me.chkImpSalario.TabIndex = 7
        Me.chkImpSalario.Text = "Imprime Salário"
        Me.chkImpSalario.UseVisualStyleBackColor = False
        '
        'opRel_001
        '
        Me.opRel_001.BackColor = System.Drawing.SystemColors.Control
        Me.opRel_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opRel_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opRel_001.Location = New System.Drawing.Point(16, 87)
        Me.opRel_001.Name = "opRel_001"
        Me.opRel_001.Size = New System.Drawing.Size(188, 17)
        Me.opRel_001.TabIndex = 6
        Me.opRel_001.TabStop = True
        Me.opRel_001.Text = "Relação de Menores Aprendizes"
        Me.ToolTip1.SetToolTip(Me.opRel_001, "Apuração dos menores aprendizes conforme assinalamento no Cadastro de Cargos.")
        Me.opRel_001.UseVisualStyleBackColor = False
        '
        'opRel_000
        '
        Me.opRel_000.BackColor = System.Drawing.SystemColors.Control
        Me.opRel_000.Checked = True
        Me.opRel_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opRel_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opRel_000.Location = New System.Drawing.Point(16, 24)
        Me.opRel_000.Name = "opRel_000"
        Me.opRel_000.Size = New System.Drawing.Size(184, 17)
        Me.opRel_000.TabIndex = 5
        Me.opRel_000.TabStop = True
        Me.opRel_000.Text = "Relação de Colaboradores"
        Me.opRel_000.UseVisualStyleBackColor = False
        '
        'txeCompet
        '
        Me.txeCompet.AllowPromptAsInput = False
        Me.txeCompet.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
        Me.txeCompet.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeCompet.Enabled = False
        Me.txeCompet.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeCompet.HidePromptOnLeave = True
        Me.txeCompet.Location = New System.Drawing.Point(188, 108)
        Me.txeCompet.Name = "txeCompet"
        Me.txeCompet.ResetOnPrompt = False
        Me.txeCompet.ResetOnSpace = False
        Me.txeCompet.Size = New System.Drawing.Size(70, 20)
        Me.txeCompet.TabIndex = 8
        Me.txeCompet.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'TxeCompetDef
        '
        Me.TxeCompetDef.AllowPromptAsInput = False
        Me.TxeCompetDef.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
        Me.TxeCompetDef.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.TxeCompetDef.Enabled = False
        Me.TxeCompetDef.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxeCompetDef.HidePromptOnLeave = True
        Me.TxeCompetDef.Location = New System.Drawing.Point(188, 215)
        Me.TxeCompetDef.Name = "TxeCompetDef"
        Me.TxeCompetDef.ResetOnPrompt = False
        Me.TxeCompetDef.ResetOnSpace = False
        Me.TxeCompetDef.Size = New System.Drawing.Size(70, 20)
        Me.TxeCompetDef.TabIndex = 14
        Me.TxeCompetDef.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'Label2
        '
        Me.Label2.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.Window
        Me.Label2.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label2.Location = New System.Drawing.Point(40, 218)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(145, 13)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "Competência para Apuração:"
        '
        'Label1
        '
        Me.Label1.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Window
        Me.Label1.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label1.Location = New System.Drawing.Point(36, 110)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(145, 13)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Competência para Apuração:"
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
        Me.Picture1.Size = New System.Drawing.Size(746, 49)
        Me.Picture1.TabIndex = 0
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
        Me.lblTitulo.TabIndex = 1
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
        Me.Label96.Size = New System.Drawing.Size(193, 13)
        Me.Label96.TabIndex = 2
        Me.Label96.Text = "Emissão da Relação de Colaboradores."
        '
        'CRTBAR1
        '
        Me.CRTBAR1.Align = VBLibrary.VBRUN.AlignConstants.vbAlignTop
        Me.CRTBAR1.BackColor = System.Drawing.SystemColors.Control
        Me.CRTBAR1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CRTBAR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRTBAR1.Location = New System.Drawing.Point(0, 49)
        Me.CRTBAR1.Name = "CRTBAR1"
        Me.CRTBAR1.Size = New System.Drawing.Size(746, 39)
        Me.CRTBAR1.TabIndex = 3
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
        Me.SSTab1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1.ItemSize = New System.Drawing.Size(62, 20)
        Me.SSTab1.Location = New System.Drawing.Point(9, 96)
        Me.SSTab1.Multiline = True
        Me.SSTab1.Name = "SSTab1"
        Me.SSTab1.SelectedIndex = 0
        Me.SSTab1.ShowToolTips = True
        Me.SSTab1.Size = New System.Drawing.Size(417, 350)
        Me.SSTab1.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
        Me.SSTab1.Tab = 0
        Me.SSTab1.TabCaptionAlignment = System.Drawing.StringAlignment.Center
        Me.SSTab1.TabIndex = 17
        Me.SSTab1.TabMaxWidth = 0.0!
        '
        'SSTab1_TabPage0
        '
        Me.SSTab1_TabPage0.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab1_TabPage0.Controls.Add(Me.lstEmpresa)
        Me.SSTab1_TabPage0.Controls.Add(Me.Label77)
        Me.SSTab1_TabPage0.Controls.Add(Me.Label15)
        Me.SSTab1_TabPage0.Controls.Add(Me.LblLotacao)
        Me.SSTab1_TabPage0.Controls.Add(Me.LblCargos)
        Me.SSTab1_TabPage0.Controls.Add(Me.Label3)
        Me.SSTab1_TabPage0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1_TabPage0.Location = New System.Drawing.Point(4, 24)
        Me.SSTab1_TabPage0.Name = "SSTab1_TabPage0"
        Me.SSTab1_TabPage0.Size = New System.Drawing.Size(409, 322)
        Me.SSTab1_TabPage0.TabIndex = 0
        Me.SSTab1_TabPage0.Text = "Empresa"
        '
        'lstEmpresa
        '
        Me.lstEmpresa.CheckOnClick = True
        Me.lstEmpresa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstEmpresa.Location = New System.Drawing.Point(16, 28)
        Me.lstEmpresa.Name = "lstEmpresa"
        Me.lstEmpresa.Size = New System.Drawing.Size(385, 244)
        Me.lstEmpresa.TabIndex = 26
        '
        'Label77
        '
        Me.Label77.BackColor = System.Drawing.SystemColors.Control
        Me.Label77.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label77.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.ForeColor = System.Drawing.Color.Blue
        Me.Label77.Location = New System.Drawing.Point(13, 11)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(185, 17)
        Me.Label77.TabIndex = 28
        Me.Label77.Text = "Código - Descrição"
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.SystemColors.Control
        Me.Label15.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Blue
        Me.Label15.Location = New System.Drawing.Point(16, 12)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(185, 17)
        Me.Label15.TabIndex = 32
        Me.Label15.Text = "Empresa - Código - Descrição"
        '
        'LblLotacao
        '
        Me.LblLotacao.BackColor = System.Drawing.SystemColors.Control
        Me.LblLotacao.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.LblLotacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLotacao.ForeColor = System.Drawing.Color.Blue
        Me.LblLotacao.Location = New System.Drawing.Point(16, 12)
        Me.LblLotacao.Name = "LblLotacao"
        Me.LblLotacao.Size = New System.Drawing.Size(177, 17)
        Me.LblLotacao.TabIndex = 31
        Me.LblLotacao.Text = "Empresa - Código - Descrição"
        '
        'LblCargos
        '
        Me.LblCargos.BackColor = System.Drawing.SystemColors.Control
        Me.LblCargos.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.LblCargos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCargos.ForeColor = System.Drawing.Color.Blue
        Me.LblCargos.Location = New System.Drawing.Point(16, 12)
        Me.LblCargos.Name = "LblCargos"
        Me.LblCargos.Size = New System.Drawing.Size(177, 17)
        Me.LblCargos.TabIndex = 30
        Me.LblCargos.Text = "Empresa - Código - Descrição"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.Location = New System.Drawing.Point(16, 12)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(185, 17)
        Me.Label3.TabIndex = 29
        Me.Label3.Text = "Empresa - Código - Descrição"
        '
        'SSTab1_TabPage1
        '
        Me.SSTab1_TabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab1_TabPage1.Controls.Add(Me.lstFilial)
        Me.SSTab1_TabPage1.Controls.Add(Me.Label4_000)
        Me.SSTab1_TabPage1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1_TabPage1.Location = New System.Drawing.Point(4, 24)
        Me.SSTab1_TabPage1.Name = "SSTab1_TabPage1"
        Me.SSTab1_TabPage1.Size = New System.Drawing.Size(409, 322)
        Me.SSTab1_TabPage1.TabIndex = 1
        Me.SSTab1_TabPage1.Text = "Filial"
        '
        'lstFilial
        '
        Me.lstFilial.CheckOnClick = True
        Me.lstFilial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstFilial.Location = New System.Drawing.Point(16, 28)
        Me.lstFilial.Name = "lstFilial"
        Me.lstFilial.Size = New System.Drawing.Size(385, 244)
        Me.lstFilial.TabIndex = 25
        '
        'Label4_000
        '
        Me.Label4_000.AutoSize = True
        Me.Label4_000.BackColor = System.Drawing.SystemColors.Control
        Me.Label4_000.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label4_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4_000.ForeColor = System.Drawing.Color.Blue
        Me.Label4_000.Location = New System.Drawing.Point(13, 12)
        Me.Label4_000.Name = "Label4_000"
        Me.Label4_000.Size = New System.Drawing.Size(147, 13)
        Me.Label4_000.TabIndex = 33
        Me.Label4_000.Text = "Empresa - Código - Descrição"
        '
        'SSTab1_TabPage2
        '
        Me.SSTab1_TabPage2.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab1_TabPage2.Controls.Add(Me.Label4_001)
        Me.SSTab1_TabPage2.Controls.Add(Me.ChkHabilitado_000)
        Me.SSTab1_TabPage2.Controls.Add(Me.lstLotac)
        Me.SSTab1_TabPage2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1_TabPage2.Location = New System.Drawing.Point(4, 24)
        Me.SSTab1_TabPage2.Name = "SSTab1_TabPage2"
        Me.SSTab1_TabPage2.Size = New System.Drawing.Size(409, 322)
        Me.SSTab1_TabPage2.TabIndex = 2
        Me.SSTab1_TabPage2.Text = "Lotação"
        '
        'Label4_001
        '
        Me.Label4_001.AutoSize = True
        Me.Label4_001.BackColor = System.Drawing.SystemColors.Control
        Me.Label4_001.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label4_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4_001.ForeColor = System.Drawing.Color.Blue
        Me.Label4_001.Location = New System.Drawing.Point(13, 12)
        Me.Label4_001.Name = "Label4_001"
        Me.Label4_001.Size = New System.Drawing.Size(147, 13)
        Me.Label4_001.TabIndex = 34
        Me.Label4_001.Text = "Empresa - Código - Descrição"
        '
        'ChkHabilitado_000
        '
        Me.ChkHabilitado_000.BackColor = System.Drawing.SystemColors.Control
        Me.ChkHabilitado_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkHabilitado_000.ForeColor = System.Drawing.Color.Blue
        Me.ChkHabilitado_000.Location = New System.Drawing.Point(15, 280)
        Me.ChkHabilitado_000.Name = "ChkHabilitado_000"
        Me.ChkHabilitado_000.Size = New System.Drawing.Size(182, 16)
        Me.ChkHabilitado_000.TabIndex = 20
        Me.ChkHabilitado_000.Text = "Visualiza Lotações Desabilitadas"
        Me.ChkHabilitado_000.UseVisualStyleBackColor = False
        '
        'lstLotac
        '
        Me.lstLotac.CheckOnClick = True
        Me.lstLotac.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstLotac.Location = New System.Drawing.Point(16, 28)
        Me.lstLotac.Name = "lstLotac"
        Me.lstLotac.Size = New System.Drawing.Size(385, 244)
        Me.lstLotac.TabIndex = 24
        '
        'SSTab1_TabPage3
        '
        Me.SSTab1_TabPage3.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab1_TabPage3.Controls.Add(Me.lstCargo)
        Me.SSTab1_TabPage3.Controls.Add(Me.Label4_002)
        Me.SSTab1_TabPage3.Controls.Add(Me.ChkHabilitado_001)
        Me.SSTab1_TabPage3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1_TabPage3.Location = New System.Drawing.Point(4, 24)
        Me.SSTab1_TabPage3.Name = "SSTab1_TabPage3"
        Me.SSTab1_TabPage3.Size = New System.Drawing.Size(409, 322)
        Me.SSTab1_TabPage3.TabIndex = 3
        Me.SSTab1_TabPage3.Text = "Cargo"
        '
        'lstCargo
        '
        Me.lstCargo.CheckOnClick = True
        Me.lstCargo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstCargo.Location = New System.Drawing.Point(16, 28)
        Me.lstCargo.Name = "lstCargo"
        Me.lstCargo.Size = New System.Drawing.Size(385, 244)
        Me.lstCargo.TabIndex = 23
        '
        'Label4_002
        '
        Me.Label4_002.AutoSize = True
        Me.Label4_002.BackColor = System.Drawing.SystemColors.Control
        Me.Label4_002.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label4_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4_002.ForeColor = System.Drawing.Color.Blue
        Me.Label4_002.Location = New System.Drawing.Point(13, 12)
        Me.Label4_002.Name = "Label4_002"
        Me.Label4_002.Size = New System.Drawing.Size(147, 13)
        Me.Label4_002.TabIndex = 35
        Me.Label4_002.Text = "Empresa - Código - Descrição"
        '
        'ChkHabilitado_001
        '
        Me.ChkHabilitado_001.BackColor = System.Drawing.SystemColors.Control
        Me.ChkHabilitado_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkHabilitado_001.ForeColor = System.Drawing.Color.Blue
        Me.ChkHabilitado_001.Location = New System.Drawing.Point(16, 281)
        Me.ChkHabilitado_001.Name = "ChkHabilitado_001"
        Me.ChkHabilitado_001.Size = New System.Drawing.Size(172, 17)
        Me.ChkHabilitado_001.TabIndex = 19
        Me.ChkHabilitado_001.Text = "Visualiza Cargos Desabilitadas"
        Me.ChkHabilitado_001.UseVisualStyleBackColor = False
        '
        'SSTab1_TabPage4
        '
        Me.SSTab1_TabPage4.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab1_TabPage4.Controls.Add(Me.lstGPS)
        Me.SSTab1_TabPage4.Controls.Add(Me.Label4_003)
        Me.SSTab1_TabPage4.Controls.Add(Me.ChkHabilitado_002)
        Me.SSTab1_TabPage4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1_TabPage4.Location = New System.Drawing.Point(4, 24)
        Me.SSTab1_TabPage4.Name = "SSTab1_TabPage4"
        Me.SSTab1_TabPage4.Size = New System.Drawing.Size(409, 322)
        Me.SSTab1_TabPage4.TabIndex = 4
        Me.SSTab1_TabPage4.Text = "GPS"
        '
        'lstGPS
        '
        Me.lstGPS.CheckOnClick = True
        Me.lstGPS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstGPS.Location = New System.Drawing.Point(16, 28)
        Me.lstGPS.Name = "lstGPS"
        Me.lstGPS.Size = New System.Drawing.Size(385, 244)
        Me.lstGPS.TabIndex = 22
        '
        'Label4_003
        '
        Me.Label4_003.AutoSize = True
        Me.Label4_003.BackColor = System.Drawing.SystemColors.Control
        Me.Label4_003.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label4_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4_003.ForeColor = System.Drawing.Color.Blue
        Me.Label4_003.Location = New System.Drawing.Point(13, 12)
        Me.Label4_003.Name = "Label4_003"
        Me.Label4_003.Size = New System.Drawing.Size(147, 13)
        Me.Label4_003.TabIndex = 36
        Me.Label4_003.Text = "Empresa - Código - Descrição"
        '
        'ChkHabilitado_002
        '
        Me.ChkHabilitado_002.BackColor = System.Drawing.SystemColors.Control
        Me.ChkHabilitado_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkHabilitado_002.ForeColor = System.Drawing.Color.Blue
        Me.ChkHabilitado_002.Location = New System.Drawing.Point(16, 280)
        Me.ChkHabilitado_002.Name = "ChkHabilitado_002"
        Me.ChkHabilitado_002.Size = New System.Drawing.Size(169, 17)
        Me.ChkHabilitado_002.TabIndex = 18
        Me.ChkHabilitado_002.Text = "Visualiza GPS Desabilitadas"
        Me.ChkHabilitado_002.UseVisualStyleBackColor = False
        '
        'SSTab1_TabPage5
        '
        Me.SSTab1_TabPage5.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab1_TabPage5.Controls.Add(Me.lstTpPess)
        Me.SSTab1_TabPage5.Controls.Add(Me.Label9)
        Me.SSTab1_TabPage5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1_TabPage5.Location = New System.Drawing.Point(4, 24)
        Me.SSTab1_TabPage5.Name = "SSTab1_TabPage5"
        Me.SSTab1_TabPage5.Size = New System.Drawing.Size(409, 322)
        Me.SSTab1_TabPage5.TabIndex = 5
        Me.SSTab1_TabPage5.Text = "Tipo Pessoa"
        '
        'lstTpPess
        '
        Me.lstTpPess.CheckOnClick = True
        Me.lstTpPess.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstTpPess.Location = New System.Drawing.Point(16, 28)
        Me.lstTpPess.Name = "lstTpPess"
        Me.lstTpPess.Size = New System.Drawing.Size(385, 244)
        Me.lstTpPess.TabIndex = 21
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Blue
        Me.Label9.Location = New System.Drawing.Point(13, 12)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(185, 17)
        Me.Label9.TabIndex = 27
        Me.Label9.Text = "Código - Descrição"
        '
        'SSTab1_TabPage6
        '
        Me.SSTab1_TabPage6.Controls.Add(Me.lstTime)
        Me.SSTab1_TabPage6.Controls.Add(Me.VB6Label1)
        Me.SSTab1_TabPage6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.SSTab1_TabPage6.Location = New System.Drawing.Point(4, 24)
        Me.SSTab1_TabPage6.Name = "SSTab1_TabPage6"
        Me.SSTab1_TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.SSTab1_TabPage6.Size = New System.Drawing.Size(409, 322)
        Me.SSTab1_TabPage6.TabIndex = 6
        Me.SSTab1_TabPage6.Text = "Time"
        '
        'lstTime
        '
        Me.lstTime.CheckOnClick = True
        Me.lstTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstTime.Location = New System.Drawing.Point(16, 28)
        Me.lstTime.Name = "lstTime"
        Me.lstTime.Size = New System.Drawing.Size(385, 244)
        Me.lstTime.TabIndex = 29
        '
        'VB6Label1
        '
        Me.VB6Label1.BackColor = System.Drawing.SystemColors.Control
        Me.VB6Label1.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.VB6Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VB6Label1.ForeColor = System.Drawing.Color.Blue
        Me.VB6Label1.Location = New System.Drawing.Point(13, 12)
        Me.VB6Label1.Name = "VB6Label1"
        Me.VB6Label1.Size = New System.Drawing.Size(185, 17)
        Me.VB6Label1.TabIndex = 28
        Me.VB6Label1.Text = "Código - Descrição"
        '
        'frQbrLT
        '
        Me.frQbrLT.BackColor = System.Drawing.SystemColors.Control
        Me.frQbrLT.Controls.Add(Me.opQbrLT_000)
        Me.frQbrLT.Controls.Add(Me.opQbrLT_001)
        Me.frQbrLT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frQbrLT.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frQbrLT.Location = New System.Drawing.Point(636, 360)
        Me.frQbrLT.Name = "frQbrLT"
        Me.frQbrLT.Size = New System.Drawing.Size(100, 86)
        Me.frQbrLT.TabIndex = 489
        Me.frQbrLT.TabStop = False
        Me.frQbrLT.Text = "Quebra"
        '
        'opQbrLT_000
        '
        Me.opQbrLT_000.BackColor = System.Drawing.SystemColors.Control
        Me.opQbrLT_000.Checked = True
        Me.opQbrLT_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opQbrLT_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opQbrLT_000.Location = New System.Drawing.Point(14, 28)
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
        Me.opQbrLT_001.Location = New System.Drawing.Point(14, 54)
        Me.opQbrLT_001.Name = "opQbrLT_001"
        Me.opQbrLT_001.Size = New System.Drawing.Size(50, 16)
        Me.opQbrLT_001.TabIndex = 453
        Me.opQbrLT_001.Text = "Time"
        Me.opQbrLT_001.UseVisualStyleBackColor = False
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(61, 4)
        '
        'f77RelacaoColaboradores
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BorderStyle = VBLibrary.VBRUN.FormBorderStyleConstants.FixedSingle
        Me.ClientSize = New System.Drawing.Size(746, 473)
        Me.Controls.Add(Me.frQbrLT)
        Me.Controls.Add(Me.CRTBAR1)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.frOpcQuebras)
        Me.Controls.Add(Me.cmdSelTodos)
        Me.Controls.Add(Me.cmdDesmTodos)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.SSTab1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(139, 65)
        Me.MaxButton = False
        Me.MDIChild = True
        Me.Name = "f77RelacaoColaboradores"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Relação de Colaboradores/Menores Aprendizes/Deficientes"
        Me.frOpcQuebras.ResumeLayout(False)
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Picture1.ResumeLayout(False)
        Me.Picture1.PerformLayout()
        CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SSTab1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SSTab1.ResumeLayout(False)
        Me.SSTab1_TabPage0.ResumeLayout(False)
        Me.SSTab1_TabPage1.ResumeLayout(False)
        Me.SSTab1_TabPage1.PerformLayout()
        Me.SSTab1_TabPage2.ResumeLayout(False)
        Me.SSTab1_TabPage2.PerformLayout()
        Me.SSTab1_TabPage3.ResumeLayout(False)
        Me.SSTab1_TabPage3.PerformLayout()
        Me.SSTab1_TabPage4.ResumeLayout(False)
        Me.SSTab1_TabPage4.PerformLayout()
        Me.SSTab1_TabPage5.ResumeLayout(False)
        Me.SSTab1_TabPage6.ResumeLayout(False)
        Me.frQbrLT.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents frOpcQuebras As VBLibrary.VB6Frame
    Public WithEvents chkQbrFilial As VBLibrary.VB6CheckBox
    Public WithEvents chkQbrLot As VBLibrary.VB6CheckBox
    Public WithEvents chkPagNova As VBLibrary.VB6CheckBox
    Public WithEvents cmdSelTodos As VBLibrary.VB6CommandButton
    Public WithEvents cmdDesmTodos As VBLibrary.VB6CommandButton
    Public WithEvents Frame2 As VBLibrary.VB6Frame
    Public WithEvents chkAnaliticoDF As VBLibrary.VB6CheckBox
    Public WithEvents opRel_002 As VBLibrary.VB6OptionButton
    Public WithEvents chkAnaliticoMA As VBLibrary.VB6CheckBox
    Public WithEvents chkCatSefip As VBLibrary.VB6CheckBox
    Public WithEvents chkImpSalario As VBLibrary.VB6CheckBox
    Public WithEvents opRel_001 As VBLibrary.VB6OptionButton
    Public WithEvents opRel_000 As VBLibrary.VB6OptionButton
    Public WithEvents txeCompet As VBLibrary.VB6MaskEdBox
    Public WithEvents TxeCompetDef As VBLibrary.VB6MaskEdBox
    Public WithEvents Label2 As VBLibrary.VB6Label
    Public WithEvents Label1 As VBLibrary.VB6Label
    Public WithEvents Picture1 As VBLibrary.VB6PictureBox
    Public WithEvents Label96 As VBLibrary.VB6Label
    Public WithEvents lblTitulo As VBLibrary.VB6Label
    Public WithEvents CRTBAR1 As CRToolBar80.CRTBAR
    Public WithEvents SSTab1 As VBLibrary.VB6SSTab
    Public WithEvents SSTab1_TabPage0 As System.Windows.Forms.TabPage
    Public WithEvents lstEmpresa As VBLibrary.VB6CheckedListBox
    Public WithEvents Label77 As VBLibrary.VB6Label
    Public WithEvents Label15 As VBLibrary.VB6Label
    Public WithEvents LblLotacao As VBLibrary.VB6Label
    Public WithEvents LblCargos As VBLibrary.VB6Label
    Public WithEvents Label3 As VBLibrary.VB6Label
    Public WithEvents SSTab1_TabPage1 As System.Windows.Forms.TabPage
    Public WithEvents lstFilial As VBLibrary.VB6CheckedListBox
    Public WithEvents Label4_000 As VBLibrary.VB6Label
    Public WithEvents SSTab1_TabPage2 As System.Windows.Forms.TabPage
    Public WithEvents Label4_001 As VBLibrary.VB6Label
    Public WithEvents ChkHabilitado_000 As VBLibrary.VB6CheckBox
    Public WithEvents lstLotac As VBLibrary.VB6CheckedListBox
    Public WithEvents SSTab1_TabPage3 As System.Windows.Forms.TabPage
    Public WithEvents Label4_002 As VBLibrary.VB6Label
    Public WithEvents ChkHabilitado_001 As VBLibrary.VB6CheckBox
    Public WithEvents lstCargo As VBLibrary.VB6CheckedListBox
    Public WithEvents SSTab1_TabPage4 As System.Windows.Forms.TabPage
    Public WithEvents Label4_003 As VBLibrary.VB6Label
    Public WithEvents ChkHabilitado_002 As VBLibrary.VB6CheckBox
    Public WithEvents lstGPS As VBLibrary.VB6CheckedListBox
    Public WithEvents SSTab1_TabPage5 As System.Windows.Forms.TabPage
    Public WithEvents lstTpPess As VBLibrary.VB6CheckedListBox
    Public WithEvents Label9 As VBLibrary.VB6Label
    Public WithEvents frQbrLT As VBLibrary.VB6Frame
    Public WithEvents opQbrLT_000 As VBLibrary.VB6OptionButton
    Public WithEvents opQbrLT_001 As VBLibrary.VB6OptionButton
    Friend WithEvents SSTab1_TabPage6 As System.Windows.Forms.TabPage
    Public WithEvents lstTime As VBLibrary.VB6CheckedListBox
    Public WithEvents VB6Label1 As VBLibrary.VB6Label
    Public WithEvents TxeCompetFunc As VBLibrary.VB6MaskEdBox
    Public WithEvents VB6Label2 As VBLibrary.VB6Label
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
#End Region
End Class
