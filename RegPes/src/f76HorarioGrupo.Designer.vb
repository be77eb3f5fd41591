<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f76HorarioGrupo
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		InitializeComponents()
	End Sub
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub InitializeComponents()
		Me.ObjectIsInitializing = True
		InitializeComponent()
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
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Me.CRTBAR1 = New CRToolBar80.CRTBAR()
		Me.grCot = New VBLibrary.VB6MSFlexGrid()
		Me.frEdicao = New VBLibrary.VB6Frame()
		Me.Label1 = New VBLibrary.VB6Label()
		Me.txCodGrupo = New VBLibrary.VB6TextBox()
		Me.Label2 = New VBLibrary.VB6Label()
		Me.txDescricao = New VBLibrary.VB6TextBox()
		Me.Label3 = New VBLibrary.VB6Label()
		Me.txHorasDia = New VBLibrary.VB6TextBox()
		CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).BeginInit()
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
		'grCot
		'
		Me.grCot.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.grCot.Location = New System.Drawing.Point(8, 46)
		Me.grCot.Size = New System.Drawing.Size(504, 200)
		Me.grCot.TabIndex = 1
		Me.grCot.Name = "grCot"
		Me.Controls.Add(Me.grCot)
		'
		'frEdicao
		'
		Me.frEdicao.TabStop = False
		Me.frEdicao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.frEdicao.Location = New System.Drawing.Point(8, 252)
		Me.frEdicao.Size = New System.Drawing.Size(504, 120)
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
		'txCodGrupo
		'
		Me.txCodGrupo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCodGrupo.Location = New System.Drawing.Point(120, 20)
		Me.txCodGrupo.Size = New System.Drawing.Size(80, 20)
		Me.txCodGrupo.TabIndex = 4
		Me.txCodGrupo.Name = "txCodGrupo"
		Me.txCodGrupo.Text = ""
		Me.txCodGrupo.MaxLength = 10
		Me.frEdicao.Controls.Add(Me.txCodGrupo)
		'
		'Label2
		'
		Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2.Location = New System.Drawing.Point(12, 52)
		Me.Label2.Size = New System.Drawing.Size(80, 13)
		Me.Label2.TabIndex = 5
		Me.Label2.Name = "Label2"
		Me.Label2.Text = "Descrição"
		Me.Label2.AutoSize = True
		Me.frEdicao.Controls.Add(Me.Label2)
		'
		'txDescricao
		'
		Me.txDescricao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txDescricao.Location = New System.Drawing.Point(120, 48)
		Me.txDescricao.Size = New System.Drawing.Size(370, 20)
		Me.txDescricao.TabIndex = 6
		Me.txDescricao.Name = "txDescricao"
		Me.txDescricao.Text = ""
		Me.txDescricao.MaxLength = 60
		Me.frEdicao.Controls.Add(Me.txDescricao)
		'
		'Label3
		'
		Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label3.Location = New System.Drawing.Point(12, 80)
		Me.Label3.Size = New System.Drawing.Size(100, 13)
		Me.Label3.TabIndex = 7
		Me.Label3.Name = "Label3"
		Me.Label3.Text = "Horas/Dia Padrão"
		Me.Label3.AutoSize = True
		Me.frEdicao.Controls.Add(Me.Label3)
		'
		'txHorasDia
		'
		Me.txHorasDia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txHorasDia.Location = New System.Drawing.Point(120, 76)
		Me.txHorasDia.Size = New System.Drawing.Size(80, 20)
		Me.txHorasDia.TabIndex = 8
		Me.txHorasDia.Name = "txHorasDia"
		Me.txHorasDia.Text = ""
		Me.frEdicao.Controls.Add(Me.txHorasDia)
		'
		'f76HorarioGrupo
		'
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
		Me.BorderStyle = VBLibrary.VBRUN.FormBorderStyleConstants.vbFixedSingle
		Me.ClientSize = New System.Drawing.Size(520, 380)
		Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.MaxButton = False
		Me.MinButton = False
		Me.MDIChild = True
		Me.Name = "f76HorarioGrupo"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "Grupos de Horários"
		CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub
	Public WithEvents CRTBAR1 As CRToolBar80.CRTBAR
	Public WithEvents grCot As VBLibrary.VB6MSFlexGrid
	Public WithEvents frEdicao As VBLibrary.VB6Frame
	Public WithEvents Label1 As VBLibrary.VB6Label
	Public WithEvents txCodGrupo As VBLibrary.VB6TextBox
	Public WithEvents Label2 As VBLibrary.VB6Label
	Public WithEvents txDescricao As VBLibrary.VB6TextBox
	Public WithEvents Label3 As VBLibrary.VB6Label
	Public WithEvents txHorasDia As VBLibrary.VB6TextBox
#End Region
End Class
