<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fDesinstalar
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fDesinstalar))
        Me.lblTitulo = New System.Windows.Forms.Label()
        Me.ProgBar1 = New System.Windows.Forms.ProgressBar()
        Me.lblProcesso = New System.Windows.Forms.Label()
        Me.gbBotoes = New System.Windows.Forms.GroupBox()
        Me.btnCancelar = New System.Windows.Forms.Button()
        Me.btnAvancar = New System.Windows.Forms.Button()
        Me.frDescricao = New System.Windows.Forms.GroupBox()
        Me.lstDetalhes = New System.Windows.Forms.ListBox()
        Me.lblDescricao = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.gbBotoes.SuspendLayout()
        Me.frDescricao.SuspendLayout()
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
        Me.lblTitulo.Location = New System.Drawing.Point(11, 9)
        Me.lblTitulo.Name = "lblTitulo"
        Me.lblTitulo.Size = New System.Drawing.Size(331, 23)
        Me.lblTitulo.TabIndex = 13
        Me.lblTitulo.Text = "Desinstalação do Sistema Mitadex v.8.0"
        '
        'ProgBar1
        '
        Me.ProgBar1.Location = New System.Drawing.Point(14, 278)
        Me.ProgBar1.Name = "ProgBar1"
        Me.ProgBar1.Size = New System.Drawing.Size(468, 24)
        Me.ProgBar1.TabIndex = 18
        '
        'lblProcesso
        '
        Me.lblProcesso.AutoSize = True
        Me.lblProcesso.Font = New System.Drawing.Font("Calibri", 9.75!)
        Me.lblProcesso.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblProcesso.Location = New System.Drawing.Point(11, 260)
        Me.lblProcesso.Name = "lblProcesso"
        Me.lblProcesso.Size = New System.Drawing.Size(57, 15)
        Me.lblProcesso.TabIndex = 17
        Me.lblProcesso.Text = "Processo"
        '
        'gbBotoes
        '
        Me.gbBotoes.Controls.Add(Me.btnCancelar)
        Me.gbBotoes.Controls.Add(Me.btnAvancar)
        Me.gbBotoes.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.gbBotoes.Location = New System.Drawing.Point(0, 335)
        Me.gbBotoes.Name = "gbBotoes"
        Me.gbBotoes.Size = New System.Drawing.Size(493, 54)
        Me.gbBotoes.TabIndex = 19
        Me.gbBotoes.TabStop = False
        '
        'btnCancelar
        '
        Me.btnCancelar.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnCancelar.Location = New System.Drawing.Point(292, 19)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(92, 23)
        Me.btnCancelar.TabIndex = 2
        Me.btnCancelar.Text = "&Cancelar"
        Me.btnCancelar.UseVisualStyleBackColor = True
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
        'frDescricao
        '
        Me.frDescricao.Controls.Add(Me.lstDetalhes)
        Me.frDescricao.Controls.Add(Me.lblDescricao)
        Me.frDescricao.Font = New System.Drawing.Font("Calibri", 9.75!)
        Me.frDescricao.Location = New System.Drawing.Point(12, 80)
        Me.frDescricao.Name = "frDescricao"
        Me.frDescricao.Size = New System.Drawing.Size(469, 168)
        Me.frDescricao.TabIndex = 21
        Me.frDescricao.TabStop = False
        '
        'lstDetalhes
        '
        Me.lstDetalhes.FormattingEnabled = True
        Me.lstDetalhes.ItemHeight = 15
        Me.lstDetalhes.Location = New System.Drawing.Point(15, 34)
        Me.lstDetalhes.Name = "lstDetalhes"
        Me.lstDetalhes.Size = New System.Drawing.Size(441, 124)
        Me.lstDetalhes.TabIndex = 6
        Me.lstDetalhes.Visible = False
        '
        'lblDescricao
        '
        Me.lblDescricao.Font = New System.Drawing.Font("Calibri", 9.75!)
        Me.lblDescricao.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblDescricao.Location = New System.Drawing.Point(2, 15)
        Me.lblDescricao.Name = "lblDescricao"
        Me.lblDescricao.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.lblDescricao.Size = New System.Drawing.Size(463, 40)
        Me.lblDescricao.TabIndex = 5
        Me.lblDescricao.Text = "O instalador irá remover todos os arquivos referente ao sistema Mitadex ou estaçã" & _
            "o instalada."
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources.Mitadex1
        Me.PictureBox2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox2.Location = New System.Drawing.Point(392, 0)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(100, 73)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 14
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
        Me.PictureBox1.TabIndex = 2
        Me.PictureBox1.TabStop = False
        '
        'fDesinstalar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(493, 389)
        Me.Controls.Add(Me.frDescricao)
        Me.Controls.Add(Me.gbBotoes)
        Me.Controls.Add(Me.ProgBar1)
        Me.Controls.Add(Me.lblProcesso)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.lblTitulo)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "fDesinstalar"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Instalador Mitadex v.8.0"
        Me.gbBotoes.ResumeLayout(False)
        Me.frDescricao.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents lblTitulo As System.Windows.Forms.Label
    Friend WithEvents ProgBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents lblProcesso As System.Windows.Forms.Label
    Friend WithEvents gbBotoes As System.Windows.Forms.GroupBox
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents btnAvancar As System.Windows.Forms.Button
    Friend WithEvents frDescricao As System.Windows.Forms.GroupBox
    Friend WithEvents lstDetalhes As System.Windows.Forms.ListBox
    Friend WithEvents lblDescricao As System.Windows.Forms.Label
End Class
