<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f76EstrutExtCadastro
    Inherits VBLibrary.VB6Form

    'Descartar substituições de formulário para limpar a lista de componentes.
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

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f76EstrutExtCadastro))
    Me.Picture1 = New VBLibrary.VB6PictureBox()
    Me.Label1 = New VBLibrary.VB6Label()
    Me.Label2 = New VBLibrary.VB6Label()
    Me.grCot = New VBLibrary.VB6MSFlexGrid()
    Me.cmdVincTpPess = New VBLibrary.VB6CommandButton()
    Me.CRTBAR1 = New CRToolBar80.CRTBAR()
    CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.Picture1.SuspendLayout()
    CType(Me.grCot, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'Picture1
    '
    Me.Picture1.BackColor = System.Drawing.SystemColors.Window
    Me.Picture1.BorderStyle = VBLibrary.VB6BorderStyleConstants.Solid
    Me.Picture1.Controls.Add(Me.Label1)
    Me.Picture1.Controls.Add(Me.Label2)
    Me.Picture1.Dock = System.Windows.Forms.DockStyle.Top
    Me.Picture1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Picture1.Location = New System.Drawing.Point(0, 0)
    Me.Picture1.Name = "Picture1"
    Me.Picture1.Size = New System.Drawing.Size(572, 49)
    Me.Picture1.TabIndex = 3
    '
    'Label1
    '
    Me.Label1.AutoSize = True
    Me.Label1.BackColor = System.Drawing.SystemColors.Control
    Me.Label1.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
    Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Label1.Location = New System.Drawing.Point(8, 4)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(197, 13)
    Me.Label1.TabIndex = 5
    Me.Label1.Text = "Campos de Extensão do Cadastro"
    '
    'Label2
    '
    Me.Label2.AutoSize = True
    Me.Label2.BackColor = System.Drawing.SystemColors.Control
    Me.Label2.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
    Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Label2.Location = New System.Drawing.Point(32, 24)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New System.Drawing.Size(397, 13)
    Me.Label2.TabIndex = 4
    Me.Label2.Text = "Estrutura dos Campos de Extensão do Cadastro de Pessoal definidos pelo Usuário."
    '
    'grCot
    '
    Me.grCot.AllowBigSelection = False
    Me.grCot.AllowUserResizing = VBLibrary.MSFlexGridLib.AllowUserResizeSettings.flexResizeColumns
    Me.grCot.Appearance = VBLibrary.MSFlexGridLib.AppearanceSettings.flexFlat
    Me.grCot.BackColor = System.Drawing.Color.White
    Me.grCot.BackColorBkg = System.Drawing.Color.Empty
    Me.grCot.BackColorFixed = System.Drawing.Color.Empty
    Me.grCot.BackColorSel = System.Drawing.Color.Silver
    Me.grCot.BorderStyle = VBLibrary.MSFlexGridLib.BorderStyleSettings.flexBorderNone
    Me.grCot.Cols = 5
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
    Me.grCot.GridLineWidth = CType(0, Short)
    Me.grCot.HighLight = VBLibrary.MSFlexGridLib.HighLightSettings.flexHighlightNever
    Me.grCot.Location = New System.Drawing.Point(4, 92)
    Me.grCot.Name = "grCot"
    Me.grCot.Redraw = False
    Me.grCot.ScrollBars = VBLibrary.MSFlexGridLib.ScrollBarsSettings.flexScrollBarVertical
    Me.grCot.SelectionMode = VBLibrary.MSFlexGridLib.SelectionModeSettings.flexSelectionByRow
    Me.grCot.Size = New System.Drawing.Size(561, 233)
    Me.grCot.TabIndex = 1
    '
    'cmdVincTpPess
    '
    Me.cmdVincTpPess.BackColor = System.Drawing.SystemColors.Control
    Me.cmdVincTpPess.Enabled = False
    Me.cmdVincTpPess.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.cmdVincTpPess.ForeColor = System.Drawing.SystemColors.ControlText
    Me.cmdVincTpPess.Location = New System.Drawing.Point(396, 336)
    Me.cmdVincTpPess.Name = "cmdVincTpPess"
    Me.cmdVincTpPess.Size = New System.Drawing.Size(169, 22)
    Me.cmdVincTpPess.TabIndex = 0
    Me.cmdVincTpPess.Text = "Vinculação Tipos de Pessoa"
    Me.cmdVincTpPess.UseVisualStyleBackColor = False
    '
    'CRTBAR1
    '
    Me.CRTBAR1.Align = VBLibrary.VBRUN.AlignConstants.vbAlignTop
    Me.CRTBAR1.BackColor = System.Drawing.SystemColors.Control
    Me.CRTBAR1.Dock = System.Windows.Forms.DockStyle.Top
    Me.CRTBAR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.CRTBAR1.Location = New System.Drawing.Point(0, 49)
    Me.CRTBAR1.Name = "CRTBAR1"
    Me.CRTBAR1.Size = New System.Drawing.Size(572, 39)
    Me.CRTBAR1.TabIndex = 2
    '
    'f76EstrutExtCadastro
    '
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
    Me.AutoSize = True
    Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
    Me.BorderStyle = VBLibrary.VBRUN.FormBorderStyleConstants.vbFixedSingle
    Me.ClientSize = New System.Drawing.Size(572, 369)
    Me.Controls.Add(Me.CRTBAR1)
    Me.Controls.Add(Me.Picture1)
    Me.Controls.Add(Me.grCot)
    Me.Controls.Add(Me.cmdVincTpPess)
    Me.HelpContextID = 40102000
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.Location = New System.Drawing.Point(101, 76)
    Me.MaxButton = False
    Me.MDIChild = True
    Me.Name = "f76EstrutExtCadastro"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
    Me.Tag = "1306000"
    Me.Text = "Estruturas"
    CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.Picture1.ResumeLayout(False)
    Me.Picture1.PerformLayout()
    CType(Me.grCot, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

    End Sub
    Public WithEvents Picture1 As VBLibrary.VB6PictureBox
    Public WithEvents Label1 As VBLibrary.VB6Label
    Public WithEvents Label2 As VBLibrary.VB6Label
    Public WithEvents grCot As VBLibrary.VB6MSFlexGrid
    Public WithEvents cmdVincTpPess As VBLibrary.VB6CommandButton
    Public WithEvents CRTBAR1 As CRToolBar80.CRTBAR
End Class
