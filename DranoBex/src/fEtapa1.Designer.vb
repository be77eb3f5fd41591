<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fEtapa1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fEtapa1))
        Me.lblTitulo = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txDirRepositorio = New System.Windows.Forms.TextBox()
        Me.cmdProcuraRep = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rbOperacao2 = New System.Windows.Forms.RadioButton()
        Me.rbOperacao1 = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.btnCancelar = New System.Windows.Forms.Button()
        Me.btnVoltar = New System.Windows.Forms.Button()
        Me.btnAvancar = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.lblDescricao = New System.Windows.Forms.Label()
        Me.fDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.cmdProcura = New System.Windows.Forms.Button()
        Me.txDirInstalacao = New System.Windows.Forms.TextBox()
        Me.lblEstacao = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblTitulo
        '
        Me.lblTitulo.AutoSize = True
        Me.lblTitulo.BackColor = System.Drawing.Color.White
        Me.lblTitulo.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Bold)
        Me.lblTitulo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblTitulo.Location = New System.Drawing.Point(12, 9)
        Me.lblTitulo.Name = "lblTitulo"
        Me.lblTitulo.Size = New System.Drawing.Size(332, 23)
        Me.lblTitulo.TabIndex = 3
        Me.lblTitulo.Text = "Passo 1 - Selecione a opção de instalação"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Calibri", 9.75!)
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(-1, 239)
        Me.Label2.Name = "Label2"
        Me.Label2.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.Label2.Size = New System.Drawing.Size(392, 15)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Diretório do Repositório (recomenda-se que seja um drive de rede)"
        '
        'txDirRepositorio
        '
        Me.txDirRepositorio.Location = New System.Drawing.Point(12, 257)
        Me.txDirRepositorio.Name = "txDirRepositorio"
        Me.txDirRepositorio.Size = New System.Drawing.Size(439, 20)
        Me.txDirRepositorio.TabIndex = 5
        '
        'cmdProcuraRep
        '
        Me.cmdProcuraRep.Location = New System.Drawing.Point(457, 256)
        Me.cmdProcuraRep.Name = "cmdProcuraRep"
        Me.cmdProcuraRep.Size = New System.Drawing.Size(24, 22)
        Me.cmdProcuraRep.TabIndex = 6
        Me.cmdProcuraRep.Text = "..."
        Me.cmdProcuraRep.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbOperacao2)
        Me.GroupBox1.Controls.Add(Me.rbOperacao1)
        Me.GroupBox1.Font = New System.Drawing.Font("Calibri", 9.75!)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 82)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(469, 94)
        Me.GroupBox1.TabIndex = 7
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Operação"
        '
        'rbOperacao2
        '
        Me.rbOperacao2.AutoSize = True
        Me.rbOperacao2.Location = New System.Drawing.Point(17, 51)
        Me.rbOperacao2.Name = "rbOperacao2"
        Me.rbOperacao2.Size = New System.Drawing.Size(215, 19)
        Me.rbOperacao2.TabIndex = 1
        Me.rbOperacao2.Text = "Instalação da Estação de Trabalho"
        Me.rbOperacao2.UseVisualStyleBackColor = True
        '
        'rbOperacao1
        '
        Me.rbOperacao1.AutoSize = True
        Me.rbOperacao1.Checked = True
        Me.rbOperacao1.Location = New System.Drawing.Point(17, 26)
        Me.rbOperacao1.Name = "rbOperacao1"
        Me.rbOperacao1.Size = New System.Drawing.Size(202, 19)
        Me.rbOperacao1.TabIndex = 0
        Me.rbOperacao1.TabStop = True
        Me.rbOperacao1.Text = "Instalação Completa do Sistema"
        Me.rbOperacao1.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btnCancelar)
        Me.GroupBox2.Controls.Add(Me.btnVoltar)
        Me.GroupBox2.Controls.Add(Me.btnAvancar)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox2.Location = New System.Drawing.Point(0, 335)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(493, 54)
        Me.GroupBox2.TabIndex = 8
        Me.GroupBox2.TabStop = False
        '
        'btnCancelar
        '
        Me.btnCancelar.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnCancelar.Location = New System.Drawing.Point(193, 19)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(92, 23)
        Me.btnCancelar.TabIndex = 2
        Me.btnCancelar.Text = "&Cancelar"
        Me.btnCancelar.UseVisualStyleBackColor = True
        '
        'btnVoltar
        '
        Me.btnVoltar.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnVoltar.Location = New System.Drawing.Point(291, 19)
        Me.btnVoltar.Name = "btnVoltar"
        Me.btnVoltar.Size = New System.Drawing.Size(92, 23)
        Me.btnVoltar.TabIndex = 1
        Me.btnVoltar.Text = "&Voltar"
        Me.btnVoltar.UseVisualStyleBackColor = True
        '
        'btnAvancar
        '
        Me.btnAvancar.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnAvancar.Location = New System.Drawing.Point(389, 19)
        Me.btnAvancar.Name = "btnAvancar"
        Me.btnAvancar.Size = New System.Drawing.Size(92, 23)
        Me.btnAvancar.TabIndex = 0
        Me.btnAvancar.Text = "&Avançar"
        Me.btnAvancar.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.lblDescricao)
        Me.GroupBox3.Font = New System.Drawing.Font("Calibri", 9.75!)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 176)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(469, 54)
        Me.GroupBox3.TabIndex = 9
        Me.GroupBox3.TabStop = False
        '
        'lblDescricao
        '
        Me.lblDescricao.Font = New System.Drawing.Font("Calibri", 9.75!)
        Me.lblDescricao.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblDescricao.Location = New System.Drawing.Point(2, 15)
        Me.lblDescricao.Name = "lblDescricao"
        Me.lblDescricao.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.lblDescricao.Size = New System.Drawing.Size(463, 33)
        Me.lblDescricao.TabIndex = 5
        Me.lblDescricao.Text = "Efetua a instalação completa do Mitadex®, criando o repositório central, instala " & _
            "e configura a estação de trabalho."
        '
        'cmdProcura
        '
        Me.cmdProcura.Location = New System.Drawing.Point(457, 307)
        Me.cmdProcura.Name = "cmdProcura"
        Me.cmdProcura.Size = New System.Drawing.Size(24, 22)
        Me.cmdProcura.TabIndex = 16
        Me.cmdProcura.Text = "..."
        Me.cmdProcura.UseVisualStyleBackColor = True
        Me.cmdProcura.Visible = False
        '
        'txDirInstalacao
        '
        Me.txDirInstalacao.Location = New System.Drawing.Point(12, 308)
        Me.txDirInstalacao.Name = "txDirInstalacao"
        Me.txDirInstalacao.Size = New System.Drawing.Size(439, 20)
        Me.txDirInstalacao.TabIndex = 15
        Me.txDirInstalacao.Visible = False
        '
        'lblEstacao
        '
        Me.lblEstacao.AutoSize = True
        Me.lblEstacao.Font = New System.Drawing.Font("Calibri", 9.75!)
        Me.lblEstacao.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblEstacao.Location = New System.Drawing.Point(-1, 290)
        Me.lblEstacao.Name = "lblEstacao"
        Me.lblEstacao.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.lblEstacao.Size = New System.Drawing.Size(218, 15)
        Me.lblEstacao.TabIndex = 14
        Me.lblEstacao.Text = "Diretório de Instalação na estação"
        Me.lblEstacao.Visible = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources.Mitadex1
        Me.PictureBox2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox2.Location = New System.Drawing.Point(393, 0)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(100, 73)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 10
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.White
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PictureBox1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(493, 73)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'fEtapa1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(493, 389)
        Me.Controls.Add(Me.cmdProcura)
        Me.Controls.Add(Me.txDirInstalacao)
        Me.Controls.Add(Me.lblEstacao)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.cmdProcuraRep)
        Me.Controls.Add(Me.txDirRepositorio)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblTitulo)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "fEtapa1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Instalador Mitadex v.8.0"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblTitulo As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txDirRepositorio As System.Windows.Forms.TextBox
    Friend WithEvents cmdProcuraRep As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rbOperacao2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbOperacao1 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents btnVoltar As System.Windows.Forms.Button
    Friend WithEvents btnAvancar As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents lblDescricao As System.Windows.Forms.Label
    Friend WithEvents fDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents cmdProcura As System.Windows.Forms.Button
    Friend WithEvents txDirInstalacao As System.Windows.Forms.TextBox
    Friend WithEvents lblEstacao As System.Windows.Forms.Label
End Class
