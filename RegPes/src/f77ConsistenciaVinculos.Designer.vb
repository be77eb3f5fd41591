Imports VB6 = VBLibrary
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f77ConsistenciaVinculos
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponents()
	End Sub
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub InitializeComponents()
		MyBase.ObjectIsInitializing = True
		InitializeComponent()
		opRel = New VB6.VB6ControlArray(Of VB6.VB6OptionButton)(New VB6.VB6OptionButton() {opRel_002, opRel_001, opRel_000})
		optOpc = New VB6.VB6ControlArray(Of VB6.VB6OptionButton)(New VB6.VB6OptionButton() {optOpc_003, optOpc_000, optOpc_001, optOpc_002})
		cmdPLst = New VB6.VB6ControlArray(Of VB6.VB6CommandButton)(New VB6.VB6CommandButton() {cmdPLst_000})
		MyBase.ObjectIsInitializing = False
	End Sub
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
	Public opRel As VB6.VB6ControlArray(Of VB6.VB6OptionButton)
	Public optOpc As VB6.VB6ControlArray(Of VB6.VB6OptionButton)
    Public cmdPLst As VB6.VB6ControlArray(Of VB6.VB6CommandButton)
    Public WithEvents chkInconsistencias As VB6.VB6CheckBox
    Public WithEvents Frame2 As VB6.VB6Frame
    Public WithEvents opRel_002 As VB6.VB6OptionButton
    Public WithEvents opRel_001 As VB6.VB6OptionButton
    Public WithEvents opRel_000 As VB6.VB6OptionButton
    Public WithEvents Frame3 As VB6.VB6Frame
    Public WithEvents lstTpPes As VB6.VB6CheckedListBox
    Public WithEvents cmdSelTodos As VB6.VB6CommandButton
    Public WithEvents cmdDesmTodos As VB6.VB6CommandButton
    Public WithEvents Picture1 As VB6.VB6PictureBox
    Public WithEvents Label96 As VB6.VB6Label
    Public WithEvents lblTitulo As VB6.VB6Label
    Public WithEvents PL1 As CRPLst80.PL
    Public WithEvents Frame1 As VB6.VB6Frame
    Public WithEvents cbFilial As VB6.VB6ComboBox
    Public WithEvents optOpc_003 As VB6.VB6OptionButton
    Public WithEvents optOpc_000 As VB6.VB6OptionButton
    Public WithEvents optOpc_001 As VB6.VB6OptionButton
    Public WithEvents optOpc_002 As VB6.VB6OptionButton
    Public WithEvents txNomeLotacao As VB6.VB6TextBox
    Public WithEvents cmdPLst_000 As VB6.VB6CommandButton
    Public WithEvents CRTBAR1 As CRToolBar80.CRTBAR
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f77ConsistenciaVinculos))
        Me.chkInconsistencias = New VB6.VB6CheckBox
        Me.Frame2 = New VB6.VB6Frame
        Me.opRel_002 = New VB6.VB6OptionButton
        Me.opRel_001 = New VB6.VB6OptionButton
        Me.opRel_000 = New VB6.VB6OptionButton
        Me.Frame3 = New VB6.VB6Frame
        Me.lstTpPes = New VB6.VB6CheckedListBox
        Me.cmdSelTodos = New VB6.VB6CommandButton
        Me.cmdDesmTodos = New VB6.VB6CommandButton
        Me.Picture1 = New VB6.VB6PictureBox
        Me.lblTitulo = New VB6.VB6Label
        Me.Label96 = New VB6.VB6Label
        Me.PL1 = New CRPLst80.PL
        Me.Frame1 = New VB6.VB6Frame
        Me.txNomeLotacao = New VB6.VB6TextBox
        Me.cbFilial = New VB6.VB6ComboBox
        Me.optOpc_003 = New VB6.VB6OptionButton
        Me.optOpc_000 = New VB6.VB6OptionButton
        Me.optOpc_001 = New VB6.VB6OptionButton
        Me.optOpc_002 = New VB6.VB6OptionButton
        Me.cmdPLst_000 = New VB6.VB6CommandButton
        Me.CRTBAR1 = New CRToolBar80.CRTBAR
        Me.Frame2.SuspendLayout()
        Me.Frame3.SuspendLayout()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Picture1.SuspendLayout()
        CType(Me.PL1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame1.SuspendLayout()
        CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'chkInconsistencias
        '
        Me.chkInconsistencias.BackColor = System.Drawing.SystemColors.Control
        Me.chkInconsistencias.Checked = True
        Me.chkInconsistencias.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkInconsistencias.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkInconsistencias.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkInconsistencias.Location = New System.Drawing.Point(4, 381)
        Me.chkInconsistencias.Name = "chkInconsistencias"
        Me.chkInconsistencias.Size = New System.Drawing.Size(267, 16)
        Me.chkInconsistencias.TabIndex = 20
        Me.chkInconsistencias.Text = "Somente Colaboradores Inconsistentes"
        Me.chkInconsistencias.UseVisualStyleBackColor = False
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.opRel_002)
        Me.Frame2.Controls.Add(Me.opRel_001)
        Me.Frame2.Controls.Add(Me.opRel_000)
        Me.Frame2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(4, 204)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Size = New System.Drawing.Size(321, 41)
        Me.Frame2.TabIndex = 16
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "Relatórios de Consistência"
        '
        'opRel_002
        '
        Me.opRel_002.BackColor = System.Drawing.SystemColors.Control
        Me.opRel_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opRel_002.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opRel_002.Location = New System.Drawing.Point(244, 19)
        Me.opRel_002.Name = "opRel_002"
        Me.opRel_002.Size = New System.Drawing.Size(68, 18)
        Me.opRel_002.TabIndex = 19
        Me.opRel_002.TabStop = True
        Me.opRel_002.Text = "Times"
        Me.ToolTip1.SetToolTip(Me.opRel_002, "Apuração dos menores aprendizes conforme assinalamento no Cadastro de Cargos.")
        Me.opRel_002.UseVisualStyleBackColor = False
        '
        'opRel_001
        '
        Me.opRel_001.BackColor = System.Drawing.SystemColors.Control
        Me.opRel_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opRel_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opRel_001.Location = New System.Drawing.Point(120, 19)
        Me.opRel_001.Name = "opRel_001"
        Me.opRel_001.Size = New System.Drawing.Size(101, 18)
        Me.opRel_001.TabIndex = 18
        Me.opRel_001.TabStop = True
        Me.opRel_001.Text = "Mão de Obra"
        Me.ToolTip1.SetToolTip(Me.opRel_001, "Apuração dos menores aprendizes conforme assinalamento no Cadastro de Cargos.")
        Me.opRel_001.UseVisualStyleBackColor = False
        '
        'opRel_000
        '
        Me.opRel_000.BackColor = System.Drawing.SystemColors.Control
        Me.opRel_000.Checked = True
        Me.opRel_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opRel_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opRel_000.Location = New System.Drawing.Point(16, 19)
        Me.opRel_000.Name = "opRel_000"
        Me.opRel_000.Size = New System.Drawing.Size(73, 18)
        Me.opRel_000.TabIndex = 17
        Me.opRel_000.TabStop = True
        Me.opRel_000.Text = "GPS "
        Me.opRel_000.UseVisualStyleBackColor = False
        '
        'Frame3
        '
        Me.Frame3.BackColor = System.Drawing.SystemColors.Control
        Me.Frame3.Controls.Add(Me.lstTpPes)
        Me.Frame3.Controls.Add(Me.cmdSelTodos)
        Me.Frame3.Controls.Add(Me.cmdDesmTodos)
        Me.Frame3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame3.Location = New System.Drawing.Point(4, 88)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.Size = New System.Drawing.Size(321, 113)
        Me.Frame3.TabIndex = 9
        Me.Frame3.TabStop = False
        Me.Frame3.Text = "Seleção de Tipos de Pessoa"
        '
        'lstTpPes
        '
        Me.lstTpPes.CheckOnClick = True
        Me.lstTpPes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstTpPes.Location = New System.Drawing.Point(12, 20)
        Me.lstTpPes.Name = "lstTpPes"
        Me.lstTpPes.Size = New System.Drawing.Size(197, 79)
        Me.lstTpPes.Sorted = True
        Me.lstTpPes.TabIndex = 12
        '
        'cmdSelTodos
        '
        Me.cmdSelTodos.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSelTodos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSelTodos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSelTodos.Location = New System.Drawing.Point(220, 53)
        Me.cmdSelTodos.Name = "cmdSelTodos"
        Me.cmdSelTodos.Size = New System.Drawing.Size(93, 22)
        Me.cmdSelTodos.TabIndex = 11
        Me.cmdSelTodos.Text = "&Seleciona Todos"
        Me.cmdSelTodos.UseVisualStyleBackColor = False
        '
        'cmdDesmTodos
        '
        Me.cmdDesmTodos.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDesmTodos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDesmTodos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDesmTodos.Location = New System.Drawing.Point(220, 77)
        Me.cmdDesmTodos.Name = "cmdDesmTodos"
        Me.cmdDesmTodos.Size = New System.Drawing.Size(93, 22)
        Me.cmdDesmTodos.TabIndex = 10
        Me.cmdDesmTodos.Text = "&Desmarca Todos"
        Me.cmdDesmTodos.UseVisualStyleBackColor = False
        '
        'Picture1
        '
        Me.Picture1.AutoSize = True
        Me.Picture1.BackColor = System.Drawing.SystemColors.Window
        Me.Picture1.BorderStyle = VB6.VB6BorderStyleConstants.FixedSingle
        Me.Picture1.Controls.Add(Me.lblTitulo)
        Me.Picture1.Controls.Add(Me.Label96)
        Me.Picture1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Picture1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(0, 0)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.Size = New System.Drawing.Size(331, 49)
        Me.Picture1.TabIndex = 6
        '
        'lblTitulo
        '
        Me.lblTitulo.AutoSize = True
        Me.lblTitulo.BackColor = System.Drawing.SystemColors.Control
        Me.lblTitulo.BackStyle = VB6.VB6BackStyleConstants.Transparent
        Me.lblTitulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitulo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTitulo.Location = New System.Drawing.Point(8, 4)
        Me.lblTitulo.Name = "lblTitulo"
        Me.lblTitulo.Size = New System.Drawing.Size(64, 13)
        Me.lblTitulo.TabIndex = 7
        Me.lblTitulo.Text = "Impressão"
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.BackColor = System.Drawing.SystemColors.Control
        Me.Label96.BackStyle = VB6.VB6BackStyleConstants.Transparent
        Me.Label96.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label96.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label96.Location = New System.Drawing.Point(28, 24)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(277, 13)
        Me.Label96.TabIndex = 8
        Me.Label96.Text = "Emissão das inconsistência nos vínculos do colaborador."
        '
        'PL1
        '
        Me.PL1.BackColor = System.Drawing.SystemColors.Control
        Me.PL1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PL1.InvisibleAtRuntime = True
        Me.PL1.KeyPreview = True
        Me.PL1.Location = New System.Drawing.Point(304, 368)
        Me.PL1.Name = "PL1"
        Me.PL1.Size = New System.Drawing.Size(22, 22)
        Me.PL1.TabIndex = 21
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.txNomeLotacao)
        Me.Frame1.Controls.Add(Me.cbFilial)
        Me.Frame1.Controls.Add(Me.optOpc_003)
        Me.Frame1.Controls.Add(Me.optOpc_000)
        Me.Frame1.Controls.Add(Me.optOpc_001)
        Me.Frame1.Controls.Add(Me.optOpc_002)
        Me.Frame1.Controls.Add(Me.cmdPLst_000)
        Me.Frame1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(4, 248)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Size = New System.Drawing.Size(321, 129)
        Me.Frame1.TabIndex = 0
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Opções"
        '
        'txNomeLotacao
        '
        Me.txNomeLotacao.Enabled = False
        Me.txNomeLotacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txNomeLotacao.Location = New System.Drawing.Point(32, 100)
        Me.txNomeLotacao.Name = "txNomeLotacao"
        Me.txNomeLotacao.Size = New System.Drawing.Size(257, 20)
        Me.txNomeLotacao.TabIndex = 2
        '
        'cbFilial
        '
        Me.cbFilial.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbFilial.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbFilial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFilial.Location = New System.Drawing.Point(28, 56)
        Me.cbFilial.Name = "cbFilial"
        Me.cbFilial.Size = New System.Drawing.Size(281, 21)
        Me.cbFilial.Style = VB6.VBRUN.ComboBoxConstants.vbComboDropDownList
        Me.cbFilial.TabIndex = 15
        '
        'optOpc_003
        '
        Me.optOpc_003.BackColor = System.Drawing.SystemColors.Control
        Me.optOpc_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optOpc_003.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optOpc_003.Location = New System.Drawing.Point(12, 17)
        Me.optOpc_003.Name = "optOpc_003"
        Me.optOpc_003.Size = New System.Drawing.Size(61, 17)
        Me.optOpc_003.TabIndex = 14
        Me.optOpc_003.TabStop = True
        Me.optOpc_003.Text = "Geral"
        Me.ToolTip1.SetToolTip(Me.optOpc_003, "Esta opção emite a folha para todas as empresas cujos parâmetros de cálculo coinc" & _
                "idirem com a empresa corrente.")
        Me.optOpc_003.UseVisualStyleBackColor = False
        '
        'optOpc_000
        '
        Me.optOpc_000.BackColor = System.Drawing.SystemColors.Control
        Me.optOpc_000.Checked = True
        Me.optOpc_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optOpc_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optOpc_000.Location = New System.Drawing.Point(176, 17)
        Me.optOpc_000.Name = "optOpc_000"
        Me.optOpc_000.Size = New System.Drawing.Size(98, 16)
        Me.optOpc_000.TabIndex = 5
        Me.optOpc_000.TabStop = True
        Me.optOpc_000.Text = "Empresa"
        Me.optOpc_000.UseVisualStyleBackColor = False
        '
        'optOpc_001
        '
        Me.optOpc_001.BackColor = System.Drawing.SystemColors.Control
        Me.optOpc_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optOpc_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optOpc_001.Location = New System.Drawing.Point(12, 37)
        Me.optOpc_001.Name = "optOpc_001"
        Me.optOpc_001.Size = New System.Drawing.Size(125, 17)
        Me.optOpc_001.TabIndex = 4
        Me.optOpc_001.TabStop = True
        Me.optOpc_001.Text = "Filial Específica"
        Me.optOpc_001.UseVisualStyleBackColor = False
        '
        'optOpc_002
        '
        Me.optOpc_002.BackColor = System.Drawing.SystemColors.Control
        Me.optOpc_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optOpc_002.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optOpc_002.Location = New System.Drawing.Point(12, 81)
        Me.optOpc_002.Name = "optOpc_002"
        Me.optOpc_002.Size = New System.Drawing.Size(138, 17)
        Me.optOpc_002.TabIndex = 3
        Me.optOpc_002.TabStop = True
        Me.optOpc_002.Text = "Lotação Específica"
        Me.optOpc_002.UseVisualStyleBackColor = False
        '
        'cmdPLst_000
        '
        Me.cmdPLst_000.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPLst_000.DisabledPicture = CType(resources.GetObject("cmdPLst_000.DisabledPicture"), System.Drawing.Image)
        Me.cmdPLst_000.Enabled = False
        Me.cmdPLst_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPLst_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPLst_000.Location = New System.Drawing.Point(292, 99)
        Me.cmdPLst_000.Name = "cmdPLst_000"
        Me.cmdPLst_000.Picture = CType(resources.GetObject("cmdPLst_000.Picture"), System.Drawing.Image)
        Me.cmdPLst_000.Size = New System.Drawing.Size(24, 22)
        Me.cmdPLst_000.TabIndex = 1
        Me.cmdPLst_000.Text = "..."
        Me.cmdPLst_000.UseVisualStyleBackColor = False
        '
        'CRTBAR1
        '
        Me.CRTBAR1.Align = VB6.VBRUN.AlignConstants.vbAlignTop
        Me.CRTBAR1.BackColor = System.Drawing.SystemColors.Control
        Me.CRTBAR1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CRTBAR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRTBAR1.Location = New System.Drawing.Point(0, 49)
        Me.CRTBAR1.Name = "CRTBAR1"
        Me.CRTBAR1.Size = New System.Drawing.Size(331, 39)
        Me.CRTBAR1.TabIndex = 13
        '
        'f77ConsistenciaVinculos
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BorderStyle = VB6.VBRUN.FormBorderStyleConstants.vbFixedSingle
        Me.ClientSize = New System.Drawing.Size(331, 403)
        Me.Controls.Add(Me.CRTBAR1)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.chkInconsistencias)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.Frame3)
        Me.Controls.Add(Me.PL1)
        Me.Controls.Add(Me.Frame1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(139, 65)
        Me.MaxButton = False
        Me.MDIChild = True
        Me.Name = "f77ConsistenciaVinculos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Consistência Vínculos Colaborador"
        Me.Frame2.ResumeLayout(False)
        Me.Frame3.ResumeLayout(False)
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Picture1.ResumeLayout(False)
        Me.Picture1.PerformLayout()
        CType(Me.PL1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
End Class
