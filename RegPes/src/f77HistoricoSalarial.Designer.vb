<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f77HistoricoSalarial
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		InitializeComponents()
	End Sub
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub InitializeComponents()
		Me.ObjectIsInitializing = True
		InitializeComponent()
		cmdPLst = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)(New VBLibrary.VB6CommandButton() {cmdPLst_000, cmdPLst_001})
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
	Public cmdPLst As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Me.CRTBAR1 = New CRToolBar80.CRTBAR()
		Me.CRMATR1 = New CRSelMat80.CRMATR()
		Me.grCot = New VBLibrary.VB6MSFlexGrid()
		Me.frEdicao = New VBLibrary.VB6Frame()
		Me.Label1 = New VBLibrary.VB6Label()
		Me.txeData = New VBLibrary.VB6MaskEdBox()
		Me.Label2 = New VBLibrary.VB6Label()
		Me.txMotivo = New VBLibrary.VB6TextBox()
		Me.cmdPLst_000 = New VBLibrary.VB6CommandButton()
		Me.lblMotivo = New VBLibrary.VB6Label()
		Me.Label3 = New VBLibrary.VB6Label()
		Me.txCargo = New VBLibrary.VB6TextBox()
		Me.cmdPLst_001 = New VBLibrary.VB6CommandButton()
		Me.lblCargo = New VBLibrary.VB6Label()
		Me.Label4 = New VBLibrary.VB6Label()
		Me.txSalario = New VBLibrary.VB6TextBox()
		Me.PL1 = New CRPLst80.PL()
		CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.CRMATR1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.PL1, System.ComponentModel.ISupportInitialize).BeginInit()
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
		Me.frEdicao.Size = New System.Drawing.Size(688, 136)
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
		Me.Label1.Text = "Data da Alteração"
		Me.Label1.AutoSize = True
		Me.frEdicao.Controls.Add(Me.Label1)
		'
		'txeData
		'
		Me.txeData.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.txeData.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.txeData.HidePromptOnLeave = True
		Me.txeData.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txeData.Location = New System.Drawing.Point(130, 20)
		Me.txeData.Size = New System.Drawing.Size(81, 20)
		Me.txeData.TabIndex = 5
		Me.txeData.Name = "txeData"
		Me.txeData.Mask = "##/##/####"
		Me.frEdicao.Controls.Add(Me.txeData)
		'
		'Label2
		'
		Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2.Location = New System.Drawing.Point(12, 52)
		Me.Label2.Size = New System.Drawing.Size(110, 13)
		Me.Label2.TabIndex = 6
		Me.Label2.Name = "Label2"
		Me.Label2.Text = "Motivo"
		Me.Label2.AutoSize = True
		Me.frEdicao.Controls.Add(Me.Label2)
		'
		'txMotivo
		'
		Me.txMotivo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txMotivo.Location = New System.Drawing.Point(130, 48)
		Me.txMotivo.Size = New System.Drawing.Size(50, 20)
		Me.txMotivo.TabIndex = 7
		Me.txMotivo.Name = "txMotivo"
		Me.txMotivo.Text = ""
		Me.txMotivo.MaxLength = 3
		Me.frEdicao.Controls.Add(Me.txMotivo)
		'
		'cmdPLst_000
		'
		Me.cmdPLst_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPLst_000.Location = New System.Drawing.Point(184, 48)
		Me.cmdPLst_000.Size = New System.Drawing.Size(22, 20)
		Me.cmdPLst_000.TabIndex = 8
		Me.cmdPLst_000.Name = "cmdPLst_000"
		Me.cmdPLst_000.Text = "..."
		Me.frEdicao.Controls.Add(Me.cmdPLst_000)
		'
		'lblMotivo
		'
		Me.lblMotivo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblMotivo.Location = New System.Drawing.Point(212, 52)
		Me.lblMotivo.Size = New System.Drawing.Size(460, 13)
		Me.lblMotivo.TabIndex = 9
		Me.lblMotivo.Name = "lblMotivo"
		Me.lblMotivo.Text = ""
		Me.frEdicao.Controls.Add(Me.lblMotivo)
		'
		'Label3
		'
		Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label3.Location = New System.Drawing.Point(12, 80)
		Me.Label3.Size = New System.Drawing.Size(110, 13)
		Me.Label3.TabIndex = 10
		Me.Label3.Name = "Label3"
		Me.Label3.Text = "Cargo"
		Me.Label3.AutoSize = True
		Me.frEdicao.Controls.Add(Me.Label3)
		'
		'txCargo
		'
		Me.txCargo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCargo.Location = New System.Drawing.Point(130, 76)
		Me.txCargo.Size = New System.Drawing.Size(80, 20)
		Me.txCargo.TabIndex = 11
		Me.txCargo.Name = "txCargo"
		Me.txCargo.Text = ""
		Me.txCargo.MaxLength = 8
		Me.frEdicao.Controls.Add(Me.txCargo)
		'
		'cmdPLst_001
		'
		Me.cmdPLst_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPLst_001.Location = New System.Drawing.Point(214, 76)
		Me.cmdPLst_001.Size = New System.Drawing.Size(22, 20)
		Me.cmdPLst_001.TabIndex = 12
		Me.cmdPLst_001.Name = "cmdPLst_001"
		Me.cmdPLst_001.Text = "..."
		Me.frEdicao.Controls.Add(Me.cmdPLst_001)
		'
		'lblCargo
		'
		Me.lblCargo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblCargo.Location = New System.Drawing.Point(242, 80)
		Me.lblCargo.Size = New System.Drawing.Size(430, 13)
		Me.lblCargo.TabIndex = 13
		Me.lblCargo.Name = "lblCargo"
		Me.lblCargo.Text = ""
		Me.frEdicao.Controls.Add(Me.lblCargo)
		'
		'Label4
		'
		Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label4.Location = New System.Drawing.Point(12, 108)
		Me.Label4.Size = New System.Drawing.Size(110, 13)
		Me.Label4.TabIndex = 14
		Me.Label4.Name = "Label4"
		Me.Label4.Text = "Salário"
		Me.Label4.AutoSize = True
		Me.frEdicao.Controls.Add(Me.Label4)
		'
		'txSalario
		'
		Me.txSalario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txSalario.Location = New System.Drawing.Point(130, 104)
		Me.txSalario.Size = New System.Drawing.Size(100, 20)
		Me.txSalario.TabIndex = 15
		Me.txSalario.Name = "txSalario"
		Me.txSalario.Text = ""
		Me.frEdicao.Controls.Add(Me.txSalario)
		'
		'PL1
		'
		Me.PL1.InvisibleAtRuntime = True
		Me.PL1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PL1.Location = New System.Drawing.Point(4, 420)
		Me.PL1.Size = New System.Drawing.Size(22, 22)
		Me.PL1.TabIndex = 16
		Me.PL1.Name = "PL1"
		Me.Controls.Add(Me.PL1)
		'
		'f77HistoricoSalarial
		'
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
		Me.BorderStyle = VBLibrary.VBRUN.FormBorderStyleConstants.vbFixedSingle
		Me.ClientSize = New System.Drawing.Size(700, 450)
		Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.MaxButton = False
		Me.MinButton = False
		Me.MDIChild = True
		Me.Name = "f77HistoricoSalarial"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "Histórico Salarial"
		CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.CRMATR1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.PL1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub
	Public WithEvents CRTBAR1 As CRToolBar80.CRTBAR
	Public WithEvents CRMATR1 As CRSelMat80.CRMATR
	Public WithEvents grCot As VBLibrary.VB6MSFlexGrid
	Public WithEvents frEdicao As VBLibrary.VB6Frame
	Public WithEvents Label1 As VBLibrary.VB6Label
	Public WithEvents txeData As VBLibrary.VB6MaskEdBox
	Public WithEvents Label2 As VBLibrary.VB6Label
	Public WithEvents txMotivo As VBLibrary.VB6TextBox
	Public WithEvents cmdPLst_000 As VBLibrary.VB6CommandButton
	Public WithEvents lblMotivo As VBLibrary.VB6Label
	Public WithEvents Label3 As VBLibrary.VB6Label
	Public WithEvents txCargo As VBLibrary.VB6TextBox
	Public WithEvents cmdPLst_001 As VBLibrary.VB6CommandButton
	Public WithEvents lblCargo As VBLibrary.VB6Label
	Public WithEvents Label4 As VBLibrary.VB6Label
	Public WithEvents txSalario As VBLibrary.VB6TextBox
	Public WithEvents PL1 As CRPLst80.PL
#End Region
End Class
