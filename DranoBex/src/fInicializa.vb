''' <summary>
''' Serves as the installer's first screen. On load it checks for administrator rights and reads the
''' registered installation's folders from the registry into ControleProcesso. When a system folder
''' is found it shows the frJaExiste frame, which lets Avançar choose an update. Avançar records the
''' choice in the shared state, then hands over to fDesinstalar (update or uninstall) or fEtapa1
''' (new install).
''' </summary>
Public Class fInicializa


    Private Sub btnAvancar_Click(sender As Object, e As EventArgs) Handles btnAvancar.Click

        ' Reset on every click so a fresh install never carries an earlier true.
        ControleProcesso.bAtualizacao = False

        ' The update path needs both the install option and the frame, and the frame appears only
        ' when a registered system folder was found on load.
        If optInstalar.Checked And frJaExiste.Visible Then
            ControleProcesso.bTipoInstalacao = ControleProcesso.td_TipoInstalacao.cr2atualizacao
            ControleProcesso.bAtualizacao = True
            Me.Hide()
            fDesinstalar.Show()
        ElseIf optDesinstalar.Checked Then
            Me.Hide()
            fDesinstalar.Show()
        Else
            Me.Hide()
            fEtapa1.Show()
        End If

        Me.Hide()

    End Sub

    Private Sub btnCancelar_Click(sender As Object, e As EventArgs) Handles btnCancelar.Click
        Me.Close()
    End Sub

    Private Sub fInicializa_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim identity As Security.Principal.WindowsIdentity = Security.Principal.WindowsIdentity.GetCurrent()
        Dim principal As New Security.Principal.WindowsPrincipal(identity)
        ' Without administrator rights, Avançar stays disabled, so only Cancelar can close the
        ' screen.
        If Not principal.IsInRole(Security.Principal.WindowsBuiltInRole.Administrator) Then
            MessageBox.Show("Você precisa executar a aplicação usando a opção 'run as administrator'", "É preciso ser um administrador", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            btnAvancar.Enabled = False
        End If

        'Este trecho do metodo vai buscar no registro do windows a ultima versão instalada caso ela exista 
        Dim reg As Microsoft.Win32.RegistryKey
        reg = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\\Mitadex\\8.0\\Aplicativo", False)

        If Not IsNothing(reg) Then
            ' Doubled backslashes collapse, then a leading one is doubled again; "\\srv\\rep"
            ' becomes "\srv\rep", then "\\srv\rep".
            ControleProcesso.versaoInstaladaDirRep = CStr(reg.GetValue("DirSistema", "")).Replace("\\", "\")
            If ControleProcesso.versaoInstaladaDirRep.StartsWith("\", StringComparison.Ordinal) Then
                ControleProcesso.versaoInstaladaDirRep = "\" & ControleProcesso.versaoInstaladaDirRep
            End If
            ControleProcesso.versaoInstaladaDirComp = CStr(reg.GetValue("DirComp", "")).Replace("\\", "\")
            If ControleProcesso.versaoInstaladaDirComp.StartsWith("\", StringComparison.Ordinal) Then
                ControleProcesso.versaoInstaladaDirComp = "\" & ControleProcesso.versaoInstaladaDirComp
            End If
            ' Only the system folder decides whether the update option is shown; DirComp alone
            ' does not.
            If ControleProcesso.versaoInstaladaDirRep <> "" Then
                Me.frJaExiste.Visible = True
                Me.frJaExiste.PerformLayout()
            End If
            reg.Close()
        End If


    End Sub

    Private Sub optInstalar_CheckedChanged(sender As Object, e As EventArgs) Handles optInstalar.CheckedChanged
        Me.lblTipoInstalacao.Text = "O instalador atualizará os componentes do sistema mantendo as configurações."
        Me.lblTipoInstalacao.ForeColor = Color.Black
    End Sub

    Private Sub optDesinstalar_CheckedChanged(sender As Object, e As EventArgs) Handles optDesinstalar.CheckedChanged
        ' Red marks the destructive choice, while the install text is black.
        Me.lblTipoInstalacao.Text = "Todos os componentes e configurações do sistema serão apagados."
        Me.lblTipoInstalacao.ForeColor = Color.Red
    End Sub
End Class
