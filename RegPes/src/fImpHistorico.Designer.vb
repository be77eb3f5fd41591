<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fImpHistorico
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		InitializeComponents()
	End Sub
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub InitializeComponents()
		Me.ObjectIsInitializing = True
		InitializeComponent()
		optOpc = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {optOpc_000, optOpc_001, optOpc_002})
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
	Public optOpc As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Me.CRTBAR1 = New CRToolBar80.CRTBAR()
		Me.Picture1 = New VBLibrary.VB6PictureBox()
		Me.lblTitulo = New VBLibrary.VB6Label()
		Me.Label96 = New VBLibrary.VB6Label()
		Me.Frame2 = New VBLibrary.VB6Frame()
		Me.optOpc_000 = New VBLibrary.VB6OptionButton()
		Me.optOpc_001 = New VBLibrary.VB6OptionButton()
		Me.optOpc_002 = New VBLibrary.VB6OptionButton()
		Me.Frame3 = New VBLibrary.VB6Frame()
		Me.Label4 = New VBLibrary.VB6Label()
		Me.txeDataInicio = New VBLibrary.VB6MaskEdBox()
		Me.Label1 = New VBLibrary.VB6Label()
		Me.txeDataFinal = New VBLibrary.VB6MaskEdBox()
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
		Me.CRTBAR1.Size = New System.Drawing.Size(262, 39)
		Me.CRTBAR1.TabIndex = 0
		Me.CRTBAR1.Name = "CRTBAR1"
		Me.Controls.Add(Me.CRTBAR1)
		'
		'Picture1
		'
		Me.Picture1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Picture1.Location = New System.Drawing.Point(0, 0)
		Me.Picture1.Size = New System.Drawing.Size(262, 49)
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
		Me.Label96.Size = New System.Drawing.Size(220, 13)
		Me.Label96.TabIndex = 3
		Me.Label96.Name = "Label96"
		Me.Label96.Text = ""
		Me.Picture1.Controls.Add(Me.Label96)
		'
		'Frame2
		'
		Me.Frame2.TabStop = False
		Me.Frame2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame2.Location = New System.Drawing.Point(24, 96)
		Me.Frame2.Size = New System.Drawing.Size(213, 90)
		Me.Frame2.TabIndex = 4
		Me.Frame2.Name = "Frame2"
		Me.Frame2.Text = "&Opções de Abrangência"
		Me.Controls.Add(Me.Frame2)
		'
		'optOpc_000
		'
		Me.optOpc_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optOpc_000.Location = New System.Drawing.Point(16, 20)
		Me.optOpc_000.Size = New System.Drawing.Size(150, 17)
		Me.optOpc_000.TabIndex = 5
		Me.optOpc_000.Name = "optOpc_000"
		Me.optOpc_000.Text = "&Empresa"
		Me.Frame2.Controls.Add(Me.optOpc_000)
		'
		'optOpc_001
		'
		Me.optOpc_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optOpc_001.Location = New System.Drawing.Point(16, 42)
		Me.optOpc_001.Size = New System.Drawing.Size(150, 17)
		Me.optOpc_001.TabIndex = 6
		Me.optOpc_001.Name = "optOpc_001"
		Me.optOpc_001.Text = "&Filial Corrente"
		Me.Frame2.Controls.Add(Me.optOpc_001)
		'
		'optOpc_002
		'
		Me.optOpc_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optOpc_002.Location = New System.Drawing.Point(16, 64)
		Me.optOpc_002.Size = New System.Drawing.Size(150, 17)
		Me.optOpc_002.TabIndex = 7
		Me.optOpc_002.Name = "optOpc_002"
		Me.optOpc_002.Text = "&Colaborador Corrente"
		Me.Frame2.Controls.Add(Me.optOpc_002)
		'
		'Frame3
		'
		Me.Frame3.TabStop = False
		Me.Frame3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame3.Location = New System.Drawing.Point(24, 192)
		Me.Frame3.Size = New System.Drawing.Size(213, 73)
		Me.Frame3.TabIndex = 8
		Me.Frame3.Name = "Frame3"
		Me.Frame3.Text = "Intervalo de datas para seleção"
		Me.Controls.Add(Me.Frame3)
		'
		'Label4
		'
		Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label4.Location = New System.Drawing.Point(28, 20)
		Me.Label4.Size = New System.Drawing.Size(34, 13)
		Me.Label4.TabIndex = 9
		Me.Label4.Name = "Label4"
		Me.Label4.Text = "Início"
		Me.Label4.AutoSize = True
		Me.Frame3.Controls.Add(Me.Label4)
		'
		'txeDataInicio
		'
		Me.txeDataInicio.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.txeDataInicio.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.txeDataInicio.HidePromptOnLeave = True
		Me.txeDataInicio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txeDataInicio.Location = New System.Drawing.Point(64, 18)
		Me.txeDataInicio.Size = New System.Drawing.Size(81, 20)
		Me.txeDataInicio.TabIndex = 10
		Me.txeDataInicio.Name = "txeDataInicio"
		Me.txeDataInicio.Mask = "##/##/####"
		Me.Frame3.Controls.Add(Me.txeDataInicio)
		'
		'Label1
		'
		Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.Location = New System.Drawing.Point(32, 48)
		Me.Label1.Size = New System.Drawing.Size(29, 13)
		Me.Label1.TabIndex = 11
		Me.Label1.Name = "Label1"
		Me.Label1.Text = "Final"
		Me.Label1.AutoSize = True
		Me.Frame3.Controls.Add(Me.Label1)
		'
		'txeDataFinal
		'
		Me.txeDataFinal.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.txeDataFinal.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.txeDataFinal.HidePromptOnLeave = True
		Me.txeDataFinal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txeDataFinal.Location = New System.Drawing.Point(64, 46)
		Me.txeDataFinal.Size = New System.Drawing.Size(81, 20)
		Me.txeDataFinal.TabIndex = 12
		Me.txeDataFinal.Name = "txeDataFinal"
		Me.txeDataFinal.Mask = "##/##/####"
		Me.Frame3.Controls.Add(Me.txeDataFinal)
		'
		'chkInclRes
		'
		Me.chkInclRes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkInclRes.Location = New System.Drawing.Point(24, 272)
		Me.chkInclRes.Size = New System.Drawing.Size(211, 17)
		Me.chkInclRes.TabIndex = 13
		Me.chkInclRes.Name = "chkInclRes"
		Me.chkInclRes.Text = "Inclui Colaboradores Rescindidos"
		Me.chkInclRes.Checked = True
		Me.chkInclRes.CheckState = System.Windows.Forms.CheckState.Checked
		Me.Controls.Add(Me.chkInclRes)
		'
		'fImpHistorico
		'
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
		Me.BorderStyle = VBLibrary.VBRUN.FormBorderStyleConstants.vbFixedSingle
		Me.ClientSize = New System.Drawing.Size(262, 300)
		Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.MaxButton = False
		Me.MinButton = False
		Me.MDIChild = True
		Me.Name = "fImpHistorico"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "Impressão"
		CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub
	Public WithEvents CRTBAR1 As CRToolBar80.CRTBAR
	Public WithEvents Picture1 As VBLibrary.VB6PictureBox
	Public WithEvents lblTitulo As VBLibrary.VB6Label
	Public WithEvents Label96 As VBLibrary.VB6Label
	Public WithEvents Frame2 As VBLibrary.VB6Frame
	Public WithEvents optOpc_000 As VBLibrary.VB6OptionButton
	Public WithEvents optOpc_001 As VBLibrary.VB6OptionButton
	Public WithEvents optOpc_002 As VBLibrary.VB6OptionButton
	Public WithEvents Frame3 As VBLibrary.VB6Frame
	Public WithEvents Label4 As VBLibrary.VB6Label
	Public WithEvents txeDataInicio As VBLibrary.VB6MaskEdBox
	Public WithEvents Label1 As VBLibrary.VB6Label
	Public WithEvents txeDataFinal As VBLibrary.VB6MaskEdBox
	Public WithEvents chkInclRes As VBLibrary.VB6CheckBox
#End Region
End Class
