<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F77SubstitutosImp
#Region "Windows Form Designer generated code "
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub Dispose(ByVal disposing As Boolean)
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
    Public WithEvents Frame2 As VBLibrary.VB6Frame
   Public WithEvents chkTipo_001 As VBLibrary.VB6CheckBox
   Public WithEvents chkTipo_000 As VBLibrary.VB6CheckBox
    Public WithEvents Frame1 As VBLibrary.VB6Frame
   Public WithEvents txDataFinal As VBLibrary.VB6MaskEdBox
   Public WithEvents txDataInicial As VBLibrary.VB6MaskEdBox
    Public WithEvents Label1 As VBLibrary.VB6Label
    Public WithEvents Label2 As VBLibrary.VB6Label
    Public WithEvents CRMATR1 As CRSelMat80.CRMATR
    Public WithEvents SSTab1 As VBLibrary.VB6SSTab
    Public WithEvents SSTab1_TabPage0 As System.Windows.Forms.TabPage
    Public WithEvents Command8 As VBLibrary.VB6CommandButton
    Public WithEvents Command7 As VBLibrary.VB6CommandButton
   Public WithEvents lstFilial As VBLibrary.VB6ListBox
   Public WithEvents Command6 As VBLibrary.VB6CommandButton
   Public WithEvents Command5 As VBLibrary.VB6CommandButton
    Public WithEvents SSTab1_TabPage1 As System.Windows.Forms.TabPage
   Public WithEvents cmdDesmarca As VBLibrary.VB6CommandButton
   Public WithEvents cmdMarca As VBLibrary.VB6CommandButton
   Public WithEvents chkDesabilitadas As VBLibrary.VB6CheckBox
   Public WithEvents lstLotacao As VBLibrary.VB6ListBox
    Public WithEvents SSTab1_TabPage2 As System.Windows.Forms.TabPage
   Public WithEvents Check1 As VBLibrary.VB6CheckBox
   Public WithEvents Command2 As VBLibrary.VB6CommandButton
   Public WithEvents Command1 As VBLibrary.VB6CommandButton
   Public WithEvents LstCargo As VBLibrary.VB6ListBox
    Public WithEvents SSTab1_TabPage3 As System.Windows.Forms.TabPage
   Public WithEvents lstTipoPes As VBLibrary.VB6CheckedListBox
   Public WithEvents Command9 As VBLibrary.VB6CommandButton
   Public WithEvents Command10 As VBLibrary.VB6CommandButton
    Public WithEvents SSTab1_TabPage4 As System.Windows.Forms.TabPage
    Public WithEvents Frame3 As VBLibrary.VB6Frame
   Public WithEvents opOrdem_000 As VBLibrary.VB6OptionButton
   Public WithEvents opOrdem_001 As VBLibrary.VB6OptionButton
   Public WithEvents LstColab As VBLibrary.VB6ListBox
   Public WithEvents Command3 As VBLibrary.VB6CommandButton
   Public WithEvents Command4 As VBLibrary.VB6CommandButton
    Public WithEvents picTitulo As VBLibrary.VB6PictureBox
    Public WithEvents lblSubtitulo As VBLibrary.VB6Label
   Public WithEvents Imprita As VBLibrary.VB6Label
    Public WithEvents CRTBAR1 As CRToolBar80.CRTBAR
    Public opOrdem As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
    Public chkTipo As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CheckBox)
   'NOTE: The following procedure is required by the Windows Form Designer
   'It can be modified using the Windows Form Designer.
   'Do not modify it using the code editor.
   <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
      Me.components = New System.ComponentModel.Container()
      Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F77SubstitutosImp))
      Me.Frame2 = New VBLibrary.VB6Frame
      Me.chkTipo_001 = New VBLibrary.VB6CheckBox
      Me.chkTipo_000 = New VBLibrary.VB6CheckBox
      Me.Frame1 = New VBLibrary.VB6Frame
      Me.txDataFinal = New VBLibrary.VB6MaskEdBox
      Me.txDataInicial = New VBLibrary.VB6MaskEdBox
      Me.Label1 = New VBLibrary.VB6Label
      Me.Label2 = New VBLibrary.VB6Label
      Me.CRMATR1 = New CRSelMat80.CRMATR
      Me.SSTab1 = New VBLibrary.VB6SSTab
      Me.SSTab1_TabPage0 = New System.Windows.Forms.TabPage
      Me.Command8 = New VBLibrary.VB6CommandButton
      Me.Command7 = New VBLibrary.VB6CommandButton
      Me.lstFilial = New VBLibrary.VB6ListBox
      Me.Command6 = New VBLibrary.VB6CommandButton
      Me.Command5 = New VBLibrary.VB6CommandButton
      Me.SSTab1_TabPage1 = New System.Windows.Forms.TabPage
      Me.cmdDesmarca = New VBLibrary.VB6CommandButton
      Me.cmdMarca = New VBLibrary.VB6CommandButton
      Me.chkDesabilitadas = New VBLibrary.VB6CheckBox
      Me.lstLotacao = New VBLibrary.VB6ListBox
      Me.SSTab1_TabPage2 = New System.Windows.Forms.TabPage
      Me.Check1 = New VBLibrary.VB6CheckBox
      Me.Command2 = New VBLibrary.VB6CommandButton
      Me.Command1 = New VBLibrary.VB6CommandButton
      Me.LstCargo = New VBLibrary.VB6ListBox
      Me.SSTab1_TabPage3 = New System.Windows.Forms.TabPage
      Me.lstTipoPes = New VBLibrary.VB6CheckedListBox
      Me.Command9 = New VBLibrary.VB6CommandButton
      Me.Command10 = New VBLibrary.VB6CommandButton
      Me.SSTab1_TabPage4 = New System.Windows.Forms.TabPage
      Me.Frame3 = New VBLibrary.VB6Frame
      Me.opOrdem_000 = New VBLibrary.VB6OptionButton
      Me.opOrdem_001 = New VBLibrary.VB6OptionButton
      Me.LstColab = New VBLibrary.VB6ListBox
      Me.Command3 = New VBLibrary.VB6CommandButton
      Me.Command4 = New VBLibrary.VB6CommandButton
      Me.picTitulo = New VBLibrary.VB6PictureBox
      Me.Imprita = New VBLibrary.VB6Label
      Me.lblSubtitulo = New VBLibrary.VB6Label
      Me.CRTBAR1 = New CRToolBar80.CRTBAR
      Me.Frame2.SuspendLayout()
      Me.Frame1.SuspendLayout()
      CType(Me.CRMATR1, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.SSTab1, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.SSTab1.SuspendLayout()
      Me.SSTab1_TabPage0.SuspendLayout()
      Me.SSTab1_TabPage1.SuspendLayout()
      Me.SSTab1_TabPage2.SuspendLayout()
      Me.SSTab1_TabPage3.SuspendLayout()
      Me.SSTab1_TabPage4.SuspendLayout()
      Me.Frame3.SuspendLayout()
      CType(Me.picTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.picTitulo.SuspendLayout()
      CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.SuspendLayout()
      '
      'Frame2
      '
      Me.Frame2.BackColor = System.Drawing.SystemColors.Control
      Me.Frame2.Controls.Add(Me.chkTipo_001)
      Me.Frame2.Controls.Add(Me.chkTipo_000)
      Me.Frame2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
      Me.Frame2.Location = New System.Drawing.Point(336, 512)
      Me.Frame2.Name = "Frame2"
      Me.Frame2.Size = New System.Drawing.Size(217, 49)
      Me.Frame2.TabIndex = 33
      Me.Frame2.TabStop = False
      Me.Frame2.Text = "Tipo Substituto"
      '
      'chkTipo_001
      '
      Me.chkTipo_001.BackColor = System.Drawing.SystemColors.Control
      Me.chkTipo_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.chkTipo_001.ForeColor = System.Drawing.SystemColors.ControlText
      Me.chkTipo_001.Location = New System.Drawing.Point(112, 20)
      Me.chkTipo_001.Name = "chkTipo_001"
      Me.chkTipo_001.Size = New System.Drawing.Size(97, 17)
      Me.chkTipo_001.TabIndex = 35
      Me.chkTipo_001.Text = "Extraquadro"
      Me.chkTipo_001.UseVisualStyleBackColor = False
      '
      'chkTipo_000
      '
      Me.chkTipo_000.BackColor = System.Drawing.SystemColors.Control
      Me.chkTipo_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.chkTipo_000.ForeColor = System.Drawing.SystemColors.ControlText
      Me.chkTipo_000.Location = New System.Drawing.Point(22, 20)
      Me.chkTipo_000.Name = "chkTipo_000"
      Me.chkTipo_000.Size = New System.Drawing.Size(84, 17)
      Me.chkTipo_000.TabIndex = 34
      Me.chkTipo_000.Text = "Eventual"
      Me.chkTipo_000.UseVisualStyleBackColor = False
      '
      'Frame1
      '
      Me.Frame1.BackColor = System.Drawing.SystemColors.Control
      Me.Frame1.Controls.Add(Me.txDataFinal)
      Me.Frame1.Controls.Add(Me.txDataInicial)
      Me.Frame1.Controls.Add(Me.Label1)
      Me.Frame1.Controls.Add(Me.Label2)
      Me.Frame1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
      Me.Frame1.Location = New System.Drawing.Point(8, 512)
      Me.Frame1.Name = "Frame1"
      Me.Frame1.Size = New System.Drawing.Size(313, 49)
      Me.Frame1.TabIndex = 28
      Me.Frame1.TabStop = False
      Me.Frame1.Text = "Vigência Função Titular"
      '
      'txDataFinal
      '
      Me.txDataFinal.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
      Me.txDataFinal.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
      Me.txDataFinal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txDataFinal.HidePromptOnLeave = True
      Me.txDataFinal.Location = New System.Drawing.Point(220, 21)
      Me.txDataFinal.Mask = "##/##/####"
      Me.txDataFinal.Name = "txDataFinal"
      Me.txDataFinal.ResetOnPrompt = False
      Me.txDataFinal.ResetOnSpace = False
      Me.txDataFinal.Size = New System.Drawing.Size(75, 20)
      Me.txDataFinal.TabIndex = 29
      Me.txDataFinal.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
      '
      'txDataInicial
      '
      Me.txDataInicial.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
      Me.txDataInicial.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
      Me.txDataInicial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txDataInicial.HidePromptOnLeave = True
      Me.txDataInicial.Location = New System.Drawing.Point(72, 21)
      Me.txDataInicial.Mask = "##/##/####"
      Me.txDataInicial.Name = "txDataInicial"
      Me.txDataInicial.ResetOnPrompt = False
      Me.txDataInicial.ResetOnSpace = False
      Me.txDataInicial.Size = New System.Drawing.Size(75, 20)
      Me.txDataInicial.TabIndex = 30
      Me.txDataInicial.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
      '
      'Label1
      '
      Me.Label1.AutoSize = True
      Me.Label1.BackColor = System.Drawing.SystemColors.Control
      Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
      Me.Label1.Location = New System.Drawing.Point(160, 24)
      Me.Label1.Name = "Label1"
      Me.Label1.Size = New System.Drawing.Size(55, 13)
      Me.Label1.TabIndex = 32
      Me.Label1.Text = "Data Final"
      '
      'Label2
      '
      Me.Label2.AutoSize = True
      Me.Label2.BackColor = System.Drawing.SystemColors.Control
      Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
      Me.Label2.Location = New System.Drawing.Point(8, 24)
      Me.Label2.Name = "Label2"
      Me.Label2.Size = New System.Drawing.Size(60, 13)
      Me.Label2.TabIndex = 31
      Me.Label2.Text = "Data Inicial"
      '
      'CRMATR1
      '
      Me.CRMATR1.AutoRedraw = True
      Me.CRMATR1.BackColor = System.Drawing.SystemColors.Control
      Me.CRMATR1.BackStyle = VBLibrary.VB6BackStyleConstants.vb0Transparente
      Me.CRMATR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.CRMATR1.Location = New System.Drawing.Point(5, 88)
      Me.CRMATR1.MaximumSize = New System.Drawing.Size(694, 98)
      Me.CRMATR1.MinimumSize = New System.Drawing.Size(414, 76)
      Me.CRMATR1.Name = "CRMATR1"
      Me.CRMATR1.ScaleMode = VBLibrary.VBRUN.ScaleModeConstants.vbPixels
      Me.CRMATR1.Size = New System.Drawing.Size(694, 76)
      Me.CRMATR1.TabIndex = 27
      '
      'SSTab1
      '
      Me.SSTab1.Controls.Add(Me.SSTab1_TabPage0)
      Me.SSTab1.Controls.Add(Me.SSTab1_TabPage1)
      Me.SSTab1.Controls.Add(Me.SSTab1_TabPage2)
      Me.SSTab1.Controls.Add(Me.SSTab1_TabPage3)
      Me.SSTab1.Controls.Add(Me.SSTab1_TabPage4)
      Me.SSTab1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.SSTab1.ItemSize = New System.Drawing.Size(62, 20)
      Me.SSTab1.Location = New System.Drawing.Point(8, 174)
      Me.SSTab1.Multiline = True
      Me.SSTab1.Name = "SSTab1"
      Me.SSTab1.SelectedIndex = 0
      Me.SSTab1.ShowToolTips = True
      Me.SSTab1.Size = New System.Drawing.Size(700, 332)
      Me.SSTab1.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
      Me.SSTab1.Tab = 0
      Me.SSTab1.TabCaptionAlignment = System.Drawing.StringAlignment.Center
      Me.SSTab1.TabIndex = 0
      Me.SSTab1.TabMaxWidth = 0.0!
      '
      'SSTab1_TabPage0
      '
      Me.SSTab1_TabPage0.BackColor = System.Drawing.SystemColors.Control
      Me.SSTab1_TabPage0.Controls.Add(Me.Command8)
      Me.SSTab1_TabPage0.Controls.Add(Me.Command7)
      Me.SSTab1_TabPage0.Controls.Add(Me.lstFilial)
      Me.SSTab1_TabPage0.Controls.Add(Me.Command6)
      Me.SSTab1_TabPage0.Controls.Add(Me.Command5)
      Me.SSTab1_TabPage0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.SSTab1_TabPage0.Location = New System.Drawing.Point(4, 24)
      Me.SSTab1_TabPage0.Name = "SSTab1_TabPage0"
      Me.SSTab1_TabPage0.Size = New System.Drawing.Size(692, 304)
      Me.SSTab1_TabPage0.TabIndex = 0
      Me.SSTab1_TabPage0.Text = "Filial"
      '
      'Command8
      '
      Me.Command8.BackColor = System.Drawing.SystemColors.Control
      Me.Command8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Command8.ForeColor = System.Drawing.SystemColors.ControlText
      Me.Command8.Location = New System.Drawing.Point(578, 260)
      Me.Command8.Name = "Command8"
      Me.Command8.Size = New System.Drawing.Size(105, 21)
      Me.Command8.TabIndex = 14
      Me.Command8.Text = "Seleciona Todas"
      Me.Command8.UseVisualStyleBackColor = False
      '
      'Command7
      '
      Me.Command7.BackColor = System.Drawing.SystemColors.Control
      Me.Command7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Command7.ForeColor = System.Drawing.SystemColors.ControlText
      Me.Command7.Location = New System.Drawing.Point(456, 260)
      Me.Command7.Name = "Command7"
      Me.Command7.Size = New System.Drawing.Size(105, 21)
      Me.Command7.TabIndex = 23
      Me.Command7.Text = "Desmarca Todos"
      Me.Command7.UseVisualStyleBackColor = False
      '
      'lstFilial
      '
      Me.lstFilial.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lstFilial.ItemHeight = 14
      Me.lstFilial.Location = New System.Drawing.Point(8, 12)
      Me.lstFilial.Name = "lstFilial"
      Me.lstFilial.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
      Me.lstFilial.Size = New System.Drawing.Size(675, 228)
      Me.lstFilial.TabIndex = 1
      '
      'Command6
      '
      Me.Command6.BackColor = System.Drawing.SystemColors.Control
      Me.Command6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Command6.ForeColor = System.Drawing.SystemColors.ControlText
      Me.Command6.Location = New System.Drawing.Point(456, 340)
      Me.Command6.Name = "Command6"
      Me.Command6.Size = New System.Drawing.Size(105, 21)
      Me.Command6.TabIndex = 16
      Me.Command6.Text = "Desmarca Todos"
      Me.Command6.UseVisualStyleBackColor = False
      '
      'Command5
      '
      Me.Command5.BackColor = System.Drawing.SystemColors.Control
      Me.Command5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Command5.ForeColor = System.Drawing.SystemColors.ControlText
      Me.Command5.Location = New System.Drawing.Point(578, 340)
      Me.Command5.Name = "Command5"
      Me.Command5.Size = New System.Drawing.Size(105, 21)
      Me.Command5.TabIndex = 15
      Me.Command5.Text = "Seleciona Todas"
      Me.Command5.UseVisualStyleBackColor = False
      '
      'SSTab1_TabPage1
      '
      Me.SSTab1_TabPage1.BackColor = System.Drawing.SystemColors.Control
      Me.SSTab1_TabPage1.Controls.Add(Me.cmdDesmarca)
      Me.SSTab1_TabPage1.Controls.Add(Me.cmdMarca)
      Me.SSTab1_TabPage1.Controls.Add(Me.chkDesabilitadas)
      Me.SSTab1_TabPage1.Controls.Add(Me.lstLotacao)
      Me.SSTab1_TabPage1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.SSTab1_TabPage1.Location = New System.Drawing.Point(4, 24)
      Me.SSTab1_TabPage1.Name = "SSTab1_TabPage1"
      Me.SSTab1_TabPage1.Size = New System.Drawing.Size(692, 304)
      Me.SSTab1_TabPage1.TabIndex = 1
      Me.SSTab1_TabPage1.Text = "Lotação"
      '
      'cmdDesmarca
      '
      Me.cmdDesmarca.BackColor = System.Drawing.SystemColors.Control
      Me.cmdDesmarca.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.cmdDesmarca.ForeColor = System.Drawing.SystemColors.ControlText
      Me.cmdDesmarca.Location = New System.Drawing.Point(456, 260)
      Me.cmdDesmarca.Name = "cmdDesmarca"
      Me.cmdDesmarca.Size = New System.Drawing.Size(105, 21)
      Me.cmdDesmarca.TabIndex = 13
      Me.cmdDesmarca.Text = "Desmarca Todos"
      Me.cmdDesmarca.UseVisualStyleBackColor = False
      '
      'cmdMarca
      '
      Me.cmdMarca.BackColor = System.Drawing.SystemColors.Control
      Me.cmdMarca.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.cmdMarca.ForeColor = System.Drawing.SystemColors.ControlText
      Me.cmdMarca.Location = New System.Drawing.Point(578, 260)
      Me.cmdMarca.Name = "cmdMarca"
      Me.cmdMarca.Size = New System.Drawing.Size(105, 21)
      Me.cmdMarca.TabIndex = 12
      Me.cmdMarca.Text = "Seleciona Todas"
      Me.cmdMarca.UseVisualStyleBackColor = False
      '
      'chkDesabilitadas
      '
      Me.chkDesabilitadas.BackColor = System.Drawing.SystemColors.Control
      Me.chkDesabilitadas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.chkDesabilitadas.ForeColor = System.Drawing.SystemColors.ControlText
      Me.chkDesabilitadas.Location = New System.Drawing.Point(8, 260)
      Me.chkDesabilitadas.Name = "chkDesabilitadas"
      Me.chkDesabilitadas.Size = New System.Drawing.Size(238, 17)
      Me.chkDesabilitadas.TabIndex = 11
      Me.chkDesabilitadas.Text = "Visualiza Lotações Desabilitadas"
      Me.chkDesabilitadas.UseVisualStyleBackColor = False
      Me.chkDesabilitadas.Visible = False
      '
      'lstLotacao
      '
      Me.lstLotacao.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lstLotacao.ItemHeight = 14
      Me.lstLotacao.Location = New System.Drawing.Point(8, 12)
      Me.lstLotacao.Name = "lstLotacao"
      Me.lstLotacao.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
      Me.lstLotacao.Size = New System.Drawing.Size(675, 228)
      Me.lstLotacao.TabIndex = 10
      '
      'SSTab1_TabPage2
      '
      Me.SSTab1_TabPage2.BackColor = System.Drawing.SystemColors.Control
      Me.SSTab1_TabPage2.Controls.Add(Me.Check1)
      Me.SSTab1_TabPage2.Controls.Add(Me.Command2)
      Me.SSTab1_TabPage2.Controls.Add(Me.Command1)
      Me.SSTab1_TabPage2.Controls.Add(Me.LstCargo)
      Me.SSTab1_TabPage2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.SSTab1_TabPage2.Location = New System.Drawing.Point(4, 24)
      Me.SSTab1_TabPage2.Name = "SSTab1_TabPage2"
      Me.SSTab1_TabPage2.Size = New System.Drawing.Size(692, 304)
      Me.SSTab1_TabPage2.TabIndex = 2
      Me.SSTab1_TabPage2.Text = "Cargo"
      '
      'Check1
      '
      Me.Check1.BackColor = System.Drawing.SystemColors.Control
      Me.Check1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Check1.ForeColor = System.Drawing.SystemColors.ControlText
      Me.Check1.Location = New System.Drawing.Point(8, 260)
      Me.Check1.Name = "Check1"
      Me.Check1.Size = New System.Drawing.Size(209, 17)
      Me.Check1.TabIndex = 6
      Me.Check1.Text = "Visualiza Cargos Desabilitados"
      Me.Check1.UseVisualStyleBackColor = False
      '
      'Command2
      '
      Me.Command2.BackColor = System.Drawing.SystemColors.Control
      Me.Command2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Command2.ForeColor = System.Drawing.SystemColors.ControlText
      Me.Command2.Location = New System.Drawing.Point(456, 260)
      Me.Command2.Name = "Command2"
      Me.Command2.Size = New System.Drawing.Size(105, 21)
      Me.Command2.TabIndex = 7
      Me.Command2.Text = "Desmarca Todos"
      Me.Command2.UseVisualStyleBackColor = False
      '
      'Command1
      '
      Me.Command1.BackColor = System.Drawing.SystemColors.Control
      Me.Command1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
      Me.Command1.Location = New System.Drawing.Point(578, 260)
      Me.Command1.Name = "Command1"
      Me.Command1.Size = New System.Drawing.Size(105, 21)
      Me.Command1.TabIndex = 8
      Me.Command1.Text = "Seleciona Todas"
      Me.Command1.UseVisualStyleBackColor = False
      '
      'LstCargo
      '
      Me.LstCargo.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.LstCargo.ItemHeight = 14
      Me.LstCargo.Location = New System.Drawing.Point(8, 12)
      Me.LstCargo.Name = "LstCargo"
      Me.LstCargo.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
      Me.LstCargo.Size = New System.Drawing.Size(675, 228)
      Me.LstCargo.TabIndex = 9
      '
      'SSTab1_TabPage3
      '
      Me.SSTab1_TabPage3.BackColor = System.Drawing.SystemColors.Control
      Me.SSTab1_TabPage3.Controls.Add(Me.lstTipoPes)
      Me.SSTab1_TabPage3.Controls.Add(Me.Command9)
      Me.SSTab1_TabPage3.Controls.Add(Me.Command10)
      Me.SSTab1_TabPage3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.SSTab1_TabPage3.Location = New System.Drawing.Point(4, 24)
      Me.SSTab1_TabPage3.Name = "SSTab1_TabPage3"
      Me.SSTab1_TabPage3.Size = New System.Drawing.Size(692, 304)
      Me.SSTab1_TabPage3.TabIndex = 3
      Me.SSTab1_TabPage3.Text = "Tipo de Pessoa"
      '
      'lstTipoPes
      '
      Me.lstTipoPes.CheckOnClick = True
      Me.lstTipoPes.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lstTipoPes.Location = New System.Drawing.Point(8, 12)
      Me.lstTipoPes.Name = "lstTipoPes"
      Me.lstTipoPes.Size = New System.Drawing.Size(675, 229)
      Me.lstTipoPes.TabIndex = 24
      '
      'Command9
      '
      Me.Command9.BackColor = System.Drawing.SystemColors.Control
      Me.Command9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Command9.ForeColor = System.Drawing.SystemColors.ControlText
      Me.Command9.Location = New System.Drawing.Point(578, 260)
      Me.Command9.Name = "Command9"
      Me.Command9.Size = New System.Drawing.Size(105, 21)
      Me.Command9.TabIndex = 25
      Me.Command9.Text = "Seleciona Todas"
      Me.Command9.UseVisualStyleBackColor = False
      '
      'Command10
      '
      Me.Command10.BackColor = System.Drawing.SystemColors.Control
      Me.Command10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Command10.ForeColor = System.Drawing.SystemColors.ControlText
      Me.Command10.Location = New System.Drawing.Point(456, 260)
      Me.Command10.Name = "Command10"
      Me.Command10.Size = New System.Drawing.Size(105, 21)
      Me.Command10.TabIndex = 26
      Me.Command10.Text = "Desmarca Todos"
      Me.Command10.UseVisualStyleBackColor = False
      '
      'SSTab1_TabPage4
      '
      Me.SSTab1_TabPage4.BackColor = System.Drawing.SystemColors.Control
      Me.SSTab1_TabPage4.Controls.Add(Me.Frame3)
      Me.SSTab1_TabPage4.Controls.Add(Me.LstColab)
      Me.SSTab1_TabPage4.Controls.Add(Me.Command3)
      Me.SSTab1_TabPage4.Controls.Add(Me.Command4)
      Me.SSTab1_TabPage4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.SSTab1_TabPage4.Location = New System.Drawing.Point(4, 24)
      Me.SSTab1_TabPage4.Name = "SSTab1_TabPage4"
      Me.SSTab1_TabPage4.Size = New System.Drawing.Size(692, 304)
      Me.SSTab1_TabPage4.TabIndex = 4
      Me.SSTab1_TabPage4.Text = "Colaboradores"
      '
      'Frame3
      '
      Me.Frame3.BackColor = System.Drawing.SystemColors.Control
      Me.Frame3.Controls.Add(Me.opOrdem_000)
      Me.Frame3.Controls.Add(Me.opOrdem_001)
      Me.Frame3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
      Me.Frame3.Location = New System.Drawing.Point(8, 247)
      Me.Frame3.Name = "Frame3"
      Me.Frame3.Size = New System.Drawing.Size(217, 41)
      Me.Frame3.TabIndex = 17
      Me.Frame3.TabStop = False
      Me.Frame3.Text = "Ordem"
      '
      'opOrdem_000
      '
      Me.opOrdem_000.BackColor = System.Drawing.SystemColors.Control
      Me.opOrdem_000.Checked = True
      Me.opOrdem_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.opOrdem_000.ForeColor = System.Drawing.SystemColors.ControlText
      Me.opOrdem_000.Location = New System.Drawing.Point(24, 16)
      Me.opOrdem_000.Name = "opOrdem_000"
      Me.opOrdem_000.Size = New System.Drawing.Size(85, 17)
      Me.opOrdem_000.TabIndex = 19
      Me.opOrdem_000.TabStop = True
      Me.opOrdem_000.Text = "Alfabética"
      Me.opOrdem_000.UseVisualStyleBackColor = False
      '
      'opOrdem_001
      '
      Me.opOrdem_001.BackColor = System.Drawing.SystemColors.Control
      Me.opOrdem_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.opOrdem_001.ForeColor = System.Drawing.SystemColors.ControlText
      Me.opOrdem_001.Location = New System.Drawing.Point(120, 16)
      Me.opOrdem_001.Name = "opOrdem_001"
      Me.opOrdem_001.Size = New System.Drawing.Size(90, 17)
      Me.opOrdem_001.TabIndex = 18
      Me.opOrdem_001.TabStop = True
      Me.opOrdem_001.Text = "Matrícula"
      Me.opOrdem_001.UseVisualStyleBackColor = False
      '
      'LstColab
      '
      Me.LstColab.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.LstColab.ItemHeight = 14
      Me.LstColab.Location = New System.Drawing.Point(8, 12)
      Me.LstColab.Name = "LstColab"
      Me.LstColab.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
      Me.LstColab.Size = New System.Drawing.Size(675, 228)
      Me.LstColab.TabIndex = 20
      '
      'Command3
      '
      Me.Command3.BackColor = System.Drawing.SystemColors.Control
      Me.Command3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Command3.ForeColor = System.Drawing.SystemColors.ControlText
      Me.Command3.Location = New System.Drawing.Point(456, 260)
      Me.Command3.Name = "Command3"
      Me.Command3.Size = New System.Drawing.Size(105, 21)
      Me.Command3.TabIndex = 21
      Me.Command3.Text = "Desmarca Todos"
      Me.Command3.UseVisualStyleBackColor = False
      '
      'Command4
      '
      Me.Command4.BackColor = System.Drawing.SystemColors.Control
      Me.Command4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Command4.ForeColor = System.Drawing.SystemColors.ControlText
      Me.Command4.Location = New System.Drawing.Point(578, 260)
      Me.Command4.Name = "Command4"
      Me.Command4.Size = New System.Drawing.Size(105, 21)
      Me.Command4.TabIndex = 22
      Me.Command4.Text = "Seleciona Todas"
      Me.Command4.UseVisualStyleBackColor = False
      '
      'picTitulo
      '
      Me.picTitulo.BackColor = System.Drawing.SystemColors.HighlightText
      Me.picTitulo.BorderStyle = VBLibrary.VB6BorderStyleConstants.vbBSSingle
      Me.picTitulo.Controls.Add(Me.Imprita)
      Me.picTitulo.Controls.Add(Me.lblSubtitulo)
      Me.picTitulo.Dock = System.Windows.Forms.DockStyle.Top
      Me.picTitulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.picTitulo.ForeColor = System.Drawing.SystemColors.ControlText
      Me.picTitulo.Location = New System.Drawing.Point(0, 0)
      Me.picTitulo.Name = "picTitulo"
      Me.picTitulo.Size = New System.Drawing.Size(713, 49)
      Me.picTitulo.TabIndex = 3
      '
      'Imprita
      '
      Me.Imprita.AutoSize = True
      Me.Imprita.BackColor = System.Drawing.SystemColors.Control
      Me.Imprita.BackStyle = VBLibrary.VB6BackStyleConstants.vb0Transparente
      Me.Imprita.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Imprita.ForeColor = System.Drawing.SystemColors.ControlText
      Me.Imprita.Location = New System.Drawing.Point(12, 8)
      Me.Imprita.Name = "Imprita"
      Me.Imprita.Size = New System.Drawing.Size(155, 13)
      Me.Imprita.TabIndex = 4
      Me.Imprita.Text = "Histórico de Substituições"
      '
      'lblSubtitulo
      '
      Me.lblSubtitulo.AutoSize = True
      Me.lblSubtitulo.BackColor = System.Drawing.SystemColors.Control
      Me.lblSubtitulo.BackStyle = VBLibrary.VB6BackStyleConstants.vb0Transparente
      Me.lblSubtitulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblSubtitulo.ForeColor = System.Drawing.SystemColors.ControlText
      Me.lblSubtitulo.Location = New System.Drawing.Point(28, 28)
      Me.lblSubtitulo.Name = "lblSubtitulo"
      Me.lblSubtitulo.Size = New System.Drawing.Size(330, 13)
      Me.lblSubtitulo.TabIndex = 5
      Me.lblSubtitulo.Text = "Relação de Colaboradores por função de confiança com Substitutos"
      '
      'CRTBAR1
      '
      Me.CRTBAR1.Align = VBLibrary.VBRUN.AlignConstants.vbAlignTop
      Me.CRTBAR1.AutoRedraw = True
      Me.CRTBAR1.BackColor = System.Drawing.SystemColors.Control
      Me.CRTBAR1.Dock = System.Windows.Forms.DockStyle.Top
      Me.CRTBAR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.CRTBAR1.Location = New System.Drawing.Point(0, 49)
      Me.CRTBAR1.Name = "CRTBAR1"
      Me.CRTBAR1.Size = New System.Drawing.Size(713, 39)
      Me.CRTBAR1.TabIndex = 2
      '
      'F77SubstitutosImp
      '
      Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
      Me.AutoSize = True
      Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
      Me.BorderStyle = VBLibrary.VBRUN.FormBorderStyleConstants.vbFixedSingle
      Me.ClientSize = New System.Drawing.Size(713, 565)
      Me.Controls.Add(Me.CRTBAR1)
      Me.Controls.Add(Me.picTitulo)
      Me.Controls.Add(Me.Frame2)
      Me.Controls.Add(Me.Frame1)
      Me.Controls.Add(Me.CRMATR1)
      Me.Controls.Add(Me.SSTab1)
      Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
      Me.Location = New System.Drawing.Point(0, 4)
      Me.MaxButton = False
      Me.MDIChild = True
      Me.MinButton = False
      Me.MinimizeBox = False
      Me.Name = "F77SubstitutosImp"
      Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
      Me.Text = "Apontamentos"
      Me.Frame2.ResumeLayout(False)
      Me.Frame1.ResumeLayout(False)
      Me.Frame1.PerformLayout()
      CType(Me.CRMATR1, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.SSTab1, System.ComponentModel.ISupportInitialize).EndInit()
      Me.SSTab1.ResumeLayout(False)
      Me.SSTab1_TabPage0.ResumeLayout(False)
      Me.SSTab1_TabPage1.ResumeLayout(False)
      Me.SSTab1_TabPage2.ResumeLayout(False)
      Me.SSTab1_TabPage3.ResumeLayout(False)
      Me.SSTab1_TabPage4.ResumeLayout(False)
      Me.Frame3.ResumeLayout(False)
      CType(Me.picTitulo, System.ComponentModel.ISupportInitialize).EndInit()
      Me.picTitulo.ResumeLayout(False)
      Me.picTitulo.PerformLayout()
      CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).EndInit()
      Me.ResumeLayout(False)

   End Sub
#End Region 
End Class
