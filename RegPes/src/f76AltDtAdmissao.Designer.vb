<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f76AltDtAdmissao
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f76AltDtAdmissao))
        Me.Picture1 = New VBLibrary.VB6PictureBox()
        Me.Label29 = New VBLibrary.VB6Label()
        Me.Label28 = New VBLibrary.VB6Label()
        Me.Frame9 = New VBLibrary.VB6Frame()
        Me.txeDtAdmissao = New VBLibrary.VB6MaskEdBox()
        Me.Label9 = New VBLibrary.VB6Label()
        Me.Frame2 = New VBLibrary.VB6Frame()
        Me.opOrdem_001 = New VBLibrary.VB6OptionButton()
        Me.opOrdem_000 = New VBLibrary.VB6OptionButton()
        Me.SSTab2 = New VBLibrary.VB6SSTab()
        Me.SSTab2_TabPage0 = New System.Windows.Forms.TabPage()
        Me.txCodGPS = New VBLibrary.VB6TextBox()
        Me.cmdPList_015 = New VBLibrary.VB6CommandButton()
        Me.cbCond = New VBLibrary.VB6ComboBox()
        Me.txTpContr = New VBLibrary.VB6TextBox()
        Me.cmdPList_000 = New VBLibrary.VB6CommandButton()
        Me.cbTpPes = New VBLibrary.VB6ComboBox()
        Me.cbFilial = New VBLibrary.VB6ComboBox()
        Me.txeDataAdmissao = New VBLibrary.VB6MaskEdBox()
        Me.Label4 = New VBLibrary.VB6Label()
        Me.lblGPS = New VBLibrary.VB6Label()
        Me.Label13 = New VBLibrary.VB6Label()
        Me.Label11 = New VBLibrary.VB6Label()
        Me.Label6 = New VBLibrary.VB6Label()
        Me.Label1 = New VBLibrary.VB6Label()
        Me.SSTab2_TabPage1 = New System.Windows.Forms.TabPage()
        Me.lstLotac = New VBLibrary.VB6CheckedListBox()
        Me.cmdSelLotacTodos = New VBLibrary.VB6CommandButton()
        Me.cmdDesmLotacTodos = New VBLibrary.VB6CommandButton()
        Me.SSTab2_TabPage2 = New System.Windows.Forms.TabPage()
        Me.lstCargo = New VBLibrary.VB6CheckedListBox()
        Me.cmdSelCrgTodos = New VBLibrary.VB6CommandButton()
        Me.cmdDesmCrgTodos = New VBLibrary.VB6CommandButton()
        Me.SSTab2_TabPage3 = New System.Windows.Forms.TabPage()
        Me.CRMATR1 = New CRSelMat80.CRMATR()
        Me.Label3 = New VBLibrary.VB6Label()
        Me.Label12 = New VBLibrary.VB6Label()
        Me.List1 = New VBLibrary.VB6CheckedListBox()
        Me.cmdDesmarcaTodos = New VBLibrary.VB6CommandButton()
        Me.cmdSelTodos = New VBLibrary.VB6CommandButton()
        Me.cmdInicialFiltros = New VBLibrary.VB6CommandButton()
        Me.cmdPrograma = New VBLibrary.VB6CommandButton()
        Me.cmdExecSelec = New VBLibrary.VB6CommandButton()
        Me.PL1 = New CRPLst80.PL()
        Me.CRTBAR1 = New CRToolBar80.CRTBAR()
        Me.Label2 = New VBLibrary.VB6Label()
        Me.lblTipoTransferencia = New VBLibrary.VB6Label()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Picture1.SuspendLayout()
        Me.Frame9.SuspendLayout()
        Me.Frame2.SuspendLayout()
        CType(Me.SSTab2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SSTab2.SuspendLayout()
        Me.SSTab2_TabPage0.SuspendLayout()
        Me.SSTab2_TabPage1.SuspendLayout()
        Me.SSTab2_TabPage2.SuspendLayout()
        Me.SSTab2_TabPage3.SuspendLayout()
        CType(Me.CRMATR1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PL1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Picture1
        '
        Me.Picture1.AutoRedraw = True
        Me.Picture1.AutoSize = True
        Me.Picture1.BackColor = System.Drawing.SystemColors.Window
        Me.Picture1.BorderStyle = VBLibrary.VB6BorderStyleConstants.vbFixedSingle
        Me.Picture1.Controls.Add(Me.Label29)
        Me.Picture1.Controls.Add(Me.Label28)
        Me.Picture1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Picture1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(0, 0)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.Size = New System.Drawing.Size(861, 49)
        Me.Picture1.TabIndex = 38
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.SystemColors.Control
        Me.Label29.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label29.Location = New System.Drawing.Point(8, 4)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(225, 13)
        Me.Label29.TabIndex = 39
        Me.Label29.Text = "Rotina de Ajuste da Data de Admissão"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.SystemColors.Control
        Me.Label28.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label28.Location = New System.Drawing.Point(24, 24)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(278, 13)
        Me.Label28.TabIndex = 40
        Me.Label28.Text = "Rotina de ajuste da data de admissão dos colaboradores."
        '
        'Frame9
        '
        Me.Frame9.BackColor = System.Drawing.SystemColors.Control
        Me.Frame9.Controls.Add(Me.txeDtAdmissao)
        Me.Frame9.Controls.Add(Me.Label9)
        Me.Frame9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame9.Location = New System.Drawing.Point(644, 404)
        Me.Frame9.Name = "Frame9"
        Me.Frame9.Size = New System.Drawing.Size(209, 49)
        Me.Frame9.TabIndex = 34
        Me.Frame9.TabStop = False
        Me.Frame9.Text = "Informe a nova data de admissão"
        '
        'txeDtAdmissao
        '
        Me.txeDtAdmissao.AllowPromptAsInput = False
        Me.txeDtAdmissao.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
        Me.txeDtAdmissao.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeDtAdmissao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeDtAdmissao.HidePromptOnLeave = True
        Me.txeDtAdmissao.Location = New System.Drawing.Point(112, 20)
        Me.txeDtAdmissao.Mask = "##/##/####"
        Me.txeDtAdmissao.Name = "txeDtAdmissao"
        Me.txeDtAdmissao.ResetOnPrompt = False
        Me.txeDtAdmissao.ResetOnSpace = False
        Me.txeDtAdmissao.Size = New System.Drawing.Size(81, 20)
        Me.txeDtAdmissao.TabIndex = 35
        Me.txeDtAdmissao.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'Label9
        '
        Me.Label9.Appearance = VBLibrary.VB6AppearanceConstants.vbFlat
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.SystemColors.Window
        Me.Label9.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label9.Location = New System.Drawing.Point(16, 23)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(93, 13)
        Me.Label9.TabIndex = 36
        Me.Label9.Text = "Data de Admissão"
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.opOrdem_001)
        Me.Frame2.Controls.Add(Me.opOrdem_000)
        Me.Frame2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(360, 89)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Size = New System.Drawing.Size(489, 42)
        Me.Frame2.TabIndex = 30
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "Ordem de Exibição"
        '
        'opOrdem_001
        '
        Me.opOrdem_001.BackColor = System.Drawing.SystemColors.Control
        Me.opOrdem_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opOrdem_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opOrdem_001.Location = New System.Drawing.Point(280, 20)
        Me.opOrdem_001.Name = "opOrdem_001"
        Me.opOrdem_001.Size = New System.Drawing.Size(105, 18)
        Me.opOrdem_001.TabIndex = 32
        Me.opOrdem_001.TabStop = True
        Me.opOrdem_001.Text = "Matrícula"
        Me.opOrdem_001.UseVisualStyleBackColor = False
        '
        'opOrdem_000
        '
        Me.opOrdem_000.BackColor = System.Drawing.SystemColors.Control
        Me.opOrdem_000.Checked = True
        Me.opOrdem_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opOrdem_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opOrdem_000.Location = New System.Drawing.Point(48, 20)
        Me.opOrdem_000.Name = "opOrdem_000"
        Me.opOrdem_000.Size = New System.Drawing.Size(89, 18)
        Me.opOrdem_000.TabIndex = 31
        Me.opOrdem_000.TabStop = True
        Me.opOrdem_000.Text = "Alfabética"
        Me.opOrdem_000.UseVisualStyleBackColor = False
        '
        'SSTab2
        '
        Me.SSTab2.Controls.Add(Me.SSTab2_TabPage0)
        Me.SSTab2.Controls.Add(Me.SSTab2_TabPage1)
        Me.SSTab2.Controls.Add(Me.SSTab2_TabPage2)
        Me.SSTab2.Controls.Add(Me.SSTab2_TabPage3)
        Me.SSTab2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab2.ItemSize = New System.Drawing.Size(62, 20)
        Me.SSTab2.Location = New System.Drawing.Point(364, 140)
        Me.SSTab2.Multiline = True
        Me.SSTab2.Name = "SSTab2"
        Me.SSTab2.SelectedIndex = 0
        Me.SSTab2.ShowToolTips = True
        Me.SSTab2.Size = New System.Drawing.Size(489, 213)
        Me.SSTab2.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
        Me.SSTab2.Tab = CType(0, Short)
        Me.SSTab2.TabCaptionAlignment = System.Drawing.StringAlignment.Center
        Me.SSTab2.TabIndex = 6
        Me.SSTab2.TabMaxWidth = 0.0!
        '
        'SSTab2_TabPage0
        '
        Me.SSTab2_TabPage0.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab2_TabPage0.Controls.Add(Me.txCodGPS)
        Me.SSTab2_TabPage0.Controls.Add(Me.cmdPList_015)
        Me.SSTab2_TabPage0.Controls.Add(Me.cbCond)
        Me.SSTab2_TabPage0.Controls.Add(Me.txTpContr)
        Me.SSTab2_TabPage0.Controls.Add(Me.cmdPList_000)
        Me.SSTab2_TabPage0.Controls.Add(Me.cbTpPes)
        Me.SSTab2_TabPage0.Controls.Add(Me.cbFilial)
        Me.SSTab2_TabPage0.Controls.Add(Me.txeDataAdmissao)
        Me.SSTab2_TabPage0.Controls.Add(Me.Label4)
        Me.SSTab2_TabPage0.Controls.Add(Me.lblGPS)
        Me.SSTab2_TabPage0.Controls.Add(Me.Label13)
        Me.SSTab2_TabPage0.Controls.Add(Me.Label11)
        Me.SSTab2_TabPage0.Controls.Add(Me.Label6)
        Me.SSTab2_TabPage0.Controls.Add(Me.Label1)
        Me.SSTab2_TabPage0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab2_TabPage0.Location = New System.Drawing.Point(4, 24)
        Me.SSTab2_TabPage0.Name = "SSTab2_TabPage0"
        Me.SSTab2_TabPage0.Size = New System.Drawing.Size(481, 185)
        Me.SSTab2_TabPage0.TabIndex = 0
        Me.SSTab2_TabPage0.Text = "Parâmetros de Seleção"
        '
        'txCodGPS
        '
        Me.txCodGPS.Enabled = False
        Me.txCodGPS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCodGPS.Location = New System.Drawing.Point(16, 160)
        Me.txCodGPS.MaxLength = 4
        Me.txCodGPS.Name = "txCodGPS"
        Me.txCodGPS.Size = New System.Drawing.Size(49, 20)
        Me.txCodGPS.TabIndex = 27
        Me.txCodGPS.TabStop = False
        '
        'cmdPList_015
        '
        Me.cmdPList_015.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPList_015.DisabledPicture = CType(resources.GetObject("cmdPList_015.DisabledPicture"), System.Drawing.Image)
        Me.cmdPList_015.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPList_015.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPList_015.Location = New System.Drawing.Point(68, 159)
        Me.cmdPList_015.Name = "cmdPList_015"
        Me.cmdPList_015.Picture = CType(resources.GetObject("cmdPList_015.Picture"), System.Drawing.Image)
        Me.cmdPList_015.Size = New System.Drawing.Size(24, 22)
        Me.cmdPList_015.TabIndex = 26
        Me.cmdPList_015.Text = "..."
        Me.cmdPList_015.UseVisualStyleBackColor = False
        '
        'cbCond
        '
        Me.cbCond.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCond.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbCond.Location = New System.Drawing.Point(16, 116)
        Me.cbCond.Name = "cbCond"
        Me.cbCond.Size = New System.Drawing.Size(117, 21)
        Me.cbCond.Style = VBLibrary.VBRUN.ComboBoxConstants.vbComboDropdownList
        Me.cbCond.TabIndex = 17
        '
        'txTpContr
        '
        Me.txTpContr.BackColor = System.Drawing.Color.White
        Me.txTpContr.Enabled = False
        Me.txTpContr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txTpContr.ForeColor = System.Drawing.Color.Black
        Me.txTpContr.Location = New System.Drawing.Point(244, 73)
        Me.txTpContr.Name = "txTpContr"
        Me.txTpContr.Size = New System.Drawing.Size(57, 20)
        Me.txTpContr.TabIndex = 16
        Me.txTpContr.Tag = "TIPCONTR"
        '
        'cmdPList_000
        '
        Me.cmdPList_000.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPList_000.DisabledPicture = CType(resources.GetObject("cmdPList_000.DisabledPicture"), System.Drawing.Image)
        Me.cmdPList_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPList_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPList_000.Location = New System.Drawing.Point(304, 72)
        Me.cmdPList_000.Name = "cmdPList_000"
        Me.cmdPList_000.Picture = CType(resources.GetObject("cmdPList_000.Picture"), System.Drawing.Image)
        Me.cmdPList_000.Size = New System.Drawing.Size(24, 22)
        Me.cmdPList_000.TabIndex = 15
        Me.cmdPList_000.Text = "..."
        Me.cmdPList_000.UseVisualStyleBackColor = False
        '
        'cbTpPes
        '
        Me.cbTpPes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTpPes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTpPes.Location = New System.Drawing.Point(16, 72)
        Me.cbTpPes.Name = "cbTpPes"
        Me.cbTpPes.Size = New System.Drawing.Size(203, 21)
        Me.cbTpPes.Style = VBLibrary.VBRUN.ComboBoxConstants.vbComboDropdownList
        Me.cbTpPes.TabIndex = 14
        '
        'cbFilial
        '
        Me.cbFilial.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbFilial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFilial.Location = New System.Drawing.Point(16, 28)
        Me.cbFilial.Name = "cbFilial"
        Me.cbFilial.Size = New System.Drawing.Size(403, 21)
        Me.cbFilial.Style = VBLibrary.VBRUN.ComboBoxConstants.vbComboDropdownList
        Me.cbFilial.TabIndex = 13
        '
        'txeDataAdmissao
        '
        Me.txeDataAdmissao.AllowPromptAsInput = False
        Me.txeDataAdmissao.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
        Me.txeDataAdmissao.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeDataAdmissao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeDataAdmissao.HidePromptOnLeave = True
        Me.txeDataAdmissao.Location = New System.Drawing.Point(140, 116)
        Me.txeDataAdmissao.Mask = "##/##/####"
        Me.txeDataAdmissao.Name = "txeDataAdmissao"
        Me.txeDataAdmissao.ResetOnPrompt = False
        Me.txeDataAdmissao.ResetOnSpace = False
        Me.txeDataAdmissao.Size = New System.Drawing.Size(81, 20)
        Me.txeDataAdmissao.TabIndex = 18
        Me.txeDataAdmissao.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(13, 144)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(29, 13)
        Me.Label4.TabIndex = 29
        Me.Label4.Text = "GPS"
        '
        'lblGPS
        '
        Me.lblGPS.BackColor = System.Drawing.SystemColors.Control
        Me.lblGPS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGPS.ForeColor = System.Drawing.Color.Blue
        Me.lblGPS.Location = New System.Drawing.Point(96, 164)
        Me.lblGPS.Name = "lblGPS"
        Me.lblGPS.Size = New System.Drawing.Size(365, 13)
        Me.lblGPS.TabIndex = 28
        Me.lblGPS.Text = "lblGPS"
        '
        'Label13
        '
        Me.Label13.Appearance = VBLibrary.VB6AppearanceConstants.vbFlat
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.SystemColors.Window
        Me.Label13.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label13.Location = New System.Drawing.Point(237, 56)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(86, 13)
        Me.Label13.TabIndex = 22
        Me.Label13.Text = "Tipo de Contrato"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.SystemColors.Control
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(13, 56)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(81, 13)
        Me.Label11.TabIndex = 21
        Me.Label11.Text = "Tipo de Pessoa"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(13, 12)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(27, 13)
        Me.Label6.TabIndex = 20
        Me.Label6.Text = "Filial"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(13, 100)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(52, 13)
        Me.Label1.TabIndex = 19
        Me.Label1.Text = "Admissão"
        '
        'SSTab2_TabPage1
        '
        Me.SSTab2_TabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab2_TabPage1.Controls.Add(Me.lstLotac)
        Me.SSTab2_TabPage1.Controls.Add(Me.cmdSelLotacTodos)
        Me.SSTab2_TabPage1.Controls.Add(Me.cmdDesmLotacTodos)
        Me.SSTab2_TabPage1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab2_TabPage1.Location = New System.Drawing.Point(4, 24)
        Me.SSTab2_TabPage1.Name = "SSTab2_TabPage1"
        Me.SSTab2_TabPage1.Size = New System.Drawing.Size(481, 185)
        Me.SSTab2_TabPage1.TabIndex = 1
        Me.SSTab2_TabPage1.Text = "Lotações"
        '
        'lstLotac
        '
        Me.lstLotac.CheckOnClick = True
        Me.lstLotac.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstLotac.ItemDataValues = "lstLotac\r0"
        Me.lstLotac.Location = New System.Drawing.Point(16, 12)
        Me.lstLotac.Name = "lstLotac"
        Me.lstLotac.Size = New System.Drawing.Size(317, 169)
        Me.lstLotac.TabIndex = 7
        '
        'cmdSelLotacTodos
        '
        Me.cmdSelLotacTodos.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSelLotacTodos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSelLotacTodos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSelLotacTodos.Location = New System.Drawing.Point(356, 131)
        Me.cmdSelLotacTodos.Name = "cmdSelLotacTodos"
        Me.cmdSelLotacTodos.Size = New System.Drawing.Size(109, 22)
        Me.cmdSelLotacTodos.TabIndex = 8
        Me.cmdSelLotacTodos.Text = "&Seleciona Todos"
        Me.cmdSelLotacTodos.UseVisualStyleBackColor = False
        '
        'cmdDesmLotacTodos
        '
        Me.cmdDesmLotacTodos.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDesmLotacTodos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDesmLotacTodos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDesmLotacTodos.Location = New System.Drawing.Point(356, 158)
        Me.cmdDesmLotacTodos.Name = "cmdDesmLotacTodos"
        Me.cmdDesmLotacTodos.Size = New System.Drawing.Size(109, 22)
        Me.cmdDesmLotacTodos.TabIndex = 9
        Me.cmdDesmLotacTodos.Text = "&Desmarca Todos"
        Me.cmdDesmLotacTodos.UseVisualStyleBackColor = False
        '
        'SSTab2_TabPage2
        '
        Me.SSTab2_TabPage2.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab2_TabPage2.Controls.Add(Me.lstCargo)
        Me.SSTab2_TabPage2.Controls.Add(Me.cmdSelCrgTodos)
        Me.SSTab2_TabPage2.Controls.Add(Me.cmdDesmCrgTodos)
        Me.SSTab2_TabPage2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab2_TabPage2.Location = New System.Drawing.Point(4, 24)
        Me.SSTab2_TabPage2.Name = "SSTab2_TabPage2"
        Me.SSTab2_TabPage2.Size = New System.Drawing.Size(481, 185)
        Me.SSTab2_TabPage2.TabIndex = 2
        Me.SSTab2_TabPage2.Text = "Cargos"
        '
        'lstCargo
        '
        Me.lstCargo.CheckOnClick = True
        Me.lstCargo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstCargo.ItemDataValues = "lstCargo\r0"
        Me.lstCargo.Location = New System.Drawing.Point(16, 12)
        Me.lstCargo.Name = "lstCargo"
        Me.lstCargo.Size = New System.Drawing.Size(317, 169)
        Me.lstCargo.TabIndex = 10
        '
        'cmdSelCrgTodos
        '
        Me.cmdSelCrgTodos.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSelCrgTodos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSelCrgTodos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSelCrgTodos.Location = New System.Drawing.Point(356, 131)
        Me.cmdSelCrgTodos.Name = "cmdSelCrgTodos"
        Me.cmdSelCrgTodos.Size = New System.Drawing.Size(109, 22)
        Me.cmdSelCrgTodos.TabIndex = 11
        Me.cmdSelCrgTodos.Text = "&Seleciona Todos"
        Me.cmdSelCrgTodos.UseVisualStyleBackColor = False
        '
        'cmdDesmCrgTodos
        '
        Me.cmdDesmCrgTodos.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDesmCrgTodos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDesmCrgTodos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDesmCrgTodos.Location = New System.Drawing.Point(356, 158)
        Me.cmdDesmCrgTodos.Name = "cmdDesmCrgTodos"
        Me.cmdDesmCrgTodos.Size = New System.Drawing.Size(109, 21)
        Me.cmdDesmCrgTodos.TabIndex = 12
        Me.cmdDesmCrgTodos.Text = "&Desmarca Todos"
        Me.cmdDesmCrgTodos.UseVisualStyleBackColor = False
        '
        'SSTab2_TabPage3
        '
        Me.SSTab2_TabPage3.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab2_TabPage3.Controls.Add(Me.CRMATR1)
        Me.SSTab2_TabPage3.Controls.Add(Me.Label3)
        Me.SSTab2_TabPage3.Controls.Add(Me.Label12)
        Me.SSTab2_TabPage3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab2_TabPage3.Location = New System.Drawing.Point(4, 24)
        Me.SSTab2_TabPage3.Name = "SSTab2_TabPage3"
        Me.SSTab2_TabPage3.Size = New System.Drawing.Size(481, 185)
        Me.SSTab2_TabPage3.TabIndex = 3
        Me.SSTab2_TabPage3.Text = "Colaborador Específico"
        '
        'CRMATR1
        '
        Me.CRMATR1.BackColor = System.Drawing.SystemColors.Control
        Me.CRMATR1.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.CRMATR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRMATR1.Location = New System.Drawing.Point(16, 40)
        Me.CRMATR1.MaximumSize = New System.Drawing.Size(694, 98)
        Me.CRMATR1.MinimumSize = New System.Drawing.Size(414, 76)
        Me.CRMATR1.Name = "CRMATR1"
        Me.CRMATR1.ScaleMode = VBLibrary.VBRUN.ScaleModeConstants.vbPixels
        Me.CRMATR1.Size = New System.Drawing.Size(414, 98)
        Me.CRMATR1.TabIndex = 23
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(18, 23)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(126, 15)
        Me.Label3.TabIndex = 25
        Me.Label3.Text = "Colaborador Específico"
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.SystemColors.Control
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Blue
        Me.Label12.Location = New System.Drawing.Point(16, 144)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(411, 18)
        Me.Label12.TabIndex = 24
        Me.Label12.Text = "Seleciona somente o colaborador acima informado."
        '
        'List1
        '
        Me.List1.CheckOnClick = True
        Me.List1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.List1.Location = New System.Drawing.Point(8, 94)
        Me.List1.Name = "List1"
        Me.List1.Size = New System.Drawing.Size(345, 394)
        Me.List1.TabIndex = 0
        '
        'cmdDesmarcaTodos
        '
        Me.cmdDesmarcaTodos.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDesmarcaTodos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDesmarcaTodos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDesmarcaTodos.Location = New System.Drawing.Point(364, 464)
        Me.cmdDesmarcaTodos.Name = "cmdDesmarcaTodos"
        Me.cmdDesmarcaTodos.Size = New System.Drawing.Size(133, 22)
        Me.cmdDesmarcaTodos.TabIndex = 5
        Me.cmdDesmarcaTodos.Text = "Desmarca Todos"
        Me.cmdDesmarcaTodos.UseVisualStyleBackColor = False
        '
        'cmdSelTodos
        '
        Me.cmdSelTodos.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSelTodos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSelTodos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSelTodos.Location = New System.Drawing.Point(364, 436)
        Me.cmdSelTodos.Name = "cmdSelTodos"
        Me.cmdSelTodos.Size = New System.Drawing.Size(133, 22)
        Me.cmdSelTodos.TabIndex = 4
        Me.cmdSelTodos.Text = "Seleciona Todos"
        Me.cmdSelTodos.UseVisualStyleBackColor = False
        '
        'cmdInicialFiltros
        '
        Me.cmdInicialFiltros.BackColor = System.Drawing.SystemColors.Control
        Me.cmdInicialFiltros.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdInicialFiltros.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdInicialFiltros.Location = New System.Drawing.Point(650, 364)
        Me.cmdInicialFiltros.Name = "cmdInicialFiltros"
        Me.cmdInicialFiltros.Size = New System.Drawing.Size(97, 22)
        Me.cmdInicialFiltros.TabIndex = 3
        Me.cmdInicialFiltros.Text = "Inicializa Filtros"
        Me.cmdInicialFiltros.UseVisualStyleBackColor = False
        '
        'cmdPrograma
        '
        Me.cmdPrograma.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPrograma.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPrograma.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPrograma.Location = New System.Drawing.Point(721, 464)
        Me.cmdPrograma.Name = "cmdPrograma"
        Me.cmdPrograma.Size = New System.Drawing.Size(133, 22)
        Me.cmdPrograma.TabIndex = 2
        Me.cmdPrograma.Text = "Processa Alteração"
        Me.cmdPrograma.UseVisualStyleBackColor = False
        '
        'cmdExecSelec
        '
        Me.cmdExecSelec.BackColor = System.Drawing.SystemColors.Control
        Me.cmdExecSelec.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExecSelec.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdExecSelec.Location = New System.Drawing.Point(751, 364)
        Me.cmdExecSelec.Name = "cmdExecSelec"
        Me.cmdExecSelec.Size = New System.Drawing.Size(100, 22)
        Me.cmdExecSelec.TabIndex = 1
        Me.cmdExecSelec.Text = "Executa Seleção"
        Me.cmdExecSelec.UseVisualStyleBackColor = False
        '
        'PL1
        '
        Me.PL1.BackColor = System.Drawing.SystemColors.Control
        Me.PL1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PL1.InvisibleAtRuntime = True
        Me.PL1.KeyPreview = True
        Me.PL1.Location = New System.Drawing.Point(544, 376)
        Me.PL1.Name = "PL1"
        Me.PL1.Size = New System.Drawing.Size(22, 22)
        Me.PL1.TabIndex = 39
        '
        'CRTBAR1
        '
        Me.CRTBAR1.Align = VBLibrary.VBRUN.AlignConstants.vbAlignTop
        Me.CRTBAR1.BackColor = System.Drawing.SystemColors.Control
        Me.CRTBAR1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CRTBAR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRTBAR1.Location = New System.Drawing.Point(0, 49)
        Me.CRTBAR1.Name = "CRTBAR1"
        Me.CRTBAR1.Size = New System.Drawing.Size(861, 39)
        Me.CRTBAR1.TabIndex = 41
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(8, 496)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(685, 13)
        Me.Label2.TabIndex = 37
        Me.Label2.Text = "Esta rotina somente deve ser utilizada para admissões recentes, quando nenhum out" & _
            "ro processo foi ainda executado, além da própria admissão."
        '
        'lblTipoTransferencia
        '
        Me.lblTipoTransferencia.BackColor = System.Drawing.SystemColors.Control
        Me.lblTipoTransferencia.BorderStyle = VBLibrary.VB6BorderStyleConstants.vbFixedSingle
        Me.lblTipoTransferencia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTipoTransferencia.ForeColor = System.Drawing.Color.Blue
        Me.lblTipoTransferencia.Location = New System.Drawing.Point(364, 364)
        Me.lblTipoTransferencia.Name = "lblTipoTransferencia"
        Me.lblTipoTransferencia.Size = New System.Drawing.Size(125, 17)
        Me.lblTipoTransferencia.TabIndex = 33
        Me.lblTipoTransferencia.Text = "Alteração Coletiva"
        '
        'f76AltDtAdmissao
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BorderStyle = VBLibrary.VBRUN.FormBorderStyleConstants.vbFixedSingle
        Me.ClientSize = New System.Drawing.Size(861, 520)
        Me.Controls.Add(Me.CRTBAR1)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.Frame9)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.SSTab2)
        Me.Controls.Add(Me.List1)
        Me.Controls.Add(Me.cmdDesmarcaTodos)
        Me.Controls.Add(Me.cmdSelTodos)
        Me.Controls.Add(Me.cmdInicialFiltros)
        Me.Controls.Add(Me.cmdPrograma)
        Me.Controls.Add(Me.cmdExecSelec)
        Me.Controls.Add(Me.PL1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblTipoTransferencia)
        Me.HelpContextID = 60203250
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(56, 43)
        Me.MaxButton = False
        Me.MDIChild = True
        Me.Name = "f76AltDtAdmissao"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Rotina de Ajuste da Data de Admissão"
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Picture1.ResumeLayout(False)
        Me.Picture1.PerformLayout()
        Me.Frame9.ResumeLayout(False)
        Me.Frame9.PerformLayout()
        Me.Frame2.ResumeLayout(False)
        CType(Me.SSTab2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SSTab2.ResumeLayout(False)
        Me.SSTab2_TabPage0.ResumeLayout(False)
        Me.SSTab2_TabPage0.PerformLayout()
        Me.SSTab2_TabPage1.ResumeLayout(False)
        Me.SSTab2_TabPage2.ResumeLayout(False)
        Me.SSTab2_TabPage3.ResumeLayout(False)
        CType(Me.CRMATR1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PL1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public opOrdem As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
    Public cmdPList As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)
    Public WithEvents Picture1 As VBLibrary.VB6PictureBox
    Public WithEvents Label28 As VBLibrary.VB6Label
    Public WithEvents Label29 As VBLibrary.VB6Label
    Public WithEvents Frame9 As VBLibrary.VB6Frame
    Public WithEvents txeDtAdmissao As VBLibrary.VB6MaskEdBox
    Public WithEvents Label9 As VBLibrary.VB6Label
    Public WithEvents Frame2 As VBLibrary.VB6Frame
    Public WithEvents opOrdem_001 As VBLibrary.VB6OptionButton
    Public WithEvents opOrdem_000 As VBLibrary.VB6OptionButton
    Public WithEvents SSTab2 As VBLibrary.VB6SSTab
    Public WithEvents SSTab2_TabPage0 As System.Windows.Forms.TabPage
    Public WithEvents txCodGPS As VBLibrary.VB6TextBox
    Public WithEvents cmdPList_015 As VBLibrary.VB6CommandButton
    Public WithEvents cbCond As VBLibrary.VB6ComboBox
    Public WithEvents txTpContr As VBLibrary.VB6TextBox
    Public WithEvents cmdPList_000 As VBLibrary.VB6CommandButton
    Public WithEvents cbTpPes As VBLibrary.VB6ComboBox
    Public WithEvents cbFilial As VBLibrary.VB6ComboBox
    Public WithEvents txeDataAdmissao As VBLibrary.VB6MaskEdBox
    Public WithEvents Label4 As VBLibrary.VB6Label
    Public WithEvents lblGPS As VBLibrary.VB6Label
    Public WithEvents Label13 As VBLibrary.VB6Label
    Public WithEvents Label11 As VBLibrary.VB6Label
    Public WithEvents Label6 As VBLibrary.VB6Label
    Public WithEvents Label1 As VBLibrary.VB6Label
    Public WithEvents SSTab2_TabPage1 As System.Windows.Forms.TabPage
    Public WithEvents lstLotac As VBLibrary.VB6CheckedListBox
    Public WithEvents cmdSelLotacTodos As VBLibrary.VB6CommandButton
    Public WithEvents cmdDesmLotacTodos As VBLibrary.VB6CommandButton
    Public WithEvents SSTab2_TabPage2 As System.Windows.Forms.TabPage
    Public WithEvents lstCargo As VBLibrary.VB6CheckedListBox
    Public WithEvents cmdSelCrgTodos As VBLibrary.VB6CommandButton
    Public WithEvents cmdDesmCrgTodos As VBLibrary.VB6CommandButton
    Public WithEvents SSTab2_TabPage3 As System.Windows.Forms.TabPage
    Public WithEvents CRMATR1 As CRSelMat80.CRMATR
    Public WithEvents Label3 As VBLibrary.VB6Label
    Public WithEvents Label12 As VBLibrary.VB6Label
    Public WithEvents List1 As VBLibrary.VB6CheckedListBox
    Public WithEvents cmdDesmarcaTodos As VBLibrary.VB6CommandButton
    Public WithEvents cmdSelTodos As VBLibrary.VB6CommandButton
    Public WithEvents cmdInicialFiltros As VBLibrary.VB6CommandButton
    Public WithEvents cmdPrograma As VBLibrary.VB6CommandButton
    Public WithEvents cmdExecSelec As VBLibrary.VB6CommandButton
    Public WithEvents PL1 As CRPLst80.PL
    Public WithEvents CRTBAR1 As CRToolBar80.CRTBAR
    Public WithEvents Label2 As VBLibrary.VB6Label
    Public WithEvents lblTipoTransferencia As VBLibrary.VB6Label
End Class
