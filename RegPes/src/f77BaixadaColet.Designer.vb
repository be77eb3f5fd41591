Partial Friend Class f77BaixadaColet
	Inherits VBLibrary.VB6Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f77BaixadaColet))
		Me.Frame4 = New VBLibrary.VB6Frame()
		Me.cmdCancela = New VBLibrary.VB6CommandButton()
		Me.cmdPrograma = New VBLibrary.VB6CommandButton()
		Me.FrameBaixada = New VBLibrary.VB6Frame()
		Me.txtIdentificacao_000 = New VBLibrary.VB6TextBox()
		Me.TxObs = New VBLibrary.VB6TextBox()
		Me.TxDiasUteis = New VBLibrary.VB6TextBox()
		Me.TxBenef_001 = New VBLibrary.VB6TextBox()
		Me.TxValor = New VBLibrary.VB6TextBox()
		Me.TxIntervalo = New VBLibrary.VB6TextBox()
		Me.cmdPList_001 = New VBLibrary.VB6CommandButton()
		Me.TxCodBenef_001 = New VBLibrary.VB6TextBox()
		Me.MskInicBenef = New VBLibrary.VB6MaskEdBox()
		Me.MskDireito_002 = New VBLibrary.VB6MaskEdBox()
		Me.MskDtRetorno_002 = New VBLibrary.VB6MaskEdBox()
		Me.MskDtViagem_002 = New VBLibrary.VB6MaskEdBox()
		Me.MskDtCadastro_002 = New VBLibrary.VB6MaskEdBox()
		Me.MskDtCompensacao = New VBLibrary.VB6MaskEdBox()
		Me.MskDtFolga = New VBLibrary.VB6MaskEdBox()
		Me.Label22 = New VBLibrary.VB6Label()
		Me.Label21 = New VBLibrary.VB6Label()
		Me.Label12 = New VBLibrary.VB6Label()
		Me.Label10 = New VBLibrary.VB6Label()
		Me.Label13 = New VBLibrary.VB6Label()
		Me.Label14 = New VBLibrary.VB6Label()
		Me.Label9 = New VBLibrary.VB6Label()
		Me.Label8 = New VBLibrary.VB6Label()
		Me.Label5 = New VBLibrary.VB6Label()
		Me.Label18 = New VBLibrary.VB6Label()
		Me.Label19 = New VBLibrary.VB6Label()
		Me.Label23 = New VBLibrary.VB6Label()
		Me.Label17 = New VBLibrary.VB6Label()
		Me.Label20 = New VBLibrary.VB6Label()
		Me.PL1 = New CRPLst80.PL()
		Me.Picture1 = New VBLibrary.VB6PictureBox()
		Me.Label29 = New VBLibrary.VB6Label()
		Me.Label28 = New VBLibrary.VB6Label()
		Me.Frame2 = New VBLibrary.VB6Frame()
		Me.opOrdem_001 = New VBLibrary.VB6OptionButton()
		Me.opOrdem_000 = New VBLibrary.VB6OptionButton()
		Me.SSTab2 = New VBLibrary.VB6SSTab()
		Me.SSTab2_TabPage0 = New System.Windows.Forms.TabPage()
		Me.cbTpPes = New VBLibrary.VB6ComboBox()
		Me.cbFilial = New VBLibrary.VB6ComboBox()
		Me.Frame1 = New VBLibrary.VB6Frame()
		Me.chkCancela = New VBLibrary.VB6CheckBox()
		Me.fraIdentificacao = New VBLibrary.VB6Frame()
		Me.cmdPList_002 = New VBLibrary.VB6CommandButton()
		Me.txtIdentificacao_001 = New VBLibrary.VB6TextBox()
		Me.TxCodBenef_000 = New VBLibrary.VB6TextBox()
		Me.cmdPList_000 = New VBLibrary.VB6CommandButton()
		Me.TxBenef_000 = New VBLibrary.VB6TextBox()
		Me.OpStatus_000 = New VBLibrary.VB6OptionButton()
		Me.OpStatus_001 = New VBLibrary.VB6OptionButton()
		Me.MskDireito_000 = New VBLibrary.VB6MaskEdBox()
		Me.MskDtRetorno_000 = New VBLibrary.VB6MaskEdBox()
		Me.MskDtViagem_000 = New VBLibrary.VB6MaskEdBox()
		Me.MskDtCadastro_000 = New VBLibrary.VB6MaskEdBox()
		Me.MskDireito_001 = New VBLibrary.VB6MaskEdBox()
		Me.MskDtRetorno_001 = New VBLibrary.VB6MaskEdBox()
		Me.MskDtViagem_001 = New VBLibrary.VB6MaskEdBox()
		Me.MskDtCadastro_001 = New VBLibrary.VB6MaskEdBox()
		Me.Label7 = New VBLibrary.VB6Label()
		Me.Label15 = New VBLibrary.VB6Label()
		Me.Label4 = New VBLibrary.VB6Label()
		Me.Label2 = New VBLibrary.VB6Label()
		Me.Label3 = New VBLibrary.VB6Label()
		Me.Label16 = New VBLibrary.VB6Label()
		Me.Label1 = New VBLibrary.VB6Label()
		Me.Label11 = New VBLibrary.VB6Label()
		Me.Label6 = New VBLibrary.VB6Label()
		Me.SSTab2_TabPage1 = New System.Windows.Forms.TabPage()
		Me.cmdTodDes_001 = New VBLibrary.VB6CommandButton()
		Me.cmdTodSel_001 = New VBLibrary.VB6CommandButton()
		Me.lstLotac = New VBLibrary.VB6CheckedListBox()
		Me.SSTab2_TabPage2 = New System.Windows.Forms.TabPage()
		Me.cmdTodDes_002 = New VBLibrary.VB6CommandButton()
		Me.cmdTodSel_002 = New VBLibrary.VB6CommandButton()
		Me.lstCargo = New VBLibrary.VB6CheckedListBox()
		Me.lstColab = New VBLibrary.VB6CheckedListBox()
		Me.cmdTodDes_000 = New VBLibrary.VB6CommandButton()
		Me.cmdTodSel_000 = New VBLibrary.VB6CommandButton()
		Me.cmdInicialFiltros = New VBLibrary.VB6CommandButton()
		Me.cmdExecSelec = New VBLibrary.VB6CommandButton()
		Me.CRTBAR1 = New CRToolBar80.CRTBAR()
		Me.Frame4.SuspendLayout()
		Me.FrameBaixada.SuspendLayout()
		CType(Me.PL1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.Picture1.SuspendLayout()
		Me.Frame2.SuspendLayout()
		CType(Me.SSTab2, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SSTab2.SuspendLayout()
		Me.SSTab2_TabPage0.SuspendLayout()
		Me.Frame1.SuspendLayout()
		Me.fraIdentificacao.SuspendLayout()
		Me.SSTab2_TabPage1.SuspendLayout()
		Me.SSTab2_TabPage2.SuspendLayout()
		CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'Frame4
		'
		Me.Frame4.BackColor = System.Drawing.SystemColors.Control
		Me.Frame4.Controls.Add(Me.cmdCancela)
		Me.Frame4.Controls.Add(Me.cmdPrograma)
		Me.Frame4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame4.Location = New System.Drawing.Point(8, 556)
		Me.Frame4.Name = "Frame4"
		Me.Frame4.Size = New System.Drawing.Size(347, 53)
		Me.Frame4.TabIndex = 73
		Me.Frame4.TabStop = False
		'
		'cmdCancela
		'
		Me.cmdCancela.BackColor = System.Drawing.SystemColors.Control
		Me.cmdCancela.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdCancela.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdCancela.Location = New System.Drawing.Point(12, 20)
		Me.cmdCancela.Name = "cmdCancela"
		Me.cmdCancela.Size = New System.Drawing.Size(127, 22)
		Me.cmdCancela.TabIndex = 74
		Me.cmdCancela.Text = "Cancela"
		Me.cmdCancela.UseVisualStyleBackColor = False
		'
		'cmdPrograma
		'
		Me.cmdPrograma.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPrograma.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPrograma.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPrograma.Location = New System.Drawing.Point(207, 20)
		Me.cmdPrograma.Name = "cmdPrograma"
		Me.cmdPrograma.Size = New System.Drawing.Size(127, 22)
		Me.cmdPrograma.TabIndex = 26
		Me.cmdPrograma.Text = "Processa"
		Me.cmdPrograma.UseVisualStyleBackColor = False
		'
		'FrameBaixada
		'
		Me.FrameBaixada.BackColor = System.Drawing.SystemColors.Control
		Me.FrameBaixada.Controls.Add(Me.txtIdentificacao_000)
		Me.FrameBaixada.Controls.Add(Me.TxObs)
		Me.FrameBaixada.Controls.Add(Me.TxDiasUteis)
		Me.FrameBaixada.Controls.Add(Me.TxBenef_001)
		Me.FrameBaixada.Controls.Add(Me.TxValor)
		Me.FrameBaixada.Controls.Add(Me.TxIntervalo)
		Me.FrameBaixada.Controls.Add(Me.cmdPList_001)
		Me.FrameBaixada.Controls.Add(Me.TxCodBenef_001)
		Me.FrameBaixada.Controls.Add(Me.MskInicBenef)
		Me.FrameBaixada.Controls.Add(Me.MskDireito_002)
		Me.FrameBaixada.Controls.Add(Me.MskDtRetorno_002)
		Me.FrameBaixada.Controls.Add(Me.MskDtViagem_002)
		Me.FrameBaixada.Controls.Add(Me.MskDtCadastro_002)
		Me.FrameBaixada.Controls.Add(Me.MskDtCompensacao)
		Me.FrameBaixada.Controls.Add(Me.MskDtFolga)
		Me.FrameBaixada.Controls.Add(Me.Label22)
		Me.FrameBaixada.Controls.Add(Me.Label21)
		Me.FrameBaixada.Controls.Add(Me.Label12)
		Me.FrameBaixada.Controls.Add(Me.Label10)
		Me.FrameBaixada.Controls.Add(Me.Label13)
		Me.FrameBaixada.Controls.Add(Me.Label14)
		Me.FrameBaixada.Controls.Add(Me.Label9)
		Me.FrameBaixada.Controls.Add(Me.Label8)
		Me.FrameBaixada.Controls.Add(Me.Label5)
		Me.FrameBaixada.Controls.Add(Me.Label18)
		Me.FrameBaixada.Controls.Add(Me.Label19)
		Me.FrameBaixada.Controls.Add(Me.Label23)
		Me.FrameBaixada.Controls.Add(Me.Label17)
		Me.FrameBaixada.Controls.Add(Me.Label20)
		Me.FrameBaixada.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FrameBaixada.ForeColor = System.Drawing.SystemColors.ControlText
		Me.FrameBaixada.Location = New System.Drawing.Point(364, 372)
		Me.FrameBaixada.Name = "FrameBaixada"
		Me.FrameBaixada.Size = New System.Drawing.Size(489, 241)
		Me.FrameBaixada.TabIndex = 57
		Me.FrameBaixada.TabStop = False
		Me.FrameBaixada.Text = "Dados da Baixada Coletiva"
		'
		'txtIdentificacao_000
		'
		Me.txtIdentificacao_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtIdentificacao_000.Location = New System.Drawing.Point(136, 214)
		Me.txtIdentificacao_000.MaxLength = 10
		Me.txtIdentificacao_000.Name = "txtIdentificacao_000"
		Me.txtIdentificacao_000.Size = New System.Drawing.Size(87, 20)
		Me.txtIdentificacao_000.TabIndex = 75
		'
		'TxObs
		'
		Me.TxObs.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TxObs.Location = New System.Drawing.Point(136, 169)
		Me.TxObs.MaxLength = 1000
		Me.TxObs.Multiline = True
		Me.TxObs.Name = "TxObs"
		Me.TxObs.Size = New System.Drawing.Size(337, 41)
		Me.TxObs.TabIndex = 25
		'
		'TxDiasUteis
		'
		Me.TxDiasUteis.Enabled = False
		Me.TxDiasUteis.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TxDiasUteis.Location = New System.Drawing.Point(392, 145)
		Me.TxDiasUteis.Name = "TxDiasUteis"
		Me.TxDiasUteis.Size = New System.Drawing.Size(49, 20)
		Me.TxDiasUteis.TabIndex = 24
		'
		'TxBenef_001
		'
		Me.TxBenef_001.Enabled = False
		Me.TxBenef_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TxBenef_001.Location = New System.Drawing.Point(200, 72)
		Me.TxBenef_001.Name = "TxBenef_001"
		Me.TxBenef_001.Size = New System.Drawing.Size(273, 20)
		Me.TxBenef_001.TabIndex = 59
		'
		'TxValor
		'
		Me.TxValor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TxValor.Location = New System.Drawing.Point(392, 49)
		Me.TxValor.Name = "TxValor"
		Me.TxValor.Size = New System.Drawing.Size(81, 20)
		Me.TxValor.TabIndex = 17
		Me.TxValor.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'TxIntervalo
		'
		Me.TxIntervalo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TxIntervalo.Location = New System.Drawing.Point(392, 25)
		Me.TxIntervalo.Name = "TxIntervalo"
		Me.TxIntervalo.Size = New System.Drawing.Size(33, 20)
		Me.TxIntervalo.TabIndex = 15
		'
		'cmdPList_001
		'
		Me.cmdPList_001.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPList_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPList_001.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPList_001.Location = New System.Drawing.Point(172, 71)
		Me.cmdPList_001.Name = "cmdPList_001"
		Me.cmdPList_001.Size = New System.Drawing.Size(24, 22)
		Me.cmdPList_001.TabIndex = 18
		Me.cmdPList_001.Text = "..."
		Me.cmdPList_001.UseVisualStyleBackColor = False
		'
		'TxCodBenef_001
		'
		Me.TxCodBenef_001.Enabled = False
		Me.TxCodBenef_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TxCodBenef_001.Location = New System.Drawing.Point(136, 72)
		Me.TxCodBenef_001.MaxLength = 2
		Me.TxCodBenef_001.Name = "TxCodBenef_001"
		Me.TxCodBenef_001.Size = New System.Drawing.Size(33, 20)
		Me.TxCodBenef_001.TabIndex = 58
		'
		'MskInicBenef
		'
		Me.MskInicBenef.AllowPromptAsInput = False
		Me.MskInicBenef.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.MskInicBenef.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.MskInicBenef.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.MskInicBenef.HidePromptOnLeave = True
		Me.MskInicBenef.Location = New System.Drawing.Point(136, 24)
		Me.MskInicBenef.Mask = "##/##/####"
		Me.MskInicBenef.Name = "MskInicBenef"
		Me.MskInicBenef.ResetOnPrompt = False
		Me.MskInicBenef.ResetOnSpace = False
		Me.MskInicBenef.Size = New System.Drawing.Size(81, 20)
		Me.MskInicBenef.TabIndex = 14
		Me.MskInicBenef.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		'
		'MskDireito_002
		'
		Me.MskDireito_002.AllowPromptAsInput = False
		Me.MskDireito_002.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.MskDireito_002.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.MskDireito_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.MskDireito_002.HidePromptOnLeave = True
		Me.MskDireito_002.Location = New System.Drawing.Point(136, 48)
		Me.MskDireito_002.Mask = "##/##/####"
		Me.MskDireito_002.Name = "MskDireito_002"
		Me.MskDireito_002.ResetOnPrompt = False
		Me.MskDireito_002.ResetOnSpace = False
		Me.MskDireito_002.Size = New System.Drawing.Size(81, 20)
		Me.MskDireito_002.TabIndex = 16
		Me.MskDireito_002.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		'
		'MskDtRetorno_002
		'
		Me.MskDtRetorno_002.AllowPromptAsInput = False
		Me.MskDtRetorno_002.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.MskDtRetorno_002.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.MskDtRetorno_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.MskDtRetorno_002.HidePromptOnLeave = True
		Me.MskDtRetorno_002.Location = New System.Drawing.Point(136, 144)
		Me.MskDtRetorno_002.Mask = "##/##/####"
		Me.MskDtRetorno_002.Name = "MskDtRetorno_002"
		Me.MskDtRetorno_002.ResetOnPrompt = False
		Me.MskDtRetorno_002.ResetOnSpace = False
		Me.MskDtRetorno_002.Size = New System.Drawing.Size(81, 20)
		Me.MskDtRetorno_002.TabIndex = 23
		Me.MskDtRetorno_002.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		'
		'MskDtViagem_002
		'
		Me.MskDtViagem_002.AllowPromptAsInput = False
		Me.MskDtViagem_002.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.MskDtViagem_002.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.MskDtViagem_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.MskDtViagem_002.HidePromptOnLeave = True
		Me.MskDtViagem_002.Location = New System.Drawing.Point(136, 120)
		Me.MskDtViagem_002.Mask = "##/##/####"
		Me.MskDtViagem_002.Name = "MskDtViagem_002"
		Me.MskDtViagem_002.ResetOnPrompt = False
		Me.MskDtViagem_002.ResetOnSpace = False
		Me.MskDtViagem_002.Size = New System.Drawing.Size(81, 20)
		Me.MskDtViagem_002.TabIndex = 21
		Me.MskDtViagem_002.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		'
		'MskDtCadastro_002
		'
		Me.MskDtCadastro_002.AllowPromptAsInput = False
		Me.MskDtCadastro_002.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.MskDtCadastro_002.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.MskDtCadastro_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.MskDtCadastro_002.HidePromptOnLeave = True
		Me.MskDtCadastro_002.Location = New System.Drawing.Point(136, 95)
		Me.MskDtCadastro_002.Mask = "##/##/####"
		Me.MskDtCadastro_002.Name = "MskDtCadastro_002"
		Me.MskDtCadastro_002.ResetOnPrompt = False
		Me.MskDtCadastro_002.ResetOnSpace = False
		Me.MskDtCadastro_002.Size = New System.Drawing.Size(81, 20)
		Me.MskDtCadastro_002.TabIndex = 19
		Me.MskDtCadastro_002.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		'
		'MskDtCompensacao
		'
		Me.MskDtCompensacao.AllowPromptAsInput = False
		Me.MskDtCompensacao.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.MskDtCompensacao.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.MskDtCompensacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.MskDtCompensacao.HidePromptOnLeave = True
		Me.MskDtCompensacao.Location = New System.Drawing.Point(392, 95)
		Me.MskDtCompensacao.Mask = "##/##/####"
		Me.MskDtCompensacao.Name = "MskDtCompensacao"
		Me.MskDtCompensacao.ResetOnPrompt = False
		Me.MskDtCompensacao.ResetOnSpace = False
		Me.MskDtCompensacao.Size = New System.Drawing.Size(81, 20)
		Me.MskDtCompensacao.TabIndex = 20
		Me.MskDtCompensacao.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		'
		'MskDtFolga
		'
		Me.MskDtFolga.AllowPromptAsInput = False
		Me.MskDtFolga.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.MskDtFolga.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.MskDtFolga.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.MskDtFolga.HidePromptOnLeave = True
		Me.MskDtFolga.Location = New System.Drawing.Point(392, 120)
		Me.MskDtFolga.Mask = "##/##/####"
		Me.MskDtFolga.Name = "MskDtFolga"
		Me.MskDtFolga.ResetOnPrompt = False
		Me.MskDtFolga.ResetOnSpace = False
		Me.MskDtFolga.Size = New System.Drawing.Size(81, 20)
		Me.MskDtFolga.TabIndex = 22
		Me.MskDtFolga.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		'
		'Label22
		'
		Me.Label22.AutoSize = True
		Me.Label22.BackColor = System.Drawing.SystemColors.Control
		Me.Label22.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label22.Location = New System.Drawing.Point(62, 217)
		Me.Label22.Name = "Label22"
		Me.Label22.Size = New System.Drawing.Size(68, 13)
		Me.Label22.TabIndex = 76
		Me.Label22.Text = "Identificação"
		'
		'Label21
		'
		Me.Label21.AutoSize = True
		Me.Label21.BackColor = System.Drawing.SystemColors.Control
		Me.Label21.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label21.Location = New System.Drawing.Point(65, 172)
		Me.Label21.Name = "Label21"
		Me.Label21.Size = New System.Drawing.Size(65, 13)
		Me.Label21.TabIndex = 72
		Me.Label21.Text = "Observação"
		Me.Label21.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label12
		'
		Me.Label12.AutoSize = True
		Me.Label12.BackColor = System.Drawing.SystemColors.Control
		Me.Label12.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label12.Location = New System.Drawing.Point(55, 98)
		Me.Label12.Name = "Label12"
		Me.Label12.Size = New System.Drawing.Size(75, 13)
		Me.Label12.TabIndex = 71
		Me.Label12.Text = "Data Cadastro"
		Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label10
		'
		Me.Label10.AutoSize = True
		Me.Label10.BackColor = System.Drawing.SystemColors.Control
		Me.Label10.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label10.Location = New System.Drawing.Point(329, 124)
		Me.Label10.Name = "Label10"
		Me.Label10.Size = New System.Drawing.Size(59, 13)
		Me.Label10.TabIndex = 70
		Me.Label10.Text = "Data Folga"
		Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label13
		'
		Me.Label13.AutoSize = True
		Me.Label13.BackColor = System.Drawing.SystemColors.Control
		Me.Label13.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label13.Location = New System.Drawing.Point(294, 98)
		Me.Label13.Name = "Label13"
		Me.Label13.Size = New System.Drawing.Size(94, 13)
		Me.Label13.TabIndex = 69
		Me.Label13.Text = "Dia Compensação"
		Me.Label13.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label14
		'
		Me.Label14.AutoSize = True
		Me.Label14.BackColor = System.Drawing.SystemColors.Control
		Me.Label14.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label14.Location = New System.Drawing.Point(291, 148)
		Me.Label14.Name = "Label14"
		Me.Label14.Size = New System.Drawing.Size(97, 13)
		Me.Label14.TabIndex = 68
		Me.Label14.Text = "Total de Dias Úteis"
		Me.Label14.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label9
		'
		Me.Label9.AutoSize = True
		Me.Label9.BackColor = System.Drawing.SystemColors.Control
		Me.Label9.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label9.Location = New System.Drawing.Point(59, 147)
		Me.Label9.Name = "Label9"
		Me.Label9.Size = New System.Drawing.Size(71, 13)
		Me.Label9.TabIndex = 67
		Me.Label9.Text = "Data Retorno"
		Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label8
		'
		Me.Label8.AutoSize = True
		Me.Label8.BackColor = System.Drawing.SystemColors.Control
		Me.Label8.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label8.Location = New System.Drawing.Point(62, 123)
		Me.Label8.Name = "Label8"
		Me.Label8.Size = New System.Drawing.Size(68, 13)
		Me.Label8.TabIndex = 66
		Me.Label8.Text = "Data Viagem"
		Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label5
		'
		Me.Label5.AutoSize = True
		Me.Label5.BackColor = System.Drawing.SystemColors.Control
		Me.Label5.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label5.Location = New System.Drawing.Point(38, 75)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(92, 13)
		Me.Label5.TabIndex = 65
		Me.Label5.Text = "Tipo de Benefício"
		Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label18
		'
		Me.Label18.AutoSize = True
		Me.Label18.BackColor = System.Drawing.SystemColors.Control
		Me.Label18.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label18.Location = New System.Drawing.Point(305, 28)
		Me.Label18.Name = "Label18"
		Me.Label18.Size = New System.Drawing.Size(79, 13)
		Me.Label18.TabIndex = 64
		Me.Label18.Text = "Viagem a Cada"
		Me.Label18.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label19
		'
		Me.Label19.AutoSize = True
		Me.Label19.BackColor = System.Drawing.SystemColors.Control
		Me.Label19.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label19.Location = New System.Drawing.Point(21, 27)
		Me.Label19.Name = "Label19"
		Me.Label19.Size = New System.Drawing.Size(109, 13)
		Me.Label19.TabIndex = 63
		Me.Label19.Text = "Data Início Benefício"
		Me.Label19.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label23
		'
		Me.Label23.AutoSize = True
		Me.Label23.BackColor = System.Drawing.SystemColors.Control
		Me.Label23.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label23.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label23.Location = New System.Drawing.Point(353, 53)
		Me.Label23.Name = "Label23"
		Me.Label23.Size = New System.Drawing.Size(31, 13)
		Me.Label23.TabIndex = 62
		Me.Label23.Text = "Valor"
		Me.Label23.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label17
		'
		Me.Label17.AutoSize = True
		Me.Label17.BackColor = System.Drawing.SystemColors.Control
		Me.Label17.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label17.Location = New System.Drawing.Point(429, 28)
		Me.Label17.Name = "Label17"
		Me.Label17.Size = New System.Drawing.Size(28, 13)
		Me.Label17.TabIndex = 61
		Me.Label17.Text = "Dias"
		'
		'Label20
		'
		Me.Label20.AutoSize = True
		Me.Label20.BackColor = System.Drawing.SystemColors.Control
		Me.Label20.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label20.Location = New System.Drawing.Point(45, 51)
		Me.Label20.Name = "Label20"
		Me.Label20.Size = New System.Drawing.Size(85, 13)
		Me.Label20.TabIndex = 60
		Me.Label20.Text = "Direito Apartir de"
		Me.Label20.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'PL1
		'
		Me.PL1.BackColor = System.Drawing.SystemColors.Control
		Me.PL1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PL1.InvisibleAtRuntime = True
		Me.PL1.KeyPreview = True
		Me.PL1.Location = New System.Drawing.Point(632, 88)
		Me.PL1.Name = "PL1"
		Me.PL1.Size = New System.Drawing.Size(22, 22)
		Me.PL1.TabIndex = 74
		'
		'Picture1
		'
		Me.Picture1.AutoRedraw = True
		Me.Picture1.AutoSize = True
		Me.Picture1.BackColor = System.Drawing.SystemColors.Window
		Me.Picture1.BorderStyle = VBLibrary.VB6BorderStyleConstants.vbFixedSingle
		Me.Picture1.Controls.Add(Me.Label29)
		Me.Picture1.Controls.Add(Me.Label28)
		Me.Picture1.Dock = System.Windows.Forms.DockStyle.Top
		Me.Picture1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture1.Location = New System.Drawing.Point(0, 0)
		Me.Picture1.Name = "Picture1"
		Me.Picture1.Size = New System.Drawing.Size(861, 49)
		Me.Picture1.TabIndex = 41
		'
		'Label29
		'
		Me.Label29.AutoSize = True
		Me.Label29.BackColor = System.Drawing.SystemColors.Control
		Me.Label29.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label29.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label29.Location = New System.Drawing.Point(8, 4)
		Me.Label29.Name = "Label29"
		Me.Label29.Size = New System.Drawing.Size(103, 13)
		Me.Label29.TabIndex = 42
		Me.Label29.Text = "Seleção Coletiva"
		'
		'Label28
		'
		Me.Label28.AutoSize = True
		Me.Label28.BackColor = System.Drawing.SystemColors.Control
		Me.Label28.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label28.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label28.Location = New System.Drawing.Point(24, 24)
		Me.Label28.Name = "Label28"
		Me.Label28.Size = New System.Drawing.Size(199, 13)
		Me.Label28.TabIndex = 43
		Me.Label28.Text = "Rotina de seleção coletiva das Baixadas"
		'
		'Frame2
		'
		Me.Frame2.BackColor = System.Drawing.SystemColors.Control
		Me.Frame2.Controls.Add(Me.opOrdem_001)
		Me.Frame2.Controls.Add(Me.opOrdem_000)
		Me.Frame2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame2.Location = New System.Drawing.Point(364, 87)
		Me.Frame2.Name = "Frame2"
		Me.Frame2.Size = New System.Drawing.Size(206, 37)
		Me.Frame2.TabIndex = 38
		Me.Frame2.TabStop = False
		Me.Frame2.Text = "Ordem de Exibição"
		'
		'opOrdem_001
		'
		Me.opOrdem_001.BackColor = System.Drawing.SystemColors.Control
		Me.opOrdem_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.opOrdem_001.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opOrdem_001.Location = New System.Drawing.Point(104, 16)
		Me.opOrdem_001.Name = "opOrdem_001"
		Me.opOrdem_001.Size = New System.Drawing.Size(92, 17)
		Me.opOrdem_001.TabIndex = 40
		Me.opOrdem_001.TabStop = True
		Me.opOrdem_001.Text = "Matrícula"
		Me.opOrdem_001.UseVisualStyleBackColor = False
		'
		'opOrdem_000
		'
		Me.opOrdem_000.BackColor = System.Drawing.SystemColors.Control
		Me.opOrdem_000.Checked = True
		Me.opOrdem_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.opOrdem_000.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opOrdem_000.Location = New System.Drawing.Point(12, 16)
		Me.opOrdem_000.Name = "opOrdem_000"
		Me.opOrdem_000.Size = New System.Drawing.Size(82, 17)
		Me.opOrdem_000.TabIndex = 39
		Me.opOrdem_000.TabStop = True
		Me.opOrdem_000.Text = "Alfabética"
		Me.opOrdem_000.UseVisualStyleBackColor = False
		'
		'SSTab2
		'
		Me.SSTab2.Controls.Add(Me.SSTab2_TabPage0)
		Me.SSTab2.Controls.Add(Me.SSTab2_TabPage1)
		Me.SSTab2.Controls.Add(Me.SSTab2_TabPage2)
		Me.SSTab2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SSTab2.ItemSize = New System.Drawing.Size(62, 20)
		Me.SSTab2.Location = New System.Drawing.Point(363, 128)
		Me.SSTab2.Multiline = True
		Me.SSTab2.Name = "SSTab2"
		Me.SSTab2.SelectedIndex = 0
		Me.SSTab2.ShowToolTips = True
		Me.SSTab2.Size = New System.Drawing.Size(494, 241)
		Me.SSTab2.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
		Me.SSTab2.Tab = CType(0, Short)
		Me.SSTab2.TabCaptionAlignment = System.Drawing.StringAlignment.Center
		Me.SSTab2.TabIndex = 2
		Me.SSTab2.TabMaxWidth = 0.0!
		'
		'SSTab2_TabPage0
		'
		Me.SSTab2_TabPage0.BackColor = System.Drawing.SystemColors.Control
		Me.SSTab2_TabPage0.Controls.Add(Me.cbTpPes)
		Me.SSTab2_TabPage0.Controls.Add(Me.cbFilial)
		Me.SSTab2_TabPage0.Controls.Add(Me.Frame1)
		Me.SSTab2_TabPage0.Controls.Add(Me.Label11)
		Me.SSTab2_TabPage0.Controls.Add(Me.Label6)
		Me.SSTab2_TabPage0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SSTab2_TabPage0.Location = New System.Drawing.Point(4, 24)
		Me.SSTab2_TabPage0.Name = "SSTab2_TabPage0"
		Me.SSTab2_TabPage0.Size = New System.Drawing.Size(486, 213)
		Me.SSTab2_TabPage0.TabIndex = 0
		Me.SSTab2_TabPage0.Text = "Parâmetros de Seleção"
		'
		'cbTpPes
		'
		Me.cbTpPes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cbTpPes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cbTpPes.Location = New System.Drawing.Point(296, 24)
		Me.cbTpPes.Name = "cbTpPes"
		Me.cbTpPes.Size = New System.Drawing.Size(179, 21)
		Me.cbTpPes.Style = VBLibrary.VBRUN.ComboBoxConstants.vbComboDropdownList
		Me.cbTpPes.TabIndex = 4
		'
		'cbFilial
		'
		Me.cbFilial.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cbFilial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cbFilial.Location = New System.Drawing.Point(16, 24)
		Me.cbFilial.Name = "cbFilial"
		Me.cbFilial.Size = New System.Drawing.Size(267, 21)
		Me.cbFilial.Style = VBLibrary.VBRUN.ComboBoxConstants.vbComboDropdownList
		Me.cbFilial.TabIndex = 3
		'
		'Frame1
		'
		Me.Frame1.BackColor = System.Drawing.SystemColors.Control
		Me.Frame1.Controls.Add(Me.chkCancela)
		Me.Frame1.Controls.Add(Me.fraIdentificacao)
		Me.Frame1.Controls.Add(Me.TxCodBenef_000)
		Me.Frame1.Controls.Add(Me.cmdPList_000)
		Me.Frame1.Controls.Add(Me.TxBenef_000)
		Me.Frame1.Controls.Add(Me.OpStatus_000)
		Me.Frame1.Controls.Add(Me.OpStatus_001)
		Me.Frame1.Controls.Add(Me.MskDireito_000)
		Me.Frame1.Controls.Add(Me.MskDtRetorno_000)
		Me.Frame1.Controls.Add(Me.MskDtViagem_000)
		Me.Frame1.Controls.Add(Me.MskDtCadastro_000)
		Me.Frame1.Controls.Add(Me.MskDireito_001)
		Me.Frame1.Controls.Add(Me.MskDtRetorno_001)
		Me.Frame1.Controls.Add(Me.MskDtViagem_001)
		Me.Frame1.Controls.Add(Me.MskDtCadastro_001)
		Me.Frame1.Controls.Add(Me.Label7)
		Me.Frame1.Controls.Add(Me.Label15)
		Me.Frame1.Controls.Add(Me.Label4)
		Me.Frame1.Controls.Add(Me.Label2)
		Me.Frame1.Controls.Add(Me.Label3)
		Me.Frame1.Controls.Add(Me.Label16)
		Me.Frame1.Controls.Add(Me.Label1)
		Me.Frame1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1.Location = New System.Drawing.Point(16, 52)
		Me.Frame1.Name = "Frame1"
		Me.Frame1.Size = New System.Drawing.Size(457, 157)
		Me.Frame1.TabIndex = 45
		Me.Frame1.TabStop = False
		Me.Frame1.Text = "Status"
		'
		'chkCancela
		'
		Me.chkCancela.BackColor = System.Drawing.SystemColors.Control
		Me.chkCancela.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkCancela.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkCancela.Location = New System.Drawing.Point(16, 56)
		Me.chkCancela.Name = "chkCancela"
		Me.chkCancela.Size = New System.Drawing.Size(142, 33)
		Me.chkCancela.TabIndex = 80
		Me.chkCancela.Text = "Cancela Programação ou Execução"
		Me.chkCancela.UseVisualStyleBackColor = False
		'
		'fraIdentificacao
		'
		Me.fraIdentificacao.BackColor = System.Drawing.SystemColors.Control
		Me.fraIdentificacao.Controls.Add(Me.cmdPList_002)
		Me.fraIdentificacao.Controls.Add(Me.txtIdentificacao_001)
		Me.fraIdentificacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.fraIdentificacao.ForeColor = System.Drawing.SystemColors.ControlText
		Me.fraIdentificacao.Location = New System.Drawing.Point(8, 96)
		Me.fraIdentificacao.Name = "fraIdentificacao"
		Me.fraIdentificacao.Size = New System.Drawing.Size(137, 49)
		Me.fraIdentificacao.TabIndex = 77
		Me.fraIdentificacao.TabStop = False
		Me.fraIdentificacao.Text = "Identificação"
		'
		'cmdPList_002
		'
		Me.cmdPList_002.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPList_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPList_002.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPList_002.Location = New System.Drawing.Point(107, 19)
		Me.cmdPList_002.Name = "cmdPList_002"
		Me.cmdPList_002.Size = New System.Drawing.Size(24, 22)
		Me.cmdPList_002.TabIndex = 79
		Me.cmdPList_002.Text = "..."
		Me.cmdPList_002.UseVisualStyleBackColor = False
		'
		'txtIdentificacao_001
		'
		Me.txtIdentificacao_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtIdentificacao_001.Location = New System.Drawing.Point(12, 20)
		Me.txtIdentificacao_001.MaxLength = 10
		Me.txtIdentificacao_001.Name = "txtIdentificacao_001"
		Me.txtIdentificacao_001.Size = New System.Drawing.Size(91, 20)
		Me.txtIdentificacao_001.TabIndex = 78
		'
		'TxCodBenef_000
		'
		Me.TxCodBenef_000.Enabled = False
		Me.TxCodBenef_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TxCodBenef_000.Location = New System.Drawing.Point(256, 128)
		Me.TxCodBenef_000.Name = "TxCodBenef_000"
		Me.TxCodBenef_000.Size = New System.Drawing.Size(33, 20)
		Me.TxCodBenef_000.TabIndex = 54
		'
		'cmdPList_000
		'
		Me.cmdPList_000.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPList_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPList_000.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPList_000.Location = New System.Drawing.Point(293, 127)
		Me.cmdPList_000.Name = "cmdPList_000"
		Me.cmdPList_000.Size = New System.Drawing.Size(24, 22)
		Me.cmdPList_000.TabIndex = 13
		Me.cmdPList_000.Text = "..."
		Me.cmdPList_000.UseVisualStyleBackColor = False
		'
		'TxBenef_000
		'
		Me.TxBenef_000.Enabled = False
		Me.TxBenef_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TxBenef_000.Location = New System.Drawing.Point(320, 128)
		Me.TxBenef_000.Name = "TxBenef_000"
		Me.TxBenef_000.Size = New System.Drawing.Size(121, 20)
		Me.TxBenef_000.TabIndex = 53
		'
		'OpStatus_000
		'
		Me.OpStatus_000.BackColor = System.Drawing.SystemColors.Control
		Me.OpStatus_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.OpStatus_000.ForeColor = System.Drawing.SystemColors.ControlText
		Me.OpStatus_000.Location = New System.Drawing.Point(16, 16)
		Me.OpStatus_000.Name = "OpStatus_000"
		Me.OpStatus_000.Size = New System.Drawing.Size(123, 17)
		Me.OpStatus_000.TabIndex = 47
		Me.OpStatus_000.TabStop = True
		Me.OpStatus_000.Text = "Programar"
		Me.OpStatus_000.UseVisualStyleBackColor = False
		'
		'OpStatus_001
		'
		Me.OpStatus_001.BackColor = System.Drawing.SystemColors.Control
		Me.OpStatus_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.OpStatus_001.ForeColor = System.Drawing.SystemColors.ControlText
		Me.OpStatus_001.Location = New System.Drawing.Point(16, 39)
		Me.OpStatus_001.Name = "OpStatus_001"
		Me.OpStatus_001.Size = New System.Drawing.Size(123, 17)
		Me.OpStatus_001.TabIndex = 46
		Me.OpStatus_001.TabStop = True
		Me.OpStatus_001.Text = "Executar"
		Me.OpStatus_001.UseVisualStyleBackColor = False
		'
		'MskDireito_000
		'
		Me.MskDireito_000.AllowPromptAsInput = False
		Me.MskDireito_000.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.MskDireito_000.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.MskDireito_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.MskDireito_000.HidePromptOnLeave = True
		Me.MskDireito_000.Location = New System.Drawing.Point(256, 32)
		Me.MskDireito_000.Mask = "##/##/####"
		Me.MskDireito_000.Name = "MskDireito_000"
		Me.MskDireito_000.ResetOnPrompt = False
		Me.MskDireito_000.ResetOnSpace = False
		Me.MskDireito_000.Size = New System.Drawing.Size(81, 20)
		Me.MskDireito_000.TabIndex = 5
		Me.MskDireito_000.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		'
		'MskDtRetorno_000
		'
		Me.MskDtRetorno_000.AllowPromptAsInput = False
		Me.MskDtRetorno_000.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.MskDtRetorno_000.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.MskDtRetorno_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.MskDtRetorno_000.HidePromptOnLeave = True
		Me.MskDtRetorno_000.Location = New System.Drawing.Point(256, 104)
		Me.MskDtRetorno_000.Mask = "##/##/####"
		Me.MskDtRetorno_000.Name = "MskDtRetorno_000"
		Me.MskDtRetorno_000.ResetOnPrompt = False
		Me.MskDtRetorno_000.ResetOnSpace = False
		Me.MskDtRetorno_000.Size = New System.Drawing.Size(81, 20)
		Me.MskDtRetorno_000.TabIndex = 11
		Me.MskDtRetorno_000.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		'
		'MskDtViagem_000
		'
		Me.MskDtViagem_000.AllowPromptAsInput = False
		Me.MskDtViagem_000.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.MskDtViagem_000.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.MskDtViagem_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.MskDtViagem_000.HidePromptOnLeave = True
		Me.MskDtViagem_000.Location = New System.Drawing.Point(256, 80)
		Me.MskDtViagem_000.Mask = "##/##/####"
		Me.MskDtViagem_000.Name = "MskDtViagem_000"
		Me.MskDtViagem_000.ResetOnPrompt = False
		Me.MskDtViagem_000.ResetOnSpace = False
		Me.MskDtViagem_000.Size = New System.Drawing.Size(81, 20)
		Me.MskDtViagem_000.TabIndex = 9
		Me.MskDtViagem_000.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		'
		'MskDtCadastro_000
		'
		Me.MskDtCadastro_000.AllowPromptAsInput = False
		Me.MskDtCadastro_000.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.MskDtCadastro_000.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.MskDtCadastro_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.MskDtCadastro_000.HidePromptOnLeave = True
		Me.MskDtCadastro_000.Location = New System.Drawing.Point(256, 56)
		Me.MskDtCadastro_000.Mask = "##/##/####"
		Me.MskDtCadastro_000.Name = "MskDtCadastro_000"
		Me.MskDtCadastro_000.ResetOnPrompt = False
		Me.MskDtCadastro_000.ResetOnSpace = False
		Me.MskDtCadastro_000.Size = New System.Drawing.Size(81, 20)
		Me.MskDtCadastro_000.TabIndex = 7
		Me.MskDtCadastro_000.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		'
		'MskDireito_001
		'
		Me.MskDireito_001.AllowPromptAsInput = False
		Me.MskDireito_001.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.MskDireito_001.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.MskDireito_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.MskDireito_001.HidePromptOnLeave = True
		Me.MskDireito_001.Location = New System.Drawing.Point(360, 32)
		Me.MskDireito_001.Mask = "##/##/####"
		Me.MskDireito_001.Name = "MskDireito_001"
		Me.MskDireito_001.ResetOnPrompt = False
		Me.MskDireito_001.ResetOnSpace = False
		Me.MskDireito_001.Size = New System.Drawing.Size(81, 20)
		Me.MskDireito_001.TabIndex = 6
		Me.MskDireito_001.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		'
		'MskDtRetorno_001
		'
		Me.MskDtRetorno_001.AllowPromptAsInput = False
		Me.MskDtRetorno_001.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.MskDtRetorno_001.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.MskDtRetorno_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.MskDtRetorno_001.HidePromptOnLeave = True
		Me.MskDtRetorno_001.Location = New System.Drawing.Point(360, 104)
		Me.MskDtRetorno_001.Mask = "##/##/####"
		Me.MskDtRetorno_001.Name = "MskDtRetorno_001"
		Me.MskDtRetorno_001.ResetOnPrompt = False
		Me.MskDtRetorno_001.ResetOnSpace = False
		Me.MskDtRetorno_001.Size = New System.Drawing.Size(81, 20)
		Me.MskDtRetorno_001.TabIndex = 12
		Me.MskDtRetorno_001.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		'
		'MskDtViagem_001
		'
		Me.MskDtViagem_001.AllowPromptAsInput = False
		Me.MskDtViagem_001.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.MskDtViagem_001.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.MskDtViagem_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.MskDtViagem_001.HidePromptOnLeave = True
		Me.MskDtViagem_001.Location = New System.Drawing.Point(360, 80)
		Me.MskDtViagem_001.Mask = "##/##/####"
		Me.MskDtViagem_001.Name = "MskDtViagem_001"
		Me.MskDtViagem_001.ResetOnPrompt = False
		Me.MskDtViagem_001.ResetOnSpace = False
		Me.MskDtViagem_001.Size = New System.Drawing.Size(81, 20)
		Me.MskDtViagem_001.TabIndex = 10
		Me.MskDtViagem_001.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		'
		'MskDtCadastro_001
		'
		Me.MskDtCadastro_001.AllowPromptAsInput = False
		Me.MskDtCadastro_001.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.MskDtCadastro_001.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.MskDtCadastro_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.MskDtCadastro_001.HidePromptOnLeave = True
		Me.MskDtCadastro_001.Location = New System.Drawing.Point(360, 56)
		Me.MskDtCadastro_001.Mask = "##/##/####"
		Me.MskDtCadastro_001.Name = "MskDtCadastro_001"
		Me.MskDtCadastro_001.ResetOnPrompt = False
		Me.MskDtCadastro_001.ResetOnSpace = False
		Me.MskDtCadastro_001.Size = New System.Drawing.Size(81, 20)
		Me.MskDtCadastro_001.TabIndex = 8
		Me.MskDtCadastro_001.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		'
		'Label7
		'
		Me.Label7.AutoSize = True
		Me.Label7.BackColor = System.Drawing.SystemColors.Control
		Me.Label7.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label7.Location = New System.Drawing.Point(160, 131)
		Me.Label7.Name = "Label7"
		Me.Label7.Size = New System.Drawing.Size(92, 13)
		Me.Label7.TabIndex = 56
		Me.Label7.Text = "Tipo de Benefício"
		Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label15
		'
		Me.Label15.AutoSize = True
		Me.Label15.BackColor = System.Drawing.SystemColors.Control
		Me.Label15.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label15.Location = New System.Drawing.Point(181, 107)
		Me.Label15.Name = "Label15"
		Me.Label15.Size = New System.Drawing.Size(71, 13)
		Me.Label15.TabIndex = 55
		Me.Label15.Text = "Data Retorno"
		Me.Label15.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label4
		'
		Me.Label4.BackColor = System.Drawing.SystemColors.Control
		Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.Location = New System.Drawing.Point(384, 16)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(57, 17)
		Me.Label4.TabIndex = 52
		Me.Label4.Text = "Final"
		'
		'Label2
		'
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(280, 16)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(57, 17)
		Me.Label2.TabIndex = 51
		Me.Label2.Text = "Inicial"
		'
		'Label3
		'
		Me.Label3.AutoSize = True
		Me.Label3.BackColor = System.Drawing.SystemColors.Control
		Me.Label3.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(177, 59)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(75, 13)
		Me.Label3.TabIndex = 50
		Me.Label3.Text = "Data Cadastro"
		Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label16
		'
		Me.Label16.AutoSize = True
		Me.Label16.BackColor = System.Drawing.SystemColors.Control
		Me.Label16.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label16.Location = New System.Drawing.Point(184, 83)
		Me.Label16.Name = "Label16"
		Me.Label16.Size = New System.Drawing.Size(68, 13)
		Me.Label16.TabIndex = 49
		Me.Label16.Text = "Data Viagem"
		Me.Label16.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label1
		'
		Me.Label1.AutoSize = True
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(164, 35)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(88, 13)
		Me.Label1.TabIndex = 48
		Me.Label1.Text = "Direito A partir de"
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label11
		'
		Me.Label11.AutoSize = True
		Me.Label11.BackColor = System.Drawing.SystemColors.Control
		Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label11.Location = New System.Drawing.Point(293, 7)
		Me.Label11.Name = "Label11"
		Me.Label11.Size = New System.Drawing.Size(81, 13)
		Me.Label11.TabIndex = 37
		Me.Label11.Text = "Tipo de Pessoa"
		'
		'Label6
		'
		Me.Label6.AutoSize = True
		Me.Label6.BackColor = System.Drawing.SystemColors.Control
		Me.Label6.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label6.Location = New System.Drawing.Point(13, 7)
		Me.Label6.Name = "Label6"
		Me.Label6.Size = New System.Drawing.Size(27, 13)
		Me.Label6.TabIndex = 36
		Me.Label6.Text = "Filial"
		'
		'SSTab2_TabPage1
		'
		Me.SSTab2_TabPage1.BackColor = System.Drawing.SystemColors.Control
		Me.SSTab2_TabPage1.Controls.Add(Me.cmdTodDes_001)
		Me.SSTab2_TabPage1.Controls.Add(Me.cmdTodSel_001)
		Me.SSTab2_TabPage1.Controls.Add(Me.lstLotac)
		Me.SSTab2_TabPage1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SSTab2_TabPage1.Location = New System.Drawing.Point(4, 24)
		Me.SSTab2_TabPage1.Name = "SSTab2_TabPage1"
		Me.SSTab2_TabPage1.Size = New System.Drawing.Size(486, 213)
		Me.SSTab2_TabPage1.TabIndex = 1
		Me.SSTab2_TabPage1.Text = "Lotações"
		'
		'cmdTodDes_001
		'
		Me.cmdTodDes_001.BackColor = System.Drawing.SystemColors.Control
		Me.cmdTodDes_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdTodDes_001.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdTodDes_001.Location = New System.Drawing.Point(345, 183)
		Me.cmdTodDes_001.Name = "cmdTodDes_001"
		Me.cmdTodDes_001.Size = New System.Drawing.Size(100, 24)
		Me.cmdTodDes_001.TabIndex = 32
		Me.cmdTodDes_001.Text = "&Desmarca Todos"
		Me.cmdTodDes_001.UseVisualStyleBackColor = False
		'
		'cmdTodSel_001
		'
		Me.cmdTodSel_001.BackColor = System.Drawing.SystemColors.Control
		Me.cmdTodSel_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdTodSel_001.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdTodSel_001.Location = New System.Drawing.Point(345, 155)
		Me.cmdTodSel_001.Name = "cmdTodSel_001"
		Me.cmdTodSel_001.Size = New System.Drawing.Size(100, 24)
		Me.cmdTodSel_001.TabIndex = 31
		Me.cmdTodSel_001.Text = "&Seleciona Todos"
		Me.cmdTodSel_001.UseVisualStyleBackColor = False
		'
		'lstLotac
		'
		Me.lstLotac.CheckOnClick = True
		Me.lstLotac.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lstLotac.ItemDataValues = "lstLotac\r0"
		Me.lstLotac.Location = New System.Drawing.Point(16, 8)
		Me.lstLotac.Name = "lstLotac"
		Me.lstLotac.Size = New System.Drawing.Size(317, 199)
		Me.lstLotac.TabIndex = 30
		'
		'SSTab2_TabPage2
		'
		Me.SSTab2_TabPage2.BackColor = System.Drawing.SystemColors.Control
		Me.SSTab2_TabPage2.Controls.Add(Me.cmdTodDes_002)
		Me.SSTab2_TabPage2.Controls.Add(Me.cmdTodSel_002)
		Me.SSTab2_TabPage2.Controls.Add(Me.lstCargo)
		Me.SSTab2_TabPage2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SSTab2_TabPage2.Location = New System.Drawing.Point(4, 24)
		Me.SSTab2_TabPage2.Name = "SSTab2_TabPage2"
		Me.SSTab2_TabPage2.Size = New System.Drawing.Size(486, 213)
		Me.SSTab2_TabPage2.TabIndex = 2
		Me.SSTab2_TabPage2.Text = "Cargos"
		'
		'cmdTodDes_002
		'
		Me.cmdTodDes_002.BackColor = System.Drawing.SystemColors.Control
		Me.cmdTodDes_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdTodDes_002.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdTodDes_002.Location = New System.Drawing.Point(345, 183)
		Me.cmdTodDes_002.Name = "cmdTodDes_002"
		Me.cmdTodDes_002.Size = New System.Drawing.Size(100, 24)
		Me.cmdTodDes_002.TabIndex = 35
		Me.cmdTodDes_002.Text = "&Desmarca Todos"
		Me.cmdTodDes_002.UseVisualStyleBackColor = False
		'
		'cmdTodSel_002
		'
		Me.cmdTodSel_002.BackColor = System.Drawing.SystemColors.Control
		Me.cmdTodSel_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdTodSel_002.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdTodSel_002.Location = New System.Drawing.Point(345, 155)
		Me.cmdTodSel_002.Name = "cmdTodSel_002"
		Me.cmdTodSel_002.Size = New System.Drawing.Size(100, 24)
		Me.cmdTodSel_002.TabIndex = 34
		Me.cmdTodSel_002.Text = "&Seleciona Todos"
		Me.cmdTodSel_002.UseVisualStyleBackColor = False
		'
		'lstCargo
		'
		Me.lstCargo.CheckOnClick = True
		Me.lstCargo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lstCargo.ItemDataValues = "lstCargo\r0"
		Me.lstCargo.Location = New System.Drawing.Point(16, 8)
		Me.lstCargo.Name = "lstCargo"
		Me.lstCargo.Size = New System.Drawing.Size(317, 199)
		Me.lstCargo.TabIndex = 33
		'
		'lstColab
		'
		Me.lstColab.CheckOnClick = True
		Me.lstColab.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lstColab.Location = New System.Drawing.Point(8, 92)
		Me.lstColab.Name = "lstColab"
		Me.lstColab.Size = New System.Drawing.Size(347, 424)
		Me.lstColab.TabIndex = 27
		'
		'cmdTodDes_000
		'
		Me.cmdTodDes_000.BackColor = System.Drawing.SystemColors.Control
		Me.cmdTodDes_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdTodDes_000.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdTodDes_000.Location = New System.Drawing.Point(152, 521)
		Me.cmdTodDes_000.Name = "cmdTodDes_000"
		Me.cmdTodDes_000.Size = New System.Drawing.Size(100, 21)
		Me.cmdTodDes_000.TabIndex = 29
		Me.cmdTodDes_000.Text = "Desmarca Todos"
		Me.cmdTodDes_000.UseVisualStyleBackColor = False
		'
		'cmdTodSel_000
		'
		Me.cmdTodSel_000.BackColor = System.Drawing.SystemColors.Control
		Me.cmdTodSel_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdTodSel_000.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdTodSel_000.Location = New System.Drawing.Point(255, 521)
		Me.cmdTodSel_000.Name = "cmdTodSel_000"
		Me.cmdTodSel_000.Size = New System.Drawing.Size(100, 21)
		Me.cmdTodSel_000.TabIndex = 28
		Me.cmdTodSel_000.Text = "Seleciona Todos"
		Me.cmdTodSel_000.UseVisualStyleBackColor = False
		'
		'cmdInicialFiltros
		'
		Me.cmdInicialFiltros.BackColor = System.Drawing.SystemColors.Control
		Me.cmdInicialFiltros.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdInicialFiltros.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdInicialFiltros.Location = New System.Drawing.Point(655, 96)
		Me.cmdInicialFiltros.Name = "cmdInicialFiltros"
		Me.cmdInicialFiltros.Size = New System.Drawing.Size(94, 21)
		Me.cmdInicialFiltros.TabIndex = 0
		Me.cmdInicialFiltros.Text = "Inicializa Filtros"
		Me.cmdInicialFiltros.UseVisualStyleBackColor = False
		'
		'cmdExecSelec
		'
		Me.cmdExecSelec.BackColor = System.Drawing.SystemColors.Control
		Me.cmdExecSelec.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdExecSelec.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdExecSelec.Location = New System.Drawing.Point(752, 96)
		Me.cmdExecSelec.Name = "cmdExecSelec"
		Me.cmdExecSelec.Size = New System.Drawing.Size(103, 22)
		Me.cmdExecSelec.TabIndex = 1
		Me.cmdExecSelec.Text = "Executa Seleção"
		Me.cmdExecSelec.UseVisualStyleBackColor = False
		'
		'CRTBAR1
		'
		Me.CRTBAR1.Align = VBLibrary.VBRUN.AlignConstants.vbAlignTop
		Me.CRTBAR1.BackColor = System.Drawing.SystemColors.Control
		Me.CRTBAR1.Dock = System.Windows.Forms.DockStyle.Top
		Me.CRTBAR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CRTBAR1.Location = New System.Drawing.Point(0, 49)
		Me.CRTBAR1.Name = "CRTBAR1"
		Me.CRTBAR1.Size = New System.Drawing.Size(861, 39)
		Me.CRTBAR1.TabIndex = 44
		'
		'f77BaixadaColet
		'
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
		Me.AutoSize = True
		Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
		Me.BorderStyle = VBLibrary.VBRUN.FormBorderStyleConstants.vbFixedSingle
		Me.ClientSize = New System.Drawing.Size(861, 619)
		Me.Controls.Add(Me.CRTBAR1)
		Me.Controls.Add(Me.Picture1)
		Me.Controls.Add(Me.Frame4)
		Me.Controls.Add(Me.FrameBaixada)
		Me.Controls.Add(Me.PL1)
		Me.Controls.Add(Me.Frame2)
		Me.Controls.Add(Me.SSTab2)
		Me.Controls.Add(Me.lstColab)
		Me.Controls.Add(Me.cmdTodDes_000)
		Me.Controls.Add(Me.cmdTodSel_000)
		Me.Controls.Add(Me.cmdInicialFiltros)
		Me.Controls.Add(Me.cmdExecSelec)
		Me.HelpContextID = 60203250
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(56, 43)
		Me.MaxButton = False
		Me.MDIChild = True
		Me.Name = "f77BaixadaColet"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "Controle de Baixada"
		Me.Frame4.ResumeLayout(False)
		Me.FrameBaixada.ResumeLayout(False)
		Me.FrameBaixada.PerformLayout()
		CType(Me.PL1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.Picture1.ResumeLayout(False)
		Me.Picture1.PerformLayout()
		Me.Frame2.ResumeLayout(False)
		CType(Me.SSTab2, System.ComponentModel.ISupportInitialize).EndInit()
		Me.SSTab2.ResumeLayout(False)
		Me.SSTab2_TabPage0.ResumeLayout(False)
		Me.SSTab2_TabPage0.PerformLayout()
		Me.Frame1.ResumeLayout(False)
		Me.Frame1.PerformLayout()
		Me.fraIdentificacao.ResumeLayout(False)
		Me.fraIdentificacao.PerformLayout()
		Me.SSTab2_TabPage1.ResumeLayout(False)
		Me.SSTab2_TabPage2.ResumeLayout(False)
		CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region 
End Class
