<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f77HistPerDescPJur
    Inherits VBLibrary.VB6Form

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
    Public cmdPLst1 As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)
    Public WithEvents frEdicao As VBLibrary.VB6Frame
    Public WithEvents Frame2 As VBLibrary.VB6Frame
    Public WithEvents cmdPLst1_006 As VBLibrary.VB6CommandButton
    Public WithEvents cmdPLst1_005 As VBLibrary.VB6CommandButton
    Public WithEvents cmdPLst1_000 As VBLibrary.VB6CommandButton
    Public WithEvents txCodLotacao As VBLibrary.VB6TextBox
    Public WithEvents txCodEmpresa As VBLibrary.VB6TextBox
    Public WithEvents txNroFilial As VBLibrary.VB6TextBox
    Public WithEvents lbDenominacao As VBLibrary.VB6Label
    Public WithEvents Label12 As VBLibrary.VB6Label
    Public WithEvents Label11 As VBLibrary.VB6Label
    Public WithEvents Label10 As VBLibrary.VB6Label
    Public WithEvents txDiasSaldo As VBLibrary.VB6TextBox
    Public WithEvents txNroPeriodo As VBLibrary.VB6TextBox
    Public WithEvents Frame1 As VBLibrary.VB6Frame
    Public WithEvents txeDataIniPA As VBLibrary.VB6MaskEdBox
    Public WithEvents txeDataFimPA As VBLibrary.VB6MaskEdBox
    Public WithEvents Label8 As VBLibrary.VB6Label
    Public WithEvents Label1 As VBLibrary.VB6Label
    Public WithEvents txObservacao As VBLibrary.VB6TextBox
    Public WithEvents txNroDias As VBLibrary.VB6TextBox
    Public WithEvents txeDataIniPDesc As VBLibrary.VB6MaskEdBox
    Public WithEvents txeDataFimPDesc As VBLibrary.VB6MaskEdBox
    Public WithEvents PL1 As CRPLst80.PL
    Public WithEvents Label15 As VBLibrary.VB6Label
    Public WithEvents Label14 As VBLibrary.VB6Label
    Public WithEvents Label13 As VBLibrary.VB6Label
    Public WithEvents Label9 As VBLibrary.VB6Label
    Public WithEvents Label5 As VBLibrary.VB6Label
    Public WithEvents Label4 As VBLibrary.VB6Label
    Public WithEvents Picture1 As VBLibrary.VB6PictureBox
    Public WithEvents Label7 As VBLibrary.VB6Label
    Public WithEvents Label6 As VBLibrary.VB6Label
    Public WithEvents CRTBAR1 As CRToolBar80.CRTBAR
    Public WithEvents CRMATR1 As CRSelMat80.CRMATR
    Public WithEvents grCot As VBLibrary.VB6MSFlexGrid
    Public WithEvents lblObservacao As VBLibrary.VB6Label

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f77HistPerDescPJur))
        Me.frEdicao = New VBLibrary.VB6Frame()
        Me.Frame2 = New VBLibrary.VB6Frame()
        Me.cmdPLst1_006 = New VBLibrary.VB6CommandButton()
        Me.cmdPLst1_005 = New VBLibrary.VB6CommandButton()
        Me.cmdPLst1_000 = New VBLibrary.VB6CommandButton()
        Me.txCodLotacao = New VBLibrary.VB6TextBox()
        Me.txCodEmpresa = New VBLibrary.VB6TextBox()
        Me.txNroFilial = New VBLibrary.VB6TextBox()
        Me.lbDenominacao = New VBLibrary.VB6Label()
        Me.Label12 = New VBLibrary.VB6Label()
        Me.Label11 = New VBLibrary.VB6Label()
        Me.Label10 = New VBLibrary.VB6Label()
        Me.txDiasSaldo = New VBLibrary.VB6TextBox()
        Me.txNroPeriodo = New VBLibrary.VB6TextBox()
        Me.Frame1 = New VBLibrary.VB6Frame()
        Me.txeDataIniPA = New VBLibrary.VB6MaskEdBox()
        Me.txeDataFimPA = New VBLibrary.VB6MaskEdBox()
        Me.Label8 = New VBLibrary.VB6Label()
        Me.Label1 = New VBLibrary.VB6Label()
        Me.txObservacao = New VBLibrary.VB6TextBox()
        Me.txNroDias = New VBLibrary.VB6TextBox()
        Me.txeDataIniPDesc = New VBLibrary.VB6MaskEdBox()
        Me.txeDataFimPDesc = New VBLibrary.VB6MaskEdBox()
        Me.PL1 = New CRPLst80.PL()
        Me.Label15 = New VBLibrary.VB6Label()
        Me.Label14 = New VBLibrary.VB6Label()
        Me.Label13 = New VBLibrary.VB6Label()
        Me.Label9 = New VBLibrary.VB6Label()
        Me.Label5 = New VBLibrary.VB6Label()
        Me.Label4 = New VBLibrary.VB6Label()
        Me.Picture1 = New VBLibrary.VB6PictureBox()
        Me.Label6 = New VBLibrary.VB6Label()
        Me.Label7 = New VBLibrary.VB6Label()
        Me.CRTBAR1 = New CRToolBar80.CRTBAR()
        Me.CRMATR1 = New CRSelMat80.CRMATR()
        Me.grCot = New VBLibrary.VB6MSFlexGrid()
        Me.lblObservacao = New VBLibrary.VB6Label()
        Me.frEdicao.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.Frame1.SuspendLayout()
        CType(Me.PL1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Picture1.SuspendLayout()
        CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CRMATR1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grCot, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'frEdicao
        '
        Me.frEdicao.BackColor = System.Drawing.SystemColors.Control
        Me.frEdicao.Controls.Add(Me.Frame2)
        Me.frEdicao.Controls.Add(Me.txDiasSaldo)
        Me.frEdicao.Controls.Add(Me.txNroPeriodo)
        Me.frEdicao.Controls.Add(Me.Frame1)
        Me.frEdicao.Controls.Add(Me.txObservacao)
        Me.frEdicao.Controls.Add(Me.txNroDias)
        Me.frEdicao.Controls.Add(Me.txeDataIniPDesc)
        Me.frEdicao.Controls.Add(Me.txeDataFimPDesc)
        Me.frEdicao.Controls.Add(Me.PL1)
        Me.frEdicao.Controls.Add(Me.Label15)
        Me.frEdicao.Controls.Add(Me.Label14)
        Me.frEdicao.Controls.Add(Me.Label13)
        Me.frEdicao.Controls.Add(Me.Label9)
        Me.frEdicao.Controls.Add(Me.Label5)
        Me.frEdicao.Controls.Add(Me.Label4)
        Me.frEdicao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frEdicao.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frEdicao.Location = New System.Drawing.Point(124, 168)
        Me.frEdicao.Name = "frEdicao"
        Me.frEdicao.Size = New System.Drawing.Size(485, 293)
        Me.frEdicao.TabIndex = 5
        Me.frEdicao.TabStop = False
        Me.frEdicao.Text = "<>"
        Me.frEdicao.Visible = False
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.cmdPLst1_006)
        Me.Frame2.Controls.Add(Me.cmdPLst1_005)
        Me.Frame2.Controls.Add(Me.cmdPLst1_000)
        Me.Frame2.Controls.Add(Me.txCodLotacao)
        Me.Frame2.Controls.Add(Me.txCodEmpresa)
        Me.Frame2.Controls.Add(Me.txNroFilial)
        Me.Frame2.Controls.Add(Me.lbDenominacao)
        Me.Frame2.Controls.Add(Me.Label12)
        Me.Frame2.Controls.Add(Me.Label11)
        Me.Frame2.Controls.Add(Me.Label10)
        Me.Frame2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(12, 212)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Size = New System.Drawing.Size(461, 69)
        Me.Frame2.TabIndex = 25
        Me.Frame2.TabStop = False
        '
        'cmdPLst1_006
        '
        Me.cmdPLst1_006.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPLst1_006.DisabledPicture = CType(resources.GetObject("cmdPLst1_006.DisabledPicture"), System.Drawing.Image)
        Me.cmdPLst1_006.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPLst1_006.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPLst1_006.Location = New System.Drawing.Point(344, 15)
        Me.cmdPLst1_006.Name = "cmdPLst1_006"
        Me.cmdPLst1_006.Picture = CType(resources.GetObject("cmdPLst1_006.Picture"), System.Drawing.Image)
        Me.cmdPLst1_006.Size = New System.Drawing.Size(24, 22)
        Me.cmdPLst1_006.TabIndex = 31
        Me.cmdPLst1_006.Text = "..."
        Me.cmdPLst1_006.UseVisualStyleBackColor = False
        '
        'cmdPLst1_005
        '
        Me.cmdPLst1_005.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPLst1_005.DisabledPicture = CType(resources.GetObject("cmdPLst1_005.DisabledPicture"), System.Drawing.Image)
        Me.cmdPLst1_005.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPLst1_005.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPLst1_005.Location = New System.Drawing.Point(128, 15)
        Me.cmdPLst1_005.Name = "cmdPLst1_005"
        Me.cmdPLst1_005.Picture = CType(resources.GetObject("cmdPLst1_005.Picture"), System.Drawing.Image)
        Me.cmdPLst1_005.Size = New System.Drawing.Size(24, 22)
        Me.cmdPLst1_005.TabIndex = 30
        Me.cmdPLst1_005.Text = "..."
        Me.cmdPLst1_005.UseVisualStyleBackColor = False
        '
        'cmdPLst1_000
        '
        Me.cmdPLst1_000.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPLst1_000.DisabledPicture = CType(resources.GetObject("cmdPLst1_000.DisabledPicture"), System.Drawing.Image)
        Me.cmdPLst1_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPLst1_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPLst1_000.Location = New System.Drawing.Point(212, 43)
        Me.cmdPLst1_000.Name = "cmdPLst1_000"
        Me.cmdPLst1_000.Picture = CType(resources.GetObject("cmdPLst1_000.Picture"), System.Drawing.Image)
        Me.cmdPLst1_000.Size = New System.Drawing.Size(24, 22)
        Me.cmdPLst1_000.TabIndex = 29
        Me.cmdPLst1_000.Text = "..."
        Me.cmdPLst1_000.UseVisualStyleBackColor = False
        '
        'txCodLotacao
        '
        Me.txCodLotacao.Enabled = False
        Me.txCodLotacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCodLotacao.Location = New System.Drawing.Point(80, 44)
        Me.txCodLotacao.MaxLength = 40
        Me.txCodLotacao.Name = "txCodLotacao"
        Me.txCodLotacao.Size = New System.Drawing.Size(129, 20)
        Me.txCodLotacao.TabIndex = 28
        Me.txCodLotacao.TabStop = False
        '
        'txCodEmpresa
        '
        Me.txCodEmpresa.Enabled = False
        Me.txCodEmpresa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCodEmpresa.Location = New System.Drawing.Point(80, 16)
        Me.txCodEmpresa.Name = "txCodEmpresa"
        Me.txCodEmpresa.Size = New System.Drawing.Size(45, 20)
        Me.txCodEmpresa.TabIndex = 27
        Me.txCodEmpresa.TabStop = False
        '
        'txNroFilial
        '
        Me.txNroFilial.Enabled = False
        Me.txNroFilial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txNroFilial.Location = New System.Drawing.Point(296, 16)
        Me.txNroFilial.Name = "txNroFilial"
        Me.txNroFilial.Size = New System.Drawing.Size(45, 20)
        Me.txNroFilial.TabIndex = 26
        Me.txNroFilial.TabStop = False
        '
        'lbDenominacao
        '
        Me.lbDenominacao.BackColor = System.Drawing.SystemColors.Control
        Me.lbDenominacao.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.lbDenominacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDenominacao.ForeColor = System.Drawing.Color.Blue
        Me.lbDenominacao.Location = New System.Drawing.Point(240, 47)
        Me.lbDenominacao.Name = "lbDenominacao"
        Me.lbDenominacao.Size = New System.Drawing.Size(215, 16)
        Me.lbDenominacao.TabIndex = 35
        Me.lbDenominacao.Text = "lbDenominacao"
        '
        'Label12
        '
        Me.Label12.Appearance = VBLibrary.VB6AppearanceConstants.vbAppearFlat
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.SystemColors.Window
        Me.Label12.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label12.Location = New System.Drawing.Point(5, 47)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(71, 13)
        Me.Label12.TabIndex = 34
        Me.Label12.Text = "Cód. Lotação"
        '
        'Label11
        '
        Me.Label11.Appearance = VBLibrary.VB6AppearanceConstants.vbAppearFlat
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.SystemColors.Window
        Me.Label11.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label11.Location = New System.Drawing.Point(3, 19)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(73, 13)
        Me.Label11.TabIndex = 33
        Me.Label11.Text = "Cod. Empresa"
        '
        'Label10
        '
        Me.Label10.Appearance = VBLibrary.VB6AppearanceConstants.vbAppearFlat
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.SystemColors.Window
        Me.Label10.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label10.Location = New System.Drawing.Point(242, 19)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(50, 13)
        Me.Label10.TabIndex = 32
        Me.Label10.Text = "Nro. Filial"
        '
        'txDiasSaldo
        '
        Me.txDiasSaldo.Enabled = False
        Me.txDiasSaldo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txDiasSaldo.Location = New System.Drawing.Point(396, 104)
        Me.txDiasSaldo.MaxLength = 2
        Me.txDiasSaldo.Name = "txDiasSaldo"
        Me.txDiasSaldo.Size = New System.Drawing.Size(65, 20)
        Me.txDiasSaldo.TabIndex = 24
        Me.txDiasSaldo.TabStop = False
        '
        'txNroPeriodo
        '
        Me.txNroPeriodo.Enabled = False
        Me.txNroPeriodo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txNroPeriodo.Location = New System.Drawing.Point(112, 64)
        Me.txNroPeriodo.MaxLength = 1
        Me.txNroPeriodo.Name = "txNroPeriodo"
        Me.txNroPeriodo.Size = New System.Drawing.Size(45, 20)
        Me.txNroPeriodo.TabIndex = 18
        Me.txNroPeriodo.TabStop = False
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.txeDataIniPA)
        Me.Frame1.Controls.Add(Me.txeDataFimPA)
        Me.Frame1.Controls.Add(Me.Label8)
        Me.Frame1.Controls.Add(Me.Label1)
        Me.Frame1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(12, 12)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Size = New System.Drawing.Size(461, 41)
        Me.Frame1.TabIndex = 12
        Me.Frame1.TabStop = False
        '
        'txeDataIniPA
        '
        Me.txeDataIniPA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeDataIniPA.HidePromptOnLeave = True
        Me.txeDataIniPA.Location = New System.Drawing.Point(132, 16)
        Me.txeDataIniPA.Mask = "##/##/####"
        Me.txeDataIniPA.Name = "txeDataIniPA"
        Me.txeDataIniPA.ResetOnPrompt = False
        Me.txeDataIniPA.ResetOnSpace = False
        Me.txeDataIniPA.Size = New System.Drawing.Size(77, 20)
        Me.txeDataIniPA.TabIndex = 13
        Me.txeDataIniPA.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'txeDataFimPA
        '
        Me.txeDataFimPA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeDataFimPA.HidePromptOnLeave = True
        Me.txeDataFimPA.Location = New System.Drawing.Point(372, 16)
        Me.txeDataFimPA.Mask = "##/##/####"
        Me.txeDataFimPA.Name = "txeDataFimPA"
        Me.txeDataFimPA.ResetOnPrompt = False
        Me.txeDataFimPA.ResetOnSpace = False
        Me.txeDataFimPA.Size = New System.Drawing.Size(77, 20)
        Me.txeDataFimPA.TabIndex = 16
        Me.txeDataFimPA.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(256, 19)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(112, 13)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "Fim Período Aquisitivo"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(4, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(123, 13)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "Início Período Aquisitivo"
        '
        'txObservacao
        '
        Me.txObservacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txObservacao.Location = New System.Drawing.Point(12, 145)
        Me.txObservacao.MaxLength = 500
        Me.txObservacao.Multiline = True
        Me.txObservacao.Name = "txObservacao"
        Me.txObservacao.ScrollBars = VBLibrary.VBRUN.ScrollBarConstants.vbVertical
        Me.txObservacao.Size = New System.Drawing.Size(461, 65)
        Me.txObservacao.TabIndex = 3
        '
        'txNroDias
        '
        Me.txNroDias.Enabled = False
        Me.txNroDias.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txNroDias.Location = New System.Drawing.Point(292, 104)
        Me.txNroDias.Multiline = True
        Me.txNroDias.Name = "txNroDias"
        Me.txNroDias.Size = New System.Drawing.Size(61, 19)
        Me.txNroDias.TabIndex = 2
        Me.txNroDias.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txeDataIniPDesc
        '
        Me.txeDataIniPDesc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeDataIniPDesc.HidePromptOnLeave = True
        Me.txeDataIniPDesc.Location = New System.Drawing.Point(52, 104)
        Me.txeDataIniPDesc.Mask = "##/##/####"
        Me.txeDataIniPDesc.Name = "txeDataIniPDesc"
        Me.txeDataIniPDesc.ResetOnPrompt = False
        Me.txeDataIniPDesc.ResetOnSpace = False
        Me.txeDataIniPDesc.Size = New System.Drawing.Size(77, 20)
        Me.txeDataIniPDesc.TabIndex = 19
        Me.txeDataIniPDesc.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'txeDataFimPDesc
        '
        Me.txeDataFimPDesc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeDataFimPDesc.HidePromptOnLeave = True
        Me.txeDataFimPDesc.Location = New System.Drawing.Point(176, 104)
        Me.txeDataFimPDesc.Mask = "##/##/####"
        Me.txeDataFimPDesc.Name = "txeDataFimPDesc"
        Me.txeDataFimPDesc.ResetOnPrompt = False
        Me.txeDataFimPDesc.ResetOnSpace = False
        Me.txeDataFimPDesc.Size = New System.Drawing.Size(77, 20)
        Me.txeDataFimPDesc.TabIndex = 20
        Me.txeDataFimPDesc.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'PL1
        '
        Me.PL1.BackColor = System.Drawing.SystemColors.Control
        Me.PL1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PL1.InvisibleAtRuntime = True
        Me.PL1.KeyPreview = True
        Me.PL1.Location = New System.Drawing.Point(424, 60)
        Me.PL1.Name = "PL1"
        Me.PL1.Size = New System.Drawing.Size(22, 22)
        Me.PL1.TabIndex = 26
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.SystemColors.Control
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(393, 88)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(73, 13)
        Me.Label15.TabIndex = 23
        Me.Label15.Text = "Dias de Saldo"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.SystemColors.Control
        Me.Label14.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(48, 88)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(85, 13)
        Me.Label14.TabIndex = 22
        Me.Label14.Text = "Início Descanso"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.SystemColors.Control
        Me.Label13.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(173, 88)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(74, 13)
        Me.Label13.TabIndex = 21
        Me.Label13.Text = "Fim Descanso"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(8, 67)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(100, 13)
        Me.Label9.TabIndex = 17
        Me.Label9.Text = "Número do Período"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(9, 128)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(65, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Observação"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(289, 88)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(68, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Número Dias"
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.SystemColors.Window
        Me.Picture1.BorderStyle = VBLibrary.VB6BorderStyleConstants.vbFixedSingle
        Me.Picture1.Controls.Add(Me.Label6)
        Me.Picture1.Controls.Add(Me.Label7)
        Me.Picture1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Picture1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(0, 0)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.Size = New System.Drawing.Size(790, 49)
        Me.Picture1.TabIndex = 9
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(20, 4)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(254, 13)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Histórico de Descansos da Pessoa Jurídica"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(36, 24)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(220, 13)
        Me.Label7.TabIndex = 11
        Me.Label7.Text = "Histórico de descanso das pessoas jurídicas."
        '
        'CRTBAR1
        '
        Me.CRTBAR1.Align = VBLibrary.VBRUN.AlignConstants.vbAlignTop
        Me.CRTBAR1.BackColor = System.Drawing.SystemColors.Control
        Me.CRTBAR1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CRTBAR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRTBAR1.Location = New System.Drawing.Point(0, 49)
        Me.CRTBAR1.Name = "CRTBAR1"
        Me.CRTBAR1.Size = New System.Drawing.Size(790, 39)
        Me.CRTBAR1.TabIndex = 4
        '
        'CRMATR1
        '
        Me.CRMATR1.BackColor = System.Drawing.SystemColors.Control
        Me.CRMATR1.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.CRMATR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRMATR1.Location = New System.Drawing.Point(8, 92)
        Me.CRMATR1.MaximumSize = New System.Drawing.Size(694, 98)
        Me.CRMATR1.MinimumSize = New System.Drawing.Size(414, 76)
        Me.CRMATR1.Name = "CRMATR1"
        Me.CRMATR1.ScaleMode = VBLibrary.VBRUN.ScaleModeConstants.vbPixels
        Me.CRMATR1.Size = New System.Drawing.Size(694, 76)
        Me.CRMATR1.TabIndex = 10
        '
        'grCot
        '
        Me.grCot.AllowBigSelection = False
        Me.grCot.AllowUserResizing = VBLibrary.MSFlexGridLib.AllowUserResizeSettings.flexResizeColumns
        Me.grCot.Appearance = VBLibrary.MSFlexGridLib.AppearanceSettings.flexFlat
        Me.grCot.BackColor = System.Drawing.Color.White
        Me.grCot.BackColorBkg = System.Drawing.Color.Empty
        Me.grCot.BackColorFixed = System.Drawing.Color.Empty
        Me.grCot.BackColorSel = System.Drawing.Color.Empty
        Me.grCot.BorderStyle = VBLibrary.MSFlexGridLib.BorderStyleSettings.flexBorderNone
        Me.grCot.Cols = 10
        Me.grCot.Enabled = False
        Me.grCot.FixedCols = 0
        Me.grCot.FocusRect = VBLibrary.MSFlexGridLib.FocusRectSettings.flexFocusNone
        Me.grCot.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grCot.ForeColorFixed = System.Drawing.Color.Empty
        Me.grCot.ForeColorSel = System.Drawing.Color.Red
        Me.grCot.FormatString = Nothing
        Me.grCot.GridColor = System.Drawing.Color.Empty
        Me.grCot.GridColorFixed = System.Drawing.Color.Empty
        Me.grCot.GridLines = VBLibrary.MSFlexGridLib.GridLineSettings.flexGridNone
        Me.grCot.GridLinesFixed = VBLibrary.MSFlexGridLib.GridLineSettings.flexGridNone
        Me.grCot.GridLineWidth = 0
        Me.grCot.HighLight = VBLibrary.MSFlexGridLib.HighLightSettings.flexHighlightWithFocus
        Me.grCot.Location = New System.Drawing.Point(8, 172)
        Me.grCot.Name = "grCot"
        Me.grCot.Redraw = False
        Me.grCot.SelectionMode = VBLibrary.MSFlexGridLib.SelectionModeSettings.flexSelectionByRow
        Me.grCot.Size = New System.Drawing.Size(774, 209)
        Me.grCot.TabIndex = 1
        Me.grCot.TabStop = False
        '
        'lblObservacao
        '
        Me.lblObservacao.BackColor = System.Drawing.SystemColors.Control
        Me.lblObservacao.BorderStyle = VBLibrary.VB6BorderStyleConstants.vbFixedSingle
        Me.lblObservacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblObservacao.ForeColor = System.Drawing.Color.Blue
        Me.lblObservacao.Location = New System.Drawing.Point(8, 388)
        Me.lblObservacao.Name = "lblObservacao"
        Me.lblObservacao.Size = New System.Drawing.Size(773, 65)
        Me.lblObservacao.TabIndex = 6
        '
        'f77HistPerDescPJur
        '
        Me.BorderStyle = VBLibrary.VBRUN.FormBorderStyleConstants.vbFixedSingle
        Me.ClientSize = New System.Drawing.Size(790, 463)
        Me.Controls.Add(Me.CRTBAR1)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.frEdicao)
        Me.Controls.Add(Me.CRMATR1)
        Me.Controls.Add(Me.grCot)
        Me.Controls.Add(Me.lblObservacao)
        Me.HelpContextID = 40206000
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(0, 4)
        Me.MaxButton = False
        Me.MDIChild = True
        Me.MinButton = False
        Me.MinimizeBox = False
        Me.Name = "f77HistPerDescPJur"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Descansos da Pessoa Jurídica"
        Me.frEdicao.ResumeLayout(False)
        Me.frEdicao.PerformLayout()
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        CType(Me.PL1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Picture1.ResumeLayout(False)
        Me.Picture1.PerformLayout()
        CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CRMATR1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grCot, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
