<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f77HistoricoBaixadaImp
    Inherits VBLibrary.VB6Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        InitializeComponents()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub InitializeComponents()
        Me.ObjectIsInitializing = True
        InitializeComponent()
        optInterv = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {optInterv_000, optInterv_001, optInterv_002, optInterv_003})
        optOpc = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {optOpc_000, optOpc_001, optOpc_002, optOpc_003, optOpc_004})
        cmdPLst = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)(New VBLibrary.VB6CommandButton() {cmdPLst_000})
        Me.ObjectIsInitializing = False
    End Sub

    'Form substitui o descarte para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Observação: o procedimento a seguir é exigido pelo Windows Form Designer
    'Ele pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    Private components As System.ComponentModel.IContainer

    Public optInterv As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
    Public optOpc As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
    Public cmdPLst As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)
    Public WithEvents fraIntervaloDatas As VBLibrary.VB6Frame
    Public WithEvents optInterv_000 As VBLibrary.VB6OptionButton
    Public WithEvents optInterv_001 As VBLibrary.VB6OptionButton
    Public WithEvents optInterv_002 As VBLibrary.VB6OptionButton
    Public WithEvents optInterv_003 As VBLibrary.VB6OptionButton
    Public WithEvents txeDtDoc As VBLibrary.VB6MaskEdBox
    Public WithEvents txeDtDocF As VBLibrary.VB6MaskEdBox
    Public WithEvents Label6 As VBLibrary.VB6Label
    Public WithEvents Label2 As VBLibrary.VB6Label
    Public WithEvents Frame1 As VBLibrary.VB6Frame
    Public WithEvents optOpc_000 As VBLibrary.VB6OptionButton
    Public WithEvents optOpc_001 As VBLibrary.VB6OptionButton
    Public WithEvents optOpc_002 As VBLibrary.VB6OptionButton
    Public WithEvents optOpc_003 As VBLibrary.VB6OptionButton
    Public WithEvents txNomeLotacao As VBLibrary.VB6TextBox
    Public WithEvents cmdPLst_000 As VBLibrary.VB6CommandButton
    Public WithEvents optOpc_004 As VBLibrary.VB6OptionButton
    Public WithEvents CRTBAR1 As CRToolBar80.CRTBAR
    Public WithEvents PL1 As CRPLst80.PL
    Public WithEvents chkQbrLot As VBLibrary.VB6CheckBox
    Public WithEvents Check1 As VBLibrary.VB6CheckBox
    Public WithEvents Picture1 As VBLibrary.VB6PictureBox
    Public WithEvents Label12 As VBLibrary.VB6Label
    Public WithEvents lblTitulo As VBLibrary.VB6Label
    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f77HistoricoBaixadaImp))
        Me.fraIntervaloDatas = New VBLibrary.VB6Frame
        Me.optInterv_000 = New VBLibrary.VB6OptionButton
        Me.optInterv_001 = New VBLibrary.VB6OptionButton
        Me.optInterv_002 = New VBLibrary.VB6OptionButton
        Me.optInterv_003 = New VBLibrary.VB6OptionButton
        Me.txeDtDoc = New VBLibrary.VB6MaskEdBox
        Me.txeDtDocF = New VBLibrary.VB6MaskEdBox
        Me.Label6 = New VBLibrary.VB6Label
        Me.Label2 = New VBLibrary.VB6Label
        Me.Frame1 = New VBLibrary.VB6Frame
        Me.txNomeLotacao = New VBLibrary.VB6TextBox
        Me.optOpc_000 = New VBLibrary.VB6OptionButton
        Me.optOpc_001 = New VBLibrary.VB6OptionButton
        Me.optOpc_002 = New VBLibrary.VB6OptionButton
        Me.optOpc_003 = New VBLibrary.VB6OptionButton
        Me.cmdPLst_000 = New VBLibrary.VB6CommandButton
        Me.optOpc_004 = New VBLibrary.VB6OptionButton
        Me.CRTBAR1 = New CRToolBar80.CRTBAR
        Me.PL1 = New CRPLst80.PL
        Me.chkQbrLot = New VBLibrary.VB6CheckBox
        Me.Check1 = New VBLibrary.VB6CheckBox
        Me.Picture1 = New VBLibrary.VB6PictureBox
        Me.lblTitulo = New VBLibrary.VB6Label
        Me.Label12 = New VBLibrary.VB6Label
        Me.fraIntervaloDatas.SuspendLayout()
        Me.Frame1.SuspendLayout()
        CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PL1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Picture1.SuspendLayout()
        Me.SuspendLayout()
        '
        'fraIntervaloDatas
        '
        Me.fraIntervaloDatas.BackColor = System.Drawing.SystemColors.Control
        Me.fraIntervaloDatas.Controls.Add(Me.optInterv_000)
        Me.fraIntervaloDatas.Controls.Add(Me.optInterv_001)
        Me.fraIntervaloDatas.Controls.Add(Me.optInterv_002)
        Me.fraIntervaloDatas.Controls.Add(Me.optInterv_003)
        Me.fraIntervaloDatas.Controls.Add(Me.txeDtDoc)
        Me.fraIntervaloDatas.Controls.Add(Me.txeDtDocF)
        Me.fraIntervaloDatas.Controls.Add(Me.Label6)
        Me.fraIntervaloDatas.Controls.Add(Me.Label2)
        Me.fraIntervaloDatas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraIntervaloDatas.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraIntervaloDatas.Location = New System.Drawing.Point(8, 96)
        Me.fraIntervaloDatas.Name = "fraIntervaloDatas"
        Me.fraIntervaloDatas.Size = New System.Drawing.Size(305, 99)
        Me.fraIntervaloDatas.TabIndex = 14
        Me.fraIntervaloDatas.TabStop = False
        Me.fraIntervaloDatas.Text = "Intervalo de Seleção de Datas (Opcional)"
        '
        'optInterv_000
        '
        Me.optInterv_000.BackColor = System.Drawing.SystemColors.Control
        Me.optInterv_000.Checked = True
        Me.optInterv_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optInterv_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optInterv_000.Location = New System.Drawing.Point(8, 24)
        Me.optInterv_000.Name = "optInterv_000"
        Me.optInterv_000.Size = New System.Drawing.Size(118, 17)
        Me.optInterv_000.TabIndex = 18
        Me.optInterv_000.TabStop = True
        Me.optInterv_000.Text = "Data Cadastro"
        Me.optInterv_000.UseVisualStyleBackColor = False
        '
        'optInterv_001
        '
        Me.optInterv_001.BackColor = System.Drawing.SystemColors.Control
        Me.optInterv_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optInterv_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optInterv_001.Location = New System.Drawing.Point(8, 43)
        Me.optInterv_001.Name = "optInterv_001"
        Me.optInterv_001.Size = New System.Drawing.Size(101, 17)
        Me.optInterv_001.TabIndex = 17
        Me.optInterv_001.TabStop = True
        Me.optInterv_001.Text = "Data Viagem"
        Me.optInterv_001.UseVisualStyleBackColor = False
        '
        'optInterv_002
        '
        Me.optInterv_002.BackColor = System.Drawing.SystemColors.Control
        Me.optInterv_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optInterv_002.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optInterv_002.Location = New System.Drawing.Point(144, 24)
        Me.optInterv_002.Name = "optInterv_002"
        Me.optInterv_002.Size = New System.Drawing.Size(110, 17)
        Me.optInterv_002.TabIndex = 16
        Me.optInterv_002.TabStop = True
        Me.optInterv_002.Text = "Data Retorno"
        Me.optInterv_002.UseVisualStyleBackColor = False
        '
        'optInterv_003
        '
        Me.optInterv_003.BackColor = System.Drawing.SystemColors.Control
        Me.optInterv_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optInterv_003.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optInterv_003.Location = New System.Drawing.Point(144, 43)
        Me.optInterv_003.Name = "optInterv_003"
        Me.optInterv_003.Size = New System.Drawing.Size(141, 17)
        Me.optInterv_003.TabIndex = 15
        Me.optInterv_003.TabStop = True
        Me.optInterv_003.Text = "Data Direito a partir de"
        Me.optInterv_003.UseVisualStyleBackColor = False
        '
        'txeDtDoc
        '
        Me.txeDtDoc.AllowPromptAsInput = False
        Me.txeDtDoc.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
        Me.txeDtDoc.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeDtDoc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeDtDoc.HidePromptOnLeave = True
        Me.txeDtDoc.Location = New System.Drawing.Point(52, 72)
        Me.txeDtDoc.Mask = "##/##/####"
        Me.txeDtDoc.Name = "txeDtDoc"
        Me.txeDtDoc.ResetOnPrompt = False
        Me.txeDtDoc.ResetOnSpace = False
        Me.txeDtDoc.Size = New System.Drawing.Size(78, 20)
        Me.txeDtDoc.TabIndex = 19
        Me.txeDtDoc.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'txeDtDocF
        '
        Me.txeDtDocF.AllowPromptAsInput = False
        Me.txeDtDocF.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
        Me.txeDtDocF.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeDtDocF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeDtDocF.HidePromptOnLeave = True
        Me.txeDtDocF.Location = New System.Drawing.Point(204, 72)
        Me.txeDtDocF.Mask = "##/##/####"
        Me.txeDtDocF.Name = "txeDtDocF"
        Me.txeDtDocF.ResetOnPrompt = False
        Me.txeDtDocF.ResetOnSpace = False
        Me.txeDtDocF.Size = New System.Drawing.Size(78, 20)
        Me.txeDtDocF.TabIndex = 20
        Me.txeDtDocF.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'Label6
        '
        Me.Label6.Appearance = VBLibrary.VB6AppearanceConstants.Flat
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.SystemColors.Window
        Me.Label6.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label6.Location = New System.Drawing.Point(14, 75)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(34, 13)
        Me.Label6.TabIndex = 22
        Me.Label6.Text = "Início"
        '
        'Label2
        '
        Me.Label2.Appearance = VBLibrary.VB6AppearanceConstants.Flat
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.Window
        Me.Label2.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label2.Location = New System.Drawing.Point(171, 75)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(29, 13)
        Me.Label2.TabIndex = 21
        Me.Label2.Text = "Final"
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.txNomeLotacao)
        Me.Frame1.Controls.Add(Me.optOpc_000)
        Me.Frame1.Controls.Add(Me.optOpc_001)
        Me.Frame1.Controls.Add(Me.optOpc_002)
        Me.Frame1.Controls.Add(Me.optOpc_003)
        Me.Frame1.Controls.Add(Me.cmdPLst_000)
        Me.Frame1.Controls.Add(Me.optOpc_004)
        Me.Frame1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(8, 196)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Size = New System.Drawing.Size(305, 101)
        Me.Frame1.TabIndex = 6
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Opções"
        '
        'txNomeLotacao
        '
        Me.txNomeLotacao.Enabled = False
        Me.txNomeLotacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txNomeLotacao.Location = New System.Drawing.Point(28, 56)
        Me.txNomeLotacao.Name = "txNomeLotacao"
        Me.txNomeLotacao.Size = New System.Drawing.Size(245, 20)
        Me.txNomeLotacao.TabIndex = 9
        '
        'optOpc_000
        '
        Me.optOpc_000.BackColor = System.Drawing.SystemColors.Control
        Me.optOpc_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optOpc_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optOpc_000.Location = New System.Drawing.Point(100, 21)
        Me.optOpc_000.Name = "optOpc_000"
        Me.optOpc_000.Size = New System.Drawing.Size(79, 16)
        Me.optOpc_000.TabIndex = 13
        Me.optOpc_000.TabStop = True
        Me.optOpc_000.Text = "Empresa"
        Me.optOpc_000.UseVisualStyleBackColor = False
        '
        'optOpc_001
        '
        Me.optOpc_001.BackColor = System.Drawing.SystemColors.Control
        Me.optOpc_001.Checked = True
        Me.optOpc_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optOpc_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optOpc_001.Location = New System.Drawing.Point(184, 21)
        Me.optOpc_001.Name = "optOpc_001"
        Me.optOpc_001.Size = New System.Drawing.Size(104, 16)
        Me.optOpc_001.TabIndex = 12
        Me.optOpc_001.TabStop = True
        Me.optOpc_001.Text = "Filial Corrente"
        Me.optOpc_001.UseVisualStyleBackColor = False
        '
        'optOpc_002
        '
        Me.optOpc_002.BackColor = System.Drawing.SystemColors.Control
        Me.optOpc_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optOpc_002.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optOpc_002.Location = New System.Drawing.Point(12, 80)
        Me.optOpc_002.Name = "optOpc_002"
        Me.optOpc_002.Size = New System.Drawing.Size(147, 16)
        Me.optOpc_002.TabIndex = 11
        Me.optOpc_002.TabStop = True
        Me.optOpc_002.Text = "Colaborador Corrente"
        Me.optOpc_002.UseVisualStyleBackColor = False
        '
        'optOpc_003
        '
        Me.optOpc_003.BackColor = System.Drawing.SystemColors.Control
        Me.optOpc_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optOpc_003.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optOpc_003.Location = New System.Drawing.Point(12, 21)
        Me.optOpc_003.Name = "optOpc_003"
        Me.optOpc_003.Size = New System.Drawing.Size(68, 16)
        Me.optOpc_003.TabIndex = 10
        Me.optOpc_003.TabStop = True
        Me.optOpc_003.Text = "Geral"
        Me.ToolTip1.SetToolTip(Me.optOpc_003, " Busca todas as empresas.")
        Me.optOpc_003.UseVisualStyleBackColor = False
        '
        'cmdPLst_000
        '
        Me.cmdPLst_000.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPLst_000.DisabledPicture = CType(resources.GetObject("cmdPLst_000.DisabledPicture"), System.Drawing.Image)
        Me.cmdPLst_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPLst_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPLst_000.Location = New System.Drawing.Point(276, 55)
        Me.cmdPLst_000.Name = "cmdPLst_000"
        Me.cmdPLst_000.Picture = CType(resources.GetObject("cmdPLst_000.Picture"), System.Drawing.Image)
        Me.cmdPLst_000.Size = New System.Drawing.Size(24, 22)
        Me.cmdPLst_000.TabIndex = 8
        Me.cmdPLst_000.Text = "..."
        Me.cmdPLst_000.UseVisualStyleBackColor = False
        '
        'optOpc_004
        '
        Me.optOpc_004.BackColor = System.Drawing.SystemColors.Control
        Me.optOpc_004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optOpc_004.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optOpc_004.Location = New System.Drawing.Point(12, 38)
        Me.optOpc_004.Name = "optOpc_004"
        Me.optOpc_004.Size = New System.Drawing.Size(144, 17)
        Me.optOpc_004.TabIndex = 7
        Me.optOpc_004.TabStop = True
        Me.optOpc_004.Text = "Lotação Específica"
        Me.ToolTip1.SetToolTip(Me.optOpc_004, "Imprime para a filial e lotação selecionados.")
        Me.optOpc_004.UseVisualStyleBackColor = False
        '
        'CRTBAR1
        '
        Me.CRTBAR1.Align = VBLibrary.VBRUN.AlignConstants.vbAlignTop
        Me.CRTBAR1.BackColor = System.Drawing.SystemColors.Control
        Me.CRTBAR1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CRTBAR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRTBAR1.Location = New System.Drawing.Point(0, 45)
        Me.CRTBAR1.Name = "CRTBAR1"
        Me.CRTBAR1.Size = New System.Drawing.Size(321, 39)
        Me.CRTBAR1.TabIndex = 5
        '
        'PL1
        '
        Me.PL1.BackColor = System.Drawing.SystemColors.Control
        Me.PL1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PL1.InvisibleAtRuntime = True
        Me.PL1.KeyPreview = True
        Me.PL1.Location = New System.Drawing.Point(288, 296)
        Me.PL1.Name = "PL1"
        Me.PL1.Size = New System.Drawing.Size(22, 22)
        Me.PL1.TabIndex = 15
        '
        'chkQbrLot
        '
        Me.chkQbrLot.BackColor = System.Drawing.SystemColors.Control
        Me.chkQbrLot.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkQbrLot.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkQbrLot.Location = New System.Drawing.Point(8, 324)
        Me.chkQbrLot.Name = "chkQbrLot"
        Me.chkQbrLot.Size = New System.Drawing.Size(193, 17)
        Me.chkQbrLot.TabIndex = 4
        Me.chkQbrLot.Text = "Quebra por Lotação"
        Me.chkQbrLot.UseVisualStyleBackColor = False
        '
        'Check1
        '
        Me.Check1.BackColor = System.Drawing.SystemColors.Control
        Me.Check1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check1.Location = New System.Drawing.Point(8, 304)
        Me.Check1.Name = "Check1"
        Me.Check1.Size = New System.Drawing.Size(216, 17)
        Me.Check1.TabIndex = 3
        Me.Check1.Text = "Inclusão de colaboradores rescindidos"
        Me.Check1.UseVisualStyleBackColor = False
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.Color.White
        Me.Picture1.BorderStyle = VBLibrary.VB6BorderStyleConstants.FixedSingle
        Me.Picture1.Controls.Add(Me.lblTitulo)
        Me.Picture1.Controls.Add(Me.Label12)
        Me.Picture1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Picture1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(0, 0)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.Size = New System.Drawing.Size(321, 45)
        Me.Picture1.TabIndex = 0
        '
        'lblTitulo
        '
        Me.lblTitulo.AutoSize = True
        Me.lblTitulo.BackColor = System.Drawing.SystemColors.Control
        Me.lblTitulo.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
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
        Me.Label12.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(16, 24)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(177, 13)
        Me.Label12.TabIndex = 2
        Me.Label12.Text = "Relatório do Histórico das Baixadas."
        '
        'f77HistoricoBaixadaImp
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BorderStyle = VBLibrary.VBRUN.FormBorderStyleConstants.vbFixedSingle
        Me.ClientSize = New System.Drawing.Size(321, 347)
        Me.Controls.Add(Me.CRTBAR1)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.fraIntervaloDatas)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.PL1)
        Me.Controls.Add(Me.chkQbrLot)
        Me.Controls.Add(Me.Check1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(152, 142)
        Me.MaxButton = False
        Me.MDIChild = True
        Me.MinButton = False
        Me.MinimizeBox = False
        Me.Name = "f77HistoricoBaixadaImp"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Histórico das Baixadas"
        Me.fraIntervaloDatas.ResumeLayout(False)
        Me.fraIntervaloDatas.PerformLayout()
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PL1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Picture1.ResumeLayout(False)
        Me.Picture1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
