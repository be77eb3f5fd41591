Imports VBLibrary

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F77Alojamento
#Region "Windows Form Designer generated code "
    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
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
    Public OpTipo As VB6ControlArray(Of VB6OptionButton)
    Public WithEvents Frame1 As VB6Frame
    Public WithEvents OpTipo_001 As VB6OptionButton
    Public WithEvents OpTipo_000 As VB6OptionButton
    Public WithEvents frame As VB6Frame
    Public WithEvents TxVagas As VB6TextBox
    Public WithEvents TxVagasOcup As VB6TextBox
    Public WithEvents TxVagasDisp As VB6TextBox
    Public WithEvents a As VB6Label
    Public WithEvents sb As VB6Label
    Public WithEvents b As VB6Label
    Public WithEvents SSTab1 As VB6SSTab
    Public WithEvents SSTab1_TabPage0 As System.Windows.Forms.TabPage
    Public WithEvents Grid As VB6MSFlexGrid
    Public WithEvents SSTab1_TabPage1 As System.Windows.Forms.TabPage
    Public WithEvents Label1 As VB6Label
    Public WithEvents Label2 As VB6Label
    Public WithEvents Label3 As VB6Label
    Public WithEvents Label4 As VB6Label
    Public WithEvents Label5 As VB6Label
    Public WithEvents Label6 As VB6Label
    Public WithEvents Label7 As VB6Label
    Public WithEvents Label8 As VB6Label
    Public WithEvents Label9 As VB6Label
    Public WithEvents Label10 As VB6Label
    Public WithEvents TxSaida As VB6MaskEdBox
    Public WithEvents TxMatricula As VB6TextBox
    Public WithEvents TxNome As VB6TextBox
    Public WithEvents TxCPF As VB6TextBox
    Public WithEvents TxTelefone As VB6TextBox
    Public WithEvents TxCelular As VB6TextBox
    Public WithEvents TxCargo As VB6TextBox
    Public WithEvents TxLotacao As VB6TextBox
    Public WithEvents TxObs As VB6TextBox
    Public WithEvents TxEntrada As VB6MaskEdBox
    Public WithEvents CRMATR1 As CRSelMat80.CRMATR
    Public WithEvents Picture1 As VB6PictureBox
    Public WithEvents lblOperacao As VB6Label
    Public WithEvents label17 As VB6Label
    Public WithEvents CRTBAR1 As CRToolBar80.CRTBAR
    Public WithEvents LblAlojamento As VB6Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
