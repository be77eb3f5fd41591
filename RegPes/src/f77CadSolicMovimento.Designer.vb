<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f77CadSolicMovimento
	Inherits VBLibrary.VB6Form

	'Form overrides dispose to clean up the component list.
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
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Public fraIntervaloDatas As VBLibrary.VB6ControlArray(Of VBLibrary.VB6Frame)
    Public mskDataFim As VBLibrary.VB6ControlArray(Of VBLibrary.VB6MaskEdBox)
    Public mskDataIni As VBLibrary.VB6ControlArray(Of VBLibrary.VB6MaskEdBox)
    Public lblDataFim As VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)
    Public lblDataIni As VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)
    Public cmdPlst As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)
    Public opOrigem As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
    Public WithEvents PL1 As CRPLst80.PL
    Public WithEvents picTitulo As VBLibrary.VB6PictureBox
    Public WithEvents lblTitulo As VBLibrary.VB6Label
    Public WithEvents lblSubtitulo As VBLibrary.VB6Label
    Public WithEvents CRTBAR1 As CRToolBar80.CRTBAR
    Public WithEvents SSTab1 As VBLibrary.VB6SSTab
    Public WithEvents SSTab1_TabPage0 As System.Windows.Forms.TabPage
    Public WithEvents cmdBusca As VBLibrary.VB6CommandButton
    Public WithEvents frFiltroSituacao As VBLibrary.VB6Frame
    Public WithEvents cbSelSituacao As VBLibrary.VB6ComboBox
    Public WithEvents Label4 As VBLibrary.VB6Label
    Public WithEvents fraIntervaloDatas_000 As VBLibrary.VB6Frame
    Public WithEvents mskDataFim_000 As VBLibrary.VB6MaskEdBox
    Public WithEvents mskDataIni_000 As VBLibrary.VB6MaskEdBox
    Public WithEvents lblDataFim_000 As VBLibrary.VB6Label
    Public WithEvents lblDataIni_000 As VBLibrary.VB6Label
    Public WithEvents grGrid As VBLibrary.VB6MSFlexGrid
    Public WithEvents SSTab1_TabPage1 As System.Windows.Forms.TabPage
    Public WithEvents Label1 As VBLibrary.VB6Label
    Public WithEvents Label3 As VBLibrary.VB6Label
    Public WithEvents Label34 As VBLibrary.VB6Label
    Public WithEvents txeDataInclusao As VBLibrary.VB6MaskEdBox
    Public WithEvents txCodSolicitacao As VBLibrary.VB6TextBox
    Public WithEvents cbSituacao As VBLibrary.VB6ComboBox
    Public WithEvents Frame2 As VBLibrary.VB6Frame
    Public WithEvents opOrigem_000 As VBLibrary.VB6OptionButton
    Public WithEvents opOrigem_001 As VBLibrary.VB6OptionButton
    Public WithEvents SSTab2 As VBLibrary.VB6SSTab
    Public WithEvents SSTab2_TabPage0 As System.Windows.Forms.TabPage
    Public WithEvents frmGeral As VBLibrary.VB6FrameNoBorder
    Public WithEvents Frame1 As VBLibrary.VB6Frame
    Public WithEvents cmdPlst_000 As VBLibrary.VB6CommandButton
    Public WithEvents cbLotacaoDestino As VBLibrary.VB6ComboBox
    Public WithEvents cbEmpresaDestino As VBLibrary.VB6ComboBox
    Public WithEvents txeFilialDestino As VBLibrary.VB6TextBox
    Public WithEvents Label7 As VBLibrary.VB6Label
    Public WithEvents Label5 As VBLibrary.VB6Label
    Public WithEvents Label2 As VBLibrary.VB6Label
    Public WithEvents txJustificativa1 As VBLibrary.VB6TextBox
    Public WithEvents txObservacaoSolic1 As VBLibrary.VB6TextBox
    Public WithEvents CRMATR1 As CRSelMat80.CRMATR
    Public WithEvents CRMATR2 As CRSelMat80.CRMATR
    Public WithEvents Label6 As VBLibrary.VB6Label
    Public WithEvents Label14 As VBLibrary.VB6Label
    Public WithEvents Label8 As VBLibrary.VB6Label
    Public WithEvents Label22 As VBLibrary.VB6Label
    Public WithEvents SSTab2_TabPage1 As System.Windows.Forms.TabPage
    Public WithEvents txObservacaoAprov1 As VBLibrary.VB6TextBox
    Public WithEvents Frame3 As VBLibrary.VB6Frame
    Public WithEvents txeDataAcaoAprovador As VBLibrary.VB6MaskEdBox
    Public WithEvents CRMATR3 As CRSelMat80.CRMATR
    Public WithEvents Label28 As VBLibrary.VB6Label
    Public WithEvents cmdEfetiva As VBLibrary.VB6CommandButton
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f77CadSolicMovimento))
        Me.PL1 = New CRPLst80.PL()
        Me.picTitulo = New VBLibrary.VB6PictureBox()
        Me.lblTitulo = New VBLibrary.VB6Label()
        Me.lblSubtitulo = New VBLibrary.VB6Label()
        Me.CRTBAR1 = New CRToolBar80.CRTBAR()
        Me.SSTab1 = New VBLibrary.VB6SSTab()
        Me.SSTab1_TabPage0 = New System.Windows.Forms.TabPage()
        Me.cmdEfetiva = New VBLibrary.VB6CommandButton()
        Me.cmdBusca = New VBLibrary.VB6CommandButton()
        Me.frFiltroSituacao = New VBLibrary.VB6Frame()
        Me.cbSelSituacao = New VBLibrary.VB6ComboBox()
        Me.Label4 = New VBLibrary.VB6Label()
        Me.fraIntervaloDatas_000 = New VBLibrary.VB6Frame()
        Me.mskDataFim_000 = New VBLibrary.VB6MaskEdBox()
        Me.mskDataIni_000 = New VBLibrary.VB6MaskEdBox()
        Me.lblDataFim_000 = New VBLibrary.VB6Label()
        Me.lblDataIni_000 = New VBLibrary.VB6Label()
        Me.grGrid = New VBLibrary.VB6MSFlexGrid()
        Me.SSTab1_TabPage1 = New System.Windows.Forms.TabPage()
        Me.Label1 = New VBLibrary.VB6Label()
        Me.Label3 = New VBLibrary.VB6Label()
        Me.Label34 = New VBLibrary.VB6Label()
        Me.txeDataInclusao = New VBLibrary.VB6MaskEdBox()
        Me.txCodSolicitacao = New VBLibrary.VB6TextBox()
        Me.cbSituacao = New VBLibrary.VB6ComboBox()
        Me.Frame2 = New VBLibrary.VB6Frame()
        Me.opOrigem_000 = New VBLibrary.VB6OptionButton()
        Me.opOrigem_001 = New VBLibrary.VB6OptionButton()
        Me.SSTab2 = New VBLibrary.VB6SSTab()
        Me.SSTab2_TabPage0 = New System.Windows.Forms.TabPage()
        Me.frmGeral = New VBLibrary.VB6FrameNoBorder()
        Me.Frame1 = New VBLibrary.VB6Frame()
        Me.cmdPlst_000 = New VBLibrary.VB6CommandButton()
        Me.cbLotacaoDestino = New VBLibrary.VB6ComboBox()
        Me.cbEmpresaDestino = New VBLibrary.VB6ComboBox()
        Me.txeFilialDestino = New VBLibrary.VB6TextBox()
        Me.Label7 = New VBLibrary.VB6Label()
        Me.Label5 = New VBLibrary.VB6Label()
        Me.Label2 = New VBLibrary.VB6Label()
        Me.txJustificativa1 = New VBLibrary.VB6TextBox()
        Me.txObservacaoSolic1 = New VBLibrary.VB6TextBox()
        Me.CRMATR1 = New CRSelMat80.CRMATR()
        Me.CRMATR2 = New CRSelMat80.CRMATR()
        Me.Label6 = New VBLibrary.VB6Label()
        Me.Label14 = New VBLibrary.VB6Label()
        Me.Label8 = New VBLibrary.VB6Label()
        Me.Label22 = New VBLibrary.VB6Label()
        Me.SSTab2_TabPage1 = New System.Windows.Forms.TabPage()
        Me.txObservacaoAprov1 = New VBLibrary.VB6TextBox()
        Me.Frame3 = New VBLibrary.VB6Frame()
        Me.txeDataAcaoAprovador = New VBLibrary.VB6MaskEdBox()
        Me.CRMATR3 = New CRSelMat80.CRMATR()
        Me.Label28 = New VBLibrary.VB6Label()
        CType(Me.PL1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.picTitulo.SuspendLayout()
        CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SSTab1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SSTab1.SuspendLayout()
        Me.SSTab1_TabPage0.SuspendLayout()
        Me.frFiltroSituacao.SuspendLayout()
        Me.fraIntervaloDatas_000.SuspendLayout()
        CType(Me.grGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SSTab1_TabPage1.SuspendLayout()
        Me.Frame2.SuspendLayout()
        CType(Me.SSTab2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SSTab2.SuspendLayout()
        Me.SSTab2_TabPage0.SuspendLayout()
        Me.frmGeral.SuspendLayout()
        Me.Frame1.SuspendLayout()
        CType(Me.CRMATR1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CRMATR2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SSTab2_TabPage1.SuspendLayout()
        Me.Frame3.SuspendLayout()
        CType(Me.CRMATR3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PL1
        '
        Me.PL1.BackColor = System.Drawing.SystemColors.Control
        Me.PL1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PL1.InvisibleAtRuntime = True
        Me.PL1.KeyPreview = True
        Me.PL1.Location = New System.Drawing.Point(24, 176)
        Me.PL1.Name = "PL1"
        Me.PL1.Size = New System.Drawing.Size(22, 22)
        Me.PL1.TabIndex = 0
        '
        'picTitulo
        '
        Me.picTitulo.BackColor = System.Drawing.SystemColors.HighlightText
        Me.picTitulo.BorderStyle = VBLibrary.VB6BorderStyleConstants.vbFixedSingle
        Me.picTitulo.Controls.Add(Me.lblTitulo)
        Me.picTitulo.Controls.Add(Me.lblSubtitulo)
        Me.picTitulo.Dock = System.Windows.Forms.DockStyle.Top
        Me.picTitulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.picTitulo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.picTitulo.Location = New System.Drawing.Point(0, 0)
        Me.picTitulo.Name = "picTitulo"
        Me.picTitulo.Size = New System.Drawing.Size(979, 49)
        Me.picTitulo.TabIndex = 6
        '
        'lblTitulo
        '
        Me.lblTitulo.AutoSize = True
        Me.lblTitulo.BackColor = System.Drawing.SystemColors.Control
        Me.lblTitulo.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.lblTitulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitulo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTitulo.Location = New System.Drawing.Point(12, 8)
        Me.lblTitulo.Name = "lblTitulo"
        Me.lblTitulo.Size = New System.Drawing.Size(153, 13)
        Me.lblTitulo.TabIndex = 8
        Me.lblTitulo.Text = "Solicitação de Movimento"
        '
        'lblSubtitulo
        '
        Me.lblSubtitulo.AutoSize = True
        Me.lblSubtitulo.BackColor = System.Drawing.SystemColors.Control
        Me.lblSubtitulo.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.lblSubtitulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSubtitulo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSubtitulo.Location = New System.Drawing.Point(28, 26)
        Me.lblSubtitulo.Name = "lblSubtitulo"
        Me.lblSubtitulo.Size = New System.Drawing.Size(199, 13)
        Me.lblSubtitulo.TabIndex = 7
        Me.lblSubtitulo.Text = "Cadastro de Solicitações de Movimentos"
        '
        'CRTBAR1
        '
        Me.CRTBAR1.Align = VBLibrary.VBRUN.AlignConstants.vbAlignTop
        Me.CRTBAR1.BackColor = System.Drawing.SystemColors.Control
        Me.CRTBAR1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CRTBAR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRTBAR1.Location = New System.Drawing.Point(0, 49)
        Me.CRTBAR1.Name = "CRTBAR1"
        Me.CRTBAR1.Size = New System.Drawing.Size(979, 39)
        Me.CRTBAR1.TabIndex = 9
        '
        'SSTab1
        '
        Me.SSTab1.Controls.Add(Me.SSTab1_TabPage0)
        Me.SSTab1.Controls.Add(Me.SSTab1_TabPage1)
        Me.SSTab1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1.ItemSize = New System.Drawing.Size(62, 20)
        Me.SSTab1.Location = New System.Drawing.Point(5, 96)
        Me.SSTab1.Multiline = True
        Me.SSTab1.Name = "SSTab1"
        Me.SSTab1.SelectedIndex = 0
        Me.SSTab1.ShowToolTips = True
        Me.SSTab1.Size = New System.Drawing.Size(971, 477)
        Me.SSTab1.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
        Me.SSTab1.Tab = CType(0, Short)
        Me.SSTab1.TabCaptionAlignment = System.Drawing.StringAlignment.Center
        Me.SSTab1.TabIndex = 10
        Me.SSTab1.TabMaxWidth = 0.0!
        '
        'SSTab1_TabPage0
        '
        Me.SSTab1_TabPage0.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab1_TabPage0.Controls.Add(Me.cmdEfetiva)
        Me.SSTab1_TabPage0.Controls.Add(Me.cmdBusca)
        Me.SSTab1_TabPage0.Controls.Add(Me.frFiltroSituacao)
        Me.SSTab1_TabPage0.Controls.Add(Me.fraIntervaloDatas_000)
        Me.SSTab1_TabPage0.Controls.Add(Me.grGrid)
        Me.SSTab1_TabPage0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1_TabPage0.Location = New System.Drawing.Point(4, 24)
        Me.SSTab1_TabPage0.Name = "SSTab1_TabPage0"
        Me.SSTab1_TabPage0.Size = New System.Drawing.Size(963, 449)
        Me.SSTab1_TabPage0.TabIndex = 0
        Me.SSTab1_TabPage0.Text = "Cadastro"
        '
        'cmdEfetiva
        '
        Me.cmdEfetiva.BackColor = System.Drawing.SystemColors.Control
        Me.cmdEfetiva.Enabled = False
        Me.cmdEfetiva.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEfetiva.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdEfetiva.Location = New System.Drawing.Point(872, 403)
        Me.cmdEfetiva.Name = "cmdEfetiva"
        Me.cmdEfetiva.Size = New System.Drawing.Size(85, 21)
        Me.cmdEfetiva.TabIndex = 23
        Me.cmdEfetiva.Text = "&Efetiva"
        Me.cmdEfetiva.UseVisualStyleBackColor = False
        '
        'cmdBusca
        '
        Me.cmdBusca.BackColor = System.Drawing.SystemColors.Control
        Me.cmdBusca.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBusca.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdBusca.Location = New System.Drawing.Point(584, 35)
        Me.cmdBusca.Name = "cmdBusca"
        Me.cmdBusca.Size = New System.Drawing.Size(85, 21)
        Me.cmdBusca.TabIndex = 3
        Me.cmdBusca.Text = "&Busca"
        Me.cmdBusca.UseVisualStyleBackColor = False
        '
        'frFiltroSituacao
        '
        Me.frFiltroSituacao.BackColor = System.Drawing.SystemColors.Control
        Me.frFiltroSituacao.Controls.Add(Me.cbSelSituacao)
        Me.frFiltroSituacao.Controls.Add(Me.Label4)
        Me.frFiltroSituacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frFiltroSituacao.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frFiltroSituacao.Location = New System.Drawing.Point(336, 8)
        Me.frFiltroSituacao.Name = "frFiltroSituacao"
        Me.frFiltroSituacao.Size = New System.Drawing.Size(237, 49)
        Me.frFiltroSituacao.TabIndex = 20
        Me.frFiltroSituacao.TabStop = False
        Me.frFiltroSituacao.Text = "Filtro pela Situação da Solicitação"
        '
        'cbSelSituacao
        '
        Me.cbSelSituacao.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSelSituacao.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbSelSituacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSelSituacao.Location = New System.Drawing.Point(73, 16)
        Me.cbSelSituacao.Name = "cbSelSituacao"
        Me.cbSelSituacao.Size = New System.Drawing.Size(145, 21)
        Me.cbSelSituacao.Style = VBLibrary.VBRUN.ComboBoxConstants.vbComboDropdownList
        Me.cbSelSituacao.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(19, 20)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(49, 13)
        Me.Label4.TabIndex = 21
        Me.Label4.Text = "Situação"
        '
        'fraIntervaloDatas_000
        '
        Me.fraIntervaloDatas_000.BackColor = System.Drawing.SystemColors.Control
        Me.fraIntervaloDatas_000.Controls.Add(Me.mskDataFim_000)
        Me.fraIntervaloDatas_000.Controls.Add(Me.mskDataIni_000)
        Me.fraIntervaloDatas_000.Controls.Add(Me.lblDataFim_000)
        Me.fraIntervaloDatas_000.Controls.Add(Me.lblDataIni_000)
        Me.fraIntervaloDatas_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraIntervaloDatas_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraIntervaloDatas_000.Location = New System.Drawing.Point(12, 8)
        Me.fraIntervaloDatas_000.Name = "fraIntervaloDatas_000"
        Me.fraIntervaloDatas_000.Size = New System.Drawing.Size(311, 48)
        Me.fraIntervaloDatas_000.TabIndex = 22
        Me.fraIntervaloDatas_000.TabStop = False
        Me.fraIntervaloDatas_000.Text = "Filtro pelo Intervalo de Inclusão da Solicitação"
        '
        'mskDataFim_000
        '
        Me.mskDataFim_000.AllowPromptAsInput = False
        Me.mskDataFim_000.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
        Me.mskDataFim_000.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.mskDataFim_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mskDataFim_000.HidePromptOnLeave = True
        Me.mskDataFim_000.Location = New System.Drawing.Point(212, 17)
        Me.mskDataFim_000.Mask = "##/##/####"
        Me.mskDataFim_000.Name = "mskDataFim_000"
        Me.mskDataFim_000.ResetOnPrompt = False
        Me.mskDataFim_000.ResetOnSpace = False
        Me.mskDataFim_000.Size = New System.Drawing.Size(83, 20)
        Me.mskDataFim_000.TabIndex = 1
        Me.mskDataFim_000.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'mskDataIni_000
        '
        Me.mskDataIni_000.AllowPromptAsInput = False
        Me.mskDataIni_000.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
        Me.mskDataIni_000.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.mskDataIni_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mskDataIni_000.HidePromptOnLeave = True
        Me.mskDataIni_000.Location = New System.Drawing.Point(64, 17)
        Me.mskDataIni_000.Mask = "##/##/####"
        Me.mskDataIni_000.Name = "mskDataIni_000"
        Me.mskDataIni_000.ResetOnPrompt = False
        Me.mskDataIni_000.ResetOnSpace = False
        Me.mskDataIni_000.Size = New System.Drawing.Size(83, 20)
        Me.mskDataIni_000.TabIndex = 0
        Me.mskDataIni_000.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'lblDataFim_000
        '
        Me.lblDataFim_000.AutoSize = True
        Me.lblDataFim_000.BackColor = System.Drawing.SystemColors.Control
        Me.lblDataFim_000.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.lblDataFim_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataFim_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDataFim_000.Location = New System.Drawing.Point(180, 20)
        Me.lblDataFim_000.Name = "lblDataFim_000"
        Me.lblDataFim_000.Size = New System.Drawing.Size(29, 13)
        Me.lblDataFim_000.TabIndex = 24
        Me.lblDataFim_000.Text = "Final"
        '
        'lblDataIni_000
        '
        Me.lblDataIni_000.AutoSize = True
        Me.lblDataIni_000.BackColor = System.Drawing.SystemColors.Control
        Me.lblDataIni_000.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.lblDataIni_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataIni_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDataIni_000.Location = New System.Drawing.Point(27, 20)
        Me.lblDataIni_000.Name = "lblDataIni_000"
        Me.lblDataIni_000.Size = New System.Drawing.Size(34, 13)
        Me.lblDataIni_000.TabIndex = 23
        Me.lblDataIni_000.Text = "Inicial"
        '
        'grGrid
        '
        Me.grGrid.AllowBigSelection = False
        Me.grGrid.AllowUserResizing = VBLibrary.MSFlexGridLib.AllowUserResizeSettings.flexResizeColumns
        Me.grGrid.Appearance = VBLibrary.MSFlexGridLib.AppearanceSettings.flexFlat
        Me.grGrid.BackColorBkg = System.Drawing.Color.Empty
        Me.grGrid.BackColorFixed = System.Drawing.Color.Empty
        Me.grGrid.BackColorSel = System.Drawing.Color.Empty
        Me.grGrid.BorderStyle = VBLibrary.MSFlexGridLib.BorderStyleSettings.flexBorderNone
        Me.grGrid.FixedCols = 0
        Me.grGrid.FocusRect = VBLibrary.MSFlexGridLib.FocusRectSettings.flexFocusNone
        Me.grGrid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grGrid.ForeColorFixed = System.Drawing.Color.Empty
        Me.grGrid.ForeColorSel = System.Drawing.Color.Empty
        Me.grGrid.FormatString = Nothing
        Me.grGrid.GridColor = System.Drawing.Color.Empty
        Me.grGrid.GridColorFixed = System.Drawing.Color.Empty
        Me.grGrid.GridLines = VBLibrary.MSFlexGridLib.GridLineSettings.flexGridNone
        Me.grGrid.GridLinesFixed = VBLibrary.MSFlexGridLib.GridLineSettings.flexGridNone
        Me.grGrid.GridLineWidth = CType(0, Short)
        Me.grGrid.HighLight = VBLibrary.MSFlexGridLib.HighLightSettings.flexHighlightNever
        Me.grGrid.Location = New System.Drawing.Point(8, 64)
        Me.grGrid.Name = "grGrid"
        Me.grGrid.Redraw = False
        Me.grGrid.SelectionMode = VBLibrary.MSFlexGridLib.SelectionModeSettings.flexSelectionByRow
        Me.grGrid.Size = New System.Drawing.Size(949, 333)
        Me.grGrid.TabIndex = 11
        '
        'SSTab1_TabPage1
        '
        Me.SSTab1_TabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab1_TabPage1.Controls.Add(Me.Label1)
        Me.SSTab1_TabPage1.Controls.Add(Me.Label3)
        Me.SSTab1_TabPage1.Controls.Add(Me.Label34)
        Me.SSTab1_TabPage1.Controls.Add(Me.txeDataInclusao)
        Me.SSTab1_TabPage1.Controls.Add(Me.txCodSolicitacao)
        Me.SSTab1_TabPage1.Controls.Add(Me.cbSituacao)
        Me.SSTab1_TabPage1.Controls.Add(Me.Frame2)
        Me.SSTab1_TabPage1.Controls.Add(Me.SSTab2)
        Me.SSTab1_TabPage1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1_TabPage1.Location = New System.Drawing.Point(4, 24)
        Me.SSTab1_TabPage1.Name = "SSTab1_TabPage1"
        Me.SSTab1_TabPage1.Size = New System.Drawing.Size(963, 449)
        Me.SSTab1_TabPage1.TabIndex = 1
        Me.SSTab1_TabPage1.Text = "..."
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(12, 31)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(84, 13)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "Cód. Solicitação"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(455, 31)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(73, 13)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "Data Inclusão"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.SystemColors.Control
        Me.Label34.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label34.Location = New System.Drawing.Point(639, 31)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(104, 13)
        Me.Label34.TabIndex = 14
        Me.Label34.Text = "Situação Solicitação"
        '
        'txeDataInclusao
        '
        Me.txeDataInclusao.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
        Me.txeDataInclusao.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeDataInclusao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeDataInclusao.HidePromptOnLeave = True
        Me.txeDataInclusao.Location = New System.Drawing.Point(531, 27)
        Me.txeDataInclusao.Mask = "##/##/####"
        Me.txeDataInclusao.Name = "txeDataInclusao"
        Me.txeDataInclusao.ResetOnPrompt = False
        Me.txeDataInclusao.ResetOnSpace = False
        Me.txeDataInclusao.Size = New System.Drawing.Size(81, 20)
        Me.txeDataInclusao.TabIndex = 5
        Me.txeDataInclusao.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'txCodSolicitacao
        '
        Me.txCodSolicitacao.Enabled = False
        Me.txCodSolicitacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCodSolicitacao.Location = New System.Drawing.Point(102, 27)
        Me.txCodSolicitacao.MaxLength = 10
        Me.txCodSolicitacao.Name = "txCodSolicitacao"
        Me.txCodSolicitacao.Size = New System.Drawing.Size(80, 20)
        Me.txCodSolicitacao.TabIndex = 4
        Me.txCodSolicitacao.TabStop = False
        '
        'cbSituacao
        '
        Me.cbSituacao.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSituacao.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbSituacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSituacao.Location = New System.Drawing.Point(747, 27)
        Me.cbSituacao.Name = "cbSituacao"
        Me.cbSituacao.Size = New System.Drawing.Size(129, 21)
        Me.cbSituacao.Style = VBLibrary.VBRUN.ComboBoxConstants.vbComboDropdownList
        Me.cbSituacao.TabIndex = 15
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.opOrigem_000)
        Me.Frame2.Controls.Add(Me.opOrigem_001)
        Me.Frame2.Enabled = False
        Me.Frame2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(227, 16)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Size = New System.Drawing.Size(165, 42)
        Me.Frame2.TabIndex = 16
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "Origem Solicitação"
        '
        'opOrigem_000
        '
        Me.opOrigem_000.BackColor = System.Drawing.SystemColors.Control
        Me.opOrigem_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opOrigem_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opOrigem_000.Location = New System.Drawing.Point(24, 18)
        Me.opOrigem_000.Name = "opOrigem_000"
        Me.opOrigem_000.Size = New System.Drawing.Size(62, 17)
        Me.opOrigem_000.TabIndex = 18
        Me.opOrigem_000.TabStop = True
        Me.opOrigem_000.Text = "RH"
        Me.opOrigem_000.UseVisualStyleBackColor = False
        '
        'opOrigem_001
        '
        Me.opOrigem_001.BackColor = System.Drawing.SystemColors.Control
        Me.opOrigem_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opOrigem_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opOrigem_001.Location = New System.Drawing.Point(93, 18)
        Me.opOrigem_001.Name = "opOrigem_001"
        Me.opOrigem_001.Size = New System.Drawing.Size(62, 17)
        Me.opOrigem_001.TabIndex = 17
        Me.opOrigem_001.TabStop = True
        Me.opOrigem_001.Text = "Gestor"
        Me.opOrigem_001.UseVisualStyleBackColor = False
        '
        'SSTab2
        '
        Me.SSTab2.Controls.Add(Me.SSTab2_TabPage0)
        Me.SSTab2.Controls.Add(Me.SSTab2_TabPage1)
        Me.SSTab2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab2.ItemSize = New System.Drawing.Size(62, 20)
        Me.SSTab2.Location = New System.Drawing.Point(8, 86)
        Me.SSTab2.Multiline = True
        Me.SSTab2.Name = "SSTab2"
        Me.SSTab2.SelectedIndex = 0
        Me.SSTab2.ShowToolTips = True
        Me.SSTab2.Size = New System.Drawing.Size(951, 360)
        Me.SSTab2.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
        Me.SSTab2.Tab = CType(0, Short)
        Me.SSTab2.TabCaptionAlignment = System.Drawing.StringAlignment.Center
        Me.SSTab2.TabIndex = 19
        Me.SSTab2.TabMaxWidth = 0.0!
        '
        'SSTab2_TabPage0
        '
        Me.SSTab2_TabPage0.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab2_TabPage0.Controls.Add(Me.frmGeral)
        Me.SSTab2_TabPage0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab2_TabPage0.Location = New System.Drawing.Point(4, 24)
        Me.SSTab2_TabPage0.Name = "SSTab2_TabPage0"
        Me.SSTab2_TabPage0.Size = New System.Drawing.Size(943, 332)
        Me.SSTab2_TabPage0.TabIndex = 0
        Me.SSTab2_TabPage0.Text = "Geral"
        '
        'frmGeral
        '
        Me.frmGeral.BackColor = System.Drawing.SystemColors.Control
        Me.frmGeral.Controls.Add(Me.Frame1)
        Me.frmGeral.Controls.Add(Me.txJustificativa1)
        Me.frmGeral.Controls.Add(Me.txObservacaoSolic1)
        Me.frmGeral.Controls.Add(Me.CRMATR1)
        Me.frmGeral.Controls.Add(Me.CRMATR2)
        Me.frmGeral.Controls.Add(Me.Label6)
        Me.frmGeral.Controls.Add(Me.Label14)
        Me.frmGeral.Controls.Add(Me.Label8)
        Me.frmGeral.Controls.Add(Me.Label22)
        Me.frmGeral.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmGeral.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frmGeral.Location = New System.Drawing.Point(8, 4)
        Me.frmGeral.Name = "frmGeral"
        Me.frmGeral.Size = New System.Drawing.Size(929, 324)
        Me.frmGeral.TabIndex = 30
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.cmdPlst_000)
        Me.Frame1.Controls.Add(Me.cbLotacaoDestino)
        Me.Frame1.Controls.Add(Me.cbEmpresaDestino)
        Me.Frame1.Controls.Add(Me.txeFilialDestino)
        Me.Frame1.Controls.Add(Me.Label7)
        Me.Frame1.Controls.Add(Me.Label5)
        Me.Frame1.Controls.Add(Me.Label2)
        Me.Frame1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(8, 264)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Size = New System.Drawing.Size(913, 57)
        Me.Frame1.TabIndex = 39
        Me.Frame1.TabStop = False
        '
        'cmdPlst_000
        '
        Me.cmdPlst_000.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlst_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlst_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlst_000.Location = New System.Drawing.Point(453, 23)
        Me.cmdPlst_000.Name = "cmdPlst_000"
        Me.cmdPlst_000.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlst_000.TabIndex = 46
        Me.cmdPlst_000.Text = "..."
        Me.cmdPlst_000.UseVisualStyleBackColor = False
        '
        'cbLotacaoDestino
        '
        Me.cbLotacaoDestino.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbLotacaoDestino.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbLotacaoDestino.Location = New System.Drawing.Point(536, 24)
        Me.cbLotacaoDestino.Name = "cbLotacaoDestino"
        Me.cbLotacaoDestino.Size = New System.Drawing.Size(369, 21)
        Me.cbLotacaoDestino.Style = VBLibrary.VBRUN.ComboBoxConstants.vbComboDropdownList
        Me.cbLotacaoDestino.TabIndex = 45
        '
        'cbEmpresaDestino
        '
        Me.cbEmpresaDestino.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbEmpresaDestino.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbEmpresaDestino.Location = New System.Drawing.Point(59, 24)
        Me.cbEmpresaDestino.Name = "cbEmpresaDestino"
        Me.cbEmpresaDestino.Size = New System.Drawing.Size(305, 21)
        Me.cbEmpresaDestino.Style = VBLibrary.VBRUN.ComboBoxConstants.vbComboDropdownList
        Me.cbEmpresaDestino.TabIndex = 44
        '
        'txeFilialDestino
        '
        Me.txeFilialDestino.Enabled = False
        Me.txeFilialDestino.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeFilialDestino.Location = New System.Drawing.Point(400, 24)
        Me.txeFilialDestino.Name = "txeFilialDestino"
        Me.txeFilialDestino.Size = New System.Drawing.Size(49, 20)
        Me.txeFilialDestino.TabIndex = 42
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(486, 27)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(46, 13)
        Me.Label7.TabIndex = 43
        Me.Label7.Text = "Lotação"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(370, 27)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(27, 13)
        Me.Label5.TabIndex = 41
        Me.Label5.Text = "Filial"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(8, 27)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 13)
        Me.Label2.TabIndex = 40
        Me.Label2.Text = "Empresa"
        '
        'txJustificativa1
        '
        Me.txJustificativa1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txJustificativa1.Location = New System.Drawing.Point(8, 120)
        Me.txJustificativa1.MaxLength = 250
        Me.txJustificativa1.Multiline = True
        Me.txJustificativa1.Name = "txJustificativa1"
        Me.txJustificativa1.ScrollBars = VBLibrary.VBRUN.ScrollBarConstants.vbVertical
        Me.txJustificativa1.Size = New System.Drawing.Size(452, 143)
        Me.txJustificativa1.TabIndex = 32
        Me.txJustificativa1.TabStop = False
        '
        'txObservacaoSolic1
        '
        Me.txObservacaoSolic1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txObservacaoSolic1.Location = New System.Drawing.Point(464, 120)
        Me.txObservacaoSolic1.MaxLength = 250
        Me.txObservacaoSolic1.Multiline = True
        Me.txObservacaoSolic1.Name = "txObservacaoSolic1"
        Me.txObservacaoSolic1.ScrollBars = VBLibrary.VBRUN.ScrollBarConstants.vbVertical
        Me.txObservacaoSolic1.Size = New System.Drawing.Size(456, 143)
        Me.txObservacaoSolic1.TabIndex = 31
        Me.txObservacaoSolic1.TabStop = False
        '
        'CRMATR1
        '
        Me.CRMATR1.BackColor = System.Drawing.SystemColors.Control
        Me.CRMATR1.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.CRMATR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRMATR1.Location = New System.Drawing.Point(2, 24)
        Me.CRMATR1.MaximumSize = New System.Drawing.Size(694, 98)
        Me.CRMATR1.MinimumSize = New System.Drawing.Size(414, 76)
        Me.CRMATR1.Name = "CRMATR1"
        Me.CRMATR1.ScaleMode = VBLibrary.VBRUN.ScaleModeConstants.vbPixels
        Me.CRMATR1.Size = New System.Drawing.Size(456, 76)
        Me.CRMATR1.TabIndex = 33
        '
        'CRMATR2
        '
        Me.CRMATR2.BackColor = System.Drawing.SystemColors.Control
        Me.CRMATR2.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.CRMATR2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRMATR2.Location = New System.Drawing.Point(459, 24)
        Me.CRMATR2.MaximumSize = New System.Drawing.Size(694, 98)
        Me.CRMATR2.MinimumSize = New System.Drawing.Size(414, 76)
        Me.CRMATR2.Name = "CRMATR2"
        Me.CRMATR2.ScaleMode = VBLibrary.VBRUN.ScaleModeConstants.vbPixels
        Me.CRMATR2.Size = New System.Drawing.Size(460, 76)
        Me.CRMATR2.TabIndex = 34
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(461, 8)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(143, 13)
        Me.Label6.TabIndex = 38
        Me.Label6.Text = "Colaborador para Movimento"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.SystemColors.Control
        Me.Label14.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(3, 8)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(66, 13)
        Me.Label14.TabIndex = 37
        Me.Label14.Text = "Requisitante"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(6, 104)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(62, 13)
        Me.Label8.TabIndex = 36
        Me.Label8.Text = "Justificativa"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.SystemColors.Control
        Me.Label22.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label22.Location = New System.Drawing.Point(462, 104)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(65, 13)
        Me.Label22.TabIndex = 35
        Me.Label22.Text = "Observação"
        '
        'SSTab2_TabPage1
        '
        Me.SSTab2_TabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab2_TabPage1.Controls.Add(Me.txObservacaoAprov1)
        Me.SSTab2_TabPage1.Controls.Add(Me.Frame3)
        Me.SSTab2_TabPage1.Controls.Add(Me.CRMATR3)
        Me.SSTab2_TabPage1.Controls.Add(Me.Label28)
        Me.SSTab2_TabPage1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab2_TabPage1.Location = New System.Drawing.Point(4, 24)
        Me.SSTab2_TabPage1.Name = "SSTab2_TabPage1"
        Me.SSTab2_TabPage1.Size = New System.Drawing.Size(943, 332)
        Me.SSTab2_TabPage1.TabIndex = 1
        Me.SSTab2_TabPage1.Text = "Aprovador"
        '
        'txObservacaoAprov1
        '
        Me.txObservacaoAprov1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txObservacaoAprov1.Location = New System.Drawing.Point(16, 28)
        Me.txObservacaoAprov1.MaxLength = 250
        Me.txObservacaoAprov1.Multiline = True
        Me.txObservacaoAprov1.Name = "txObservacaoAprov1"
        Me.txObservacaoAprov1.Size = New System.Drawing.Size(769, 215)
        Me.txObservacaoAprov1.TabIndex = 27
        Me.txObservacaoAprov1.TabStop = False
        '
        'Frame3
        '
        Me.Frame3.BackColor = System.Drawing.SystemColors.Control
        Me.Frame3.Controls.Add(Me.txeDataAcaoAprovador)
        Me.Frame3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame3.Location = New System.Drawing.Point(796, 21)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.Size = New System.Drawing.Size(137, 53)
        Me.Frame3.TabIndex = 25
        Me.Frame3.TabStop = False
        Me.Frame3.Text = "Data Ação Aprovador"
        '
        'txeDataAcaoAprovador
        '
        Me.txeDataAcaoAprovador.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
        Me.txeDataAcaoAprovador.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeDataAcaoAprovador.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeDataAcaoAprovador.HidePromptOnLeave = True
        Me.txeDataAcaoAprovador.Location = New System.Drawing.Point(24, 24)
        Me.txeDataAcaoAprovador.Mask = "##/##/####"
        Me.txeDataAcaoAprovador.Name = "txeDataAcaoAprovador"
        Me.txeDataAcaoAprovador.ResetOnPrompt = False
        Me.txeDataAcaoAprovador.ResetOnSpace = False
        Me.txeDataAcaoAprovador.Size = New System.Drawing.Size(81, 20)
        Me.txeDataAcaoAprovador.TabIndex = 26
        Me.txeDataAcaoAprovador.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'CRMATR3
        '
        Me.CRMATR3.BackColor = System.Drawing.SystemColors.Control
        Me.CRMATR3.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.CRMATR3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRMATR3.Location = New System.Drawing.Point(432, 28)
        Me.CRMATR3.MaximumSize = New System.Drawing.Size(694, 98)
        Me.CRMATR3.MinimumSize = New System.Drawing.Size(414, 76)
        Me.CRMATR3.Name = "CRMATR3"
        Me.CRMATR3.ScaleMode = VBLibrary.VBRUN.ScaleModeConstants.vbPixels
        Me.CRMATR3.Size = New System.Drawing.Size(502, 76)
        Me.CRMATR3.TabIndex = 28
        Me.CRMATR3.Visible = False
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.SystemColors.Control
        Me.Label28.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label28.Location = New System.Drawing.Point(14, 12)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(65, 13)
        Me.Label28.TabIndex = 29
        Me.Label28.Text = "Observação"
        '
        'f77CadSolicMovimento
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BorderStyle = VBLibrary.VBRUN.FormBorderStyleConstants.vbFixedSingle
        Me.ClientSize = New System.Drawing.Size(979, 578)
        Me.Controls.Add(Me.CRTBAR1)
        Me.Controls.Add(Me.picTitulo)
        Me.Controls.Add(Me.PL1)
        Me.Controls.Add(Me.SSTab1)
        Me.HelpContextID = 50104000
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(0, 4)
        Me.MaxButton = False
        Me.MDIChild = True
        Me.MinButton = False
        Me.MinimizeBox = False
        Me.Name = "f77CadSolicMovimento"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Cadastros"
        CType(Me.PL1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTitulo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.picTitulo.ResumeLayout(False)
        Me.picTitulo.PerformLayout()
        CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SSTab1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SSTab1.ResumeLayout(False)
        Me.SSTab1_TabPage0.ResumeLayout(False)
        Me.frFiltroSituacao.ResumeLayout(False)
        Me.frFiltroSituacao.PerformLayout()
        Me.fraIntervaloDatas_000.ResumeLayout(False)
        Me.fraIntervaloDatas_000.PerformLayout()
        CType(Me.grGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SSTab1_TabPage1.ResumeLayout(False)
        Me.SSTab1_TabPage1.PerformLayout()
        Me.Frame2.ResumeLayout(False)
        CType(Me.SSTab2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SSTab2.ResumeLayout(False)
        Me.SSTab2_TabPage0.ResumeLayout(False)
        Me.frmGeral.ResumeLayout(False)
        Me.frmGeral.PerformLayout()
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        CType(Me.CRMATR1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CRMATR2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SSTab2_TabPage1.ResumeLayout(False)
        Me.SSTab2_TabPage1.PerformLayout()
        Me.Frame3.ResumeLayout(False)
        Me.Frame3.PerformLayout()
        CType(Me.CRMATR3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
