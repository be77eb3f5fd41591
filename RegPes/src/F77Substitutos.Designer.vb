Partial Class F77Substitutos
    Inherits VBLibrary.VB6Form

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F77Substitutos))
        Me.Frame1 = New VBLibrary.VB6Frame()
        Me.Frame7 = New VBLibrary.VB6Frame()
        Me.cbIncorporada = New VBLibrary.VB6ComboBox()
        Me.txCodGrupo_000 = New VBLibrary.VB6TextBox()
        Me.txDescGrupo_000 = New VBLibrary.VB6TextBox()
        Me.txDescFuncao_000 = New VBLibrary.VB6TextBox()
        Me.txValor_000 = New VBLibrary.VB6TextBox()
        Me.txCodGratif_000 = New VBLibrary.VB6TextBox()
        Me.mskVigTab_000 = New VBLibrary.VB6MaskEdBox()
        Me.mskVigInicio_000 = New VBLibrary.VB6MaskEdBox()
        Me.mskVigFim_000 = New VBLibrary.VB6MaskEdBox()
        Me.Label31 = New VBLibrary.VB6Label()
        Me.Label30 = New VBLibrary.VB6Label()
        Me.Label29 = New VBLibrary.VB6Label()
        Me.Label28 = New VBLibrary.VB6Label()
        Me.Label27 = New VBLibrary.VB6Label()
        Me.Label26 = New VBLibrary.VB6Label()
        Me.Label25 = New VBLibrary.VB6Label()
        Me.Label24 = New VBLibrary.VB6Label()
        Me.Label23 = New VBLibrary.VB6Label()
        Me.frEdicao = New VBLibrary.VB6Frame()
        Me.lblAdmissao_000 = New VBLibrary.VB6Label()
        Me.Label1 = New VBLibrary.VB6Label()
        Me.Label5 = New VBLibrary.VB6Label()
        Me.lblLotacao_000 = New VBLibrary.VB6Label()
        Me.Label8 = New VBLibrary.VB6Label()
        Me.lblSituacao_000 = New VBLibrary.VB6Label()
        Me.Label2 = New VBLibrary.VB6Label()
        Me.lblCargo_000 = New VBLibrary.VB6Label()
        Me.lblHorario_000 = New VBLibrary.VB6Label()
        Me.Label11 = New VBLibrary.VB6Label()
        Me.CRMATR1 = New CRSelMat80.CRMATR()
        Me.PL1 = New CRPLst80.PL()
        Me.CRTBAR1 = New CRToolBar80.CRTBAR()
        Me.picTitulo = New VBLibrary.VB6PictureBox()
        Me.lblTitulo = New VBLibrary.VB6Label()
        Me.lblSubtitulo = New VBLibrary.VB6Label()
        Me.FrameSubstituto = New VBLibrary.VB6Frame()
        Me.txCodAtoDisp = New VBLibrary.VB6TextBox()
        Me.txCodAtoDesig = New VBLibrary.VB6TextBox()
        Me.txObservacao = New VBLibrary.VB6TextBox()
        Me.mskDtDesignacao = New VBLibrary.VB6MaskEdBox()
        Me.mskDtDispensa = New VBLibrary.VB6MaskEdBox()
        Me.opTipoSubstituto_001 = New VBLibrary.VB6OptionButton()
        Me.opTipoSubstituto_000 = New VBLibrary.VB6OptionButton()
        Me.Frame4 = New VBLibrary.VB6Frame()
        Me.opTipoAtrib_001 = New VBLibrary.VB6OptionButton()
        Me.opTipoAtrib_000 = New VBLibrary.VB6OptionButton()
        Me.Frame3 = New VBLibrary.VB6Frame()
        Me.Label9 = New VBLibrary.VB6Label()
        Me.lblHorario_001 = New VBLibrary.VB6Label()
        Me.lblCargo_001 = New VBLibrary.VB6Label()
        Me.Label7 = New VBLibrary.VB6Label()
        Me.lblSituacao_001 = New VBLibrary.VB6Label()
        Me.Label6 = New VBLibrary.VB6Label()
        Me.lblLotacao_001 = New VBLibrary.VB6Label()
        Me.Label4 = New VBLibrary.VB6Label()
        Me.Label3 = New VBLibrary.VB6Label()
        Me.lblAdmissao_001 = New VBLibrary.VB6Label()
        Me.CRMATR2 = New CRSelMat80.CRMATR()
        Me.fraExtraQuadro = New VBLibrary.VB6Frame()
        Me.txValor_001 = New VBLibrary.VB6TextBox()
        Me.txCodGratif_001 = New VBLibrary.VB6TextBox()
        Me.txDescFuncao_001 = New VBLibrary.VB6TextBox()
        Me.txDescGrupo_001 = New VBLibrary.VB6TextBox()
        Me.txCodGrupo_001 = New VBLibrary.VB6TextBox()
        Me.mskVigTab_001 = New VBLibrary.VB6MaskEdBox()
        Me.mskVigInicio_001 = New VBLibrary.VB6MaskEdBox()
        Me.mskVigFim_001 = New VBLibrary.VB6MaskEdBox()
        Me.cmdPList_001 = New VBLibrary.VB6CommandButton()
        Me.cmdPList_002 = New VBLibrary.VB6CommandButton()
        Me.Label22 = New VBLibrary.VB6Label()
        Me.Label21 = New VBLibrary.VB6Label()
        Me.Label20 = New VBLibrary.VB6Label()
        Me.Label19 = New VBLibrary.VB6Label()
        Me.Label18 = New VBLibrary.VB6Label()
        Me.Label17 = New VBLibrary.VB6Label()
        Me.Label16 = New VBLibrary.VB6Label()
        Me.Label15 = New VBLibrary.VB6Label()
        Me.Label33 = New VBLibrary.VB6Label()
        Me.Label14 = New VBLibrary.VB6Label()
        Me.Label13 = New VBLibrary.VB6Label()
        Me.Label12 = New VBLibrary.VB6Label()
        Me.Label10 = New VBLibrary.VB6Label()
        Me.gridHist = New VBLibrary.VB6MSFlexGrid()
        Me.Label32 = New VBLibrary.VB6Label()
        Me.Frame1.SuspendLayout
        Me.Frame7.SuspendLayout
        Me.frEdicao.SuspendLayout
        CType(Me.CRMATR1,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.PL1,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.CRTBAR1,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.picTitulo,System.ComponentModel.ISupportInitialize).BeginInit
        Me.picTitulo.SuspendLayout
        Me.FrameSubstituto.SuspendLayout
        Me.Frame4.SuspendLayout
        Me.Frame3.SuspendLayout
        CType(Me.CRMATR2,System.ComponentModel.ISupportInitialize).BeginInit
        Me.fraExtraQuadro.SuspendLayout
        CType(Me.gridHist,System.ComponentModel.ISupportInitialize).BeginInit
        Me.SuspendLayout
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.Frame7)
        Me.Frame1.Controls.Add(Me.frEdicao)
        Me.Frame1.Controls.Add(Me.CRMATR1)
        Me.Frame1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(8, 88)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Size = New System.Drawing.Size(457, 369)
        Me.Frame1.TabIndex = 4
        Me.Frame1.TabStop = false
        Me.Frame1.Text = "Colaborador Titular da Função"
        '
        'Frame7
        '
        Me.Frame7.BackColor = System.Drawing.SystemColors.Control
        Me.Frame7.Controls.Add(Me.cbIncorporada)
        Me.Frame7.Controls.Add(Me.txCodGrupo_000)
        Me.Frame7.Controls.Add(Me.txDescGrupo_000)
        Me.Frame7.Controls.Add(Me.txDescFuncao_000)
        Me.Frame7.Controls.Add(Me.txValor_000)
        Me.Frame7.Controls.Add(Me.txCodGratif_000)
        Me.Frame7.Controls.Add(Me.mskVigTab_000)
        Me.Frame7.Controls.Add(Me.mskVigInicio_000)
        Me.Frame7.Controls.Add(Me.mskVigFim_000)
        Me.Frame7.Controls.Add(Me.Label31)
        Me.Frame7.Controls.Add(Me.Label30)
        Me.Frame7.Controls.Add(Me.Label29)
        Me.Frame7.Controls.Add(Me.Label28)
        Me.Frame7.Controls.Add(Me.Label27)
        Me.Frame7.Controls.Add(Me.Label26)
        Me.Frame7.Controls.Add(Me.Label25)
        Me.Frame7.Controls.Add(Me.Label24)
        Me.Frame7.Controls.Add(Me.Label23)
        Me.Frame7.Enabled = false
        Me.Frame7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Frame7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame7.Location = New System.Drawing.Point(8, 216)
        Me.Frame7.Name = "Frame7"
        Me.Frame7.Size = New System.Drawing.Size(441, 145)
        Me.Frame7.TabIndex = 48
        Me.Frame7.TabStop = false
        Me.Frame7.Text = "Função de Confiança"
        '
        'cbIncorporada
        '
        Me.cbIncorporada.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbIncorporada.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.cbIncorporada.ItemDataValues = "Não\r0\rSim\r0"
        Me.cbIncorporada.Location = New System.Drawing.Point(232, 112)
        Me.cbIncorporada.Name = "cbIncorporada"
        Me.cbIncorporada.Size = New System.Drawing.Size(81, 21)
        Me.cbIncorporada.Style = VBLibrary.VBRUN.ComboBoxConstants.vbComboDropdownList
        Me.cbIncorporada.TabIndex = 68
        '
        'txCodGrupo_000
        '
        Me.txCodGrupo_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.txCodGrupo_000.Location = New System.Drawing.Point(8, 32)
        Me.txCodGrupo_000.Name = "txCodGrupo_000"
        Me.txCodGrupo_000.Size = New System.Drawing.Size(65, 20)
        Me.txCodGrupo_000.TabIndex = 55
        '
        'txDescGrupo_000
        '
        Me.txDescGrupo_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.txDescGrupo_000.Location = New System.Drawing.Point(96, 32)
        Me.txDescGrupo_000.Name = "txDescGrupo_000"
        Me.txDescGrupo_000.Size = New System.Drawing.Size(241, 20)
        Me.txDescGrupo_000.TabIndex = 54
        '
        'txDescFuncao_000
        '
        Me.txDescFuncao_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.txDescFuncao_000.Location = New System.Drawing.Point(96, 72)
        Me.txDescFuncao_000.Name = "txDescFuncao_000"
        Me.txDescFuncao_000.Size = New System.Drawing.Size(241, 20)
        Me.txDescFuncao_000.TabIndex = 53
        '
        'txValor_000
        '
        Me.txValor_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.txValor_000.Location = New System.Drawing.Point(344, 112)
        Me.txValor_000.Name = "txValor_000"
        Me.txValor_000.Size = New System.Drawing.Size(73, 20)
        Me.txValor_000.TabIndex = 52
        Me.txValor_000.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txCodGratif_000
        '
        Me.txCodGratif_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.txCodGratif_000.Location = New System.Drawing.Point(8, 72)
        Me.txCodGratif_000.Name = "txCodGratif_000"
        Me.txCodGratif_000.Size = New System.Drawing.Size(65, 20)
        Me.txCodGratif_000.TabIndex = 51
        '
        'mskVigTab_000
        '
        Me.mskVigTab_000.AllowPromptAsInput = false
        Me.mskVigTab_000.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
        Me.mskVigTab_000.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.mskVigTab_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.mskVigTab_000.HidePromptOnLeave = true
        Me.mskVigTab_000.Location = New System.Drawing.Point(344, 32)
        Me.mskVigTab_000.Mask = "##/##/####"
        Me.mskVigTab_000.Name = "mskVigTab_000"
        Me.mskVigTab_000.ResetOnPrompt = false
        Me.mskVigTab_000.ResetOnSpace = false
        Me.mskVigTab_000.Size = New System.Drawing.Size(81, 20)
        Me.mskVigTab_000.TabIndex = 56
        Me.mskVigTab_000.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'mskVigInicio_000
        '
        Me.mskVigInicio_000.AllowPromptAsInput = false
        Me.mskVigInicio_000.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
        Me.mskVigInicio_000.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.mskVigInicio_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.mskVigInicio_000.HidePromptOnLeave = true
        Me.mskVigInicio_000.Location = New System.Drawing.Point(8, 112)
        Me.mskVigInicio_000.Mask = "##/##/####"
        Me.mskVigInicio_000.Name = "mskVigInicio_000"
        Me.mskVigInicio_000.ResetOnPrompt = false
        Me.mskVigInicio_000.ResetOnSpace = false
        Me.mskVigInicio_000.Size = New System.Drawing.Size(81, 20)
        Me.mskVigInicio_000.TabIndex = 57
        Me.mskVigInicio_000.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'mskVigFim_000
        '
        Me.mskVigFim_000.AllowPromptAsInput = false
        Me.mskVigFim_000.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
        Me.mskVigFim_000.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.mskVigFim_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.mskVigFim_000.HidePromptOnLeave = true
        Me.mskVigFim_000.Location = New System.Drawing.Point(120, 112)
        Me.mskVigFim_000.Mask = "##/##/####"
        Me.mskVigFim_000.Name = "mskVigFim_000"
        Me.mskVigFim_000.ResetOnPrompt = false
        Me.mskVigFim_000.ResetOnSpace = false
        Me.mskVigFim_000.Size = New System.Drawing.Size(81, 20)
        Me.mskVigFim_000.TabIndex = 58
        Me.mskVigFim_000.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.SystemColors.Control
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label31.Location = New System.Drawing.Point(229, 96)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(65, 17)
        Me.Label31.TabIndex = 67
        Me.Label31.Text = "Incorporada"
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.SystemColors.Control
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label30.Location = New System.Drawing.Point(5, 16)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(73, 17)
        Me.Label30.TabIndex = 66
        Me.Label30.Text = "Código Grupo"
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.SystemColors.Control
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label29.Location = New System.Drawing.Point(93, 16)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(137, 17)
        Me.Label29.TabIndex = 65
        Me.Label29.Text = "Denominação de Grupo"
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.SystemColors.Control
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label28.Location = New System.Drawing.Point(341, 16)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(65, 17)
        Me.Label28.TabIndex = 64
        Me.Label28.Text = "Vig. Tab"
        '
        'Label27
        '
        Me.Label27.AutoSize = true
        Me.Label27.BackColor = System.Drawing.SystemColors.Control
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label27.Location = New System.Drawing.Point(5, 56)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(68, 13)
        Me.Label27.TabIndex = 63
        Me.Label27.Text = "Código Gratif"
        '
        'Label26
        '
        Me.Label26.AutoSize = true
        Me.Label26.BackColor = System.Drawing.SystemColors.Control
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label26.Location = New System.Drawing.Point(93, 56)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(193, 13)
        Me.Label26.TabIndex = 62
        Me.Label26.Text = "Denominação da Função de Confiança"
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.SystemColors.Control
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label25.Location = New System.Drawing.Point(5, 96)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(57, 17)
        Me.Label25.TabIndex = 61
        Me.Label25.Text = "Vig. Início"
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.SystemColors.Control
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label24.Location = New System.Drawing.Point(117, 96)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(41, 17)
        Me.Label24.TabIndex = 60
        Me.Label24.Text = "Vig. Fim"
        '
        'Label23
        '
        Me.Label23.AutoSize = true
        Me.Label23.BackColor = System.Drawing.SystemColors.Control
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label23.Location = New System.Drawing.Point(341, 96)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(31, 13)
        Me.Label23.TabIndex = 59
        Me.Label23.Text = "Valor"
        '
        'frEdicao
        '
        Me.frEdicao.BackColor = System.Drawing.SystemColors.Control
        Me.frEdicao.Controls.Add(Me.lblAdmissao_000)
        Me.frEdicao.Controls.Add(Me.Label1)
        Me.frEdicao.Controls.Add(Me.Label5)
        Me.frEdicao.Controls.Add(Me.lblLotacao_000)
        Me.frEdicao.Controls.Add(Me.Label8)
        Me.frEdicao.Controls.Add(Me.lblSituacao_000)
        Me.frEdicao.Controls.Add(Me.Label2)
        Me.frEdicao.Controls.Add(Me.lblCargo_000)
        Me.frEdicao.Controls.Add(Me.lblHorario_000)
        Me.frEdicao.Controls.Add(Me.Label11)
        Me.frEdicao.Enabled = false
        Me.frEdicao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.frEdicao.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frEdicao.Location = New System.Drawing.Point(8, 92)
        Me.frEdicao.Name = "frEdicao"
        Me.frEdicao.Size = New System.Drawing.Size(441, 117)
        Me.frEdicao.TabIndex = 5
        Me.frEdicao.TabStop = false
        '
        'lblAdmissao_000
        '
        Me.lblAdmissao_000.BackColor = System.Drawing.SystemColors.Control
        Me.lblAdmissao_000.BorderStyle = VBLibrary.VB6BorderStyleConstants.vbFixedSingle
        Me.lblAdmissao_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lblAdmissao_000.ForeColor = System.Drawing.SystemColors.Highlight
        Me.lblAdmissao_000.Location = New System.Drawing.Point(336, 16)
        Me.lblAdmissao_000.Name = "lblAdmissao_000"
        Me.lblAdmissao_000.Size = New System.Drawing.Size(97, 17)
        Me.lblAdmissao_000.TabIndex = 16
        '
        'Label1
        '
        Me.Label1.AutoSize = true
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(279, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(52, 13)
        Me.Label1.TabIndex = 15
        Me.Label1.Text = "Admissão"
        '
        'Label5
        '
        Me.Label5.AutoSize = true
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(12, 40)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(46, 13)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "Lotação"
        '
        'lblLotacao_000
        '
        Me.lblLotacao_000.BackColor = System.Drawing.SystemColors.Control
        Me.lblLotacao_000.BorderStyle = VBLibrary.VB6BorderStyleConstants.vbFixedSingle
        Me.lblLotacao_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lblLotacao_000.ForeColor = System.Drawing.SystemColors.Highlight
        Me.lblLotacao_000.Location = New System.Drawing.Point(92, 40)
        Me.lblLotacao_000.Name = "lblLotacao_000"
        Me.lblLotacao_000.Size = New System.Drawing.Size(341, 17)
        Me.lblLotacao_000.TabIndex = 12
        '
        'Label8
        '
        Me.Label8.AutoSize = true
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(12, 16)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(49, 13)
        Me.Label8.TabIndex = 11
        Me.Label8.Text = "Situação"
        '
        'lblSituacao_000
        '
        Me.lblSituacao_000.BackColor = System.Drawing.SystemColors.Control
        Me.lblSituacao_000.BorderStyle = VBLibrary.VB6BorderStyleConstants.vbFixedSingle
        Me.lblSituacao_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lblSituacao_000.ForeColor = System.Drawing.SystemColors.Highlight
        Me.lblSituacao_000.Location = New System.Drawing.Point(92, 16)
        Me.lblSituacao_000.Name = "lblSituacao_000"
        Me.lblSituacao_000.Size = New System.Drawing.Size(153, 17)
        Me.lblSituacao_000.TabIndex = 10
        '
        'Label2
        '
        Me.Label2.AutoSize = true
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(12, 64)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(35, 13)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Cargo"
        '
        'lblCargo_000
        '
        Me.lblCargo_000.BackColor = System.Drawing.SystemColors.Control
        Me.lblCargo_000.BorderStyle = VBLibrary.VB6BorderStyleConstants.vbFixedSingle
        Me.lblCargo_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lblCargo_000.ForeColor = System.Drawing.SystemColors.Highlight
        Me.lblCargo_000.Location = New System.Drawing.Point(92, 64)
        Me.lblCargo_000.Name = "lblCargo_000"
        Me.lblCargo_000.Size = New System.Drawing.Size(341, 17)
        Me.lblCargo_000.TabIndex = 8
        '
        'lblHorario_000
        '
        Me.lblHorario_000.BackColor = System.Drawing.SystemColors.Control
        Me.lblHorario_000.BorderStyle = VBLibrary.VB6BorderStyleConstants.vbFixedSingle
        Me.lblHorario_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lblHorario_000.ForeColor = System.Drawing.SystemColors.Highlight
        Me.lblHorario_000.Location = New System.Drawing.Point(92, 88)
        Me.lblHorario_000.Name = "lblHorario_000"
        Me.lblHorario_000.Size = New System.Drawing.Size(341, 17)
        Me.lblHorario_000.TabIndex = 7
        '
        'Label11
        '
        Me.Label11.AutoSize = true
        Me.Label11.BackColor = System.Drawing.SystemColors.Control
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(12, 88)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(41, 13)
        Me.Label11.TabIndex = 6
        Me.Label11.Text = "Horário"
        '
        'CRMATR1
        '
        Me.CRMATR1.BackColor = System.Drawing.SystemColors.Control
        Me.CRMATR1.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.CRMATR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.CRMATR1.Location = New System.Drawing.Point(3, 17)
        Me.CRMATR1.MaximumSize = New System.Drawing.Size(694, 98)
        Me.CRMATR1.MinimumSize = New System.Drawing.Size(414, 76)
        Me.CRMATR1.Name = "CRMATR1"
        Me.CRMATR1.ScaleMode = VBLibrary.VBRUN.ScaleModeConstants.vbPixels
        Me.CRMATR1.Size = New System.Drawing.Size(446, 76)
        Me.CRMATR1.TabIndex = 14
        '
        'PL1
        '
        Me.PL1.BackColor = System.Drawing.SystemColors.Control
        Me.PL1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.PL1.InvisibleAtRuntime = true
        Me.PL1.KeyPreview = true
        Me.PL1.Location = New System.Drawing.Point(460, 83)
        Me.PL1.Name = "PL1"
        Me.PL1.Size = New System.Drawing.Size(22, 22)
        Me.PL1.TabIndex = 5
        '
        'CRTBAR1
        '
        Me.CRTBAR1.Align = VBLibrary.VBRUN.AlignConstants.vbAlignTop
        Me.CRTBAR1.BackColor = System.Drawing.SystemColors.Control
        Me.CRTBAR1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CRTBAR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.CRTBAR1.Location = New System.Drawing.Point(0, 49)
        Me.CRTBAR1.Name = "CRTBAR1"
        Me.CRTBAR1.Size = New System.Drawing.Size(1199, 39)
        Me.CRTBAR1.TabIndex = 3
        '
        'picTitulo
        '
        Me.picTitulo.BackColor = System.Drawing.SystemColors.HighlightText
        Me.picTitulo.BorderStyle = VBLibrary.VB6BorderStyleConstants.vbFixedSingle
        Me.picTitulo.Controls.Add(Me.lblTitulo)
        Me.picTitulo.Controls.Add(Me.lblSubtitulo)
        Me.picTitulo.Dock = System.Windows.Forms.DockStyle.Top
        Me.picTitulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.picTitulo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.picTitulo.Location = New System.Drawing.Point(0, 0)
        Me.picTitulo.Name = "picTitulo"
        Me.picTitulo.Size = New System.Drawing.Size(1199, 49)
        Me.picTitulo.TabIndex = 0
        '
        'lblTitulo
        '
        Me.lblTitulo.AutoSize = true
        Me.lblTitulo.BackColor = System.Drawing.SystemColors.Control
        Me.lblTitulo.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.lblTitulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lblTitulo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTitulo.Location = New System.Drawing.Point(12, 8)
        Me.lblTitulo.Name = "lblTitulo"
        Me.lblTitulo.Size = New System.Drawing.Size(143, 13)
        Me.lblTitulo.TabIndex = 2
        Me.lblTitulo.Text = "Substituto de Confiança"
        '
        'lblSubtitulo
        '
        Me.lblSubtitulo.AutoSize = true
        Me.lblSubtitulo.BackColor = System.Drawing.SystemColors.Control
        Me.lblSubtitulo.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.lblSubtitulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lblSubtitulo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSubtitulo.Location = New System.Drawing.Point(28, 28)
        Me.lblSubtitulo.Name = "lblSubtitulo"
        Me.lblSubtitulo.Size = New System.Drawing.Size(237, 13)
        Me.lblSubtitulo.TabIndex = 1
        Me.lblSubtitulo.Text = "Cadastro de Substituto de Função de Confiança."
        '
        'FrameSubstituto
        '
        Me.FrameSubstituto.BackColor = System.Drawing.SystemColors.Control
        Me.FrameSubstituto.Controls.Add(Me.txCodAtoDisp)
        Me.FrameSubstituto.Controls.Add(Me.txCodAtoDesig)
        Me.FrameSubstituto.Controls.Add(Me.txObservacao)
        Me.FrameSubstituto.Controls.Add(Me.mskDtDesignacao)
        Me.FrameSubstituto.Controls.Add(Me.mskDtDispensa)
        Me.FrameSubstituto.Controls.Add(Me.opTipoSubstituto_001)
        Me.FrameSubstituto.Controls.Add(Me.opTipoSubstituto_000)
        Me.FrameSubstituto.Controls.Add(Me.Frame4)
        Me.FrameSubstituto.Controls.Add(Me.Frame3)
        Me.FrameSubstituto.Controls.Add(Me.CRMATR2)
        Me.FrameSubstituto.Controls.Add(Me.fraExtraQuadro)
        Me.FrameSubstituto.Controls.Add(Me.Label33)
        Me.FrameSubstituto.Controls.Add(Me.Label14)
        Me.FrameSubstituto.Controls.Add(Me.Label13)
        Me.FrameSubstituto.Controls.Add(Me.Label12)
        Me.FrameSubstituto.Controls.Add(Me.Label10)
        Me.FrameSubstituto.Enabled = false
        Me.FrameSubstituto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.FrameSubstituto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FrameSubstituto.Location = New System.Drawing.Point(480, 88)
        Me.FrameSubstituto.Name = "FrameSubstituto"
        Me.FrameSubstituto.Size = New System.Drawing.Size(713, 369)
        Me.FrameSubstituto.TabIndex = 17
        Me.FrameSubstituto.TabStop = false
        Me.FrameSubstituto.Text = "Colaborador Substituto da Função"
        '
        'txCodAtoDisp
        '
        Me.txCodAtoDisp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.txCodAtoDisp.Location = New System.Drawing.Point(128, 224)
        Me.txCodAtoDisp.MaxLength = 50
        Me.txCodAtoDisp.Name = "txCodAtoDisp"
        Me.txCodAtoDisp.Size = New System.Drawing.Size(233, 20)
        Me.txCodAtoDisp.TabIndex = 47
        '
        'txCodAtoDesig
        '
        Me.txCodAtoDesig.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.txCodAtoDesig.Location = New System.Drawing.Point(128, 184)
        Me.txCodAtoDesig.MaxLength = 50
        Me.txCodAtoDesig.Name = "txCodAtoDesig"
        Me.txCodAtoDesig.Size = New System.Drawing.Size(233, 20)
        Me.txCodAtoDesig.TabIndex = 45
        '
        'txObservacao
        '
        Me.txObservacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.txObservacao.Location = New System.Drawing.Point(472, 264)
        Me.txObservacao.MaxLength = 200
        Me.txObservacao.Multiline = true
        Me.txObservacao.Name = "txObservacao"
        Me.txObservacao.ScrollBars = VBLibrary.VBRUN.ScrollBarConstants.vbVertical
        Me.txObservacao.Size = New System.Drawing.Size(225, 97)
        Me.txObservacao.TabIndex = 81
        '
        'mskDtDesignacao
        '
        Me.mskDtDesignacao.AllowPromptAsInput = false
        Me.mskDtDesignacao.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
        Me.mskDtDesignacao.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.mskDtDesignacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.mskDtDesignacao.HidePromptOnLeave = true
        Me.mskDtDesignacao.Location = New System.Drawing.Point(8, 184)
        Me.mskDtDesignacao.Mask = "##/##/####"
        Me.mskDtDesignacao.Name = "mskDtDesignacao"
        Me.mskDtDesignacao.ResetOnPrompt = false
        Me.mskDtDesignacao.ResetOnSpace = false
        Me.mskDtDesignacao.Size = New System.Drawing.Size(81, 20)
        Me.mskDtDesignacao.TabIndex = 44
        Me.mskDtDesignacao.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'mskDtDispensa
        '
        Me.mskDtDispensa.AllowPromptAsInput = false
        Me.mskDtDispensa.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
        Me.mskDtDispensa.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.mskDtDispensa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.mskDtDispensa.HidePromptOnLeave = true
        Me.mskDtDispensa.Location = New System.Drawing.Point(8, 224)
        Me.mskDtDispensa.Mask = "##/##/####"
        Me.mskDtDispensa.Name = "mskDtDispensa"
        Me.mskDtDispensa.ResetOnPrompt = false
        Me.mskDtDispensa.ResetOnSpace = false
        Me.mskDtDispensa.Size = New System.Drawing.Size(81, 20)
        Me.mskDtDispensa.TabIndex = 46
        Me.mskDtDispensa.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'opTipoSubstituto_001
        '
        Me.opTipoSubstituto_001.BackColor = System.Drawing.SystemColors.Control
        Me.opTipoSubstituto_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.opTipoSubstituto_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opTipoSubstituto_001.Location = New System.Drawing.Point(248, 248)
        Me.opTipoSubstituto_001.Name = "opTipoSubstituto_001"
        Me.opTipoSubstituto_001.Size = New System.Drawing.Size(121, 17)
        Me.opTipoSubstituto_001.TabIndex = 84
        Me.opTipoSubstituto_001.TabStop = true
        Me.opTipoSubstituto_001.Text = "Pessoa Extraquadro"
        Me.opTipoSubstituto_001.UseVisualStyleBackColor = false
        '
        'opTipoSubstituto_000
        '
        Me.opTipoSubstituto_000.BackColor = System.Drawing.SystemColors.Control
        Me.opTipoSubstituto_000.Checked = true
        Me.opTipoSubstituto_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.opTipoSubstituto_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opTipoSubstituto_000.Location = New System.Drawing.Point(128, 248)
        Me.opTipoSubstituto_000.Name = "opTipoSubstituto_000"
        Me.opTipoSubstituto_000.Size = New System.Drawing.Size(121, 17)
        Me.opTipoSubstituto_000.TabIndex = 83
        Me.opTipoSubstituto_000.TabStop = true
        Me.opTipoSubstituto_000.Text = "Substituto Eventual"
        Me.opTipoSubstituto_000.UseVisualStyleBackColor = false
        '
        'Frame4
        '
        Me.Frame4.BackColor = System.Drawing.SystemColors.Control
        Me.Frame4.Controls.Add(Me.opTipoAtrib_001)
        Me.Frame4.Controls.Add(Me.opTipoAtrib_000)
        Me.Frame4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Frame4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame4.Location = New System.Drawing.Point(376, 176)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.Size = New System.Drawing.Size(321, 68)
        Me.Frame4.TabIndex = 34
        Me.Frame4.TabStop = false
        Me.Frame4.Text = "Tipo de Atribuições e Deliberações do Substituto"
        '
        'opTipoAtrib_001
        '
        Me.opTipoAtrib_001.BackColor = System.Drawing.SystemColors.Control
        Me.opTipoAtrib_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.opTipoAtrib_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opTipoAtrib_001.Location = New System.Drawing.Point(9, 40)
        Me.opTipoAtrib_001.Name = "opTipoAtrib_001"
        Me.opTipoAtrib_001.Size = New System.Drawing.Size(307, 17)
        Me.opTipoAtrib_001.TabIndex = 50
        Me.opTipoAtrib_001.TabStop = true
        Me.opTipoAtrib_001.Text = "Função (Não responsável por Lotação/Centro de Custo)"
        Me.opTipoAtrib_001.UseVisualStyleBackColor = false
        '
        'opTipoAtrib_000
        '
        Me.opTipoAtrib_000.BackColor = System.Drawing.SystemColors.Control
        Me.opTipoAtrib_000.Checked = true
        Me.opTipoAtrib_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.opTipoAtrib_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opTipoAtrib_000.Location = New System.Drawing.Point(9, 20)
        Me.opTipoAtrib_000.Name = "opTipoAtrib_000"
        Me.opTipoAtrib_000.Size = New System.Drawing.Size(190, 17)
        Me.opTipoAtrib_000.TabIndex = 49
        Me.opTipoAtrib_000.TabStop = true
        Me.opTipoAtrib_000.Text = "Lotação/Centro de Custo"
        Me.opTipoAtrib_000.UseVisualStyleBackColor = false
        '
        'Frame3
        '
        Me.Frame3.BackColor = System.Drawing.SystemColors.Control
        Me.Frame3.Controls.Add(Me.Label9)
        Me.Frame3.Controls.Add(Me.lblHorario_001)
        Me.Frame3.Controls.Add(Me.lblCargo_001)
        Me.Frame3.Controls.Add(Me.Label7)
        Me.Frame3.Controls.Add(Me.lblSituacao_001)
        Me.Frame3.Controls.Add(Me.Label6)
        Me.Frame3.Controls.Add(Me.lblLotacao_001)
        Me.Frame3.Controls.Add(Me.Label4)
        Me.Frame3.Controls.Add(Me.Label3)
        Me.Frame3.Controls.Add(Me.lblAdmissao_001)
        Me.Frame3.Enabled = false
        Me.Frame3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame3.Location = New System.Drawing.Point(8, 92)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.Size = New System.Drawing.Size(688, 69)
        Me.Frame3.TabIndex = 18
        Me.Frame3.TabStop = false
        '
        'Label9
        '
        Me.Label9.AutoSize = true
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(356, 40)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(41, 13)
        Me.Label9.TabIndex = 28
        Me.Label9.Text = "Horário"
        '
        'lblHorario_001
        '
        Me.lblHorario_001.BackColor = System.Drawing.SystemColors.Control
        Me.lblHorario_001.BorderStyle = VBLibrary.VB6BorderStyleConstants.vbFixedSingle
        Me.lblHorario_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lblHorario_001.ForeColor = System.Drawing.SystemColors.Highlight
        Me.lblHorario_001.Location = New System.Drawing.Point(416, 40)
        Me.lblHorario_001.Name = "lblHorario_001"
        Me.lblHorario_001.Size = New System.Drawing.Size(261, 17)
        Me.lblHorario_001.TabIndex = 27
        '
        'lblCargo_001
        '
        Me.lblCargo_001.BackColor = System.Drawing.SystemColors.Control
        Me.lblCargo_001.BorderStyle = VBLibrary.VB6BorderStyleConstants.vbFixedSingle
        Me.lblCargo_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lblCargo_001.ForeColor = System.Drawing.SystemColors.Highlight
        Me.lblCargo_001.Location = New System.Drawing.Point(92, 40)
        Me.lblCargo_001.Name = "lblCargo_001"
        Me.lblCargo_001.Size = New System.Drawing.Size(253, 17)
        Me.lblCargo_001.TabIndex = 26
        '
        'Label7
        '
        Me.Label7.AutoSize = true
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(12, 40)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(35, 13)
        Me.Label7.TabIndex = 25
        Me.Label7.Text = "Cargo"
        '
        'lblSituacao_001
        '
        Me.lblSituacao_001.BackColor = System.Drawing.SystemColors.Control
        Me.lblSituacao_001.BorderStyle = VBLibrary.VB6BorderStyleConstants.vbFixedSingle
        Me.lblSituacao_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lblSituacao_001.ForeColor = System.Drawing.SystemColors.Highlight
        Me.lblSituacao_001.Location = New System.Drawing.Point(416, 16)
        Me.lblSituacao_001.Name = "lblSituacao_001"
        Me.lblSituacao_001.Size = New System.Drawing.Size(97, 17)
        Me.lblSituacao_001.TabIndex = 24
        '
        'Label6
        '
        Me.Label6.AutoSize = true
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(356, 16)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(49, 13)
        Me.Label6.TabIndex = 23
        Me.Label6.Text = "Situação"
        '
        'lblLotacao_001
        '
        Me.lblLotacao_001.BackColor = System.Drawing.SystemColors.Control
        Me.lblLotacao_001.BorderStyle = VBLibrary.VB6BorderStyleConstants.vbFixedSingle
        Me.lblLotacao_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lblLotacao_001.ForeColor = System.Drawing.SystemColors.Highlight
        Me.lblLotacao_001.Location = New System.Drawing.Point(92, 16)
        Me.lblLotacao_001.Name = "lblLotacao_001"
        Me.lblLotacao_001.Size = New System.Drawing.Size(253, 17)
        Me.lblLotacao_001.TabIndex = 22
        '
        'Label4
        '
        Me.Label4.AutoSize = true
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(12, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(46, 13)
        Me.Label4.TabIndex = 21
        Me.Label4.Text = "Lotação"
        '
        'Label3
        '
        Me.Label3.AutoSize = true
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(524, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(52, 13)
        Me.Label3.TabIndex = 20
        Me.Label3.Text = "Admissão"
        '
        'lblAdmissao_001
        '
        Me.lblAdmissao_001.BackColor = System.Drawing.SystemColors.Control
        Me.lblAdmissao_001.BorderStyle = VBLibrary.VB6BorderStyleConstants.vbFixedSingle
        Me.lblAdmissao_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lblAdmissao_001.ForeColor = System.Drawing.SystemColors.Highlight
        Me.lblAdmissao_001.Location = New System.Drawing.Point(580, 16)
        Me.lblAdmissao_001.Name = "lblAdmissao_001"
        Me.lblAdmissao_001.Size = New System.Drawing.Size(97, 17)
        Me.lblAdmissao_001.TabIndex = 19
        '
        'CRMATR2
        '
        Me.CRMATR2.BackColor = System.Drawing.SystemColors.Control
        Me.CRMATR2.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.CRMATR2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.CRMATR2.Location = New System.Drawing.Point(3, 18)
        Me.CRMATR2.MaximumSize = New System.Drawing.Size(694, 98)
        Me.CRMATR2.MinimumSize = New System.Drawing.Size(414, 76)
        Me.CRMATR2.Name = "CRMATR2"
        Me.CRMATR2.ScaleMode = VBLibrary.VBRUN.ScaleModeConstants.vbPixels
        Me.CRMATR2.Size = New System.Drawing.Size(694, 76)
        Me.CRMATR2.TabIndex = 29
        '
        'fraExtraQuadro
        '
        Me.fraExtraQuadro.BackColor = System.Drawing.SystemColors.Control
        Me.fraExtraQuadro.Controls.Add(Me.txValor_001)
        Me.fraExtraQuadro.Controls.Add(Me.txCodGratif_001)
        Me.fraExtraQuadro.Controls.Add(Me.txDescFuncao_001)
        Me.fraExtraQuadro.Controls.Add(Me.txDescGrupo_001)
        Me.fraExtraQuadro.Controls.Add(Me.txCodGrupo_001)
        Me.fraExtraQuadro.Controls.Add(Me.mskVigTab_001)
        Me.fraExtraQuadro.Controls.Add(Me.mskVigInicio_001)
        Me.fraExtraQuadro.Controls.Add(Me.mskVigFim_001)
        Me.fraExtraQuadro.Controls.Add(Me.cmdPList_001)
        Me.fraExtraQuadro.Controls.Add(Me.cmdPList_002)
        Me.fraExtraQuadro.Controls.Add(Me.Label22)
        Me.fraExtraQuadro.Controls.Add(Me.Label21)
        Me.fraExtraQuadro.Controls.Add(Me.Label20)
        Me.fraExtraQuadro.Controls.Add(Me.Label19)
        Me.fraExtraQuadro.Controls.Add(Me.Label18)
        Me.fraExtraQuadro.Controls.Add(Me.Label17)
        Me.fraExtraQuadro.Controls.Add(Me.Label16)
        Me.fraExtraQuadro.Controls.Add(Me.Label15)
        Me.fraExtraQuadro.Enabled = false
        Me.fraExtraQuadro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.fraExtraQuadro.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraExtraQuadro.Location = New System.Drawing.Point(8, 248)
        Me.fraExtraQuadro.Name = "fraExtraQuadro"
        Me.fraExtraQuadro.Size = New System.Drawing.Size(457, 113)
        Me.fraExtraQuadro.TabIndex = 35
        Me.fraExtraQuadro.TabStop = false
        Me.fraExtraQuadro.Text = "Tipo de Substituto"
        '
        'txValor_001
        '
        Me.txValor_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.txValor_001.Location = New System.Drawing.Point(376, 80)
        Me.txValor_001.Name = "txValor_001"
        Me.txValor_001.Size = New System.Drawing.Size(73, 20)
        Me.txValor_001.TabIndex = 74
        Me.txValor_001.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txCodGratif_001
        '
        Me.txCodGratif_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.txCodGratif_001.Location = New System.Drawing.Point(8, 80)
        Me.txCodGratif_001.Name = "txCodGratif_001"
        Me.txCodGratif_001.Size = New System.Drawing.Size(60, 20)
        Me.txCodGratif_001.TabIndex = 73
        '
        'txDescFuncao_001
        '
        Me.txDescFuncao_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.txDescFuncao_001.Location = New System.Drawing.Point(96, 80)
        Me.txDescFuncao_001.Name = "txDescFuncao_001"
        Me.txDescFuncao_001.Size = New System.Drawing.Size(185, 20)
        Me.txDescFuncao_001.TabIndex = 72
        '
        'txDescGrupo_001
        '
        Me.txDescGrupo_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.txDescGrupo_001.Location = New System.Drawing.Point(96, 41)
        Me.txDescGrupo_001.Name = "txDescGrupo_001"
        Me.txDescGrupo_001.Size = New System.Drawing.Size(185, 20)
        Me.txDescGrupo_001.TabIndex = 70
        '
        'txCodGrupo_001
        '
        Me.txCodGrupo_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.txCodGrupo_001.Location = New System.Drawing.Point(8, 41)
        Me.txCodGrupo_001.Name = "txCodGrupo_001"
        Me.txCodGrupo_001.Size = New System.Drawing.Size(60, 20)
        Me.txCodGrupo_001.TabIndex = 69
        '
        'mskVigTab_001
        '
        Me.mskVigTab_001.AllowPromptAsInput = false
        Me.mskVigTab_001.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
        Me.mskVigTab_001.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.mskVigTab_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.mskVigTab_001.HidePromptOnLeave = true
        Me.mskVigTab_001.Location = New System.Drawing.Point(376, 40)
        Me.mskVigTab_001.Mask = "##/##/####"
        Me.mskVigTab_001.Name = "mskVigTab_001"
        Me.mskVigTab_001.ResetOnPrompt = false
        Me.mskVigTab_001.ResetOnSpace = false
        Me.mskVigTab_001.Size = New System.Drawing.Size(73, 20)
        Me.mskVigTab_001.TabIndex = 71
        Me.mskVigTab_001.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'mskVigInicio_001
        '
        Me.mskVigInicio_001.AllowPromptAsInput = false
        Me.mskVigInicio_001.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
        Me.mskVigInicio_001.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.mskVigInicio_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.mskVigInicio_001.HidePromptOnLeave = true
        Me.mskVigInicio_001.Location = New System.Drawing.Point(288, 40)
        Me.mskVigInicio_001.Mask = "##/##/####"
        Me.mskVigInicio_001.Name = "mskVigInicio_001"
        Me.mskVigInicio_001.ResetOnPrompt = false
        Me.mskVigInicio_001.ResetOnSpace = false
        Me.mskVigInicio_001.Size = New System.Drawing.Size(73, 20)
        Me.mskVigInicio_001.TabIndex = 75
        Me.mskVigInicio_001.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'mskVigFim_001
        '
        Me.mskVigFim_001.AllowPromptAsInput = false
        Me.mskVigFim_001.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
        Me.mskVigFim_001.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.mskVigFim_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.mskVigFim_001.HidePromptOnLeave = true
        Me.mskVigFim_001.Location = New System.Drawing.Point(288, 80)
        Me.mskVigFim_001.Mask = "##/##/####"
        Me.mskVigFim_001.Name = "mskVigFim_001"
        Me.mskVigFim_001.ResetOnPrompt = false
        Me.mskVigFim_001.ResetOnSpace = false
        Me.mskVigFim_001.Size = New System.Drawing.Size(73, 20)
        Me.mskVigFim_001.TabIndex = 76
        Me.mskVigFim_001.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'cmdPList_001
        '
        Me.cmdPList_001.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPList_001.DisabledPicture = CType(resources.GetObject("cmdPList_001.DisabledPicture"),System.Drawing.Image)
        Me.cmdPList_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.cmdPList_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPList_001.Location = New System.Drawing.Point(70, 40)
        Me.cmdPList_001.Name = "cmdPList_001"
        Me.cmdPList_001.Picture = CType(resources.GetObject("cmdPList_001.Picture"),System.Drawing.Image)
        Me.cmdPList_001.Size = New System.Drawing.Size(24, 22)
        Me.cmdPList_001.TabIndex = 78
        Me.cmdPList_001.Text = "..."
        Me.cmdPList_001.UseVisualStyleBackColor = false
        '
        'cmdPList_002
        '
        Me.cmdPList_002.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPList_002.DisabledPicture = CType(resources.GetObject("cmdPList_002.DisabledPicture"),System.Drawing.Image)
        Me.cmdPList_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.cmdPList_002.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPList_002.Location = New System.Drawing.Point(70, 79)
        Me.cmdPList_002.Name = "cmdPList_002"
        Me.cmdPList_002.Picture = CType(resources.GetObject("cmdPList_002.Picture"),System.Drawing.Image)
        Me.cmdPList_002.Size = New System.Drawing.Size(24, 22)
        Me.cmdPList_002.TabIndex = 77
        Me.cmdPList_002.Text = "..."
        Me.cmdPList_002.UseVisualStyleBackColor = false
        '
        'Label22
        '
        Me.Label22.AutoSize = true
        Me.Label22.BackColor = System.Drawing.SystemColors.Control
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label22.Location = New System.Drawing.Point(373, 64)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(31, 13)
        Me.Label22.TabIndex = 43
        Me.Label22.Text = "Valor"
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.SystemColors.Control
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Location = New System.Drawing.Point(285, 64)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(49, 17)
        Me.Label21.TabIndex = 42
        Me.Label21.Text = "Vig. Fim"
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.SystemColors.Control
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Location = New System.Drawing.Point(285, 24)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(57, 17)
        Me.Label20.TabIndex = 41
        Me.Label20.Text = "Vig. Início"
        '
        'Label19
        '
        Me.Label19.AutoSize = true
        Me.Label19.BackColor = System.Drawing.SystemColors.Control
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(93, 64)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(193, 13)
        Me.Label19.TabIndex = 40
        Me.Label19.Text = "Denominação da Função de Confiança"
        '
        'Label18
        '
        Me.Label18.AutoSize = true
        Me.Label18.BackColor = System.Drawing.SystemColors.Control
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(5, 64)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(68, 13)
        Me.Label18.TabIndex = 39
        Me.Label18.Text = "Código Gratif"
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.SystemColors.Control
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(373, 24)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(65, 17)
        Me.Label17.TabIndex = 38
        Me.Label17.Text = "Vig. Tab"
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.SystemColors.Control
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(93, 24)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(137, 17)
        Me.Label16.TabIndex = 37
        Me.Label16.Text = "Denominação de Grupo"
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.SystemColors.Control
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(5, 24)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(73, 17)
        Me.Label15.TabIndex = 36
        Me.Label15.Text = "Código Grupo"
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.SystemColors.Control
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label33.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label33.Location = New System.Drawing.Point(469, 248)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(81, 17)
        Me.Label33.TabIndex = 82
        Me.Label33.Text = "Observação"
        '
        'Label14
        '
        Me.Label14.AutoSize = true
        Me.Label14.BackColor = System.Drawing.SystemColors.Control
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(126, 208)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(92, 13)
        Me.Label14.TabIndex = 33
        Me.Label14.Text = "Cód Ato Dispensa"
        '
        'Label13
        '
        Me.Label13.AutoSize = true
        Me.Label13.BackColor = System.Drawing.SystemColors.Control
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(5, 208)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(92, 13)
        Me.Label13.TabIndex = 32
        Me.Label13.Text = "Data de Dispensa"
        '
        'Label12
        '
        Me.Label12.AutoSize = true
        Me.Label12.BackColor = System.Drawing.SystemColors.Control
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(126, 168)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(105, 13)
        Me.Label12.TabIndex = 31
        Me.Label12.Text = "Cód Ato Designação"
        '
        'Label10
        '
        Me.Label10.AutoSize = true
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(5, 168)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(105, 13)
        Me.Label10.TabIndex = 30
        Me.Label10.Text = "Data de Designação"
        '
        'gridHist
        '
        Me.gridHist.AllowBigSelection = false
        Me.gridHist.Appearance = VBLibrary.MSFlexGridLib.AppearanceSettings.flexFlat
        Me.gridHist.BackColorBkg = System.Drawing.Color.Empty
        Me.gridHist.BackColorFixed = System.Drawing.Color.Empty
        Me.gridHist.BackColorSel = System.Drawing.Color.Empty
        Me.gridHist.BorderStyle = VBLibrary.MSFlexGridLib.BorderStyleSettings.flexBorderNone
        Me.gridHist.FixedCols = 0
        Me.gridHist.FocusRect = VBLibrary.MSFlexGridLib.FocusRectSettings.flexFocusNone
        Me.gridHist.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.gridHist.ForeColorFixed = System.Drawing.Color.Empty
        Me.gridHist.ForeColorSel = System.Drawing.Color.Empty
        Me.gridHist.FormatString = Nothing
        Me.gridHist.GridColor = System.Drawing.Color.Empty
        Me.gridHist.GridColorFixed = System.Drawing.Color.Empty
        Me.gridHist.GridLines = VBLibrary.MSFlexGridLib.GridLineSettings.flexGridNone
        Me.gridHist.GridLinesFixed = VBLibrary.MSFlexGridLib.GridLineSettings.flexGridNone
        Me.gridHist.GridLineWidth = CType(0,Short)
        Me.gridHist.HighLight = VBLibrary.MSFlexGridLib.HighLightSettings.flexHighlightNever
        Me.gridHist.Location = New System.Drawing.Point(8, 476)
        Me.gridHist.Name = "gridHist"
        Me.gridHist.Redraw = false
        Me.gridHist.Rows = 3
        Me.gridHist.Size = New System.Drawing.Size(1185, 121)
        Me.gridHist.TabIndex = 80
        '
        'Label32
        '
        Me.Label32.AutoSize = true
        Me.Label32.BackColor = System.Drawing.SystemColors.Control
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label32.Location = New System.Drawing.Point(4, 460)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(118, 13)
        Me.Label32.TabIndex = 79
        Me.Label32.Text = "Histórico de Substitutos"
        '
        'F77Substitutos
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSize = true
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BorderStyle = VBLibrary.VBRUN.FormBorderStyleConstants.vbFixedSingle
        Me.ClientSize = New System.Drawing.Size(1199, 603)
        Me.Controls.Add(Me.gridHist)
        Me.Controls.Add(Me.CRTBAR1)
        Me.Controls.Add(Me.picTitulo)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.PL1)
        Me.Controls.Add(Me.FrameSubstituto)
        Me.Controls.Add(Me.Label32)
        Me.HelpContextID = 200101000
        Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(0, 4)
        Me.MaxButton = false
        Me.MDIChild = true
        Me.MinButton = false
        Me.MinimizeBox = false
        Me.Name = "F77Substitutos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Cadastros"
        Me.Frame1.ResumeLayout(false)
        Me.Frame7.ResumeLayout(false)
        Me.Frame7.PerformLayout
        Me.frEdicao.ResumeLayout(false)
        Me.frEdicao.PerformLayout
        CType(Me.CRMATR1,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.PL1,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.CRTBAR1,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.picTitulo,System.ComponentModel.ISupportInitialize).EndInit
        Me.picTitulo.ResumeLayout(false)
        Me.picTitulo.PerformLayout
        Me.FrameSubstituto.ResumeLayout(false)
        Me.FrameSubstituto.PerformLayout
        Me.Frame4.ResumeLayout(false)
        Me.Frame3.ResumeLayout(false)
        Me.Frame3.PerformLayout
        CType(Me.CRMATR2,System.ComponentModel.ISupportInitialize).EndInit
        Me.fraExtraQuadro.ResumeLayout(false)
        Me.fraExtraQuadro.PerformLayout
        CType(Me.gridHist,System.ComponentModel.ISupportInitialize).EndInit
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub
End Class
