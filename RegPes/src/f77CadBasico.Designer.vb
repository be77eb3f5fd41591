<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f77CadBasico
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		InitializeComponents()
	End Sub
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub InitializeComponents()
		Me.ObjectIsInitializing = True
		InitializeComponent()
		opSexo = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {opSexo_000, opSexo_001})
		Me.ObjectIsInitializing = False
	End Sub
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		Try
			If Disposing AndAlso components IsNot Nothing Then components.Dispose()
		Finally
			MyBase.Dispose(Disposing)
		End Try
	End Sub
	Private components As System.ComponentModel.IContainer
	Public opSexo As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Me.CRTBAR1 = New CRToolBar80.CRTBAR()
		Me.CRMATR1 = New CRSelMat80.CRMATR()
		Me.frNovo = New VBLibrary.VB6Frame()
		Me.LabelN1 = New VBLibrary.VB6Label()
		Me.cbFilial = New VBLibrary.VB6ComboBox()
		Me.LabelN2 = New VBLibrary.VB6Label()
		Me.cbTipoPessoa = New VBLibrary.VB6ComboBox()
		Me.chkAutomatica = New VBLibrary.VB6CheckBox()
		Me.txMatricula = New VBLibrary.VB6TextBox()
		Me.frPessoal = New VBLibrary.VB6Frame()
		Me.lbltxNome = New VBLibrary.VB6Label()
		Me.txNome = New VBLibrary.VB6TextBox()
		Me.lbltxNomeMae = New VBLibrary.VB6Label()
		Me.txNomeMae = New VBLibrary.VB6TextBox()
		Me.lbltxNomePai = New VBLibrary.VB6Label()
		Me.txNomePai = New VBLibrary.VB6TextBox()
		Me.lbltxeNascimento = New VBLibrary.VB6Label()
		Me.txeNascimento = New VBLibrary.VB6MaskEdBox()
		Me.opSexo_000 = New VBLibrary.VB6OptionButton()
		Me.opSexo_001 = New VBLibrary.VB6OptionButton()
		Me.lbltxEstadoCivil = New VBLibrary.VB6Label()
		Me.txEstadoCivil = New VBLibrary.VB6TextBox()
		Me.lbltxCPF = New VBLibrary.VB6Label()
		Me.txCPF = New VBLibrary.VB6TextBox()
		Me.lbltxPIS = New VBLibrary.VB6Label()
		Me.txPIS = New VBLibrary.VB6TextBox()
		Me.lbltxRG = New VBLibrary.VB6Label()
		Me.txRG = New VBLibrary.VB6TextBox()
		Me.lbltxCTPS = New VBLibrary.VB6Label()
		Me.txCTPS = New VBLibrary.VB6TextBox()
		Me.txCTPSSerie = New VBLibrary.VB6TextBox()
		Me.lbltxEndRua = New VBLibrary.VB6Label()
		Me.txEndRua = New VBLibrary.VB6TextBox()
		Me.lbltxEndNumero = New VBLibrary.VB6Label()
		Me.txEndNumero = New VBLibrary.VB6TextBox()
		Me.txEndBairro = New VBLibrary.VB6TextBox()
		Me.lbltxEndCidade = New VBLibrary.VB6Label()
		Me.txEndCidade = New VBLibrary.VB6TextBox()
		Me.txEndEstado = New VBLibrary.VB6TextBox()
		Me.lbltxeCEP = New VBLibrary.VB6Label()
		Me.txeCEP = New VBLibrary.VB6MaskEdBox()
		Me.lbltxTelefone = New VBLibrary.VB6Label()
		Me.txTelefone = New VBLibrary.VB6TextBox()
		Me.frFuncional = New VBLibrary.VB6Frame()
		Me.lbltxeAdmissao = New VBLibrary.VB6Label()
		Me.txeAdmissao = New VBLibrary.VB6MaskEdBox()
		Me.lbltxCodLotacao = New VBLibrary.VB6Label()
		Me.txCodLotacao = New VBLibrary.VB6TextBox()
		Me.lbltxCodCargo = New VBLibrary.VB6Label()
		Me.txCodCargo = New VBLibrary.VB6TextBox()
		Me.lbltxSalario = New VBLibrary.VB6Label()
		Me.txSalario = New VBLibrary.VB6TextBox()
		Me.lbltxTipoSalario = New VBLibrary.VB6Label()
		Me.txTipoSalario = New VBLibrary.VB6TextBox()
		Me.lbltxCodHorario = New VBLibrary.VB6Label()
		Me.txCodHorario = New VBLibrary.VB6TextBox()
		Me.lbltxCodSindicato = New VBLibrary.VB6Label()
		Me.txCodSindicato = New VBLibrary.VB6TextBox()
		Me.cmdDependentes = New VBLibrary.VB6CommandButton()
		Me.cmdCandidato = New VBLibrary.VB6CommandButton()
		CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.CRMATR1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'CRTBAR1
		'
		Me.CRTBAR1.Align = VBLibrary.VBRUN.AlignConstants.vbAlignTop
		Me.CRTBAR1.Dock = System.Windows.Forms.DockStyle.Top
		Me.CRTBAR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CRTBAR1.Location = New System.Drawing.Point(0, 0)
		Me.CRTBAR1.Size = New System.Drawing.Size(760, 39)
		Me.CRTBAR1.TabIndex = 0
		Me.CRTBAR1.Name = "CRTBAR1"
		Me.Controls.Add(Me.CRTBAR1)
		'
		'CRMATR1
		'
		Me.CRMATR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CRMATR1.Location = New System.Drawing.Point(1, 42)
		Me.CRMATR1.Size = New System.Drawing.Size(694, 76)
		Me.CRMATR1.TabIndex = 1
		Me.CRMATR1.Name = "CRMATR1"
		Me.CRMATR1.ScaleMode = VBLibrary.VBRUN.ScaleModeConstants.vbPixels
		Me.Controls.Add(Me.CRMATR1)
		'
		'frNovo
		'
		Me.frNovo.TabStop = False
		Me.frNovo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.frNovo.Location = New System.Drawing.Point(8, 120)
		Me.frNovo.Size = New System.Drawing.Size(744, 48)
		Me.frNovo.TabIndex = 2
		Me.frNovo.Name = "frNovo"
		Me.frNovo.Text = "Inclusão"
		Me.frNovo.Visible = False
		Me.Controls.Add(Me.frNovo)
		'
		'LabelN1
		'
		Me.LabelN1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LabelN1.Location = New System.Drawing.Point(10, 22)
		Me.LabelN1.Size = New System.Drawing.Size(30, 13)
		Me.LabelN1.TabIndex = 3
		Me.LabelN1.Name = "LabelN1"
		Me.LabelN1.Text = "Filial"
		Me.LabelN1.AutoSize = True
		Me.frNovo.Controls.Add(Me.LabelN1)
		'
		'cbFilial
		'
		Me.cbFilial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cbFilial.Location = New System.Drawing.Point(44, 18)
		Me.cbFilial.Size = New System.Drawing.Size(200, 21)
		Me.cbFilial.TabIndex = 4
		Me.cbFilial.Name = "cbFilial"
		Me.cbFilial.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.frNovo.Controls.Add(Me.cbFilial)
		'
		'LabelN2
		'
		Me.LabelN2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LabelN2.Location = New System.Drawing.Point(254, 22)
		Me.LabelN2.Size = New System.Drawing.Size(80, 13)
		Me.LabelN2.TabIndex = 5
		Me.LabelN2.Name = "LabelN2"
		Me.LabelN2.Text = "Tipo de Pessoa"
		Me.LabelN2.AutoSize = True
		Me.frNovo.Controls.Add(Me.LabelN2)
		'
		'cbTipoPessoa
		'
		Me.cbTipoPessoa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cbTipoPessoa.Location = New System.Drawing.Point(336, 18)
		Me.cbTipoPessoa.Size = New System.Drawing.Size(200, 21)
		Me.cbTipoPessoa.TabIndex = 6
		Me.cbTipoPessoa.Name = "cbTipoPessoa"
		Me.cbTipoPessoa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.frNovo.Controls.Add(Me.cbTipoPessoa)
		'
		'chkAutomatica
		'
		Me.chkAutomatica.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkAutomatica.Location = New System.Drawing.Point(546, 20)
		Me.chkAutomatica.Size = New System.Drawing.Size(90, 17)
		Me.chkAutomatica.TabIndex = 7
		Me.chkAutomatica.Name = "chkAutomatica"
		Me.chkAutomatica.Text = "Matr. Autom."
		Me.chkAutomatica.Checked = True
		Me.chkAutomatica.CheckState = System.Windows.Forms.CheckState.Checked
		Me.frNovo.Controls.Add(Me.chkAutomatica)
		'
		'txMatricula
		'
		Me.txMatricula.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txMatricula.Location = New System.Drawing.Point(640, 18)
		Me.txMatricula.Size = New System.Drawing.Size(90, 20)
		Me.txMatricula.TabIndex = 8
		Me.txMatricula.Name = "txMatricula"
		Me.txMatricula.Text = ""
		Me.txMatricula.MaxLength = 9
		Me.frNovo.Controls.Add(Me.txMatricula)
		'
		'frPessoal
		'
		Me.frPessoal.TabStop = False
		Me.frPessoal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.frPessoal.Location = New System.Drawing.Point(8, 172)
		Me.frPessoal.Size = New System.Drawing.Size(440, 410)
		Me.frPessoal.TabIndex = 9
		Me.frPessoal.Name = "frPessoal"
		Me.frPessoal.Text = "Dados Pessoais"
		Me.Controls.Add(Me.frPessoal)
		'
		'lbltxNome
		'
		Me.lbltxNome.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbltxNome.Location = New System.Drawing.Point(10, 24)
		Me.lbltxNome.Size = New System.Drawing.Size(110, 13)
		Me.lbltxNome.TabIndex = 10
		Me.lbltxNome.Name = "lbltxNome"
		Me.lbltxNome.Text = "Nome"
		Me.lbltxNome.AutoSize = True
		Me.frPessoal.Controls.Add(Me.lbltxNome)
		'
		'txNome
		'
		Me.txNome.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txNome.Location = New System.Drawing.Point(124, 20)
		Me.txNome.Size = New System.Drawing.Size(300, 20)
		Me.txNome.TabIndex = 11
		Me.txNome.Name = "txNome"
		Me.txNome.Text = ""
		Me.txNome.MaxLength = 60
		Me.frPessoal.Controls.Add(Me.txNome)
		'
		'lbltxNomeMae
		'
		Me.lbltxNomeMae.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbltxNomeMae.Location = New System.Drawing.Point(10, 52)
		Me.lbltxNomeMae.Size = New System.Drawing.Size(110, 13)
		Me.lbltxNomeMae.TabIndex = 12
		Me.lbltxNomeMae.Name = "lbltxNomeMae"
		Me.lbltxNomeMae.Text = "Nome da Mãe"
		Me.lbltxNomeMae.AutoSize = True
		Me.frPessoal.Controls.Add(Me.lbltxNomeMae)
		'
		'txNomeMae
		'
		Me.txNomeMae.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txNomeMae.Location = New System.Drawing.Point(124, 48)
		Me.txNomeMae.Size = New System.Drawing.Size(300, 20)
		Me.txNomeMae.TabIndex = 13
		Me.txNomeMae.Name = "txNomeMae"
		Me.txNomeMae.Text = ""
		Me.txNomeMae.MaxLength = 60
		Me.frPessoal.Controls.Add(Me.txNomeMae)
		'
		'lbltxNomePai
		'
		Me.lbltxNomePai.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbltxNomePai.Location = New System.Drawing.Point(10, 80)
		Me.lbltxNomePai.Size = New System.Drawing.Size(110, 13)
		Me.lbltxNomePai.TabIndex = 14
		Me.lbltxNomePai.Name = "lbltxNomePai"
		Me.lbltxNomePai.Text = "Nome do Pai"
		Me.lbltxNomePai.AutoSize = True
		Me.frPessoal.Controls.Add(Me.lbltxNomePai)
		'
		'txNomePai
		'
		Me.txNomePai.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txNomePai.Location = New System.Drawing.Point(124, 76)
		Me.txNomePai.Size = New System.Drawing.Size(300, 20)
		Me.txNomePai.TabIndex = 15
		Me.txNomePai.Name = "txNomePai"
		Me.txNomePai.Text = ""
		Me.txNomePai.MaxLength = 60
		Me.frPessoal.Controls.Add(Me.txNomePai)
		'
		'lbltxeNascimento
		'
		Me.lbltxeNascimento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbltxeNascimento.Location = New System.Drawing.Point(10, 108)
		Me.lbltxeNascimento.Size = New System.Drawing.Size(110, 13)
		Me.lbltxeNascimento.TabIndex = 16
		Me.lbltxeNascimento.Name = "lbltxeNascimento"
		Me.lbltxeNascimento.Text = "Nascimento"
		Me.lbltxeNascimento.AutoSize = True
		Me.frPessoal.Controls.Add(Me.lbltxeNascimento)
		'
		'txeNascimento
		'
		Me.txeNascimento.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.txeNascimento.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.txeNascimento.HidePromptOnLeave = True
		Me.txeNascimento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txeNascimento.Location = New System.Drawing.Point(124, 104)
		Me.txeNascimento.Size = New System.Drawing.Size(81, 20)
		Me.txeNascimento.TabIndex = 17
		Me.txeNascimento.Name = "txeNascimento"
		Me.txeNascimento.Mask = "##/##/####"
		Me.frPessoal.Controls.Add(Me.txeNascimento)
		'
		'opSexo_000
		'
		Me.opSexo_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.opSexo_000.Location = New System.Drawing.Point(220, 106)
		Me.opSexo_000.Size = New System.Drawing.Size(90, 17)
		Me.opSexo_000.TabIndex = 18
		Me.opSexo_000.Name = "opSexo_000"
		Me.opSexo_000.Text = "&Masculino"
		Me.frPessoal.Controls.Add(Me.opSexo_000)
		'
		'opSexo_001
		'
		Me.opSexo_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.opSexo_001.Location = New System.Drawing.Point(314, 106)
		Me.opSexo_001.Size = New System.Drawing.Size(90, 17)
		Me.opSexo_001.TabIndex = 19
		Me.opSexo_001.Name = "opSexo_001"
		Me.opSexo_001.Text = "&Feminino"
		Me.frPessoal.Controls.Add(Me.opSexo_001)
		'
		'lbltxEstadoCivil
		'
		Me.lbltxEstadoCivil.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbltxEstadoCivil.Location = New System.Drawing.Point(10, 136)
		Me.lbltxEstadoCivil.Size = New System.Drawing.Size(110, 13)
		Me.lbltxEstadoCivil.TabIndex = 20
		Me.lbltxEstadoCivil.Name = "lbltxEstadoCivil"
		Me.lbltxEstadoCivil.Text = "Estado Civil (cód.)"
		Me.lbltxEstadoCivil.AutoSize = True
		Me.frPessoal.Controls.Add(Me.lbltxEstadoCivil)
		'
		'txEstadoCivil
		'
		Me.txEstadoCivil.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txEstadoCivil.Location = New System.Drawing.Point(124, 132)
		Me.txEstadoCivil.Size = New System.Drawing.Size(50, 20)
		Me.txEstadoCivil.TabIndex = 21
		Me.txEstadoCivil.Name = "txEstadoCivil"
		Me.txEstadoCivil.Text = ""
		Me.txEstadoCivil.MaxLength = 3
		Me.frPessoal.Controls.Add(Me.txEstadoCivil)
		'
		'lbltxCPF
		'
		Me.lbltxCPF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbltxCPF.Location = New System.Drawing.Point(10, 164)
		Me.lbltxCPF.Size = New System.Drawing.Size(110, 13)
		Me.lbltxCPF.TabIndex = 22
		Me.lbltxCPF.Name = "lbltxCPF"
		Me.lbltxCPF.Text = "CPF"
		Me.lbltxCPF.AutoSize = True
		Me.frPessoal.Controls.Add(Me.lbltxCPF)
		'
		'txCPF
		'
		Me.txCPF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCPF.Location = New System.Drawing.Point(124, 160)
		Me.txCPF.Size = New System.Drawing.Size(120, 20)
		Me.txCPF.TabIndex = 23
		Me.txCPF.Name = "txCPF"
		Me.txCPF.Text = ""
		Me.txCPF.MaxLength = 14
		Me.frPessoal.Controls.Add(Me.txCPF)
		'
		'lbltxPIS
		'
		Me.lbltxPIS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbltxPIS.Location = New System.Drawing.Point(10, 192)
		Me.lbltxPIS.Size = New System.Drawing.Size(110, 13)
		Me.lbltxPIS.TabIndex = 24
		Me.lbltxPIS.Name = "lbltxPIS"
		Me.lbltxPIS.Text = "PIS"
		Me.lbltxPIS.AutoSize = True
		Me.frPessoal.Controls.Add(Me.lbltxPIS)
		'
		'txPIS
		'
		Me.txPIS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txPIS.Location = New System.Drawing.Point(124, 188)
		Me.txPIS.Size = New System.Drawing.Size(120, 20)
		Me.txPIS.TabIndex = 25
		Me.txPIS.Name = "txPIS"
		Me.txPIS.Text = ""
		Me.txPIS.MaxLength = 14
		Me.frPessoal.Controls.Add(Me.txPIS)
		'
		'lbltxRG
		'
		Me.lbltxRG.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbltxRG.Location = New System.Drawing.Point(10, 220)
		Me.lbltxRG.Size = New System.Drawing.Size(110, 13)
		Me.lbltxRG.TabIndex = 26
		Me.lbltxRG.Name = "lbltxRG"
		Me.lbltxRG.Text = "RG"
		Me.lbltxRG.AutoSize = True
		Me.frPessoal.Controls.Add(Me.lbltxRG)
		'
		'txRG
		'
		Me.txRG.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txRG.Location = New System.Drawing.Point(124, 216)
		Me.txRG.Size = New System.Drawing.Size(120, 20)
		Me.txRG.TabIndex = 27
		Me.txRG.Name = "txRG"
		Me.txRG.Text = ""
		Me.txRG.MaxLength = 20
		Me.frPessoal.Controls.Add(Me.txRG)
		'
		'lbltxCTPS
		'
		Me.lbltxCTPS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbltxCTPS.Location = New System.Drawing.Point(10, 248)
		Me.lbltxCTPS.Size = New System.Drawing.Size(110, 13)
		Me.lbltxCTPS.TabIndex = 28
		Me.lbltxCTPS.Name = "lbltxCTPS"
		Me.lbltxCTPS.Text = "CTPS Número/Série"
		Me.lbltxCTPS.AutoSize = True
		Me.frPessoal.Controls.Add(Me.lbltxCTPS)
		'
		'txCTPS
		'
		Me.txCTPS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCTPS.Location = New System.Drawing.Point(124, 244)
		Me.txCTPS.Size = New System.Drawing.Size(80, 20)
		Me.txCTPS.TabIndex = 29
		Me.txCTPS.Name = "txCTPS"
		Me.txCTPS.Text = ""
		Me.txCTPS.MaxLength = 10
		Me.frPessoal.Controls.Add(Me.txCTPS)
		'
		'txCTPSSerie
		'
		Me.txCTPSSerie.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCTPSSerie.Location = New System.Drawing.Point(210, 244)
		Me.txCTPSSerie.Size = New System.Drawing.Size(50, 20)
		Me.txCTPSSerie.TabIndex = 30
		Me.txCTPSSerie.Name = "txCTPSSerie"
		Me.txCTPSSerie.Text = ""
		Me.txCTPSSerie.MaxLength = 5
		Me.frPessoal.Controls.Add(Me.txCTPSSerie)
		'
		'lbltxEndRua
		'
		Me.lbltxEndRua.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbltxEndRua.Location = New System.Drawing.Point(10, 276)
		Me.lbltxEndRua.Size = New System.Drawing.Size(110, 13)
		Me.lbltxEndRua.TabIndex = 31
		Me.lbltxEndRua.Name = "lbltxEndRua"
		Me.lbltxEndRua.Text = "Endereço"
		Me.lbltxEndRua.AutoSize = True
		Me.frPessoal.Controls.Add(Me.lbltxEndRua)
		'
		'txEndRua
		'
		Me.txEndRua.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txEndRua.Location = New System.Drawing.Point(124, 272)
		Me.txEndRua.Size = New System.Drawing.Size(300, 20)
		Me.txEndRua.TabIndex = 32
		Me.txEndRua.Name = "txEndRua"
		Me.txEndRua.Text = ""
		Me.txEndRua.MaxLength = 80
		Me.frPessoal.Controls.Add(Me.txEndRua)
		'
		'lbltxEndNumero
		'
		Me.lbltxEndNumero.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbltxEndNumero.Location = New System.Drawing.Point(10, 304)
		Me.lbltxEndNumero.Size = New System.Drawing.Size(110, 13)
		Me.lbltxEndNumero.TabIndex = 33
		Me.lbltxEndNumero.Name = "lbltxEndNumero"
		Me.lbltxEndNumero.Text = "Número/Bairro"
		Me.lbltxEndNumero.AutoSize = True
		Me.frPessoal.Controls.Add(Me.lbltxEndNumero)
		'
		'txEndNumero
		'
		Me.txEndNumero.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txEndNumero.Location = New System.Drawing.Point(124, 300)
		Me.txEndNumero.Size = New System.Drawing.Size(60, 20)
		Me.txEndNumero.TabIndex = 34
		Me.txEndNumero.Name = "txEndNumero"
		Me.txEndNumero.Text = ""
		Me.txEndNumero.MaxLength = 10
		Me.frPessoal.Controls.Add(Me.txEndNumero)
		'
		'txEndBairro
		'
		Me.txEndBairro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txEndBairro.Location = New System.Drawing.Point(190, 300)
		Me.txEndBairro.Size = New System.Drawing.Size(234, 20)
		Me.txEndBairro.TabIndex = 35
		Me.txEndBairro.Name = "txEndBairro"
		Me.txEndBairro.Text = ""
		Me.txEndBairro.MaxLength = 60
		Me.frPessoal.Controls.Add(Me.txEndBairro)
		'
		'lbltxEndCidade
		'
		Me.lbltxEndCidade.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbltxEndCidade.Location = New System.Drawing.Point(10, 332)
		Me.lbltxEndCidade.Size = New System.Drawing.Size(110, 13)
		Me.lbltxEndCidade.TabIndex = 36
		Me.lbltxEndCidade.Name = "lbltxEndCidade"
		Me.lbltxEndCidade.Text = "Cidade/UF"
		Me.lbltxEndCidade.AutoSize = True
		Me.frPessoal.Controls.Add(Me.lbltxEndCidade)
		'
		'txEndCidade
		'
		Me.txEndCidade.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txEndCidade.Location = New System.Drawing.Point(124, 328)
		Me.txEndCidade.Size = New System.Drawing.Size(200, 20)
		Me.txEndCidade.TabIndex = 37
		Me.txEndCidade.Name = "txEndCidade"
		Me.txEndCidade.Text = ""
		Me.txEndCidade.MaxLength = 50
		Me.frPessoal.Controls.Add(Me.txEndCidade)
		'
		'txEndEstado
		'
		Me.txEndEstado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txEndEstado.Location = New System.Drawing.Point(330, 328)
		Me.txEndEstado.Size = New System.Drawing.Size(40, 20)
		Me.txEndEstado.TabIndex = 38
		Me.txEndEstado.Name = "txEndEstado"
		Me.txEndEstado.Text = ""
		Me.txEndEstado.MaxLength = 2
		Me.frPessoal.Controls.Add(Me.txEndEstado)
		'
		'lbltxeCEP
		'
		Me.lbltxeCEP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbltxeCEP.Location = New System.Drawing.Point(10, 360)
		Me.lbltxeCEP.Size = New System.Drawing.Size(110, 13)
		Me.lbltxeCEP.TabIndex = 39
		Me.lbltxeCEP.Name = "lbltxeCEP"
		Me.lbltxeCEP.Text = "CEP"
		Me.lbltxeCEP.AutoSize = True
		Me.frPessoal.Controls.Add(Me.lbltxeCEP)
		'
		'txeCEP
		'
		Me.txeCEP.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.txeCEP.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.txeCEP.HidePromptOnLeave = True
		Me.txeCEP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txeCEP.Location = New System.Drawing.Point(124, 356)
		Me.txeCEP.Size = New System.Drawing.Size(81, 20)
		Me.txeCEP.TabIndex = 40
		Me.txeCEP.Name = "txeCEP"
		Me.txeCEP.Mask = "#####-###"
		Me.frPessoal.Controls.Add(Me.txeCEP)
		'
		'lbltxTelefone
		'
		Me.lbltxTelefone.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbltxTelefone.Location = New System.Drawing.Point(10, 388)
		Me.lbltxTelefone.Size = New System.Drawing.Size(110, 13)
		Me.lbltxTelefone.TabIndex = 41
		Me.lbltxTelefone.Name = "lbltxTelefone"
		Me.lbltxTelefone.Text = "Telefone"
		Me.lbltxTelefone.AutoSize = True
		Me.frPessoal.Controls.Add(Me.lbltxTelefone)
		'
		'txTelefone
		'
		Me.txTelefone.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txTelefone.Location = New System.Drawing.Point(124, 384)
		Me.txTelefone.Size = New System.Drawing.Size(120, 20)
		Me.txTelefone.TabIndex = 42
		Me.txTelefone.Name = "txTelefone"
		Me.txTelefone.Text = ""
		Me.txTelefone.MaxLength = 20
		Me.frPessoal.Controls.Add(Me.txTelefone)
		'
		'frFuncional
		'
		Me.frFuncional.TabStop = False
		Me.frFuncional.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.frFuncional.Location = New System.Drawing.Point(456, 172)
		Me.frFuncional.Size = New System.Drawing.Size(296, 250)
		Me.frFuncional.TabIndex = 43
		Me.frFuncional.Name = "frFuncional"
		Me.frFuncional.Text = "Dados Funcionais"
		Me.Controls.Add(Me.frFuncional)
		'
		'lbltxeAdmissao
		'
		Me.lbltxeAdmissao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbltxeAdmissao.Location = New System.Drawing.Point(10, 24)
		Me.lbltxeAdmissao.Size = New System.Drawing.Size(90, 13)
		Me.lbltxeAdmissao.TabIndex = 44
		Me.lbltxeAdmissao.Name = "lbltxeAdmissao"
		Me.lbltxeAdmissao.Text = "Admissão"
		Me.lbltxeAdmissao.AutoSize = True
		Me.frFuncional.Controls.Add(Me.lbltxeAdmissao)
		'
		'txeAdmissao
		'
		Me.txeAdmissao.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.txeAdmissao.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.txeAdmissao.HidePromptOnLeave = True
		Me.txeAdmissao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txeAdmissao.Location = New System.Drawing.Point(104, 20)
		Me.txeAdmissao.Size = New System.Drawing.Size(81, 20)
		Me.txeAdmissao.TabIndex = 45
		Me.txeAdmissao.Name = "txeAdmissao"
		Me.txeAdmissao.Mask = "##/##/####"
		Me.frFuncional.Controls.Add(Me.txeAdmissao)
		'
		'lbltxCodLotacao
		'
		Me.lbltxCodLotacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbltxCodLotacao.Location = New System.Drawing.Point(10, 52)
		Me.lbltxCodLotacao.Size = New System.Drawing.Size(90, 13)
		Me.lbltxCodLotacao.TabIndex = 46
		Me.lbltxCodLotacao.Name = "lbltxCodLotacao"
		Me.lbltxCodLotacao.Text = "Lotação"
		Me.lbltxCodLotacao.AutoSize = True
		Me.frFuncional.Controls.Add(Me.lbltxCodLotacao)
		'
		'txCodLotacao
		'
		Me.txCodLotacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCodLotacao.Location = New System.Drawing.Point(104, 48)
		Me.txCodLotacao.Size = New System.Drawing.Size(120, 20)
		Me.txCodLotacao.TabIndex = 47
		Me.txCodLotacao.Name = "txCodLotacao"
		Me.txCodLotacao.Text = ""
		Me.txCodLotacao.MaxLength = 17
		Me.frFuncional.Controls.Add(Me.txCodLotacao)
		'
		'lbltxCodCargo
		'
		Me.lbltxCodCargo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbltxCodCargo.Location = New System.Drawing.Point(10, 80)
		Me.lbltxCodCargo.Size = New System.Drawing.Size(90, 13)
		Me.lbltxCodCargo.TabIndex = 48
		Me.lbltxCodCargo.Name = "lbltxCodCargo"
		Me.lbltxCodCargo.Text = "Cargo"
		Me.lbltxCodCargo.AutoSize = True
		Me.frFuncional.Controls.Add(Me.lbltxCodCargo)
		'
		'txCodCargo
		'
		Me.txCodCargo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCodCargo.Location = New System.Drawing.Point(104, 76)
		Me.txCodCargo.Size = New System.Drawing.Size(80, 20)
		Me.txCodCargo.TabIndex = 49
		Me.txCodCargo.Name = "txCodCargo"
		Me.txCodCargo.Text = ""
		Me.txCodCargo.MaxLength = 8
		Me.frFuncional.Controls.Add(Me.txCodCargo)
		'
		'lbltxSalario
		'
		Me.lbltxSalario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbltxSalario.Location = New System.Drawing.Point(10, 108)
		Me.lbltxSalario.Size = New System.Drawing.Size(90, 13)
		Me.lbltxSalario.TabIndex = 50
		Me.lbltxSalario.Name = "lbltxSalario"
		Me.lbltxSalario.Text = "Salário"
		Me.lbltxSalario.AutoSize = True
		Me.frFuncional.Controls.Add(Me.lbltxSalario)
		'
		'txSalario
		'
		Me.txSalario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txSalario.Location = New System.Drawing.Point(104, 104)
		Me.txSalario.Size = New System.Drawing.Size(100, 20)
		Me.txSalario.TabIndex = 51
		Me.txSalario.Name = "txSalario"
		Me.txSalario.Text = ""
		Me.txSalario.MaxLength = 15
		Me.frFuncional.Controls.Add(Me.txSalario)
		'
		'lbltxTipoSalario
		'
		Me.lbltxTipoSalario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbltxTipoSalario.Location = New System.Drawing.Point(10, 136)
		Me.lbltxTipoSalario.Size = New System.Drawing.Size(90, 13)
		Me.lbltxTipoSalario.TabIndex = 52
		Me.lbltxTipoSalario.Name = "lbltxTipoSalario"
		Me.lbltxTipoSalario.Text = "Tipo de Salário"
		Me.lbltxTipoSalario.AutoSize = True
		Me.frFuncional.Controls.Add(Me.lbltxTipoSalario)
		'
		'txTipoSalario
		'
		Me.txTipoSalario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txTipoSalario.Location = New System.Drawing.Point(104, 132)
		Me.txTipoSalario.Size = New System.Drawing.Size(50, 20)
		Me.txTipoSalario.TabIndex = 53
		Me.txTipoSalario.Name = "txTipoSalario"
		Me.txTipoSalario.Text = ""
		Me.txTipoSalario.MaxLength = 3
		Me.frFuncional.Controls.Add(Me.txTipoSalario)
		'
		'lbltxCodHorario
		'
		Me.lbltxCodHorario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbltxCodHorario.Location = New System.Drawing.Point(10, 164)
		Me.lbltxCodHorario.Size = New System.Drawing.Size(90, 13)
		Me.lbltxCodHorario.TabIndex = 54
		Me.lbltxCodHorario.Name = "lbltxCodHorario"
		Me.lbltxCodHorario.Text = "Horário"
		Me.lbltxCodHorario.AutoSize = True
		Me.frFuncional.Controls.Add(Me.lbltxCodHorario)
		'
		'txCodHorario
		'
		Me.txCodHorario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCodHorario.Location = New System.Drawing.Point(104, 160)
		Me.txCodHorario.Size = New System.Drawing.Size(80, 20)
		Me.txCodHorario.TabIndex = 55
		Me.txCodHorario.Name = "txCodHorario"
		Me.txCodHorario.Text = ""
		Me.txCodHorario.MaxLength = 10
		Me.frFuncional.Controls.Add(Me.txCodHorario)
		'
		'lbltxCodSindicato
		'
		Me.lbltxCodSindicato.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbltxCodSindicato.Location = New System.Drawing.Point(10, 192)
		Me.lbltxCodSindicato.Size = New System.Drawing.Size(90, 13)
		Me.lbltxCodSindicato.TabIndex = 56
		Me.lbltxCodSindicato.Name = "lbltxCodSindicato"
		Me.lbltxCodSindicato.Text = "Sindicato"
		Me.lbltxCodSindicato.AutoSize = True
		Me.frFuncional.Controls.Add(Me.lbltxCodSindicato)
		'
		'txCodSindicato
		'
		Me.txCodSindicato.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCodSindicato.Location = New System.Drawing.Point(104, 188)
		Me.txCodSindicato.Size = New System.Drawing.Size(80, 20)
		Me.txCodSindicato.TabIndex = 57
		Me.txCodSindicato.Name = "txCodSindicato"
		Me.txCodSindicato.Text = ""
		Me.txCodSindicato.MaxLength = 10
		Me.frFuncional.Controls.Add(Me.txCodSindicato)
		'
		'cmdDependentes
		'
		Me.cmdDependentes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdDependentes.Location = New System.Drawing.Point(470, 436)
		Me.cmdDependentes.Size = New System.Drawing.Size(130, 26)
		Me.cmdDependentes.TabIndex = 58
		Me.cmdDependentes.Name = "cmdDependentes"
		Me.cmdDependentes.Text = "&Dependentes..."
		Me.Controls.Add(Me.cmdDependentes)
		'
		'cmdCandidato
		'
		Me.cmdCandidato.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdCandidato.Location = New System.Drawing.Point(610, 436)
		Me.cmdCandidato.Size = New System.Drawing.Size(130, 26)
		Me.cmdCandidato.TabIndex = 59
		Me.cmdCandidato.Name = "cmdCandidato"
		Me.cmdCandidato.Text = "Dados do &Candidato..."
		Me.Controls.Add(Me.cmdCandidato)
		'
		'f77CadBasico
		'
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
		Me.BorderStyle = VBLibrary.VBRUN.FormBorderStyleConstants.vbFixedSingle
		Me.ClientSize = New System.Drawing.Size(760, 590)
		Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.MaxButton = False
		Me.MinButton = False
		Me.MDIChild = True
		Me.Name = "f77CadBasico"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "Cadastro de Pessoal"
		CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.CRMATR1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub
	Public WithEvents CRTBAR1 As CRToolBar80.CRTBAR
	Public WithEvents CRMATR1 As CRSelMat80.CRMATR
	Public WithEvents frNovo As VBLibrary.VB6Frame
	Public WithEvents LabelN1 As VBLibrary.VB6Label
	Public WithEvents cbFilial As VBLibrary.VB6ComboBox
	Public WithEvents LabelN2 As VBLibrary.VB6Label
	Public WithEvents cbTipoPessoa As VBLibrary.VB6ComboBox
	Public WithEvents chkAutomatica As VBLibrary.VB6CheckBox
	Public WithEvents txMatricula As VBLibrary.VB6TextBox
	Public WithEvents frPessoal As VBLibrary.VB6Frame
	Public WithEvents lbltxNome As VBLibrary.VB6Label
	Public WithEvents txNome As VBLibrary.VB6TextBox
	Public WithEvents lbltxNomeMae As VBLibrary.VB6Label
	Public WithEvents txNomeMae As VBLibrary.VB6TextBox
	Public WithEvents lbltxNomePai As VBLibrary.VB6Label
	Public WithEvents txNomePai As VBLibrary.VB6TextBox
	Public WithEvents lbltxeNascimento As VBLibrary.VB6Label
	Public WithEvents txeNascimento As VBLibrary.VB6MaskEdBox
	Public WithEvents opSexo_000 As VBLibrary.VB6OptionButton
	Public WithEvents opSexo_001 As VBLibrary.VB6OptionButton
	Public WithEvents lbltxEstadoCivil As VBLibrary.VB6Label
	Public WithEvents txEstadoCivil As VBLibrary.VB6TextBox
	Public WithEvents lbltxCPF As VBLibrary.VB6Label
	Public WithEvents txCPF As VBLibrary.VB6TextBox
	Public WithEvents lbltxPIS As VBLibrary.VB6Label
	Public WithEvents txPIS As VBLibrary.VB6TextBox
	Public WithEvents lbltxRG As VBLibrary.VB6Label
	Public WithEvents txRG As VBLibrary.VB6TextBox
	Public WithEvents lbltxCTPS As VBLibrary.VB6Label
	Public WithEvents txCTPS As VBLibrary.VB6TextBox
	Public WithEvents txCTPSSerie As VBLibrary.VB6TextBox
	Public WithEvents lbltxEndRua As VBLibrary.VB6Label
	Public WithEvents txEndRua As VBLibrary.VB6TextBox
	Public WithEvents lbltxEndNumero As VBLibrary.VB6Label
	Public WithEvents txEndNumero As VBLibrary.VB6TextBox
	Public WithEvents txEndBairro As VBLibrary.VB6TextBox
	Public WithEvents lbltxEndCidade As VBLibrary.VB6Label
	Public WithEvents txEndCidade As VBLibrary.VB6TextBox
	Public WithEvents txEndEstado As VBLibrary.VB6TextBox
	Public WithEvents lbltxeCEP As VBLibrary.VB6Label
	Public WithEvents txeCEP As VBLibrary.VB6MaskEdBox
	Public WithEvents lbltxTelefone As VBLibrary.VB6Label
	Public WithEvents txTelefone As VBLibrary.VB6TextBox
	Public WithEvents frFuncional As VBLibrary.VB6Frame
	Public WithEvents lbltxeAdmissao As VBLibrary.VB6Label
	Public WithEvents txeAdmissao As VBLibrary.VB6MaskEdBox
	Public WithEvents lbltxCodLotacao As VBLibrary.VB6Label
	Public WithEvents txCodLotacao As VBLibrary.VB6TextBox
	Public WithEvents lbltxCodCargo As VBLibrary.VB6Label
	Public WithEvents txCodCargo As VBLibrary.VB6TextBox
	Public WithEvents lbltxSalario As VBLibrary.VB6Label
	Public WithEvents txSalario As VBLibrary.VB6TextBox
	Public WithEvents lbltxTipoSalario As VBLibrary.VB6Label
	Public WithEvents txTipoSalario As VBLibrary.VB6TextBox
	Public WithEvents lbltxCodHorario As VBLibrary.VB6Label
	Public WithEvents txCodHorario As VBLibrary.VB6TextBox
	Public WithEvents lbltxCodSindicato As VBLibrary.VB6Label
	Public WithEvents txCodSindicato As VBLibrary.VB6TextBox
	Public WithEvents cmdDependentes As VBLibrary.VB6CommandButton
	Public WithEvents cmdCandidato As VBLibrary.VB6CommandButton
#End Region
End Class
