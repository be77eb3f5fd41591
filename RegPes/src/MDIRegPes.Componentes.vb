Partial Friend Class MDIRegPes
	Inherits VBLibrary.VB6MdiForm
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MDIRegPes))
		Me.ImageList1 = New VBLibrary.VB6ImageList
		Me.ImageList1_Control = New System.Windows.Forms.ImageList(Me.components)
		Me.ImageList2 = New VBLibrary.VB6ImageList
		Me.ImageList2_Control = New System.Windows.Forms.ImageList(Me.components)
		Me.Timer1 = New VBLibrary.VB6Timer(Me.components)
		Me.stBar = New VBLibrary.VB6StatusBar
		Me.stBar_Control = New System.Windows.Forms.StatusStrip
		Me.stBar_Panel1 = New System.Windows.Forms.ToolStripStatusLabel
		Me.stBar_Panel2 = New System.Windows.Forms.ToolStripStatusLabel
		Me.stBar_Panel3 = New System.Windows.Forms.ToolStripStatusLabel
		Me.stBar_Panel4 = New System.Windows.Forms.ToolStripStatusLabel
		Me.Toolbar = New VBLibrary.VB6Toolbar
		Me.Toolbar_Control = New System.Windows.Forms.ToolStrip
		Me.Toolbar_Button1 = New System.Windows.Forms.ToolStripButton
		Me.Toolbar_Button2 = New System.Windows.Forms.ToolStripButton
		Me.Toolbar_Button3 = New System.Windows.Forms.ToolStripSeparator
		Me.Toolbar_Button4 = New System.Windows.Forms.ToolStripButton
		Me.Toolbar_Button5 = New System.Windows.Forms.ToolStripButton
		Me.Toolbar_Button6 = New System.Windows.Forms.ToolStripButton
		Me.Toolbar_Button7 = New System.Windows.Forms.ToolStripSeparator
		Me.Toolbar_Button8 = New System.Windows.Forms.ToolStripButton
		Me.Toolbar_Button9 = New System.Windows.Forms.ToolStripButton
		Me.Toolbar_Button10 = New System.Windows.Forms.ToolStripButton
		Me.Toolbar_Button11 = New System.Windows.Forms.ToolStripButton
		Me.Toolbar_Button12 = New System.Windows.Forms.ToolStripSeparator
		Me.Toolbar_Button13 = New System.Windows.Forms.ToolStripButton
		Me.Toolbar_Button14 = New System.Windows.Forms.ToolStripButton
		Me.Toolbar_Button99 = New System.Windows.Forms.ToolStripButton
		Me.picSelEmp = New VBLibrary.VB6PictureBox
		Me.cbEmpresa = New VBLibrary.VB6ComboBox
		Me.cmdFecha = New VBLibrary.VB6CommandButton
		Me.Label1 = New VBLibrary.VB6Label
		Me.MenuStrip1 = New VBLibrary.VB6MainMenu
		Me.mnuArquivo = New VBLibrary.VB6Menu
		Me.mnuArqOpc_000 = New VBLibrary.VB6Menu
		Me.mnuArqOpc_001 = New System.Windows.Forms.ToolStripSeparator
		Me.mnuArqOpc_002 = New VBLibrary.VB6Menu
		Me.mnuArqOpc_003 = New VBLibrary.VB6Menu
		Me.mnuArqOpc_004 = New VBLibrary.VB6Menu
		Me.mnuArqOpc_005 = New System.Windows.Forms.ToolStripSeparator
		Me.mnuArqOpc_006 = New VBLibrary.VB6Menu
		Me.mnuCadastros = New VBLibrary.VB6Menu
		Me.mnuCadOpc_000 = New VBLibrary.VB6Menu
		Me.mnuCadOpc_001 = New VBLibrary.VB6Menu
		Me.mnuCadOpc_002 = New System.Windows.Forms.ToolStripSeparator
		Me.mnuCadOpc_003 = New VBLibrary.VB6Menu
		Me.mnuCadOpc_004 = New VBLibrary.VB6Menu
		Me.mnuCadOpc_005 = New System.Windows.Forms.ToolStripSeparator
		Me.mnuCadOpc_006 = New VBLibrary.VB6Menu
		Me.mnuCadOpc_007 = New VBLibrary.VB6Menu
		Me.mnuCadOpc_008 = New VBLibrary.VB6Menu
		Me.mnuCadOpc_009 = New VBLibrary.VB6Menu
		Me.mnuCadOpc_010 = New VBLibrary.VB6Menu
		Me.mnuCadOpc_011 = New System.Windows.Forms.ToolStripSeparator
		Me.mnuCadOpc_012 = New VBLibrary.VB6Menu
		Me.mnuCadOpc_013 = New System.Windows.Forms.ToolStripSeparator
		Me.mnuCadOpc_014 = New VBLibrary.VB6Menu
		Me.mnuCadOpc_015 = New System.Windows.Forms.ToolStripSeparator
		Me.mnuCadOpc_016 = New VBLibrary.VB6Menu
		Me.mnuCadOpc_017 = New System.Windows.Forms.ToolStripSeparator
		Me.mnuCadOpc_018 = New VBLibrary.VB6Menu
		Me.mnuCadOpcBxd_000 = New VBLibrary.VB6Menu
		Me.mnuCadOpcBxd_001 = New VBLibrary.VB6Menu
		Me.mnuCadOpcBxd_002 = New VBLibrary.VB6Menu
		Me.mnuCadOpcBxd_003 = New VBLibrary.VB6Menu
		Me.mnuCadOpcBxd_004 = New VBLibrary.VB6Menu
		Me.mnuCadOpc_019 = New System.Windows.Forms.ToolStripSeparator
		Me.mnuCadOpc_020 = New VBLibrary.VB6Menu
		Me.mnuRegLegais = New VBLibrary.VB6Menu
		Me.mnuRLegOpc_000 = New VBLibrary.VB6Menu
		Me.mnuRLegOpc_001 = New VBLibrary.VB6Menu
		Me.mnuRLegOpc_002 = New VBLibrary.VB6Menu
		Me.mnuRLegOpc_003 = New System.Windows.Forms.ToolStripSeparator
		Me.mnuRLegOpc_004 = New VBLibrary.VB6Menu
		Me.mnuRLegHst_000 = New VBLibrary.VB6Menu
		Me.mnuRLegHst_001 = New VBLibrary.VB6Menu
		Me.mnuRLegHst_002 = New VBLibrary.VB6Menu
		Me.mnuRLegHst_003 = New VBLibrary.VB6Menu
		Me.mnuRLegHst_004 = New VBLibrary.VB6Menu
		Me.mnuRLegHst_005 = New VBLibrary.VB6Menu
		Me.mnuRLegHst_006 = New VBLibrary.VB6Menu
		Me.mnuRLegHst_007 = New VBLibrary.VB6Menu
		Me.mnuRLegHst_008 = New VBLibrary.VB6Menu
		Me.mnuRLegHst_009 = New VBLibrary.VB6Menu
		Me.mnuRLegHst_010 = New VBLibrary.VB6Menu
		Me.mnuRLegHst_011 = New VBLibrary.VB6Menu
		Me.mnuRLegHst_012 = New VBLibrary.VB6Menu
		Me.mnuRLegOpc_005 = New System.Windows.Forms.ToolStripSeparator
		Me.mnuRLegOpc_006 = New VBLibrary.VB6Menu
		Me.mnuRLegOpc_007 = New VBLibrary.VB6Menu
		Me.mnuRLegOpc_008 = New VBLibrary.VB6Menu
		Me.mnuRLegOpc_009 = New VBLibrary.VB6Menu
		Me.mnuManut = New VBLibrary.VB6Menu
		Me.mnuManutOpc_000 = New VBLibrary.VB6Menu
		Me.mnuManutOpc_001 = New VBLibrary.VB6Menu
		Me.mnuManutOpc_002 = New VBLibrary.VB6Menu
		Me.mnuManutOpc_003 = New VBLibrary.VB6Menu
		Me.mnuManutOpc_004 = New VBLibrary.VB6Menu
		Me.mnuManutOpc_005 = New VBLibrary.VB6Menu
		Me.mnuOpcoes = New VBLibrary.VB6Menu
		Me.mnuRelat = New VBLibrary.VB6Menu
		Me.mnuRelOpc_000 = New VBLibrary.VB6Menu
		Me.mnuRelOpc_001 = New VBLibrary.VB6Menu
		Me.mnuRelOpc_002 = New VBLibrary.VB6Menu
		Me.mnuRelOpc_003 = New VBLibrary.VB6Menu
		Me.mnuRelOpc_004 = New VBLibrary.VB6Menu
		Me.mnuRelOpc_005 = New VBLibrary.VB6Menu
		Me.mnuRelOpc_006 = New VBLibrary.VB6Menu
		Me.mnuRelOpc_007 = New VBLibrary.VB6Menu
		Me.mnuRelOpc_008 = New VBLibrary.VB6Menu
		Me.mnuRelOpc_009 = New VBLibrary.VB6Menu
		Me.mnuRelOpc_010 = New VBLibrary.VB6Menu
		Me.mnuRelOpc_011 = New System.Windows.Forms.ToolStripSeparator
		Me.mnuRelOpc_012 = New VBLibrary.VB6Menu
		Me.mnuRelGrafOpc_000 = New VBLibrary.VB6Menu
		Me.mnuRelGrafOpc_001 = New VBLibrary.VB6Menu
		Me.mnuRelGrafOpc_002 = New VBLibrary.VB6Menu
		Me.mnuRelOpc_013 = New System.Windows.Forms.ToolStripSeparator
		Me.mnuRelOpc_014 = New VBLibrary.VB6Menu
		Me.mnuRelExpOpc_000 = New VBLibrary.VB6Menu
		Me.mnuRelExpOpc_001 = New VBLibrary.VB6Menu
		Me.mnuRelOpc_015 = New System.Windows.Forms.ToolStripSeparator
		Me.mnuRelOpc_016 = New VBLibrary.VB6Menu
		Me.mnuRelOpc_017 = New System.Windows.Forms.ToolStripSeparator
		Me.mnuRelOpc_018 = New VBLibrary.VB6Menu
		Me.mnuRelOpc_019 = New System.Windows.Forms.ToolStripSeparator
		Me.mnuRelOpc_020 = New VBLibrary.VB6Menu
		Me.mnuCustom = New VBLibrary.VB6Menu
		Me.mnuCustomOpc_000 = New VBLibrary.VB6Menu
		Me.mnuAjuda = New VBLibrary.VB6Menu
		Me.mnuAjuOpc_000 = New VBLibrary.VB6Menu
		Me.mnuAjuOpc_001 = New System.Windows.Forms.ToolStripSeparator
		Me.mnuAjuOpc_002 = New VBLibrary.VB6Menu
		CType(Me.ImageList1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.ImageList2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.stBar, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.stBar_Control.SuspendLayout()
		CType(Me.Toolbar, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.Toolbar_Control.SuspendLayout()
		CType(Me.picSelEmp, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.picSelEmp.SuspendLayout()
		Me.MenuStrip1.SuspendLayout()
		Me.SuspendLayout()
		'
		'ImageList1
		'
		Me.ImageList1.ImageList = Me.ImageList1_Control
		Me.ImageList1.MaskColor = System.Drawing.Color.Silver
		Me.ImageList1.Name = "ImageList1"
		Me.ImageList1.Name6 = "ImageList1"
		Me.ImageList1.ParentForm = Me
		'
		'ImageList1_Control
		'
		Me.ImageList1_Control.ImageStream = CType(resources.GetObject("ImageList1_Control.ImageStream"), System.Windows.Forms.ImageListStreamer)
		Me.ImageList1_Control.TransparentColor = System.Drawing.Color.Transparent
		Me.ImageList1_Control.Images.SetKeyName(0, "")
		Me.ImageList1_Control.Images.SetKeyName(1, "")
		Me.ImageList1_Control.Images.SetKeyName(2, "")
		Me.ImageList1_Control.Images.SetKeyName(3, "")
		Me.ImageList1_Control.Images.SetKeyName(4, "")
		Me.ImageList1_Control.Images.SetKeyName(5, "")
		Me.ImageList1_Control.Images.SetKeyName(6, "")
		Me.ImageList1_Control.Images.SetKeyName(7, "")
		Me.ImageList1_Control.Images.SetKeyName(8, "")
		Me.ImageList1_Control.Images.SetKeyName(9, "")
		Me.ImageList1_Control.Images.SetKeyName(10, "")
		Me.ImageList1_Control.Images.SetKeyName(11, "")
		Me.ImageList1_Control.Images.SetKeyName(12, "")
		Me.ImageList1_Control.Images.SetKeyName(13, "")
		Me.ImageList1_Control.Images.SetKeyName(14, "")
		Me.ImageList1_Control.Images.SetKeyName(15, "")
		'
		'ImageList2
		'
		Me.ImageList2.ImageList = Me.ImageList2_Control
		Me.ImageList2.MaskColor = System.Drawing.Color.Silver
		Me.ImageList2.Name = "ImageList2"
		Me.ImageList2.Name6 = "ImageList2"
		Me.ImageList2.ParentForm = Me
		'
		'ImageList2_Control
		'
		Me.ImageList2_Control.ImageStream = CType(resources.GetObject("ImageList2_Control.ImageStream"), System.Windows.Forms.ImageListStreamer)
		Me.ImageList2_Control.TransparentColor = System.Drawing.Color.Transparent
		Me.ImageList2_Control.Images.SetKeyName(0, "")
		Me.ImageList2_Control.Images.SetKeyName(1, "")
		Me.ImageList2_Control.Images.SetKeyName(2, "")
		Me.ImageList2_Control.Images.SetKeyName(3, "")
		Me.ImageList2_Control.Images.SetKeyName(4, "")
		Me.ImageList2_Control.Images.SetKeyName(5, "")
		Me.ImageList2_Control.Images.SetKeyName(6, "")
		'
		'Timer1
		'
		Me.Timer1.Name6 = "Timer1"
		Me.Timer1.ParentForm = Me
		'
		'stBar
		'
		Me.stBar.Location = New System.Drawing.Point(0, 333)
		Me.stBar.Name = "stBar"
		Me.stBar.Size = New System.Drawing.Size(2, 2)
		Me.stBar.StatusStrip = Me.stBar_Control
		'
		'stBar_Control
		'
		Me.stBar_Control.BackColor = System.Drawing.SystemColors.Control
		Me.stBar_Control.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.stBar_Control.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.stBar_Panel1, Me.stBar_Panel2, Me.stBar_Panel3, Me.stBar_Panel4})
		Me.stBar_Control.Location = New System.Drawing.Point(0, 333)
		Me.stBar_Control.Name = "stBar_Control"
		Me.stBar_Control.ShowItemToolTips = True
		Me.stBar_Control.Size = New System.Drawing.Size(620, 22)
		Me.stBar_Control.TabIndex = 5
		'
		'stBar_Panel1
		'
		Me.stBar_Panel1.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
					Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
					Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
		Me.stBar_Panel1.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
		Me.stBar_Panel1.DoubleClickEnabled = True
		Me.stBar_Panel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.stBar_Panel1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.stBar_Panel1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.stBar_Panel1.Name = "stBar_Panel1"
		Me.stBar_Panel1.Size = New System.Drawing.Size(4, 17)
		Me.stBar_Panel1.Tag = "AutoSize" & Global.Microsoft.VisualBasic.Chr(13) & "2" & Global.Microsoft.VisualBasic.Chr(10) & "MinWidth" & Global.Microsoft.VisualBasic.Chr(13) & "2000" & Global.Microsoft.VisualBasic.Chr(10) & ""
		Me.stBar_Panel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.stBar_Panel1.ToolTipText = "DSN (BD)  em uso"
		'
		'stBar_Panel2
		'
		Me.stBar_Panel2.AutoSize = False
		Me.stBar_Panel2.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
					Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
					Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
		Me.stBar_Panel2.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
		Me.stBar_Panel2.DoubleClickEnabled = True
		Me.stBar_Panel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.stBar_Panel2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.stBar_Panel2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.stBar_Panel2.Name = "stBar_Panel2"
		Me.stBar_Panel2.Size = New System.Drawing.Size(98, 17)
		Me.stBar_Panel2.Tag = "AutoSize" & Global.Microsoft.VisualBasic.Chr(13) & "1" & Global.Microsoft.VisualBasic.Chr(10) & ""
		Me.stBar_Panel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.stBar_Panel2.ToolTipText = "Empresa correntemente selecionada"
		'
		'stBar_Panel3
		'
		Me.stBar_Panel3.AutoSize = False
		Me.stBar_Panel3.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
					Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
					Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
		Me.stBar_Panel3.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
		Me.stBar_Panel3.DoubleClickEnabled = True
		Me.stBar_Panel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.stBar_Panel3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.stBar_Panel3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.stBar_Panel3.Name = "stBar_Panel3"
		Me.stBar_Panel3.Size = New System.Drawing.Size(98, 17)
		Me.stBar_Panel3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.stBar_Panel3.ToolTipText = "Status do Módulo"
		'
		'stBar_Panel4
		'
		Me.stBar_Panel4.AutoSize = False
		Me.stBar_Panel4.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
					Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
					Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
		Me.stBar_Panel4.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
		Me.stBar_Panel4.DoubleClickEnabled = True
		Me.stBar_Panel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.stBar_Panel4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.stBar_Panel4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.stBar_Panel4.Name = "stBar_Panel4"
		Me.stBar_Panel4.Size = New System.Drawing.Size(98, 17)
		Me.stBar_Panel4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.stBar_Panel4.ToolTipText = "Versão do Módulo"
		'
		'Toolbar
		'
		Me.Toolbar.ButtonHeight = 329.7451!
		Me.Toolbar.ButtonWidth = 345.0425!
		Me.Toolbar.ImageList = Me.ImageList1
		Me.Toolbar.Location = New System.Drawing.Point(0, 24)
		Me.Toolbar.Name = "Toolbar"
		Me.Toolbar.Size = New System.Drawing.Size(2, 2)
		Me.Toolbar.ToolStrip = Me.Toolbar_Control
		'
		'Toolbar_Control
		'
		Me.Toolbar_Control.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Toolbar_Control.ImageList = Me.ImageList1.ImageList
		Me.Toolbar_Control.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Toolbar_Button1, Me.Toolbar_Button2, Me.Toolbar_Button3, Me.Toolbar_Button4, Me.Toolbar_Button5, Me.Toolbar_Button6, Me.Toolbar_Button7, Me.Toolbar_Button8, Me.Toolbar_Button9, Me.Toolbar_Button10, Me.Toolbar_Button11, Me.Toolbar_Button12, Me.Toolbar_Button13, Me.Toolbar_Button14, Me.Toolbar_Button99})
		Me.Toolbar_Control.Location = New System.Drawing.Point(0, 24)
		Me.Toolbar_Control.Name = "Toolbar_Control"
		Me.Toolbar_Control.Size = New System.Drawing.Size(620, 25)
		Me.Toolbar_Control.TabIndex = 4
		'
		'Toolbar_Button1
		'
		Me.Toolbar_Button1.AutoSize = False
		Me.Toolbar_Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Toolbar_Button1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Toolbar_Button1.ImageIndex = 0
		Me.Toolbar_Button1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me.Toolbar_Button1.ImageTransparentColor = System.Drawing.Color.Silver
		Me.Toolbar_Button1.Name = "Toolbar_Button1"
		Me.Toolbar_Button1.Size = New System.Drawing.Size(23, 22)
		Me.Toolbar_Button1.Tag = "Key" & Global.Microsoft.VisualBasic.Chr(13) & "SAI" & Global.Microsoft.VisualBasic.Chr(10) & ""
		Me.Toolbar_Button1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.Toolbar_Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me.Toolbar_Button1.ToolTipText = "Encerra o módulo"
		'
		'Toolbar_Button2
		'
		Me.Toolbar_Button2.AutoSize = False
		Me.Toolbar_Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Toolbar_Button2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Toolbar_Button2.ImageIndex = 13
		Me.Toolbar_Button2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me.Toolbar_Button2.ImageTransparentColor = System.Drawing.Color.Silver
		Me.Toolbar_Button2.Name = "Toolbar_Button2"
		Me.Toolbar_Button2.Size = New System.Drawing.Size(23, 22)
		Me.Toolbar_Button2.Tag = "Key" & Global.Microsoft.VisualBasic.Chr(13) & "EMPRESA" & Global.Microsoft.VisualBasic.Chr(10) & ""
		Me.Toolbar_Button2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.Toolbar_Button2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me.Toolbar_Button2.ToolTipText = "Seleciona Empresa"
		'
		'Toolbar_Button3
		'
		Me.Toolbar_Button3.AutoSize = False
		Me.Toolbar_Button3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Toolbar_Button3.Name = "Toolbar_Button3"
		Me.Toolbar_Button3.Size = New System.Drawing.Size(7, 22)
		Me.Toolbar_Button3.Tag = "Style" & Global.Microsoft.VisualBasic.Chr(13) & "3" & Global.Microsoft.VisualBasic.Chr(10) & ""
		'
		'Toolbar_Button4
		'
		Me.Toolbar_Button4.AutoSize = False
		Me.Toolbar_Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Toolbar_Button4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Toolbar_Button4.ImageIndex = 7
		Me.Toolbar_Button4.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me.Toolbar_Button4.ImageTransparentColor = System.Drawing.Color.Silver
		Me.Toolbar_Button4.Name = "Toolbar_Button4"
		Me.Toolbar_Button4.Size = New System.Drawing.Size(23, 22)
		Me.Toolbar_Button4.Tag = "Key" & Global.Microsoft.VisualBasic.Chr(13) & "CALENDAR" & Global.Microsoft.VisualBasic.Chr(10) & ""
		Me.Toolbar_Button4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.Toolbar_Button4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me.Toolbar_Button4.ToolTipText = "Abre o calendário"
		'
		'Toolbar_Button5
		'
		Me.Toolbar_Button5.AutoSize = False
		Me.Toolbar_Button5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Toolbar_Button5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Toolbar_Button5.ImageIndex = 2
		Me.Toolbar_Button5.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me.Toolbar_Button5.ImageTransparentColor = System.Drawing.Color.Silver
		Me.Toolbar_Button5.Name = "Toolbar_Button5"
		Me.Toolbar_Button5.Size = New System.Drawing.Size(23, 22)
		Me.Toolbar_Button5.Tag = "Key" & Global.Microsoft.VisualBasic.Chr(13) & "CALC" & Global.Microsoft.VisualBasic.Chr(10) & ""
		Me.Toolbar_Button5.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.Toolbar_Button5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me.Toolbar_Button5.ToolTipText = "Invoca a calculadora do Windows"
		'
		'Toolbar_Button6
		'
		Me.Toolbar_Button6.AutoSize = False
		Me.Toolbar_Button6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Toolbar_Button6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Toolbar_Button6.ImageIndex = 3
		Me.Toolbar_Button6.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me.Toolbar_Button6.ImageTransparentColor = System.Drawing.Color.Silver
		Me.Toolbar_Button6.Name = "Toolbar_Button6"
		Me.Toolbar_Button6.Size = New System.Drawing.Size(23, 22)
		Me.Toolbar_Button6.Tag = "Key" & Global.Microsoft.VisualBasic.Chr(13) & "AJUDA" & Global.Microsoft.VisualBasic.Chr(10) & ""
		Me.Toolbar_Button6.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.Toolbar_Button6.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me.Toolbar_Button6.ToolTipText = "Abre a ajuda do módulo"
		'
		'Toolbar_Button7
		'
		Me.Toolbar_Button7.AutoSize = False
		Me.Toolbar_Button7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Toolbar_Button7.Name = "Toolbar_Button7"
		Me.Toolbar_Button7.Size = New System.Drawing.Size(7, 22)
		Me.Toolbar_Button7.Tag = "Style" & Global.Microsoft.VisualBasic.Chr(13) & "3" & Global.Microsoft.VisualBasic.Chr(10) & ""
		'
		'Toolbar_Button8
		'
		Me.Toolbar_Button8.AutoSize = False
		Me.Toolbar_Button8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Toolbar_Button8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Toolbar_Button8.ImageIndex = 4
		Me.Toolbar_Button8.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me.Toolbar_Button8.ImageTransparentColor = System.Drawing.Color.Silver
		Me.Toolbar_Button8.Name = "Toolbar_Button8"
		Me.Toolbar_Button8.Size = New System.Drawing.Size(23, 22)
		Me.Toolbar_Button8.Tag = "Key" & Global.Microsoft.VisualBasic.Chr(13) & "COLAB" & Global.Microsoft.VisualBasic.Chr(10) & ""
		Me.Toolbar_Button8.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.Toolbar_Button8.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me.Toolbar_Button8.ToolTipText = "Abre o Cadastro de Pessoal"
		'
		'Toolbar_Button9
		'
		Me.Toolbar_Button9.AutoSize = False
		Me.Toolbar_Button9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Toolbar_Button9.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Toolbar_Button9.ImageIndex = 14
		Me.Toolbar_Button9.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me.Toolbar_Button9.ImageTransparentColor = System.Drawing.Color.Silver
		Me.Toolbar_Button9.Name = "Toolbar_Button9"
		Me.Toolbar_Button9.Size = New System.Drawing.Size(23, 22)
		Me.Toolbar_Button9.Tag = "Key" & Global.Microsoft.VisualBasic.Chr(13) & "GRUPOHORARIO" & Global.Microsoft.VisualBasic.Chr(10) & ""
		Me.Toolbar_Button9.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.Toolbar_Button9.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me.Toolbar_Button9.ToolTipText = "Grupo de Horários"
		'
		'Toolbar_Button10
		'
		Me.Toolbar_Button10.AutoSize = False
		Me.Toolbar_Button10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Toolbar_Button10.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Toolbar_Button10.ImageIndex = 8
		Me.Toolbar_Button10.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me.Toolbar_Button10.ImageTransparentColor = System.Drawing.Color.Silver
		Me.Toolbar_Button10.Name = "Toolbar_Button10"
		Me.Toolbar_Button10.Size = New System.Drawing.Size(23, 22)
		Me.Toolbar_Button10.Tag = "Key" & Global.Microsoft.VisualBasic.Chr(13) & "HORARIO" & Global.Microsoft.VisualBasic.Chr(10) & ""
		Me.Toolbar_Button10.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.Toolbar_Button10.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me.Toolbar_Button10.ToolTipText = "Abre o Cadastro de Horários"
		'
		'Toolbar_Button11
		'
		Me.Toolbar_Button11.AutoSize = False
		Me.Toolbar_Button11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Toolbar_Button11.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Toolbar_Button11.ImageIndex = 9
		Me.Toolbar_Button11.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me.Toolbar_Button11.ImageTransparentColor = System.Drawing.Color.Silver
		Me.Toolbar_Button11.Name = "Toolbar_Button11"
		Me.Toolbar_Button11.Size = New System.Drawing.Size(23, 22)
		Me.Toolbar_Button11.Tag = "Key" & Global.Microsoft.VisualBasic.Chr(13) & "TPPESSOA" & Global.Microsoft.VisualBasic.Chr(10) & ""
		Me.Toolbar_Button11.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.Toolbar_Button11.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me.Toolbar_Button11.ToolTipText = "Abre o Cadastro de Tipos de Pessoa"
		'
		'Toolbar_Button12
		'
		Me.Toolbar_Button12.AutoSize = False
		Me.Toolbar_Button12.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Toolbar_Button12.Name = "Toolbar_Button12"
		Me.Toolbar_Button12.Size = New System.Drawing.Size(7, 22)
		Me.Toolbar_Button12.Tag = "Style" & Global.Microsoft.VisualBasic.Chr(13) & "3" & Global.Microsoft.VisualBasic.Chr(10) & ""
		'
		'Toolbar_Button13
		'
		Me.Toolbar_Button13.AutoSize = False
		Me.Toolbar_Button13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Toolbar_Button13.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Toolbar_Button13.ImageIndex = 6
		Me.Toolbar_Button13.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me.Toolbar_Button13.ImageTransparentColor = System.Drawing.Color.Silver
		Me.Toolbar_Button13.Name = "Toolbar_Button13"
		Me.Toolbar_Button13.Size = New System.Drawing.Size(23, 22)
		Me.Toolbar_Button13.Tag = "Key" & Global.Microsoft.VisualBasic.Chr(13) & "REG_LEG" & Global.Microsoft.VisualBasic.Chr(10) & ""
		Me.Toolbar_Button13.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.Toolbar_Button13.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me.Toolbar_Button13.ToolTipText = "Abre o Registro de Afastamentos"
		'
		'Toolbar_Button14
		'
		Me.Toolbar_Button14.AutoSize = False
		Me.Toolbar_Button14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Toolbar_Button14.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Toolbar_Button14.ImageIndex = 11
		Me.Toolbar_Button14.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me.Toolbar_Button14.ImageTransparentColor = System.Drawing.Color.Silver
		Me.Toolbar_Button14.Name = "Toolbar_Button14"
		Me.Toolbar_Button14.Size = New System.Drawing.Size(23, 22)
		Me.Toolbar_Button14.Tag = "Key" & Global.Microsoft.VisualBasic.Chr(13) & "FICHA_REG" & Global.Microsoft.VisualBasic.Chr(10) & ""
		Me.Toolbar_Button14.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.Toolbar_Button14.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me.Toolbar_Button14.ToolTipText = "Ficha de Registro Eletrônica"
		'
		'Toolbar_Button99
		'
		Me.Toolbar_Button99.AutoSize = False
		Me.Toolbar_Button99.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Toolbar_Button99.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Toolbar_Button99.Image = CType(resources.GetObject("Toolbar_Button99.Image"), System.Drawing.Image)
		Me.Toolbar_Button99.ImageTransparentColor = System.Drawing.Color.Silver
		Me.Toolbar_Button99.Name = "Toolbar_Button99"
		Me.Toolbar_Button99.Size = New System.Drawing.Size(23, 22)
		Me.Toolbar_Button99.Tag = "Key" & Global.Microsoft.VisualBasic.Chr(13) & "GRAVATELA" & Global.Microsoft.VisualBasic.Chr(10) & ""
		Me.Toolbar_Button99.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.Toolbar_Button99.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me.Toolbar_Button99.ToolTipText = "Grava a tela"
		'
		'picSelEmp
		'
		Me.picSelEmp.BackColor = System.Drawing.SystemColors.Control
		Me.picSelEmp.BorderStyle = VBLibrary.VB6BorderStyleConstants.vbBSSingle
		Me.picSelEmp.Controls.Add(Me.cbEmpresa)
		Me.picSelEmp.Controls.Add(Me.cmdFecha)
		Me.picSelEmp.Controls.Add(Me.Label1)
		Me.picSelEmp.Dock = System.Windows.Forms.DockStyle.Top
		Me.picSelEmp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.picSelEmp.ForeColor = System.Drawing.SystemColors.ControlText
		Me.picSelEmp.Location = New System.Drawing.Point(0, 49)
		Me.picSelEmp.Name = "picSelEmp"
		Me.picSelEmp.Size = New System.Drawing.Size(620, 29)
		Me.picSelEmp.TabIndex = 0
		'
		'cbEmpresa
		'
		Me.cbEmpresa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cbEmpresa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cbEmpresa.Location = New System.Drawing.Point(107, 2)
		Me.cbEmpresa.Name = "cbEmpresa"
		Me.cbEmpresa.Size = New System.Drawing.Size(441, 21)
		Me.cbEmpresa.Style = VBLibrary.VBRUN.ComboBoxConstants.vbComboDropdownList
		Me.cbEmpresa.TabIndex = 2
		'
		'cmdFecha
		'
		Me.cmdFecha.BackColor = System.Drawing.SystemColors.Control
		Me.cmdFecha.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdFecha.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdFecha.Location = New System.Drawing.Point(553, 1)
		Me.cmdFecha.Name = "cmdFecha"
		Me.cmdFecha.Size = New System.Drawing.Size(56, 23)
		Me.cmdFecha.TabIndex = 1
		Me.cmdFecha.Text = "&Fecha"
		Me.cmdFecha.UseVisualStyleBackColor = False
		'
		'Label1
		'
		Me.Label1.AutoSize = True
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(5, 5)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(98, 13)
		Me.Label1.TabIndex = 3
		Me.Label1.Text = "Selecione Empresa"
		'
		'MenuStrip1
		'
		Me.MenuStrip1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuArquivo, Me.mnuCadastros, Me.mnuRegLegais, Me.mnuManut, Me.mnuOpcoes, Me.mnuRelat, Me.mnuCustom, Me.mnuAjuda})
		Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
		Me.MenuStrip1.Name = "MenuStrip1"
		Me.MenuStrip1.Size = New System.Drawing.Size(620, 24)
		Me.MenuStrip1.TabIndex = 6
		'
		'mnuArquivo
		'
		Me.mnuArquivo.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuArqOpc_000, Me.mnuArqOpc_001, Me.mnuArqOpc_002, Me.mnuArqOpc_003, Me.mnuArqOpc_004, Me.mnuArqOpc_005, Me.mnuArqOpc_006})
		Me.mnuArquivo.Name = "mnuArquivo"
		Me.mnuArquivo.Size = New System.Drawing.Size(55, 20)
		Me.mnuArquivo.Text = "&Arquivo"
		'
		'mnuArqOpc_000
		'
		Me.mnuArqOpc_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.mnuArqOpc_000.Name = "mnuArqOpc_000"
		Me.mnuArqOpc_000.Size = New System.Drawing.Size(193, 22)
		Me.mnuArqOpc_000.Text = "Seleção de &Empresa"
		'
		'mnuArqOpc_001
		'
		Me.mnuArqOpc_001.Name = "mnuArqOpc_001"
		Me.mnuArqOpc_001.Size = New System.Drawing.Size(190, 6)
		'
		'mnuArqOpc_002
		'
		Me.mnuArqOpc_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.mnuArqOpc_002.Name = "mnuArqOpc_002"
		Me.mnuArqOpc_002.Size = New System.Drawing.Size(193, 22)
		Me.mnuArqOpc_002.Text = "&Altera a Senha..."
		'
		'mnuArqOpc_003
		'
		Me.mnuArqOpc_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.mnuArqOpc_003.Name = "mnuArqOpc_003"
		Me.mnuArqOpc_003.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F2), System.Windows.Forms.Keys)
		Me.mnuArqOpc_003.Size = New System.Drawing.Size(193, 22)
		Me.mnuArqOpc_003.Text = "&Bloqueia Módulo"
		'
		'mnuArqOpc_004
		'
		Me.mnuArqOpc_004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.mnuArqOpc_004.Name = "mnuArqOpc_004"
		Me.mnuArqOpc_004.Size = New System.Drawing.Size(193, 22)
		Me.mnuArqOpc_004.Text = "&Mostra títulos Toolbar"
		'
		'mnuArqOpc_005
		'
		Me.mnuArqOpc_005.Name = "mnuArqOpc_005"
		Me.mnuArqOpc_005.Size = New System.Drawing.Size(190, 6)
		'
		'mnuArqOpc_006
		'
		Me.mnuArqOpc_006.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.mnuArqOpc_006.Name = "mnuArqOpc_006"
		Me.mnuArqOpc_006.Size = New System.Drawing.Size(193, 22)
		Me.mnuArqOpc_006.Text = "&Sair"
		'
		'mnuCadastros
		'
		Me.mnuCadastros.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuCadOpc_000, Me.mnuCadOpc_001, Me.mnuCadOpc_002, Me.mnuCadOpc_003, Me.mnuCadOpc_004, Me.mnuCadOpc_005, Me.mnuCadOpc_006, Me.mnuCadOpc_007, Me.mnuCadOpc_008, Me.mnuCadOpc_009, Me.mnuCadOpc_010, Me.mnuCadOpc_011, Me.mnuCadOpc_012, Me.mnuCadOpc_013, Me.mnuCadOpc_014, Me.mnuCadOpc_015, Me.mnuCadOpc_016, Me.mnuCadOpc_017, Me.mnuCadOpc_018, Me.mnuCadOpc_019, Me.mnuCadOpc_020})
		Me.mnuCadastros.HelpContextID = 40100000
		Me.mnuCadastros.Name = "mnuCadastros"
		Me.mnuCadastros.Size = New System.Drawing.Size(66, 20)
		Me.mnuCadastros.Text = "&Cadastros"
		'
		'mnuCadOpc_000
		'
		Me.mnuCadOpc_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.mnuCadOpc_000.Name = "mnuCadOpc_000"
		Me.mnuCadOpc_000.Size = New System.Drawing.Size(259, 22)
		Me.mnuCadOpc_000.Text = "&Cadastro de Pessoal"
		'
		'mnuCadOpc_001
		'
		Me.mnuCadOpc_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.mnuCadOpc_001.Name = "mnuCadOpc_001"
		Me.mnuCadOpc_001.Size = New System.Drawing.Size(259, 22)
		Me.mnuCadOpc_001.Text = "&Extensão do Cadastro de Pessoal"
		'
		'mnuCadOpc_002
		'
		Me.mnuCadOpc_002.Name = "mnuCadOpc_002"
		Me.mnuCadOpc_002.Size = New System.Drawing.Size(256, 6)
		'
		'mnuCadOpc_003
		'
		Me.mnuCadOpc_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.mnuCadOpc_003.Name = "mnuCadOpc_003"
		Me.mnuCadOpc_003.Size = New System.Drawing.Size(259, 22)
		Me.mnuCadOpc_003.Text = "&Grupos de Horários"
		'
		'mnuCadOpc_004
		'
		Me.mnuCadOpc_004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.mnuCadOpc_004.Name = "mnuCadOpc_004"
		Me.mnuCadOpc_004.Size = New System.Drawing.Size(259, 22)
		Me.mnuCadOpc_004.Text = "&Horários"
		'
		'mnuCadOpc_005
		'
		Me.mnuCadOpc_005.Name = "mnuCadOpc_005"
		Me.mnuCadOpc_005.Size = New System.Drawing.Size(256, 6)
		'
		'mnuCadOpc_006
		'
		Me.mnuCadOpc_006.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.mnuCadOpc_006.Name = "mnuCadOpc_006"
		Me.mnuCadOpc_006.Size = New System.Drawing.Size(259, 22)
		Me.mnuCadOpc_006.Text = "Tipos de &Dependentes"
		'
		'mnuCadOpc_007
		'
		Me.mnuCadOpc_007.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.mnuCadOpc_007.Name = "mnuCadOpc_007"
		Me.mnuCadOpc_007.Size = New System.Drawing.Size(259, 22)
		Me.mnuCadOpc_007.Text = "Tipos de &Movimentação"
		'
		'mnuCadOpc_008
		'
		Me.mnuCadOpc_008.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.mnuCadOpc_008.Name = "mnuCadOpc_008"
		Me.mnuCadOpc_008.Size = New System.Drawing.Size(259, 22)
		Me.mnuCadOpc_008.Text = "Tipos de &Afastamentos"
		'
		'mnuCadOpc_009
		'
		Me.mnuCadOpc_009.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.mnuCadOpc_009.Name = "mnuCadOpc_009"
		Me.mnuCadOpc_009.Size = New System.Drawing.Size(259, 22)
		Me.mnuCadOpc_009.Text = "Tipos de &Pessoa"
		'
		'mnuCadOpc_010
		'
		Me.mnuCadOpc_010.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.mnuCadOpc_010.Name = "mnuCadOpc_010"
		Me.mnuCadOpc_010.Size = New System.Drawing.Size(259, 22)
		Me.mnuCadOpc_010.Text = "Tipos de &Ocorrências Disciplinares"
		'
		'mnuCadOpc_011
		'
		Me.mnuCadOpc_011.Name = "mnuCadOpc_011"
		Me.mnuCadOpc_011.Size = New System.Drawing.Size(256, 6)
		'
		'mnuCadOpc_012
		'
		Me.mnuCadOpc_012.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.mnuCadOpc_012.Name = "mnuCadOpc_012"
		Me.mnuCadOpc_012.Size = New System.Drawing.Size(259, 22)
		Me.mnuCadOpc_012.Text = "Dirigentes &Sindicais"
		'
		'mnuCadOpc_013
		'
		Me.mnuCadOpc_013.Name = "mnuCadOpc_013"
		Me.mnuCadOpc_013.Size = New System.Drawing.Size(256, 6)
		'
		'mnuCadOpc_014
		'
		Me.mnuCadOpc_014.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.mnuCadOpc_014.Name = "mnuCadOpc_014"
		Me.mnuCadOpc_014.Size = New System.Drawing.Size(259, 22)
		Me.mnuCadOpc_014.Text = "Motivos de &Ocorrências Disciplinares"
		'
		'mnuCadOpc_015
		'
		Me.mnuCadOpc_015.Name = "mnuCadOpc_015"
		Me.mnuCadOpc_015.Size = New System.Drawing.Size(256, 6)
		'
		'mnuCadOpc_016
		'
		Me.mnuCadOpc_016.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.mnuCadOpc_016.Name = "mnuCadOpc_016"
		Me.mnuCadOpc_016.Size = New System.Drawing.Size(259, 22)
		Me.mnuCadOpc_016.Text = "A&lojamentos"
		'
		'mnuCadOpc_017
		'
		Me.mnuCadOpc_017.Name = "mnuCadOpc_017"
		Me.mnuCadOpc_017.Size = New System.Drawing.Size(256, 6)
		'
		'mnuCadOpc_018
		'
		Me.mnuCadOpc_018.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuCadOpcBxd_000, Me.mnuCadOpcBxd_001, Me.mnuCadOpcBxd_002, Me.mnuCadOpcBxd_003, Me.mnuCadOpcBxd_004})
		Me.mnuCadOpc_018.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.mnuCadOpc_018.Name = "mnuCadOpc_018"
		Me.mnuCadOpc_018.Size = New System.Drawing.Size(259, 22)
		Me.mnuCadOpc_018.Text = "Controle de Baixada"
		'
		'mnuCadOpcBxd_000
		'
		Me.mnuCadOpcBxd_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.mnuCadOpcBxd_000.Name = "mnuCadOpcBxd_000"
		Me.mnuCadOpcBxd_000.Size = New System.Drawing.Size(127, 22)
		Me.mnuCadOpcBxd_000.Text = "Baixadas"
		'
		'mnuCadOpcBxd_001
		'
		Me.mnuCadOpcBxd_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.mnuCadOpcBxd_001.Name = "mnuCadOpcBxd_001"
		Me.mnuCadOpcBxd_001.Size = New System.Drawing.Size(127, 22)
		Me.mnuCadOpcBxd_001.Text = "Histórico"
		'
		'mnuCadOpcBxd_002
		'
		Me.mnuCadOpcBxd_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.mnuCadOpcBxd_002.Name = "mnuCadOpcBxd_002"
		Me.mnuCadOpcBxd_002.Size = New System.Drawing.Size(127, 22)
		Me.mnuCadOpcBxd_002.Text = "Municípios"
		'
		'mnuCadOpcBxd_003
		'
		Me.mnuCadOpcBxd_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.mnuCadOpcBxd_003.Name = "mnuCadOpcBxd_003"
		Me.mnuCadOpcBxd_003.Size = New System.Drawing.Size(127, 22)
		Me.mnuCadOpcBxd_003.Text = "Importação"
		'
		'mnuCadOpcBxd_004
		'
		Me.mnuCadOpcBxd_004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.mnuCadOpcBxd_004.Name = "mnuCadOpcBxd_004"
		Me.mnuCadOpcBxd_004.Size = New System.Drawing.Size(127, 22)
		Me.mnuCadOpcBxd_004.Text = "Relatórios"
		'
		'mnuCadOpc_019
		'
		Me.mnuCadOpc_019.Name = "mnuCadOpc_019"
		Me.mnuCadOpc_019.Size = New System.Drawing.Size(256, 6)
		'
		'mnuCadOpc_020
		'
		Me.mnuCadOpc_020.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.mnuCadOpc_020.Name = "mnuCadOpc_020"
		Me.mnuCadOpc_020.Size = New System.Drawing.Size(259, 22)
		Me.mnuCadOpc_020.Text = "&Solictação de Inclusão de Dependente"
		'
		'mnuRegLegais
		'
		Me.mnuRegLegais.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuRLegOpc_000, Me.mnuRLegOpc_001, Me.mnuRLegOpc_002, Me.mnuRLegOpc_003, Me.mnuRLegOpc_004, Me.mnuRLegOpc_005, Me.mnuRLegOpc_006, Me.mnuRLegOpc_007, Me.mnuRLegOpc_008, Me.mnuRLegOpc_009})
		Me.mnuRegLegais.HelpContextID = 40200000
		Me.mnuRegLegais.Name = "mnuRegLegais"
		Me.mnuRegLegais.Size = New System.Drawing.Size(76, 20)
		Me.mnuRegLegais.Text = "Reg. &Legais"
		'
		'mnuRLegOpc_000
		'
		Me.mnuRLegOpc_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.mnuRLegOpc_000.Name = "mnuRLegOpc_000"
		Me.mnuRLegOpc_000.Size = New System.Drawing.Size(226, 22)
		Me.mnuRLegOpc_000.Text = "&Afastamentos"
		'
		'mnuRLegOpc_001
		'
		Me.mnuRLegOpc_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.mnuRLegOpc_001.Name = "mnuRLegOpc_001"
		Me.mnuRLegOpc_001.Size = New System.Drawing.Size(226, 22)
		Me.mnuRLegOpc_001.Text = "&Movimentação"
		'
		'mnuRLegOpc_002
		'
		Me.mnuRLegOpc_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.mnuRLegOpc_002.Name = "mnuRLegOpc_002"
		Me.mnuRLegOpc_002.Size = New System.Drawing.Size(226, 22)
		Me.mnuRLegOpc_002.Text = "Movimentação &Coletiva"
		'
		'mnuRLegOpc_003
		'
		Me.mnuRLegOpc_003.Name = "mnuRLegOpc_003"
		Me.mnuRLegOpc_003.Size = New System.Drawing.Size(223, 6)
		'
		'mnuRLegOpc_004
		'
		Me.mnuRLegOpc_004.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuRLegHst_000, Me.mnuRLegHst_001, Me.mnuRLegHst_002, Me.mnuRLegHst_003, Me.mnuRLegHst_004, Me.mnuRLegHst_005, Me.mnuRLegHst_006, Me.mnuRLegHst_007, Me.mnuRLegHst_008, Me.mnuRLegHst_009, Me.mnuRLegHst_010, Me.mnuRLegHst_011, Me.mnuRLegHst_012})
		Me.mnuRLegOpc_004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.mnuRLegOpc_004.Name = "mnuRLegOpc_004"
		Me.mnuRLegOpc_004.Size = New System.Drawing.Size(226, 22)
		Me.mnuRLegOpc_004.Text = "&Históricos"
		'
		'mnuRLegHst_000
		'
		Me.mnuRLegHst_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.mnuRLegHst_000.Name = "mnuRLegHst_000"
		Me.mnuRLegHst_000.Size = New System.Drawing.Size(243, 22)
		Me.mnuRLegHst_000.Text = "&Movimentação"
		'
		'mnuRLegHst_001
		'
		Me.mnuRLegHst_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.mnuRLegHst_001.Name = "mnuRLegHst_001"
		Me.mnuRLegHst_001.Size = New System.Drawing.Size(243, 22)
		Me.mnuRLegHst_001.Text = "&Salarial"
		'
		'mnuRLegHst_002
		'
		Me.mnuRLegHst_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.mnuRLegHst_002.Name = "mnuRLegHst_002"
		Me.mnuRLegHst_002.Size = New System.Drawing.Size(243, 22)
		Me.mnuRLegHst_002.Text = "&Férias"
		'
		'mnuRLegHst_003
		'
		Me.mnuRLegHst_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.mnuRLegHst_003.Name = "mnuRLegHst_003"
		Me.mnuRLegHst_003.Size = New System.Drawing.Size(243, 22)
		Me.mnuRLegHst_003.Text = "&Lotação"
		'
		'mnuRLegHst_004
		'
		Me.mnuRLegHst_004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.mnuRLegHst_004.Name = "mnuRLegHst_004"
		Me.mnuRLegHst_004.Size = New System.Drawing.Size(243, 22)
		Me.mnuRLegHst_004.Text = "&Códigos GFIP/eSocial"
		'
		'mnuRLegHst_005
		'
		Me.mnuRLegHst_005.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.mnuRLegHst_005.Name = "mnuRLegHst_005"
		Me.mnuRLegHst_005.Size = New System.Drawing.Size(243, 22)
		Me.mnuRLegHst_005.Text = "&Disciplinar"
		'
		'mnuRLegHst_006
		'
		Me.mnuRLegHst_006.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.mnuRLegHst_006.Name = "mnuRLegHst_006"
		Me.mnuRLegHst_006.Size = New System.Drawing.Size(243, 22)
		Me.mnuRLegHst_006.Text = "&Vistos"
		Me.mnuRLegHst_006.Visible = False
		'
		'mnuRLegHst_007
		'
		Me.mnuRLegHst_007.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.mnuRLegHst_007.Name = "mnuRLegHst_007"
		Me.mnuRLegHst_007.Size = New System.Drawing.Size(243, 22)
		Me.mnuRLegHst_007.Text = "Su&bstituição"
		'
		'mnuRLegHst_008
		'
		Me.mnuRLegHst_008.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.mnuRLegHst_008.Name = "mnuRLegHst_008"
		Me.mnuRLegHst_008.Size = New System.Drawing.Size(243, 22)
		Me.mnuRLegHst_008.Text = "Licença &Prêmio"
		'
		'mnuRLegHst_009
		'
		Me.mnuRLegHst_009.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.mnuRLegHst_009.Name = "mnuRLegHst_009"
		Me.mnuRLegHst_009.Size = New System.Drawing.Size(243, 22)
		Me.mnuRLegHst_009.Text = "Contribuição Sindical"
		'
		'mnuRLegHst_010
		'
		Me.mnuRLegHst_010.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.mnuRLegHst_010.Name = "mnuRLegHst_010"
		Me.mnuRLegHst_010.Size = New System.Drawing.Size(243, 22)
		Me.mnuRLegHst_010.Text = "Convocações Trabalho Intermitente"
		'
		'mnuRLegHst_011
		'
		Me.mnuRLegHst_011.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.mnuRLegHst_011.Name = "mnuRLegHst_011"
		Me.mnuRLegHst_011.Size = New System.Drawing.Size(243, 22)
		Me.mnuRLegHst_011.Text = "Multiambientes de Trabalho"
		'
		'mnuRLegHst_012
		'
		Me.mnuRLegHst_012.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.mnuRLegHst_012.Name = "mnuRLegHst_012"
		Me.mnuRLegHst_012.Size = New System.Drawing.Size(243, 22)
		Me.mnuRLegHst_012.Text = "Descanso Pessoa Jurídica"
		Me.mnuRLegHst_012.Visible = False
		'
		'mnuRLegOpc_005
		'
		Me.mnuRLegOpc_005.Name = "mnuRLegOpc_005"
		Me.mnuRLegOpc_005.Size = New System.Drawing.Size(223, 6)
		'
		'mnuRLegOpc_006
		'
		Me.mnuRLegOpc_006.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.mnuRLegOpc_006.Name = "mnuRLegOpc_006"
		Me.mnuRLegOpc_006.Size = New System.Drawing.Size(226, 22)
		Me.mnuRLegOpc_006.Text = "&Ficha de Registro Eletrônica"
		'
		'mnuRLegOpc_007
		'
		Me.mnuRLegOpc_007.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.mnuRLegOpc_007.Name = "mnuRLegOpc_007"
		Me.mnuRLegOpc_007.Size = New System.Drawing.Size(226, 22)
		Me.mnuRLegOpc_007.Text = "&Gerenciador de Fotos"
		'
		'mnuRLegOpc_008
		'
		Me.mnuRLegOpc_008.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.mnuRLegOpc_008.Name = "mnuRLegOpc_008"
		Me.mnuRLegOpc_008.Size = New System.Drawing.Size(226, 22)
		Me.mnuRLegOpc_008.Text = "Solicitação de Movimento"
		'
		'mnuRLegOpc_009
		'
		Me.mnuRLegOpc_009.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.mnuRLegOpc_009.Name = "mnuRLegOpc_009"
		Me.mnuRLegOpc_009.Size = New System.Drawing.Size(226, 22)
		Me.mnuRLegOpc_009.Text = "Substituto Função de Confiança"
		Me.mnuRLegOpc_009.Visible = False
		'
		'mnuManut
		'
		Me.mnuManut.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuManutOpc_000, Me.mnuManutOpc_001, Me.mnuManutOpc_002, Me.mnuManutOpc_003, Me.mnuManutOpc_004, Me.mnuManutOpc_005})
		Me.mnuManut.HelpContextID = 40300000
		Me.mnuManut.Name = "mnuManut"
		Me.mnuManut.Size = New System.Drawing.Size(79, 20)
		Me.mnuManut.Text = "&Manutenção"
		'
		'mnuManutOpc_000
		'
		Me.mnuManutOpc_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.mnuManutOpc_000.Name = "mnuManutOpc_000"
		Me.mnuManutOpc_000.Size = New System.Drawing.Size(313, 22)
		Me.mnuManutOpc_000.Text = "&Manutenção Tipos de Pessoa do Colaborador"
		'
		'mnuManutOpc_001
		'
		Me.mnuManutOpc_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.mnuManutOpc_001.Name = "mnuManutOpc_001"
		Me.mnuManutOpc_001.Size = New System.Drawing.Size(313, 22)
		Me.mnuManutOpc_001.Text = "&Vinculação do Colaborador a Projetos"
		'
		'mnuManutOpc_002
		'
		Me.mnuManutOpc_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.mnuManutOpc_002.Name = "mnuManutOpc_002"
		Me.mnuManutOpc_002.Size = New System.Drawing.Size(313, 22)
		Me.mnuManutOpc_002.Text = "&Reajuste de Extensão do Cadastro de Pessoal"
		'
		'mnuManutOpc_003
		'
		Me.mnuManutOpc_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.mnuManutOpc_003.Name = "mnuManutOpc_003"
		Me.mnuManutOpc_003.Size = New System.Drawing.Size(313, 22)
		Me.mnuManutOpc_003.Text = "&Rotina de Ajuste da Data de Admissão"
		Me.mnuManutOpc_003.Visible = False
		'
		'mnuManutOpc_004
		'
		Me.mnuManutOpc_004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.mnuManutOpc_004.Name = "mnuManutOpc_004"
		Me.mnuManutOpc_004.Size = New System.Drawing.Size(313, 22)
		Me.mnuManutOpc_004.Text = "Manutenção de Campos de &Extensão"
		'
		'mnuManutOpc_005
		'
		Me.mnuManutOpc_005.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.mnuManutOpc_005.Name = "mnuManutOpc_005"
		Me.mnuManutOpc_005.Size = New System.Drawing.Size(313, 22)
		Me.mnuManutOpc_005.Text = "Rotina de Cópia de Cadastro de Pessoal Individual"
		'
		'mnuOpcoes
		'
		Me.mnuOpcoes.Name = "mnuOpcoes"
		Me.mnuOpcoes.Size = New System.Drawing.Size(56, 20)
		Me.mnuOpcoes.Text = "&Opções"
		'
		'mnuRelat
		'
		Me.mnuRelat.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuRelOpc_000, Me.mnuRelOpc_001, Me.mnuRelOpc_002, Me.mnuRelOpc_003, Me.mnuRelOpc_004, Me.mnuRelOpc_005, Me.mnuRelOpc_006, Me.mnuRelOpc_007, Me.mnuRelOpc_008, Me.mnuRelOpc_009, Me.mnuRelOpc_010, Me.mnuRelOpc_011, Me.mnuRelOpc_012, Me.mnuRelOpc_013, Me.mnuRelOpc_014, Me.mnuRelOpc_015, Me.mnuRelOpc_016, Me.mnuRelOpc_017, Me.mnuRelOpc_018, Me.mnuRelOpc_019, Me.mnuRelOpc_020})
		Me.mnuRelat.HelpContextID = 40400000
		Me.mnuRelat.Name = "mnuRelat"
		Me.mnuRelat.Size = New System.Drawing.Size(66, 20)
		Me.mnuRelat.Text = "&Relatórios"
		'
		'mnuRelOpc_000
		'
		Me.mnuRelOpc_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.mnuRelOpc_000.Name = "mnuRelOpc_000"
		Me.mnuRelOpc_000.Size = New System.Drawing.Size(359, 22)
		Me.mnuRelOpc_000.Text = "&Aniversariantes"
		'
		'mnuRelOpc_001
		'
		Me.mnuRelOpc_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.mnuRelOpc_001.Name = "mnuRelOpc_001"
		Me.mnuRelOpc_001.Size = New System.Drawing.Size(359, 22)
		Me.mnuRelOpc_001.Text = "&Emissão de Documentos..."
		'
		'mnuRelOpc_002
		'
		Me.mnuRelOpc_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.mnuRelOpc_002.Name = "mnuRelOpc_002"
		Me.mnuRelOpc_002.Size = New System.Drawing.Size(359, 22)
		Me.mnuRelOpc_002.Text = "&Relação de Colaboradores/Menores Aprendizes/Deficientes"
		'
		'mnuRelOpc_003
		'
		Me.mnuRelOpc_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.mnuRelOpc_003.Name = "mnuRelOpc_003"
		Me.mnuRelOpc_003.Size = New System.Drawing.Size(359, 22)
		Me.mnuRelOpc_003.Text = "Relação de &Endereços"
		'
		'mnuRelOpc_004
		'
		Me.mnuRelOpc_004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.mnuRelOpc_004.Name = "mnuRelOpc_004"
		Me.mnuRelOpc_004.Size = New System.Drawing.Size(359, 22)
		Me.mnuRelOpc_004.Text = "Etiquetas de &Cartão Ponto"
		'
		'mnuRelOpc_005
		'
		Me.mnuRelOpc_005.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.mnuRelOpc_005.Name = "mnuRelOpc_005"
		Me.mnuRelOpc_005.Size = New System.Drawing.Size(359, 22)
		Me.mnuRelOpc_005.Text = "&Vencimentos dos Contratos"
		'
		'mnuRelOpc_006
		'
		Me.mnuRelOpc_006.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.mnuRelOpc_006.Name = "mnuRelOpc_006"
		Me.mnuRelOpc_006.Size = New System.Drawing.Size(359, 22)
		Me.mnuRelOpc_006.Text = "Relação dos &Salários de Contribuição"
		'
		'mnuRelOpc_007
		'
		Me.mnuRelOpc_007.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.mnuRelOpc_007.Name = "mnuRelOpc_007"
		Me.mnuRelOpc_007.Size = New System.Drawing.Size(359, 22)
		Me.mnuRelOpc_007.Text = "&Perfil Estatístico"
		'
		'mnuRelOpc_008
		'
		Me.mnuRelOpc_008.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.mnuRelOpc_008.Name = "mnuRelOpc_008"
		Me.mnuRelOpc_008.Size = New System.Drawing.Size(359, 22)
		Me.mnuRelOpc_008.Text = "&Movimentação de Pessoal"
		'
		'mnuRelOpc_009
		'
		Me.mnuRelOpc_009.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.mnuRelOpc_009.Name = "mnuRelOpc_009"
		Me.mnuRelOpc_009.Size = New System.Drawing.Size(359, 22)
		Me.mnuRelOpc_009.Text = "&Consistência Vínculos Colaborador"
		'
		'mnuRelOpc_010
		'
		Me.mnuRelOpc_010.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.mnuRelOpc_010.Name = "mnuRelOpc_010"
		Me.mnuRelOpc_010.Size = New System.Drawing.Size(359, 22)
		Me.mnuRelOpc_010.Text = "&Ficha de Salário Maternidade"
		'
		'mnuRelOpc_011
		'
		Me.mnuRelOpc_011.Name = "mnuRelOpc_011"
		Me.mnuRelOpc_011.Size = New System.Drawing.Size(356, 6)
		'
		'mnuRelOpc_012
		'
		Me.mnuRelOpc_012.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuRelGrafOpc_000, Me.mnuRelGrafOpc_001, Me.mnuRelGrafOpc_002})
		Me.mnuRelOpc_012.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.mnuRelOpc_012.Name = "mnuRelOpc_012"
		Me.mnuRelOpc_012.Size = New System.Drawing.Size(359, 22)
		Me.mnuRelOpc_012.Text = "&Gráficos"
		'
		'mnuRelGrafOpc_000
		'
		Me.mnuRelGrafOpc_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.mnuRelGrafOpc_000.Name = "mnuRelGrafOpc_000"
		Me.mnuRelGrafOpc_000.Size = New System.Drawing.Size(144, 22)
		Me.mnuRelGrafOpc_000.Text = "&Afastamentos"
		'
		'mnuRelGrafOpc_001
		'
		Me.mnuRelGrafOpc_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.mnuRelGrafOpc_001.Name = "mnuRelGrafOpc_001"
		Me.mnuRelGrafOpc_001.Size = New System.Drawing.Size(144, 22)
		Me.mnuRelGrafOpc_001.Text = "&Movimentação"
		'
		'mnuRelGrafOpc_002
		'
		Me.mnuRelGrafOpc_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.mnuRelGrafOpc_002.Name = "mnuRelGrafOpc_002"
		Me.mnuRelGrafOpc_002.Size = New System.Drawing.Size(144, 22)
		Me.mnuRelGrafOpc_002.Text = "&Absenteísmo"
		'
		'mnuRelOpc_013
		'
		Me.mnuRelOpc_013.Name = "mnuRelOpc_013"
		Me.mnuRelOpc_013.Size = New System.Drawing.Size(356, 6)
		'
		'mnuRelOpc_014
		'
		Me.mnuRelOpc_014.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuRelExpOpc_000, Me.mnuRelExpOpc_001})
		Me.mnuRelOpc_014.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.mnuRelOpc_014.Name = "mnuRelOpc_014"
		Me.mnuRelOpc_014.Size = New System.Drawing.Size(359, 22)
		Me.mnuRelOpc_014.Text = "&Exportação Colaborador/Dependentes"
		'
		'mnuRelExpOpc_000
		'
		Me.mnuRelExpOpc_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.mnuRelExpOpc_000.Name = "mnuRelExpOpc_000"
		Me.mnuRelExpOpc_000.Size = New System.Drawing.Size(138, 22)
		Me.mnuRelExpOpc_000.Text = "&Colaborador"
		'
		'mnuRelExpOpc_001
		'
		Me.mnuRelExpOpc_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.mnuRelExpOpc_001.Name = "mnuRelExpOpc_001"
		Me.mnuRelExpOpc_001.Size = New System.Drawing.Size(138, 22)
		Me.mnuRelExpOpc_001.Text = "&Dependentes"
		'
		'mnuRelOpc_015
		'
		Me.mnuRelOpc_015.Name = "mnuRelOpc_015"
		Me.mnuRelOpc_015.Size = New System.Drawing.Size(356, 6)
		'
		'mnuRelOpc_016
		'
		Me.mnuRelOpc_016.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.mnuRelOpc_016.Name = "mnuRelOpc_016"
		Me.mnuRelOpc_016.Size = New System.Drawing.Size(359, 22)
		Me.mnuRelOpc_016.Text = "Ficha de Anotações/Atualizações CTPS"
		'
		'mnuRelOpc_017
		'
		Me.mnuRelOpc_017.Name = "mnuRelOpc_017"
		Me.mnuRelOpc_017.Size = New System.Drawing.Size(356, 6)
		'
		'mnuRelOpc_018
		'
		Me.mnuRelOpc_018.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.mnuRelOpc_018.Name = "mnuRelOpc_018"
		Me.mnuRelOpc_018.Size = New System.Drawing.Size(359, 22)
		Me.mnuRelOpc_018.Text = "Mobility, Branch, Acting Manager e Carros Gerentes"
		'
		'mnuRelOpc_019
		'
		Me.mnuRelOpc_019.Name = "mnuRelOpc_019"
		Me.mnuRelOpc_019.Size = New System.Drawing.Size(356, 6)
		'
		'mnuRelOpc_020
		'
		Me.mnuRelOpc_020.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.mnuRelOpc_020.Name = "mnuRelOpc_020"
		Me.mnuRelOpc_020.Size = New System.Drawing.Size(359, 22)
		Me.mnuRelOpc_020.Text = "Especiais..."
		'
		'mnuCustom
		'
		Me.mnuCustom.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuCustomOpc_000})
		Me.mnuCustom.HelpContextID = 130100
		Me.mnuCustom.Name = "mnuCustom"
		Me.mnuCustom.Size = New System.Drawing.Size(85, 20)
		Me.mnuCustom.Text = "Customi&zação"
		'
		'mnuCustomOpc_000
		'
		Me.mnuCustomOpc_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.mnuCustomOpc_000.HelpContextID = 130100
		Me.mnuCustomOpc_000.Name = "mnuCustomOpc_000"
		Me.mnuCustomOpc_000.Size = New System.Drawing.Size(132, 22)
		Me.mnuCustomOpc_000.Text = "<lista vazia>"
		'
		'mnuAjuda
		'
		Me.mnuAjuda.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuAjuOpc_000, Me.mnuAjuOpc_001, Me.mnuAjuOpc_002})
		Me.mnuAjuda.Name = "mnuAjuda"
		Me.mnuAjuda.Size = New System.Drawing.Size(46, 20)
		Me.mnuAjuda.Text = "Aj&uda"
		'
		'mnuAjuOpc_000
		'
		Me.mnuAjuOpc_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.mnuAjuOpc_000.Name = "mnuAjuOpc_000"
		Me.mnuAjuOpc_000.Size = New System.Drawing.Size(181, 22)
		Me.mnuAjuOpc_000.Text = "&Procurar ajuda sobre..."
		'
		'mnuAjuOpc_001
		'
		Me.mnuAjuOpc_001.Name = "mnuAjuOpc_001"
		Me.mnuAjuOpc_001.Size = New System.Drawing.Size(178, 6)
		'
		'mnuAjuOpc_002
		'
		Me.mnuAjuOpc_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.mnuAjuOpc_002.Name = "mnuAjuOpc_002"
		Me.mnuAjuOpc_002.Size = New System.Drawing.Size(181, 22)
		Me.mnuAjuOpc_002.Text = "&Sobre o Mitadex..."
		'
		'MDIRegPes
		'
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
		Me.BackColor = System.Drawing.Color.White
		Me.ClientSize = New System.Drawing.Size(620, 355)
		Me.Controls.Add(Me.stBar)
		Me.Controls.Add(Me.picSelEmp)
		Me.Controls.Add(Me.Toolbar_Control)
		Me.Controls.Add(Me.Toolbar)
		Me.Controls.Add(Me.stBar_Control)
		Me.Controls.Add(Me.MenuStrip1)
		Me.HelpContextID = 40000000
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(63, 238)
		Me.MinimumSize = New System.Drawing.Size(636, 394)
		Me.Name = "MDIRegPes"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Tag = "MOD_RegPes"
		Me.Text = "CR Registros de Pessoal V.8.0"
		Me.Controls.SetChildIndex(Me.MenuStrip1, 0)
		Me.Controls.SetChildIndex(Me.stBar_Control, 0)
		Me.Controls.SetChildIndex(Me.Toolbar, 0)
		Me.Controls.SetChildIndex(Me.Toolbar_Control, 0)
		Me.Controls.SetChildIndex(Me.picSelEmp, 0)
		Me.Controls.SetChildIndex(Me.stBar, 0)
		CType(Me.ImageList1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.ImageList2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.stBar, System.ComponentModel.ISupportInitialize).EndInit()
		Me.stBar_Control.ResumeLayout(False)
		Me.stBar_Control.PerformLayout()
		CType(Me.Toolbar, System.ComponentModel.ISupportInitialize).EndInit()
		Me.Toolbar_Control.ResumeLayout(False)
		Me.Toolbar_Control.PerformLayout()
		CType(Me.picSelEmp, System.ComponentModel.ISupportInitialize).EndInit()
		Me.picSelEmp.ResumeLayout(False)
		Me.picSelEmp.PerformLayout()
		Me.MenuStrip1.ResumeLayout(False)
		Me.MenuStrip1.PerformLayout()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region 
End Class
