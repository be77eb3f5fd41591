<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f76CadExtensaoReajuste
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f76CadExtensaoReajuste))
        Me.Picture1 = New VBLibrary.VB6PictureBox
        Me.Label7 = New VBLibrary.VB6Label
        Me.Label8 = New VBLibrary.VB6Label
        Me.Frame1 = New VBLibrary.VB6Frame
        Me.chkOpcaoTpPess = New VBLibrary.VB6CheckBox
        Me.cbTpPess = New VBLibrary.VB6ComboBox
        Me.Frame2 = New VBLibrary.VB6Frame
        Me.txVlAgregar = New VBLibrary.VB6TextBox
        Me.txVigencia = New VBLibrary.VB6TextBox
        Me.txTbFaixa = New VBLibrary.VB6TextBox
        Me.txPercent = New VBLibrary.VB6TextBox
        Me.cmdTabFx = New VBLibrary.VB6CommandButton
        Me.optFormaReaj_000 = New VBLibrary.VB6OptionButton
        Me.optFormaReaj_001 = New VBLibrary.VB6OptionButton
        Me.Label6 = New VBLibrary.VB6Label
        Me.Label5 = New VBLibrary.VB6Label
        Me.Label4 = New VBLibrary.VB6Label
        Me.Label3 = New VBLibrary.VB6Label
        Me.Label1 = New VBLibrary.VB6Label
        Me.chkOpcaoSind = New VBLibrary.VB6CheckBox
        Me.frSind = New VBLibrary.VB6Frame
        Me.lstSind = New VBLibrary.VB6ListBox
        Me.cbFilial = New VBLibrary.VB6ComboBox
        Me.txCargo = New VBLibrary.VB6TextBox
        Me.chkOpcaoFil = New VBLibrary.VB6CheckBox
        Me.chkOpcaoCargo = New VBLibrary.VB6CheckBox
        Me.cmdPList_001 = New VBLibrary.VB6CommandButton
        Me.chkOpcaoTpSal = New VBLibrary.VB6CheckBox
        Me.txTpSal = New VBLibrary.VB6TextBox
        Me.cmdPList_002 = New VBLibrary.VB6CommandButton
        Me.Shape2 = New VBLibrary.VB6Shape
        Me.Shape1 = New VBLibrary.VB6Shape
        Me.PL1 = New CRPLst80.PL
        Me.lbIdentif = New VBLibrary.VB6Frame
        Me.txdesccus = New VBLibrary.VB6TextBox
        Me.txCodCus = New VBLibrary.VB6TextBox
        Me.cmdPList_000 = New VBLibrary.VB6CommandButton
        Me.Label2 = New VBLibrary.VB6Label
        Me.cmdReajusta = New VBLibrary.VB6CommandButton
        Me.CRTBAR1 = New CRToolBar80.CRTBAR
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Picture1.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.frSind.SuspendLayout()
        CType(Me.Shape2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Shape1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PL1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lbIdentif.SuspendLayout()
        CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.SystemColors.Window
        Me.Picture1.BorderStyle = Global.VBLibrary.VB6BorderStyleConstants.vbBSLine
        Me.Picture1.Controls.Add(Me.Label7)
        Me.Picture1.Controls.Add(Me.Label8)
        Me.Picture1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Picture1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(0, 0)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.Size = New System.Drawing.Size(554, 49)
        Me.Picture1.TabIndex = 33
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.BackStyle = Global.VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(12, 4)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(335, 13)
        Me.Label7.TabIndex = 34
        Me.Label7.Text = "Reajuste de Campos de Extensão do Cadastro de Pessoal"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.BackStyle = Global.VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(44, 24)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(408, 13)
        Me.Label8.TabIndex = 35
        Me.Label8.Text = "Aplica reajuste aos Campos de Extensão do Cadastro de Pessoal com tipo Numerico."
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.chkOpcaoTpPess)
        Me.Frame1.Controls.Add(Me.cbTpPess)
        Me.Frame1.Controls.Add(Me.Frame2)
        Me.Frame1.Controls.Add(Me.chkOpcaoSind)
        Me.Frame1.Controls.Add(Me.frSind)
        Me.Frame1.Controls.Add(Me.cbFilial)
        Me.Frame1.Controls.Add(Me.txCargo)
        Me.Frame1.Controls.Add(Me.chkOpcaoFil)
        Me.Frame1.Controls.Add(Me.chkOpcaoCargo)
        Me.Frame1.Controls.Add(Me.cmdPList_001)
        Me.Frame1.Controls.Add(Me.chkOpcaoTpSal)
        Me.Frame1.Controls.Add(Me.txTpSal)
        Me.Frame1.Controls.Add(Me.cmdPList_002)
        Me.Frame1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(8, 168)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Size = New System.Drawing.Size(537, 285)
        Me.Frame1.TabIndex = 21
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Opções de Seleção para reajuste"
        '
        'chkOpcaoTpPess
        '
        Me.chkOpcaoTpPess.BackColor = System.Drawing.SystemColors.Control
        Me.chkOpcaoTpPess.Checked = True
        Me.chkOpcaoTpPess.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkOpcaoTpPess.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOpcaoTpPess.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkOpcaoTpPess.Location = New System.Drawing.Point(12, 108)
        Me.chkOpcaoTpPess.Name = "chkOpcaoTpPess"
        Me.chkOpcaoTpPess.Size = New System.Drawing.Size(89, 18)
        Me.chkOpcaoTpPess.TabIndex = 32
        Me.chkOpcaoTpPess.Text = "Tipo Pessoa"
        Me.chkOpcaoTpPess.UseVisualStyleBackColor = False
        '
        'cbTpPess
        '
        Me.cbTpPess.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTpPess.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTpPess.Location = New System.Drawing.Point(104, 108)
        Me.cbTpPess.Name = "cbTpPess"
        Me.cbTpPess.Size = New System.Drawing.Size(161, 21)
        Me.cbTpPess.Style = Global.VBLibrary.VBRUN.ComboBoxConstants.vbComboDropdownList
        Me.cbTpPess.TabIndex = 31
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.txVlAgregar)
        Me.Frame2.Controls.Add(Me.txVigencia)
        Me.Frame2.Controls.Add(Me.txTbFaixa)
        Me.Frame2.Controls.Add(Me.txPercent)
        Me.Frame2.Controls.Add(Me.cmdTabFx)
        Me.Frame2.Controls.Add(Me.optFormaReaj_000)
        Me.Frame2.Controls.Add(Me.optFormaReaj_001)
        Me.Frame2.Controls.Add(Me.Label6)
        Me.Frame2.Controls.Add(Me.Label5)
        Me.Frame2.Controls.Add(Me.Label4)
        Me.Frame2.Controls.Add(Me.Label3)
        Me.Frame2.Controls.Add(Me.Label1)
        Me.Frame2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(16, 136)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Size = New System.Drawing.Size(509, 137)
        Me.Frame2.TabIndex = 24
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "Percentual para Reajuste"
        '
        'txVlAgregar
        '
        Me.txVlAgregar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txVlAgregar.HelpContextID = 403016
        Me.txVlAgregar.Location = New System.Drawing.Point(117, 64)
        Me.txVlAgregar.MaxLength = 8
        Me.txVlAgregar.Multiline = True
        Me.txVlAgregar.Name = "txVlAgregar"
        Me.txVlAgregar.Size = New System.Drawing.Size(72, 19)
        Me.txVlAgregar.TabIndex = 13
        Me.txVlAgregar.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txVigencia
        '
        Me.txVigencia.Enabled = False
        Me.txVigencia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txVigencia.Location = New System.Drawing.Point(376, 72)
        Me.txVigencia.Name = "txVigencia"
        Me.txVigencia.Size = New System.Drawing.Size(73, 20)
        Me.txVigencia.TabIndex = 17
        '
        'txTbFaixa
        '
        Me.txTbFaixa.Enabled = False
        Me.txTbFaixa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txTbFaixa.Location = New System.Drawing.Point(272, 72)
        Me.txTbFaixa.Name = "txTbFaixa"
        Me.txTbFaixa.Size = New System.Drawing.Size(93, 20)
        Me.txTbFaixa.TabIndex = 16
        '
        'txPercent
        '
        Me.txPercent.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txPercent.Location = New System.Drawing.Point(20, 64)
        Me.txPercent.MaxLength = 11
        Me.txPercent.Multiline = True
        Me.txPercent.Name = "txPercent"
        Me.txPercent.Size = New System.Drawing.Size(80, 19)
        Me.txPercent.TabIndex = 12
        Me.txPercent.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmdTabFx
        '
        Me.cmdTabFx.BackColor = System.Drawing.SystemColors.Control
        Me.cmdTabFx.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTabFx.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdTabFx.Location = New System.Drawing.Point(375, 20)
        Me.cmdTabFx.Name = "cmdTabFx"
        Me.cmdTabFx.Size = New System.Drawing.Size(95, 23)
        Me.cmdTabFx.TabIndex = 15
        Me.cmdTabFx.Text = "Faixas"
        Me.cmdTabFx.UseVisualStyleBackColor = False
        '
        'optFormaReaj_000
        '
        Me.optFormaReaj_000.BackColor = System.Drawing.SystemColors.Control
        Me.optFormaReaj_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFormaReaj_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optFormaReaj_000.Location = New System.Drawing.Point(8, 25)
        Me.optFormaReaj_000.Name = "optFormaReaj_000"
        Me.optFormaReaj_000.Size = New System.Drawing.Size(117, 16)
        Me.optFormaReaj_000.TabIndex = 11
        Me.optFormaReaj_000.TabStop = True
        Me.optFormaReaj_000.Text = "Percentual Único"
        Me.optFormaReaj_000.UseVisualStyleBackColor = False
        '
        'optFormaReaj_001
        '
        Me.optFormaReaj_001.BackColor = System.Drawing.SystemColors.Control
        Me.optFormaReaj_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFormaReaj_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optFormaReaj_001.Location = New System.Drawing.Point(243, 24)
        Me.optFormaReaj_001.Name = "optFormaReaj_001"
        Me.optFormaReaj_001.Size = New System.Drawing.Size(113, 16)
        Me.optFormaReaj_001.TabIndex = 14
        Me.optFormaReaj_001.TabStop = True
        Me.optFormaReaj_001.Text = "Faixa de valores"
        Me.optFormaReaj_001.UseVisualStyleBackColor = False
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Blue
        Me.Label6.Location = New System.Drawing.Point(20, 86)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(179, 31)
        Me.Label6.TabIndex = 30
        Me.Label6.Text = "Exemplo: informar 1,20 para 20% de reajuste no campo."
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(373, 56)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(74, 13)
        Me.Label5.TabIndex = 29
        Me.Label5.Text = "Data Vigência"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(269, 56)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(87, 13)
        Me.Label4.TabIndex = 28
        Me.Label4.Text = "Código da tabela"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.BackStyle = Global.VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(114, 48)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 13)
        Me.Label3.TabIndex = 27
        Me.Label3.Text = "Valor a Agregar"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.BackStyle = Global.VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(17, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(58, 13)
        Me.Label1.TabIndex = 26
        Me.Label1.Text = "Percentual"
        '
        'chkOpcaoSind
        '
        Me.chkOpcaoSind.BackColor = System.Drawing.SystemColors.Control
        Me.chkOpcaoSind.Checked = True
        Me.chkOpcaoSind.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkOpcaoSind.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOpcaoSind.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkOpcaoSind.Location = New System.Drawing.Point(292, 19)
        Me.chkOpcaoSind.Name = "chkOpcaoSind"
        Me.chkOpcaoSind.Size = New System.Drawing.Size(72, 16)
        Me.chkOpcaoSind.TabIndex = 4
        Me.chkOpcaoSind.Text = "Sindicato"
        Me.chkOpcaoSind.UseVisualStyleBackColor = False
        '
        'frSind
        '
        Me.frSind.BackColor = System.Drawing.SystemColors.Control
        Me.frSind.Controls.Add(Me.lstSind)
        Me.frSind.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frSind.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frSind.Location = New System.Drawing.Point(280, 20)
        Me.frSind.Name = "frSind"
        Me.frSind.Size = New System.Drawing.Size(245, 113)
        Me.frSind.TabIndex = 22
        Me.frSind.TabStop = False
        '
        'lstSind
        '
        Me.lstSind.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstSind.ItemDataValues = "lstSind\r0"
        Me.lstSind.Location = New System.Drawing.Point(8, 23)
        Me.lstSind.Name = "lstSind"
        Me.lstSind.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.lstSind.Size = New System.Drawing.Size(227, 82)
        Me.lstSind.Sorted = True
        Me.lstSind.TabIndex = 23
        Me.lstSind.TabStop = False
        '
        'cbFilial
        '
        Me.cbFilial.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbFilial.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbFilial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFilial.Location = New System.Drawing.Point(104, 24)
        Me.cbFilial.Name = "cbFilial"
        Me.cbFilial.Size = New System.Drawing.Size(89, 21)
        Me.cbFilial.Style = Global.VBLibrary.VBRUN.ComboBoxConstants.vbComboDropdownList
        Me.cbFilial.TabIndex = 3
        '
        'txCargo
        '
        Me.txCargo.Enabled = False
        Me.txCargo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCargo.Location = New System.Drawing.Point(104, 53)
        Me.txCargo.Name = "txCargo"
        Me.txCargo.Size = New System.Drawing.Size(63, 20)
        Me.txCargo.TabIndex = 6
        '
        'chkOpcaoFil
        '
        Me.chkOpcaoFil.BackColor = System.Drawing.SystemColors.Control
        Me.chkOpcaoFil.Checked = True
        Me.chkOpcaoFil.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkOpcaoFil.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOpcaoFil.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkOpcaoFil.Location = New System.Drawing.Point(12, 28)
        Me.chkOpcaoFil.Name = "chkOpcaoFil"
        Me.chkOpcaoFil.Size = New System.Drawing.Size(86, 17)
        Me.chkOpcaoFil.TabIndex = 2
        Me.chkOpcaoFil.Text = "Filial"
        Me.chkOpcaoFil.UseVisualStyleBackColor = False
        '
        'chkOpcaoCargo
        '
        Me.chkOpcaoCargo.BackColor = System.Drawing.SystemColors.Control
        Me.chkOpcaoCargo.Checked = True
        Me.chkOpcaoCargo.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkOpcaoCargo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOpcaoCargo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkOpcaoCargo.Location = New System.Drawing.Point(12, 56)
        Me.chkOpcaoCargo.Name = "chkOpcaoCargo"
        Me.chkOpcaoCargo.Size = New System.Drawing.Size(66, 17)
        Me.chkOpcaoCargo.TabIndex = 5
        Me.chkOpcaoCargo.Text = "Cargo"
        Me.chkOpcaoCargo.UseVisualStyleBackColor = False
        '
        'cmdPList_001
        '
        Me.cmdPList_001.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPList_001.DisabledPicture = CType(resources.GetObject("cmdPList_001.DisabledPicture"), System.Drawing.Image)
        Me.cmdPList_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPList_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPList_001.Location = New System.Drawing.Point(172, 52)
        Me.cmdPList_001.Name = "cmdPList_001"
        Me.cmdPList_001.Picture = CType(resources.GetObject("cmdPList_001.Picture"), System.Drawing.Image)
        Me.cmdPList_001.Size = New System.Drawing.Size(24, 22)
        Me.cmdPList_001.TabIndex = 7
        Me.cmdPList_001.Text = "..."
        Me.cmdPList_001.UseVisualStyleBackColor = False
        '
        'chkOpcaoTpSal
        '
        Me.chkOpcaoTpSal.BackColor = System.Drawing.SystemColors.Control
        Me.chkOpcaoTpSal.Checked = True
        Me.chkOpcaoTpSal.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkOpcaoTpSal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOpcaoTpSal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkOpcaoTpSal.Location = New System.Drawing.Point(12, 84)
        Me.chkOpcaoTpSal.Name = "chkOpcaoTpSal"
        Me.chkOpcaoTpSal.Size = New System.Drawing.Size(86, 17)
        Me.chkOpcaoTpSal.TabIndex = 8
        Me.chkOpcaoTpSal.Text = "Tipo Salário"
        Me.chkOpcaoTpSal.UseVisualStyleBackColor = False
        '
        'txTpSal
        '
        Me.txTpSal.Enabled = False
        Me.txTpSal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txTpSal.Location = New System.Drawing.Point(104, 80)
        Me.txTpSal.Name = "txTpSal"
        Me.txTpSal.Size = New System.Drawing.Size(35, 20)
        Me.txTpSal.TabIndex = 9
        '
        'cmdPList_002
        '
        Me.cmdPList_002.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPList_002.DisabledPicture = CType(resources.GetObject("cmdPList_002.DisabledPicture"), System.Drawing.Image)
        Me.cmdPList_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPList_002.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPList_002.Location = New System.Drawing.Point(144, 79)
        Me.cmdPList_002.Name = "cmdPList_002"
        Me.cmdPList_002.Picture = CType(resources.GetObject("cmdPList_002.Picture"), System.Drawing.Image)
        Me.cmdPList_002.Size = New System.Drawing.Size(24, 22)
        Me.cmdPList_002.TabIndex = 10
        Me.cmdPList_002.Text = "..."
        Me.cmdPList_002.UseVisualStyleBackColor = False
        '
        'Shape2
        '
        Me.Shape2.Container = Me.Frame2
        Me.Shape2.Height = 735.0!
        Me.Shape2.Left = 3900.0!
        Me.Shape2.Name = "Shape2"
        Me.Shape2.Name6 = "Shape2"
        Me.Shape2.ParentForm = Me
        Me.Shape2.Top = 720.0!
        Me.Shape2.Width = 2955.0!
        '
        'Shape1
        '
        Me.Shape1.Container = Me.Frame2
        Me.Shape1.Height = 1215.0!
        Me.Shape1.Left = 120.0!
        Me.Shape1.Name = "Shape1"
        Me.Shape1.Name6 = "Shape1"
        Me.Shape1.ParentForm = Me
        Me.Shape1.Top = 660.0!
        Me.Shape1.Width = 2955.0!
        '
        'PL1
        '
        Me.PL1.BackColor = System.Drawing.SystemColors.Control
        Me.PL1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PL1.InvisibleAtRuntime = True
        Me.PL1.KeyPreview = True
        Me.PL1.Location = New System.Drawing.Point(8, 460)
        Me.PL1.Name = "PL1"
        Me.PL1.Size = New System.Drawing.Size(22, 22)
        Me.PL1.TabIndex = 34
        '
        'lbIdentif
        '
        Me.lbIdentif.BackColor = System.Drawing.SystemColors.Control
        Me.lbIdentif.Controls.Add(Me.txdesccus)
        Me.lbIdentif.Controls.Add(Me.txCodCus)
        Me.lbIdentif.Controls.Add(Me.cmdPList_000)
        Me.lbIdentif.Controls.Add(Me.Label2)
        Me.lbIdentif.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbIdentif.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbIdentif.Location = New System.Drawing.Point(8, 88)
        Me.lbIdentif.Name = "lbIdentif"
        Me.lbIdentif.Size = New System.Drawing.Size(537, 65)
        Me.lbIdentif.TabIndex = 19
        Me.lbIdentif.TabStop = False
        Me.lbIdentif.Text = "Identifique o código do campo a ser reajustado:"
        '
        'txdesccus
        '
        Me.txdesccus.Enabled = False
        Me.txdesccus.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txdesccus.Location = New System.Drawing.Point(96, 36)
        Me.txdesccus.Name = "txdesccus"
        Me.txdesccus.Size = New System.Drawing.Size(385, 20)
        Me.txdesccus.TabIndex = 25
        '
        'txCodCus
        '
        Me.txCodCus.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCodCus.Location = New System.Drawing.Point(12, 36)
        Me.txCodCus.Name = "txCodCus"
        Me.txCodCus.Size = New System.Drawing.Size(49, 20)
        Me.txCodCus.TabIndex = 0
        '
        'cmdPList_000
        '
        Me.cmdPList_000.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPList_000.DisabledPicture = CType(resources.GetObject("cmdPList_000.DisabledPicture"), System.Drawing.Image)
        Me.cmdPList_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPList_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPList_000.Location = New System.Drawing.Point(66, 35)
        Me.cmdPList_000.Name = "cmdPList_000"
        Me.cmdPList_000.Picture = CType(resources.GetObject("cmdPList_000.Picture"), System.Drawing.Image)
        Me.cmdPList_000.Size = New System.Drawing.Size(24, 22)
        Me.cmdPList_000.TabIndex = 1
        Me.cmdPList_000.Text = "..."
        Me.cmdPList_000.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.BackStyle = Global.VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(9, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 13)
        Me.Label2.TabIndex = 20
        Me.Label2.Text = "Código"
        '
        'cmdReajusta
        '
        Me.cmdReajusta.BackColor = System.Drawing.SystemColors.Control
        Me.cmdReajusta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdReajusta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdReajusta.Location = New System.Drawing.Point(466, 460)
        Me.cmdReajusta.Name = "cmdReajusta"
        Me.cmdReajusta.Size = New System.Drawing.Size(79, 22)
        Me.cmdReajusta.TabIndex = 18
        Me.cmdReajusta.Text = "&Reajuste"
        Me.cmdReajusta.UseVisualStyleBackColor = False
        '
        'CRTBAR1
        '
        Me.CRTBAR1.Align = Global.VBLibrary.VBRUN.AlignConstants.vbAlignTop
        Me.CRTBAR1.BackColor = System.Drawing.SystemColors.Control
        Me.CRTBAR1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CRTBAR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRTBAR1.Location = New System.Drawing.Point(0, 49)
        Me.CRTBAR1.Name = "CRTBAR1"
        Me.CRTBAR1.Size = New System.Drawing.Size(554, 39)
        Me.CRTBAR1.TabIndex = 36
        '
        'f76CadExtensaoReajuste
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BorderStyle = Global.VBLibrary.VBRUN.FormBorderStyleConstants.vbFixedSingle
        Me.ClientSize = New System.Drawing.Size(554, 491)
        Me.Controls.Add(Me.CRTBAR1)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.PL1)
        Me.Controls.Add(Me.lbIdentif)
        Me.Controls.Add(Me.cmdReajusta)
        Me.HelpContextID = 40303000
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(103, 103)
        Me.MaxButton = False
        Me.MDIChild = True
        Me.Name = "f76CadExtensaoReajuste"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Manutenção"
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Picture1.ResumeLayout(False)
        Me.Picture1.PerformLayout()
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        Me.frSind.ResumeLayout(False)
        CType(Me.Shape2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Shape1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PL1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lbIdentif.ResumeLayout(False)
        Me.lbIdentif.PerformLayout()
        CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public optFormaReaj As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
    Public cmdPList As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)
    Public WithEvents Picture1 As VBLibrary.VB6PictureBox
    Public WithEvents Label8 As VBLibrary.VB6Label
    Public WithEvents Label7 As VBLibrary.VB6Label
    Public WithEvents Frame1 As VBLibrary.VB6Frame
    Public WithEvents chkOpcaoTpPess As VBLibrary.VB6CheckBox
    Public WithEvents cbTpPess As VBLibrary.VB6ComboBox
    Public WithEvents Frame2 As VBLibrary.VB6Frame
    Public WithEvents txVlAgregar As VBLibrary.VB6TextBox
    Public WithEvents txVigencia As VBLibrary.VB6TextBox
    Public WithEvents txTbFaixa As VBLibrary.VB6TextBox
    Public WithEvents cmdTabFx As VBLibrary.VB6CommandButton
    Public WithEvents txPercent As VBLibrary.VB6TextBox
    Public WithEvents optFormaReaj_000 As VBLibrary.VB6OptionButton
    Public WithEvents optFormaReaj_001 As VBLibrary.VB6OptionButton
    Public WithEvents Label6 As VBLibrary.VB6Label
    Public WithEvents Label5 As VBLibrary.VB6Label
    Public WithEvents Label4 As VBLibrary.VB6Label
    Public WithEvents Shape2 As VBLibrary.VB6Shape
    Public WithEvents Shape1 As VBLibrary.VB6Shape
    Public WithEvents Label3 As VBLibrary.VB6Label
    Public WithEvents Label1 As VBLibrary.VB6Label
    Public WithEvents chkOpcaoSind As VBLibrary.VB6CheckBox
    Public WithEvents frSind As VBLibrary.VB6Frame
    Public WithEvents lstSind As VBLibrary.VB6ListBox
    Public WithEvents cbFilial As VBLibrary.VB6ComboBox
    Public WithEvents txCargo As VBLibrary.VB6TextBox
    Public WithEvents chkOpcaoFil As VBLibrary.VB6CheckBox
    Public WithEvents chkOpcaoCargo As VBLibrary.VB6CheckBox
    Public WithEvents cmdPList_001 As VBLibrary.VB6CommandButton
    Public WithEvents chkOpcaoTpSal As VBLibrary.VB6CheckBox
    Public WithEvents txTpSal As VBLibrary.VB6TextBox
    Public WithEvents cmdPList_002 As VBLibrary.VB6CommandButton
    Public WithEvents PL1 As CRPLst80.PL
    Public WithEvents lbIdentif As VBLibrary.VB6Frame
    Public WithEvents txdesccus As VBLibrary.VB6TextBox
    Public WithEvents txCodCus As VBLibrary.VB6TextBox
    Public WithEvents cmdPList_000 As VBLibrary.VB6CommandButton
    Public WithEvents Label2 As VBLibrary.VB6Label
    Public WithEvents cmdReajusta As VBLibrary.VB6CommandButton
    Public WithEvents CRTBAR1 As CRToolBar80.CRTBAR
End Class
