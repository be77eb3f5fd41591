Partial Class f76FichaRegistro
    Inherits VBLibrary.VB6Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f76FichaRegistro))
        Me.Picture1 = New VBLibrary.VB6PictureBox
        Me.Label95 = New VBLibrary.VB6Label
        Me.Label96 = New VBLibrary.VB6Label
        Me.CRMATR1 = New CRSelMat80.CRMATR
        Me.SSTab1 = New VBLibrary.VB6SSTab
        Me.SSTab1_TabPage0 = New System.Windows.Forms.TabPage
        Me.txNomeFantasia = New VBLibrary.VB6TextBox
        Me.txRazaoSocial = New VBLibrary.VB6TextBox
        Me.Frame1 = New VBLibrary.VB6Frame
        Me.opTpEmp_000 = New VBLibrary.VB6OptionButton
        Me.opTpEmp_001 = New VBLibrary.VB6OptionButton
        Me.txCodAtivEcon = New VBLibrary.VB6TextBox
        Me.txEndEmpRua = New VBLibrary.VB6TextBox
        Me.txEndEmpNumero = New VBLibrary.VB6TextBox
        Me.txEndEmpCompl = New VBLibrary.VB6TextBox
        Me.txEndEmpBairro = New VBLibrary.VB6TextBox
        Me.txEndEmpCidade = New VBLibrary.VB6TextBox
        Me.txEndEmpEstado = New VBLibrary.VB6TextBox
        Me.txeCodMunicIBGE = New VBLibrary.VB6MaskEdBox
        Me.txeEndEmpCEP = New VBLibrary.VB6MaskEdBox
        Me.txeCGC = New VBLibrary.VB6MaskEdBox
        Me.txeCEI = New VBLibrary.VB6MaskEdBox
        Me.Label8 = New VBLibrary.VB6Label
        Me.Label7 = New VBLibrary.VB6Label
        Me.Label61 = New VBLibrary.VB6Label
        Me.Label84 = New VBLibrary.VB6Label
        Me.Label87 = New VBLibrary.VB6Label
        Me.Label88 = New VBLibrary.VB6Label
        Me.Label3 = New VBLibrary.VB6Label
        Me.Label9 = New VBLibrary.VB6Label
        Me.Label11 = New VBLibrary.VB6Label
        Me.Label12 = New VBLibrary.VB6Label
        Me.Label13 = New VBLibrary.VB6Label
        Me.Label68 = New VBLibrary.VB6Label
        Me.Label69 = New VBLibrary.VB6Label
        Me.Label70 = New VBLibrary.VB6Label
        Me.SSTab1_TabPage1 = New System.Windows.Forms.TabPage
        Me.Frame8 = New VBLibrary.VB6Frame
        Me.txNroRegProfis = New VBLibrary.VB6TextBox
        Me.txProfisRegiaoConselho = New VBLibrary.VB6TextBox
        Me.txProfisNomeConselho = New VBLibrary.VB6TextBox
        Me.txProfisSiglaConselho = New VBLibrary.VB6TextBox
        Me.txProfissao = New VBLibrary.VB6TextBox
        Me.Label36 = New VBLibrary.VB6Label
        Me.Label35 = New VBLibrary.VB6Label
        Me.Label34 = New VBLibrary.VB6Label
        Me.Label33 = New VBLibrary.VB6Label
        Me.Label32 = New VBLibrary.VB6Label
        Me.Frame7 = New VBLibrary.VB6Frame
        Me.txEstadoNascim = New VBLibrary.VB6TextBox
        Me.txLocalNascim = New VBLibrary.VB6TextBox
        Me.txeDataNascim = New VBLibrary.VB6MaskEdBox
        Me.Label28 = New VBLibrary.VB6Label
        Me.Label27 = New VBLibrary.VB6Label
        Me.Label26 = New VBLibrary.VB6Label
        Me.Frame6 = New VBLibrary.VB6Frame
        Me.opSexo_000 = New VBLibrary.VB6OptionButton
        Me.opSexo_001 = New VBLibrary.VB6OptionButton
        Me.txEstadoCivil = New VBLibrary.VB6TextBox
        Me.txNacionalidade = New VBLibrary.VB6TextBox
        Me.txGrauInstrucao = New VBLibrary.VB6TextBox
        Me.txNomePai = New VBLibrary.VB6TextBox
        Me.txNomeMae = New VBLibrary.VB6TextBox
        Me.Label30 = New VBLibrary.VB6Label
        Me.Label29 = New VBLibrary.VB6Label
        Me.Label31 = New VBLibrary.VB6Label
        Me.Label39 = New VBLibrary.VB6Label
        Me.Label2 = New VBLibrary.VB6Label
        Me.SSTab1_TabPage2 = New System.Windows.Forms.TabPage
        Me.txRamal = New VBLibrary.VB6TextBox
        Me.txEndEstado = New VBLibrary.VB6TextBox
        Me.txEndCidade = New VBLibrary.VB6TextBox
        Me.txEndBairro = New VBLibrary.VB6TextBox
        Me.txEndComplem = New VBLibrary.VB6TextBox
        Me.txEndNumero = New VBLibrary.VB6TextBox
        Me.txEndRua = New VBLibrary.VB6TextBox
        Me.txTelefone = New VBLibrary.VB6TextBox
        Me.txFax = New VBLibrary.VB6TextBox
        Me.txeEndCep = New VBLibrary.VB6MaskEdBox
        Me.Label5 = New VBLibrary.VB6Label
        Me.Label15 = New VBLibrary.VB6Label
        Me.Label14 = New VBLibrary.VB6Label
        Me.Label4 = New VBLibrary.VB6Label
        Me.Label10 = New VBLibrary.VB6Label
        Me.Label17 = New VBLibrary.VB6Label
        Me.Label18 = New VBLibrary.VB6Label
        Me.Label19 = New VBLibrary.VB6Label
        Me.Label20 = New VBLibrary.VB6Label
        Me.Label21 = New VBLibrary.VB6Label
        Me.SSTab1_TabPage3 = New System.Windows.Forms.TabPage
        Me.txeCPFNumeroDigito = New VBLibrary.VB6MaskEdBox
        Me.Frame5 = New VBLibrary.VB6Frame
        Me.txDIEstado = New VBLibrary.VB6TextBox
        Me.txDIOrgaoEmissor = New VBLibrary.VB6TextBox
        Me.txeDIDtEmissao = New VBLibrary.VB6MaskEdBox
        Me.txeDINumero = New VBLibrary.VB6MaskEdBox
        Me.Label45 = New VBLibrary.VB6Label
        Me.Label44 = New VBLibrary.VB6Label
        Me.Label43 = New VBLibrary.VB6Label
        Me.Label42 = New VBLibrary.VB6Label
        Me.Frame4 = New VBLibrary.VB6Frame
        Me.txePISDtCadastram = New VBLibrary.VB6MaskEdBox
        Me.txePISNumeroDigito = New VBLibrary.VB6MaskEdBox
        Me.Label48 = New VBLibrary.VB6Label
        Me.Label47 = New VBLibrary.VB6Label
        Me.Frame3 = New VBLibrary.VB6Frame
        Me.txCTPSEstado = New VBLibrary.VB6TextBox
        Me.txCTPSSerie = New VBLibrary.VB6TextBox
        Me.txCTPSNumero = New VBLibrary.VB6TextBox
        Me.txeCTPSDtEmissao = New VBLibrary.VB6MaskEdBox
        Me.Label53 = New VBLibrary.VB6Label
        Me.Label52 = New VBLibrary.VB6Label
        Me.Label51 = New VBLibrary.VB6Label
        Me.Label50 = New VBLibrary.VB6Label
        Me.Label46 = New VBLibrary.VB6Label
        Me.SSTab1_TabPage4 = New System.Windows.Forms.TabPage
        Me.txDecreto = New VBLibrary.VB6TextBox
        Me.Frame9 = New VBLibrary.VB6Frame
        Me.opTpVisto_000 = New VBLibrary.VB6OptionButton
        Me.opTpVisto_001 = New VBLibrary.VB6OptionButton
        Me.chkCasBras = New VBLibrary.VB6CheckBox
        Me.chkNaturalizado = New VBLibrary.VB6CheckBox
        Me.txEstrangRENro = New VBLibrary.VB6TextBox
        Me.txEstrangCartNro = New VBLibrary.VB6TextBox
        Me.txeDtVenctoVisto = New VBLibrary.VB6MaskEdBox
        Me.txeDtVenctoCTPS = New VBLibrary.VB6MaskEdBox
        Me.txeDtVenctoDI = New VBLibrary.VB6MaskEdBox
        Me.Label73 = New VBLibrary.VB6Label
        Me.Label72 = New VBLibrary.VB6Label
        Me.Label71 = New VBLibrary.VB6Label
        Me.Label24 = New VBLibrary.VB6Label
        Me.Label25 = New VBLibrary.VB6Label
        Me.Label37 = New VBLibrary.VB6Label
        Me.SSTab1_TabPage5 = New System.Windows.Forms.TabPage
        Me.txNroReg = New VBLibrary.VB6TextBox
        Me.Frame2 = New VBLibrary.VB6Frame
        Me.opAvisoIndenizado_000 = New VBLibrary.VB6OptionButton
        Me.opAvisoIndenizado_001 = New VBLibrary.VB6OptionButton
        Me.txCodLotac = New VBLibrary.VB6TextBox
        Me.txCodReceb = New VBLibrary.VB6TextBox
        Me.txTpSal = New VBLibrary.VB6TextBox
        Me.txCodCargo = New VBLibrary.VB6TextBox
        Me.txCodSind = New VBLibrary.VB6TextBox
        Me.txSalario = New VBLibrary.VB6TextBox
        Me.txCausaResc = New VBLibrary.VB6TextBox
        Me.txeDtRescisao = New VBLibrary.VB6MaskEdBox
        Me.txeDtAvisoPrevio = New VBLibrary.VB6MaskEdBox
        Me.txeAdmissao = New VBLibrary.VB6MaskEdBox
        Me.Label40 = New VBLibrary.VB6Label
        Me.Label54 = New VBLibrary.VB6Label
        Me.Label56 = New VBLibrary.VB6Label
        Me.Label57 = New VBLibrary.VB6Label
        Me.Label58 = New VBLibrary.VB6Label
        Me.Label38 = New VBLibrary.VB6Label
        Me.Label41 = New VBLibrary.VB6Label
        Me.Label49 = New VBLibrary.VB6Label
        Me.Label55 = New VBLibrary.VB6Label
        Me.Label59 = New VBLibrary.VB6Label
        Me.Label60 = New VBLibrary.VB6Label
        Me.cmdAfastAcid = New VBLibrary.VB6CommandButton
        Me.cmdBenef = New VBLibrary.VB6CommandButton
        Me.cmdFichaFinac = New VBLibrary.VB6CommandButton
        Me.cmdTreinNR = New VBLibrary.VB6CommandButton
        Me.cmdHistExMed = New VBLibrary.VB6CommandButton
        Me.cmdHistSalar = New VBLibrary.VB6CommandButton
        Me.cmdHistFerias = New VBLibrary.VB6CommandButton
        Me.cmdHistCIPA = New VBLibrary.VB6CommandButton
        Me.cmdJornada = New VBLibrary.VB6CommandButton
        Me.CRTBAR1 = New CRToolBar80.CRTBAR
        Me.CRFoto1 = New CRFotoMgr.CRFoto
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Picture1.SuspendLayout()
        CType(Me.CRMATR1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SSTab1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SSTab1.SuspendLayout()
        Me.SSTab1_TabPage0.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me.SSTab1_TabPage1.SuspendLayout()
        Me.Frame8.SuspendLayout()
        Me.Frame7.SuspendLayout()
        Me.Frame6.SuspendLayout()
        Me.SSTab1_TabPage2.SuspendLayout()
        Me.SSTab1_TabPage3.SuspendLayout()
        Me.Frame5.SuspendLayout()
        Me.Frame4.SuspendLayout()
        Me.Frame3.SuspendLayout()
        Me.SSTab1_TabPage4.SuspendLayout()
        Me.Frame9.SuspendLayout()
        Me.SSTab1_TabPage5.SuspendLayout()
        Me.Frame2.SuspendLayout()
        CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CRFoto1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Picture1
        '
        Me.Picture1.AutoSize = True
        Me.Picture1.BackColor = System.Drawing.SystemColors.Window
        Me.Picture1.BorderStyle = VBLibrary.VB6BorderStyleConstants.vb6FixedSingle
        Me.Picture1.Controls.Add(Me.Label95)
        Me.Picture1.Controls.Add(Me.Label96)
        Me.Picture1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Picture1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(0, 0)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.Size = New System.Drawing.Size(750, 49)
        Me.Picture1.TabIndex = 159
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.BackColor = System.Drawing.SystemColors.Control
        Me.Label95.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label95.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label95.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label95.Location = New System.Drawing.Point(8, 8)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(172, 13)
        Me.Label95.TabIndex = 161
        Me.Label95.Text = "Ficha de  Registro Eletrônica"
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.BackColor = System.Drawing.SystemColors.Control
        Me.Label96.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label96.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label96.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label96.Location = New System.Drawing.Point(28, 24)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(445, 13)
        Me.Label96.TabIndex = 160
        Me.Label96.Text = "Ficha de Registro Eletrônica do Colaborador selecionado. Não permite altera" & _
            "ções dos dados."
        '
        'CRMATR1
        '
        Me.CRMATR1.BackColor = System.Drawing.SystemColors.Control
        Me.CRMATR1.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.CRMATR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRMATR1.Location = New System.Drawing.Point(3, 85)
        Me.CRMATR1.MaximumSize = New System.Drawing.Size(694, 98)
        Me.CRMATR1.MinimumSize = New System.Drawing.Size(414, 76)
        Me.CRMATR1.Name = "CRMATR1"
        Me.CRMATR1.ScaleMode = VBLibrary.VBRUN.ScaleModeConstants.vbPixels
        Me.CRMATR1.Size = New System.Drawing.Size(594, 76)
        Me.CRMATR1.TabIndex = 158
        '
        'SSTab1
        '
        Me.SSTab1.Controls.Add(Me.SSTab1_TabPage0)
        Me.SSTab1.Controls.Add(Me.SSTab1_TabPage1)
        Me.SSTab1.Controls.Add(Me.SSTab1_TabPage2)
        Me.SSTab1.Controls.Add(Me.SSTab1_TabPage3)
        Me.SSTab1.Controls.Add(Me.SSTab1_TabPage4)
        Me.SSTab1.Controls.Add(Me.SSTab1_TabPage5)
        Me.SSTab1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1.ItemSize = New System.Drawing.Size(62, 20)
        Me.SSTab1.Location = New System.Drawing.Point(8, 200)
        Me.SSTab1.Multiline = True
        Me.SSTab1.Name = "SSTab1"
        Me.SSTab1.SelectedIndex = 0
        Me.SSTab1.ShowToolTips = True
        Me.SSTab1.Size = New System.Drawing.Size(593, 269)
        Me.SSTab1.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
        Me.SSTab1.Tab = CType(0, Short)
        Me.SSTab1.TabCaptionAlignment = System.Drawing.StringAlignment.Center
        Me.SSTab1.TabIndex = 9
        Me.SSTab1.TabMaxWidth = 0.0!
        '
        'SSTab1_TabPage0
        '
        Me.SSTab1_TabPage0.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab1_TabPage0.Controls.Add(Me.txNomeFantasia)
        Me.SSTab1_TabPage0.Controls.Add(Me.txRazaoSocial)
        Me.SSTab1_TabPage0.Controls.Add(Me.Frame1)
        Me.SSTab1_TabPage0.Controls.Add(Me.txCodAtivEcon)
        Me.SSTab1_TabPage0.Controls.Add(Me.txEndEmpRua)
        Me.SSTab1_TabPage0.Controls.Add(Me.txEndEmpNumero)
        Me.SSTab1_TabPage0.Controls.Add(Me.txEndEmpCompl)
        Me.SSTab1_TabPage0.Controls.Add(Me.txEndEmpBairro)
        Me.SSTab1_TabPage0.Controls.Add(Me.txEndEmpCidade)
        Me.SSTab1_TabPage0.Controls.Add(Me.txEndEmpEstado)
        Me.SSTab1_TabPage0.Controls.Add(Me.txeCodMunicIBGE)
        Me.SSTab1_TabPage0.Controls.Add(Me.txeEndEmpCEP)
        Me.SSTab1_TabPage0.Controls.Add(Me.txeCGC)
        Me.SSTab1_TabPage0.Controls.Add(Me.txeCEI)
        Me.SSTab1_TabPage0.Controls.Add(Me.Label8)
        Me.SSTab1_TabPage0.Controls.Add(Me.Label7)
        Me.SSTab1_TabPage0.Controls.Add(Me.Label61)
        Me.SSTab1_TabPage0.Controls.Add(Me.Label84)
        Me.SSTab1_TabPage0.Controls.Add(Me.Label87)
        Me.SSTab1_TabPage0.Controls.Add(Me.Label88)
        Me.SSTab1_TabPage0.Controls.Add(Me.Label3)
        Me.SSTab1_TabPage0.Controls.Add(Me.Label9)
        Me.SSTab1_TabPage0.Controls.Add(Me.Label11)
        Me.SSTab1_TabPage0.Controls.Add(Me.Label12)
        Me.SSTab1_TabPage0.Controls.Add(Me.Label13)
        Me.SSTab1_TabPage0.Controls.Add(Me.Label68)
        Me.SSTab1_TabPage0.Controls.Add(Me.Label69)
        Me.SSTab1_TabPage0.Controls.Add(Me.Label70)
        Me.SSTab1_TabPage0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1_TabPage0.Location = New System.Drawing.Point(4, 24)
        Me.SSTab1_TabPage0.Name = "SSTab1_TabPage0"
        Me.SSTab1_TabPage0.Size = New System.Drawing.Size(585, 241)
        Me.SSTab1_TabPage0.TabIndex = 0
        Me.SSTab1_TabPage0.Text = "Empregador"
        '
        'txNomeFantasia
        '
        Me.txNomeFantasia.Enabled = False
        Me.txNomeFantasia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txNomeFantasia.Location = New System.Drawing.Point(116, 44)
        Me.txNomeFantasia.Name = "txNomeFantasia"
        Me.txNomeFantasia.Size = New System.Drawing.Size(273, 20)
        Me.txNomeFantasia.TabIndex = 156
        '
        'txRazaoSocial
        '
        Me.txRazaoSocial.Enabled = False
        Me.txRazaoSocial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txRazaoSocial.Location = New System.Drawing.Point(116, 20)
        Me.txRazaoSocial.Name = "txRazaoSocial"
        Me.txRazaoSocial.Size = New System.Drawing.Size(273, 20)
        Me.txRazaoSocial.TabIndex = 154
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.opTpEmp_000)
        Me.Frame1.Controls.Add(Me.opTpEmp_001)
        Me.Frame1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(392, 16)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Size = New System.Drawing.Size(185, 49)
        Me.Frame1.TabIndex = 32
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Tipo de Empresa"
        '
        'opTpEmp_000
        '
        Me.opTpEmp_000.BackColor = System.Drawing.SystemColors.Control
        Me.opTpEmp_000.Checked = True
        Me.opTpEmp_000.Enabled = False
        Me.opTpEmp_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opTpEmp_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opTpEmp_000.Location = New System.Drawing.Point(28, 24)
        Me.opTpEmp_000.Name = "opTpEmp_000"
        Me.opTpEmp_000.Size = New System.Drawing.Size(65, 18)
        Me.opTpEmp_000.TabIndex = 34
        Me.opTpEmp_000.TabStop = True
        Me.opTpEmp_000.Text = "CNPJ"
        Me.opTpEmp_000.UseVisualStyleBackColor = False
        '
        'opTpEmp_001
        '
        Me.opTpEmp_001.BackColor = System.Drawing.SystemColors.Control
        Me.opTpEmp_001.Enabled = False
        Me.opTpEmp_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opTpEmp_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opTpEmp_001.Location = New System.Drawing.Point(108, 24)
        Me.opTpEmp_001.Name = "opTpEmp_001"
        Me.opTpEmp_001.Size = New System.Drawing.Size(57, 18)
        Me.opTpEmp_001.TabIndex = 33
        Me.opTpEmp_001.TabStop = True
        Me.opTpEmp_001.Text = "CEI"
        Me.opTpEmp_001.UseVisualStyleBackColor = False
        '
        'txCodAtivEcon
        '
        Me.txCodAtivEcon.Enabled = False
        Me.txCodAtivEcon.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCodAtivEcon.Location = New System.Drawing.Point(116, 76)
        Me.txCodAtivEcon.Name = "txCodAtivEcon"
        Me.txCodAtivEcon.Size = New System.Drawing.Size(137, 20)
        Me.txCodAtivEcon.TabIndex = 18
        Me.txCodAtivEcon.TabStop = False
        '
        'txEndEmpRua
        '
        Me.txEndEmpRua.Enabled = False
        Me.txEndEmpRua.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txEndEmpRua.Location = New System.Drawing.Point(52, 136)
        Me.txEndEmpRua.MaxLength = 30
        Me.txEndEmpRua.Name = "txEndEmpRua"
        Me.txEndEmpRua.Size = New System.Drawing.Size(246, 20)
        Me.txEndEmpRua.TabIndex = 17
        Me.txEndEmpRua.TabStop = False
        Me.txEndEmpRua.Text = " "
        '
        'txEndEmpNumero
        '
        Me.txEndEmpNumero.Enabled = False
        Me.txEndEmpNumero.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txEndEmpNumero.Location = New System.Drawing.Point(356, 136)
        Me.txEndEmpNumero.MaxLength = 10
        Me.txEndEmpNumero.Name = "txEndEmpNumero"
        Me.txEndEmpNumero.Size = New System.Drawing.Size(75, 20)
        Me.txEndEmpNumero.TabIndex = 16
        Me.txEndEmpNumero.TabStop = False
        Me.txEndEmpNumero.Text = " "
        '
        'txEndEmpCompl
        '
        Me.txEndEmpCompl.Enabled = False
        Me.txEndEmpCompl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txEndEmpCompl.Location = New System.Drawing.Point(500, 136)
        Me.txEndEmpCompl.MaxLength = 10
        Me.txEndEmpCompl.Name = "txEndEmpCompl"
        Me.txEndEmpCompl.Size = New System.Drawing.Size(75, 20)
        Me.txEndEmpCompl.TabIndex = 15
        Me.txEndEmpCompl.TabStop = False
        Me.txEndEmpCompl.Text = " "
        '
        'txEndEmpBairro
        '
        Me.txEndEmpBairro.Enabled = False
        Me.txEndEmpBairro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txEndEmpBairro.Location = New System.Drawing.Point(52, 164)
        Me.txEndEmpBairro.MaxLength = 30
        Me.txEndEmpBairro.Name = "txEndEmpBairro"
        Me.txEndEmpBairro.Size = New System.Drawing.Size(246, 20)
        Me.txEndEmpBairro.TabIndex = 14
        Me.txEndEmpBairro.TabStop = False
        Me.txEndEmpBairro.Text = " "
        '
        'txEndEmpCidade
        '
        Me.txEndEmpCidade.Enabled = False
        Me.txEndEmpCidade.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txEndEmpCidade.Location = New System.Drawing.Point(356, 164)
        Me.txEndEmpCidade.MaxLength = 30
        Me.txEndEmpCidade.Name = "txEndEmpCidade"
        Me.txEndEmpCidade.Size = New System.Drawing.Size(220, 20)
        Me.txEndEmpCidade.TabIndex = 13
        Me.txEndEmpCidade.TabStop = False
        Me.txEndEmpCidade.Text = " "
        '
        'txEndEmpEstado
        '
        Me.txEndEmpEstado.Enabled = False
        Me.txEndEmpEstado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txEndEmpEstado.Location = New System.Drawing.Point(52, 192)
        Me.txEndEmpEstado.MaxLength = 2
        Me.txEndEmpEstado.Name = "txEndEmpEstado"
        Me.txEndEmpEstado.Size = New System.Drawing.Size(41, 20)
        Me.txEndEmpEstado.TabIndex = 12
        Me.txEndEmpEstado.TabStop = False
        Me.txEndEmpEstado.Text = " "
        '
        'txeCodMunicIBGE
        '
        Me.txeCodMunicIBGE.AllowPromptAsInput = False
        Me.txeCodMunicIBGE.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludePromptAndLiterals
        Me.txeCodMunicIBGE.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeCodMunicIBGE.Enabled = False
        Me.txeCodMunicIBGE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeCodMunicIBGE.HidePromptOnLeave = True
        Me.txeCodMunicIBGE.Location = New System.Drawing.Point(436, 192)
        Me.txeCodMunicIBGE.Name = "txeCodMunicIBGE"
        Me.txeCodMunicIBGE.ResetOnPrompt = False
        Me.txeCodMunicIBGE.ResetOnSpace = False
        Me.txeCodMunicIBGE.Size = New System.Drawing.Size(140, 20)
        Me.txeCodMunicIBGE.TabIndex = 10
        Me.txeCodMunicIBGE.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        '
        'txeEndEmpCEP
        '
        Me.txeEndEmpCEP.AllowPromptAsInput = False
        Me.txeEndEmpCEP.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludePromptAndLiterals
        Me.txeEndEmpCEP.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeEndEmpCEP.Enabled = False
        Me.txeEndEmpCEP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeEndEmpCEP.Mask = "#####\-###"
        Me.txeEndEmpCEP.HidePromptOnLeave = True
        Me.txeEndEmpCEP.Location = New System.Drawing.Point(144, 192)
        Me.txeEndEmpCEP.Name = "txeEndEmpCEP"
        Me.txeEndEmpCEP.ResetOnPrompt = False
        Me.txeEndEmpCEP.ResetOnSpace = False
        Me.txeEndEmpCEP.Size = New System.Drawing.Size(75, 20)
        Me.txeEndEmpCEP.TabIndex = 11
        Me.txeEndEmpCEP.TabStop = False
        Me.txeEndEmpCEP.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        '
        'txeCGC
        '
        Me.txeCGC.AllowPromptAsInput = False
        Me.txeCGC.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludePromptAndLiterals
        Me.txeCGC.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeCGC.Enabled = False
        Me.txeCGC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeCGC.HidePromptOnLeave = True
        Me.txeCGC.Location = New System.Drawing.Point(392, 76)
        Me.txeCGC.Name = "txeCGC"
        Me.txeCGC.ResetOnPrompt = False
        Me.txeCGC.ResetOnSpace = False
        Me.txeCGC.Size = New System.Drawing.Size(185, 20)
        Me.txeCGC.TabIndex = 19
        Me.txeCGC.TabStop = False
        Me.txeCGC.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        '
        'txeCEI
        '
        Me.txeCEI.AllowPromptAsInput = False
        Me.txeCEI.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludePromptAndLiterals
        Me.txeCEI.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeCEI.Enabled = False
        Me.txeCEI.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeCEI.HidePromptOnLeave = True
        Me.txeCEI.Location = New System.Drawing.Point(392, 100)
        Me.txeCEI.Name = "txeCEI"
        Me.txeCEI.ResetOnPrompt = False
        Me.txeCEI.ResetOnSpace = False
        Me.txeCEI.Size = New System.Drawing.Size(185, 20)
        Me.txeCEI.TabIndex = 20
        Me.txeCEI.TabStop = False
        Me.txeCEI.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        '
        'Label8
        '
        Me.Label8.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.SystemColors.Window
        Me.Label8.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label8.Location = New System.Drawing.Point(3, 47)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(93, 13)
        Me.Label8.TabIndex = 157
        Me.Label8.Text = "Nome de Fantasia"
        '
        'Label7
        '
        Me.Label7.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.SystemColors.Window
        Me.Label7.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label7.Location = New System.Drawing.Point(3, 23)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(70, 13)
        Me.Label7.TabIndex = 155
        Me.Label7.Text = "Razão Social"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.BackColor = System.Drawing.SystemColors.Control
        Me.Label61.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label61.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label61.Location = New System.Drawing.Point(3, 116)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(56, 13)
        Me.Label61.TabIndex = 58
        Me.Label61.Text = "Endereço:"
        '
        'Label84
        '
        Me.Label84.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
        Me.Label84.AutoSize = True
        Me.Label84.BackColor = System.Drawing.SystemColors.Window
        Me.Label84.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label84.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label84.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label84.Location = New System.Drawing.Point(355, 103)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(24, 13)
        Me.Label84.TabIndex = 31
        Me.Label84.Text = "CEI"
        '
        'Label87
        '
        Me.Label87.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
        Me.Label87.AutoSize = True
        Me.Label87.BackColor = System.Drawing.SystemColors.Window
        Me.Label87.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label87.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label87.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label87.Location = New System.Drawing.Point(355, 79)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(34, 13)
        Me.Label87.TabIndex = 30
        Me.Label87.Text = "CNPJ"
        '
        'Label88
        '
        Me.Label88.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
        Me.Label88.AutoSize = True
        Me.Label88.BackColor = System.Drawing.SystemColors.Window
        Me.Label88.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label88.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label88.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label88.Location = New System.Drawing.Point(3, 79)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(109, 13)
        Me.Label88.TabIndex = 29
        Me.Label88.Text = "Cód. Ativ. Econômica"
        '
        'Label3
        '
        Me.Label3.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.SystemColors.Window
        Me.Label3.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label3.Location = New System.Drawing.Point(3, 139)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(43, 13)
        Me.Label3.TabIndex = 28
        Me.Label3.Text = "Lograd."
        '
        'Label9
        '
        Me.Label9.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.SystemColors.Window
        Me.Label9.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label9.Location = New System.Drawing.Point(309, 139)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(44, 13)
        Me.Label9.TabIndex = 27
        Me.Label9.Text = "Número"
        '
        'Label11
        '
        Me.Label11.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.SystemColors.Window
        Me.Label11.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label11.Location = New System.Drawing.Point(444, 139)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(53, 13)
        Me.Label11.TabIndex = 26
        Me.Label11.Text = "Complem."
        '
        'Label12
        '
        Me.Label12.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.SystemColors.Window
        Me.Label12.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label12.Location = New System.Drawing.Point(3, 167)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(34, 13)
        Me.Label12.TabIndex = 25
        Me.Label12.Text = "Bairro"
        '
        'Label13
        '
        Me.Label13.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.SystemColors.Window
        Me.Label13.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label13.Location = New System.Drawing.Point(309, 167)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(40, 13)
        Me.Label13.TabIndex = 24
        Me.Label13.Text = "Cidade"
        '
        'Label68
        '
        Me.Label68.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
        Me.Label68.AutoSize = True
        Me.Label68.BackColor = System.Drawing.SystemColors.Window
        Me.Label68.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label68.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label68.Location = New System.Drawing.Point(115, 195)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(26, 13)
        Me.Label68.TabIndex = 23
        Me.Label68.Text = "Cep"
        '
        'Label69
        '
        Me.Label69.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
        Me.Label69.AutoSize = True
        Me.Label69.BackColor = System.Drawing.SystemColors.Window
        Me.Label69.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label69.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label69.Location = New System.Drawing.Point(3, 195)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(40, 13)
        Me.Label69.TabIndex = 22
        Me.Label69.Text = "Estado"
        '
        'Label70
        '
        Me.Label70.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
        Me.Label70.AutoSize = True
        Me.Label70.BackColor = System.Drawing.SystemColors.Window
        Me.Label70.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label70.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label70.Location = New System.Drawing.Point(309, 195)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(111, 13)
        Me.Label70.TabIndex = 21
        Me.Label70.Text = "Cód. Munucípio IBGE"
        '
        'SSTab1_TabPage1
        '
        Me.SSTab1_TabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab1_TabPage1.Controls.Add(Me.Frame8)
        Me.SSTab1_TabPage1.Controls.Add(Me.Frame7)
        Me.SSTab1_TabPage1.Controls.Add(Me.Frame6)
        Me.SSTab1_TabPage1.Controls.Add(Me.txEstadoCivil)
        Me.SSTab1_TabPage1.Controls.Add(Me.txNacionalidade)
        Me.SSTab1_TabPage1.Controls.Add(Me.txGrauInstrucao)
        Me.SSTab1_TabPage1.Controls.Add(Me.txNomePai)
        Me.SSTab1_TabPage1.Controls.Add(Me.txNomeMae)
        Me.SSTab1_TabPage1.Controls.Add(Me.Label30)
        Me.SSTab1_TabPage1.Controls.Add(Me.Label29)
        Me.SSTab1_TabPage1.Controls.Add(Me.Label31)
        Me.SSTab1_TabPage1.Controls.Add(Me.Label39)
        Me.SSTab1_TabPage1.Controls.Add(Me.Label2)
        Me.SSTab1_TabPage1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1_TabPage1.Location = New System.Drawing.Point(4, 24)
        Me.SSTab1_TabPage1.Name = "SSTab1_TabPage1"
        Me.SSTab1_TabPage1.Size = New System.Drawing.Size(585, 241)
        Me.SSTab1_TabPage1.TabIndex = 1
        Me.SSTab1_TabPage1.Text = "Colaborador"
        '
        'Frame8
        '
        Me.Frame8.BackColor = System.Drawing.SystemColors.Control
        Me.Frame8.Controls.Add(Me.txNroRegProfis)
        Me.Frame8.Controls.Add(Me.txProfisRegiaoConselho)
        Me.Frame8.Controls.Add(Me.txProfisNomeConselho)
        Me.Frame8.Controls.Add(Me.txProfisSiglaConselho)
        Me.Frame8.Controls.Add(Me.txProfissao)
        Me.Frame8.Controls.Add(Me.Label36)
        Me.Frame8.Controls.Add(Me.Label35)
        Me.Frame8.Controls.Add(Me.Label34)
        Me.Frame8.Controls.Add(Me.Label33)
        Me.Frame8.Controls.Add(Me.Label32)
        Me.Frame8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame8.Location = New System.Drawing.Point(8, 148)
        Me.Frame8.Name = "Frame8"
        Me.Frame8.Size = New System.Drawing.Size(561, 69)
        Me.Frame8.TabIndex = 104
        Me.Frame8.TabStop = False
        Me.Frame8.Text = "Conselho Profissional"
        '
        'txNroRegProfis
        '
        Me.txNroRegProfis.Enabled = False
        Me.txNroRegProfis.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txNroRegProfis.Location = New System.Drawing.Point(404, 16)
        Me.txNroRegProfis.MaxLength = 20
        Me.txNroRegProfis.Name = "txNroRegProfis"
        Me.txNroRegProfis.Size = New System.Drawing.Size(145, 20)
        Me.txNroRegProfis.TabIndex = 109
        Me.txNroRegProfis.TabStop = False
        '
        'txProfisRegiaoConselho
        '
        Me.txProfisRegiaoConselho.Enabled = False
        Me.txProfisRegiaoConselho.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txProfisRegiaoConselho.Location = New System.Drawing.Point(428, 40)
        Me.txProfisRegiaoConselho.MaxLength = 20
        Me.txProfisRegiaoConselho.Name = "txProfisRegiaoConselho"
        Me.txProfisRegiaoConselho.Size = New System.Drawing.Size(121, 20)
        Me.txProfisRegiaoConselho.TabIndex = 108
        Me.txProfisRegiaoConselho.TabStop = False
        '
        'txProfisNomeConselho
        '
        Me.txProfisNomeConselho.Enabled = False
        Me.txProfisNomeConselho.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txProfisNomeConselho.Location = New System.Drawing.Point(56, 40)
        Me.txProfisNomeConselho.MaxLength = 30
        Me.txProfisNomeConselho.Name = "txProfisNomeConselho"
        Me.txProfisNomeConselho.Size = New System.Drawing.Size(209, 20)
        Me.txProfisNomeConselho.TabIndex = 107
        Me.txProfisNomeConselho.TabStop = False
        '
        'txProfisSiglaConselho
        '
        Me.txProfisSiglaConselho.Enabled = False
        Me.txProfisSiglaConselho.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txProfisSiglaConselho.Location = New System.Drawing.Point(320, 40)
        Me.txProfisSiglaConselho.MaxLength = 10
        Me.txProfisSiglaConselho.Name = "txProfisSiglaConselho"
        Me.txProfisSiglaConselho.Size = New System.Drawing.Size(57, 20)
        Me.txProfisSiglaConselho.TabIndex = 106
        Me.txProfisSiglaConselho.TabStop = False
        '
        'txProfissao
        '
        Me.txProfissao.Enabled = False
        Me.txProfissao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txProfissao.Location = New System.Drawing.Point(56, 16)
        Me.txProfissao.MaxLength = 30
        Me.txProfissao.Name = "txProfissao"
        Me.txProfissao.Size = New System.Drawing.Size(225, 20)
        Me.txProfissao.TabIndex = 105
        Me.txProfissao.TabStop = False
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.BackColor = System.Drawing.SystemColors.Control
        Me.Label36.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label36.Location = New System.Drawing.Point(315, 19)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(86, 13)
        Me.Label36.TabIndex = 114
        Me.Label36.Text = "Número Registro"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.SystemColors.Control
        Me.Label35.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label35.Location = New System.Drawing.Point(384, 43)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(41, 13)
        Me.Label35.TabIndex = 113
        Me.Label35.Text = "Região"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.SystemColors.Control
        Me.Label34.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label34.Location = New System.Drawing.Point(18, 43)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(35, 13)
        Me.Label34.TabIndex = 112
        Me.Label34.Text = "Nome"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = System.Drawing.SystemColors.Control
        Me.Label33.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label33.Location = New System.Drawing.Point(284, 43)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(33, 13)
        Me.Label33.TabIndex = 111
        Me.Label33.Text = "Sigla "
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.SystemColors.Control
        Me.Label32.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label32.Location = New System.Drawing.Point(3, 19)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(50, 13)
        Me.Label32.TabIndex = 110
        Me.Label32.Text = "Profissão"
        '
        'Frame7
        '
        Me.Frame7.BackColor = System.Drawing.SystemColors.Control
        Me.Frame7.Controls.Add(Me.txEstadoNascim)
        Me.Frame7.Controls.Add(Me.txLocalNascim)
        Me.Frame7.Controls.Add(Me.txeDataNascim)
        Me.Frame7.Controls.Add(Me.Label28)
        Me.Frame7.Controls.Add(Me.Label27)
        Me.Frame7.Controls.Add(Me.Label26)
        Me.Frame7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame7.Location = New System.Drawing.Point(8, 12)
        Me.Frame7.Name = "Frame7"
        Me.Frame7.Size = New System.Drawing.Size(441, 45)
        Me.Frame7.TabIndex = 97
        Me.Frame7.TabStop = False
        Me.Frame7.Text = "Nascimento"
        '
        'txEstadoNascim
        '
        Me.txEstadoNascim.Enabled = False
        Me.txEstadoNascim.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txEstadoNascim.Location = New System.Drawing.Point(401, 16)
        Me.txEstadoNascim.MaxLength = 2
        Me.txEstadoNascim.Name = "txEstadoNascim"
        Me.txEstadoNascim.Size = New System.Drawing.Size(33, 20)
        Me.txEstadoNascim.TabIndex = 99
        Me.txEstadoNascim.TabStop = False
        '
        'txLocalNascim
        '
        Me.txLocalNascim.Enabled = False
        Me.txLocalNascim.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txLocalNascim.Location = New System.Drawing.Point(163, 16)
        Me.txLocalNascim.MaxLength = 30
        Me.txLocalNascim.Name = "txLocalNascim"
        Me.txLocalNascim.Size = New System.Drawing.Size(185, 20)
        Me.txLocalNascim.TabIndex = 98
        Me.txLocalNascim.TabStop = False
        '
        'txeDataNascim
        '
        Me.txeDataNascim.AllowPromptAsInput = False
        Me.txeDataNascim.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludePromptAndLiterals
        Me.txeDataNascim.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeDataNascim.Enabled = False
        Me.txeDataNascim.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeDataNascim.HidePromptOnLeave = True
        Me.txeDataNascim.Location = New System.Drawing.Point(40, 16)
        Me.txeDataNascim.Name = "txeDataNascim"
        Me.txeDataNascim.ResetOnPrompt = False
        Me.txeDataNascim.ResetOnSpace = False
        Me.txeDataNascim.Size = New System.Drawing.Size(81, 20)
        Me.txeDataNascim.TabIndex = 100
        Me.txeDataNascim.TabStop = False
        Me.txeDataNascim.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        '
        'Label28
        '
        Me.Label28.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.SystemColors.Control
        Me.Label28.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label28.Location = New System.Drawing.Point(355, 19)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(43, 13)
        Me.Label28.TabIndex = 103
        Me.Label28.Text = "Estado "
        '
        'Label27
        '
        Me.Label27.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.SystemColors.Window
        Me.Label27.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label27.Location = New System.Drawing.Point(124, 19)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(36, 13)
        Me.Label27.TabIndex = 102
        Me.Label27.Text = "Local "
        '
        'Label26
        '
        Me.Label26.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.SystemColors.Window
        Me.Label26.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label26.Location = New System.Drawing.Point(7, 19)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(30, 13)
        Me.Label26.TabIndex = 101
        Me.Label26.Text = "Data"
        '
        'Frame6
        '
        Me.Frame6.BackColor = System.Drawing.SystemColors.Control
        Me.Frame6.Controls.Add(Me.opSexo_000)
        Me.Frame6.Controls.Add(Me.opSexo_001)
        Me.Frame6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame6.Location = New System.Drawing.Point(456, 12)
        Me.Frame6.Name = "Frame6"
        Me.Frame6.Size = New System.Drawing.Size(118, 45)
        Me.Frame6.TabIndex = 94
        Me.Frame6.TabStop = False
        Me.Frame6.Text = "Sexo"
        '
        'opSexo_000
        '
        Me.opSexo_000.BackColor = System.Drawing.SystemColors.Control
        Me.opSexo_000.Enabled = False
        Me.opSexo_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opSexo_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opSexo_000.Location = New System.Drawing.Point(6, 20)
        Me.opSexo_000.Name = "opSexo_000"
        Me.opSexo_000.Size = New System.Drawing.Size(55, 16)
        Me.opSexo_000.TabIndex = 96
        Me.opSexo_000.TabStop = True
        Me.opSexo_000.Text = "Masc."
        Me.opSexo_000.UseVisualStyleBackColor = False
        '
        'opSexo_001
        '
        Me.opSexo_001.BackColor = System.Drawing.SystemColors.Control
        Me.opSexo_001.Enabled = False
        Me.opSexo_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opSexo_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opSexo_001.Location = New System.Drawing.Point(64, 20)
        Me.opSexo_001.Name = "opSexo_001"
        Me.opSexo_001.Size = New System.Drawing.Size(51, 16)
        Me.opSexo_001.TabIndex = 95
        Me.opSexo_001.TabStop = True
        Me.opSexo_001.Text = "Fem."
        Me.opSexo_001.UseVisualStyleBackColor = False
        '
        'txEstadoCivil
        '
        Me.txEstadoCivil.Enabled = False
        Me.txEstadoCivil.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txEstadoCivil.Location = New System.Drawing.Point(376, 100)
        Me.txEstadoCivil.Name = "txEstadoCivil"
        Me.txEstadoCivil.Size = New System.Drawing.Size(135, 20)
        Me.txEstadoCivil.TabIndex = 88
        Me.txEstadoCivil.TabStop = False
        '
        'txNacionalidade
        '
        Me.txNacionalidade.Enabled = False
        Me.txNacionalidade.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txNacionalidade.Location = New System.Drawing.Point(376, 76)
        Me.txNacionalidade.Name = "txNacionalidade"
        Me.txNacionalidade.Size = New System.Drawing.Size(135, 20)
        Me.txNacionalidade.TabIndex = 87
        Me.txNacionalidade.TabStop = False
        '
        'txGrauInstrucao
        '
        Me.txGrauInstrucao.Enabled = False
        Me.txGrauInstrucao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txGrauInstrucao.Location = New System.Drawing.Point(376, 124)
        Me.txGrauInstrucao.Name = "txGrauInstrucao"
        Me.txGrauInstrucao.Size = New System.Drawing.Size(179, 20)
        Me.txGrauInstrucao.TabIndex = 86
        Me.txGrauInstrucao.TabStop = False
        '
        'txNomePai
        '
        Me.txNomePai.Enabled = False
        Me.txNomePai.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txNomePai.Location = New System.Drawing.Point(40, 100)
        Me.txNomePai.MaxLength = 40
        Me.txNomePai.Name = "txNomePai"
        Me.txNomePai.Size = New System.Drawing.Size(233, 20)
        Me.txNomePai.TabIndex = 85
        Me.txNomePai.TabStop = False
        '
        'txNomeMae
        '
        Me.txNomeMae.Enabled = False
        Me.txNomeMae.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txNomeMae.Location = New System.Drawing.Point(40, 76)
        Me.txNomeMae.MaxLength = 40
        Me.txNomeMae.Name = "txNomeMae"
        Me.txNomeMae.Size = New System.Drawing.Size(233, 20)
        Me.txNomeMae.TabIndex = 84
        Me.txNomeMae.TabStop = False
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.SystemColors.Control
        Me.Label30.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label30.Location = New System.Drawing.Point(311, 103)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(62, 13)
        Me.Label30.TabIndex = 93
        Me.Label30.Text = "Estado Civil"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.SystemColors.Control
        Me.Label29.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label29.Location = New System.Drawing.Point(298, 79)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(75, 13)
        Me.Label29.TabIndex = 92
        Me.Label29.Text = "Nacionalidade"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.SystemColors.Control
        Me.Label31.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label31.Location = New System.Drawing.Point(281, 127)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(92, 13)
        Me.Label31.TabIndex = 91
        Me.Label31.Text = "Grau de Instrução"
        '
        'Label39
        '
        Me.Label39.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
        Me.Label39.AutoSize = True
        Me.Label39.BackColor = System.Drawing.SystemColors.Window
        Me.Label39.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label39.Location = New System.Drawing.Point(15, 103)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(22, 13)
        Me.Label39.TabIndex = 90
        Me.Label39.Text = "Pai"
        '
        'Label2
        '
        Me.Label2.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.Window
        Me.Label2.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label2.Location = New System.Drawing.Point(9, 79)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(28, 13)
        Me.Label2.TabIndex = 89
        Me.Label2.Text = "Mãe"
        '
        'SSTab1_TabPage2
        '
        Me.SSTab1_TabPage2.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab1_TabPage2.Controls.Add(Me.txRamal)
        Me.SSTab1_TabPage2.Controls.Add(Me.txEndEstado)
        Me.SSTab1_TabPage2.Controls.Add(Me.txEndCidade)
        Me.SSTab1_TabPage2.Controls.Add(Me.txEndBairro)
        Me.SSTab1_TabPage2.Controls.Add(Me.txEndComplem)
        Me.SSTab1_TabPage2.Controls.Add(Me.txEndNumero)
        Me.SSTab1_TabPage2.Controls.Add(Me.txEndRua)
        Me.SSTab1_TabPage2.Controls.Add(Me.txTelefone)
        Me.SSTab1_TabPage2.Controls.Add(Me.txFax)
        Me.SSTab1_TabPage2.Controls.Add(Me.txeEndCep)
        Me.SSTab1_TabPage2.Controls.Add(Me.Label5)
        Me.SSTab1_TabPage2.Controls.Add(Me.Label15)
        Me.SSTab1_TabPage2.Controls.Add(Me.Label14)
        Me.SSTab1_TabPage2.Controls.Add(Me.Label4)
        Me.SSTab1_TabPage2.Controls.Add(Me.Label10)
        Me.SSTab1_TabPage2.Controls.Add(Me.Label17)
        Me.SSTab1_TabPage2.Controls.Add(Me.Label18)
        Me.SSTab1_TabPage2.Controls.Add(Me.Label19)
        Me.SSTab1_TabPage2.Controls.Add(Me.Label20)
        Me.SSTab1_TabPage2.Controls.Add(Me.Label21)
        Me.SSTab1_TabPage2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1_TabPage2.Location = New System.Drawing.Point(4, 24)
        Me.SSTab1_TabPage2.Name = "SSTab1_TabPage2"
        Me.SSTab1_TabPage2.Size = New System.Drawing.Size(585, 241)
        Me.SSTab1_TabPage2.TabIndex = 2
        Me.SSTab1_TabPage2.Text = "Endereço"
        '
        'txRamal
        '
        Me.txRamal.Enabled = False
        Me.txRamal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txRamal.Location = New System.Drawing.Point(288, 128)
        Me.txRamal.MaxLength = 10
        Me.txRamal.Name = "txRamal"
        Me.txRamal.Size = New System.Drawing.Size(73, 20)
        Me.txRamal.TabIndex = 141
        Me.txRamal.TabStop = False
        Me.txRamal.Text = " "
        '
        'txEndEstado
        '
        Me.txEndEstado.Enabled = False
        Me.txEndEstado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txEndEstado.Location = New System.Drawing.Point(316, 96)
        Me.txEndEstado.MaxLength = 2
        Me.txEndEstado.Name = "txEndEstado"
        Me.txEndEstado.Size = New System.Drawing.Size(41, 20)
        Me.txEndEstado.TabIndex = 139
        Me.txEndEstado.TabStop = False
        Me.txEndEstado.Text = " "
        '
        'txEndCidade
        '
        Me.txEndCidade.Enabled = False
        Me.txEndCidade.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txEndCidade.Location = New System.Drawing.Point(68, 96)
        Me.txEndCidade.MaxLength = 30
        Me.txEndCidade.Name = "txEndCidade"
        Me.txEndCidade.Size = New System.Drawing.Size(201, 20)
        Me.txEndCidade.TabIndex = 138
        Me.txEndCidade.TabStop = False
        Me.txEndCidade.Text = " "
        '
        'txEndBairro
        '
        Me.txEndBairro.Enabled = False
        Me.txEndBairro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txEndBairro.Location = New System.Drawing.Point(216, 64)
        Me.txEndBairro.MaxLength = 30
        Me.txEndBairro.Name = "txEndBairro"
        Me.txEndBairro.Size = New System.Drawing.Size(250, 20)
        Me.txEndBairro.TabIndex = 137
        Me.txEndBairro.TabStop = False
        Me.txEndBairro.Text = " "
        '
        'txEndComplem
        '
        Me.txEndComplem.Enabled = False
        Me.txEndComplem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txEndComplem.Location = New System.Drawing.Point(68, 64)
        Me.txEndComplem.MaxLength = 10
        Me.txEndComplem.Name = "txEndComplem"
        Me.txEndComplem.Size = New System.Drawing.Size(83, 20)
        Me.txEndComplem.TabIndex = 136
        Me.txEndComplem.TabStop = False
        Me.txEndComplem.Text = " "
        '
        'txEndNumero
        '
        Me.txEndNumero.Enabled = False
        Me.txEndNumero.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txEndNumero.Location = New System.Drawing.Point(384, 32)
        Me.txEndNumero.MaxLength = 10
        Me.txEndNumero.Name = "txEndNumero"
        Me.txEndNumero.Size = New System.Drawing.Size(83, 20)
        Me.txEndNumero.TabIndex = 135
        Me.txEndNumero.TabStop = False
        Me.txEndNumero.Text = " "
        '
        'txEndRua
        '
        Me.txEndRua.Enabled = False
        Me.txEndRua.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txEndRua.Location = New System.Drawing.Point(68, 32)
        Me.txEndRua.MaxLength = 30
        Me.txEndRua.Name = "txEndRua"
        Me.txEndRua.Size = New System.Drawing.Size(250, 20)
        Me.txEndRua.TabIndex = 134
        Me.txEndRua.TabStop = False
        Me.txEndRua.Text = " "
        '
        'txTelefone
        '
        Me.txTelefone.Enabled = False
        Me.txTelefone.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txTelefone.Location = New System.Drawing.Point(68, 128)
        Me.txTelefone.MaxLength = 20
        Me.txTelefone.Name = "txTelefone"
        Me.txTelefone.Size = New System.Drawing.Size(169, 20)
        Me.txTelefone.TabIndex = 133
        Me.txTelefone.TabStop = False
        '
        'txFax
        '
        Me.txFax.Enabled = False
        Me.txFax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txFax.Location = New System.Drawing.Point(68, 160)
        Me.txFax.MaxLength = 20
        Me.txFax.Name = "txFax"
        Me.txFax.Size = New System.Drawing.Size(169, 20)
        Me.txFax.TabIndex = 132
        Me.txFax.TabStop = False
        '
        'txeEndCep
        '
        Me.txeEndCep.AllowPromptAsInput = False
        Me.txeEndCep.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludePromptAndLiterals
        Me.txeEndCep.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeEndCep.Enabled = False
        Me.txeEndCep.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeEndCep.Mask = "#####\-###"
        Me.txeEndCep.HidePromptOnLeave = True
        Me.txeEndCep.Location = New System.Drawing.Point(392, 96)
        Me.txeEndCep.Name = "txeEndCep"
        Me.txeEndCep.ResetOnPrompt = False
        Me.txeEndCep.ResetOnSpace = False
        Me.txeEndCep.Size = New System.Drawing.Size(75, 20)
        Me.txeEndCep.TabIndex = 140
        Me.txeEndCep.TabStop = False
        Me.txeEndCep.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(273, 99)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(40, 13)
        Me.Label5.TabIndex = 151
        Me.Label5.Text = "Estado"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.SystemColors.Control
        Me.Label15.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(40, 163)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(24, 13)
        Me.Label15.TabIndex = 150
        Me.Label15.Text = "Fax"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.SystemColors.Control
        Me.Label14.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(247, 131)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(37, 13)
        Me.Label14.TabIndex = 149
        Me.Label14.Text = "Ramal"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(15, 131)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(49, 13)
        Me.Label4.TabIndex = 148
        Me.Label4.Text = "Telefone"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(363, 99)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(26, 13)
        Me.Label10.TabIndex = 147
        Me.Label10.Text = "Cep"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.SystemColors.Control
        Me.Label17.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(24, 99)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(40, 13)
        Me.Label17.TabIndex = 146
        Me.Label17.Text = "Cidade"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.SystemColors.Control
        Me.Label18.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(178, 67)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(34, 13)
        Me.Label18.TabIndex = 145
        Me.Label18.Text = "Bairro"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.SystemColors.Control
        Me.Label19.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(11, 67)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(53, 13)
        Me.Label19.TabIndex = 144
        Me.Label19.Text = "Complem."
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.SystemColors.Control
        Me.Label20.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Location = New System.Drawing.Point(336, 35)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(44, 13)
        Me.Label20.TabIndex = 143
        Me.Label20.Text = "Número"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.SystemColors.Control
        Me.Label21.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Location = New System.Drawing.Point(3, 35)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(61, 13)
        Me.Label21.TabIndex = 142
        Me.Label21.Text = "Logradouro"
        '
        'SSTab1_TabPage3
        '
        Me.SSTab1_TabPage3.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab1_TabPage3.Controls.Add(Me.txeCPFNumeroDigito)
        Me.SSTab1_TabPage3.Controls.Add(Me.Frame5)
        Me.SSTab1_TabPage3.Controls.Add(Me.Frame4)
        Me.SSTab1_TabPage3.Controls.Add(Me.Frame3)
        Me.SSTab1_TabPage3.Controls.Add(Me.Label46)
        Me.SSTab1_TabPage3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1_TabPage3.Location = New System.Drawing.Point(4, 24)
        Me.SSTab1_TabPage3.Name = "SSTab1_TabPage3"
        Me.SSTab1_TabPage3.Size = New System.Drawing.Size(585, 241)
        Me.SSTab1_TabPage3.TabIndex = 3
        Me.SSTab1_TabPage3.Text = "Documentos"
        '
        'txeCPFNumeroDigito
        '
        Me.txeCPFNumeroDigito.AllowPromptAsInput = False
        Me.txeCPFNumeroDigito.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludePromptAndLiterals
        Me.txeCPFNumeroDigito.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeCPFNumeroDigito.Enabled = False
        Me.txeCPFNumeroDigito.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeCPFNumeroDigito.HidePromptOnLeave = True
        Me.txeCPFNumeroDigito.Location = New System.Drawing.Point(12, 36)
        Me.txeCPFNumeroDigito.Name = "txeCPFNumeroDigito"
        Me.txeCPFNumeroDigito.ResetOnPrompt = False
        Me.txeCPFNumeroDigito.ResetOnSpace = False
        Me.txeCPFNumeroDigito.Size = New System.Drawing.Size(145, 20)
        Me.txeCPFNumeroDigito.TabIndex = 73
        Me.txeCPFNumeroDigito.TabStop = False
        Me.txeCPFNumeroDigito.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        '
        'Frame5
        '
        Me.Frame5.BackColor = System.Drawing.SystemColors.Control
        Me.Frame5.Controls.Add(Me.txDIEstado)
        Me.Frame5.Controls.Add(Me.txDIOrgaoEmissor)
        Me.Frame5.Controls.Add(Me.txeDIDtEmissao)
        Me.Frame5.Controls.Add(Me.txeDINumero)
        Me.Frame5.Controls.Add(Me.Label45)
        Me.Frame5.Controls.Add(Me.Label44)
        Me.Frame5.Controls.Add(Me.Label43)
        Me.Frame5.Controls.Add(Me.Label42)
        Me.Frame5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame5.Location = New System.Drawing.Point(12, 72)
        Me.Frame5.Name = "Frame5"
        Me.Frame5.Size = New System.Drawing.Size(469, 61)
        Me.Frame5.TabIndex = 75
        Me.Frame5.TabStop = False
        Me.Frame5.Text = "Documento de Identidade"
        '
        'txDIEstado
        '
        Me.txDIEstado.Enabled = False
        Me.txDIEstado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txDIEstado.Location = New System.Drawing.Point(380, 32)
        Me.txDIEstado.MaxLength = 2
        Me.txDIEstado.Name = "txDIEstado"
        Me.txDIEstado.Size = New System.Drawing.Size(41, 20)
        Me.txDIEstado.TabIndex = 77
        Me.txDIEstado.TabStop = False
        '
        'txDIOrgaoEmissor
        '
        Me.txDIOrgaoEmissor.Enabled = False
        Me.txDIOrgaoEmissor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txDIOrgaoEmissor.Location = New System.Drawing.Point(268, 32)
        Me.txDIOrgaoEmissor.MaxLength = 10
        Me.txDIOrgaoEmissor.Name = "txDIOrgaoEmissor"
        Me.txDIOrgaoEmissor.Size = New System.Drawing.Size(97, 20)
        Me.txDIOrgaoEmissor.TabIndex = 76
        Me.txDIOrgaoEmissor.TabStop = False
        '
        'txeDIDtEmissao
        '
        Me.txeDIDtEmissao.AllowPromptAsInput = False
        Me.txeDIDtEmissao.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludePromptAndLiterals
        Me.txeDIDtEmissao.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeDIDtEmissao.Enabled = False
        Me.txeDIDtEmissao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeDIDtEmissao.HidePromptOnLeave = True
        Me.txeDIDtEmissao.Location = New System.Drawing.Point(160, 32)
        Me.txeDIDtEmissao.Name = "txeDIDtEmissao"
        Me.txeDIDtEmissao.ResetOnPrompt = False
        Me.txeDIDtEmissao.ResetOnSpace = False
        Me.txeDIDtEmissao.Size = New System.Drawing.Size(93, 20)
        Me.txeDIDtEmissao.TabIndex = 78
        Me.txeDIDtEmissao.TabStop = False
        Me.txeDIDtEmissao.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        '
        'txeDINumero
        '
        Me.txeDINumero.AllowPromptAsInput = False
        Me.txeDINumero.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludePromptAndLiterals
        Me.txeDINumero.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeDINumero.Enabled = False
        Me.txeDINumero.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeDINumero.HidePromptOnLeave = True
        Me.txeDINumero.Location = New System.Drawing.Point(12, 32)
        Me.txeDINumero.Name = "txeDINumero"
        Me.txeDINumero.ResetOnPrompt = False
        Me.txeDINumero.ResetOnSpace = False
        Me.txeDINumero.Size = New System.Drawing.Size(133, 20)
        Me.txeDINumero.TabIndex = 79
        Me.txeDINumero.TabStop = False
        Me.txeDINumero.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        '
        'Label45
        '
        Me.Label45.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
        Me.Label45.AutoSize = True
        Me.Label45.BackColor = System.Drawing.SystemColors.Window
        Me.Label45.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label45.Location = New System.Drawing.Point(377, 16)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(40, 13)
        Me.Label45.TabIndex = 83
        Me.Label45.Text = "Estado"
        '
        'Label44
        '
        Me.Label44.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
        Me.Label44.AutoSize = True
        Me.Label44.BackColor = System.Drawing.SystemColors.Window
        Me.Label44.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label44.Location = New System.Drawing.Point(265, 16)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(75, 13)
        Me.Label44.TabIndex = 82
        Me.Label44.Text = "Orgão Emissor"
        '
        'Label43
        '
        Me.Label43.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
        Me.Label43.AutoSize = True
        Me.Label43.BackColor = System.Drawing.SystemColors.Window
        Me.Label43.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label43.Location = New System.Drawing.Point(157, 16)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(87, 13)
        Me.Label43.TabIndex = 81
        Me.Label43.Text = "Data de Emissão"
        '
        'Label42
        '
        Me.Label42.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
        Me.Label42.AutoSize = True
        Me.Label42.BackColor = System.Drawing.SystemColors.Window
        Me.Label42.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label42.Location = New System.Drawing.Point(9, 16)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(47, 13)
        Me.Label42.TabIndex = 80
        Me.Label42.Text = "Número "
        '
        'Frame4
        '
        Me.Frame4.BackColor = System.Drawing.SystemColors.Control
        Me.Frame4.Controls.Add(Me.txePISDtCadastram)
        Me.Frame4.Controls.Add(Me.txePISNumeroDigito)
        Me.Frame4.Controls.Add(Me.Label48)
        Me.Frame4.Controls.Add(Me.Label47)
        Me.Frame4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame4.Location = New System.Drawing.Point(204, 8)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.Size = New System.Drawing.Size(277, 57)
        Me.Frame4.TabIndex = 68
        Me.Frame4.TabStop = False
        Me.Frame4.Text = "PIS"
        '
        'txePISDtCadastram
        '
        Me.txePISDtCadastram.AllowPromptAsInput = False
        Me.txePISDtCadastram.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludePromptAndLiterals
        Me.txePISDtCadastram.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txePISDtCadastram.Enabled = False
        Me.txePISDtCadastram.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txePISDtCadastram.HidePromptOnLeave = True
        Me.txePISDtCadastram.Location = New System.Drawing.Point(160, 31)
        Me.txePISDtCadastram.Name = "txePISDtCadastram"
        Me.txePISDtCadastram.ResetOnPrompt = False
        Me.txePISDtCadastram.ResetOnSpace = False
        Me.txePISDtCadastram.Size = New System.Drawing.Size(97, 20)
        Me.txePISDtCadastram.TabIndex = 69
        Me.txePISDtCadastram.TabStop = False
        Me.txePISDtCadastram.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        '
        'txePISNumeroDigito
        '
        Me.txePISNumeroDigito.AllowPromptAsInput = False
        Me.txePISNumeroDigito.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludePromptAndLiterals
        Me.txePISNumeroDigito.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txePISNumeroDigito.Enabled = False
        Me.txePISNumeroDigito.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txePISNumeroDigito.HidePromptOnLeave = True
        Me.txePISNumeroDigito.Location = New System.Drawing.Point(12, 31)
        Me.txePISNumeroDigito.Name = "txePISNumeroDigito"
        Me.txePISNumeroDigito.ResetOnPrompt = False
        Me.txePISNumeroDigito.ResetOnSpace = False
        Me.txePISNumeroDigito.Size = New System.Drawing.Size(133, 20)
        Me.txePISNumeroDigito.TabIndex = 70
        Me.txePISNumeroDigito.TabStop = False
        Me.txePISNumeroDigito.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        '
        'Label48
        '
        Me.Label48.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
        Me.Label48.AutoSize = True
        Me.Label48.BackColor = System.Drawing.SystemColors.Window
        Me.Label48.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label48.Location = New System.Drawing.Point(157, 15)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(104, 13)
        Me.Label48.TabIndex = 72
        Me.Label48.Text = "Data Cadastramento"
        '
        'Label47
        '
        Me.Label47.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
        Me.Label47.AutoSize = True
        Me.Label47.BackColor = System.Drawing.SystemColors.Window
        Me.Label47.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label47.Location = New System.Drawing.Point(9, 15)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(90, 13)
        Me.Label47.TabIndex = 71
        Me.Label47.Text = "Número Inscrição"
        '
        'Frame3
        '
        Me.Frame3.BackColor = System.Drawing.SystemColors.Control
        Me.Frame3.Controls.Add(Me.txCTPSEstado)
        Me.Frame3.Controls.Add(Me.txCTPSSerie)
        Me.Frame3.Controls.Add(Me.txCTPSNumero)
        Me.Frame3.Controls.Add(Me.txeCTPSDtEmissao)
        Me.Frame3.Controls.Add(Me.Label53)
        Me.Frame3.Controls.Add(Me.Label52)
        Me.Frame3.Controls.Add(Me.Label51)
        Me.Frame3.Controls.Add(Me.Label50)
        Me.Frame3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame3.Location = New System.Drawing.Point(12, 144)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.Size = New System.Drawing.Size(469, 62)
        Me.Frame3.TabIndex = 59
        Me.Frame3.TabStop = False
        Me.Frame3.Text = "Carteira de Trabalho (CTPS)"
        '
        'txCTPSEstado
        '
        Me.txCTPSEstado.Enabled = False
        Me.txCTPSEstado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCTPSEstado.Location = New System.Drawing.Point(380, 32)
        Me.txCTPSEstado.MaxLength = 2
        Me.txCTPSEstado.Name = "txCTPSEstado"
        Me.txCTPSEstado.Size = New System.Drawing.Size(41, 20)
        Me.txCTPSEstado.TabIndex = 62
        Me.txCTPSEstado.TabStop = False
        '
        'txCTPSSerie
        '
        Me.txCTPSSerie.Enabled = False
        Me.txCTPSSerie.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCTPSSerie.Location = New System.Drawing.Point(160, 32)
        Me.txCTPSSerie.MaxLength = 10
        Me.txCTPSSerie.Name = "txCTPSSerie"
        Me.txCTPSSerie.Size = New System.Drawing.Size(89, 20)
        Me.txCTPSSerie.TabIndex = 61
        Me.txCTPSSerie.TabStop = False
        '
        'txCTPSNumero
        '
        Me.txCTPSNumero.Enabled = False
        Me.txCTPSNumero.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCTPSNumero.Location = New System.Drawing.Point(12, 32)
        Me.txCTPSNumero.MaxLength = 15
        Me.txCTPSNumero.Name = "txCTPSNumero"
        Me.txCTPSNumero.Size = New System.Drawing.Size(133, 20)
        Me.txCTPSNumero.TabIndex = 60
        Me.txCTPSNumero.TabStop = False
        '
        'txeCTPSDtEmissao
        '
        Me.txeCTPSDtEmissao.AllowPromptAsInput = False
        Me.txeCTPSDtEmissao.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludePromptAndLiterals
        Me.txeCTPSDtEmissao.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeCTPSDtEmissao.Enabled = False
        Me.txeCTPSDtEmissao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeCTPSDtEmissao.HidePromptOnLeave = True
        Me.txeCTPSDtEmissao.Location = New System.Drawing.Point(268, 32)
        Me.txeCTPSDtEmissao.Name = "txeCTPSDtEmissao"
        Me.txeCTPSDtEmissao.ResetOnPrompt = False
        Me.txeCTPSDtEmissao.ResetOnSpace = False
        Me.txeCTPSDtEmissao.Size = New System.Drawing.Size(97, 20)
        Me.txeCTPSDtEmissao.TabIndex = 63
        Me.txeCTPSDtEmissao.TabStop = False
        Me.txeCTPSDtEmissao.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        '
        'Label53
        '
        Me.Label53.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
        Me.Label53.AutoSize = True
        Me.Label53.BackColor = System.Drawing.SystemColors.Window
        Me.Label53.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label53.Location = New System.Drawing.Point(377, 16)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(40, 13)
        Me.Label53.TabIndex = 67
        Me.Label53.Text = "Estado"
        '
        'Label52
        '
        Me.Label52.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
        Me.Label52.AutoSize = True
        Me.Label52.BackColor = System.Drawing.SystemColors.Window
        Me.Label52.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label52.Location = New System.Drawing.Point(265, 16)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(87, 13)
        Me.Label52.TabIndex = 66
        Me.Label52.Text = "Data de Emissão"
        '
        'Label51
        '
        Me.Label51.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
        Me.Label51.AutoSize = True
        Me.Label51.BackColor = System.Drawing.SystemColors.Window
        Me.Label51.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label51.Location = New System.Drawing.Point(157, 16)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(34, 13)
        Me.Label51.TabIndex = 65
        Me.Label51.Text = "Série "
        '
        'Label50
        '
        Me.Label50.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
        Me.Label50.AutoSize = True
        Me.Label50.BackColor = System.Drawing.SystemColors.Window
        Me.Label50.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label50.Location = New System.Drawing.Point(9, 16)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(47, 13)
        Me.Label50.TabIndex = 64
        Me.Label50.Text = "Número "
        '
        'Label46
        '
        Me.Label46.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
        Me.Label46.AutoSize = True
        Me.Label46.BackColor = System.Drawing.SystemColors.Window
        Me.Label46.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label46.Location = New System.Drawing.Point(9, 20)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(27, 13)
        Me.Label46.TabIndex = 74
        Me.Label46.Text = "CPF"
        '
        'SSTab1_TabPage4
        '
        Me.SSTab1_TabPage4.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab1_TabPage4.Controls.Add(Me.txDecreto)
        Me.SSTab1_TabPage4.Controls.Add(Me.Frame9)
        Me.SSTab1_TabPage4.Controls.Add(Me.chkCasBras)
        Me.SSTab1_TabPage4.Controls.Add(Me.chkNaturalizado)
        Me.SSTab1_TabPage4.Controls.Add(Me.txEstrangRENro)
        Me.SSTab1_TabPage4.Controls.Add(Me.txEstrangCartNro)
        Me.SSTab1_TabPage4.Controls.Add(Me.txeDtVenctoVisto)
        Me.SSTab1_TabPage4.Controls.Add(Me.txeDtVenctoCTPS)
        Me.SSTab1_TabPage4.Controls.Add(Me.txeDtVenctoDI)
        Me.SSTab1_TabPage4.Controls.Add(Me.Label73)
        Me.SSTab1_TabPage4.Controls.Add(Me.Label72)
        Me.SSTab1_TabPage4.Controls.Add(Me.Label71)
        Me.SSTab1_TabPage4.Controls.Add(Me.Label24)
        Me.SSTab1_TabPage4.Controls.Add(Me.Label25)
        Me.SSTab1_TabPage4.Controls.Add(Me.Label37)
        Me.SSTab1_TabPage4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1_TabPage4.Location = New System.Drawing.Point(4, 24)
        Me.SSTab1_TabPage4.Name = "SSTab1_TabPage4"
        Me.SSTab1_TabPage4.Size = New System.Drawing.Size(585, 241)
        Me.SSTab1_TabPage4.TabIndex = 4
        Me.SSTab1_TabPage4.Text = "Estrangeiro"
        '
        'txDecreto
        '
        Me.txDecreto.Enabled = False
        Me.txDecreto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txDecreto.Location = New System.Drawing.Point(312, 164)
        Me.txDecreto.MaxLength = 20
        Me.txDecreto.Name = "txDecreto"
        Me.txDecreto.Size = New System.Drawing.Size(145, 20)
        Me.txDecreto.TabIndex = 117
        Me.txDecreto.TabStop = False
        '
        'Frame9
        '
        Me.Frame9.BackColor = System.Drawing.SystemColors.Control
        Me.Frame9.Controls.Add(Me.opTpVisto_000)
        Me.Frame9.Controls.Add(Me.opTpVisto_001)
        Me.Frame9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame9.Location = New System.Drawing.Point(292, 24)
        Me.Frame9.Name = "Frame9"
        Me.Frame9.Size = New System.Drawing.Size(205, 45)
        Me.Frame9.TabIndex = 129
        Me.Frame9.TabStop = False
        Me.Frame9.Text = "Tipo de Visto"
        '
        'opTpVisto_000
        '
        Me.opTpVisto_000.BackColor = System.Drawing.SystemColors.Control
        Me.opTpVisto_000.Enabled = False
        Me.opTpVisto_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opTpVisto_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opTpVisto_000.Location = New System.Drawing.Point(12, 20)
        Me.opTpVisto_000.Name = "opTpVisto_000"
        Me.opTpVisto_000.Size = New System.Drawing.Size(90, 18)
        Me.opTpVisto_000.TabIndex = 131
        Me.opTpVisto_000.TabStop = True
        Me.opTpVisto_000.Text = "&Permanente"
        Me.opTpVisto_000.UseVisualStyleBackColor = False
        '
        'opTpVisto_001
        '
        Me.opTpVisto_001.BackColor = System.Drawing.SystemColors.Control
        Me.opTpVisto_001.Enabled = False
        Me.opTpVisto_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opTpVisto_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opTpVisto_001.Location = New System.Drawing.Point(108, 20)
        Me.opTpVisto_001.Name = "opTpVisto_001"
        Me.opTpVisto_001.Size = New System.Drawing.Size(86, 18)
        Me.opTpVisto_001.TabIndex = 130
        Me.opTpVisto_001.TabStop = True
        Me.opTpVisto_001.Text = "&Temporário"
        Me.opTpVisto_001.UseVisualStyleBackColor = False
        '
        'chkCasBras
        '
        Me.chkCasBras.BackColor = System.Drawing.SystemColors.Control
        Me.chkCasBras.Enabled = False
        Me.chkCasBras.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCasBras.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkCasBras.Location = New System.Drawing.Point(292, 104)
        Me.chkCasBras.Name = "chkCasBras"
        Me.chkCasBras.Size = New System.Drawing.Size(165, 18)
        Me.chkCasBras.TabIndex = 128
        Me.chkCasBras.Text = "Casado(a) com brasileira(o)"
        Me.chkCasBras.UseVisualStyleBackColor = False
        '
        'chkNaturalizado
        '
        Me.chkNaturalizado.BackColor = System.Drawing.SystemColors.Control
        Me.chkNaturalizado.Enabled = False
        Me.chkNaturalizado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNaturalizado.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkNaturalizado.Location = New System.Drawing.Point(292, 124)
        Me.chkNaturalizado.Name = "chkNaturalizado"
        Me.chkNaturalizado.Size = New System.Drawing.Size(114, 17)
        Me.chkNaturalizado.TabIndex = 127
        Me.chkNaturalizado.Text = "Naturalizado"
        Me.chkNaturalizado.UseVisualStyleBackColor = False
        '
        'txEstrangRENro
        '
        Me.txEstrangRENro.Enabled = False
        Me.txEstrangRENro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txEstrangRENro.Location = New System.Drawing.Point(136, 64)
        Me.txEstrangRENro.MaxLength = 20
        Me.txEstrangRENro.Name = "txEstrangRENro"
        Me.txEstrangRENro.Size = New System.Drawing.Size(129, 20)
        Me.txEstrangRENro.TabIndex = 116
        Me.txEstrangRENro.TabStop = False
        '
        'txEstrangCartNro
        '
        Me.txEstrangCartNro.Enabled = False
        Me.txEstrangCartNro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txEstrangCartNro.Location = New System.Drawing.Point(136, 28)
        Me.txEstrangCartNro.MaxLength = 20
        Me.txEstrangCartNro.Name = "txEstrangCartNro"
        Me.txEstrangCartNro.Size = New System.Drawing.Size(129, 20)
        Me.txEstrangCartNro.TabIndex = 115
        Me.txEstrangCartNro.TabStop = False
        '
        'txeDtVenctoVisto
        '
        Me.txeDtVenctoVisto.AllowPromptAsInput = False
        Me.txeDtVenctoVisto.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludePromptAndLiterals
        Me.txeDtVenctoVisto.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeDtVenctoVisto.Enabled = False
        Me.txeDtVenctoVisto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeDtVenctoVisto.HidePromptOnLeave = True
        Me.txeDtVenctoVisto.Location = New System.Drawing.Point(136, 132)
        Me.txeDtVenctoVisto.Name = "txeDtVenctoVisto"
        Me.txeDtVenctoVisto.ResetOnPrompt = False
        Me.txeDtVenctoVisto.ResetOnSpace = False
        Me.txeDtVenctoVisto.Size = New System.Drawing.Size(81, 20)
        Me.txeDtVenctoVisto.TabIndex = 118
        Me.txeDtVenctoVisto.TabStop = False
        Me.txeDtVenctoVisto.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        '
        'txeDtVenctoCTPS
        '
        Me.txeDtVenctoCTPS.AllowPromptAsInput = False
        Me.txeDtVenctoCTPS.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludePromptAndLiterals
        Me.txeDtVenctoCTPS.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeDtVenctoCTPS.Enabled = False
        Me.txeDtVenctoCTPS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeDtVenctoCTPS.HidePromptOnLeave = True
        Me.txeDtVenctoCTPS.Location = New System.Drawing.Point(136, 164)
        Me.txeDtVenctoCTPS.Name = "txeDtVenctoCTPS"
        Me.txeDtVenctoCTPS.ResetOnPrompt = False
        Me.txeDtVenctoCTPS.ResetOnSpace = False
        Me.txeDtVenctoCTPS.Size = New System.Drawing.Size(81, 20)
        Me.txeDtVenctoCTPS.TabIndex = 119
        Me.txeDtVenctoCTPS.TabStop = False
        Me.txeDtVenctoCTPS.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        '
        'txeDtVenctoDI
        '
        Me.txeDtVenctoDI.AllowPromptAsInput = False
        Me.txeDtVenctoDI.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludePromptAndLiterals
        Me.txeDtVenctoDI.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeDtVenctoDI.Enabled = False
        Me.txeDtVenctoDI.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeDtVenctoDI.HidePromptOnLeave = True
        Me.txeDtVenctoDI.Location = New System.Drawing.Point(136, 100)
        Me.txeDtVenctoDI.Name = "txeDtVenctoDI"
        Me.txeDtVenctoDI.ResetOnPrompt = False
        Me.txeDtVenctoDI.ResetOnSpace = False
        Me.txeDtVenctoDI.Size = New System.Drawing.Size(81, 20)
        Me.txeDtVenctoDI.TabIndex = 120
        Me.txeDtVenctoDI.TabStop = False
        Me.txeDtVenctoDI.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        '
        'Label73
        '
        Me.Label73.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
        Me.Label73.AutoSize = True
        Me.Label73.BackColor = System.Drawing.SystemColors.Window
        Me.Label73.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label73.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label73.Location = New System.Drawing.Point(35, 103)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(97, 13)
        Me.Label73.TabIndex = 126
        Me.Label73.Text = "Vencto. Identidade"
        '
        'Label72
        '
        Me.Label72.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
        Me.Label72.AutoSize = True
        Me.Label72.BackColor = System.Drawing.SystemColors.Window
        Me.Label72.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label72.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label72.Location = New System.Drawing.Point(57, 167)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(75, 13)
        Me.Label72.TabIndex = 125
        Me.Label72.Text = "Vencto. CTPS"
        '
        'Label71
        '
        Me.Label71.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
        Me.Label71.AutoSize = True
        Me.Label71.BackColor = System.Drawing.SystemColors.Window
        Me.Label71.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label71.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label71.Location = New System.Drawing.Point(62, 135)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(70, 13)
        Me.Label71.TabIndex = 124
        Me.Label71.Text = "Vencto. Visto"
        '
        'Label24
        '
        Me.Label24.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.SystemColors.Window
        Me.Label24.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label24.Location = New System.Drawing.Point(309, 147)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(124, 13)
        Me.Label24.TabIndex = 123
        Me.Label24.Text = "Nro. Decr. Naturalização"
        '
        'Label25
        '
        Me.Label25.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.SystemColors.Window
        Me.Label25.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label25.Location = New System.Drawing.Point(4, 67)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(128, 13)
        Me.Label25.TabIndex = 122
        Me.Label25.Text = "Númerodo  Reg. Entrada "
        '
        'Label37
        '
        Me.Label37.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
        Me.Label37.AutoSize = True
        Me.Label37.BackColor = System.Drawing.SystemColors.Window
        Me.Label37.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label37.Location = New System.Drawing.Point(6, 31)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(126, 13)
        Me.Label37.TabIndex = 121
        Me.Label37.Text = "Número da Cart. Estrang."
        '
        'SSTab1_TabPage5
        '
        Me.SSTab1_TabPage5.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab1_TabPage5.Controls.Add(Me.txNroReg)
        Me.SSTab1_TabPage5.Controls.Add(Me.Frame2)
        Me.SSTab1_TabPage5.Controls.Add(Me.txCodLotac)
        Me.SSTab1_TabPage5.Controls.Add(Me.txCodReceb)
        Me.SSTab1_TabPage5.Controls.Add(Me.txTpSal)
        Me.SSTab1_TabPage5.Controls.Add(Me.txCodCargo)
        Me.SSTab1_TabPage5.Controls.Add(Me.txCodSind)
        Me.SSTab1_TabPage5.Controls.Add(Me.txSalario)
        Me.SSTab1_TabPage5.Controls.Add(Me.txCausaResc)
        Me.SSTab1_TabPage5.Controls.Add(Me.txeDtRescisao)
        Me.SSTab1_TabPage5.Controls.Add(Me.txeDtAvisoPrevio)
        Me.SSTab1_TabPage5.Controls.Add(Me.txeAdmissao)
        Me.SSTab1_TabPage5.Controls.Add(Me.Label40)
        Me.SSTab1_TabPage5.Controls.Add(Me.Label54)
        Me.SSTab1_TabPage5.Controls.Add(Me.Label56)
        Me.SSTab1_TabPage5.Controls.Add(Me.Label57)
        Me.SSTab1_TabPage5.Controls.Add(Me.Label58)
        Me.SSTab1_TabPage5.Controls.Add(Me.Label38)
        Me.SSTab1_TabPage5.Controls.Add(Me.Label41)
        Me.SSTab1_TabPage5.Controls.Add(Me.Label49)
        Me.SSTab1_TabPage5.Controls.Add(Me.Label55)
        Me.SSTab1_TabPage5.Controls.Add(Me.Label59)
        Me.SSTab1_TabPage5.Controls.Add(Me.Label60)
        Me.SSTab1_TabPage5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1_TabPage5.Location = New System.Drawing.Point(4, 24)
        Me.SSTab1_TabPage5.Name = "SSTab1_TabPage5"
        Me.SSTab1_TabPage5.Size = New System.Drawing.Size(585, 241)
        Me.SSTab1_TabPage5.TabIndex = 5
        Me.SSTab1_TabPage5.Text = "Dados Funcionais"
        '
        'txNroReg
        '
        Me.txNroReg.Enabled = False
        Me.txNroReg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txNroReg.Location = New System.Drawing.Point(468, 36)
        Me.txNroReg.MaxLength = 10
        Me.txNroReg.Name = "txNroReg"
        Me.txNroReg.Size = New System.Drawing.Size(97, 20)
        Me.txNroReg.TabIndex = 152
        Me.txNroReg.TabStop = False
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.opAvisoIndenizado_000)
        Me.Frame2.Controls.Add(Me.opAvisoIndenizado_001)
        Me.Frame2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(220, 164)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Size = New System.Drawing.Size(133, 41)
        Me.Frame2.TabIndex = 55
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "Aviso Indenizado"
        '
        'opAvisoIndenizado_000
        '
        Me.opAvisoIndenizado_000.BackColor = System.Drawing.SystemColors.Control
        Me.opAvisoIndenizado_000.Enabled = False
        Me.opAvisoIndenizado_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opAvisoIndenizado_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opAvisoIndenizado_000.Location = New System.Drawing.Point(10, 19)
        Me.opAvisoIndenizado_000.Name = "opAvisoIndenizado_000"
        Me.opAvisoIndenizado_000.Size = New System.Drawing.Size(55, 16)
        Me.opAvisoIndenizado_000.TabIndex = 57
        Me.opAvisoIndenizado_000.TabStop = True
        Me.opAvisoIndenizado_000.Text = "Não"
        Me.opAvisoIndenizado_000.UseVisualStyleBackColor = False
        '
        'opAvisoIndenizado_001
        '
        Me.opAvisoIndenizado_001.BackColor = System.Drawing.SystemColors.Control
        Me.opAvisoIndenizado_001.Enabled = False
        Me.opAvisoIndenizado_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opAvisoIndenizado_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opAvisoIndenizado_001.Location = New System.Drawing.Point(74, 19)
        Me.opAvisoIndenizado_001.Name = "opAvisoIndenizado_001"
        Me.opAvisoIndenizado_001.Size = New System.Drawing.Size(55, 16)
        Me.opAvisoIndenizado_001.TabIndex = 56
        Me.opAvisoIndenizado_001.TabStop = True
        Me.opAvisoIndenizado_001.Text = "Sim"
        Me.opAvisoIndenizado_001.UseVisualStyleBackColor = False
        '
        'txCodLotac
        '
        Me.txCodLotac.Enabled = False
        Me.txCodLotac.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCodLotac.Location = New System.Drawing.Point(16, 132)
        Me.txCodLotac.Name = "txCodLotac"
        Me.txCodLotac.Size = New System.Drawing.Size(309, 20)
        Me.txCodLotac.TabIndex = 43
        Me.txCodLotac.TabStop = False
        '
        'txCodReceb
        '
        Me.txCodReceb.Enabled = False
        Me.txCodReceb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCodReceb.Location = New System.Drawing.Point(288, 36)
        Me.txCodReceb.Name = "txCodReceb"
        Me.txCodReceb.Size = New System.Drawing.Size(165, 20)
        Me.txCodReceb.TabIndex = 42
        Me.txCodReceb.TabStop = False
        '
        'txTpSal
        '
        Me.txTpSal.Enabled = False
        Me.txTpSal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txTpSal.Location = New System.Drawing.Point(112, 36)
        Me.txTpSal.Name = "txTpSal"
        Me.txTpSal.Size = New System.Drawing.Size(161, 20)
        Me.txTpSal.TabIndex = 41
        Me.txTpSal.TabStop = False
        '
        'txCodCargo
        '
        Me.txCodCargo.Enabled = False
        Me.txCodCargo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCodCargo.Location = New System.Drawing.Point(16, 84)
        Me.txCodCargo.Name = "txCodCargo"
        Me.txCodCargo.Size = New System.Drawing.Size(409, 20)
        Me.txCodCargo.TabIndex = 40
        Me.txCodCargo.TabStop = False
        '
        'txCodSind
        '
        Me.txCodSind.Enabled = False
        Me.txCodSind.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCodSind.Location = New System.Drawing.Point(340, 132)
        Me.txCodSind.Name = "txCodSind"
        Me.txCodSind.Size = New System.Drawing.Size(225, 20)
        Me.txCodSind.TabIndex = 39
        Me.txCodSind.TabStop = False
        '
        'txSalario
        '
        Me.txSalario.Enabled = False
        Me.txSalario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txSalario.Location = New System.Drawing.Point(440, 84)
        Me.txSalario.Name = "txSalario"
        Me.txSalario.Size = New System.Drawing.Size(125, 20)
        Me.txSalario.TabIndex = 38
        Me.txSalario.TabStop = False
        '
        'txCausaResc
        '
        Me.txCausaResc.Enabled = False
        Me.txCausaResc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCausaResc.Location = New System.Drawing.Point(364, 184)
        Me.txCausaResc.Name = "txCausaResc"
        Me.txCausaResc.Size = New System.Drawing.Size(201, 20)
        Me.txCausaResc.TabIndex = 37
        Me.txCausaResc.TabStop = False
        '
        'txeDtRescisao
        '
        Me.txeDtRescisao.AllowPromptAsInput = False
        Me.txeDtRescisao.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludePromptAndLiterals
        Me.txeDtRescisao.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeDtRescisao.Enabled = False
        Me.txeDtRescisao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeDtRescisao.HidePromptOnLeave = True
        Me.txeDtRescisao.Location = New System.Drawing.Point(16, 184)
        Me.txeDtRescisao.Name = "txeDtRescisao"
        Me.txeDtRescisao.ResetOnPrompt = False
        Me.txeDtRescisao.ResetOnSpace = False
        Me.txeDtRescisao.Size = New System.Drawing.Size(89, 20)
        Me.txeDtRescisao.TabIndex = 35
        Me.txeDtRescisao.TabStop = False
        Me.txeDtRescisao.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        '
        'txeDtAvisoPrevio
        '
        Me.txeDtAvisoPrevio.AllowPromptAsInput = False
        Me.txeDtAvisoPrevio.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludePromptAndLiterals
        Me.txeDtAvisoPrevio.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeDtAvisoPrevio.Enabled = False
        Me.txeDtAvisoPrevio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeDtAvisoPrevio.HidePromptOnLeave = True
        Me.txeDtAvisoPrevio.Location = New System.Drawing.Point(120, 184)
        Me.txeDtAvisoPrevio.Name = "txeDtAvisoPrevio"
        Me.txeDtAvisoPrevio.ResetOnPrompt = False
        Me.txeDtAvisoPrevio.ResetOnSpace = False
        Me.txeDtAvisoPrevio.Size = New System.Drawing.Size(89, 20)
        Me.txeDtAvisoPrevio.TabIndex = 36
        Me.txeDtAvisoPrevio.TabStop = False
        Me.txeDtAvisoPrevio.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        '
        'txeAdmissao
        '
        Me.txeAdmissao.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludePromptAndLiterals
        Me.txeAdmissao.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeAdmissao.Enabled = False
        Me.txeAdmissao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeAdmissao.HidePromptOnLeave = True
        Me.txeAdmissao.Location = New System.Drawing.Point(16, 36)
        Me.txeAdmissao.Mask = "##/##/####"
        Me.txeAdmissao.Name = "txeAdmissao"
        Me.txeAdmissao.ResetOnPrompt = False
        Me.txeAdmissao.ResetOnSpace = False
        Me.txeAdmissao.Size = New System.Drawing.Size(80, 20)
        Me.txeAdmissao.TabIndex = 44
        Me.txeAdmissao.TabStop = False
        Me.txeAdmissao.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'Label40
        '
        Me.Label40.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
        Me.Label40.AutoSize = True
        Me.Label40.BackColor = System.Drawing.SystemColors.Window
        Me.Label40.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label40.Location = New System.Drawing.Point(465, 20)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(69, 13)
        Me.Label40.TabIndex = 153
        Me.Label40.Text = "Nro. Registro"
        '
        'Label54
        '
        Me.Label54.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
        Me.Label54.AutoSize = True
        Me.Label54.BackColor = System.Drawing.SystemColors.Window
        Me.Label54.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label54.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label54.Location = New System.Drawing.Point(13, 20)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(52, 13)
        Me.Label54.TabIndex = 54
        Me.Label54.Text = "Admissão"
        '
        'Label56
        '
        Me.Label56.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
        Me.Label56.AutoSize = True
        Me.Label56.BackColor = System.Drawing.SystemColors.Window
        Me.Label56.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label56.Location = New System.Drawing.Point(13, 116)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(73, 13)
        Me.Label56.TabIndex = 53
        Me.Label56.Text = "Lotação Atual"
        '
        'Label57
        '
        Me.Label57.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
        Me.Label57.AutoSize = True
        Me.Label57.BackColor = System.Drawing.SystemColors.Window
        Me.Label57.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label57.Location = New System.Drawing.Point(285, 20)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(95, 13)
        Me.Label57.TabIndex = 52
        Me.Label57.Text = "Cod. Recebimento"
        '
        'Label58
        '
        Me.Label58.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
        Me.Label58.AutoSize = True
        Me.Label58.BackColor = System.Drawing.SystemColors.Window
        Me.Label58.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label58.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label58.Location = New System.Drawing.Point(109, 20)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(78, 13)
        Me.Label58.TabIndex = 51
        Me.Label58.Text = "Tipo de Salário"
        '
        'Label38
        '
        Me.Label38.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
        Me.Label38.AutoSize = True
        Me.Label38.BackColor = System.Drawing.SystemColors.Window
        Me.Label38.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label38.Location = New System.Drawing.Point(13, 68)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(62, 13)
        Me.Label38.TabIndex = 50
        Me.Label38.Text = "Cargo Atual"
        '
        'Label41
        '
        Me.Label41.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
        Me.Label41.AutoSize = True
        Me.Label41.BackColor = System.Drawing.SystemColors.Window
        Me.Label41.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label41.Location = New System.Drawing.Point(337, 116)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(51, 13)
        Me.Label41.TabIndex = 49
        Me.Label41.Text = "Sindicato"
        '
        'Label49
        '
        Me.Label49.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
        Me.Label49.AutoSize = True
        Me.Label49.BackColor = System.Drawing.SystemColors.Window
        Me.Label49.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label49.Location = New System.Drawing.Point(437, 68)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(66, 13)
        Me.Label49.TabIndex = 48
        Me.Label49.Text = "Salário Atual"
        '
        'Label55
        '
        Me.Label55.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
        Me.Label55.AutoSize = True
        Me.Label55.BackColor = System.Drawing.SystemColors.Window
        Me.Label55.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label55.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label55.Location = New System.Drawing.Point(361, 168)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(99, 13)
        Me.Label55.TabIndex = 47
        Me.Label55.Text = "Causa de Rescisão"
        '
        'Label59
        '
        Me.Label59.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
        Me.Label59.AutoSize = True
        Me.Label59.BackColor = System.Drawing.SystemColors.Window
        Me.Label59.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label59.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label59.Location = New System.Drawing.Point(117, 168)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(92, 13)
        Me.Label59.TabIndex = 46
        Me.Label59.Text = "Data Aviso Prévio"
        '
        'Label60
        '
        Me.Label60.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
        Me.Label60.AutoSize = True
        Me.Label60.BackColor = System.Drawing.SystemColors.Window
        Me.Label60.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label60.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label60.Location = New System.Drawing.Point(13, 168)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(77, 13)
        Me.Label60.TabIndex = 45
        Me.Label60.Text = "Data Rescisão"
        '
        'cmdAfastAcid
        '
        Me.cmdAfastAcid.BackColor = System.Drawing.SystemColors.Control
        Me.cmdAfastAcid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAfastAcid.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdAfastAcid.Location = New System.Drawing.Point(607, 325)
        Me.cmdAfastAcid.Name = "cmdAfastAcid"
        Me.cmdAfastAcid.Size = New System.Drawing.Size(132, 22)
        Me.cmdAfastAcid.TabIndex = 8
        Me.cmdAfastAcid.Text = "Afast./Acid./Doença"
        Me.cmdAfastAcid.UseVisualStyleBackColor = False
        '
        'cmdBenef
        '
        Me.cmdBenef.BackColor = System.Drawing.SystemColors.Control
        Me.cmdBenef.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBenef.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdBenef.Location = New System.Drawing.Point(607, 277)
        Me.cmdBenef.Name = "cmdBenef"
        Me.cmdBenef.Size = New System.Drawing.Size(132, 22)
        Me.cmdBenef.TabIndex = 7
        Me.cmdBenef.Text = "Beneficiários"
        Me.cmdBenef.UseVisualStyleBackColor = False
        '
        'cmdFichaFinac
        '
        Me.cmdFichaFinac.BackColor = System.Drawing.SystemColors.Control
        Me.cmdFichaFinac.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFichaFinac.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdFichaFinac.Location = New System.Drawing.Point(607, 373)
        Me.cmdFichaFinac.Name = "cmdFichaFinac"
        Me.cmdFichaFinac.Size = New System.Drawing.Size(132, 22)
        Me.cmdFichaFinac.TabIndex = 6
        Me.cmdFichaFinac.Text = "Ficha Financeira"
        Me.cmdFichaFinac.UseVisualStyleBackColor = False
        '
        'cmdTreinNR
        '
        Me.cmdTreinNR.BackColor = System.Drawing.SystemColors.Control
        Me.cmdTreinNR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTreinNR.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdTreinNR.Location = New System.Drawing.Point(607, 421)
        Me.cmdTreinNR.Name = "cmdTreinNR"
        Me.cmdTreinNR.Size = New System.Drawing.Size(132, 22)
        Me.cmdTreinNR.TabIndex = 5
        Me.cmdTreinNR.Text = "Treinamentos NR"
        Me.cmdTreinNR.UseVisualStyleBackColor = False
        '
        'cmdHistExMed
        '
        Me.cmdHistExMed.BackColor = System.Drawing.SystemColors.Control
        Me.cmdHistExMed.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdHistExMed.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdHistExMed.Location = New System.Drawing.Point(607, 349)
        Me.cmdHistExMed.Name = "cmdHistExMed"
        Me.cmdHistExMed.Size = New System.Drawing.Size(132, 22)
        Me.cmdHistExMed.TabIndex = 4
        Me.cmdHistExMed.Text = "Hist. Exames Médicos"
        Me.cmdHistExMed.UseVisualStyleBackColor = False
        '
        'cmdHistSalar
        '
        Me.cmdHistSalar.BackColor = System.Drawing.SystemColors.Control
        Me.cmdHistSalar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdHistSalar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdHistSalar.Location = New System.Drawing.Point(607, 301)
        Me.cmdHistSalar.Name = "cmdHistSalar"
        Me.cmdHistSalar.Size = New System.Drawing.Size(132, 22)
        Me.cmdHistSalar.TabIndex = 3
        Me.cmdHistSalar.Text = "Hist. Salar./Func."
        Me.cmdHistSalar.UseVisualStyleBackColor = False
        '
        'cmdHistFerias
        '
        Me.cmdHistFerias.BackColor = System.Drawing.SystemColors.Control
        Me.cmdHistFerias.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdHistFerias.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdHistFerias.Location = New System.Drawing.Point(607, 253)
        Me.cmdHistFerias.Name = "cmdHistFerias"
        Me.cmdHistFerias.Size = New System.Drawing.Size(132, 22)
        Me.cmdHistFerias.TabIndex = 2
        Me.cmdHistFerias.Text = "Histórico de Férias"
        Me.cmdHistFerias.UseVisualStyleBackColor = False
        '
        'cmdHistCIPA
        '
        Me.cmdHistCIPA.BackColor = System.Drawing.SystemColors.Control
        Me.cmdHistCIPA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdHistCIPA.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdHistCIPA.Location = New System.Drawing.Point(607, 397)
        Me.cmdHistCIPA.Name = "cmdHistCIPA"
        Me.cmdHistCIPA.Size = New System.Drawing.Size(132, 22)
        Me.cmdHistCIPA.TabIndex = 1
        Me.cmdHistCIPA.Text = "Histórico de CIPAs"
        Me.cmdHistCIPA.UseVisualStyleBackColor = False
        '
        'cmdJornada
        '
        Me.cmdJornada.BackColor = System.Drawing.SystemColors.Control
        Me.cmdJornada.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdJornada.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdJornada.Location = New System.Drawing.Point(607, 445)
        Me.cmdJornada.Name = "cmdJornada"
        Me.cmdJornada.Size = New System.Drawing.Size(132, 22)
        Me.cmdJornada.TabIndex = 0
        Me.cmdJornada.Text = "Jornada Trabalho"
        Me.cmdJornada.UseVisualStyleBackColor = False
        '
        'CRTBAR1
        '
        Me.CRTBAR1.Align = VBLibrary.VBRUN.AlignConstants.vbAlignTop
        Me.CRTBAR1.BackColor = System.Drawing.SystemColors.Control
        Me.CRTBAR1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CRTBAR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRTBAR1.Location = New System.Drawing.Point(0, 49)
        Me.CRTBAR1.Name = "CRTBAR1"
        Me.CRTBAR1.Size = New System.Drawing.Size(750, 39)
        Me.CRTBAR1.TabIndex = 162
        '
        'CRFoto1
        '
        Me.CRFoto1.BackColor = System.Drawing.Color.Red
        Me.CRFoto1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRFoto1.Location = New System.Drawing.Point(604, 88)
        Me.CRFoto1.Name = "CRFoto1"
        Me.CRFoto1.Size = New System.Drawing.Size(85, 113)
        Me.CRFoto1.TabIndex = 163
        '
        'f76FichaRegistro
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BorderStyle = VBLibrary.VBRUN.FormBorderStyleConstants.vbFixedSingle
        Me.ClientSize = New System.Drawing.Size(750, 480)
        Me.Controls.Add(Me.CRTBAR1)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.CRMATR1)
        Me.Controls.Add(Me.SSTab1)
        Me.Controls.Add(Me.cmdAfastAcid)
        Me.Controls.Add(Me.cmdBenef)
        Me.Controls.Add(Me.cmdFichaFinac)
        Me.Controls.Add(Me.cmdTreinNR)
        Me.Controls.Add(Me.cmdHistExMed)
        Me.Controls.Add(Me.cmdHistSalar)
        Me.Controls.Add(Me.cmdHistFerias)
        Me.Controls.Add(Me.cmdHistCIPA)
        Me.Controls.Add(Me.cmdJornada)
        Me.Controls.Add(Me.CRFoto1)
        Me.HelpContextID = 40207000
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(169, 96)
        Me.MaxButton = False
        Me.MDIChild = True
        Me.MinButton = False
        Me.MinimizeBox = False
        Me.Name = "f76FichaRegistro"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Registros Legais"
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Picture1.ResumeLayout(False)
        Me.Picture1.PerformLayout()
        CType(Me.CRMATR1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SSTab1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SSTab1.ResumeLayout(False)
        Me.SSTab1_TabPage0.ResumeLayout(False)
        Me.SSTab1_TabPage0.PerformLayout()
        Me.Frame1.ResumeLayout(False)
        Me.SSTab1_TabPage1.ResumeLayout(False)
        Me.SSTab1_TabPage1.PerformLayout()
        Me.Frame8.ResumeLayout(False)
        Me.Frame8.PerformLayout()
        Me.Frame7.ResumeLayout(False)
        Me.Frame7.PerformLayout()
        Me.Frame6.ResumeLayout(False)
        Me.SSTab1_TabPage2.ResumeLayout(False)
        Me.SSTab1_TabPage2.PerformLayout()
        Me.SSTab1_TabPage3.ResumeLayout(False)
        Me.SSTab1_TabPage3.PerformLayout()
        Me.Frame5.ResumeLayout(False)
        Me.Frame5.PerformLayout()
        Me.Frame4.ResumeLayout(False)
        Me.Frame4.PerformLayout()
        Me.Frame3.ResumeLayout(False)
        Me.Frame3.PerformLayout()
        Me.SSTab1_TabPage4.ResumeLayout(False)
        Me.SSTab1_TabPage4.PerformLayout()
        Me.Frame9.ResumeLayout(False)
        Me.SSTab1_TabPage5.ResumeLayout(False)
        Me.SSTab1_TabPage5.PerformLayout()
        Me.Frame2.ResumeLayout(False)
        CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CRFoto1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
