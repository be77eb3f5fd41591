<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fEdTpAfast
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fEdTpAfast))
        Me.feESocial = New VBLibrary.VB6Frame()
        Me.chkContemplaCAT = New VBLibrary.VB6CheckBox()
        Me.chkIntegraESocial = New VBLibrary.VB6CheckBox()
        Me.frCodAfastamentos = New VBLibrary.VB6Frame()
        Me.cmdPlstPr_004 = New VBLibrary.VB6CommandButton()
        Me.txCodESocial = New VBLibrary.VB6TextBox()
        Me.cmdPlstPr_002 = New VBLibrary.VB6CommandButton()
        Me.txCodRsRAIS = New VBLibrary.VB6TextBox()
        Me.cmdPlstPr_001 = New VBLibrary.VB6CommandButton()
        Me.txCodFGTS = New VBLibrary.VB6TextBox()
        Me.txRetCodFGTS = New VBLibrary.VB6TextBox()
        Me.cmdPlstPr_003 = New VBLibrary.VB6CommandButton()
        Me.Label9 = New VBLibrary.VB6Label()
        Me.lblCodESocial = New VBLibrary.VB6Label()
        Me.lblCodRsRAIS = New VBLibrary.VB6Label()
        Me.lblRsRAIS = New VBLibrary.VB6Label()
        Me.lblCodFGTS = New VBLibrary.VB6Label()
        Me.lblFGTS = New VBLibrary.VB6Label()
        Me.lblRetFGTS = New VBLibrary.VB6Label()
        Me.Label2 = New VBLibrary.VB6Label()
        Me.Label3 = New VBLibrary.VB6Label()
        Me.Label4 = New VBLibrary.VB6Label()
        Me.frAfeta = New VBLibrary.VB6Frame()
        Me.chkAfetaFerias = New VBLibrary.VB6CheckBox()
        Me.chkAfeta13Sal = New VBLibrary.VB6CheckBox()
        Me.chkAfetaRais = New VBLibrary.VB6CheckBox()
        Me.Picture1 = New VBLibrary.VB6PictureBox()
        Me.Label5 = New VBLibrary.VB6Label()
        Me.Label1 = New VBLibrary.VB6Label()
        Me.txTipMovim = New VBLibrary.VB6TextBox()
        Me.txDenominacao = New VBLibrary.VB6TextBox()
        Me.PL1 = New CRPLst80.PL()
        Me.CRTBAR1 = New CRToolBar80.CRTBAR()
        Me.Label7 = New VBLibrary.VB6Label()
        Me.Label6 = New VBLibrary.VB6Label()
        Me.VB6Frame1 = New VBLibrary.VB6Frame()
        Me.chkSuspContrFerias = New VBLibrary.VB6CheckBox()
        Me.feESocial.SuspendLayout()
        Me.frCodAfastamentos.SuspendLayout()
        Me.frAfeta.SuspendLayout()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Picture1.SuspendLayout()
        CType(Me.PL1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.VB6Frame1.SuspendLayout()
        Me.SuspendLayout()
        '
        'feESocial
        '
        Me.feESocial.BackColor = System.Drawing.SystemColors.Control
        Me.feESocial.Controls.Add(Me.chkContemplaCAT)
        Me.feESocial.Controls.Add(Me.chkIntegraESocial)
        Me.feESocial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.feESocial.ForeColor = System.Drawing.SystemColors.ControlText
        Me.feESocial.Location = New System.Drawing.Point(8, 248)
        Me.feESocial.Name = "feESocial"
        Me.feESocial.Size = New System.Drawing.Size(173, 65)
        Me.feESocial.TabIndex = 31
        Me.feESocial.TabStop = False
        '
        'chkContemplaCAT
        '
        Me.chkContemplaCAT.BackColor = System.Drawing.SystemColors.Control
        Me.chkContemplaCAT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkContemplaCAT.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkContemplaCAT.Location = New System.Drawing.Point(16, 40)
        Me.chkContemplaCAT.Name = "chkContemplaCAT"
        Me.chkContemplaCAT.Size = New System.Drawing.Size(120, 17)
        Me.chkContemplaCAT.TabIndex = 33
        Me.chkContemplaCAT.Text = "Contempla CAT"
        Me.chkContemplaCAT.UseVisualStyleBackColor = False
        '
        'chkIntegraESocial
        '
        Me.chkIntegraESocial.BackColor = System.Drawing.SystemColors.Control
        Me.chkIntegraESocial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkIntegraESocial.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkIntegraESocial.Location = New System.Drawing.Point(16, 16)
        Me.chkIntegraESocial.Name = "chkIntegraESocial"
        Me.chkIntegraESocial.Size = New System.Drawing.Size(120, 17)
        Me.chkIntegraESocial.TabIndex = 32
        Me.chkIntegraESocial.Text = "Integra eSocial"
        Me.chkIntegraESocial.UseVisualStyleBackColor = False
        '
        'frCodAfastamentos
        '
        Me.frCodAfastamentos.BackColor = System.Drawing.SystemColors.Control
        Me.frCodAfastamentos.Controls.Add(Me.cmdPlstPr_004)
        Me.frCodAfastamentos.Controls.Add(Me.txCodESocial)
        Me.frCodAfastamentos.Controls.Add(Me.cmdPlstPr_002)
        Me.frCodAfastamentos.Controls.Add(Me.txCodRsRAIS)
        Me.frCodAfastamentos.Controls.Add(Me.cmdPlstPr_001)
        Me.frCodAfastamentos.Controls.Add(Me.txCodFGTS)
        Me.frCodAfastamentos.Controls.Add(Me.txRetCodFGTS)
        Me.frCodAfastamentos.Controls.Add(Me.cmdPlstPr_003)
        Me.frCodAfastamentos.Controls.Add(Me.Label9)
        Me.frCodAfastamentos.Controls.Add(Me.lblCodESocial)
        Me.frCodAfastamentos.Controls.Add(Me.lblCodRsRAIS)
        Me.frCodAfastamentos.Controls.Add(Me.lblRsRAIS)
        Me.frCodAfastamentos.Controls.Add(Me.lblCodFGTS)
        Me.frCodAfastamentos.Controls.Add(Me.lblFGTS)
        Me.frCodAfastamentos.Controls.Add(Me.lblRetFGTS)
        Me.frCodAfastamentos.Controls.Add(Me.Label2)
        Me.frCodAfastamentos.Controls.Add(Me.Label3)
        Me.frCodAfastamentos.Controls.Add(Me.Label4)
        Me.frCodAfastamentos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frCodAfastamentos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frCodAfastamentos.Location = New System.Drawing.Point(188, 129)
        Me.frCodAfastamentos.Name = "frCodAfastamentos"
        Me.frCodAfastamentos.Size = New System.Drawing.Size(401, 184)
        Me.frCodAfastamentos.TabIndex = 12
        Me.frCodAfastamentos.TabStop = False
        '
        'cmdPlstPr_004
        '
        Me.cmdPlstPr_004.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlstPr_004.DisabledPicture = CType(resources.GetObject("cmdPlstPr_004.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlstPr_004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlstPr_004.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlstPr_004.Location = New System.Drawing.Point(120, 91)
        Me.cmdPlstPr_004.Name = "cmdPlstPr_004"
        Me.cmdPlstPr_004.Picture = CType(resources.GetObject("cmdPlstPr_004.Picture"), System.Drawing.Image)
        Me.cmdPlstPr_004.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlstPr_004.TabIndex = 18
        Me.cmdPlstPr_004.Text = "..."
        Me.cmdPlstPr_004.UseVisualStyleBackColor = False
        '
        'txCodESocial
        '
        Me.txCodESocial.Enabled = False
        Me.txCodESocial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCodESocial.Location = New System.Drawing.Point(76, 92)
        Me.txCodESocial.MaxLength = 2
        Me.txCodESocial.Name = "txCodESocial"
        Me.txCodESocial.Size = New System.Drawing.Size(41, 20)
        Me.txCodESocial.TabIndex = 17
        '
        'cmdPlstPr_002
        '
        Me.cmdPlstPr_002.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlstPr_002.DisabledPicture = CType(resources.GetObject("cmdPlstPr_002.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlstPr_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlstPr_002.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlstPr_002.Location = New System.Drawing.Point(120, 60)
        Me.cmdPlstPr_002.Name = "cmdPlstPr_002"
        Me.cmdPlstPr_002.Picture = CType(resources.GetObject("cmdPlstPr_002.Picture"), System.Drawing.Image)
        Me.cmdPlstPr_002.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlstPr_002.TabIndex = 16
        Me.cmdPlstPr_002.Text = "..."
        Me.cmdPlstPr_002.UseVisualStyleBackColor = False
        '
        'txCodRsRAIS
        '
        Me.txCodRsRAIS.Enabled = False
        Me.txCodRsRAIS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCodRsRAIS.Location = New System.Drawing.Point(76, 61)
        Me.txCodRsRAIS.MaxLength = 2
        Me.txCodRsRAIS.Name = "txCodRsRAIS"
        Me.txCodRsRAIS.Size = New System.Drawing.Size(41, 20)
        Me.txCodRsRAIS.TabIndex = 15
        '
        'cmdPlstPr_001
        '
        Me.cmdPlstPr_001.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlstPr_001.DisabledPicture = CType(resources.GetObject("cmdPlstPr_001.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlstPr_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlstPr_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlstPr_001.Location = New System.Drawing.Point(120, 31)
        Me.cmdPlstPr_001.Name = "cmdPlstPr_001"
        Me.cmdPlstPr_001.Picture = CType(resources.GetObject("cmdPlstPr_001.Picture"), System.Drawing.Image)
        Me.cmdPlstPr_001.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlstPr_001.TabIndex = 14
        Me.cmdPlstPr_001.Text = "..."
        Me.cmdPlstPr_001.UseVisualStyleBackColor = False
        '
        'txCodFGTS
        '
        Me.txCodFGTS.Enabled = False
        Me.txCodFGTS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCodFGTS.Location = New System.Drawing.Point(76, 32)
        Me.txCodFGTS.MaxLength = 2
        Me.txCodFGTS.Name = "txCodFGTS"
        Me.txCodFGTS.Size = New System.Drawing.Size(41, 20)
        Me.txCodFGTS.TabIndex = 13
        '
        'txRetCodFGTS
        '
        Me.txRetCodFGTS.Enabled = False
        Me.txRetCodFGTS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txRetCodFGTS.Location = New System.Drawing.Point(76, 156)
        Me.txRetCodFGTS.MaxLength = 2
        Me.txRetCodFGTS.Name = "txRetCodFGTS"
        Me.txRetCodFGTS.Size = New System.Drawing.Size(41, 20)
        Me.txRetCodFGTS.TabIndex = 20
        '
        'cmdPlstPr_003
        '
        Me.cmdPlstPr_003.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlstPr_003.DisabledPicture = CType(resources.GetObject("cmdPlstPr_003.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlstPr_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlstPr_003.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlstPr_003.Location = New System.Drawing.Point(120, 155)
        Me.cmdPlstPr_003.Name = "cmdPlstPr_003"
        Me.cmdPlstPr_003.Picture = CType(resources.GetObject("cmdPlstPr_003.Picture"), System.Drawing.Image)
        Me.cmdPlstPr_003.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlstPr_003.TabIndex = 22
        Me.cmdPlstPr_003.Text = "..."
        Me.cmdPlstPr_003.UseVisualStyleBackColor = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(6, 95)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(67, 13)
        Me.Label9.TabIndex = 30
        Me.Label9.Text = "Cód. eSocial"
        '
        'lblCodESocial
        '
        Me.lblCodESocial.BackColor = System.Drawing.SystemColors.Control
        Me.lblCodESocial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodESocial.ForeColor = System.Drawing.Color.Blue
        Me.lblCodESocial.Location = New System.Drawing.Point(147, 96)
        Me.lblCodESocial.Name = "lblCodESocial"
        Me.lblCodESocial.Size = New System.Drawing.Size(245, 13)
        Me.lblCodESocial.TabIndex = 29
        Me.lblCodESocial.Text = "lblCodESocial"
        '
        'lblCodRsRAIS
        '
        Me.lblCodRsRAIS.AutoSize = True
        Me.lblCodRsRAIS.BackColor = System.Drawing.SystemColors.Control
        Me.lblCodRsRAIS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodRsRAIS.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCodRsRAIS.Location = New System.Drawing.Point(16, 64)
        Me.lblCodRsRAIS.Name = "lblCodRsRAIS"
        Me.lblCodRsRAIS.Size = New System.Drawing.Size(57, 13)
        Me.lblCodRsRAIS.TabIndex = 28
        Me.lblCodRsRAIS.Text = "Cód. RAIS"
        '
        'lblRsRAIS
        '
        Me.lblRsRAIS.BackColor = System.Drawing.SystemColors.Control
        Me.lblRsRAIS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRsRAIS.ForeColor = System.Drawing.Color.Blue
        Me.lblRsRAIS.Location = New System.Drawing.Point(147, 65)
        Me.lblRsRAIS.Name = "lblRsRAIS"
        Me.lblRsRAIS.Size = New System.Drawing.Size(241, 13)
        Me.lblRsRAIS.TabIndex = 27
        Me.lblRsRAIS.Text = "lblRsRAIS"
        '
        'lblCodFGTS
        '
        Me.lblCodFGTS.AutoSize = True
        Me.lblCodFGTS.BackColor = System.Drawing.SystemColors.Control
        Me.lblCodFGTS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodFGTS.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCodFGTS.Location = New System.Drawing.Point(13, 35)
        Me.lblCodFGTS.Name = "lblCodFGTS"
        Me.lblCodFGTS.Size = New System.Drawing.Size(60, 13)
        Me.lblCodFGTS.TabIndex = 26
        Me.lblCodFGTS.Text = "Cód. FGTS"
        '
        'lblFGTS
        '
        Me.lblFGTS.BackColor = System.Drawing.SystemColors.Control
        Me.lblFGTS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFGTS.ForeColor = System.Drawing.Color.Blue
        Me.lblFGTS.Location = New System.Drawing.Point(147, 36)
        Me.lblFGTS.Name = "lblFGTS"
        Me.lblFGTS.Size = New System.Drawing.Size(241, 13)
        Me.lblFGTS.TabIndex = 25
        Me.lblFGTS.Text = "lblFGTS"
        '
        'lblRetFGTS
        '
        Me.lblRetFGTS.BackColor = System.Drawing.SystemColors.Control
        Me.lblRetFGTS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRetFGTS.ForeColor = System.Drawing.Color.Blue
        Me.lblRetFGTS.Location = New System.Drawing.Point(147, 160)
        Me.lblRetFGTS.Name = "lblRetFGTS"
        Me.lblRetFGTS.Size = New System.Drawing.Size(237, 13)
        Me.lblRetFGTS.TabIndex = 24
        Me.lblRetFGTS.Text = "lblRetFGTS"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(13, 159)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 13)
        Me.Label2.TabIndex = 23
        Me.Label2.Text = "Cód. FGTS"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(8, 12)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(129, 13)
        Me.Label3.TabIndex = 21
        Me.Label3.Text = "Cód. Afastamento (Saída)"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(8, 136)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(138, 13)
        Me.Label4.TabIndex = 19
        Me.Label4.Text = "Cód. Afastamento (Retorno)"
        '
        'frAfeta
        '
        Me.frAfeta.BackColor = System.Drawing.SystemColors.Control
        Me.frAfeta.Controls.Add(Me.chkAfetaFerias)
        Me.frAfeta.Controls.Add(Me.chkAfeta13Sal)
        Me.frAfeta.Controls.Add(Me.chkAfetaRais)
        Me.frAfeta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frAfeta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frAfeta.Location = New System.Drawing.Point(8, 128)
        Me.frAfeta.Name = "frAfeta"
        Me.frAfeta.Size = New System.Drawing.Size(173, 73)
        Me.frAfeta.TabIndex = 8
        Me.frAfeta.TabStop = False
        '
        'chkAfetaFerias
        '
        Me.chkAfetaFerias.BackColor = System.Drawing.SystemColors.Control
        Me.chkAfetaFerias.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAfetaFerias.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkAfetaFerias.Location = New System.Drawing.Point(12, 13)
        Me.chkAfetaFerias.Name = "chkAfetaFerias"
        Me.chkAfetaFerias.Size = New System.Drawing.Size(156, 17)
        Me.chkAfetaFerias.TabIndex = 11
        Me.chkAfetaFerias.Text = "Afeta direito de Férias"
        Me.chkAfetaFerias.UseVisualStyleBackColor = False
        '
        'chkAfeta13Sal
        '
        Me.chkAfeta13Sal.BackColor = System.Drawing.SystemColors.Control
        Me.chkAfeta13Sal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAfeta13Sal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkAfeta13Sal.Location = New System.Drawing.Point(12, 33)
        Me.chkAfeta13Sal.Name = "chkAfeta13Sal"
        Me.chkAfeta13Sal.Size = New System.Drawing.Size(159, 17)
        Me.chkAfeta13Sal.TabIndex = 10
        Me.chkAfeta13Sal.Text = "Afeta direito ao 13 Salário"
        Me.chkAfeta13Sal.UseVisualStyleBackColor = False
        '
        'chkAfetaRais
        '
        Me.chkAfetaRais.BackColor = System.Drawing.SystemColors.Control
        Me.chkAfetaRais.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAfetaRais.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkAfetaRais.Location = New System.Drawing.Point(12, 53)
        Me.chkAfetaRais.Name = "chkAfetaRais"
        Me.chkAfetaRais.Size = New System.Drawing.Size(116, 17)
        Me.chkAfetaRais.TabIndex = 9
        Me.chkAfetaRais.Text = "Afeta RAIS"
        Me.chkAfetaRais.UseVisualStyleBackColor = False
        '
        'Picture1
        '
        Me.Picture1.AutoRedraw = True
        Me.Picture1.AutoSize = True
        Me.Picture1.BackColor = System.Drawing.SystemColors.Window
        Me.Picture1.BorderStyle = VBLibrary.VB6BorderStyleConstants.vbBSSolid
        Me.Picture1.Controls.Add(Me.Label5)
        Me.Picture1.Controls.Add(Me.Label1)
        Me.Picture1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Picture1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(0, 0)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.Size = New System.Drawing.Size(597, 49)
        Me.Picture1.TabIndex = 4
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(8, 4)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(136, 13)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "Tipos de Afastamentos"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(24, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(250, 13)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Manutenção do cadastro de tipos de afastamentos."
        '
        'txTipMovim
        '
        Me.txTipMovim.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txTipMovim.Location = New System.Drawing.Point(8, 104)
        Me.txTipMovim.MaxLength = 2
        Me.txTipMovim.Name = "txTipMovim"
        Me.txTipMovim.Size = New System.Drawing.Size(81, 20)
        Me.txTipMovim.TabIndex = 0
        '
        'txDenominacao
        '
        Me.txDenominacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txDenominacao.Location = New System.Drawing.Point(108, 104)
        Me.txDenominacao.MaxLength = 50
        Me.txDenominacao.Name = "txDenominacao"
        Me.txDenominacao.Size = New System.Drawing.Size(481, 20)
        Me.txDenominacao.TabIndex = 1
        '
        'PL1
        '
        Me.PL1.BackColor = System.Drawing.SystemColors.Control
        Me.PL1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PL1.InvisibleAtRuntime = True
        Me.PL1.KeyPreview = True
        Me.PL1.Location = New System.Drawing.Point(216, 84)
        Me.PL1.Name = "PL1"
        Me.PL1.Size = New System.Drawing.Size(22, 22)
        Me.PL1.TabIndex = 32
        '
        'CRTBAR1
        '
        Me.CRTBAR1.Align = VBLibrary.VBRUN.AlignConstants.vbAlignTop
        Me.CRTBAR1.BackColor = System.Drawing.SystemColors.Control
        Me.CRTBAR1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CRTBAR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRTBAR1.Location = New System.Drawing.Point(0, 49)
        Me.CRTBAR1.Name = "CRTBAR1"
        Me.CRTBAR1.Size = New System.Drawing.Size(597, 39)
        Me.CRTBAR1.TabIndex = 7
        '
        'Label7
        '
        Me.Label7.Appearance = VBLibrary.VB6AppearanceConstants.ccFlat
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.SystemColors.Window
        Me.Label7.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label7.Location = New System.Drawing.Point(105, 88)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(73, 13)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "Denominação"
        '
        'Label6
        '
        Me.Label6.Appearance = VBLibrary.VB6AppearanceConstants.ccFlat
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.SystemColors.Window
        Me.Label6.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label6.Location = New System.Drawing.Point(5, 88)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(90, 13)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "Tipo Afastamento"
        '
        'VB6Frame1
        '
        Me.VB6Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.VB6Frame1.Controls.Add(Me.chkSuspContrFerias)
        Me.VB6Frame1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VB6Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VB6Frame1.Location = New System.Drawing.Point(8, 202)
        Me.VB6Frame1.Name = "VB6Frame1"
        Me.VB6Frame1.Size = New System.Drawing.Size(172, 45)
        Me.VB6Frame1.TabIndex = 33
        Me.VB6Frame1.TabStop = False
        '
        'chkSuspContrFerias
        '
        Me.chkSuspContrFerias.BackColor = System.Drawing.SystemColors.Control
        Me.chkSuspContrFerias.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSuspContrFerias.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkSuspContrFerias.Location = New System.Drawing.Point(11, 12)
        Me.chkSuspContrFerias.Name = "chkSuspContrFerias"
        Me.chkSuspContrFerias.Size = New System.Drawing.Size(155, 31)
        Me.chkSuspContrFerias.TabIndex = 32
        Me.chkSuspContrFerias.Text = "Suspensão de Contrato com Reflexo nas Férias"
        Me.chkSuspContrFerias.UseVisualStyleBackColor = False
        '
        'fEdTpAfast
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BorderStyle = VBLibrary.VBRUN.FormBorderStyleConstants.vbFixedSingle
        Me.ClientSize = New System.Drawing.Size(597, 318)
        Me.ControlBox = False
        Me.Controls.Add(Me.VB6Frame1)
        Me.Controls.Add(Me.txTipMovim)
        Me.Controls.Add(Me.txDenominacao)
        Me.Controls.Add(Me.CRTBAR1)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.feESocial)
        Me.Controls.Add(Me.frCodAfastamentos)
        Me.Controls.Add(Me.frAfeta)
        Me.Controls.Add(Me.PL1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.HelpContextID = 40107100
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(84, 108)
        Me.MaxButton = False
        Me.MinButton = False
        Me.MinimizeBox = False
        Me.Name = "fEdTpAfast"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Form3"
        Me.feESocial.ResumeLayout(False)
        Me.frCodAfastamentos.ResumeLayout(False)
        Me.frCodAfastamentos.PerformLayout()
        Me.frAfeta.ResumeLayout(False)
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Picture1.ResumeLayout(False)
        Me.Picture1.PerformLayout()
        CType(Me.PL1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.VB6Frame1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents feESocial As VBLibrary.VB6Frame
    Public WithEvents chkContemplaCAT As VBLibrary.VB6CheckBox
    Public WithEvents chkIntegraESocial As VBLibrary.VB6CheckBox
    Public WithEvents frCodAfastamentos As VBLibrary.VB6Frame
    Public WithEvents cmdPlstPr_004 As VBLibrary.VB6CommandButton
    Public WithEvents txCodESocial As VBLibrary.VB6TextBox
    Public WithEvents cmdPlstPr_002 As VBLibrary.VB6CommandButton
    Public WithEvents txCodRsRAIS As VBLibrary.VB6TextBox
    Public WithEvents cmdPlstPr_001 As VBLibrary.VB6CommandButton
    Public WithEvents txCodFGTS As VBLibrary.VB6TextBox
    Public WithEvents txRetCodFGTS As VBLibrary.VB6TextBox
    Public WithEvents cmdPlstPr_003 As VBLibrary.VB6CommandButton
    Public WithEvents Label9 As VBLibrary.VB6Label
    Public WithEvents lblCodESocial As VBLibrary.VB6Label
    Public WithEvents lblCodRsRAIS As VBLibrary.VB6Label
    Public WithEvents lblRsRAIS As VBLibrary.VB6Label
    Public WithEvents lblCodFGTS As VBLibrary.VB6Label
    Public WithEvents lblFGTS As VBLibrary.VB6Label
    Public WithEvents lblRetFGTS As VBLibrary.VB6Label
    Public WithEvents Label2 As VBLibrary.VB6Label
    Public WithEvents Label3 As VBLibrary.VB6Label
    Public WithEvents Label4 As VBLibrary.VB6Label
    Public WithEvents frAfeta As VBLibrary.VB6Frame
    Public WithEvents chkAfetaFerias As VBLibrary.VB6CheckBox
    Public WithEvents chkAfeta13Sal As VBLibrary.VB6CheckBox
    Public WithEvents chkAfetaRais As VBLibrary.VB6CheckBox
    Public WithEvents Picture1 As VBLibrary.VB6PictureBox
    Public WithEvents Label1 As VBLibrary.VB6Label
    Public WithEvents Label5 As VBLibrary.VB6Label
    Public WithEvents txTipMovim As VBLibrary.VB6TextBox
    Public WithEvents txDenominacao As VBLibrary.VB6TextBox
    Public WithEvents PL1 As CRPLst80.PL
    Public WithEvents CRTBAR1 As CRToolBar80.CRTBAR
    Public WithEvents Label7 As VBLibrary.VB6Label
    Public WithEvents Label6 As VBLibrary.VB6Label
    Public WithEvents VB6Frame1 As VBLibrary.VB6Frame
    Public WithEvents chkSuspContrFerias As VBLibrary.VB6CheckBox
End Class
