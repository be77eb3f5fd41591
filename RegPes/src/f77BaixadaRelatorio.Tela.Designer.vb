Imports VBLibrary

Partial Class f77BaixadaRelatorio
	Inherits VBLibrary.VB6Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f77BaixadaRelatorio))
		Me.cmdExporta = New VB6CommandButton
		Me.fraOpcRel = New VB6Frame
		Me.optRelat_002 = New VB6OptionButton
		Me.optRelat_001 = New VB6OptionButton
		Me.optRelat_000 = New VB6OptionButton
		Me.fraRel = New VB6Frame
		Me.TxMes = New VB6TextBox
		Me.optRel_004 = New VB6OptionButton
		Me.optRel_003 = New VB6OptionButton
		Me.optRel_002 = New VB6OptionButton
		Me.optRel_001 = New VB6OptionButton
		Me.optRel_000 = New VB6OptionButton
		Me.lblMes = New VB6Label
		Me.fraDados_000 = New VB6Frame
		Me.fraTipoBanco = New VB6Frame
		Me.optTipoBanco_002 = New VB6OptionButton
		Me.optTipoBanco_001 = New VB6OptionButton
		Me.optTipoBanco_000 = New VB6OptionButton
		Me.picOk = New VB6PictureBox
		Me.cmdTodSel_000 = New VB6CommandButton
		Me.cmdTodDes_000 = New VB6CommandButton
		Me.lstDados_000 = New VB6CheckedListBox
		Me.fraGrupoBancario = New VB6Frame
		Me.cmdPLst_000 = New VB6CommandButton
		Me.txtCodGrupo_000 = New VB6TextBox
		Me.PL1 = New CRPLst80.PL
		Me.lblGrupo_000 = New VB6Label
		Me.lblDenominacaoGrupo_000 = New VB6Label
		Me.fraDadosEmpresa = New VB6Frame
		Me.txtDigContaEmp = New VB6TextBox
		Me.txtNroContaEmp = New VB6TextBox
		Me.txtAgEmp = New VB6TextBox
		Me.txtConv = New VB6TextBox
		Me.txtDigAgEmp = New VB6TextBox
		Me.Label11 = New VB6Label
		Me.Label10 = New VB6Label
		Me.Label9 = New VB6Label
		Me.Label7 = New VB6Label
		Me.Label8 = New VB6Label
		Me.fraGrupoRubrica = New VB6Frame
		Me.txtCodGrupo_001 = New VB6TextBox
		Me.cmdPLst_001 = New VB6CommandButton
		Me.lblDenominacaoGrupo_001 = New VB6Label
		Me.lblGrupo_001 = New VB6Label
		Me.chkHabilitado_000 = New VB6CheckBox
		Me.fraOrdemEmissao = New VB6Frame
		Me.optOrdem_000 = New VB6OptionButton
		Me.optOrdem_001 = New VB6OptionButton
		Me.msfFolha = New VB6MSFlexGrid
		Me.mskCompetencia = New VB6MaskEdBox
		Me.lblDados_000 = New VB6Label
		Me.lblTexto = New VB6Label
		Me.fraIntervaloDatas = New VB6Frame
		Me.optInterv_003 = New VB6OptionButton
		Me.optInterv_002 = New VB6OptionButton
		Me.optInterv_001 = New VB6OptionButton
		Me.optInterv_000 = New VB6OptionButton
		Me.mskDataFim = New VB6MaskEdBox
		Me.mskDataIni = New VB6MaskEdBox
		Me.mskDtEntrega = New VB6MaskEdBox
		Me.Label1 = New VB6Label
		Me.lblDataIni_000 = New VB6Label
		Me.lblDataFim_000 = New VB6Label
		Me.fraOpcaoQuebra = New VB6Frame
		Me.optQuebra_000 = New VB6OptionButton
		Me.optQuebra_003 = New VB6OptionButton
		Me.optQuebra_004 = New VB6OptionButton
		Me.optQuebra_001 = New VB6OptionButton
		Me.optQuebra_002 = New VB6OptionButton
		Me.Picture1 = New VB6PictureBox
		Me.lblTitulo = New VB6Label
		Me.Label96 = New VB6Label
		Me.CMDialog1_old = New VB6CommonDialog
		Me.CRTBAR1 = New CRToolBar80.CRTBAR
		Me.TabStrip1 = New VB6TabStrip
		Me.TabStrip1_TabPage1 = New System.Windows.Forms.TabPage
		Me.fraOpcRel.SuspendLayout()
		Me.fraRel.SuspendLayout()
		Me.fraDados_000.SuspendLayout()
		Me.fraTipoBanco.SuspendLayout()
		CType(Me.picOk, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.fraGrupoBancario.SuspendLayout()
		CType(Me.PL1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.fraDadosEmpresa.SuspendLayout()
		Me.fraGrupoRubrica.SuspendLayout()
		Me.fraOrdemEmissao.SuspendLayout()
		CType(Me.msfFolha, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.fraIntervaloDatas.SuspendLayout()
		Me.fraOpcaoQuebra.SuspendLayout()
		CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.Picture1.SuspendLayout()
		CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.TabStrip1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.TabStrip1.SuspendLayout()
		Me.SuspendLayout()
		'
		'cmdExporta
		'
		Me.cmdExporta.BackColor = System.Drawing.SystemColors.Control
		Me.cmdExporta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdExporta.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdExporta.Location = New System.Drawing.Point(695, 511)
		Me.cmdExporta.Name = "cmdExporta"
		Me.cmdExporta.Size = New System.Drawing.Size(95, 22)
		Me.cmdExporta.TabIndex = 21
		Me.cmdExporta.Text = "&Exportar"
		Me.cmdExporta.UseVisualStyleBackColor = False
		'
		'fraOpcRel
		'
		Me.fraOpcRel.BackColor = System.Drawing.SystemColors.Control
		Me.fraOpcRel.Controls.Add(Me.optRelat_002)
		Me.fraOpcRel.Controls.Add(Me.optRelat_001)
		Me.fraOpcRel.Controls.Add(Me.optRelat_000)
		Me.fraOpcRel.Enabled = False
		Me.fraOpcRel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.fraOpcRel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.fraOpcRel.Location = New System.Drawing.Point(344, 403)
		Me.fraOpcRel.Name = "fraOpcRel"
		Me.fraOpcRel.Size = New System.Drawing.Size(121, 99)
		Me.fraOpcRel.TabIndex = 65
		Me.fraOpcRel.TabStop = False
		Me.fraOpcRel.Text = "Opções do Relatório"
		'
		'optRelat_002
		'
		Me.optRelat_002.BackColor = System.Drawing.SystemColors.Control
		Me.optRelat_002.Checked = True
		Me.optRelat_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optRelat_002.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optRelat_002.Location = New System.Drawing.Point(8, 56)
		Me.optRelat_002.Name = "optRelat_002"
		Me.optRelat_002.Size = New System.Drawing.Size(85, 17)
		Me.optRelat_002.TabIndex = 13
		Me.optRelat_002.TabStop = True
		Me.optRelat_002.Text = "Ambos"
		Me.optRelat_002.UseVisualStyleBackColor = False
		'
		'optRelat_001
		'
		Me.optRelat_001.BackColor = System.Drawing.SystemColors.Control
		Me.optRelat_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optRelat_001.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optRelat_001.Location = New System.Drawing.Point(8, 40)
		Me.optRelat_001.Name = "optRelat_001"
		Me.optRelat_001.Size = New System.Drawing.Size(89, 17)
		Me.optRelat_001.TabIndex = 12
		Me.optRelat_001.TabStop = True
		Me.optRelat_001.Text = "Executado"
		Me.optRelat_001.UseVisualStyleBackColor = False
		'
		'optRelat_000
		'
		Me.optRelat_000.BackColor = System.Drawing.SystemColors.Control
		Me.optRelat_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optRelat_000.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optRelat_000.Location = New System.Drawing.Point(8, 24)
		Me.optRelat_000.Name = "optRelat_000"
		Me.optRelat_000.Size = New System.Drawing.Size(94, 17)
		Me.optRelat_000.TabIndex = 11
		Me.optRelat_000.TabStop = True
		Me.optRelat_000.Text = "Programado"
		Me.optRelat_000.UseVisualStyleBackColor = False
		'
		'fraRel
		'
		Me.fraRel.BackColor = System.Drawing.SystemColors.Control
		Me.fraRel.Controls.Add(Me.TxMes)
		Me.fraRel.Controls.Add(Me.optRel_004)
		Me.fraRel.Controls.Add(Me.optRel_003)
		Me.fraRel.Controls.Add(Me.optRel_002)
		Me.fraRel.Controls.Add(Me.optRel_001)
		Me.fraRel.Controls.Add(Me.optRel_000)
		Me.fraRel.Controls.Add(Me.lblMes)
		Me.fraRel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.fraRel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.fraRel.Location = New System.Drawing.Point(168, 403)
		Me.fraRel.Name = "fraRel"
		Me.fraRel.Size = New System.Drawing.Size(169, 99)
		Me.fraRel.TabIndex = 64
		Me.fraRel.TabStop = False
		Me.fraRel.Text = "Relatórios"
		'
		'TxMes
		'
		Me.TxMes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TxMes.Location = New System.Drawing.Point(120, 72)
		Me.TxMes.MaxLength = 2
		Me.TxMes.Name = "TxMes"
		Me.TxMes.Size = New System.Drawing.Size(33, 20)
		Me.TxMes.TabIndex = 68
		Me.TxMes.Visible = False
		'
		'optRel_004
		'
		Me.optRel_004.BackColor = System.Drawing.SystemColors.Control
		Me.optRel_004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optRel_004.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optRel_004.Location = New System.Drawing.Point(96, 40)
		Me.optRel_004.Name = "optRel_004"
		Me.optRel_004.Size = New System.Drawing.Size(71, 17)
		Me.optRel_004.TabIndex = 10
		Me.optRel_004.TabStop = True
		Me.optRel_004.Text = "Viagens"
		Me.optRel_004.UseVisualStyleBackColor = False
		'
		'optRel_003
		'
		Me.optRel_003.BackColor = System.Drawing.SystemColors.Control
		Me.optRel_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optRel_003.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optRel_003.Location = New System.Drawing.Point(96, 24)
		Me.optRel_003.Name = "optRel_003"
		Me.optRel_003.Size = New System.Drawing.Size(71, 17)
		Me.optRel_003.TabIndex = 9
		Me.optRel_003.TabStop = True
		Me.optRel_003.Text = "Gerencial"
		Me.optRel_003.UseVisualStyleBackColor = False
		'
		'optRel_002
		'
		Me.optRel_002.BackColor = System.Drawing.SystemColors.Control
		Me.optRel_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optRel_002.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optRel_002.Location = New System.Drawing.Point(5, 56)
		Me.optRel_002.Name = "optRel_002"
		Me.optRel_002.Size = New System.Drawing.Size(71, 17)
		Me.optRel_002.TabIndex = 8
		Me.optRel_002.TabStop = True
		Me.optRel_002.Text = "Histórico"
		Me.optRel_002.UseVisualStyleBackColor = False
		'
		'optRel_001
		'
		Me.optRel_001.BackColor = System.Drawing.SystemColors.Control
		Me.optRel_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optRel_001.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optRel_001.Location = New System.Drawing.Point(5, 40)
		Me.optRel_001.Name = "optRel_001"
		Me.optRel_001.Size = New System.Drawing.Size(89, 17)
		Me.optRel_001.TabIndex = 7
		Me.optRel_001.TabStop = True
		Me.optRel_001.Text = "Programação"
		Me.optRel_001.UseVisualStyleBackColor = False
		'
		'optRel_000
		'
		Me.optRel_000.BackColor = System.Drawing.SystemColors.Control
		Me.optRel_000.Checked = True
		Me.optRel_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optRel_000.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optRel_000.Location = New System.Drawing.Point(5, 24)
		Me.optRel_000.Name = "optRel_000"
		Me.optRel_000.Size = New System.Drawing.Size(81, 17)
		Me.optRel_000.TabIndex = 6
		Me.optRel_000.TabStop = True
		Me.optRel_000.Text = "Cadastro"
		Me.optRel_000.UseVisualStyleBackColor = False
		'
		'lblMes
		'
		Me.lblMes.BackColor = System.Drawing.SystemColors.Control
		Me.lblMes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblMes.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblMes.Location = New System.Drawing.Point(87, 74)
		Me.lblMes.Name = "lblMes"
		Me.lblMes.Size = New System.Drawing.Size(30, 17)
		Me.lblMes.TabIndex = 67
		Me.lblMes.Text = "Mês"
		Me.lblMes.Visible = False
		'
		'fraDados_000
		'
		Me.fraDados_000.BackColor = System.Drawing.SystemColors.Control
		Me.fraDados_000.Controls.Add(Me.fraTipoBanco)
		Me.fraDados_000.Controls.Add(Me.picOk)
		Me.fraDados_000.Controls.Add(Me.cmdTodSel_000)
		Me.fraDados_000.Controls.Add(Me.cmdTodDes_000)
		Me.fraDados_000.Controls.Add(Me.lstDados_000)
		Me.fraDados_000.Controls.Add(Me.fraGrupoBancario)
		Me.fraDados_000.Controls.Add(Me.fraDadosEmpresa)
		Me.fraDados_000.Controls.Add(Me.fraGrupoRubrica)
		Me.fraDados_000.Controls.Add(Me.chkHabilitado_000)
		Me.fraDados_000.Controls.Add(Me.fraOrdemEmissao)
		Me.fraDados_000.Controls.Add(Me.msfFolha)
		Me.fraDados_000.Controls.Add(Me.mskCompetencia)
		Me.fraDados_000.Controls.Add(Me.lblDados_000)
		Me.fraDados_000.Controls.Add(Me.lblTexto)
		Me.fraDados_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.fraDados_000.ForeColor = System.Drawing.SystemColors.ControlText
		Me.fraDados_000.Location = New System.Drawing.Point(16, 136)
		Me.fraDados_000.Name = "fraDados_000"
		Me.fraDados_000.Size = New System.Drawing.Size(759, 251)
		Me.fraDados_000.TabIndex = 30
		Me.fraDados_000.TabStop = False
		Me.fraDados_000.Text = "Frame0"
		Me.fraDados_000.Visible = False
		'
		'fraTipoBanco
		'
		Me.fraTipoBanco.BackColor = System.Drawing.SystemColors.Control
		Me.fraTipoBanco.Controls.Add(Me.optTipoBanco_002)
		Me.fraTipoBanco.Controls.Add(Me.optTipoBanco_001)
		Me.fraTipoBanco.Controls.Add(Me.optTipoBanco_000)
		Me.fraTipoBanco.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.fraTipoBanco.ForeColor = System.Drawing.SystemColors.ControlText
		Me.fraTipoBanco.Location = New System.Drawing.Point(632, 152)
		Me.fraTipoBanco.Name = "fraTipoBanco"
		Me.fraTipoBanco.Size = New System.Drawing.Size(107, 69)
		Me.fraTipoBanco.TabIndex = 69
		Me.fraTipoBanco.TabStop = False
		Me.fraTipoBanco.Text = "Tipo Banco"
		'
		'optTipoBanco_002
		'
		Me.optTipoBanco_002.BackColor = System.Drawing.SystemColors.Control
		Me.optTipoBanco_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optTipoBanco_002.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optTipoBanco_002.Location = New System.Drawing.Point(8, 49)
		Me.optTipoBanco_002.Name = "optTipoBanco_002"
		Me.optTipoBanco_002.Size = New System.Drawing.Size(93, 17)
		Me.optTipoBanco_002.TabIndex = 72
		Me.optTipoBanco_002.TabStop = True
		Me.optTipoBanco_002.Text = "Caixa Empresa"
		Me.optTipoBanco_002.UseVisualStyleBackColor = False
		'
		'optTipoBanco_001
		'
		Me.optTipoBanco_001.BackColor = System.Drawing.SystemColors.Control
		Me.optTipoBanco_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optTipoBanco_001.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optTipoBanco_001.Location = New System.Drawing.Point(8, 32)
		Me.optTipoBanco_001.Name = "optTipoBanco_001"
		Me.optTipoBanco_001.Size = New System.Drawing.Size(93, 17)
		Me.optTipoBanco_001.TabIndex = 71
		Me.optTipoBanco_001.TabStop = True
		Me.optTipoBanco_001.Text = "Est. Bancário"
		Me.optTipoBanco_001.UseVisualStyleBackColor = False
		'
		'optTipoBanco_000
		'
		Me.optTipoBanco_000.BackColor = System.Drawing.SystemColors.Control
		Me.optTipoBanco_000.Checked = True
		Me.optTipoBanco_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optTipoBanco_000.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optTipoBanco_000.Location = New System.Drawing.Point(8, 16)
		Me.optTipoBanco_000.Name = "optTipoBanco_000"
		Me.optTipoBanco_000.Size = New System.Drawing.Size(96, 17)
		Me.optTipoBanco_000.TabIndex = 70
		Me.optTipoBanco_000.TabStop = True
		Me.optTipoBanco_000.Text = "Todos"
		Me.optTipoBanco_000.UseVisualStyleBackColor = False
		'
		'picOk
		'
		Me.picOk.BackColor = System.Drawing.SystemColors.Control
		Me.picOk.BackgroundImage = CType(resources.GetObject("picOk.BackgroundImage"), System.Drawing.Image)
		Me.picOk.BorderStyle = VB6BorderStyleConstants.FixedSingle
		Me.picOk.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.picOk.ForeColor = System.Drawing.SystemColors.ControlText
		Me.picOk.Location = New System.Drawing.Point(600, 88)
		Me.picOk.Name = "picOk"
		Me.picOk.Size = New System.Drawing.Size(25, 17)
		Me.picOk.TabIndex = 66
		'
		'cmdTodSel_000
		'
		Me.cmdTodSel_000.BackColor = System.Drawing.SystemColors.Control
		Me.cmdTodSel_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdTodSel_000.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdTodSel_000.Location = New System.Drawing.Point(145, 124)
		Me.cmdTodSel_000.Name = "cmdTodSel_000"
		Me.cmdTodSel_000.Size = New System.Drawing.Size(100, 21)
		Me.cmdTodSel_000.TabIndex = 58
		Me.cmdTodSel_000.Text = "&Seleciona Todos"
		Me.cmdTodSel_000.UseVisualStyleBackColor = False
		'
		'cmdTodDes_000
		'
		Me.cmdTodDes_000.BackColor = System.Drawing.SystemColors.Control
		Me.cmdTodDes_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdTodDes_000.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdTodDes_000.Location = New System.Drawing.Point(36, 124)
		Me.cmdTodDes_000.Name = "cmdTodDes_000"
		Me.cmdTodDes_000.Size = New System.Drawing.Size(100, 21)
		Me.cmdTodDes_000.TabIndex = 57
		Me.cmdTodDes_000.Text = "&Desmarca Todos"
		Me.cmdTodDes_000.UseVisualStyleBackColor = False
		'
		'lstDados_000
		'
		Me.lstDados_000.CheckOnClick = True
		Me.lstDados_000.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lstDados_000.Location = New System.Drawing.Point(8, 69)
		Me.lstDados_000.Name = "lstDados_000"
		Me.lstDados_000.Size = New System.Drawing.Size(85, 34)
		Me.lstDados_000.TabIndex = 56
		'
		'fraGrupoBancario
		'
		Me.fraGrupoBancario.BackColor = System.Drawing.SystemColors.Control
		Me.fraGrupoBancario.Controls.Add(Me.cmdPLst_000)
		Me.fraGrupoBancario.Controls.Add(Me.txtCodGrupo_000)
		Me.fraGrupoBancario.Controls.Add(Me.PL1)
		Me.fraGrupoBancario.Controls.Add(Me.lblGrupo_000)
		Me.fraGrupoBancario.Controls.Add(Me.lblDenominacaoGrupo_000)
		Me.fraGrupoBancario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.fraGrupoBancario.ForeColor = System.Drawing.SystemColors.ControlText
		Me.fraGrupoBancario.Location = New System.Drawing.Point(144, 32)
		Me.fraGrupoBancario.Name = "fraGrupoBancario"
		Me.fraGrupoBancario.Size = New System.Drawing.Size(401, 31)
		Me.fraGrupoBancario.TabIndex = 51
		Me.fraGrupoBancario.TabStop = False
		Me.fraGrupoBancario.Visible = False
		'
		'cmdPLst_000
		'
		Me.cmdPLst_000.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPLst_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPLst_000.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPLst_000.Location = New System.Drawing.Point(126, 6)
		Me.cmdPLst_000.Name = "cmdPLst_000"
		Me.cmdPLst_000.Size = New System.Drawing.Size(24, 22)
		Me.cmdPLst_000.TabIndex = 53
		Me.cmdPLst_000.Text = "..."
		Me.cmdPLst_000.UseVisualStyleBackColor = False
		'
		'txtCodGrupo_000
		'
		Me.txtCodGrupo_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtCodGrupo_000.Location = New System.Drawing.Point(91, 7)
		Me.txtCodGrupo_000.MaxLength = 4
		Me.txtCodGrupo_000.Name = "txtCodGrupo_000"
		Me.txtCodGrupo_000.ReadOnly = True
		Me.txtCodGrupo_000.Size = New System.Drawing.Size(33, 20)
		Me.txtCodGrupo_000.TabIndex = 52
		'
		'PL1
		'
		Me.PL1.BackColor = System.Drawing.SystemColors.Control
		Me.PL1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PL1.InvisibleAtRuntime = True
		Me.PL1.KeyPreview = True
		Me.PL1.Location = New System.Drawing.Point(184, 8)
		Me.PL1.Name = "PL1"
		Me.PL1.Size = New System.Drawing.Size(22, 22)
		Me.PL1.TabIndex = 54
		'
		'lblGrupo_000
		'
		Me.lblGrupo_000.AutoSize = True
		Me.lblGrupo_000.BackColor = System.Drawing.SystemColors.Control
		Me.lblGrupo_000.BackStyle = VB6BackStyleConstants.Transparent
		Me.lblGrupo_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblGrupo_000.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblGrupo_000.Location = New System.Drawing.Point(6, 10)
		Me.lblGrupo_000.Name = "lblGrupo_000"
		Me.lblGrupo_000.Size = New System.Drawing.Size(81, 13)
		Me.lblGrupo_000.TabIndex = 55
		Me.lblGrupo_000.Text = "Grupo Bancário"
		'
		'lblDenominacaoGrupo_000
		'
		Me.lblDenominacaoGrupo_000.BackColor = System.Drawing.SystemColors.Control
		Me.lblDenominacaoGrupo_000.BackStyle = VB6BackStyleConstants.Transparent
		Me.lblDenominacaoGrupo_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblDenominacaoGrupo_000.ForeColor = System.Drawing.SystemColors.Highlight
		Me.lblDenominacaoGrupo_000.Location = New System.Drawing.Point(154, 11)
		Me.lblDenominacaoGrupo_000.Name = "lblDenominacaoGrupo_000"
		Me.lblDenominacaoGrupo_000.Size = New System.Drawing.Size(242, 13)
		Me.lblDenominacaoGrupo_000.TabIndex = 54
		Me.lblDenominacaoGrupo_000.Text = "Label1"
		Me.lblDenominacaoGrupo_000.Visible = False
		'
		'fraDadosEmpresa
		'
		Me.fraDadosEmpresa.BackColor = System.Drawing.SystemColors.Control
		Me.fraDadosEmpresa.Controls.Add(Me.txtDigContaEmp)
		Me.fraDadosEmpresa.Controls.Add(Me.txtNroContaEmp)
		Me.fraDadosEmpresa.Controls.Add(Me.txtAgEmp)
		Me.fraDadosEmpresa.Controls.Add(Me.txtConv)
		Me.fraDadosEmpresa.Controls.Add(Me.txtDigAgEmp)
		Me.fraDadosEmpresa.Controls.Add(Me.Label11)
		Me.fraDadosEmpresa.Controls.Add(Me.Label10)
		Me.fraDadosEmpresa.Controls.Add(Me.Label9)
		Me.fraDadosEmpresa.Controls.Add(Me.Label7)
		Me.fraDadosEmpresa.Controls.Add(Me.Label8)
		Me.fraDadosEmpresa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.fraDadosEmpresa.ForeColor = System.Drawing.SystemColors.ControlText
		Me.fraDadosEmpresa.Location = New System.Drawing.Point(8, 192)
		Me.fraDadosEmpresa.Name = "fraDadosEmpresa"
		Me.fraDadosEmpresa.Size = New System.Drawing.Size(424, 67)
		Me.fraDadosEmpresa.TabIndex = 40
		Me.fraDadosEmpresa.TabStop = False
		Me.fraDadosEmpresa.Text = "Dados da Empresa"
		Me.fraDadosEmpresa.Visible = False
		'
		'txtDigContaEmp
		'
		Me.txtDigContaEmp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtDigContaEmp.Location = New System.Drawing.Point(235, 32)
		Me.txtDigContaEmp.MaxLength = 1
		Me.txtDigContaEmp.Name = "txtDigContaEmp"
		Me.txtDigContaEmp.Size = New System.Drawing.Size(25, 20)
		Me.txtDigContaEmp.TabIndex = 45
		'
		'txtNroContaEmp
		'
		Me.txtNroContaEmp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtNroContaEmp.Location = New System.Drawing.Point(126, 32)
		Me.txtNroContaEmp.MaxLength = 12
		Me.txtNroContaEmp.Name = "txtNroContaEmp"
		Me.txtNroContaEmp.Size = New System.Drawing.Size(105, 20)
		Me.txtNroContaEmp.TabIndex = 44
		'
		'txtAgEmp
		'
		Me.txtAgEmp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtAgEmp.Location = New System.Drawing.Point(10, 32)
		Me.txtAgEmp.MaxLength = 5
		Me.txtAgEmp.Name = "txtAgEmp"
		Me.txtAgEmp.Size = New System.Drawing.Size(77, 20)
		Me.txtAgEmp.TabIndex = 43
		'
		'txtConv
		'
		Me.txtConv.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtConv.Location = New System.Drawing.Point(269, 32)
		Me.txtConv.MaxLength = 20
		Me.txtConv.Name = "txtConv"
		Me.txtConv.Size = New System.Drawing.Size(143, 20)
		Me.txtConv.TabIndex = 42
		'
		'txtDigAgEmp
		'
		Me.txtDigAgEmp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtDigAgEmp.Location = New System.Drawing.Point(91, 32)
		Me.txtDigAgEmp.MaxLength = 1
		Me.txtDigAgEmp.Name = "txtDigAgEmp"
		Me.txtDigAgEmp.Size = New System.Drawing.Size(25, 20)
		Me.txtDigAgEmp.TabIndex = 41
		'
		'Label11
		'
		Me.Label11.Appearance = VB6AppearanceConstants.Flat
		Me.Label11.AutoSize = True
		Me.Label11.BackColor = System.Drawing.SystemColors.Window
		Me.Label11.BackStyle = VB6BackStyleConstants.Transparent
		Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label11.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label11.Location = New System.Drawing.Point(233, 16)
		Me.Label11.Name = "Label11"
		Me.Label11.Size = New System.Drawing.Size(28, 13)
		Me.Label11.TabIndex = 50
		Me.Label11.Text = "Díg."
		'
		'Label10
		'
		Me.Label10.Appearance = VB6AppearanceConstants.Flat
		Me.Label10.AutoSize = True
		Me.Label10.BackColor = System.Drawing.SystemColors.Window
		Me.Label10.BackStyle = VB6BackStyleConstants.Transparent
		Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label10.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label10.Location = New System.Drawing.Point(125, 16)
		Me.Label10.Name = "Label10"
		Me.Label10.Size = New System.Drawing.Size(78, 13)
		Me.Label10.TabIndex = 49
		Me.Label10.Text = "Conta Corrente"
		'
		'Label9
		'
		Me.Label9.Appearance = VB6AppearanceConstants.Flat
		Me.Label9.AutoSize = True
		Me.Label9.BackColor = System.Drawing.SystemColors.Window
		Me.Label9.BackStyle = VB6BackStyleConstants.Transparent
		Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label9.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label9.Location = New System.Drawing.Point(7, 16)
		Me.Label9.Name = "Label9"
		Me.Label9.Size = New System.Drawing.Size(46, 13)
		Me.Label9.TabIndex = 48
		Me.Label9.Text = "Agência"
		'
		'Label7
		'
		Me.Label7.Appearance = VB6AppearanceConstants.Flat
		Me.Label7.AutoSize = True
		Me.Label7.BackColor = System.Drawing.SystemColors.Window
		Me.Label7.BackStyle = VB6BackStyleConstants.Transparent
		Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label7.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label7.Location = New System.Drawing.Point(268, 16)
		Me.Label7.Name = "Label7"
		Me.Label7.Size = New System.Drawing.Size(82, 13)
		Me.Label7.TabIndex = 47
		Me.Label7.Text = "Nº do Convênio"
		'
		'Label8
		'
		Me.Label8.Appearance = VB6AppearanceConstants.Flat
		Me.Label8.AutoSize = True
		Me.Label8.BackColor = System.Drawing.SystemColors.Window
		Me.Label8.BackStyle = VB6BackStyleConstants.Transparent
		Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label8.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label8.Location = New System.Drawing.Point(89, 17)
		Me.Label8.Name = "Label8"
		Me.Label8.Size = New System.Drawing.Size(28, 13)
		Me.Label8.TabIndex = 46
		Me.Label8.Text = "Díg."
		'
		'fraGrupoRubrica
		'
		Me.fraGrupoRubrica.BackColor = System.Drawing.SystemColors.Control
		Me.fraGrupoRubrica.Controls.Add(Me.txtCodGrupo_001)
		Me.fraGrupoRubrica.Controls.Add(Me.cmdPLst_001)
		Me.fraGrupoRubrica.Controls.Add(Me.lblDenominacaoGrupo_001)
		Me.fraGrupoRubrica.Controls.Add(Me.lblGrupo_001)
		Me.fraGrupoRubrica.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.fraGrupoRubrica.ForeColor = System.Drawing.SystemColors.ControlText
		Me.fraGrupoRubrica.Location = New System.Drawing.Point(136, 8)
		Me.fraGrupoRubrica.Name = "fraGrupoRubrica"
		Me.fraGrupoRubrica.Size = New System.Drawing.Size(401, 32)
		Me.fraGrupoRubrica.TabIndex = 35
		Me.fraGrupoRubrica.TabStop = False
		Me.fraGrupoRubrica.Visible = False
		'
		'txtCodGrupo_001
		'
		Me.txtCodGrupo_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtCodGrupo_001.Location = New System.Drawing.Point(90, 7)
		Me.txtCodGrupo_001.MaxLength = 4
		Me.txtCodGrupo_001.Name = "txtCodGrupo_001"
		Me.txtCodGrupo_001.ReadOnly = True
		Me.txtCodGrupo_001.Size = New System.Drawing.Size(33, 20)
		Me.txtCodGrupo_001.TabIndex = 37
		'
		'cmdPLst_001
		'
		Me.cmdPLst_001.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPLst_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPLst_001.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPLst_001.Location = New System.Drawing.Point(125, 6)
		Me.cmdPLst_001.Name = "cmdPLst_001"
		Me.cmdPLst_001.Size = New System.Drawing.Size(24, 22)
		Me.cmdPLst_001.TabIndex = 36
		Me.cmdPLst_001.Text = "..."
		Me.cmdPLst_001.UseVisualStyleBackColor = False
		'
		'lblDenominacaoGrupo_001
		'
		Me.lblDenominacaoGrupo_001.BackColor = System.Drawing.SystemColors.Control
		Me.lblDenominacaoGrupo_001.BackStyle = VB6BackStyleConstants.Transparent
		Me.lblDenominacaoGrupo_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblDenominacaoGrupo_001.ForeColor = System.Drawing.SystemColors.Highlight
		Me.lblDenominacaoGrupo_001.Location = New System.Drawing.Point(153, 11)
		Me.lblDenominacaoGrupo_001.Name = "lblDenominacaoGrupo_001"
		Me.lblDenominacaoGrupo_001.Size = New System.Drawing.Size(244, 13)
		Me.lblDenominacaoGrupo_001.TabIndex = 39
		Me.lblDenominacaoGrupo_001.Text = "Label1"
		Me.lblDenominacaoGrupo_001.Visible = False
		'
		'lblGrupo_001
		'
		Me.lblGrupo_001.AutoSize = True
		Me.lblGrupo_001.BackColor = System.Drawing.SystemColors.Control
		Me.lblGrupo_001.BackStyle = VB6BackStyleConstants.Transparent
		Me.lblGrupo_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblGrupo_001.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblGrupo_001.Location = New System.Drawing.Point(5, 10)
		Me.lblGrupo_001.Name = "lblGrupo_001"
		Me.lblGrupo_001.Size = New System.Drawing.Size(81, 13)
		Me.lblGrupo_001.TabIndex = 38
		Me.lblGrupo_001.Text = "Grupo Rubricas"
		'
		'chkHabilitado_000
		'
		Me.chkHabilitado_000.BackColor = System.Drawing.SystemColors.Control
		Me.chkHabilitado_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkHabilitado_000.ForeColor = System.Drawing.Color.Blue
		Me.chkHabilitado_000.Location = New System.Drawing.Point(16, 152)
		Me.chkHabilitado_000.Name = "chkHabilitado_000"
		Me.chkHabilitado_000.Size = New System.Drawing.Size(233, 25)
		Me.chkHabilitado_000.TabIndex = 34
		Me.chkHabilitado_000.Text = "Check"
		Me.chkHabilitado_000.UseVisualStyleBackColor = False
		'
		'fraOrdemEmissao
		'
		Me.fraOrdemEmissao.BackColor = System.Drawing.SystemColors.Control
		Me.fraOrdemEmissao.Controls.Add(Me.optOrdem_000)
		Me.fraOrdemEmissao.Controls.Add(Me.optOrdem_001)
		Me.fraOrdemEmissao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.fraOrdemEmissao.ForeColor = System.Drawing.SystemColors.ControlText
		Me.fraOrdemEmissao.Location = New System.Drawing.Point(448, 132)
		Me.fraOrdemEmissao.Name = "fraOrdemEmissao"
		Me.fraOrdemEmissao.Size = New System.Drawing.Size(180, 38)
		Me.fraOrdemEmissao.TabIndex = 31
		Me.fraOrdemEmissao.TabStop = False
		Me.fraOrdemEmissao.Text = "Ordem de Emissão e Visualização"
		'
		'optOrdem_000
		'
		Me.optOrdem_000.BackColor = System.Drawing.SystemColors.Control
		Me.optOrdem_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optOrdem_000.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optOrdem_000.Location = New System.Drawing.Point(7, 15)
		Me.optOrdem_000.Name = "optOrdem_000"
		Me.optOrdem_000.Size = New System.Drawing.Size(76, 16)
		Me.optOrdem_000.TabIndex = 33
		Me.optOrdem_000.TabStop = True
		Me.optOrdem_000.Text = "Alfabética"
		Me.optOrdem_000.UseVisualStyleBackColor = False
		'
		'optOrdem_001
		'
		Me.optOrdem_001.BackColor = System.Drawing.SystemColors.Control
		Me.optOrdem_001.Checked = True
		Me.optOrdem_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optOrdem_001.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optOrdem_001.Location = New System.Drawing.Point(100, 15)
		Me.optOrdem_001.Name = "optOrdem_001"
		Me.optOrdem_001.Size = New System.Drawing.Size(76, 16)
		Me.optOrdem_001.TabIndex = 32
		Me.optOrdem_001.TabStop = True
		Me.optOrdem_001.Text = "Matrícula"
		Me.optOrdem_001.UseVisualStyleBackColor = False
		'
		'msfFolha
		'
		Me.msfFolha.AllowBigSelection = False
		Me.msfFolha.Appearance = MSFlexGridLib.AppearanceSettings.flexFlat
		Me.msfFolha.BackColorBkg = System.Drawing.Color.Empty
		Me.msfFolha.BackColorFixed = System.Drawing.Color.Empty
		Me.msfFolha.BackColorSel = System.Drawing.Color.Empty
		Me.msfFolha.BorderStyle = MSFlexGridLib.BorderStyleSettings.flexBorderNone
		Me.msfFolha.FixedCols = 0
		Me.msfFolha.FocusRect = MSFlexGridLib.FocusRectSettings.flexFocusNone
		Me.msfFolha.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.msfFolha.ForeColorFixed = System.Drawing.Color.Empty
		Me.msfFolha.ForeColorSel = System.Drawing.Color.Empty
		Me.msfFolha.FormatString = Nothing
		Me.msfFolha.GridColor = System.Drawing.Color.Empty
		Me.msfFolha.GridColorFixed = System.Drawing.Color.Empty
		Me.msfFolha.GridLines = MSFlexGridLib.GridLineSettings.flexGridNone
		Me.msfFolha.GridLinesFixed = MSFlexGridLib.GridLineSettings.flexGridNone
		Me.msfFolha.GridLineWidth = 0
		Me.msfFolha.HighLight = MSFlexGridLib.HighLightSettings.flexHighlightNever
		Me.msfFolha.Location = New System.Drawing.Point(96, 69)
		Me.msfFolha.Name = "msfFolha"
		Me.msfFolha.Redraw = False
		Me.msfFolha.ScrollBars = MSFlexGridLib.ScrollBarsSettings.flexScrollBarVertical
		Me.msfFolha.SelectionMode = MSFlexGridLib.SelectionModeSettings.flexSelectionByRow
		Me.msfFolha.Size = New System.Drawing.Size(145, 49)
		Me.msfFolha.TabIndex = 59
		Me.msfFolha.Visible = False
		'
		'mskCompetencia
		'
		Me.mskCompetencia.AllowPromptAsInput = False
		Me.mskCompetencia.ClipMode = MSMask.ClipModeConstants.mskExcludeLiterals
		Me.mskCompetencia.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.mskCompetencia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.mskCompetencia.HidePromptOnLeave = True
		Me.mskCompetencia.Location = New System.Drawing.Point(520, 88)
		Me.mskCompetencia.Name = "mskCompetencia"
		Me.mskCompetencia.ResetOnPrompt = False
		Me.mskCompetencia.ResetOnSpace = False
		Me.mskCompetencia.Size = New System.Drawing.Size(73, 20)
		Me.mskCompetencia.TabIndex = 60
		Me.mskCompetencia.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
		Me.ToolTip1.SetToolTip(Me.mskCompetencia, "Competência")
		'
		'lblDados_000
		'
		Me.lblDados_000.AutoSize = True
		Me.lblDados_000.BackColor = System.Drawing.SystemColors.Control
		Me.lblDados_000.BackStyle = VB6BackStyleConstants.Transparent
		Me.lblDados_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblDados_000.ForeColor = System.Drawing.Color.Blue
		Me.lblDados_000.Location = New System.Drawing.Point(8, 20)
		Me.lblDados_000.Name = "lblDados_000"
		Me.lblDados_000.Size = New System.Drawing.Size(123, 13)
		Me.lblDados_000.TabIndex = 62
		Me.lblDados_000.Text = "Empresa - Denominação"
		'
		'lblTexto
		'
		Me.lblTexto.AutoSize = True
		Me.lblTexto.BackColor = System.Drawing.SystemColors.Control
		Me.lblTexto.BackStyle = VB6BackStyleConstants.Transparent
		Me.lblTexto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblTexto.ForeColor = System.Drawing.Color.Blue
		Me.lblTexto.Location = New System.Drawing.Point(16, 176)
		Me.lblTexto.Name = "lblTexto"
		Me.lblTexto.Size = New System.Drawing.Size(403, 13)
		Me.lblTexto.TabIndex = 61
		Me.lblTexto.Text = "Lista de Rubricas associadas ao Grupo de Rubrcas Contábil (Somente visualização)"
		'
		'fraIntervaloDatas
		'
		Me.fraIntervaloDatas.BackColor = System.Drawing.SystemColors.Control
		Me.fraIntervaloDatas.Controls.Add(Me.optInterv_003)
		Me.fraIntervaloDatas.Controls.Add(Me.optInterv_002)
		Me.fraIntervaloDatas.Controls.Add(Me.optInterv_001)
		Me.fraIntervaloDatas.Controls.Add(Me.optInterv_000)
		Me.fraIntervaloDatas.Controls.Add(Me.mskDataFim)
		Me.fraIntervaloDatas.Controls.Add(Me.mskDataIni)
		Me.fraIntervaloDatas.Controls.Add(Me.mskDtEntrega)
		Me.fraIntervaloDatas.Controls.Add(Me.Label1)
		Me.fraIntervaloDatas.Controls.Add(Me.lblDataIni_000)
		Me.fraIntervaloDatas.Controls.Add(Me.lblDataFim_000)
		Me.fraIntervaloDatas.Enabled = False
		Me.fraIntervaloDatas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.fraIntervaloDatas.ForeColor = System.Drawing.SystemColors.ControlText
		Me.fraIntervaloDatas.Location = New System.Drawing.Point(472, 403)
		Me.fraIntervaloDatas.Name = "fraIntervaloDatas"
		Me.fraIntervaloDatas.Size = New System.Drawing.Size(316, 99)
		Me.fraIntervaloDatas.TabIndex = 25
		Me.fraIntervaloDatas.TabStop = False
		Me.fraIntervaloDatas.Text = "Intervalo de Seleção de Datas"
		'
		'optInterv_003
		'
		Me.optInterv_003.BackColor = System.Drawing.SystemColors.Control
		Me.optInterv_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optInterv_003.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optInterv_003.Location = New System.Drawing.Point(8, 72)
		Me.optInterv_003.Name = "optInterv_003"
		Me.optInterv_003.Size = New System.Drawing.Size(137, 17)
		Me.optInterv_003.TabIndex = 17
		Me.optInterv_003.TabStop = True
		Me.optInterv_003.Text = "Data Direito a partir de"
		Me.optInterv_003.UseVisualStyleBackColor = False
		'
		'optInterv_002
		'
		Me.optInterv_002.BackColor = System.Drawing.SystemColors.Control
		Me.optInterv_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optInterv_002.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optInterv_002.Location = New System.Drawing.Point(8, 56)
		Me.optInterv_002.Name = "optInterv_002"
		Me.optInterv_002.Size = New System.Drawing.Size(140, 17)
		Me.optInterv_002.TabIndex = 16
		Me.optInterv_002.TabStop = True
		Me.optInterv_002.Text = "Data Retorno"
		Me.optInterv_002.UseVisualStyleBackColor = False
		'
		'optInterv_001
		'
		Me.optInterv_001.BackColor = System.Drawing.SystemColors.Control
		Me.optInterv_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optInterv_001.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optInterv_001.Location = New System.Drawing.Point(8, 40)
		Me.optInterv_001.Name = "optInterv_001"
		Me.optInterv_001.Size = New System.Drawing.Size(141, 17)
		Me.optInterv_001.TabIndex = 15
		Me.optInterv_001.TabStop = True
		Me.optInterv_001.Text = "Data Viagem"
		Me.optInterv_001.UseVisualStyleBackColor = False
		'
		'optInterv_000
		'
		Me.optInterv_000.BackColor = System.Drawing.SystemColors.Control
		Me.optInterv_000.Checked = True
		Me.optInterv_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optInterv_000.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optInterv_000.Location = New System.Drawing.Point(8, 24)
		Me.optInterv_000.Name = "optInterv_000"
		Me.optInterv_000.Size = New System.Drawing.Size(140, 17)
		Me.optInterv_000.TabIndex = 14
		Me.optInterv_000.TabStop = True
		Me.optInterv_000.Text = "Data Cadastro"
		Me.optInterv_000.UseVisualStyleBackColor = False
		'
		'mskDataFim
		'
		Me.mskDataFim.AllowPromptAsInput = False
		Me.mskDataFim.ClipMode = MSMask.ClipModeConstants.mskExcludeLiterals
		Me.mskDataFim.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.mskDataFim.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.mskDataFim.HidePromptOnLeave = True
		Me.mskDataFim.Location = New System.Drawing.Point(232, 36)
		Me.mskDataFim.Mask = "##/##/####"
		Me.mskDataFim.Name = "mskDataFim"
		Me.mskDataFim.ResetOnPrompt = False
		Me.mskDataFim.ResetOnSpace = False
		Me.mskDataFim.Size = New System.Drawing.Size(76, 20)
		Me.mskDataFim.TabIndex = 19
		Me.mskDataFim.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
		'
		'mskDataIni
		'
		Me.mskDataIni.AllowPromptAsInput = False
		Me.mskDataIni.ClipMode = MSMask.ClipModeConstants.mskExcludeLiterals
		Me.mskDataIni.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.mskDataIni.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.mskDataIni.HidePromptOnLeave = True
		Me.mskDataIni.Location = New System.Drawing.Point(152, 36)
		Me.mskDataIni.Mask = "##/##/####"
		Me.mskDataIni.Name = "mskDataIni"
		Me.mskDataIni.ResetOnPrompt = False
		Me.mskDataIni.ResetOnSpace = False
		Me.mskDataIni.Size = New System.Drawing.Size(75, 20)
		Me.mskDataIni.TabIndex = 18
		Me.mskDataIni.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
		'
		'mskDtEntrega
		'
		Me.mskDtEntrega.AllowPromptAsInput = False
		Me.mskDtEntrega.ClipMode = MSMask.ClipModeConstants.mskExcludeLiterals
		Me.mskDtEntrega.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.mskDtEntrega.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.mskDtEntrega.HidePromptOnLeave = True
		Me.mskDtEntrega.Location = New System.Drawing.Point(232, 69)
		Me.mskDtEntrega.Mask = "##/##/####"
		Me.mskDtEntrega.Name = "mskDtEntrega"
		Me.mskDtEntrega.ResetOnPrompt = False
		Me.mskDtEntrega.ResetOnSpace = False
		Me.mskDtEntrega.Size = New System.Drawing.Size(76, 20)
		Me.mskDtEntrega.TabIndex = 20
		Me.mskDtEntrega.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
		'
		'Label1
		'
		Me.Label1.AutoSize = True
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.BackStyle = VB6BackStyleConstants.Transparent
		Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(160, 72)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(70, 13)
		Me.Label1.TabIndex = 29
		Me.Label1.Text = "Data Entrega"
		'
		'lblDataIni_000
		'
		Me.lblDataIni_000.AutoSize = True
		Me.lblDataIni_000.BackColor = System.Drawing.SystemColors.Control
		Me.lblDataIni_000.BackStyle = VB6BackStyleConstants.Transparent
		Me.lblDataIni_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblDataIni_000.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblDataIni_000.Location = New System.Drawing.Point(149, 20)
		Me.lblDataIni_000.Name = "lblDataIni_000"
		Me.lblDataIni_000.Size = New System.Drawing.Size(34, 13)
		Me.lblDataIni_000.TabIndex = 27
		Me.lblDataIni_000.Text = "Inicial"
		'
		'lblDataFim_000
		'
		Me.lblDataFim_000.AutoSize = True
		Me.lblDataFim_000.BackColor = System.Drawing.SystemColors.Control
		Me.lblDataFim_000.BackStyle = VB6BackStyleConstants.Transparent
		Me.lblDataFim_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblDataFim_000.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblDataFim_000.Location = New System.Drawing.Point(229, 20)
		Me.lblDataFim_000.Name = "lblDataFim_000"
		Me.lblDataFim_000.Size = New System.Drawing.Size(29, 13)
		Me.lblDataFim_000.TabIndex = 26
		Me.lblDataFim_000.Text = "Final"
		'
		'fraOpcaoQuebra
		'
		Me.fraOpcaoQuebra.BackColor = System.Drawing.SystemColors.Control
		Me.fraOpcaoQuebra.Controls.Add(Me.optQuebra_000)
		Me.fraOpcaoQuebra.Controls.Add(Me.optQuebra_003)
		Me.fraOpcaoQuebra.Controls.Add(Me.optQuebra_004)
		Me.fraOpcaoQuebra.Controls.Add(Me.optQuebra_001)
		Me.fraOpcaoQuebra.Controls.Add(Me.optQuebra_002)
		Me.fraOpcaoQuebra.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.fraOpcaoQuebra.ForeColor = System.Drawing.SystemColors.ControlText
		Me.fraOpcaoQuebra.Location = New System.Drawing.Point(8, 403)
		Me.fraOpcaoQuebra.Name = "fraOpcaoQuebra"
		Me.fraOpcaoQuebra.Size = New System.Drawing.Size(151, 100)
		Me.fraOpcaoQuebra.TabIndex = 24
		Me.fraOpcaoQuebra.TabStop = False
		Me.fraOpcaoQuebra.Text = "Opções de Quebra"
		'
		'optQuebra_000
		'
		Me.optQuebra_000.BackColor = System.Drawing.SystemColors.Control
		Me.optQuebra_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optQuebra_000.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optQuebra_000.Location = New System.Drawing.Point(8, 63)
		Me.optQuebra_000.Name = "optQuebra_000"
		Me.optQuebra_000.Size = New System.Drawing.Size(69, 16)
		Me.optQuebra_000.TabIndex = 3
		Me.optQuebra_000.TabStop = True
		Me.optQuebra_000.Text = "Global"
		Me.optQuebra_000.UseVisualStyleBackColor = False
		Me.optQuebra_000.Visible = False
		'
		'optQuebra_003
		'
		Me.optQuebra_003.BackColor = System.Drawing.SystemColors.Control
		Me.optQuebra_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optQuebra_003.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optQuebra_003.Location = New System.Drawing.Point(80, 28)
		Me.optQuebra_003.Name = "optQuebra_003"
		Me.optQuebra_003.Size = New System.Drawing.Size(68, 15)
		Me.optQuebra_003.TabIndex = 4
		Me.optQuebra_003.TabStop = True
		Me.optQuebra_003.Text = "Lotação"
		Me.optQuebra_003.UseVisualStyleBackColor = False
		'
		'optQuebra_004
		'
		Me.optQuebra_004.BackColor = System.Drawing.SystemColors.Control
		Me.optQuebra_004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optQuebra_004.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optQuebra_004.Location = New System.Drawing.Point(80, 47)
		Me.optQuebra_004.Name = "optQuebra_004"
		Me.optQuebra_004.Size = New System.Drawing.Size(68, 15)
		Me.optQuebra_004.TabIndex = 5
		Me.optQuebra_004.TabStop = True
		Me.optQuebra_004.Text = "GPS"
		Me.optQuebra_004.UseVisualStyleBackColor = False
		'
		'optQuebra_001
		'
		Me.optQuebra_001.BackColor = System.Drawing.SystemColors.Control
		Me.optQuebra_001.Checked = True
		Me.optQuebra_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optQuebra_001.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optQuebra_001.Location = New System.Drawing.Point(8, 26)
		Me.optQuebra_001.Name = "optQuebra_001"
		Me.optQuebra_001.Size = New System.Drawing.Size(69, 16)
		Me.optQuebra_001.TabIndex = 1
		Me.optQuebra_001.TabStop = True
		Me.optQuebra_001.Text = "Empresa"
		Me.optQuebra_001.UseVisualStyleBackColor = False
		'
		'optQuebra_002
		'
		Me.optQuebra_002.BackColor = System.Drawing.SystemColors.Control
		Me.optQuebra_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optQuebra_002.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optQuebra_002.Location = New System.Drawing.Point(8, 45)
		Me.optQuebra_002.Name = "optQuebra_002"
		Me.optQuebra_002.Size = New System.Drawing.Size(68, 16)
		Me.optQuebra_002.TabIndex = 2
		Me.optQuebra_002.TabStop = True
		Me.optQuebra_002.Text = "Filial"
		Me.optQuebra_002.UseVisualStyleBackColor = False
		'
		'Picture1
		'
		Me.Picture1.AutoSize = True
		Me.Picture1.BackColor = System.Drawing.SystemColors.Window
		Me.Picture1.BorderStyle = VB6BorderStyleConstants.FixedSingle
		Me.Picture1.Controls.Add(Me.lblTitulo)
		Me.Picture1.Controls.Add(Me.Label96)
		Me.Picture1.Dock = System.Windows.Forms.DockStyle.Top
		Me.Picture1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture1.Location = New System.Drawing.Point(0, 0)
		Me.Picture1.Name = "Picture1"
		Me.Picture1.Size = New System.Drawing.Size(795, 49)
		Me.Picture1.TabIndex = 0
		'
		'lblTitulo
		'
		Me.lblTitulo.AutoSize = True
		Me.lblTitulo.BackColor = System.Drawing.SystemColors.Control
		Me.lblTitulo.BackStyle = VB6BackStyleConstants.Transparent
		Me.lblTitulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblTitulo.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblTitulo.Location = New System.Drawing.Point(8, 4)
		Me.lblTitulo.Name = "lblTitulo"
		Me.lblTitulo.Size = New System.Drawing.Size(64, 13)
		Me.lblTitulo.TabIndex = 22
		Me.lblTitulo.Text = "Impressão"
		'
		'Label96
		'
		Me.Label96.AutoSize = True
		Me.Label96.BackColor = System.Drawing.SystemColors.Control
		Me.Label96.BackStyle = VB6BackStyleConstants.Transparent
		Me.Label96.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label96.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label96.Location = New System.Drawing.Point(28, 24)
		Me.Label96.Name = "Label96"
		Me.Label96.Size = New System.Drawing.Size(221, 13)
		Me.Label96.TabIndex = 23
		Me.Label96.Text = "Exportação de relatórios de baixada para Txt."
		'
		'CMDialog1_old
		'
		Me.CMDialog1_old.ColorDialog = Nothing
		Me.CMDialog1_old.FontDialog = Nothing
		Me.CMDialog1_old.FontSize = 8!
		Me.CMDialog1_old.Name = "CMDialog1"
		Me.CMDialog1_old.Name6 = "CMDialog1"
		Me.CMDialog1_old.OpenFileDialog = Nothing
		Me.CMDialog1_old.ParentForm = Me
		Me.CMDialog1_old.PrintDialog = Nothing
		Me.CMDialog1_old.SaveFileDialog = Nothing
		'
		'CRTBAR1
		'
		Me.CRTBAR1.Align = VBRUN.AlignConstants.vbAlignTop
		Me.CRTBAR1.BackColor = System.Drawing.SystemColors.Control
		Me.CRTBAR1.Dock = System.Windows.Forms.DockStyle.Top
		Me.CRTBAR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CRTBAR1.Location = New System.Drawing.Point(0, 49)
		Me.CRTBAR1.Name = "CRTBAR1"
		Me.CRTBAR1.Size = New System.Drawing.Size(795, 39)
		Me.CRTBAR1.TabIndex = 28
		'
		'TabStrip1
		'
		Me.TabStrip1.Controls.Add(Me.TabStrip1_TabPage1)
		Me.TabStrip1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TabStrip1.Location = New System.Drawing.Point(8, 104)
		Me.TabStrip1.Name = "TabStrip1"
		Me.TabStrip1.SelectedIndex = 0
		Me.TabStrip1.ShowToolTips = True
		Me.TabStrip1.Size = New System.Drawing.Size(782, 295)
		Me.TabStrip1.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
		Me.TabStrip1.TabIndex = 63
		'
		'TabStrip1_TabPage1
		'
		Me.TabStrip1_TabPage1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TabStrip1_TabPage1.Location = New System.Drawing.Point(4, 22)
		Me.TabStrip1_TabPage1.Name = "TabStrip1_TabPage1"
		Me.TabStrip1_TabPage1.Size = New System.Drawing.Size(774, 269)
		Me.TabStrip1_TabPage1.TabIndex = 0
		'
		'f77BaixadaRelatorio
		'
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
		Me.AutoSize = True
		Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
		Me.BorderStyle = VBRUN.FormBorderStyleConstants.vbFixedDouble
		Me.ClientSize = New System.Drawing.Size(795, 538)
		Me.Controls.Add(Me.CRTBAR1)
		Me.Controls.Add(Me.Picture1)
		Me.Controls.Add(Me.cmdExporta)
		Me.Controls.Add(Me.fraOpcRel)
		Me.Controls.Add(Me.fraRel)
		Me.Controls.Add(Me.fraDados_000)
		Me.Controls.Add(Me.fraIntervaloDatas)
		Me.Controls.Add(Me.fraOpcaoQuebra)
		Me.Controls.Add(Me.TabStrip1)
		Me.HelpContextID = 40117000
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(3, 22)
		Me.MaxButton = False
		Me.MDIChild = True
		Me.MinButton = False
		Me.MinimizeBox = False
		Me.Name = "f77BaixadaRelatorio"
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "Exportação de Baixada"
		Me.fraOpcRel.ResumeLayout(False)
		Me.fraRel.ResumeLayout(False)
		Me.fraRel.PerformLayout()
		Me.fraDados_000.ResumeLayout(False)
		Me.fraDados_000.PerformLayout()
		Me.fraTipoBanco.ResumeLayout(False)
		CType(Me.picOk, System.ComponentModel.ISupportInitialize).EndInit()
		Me.fraGrupoBancario.ResumeLayout(False)
		Me.fraGrupoBancario.PerformLayout()
		CType(Me.PL1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.fraDadosEmpresa.ResumeLayout(False)
		Me.fraDadosEmpresa.PerformLayout()
		Me.fraGrupoRubrica.ResumeLayout(False)
		Me.fraGrupoRubrica.PerformLayout()
		Me.fraOrdemEmissao.ResumeLayout(False)
		CType(Me.msfFolha, System.ComponentModel.ISupportInitialize).EndInit()
		Me.fraIntervaloDatas.ResumeLayout(False)
		Me.fraIntervaloDatas.PerformLayout()
		Me.fraOpcaoQuebra.ResumeLayout(False)
		CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.Picture1.ResumeLayout(False)
		Me.Picture1.PerformLayout()
		CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.TabStrip1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.TabStrip1.ResumeLayout(False)
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region 
End Class
