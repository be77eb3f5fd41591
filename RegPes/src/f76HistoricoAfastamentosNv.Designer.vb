<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f76HistoricoAfastamentosNv
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		InitializeComponents()
	End Sub
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub InitializeComponents()
		Me.ObjectIsInitializing = True
		InitializeComponent()
		cmdPLst = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)(New VBLibrary.VB6CommandButton() {cmdPLst_000, cmdPLst_001})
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
	Public cmdPLst As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Me.CRTBAR1 = New CRToolBar80.CRTBAR()
		Me.CRMATR1 = New CRSelMat80.CRMATR()
		Me.grCot = New VBLibrary.VB6MSFlexGrid()
		Me.frEdicao = New VBLibrary.VB6Frame()
		Me.Label1 = New VBLibrary.VB6Label()
		Me.txTipoAfast = New VBLibrary.VB6TextBox()
		Me.cmdPLst_000 = New VBLibrary.VB6CommandButton()
		Me.lblTipoAfast = New VBLibrary.VB6Label()
		Me.Label2 = New VBLibrary.VB6Label()
		Me.txeDataInicio = New VBLibrary.VB6MaskEdBox()
		Me.Label3 = New VBLibrary.VB6Label()
		Me.txeDataRetorno = New VBLibrary.VB6MaskEdBox()
		Me.Label4 = New VBLibrary.VB6Label()
		Me.txMotivo = New VBLibrary.VB6TextBox()
		Me.cmdPLst_001 = New VBLibrary.VB6CommandButton()
		Me.lblMotivo = New VBLibrary.VB6Label()
		Me.Label5 = New VBLibrary.VB6Label()
		Me.txObservacao = New VBLibrary.VB6TextBox()
		Me.PL1 = New CRPLst80.PL()
		CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.CRMATR1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.PL1, System.ComponentModel.ISupportInitialize).BeginInit()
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
		Me.frEdicao.Size = New System.Drawing.Size(688, 156)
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
		Me.Label1.Text = "Tipo de Afastamento"
		Me.Label1.AutoSize = True
		Me.frEdicao.Controls.Add(Me.Label1)
		'
		'txTipoAfast
		'
		Me.txTipoAfast.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txTipoAfast.Location = New System.Drawing.Point(130, 20)
		Me.txTipoAfast.Size = New System.Drawing.Size(50, 20)
		Me.txTipoAfast.TabIndex = 5
		Me.txTipoAfast.Name = "txTipoAfast"
		Me.txTipoAfast.Text = ""
		Me.txTipoAfast.MaxLength = 3
		Me.frEdicao.Controls.Add(Me.txTipoAfast)
		'
		'cmdPLst_000
		'
		Me.cmdPLst_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPLst_000.Location = New System.Drawing.Point(184, 20)
		Me.cmdPLst_000.Size = New System.Drawing.Size(22, 20)
		Me.cmdPLst_000.TabIndex = 6
		Me.cmdPLst_000.Name = "cmdPLst_000"
		Me.cmdPLst_000.Text = "..."
		Me.frEdicao.Controls.Add(Me.cmdPLst_000)
		'
		'lblTipoAfast
		'
		Me.lblTipoAfast.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblTipoAfast.Location = New System.Drawing.Point(212, 24)
		Me.lblTipoAfast.Size = New System.Drawing.Size(460, 13)
		Me.lblTipoAfast.TabIndex = 7
		Me.lblTipoAfast.Name = "lblTipoAfast"
		Me.lblTipoAfast.Text = ""
		Me.frEdicao.Controls.Add(Me.lblTipoAfast)
		'
		'Label2
		'
		Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2.Location = New System.Drawing.Point(12, 52)
		Me.Label2.Size = New System.Drawing.Size(110, 13)
		Me.Label2.TabIndex = 8
		Me.Label2.Name = "Label2"
		Me.Label2.Text = "Início do Afastamento"
		Me.Label2.AutoSize = True
		Me.frEdicao.Controls.Add(Me.Label2)
		'
		'txeDataInicio
		'
		Me.txeDataInicio.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.txeDataInicio.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.txeDataInicio.HidePromptOnLeave = True
		Me.txeDataInicio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txeDataInicio.Location = New System.Drawing.Point(130, 48)
		Me.txeDataInicio.Size = New System.Drawing.Size(81, 20)
		Me.txeDataInicio.TabIndex = 9
		Me.txeDataInicio.Name = "txeDataInicio"
		Me.txeDataInicio.Mask = "##/##/####"
		Me.frEdicao.Controls.Add(Me.txeDataInicio)
		'
		'Label3
		'
		Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label3.Location = New System.Drawing.Point(230, 52)
		Me.Label3.Size = New System.Drawing.Size(90, 13)
		Me.Label3.TabIndex = 10
		Me.Label3.Name = "Label3"
		Me.Label3.Text = "Data de Retorno"
		Me.Label3.AutoSize = True
		Me.frEdicao.Controls.Add(Me.Label3)
		'
		'txeDataRetorno
		'
		Me.txeDataRetorno.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.txeDataRetorno.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.txeDataRetorno.HidePromptOnLeave = True
		Me.txeDataRetorno.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txeDataRetorno.Location = New System.Drawing.Point(330, 48)
		Me.txeDataRetorno.Size = New System.Drawing.Size(81, 20)
		Me.txeDataRetorno.TabIndex = 11
		Me.txeDataRetorno.Name = "txeDataRetorno"
		Me.txeDataRetorno.Mask = "##/##/####"
		Me.frEdicao.Controls.Add(Me.txeDataRetorno)
		'
		'Label4
		'
		Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label4.Location = New System.Drawing.Point(12, 80)
		Me.Label4.Size = New System.Drawing.Size(110, 13)
		Me.Label4.TabIndex = 12
		Me.Label4.Name = "Label4"
		Me.Label4.Text = "Motivo (eSocial)"
		Me.Label4.AutoSize = True
		Me.frEdicao.Controls.Add(Me.Label4)
		'
		'txMotivo
		'
		Me.txMotivo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txMotivo.Location = New System.Drawing.Point(130, 76)
		Me.txMotivo.Size = New System.Drawing.Size(50, 20)
		Me.txMotivo.TabIndex = 13
		Me.txMotivo.Name = "txMotivo"
		Me.txMotivo.Text = ""
		Me.txMotivo.MaxLength = 3
		Me.frEdicao.Controls.Add(Me.txMotivo)
		'
		'cmdPLst_001
		'
		Me.cmdPLst_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPLst_001.Location = New System.Drawing.Point(184, 76)
		Me.cmdPLst_001.Size = New System.Drawing.Size(22, 20)
		Me.cmdPLst_001.TabIndex = 14
		Me.cmdPLst_001.Name = "cmdPLst_001"
		Me.cmdPLst_001.Text = "..."
		Me.frEdicao.Controls.Add(Me.cmdPLst_001)
		'
		'lblMotivo
		'
		Me.lblMotivo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblMotivo.Location = New System.Drawing.Point(212, 80)
		Me.lblMotivo.Size = New System.Drawing.Size(460, 13)
		Me.lblMotivo.TabIndex = 15
		Me.lblMotivo.Name = "lblMotivo"
		Me.lblMotivo.Text = ""
		Me.frEdicao.Controls.Add(Me.lblMotivo)
		'
		'Label5
		'
		Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label5.Location = New System.Drawing.Point(12, 108)
		Me.Label5.Size = New System.Drawing.Size(110, 13)
		Me.Label5.TabIndex = 16
		Me.Label5.Name = "Label5"
		Me.Label5.Text = "Observação"
		Me.Label5.AutoSize = True
		Me.frEdicao.Controls.Add(Me.Label5)
		'
		'txObservacao
		'
		Me.txObservacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txObservacao.Location = New System.Drawing.Point(130, 104)
		Me.txObservacao.Size = New System.Drawing.Size(540, 20)
		Me.txObservacao.TabIndex = 17
		Me.txObservacao.Name = "txObservacao"
		Me.txObservacao.Text = ""
		Me.txObservacao.MaxLength = 255
		Me.frEdicao.Controls.Add(Me.txObservacao)
		'
		'PL1
		'
		Me.PL1.InvisibleAtRuntime = True
		Me.PL1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PL1.Location = New System.Drawing.Point(4, 440)
		Me.PL1.Size = New System.Drawing.Size(22, 22)
		Me.PL1.TabIndex = 18
		Me.PL1.Name = "PL1"
		Me.Controls.Add(Me.PL1)
		'
		'f76HistoricoAfastamentosNv
		'
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
		Me.BorderStyle = VBLibrary.VBRUN.FormBorderStyleConstants.vbFixedSingle
		Me.ClientSize = New System.Drawing.Size(700, 470)
		Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.MaxButton = False
		Me.MinButton = False
		Me.MDIChild = True
		Me.Name = "f76HistoricoAfastamentosNv"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "Registro de Afastamentos"
		CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.CRMATR1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.PL1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub
	Public WithEvents CRTBAR1 As CRToolBar80.CRTBAR
	Public WithEvents CRMATR1 As CRSelMat80.CRMATR
	Public WithEvents grCot As VBLibrary.VB6MSFlexGrid
	Public WithEvents frEdicao As VBLibrary.VB6Frame
	Public WithEvents Label1 As VBLibrary.VB6Label
	Public WithEvents txTipoAfast As VBLibrary.VB6TextBox
	Public WithEvents cmdPLst_000 As VBLibrary.VB6CommandButton
	Public WithEvents lblTipoAfast As VBLibrary.VB6Label
	Public WithEvents Label2 As VBLibrary.VB6Label
	Public WithEvents txeDataInicio As VBLibrary.VB6MaskEdBox
	Public WithEvents Label3 As VBLibrary.VB6Label
	Public WithEvents txeDataRetorno As VBLibrary.VB6MaskEdBox
	Public WithEvents Label4 As VBLibrary.VB6Label
	Public WithEvents txMotivo As VBLibrary.VB6TextBox
	Public WithEvents cmdPLst_001 As VBLibrary.VB6CommandButton
	Public WithEvents lblMotivo As VBLibrary.VB6Label
	Public WithEvents Label5 As VBLibrary.VB6Label
	Public WithEvents txObservacao As VBLibrary.VB6TextBox
	Public WithEvents PL1 As CRPLst80.PL
#End Region
End Class
