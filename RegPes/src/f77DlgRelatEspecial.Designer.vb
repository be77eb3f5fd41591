<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f77DlgRelatEspecial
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
		Me.Picture1 = New VBLibrary.VB6PictureBox()
		Me.lblTitulo = New VBLibrary.VB6Label()
		Me.Label96 = New VBLibrary.VB6Label()
		Me.Frame1 = New VBLibrary.VB6Frame()
		Me.lstRelat = New VBLibrary.VB6ListBox()
		Me.Label1 = New VBLibrary.VB6Label()
		Me.cbFilial = New VBLibrary.VB6ComboBox()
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
		Me.CRTBAR1.Size = New System.Drawing.Size(360, 39)
		Me.CRTBAR1.TabIndex = 0
		Me.CRTBAR1.Name = "CRTBAR1"
		Me.Controls.Add(Me.CRTBAR1)
		'
		'Picture1
		'
		Me.Picture1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Picture1.Location = New System.Drawing.Point(0, 0)
		Me.Picture1.Size = New System.Drawing.Size(360, 49)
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
		Me.Label96.Size = New System.Drawing.Size(320, 13)
		Me.Label96.TabIndex = 3
		Me.Label96.Name = "Label96"
		Me.Label96.Text = "Emissão dos Relatórios Especiais da instalação."
		Me.Picture1.Controls.Add(Me.Label96)
		'
		'Frame1
		'
		Me.Frame1.TabStop = False
		Me.Frame1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame1.Location = New System.Drawing.Point(8, 96)
		Me.Frame1.Size = New System.Drawing.Size(344, 170)
		Me.Frame1.TabIndex = 4
		Me.Frame1.Name = "Frame1"
		Me.Frame1.Text = "Relatórios"
		Me.Controls.Add(Me.Frame1)
		'
		'lstRelat
		'
		Me.lstRelat.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lstRelat.Location = New System.Drawing.Point(12, 20)
		Me.lstRelat.Size = New System.Drawing.Size(320, 140)
		Me.lstRelat.TabIndex = 5
		Me.lstRelat.Name = "lstRelat"
		Me.Frame1.Controls.Add(Me.lstRelat)
		'
		'Label1
		'
		Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.Location = New System.Drawing.Point(16, 280)
		Me.Label1.Size = New System.Drawing.Size(40, 13)
		Me.Label1.TabIndex = 6
		Me.Label1.Name = "Label1"
		Me.Label1.Text = "Filial"
		Me.Label1.AutoSize = True
		Me.Controls.Add(Me.Label1)
		'
		'cbFilial
		'
		Me.cbFilial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cbFilial.Location = New System.Drawing.Point(70, 276)
		Me.cbFilial.Size = New System.Drawing.Size(270, 21)
		Me.cbFilial.TabIndex = 7
		Me.cbFilial.Name = "cbFilial"
		Me.Controls.Add(Me.cbFilial)
		'
		'chkInclRes
		'
		Me.chkInclRes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkInclRes.Location = New System.Drawing.Point(16, 308)
		Me.chkInclRes.Size = New System.Drawing.Size(300, 17)
		Me.chkInclRes.TabIndex = 8
		Me.chkInclRes.Name = "chkInclRes"
		Me.chkInclRes.Text = "Inclui Colaboradores Rescindidos"
		Me.Controls.Add(Me.chkInclRes)
		'
		'f77DlgRelatEspecial
		'
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
		Me.BorderStyle = VBLibrary.VBRUN.FormBorderStyleConstants.vbFixedSingle
		Me.ClientSize = New System.Drawing.Size(360, 340)
		Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.MaxButton = False
		Me.MinButton = False
		Me.MDIChild = True
		Me.Name = "f77DlgRelatEspecial"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "Relatórios Especiais"
		CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub
	Public WithEvents CRTBAR1 As CRToolBar80.CRTBAR
	Public WithEvents Picture1 As VBLibrary.VB6PictureBox
	Public WithEvents lblTitulo As VBLibrary.VB6Label
	Public WithEvents Label96 As VBLibrary.VB6Label
	Public WithEvents Frame1 As VBLibrary.VB6Frame
	Public WithEvents lstRelat As VBLibrary.VB6ListBox
	Public WithEvents Label1 As VBLibrary.VB6Label
	Public WithEvents cbFilial As VBLibrary.VB6ComboBox
	Public WithEvents chkInclRes As VBLibrary.VB6CheckBox
#End Region
End Class
