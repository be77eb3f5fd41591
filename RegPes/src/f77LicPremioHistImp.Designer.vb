Imports VBLibrary

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f77LicPremioHistImp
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
        optOrdem = New VB6ControlArray(Of VB6OptionButton)(New VB6OptionButton() {optOrdem_001, optOrdem_000})
        ChkHabilitado = New VB6ControlArray(Of VB6CheckBox)(New VB6CheckBox() {ChkHabilitado_000})
        Label4 = New VB6ControlArray(Of VB6Label)(New VB6Label() {Label4_003, Label4_002, Label4_001, Label4_000})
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
    Public optOrdem As VB6ControlArray(Of VB6OptionButton)
    Public ChkHabilitado As VB6ControlArray(Of VB6CheckBox)
    Public Label4 As VB6ControlArray(Of VB6Label)
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f77LicPremioHistImp))
        Me.cmdSelTodos = New VB6CommandButton
        Me.cmdDesmTodos = New VB6CommandButton
        Me.Picture1 = New VB6PictureBox
        Me.lblTitulo = New VB6Label
        Me.Label96 = New VB6Label
        Me.CRTBAR1 = New CRToolBar80.CRTBAR
        Me.SSTab1 = New VB6SSTab
        Me.SSTab1_TabPage0 = New System.Windows.Forms.TabPage
        Me.lstEmpresa = New VB6CheckedListBox
        Me.Label77 = New VB6Label
        Me.Label15 = New VB6Label
        Me.LblLotacao = New VB6Label
        Me.LblCargos = New VB6Label
        Me.Label3 = New VB6Label
        Me.SSTab1_TabPage1 = New System.Windows.Forms.TabPage
        Me.lstFilial = New VB6CheckedListBox
        Me.Label4_000 = New VB6Label
        Me.SSTab1_TabPage2 = New System.Windows.Forms.TabPage
        Me.ChkHabilitado_000 = New VB6CheckBox
        Me.lstLotac = New VB6CheckedListBox
        Me.Label4_001 = New VB6Label
        Me.SSTab1_TabPage3 = New System.Windows.Forms.TabPage
        Me.lstSituacao = New VB6CheckedListBox
        Me.Label4_002 = New VB6Label
        Me.SSTab1_TabPage4 = New System.Windows.Forms.TabPage
        Me.Frame1 = New VB6Frame
        Me.optOrdem_001 = New VB6OptionButton
        Me.optOrdem_000 = New VB6OptionButton
        Me.fraQbr = New VB6Frame
        Me.chkPagNova = New VB6CheckBox
        Me.chkQbrLot = New VB6CheckBox
        Me.chkQbrFilial = New VB6CheckBox
        Me.CRMATR1 = New CRSelMat80.CRMATR
        Me.Label4_003 = New VB6Label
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
        Me.Frame1.SuspendLayout()
        Me.fraQbr.SuspendLayout()
        CType(Me.CRMATR1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdSelTodos
        '
        Me.cmdSelTodos.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSelTodos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSelTodos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSelTodos.Location = New System.Drawing.Point(220, 326)
        Me.cmdSelTodos.Name = "cmdSelTodos"
        Me.cmdSelTodos.Size = New System.Drawing.Size(101, 21)
        Me.cmdSelTodos.TabIndex = 5
        Me.cmdSelTodos.Text = "&Seleciona Todos"
        Me.cmdSelTodos.UseVisualStyleBackColor = False
        '
        'cmdDesmTodos
        '
        Me.cmdDesmTodos.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDesmTodos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDesmTodos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDesmTodos.Location = New System.Drawing.Point(328, 326)
        Me.cmdDesmTodos.Name = "cmdDesmTodos"
        Me.cmdDesmTodos.Size = New System.Drawing.Size(101, 21)
        Me.cmdDesmTodos.TabIndex = 4
        Me.cmdDesmTodos.Text = "&Desmarca Todos"
        Me.cmdDesmTodos.UseVisualStyleBackColor = False
        '
        'Picture1
        '
        Me.Picture1.AutoSize = True
        Me.Picture1.BackColor = System.Drawing.SystemColors.Window
        Me.Picture1.BorderStyle = VB6BorderStyleConstants.vbFixedSingle
        Me.Picture1.Controls.Add(Me.lblTitulo)
        Me.Picture1.Controls.Add(Me.Label96)
        Me.Picture1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Picture1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(0, 0)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.Size = New System.Drawing.Size(449, 49)
        Me.Picture1.TabIndex = 0
        '
        'lblTitulo
        '
        Me.lblTitulo.AutoSize = True
        Me.lblTitulo.BackColor = System.Drawing.SystemColors.Control
        Me.lblTitulo.BackStyle = VB6BackStyleConstants.vbTransparent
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
        Me.Label96.BackStyle = VB6BackStyleConstants.vbTransparent
        Me.Label96.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label96.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label96.Location = New System.Drawing.Point(28, 24)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(200, 13)
        Me.Label96.TabIndex = 2
        Me.Label96.Text = "Emite relação de Requisições existentes."
        '
        'CRTBAR1
        '
        Me.CRTBAR1.Align = VBRUN.AlignConstants.vbAlignTop
        Me.CRTBAR1.AutoRedraw = True
        Me.CRTBAR1.BackColor = System.Drawing.SystemColors.Control
        Me.CRTBAR1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CRTBAR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRTBAR1.Location = New System.Drawing.Point(0, 49)
        Me.CRTBAR1.Name = "CRTBAR1"
        Me.CRTBAR1.Size = New System.Drawing.Size(449, 39)
        Me.CRTBAR1.TabIndex = 3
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
        Me.SSTab1.Location = New System.Drawing.Point(8, 96)
        Me.SSTab1.Multiline = True
        Me.SSTab1.Name = "SSTab1"
        Me.SSTab1.SelectedIndex = 0
        Me.SSTab1.ShowToolTips = True
        Me.SSTab1.Size = New System.Drawing.Size(438, 267)
        Me.SSTab1.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
        Me.SSTab1.Tab = 0
        Me.SSTab1.TabCaptionAlignment = System.Drawing.StringAlignment.Center
        Me.SSTab1.TabIndex = 6
        Me.SSTab1.TabMaxWidth = 0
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
        Me.SSTab1_TabPage0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1_TabPage0.Location = New System.Drawing.Point(4, 24)
        Me.SSTab1_TabPage0.Name = "SSTab1_TabPage0"
        Me.SSTab1_TabPage0.Size = New System.Drawing.Size(430, 239)
        Me.SSTab1_TabPage0.TabIndex = 0
        Me.SSTab1_TabPage0.Text = "Empresa"
        '
        'lstEmpresa
        '
        Me.lstEmpresa.CheckOnClick = True
        Me.lstEmpresa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstEmpresa.Location = New System.Drawing.Point(16, 32)
        Me.lstEmpresa.Name = "lstEmpresa"
        Me.lstEmpresa.Size = New System.Drawing.Size(401, 169)
        Me.lstEmpresa.TabIndex = 10
        '
        'Label77
        '
        Me.Label77.BackColor = System.Drawing.SystemColors.Control
        Me.Label77.BackStyle = VB6BackStyleConstants.vbTransparent
        Me.Label77.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.ForeColor = System.Drawing.Color.Blue
        Me.Label77.Location = New System.Drawing.Point(14, 12)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(185, 17)
        Me.Label77.TabIndex = 11
        Me.Label77.Text = "Código - Descrição"
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.SystemColors.Control
        Me.Label15.BackStyle = VB6BackStyleConstants.vbTransparent
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Blue
        Me.Label15.Location = New System.Drawing.Point(14, 12)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(185, 17)
        Me.Label15.TabIndex = 15
        Me.Label15.Text = "Empresa - Código - Descrição"
        '
        'LblLotacao
        '
        Me.LblLotacao.BackColor = System.Drawing.SystemColors.Control
        Me.LblLotacao.BackStyle = VB6BackStyleConstants.vbTransparent
        Me.LblLotacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLotacao.ForeColor = System.Drawing.Color.Blue
        Me.LblLotacao.Location = New System.Drawing.Point(16, 12)
        Me.LblLotacao.Name = "LblLotacao"
        Me.LblLotacao.Size = New System.Drawing.Size(177, 17)
        Me.LblLotacao.TabIndex = 14
        Me.LblLotacao.Text = "Empresa - Código - Descrição"
        '
        'LblCargos
        '
        Me.LblCargos.BackColor = System.Drawing.SystemColors.Control
        Me.LblCargos.BackStyle = VB6BackStyleConstants.vbTransparent
        Me.LblCargos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCargos.ForeColor = System.Drawing.Color.Blue
        Me.LblCargos.Location = New System.Drawing.Point(16, 12)
        Me.LblCargos.Name = "LblCargos"
        Me.LblCargos.Size = New System.Drawing.Size(177, 17)
        Me.LblCargos.TabIndex = 13
        Me.LblCargos.Text = "Empresa - Código - Descrição"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.BackStyle = VB6BackStyleConstants.vbTransparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.Location = New System.Drawing.Point(16, 12)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(185, 17)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "Empresa - Código - Descrição"
        '
        'SSTab1_TabPage1
        '
        Me.SSTab1_TabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab1_TabPage1.Controls.Add(Me.lstFilial)
        Me.SSTab1_TabPage1.Controls.Add(Me.Label4_000)
        Me.SSTab1_TabPage1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1_TabPage1.Location = New System.Drawing.Point(4, 24)
        Me.SSTab1_TabPage1.Name = "SSTab1_TabPage1"
        Me.SSTab1_TabPage1.Size = New System.Drawing.Size(430, 239)
        Me.SSTab1_TabPage1.TabIndex = 1
        Me.SSTab1_TabPage1.Text = "Filial"
        '
        'lstFilial
        '
        Me.lstFilial.CheckOnClick = True
        Me.lstFilial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstFilial.Location = New System.Drawing.Point(16, 32)
        Me.lstFilial.Name = "lstFilial"
        Me.lstFilial.Size = New System.Drawing.Size(401, 169)
        Me.lstFilial.TabIndex = 9
        '
        'Label4_000
        '
        Me.Label4_000.AutoSize = True
        Me.Label4_000.BackColor = System.Drawing.SystemColors.Control
        Me.Label4_000.BackStyle = VB6BackStyleConstants.vbTransparent
        Me.Label4_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4_000.ForeColor = System.Drawing.Color.Blue
        Me.Label4_000.Location = New System.Drawing.Point(12, 15)
        Me.Label4_000.Name = "Label4_000"
        Me.Label4_000.Size = New System.Drawing.Size(147, 13)
        Me.Label4_000.TabIndex = 16
        Me.Label4_000.Text = "Empresa - Código - Descrição"
        '
        'SSTab1_TabPage2
        '
        Me.SSTab1_TabPage2.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab1_TabPage2.Controls.Add(Me.ChkHabilitado_000)
        Me.SSTab1_TabPage2.Controls.Add(Me.lstLotac)
        Me.SSTab1_TabPage2.Controls.Add(Me.Label4_001)
        Me.SSTab1_TabPage2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1_TabPage2.Location = New System.Drawing.Point(4, 24)
        Me.SSTab1_TabPage2.Name = "SSTab1_TabPage2"
        Me.SSTab1_TabPage2.Size = New System.Drawing.Size(430, 239)
        Me.SSTab1_TabPage2.TabIndex = 2
        Me.SSTab1_TabPage2.Text = "Lotação"
        '
        'ChkHabilitado_000
        '
        Me.ChkHabilitado_000.BackColor = System.Drawing.SystemColors.Control
        Me.ChkHabilitado_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkHabilitado_000.ForeColor = System.Drawing.Color.Blue
        Me.ChkHabilitado_000.Location = New System.Drawing.Point(16, 206)
        Me.ChkHabilitado_000.Name = "ChkHabilitado_000"
        Me.ChkHabilitado_000.Size = New System.Drawing.Size(190, 17)
        Me.ChkHabilitado_000.TabIndex = 20
        Me.ChkHabilitado_000.Text = "Visualiza Lotações Desabilitadas"
        Me.ChkHabilitado_000.UseVisualStyleBackColor = False
        '
        'lstLotac
        '
        Me.lstLotac.CheckOnClick = True
        Me.lstLotac.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstLotac.Location = New System.Drawing.Point(16, 32)
        Me.lstLotac.Name = "lstLotac"
        Me.lstLotac.Size = New System.Drawing.Size(401, 169)
        Me.lstLotac.TabIndex = 8
        '
        'Label4_001
        '
        Me.Label4_001.AutoSize = True
        Me.Label4_001.BackColor = System.Drawing.SystemColors.Control
        Me.Label4_001.BackStyle = VB6BackStyleConstants.vbTransparent
        Me.Label4_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4_001.ForeColor = System.Drawing.Color.Blue
        Me.Label4_001.Location = New System.Drawing.Point(12, 15)
        Me.Label4_001.Name = "Label4_001"
        Me.Label4_001.Size = New System.Drawing.Size(147, 13)
        Me.Label4_001.TabIndex = 17
        Me.Label4_001.Text = "Empresa - Código - Descrição"
        '
        'SSTab1_TabPage3
        '
        Me.SSTab1_TabPage3.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab1_TabPage3.Controls.Add(Me.lstSituacao)
        Me.SSTab1_TabPage3.Controls.Add(Me.Label4_002)
        Me.SSTab1_TabPage3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1_TabPage3.Location = New System.Drawing.Point(4, 24)
        Me.SSTab1_TabPage3.Name = "SSTab1_TabPage3"
        Me.SSTab1_TabPage3.Size = New System.Drawing.Size(430, 239)
        Me.SSTab1_TabPage3.TabIndex = 3
        Me.SSTab1_TabPage3.Text = "Tipo Licença"
        '
        'lstSituacao
        '
        Me.lstSituacao.CheckOnClick = True
        Me.lstSituacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstSituacao.Location = New System.Drawing.Point(16, 32)
        Me.lstSituacao.Name = "lstSituacao"
        Me.lstSituacao.Size = New System.Drawing.Size(401, 169)
        Me.lstSituacao.TabIndex = 7
        '
        'Label4_002
        '
        Me.Label4_002.AutoSize = True
        Me.Label4_002.BackColor = System.Drawing.SystemColors.Control
        Me.Label4_002.BackStyle = VB6BackStyleConstants.vbTransparent
        Me.Label4_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4_002.ForeColor = System.Drawing.Color.Blue
        Me.Label4_002.Location = New System.Drawing.Point(12, 15)
        Me.Label4_002.Name = "Label4_002"
        Me.Label4_002.Size = New System.Drawing.Size(147, 13)
        Me.Label4_002.TabIndex = 18
        Me.Label4_002.Text = "Empresa - Código - Descrição"
        '
        'SSTab1_TabPage4
        '
        Me.SSTab1_TabPage4.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab1_TabPage4.Controls.Add(Me.Frame1)
        Me.SSTab1_TabPage4.Controls.Add(Me.fraQbr)
        Me.SSTab1_TabPage4.Controls.Add(Me.CRMATR1)
        Me.SSTab1_TabPage4.Controls.Add(Me.Label4_003)
        Me.SSTab1_TabPage4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1_TabPage4.Location = New System.Drawing.Point(4, 24)
        Me.SSTab1_TabPage4.Name = "SSTab1_TabPage4"
        Me.SSTab1_TabPage4.Size = New System.Drawing.Size(430, 239)
        Me.SSTab1_TabPage4.TabIndex = 4
        Me.SSTab1_TabPage4.Text = "Colaborador"
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.optOrdem_001)
        Me.Frame1.Controls.Add(Me.optOrdem_000)
        Me.Frame1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(16, 172)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Size = New System.Drawing.Size(272, 45)
        Me.Frame1.TabIndex = 26
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Ordem de emissão"
        Me.Frame1.Visible = False
        '
        'optOrdem_001
        '
        Me.optOrdem_001.BackColor = System.Drawing.SystemColors.Control
        Me.optOrdem_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optOrdem_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optOrdem_001.Location = New System.Drawing.Point(143, 20)
        Me.optOrdem_001.Name = "optOrdem_001"
        Me.optOrdem_001.Size = New System.Drawing.Size(111, 18)
        Me.optOrdem_001.TabIndex = 28
        Me.optOrdem_001.TabStop = True
        Me.optOrdem_001.Text = "Nome"
        Me.optOrdem_001.UseVisualStyleBackColor = False
        '
        'optOrdem_000
        '
        Me.optOrdem_000.BackColor = System.Drawing.SystemColors.Control
        Me.optOrdem_000.Checked = True
        Me.optOrdem_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optOrdem_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optOrdem_000.Location = New System.Drawing.Point(23, 20)
        Me.optOrdem_000.Name = "optOrdem_000"
        Me.optOrdem_000.Size = New System.Drawing.Size(111, 18)
        Me.optOrdem_000.TabIndex = 27
        Me.optOrdem_000.TabStop = True
        Me.optOrdem_000.Text = "Matrícula"
        Me.optOrdem_000.UseVisualStyleBackColor = False
        '
        'fraQbr
        '
        Me.fraQbr.BackColor = System.Drawing.SystemColors.Control
        Me.fraQbr.Controls.Add(Me.chkPagNova)
        Me.fraQbr.Controls.Add(Me.chkQbrLot)
        Me.fraQbr.Controls.Add(Me.chkQbrFilial)
        Me.fraQbr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraQbr.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraQbr.Location = New System.Drawing.Point(16, 124)
        Me.fraQbr.Name = "fraQbr"
        Me.fraQbr.Size = New System.Drawing.Size(403, 49)
        Me.fraQbr.TabIndex = 22
        Me.fraQbr.TabStop = False
        Me.fraQbr.Text = "Quebras"
        '
        'chkPagNova
        '
        Me.chkPagNova.BackColor = System.Drawing.SystemColors.Control
        Me.chkPagNova.Enabled = False
        Me.chkPagNova.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPagNova.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPagNova.Location = New System.Drawing.Point(286, 19)
        Me.chkPagNova.Name = "chkPagNova"
        Me.chkPagNova.Size = New System.Drawing.Size(108, 17)
        Me.chkPagNova.TabIndex = 25
        Me.chkPagNova.Text = "Página Nova"
        Me.chkPagNova.UseVisualStyleBackColor = False
        '
        'chkQbrLot
        '
        Me.chkQbrLot.BackColor = System.Drawing.SystemColors.Control
        Me.chkQbrLot.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkQbrLot.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkQbrLot.Location = New System.Drawing.Point(142, 19)
        Me.chkQbrLot.Name = "chkQbrLot"
        Me.chkQbrLot.Size = New System.Drawing.Size(132, 17)
        Me.chkQbrLot.TabIndex = 24
        Me.chkQbrLot.Text = "Quebra por Lotação"
        Me.chkQbrLot.UseVisualStyleBackColor = False
        '
        'chkQbrFilial
        '
        Me.chkQbrFilial.BackColor = System.Drawing.SystemColors.Control
        Me.chkQbrFilial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkQbrFilial.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkQbrFilial.Location = New System.Drawing.Point(22, 19)
        Me.chkQbrFilial.Name = "chkQbrFilial"
        Me.chkQbrFilial.Size = New System.Drawing.Size(112, 17)
        Me.chkQbrFilial.TabIndex = 23
        Me.chkQbrFilial.Text = "Quebra por Filial"
        Me.chkQbrFilial.UseVisualStyleBackColor = False
        '
        'CRMATR1
        '
        Me.CRMATR1.AutoRedraw = True
        Me.CRMATR1.BackColor = System.Drawing.SystemColors.Control
        Me.CRMATR1.BackStyle = VB6BackStyleConstants.vbTransparent
        Me.CRMATR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRMATR1.Location = New System.Drawing.Point(11, 28)
        Me.CRMATR1.MaximumSize = New System.Drawing.Size(694, 98)
        Me.CRMATR1.MinimumSize = New System.Drawing.Size(414, 76)
        Me.CRMATR1.Name = "CRMATR1"
        Me.CRMATR1.ScaleMode = VBRUN.ScaleModeConstants.vbPixels
        Me.CRMATR1.Size = New System.Drawing.Size(414, 98)
        Me.CRMATR1.TabIndex = 21
        '
        'Label4_003
        '
        Me.Label4_003.AutoSize = True
        Me.Label4_003.BackColor = System.Drawing.SystemColors.Control
        Me.Label4_003.BackStyle = VB6BackStyleConstants.vbTransparent
        Me.Label4_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4_003.ForeColor = System.Drawing.Color.Blue
        Me.Label4_003.Location = New System.Drawing.Point(13, 15)
        Me.Label4_003.Name = "Label4_003"
        Me.Label4_003.Size = New System.Drawing.Size(127, 13)
        Me.Label4_003.TabIndex = 19
        Me.Label4_003.Text = "Colaborador selecionado:"
        '
        'f77LicPremioHistImp
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BorderStyle = VBRUN.FormBorderStyleConstants.vbFixedSingle
        Me.ClientSize = New System.Drawing.Size(449, 368)
        Me.Controls.Add(Me.CRTBAR1)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.cmdSelTodos)
        Me.Controls.Add(Me.cmdDesmTodos)
        Me.Controls.Add(Me.SSTab1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(139, 65)
        Me.MaxButton = False
        Me.MDIChild = True
        Me.Name = "f77LicPremioHistImp"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Relação de Requisições de Vagas"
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
        Me.Frame1.ResumeLayout(False)
        Me.fraQbr.ResumeLayout(False)
        CType(Me.CRMATR1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents cmdSelTodos As VB6CommandButton
    Public WithEvents cmdDesmTodos As VB6CommandButton
    Public WithEvents Picture1 As VB6PictureBox
    Public WithEvents Label96 As VB6Label
    Public WithEvents lblTitulo As VB6Label
    Public WithEvents CRTBAR1 As CRToolBar80.CRTBAR
    Public WithEvents SSTab1 As VB6SSTab
    Public WithEvents SSTab1_TabPage0 As System.Windows.Forms.TabPage
    Public WithEvents lstEmpresa As VB6CheckedListBox
    Public WithEvents Label77 As VB6Label
    Public WithEvents Label15 As VB6Label
    Public WithEvents LblLotacao As VB6Label
    Public WithEvents LblCargos As VB6Label
    Public WithEvents Label3 As VB6Label
    Public WithEvents SSTab1_TabPage1 As System.Windows.Forms.TabPage
    Public WithEvents lstFilial As VB6CheckedListBox
    Public WithEvents Label4_000 As VB6Label
    Public WithEvents SSTab1_TabPage2 As System.Windows.Forms.TabPage
    Public WithEvents ChkHabilitado_000 As VB6CheckBox
    Public WithEvents lstLotac As VB6CheckedListBox
    Public WithEvents Label4_001 As VB6Label
    Public WithEvents SSTab1_TabPage3 As System.Windows.Forms.TabPage
    Public WithEvents lstSituacao As VB6CheckedListBox
    Public WithEvents Label4_002 As VB6Label
    Public WithEvents SSTab1_TabPage4 As System.Windows.Forms.TabPage
    Public WithEvents Frame1 As VB6Frame
    Public WithEvents optOrdem_001 As VB6OptionButton
    Public WithEvents optOrdem_000 As VB6OptionButton
    Public WithEvents fraQbr As VB6Frame
    Public WithEvents chkPagNova As VB6CheckBox
    Public WithEvents chkQbrLot As VB6CheckBox
    Public WithEvents chkQbrFilial As VB6CheckBox
    Public WithEvents CRMATR1 As CRSelMat80.CRMATR
    Public WithEvents Label4_003 As VB6Label
#End Region
End Class
