<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f76HistoricoLotacao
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f76HistoricoLotacao))
        Me.frEdicao = New VBLibrary.VB6Frame
        Me.Frame = New VBLibrary.VB6Frame
        Me.txtEndCobranca = New VBLibrary.VB6TextBox
        Me.txtObservacao = New VBLibrary.VB6TextBox
        Me.Frame1 = New VBLibrary.VB6Frame
        Me.cmdPLst1_001 = New VBLibrary.VB6CommandButton
        Me.txTipoDocumento = New VBLibrary.VB6TextBox
        Me.txtObservacaoDoc = New VBLibrary.VB6TextBox
        Me.lblTipoDocumento = New VBLibrary.VB6Label
        Me.Label14 = New VBLibrary.VB6Label
        Me.Label13 = New VBLibrary.VB6Label
        Me.txNumeroDocumento = New VBLibrary.VB6TextBox
        Me.Frame5 = New VBLibrary.VB6Frame
        Me.opOpc_001 = New VBLibrary.VB6OptionButton
        Me.opOpc_000 = New VBLibrary.VB6OptionButton
        Me.txeCampo = New VBLibrary.VB6MaskEdBox
        Me.Label8 = New VBLibrary.VB6Label
        Me.txNroRegistro = New VBLibrary.VB6TextBox
        Me.txNroMatric = New VBLibrary.VB6TextBox
        Me.txNroFilial = New VBLibrary.VB6TextBox
        Me.txCodEmpresa = New VBLibrary.VB6TextBox
        Me.txCodLotacao = New VBLibrary.VB6TextBox
        Me.cmdPLst1_000 = New VBLibrary.VB6CommandButton
        Me.cmdPLst1_005 = New VBLibrary.VB6CommandButton
        Me.cmdPLst1_006 = New VBLibrary.VB6CommandButton
        Me.PL1 = New CRPLst80.PL
        Me.txeData = New VBLibrary.VB6MaskEdBox
        Me.txeDataDocumento = New VBLibrary.VB6MaskEdBox
        Me.Label9 = New VBLibrary.VB6Label
        Me.Label11 = New VBLibrary.VB6Label
        Me.Label10 = New VBLibrary.VB6Label
        Me.Label7 = New VBLibrary.VB6Label
        Me.Label5 = New VBLibrary.VB6Label
        Me.Label2 = New VBLibrary.VB6Label
        Me.Label1 = New VBLibrary.VB6Label
        Me.Label6 = New VBLibrary.VB6Label
        Me.Label12 = New VBLibrary.VB6Label
        Me.lbDenominacao = New VBLibrary.VB6Label
        Me.Picture1 = New VBLibrary.VB6PictureBox
        Me.Label3 = New VBLibrary.VB6Label
        Me.Label4 = New VBLibrary.VB6Label
        Me.CRMATR1 = New CRSelMat80.CRMATR
        Me.grCot = New VBLibrary.VB6MSFlexGrid
        Me.CRTBAR1 = New CRToolBar80.CRTBAR
        Me.frEdicao.SuspendLayout()
        Me.Frame.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me.Frame5.SuspendLayout()
        CType(Me.PL1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Picture1.SuspendLayout()
        CType(Me.CRMATR1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grCot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'frEdicao
        '
        Me.frEdicao.BackColor = System.Drawing.SystemColors.Control
        Me.frEdicao.Controls.Add(Me.Frame)
        Me.frEdicao.Controls.Add(Me.txtObservacao)
        Me.frEdicao.Controls.Add(Me.Frame1)
        Me.frEdicao.Controls.Add(Me.txNumeroDocumento)
        Me.frEdicao.Controls.Add(Me.Frame5)
        Me.frEdicao.Controls.Add(Me.txNroRegistro)
        Me.frEdicao.Controls.Add(Me.txNroMatric)
        Me.frEdicao.Controls.Add(Me.txNroFilial)
        Me.frEdicao.Controls.Add(Me.txCodEmpresa)
        Me.frEdicao.Controls.Add(Me.txCodLotacao)
        Me.frEdicao.Controls.Add(Me.cmdPLst1_000)
        Me.frEdicao.Controls.Add(Me.cmdPLst1_005)
        Me.frEdicao.Controls.Add(Me.cmdPLst1_006)
        Me.frEdicao.Controls.Add(Me.PL1)
        Me.frEdicao.Controls.Add(Me.txeData)
        Me.frEdicao.Controls.Add(Me.txeDataDocumento)
        Me.frEdicao.Controls.Add(Me.Label9)
        Me.frEdicao.Controls.Add(Me.Label11)
        Me.frEdicao.Controls.Add(Me.Label10)
        Me.frEdicao.Controls.Add(Me.Label7)
        Me.frEdicao.Controls.Add(Me.Label5)
        Me.frEdicao.Controls.Add(Me.Label2)
        Me.frEdicao.Controls.Add(Me.Label1)
        Me.frEdicao.Controls.Add(Me.Label6)
        Me.frEdicao.Controls.Add(Me.Label12)
        Me.frEdicao.Controls.Add(Me.lbDenominacao)
        Me.frEdicao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frEdicao.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frEdicao.Location = New System.Drawing.Point(16, 180)
        Me.frEdicao.Name = "frEdicao"
        Me.frEdicao.Size = New System.Drawing.Size(889, 381)
        Me.frEdicao.TabIndex = 12
        Me.frEdicao.TabStop = False
        Me.frEdicao.Text = "<>"
        Me.frEdicao.Visible = False
        '
        'Frame
        '
        Me.Frame.BackColor = System.Drawing.SystemColors.Control
        Me.Frame.Controls.Add(Me.txtEndCobranca)
        Me.Frame.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame.Location = New System.Drawing.Point(344, 248)
        Me.Frame.Name = "Frame"
        Me.Frame.Size = New System.Drawing.Size(537, 121)
        Me.Frame.TabIndex = 41
        Me.Frame.TabStop = False
        Me.Frame.Text = "Endereço de Cobrança"
        '
        'txtEndCobranca
        '
        Me.txtEndCobranca.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEndCobranca.Location = New System.Drawing.Point(8, 16)
        Me.txtEndCobranca.MaxLength = 500
        Me.txtEndCobranca.Multiline = True
        Me.txtEndCobranca.Name = "txtEndCobranca"
        Me.txtEndCobranca.Size = New System.Drawing.Size(521, 97)
        Me.txtEndCobranca.TabIndex = 42
        '
        'txtObservacao
        '
        Me.txtObservacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtObservacao.Location = New System.Drawing.Point(16, 264)
        Me.txtObservacao.MaxLength = 250
        Me.txtObservacao.Multiline = True
        Me.txtObservacao.Name = "txtObservacao"
        Me.txtObservacao.Size = New System.Drawing.Size(321, 97)
        Me.txtObservacao.TabIndex = 36
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.cmdPLst1_001)
        Me.Frame1.Controls.Add(Me.txTipoDocumento)
        Me.Frame1.Controls.Add(Me.txtObservacaoDoc)
        Me.Frame1.Controls.Add(Me.lblTipoDocumento)
        Me.Frame1.Controls.Add(Me.Label14)
        Me.Frame1.Controls.Add(Me.Label13)
        Me.Frame1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(344, 48)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Size = New System.Drawing.Size(537, 189)
        Me.Frame1.TabIndex = 32
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Detalhamento da Alteração de Lotação"
        '
        'cmdPLst1_001
        '
        Me.cmdPLst1_001.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPLst1_001.DisabledPicture = CType(resources.GetObject("cmdPLst1_001.DisabledPicture"), System.Drawing.Image)
        Me.cmdPLst1_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPLst1_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPLst1_001.Location = New System.Drawing.Point(48, 39)
        Me.cmdPLst1_001.Name = "cmdPLst1_001"
        Me.cmdPLst1_001.Picture = CType(resources.GetObject("cmdPLst1_001.Picture"), System.Drawing.Image)
        Me.cmdPLst1_001.Size = New System.Drawing.Size(24, 22)
        Me.cmdPLst1_001.TabIndex = 38
        Me.cmdPLst1_001.Text = "..."
        Me.cmdPLst1_001.UseVisualStyleBackColor = False
        '
        'txTipoDocumento
        '
        Me.txTipoDocumento.Enabled = False
        Me.txTipoDocumento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txTipoDocumento.Location = New System.Drawing.Point(8, 40)
        Me.txTipoDocumento.MaxLength = 70
        Me.txTipoDocumento.Name = "txTipoDocumento"
        Me.txTipoDocumento.ReadOnly = True
        Me.txTipoDocumento.Size = New System.Drawing.Size(37, 20)
        Me.txTipoDocumento.TabIndex = 39
        Me.txTipoDocumento.TabStop = False
        '
        'txtObservacaoDoc
        '
        Me.txtObservacaoDoc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtObservacaoDoc.Location = New System.Drawing.Point(8, 80)
        Me.txtObservacaoDoc.MaxLength = 500
        Me.txtObservacaoDoc.Multiline = True
        Me.txtObservacaoDoc.Name = "txtObservacaoDoc"
        Me.txtObservacaoDoc.Size = New System.Drawing.Size(521, 97)
        Me.txtObservacaoDoc.TabIndex = 34
        '
        'lblTipoDocumento
        '
        Me.lblTipoDocumento.BackColor = System.Drawing.SystemColors.Control
        Me.lblTipoDocumento.BackStyle = CType(0, Short)
        Me.lblTipoDocumento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTipoDocumento.ForeColor = System.Drawing.Color.Blue
        Me.lblTipoDocumento.Location = New System.Drawing.Point(76, 42)
        Me.lblTipoDocumento.Name = "lblTipoDocumento"
        Me.lblTipoDocumento.Size = New System.Drawing.Size(457, 16)
        Me.lblTipoDocumento.TabIndex = 40
        Me.lblTipoDocumento.Text = "lblTipoDocumento"
        '
        'Label14
        '
        Me.Label14.Appearance = 0
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.SystemColors.Window
        Me.Label14.BackStyle = CType(0, Short)
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label14.Location = New System.Drawing.Point(5, 64)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(65, 13)
        Me.Label14.TabIndex = 35
        Me.Label14.Text = "Observação"
        '
        'Label13
        '
        Me.Label13.Appearance = 0
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.SystemColors.Window
        Me.Label13.BackStyle = CType(0, Short)
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label13.Location = New System.Drawing.Point(5, 23)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(116, 13)
        Me.Label13.TabIndex = 33
        Me.Label13.Text = "Tipo de Movimentação"
        '
        'txNumeroDocumento
        '
        Me.txNumeroDocumento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txNumeroDocumento.Location = New System.Drawing.Point(464, 20)
        Me.txNumeroDocumento.MaxLength = 40
        Me.txNumeroDocumento.Name = "txNumeroDocumento"
        Me.txNumeroDocumento.Size = New System.Drawing.Size(221, 20)
        Me.txNumeroDocumento.TabIndex = 28
        Me.txNumeroDocumento.TabStop = False
        '
        'Frame5
        '
        Me.Frame5.BackColor = System.Drawing.SystemColors.Control
        Me.Frame5.Controls.Add(Me.opOpc_001)
        Me.Frame5.Controls.Add(Me.opOpc_000)
        Me.Frame5.Controls.Add(Me.txeCampo)
        Me.Frame5.Controls.Add(Me.Label8)
        Me.Frame5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame5.Location = New System.Drawing.Point(16, 168)
        Me.Frame5.Name = "Frame5"
        Me.Frame5.Size = New System.Drawing.Size(321, 69)
        Me.Frame5.TabIndex = 23
        Me.Frame5.TabStop = False
        Me.Frame5.Text = "CNPJ/CEI do Efetivo Local de Trabalho (Tomador, Obra)"
        '
        'opOpc_001
        '
        Me.opOpc_001.BackColor = System.Drawing.SystemColors.Control
        Me.opOpc_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opOpc_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opOpc_001.Location = New System.Drawing.Point(74, 17)
        Me.opOpc_001.Name = "opOpc_001"
        Me.opOpc_001.Size = New System.Drawing.Size(52, 17)
        Me.opOpc_001.TabIndex = 25
        Me.opOpc_001.TabStop = True
        Me.opOpc_001.Text = "CEI"
        Me.opOpc_001.UseVisualStyleBackColor = False
        '
        'opOpc_000
        '
        Me.opOpc_000.BackColor = System.Drawing.SystemColors.Control
        Me.opOpc_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opOpc_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opOpc_000.Location = New System.Drawing.Point(12, 17)
        Me.opOpc_000.Name = "opOpc_000"
        Me.opOpc_000.Size = New System.Drawing.Size(56, 17)
        Me.opOpc_000.TabIndex = 24
        Me.opOpc_000.TabStop = True
        Me.opOpc_000.Text = "CNPJ"
        Me.opOpc_000.UseVisualStyleBackColor = False
        '
        'txeCampo
        '
        Me.txeCampo.AllowPromptAsInput = False
        Me.txeCampo.ClipMode = CType(1, VBLibrary.MSMask.ClipModeConstants)
        Me.txeCampo.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeCampo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeCampo.HidePromptOnLeave = True
        Me.txeCampo.Location = New System.Drawing.Point(144, 16)
        Me.txeCampo.Name = "txeCampo"
        Me.txeCampo.ResetOnPrompt = False
        Me.txeCampo.ResetOnSpace = False
        Me.txeCampo.Size = New System.Drawing.Size(167, 20)
        Me.txeCampo.TabIndex = 26
        Me.txeCampo.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.BackStyle = CType(0, Short)
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Blue
        Me.Label8.Location = New System.Drawing.Point(6, 36)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(310, 27)
        Me.Label8.TabIndex = 27
        Me.Label8.Text = "Informar somente quando a atividade for exercida em tomadores de serviço ou obra."
        '
        'txNroRegistro
        '
        Me.txNroRegistro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txNroRegistro.Location = New System.Drawing.Point(240, 140)
        Me.txNroRegistro.MaxLength = 9
        Me.txNroRegistro.Name = "txNroRegistro"
        Me.txNroRegistro.Size = New System.Drawing.Size(97, 20)
        Me.txNroRegistro.TabIndex = 5
        '
        'txNroMatric
        '
        Me.txNroMatric.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txNroMatric.Location = New System.Drawing.Point(92, 140)
        Me.txNroMatric.MaxLength = 9
        Me.txNroMatric.Name = "txNroMatric"
        Me.txNroMatric.Size = New System.Drawing.Size(93, 20)
        Me.txNroMatric.TabIndex = 4
        '
        'txNroFilial
        '
        Me.txNroFilial.Enabled = False
        Me.txNroFilial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txNroFilial.Location = New System.Drawing.Point(236, 108)
        Me.txNroFilial.Name = "txNroFilial"
        Me.txNroFilial.Size = New System.Drawing.Size(45, 20)
        Me.txNroFilial.TabIndex = 15
        Me.txNroFilial.TabStop = False
        '
        'txCodEmpresa
        '
        Me.txCodEmpresa.Enabled = False
        Me.txCodEmpresa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCodEmpresa.Location = New System.Drawing.Point(88, 108)
        Me.txCodEmpresa.Name = "txCodEmpresa"
        Me.txCodEmpresa.Size = New System.Drawing.Size(45, 20)
        Me.txCodEmpresa.TabIndex = 14
        Me.txCodEmpresa.TabStop = False
        '
        'txCodLotacao
        '
        Me.txCodLotacao.Enabled = False
        Me.txCodLotacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCodLotacao.Location = New System.Drawing.Point(92, 52)
        Me.txCodLotacao.MaxLength = 40
        Me.txCodLotacao.Name = "txCodLotacao"
        Me.txCodLotacao.Size = New System.Drawing.Size(173, 20)
        Me.txCodLotacao.TabIndex = 13
        Me.txCodLotacao.TabStop = False
        '
        'cmdPLst1_000
        '
        Me.cmdPLst1_000.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPLst1_000.DisabledPicture = CType(resources.GetObject("cmdPLst1_000.DisabledPicture"), System.Drawing.Image)
        Me.cmdPLst1_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPLst1_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPLst1_000.Location = New System.Drawing.Point(268, 51)
        Me.cmdPLst1_000.Name = "cmdPLst1_000"
        Me.cmdPLst1_000.Picture = CType(resources.GetObject("cmdPLst1_000.Picture"), System.Drawing.Image)
        Me.cmdPLst1_000.Size = New System.Drawing.Size(24, 22)
        Me.cmdPLst1_000.TabIndex = 1
        Me.cmdPLst1_000.Text = "..."
        Me.cmdPLst1_000.UseVisualStyleBackColor = False
        '
        'cmdPLst1_005
        '
        Me.cmdPLst1_005.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPLst1_005.DisabledPicture = CType(resources.GetObject("cmdPLst1_005.DisabledPicture"), System.Drawing.Image)
        Me.cmdPLst1_005.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPLst1_005.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPLst1_005.Location = New System.Drawing.Point(136, 107)
        Me.cmdPLst1_005.Name = "cmdPLst1_005"
        Me.cmdPLst1_005.Picture = CType(resources.GetObject("cmdPLst1_005.Picture"), System.Drawing.Image)
        Me.cmdPLst1_005.Size = New System.Drawing.Size(24, 22)
        Me.cmdPLst1_005.TabIndex = 2
        Me.cmdPLst1_005.Text = "..."
        Me.cmdPLst1_005.UseVisualStyleBackColor = False
        '
        'cmdPLst1_006
        '
        Me.cmdPLst1_006.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPLst1_006.DisabledPicture = CType(resources.GetObject("cmdPLst1_006.DisabledPicture"), System.Drawing.Image)
        Me.cmdPLst1_006.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPLst1_006.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPLst1_006.Location = New System.Drawing.Point(284, 107)
        Me.cmdPLst1_006.Name = "cmdPLst1_006"
        Me.cmdPLst1_006.Picture = CType(resources.GetObject("cmdPLst1_006.Picture"), System.Drawing.Image)
        Me.cmdPLst1_006.Size = New System.Drawing.Size(24, 22)
        Me.cmdPLst1_006.TabIndex = 3
        Me.cmdPLst1_006.Text = "..."
        Me.cmdPLst1_006.UseVisualStyleBackColor = False
        '
        'PL1
        '
        Me.PL1.BackColor = System.Drawing.SystemColors.Control
        Me.PL1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PL1.InvisibleAtRuntime = True
        Me.PL1.KeyPreview = True
        Me.PL1.Location = New System.Drawing.Point(216, 16)
        Me.PL1.Name = "PL1"
        Me.PL1.Size = New System.Drawing.Size(22, 22)
        Me.PL1.TabIndex = 42
        '
        'txeData
        '
        Me.txeData.ClipMode = CType(1, VBLibrary.MSMask.ClipModeConstants)
        Me.txeData.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeData.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeData.HidePromptOnLeave = True
        Me.txeData.Location = New System.Drawing.Point(48, 20)
        Me.txeData.Mask = "##/##/####"
        Me.txeData.Name = "txeData"
        Me.txeData.ResetOnPrompt = False
        Me.txeData.ResetOnSpace = False
        Me.txeData.Size = New System.Drawing.Size(77, 20)
        Me.txeData.TabIndex = 0
        Me.txeData.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'txeDataDocumento
        '
        Me.txeDataDocumento.ClipMode = CType(1, VBLibrary.MSMask.ClipModeConstants)
        Me.txeDataDocumento.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeDataDocumento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeDataDocumento.HidePromptOnLeave = True
        Me.txeDataDocumento.Location = New System.Drawing.Point(726, 20)
        Me.txeDataDocumento.Mask = "##/##/####"
        Me.txeDataDocumento.Name = "txeDataDocumento"
        Me.txeDataDocumento.ResetOnPrompt = False
        Me.txeDataDocumento.ResetOnSpace = False
        Me.txeDataDocumento.Size = New System.Drawing.Size(77, 20)
        Me.txeDataDocumento.TabIndex = 30
        Me.txeDataDocumento.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'Label9
        '
        Me.Label9.Appearance = 0
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.SystemColors.Window
        Me.Label9.BackStyle = CType(0, Short)
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label9.Location = New System.Drawing.Point(13, 248)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(65, 13)
        Me.Label9.TabIndex = 37
        Me.Label9.Text = "Observação"
        '
        'Label11
        '
        Me.Label11.Appearance = 0
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.SystemColors.Window
        Me.Label11.BackStyle = CType(0, Short)
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label11.Location = New System.Drawing.Point(693, 23)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(30, 13)
        Me.Label11.TabIndex = 31
        Me.Label11.Text = "Data"
        '
        'Label10
        '
        Me.Label10.Appearance = 0
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.SystemColors.Window
        Me.Label10.BackStyle = CType(0, Short)
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label10.Location = New System.Drawing.Point(344, 23)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(117, 13)
        Me.Label10.TabIndex = 29
        Me.Label10.Text = "Número do Documento"
        '
        'Label7
        '
        Me.Label7.Appearance = 0
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.SystemColors.Window
        Me.Label7.BackStyle = CType(0, Short)
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label7.Location = New System.Drawing.Point(190, 143)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(46, 13)
        Me.Label7.TabIndex = 22
        Me.Label7.Text = "Registro"
        '
        'Label5
        '
        Me.Label5.Appearance = 0
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.SystemColors.Window
        Me.Label5.BackStyle = CType(0, Short)
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label5.Location = New System.Drawing.Point(13, 143)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(75, 13)
        Me.Label5.TabIndex = 21
        Me.Label5.Text = "Nro. Matrícula"
        '
        'Label2
        '
        Me.Label2.Appearance = 0
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.Window
        Me.Label2.BackStyle = CType(0, Short)
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label2.Location = New System.Drawing.Point(183, 111)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(50, 13)
        Me.Label2.TabIndex = 20
        Me.Label2.Text = "Nro. Filial"
        '
        'Label1
        '
        Me.Label1.Appearance = 0
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Window
        Me.Label1.BackStyle = CType(0, Short)
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label1.Location = New System.Drawing.Point(11, 111)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(73, 13)
        Me.Label1.TabIndex = 19
        Me.Label1.Text = "Cod. Empresa"
        '
        'Label6
        '
        Me.Label6.Appearance = 0
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.SystemColors.Window
        Me.Label6.BackStyle = CType(0, Short)
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label6.Location = New System.Drawing.Point(17, 55)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(71, 13)
        Me.Label6.TabIndex = 18
        Me.Label6.Text = "Cód. Lotação"
        '
        'Label12
        '
        Me.Label12.Appearance = 0
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.SystemColors.Window
        Me.Label12.BackStyle = CType(0, Short)
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label12.Location = New System.Drawing.Point(15, 23)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(30, 13)
        Me.Label12.TabIndex = 17
        Me.Label12.Text = "Data"
        '
        'lbDenominacao
        '
        Me.lbDenominacao.AutoSize = True
        Me.lbDenominacao.BackColor = System.Drawing.SystemColors.Control
        Me.lbDenominacao.BackStyle = CType(0, Short)
        Me.lbDenominacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDenominacao.ForeColor = System.Drawing.Color.Blue
        Me.lbDenominacao.Location = New System.Drawing.Point(16, 81)
        Me.lbDenominacao.Name = "lbDenominacao"
        Me.lbDenominacao.Size = New System.Drawing.Size(81, 13)
        Me.lbDenominacao.TabIndex = 16
        Me.lbDenominacao.Text = "lbDenominacao"
        '
        'Picture1
        '
        Me.Picture1.AutoRedraw = True
        Me.Picture1.AutoSize = True
        Me.Picture1.BackColor = System.Drawing.SystemColors.Window
        Me.Picture1.BorderStyle = CType(1, Short)
        Me.Picture1.Controls.Add(Me.Label3)
        Me.Picture1.Controls.Add(Me.Label4)
        Me.Picture1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Picture1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(0, 0)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.Size = New System.Drawing.Size(1058, 49)
        Me.Picture1.TabIndex = 9
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.BackStyle = CType(0, Short)
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(8, 4)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(131, 13)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "Histórico de Lotações"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.BackStyle = CType(0, Short)
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(24, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(185, 13)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "Histórico das alterações de Lotações."
        '
        'CRMATR1
        '
        Me.CRMATR1.BackColor = System.Drawing.SystemColors.Control
        Me.CRMATR1.BackStyle = CType(0, Short)
        Me.CRMATR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRMATR1.Location = New System.Drawing.Point(4, 92)
        Me.CRMATR1.MaximumSize = New System.Drawing.Size(694, 98)
        Me.CRMATR1.MinimumSize = New System.Drawing.Size(414, 76)
        Me.CRMATR1.Name = "CRMATR1"
        Me.CRMATR1.ScaleMode = CType(3, Short)
        Me.CRMATR1.Size = New System.Drawing.Size(694, 76)
        Me.CRMATR1.TabIndex = 7
        '
        'grCot
        '
        Me.grCot.AllowBigSelection = False
        Me.grCot.AllowUserResizing = CType(1, Short)
        Me.grCot.Appearance = 0
        Me.grCot.BackColor = System.Drawing.Color.White
        Me.grCot.BackColorBkg = System.Drawing.Color.Empty
        Me.grCot.BackColorFixed = System.Drawing.Color.Empty
        Me.grCot.BackColorSel = System.Drawing.Color.Empty
        Me.grCot.BorderStyle = 0
        Me.grCot.Cols = 7
        Me.grCot.FixedCols = 0
        Me.grCot.FocusRect = 0
        Me.grCot.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grCot.ForeColorFixed = System.Drawing.Color.Empty
        Me.grCot.ForeColorSel = System.Drawing.Color.Red
        Me.grCot.FormatString = Nothing
        Me.grCot.GridColor = System.Drawing.Color.Empty
        Me.grCot.GridColorFixed = System.Drawing.Color.Empty
        Me.grCot.GridLines = 0
        Me.grCot.GridLinesFixed = 0
        Me.grCot.GridLineWidth = CType(0, Short)
        Me.grCot.HighLight = 2
        Me.grCot.Location = New System.Drawing.Point(4, 172)
        Me.grCot.Name = "grCot"
        Me.grCot.Redraw = False
        Me.grCot.SelectionMode = 1
        Me.grCot.Size = New System.Drawing.Size(1049, 401)
        Me.grCot.TabIndex = 6
        '
        'CRTBAR1
        '
        Me.CRTBAR1.Align = CType(1, Short)
        Me.CRTBAR1.BackColor = System.Drawing.SystemColors.Control
        Me.CRTBAR1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CRTBAR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRTBAR1.Location = New System.Drawing.Point(0, 49)
        Me.CRTBAR1.Name = "CRTBAR1"
        Me.CRTBAR1.Size = New System.Drawing.Size(1058, 39)
        Me.CRTBAR1.TabIndex = 8
        '
        'f76HistoricoLotacao
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BorderStyle = CType(1, VBLibrary.VBRUN.FormBorderStyleConstants)
        Me.ClientSize = New System.Drawing.Size(1058, 582)
        Me.Controls.Add(Me.CRTBAR1)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.frEdicao)
        Me.Controls.Add(Me.CRMATR1)
        Me.Controls.Add(Me.grCot)
        Me.HelpContextID = 40205000
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(1, 74)
        Me.MaxButton = False
        Me.MDIChild = True
        Me.Name = "f76HistoricoLotacao"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Tag = "4335000"
        Me.Text = "Registros Legais"
        Me.frEdicao.ResumeLayout(False)
        Me.frEdicao.PerformLayout()
        Me.Frame.ResumeLayout(False)
        Me.Frame.PerformLayout()
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.Frame5.ResumeLayout(False)
        Me.Frame5.PerformLayout()
        CType(Me.PL1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Picture1.ResumeLayout(False)
        Me.Picture1.PerformLayout()
        CType(Me.CRMATR1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grCot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents frEdicao As VBLibrary.VB6Frame
    Public WithEvents Frame As VBLibrary.VB6Frame
    Public WithEvents txtEndCobranca As VBLibrary.VB6TextBox
    Public WithEvents txtObservacao As VBLibrary.VB6TextBox
    Public WithEvents Frame1 As VBLibrary.VB6Frame
    Public WithEvents txTipoDocumento As VBLibrary.VB6TextBox
    Public WithEvents cmdPLst1_001 As VBLibrary.VB6CommandButton
    Public WithEvents txtObservacaoDoc As VBLibrary.VB6TextBox
    Public WithEvents lblTipoDocumento As VBLibrary.VB6Label
    Public WithEvents Label14 As VBLibrary.VB6Label
    Public WithEvents Label13 As VBLibrary.VB6Label
    Public WithEvents txNumeroDocumento As VBLibrary.VB6TextBox
    Public WithEvents Frame5 As VBLibrary.VB6Frame
    Public WithEvents opOpc_001 As VBLibrary.VB6OptionButton
    Public WithEvents opOpc_000 As VBLibrary.VB6OptionButton
    Public WithEvents txeCampo As VBLibrary.VB6MaskEdBox
    Public WithEvents Label8 As VBLibrary.VB6Label
    Public WithEvents txNroRegistro As VBLibrary.VB6TextBox
    Public WithEvents txNroMatric As VBLibrary.VB6TextBox
    Public WithEvents txNroFilial As VBLibrary.VB6TextBox
    Public WithEvents txCodEmpresa As VBLibrary.VB6TextBox
    Public WithEvents txCodLotacao As VBLibrary.VB6TextBox
    Public WithEvents cmdPLst1_000 As VBLibrary.VB6CommandButton
    Public WithEvents cmdPLst1_005 As VBLibrary.VB6CommandButton
    Public WithEvents cmdPLst1_006 As VBLibrary.VB6CommandButton
    Public WithEvents PL1 As CRPLst80.PL
    Public WithEvents txeData As VBLibrary.VB6MaskEdBox
    Public WithEvents txeDataDocumento As VBLibrary.VB6MaskEdBox
    Public WithEvents Label9 As VBLibrary.VB6Label
    Public WithEvents Label11 As VBLibrary.VB6Label
    Public WithEvents Label10 As VBLibrary.VB6Label
    Public WithEvents Label7 As VBLibrary.VB6Label
    Public WithEvents Label5 As VBLibrary.VB6Label
    Public WithEvents Label2 As VBLibrary.VB6Label
    Public WithEvents Label1 As VBLibrary.VB6Label
    Public WithEvents Label6 As VBLibrary.VB6Label
    Public WithEvents Label12 As VBLibrary.VB6Label
    Public WithEvents lbDenominacao As VBLibrary.VB6Label
    Public WithEvents Picture1 As VBLibrary.VB6PictureBox
    Public WithEvents Label3 As VBLibrary.VB6Label
    Public WithEvents Label4 As VBLibrary.VB6Label
    Public WithEvents CRMATR1 As CRSelMat80.CRMATR
    Public WithEvents grCot As VBLibrary.VB6MSFlexGrid
    Public WithEvents CRTBAR1 As CRToolBar80.CRTBAR
End Class
