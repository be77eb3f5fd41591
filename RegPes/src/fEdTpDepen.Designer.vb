<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fEdTpDepen
#Region "Windows Form Designer generated code "
    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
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
    Public cmdPlstPr As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)
    Public opSalFam As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
    Public opIRRF As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fEdTpDepen))
        Me.cbDepDirfESocial = New VBLibrary.VB6ComboBox()
        Me.Frame3 = New VBLibrary.VB6Frame()
        Me.cmdPlstPr_001 = New VBLibrary.VB6CommandButton()
        Me.txESTpDep = New VBLibrary.VB6TextBox()
        Me.lblESTpDep = New VBLibrary.VB6Label()
        Me.Label2 = New VBLibrary.VB6Label()
        Me.cbDepDirf = New VBLibrary.VB6ComboBox()
        Me.Picture1 = New VBLibrary.VB6PictureBox()
        Me.Label5 = New VBLibrary.VB6Label()
        Me.Label4 = New VBLibrary.VB6Label()
        Me.Frame2 = New VBLibrary.VB6Frame()
        Me.opSalFam_001 = New VBLibrary.VB6OptionButton()
        Me.txSFLimite = New VBLibrary.VB6TextBox()
        Me.opSalFam_000 = New VBLibrary.VB6OptionButton()
        Me.lbLimSF = New VBLibrary.VB6Label()
        Me.Frame1 = New VBLibrary.VB6Frame()
        Me.opIRRF_001 = New VBLibrary.VB6OptionButton()
        Me.opIRRF_000 = New VBLibrary.VB6OptionButton()
        Me.txIRRFLimite = New VBLibrary.VB6TextBox()
        Me.lbLimIRRF = New VBLibrary.VB6Label()
        Me.txTipMovim = New VBLibrary.VB6TextBox()
        Me.txDenominacao = New VBLibrary.VB6TextBox()
        Me.CRTBAR1 = New CRToolBar80.CRTBAR()
        Me.PL1 = New CRPLst80.PL()
        Me.Label3 = New VBLibrary.VB6Label()
        Me.Label1 = New VBLibrary.VB6Label()
        Me.Label7 = New VBLibrary.VB6Label()
        Me.Label6 = New VBLibrary.VB6Label()
        Me.Frame3.SuspendLayout()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Picture1.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.Frame1.SuspendLayout()
        CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PL1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cbDepDirfESocial
        '
        Me.cbDepDirfESocial.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDepDirfESocial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbDepDirfESocial.Location = New System.Drawing.Point(236, 256)
        Me.cbDepDirfESocial.Name = "cbDepDirfESocial"
        Me.cbDepDirfESocial.Size = New System.Drawing.Size(217, 21)
        Me.cbDepDirfESocial.Style = VBLibrary.VBRUN.ComboBoxConstants.vbComboDropdownList
        Me.cbDepDirfESocial.TabIndex = 25
        '
        'Frame3
        '
        Me.Frame3.BackColor = System.Drawing.SystemColors.Control
        Me.Frame3.Controls.Add(Me.cmdPlstPr_001)
        Me.Frame3.Controls.Add(Me.txESTpDep)
        Me.Frame3.Controls.Add(Me.lblESTpDep)
        Me.Frame3.Controls.Add(Me.Label2)
        Me.Frame3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame3.Location = New System.Drawing.Point(8, 284)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.Size = New System.Drawing.Size(445, 68)
        Me.Frame3.TabIndex = 20
        Me.Frame3.TabStop = False
        Me.Frame3.Text = "Relação de Dependência eSocial"
        '
        'cmdPlstPr_001
        '
        Me.cmdPlstPr_001.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlstPr_001.DisabledPicture = CType(resources.GetObject("cmdPlstPr_001.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlstPr_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlstPr_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlstPr_001.Location = New System.Drawing.Point(156, 15)
        Me.cmdPlstPr_001.Name = "cmdPlstPr_001"
        Me.cmdPlstPr_001.Picture = CType(resources.GetObject("cmdPlstPr_001.Picture"), System.Drawing.Image)
        Me.cmdPlstPr_001.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlstPr_001.TabIndex = 23
        Me.cmdPlstPr_001.Text = "..."
        Me.cmdPlstPr_001.UseVisualStyleBackColor = False
        '
        'txESTpDep
        '
        Me.txESTpDep.Enabled = False
        Me.txESTpDep.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txESTpDep.Location = New System.Drawing.Point(108, 16)
        Me.txESTpDep.Name = "txESTpDep"
        Me.txESTpDep.Size = New System.Drawing.Size(45, 20)
        Me.txESTpDep.TabIndex = 22
        '
        'lblESTpDep
        '
        Me.lblESTpDep.BackColor = System.Drawing.SystemColors.Control
        Me.lblESTpDep.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.lblESTpDep.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblESTpDep.ForeColor = System.Drawing.Color.Blue
        Me.lblESTpDep.Location = New System.Drawing.Point(5, 38)
        Me.lblESTpDep.Name = "lblESTpDep"
        Me.lblESTpDep.Size = New System.Drawing.Size(436, 28)
        Me.lblESTpDep.TabIndex = 24
        Me.lblESTpDep.Text = "lblESTpDep"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(8, 19)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(95, 13)
        Me.Label2.TabIndex = 21
        Me.Label2.Text = "Tipo Dependência"
        '
        'cbDepDirf
        '
        Me.cbDepDirf.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDepDirf.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbDepDirf.Location = New System.Drawing.Point(8, 256)
        Me.cbDepDirf.Name = "cbDepDirf"
        Me.cbDepDirf.Size = New System.Drawing.Size(217, 21)
        Me.cbDepDirf.Style = VBLibrary.VBRUN.ComboBoxConstants.vbComboDropdownList
        Me.cbDepDirf.TabIndex = 19
        '
        'Picture1
        '
        Me.Picture1.AutoRedraw = True
        Me.Picture1.AutoSize = True
        Me.Picture1.BackColor = System.Drawing.SystemColors.Window
        Me.Picture1.BorderStyle = VBLibrary.VB6BorderStyleConstants.vbFixedSingle
        Me.Picture1.Controls.Add(Me.Label5)
        Me.Picture1.Controls.Add(Me.Label4)
        Me.Picture1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Picture1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(0, 0)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.Size = New System.Drawing.Size(459, 49)
        Me.Picture1.TabIndex = 14
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(8, 4)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(129, 13)
        Me.Label5.TabIndex = 16
        Me.Label5.Text = "Tipos de Dependente"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(24, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(241, 13)
        Me.Label4.TabIndex = 15
        Me.Label4.Text = "Manutenção do cadastro de tipos de dependente"
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.opSalFam_001)
        Me.Frame2.Controls.Add(Me.txSFLimite)
        Me.Frame2.Controls.Add(Me.opSalFam_000)
        Me.Frame2.Controls.Add(Me.lbLimSF)
        Me.Frame2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(236, 140)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Size = New System.Drawing.Size(217, 97)
        Me.Frame2.TabIndex = 12
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "Salário Família"
        '
        'opSalFam_001
        '
        Me.opSalFam_001.BackColor = System.Drawing.SystemColors.Control
        Me.opSalFam_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opSalFam_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opSalFam_001.Location = New System.Drawing.Point(12, 72)
        Me.opSalFam_001.Name = "opSalFam_001"
        Me.opSalFam_001.Size = New System.Drawing.Size(198, 18)
        Me.opSalFam_001.TabIndex = 7
        Me.opSalFam_001.TabStop = True
        Me.opSalFam_001.Text = "Não é dependente p/ Sal. Família"
        Me.opSalFam_001.UseVisualStyleBackColor = False
        '
        'txSFLimite
        '
        Me.txSFLimite.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txSFLimite.Location = New System.Drawing.Point(92, 42)
        Me.txSFLimite.MaxLength = 3
        Me.txSFLimite.Name = "txSFLimite"
        Me.txSFLimite.Size = New System.Drawing.Size(49, 20)
        Me.txSFLimite.TabIndex = 6
        '
        'opSalFam_000
        '
        Me.opSalFam_000.BackColor = System.Drawing.SystemColors.Control
        Me.opSalFam_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opSalFam_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opSalFam_000.Location = New System.Drawing.Point(12, 20)
        Me.opSalFam_000.Name = "opSalFam_000"
        Me.opSalFam_000.Size = New System.Drawing.Size(187, 17)
        Me.opSalFam_000.TabIndex = 5
        Me.opSalFam_000.TabStop = True
        Me.opSalFam_000.Text = "Dependente p/ Salário Família"
        Me.opSalFam_000.UseVisualStyleBackColor = False
        '
        'lbLimSF
        '
        Me.lbLimSF.AutoSize = True
        Me.lbLimSF.BackColor = System.Drawing.SystemColors.Control
        Me.lbLimSF.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.lbLimSF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbLimSF.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbLimSF.Location = New System.Drawing.Point(28, 45)
        Me.lbLimSF.Name = "lbLimSF"
        Me.lbLimSF.Size = New System.Drawing.Size(60, 13)
        Me.lbLimSF.TabIndex = 13
        Me.lbLimSF.Text = "Idade limite"
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.opIRRF_001)
        Me.Frame1.Controls.Add(Me.opIRRF_000)
        Me.Frame1.Controls.Add(Me.txIRRFLimite)
        Me.Frame1.Controls.Add(Me.lbLimIRRF)
        Me.Frame1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(8, 140)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Size = New System.Drawing.Size(217, 97)
        Me.Frame1.TabIndex = 10
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Imposto de Renda"
        '
        'opIRRF_001
        '
        Me.opIRRF_001.BackColor = System.Drawing.SystemColors.Control
        Me.opIRRF_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opIRRF_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opIRRF_001.Location = New System.Drawing.Point(12, 72)
        Me.opIRRF_001.Name = "opIRRF_001"
        Me.opIRRF_001.Size = New System.Drawing.Size(181, 17)
        Me.opIRRF_001.TabIndex = 4
        Me.opIRRF_001.TabStop = True
        Me.opIRRF_001.Text = "Não é dependente p/ IRRF"
        Me.opIRRF_001.UseVisualStyleBackColor = False
        '
        'opIRRF_000
        '
        Me.opIRRF_000.BackColor = System.Drawing.SystemColors.Control
        Me.opIRRF_000.Checked = True
        Me.opIRRF_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opIRRF_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opIRRF_000.Location = New System.Drawing.Point(12, 20)
        Me.opIRRF_000.Name = "opIRRF_000"
        Me.opIRRF_000.Size = New System.Drawing.Size(168, 17)
        Me.opIRRF_000.TabIndex = 2
        Me.opIRRF_000.TabStop = True
        Me.opIRRF_000.Text = "Dependente p/ IRRF"
        Me.opIRRF_000.UseVisualStyleBackColor = False
        '
        'txIRRFLimite
        '
        Me.txIRRFLimite.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txIRRFLimite.Location = New System.Drawing.Point(92, 42)
        Me.txIRRFLimite.MaxLength = 3
        Me.txIRRFLimite.Name = "txIRRFLimite"
        Me.txIRRFLimite.Size = New System.Drawing.Size(49, 20)
        Me.txIRRFLimite.TabIndex = 3
        '
        'lbLimIRRF
        '
        Me.lbLimIRRF.Appearance = VBLibrary.VB6AppearanceConstants.vbFlat
        Me.lbLimIRRF.AutoSize = True
        Me.lbLimIRRF.BackColor = System.Drawing.SystemColors.Window
        Me.lbLimIRRF.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.lbLimIRRF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbLimIRRF.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lbLimIRRF.Location = New System.Drawing.Point(28, 45)
        Me.lbLimIRRF.Name = "lbLimIRRF"
        Me.lbLimIRRF.Size = New System.Drawing.Size(60, 13)
        Me.lbLimIRRF.TabIndex = 11
        Me.lbLimIRRF.Text = "Idade limite"
        '
        'txTipMovim
        '
        Me.txTipMovim.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txTipMovim.Location = New System.Drawing.Point(113, 88)
        Me.txTipMovim.MaxLength = 2
        Me.txTipMovim.Name = "txTipMovim"
        Me.txTipMovim.Size = New System.Drawing.Size(73, 20)
        Me.txTipMovim.TabIndex = 0
        '
        'txDenominacao
        '
        Me.txDenominacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txDenominacao.Location = New System.Drawing.Point(113, 112)
        Me.txDenominacao.MaxLength = 30
        Me.txDenominacao.Name = "txDenominacao"
        Me.txDenominacao.Size = New System.Drawing.Size(340, 20)
        Me.txDenominacao.TabIndex = 1
        '
        'CRTBAR1
        '
        Me.CRTBAR1.Align = VBLibrary.VBRUN.AlignConstants.vbAlignTop
        Me.CRTBAR1.BackColor = System.Drawing.SystemColors.Control
        Me.CRTBAR1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CRTBAR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRTBAR1.Location = New System.Drawing.Point(0, 49)
        Me.CRTBAR1.Name = "CRTBAR1"
        Me.CRTBAR1.Size = New System.Drawing.Size(459, 39)
        Me.CRTBAR1.TabIndex = 17
        '
        'PL1
        '
        Me.PL1.BackColor = System.Drawing.SystemColors.Control
        Me.PL1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PL1.InvisibleAtRuntime = True
        Me.PL1.KeyPreview = True
        Me.PL1.Location = New System.Drawing.Point(4, 108)
        Me.PL1.Name = "PL1"
        Me.PL1.Size = New System.Drawing.Size(22, 22)
        Me.PL1.TabIndex = 26
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(233, 240)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(211, 13)
        Me.Label3.TabIndex = 26
        Me.Label3.Text = "Relação de Dep. eSocial (Plano de Saúde)"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(5, 240)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(201, 13)
        Me.Label1.TabIndex = 18
        Me.Label1.Text = "Relação de Dep. DIRF (Plano de Saúde)"
        '
        'Label7
        '
        Me.Label7.Appearance = VBLibrary.VB6AppearanceConstants.vbFlat
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.SystemColors.Window
        Me.Label7.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label7.Location = New System.Drawing.Point(37, 115)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(73, 13)
        Me.Label7.TabIndex = 9
        Me.Label7.Text = "Denominação"
        '
        'Label6
        '
        Me.Label6.Appearance = VBLibrary.VB6AppearanceConstants.vbFlat
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.SystemColors.Window
        Me.Label6.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label6.Location = New System.Drawing.Point(5, 91)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(105, 13)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "Tipo de Dependente"
        '
        'fEdTpDepen
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BorderStyle = VBLibrary.VBRUN.FormBorderStyleConstants.vbFixedSingle
        Me.ClientSize = New System.Drawing.Size(459, 358)
        Me.ControlBox = False
        Me.Controls.Add(Me.cbDepDirf)
        Me.Controls.Add(Me.cbDepDirfESocial)
        Me.Controls.Add(Me.CRTBAR1)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.Frame3)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.txTipMovim)
        Me.Controls.Add(Me.txDenominacao)
        Me.Controls.Add(Me.PL1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.HelpContextID = 40105100
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(82, 71)
        Me.MaxButton = False
        Me.MinButton = False
        Me.MinimizeBox = False
        Me.Name = "fEdTpDepen"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Form3"
        Me.Frame3.ResumeLayout(False)
        Me.Frame3.PerformLayout()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Picture1.ResumeLayout(False)
        Me.Picture1.PerformLayout()
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PL1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region
    Public WithEvents cbDepDirfESocial As VBLibrary.VB6ComboBox
    Public WithEvents Frame3 As VBLibrary.VB6Frame
    Public WithEvents cmdPlstPr_001 As VBLibrary.VB6CommandButton
    Public WithEvents txESTpDep As VBLibrary.VB6TextBox
    Public WithEvents lblESTpDep As VBLibrary.VB6Label
    Public WithEvents Label2 As VBLibrary.VB6Label
    Public WithEvents cbDepDirf As VBLibrary.VB6ComboBox
    Public WithEvents Picture1 As VBLibrary.VB6PictureBox
    Public WithEvents Label5 As VBLibrary.VB6Label
    Public WithEvents Label4 As VBLibrary.VB6Label
    Public WithEvents Frame2 As VBLibrary.VB6Frame
    Public WithEvents opSalFam_001 As VBLibrary.VB6OptionButton
    Public WithEvents txSFLimite As VBLibrary.VB6TextBox
    Public WithEvents opSalFam_000 As VBLibrary.VB6OptionButton
    Public WithEvents lbLimSF As VBLibrary.VB6Label
    Public WithEvents Frame1 As VBLibrary.VB6Frame
    Public WithEvents opIRRF_001 As VBLibrary.VB6OptionButton
    Public WithEvents opIRRF_000 As VBLibrary.VB6OptionButton
    Public WithEvents txIRRFLimite As VBLibrary.VB6TextBox
    Public WithEvents lbLimIRRF As VBLibrary.VB6Label
    Public WithEvents txTipMovim As VBLibrary.VB6TextBox
    Public WithEvents txDenominacao As VBLibrary.VB6TextBox
    Public WithEvents CRTBAR1 As CRToolBar80.CRTBAR
    Public WithEvents PL1 As CRPLst80.PL
    Public WithEvents Label3 As VBLibrary.VB6Label
    Public WithEvents Label1 As VBLibrary.VB6Label
    Public WithEvents Label7 As VBLibrary.VB6Label
    Public WithEvents Label6 As VBLibrary.VB6Label
End Class
