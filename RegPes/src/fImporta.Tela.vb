Partial Friend Class fImporta
    Inherits VBLibrary.VB6Form

    Private Sql As String = ""

    ''' <summary>
    ''' frDirOrigem contains Frame2, which holds TxtDir. Frame2 starts disabled, so the directory
    ''' cannot be edited while it stays that way.
    ''' </summary>
    Public WithEvents frDirOrigem As VBLibrary.VB6Frame
    Public WithEvents Frame2 As VBLibrary.VB6Frame
    Public WithEvents Picture1 As VBLibrary.VB6PictureBox
    Public WithEvents Label11 As VBLibrary.VB6Label
    Public WithEvents Label12 As VBLibrary.VB6Label
    ''' <summary>
    ''' Contains frImpAfast and frOpcImportacao at the same location and size, and both start
    ''' disabled.
    ''' </summary>
    Public WithEvents frArqImportados As VBLibrary.VB6Frame
    Public WithEvents Frame1 As VBLibrary.VB6Frame
    Public WithEvents Frame3 As VBLibrary.VB6Frame
    Public WithEvents Label1 As VBLibrary.VB6Label

#Region "Windows Form Designer generated code "
    ''' <summary>
    ''' The constructor runs InitializeComponents, which sets ObjectIsInitializing while the
    ''' designer code builds the controls and clears it afterwards.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        InitializeComponents()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub InitializeComponents()
        Me.ObjectIsInitializing = True
        Me.InitializeComponent()
        Me.ObjectIsInitializing = False
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' components is assigned only in InitializeComponent, so the check covers disposal
            ' before it ran. When disposing is False, managed parts are skipped.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs in Finally so the base form is still disposed even if disposing components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fImporta))
        Me.frDirOrigem = New VBLibrary.VB6Frame
        Me.Frame2 = New VBLibrary.VB6Frame
        Me.TxtDir = New VBLibrary.VB6TextBox
        Me.Picture1 = New VBLibrary.VB6PictureBox
        Me.Label11 = New VBLibrary.VB6Label
        Me.Label12 = New VBLibrary.VB6Label
        Me.frArqImportados = New VBLibrary.VB6Frame
        Me.frImpAfast = New VBLibrary.VB6Frame
        Me.Frame1 = New VBLibrary.VB6Frame
        Me.Frame3 = New VBLibrary.VB6Frame
        Me.Label1 = New VBLibrary.VB6Label
        Me.frOpcImportacao = New VBLibrary.VB6Frame
        Me.ChkHAfast = New VBLibrary.VB6CheckBox
        Me.ChkPessoal = New VBLibrary.VB6CheckBox
        Me.ChkLotacCargo = New VBLibrary.VB6CheckBox
        Me.ChkHSalario = New VBLibrary.VB6CheckBox
        Me.ChkHFerias = New VBLibrary.VB6CheckBox
        Me.ChkHLot = New VBLibrary.VB6CheckBox
        Me.ChkHMovim = New VBLibrary.VB6CheckBox
        Me.CmdImporta = New VBLibrary.VB6CommandButton
        Me.ChkContinua = New VBLibrary.VB6CheckBox
        Me.CRTBAR1 = New CRToolBar80.CRTBAR
        Me.frDirOrigem.SuspendLayout
        Me.Frame2.SuspendLayout
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit
        Me.Picture1.SuspendLayout
        Me.frArqImportados.SuspendLayout
        Me.frImpAfast.SuspendLayout
        Me.Frame1.SuspendLayout
        Me.Frame3.SuspendLayout
        Me.frOpcImportacao.SuspendLayout
        CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).BeginInit
        Me.SuspendLayout
        '
        'frDirOrigem
        '
        Me.frDirOrigem.BackColor = System.Drawing.SystemColors.Control
        Me.frDirOrigem.Controls.Add(Me.Frame2)
        Me.frDirOrigem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frDirOrigem.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frDirOrigem.Location = New System.Drawing.Point(8, 284)
        Me.frDirOrigem.Name = "frDirOrigem"
        Me.frDirOrigem.Size = New System.Drawing.Size(429, 69)
        Me.frDirOrigem.TabIndex = 6
        Me.frDirOrigem.TabStop = False
        Me.frDirOrigem.Text = "Diretório Atualizações"
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.TxtDir)
        Me.Frame2.Enabled = False
        Me.Frame2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(8, 12)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Size = New System.Drawing.Size(413, 45)
        Me.Frame2.TabIndex = 14
        Me.Frame2.TabStop = False
        '
        'TxtDir
        '
        Me.TxtDir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDir.Location = New System.Drawing.Point(8, 16)
        Me.TxtDir.Name = "TxtDir"
        Me.TxtDir.Size = New System.Drawing.Size(397, 20)
        Me.TxtDir.TabIndex = 15
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.SystemColors.Window
        Me.Picture1.BorderStyle = VBLibrary.VB6BorderStyleConstants.FixedSingle
        Me.Picture1.Controls.Add(Me.Label11)
        Me.Picture1.Controls.Add(Me.Label12)
        Me.Picture1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Picture1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(0, 0)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.Size = New System.Drawing.Size(447, 49)
        Me.Picture1.TabIndex = 2
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.SystemColors.Control
        Me.Label11.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(8, 4)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(128, 13)
        Me.Label11.TabIndex = 4
        Me.Label11.Text = "Integração Mitadex "
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.SystemColors.Control
        Me.Label12.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(36, 24)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(176, 13)
        Me.Label12.TabIndex = 3
        Me.Label12.Text = "Rotina de atualização do Mitadex."
        '
        'frArqImportados
        '
        Me.frArqImportados.BackColor = System.Drawing.SystemColors.Control
        Me.frArqImportados.Controls.Add(Me.frImpAfast)
        Me.frArqImportados.Controls.Add(Me.frOpcImportacao)
        Me.frArqImportados.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frArqImportados.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frArqImportados.Location = New System.Drawing.Point(8, 92)
        Me.frArqImportados.Name = "frArqImportados"
        Me.frArqImportados.Size = New System.Drawing.Size(429, 185)
        Me.frArqImportados.TabIndex = 1
        Me.frArqImportados.TabStop = False
        Me.frArqImportados.Text = "Atualizações Encontradas"
        '
        'frImpAfast
        '
        Me.frImpAfast.BackColor = System.Drawing.SystemColors.Control
        Me.frImpAfast.Controls.Add(Me.Frame1)
        Me.frImpAfast.Enabled = False
        Me.frImpAfast.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frImpAfast.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frImpAfast.Location = New System.Drawing.Point(8, 12)
        Me.frImpAfast.Name = "frImpAfast"
        Me.frImpAfast.Size = New System.Drawing.Size(413, 161)
        Me.frImpAfast.TabIndex = 17
        Me.frImpAfast.TabStop = False
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.Frame3)
        Me.Frame1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(24, 24)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Size = New System.Drawing.Size(365, 113)
        Me.Frame1.TabIndex = 18
        Me.Frame1.TabStop = False
        '
        'Frame3
        '
        Me.Frame3.BackColor = System.Drawing.SystemColors.Control
        Me.Frame3.Controls.Add(Me.Label1)
        Me.Frame3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame3.Location = New System.Drawing.Point(32, 28)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.Size = New System.Drawing.Size(301, 61)
        Me.Frame3.TabIndex = 19
        Me.Frame3.TabStop = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(12, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(273, 17)
        Me.Label1.TabIndex = 20
        Me.Label1.Text = "Importação de Afastamento"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'frOpcImportacao
        '
        Me.frOpcImportacao.BackColor = System.Drawing.SystemColors.Control
        Me.frOpcImportacao.Controls.Add(Me.ChkHAfast)
        Me.frOpcImportacao.Controls.Add(Me.ChkPessoal)
        Me.frOpcImportacao.Controls.Add(Me.ChkLotacCargo)
        Me.frOpcImportacao.Controls.Add(Me.ChkHSalario)
        Me.frOpcImportacao.Controls.Add(Me.ChkHFerias)
        Me.frOpcImportacao.Controls.Add(Me.ChkHLot)
        Me.frOpcImportacao.Controls.Add(Me.ChkHMovim)
        Me.frOpcImportacao.Enabled = False
        Me.frOpcImportacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frOpcImportacao.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frOpcImportacao.Location = New System.Drawing.Point(8, 12)
        Me.frOpcImportacao.Name = "frOpcImportacao"
        Me.frOpcImportacao.Size = New System.Drawing.Size(413, 161)
        Me.frOpcImportacao.TabIndex = 7
        Me.frOpcImportacao.TabStop = False
        '
        'ChkHAfast
        '
        Me.ChkHAfast.BackColor = System.Drawing.SystemColors.Control
        Me.ChkHAfast.Enabled = False
        Me.ChkHAfast.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkHAfast.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ChkHAfast.Location = New System.Drawing.Point(12, 116)
        Me.ChkHAfast.Name = "ChkHAfast"
        Me.ChkHAfast.Size = New System.Drawing.Size(149, 17)
        Me.ChkHAfast.TabIndex = 16
        Me.ChkHAfast.Text = "Histórico de Afastamentos"
        Me.ChkHAfast.UseVisualStyleBackColor = False
        '
        'ChkPessoal
        '
        Me.ChkPessoal.BackColor = System.Drawing.SystemColors.Control
        Me.ChkPessoal.Enabled = False
        Me.ChkPessoal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkPessoal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ChkPessoal.Location = New System.Drawing.Point(12, 16)
        Me.ChkPessoal.Name = "ChkPessoal"
        Me.ChkPessoal.Size = New System.Drawing.Size(129, 17)
        Me.ChkPessoal.TabIndex = 13
        Me.ChkPessoal.Text = "Cadastro de Pessoal"
        Me.ChkPessoal.UseVisualStyleBackColor = False
        '
        'ChkLotacCargo
        '
        Me.ChkLotacCargo.BackColor = System.Drawing.SystemColors.Control
        Me.ChkLotacCargo.Enabled = False
        Me.ChkLotacCargo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkLotacCargo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ChkLotacCargo.Location = New System.Drawing.Point(12, 136)
        Me.ChkLotacCargo.Name = "ChkLotacCargo"
        Me.ChkLotacCargo.Size = New System.Drawing.Size(197, 17)
        Me.ChkLotacCargo.TabIndex = 12
        Me.ChkLotacCargo.Text = "Cadastro de Lotações e/ou Cargos"
        Me.ChkLotacCargo.UseVisualStyleBackColor = False
        '
        'ChkHSalario
        '
        Me.ChkHSalario.BackColor = System.Drawing.SystemColors.Control
        Me.ChkHSalario.Enabled = False
        Me.ChkHSalario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkHSalario.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ChkHSalario.Location = New System.Drawing.Point(12, 96)
        Me.ChkHSalario.Name = "ChkHSalario"
        Me.ChkHSalario.Size = New System.Drawing.Size(149, 17)
        Me.ChkHSalario.TabIndex = 11
        Me.ChkHSalario.Text = "Histórico de Salários"
        Me.ChkHSalario.UseVisualStyleBackColor = False
        '
        'ChkHFerias
        '
        Me.ChkHFerias.BackColor = System.Drawing.SystemColors.Control
        Me.ChkHFerias.Enabled = False
        Me.ChkHFerias.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkHFerias.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ChkHFerias.Location = New System.Drawing.Point(12, 36)
        Me.ChkHFerias.Name = "ChkHFerias"
        Me.ChkHFerias.Size = New System.Drawing.Size(109, 17)
        Me.ChkHFerias.TabIndex = 10
        Me.ChkHFerias.Text = "Histórico de Férias"
        Me.ChkHFerias.UseVisualStyleBackColor = False
        '
        'ChkHLot
        '
        Me.ChkHLot.BackColor = System.Drawing.SystemColors.Control
        Me.ChkHLot.Enabled = False
        Me.ChkHLot.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkHLot.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ChkHLot.Location = New System.Drawing.Point(12, 76)
        Me.ChkHLot.Name = "ChkHLot"
        Me.ChkHLot.Size = New System.Drawing.Size(145, 17)
        Me.ChkHLot.TabIndex = 9
        Me.ChkHLot.Text = "Histórico de Lotação"
        Me.ChkHLot.UseVisualStyleBackColor = False
        '
        'ChkHMovim
        '
        Me.ChkHMovim.BackColor = System.Drawing.SystemColors.Control
        Me.ChkHMovim.Enabled = False
        Me.ChkHMovim.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkHMovim.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ChkHMovim.Location = New System.Drawing.Point(12, 56)
        Me.ChkHMovim.Name = "ChkHMovim"
        Me.ChkHMovim.Size = New System.Drawing.Size(229, 17)
        Me.ChkHMovim.TabIndex = 8
        Me.ChkHMovim.Text = "Histórico de Movimentação (Empresa/Filial)"
        Me.ChkHMovim.UseVisualStyleBackColor = False
        '
        'CmdImporta
        '
        Me.CmdImporta.BackColor = System.Drawing.SystemColors.Control
        Me.CmdImporta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdImporta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdImporta.Location = New System.Drawing.Point(316, 272)
        Me.CmdImporta.Name = "CmdImporta"
        Me.CmdImporta.Size = New System.Drawing.Size(121, 21)
        Me.CmdImporta.TabIndex = 0
        Me.CmdImporta.Text = "Executa Integração"
        Me.CmdImporta.UseVisualStyleBackColor = False
        Me.CmdImporta.Visible = False
        '
        'ChkContinua
        '
        Me.ChkContinua.Location = New System.Drawing.Point(8, 282)
        Me.ChkContinua.Name = "ChkContinua"
        Me.ChkContinua.Size = New System.Drawing.Size(300, 17)
        Me.ChkContinua.TabIndex = 21
        Me.ChkContinua.Text = "Continua a importação após erro de validação"
        '
        'CRTBAR1
        '
        Me.CRTBAR1.Align = VBLibrary.VBRUN.AlignConstants.vbAlignTop
        Me.CRTBAR1.BackColor = System.Drawing.SystemColors.Control
        Me.CRTBAR1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CRTBAR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRTBAR1.Location = New System.Drawing.Point(0, 49)
        Me.CRTBAR1.Name = "CRTBAR1"
        Me.CRTBAR1.Size = New System.Drawing.Size(447, 39)
        Me.CRTBAR1.TabIndex = 5
        '
        'fImporta
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BorderStyle = VBLibrary.VBRUN.FormBorderStyleConstants.vbFixedDouble
        Me.ClientSize = New System.Drawing.Size(447, 360)
        Me.Controls.Add(Me.CRTBAR1)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.frDirOrigem)
        Me.Controls.Add(Me.frArqImportados)
        Me.Controls.Add(Me.CmdImporta)
        Me.Controls.Add(Me.ChkContinua)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaxButton = False
        Me.MDIChild = True
        Me.MinButton = False
        Me.MinimizeBox = False
        Me.Name = "fImporta"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Integração Mitadex "
        Me.frDirOrigem.ResumeLayout(False)
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit
        Me.Picture1.ResumeLayout(False)
        Me.Picture1.PerformLayout
        Me.frArqImportados.ResumeLayout(False)
        Me.frImpAfast.ResumeLayout(False)
        Me.Frame1.ResumeLayout(False)
        Me.Frame3.ResumeLayout(False)
        Me.frOpcImportacao.ResumeLayout(False)
        CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).EndInit
        Me.ResumeLayout(False)

    End Sub
#End Region

End Class
