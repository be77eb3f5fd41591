<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f77RelacaoEnderecos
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
		optQbrSec = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {optQbrSec_000, optQbrSec_001})
		ChkHabilitado = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CheckBox)(New VBLibrary.VB6CheckBox() {ChkHabilitado_002, ChkHabilitado_001, ChkHabilitado_000})
		Label15 = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)(New VBLibrary.VB6Label() {Label15_000})
		MyBase.ObjectIsInitializing = False
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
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
	Public WithEvents optQbrSec As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
	Public WithEvents ChkHabilitado As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CheckBox)
	Public WithEvents Label15 As VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)
	Public WithEvents Frame1 As VBLibrary.VB6Frame
	Public WithEvents chkQbrLot As VBLibrary.VB6CheckBox
	Public WithEvents chkPagNova As VBLibrary.VB6CheckBox
	Public WithEvents cmdDesmTodos As VBLibrary.VB6CommandButton
	Public WithEvents cmdSelTodos As VBLibrary.VB6CommandButton
	Public WithEvents SSTab1 As VBLibrary.VB6SSTab
	Public WithEvents SSTab1_TabPage0 As System.Windows.Forms.TabPage
	Public WithEvents lstEmpresa As VBLibrary.VB6CheckedListBox
	Public WithEvents Label77 As VBLibrary.VB6Label
	Public WithEvents SSTab1_TabPage1 As System.Windows.Forms.TabPage
	Public WithEvents lstFilial As VBLibrary.VB6CheckedListBox
	Public WithEvents Label15_000 As VBLibrary.VB6Label
	Public WithEvents SSTab1_TabPage2 As System.Windows.Forms.TabPage
	Public WithEvents ChkHabilitado_000 As VBLibrary.VB6CheckBox
	Public WithEvents lstLotac As VBLibrary.VB6CheckedListBox
	Public WithEvents LblLotacao As VBLibrary.VB6Label
	Public WithEvents SSTab1_TabPage3 As System.Windows.Forms.TabPage
	Public WithEvents ChkHabilitado_001 As VBLibrary.VB6CheckBox
	Public WithEvents lstCargo As VBLibrary.VB6CheckedListBox
	Public WithEvents LblCargos As VBLibrary.VB6Label
	Public WithEvents SSTab1_TabPage4 As System.Windows.Forms.TabPage
	Public WithEvents ChkHabilitado_002 As VBLibrary.VB6CheckBox
	Public WithEvents lstGPS As VBLibrary.VB6CheckedListBox
	Public WithEvents Label1 As VBLibrary.VB6Label
	Public WithEvents SSTab1_TabPage5 As System.Windows.Forms.TabPage
	Public WithEvents lstTpPess As VBLibrary.VB6CheckedListBox
	Public WithEvents Label9 As VBLibrary.VB6Label
	Public WithEvents Picture1 As VBLibrary.VB6PictureBox
	Public WithEvents Label96 As VBLibrary.VB6Label
	Public WithEvents lblTitulo As VBLibrary.VB6Label
    Public WithEvents CRTBAR1 As CRToolBar80.CRTBAR
    Public WithEvents Frame4 As VBLibrary.VB6Frame
	Public WithEvents optQbrSec_000 As VBLibrary.VB6OptionButton
	Public WithEvents optQbrSec_001 As VBLibrary.VB6OptionButton
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f77RelacaoEnderecos))
        Me.Frame1 = New VBLibrary.VB6Frame()
        Me.chkQbrLot = New VBLibrary.VB6CheckBox()
        Me.chkPagNova = New VBLibrary.VB6CheckBox()
        Me.cmdDesmTodos = New VBLibrary.VB6CommandButton()
        Me.cmdSelTodos = New VBLibrary.VB6CommandButton()
        Me.SSTab1 = New VBLibrary.VB6SSTab()
        Me.SSTab1_TabPage0 = New System.Windows.Forms.TabPage()
        Me.lstEmpresa = New VBLibrary.VB6CheckedListBox()
        Me.Label77 = New VBLibrary.VB6Label()
        Me.SSTab1_TabPage1 = New System.Windows.Forms.TabPage()
        Me.lstFilial = New VBLibrary.VB6CheckedListBox()
        Me.Label15_000 = New VBLibrary.VB6Label()
        Me.SSTab1_TabPage2 = New System.Windows.Forms.TabPage()
        Me.lstLotac = New VBLibrary.VB6CheckedListBox()
        Me.ChkHabilitado_000 = New VBLibrary.VB6CheckBox()
        Me.LblLotacao = New VBLibrary.VB6Label()
        Me.SSTab1_TabPage3 = New System.Windows.Forms.TabPage()
        Me.lstCargo = New VBLibrary.VB6CheckedListBox()
        Me.ChkHabilitado_001 = New VBLibrary.VB6CheckBox()
        Me.LblCargos = New VBLibrary.VB6Label()
        Me.SSTab1_TabPage4 = New System.Windows.Forms.TabPage()
        Me.lstGPS = New VBLibrary.VB6CheckedListBox()
        Me.ChkHabilitado_002 = New VBLibrary.VB6CheckBox()
        Me.Label1 = New VBLibrary.VB6Label()
        Me.SSTab1_TabPage5 = New System.Windows.Forms.TabPage()
        Me.lstTpPess = New VBLibrary.VB6CheckedListBox()
        Me.Label9 = New VBLibrary.VB6Label()
        Me.Picture1 = New VBLibrary.VB6PictureBox()
        Me.lblTitulo = New VBLibrary.VB6Label()
        Me.Label96 = New VBLibrary.VB6Label()
        Me.CRTBAR1 = New CRToolBar80.CRTBAR()
        Me.Frame4 = New VBLibrary.VB6Frame()
        Me.optQbrSec_000 = New VBLibrary.VB6OptionButton()
        Me.optQbrSec_001 = New VBLibrary.VB6OptionButton()
        Me.Frame1.SuspendLayout()
        CType(Me.SSTab1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SSTab1.SuspendLayout()
        Me.SSTab1_TabPage0.SuspendLayout()
        Me.SSTab1_TabPage1.SuspendLayout()
        Me.SSTab1_TabPage2.SuspendLayout()
        Me.SSTab1_TabPage3.SuspendLayout()
        Me.SSTab1_TabPage4.SuspendLayout()
        Me.SSTab1_TabPage5.SuspendLayout()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Picture1.SuspendLayout()
        CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame4.SuspendLayout()
        Me.SuspendLayout()
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.chkQbrLot)
        Me.Frame1.Controls.Add(Me.chkPagNova)
        Me.Frame1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(180, 440)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Size = New System.Drawing.Size(245, 41)
        Me.Frame1.TabIndex = 22
        Me.Frame1.TabStop = False
        '
        'chkQbrLot
        '
        Me.chkQbrLot.BackColor = System.Drawing.SystemColors.Control
        Me.chkQbrLot.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkQbrLot.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkQbrLot.Location = New System.Drawing.Point(9, 16)
        Me.chkQbrLot.Name = "chkQbrLot"
        Me.chkQbrLot.Size = New System.Drawing.Size(134, 18)
        Me.chkQbrLot.TabIndex = 24
        Me.chkQbrLot.Text = "Quebra por Lotação"
        Me.chkQbrLot.UseVisualStyleBackColor = False
        '
        'chkPagNova
        '
        Me.chkPagNova.BackColor = System.Drawing.SystemColors.Control
        Me.chkPagNova.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPagNova.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPagNova.Location = New System.Drawing.Point(150, 16)
        Me.chkPagNova.Name = "chkPagNova"
        Me.chkPagNova.Size = New System.Drawing.Size(92, 18)
        Me.chkPagNova.TabIndex = 23
        Me.chkPagNova.Text = "Página Nova"
        Me.chkPagNova.UseVisualStyleBackColor = False
        '
        'cmdDesmTodos
        '
        Me.cmdDesmTodos.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDesmTodos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDesmTodos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDesmTodos.Location = New System.Drawing.Point(313, 400)
        Me.cmdDesmTodos.Name = "cmdDesmTodos"
        Me.cmdDesmTodos.Size = New System.Drawing.Size(101, 21)
        Me.cmdDesmTodos.TabIndex = 18
        Me.cmdDesmTodos.Text = "&Desmarca Todos"
        Me.cmdDesmTodos.UseVisualStyleBackColor = False
        '
        'cmdSelTodos
        '
        Me.cmdSelTodos.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSelTodos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSelTodos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSelTodos.Location = New System.Drawing.Point(205, 400)
        Me.cmdSelTodos.Name = "cmdSelTodos"
        Me.cmdSelTodos.Size = New System.Drawing.Size(101, 21)
        Me.cmdSelTodos.TabIndex = 17
        Me.cmdSelTodos.Text = "&Seleciona Todos"
        Me.cmdSelTodos.UseVisualStyleBackColor = False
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
        Me.SSTab1.Location = New System.Drawing.Point(7, 96)
        Me.SSTab1.Multiline = True
        Me.SSTab1.Name = "SSTab1"
        Me.SSTab1.SelectedIndex = 0
        Me.SSTab1.ShowToolTips = True
        Me.SSTab1.Size = New System.Drawing.Size(421, 342)
        Me.SSTab1.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
        Me.SSTab1.Tab = CType(0, Short)
        Me.SSTab1.TabCaptionAlignment = System.Drawing.StringAlignment.Center
        Me.SSTab1.TabIndex = 7
        Me.SSTab1.TabMaxWidth = 0.0!
        '
        'SSTab1_TabPage0
        '
        Me.SSTab1_TabPage0.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab1_TabPage0.Controls.Add(Me.lstEmpresa)
        Me.SSTab1_TabPage0.Controls.Add(Me.Label77)
        Me.SSTab1_TabPage0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1_TabPage0.Location = New System.Drawing.Point(4, 24)
        Me.SSTab1_TabPage0.Name = "SSTab1_TabPage0"
        Me.SSTab1_TabPage0.Size = New System.Drawing.Size(413, 314)
        Me.SSTab1_TabPage0.TabIndex = 0
        Me.SSTab1_TabPage0.Text = "Empresa"
        '
        'lstEmpresa
        '
        Me.lstEmpresa.CheckOnClick = True
        Me.lstEmpresa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstEmpresa.Location = New System.Drawing.Point(16, 28)
        Me.lstEmpresa.Name = "lstEmpresa"
        Me.lstEmpresa.Size = New System.Drawing.Size(385, 244)
        Me.lstEmpresa.TabIndex = 8
        '
        'Label77
        '
        Me.Label77.BackColor = System.Drawing.SystemColors.Control
        Me.Label77.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.ForeColor = System.Drawing.Color.Blue
        Me.Label77.Location = New System.Drawing.Point(13, 12)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(185, 17)
        Me.Label77.TabIndex = 6
        Me.Label77.Text = "Código - Descrição"
        '
        'SSTab1_TabPage1
        '
        Me.SSTab1_TabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab1_TabPage1.Controls.Add(Me.lstFilial)
        Me.SSTab1_TabPage1.Controls.Add(Me.Label15_000)
        Me.SSTab1_TabPage1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1_TabPage1.Location = New System.Drawing.Point(4, 24)
        Me.SSTab1_TabPage1.Name = "SSTab1_TabPage1"
        Me.SSTab1_TabPage1.Size = New System.Drawing.Size(413, 314)
        Me.SSTab1_TabPage1.TabIndex = 1
        Me.SSTab1_TabPage1.Text = "Filial"
        '
        'lstFilial
        '
        Me.lstFilial.CheckOnClick = True
        Me.lstFilial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstFilial.Location = New System.Drawing.Point(16, 28)
        Me.lstFilial.Name = "lstFilial"
        Me.lstFilial.Size = New System.Drawing.Size(385, 244)
        Me.lstFilial.TabIndex = 9
        '
        'Label15_000
        '
        Me.Label15_000.BackColor = System.Drawing.SystemColors.Control
        Me.Label15_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15_000.ForeColor = System.Drawing.Color.Blue
        Me.Label15_000.Location = New System.Drawing.Point(13, 12)
        Me.Label15_000.Name = "Label15_000"
        Me.Label15_000.Size = New System.Drawing.Size(185, 17)
        Me.Label15_000.TabIndex = 10
        Me.Label15_000.Text = "Empresa - Código - Descrição"
        '
        'SSTab1_TabPage2
        '
        Me.SSTab1_TabPage2.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab1_TabPage2.Controls.Add(Me.lstLotac)
        Me.SSTab1_TabPage2.Controls.Add(Me.ChkHabilitado_000)
        Me.SSTab1_TabPage2.Controls.Add(Me.LblLotacao)
        Me.SSTab1_TabPage2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1_TabPage2.Location = New System.Drawing.Point(4, 24)
        Me.SSTab1_TabPage2.Name = "SSTab1_TabPage2"
        Me.SSTab1_TabPage2.Size = New System.Drawing.Size(413, 314)
        Me.SSTab1_TabPage2.TabIndex = 2
        Me.SSTab1_TabPage2.Text = "Lotação"
        '
        'lstLotac
        '
        Me.lstLotac.CheckOnClick = True
        Me.lstLotac.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstLotac.Location = New System.Drawing.Point(16, 28)
        Me.lstLotac.Name = "lstLotac"
        Me.lstLotac.Size = New System.Drawing.Size(385, 244)
        Me.lstLotac.TabIndex = 11
        '
        'ChkHabilitado_000
        '
        Me.ChkHabilitado_000.BackColor = System.Drawing.SystemColors.Control
        Me.ChkHabilitado_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkHabilitado_000.ForeColor = System.Drawing.Color.Blue
        Me.ChkHabilitado_000.Location = New System.Drawing.Point(15, 281)
        Me.ChkHabilitado_000.Name = "ChkHabilitado_000"
        Me.ChkHabilitado_000.Size = New System.Drawing.Size(181, 16)
        Me.ChkHabilitado_000.TabIndex = 15
        Me.ChkHabilitado_000.Text = "Visualiza Lotações Desabilitadas"
        Me.ChkHabilitado_000.UseVisualStyleBackColor = False
        '
        'LblLotacao
        '
        Me.LblLotacao.AutoSize = True
        Me.LblLotacao.BackColor = System.Drawing.SystemColors.Control
        Me.LblLotacao.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.LblLotacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLotacao.ForeColor = System.Drawing.Color.Blue
        Me.LblLotacao.Location = New System.Drawing.Point(13, 12)
        Me.LblLotacao.Name = "LblLotacao"
        Me.LblLotacao.Size = New System.Drawing.Size(147, 13)
        Me.LblLotacao.TabIndex = 19
        Me.LblLotacao.Text = "Empresa - Código - Descrição"
        '
        'SSTab1_TabPage3
        '
        Me.SSTab1_TabPage3.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab1_TabPage3.Controls.Add(Me.lstCargo)
        Me.SSTab1_TabPage3.Controls.Add(Me.ChkHabilitado_001)
        Me.SSTab1_TabPage3.Controls.Add(Me.LblCargos)
        Me.SSTab1_TabPage3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1_TabPage3.Location = New System.Drawing.Point(4, 24)
        Me.SSTab1_TabPage3.Name = "SSTab1_TabPage3"
        Me.SSTab1_TabPage3.Size = New System.Drawing.Size(413, 314)
        Me.SSTab1_TabPage3.TabIndex = 3
        Me.SSTab1_TabPage3.Text = "Cargo"
        '
        'lstCargo
        '
        Me.lstCargo.CheckOnClick = True
        Me.lstCargo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstCargo.Location = New System.Drawing.Point(16, 28)
        Me.lstCargo.Name = "lstCargo"
        Me.lstCargo.Size = New System.Drawing.Size(385, 244)
        Me.lstCargo.TabIndex = 12
        '
        'ChkHabilitado_001
        '
        Me.ChkHabilitado_001.BackColor = System.Drawing.SystemColors.Control
        Me.ChkHabilitado_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkHabilitado_001.ForeColor = System.Drawing.Color.Blue
        Me.ChkHabilitado_001.Location = New System.Drawing.Point(16, 281)
        Me.ChkHabilitado_001.Name = "ChkHabilitado_001"
        Me.ChkHabilitado_001.Size = New System.Drawing.Size(176, 17)
        Me.ChkHabilitado_001.TabIndex = 16
        Me.ChkHabilitado_001.Text = "Visualiza Cargos Desabilitadas"
        Me.ChkHabilitado_001.UseVisualStyleBackColor = False
        '
        'LblCargos
        '
        Me.LblCargos.AutoSize = True
        Me.LblCargos.BackColor = System.Drawing.SystemColors.Control
        Me.LblCargos.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.LblCargos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCargos.ForeColor = System.Drawing.Color.Blue
        Me.LblCargos.Location = New System.Drawing.Point(13, 12)
        Me.LblCargos.Name = "LblCargos"
        Me.LblCargos.Size = New System.Drawing.Size(147, 13)
        Me.LblCargos.TabIndex = 20
        Me.LblCargos.Text = "Empresa - Código - Descrição"
        '
        'SSTab1_TabPage4
        '
        Me.SSTab1_TabPage4.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab1_TabPage4.Controls.Add(Me.lstGPS)
        Me.SSTab1_TabPage4.Controls.Add(Me.ChkHabilitado_002)
        Me.SSTab1_TabPage4.Controls.Add(Me.Label1)
        Me.SSTab1_TabPage4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1_TabPage4.Location = New System.Drawing.Point(4, 24)
        Me.SSTab1_TabPage4.Name = "SSTab1_TabPage4"
        Me.SSTab1_TabPage4.Size = New System.Drawing.Size(413, 314)
        Me.SSTab1_TabPage4.TabIndex = 4
        Me.SSTab1_TabPage4.Text = "GPS"
        '
        'lstGPS
        '
        Me.lstGPS.CheckOnClick = True
        Me.lstGPS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstGPS.Location = New System.Drawing.Point(16, 28)
        Me.lstGPS.Name = "lstGPS"
        Me.lstGPS.Size = New System.Drawing.Size(385, 244)
        Me.lstGPS.TabIndex = 13
        '
        'ChkHabilitado_002
        '
        Me.ChkHabilitado_002.BackColor = System.Drawing.SystemColors.Control
        Me.ChkHabilitado_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkHabilitado_002.ForeColor = System.Drawing.Color.Blue
        Me.ChkHabilitado_002.Location = New System.Drawing.Point(16, 281)
        Me.ChkHabilitado_002.Name = "ChkHabilitado_002"
        Me.ChkHabilitado_002.Size = New System.Drawing.Size(173, 16)
        Me.ChkHabilitado_002.TabIndex = 4
        Me.ChkHabilitado_002.Text = "Visualiza GPS Desabilitadas"
        Me.ChkHabilitado_002.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(13, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(147, 13)
        Me.Label1.TabIndex = 21
        Me.Label1.Text = "Empresa - Código - Descrição"
        '
        'SSTab1_TabPage5
        '
        Me.SSTab1_TabPage5.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab1_TabPage5.Controls.Add(Me.lstTpPess)
        Me.SSTab1_TabPage5.Controls.Add(Me.Label9)
        Me.SSTab1_TabPage5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1_TabPage5.Location = New System.Drawing.Point(4, 24)
        Me.SSTab1_TabPage5.Name = "SSTab1_TabPage5"
        Me.SSTab1_TabPage5.Size = New System.Drawing.Size(413, 314)
        Me.SSTab1_TabPage5.TabIndex = 5
        Me.SSTab1_TabPage5.Text = "Tipo Pessoa"
        '
        'lstTpPess
        '
        Me.lstTpPess.CheckOnClick = True
        Me.lstTpPess.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstTpPess.Location = New System.Drawing.Point(16, 28)
        Me.lstTpPess.Name = "lstTpPess"
        Me.lstTpPess.Size = New System.Drawing.Size(385, 244)
        Me.lstTpPess.TabIndex = 14
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Blue
        Me.Label9.Location = New System.Drawing.Point(13, 12)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(185, 17)
        Me.Label9.TabIndex = 5
        Me.Label9.Text = "Código - Descrição"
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
        Me.Picture1.Size = New System.Drawing.Size(434, 49)
        Me.Picture1.TabIndex = 0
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
        Me.lblTitulo.TabIndex = 1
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
        Me.Label96.Size = New System.Drawing.Size(176, 13)
        Me.Label96.TabIndex = 2
        Me.Label96.Text = "Emissão da Relação de Endereços."
        '
        'CRTBAR1
        '
        Me.CRTBAR1.Align = VBLibrary.VBRUN.AlignConstants.vbAlignTop
        Me.CRTBAR1.BackColor = System.Drawing.SystemColors.Control
        Me.CRTBAR1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CRTBAR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRTBAR1.Location = New System.Drawing.Point(0, 49)
        Me.CRTBAR1.Name = "CRTBAR1"
        Me.CRTBAR1.Size = New System.Drawing.Size(434, 39)
        Me.CRTBAR1.TabIndex = 3
        '
        'Frame4
        '
        Me.Frame4.BackColor = System.Drawing.SystemColors.Control
        Me.Frame4.Controls.Add(Me.optQbrSec_000)
        Me.Frame4.Controls.Add(Me.optQbrSec_001)
        Me.Frame4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame4.Location = New System.Drawing.Point(11, 440)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.Size = New System.Drawing.Size(164, 41)
        Me.Frame4.TabIndex = 26
        Me.Frame4.TabStop = False
        Me.Frame4.Text = "Classificação/Ordenação"
        '
        'optQbrSec_000
        '
        Me.optQbrSec_000.BackColor = System.Drawing.SystemColors.Control
        Me.optQbrSec_000.Checked = True
        Me.optQbrSec_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optQbrSec_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optQbrSec_000.Location = New System.Drawing.Point(12, 15)
        Me.optQbrSec_000.Name = "optQbrSec_000"
        Me.optQbrSec_000.Size = New System.Drawing.Size(68, 17)
        Me.optQbrSec_000.TabIndex = 27
        Me.optQbrSec_000.TabStop = True
        Me.optQbrSec_000.Text = "Lotação"
        Me.ToolTip1.SetToolTip(Me.optQbrSec_000, "Cargo do colaborador.")
        Me.optQbrSec_000.UseVisualStyleBackColor = False
        '
        'optQbrSec_001
        '
        Me.optQbrSec_001.BackColor = System.Drawing.SystemColors.Control
        Me.optQbrSec_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optQbrSec_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optQbrSec_001.Location = New System.Drawing.Point(88, 15)
        Me.optQbrSec_001.Name = "optQbrSec_001"
        Me.optQbrSec_001.Size = New System.Drawing.Size(63, 17)
        Me.optQbrSec_001.TabIndex = 26
        Me.optQbrSec_001.TabStop = True
        Me.optQbrSec_001.Text = "Cidade"
        Me.ToolTip1.SetToolTip(Me.optQbrSec_001, "Cidade/Localidade de residência do colaborador.")
        Me.optQbrSec_001.UseVisualStyleBackColor = False
        '
        'f77RelacaoEnderecos
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BorderStyle = VBLibrary.VBRUN.FormBorderStyleConstants.FixedSingle
        Me.ClientSize = New System.Drawing.Size(434, 489)
        Me.Controls.Add(Me.Frame4)
        Me.Controls.Add(Me.CRTBAR1)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.cmdDesmTodos)
        Me.Controls.Add(Me.cmdSelTodos)
        Me.Controls.Add(Me.SSTab1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(141, 312)
        Me.MaxButton = False
        Me.MDIChild = True
        Me.Name = "f77RelacaoEnderecos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Relação de Endereços"
        Me.Frame1.ResumeLayout(False)
        CType(Me.SSTab1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SSTab1.ResumeLayout(False)
        Me.SSTab1_TabPage0.ResumeLayout(False)
        Me.SSTab1_TabPage1.ResumeLayout(False)
        Me.SSTab1_TabPage2.ResumeLayout(False)
        Me.SSTab1_TabPage2.PerformLayout()
        Me.SSTab1_TabPage3.ResumeLayout(False)
        Me.SSTab1_TabPage3.PerformLayout()
        Me.SSTab1_TabPage4.ResumeLayout(False)
        Me.SSTab1_TabPage4.PerformLayout()
        Me.SSTab1_TabPage5.ResumeLayout(False)
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Picture1.ResumeLayout(False)
        Me.Picture1.PerformLayout()
        CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame4.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
End Class
