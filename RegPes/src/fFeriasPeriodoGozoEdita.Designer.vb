<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fFeriasPeriodoGozoEdita
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponents()
	End Sub
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub InitializeComponents()
		Me.ObjectIsInitializing = True
		InitializeComponent()
		Label10 = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)(New VBLibrary.VB6Label() {Label10_001, Label10_000})
		Me.ObjectIsInitializing = False
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing Then
                If Not components Is Nothing Then
                    components.Dispose()
                End If
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
    Public Label10 As VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)
    '
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fFeriasPeriodoGozoEdita))
        Me.Picture1 = New VBLibrary.VB6PictureBox
        Me.lblTitulo = New VBLibrary.VB6Label
        Me.Label10_001 = New VBLibrary.VB6Label
        Me.chk13Sal = New VBLibrary.VB6CheckBox
        Me.chkAbono = New VBLibrary.VB6CheckBox
        Me.txNroPeriodoGozo = New VBLibrary.VB6TextBox
        Me.txDiasGozados = New VBLibrary.VB6TextBox
        Me.txeDataPagamento = New VBLibrary.VB6MaskEdBox
        Me.txeDataRetorno = New VBLibrary.VB6MaskEdBox
        Me.txeFimUsofruicao = New VBLibrary.VB6MaskEdBox
        Me.txeInicUsoFruicao = New VBLibrary.VB6MaskEdBox
        Me.txeData1 = New VBLibrary.VB6MaskEdBox
        Me.txeData = New VBLibrary.VB6MaskEdBox
        Me.CRTBAR1 = New CRToolBar80.CRTBAR
        Me.Shape2 = New VBLibrary.VB6Shape
        Me.Shape1 = New VBLibrary.VB6Shape
        Me.Label7 = New VBLibrary.VB6Label
        Me.Label5 = New VBLibrary.VB6Label
        Me.Label1 = New VBLibrary.VB6Label
        Me.Label2 = New VBLibrary.VB6Label
        Me.Label3 = New VBLibrary.VB6Label
        Me.Label4 = New VBLibrary.VB6Label
        Me.Label6 = New VBLibrary.VB6Label
        Me.Label8 = New VBLibrary.VB6Label
        Me.Label9 = New VBLibrary.VB6Label
        Me.Label10_000 = New VBLibrary.VB6Label
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Picture1.SuspendLayout()
        CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Shape2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Shape1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.SystemColors.Window
        Me.Picture1.BorderStyle = VBLibrary.VB6BorderStyleConstants.vbFixedSingle 'VB6 BorderStyleConstants fixed single
        Me.Picture1.Controls.Add(Me.lblTitulo)
        Me.Picture1.Controls.Add(Me.Label10_001)
        Me.Picture1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Picture1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(0, 0)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.Size = New System.Drawing.Size(288, 49)
        Me.Picture1.TabIndex = 20
        '
        'lblTitulo
        '
        Me.lblTitulo.AutoSize = True
        Me.lblTitulo.BackColor = System.Drawing.SystemColors.Control
        Me.lblTitulo.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent 'VB6 BackStyleConstants transparent
        Me.lblTitulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitulo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTitulo.Location = New System.Drawing.Point(8, 4)
        Me.lblTitulo.Name = "lblTitulo"
        Me.lblTitulo.Size = New System.Drawing.Size(176, 13)
        Me.lblTitulo.TabIndex = 22
        Me.lblTitulo.Text = "Histórico Períodos de Fruição"
        '
        'Label10_001
        '
        Me.Label10_001.AutoSize = True
        Me.Label10_001.BackColor = System.Drawing.SystemColors.Control
        Me.Label10_001.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent 'VB6 BackStyleConstants transparent
        Me.Label10_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10_001.Location = New System.Drawing.Point(16, 24)
        Me.Label10_001.Name = "Label10_001"
        Me.Label10_001.Size = New System.Drawing.Size(273, 13)
        Me.Label10_001.TabIndex = 21
        Me.Label10_001.Text = "Históricos dos períodos de fruição do período aquisitivo."
        '
        'chk13Sal
        '
        Me.chk13Sal.BackColor = System.Drawing.SystemColors.Control
        Me.chk13Sal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk13Sal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chk13Sal.Location = New System.Drawing.Point(148, 304)
        Me.chk13Sal.Name = "chk13Sal"
        Me.chk13Sal.Size = New System.Drawing.Size(121, 16)
        Me.chk13Sal.TabIndex = 9
        Me.chk13Sal.Text = "Adto. 13o. Salário"
        Me.chk13Sal.UseVisualStyleBackColor = False
        '
        'chkAbono
        '
        Me.chkAbono.BackColor = System.Drawing.SystemColors.Control
        Me.chkAbono.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAbono.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkAbono.Location = New System.Drawing.Point(12, 304)
        Me.chkAbono.Name = "chkAbono"
        Me.chkAbono.Size = New System.Drawing.Size(121, 16)
        Me.chkAbono.TabIndex = 8
        Me.chkAbono.Text = "Abono Pecuniário"
        Me.chkAbono.UseVisualStyleBackColor = False
        '
        'txNroPeriodoGozo
        '
        Me.txNroPeriodoGozo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txNroPeriodoGozo.Location = New System.Drawing.Point(88, 176)
        Me.txNroPeriodoGozo.MaxLength = 2
        Me.txNroPeriodoGozo.Name = "txNroPeriodoGozo"
        Me.txNroPeriodoGozo.Size = New System.Drawing.Size(25, 20)
        Me.txNroPeriodoGozo.TabIndex = 2
        '
        'txDiasGozados
        '
        Me.txDiasGozados.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txDiasGozados.Location = New System.Drawing.Point(180, 272)
        Me.txDiasGozados.MaxLength = 3
        Me.txDiasGozados.Name = "txDiasGozados"
        Me.txDiasGozados.Size = New System.Drawing.Size(81, 20)
        Me.txDiasGozados.TabIndex = 7
        '
        'txeDataPagamento
        '
        Me.txeDataPagamento.AllowPromptAsInput = False
        Me.txeDataPagamento.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
        Me.txeDataPagamento.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeDataPagamento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeDataPagamento.HidePromptOnLeave = True
        Me.txeDataPagamento.Location = New System.Drawing.Point(180, 248)
        Me.txeDataPagamento.Name = "txeDataPagamento"
        Me.txeDataPagamento.ResetOnPrompt = False
        Me.txeDataPagamento.ResetOnSpace = False
        Me.txeDataPagamento.Size = New System.Drawing.Size(81, 20)
        Me.txeDataPagamento.TabIndex = 6
        Me.txeDataPagamento.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        '
        'txeDataRetorno
        '
        Me.txeDataRetorno.AllowPromptAsInput = False
        Me.txeDataRetorno.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
        Me.txeDataRetorno.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeDataRetorno.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeDataRetorno.HidePromptOnLeave = True
        Me.txeDataRetorno.Location = New System.Drawing.Point(180, 224)
        Me.txeDataRetorno.Name = "txeDataRetorno"
        Me.txeDataRetorno.ResetOnPrompt = False
        Me.txeDataRetorno.ResetOnSpace = False
        Me.txeDataRetorno.Size = New System.Drawing.Size(81, 20)
        Me.txeDataRetorno.TabIndex = 5
        Me.txeDataRetorno.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        '
        'txeFimUsofruicao
        '
        Me.txeFimUsofruicao.AllowPromptAsInput = False
        Me.txeFimUsofruicao.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
        Me.txeFimUsofruicao.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeFimUsofruicao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeFimUsofruicao.HidePromptOnLeave = True
        Me.txeFimUsofruicao.Location = New System.Drawing.Point(180, 200)
        Me.txeFimUsofruicao.Name = "txeFimUsofruicao"
        Me.txeFimUsofruicao.ResetOnPrompt = False
        Me.txeFimUsofruicao.ResetOnSpace = False
        Me.txeFimUsofruicao.Size = New System.Drawing.Size(81, 20)
        Me.txeFimUsofruicao.TabIndex = 4
        Me.txeFimUsofruicao.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        '
        'txeInicUsoFruicao
        '
        Me.txeInicUsoFruicao.AllowPromptAsInput = False
        Me.txeInicUsoFruicao.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
        Me.txeInicUsoFruicao.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeInicUsoFruicao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeInicUsoFruicao.HidePromptOnLeave = True
        Me.txeInicUsoFruicao.Location = New System.Drawing.Point(180, 176)
        Me.txeInicUsoFruicao.Name = "txeInicUsoFruicao"
        Me.txeInicUsoFruicao.ResetOnPrompt = False
        Me.txeInicUsoFruicao.ResetOnSpace = False
        Me.txeInicUsoFruicao.Size = New System.Drawing.Size(81, 20)
        Me.txeInicUsoFruicao.TabIndex = 3
        Me.txeInicUsoFruicao.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        '
        'txeData1
        '
        Me.txeData1.AllowPromptAsInput = False
        Me.txeData1.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
        Me.txeData1.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeData1.Enabled = False
        Me.txeData1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeData1.HidePromptOnLeave = True
        Me.txeData1.Location = New System.Drawing.Point(176, 112)
        Me.txeData1.Name = "txeData1"
        Me.txeData1.ResetOnPrompt = False
        Me.txeData1.ResetOnSpace = False
        Me.txeData1.Size = New System.Drawing.Size(81, 20)
        Me.txeData1.TabIndex = 1
        Me.txeData1.TabStop = False
        Me.txeData1.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        '
        'txeData
        '
        Me.txeData.AllowPromptAsInput = False
        Me.txeData.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
        Me.txeData.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeData.Enabled = False
        Me.txeData.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeData.HidePromptOnLeave = True
        Me.txeData.Location = New System.Drawing.Point(60, 112)
        Me.txeData.Name = "txeData"
        Me.txeData.ResetOnPrompt = False
        Me.txeData.ResetOnSpace = False
        Me.txeData.Size = New System.Drawing.Size(81, 20)
        Me.txeData.TabIndex = 0
        Me.txeData.TabStop = False
        Me.txeData.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        '
        'CRTBAR1
        '
        Me.CRTBAR1.Align = VBLibrary.VBRUN.AlignConstants.vbAlignTop 'VB6 align top
        Me.CRTBAR1.AutoRedraw = True
        Me.CRTBAR1.BackColor = System.Drawing.SystemColors.Control
        Me.CRTBAR1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CRTBAR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRTBAR1.Location = New System.Drawing.Point(0, 49)
        Me.CRTBAR1.Name = "CRTBAR1"
        Me.CRTBAR1.Size = New System.Drawing.Size(288, 39)
        Me.CRTBAR1.TabIndex = 23
        '
        'Shape2
        '
        Me.Shape2.Container = Me 'VB6 container
        Me.Shape2.Height = 2235.0!
        Me.Shape2.Left = 60.0!
        Me.Shape2.Name = "Shape2"
        Me.Shape2.Name6 = "Shape2"
        Me.Shape2.ParentForm = Me 'VB6 parent
        Me.Shape2.Top = 2220.0!
        Me.Shape2.Width = 4155.0!
        '
        'Shape1
        '
        Me.Shape1.Container = Me 'VB6 container
        Me.Shape1.Height = 855.0!
        Me.Shape1.Left = 60.0!
        Me.Shape1.Name = "Shape1"
        Me.Shape1.Name6 = "Shape1"
        Me.Shape1.ParentForm = Me 'VB6 parent
        Me.Shape1.Top = 1320.0!
        Me.Shape1.Width = 4155.0!
        '
        'Label7
        '
        Me.Label7.Appearance = VBLibrary.VB6AppearanceConstants.vbFlat 'VB6 Appearance enumeration
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.SystemColors.Window
        Me.Label7.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent 'VB6 BackStyleConstants transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Blue
        Me.Label7.Location = New System.Drawing.Point(8, 92)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(96, 13)
        Me.Label7.TabIndex = 19
        Me.Label7.Text = " Período Aquisitivo"
        '
        'Label5
        '
        Me.Label5.Appearance = VBLibrary.VB6AppearanceConstants.vbFlat 'VB6 Appearance enumeration
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.SystemColors.Window
        Me.Label5.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent 'VB6 BackStyleConstants transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label5.Location = New System.Drawing.Point(146, 115)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(26, 13)
        Me.Label5.TabIndex = 18
        Me.Label5.Text = "Fim "
        '
        'Label1
        '
        Me.Label1.Appearance = VBLibrary.VB6AppearanceConstants.vbFlat 'VB6 Appearance enumeration
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Window
        Me.Label1.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent 'VB6 BackStyleConstants transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label1.Location = New System.Drawing.Point(16, 179)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(68, 13)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "Nro. Período"
        '
        'Label2
        '
        Me.Label2.Appearance = VBLibrary.VB6AppearanceConstants.vbFlat 'VB6 Appearance enumeration
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.Window
        Me.Label2.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent 'VB6 BackStyleConstants transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label2.Location = New System.Drawing.Point(139, 179)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(37, 13)
        Me.Label2.TabIndex = 16
        Me.Label2.Text = "Início "
        '
        'Label3
        '
        Me.Label3.Appearance = VBLibrary.VB6AppearanceConstants.vbFlat 'VB6 Appearance enumeration
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.SystemColors.Window
        Me.Label3.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent 'VB6 BackStyleConstants transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label3.Location = New System.Drawing.Point(153, 204)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(23, 13)
        Me.Label3.TabIndex = 15
        Me.Label3.Text = "Fim"
        '
        'Label4
        '
        Me.Label4.Appearance = VBLibrary.VB6AppearanceConstants.vbFlat 'VB6 Appearance enumeration
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.SystemColors.Window
        Me.Label4.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent 'VB6 BackStyleConstants transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label4.Location = New System.Drawing.Point(105, 227)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(71, 13)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "Data Retorno"
        '
        'Label6
        '
        Me.Label6.Appearance = VBLibrary.VB6AppearanceConstants.vbFlat 'VB6 Appearance enumeration
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.SystemColors.Window
        Me.Label6.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent 'VB6 BackStyleConstants transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label6.Location = New System.Drawing.Point(89, 251)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(87, 13)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "Data Pagamento"
        '
        'Label8
        '
        Me.Label8.Appearance = VBLibrary.VB6AppearanceConstants.vbFlat 'VB6 Appearance enumeration
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.SystemColors.Window
        Me.Label8.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent 'VB6 BackStyleConstants transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label8.Location = New System.Drawing.Point(103, 275)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(73, 13)
        Me.Label8.TabIndex = 12
        Me.Label8.Text = "Dias Gozados"
        '
        'Label9
        '
        Me.Label9.Appearance = VBLibrary.VB6AppearanceConstants.vbFlat 'VB6 Appearance enumeration
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.SystemColors.Window
        Me.Label9.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent 'VB6 BackStyleConstants transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label9.Location = New System.Drawing.Point(22, 115)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(34, 13)
        Me.Label9.TabIndex = 11
        Me.Label9.Text = "Início"
        '
        'Label10_000
        '
        Me.Label10_000.Appearance = VBLibrary.VB6AppearanceConstants.vbFlat 'VB6 Appearance enumeration
        Me.Label10_000.AutoSize = True
        Me.Label10_000.BackColor = System.Drawing.SystemColors.Window
        Me.Label10_000.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent 'VB6 BackStyleConstants transparent
        Me.Label10_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10_000.ForeColor = System.Drawing.Color.Blue
        Me.Label10_000.Location = New System.Drawing.Point(8, 156)
        Me.Label10_000.Name = "Label10_000"
        Me.Label10_000.Size = New System.Drawing.Size(112, 13)
        Me.Label10_000.TabIndex = 10
        Me.Label10_000.Text = "Período de usufruição"
        '
        'fFeriasPeriodoGozoEdita
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BorderStyle = VBLibrary.VBRUN.FormBorderStyleConstants.vbFixedSingle 'VB6 BorderStyleConstants fixed single
        Me.ClientSize = New System.Drawing.Size(288, 326)
        Me.ControlBox = False
        Me.Controls.Add(Me.CRTBAR1)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.chk13Sal)
        Me.Controls.Add(Me.chkAbono)
        Me.Controls.Add(Me.txNroPeriodoGozo)
        Me.Controls.Add(Me.txDiasGozados)
        Me.Controls.Add(Me.txeDataPagamento)
        Me.Controls.Add(Me.txeDataRetorno)
        Me.Controls.Add(Me.txeFimUsofruicao)
        Me.Controls.Add(Me.txeInicUsoFruicao)
        Me.Controls.Add(Me.txeData1)
        Me.Controls.Add(Me.txeData)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label10_000)
        Me.HelpContextID = 40204210
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(103, 71)
        Me.MaxButton = False
        Me.MinButton = False
        Me.MinimizeBox = False
        Me.Name = "fFeriasPeriodoGozoEdita"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Form3"
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Picture1.ResumeLayout(False)
        Me.Picture1.PerformLayout()
        CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Shape2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Shape1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents Picture1 As VBLibrary.VB6PictureBox
    Public WithEvents lblTitulo As VBLibrary.VB6Label
    Public WithEvents Label10_001 As VBLibrary.VB6Label
    Public WithEvents chk13Sal As VBLibrary.VB6CheckBox
    Public WithEvents chkAbono As VBLibrary.VB6CheckBox
    Public WithEvents txNroPeriodoGozo As VBLibrary.VB6TextBox
    Public WithEvents txDiasGozados As VBLibrary.VB6TextBox
    Public WithEvents txeDataPagamento As VBLibrary.VB6MaskEdBox
    Public WithEvents txeDataRetorno As VBLibrary.VB6MaskEdBox
    Public WithEvents txeFimUsofruicao As VBLibrary.VB6MaskEdBox
    Public WithEvents txeInicUsoFruicao As VBLibrary.VB6MaskEdBox
    Public WithEvents txeData1 As VBLibrary.VB6MaskEdBox
    Public WithEvents txeData As VBLibrary.VB6MaskEdBox
    Public WithEvents CRTBAR1 As CRToolBar80.CRTBAR
    Public WithEvents Shape2 As VBLibrary.VB6Shape
    Public WithEvents Shape1 As VBLibrary.VB6Shape
    Public WithEvents Label7 As VBLibrary.VB6Label
    Public WithEvents Label5 As VBLibrary.VB6Label
    Public WithEvents Label1 As VBLibrary.VB6Label
    Public WithEvents Label2 As VBLibrary.VB6Label
    Public WithEvents Label3 As VBLibrary.VB6Label
    Public WithEvents Label4 As VBLibrary.VB6Label
    Public WithEvents Label6 As VBLibrary.VB6Label
    Public WithEvents Label8 As VBLibrary.VB6Label
    Public WithEvents Label9 As VBLibrary.VB6Label
    Public WithEvents Label10_000 As VBLibrary.VB6Label
#End Region
End Class
