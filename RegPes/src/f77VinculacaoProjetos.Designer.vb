<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f77VinculacaoProjetos
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		InitializeComponents()
	End Sub
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub InitializeComponents()
		MyBase.ObjectIsInitializing = True
		'This call is required by the Windows Form Designer.
		InitializeComponent()
		MyBase.ObjectIsInitializing = False
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		Try
			If Disposing AndAlso components IsNot Nothing Then
				components.Dispose()
			End If
		Finally
			MyBase.Dispose(Disposing)
		End Try
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f77VinculacaoProjetos))
        Me.Frame3 = New VBLibrary.VB6Frame
        Me.lblUltSituacao = New VBLibrary.VB6Label
        Me.Frame2 = New VBLibrary.VB6Frame
        Me.lblLotacao = New VBLibrary.VB6Label
        Me.Frame1 = New VBLibrary.VB6Frame
        Me.lblTime = New VBLibrary.VB6Label
        Me.lblMDO = New VBLibrary.VB6Label
        Me.CmdVinculacao = New VBLibrary.VB6CommandButton
        Me.ckhProjRelacionado = New VBLibrary.VB6CheckBox
        Me.txTotal = New VBLibrary.VB6TextBox
        Me.Picture1 = New VBLibrary.VB6PictureBox
        Me.Label1 = New VBLibrary.VB6Label
        Me.Label2 = New VBLibrary.VB6Label
        Me.CRMATR1 = New CRSelMat80.CRMATR
        Me.grCot = New VBLibrary.VB6MSFlexGrid
        Me.CRTBAR1 = New CRToolBar80.CRTBAR
        Me.txeCompetReferencia = New VBLibrary.VB6MaskEdBox
        Me.lblAvisoLotacao = New VBLibrary.VB6Label
        Me.Label4 = New VBLibrary.VB6Label
        Me.Label3 = New VBLibrary.VB6Label
        Me.Frame3.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.Frame1.SuspendLayout()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Picture1.SuspendLayout()
        CType(Me.CRMATR1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grCot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Frame3
        '
        Me.Frame3.BackColor = System.Drawing.SystemColors.Control
        Me.Frame3.Controls.Add(Me.lblUltSituacao)
        Me.Frame3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame3.Location = New System.Drawing.Point(627, 164)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.Size = New System.Drawing.Size(363, 41)
        Me.Frame3.TabIndex = 16
        Me.Frame3.TabStop = False
        '
        'lblUltSituacao
        '
        Me.lblUltSituacao.BackColor = System.Drawing.SystemColors.Control
        Me.lblUltSituacao.BorderStyle = VBLibrary.VB6BorderStyleConstants.vbFixedSingle
        Me.lblUltSituacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUltSituacao.ForeColor = System.Drawing.Color.Blue
        Me.lblUltSituacao.Location = New System.Drawing.Point(8, 16)
        Me.lblUltSituacao.Name = "lblUltSituacao"
        Me.lblUltSituacao.Size = New System.Drawing.Size(341, 17)
        Me.lblUltSituacao.TabIndex = 18
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.lblLotacao)
        Me.Frame2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(4, 164)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Size = New System.Drawing.Size(616, 41)
        Me.Frame2.TabIndex = 13
        Me.Frame2.TabStop = False
        '
        'lblLotacao
        '
        Me.lblLotacao.BackColor = System.Drawing.SystemColors.Control
        Me.lblLotacao.BorderStyle = VBLibrary.VB6BorderStyleConstants.vbFixedSingle
        Me.lblLotacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLotacao.ForeColor = System.Drawing.Color.Blue
        Me.lblLotacao.Location = New System.Drawing.Point(8, 16)
        Me.lblLotacao.Name = "lblLotacao"
        Me.lblLotacao.Size = New System.Drawing.Size(597, 17)
        Me.lblLotacao.TabIndex = 17
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.lblTime)
        Me.Frame1.Controls.Add(Me.lblMDO)
        Me.Frame1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(627, 92)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Size = New System.Drawing.Size(363, 72)
        Me.Frame1.TabIndex = 12
        Me.Frame1.TabStop = False
        '
        'lblTime
        '
        Me.lblTime.BackColor = System.Drawing.SystemColors.Control
        Me.lblTime.BorderStyle = VBLibrary.VB6BorderStyleConstants.vbFixedSingle
        Me.lblTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTime.ForeColor = System.Drawing.Color.Blue
        Me.lblTime.Location = New System.Drawing.Point(8, 44)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Size = New System.Drawing.Size(341, 17)
        Me.lblTime.TabIndex = 15
        '
        'lblMDO
        '
        Me.lblMDO.BackColor = System.Drawing.SystemColors.Control
        Me.lblMDO.BorderStyle = VBLibrary.VB6BorderStyleConstants.vbFixedSingle
        Me.lblMDO.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMDO.ForeColor = System.Drawing.Color.Blue
        Me.lblMDO.Location = New System.Drawing.Point(8, 16)
        Me.lblMDO.Name = "lblMDO"
        Me.lblMDO.Size = New System.Drawing.Size(341, 17)
        Me.lblMDO.TabIndex = 14
        '
        'CmdVinculacao
        '
        Me.CmdVinculacao.BackColor = System.Drawing.SystemColors.Control
        Me.CmdVinculacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdVinculacao.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdVinculacao.Location = New System.Drawing.Point(6, 484)
        Me.CmdVinculacao.Name = "CmdVinculacao"
        Me.CmdVinculacao.Size = New System.Drawing.Size(161, 22)
        Me.CmdVinculacao.TabIndex = 11
        Me.CmdVinculacao.Text = "Geração de Vinculação"
        Me.CmdVinculacao.UseVisualStyleBackColor = False
        '
        'ckhProjRelacionado
        '
        Me.ckhProjRelacionado.BackColor = System.Drawing.SystemColors.Control
        Me.ckhProjRelacionado.Checked = True
        Me.ckhProjRelacionado.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ckhProjRelacionado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckhProjRelacionado.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ckhProjRelacionado.Location = New System.Drawing.Point(618, 209)
        Me.ckhProjRelacionado.Name = "ckhProjRelacionado"
        Me.ckhProjRelacionado.Size = New System.Drawing.Size(371, 17)
        Me.ckhProjRelacionado.TabIndex = 10
        Me.ckhProjRelacionado.Text = "Exibe somente os projetos relacionados à competência de referência"
        Me.ckhProjRelacionado.UseVisualStyleBackColor = False
        '
        'txTotal
        '
        Me.txTotal.Enabled = False
        Me.txTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txTotal.Location = New System.Drawing.Point(912, 468)
        Me.txTotal.MaxLength = 9
        Me.txTotal.Name = "txTotal"
        Me.txTotal.Size = New System.Drawing.Size(73, 20)
        Me.txTotal.TabIndex = 9
        Me.txTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.SystemColors.Window
        Me.Picture1.BorderStyle = VBLibrary.VB6BorderStyleConstants.vbFixedSingle
        Me.Picture1.Controls.Add(Me.Label1)
        Me.Picture1.Controls.Add(Me.Label2)
        Me.Picture1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Picture1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(0, 0)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.Size = New System.Drawing.Size(999, 49)
        Me.Picture1.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(8, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(253, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Vinculação dos Colaboradores aos Projetos"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(32, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(393, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Rotina de vinculaçãos dos colaboradores aos projetos nos quais exercem função."
        '
        'CRMATR1
        '
        Me.CRMATR1.BackColor = System.Drawing.SystemColors.Control
        Me.CRMATR1.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.CRMATR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRMATR1.Location = New System.Drawing.Point(4, 92)
        Me.CRMATR1.MaximumSize = New System.Drawing.Size(694, 98)
        Me.CRMATR1.MinimumSize = New System.Drawing.Size(414, 76)
        Me.CRMATR1.Name = "CRMATR1"
        Me.CRMATR1.ScaleMode = VBLibrary.VBRUN.ScaleModeConstants.vbPixels
        Me.CRMATR1.Size = New System.Drawing.Size(617, 76)
        Me.CRMATR1.TabIndex = 1
        '
        'grCot
        '
        Me.grCot.AllowBigSelection = False
        Me.grCot.AllowUserResizing = VBLibrary.MSFlexGridLib.AllowUserResizeSettings.flexResizeColumns
        Me.grCot.Appearance = VBLibrary.MSFlexGridLib.AppearanceSettings.flexFlat
        Me.grCot.BackColor = System.Drawing.Color.White
        Me.grCot.BackColorBkg = System.Drawing.Color.Empty
        Me.grCot.BackColorFixed = System.Drawing.Color.Empty
        Me.grCot.BackColorSel = System.Drawing.Color.Empty
        Me.grCot.BorderStyle = VBLibrary.MSFlexGridLib.BorderStyleSettings.flexBorderNone
        Me.grCot.Cols = 15
        Me.grCot.Enabled = False
        Me.grCot.FixedCols = 0
        Me.grCot.FocusRect = VBLibrary.MSFlexGridLib.FocusRectSettings.flexFocusNone
        Me.grCot.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grCot.ForeColorFixed = System.Drawing.Color.Empty
        Me.grCot.ForeColorSel = System.Drawing.Color.Red
        Me.grCot.FormatString = Nothing
        Me.grCot.GridColor = System.Drawing.Color.Empty
        Me.grCot.GridColorFixed = System.Drawing.Color.Empty
        Me.grCot.GridLines = VBLibrary.MSFlexGridLib.GridLineSettings.flexGridNone
        Me.grCot.GridLinesFixed = VBLibrary.MSFlexGridLib.GridLineSettings.flexGridNone
        Me.grCot.GridLineWidth = 0
        Me.grCot.HighLight = VBLibrary.MSFlexGridLib.HighLightSettings.flexHighlightNever
        Me.grCot.Location = New System.Drawing.Point(8, 228)
        Me.grCot.Name = "grCot"
        Me.grCot.Redraw = False
        Me.grCot.SelectionMode = VBLibrary.MSFlexGridLib.SelectionModeSettings.flexSelectionByRow
        Me.grCot.Size = New System.Drawing.Size(984, 229)
        Me.grCot.TabIndex = 0
        '
        'CRTBAR1
        '
        Me.CRTBAR1.Align = VBLibrary.VBRUN.AlignConstants.vbAlignTop
        Me.CRTBAR1.BackColor = System.Drawing.SystemColors.Control
        Me.CRTBAR1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CRTBAR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRTBAR1.Location = New System.Drawing.Point(0, 49)
        Me.CRTBAR1.Name = "CRTBAR1"
        Me.CRTBAR1.Size = New System.Drawing.Size(999, 39)
        Me.CRTBAR1.TabIndex = 5
        '
        'txeCompetReferencia
        '
        Me.txeCompetReferencia.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
        Me.txeCompetReferencia.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeCompetReferencia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeCompetReferencia.HidePromptOnLeave = True
        Me.txeCompetReferencia.Location = New System.Drawing.Point(148, 206)
        Me.txeCompetReferencia.Mask = "####\/##"
        Me.txeCompetReferencia.Name = "txeCompetReferencia"
        Me.txeCompetReferencia.ResetOnPrompt = False
        Me.txeCompetReferencia.ResetOnSpace = False
        Me.txeCompetReferencia.Size = New System.Drawing.Size(69, 20)
        Me.txeCompetReferencia.TabIndex = 6
        Me.txeCompetReferencia.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'lblAvisoLotacao
        '
        Me.lblAvisoLotacao.Appearance = VBLibrary.VB6AppearanceConstants.vbAppearFlat
        Me.lblAvisoLotacao.AutoSize = True
        Me.lblAvisoLotacao.BackColor = System.Drawing.SystemColors.Window
        Me.lblAvisoLotacao.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.lblAvisoLotacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAvisoLotacao.ForeColor = System.Drawing.Color.Red
        Me.lblAvisoLotacao.Location = New System.Drawing.Point(4, 464)
        Me.lblAvisoLotacao.Name = "lblAvisoLotacao"
        Me.lblAvisoLotacao.Size = New System.Drawing.Size(644, 13)
        Me.lblAvisoLotacao.TabIndex = 19
        Me.lblAvisoLotacao.Text = "Código de lotação igual a ""XXXXXXXXXXXXXXXXX"" indica que será utilizada a lotação g" & _
            "ravada na ficha financeira para fins de rateio."
        '
        'Label4
        '
        Me.Label4.Appearance = VBLibrary.VB6AppearanceConstants.vbAppearFlat
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.SystemColors.Window
        Me.Label4.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label4.Location = New System.Drawing.Point(724, 471)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(183, 13)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Total referente à competência acima:"
        '
        'Label3
        '
        Me.Label3.Appearance = VBLibrary.VB6AppearanceConstants.vbAppearFlat
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.SystemColors.Window
        Me.Label3.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label3.Location = New System.Drawing.Point(5, 210)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(139, 13)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Competência de Referência"
        '
        'f77VinculacaoProjetos
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BorderStyle = VBLibrary.VBRUN.FormBorderStyleConstants.vbFixedSingle
        Me.ClientSize = New System.Drawing.Size(999, 512)
        Me.Controls.Add(Me.CRTBAR1)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.Frame3)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.CmdVinculacao)
        Me.Controls.Add(Me.ckhProjRelacionado)
        Me.Controls.Add(Me.txTotal)
        Me.Controls.Add(Me.CRMATR1)
        Me.Controls.Add(Me.grCot)
        Me.Controls.Add(Me.txeCompetReferencia)
        Me.Controls.Add(Me.lblAvisoLotacao)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(1, 74)
        Me.MaxButton = False
        Me.MDIChild = True
        Me.Name = "f77VinculacaoProjetos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Tag = "4333000"
        Me.Text = "Vinculação Colaboradores x Projetos"
        Me.Frame3.ResumeLayout(False)
        Me.Frame2.ResumeLayout(False)
        Me.Frame1.ResumeLayout(False)
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Picture1.ResumeLayout(False)
        Me.Picture1.PerformLayout()
        CType(Me.CRMATR1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grCot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents Frame3 As VBLibrary.VB6Frame
    Public WithEvents lblUltSituacao As VBLibrary.VB6Label
    Public WithEvents Frame2 As VBLibrary.VB6Frame
    Public WithEvents lblLotacao As VBLibrary.VB6Label
    Public WithEvents Frame1 As VBLibrary.VB6Frame
    Public WithEvents lblTime As VBLibrary.VB6Label
    Public WithEvents lblMDO As VBLibrary.VB6Label
    Public WithEvents CmdVinculacao As VBLibrary.VB6CommandButton
    Public WithEvents ckhProjRelacionado As VBLibrary.VB6CheckBox
    Public WithEvents txTotal As VBLibrary.VB6TextBox
    Public WithEvents Picture1 As VBLibrary.VB6PictureBox
    Public WithEvents Label2 As VBLibrary.VB6Label
    Public WithEvents Label1 As VBLibrary.VB6Label
    Public WithEvents CRMATR1 As CRSelMat80.CRMATR
    Public WithEvents grCot As VBLibrary.VB6MSFlexGrid
    Public WithEvents CRTBAR1 As CRToolBar80.CRTBAR
    Public WithEvents txeCompetReferencia As VBLibrary.VB6MaskEdBox
    Public WithEvents lblAvisoLotacao As VBLibrary.VB6Label
    Public WithEvents Label4 As VBLibrary.VB6Label
    Public WithEvents Label3 As VBLibrary.VB6Label
#End Region
End Class
