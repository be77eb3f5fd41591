<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f77InfoSessao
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
		Me.lblTitulo = New VBLibrary.VB6Label()
		Me.lstInfo = New VBLibrary.VB6ListBox()
		Me.cmdOK = New VBLibrary.VB6CommandButton()
		Me.SuspendLayout()
		'
		'lblTitulo
		'
		Me.lblTitulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblTitulo.Location = New System.Drawing.Point(12, 10)
		Me.lblTitulo.Size = New System.Drawing.Size(350, 16)
		Me.lblTitulo.TabIndex = 0
		Me.lblTitulo.Name = "lblTitulo"
		Me.lblTitulo.Text = "Registros de Pessoal"
		Me.lblTitulo.AutoSize = True
		Me.lblTitulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
		Me.Controls.Add(Me.lblTitulo)
		'
		'lstInfo
		'
		Me.lstInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lstInfo.Location = New System.Drawing.Point(12, 36)
		Me.lstInfo.Size = New System.Drawing.Size(356, 160)
		Me.lstInfo.TabIndex = 1
		Me.lstInfo.Name = "lstInfo"
		Me.Controls.Add(Me.lstInfo)
		'
		'cmdOK
		'
		Me.cmdOK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdOK.Location = New System.Drawing.Point(150, 208)
		Me.cmdOK.Size = New System.Drawing.Size(80, 26)
		Me.cmdOK.TabIndex = 2
		Me.cmdOK.Name = "cmdOK"
		Me.cmdOK.Text = "OK"
		Me.Controls.Add(Me.cmdOK)
		'
		'f77InfoSessao
		'
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
		Me.BorderStyle = VBLibrary.VBRUN.FormBorderStyleConstants.vbFixedSingle
		Me.ClientSize = New System.Drawing.Size(380, 250)
		Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.MaxButton = False
		Me.MinButton = False
		Me.MDIChild = False
		Me.Name = "f77InfoSessao"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Informações da Sessão"
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub
	Public WithEvents lblTitulo As VBLibrary.VB6Label
	Public WithEvents lstInfo As VBLibrary.VB6ListBox
	Public WithEvents cmdOK As VBLibrary.VB6CommandButton
#End Region
End Class
