<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fFichaComplAfLegal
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

    Public WithEvents Picture1 As VBLibrary.VB6PictureBox
    Public WithEvents lblTitulo As VBLibrary.VB6Label
    Public WithEvents Label96 As VBLibrary.VB6Label
    Public WithEvents txTipoAfastamento As VBLibrary.VB6TextBox
    Public WithEvents txCodDoencaOcup As VBLibrary.VB6TextBox
    Public WithEvents txHora As VBLibrary.VB6TextBox
    Public WithEvents txLocalAting As VBLibrary.VB6TextBox
    Public WithEvents txGravidade As VBLibrary.VB6TextBox
    Public WithEvents txCodAcid As VBLibrary.VB6TextBox
    Public WithEvents txCodLotac As VBLibrary.VB6TextBox
    Public WithEvents opAcidDoenca_000 As VBLibrary.VB6OptionButton
    Public WithEvents opAcidDoenca_001 As VBLibrary.VB6OptionButton
    Public WithEvents txeData As VBLibrary.VB6MaskEdBox
    Public WithEvents CRTBAR1 As CRToolBar80.CRTBAR
    Public WithEvents Label4 As VBLibrary.VB6Label
    Public WithEvents Label1 As VBLibrary.VB6Label
    Public WithEvents Label9 As VBLibrary.VB6Label
    Public WithEvents Label3 As VBLibrary.VB6Label
    Public WithEvents Label16 As VBLibrary.VB6Label
    Public WithEvents Label2 As VBLibrary.VB6Label
    Public WithEvents Label10 As VBLibrary.VB6Label
    Public WithEvents Label8 As VBLibrary.VB6Label
    Public WithEvents lblLotac As VBLibrary.VB6Label
    Public WithEvents lblAcid As VBLibrary.VB6Label
    Public WithEvents lblDoenca As VBLibrary.VB6Label
    Public WithEvents lblLocal As VBLibrary.VB6Label
    Public WithEvents lblGrav As VBLibrary.VB6Label

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fFichaComplAfLegal))
        Me.Picture1 = New VBLibrary.VB6PictureBox
        Me.lblTitulo = New VBLibrary.VB6Label
        Me.Label96 = New VBLibrary.VB6Label
        Me.txTipoAfastamento = New VBLibrary.VB6TextBox
        Me.txCodDoencaOcup = New VBLibrary.VB6TextBox
        Me.txHora = New VBLibrary.VB6TextBox
        Me.txLocalAting = New VBLibrary.VB6TextBox
        Me.txGravidade = New VBLibrary.VB6TextBox
        Me.txCodAcid = New VBLibrary.VB6TextBox
        Me.txCodLotac = New VBLibrary.VB6TextBox
        Me.opAcidDoenca_000 = New VBLibrary.VB6OptionButton
        Me.opAcidDoenca_001 = New VBLibrary.VB6OptionButton
        Me.txeData = New VBLibrary.VB6MaskEdBox
        Me.CRTBAR1 = New CRToolBar80.CRTBAR
        Me.Label4 = New VBLibrary.VB6Label
        Me.Label1 = New VBLibrary.VB6Label
        Me.Label9 = New VBLibrary.VB6Label
        Me.Label3 = New VBLibrary.VB6Label
        Me.Label16 = New VBLibrary.VB6Label
        Me.Label2 = New VBLibrary.VB6Label
        Me.Label10 = New VBLibrary.VB6Label
        Me.Label8 = New VBLibrary.VB6Label
        Me.lblLotac = New VBLibrary.VB6Label
        Me.lblAcid = New VBLibrary.VB6Label
        Me.lblDoenca = New VBLibrary.VB6Label
        Me.lblLocal = New VBLibrary.VB6Label
        Me.lblGrav = New VBLibrary.VB6Label
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Picture1.SuspendLayout()
        CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.Picture1.Size = New System.Drawing.Size(499, 49)
        Me.Picture1.TabIndex = 23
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
        Me.lblTitulo.Size = New System.Drawing.Size(318, 13)
        Me.lblTitulo.TabIndex = 25
        Me.lblTitulo.Text = "Dados Complementares Acidente/Doença Ocupacional"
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
        Me.Label96.Size = New System.Drawing.Size(349, 13)
        Me.Label96.TabIndex = 24
        Me.Label96.Text = "Detalhamento dados complementares do acidente/doença ocupacional."
        '
        'txTipoAfastamento
        '
        Me.txTipoAfastamento.Enabled = False
        Me.txTipoAfastamento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txTipoAfastamento.Location = New System.Drawing.Point(104, 96)
        Me.txTipoAfastamento.Name = "txTipoAfastamento"
        Me.txTipoAfastamento.Size = New System.Drawing.Size(233, 20)
        Me.txTipoAfastamento.TabIndex = 9
        '
        'txCodDoencaOcup
        '
        Me.txCodDoencaOcup.Enabled = False
        Me.txCodDoencaOcup.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCodDoencaOcup.Location = New System.Drawing.Point(128, 200)
        Me.txCodDoencaOcup.Name = "txCodDoencaOcup"
        Me.txCodDoencaOcup.Size = New System.Drawing.Size(85, 20)
        Me.txCodDoencaOcup.TabIndex = 7
        Me.txCodDoencaOcup.TabStop = False
        '
        'txHora
        '
        Me.txHora.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txHora.Location = New System.Drawing.Point(128, 128)
        Me.txHora.MaxLength = 5
        Me.txHora.Name = "txHora"
        Me.txHora.Size = New System.Drawing.Size(85, 20)
        Me.txHora.TabIndex = 6
        Me.txHora.TabStop = False
        '
        'txLocalAting
        '
        Me.txLocalAting.Enabled = False
        Me.txLocalAting.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txLocalAting.Location = New System.Drawing.Point(128, 224)
        Me.txLocalAting.Name = "txLocalAting"
        Me.txLocalAting.Size = New System.Drawing.Size(85, 20)
        Me.txLocalAting.TabIndex = 5
        Me.txLocalAting.TabStop = False
        '
        'txGravidade
        '
        Me.txGravidade.Enabled = False
        Me.txGravidade.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txGravidade.Location = New System.Drawing.Point(128, 248)
        Me.txGravidade.Name = "txGravidade"
        Me.txGravidade.Size = New System.Drawing.Size(85, 20)
        Me.txGravidade.TabIndex = 4
        Me.txGravidade.TabStop = False
        '
        'txCodAcid
        '
        Me.txCodAcid.Enabled = False
        Me.txCodAcid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCodAcid.Location = New System.Drawing.Point(128, 176)
        Me.txCodAcid.Name = "txCodAcid"
        Me.txCodAcid.Size = New System.Drawing.Size(85, 20)
        Me.txCodAcid.TabIndex = 3
        Me.txCodAcid.TabStop = False
        '
        'txCodLotac
        '
        Me.txCodLotac.Enabled = False
        Me.txCodLotac.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCodLotac.Location = New System.Drawing.Point(128, 152)
        Me.txCodLotac.Name = "txCodLotac"
        Me.txCodLotac.Size = New System.Drawing.Size(117, 20)
        Me.txCodLotac.TabIndex = 2
        Me.txCodLotac.TabStop = False
        '
        'opAcidDoenca_000
        '
        Me.opAcidDoenca_000.BackColor = System.Drawing.SystemColors.Control
        Me.opAcidDoenca_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opAcidDoenca_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opAcidDoenca_000.Location = New System.Drawing.Point(252, 128)
        Me.opAcidDoenca_000.Name = "opAcidDoenca_000"
        Me.opAcidDoenca_000.Size = New System.Drawing.Size(105, 16)
        Me.opAcidDoenca_000.TabIndex = 1
        Me.opAcidDoenca_000.TabStop = True
        Me.opAcidDoenca_000.Text = "Acid. Trabalho"
        Me.opAcidDoenca_000.UseVisualStyleBackColor = False
        '
        'opAcidDoenca_001
        '
        Me.opAcidDoenca_001.BackColor = System.Drawing.SystemColors.Control
        Me.opAcidDoenca_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opAcidDoenca_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opAcidDoenca_001.Location = New System.Drawing.Point(364, 128)
        Me.opAcidDoenca_001.Name = "opAcidDoenca_001"
        Me.opAcidDoenca_001.Size = New System.Drawing.Size(127, 16)
        Me.opAcidDoenca_001.TabIndex = 0
        Me.opAcidDoenca_001.TabStop = True
        Me.opAcidDoenca_001.Text = "Doença Ocupacional"
        Me.opAcidDoenca_001.UseVisualStyleBackColor = False
        '
        'txeData
        '
        Me.txeData.AllowPromptAsInput = False
        Me.txeData.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
        Me.txeData.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeData.Enabled = False
        Me.txeData.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeData.HidePromptOnLeave = True
        Me.txeData.Location = New System.Drawing.Point(384, 96)
        Me.txeData.Name = "txeData"
        Me.txeData.ResetOnPrompt = False
        Me.txeData.ResetOnSpace = False
        Me.txeData.Size = New System.Drawing.Size(81, 20)
        Me.txeData.TabIndex = 8
        Me.txeData.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        '
        'CRTBAR1
        '
        Me.CRTBAR1.Align = VBLibrary.VBRUN.AlignConstants.vbAlignTop
        Me.CRTBAR1.BackColor = System.Drawing.SystemColors.Control
        Me.CRTBAR1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CRTBAR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRTBAR1.Location = New System.Drawing.Point(0, 49)
        Me.CRTBAR1.Name = "CRTBAR1"
        Me.CRTBAR1.Size = New System.Drawing.Size(499, 39)
        Me.CRTBAR1.TabIndex = 26
        '
        'Label4
        '
        Me.Label4.Appearance = VBLibrary.VB6AppearanceConstants.vbFlat
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.SystemColors.Window
        Me.Label4.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label4.Location = New System.Drawing.Point(352, 100)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(30, 13)
        Me.Label4.TabIndex = 22
        Me.Label4.Text = "Data"
        '
        'Label1
        '
        Me.Label1.Appearance = VBLibrary.VB6AppearanceConstants.vbFlat
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Window
        Me.Label1.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label1.Location = New System.Drawing.Point(12, 96)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(90, 13)
        Me.Label1.TabIndex = 21
        Me.Label1.Text = "Tipo Afastamento"
        '
        'Label9
        '
        Me.Label9.Appearance = VBLibrary.VB6AppearanceConstants.vbFlat
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.SystemColors.Window
        Me.Label9.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label9.Location = New System.Drawing.Point(8, 203)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(102, 13)
        Me.Label9.TabIndex = 20
        Me.Label9.Text = "Cód. Doença Ocup."
        '
        'Label3
        '
        Me.Label3.Appearance = VBLibrary.VB6AppearanceConstants.vbFlat
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.SystemColors.Window
        Me.Label3.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label3.Location = New System.Drawing.Point(8, 227)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(74, 13)
        Me.Label3.TabIndex = 19
        Me.Label3.Text = "Local Atingido"
        '
        'Label16
        '
        Me.Label16.Appearance = VBLibrary.VB6AppearanceConstants.vbFlat
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.SystemColors.Window
        Me.Label16.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label16.Location = New System.Drawing.Point(8, 251)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(56, 13)
        Me.Label16.TabIndex = 18
        Me.Label16.Text = "Gravidade"
        '
        'Label2
        '
        Me.Label2.Appearance = VBLibrary.VB6AppearanceConstants.vbFlat
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.Window
        Me.Label2.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label2.Location = New System.Drawing.Point(8, 131)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(85, 13)
        Me.Label2.TabIndex = 17
        Me.Label2.Text = "Hora Ocorrência"
        '
        'Label10
        '
        Me.Label10.Appearance = VBLibrary.VB6AppearanceConstants.vbFlat
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.SystemColors.Window
        Me.Label10.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label10.Location = New System.Drawing.Point(8, 179)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(101, 13)
        Me.Label10.TabIndex = 16
        Me.Label10.Text = "Cód. Acid. Trabalho"
        '
        'Label8
        '
        Me.Label8.Appearance = VBLibrary.VB6AppearanceConstants.vbFlat
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.SystemColors.Window
        Me.Label8.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label8.Location = New System.Drawing.Point(8, 155)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(116, 13)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "Lotação da Ocorrência"
        '
        'lblLotac
        '
        Me.lblLotac.AutoSize = True
        Me.lblLotac.BackColor = System.Drawing.SystemColors.Control
        Me.lblLotac.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.lblLotac.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLotac.ForeColor = System.Drawing.Color.Blue
        Me.lblLotac.Location = New System.Drawing.Point(249, 156)
        Me.lblLotac.Name = "lblLotac"
        Me.lblLotac.Size = New System.Drawing.Size(46, 13)
        Me.lblLotac.TabIndex = 14
        Me.lblLotac.Text = "Lotacao"
        '
        'lblAcid
        '
        Me.lblAcid.AutoSize = True
        Me.lblAcid.BackColor = System.Drawing.SystemColors.Control
        Me.lblAcid.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.lblAcid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAcid.ForeColor = System.Drawing.Color.Blue
        Me.lblAcid.Location = New System.Drawing.Point(218, 180)
        Me.lblAcid.Name = "lblAcid"
        Me.lblAcid.Size = New System.Drawing.Size(53, 13)
        Me.lblAcid.TabIndex = 13
        Me.lblAcid.Text = "Acid Trab"
        '
        'lblDoenca
        '
        Me.lblDoenca.AutoSize = True
        Me.lblDoenca.BackColor = System.Drawing.SystemColors.Control
        Me.lblDoenca.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.lblDoenca.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDoenca.ForeColor = System.Drawing.Color.Blue
        Me.lblDoenca.Location = New System.Drawing.Point(218, 204)
        Me.lblDoenca.Name = "lblDoenca"
        Me.lblDoenca.Size = New System.Drawing.Size(45, 13)
        Me.lblDoenca.TabIndex = 12
        Me.lblDoenca.Text = "Doenca"
        '
        'lblLocal
        '
        Me.lblLocal.AutoSize = True
        Me.lblLocal.BackColor = System.Drawing.SystemColors.Control
        Me.lblLocal.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.lblLocal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLocal.ForeColor = System.Drawing.Color.Blue
        Me.lblLocal.Location = New System.Drawing.Point(218, 228)
        Me.lblLocal.Name = "lblLocal"
        Me.lblLocal.Size = New System.Drawing.Size(33, 13)
        Me.lblLocal.TabIndex = 11
        Me.lblLocal.Text = "Local"
        '
        'lblGrav
        '
        Me.lblGrav.AutoSize = True
        Me.lblGrav.BackColor = System.Drawing.SystemColors.Control
        Me.lblGrav.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.lblGrav.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGrav.ForeColor = System.Drawing.Color.Blue
        Me.lblGrav.Location = New System.Drawing.Point(218, 252)
        Me.lblGrav.Name = "lblGrav"
        Me.lblGrav.Size = New System.Drawing.Size(56, 13)
        Me.lblGrav.TabIndex = 10
        Me.lblGrav.Text = "Gravidade"
        '
        'fFichaComplAfLegal
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BorderStyle = VBLibrary.VBRUN.FormBorderStyleConstants.FixedSingle
        Me.ClientSize = New System.Drawing.Size(499, 277)
        Me.Controls.Add(Me.CRTBAR1)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.txTipoAfastamento)
        Me.Controls.Add(Me.txCodDoencaOcup)
        Me.Controls.Add(Me.txHora)
        Me.Controls.Add(Me.txLocalAting)
        Me.Controls.Add(Me.txGravidade)
        Me.Controls.Add(Me.txCodAcid)
        Me.Controls.Add(Me.txCodLotac)
        Me.Controls.Add(Me.opAcidDoenca_000)
        Me.Controls.Add(Me.opAcidDoenca_001)
        Me.Controls.Add(Me.txeData)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.lblLotac)
        Me.Controls.Add(Me.lblAcid)
        Me.Controls.Add(Me.lblDoenca)
        Me.Controls.Add(Me.lblLocal)
        Me.Controls.Add(Me.lblGrav)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(6, 85)
        Me.MaxButton = False
        Me.MinButton = False
        Me.MinimizeBox = False
        Me.Name = "fFichaComplAfLegal"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Dados Complementares Acidente/Doença Ocupacional"
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Picture1.ResumeLayout(False)
        Me.Picture1.PerformLayout()
        CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
