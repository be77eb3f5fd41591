<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F77AlojamentoEdita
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

    ' NOTA: o procedimento a seguir é exigido pelo Windows Form Designer
    ' Pode ser modificado usando o Windows Form Designer. 
    ' Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F77AlojamentoEdita))
        Me.CmdAlojar = New VBLibrary.VB6CommandButton()
        Me.Picture1 = New VBLibrary.VB6PictureBox()
        Me.label17 = New VBLibrary.VB6Label()
        Me.lblOperacao = New VBLibrary.VB6Label()
        Me.SSTab1 = New VBLibrary.VB6SSTab()
        Me.SSTab1_TabPage0 = New System.Windows.Forms.TabPage()
        Me.txCodAloj = New VBLibrary.VB6TextBox()
        Me.txRazaoSocial = New VBLibrary.VB6TextBox()
        Me.Frame1 = New VBLibrary.VB6Frame()
        Me.TxVagasDisp = New VBLibrary.VB6TextBox()
        Me.TxVagasOcup = New VBLibrary.VB6TextBox()
        Me.TxVagas = New VBLibrary.VB6TextBox()
        Me.Label22 = New VBLibrary.VB6Label()
        Me.Label21 = New VBLibrary.VB6Label()
        Me.Label20 = New VBLibrary.VB6Label()
        Me.Frame2 = New VBLibrary.VB6Frame()
        Me.txeCPF = New VBLibrary.VB6MaskEdBox()
        Me.txNomeFantasia = New VBLibrary.VB6TextBox()
        Me.opTpEmp_000 = New VBLibrary.VB6OptionButton()
        Me.opTpEmp_001 = New VBLibrary.VB6OptionButton()
        Me.opTpEmp_002 = New VBLibrary.VB6OptionButton()
        Me.txeCEI = New VBLibrary.VB6MaskEdBox()
        Me.txeCGC = New VBLibrary.VB6MaskEdBox()
        Me.txeInscrMun = New VBLibrary.VB6MaskEdBox()
        Me.txeInscrEst = New VBLibrary.VB6MaskEdBox()
        Me.Label16 = New VBLibrary.VB6Label()
        Me.Label19 = New VBLibrary.VB6Label()
        Me.Label7 = New VBLibrary.VB6Label()
        Me.Label5 = New VBLibrary.VB6Label()
        Me.Label3 = New VBLibrary.VB6Label()
        Me.Label1 = New VBLibrary.VB6Label()
        Me.SSTab1_TabPage1 = New System.Windows.Forms.TabPage()
        Me.cmdPlist_001 = New VBLibrary.VB6CommandButton()
        Me.TxTpAloj = New VBLibrary.VB6TextBox()
        Me.TxCodTPAloj = New VBLibrary.VB6TextBox()
        Me.TxEmail = New VBLibrary.VB6TextBox()
        Me.txContato = New VBLibrary.VB6TextBox()
        Me.txTelefone = New VBLibrary.VB6TextBox()
        Me.txFax = New VBLibrary.VB6TextBox()
        Me.txRamal = New VBLibrary.VB6TextBox()
        Me.txEndEstado = New VBLibrary.VB6TextBox()
        Me.txEndCidade = New VBLibrary.VB6TextBox()
        Me.txEndBairro = New VBLibrary.VB6TextBox()
        Me.txEndComplem = New VBLibrary.VB6TextBox()
        Me.txEndNumero = New VBLibrary.VB6TextBox()
        Me.txEndRua = New VBLibrary.VB6TextBox()
        Me.cmdPlist_000 = New VBLibrary.VB6CommandButton()
        Me.txeEndCep = New VBLibrary.VB6MaskEdBox()
        Me.PL1 = New CRPLst80.PL()
        Me.Label23 = New VBLibrary.VB6Label()
        Me.Label18 = New VBLibrary.VB6Label()
        Me.Label4 = New VBLibrary.VB6Label()
        Me.Label15 = New VBLibrary.VB6Label()
        Me.Label14 = New VBLibrary.VB6Label()
        Me.Label13 = New VBLibrary.VB6Label()
        Me.Label12 = New VBLibrary.VB6Label()
        Me.Label11 = New VBLibrary.VB6Label()
        Me.Label10 = New VBLibrary.VB6Label()
        Me.Label9 = New VBLibrary.VB6Label()
        Me.Label2 = New VBLibrary.VB6Label()
        Me.Label8 = New VBLibrary.VB6Label()
        Me.Label6 = New VBLibrary.VB6Label()
        Me.CRTBAR1 = New CRToolBar80.CRTBAR()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Picture1.SuspendLayout()
        CType(Me.SSTab1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SSTab1.SuspendLayout()
        Me.SSTab1_TabPage0.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.SSTab1_TabPage1.SuspendLayout()
        CType(Me.PL1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CmdAlojar
        '
        Me.CmdAlojar.BackColor = System.Drawing.SystemColors.Control
        Me.CmdAlojar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdAlojar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdAlojar.Location = New System.Drawing.Point(491, 360)
        Me.CmdAlojar.Name = "CmdAlojar"
        Me.CmdAlojar.Size = New System.Drawing.Size(77, 21)
        Me.CmdAlojar.TabIndex = 56
        Me.CmdAlojar.Text = "&Alojar"
        Me.CmdAlojar.UseVisualStyleBackColor = False
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.SystemColors.Window
        Me.Picture1.BorderStyle = VBLibrary.VB6BorderStyleConstants.FixedSingle
        Me.Picture1.Controls.Add(Me.label17)
        Me.Picture1.Controls.Add(Me.lblOperacao)
        Me.Picture1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Picture1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(0, 0)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.Size = New System.Drawing.Size(575, 49)
        Me.Picture1.TabIndex = 43
        '
        'label17
        '
        Me.label17.AutoSize = True
        Me.label17.BackColor = System.Drawing.SystemColors.Control
        Me.label17.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.label17.Location = New System.Drawing.Point(12, 4)
        Me.label17.Name = "label17"
        Me.label17.Size = New System.Drawing.Size(161, 13)
        Me.label17.TabIndex = 45
        Me.label17.Text = "Manutenção de Alojamento"
        '
        'lblOperacao
        '
        Me.lblOperacao.AutoSize = True
        Me.lblOperacao.BackColor = System.Drawing.SystemColors.Control
        Me.lblOperacao.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.lblOperacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOperacao.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOperacao.Location = New System.Drawing.Point(44, 24)
        Me.lblOperacao.Name = "lblOperacao"
        Me.lblOperacao.Size = New System.Drawing.Size(249, 13)
        Me.lblOperacao.TabIndex = 44
        Me.lblOperacao.Text = "Manutenção dos dados do Alojamento selecionado"
        '
        'SSTab1
        '
        Me.SSTab1.Controls.Add(Me.SSTab1_TabPage0)
        Me.SSTab1.Controls.Add(Me.SSTab1_TabPage1)
        Me.SSTab1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1.ItemSize = New System.Drawing.Size(62, 20)
        Me.SSTab1.Location = New System.Drawing.Point(8, 96)
        Me.SSTab1.Multiline = True
        Me.SSTab1.Name = "SSTab1"
        Me.SSTab1.SelectedIndex = 0
        Me.SSTab1.ShowToolTips = True
        Me.SSTab1.Size = New System.Drawing.Size(561, 260)
        Me.SSTab1.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
        Me.SSTab1.Tab = CType(0, Short)
        Me.SSTab1.TabCaptionAlignment = System.Drawing.StringAlignment.Center
        Me.SSTab1.TabIndex = 26
        Me.SSTab1.TabMaxWidth = 0.0!
        '
        'SSTab1_TabPage0
        '
        Me.SSTab1_TabPage0.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab1_TabPage0.Controls.Add(Me.txCodAloj)
        Me.SSTab1_TabPage0.Controls.Add(Me.txRazaoSocial)
        Me.SSTab1_TabPage0.Controls.Add(Me.Frame1)
        Me.SSTab1_TabPage0.Controls.Add(Me.Frame2)
        Me.SSTab1_TabPage0.Controls.Add(Me.Label3)
        Me.SSTab1_TabPage0.Controls.Add(Me.Label1)
        Me.SSTab1_TabPage0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1_TabPage0.Location = New System.Drawing.Point(4, 24)
        Me.SSTab1_TabPage0.Name = "SSTab1_TabPage0"
        Me.SSTab1_TabPage0.Size = New System.Drawing.Size(553, 232)
        Me.SSTab1_TabPage0.TabIndex = 0
        Me.SSTab1_TabPage0.Text = "Geral"
        '
        'txCodAloj
        '
        Me.txCodAloj.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCodAloj.Location = New System.Drawing.Point(16, 25)
        Me.txCodAloj.MaxLength = 10
        Me.txCodAloj.Name = "txCodAloj"
        Me.txCodAloj.Size = New System.Drawing.Size(77, 20)
        Me.txCodAloj.TabIndex = 0
        '
        'txRazaoSocial
        '
        Me.txRazaoSocial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txRazaoSocial.Location = New System.Drawing.Point(16, 64)
        Me.txRazaoSocial.MaxLength = 70
        Me.txRazaoSocial.Name = "txRazaoSocial"
        Me.txRazaoSocial.Size = New System.Drawing.Size(357, 20)
        Me.txRazaoSocial.TabIndex = 1
        Me.txRazaoSocial.Text = " "
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.TxVagasDisp)
        Me.Frame1.Controls.Add(Me.TxVagasOcup)
        Me.Frame1.Controls.Add(Me.TxVagas)
        Me.Frame1.Controls.Add(Me.Label22)
        Me.Frame1.Controls.Add(Me.Label21)
        Me.Frame1.Controls.Add(Me.Label20)
        Me.Frame1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(384, 4)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Size = New System.Drawing.Size(161, 89)
        Me.Frame1.TabIndex = 50
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Vagas"
        '
        'TxVagasDisp
        '
        Me.TxVagasDisp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxVagasDisp.Location = New System.Drawing.Point(112, 62)
        Me.TxVagasDisp.MaxLength = 3
        Me.TxVagasDisp.Name = "TxVagasDisp"
        Me.TxVagasDisp.ReadOnly = True
        Me.TxVagasDisp.Size = New System.Drawing.Size(41, 20)
        Me.TxVagasDisp.TabIndex = 55
        Me.TxVagasDisp.Text = "0"
        Me.TxVagasDisp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxVagasOcup
        '
        Me.TxVagasOcup.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxVagasOcup.Location = New System.Drawing.Point(112, 38)
        Me.TxVagasOcup.MaxLength = 3
        Me.TxVagasOcup.Name = "TxVagasOcup"
        Me.TxVagasOcup.ReadOnly = True
        Me.TxVagasOcup.Size = New System.Drawing.Size(41, 20)
        Me.TxVagasOcup.TabIndex = 54
        Me.TxVagasOcup.Text = "0"
        Me.TxVagasOcup.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxVagas
        '
        Me.TxVagas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxVagas.Location = New System.Drawing.Point(112, 16)
        Me.TxVagas.MaxLength = 3
        Me.TxVagas.Name = "TxVagas"
        Me.TxVagas.Size = New System.Drawing.Size(41, 20)
        Me.TxVagas.TabIndex = 2
        Me.TxVagas.Text = "0"
        Me.TxVagas.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.SystemColors.Control
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label22.Location = New System.Drawing.Point(7, 65)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(96, 13)
        Me.Label22.TabIndex = 53
        Me.Label22.Text = "Vagas Disponíveis"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.SystemColors.Control
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Location = New System.Drawing.Point(7, 41)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(89, 13)
        Me.Label21.TabIndex = 52
        Me.Label21.Text = "Vagas Ocupadas"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.SystemColors.Control
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Location = New System.Drawing.Point(7, 19)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(57, 13)
        Me.Label20.TabIndex = 51
        Me.Label20.Text = "Nro Vagas"
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.txeCPF)
        Me.Frame2.Controls.Add(Me.txNomeFantasia)
        Me.Frame2.Controls.Add(Me.opTpEmp_000)
        Me.Frame2.Controls.Add(Me.opTpEmp_001)
        Me.Frame2.Controls.Add(Me.opTpEmp_002)
        Me.Frame2.Controls.Add(Me.txeCEI)
        Me.Frame2.Controls.Add(Me.txeCGC)
        Me.Frame2.Controls.Add(Me.txeInscrMun)
        Me.Frame2.Controls.Add(Me.txeInscrEst)
        Me.Frame2.Controls.Add(Me.Label16)
        Me.Frame2.Controls.Add(Me.Label19)
        Me.Frame2.Controls.Add(Me.Label7)
        Me.Frame2.Controls.Add(Me.Label5)
        Me.Frame2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(12, 92)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Size = New System.Drawing.Size(533, 133)
        Me.Frame2.TabIndex = 41
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "Tipo de Empresa"
        '
        'txeCPF
        '
        Me.txeCPF.ClipMode = VBLibrary.MSMask.ClipModeConstants.IncludeLiterals
        Me.txeCPF.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeCPF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeCPF.HidePromptOnLeave = True
        Me.txeCPF.Location = New System.Drawing.Point(156, 20)
        Me.txeCPF.Name = "txeCPF"
        Me.txeCPF.ResetOnPrompt = False
        Me.txeCPF.ResetOnSpace = False
        Me.txeCPF.Size = New System.Drawing.Size(167, 20)
        Me.txeCPF.TabIndex = 4
        Me.txeCPF.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'txNomeFantasia
        '
        Me.txNomeFantasia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txNomeFantasia.Location = New System.Drawing.Point(112, 72)
        Me.txNomeFantasia.MaxLength = 70
        Me.txNomeFantasia.Name = "txNomeFantasia"
        Me.txNomeFantasia.Size = New System.Drawing.Size(409, 20)
        Me.txNomeFantasia.TabIndex = 9
        '
        'opTpEmp_000
        '
        Me.opTpEmp_000.BackColor = System.Drawing.SystemColors.Control
        Me.opTpEmp_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opTpEmp_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opTpEmp_000.Location = New System.Drawing.Point(9, 45)
        Me.opTpEmp_000.Name = "opTpEmp_000"
        Me.opTpEmp_000.Size = New System.Drawing.Size(57, 17)
        Me.opTpEmp_000.TabIndex = 5
        Me.opTpEmp_000.TabStop = True
        Me.opTpEmp_000.Text = "CNPJ"
        Me.opTpEmp_000.UseVisualStyleBackColor = False
        '
        'opTpEmp_001
        '
        Me.opTpEmp_001.BackColor = System.Drawing.SystemColors.Control
        Me.opTpEmp_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opTpEmp_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opTpEmp_001.Location = New System.Drawing.Point(255, 45)
        Me.opTpEmp_001.Name = "opTpEmp_001"
        Me.opTpEmp_001.Size = New System.Drawing.Size(45, 17)
        Me.opTpEmp_001.TabIndex = 7
        Me.opTpEmp_001.TabStop = True
        Me.opTpEmp_001.Text = "CEI"
        Me.opTpEmp_001.UseVisualStyleBackColor = False
        '
        'opTpEmp_002
        '
        Me.opTpEmp_002.BackColor = System.Drawing.SystemColors.Control
        Me.opTpEmp_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opTpEmp_002.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opTpEmp_002.Location = New System.Drawing.Point(9, 20)
        Me.opTpEmp_002.Name = "opTpEmp_002"
        Me.opTpEmp_002.Size = New System.Drawing.Size(106, 17)
        Me.opTpEmp_002.TabIndex = 3
        Me.opTpEmp_002.TabStop = True
        Me.opTpEmp_002.Text = "Individual"
        Me.opTpEmp_002.UseVisualStyleBackColor = False
        '
        'txeCEI
        '
        Me.txeCEI.ClipMode = VBLibrary.MSMask.ClipModeConstants.IncludeLiterals
        Me.txeCEI.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeCEI.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeCEI.HidePromptOnLeave = True
        Me.txeCEI.Location = New System.Drawing.Point(304, 44)
        Me.txeCEI.Name = "txeCEI"
        Me.txeCEI.ResetOnPrompt = False
        Me.txeCEI.ResetOnSpace = False
        Me.txeCEI.Size = New System.Drawing.Size(167, 20)
        Me.txeCEI.TabIndex = 8
        Me.txeCEI.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'txeCGC
        '
        Me.txeCGC.ClipMode = VBLibrary.MSMask.ClipModeConstants.IncludeLiterals
        Me.txeCGC.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeCGC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeCGC.HidePromptOnLeave = True
        Me.txeCGC.Location = New System.Drawing.Point(68, 44)
        Me.txeCGC.Name = "txeCGC"
        Me.txeCGC.ResetOnPrompt = False
        Me.txeCGC.ResetOnSpace = False
        Me.txeCGC.Size = New System.Drawing.Size(167, 20)
        Me.txeCGC.TabIndex = 6
        Me.txeCGC.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'txeInscrMun
        '
        Me.txeInscrMun.ClipMode = VBLibrary.MSMask.ClipModeConstants.IncludeLiterals
        Me.txeInscrMun.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeInscrMun.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeInscrMun.HidePromptOnLeave = True
        Me.txeInscrMun.Location = New System.Drawing.Point(382, 100)
        Me.txeInscrMun.Name = "txeInscrMun"
        Me.txeInscrMun.ResetOnPrompt = False
        Me.txeInscrMun.ResetOnSpace = False
        Me.txeInscrMun.Size = New System.Drawing.Size(139, 20)
        Me.txeInscrMun.TabIndex = 11
        Me.txeInscrMun.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'txeInscrEst
        '
        Me.txeInscrEst.ClipMode = VBLibrary.MSMask.ClipModeConstants.IncludeLiterals
        Me.txeInscrEst.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeInscrEst.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeInscrEst.HidePromptOnLeave = True
        Me.txeInscrEst.Location = New System.Drawing.Point(112, 100)
        Me.txeInscrEst.Name = "txeInscrEst"
        Me.txeInscrEst.ResetOnPrompt = False
        Me.txeInscrEst.ResetOnSpace = False
        Me.txeInscrEst.Size = New System.Drawing.Size(151, 20)
        Me.txeInscrEst.TabIndex = 10
        Me.txeInscrEst.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.SystemColors.Control
        Me.Label16.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(16, 75)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(93, 13)
        Me.Label16.TabIndex = 48
        Me.Label16.Text = "Nome de Fantasia"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.SystemColors.Control
        Me.Label19.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(15, 103)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(94, 13)
        Me.Label19.TabIndex = 47
        Me.Label19.Text = "Inscrição Estadual"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(280, 103)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(98, 13)
        Me.Label7.TabIndex = 46
        Me.Label7.Text = "Inscrição Municipal"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(124, 23)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(27, 13)
        Me.Label5.TabIndex = 42
        Me.Label5.Text = "CPF"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(13, 48)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(35, 13)
        Me.Label3.TabIndex = 40
        Me.Label3.Text = "Nome"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(13, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 13)
        Me.Label1.TabIndex = 39
        Me.Label1.Text = "Código"
        '
        'SSTab1_TabPage1
        '
        Me.SSTab1_TabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab1_TabPage1.Controls.Add(Me.cmdPlist_001)
        Me.SSTab1_TabPage1.Controls.Add(Me.TxTpAloj)
        Me.SSTab1_TabPage1.Controls.Add(Me.TxCodTPAloj)
        Me.SSTab1_TabPage1.Controls.Add(Me.TxEmail)
        Me.SSTab1_TabPage1.Controls.Add(Me.txContato)
        Me.SSTab1_TabPage1.Controls.Add(Me.txTelefone)
        Me.SSTab1_TabPage1.Controls.Add(Me.txFax)
        Me.SSTab1_TabPage1.Controls.Add(Me.txRamal)
        Me.SSTab1_TabPage1.Controls.Add(Me.txEndEstado)
        Me.SSTab1_TabPage1.Controls.Add(Me.txEndCidade)
        Me.SSTab1_TabPage1.Controls.Add(Me.txEndBairro)
        Me.SSTab1_TabPage1.Controls.Add(Me.txEndComplem)
        Me.SSTab1_TabPage1.Controls.Add(Me.txEndNumero)
        Me.SSTab1_TabPage1.Controls.Add(Me.txEndRua)
        Me.SSTab1_TabPage1.Controls.Add(Me.cmdPlist_000)
        Me.SSTab1_TabPage1.Controls.Add(Me.txeEndCep)
        Me.SSTab1_TabPage1.Controls.Add(Me.PL1)
        Me.SSTab1_TabPage1.Controls.Add(Me.Label23)
        Me.SSTab1_TabPage1.Controls.Add(Me.Label18)
        Me.SSTab1_TabPage1.Controls.Add(Me.Label4)
        Me.SSTab1_TabPage1.Controls.Add(Me.Label15)
        Me.SSTab1_TabPage1.Controls.Add(Me.Label14)
        Me.SSTab1_TabPage1.Controls.Add(Me.Label13)
        Me.SSTab1_TabPage1.Controls.Add(Me.Label12)
        Me.SSTab1_TabPage1.Controls.Add(Me.Label11)
        Me.SSTab1_TabPage1.Controls.Add(Me.Label10)
        Me.SSTab1_TabPage1.Controls.Add(Me.Label9)
        Me.SSTab1_TabPage1.Controls.Add(Me.Label2)
        Me.SSTab1_TabPage1.Controls.Add(Me.Label8)
        Me.SSTab1_TabPage1.Controls.Add(Me.Label6)
        Me.SSTab1_TabPage1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1_TabPage1.Location = New System.Drawing.Point(4, 24)
        Me.SSTab1_TabPage1.Name = "SSTab1_TabPage1"
        Me.SSTab1_TabPage1.Size = New System.Drawing.Size(553, 232)
        Me.SSTab1_TabPage1.TabIndex = 1
        Me.SSTab1_TabPage1.Text = "Endereço"
        '
        'cmdPlist_001
        '
        Me.cmdPlist_001.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_001.Location = New System.Drawing.Point(236, 183)
        Me.cmdPlist_001.Name = "cmdPlist_001"
        Me.cmdPlist_001.Picture = CType(resources.GetObject("cmdPlist_001.Picture"), System.Drawing.Image)
        Me.cmdPlist_001.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_001.TabIndex = 24
        Me.cmdPlist_001.Text = "..."
        Me.cmdPlist_001.UseVisualStyleBackColor = False
        '
        'TxTpAloj
        '
        Me.TxTpAloj.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxTpAloj.Location = New System.Drawing.Point(264, 184)
        Me.TxTpAloj.Name = "TxTpAloj"
        Me.TxTpAloj.ReadOnly = True
        Me.TxTpAloj.Size = New System.Drawing.Size(281, 20)
        Me.TxTpAloj.TabIndex = 59
        '
        'TxCodTPAloj
        '
        Me.TxCodTPAloj.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxCodTPAloj.Location = New System.Drawing.Point(136, 184)
        Me.TxCodTPAloj.Name = "TxCodTPAloj"
        Me.TxCodTPAloj.Size = New System.Drawing.Size(97, 20)
        Me.TxCodTPAloj.TabIndex = 58
        '
        'TxEmail
        '
        Me.TxEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxEmail.Location = New System.Drawing.Point(72, 152)
        Me.TxEmail.MaxLength = 100
        Me.TxEmail.Name = "TxEmail"
        Me.TxEmail.Size = New System.Drawing.Size(305, 20)
        Me.TxEmail.TabIndex = 22
        '
        'txContato
        '
        Me.txContato.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txContato.Location = New System.Drawing.Point(440, 152)
        Me.txContato.MaxLength = 70
        Me.txContato.Name = "txContato"
        Me.txContato.Size = New System.Drawing.Size(105, 20)
        Me.txContato.TabIndex = 23
        '
        'txTelefone
        '
        Me.txTelefone.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txTelefone.Location = New System.Drawing.Point(72, 120)
        Me.txTelefone.MaxLength = 20
        Me.txTelefone.Name = "txTelefone"
        Me.txTelefone.Size = New System.Drawing.Size(185, 20)
        Me.txTelefone.TabIndex = 19
        '
        'txFax
        '
        Me.txFax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txFax.Location = New System.Drawing.Point(440, 120)
        Me.txFax.MaxLength = 20
        Me.txFax.Name = "txFax"
        Me.txFax.Size = New System.Drawing.Size(105, 20)
        Me.txFax.TabIndex = 21
        '
        'txRamal
        '
        Me.txRamal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txRamal.Location = New System.Drawing.Point(328, 120)
        Me.txRamal.MaxLength = 10
        Me.txRamal.Name = "txRamal"
        Me.txRamal.Size = New System.Drawing.Size(80, 20)
        Me.txRamal.TabIndex = 20
        Me.txRamal.Text = " "
        '
        'txEndEstado
        '
        Me.txEndEstado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txEndEstado.Location = New System.Drawing.Point(348, 88)
        Me.txEndEstado.MaxLength = 2
        Me.txEndEstado.Name = "txEndEstado"
        Me.txEndEstado.Size = New System.Drawing.Size(33, 20)
        Me.txEndEstado.TabIndex = 27
        Me.txEndEstado.Text = " "
        '
        'txEndCidade
        '
        Me.txEndCidade.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txEndCidade.Location = New System.Drawing.Point(72, 88)
        Me.txEndCidade.MaxLength = 40
        Me.txEndCidade.Name = "txEndCidade"
        Me.txEndCidade.Size = New System.Drawing.Size(225, 20)
        Me.txEndCidade.TabIndex = 16
        Me.txEndCidade.Text = " "
        '
        'txEndBairro
        '
        Me.txEndBairro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txEndBairro.Location = New System.Drawing.Point(287, 56)
        Me.txEndBairro.MaxLength = 40
        Me.txEndBairro.Name = "txEndBairro"
        Me.txEndBairro.Size = New System.Drawing.Size(258, 20)
        Me.txEndBairro.TabIndex = 15
        Me.txEndBairro.Text = " "
        '
        'txEndComplem
        '
        Me.txEndComplem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txEndComplem.Location = New System.Drawing.Point(72, 56)
        Me.txEndComplem.MaxLength = 30
        Me.txEndComplem.Name = "txEndComplem"
        Me.txEndComplem.Size = New System.Drawing.Size(163, 20)
        Me.txEndComplem.TabIndex = 14
        Me.txEndComplem.Text = " "
        '
        'txEndNumero
        '
        Me.txEndNumero.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txEndNumero.Location = New System.Drawing.Point(460, 24)
        Me.txEndNumero.MaxLength = 10
        Me.txEndNumero.Name = "txEndNumero"
        Me.txEndNumero.Size = New System.Drawing.Size(85, 20)
        Me.txEndNumero.TabIndex = 13
        Me.txEndNumero.Text = " "
        '
        'txEndRua
        '
        Me.txEndRua.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txEndRua.Location = New System.Drawing.Point(72, 24)
        Me.txEndRua.MaxLength = 70
        Me.txEndRua.Name = "txEndRua"
        Me.txEndRua.Size = New System.Drawing.Size(334, 20)
        Me.txEndRua.TabIndex = 12
        Me.txEndRua.Text = " "
        '
        'cmdPlist_000
        '
        Me.cmdPlist_000.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_000.Location = New System.Drawing.Point(384, 87)
        Me.cmdPlist_000.Name = "cmdPlist_000"
        Me.cmdPlist_000.Picture = CType(resources.GetObject("cmdPlist_000.Picture"), System.Drawing.Image)
        Me.cmdPlist_000.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_000.TabIndex = 17
        Me.cmdPlist_000.Text = "..."
        Me.cmdPlist_000.UseVisualStyleBackColor = False
        '
        'txeEndCep
        '
        Me.txeEndCep.ClipMode = VBLibrary.MSMask.ClipModeConstants.IncludeLiterals
        Me.txeEndCep.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeEndCep.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeEndCep.HidePromptOnLeave = True
        Me.txeEndCep.Location = New System.Drawing.Point(460, 88)
        Me.txeEndCep.Mask = "#####-###"
        Me.txeEndCep.Name = "txeEndCep"
        Me.txeEndCep.ResetOnPrompt = False
        Me.txeEndCep.ResetOnSpace = False
        Me.txeEndCep.Size = New System.Drawing.Size(85, 20)
        Me.txeEndCep.TabIndex = 18
        Me.txeEndCep.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'PL1
        '
        Me.PL1.BackColor = System.Drawing.SystemColors.Control
        Me.PL1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PL1.InvisibleAtRuntime = True
        Me.PL1.KeyPreview = True
        Me.PL1.Location = New System.Drawing.Point(20, 200)
        Me.PL1.Name = "PL1"
        Me.PL1.Size = New System.Drawing.Size(22, 22)
        Me.PL1.TabIndex = 60
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.SystemColors.Control
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label23.Location = New System.Drawing.Point(35, 187)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(98, 13)
        Me.Label23.TabIndex = 57
        Me.Label23.Text = "Tipo de Alojamento"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.SystemColors.Control
        Me.Label18.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(34, 155)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(35, 13)
        Me.Label18.TabIndex = 49
        Me.Label18.Text = "E-mail"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(392, 155)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(44, 13)
        Me.Label4.TabIndex = 38
        Me.Label4.Text = "Contato"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.SystemColors.Control
        Me.Label15.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(413, 123)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(24, 13)
        Me.Label15.TabIndex = 37
        Me.Label15.Text = "Fax"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.SystemColors.Control
        Me.Label14.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(288, 123)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(37, 13)
        Me.Label14.TabIndex = 36
        Me.Label14.Text = "Ramal"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.SystemColors.Control
        Me.Label13.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(20, 123)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(49, 13)
        Me.Label13.TabIndex = 35
        Me.Label13.Text = "Telefone"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.SystemColors.Control
        Me.Label12.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(431, 91)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(26, 13)
        Me.Label12.TabIndex = 34
        Me.Label12.Text = "Cep"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.SystemColors.Control
        Me.Label11.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(305, 91)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(40, 13)
        Me.Label11.TabIndex = 33
        Me.Label11.Text = "Estado"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(29, 91)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(40, 13)
        Me.Label10.TabIndex = 32
        Me.Label10.Text = "Cidade"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(250, 59)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(34, 13)
        Me.Label9.TabIndex = 31
        Me.Label9.Text = "Bairro"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(16, 59)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 13)
        Me.Label2.TabIndex = 30
        Me.Label2.Text = "Complem."
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(413, 27)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(44, 13)
        Me.Label8.TabIndex = 29
        Me.Label8.Text = "Número"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(8, 27)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(61, 13)
        Me.Label6.TabIndex = 28
        Me.Label6.Text = "Logradouro"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'CRTBAR1
        '
        Me.CRTBAR1.Align = VBLibrary.VBRUN.AlignConstants.vbAlignTop
        Me.CRTBAR1.BackColor = System.Drawing.SystemColors.Control
        Me.CRTBAR1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CRTBAR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRTBAR1.Location = New System.Drawing.Point(0, 49)
        Me.CRTBAR1.Name = "CRTBAR1"
        Me.CRTBAR1.Size = New System.Drawing.Size(575, 39)
        Me.CRTBAR1.TabIndex = 25
        '
        'F77AlojamentoEdita
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BorderStyle = VBLibrary.VBRUN.FormBorderStyleConstants.sbSizeable
        Me.ClientSize = New System.Drawing.Size(575, 390)
        Me.Controls.Add(Me.CRTBAR1)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.CmdAlojar)
        Me.Controls.Add(Me.SSTab1)
        Me.HelpContextID = 40112100
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(43, 76)
        Me.MaxButton = False
        Me.MDIChild = True
        Me.MinButton = False
        Me.MinimizeBox = False
        Me.Name = "F77AlojamentoEdita"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Tag = "2101000"
        Me.Text = "Alojamento"
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Picture1.ResumeLayout(False)
        Me.Picture1.PerformLayout()
        CType(Me.SSTab1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SSTab1.ResumeLayout(False)
        Me.SSTab1_TabPage0.ResumeLayout(False)
        Me.SSTab1_TabPage0.PerformLayout()
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        Me.SSTab1_TabPage1.ResumeLayout(False)
        Me.SSTab1_TabPage1.PerformLayout()
        CType(Me.PL1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents CmdAlojar As VBLibrary.VB6CommandButton
    Public WithEvents Picture1 As VBLibrary.VB6PictureBox
    Public WithEvents label17 As VBLibrary.VB6Label
    Public WithEvents lblOperacao As VBLibrary.VB6Label
    Public WithEvents SSTab1 As VBLibrary.VB6SSTab
    Public WithEvents SSTab1_TabPage0 As System.Windows.Forms.TabPage
    Public WithEvents Frame1 As VBLibrary.VB6Frame
    Public WithEvents TxVagasDisp As VBLibrary.VB6TextBox
    Public WithEvents TxVagasOcup As VBLibrary.VB6TextBox
    Public WithEvents TxVagas As VBLibrary.VB6TextBox
    Public WithEvents Label22 As VBLibrary.VB6Label
    Public WithEvents Label21 As VBLibrary.VB6Label
    Public WithEvents Label20 As VBLibrary.VB6Label
    Public WithEvents Frame2 As VBLibrary.VB6Frame
    Public WithEvents txNomeFantasia As VBLibrary.VB6TextBox
    Public WithEvents opTpEmp_000 As VBLibrary.VB6OptionButton
    Public WithEvents opTpEmp_001 As VBLibrary.VB6OptionButton
    Public WithEvents opTpEmp_002 As VBLibrary.VB6OptionButton
    Public WithEvents txeCEI As VBLibrary.VB6MaskEdBox
    Public WithEvents txeCGC As VBLibrary.VB6MaskEdBox
    Public WithEvents txeCPF As VBLibrary.VB6MaskEdBox
    Public WithEvents txeInscrMun As VBLibrary.VB6MaskEdBox
    Public WithEvents txeInscrEst As VBLibrary.VB6MaskEdBox
    Public WithEvents Label16 As VBLibrary.VB6Label
    Public WithEvents Label19 As VBLibrary.VB6Label
    Public WithEvents Label7 As VBLibrary.VB6Label
    Public WithEvents Label5 As VBLibrary.VB6Label
    Public WithEvents txRazaoSocial As VBLibrary.VB6TextBox
    Public WithEvents txCodAloj As VBLibrary.VB6TextBox
    Public WithEvents Label3 As VBLibrary.VB6Label
    Public WithEvents Label1 As VBLibrary.VB6Label
    Public WithEvents SSTab1_TabPage1 As System.Windows.Forms.TabPage
    Public WithEvents cmdPlist_001 As VBLibrary.VB6CommandButton
    Public WithEvents TxTpAloj As VBLibrary.VB6TextBox
    Public WithEvents TxCodTPAloj As VBLibrary.VB6TextBox
    Public WithEvents TxEmail As VBLibrary.VB6TextBox
    Public WithEvents txContato As VBLibrary.VB6TextBox
    Public WithEvents txTelefone As VBLibrary.VB6TextBox
    Public WithEvents txFax As VBLibrary.VB6TextBox
    Public WithEvents txRamal As VBLibrary.VB6TextBox
    Public WithEvents txEndEstado As VBLibrary.VB6TextBox
    Public WithEvents txEndCidade As VBLibrary.VB6TextBox
    Public WithEvents txEndBairro As VBLibrary.VB6TextBox
    Public WithEvents txEndComplem As VBLibrary.VB6TextBox
    Public WithEvents txEndNumero As VBLibrary.VB6TextBox
    Public WithEvents txEndRua As VBLibrary.VB6TextBox
    Public WithEvents cmdPlist_000 As VBLibrary.VB6CommandButton
    Public WithEvents txeEndCep As VBLibrary.VB6MaskEdBox
    Public WithEvents PL1 As CRPLst80.PL
    Public WithEvents Label23 As VBLibrary.VB6Label
    Public WithEvents Label18 As VBLibrary.VB6Label
    Public WithEvents Label4 As VBLibrary.VB6Label
    Public WithEvents Label15 As VBLibrary.VB6Label
    Public WithEvents Label14 As VBLibrary.VB6Label
    Public WithEvents Label13 As VBLibrary.VB6Label
    Public WithEvents Label12 As VBLibrary.VB6Label
    Public WithEvents Label11 As VBLibrary.VB6Label
    Public WithEvents Label10 As VBLibrary.VB6Label
    Public WithEvents Label9 As VBLibrary.VB6Label
    Public WithEvents Label2 As VBLibrary.VB6Label
    Public WithEvents Label8 As VBLibrary.VB6Label
    Public WithEvents Label6 As VBLibrary.VB6Label
    Public WithEvents CRTBAR1 As CRToolBar80.CRTBAR
End Class
