<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f76CadDependentes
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
		Me.lblPessoa = New VBLibrary.VB6Label()
		Me.grCot = New VBLibrary.VB6MSFlexGrid()
		CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'CRTBAR1
		'
		Me.CRTBAR1.Align = VBLibrary.VBRUN.AlignConstants.vbAlignTop
		Me.CRTBAR1.Dock = System.Windows.Forms.DockStyle.Top
		Me.CRTBAR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CRTBAR1.Location = New System.Drawing.Point(0, 0)
		Me.CRTBAR1.Size = New System.Drawing.Size(600, 39)
		Me.CRTBAR1.TabIndex = 0
		Me.CRTBAR1.Name = "CRTBAR1"
		Me.Controls.Add(Me.CRTBAR1)
		'
		'lblPessoa
		'
		Me.lblPessoa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblPessoa.Location = New System.Drawing.Point(12, 46)
		Me.lblPessoa.Size = New System.Drawing.Size(576, 13)
		Me.lblPessoa.TabIndex = 1
		Me.lblPessoa.Name = "lblPessoa"
		Me.lblPessoa.Text = ""
		Me.lblPessoa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
		Me.lblPessoa.AutoSize = True
		Me.Controls.Add(Me.lblPessoa)
		'
		'grCot
		'
		Me.grCot.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.grCot.Location = New System.Drawing.Point(8, 66)
		Me.grCot.Size = New System.Drawing.Size(584, 256)
		Me.grCot.TabIndex = 2
		Me.grCot.Name = "grCot"
		Me.Controls.Add(Me.grCot)
		'
		'f76CadDependentes
		'
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
		Me.BorderStyle = VBLibrary.VBRUN.FormBorderStyleConstants.vbFixedSingle
		Me.ClientSize = New System.Drawing.Size(600, 330)
		Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.MaxButton = False
		Me.MinButton = False
		Me.MDIChild = True
		Me.Name = "f76CadDependentes"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "Dependentes"
		CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub
	Public WithEvents CRTBAR1 As CRToolBar80.CRTBAR
	Public WithEvents lblPessoa As VBLibrary.VB6Label
	Public WithEvents grCot As VBLibrary.VB6MSFlexGrid
#End Region
End Class
