<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f76AlteraTipoPessoa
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f76AlteraTipoPessoa))
        Me.frTransMov = New VBLibrary.VB6Frame()
        Me.cmdPlist = New VBLibrary.VB6CommandButton()
        Me.txNomeFol = New VBLibrary.VB6TextBox()
        Me.txeTpFolha = New VBLibrary.VB6MaskEdBox()
        Me.txeCompet = New VBLibrary.VB6MaskEdBox()
        Me.Label3 = New VBLibrary.VB6Label()
        Me.Label7 = New VBLibrary.VB6Label()
        Me.chkTransMov = New VBLibrary.VB6CheckBox()
        Me.CRTBAR1 = New CRToolBar80.CRTBAR()
        Me.Picture1 = New VBLibrary.VB6PictureBox()
        Me.Label1 = New VBLibrary.VB6Label()
        Me.Label2 = New VBLibrary.VB6Label()
        Me.CRMATR1 = New CRSelMat80.CRMATR()
        Me.frEdicao = New VBLibrary.VB6Frame()
        Me.CRTPES1 = New CRTPes80.CRTPES()
        Me.PL1 = New CRPLst80.PL()
        Me.Label4 = New VBLibrary.VB6Label()
        Me.frTransMov.SuspendLayout()
        CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Picture1.SuspendLayout()
        CType(Me.CRMATR1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frEdicao.SuspendLayout()
        CType(Me.CRTPES1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PL1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'frTransMov
        '
        Me.frTransMov.BackColor = System.Drawing.SystemColors.Control
        Me.frTransMov.Controls.Add(Me.cmdPlist)
        Me.frTransMov.Controls.Add(Me.txNomeFol)
        Me.frTransMov.Controls.Add(Me.txeTpFolha)
        Me.frTransMov.Controls.Add(Me.txeCompet)
        Me.frTransMov.Controls.Add(Me.Label3)
        Me.frTransMov.Controls.Add(Me.Label7)
        Me.frTransMov.Enabled = False
        Me.frTransMov.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frTransMov.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frTransMov.Location = New System.Drawing.Point(8, 280)
        Me.frTransMov.Name = "frTransMov"
        Me.frTransMov.Size = New System.Drawing.Size(401, 89)
        Me.frTransMov.TabIndex = 8
        Me.frTransMov.TabStop = False
        '
        'cmdPlist
        '
        Me.cmdPlist.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist.Location = New System.Drawing.Point(64, 31)
        Me.cmdPlist.Name = "cmdPlist"
        Me.cmdPlist.Picture = CType(resources.GetObject("cmdPlist.Picture"), System.Drawing.Image)
        Me.cmdPlist.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist.TabIndex = 10
        Me.cmdPlist.Text = "..."
        Me.cmdPlist.UseVisualStyleBackColor = False
        '
        'txNomeFol
        '
        Me.txNomeFol.Enabled = False
        Me.txNomeFol.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txNomeFol.Location = New System.Drawing.Point(96, 32)
        Me.txNomeFol.Name = "txNomeFol"
        Me.txNomeFol.Size = New System.Drawing.Size(293, 20)
        Me.txNomeFol.TabIndex = 9
        Me.txNomeFol.TabStop = False
        '
        'txeTpFolha
        '
        Me.txeTpFolha.ClipMode = VBLibrary.MSMask.ClipModeConstants.ExcludeLiterals
        Me.txeTpFolha.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeTpFolha.Enabled = False
        Me.txeTpFolha.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeTpFolha.HidePromptOnLeave = True
        Me.txeTpFolha.Location = New System.Drawing.Point(12, 32)
        Me.txeTpFolha.Mask = "####"
        Me.txeTpFolha.Name = "txeTpFolha"
        Me.txeTpFolha.ResetOnPrompt = False
        Me.txeTpFolha.ResetOnSpace = False
        Me.txeTpFolha.Size = New System.Drawing.Size(49, 20)
        Me.txeTpFolha.TabIndex = 11
        Me.txeTpFolha.TabStop = False
        Me.txeTpFolha.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'txeCompet
        '
        Me.txeCompet.ClipMode = VBLibrary.MSMask.ClipModeConstants.ExcludeLiterals
        Me.txeCompet.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeCompet.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeCompet.HidePromptOnLeave = True
        Me.txeCompet.Location = New System.Drawing.Point(324, 60)
        Me.txeCompet.Mask = "####\/##"
        Me.txeCompet.Name = "txeCompet"
        Me.txeCompet.ResetOnPrompt = False
        Me.txeCompet.ResetOnSpace = False
        Me.txeCompet.Size = New System.Drawing.Size(65, 20)
        Me.txeCompet.TabIndex = 13
        Me.txeCompet.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'Label3
        '
        Me.Label3.Appearance = VBLibrary.VB6AppearanceConstants.vb6FlatLook
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.SystemColors.Window
        Me.Label3.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label3.Location = New System.Drawing.Point(31, 63)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(283, 13)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "Competência a partir da qual o movimento será transferido:"
        '
        'Label7
        '
        Me.Label7.Appearance = VBLibrary.VB6AppearanceConstants.vb6FlatLook
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.SystemColors.Window
        Me.Label7.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label7.Location = New System.Drawing.Point(9, 16)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(273, 13)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Folha de Destino do Movimento da Folha de Pagamento"
        '
        'chkTransMov
        '
        Me.chkTransMov.BackColor = System.Drawing.SystemColors.Control
        Me.chkTransMov.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTransMov.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkTransMov.Location = New System.Drawing.Point(12, 260)
        Me.chkTransMov.Name = "chkTransMov"
        Me.chkTransMov.Size = New System.Drawing.Size(362, 17)
        Me.chkTransMov.TabIndex = 7
        Me.chkTransMov.Text = "Transfere movimento para folha vinculada ao novo tipo de Pessoa."
        Me.chkTransMov.UseVisualStyleBackColor = False
        '
        'CRTBAR1
        '
        Me.CRTBAR1.Align = VBLibrary.VBRUN.AlignConstants.vbAlignTop
        Me.CRTBAR1.BackColor = System.Drawing.SystemColors.Control
        Me.CRTBAR1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CRTBAR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRTBAR1.Location = New System.Drawing.Point(0, 49)
        Me.CRTBAR1.Name = "CRTBAR1"
        Me.CRTBAR1.Size = New System.Drawing.Size(420, 39)
        Me.CRTBAR1.TabIndex = 5
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.SystemColors.Window
        Me.Picture1.BorderStyle = VBLibrary.VB6BorderStyleConstants.vb6FixedSingle
        Me.Picture1.Controls.Add(Me.Label1)
        Me.Picture1.Controls.Add(Me.Label2)
        Me.Picture1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Picture1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(0, 0)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.Size = New System.Drawing.Size(420, 49)
        Me.Picture1.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(12, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(171, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Alteração do Tipo de Pessoa"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(28, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(293, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Permite trocar o Tipo de Pessoa do Colaborador selecionado"
        '
        'CRMATR1
        '
        Me.CRMATR1.BackColor = System.Drawing.SystemColors.Control
        Me.CRMATR1.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.CRMATR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRMATR1.Location = New System.Drawing.Point(8, 96)
        Me.CRMATR1.MaximumSize = New System.Drawing.Size(694, 98)
        Me.CRMATR1.MinimumSize = New System.Drawing.Size(414, 76)
        Me.CRMATR1.Name = "CRMATR1"
        Me.CRMATR1.ScaleMode = VBLibrary.VBRUN.ScaleModeConstants.vbPixels
        Me.CRMATR1.Size = New System.Drawing.Size(414, 98)
        Me.CRMATR1.TabIndex = 1
        '
        'frEdicao
        '
        Me.frEdicao.BackColor = System.Drawing.SystemColors.Control
        Me.frEdicao.Controls.Add(Me.CRTPES1)
        Me.frEdicao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frEdicao.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frEdicao.Location = New System.Drawing.Point(8, 196)
        Me.frEdicao.Name = "frEdicao"
        Me.frEdicao.Size = New System.Drawing.Size(401, 57)
        Me.frEdicao.TabIndex = 0
        Me.frEdicao.TabStop = False
        Me.frEdicao.Text = "Escolha o novo Tipo de Pessoa"
        '
        'CRTPES1
        '
        Me.CRTPES1.BackColor = System.Drawing.SystemColors.Control
        Me.CRTPES1.CR_CodTipoPessoa = ""
        Me.CRTPES1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRTPES1.Location = New System.Drawing.Point(12, 20)
        Me.CRTPES1.MinimumSize = New System.Drawing.Size(150, 23)
        Me.CRTPES1.Name = "CRTPES1"
        Me.CRTPES1.Size = New System.Drawing.Size(365, 24)
        Me.CRTPES1.TabIndex = 6
        '
        'PL1
        '
        Me.PL1.BackColor = System.Drawing.SystemColors.Control
        Me.PL1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PL1.InvisibleAtRuntime = True
        Me.PL1.KeyPreview = True
        Me.PL1.Location = New System.Drawing.Point(372, 256)
        Me.PL1.Name = "PL1"
        Me.PL1.Size = New System.Drawing.Size(22, 22)
        Me.PL1.TabIndex = 9
        '
        'Label4
        '
        Me.Label4.Appearance = VBLibrary.VB6AppearanceConstants.vb6FlatLook
        Me.Label4.BackColor = System.Drawing.SystemColors.Window
        Me.Label4.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.Location = New System.Drawing.Point(12, 376)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(400, 26)
        Me.Label4.TabIndex = 15
        Me.Label4.Text = "A transferência do movimento para outra folha somente é necessária se o novo tipo" & _
    " de pessoa não estiver vinculado à folha original."
        '
        'f76AlteraTipoPessoa
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BorderStyle = VBLibrary.VBRUN.FormBorderStyleConstants.vbFixedSingle
        Me.ClientSize = New System.Drawing.Size(420, 407)
        Me.Controls.Add(Me.CRTBAR1)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.frTransMov)
        Me.Controls.Add(Me.chkTransMov)
        Me.Controls.Add(Me.CRMATR1)
        Me.Controls.Add(Me.frEdicao)
        Me.Controls.Add(Me.PL1)
        Me.Controls.Add(Me.Label4)
        Me.HelpContextID = 40301000
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(82, 70)
        Me.MaxButton = False
        Me.MDIChild = True
        Me.Name = "f76AlteraTipoPessoa"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Tag = "4101200"
        Me.Text = "Manutenção Tipos de Pessoa (Colaborador)"
        Me.frTransMov.ResumeLayout(false)
        Me.frTransMov.PerformLayout
        CType(Me.CRTBAR1,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Picture1,System.ComponentModel.ISupportInitialize).EndInit
        Me.Picture1.ResumeLayout(false)
        Me.Picture1.PerformLayout
        CType(Me.CRMATR1,System.ComponentModel.ISupportInitialize).EndInit
        Me.frEdicao.ResumeLayout(false)
        CType(Me.CRTPES1,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.PL1,System.ComponentModel.ISupportInitialize).EndInit
        Me.ResumeLayout(false)

End Sub
    Public WithEvents frTransMov As VBLibrary.VB6Frame
    Public WithEvents cmdPlist As VBLibrary.VB6CommandButton
    Public WithEvents txNomeFol As VBLibrary.VB6TextBox
    Public WithEvents txeTpFolha As VBLibrary.VB6MaskEdBox
    Public WithEvents txeCompet As VBLibrary.VB6MaskEdBox
    Public WithEvents Label3 As VBLibrary.VB6Label
    Public WithEvents Label7 As VBLibrary.VB6Label
    Public WithEvents chkTransMov As VBLibrary.VB6CheckBox
    Public WithEvents CRTBAR1 As CRToolBar80.CRTBAR
    Public WithEvents Picture1 As VBLibrary.VB6PictureBox
    Public WithEvents Label2 As VBLibrary.VB6Label
    Public WithEvents Label1 As VBLibrary.VB6Label
    Public WithEvents CRMATR1 As CRSelMat80.CRMATR
    Public WithEvents frEdicao As VBLibrary.VB6Frame
    Public WithEvents CRTPES1 As CRTPes80.CRTPES
    Public WithEvents PL1 As CRPLst80.PL
    Public WithEvents Label4 As VBLibrary.VB6Label
End Class