Me.components = New System.ComponentModel.Container
Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F77Alojamento))
Me.Frame1 = New VB6Frame
Me.OpTipo_001 = New VB6OptionButton
Me.OpTipo_000 = New VB6OptionButton
Me.frame = New VB6Frame
Me.TxVagas = New VB6TextBox
Me.TxVagasOcup = New VB6TextBox
Me.TxVagasDisp = New VB6TextBox
Me.a = New VB6Label
Me.sb = New VB6Label
Me.b = New VB6Label
Me.SSTab1 = New VB6SSTab
Me.SSTab1_TabPage0 = New System.Windows.Forms.TabPage
Me.Grid = New VB6MSFlexGrid
Me.SSTab1_TabPage1 = New System.Windows.Forms.TabPage
Me.TxObs = New VB6TextBox
Me.Label1 = New VB6Label
Me.Label2 = New VB6Label
Me.Label3 = New VB6Label
Me.Label4 = New VB6Label
Me.Label5 = New VB6Label
Me.Label6 = New VB6Label
Me.Label7 = New VB6Label
Me.Label8 = New VB6Label
Me.Label9 = New VB6Label
Me.Label10 = New VB6Label
Me.TxSaida = New VB6MaskEdBox
Me.TxMatricula = New VB6TextBox
Me.TxNome = New VB6TextBox
Me.TxCPF = New VB6TextBox
Me.TxTelefone = New VB6TextBox
Me.TxCelular = New VB6TextBox
Me.TxCargo = New VB6TextBox
Me.TxLotacao = New VB6TextBox
Me.TxEntrada = New VB6MaskEdBox
Me.CRMATR1 = New CRSelMat80.CRMATR
Me.Picture1 = New VB6PictureBox
Me.label17 = New VB6Label
Me.lblOperacao = New VB6Label
Me.CRTBAR1 = New CRToolBar80.CRTBAR
Me.LblAlojamento = New VB6Label
Me.Frame1.SuspendLayout()
Me.frame.SuspendLayout()
CType(Me.SSTab1, System.ComponentModel.ISupportInitialize).BeginInit()
Me.SSTab1.SuspendLayout()
Me.SSTab1_TabPage0.SuspendLayout()
CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
Me.SSTab1_TabPage1.SuspendLayout()
CType(Me.CRMATR1, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
Me.Picture1.SuspendLayout()
CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).BeginInit()
Me.SuspendLayout()
'
'Frame1
'
Me.Frame1.BackColor = System.Drawing.SystemColors.Control
Me.Frame1.Controls.Add(Me.OpTipo_001)
Me.Frame1.Controls.Add(Me.OpTipo_000)
Me.Frame1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
Me.Frame1.Location = New System.Drawing.Point(8, 88)
Me.Frame1.Name = "Frame1"
Me.Frame1.Size = New System.Drawing.Size(281, 41)
Me.Frame1.TabIndex = 35
Me.Frame1.TabStop = False
Me.Frame1.Text = "Tipo"
'
'OpTipo_001
'
Me.OpTipo_001.BackColor = System.Drawing.SystemColors.Control
Me.OpTipo_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.OpTipo_001.ForeColor = System.Drawing.SystemColors.ControlText
Me.OpTipo_001.Location = New System.Drawing.Point(152, 16)
Me.OpTipo_001.Name = "OpTipo_001"
Me.OpTipo_001.Size = New System.Drawing.Size(111, 17)
Me.OpTipo_001.TabIndex = 37
Me.OpTipo_001.TabStop = True
Me.OpTipo_001.Text = "Candidato"
Me.OpTipo_001.UseVisualStyleBackColor = False
'
'OpTipo_000
'
Me.OpTipo_000.BackColor = System.Drawing.SystemColors.Control
Me.OpTipo_000.Checked = True
Me.OpTipo_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.OpTipo_000.ForeColor = System.Drawing.SystemColors.ControlText
Me.OpTipo_000.Location = New System.Drawing.Point(32, 16)
Me.OpTipo_000.Name = "OpTipo_000"
Me.OpTipo_000.Size = New System.Drawing.Size(111, 17)
Me.OpTipo_000.TabIndex = 36
Me.OpTipo_000.TabStop = True
Me.OpTipo_000.Text = "Colaborador"
Me.OpTipo_000.UseVisualStyleBackColor = False
'
'frame
'
Me.frame.BackColor = System.Drawing.SystemColors.Control
Me.frame.Controls.Add(Me.TxVagas)
Me.frame.Controls.Add(Me.TxVagasOcup)
Me.frame.Controls.Add(Me.TxVagasDisp)
Me.frame.Controls.Add(Me.a)
Me.frame.Controls.Add(Me.sb)
Me.frame.Controls.Add(Me.b)
Me.frame.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.frame.ForeColor = System.Drawing.SystemColors.ControlText
Me.frame.Location = New System.Drawing.Point(624, 94)
Me.frame.Name = "frame"
Me.frame.Size = New System.Drawing.Size(161, 102)
Me.frame.TabIndex = 28
Me.frame.TabStop = False
Me.frame.Text = "Vagas"
'
'TxVagas
'
Me.TxVagas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.TxVagas.Location = New System.Drawing.Point(112, 16)
Me.TxVagas.Name = "TxVagas"
Me.TxVagas.ReadOnly = True
Me.TxVagas.Size = New System.Drawing.Size(41, 20)
Me.TxVagas.TabIndex = 31
Me.TxVagas.Text = "0"
Me.TxVagas.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
'
'TxVagasOcup
'
Me.TxVagasOcup.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.TxVagasOcup.Location = New System.Drawing.Point(112, 38)
Me.TxVagasOcup.Name = "TxVagasOcup"
Me.TxVagasOcup.ReadOnly = True
Me.TxVagasOcup.Size = New System.Drawing.Size(41, 20)
Me.TxVagasOcup.TabIndex = 30
Me.TxVagasOcup.Text = "0"
Me.TxVagasOcup.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
'
'TxVagasDisp
'
Me.TxVagasDisp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.TxVagasDisp.Location = New System.Drawing.Point(112, 62)
Me.TxVagasDisp.Name = "TxVagasDisp"
Me.TxVagasDisp.ReadOnly = True
Me.TxVagasDisp.Size = New System.Drawing.Size(41, 20)
Me.TxVagasDisp.TabIndex = 29
Me.TxVagasDisp.Text = "0"
Me.TxVagasDisp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
'
'a
'
Me.a.BackColor = System.Drawing.SystemColors.Control
Me.a.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.a.ForeColor = System.Drawing.SystemColors.ControlText
Me.a.Location = New System.Drawing.Point(6, 16)
Me.a.Name = "a"
Me.a.Size = New System.Drawing.Size(64, 21)
Me.a.TabIndex = 34
Me.a.Text = "Nro Vagas"
'
'sb
'
Me.sb.BackColor = System.Drawing.SystemColors.Control
Me.sb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.sb.ForeColor = System.Drawing.SystemColors.ControlText
Me.sb.Location = New System.Drawing.Point(6, 37)
Me.sb.Name = "sb"
Me.sb.Size = New System.Drawing.Size(99, 17)
Me.sb.TabIndex = 33
Me.sb.Text = "Vagas Ocupadas"
'
'b
'
Me.b.BackColor = System.Drawing.SystemColors.Control
Me.b.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.b.ForeColor = System.Drawing.SystemColors.ControlText
Me.b.Location = New System.Drawing.Point(6, 62)
Me.b.Name = "b"
Me.b.Size = New System.Drawing.Size(99, 30)
Me.b.TabIndex = 32
Me.b.Text = "Vagas Disponíveis"
'
'SSTab1
'
Me.SSTab1.Controls.Add(Me.SSTab1_TabPage0)
Me.SSTab1.Controls.Add(Me.SSTab1_TabPage1)
Me.SSTab1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.SSTab1.ItemSize = New System.Drawing.Size(62, 20)
Me.SSTab1.Location = New System.Drawing.Point(8, 208)
Me.SSTab1.Multiline = True
Me.SSTab1.Name = "SSTab1"
Me.SSTab1.SelectedIndex = 0
Me.SSTab1.ShowToolTips = True
Me.SSTab1.Size = New System.Drawing.Size(781, 285)
Me.SSTab1.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
Me.SSTab1.Tab = 0
Me.SSTab1.TabCaptionAlignment = System.Drawing.StringAlignment.Center
Me.SSTab1.TabIndex = 6
Me.SSTab1.TabMaxWidth = 0.0!
'
'SSTab1_TabPage0
'
Me.SSTab1_TabPage0.BackColor = System.Drawing.SystemColors.Control
Me.SSTab1_TabPage0.Controls.Add(Me.Grid)
Me.SSTab1_TabPage0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.SSTab1_TabPage0.Location = New System.Drawing.Point(4, 24)
Me.SSTab1_TabPage0.Name = "SSTab1_TabPage0"
Me.SSTab1_TabPage0.Size = New System.Drawing.Size(773, 257)
Me.SSTab1_TabPage0.TabIndex = 0
Me.SSTab1_TabPage0.Text = "Cadastro"
'
'Grid
'
Me.Grid.AllowBigSelection = False
Me.Grid.AllowUserResizing = MSFlexGridLib.AllowUserResizeSettings.flexResizeColumns
Me.Grid.Appearance = MSFlexGridLib.AppearanceSettings.flexFlat
Me.Grid.BackColorBkg = System.Drawing.Color.Empty
Me.Grid.BackColorFixed = System.Drawing.Color.Empty
Me.Grid.BackColorSel = System.Drawing.Color.Empty
Me.Grid.BorderStyle = MSFlexGridLib.BorderStyleSettings.flexBorderNone
Me.Grid.Cols = 10
Me.Grid.FixedCols = 0
Me.Grid.FocusRect = MSFlexGridLib.FocusRectSettings.flexFocusNone
Me.Grid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Grid.ForeColorFixed = System.Drawing.Color.Empty
Me.Grid.ForeColorSel = System.Drawing.Color.Empty
Me.Grid.FormatString = Nothing
Me.Grid.GridColor = System.Drawing.Color.Empty
Me.Grid.GridColorFixed = System.Drawing.Color.Empty
Me.Grid.GridLines = MSFlexGridLib.GridLineSettings.flexGridNone
Me.Grid.GridLinesFixed = MSFlexGridLib.GridLineSettings.flexGridNone
Me.Grid.GridLineWidth = 0
Me.Grid.HighLight = MSFlexGridLib.HighLightSettings.flexHighlightNever
Me.Grid.Location = New System.Drawing.Point(8, 12)
Me.Grid.Name = "Grid"
Me.Grid.Redraw = False
Me.Grid.Size = New System.Drawing.Size(761, 241)
Me.Grid.TabIndex = 7
'
'SSTab1_TabPage1
'
Me.SSTab1_TabPage1.BackColor = System.Drawing.SystemColors.Control
Me.SSTab1_TabPage1.Controls.Add(Me.TxObs)
Me.SSTab1_TabPage1.Controls.Add(Me.Label1)
Me.SSTab1_TabPage1.Controls.Add(Me.Label2)
Me.SSTab1_TabPage1.Controls.Add(Me.Label3)
Me.SSTab1_TabPage1.Controls.Add(Me.Label4)
Me.SSTab1_TabPage1.Controls.Add(Me.Label5)
Me.SSTab1_TabPage1.Controls.Add(Me.Label6)
Me.SSTab1_TabPage1.Controls.Add(Me.Label7)
Me.SSTab1_TabPage1.Controls.Add(Me.Label8)
Me.SSTab1_TabPage1.Controls.Add(Me.Label9)
Me.SSTab1_TabPage1.Controls.Add(Me.Label10)
Me.SSTab1_TabPage1.Controls.Add(Me.TxSaida)
Me.SSTab1_TabPage1.Controls.Add(Me.TxMatricula)
Me.SSTab1_TabPage1.Controls.Add(Me.TxNome)
Me.SSTab1_TabPage1.Controls.Add(Me.TxCPF)
Me.SSTab1_TabPage1.Controls.Add(Me.TxTelefone)
Me.SSTab1_TabPage1.Controls.Add(Me.TxCelular)
Me.SSTab1_TabPage1.Controls.Add(Me.TxCargo)
Me.SSTab1_TabPage1.Controls.Add(Me.TxLotacao)
Me.SSTab1_TabPage1.Controls.Add(Me.TxEntrada)
Me.SSTab1_TabPage1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.SSTab1_TabPage1.Location = New System.Drawing.Point(4, 24)
Me.SSTab1_TabPage1.Name = "SSTab1_TabPage1"
Me.SSTab1_TabPage1.Size = New System.Drawing.Size(773, 257)
Me.SSTab1_TabPage1.TabIndex = 1
Me.SSTab1_TabPage1.Text = "..."
'
'TxObs
'
Me.TxObs.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.TxObs.Location = New System.Drawing.Point(16, 111)
Me.TxObs.Multiline = True
Me.TxObs.Name = "TxObs"
Me.TxObs.Size = New System.Drawing.Size(745, 139)
Me.TxObs.TabIndex = 25
'
'Label1
'
Me.Label1.AutoSize = True
Me.Label1.BackColor = System.Drawing.SystemColors.Control
Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
Me.Label1.Location = New System.Drawing.Point(19, 23)
Me.Label1.Name = "Label1"
Me.Label1.Size = New System.Drawing.Size(50, 13)
Me.Label1.TabIndex = 8
Me.Label1.Text = "Matricula"
Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
'
'Label2
'
Me.Label2.AutoSize = True
Me.Label2.BackColor = System.Drawing.SystemColors.Control
Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
Me.Label2.Location = New System.Drawing.Point(210, 23)
Me.Label2.Name = "Label2"
Me.Label2.Size = New System.Drawing.Size(35, 13)
Me.Label2.TabIndex = 9
Me.Label2.Text = "Nome"
Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
'
'Label3
'
Me.Label3.AutoSize = True
Me.Label3.BackColor = System.Drawing.SystemColors.Control
Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
Me.Label3.Location = New System.Drawing.Point(618, 23)
Me.Label3.Name = "Label3"
Me.Label3.Size = New System.Drawing.Size(27, 13)
Me.Label3.TabIndex = 10
Me.Label3.Text = "CPF"
Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
'
'Label4
'
Me.Label4.AutoSize = True
Me.Label4.BackColor = System.Drawing.SystemColors.Control
Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
Me.Label4.Location = New System.Drawing.Point(20, 47)
Me.Label4.Name = "Label4"
Me.Label4.Size = New System.Drawing.Size(49, 13)
Me.Label4.TabIndex = 11
Me.Label4.Text = "Telefone"
Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
'
'Label5
'
Me.Label5.AutoSize = True
Me.Label5.BackColor = System.Drawing.SystemColors.Control
Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
Me.Label5.Location = New System.Drawing.Point(30, 71)
Me.Label5.Name = "Label5"
Me.Label5.Size = New System.Drawing.Size(39, 13)
Me.Label5.TabIndex = 12
Me.Label5.Text = "Celular"
'
'Label6
'
Me.Label6.AutoSize = True
Me.Label6.BackColor = System.Drawing.SystemColors.Control
Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
Me.Label6.Location = New System.Drawing.Point(210, 47)
Me.Label6.Name = "Label6"
Me.Label6.Size = New System.Drawing.Size(35, 13)
Me.Label6.TabIndex = 13
Me.Label6.Text = "Cargo"
Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
'
'Label7
'
Me.Label7.AutoSize = True
Me.Label7.BackColor = System.Drawing.SystemColors.Control
Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
Me.Label7.Location = New System.Drawing.Point(199, 71)
Me.Label7.Name = "Label7"
Me.Label7.Size = New System.Drawing.Size(46, 13)
Me.Label7.TabIndex = 14
Me.Label7.Text = "Lotação"
Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
'
'Label8
'
Me.Label8.AutoSize = True
Me.Label8.BackColor = System.Drawing.SystemColors.Control
Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
Me.Label8.Location = New System.Drawing.Point(632, 47)
Me.Label8.Name = "Label8"
Me.Label8.Size = New System.Drawing.Size(44, 13)
Me.Label8.TabIndex = 15
Me.Label8.Text = "Entrada"
Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
'
'Label9
'
Me.Label9.AutoSize = True
Me.Label9.BackColor = System.Drawing.SystemColors.Control
Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
Me.Label9.Location = New System.Drawing.Point(640, 72)
Me.Label9.Name = "Label9"
Me.Label9.Size = New System.Drawing.Size(36, 13)
Me.Label9.TabIndex = 16
Me.Label9.Text = "Saída"
Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopRight
'
'Label10
'
Me.Label10.AutoSize = True
Me.Label10.BackColor = System.Drawing.SystemColors.Control
Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
Me.Label10.Location = New System.Drawing.Point(13, 95)
Me.Label10.Name = "Label10"
Me.Label10.Size = New System.Drawing.Size(65, 13)
Me.Label10.TabIndex = 17
Me.Label10.Text = "Observação"
'
'TxSaida
'
Me.TxSaida.AllowPromptAsInput = False
Me.TxSaida.ClipMode = MSMask.ClipModeConstants.mskExcludeLiterals
Me.TxSaida.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
Me.TxSaida.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.TxSaida.HidePromptOnLeave = True
Me.TxSaida.Location = New System.Drawing.Point(680, 68)
Me.TxSaida.Mask = "##/##/####"
Me.TxSaida.Name = "TxSaida"
Me.TxSaida.ResetOnPrompt = False
Me.TxSaida.ResetOnSpace = False
Me.TxSaida.Size = New System.Drawing.Size(81, 20)
Me.TxSaida.TabIndex = 27
Me.TxSaida.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
'
'TxMatricula
'
Me.TxMatricula.Enabled = False
Me.TxMatricula.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.TxMatricula.Location = New System.Drawing.Point(72, 20)
Me.TxMatricula.Name = "TxMatricula"
Me.TxMatricula.Size = New System.Drawing.Size(89, 20)
Me.TxMatricula.TabIndex = 18
'
'TxNome
'
Me.TxNome.Enabled = False
Me.TxNome.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.TxNome.Location = New System.Drawing.Point(248, 20)
Me.TxNome.Name = "TxNome"
Me.TxNome.Size = New System.Drawing.Size(337, 20)
Me.TxNome.TabIndex = 19
'
'TxCPF
'
Me.TxCPF.Enabled = False
Me.TxCPF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.TxCPF.Location = New System.Drawing.Point(648, 20)
Me.TxCPF.Name = "TxCPF"
Me.TxCPF.Size = New System.Drawing.Size(113, 20)
Me.TxCPF.TabIndex = 20
'
'TxTelefone
'
Me.TxTelefone.Enabled = False
Me.TxTelefone.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.TxTelefone.Location = New System.Drawing.Point(72, 44)
Me.TxTelefone.Name = "TxTelefone"
Me.TxTelefone.Size = New System.Drawing.Size(89, 20)
Me.TxTelefone.TabIndex = 21
'
'TxCelular
'
Me.TxCelular.Enabled = False
Me.TxCelular.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.TxCelular.Location = New System.Drawing.Point(72, 68)
Me.TxCelular.Name = "TxCelular"
Me.TxCelular.Size = New System.Drawing.Size(89, 20)
Me.TxCelular.TabIndex = 22
'
'TxCargo
'
Me.TxCargo.Enabled = False
Me.TxCargo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.TxCargo.Location = New System.Drawing.Point(248, 44)
Me.TxCargo.Name = "TxCargo"
Me.TxCargo.Size = New System.Drawing.Size(337, 20)
Me.TxCargo.TabIndex = 23
'
'TxLotacao
'
Me.TxLotacao.Enabled = False
Me.TxLotacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.TxLotacao.Location = New System.Drawing.Point(248, 68)
Me.TxLotacao.Name = "TxLotacao"
Me.TxLotacao.Size = New System.Drawing.Size(337, 20)
Me.TxLotacao.TabIndex = 24
'
'TxEntrada
'
Me.TxEntrada.AllowPromptAsInput = False
Me.TxEntrada.ClipMode = MSMask.ClipModeConstants.mskExcludeLiterals
Me.TxEntrada.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
Me.TxEntrada.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.TxEntrada.HidePromptOnLeave = True
Me.TxEntrada.Location = New System.Drawing.Point(680, 44)
Me.TxEntrada.Mask = "##/##/####"
Me.TxEntrada.Name = "TxEntrada"
Me.TxEntrada.ResetOnPrompt = False
Me.TxEntrada.ResetOnSpace = False
Me.TxEntrada.Size = New System.Drawing.Size(81, 20)
Me.TxEntrada.TabIndex = 26
Me.TxEntrada.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
'
'CRMATR1
'
Me.CRMATR1.BackColor = System.Drawing.SystemColors.Control
Me.CRMATR1.BackStyle = VB6BackStyleConstants.Transparent
Me.CRMATR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.CRMATR1.Location = New System.Drawing.Point(8, 124)
Me.CRMATR1.MaximumSize = New System.Drawing.Size(694, 98)
Me.CRMATR1.MinimumSize = New System.Drawing.Size(414, 76)
Me.CRMATR1.Name = "CRMATR1"
Me.CRMATR1.ScaleMode = VBRUN.ScaleModeConstants.vbPixels
Me.CRMATR1.Size = New System.Drawing.Size(606, 76)
Me.CRMATR1.TabIndex = 4
'
'Picture1
'
Me.Picture1.BackColor = System.Drawing.SystemColors.Window
Me.Picture1.BorderStyle = VB6BorderStyleConstants.FixedSingle
Me.Picture1.Controls.Add(Me.label17)
Me.Picture1.Controls.Add(Me.lblOperacao)
Me.Picture1.Dock = System.Windows.Forms.DockStyle.Top
Me.Picture1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
Me.Picture1.Location = New System.Drawing.Point(0, 0)
Me.Picture1.Name = "Picture1"
Me.Picture1.Size = New System.Drawing.Size(793, 49)
Me.Picture1.TabIndex = 0
'
'label17
'
Me.label17.AutoSize = True
Me.label17.BackColor = System.Drawing.SystemColors.Control
Me.label17.BackStyle = VB6BackStyleConstants.Transparent
Me.label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.label17.ForeColor = System.Drawing.SystemColors.ControlText
Me.label17.Location = New System.Drawing.Point(12, 4)
Me.label17.Name = "label17"
Me.label17.Size = New System.Drawing.Size(161, 13)
Me.label17.TabIndex = 1
Me.label17.Text = "Manutenção de Alojamento"
'
'lblOperacao
'
Me.lblOperacao.AutoSize = True
Me.lblOperacao.BackColor = System.Drawing.SystemColors.Control
Me.lblOperacao.BackStyle = VB6BackStyleConstants.Transparent
Me.lblOperacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.lblOperacao.ForeColor = System.Drawing.SystemColors.ControlText
Me.lblOperacao.Location = New System.Drawing.Point(44, 24)
Me.lblOperacao.Name = "lblOperacao"
Me.lblOperacao.Size = New System.Drawing.Size(231, 13)
Me.lblOperacao.TabIndex = 2
Me.lblOperacao.Text = "Vinculação dos Colaboradores aos Alojamentos"
'
'CRTBAR1
'
Me.CRTBAR1.Align = VBRUN.AlignConstants.vbAlignTop
Me.CRTBAR1.BackColor = System.Drawing.SystemColors.Control
Me.CRTBAR1.Dock = System.Windows.Forms.DockStyle.Top
Me.CRTBAR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.CRTBAR1.Location = New System.Drawing.Point(0, 49)
Me.CRTBAR1.Name = "CRTBAR1"
Me.CRTBAR1.Size = New System.Drawing.Size(793, 39)
Me.CRTBAR1.TabIndex = 3
'
'LblAlojamento
'
Me.LblAlojamento.BackColor = System.Drawing.SystemColors.Control
Me.LblAlojamento.BorderStyle = VB6BorderStyleConstants.FixedSingle
Me.LblAlojamento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.LblAlojamento.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
Me.LblAlojamento.Location = New System.Drawing.Point(297, 96)
Me.LblAlojamento.Name = "LblAlojamento"
Me.LblAlojamento.Size = New System.Drawing.Size(315, 17)
Me.LblAlojamento.TabIndex = 5
Me.LblAlojamento.Text = "Alojamento"
'
'F77Alojamento
'
Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
Me.AutoSize = True
Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
Me.BorderStyle = VBRUN.FormBorderStyleConstants.vbFixedSingle
Me.ClientSize = New System.Drawing.Size(793, 495)
Me.Controls.Add(Me.CRTBAR1)
Me.Controls.Add(Me.Picture1)
Me.Controls.Add(Me.Frame1)
Me.Controls.Add(Me.frame)
Me.Controls.Add(Me.SSTab1)
Me.Controls.Add(Me.CRMATR1)
Me.Controls.Add(Me.LblAlojamento)
Me.HelpContextID = 40112110
Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
Me.Location = New System.Drawing.Point(0, 4)
Me.MaxButton = False
Me.MDIChild = True
Me.MinButton = False
Me.MinimizeBox = False
Me.Name = "F77Alojamento"
Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
Me.Text = "Alojamento"
Me.Frame1.ResumeLayout(False)
Me.frame.ResumeLayout(False)
Me.frame.PerformLayout()
CType(Me.SSTab1, System.ComponentModel.ISupportInitialize).EndInit()
Me.SSTab1.ResumeLayout(False)
Me.SSTab1_TabPage0.ResumeLayout(False)
CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
Me.SSTab1_TabPage1.ResumeLayout(False)
Me.SSTab1_TabPage1.PerformLayout()
CType(Me.CRMATR1, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
Me.Picture1.ResumeLayout(False)
Me.Picture1.PerformLayout()
CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).EndInit()
Me.ResumeLayout(False)

End Sub
#End Region 
End Class
