<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f76HistoricoVisto
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		InitializeComponents()
	End Sub
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub InitializeComponents()
		Me.ObjectIsInitializing = True
		InitializeComponent()
		opTpVisto = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {opTpVisto_000, opTpVisto_001})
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
	Public opTpVisto As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Me.CRTBAR1 = New CRToolBar80.CRTBAR()
		Me.CRMATR1 = New CRSelMat80.CRMATR()
		Me.grCot = New VBLibrary.VB6MSFlexGrid()
		Me.frEdicao = New VBLibrary.VB6Frame()
		Me.Label1 = New VBLibrary.VB6Label()
		Me.txeVencto = New VBLibrary.VB6MaskEdBox()
		Me.Label2 = New VBLibrary.VB6Label()
		Me.opTpVisto_000 = New VBLibrary.VB6OptionButton()
		Me.opTpVisto_001 = New VBLibrary.VB6OptionButton()
		Me.Label3 = New VBLibrary.VB6Label()
		Me.txNroVisto = New VBLibrary.VB6TextBox()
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
		Me.CRTBAR1.Size = New System.Drawing.Size(700, 39)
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
		'grCot
		'
		Me.grCot.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.grCot.Location = New System.Drawing.Point(6, 122)
		Me.grCot.Size = New System.Drawing.Size(688, 180)
		Me.grCot.TabIndex = 2
		Me.grCot.Name = "grCot"
		Me.Controls.Add(Me.grCot)
		'
		'frEdicao
		'
		Me.frEdicao.TabStop = False
		Me.frEdicao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.frEdicao.Location = New System.Drawing.Point(6, 306)
		Me.frEdicao.Size = New System.Drawing.Size(688, 104)
		Me.frEdicao.TabIndex = 3
		Me.frEdicao.Name = "frEdicao"
		Me.frEdicao.Text = "Edição"
		Me.frEdicao.Visible = False
		Me.Controls.Add(Me.frEdicao)
		'
		'Label1
		'
		Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.Location = New System.Drawing.Point(12, 24)
		Me.Label1.Size = New System.Drawing.Size(110, 13)
		Me.Label1.TabIndex = 4
		Me.Label1.Name = "Label1"
		Me.Label1.Text = "Vencimento do Visto"
		Me.Label1.AutoSize = True
		Me.frEdicao.Controls.Add(Me.Label1)
		'
		'txeVencto
		'
		Me.txeVencto.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.txeVencto.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.txeVencto.HidePromptOnLeave = True
		Me.txeVencto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txeVencto.Location = New System.Drawing.Point(130, 20)
		Me.txeVencto.Size = New System.Drawing.Size(81, 20)
		Me.txeVencto.TabIndex = 5
		Me.txeVencto.Name = "txeVencto"
		Me.txeVencto.Mask = "##/##/####"
		Me.frEdicao.Controls.Add(Me.txeVencto)
		'
		'Label2
		'
		Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2.Location = New System.Drawing.Point(240, 24)
		Me.Label2.Size = New System.Drawing.Size(80, 13)
		Me.Label2.TabIndex = 6
		Me.Label2.Name = "Label2"
		Me.Label2.Text = "Tipo de Visto"
		Me.Label2.AutoSize = True
		Me.frEdicao.Controls.Add(Me.Label2)
		'
		'opTpVisto_000
		'
		Me.opTpVisto_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.opTpVisto_000.Location = New System.Drawing.Point(330, 22)
		Me.opTpVisto_000.Size = New System.Drawing.Size(100, 17)
		Me.opTpVisto_000.TabIndex = 7
		Me.opTpVisto_000.Name = "opTpVisto_000"
		Me.opTpVisto_000.Text = "&Permanente"
		Me.frEdicao.Controls.Add(Me.opTpVisto_000)
		'
		'opTpVisto_001
		'
		Me.opTpVisto_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.opTpVisto_001.Location = New System.Drawing.Point(440, 22)
		Me.opTpVisto_001.Size = New System.Drawing.Size(100, 17)
		Me.opTpVisto_001.TabIndex = 8
		Me.opTpVisto_001.Name = "opTpVisto_001"
		Me.opTpVisto_001.Text = "&Temporário"
		Me.frEdicao.Controls.Add(Me.opTpVisto_001)
		'
		'Label3
		'
		Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label3.Location = New System.Drawing.Point(12, 56)
		Me.Label3.Size = New System.Drawing.Size(110, 13)
		Me.Label3.TabIndex = 9
		Me.Label3.Name = "Label3"
		Me.Label3.Text = "Número do Visto"
		Me.Label3.AutoSize = True
		Me.frEdicao.Controls.Add(Me.Label3)
		'
		'txNroVisto
		'
		Me.txNroVisto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txNroVisto.Location = New System.Drawing.Point(130, 52)
		Me.txNroVisto.Size = New System.Drawing.Size(200, 20)
		Me.txNroVisto.TabIndex = 10
		Me.txNroVisto.Name = "txNroVisto"
		Me.txNroVisto.Text = ""
		Me.txNroVisto.MaxLength = 30
		Me.frEdicao.Controls.Add(Me.txNroVisto)
		'
		'f76HistoricoVisto
		'
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
		Me.BorderStyle = VBLibrary.VBRUN.FormBorderStyleConstants.vbFixedSingle
		Me.ClientSize = New System.Drawing.Size(700, 420)
		Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.MaxButton = False
		Me.MinButton = False
		Me.MDIChild = True
		Me.Name = "f76HistoricoVisto"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "Histórico de Vistos"
		CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.CRMATR1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub
	Public WithEvents CRTBAR1 As CRToolBar80.CRTBAR
	Public WithEvents CRMATR1 As CRSelMat80.CRMATR
	Public WithEvents grCot As VBLibrary.VB6MSFlexGrid
	Public WithEvents frEdicao As VBLibrary.VB6Frame
	Public WithEvents Label1 As VBLibrary.VB6Label
	Public WithEvents txeVencto As VBLibrary.VB6MaskEdBox
	Public WithEvents Label2 As VBLibrary.VB6Label
	Public WithEvents opTpVisto_000 As VBLibrary.VB6OptionButton
	Public WithEvents opTpVisto_001 As VBLibrary.VB6OptionButton
	Public WithEvents Label3 As VBLibrary.VB6Label
	Public WithEvents txNroVisto As VBLibrary.VB6TextBox
#End Region
End Class
