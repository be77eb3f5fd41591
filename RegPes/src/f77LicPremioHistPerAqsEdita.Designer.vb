Imports VB6 = VBLibrary

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f77LicPremioHistPerAqsEdita
    Inherits VB6.VB6Form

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

    'Required by the VB6 Form Designer
    Private components As System.ComponentModel.IContainer
    Public cmdSetaAno As VB6.VB6ControlArray(Of VB6.VB6CommandButton)

    'NOTE: The following procedure is required by the VB6 Form Designer
    'It can be modified using the VB6 Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f77LicPremioHistPerAqsEdita))
        Me.fraObservacao = New VB6.VB6Frame
        Me.txObservacao = New VB6.VB6TextBox
        Me.frDiasConc = New VB6.VB6Frame
        Me.txNroSeq = New VB6.VB6TextBox
        Me.txeDtPagamento = New VB6.VB6MaskEdBox
        Me.VB6Label1 = New VB6.VB6Label
        Me.cbStatus = New VB6.VB6ComboBox
        Me.cmdVerifica = New VB6.VB6CommandButton
        Me.cmdSetaAno_001 = New VB6.VB6CommandButton
        Me.cmdSetaAno_000 = New VB6.VB6CommandButton
        Me.txDias = New VB6.VB6TextBox
        Me.cbTipoLicenca = New VB6.VB6ComboBox
        Me.txeDtIniUsu = New VB6.VB6MaskEdBox
        Me.txeDtFimUsu = New VB6.VB6MaskEdBox
        Me.txeCompetPagto = New VB6.VB6MaskEdBox
        Me.CRDater1 = New CRDater80.CRDater
        Me.txeDtIniAqs = New VB6.VB6MaskEdBox
        Me.txeDtFimAqs = New VB6.VB6MaskEdBox
        Me.Label5 = New VB6.VB6Label
        Me.Label11 = New VB6.VB6Label
        Me.Label9 = New VB6.VB6Label
        Me.Label8 = New VB6.VB6Label
        Me.Label4 = New VB6.VB6Label
        Me.Label3 = New VB6.VB6Label
        Me.Label2 = New VB6.VB6Label
        Me.Label6 = New VB6.VB6Label
        Me.Label1 = New VB6.VB6Label
        Me.Picture1 = New VB6.VB6PictureBox
        Me.lblTitulo = New VB6.VB6Label
        Me.Label10 = New VB6.VB6Label
        Me.CRTBAR1 = New CRToolBar80.CRTBAR
        Me.fraObservacao.SuspendLayout()
        Me.frDiasConc.SuspendLayout()
        CType(Me.CRDater1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Picture1.SuspendLayout()
        CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'fraObservacao
        '
        Me.fraObservacao.BackColor = System.Drawing.SystemColors.Control
        Me.fraObservacao.Controls.Add(Me.txObservacao)
        Me.fraObservacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraObservacao.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraObservacao.Location = New System.Drawing.Point(8, 192)
        Me.fraObservacao.Name = "fraObservacao"
        Me.fraObservacao.Size = New System.Drawing.Size(773, 97)
        Me.fraObservacao.TabIndex = 18
        Me.fraObservacao.TabStop = False
        Me.fraObservacao.Text = "Observação"
        '
        'txObservacao
        '
        Me.txObservacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txObservacao.Location = New System.Drawing.Point(8, 16)
        Me.txObservacao.MaxLength = 500
        Me.txObservacao.Multiline = True
        Me.txObservacao.Name = "txObservacao"
        Me.txObservacao.ScrollBars = VB6.VBRUN.ScrollBarConstants.vbVertical
        Me.txObservacao.Size = New System.Drawing.Size(755, 73)
        Me.txObservacao.TabIndex = 19
        '
        'frDiasConc
        '
        Me.frDiasConc.BackColor = System.Drawing.SystemColors.Control
        Me.frDiasConc.Controls.Add(Me.txNroSeq)
        Me.frDiasConc.Controls.Add(Me.txeDtPagamento)
        Me.frDiasConc.Controls.Add(Me.VB6Label1)
        Me.frDiasConc.Controls.Add(Me.cbStatus)
        Me.frDiasConc.Controls.Add(Me.cmdVerifica)
        Me.frDiasConc.Controls.Add(Me.cmdSetaAno_001)
        Me.frDiasConc.Controls.Add(Me.cmdSetaAno_000)
        Me.frDiasConc.Controls.Add(Me.txDias)
        Me.frDiasConc.Controls.Add(Me.cbTipoLicenca)
        Me.frDiasConc.Controls.Add(Me.txeDtIniUsu)
        Me.frDiasConc.Controls.Add(Me.txeDtFimUsu)
        Me.frDiasConc.Controls.Add(Me.txeCompetPagto)
        Me.frDiasConc.Controls.Add(Me.CRDater1)
        Me.frDiasConc.Controls.Add(Me.txeDtIniAqs)
        Me.frDiasConc.Controls.Add(Me.txeDtFimAqs)
        Me.frDiasConc.Controls.Add(Me.Label5)
        Me.frDiasConc.Controls.Add(Me.Label11)
        Me.frDiasConc.Controls.Add(Me.Label9)
        Me.frDiasConc.Controls.Add(Me.Label8)
        Me.frDiasConc.Controls.Add(Me.Label4)
        Me.frDiasConc.Controls.Add(Me.Label3)
        Me.frDiasConc.Controls.Add(Me.Label2)
        Me.frDiasConc.Controls.Add(Me.Label6)
        Me.frDiasConc.Controls.Add(Me.Label1)
        Me.frDiasConc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frDiasConc.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frDiasConc.Location = New System.Drawing.Point(8, 88)
        Me.frDiasConc.Name = "frDiasConc"
        Me.frDiasConc.Size = New System.Drawing.Size(773, 98)
        Me.frDiasConc.TabIndex = 4
        Me.frDiasConc.TabStop = False
        Me.frDiasConc.Text = "Dias de Licença Prêmio concedidos"
        '
        'txNroSeq
        '
        Me.txNroSeq.Enabled = False
        Me.txNroSeq.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txNroSeq.Location = New System.Drawing.Point(630, 14)
        Me.txNroSeq.Name = "txNroSeq"
        Me.txNroSeq.Size = New System.Drawing.Size(25, 20)
        Me.txNroSeq.TabIndex = 31
        Me.txNroSeq.TabStop = False
        Me.txNroSeq.Visible = False
        '
        'txeDtPagamento
        '
        Me.txeDtPagamento.ClipMode = VB6.MSMask.ClipModeConstants.mskExcludeLiterals
        Me.txeDtPagamento.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeDtPagamento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeDtPagamento.HidePromptOnLeave = True
        Me.txeDtPagamento.Location = New System.Drawing.Point(188, 65)
        Me.txeDtPagamento.Name = "txeDtPagamento"
        Me.txeDtPagamento.ResetOnPrompt = False
        Me.txeDtPagamento.ResetOnSpace = False
        Me.txeDtPagamento.Size = New System.Drawing.Size(81, 20)
        Me.txeDtPagamento.TabIndex = 29
        Me.txeDtPagamento.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'VB6Label1
        '
        Me.VB6Label1.AutoSize = True
        Me.VB6Label1.BackColor = System.Drawing.SystemColors.Control
        Me.VB6Label1.BackStyle = VB6.VB6BackStyleConstants.vbTransparent
        Me.VB6Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VB6Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VB6Label1.Location = New System.Drawing.Point(124, 68)
        Me.VB6Label1.Name = "VB6Label1"
        Me.VB6Label1.Size = New System.Drawing.Size(61, 13)
        Me.VB6Label1.TabIndex = 28
        Me.VB6Label1.Text = "Data Pagto"
        Me.VB6Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cbStatus
        '
        Me.cbStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbStatus.Location = New System.Drawing.Point(630, 40)
        Me.cbStatus.Name = "cbStatus"
        Me.cbStatus.Size = New System.Drawing.Size(133, 21)
        Me.cbStatus.Style = VB6.VBRUN.ComboBoxConstants.vbComboDropdownList
        Me.cbStatus.TabIndex = 25
        '
        'cmdVerifica
        '
        Me.cmdVerifica.BackColor = System.Drawing.SystemColors.Control
        Me.cmdVerifica.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdVerifica.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdVerifica.Location = New System.Drawing.Point(693, 65)
        Me.cmdVerifica.Name = "cmdVerifica"
        Me.cmdVerifica.Size = New System.Drawing.Size(70, 23)
        Me.cmdVerifica.TabIndex = 24
        Me.cmdVerifica.Text = "&Verifica"
        Me.ToolTip1.SetToolTip(Me.cmdVerifica, "Faz a consistência dos dados de férias")
        Me.cmdVerifica.UseVisualStyleBackColor = False
        '
        'cmdSetaAno_001
        '
        Me.cmdSetaAno_001.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSetaAno_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSetaAno_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSetaAno_001.Image = CType(resources.GetObject("cmdSetaAno_001.Image"), System.Drawing.Image)
        Me.cmdSetaAno_001.Location = New System.Drawing.Point(273, 50)
        Me.cmdSetaAno_001.Name = "cmdSetaAno_001"
        Me.cmdSetaAno_001.Picture = CType(resources.GetObject("cmdSetaAno_001.Picture"), System.Drawing.Image)
        Me.cmdSetaAno_001.Size = New System.Drawing.Size(17, 13)
        Me.cmdSetaAno_001.Style = VB6.VBRUN.ButtonConstants.vbButtonGraphical
        Me.cmdSetaAno_001.TabIndex = 22
        Me.cmdSetaAno_001.UseVisualStyleBackColor = False
        Me.cmdSetaAno_001.Visible = False
        '
        'cmdSetaAno_000
        '
        Me.cmdSetaAno_000.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSetaAno_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSetaAno_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSetaAno_000.Image = CType(resources.GetObject("cmdSetaAno_000.Image"), System.Drawing.Image)
        Me.cmdSetaAno_000.Location = New System.Drawing.Point(273, 37)
        Me.cmdSetaAno_000.Name = "cmdSetaAno_000"
        Me.cmdSetaAno_000.Picture = CType(resources.GetObject("cmdSetaAno_000.Picture"), System.Drawing.Image)
        Me.cmdSetaAno_000.Size = New System.Drawing.Size(17, 13)
        Me.cmdSetaAno_000.Style = VB6.VBRUN.ButtonConstants.vbButtonGraphical
        Me.cmdSetaAno_000.TabIndex = 21
        Me.cmdSetaAno_000.UseVisualStyleBackColor = False
        Me.cmdSetaAno_000.Visible = False
        '
        'txDias
        '
        Me.txDias.Enabled = False
        Me.txDias.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txDias.Location = New System.Drawing.Point(648, 65)
        Me.txDias.Name = "txDias"
        Me.txDias.Size = New System.Drawing.Size(25, 20)
        Me.txDias.TabIndex = 6
        Me.txDias.TabStop = False
        '
        'cbTipoLicenca
        '
        Me.cbTipoLicenca.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTipoLicenca.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTipoLicenca.Location = New System.Drawing.Point(400, 65)
        Me.cbTipoLicenca.Name = "cbTipoLicenca"
        Me.cbTipoLicenca.Size = New System.Drawing.Size(153, 21)
        Me.cbTipoLicenca.Style = VB6.VBRUN.ComboBoxConstants.vbComboDropdownList
        Me.cbTipoLicenca.TabIndex = 5
        '
        'txeDtIniUsu
        '
        Me.txeDtIniUsu.ClipMode = VB6.MSMask.ClipModeConstants.mskExcludeLiterals
        Me.txeDtIniUsu.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeDtIniUsu.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeDtIniUsu.HidePromptOnLeave = True
        Me.txeDtIniUsu.Location = New System.Drawing.Point(352, 40)
        Me.txeDtIniUsu.Mask = "##/##/####"
        Me.txeDtIniUsu.Name = "txeDtIniUsu"
        Me.txeDtIniUsu.ResetOnPrompt = False
        Me.txeDtIniUsu.ResetOnSpace = False
        Me.txeDtIniUsu.Size = New System.Drawing.Size(81, 20)
        Me.txeDtIniUsu.TabIndex = 7
        Me.txeDtIniUsu.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'txeDtFimUsu
        '
        Me.txeDtFimUsu.ClipMode = VB6.MSMask.ClipModeConstants.mskExcludeLiterals
        Me.txeDtFimUsu.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeDtFimUsu.Enabled = False
        Me.txeDtFimUsu.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeDtFimUsu.HidePromptOnLeave = True
        Me.txeDtFimUsu.Location = New System.Drawing.Point(492, 40)
        Me.txeDtFimUsu.Mask = "##/##/####"
        Me.txeDtFimUsu.Name = "txeDtFimUsu"
        Me.txeDtFimUsu.ResetOnPrompt = False
        Me.txeDtFimUsu.ResetOnSpace = False
        Me.txeDtFimUsu.Size = New System.Drawing.Size(81, 20)
        Me.txeDtFimUsu.TabIndex = 8
        Me.txeDtFimUsu.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'txeCompetPagto
        '
        Me.txeCompetPagto.ClipMode = VB6.MSMask.ClipModeConstants.mskExcludeLiterals
        Me.txeCompetPagto.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeCompetPagto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeCompetPagto.HidePromptOnLeave = True
        Me.txeCompetPagto.Location = New System.Drawing.Point(64, 65)
        Me.txeCompetPagto.Mask = "####\/##"
        Me.txeCompetPagto.Name = "txeCompetPagto"
        Me.txeCompetPagto.ResetOnPrompt = False
        Me.txeCompetPagto.ResetOnSpace = False
        Me.txeCompetPagto.Size = New System.Drawing.Size(57, 20)
        Me.txeCompetPagto.TabIndex = 9
        Me.txeCompetPagto.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'CRDater1
        '
        Me.CRDater1.BackColor = System.Drawing.SystemColors.Control
        Me.CRDater1.BackgroundImage = CType(resources.GetObject("CRDater1.BackgroundImage"), System.Drawing.Image)
        Me.CRDater1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRDater1.Location = New System.Drawing.Point(438, 42)
        Me.CRDater1.Name = "CRDater1"
        Me.CRDater1.Size = New System.Drawing.Size(19, 19)
        Me.CRDater1.TabIndex = 20
        '
        'txeDtIniAqs
        '
        Me.txeDtIniAqs.ClipMode = VB6.MSMask.ClipModeConstants.mskExcludeLiterals
        Me.txeDtIniAqs.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeDtIniAqs.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeDtIniAqs.HidePromptOnLeave = True
        Me.txeDtIniAqs.Location = New System.Drawing.Point(64, 40)
        Me.txeDtIniAqs.Name = "txeDtIniAqs"
        Me.txeDtIniAqs.ResetOnPrompt = False
        Me.txeDtIniAqs.ResetOnSpace = False
        Me.txeDtIniAqs.Size = New System.Drawing.Size(81, 20)
        Me.txeDtIniAqs.TabIndex = 26
        Me.txeDtIniAqs.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'txeDtFimAqs
        '
        Me.txeDtFimAqs.ClipMode = VB6.MSMask.ClipModeConstants.mskExcludeLiterals
        Me.txeDtFimAqs.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeDtFimAqs.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeDtFimAqs.HidePromptOnLeave = True
        Me.txeDtFimAqs.Location = New System.Drawing.Point(188, 40)
        Me.txeDtFimAqs.Name = "txeDtFimAqs"
        Me.txeDtFimAqs.ResetOnPrompt = False
        Me.txeDtFimAqs.ResetOnSpace = False
        Me.txeDtFimAqs.Size = New System.Drawing.Size(81, 20)
        Me.txeDtFimAqs.TabIndex = 27
        Me.txeDtFimAqs.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(591, 43)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(37, 13)
        Me.Label5.TabIndex = 23
        Me.Label5.Text = "Status"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.SystemColors.Control
        Me.Label11.BackStyle = VB6.VB6BackStyleConstants.vbTransparent
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(558, 68)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(87, 13)
        Me.Label11.TabIndex = 17
        Me.Label11.Text = "Dias Concedidos"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(277, 68)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(119, 13)
        Me.Label9.TabIndex = 16
        Me.Label9.Text = "Tipo de Licença Prêmio"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.BackStyle = VB6.VB6BackStyleConstants.vbTransparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(156, 43)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(29, 13)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "Final"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.BackStyle = VB6.VB6BackStyleConstants.vbTransparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(27, 43)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(34, 13)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "Início"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(16, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(281, 17)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "Período Aquisitivo de Licença Prêmio Selecionado"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.BackStyle = VB6.VB6BackStyleConstants.vbTransparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(315, 43)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(34, 13)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "Início"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.BackStyle = VB6.VB6BackStyleConstants.vbTransparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(466, 43)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(23, 13)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "Fim"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.BackStyle = VB6.VB6BackStyleConstants.vbTransparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(15, 68)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(46, 13)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Compet."
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.SystemColors.Window
        Me.Picture1.BorderStyle = VB6.VB6BorderStyleConstants.vbFixedSingle
        Me.Picture1.Controls.Add(Me.lblTitulo)
        Me.Picture1.Controls.Add(Me.Label10)
        Me.Picture1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Picture1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(0, 0)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.Size = New System.Drawing.Size(788, 49)
        Me.Picture1.TabIndex = 0
        '
        'lblTitulo
        '
        Me.lblTitulo.AutoSize = True
        Me.lblTitulo.BackColor = System.Drawing.SystemColors.Control
        Me.lblTitulo.BackStyle = VB6.VB6BackStyleConstants.vbTransparent
        Me.lblTitulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitulo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTitulo.Location = New System.Drawing.Point(8, 4)
        Me.lblTitulo.Name = "lblTitulo"
        Me.lblTitulo.Size = New System.Drawing.Size(183, 13)
        Me.lblTitulo.TabIndex = 1
        Me.lblTitulo.Text = "Histórico de Período Aquisitivo"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.BackStyle = VB6.VB6BackStyleConstants.vbTransparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(20, 24)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(293, 13)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "Edição do Histórico dos períodos aquisitivos do colaborador."
        '
        'CRTBAR1
        '
        Me.CRTBAR1.Align = VB6.VBRUN.AlignConstants.vbAlignTop
        Me.CRTBAR1.BackColor = System.Drawing.SystemColors.Control
        Me.CRTBAR1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CRTBAR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRTBAR1.Location = New System.Drawing.Point(0, 49)
        Me.CRTBAR1.Name = "CRTBAR1"
        Me.CRTBAR1.Size = New System.Drawing.Size(788, 39)
        Me.CRTBAR1.TabIndex = 3
        '
        'f77LicPremioHistPerAqsEdita
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BorderStyle = VB6.VBRUN.FormBorderStyleConstants.FixedSingle
        Me.ClientSize = New System.Drawing.Size(788, 297)
        Me.ControlBox = False
        Me.Controls.Add(Me.CRTBAR1)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.fraObservacao)
        Me.Controls.Add(Me.frDiasConc)
        Me.HelpContextID = 40204100
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(95, 66)
        Me.MaxButton = False
        Me.MinButton = False
        Me.MinimizeBox = False
        Me.Name = "f77LicPremioHistPerAqsEdita"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Histórico de Licença Prêmio - Edição"
        Me.fraObservacao.ResumeLayout(False)
        Me.fraObservacao.PerformLayout()
        Me.frDiasConc.ResumeLayout(False)
        Me.frDiasConc.PerformLayout()
        CType(Me.CRDater1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Picture1.ResumeLayout(False)
        Me.Picture1.PerformLayout()
        CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents fraObservacao As VB6.VB6Frame
    Public WithEvents txObservacao As VB6.VB6TextBox
    Public WithEvents frDiasConc As VB6.VB6Frame
    Public WithEvents cbStatus As VB6.VB6ComboBox
    Public WithEvents cmdVerifica As VB6.VB6CommandButton
    Public WithEvents cmdSetaAno_001 As VB6.VB6CommandButton
    Public WithEvents cmdSetaAno_000 As VB6.VB6CommandButton
    Public WithEvents txDias As VB6.VB6TextBox
    Public WithEvents cbTipoLicenca As VB6.VB6ComboBox
    Public WithEvents txeDtIniUsu As VB6.VB6MaskEdBox
    Public WithEvents txeDtFimUsu As VB6.VB6MaskEdBox
    Public WithEvents txeCompetPagto As VB6.VB6MaskEdBox
    Public WithEvents CRDater1 As CRDater80.CRDater
    Public WithEvents txeDtIniAqs As VB6.VB6MaskEdBox
    Public WithEvents txeDtFimAqs As VB6.VB6MaskEdBox
    Public WithEvents Label5 As VB6.VB6Label
    Public WithEvents Label11 As VB6.VB6Label
    Public WithEvents Label9 As VB6.VB6Label
    Public WithEvents Label8 As VB6.VB6Label
    Public WithEvents Label4 As VB6.VB6Label
    Public WithEvents Label3 As VB6.VB6Label
    Public WithEvents Label2 As VB6.VB6Label
    Public WithEvents Label6 As VB6.VB6Label
    Public WithEvents Label1 As VB6.VB6Label
    Public WithEvents Picture1 As VB6.VB6PictureBox
    Public WithEvents Label10 As VB6.VB6Label
    Public WithEvents lblTitulo As VB6.VB6Label
    Public WithEvents CRTBAR1 As CRToolBar80.CRTBAR
    Public WithEvents txeDtPagamento As VB6.VB6MaskEdBox
    Public WithEvents VB6Label1 As VB6.VB6Label
    Public WithEvents txNroSeq As VB6.VB6TextBox
End Class
