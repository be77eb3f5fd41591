<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f76HorarioCadastro
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		InitializeComponents()
	End Sub
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub InitializeComponents()
		Me.ObjectIsInitializing = True
		InitializeComponent()
		lblDia = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)(New VBLibrary.VB6Label() {lblDia_000, lblDia_001, lblDia_002, lblDia_003, lblDia_004, lblDia_005, lblDia_006})
		txEnt1 = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6MaskEdBox)(New VBLibrary.VB6MaskEdBox() {txEnt1_000, txEnt1_001, txEnt1_002, txEnt1_003, txEnt1_004, txEnt1_005, txEnt1_006})
		txSai1 = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6MaskEdBox)(New VBLibrary.VB6MaskEdBox() {txSai1_000, txSai1_001, txSai1_002, txSai1_003, txSai1_004, txSai1_005, txSai1_006})
		txEnt2 = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6MaskEdBox)(New VBLibrary.VB6MaskEdBox() {txEnt2_000, txEnt2_001, txEnt2_002, txEnt2_003, txEnt2_004, txEnt2_005, txEnt2_006})
		txSai2 = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6MaskEdBox)(New VBLibrary.VB6MaskEdBox() {txSai2_000, txSai2_001, txSai2_002, txSai2_003, txSai2_004, txSai2_005, txSai2_006})
		chkDescanso = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CheckBox)(New VBLibrary.VB6CheckBox() {chkDescanso_000, chkDescanso_001, chkDescanso_002, chkDescanso_003, chkDescanso_004, chkDescanso_005, chkDescanso_006})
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
	Public lblDia As VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)
	Public txEnt1 As VBLibrary.VB6ControlArray(Of VBLibrary.VB6MaskEdBox)
	Public txSai1 As VBLibrary.VB6ControlArray(Of VBLibrary.VB6MaskEdBox)
	Public txEnt2 As VBLibrary.VB6ControlArray(Of VBLibrary.VB6MaskEdBox)
	Public txSai2 As VBLibrary.VB6ControlArray(Of VBLibrary.VB6MaskEdBox)
	Public chkDescanso As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CheckBox)
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Me.CRTBAR1 = New CRToolBar80.CRTBAR()
		Me.grCot = New VBLibrary.VB6MSFlexGrid()
		Me.frEdicao = New VBLibrary.VB6Frame()
		Me.Label1 = New VBLibrary.VB6Label()
		Me.txCodHorario = New VBLibrary.VB6TextBox()
		Me.Label2 = New VBLibrary.VB6Label()
		Me.txDescricao = New VBLibrary.VB6TextBox()
		Me.Label3 = New VBLibrary.VB6Label()
		Me.cbGrupo = New VBLibrary.VB6ComboBox()
		Me.chkDesabilitado = New VBLibrary.VB6CheckBox()
		Me.lblCol0 = New VBLibrary.VB6Label()
		Me.lblCol1 = New VBLibrary.VB6Label()
		Me.lblCol2 = New VBLibrary.VB6Label()
		Me.lblCol3 = New VBLibrary.VB6Label()
		Me.lblCol4 = New VBLibrary.VB6Label()
		Me.lblDia_000 = New VBLibrary.VB6Label()
		Me.txEnt1_000 = New VBLibrary.VB6MaskEdBox()
		Me.txSai1_000 = New VBLibrary.VB6MaskEdBox()
		Me.txEnt2_000 = New VBLibrary.VB6MaskEdBox()
		Me.txSai2_000 = New VBLibrary.VB6MaskEdBox()
		Me.chkDescanso_000 = New VBLibrary.VB6CheckBox()
		Me.lblDia_001 = New VBLibrary.VB6Label()
		Me.txEnt1_001 = New VBLibrary.VB6MaskEdBox()
		Me.txSai1_001 = New VBLibrary.VB6MaskEdBox()
		Me.txEnt2_001 = New VBLibrary.VB6MaskEdBox()
		Me.txSai2_001 = New VBLibrary.VB6MaskEdBox()
		Me.chkDescanso_001 = New VBLibrary.VB6CheckBox()
		Me.lblDia_002 = New VBLibrary.VB6Label()
		Me.txEnt1_002 = New VBLibrary.VB6MaskEdBox()
		Me.txSai1_002 = New VBLibrary.VB6MaskEdBox()
		Me.txEnt2_002 = New VBLibrary.VB6MaskEdBox()
		Me.txSai2_002 = New VBLibrary.VB6MaskEdBox()
		Me.chkDescanso_002 = New VBLibrary.VB6CheckBox()
		Me.lblDia_003 = New VBLibrary.VB6Label()
		Me.txEnt1_003 = New VBLibrary.VB6MaskEdBox()
		Me.txSai1_003 = New VBLibrary.VB6MaskEdBox()
		Me.txEnt2_003 = New VBLibrary.VB6MaskEdBox()
		Me.txSai2_003 = New VBLibrary.VB6MaskEdBox()
		Me.chkDescanso_003 = New VBLibrary.VB6CheckBox()
		Me.lblDia_004 = New VBLibrary.VB6Label()
		Me.txEnt1_004 = New VBLibrary.VB6MaskEdBox()
		Me.txSai1_004 = New VBLibrary.VB6MaskEdBox()
		Me.txEnt2_004 = New VBLibrary.VB6MaskEdBox()
		Me.txSai2_004 = New VBLibrary.VB6MaskEdBox()
		Me.chkDescanso_004 = New VBLibrary.VB6CheckBox()
		Me.lblDia_005 = New VBLibrary.VB6Label()
		Me.txEnt1_005 = New VBLibrary.VB6MaskEdBox()
		Me.txSai1_005 = New VBLibrary.VB6MaskEdBox()
		Me.txEnt2_005 = New VBLibrary.VB6MaskEdBox()
		Me.txSai2_005 = New VBLibrary.VB6MaskEdBox()
		Me.chkDescanso_005 = New VBLibrary.VB6CheckBox()
		Me.lblDia_006 = New VBLibrary.VB6Label()
		Me.txEnt1_006 = New VBLibrary.VB6MaskEdBox()
		Me.txSai1_006 = New VBLibrary.VB6MaskEdBox()
		Me.txEnt2_006 = New VBLibrary.VB6MaskEdBox()
		Me.txSai2_006 = New VBLibrary.VB6MaskEdBox()
		Me.chkDescanso_006 = New VBLibrary.VB6CheckBox()
		CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'CRTBAR1
		'
		Me.CRTBAR1.Align = VBLibrary.VBRUN.AlignConstants.vbAlignTop
		Me.CRTBAR1.Dock = System.Windows.Forms.DockStyle.Top
		Me.CRTBAR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CRTBAR1.Location = New System.Drawing.Point(0, 0)
		Me.CRTBAR1.Size = New System.Drawing.Size(620, 39)
		Me.CRTBAR1.TabIndex = 0
		Me.CRTBAR1.Name = "CRTBAR1"
		Me.Controls.Add(Me.CRTBAR1)
		'
		'grCot
		'
		Me.grCot.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.grCot.Location = New System.Drawing.Point(8, 46)
		Me.grCot.Size = New System.Drawing.Size(604, 170)
		Me.grCot.TabIndex = 1
		Me.grCot.Name = "grCot"
		Me.Controls.Add(Me.grCot)
		'
		'frEdicao
		'
		Me.frEdicao.TabStop = False
		Me.frEdicao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.frEdicao.Location = New System.Drawing.Point(8, 222)
		Me.frEdicao.Size = New System.Drawing.Size(604, 300)
		Me.frEdicao.TabIndex = 2
		Me.frEdicao.Name = "frEdicao"
		Me.frEdicao.Text = "Edição"
		Me.frEdicao.Visible = False
		Me.Controls.Add(Me.frEdicao)
		'
		'Label1
		'
		Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.Location = New System.Drawing.Point(12, 24)
		Me.Label1.Size = New System.Drawing.Size(50, 13)
		Me.Label1.TabIndex = 3
		Me.Label1.Name = "Label1"
		Me.Label1.Text = "Código"
		Me.Label1.AutoSize = True
		Me.frEdicao.Controls.Add(Me.Label1)
		'
		'txCodHorario
		'
		Me.txCodHorario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCodHorario.Location = New System.Drawing.Point(90, 20)
		Me.txCodHorario.Size = New System.Drawing.Size(80, 20)
		Me.txCodHorario.TabIndex = 4
		Me.txCodHorario.Name = "txCodHorario"
		Me.txCodHorario.Text = ""
		Me.txCodHorario.MaxLength = 10
		Me.frEdicao.Controls.Add(Me.txCodHorario)
		'
		'Label2
		'
		Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2.Location = New System.Drawing.Point(190, 24)
		Me.Label2.Size = New System.Drawing.Size(60, 13)
		Me.Label2.TabIndex = 5
		Me.Label2.Name = "Label2"
		Me.Label2.Text = "Descrição"
		Me.Label2.AutoSize = True
		Me.frEdicao.Controls.Add(Me.Label2)
		'
		'txDescricao
		'
		Me.txDescricao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txDescricao.Location = New System.Drawing.Point(256, 20)
		Me.txDescricao.Size = New System.Drawing.Size(336, 20)
		Me.txDescricao.TabIndex = 6
		Me.txDescricao.Name = "txDescricao"
		Me.txDescricao.Text = ""
		Me.txDescricao.MaxLength = 60
		Me.frEdicao.Controls.Add(Me.txDescricao)
		'
		'Label3
		'
		Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label3.Location = New System.Drawing.Point(12, 52)
		Me.Label3.Size = New System.Drawing.Size(50, 13)
		Me.Label3.TabIndex = 7
		Me.Label3.Name = "Label3"
		Me.Label3.Text = "Grupo"
		Me.Label3.AutoSize = True
		Me.frEdicao.Controls.Add(Me.Label3)
		'
		'cbGrupo
		'
		Me.cbGrupo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cbGrupo.Location = New System.Drawing.Point(90, 48)
		Me.cbGrupo.Size = New System.Drawing.Size(300, 21)
		Me.cbGrupo.TabIndex = 8
		Me.cbGrupo.Name = "cbGrupo"
		Me.cbGrupo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.frEdicao.Controls.Add(Me.cbGrupo)
		'
		'chkDesabilitado
		'
		Me.chkDesabilitado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkDesabilitado.Location = New System.Drawing.Point(410, 50)
		Me.chkDesabilitado.Size = New System.Drawing.Size(180, 17)
		Me.chkDesabilitado.TabIndex = 9
		Me.chkDesabilitado.Name = "chkDesabilitado"
		Me.chkDesabilitado.Text = "Horário Desabilitado"
		Me.frEdicao.Controls.Add(Me.chkDesabilitado)
		'
		'lblCol0
		'
		Me.lblCol0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblCol0.Location = New System.Drawing.Point(110, 80)
		Me.lblCol0.Size = New System.Drawing.Size(70, 13)
		Me.lblCol0.TabIndex = 10
		Me.lblCol0.Name = "lblCol0"
		Me.lblCol0.Text = "Entrada"
		Me.lblCol0.AutoSize = True
		Me.frEdicao.Controls.Add(Me.lblCol0)
		'
		'lblCol1
		'
		Me.lblCol1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblCol1.Location = New System.Drawing.Point(200, 80)
		Me.lblCol1.Size = New System.Drawing.Size(70, 13)
		Me.lblCol1.TabIndex = 11
		Me.lblCol1.Name = "lblCol1"
		Me.lblCol1.Text = "Saída"
		Me.lblCol1.AutoSize = True
		Me.frEdicao.Controls.Add(Me.lblCol1)
		'
		'lblCol2
		'
		Me.lblCol2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblCol2.Location = New System.Drawing.Point(290, 80)
		Me.lblCol2.Size = New System.Drawing.Size(70, 13)
		Me.lblCol2.TabIndex = 12
		Me.lblCol2.Name = "lblCol2"
		Me.lblCol2.Text = "Entrada"
		Me.lblCol2.AutoSize = True
		Me.frEdicao.Controls.Add(Me.lblCol2)
		'
		'lblCol3
		'
		Me.lblCol3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblCol3.Location = New System.Drawing.Point(380, 80)
		Me.lblCol3.Size = New System.Drawing.Size(70, 13)
		Me.lblCol3.TabIndex = 13
		Me.lblCol3.Name = "lblCol3"
		Me.lblCol3.Text = "Saída"
		Me.lblCol3.AutoSize = True
		Me.frEdicao.Controls.Add(Me.lblCol3)
		'
		'lblCol4
		'
		Me.lblCol4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblCol4.Location = New System.Drawing.Point(470, 80)
		Me.lblCol4.Size = New System.Drawing.Size(70, 13)
		Me.lblCol4.TabIndex = 14
		Me.lblCol4.Name = "lblCol4"
		Me.lblCol4.Text = "Descanso"
		Me.lblCol4.AutoSize = True
		Me.frEdicao.Controls.Add(Me.lblCol4)
		'
		'lblDia_000
		'
		Me.lblDia_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblDia_000.Location = New System.Drawing.Point(12, 102)
		Me.lblDia_000.Size = New System.Drawing.Size(80, 13)
		Me.lblDia_000.TabIndex = 15
		Me.lblDia_000.Name = "lblDia_000"
		Me.lblDia_000.Text = "Domingo"
		Me.lblDia_000.AutoSize = True
		Me.frEdicao.Controls.Add(Me.lblDia_000)
		'
		'txEnt1_000
		'
		Me.txEnt1_000.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.txEnt1_000.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.txEnt1_000.HidePromptOnLeave = True
		Me.txEnt1_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txEnt1_000.Location = New System.Drawing.Point(110, 98)
		Me.txEnt1_000.Size = New System.Drawing.Size(60, 20)
		Me.txEnt1_000.TabIndex = 16
		Me.txEnt1_000.Name = "txEnt1_000"
		Me.txEnt1_000.Mask = "##:##"
		Me.frEdicao.Controls.Add(Me.txEnt1_000)
		'
		'txSai1_000
		'
		Me.txSai1_000.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.txSai1_000.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.txSai1_000.HidePromptOnLeave = True
		Me.txSai1_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txSai1_000.Location = New System.Drawing.Point(200, 98)
		Me.txSai1_000.Size = New System.Drawing.Size(60, 20)
		Me.txSai1_000.TabIndex = 17
		Me.txSai1_000.Name = "txSai1_000"
		Me.txSai1_000.Mask = "##:##"
		Me.frEdicao.Controls.Add(Me.txSai1_000)
		'
		'txEnt2_000
		'
		Me.txEnt2_000.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.txEnt2_000.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.txEnt2_000.HidePromptOnLeave = True
		Me.txEnt2_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txEnt2_000.Location = New System.Drawing.Point(290, 98)
		Me.txEnt2_000.Size = New System.Drawing.Size(60, 20)
		Me.txEnt2_000.TabIndex = 18
		Me.txEnt2_000.Name = "txEnt2_000"
		Me.txEnt2_000.Mask = "##:##"
		Me.frEdicao.Controls.Add(Me.txEnt2_000)
		'
		'txSai2_000
		'
		Me.txSai2_000.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.txSai2_000.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.txSai2_000.HidePromptOnLeave = True
		Me.txSai2_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txSai2_000.Location = New System.Drawing.Point(380, 98)
		Me.txSai2_000.Size = New System.Drawing.Size(60, 20)
		Me.txSai2_000.TabIndex = 19
		Me.txSai2_000.Name = "txSai2_000"
		Me.txSai2_000.Mask = "##:##"
		Me.frEdicao.Controls.Add(Me.txSai2_000)
		'
		'chkDescanso_000
		'
		Me.chkDescanso_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkDescanso_000.Location = New System.Drawing.Point(470, 100)
		Me.chkDescanso_000.Size = New System.Drawing.Size(20, 17)
		Me.chkDescanso_000.TabIndex = 20
		Me.chkDescanso_000.Name = "chkDescanso_000"
		Me.chkDescanso_000.Text = ""
		Me.frEdicao.Controls.Add(Me.chkDescanso_000)
		'
		'lblDia_001
		'
		Me.lblDia_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblDia_001.Location = New System.Drawing.Point(12, 128)
		Me.lblDia_001.Size = New System.Drawing.Size(80, 13)
		Me.lblDia_001.TabIndex = 21
		Me.lblDia_001.Name = "lblDia_001"
		Me.lblDia_001.Text = "Segunda"
		Me.lblDia_001.AutoSize = True
		Me.frEdicao.Controls.Add(Me.lblDia_001)
		'
		'txEnt1_001
		'
		Me.txEnt1_001.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.txEnt1_001.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.txEnt1_001.HidePromptOnLeave = True
		Me.txEnt1_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txEnt1_001.Location = New System.Drawing.Point(110, 124)
		Me.txEnt1_001.Size = New System.Drawing.Size(60, 20)
		Me.txEnt1_001.TabIndex = 22
		Me.txEnt1_001.Name = "txEnt1_001"
		Me.txEnt1_001.Mask = "##:##"
		Me.frEdicao.Controls.Add(Me.txEnt1_001)
		'
		'txSai1_001
		'
		Me.txSai1_001.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.txSai1_001.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.txSai1_001.HidePromptOnLeave = True
		Me.txSai1_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txSai1_001.Location = New System.Drawing.Point(200, 124)
		Me.txSai1_001.Size = New System.Drawing.Size(60, 20)
		Me.txSai1_001.TabIndex = 23
		Me.txSai1_001.Name = "txSai1_001"
		Me.txSai1_001.Mask = "##:##"
		Me.frEdicao.Controls.Add(Me.txSai1_001)
		'
		'txEnt2_001
		'
		Me.txEnt2_001.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.txEnt2_001.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.txEnt2_001.HidePromptOnLeave = True
		Me.txEnt2_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txEnt2_001.Location = New System.Drawing.Point(290, 124)
		Me.txEnt2_001.Size = New System.Drawing.Size(60, 20)
		Me.txEnt2_001.TabIndex = 24
		Me.txEnt2_001.Name = "txEnt2_001"
		Me.txEnt2_001.Mask = "##:##"
		Me.frEdicao.Controls.Add(Me.txEnt2_001)
		'
		'txSai2_001
		'
		Me.txSai2_001.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.txSai2_001.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.txSai2_001.HidePromptOnLeave = True
		Me.txSai2_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txSai2_001.Location = New System.Drawing.Point(380, 124)
		Me.txSai2_001.Size = New System.Drawing.Size(60, 20)
		Me.txSai2_001.TabIndex = 25
		Me.txSai2_001.Name = "txSai2_001"
		Me.txSai2_001.Mask = "##:##"
		Me.frEdicao.Controls.Add(Me.txSai2_001)
		'
		'chkDescanso_001
		'
		Me.chkDescanso_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkDescanso_001.Location = New System.Drawing.Point(470, 126)
		Me.chkDescanso_001.Size = New System.Drawing.Size(20, 17)
		Me.chkDescanso_001.TabIndex = 26
		Me.chkDescanso_001.Name = "chkDescanso_001"
		Me.chkDescanso_001.Text = ""
		Me.frEdicao.Controls.Add(Me.chkDescanso_001)
		'
		'lblDia_002
		'
		Me.lblDia_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblDia_002.Location = New System.Drawing.Point(12, 154)
		Me.lblDia_002.Size = New System.Drawing.Size(80, 13)
		Me.lblDia_002.TabIndex = 27
		Me.lblDia_002.Name = "lblDia_002"
		Me.lblDia_002.Text = "Terça"
		Me.lblDia_002.AutoSize = True
		Me.frEdicao.Controls.Add(Me.lblDia_002)
		'
		'txEnt1_002
		'
		Me.txEnt1_002.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.txEnt1_002.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.txEnt1_002.HidePromptOnLeave = True
		Me.txEnt1_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txEnt1_002.Location = New System.Drawing.Point(110, 150)
		Me.txEnt1_002.Size = New System.Drawing.Size(60, 20)
		Me.txEnt1_002.TabIndex = 28
		Me.txEnt1_002.Name = "txEnt1_002"
		Me.txEnt1_002.Mask = "##:##"
		Me.frEdicao.Controls.Add(Me.txEnt1_002)
		'
		'txSai1_002
		'
		Me.txSai1_002.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.txSai1_002.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.txSai1_002.HidePromptOnLeave = True
		Me.txSai1_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txSai1_002.Location = New System.Drawing.Point(200, 150)
		Me.txSai1_002.Size = New System.Drawing.Size(60, 20)
		Me.txSai1_002.TabIndex = 29
		Me.txSai1_002.Name = "txSai1_002"
		Me.txSai1_002.Mask = "##:##"
		Me.frEdicao.Controls.Add(Me.txSai1_002)
		'
		'txEnt2_002
		'
		Me.txEnt2_002.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.txEnt2_002.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.txEnt2_002.HidePromptOnLeave = True
		Me.txEnt2_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txEnt2_002.Location = New System.Drawing.Point(290, 150)
		Me.txEnt2_002.Size = New System.Drawing.Size(60, 20)
		Me.txEnt2_002.TabIndex = 30
		Me.txEnt2_002.Name = "txEnt2_002"
		Me.txEnt2_002.Mask = "##:##"
		Me.frEdicao.Controls.Add(Me.txEnt2_002)
		'
		'txSai2_002
		'
		Me.txSai2_002.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.txSai2_002.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.txSai2_002.HidePromptOnLeave = True
		Me.txSai2_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txSai2_002.Location = New System.Drawing.Point(380, 150)
		Me.txSai2_002.Size = New System.Drawing.Size(60, 20)
		Me.txSai2_002.TabIndex = 31
		Me.txSai2_002.Name = "txSai2_002"
		Me.txSai2_002.Mask = "##:##"
		Me.frEdicao.Controls.Add(Me.txSai2_002)
		'
		'chkDescanso_002
		'
		Me.chkDescanso_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkDescanso_002.Location = New System.Drawing.Point(470, 152)
		Me.chkDescanso_002.Size = New System.Drawing.Size(20, 17)
		Me.chkDescanso_002.TabIndex = 32
		Me.chkDescanso_002.Name = "chkDescanso_002"
		Me.chkDescanso_002.Text = ""
		Me.frEdicao.Controls.Add(Me.chkDescanso_002)
		'
		'lblDia_003
		'
		Me.lblDia_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblDia_003.Location = New System.Drawing.Point(12, 180)
		Me.lblDia_003.Size = New System.Drawing.Size(80, 13)
		Me.lblDia_003.TabIndex = 33
		Me.lblDia_003.Name = "lblDia_003"
		Me.lblDia_003.Text = "Quarta"
		Me.lblDia_003.AutoSize = True
		Me.frEdicao.Controls.Add(Me.lblDia_003)
		'
		'txEnt1_003
		'
		Me.txEnt1_003.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.txEnt1_003.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.txEnt1_003.HidePromptOnLeave = True
		Me.txEnt1_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txEnt1_003.Location = New System.Drawing.Point(110, 176)
		Me.txEnt1_003.Size = New System.Drawing.Size(60, 20)
		Me.txEnt1_003.TabIndex = 34
		Me.txEnt1_003.Name = "txEnt1_003"
		Me.txEnt1_003.Mask = "##:##"
		Me.frEdicao.Controls.Add(Me.txEnt1_003)
		'
		'txSai1_003
		'
		Me.txSai1_003.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.txSai1_003.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.txSai1_003.HidePromptOnLeave = True
		Me.txSai1_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txSai1_003.Location = New System.Drawing.Point(200, 176)
		Me.txSai1_003.Size = New System.Drawing.Size(60, 20)
		Me.txSai1_003.TabIndex = 35
		Me.txSai1_003.Name = "txSai1_003"
		Me.txSai1_003.Mask = "##:##"
		Me.frEdicao.Controls.Add(Me.txSai1_003)
		'
		'txEnt2_003
		'
		Me.txEnt2_003.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.txEnt2_003.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.txEnt2_003.HidePromptOnLeave = True
		Me.txEnt2_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txEnt2_003.Location = New System.Drawing.Point(290, 176)
		Me.txEnt2_003.Size = New System.Drawing.Size(60, 20)
		Me.txEnt2_003.TabIndex = 36
		Me.txEnt2_003.Name = "txEnt2_003"
		Me.txEnt2_003.Mask = "##:##"
		Me.frEdicao.Controls.Add(Me.txEnt2_003)
		'
		'txSai2_003
		'
		Me.txSai2_003.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.txSai2_003.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.txSai2_003.HidePromptOnLeave = True
		Me.txSai2_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txSai2_003.Location = New System.Drawing.Point(380, 176)
		Me.txSai2_003.Size = New System.Drawing.Size(60, 20)
		Me.txSai2_003.TabIndex = 37
		Me.txSai2_003.Name = "txSai2_003"
		Me.txSai2_003.Mask = "##:##"
		Me.frEdicao.Controls.Add(Me.txSai2_003)
		'
		'chkDescanso_003
		'
		Me.chkDescanso_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkDescanso_003.Location = New System.Drawing.Point(470, 178)
		Me.chkDescanso_003.Size = New System.Drawing.Size(20, 17)
		Me.chkDescanso_003.TabIndex = 38
		Me.chkDescanso_003.Name = "chkDescanso_003"
		Me.chkDescanso_003.Text = ""
		Me.frEdicao.Controls.Add(Me.chkDescanso_003)
		'
		'lblDia_004
		'
		Me.lblDia_004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblDia_004.Location = New System.Drawing.Point(12, 206)
		Me.lblDia_004.Size = New System.Drawing.Size(80, 13)
		Me.lblDia_004.TabIndex = 39
		Me.lblDia_004.Name = "lblDia_004"
		Me.lblDia_004.Text = "Quinta"
		Me.lblDia_004.AutoSize = True
		Me.frEdicao.Controls.Add(Me.lblDia_004)
		'
		'txEnt1_004
		'
		Me.txEnt1_004.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.txEnt1_004.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.txEnt1_004.HidePromptOnLeave = True
		Me.txEnt1_004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txEnt1_004.Location = New System.Drawing.Point(110, 202)
		Me.txEnt1_004.Size = New System.Drawing.Size(60, 20)
		Me.txEnt1_004.TabIndex = 40
		Me.txEnt1_004.Name = "txEnt1_004"
		Me.txEnt1_004.Mask = "##:##"
		Me.frEdicao.Controls.Add(Me.txEnt1_004)
		'
		'txSai1_004
		'
		Me.txSai1_004.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.txSai1_004.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.txSai1_004.HidePromptOnLeave = True
		Me.txSai1_004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txSai1_004.Location = New System.Drawing.Point(200, 202)
		Me.txSai1_004.Size = New System.Drawing.Size(60, 20)
		Me.txSai1_004.TabIndex = 41
		Me.txSai1_004.Name = "txSai1_004"
		Me.txSai1_004.Mask = "##:##"
		Me.frEdicao.Controls.Add(Me.txSai1_004)
		'
		'txEnt2_004
		'
		Me.txEnt2_004.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.txEnt2_004.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.txEnt2_004.HidePromptOnLeave = True
		Me.txEnt2_004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txEnt2_004.Location = New System.Drawing.Point(290, 202)
		Me.txEnt2_004.Size = New System.Drawing.Size(60, 20)
		Me.txEnt2_004.TabIndex = 42
		Me.txEnt2_004.Name = "txEnt2_004"
		Me.txEnt2_004.Mask = "##:##"
		Me.frEdicao.Controls.Add(Me.txEnt2_004)
		'
		'txSai2_004
		'
		Me.txSai2_004.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.txSai2_004.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.txSai2_004.HidePromptOnLeave = True
		Me.txSai2_004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txSai2_004.Location = New System.Drawing.Point(380, 202)
		Me.txSai2_004.Size = New System.Drawing.Size(60, 20)
		Me.txSai2_004.TabIndex = 43
		Me.txSai2_004.Name = "txSai2_004"
		Me.txSai2_004.Mask = "##:##"
		Me.frEdicao.Controls.Add(Me.txSai2_004)
		'
		'chkDescanso_004
		'
		Me.chkDescanso_004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkDescanso_004.Location = New System.Drawing.Point(470, 204)
		Me.chkDescanso_004.Size = New System.Drawing.Size(20, 17)
		Me.chkDescanso_004.TabIndex = 44
		Me.chkDescanso_004.Name = "chkDescanso_004"
		Me.chkDescanso_004.Text = ""
		Me.frEdicao.Controls.Add(Me.chkDescanso_004)
		'
		'lblDia_005
		'
		Me.lblDia_005.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblDia_005.Location = New System.Drawing.Point(12, 232)
		Me.lblDia_005.Size = New System.Drawing.Size(80, 13)
		Me.lblDia_005.TabIndex = 45
		Me.lblDia_005.Name = "lblDia_005"
		Me.lblDia_005.Text = "Sexta"
		Me.lblDia_005.AutoSize = True
		Me.frEdicao.Controls.Add(Me.lblDia_005)
		'
		'txEnt1_005
		'
		Me.txEnt1_005.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.txEnt1_005.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.txEnt1_005.HidePromptOnLeave = True
		Me.txEnt1_005.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txEnt1_005.Location = New System.Drawing.Point(110, 228)
		Me.txEnt1_005.Size = New System.Drawing.Size(60, 20)
		Me.txEnt1_005.TabIndex = 46
		Me.txEnt1_005.Name = "txEnt1_005"
		Me.txEnt1_005.Mask = "##:##"
		Me.frEdicao.Controls.Add(Me.txEnt1_005)
		'
		'txSai1_005
		'
		Me.txSai1_005.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.txSai1_005.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.txSai1_005.HidePromptOnLeave = True
		Me.txSai1_005.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txSai1_005.Location = New System.Drawing.Point(200, 228)
		Me.txSai1_005.Size = New System.Drawing.Size(60, 20)
		Me.txSai1_005.TabIndex = 47
		Me.txSai1_005.Name = "txSai1_005"
		Me.txSai1_005.Mask = "##:##"
		Me.frEdicao.Controls.Add(Me.txSai1_005)
		'
		'txEnt2_005
		'
		Me.txEnt2_005.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.txEnt2_005.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.txEnt2_005.HidePromptOnLeave = True
		Me.txEnt2_005.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txEnt2_005.Location = New System.Drawing.Point(290, 228)
		Me.txEnt2_005.Size = New System.Drawing.Size(60, 20)
		Me.txEnt2_005.TabIndex = 48
		Me.txEnt2_005.Name = "txEnt2_005"
		Me.txEnt2_005.Mask = "##:##"
		Me.frEdicao.Controls.Add(Me.txEnt2_005)
		'
		'txSai2_005
		'
		Me.txSai2_005.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.txSai2_005.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.txSai2_005.HidePromptOnLeave = True
		Me.txSai2_005.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txSai2_005.Location = New System.Drawing.Point(380, 228)
		Me.txSai2_005.Size = New System.Drawing.Size(60, 20)
		Me.txSai2_005.TabIndex = 49
		Me.txSai2_005.Name = "txSai2_005"
		Me.txSai2_005.Mask = "##:##"
		Me.frEdicao.Controls.Add(Me.txSai2_005)
		'
		'chkDescanso_005
		'
		Me.chkDescanso_005.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkDescanso_005.Location = New System.Drawing.Point(470, 230)
		Me.chkDescanso_005.Size = New System.Drawing.Size(20, 17)
		Me.chkDescanso_005.TabIndex = 50
		Me.chkDescanso_005.Name = "chkDescanso_005"
		Me.chkDescanso_005.Text = ""
		Me.frEdicao.Controls.Add(Me.chkDescanso_005)
		'
		'lblDia_006
		'
		Me.lblDia_006.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblDia_006.Location = New System.Drawing.Point(12, 258)
		Me.lblDia_006.Size = New System.Drawing.Size(80, 13)
		Me.lblDia_006.TabIndex = 51
		Me.lblDia_006.Name = "lblDia_006"
		Me.lblDia_006.Text = "Sábado"
		Me.lblDia_006.AutoSize = True
		Me.frEdicao.Controls.Add(Me.lblDia_006)
		'
		'txEnt1_006
		'
		Me.txEnt1_006.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.txEnt1_006.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.txEnt1_006.HidePromptOnLeave = True
		Me.txEnt1_006.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txEnt1_006.Location = New System.Drawing.Point(110, 254)
		Me.txEnt1_006.Size = New System.Drawing.Size(60, 20)
		Me.txEnt1_006.TabIndex = 52
		Me.txEnt1_006.Name = "txEnt1_006"
		Me.txEnt1_006.Mask = "##:##"
		Me.frEdicao.Controls.Add(Me.txEnt1_006)
		'
		'txSai1_006
		'
		Me.txSai1_006.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.txSai1_006.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.txSai1_006.HidePromptOnLeave = True
		Me.txSai1_006.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txSai1_006.Location = New System.Drawing.Point(200, 254)
		Me.txSai1_006.Size = New System.Drawing.Size(60, 20)
		Me.txSai1_006.TabIndex = 53
		Me.txSai1_006.Name = "txSai1_006"
		Me.txSai1_006.Mask = "##:##"
		Me.frEdicao.Controls.Add(Me.txSai1_006)
		'
		'txEnt2_006
		'
		Me.txEnt2_006.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.txEnt2_006.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.txEnt2_006.HidePromptOnLeave = True
		Me.txEnt2_006.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txEnt2_006.Location = New System.Drawing.Point(290, 254)
		Me.txEnt2_006.Size = New System.Drawing.Size(60, 20)
		Me.txEnt2_006.TabIndex = 54
		Me.txEnt2_006.Name = "txEnt2_006"
		Me.txEnt2_006.Mask = "##:##"
		Me.frEdicao.Controls.Add(Me.txEnt2_006)
		'
		'txSai2_006
		'
		Me.txSai2_006.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.txSai2_006.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.txSai2_006.HidePromptOnLeave = True
		Me.txSai2_006.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txSai2_006.Location = New System.Drawing.Point(380, 254)
		Me.txSai2_006.Size = New System.Drawing.Size(60, 20)
		Me.txSai2_006.TabIndex = 55
		Me.txSai2_006.Name = "txSai2_006"
		Me.txSai2_006.Mask = "##:##"
		Me.frEdicao.Controls.Add(Me.txSai2_006)
		'
		'chkDescanso_006
		'
		Me.chkDescanso_006.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkDescanso_006.Location = New System.Drawing.Point(470, 256)
		Me.chkDescanso_006.Size = New System.Drawing.Size(20, 17)
		Me.chkDescanso_006.TabIndex = 56
		Me.chkDescanso_006.Name = "chkDescanso_006"
		Me.chkDescanso_006.Text = ""
		Me.frEdicao.Controls.Add(Me.chkDescanso_006)
		'
		'f76HorarioCadastro
		'
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
		Me.BorderStyle = VBLibrary.VBRUN.FormBorderStyleConstants.vbFixedSingle
		Me.ClientSize = New System.Drawing.Size(620, 530)
		Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.MaxButton = False
		Me.MinButton = False
		Me.MDIChild = True
		Me.Name = "f76HorarioCadastro"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "Horários"
		CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub
	Public WithEvents CRTBAR1 As CRToolBar80.CRTBAR
	Public WithEvents grCot As VBLibrary.VB6MSFlexGrid
	Public WithEvents frEdicao As VBLibrary.VB6Frame
	Public WithEvents Label1 As VBLibrary.VB6Label
	Public WithEvents txCodHorario As VBLibrary.VB6TextBox
	Public WithEvents Label2 As VBLibrary.VB6Label
	Public WithEvents txDescricao As VBLibrary.VB6TextBox
	Public WithEvents Label3 As VBLibrary.VB6Label
	Public WithEvents cbGrupo As VBLibrary.VB6ComboBox
	Public WithEvents chkDesabilitado As VBLibrary.VB6CheckBox
	Public WithEvents lblCol0 As VBLibrary.VB6Label
	Public WithEvents lblCol1 As VBLibrary.VB6Label
	Public WithEvents lblCol2 As VBLibrary.VB6Label
	Public WithEvents lblCol3 As VBLibrary.VB6Label
	Public WithEvents lblCol4 As VBLibrary.VB6Label
	Public WithEvents lblDia_000 As VBLibrary.VB6Label
	Public WithEvents txEnt1_000 As VBLibrary.VB6MaskEdBox
	Public WithEvents txSai1_000 As VBLibrary.VB6MaskEdBox
	Public WithEvents txEnt2_000 As VBLibrary.VB6MaskEdBox
	Public WithEvents txSai2_000 As VBLibrary.VB6MaskEdBox
	Public WithEvents chkDescanso_000 As VBLibrary.VB6CheckBox
	Public WithEvents lblDia_001 As VBLibrary.VB6Label
	Public WithEvents txEnt1_001 As VBLibrary.VB6MaskEdBox
	Public WithEvents txSai1_001 As VBLibrary.VB6MaskEdBox
	Public WithEvents txEnt2_001 As VBLibrary.VB6MaskEdBox
	Public WithEvents txSai2_001 As VBLibrary.VB6MaskEdBox
	Public WithEvents chkDescanso_001 As VBLibrary.VB6CheckBox
	Public WithEvents lblDia_002 As VBLibrary.VB6Label
	Public WithEvents txEnt1_002 As VBLibrary.VB6MaskEdBox
	Public WithEvents txSai1_002 As VBLibrary.VB6MaskEdBox
	Public WithEvents txEnt2_002 As VBLibrary.VB6MaskEdBox
	Public WithEvents txSai2_002 As VBLibrary.VB6MaskEdBox
	Public WithEvents chkDescanso_002 As VBLibrary.VB6CheckBox
	Public WithEvents lblDia_003 As VBLibrary.VB6Label
	Public WithEvents txEnt1_003 As VBLibrary.VB6MaskEdBox
	Public WithEvents txSai1_003 As VBLibrary.VB6MaskEdBox
	Public WithEvents txEnt2_003 As VBLibrary.VB6MaskEdBox
	Public WithEvents txSai2_003 As VBLibrary.VB6MaskEdBox
	Public WithEvents chkDescanso_003 As VBLibrary.VB6CheckBox
	Public WithEvents lblDia_004 As VBLibrary.VB6Label
	Public WithEvents txEnt1_004 As VBLibrary.VB6MaskEdBox
	Public WithEvents txSai1_004 As VBLibrary.VB6MaskEdBox
	Public WithEvents txEnt2_004 As VBLibrary.VB6MaskEdBox
	Public WithEvents txSai2_004 As VBLibrary.VB6MaskEdBox
	Public WithEvents chkDescanso_004 As VBLibrary.VB6CheckBox
	Public WithEvents lblDia_005 As VBLibrary.VB6Label
	Public WithEvents txEnt1_005 As VBLibrary.VB6MaskEdBox
	Public WithEvents txSai1_005 As VBLibrary.VB6MaskEdBox
	Public WithEvents txEnt2_005 As VBLibrary.VB6MaskEdBox
	Public WithEvents txSai2_005 As VBLibrary.VB6MaskEdBox
	Public WithEvents chkDescanso_005 As VBLibrary.VB6CheckBox
	Public WithEvents lblDia_006 As VBLibrary.VB6Label
	Public WithEvents txEnt1_006 As VBLibrary.VB6MaskEdBox
	Public WithEvents txSai1_006 As VBLibrary.VB6MaskEdBox
	Public WithEvents txEnt2_006 As VBLibrary.VB6MaskEdBox
	Public WithEvents txSai2_006 As VBLibrary.VB6MaskEdBox
	Public WithEvents chkDescanso_006 As VBLibrary.VB6CheckBox
#End Region
End Class
