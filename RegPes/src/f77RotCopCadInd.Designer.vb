<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f77RotCopCadInd
#Region "Windows Form Designer generated code "
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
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
	Public cmdPL1 As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)
    Public WithEvents CRTBAR1 As CRToolBar80.CRTBAR
	Public WithEvents Picture1 As VBLibrary.VB6PictureBox
	Public WithEvents lblTitulo As VBLibrary.VB6Label
	Public WithEvents Label96 As VBLibrary.VB6Label
	Public WithEvents fraDadosAdmissao As VBLibrary.VB6Frame
	Public WithEvents Frame2 As VBLibrary.VB6Frame
	Public WithEvents txtCodMotivo As VBLibrary.VB6TextBox
	Public WithEvents cmdPL1_000 As VBLibrary.VB6CommandButton
	Public WithEvents txtSalario As VBLibrary.VB6TextBox
	Public WithEvents lblDenMotivo As VBLibrary.VB6Label
    Public WithEvents CRTPES1 As CRTPes80.CRTPES
    Public WithEvents CRFILIAL1 As CRSelFilial80.CRFILIAL
    Public WithEvents CREMP1 As CREmp80.CREMP
	Public WithEvents Frame1 As VBLibrary.VB6Frame
	Public WithEvents chkAutomatica As VBLibrary.VB6CheckBox
	Public WithEvents txtMatricula As VBLibrary.VB6TextBox
	Public WithEvents lblMatric As VBLibrary.VB6Label
	Public WithEvents Label2 As VBLibrary.VB6Label
	Public WithEvents Label7 As VBLibrary.VB6Label
	Public WithEvents Label5 As VBLibrary.VB6Label
    Public WithEvents CRMATR2 As CRSelMat80.CRMATR
	Public WithEvents PL1 As CRPLst80.PL
    'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f77RotCopCadInd))
		Me.CRTBAR1 = New CRToolBar80.CRTBAR
        Me.Picture1 = New VBLibrary.VB6PictureBox
        Me.lblTitulo = New VBLibrary.VB6Label
        Me.Label96 = New VBLibrary.VB6Label
        Me.fraDadosAdmissao = New VBLibrary.VB6Frame
        Me.CREMP1 = New CREmp80.CREMP
        Me.CRFILIAL1 = New CRSelFilial80.CRFILIAL
        Me.CRTPES1 = New CRTPes80.CRTPES
        Me.Frame2 = New VBLibrary.VB6Frame
        Me.txtCodMotivo = New VBLibrary.VB6TextBox
        Me.cmdPL1_000 = New VBLibrary.VB6CommandButton
        Me.txtSalario = New VBLibrary.VB6TextBox
        Me.lblDenMotivo = New VBLibrary.VB6Label
        Me.Frame1 = New VBLibrary.VB6Frame
        Me.chkAutomatica = New VBLibrary.VB6CheckBox
        Me.txtMatricula = New VBLibrary.VB6TextBox
        Me.lblMatric = New VBLibrary.VB6Label
        Me.Label2 = New VBLibrary.VB6Label
        Me.Label7 = New VBLibrary.VB6Label
        Me.Label5 = New VBLibrary.VB6Label
        Me.CRMATR2 = New CRSelMat80.CRMATR
        Me.PL1 = New CRPLst80.PL
        CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Picture1.SuspendLayout()
        Me.fraDadosAdmissao.SuspendLayout()
        CType(Me.CREMP1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CRFILIAL1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CRTPES1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame2.SuspendLayout()
        Me.Frame1.SuspendLayout()
        CType(Me.CRMATR2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PL1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CRTBAR1
        '
        Me.CRTBAR1.Align = VBLibrary.VBRUN.AlignConstants.vbAlignTop
        Me.CRTBAR1.BackColor = System.Drawing.SystemColors.Control
        Me.CRTBAR1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CRTBAR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRTBAR1.Location = New System.Drawing.Point(0, 49)
        Me.CRTBAR1.Name = "CRTBAR1"
        Me.CRTBAR1.Size = New System.Drawing.Size(461, 39)
        Me.CRTBAR1.TabIndex = 14
        '
        'Picture1
        '
        Me.Picture1.AutoSize = True
        Me.Picture1.BackColor = System.Drawing.SystemColors.Window
        Me.Picture1.BorderStyle = VBLibrary.VB6BorderStyleConstants.FixedSingle
        Me.Picture1.Controls.Add(Me.lblTitulo)
        Me.Picture1.Controls.Add(Me.Label96)
        Me.Picture1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Picture1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(0, 0)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.Size = New System.Drawing.Size(461, 49)
        Me.Picture1.TabIndex = 3
        '
        'lblTitulo
        '
        Me.lblTitulo.AutoSize = True
        Me.lblTitulo.BackColor = System.Drawing.SystemColors.Control
        Me.lblTitulo.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.lblTitulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitulo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTitulo.Location = New System.Drawing.Point(8, 4)
        Me.lblTitulo.Name = "lblTitulo"
        Me.lblTitulo.Size = New System.Drawing.Size(295, 13)
        Me.lblTitulo.TabIndex = 5
        Me.lblTitulo.Text = "Rotina de Cópia de Cadastro de Pessoal Individual"
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.BackColor = System.Drawing.SystemColors.Control
        Me.Label96.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.Label96.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label96.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label96.Location = New System.Drawing.Point(28, 24)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(416, 13)
        Me.Label96.TabIndex = 4
        Me.Label96.Text = "Copia o Cadastro de Pessoal de um determinado colaborador para uma nova matrícula"
        '
        'fraDadosAdmissao
        '
        Me.fraDadosAdmissao.BackColor = System.Drawing.SystemColors.Control
        Me.fraDadosAdmissao.Controls.Add(Me.CREMP1)
        Me.fraDadosAdmissao.Controls.Add(Me.CRFILIAL1)
        Me.fraDadosAdmissao.Controls.Add(Me.CRTPES1)
        Me.fraDadosAdmissao.Controls.Add(Me.Frame2)
        Me.fraDadosAdmissao.Controls.Add(Me.Frame1)
        Me.fraDadosAdmissao.Controls.Add(Me.Label2)
        Me.fraDadosAdmissao.Controls.Add(Me.Label7)
        Me.fraDadosAdmissao.Controls.Add(Me.Label5)
        Me.fraDadosAdmissao.Enabled = False
        Me.fraDadosAdmissao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraDadosAdmissao.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraDadosAdmissao.Location = New System.Drawing.Point(8, 172)
        Me.fraDadosAdmissao.Name = "fraDadosAdmissao"
        Me.fraDadosAdmissao.Size = New System.Drawing.Size(445, 277)
        Me.fraDadosAdmissao.TabIndex = 0
        Me.fraDadosAdmissao.TabStop = False
        Me.fraDadosAdmissao.Text = "Dados para Admissão"
        '
        'CREMP1
        '
        Me.CREMP1.BackColor = System.Drawing.SystemColors.Control
        Me.CREMP1.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.CREMP1.CR_CodEmpresa = ""
        Me.CREMP1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CREMP1.Location = New System.Drawing.Point(20, 40)
        Me.CREMP1.Name = "CREMP1"
        Me.CREMP1.Size = New System.Drawing.Size(408, 24)
        Me.CREMP1.TabIndex = 12
        '
        'CRFILIAL1
        '
        Me.CRFILIAL1.BackColor = System.Drawing.SystemColors.Control
        Me.CRFILIAL1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRFILIAL1.Location = New System.Drawing.Point(20, 83)
        Me.CRFILIAL1.MinimumSize = New System.Drawing.Size(150, 23)
        Me.CRFILIAL1.Name = "CRFILIAL1"
        Me.CRFILIAL1.Size = New System.Drawing.Size(365, 24)
        Me.CRFILIAL1.TabIndex = 13
        '
        'CRTPES1
        '
        Me.CRTPES1.BackColor = System.Drawing.SystemColors.Control
        Me.CRTPES1.CR_CodTipoPessoa = ""
        Me.CRTPES1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRTPES1.Location = New System.Drawing.Point(20, 128)
        Me.CRTPES1.MinimumSize = New System.Drawing.Size(150, 23)
        Me.CRTPES1.Name = "CRTPES1"
        Me.CRTPES1.Size = New System.Drawing.Size(365, 24)
        Me.CRTPES1.TabIndex = 6
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.txtCodMotivo)
        Me.Frame2.Controls.Add(Me.cmdPL1_000)
        Me.Frame2.Controls.Add(Me.txtSalario)
        Me.Frame2.Controls.Add(Me.lblDenMotivo)
        Me.Frame2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(20, 208)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Size = New System.Drawing.Size(405, 53)
        Me.Frame2.TabIndex = 16
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "Código do Motivo de Alteração / Salário"
        '
        'txtCodMotivo
        '
        Me.txtCodMotivo.Enabled = False
        Me.txtCodMotivo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodMotivo.Location = New System.Drawing.Point(8, 20)
        Me.txtCodMotivo.Name = "txtCodMotivo"
        Me.txtCodMotivo.Size = New System.Drawing.Size(37, 20)
        Me.txtCodMotivo.TabIndex = 19
        Me.txtCodMotivo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmdPL1_000
        '
        Me.cmdPL1_000.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPL1_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPL1_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPL1_000.Location = New System.Drawing.Point(49, 19)
        Me.cmdPL1_000.Name = "cmdPL1_000"
        Me.cmdPL1_000.Picture = CType(resources.GetObject("cmdPL1_000.Picture"), System.Drawing.Image)
        Me.cmdPL1_000.Size = New System.Drawing.Size(24, 22)
        Me.cmdPL1_000.TabIndex = 18
        Me.cmdPL1_000.Text = "..."
        Me.cmdPL1_000.UseVisualStyleBackColor = False
        '
        'txtSalario
        '
        Me.txtSalario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSalario.Location = New System.Drawing.Point(284, 20)
        Me.txtSalario.Name = "txtSalario"
        Me.txtSalario.Size = New System.Drawing.Size(108, 20)
        Me.txtSalario.TabIndex = 17
        Me.txtSalario.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblDenMotivo
        '
        Me.lblDenMotivo.BackColor = System.Drawing.SystemColors.Control
        Me.lblDenMotivo.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.lblDenMotivo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDenMotivo.ForeColor = System.Drawing.SystemColors.Highlight
        Me.lblDenMotivo.Location = New System.Drawing.Point(74, 24)
        Me.lblDenMotivo.Name = "lblDenMotivo"
        Me.lblDenMotivo.Size = New System.Drawing.Size(202, 13)
        Me.lblDenMotivo.TabIndex = 20
        Me.lblDenMotivo.Text = "lblDenMotivo"
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.chkAutomatica)
        Me.Frame1.Controls.Add(Me.txtMatricula)
        Me.Frame1.Controls.Add(Me.lblMatric)
        Me.Frame1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(20, 152)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Size = New System.Drawing.Size(405, 49)
        Me.Frame1.TabIndex = 7
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Matrícula"
        '
        'chkAutomatica
        '
        Me.chkAutomatica.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutomatica.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAutomatica.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkAutomatica.Location = New System.Drawing.Point(20, 23)
        Me.chkAutomatica.Name = "chkAutomatica"
        Me.chkAutomatica.Size = New System.Drawing.Size(144, 17)
        Me.chkAutomatica.TabIndex = 9
        Me.chkAutomatica.Text = "Numeração automática"
        Me.chkAutomatica.UseVisualStyleBackColor = False
        '
        'txtMatricula
        '
        Me.txtMatricula.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMatricula.Location = New System.Drawing.Point(284, 20)
        Me.txtMatricula.Multiline = True
        Me.txtMatricula.Name = "txtMatricula"
        Me.txtMatricula.Size = New System.Drawing.Size(109, 21)
        Me.txtMatricula.TabIndex = 8
        Me.txtMatricula.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblMatric
        '
        Me.lblMatric.AutoSize = True
        Me.lblMatric.BackColor = System.Drawing.SystemColors.Control
        Me.lblMatric.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.lblMatric.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMatric.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMatric.Location = New System.Drawing.Point(236, 23)
        Me.lblMatric.Name = "lblMatric"
        Me.lblMatric.Size = New System.Drawing.Size(44, 13)
        Me.lblMatric.TabIndex = 10
        Me.lblMatric.Text = "Número"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(17, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(87, 13)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "Empresa Destino"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(17, 111)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(120, 13)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "Tipo de Pessoa Destino"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(17, 67)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(66, 13)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Filial Destino"
        '
        'CRMATR2
        '
        Me.CRMATR2.BackColor = System.Drawing.SystemColors.Control
        Me.CRMATR2.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.CRMATR2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRMATR2.Location = New System.Drawing.Point(2, 92)
        Me.CRMATR2.MaximumSize = New System.Drawing.Size(694, 98)
        Me.CRMATR2.MinimumSize = New System.Drawing.Size(414, 76)
        Me.CRMATR2.Name = "CRMATR2"
        Me.CRMATR2.ScaleMode = VBLibrary.VBRUN.ScaleModeConstants.vbPixels
        Me.CRMATR2.Size = New System.Drawing.Size(452, 76)
        Me.CRMATR2.TabIndex = 15
        '
        'PL1
        '
        Me.PL1.BackColor = System.Drawing.SystemColors.Control
        Me.PL1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PL1.InvisibleAtRuntime = True
        Me.PL1.KeyPreview = True
        Me.PL1.Location = New System.Drawing.Point(0, 104)
        Me.PL1.Name = "PL1"
        Me.PL1.Size = New System.Drawing.Size(22, 22)
        Me.PL1.TabIndex = 16
        '
        'f77RotCopCadInd
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BorderStyle = VBLibrary.VBRUN.FormBorderStyleConstants.vbFixedSingle
        Me.ClientSize = New System.Drawing.Size(461, 457)
        Me.Controls.Add(Me.CRTBAR1)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.fraDadosAdmissao)
        Me.Controls.Add(Me.CRMATR2)
        Me.Controls.Add(Me.PL1)
        Me.HelpContextID = 50205000
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(0, -3)
        Me.MaxButton = False
        Me.MDIChild = True
        Me.MinButton = False
        Me.MinimizeBox = False
        Me.Name = "f77RotCopCadInd"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Manutenção"
        CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Picture1.ResumeLayout(False)
        Me.Picture1.PerformLayout()
        Me.fraDadosAdmissao.ResumeLayout(False)
        Me.fraDadosAdmissao.PerformLayout()
        CType(Me.CREMP1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CRFILIAL1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CRTPES1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        CType(Me.CRMATR2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PL1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region
End Class
