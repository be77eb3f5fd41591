Imports VBLibrary

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f77VinculacaoProjetosGeracao
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponents()
	End Sub
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub InitializeComponents()
		Me.ObjectIsInitializing = True
		InitializeComponent()
		cmdPlst = New VB6ControlArray(Of VB6CommandButton)(New VB6CommandButton() {cmdPlst_002, cmdPlst_001, cmdPlst_000})
		Me.ObjectIsInitializing = False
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
    Public cmdPlst As VB6ControlArray(Of VB6CommandButton)
    Public WithEvents cmdPlst_002 As VB6CommandButton
    Public WithEvents TxCodLotacao As VB6TextBox
    Public WithEvents TxDenominacaoLot As VB6TextBox
    Public WithEvents Frame3 As VB6Frame
    Public WithEvents lstColab As VB6ListBox
    Public WithEvents Frame2 As VB6Frame
    Public WithEvents CmdGera As VB6CommandButton
    Public WithEvents txeCompetInicial As VB6MaskEdBox
    Public WithEvents txeCompetFinal As VB6MaskEdBox
    Public WithEvents Label7 As VB6Label
    Public WithEvents Label6 As VB6Label
    Public WithEvents Frame1 As VB6Frame
    Public WithEvents CmdBusca As VB6CommandButton
    Public WithEvents txeCompetOrigem As VB6MaskEdBox
    Public WithEvents cmdPlst_001 As VB6CommandButton
    Public WithEvents PL1 As CRPLst80.PL
    Public WithEvents txCodProjeto As VB6TextBox
    Public WithEvents cmdPlst_000 As VB6CommandButton
    Public WithEvents TxDenominacao As VB6TextBox
    Public WithEvents TxCodAtividade As VB6TextBox
    Public WithEvents TxDenominacaoAtv As VB6TextBox
    Public WithEvents CRTBAR1 As CRToolBar80.CRTBAR
    Public WithEvents Picture1 As VB6PictureBox
    Public WithEvents Label1 As VB6Label
    Public WithEvents Label2 As VB6Label
    Public WithEvents lblTitDenomLotacao As VB6Label
    Public WithEvents lblTitLotacao As VB6Label
    Public WithEvents Label8 As VB6Label
    Public WithEvents Label5 As VB6Label
    Public WithEvents Label3 As VB6Label
    Public WithEvents Label4 As VB6Label
    'Observação: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado utilizando o Windows Form Designer.
    'Não o modifique com o editor de códigos.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f77VinculacaoProjetosGeracao))
        Me.cmdPlst_002 = New VB6CommandButton
        Me.TxCodLotacao = New VB6TextBox
        Me.TxDenominacaoLot = New VB6TextBox
        Me.Frame3 = New VB6Frame
        Me.lstColab = New VB6ListBox
        Me.Frame2 = New VB6Frame
        Me.CmdGera = New VB6CommandButton
        Me.txeCompetInicial = New VB6MaskEdBox
        Me.txeCompetFinal = New VB6MaskEdBox
        Me.Label7 = New VB6Label
        Me.Label6 = New VB6Label
        Me.Frame1 = New VB6Frame
        Me.CmdBusca = New VB6CommandButton
        Me.txeCompetOrigem = New VB6MaskEdBox
        Me.cmdPlst_001 = New VB6CommandButton
        Me.PL1 = New CRPLst80.PL
        Me.txCodProjeto = New VB6TextBox
        Me.cmdPlst_000 = New VB6CommandButton
        Me.TxDenominacao = New VB6TextBox
        Me.TxCodAtividade = New VB6TextBox
        Me.TxDenominacaoAtv = New VB6TextBox
        Me.CRTBAR1 = New CRToolBar80.CRTBAR
        Me.Picture1 = New VB6PictureBox
        Me.Label1 = New VB6Label
        Me.Label2 = New VB6Label
        Me.lblTitDenomLotacao = New VB6Label
        Me.lblTitLotacao = New VB6Label
        Me.Label8 = New VB6Label
        Me.Label5 = New VB6Label
        Me.Label3 = New VB6Label
        Me.Label4 = New VB6Label
        Me.Frame3.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.Frame1.SuspendLayout()
        CType(Me.PL1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Picture1.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdPlst_002
        '
        Me.cmdPlst_002.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlst_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlst_002.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlst_002.Location = New System.Drawing.Point(188, 199)
        Me.cmdPlst_002.Name = "cmdPlst_002"
        Me.cmdPlst_002.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlst_002.TabIndex = 29
        Me.cmdPlst_002.Text = "..."
        Me.cmdPlst_002.UseVisualStyleBackColor = False
        '
        'TxCodLotacao
        '
        Me.TxCodLotacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxCodLotacao.Location = New System.Drawing.Point(8, 200)
        Me.TxCodLotacao.Name = "TxCodLotacao"
        Me.TxCodLotacao.ReadOnly = True
        Me.TxCodLotacao.Size = New System.Drawing.Size(177, 20)
        Me.TxCodLotacao.TabIndex = 28
        '
        'TxDenominacaoLot
        '
        Me.TxDenominacaoLot.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxDenominacaoLot.Location = New System.Drawing.Point(216, 200)
        Me.TxDenominacaoLot.Name = "TxDenominacaoLot"
        Me.TxDenominacaoLot.ReadOnly = True
        Me.TxDenominacaoLot.Size = New System.Drawing.Size(313, 20)
        Me.TxDenominacaoLot.TabIndex = 26
        '
        'Frame3
        '
        Me.Frame3.BackColor = System.Drawing.SystemColors.Control
        Me.Frame3.Controls.Add(Me.lstColab)
        Me.Frame3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame3.Location = New System.Drawing.Point(8, 292)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.Size = New System.Drawing.Size(401, 184)
        Me.Frame3.TabIndex = 21
        Me.Frame3.TabStop = False
        Me.Frame3.Text = "Colaboradores"
        '
        'lstColab
        '
        Me.lstColab.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstColab.Location = New System.Drawing.Point(8, 17)
        Me.lstColab.Name = "lstColab"
        Me.lstColab.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.lstColab.Size = New System.Drawing.Size(385, 160)
        Me.lstColab.TabIndex = 22
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.CmdGera)
        Me.Frame2.Controls.Add(Me.txeCompetInicial)
        Me.Frame2.Controls.Add(Me.txeCompetFinal)
        Me.Frame2.Controls.Add(Me.Label7)
        Me.Frame2.Controls.Add(Me.Label6)
        Me.Frame2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(216, 228)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Size = New System.Drawing.Size(313, 60)
        Me.Frame2.TabIndex = 15
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "Competência Destino"
        '
        'CmdGera
        '
        Me.CmdGera.BackColor = System.Drawing.SystemColors.Control
        Me.CmdGera.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdGera.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdGera.Location = New System.Drawing.Point(208, 32)
        Me.CmdGera.Name = "CmdGera"
        Me.CmdGera.Size = New System.Drawing.Size(73, 21)
        Me.CmdGera.TabIndex = 24
        Me.CmdGera.Text = "Gera"
        Me.CmdGera.UseVisualStyleBackColor = False
        '
        'txeCompetInicial
        '
        Me.txeCompetInicial.ClipMode = MSMask.ClipModeConstants.mskExcludeLiterals
        Me.txeCompetInicial.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeCompetInicial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeCompetInicial.HidePromptOnLeave = True
        Me.txeCompetInicial.Location = New System.Drawing.Point(24, 32)
        Me.txeCompetInicial.Mask = "####\/##"
        Me.txeCompetInicial.Name = "txeCompetInicial"
        Me.txeCompetInicial.ResetOnPrompt = False
        Me.txeCompetInicial.ResetOnSpace = False
        Me.txeCompetInicial.Size = New System.Drawing.Size(69, 20)
        Me.txeCompetInicial.TabIndex = 17
        Me.txeCompetInicial.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'txeCompetFinal
        '
        Me.txeCompetFinal.ClipMode = MSMask.ClipModeConstants.mskExcludeLiterals
        Me.txeCompetFinal.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeCompetFinal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeCompetFinal.HidePromptOnLeave = True
        Me.txeCompetFinal.Location = New System.Drawing.Point(112, 32)
        Me.txeCompetFinal.Mask = "####\/##"
        Me.txeCompetFinal.Name = "txeCompetFinal"
        Me.txeCompetFinal.ResetOnPrompt = False
        Me.txeCompetFinal.ResetOnSpace = False
        Me.txeCompetFinal.Size = New System.Drawing.Size(65, 20)
        Me.txeCompetFinal.TabIndex = 18
        Me.txeCompetFinal.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'Label7
        '
        Me.Label7.Appearance = VB6AppearanceConstants.ddFlat
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.SystemColors.Window
        Me.Label7.BackStyle = VB6BackStyleConstants.ddTransparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label7.Location = New System.Drawing.Point(21, 16)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(34, 13)
        Me.Label7.TabIndex = 20
        Me.Label7.Text = "Inicial"
        '
        'Label6
        '
        Me.Label6.Appearance = VB6AppearanceConstants.ddFlat
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.SystemColors.Window
        Me.Label6.BackStyle = VB6BackStyleConstants.ddTransparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label6.Location = New System.Drawing.Point(109, 16)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(29, 13)
        Me.Label6.TabIndex = 19
        Me.Label6.Text = "Final"
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.CmdBusca)
        Me.Frame1.Controls.Add(Me.txeCompetOrigem)
        Me.Frame1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(8, 228)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Size = New System.Drawing.Size(201, 60)
        Me.Frame1.TabIndex = 14
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Competência Origem"
        '
        'CmdBusca
        '
        Me.CmdBusca.BackColor = System.Drawing.SystemColors.Control
        Me.CmdBusca.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdBusca.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdBusca.Location = New System.Drawing.Point(112, 24)
        Me.CmdBusca.Name = "CmdBusca"
        Me.CmdBusca.Size = New System.Drawing.Size(73, 22)
        Me.CmdBusca.TabIndex = 23
        Me.CmdBusca.Text = "Busca"
        Me.CmdBusca.UseVisualStyleBackColor = False
        '
        'txeCompetOrigem
        '
        Me.txeCompetOrigem.ClipMode = MSMask.ClipModeConstants.mskExcludeLiterals
        Me.txeCompetOrigem.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeCompetOrigem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeCompetOrigem.HidePromptOnLeave = True
        Me.txeCompetOrigem.Location = New System.Drawing.Point(24, 24)
        Me.txeCompetOrigem.Mask = "####\/##"
        Me.txeCompetOrigem.Name = "txeCompetOrigem"
        Me.txeCompetOrigem.ResetOnPrompt = False
        Me.txeCompetOrigem.ResetOnSpace = False
        Me.txeCompetOrigem.Size = New System.Drawing.Size(69, 20)
        Me.txeCompetOrigem.TabIndex = 16
        Me.txeCompetOrigem.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'cmdPlst_001
        '
        Me.cmdPlst_001.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlst_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlst_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlst_001.Location = New System.Drawing.Point(188, 159)
        Me.cmdPlst_001.Name = "cmdPlst_001"
        Me.cmdPlst_001.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlst_001.TabIndex = 13
        Me.cmdPlst_001.Text = "..."
        Me.cmdPlst_001.UseVisualStyleBackColor = False
        '
        'PL1
        '
        Me.PL1.BackColor = System.Drawing.SystemColors.Control
        Me.PL1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PL1.InvisibleAtRuntime = True
        Me.PL1.KeyPreview = True
        Me.PL1.Location = New System.Drawing.Point(496, 96)
        Me.PL1.Name = "PL1"
        Me.PL1.Size = New System.Drawing.Size(22, 22)
        Me.PL1.TabIndex = 30
        '
        'txCodProjeto
        '
        Me.txCodProjeto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCodProjeto.Location = New System.Drawing.Point(8, 119)
        Me.txCodProjeto.Name = "txCodProjeto"
        Me.txCodProjeto.ReadOnly = True
        Me.txCodProjeto.Size = New System.Drawing.Size(177, 20)
        Me.txCodProjeto.TabIndex = 8
        '
        'cmdPlst_000
        '
        Me.cmdPlst_000.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlst_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlst_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlst_000.Location = New System.Drawing.Point(188, 118)
        Me.cmdPlst_000.Name = "cmdPlst_000"
        Me.cmdPlst_000.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlst_000.TabIndex = 7
        Me.cmdPlst_000.Text = "..."
        Me.cmdPlst_000.UseVisualStyleBackColor = False
        '
        'TxDenominacao
        '
        Me.TxDenominacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxDenominacao.Location = New System.Drawing.Point(216, 119)
        Me.TxDenominacao.Name = "TxDenominacao"
        Me.TxDenominacao.ReadOnly = True
        Me.TxDenominacao.Size = New System.Drawing.Size(313, 20)
        Me.TxDenominacao.TabIndex = 6
        '
        'TxCodAtividade
        '
        Me.TxCodAtividade.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxCodAtividade.Location = New System.Drawing.Point(8, 160)
        Me.TxCodAtividade.Name = "TxCodAtividade"
        Me.TxCodAtividade.ReadOnly = True
        Me.TxCodAtividade.Size = New System.Drawing.Size(177, 20)
        Me.TxCodAtividade.TabIndex = 5
        '
        'TxDenominacaoAtv
        '
        Me.TxDenominacaoAtv.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxDenominacaoAtv.Location = New System.Drawing.Point(216, 160)
        Me.TxDenominacaoAtv.Name = "TxDenominacaoAtv"
        Me.TxDenominacaoAtv.ReadOnly = True
        Me.TxDenominacaoAtv.Size = New System.Drawing.Size(313, 20)
        Me.TxDenominacaoAtv.TabIndex = 4
        '
        'CRTBAR1
        '
        Me.CRTBAR1.BackColor = System.Drawing.SystemColors.Control
        Me.CRTBAR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRTBAR1.Location = New System.Drawing.Point(0, 64)
        Me.CRTBAR1.Name = "CRTBAR1"
        Me.CRTBAR1.Size = New System.Drawing.Size(507, 39)
        Me.CRTBAR1.TabIndex = 3
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.SystemColors.Window
        Me.Picture1.BorderStyle = VB6BorderStyleConstants.ddFixedSingle
        Me.Picture1.Controls.Add(Me.Label1)
        Me.Picture1.Controls.Add(Me.Label2)
        Me.Picture1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Picture1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(0, 0)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.Size = New System.Drawing.Size(540, 65)
        Me.Picture1.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.BackStyle = VB6BackStyleConstants.ddTransparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(8, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(391, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Geração de Vinculação de Projetos e Atividades aos Colaboradores"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.BackStyle = VB6BackStyleConstants.ddTransparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(20, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(497, 30)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Esta Rotina irá listar os colaboradores vinculados ao Projeto e a Atividade seleci" & _
            "onada com base na competência de origem e gerar o destino para as competências i" & _
            "nicial e final."
        '
        'lblTitDenomLotacao
        '
        Me.lblTitDenomLotacao.BackColor = System.Drawing.SystemColors.Control
        Me.lblTitDenomLotacao.BackStyle = VB6BackStyleConstants.ddTransparent
        Me.lblTitDenomLotacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitDenomLotacao.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTitDenomLotacao.Location = New System.Drawing.Point(213, 184)
        Me.lblTitDenomLotacao.Name = "lblTitDenomLotacao"
        Me.lblTitDenomLotacao.Size = New System.Drawing.Size(153, 13)
        Me.lblTitDenomLotacao.TabIndex = 27
        Me.lblTitDenomLotacao.Text = "Denominação"
        '
        'lblTitLotacao
        '
        Me.lblTitLotacao.Appearance = VB6AppearanceConstants.ddFlat
        Me.lblTitLotacao.AutoSize = True
        Me.lblTitLotacao.BackColor = System.Drawing.SystemColors.Window
        Me.lblTitLotacao.BackStyle = VB6BackStyleConstants.ddTransparent
        Me.lblTitLotacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitLotacao.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblTitLotacao.Location = New System.Drawing.Point(5, 184)
        Me.lblTitLotacao.Name = "lblTitLotacao"
        Me.lblTitLotacao.Size = New System.Drawing.Size(82, 13)
        Me.lblTitLotacao.TabIndex = 25
        Me.lblTitLotacao.Text = "Código Lotaçao"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.BackStyle = VB6BackStyleConstants.ddTransparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(5, 104)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(170, 13)
        Me.Label8.TabIndex = 12
        Me.Label8.Text = "Código do Projeto"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.BackStyle = VB6BackStyleConstants.ddTransparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(5, 144)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(121, 13)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "Código da Atividade"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.BackStyle = VB6BackStyleConstants.ddTransparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(213, 144)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(153, 13)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "Denominação"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.BackStyle = VB6BackStyleConstants.ddTransparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(213, 104)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(153, 13)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Denominação"
        '
        'f77VinculacaoProjetosGeracao
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BorderStyle = VBRUN.FormBorderStyleConstants.vbFixedSingle
        Me.ClientSize = New System.Drawing.Size(540, 482)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.cmdPlst_002)
        Me.Controls.Add(Me.TxCodLotacao)
        Me.Controls.Add(Me.TxDenominacaoLot)
        Me.Controls.Add(Me.Frame3)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.cmdPlst_001)
        Me.Controls.Add(Me.PL1)
        Me.Controls.Add(Me.txCodProjeto)
        Me.Controls.Add(Me.cmdPlst_000)
        Me.Controls.Add(Me.TxDenominacao)
        Me.Controls.Add(Me.TxCodAtividade)
        Me.Controls.Add(Me.TxDenominacaoAtv)
        Me.Controls.Add(Me.CRTBAR1)
        Me.Controls.Add(Me.lblTitDenomLotacao)
        Me.Controls.Add(Me.lblTitLotacao)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(0, 4)
        Me.MaxButton = False
        Me.MDIChild = True
        Me.MinButton = False
        Me.MinimizeBox = False
        Me.Name = "f77VinculacaoProjetosGeracao"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Geração de Vinculação Projetos e Atividades"
        Me.Frame3.ResumeLayout(False)
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        CType(Me.PL1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Picture1.ResumeLayout(False)
        Me.Picture1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
End Class
