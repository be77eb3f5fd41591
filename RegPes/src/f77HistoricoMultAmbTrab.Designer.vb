Imports VB6 = VBLibrary

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f77HistoricoMultAmbTrab
    Inherits VB6.VB6Form

    'Descartar substituições de formulário para limpar a lista de componentes.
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

    Private components As System.ComponentModel.IContainer
    Public Frame1 As VB6.VB6ControlArray(Of VB6.VB6Frame)
    Public cmdPLst1 As VB6.VB6ControlArray(Of VB6.VB6CommandButton)
    Public txCodLotac As VB6.VB6ControlArray(Of VB6.VB6TextBox)
    Public txcodGPS As VB6.VB6ControlArray(Of VB6.VB6TextBox)
    Public txNroFilial As VB6.VB6ControlArray(Of VB6.VB6TextBox)
    'OBSERVAÇÃO: O procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f77HistoricoMultAmbTrab))
        Me.frEdicao = New VB6.VB6Frame()
        Me.Frame1_003 = New VB6.VB6Frame()
        Me.txtLotacao = New VB6.VB6TextBox()
        Me.cmdPLst1_004 = New VB6.VB6CommandButton()
        Me.txCodLotac_000 = New VB6.VB6TextBox()
        Me.Frame1_002 = New VB6.VB6Frame()
        Me.txtGPS = New VB6.VB6TextBox()
        Me.txcodGPS_000 = New VB6.VB6TextBox()
        Me.cmdPLst1_001 = New VB6.VB6CommandButton()
        Me.Frame3 = New VB6.VB6Frame()
        Me.txtEmpresa = New VB6.VB6TextBox()
        Me.txCodEmpresa = New VB6.VB6TextBox()
        Me.cmdPLst1_002 = New VB6.VB6CommandButton()
        Me.Frame2 = New VB6.VB6Frame()
        Me.txeDataInicio = New VB6.VB6MaskEdBox()
        Me.txeDataFim = New VB6.VB6MaskEdBox()
        Me.Label8 = New VB6.VB6Label()
        Me.Label12 = New VB6.VB6Label()
        Me.Frame1_000 = New VB6.VB6Frame()
        Me.txtFilial = New VB6.VB6TextBox()
        Me.cmdPLst1_003 = New VB6.VB6CommandButton()
        Me.txNroFilial_000 = New VB6.VB6TextBox()
        Me.PL1 = New CRPLst80.PL()
        Me.Picture1 = New VB6.VB6PictureBox()
        Me.Label3 = New VB6.VB6Label()
        Me.Label4 = New VB6.VB6Label()
        Me.CRMATR1 = New CRSelMat80.CRMATR()
        Me.grCot = New VB6.VB6MSFlexGrid()
        Me.CRTBAR1 = New CRToolBar80.CRTBAR()
        Me.frEdicao.SuspendLayout()
        Me.Frame1_003.SuspendLayout()
        Me.Frame1_002.SuspendLayout()
        Me.Frame3.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.Frame1_000.SuspendLayout()
        CType(Me.PL1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Picture1.SuspendLayout()
        CType(Me.CRMATR1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grCot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'frEdicao
        '
        Me.frEdicao.BackColor = System.Drawing.SystemColors.Control
        Me.frEdicao.Controls.Add(Me.Frame1_003)
        Me.frEdicao.Controls.Add(Me.Frame1_002)
        Me.frEdicao.Controls.Add(Me.Frame3)
        Me.frEdicao.Controls.Add(Me.Frame2)
        Me.frEdicao.Controls.Add(Me.Frame1_000)
        Me.frEdicao.Controls.Add(Me.PL1)
        Me.frEdicao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frEdicao.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frEdicao.Location = New System.Drawing.Point(12, 216)
        Me.frEdicao.Name = "frEdicao"
        Me.frEdicao.Size = New System.Drawing.Size(785, 207)
        Me.frEdicao.TabIndex = 6
        Me.frEdicao.TabStop = False
        Me.frEdicao.Text = "<>"
        Me.frEdicao.Visible = False
        '
        'Frame1_003
        '
        Me.Frame1_003.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1_003.Controls.Add(Me.txtLotacao)
        Me.Frame1_003.Controls.Add(Me.cmdPLst1_004)
        Me.Frame1_003.Controls.Add(Me.txCodLotac_000)
        Me.Frame1_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1_003.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1_003.Location = New System.Drawing.Point(12, 140)
        Me.Frame1_003.Name = "Frame1_003"
        Me.Frame1_003.Size = New System.Drawing.Size(761, 53)
        Me.Frame1_003.TabIndex = 21
        Me.Frame1_003.TabStop = False
        Me.Frame1_003.Text = "Lotação"
        '
        'txtLotacao
        '
        Me.txtLotacao.BackColor = System.Drawing.SystemColors.Menu
        Me.txtLotacao.Enabled = False
        Me.txtLotacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLotacao.Location = New System.Drawing.Point(136, 20)
        Me.txtLotacao.Name = "txtLotacao"
        Me.txtLotacao.Size = New System.Drawing.Size(613, 20)
        Me.txtLotacao.TabIndex = 27
        Me.txtLotacao.TabStop = False
        '
        'cmdPLst1_004
        '
        Me.cmdPLst1_004.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPLst1_004.DisabledPicture = CType(resources.GetObject("cmdPLst1_004.DisabledPicture"), System.Drawing.Image)
        Me.cmdPLst1_004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPLst1_004.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPLst1_004.Location = New System.Drawing.Point(108, 19)
        Me.cmdPLst1_004.Name = "cmdPLst1_004"
        Me.cmdPLst1_004.Picture = CType(resources.GetObject("cmdPLst1_004.Picture"), System.Drawing.Image)
        Me.cmdPLst1_004.Size = New System.Drawing.Size(24, 22)
        Me.cmdPLst1_004.TabIndex = 23
        Me.cmdPLst1_004.Text = "..."
        Me.cmdPLst1_004.UseVisualStyleBackColor = False
        '
        'txCodLotac_000
        '
        Me.txCodLotac_000.Enabled = False
        Me.txCodLotac_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCodLotac_000.Location = New System.Drawing.Point(16, 20)
        Me.txCodLotac_000.Name = "txCodLotac_000"
        Me.txCodLotac_000.Size = New System.Drawing.Size(89, 20)
        Me.txCodLotac_000.TabIndex = 22
        Me.txCodLotac_000.TabStop = False
        '
        'Frame1_002
        '
        Me.Frame1_002.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1_002.Controls.Add(Me.txtGPS)
        Me.Frame1_002.Controls.Add(Me.txcodGPS_000)
        Me.Frame1_002.Controls.Add(Me.cmdPLst1_001)
        Me.Frame1_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1_002.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1_002.Location = New System.Drawing.Point(312, 84)
        Me.Frame1_002.Name = "Frame1_002"
        Me.Frame1_002.Size = New System.Drawing.Size(461, 49)
        Me.Frame1_002.TabIndex = 18
        Me.Frame1_002.TabStop = False
        Me.Frame1_002.Text = "GPS"
        '
        'txtGPS
        '
        Me.txtGPS.BackColor = System.Drawing.SystemColors.Menu
        Me.txtGPS.Enabled = False
        Me.txtGPS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGPS.Location = New System.Drawing.Point(92, 20)
        Me.txtGPS.Name = "txtGPS"
        Me.txtGPS.Size = New System.Drawing.Size(357, 20)
        Me.txtGPS.TabIndex = 26
        Me.txtGPS.TabStop = False
        '
        'txcodGPS_000
        '
        Me.txcodGPS_000.Enabled = False
        Me.txcodGPS_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txcodGPS_000.Location = New System.Drawing.Point(16, 20)
        Me.txcodGPS_000.Name = "txcodGPS_000"
        Me.txcodGPS_000.Size = New System.Drawing.Size(45, 20)
        Me.txcodGPS_000.TabIndex = 20
        Me.txcodGPS_000.TabStop = False
        '
        'cmdPLst1_001
        '
        Me.cmdPLst1_001.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPLst1_001.DisabledPicture = CType(resources.GetObject("cmdPLst1_001.DisabledPicture"), System.Drawing.Image)
        Me.cmdPLst1_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPLst1_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPLst1_001.Location = New System.Drawing.Point(64, 19)
        Me.cmdPLst1_001.Name = "cmdPLst1_001"
        Me.cmdPLst1_001.Picture = CType(resources.GetObject("cmdPLst1_001.Picture"), System.Drawing.Image)
        Me.cmdPLst1_001.Size = New System.Drawing.Size(24, 22)
        Me.cmdPLst1_001.TabIndex = 19
        Me.cmdPLst1_001.Text = "..."
        Me.cmdPLst1_001.UseVisualStyleBackColor = False
        '
        'Frame3
        '
        Me.Frame3.BackColor = System.Drawing.SystemColors.Control
        Me.Frame3.Controls.Add(Me.txtEmpresa)
        Me.Frame3.Controls.Add(Me.txCodEmpresa)
        Me.Frame3.Controls.Add(Me.cmdPLst1_002)
        Me.Frame3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame3.Location = New System.Drawing.Point(12, 28)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.Size = New System.Drawing.Size(361, 49)
        Me.Frame3.TabIndex = 15
        Me.Frame3.TabStop = False
        Me.Frame3.Text = "Empresa"
        '
        'txtEmpresa
        '
        Me.txtEmpresa.BackColor = System.Drawing.SystemColors.Menu
        Me.txtEmpresa.Enabled = False
        Me.txtEmpresa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmpresa.Location = New System.Drawing.Point(92, 20)
        Me.txtEmpresa.Name = "txtEmpresa"
        Me.txtEmpresa.Size = New System.Drawing.Size(253, 20)
        Me.txtEmpresa.TabIndex = 24
        Me.txtEmpresa.TabStop = False
        '
        'txCodEmpresa
        '
        Me.txCodEmpresa.Enabled = False
        Me.txCodEmpresa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCodEmpresa.Location = New System.Drawing.Point(16, 20)
        Me.txCodEmpresa.Name = "txCodEmpresa"
        Me.txCodEmpresa.Size = New System.Drawing.Size(45, 20)
        Me.txCodEmpresa.TabIndex = 17
        Me.txCodEmpresa.TabStop = False
        '
        'cmdPLst1_002
        '
        Me.cmdPLst1_002.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPLst1_002.DisabledPicture = CType(resources.GetObject("cmdPLst1_002.DisabledPicture"), System.Drawing.Image)
        Me.cmdPLst1_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPLst1_002.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPLst1_002.Location = New System.Drawing.Point(64, 19)
        Me.cmdPLst1_002.Name = "cmdPLst1_002"
        Me.cmdPLst1_002.Picture = CType(resources.GetObject("cmdPLst1_002.Picture"), System.Drawing.Image)
        Me.cmdPLst1_002.Size = New System.Drawing.Size(24, 22)
        Me.cmdPLst1_002.TabIndex = 16
        Me.cmdPLst1_002.Text = "..."
        Me.cmdPLst1_002.UseVisualStyleBackColor = False
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.txeDataInicio)
        Me.Frame2.Controls.Add(Me.txeDataFim)
        Me.Frame2.Controls.Add(Me.Label8)
        Me.Frame2.Controls.Add(Me.Label12)
        Me.Frame2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(12, 84)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Size = New System.Drawing.Size(289, 49)
        Me.Frame2.TabIndex = 10
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "Período"
        '
        'txeDataInicio
        '
        Me.txeDataInicio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeDataInicio.HidePromptOnLeave = True
        Me.txeDataInicio.Location = New System.Drawing.Point(68, 20)
        Me.txeDataInicio.Mask = "##/##/####"
        Me.txeDataInicio.Name = "txeDataInicio"
        Me.txeDataInicio.ResetOnPrompt = False
        Me.txeDataInicio.ResetOnSpace = False
        Me.txeDataInicio.Size = New System.Drawing.Size(77, 20)
        Me.txeDataInicio.TabIndex = 11
        Me.txeDataInicio.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'txeDataFim
        '
        Me.txeDataFim.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeDataFim.HidePromptOnLeave = True
        Me.txeDataFim.Location = New System.Drawing.Point(200, 20)
        Me.txeDataFim.Mask = "##/##/####"
        Me.txeDataFim.Name = "txeDataFim"
        Me.txeDataFim.ResetOnPrompt = False
        Me.txeDataFim.ResetOnSpace = False
        Me.txeDataFim.Size = New System.Drawing.Size(77, 20)
        Me.txeDataFim.TabIndex = 12
        Me.txeDataFim.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'Label8
        '
        Me.Label8.Appearance = 0
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.SystemColors.Window
        Me.Label8.BackStyle = 0
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label8.Location = New System.Drawing.Point(152, 20)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(49, 13)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "Data Fim"
        '
        'Label12
        '
        Me.Label12.Appearance = 0
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.SystemColors.Window
        Me.Label12.BackStyle = 0
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label12.Location = New System.Drawing.Point(12, 20)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(60, 13)
        Me.Label12.TabIndex = 13
        Me.Label12.Text = "Data Início"
        '
        'Frame1_000
        '
        Me.Frame1_000.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1_000.Controls.Add(Me.txtFilial)
        Me.Frame1_000.Controls.Add(Me.cmdPLst1_003)
        Me.Frame1_000.Controls.Add(Me.txNroFilial_000)
        Me.Frame1_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1_000.Location = New System.Drawing.Point(384, 28)
        Me.Frame1_000.Name = "Frame1_000"
        Me.Frame1_000.Size = New System.Drawing.Size(389, 49)
        Me.Frame1_000.TabIndex = 7
        Me.Frame1_000.TabStop = False
        Me.Frame1_000.Text = "Filial"
        '
        'txtFilial
        '
        Me.txtFilial.BackColor = System.Drawing.SystemColors.Menu
        Me.txtFilial.Enabled = False
        Me.txtFilial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFilial.Location = New System.Drawing.Point(92, 20)
        Me.txtFilial.Name = "txtFilial"
        Me.txtFilial.Size = New System.Drawing.Size(285, 20)
        Me.txtFilial.TabIndex = 25
        Me.txtFilial.TabStop = False
        '
        'cmdPLst1_003
        '
        Me.cmdPLst1_003.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPLst1_003.DisabledPicture = CType(resources.GetObject("cmdPLst1_003.DisabledPicture"), System.Drawing.Image)
        Me.cmdPLst1_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPLst1_003.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPLst1_003.Location = New System.Drawing.Point(64, 19)
        Me.cmdPLst1_003.Name = "cmdPLst1_003"
        Me.cmdPLst1_003.Picture = CType(resources.GetObject("cmdPLst1_003.Picture"), System.Drawing.Image)
        Me.cmdPLst1_003.Size = New System.Drawing.Size(24, 22)
        Me.cmdPLst1_003.TabIndex = 9
        Me.cmdPLst1_003.Text = "..."
        Me.cmdPLst1_003.UseVisualStyleBackColor = False
        '
        'txNroFilial_000
        '
        Me.txNroFilial_000.Enabled = False
        Me.txNroFilial_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txNroFilial_000.Location = New System.Drawing.Point(16, 20)
        Me.txNroFilial_000.Name = "txNroFilial_000"
        Me.txNroFilial_000.Size = New System.Drawing.Size(45, 20)
        Me.txNroFilial_000.TabIndex = 8
        Me.txNroFilial_000.TabStop = False
        '
        'PL1
        '
        Me.PL1.BackColor = System.Drawing.SystemColors.Control
        Me.PL1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PL1.InvisibleAtRuntime = True
        Me.PL1.KeyPreview = True
        Me.PL1.Location = New System.Drawing.Point(750, 7)
        Me.PL1.Name = "PL1"
        Me.PL1.Size = New System.Drawing.Size(22, 22)
        Me.PL1.TabIndex = 22
        '
        'Picture1
        '
        Me.Picture1.AutoRedraw = True
        Me.Picture1.AutoSize = True
        Me.Picture1.BackColor = System.Drawing.SystemColors.Window
        Me.Picture1.BorderStyle = 1
        Me.Picture1.Controls.Add(Me.Label3)
        Me.Picture1.Controls.Add(Me.Label4)
        Me.Picture1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Picture1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(0, 0)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.Size = New System.Drawing.Size(829, 49)
        Me.Picture1.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.BackStyle = 0
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(8, 4)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(235, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Histórico de Multiambientes de Trabalho"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.BackStyle = 0
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(24, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(341, 13)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Histórico do cadastro de mais de um ambiente/lotação por colaborador"
        '
        'CRMATR1
        '
        Me.CRMATR1.BackColor = System.Drawing.SystemColors.Control
        Me.CRMATR1.BackStyle = 0
        Me.CRMATR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRMATR1.Location = New System.Drawing.Point(8, 83)
        Me.CRMATR1.MaximumSize = New System.Drawing.Size(694, 98)
        Me.CRMATR1.MinimumSize = New System.Drawing.Size(414, 76)
        Me.CRMATR1.Name = "CRMATR1"
        Me.CRMATR1.ScaleMode = VB6.VBRUN.ScaleModeConstants.vbPixels
        Me.CRMATR1.Size = New System.Drawing.Size(690, 76)
        Me.CRMATR1.TabIndex = 7
        '
        'grCot
        '
        Me.grCot.AllowBigSelection = False
        Me.grCot.AllowUserResizing = VB6.MSFlexGridLib.AllowUserResizeSettings.flexResizeColumns
        Me.grCot.Appearance = VB6.MSFlexGridLib.AppearanceSettings.flexFlat
        Me.grCot.BackColor = System.Drawing.Color.White
        Me.grCot.BackColorBkg = System.Drawing.Color.Empty
        Me.grCot.BackColorFixed = System.Drawing.Color.Empty
        Me.grCot.BackColorSel = System.Drawing.Color.Empty
        Me.grCot.BorderStyle = VB6.MSFlexGridLib.BorderStyleSettings.flexBorderNone
        Me.grCot.Cols = 7
        Me.grCot.FixedCols = 0
        Me.grCot.FocusRect = VB6.MSFlexGridLib.FocusRectSettings.flexFocusNone
        Me.grCot.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grCot.ForeColorFixed = System.Drawing.Color.Empty
        Me.grCot.ForeColorSel = System.Drawing.Color.Red
        Me.grCot.FormatString = Nothing
        Me.grCot.GridColor = System.Drawing.Color.Empty
        Me.grCot.GridColorFixed = System.Drawing.Color.Empty
        Me.grCot.GridLines = VB6.MSFlexGridLib.GridLineSettings.flexGridNone
        Me.grCot.GridLinesFixed = VB6.MSFlexGridLib.GridLineSettings.flexGridNone
        Me.grCot.GridLineWidth = 0
        Me.grCot.HighLight = VB6.MSFlexGridLib.HighLightSettings.flexHighlightWithFocus
        Me.grCot.Location = New System.Drawing.Point(8, 168)
        Me.grCot.Name = "grCot"
        Me.grCot.Redraw = False
        Me.grCot.SelectionMode = VB6.MSFlexGridLib.SelectionModeSettings.flexSelectionByRow
        Me.grCot.Size = New System.Drawing.Size(815, 313)
        Me.grCot.TabIndex = 0
        '
        'CRTBAR1
        '
        Me.CRTBAR1.Align = VB6.VBRUN.AlignConstants.vbAlignTop
        Me.CRTBAR1.BackColor = System.Drawing.SystemColors.Control
        Me.CRTBAR1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CRTBAR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRTBAR1.Location = New System.Drawing.Point(0, 49)
        Me.CRTBAR1.Name = "CRTBAR1"
        Me.CRTBAR1.Size = New System.Drawing.Size(829, 39)
        Me.CRTBAR1.TabIndex = 2
        '
        'f77HistoricoMultAmbTrab
        '
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BorderStyle = VB6.VBRUN.FormBorderStyleConstants.vbFixedSingle
        Me.ClientSize = New System.Drawing.Size(829, 492)
        Me.Controls.Add(Me.CRTBAR1)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.frEdicao)
        Me.Controls.Add(Me.CRMATR1)
        Me.Controls.Add(Me.grCot)
        Me.HelpContextID = 40205000
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(72, 89)
        Me.MaxButton = False
        Me.MDIChild = True
        Me.Name = "f77HistoricoMultAmbTrab"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Tag = "4335000"
        Me.Text = "Registros Legais"
        Me.frEdicao.ResumeLayout(False)
        Me.Frame1_003.ResumeLayout(False)
        Me.Frame1_003.PerformLayout()
        Me.Frame1_002.ResumeLayout(False)
        Me.Frame1_002.PerformLayout()
        Me.Frame3.ResumeLayout(False)
        Me.Frame3.PerformLayout()
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        Me.Frame1_000.ResumeLayout(False)
        Me.Frame1_000.PerformLayout()
        CType(Me.PL1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Picture1.ResumeLayout(False)
        Me.Picture1.PerformLayout()
        CType(Me.CRMATR1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grCot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents frEdicao As VB6.VB6Frame
    Public WithEvents Frame1_003 As VB6.VB6Frame
    Public WithEvents txtLotacao As VB6.VB6TextBox
    Public WithEvents cmdPLst1_004 As VB6.VB6CommandButton
    Public WithEvents txCodLotac_000 As VB6.VB6TextBox
    Public WithEvents Frame1_002 As VB6.VB6Frame
    Public WithEvents txtGPS As VB6.VB6TextBox
    Public WithEvents txcodGPS_000 As VB6.VB6TextBox
    Public WithEvents cmdPLst1_001 As VB6.VB6CommandButton
    Public WithEvents Frame3 As VB6.VB6Frame
    Public WithEvents txtEmpresa As VB6.VB6TextBox
    Public WithEvents txCodEmpresa As VB6.VB6TextBox
    Public WithEvents cmdPLst1_002 As VB6.VB6CommandButton
    Public WithEvents Frame2 As VB6.VB6Frame
    Public WithEvents txeDataInicio As VB6.VB6MaskEdBox
    Public WithEvents txeDataFim As VB6.VB6MaskEdBox
    Public WithEvents Label8 As VB6.VB6Label
    Public WithEvents Label12 As VB6.VB6Label
    Public WithEvents Frame1_000 As VB6.VB6Frame
    Public WithEvents txtFilial As VB6.VB6TextBox
    Public WithEvents cmdPLst1_003 As VB6.VB6CommandButton
    Public WithEvents txNroFilial_000 As VB6.VB6TextBox
    Public WithEvents PL1 As CRPLst80.PL
    Public WithEvents Picture1 As VB6.VB6PictureBox
    Public WithEvents Label3 As VB6.VB6Label
    Public WithEvents Label4 As VB6.VB6Label
    Public WithEvents CRMATR1 As CRSelMat80.CRMATR
    Public WithEvents grCot As VB6.VB6MSFlexGrid
    Public WithEvents CRTBAR1 As CRToolBar80.CRTBAR
End Class
