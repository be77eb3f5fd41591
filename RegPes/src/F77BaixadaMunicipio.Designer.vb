<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f77BaixadaMunicipio
#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponents()

        'Add any initialization after the InitializeComponent() call.

    End Sub
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub InitializeComponents()
        MyBase.ObjectIsInitializing = True
        InitializeComponent()
        cmdPList = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)(New VBLibrary.VB6CommandButton() {cmdPList_002, cmdPList_001, cmdPList_000})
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
    Public cmdPList As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f77BaixadaMunicipio))
        Me.fraImporta = New VBLibrary.VB6Frame
        Me.cmdImporta = New VBLibrary.VB6CommandButton
        Me.TxtDir = New VBLibrary.VB6TextBox
        Me.cmdBusca = New VBLibrary.VB6CommandButton
        Me.Label7 = New VBLibrary.VB6Label
        Me.CmdDialog_old = New VBLibrary.VB6CommonDialog
        Me.FrmMun = New VBLibrary.VB6Frame
        Me.TxCodMunicipio = New VBLibrary.VB6TextBox
        Me.TxValor = New VBLibrary.VB6TextBox
        Me.TxNroFilial = New VBLibrary.VB6TextBox
        Me.TxCodBenef = New VBLibrary.VB6TextBox
        Me.TxBenef = New VBLibrary.VB6TextBox
        Me.TxFilial = New VBLibrary.VB6TextBox
        Me.TxMunicipio = New VBLibrary.VB6TextBox
        Me.PL1 = New CRPLst80.PL
        Me.cmdPList_002 = New VBLibrary.VB6CommandButton
        Me.cmdPList_001 = New VBLibrary.VB6CommandButton
        Me.cmdPList_000 = New VBLibrary.VB6CommandButton
        Me.Label6 = New VBLibrary.VB6Label
        Me.Label5 = New VBLibrary.VB6Label
        Me.Label4 = New VBLibrary.VB6Label
        Me.Label3 = New VBLibrary.VB6Label
        Me.grCot = New VBLibrary.VB6MSFlexGrid
        Me.Picture1 = New VBLibrary.VB6PictureBox
        Me.Label1 = New VBLibrary.VB6Label
        Me.Label2 = New VBLibrary.VB6Label
        Me.CRTBAR1 = New CRToolBar80.CRTBAR
        Me.fraImporta.SuspendLayout()
        Me.FrmMun.SuspendLayout()
        CType(Me.PL1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grCot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Picture1.SuspendLayout()
        CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'fraImporta
        '
        Me.fraImporta.BackColor = System.Drawing.SystemColors.Control
        Me.fraImporta.Controls.Add(Me.cmdImporta)
        Me.fraImporta.Controls.Add(Me.TxtDir)
        Me.fraImporta.Controls.Add(Me.cmdBusca)
        Me.fraImporta.Controls.Add(Me.Label7)
        Me.fraImporta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraImporta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraImporta.Location = New System.Drawing.Point(8, 440)
        Me.fraImporta.Name = "fraImporta"
        Me.fraImporta.Size = New System.Drawing.Size(521, 105)
        Me.fraImporta.TabIndex = 20
        Me.fraImporta.TabStop = False
        Me.fraImporta.Text = "Importação de Municípios"
        '
        'cmdImporta
        '
        Me.cmdImporta.BackColor = System.Drawing.SystemColors.Control
        Me.cmdImporta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdImporta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdImporta.Location = New System.Drawing.Point(439, 72)
        Me.cmdImporta.Name = "cmdImporta"
        Me.cmdImporta.Size = New System.Drawing.Size(73, 21)
        Me.cmdImporta.TabIndex = 23
        Me.cmdImporta.Text = "&Importa"
        Me.cmdImporta.UseVisualStyleBackColor = False
        '
        'TxtDir
        '
        Me.TxtDir.Enabled = False
        Me.TxtDir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDir.Location = New System.Drawing.Point(8, 44)
        Me.TxtDir.Name = "TxtDir"
        Me.TxtDir.Size = New System.Drawing.Size(477, 20)
        Me.TxtDir.TabIndex = 22
        '
        'cmdBusca
        '
        Me.cmdBusca.BackColor = System.Drawing.SystemColors.Control
        Me.cmdBusca.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBusca.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdBusca.Location = New System.Drawing.Point(488, 43)
        Me.cmdBusca.Name = "cmdBusca"
        Me.cmdBusca.Size = New System.Drawing.Size(24, 22)
        Me.cmdBusca.Style = VBLibrary.VBRUN.ButtonConstants.vbButtonGraphical
        Me.cmdBusca.TabIndex = 21
        Me.cmdBusca.Text = "..."
        Me.cmdBusca.UseVisualStyleBackColor = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(5, 28)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(150, 13)
        Me.Label7.TabIndex = 24
        Me.Label7.Text = "Selecione o arquivo de origem"
        '
        'CmdDialog_old
        '
        Me.CmdDialog_old.ColorDialog = Nothing
        Me.CmdDialog_old.FontDialog = Nothing
        Me.CmdDialog_old.FontSize = 8.0!
        CType(Me.CmdDialog_old, VBLibrary.VB6Component).Name = "CmdDialog"
        CType(Me.CmdDialog_old, VBLibrary.VB6Component).Name6 = "CmdDialog"
        Me.CmdDialog_old.OpenFileDialog = Nothing
        CType(Me.CmdDialog_old, VBLibrary.VB6Component).ParentForm = Me
        Me.CmdDialog_old.PrintDialog = Nothing
        Me.CmdDialog_old.SaveFileDialog = Nothing
        '
        'FrmMun
        '
        Me.FrmMun.BackColor = System.Drawing.SystemColors.Control
        Me.FrmMun.Controls.Add(Me.TxCodMunicipio)
        Me.FrmMun.Controls.Add(Me.TxValor)
        Me.FrmMun.Controls.Add(Me.TxNroFilial)
        Me.FrmMun.Controls.Add(Me.TxCodBenef)
        Me.FrmMun.Controls.Add(Me.TxBenef)
        Me.FrmMun.Controls.Add(Me.TxFilial)
        Me.FrmMun.Controls.Add(Me.TxMunicipio)
        Me.FrmMun.Controls.Add(Me.PL1)
        Me.FrmMun.Controls.Add(Me.cmdPList_002)
        Me.FrmMun.Controls.Add(Me.cmdPList_001)
        Me.FrmMun.Controls.Add(Me.cmdPList_000)
        Me.FrmMun.Controls.Add(Me.Label6)
        Me.FrmMun.Controls.Add(Me.Label5)
        Me.FrmMun.Controls.Add(Me.Label4)
        Me.FrmMun.Controls.Add(Me.Label3)
        Me.FrmMun.Enabled = False
        Me.FrmMun.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FrmMun.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FrmMun.Location = New System.Drawing.Point(8, 312)
        Me.FrmMun.Name = "FrmMun"
        Me.FrmMun.Size = New System.Drawing.Size(521, 121)
        Me.FrmMun.TabIndex = 5
        Me.FrmMun.TabStop = False
        Me.FrmMun.Text = "Municípios"
        '
        'TxCodMunicipio
        '
        Me.TxCodMunicipio.Enabled = False
        Me.TxCodMunicipio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxCodMunicipio.Location = New System.Drawing.Point(120, 72)
        Me.TxCodMunicipio.Name = "TxCodMunicipio"
        Me.TxCodMunicipio.ReadOnly = True
        Me.TxCodMunicipio.Size = New System.Drawing.Size(33, 20)
        Me.TxCodMunicipio.TabIndex = 19
        '
        'TxValor
        '
        Me.TxValor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxValor.Location = New System.Drawing.Point(120, 96)
        Me.TxValor.Name = "TxValor"
        Me.TxValor.Size = New System.Drawing.Size(81, 20)
        Me.TxValor.TabIndex = 18
        Me.TxValor.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxNroFilial
        '
        Me.TxNroFilial.Enabled = False
        Me.TxNroFilial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxNroFilial.Location = New System.Drawing.Point(120, 24)
        Me.TxNroFilial.Name = "TxNroFilial"
        Me.TxNroFilial.ReadOnly = True
        Me.TxNroFilial.Size = New System.Drawing.Size(33, 20)
        Me.TxNroFilial.TabIndex = 17
        '
        'TxCodBenef
        '
        Me.TxCodBenef.Enabled = False
        Me.TxCodBenef.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxCodBenef.Location = New System.Drawing.Point(120, 48)
        Me.TxCodBenef.MaxLength = 2
        Me.TxCodBenef.Name = "TxCodBenef"
        Me.TxCodBenef.ReadOnly = True
        Me.TxCodBenef.Size = New System.Drawing.Size(33, 20)
        Me.TxCodBenef.TabIndex = 16
        '
        'TxBenef
        '
        Me.TxBenef.Enabled = False
        Me.TxBenef.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxBenef.Location = New System.Drawing.Point(184, 48)
        Me.TxBenef.Name = "TxBenef"
        Me.TxBenef.ReadOnly = True
        Me.TxBenef.Size = New System.Drawing.Size(201, 20)
        Me.TxBenef.TabIndex = 15
        '
        'TxFilial
        '
        Me.TxFilial.Enabled = False
        Me.TxFilial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxFilial.Location = New System.Drawing.Point(184, 24)
        Me.TxFilial.Name = "TxFilial"
        Me.TxFilial.ReadOnly = True
        Me.TxFilial.Size = New System.Drawing.Size(201, 20)
        Me.TxFilial.TabIndex = 14
        '
        'TxMunicipio
        '
        Me.TxMunicipio.Enabled = False
        Me.TxMunicipio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxMunicipio.Location = New System.Drawing.Point(184, 72)
        Me.TxMunicipio.Name = "TxMunicipio"
        Me.TxMunicipio.ReadOnly = True
        Me.TxMunicipio.Size = New System.Drawing.Size(201, 20)
        Me.TxMunicipio.TabIndex = 13
        '
        'PL1
        '
        CType(Me.PL1, VBLibrary.VB6UserControl).BackColor = System.Drawing.SystemColors.Control
        CType(Me.PL1, VBLibrary.VB6UserControl).Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CType(Me.PL1, VBLibrary.VB6UserControl).InvisibleAtRuntime = True
        CType(Me.PL1, VBLibrary.VB6UserControl).KeyPreview = True
        Me.PL1.Location = New System.Drawing.Point(488, 64)
        CType(Me.PL1, VBLibrary.VB6UserControl).Name = "PL1"
        Me.PL1.Size = New System.Drawing.Size(22, 22)
        Me.PL1.TabIndex = 20
        '
        'cmdPList_002
        '
        Me.cmdPList_002.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPList_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPList_002.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPList_002.Location = New System.Drawing.Point(156, 71)
        Me.cmdPList_002.Name = "cmdPList_002"
        Me.cmdPList_002.Size = New System.Drawing.Size(24, 22)
        Me.cmdPList_002.TabIndex = 12
        Me.cmdPList_002.Text = "..."
        Me.cmdPList_002.UseVisualStyleBackColor = False
        '
        'cmdPList_001
        '
        Me.cmdPList_001.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPList_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPList_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPList_001.Location = New System.Drawing.Point(156, 47)
        Me.cmdPList_001.Name = "cmdPList_001"
        Me.cmdPList_001.Size = New System.Drawing.Size(24, 22)
        Me.cmdPList_001.TabIndex = 11
        Me.cmdPList_001.Text = "..."
        Me.cmdPList_001.UseVisualStyleBackColor = False
        '
        'cmdPList_000
        '
        Me.cmdPList_000.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPList_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPList_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPList_000.Location = New System.Drawing.Point(156, 23)
        Me.cmdPList_000.Name = "cmdPList_000"
        Me.cmdPList_000.Size = New System.Drawing.Size(24, 22)
        Me.cmdPList_000.TabIndex = 10
        Me.cmdPList_000.Text = "..."
        Me.cmdPList_000.UseVisualStyleBackColor = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(85, 99)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(31, 13)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "Valor"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(62, 75)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(54, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Município"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(24, 51)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(92, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Tipo de Benefício"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(89, 27)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(27, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Filial"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'grCot
        '
        Me.grCot.AllowBigSelection = False
        Me.grCot.Appearance = VBLibrary.MSFlexGridLib.AppearanceSettings.flexFlat
        Me.grCot.BackColorBkg = System.Drawing.Color.Empty
        Me.grCot.BackColorFixed = System.Drawing.Color.Empty
        Me.grCot.BackColorSel = System.Drawing.Color.Empty
        Me.grCot.BorderStyle = VBLibrary.MSFlexGridLib.BorderStyleSettings.flexBorderNone
        Me.grCot.Cols = 6
        Me.grCot.FixedCols = 0
        Me.grCot.FocusRect = VBLibrary.MSFlexGridLib.FocusRectSettings.flexFocusNone
        Me.grCot.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grCot.ForeColorFixed = System.Drawing.Color.Empty
        Me.grCot.ForeColorSel = System.Drawing.Color.Empty
        Me.grCot.FormatString = Nothing
        Me.grCot.GridColor = System.Drawing.Color.Empty
        Me.grCot.GridColorFixed = System.Drawing.Color.Empty
        Me.grCot.GridLines = VBLibrary.MSFlexGridLib.GridLineSettings.flexGridNone
        Me.grCot.GridLinesFixed = VBLibrary.MSFlexGridLib.GridLineSettings.flexGridNone
        Me.grCot.GridLineWidth = 0
        Me.grCot.HighLight = VBLibrary.MSFlexGridLib.HighLightSettings.flexHighlightNever
        Me.grCot.Location = New System.Drawing.Point(8, 88)
        CType(Me.grCot, VBLibrary.VB6Control).Name = "grCot"
        Me.grCot.Redraw = False
        Me.grCot.SelectionMode = VBLibrary.MSFlexGridLib.SelectionModeSettings.flexSelectionByRow
        Me.grCot.Size = New System.Drawing.Size(521, 217)
        Me.grCot.TabIndex = 4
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
        Me.Picture1.Size = New System.Drawing.Size(537, 49)
        Me.Picture1.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(12, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(69, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Municípios"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(36, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(189, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Cadastro/Manutenção dos Municípios"
        '
        'CRTBAR1
        '
        CType(Me.CRTBAR1, VBLibrary.VB6UserControl).Align = VBLibrary.VBRUN.AlignConstants.vbAlignTop
        CType(Me.CRTBAR1, VBLibrary.VB6UserControl).BackColor = System.Drawing.SystemColors.Control
        Me.CRTBAR1.Dock = System.Windows.Forms.DockStyle.Top
        CType(Me.CRTBAR1, VBLibrary.VB6UserControl).Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRTBAR1.Location = New System.Drawing.Point(0, 49)
        CType(Me.CRTBAR1, VBLibrary.VB6UserControl).Name = "CRTBAR1"
        Me.CRTBAR1.Size = New System.Drawing.Size(537, 39)
        Me.CRTBAR1.TabIndex = 0
        '
        'f77BaixadaMunicipio
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BorderStyle = VBLibrary.VBRUN.FormBorderStyleConstants.vbFixedSingle
        Me.ClientSize = New System.Drawing.Size(537, 553)
        Me.Controls.Add(Me.CRTBAR1)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.fraImporta)
        Me.Controls.Add(Me.FrmMun)
        Me.Controls.Add(Me.grCot)
        Me.HelpContextID = 40115000
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(0, 4)
        Me.MaxButton = False
        Me.MDIChild = True
        Me.MinButton = False
        Me.MinimizeBox = False
        Me.Name = "f77BaixadaMunicipio"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Cadastros"
        Me.fraImporta.ResumeLayout(False)
        Me.fraImporta.PerformLayout()
        Me.FrmMun.ResumeLayout(False)
        Me.FrmMun.PerformLayout()
        CType(Me.PL1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grCot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Picture1.ResumeLayout(False)
        Me.Picture1.PerformLayout()
        CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents fraImporta As VBLibrary.VB6Frame
    Public WithEvents cmdImporta As VBLibrary.VB6CommandButton
    Public WithEvents TxtDir As VBLibrary.VB6TextBox
    Public WithEvents cmdBusca As VBLibrary.VB6CommandButton
    Public WithEvents CmdDialog_old As VBLibrary.VB6CommonDialog
    Public WithEvents Label7 As VBLibrary.VB6Label
    Public WithEvents FrmMun As VBLibrary.VB6Frame
    Public WithEvents TxCodMunicipio As VBLibrary.VB6TextBox
    Public WithEvents TxValor As VBLibrary.VB6TextBox
    Public WithEvents TxNroFilial As VBLibrary.VB6TextBox
    Public WithEvents TxCodBenef As VBLibrary.VB6TextBox
    Public WithEvents TxBenef As VBLibrary.VB6TextBox
    Public WithEvents TxFilial As VBLibrary.VB6TextBox
    Public WithEvents TxMunicipio As VBLibrary.VB6TextBox
    Public WithEvents PL1 As CRPLst80.PL
    Public WithEvents cmdPList_002 As VBLibrary.VB6CommandButton
    Public WithEvents cmdPList_001 As VBLibrary.VB6CommandButton
    Public WithEvents cmdPList_000 As VBLibrary.VB6CommandButton
    Public WithEvents Label6 As VBLibrary.VB6Label
    Public WithEvents Label5 As VBLibrary.VB6Label
    Public WithEvents Label4 As VBLibrary.VB6Label
    Public WithEvents Label3 As VBLibrary.VB6Label
    Public WithEvents grCot As VBLibrary.VB6MSFlexGrid
    Public WithEvents Picture1 As VBLibrary.VB6PictureBox
    Public WithEvents Label2 As VBLibrary.VB6Label
    Public WithEvents Label1 As VBLibrary.VB6Label
    Public WithEvents CRTBAR1 As CRToolBar80.CRTBAR
#End Region
End Class
