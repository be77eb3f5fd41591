<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f77EdTipoAfastamento
#Region "Windows Form Designer generated code "
	Private components As System.ComponentModel.IContainer
	Public cmdPlstPr As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)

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

	Public WithEvents txCodRetHomologNet As VBLibrary.VB6TextBox
	Public WithEvents txCodHomologNet As VBLibrary.VB6TextBox
	Public WithEvents Picture1 As VBLibrary.VB6PictureBox
	Public WithEvents Label1 As VBLibrary.VB6Label
	Public WithEvents Label5 As VBLibrary.VB6Label
	Public WithEvents cmdPlstPr_003 As VBLibrary.VB6CommandButton
	Public WithEvents txRetCodFGTS As VBLibrary.VB6TextBox
	Public WithEvents txCodFGTS As VBLibrary.VB6TextBox
	Public WithEvents cmdPlstPr_001 As VBLibrary.VB6CommandButton
	Public WithEvents txCodRsRAIS As VBLibrary.VB6TextBox
	Public WithEvents cmdPlstPr_002 As VBLibrary.VB6CommandButton
	Public WithEvents chkAfetaRais As VBLibrary.VB6CheckBox
	Public WithEvents chkAfeta13Sal As VBLibrary.VB6CheckBox
	Public WithEvents chkAfetaFerias As VBLibrary.VB6CheckBox
	Public WithEvents txTipMovim As VBLibrary.VB6TextBox
	Public WithEvents txDenominacao As VBLibrary.VB6TextBox
	Public WithEvents PL1 As CRPLst80.PL
	Public WithEvents CRTBAR1 As CRToolBar80.CRTBAR
	Public WithEvents Label12 As VBLibrary.VB6Label
	Public WithEvents Label11 As VBLibrary.VB6Label
	Public WithEvents Label8 As VBLibrary.VB6Label
	Public WithEvents Label10 As VBLibrary.VB6Label
	Public WithEvents Label9 As VBLibrary.VB6Label
	Public WithEvents Label4 As VBLibrary.VB6Label
	Public WithEvents Label3 As VBLibrary.VB6Label
	Public WithEvents Label2 As VBLibrary.VB6Label
	Public WithEvents lblRetFGTS As VBLibrary.VB6Label
	Public WithEvents lblFGTS As VBLibrary.VB6Label
	Public WithEvents lblCodFGTS As VBLibrary.VB6Label
	Public WithEvents lblRsRAIS As VBLibrary.VB6Label
	Public WithEvents lblCodRsRAIS As VBLibrary.VB6Label
	Public WithEvents Label7 As VBLibrary.VB6Label
	Public WithEvents Label6 As VBLibrary.VB6Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f77EdTipoAfastamento))
		Me.txCodRetHomologNet = New VBLibrary.VB6TextBox()
		Me.txCodHomologNet = New VBLibrary.VB6TextBox()
		Me.Picture1 = New VBLibrary.VB6PictureBox()
		Me.Label5 = New VBLibrary.VB6Label()
		Me.Label1 = New VBLibrary.VB6Label()
		Me.cmdPlstPr_003 = New VBLibrary.VB6CommandButton()
		Me.txRetCodFGTS = New VBLibrary.VB6TextBox()
		Me.txCodFGTS = New VBLibrary.VB6TextBox()
		Me.cmdPlstPr_001 = New VBLibrary.VB6CommandButton()
		Me.txCodRsRAIS = New VBLibrary.VB6TextBox()
		Me.cmdPlstPr_002 = New VBLibrary.VB6CommandButton()
		Me.chkAfetaRais = New VBLibrary.VB6CheckBox()
		Me.chkAfeta13Sal = New VBLibrary.VB6CheckBox()
		Me.chkAfetaFerias = New VBLibrary.VB6CheckBox()
		Me.txTipMovim = New VBLibrary.VB6TextBox()
		Me.txDenominacao = New VBLibrary.VB6TextBox()
		Me.PL1 = New CRPLst80.PL()
		Me.CRTBAR1 = New CRToolBar80.CRTBAR()
		Me.Label12 = New VBLibrary.VB6Label()
		Me.Label11 = New VBLibrary.VB6Label()
		Me.Label8 = New VBLibrary.VB6Label()
		Me.Label10 = New VBLibrary.VB6Label()
		Me.Label9 = New VBLibrary.VB6Label()
		Me.Label4 = New VBLibrary.VB6Label()
		Me.Label3 = New VBLibrary.VB6Label()
		Me.Label2 = New VBLibrary.VB6Label()
		Me.lblRetFGTS = New VBLibrary.VB6Label()
		Me.lblFGTS = New VBLibrary.VB6Label()
		Me.lblCodFGTS = New VBLibrary.VB6Label()
		Me.lblRsRAIS = New VBLibrary.VB6Label()
		Me.lblCodRsRAIS = New VBLibrary.VB6Label()
		Me.Label7 = New VBLibrary.VB6Label()
		Me.Label6 = New VBLibrary.VB6Label()
		CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.Picture1.SuspendLayout()
		CType(Me.PL1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'txCodRetHomologNet
		'
		Me.txCodRetHomologNet.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCodRetHomologNet.Location = New System.Drawing.Point(94, 372)
		Me.txCodRetHomologNet.MaxLength = 3
		Me.txCodRetHomologNet.Name = "txCodRetHomologNet"
		Me.txCodRetHomologNet.Size = New System.Drawing.Size(61, 20)
		Me.txCodRetHomologNet.TabIndex = 11
		'
		'txCodHomologNet
		'
		Me.txCodHomologNet.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCodHomologNet.Location = New System.Drawing.Point(94, 304)
		Me.txCodHomologNet.MaxLength = 3
		Me.txCodHomologNet.Name = "txCodHomologNet"
		Me.txCodHomologNet.Size = New System.Drawing.Size(57, 20)
		Me.txCodHomologNet.TabIndex = 9
		'
		'Picture1
		'
		Me.Picture1.AutoRedraw = True
		Me.Picture1.AutoSize = True
		Me.Picture1.BackColor = System.Drawing.SystemColors.Window
		Me.Picture1.BorderStyle = VBLibrary.VB6BorderStyleConstants.FixedSingle
		Me.Picture1.Controls.Add(Me.Label5)
		Me.Picture1.Controls.Add(Me.Label1)
		Me.Picture1.Dock = System.Windows.Forms.DockStyle.Top
		Me.Picture1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture1.Location = New System.Drawing.Point(0, 0)
		Me.Picture1.Name = "Picture1"
		Me.Picture1.Size = New System.Drawing.Size(376, 49)
		Me.Picture1.TabIndex = 23
		'
		'Label5
		'
		Me.Label5.AutoSize = True
		Me.Label5.BackColor = System.Drawing.SystemColors.Control
		Me.Label5.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
		Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label5.Location = New System.Drawing.Point(8, 4)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(130, 13)
		Me.Label5.TabIndex = 24
		Me.Label5.Text = "Tipos de Afastamento"
		'
		'Label1
		'
		Me.Label1.AutoSize = True
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
		Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(24, 24)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(250, 13)
		Me.Label1.TabIndex = 25
		Me.Label1.Text = "Manutenção do cadastro de tipos de afastamentos."
		'
		'cmdPlstPr_003
		'
		Me.cmdPlstPr_003.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPlstPr_003.DisabledPicture = CType(resources.GetObject("cmdPlstPr_003.DisabledPicture"), System.Drawing.Image)
		Me.cmdPlstPr_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPlstPr_003.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPlstPr_003.Location = New System.Drawing.Point(158, 347)
		Me.cmdPlstPr_003.Name = "cmdPlstPr_003"
		Me.cmdPlstPr_003.Picture = CType(resources.GetObject("cmdPlstPr_003.Picture"), System.Drawing.Image)
		Me.cmdPlstPr_003.Size = New System.Drawing.Size(24, 22)
		Me.cmdPlstPr_003.TabIndex = 18
		Me.cmdPlstPr_003.Text = "..."
		Me.cmdPlstPr_003.UseVisualStyleBackColor = False
		'
		'txRetCodFGTS
		'
		Me.txRetCodFGTS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txRetCodFGTS.Location = New System.Drawing.Point(94, 348)
		Me.txRetCodFGTS.MaxLength = 2
		Me.txRetCodFGTS.Name = "txRetCodFGTS"
		Me.txRetCodFGTS.Size = New System.Drawing.Size(61, 20)
		Me.txRetCodFGTS.TabIndex = 10
		'
		'txCodFGTS
		'
		Me.txCodFGTS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCodFGTS.Location = New System.Drawing.Point(94, 256)
		Me.txCodFGTS.MaxLength = 2
		Me.txCodFGTS.Name = "txCodFGTS"
		Me.txCodFGTS.Size = New System.Drawing.Size(57, 20)
		Me.txCodFGTS.TabIndex = 7
		'
		'cmdPlstPr_001
		'
		Me.cmdPlstPr_001.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPlstPr_001.DisabledPicture = CType(resources.GetObject("cmdPlstPr_001.DisabledPicture"), System.Drawing.Image)
		Me.cmdPlstPr_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPlstPr_001.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPlstPr_001.Location = New System.Drawing.Point(154, 255)
		Me.cmdPlstPr_001.Name = "cmdPlstPr_001"
		Me.cmdPlstPr_001.Picture = CType(resources.GetObject("cmdPlstPr_001.Picture"), System.Drawing.Image)
		Me.cmdPlstPr_001.Size = New System.Drawing.Size(24, 22)
		Me.cmdPlstPr_001.TabIndex = 13
		Me.cmdPlstPr_001.Text = "..."
		Me.cmdPlstPr_001.UseVisualStyleBackColor = False
		'
		'txCodRsRAIS
		'
		Me.txCodRsRAIS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCodRsRAIS.Location = New System.Drawing.Point(94, 280)
		Me.txCodRsRAIS.MaxLength = 2
		Me.txCodRsRAIS.Name = "txCodRsRAIS"
		Me.txCodRsRAIS.Size = New System.Drawing.Size(57, 20)
		Me.txCodRsRAIS.TabIndex = 8
		'
		'cmdPlstPr_002
		'
		Me.cmdPlstPr_002.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPlstPr_002.DisabledPicture = CType(resources.GetObject("cmdPlstPr_002.DisabledPicture"), System.Drawing.Image)
		Me.cmdPlstPr_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPlstPr_002.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPlstPr_002.Location = New System.Drawing.Point(154, 279)
		Me.cmdPlstPr_002.Name = "cmdPlstPr_002"
		Me.cmdPlstPr_002.Picture = CType(resources.GetObject("cmdPlstPr_002.Picture"), System.Drawing.Image)
		Me.cmdPlstPr_002.Size = New System.Drawing.Size(24, 22)
		Me.cmdPlstPr_002.TabIndex = 12
		Me.cmdPlstPr_002.Text = "..."
		Me.cmdPlstPr_002.UseVisualStyleBackColor = False
		'
		'chkAfetaRais
		'
		Me.chkAfetaRais.BackColor = System.Drawing.SystemColors.Control
		Me.chkAfetaRais.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkAfetaRais.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkAfetaRais.Location = New System.Drawing.Point(16, 212)
		Me.chkAfetaRais.Name = "chkAfetaRais"
		Me.chkAfetaRais.Size = New System.Drawing.Size(159, 17)
		Me.chkAfetaRais.TabIndex = 6
		Me.chkAfetaRais.Text = "Afeta RAIS"
		Me.chkAfetaRais.UseVisualStyleBackColor = False
		'
		'chkAfeta13Sal
		'
		Me.chkAfeta13Sal.BackColor = System.Drawing.SystemColors.Control
		Me.chkAfeta13Sal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkAfeta13Sal.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkAfeta13Sal.Location = New System.Drawing.Point(16, 192)
		Me.chkAfeta13Sal.Name = "chkAfeta13Sal"
		Me.chkAfeta13Sal.Size = New System.Drawing.Size(198, 17)
		Me.chkAfeta13Sal.TabIndex = 5
		Me.chkAfeta13Sal.Text = "Afeta direito ao 13 Salário"
		Me.chkAfeta13Sal.UseVisualStyleBackColor = False
		'
		'chkAfetaFerias
		'
		Me.chkAfetaFerias.BackColor = System.Drawing.SystemColors.Control
		Me.chkAfetaFerias.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkAfetaFerias.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkAfetaFerias.Location = New System.Drawing.Point(16, 168)
		Me.chkAfetaFerias.Name = "chkAfetaFerias"
		Me.chkAfetaFerias.Size = New System.Drawing.Size(191, 19)
		Me.chkAfetaFerias.TabIndex = 4
		Me.chkAfetaFerias.Text = "Afeta o direito de Férias"
		Me.chkAfetaFerias.UseVisualStyleBackColor = False
		'
		'txTipMovim
		'
		Me.txTipMovim.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txTipMovim.Location = New System.Drawing.Point(16, 104)
		Me.txTipMovim.MaxLength = 2
		Me.txTipMovim.Name = "txTipMovim"
		Me.txTipMovim.Size = New System.Drawing.Size(81, 20)
		Me.txTipMovim.TabIndex = 0
		'
		'txDenominacao
		'
		Me.txDenominacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txDenominacao.Location = New System.Drawing.Point(16, 144)
		Me.txDenominacao.MaxLength = 30
		Me.txDenominacao.Name = "txDenominacao"
		Me.txDenominacao.Size = New System.Drawing.Size(345, 20)
		Me.txDenominacao.TabIndex = 1
		'
		'PL1
		'
		Me.PL1.BackColor = System.Drawing.SystemColors.Control
		Me.PL1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PL1.InvisibleAtRuntime = True
		Me.PL1.KeyPreview = True
		Me.PL1.Location = New System.Drawing.Point(304, 120)
		Me.PL1.Name = "PL1"
		Me.PL1.Size = New System.Drawing.Size(22, 22)
		Me.PL1.TabIndex = 24
		'
		'CRTBAR1
		'
		Me.CRTBAR1.Align = VBLibrary.VBRUN.AlignConstants.vbAlignTop
		Me.CRTBAR1.BackColor = System.Drawing.SystemColors.Control
		Me.CRTBAR1.Dock = System.Windows.Forms.DockStyle.Top
		Me.CRTBAR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CRTBAR1.Location = New System.Drawing.Point(0, 49)
		Me.CRTBAR1.Name = "CRTBAR1"
		Me.CRTBAR1.Size = New System.Drawing.Size(376, 39)
		Me.CRTBAR1.TabIndex = 26
		'
		'Label12
		'
		Me.Label12.BackColor = System.Drawing.SystemColors.Control
		Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label12.ForeColor = System.Drawing.Color.Blue
		Me.Label12.Location = New System.Drawing.Point(5, 397)
		Me.Label12.Name = "Label12"
		Me.Label12.Size = New System.Drawing.Size(368, 35)
		Me.Label12.TabIndex = 31
		Me.Label12.Text = "Caso não esteja preenchido o campo Código HomologNet é utilizado o campo Código F" & _
			"GTS na geração do HomologNet."
		'
		'Label11
		'
		Me.Label11.BackColor = System.Drawing.SystemColors.Control
		Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label11.ForeColor = System.Drawing.Color.Blue
		Me.Label11.Location = New System.Drawing.Point(159, 376)
		Me.Label11.Name = "Label11"
		Me.Label11.Size = New System.Drawing.Size(193, 13)
		Me.Label11.TabIndex = 30
		Me.Label11.Text = "Código de movimentação Homolognet."
		'
		'Label8
		'
		Me.Label8.BackColor = System.Drawing.SystemColors.Control
		Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label8.ForeColor = System.Drawing.Color.Blue
		Me.Label8.Location = New System.Drawing.Point(158, 308)
		Me.Label8.Name = "Label8"
		Me.Label8.Size = New System.Drawing.Size(193, 13)
		Me.Label8.TabIndex = 29
		Me.Label8.Text = "Código de movimentação Homolognet."
		'
		'Label10
		'
		Me.Label10.AutoSize = True
		Me.Label10.BackColor = System.Drawing.SystemColors.Control
		Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label10.Location = New System.Drawing.Point(2, 375)
		Me.Label10.Name = "Label10"
		Me.Label10.Size = New System.Drawing.Size(88, 13)
		Me.Label10.TabIndex = 28
		Me.Label10.Text = "Cód.HomologNet"
		'
		'Label9
		'
		Me.Label9.AutoSize = True
		Me.Label9.BackColor = System.Drawing.SystemColors.Control
		Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label9.Location = New System.Drawing.Point(2, 307)
		Me.Label9.Name = "Label9"
		Me.Label9.Size = New System.Drawing.Size(88, 13)
		Me.Label9.TabIndex = 27
		Me.Label9.Text = "Cód.HomologNet"
		'
		'Label4
		'
		Me.Label4.AutoSize = True
		Me.Label4.BackColor = System.Drawing.SystemColors.Control
		Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.Location = New System.Drawing.Point(1, 331)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(138, 13)
		Me.Label4.TabIndex = 22
		Me.Label4.Text = "Cód. Afastamento (Retorno)"
		'
		'Label3
		'
		Me.Label3.AutoSize = True
		Me.Label3.BackColor = System.Drawing.SystemColors.Control
		Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(16, 236)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(129, 13)
		Me.Label3.TabIndex = 21
		Me.Label3.Text = "Cód. Afastamento (Saída)"
		'
		'Label2
		'
		Me.Label2.AutoSize = True
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(30, 351)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(60, 13)
		Me.Label2.TabIndex = 20
		Me.Label2.Text = "Cód. FGTS"
		'
		'lblRetFGTS
		'
		Me.lblRetFGTS.BackColor = System.Drawing.SystemColors.Control
		Me.lblRetFGTS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblRetFGTS.ForeColor = System.Drawing.Color.Blue
		Me.lblRetFGTS.Location = New System.Drawing.Point(185, 352)
		Me.lblRetFGTS.Name = "lblRetFGTS"
		Me.lblRetFGTS.Size = New System.Drawing.Size(189, 13)
		Me.lblRetFGTS.TabIndex = 19
		Me.lblRetFGTS.Text = "lblRetFGTS"
		'
		'lblFGTS
		'
		Me.lblFGTS.BackColor = System.Drawing.SystemColors.Control
		Me.lblFGTS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblFGTS.ForeColor = System.Drawing.Color.Blue
		Me.lblFGTS.Location = New System.Drawing.Point(180, 260)
		Me.lblFGTS.Name = "lblFGTS"
		Me.lblFGTS.Size = New System.Drawing.Size(193, 13)
		Me.lblFGTS.TabIndex = 17
		Me.lblFGTS.Text = "lblFGTS"
		'
		'lblCodFGTS
		'
		Me.lblCodFGTS.AutoSize = True
		Me.lblCodFGTS.BackColor = System.Drawing.SystemColors.Control
		Me.lblCodFGTS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblCodFGTS.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblCodFGTS.Location = New System.Drawing.Point(30, 259)
		Me.lblCodFGTS.Name = "lblCodFGTS"
		Me.lblCodFGTS.Size = New System.Drawing.Size(60, 13)
		Me.lblCodFGTS.TabIndex = 16
		Me.lblCodFGTS.Text = "Cód. FGTS"
		'
		'lblRsRAIS
		'
		Me.lblRsRAIS.BackColor = System.Drawing.SystemColors.Control
		Me.lblRsRAIS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblRsRAIS.ForeColor = System.Drawing.Color.Blue
		Me.lblRsRAIS.Location = New System.Drawing.Point(180, 284)
		Me.lblRsRAIS.Name = "lblRsRAIS"
		Me.lblRsRAIS.Size = New System.Drawing.Size(193, 13)
		Me.lblRsRAIS.TabIndex = 15
		Me.lblRsRAIS.Text = "lblRsRAIS"
		'
		'lblCodRsRAIS
		'
		Me.lblCodRsRAIS.AutoSize = True
		Me.lblCodRsRAIS.BackColor = System.Drawing.SystemColors.Control
		Me.lblCodRsRAIS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblCodRsRAIS.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblCodRsRAIS.Location = New System.Drawing.Point(33, 283)
		Me.lblCodRsRAIS.Name = "lblCodRsRAIS"
		Me.lblCodRsRAIS.Size = New System.Drawing.Size(57, 13)
		Me.lblCodRsRAIS.TabIndex = 14
		Me.lblCodRsRAIS.Text = "Cód. RAIS"
		'
		'Label7
		'
		Me.Label7.Appearance = VBLibrary.VB6AppearanceConstants.vbFlat
		Me.Label7.AutoSize = True
		Me.Label7.BackColor = System.Drawing.SystemColors.Window
		Me.Label7.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
		Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label7.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label7.Location = New System.Drawing.Point(10, 128)
		Me.Label7.Name = "Label7"
		Me.Label7.Size = New System.Drawing.Size(73, 13)
		Me.Label7.TabIndex = 3
		Me.Label7.Text = "Denominação"
		'
		'Label6
		'
		Me.Label6.Appearance = VBLibrary.VB6AppearanceConstants.vbFlat
		Me.Label6.AutoSize = True
		Me.Label6.BackColor = System.Drawing.SystemColors.Window
		Me.Label6.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
		Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label6.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label6.Location = New System.Drawing.Point(10, 88)
		Me.Label6.Name = "Label6"
		Me.Label6.Size = New System.Drawing.Size(90, 13)
		Me.Label6.TabIndex = 2
		Me.Label6.Text = "Tipo Afastamento"
		'
		'f77EdTipoAfastamento
		'
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
		Me.AutoSize = True
		Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
		Me.BorderStyle = VBLibrary.VBRUN.FormBorderStyleConstants.vbFixedSingle
		Me.ClientSize = New System.Drawing.Size(376, 436)
		Me.ControlBox = False
		Me.Controls.Add(Me.txDenominacao)
		Me.Controls.Add(Me.txTipMovim)
		Me.Controls.Add(Me.CRTBAR1)
		Me.Controls.Add(Me.Picture1)
		Me.Controls.Add(Me.txCodRetHomologNet)
		Me.Controls.Add(Me.txCodHomologNet)
		Me.Controls.Add(Me.cmdPlstPr_003)
		Me.Controls.Add(Me.txRetCodFGTS)
		Me.Controls.Add(Me.txCodFGTS)
		Me.Controls.Add(Me.cmdPlstPr_001)
		Me.Controls.Add(Me.txCodRsRAIS)
		Me.Controls.Add(Me.cmdPlstPr_002)
		Me.Controls.Add(Me.chkAfetaRais)
		Me.Controls.Add(Me.chkAfeta13Sal)
		Me.Controls.Add(Me.chkAfetaFerias)
		Me.Controls.Add(Me.PL1)
		Me.Controls.Add(Me.Label12)
		Me.Controls.Add(Me.Label11)
		Me.Controls.Add(Me.Label8)
		Me.Controls.Add(Me.Label10)
		Me.Controls.Add(Me.Label9)
		Me.Controls.Add(Me.Label4)
		Me.Controls.Add(Me.Label3)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.lblRetFGTS)
		Me.Controls.Add(Me.lblFGTS)
		Me.Controls.Add(Me.lblCodFGTS)
		Me.Controls.Add(Me.lblRsRAIS)
		Me.Controls.Add(Me.lblCodRsRAIS)
		Me.Controls.Add(Me.Label7)
		Me.Controls.Add(Me.Label6)
		Me.HelpContextID = 40107100
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(84, 108)
		Me.MaxButton = False
		Me.MinButton = False
		Me.MinimizeBox = False
		Me.Name = "f77EdTipoAfastamento"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "Form3"
		CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.Picture1.ResumeLayout(False)
		Me.Picture1.PerformLayout()
		CType(Me.PL1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region
End Class
