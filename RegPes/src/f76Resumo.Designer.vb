<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f76Resumo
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
		Me.txResumo = New VBLibrary.VB6TextBox()
		Me.cmdOK = New VBLibrary.VB6CommandButton()
		Me.SuspendLayout()
		'
		'txResumo
		'
		Me.txResumo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txResumo.Location = New System.Drawing.Point(8, 8)
		Me.txResumo.Size = New System.Drawing.Size(544, 330)
		Me.txResumo.TabIndex = 0
		Me.txResumo.Name = "txResumo"
		Me.txResumo.Text = ""
		Me.txResumo.Multiline = True
		Me.txResumo.ReadOnly = True
		Me.txResumo.ScrollBars = System.Windows.Forms.ScrollBars.Both
		Me.txResumo.WordWrap = False
		Me.txResumo.Font = New System.Drawing.Font("Courier New", 8.25!)
		Me.Controls.Add(Me.txResumo)
		'
		'cmdOK
		'
		Me.cmdOK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdOK.Location = New System.Drawing.Point(240, 346)
		Me.cmdOK.Size = New System.Drawing.Size(80, 26)
		Me.cmdOK.TabIndex = 1
		Me.cmdOK.Name = "cmdOK"
		Me.cmdOK.Text = "OK"
		Me.Controls.Add(Me.cmdOK)
		'
		'f76Resumo
		'
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
		Me.BorderStyle = VBLibrary.VBRUN.FormBorderStyleConstants.vbFixedSingle
		Me.ClientSize = New System.Drawing.Size(560, 380)
		Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.MaxButton = False
		Me.MinButton = False
		Me.MDIChild = False
		Me.Name = "f76Resumo"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Resumo"
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub
	Public WithEvents txResumo As VBLibrary.VB6TextBox
	Public WithEvents cmdOK As VBLibrary.VB6CommandButton
#End Region
End Class
