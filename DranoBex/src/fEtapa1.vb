Imports System.IO

Public Class fEtapa1
    'Função para alterar a visibilidade do caminho para a pasta raiz do Mitadex.
    Private Sub rbOperacao1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbOperacao1.CheckedChanged
        'Esta é a opção default
        lblDescricao.Text = "Efetua a instalação completa do Mitadex®, criando o repositório central, instala e configura a estação de trabalho."
        bTipoInstalacao = td_TipoInstalacao.cr0Completa
        lblEstacao.Visible = False
        txDirInstalacao.Visible = False
        cmdProcura.Visible = False
        ' In a complete install the repository and the workstation root are one folder, so both
        ' boxes take the installed workstation path.
        If versaoInstaladaDirRep.Trim <> "" Then
            txDirRepositorio.Text = versaoInstaladaDirComp
            txDirInstalacao.Text = versaoInstaladaDirComp

        End If
    End Sub

    Private Sub rbOperacao2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbOperacao2.CheckedChanged

        lblDescricao.Text = "Efetua a instalação e configuração apenas da estação de trabalho."
        bTipoInstalacao = td_TipoInstalacao.cr1Estacao
        'Se for estação, apresenta o diretório raiz para que o usa´rio aponte ou crie o diretório.
        lblEstacao.Visible = True
        txDirInstalacao.Visible = True
        cmdProcura.Visible = True
        If versaoInstaladaDirRep.Trim <> "" Then
            txDirRepositorio.Text = versaoInstaladaDirRep
            txDirInstalacao.Text = versaoInstaladaDirComp

        End If
    End Sub


    Private Sub btnVoltar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVoltar.Click
        fInicializa.Show()
        ' Hide is used rather than Close, because Close would run FormClosing and close
        ' fInicializa.
        Me.Hide()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.Close()
    End Sub

    Private Sub fEtapa1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Every close of this step, including Cancel and the window's close box, also closes
        ' fInicializa.
        fInicializa.Close()
    End Sub

    Private Sub btnAvancar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAvancar.Click

        'Define o tipo de instalação
        If rbOperacao1.Checked = True Then
            ' The type is recomputed from the radio buttons rather than taken from whatever the
            ' CheckedChanged handlers last set.
            bTipoInstalacao = td_TipoInstalacao.cr0Completa
        Else
            bTipoInstalacao = td_TipoInstalacao.cr1Estacao
        End If


        'Verifica e apresenta a mensagem caso não tenha sido selecionado o diretório da instalação
        If txDirRepositorio.Text.Trim = "" Then
            MessageBox.Show("Selecione o diretório da instalação!", "Caminho da instalação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        'Alimenta a variável de diretório do repositório que será utilizada pelo processo.
        mDirRepositorio = (txDirRepositorio.Text & "\")

        'Alimenta a variável com o diretório de instalação do Mitadex na estação
        If bTipoInstalacao = td_TipoInstalacao.cr0Completa Then
            ' In a complete install the workstation root is the repository itself.
            mDirRoot = mDirRepositorio
        Else
            'Se não for repositório, então tem categoricamente que ter um diretório selecionado.
            If txDirInstalacao.Text.Trim = "" Then
                MessageBox.Show("Selecione o diretório ROOT da aplicação na Estação", "Caminho da instalação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            'Verifica se o diretório do repositório e da estação possuem o mesmo nome, isto não pode acontecer.
            If txDirRepositorio.Text.ToUpper = txDirInstalacao.Text.ToUpper Then
                MessageBox.Show("O diretório do Repositório não pode ser o mesmo da Estação.", "Caminho da instalação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            'Determina o root da instalação na estação.
            mDirRoot = txDirInstalacao.Text

            'Verifica se existe o diretório do repositório no caminho escolhido
            If (Directory.Exists(mDirRepositorio & "\Bin") = False) Then
                MessageBox.Show("O repositório não está instalado no diretório selecionado.", "Caminho da instalação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            'Verifica se existe o cadger80.exe no caminho escolhido
            If (File.Exists(mDirRepositorio & "\Bin\CadGer80.exe") = False) Then
                MessageBox.Show("O repositório não está instalado no diretório selecionado ou possui falhas em sua instalação.", "Caminho da instalação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
        End If
        ' Hide is used rather than Close, because Close would run FormClosing and close
        ' fInicializa.
        fEtapa2.Show()
        Me.Hide()
    End Sub


    Private Sub cmdProcura_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdProcura.Click
        Try
            ' Clearing the box first means a cancelled dialog leaves it empty, and Avançar then
            ' rejects it.
            txDirInstalacao.Text = ""
            With fDialog1
                .RootFolder = Environment.SpecialFolder.MyComputer
                .ShowNewFolderButton = True
                .SelectedPath = "Mitadex 8.0"
                .Description = "Selecione o diretório.."
                If .ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                    Me.txDirInstalacao.Text = .SelectedPath
                    ' This ensures the chosen folder ends with a backslash. An empty path makes
                    ' Substring throw, which the Catch reports.
                    If Me.txDirInstalacao.Text.Substring(Me.txDirInstalacao.Text.Length - 1, 1) <> "\" Then
                        Me.txDirInstalacao.Text = Me.txDirInstalacao.Text & "\"
                    End If
                End If
            End With
        Catch ex As Exception
            If Err.Number <> 32755 Then
                MessageBox.Show(Err.Number & "-" & Err.Description, "Seleção de diretório", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End Try

    End Sub

    Private Sub cmdProcuraRep_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdProcuraRep.Click
        Try
            ' Clearing the box first means a cancelled dialog leaves it empty, and Avançar then
            ' rejects it.
            txDirRepositorio.Text = ""
            With fDialog1
                .RootFolder = Environment.SpecialFolder.MyComputer
                .ShowNewFolderButton = True
                .SelectedPath = "Mitadex 8.0"
                .Description = "Selecione o diretório.."
                If .ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                    Me.txDirRepositorio.Text = .SelectedPath
                    If Me.txDirRepositorio.Text.Substring(Me.txDirRepositorio.Text.Length - 1, 1) <> "\" Then
                        Me.txDirRepositorio.Text = Me.txDirRepositorio.Text & "\"
                    End If
                End If
            End With
        Catch ex As Exception
            If Err.Number <> 32755 Then
                MessageBox.Show(Err.Number & "-" & Err.Description, "Seleção de diretório", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End Try
    End Sub

    Private Sub fEtapa1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim sDriver As String
        'Verifica se as variáveis de instância anterior foram alimentadas
        If bTipoInstalacao = td_TipoInstalacao.cr2atualizacao Or bAtualizacao = True Then
            txDirRepositorio.Text = versaoInstaladaDirRep
            txDirInstalacao.Text = versaoInstaladaDirComp
        Else
            ' Only the drive letter of the system folder is used. For example,
            ' "C:\WINDOWS\system32" gives "C:\Program Files (x86)".
            sDriver = UCase(System.Environment.SystemDirectory)
            txDirRepositorio.Text = sDriver.Substring(0, 1) & ":\Program Files (x86)"
            txDirInstalacao.Text = sDriver.Substring(0, 1) & ":\Program Files (x86)"
        End If

        'Reajusta as caixas de opção caso seja uma operação de atualização
        'Neste caso, os dois tipos de instalação serão selecionados automaticamente e não
        'haverá opção de definição dos diretórios.
        If bTipoInstalacao = td_TipoInstalacao.cr2atualizacao Or bAtualizacao = True Then
            lblTitulo.Text = "Passo 1 - Prosseguir com a atualização"
            lblDescricao.Text = "Efetua a atualização do Mitadex® baseado na instalação atual."
            ' Equal paths after removing "Mitadex 8.0" mean the repository and the workstation
            ' root were one folder, so the update is treated as a complete install. For example,
            ' "C:\Program Files (x86)\Mitadex 8.0\" on both sides gives equal text.
            If versaoInstaladaDirRep.Replace("Mitadex 8.0", "") = versaoInstaladaDirComp.Replace("Mitadex 8.0", "") Then
                ' Setting Checked raises the CheckedChanged handlers when it changes the
                ' selection, and they rewrite the folder boxes, the description and
                ' bTipoInstalacao.
                rbOperacao1.Checked = True
            Else
                rbOperacao2.Checked = True
            End If
            ' In an update the install type and both folders come from the existing installation
            ' and cannot be changed, and going back is blocked.
            rbOperacao1.Enabled = False
            rbOperacao2.Enabled = False
            txDirRepositorio.Enabled = False
            cmdProcuraRep.Enabled = False

            txDirInstalacao.Enabled = False
            cmdProcura.Enabled = False
            btnVoltar.Enabled = False
        Else
            'Caso contrário mantem estado original para permitir ao usuário escolher o estado.
            lblTitulo.Text = "Passo 1 - Selecione a opção de instalação"
            lblDescricao.Text = "Efetua a instalação completa do Mitadex®, criando o repositório central, instala e configura a estação de trabalho."

            rbOperacao1.Enabled = True
            rbOperacao2.Enabled = True
            txDirRepositorio.Enabled = True
            cmdProcuraRep.Enabled = True

            txDirInstalacao.Enabled = True
            cmdProcura.Enabled = True
            btnVoltar.Enabled = True
        End If
    End Sub
End Class
