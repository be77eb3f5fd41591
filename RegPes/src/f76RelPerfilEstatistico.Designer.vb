<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f76RelPerfilEstatistico
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		InitializeComponents()
	End Sub
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub InitializeComponents()
		Me.ObjectIsInitializing = True
		InitializeComponent()
		chkDist = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CheckBox)(New VBLibrary.VB6CheckBox() {chkDist_000, chkDist_001, chkDist_002, chkDist_003, chkDist_004, chkDist_005})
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
	Public chkDist As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CheckBox)
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Me.CRTBAR1 = New CRToolBar80.CRTBAR()
		Me.Picture1 = New VBLibrary.VB6PictureBox()
		Me.lblTitulo = New VBLibrary.VB6Label()
		Me.Label96 = New VBLibrary.VB6Label()
		Me.Label1 = New VBLibrary.VB6Label()
		Me.cbFilial = New VBLibrary.VB6ComboBox()
		Me.Label2 = New VBLibrary.VB6Label()
		Me.txeDataRef = New VBLibrary.VB6MaskEdBox()
		Me.Frame2 = New VBLibrary.VB6Frame()
		Me.chkDist_000 = New VBLibrary.VB6CheckBox()
		Me.chkDist_001 = New VBLibrary.VB6CheckBox()
		Me.chkDist_002 = New VBLibrary.VB6CheckBox()
		Me.chkDist_003 = New VBLibrary.VB6CheckBox()
		Me.chkDist_004 = New VBLibrary.VB6CheckBox()
		Me.chkDist_005 = New VBLibrary.VB6CheckBox()
		Me.chkQbrLot = New VBLibrary.VB6CheckBox()
		CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'CRTBAR1
		'
		Me.CRTBAR1.Align = VBLibrary.VBRUN.AlignConstants.vbAlignTop
		Me.CRTBAR1.Dock = System.Windows.Forms.DockStyle.Top
		Me.CRTBAR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CRTBAR1.Location = New System.Drawing.Point(0, 49)
		Me.CRTBAR1.Size = New System.Drawing.Size(320, 39)
		Me.CRTBAR1.TabIndex = 0
		Me.CRTBAR1.Name = "CRTBAR1"
		Me.Controls.Add(Me.CRTBAR1)
		'
		'Picture1
		'
		Me.Picture1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Picture1.Location = New System.Drawing.Point(0, 0)
		Me.Picture1.Size = New System.Drawing.Size(320, 49)
		Me.Picture1.TabIndex = 1
		Me.Picture1.Name = "Picture1"
		Me.Picture1.Dock = System.Windows.Forms.DockStyle.Top
		Me.Picture1.BackColor = System.Drawing.SystemColors.Window
		Me.Controls.Add(Me.Picture1)
		'
		'lblTitulo
		'
		Me.lblTitulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblTitulo.Location = New System.Drawing.Point(8, 4)
		Me.lblTitulo.Size = New System.Drawing.Size(200, 13)
		Me.lblTitulo.TabIndex = 2
		Me.lblTitulo.Name = "lblTitulo"
		Me.lblTitulo.Text = "Impressão"
		Me.lblTitulo.AutoSize = True
		Me.lblTitulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
		Me.Picture1.Controls.Add(Me.lblTitulo)
		'
		'Label96
		'
		Me.Label96.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label96.Location = New System.Drawing.Point(28, 24)
		Me.Label96.Size = New System.Drawing.Size(280, 13)
		Me.Label96.TabIndex = 3
		Me.Label96.Name = "Label96"
		Me.Label96.Text = "Emissão do Perfil Estatístico dos Colaboradores."
		Me.Picture1.Controls.Add(Me.Label96)
		'
		'Label1
		'
		Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.Location = New System.Drawing.Point(16, 100)
		Me.Label1.Size = New System.Drawing.Size(40, 13)
		Me.Label1.TabIndex = 4
		Me.Label1.Name = "Label1"
		Me.Label1.Text = "Filial"
		Me.Label1.AutoSize = True
		Me.Controls.Add(Me.Label1)
		'
		'cbFilial
		'
		Me.cbFilial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cbFilial.Location = New System.Drawing.Point(70, 96)
		Me.cbFilial.Size = New System.Drawing.Size(230, 21)
		Me.cbFilial.TabIndex = 5
		Me.cbFilial.Name = "cbFilial"
		Me.Controls.Add(Me.cbFilial)
		'
		'Label2
		'
		Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2.Location = New System.Drawing.Point(16, 128)
		Me.Label2.Size = New System.Drawing.Size(120, 13)
		Me.Label2.TabIndex = 6
		Me.Label2.Name = "Label2"
		Me.Label2.Text = "Data de Referência"
		Me.Label2.AutoSize = True
		Me.Controls.Add(Me.Label2)
		'
		'txeDataRef
		'
		Me.txeDataRef.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.txeDataRef.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.txeDataRef.HidePromptOnLeave = True
		Me.txeDataRef.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txeDataRef.Location = New System.Drawing.Point(140, 124)
		Me.txeDataRef.Size = New System.Drawing.Size(81, 20)
		Me.txeDataRef.TabIndex = 7
		Me.txeDataRef.Name = "txeDataRef"
		Me.txeDataRef.Mask = "##/##/####"
		Me.Controls.Add(Me.txeDataRef)
		'
		'Frame2
		'
		Me.Frame2.TabStop = False
		Me.Frame2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame2.Location = New System.Drawing.Point(16, 152)
		Me.Frame2.Size = New System.Drawing.Size(288, 160)
		Me.Frame2.TabIndex = 8
		Me.Frame2.Name = "Frame2"
		Me.Frame2.Text = "Distribuições"
		Me.Controls.Add(Me.Frame2)
		'
		'chkDist_000
		'
		Me.chkDist_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkDist_000.Location = New System.Drawing.Point(16, 20)
		Me.chkDist_000.Size = New System.Drawing.Size(250, 17)
		Me.chkDist_000.TabIndex = 9
		Me.chkDist_000.Name = "chkDist_000"
		Me.chkDist_000.Text = "Por Sexo"
		Me.Frame2.Controls.Add(Me.chkDist_000)
		'
		'chkDist_001
		'
		Me.chkDist_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkDist_001.Location = New System.Drawing.Point(16, 42)
		Me.chkDist_001.Size = New System.Drawing.Size(250, 17)
		Me.chkDist_001.TabIndex = 10
		Me.chkDist_001.Name = "chkDist_001"
		Me.chkDist_001.Text = "Por Faixa Etária"
		Me.Frame2.Controls.Add(Me.chkDist_001)
		'
		'chkDist_002
		'
		Me.chkDist_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkDist_002.Location = New System.Drawing.Point(16, 64)
		Me.chkDist_002.Size = New System.Drawing.Size(250, 17)
		Me.chkDist_002.TabIndex = 11
		Me.chkDist_002.Name = "chkDist_002"
		Me.chkDist_002.Text = "Por Grau de Instrução"
		Me.Frame2.Controls.Add(Me.chkDist_002)
		'
		'chkDist_003
		'
		Me.chkDist_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkDist_003.Location = New System.Drawing.Point(16, 86)
		Me.chkDist_003.Size = New System.Drawing.Size(250, 17)
		Me.chkDist_003.TabIndex = 12
		Me.chkDist_003.Name = "chkDist_003"
		Me.chkDist_003.Text = "Por Estado Civil"
		Me.Frame2.Controls.Add(Me.chkDist_003)
		'
		'chkDist_004
		'
		Me.chkDist_004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkDist_004.Location = New System.Drawing.Point(16, 108)
		Me.chkDist_004.Size = New System.Drawing.Size(250, 17)
		Me.chkDist_004.TabIndex = 13
		Me.chkDist_004.Name = "chkDist_004"
		Me.chkDist_004.Text = "Por Tempo de Casa"
		Me.Frame2.Controls.Add(Me.chkDist_004)
		'
		'chkDist_005
		'
		Me.chkDist_005.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkDist_005.Location = New System.Drawing.Point(16, 130)
		Me.chkDist_005.Size = New System.Drawing.Size(250, 17)
		Me.chkDist_005.TabIndex = 14
		Me.chkDist_005.Name = "chkDist_005"
		Me.chkDist_005.Text = "Por Cargo"
		Me.Frame2.Controls.Add(Me.chkDist_005)
		'
		'chkQbrLot
		'
		Me.chkQbrLot.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkQbrLot.Location = New System.Drawing.Point(16, 320)
		Me.chkQbrLot.Size = New System.Drawing.Size(250, 17)
		Me.chkQbrLot.TabIndex = 15
		Me.chkQbrLot.Name = "chkQbrLot"
		Me.chkQbrLot.Text = "Quebra por Lotação"
		Me.Controls.Add(Me.chkQbrLot)
		'
		'f76RelPerfilEstatistico
		'
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
		Me.BorderStyle = VBLibrary.VBRUN.FormBorderStyleConstants.vbFixedSingle
		Me.ClientSize = New System.Drawing.Size(320, 360)
		Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.MaxButton = False
		Me.MinButton = False
		Me.MDIChild = True
		Me.Name = "f76RelPerfilEstatistico"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "Perfil Estatístico"
		CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub
	Public WithEvents CRTBAR1 As CRToolBar80.CRTBAR
	Public WithEvents Picture1 As VBLibrary.VB6PictureBox
	Public WithEvents lblTitulo As VBLibrary.VB6Label
	Public WithEvents Label96 As VBLibrary.VB6Label
	Public WithEvents Label1 As VBLibrary.VB6Label
	Public WithEvents cbFilial As VBLibrary.VB6ComboBox
	Public WithEvents Label2 As VBLibrary.VB6Label
	Public WithEvents txeDataRef As VBLibrary.VB6MaskEdBox
	Public WithEvents Frame2 As VBLibrary.VB6Frame
	Public WithEvents chkDist_000 As VBLibrary.VB6CheckBox
	Public WithEvents chkDist_001 As VBLibrary.VB6CheckBox
	Public WithEvents chkDist_002 As VBLibrary.VB6CheckBox
	Public WithEvents chkDist_003 As VBLibrary.VB6CheckBox
	Public WithEvents chkDist_004 As VBLibrary.VB6CheckBox
	Public WithEvents chkDist_005 As VBLibrary.VB6CheckBox
	Public WithEvents chkQbrLot As VBLibrary.VB6CheckBox
#End Region
End Class
