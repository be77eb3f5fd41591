<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fEdTpMovim
	Inherits VBLibrary.VB6Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> _
	Public Sub New()
		MyBase.New()
        'Essa chamada é exigida pela Janela de Desenho.
        InitializeComponents()
        AddHandler MyBase.Unload, AddressOf Form_Unload
    End Sub
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub InitializeComponents()
        Me.ObjectIsInitializing = True
        InitializeComponent()
        cmdPlstPr = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)(New VBLibrary.VB6CommandButton() {cmdPlstPr_004, cmdPlstPr_001, cmdPlstPr_002, cmdPlstPr_003})
        Me.ObjectIsInitializing = False
    End Sub
    'Form reemplaza el método Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer
    Public WithEvents cmdPlstPr_004 As VBLibrary.VB6CommandButton
    Public cmdPlstPr As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)
    Public WithEvents txCodESocial As VBLibrary.VB6TextBox
    Public WithEvents Picture1 As VBLibrary.VB6PictureBox
    Public WithEvents Label3 As VBLibrary.VB6Label
    Public WithEvents Label4 As VBLibrary.VB6Label
    Public WithEvents txCodFGTS As VBLibrary.VB6TextBox
    Public WithEvents cmdPlstPr_001 As VBLibrary.VB6CommandButton
    Public WithEvents txCodRsRAIS As VBLibrary.VB6TextBox
    Public WithEvents cmdPlstPr_002 As VBLibrary.VB6CommandButton
    Public WithEvents txCodCAGED As VBLibrary.VB6TextBox
    Public WithEvents cmdPlstPr_003 As VBLibrary.VB6CommandButton
    Public WithEvents chkFichaReg As VBLibrary.VB6CheckBox
    Public WithEvents txTipMovim As VBLibrary.VB6TextBox
    Public WithEvents txDenominacao As VBLibrary.VB6TextBox
    Public WithEvents PL1 As CRPLst80.PL
    Public WithEvents CRTBAR1 As CRToolBar80.CRTBAR
    Public WithEvents Label2 As VBLibrary.VB6Label
    Public WithEvents lblESocial As VBLibrary.VB6Label
    Public WithEvents lblFGTS As VBLibrary.VB6Label
    Public WithEvents lblCodFGTS As VBLibrary.VB6Label
    Public WithEvents lblRsRAIS As VBLibrary.VB6Label
    Public WithEvents lblCodRsRAIS As VBLibrary.VB6Label
    Public WithEvents lblCAGED As VBLibrary.VB6Label
    Public WithEvents lblCodCAGED As VBLibrary.VB6Label
    Public WithEvents Label7 As VBLibrary.VB6Label
    Public WithEvents Label6 As VBLibrary.VB6Label
    'OBSERVAÇÃO: el siguiente procedimiento es necesario para el Diseñador de Windows Forms
    'Se puede modificar usando el Diseñador de Windows Forms.  No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fEdTpMovim))
        Me.cmdPlstPr_004 = New VBLibrary.VB6CommandButton()
        Me.txCodESocial = New VBLibrary.VB6TextBox()
        Me.Picture1 = New VBLibrary.VB6PictureBox()
        Me.Label3 = New VBLibrary.VB6Label()
        Me.Label4 = New VBLibrary.VB6Label()
        Me.txCodFGTS = New VBLibrary.VB6TextBox()
        Me.cmdPlstPr_001 = New VBLibrary.VB6CommandButton()
        Me.txCodRsRAIS = New VBLibrary.VB6TextBox()
        Me.cmdPlstPr_002 = New VBLibrary.VB6CommandButton()
        Me.txCodCAGED = New VBLibrary.VB6TextBox()
        Me.cmdPlstPr_003 = New VBLibrary.VB6CommandButton()
        Me.chkFichaReg = New VBLibrary.VB6CheckBox()
        Me.txTipMovim = New VBLibrary.VB6TextBox()
        Me.txDenominacao = New VBLibrary.VB6TextBox()
        Me.PL1 = New CRPLst80.PL()
        Me.CRTBAR1 = New CRToolBar80.CRTBAR()
        Me.Label2 = New VBLibrary.VB6Label()
        Me.lblESocial = New VBLibrary.VB6Label()
        Me.lblFGTS = New VBLibrary.VB6Label()
        Me.lblCodFGTS = New VBLibrary.VB6Label()
        Me.lblRsRAIS = New VBLibrary.VB6Label()
        Me.lblCodRsRAIS = New VBLibrary.VB6Label()
        Me.lblCAGED = New VBLibrary.VB6Label()
        Me.lblCodCAGED = New VBLibrary.VB6Label()
        Me.Label7 = New VBLibrary.VB6Label()
        Me.Label6 = New VBLibrary.VB6Label()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Picture1.SuspendLayout()
        CType(Me.PL1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdPlstPr_004
        '
        Me.cmdPlstPr_004.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlstPr_004.DisabledPicture = CType(resources.GetObject("cmdPlstPr_004.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlstPr_004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlstPr_004.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlstPr_004.Location = New System.Drawing.Point(140, 271)
        Me.cmdPlstPr_004.Name = "cmdPlstPr_004"
        Me.cmdPlstPr_004.Picture = CType(resources.GetObject("cmdPlstPr_004.Picture"), System.Drawing.Image)
        Me.cmdPlstPr_004.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlstPr_004.TabIndex = 22
        Me.cmdPlstPr_004.Text = "..."
        Me.cmdPlstPr_004.UseVisualStyleBackColor = False
        '
        'txCodESocial
        '
        Me.txCodESocial.Enabled = False
        Me.txCodESocial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCodESocial.Location = New System.Drawing.Point(80, 272)
        Me.txCodESocial.MaxLength = 2
        Me.txCodESocial.Name = "txCodESocial"
        Me.txCodESocial.Size = New System.Drawing.Size(57, 20)
        Me.txCodESocial.TabIndex = 21
        '
        'Picture1
        '
        Me.Picture1.AutoRedraw = True
        Me.Picture1.AutoSize = True
        Me.Picture1.BackColor = System.Drawing.SystemColors.Window
        Me.Picture1.BorderStyle = VBLibrary.VB6BorderStyleConstants.FixedSingle
        Me.Picture1.Controls.Add(Me.Label3)
        Me.Picture1.Controls.Add(Me.Label4)
        Me.Picture1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Picture1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(0, 0)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.Size = New System.Drawing.Size(347, 49)
        Me.Picture1.TabIndex = 17
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(8, 4)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(142, 13)
        Me.Label3.TabIndex = 19
        Me.Label3.Text = "Tipos de Movimentação"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(24, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(256, 13)
        Me.Label4.TabIndex = 18
        Me.Label4.Text = "Manutenção do cadastro de tipos de movimentação."
        '
        'txCodFGTS
        '
        Me.txCodFGTS.Enabled = False
        Me.txCodFGTS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCodFGTS.Location = New System.Drawing.Point(80, 200)
        Me.txCodFGTS.MaxLength = 2
        Me.txCodFGTS.Name = "txCodFGTS"
        Me.txCodFGTS.Size = New System.Drawing.Size(57, 20)
        Me.txCodFGTS.TabIndex = 10
        '
        'cmdPlstPr_001
        '
        Me.cmdPlstPr_001.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlstPr_001.DisabledPicture = CType(resources.GetObject("cmdPlstPr_001.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlstPr_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlstPr_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlstPr_001.Location = New System.Drawing.Point(140, 199)
        Me.cmdPlstPr_001.Name = "cmdPlstPr_001"
        Me.cmdPlstPr_001.Picture = CType(resources.GetObject("cmdPlstPr_001.Picture"), System.Drawing.Image)
        Me.cmdPlstPr_001.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlstPr_001.TabIndex = 9
        Me.cmdPlstPr_001.Text = "..."
        Me.cmdPlstPr_001.UseVisualStyleBackColor = False
        '
        'txCodRsRAIS
        '
        Me.txCodRsRAIS.Enabled = False
        Me.txCodRsRAIS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCodRsRAIS.Location = New System.Drawing.Point(80, 224)
        Me.txCodRsRAIS.MaxLength = 2
        Me.txCodRsRAIS.Name = "txCodRsRAIS"
        Me.txCodRsRAIS.Size = New System.Drawing.Size(57, 20)
        Me.txCodRsRAIS.TabIndex = 8
        '
        'cmdPlstPr_002
        '
        Me.cmdPlstPr_002.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlstPr_002.DisabledPicture = CType(resources.GetObject("cmdPlstPr_002.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlstPr_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlstPr_002.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlstPr_002.Location = New System.Drawing.Point(140, 223)
        Me.cmdPlstPr_002.Name = "cmdPlstPr_002"
        Me.cmdPlstPr_002.Picture = CType(resources.GetObject("cmdPlstPr_002.Picture"), System.Drawing.Image)
        Me.cmdPlstPr_002.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlstPr_002.TabIndex = 7
        Me.cmdPlstPr_002.Text = "..."
        Me.cmdPlstPr_002.UseVisualStyleBackColor = False
        '
        'txCodCAGED
        '
        Me.txCodCAGED.Enabled = False
        Me.txCodCAGED.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCodCAGED.Location = New System.Drawing.Point(80, 248)
        Me.txCodCAGED.MaxLength = 2
        Me.txCodCAGED.Name = "txCodCAGED"
        Me.txCodCAGED.Size = New System.Drawing.Size(57, 20)
        Me.txCodCAGED.TabIndex = 6
        '
        'cmdPlstPr_003
        '
        Me.cmdPlstPr_003.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlstPr_003.DisabledPicture = CType(resources.GetObject("cmdPlstPr_003.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlstPr_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlstPr_003.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlstPr_003.Location = New System.Drawing.Point(140, 247)
        Me.cmdPlstPr_003.Name = "cmdPlstPr_003"
        Me.cmdPlstPr_003.Picture = CType(resources.GetObject("cmdPlstPr_003.Picture"), System.Drawing.Image)
        Me.cmdPlstPr_003.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlstPr_003.TabIndex = 5
        Me.cmdPlstPr_003.Text = "..."
        Me.cmdPlstPr_003.UseVisualStyleBackColor = False
        '
        'chkFichaReg
        '
        Me.chkFichaReg.BackColor = System.Drawing.SystemColors.Control
        Me.chkFichaReg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFichaReg.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkFichaReg.Location = New System.Drawing.Point(12, 176)
        Me.chkFichaReg.Name = "chkFichaReg"
        Me.chkFichaReg.Size = New System.Drawing.Size(196, 17)
        Me.chkFichaReg.TabIndex = 2
        Me.chkFichaReg.Text = "Integra Ficha de Registro"
        Me.chkFichaReg.UseVisualStyleBackColor = False
        '
        'txTipMovim
        '
        Me.txTipMovim.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txTipMovim.Location = New System.Drawing.Point(12, 108)
        Me.txTipMovim.MaxLength = 2
        Me.txTipMovim.Name = "txTipMovim"
        Me.txTipMovim.Size = New System.Drawing.Size(73, 20)
        Me.txTipMovim.TabIndex = 0
        '
        'txDenominacao
        '
        Me.txDenominacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txDenominacao.Location = New System.Drawing.Point(12, 148)
        Me.txDenominacao.MaxLength = 30
        Me.txDenominacao.Name = "txDenominacao"
        Me.txDenominacao.Size = New System.Drawing.Size(325, 20)
        Me.txDenominacao.TabIndex = 1
        '
        'PL1
        '
        Me.PL1.BackColor = System.Drawing.SystemColors.Control
        Me.PL1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PL1.InvisibleAtRuntime = True
        Me.PL1.KeyPreview = True
        Me.PL1.Location = New System.Drawing.Point(272, 104)
        Me.PL1.Name = "PL1"
        Me.PL1.Size = New System.Drawing.Size(22, 22)
        Me.PL1.TabIndex = 23
        '
        'CRTBAR1
        '
        Me.CRTBAR1.Align = VBLibrary.VBRUN.AlignConstants.vbAlignTop
        Me.CRTBAR1.BackColor = System.Drawing.SystemColors.Control
        Me.CRTBAR1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CRTBAR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRTBAR1.Location = New System.Drawing.Point(0, 49)
        Me.CRTBAR1.Name = "CRTBAR1"
        Me.CRTBAR1.Size = New System.Drawing.Size(347, 39)
        Me.CRTBAR1.TabIndex = 20
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(10, 275)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(67, 13)
        Me.Label2.TabIndex = 24
        Me.Label2.Text = "Cód. eSocial"
        '
        'lblESocial
        '
        Me.lblESocial.BackColor = System.Drawing.SystemColors.Control
        Me.lblESocial.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.lblESocial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblESocial.ForeColor = System.Drawing.Color.Blue
        Me.lblESocial.Location = New System.Drawing.Point(164, 276)
        Me.lblESocial.Name = "lblESocial"
        Me.lblESocial.Size = New System.Drawing.Size(169, 13)
        Me.lblESocial.TabIndex = 23
        Me.lblESocial.Text = "lblCAGED"
        '
        'lblFGTS
        '
        Me.lblFGTS.BackColor = System.Drawing.SystemColors.Control
        Me.lblFGTS.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.lblFGTS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFGTS.ForeColor = System.Drawing.Color.Blue
        Me.lblFGTS.Location = New System.Drawing.Point(164, 204)
        Me.lblFGTS.Name = "lblFGTS"
        Me.lblFGTS.Size = New System.Drawing.Size(169, 13)
        Me.lblFGTS.TabIndex = 16
        Me.lblFGTS.Text = "lblFGTS"
        '
        'lblCodFGTS
        '
        Me.lblCodFGTS.AutoSize = True
        Me.lblCodFGTS.BackColor = System.Drawing.SystemColors.Control
        Me.lblCodFGTS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodFGTS.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCodFGTS.Location = New System.Drawing.Point(17, 203)
        Me.lblCodFGTS.Name = "lblCodFGTS"
        Me.lblCodFGTS.Size = New System.Drawing.Size(60, 13)
        Me.lblCodFGTS.TabIndex = 15
        Me.lblCodFGTS.Text = "Cód. FGTS"
        '
        'lblRsRAIS
        '
        Me.lblRsRAIS.BackColor = System.Drawing.SystemColors.Control
        Me.lblRsRAIS.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.lblRsRAIS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRsRAIS.ForeColor = System.Drawing.Color.Blue
        Me.lblRsRAIS.Location = New System.Drawing.Point(164, 228)
        Me.lblRsRAIS.Name = "lblRsRAIS"
        Me.lblRsRAIS.Size = New System.Drawing.Size(169, 13)
        Me.lblRsRAIS.TabIndex = 14
        Me.lblRsRAIS.Text = "lblRsRAIS"
        '
        'lblCodRsRAIS
        '
        Me.lblCodRsRAIS.AutoSize = True
        Me.lblCodRsRAIS.BackColor = System.Drawing.SystemColors.Control
        Me.lblCodRsRAIS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodRsRAIS.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCodRsRAIS.Location = New System.Drawing.Point(20, 227)
        Me.lblCodRsRAIS.Name = "lblCodRsRAIS"
        Me.lblCodRsRAIS.Size = New System.Drawing.Size(57, 13)
        Me.lblCodRsRAIS.TabIndex = 13
        Me.lblCodRsRAIS.Text = "Cód. RAIS"
        '
        'lblCAGED
        '
        Me.lblCAGED.BackColor = System.Drawing.SystemColors.Control
        Me.lblCAGED.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.lblCAGED.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCAGED.ForeColor = System.Drawing.Color.Blue
        Me.lblCAGED.Location = New System.Drawing.Point(164, 252)
        Me.lblCAGED.Name = "lblCAGED"
        Me.lblCAGED.Size = New System.Drawing.Size(169, 13)
        Me.lblCAGED.TabIndex = 12
        Me.lblCAGED.Text = "lblCAGED"
        '
        'lblCodCAGED
        '
        Me.lblCodCAGED.AutoSize = True
        Me.lblCodCAGED.BackColor = System.Drawing.SystemColors.Control
        Me.lblCodCAGED.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodCAGED.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCodCAGED.Location = New System.Drawing.Point(8, 251)
        Me.lblCodCAGED.Name = "lblCodCAGED"
        Me.lblCodCAGED.Size = New System.Drawing.Size(69, 13)
        Me.lblCodCAGED.TabIndex = 11
        Me.lblCodCAGED.Text = "Cód. CAGED"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(9, 132)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(73, 13)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "Denominação"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(5, 92)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(116, 13)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "Tipo de Movimentação"
        '
        'fEdTpMovim
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BorderStyle = VBLibrary.VBRUN.FormBorderStyleConstants.FixedSingle
        Me.ClientSize = New System.Drawing.Size(347, 302)
        Me.ControlBox = False
        Me.Controls.Add(Me.txDenominacao)
        Me.Controls.Add(Me.txTipMovim)
        Me.Controls.Add(Me.CRTBAR1)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.cmdPlstPr_004)
        Me.Controls.Add(Me.txCodESocial)
        Me.Controls.Add(Me.txCodFGTS)
        Me.Controls.Add(Me.cmdPlstPr_001)
        Me.Controls.Add(Me.txCodRsRAIS)
        Me.Controls.Add(Me.cmdPlstPr_002)
        Me.Controls.Add(Me.txCodCAGED)
        Me.Controls.Add(Me.cmdPlstPr_003)
        Me.Controls.Add(Me.chkFichaReg)
        Me.Controls.Add(Me.PL1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblESocial)
        Me.Controls.Add(Me.lblFGTS)
        Me.Controls.Add(Me.lblCodFGTS)
        Me.Controls.Add(Me.lblRsRAIS)
        Me.Controls.Add(Me.lblCodRsRAIS)
        Me.Controls.Add(Me.lblCAGED)
        Me.Controls.Add(Me.lblCodCAGED)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.HelpContextID = 40106100
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(95, 70)
        Me.MaxButton = False
        Me.MinButton = False
        Me.MinimizeBox = False
        Me.Name = "fEdTpMovim"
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
