<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f76CadDependEdita
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		InitializeComponents()
	End Sub
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub InitializeComponents()
		Me.ObjectIsInitializing = True
		InitializeComponent()
		cmdPLst = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)(New VBLibrary.VB6CommandButton() {cmdPLst_000, cmdPLst_001})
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
	Public cmdPLst As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)
	Public opSexo As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Me.CRTBAR1 = New CRToolBar80.CRTBAR()
		Me.lblPessoa = New VBLibrary.VB6Label()
		Me.frDados = New VBLibrary.VB6Frame()
		Me.Label1 = New VBLibrary.VB6Label()
		Me.txNomeDP = New VBLibrary.VB6TextBox()
		Me.Label2 = New VBLibrary.VB6Label()
		Me.txNomeMae = New VBLibrary.VB6TextBox()
		Me.Label3 = New VBLibrary.VB6Label()
		Me.txTipoDepend = New VBLibrary.VB6TextBox()
		Me.cmdPLst_000 = New VBLibrary.VB6CommandButton()
		Me.lblTipoDepend = New VBLibrary.VB6Label()
		Me.Label4 = New VBLibrary.VB6Label()
		Me.txEstadoCivil = New VBLibrary.VB6TextBox()
		Me.cmdPLst_001 = New VBLibrary.VB6CommandButton()
		Me.lblEstadoCivil = New VBLibrary.VB6Label()
		Me.Label5 = New VBLibrary.VB6Label()
		Me.txeDataNascDep = New VBLibrary.VB6MaskEdBox()
		Me.Label6 = New VBLibrary.VB6Label()
		Me.opSexo_000 = New VBLibrary.VB6OptionButton()
		Me.opSexo_001 = New VBLibrary.VB6OptionButton()
		Me.Label7 = New VBLibrary.VB6Label()
		Me.txCPF = New VBLibrary.VB6TextBox()
		Me.chkBeneficiario = New VBLibrary.VB6CheckBox()
		Me.cmdIncluiProximo = New VBLibrary.VB6CommandButton()
		Me.PL1 = New CRPLst80.PL()
		CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.PL1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'CRTBAR1
		'
		Me.CRTBAR1.Align = VBLibrary.VBRUN.AlignConstants.vbAlignTop
		Me.CRTBAR1.Dock = System.Windows.Forms.DockStyle.Top
		Me.CRTBAR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CRTBAR1.Location = New System.Drawing.Point(0, 0)
		Me.CRTBAR1.Size = New System.Drawing.Size(520, 39)
		Me.CRTBAR1.TabIndex = 0
		Me.CRTBAR1.Name = "CRTBAR1"
		Me.Controls.Add(Me.CRTBAR1)
		'
		'lblPessoa
		'
		Me.lblPessoa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblPessoa.Location = New System.Drawing.Point(12, 46)
		Me.lblPessoa.Size = New System.Drawing.Size(496, 13)
		Me.lblPessoa.TabIndex = 1
		Me.lblPessoa.Name = "lblPessoa"
		Me.lblPessoa.Text = ""
		Me.lblPessoa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
		Me.lblPessoa.AutoSize = True
		Me.Controls.Add(Me.lblPessoa)
		'
		'frDados
		'
		Me.frDados.TabStop = False
		Me.frDados.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.frDados.Location = New System.Drawing.Point(8, 64)
		Me.frDados.Size = New System.Drawing.Size(504, 222)
		Me.frDados.TabIndex = 2
		Me.frDados.Name = "frDados"
		Me.frDados.Text = "Dependente"
		Me.Controls.Add(Me.frDados)
		'
		'Label1
		'
		Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.Location = New System.Drawing.Point(12, 24)
		Me.Label1.Size = New System.Drawing.Size(90, 13)
		Me.Label1.TabIndex = 3
		Me.Label1.Name = "Label1"
		Me.Label1.Text = "Nome"
		Me.Label1.AutoSize = True
		Me.frDados.Controls.Add(Me.Label1)
		'
		'txNomeDP
		'
		Me.txNomeDP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txNomeDP.Location = New System.Drawing.Point(120, 20)
		Me.txNomeDP.Size = New System.Drawing.Size(370, 20)
		Me.txNomeDP.TabIndex = 4
		Me.txNomeDP.Name = "txNomeDP"
		Me.txNomeDP.Text = ""
		Me.txNomeDP.MaxLength = 60
		Me.frDados.Controls.Add(Me.txNomeDP)
		'
		'Label2
		'
		Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2.Location = New System.Drawing.Point(12, 52)
		Me.Label2.Size = New System.Drawing.Size(90, 13)
		Me.Label2.TabIndex = 5
		Me.Label2.Name = "Label2"
		Me.Label2.Text = "Nome da Mãe"
		Me.Label2.AutoSize = True
		Me.frDados.Controls.Add(Me.Label2)
		'
		'txNomeMae
		'
		Me.txNomeMae.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txNomeMae.Location = New System.Drawing.Point(120, 48)
		Me.txNomeMae.Size = New System.Drawing.Size(370, 20)
		Me.txNomeMae.TabIndex = 6
		Me.txNomeMae.Name = "txNomeMae"
		Me.txNomeMae.Text = ""
		Me.txNomeMae.MaxLength = 60
		Me.frDados.Controls.Add(Me.txNomeMae)
		'
		'Label3
		'
		Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label3.Location = New System.Drawing.Point(12, 80)
		Me.Label3.Size = New System.Drawing.Size(100, 13)
		Me.Label3.TabIndex = 7
		Me.Label3.Name = "Label3"
		Me.Label3.Text = "Tipo de Dependente"
		Me.Label3.AutoSize = True
		Me.frDados.Controls.Add(Me.Label3)
		'
		'txTipoDepend
		'
		Me.txTipoDepend.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txTipoDepend.Location = New System.Drawing.Point(120, 76)
		Me.txTipoDepend.Size = New System.Drawing.Size(50, 20)
		Me.txTipoDepend.TabIndex = 8
		Me.txTipoDepend.Name = "txTipoDepend"
		Me.txTipoDepend.Text = ""
		Me.txTipoDepend.MaxLength = 3
		Me.frDados.Controls.Add(Me.txTipoDepend)
		'
		'cmdPLst_000
		'
		Me.cmdPLst_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPLst_000.Location = New System.Drawing.Point(174, 76)
		Me.cmdPLst_000.Size = New System.Drawing.Size(22, 20)
		Me.cmdPLst_000.TabIndex = 9
		Me.cmdPLst_000.Name = "cmdPLst_000"
		Me.cmdPLst_000.Text = "..."
		Me.frDados.Controls.Add(Me.cmdPLst_000)
		'
		'lblTipoDepend
		'
		Me.lblTipoDepend.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblTipoDepend.Location = New System.Drawing.Point(202, 80)
		Me.lblTipoDepend.Size = New System.Drawing.Size(290, 13)
		Me.lblTipoDepend.TabIndex = 10
		Me.lblTipoDepend.Name = "lblTipoDepend"
		Me.lblTipoDepend.Text = ""
		Me.frDados.Controls.Add(Me.lblTipoDepend)
		'
		'Label4
		'
		Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label4.Location = New System.Drawing.Point(12, 108)
		Me.Label4.Size = New System.Drawing.Size(100, 13)
		Me.Label4.TabIndex = 11
		Me.Label4.Name = "Label4"
		Me.Label4.Text = "Estado Civil"
		Me.Label4.AutoSize = True
		Me.frDados.Controls.Add(Me.Label4)
		'
		'txEstadoCivil
		'
		Me.txEstadoCivil.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txEstadoCivil.Location = New System.Drawing.Point(120, 104)
		Me.txEstadoCivil.Size = New System.Drawing.Size(50, 20)
		Me.txEstadoCivil.TabIndex = 12
		Me.txEstadoCivil.Name = "txEstadoCivil"
		Me.txEstadoCivil.Text = ""
		Me.txEstadoCivil.MaxLength = 3
		Me.frDados.Controls.Add(Me.txEstadoCivil)
		'
		'cmdPLst_001
		'
		Me.cmdPLst_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPLst_001.Location = New System.Drawing.Point(174, 104)
		Me.cmdPLst_001.Size = New System.Drawing.Size(22, 20)
		Me.cmdPLst_001.TabIndex = 13
		Me.cmdPLst_001.Name = "cmdPLst_001"
		Me.cmdPLst_001.Text = "..."
		Me.frDados.Controls.Add(Me.cmdPLst_001)
		'
		'lblEstadoCivil
		'
		Me.lblEstadoCivil.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblEstadoCivil.Location = New System.Drawing.Point(202, 108)
		Me.lblEstadoCivil.Size = New System.Drawing.Size(290, 13)
		Me.lblEstadoCivil.TabIndex = 14
		Me.lblEstadoCivil.Name = "lblEstadoCivil"
		Me.lblEstadoCivil.Text = ""
		Me.frDados.Controls.Add(Me.lblEstadoCivil)
		'
		'Label5
		'
		Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label5.Location = New System.Drawing.Point(12, 136)
		Me.Label5.Size = New System.Drawing.Size(100, 13)
		Me.Label5.TabIndex = 15
		Me.Label5.Name = "Label5"
		Me.Label5.Text = "Data de Nascimento"
		Me.Label5.AutoSize = True
		Me.frDados.Controls.Add(Me.Label5)
		'
		'txeDataNascDep
		'
		Me.txeDataNascDep.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.txeDataNascDep.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.txeDataNascDep.HidePromptOnLeave = True
		Me.txeDataNascDep.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txeDataNascDep.Location = New System.Drawing.Point(120, 132)
		Me.txeDataNascDep.Size = New System.Drawing.Size(81, 20)
		Me.txeDataNascDep.TabIndex = 16
		Me.txeDataNascDep.Name = "txeDataNascDep"
		Me.txeDataNascDep.Mask = "##/##/####"
		Me.frDados.Controls.Add(Me.txeDataNascDep)
		'
		'Label6
		'
		Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label6.Location = New System.Drawing.Point(230, 136)
		Me.Label6.Size = New System.Drawing.Size(40, 13)
		Me.Label6.TabIndex = 17
		Me.Label6.Name = "Label6"
		Me.Label6.Text = "Sexo"
		Me.Label6.AutoSize = True
		Me.frDados.Controls.Add(Me.Label6)
		'
		'opSexo_000
		'
		Me.opSexo_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.opSexo_000.Location = New System.Drawing.Point(276, 134)
		Me.opSexo_000.Size = New System.Drawing.Size(90, 17)
		Me.opSexo_000.TabIndex = 18
		Me.opSexo_000.Name = "opSexo_000"
		Me.opSexo_000.Text = "&Masculino"
		Me.frDados.Controls.Add(Me.opSexo_000)
		'
		'opSexo_001
		'
		Me.opSexo_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.opSexo_001.Location = New System.Drawing.Point(370, 134)
		Me.opSexo_001.Size = New System.Drawing.Size(90, 17)
		Me.opSexo_001.TabIndex = 19
		Me.opSexo_001.Name = "opSexo_001"
		Me.opSexo_001.Text = "&Feminino"
		Me.frDados.Controls.Add(Me.opSexo_001)
		'
		'Label7
		'
		Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label7.Location = New System.Drawing.Point(12, 164)
		Me.Label7.Size = New System.Drawing.Size(100, 13)
		Me.Label7.TabIndex = 20
		Me.Label7.Name = "Label7"
		Me.Label7.Text = "CPF"
		Me.Label7.AutoSize = True
		Me.frDados.Controls.Add(Me.Label7)
		'
		'txCPF
		'
		Me.txCPF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCPF.Location = New System.Drawing.Point(120, 160)
		Me.txCPF.Size = New System.Drawing.Size(120, 20)
		Me.txCPF.TabIndex = 21
		Me.txCPF.Name = "txCPF"
		Me.txCPF.Text = ""
		Me.txCPF.MaxLength = 14
		Me.frDados.Controls.Add(Me.txCPF)
		'
		'chkBeneficiario
		'
		Me.chkBeneficiario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkBeneficiario.Location = New System.Drawing.Point(120, 190)
		Me.chkBeneficiario.Size = New System.Drawing.Size(300, 17)
		Me.chkBeneficiario.TabIndex = 22
		Me.chkBeneficiario.Name = "chkBeneficiario"
		Me.chkBeneficiario.Text = "Beneficiário"
		Me.frDados.Controls.Add(Me.chkBeneficiario)
		'
		'cmdIncluiProximo
		'
		Me.cmdIncluiProximo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdIncluiProximo.Location = New System.Drawing.Point(372, 294)
		Me.cmdIncluiProximo.Size = New System.Drawing.Size(140, 26)
		Me.cmdIncluiProximo.TabIndex = 23
		Me.cmdIncluiProximo.Name = "cmdIncluiProximo"
		Me.cmdIncluiProximo.Text = "Salva e &Inclui Próximo"
		Me.Controls.Add(Me.cmdIncluiProximo)
		'
		'PL1
		'
		Me.PL1.InvisibleAtRuntime = True
		Me.PL1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PL1.Location = New System.Drawing.Point(4, 300)
		Me.PL1.Size = New System.Drawing.Size(22, 22)
		Me.PL1.TabIndex = 24
		Me.PL1.Name = "PL1"
		Me.Controls.Add(Me.PL1)
		'
		'f76CadDependEdita
		'
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
		Me.BorderStyle = VBLibrary.VBRUN.FormBorderStyleConstants.vbFixedSingle
		Me.ClientSize = New System.Drawing.Size(520, 330)
		Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.MaxButton = False
		Me.MinButton = False
		Me.MDIChild = False
		Me.Name = "f76CadDependEdita"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Dependentes"
		CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.PL1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub
	Public WithEvents CRTBAR1 As CRToolBar80.CRTBAR
	Public WithEvents lblPessoa As VBLibrary.VB6Label
	Public WithEvents frDados As VBLibrary.VB6Frame
	Public WithEvents Label1 As VBLibrary.VB6Label
	Public WithEvents txNomeDP As VBLibrary.VB6TextBox
	Public WithEvents Label2 As VBLibrary.VB6Label
	Public WithEvents txNomeMae As VBLibrary.VB6TextBox
	Public WithEvents Label3 As VBLibrary.VB6Label
	Public WithEvents txTipoDepend As VBLibrary.VB6TextBox
	Public WithEvents cmdPLst_000 As VBLibrary.VB6CommandButton
	Public WithEvents lblTipoDepend As VBLibrary.VB6Label
	Public WithEvents Label4 As VBLibrary.VB6Label
	Public WithEvents txEstadoCivil As VBLibrary.VB6TextBox
	Public WithEvents cmdPLst_001 As VBLibrary.VB6CommandButton
	Public WithEvents lblEstadoCivil As VBLibrary.VB6Label
	Public WithEvents Label5 As VBLibrary.VB6Label
	Public WithEvents txeDataNascDep As VBLibrary.VB6MaskEdBox
	Public WithEvents Label6 As VBLibrary.VB6Label
	Public WithEvents opSexo_000 As VBLibrary.VB6OptionButton
	Public WithEvents opSexo_001 As VBLibrary.VB6OptionButton
	Public WithEvents Label7 As VBLibrary.VB6Label
	Public WithEvents txCPF As VBLibrary.VB6TextBox
	Public WithEvents chkBeneficiario As VBLibrary.VB6CheckBox
	Public WithEvents cmdIncluiProximo As VBLibrary.VB6CommandButton
	Public WithEvents PL1 As CRPLst80.PL
#End Region
End Class
