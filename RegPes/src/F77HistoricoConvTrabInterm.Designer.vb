Imports VBLibrary

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f77HistoricoConvTrabInterm
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponents()

		AddHandler CRTBAR1.Clicado, AddressOf CRTBAR1_Clicado
	End Sub
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub InitializeComponents()
		MyBase.ObjectIsInitializing = True
		InitializeComponent()
		Me.opIndLocTrab = New VB6ControlArray(Of VB6OptionButton)(New VB6OptionButton() {opIndLocTrab_002, opIndLocTrab_001, opIndLocTrab_000})
		Me.cmdPLst1 = New VB6ControlArray(Of VB6CommandButton)(New VB6CommandButton() {cmdPLst1_005, cmdPLst1_004, cmdPLst1_000, cmdPLst1_001, cmdPLst1_003, cmdPLst1_002})
		MyBase.ObjectIsInitializing = False
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		Try
			If Disposing AndAlso components IsNot Nothing Then
				components.Dispose()
			End If
		Finally
			MyBase.Dispose(Disposing)
		End Try
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public WithEvents frEdicao As VB6Frame
	Public WithEvents chkHabilitado As VB6CheckBox
	Public WithEvents frIndLocTrab As VB6Frame
	Public WithEvents opIndLocTrab_002 As VB6OptionButton
	Public WithEvents opIndLocTrab_001 As VB6OptionButton
	Public WithEvents opIndLocTrab_000 As VB6OptionButton
	Public WithEvents frLocalTrabalho As VB6Frame
	Public WithEvents cmdPLst1_005 As VB6CommandButton
	Public WithEvents cmdPLst1_004 As VB6CommandButton
	Public WithEvents txEndRua As VB6TextBox
	Public WithEvents txEndNumero As VB6TextBox
	Public WithEvents txEndComplem As VB6TextBox
	Public WithEvents txEndBairro As VB6TextBox
	Public WithEvents txEndCidade As VB6TextBox
	Public WithEvents txEndEstado As VB6TextBox
	Public WithEvents txESCodTpLograd As VB6TextBox
	Public WithEvents txESDenTpLograd As VB6TextBox
	Public WithEvents txeCodMunIBGE As VB6MaskEdBox
	Public WithEvents txeEndCep As VB6MaskEdBox
	Public WithEvents Label23 As VB6Label
	Public WithEvents Label22 As VB6Label
	Public WithEvents Label21 As VB6Label
	Public WithEvents Label20 As VB6Label
	Public WithEvents Label19 As VB6Label
	Public WithEvents Label18 As VB6Label
	Public WithEvents Label17 As VB6Label
	Public WithEvents Label15 As VB6Label
	Public WithEvents Label16 As VB6Label
	Public WithEvents Frame2 As VB6Frame
	Public WithEvents txeDataInicio As VB6MaskEdBox
	Public WithEvents txeDataFim As VB6MaskEdBox
	Public WithEvents txeDtPrevPgto As VB6MaskEdBox
	Public WithEvents frDtPrevPgto As VB6Label
	Public WithEvents Label8 As VB6Label
	Public WithEvents Label12 As VB6Label
	Public WithEvents Frame3 As VB6Frame
	Public WithEvents cmdPLst1_000 As VB6CommandButton
	Public WithEvents txCodHorContrat As VB6TextBox
	Public WithEvents Label11 As VB6Label
	Public WithEvents Label10 As VB6Label
	Public WithEvents cmdPLst1_001 As VB6CommandButton
	Public WithEvents Frame1 As VB6Frame
	Public WithEvents cmdPLst1_003 As VB6CommandButton
	Public WithEvents cmdPLst1_002 As VB6CommandButton
	Public WithEvents txCodEmpresa As VB6TextBox
	Public WithEvents txNroFilial As VB6TextBox
	Public WithEvents txNroMatric As VB6TextBox
	Public WithEvents txNroRegistro As VB6TextBox
	Public WithEvents Label1 As VB6Label
	Public WithEvents Label2 As VB6Label
	Public WithEvents Label5 As VB6Label
	Public WithEvents Label7 As VB6Label
	Public WithEvents txDscJornada As VB6TextBox
	Public WithEvents txCodConv As VB6TextBox
	Public WithEvents PL1 As CRPLst80.PL
	Public WithEvents Label14 As VB6Label
	Public WithEvents Label13 As VB6Label
	Public WithEvents Label9 As VB6Label
	Public WithEvents Label6 As VB6Label
	Public WithEvents Picture1 As VB6PictureBox
	Public WithEvents Label3 As VB6Label
	Public WithEvents Label4 As VB6Label
	Public WithEvents CRMATR1 As CRSelMat80.CRMATR
	Public WithEvents grCot As VB6MSFlexGrid
	Public WithEvents CRTBAR1 As CRToolBar80.CRTBAR
	Public opIndLocTrab As VB6ControlArray(Of VB6OptionButton)
	Public cmdPLst1 As VB6ControlArray(Of VB6CommandButton)
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f77HistoricoConvTrabInterm))
		Me.frEdicao = New VB6Frame()
		Me.chkHabilitado = New VB6CheckBox()
		Me.frIndLocTrab = New VB6Frame()
		Me.opIndLocTrab_002 = New VB6OptionButton()
		Me.opIndLocTrab_001 = New VB6OptionButton()
		Me.opIndLocTrab_000 = New VB6OptionButton()
		Me.frLocalTrabalho = New VB6Frame()
		Me.cmdPLst1_005 = New VB6CommandButton()
		Me.cmdPLst1_004 = New VB6CommandButton()
		Me.txEndRua = New VB6TextBox()
		Me.txEndNumero = New VB6TextBox()
		Me.txEndComplem = New VB6TextBox()
		Me.txEndBairro = New VB6TextBox()
		Me.txEndCidade = New VB6TextBox()
		Me.txEndEstado = New VB6TextBox()
		Me.txESCodTpLograd = New VB6TextBox()
		Me.txESDenTpLograd = New VB6TextBox()
		Me.txeCodMunIBGE = New VB6MaskEdBox()
		Me.txeEndCep = New VB6MaskEdBox()
		Me.Label23 = New VB6Label()
		Me.Label22 = New VB6Label()
		Me.Label21 = New VB6Label()
		Me.Label20 = New VB6Label()
		Me.Label19 = New VB6Label()
		Me.Label18 = New VB6Label()
		Me.Label17 = New VB6Label()
		Me.Label15 = New VB6Label()
		Me.Label16 = New VB6Label()
		Me.Frame2 = New VB6Frame()
		Me.txeDataInicio = New VB6MaskEdBox()
		Me.txeDataFim = New VB6MaskEdBox()
		Me.txeDtPrevPgto = New VB6MaskEdBox()
		Me.frDtPrevPgto = New VB6Label()
		Me.Label8 = New VB6Label()
		Me.Label12 = New VB6Label()
		Me.Frame3 = New VB6Frame()
		Me.cmdPLst1_000 = New VB6CommandButton()
		Me.txCodHorContrat = New VB6TextBox()
		Me.Label11 = New VB6Label()
		Me.Label10 = New VB6Label()
		Me.cmdPLst1_001 = New VB6CommandButton()
		Me.Frame1 = New VB6Frame()
		Me.cmdPLst1_003 = New VB6CommandButton()
		Me.cmdPLst1_002 = New VB6CommandButton()
		Me.txCodEmpresa = New VB6TextBox()
		Me.txNroFilial = New VB6TextBox()
		Me.txNroMatric = New VB6TextBox()
		Me.txNroRegistro = New VB6TextBox()
		Me.Label1 = New VB6Label()
		Me.Label2 = New VB6Label()
		Me.Label5 = New VB6Label()
		Me.Label7 = New VB6Label()
		Me.txDscJornada = New VB6TextBox()
		Me.txCodConv = New VB6TextBox()
		Me.PL1 = New CRPLst80.PL()
		Me.Label14 = New VB6Label()
		Me.Label13 = New VB6Label()
		Me.Label9 = New VB6Label()
		Me.Label6 = New VB6Label()
		Me.Picture1 = New VB6PictureBox()
		Me.Label3 = New VB6Label()
		Me.Label4 = New VB6Label()
		Me.CRMATR1 = New CRSelMat80.CRMATR()
		Me.grCot = New VB6MSFlexGrid()
		Me.CRTBAR1 = New CRToolBar80.CRTBAR()
		Me.frEdicao.SuspendLayout()
		Me.frIndLocTrab.SuspendLayout()
		Me.frLocalTrabalho.SuspendLayout()
		Me.Frame2.SuspendLayout()
		Me.Frame3.SuspendLayout()
		Me.Frame1.SuspendLayout()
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
		Me.frEdicao.Controls.Add(Me.chkHabilitado)
		Me.frEdicao.Controls.Add(Me.frIndLocTrab)
		Me.frEdicao.Controls.Add(Me.frLocalTrabalho)
		Me.frEdicao.Controls.Add(Me.Frame2)
		Me.frEdicao.Controls.Add(Me.Frame3)
		Me.frEdicao.Controls.Add(Me.cmdPLst1_001)
		Me.frEdicao.Controls.Add(Me.Frame1)
		Me.frEdicao.Controls.Add(Me.txDscJornada)
		Me.frEdicao.Controls.Add(Me.txCodConv)
		Me.frEdicao.Controls.Add(Me.PL1)
		Me.frEdicao.Controls.Add(Me.Label14)
		Me.frEdicao.Controls.Add(Me.Label13)
		Me.frEdicao.Controls.Add(Me.Label9)
		Me.frEdicao.Controls.Add(Me.Label6)
		Me.frEdicao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.frEdicao.ForeColor = System.Drawing.SystemColors.ControlText
		Me.frEdicao.Location = New System.Drawing.Point(32, 168)
		Me.frEdicao.Name = "frEdicao"
		Me.frEdicao.Size = New System.Drawing.Size(937, 307)
		Me.frEdicao.TabIndex = 7
		Me.frEdicao.TabStop = False
		Me.frEdicao.Text = "<>"
		Me.frEdicao.Visible = False
		'
		'chkHabilitado
		'
		Me.chkHabilitado.BackColor = System.Drawing.SystemColors.Control
		Me.chkHabilitado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkHabilitado.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkHabilitado.Location = New System.Drawing.Point(776, 20)
		Me.chkHabilitado.Name = "chkHabilitado"
		Me.chkHabilitado.Size = New System.Drawing.Size(155, 16)
		Me.chkHabilitado.TabIndex = 61
		Me.chkHabilitado.Text = "Convocação Desabilitada"
		Me.chkHabilitado.UseVisualStyleBackColor = False
		'
		'frIndLocTrab
		'
		Me.frIndLocTrab.BackColor = System.Drawing.SystemColors.Control
		Me.frIndLocTrab.Controls.Add(Me.opIndLocTrab_002)
		Me.frIndLocTrab.Controls.Add(Me.opIndLocTrab_001)
		Me.frIndLocTrab.Controls.Add(Me.opIndLocTrab_000)
		Me.frIndLocTrab.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.frIndLocTrab.ForeColor = System.Drawing.SystemColors.ControlText
		Me.frIndLocTrab.Location = New System.Drawing.Point(444, 40)
		Me.frIndLocTrab.Name = "frIndLocTrab"
		Me.frIndLocTrab.Size = New System.Drawing.Size(481, 45)
		Me.frIndLocTrab.TabIndex = 55
		Me.frIndLocTrab.TabStop = False
		Me.frIndLocTrab.Text = "Indicativo do Local da Prestação de Trabalho Intermitente"
		'
		'opIndLocTrab_002
		'
		Me.opIndLocTrab_002.BackColor = System.Drawing.SystemColors.Control
		Me.opIndLocTrab_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.opIndLocTrab_002.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opIndLocTrab_002.Location = New System.Drawing.Point(284, 20)
		Me.opIndLocTrab_002.Name = "opIndLocTrab_002"
		Me.opIndLocTrab_002.Size = New System.Drawing.Size(193, 16)
		Me.opIndLocTrab_002.TabIndex = 58
		Me.opIndLocTrab_002.TabStop = True
		Me.opIndLocTrab_002.Text = "Nat. Externa ou Mais de um Local"
		Me.ToolTip1.SetToolTip(Me.opIndLocTrab_002, "2 - Prestação de serviços de natureza externa ou em mais de um local.")
		Me.opIndLocTrab_002.UseVisualStyleBackColor = False
		'
		'opIndLocTrab_001
		'
		Me.opIndLocTrab_001.BackColor = System.Drawing.SystemColors.Control
		Me.opIndLocTrab_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.opIndLocTrab_001.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opIndLocTrab_001.Location = New System.Drawing.Point(126, 20)
		Me.opIndLocTrab_001.Name = "opIndLocTrab_001"
		Me.opIndLocTrab_001.Size = New System.Drawing.Size(152, 17)
		Me.opIndLocTrab_001.TabIndex = 57
		Me.opIndLocTrab_001.TabStop = True
		Me.opIndLocTrab_001.Text = "Apenas Um Local Externo"
		Me.ToolTip1.SetToolTip(Me.opIndLocTrab_001, "1 - Prestação de serviços em apenas um local e fora do estabelecimento informado no grupo {localTrabGeral} do S-2200 ou S-2206.")
		Me.opIndLocTrab_001.UseVisualStyleBackColor = False
		'
		'opIndLocTrab_000
		'
		Me.opIndLocTrab_000.BackColor = System.Drawing.SystemColors.Control
		Me.opIndLocTrab_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.opIndLocTrab_000.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opIndLocTrab_000.Location = New System.Drawing.Point(5, 20)
		Me.opIndLocTrab_000.Name = "opIndLocTrab_000"
		Me.opIndLocTrab_000.Size = New System.Drawing.Size(121, 16)
		Me.opIndLocTrab_000.TabIndex = 56
		Me.opIndLocTrab_000.TabStop = True
		Me.opIndLocTrab_000.Text = "Estab. Trabalhador"
		Me.ToolTip1.SetToolTip(Me.opIndLocTrab_000, "0 - Prestação de serviços no estabelecimento informado no grupo {localTrabGeral} do S-2200 ou S-2206.")
		Me.opIndLocTrab_000.UseVisualStyleBackColor = False
		'
		'frLocalTrabalho
		'
		Me.frLocalTrabalho.BackColor = System.Drawing.SystemColors.Control
		Me.frLocalTrabalho.Controls.Add(Me.cmdPLst1_005)
		Me.frLocalTrabalho.Controls.Add(Me.cmdPLst1_004)
		Me.frLocalTrabalho.Controls.Add(Me.txEndRua)
		Me.frLocalTrabalho.Controls.Add(Me.txEndNumero)
		Me.frLocalTrabalho.Controls.Add(Me.txEndComplem)
		Me.frLocalTrabalho.Controls.Add(Me.txEndBairro)
		Me.frLocalTrabalho.Controls.Add(Me.txEndCidade)
		Me.frLocalTrabalho.Controls.Add(Me.txEndEstado)
		Me.frLocalTrabalho.Controls.Add(Me.txESCodTpLograd)
		Me.frLocalTrabalho.Controls.Add(Me.txESDenTpLograd)
		Me.frLocalTrabalho.Controls.Add(Me.txeCodMunIBGE)
		Me.frLocalTrabalho.Controls.Add(Me.txeEndCep)
		Me.frLocalTrabalho.Controls.Add(Me.Label23)
		Me.frLocalTrabalho.Controls.Add(Me.Label22)
		Me.frLocalTrabalho.Controls.Add(Me.Label21)
		Me.frLocalTrabalho.Controls.Add(Me.Label20)
		Me.frLocalTrabalho.Controls.Add(Me.Label19)
		Me.frLocalTrabalho.Controls.Add(Me.Label18)
		Me.frLocalTrabalho.Controls.Add(Me.Label17)
		Me.frLocalTrabalho.Controls.Add(Me.Label15)
		Me.frLocalTrabalho.Controls.Add(Me.Label16)
		Me.frLocalTrabalho.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.frLocalTrabalho.ForeColor = System.Drawing.SystemColors.ControlText
		Me.frLocalTrabalho.Location = New System.Drawing.Point(444, 88)
		Me.frLocalTrabalho.Name = "frLocalTrabalho"
		Me.frLocalTrabalho.Size = New System.Drawing.Size(477, 205)
		Me.frLocalTrabalho.TabIndex = 36
		Me.frLocalTrabalho.TabStop = False
		Me.frLocalTrabalho.Text = "Local de Trabalho"
		'
		'cmdPLst1_005
		'
		Me.cmdPLst1_005.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPLst1_005.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPLst1_005.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPLst1_005.Location = New System.Drawing.Point(88, 147)
		Me.cmdPLst1_005.Name = "cmdPLst1_005"
		Me.cmdPLst1_005.Size = New System.Drawing.Size(24, 22)
		Me.cmdPLst1_005.TabIndex = 60
		Me.cmdPLst1_005.Text = "..."
		Me.cmdPLst1_005.UseVisualStyleBackColor = False
		'
		'cmdPLst1_004
		'
		Me.cmdPLst1_004.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPLst1_004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPLst1_004.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPLst1_004.Location = New System.Drawing.Point(88, 23)
		Me.cmdPLst1_004.Name = "cmdPLst1_004"
		Me.cmdPLst1_004.Size = New System.Drawing.Size(24, 22)
		Me.cmdPLst1_004.TabIndex = 59
		Me.cmdPLst1_004.Text = "..."
		Me.cmdPLst1_004.UseVisualStyleBackColor = False
		'
		'txEndRua
		'
		Me.txEndRua.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txEndRua.Location = New System.Drawing.Point(52, 49)
		Me.txEndRua.MaxLength = 80
		Me.txEndRua.Name = "txEndRua"
		Me.txEndRua.Size = New System.Drawing.Size(419, 20)
		Me.txEndRua.TabIndex = 44
		Me.txEndRua.Text = " "
		'
		'txEndNumero
		'
		Me.txEndNumero.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txEndNumero.Location = New System.Drawing.Point(52, 76)
		Me.txEndNumero.MaxLength = 10
		Me.txEndNumero.Name = "txEndNumero"
		Me.txEndNumero.Size = New System.Drawing.Size(63, 20)
		Me.txEndNumero.TabIndex = 43
		Me.txEndNumero.Text = " "
		'
		'txEndComplem
		'
		Me.txEndComplem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txEndComplem.Location = New System.Drawing.Point(161, 76)
		Me.txEndComplem.MaxLength = 30
		Me.txEndComplem.Name = "txEndComplem"
		Me.txEndComplem.Size = New System.Drawing.Size(310, 20)
		Me.txEndComplem.TabIndex = 42
		Me.txEndComplem.Text = " "
		'
		'txEndBairro
		'
		Me.txEndBairro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txEndBairro.Location = New System.Drawing.Point(52, 100)
		Me.txEndBairro.MaxLength = 60
		Me.txEndBairro.Name = "txEndBairro"
		Me.txEndBairro.Size = New System.Drawing.Size(419, 20)
		Me.txEndBairro.TabIndex = 41
		Me.txEndBairro.Text = " "
		'
		'txEndCidade
		'
		Me.txEndCidade.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txEndCidade.Location = New System.Drawing.Point(52, 124)
		Me.txEndCidade.MaxLength = 50
		Me.txEndCidade.Name = "txEndCidade"
		Me.txEndCidade.Size = New System.Drawing.Size(419, 20)
		Me.txEndCidade.TabIndex = 40
		Me.txEndCidade.Text = " "
		'
		'txEndEstado
		'
		Me.txEndEstado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txEndEstado.Location = New System.Drawing.Point(52, 148)
		Me.txEndEstado.MaxLength = 2
		Me.txEndEstado.Name = "txEndEstado"
		Me.txEndEstado.Size = New System.Drawing.Size(33, 20)
		Me.txEndEstado.TabIndex = 39
		Me.txEndEstado.Text = " "
		'
		'txESCodTpLograd
		'
		Me.txESCodTpLograd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txESCodTpLograd.Location = New System.Drawing.Point(52, 24)
		Me.txESCodTpLograd.MaxLength = 2
		Me.txESCodTpLograd.Name = "txESCodTpLograd"
		Me.txESCodTpLograd.Size = New System.Drawing.Size(33, 20)
		Me.txESCodTpLograd.TabIndex = 38
		'
		'txESDenTpLograd
		'
		Me.txESDenTpLograd.Enabled = False
		Me.txESDenTpLograd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txESDenTpLograd.Location = New System.Drawing.Point(115, 24)
		Me.txESDenTpLograd.Name = "txESDenTpLograd"
		Me.txESDenTpLograd.Size = New System.Drawing.Size(83, 20)
		Me.txESDenTpLograd.TabIndex = 37
		'
		'txeCodMunIBGE
		'
		Me.txeCodMunIBGE.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.txeCodMunIBGE.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.txeCodMunIBGE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txeCodMunIBGE.HidePromptOnLeave = True
		Me.txeCodMunIBGE.Location = New System.Drawing.Point(148, 176)
		Me.txeCodMunIBGE.Name = "txeCodMunIBGE"
		Me.txeCodMunIBGE.ResetOnPrompt = False
		Me.txeCodMunIBGE.ResetOnSpace = False
		Me.txeCodMunIBGE.Size = New System.Drawing.Size(125, 20)
		Me.txeCodMunIBGE.TabIndex = 45
		Me.txeCodMunIBGE.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		'
		'txeEndCep
		'
		Me.txeEndCep.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.txeEndCep.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.txeEndCep.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txeEndCep.HidePromptOnLeave = True
		Me.txeEndCep.Location = New System.Drawing.Point(148, 148)
		Me.txeEndCep.Mask = "#####-###"
		Me.txeEndCep.Name = "txeEndCep"
		Me.txeEndCep.ResetOnPrompt = False
		Me.txeEndCep.ResetOnSpace = False
		Me.txeEndCep.Size = New System.Drawing.Size(77, 20)
		Me.txeEndCep.TabIndex = 46
		Me.txeEndCep.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		'
		'Label23
		'
		Me.Label23.Appearance = VBLibrary.VB6AppearanceConstants.vbAppearFlat
		Me.Label23.AutoSize = True
		Me.Label23.BackColor = System.Drawing.SystemColors.Window
		Me.Label23.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label23.ForeColor = System.Drawing.Color.Blue
		Me.Label23.Location = New System.Drawing.Point(240, 152)
		Me.Label23.Name = "Label23"
		Me.Label23.Size = New System.Drawing.Size(152, 13)
		Me.Label23.TabIndex = 62
		Me.Label23.Text = "(<ENTER> Busca Logradouro)"
		'
		'Label22
		'
		Me.Label22.AutoSize = True
		Me.Label22.BackColor = System.Drawing.SystemColors.Control
		Me.Label22.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label22.Location = New System.Drawing.Point(3, 27)
		Me.Label22.Name = "Label22"
		Me.Label22.Size = New System.Drawing.Size(43, 13)
		Me.Label22.TabIndex = 54
		Me.Label22.Text = "Lograd."
		'
		'Label21
		'
		Me.Label21.AutoSize = True
		Me.Label21.BackColor = System.Drawing.SystemColors.Control
		Me.Label21.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label21.Location = New System.Drawing.Point(5, 79)
		Me.Label21.Name = "Label21"
		Me.Label21.Size = New System.Drawing.Size(44, 13)
		Me.Label21.TabIndex = 53
		Me.Label21.Text = "Número"
		'
		'Label20
		'
		Me.Label20.AutoSize = True
		Me.Label20.BackColor = System.Drawing.SystemColors.Control
		Me.Label20.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label20.Location = New System.Drawing.Point(119, 79)
		Me.Label20.Name = "Label20"
		Me.Label20.Size = New System.Drawing.Size(39, 13)
		Me.Label20.TabIndex = 52
		Me.Label20.Text = "Compl."
		'
		'Label19
		'
		Me.Label19.AutoSize = True
		Me.Label19.BackColor = System.Drawing.SystemColors.Control
		Me.Label19.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label19.Location = New System.Drawing.Point(15, 103)
		Me.Label19.Name = "Label19"
		Me.Label19.Size = New System.Drawing.Size(34, 13)
		Me.Label19.TabIndex = 51
		Me.Label19.Text = "Bairro"
		'
		'Label18
		'
		Me.Label18.AutoSize = True
		Me.Label18.BackColor = System.Drawing.SystemColors.Control
		Me.Label18.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label18.Location = New System.Drawing.Point(8, 127)
		Me.Label18.Name = "Label18"
		Me.Label18.Size = New System.Drawing.Size(40, 13)
		Me.Label18.TabIndex = 50
		Me.Label18.Text = "Cidade"
		'
		'Label17
		'
		Me.Label17.AutoSize = True
		Me.Label17.BackColor = System.Drawing.SystemColors.Control
		Me.Label17.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label17.Location = New System.Drawing.Point(9, 151)
		Me.Label17.Name = "Label17"
		Me.Label17.Size = New System.Drawing.Size(40, 13)
		Me.Label17.TabIndex = 49
		Me.Label17.Text = "Estado"
		'
		'Label15
		'
		Me.Label15.AutoSize = True
		Me.Label15.BackColor = System.Drawing.SystemColors.Control
		Me.Label15.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label15.Location = New System.Drawing.Point(119, 151)
		Me.Label15.Name = "Label15"
		Me.Label15.Size = New System.Drawing.Size(26, 13)
		Me.Label15.TabIndex = 48
		Me.Label15.Text = "Cep"
		'
		'Label16
		'
		Me.Label16.AutoSize = True
		Me.Label16.BackColor = System.Drawing.SystemColors.Control
		Me.Label16.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label16.Location = New System.Drawing.Point(19, 179)
		Me.Label16.Name = "Label16"
		Me.Label16.Size = New System.Drawing.Size(124, 13)
		Me.Label16.TabIndex = 47
		Me.Label16.Text = "Código Município (IBGE)"
		'
		'Frame2
		'
		Me.Frame2.BackColor = System.Drawing.SystemColors.Control
		Me.Frame2.Controls.Add(Me.txeDataInicio)
		Me.Frame2.Controls.Add(Me.txeDataFim)
		Me.Frame2.Controls.Add(Me.txeDtPrevPgto)
		Me.Frame2.Controls.Add(Me.frDtPrevPgto)
		Me.Frame2.Controls.Add(Me.Label8)
		Me.Frame2.Controls.Add(Me.Label12)
		Me.Frame2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame2.Location = New System.Drawing.Point(12, 40)
		Me.Frame2.Name = "Frame2"
		Me.Frame2.Size = New System.Drawing.Size(421, 45)
		Me.Frame2.TabIndex = 23
		Me.Frame2.TabStop = False
		Me.Frame2.Text = "Períiodo Convocação"
		'
		'txeDataInicio
		'
		Me.txeDataInicio.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.txeDataInicio.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.txeDataInicio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txeDataInicio.HidePromptOnLeave = True
		Me.txeDataInicio.Location = New System.Drawing.Point(64, 20)
		Me.txeDataInicio.Mask = "##/##/####"
		Me.txeDataInicio.Name = "txeDataInicio"
		Me.txeDataInicio.ResetOnPrompt = False
		Me.txeDataInicio.ResetOnSpace = False
		Me.txeDataInicio.Size = New System.Drawing.Size(77, 20)
		Me.txeDataInicio.TabIndex = 24
		Me.txeDataInicio.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		'
		'txeDataFim
		'
		Me.txeDataFim.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.txeDataFim.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.txeDataFim.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txeDataFim.HidePromptOnLeave = True
		Me.txeDataFim.Location = New System.Drawing.Point(195, 20)
		Me.txeDataFim.Mask = "##/##/####"
		Me.txeDataFim.Name = "txeDataFim"
		Me.txeDataFim.ResetOnPrompt = False
		Me.txeDataFim.ResetOnSpace = False
		Me.txeDataFim.Size = New System.Drawing.Size(77, 20)
		Me.txeDataFim.TabIndex = 25
		Me.txeDataFim.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		'
		'txeDtPrevPgto
		'
		Me.txeDtPrevPgto.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.txeDtPrevPgto.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.txeDtPrevPgto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txeDtPrevPgto.HidePromptOnLeave = True
		Me.txeDtPrevPgto.Location = New System.Drawing.Point(339, 20)
		Me.txeDtPrevPgto.Mask = "##/##/####"
		Me.txeDtPrevPgto.Name = "txeDtPrevPgto"
		Me.txeDtPrevPgto.ResetOnPrompt = False
		Me.txeDtPrevPgto.ResetOnSpace = False
		Me.txeDtPrevPgto.Size = New System.Drawing.Size(77, 20)
		Me.txeDtPrevPgto.TabIndex = 26
		Me.txeDtPrevPgto.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		'
		'frDtPrevPgto
		'
		Me.frDtPrevPgto.Appearance = VBLibrary.VB6AppearanceConstants.vbAppearFlat
		Me.frDtPrevPgto.AutoSize = True
		Me.frDtPrevPgto.BackColor = System.Drawing.SystemColors.Window
		Me.frDtPrevPgto.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.frDtPrevPgto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.frDtPrevPgto.ForeColor = System.Drawing.SystemColors.WindowText
		Me.frDtPrevPgto.Location = New System.Drawing.Point(276, 23)
		Me.frDtPrevPgto.Name = "frDtPrevPgto"
		Me.frDtPrevPgto.Size = New System.Drawing.Size(60, 13)
		Me.frDtPrevPgto.TabIndex = 63
		Me.frDtPrevPgto.Text = "Prev.Pagto"
		'
		'Label8
		'
		Me.Label8.Appearance = VBLibrary.VB6AppearanceConstants.vbAppearFlat
		Me.Label8.AutoSize = True
		Me.Label8.BackColor = System.Drawing.SystemColors.Window
		Me.Label8.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label8.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label8.Location = New System.Drawing.Point(143, 23)
		Me.Label8.Name = "Label8"
		Me.Label8.Size = New System.Drawing.Size(49, 13)
		Me.Label8.TabIndex = 28
		Me.Label8.Text = "Data Fim"
		'
		'Label12
		'
		Me.Label12.Appearance = VBLibrary.VB6AppearanceConstants.vbAppearFlat
		Me.Label12.AutoSize = True
		Me.Label12.BackColor = System.Drawing.SystemColors.Window
		Me.Label12.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label12.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label12.Location = New System.Drawing.Point(1, 23)
		Me.Label12.Name = "Label12"
		Me.Label12.Size = New System.Drawing.Size(60, 13)
		Me.Label12.TabIndex = 27
		Me.Label12.Text = "Data Início"
		'
		'Frame3
		'
		Me.Frame3.BackColor = System.Drawing.SystemColors.Control
		Me.Frame3.Controls.Add(Me.cmdPLst1_000)
		Me.Frame3.Controls.Add(Me.txCodHorContrat)
		Me.Frame3.Controls.Add(Me.Label11)
		Me.Frame3.Controls.Add(Me.Label10)
		Me.Frame3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame3.Location = New System.Drawing.Point(12, 88)
		Me.Frame3.Name = "Frame3"
		Me.Frame3.Size = New System.Drawing.Size(421, 49)
		Me.Frame3.TabIndex = 29
		Me.Frame3.TabStop = False
		Me.Frame3.Text = "Selecione a jornada quando a convocação envolve jornada fixa durante o período."
		'
		'cmdPLst1_000
		'
		Me.cmdPLst1_000.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPLst1_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPLst1_000.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPLst1_000.Location = New System.Drawing.Point(208, 19)
		Me.cmdPLst1_000.Name = "cmdPLst1_000"
		Me.cmdPLst1_000.Size = New System.Drawing.Size(24, 22)
		Me.cmdPLst1_000.TabIndex = 31
		Me.cmdPLst1_000.Text = "..."
		Me.cmdPLst1_000.UseVisualStyleBackColor = False
		'
		'txCodHorContrat
		'
		Me.txCodHorContrat.Enabled = False
		Me.txCodHorContrat.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCodHorContrat.Location = New System.Drawing.Point(100, 20)
		Me.txCodHorContrat.Name = "txCodHorContrat"
		Me.txCodHorContrat.Size = New System.Drawing.Size(105, 20)
		Me.txCodHorContrat.TabIndex = 30
		Me.txCodHorContrat.TabStop = False
		'
		'Label11
		'
		Me.Label11.Appearance = VBLibrary.VB6AppearanceConstants.vbAppearFlat
		Me.Label11.AutoSize = True
		Me.Label11.BackColor = System.Drawing.SystemColors.Window
		Me.Label11.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label11.ForeColor = System.Drawing.Color.Blue
		Me.Label11.Location = New System.Drawing.Point(232, 24)
		Me.Label11.Name = "Label11"
		Me.Label11.Size = New System.Drawing.Size(182, 13)
		Me.Label11.TabIndex = 33
		Me.Label11.Text = "Somente uma jornada é selecionada."
		'
		'Label10
		'
		Me.Label10.Appearance = VBLibrary.VB6AppearanceConstants.vbAppearFlat
		Me.Label10.AutoSize = True
		Me.Label10.BackColor = System.Drawing.SystemColors.Window
		Me.Label10.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label10.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label10.Location = New System.Drawing.Point(14, 23)
		Me.Label10.Name = "Label10"
		Me.Label10.Size = New System.Drawing.Size(81, 13)
		Me.Label10.TabIndex = 32
		Me.Label10.Text = "Código Jornada"
		'
		'cmdPLst1_001
		'
		Me.cmdPLst1_001.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPLst1_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPLst1_001.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPLst1_001.Location = New System.Drawing.Point(358, 150)
		Me.cmdPLst1_001.Name = "cmdPLst1_001"
		Me.cmdPLst1_001.Size = New System.Drawing.Size(75, 21)
		Me.cmdPLst1_001.TabIndex = 0
		Me.cmdPLst1_001.Text = "Jornadas"
		Me.cmdPLst1_001.UseVisualStyleBackColor = False
		'
		'Frame1
		'
		Me.Frame1.BackColor = System.Drawing.SystemColors.Control
		Me.Frame1.Controls.Add(Me.cmdPLst1_003)
		Me.Frame1.Controls.Add(Me.cmdPLst1_002)
		Me.Frame1.Controls.Add(Me.txCodEmpresa)
		Me.Frame1.Controls.Add(Me.txNroFilial)
		Me.Frame1.Controls.Add(Me.txNroMatric)
		Me.Frame1.Controls.Add(Me.txNroRegistro)
		Me.Frame1.Controls.Add(Me.Label1)
		Me.Frame1.Controls.Add(Me.Label2)
		Me.Frame1.Controls.Add(Me.Label5)
		Me.Frame1.Controls.Add(Me.Label7)
		Me.Frame1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1.Location = New System.Drawing.Point(12, 228)
		Me.Frame1.Name = "Frame1"
		Me.Frame1.Size = New System.Drawing.Size(421, 65)
		Me.Frame1.TabIndex = 12
		Me.Frame1.TabStop = False
		'
		'cmdPLst1_003
		'
		Me.cmdPLst1_003.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPLst1_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPLst1_003.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPLst1_003.Location = New System.Drawing.Point(336, 15)
		Me.cmdPLst1_003.Name = "cmdPLst1_003"
		Me.cmdPLst1_003.Size = New System.Drawing.Size(24, 22)
		Me.cmdPLst1_003.TabIndex = 18
		Me.cmdPLst1_003.Text = "..."
		Me.cmdPLst1_003.UseVisualStyleBackColor = False
		'
		'cmdPLst1_002
		'
		Me.cmdPLst1_002.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPLst1_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPLst1_002.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPLst1_002.Location = New System.Drawing.Point(132, 15)
		Me.cmdPLst1_002.Name = "cmdPLst1_002"
		Me.cmdPLst1_002.Size = New System.Drawing.Size(24, 22)
		Me.cmdPLst1_002.TabIndex = 17
		Me.cmdPLst1_002.Text = "..."
		Me.cmdPLst1_002.UseVisualStyleBackColor = False
		'
		'txCodEmpresa
		'
		Me.txCodEmpresa.Enabled = False
		Me.txCodEmpresa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCodEmpresa.Location = New System.Drawing.Point(84, 16)
		Me.txCodEmpresa.Name = "txCodEmpresa"
		Me.txCodEmpresa.Size = New System.Drawing.Size(45, 20)
		Me.txCodEmpresa.TabIndex = 16
		Me.txCodEmpresa.TabStop = False
		'
		'txNroFilial
		'
		Me.txNroFilial.Enabled = False
		Me.txNroFilial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txNroFilial.Location = New System.Drawing.Point(288, 16)
		Me.txNroFilial.Name = "txNroFilial"
		Me.txNroFilial.Size = New System.Drawing.Size(45, 20)
		Me.txNroFilial.TabIndex = 15
		Me.txNroFilial.TabStop = False
		'
		'txNroMatric
		'
		Me.txNroMatric.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txNroMatric.Location = New System.Drawing.Point(84, 40)
		Me.txNroMatric.MaxLength = 9
		Me.txNroMatric.Name = "txNroMatric"
		Me.txNroMatric.Size = New System.Drawing.Size(93, 20)
		Me.txNroMatric.TabIndex = 14
		'
		'txNroRegistro
		'
		Me.txNroRegistro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txNroRegistro.Location = New System.Drawing.Point(288, 40)
		Me.txNroRegistro.MaxLength = 9
		Me.txNroRegistro.Name = "txNroRegistro"
		Me.txNroRegistro.Size = New System.Drawing.Size(97, 20)
		Me.txNroRegistro.TabIndex = 13
		'
		'Label1
		'
		Me.Label1.Appearance = VBLibrary.VB6AppearanceConstants.vbAppearFlat
		Me.Label1.AutoSize = True
		Me.Label1.BackColor = System.Drawing.SystemColors.Window
		Me.Label1.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label1.Location = New System.Drawing.Point(8, 19)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(73, 13)
		Me.Label1.TabIndex = 22
		Me.Label1.Text = "Cod. Empresa"
		'
		'Label2
		'
		Me.Label2.Appearance = VBLibrary.VB6AppearanceConstants.vbAppearFlat
		Me.Label2.AutoSize = True
		Me.Label2.BackColor = System.Drawing.SystemColors.Window
		Me.Label2.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label2.Location = New System.Drawing.Point(235, 19)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(50, 13)
		Me.Label2.TabIndex = 21
		Me.Label2.Text = "Nro. Filial"
		'
		'Label5
		'
		Me.Label5.Appearance = VBLibrary.VB6AppearanceConstants.vbAppearFlat
		Me.Label5.AutoSize = True
		Me.Label5.BackColor = System.Drawing.SystemColors.Window
		Me.Label5.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label5.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label5.Location = New System.Drawing.Point(6, 43)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(75, 13)
		Me.Label5.TabIndex = 20
		Me.Label5.Text = "Nro. Matrícula"
		'
		'Label7
		'
		Me.Label7.Appearance = VBLibrary.VB6AppearanceConstants.vbAppearFlat
		Me.Label7.AutoSize = True
		Me.Label7.BackColor = System.Drawing.SystemColors.Window
		Me.Label7.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label7.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label7.Location = New System.Drawing.Point(239, 43)
		Me.Label7.Name = "Label7"
		Me.Label7.Size = New System.Drawing.Size(46, 13)
		Me.Label7.TabIndex = 19
		Me.Label7.Text = "Registro"
		'
		'txDscJornada
		'
		Me.txDscJornada.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txDscJornada.Location = New System.Drawing.Point(12, 156)
		Me.txDscJornada.MaxLength = 999
		Me.txDscJornada.Multiline = True
		Me.txDscJornada.Name = "txDscJornada"
		Me.txDscJornada.ScrollBars = VBLibrary.VBRUN.ScrollBarConstants.vbVertical
		Me.txDscJornada.Size = New System.Drawing.Size(293, 69)
		Me.txDscJornada.TabIndex = 10
		'
		'txCodConv
		'
		Me.txCodConv.Enabled = False
		Me.txCodConv.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCodConv.Location = New System.Drawing.Point(108, 16)
		Me.txCodConv.MaxLength = 30
		Me.txCodConv.Name = "txCodConv"
		Me.txCodConv.Size = New System.Drawing.Size(249, 20)
		Me.txCodConv.TabIndex = 8
		Me.txCodConv.TabStop = False
		'
		'PL1
		'
		Me.PL1.BackColor = System.Drawing.SystemColors.Control
		Me.PL1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PL1.InvisibleAtRuntime = True
		Me.PL1.KeyPreview = True
		Me.PL1.Location = New System.Drawing.Point(320, 148)
		Me.PL1.Name = "PL1"
		Me.PL1.Size = New System.Drawing.Size(22, 22)
		Me.PL1.TabIndex = 62
		'
		'Label14
		'
		Me.Label14.Appearance = VBLibrary.VB6AppearanceConstants.vbAppearFlat
		Me.Label14.AutoSize = True
		Me.Label14.BackColor = System.Drawing.SystemColors.Window
		Me.Label14.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label14.ForeColor = System.Drawing.Color.Blue
		Me.Label14.Location = New System.Drawing.Point(364, 20)
		Me.Label14.Name = "Label14"
		Me.Label14.Size = New System.Drawing.Size(295, 13)
		Me.Label14.TabIndex = 35
		Me.Label14.Text = "(Código utilizado para informar ao eSocial no evento S-2260.)"
		'
		'Label13
		'
		Me.Label13.Appearance = VBLibrary.VB6AppearanceConstants.vbAppearFlat
		Me.Label13.BackColor = System.Drawing.SystemColors.Window
		Me.Label13.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label13.ForeColor = System.Drawing.Color.Blue
		Me.Label13.Location = New System.Drawing.Point(309, 173)
		Me.Label13.Name = "Label13"
		Me.Label13.Size = New System.Drawing.Size(130, 57)
		Me.Label13.TabIndex = 34
		Me.Label13.Text = "Utilize o botão acima para buscar as jornadas que compõe a descrição da convocação."
		'
		'Label9
		'
		Me.Label9.Appearance = VBLibrary.VB6AppearanceConstants.vbAppearFlat
		Me.Label9.AutoSize = True
		Me.Label9.BackColor = System.Drawing.SystemColors.Window
		Me.Label9.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label9.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label9.Location = New System.Drawing.Point(9, 140)
		Me.Label9.Name = "Label9"
		Me.Label9.Size = New System.Drawing.Size(101, 13)
		Me.Label9.TabIndex = 11
		Me.Label9.Text = "Descrição Jornadas"
		'
		'Label6
		'
		Me.Label6.Appearance = VBLibrary.VB6AppearanceConstants.vbAppearFlat
		Me.Label6.AutoSize = True
		Me.Label6.BackColor = System.Drawing.SystemColors.Window
		Me.Label6.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label6.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label6.Location = New System.Drawing.Point(11, 19)
		Me.Label6.Name = "Label6"
		Me.Label6.Size = New System.Drawing.Size(93, 13)
		Me.Label6.TabIndex = 9
		Me.Label6.Text = "Cód. Convocação"
		'
		'Picture1
		'
		Me.Picture1.AutoRedraw = True
		Me.Picture1.AutoSize = True
		Me.Picture1.BackColor = System.Drawing.SystemColors.Window
		Me.Picture1.BorderStyle = VBLibrary.VB6BorderStyleConstants.vbFixedSingle
		Me.Picture1.Controls.Add(Me.Label3)
		Me.Picture1.Controls.Add(Me.Label4)
		Me.Picture1.Dock = System.Windows.Forms.DockStyle.Top
		Me.Picture1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture1.Location = New System.Drawing.Point(0, 0)
		Me.Picture1.Name = "Picture1"
		Me.Picture1.Size = New System.Drawing.Size(1004, 49)
		Me.Picture1.TabIndex = 4
		'
		'Label3
		'
		Me.Label3.AutoSize = True
		Me.Label3.BackColor = System.Drawing.SystemColors.Control
		Me.Label3.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(8, 4)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(281, 13)
		Me.Label3.TabIndex = 6
		Me.Label3.Text = "Histórico de Convocações Trabalho Intermitente"
		'
		'Label4
		'
		Me.Label4.AutoSize = True
		Me.Label4.BackColor = System.Drawing.SystemColors.Control
		Me.Label4.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.Location = New System.Drawing.Point(24, 24)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(270, 13)
		Me.Label4.TabIndex = 5
		Me.Label4.Text = "Histórico das convocações para o trabalho intermitente."
		'
		'CRMATR1
		'
		Me.CRMATR1.BackColor = System.Drawing.SystemColors.Control
		Me.CRMATR1.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.CRMATR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CRMATR1.Location = New System.Drawing.Point(3, 92)
		Me.CRMATR1.MaximumSize = New System.Drawing.Size(694, 98)
		Me.CRMATR1.MinimumSize = New System.Drawing.Size(414, 76)
		Me.CRMATR1.Name = "CRMATR1"
		Me.CRMATR1.ScaleMode = VBLibrary.VBRUN.ScaleModeConstants.vbPixels
		Me.CRMATR1.Size = New System.Drawing.Size(694, 76)
		Me.CRMATR1.TabIndex = 8
		'
		'grCot
		'
		Me.grCot.AllowBigSelection = False
		Me.grCot.AllowUserResizing = VBLibrary.MSFlexGridLib.AllowUserResizeSettings.flexResizeColumns
		Me.grCot.Appearance = VBLibrary.MSFlexGridLib.AppearanceSettings.flexFlat
		Me.grCot.BackColor = System.Drawing.Color.White
		Me.grCot.BackColorBkg = System.Drawing.Color.Empty
		Me.grCot.BackColorFixed = System.Drawing.Color.Empty
		Me.grCot.BackColorSel = System.Drawing.Color.Empty
		Me.grCot.BorderStyle = VBLibrary.MSFlexGridLib.BorderStyleSettings.flexBorderNone
		Me.grCot.Cols = 7
		Me.grCot.FixedCols = 0
		Me.grCot.FocusRect = VBLibrary.MSFlexGridLib.FocusRectSettings.flexFocusNone
		Me.grCot.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.grCot.ForeColorFixed = System.Drawing.Color.Empty
		Me.grCot.ForeColorSel = System.Drawing.Color.Red
		Me.grCot.FormatString = Nothing
		Me.grCot.GridColor = System.Drawing.Color.Empty
		Me.grCot.GridColorFixed = System.Drawing.Color.Empty
		Me.grCot.GridLines = VBLibrary.MSFlexGridLib.GridLineSettings.flexGridNone
		Me.grCot.GridLinesFixed = VBLibrary.MSFlexGridLib.GridLineSettings.flexGridNone
		Me.grCot.GridLineWidth = 0
		Me.grCot.HighLight = VBLibrary.MSFlexGridLib.HighLightSettings.flexHighlightWithFocus
		Me.grCot.Location = New System.Drawing.Point(8, 172)
		Me.grCot.Name = "grCot"
		Me.grCot.Redraw = False
		Me.grCot.SelectionMode = VBLibrary.MSFlexGridLib.SelectionModeSettings.flexSelectionByRow
		Me.grCot.Size = New System.Drawing.Size(987, 313)
		Me.grCot.TabIndex = 1
		'
		'CRTBAR1
		'
		Me.CRTBAR1.Align = VBLibrary.VBRUN.AlignConstants.vbAlignTop
		Me.CRTBAR1.AutoRedraw = True
		Me.CRTBAR1.BackColor = System.Drawing.SystemColors.Control
		Me.CRTBAR1.Dock = System.Windows.Forms.DockStyle.Top
		Me.CRTBAR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CRTBAR1.Location = New System.Drawing.Point(0, 49)
		Me.CRTBAR1.Name = "CRTBAR1"
		Me.CRTBAR1.Size = New System.Drawing.Size(1004, 39)
		Me.CRTBAR1.TabIndex = 9
		'
		'f77HistoricoConvTrabInterm
		'
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
		Me.AutoSize = True
		Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
		Me.BorderStyle = VBLibrary.VBRUN.FormBorderStyleConstants.vbFixedSingle
		Me.ClientSize = New System.Drawing.Size(1004, 492)
		Me.Controls.Add(Me.frEdicao)
		Me.Controls.Add(Me.CRMATR1)
		Me.Controls.Add(Me.grCot)
		Me.Controls.Add(Me.CRTBAR1)
		Me.Controls.Add(Me.Picture1)
		Me.HelpContextID = 40205000
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(1, 74)
		Me.MaxButton = False
		Me.MDIChild = True
		Me.Name = "f77HistoricoConvTrabInterm"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Tag = "4335000"
		Me.Text = "Registros Legais"
		Me.frEdicao.ResumeLayout(False)
		Me.frEdicao.PerformLayout()
		Me.frIndLocTrab.ResumeLayout(False)
		Me.frLocalTrabalho.ResumeLayout(False)
		Me.frLocalTrabalho.PerformLayout()
		Me.Frame2.ResumeLayout(False)
		Me.Frame2.PerformLayout()
		Me.Frame3.ResumeLayout(False)
		Me.Frame3.PerformLayout()
		Me.Frame1.ResumeLayout(False)
		Me.Frame1.PerformLayout()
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
#End Region
End Class
