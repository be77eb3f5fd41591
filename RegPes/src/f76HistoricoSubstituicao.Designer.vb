Imports VBLibrary

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f76HistoricoSubstituicao
    Inherits VBLibrary.VB6Form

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

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f76HistoricoSubstituicao))
        Me.CRTBAR1 = New CRToolBar80.CRTBAR()
        Me.Frame1 = New VBLibrary.VB6Frame()
        Me.CRMATR1 = New CRSelMat80.CRMATR()
        Me.txtLotacao_000 = New VBLibrary.VB6TextBox()
        Me.txtMotivoContrato_000 = New VBLibrary.VB6TextBox()
        Me.txtDataAdmissao_000 = New VBLibrary.VB6TextBox()
        Me.txtDataRescisao_000 = New VBLibrary.VB6TextBox()
        Me.txtMotivoSaida_000 = New VBLibrary.VB6TextBox()
        Me.Label3 = New VBLibrary.VB6Label()
        Me.Label4 = New VBLibrary.VB6Label()
        Me.Label5 = New VBLibrary.VB6Label()
        Me.Label6 = New VBLibrary.VB6Label()
        Me.Label7 = New VBLibrary.VB6Label()
        Me.Frame2 = New VBLibrary.VB6Frame()
        Me.CRMATR2 = New CRSelMat80.CRMATR()
        Me.txtLotacao_001 = New VBLibrary.VB6TextBox()
        Me.txtMotivoSaida_001 = New VBLibrary.VB6TextBox()
        Me.txtDataRescisao_001 = New VBLibrary.VB6TextBox()
        Me.txtMotivoContrato_001 = New VBLibrary.VB6TextBox()
        Me.txtDataAdmissao_001 = New VBLibrary.VB6TextBox()
        Me.Label12 = New VBLibrary.VB6Label()
        Me.Label11 = New VBLibrary.VB6Label()
        Me.Label10 = New VBLibrary.VB6Label()
        Me.Label9 = New VBLibrary.VB6Label()
        Me.Label8 = New VBLibrary.VB6Label()
        Me.Picture1 = New VBLibrary.VB6PictureBox()
        Me.Label1 = New VBLibrary.VB6Label()
        Me.Label2 = New VBLibrary.VB6Label()
        Me.grCot = New VBLibrary.VB6MSFlexGrid()
        Me.Label20 = New VBLibrary.VB6Label()
        CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame1.SuspendLayout()
        CType(Me.CRMATR1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame2.SuspendLayout()
        CType(Me.CRMATR2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Picture1.SuspendLayout()
        CType(Me.grCot, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CRTBAR1
        '
        Me.CRTBAR1.Align = VBRUN.AlignConstants.vbAlignTop
        Me.CRTBAR1.BackColor = System.Drawing.SystemColors.Control
        Me.CRTBAR1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CRTBAR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRTBAR1.Location = New System.Drawing.Point(0, 49)
        Me.CRTBAR1.Name = "CRTBAR1"
        Me.CRTBAR1.Size = New System.Drawing.Size(961, 39)
        Me.CRTBAR1.TabIndex = 27
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.CRMATR1)
        Me.Frame1.Controls.Add(Me.txtLotacao_000)
        Me.Frame1.Controls.Add(Me.txtMotivoContrato_000)
        Me.Frame1.Controls.Add(Me.txtDataAdmissao_000)
        Me.Frame1.Controls.Add(Me.txtDataRescisao_000)
        Me.Frame1.Controls.Add(Me.txtMotivoSaida_000)
        Me.Frame1.Controls.Add(Me.Label3)
        Me.Frame1.Controls.Add(Me.Label4)
        Me.Frame1.Controls.Add(Me.Label5)
        Me.Frame1.Controls.Add(Me.Label6)
        Me.Frame1.Controls.Add(Me.Label7)
        Me.Frame1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.Color.Blue
        Me.Frame1.Location = New System.Drawing.Point(4, 92)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Size = New System.Drawing.Size(468, 217)
        Me.Frame1.TabIndex = 4
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Colaborador Substituto"
        '
        'CRMATR1
        '
        Me.CRMATR1.BackColor = System.Drawing.SystemColors.Control
        Me.CRMATR1.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.CRMATR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRMATR1.Location = New System.Drawing.Point(8, 13)
        Me.CRMATR1.MaximumSize = New System.Drawing.Size(694, 98)
        Me.CRMATR1.MinimumSize = New System.Drawing.Size(414, 76)
        Me.CRMATR1.Name = "CRMATR1"
        Me.CRMATR1.ScaleMode = VBRUN.ScaleModeConstants.vbPixels
        Me.CRMATR1.Size = New System.Drawing.Size(450, 76)
        Me.CRMATR1.TabIndex = 28
        '
        'txtLotacao_000
        '
        Me.txtLotacao_000.BackColor = System.Drawing.SystemColors.Control
        Me.txtLotacao_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLotacao_000.ForeColor = System.Drawing.Color.Blue
        Me.txtLotacao_000.Location = New System.Drawing.Point(12, 104)
        Me.txtLotacao_000.Name = "txtLotacao_000"
        Me.txtLotacao_000.ReadOnly = True
        Me.txtLotacao_000.Size = New System.Drawing.Size(444, 20)
        Me.txtLotacao_000.TabIndex = 9
        '
        'txtMotivoContrato_000
        '
        Me.txtMotivoContrato_000.BackColor = System.Drawing.SystemColors.Control
        Me.txtMotivoContrato_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMotivoContrato_000.ForeColor = System.Drawing.Color.Blue
        Me.txtMotivoContrato_000.Location = New System.Drawing.Point(96, 144)
        Me.txtMotivoContrato_000.Name = "txtMotivoContrato_000"
        Me.txtMotivoContrato_000.ReadOnly = True
        Me.txtMotivoContrato_000.Size = New System.Drawing.Size(360, 20)
        Me.txtMotivoContrato_000.TabIndex = 8
        '
        'txtDataAdmissao_000
        '
        Me.txtDataAdmissao_000.BackColor = System.Drawing.SystemColors.Control
        Me.txtDataAdmissao_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataAdmissao_000.ForeColor = System.Drawing.Color.Blue
        Me.txtDataAdmissao_000.Location = New System.Drawing.Point(12, 144)
        Me.txtDataAdmissao_000.Name = "txtDataAdmissao_000"
        Me.txtDataAdmissao_000.ReadOnly = True
        Me.txtDataAdmissao_000.Size = New System.Drawing.Size(73, 20)
        Me.txtDataAdmissao_000.TabIndex = 7
        '
        'txtDataRescisao_000
        '
        Me.txtDataRescisao_000.BackColor = System.Drawing.SystemColors.Control
        Me.txtDataRescisao_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataRescisao_000.ForeColor = System.Drawing.Color.Blue
        Me.txtDataRescisao_000.Location = New System.Drawing.Point(12, 184)
        Me.txtDataRescisao_000.Name = "txtDataRescisao_000"
        Me.txtDataRescisao_000.ReadOnly = True
        Me.txtDataRescisao_000.Size = New System.Drawing.Size(73, 20)
        Me.txtDataRescisao_000.TabIndex = 6
        '
        'txtMotivoSaida_000
        '
        Me.txtMotivoSaida_000.BackColor = System.Drawing.SystemColors.Control
        Me.txtMotivoSaida_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMotivoSaida_000.ForeColor = System.Drawing.Color.Blue
        Me.txtMotivoSaida_000.Location = New System.Drawing.Point(96, 184)
        Me.txtMotivoSaida_000.Name = "txtMotivoSaida_000"
        Me.txtMotivoSaida_000.ReadOnly = True
        Me.txtMotivoSaida_000.Size = New System.Drawing.Size(360, 20)
        Me.txtMotivoSaida_000.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(9, 88)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(46, 13)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "Lotação"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(9, 128)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(78, 13)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "Data Admissão"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(93, 128)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(97, 13)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "Motivo do Contrato"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(9, 168)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(77, 13)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "Data Rescisão"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(93, 168)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(86, 13)
        Me.Label7.TabIndex = 10
        Me.Label7.Text = "Motivo da Saída"
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.CRMATR2)
        Me.Frame2.Controls.Add(Me.txtLotacao_001)
        Me.Frame2.Controls.Add(Me.txtMotivoSaida_001)
        Me.Frame2.Controls.Add(Me.txtDataRescisao_001)
        Me.Frame2.Controls.Add(Me.txtMotivoContrato_001)
        Me.Frame2.Controls.Add(Me.txtDataAdmissao_001)
        Me.Frame2.Controls.Add(Me.Label12)
        Me.Frame2.Controls.Add(Me.Label11)
        Me.Frame2.Controls.Add(Me.Label10)
        Me.Frame2.Controls.Add(Me.Label9)
        Me.Frame2.Controls.Add(Me.Label8)
        Me.Frame2.Enabled = False
        Me.Frame2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame2.ForeColor = System.Drawing.Color.Blue
        Me.Frame2.Location = New System.Drawing.Point(486, 92)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Size = New System.Drawing.Size(468, 217)
        Me.Frame2.TabIndex = 3
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "Colaborador Substituído"
        '
        'CRMATR2
        '
        Me.CRMATR2.BackColor = System.Drawing.SystemColors.Control
        Me.CRMATR2.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.CRMATR2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRMATR2.Location = New System.Drawing.Point(8, 13)
        Me.CRMATR2.MaximumSize = New System.Drawing.Size(694, 98)
        Me.CRMATR2.MinimumSize = New System.Drawing.Size(414, 76)
        Me.CRMATR2.Name = "CRMATR2"
        Me.CRMATR2.ScaleMode = VBRUN.ScaleModeConstants.vbPixels
        Me.CRMATR2.Size = New System.Drawing.Size(449, 76)
        Me.CRMATR2.TabIndex = 29
        '
        'txtLotacao_001
        '
        Me.txtLotacao_001.BackColor = System.Drawing.SystemColors.Control
        Me.txtLotacao_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLotacao_001.ForeColor = System.Drawing.Color.Blue
        Me.txtLotacao_001.Location = New System.Drawing.Point(12, 104)
        Me.txtLotacao_001.Name = "txtLotacao_001"
        Me.txtLotacao_001.ReadOnly = True
        Me.txtLotacao_001.Size = New System.Drawing.Size(444, 20)
        Me.txtLotacao_001.TabIndex = 26
        '
        'txtMotivoSaida_001
        '
        Me.txtMotivoSaida_001.BackColor = System.Drawing.SystemColors.Control
        Me.txtMotivoSaida_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMotivoSaida_001.ForeColor = System.Drawing.Color.Blue
        Me.txtMotivoSaida_001.Location = New System.Drawing.Point(96, 184)
        Me.txtMotivoSaida_001.Name = "txtMotivoSaida_001"
        Me.txtMotivoSaida_001.ReadOnly = True
        Me.txtMotivoSaida_001.Size = New System.Drawing.Size(360, 20)
        Me.txtMotivoSaida_001.TabIndex = 25
        '
        'txtDataRescisao_001
        '
        Me.txtDataRescisao_001.BackColor = System.Drawing.SystemColors.Control
        Me.txtDataRescisao_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataRescisao_001.ForeColor = System.Drawing.Color.Blue
        Me.txtDataRescisao_001.Location = New System.Drawing.Point(12, 184)
        Me.txtDataRescisao_001.Name = "txtDataRescisao_001"
        Me.txtDataRescisao_001.ReadOnly = True
        Me.txtDataRescisao_001.Size = New System.Drawing.Size(73, 20)
        Me.txtDataRescisao_001.TabIndex = 24
        '
        'txtMotivoContrato_001
        '
        Me.txtMotivoContrato_001.BackColor = System.Drawing.SystemColors.Control
        Me.txtMotivoContrato_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMotivoContrato_001.ForeColor = System.Drawing.Color.Blue
        Me.txtMotivoContrato_001.Location = New System.Drawing.Point(96, 144)
        Me.txtMotivoContrato_001.Name = "txtMotivoContrato_001"
        Me.txtMotivoContrato_001.ReadOnly = True
        Me.txtMotivoContrato_001.Size = New System.Drawing.Size(360, 20)
        Me.txtMotivoContrato_001.TabIndex = 23
        '
        'txtDataAdmissao_001
        '
        Me.txtDataAdmissao_001.BackColor = System.Drawing.SystemColors.Control
        Me.txtDataAdmissao_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataAdmissao_001.ForeColor = System.Drawing.Color.Blue
        Me.txtDataAdmissao_001.Location = New System.Drawing.Point(12, 144)
        Me.txtDataAdmissao_001.Name = "txtDataAdmissao_001"
        Me.txtDataAdmissao_001.ReadOnly = True
        Me.txtDataAdmissao_001.Size = New System.Drawing.Size(73, 20)
        Me.txtDataAdmissao_001.TabIndex = 18
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.SystemColors.Control
        Me.Label12.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(93, 168)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(86, 13)
        Me.Label12.TabIndex = 22
        Me.Label12.Text = "Motivo da Saída"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.SystemColors.Control
        Me.Label11.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(9, 168)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(77, 13)
        Me.Label11.TabIndex = 21
        Me.Label11.Text = "Data Rescisão"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(93, 128)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(97, 13)
        Me.Label10.TabIndex = 20
        Me.Label10.Text = "Motivo do Contrato"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(9, 128)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(78, 13)
        Me.Label9.TabIndex = 19
        Me.Label9.Text = "Data Admissão"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(9, 88)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(46, 13)
        Me.Label8.TabIndex = 17
        Me.Label8.Text = "Lotação"
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.SystemColors.Window
        Me.Picture1.BorderStyle = VBLibrary.VB6BorderStyleConstants.vb6FixedSingle
        Me.Picture1.Controls.Add(Me.Label1)
        Me.Picture1.Controls.Add(Me.Label2)
        Me.Picture1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Picture1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(0, 0)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.Size = New System.Drawing.Size(961, 49)
        Me.Picture1.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(20, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(155, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Histórico de Substituições"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(36, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(371, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Histórico de Colaboradores Substituídos a partir do Colaborador Selecionado."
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
        Me.grCot.GridLineWidth = CType(0, Short)
        Me.grCot.HighLight = VBLibrary.MSFlexGridLib.HighLightSettings.flexHighlightWithFocus
        Me.grCot.Location = New System.Drawing.Point(4, 336)
        Me.grCot.Name = "grCot"
        Me.grCot.Redraw = False
        Me.grCot.SelectionMode = VBLibrary.MSFlexGridLib.SelectionModeSettings.flexSelectionByRow
        Me.grCot.Size = New System.Drawing.Size(950, 201)
        Me.grCot.TabIndex = 15
        Me.grCot.TabStop = False
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.SystemColors.Control
        Me.Label20.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Location = New System.Drawing.Point(1, 316)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(48, 13)
        Me.Label20.TabIndex = 16
        Me.Label20.Text = "Histórico"
        '
        'f76HistoricoSubstituicao
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BorderStyle = VBRUN.FormBorderStyleConstants.vbFixedSingle
        Me.ClientSize = New System.Drawing.Size(961, 544)
        Me.Controls.Add(Me.CRTBAR1)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.grCot)
        Me.Controls.Add(Me.Label20)
        Me.HelpContextID = 40206000
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(0, 4)
        Me.MaxButton = False
        Me.MDIChild = True
        Me.MinButton = False
        Me.MinimizeBox = False
        Me.Name = "f76HistoricoSubstituicao"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Históricos"
        CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        CType(Me.CRMATR1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        CType(Me.CRMATR2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Picture1.ResumeLayout(False)
        Me.Picture1.PerformLayout()
        CType(Me.grCot, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public txtLotacao As VBLibrary.VB6ControlArray(Of VBLibrary.VB6TextBox)
    Public txtMotivoContrato As VBLibrary.VB6ControlArray(Of VBLibrary.VB6TextBox)
    Public txtDataAdmissao As VBLibrary.VB6ControlArray(Of VBLibrary.VB6TextBox)
    Public txtDataRescisao As VBLibrary.VB6ControlArray(Of VBLibrary.VB6TextBox)
    Public txtMotivoSaida As VBLibrary.VB6ControlArray(Of VBLibrary.VB6TextBox)
    Public WithEvents CRTBAR1 As CRToolBar80.CRTBAR
    Public WithEvents Frame1 As VBLibrary.VB6Frame
    Public WithEvents CRMATR1 As CRSelMat80.CRMATR
    Public WithEvents txtLotacao_000 As VBLibrary.VB6TextBox
    Public WithEvents txtMotivoContrato_000 As VBLibrary.VB6TextBox
    Public WithEvents txtDataAdmissao_000 As VBLibrary.VB6TextBox
    Public WithEvents txtDataRescisao_000 As VBLibrary.VB6TextBox
    Public WithEvents txtMotivoSaida_000 As VBLibrary.VB6TextBox
    Public WithEvents Label3 As VBLibrary.VB6Label
    Public WithEvents Label4 As VBLibrary.VB6Label
    Public WithEvents Label5 As VBLibrary.VB6Label
    Public WithEvents Label6 As VBLibrary.VB6Label
    Public WithEvents Label7 As VBLibrary.VB6Label
    Public WithEvents Frame2 As VBLibrary.VB6Frame
    Public WithEvents CRMATR2 As CRSelMat80.CRMATR
    Public WithEvents txtLotacao_001 As VBLibrary.VB6TextBox
    Public WithEvents txtMotivoSaida_001 As VBLibrary.VB6TextBox
    Public WithEvents txtDataRescisao_001 As VBLibrary.VB6TextBox
    Public WithEvents txtMotivoContrato_001 As VBLibrary.VB6TextBox
    Public WithEvents txtDataAdmissao_001 As VBLibrary.VB6TextBox
    Public WithEvents Label12 As VBLibrary.VB6Label
    Public WithEvents Label11 As VBLibrary.VB6Label
    Public WithEvents Label10 As VBLibrary.VB6Label
    Public WithEvents Label9 As VBLibrary.VB6Label
    Public WithEvents Label8 As VBLibrary.VB6Label
    Public WithEvents Picture1 As VBLibrary.VB6PictureBox
    Public WithEvents Label2 As VBLibrary.VB6Label
    Public WithEvents Label1 As VBLibrary.VB6Label
    Public WithEvents grCot As VBLibrary.VB6MSFlexGrid
    Public WithEvents Label20 As VBLibrary.VB6Label
End Class
