<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fEtqCPonto
#Region "Windows Form Designer generated code "
    Public mskDataPeriodo As Global.VBLibrary.VB6ControlArray(Of Global.VBLibrary.VB6MaskEdBox)
    Public opOrdEmissao As Global.VBLibrary.VB6ControlArray(Of Global.VBLibrary.VB6OptionButton)
    Public opImp As Global.VBLibrary.VB6ControlArray(Of Global.VBLibrary.VB6OptionButton)
    Public optOpc As Global.VBLibrary.VB6ControlArray(Of Global.VBLibrary.VB6OptionButton)
    'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fEtqCPonto))
        Me.fraPeriodoCompetencia = New Global.VBLibrary.VB6Frame()
        Me.mskDataPeriodo_000 = New Global.VBLibrary.VB6MaskEdBox()
        Me.mskDataPeriodo_001 = New Global.VBLibrary.VB6MaskEdBox()
        Me.lblDataFim = New Global.VBLibrary.VB6Label()
        Me.lblDataIni = New Global.VBLibrary.VB6Label()
        Me.PL1 = New Global.CRPLst80.PL()
        Me.Frame5 = New Global.VBLibrary.VB6Frame()
        Me.opOrdEmissao_001 = New Global.VBLibrary.VB6OptionButton()
        Me.opOrdEmissao_000 = New Global.VBLibrary.VB6OptionButton()
        Me.Frame4 = New Global.VBLibrary.VB6Frame()
        Me.opImp_001 = New Global.VBLibrary.VB6OptionButton()
        Me.opImp_000 = New Global.VBLibrary.VB6OptionButton()
        Me.Picture1 = New Global.VBLibrary.VB6PictureBox()
        Me.lblTitulo = New Global.VBLibrary.VB6Label()
        Me.Label96 = New Global.VBLibrary.VB6Label()
        Me.Frame3 = New Global.VBLibrary.VB6Frame()
        Me.cmdDesmTodos = New Global.VBLibrary.VB6CommandButton()
        Me.cmdSelTodos = New Global.VBLibrary.VB6CommandButton()
        Me.lstTpPes = New Global.VBLibrary.VB6ListBox()
        Me.Frame2 = New Global.VBLibrary.VB6Frame()
        Me.fraIndividual = New Global.VBLibrary.VB6Frame()
        Me.CRMATR1 = New Global.CRSelMat80.CRMATR()
        Me.optOpc_004 = New Global.VBLibrary.VB6OptionButton()
        Me.cbFilial = New Global.VBLibrary.VB6ComboBox()
        Me.cmdPLst = New Global.VBLibrary.VB6CommandButton()
        Me.txNomeLotacao = New Global.VBLibrary.VB6TextBox()
        Me.optOpc_003 = New Global.VBLibrary.VB6OptionButton()
        Me.optOpc_002 = New Global.VBLibrary.VB6OptionButton()
        Me.optOpc_001 = New Global.VBLibrary.VB6OptionButton()
        Me.Frame1 = New Global.VBLibrary.VB6Frame()
        Me.txDiaSem = New Global.VBLibrary.VB6TextBox()
        Me.Label1 = New Global.VBLibrary.VB6Label()
        Me.Label4 = New Global.VBLibrary.VB6Label()
        Me.mskCompetencia = New Global.VBLibrary.VB6MaskEdBox()
        Me.CRTBAR1 = New Global.CRToolBar80.CRTBAR()
        Me.Label6 = New Global.VBLibrary.VB6Label()
        Me.fraPeriodoCompetencia.SuspendLayout()
        CType(Me.PL1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame5.SuspendLayout()
        Me.Frame4.SuspendLayout()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Picture1.SuspendLayout()
        Me.Frame3.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.fraIndividual.SuspendLayout()
        CType(Me.CRMATR1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame1.SuspendLayout()
        CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'fraPeriodoCompetencia
        '
        Me.fraPeriodoCompetencia.BackColor = System.Drawing.SystemColors.Control
        Me.fraPeriodoCompetencia.Controls.Add(Me.mskDataPeriodo_000)
        Me.fraPeriodoCompetencia.Controls.Add(Me.mskDataPeriodo_001)
        Me.fraPeriodoCompetencia.Controls.Add(Me.lblDataFim)
        Me.fraPeriodoCompetencia.Controls.Add(Me.lblDataIni)
        Me.fraPeriodoCompetencia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraPeriodoCompetencia.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraPeriodoCompetencia.Location = New System.Drawing.Point(570, 97)
        Me.fraPeriodoCompetencia.Name = "fraPeriodoCompetencia"
        Me.fraPeriodoCompetencia.Size = New System.Drawing.Size(233, 49)
        Me.fraPeriodoCompetencia.TabIndex = 26
        Me.fraPeriodoCompetencia.TabStop = False
        Me.fraPeriodoCompetencia.Text = "Período de Competência"
        '
        'mskDataPeriodo_000
        '
        Me.mskDataPeriodo_000.AllowPromptAsInput = False
        Me.mskDataPeriodo_000.ClipMode = Global.VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
        Me.mskDataPeriodo_000.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.mskDataPeriodo_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mskDataPeriodo_000.HidePromptOnLeave = True
        Me.mskDataPeriodo_000.Location = New System.Drawing.Point(40, 20)
        Me.mskDataPeriodo_000.Mask = "##/##/####"
        Me.mskDataPeriodo_000.Name = "mskDataPeriodo_000"
        Me.mskDataPeriodo_000.ResetOnPrompt = False
        Me.mskDataPeriodo_000.ResetOnSpace = False
        Me.mskDataPeriodo_000.Size = New System.Drawing.Size(70, 20)
        Me.mskDataPeriodo_000.TabIndex = 28
        Me.mskDataPeriodo_000.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'mskDataPeriodo_001
        '
        Me.mskDataPeriodo_001.AllowPromptAsInput = False
        Me.mskDataPeriodo_001.ClipMode = Global.VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
        Me.mskDataPeriodo_001.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.mskDataPeriodo_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mskDataPeriodo_001.HidePromptOnLeave = True
        Me.mskDataPeriodo_001.Location = New System.Drawing.Point(152, 20)
        Me.mskDataPeriodo_001.Mask = "##/##/####"
        Me.mskDataPeriodo_001.Name = "mskDataPeriodo_001"
        Me.mskDataPeriodo_001.ResetOnPrompt = False
        Me.mskDataPeriodo_001.ResetOnSpace = False
        Me.mskDataPeriodo_001.Size = New System.Drawing.Size(70, 20)
        Me.mskDataPeriodo_001.TabIndex = 29
        Me.mskDataPeriodo_001.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'lblDataFim
        '
        Me.lblDataFim.AutoSize = True
        Me.lblDataFim.BackColor = System.Drawing.SystemColors.Control
        Me.lblDataFim.BackStyle = Global.VBLibrary.VB6BackStyleConstants.Transparent
        Me.lblDataFim.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataFim.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDataFim.Location = New System.Drawing.Point(125, 23)
        Me.lblDataFim.Name = "lblDataFim"
        Me.lblDataFim.Size = New System.Drawing.Size(23, 13)
        Me.lblDataFim.TabIndex = 30
        Me.lblDataFim.Text = "Fim"
        '
        'lblDataIni
        '
        Me.lblDataIni.AutoSize = True
        Me.lblDataIni.BackColor = System.Drawing.SystemColors.Control
        Me.lblDataIni.BackStyle = Global.VBLibrary.VB6BackStyleConstants.Transparent
        Me.lblDataIni.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataIni.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDataIni.Location = New System.Drawing.Point(4, 23)
        Me.lblDataIni.Name = "lblDataIni"
        Me.lblDataIni.Size = New System.Drawing.Size(32, 13)
        Me.lblDataIni.TabIndex = 27
        Me.lblDataIni.Text = "Inicio"
        '
        'PL1
        '
        Me.PL1.BackColor = System.Drawing.SystemColors.Control
        Me.PL1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PL1.InvisibleAtRuntime = True
        Me.PL1.KeyPreview = True
        Me.PL1.Location = New System.Drawing.Point(676, 187)
        Me.PL1.Name = "PL1"
        Me.PL1.Size = New System.Drawing.Size(22, 22)
        Me.PL1.TabIndex = 27
        '
        'Frame5
        '
        Me.Frame5.BackColor = System.Drawing.SystemColors.Control
        Me.Frame5.Controls.Add(Me.opOrdEmissao_001)
        Me.Frame5.Controls.Add(Me.opOrdEmissao_000)
        Me.Frame5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame5.Location = New System.Drawing.Point(202, 97)
        Me.Frame5.Name = "Frame5"
        Me.Frame5.Size = New System.Drawing.Size(245, 37)
        Me.Frame5.TabIndex = 22
        Me.Frame5.TabStop = False
        Me.Frame5.Text = "Ordem de Emissão"
        '
        'opOrdEmissao_001
        '
        Me.opOrdEmissao_001.BackColor = System.Drawing.SystemColors.Control
        Me.opOrdEmissao_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opOrdEmissao_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opOrdEmissao_001.Location = New System.Drawing.Point(107, 16)
        Me.opOrdEmissao_001.Name = "opOrdEmissao_001"
        Me.opOrdEmissao_001.Size = New System.Drawing.Size(133, 17)
        Me.opOrdEmissao_001.TabIndex = 24
        Me.opOrdEmissao_001.TabStop = True
        Me.opOrdEmissao_001.Text = "Filial/Lotação/Nome"
        Me.opOrdEmissao_001.UseVisualStyleBackColor = False
        '
        'opOrdEmissao_000
        '
        Me.opOrdEmissao_000.BackColor = System.Drawing.SystemColors.Control
        Me.opOrdEmissao_000.Checked = True
        Me.opOrdEmissao_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opOrdEmissao_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opOrdEmissao_000.Location = New System.Drawing.Point(7, 16)
        Me.opOrdEmissao_000.Name = "opOrdEmissao_000"
        Me.opOrdEmissao_000.Size = New System.Drawing.Size(90, 17)
        Me.opOrdEmissao_000.TabIndex = 23
        Me.opOrdEmissao_000.TabStop = True
        Me.opOrdEmissao_000.Text = "Filial/Nome"
        Me.opOrdEmissao_000.UseVisualStyleBackColor = False
        '
        'Frame4
        '
        Me.Frame4.BackColor = System.Drawing.SystemColors.Control
        Me.Frame4.Controls.Add(Me.opImp_001)
        Me.Frame4.Controls.Add(Me.opImp_000)
        Me.Frame4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame4.Location = New System.Drawing.Point(8, 97)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.Size = New System.Drawing.Size(184, 37)
        Me.Frame4.TabIndex = 19
        Me.Frame4.TabStop = False
        Me.Frame4.Text = "Impressora"
        '
        'opImp_001
        '
        Me.opImp_001.BackColor = System.Drawing.SystemColors.Control
        Me.opImp_001.Checked = True
        Me.opImp_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opImp_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opImp_001.Location = New System.Drawing.Point(82, 16)
        Me.opImp_001.Name = "opImp_001"
        Me.opImp_001.Size = New System.Drawing.Size(96, 17)
        Me.opImp_001.TabIndex = 21
        Me.opImp_001.TabStop = True
        Me.opImp_001.Text = "Laser/Deskjet"
        Me.ToolTip1.SetToolTip(Me.opImp_001, "Modelo Pimaco 8099-F")
        Me.opImp_001.UseVisualStyleBackColor = False
        '
        'opImp_000
        '
        Me.opImp_000.BackColor = System.Drawing.SystemColors.Control
        Me.opImp_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opImp_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opImp_000.Location = New System.Drawing.Point(6, 16)
        Me.opImp_000.Name = "opImp_000"
        Me.opImp_000.Size = New System.Drawing.Size(72, 17)
        Me.opImp_000.TabIndex = 20
        Me.opImp_000.TabStop = True
        Me.opImp_000.Text = "Matricial"
        Me.opImp_000.UseVisualStyleBackColor = False
        '
        'Picture1
        '
        Me.Picture1.AutoSize = True
        Me.Picture1.BackColor = System.Drawing.SystemColors.Window
        Me.Picture1.BorderStyle = Global.VBLibrary.VB6BorderStyleConstants.FixedSingle
        Me.Picture1.Controls.Add(Me.lblTitulo)
        Me.Picture1.Controls.Add(Me.Label96)
        Me.Picture1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Picture1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(0, 0)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.Size = New System.Drawing.Size(811, 49)
        Me.Picture1.TabIndex = 16
        '
        'lblTitulo
        '
        Me.lblTitulo.AutoSize = True
        Me.lblTitulo.BackColor = System.Drawing.SystemColors.Control
        Me.lblTitulo.BackStyle = Global.VBLibrary.VB6BackStyleConstants.Transparent
        Me.lblTitulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitulo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTitulo.Location = New System.Drawing.Point(8, 4)
        Me.lblTitulo.Name = "lblTitulo"
        Me.lblTitulo.Size = New System.Drawing.Size(64, 13)
        Me.lblTitulo.TabIndex = 18
        Me.lblTitulo.Text = "Impressão"
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.BackColor = System.Drawing.SystemColors.Control
        Me.Label96.BackStyle = Global.VBLibrary.VB6BackStyleConstants.Transparent
        Me.Label96.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label96.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label96.Location = New System.Drawing.Point(28, 24)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(196, 13)
        Me.Label96.TabIndex = 17
        Me.Label96.Text = "Emissão das Etiquetas de Cartão Ponto."
        '
        'Frame3
        '
        Me.Frame3.BackColor = System.Drawing.SystemColors.Control
        Me.Frame3.Controls.Add(Me.cmdDesmTodos)
        Me.Frame3.Controls.Add(Me.cmdSelTodos)
        Me.Frame3.Controls.Add(Me.lstTpPes)
        Me.Frame3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame3.Location = New System.Drawing.Point(8, 147)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.Size = New System.Drawing.Size(795, 181)
        Me.Frame3.TabIndex = 9
        Me.Frame3.TabStop = False
        Me.Frame3.Text = "Seleção de Tipos de Pessoa"
        '
        'cmdDesmTodos
        '
        Me.cmdDesmTodos.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDesmTodos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDesmTodos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDesmTodos.Location = New System.Drawing.Point(576, 148)
        Me.cmdDesmTodos.Name = "cmdDesmTodos"
        Me.cmdDesmTodos.Size = New System.Drawing.Size(100, 21)
        Me.cmdDesmTodos.TabIndex = 12
        Me.cmdDesmTodos.Text = "&Desmarca Todos"
        Me.cmdDesmTodos.UseVisualStyleBackColor = False
        '
        'cmdSelTodos
        '
        Me.cmdSelTodos.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSelTodos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSelTodos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSelTodos.Location = New System.Drawing.Point(679, 148)
        Me.cmdSelTodos.Name = "cmdSelTodos"
        Me.cmdSelTodos.Size = New System.Drawing.Size(100, 21)
        Me.cmdSelTodos.TabIndex = 11
        Me.cmdSelTodos.Text = "&Seleciona Todos"
        Me.cmdSelTodos.UseVisualStyleBackColor = False
        '
        'lstTpPes
        '
        Me.lstTpPes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstTpPes.Location = New System.Drawing.Point(16, 20)
        Me.lstTpPes.Name = "lstTpPes"
        Me.lstTpPes.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.lstTpPes.Size = New System.Drawing.Size(763, 121)
        Me.lstTpPes.Sorted = True
        Me.lstTpPes.TabIndex = 10
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.fraIndividual)
        Me.Frame2.Controls.Add(Me.optOpc_004)
        Me.Frame2.Controls.Add(Me.cbFilial)
        Me.Frame2.Controls.Add(Me.cmdPLst)
        Me.Frame2.Controls.Add(Me.txNomeLotacao)
        Me.Frame2.Controls.Add(Me.optOpc_003)
        Me.Frame2.Controls.Add(Me.optOpc_002)
        Me.Frame2.Controls.Add(Me.optOpc_001)
        Me.Frame2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(8, 340)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Size = New System.Drawing.Size(795, 207)
        Me.Frame2.TabIndex = 6
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "Opções de Emissão"
        '
        'fraIndividual
        '
        Me.fraIndividual.BackColor = System.Drawing.SystemColors.Control
        Me.fraIndividual.Controls.Add(Me.CRMATR1)
        Me.fraIndividual.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraIndividual.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraIndividual.Location = New System.Drawing.Point(132, 99)
        Me.fraIndividual.Name = "fraIndividual"
        Me.fraIndividual.Size = New System.Drawing.Size(651, 97)
        Me.fraIndividual.TabIndex = 33
        Me.fraIndividual.TabStop = False
        '
        'CRMATR1
        '
        Me.CRMATR1.BackColor = System.Drawing.SystemColors.Control
        Me.CRMATR1.BackStyle = Global.VBLibrary.VB6BackStyleConstants.Transparent
        Me.CRMATR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRMATR1.Location = New System.Drawing.Point(8, 13)
        Me.CRMATR1.MaximumSize = New System.Drawing.Size(694, 98)
        Me.CRMATR1.MinimumSize = New System.Drawing.Size(414, 76)
        Me.CRMATR1.Name = "CRMATR1"
        Me.CRMATR1.ScaleMode = Global.VBLibrary.VBRUN.ScaleModeConstants.vbPixels
        Me.CRMATR1.Size = New System.Drawing.Size(634, 76)
        Me.CRMATR1.TabIndex = 34
        '
        'optOpc_004
        '
        Me.optOpc_004.AutoSize = True
        Me.optOpc_004.BackColor = System.Drawing.SystemColors.Control
        Me.optOpc_004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optOpc_004.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optOpc_004.Location = New System.Drawing.Point(12, 141)
        Me.optOpc_004.Name = "optOpc_004"
        Me.optOpc_004.Size = New System.Drawing.Size(78, 17)
        Me.optOpc_004.TabIndex = 32
        Me.optOpc_004.TabStop = True
        Me.optOpc_004.Text = "Indivividual"
        Me.optOpc_004.UseVisualStyleBackColor = False
        '
        'cbFilial
        '
        Me.cbFilial.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbFilial.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbFilial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFilial.Location = New System.Drawing.Point(132, 45)
        Me.cbFilial.Name = "cbFilial"
        Me.cbFilial.Size = New System.Drawing.Size(85, 21)
        Me.cbFilial.Style = Global.VBLibrary.VBRUN.ComboBoxConstants.vbComboDropdownList
        Me.cbFilial.TabIndex = 31
        '
        'cmdPLst
        '
        Me.cmdPLst.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPLst.DisabledPicture = CType(resources.GetObject("cmdPLst.DisabledPicture"), System.Drawing.Image)
        Me.cmdPLst.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPLst.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPLst.Location = New System.Drawing.Point(380, 71)
        Me.cmdPLst.Name = "cmdPLst"
        Me.cmdPLst.Picture = CType(resources.GetObject("cmdPLst.Picture"), System.Drawing.Image)
        Me.cmdPLst.Size = New System.Drawing.Size(26, 23)
        Me.cmdPLst.TabIndex = 15
        Me.cmdPLst.Text = "..."
        Me.cmdPLst.UseVisualStyleBackColor = False
        '
        'txNomeLotacao
        '
        Me.txNomeLotacao.Enabled = False
        Me.txNomeLotacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txNomeLotacao.Location = New System.Drawing.Point(132, 72)
        Me.txNomeLotacao.Name = "txNomeLotacao"
        Me.txNomeLotacao.Size = New System.Drawing.Size(245, 20)
        Me.txNomeLotacao.TabIndex = 14
        '
        'optOpc_003
        '
        Me.optOpc_003.AutoSize = True
        Me.optOpc_003.BackColor = System.Drawing.SystemColors.Control
        Me.optOpc_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optOpc_003.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optOpc_003.Location = New System.Drawing.Point(12, 74)
        Me.optOpc_003.Name = "optOpc_003"
        Me.optOpc_003.Size = New System.Drawing.Size(118, 17)
        Me.optOpc_003.TabIndex = 13
        Me.optOpc_003.TabStop = True
        Me.optOpc_003.Text = "Lotação Específica"
        Me.optOpc_003.UseVisualStyleBackColor = False
        '
        'optOpc_002
        '
        Me.optOpc_002.AutoSize = True
        Me.optOpc_002.BackColor = System.Drawing.SystemColors.Control
        Me.optOpc_002.Checked = True
        Me.optOpc_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optOpc_002.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optOpc_002.Location = New System.Drawing.Point(12, 46)
        Me.optOpc_002.Name = "optOpc_002"
        Me.optOpc_002.Size = New System.Drawing.Size(99, 17)
        Me.optOpc_002.TabIndex = 8
        Me.optOpc_002.TabStop = True
        Me.optOpc_002.Text = "Filial Específica"
        Me.optOpc_002.UseVisualStyleBackColor = False
        '
        'optOpc_001
        '
        Me.optOpc_001.AutoSize = True
        Me.optOpc_001.BackColor = System.Drawing.SystemColors.Control
        Me.optOpc_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optOpc_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optOpc_001.Location = New System.Drawing.Point(12, 20)
        Me.optOpc_001.Name = "optOpc_001"
        Me.optOpc_001.Size = New System.Drawing.Size(66, 17)
        Me.optOpc_001.TabIndex = 7
        Me.optOpc_001.TabStop = True
        Me.optOpc_001.Text = "&Empresa"
        Me.optOpc_001.UseVisualStyleBackColor = False
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.txDiaSem)
        Me.Frame1.Controls.Add(Me.Label1)
        Me.Frame1.Controls.Add(Me.Label4)
        Me.Frame1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(8, 560)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Size = New System.Drawing.Size(547, 41)
        Me.Frame1.TabIndex = 2
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Horário/dia"
        '
        'txDiaSem
        '
        Me.txDiaSem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txDiaSem.Location = New System.Drawing.Point(404, 13)
        Me.txDiaSem.MaxLength = 1
        Me.txDiaSem.Name = "txDiaSem"
        Me.txDiaSem.Size = New System.Drawing.Size(25, 20)
        Me.txDiaSem.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.Appearance = Global.VBLibrary.VB6AppearanceConstants.vb2D
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Window
        Me.Label1.BackStyle = Global.VBLibrary.VB6BackStyleConstants.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(1, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(392, 13)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Informe o dia da semana do Cadastro de Horários que representa a jornada diária:"
        '
        'Label4
        '
        Me.Label4.Appearance = Global.VBLibrary.VB6AppearanceConstants.vb2D
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.SystemColors.Window
        Me.Label4.BackStyle = Global.VBLibrary.VB6BackStyleConstants.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.Location = New System.Drawing.Point(436, 17)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(99, 13)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "(1-Dom 2-Seg, etc.)"
        '
        'mskCompetencia
        '
        Me.mskCompetencia.AllowPromptAsInput = False
        Me.mskCompetencia.ClipMode = Global.VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
        Me.mskCompetencia.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.mskCompetencia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mskCompetencia.HidePromptOnLeave = True
        Me.mskCompetencia.Location = New System.Drawing.Point(480, 113)
        Me.mskCompetencia.Mask = "9999/99"
        Me.mskCompetencia.Name = "mskCompetencia"
        Me.mskCompetencia.ResetOnPrompt = False
        Me.mskCompetencia.ResetOnSpace = False
        Me.mskCompetencia.Size = New System.Drawing.Size(60, 20)
        Me.mskCompetencia.TabIndex = 0
        Me.mskCompetencia.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        '
        'CRTBAR1
        '
        Me.CRTBAR1.Align = Global.VBLibrary.VBRUN.AlignConstants.vbAlignTop
        Me.CRTBAR1.BackColor = System.Drawing.SystemColors.Control
        Me.CRTBAR1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CRTBAR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRTBAR1.Location = New System.Drawing.Point(0, 49)
        Me.CRTBAR1.Name = "CRTBAR1"
        Me.CRTBAR1.Size = New System.Drawing.Size(811, 39)
        Me.CRTBAR1.TabIndex = 25
        '
        'Label6
        '
        Me.Label6.Appearance = Global.VBLibrary.VB6AppearanceConstants.vb2D
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.SystemColors.Window
        Me.Label6.BackStyle = Global.VBLibrary.VB6BackStyleConstants.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label6.Location = New System.Drawing.Point(477, 97)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(69, 13)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "Competência"
        '
        'fEtqCPonto
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BorderStyle = Global.VBLibrary.VBRUN.FormBorderStyleConstants.[Single]
        Me.ClientSize = New System.Drawing.Size(811, 608)
        Me.Controls.Add(Me.CRTBAR1)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.fraPeriodoCompetencia)
        Me.Controls.Add(Me.PL1)
        Me.Controls.Add(Me.Frame5)
        Me.Controls.Add(Me.Frame4)
        Me.Controls.Add(Me.Frame3)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.mskCompetencia)
        Me.Controls.Add(Me.Label6)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(143, 90)
        Me.MaxButton = False
        Me.MDIChild = True
        Me.Name = "fEtqCPonto"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Etiqueta de Cartão Ponto"
        Me.fraPeriodoCompetencia.ResumeLayout(False)
        Me.fraPeriodoCompetencia.PerformLayout()
        CType(Me.PL1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame5.ResumeLayout(False)
        Me.Frame4.ResumeLayout(False)
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Picture1.ResumeLayout(False)
        Me.Picture1.PerformLayout()
        Me.Frame3.ResumeLayout(False)
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        Me.fraIndividual.ResumeLayout(False)
        CType(Me.CRMATR1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents fraPeriodoCompetencia As Global.VBLibrary.VB6Frame
    Public WithEvents mskDataPeriodo_000 As Global.VBLibrary.VB6MaskEdBox
    Public WithEvents mskDataPeriodo_001 As Global.VBLibrary.VB6MaskEdBox
    Public WithEvents lblDataFim As Global.VBLibrary.VB6Label
    Public WithEvents lblDataIni As Global.VBLibrary.VB6Label
    Public WithEvents PL1 As Global.CRPLst80.PL
    Public WithEvents Frame5 As Global.VBLibrary.VB6Frame
    Public WithEvents opOrdEmissao_001 As Global.VBLibrary.VB6OptionButton
    Public WithEvents opOrdEmissao_000 As Global.VBLibrary.VB6OptionButton
    Public WithEvents Frame4 As Global.VBLibrary.VB6Frame
    Public WithEvents opImp_001 As Global.VBLibrary.VB6OptionButton
    Public WithEvents opImp_000 As Global.VBLibrary.VB6OptionButton
    Public WithEvents Picture1 As Global.VBLibrary.VB6PictureBox
    Public WithEvents lblTitulo As Global.VBLibrary.VB6Label
    Public WithEvents Label96 As Global.VBLibrary.VB6Label
    Public WithEvents Frame3 As Global.VBLibrary.VB6Frame
    Public WithEvents cmdDesmTodos As Global.VBLibrary.VB6CommandButton
    Public WithEvents cmdSelTodos As Global.VBLibrary.VB6CommandButton
    Public WithEvents lstTpPes As Global.VBLibrary.VB6ListBox
    Public WithEvents Frame2 As Global.VBLibrary.VB6Frame
    Public WithEvents fraIndividual As Global.VBLibrary.VB6Frame
    Public WithEvents CRMATR1 As Global.CRSelMat80.CRMATR
    Public WithEvents optOpc_004 As Global.VBLibrary.VB6OptionButton
    Public WithEvents cbFilial As Global.VBLibrary.VB6ComboBox
    Public WithEvents cmdPLst As Global.VBLibrary.VB6CommandButton
    Public WithEvents txNomeLotacao As Global.VBLibrary.VB6TextBox
    Public WithEvents optOpc_003 As Global.VBLibrary.VB6OptionButton
    Public WithEvents optOpc_002 As Global.VBLibrary.VB6OptionButton
    Public WithEvents optOpc_001 As Global.VBLibrary.VB6OptionButton
    Public WithEvents Frame1 As Global.VBLibrary.VB6Frame
    Public WithEvents txDiaSem As Global.VBLibrary.VB6TextBox
    Public WithEvents Label1 As Global.VBLibrary.VB6Label
    Public WithEvents Label4 As Global.VBLibrary.VB6Label
    Public WithEvents mskCompetencia As Global.VBLibrary.VB6MaskEdBox
    Public WithEvents CRTBAR1 As Global.CRToolBar80.CRTBAR
    Public WithEvents Label6 As Global.VBLibrary.VB6Label
#End Region
End Class
