Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fRelSalCtbrImp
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fRelSalCtbrImp))
        Me.Picture1 = New VBLibrary.VB6PictureBox()
        Me.lblTitulo = New VBLibrary.VB6Label()
        Me.Label96 = New VBLibrary.VB6Label()
        Me.CRMATR1 = New CRSelMat80.CRMATR()
        Me.Frame2 = New VBLibrary.VB6Frame()
        Me.opSalContrib_001 = New VBLibrary.VB6OptionButton()
        Me.opSalContrib_000 = New VBLibrary.VB6OptionButton()
        Me.Frame1 = New VBLibrary.VB6Frame()
        Me.txNroMeses = New VBLibrary.VB6TextBox()
        Me.opOpcSal_003 = New VBLibrary.VB6OptionButton()
        Me.opOpcSal_002 = New VBLibrary.VB6OptionButton()
        Me.opOpcSal_001 = New VBLibrary.VB6OptionButton()
        Me.opOpcSal_000 = New VBLibrary.VB6OptionButton()
        Me.Label5 = New VBLibrary.VB6Label()
        Me.txeCompet = New VBLibrary.VB6MaskEdBox()
        Me.txeDtDoc = New VBLibrary.VB6MaskEdBox()
        Me.CRTBAR1 = New CRToolBar80.CRTBAR()
        Me.Shape2 = New VBLibrary.VB6Shape()
        Me.Label6 = New VBLibrary.VB6Label()
        Me.Label3 = New VBLibrary.VB6Label()
        Me.Label2 = New VBLibrary.VB6Label()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Picture1.SuspendLayout()
        CType(Me.CRMATR1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame2.SuspendLayout()
        Me.Frame1.SuspendLayout()
        CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Shape2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Picture1
        '
        Me.Picture1.AutoSize = True
        Me.Picture1.BackColor = System.Drawing.SystemColors.Window
        Me.Picture1.BorderStyle = VBLibrary.VB6BorderStyleConstants.Fixed_Single
        Me.Picture1.Controls.Add(Me.lblTitulo)
        Me.Picture1.Controls.Add(Me.Label96)
        Me.Picture1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Picture1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(0, 0)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.Size = New System.Drawing.Size(417, 49)
        Me.Picture1.TabIndex = 16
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
        Me.lblTitulo.Size = New System.Drawing.Size(64, 13)
        Me.lblTitulo.TabIndex = 18
        Me.lblTitulo.Text = "Impressão"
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
        Me.Label96.Size = New System.Drawing.Size(186, 13)
        Me.Label96.TabIndex = 17
        Me.Label96.Text = "Emissão dos Salários de Contribuição."
        '
        'CRMATR1
        '
        Me.CRMATR1.BackColor = System.Drawing.SystemColors.Control
        Me.CRMATR1.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.CRMATR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRMATR1.Location = New System.Drawing.Point(3, 88)
        Me.CRMATR1.MaximumSize = New System.Drawing.Size(694, 98)
        Me.CRMATR1.MinimumSize = New System.Drawing.Size(414, 76)
        Me.CRMATR1.Name = "CRMATR1"
        Me.CRMATR1.ScaleMode = VBLibrary.VBRUN.ScaleModeConstants.vbPixels
        Me.CRMATR1.Size = New System.Drawing.Size(414, 98)
        Me.CRMATR1.TabIndex = 15
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.opSalContrib_001)
        Me.Frame2.Controls.Add(Me.opSalContrib_000)
        Me.Frame2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(8, 312)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Size = New System.Drawing.Size(401, 45)
        Me.Frame2.TabIndex = 12
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "Salário de Contribuição"
        '
        'opSalContrib_001
        '
        Me.opSalContrib_001.BackColor = System.Drawing.SystemColors.Control
        Me.opSalContrib_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opSalContrib_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opSalContrib_001.Location = New System.Drawing.Point(220, 20)
        Me.opSalContrib_001.Name = "opSalContrib_001"
        Me.opSalContrib_001.Size = New System.Drawing.Size(147, 17)
        Me.opSalContrib_001.TabIndex = 14
        Me.opSalContrib_001.TabStop = True
        Me.opSalContrib_001.Text = "Somatório de Rubricas"
        Me.opSalContrib_001.UseVisualStyleBackColor = False
        '
        'opSalContrib_000
        '
        Me.opSalContrib_000.BackColor = System.Drawing.SystemColors.Control
        Me.opSalContrib_000.Checked = True
        Me.opSalContrib_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opSalContrib_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opSalContrib_000.Location = New System.Drawing.Point(12, 20)
        Me.opSalContrib_000.Name = "opSalContrib_000"
        Me.opSalContrib_000.Size = New System.Drawing.Size(183, 17)
        Me.opSalContrib_000.TabIndex = 13
        Me.opSalContrib_000.TabStop = True
        Me.opSalContrib_000.Text = "Rubrica Específica (Ex.: 604)"
        Me.opSalContrib_000.UseVisualStyleBackColor = False
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.txNroMeses)
        Me.Frame1.Controls.Add(Me.opOpcSal_003)
        Me.Frame1.Controls.Add(Me.opOpcSal_002)
        Me.Frame1.Controls.Add(Me.opOpcSal_001)
        Me.Frame1.Controls.Add(Me.opOpcSal_000)
        Me.Frame1.Controls.Add(Me.Label5)
        Me.Frame1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(8, 240)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Size = New System.Drawing.Size(401, 69)
        Me.Frame1.TabIndex = 5
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Opção Salários de Contribuição"
        '
        'txNroMeses
        '
        Me.txNroMeses.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txNroMeses.Location = New System.Drawing.Point(110, 40)
        Me.txNroMeses.MaxLength = 10
        Me.txNroMeses.Name = "txNroMeses"
        Me.txNroMeses.Size = New System.Drawing.Size(53, 20)
        Me.txNroMeses.TabIndex = 10
        '
        'opOpcSal_003
        '
        Me.opOpcSal_003.BackColor = System.Drawing.SystemColors.Control
        Me.opOpcSal_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opOpcSal_003.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opOpcSal_003.Location = New System.Drawing.Point(12, 42)
        Me.opOpcSal_003.Name = "opOpcSal_003"
        Me.opOpcSal_003.Size = New System.Drawing.Size(95, 16)
        Me.opOpcSal_003.TabIndex = 9
        Me.opOpcSal_003.TabStop = True
        Me.opOpcSal_003.Text = "Seleção Livre"
        Me.opOpcSal_003.UseVisualStyleBackColor = False
        '
        'opOpcSal_002
        '
        Me.opOpcSal_002.BackColor = System.Drawing.SystemColors.Control
        Me.opOpcSal_002.Checked = True
        Me.opOpcSal_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opOpcSal_002.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opOpcSal_002.Location = New System.Drawing.Point(264, 20)
        Me.opOpcSal_002.Name = "opOpcSal_002"
        Me.opOpcSal_002.Size = New System.Drawing.Size(119, 16)
        Me.opOpcSal_002.TabIndex = 8
        Me.opOpcSal_002.TabStop = True
        Me.opOpcSal_002.Text = "Últimos 60 Salários"
        Me.opOpcSal_002.UseVisualStyleBackColor = False
        '
        'opOpcSal_001
        '
        Me.opOpcSal_001.BackColor = System.Drawing.SystemColors.Control
        Me.opOpcSal_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opOpcSal_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opOpcSal_001.Location = New System.Drawing.Point(136, 20)
        Me.opOpcSal_001.Name = "opOpcSal_001"
        Me.opOpcSal_001.Size = New System.Drawing.Size(123, 16)
        Me.opOpcSal_001.TabIndex = 7
        Me.opOpcSal_001.TabStop = True
        Me.opOpcSal_001.Text = "Últimos 48 Salários"
        Me.opOpcSal_001.UseVisualStyleBackColor = False
        '
        'opOpcSal_000
        '
        Me.opOpcSal_000.BackColor = System.Drawing.SystemColors.Control
        Me.opOpcSal_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opOpcSal_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opOpcSal_000.Location = New System.Drawing.Point(12, 20)
        Me.opOpcSal_000.Name = "opOpcSal_000"
        Me.opOpcSal_000.Size = New System.Drawing.Size(119, 16)
        Me.opOpcSal_000.TabIndex = 6
        Me.opOpcSal_000.TabStop = True
        Me.opOpcSal_000.Text = "Últimos 36 Salários"
        Me.opOpcSal_000.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Blue
        Me.Label5.Location = New System.Drawing.Point(171, 44)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(180, 14)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "(Informe em número de meses.)"
        '
        'txeCompet
        '
        Me.txeCompet.ClipMode = VBLibrary.MSMask.ClipModeConstants.ExcludeLiterals
        Me.txeCompet.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeCompet.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeCompet.HidePromptOnLeave = True
        Me.txeCompet.Location = New System.Drawing.Point(208, 192)
        Me.txeCompet.Mask = "####\/##"
        Me.txeCompet.Name = "txeCompet"
        Me.txeCompet.ResetOnPrompt = False
        Me.txeCompet.ResetOnSpace = False
        Me.txeCompet.Size = New System.Drawing.Size(62, 20)
        Me.txeCompet.TabIndex = 0
        Me.txeCompet.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'txeDtDoc
        '
        Me.txeDtDoc.ClipMode = VBLibrary.MSMask.ClipModeConstants.ExcludeLiterals
        Me.txeDtDoc.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeDtDoc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeDtDoc.HidePromptOnLeave = True
        Me.txeDtDoc.Location = New System.Drawing.Point(220, 368)
        Me.txeDtDoc.Mask = "##/##/####"
        Me.txeDtDoc.Name = "txeDtDoc"
        Me.txeDtDoc.ResetOnPrompt = False
        Me.txeDtDoc.ResetOnSpace = False
        Me.txeDtDoc.Size = New System.Drawing.Size(73, 20)
        Me.txeDtDoc.TabIndex = 1
        Me.txeDtDoc.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'CRTBAR1
        '
        Me.CRTBAR1.Align = VBLibrary.VBRUN.AlignConstants.vbAlignTop
        Me.CRTBAR1.BackColor = System.Drawing.SystemColors.Control
        Me.CRTBAR1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CRTBAR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRTBAR1.Location = New System.Drawing.Point(0, 49)
        Me.CRTBAR1.Name = "CRTBAR1"
        Me.CRTBAR1.Size = New System.Drawing.Size(417, 39)
        Me.CRTBAR1.TabIndex = 19
        '
        'Shape2
        '
        Me.Shape2.Container = Me
        Me.Shape2.Height = 735
        Me.Shape2.Left = 120
        Me.Shape2.Name = "Shape2"
        Me.Shape2.Name6 = "Shape2"
        Me.Shape2.ParentForm = Me
        Me.Shape2.Top = 2760
        Me.Shape2.Width = 6015
        '
        'Label6
        '
        Me.Label6.Appearance = VBLibrary.VB6AppearanceConstants.Flat
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.SystemColors.Window
        Me.Label6.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label6.Location = New System.Drawing.Point(8, 371)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(206, 13)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "Informe a data da geração do documento:"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.Location = New System.Drawing.Point(16, 216)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(366, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "A competência acima deve corresponder ao último mês da relação."
        '
        'Label2
        '
        Me.Label2.Appearance = VBLibrary.VB6AppearanceConstants.Flat
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.Window
        Me.Label2.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label2.Location = New System.Drawing.Point(16, 195)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(183, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Informe a competência de referência:"
        '
        'fRelSalCtbrImp
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BorderStyle = VBLibrary.VBRUN.FormBorderStyleConstants.FixedSingle
        Me.ClientSize = New System.Drawing.Size(417, 397)
        Me.Controls.Add(Me.CRTBAR1)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.CRMATR1)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.txeCompet)
        Me.Controls.Add(Me.txeDtDoc)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.HelpContextID = 315000
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(113, 114)
        Me.MaxButton = False
        Me.MDIChild = True
        Me.MinButton = False
        Me.MinimizeBox = False
        Me.Name = "fRelSalCtbrImp"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Relação dos Salários de Contribuição"
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Picture1.ResumeLayout(False)
        Me.Picture1.PerformLayout()
        CType(Me.CRMATR1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame2.ResumeLayout(False)
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Shape2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents Picture1 As VBLibrary.VB6PictureBox
    Public WithEvents lblTitulo As VBLibrary.VB6Label
    Public WithEvents Label96 As VBLibrary.VB6Label
    Public WithEvents CRMATR1 As CRSelMat80.CRMATR
    Public WithEvents Frame2 As VBLibrary.VB6Frame
    Public WithEvents opSalContrib_001 As VBLibrary.VB6OptionButton
    Public WithEvents opSalContrib_000 As VBLibrary.VB6OptionButton
    Public WithEvents Frame1 As VBLibrary.VB6Frame
    Public WithEvents txNroMeses As VBLibrary.VB6TextBox
    Public WithEvents opOpcSal_003 As VBLibrary.VB6OptionButton
    Public WithEvents opOpcSal_002 As VBLibrary.VB6OptionButton
    Public WithEvents opOpcSal_001 As VBLibrary.VB6OptionButton
    Public WithEvents opOpcSal_000 As VBLibrary.VB6OptionButton
    Public WithEvents Label5 As VBLibrary.VB6Label
    Public WithEvents txeCompet As VBLibrary.VB6MaskEdBox
    Public WithEvents txeDtDoc As VBLibrary.VB6MaskEdBox
    Public WithEvents CRTBAR1 As CRToolBar80.CRTBAR
    Public WithEvents Shape2 As VBLibrary.VB6Shape
    Public WithEvents Label6 As VBLibrary.VB6Label
    Public WithEvents Label3 As VBLibrary.VB6Label
    Public WithEvents Label2 As VBLibrary.VB6Label
End Class
