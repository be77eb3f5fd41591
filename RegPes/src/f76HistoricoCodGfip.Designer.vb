<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f76HistoricoCodGfip
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		InitializeComponents()
	End Sub
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub InitializeComponents()
		Me.ObjectIsInitializing = True
		InitializeComponent()
		Me.ObjectIsInitializing = False
	End Sub
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		Try
			If Disposing AndAlso components IsNot Nothing Then components.Dispose()
		Finally
			MyBase.Dispose(Disposing)
		End Try
	End Sub
	Private components As System.ComponentModel.IContainer
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Me.CRTBAR1 = New CRToolBar80.CRTBAR()
		Me.CRMATR1 = New CRSelMat80.CRMATR()
		Me.grCot = New VBLibrary.VB6MSFlexGrid()
		Me.frEdicao = New VBLibrary.VB6Frame()
		Me.Label1 = New VBLibrary.VB6Label()
		Me.txeData = New VBLibrary.VB6MaskEdBox()
		Me.Label2 = New VBLibrary.VB6Label()
		Me.txCategTrab = New VBLibrary.VB6TextBox()
		Me.Label3 = New VBLibrary.VB6Label()
		Me.txClasseContrib = New VBLibrary.VB6TextBox()
		Me.Label4 = New VBLibrary.VB6Label()
		Me.txOcorrencia = New VBLibrary.VB6TextBox()
		Me.Label5 = New VBLibrary.VB6Label()
		Me.txESCodCateg = New VBLibrary.VB6TextBox()
		Me.Label6 = New VBLibrary.VB6Label()
		Me.txESGrauExp = New VBLibrary.VB6TextBox()
		CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.CRMATR1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'CRTBAR1
		'
		Me.CRTBAR1.Align = VBLibrary.VBRUN.AlignConstants.vbAlignTop
		Me.CRTBAR1.Dock = System.Windows.Forms.DockStyle.Top
		Me.CRTBAR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CRTBAR1.Location = New System.Drawing.Point(0, 0)
		Me.CRTBAR1.Size = New System.Drawing.Size(700, 39)
		Me.CRTBAR1.TabIndex = 0
		Me.CRTBAR1.Name = "CRTBAR1"
		Me.Controls.Add(Me.CRTBAR1)
		'
		'CRMATR1
		'
		Me.CRMATR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CRMATR1.Location = New System.Drawing.Point(1, 42)
		Me.CRMATR1.Size = New System.Drawing.Size(694, 76)
		Me.CRMATR1.TabIndex = 1
		Me.CRMATR1.Name = "CRMATR1"
		Me.CRMATR1.ScaleMode = VBLibrary.VBRUN.ScaleModeConstants.vbPixels
		Me.Controls.Add(Me.CRMATR1)
		'
		'grCot
		'
		Me.grCot.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.grCot.Location = New System.Drawing.Point(6, 122)
		Me.grCot.Size = New System.Drawing.Size(688, 180)
		Me.grCot.TabIndex = 2
		Me.grCot.Name = "grCot"
		Me.Controls.Add(Me.grCot)
		'
		'frEdicao
		'
		Me.frEdicao.TabStop = False
		Me.frEdicao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.frEdicao.Location = New System.Drawing.Point(6, 306)
		Me.frEdicao.Size = New System.Drawing.Size(688, 136)
		Me.frEdicao.TabIndex = 3
		Me.frEdicao.Name = "frEdicao"
		Me.frEdicao.Text = "Edição"
		Me.frEdicao.Visible = False
		Me.Controls.Add(Me.frEdicao)
		'
		'Label1
		'
		Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.Location = New System.Drawing.Point(12, 24)
		Me.Label1.Size = New System.Drawing.Size(110, 13)
		Me.Label1.TabIndex = 4
		Me.Label1.Name = "Label1"
		Me.Label1.Text = "Data"
		Me.Label1.AutoSize = True
		Me.frEdicao.Controls.Add(Me.Label1)
		'
		'txeData
		'
		Me.txeData.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.txeData.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.txeData.HidePromptOnLeave = True
		Me.txeData.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txeData.Location = New System.Drawing.Point(150, 20)
		Me.txeData.Size = New System.Drawing.Size(81, 20)
		Me.txeData.TabIndex = 5
		Me.txeData.Name = "txeData"
		Me.txeData.Mask = "##/##/####"
		Me.frEdicao.Controls.Add(Me.txeData)
		'
		'Label2
		'
		Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2.Location = New System.Drawing.Point(12, 52)
		Me.Label2.Size = New System.Drawing.Size(130, 13)
		Me.Label2.TabIndex = 6
		Me.Label2.Name = "Label2"
		Me.Label2.Text = "Categoria do Trabalhador"
		Me.Label2.AutoSize = True
		Me.frEdicao.Controls.Add(Me.Label2)
		'
		'txCategTrab
		'
		Me.txCategTrab.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCategTrab.Location = New System.Drawing.Point(150, 48)
		Me.txCategTrab.Size = New System.Drawing.Size(50, 20)
		Me.txCategTrab.TabIndex = 7
		Me.txCategTrab.Name = "txCategTrab"
		Me.txCategTrab.Text = ""
		Me.txCategTrab.MaxLength = 2
		Me.frEdicao.Controls.Add(Me.txCategTrab)
		'
		'Label3
		'
		Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label3.Location = New System.Drawing.Point(240, 52)
		Me.Label3.Size = New System.Drawing.Size(130, 13)
		Me.Label3.TabIndex = 8
		Me.Label3.Name = "Label3"
		Me.Label3.Text = "Classe de Contribuição"
		Me.Label3.AutoSize = True
		Me.frEdicao.Controls.Add(Me.Label3)
		'
		'txClasseContrib
		'
		Me.txClasseContrib.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txClasseContrib.Location = New System.Drawing.Point(380, 48)
		Me.txClasseContrib.Size = New System.Drawing.Size(50, 20)
		Me.txClasseContrib.TabIndex = 9
		Me.txClasseContrib.Name = "txClasseContrib"
		Me.txClasseContrib.Text = ""
		Me.txClasseContrib.MaxLength = 2
		Me.frEdicao.Controls.Add(Me.txClasseContrib)
		'
		'Label4
		'
		Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label4.Location = New System.Drawing.Point(12, 80)
		Me.Label4.Size = New System.Drawing.Size(130, 13)
		Me.Label4.TabIndex = 10
		Me.Label4.Name = "Label4"
		Me.Label4.Text = "Ocorrência (Exposição)"
		Me.Label4.AutoSize = True
		Me.frEdicao.Controls.Add(Me.Label4)
		'
		'txOcorrencia
		'
		Me.txOcorrencia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txOcorrencia.Location = New System.Drawing.Point(150, 76)
		Me.txOcorrencia.Size = New System.Drawing.Size(50, 20)
		Me.txOcorrencia.TabIndex = 11
		Me.txOcorrencia.Name = "txOcorrencia"
		Me.txOcorrencia.Text = ""
		Me.txOcorrencia.MaxLength = 2
		Me.frEdicao.Controls.Add(Me.txOcorrencia)
		'
		'Label5
		'
		Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label5.Location = New System.Drawing.Point(240, 80)
		Me.Label5.Size = New System.Drawing.Size(130, 13)
		Me.Label5.TabIndex = 12
		Me.Label5.Name = "Label5"
		Me.Label5.Text = "Categoria eSocial"
		Me.Label5.AutoSize = True
		Me.frEdicao.Controls.Add(Me.Label5)
		'
		'txESCodCateg
		'
		Me.txESCodCateg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txESCodCateg.Location = New System.Drawing.Point(380, 76)
		Me.txESCodCateg.Size = New System.Drawing.Size(50, 20)
		Me.txESCodCateg.TabIndex = 13
		Me.txESCodCateg.Name = "txESCodCateg"
		Me.txESCodCateg.Text = ""
		Me.txESCodCateg.MaxLength = 3
		Me.frEdicao.Controls.Add(Me.txESCodCateg)
		'
		'Label6
		'
		Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label6.Location = New System.Drawing.Point(12, 108)
		Me.Label6.Size = New System.Drawing.Size(130, 13)
		Me.Label6.TabIndex = 14
		Me.Label6.Name = "Label6"
		Me.Label6.Text = "Grau de Exposição eSocial"
		Me.Label6.AutoSize = True
		Me.frEdicao.Controls.Add(Me.Label6)
		'
		'txESGrauExp
		'
		Me.txESGrauExp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txESGrauExp.Location = New System.Drawing.Point(150, 104)
		Me.txESGrauExp.Size = New System.Drawing.Size(50, 20)
		Me.txESGrauExp.TabIndex = 15
		Me.txESGrauExp.Name = "txESGrauExp"
		Me.txESGrauExp.Text = ""
		Me.txESGrauExp.MaxLength = 1
		Me.frEdicao.Controls.Add(Me.txESGrauExp)
		'
		'f76HistoricoCodGfip
		'
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
		Me.BorderStyle = VBLibrary.VBRUN.FormBorderStyleConstants.vbFixedSingle
		Me.ClientSize = New System.Drawing.Size(700, 450)
		Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.MaxButton = False
		Me.MinButton = False
		Me.MDIChild = True
		Me.Name = "f76HistoricoCodGfip"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "Histórico de Códigos GFIP/eSocial"
		CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.CRMATR1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub
	Public WithEvents CRTBAR1 As CRToolBar80.CRTBAR
	Public WithEvents CRMATR1 As CRSelMat80.CRMATR
	Public WithEvents grCot As VBLibrary.VB6MSFlexGrid
	Public WithEvents frEdicao As VBLibrary.VB6Frame
	Public WithEvents Label1 As VBLibrary.VB6Label
	Public WithEvents txeData As VBLibrary.VB6MaskEdBox
	Public WithEvents Label2 As VBLibrary.VB6Label
	Public WithEvents txCategTrab As VBLibrary.VB6TextBox
	Public WithEvents Label3 As VBLibrary.VB6Label
	Public WithEvents txClasseContrib As VBLibrary.VB6TextBox
	Public WithEvents Label4 As VBLibrary.VB6Label
	Public WithEvents txOcorrencia As VBLibrary.VB6TextBox
	Public WithEvents Label5 As VBLibrary.VB6Label
	Public WithEvents txESCodCateg As VBLibrary.VB6TextBox
	Public WithEvents Label6 As VBLibrary.VB6Label
	Public WithEvents txESGrauExp As VBLibrary.VB6TextBox
#End Region
End Class
