<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f77AlojamentoImprime
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponents()
	End Sub
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub InitializeComponents()
		MyBase.ObjectIsInitializing = True
		InitializeComponent()
		OpRel = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {OpRel_002, OpRel_001, OpRel_000})
		optOpc = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {optOpc_000, optOpc_001})
		MyBase.ObjectIsInitializing = False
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
	Public OpRel As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
	Public optOpc As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f77AlojamentoImprime))
        Me.Frame3 = New VBLibrary.VB6Frame
        Me.ChkExporta = New VBLibrary.VB6CheckBox
        Me.Frame4 = New VBLibrary.VB6Frame
        Me.MskFim = New VBLibrary.VB6MaskEdBox
        Me.MskInicio = New VBLibrary.VB6MaskEdBox
        Me.MskCompet = New VBLibrary.VB6MaskEdBox
        Me.Label3 = New VBLibrary.VB6Label
        Me.Label2 = New VBLibrary.VB6Label
        Me.Label1 = New VBLibrary.VB6Label
        Me.Frame2 = New VBLibrary.VB6Frame
        Me.OpRel_002 = New VBLibrary.VB6OptionButton
        Me.OpRel_001 = New VBLibrary.VB6OptionButton
        Me.OpRel_000 = New VBLibrary.VB6OptionButton
        Me.CMDialog1_old = New VBLibrary.VB6CommonDialog
        Me.Picture1 = New VBLibrary.VB6PictureBox
        Me.lblTitulo = New VBLibrary.VB6Label
        Me.Label12 = New VBLibrary.VB6Label
        Me.Frame1 = New VBLibrary.VB6Frame
        Me.optOpc_000 = New VBLibrary.VB6OptionButton
        Me.optOpc_001 = New VBLibrary.VB6OptionButton
        Me.CRTBAR1 = New CRToolBar80.CRTBAR
        Me.Frame3.SuspendLayout()
        Me.Frame4.SuspendLayout()
        Me.Frame2.SuspendLayout()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Picture1.SuspendLayout()
        Me.Frame1.SuspendLayout()
        CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Frame3
        '
        Me.Frame3.BackColor = System.Drawing.SystemColors.Control
        Me.Frame3.Controls.Add(Me.ChkExporta)
        Me.Frame3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame3.Location = New System.Drawing.Point(8, 360)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.Size = New System.Drawing.Size(261, 41)
        Me.Frame3.TabIndex = 18
        Me.Frame3.TabStop = False
        Me.Frame3.Text = "Exportação"
        '
        'ChkExporta
        '
        Me.ChkExporta.BackColor = System.Drawing.SystemColors.Control
        Me.ChkExporta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkExporta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ChkExporta.Location = New System.Drawing.Point(16, 18)
        Me.ChkExporta.Name = "ChkExporta"
        Me.ChkExporta.Size = New System.Drawing.Size(176, 17)
        Me.ChkExporta.TabIndex = 19
        Me.ChkExporta.Text = "Exporta para Arquivo"
        Me.ChkExporta.UseVisualStyleBackColor = False
        '
        'Frame4
        '
        Me.Frame4.BackColor = System.Drawing.SystemColors.Control
        Me.Frame4.Controls.Add(Me.MskFim)
        Me.Frame4.Controls.Add(Me.MskInicio)
        Me.Frame4.Controls.Add(Me.MskCompet)
        Me.Frame4.Controls.Add(Me.Label3)
        Me.Frame4.Controls.Add(Me.Label2)
        Me.Frame4.Controls.Add(Me.Label1)
        Me.Frame4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame4.Location = New System.Drawing.Point(8, 192)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.Size = New System.Drawing.Size(261, 89)
        Me.Frame4.TabIndex = 11
        Me.Frame4.TabStop = False
        Me.Frame4.Text = "Intervalo"
        '
        'MskFim
        '
        Me.MskFim.AllowPromptAsInput = False
        Me.MskFim.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
        Me.MskFim.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.MskFim.Enabled = False
        Me.MskFim.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MskFim.HidePromptOnLeave = True
        Me.MskFim.Location = New System.Drawing.Point(168, 24)
        Me.MskFim.Mask = "##/##/####"
        Me.MskFim.Name = "MskFim"
        Me.MskFim.ResetOnPrompt = False
        Me.MskFim.ResetOnSpace = False
        Me.MskFim.Size = New System.Drawing.Size(81, 20)
        Me.MskFim.TabIndex = 15
        Me.MskFim.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'MskInicio
        '
        Me.MskInicio.AllowPromptAsInput = False
        Me.MskInicio.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
        Me.MskInicio.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.MskInicio.Enabled = False
        Me.MskInicio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MskInicio.HidePromptOnLeave = True
        Me.MskInicio.Location = New System.Drawing.Point(48, 24)
        Me.MskInicio.Mask = "##/##/####"
        Me.MskInicio.Name = "MskInicio"
        Me.MskInicio.ResetOnPrompt = False
        Me.MskInicio.ResetOnSpace = False
        Me.MskInicio.Size = New System.Drawing.Size(81, 20)
        Me.MskInicio.TabIndex = 14
        Me.MskInicio.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'MskCompet
        '
        Me.MskCompet.AllowPromptAsInput = False
        Me.MskCompet.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
        Me.MskCompet.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.MskCompet.Enabled = False
        Me.MskCompet.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MskCompet.HidePromptOnLeave = True
        Me.MskCompet.Location = New System.Drawing.Point(88, 56)
        Me.MskCompet.Mask = "####\/##"
        Me.MskCompet.Name = "MskCompet"
        Me.MskCompet.ResetOnPrompt = False
        Me.MskCompet.ResetOnSpace = False
        Me.MskCompet.Size = New System.Drawing.Size(65, 20)
        Me.MskCompet.TabIndex = 16
        Me.MskCompet.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(15, 59)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(69, 13)
        Me.Label3.TabIndex = 17
        Me.Label3.Text = "Competência"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(141, 27)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(23, 13)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "Fim"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(10, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(34, 13)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "Início"
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.OpRel_002)
        Me.Frame2.Controls.Add(Me.OpRel_001)
        Me.Frame2.Controls.Add(Me.OpRel_000)
        Me.Frame2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(8, 88)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Size = New System.Drawing.Size(261, 97)
        Me.Frame2.TabIndex = 7
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "Relatório"
        '
        'OpRel_002
        '
        Me.OpRel_002.BackColor = System.Drawing.SystemColors.Control
        Me.OpRel_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpRel_002.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OpRel_002.Location = New System.Drawing.Point(16, 72)
        Me.OpRel_002.Name = "OpRel_002"
        Me.OpRel_002.Size = New System.Drawing.Size(161, 17)
        Me.OpRel_002.TabIndex = 10
        Me.OpRel_002.TabStop = True
        Me.OpRel_002.Text = "Controle Mensal de Alojados"
        Me.OpRel_002.UseVisualStyleBackColor = False
        '
        'OpRel_001
        '
        Me.OpRel_001.BackColor = System.Drawing.SystemColors.Control
        Me.OpRel_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpRel_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OpRel_001.Location = New System.Drawing.Point(16, 48)
        Me.OpRel_001.Name = "OpRel_001"
        Me.OpRel_001.Size = New System.Drawing.Size(129, 17)
        Me.OpRel_001.TabIndex = 9
        Me.OpRel_001.TabStop = True
        Me.OpRel_001.Text = "Quadro de Alojados"
        Me.OpRel_001.UseVisualStyleBackColor = False
        '
        'OpRel_000
        '
        Me.OpRel_000.BackColor = System.Drawing.SystemColors.Control
        Me.OpRel_000.Checked = True
        Me.OpRel_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpRel_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OpRel_000.Location = New System.Drawing.Point(16, 24)
        Me.OpRel_000.Name = "OpRel_000"
        Me.OpRel_000.Size = New System.Drawing.Size(113, 17)
        Me.OpRel_000.TabIndex = 8
        Me.OpRel_000.TabStop = True
        Me.OpRel_000.Text = "Quadro de Vagas"
        Me.OpRel_000.UseVisualStyleBackColor = False
        '
        'CMDialog1_old
        '
        Me.CMDialog1_old.ColorDialog = Nothing
        Me.CMDialog1_old.FontDialog = Nothing
        Me.CMDialog1_old.FontSize = 8.0!
        Me.CMDialog1_old.Name = "CMDialog1"
        Me.CMDialog1_old.Name6 = "CMDialog1"
        Me.CMDialog1_old.OpenFileDialog = Nothing
        Me.CMDialog1_old.ParentForm = Me
        Me.CMDialog1_old.PrintDialog = Nothing
        Me.CMDialog1_old.SaveFileDialog = Nothing
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.Color.White
        Me.Picture1.BorderStyle = VBLibrary.VB6BorderStyleConstants.vbFixedSingle
        Me.Picture1.Controls.Add(Me.lblTitulo)
        Me.Picture1.Controls.Add(Me.Label12)
        Me.Picture1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Picture1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(0, 0)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.Size = New System.Drawing.Size(277, 45)
        Me.Picture1.TabIndex = 3
        '
        'lblTitulo
        '
        Me.lblTitulo.AutoSize = True
        Me.lblTitulo.BackColor = System.Drawing.SystemColors.Control
        Me.lblTitulo.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.lblTitulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitulo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTitulo.Location = New System.Drawing.Point(12, 4)
        Me.lblTitulo.Name = "lblTitulo"
        Me.lblTitulo.Size = New System.Drawing.Size(64, 13)
        Me.lblTitulo.TabIndex = 4
        Me.lblTitulo.Text = "Impressão"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.SystemColors.Control
        Me.Label12.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(16, 24)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(179, 13)
        Me.Label12.TabIndex = 5
        Me.Label12.Text = "Emissão do Cadastro de Alojamento."
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.optOpc_000)
        Me.Frame1.Controls.Add(Me.optOpc_001)
        Me.Frame1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(8, 288)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Size = New System.Drawing.Size(261, 65)
        Me.Frame1.TabIndex = 0
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Opções"
        '
        'optOpc_000
        '
        Me.optOpc_000.BackColor = System.Drawing.SystemColors.Control
        Me.optOpc_000.Checked = True
        Me.optOpc_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optOpc_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optOpc_000.Location = New System.Drawing.Point(16, 18)
        Me.optOpc_000.Name = "optOpc_000"
        Me.optOpc_000.Size = New System.Drawing.Size(127, 17)
        Me.optOpc_000.TabIndex = 2
        Me.optOpc_000.TabStop = True
        Me.optOpc_000.Text = "Emissão Geral"
        Me.optOpc_000.UseVisualStyleBackColor = False
        '
        'optOpc_001
        '
        Me.optOpc_001.BackColor = System.Drawing.SystemColors.Control
        Me.optOpc_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optOpc_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optOpc_001.Location = New System.Drawing.Point(16, 42)
        Me.optOpc_001.Name = "optOpc_001"
        Me.optOpc_001.Size = New System.Drawing.Size(131, 17)
        Me.optOpc_001.TabIndex = 1
        Me.optOpc_001.TabStop = True
        Me.optOpc_001.Text = "Seleção Corrente"
        Me.optOpc_001.UseVisualStyleBackColor = False
        '
        'CRTBAR1
        '
        Me.CRTBAR1.Align = VBLibrary.VBRUN.AlignConstants.vbAlignTop
        Me.CRTBAR1.BackColor = System.Drawing.SystemColors.Control
        Me.CRTBAR1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CRTBAR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRTBAR1.Location = New System.Drawing.Point(0, 45)
        Me.CRTBAR1.Name = "CRTBAR1"
        Me.CRTBAR1.Size = New System.Drawing.Size(277, 39)
        Me.CRTBAR1.TabIndex = 6
        '
        'f77AlojamentoImprime
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BorderStyle = VBLibrary.VBRUN.FormBorderStyleConstants.vbFixedSingle
        Me.ClientSize = New System.Drawing.Size(277, 409)
        Me.Controls.Add(Me.CRTBAR1)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.Frame3)
        Me.Controls.Add(Me.Frame4)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.Frame1)
        Me.HelpContextID = 40112200
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(152, 142)
        Me.MaxButton = False
        Me.MDIChild = True
        Me.MinButton = False
        Me.MinimizeBox = False
        Me.Name = "f77AlojamentoImprime"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Impressão"
        Me.Frame3.ResumeLayout(False)
        Me.Frame4.ResumeLayout(False)
        Me.Frame4.PerformLayout()
        Me.Frame2.ResumeLayout(False)
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Picture1.ResumeLayout(False)
        Me.Picture1.PerformLayout()
        Me.Frame1.ResumeLayout(False)
        CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region
	Public WithEvents Frame3 As VBLibrary.VB6Frame
	Public WithEvents ChkExporta As VBLibrary.VB6CheckBox
	Public WithEvents Frame4 As VBLibrary.VB6Frame
	Public WithEvents MskFim As VBLibrary.VB6MaskEdBox
	Public WithEvents MskInicio As VBLibrary.VB6MaskEdBox
	Public WithEvents MskCompet As VBLibrary.VB6MaskEdBox
	Public WithEvents Label3 As VBLibrary.VB6Label
	Public WithEvents Label2 As VBLibrary.VB6Label
	Public WithEvents Label1 As VBLibrary.VB6Label
	Public WithEvents Frame2 As VBLibrary.VB6Frame
	Public WithEvents CMDialog1_old As VBLibrary.VB6CommonDialog
	Public WithEvents OpRel_002 As VBLibrary.VB6OptionButton
	Public WithEvents OpRel_001 As VBLibrary.VB6OptionButton
	Public WithEvents OpRel_000 As VBLibrary.VB6OptionButton
	Public WithEvents Picture1 As VBLibrary.VB6PictureBox
	Public WithEvents Label12 As VBLibrary.VB6Label
	Public WithEvents lblTitulo As VBLibrary.VB6Label
	Public WithEvents Frame1 As VBLibrary.VB6Frame
	Public WithEvents optOpc_000 As VBLibrary.VB6OptionButton
	Public WithEvents optOpc_001 As VBLibrary.VB6OptionButton
	Public WithEvents CRTBAR1 As CRToolBar80.CRTBAR
End Class
