<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F77GerFotos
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
		Me.CRMATR1 = New CRSelMat80.CRMATR()
		Me.CRFoto1 = New CRFotoMgr.CRFoto()
		Me.cmdCarrega = New VBLibrary.VB6CommandButton()
		Me.cmdRemove = New VBLibrary.VB6CommandButton()
		Me.lblArquivo = New VBLibrary.VB6Label()
		CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.CRMATR1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.CRFoto1, System.ComponentModel.ISupportInitialize).BeginInit()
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
		'CRFoto1
		'
		Me.CRFoto1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CRFoto1.Location = New System.Drawing.Point(16, 126)
		Me.CRFoto1.Size = New System.Drawing.Size(150, 190)
		Me.CRFoto1.TabIndex = 2
		Me.CRFoto1.Name = "CRFoto1"
		Me.Controls.Add(Me.CRFoto1)
		'
		'cmdCarrega
		'
		Me.cmdCarrega.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdCarrega.Location = New System.Drawing.Point(190, 130)
		Me.cmdCarrega.Size = New System.Drawing.Size(160, 26)
		Me.cmdCarrega.TabIndex = 3
		Me.cmdCarrega.Name = "cmdCarrega"
		Me.cmdCarrega.Text = "&Carregar Foto..."
		Me.Controls.Add(Me.cmdCarrega)
		'
		'cmdRemove
		'
		Me.cmdRemove.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdRemove.Location = New System.Drawing.Point(190, 164)
		Me.cmdRemove.Size = New System.Drawing.Size(160, 26)
		Me.cmdRemove.TabIndex = 4
		Me.cmdRemove.Name = "cmdRemove"
		Me.cmdRemove.Text = "&Remover Foto"
		Me.Controls.Add(Me.cmdRemove)
		'
		'lblArquivo
		'
		Me.lblArquivo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblArquivo.Location = New System.Drawing.Point(190, 204)
		Me.lblArquivo.Size = New System.Drawing.Size(490, 13)
		Me.lblArquivo.TabIndex = 5
		Me.lblArquivo.Name = "lblArquivo"
		Me.lblArquivo.Text = ""
		Me.Controls.Add(Me.lblArquivo)
		'
		'F77GerFotos
		'
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
		Me.BorderStyle = VBLibrary.VBRUN.FormBorderStyleConstants.vbFixedSingle
		Me.ClientSize = New System.Drawing.Size(700, 330)
		Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.MaxButton = False
		Me.MinButton = False
		Me.MDIChild = True
		Me.Name = "F77GerFotos"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "Gerenciador de Fotos"
		CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.CRMATR1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.CRFoto1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub
	Public WithEvents CRTBAR1 As CRToolBar80.CRTBAR
	Public WithEvents CRMATR1 As CRSelMat80.CRMATR
	Public WithEvents CRFoto1 As CRFotoMgr.CRFoto
	Public WithEvents cmdCarrega As VBLibrary.VB6CommandButton
	Public WithEvents cmdRemove As VBLibrary.VB6CommandButton
	Public WithEvents lblArquivo As VBLibrary.VB6Label
#End Region
End Class
