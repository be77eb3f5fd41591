Imports VBLibrary

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f76DisciplinaMotPunicao
#Region "Windows Form Designer generated code "
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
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
	Public optClasse As VB6ControlArray(Of VB6OptionButton)
    Public WithEvents Picture1 As VB6PictureBox
    Public WithEvents Label5 As VB6Label
    Public WithEvents Label4 As VB6Label
    Public WithEvents CRTBAR1 As CRToolBar80.CRTBAR
    Public WithEvents frEdicao As VB6Frame
    Public WithEvents Frame1 As VB6Frame
    Public WithEvents optClasse_002 As VB6OptionButton
    Public WithEvents optClasse_001 As VB6OptionButton
    Public WithEvents optClasse_000 As VB6OptionButton
    Public WithEvents txNroPontos As VB6TextBox
    Public WithEvents txDenom As VB6TextBox
    Public WithEvents txMotivo As VB6TextBox
    Public WithEvents Label2 As VB6Label
    Public WithEvents Label1 As VB6Label
    Public WithEvents Label3 As VB6Label
    Public WithEvents grMot As VB6MSFlexGrid
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f76DisciplinaMotPunicao))
        Me.Picture1 = New VB6PictureBox
        Me.Label4 = New VB6Label
        Me.Label5 = New VB6Label
        Me.CRTBAR1 = New CRToolBar80.CRTBAR
        Me.frEdicao = New VB6Frame
        Me.Frame1 = New VB6Frame
        Me.optClasse_002 = New VB6OptionButton
        Me.optClasse_001 = New VB6OptionButton
        Me.optClasse_000 = New VB6OptionButton
        Me.txNroPontos = New VB6TextBox
        Me.txDenom = New VB6TextBox
        Me.txMotivo = New VB6TextBox
        Me.Label2 = New VB6Label
        Me.Label1 = New VB6Label
        Me.Label3 = New VB6Label
        Me.grMot = New VB6MSFlexGrid
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Picture1.SuspendLayout()
        CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frEdicao.SuspendLayout()
        Me.Frame1.SuspendLayout()
        CType(Me.grMot, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.SystemColors.Window
        Me.Picture1.BorderStyle = VB6BorderStyleConstants.FixedSingle
        Me.Picture1.Controls.Add(Me.Label4)
        Me.Picture1.Controls.Add(Me.Label5)
        Me.Picture1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Picture1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(0, 0)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.Size = New System.Drawing.Size(526, 49)
        Me.Picture1.TabIndex = 13
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.BackStyle = VB6BackStyleConstants.VB6Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(12, 4)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(217, 13)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "Motivos de Ocorrências Disciplinares"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.BackStyle = VB6BackStyleConstants.VB6Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(36, 24)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(248, 13)
        Me.Label5.TabIndex = 15
        Me.Label5.Text = "Cadastro de motivos para ocorrências disciplinares."
        '
        'CRTBAR1
        '
        Me.CRTBAR1.Align = VBRUN.AlignConstants.vbAlignTop
        Me.CRTBAR1.BackColor = System.Drawing.SystemColors.Control
        Me.CRTBAR1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CRTBAR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRTBAR1.Location = New System.Drawing.Point(0, 49)
        Me.CRTBAR1.Name = "CRTBAR1"
        Me.CRTBAR1.Size = New System.Drawing.Size(526, 39)
        Me.CRTBAR1.TabIndex = 7
        '
        'frEdicao
        '
        Me.frEdicao.BackColor = System.Drawing.SystemColors.Control
        Me.frEdicao.Controls.Add(Me.Frame1)
        Me.frEdicao.Controls.Add(Me.txNroPontos)
        Me.frEdicao.Controls.Add(Me.txDenom)
        Me.frEdicao.Controls.Add(Me.txMotivo)
        Me.frEdicao.Controls.Add(Me.Label2)
        Me.frEdicao.Controls.Add(Me.Label1)
        Me.frEdicao.Controls.Add(Me.Label3)
        Me.frEdicao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frEdicao.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frEdicao.Location = New System.Drawing.Point(44, 116)
        Me.frEdicao.Name = "frEdicao"
        Me.frEdicao.Size = New System.Drawing.Size(445, 137)
        Me.frEdicao.TabIndex = 8
        Me.frEdicao.TabStop = False
        Me.frEdicao.Text = "<>"
        Me.frEdicao.Visible = False
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.optClasse_002)
        Me.Frame1.Controls.Add(Me.optClasse_001)
        Me.Frame1.Controls.Add(Me.optClasse_000)
        Me.Frame1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(184, 76)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Size = New System.Drawing.Size(237, 45)
        Me.Frame1.TabIndex = 12
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Classificacao"
        '
        'optClasse_002
        '
        Me.optClasse_002.BackColor = System.Drawing.SystemColors.Control
        Me.optClasse_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optClasse_002.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optClasse_002.Location = New System.Drawing.Point(160, 20)
        Me.optClasse_002.Name = "optClasse_002"
        Me.optClasse_002.Size = New System.Drawing.Size(68, 17)
        Me.optClasse_002.TabIndex = 6
        Me.optClasse_002.TabStop = True
        Me.optClasse_002.Text = "Grave"
        Me.optClasse_002.UseVisualStyleBackColor = False
        '
        'optClasse_001
        '
        Me.optClasse_001.BackColor = System.Drawing.SystemColors.Control
        Me.optClasse_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optClasse_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optClasse_001.Location = New System.Drawing.Point(84, 20)
        Me.optClasse_001.Name = "optClasse_001"
        Me.optClasse_001.Size = New System.Drawing.Size(68, 17)
        Me.optClasse_001.TabIndex = 5
        Me.optClasse_001.TabStop = True
        Me.optClasse_001.Text = "Médio"
        Me.optClasse_001.UseVisualStyleBackColor = False
        '
        'optClasse_000
        '
        Me.optClasse_000.BackColor = System.Drawing.SystemColors.Control
        Me.optClasse_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optClasse_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optClasse_000.Location = New System.Drawing.Point(12, 20)
        Me.optClasse_000.Name = "optClasse_000"
        Me.optClasse_000.Size = New System.Drawing.Size(60, 17)
        Me.optClasse_000.TabIndex = 4
        Me.optClasse_000.TabStop = True
        Me.optClasse_000.Text = "Leve"
        Me.optClasse_000.UseVisualStyleBackColor = False
        '
        'txNroPontos
        '
        Me.txNroPontos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txNroPontos.Location = New System.Drawing.Point(92, 84)
        Me.txNroPontos.MaxLength = 4
        Me.txNroPontos.Multiline = True
        Me.txNroPontos.Name = "txNroPontos"
        Me.txNroPontos.Size = New System.Drawing.Size(77, 19)
        Me.txNroPontos.TabIndex = 3
        Me.txNroPontos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txDenom
        '
        Me.txDenom.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txDenom.Location = New System.Drawing.Point(92, 52)
        Me.txDenom.MaxLength = 70
        Me.txDenom.Name = "txDenom"
        Me.txDenom.Size = New System.Drawing.Size(329, 20)
        Me.txDenom.TabIndex = 2
        '
        'txMotivo
        '
        Me.txMotivo.Enabled = False
        Me.txMotivo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txMotivo.Location = New System.Drawing.Point(92, 20)
        Me.txMotivo.MaxLength = 8
        Me.txMotivo.Name = "txMotivo"
        Me.txMotivo.Size = New System.Drawing.Size(80, 20)
        Me.txMotivo.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(10, 87)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(78, 13)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "Nro. de Pontos"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(15, 55)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(73, 13)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Denominação"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.BackStyle = VB6BackStyleConstants.VB6Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(49, 23)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(39, 13)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "Motivo"
        '
        'grMot
        '
        Me.grMot.AllowBigSelection = False
        Me.grMot.AllowUserResizing = MSFlexGridLib.AllowUserResizeSettings.flexResizeColumns
        Me.grMot.Appearance = MSFlexGridLib.AppearanceSettings.flexFlat
        Me.grMot.BackColorBkg = System.Drawing.Color.Empty
        Me.grMot.BackColorFixed = System.Drawing.Color.Empty
        Me.grMot.BackColorSel = System.Drawing.Color.Empty
        Me.grMot.BorderStyle = MSFlexGridLib.BorderStyleSettings.flexBorderNone
        Me.grMot.FixedCols = 0
        Me.grMot.FocusRect = MSFlexGridLib.FocusRectSettings.flexFocusNone
        Me.grMot.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grMot.ForeColorFixed = System.Drawing.Color.Empty
        Me.grMot.ForeColorSel = System.Drawing.Color.Red
        Me.grMot.FormatString = Nothing
        Me.grMot.GridColor = System.Drawing.Color.Empty
        Me.grMot.GridColorFixed = System.Drawing.Color.Empty
        Me.grMot.GridLines = MSFlexGridLib.GridLineSettings.flexGridNone
        Me.grMot.GridLinesFixed = MSFlexGridLib.GridLineSettings.flexGridNone
        Me.grMot.GridLineWidth = CType(0, Short)
        Me.grMot.HighLight = MSFlexGridLib.HighLightSettings.flexHighlightNever
        Me.grMot.Location = New System.Drawing.Point(4, 92)
        Me.grMot.Name = "grMot"
        Me.grMot.Redraw = False
        Me.grMot.ScrollBars = MSFlexGridLib.ScrollBarsSettings.flexScrollBarVertical
        Me.grMot.SelectionMode = MSFlexGridLib.SelectionModeSettings.flexSelectionByRow
        Me.grMot.Size = New System.Drawing.Size(517, 197)
        Me.grMot.TabIndex = 0
        '
        'f76DisciplinaMotPunicao
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BorderStyle = VBRUN.FormBorderStyleConstants.vbFixedSingle
        Me.ClientSize = New System.Drawing.Size(526, 297)
        Me.Controls.Add(Me.CRTBAR1)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.frEdicao)
        Me.Controls.Add(Me.grMot)
        Me.HelpContextID = 40111000
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(0, 4)
        Me.MaxButton = False
        Me.MDIChild = True
        Me.MinButton = False
        Me.MinimizeBox = False
        Me.Name = "f76DisciplinaMotPunicao"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Cadastros"
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Picture1.ResumeLayout(False)
        Me.Picture1.PerformLayout()
        CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.frEdicao.ResumeLayout(False)
        Me.frEdicao.PerformLayout()
        Me.Frame1.ResumeLayout(False)
        CType(Me.grMot, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region 
End Class
