<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f77BaixadaHist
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
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f77BaixadaHist))
		Me.Frame4 = New VBLibrary.VB6Frame
		Me.TxObservacao = New VBLibrary.VB6TextBox
		Me.CbStatus = New VBLibrary.VB6ComboBox
		Me.TxBaixadas = New VBLibrary.VB6TextBox
		Me.TxCodBenef = New VBLibrary.VB6TextBox
		Me.cmdPList_000 = New VBLibrary.VB6CommandButton
		Me.TxBenef = New VBLibrary.VB6TextBox
		Me.TxValor = New VBLibrary.VB6TextBox
		Me.TxDiasUteis = New VBLibrary.VB6TextBox
		Me.MskDtRetorno = New VBLibrary.VB6MaskEdBox
		Me.MskDtViagem = New VBLibrary.VB6MaskEdBox
		Me.MskDtCadastro = New VBLibrary.VB6MaskEdBox
		Me.MskDtCompensacao = New VBLibrary.VB6MaskEdBox
		Me.MskDtFolga = New VBLibrary.VB6MaskEdBox
		Me.MskDireito = New VBLibrary.VB6MaskEdBox
		Me.Label9 = New VBLibrary.VB6Label
		Me.Label8 = New VBLibrary.VB6Label
		Me.Label6 = New VBLibrary.VB6Label
		Me.Label7 = New VBLibrary.VB6Label
		Me.Label11 = New VBLibrary.VB6Label
		Me.Label3 = New VBLibrary.VB6Label
		Me.Label4 = New VBLibrary.VB6Label
		Me.Label5 = New VBLibrary.VB6Label
		Me.Label13 = New VBLibrary.VB6Label
		Me.Label14 = New VBLibrary.VB6Label
		Me.Label15 = New VBLibrary.VB6Label
		Me.Label16 = New VBLibrary.VB6Label
		Me.grCot = New VBLibrary.VB6MSFlexGrid
		Me.PL1 = New CRPLst80.PL
		Me.CRTBAR1 = New CRToolBar80.CRTBAR
		Me.Picture1 = New VBLibrary.VB6PictureBox
		Me.Label1 = New VBLibrary.VB6Label
		Me.Label2 = New VBLibrary.VB6Label
		Me.CRMATR1 = New CRSelMat80.CRMATR
		Me.Frame4.SuspendLayout()
		CType(Me.grCot, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.PL1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.Picture1.SuspendLayout()
		CType(Me.CRMATR1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'Frame4
		'
		Me.Frame4.BackColor = System.Drawing.SystemColors.Control
		Me.Frame4.Controls.Add(Me.TxObservacao)
		Me.Frame4.Controls.Add(Me.CbStatus)
		Me.Frame4.Controls.Add(Me.TxBaixadas)
		Me.Frame4.Controls.Add(Me.TxCodBenef)
		Me.Frame4.Controls.Add(Me.cmdPList_000)
		Me.Frame4.Controls.Add(Me.TxBenef)
		Me.Frame4.Controls.Add(Me.TxValor)
		Me.Frame4.Controls.Add(Me.TxDiasUteis)
		Me.Frame4.Controls.Add(Me.MskDtRetorno)
		Me.Frame4.Controls.Add(Me.MskDtViagem)
		Me.Frame4.Controls.Add(Me.MskDtCadastro)
		Me.Frame4.Controls.Add(Me.MskDtCompensacao)
		Me.Frame4.Controls.Add(Me.MskDtFolga)
		Me.Frame4.Controls.Add(Me.MskDireito)
		Me.Frame4.Controls.Add(Me.Label9)
		Me.Frame4.Controls.Add(Me.Label8)
		Me.Frame4.Controls.Add(Me.Label6)
		Me.Frame4.Controls.Add(Me.Label7)
		Me.Frame4.Controls.Add(Me.Label11)
		Me.Frame4.Controls.Add(Me.Label3)
		Me.Frame4.Controls.Add(Me.Label4)
		Me.Frame4.Controls.Add(Me.Label5)
		Me.Frame4.Controls.Add(Me.Label13)
		Me.Frame4.Controls.Add(Me.Label14)
		Me.Frame4.Controls.Add(Me.Label15)
		Me.Frame4.Controls.Add(Me.Label16)
		Me.Frame4.Enabled = False
		Me.Frame4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame4.Location = New System.Drawing.Point(8, 368)
		Me.Frame4.Name = "Frame4"
		Me.Frame4.Size = New System.Drawing.Size(763, 217)
		Me.Frame4.TabIndex = 17
		Me.Frame4.TabStop = False
		Me.Frame4.Text = "Controle de Viagens"
		'
		'TxObservacao
		'
		Me.TxObservacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TxObservacao.Location = New System.Drawing.Point(16, 136)
		Me.TxObservacao.MaxLength = 1000
		Me.TxObservacao.Multiline = True
		Me.TxObservacao.Name = "TxObservacao"
		Me.TxObservacao.ScrollBars = VBLibrary.VBRUN.ScrollBarConstants.vbVertical
		Me.TxObservacao.Size = New System.Drawing.Size(729, 73)
		Me.TxObservacao.TabIndex = 32
		'
		'CbStatus
		'
		Me.CbStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CbStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CbStatus.Location = New System.Drawing.Point(632, 72)
		Me.CbStatus.Name = "CbStatus"
		Me.CbStatus.Size = New System.Drawing.Size(113, 21)
		Me.CbStatus.Style = VBLibrary.VBRUN.ComboBoxConstants.vbComboDropdownList
		Me.CbStatus.TabIndex = 11
		'
		'TxBaixadas
		'
		Me.TxBaixadas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TxBaixadas.Location = New System.Drawing.Point(664, 48)
		Me.TxBaixadas.Name = "TxBaixadas"
		Me.TxBaixadas.Size = New System.Drawing.Size(81, 20)
		Me.TxBaixadas.TabIndex = 10
		'
		'TxCodBenef
		'
		Me.TxCodBenef.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TxCodBenef.Location = New System.Drawing.Point(416, 96)
		Me.TxCodBenef.Name = "TxCodBenef"
		Me.TxCodBenef.Size = New System.Drawing.Size(41, 20)
		Me.TxCodBenef.TabIndex = 8
		'
		'cmdPList_000
		'
		Me.cmdPList_000.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPList_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPList_000.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPList_000.Location = New System.Drawing.Point(460, 95)
		Me.cmdPList_000.Name = "cmdPList_000"
		Me.cmdPList_000.Size = New System.Drawing.Size(24, 22)
		Me.cmdPList_000.TabIndex = 26
		Me.cmdPList_000.Text = "..."
		Me.cmdPList_000.UseVisualStyleBackColor = False
		'
		'TxBenef
		'
		Me.TxBenef.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TxBenef.Location = New System.Drawing.Point(488, 96)
		Me.TxBenef.Name = "TxBenef"
		Me.TxBenef.Size = New System.Drawing.Size(257, 20)
		Me.TxBenef.TabIndex = 25
		'
		'TxValor
		'
		Me.TxValor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TxValor.Location = New System.Drawing.Point(664, 24)
		Me.TxValor.Name = "TxValor"
		Me.TxValor.Size = New System.Drawing.Size(81, 20)
		Me.TxValor.TabIndex = 9
		Me.TxValor.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'TxDiasUteis
		'
		Me.TxDiasUteis.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TxDiasUteis.Location = New System.Drawing.Point(416, 72)
		Me.TxDiasUteis.Name = "TxDiasUteis"
		Me.TxDiasUteis.Size = New System.Drawing.Size(81, 20)
		Me.TxDiasUteis.TabIndex = 7
		'
		'MskDtRetorno
		'
		Me.MskDtRetorno.AllowPromptAsInput = False
		Me.MskDtRetorno.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.MskDtRetorno.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.MskDtRetorno.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.MskDtRetorno.HidePromptOnLeave = True
		Me.MskDtRetorno.Location = New System.Drawing.Point(112, 96)
		Me.MskDtRetorno.Mask = "##/##/####"
		Me.MskDtRetorno.Name = "MskDtRetorno"
		Me.MskDtRetorno.ResetOnPrompt = False
		Me.MskDtRetorno.ResetOnSpace = False
		Me.MskDtRetorno.Size = New System.Drawing.Size(81, 20)
		Me.MskDtRetorno.TabIndex = 4
		Me.MskDtRetorno.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		'
		'MskDtViagem
		'
		Me.MskDtViagem.AllowPromptAsInput = False
		Me.MskDtViagem.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.MskDtViagem.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.MskDtViagem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.MskDtViagem.HidePromptOnLeave = True
		Me.MskDtViagem.Location = New System.Drawing.Point(112, 72)
		Me.MskDtViagem.Mask = "##/##/####"
		Me.MskDtViagem.Name = "MskDtViagem"
		Me.MskDtViagem.ResetOnPrompt = False
		Me.MskDtViagem.ResetOnSpace = False
		Me.MskDtViagem.Size = New System.Drawing.Size(81, 20)
		Me.MskDtViagem.TabIndex = 3
		Me.MskDtViagem.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		'
		'MskDtCadastro
		'
		Me.MskDtCadastro.AllowPromptAsInput = False
		Me.MskDtCadastro.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.MskDtCadastro.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.MskDtCadastro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.MskDtCadastro.HidePromptOnLeave = True
		Me.MskDtCadastro.Location = New System.Drawing.Point(112, 48)
		Me.MskDtCadastro.Mask = "##/##/####"
		Me.MskDtCadastro.Name = "MskDtCadastro"
		Me.MskDtCadastro.ResetOnPrompt = False
		Me.MskDtCadastro.ResetOnSpace = False
		Me.MskDtCadastro.Size = New System.Drawing.Size(81, 20)
		Me.MskDtCadastro.TabIndex = 2
		Me.MskDtCadastro.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		'
		'MskDtCompensacao
		'
		Me.MskDtCompensacao.AllowPromptAsInput = False
		Me.MskDtCompensacao.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.MskDtCompensacao.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.MskDtCompensacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.MskDtCompensacao.HidePromptOnLeave = True
		Me.MskDtCompensacao.Location = New System.Drawing.Point(416, 48)
		Me.MskDtCompensacao.Mask = "##/##/####"
		Me.MskDtCompensacao.Name = "MskDtCompensacao"
		Me.MskDtCompensacao.ResetOnPrompt = False
		Me.MskDtCompensacao.ResetOnSpace = False
		Me.MskDtCompensacao.Size = New System.Drawing.Size(81, 20)
		Me.MskDtCompensacao.TabIndex = 6
		Me.MskDtCompensacao.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		'
		'MskDtFolga
		'
		Me.MskDtFolga.AllowPromptAsInput = False
		Me.MskDtFolga.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.MskDtFolga.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.MskDtFolga.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.MskDtFolga.HidePromptOnLeave = True
		Me.MskDtFolga.Location = New System.Drawing.Point(416, 24)
		Me.MskDtFolga.Mask = "##/##/####"
		Me.MskDtFolga.Name = "MskDtFolga"
		Me.MskDtFolga.ResetOnPrompt = False
		Me.MskDtFolga.ResetOnSpace = False
		Me.MskDtFolga.Size = New System.Drawing.Size(81, 20)
		Me.MskDtFolga.TabIndex = 5
		Me.MskDtFolga.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		'
		'MskDireito
		'
		Me.MskDireito.AllowPromptAsInput = False
		Me.MskDireito.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.MskDireito.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.MskDireito.Enabled = False
		Me.MskDireito.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.MskDireito.HidePromptOnLeave = True
		Me.MskDireito.Location = New System.Drawing.Point(112, 24)
		Me.MskDireito.Mask = "##/##/####"
		Me.MskDireito.Name = "MskDireito"
		Me.MskDireito.ResetOnPrompt = False
		Me.MskDireito.ResetOnSpace = False
		Me.MskDireito.Size = New System.Drawing.Size(81, 20)
		Me.MskDireito.TabIndex = 1
		Me.MskDireito.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		'
		'Label9
		'
		Me.Label9.AutoSize = True
		Me.Label9.BackColor = System.Drawing.SystemColors.Control
		Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label9.Location = New System.Drawing.Point(13, 120)
		Me.Label9.Name = "Label9"
		Me.Label9.Size = New System.Drawing.Size(68, 13)
		Me.Label9.TabIndex = 31
		Me.Label9.Text = "Observação:"
		'
		'Label8
		'
		Me.Label8.AutoSize = True
		Me.Label8.BackColor = System.Drawing.SystemColors.Control
		Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label8.Location = New System.Drawing.Point(591, 75)
		Me.Label8.Name = "Label8"
		Me.Label8.Size = New System.Drawing.Size(37, 13)
		Me.Label8.TabIndex = 30
		Me.Label8.Text = "Status"
		Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label6
		'
		Me.Label6.AutoSize = True
		Me.Label6.BackColor = System.Drawing.SystemColors.Control
		Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label6.Location = New System.Drawing.Point(610, 51)
		Me.Label6.Name = "Label6"
		Me.Label6.Size = New System.Drawing.Size(50, 13)
		Me.Label6.TabIndex = 29
		Me.Label6.Text = "Baixadas"
		Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label7
		'
		Me.Label7.AutoSize = True
		Me.Label7.BackColor = System.Drawing.SystemColors.Control
		Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label7.Location = New System.Drawing.Point(321, 99)
		Me.Label7.Name = "Label7"
		Me.Label7.Size = New System.Drawing.Size(92, 13)
		Me.Label7.TabIndex = 28
		Me.Label7.Text = "Tipo de Benefício"
		Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label11
		'
		Me.Label11.AutoSize = True
		Me.Label11.BackColor = System.Drawing.SystemColors.Control
		Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label11.Location = New System.Drawing.Point(21, 27)
		Me.Label11.Name = "Label11"
		Me.Label11.Size = New System.Drawing.Size(88, 13)
		Me.Label11.TabIndex = 27
		Me.Label11.Text = "Direito A partir de"
		'
		'Label3
		'
		Me.Label3.AutoSize = True
		Me.Label3.BackColor = System.Drawing.SystemColors.Control
		Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(33, 51)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(75, 13)
		Me.Label3.TabIndex = 24
		Me.Label3.Text = "Data Cadastro"
		'
		'Label4
		'
		Me.Label4.AutoSize = True
		Me.Label4.BackColor = System.Drawing.SystemColors.Control
		Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.Location = New System.Drawing.Point(354, 27)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(59, 13)
		Me.Label4.TabIndex = 23
		Me.Label4.Text = "Data Folga"
		Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label5
		'
		Me.Label5.AutoSize = True
		Me.Label5.BackColor = System.Drawing.SystemColors.Control
		Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label5.Location = New System.Drawing.Point(629, 27)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(31, 13)
		Me.Label5.TabIndex = 22
		Me.Label5.Text = "Valor"
		Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label13
		'
		Me.Label13.AutoSize = True
		Me.Label13.BackColor = System.Drawing.SystemColors.Control
		Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label13.Location = New System.Drawing.Point(318, 51)
		Me.Label13.Name = "Label13"
		Me.Label13.Size = New System.Drawing.Size(94, 13)
		Me.Label13.TabIndex = 21
		Me.Label13.Text = "Dia Compensação"
		Me.Label13.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label14
		'
		Me.Label14.AutoSize = True
		Me.Label14.BackColor = System.Drawing.SystemColors.Control
		Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label14.Location = New System.Drawing.Point(316, 75)
		Me.Label14.Name = "Label14"
		Me.Label14.Size = New System.Drawing.Size(97, 13)
		Me.Label14.TabIndex = 20
		Me.Label14.Text = "Total de Dias Úteis"
		Me.Label14.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label15
		'
		Me.Label15.AutoSize = True
		Me.Label15.BackColor = System.Drawing.SystemColors.Control
		Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label15.Location = New System.Drawing.Point(38, 99)
		Me.Label15.Name = "Label15"
		Me.Label15.Size = New System.Drawing.Size(71, 13)
		Me.Label15.TabIndex = 19
		Me.Label15.Text = "Data Retorno"
		'
		'Label16
		'
		Me.Label16.AutoSize = True
		Me.Label16.BackColor = System.Drawing.SystemColors.Control
		Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label16.Location = New System.Drawing.Point(40, 75)
		Me.Label16.Name = "Label16"
		Me.Label16.Size = New System.Drawing.Size(68, 13)
		Me.Label16.TabIndex = 18
		Me.Label16.Text = "Data Viagem"
		'
		'grCot
		'
		Me.grCot.AllowBigSelection = False
		Me.grCot.AllowUserResizing = VBLibrary.MSFlexGridLib.AllowUserResizeSettings.flexResizeColumns
		Me.grCot.Appearance = VBLibrary.MSFlexGridLib.AppearanceSettings.flexFlat
		Me.grCot.BackColorBkg = System.Drawing.Color.Empty
		Me.grCot.BackColorFixed = System.Drawing.Color.Empty
		Me.grCot.BackColorSel = System.Drawing.Color.Empty
		Me.grCot.BorderStyle = VBLibrary.MSFlexGridLib.BorderStyleSettings.flexBorderNone
		Me.grCot.Cols = 11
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
		Me.grCot.HighLight = VBLibrary.MSFlexGridLib.HighLightSettings.flexHighlightWithFocus
		Me.grCot.Location = New System.Drawing.Point(6, 169)
		Me.grCot.Name = "grCot"
		Me.grCot.Redraw = False
		Me.grCot.SelectionMode = VBLibrary.MSFlexGridLib.SelectionModeSettings.flexSelectionByRow
		Me.grCot.Size = New System.Drawing.Size(765, 193)
		Me.grCot.TabIndex = 16
		Me.grCot.TabStop = False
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
		Me.PL1.TabIndex = 18
		'
		'CRTBAR1
		'
		Me.CRTBAR1.Align = VBLibrary.VBRUN.AlignConstants.vbAlignTop
		Me.CRTBAR1.BackColor = System.Drawing.SystemColors.Control
		Me.CRTBAR1.Dock = System.Windows.Forms.DockStyle.Top
		Me.CRTBAR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CRTBAR1.Location = New System.Drawing.Point(0, 49)
		Me.CRTBAR1.Name = "CRTBAR1"
		Me.CRTBAR1.Size = New System.Drawing.Size(777, 39)
		Me.CRTBAR1.TabIndex = 15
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
		Me.Picture1.Size = New System.Drawing.Size(777, 49)
		Me.Picture1.TabIndex = 12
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
		Me.Label1.Size = New System.Drawing.Size(136, 13)
		Me.Label1.TabIndex = 14
		Me.Label1.Text = "Histórico das Baixadas"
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
		Me.Label2.Size = New System.Drawing.Size(180, 13)
		Me.Label2.TabIndex = 13
		Me.Label2.Text = "Cadastro/Manutenção das Baixadas"
		'
		'CRMATR1
		'
		Me.CRMATR1.BackColor = System.Drawing.SystemColors.Control
		Me.CRMATR1.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.CRMATR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CRMATR1.Location = New System.Drawing.Point(1, 88)
		Me.CRMATR1.MaximumSize = New System.Drawing.Size(694, 98)
		Me.CRMATR1.MinimumSize = New System.Drawing.Size(414, 76)
		Me.CRMATR1.Name = "CRMATR1"
		Me.CRMATR1.ScaleMode = VBLibrary.VBRUN.ScaleModeConstants.vbPixels
		Me.CRMATR1.Size = New System.Drawing.Size(694, 76)
		Me.CRMATR1.TabIndex = 0
		'
		'f77BaixadaHist
		'
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
		Me.AutoSize = True
		Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
		Me.BorderStyle = VBLibrary.VBRUN.FormBorderStyleConstants.vbFixedSingle
		Me.ClientSize = New System.Drawing.Size(777, 593)
		Me.Controls.Add(Me.CRTBAR1)
		Me.Controls.Add(Me.Picture1)
		Me.Controls.Add(Me.Frame4)
		Me.Controls.Add(Me.grCot)
		Me.Controls.Add(Me.PL1)
		Me.Controls.Add(Me.CRMATR1)
		Me.HelpContextID = 40114000
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(0, -3)
		Me.MaxButton = False
		Me.MDIChild = True
		Me.MinButton = False
		Me.MinimizeBox = False
		Me.Name = "f77BaixadaHist"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "Histórico das Baixadas"
		Me.Frame4.ResumeLayout(False)
		Me.Frame4.PerformLayout()
		CType(Me.grCot, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.PL1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.Picture1.ResumeLayout(False)
		Me.Picture1.PerformLayout()
		CType(Me.CRMATR1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
	Public WithEvents Frame4 As VBLibrary.VB6Frame
	Public WithEvents TxObservacao As VBLibrary.VB6TextBox
	Public WithEvents CbStatus As VBLibrary.VB6ComboBox
	Public WithEvents TxBaixadas As VBLibrary.VB6TextBox
	Public WithEvents TxCodBenef As VBLibrary.VB6TextBox
    Public WithEvents cmdPList_000 As VBLibrary.VB6CommandButton
	Public WithEvents TxBenef As VBLibrary.VB6TextBox
	Public WithEvents TxValor As VBLibrary.VB6TextBox
	Public WithEvents TxDiasUteis As VBLibrary.VB6TextBox
	Public WithEvents MskDtRetorno As VBLibrary.VB6MaskEdBox
	Public WithEvents MskDtViagem As VBLibrary.VB6MaskEdBox
	Public WithEvents MskDtCadastro As VBLibrary.VB6MaskEdBox
	Public WithEvents MskDtCompensacao As VBLibrary.VB6MaskEdBox
	Public WithEvents MskDtFolga As VBLibrary.VB6MaskEdBox
	Public WithEvents MskDireito As VBLibrary.VB6MaskEdBox
	Public WithEvents Label9 As VBLibrary.VB6Label
	Public WithEvents Label8 As VBLibrary.VB6Label
	Public WithEvents Label6 As VBLibrary.VB6Label
	Public WithEvents Label7 As VBLibrary.VB6Label
	Public WithEvents Label11 As VBLibrary.VB6Label
	Public WithEvents Label3 As VBLibrary.VB6Label
	Public WithEvents Label4 As VBLibrary.VB6Label
	Public WithEvents Label5 As VBLibrary.VB6Label
	Public WithEvents Label13 As VBLibrary.VB6Label
	Public WithEvents Label14 As VBLibrary.VB6Label
	Public WithEvents Label15 As VBLibrary.VB6Label
	Public WithEvents Label16 As VBLibrary.VB6Label
	Public WithEvents grCot As VBLibrary.VB6MSFlexGrid
	Public WithEvents PL1 As CRPLst80.PL
	Public WithEvents CRTBAR1 As CRToolBar80.CRTBAR
	Public WithEvents Picture1 As VBLibrary.VB6PictureBox
	Public WithEvents Label1 As VBLibrary.VB6Label
	Public WithEvents Label2 As VBLibrary.VB6Label
	Public WithEvents CRMATR1 As CRSelMat80.CRMATR
End Class
