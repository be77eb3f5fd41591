<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f77BaixadaDet
    Inherits VBLibrary.VB6Form

#Region "Windows Form Designer generated code "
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
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f77BaixadaDet))
        Me.FrmDados_000 = New VBLibrary.VB6Frame()
        Me.TxDiasUteis = New VBLibrary.VB6TextBox()
        Me.TxValor2 = New VBLibrary.VB6TextBox()
        Me.MskDtRetorno = New VBLibrary.VB6MaskEdBox()
        Me.MskDtViagem = New VBLibrary.VB6MaskEdBox()
        Me.MskDtCadastro = New VBLibrary.VB6MaskEdBox()
        Me.MskDtCompensacao = New VBLibrary.VB6MaskEdBox()
        Me.MskDtFolga = New VBLibrary.VB6MaskEdBox()
        Me.Label16 = New VBLibrary.VB6Label()
        Me.Label15 = New VBLibrary.VB6Label()
        Me.Label14 = New VBLibrary.VB6Label()
        Me.Label13 = New VBLibrary.VB6Label()
        Me.Label5 = New VBLibrary.VB6Label()
        Me.Label4 = New VBLibrary.VB6Label()
        Me.Label3 = New VBLibrary.VB6Label()
        Me.FrmDados_002 = New VBLibrary.VB6Frame()
        Me.OpStatus_001 = New VBLibrary.VB6OptionButton()
        Me.OpStatus_000 = New VBLibrary.VB6OptionButton()
        Me.Frame1 = New VBLibrary.VB6Frame()
        Me.TxDestino = New VBLibrary.VB6TextBox()
        Me.TxBenef = New VBLibrary.VB6TextBox()
        Me.cmdPList_000 = New VBLibrary.VB6CommandButton()
        Me.TxCodBenef = New VBLibrary.VB6TextBox()
        Me.TxIntervalo = New VBLibrary.VB6TextBox()
        Me.TxValor = New VBLibrary.VB6TextBox()
        Me.MskCompet = New VBLibrary.VB6MaskEdBox()
        Me.MskDireito = New VBLibrary.VB6MaskEdBox()
        Me.MskInicBenef = New VBLibrary.VB6MaskEdBox()
        Me.MskProxBaixada = New VBLibrary.VB6MaskEdBox()
        Me.Label18 = New VBLibrary.VB6Label()
        Me.Label21 = New VBLibrary.VB6Label()
        Me.LblBaixadaExec = New VBLibrary.VB6Label()
        Me.LblBaixadaSN = New VBLibrary.VB6Label()
        Me.Label17 = New VBLibrary.VB6Label()
        Me.Label26 = New VBLibrary.VB6Label()
        Me.Label12 = New VBLibrary.VB6Label()
        Me.Label11 = New VBLibrary.VB6Label()
        Me.Label10 = New VBLibrary.VB6Label()
        Me.Label9 = New VBLibrary.VB6Label()
        Me.Label8 = New VBLibrary.VB6Label()
        Me.Label7 = New VBLibrary.VB6Label()
        Me.Label6 = New VBLibrary.VB6Label()
        Me.FrmDados_001 = New VBLibrary.VB6Frame()
        Me.TxObs = New VBLibrary.VB6TextBox()
        Me.PL1 = New CRPLst80.PL
        Me.CRTBAR1 = New CRToolBar80.CRTBAR
        Me.Picture1 = New VBLibrary.VB6PictureBox()
        Me.Label1 = New VBLibrary.VB6Label()
        Me.Label2 = New VBLibrary.VB6Label()
        Me.CRMATR1 = New CRSelMat80.CRMATR
        Me.FrmDados_000.SuspendLayout()
        Me.FrmDados_002.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me.FrmDados_001.SuspendLayout()
        CType(Me.PL1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Picture1.SuspendLayout()
        CType(Me.CRMATR1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FrmDados_000
        '
        Me.FrmDados_000.BackColor = System.Drawing.SystemColors.Control
        Me.FrmDados_000.Controls.Add(Me.TxDiasUteis)
        Me.FrmDados_000.Controls.Add(Me.TxValor2)
        Me.FrmDados_000.Controls.Add(Me.MskDtRetorno)
        Me.FrmDados_000.Controls.Add(Me.MskDtViagem)
        Me.FrmDados_000.Controls.Add(Me.MskDtCadastro)
        Me.FrmDados_000.Controls.Add(Me.MskDtCompensacao)
        Me.FrmDados_000.Controls.Add(Me.MskDtFolga)
        Me.FrmDados_000.Controls.Add(Me.Label16)
        Me.FrmDados_000.Controls.Add(Me.Label15)
        Me.FrmDados_000.Controls.Add(Me.Label14)
        Me.FrmDados_000.Controls.Add(Me.Label13)
        Me.FrmDados_000.Controls.Add(Me.Label5)
        Me.FrmDados_000.Controls.Add(Me.Label4)
        Me.FrmDados_000.Controls.Add(Me.Label3)
        Me.FrmDados_000.Enabled = False
        Me.FrmDados_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FrmDados_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FrmDados_000.Location = New System.Drawing.Point(8, 368)
        Me.FrmDados_000.Name = "FrmDados_000"
        Me.FrmDados_000.Size = New System.Drawing.Size(545, 97)
        Me.FrmDados_000.TabIndex = 39
        Me.FrmDados_000.TabStop = False
        Me.FrmDados_000.Text = "Controle de Viagens"
        '
        'TxDiasUteis
        '
        Me.TxDiasUteis.Enabled = False
        Me.TxDiasUteis.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxDiasUteis.Location = New System.Drawing.Point(488, 24)
        Me.TxDiasUteis.Name = "TxDiasUteis"
        Me.TxDiasUteis.Size = New System.Drawing.Size(49, 20)
        Me.TxDiasUteis.TabIndex = 7
        '
        'TxValor2
        '
        Me.TxValor2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxValor2.Location = New System.Drawing.Point(288, 72)
        Me.TxValor2.Name = "TxValor2"
        Me.TxValor2.Size = New System.Drawing.Size(81, 20)
        Me.TxValor2.TabIndex = 6
        Me.TxValor2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'MskDtRetorno
        '
        Me.MskDtRetorno.AllowPromptAsInput = False
        Me.MskDtRetorno.ClipMode = CType(1, VBLibrary.MSMask.ClipModeConstants)
        Me.MskDtRetorno.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.MskDtRetorno.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MskDtRetorno.HidePromptOnLeave = True
        Me.MskDtRetorno.Location = New System.Drawing.Point(96, 72)
        Me.MskDtRetorno.Mask = "##/##/####"
        Me.MskDtRetorno.Name = "MskDtRetorno"
        Me.MskDtRetorno.ResetOnPrompt = False
        Me.MskDtRetorno.ResetOnSpace = False
        Me.MskDtRetorno.Size = New System.Drawing.Size(81, 20)
        Me.MskDtRetorno.TabIndex = 3
        Me.MskDtRetorno.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'MskDtViagem
        '
        Me.MskDtViagem.AllowPromptAsInput = False
        Me.MskDtViagem.ClipMode = CType(1, VBLibrary.MSMask.ClipModeConstants)
        Me.MskDtViagem.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.MskDtViagem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MskDtViagem.HidePromptOnLeave = True
        Me.MskDtViagem.Location = New System.Drawing.Point(96, 48)
        Me.MskDtViagem.Mask = "##/##/####"
        Me.MskDtViagem.Name = "MskDtViagem"
        Me.MskDtViagem.ResetOnPrompt = False
        Me.MskDtViagem.ResetOnSpace = False
        Me.MskDtViagem.Size = New System.Drawing.Size(81, 20)
        Me.MskDtViagem.TabIndex = 2
        Me.MskDtViagem.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'MskDtCadastro
        '
        Me.MskDtCadastro.AllowPromptAsInput = False
        Me.MskDtCadastro.ClipMode = CType(1, VBLibrary.MSMask.ClipModeConstants)
        Me.MskDtCadastro.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.MskDtCadastro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MskDtCadastro.HidePromptOnLeave = True
        Me.MskDtCadastro.Location = New System.Drawing.Point(96, 24)
        Me.MskDtCadastro.Mask = "##/##/####"
        Me.MskDtCadastro.Name = "MskDtCadastro"
        Me.MskDtCadastro.ResetOnPrompt = False
        Me.MskDtCadastro.ResetOnSpace = False
        Me.MskDtCadastro.Size = New System.Drawing.Size(81, 20)
        Me.MskDtCadastro.TabIndex = 1
        Me.MskDtCadastro.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'MskDtCompensacao
        '
        Me.MskDtCompensacao.AllowPromptAsInput = False
        Me.MskDtCompensacao.ClipMode = CType(1, VBLibrary.MSMask.ClipModeConstants)
        Me.MskDtCompensacao.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.MskDtCompensacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MskDtCompensacao.HidePromptOnLeave = True
        Me.MskDtCompensacao.Location = New System.Drawing.Point(288, 24)
        Me.MskDtCompensacao.Mask = "##/##/####"
        Me.MskDtCompensacao.Name = "MskDtCompensacao"
        Me.MskDtCompensacao.ResetOnPrompt = False
        Me.MskDtCompensacao.ResetOnSpace = False
        Me.MskDtCompensacao.Size = New System.Drawing.Size(81, 20)
        Me.MskDtCompensacao.TabIndex = 4
        Me.MskDtCompensacao.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'MskDtFolga
        '
        Me.MskDtFolga.AllowPromptAsInput = False
        Me.MskDtFolga.ClipMode = CType(1, VBLibrary.MSMask.ClipModeConstants)
        Me.MskDtFolga.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.MskDtFolga.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MskDtFolga.HidePromptOnLeave = True
        Me.MskDtFolga.Location = New System.Drawing.Point(288, 48)
        Me.MskDtFolga.Mask = "##/##/####"
        Me.MskDtFolga.Name = "MskDtFolga"
        Me.MskDtFolga.ResetOnPrompt = False
        Me.MskDtFolga.ResetOnSpace = False
        Me.MskDtFolga.Size = New System.Drawing.Size(81, 20)
        Me.MskDtFolga.TabIndex = 5
        Me.MskDtFolga.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.SystemColors.Control
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(16, 51)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(68, 13)
        Me.Label16.TabIndex = 46
        Me.Label16.Text = "Data Viagem"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.SystemColors.Control
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(16, 75)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(71, 13)
        Me.Label15.TabIndex = 45
        Me.Label15.Text = "Data Retorno"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.SystemColors.Control
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(384, 27)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(97, 13)
        Me.Label14.TabIndex = 44
        Me.Label14.Text = "Total de Dias Úteis"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.SystemColors.Control
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(191, 27)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(94, 13)
        Me.Label13.TabIndex = 43
        Me.Label13.Text = "Dia Compensação"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(191, 75)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(31, 13)
        Me.Label5.TabIndex = 42
        Me.Label5.Text = "Valor"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(191, 51)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(59, 13)
        Me.Label4.TabIndex = 41
        Me.Label4.Text = "Data Folga"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(16, 27)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(75, 13)
        Me.Label3.TabIndex = 40
        Me.Label3.Text = "Data Cadastro"
        '
        'FrmDados_002
        '
        Me.FrmDados_002.BackColor = System.Drawing.SystemColors.Control
        Me.FrmDados_002.Controls.Add(Me.OpStatus_001)
        Me.FrmDados_002.Controls.Add(Me.OpStatus_000)
        Me.FrmDados_002.Enabled = False
        Me.FrmDados_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FrmDados_002.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FrmDados_002.Location = New System.Drawing.Point(8, 168)
        Me.FrmDados_002.Name = "FrmDados_002"
        Me.FrmDados_002.Size = New System.Drawing.Size(545, 41)
        Me.FrmDados_002.TabIndex = 9
        Me.FrmDados_002.TabStop = False
        Me.FrmDados_002.Text = "Status"
        '
        'OpStatus_001
        '
        Me.OpStatus_001.BackColor = System.Drawing.SystemColors.Control
        Me.OpStatus_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpStatus_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OpStatus_001.Location = New System.Drawing.Point(320, 16)
        Me.OpStatus_001.Name = "OpStatus_001"
        Me.OpStatus_001.Size = New System.Drawing.Size(108, 17)
        Me.OpStatus_001.TabIndex = 38
        Me.OpStatus_001.TabStop = True
        Me.OpStatus_001.Text = "Executado"
        Me.OpStatus_001.UseVisualStyleBackColor = False
        '
        'OpStatus_000
        '
        Me.OpStatus_000.BackColor = System.Drawing.SystemColors.Control
        Me.OpStatus_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpStatus_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OpStatus_000.Location = New System.Drawing.Point(152, 16)
        Me.OpStatus_000.Name = "OpStatus_000"
        Me.OpStatus_000.Size = New System.Drawing.Size(108, 17)
        Me.OpStatus_000.TabIndex = 37
        Me.OpStatus_000.TabStop = True
        Me.OpStatus_000.Text = "Programado"
        Me.OpStatus_000.UseVisualStyleBackColor = False
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.TxDestino)
        Me.Frame1.Controls.Add(Me.TxBenef)
        Me.Frame1.Controls.Add(Me.cmdPList_000)
        Me.Frame1.Controls.Add(Me.TxCodBenef)
        Me.Frame1.Controls.Add(Me.TxIntervalo)
        Me.Frame1.Controls.Add(Me.TxValor)
        Me.Frame1.Controls.Add(Me.MskCompet)
        Me.Frame1.Controls.Add(Me.MskDireito)
        Me.Frame1.Controls.Add(Me.MskInicBenef)
        Me.Frame1.Controls.Add(Me.MskProxBaixada)
        Me.Frame1.Controls.Add(Me.Label18)
        Me.Frame1.Controls.Add(Me.Label21)
        Me.Frame1.Controls.Add(Me.LblBaixadaExec)
        Me.Frame1.Controls.Add(Me.LblBaixadaSN)
        Me.Frame1.Controls.Add(Me.Label17)
        Me.Frame1.Controls.Add(Me.Label26)
        Me.Frame1.Controls.Add(Me.Label12)
        Me.Frame1.Controls.Add(Me.Label11)
        Me.Frame1.Controls.Add(Me.Label10)
        Me.Frame1.Controls.Add(Me.Label9)
        Me.Frame1.Controls.Add(Me.Label8)
        Me.Frame1.Controls.Add(Me.Label7)
        Me.Frame1.Controls.Add(Me.Label6)
        Me.Frame1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(8, 216)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Size = New System.Drawing.Size(545, 145)
        Me.Frame1.TabIndex = 15
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Dados da Baixada"
        '
        'TxDestino
        '
        Me.TxDestino.Enabled = False
        Me.TxDestino.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxDestino.Location = New System.Drawing.Point(128, 96)
        Me.TxDestino.Name = "TxDestino"
        Me.TxDestino.Size = New System.Drawing.Size(193, 20)
        Me.TxDestino.TabIndex = 36
        '
        'TxBenef
        '
        Me.TxBenef.Enabled = False
        Me.TxBenef.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxBenef.Location = New System.Drawing.Point(192, 120)
        Me.TxBenef.Name = "TxBenef"
        Me.TxBenef.Size = New System.Drawing.Size(129, 20)
        Me.TxBenef.TabIndex = 35
        '
        'cmdPList_000
        '
        Me.cmdPList_000.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPList_000.Enabled = False
        Me.cmdPList_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPList_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPList_000.Location = New System.Drawing.Point(164, 119)
        Me.cmdPList_000.Name = "cmdPList_000"
        Me.cmdPList_000.Size = New System.Drawing.Size(24, 22)
        Me.cmdPList_000.TabIndex = 34
        Me.cmdPList_000.Text = "..."
        Me.cmdPList_000.UseVisualStyleBackColor = False
        '
        'TxCodBenef
        '
        Me.TxCodBenef.Enabled = False
        Me.TxCodBenef.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxCodBenef.Location = New System.Drawing.Point(128, 120)
        Me.TxCodBenef.Name = "TxCodBenef"
        Me.TxCodBenef.Size = New System.Drawing.Size(33, 20)
        Me.TxCodBenef.TabIndex = 33
        '
        'TxIntervalo
        '
        Me.TxIntervalo.Enabled = False
        Me.TxIntervalo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxIntervalo.Location = New System.Drawing.Point(456, 120)
        Me.TxIntervalo.Name = "TxIntervalo"
        Me.TxIntervalo.Size = New System.Drawing.Size(33, 20)
        Me.TxIntervalo.TabIndex = 28
        '
        'TxValor
        '
        Me.TxValor.Enabled = False
        Me.TxValor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxValor.Location = New System.Drawing.Point(456, 96)
        Me.TxValor.Name = "TxValor"
        Me.TxValor.Size = New System.Drawing.Size(81, 20)
        Me.TxValor.TabIndex = 27
        Me.TxValor.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'MskCompet
        '
        Me.MskCompet.AllowPromptAsInput = False
        Me.MskCompet.ClipMode = CType(1, VBLibrary.MSMask.ClipModeConstants)
        Me.MskCompet.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.MskCompet.Enabled = False
        Me.MskCompet.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MskCompet.HidePromptOnLeave = True
        Me.MskCompet.Location = New System.Drawing.Point(128, 48)
        Me.MskCompet.Mask = "####\/##"
        Me.MskCompet.Name = "MskCompet"
        Me.MskCompet.ResetOnPrompt = False
        Me.MskCompet.ResetOnSpace = False
        Me.MskCompet.Size = New System.Drawing.Size(81, 20)
        Me.MskCompet.TabIndex = 24
        Me.MskCompet.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'MskDireito
        '
        Me.MskDireito.AllowPromptAsInput = False
        Me.MskDireito.ClipMode = CType(1, VBLibrary.MSMask.ClipModeConstants)
        Me.MskDireito.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.MskDireito.Enabled = False
        Me.MskDireito.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MskDireito.HidePromptOnLeave = True
        Me.MskDireito.Location = New System.Drawing.Point(128, 24)
        Me.MskDireito.Mask = "##/##/####"
        Me.MskDireito.Name = "MskDireito"
        Me.MskDireito.ResetOnPrompt = False
        Me.MskDireito.ResetOnSpace = False
        Me.MskDireito.Size = New System.Drawing.Size(81, 20)
        Me.MskDireito.TabIndex = 25
        Me.MskDireito.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'MskInicBenef
        '
        Me.MskInicBenef.AllowPromptAsInput = False
        Me.MskInicBenef.ClipMode = CType(1, VBLibrary.MSMask.ClipModeConstants)
        Me.MskInicBenef.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.MskInicBenef.Enabled = False
        Me.MskInicBenef.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MskInicBenef.HidePromptOnLeave = True
        Me.MskInicBenef.Location = New System.Drawing.Point(456, 72)
        Me.MskInicBenef.Mask = "##/##/####"
        Me.MskInicBenef.Name = "MskInicBenef"
        Me.MskInicBenef.ResetOnPrompt = False
        Me.MskInicBenef.ResetOnSpace = False
        Me.MskInicBenef.Size = New System.Drawing.Size(81, 20)
        Me.MskInicBenef.TabIndex = 26
        Me.MskInicBenef.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'MskProxBaixada
        '
        Me.MskProxBaixada.AllowPromptAsInput = False
        Me.MskProxBaixada.ClipMode = CType(1, VBLibrary.MSMask.ClipModeConstants)
        Me.MskProxBaixada.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.MskProxBaixada.Enabled = False
        Me.MskProxBaixada.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MskProxBaixada.HidePromptOnLeave = True
        Me.MskProxBaixada.Location = New System.Drawing.Point(128, 72)
        Me.MskProxBaixada.Mask = "##/##/####"
        Me.MskProxBaixada.Name = "MskProxBaixada"
        Me.MskProxBaixada.ResetOnPrompt = False
        Me.MskProxBaixada.ResetOnSpace = False
        Me.MskProxBaixada.Size = New System.Drawing.Size(81, 20)
        Me.MskProxBaixada.TabIndex = 48
        Me.MskProxBaixada.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.SystemColors.Control
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(16, 75)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(85, 13)
        Me.Label18.TabIndex = 47
        Me.Label18.Text = "Próxima Baixada"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.SystemColors.Control
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Location = New System.Drawing.Point(336, 49)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(109, 13)
        Me.Label21.TabIndex = 32
        Me.Label21.Text = "Baixadas Executadas"
        '
        'LblBaixadaExec
        '
        Me.LblBaixadaExec.BackColor = System.Drawing.SystemColors.Control
        Me.LblBaixadaExec.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBaixadaExec.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblBaixadaExec.Location = New System.Drawing.Point(453, 48)
        Me.LblBaixadaExec.Name = "LblBaixadaExec"
        Me.LblBaixadaExec.Size = New System.Drawing.Size(88, 17)
        Me.LblBaixadaExec.TabIndex = 31
        Me.LblBaixadaExec.Text = "LblBaixadaExec"
        '
        'LblBaixadaSN
        '
        Me.LblBaixadaSN.BackColor = System.Drawing.SystemColors.Control
        Me.LblBaixadaSN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBaixadaSN.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblBaixadaSN.Location = New System.Drawing.Point(453, 24)
        Me.LblBaixadaSN.Name = "LblBaixadaSN"
        Me.LblBaixadaSN.Size = New System.Drawing.Size(88, 17)
        Me.LblBaixadaSN.TabIndex = 30
        Me.LblBaixadaSN.Text = "LblBaixadaSN"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.SystemColors.Control
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(493, 123)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(28, 13)
        Me.Label17.TabIndex = 29
        Me.Label17.Text = "Dias"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.SystemColors.Control
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label26.Location = New System.Drawing.Point(336, 25)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(111, 13)
        Me.Label26.TabIndex = 23
        Me.Label26.Text = "Tem Direito a Baixada"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.SystemColors.Control
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(16, 51)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(69, 13)
        Me.Label12.TabIndex = 22
        Me.Label12.Text = "Competência"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.SystemColors.Control
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(16, 28)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(88, 13)
        Me.Label11.TabIndex = 21
        Me.Label11.Text = "Direito A partir de"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(336, 123)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(79, 13)
        Me.Label10.TabIndex = 20
        Me.Label10.Text = "Viagem a Cada"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(336, 99)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(86, 13)
        Me.Label9.TabIndex = 19
        Me.Label9.Text = "Valor Referência"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(336, 75)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(87, 13)
        Me.Label8.TabIndex = 18
        Me.Label8.Text = "Benefício Desde"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(16, 123)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(92, 13)
        Me.Label7.TabIndex = 17
        Me.Label7.Text = "Tipo de Benefício"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(16, 99)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(43, 13)
        Me.Label6.TabIndex = 16
        Me.Label6.Text = "Destino"
        '
        'FrmDados_001
        '
        Me.FrmDados_001.BackColor = System.Drawing.SystemColors.Control
        Me.FrmDados_001.Controls.Add(Me.TxObs)
        Me.FrmDados_001.Enabled = False
        Me.FrmDados_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FrmDados_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FrmDados_001.Location = New System.Drawing.Point(8, 472)
        Me.FrmDados_001.Name = "FrmDados_001"
        Me.FrmDados_001.Size = New System.Drawing.Size(545, 81)
        Me.FrmDados_001.TabIndex = 14
        Me.FrmDados_001.TabStop = False
        Me.FrmDados_001.Text = "Observação"
        '
        'TxObs
        '
        Me.TxObs.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxObs.Location = New System.Drawing.Point(8, 16)
        Me.TxObs.MaxLength = 1000
        Me.TxObs.Multiline = True
        Me.TxObs.Name = "TxObs"
        Me.TxObs.Size = New System.Drawing.Size(529, 57)
        Me.TxObs.TabIndex = 8
        '
        'PL1
        '
        Me.PL1.BackColor = System.Drawing.SystemColors.Control
        Me.PL1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PL1.InvisibleAtRuntime = True
        Me.PL1.KeyPreview = True
        Me.PL1.Location = New System.Drawing.Point(528, 72)
        Me.PL1.Name = "PL1"
        Me.PL1.Size = New System.Drawing.Size(22, 22)
        Me.PL1.TabIndex = 40
        '
        'CRTBAR1
        '
        Me.CRTBAR1.Align = VBLibrary.VBRUN.AlignConstants.VB6Top
        Me.CRTBAR1.BackColor = System.Drawing.SystemColors.Control
        Me.CRTBAR1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CRTBAR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRTBAR1.Location = New System.Drawing.Point(0, 49)
        Me.CRTBAR1.Name = "CRTBAR1"
        Me.CRTBAR1.Size = New System.Drawing.Size(561, 39)
        Me.CRTBAR1.TabIndex = 0
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.SystemColors.Window
        Me.Picture1.BorderStyle = VBLibrary.VB6BorderStyleConstants.VB6FixedSingle
        Me.Picture1.Controls.Add(Me.Label1)
        Me.Picture1.Controls.Add(Me.Label2)
        Me.Picture1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Picture1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(0, 0)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.Size = New System.Drawing.Size(561, 49)
        Me.Picture1.TabIndex = 10
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.BackStyle = VBLibrary.VB6BackStyleConstants.VB6Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(12, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(52, 13)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "Viagens"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.BackStyle = VBLibrary.VB6BackStyleConstants.VB6Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(36, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(102, 13)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "Controle de Viagens"
        '
        'CRMATR1
        '
        Me.CRMATR1.BackColor = System.Drawing.SystemColors.Control
        Me.CRMATR1.BackStyle = VBLibrary.VB6BackStyleConstants.VB6Transparent
        Me.CRMATR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRMATR1.Location = New System.Drawing.Point(3, 89)
        Me.CRMATR1.MaximumSize = New System.Drawing.Size(694, 98)
        Me.CRMATR1.MinimumSize = New System.Drawing.Size(414, 76)
        Me.CRMATR1.Name = "CRMATR1"
        Me.CRMATR1.ScaleMode = VBLibrary.VBRUN.ScaleModeConstants.VB6Pixels
        Me.CRMATR1.Size = New System.Drawing.Size(552, 76)
        Me.CRMATR1.TabIndex = 13
        '
        'f77BaixadaDet
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BorderStyle = VBLibrary.VBRUN.FormBorderStyleConstants.VB6FixedSingle
        Me.ClientSize = New System.Drawing.Size(561, 560)
        Me.Controls.Add(Me.CRTBAR1)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.FrmDados_000)
        Me.Controls.Add(Me.FrmDados_002)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.FrmDados_001)
        Me.Controls.Add(Me.PL1)
        Me.Controls.Add(Me.CRMATR1)
        Me.HelpContextID = 40113100
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(0, -3)
        Me.MaxButton = False
        Me.MDIChild = True
        Me.MinButton = False
        Me.MinimizeBox = False
        Me.Name = "f77BaixadaDet"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Controle de Baixada"
        Me.FrmDados_000.ResumeLayout(False)
        Me.FrmDados_000.PerformLayout()
        Me.FrmDados_002.ResumeLayout(False)
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.FrmDados_001.ResumeLayout(False)
        Me.FrmDados_001.PerformLayout()
        CType(Me.PL1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Picture1.ResumeLayout(False)
        Me.Picture1.PerformLayout()
        CType(Me.CRMATR1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public FrmDados As VBLibrary.VB6ControlArray(Of VBLibrary.VB6Frame)
    Public OpStatus As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
    Public cmdPList As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)
    Public WithEvents FrmDados_000 As VBLibrary.VB6Frame
    Public WithEvents TxDiasUteis As VBLibrary.VB6TextBox
    Public WithEvents TxValor2 As VBLibrary.VB6TextBox
    Public WithEvents MskDtRetorno As VBLibrary.VB6MaskEdBox
    Public WithEvents MskDtViagem As VBLibrary.VB6MaskEdBox
    Public WithEvents MskDtCadastro As VBLibrary.VB6MaskEdBox
    Public WithEvents MskDtCompensacao As VBLibrary.VB6MaskEdBox
    Public WithEvents MskDtFolga As VBLibrary.VB6MaskEdBox
    Public WithEvents Label16 As VBLibrary.VB6Label
    Public WithEvents Label15 As VBLibrary.VB6Label
    Public WithEvents Label14 As VBLibrary.VB6Label
    Public WithEvents Label13 As VBLibrary.VB6Label
    Public WithEvents Label5 As VBLibrary.VB6Label
    Public WithEvents Label4 As VBLibrary.VB6Label
    Public WithEvents Label3 As VBLibrary.VB6Label
    Public WithEvents FrmDados_002 As VBLibrary.VB6Frame
    Public WithEvents OpStatus_001 As VBLibrary.VB6OptionButton
    Public WithEvents OpStatus_000 As VBLibrary.VB6OptionButton
    Public WithEvents Frame1 As VBLibrary.VB6Frame
    Public WithEvents TxDestino As VBLibrary.VB6TextBox
    Public WithEvents TxBenef As VBLibrary.VB6TextBox
    Public WithEvents cmdPList_000 As VBLibrary.VB6CommandButton
    Public WithEvents TxCodBenef As VBLibrary.VB6TextBox
    Public WithEvents TxIntervalo As VBLibrary.VB6TextBox
    Public WithEvents TxValor As VBLibrary.VB6TextBox
    Public WithEvents MskCompet As VBLibrary.VB6MaskEdBox
    Public WithEvents MskDireito As VBLibrary.VB6MaskEdBox
    Public WithEvents MskInicBenef As VBLibrary.VB6MaskEdBox
    Public WithEvents MskProxBaixada As VBLibrary.VB6MaskEdBox
    Public WithEvents Label18 As VBLibrary.VB6Label
    Public WithEvents Label21 As VBLibrary.VB6Label
    Public WithEvents LblBaixadaExec As VBLibrary.VB6Label
    Public WithEvents LblBaixadaSN As VBLibrary.VB6Label
    Public WithEvents Label17 As VBLibrary.VB6Label
    Public WithEvents Label26 As VBLibrary.VB6Label
    Public WithEvents Label12 As VBLibrary.VB6Label
    Public WithEvents Label11 As VBLibrary.VB6Label
    Public WithEvents Label10 As VBLibrary.VB6Label
    Public WithEvents Label9 As VBLibrary.VB6Label
    Public WithEvents Label8 As VBLibrary.VB6Label
    Public WithEvents Label7 As VBLibrary.VB6Label
    Public WithEvents Label6 As VBLibrary.VB6Label
    Public WithEvents FrmDados_001 As VBLibrary.VB6Frame
    Public WithEvents TxObs As VBLibrary.VB6TextBox
    Public WithEvents PL1 As CRPLst80.PL
    Public WithEvents CRTBAR1 As CRToolBar80.CRTBAR
    Public WithEvents Picture1 As VBLibrary.VB6PictureBox
    Public WithEvents Label1 As VBLibrary.VB6Label
    Public WithEvents Label2 As VBLibrary.VB6Label
    Public WithEvents CRMATR1 As CRSelMat80.CRMATR
#End Region
End Class
