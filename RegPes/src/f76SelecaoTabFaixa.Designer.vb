<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f76SelecaoTabFaixa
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
		Me.Label1 = New VBLibrary.VB6Label()
		Me.grTabela = New VBLibrary.VB6MSFlexGrid()
		Me.cmdOK = New VBLibrary.VB6CommandButton()
		Me.cmdCancela = New VBLibrary.VB6CommandButton()
		Me.SuspendLayout()
		'
		'Label1
		'
		Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.Location = New System.Drawing.Point(8, 8)
		Me.Label1.Size = New System.Drawing.Size(400, 16)
		Me.Label1.TabIndex = 0
		Me.Label1.Name = "Label1"
		Me.Label1.Text = "Selecione a tabela salarial e a vigência para o reajuste por faixas:"
		Me.Controls.Add(Me.Label1)
		'
		'grTabela
		'
		Me.grTabela.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.grTabela.Location = New System.Drawing.Point(8, 28)
		Me.grTabela.Size = New System.Drawing.Size(404, 190)
		Me.grTabela.TabIndex = 1
		Me.grTabela.Name = "grTabela"
		Me.Controls.Add(Me.grTabela)
		'
		'cmdOK
		'
		Me.cmdOK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdOK.Location = New System.Drawing.Point(124, 226)
		Me.cmdOK.Size = New System.Drawing.Size(80, 26)
		Me.cmdOK.TabIndex = 2
		Me.cmdOK.Name = "cmdOK"
		Me.cmdOK.Text = "OK"
		Me.Controls.Add(Me.cmdOK)
		'
		'cmdCancela
		'
		Me.cmdCancela.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdCancela.Location = New System.Drawing.Point(216, 226)
		Me.cmdCancela.Size = New System.Drawing.Size(80, 26)
		Me.cmdCancela.TabIndex = 3
		Me.cmdCancela.Name = "cmdCancela"
		Me.cmdCancela.Text = "Cancela"
		Me.Controls.Add(Me.cmdCancela)
		'
		'f76SelecaoTabFaixa
		'
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
		Me.BorderStyle = VBLibrary.VBRUN.FormBorderStyleConstants.vbFixedSingle
		Me.ClientSize = New System.Drawing.Size(420, 260)
		Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.MaxButton = False
		Me.MinButton = False
		Me.MDIChild = False
		Me.Name = "f76SelecaoTabFaixa"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Seleção da Tabela de Faixas"
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub
	Public WithEvents Label1 As VBLibrary.VB6Label
	Public WithEvents grTabela As VBLibrary.VB6MSFlexGrid
	Public WithEvents cmdOK As VBLibrary.VB6CommandButton
	Public WithEvents cmdCancela As VBLibrary.VB6CommandButton
#End Region
End Class
