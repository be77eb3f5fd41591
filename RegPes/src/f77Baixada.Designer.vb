<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f77Baixada
#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponents()
    End Sub
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub InitializeComponents()
        MyBase.ObjectIsInitializing = True
        InitializeComponent()
        FrmBaixada = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6Frame)(New VBLibrary.VB6Frame() {FrmBaixada_001, FrmBaixada_000})
        cmdPList = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)(New VBLibrary.VB6CommandButton() {cmdPList_000})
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
    Public FrmBaixada As VBLibrary.VB6ControlArray(Of VBLibrary.VB6Frame)
    Public cmdPList As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)
	Public WithEvents Command1 As VBLibrary.VB6CommandButton
	Public WithEvents CmdDetalhes As VBLibrary.VB6CommandButton
	Public WithEvents FrmBaixada_001 As VBLibrary.VB6Frame
	Public WithEvents TxObs As VBLibrary.VB6TextBox
	Public WithEvents PL1 As CRPLst80.PL
	Public WithEvents FrmBaixada_000 As VBLibrary.VB6Frame
	Public WithEvents TxDiasUteis As VBLibrary.VB6TextBox
	Public WithEvents CmdVerifica As VBLibrary.VB6CommandButton
    Public WithEvents TxCodBenef As VBLibrary.VB6TextBox
	Public WithEvents cmdPList_000 As VBLibrary.VB6CommandButton
	Public WithEvents TxIntervalo As VBLibrary.VB6TextBox
	Public WithEvents TxValor As VBLibrary.VB6TextBox
	Public WithEvents TxBenef As VBLibrary.VB6TextBox
	Public WithEvents MskInicBenef As VBLibrary.VB6MaskEdBox
	Public WithEvents MskDireito As VBLibrary.VB6MaskEdBox
	Public WithEvents Label22 As VBLibrary.VB6Label
	Public WithEvents LblBaixadaExec As VBLibrary.VB6Label
	Public WithEvents LblBaixadaSN As VBLibrary.VB6Label
	Public WithEvents Label17 As VBLibrary.VB6Label
	Public WithEvents Label23 As VBLibrary.VB6Label
	Public WithEvents Label25 As VBLibrary.VB6Label
	Public WithEvents Label21 As VBLibrary.VB6Label
	Public WithEvents Label20 As VBLibrary.VB6Label
	Public WithEvents Label19 As VBLibrary.VB6Label
	Public WithEvents Label18 As VBLibrary.VB6Label
	Public WithEvents Label5 As VBLibrary.VB6Label
	Public WithEvents Frame1 As VBLibrary.VB6Frame
	Public WithEvents MskNasc As VBLibrary.VB6MaskEdBox
	Public WithEvents TxRua As VBLibrary.VB6TextBox
	Public WithEvents TxCompl As VBLibrary.VB6TextBox
	Public WithEvents TxBairro As VBLibrary.VB6TextBox
	Public WithEvents TxCidade As VBLibrary.VB6TextBox
	Public WithEvents TxEstado As VBLibrary.VB6TextBox
	Public WithEvents TxCEP As VBLibrary.VB6TextBox
	Public WithEvents TxIdentidade As VBLibrary.VB6TextBox
	Public WithEvents TxCPF As VBLibrary.VB6TextBox
	Public WithEvents TxCargo As VBLibrary.VB6TextBox
	Public WithEvents TxestCivil As VBLibrary.VB6TextBox
	Public WithEvents TxNro As VBLibrary.VB6TextBox
	Public WithEvents MskAdm As VBLibrary.VB6MaskEdBox
	Public WithEvents Label4 As VBLibrary.VB6Label
	Public WithEvents Label16 As VBLibrary.VB6Label
	Public WithEvents Label15 As VBLibrary.VB6Label
	Public WithEvents Label14 As VBLibrary.VB6Label
	Public WithEvents Label13 As VBLibrary.VB6Label
	Public WithEvents Label12 As VBLibrary.VB6Label
	Public WithEvents Label11 As VBLibrary.VB6Label
	Public WithEvents Label10 As VBLibrary.VB6Label
	Public WithEvents Label9 As VBLibrary.VB6Label
	Public WithEvents Label8 As VBLibrary.VB6Label
	Public WithEvents Label7 As VBLibrary.VB6Label
	Public WithEvents Label6 As VBLibrary.VB6Label
	Public WithEvents Label3 As VBLibrary.VB6Label
	Public WithEvents CRTBAR1 As CRToolBar80.CRTBAR
	Public WithEvents Picture1 As VBLibrary.VB6PictureBox
	Public WithEvents Label1 As VBLibrary.VB6Label
	Public WithEvents Label2 As VBLibrary.VB6Label
    Public WithEvents CRMATR1 As CRSelMat80.CRMATR
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f77Baixada))
        Me.Command1 = New VBLibrary.VB6CommandButton()
        Me.CmdDetalhes = New VBLibrary.VB6CommandButton()
        Me.FrmBaixada_001 = New VBLibrary.VB6Frame()
        Me.TxObs = New VBLibrary.VB6TextBox()
        Me.PL1 = New CRPLst80.PL()
        Me.FrmBaixada_000 = New VBLibrary.VB6Frame()
        Me.TxDiasUteis = New VBLibrary.VB6TextBox()
        Me.CmdVerifica = New VBLibrary.VB6CommandButton()
        Me.TxCodBenef = New VBLibrary.VB6TextBox()
        Me.cmdPList_000 = New VBLibrary.VB6CommandButton()
        Me.TxIntervalo = New VBLibrary.VB6TextBox()
        Me.TxValor = New VBLibrary.VB6TextBox()
        Me.TxBenef = New VBLibrary.VB6TextBox()
        Me.MskInicBenef = New VBLibrary.VB6MaskEdBox()
        Me.MskDireito = New VBLibrary.VB6MaskEdBox()
        Me.Label22 = New VBLibrary.VB6Label()
        Me.LblBaixadaExec = New VBLibrary.VB6Label()
        Me.LblBaixadaSN = New VBLibrary.VB6Label()
        Me.Label17 = New VBLibrary.VB6Label()
        Me.Label23 = New VBLibrary.VB6Label()
        Me.Label25 = New VBLibrary.VB6Label()
        Me.Label21 = New VBLibrary.VB6Label()
        Me.Label20 = New VBLibrary.VB6Label()
        Me.Label19 = New VBLibrary.VB6Label()
        Me.Label18 = New VBLibrary.VB6Label()
        Me.Label5 = New VBLibrary.VB6Label()
        Me.Frame1 = New VBLibrary.VB6Frame()
        Me.MskNasc = New VBLibrary.VB6MaskEdBox()
        Me.TxRua = New VBLibrary.VB6TextBox()
        Me.TxCompl = New VBLibrary.VB6TextBox()
        Me.TxBairro = New VBLibrary.VB6TextBox()
        Me.TxCidade = New VBLibrary.VB6TextBox()
        Me.TxEstado = New VBLibrary.VB6TextBox()
        Me.TxCEP = New VBLibrary.VB6TextBox()
        Me.TxIdentidade = New VBLibrary.VB6TextBox()
        Me.TxCPF = New VBLibrary.VB6TextBox()
        Me.TxCargo = New VBLibrary.VB6TextBox()
        Me.TxestCivil = New VBLibrary.VB6TextBox()
        Me.TxNro = New VBLibrary.VB6TextBox()
        Me.MskAdm = New VBLibrary.VB6MaskEdBox()
        Me.Label4 = New VBLibrary.VB6Label()
        Me.Label16 = New VBLibrary.VB6Label()
        Me.Label15 = New VBLibrary.VB6Label()
        Me.Label14 = New VBLibrary.VB6Label()
        Me.Label13 = New VBLibrary.VB6Label()
        Me.Label12 = New VBLibrary.VB6Label()
        Me.Label11 = New VBLibrary.VB6Label()
        Me.Label10 = New VBLibrary.VB6Label()
        Me.Label9 = New VBLibrary.VB6Label()
        Me.Label8 = New VBLibrary.VB6Label()
        Me.Label7 = New VBLibrary.VB6Label()
        Me.Label6 = New VBLibrary.VB6Label()
        Me.Label3 = New VBLibrary.VB6Label()
        Me.CRTBAR1 = New CRToolBar80.CRTBAR()
        Me.Picture1 = New VBLibrary.VB6PictureBox()
        Me.Label1 = New VBLibrary.VB6Label()
        Me.Label2 = New VBLibrary.VB6Label()
        Me.CRMATR1 = New CRSelMat80.CRMATR()
        Me.FrmBaixada_001.SuspendLayout()
        CType(Me.PL1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FrmBaixada_000.SuspendLayout()
        Me.Frame1.SuspendLayout()
        CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Picture1.SuspendLayout()
        CType(Me.CRMATR1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Command1
        '
        Me.Command1.BackColor = System.Drawing.SystemColors.Control
        Me.Command1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1.Location = New System.Drawing.Point(7, 560)
        Me.Command1.Name = "Command1"
        Me.Command1.Size = New System.Drawing.Size(147, 25)
        Me.Command1.TabIndex = 54
        Me.Command1.Text = "Programação Coletiva"
        Me.Command1.UseVisualStyleBackColor = False
        '
        'CmdDetalhes
        '
        Me.CmdDetalhes.BackColor = System.Drawing.SystemColors.Control
        Me.CmdDetalhes.Enabled = False
        Me.CmdDetalhes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdDetalhes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdDetalhes.Location = New System.Drawing.Point(401, 560)
        Me.CmdDetalhes.Name = "CmdDetalhes"
        Me.CmdDetalhes.Size = New System.Drawing.Size(153, 25)
        Me.CmdDetalhes.TabIndex = 8
        Me.CmdDetalhes.Text = "&Programação Individual"
        Me.CmdDetalhes.UseVisualStyleBackColor = False
        '
        'FrmBaixada_001
        '
        Me.FrmBaixada_001.BackColor = System.Drawing.SystemColors.Control
        Me.FrmBaixada_001.Controls.Add(Me.TxObs)
        Me.FrmBaixada_001.Enabled = False
        Me.FrmBaixada_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FrmBaixada_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FrmBaixada_001.Location = New System.Drawing.Point(8, 461)
        Me.FrmBaixada_001.Name = "FrmBaixada_001"
        Me.FrmBaixada_001.Size = New System.Drawing.Size(545, 93)
        Me.FrmBaixada_001.TabIndex = 49
        Me.FrmBaixada_001.TabStop = False
        Me.FrmBaixada_001.Text = "Observação"
        '
        'TxObs
        '
        Me.TxObs.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxObs.Location = New System.Drawing.Point(8, 19)
        Me.TxObs.MaxLength = 1000
        Me.TxObs.Multiline = True
        Me.TxObs.Name = "TxObs"
        Me.TxObs.Size = New System.Drawing.Size(529, 65)
        Me.TxObs.TabIndex = 6
        '
        'PL1
        '
        Me.PL1.BackColor = System.Drawing.SystemColors.Control
        Me.PL1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PL1.InvisibleAtRuntime = True
        Me.PL1.KeyPreview = True
        Me.PL1.Location = New System.Drawing.Point(528, 72)
        Me.PL1.Name = "PL1"
        Me.PL1.Size = New System.Drawing.Size(22, 22)
        Me.PL1.TabIndex = 55
        '
        'FrmBaixada_000
        '
        Me.FrmBaixada_000.BackColor = System.Drawing.SystemColors.Control
        Me.FrmBaixada_000.Controls.Add(Me.TxDiasUteis)
        Me.FrmBaixada_000.Controls.Add(Me.CmdVerifica)
        Me.FrmBaixada_000.Controls.Add(Me.TxCodBenef)
        Me.FrmBaixada_000.Controls.Add(Me.cmdPList_000)
        Me.FrmBaixada_000.Controls.Add(Me.TxIntervalo)
        Me.FrmBaixada_000.Controls.Add(Me.TxValor)
        Me.FrmBaixada_000.Controls.Add(Me.TxBenef)
        Me.FrmBaixada_000.Controls.Add(Me.MskInicBenef)
        Me.FrmBaixada_000.Controls.Add(Me.MskDireito)
        Me.FrmBaixada_000.Controls.Add(Me.Label22)
        Me.FrmBaixada_000.Controls.Add(Me.LblBaixadaExec)
        Me.FrmBaixada_000.Controls.Add(Me.LblBaixadaSN)
        Me.FrmBaixada_000.Controls.Add(Me.Label17)
        Me.FrmBaixada_000.Controls.Add(Me.Label23)
        Me.FrmBaixada_000.Controls.Add(Me.Label25)
        Me.FrmBaixada_000.Controls.Add(Me.Label21)
        Me.FrmBaixada_000.Controls.Add(Me.Label20)
        Me.FrmBaixada_000.Controls.Add(Me.Label19)
        Me.FrmBaixada_000.Controls.Add(Me.Label18)
        Me.FrmBaixada_000.Controls.Add(Me.Label5)
        Me.FrmBaixada_000.Enabled = False
        Me.FrmBaixada_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FrmBaixada_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FrmBaixada_000.Location = New System.Drawing.Point(8, 328)
        Me.FrmBaixada_000.Name = "FrmBaixada_000"
        Me.FrmBaixada_000.Size = New System.Drawing.Size(545, 129)
        Me.FrmBaixada_000.TabIndex = 37
        Me.FrmBaixada_000.TabStop = False
        Me.FrmBaixada_000.Text = "Baixada"
        '
        'TxDiasUteis
        '
        Me.TxDiasUteis.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxDiasUteis.Location = New System.Drawing.Point(408, 96)
        Me.TxDiasUteis.Name = "TxDiasUteis"
        Me.TxDiasUteis.Size = New System.Drawing.Size(49, 20)
        Me.TxDiasUteis.TabIndex = 55
        '
        'CmdVerifica
        '
        Me.CmdVerifica.BackColor = System.Drawing.SystemColors.Control
        Me.CmdVerifica.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdVerifica.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdVerifica.Location = New System.Drawing.Point(216, 95)
        Me.CmdVerifica.Name = "CmdVerifica"
        Me.CmdVerifica.Size = New System.Drawing.Size(60, 22)
        Me.CmdVerifica.TabIndex = 53
        Me.CmdVerifica.Text = "Verifica"
        Me.CmdVerifica.UseVisualStyleBackColor = False
        '
        'TxCodBenef
        '
        Me.TxCodBenef.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxCodBenef.Location = New System.Drawing.Point(328, 24)
        Me.TxCodBenef.MaxLength = 2
        Me.TxCodBenef.Name = "TxCodBenef"
        Me.TxCodBenef.Size = New System.Drawing.Size(33, 20)
        Me.TxCodBenef.TabIndex = 51
        '
        'cmdPList_000
        '
        Me.cmdPList_000.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPList_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPList_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPList_000.Location = New System.Drawing.Point(364, 23)
        Me.cmdPList_000.Name = "cmdPList_000"
        Me.cmdPList_000.Size = New System.Drawing.Size(24, 22)
        Me.cmdPList_000.TabIndex = 5
        Me.cmdPList_000.Text = "..."
        Me.cmdPList_000.UseVisualStyleBackColor = False
        '
        'TxIntervalo
        '
        Me.TxIntervalo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxIntervalo.Location = New System.Drawing.Point(128, 48)
        Me.TxIntervalo.Name = "TxIntervalo"
        Me.TxIntervalo.Size = New System.Drawing.Size(33, 20)
        Me.TxIntervalo.TabIndex = 2
        '
        'TxValor
        '
        Me.TxValor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxValor.Location = New System.Drawing.Point(128, 96)
        Me.TxValor.Name = "TxValor"
        Me.TxValor.Size = New System.Drawing.Size(81, 20)
        Me.TxValor.TabIndex = 4
        Me.TxValor.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxBenef
        '
        Me.TxBenef.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxBenef.Location = New System.Drawing.Point(392, 24)
        Me.TxBenef.Name = "TxBenef"
        Me.TxBenef.Size = New System.Drawing.Size(145, 20)
        Me.TxBenef.TabIndex = 46
        '
        'MskInicBenef
        '
        Me.MskInicBenef.AllowPromptAsInput = False
        Me.MskInicBenef.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
        Me.MskInicBenef.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.MskInicBenef.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MskInicBenef.HidePromptOnLeave = True
        Me.MskInicBenef.Location = New System.Drawing.Point(128, 24)
        Me.MskInicBenef.Mask = "##/##/####"
        Me.MskInicBenef.Name = "MskInicBenef"
        Me.MskInicBenef.ResetOnPrompt = False
        Me.MskInicBenef.ResetOnSpace = False
        Me.MskInicBenef.Size = New System.Drawing.Size(81, 20)
        Me.MskInicBenef.TabIndex = 1
        Me.MskInicBenef.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'MskDireito
        '
        Me.MskDireito.AllowPromptAsInput = False
        Me.MskDireito.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
        Me.MskDireito.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.MskDireito.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MskDireito.HidePromptOnLeave = True
        Me.MskDireito.Location = New System.Drawing.Point(128, 72)
        Me.MskDireito.Mask = "##/##/####"
        Me.MskDireito.Name = "MskDireito"
        Me.MskDireito.ResetOnPrompt = False
        Me.MskDireito.ResetOnSpace = False
        Me.MskDireito.Size = New System.Drawing.Size(81, 20)
        Me.MskDireito.TabIndex = 3
        Me.MskDireito.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.SystemColors.Control
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label22.Location = New System.Drawing.Point(306, 99)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(97, 13)
        Me.Label22.TabIndex = 56
        Me.Label22.Text = "Total de Dias Úteis"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LblBaixadaExec
        '
        Me.LblBaixadaExec.BackColor = System.Drawing.SystemColors.Control
        Me.LblBaixadaExec.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBaixadaExec.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblBaixadaExec.Location = New System.Drawing.Point(352, 72)
        Me.LblBaixadaExec.Name = "LblBaixadaExec"
        Me.LblBaixadaExec.Size = New System.Drawing.Size(101, 17)
        Me.LblBaixadaExec.TabIndex = 52
        Me.LblBaixadaExec.Text = "LblBaixadaExec"
        '
        'LblBaixadaSN
        '
        Me.LblBaixadaSN.BackColor = System.Drawing.SystemColors.Control
        Me.LblBaixadaSN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBaixadaSN.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblBaixadaSN.Location = New System.Drawing.Point(352, 49)
        Me.LblBaixadaSN.Name = "LblBaixadaSN"
        Me.LblBaixadaSN.Size = New System.Drawing.Size(90, 17)
        Me.LblBaixadaSN.TabIndex = 50
        Me.LblBaixadaSN.Text = "LblBaixadaSN"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.SystemColors.Control
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(165, 52)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(28, 13)
        Me.Label17.TabIndex = 45
        Me.Label17.Text = "Dias"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.SystemColors.Control
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label23.Location = New System.Drawing.Point(24, 99)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(101, 13)
        Me.Label23.TabIndex = 44
        Me.Label23.Text = "Valor de Referência"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.SystemColors.Control
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label25.Location = New System.Drawing.Point(224, 50)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(111, 13)
        Me.Label25.TabIndex = 43
        Me.Label25.Text = "Tem Direito a Baixada"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.SystemColors.Control
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Location = New System.Drawing.Point(224, 73)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(109, 13)
        Me.Label21.TabIndex = 42
        Me.Label21.Text = "Baixadas Executadas"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.SystemColors.Control
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Location = New System.Drawing.Point(40, 75)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(85, 13)
        Me.Label20.TabIndex = 41
        Me.Label20.Text = "Direito Apartir de"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.SystemColors.Control
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(16, 27)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(109, 13)
        Me.Label19.TabIndex = 40
        Me.Label19.Text = "Data Início Benefício"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.SystemColors.Control
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(46, 51)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(79, 13)
        Me.Label18.TabIndex = 39
        Me.Label18.Text = "Viagem a Cada"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(233, 27)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(92, 13)
        Me.Label5.TabIndex = 38
        Me.Label5.Text = "Tipo de Benefício"
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.MskNasc)
        Me.Frame1.Controls.Add(Me.TxRua)
        Me.Frame1.Controls.Add(Me.TxCompl)
        Me.Frame1.Controls.Add(Me.TxBairro)
        Me.Frame1.Controls.Add(Me.TxCidade)
        Me.Frame1.Controls.Add(Me.TxEstado)
        Me.Frame1.Controls.Add(Me.TxCEP)
        Me.Frame1.Controls.Add(Me.TxIdentidade)
        Me.Frame1.Controls.Add(Me.TxCPF)
        Me.Frame1.Controls.Add(Me.TxCargo)
        Me.Frame1.Controls.Add(Me.TxestCivil)
        Me.Frame1.Controls.Add(Me.TxNro)
        Me.Frame1.Controls.Add(Me.MskAdm)
        Me.Frame1.Controls.Add(Me.Label4)
        Me.Frame1.Controls.Add(Me.Label16)
        Me.Frame1.Controls.Add(Me.Label15)
        Me.Frame1.Controls.Add(Me.Label14)
        Me.Frame1.Controls.Add(Me.Label13)
        Me.Frame1.Controls.Add(Me.Label12)
        Me.Frame1.Controls.Add(Me.Label11)
        Me.Frame1.Controls.Add(Me.Label10)
        Me.Frame1.Controls.Add(Me.Label9)
        Me.Frame1.Controls.Add(Me.Label8)
        Me.Frame1.Controls.Add(Me.Label7)
        Me.Frame1.Controls.Add(Me.Label6)
        Me.Frame1.Controls.Add(Me.Label3)
        Me.Frame1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(8, 168)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Size = New System.Drawing.Size(545, 153)
        Me.Frame1.TabIndex = 12
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Dados do Colaborador"
        '
        'MskNasc
        '
        Me.MskNasc.AllowPromptAsInput = False
        Me.MskNasc.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
        Me.MskNasc.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.MskNasc.Enabled = False
        Me.MskNasc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MskNasc.HidePromptOnLeave = True
        Me.MskNasc.Location = New System.Drawing.Point(96, 96)
        Me.MskNasc.Mask = "##/##/####"
        Me.MskNasc.Name = "MskNasc"
        Me.MskNasc.ResetOnPrompt = False
        Me.MskNasc.ResetOnSpace = False
        Me.MskNasc.Size = New System.Drawing.Size(81, 20)
        Me.MskNasc.TabIndex = 47
        Me.MskNasc.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'TxRua
        '
        Me.TxRua.Enabled = False
        Me.TxRua.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxRua.Location = New System.Drawing.Point(56, 24)
        Me.TxRua.Name = "TxRua"
        Me.TxRua.Size = New System.Drawing.Size(273, 20)
        Me.TxRua.TabIndex = 36
        '
        'TxCompl
        '
        Me.TxCompl.Enabled = False
        Me.TxCompl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxCompl.Location = New System.Drawing.Point(472, 24)
        Me.TxCompl.Name = "TxCompl"
        Me.TxCompl.Size = New System.Drawing.Size(65, 20)
        Me.TxCompl.TabIndex = 35
        '
        'TxBairro
        '
        Me.TxBairro.Enabled = False
        Me.TxBairro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxBairro.Location = New System.Drawing.Point(56, 48)
        Me.TxBairro.Name = "TxBairro"
        Me.TxBairro.Size = New System.Drawing.Size(273, 20)
        Me.TxBairro.TabIndex = 34
        '
        'TxCidade
        '
        Me.TxCidade.Enabled = False
        Me.TxCidade.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxCidade.Location = New System.Drawing.Point(56, 72)
        Me.TxCidade.Name = "TxCidade"
        Me.TxCidade.Size = New System.Drawing.Size(273, 20)
        Me.TxCidade.TabIndex = 33
        '
        'TxEstado
        '
        Me.TxEstado.Enabled = False
        Me.TxEstado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxEstado.Location = New System.Drawing.Point(384, 48)
        Me.TxEstado.Name = "TxEstado"
        Me.TxEstado.Size = New System.Drawing.Size(41, 20)
        Me.TxEstado.TabIndex = 32
        '
        'TxCEP
        '
        Me.TxCEP.Enabled = False
        Me.TxCEP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxCEP.Location = New System.Drawing.Point(472, 48)
        Me.TxCEP.Name = "TxCEP"
        Me.TxCEP.Size = New System.Drawing.Size(65, 20)
        Me.TxCEP.TabIndex = 31
        '
        'TxIdentidade
        '
        Me.TxIdentidade.Enabled = False
        Me.TxIdentidade.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxIdentidade.Location = New System.Drawing.Point(280, 96)
        Me.TxIdentidade.Name = "TxIdentidade"
        Me.TxIdentidade.Size = New System.Drawing.Size(105, 20)
        Me.TxIdentidade.TabIndex = 30
        '
        'TxCPF
        '
        Me.TxCPF.Enabled = False
        Me.TxCPF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxCPF.Location = New System.Drawing.Point(432, 96)
        Me.TxCPF.Name = "TxCPF"
        Me.TxCPF.Size = New System.Drawing.Size(105, 20)
        Me.TxCPF.TabIndex = 29
        '
        'TxCargo
        '
        Me.TxCargo.Enabled = False
        Me.TxCargo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxCargo.Location = New System.Drawing.Point(232, 120)
        Me.TxCargo.Name = "TxCargo"
        Me.TxCargo.Size = New System.Drawing.Size(305, 20)
        Me.TxCargo.TabIndex = 28
        '
        'TxestCivil
        '
        Me.TxestCivil.Enabled = False
        Me.TxestCivil.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxestCivil.Location = New System.Drawing.Point(400, 72)
        Me.TxestCivil.Name = "TxestCivil"
        Me.TxestCivil.Size = New System.Drawing.Size(137, 20)
        Me.TxestCivil.TabIndex = 27
        '
        'TxNro
        '
        Me.TxNro.Enabled = False
        Me.TxNro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxNro.Location = New System.Drawing.Point(384, 24)
        Me.TxNro.Name = "TxNro"
        Me.TxNro.Size = New System.Drawing.Size(41, 20)
        Me.TxNro.TabIndex = 26
        '
        'MskAdm
        '
        Me.MskAdm.AllowPromptAsInput = False
        Me.MskAdm.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
        Me.MskAdm.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.MskAdm.Enabled = False
        Me.MskAdm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MskAdm.HidePromptOnLeave = True
        Me.MskAdm.Location = New System.Drawing.Point(96, 120)
        Me.MskAdm.Mask = "##/##/####"
        Me.MskAdm.Name = "MskAdm"
        Me.MskAdm.ResetOnPrompt = False
        Me.MskAdm.ResetOnSpace = False
        Me.MskAdm.Size = New System.Drawing.Size(81, 20)
        Me.MskAdm.TabIndex = 48
        Me.MskAdm.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(194, 123)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(35, 13)
        Me.Label4.TabIndex = 25
        Me.Label4.Text = "Cargo"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.SystemColors.Control
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(337, 27)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(44, 13)
        Me.Label16.TabIndex = 24
        Me.Label16.Text = "Número"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.SystemColors.Control
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(430, 27)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(39, 13)
        Me.Label15.TabIndex = 23
        Me.Label15.Text = "Compl."
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.SystemColors.Control
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(19, 51)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(34, 13)
        Me.Label14.TabIndex = 22
        Me.Label14.Text = "Bairro"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.SystemColors.Control
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(13, 75)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(40, 13)
        Me.Label13.TabIndex = 21
        Me.Label13.Text = "Cidade"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.SystemColors.Control
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(341, 51)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(40, 13)
        Me.Label12.TabIndex = 20
        Me.Label12.Text = "Estado"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.SystemColors.Control
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(441, 51)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(28, 13)
        Me.Label11.TabIndex = 19
        Me.Label11.Text = "CEP"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(194, 99)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(83, 13)
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "Doc. Identidade"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(402, 100)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(27, 13)
        Me.Label9.TabIndex = 17
        Me.Label9.Text = "CPF"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(13, 99)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(80, 13)
        Me.Label8.TabIndex = 16
        Me.Label8.Text = "Dt. Nascimento"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(335, 75)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(62, 13)
        Me.Label7.TabIndex = 15
        Me.Label7.Text = "Estado Civil"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(41, 123)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(52, 13)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "Admissão"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(10, 27)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(43, 13)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "Lograd."
        '
        'CRTBAR1
        '
        Me.CRTBAR1.Align = VBLibrary.VBRUN.AlignConstants.vbAlignTop
        Me.CRTBAR1.BackColor = System.Drawing.SystemColors.Control
        Me.CRTBAR1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CRTBAR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRTBAR1.Location = New System.Drawing.Point(0, 49)
        Me.CRTBAR1.Name = "CRTBAR1"
        Me.CRTBAR1.Size = New System.Drawing.Size(561, 39)
        Me.CRTBAR1.TabIndex = 7
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.SystemColors.Window
        Me.Picture1.BorderStyle = VBLibrary.VB6BorderStyleConstants.vbFixedSingle
        Me.Picture1.Controls.Add(Me.Label1)
        Me.Picture1.Controls.Add(Me.Label2)
        Me.Picture1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Picture1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(0, 0)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.Size = New System.Drawing.Size(561, 49)
        Me.Picture1.TabIndex = 9
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(12, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(121, 13)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "Controle de Baixada"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(36, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(180, 13)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "Cadastro/Manutenção das Baixadas"
        '
        'CRMATR1
        '
        Me.CRMATR1.BackColor = System.Drawing.SystemColors.Control
        Me.CRMATR1.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.CRMATR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRMATR1.Location = New System.Drawing.Point(3, 89)
        Me.CRMATR1.MaximumSize = New System.Drawing.Size(694, 98)
        Me.CRMATR1.MinimumSize = New System.Drawing.Size(414, 76)
        Me.CRMATR1.Name = "CRMATR1"
        Me.CRMATR1.ScaleMode = VBLibrary.VBRUN.ScaleModeConstants.vbPixels
        Me.CRMATR1.Size = New System.Drawing.Size(551, 76)
        Me.CRMATR1.TabIndex = 0
        '
        'f77Baixada
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BorderStyle = VBLibrary.VBRUN.FormBorderStyleConstants.vbFixedSingle
        Me.ClientSize = New System.Drawing.Size(561, 590)
        Me.Controls.Add(Me.CRTBAR1)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.Command1)
        Me.Controls.Add(Me.CmdDetalhes)
        Me.Controls.Add(Me.FrmBaixada_001)
        Me.Controls.Add(Me.PL1)
        Me.Controls.Add(Me.FrmBaixada_000)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.CRMATR1)
        Me.HelpContextID = 40113000
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(0, -3)
        Me.MaxButton = False
        Me.MDIChild = True
        Me.MinButton = False
        Me.MinimizeBox = False
        Me.Name = "f77Baixada"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Controle de Baixada"
        Me.FrmBaixada_001.ResumeLayout(False)
        Me.FrmBaixada_001.PerformLayout()
        CType(Me.PL1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FrmBaixada_000.ResumeLayout(False)
        Me.FrmBaixada_000.PerformLayout()
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Picture1.ResumeLayout(False)
        Me.Picture1.PerformLayout()
        CType(Me.CRMATR1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region
End Class
