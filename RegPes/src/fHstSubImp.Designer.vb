<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fHstSubImp
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		InitializeComponents()
	End Sub
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub InitializeComponents()
		Me.ObjectIsInitializing = True
		'This call is required by the Windows Form Designer.
		InitializeComponent()
		optOpc = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {Me.optOpc_003, Me.optOpc_002, Me.optOpc_001, Me.optOpc_000})
		Me.ObjectIsInitializing = False
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		Try
			If Disposing Then
				If Not components Is Nothing Then
					components.Dispose()
				End If
			End If
		Finally
			MyBase.Dispose(Disposing)
		End Try
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public optOpc As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fHstSubImp))
		Me.Frame3 = New VBLibrary.VB6Frame()
		Me.txeDataInicio = New VBLibrary.VB6MaskEdBox()
		Me.txeDataFinal = New VBLibrary.VB6MaskEdBox()
		Me.Label1 = New VBLibrary.VB6Label()
		Me.Label4 = New VBLibrary.VB6Label()
		Me.Frame2 = New VBLibrary.VB6Frame()
		Me.optOpc_003 = New VBLibrary.VB6OptionButton()
		Me.optOpc_002 = New VBLibrary.VB6OptionButton()
		Me.optOpc_001 = New VBLibrary.VB6OptionButton()
		Me.optOpc_000 = New VBLibrary.VB6OptionButton()
		Me.chkInclRes = New VBLibrary.VB6CheckBox()
		Me.Picture1 = New VBLibrary.VB6PictureBox()
		Me.lblTitulo = New VBLibrary.VB6Label()
		Me.Label96 = New VBLibrary.VB6Label()
		Me.CRTBAR1 = New CRToolBar80.CRTBAR()
		Me.Frame3.SuspendLayout()
		Me.Frame2.SuspendLayout()
		CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.Picture1.SuspendLayout()
		CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'Frame3
		'
		Me.Frame3.BackColor = System.Drawing.SystemColors.Control
		Me.Frame3.Controls.Add(Me.txeDataInicio)
		Me.Frame3.Controls.Add(Me.txeDataFinal)
		Me.Frame3.Controls.Add(Me.Label1)
		Me.Frame3.Controls.Add(Me.Label4)
		Me.Frame3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame3.Location = New System.Drawing.Point(24, 200)
		Me.Frame3.Name = "Frame3"
		Me.Frame3.Size = New System.Drawing.Size(213, 73)
		Me.Frame3.TabIndex = 10
		Me.Frame3.TabStop = False
		Me.Frame3.Text = "Intervalo de datas para seleção"
		'
		'txeDataInicio
		'
		Me.txeDataInicio.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.txeDataInicio.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.txeDataInicio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txeDataInicio.HidePromptOnLeave = True
		Me.txeDataInicio.Location = New System.Drawing.Point(64, 20)
		Me.txeDataInicio.Mask = "##/##/####"
		Me.txeDataInicio.Name = "txeDataInicio"
		Me.txeDataInicio.ResetOnPrompt = False
		Me.txeDataInicio.ResetOnSpace = False
		Me.txeDataInicio.Size = New System.Drawing.Size(81, 20)
		Me.txeDataInicio.TabIndex = 11
		Me.txeDataInicio.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		'
		'txeDataFinal
		'
		Me.txeDataFinal.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.txeDataFinal.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.txeDataFinal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txeDataFinal.HidePromptOnLeave = True
		Me.txeDataFinal.Location = New System.Drawing.Point(64, 48)
		Me.txeDataFinal.Mask = "##/##/####"
		Me.txeDataFinal.Name = "txeDataFinal"
		Me.txeDataFinal.ResetOnPrompt = False
		Me.txeDataFinal.ResetOnSpace = False
		Me.txeDataFinal.Size = New System.Drawing.Size(81, 20)
		Me.txeDataFinal.TabIndex = 12
		Me.txeDataFinal.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		'
		'Label1
		'
		Me.Label1.Appearance = VBLibrary.VB6AppearanceConstants.vbFlat
		Me.Label1.AutoSize = True
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label1.Location = New System.Drawing.Point(32, 48)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(29, 13)
		Me.Label1.TabIndex = 14
		Me.Label1.Text = "Final"
		'
		'Label4
		'
		Me.Label4.Appearance = VBLibrary.VB6AppearanceConstants.vbFlat
		Me.Label4.AutoSize = True
		Me.Label4.BackColor = System.Drawing.SystemColors.Window
		Me.Label4.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label4.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label4.Location = New System.Drawing.Point(28, 20)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(34, 13)
		Me.Label4.TabIndex = 13
		Me.Label4.Text = "Início"
		'
		'Frame2
		'
		Me.Frame2.BackColor = System.Drawing.SystemColors.Control
		Me.Frame2.Controls.Add(Me.optOpc_003)
		Me.Frame2.Controls.Add(Me.optOpc_002)
		Me.Frame2.Controls.Add(Me.optOpc_001)
		Me.Frame2.Controls.Add(Me.optOpc_000)
		Me.Frame2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame2.Location = New System.Drawing.Point(24, 88)
		Me.Frame2.Name = "Frame2"
		Me.Frame2.Size = New System.Drawing.Size(213, 109)
		Me.Frame2.TabIndex = 4
		Me.Frame2.TabStop = False
		Me.Frame2.Text = "&Opções de Quebra"
		'
		'optOpc_003
		'
		Me.optOpc_003.BackColor = System.Drawing.SystemColors.Control
		Me.optOpc_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optOpc_003.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optOpc_003.Location = New System.Drawing.Point(16, 80)
		Me.optOpc_003.Name = "optOpc_003"
		Me.optOpc_003.Size = New System.Drawing.Size(140, 17)
		Me.optOpc_003.TabIndex = 8
		Me.optOpc_003.TabStop = True
		Me.optOpc_003.Text = "&Colaborador Corrente"
		Me.optOpc_003.UseVisualStyleBackColor = False
		'
		'optOpc_002
		'
		Me.optOpc_002.BackColor = System.Drawing.SystemColors.Control
		Me.optOpc_002.Checked = True
		Me.optOpc_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optOpc_002.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optOpc_002.Location = New System.Drawing.Point(16, 60)
		Me.optOpc_002.Name = "optOpc_002"
		Me.optOpc_002.Size = New System.Drawing.Size(104, 17)
		Me.optOpc_002.TabIndex = 7
		Me.optOpc_002.TabStop = True
		Me.optOpc_002.Text = "&Filial Corrente"
		Me.optOpc_002.UseVisualStyleBackColor = False
		'
		'optOpc_001
		'
		Me.optOpc_001.BackColor = System.Drawing.SystemColors.Control
		Me.optOpc_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optOpc_001.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optOpc_001.Location = New System.Drawing.Point(16, 40)
		Me.optOpc_001.Name = "optOpc_001"
		Me.optOpc_001.Size = New System.Drawing.Size(80, 17)
		Me.optOpc_001.TabIndex = 6
		Me.optOpc_001.TabStop = True
		Me.optOpc_001.Text = "&Empresa"
		Me.optOpc_001.UseVisualStyleBackColor = False
		'
		'optOpc_000
		'
		Me.optOpc_000.BackColor = System.Drawing.SystemColors.Control
		Me.optOpc_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optOpc_000.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optOpc_000.Location = New System.Drawing.Point(16, 20)
		Me.optOpc_000.Name = "optOpc_000"
		Me.optOpc_000.Size = New System.Drawing.Size(80, 17)
		Me.optOpc_000.TabIndex = 5
		Me.optOpc_000.TabStop = True
		Me.optOpc_000.Text = "&Geral"
		Me.ToolTip1.SetToolTip(Me.optOpc_000, " Busca todas as empresas.")
		Me.optOpc_000.UseVisualStyleBackColor = False
		'
		'chkInclRes
		'
		Me.chkInclRes.BackColor = System.Drawing.SystemColors.Control
		Me.chkInclRes.Checked = True
		Me.chkInclRes.CheckState = System.Windows.Forms.CheckState.Checked
		Me.chkInclRes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkInclRes.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkInclRes.Location = New System.Drawing.Point(24, 280)
		Me.chkInclRes.Name = "chkInclRes"
		Me.chkInclRes.Size = New System.Drawing.Size(211, 17)
		Me.chkInclRes.TabIndex = 3
		Me.chkInclRes.Text = "Inclui Colaboradores Rescindidos"
		Me.chkInclRes.UseVisualStyleBackColor = False
		'
		'Picture1
		'
		Me.Picture1.AutoSize = True
		Me.Picture1.BackColor = System.Drawing.SystemColors.Window
		Me.Picture1.BorderStyle = VBLibrary.VB6BorderStyleConstants.vbFixedSingle
		Me.Picture1.Controls.Add(Me.lblTitulo)
		Me.Picture1.Controls.Add(Me.Label96)
		Me.Picture1.Dock = System.Windows.Forms.DockStyle.Top
		Me.Picture1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture1.Location = New System.Drawing.Point(0, 0)
		Me.Picture1.Name = "Picture1"
		Me.Picture1.Size = New System.Drawing.Size(261, 49)
		Me.Picture1.TabIndex = 0
		'
		'lblTitulo
		'
		Me.lblTitulo.AutoSize = True
		Me.lblTitulo.BackColor = System.Drawing.SystemColors.Control
		Me.lblTitulo.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.lblTitulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblTitulo.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblTitulo.Location = New System.Drawing.Point(8, 4)
		Me.lblTitulo.Name = "lblTitulo"
		Me.lblTitulo.Size = New System.Drawing.Size(64, 13)
		Me.lblTitulo.TabIndex = 2
		Me.lblTitulo.Text = "Impressão"
		'
		'Label96
		'
		Me.Label96.AutoSize = True
		Me.Label96.BackColor = System.Drawing.SystemColors.Control
		Me.Label96.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label96.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label96.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label96.Location = New System.Drawing.Point(28, 24)
		Me.Label96.Name = "Label96"
		Me.Label96.Size = New System.Drawing.Size(186, 13)
		Me.Label96.TabIndex = 1
		Me.Label96.Text = "Emissão do Histórico de Substituições"
		'
		'CRTBAR1
		'
		Me.CRTBAR1.Align = VBLibrary.VBRUN.AlignConstants.vbAlignTop
		Me.CRTBAR1.BackColor = System.Drawing.SystemColors.Control
		Me.CRTBAR1.Dock = System.Windows.Forms.DockStyle.Top
		Me.CRTBAR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CRTBAR1.Location = New System.Drawing.Point(0, 49)
		Me.CRTBAR1.Name = "CRTBAR1"
		Me.CRTBAR1.Size = New System.Drawing.Size(261, 39)
		Me.CRTBAR1.TabIndex = 9
		'
		'fHstSubImp
		'
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
		Me.AutoSize = True
		Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
		Me.BorderStyle = VBLibrary.VBRUN.FormBorderStyleConstants.FixedSingle
		Me.ClientSize = New System.Drawing.Size(261, 309)
		Me.Controls.Add(Me.CRTBAR1)
		Me.Controls.Add(Me.Picture1)
		Me.Controls.Add(Me.Frame3)
		Me.Controls.Add(Me.Frame2)
		Me.Controls.Add(Me.chkInclRes)
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(152, 142)
		Me.MaxButton = False
		Me.MDIChild = True
		Me.MinButton = False
		Me.MinimizeBox = False
		Me.Name = "fHstSubImp"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "Histórico de Substituições"
		Me.Frame3.ResumeLayout(False)
		Me.Frame3.PerformLayout()
		Me.Frame2.ResumeLayout(False)
		CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.Picture1.ResumeLayout(False)
		Me.Picture1.PerformLayout()
		CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Public WithEvents Frame3 As VBLibrary.VB6Frame
	Public WithEvents txeDataInicio As VBLibrary.VB6MaskEdBox
	Public WithEvents txeDataFinal As VBLibrary.VB6MaskEdBox
	Public WithEvents Label1 As VBLibrary.VB6Label
	Public WithEvents Label4 As VBLibrary.VB6Label
	Public WithEvents Frame2 As VBLibrary.VB6Frame
	Public WithEvents optOpc_003 As VBLibrary.VB6OptionButton
	Public WithEvents optOpc_002 As VBLibrary.VB6OptionButton
	Public WithEvents optOpc_001 As VBLibrary.VB6OptionButton
	Public WithEvents optOpc_000 As VBLibrary.VB6OptionButton
	Public WithEvents chkInclRes As VBLibrary.VB6CheckBox
	Public WithEvents Picture1 As VBLibrary.VB6PictureBox
	Public WithEvents lblTitulo As VBLibrary.VB6Label
	Public WithEvents Label96 As VBLibrary.VB6Label
	Public WithEvents CRTBAR1 As CRToolBar80.CRTBAR
#End Region 
End Class
