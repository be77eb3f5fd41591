<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fGrafico
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		InitializeComponents()
	End Sub
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub InitializeComponents()
		Me.ObjectIsInitializing = True
		InitializeComponent()
		optAgrup = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {optAgrup_000, optAgrup_001, optAgrup_002})
		optTipo = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {optTipo_000, optTipo_001})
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
	Public optAgrup As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
	Public optTipo As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Me.CRTBAR1 = New CRToolBar80.CRTBAR()
		Me.Picture1 = New VBLibrary.VB6PictureBox()
		Me.lblTitulo = New VBLibrary.VB6Label()
		Me.Label96 = New VBLibrary.VB6Label()
		Me.Frame3 = New VBLibrary.VB6Frame()
		Me.txeDataInicio = New VBLibrary.VB6MaskEdBox()
		Me.Label1 = New VBLibrary.VB6Label()
		Me.txeDataFinal = New VBLibrary.VB6MaskEdBox()
		Me.Frame2 = New VBLibrary.VB6Frame()
		Me.optAgrup_000 = New VBLibrary.VB6OptionButton()
		Me.optAgrup_001 = New VBLibrary.VB6OptionButton()
		Me.optAgrup_002 = New VBLibrary.VB6OptionButton()
		Me.Frame4 = New VBLibrary.VB6Frame()
		Me.optTipo_000 = New VBLibrary.VB6OptionButton()
		Me.optTipo_001 = New VBLibrary.VB6OptionButton()
		Me.chkInclRes = New VBLibrary.VB6CheckBox()
		CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'CRTBAR1
		'
		Me.CRTBAR1.Align = VBLibrary.VBRUN.AlignConstants.vbAlignTop
		Me.CRTBAR1.Dock = System.Windows.Forms.DockStyle.Top
		Me.CRTBAR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CRTBAR1.Location = New System.Drawing.Point(0, 49)
		Me.CRTBAR1.Size = New System.Drawing.Size(300, 39)
		Me.CRTBAR1.TabIndex = 0
		Me.CRTBAR1.Name = "CRTBAR1"
		Me.Controls.Add(Me.CRTBAR1)
		'
		'Picture1
		'
		Me.Picture1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Picture1.Location = New System.Drawing.Point(0, 0)
		Me.Picture1.Size = New System.Drawing.Size(300, 49)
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
		Me.lblTitulo.Text = "Gráficos"
		Me.lblTitulo.AutoSize = True
		Me.lblTitulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
		Me.Picture1.Controls.Add(Me.lblTitulo)
		'
		'Label96
		'
		Me.Label96.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label96.Location = New System.Drawing.Point(28, 24)
		Me.Label96.Size = New System.Drawing.Size(260, 13)
		Me.Label96.TabIndex = 3
		Me.Label96.Name = "Label96"
		Me.Label96.Text = ""
		Me.Picture1.Controls.Add(Me.Label96)
		'
		'Frame3
		'
		Me.Frame3.TabStop = False
		Me.Frame3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame3.Location = New System.Drawing.Point(16, 96)
		Me.Frame3.Size = New System.Drawing.Size(268, 52)
		Me.Frame3.TabIndex = 4
		Me.Frame3.Name = "Frame3"
		Me.Frame3.Text = "Período"
		Me.Controls.Add(Me.Frame3)
		'
		'txeDataInicio
		'
		Me.txeDataInicio.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.txeDataInicio.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.txeDataInicio.HidePromptOnLeave = True
		Me.txeDataInicio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txeDataInicio.Location = New System.Drawing.Point(16, 20)
		Me.txeDataInicio.Size = New System.Drawing.Size(81, 20)
		Me.txeDataInicio.TabIndex = 5
		Me.txeDataInicio.Name = "txeDataInicio"
		Me.txeDataInicio.Mask = "##/##/####"
		Me.Frame3.Controls.Add(Me.txeDataInicio)
		'
		'Label1
		'
		Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.Location = New System.Drawing.Point(108, 23)
		Me.Label1.Size = New System.Drawing.Size(20, 13)
		Me.Label1.TabIndex = 6
		Me.Label1.Name = "Label1"
		Me.Label1.Text = "a"
		Me.Label1.AutoSize = True
		Me.Frame3.Controls.Add(Me.Label1)
		'
		'txeDataFinal
		'
		Me.txeDataFinal.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.txeDataFinal.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.txeDataFinal.HidePromptOnLeave = True
		Me.txeDataFinal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txeDataFinal.Location = New System.Drawing.Point(136, 20)
		Me.txeDataFinal.Size = New System.Drawing.Size(81, 20)
		Me.txeDataFinal.TabIndex = 7
		Me.txeDataFinal.Name = "txeDataFinal"
		Me.txeDataFinal.Mask = "##/##/####"
		Me.Frame3.Controls.Add(Me.txeDataFinal)
		'
		'Frame2
		'
		Me.Frame2.TabStop = False
		Me.Frame2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame2.Location = New System.Drawing.Point(16, 154)
		Me.Frame2.Size = New System.Drawing.Size(268, 90)
		Me.Frame2.TabIndex = 8
		Me.Frame2.Name = "Frame2"
		Me.Frame2.Text = "Agrupamento"
		Me.Controls.Add(Me.Frame2)
		'
		'optAgrup_000
		'
		Me.optAgrup_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optAgrup_000.Location = New System.Drawing.Point(16, 20)
		Me.optAgrup_000.Size = New System.Drawing.Size(230, 17)
		Me.optAgrup_000.TabIndex = 9
		Me.optAgrup_000.Name = "optAgrup_000"
		Me.optAgrup_000.Text = "Por &Tipo"
		Me.Frame2.Controls.Add(Me.optAgrup_000)
		'
		'optAgrup_001
		'
		Me.optAgrup_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optAgrup_001.Location = New System.Drawing.Point(16, 42)
		Me.optAgrup_001.Size = New System.Drawing.Size(230, 17)
		Me.optAgrup_001.TabIndex = 10
		Me.optAgrup_001.Name = "optAgrup_001"
		Me.optAgrup_001.Text = "Por &Lotação"
		Me.Frame2.Controls.Add(Me.optAgrup_001)
		'
		'optAgrup_002
		'
		Me.optAgrup_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optAgrup_002.Location = New System.Drawing.Point(16, 64)
		Me.optAgrup_002.Size = New System.Drawing.Size(230, 17)
		Me.optAgrup_002.TabIndex = 11
		Me.optAgrup_002.Name = "optAgrup_002"
		Me.optAgrup_002.Text = "Por &Mês"
		Me.Frame2.Controls.Add(Me.optAgrup_002)
		'
		'Frame4
		'
		Me.Frame4.TabStop = False
		Me.Frame4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame4.Location = New System.Drawing.Point(16, 250)
		Me.Frame4.Size = New System.Drawing.Size(268, 70)
		Me.Frame4.TabIndex = 12
		Me.Frame4.Name = "Frame4"
		Me.Frame4.Text = "Gráfico"
		Me.Controls.Add(Me.Frame4)
		'
		'optTipo_000
		'
		Me.optTipo_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optTipo_000.Location = New System.Drawing.Point(16, 20)
		Me.optTipo_000.Size = New System.Drawing.Size(110, 17)
		Me.optTipo_000.TabIndex = 13
		Me.optTipo_000.Name = "optTipo_000"
		Me.optTipo_000.Text = "&Barras"
		Me.Frame4.Controls.Add(Me.optTipo_000)
		'
		'optTipo_001
		'
		Me.optTipo_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optTipo_001.Location = New System.Drawing.Point(140, 20)
		Me.optTipo_001.Size = New System.Drawing.Size(110, 17)
		Me.optTipo_001.TabIndex = 14
		Me.optTipo_001.Name = "optTipo_001"
		Me.optTipo_001.Text = "&Pizza"
		Me.Frame4.Controls.Add(Me.optTipo_001)
		'
		'chkInclRes
		'
		Me.chkInclRes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkInclRes.Location = New System.Drawing.Point(16, 44)
		Me.chkInclRes.Size = New System.Drawing.Size(230, 17)
		Me.chkInclRes.TabIndex = 15
		Me.chkInclRes.Name = "chkInclRes"
		Me.chkInclRes.Text = "Inclui Colaboradores Rescindidos"
		Me.Frame4.Controls.Add(Me.chkInclRes)
		'
		'fGrafico
		'
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
		Me.BorderStyle = VBLibrary.VBRUN.FormBorderStyleConstants.vbFixedSingle
		Me.ClientSize = New System.Drawing.Size(300, 330)
		Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.MaxButton = False
		Me.MinButton = False
		Me.MDIChild = True
		Me.Name = "fGrafico"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "Gráfico"
		CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub
	Public WithEvents CRTBAR1 As CRToolBar80.CRTBAR
	Public WithEvents Picture1 As VBLibrary.VB6PictureBox
	Public WithEvents lblTitulo As VBLibrary.VB6Label
	Public WithEvents Label96 As VBLibrary.VB6Label
	Public WithEvents Frame3 As VBLibrary.VB6Frame
	Public WithEvents txeDataInicio As VBLibrary.VB6MaskEdBox
	Public WithEvents Label1 As VBLibrary.VB6Label
	Public WithEvents txeDataFinal As VBLibrary.VB6MaskEdBox
	Public WithEvents Frame2 As VBLibrary.VB6Frame
	Public WithEvents optAgrup_000 As VBLibrary.VB6OptionButton
	Public WithEvents optAgrup_001 As VBLibrary.VB6OptionButton
	Public WithEvents optAgrup_002 As VBLibrary.VB6OptionButton
	Public WithEvents Frame4 As VBLibrary.VB6Frame
	Public WithEvents optTipo_000 As VBLibrary.VB6OptionButton
	Public WithEvents optTipo_001 As VBLibrary.VB6OptionButton
	Public WithEvents chkInclRes As VBLibrary.VB6CheckBox
#End Region
End Class
