<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fDirSind
  Inherits VBLibrary.VB6Form

  'Form overrides dispose to clean up the component list.
  <System.Diagnostics.DebuggerNonUserCode()> _
  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    Try
      If disposing AndAlso components IsNot Nothing Then
        components.Dispose()
      End If
    Finally
      MyBase.Dispose(disposing)
    End Try
  End Sub

  'Required by the Windows Form Designer
  Private components As System.ComponentModel.IContainer

  'NOTE: The following procedure is required by the Windows Form Designer
  'It can be modified using the Windows Form Designer.  
  'Do not modify it using the code editor.
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fDirSind))
    Me.Frame1 = New VBLibrary.VB6Frame()
    Me.optOrdem1_002 = New VBLibrary.VB6OptionButton()
    Me.optOrdem1_001 = New VBLibrary.VB6OptionButton()
    Me.optOrdem1_000 = New VBLibrary.VB6OptionButton()
    Me.Picture1 = New VBLibrary.VB6PictureBox()
    Me.Label3 = New VBLibrary.VB6Label()
    Me.Label4 = New VBLibrary.VB6Label()
    Me.CRTBAR1 = New CRToolBar80.CRTBAR()
    Me.GrDirSind = New VBLibrary.VB6MSFlexGrid()
    Me.Frame1.SuspendLayout()
    CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.Picture1.SuspendLayout()
    CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GrDirSind, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'Frame1
    '
    Me.Frame1.BackColor = System.Drawing.SystemColors.Control
    Me.Frame1.Controls.Add(Me.optOrdem1_002)
    Me.Frame1.Controls.Add(Me.optOrdem1_001)
    Me.Frame1.Controls.Add(Me.optOrdem1_000)
    Me.Frame1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Frame1.Location = New System.Drawing.Point(7, 494)
    Me.Frame1.Name = "Frame1"
    Me.Frame1.Size = New System.Drawing.Size(615, 47)
    Me.Frame1.TabIndex = 5
    Me.Frame1.TabStop = False
    Me.Frame1.Text = "Ordem de Exibição"
    '
    'optOrdem1_002
    '
    Me.optOrdem1_002.BackColor = System.Drawing.SystemColors.Control
    Me.optOrdem1_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.optOrdem1_002.ForeColor = System.Drawing.SystemColors.ControlText
    Me.optOrdem1_002.Location = New System.Drawing.Point(342, 20)
    Me.optOrdem1_002.Name = "optOrdem1_002"
    Me.optOrdem1_002.Size = New System.Drawing.Size(239, 17)
    Me.optOrdem1_002.TabIndex = 8
    Me.optOrdem1_002.TabStop = True
    Me.optOrdem1_002.Text = "Sindicato + Data de Inicio de Mandato"
    Me.optOrdem1_002.UseVisualStyleBackColor = False
    '
    'optOrdem1_001
    '
    Me.optOrdem1_001.BackColor = System.Drawing.SystemColors.Control
    Me.optOrdem1_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.optOrdem1_001.ForeColor = System.Drawing.SystemColors.ControlText
    Me.optOrdem1_001.Location = New System.Drawing.Point(163, 20)
    Me.optOrdem1_001.Name = "optOrdem1_001"
    Me.optOrdem1_001.Size = New System.Drawing.Size(170, 17)
    Me.optOrdem1_001.TabIndex = 7
    Me.optOrdem1_001.TabStop = True
    Me.optOrdem1_001.Text = "Sindicato + Matrícula"
    Me.optOrdem1_001.UseVisualStyleBackColor = False
    '
    'optOrdem1_000
    '
    Me.optOrdem1_000.BackColor = System.Drawing.SystemColors.Control
    Me.optOrdem1_000.Checked = True
    Me.optOrdem1_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.optOrdem1_000.ForeColor = System.Drawing.SystemColors.ControlText
    Me.optOrdem1_000.Location = New System.Drawing.Point(16, 20)
    Me.optOrdem1_000.Name = "optOrdem1_000"
    Me.optOrdem1_000.Size = New System.Drawing.Size(139, 17)
    Me.optOrdem1_000.TabIndex = 6
    Me.optOrdem1_000.TabStop = True
    Me.optOrdem1_000.Text = "Sindicato + Nome"
    Me.optOrdem1_000.UseVisualStyleBackColor = False
    '
    'Picture1
    '
    Me.Picture1.AutoRedraw = True
    Me.Picture1.AutoSize = True
    Me.Picture1.BackColor = System.Drawing.SystemColors.Window
    Me.Picture1.BorderStyle = VBLibrary.VB6BorderStyleConstants.vb6BSFixedSingle
    Me.Picture1.Controls.Add(Me.Label3)
    Me.Picture1.Controls.Add(Me.Label4)
    Me.Picture1.Dock = System.Windows.Forms.DockStyle.Top
    Me.Picture1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Picture1.Location = New System.Drawing.Point(0, 0)
    Me.Picture1.Name = "Picture1"
    Me.Picture1.Size = New System.Drawing.Size(630, 49)
    Me.Picture1.TabIndex = 1
    '
    'Label3
    '
    Me.Label3.AutoSize = True
    Me.Label3.BackColor = System.Drawing.SystemColors.Control
    Me.Label3.BackStyle = VBLibrary.VB6BackStyleConstants.vb6BSTransparent
    Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Label3.Location = New System.Drawing.Point(8, 4)
    Me.Label3.Name = "Label3"
    Me.Label3.Size = New System.Drawing.Size(191, 13)
    Me.Label3.TabIndex = 3
    Me.Label3.Text = "Cadastro de Dirigentes Sindicais"
    '
    'Label4
    '
    Me.Label4.AutoSize = True
    Me.Label4.BackColor = System.Drawing.SystemColors.Control
    Me.Label4.BackStyle = VBLibrary.VB6BackStyleConstants.vb6BSTransparent
    Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Label4.Location = New System.Drawing.Point(24, 24)
    Me.Label4.Name = "Label4"
    Me.Label4.Size = New System.Drawing.Size(235, 13)
    Me.Label4.TabIndex = 2
    Me.Label4.Text = "Manutenção do cadastro de dirigentes sindicais."
    '
    'CRTBAR1
    '
    Me.CRTBAR1.Align = VBLibrary.VBRUN.AlignConstants.vbAlignTop
    Me.CRTBAR1.BackColor = System.Drawing.SystemColors.Control
    Me.CRTBAR1.Dock = System.Windows.Forms.DockStyle.Top
    Me.CRTBAR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.CRTBAR1.Location = New System.Drawing.Point(0, 49)
    Me.CRTBAR1.Name = "CRTBAR1"
    Me.CRTBAR1.Size = New System.Drawing.Size(630, 39)
    Me.CRTBAR1.TabIndex = 4
    '
    'GrDirSind
    '
    Me.GrDirSind.AllowBigSelection = False
    Me.GrDirSind.Appearance = VBLibrary.MSFlexGridLib.AppearanceSettings.flexFlat
    Me.GrDirSind.BackColorBkg = System.Drawing.Color.Empty
    Me.GrDirSind.BackColorFixed = System.Drawing.Color.Empty
    Me.GrDirSind.BackColorSel = System.Drawing.Color.Empty
    Me.GrDirSind.BorderStyle = VBLibrary.MSFlexGridLib.BorderStyleSettings.flexBorderNone
    Me.GrDirSind.FixedCols = 0
    Me.GrDirSind.FixedRows = 2
    Me.GrDirSind.FocusRect = VBLibrary.MSFlexGridLib.FocusRectSettings.flexFocusNone
    Me.GrDirSind.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.GrDirSind.ForeColorFixed = System.Drawing.Color.Empty
    Me.GrDirSind.ForeColorSel = System.Drawing.Color.Empty
    Me.GrDirSind.FormatString = Nothing
    Me.GrDirSind.GridColor = System.Drawing.Color.Empty
    Me.GrDirSind.GridColorFixed = System.Drawing.Color.Empty
    Me.GrDirSind.GridLines = VBLibrary.MSFlexGridLib.GridLineSettings.flexGridNone
    Me.GrDirSind.GridLinesFixed = VBLibrary.MSFlexGridLib.GridLineSettings.flexGridNone
    Me.GrDirSind.GridLineWidth = 0
    Me.GrDirSind.HighLight = VBLibrary.MSFlexGridLib.HighLightSettings.flexHighlightNever
    Me.GrDirSind.Location = New System.Drawing.Point(6, 96)
    Me.GrDirSind.MergeCells = VBLibrary.MSFlexGridLib.MergeCellsSettings.flexMergeFree
    Me.GrDirSind.Name = "GrDirSind"
    Me.GrDirSind.Redraw = False
    Me.GrDirSind.Rows = 3
    Me.GrDirSind.SelectionMode = VBLibrary.MSFlexGridLib.SelectionModeSettings.flexSelectionByRow
    Me.GrDirSind.Size = New System.Drawing.Size(617, 394)
    Me.GrDirSind.TabIndex = 6
    '
    'fDirSind
    '
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
    Me.AutoSize = True
    Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
    Me.BorderStyle = VBLibrary.VBRUN.FormBorderStyleConstants.vbFixedSingle
    Me.ClientSize = New System.Drawing.Size(630, 546)
    Me.Controls.Add(Me.GrDirSind)
    Me.Controls.Add(Me.CRTBAR1)
    Me.Controls.Add(Me.Picture1)
    Me.Controls.Add(Me.Frame1)
    Me.HelpContextID = 40110000
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.Location = New System.Drawing.Point(138, 101)
    Me.MaxButton = False
    Me.MDIChild = True
    Me.MinButton = False
    Me.MinimizeBox = False
    Me.Name = "fDirSind"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
    Me.Tag = "4333000"
    Me.Text = "Cadastro de Dirigentes Sindicais"
    Me.Frame1.ResumeLayout(False)
    CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.Picture1.ResumeLayout(False)
    Me.Picture1.PerformLayout()
    CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GrDirSind, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Public WithEvents Frame1 As VBLibrary.VB6Frame
  Public WithEvents optOrdem1_002 As VBLibrary.VB6OptionButton
  Public WithEvents optOrdem1_001 As VBLibrary.VB6OptionButton
  Public WithEvents optOrdem1_000 As VBLibrary.VB6OptionButton
  Public WithEvents Picture1 As VBLibrary.VB6PictureBox
  Public WithEvents Label3 As VBLibrary.VB6Label
  Public WithEvents Label4 As VBLibrary.VB6Label
  Public WithEvents CRTBAR1 As CRToolBar80.CRTBAR
  Public WithEvents GrDirSind As VBLibrary.VB6MSFlexGrid
End Class
