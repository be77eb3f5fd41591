''' <summary>
''' Runs the installer's last step: Load sets the message and the Crystal checkbox from the shared
''' ControleProcesso.resultInstalacao and bAtualizacao values. For any result other than an
''' uninstall, Finalizar deletes the Runtime and Instalador folders under the install root. If the
''' box is ticked, it first runs the bundled Crystal runtime MSI with elevation and waits for it to
''' finish. It then deletes the MSI and the setup folder, using sKillArquivos and Executando to wait
''' until the file is unlocked. Both finishing and closing this form close fInicializa.
''' </summary>
Public Class fEtapa3

    Private Sub btnFinalizar_Click(sender As System.Object, e As System.EventArgs) Handles btnFinalizar.Click

        ' Any step that fails is skipped and the next one runs, so fInicializa.Close is still
        ' reached.
        On Error Resume Next

        Dim s As String
        Dim oProc As New Process
        Dim bIniciou As Boolean = False

        s = Application.StartupPath
        'Acerto da string do path
        If s.Substring(s.Length - 1, 1) <> "\" Then
            s = s & "\"
        End If

        ' Example: a startup path of C:\App becomes C:\App\setup\, the folder that holds the MSI
        ' and is deleted at the end.
        s = s & "setup\"

        ' Uninstall results skip all cleanup and go straight to closing fInicializa.
        If ControleProcesso.resultInstalacao <> ControleProcesso.td_ResulInstalacao.cr3SucessoDesinstalacao And _
            ControleProcesso.resultInstalacao <> ControleProcesso.td_ResulInstalacao.cr4FalhaDesinstalacao Then

            'Acerto da string do path
            If ControleProcesso.mDirRoot.Substring(ControleProcesso.mDirRoot.Length - 1, 1) <> "\" Then
                ControleProcesso.mDirRoot = ControleProcesso.mDirRoot & "\"
            End If
            ' This changes the shared mDirRoot, so later readers get the path ending in "Mitadex
            ' 8.0\".
            ControleProcesso.mDirRoot = ControleProcesso.mDirRoot & "Mitadex 8.0\"

            ' Read-only is cleared first so the recursive deletes below can remove those files.
            Call CustomFileCopier.RemoveReadOnly(ControleProcesso.mDirRoot)
            Call CustomFileCopier.RemoveReadOnly(s)

            If IO.Directory.Exists(ControleProcesso.mDirRoot & "Runtime") Then
                IO.Directory.Delete(ControleProcesso.mDirRoot & "Runtime", True)
            End If

            If IO.Directory.Exists(ControleProcesso.mDirRoot & "Instalador") Then
                IO.Directory.Delete(ControleProcesso.mDirRoot & "Instalador", True)
            End If

            If chkInstalaCrystal.Checked Then
                Application.DoEvents()

                'Instala o Crystal   
                With oProc
                    ' The runas verb needs ShellExecute and asks Windows to elevate msiexec; /i
                    ' installs the package at the quoted path.
                    .StartInfo.UseShellExecute = True
                    .StartInfo.Verb = "runas"
                    .StartInfo.FileName = "msiexec"
                    .StartInfo.Arguments = "/i """ & s & "CRRuntime_32bit_13_0_22.msi"""
                    .StartInfo.WindowStyle = ProcessWindowStyle.Normal
                    bIniciou = .Start()
                    Application.DoEvents()
                End With

                Me.WindowState = FormWindowState.Minimized

                ' Polls with DoEvents so the UI keeps responding while msiexec runs; there is no
                ' wait when Start returned False.
                While bIniciou AndAlso oProc.HasExited = False
                    Application.DoEvents()
                End While

            End If

            ' This runs whether or not the box was ticked, so the MSI goes before its folder is
            ' deleted.
            Call sKillArquivos(s & "CRRuntime_32bit_13_0_22.msi")

            If IO.Directory.Exists(s) Then
                IO.Directory.Delete(s, True)
            End If

        End If

        fInicializa.Close()

    End Sub

    Private Sub fEtapa3_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        fInicializa.Close()
    End Sub

    Private Sub fEtapa3_Load(sender As Object, e As System.EventArgs) Handles Me.Load

        ' A failure disables the checkbox, uninstall results hide it, and a cancellation only
        ' unticks it, leaving it enabled.
        Select Case ControleProcesso.resultInstalacao
            Case ControleProcesso.td_ResulInstalacao.cr1Falha
                chkInstalaCrystal.Checked = False
                chkInstalaCrystal.Enabled = False
                lblDescricao.Text = "Ocorreu uma falha no processo de " + CStr(IIf(ControleProcesso.bAtualizacao, "atualização", "instalação")) & " do sistema Mitadex. " & vbNewLine & vbNewLine & "Tente novamente mais tarde. Se o problema persistir entre em contato com suporte."

            Case ControleProcesso.td_ResulInstalacao.cr2Cancelado
                chkInstalaCrystal.Checked = False
                lblDescricao.Text = "O processo de " + CStr(IIf(ControleProcesso.bAtualizacao, "atualização", "instalação")) & " do sistema Mitadex foi cancelado pelo usuário."

            Case ControleProcesso.td_ResulInstalacao.cr3SucessoDesinstalacao
                chkInstalaCrystal.Checked = False
                chkInstalaCrystal.Visible = False
                lblDescricao.Text = "O sistema Mitadex foi desinstalado com sucesso!"

            Case ControleProcesso.td_ResulInstalacao.cr4FalhaDesinstalacao
                chkInstalaCrystal.Checked = False
                chkInstalaCrystal.Visible = False
                lblDescricao.Text = "Ocorreu uma falha e o sistema Mitadex não pode ser desinstalado!"

            ' A fresh install keeps the designer's label text; only an update gets a message here.
            Case ControleProcesso.td_ResulInstalacao.cr0Sucesso
                If ControleProcesso.bAtualizacao Then
                    lblDescricao.Text = "O sistema Mitadex foi atualizado com sucesso. Clique no botão Finalizar para fechar o programa."
                End If

        End Select

        If ControleProcesso.bAtualizacao Then chkInstalaCrystal.Checked = False
    End Sub


    Private Sub sKillArquivos(ByVal Path As String)

        On Error Resume Next

        ' A missing file is left alone; otherwise the loop waits until Executando reports the file
        ' free.
        If IO.File.Exists(Path) Then
            Do While Executando(Path)
                Application.DoEvents()
            Loop
            IO.File.Delete(Path)
        End If

    End Sub

    ''' <summary>
    ''' Returns True when processes named pTitulo exist or the file can't be opened with
    ''' FileShare.None.
    ''' </summary>
    Public Function Executando(ByVal pTitulo As String) As Boolean

        On Error Resume Next

        Dim procs() As Process = Process.GetProcessesByName(pTitulo)

        If IO.File.Exists(pTitulo) Then
            ' Clearing first makes Err.Number reflect only this Open.
            Err.Clear()
            IO.File.Open(pTitulo, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.None).Close()
            If Err.Number <> 0 Then Return True
        End If

        If procs.Length > 0 Then
            Return True
        Else
            Return False
        End If

    End Function

End Class
