<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class f77RelSalMat
#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponents()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub InitializeComponents()
        MyBase.ObjectIsInitializing = True
        InitializeComponent()
        fraDatas = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6Frame)(New VBLibrary.VB6Frame() {fraDatas_000})
        mskDataIni = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6MaskEdBox)(New VBLibrary.VB6MaskEdBox() {mskDataIni_000})
        mskDataFim = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6MaskEdBox)(New VBLibrary.VB6MaskEdBox() {mskDataFim_000})
        lblDataFim = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)(New VBLibrary.VB6Label() {lblDataFim_000, lblDataFim_002})
        lblDataIni = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)(New VBLibrary.VB6Label() {lblDataIni_000})
        fraDados = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6Frame)(New VBLibrary.VB6Frame() {fraDados_000})
        optTipoBanco = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {optTipoBanco_002, optTipoBanco_001, optTipoBanco_000})
        optOrdem = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {optOrdem_001, optOrdem_000})
        chkHabilitado = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CheckBox)(New VBLibrary.VB6CheckBox() {chkHabilitado_000})
        cmdPLst = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)(New VBLibrary.VB6CommandButton() {cmdPLst_001, cmdPLst_000})
        txtCodGrupo = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6TextBox)(New VBLibrary.VB6TextBox() {txtCodGrupo_001, txtCodGrupo_000})
        lblGrupo = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)(New VBLibrary.VB6Label() {lblGrupo_001, lblGrupo_000})
        lblDenominacaoGrupo = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)(New VBLibrary.VB6Label() {lblDenominacaoGrupo_001, lblDenominacaoGrupo_000})
        lstDados = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CheckedListBox)(New VBLibrary.VB6CheckedListBox() {lstDados_000})
        cmdTodDes = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)(New VBLibrary.VB6CommandButton() {cmdTodDes_000})
        cmdTodSel = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)(New VBLibrary.VB6CommandButton() {cmdTodSel_000})
        lblDados = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)(New VBLibrary.VB6Label() {lblDados_000})
        MyBase.ObjectIsInitializing = False
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f77RelSalMat))
        Me.Picture1 = New VBLibrary.VB6PictureBox
        Me.lblTitulo = New VBLibrary.VB6Label
        Me.Label96 = New VBLibrary.VB6Label
        Me.fraDatas_000 = New VBLibrary.VB6Frame
        Me.mskDataIni_000 = New VBLibrary.VB6MaskEdBox
        Me.mskDataFim_000 = New VBLibrary.VB6MaskEdBox
        Me.lblDataFim_000 = New VBLibrary.VB6Label
        Me.lblDataIni_000 = New VBLibrary.VB6Label
        Me.CRTBAR1 = New CRToolBar80.CRTBAR
        Me.fraDados_000 = New VBLibrary.VB6Frame
        Me.fraTipoBanco = New VBLibrary.VB6Frame
        Me.optTipoBanco_002 = New VBLibrary.VB6OptionButton
        Me.optTipoBanco_001 = New VBLibrary.VB6OptionButton
        Me.optTipoBanco_000 = New VBLibrary.VB6OptionButton
        Me.fraOrdemEmissao = New VBLibrary.VB6Frame
        Me.optOrdem_001 = New VBLibrary.VB6OptionButton
        Me.optOrdem_000 = New VBLibrary.VB6OptionButton
        Me.chkHabilitado_000 = New VBLibrary.VB6CheckBox
        Me.fraGrupoRubrica = New VBLibrary.VB6Frame
        Me.cmdPLst_001 = New VBLibrary.VB6CommandButton
        Me.txtCodGrupo_001 = New VBLibrary.VB6TextBox
        Me.lblGrupo_001 = New VBLibrary.VB6Label
        Me.lblDenominacaoGrupo_001 = New VBLibrary.VB6Label
        Me.fraDadosEmpresa = New VBLibrary.VB6Frame
        Me.txtDigAgEmp = New VBLibrary.VB6TextBox
        Me.txtConv = New VBLibrary.VB6TextBox
        Me.txtAgEmp = New VBLibrary.VB6TextBox
        Me.txtNroContaEmp = New VBLibrary.VB6TextBox
        Me.txtDigContaEmp = New VBLibrary.VB6TextBox
        Me.Label8 = New VBLibrary.VB6Label
        Me.Label7 = New VBLibrary.VB6Label
        Me.Label9 = New VBLibrary.VB6Label
        Me.Label10 = New VBLibrary.VB6Label
        Me.Label11 = New VBLibrary.VB6Label
        Me.fraGrupoBancario = New VBLibrary.VB6Frame
        Me.PL1 = New CRPLst80.PL
        Me.txtCodGrupo_000 = New VBLibrary.VB6TextBox
        Me.cmdPLst_000 = New VBLibrary.VB6CommandButton
        Me.lblDenominacaoGrupo_000 = New VBLibrary.VB6Label
        Me.lblGrupo_000 = New VBLibrary.VB6Label
        Me.lstDados_000 = New VBLibrary.VB6CheckedListBox
        Me.cmdTodDes_000 = New VBLibrary.VB6CommandButton
        Me.cmdTodSel_000 = New VBLibrary.VB6CommandButton
        Me.picOk = New VBLibrary.VB6PictureBox
        Me.msfFolha = New VBLibrary.VB6MSFlexGrid
        Me.mskCompetencia = New VBLibrary.VB6MaskEdBox
        Me.lblTexto = New VBLibrary.VB6Label
        Me.lblDados_000 = New VBLibrary.VB6Label
        Me.TabStrip1 = New VBLibrary.VB6TabStrip
        Me.TabStrip1_TabPage1 = New System.Windows.Forms.TabPage
        Me.Label1 = New VBLibrary.VB6Label
        Me.lblDataFim_002 = New VBLibrary.VB6Label
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Picture1.SuspendLayout()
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
        Me.SuspendLayout()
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
        Me.Picture1.TabIndex = 41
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
        Me.lblTitulo.Size = New System.Drawing.Size(120, 13)
        Me.lblTitulo.TabIndex = 43
        Me.lblTitulo.Text = "Salário Maternidade"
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
        Me.Label96.Size = New System.Drawing.Size(202, 13)
        Me.Label96.TabIndex = 42
        Me.Label96.Text = "Emissão da Ficha de Salário Maternidade"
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
        Me.fraDatas_000.Location = New System.Drawing.Point(8, 344)
        Me.fraDatas_000.Name = "fraDatas_000"
        Me.fraDatas_000.Size = New System.Drawing.Size(200, 57)
        Me.fraDatas_000.TabIndex = 36
        Me.fraDatas_000.TabStop = False
        Me.fraDatas_000.Text = "Intervalo de Afastamento"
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
        Me.mskDataIni_000.TabIndex = 37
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
        Me.mskDataFim_000.TabIndex = 38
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
        Me.lblDataFim_000.TabIndex = 40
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
        Me.lblDataIni_000.TabIndex = 39
        Me.lblDataIni_000.Text = "Inicial"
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
        Me.CRTBAR1.TabIndex = 35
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
        Me.fraDados_000.Location = New System.Drawing.Point(16, 140)
        Me.fraDados_000.Name = "fraDados_000"
        Me.fraDados_000.Size = New System.Drawing.Size(733, 183)
        Me.fraDados_000.TabIndex = 1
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
        Me.fraTipoBanco.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraTipoBanco.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraTipoBanco.Location = New System.Drawing.Point(608, 112)
        Me.fraTipoBanco.Name = "fraTipoBanco"
        Me.fraTipoBanco.Size = New System.Drawing.Size(107, 67)
        Me.fraTipoBanco.TabIndex = 46
        Me.fraTipoBanco.TabStop = False
        Me.fraTipoBanco.Text = "Tipo Banco"
        '
        'optTipoBanco_002
        '
        Me.optTipoBanco_002.BackColor = System.Drawing.SystemColors.Control
        Me.optTipoBanco_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optTipoBanco_002.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optTipoBanco_002.Location = New System.Drawing.Point(8, 48)
        Me.optTipoBanco_002.Name = "optTipoBanco_002"
        Me.optTipoBanco_002.Size = New System.Drawing.Size(93, 17)
        Me.optTipoBanco_002.TabIndex = 49
        Me.optTipoBanco_002.TabStop = True
        Me.optTipoBanco_002.Text = "Caixa Empresa"
        Me.optTipoBanco_002.UseVisualStyleBackColor = False
        '
        'optTipoBanco_001
        '
        Me.optTipoBanco_001.BackColor = System.Drawing.SystemColors.Control
        Me.optTipoBanco_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optTipoBanco_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optTipoBanco_001.Location = New System.Drawing.Point(8, 32)
        Me.optTipoBanco_001.Name = "optTipoBanco_001"
        Me.optTipoBanco_001.Size = New System.Drawing.Size(93, 17)
        Me.optTipoBanco_001.TabIndex = 48
        Me.optTipoBanco_001.TabStop = True
        Me.optTipoBanco_001.Text = "Est. Bancário"
        Me.optTipoBanco_001.UseVisualStyleBackColor = False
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
        Me.optTipoBanco_000.TabIndex = 47
        Me.optTipoBanco_000.TabStop = True
        Me.optTipoBanco_000.Text = "Todos"
        Me.optTipoBanco_000.UseVisualStyleBackColor = False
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
        Me.fraOrdemEmissao.TabIndex = 32
        Me.fraOrdemEmissao.TabStop = False
        Me.fraOrdemEmissao.Text = "Ordem de Emissão e Visualização"
        '
        'optOrdem_001
        '
        Me.optOrdem_001.BackColor = System.Drawing.SystemColors.Control
        Me.optOrdem_001.Checked = True
        Me.optOrdem_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optOrdem_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optOrdem_001.Location = New System.Drawing.Point(100, 16)
        Me.optOrdem_001.Name = "optOrdem_001"
        Me.optOrdem_001.Size = New System.Drawing.Size(67, 13)
        Me.optOrdem_001.TabIndex = 34
        Me.optOrdem_001.TabStop = True
        Me.optOrdem_001.Text = "Matrícula"
        Me.optOrdem_001.UseVisualStyleBackColor = False
        '
        'optOrdem_000
        '
        Me.optOrdem_000.BackColor = System.Drawing.SystemColors.Control
        Me.optOrdem_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optOrdem_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optOrdem_000.Location = New System.Drawing.Point(12, 16)
        Me.optOrdem_000.Name = "optOrdem_000"
        Me.optOrdem_000.Size = New System.Drawing.Size(67, 13)
        Me.optOrdem_000.TabIndex = 33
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
        Me.chkHabilitado_000.Size = New System.Drawing.Size(233, 25)
        Me.chkHabilitado_000.TabIndex = 31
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
        Me.fraGrupoRubrica.Size = New System.Drawing.Size(401, 31)
        Me.fraGrupoRubrica.TabIndex = 25
        Me.fraGrupoRubrica.TabStop = False
        Me.fraGrupoRubrica.Visible = False
        '
        'cmdPLst_001
        '
        Me.cmdPLst_001.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPLst_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPLst_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPLst_001.Location = New System.Drawing.Point(120, 7)
        Me.cmdPLst_001.Name = "cmdPLst_001"
        Me.cmdPLst_001.Size = New System.Drawing.Size(21, 21)
        Me.cmdPLst_001.TabIndex = 27
        Me.cmdPLst_001.Text = "..."
        Me.cmdPLst_001.UseVisualStyleBackColor = False
        '
        'txtCodGrupo_001
        '
        Me.txtCodGrupo_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodGrupo_001.Location = New System.Drawing.Point(84, 7)
        Me.txtCodGrupo_001.MaxLength = 4
        Me.txtCodGrupo_001.Name = "txtCodGrupo_001"
        Me.txtCodGrupo_001.ReadOnly = True
        Me.txtCodGrupo_001.Size = New System.Drawing.Size(33, 20)
        Me.txtCodGrupo_001.TabIndex = 26
        '
        'lblGrupo_001
        '
        Me.lblGrupo_001.AutoSize = True
        Me.lblGrupo_001.BackColor = System.Drawing.SystemColors.Control
        Me.lblGrupo_001.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.lblGrupo_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGrupo_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblGrupo_001.Location = New System.Drawing.Point(8, 11)
        Me.lblGrupo_001.Name = "lblGrupo_001"
        Me.lblGrupo_001.Size = New System.Drawing.Size(81, 13)
        Me.lblGrupo_001.TabIndex = 29
        Me.lblGrupo_001.Text = "Grupo Rubricas"
        '
        'lblDenominacaoGrupo_001
        '
        Me.lblDenominacaoGrupo_001.BackColor = System.Drawing.SystemColors.Control
        Me.lblDenominacaoGrupo_001.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.lblDenominacaoGrupo_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDenominacaoGrupo_001.ForeColor = System.Drawing.SystemColors.Highlight
        Me.lblDenominacaoGrupo_001.Location = New System.Drawing.Point(144, 11)
        Me.lblDenominacaoGrupo_001.Name = "lblDenominacaoGrupo_001"
        Me.lblDenominacaoGrupo_001.Size = New System.Drawing.Size(248, 13)
        Me.lblDenominacaoGrupo_001.TabIndex = 28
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
        Me.fraDadosEmpresa.TabIndex = 14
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
        Me.txtDigAgEmp.TabIndex = 19
        '
        'txtConv
        '
        Me.txtConv.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtConv.Location = New System.Drawing.Point(269, 32)
        Me.txtConv.MaxLength = 20
        Me.txtConv.Name = "txtConv"
        Me.txtConv.Size = New System.Drawing.Size(143, 20)
        Me.txtConv.TabIndex = 18
        '
        'txtAgEmp
        '
        Me.txtAgEmp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAgEmp.Location = New System.Drawing.Point(10, 32)
        Me.txtAgEmp.MaxLength = 5
        Me.txtAgEmp.Name = "txtAgEmp"
        Me.txtAgEmp.Size = New System.Drawing.Size(77, 20)
        Me.txtAgEmp.TabIndex = 17
        '
        'txtNroContaEmp
        '
        Me.txtNroContaEmp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNroContaEmp.Location = New System.Drawing.Point(126, 32)
        Me.txtNroContaEmp.MaxLength = 12
        Me.txtNroContaEmp.Name = "txtNroContaEmp"
        Me.txtNroContaEmp.Size = New System.Drawing.Size(105, 20)
        Me.txtNroContaEmp.TabIndex = 16
        '
        'txtDigContaEmp
        '
        Me.txtDigContaEmp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDigContaEmp.Location = New System.Drawing.Point(235, 32)
        Me.txtDigContaEmp.MaxLength = 1
        Me.txtDigContaEmp.Name = "txtDigContaEmp"
        Me.txtDigContaEmp.Size = New System.Drawing.Size(25, 20)
        Me.txtDigContaEmp.TabIndex = 15
        '
        'Label8
        '
        Me.Label8.Appearance = VBLibrary.VB6AppearanceConstants.vbAppearFlat
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.SystemColors.Window
        Me.Label8.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label8.Location = New System.Drawing.Point(92, 17)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(28, 13)
        Me.Label8.TabIndex = 24
        Me.Label8.Text = "Díg."
        '
        'Label7
        '
        Me.Label7.Appearance = VBLibrary.VB6AppearanceConstants.vbAppearFlat
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.SystemColors.Window
        Me.Label7.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label7.Location = New System.Drawing.Point(271, 16)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(82, 13)
        Me.Label7.TabIndex = 23
        Me.Label7.Text = "Nº do Convênio"
        '
        'Label9
        '
        Me.Label9.Appearance = VBLibrary.VB6AppearanceConstants.vbAppearFlat
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.SystemColors.Window
        Me.Label9.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label9.Location = New System.Drawing.Point(10, 16)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(46, 13)
        Me.Label9.TabIndex = 22
        Me.Label9.Text = "Agência"
        '
        'Label10
        '
        Me.Label10.Appearance = VBLibrary.VB6AppearanceConstants.vbAppearFlat
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.SystemColors.Window
        Me.Label10.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label10.Location = New System.Drawing.Point(128, 16)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(78, 13)
        Me.Label10.TabIndex = 21
        Me.Label10.Text = "Conta Corrente"
        '
        'Label11
        '
        Me.Label11.Appearance = VBLibrary.VB6AppearanceConstants.vbAppearFlat
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.SystemColors.Window
        Me.Label11.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label11.Location = New System.Drawing.Point(236, 16)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(28, 13)
        Me.Label11.TabIndex = 20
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
        Me.fraGrupoBancario.Size = New System.Drawing.Size(401, 31)
        Me.fraGrupoBancario.TabIndex = 9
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
        Me.txtCodGrupo_000.Location = New System.Drawing.Point(84, 7)
        Me.txtCodGrupo_000.MaxLength = 4
        Me.txtCodGrupo_000.Name = "txtCodGrupo_000"
        Me.txtCodGrupo_000.ReadOnly = True
        Me.txtCodGrupo_000.Size = New System.Drawing.Size(33, 20)
        Me.txtCodGrupo_000.TabIndex = 11
        '
        'cmdPLst_000
        '
        Me.cmdPLst_000.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPLst_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPLst_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPLst_000.Location = New System.Drawing.Point(120, 7)
        Me.cmdPLst_000.Name = "cmdPLst_000"
        Me.cmdPLst_000.Size = New System.Drawing.Size(21, 21)
        Me.cmdPLst_000.TabIndex = 10
        Me.cmdPLst_000.Text = "..."
        Me.cmdPLst_000.UseVisualStyleBackColor = False
        '
        'lblDenominacaoGrupo_000
        '
        Me.lblDenominacaoGrupo_000.BackColor = System.Drawing.SystemColors.Control
        Me.lblDenominacaoGrupo_000.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.lblDenominacaoGrupo_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDenominacaoGrupo_000.ForeColor = System.Drawing.SystemColors.Highlight
        Me.lblDenominacaoGrupo_000.Location = New System.Drawing.Point(144, 11)
        Me.lblDenominacaoGrupo_000.Name = "lblDenominacaoGrupo_000"
        Me.lblDenominacaoGrupo_000.Size = New System.Drawing.Size(248, 13)
        Me.lblDenominacaoGrupo_000.TabIndex = 13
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
        Me.lblGrupo_000.Location = New System.Drawing.Point(8, 11)
        Me.lblGrupo_000.Name = "lblGrupo_000"
        Me.lblGrupo_000.Size = New System.Drawing.Size(81, 13)
        Me.lblGrupo_000.TabIndex = 12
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
        Me.msfFolha.GridLineWidth = 0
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
        Me.lblTexto.TabIndex = 30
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
        Me.TabStrip1.Location = New System.Drawing.Point(8, 96)
        Me.TabStrip1.Name = "TabStrip1"
        Me.TabStrip1.SelectedIndex = 0
        Me.TabStrip1.ShowToolTips = True
        Me.TabStrip1.Size = New System.Drawing.Size(771, 241)
        Me.TabStrip1.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
        Me.TabStrip1.TabIndex = 0
        '
        'TabStrip1_TabPage1
        '
        Me.TabStrip1_TabPage1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabStrip1_TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabStrip1_TabPage1.Name = "TabStrip1_TabPage1"
        Me.TabStrip1_TabPage1.Size = New System.Drawing.Size(763, 215)
        Me.TabStrip1_TabPage1.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(224, 352)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(545, 33)
        Me.Label1.TabIndex = 45
        Me.Label1.Text = "Para emitir o relatório da Ficha de Salário Maternidade é necessário informar o c" & _
            "ódigo do grupo de Rubricas origem das informações no parâmetro 4 das opções do mó" & _
            "dulo."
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
        Me.lblDataFim_002.TabIndex = 44
        Me.lblDataFim_002.Text = "Final"
        '
        'f77RelSalMat
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BorderStyle = VBLibrary.VBRUN.FormBorderStyleConstants.vbFixedSingle
        Me.ClientSize = New System.Drawing.Size(792, 412)
        Me.Controls.Add(Me.CRTBAR1)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.fraDatas_000)
        Me.Controls.Add(Me.fraDados_000)
        Me.Controls.Add(Me.TabStrip1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblDataFim_002)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(0, -3)
        Me.MaxButton = False
        Me.MDIChild = True
        Me.MinButton = False
        Me.MinimizeBox = False
        Me.Name = "f77RelSalMat"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Ficha de Salário Maternidade"
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Picture1.ResumeLayout(False)
        Me.Picture1.PerformLayout()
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
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public fraDatas As VBLibrary.VB6ControlArray(Of VBLibrary.VB6Frame)
    Public mskDataIni As VBLibrary.VB6ControlArray(Of VBLibrary.VB6MaskEdBox)
    Public mskDataFim As VBLibrary.VB6ControlArray(Of VBLibrary.VB6MaskEdBox)
    Public lblDataFim As VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)
    Public lblDataIni As VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)
    Public fraDados As VBLibrary.VB6ControlArray(Of VBLibrary.VB6Frame)
    Public optTipoBanco As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
    Public optOrdem As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
    Public chkHabilitado As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CheckBox)
    Public cmdPLst As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)
    Public txtCodGrupo As VBLibrary.VB6ControlArray(Of VBLibrary.VB6TextBox)
    Public lblGrupo As VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)
    Public lblDenominacaoGrupo As VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)
    Public lstDados As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CheckedListBox)
    Public cmdTodDes As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)
    Public cmdTodSel As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)
    Public lblDados As VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)
    Public WithEvents Picture1 As VBLibrary.VB6PictureBox
    Public WithEvents lblTitulo As VBLibrary.VB6Label
    Public WithEvents Label96 As VBLibrary.VB6Label
    Public WithEvents fraDatas_000 As VBLibrary.VB6Frame
    Public WithEvents mskDataIni_000 As VBLibrary.VB6MaskEdBox
    Public WithEvents mskDataFim_000 As VBLibrary.VB6MaskEdBox
    Public WithEvents lblDataFim_000 As VBLibrary.VB6Label
    Public WithEvents lblDataIni_000 As VBLibrary.VB6Label
    Public WithEvents CRTBAR1 As CRToolBar80.CRTBAR
    Public WithEvents fraDados_000 As VBLibrary.VB6Frame
    Public WithEvents fraTipoBanco As VBLibrary.VB6Frame
    Public WithEvents optTipoBanco_002 As VBLibrary.VB6OptionButton
    Public WithEvents optTipoBanco_001 As VBLibrary.VB6OptionButton
    Public WithEvents optTipoBanco_000 As VBLibrary.VB6OptionButton
    Public WithEvents fraOrdemEmissao As VBLibrary.VB6Frame
    Public WithEvents optOrdem_001 As VBLibrary.VB6OptionButton
    Public WithEvents optOrdem_000 As VBLibrary.VB6OptionButton
    Public WithEvents chkHabilitado_000 As VBLibrary.VB6CheckBox
    Public WithEvents fraGrupoRubrica As VBLibrary.VB6Frame
    Public WithEvents cmdPLst_001 As VBLibrary.VB6CommandButton
    Public WithEvents txtCodGrupo_001 As VBLibrary.VB6TextBox
    Public WithEvents lblGrupo_001 As VBLibrary.VB6Label
    Public WithEvents lblDenominacaoGrupo_001 As VBLibrary.VB6Label
    Public WithEvents fraDadosEmpresa As VBLibrary.VB6Frame
    Public WithEvents txtDigAgEmp As VBLibrary.VB6TextBox
    Public WithEvents txtConv As VBLibrary.VB6TextBox
    Public WithEvents txtAgEmp As VBLibrary.VB6TextBox
    Public WithEvents txtNroContaEmp As VBLibrary.VB6TextBox
    Public WithEvents txtDigContaEmp As VBLibrary.VB6TextBox
    Public WithEvents Label8 As VBLibrary.VB6Label
    Public WithEvents Label7 As VBLibrary.VB6Label
    Public WithEvents Label9 As VBLibrary.VB6Label
    Public WithEvents Label10 As VBLibrary.VB6Label
    Public WithEvents Label11 As VBLibrary.VB6Label
    Public WithEvents fraGrupoBancario As VBLibrary.VB6Frame
    Public WithEvents PL1 As CRPLst80.PL
    Public WithEvents txtCodGrupo_000 As VBLibrary.VB6TextBox
    Public WithEvents cmdPLst_000 As VBLibrary.VB6CommandButton
    Public WithEvents lblDenominacaoGrupo_000 As VBLibrary.VB6Label
    Public WithEvents lblGrupo_000 As VBLibrary.VB6Label
    Public WithEvents lstDados_000 As VBLibrary.VB6CheckedListBox
    Public WithEvents cmdTodDes_000 As VBLibrary.VB6CommandButton
    Public WithEvents cmdTodSel_000 As VBLibrary.VB6CommandButton
    Public WithEvents picOk As VBLibrary.VB6PictureBox
    Public WithEvents msfFolha As VBLibrary.VB6MSFlexGrid
    Public WithEvents mskCompetencia As VBLibrary.VB6MaskEdBox
    Public WithEvents lblTexto As VBLibrary.VB6Label
    Public WithEvents lblDados_000 As VBLibrary.VB6Label
    Public WithEvents TabStrip1 As VBLibrary.VB6TabStrip
    Public WithEvents TabStrip1_TabPage1 As System.Windows.Forms.TabPage
    Public WithEvents Label1 As VBLibrary.VB6Label
    Public WithEvents lblDataFim_002 As VBLibrary.VB6Label
#End Region
End Class
