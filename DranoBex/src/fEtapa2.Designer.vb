<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fEtapa2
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fEtapa2))
        Me.gbBotoes = New System.Windows.Forms.GroupBox()
        Me.btnCancelar = New System.Windows.Forms.Button()
        Me.btnVoltar = New System.Windows.Forms.Button()
        Me.btnAvancar = New System.Windows.Forms.Button()
        Me.lblTitulo = New System.Windows.Forms.Label()
        Me.frDescricao = New System.Windows.Forms.GroupBox()
        Me.lstDetalhes = New System.Windows.Forms.ListBox()
        Me.lblDescricao = New System.Windows.Forms.Label()
        Me.fDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.lblProcesso = New System.Windows.Forms.Label()
        Me.ProgBar1 = New System.Windows.Forms.ProgressBar()
        Me.chkAtalhoDesktop = New System.Windows.Forms.CheckBox()
        Me.lblAguarde = New System.Windows.Forms.Label()
        Me.ProgBar2 = New System.Windows.Forms.ProgressBar()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.gbBotoes.SuspendLayout()
        Me.frDescricao.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gbBotoes
        '
        Me.gbBotoes.Controls.Add(Me.btnCancelar)
        Me.gbBotoes.Controls.Add(Me.btnVoltar)
        Me.gbBotoes.Controls.Add(Me.btnAvancar)
        Me.gbBotoes.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.gbBotoes.Location = New System.Drawing.Point(0, 335)
        Me.gbBotoes.Name = "gbBotoes"
        Me.gbBotoes.Size = New System.Drawing.Size(493, 54)
        Me.gbBotoes.TabIndex = 9
        Me.gbBotoes.TabStop = False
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
        Me.btnAvancar.Text = "&Iniciar"
        Me.btnAvancar.UseVisualStyleBackColor = True
        '
        'lblTitulo
        '
        Me.lblTitulo.AutoSize = True
        Me.lblTitulo.BackColor = System.Drawing.Color.White
        Me.lblTitulo.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Bold)
        Me.lblTitulo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblTitulo.Location = New System.Drawing.Point(12, 9)
        Me.lblTitulo.Name = "lblTitulo"
        Me.lblTitulo.Size = New System.Drawing.Size(279, 23)
        Me.lblTitulo.TabIndex = 10
        Me.lblTitulo.Text = "Passo 2 -Andamento da Instalação"
        '
        'frDescricao
        '
        Me.frDescricao.Controls.Add(Me.lstDetalhes)
        Me.frDescricao.Controls.Add(Me.lblDescricao)
        Me.frDescricao.Font = New System.Drawing.Font("Calibri", 9.75!)
        Me.frDescricao.Location = New System.Drawing.Point(12, 99)
        Me.frDescricao.Name = "frDescricao"
        Me.frDescricao.Size = New System.Drawing.Size(469, 168)
        Me.frDescricao.TabIndex = 14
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
        Me.lblDescricao.Size = New System.Drawing.Size(463, 15)
        Me.lblDescricao.TabIndex = 5
        Me.lblDescricao.Text = "Cria o Repositório na pasta de rede mapeada e instala o Sistema."
        '
        'lblProcesso
        '
        Me.lblProcesso.AutoSize = True
        Me.lblProcesso.Font = New System.Drawing.Font("Calibri", 9.75!)
        Me.lblProcesso.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblProcesso.Location = New System.Drawing.Point(9, 270)
        Me.lblProcesso.Name = "lblProcesso"
        Me.lblProcesso.Size = New System.Drawing.Size(57, 15)
        Me.lblProcesso.TabIndex = 15
        Me.lblProcesso.Text = "Processo"
        '
        'ProgBar1
        '
        Me.ProgBar1.Location = New System.Drawing.Point(12, 288)
        Me.ProgBar1.Name = "ProgBar1"
        Me.ProgBar1.Size = New System.Drawing.Size(468, 24)
        Me.ProgBar1.TabIndex = 16
        '
        'chkAtalhoDesktop
        '
        Me.chkAtalhoDesktop.AutoSize = True
        Me.chkAtalhoDesktop.Checked = True
        Me.chkAtalhoDesktop.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAtalhoDesktop.Font = New System.Drawing.Font("Calibri", 9.75!)
        Me.chkAtalhoDesktop.Location = New System.Drawing.Point(12, 84)
        Me.chkAtalhoDesktop.Name = "chkAtalhoDesktop"
        Me.chkAtalhoDesktop.Size = New System.Drawing.Size(205, 19)
        Me.chkAtalhoDesktop.TabIndex = 17
        Me.chkAtalhoDesktop.Text = "Criar atalho na área de trabalho"
        Me.chkAtalhoDesktop.UseVisualStyleBackColor = True
        '
        'lblAguarde
        '
        Me.lblAguarde.AutoSize = True
        Me.lblAguarde.Font = New System.Drawing.Font("Calibri", 9.75!)
        Me.lblAguarde.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblAguarde.Location = New System.Drawing.Point(8, 315)
        Me.lblAguarde.Name = "lblAguarde"
        Me.lblAguarde.Size = New System.Drawing.Size(319, 15)
        Me.lblAguarde.TabIndex = 18
        Me.lblAguarde.Text = "(Aguarde! Este processo pode demorar alguns minutos...)"
        Me.lblAguarde.Visible = False
        '
        'ProgBar2
        '
        Me.ProgBar2.Location = New System.Drawing.Point(12, 294)
        Me.ProgBar2.Name = "ProgBar2"
        Me.ProgBar2.Size = New System.Drawing.Size(468, 24)
        Me.ProgBar2.TabIndex = 20
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources.Mitadex1
        Me.PictureBox2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox2.Location = New System.Drawing.Point(393, 0)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(100, 73)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 19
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
        'fEtapa2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(493, 389)
        Me.Controls.Add(Me.ProgBar2)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.lblAguarde)
        Me.Controls.Add(Me.chkAtalhoDesktop)
        Me.Controls.Add(Me.ProgBar1)
        Me.Controls.Add(Me.lblProcesso)
        Me.Controls.Add(Me.frDescricao)
        Me.Controls.Add(Me.lblTitulo)
        Me.Controls.Add(Me.gbBotoes)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "fEtapa2"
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
    Friend WithEvents gbBotoes As System.Windows.Forms.GroupBox
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents btnVoltar As System.Windows.Forms.Button
    Friend WithEvents btnAvancar As System.Windows.Forms.Button
    Friend WithEvents lblTitulo As System.Windows.Forms.Label
    Friend WithEvents frDescricao As System.Windows.Forms.GroupBox
    Friend WithEvents lblDescricao As System.Windows.Forms.Label
    Friend WithEvents fDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents lblProcesso As System.Windows.Forms.Label
    Friend WithEvents ProgBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents chkAtalhoDesktop As System.Windows.Forms.CheckBox
    Friend WithEvents lblAguarde As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents ProgBar2 As System.Windows.Forms.ProgressBar
    Friend WithEvents lstDetalhes As System.Windows.Forms.ListBox
End Class
