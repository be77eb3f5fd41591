Partial Friend Class f77ExpDependentes
	Inherits VBLibrary.VB6Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f77ExpDependentes))
		Me.chkOrdemAlternativa = New VBLibrary.VB6CheckBox()
		Me.Frame3 = New VBLibrary.VB6Frame()
		Me.cmdInicializaFiltros = New VBLibrary.VB6CommandButton()
		Me.cmdSalvaCons = New VBLibrary.VB6CommandButton()
		Me.Frame2 = New VBLibrary.VB6Frame()
		Me.TxNomeConsulta = New VBLibrary.VB6TextBox()
		Me.cmdPLst_002 = New VBLibrary.VB6CommandButton()
		Me.TxCodConsulta = New VBLibrary.VB6TextBox()
		Me.cmdCimaOuBaixo_000 = New VBLibrary.VB6CommandButton()
		Me.cmdCimaOuBaixo_001 = New VBLibrary.VB6CommandButton()
		Me.Frame1 = New VBLibrary.VB6Frame()
		Me.opFormato_001 = New VBLibrary.VB6OptionButton()
		Me.opFormato_000 = New VBLibrary.VB6OptionButton()
		Me.Picture1 = New VBLibrary.VB6PictureBox()
		Me.lblTitulo = New VBLibrary.VB6Label()
		Me.Label96 = New VBLibrary.VB6Label()
		Me.fraDatas_001 = New VBLibrary.VB6Frame()
		Me.mskDataFim_001 = New VBLibrary.VB6MaskEdBox()
		Me.mskDataIni_001 = New VBLibrary.VB6MaskEdBox()
		Me.lblDataIni_001 = New VBLibrary.VB6Label()
		Me.lblDataFim_001 = New VBLibrary.VB6Label()
		Me.fraDatas_000 = New VBLibrary.VB6Frame()
		Me.mskDataIni_000 = New VBLibrary.VB6MaskEdBox()
		Me.mskDataFim_000 = New VBLibrary.VB6MaskEdBox()
		Me.lblDataFim_000 = New VBLibrary.VB6Label()
		Me.lblDataIni_000 = New VBLibrary.VB6Label()
		Me.cmdGera = New VBLibrary.VB6CommandButton()
		Me.cmdAdicionaOuRemove_001 = New VBLibrary.VB6CommandButton()
		Me.cmdAdicionaOuRemove_000 = New VBLibrary.VB6CommandButton()
		Me.CRTBAR1 = New CRToolBar80.CRTBAR()
		Me.CommonDialog1_old = New VBLibrary.VB6CommonDialog()
		Me.fraDados_000 = New VBLibrary.VB6Frame()
		Me.fraTipoBanco = New VBLibrary.VB6Frame()
		Me.optTipoBanco_000 = New VBLibrary.VB6OptionButton()
		Me.optTipoBanco_001 = New VBLibrary.VB6OptionButton()
		Me.optTipoBanco_002 = New VBLibrary.VB6OptionButton()
		Me.fraOrdemEmissao = New VBLibrary.VB6Frame()
		Me.optOrdem_001 = New VBLibrary.VB6OptionButton()
		Me.optOrdem_000 = New VBLibrary.VB6OptionButton()
		Me.chkHabilitado_000 = New VBLibrary.VB6CheckBox()
		Me.fraGrupoRubrica = New VBLibrary.VB6Frame()
		Me.cmdPLst_001 = New VBLibrary.VB6CommandButton()
		Me.txtCodGrupo_001 = New VBLibrary.VB6TextBox()
		Me.lblGrupo_001 = New VBLibrary.VB6Label()
		Me.lblDenominacaoGrupo_001 = New VBLibrary.VB6Label()
		Me.fraDadosEmpresa = New VBLibrary.VB6Frame()
		Me.txtDigAgEmp = New VBLibrary.VB6TextBox()
		Me.txtConv = New VBLibrary.VB6TextBox()
		Me.txtAgEmp = New VBLibrary.VB6TextBox()
		Me.txtNroContaEmp = New VBLibrary.VB6TextBox()
		Me.txtDigContaEmp = New VBLibrary.VB6TextBox()
		Me.Label8 = New VBLibrary.VB6Label()
		Me.Label7 = New VBLibrary.VB6Label()
		Me.Label9 = New VBLibrary.VB6Label()
		Me.Label10 = New VBLibrary.VB6Label()
		Me.Label11 = New VBLibrary.VB6Label()
		Me.fraGrupoBancario = New VBLibrary.VB6Frame()
		Me.PL1 = New CRPLst80.PL()
		Me.txtCodGrupo_000 = New VBLibrary.VB6TextBox()
		Me.cmdPLst_000 = New VBLibrary.VB6CommandButton()
		Me.lblDenominacaoGrupo_000 = New VBLibrary.VB6Label()
		Me.lblGrupo_000 = New VBLibrary.VB6Label()
		Me.lstDados_000 = New VBLibrary.VB6CheckedListBox()
		Me.cmdTodDes_000 = New VBLibrary.VB6CommandButton()
		Me.cmdTodSel_000 = New VBLibrary.VB6CommandButton()
		Me.picOk = New VBLibrary.VB6PictureBox()
		Me.msfFolha = New VBLibrary.VB6MSFlexGrid()
		Me.mskCompetencia = New VBLibrary.VB6MaskEdBox()
		Me.lblTexto = New VBLibrary.VB6Label()
		Me.lblDados_000 = New VBLibrary.VB6Label()
		Me.TabStrip1 = New VBLibrary.VB6TabStrip()
		Me.TabStrip1_TabPage1 = New System.Windows.Forms.TabPage()
		Me.FrameSalvaCons = New VBLibrary.VB6Frame()
		Me.TxCodigo = New VBLibrary.VB6TextBox()
		Me.TxNome = New VBLibrary.VB6TextBox()
		Me.Grid = New VBLibrary.VB6MSFlexGrid()
		Me.CRTBAR2 = New CRToolBar80.CRTBAR()
		Me.Label1 = New VBLibrary.VB6Label()
		Me.Label2 = New VBLibrary.VB6Label()
		Me.lblDataFim_003 = New VBLibrary.VB6Label()
		Me.lblDataFim_002 = New VBLibrary.VB6Label()
		Me.lstCampos_000 = New VBLibrary.VB6ListBox()
		Me.cmdTodSel2_000 = New VBLibrary.VB6CommandButton()
		Me.cmdTodDes2_000 = New VBLibrary.VB6CommandButton()
		Me.fraCampos = New VBLibrary.VB6Frame()
		Me.lstCampos_001 = New VBLibrary.VB6ListBox()
		Me.cmdTodSel2_001 = New VBLibrary.VB6CommandButton()
		Me.cmdTodDes2_001 = New VBLibrary.VB6CommandButton()
		Me.fraColunas = New VBLibrary.VB6Frame()
		Me.Frame3.SuspendLayout()
		Me.Frame2.SuspendLayout()
		Me.Frame1.SuspendLayout()
		CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.Picture1.SuspendLayout()
		Me.fraDatas_001.SuspendLayout()
		Me.fraDatas_000.SuspendLayout()
		CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.fraDados_000.SuspendLayout()
		Me.fraTipoBanco.SuspendLayout()
		Me.fraOrdemEmissao.SuspendLayout()
		Me.fraGrupoRubrica.SuspendLayout()
		Me.fraDadosEmpresa.SuspendLayout()
		Me.fraGrupoBancario.SuspendLayout()
		CType(Me.PL1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.picOk, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.msfFolha, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.TabStrip1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.TabStrip1.SuspendLayout()
		Me.FrameSalvaCons.SuspendLayout()
		CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.CRTBAR2, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.fraCampos.SuspendLayout()
		Me.fraColunas.SuspendLayout()
		Me.SuspendLayout()
		'
		'chkOrdemAlternativa
		'
		Me.chkOrdemAlternativa.BackColor = System.Drawing.SystemColors.Control
		Me.chkOrdemAlternativa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkOrdemAlternativa.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkOrdemAlternativa.Location = New System.Drawing.Point(583, 571)
		Me.chkOrdemAlternativa.Name = "chkOrdemAlternativa"
		Me.chkOrdemAlternativa.Size = New System.Drawing.Size(209, 17)
		Me.chkOrdemAlternativa.TabIndex = 81
		Me.chkOrdemAlternativa.Text = "Ordenação Alternativa C. Disponíveis"
		Me.ToolTip1.SetToolTip(Me.chkOrdemAlternativa, "Implementa ordenação alternativa para os campos disponíveis para exportação.")
		Me.chkOrdemAlternativa.UseVisualStyleBackColor = False
		'
		'Frame3
		'
		Me.Frame3.BackColor = System.Drawing.SystemColors.Control
		Me.Frame3.Controls.Add(Me.cmdInicializaFiltros)
		Me.Frame3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame3.Location = New System.Drawing.Point(651, 88)
		Me.Frame3.Name = "Frame3"
		Me.Frame3.Size = New System.Drawing.Size(137, 49)
		Me.Frame3.TabIndex = 79
		Me.Frame3.TabStop = False
		'
		'cmdInicializaFiltros
		'
		Me.cmdInicializaFiltros.BackColor = System.Drawing.SystemColors.Control
		Me.cmdInicializaFiltros.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdInicializaFiltros.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdInicializaFiltros.Location = New System.Drawing.Point(16, 16)
		Me.cmdInicializaFiltros.Name = "cmdInicializaFiltros"
		Me.cmdInicializaFiltros.Size = New System.Drawing.Size(101, 21)
		Me.cmdInicializaFiltros.TabIndex = 80
		Me.cmdInicializaFiltros.Text = "Inicializa Filtros"
		Me.cmdInicializaFiltros.UseVisualStyleBackColor = False
		'
		'cmdSalvaCons
		'
		Me.cmdSalvaCons.BackColor = System.Drawing.SystemColors.Control
		Me.cmdSalvaCons.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdSalvaCons.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdSalvaCons.Location = New System.Drawing.Point(588, 539)
		Me.cmdSalvaCons.Name = "cmdSalvaCons"
		Me.cmdSalvaCons.Size = New System.Drawing.Size(93, 21)
		Me.cmdSalvaCons.TabIndex = 72
		Me.cmdSalvaCons.Text = "Salva Consulta"
		Me.cmdSalvaCons.UseVisualStyleBackColor = False
		'
		'Frame2
		'
		Me.Frame2.BackColor = System.Drawing.SystemColors.Control
		Me.Frame2.Controls.Add(Me.TxNomeConsulta)
		Me.Frame2.Controls.Add(Me.cmdPLst_002)
		Me.Frame2.Controls.Add(Me.TxCodConsulta)
		Me.Frame2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame2.Location = New System.Drawing.Point(8, 88)
		Me.Frame2.Name = "Frame2"
		Me.Frame2.Size = New System.Drawing.Size(636, 49)
		Me.Frame2.TabIndex = 67
		Me.Frame2.TabStop = False
		Me.Frame2.Text = "Consulta predefinida"
		'
		'TxNomeConsulta
		'
		Me.TxNomeConsulta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TxNomeConsulta.Location = New System.Drawing.Point(120, 21)
		Me.TxNomeConsulta.Name = "TxNomeConsulta"
		Me.TxNomeConsulta.ReadOnly = True
		Me.TxNomeConsulta.Size = New System.Drawing.Size(497, 20)
		Me.TxNomeConsulta.TabIndex = 70
		'
		'cmdPLst_002
		'
		Me.cmdPLst_002.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPLst_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPLst_002.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPLst_002.Location = New System.Drawing.Point(93, 20)
		Me.cmdPLst_002.Name = "cmdPLst_002"
		Me.cmdPLst_002.Size = New System.Drawing.Size(24, 22)
		Me.cmdPLst_002.TabIndex = 69
		Me.cmdPLst_002.Text = "..."
		Me.cmdPLst_002.UseVisualStyleBackColor = False
		'
		'TxCodConsulta
		'
		Me.TxCodConsulta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TxCodConsulta.Location = New System.Drawing.Point(8, 21)
		Me.TxCodConsulta.Name = "TxCodConsulta"
		Me.TxCodConsulta.ReadOnly = True
		Me.TxCodConsulta.Size = New System.Drawing.Size(81, 20)
		Me.TxCodConsulta.TabIndex = 68
		'
		'cmdCimaOuBaixo_000
		'
		Me.cmdCimaOuBaixo_000.BackColor = System.Drawing.SystemColors.Control
		Me.cmdCimaOuBaixo_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdCimaOuBaixo_000.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdCimaOuBaixo_000.Image = CType(resources.GetObject("cmdCimaOuBaixo_000.Image"), System.Drawing.Image)
		Me.cmdCimaOuBaixo_000.Location = New System.Drawing.Point(280, 532)
		Me.cmdCimaOuBaixo_000.Name = "cmdCimaOuBaixo_000"
		Me.cmdCimaOuBaixo_000.Picture = CType(resources.GetObject("cmdCimaOuBaixo_000.Picture"), System.Drawing.Image)
		Me.cmdCimaOuBaixo_000.Size = New System.Drawing.Size(23, 21)
		Me.cmdCimaOuBaixo_000.Style = VBLibrary.VBRUN.ButtonConstants.vbButtonGraphical
		Me.cmdCimaOuBaixo_000.TabIndex = 64
		Me.cmdCimaOuBaixo_000.UseVisualStyleBackColor = False
		'
		'cmdCimaOuBaixo_001
		'
		Me.cmdCimaOuBaixo_001.BackColor = System.Drawing.SystemColors.Control
		Me.cmdCimaOuBaixo_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdCimaOuBaixo_001.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdCimaOuBaixo_001.Image = CType(resources.GetObject("cmdCimaOuBaixo_001.Image"), System.Drawing.Image)
		Me.cmdCimaOuBaixo_001.Location = New System.Drawing.Point(280, 556)
		Me.cmdCimaOuBaixo_001.Name = "cmdCimaOuBaixo_001"
		Me.cmdCimaOuBaixo_001.Picture = CType(resources.GetObject("cmdCimaOuBaixo_001.Picture"), System.Drawing.Image)
		Me.cmdCimaOuBaixo_001.Size = New System.Drawing.Size(23, 21)
		Me.cmdCimaOuBaixo_001.Style = VBLibrary.VBRUN.ButtonConstants.vbButtonGraphical
		Me.cmdCimaOuBaixo_001.TabIndex = 63
		Me.cmdCimaOuBaixo_001.UseVisualStyleBackColor = False
		'
		'Frame1
		'
		Me.Frame1.BackColor = System.Drawing.SystemColors.Control
		Me.Frame1.Controls.Add(Me.opFormato_001)
		Me.Frame1.Controls.Add(Me.opFormato_000)
		Me.Frame1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1.Location = New System.Drawing.Point(584, 500)
		Me.Frame1.Name = "Frame1"
		Me.Frame1.Size = New System.Drawing.Size(200, 36)
		Me.Frame1.TabIndex = 60
		Me.Frame1.TabStop = False
		Me.Frame1.Text = "Formato Exportação"
		'
		'opFormato_001
		'
		Me.opFormato_001.BackColor = System.Drawing.SystemColors.Control
		Me.opFormato_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.opFormato_001.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opFormato_001.Location = New System.Drawing.Point(112, 15)
		Me.opFormato_001.Name = "opFormato_001"
		Me.opFormato_001.Size = New System.Drawing.Size(48, 16)
		Me.opFormato_001.TabIndex = 62
		Me.opFormato_001.TabStop = True
		Me.opFormato_001.Text = "TXT"
		Me.opFormato_001.UseVisualStyleBackColor = False
		'
		'opFormato_000
		'
		Me.opFormato_000.BackColor = System.Drawing.SystemColors.Control
		Me.opFormato_000.Checked = True
		Me.opFormato_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.opFormato_000.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opFormato_000.Location = New System.Drawing.Point(32, 15)
		Me.opFormato_000.Name = "opFormato_000"
		Me.opFormato_000.Size = New System.Drawing.Size(52, 16)
		Me.opFormato_000.TabIndex = 61
		Me.opFormato_000.TabStop = True
		Me.opFormato_000.Text = "CSV"
		Me.opFormato_000.UseVisualStyleBackColor = False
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
		Me.Picture1.Size = New System.Drawing.Size(792, 49)
		Me.Picture1.TabIndex = 57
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
		Me.lblTitulo.Size = New System.Drawing.Size(150, 13)
		Me.lblTitulo.TabIndex = 59
		Me.lblTitulo.Text = "Exportação Dependentes"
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
		Me.Label96.Size = New System.Drawing.Size(203, 13)
		Me.Label96.TabIndex = 58
		Me.Label96.Text = "Exportação dos dados dos Dependentes."
		'
		'fraDatas_001
		'
		Me.fraDatas_001.BackColor = System.Drawing.SystemColors.Control
		Me.fraDatas_001.Controls.Add(Me.mskDataFim_001)
		Me.fraDatas_001.Controls.Add(Me.mskDataIni_001)
		Me.fraDatas_001.Controls.Add(Me.lblDataIni_001)
		Me.fraDatas_001.Controls.Add(Me.lblDataFim_001)
		Me.fraDatas_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.fraDatas_001.ForeColor = System.Drawing.SystemColors.ControlText
		Me.fraDatas_001.Location = New System.Drawing.Point(584, 442)
		Me.fraDatas_001.Name = "fraDatas_001"
		Me.fraDatas_001.Size = New System.Drawing.Size(200, 57)
		Me.fraDatas_001.TabIndex = 52
		Me.fraDatas_001.TabStop = False
		Me.fraDatas_001.Text = "Intervalo de Data Rescisão"
		'
		'mskDataFim_001
		'
		Me.mskDataFim_001.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.mskDataFim_001.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.mskDataFim_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.mskDataFim_001.HidePromptOnLeave = True
		Me.mskDataFim_001.Location = New System.Drawing.Point(112, 29)
		Me.mskDataFim_001.Mask = "##/##/####"
		Me.mskDataFim_001.Name = "mskDataFim_001"
		Me.mskDataFim_001.ResetOnPrompt = False
		Me.mskDataFim_001.ResetOnSpace = False
		Me.mskDataFim_001.Size = New System.Drawing.Size(75, 20)
		Me.mskDataFim_001.TabIndex = 54
		Me.mskDataFim_001.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		'
		'mskDataIni_001
		'
		Me.mskDataIni_001.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.mskDataIni_001.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.mskDataIni_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.mskDataIni_001.HidePromptOnLeave = True
		Me.mskDataIni_001.Location = New System.Drawing.Point(12, 29)
		Me.mskDataIni_001.Mask = "##/##/####"
		Me.mskDataIni_001.Name = "mskDataIni_001"
		Me.mskDataIni_001.ResetOnPrompt = False
		Me.mskDataIni_001.ResetOnSpace = False
		Me.mskDataIni_001.Size = New System.Drawing.Size(75, 20)
		Me.mskDataIni_001.TabIndex = 53
		Me.mskDataIni_001.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		'
		'lblDataIni_001
		'
		Me.lblDataIni_001.AutoSize = True
		Me.lblDataIni_001.BackColor = System.Drawing.SystemColors.Control
		Me.lblDataIni_001.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.lblDataIni_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblDataIni_001.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblDataIni_001.Location = New System.Drawing.Point(9, 15)
		Me.lblDataIni_001.Name = "lblDataIni_001"
		Me.lblDataIni_001.Size = New System.Drawing.Size(34, 13)
		Me.lblDataIni_001.TabIndex = 56
		Me.lblDataIni_001.Text = "Inicial"
		'
		'lblDataFim_001
		'
		Me.lblDataFim_001.AutoSize = True
		Me.lblDataFim_001.BackColor = System.Drawing.SystemColors.Control
		Me.lblDataFim_001.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.lblDataFim_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblDataFim_001.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblDataFim_001.Location = New System.Drawing.Point(109, 15)
		Me.lblDataFim_001.Name = "lblDataFim_001"
		Me.lblDataFim_001.Size = New System.Drawing.Size(29, 13)
		Me.lblDataFim_001.TabIndex = 55
		Me.lblDataFim_001.Text = "Final"
		'
		'fraDatas_000
		'
		Me.fraDatas_000.BackColor = System.Drawing.SystemColors.Control
		Me.fraDatas_000.Controls.Add(Me.mskDataIni_000)
		Me.fraDatas_000.Controls.Add(Me.mskDataFim_000)
		Me.fraDatas_000.Controls.Add(Me.lblDataFim_000)
		Me.fraDatas_000.Controls.Add(Me.lblDataIni_000)
		Me.fraDatas_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.fraDatas_000.ForeColor = System.Drawing.SystemColors.ControlText
		Me.fraDatas_000.Location = New System.Drawing.Point(584, 384)
		Me.fraDatas_000.Name = "fraDatas_000"
		Me.fraDatas_000.Size = New System.Drawing.Size(200, 57)
		Me.fraDatas_000.TabIndex = 47
		Me.fraDatas_000.TabStop = False
		Me.fraDatas_000.Text = "Intervalo de Data Admissão"
		'
		'mskDataIni_000
		'
		Me.mskDataIni_000.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.mskDataIni_000.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.mskDataIni_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.mskDataIni_000.HidePromptOnLeave = True
		Me.mskDataIni_000.Location = New System.Drawing.Point(12, 29)
		Me.mskDataIni_000.Mask = "##/##/####"
		Me.mskDataIni_000.Name = "mskDataIni_000"
		Me.mskDataIni_000.ResetOnPrompt = False
		Me.mskDataIni_000.ResetOnSpace = False
		Me.mskDataIni_000.Size = New System.Drawing.Size(75, 20)
		Me.mskDataIni_000.TabIndex = 48
		Me.mskDataIni_000.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		'
		'mskDataFim_000
		'
		Me.mskDataFim_000.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.mskDataFim_000.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.mskDataFim_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.mskDataFim_000.HidePromptOnLeave = True
		Me.mskDataFim_000.Location = New System.Drawing.Point(112, 29)
		Me.mskDataFim_000.Mask = "##/##/####"
		Me.mskDataFim_000.Name = "mskDataFim_000"
		Me.mskDataFim_000.ResetOnPrompt = False
		Me.mskDataFim_000.ResetOnSpace = False
		Me.mskDataFim_000.Size = New System.Drawing.Size(75, 20)
		Me.mskDataFim_000.TabIndex = 49
		Me.mskDataFim_000.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		'
		'lblDataFim_000
		'
		Me.lblDataFim_000.AutoSize = True
		Me.lblDataFim_000.BackColor = System.Drawing.SystemColors.Control
		Me.lblDataFim_000.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.lblDataFim_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblDataFim_000.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblDataFim_000.Location = New System.Drawing.Point(112, 15)
		Me.lblDataFim_000.Name = "lblDataFim_000"
		Me.lblDataFim_000.Size = New System.Drawing.Size(29, 13)
		Me.lblDataFim_000.TabIndex = 51
		Me.lblDataFim_000.Text = "Final"
		'
		'lblDataIni_000
		'
		Me.lblDataIni_000.AutoSize = True
		Me.lblDataIni_000.BackColor = System.Drawing.SystemColors.Control
		Me.lblDataIni_000.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.lblDataIni_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblDataIni_000.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblDataIni_000.Location = New System.Drawing.Point(12, 15)
		Me.lblDataIni_000.Name = "lblDataIni_000"
		Me.lblDataIni_000.Size = New System.Drawing.Size(34, 13)
		Me.lblDataIni_000.TabIndex = 50
		Me.lblDataIni_000.Text = "Inicial"
		'
		'cmdGera
		'
		Me.cmdGera.BackColor = System.Drawing.SystemColors.Control
		Me.cmdGera.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdGera.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdGera.Location = New System.Drawing.Point(688, 539)
		Me.cmdGera.Name = "cmdGera"
		Me.cmdGera.Size = New System.Drawing.Size(97, 21)
		Me.cmdGera.TabIndex = 9
		Me.cmdGera.Text = "Exporta Dados"
		Me.cmdGera.UseVisualStyleBackColor = False
		'
		'cmdAdicionaOuRemove_001
		'
		Me.cmdAdicionaOuRemove_001.BackColor = System.Drawing.SystemColors.Control
		Me.cmdAdicionaOuRemove_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdAdicionaOuRemove_001.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdAdicionaOuRemove_001.Location = New System.Drawing.Point(280, 493)
		Me.cmdAdicionaOuRemove_001.Name = "cmdAdicionaOuRemove_001"
		Me.cmdAdicionaOuRemove_001.Size = New System.Drawing.Size(23, 21)
		Me.cmdAdicionaOuRemove_001.TabIndex = 38
		Me.cmdAdicionaOuRemove_001.Text = "<<"
		Me.cmdAdicionaOuRemove_001.UseVisualStyleBackColor = False
		'
		'cmdAdicionaOuRemove_000
		'
		Me.cmdAdicionaOuRemove_000.BackColor = System.Drawing.SystemColors.Control
		Me.cmdAdicionaOuRemove_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdAdicionaOuRemove_000.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdAdicionaOuRemove_000.Location = New System.Drawing.Point(280, 470)
		Me.cmdAdicionaOuRemove_000.Name = "cmdAdicionaOuRemove_000"
		Me.cmdAdicionaOuRemove_000.Size = New System.Drawing.Size(23, 21)
		Me.cmdAdicionaOuRemove_000.TabIndex = 37
		Me.cmdAdicionaOuRemove_000.Text = ">>"
		Me.cmdAdicionaOuRemove_000.UseVisualStyleBackColor = False
		'
		'CRTBAR1
		'
		Me.CRTBAR1.Align = VBLibrary.VBRUN.AlignConstants.vbAlignTop
		Me.CRTBAR1.BackColor = System.Drawing.SystemColors.Control
		Me.CRTBAR1.Dock = System.Windows.Forms.DockStyle.Top
		Me.CRTBAR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CRTBAR1.Location = New System.Drawing.Point(0, 49)
		Me.CRTBAR1.Name = "CRTBAR1"
		Me.CRTBAR1.Size = New System.Drawing.Size(792, 39)
		Me.CRTBAR1.TabIndex = 36
		'
		'CommonDialog1_old
		'
		Me.CommonDialog1_old.ColorDialog = Nothing
		Me.CommonDialog1_old.FontDialog = Nothing
		Me.CommonDialog1_old.FontSize = 8.0!
		Me.CommonDialog1_old.Name = "CommonDialog1"
		Me.CommonDialog1_old.Name6 = "CommonDialog1"
		Me.CommonDialog1_old.OpenFileDialog = Nothing
		Me.CommonDialog1_old.ParentForm = Me
		Me.CommonDialog1_old.PrintDialog = Nothing
		Me.CommonDialog1_old.SaveFileDialog = Nothing
		'
		'fraDados_000
		'
		Me.fraDados_000.BackColor = System.Drawing.SystemColors.Control
		Me.fraDados_000.Controls.Add(Me.fraTipoBanco)
		Me.fraDados_000.Controls.Add(Me.fraOrdemEmissao)
		Me.fraDados_000.Controls.Add(Me.chkHabilitado_000)
		Me.fraDados_000.Controls.Add(Me.fraGrupoRubrica)
		Me.fraDados_000.Controls.Add(Me.fraDadosEmpresa)
		Me.fraDados_000.Controls.Add(Me.fraGrupoBancario)
		Me.fraDados_000.Controls.Add(Me.lstDados_000)
		Me.fraDados_000.Controls.Add(Me.cmdTodDes_000)
		Me.fraDados_000.Controls.Add(Me.cmdTodSel_000)
		Me.fraDados_000.Controls.Add(Me.picOk)
		Me.fraDados_000.Controls.Add(Me.msfFolha)
		Me.fraDados_000.Controls.Add(Me.mskCompetencia)
		Me.fraDados_000.Controls.Add(Me.lblTexto)
		Me.fraDados_000.Controls.Add(Me.lblDados_000)
		Me.fraDados_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.fraDados_000.ForeColor = System.Drawing.SystemColors.ControlText
		Me.fraDados_000.Location = New System.Drawing.Point(16, 172)
		Me.fraDados_000.Name = "fraDados_000"
		Me.fraDados_000.Size = New System.Drawing.Size(757, 183)
		Me.fraDados_000.TabIndex = 1
		Me.fraDados_000.TabStop = False
		Me.fraDados_000.Text = "Frame0"
		Me.fraDados_000.Visible = False
		'
		'fraTipoBanco
		'
		Me.fraTipoBanco.BackColor = System.Drawing.SystemColors.Control
		Me.fraTipoBanco.Controls.Add(Me.optTipoBanco_000)
		Me.fraTipoBanco.Controls.Add(Me.optTipoBanco_001)
		Me.fraTipoBanco.Controls.Add(Me.optTipoBanco_002)
		Me.fraTipoBanco.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.fraTipoBanco.ForeColor = System.Drawing.SystemColors.ControlText
		Me.fraTipoBanco.Location = New System.Drawing.Point(632, 96)
		Me.fraTipoBanco.Name = "fraTipoBanco"
		Me.fraTipoBanco.Size = New System.Drawing.Size(107, 69)
		Me.fraTipoBanco.TabIndex = 82
		Me.fraTipoBanco.TabStop = False
		Me.fraTipoBanco.Text = "Tipo Banco"
		'
		'optTipoBanco_000
		'
		Me.optTipoBanco_000.BackColor = System.Drawing.SystemColors.Control
		Me.optTipoBanco_000.Checked = True
		Me.optTipoBanco_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optTipoBanco_000.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optTipoBanco_000.Location = New System.Drawing.Point(8, 16)
		Me.optTipoBanco_000.Name = "optTipoBanco_000"
		Me.optTipoBanco_000.Size = New System.Drawing.Size(93, 17)
		Me.optTipoBanco_000.TabIndex = 85
		Me.optTipoBanco_000.TabStop = True
		Me.optTipoBanco_000.Text = "Todos"
		Me.optTipoBanco_000.UseVisualStyleBackColor = False
		'
		'optTipoBanco_001
		'
		Me.optTipoBanco_001.BackColor = System.Drawing.SystemColors.Control
		Me.optTipoBanco_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optTipoBanco_001.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optTipoBanco_001.Location = New System.Drawing.Point(8, 32)
		Me.optTipoBanco_001.Name = "optTipoBanco_001"
		Me.optTipoBanco_001.Size = New System.Drawing.Size(93, 17)
		Me.optTipoBanco_001.TabIndex = 84
		Me.optTipoBanco_001.TabStop = True
		Me.optTipoBanco_001.Text = "Est. Bancário"
		Me.optTipoBanco_001.UseVisualStyleBackColor = False
		'
		'optTipoBanco_002
		'
		Me.optTipoBanco_002.BackColor = System.Drawing.SystemColors.Control
		Me.optTipoBanco_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optTipoBanco_002.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optTipoBanco_002.Location = New System.Drawing.Point(8, 48)
		Me.optTipoBanco_002.Name = "optTipoBanco_002"
		Me.optTipoBanco_002.Size = New System.Drawing.Size(93, 17)
		Me.optTipoBanco_002.TabIndex = 83
		Me.optTipoBanco_002.TabStop = True
		Me.optTipoBanco_002.Text = "Caixa Empresa"
		Me.optTipoBanco_002.UseVisualStyleBackColor = False
		'
		'fraOrdemEmissao
		'
		Me.fraOrdemEmissao.BackColor = System.Drawing.SystemColors.Control
		Me.fraOrdemEmissao.Controls.Add(Me.optOrdem_001)
		Me.fraOrdemEmissao.Controls.Add(Me.optOrdem_000)
		Me.fraOrdemEmissao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.fraOrdemEmissao.ForeColor = System.Drawing.SystemColors.ControlText
		Me.fraOrdemEmissao.Location = New System.Drawing.Point(340, 100)
		Me.fraOrdemEmissao.Name = "fraOrdemEmissao"
		Me.fraOrdemEmissao.Size = New System.Drawing.Size(180, 35)
		Me.fraOrdemEmissao.TabIndex = 33
		Me.fraOrdemEmissao.TabStop = False
		Me.fraOrdemEmissao.Text = "Ordem de Emissão e Visualização"
		'
		'optOrdem_001
		'
		Me.optOrdem_001.BackColor = System.Drawing.SystemColors.Control
		Me.optOrdem_001.Checked = True
		Me.optOrdem_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optOrdem_001.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optOrdem_001.Location = New System.Drawing.Point(99, 15)
		Me.optOrdem_001.Name = "optOrdem_001"
		Me.optOrdem_001.Size = New System.Drawing.Size(79, 17)
		Me.optOrdem_001.TabIndex = 35
		Me.optOrdem_001.TabStop = True
		Me.optOrdem_001.Text = "Matrícula"
		Me.optOrdem_001.UseVisualStyleBackColor = False
		'
		'optOrdem_000
		'
		Me.optOrdem_000.BackColor = System.Drawing.SystemColors.Control
		Me.optOrdem_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optOrdem_000.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optOrdem_000.Location = New System.Drawing.Point(11, 15)
		Me.optOrdem_000.Name = "optOrdem_000"
		Me.optOrdem_000.Size = New System.Drawing.Size(82, 17)
		Me.optOrdem_000.TabIndex = 34
		Me.optOrdem_000.TabStop = True
		Me.optOrdem_000.Text = "Alfabética"
		Me.optOrdem_000.UseVisualStyleBackColor = False
		'
		'chkHabilitado_000
		'
		Me.chkHabilitado_000.BackColor = System.Drawing.SystemColors.Control
		Me.chkHabilitado_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkHabilitado_000.ForeColor = System.Drawing.Color.Blue
		Me.chkHabilitado_000.Location = New System.Drawing.Point(16, 112)
		Me.chkHabilitado_000.Name = "chkHabilitado_000"
		Me.chkHabilitado_000.Size = New System.Drawing.Size(235, 25)
		Me.chkHabilitado_000.TabIndex = 32
		Me.chkHabilitado_000.Text = "Check"
		Me.chkHabilitado_000.UseVisualStyleBackColor = False
		'
		'fraGrupoRubrica
		'
		Me.fraGrupoRubrica.BackColor = System.Drawing.SystemColors.Control
		Me.fraGrupoRubrica.Controls.Add(Me.cmdPLst_001)
		Me.fraGrupoRubrica.Controls.Add(Me.txtCodGrupo_001)
		Me.fraGrupoRubrica.Controls.Add(Me.lblGrupo_001)
		Me.fraGrupoRubrica.Controls.Add(Me.lblDenominacaoGrupo_001)
		Me.fraGrupoRubrica.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.fraGrupoRubrica.ForeColor = System.Drawing.SystemColors.ControlText
		Me.fraGrupoRubrica.Location = New System.Drawing.Point(136, 8)
		Me.fraGrupoRubrica.Name = "fraGrupoRubrica"
		Me.fraGrupoRubrica.Size = New System.Drawing.Size(402, 31)
		Me.fraGrupoRubrica.TabIndex = 26
		Me.fraGrupoRubrica.TabStop = False
		Me.fraGrupoRubrica.Visible = False
		'
		'cmdPLst_001
		'
		Me.cmdPLst_001.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPLst_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPLst_001.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPLst_001.Location = New System.Drawing.Point(125, 6)
		Me.cmdPLst_001.Name = "cmdPLst_001"
		Me.cmdPLst_001.Size = New System.Drawing.Size(24, 23)
		Me.cmdPLst_001.TabIndex = 28
		Me.cmdPLst_001.Text = "..."
		Me.cmdPLst_001.UseVisualStyleBackColor = False
		'
		'txtCodGrupo_001
		'
		Me.txtCodGrupo_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtCodGrupo_001.Location = New System.Drawing.Point(89, 7)
		Me.txtCodGrupo_001.MaxLength = 4
		Me.txtCodGrupo_001.Name = "txtCodGrupo_001"
		Me.txtCodGrupo_001.ReadOnly = True
		Me.txtCodGrupo_001.Size = New System.Drawing.Size(33, 20)
		Me.txtCodGrupo_001.TabIndex = 27
		'
		'lblGrupo_001
		'
		Me.lblGrupo_001.AutoSize = True
		Me.lblGrupo_001.BackColor = System.Drawing.SystemColors.Control
		Me.lblGrupo_001.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.lblGrupo_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblGrupo_001.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblGrupo_001.Location = New System.Drawing.Point(5, 11)
		Me.lblGrupo_001.Name = "lblGrupo_001"
		Me.lblGrupo_001.Size = New System.Drawing.Size(81, 13)
		Me.lblGrupo_001.TabIndex = 30
		Me.lblGrupo_001.Text = "Grupo Rubricas"
		'
		'lblDenominacaoGrupo_001
		'
		Me.lblDenominacaoGrupo_001.BackColor = System.Drawing.SystemColors.Control
		Me.lblDenominacaoGrupo_001.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.lblDenominacaoGrupo_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblDenominacaoGrupo_001.ForeColor = System.Drawing.SystemColors.Highlight
		Me.lblDenominacaoGrupo_001.Location = New System.Drawing.Point(150, 11)
		Me.lblDenominacaoGrupo_001.Name = "lblDenominacaoGrupo_001"
		Me.lblDenominacaoGrupo_001.Size = New System.Drawing.Size(248, 13)
		Me.lblDenominacaoGrupo_001.TabIndex = 29
		Me.lblDenominacaoGrupo_001.Text = "Label1"
		Me.lblDenominacaoGrupo_001.Visible = False
		'
		'fraDadosEmpresa
		'
		Me.fraDadosEmpresa.BackColor = System.Drawing.SystemColors.Control
		Me.fraDadosEmpresa.Controls.Add(Me.txtDigAgEmp)
		Me.fraDadosEmpresa.Controls.Add(Me.txtConv)
		Me.fraDadosEmpresa.Controls.Add(Me.txtAgEmp)
		Me.fraDadosEmpresa.Controls.Add(Me.txtNroContaEmp)
		Me.fraDadosEmpresa.Controls.Add(Me.txtDigContaEmp)
		Me.fraDadosEmpresa.Controls.Add(Me.Label8)
		Me.fraDadosEmpresa.Controls.Add(Me.Label7)
		Me.fraDadosEmpresa.Controls.Add(Me.Label9)
		Me.fraDadosEmpresa.Controls.Add(Me.Label10)
		Me.fraDadosEmpresa.Controls.Add(Me.Label11)
		Me.fraDadosEmpresa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.fraDadosEmpresa.ForeColor = System.Drawing.SystemColors.ControlText
		Me.fraDadosEmpresa.Location = New System.Drawing.Point(32, 104)
		Me.fraDadosEmpresa.Name = "fraDadosEmpresa"
		Me.fraDadosEmpresa.Size = New System.Drawing.Size(424, 67)
		Me.fraDadosEmpresa.TabIndex = 15
		Me.fraDadosEmpresa.TabStop = False
		Me.fraDadosEmpresa.Text = "Dados da Empresa"
		Me.fraDadosEmpresa.Visible = False
		'
		'txtDigAgEmp
		'
		Me.txtDigAgEmp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtDigAgEmp.Location = New System.Drawing.Point(91, 32)
		Me.txtDigAgEmp.MaxLength = 1
		Me.txtDigAgEmp.Name = "txtDigAgEmp"
		Me.txtDigAgEmp.Size = New System.Drawing.Size(25, 20)
		Me.txtDigAgEmp.TabIndex = 20
		'
		'txtConv
		'
		Me.txtConv.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtConv.Location = New System.Drawing.Point(269, 32)
		Me.txtConv.MaxLength = 20
		Me.txtConv.Name = "txtConv"
		Me.txtConv.Size = New System.Drawing.Size(143, 20)
		Me.txtConv.TabIndex = 19
		'
		'txtAgEmp
		'
		Me.txtAgEmp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtAgEmp.Location = New System.Drawing.Point(10, 32)
		Me.txtAgEmp.MaxLength = 5
		Me.txtAgEmp.Name = "txtAgEmp"
		Me.txtAgEmp.Size = New System.Drawing.Size(77, 20)
		Me.txtAgEmp.TabIndex = 18
		'
		'txtNroContaEmp
		'
		Me.txtNroContaEmp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtNroContaEmp.Location = New System.Drawing.Point(126, 32)
		Me.txtNroContaEmp.MaxLength = 12
		Me.txtNroContaEmp.Name = "txtNroContaEmp"
		Me.txtNroContaEmp.Size = New System.Drawing.Size(105, 20)
		Me.txtNroContaEmp.TabIndex = 17
		'
		'txtDigContaEmp
		'
		Me.txtDigContaEmp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtDigContaEmp.Location = New System.Drawing.Point(235, 32)
		Me.txtDigContaEmp.MaxLength = 1
		Me.txtDigContaEmp.Name = "txtDigContaEmp"
		Me.txtDigContaEmp.Size = New System.Drawing.Size(25, 20)
		Me.txtDigContaEmp.TabIndex = 16
		'
		'Label8
		'
		Me.Label8.Appearance = VBLibrary.VB6AppearanceConstants.vbFlat
		Me.Label8.AutoSize = True
		Me.Label8.BackColor = System.Drawing.SystemColors.Window
		Me.Label8.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label8.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label8.Location = New System.Drawing.Point(89, 17)
		Me.Label8.Name = "Label8"
		Me.Label8.Size = New System.Drawing.Size(28, 13)
		Me.Label8.TabIndex = 25
		Me.Label8.Text = "Díg."
		'
		'Label7
		'
		Me.Label7.Appearance = VBLibrary.VB6AppearanceConstants.vbFlat
		Me.Label7.AutoSize = True
		Me.Label7.BackColor = System.Drawing.SystemColors.Window
		Me.Label7.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label7.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label7.Location = New System.Drawing.Point(268, 16)
		Me.Label7.Name = "Label7"
		Me.Label7.Size = New System.Drawing.Size(82, 13)
		Me.Label7.TabIndex = 24
		Me.Label7.Text = "Nº do Convênio"
		'
		'Label9
		'
		Me.Label9.Appearance = VBLibrary.VB6AppearanceConstants.vbFlat
		Me.Label9.AutoSize = True
		Me.Label9.BackColor = System.Drawing.SystemColors.Window
		Me.Label9.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label9.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label9.Location = New System.Drawing.Point(7, 16)
		Me.Label9.Name = "Label9"
		Me.Label9.Size = New System.Drawing.Size(46, 13)
		Me.Label9.TabIndex = 23
		Me.Label9.Text = "Agência"
		'
		'Label10
		'
		Me.Label10.Appearance = VBLibrary.VB6AppearanceConstants.vbFlat
		Me.Label10.AutoSize = True
		Me.Label10.BackColor = System.Drawing.SystemColors.Window
		Me.Label10.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label10.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label10.Location = New System.Drawing.Point(125, 16)
		Me.Label10.Name = "Label10"
		Me.Label10.Size = New System.Drawing.Size(78, 13)
		Me.Label10.TabIndex = 22
		Me.Label10.Text = "Conta Corrente"
		'
		'Label11
		'
		Me.Label11.Appearance = VBLibrary.VB6AppearanceConstants.vbFlat
		Me.Label11.AutoSize = True
		Me.Label11.BackColor = System.Drawing.SystemColors.Window
		Me.Label11.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label11.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label11.Location = New System.Drawing.Point(233, 16)
		Me.Label11.Name = "Label11"
		Me.Label11.Size = New System.Drawing.Size(28, 13)
		Me.Label11.TabIndex = 21
		Me.Label11.Text = "Díg."
		'
		'fraGrupoBancario
		'
		Me.fraGrupoBancario.BackColor = System.Drawing.SystemColors.Control
		Me.fraGrupoBancario.Controls.Add(Me.PL1)
		Me.fraGrupoBancario.Controls.Add(Me.txtCodGrupo_000)
		Me.fraGrupoBancario.Controls.Add(Me.cmdPLst_000)
		Me.fraGrupoBancario.Controls.Add(Me.lblDenominacaoGrupo_000)
		Me.fraGrupoBancario.Controls.Add(Me.lblGrupo_000)
		Me.fraGrupoBancario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.fraGrupoBancario.ForeColor = System.Drawing.SystemColors.ControlText
		Me.fraGrupoBancario.Location = New System.Drawing.Point(144, 32)
		Me.fraGrupoBancario.Name = "fraGrupoBancario"
		Me.fraGrupoBancario.Size = New System.Drawing.Size(402, 31)
		Me.fraGrupoBancario.TabIndex = 10
		Me.fraGrupoBancario.TabStop = False
		Me.fraGrupoBancario.Visible = False
		'
		'PL1
		'
		Me.PL1.BackColor = System.Drawing.SystemColors.Control
		Me.PL1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PL1.InvisibleAtRuntime = True
		Me.PL1.KeyPreview = True
		Me.PL1.Location = New System.Drawing.Point(184, 8)
		Me.PL1.Name = "PL1"
		Me.PL1.Size = New System.Drawing.Size(22, 22)
		Me.PL1.TabIndex = 0
		'
		'txtCodGrupo_000
		'
		Me.txtCodGrupo_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtCodGrupo_000.Location = New System.Drawing.Point(89, 7)
		Me.txtCodGrupo_000.MaxLength = 4
		Me.txtCodGrupo_000.Name = "txtCodGrupo_000"
		Me.txtCodGrupo_000.ReadOnly = True
		Me.txtCodGrupo_000.Size = New System.Drawing.Size(33, 20)
		Me.txtCodGrupo_000.TabIndex = 12
		'
		'cmdPLst_000
		'
		Me.cmdPLst_000.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPLst_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPLst_000.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPLst_000.Location = New System.Drawing.Point(125, 6)
		Me.cmdPLst_000.Name = "cmdPLst_000"
		Me.cmdPLst_000.Size = New System.Drawing.Size(24, 23)
		Me.cmdPLst_000.TabIndex = 11
		Me.cmdPLst_000.Text = "..."
		Me.cmdPLst_000.UseVisualStyleBackColor = False
		'
		'lblDenominacaoGrupo_000
		'
		Me.lblDenominacaoGrupo_000.BackColor = System.Drawing.SystemColors.Control
		Me.lblDenominacaoGrupo_000.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.lblDenominacaoGrupo_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblDenominacaoGrupo_000.ForeColor = System.Drawing.SystemColors.Highlight
		Me.lblDenominacaoGrupo_000.Location = New System.Drawing.Point(150, 11)
		Me.lblDenominacaoGrupo_000.Name = "lblDenominacaoGrupo_000"
		Me.lblDenominacaoGrupo_000.Size = New System.Drawing.Size(248, 13)
		Me.lblDenominacaoGrupo_000.TabIndex = 14
		Me.lblDenominacaoGrupo_000.Text = "Label1"
		Me.lblDenominacaoGrupo_000.Visible = False
		'
		'lblGrupo_000
		'
		Me.lblGrupo_000.AutoSize = True
		Me.lblGrupo_000.BackColor = System.Drawing.SystemColors.Control
		Me.lblGrupo_000.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.lblGrupo_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblGrupo_000.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblGrupo_000.Location = New System.Drawing.Point(5, 11)
		Me.lblGrupo_000.Name = "lblGrupo_000"
		Me.lblGrupo_000.Size = New System.Drawing.Size(81, 13)
		Me.lblGrupo_000.TabIndex = 13
		Me.lblGrupo_000.Text = "Grupo Bancário"
		'
		'lstDados_000
		'
		Me.lstDados_000.CheckOnClick = True
		Me.lstDados_000.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lstDados_000.Location = New System.Drawing.Point(8, 69)
		Me.lstDados_000.Name = "lstDados_000"
		Me.lstDados_000.Size = New System.Drawing.Size(85, 34)
		Me.lstDados_000.TabIndex = 5
		'
		'cmdTodDes_000
		'
		Me.cmdTodDes_000.BackColor = System.Drawing.SystemColors.Control
		Me.cmdTodDes_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdTodDes_000.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdTodDes_000.Location = New System.Drawing.Point(36, 124)
		Me.cmdTodDes_000.Name = "cmdTodDes_000"
		Me.cmdTodDes_000.Size = New System.Drawing.Size(100, 21)
		Me.cmdTodDes_000.TabIndex = 4
		Me.cmdTodDes_000.Text = "&Desmarca Todos"
		Me.cmdTodDes_000.UseVisualStyleBackColor = False
		'
		'cmdTodSel_000
		'
		Me.cmdTodSel_000.BackColor = System.Drawing.SystemColors.Control
		Me.cmdTodSel_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdTodSel_000.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdTodSel_000.Location = New System.Drawing.Point(145, 124)
		Me.cmdTodSel_000.Name = "cmdTodSel_000"
		Me.cmdTodSel_000.Size = New System.Drawing.Size(100, 21)
		Me.cmdTodSel_000.TabIndex = 3
		Me.cmdTodSel_000.Text = "&Seleciona Todos"
		Me.cmdTodSel_000.UseVisualStyleBackColor = False
		'
		'picOk
		'
		Me.picOk.BackColor = System.Drawing.SystemColors.Control
		Me.picOk.BackgroundImage = CType(resources.GetObject("picOk.BackgroundImage"), System.Drawing.Image)
		Me.picOk.BorderStyle = VBLibrary.VB6BorderStyleConstants.vbFixedSingle
		Me.picOk.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.picOk.ForeColor = System.Drawing.SystemColors.ControlText
		Me.picOk.Location = New System.Drawing.Point(592, 88)
		Me.picOk.Name = "picOk"
		Me.picOk.Size = New System.Drawing.Size(27, 21)
		Me.picOk.TabIndex = 2
		Me.picOk.Visible = False
		'
		'msfFolha
		'
		Me.msfFolha.AllowBigSelection = False
		Me.msfFolha.Appearance = VBLibrary.MSFlexGridLib.AppearanceSettings.flexFlat
		Me.msfFolha.BackColorBkg = System.Drawing.Color.Empty
		Me.msfFolha.BackColorFixed = System.Drawing.Color.Empty
		Me.msfFolha.BackColorSel = System.Drawing.Color.Empty
		Me.msfFolha.BorderStyle = VBLibrary.MSFlexGridLib.BorderStyleSettings.flexBorderNone
		Me.msfFolha.FixedCols = 0
		Me.msfFolha.FocusRect = VBLibrary.MSFlexGridLib.FocusRectSettings.flexFocusNone
		Me.msfFolha.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.msfFolha.ForeColorFixed = System.Drawing.Color.Empty
		Me.msfFolha.ForeColorSel = System.Drawing.Color.Empty
		Me.msfFolha.FormatString = Nothing
		Me.msfFolha.GridColor = System.Drawing.Color.Empty
		Me.msfFolha.GridColorFixed = System.Drawing.Color.Empty
		Me.msfFolha.GridLines = VBLibrary.MSFlexGridLib.GridLineSettings.flexGridNone
		Me.msfFolha.GridLinesFixed = VBLibrary.MSFlexGridLib.GridLineSettings.flexGridNone
		Me.msfFolha.GridLineWidth = CType(0, Short)
		Me.msfFolha.HighLight = VBLibrary.MSFlexGridLib.HighLightSettings.flexHighlightNever
		Me.msfFolha.Location = New System.Drawing.Point(96, 69)
		Me.msfFolha.Name = "msfFolha"
		Me.msfFolha.Redraw = False
		Me.msfFolha.ScrollBars = VBLibrary.MSFlexGridLib.ScrollBarsSettings.flexScrollBarVertical
		Me.msfFolha.SelectionMode = VBLibrary.MSFlexGridLib.SelectionModeSettings.flexSelectionByRow
		Me.msfFolha.Size = New System.Drawing.Size(145, 49)
		Me.msfFolha.TabIndex = 6
		Me.msfFolha.Visible = False
		'
		'mskCompetencia
		'
		Me.mskCompetencia.AllowPromptAsInput = False
		Me.mskCompetencia.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.mskCompetencia.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.mskCompetencia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.mskCompetencia.HidePromptOnLeave = True
		Me.mskCompetencia.Location = New System.Drawing.Point(520, 88)
		Me.mskCompetencia.Name = "mskCompetencia"
		Me.mskCompetencia.ResetOnPrompt = False
		Me.mskCompetencia.ResetOnSpace = False
		Me.mskCompetencia.Size = New System.Drawing.Size(73, 20)
		Me.mskCompetencia.TabIndex = 7
		Me.mskCompetencia.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
		Me.ToolTip1.SetToolTip(Me.mskCompetencia, "Competência")
		'
		'lblTexto
		'
		Me.lblTexto.AutoSize = True
		Me.lblTexto.BackColor = System.Drawing.SystemColors.Control
		Me.lblTexto.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.lblTexto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblTexto.ForeColor = System.Drawing.Color.Blue
		Me.lblTexto.Location = New System.Drawing.Point(24, 112)
		Me.lblTexto.Name = "lblTexto"
		Me.lblTexto.Size = New System.Drawing.Size(403, 13)
		Me.lblTexto.TabIndex = 31
		Me.lblTexto.Text = "Lista de Rubricas associadas ao Grupo de Rubrcas Contábil (Somente visualização)"
		'
		'lblDados_000
		'
		Me.lblDados_000.AutoSize = True
		Me.lblDados_000.BackColor = System.Drawing.SystemColors.Control
		Me.lblDados_000.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.lblDados_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblDados_000.ForeColor = System.Drawing.Color.Blue
		Me.lblDados_000.Location = New System.Drawing.Point(8, 20)
		Me.lblDados_000.Name = "lblDados_000"
		Me.lblDados_000.Size = New System.Drawing.Size(123, 13)
		Me.lblDados_000.TabIndex = 8
		Me.lblDados_000.Text = "Empresa - Denominação"
		'
		'TabStrip1
		'
		Me.TabStrip1.Controls.Add(Me.TabStrip1_TabPage1)
		Me.TabStrip1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TabStrip1.Location = New System.Drawing.Point(8, 140)
		Me.TabStrip1.Name = "TabStrip1"
		Me.TabStrip1.SelectedIndex = 0
		Me.TabStrip1.ShowToolTips = True
		Me.TabStrip1.Size = New System.Drawing.Size(779, 241)
		Me.TabStrip1.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
		Me.TabStrip1.TabIndex = 0
		'
		'TabStrip1_TabPage1
		'
		Me.TabStrip1_TabPage1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TabStrip1_TabPage1.Location = New System.Drawing.Point(4, 22)
		Me.TabStrip1_TabPage1.Name = "TabStrip1_TabPage1"
		Me.TabStrip1_TabPage1.Size = New System.Drawing.Size(771, 215)
		Me.TabStrip1_TabPage1.TabIndex = 0
		'
		'FrameSalvaCons
		'
		Me.FrameSalvaCons.BackColor = System.Drawing.SystemColors.Control
		Me.FrameSalvaCons.Controls.Add(Me.TxCodigo)
		Me.FrameSalvaCons.Controls.Add(Me.TxNome)
		Me.FrameSalvaCons.Controls.Add(Me.Grid)
		Me.FrameSalvaCons.Controls.Add(Me.CRTBAR2)
		Me.FrameSalvaCons.Controls.Add(Me.Label1)
		Me.FrameSalvaCons.Controls.Add(Me.Label2)
		Me.FrameSalvaCons.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FrameSalvaCons.ForeColor = System.Drawing.SystemColors.ControlText
		Me.FrameSalvaCons.Location = New System.Drawing.Point(200, 192)
		Me.FrameSalvaCons.Name = "FrameSalvaCons"
		Me.FrameSalvaCons.Size = New System.Drawing.Size(441, 345)
		Me.FrameSalvaCons.TabIndex = 71
		Me.FrameSalvaCons.TabStop = False
		Me.FrameSalvaCons.Text = "Salva Consulta como"
		Me.FrameSalvaCons.Visible = False
		'
		'TxCodigo
		'
		Me.TxCodigo.Enabled = False
		Me.TxCodigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TxCodigo.Location = New System.Drawing.Point(88, 288)
		Me.TxCodigo.Name = "TxCodigo"
		Me.TxCodigo.Size = New System.Drawing.Size(97, 20)
		Me.TxCodigo.TabIndex = 76
		'
		'TxNome
		'
		Me.TxNome.Enabled = False
		Me.TxNome.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TxNome.Location = New System.Drawing.Point(88, 312)
		Me.TxNome.MaxLength = 40
		Me.TxNome.Name = "TxNome"
		Me.TxNome.Size = New System.Drawing.Size(329, 20)
		Me.TxNome.TabIndex = 75
		'
		'Grid
		'
		Me.Grid.AllowBigSelection = False
		Me.Grid.Appearance = VBLibrary.MSFlexGridLib.AppearanceSettings.flexFlat
		Me.Grid.BackColorBkg = System.Drawing.Color.Empty
		Me.Grid.BackColorFixed = System.Drawing.Color.Empty
		Me.Grid.BackColorSel = System.Drawing.Color.Empty
		Me.Grid.BorderStyle = VBLibrary.MSFlexGridLib.BorderStyleSettings.flexBorderNone
		Me.Grid.FixedCols = 0
		Me.Grid.FocusRect = VBLibrary.MSFlexGridLib.FocusRectSettings.flexFocusNone
		Me.Grid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Grid.ForeColorFixed = System.Drawing.Color.Empty
		Me.Grid.ForeColorSel = System.Drawing.Color.Empty
		Me.Grid.FormatString = Nothing
		Me.Grid.GridColor = System.Drawing.Color.Empty
		Me.Grid.GridColorFixed = System.Drawing.Color.Empty
		Me.Grid.GridLines = VBLibrary.MSFlexGridLib.GridLineSettings.flexGridNone
		Me.Grid.GridLinesFixed = VBLibrary.MSFlexGridLib.GridLineSettings.flexGridNone
		Me.Grid.GridLineWidth = CType(0, Short)
		Me.Grid.HighLight = VBLibrary.MSFlexGridLib.HighLightSettings.flexHighlightNever
		Me.Grid.Location = New System.Drawing.Point(8, 56)
		Me.Grid.Name = "Grid"
		Me.Grid.Redraw = False
		Me.Grid.Size = New System.Drawing.Size(425, 225)
		Me.Grid.TabIndex = 74
		'
		'CRTBAR2
		'
		Me.CRTBAR2.BackColor = System.Drawing.SystemColors.Control
		Me.CRTBAR2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CRTBAR2.Location = New System.Drawing.Point(8, 24)
		Me.CRTBAR2.Name = "CRTBAR2"
		Me.CRTBAR2.Size = New System.Drawing.Size(507, 39)
		Me.CRTBAR2.TabIndex = 73
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(38, 288)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(46, 17)
		Me.Label1.TabIndex = 78
		Me.Label1.Text = "Código"
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label2
		'
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(22, 312)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(62, 17)
		Me.Label2.TabIndex = 77
		Me.Label2.Text = "Descrição"
		Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'lblDataFim_003
		'
		Me.lblDataFim_003.AutoSize = True
		Me.lblDataFim_003.BackColor = System.Drawing.SystemColors.Control
		Me.lblDataFim_003.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.lblDataFim_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblDataFim_003.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblDataFim_003.Location = New System.Drawing.Point(588, 516)
		Me.lblDataFim_003.Name = "lblDataFim_003"
		Me.lblDataFim_003.Size = New System.Drawing.Size(37, 13)
		Me.lblDataFim_003.TabIndex = 66
		Me.lblDataFim_003.Text = "Mover"
		'
		'lblDataFim_002
		'
		Me.lblDataFim_002.AutoSize = True
		Me.lblDataFim_002.BackColor = System.Drawing.SystemColors.Control
		Me.lblDataFim_002.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.lblDataFim_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblDataFim_002.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblDataFim_002.Location = New System.Drawing.Point(0, 0)
		Me.lblDataFim_002.Name = "lblDataFim_002"
		Me.lblDataFim_002.Size = New System.Drawing.Size(29, 13)
		Me.lblDataFim_002.TabIndex = 65
		Me.lblDataFim_002.Text = "Final"
		'
		'lstCampos_000
		'
		Me.lstCampos_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lstCampos_000.Location = New System.Drawing.Point(13, 20)
		Me.lstCampos_000.Name = "lstCampos_000"
		Me.lstCampos_000.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
		Me.lstCampos_000.Size = New System.Drawing.Size(241, 147)
		Me.lstCampos_000.Sorted = True
		Me.lstCampos_000.TabIndex = 40
		'
		'cmdTodSel2_000
		'
		Me.cmdTodSel2_000.BackColor = System.Drawing.SystemColors.Control
		Me.cmdTodSel2_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdTodSel2_000.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdTodSel2_000.Location = New System.Drawing.Point(154, 172)
		Me.cmdTodSel2_000.Name = "cmdTodSel2_000"
		Me.cmdTodSel2_000.Size = New System.Drawing.Size(100, 21)
		Me.cmdTodSel2_000.TabIndex = 43
		Me.cmdTodSel2_000.Text = "Seleciona Todos"
		Me.cmdTodSel2_000.UseVisualStyleBackColor = False
		'
		'cmdTodDes2_000
		'
		Me.cmdTodDes2_000.BackColor = System.Drawing.SystemColors.Control
		Me.cmdTodDes2_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdTodDes2_000.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdTodDes2_000.Location = New System.Drawing.Point(13, 172)
		Me.cmdTodDes2_000.Name = "cmdTodDes2_000"
		Me.cmdTodDes2_000.Size = New System.Drawing.Size(100, 21)
		Me.cmdTodDes2_000.TabIndex = 45
		Me.cmdTodDes2_000.Text = "Desmarca Todos"
		Me.cmdTodDes2_000.UseVisualStyleBackColor = False
		'
		'fraCampos
		'
		Me.fraCampos.BackColor = System.Drawing.SystemColors.Control
		Me.fraCampos.Controls.Add(Me.cmdTodDes2_000)
		Me.fraCampos.Controls.Add(Me.cmdTodSel2_000)
		Me.fraCampos.Controls.Add(Me.lstCampos_000)
		Me.fraCampos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.fraCampos.ForeColor = System.Drawing.SystemColors.ControlText
		Me.fraCampos.Location = New System.Drawing.Point(8, 384)
		Me.fraCampos.Name = "fraCampos"
		Me.fraCampos.Size = New System.Drawing.Size(268, 200)
		Me.fraCampos.TabIndex = 39
		Me.fraCampos.TabStop = False
		Me.fraCampos.Text = "Campos disponíveis para exportação"
		'
		'lstCampos_001
		'
		Me.lstCampos_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lstCampos_001.Location = New System.Drawing.Point(13, 20)
		Me.lstCampos_001.Name = "lstCampos_001"
		Me.lstCampos_001.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
		Me.lstCampos_001.Size = New System.Drawing.Size(241, 147)
		Me.lstCampos_001.TabIndex = 42
		'
		'cmdTodSel2_001
		'
		Me.cmdTodSel2_001.BackColor = System.Drawing.SystemColors.Control
		Me.cmdTodSel2_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdTodSel2_001.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdTodSel2_001.Location = New System.Drawing.Point(154, 172)
		Me.cmdTodSel2_001.Name = "cmdTodSel2_001"
		Me.cmdTodSel2_001.Size = New System.Drawing.Size(100, 21)
		Me.cmdTodSel2_001.TabIndex = 44
		Me.cmdTodSel2_001.Text = "Seleciona Todos"
		Me.cmdTodSel2_001.UseVisualStyleBackColor = False
		'
		'cmdTodDes2_001
		'
		Me.cmdTodDes2_001.BackColor = System.Drawing.SystemColors.Control
		Me.cmdTodDes2_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdTodDes2_001.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdTodDes2_001.Location = New System.Drawing.Point(13, 172)
		Me.cmdTodDes2_001.Name = "cmdTodDes2_001"
		Me.cmdTodDes2_001.Size = New System.Drawing.Size(100, 21)
		Me.cmdTodDes2_001.TabIndex = 46
		Me.cmdTodDes2_001.Text = "Desmarca Todos"
		Me.cmdTodDes2_001.UseVisualStyleBackColor = False
		'
		'fraColunas
		'
		Me.fraColunas.BackColor = System.Drawing.SystemColors.Control
		Me.fraColunas.Controls.Add(Me.cmdTodDes2_001)
		Me.fraColunas.Controls.Add(Me.cmdTodSel2_001)
		Me.fraColunas.Controls.Add(Me.lstCampos_001)
		Me.fraColunas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.fraColunas.ForeColor = System.Drawing.SystemColors.ControlText
		Me.fraColunas.Location = New System.Drawing.Point(307, 384)
		Me.fraColunas.Name = "fraColunas"
		Me.fraColunas.Size = New System.Drawing.Size(268, 200)
		Me.fraColunas.TabIndex = 41
		Me.fraColunas.TabStop = False
		Me.fraColunas.Text = "Campos Exportados"
		'
		'f77ExpDependentes
		'
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
		Me.AutoSize = True
		Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
		Me.BorderStyle = VBLibrary.VBRUN.FormBorderStyleConstants.FixedSingle
		Me.ClientSize = New System.Drawing.Size(792, 594)
		Me.Controls.Add(Me.CRTBAR1)
		Me.Controls.Add(Me.Picture1)
		Me.Controls.Add(Me.chkOrdemAlternativa)
		Me.Controls.Add(Me.Frame3)
		Me.Controls.Add(Me.cmdSalvaCons)
		Me.Controls.Add(Me.Frame2)
		Me.Controls.Add(Me.cmdCimaOuBaixo_000)
		Me.Controls.Add(Me.cmdCimaOuBaixo_001)
		Me.Controls.Add(Me.Frame1)
		Me.Controls.Add(Me.fraDatas_001)
		Me.Controls.Add(Me.fraDatas_000)
		Me.Controls.Add(Me.cmdGera)
		Me.Controls.Add(Me.fraColunas)
		Me.Controls.Add(Me.fraCampos)
		Me.Controls.Add(Me.cmdAdicionaOuRemove_001)
		Me.Controls.Add(Me.cmdAdicionaOuRemove_000)
		Me.Controls.Add(Me.fraDados_000)
		Me.Controls.Add(Me.TabStrip1)
		Me.Controls.Add(Me.FrameSalvaCons)
		Me.Controls.Add(Me.lblDataFim_003)
		Me.Controls.Add(Me.lblDataFim_002)
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(0, -3)
		Me.MaxButton = False
		Me.MDIChild = True
		Me.MinButton = False
		Me.MinimizeBox = False
		Me.Name = "f77ExpDependentes"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "Exportação Colaboradores"
		Me.Frame3.ResumeLayout(False)
		Me.Frame2.ResumeLayout(False)
		Me.Frame2.PerformLayout()
		Me.Frame1.ResumeLayout(False)
		CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.Picture1.ResumeLayout(False)
		Me.Picture1.PerformLayout()
		Me.fraDatas_001.ResumeLayout(False)
		Me.fraDatas_001.PerformLayout()
		Me.fraDatas_000.ResumeLayout(False)
		Me.fraDatas_000.PerformLayout()
		CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.fraDados_000.ResumeLayout(False)
		Me.fraDados_000.PerformLayout()
		Me.fraTipoBanco.ResumeLayout(False)
		Me.fraOrdemEmissao.ResumeLayout(False)
		Me.fraGrupoRubrica.ResumeLayout(False)
		Me.fraGrupoRubrica.PerformLayout()
		Me.fraDadosEmpresa.ResumeLayout(False)
		Me.fraDadosEmpresa.PerformLayout()
		Me.fraGrupoBancario.ResumeLayout(False)
		Me.fraGrupoBancario.PerformLayout()
		CType(Me.PL1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.picOk, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.msfFolha, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.TabStrip1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.TabStrip1.ResumeLayout(False)
		Me.FrameSalvaCons.ResumeLayout(False)
		Me.FrameSalvaCons.PerformLayout()
		CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.CRTBAR2, System.ComponentModel.ISupportInitialize).EndInit()
		Me.fraCampos.ResumeLayout(False)
		Me.fraColunas.ResumeLayout(False)
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub
#End Region 
End Class
