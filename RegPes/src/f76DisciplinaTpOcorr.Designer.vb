<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f76DisciplinaTpOcorr
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponents()
    End Sub
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub InitializeComponents()
        MyBase.ObjectIsInitializing = True
        InitializeComponent()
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
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    Public WithEvents Picture1 As VBLibrary.VB6PictureBox
    Public WithEvents Label4 As VBLibrary.VB6Label
    Public WithEvents Label5 As VBLibrary.VB6Label
    Public WithEvents CRTBAR1 As CRToolBar80.CRTBAR
    Public WithEvents frEdicao As VBLibrary.VB6Frame
	Public WithEvents Frame1 As VBLibrary.VB6Frame
	Public WithEvents chkESIntegraESocial As VBLibrary.VB6CheckBox
	Public WithEvents chkSuspensao As VBLibrary.VB6CheckBox
	Public WithEvents txTipo As VBLibrary.VB6TextBox
	Public WithEvents txDenom As VBLibrary.VB6TextBox
	Public WithEvents Label3 As VBLibrary.VB6Label
	Public WithEvents Label1 As VBLibrary.VB6Label
	Public WithEvents grTipo As VBLibrary.VB6MSFlexGrid
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f76DisciplinaTpOcorr))
        Me.Picture1 = New VBLibrary.VB6PictureBox
        Me.Label4 = New VBLibrary.VB6Label
        Me.Label5 = New VBLibrary.VB6Label
        Me.CRTBAR1 = New CRToolBar80.CRTBAR
        Me.frEdicao = New VBLibrary.VB6Frame
        Me.Frame1 = New VBLibrary.VB6Frame
        Me.chkESIntegraESocial = New VBLibrary.VB6CheckBox
        Me.chkSuspensao = New VBLibrary.VB6CheckBox
        Me.txTipo = New VBLibrary.VB6TextBox
        Me.txDenom = New VBLibrary.VB6TextBox
        Me.Label3 = New VBLibrary.VB6Label
        Me.Label1 = New VBLibrary.VB6Label
        Me.grTipo = New VBLibrary.VB6MSFlexGrid
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Picture1.SuspendLayout()
        CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frEdicao.SuspendLayout()
        Me.Frame1.SuspendLayout()
        CType(Me.grTipo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'Picture1
        Me.Picture1.BackColor = System.Drawing.SystemColors.Window
        Me.Picture1.BorderStyle = VBLibrary.VB6BorderStyleConstants.vbBSThin
        Me.Picture1.Controls.Add(Me.Label4)
        Me.Picture1.Controls.Add(Me.Label5)
        Me.Picture1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Picture1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(0, 0)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.Size = New System.Drawing.Size(636, 49)
        Me.Picture1.TabIndex = 7
        'Label4
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(12, 4)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(204, 13)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Tipos de Ocorrências Disciplinares"
        'Label5
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(36, 24)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(225, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Cadastro de tipos de ocorrências disciplinares."
        'CRTBAR1
        Me.CRTBAR1.Align = VBLibrary.VBRUN.AlignConstants.vbAlignTop
        Me.CRTBAR1.BackColor = System.Drawing.SystemColors.Control
        Me.CRTBAR1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CRTBAR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRTBAR1.Location = New System.Drawing.Point(0, 49)
        Me.CRTBAR1.Name = "CRTBAR1"
        Me.CRTBAR1.Size = New System.Drawing.Size(636, 39)
        Me.CRTBAR1.TabIndex = 6
        'frEdicao
        Me.frEdicao.BackColor = System.Drawing.SystemColors.Control
        Me.frEdicao.Controls.Add(Me.Frame1)
        Me.frEdicao.Controls.Add(Me.txTipo)
        Me.frEdicao.Controls.Add(Me.txDenom)
        Me.frEdicao.Controls.Add(Me.Label3)
        Me.frEdicao.Controls.Add(Me.Label1)
        Me.frEdicao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frEdicao.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frEdicao.Location = New System.Drawing.Point(64, 124)
        Me.frEdicao.Name = "frEdicao"
        Me.frEdicao.Size = New System.Drawing.Size(445, 129)
        Me.frEdicao.TabIndex = 3
        Me.frEdicao.TabStop = False
        Me.frEdicao.Text = "<>"
        Me.frEdicao.Visible = False
        'Frame1
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.chkESIntegraESocial)
        Me.Frame1.Controls.Add(Me.chkSuspensao)
        Me.Frame1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(92, 76)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Size = New System.Drawing.Size(333, 33)
        Me.Frame1.TabIndex = 10
        Me.Frame1.TabStop = False
        'chkESIntegraESocial
        Me.chkESIntegraESocial.BackColor = System.Drawing.SystemColors.Control
        Me.chkESIntegraESocial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkESIntegraESocial.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkESIntegraESocial.Location = New System.Drawing.Point(208, 12)
        Me.chkESIntegraESocial.Name = "chkESIntegraESocial"
        Me.chkESIntegraESocial.Size = New System.Drawing.Size(107, 17)
        Me.chkESIntegraESocial.TabIndex = 12
        Me.chkESIntegraESocial.Text = "Integra eSocial"
        Me.chkESIntegraESocial.UseVisualStyleBackColor = False
        'chkSuspensao
        Me.chkSuspensao.BackColor = System.Drawing.SystemColors.Control
        Me.chkSuspensao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSuspensao.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkSuspensao.Location = New System.Drawing.Point(8, 12)
        Me.chkSuspensao.Name = "chkSuspensao"
        Me.chkSuspensao.Size = New System.Drawing.Size(181, 17)
        Me.chkSuspensao.TabIndex = 11
        Me.chkSuspensao.Text = "Gera suspensão das atividades"
        Me.chkSuspensao.UseVisualStyleBackColor = False
        'txTipo
        Me.txTipo.Enabled = False
        Me.txTipo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txTipo.Location = New System.Drawing.Point(92, 20)
        Me.txTipo.MaxLength = 8
        Me.txTipo.Name = "txTipo"
        Me.txTipo.Size = New System.Drawing.Size(80, 20)
        Me.txTipo.TabIndex = 0
        'txDenom
        Me.txDenom.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txDenom.Location = New System.Drawing.Point(92, 52)
        Me.txDenom.MaxLength = 70
        Me.txDenom.Name = "txDenom"
        Me.txDenom.Size = New System.Drawing.Size(329, 20)
        Me.txDenom.TabIndex = 1
        'Label3
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(48, 23)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(40, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Código"
        'Label1
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(16, 55)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(73, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Denominação"
        'grTipo
        Me.grTipo.AllowBigSelection = False
        Me.grTipo.AllowUserResizing = VBLibrary.MSFlexGridLib.AllowUserResizeSettings.flexResizeColumns
        Me.grTipo.Appearance = VBLibrary.MSFlexGridLib.AppearanceSettings.flexFlat
        Me.grTipo.BackColorBkg = System.Drawing.Color.Empty
        Me.grTipo.BackColorFixed = System.Drawing.Color.Empty
        Me.grTipo.BackColorSel = System.Drawing.Color.Empty
        Me.grTipo.BorderStyle = VBLibrary.MSFlexGridLib.BorderStyleSettings.flexBorderNone
        Me.grTipo.FixedCols = 0
        Me.grTipo.FocusRect = VBLibrary.MSFlexGridLib.FocusRectSettings.flexFocusNone
        Me.grTipo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grTipo.ForeColorFixed = System.Drawing.Color.Empty
        Me.grTipo.ForeColorSel = System.Drawing.Color.Red
        Me.grTipo.FormatString = Nothing
        Me.grTipo.GridColor = System.Drawing.Color.Empty
        Me.grTipo.GridColorFixed = System.Drawing.Color.Empty
        Me.grTipo.GridLines = VBLibrary.MSFlexGridLib.GridLineSettings.flexGridNone
        Me.grTipo.GridLinesFixed = VBLibrary.MSFlexGridLib.GridLineSettings.flexGridNone
        Me.grTipo.GridLineWidth = CType(0, Short)
        Me.grTipo.HighLight = VBLibrary.MSFlexGridLib.HighLightSettings.flexHighlightNever
        Me.grTipo.Location = New System.Drawing.Point(4, 92)
        Me.grTipo.Name = "grTipo"
        Me.grTipo.Redraw = False
        Me.grTipo.ScrollBars = VBLibrary.MSFlexGridLib.ScrollBarsSettings.flexScrollBarVertical
        Me.grTipo.SelectionMode = VBLibrary.MSFlexGridLib.SelectionModeSettings.flexSelectionByRow
        Me.grTipo.Size = New System.Drawing.Size(627, 221)
        Me.grTipo.TabIndex = 2
        'f76DisciplinaTpOcorr
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BorderStyle = VBLibrary.VBRUN.FormBorderStyleConstants.FixedSingle
        Me.ClientSize = New System.Drawing.Size(636, 320)
        Me.Controls.Add(Me.CRTBAR1)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.frEdicao)
        Me.Controls.Add(Me.grTipo)
        Me.HelpContextID = 40109000
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(0, 4)
        Me.MaxButton = False
        Me.MDIChild = True
        Me.MinButton = False
        Me.MinimizeBox = False
        Me.Name = "f76DisciplinaTpOcorr"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Cadastros"
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Picture1.ResumeLayout(False)
        Me.Picture1.PerformLayout()
        CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.frEdicao.ResumeLayout(False)
        Me.frEdicao.PerformLayout()
        Me.Frame1.ResumeLayout(False)
        CType(Me.grTipo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region 
End Class
