' Drives the removal step of an installer. btnAvancar_Click calls sIniciar, which reads the system
' and component directories from the local-machine registry. It then deletes component files,
' Start menu shortcuts, the desktop shortcut, directories and registry trees, logging each item to
' lstDetalhes and advancing ProgBar1. When BTipoInstalacao is cr2atualizacao, every deletion is
' skipped and only the registry check and progress updates run, so existing settings stay in
' place. The outcome is stored in resultInstalacao, and control then passes to fEtapa1 for an
' update or to fEtapa3 otherwise, before this form hides.
Imports System.IO
Imports System.Security.AccessControl
Imports System.Security.Principal

Imports Microsoft.Win32

Public Class fDesinstalar

    ''' <summary>
    ''' In update mode the title and description labels get update wording; otherwise the designer
    ''' text stays.
    ''' </summary>
    Private Sub fDesinstalar_Load(sender As Object, e As EventArgs) Handles Me.Load
        If BTipoInstalacao = td_TipoInstalacao.cr2atualizacao Then
            lblTitulo.Text = "Atualização do Sistema Mitadex v.8.0"
            lblDescricao.Text = "O instalador irá atualizar todos os arquivos referente ao sistema Mitadex ou estação instalada, mantendo as configurações já realizadas."
        End If
    End Sub

    ''' <summary>
    ''' Runs on the UI thread, so the Application.DoEvents calls keep the form repainting during
    ''' long deletions and wait loops. Any exception is caught and recorded as a failed uninstall,
    ''' including the cancel thrown when the user declines to retry.
    ''' </summary>
    Private Sub sIniciar()
        Dim RegKeyI As RegistryKey
        Dim DirSistema As String = ""
        Dim DirComp As String = ""
        Dim QtdItens As Short = 0
        Dim PosItem As Short = 0

        Try

            ' Verifica se o sistema já está instalado para prosseguir com a desinstalação 
            RegKeyI = Registry.LocalMachine.OpenSubKey("SOFTWARE\\Mitadex\\8.0\\Aplicativo", True)

            ' The key is opened writable, so it must exist and be writable. A missing key leads to
            ' the failure result, and an access error is caught below as a failure too.
            If Not IsNothing(RegKeyI) Then
                lstDetalhes.SelectedIndex = lstDetalhes.Items.Add(If(BTipoInstalacao = td_TipoInstalacao.cr2atualizacao, "Iniciando atualização do sistema...", "Iniciando desinstalação do sistema..."))
                lstDetalhes.SelectedIndex = lstDetalhes.Items.Add("Removendo os componentes...")

                ' These values decide what gets deleted: component files are removed one by one
                ' only when both paths are equal.
                DirSistema = RegKeyI.GetValue("DirSistema")
                DirComp = RegKeyI.GetValue("DirComp")
                RegKeyI.Close()

                ' Somando todos os arquivos que serão apagados para trabalhar com a Barra de Progresso
                If Directory.Exists(My.Computer.FileSystem.SpecialDirectories.Programs & "\Mitadex 8.0") Then
                    QtdItens = My.Computer.FileSystem.GetFiles(My.Computer.FileSystem.SpecialDirectories.Programs & "\Mitadex 8.0", Microsoft.VisualBasic.FileIO.SearchOption.SearchAllSubDirectories, "*.*").Count
                End If
                ' The extra 3 cover the fixed steps after the shortcuts. Example: 4 shortcut files
                ' give a maximum of 7, and 10 component files then raise it to 17. PosItem reaches
                ' 10, 14, 15 and 16 before the final assignment sets the bar to 17.
                QtdItens = QtdItens + 3

                ProgBar1.Value = 0
                ProgBar1.Maximum = QtdItens

                If Directory.Exists(DirComp) Then
                    ' Runs in both modes, before the component directory is counted or deleted.
                    CustomFileCopier.RemoveReadOnly(DirComp)
                End If

                ' Removendo os arquivos do diretório de componentes do sistema
                If DirSistema = DirComp And BTipoInstalacao <> td_TipoInstalacao.cr2atualizacao Then
                    ' Reached only on a full uninstall where the system and component directories
                    ' are the same. Each file is deleted individually with progress here, and the
                    ' directory itself is removed later.
                    If Directory.Exists(DirComp) Then
                        QtdItens = QtdItens + My.Computer.FileSystem.GetFiles(DirComp, Microsoft.VisualBasic.FileIO.SearchOption.SearchAllSubDirectories, "*.*").Count
                        ProgBar1.Maximum = QtdItens

                        For Each foundFile As String In My.Computer.FileSystem.GetFiles(DirComp, Microsoft.VisualBasic.FileIO.SearchOption.SearchAllSubDirectories, "*.*")
                            Application.DoEvents()

                            ' Loops as long as any process has this file's base name. Answering
                            ' No stops the removal, which ends as a failure.
                            While Executando(foundFile)
                                If MessageBox.Show("O arquivo '" & foundFile & "' está sendo executado. Feche todas as aplicações deste sistema para continuar." & vbCrLf & vbCrLf & "Deseja tentar novamente?", "", MessageBoxButtons.YesNo) = DialogResult.No Then
                                    Throw New OperationCanceledException()
                                End If
                            End While

                            ' Adds an access rule granting the current user ChangePermissions
                            ' and Delete to the file's existing permissions before it is deleted.
                            Dim ac As New FileSystemAccessRule(WindowsIdentity.GetCurrent().Name, FileSystemRights.ChangePermissions Or FileSystemRights.Delete, AccessControlType.Allow)
                            Dim fs As FileSecurity = File.GetAccessControl(foundFile)
                            fs.AddAccessRule(ac)
                            File.SetAccessControl(foundFile, fs)

                            ' Permanent deletion bypasses the recycle bin, and only error dialogs
                            ' are shown.
                            My.Computer.FileSystem.DeleteFile(foundFile, Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.DeletePermanently)
                            lstDetalhes.SelectedIndex = lstDetalhes.Items.Add(foundFile)
                            Application.DoEvents()

                            PosItem = PosItem + 1
                            ProgBar1.Value = PosItem
                        Next

                        ' Waits until no files are left under the directory, because a nonzero
                        ' count converts to True.
                        While My.Computer.FileSystem.GetFiles(DirComp, Microsoft.VisualBasic.FileIO.SearchOption.SearchAllSubDirectories, "*.*").Count
                            Application.DoEvents()
                        End While

                    End If
                End If

                ' Removendo os atalhos do sistema, inclusive o compartilhado
                If BTipoInstalacao <> td_TipoInstalacao.cr2atualizacao Then
                    lstDetalhes.SelectedIndex = lstDetalhes.Items.Add("Removendo os atalhos...")

                    If Directory.Exists(My.Computer.FileSystem.SpecialDirectories.Programs & "\Mitadex 8.0") Then
                        ' Shortcut files are deleted without the running-process check or the
                        ' permission change used for component files.
                        For Each foundFile As String In My.Computer.FileSystem.GetFiles(My.Computer.FileSystem.SpecialDirectories.Programs & "\Mitadex 8.0", Microsoft.VisualBasic.FileIO.SearchOption.SearchAllSubDirectories, "*.*")
                            Application.DoEvents()
                            My.Computer.FileSystem.DeleteFile(foundFile, Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.DeletePermanently)

                            lstDetalhes.SelectedIndex = lstDetalhes.Items.Add(foundFile)
                            PosItem = PosItem + 1
                            ProgBar1.Value = PosItem
                        Next

                        ' Blocks until the Start menu folder is empty, so the later directory
                        ' delete finds nothing left in it.
                        While My.Computer.FileSystem.GetFiles(My.Computer.FileSystem.SpecialDirectories.Programs & "\Mitadex 8.0", Microsoft.VisualBasic.FileIO.SearchOption.SearchAllSubDirectories, "*.*").Count > 0
                            Application.DoEvents()
                        End While

                    End If

                    ' Removendo o atalho do desktop para o Navegador
                    If File.Exists(My.Computer.FileSystem.SpecialDirectories.Desktop + "\Navegador Mitadex 8.0.lnk") Then
                        My.Computer.FileSystem.DeleteFile(My.Computer.FileSystem.SpecialDirectories.Desktop + "\Navegador Mitadex 8.0.lnk", Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.DeletePermanently)
                        ' The logged name omits the .lnk extension.
                        lstDetalhes.SelectedIndex = lstDetalhes.Items.Add(My.Computer.FileSystem.SpecialDirectories.Desktop + "\Navegador Mitadex 8.0")
                    End If

                End If

                ' First of the three fixed progress steps counted into QtdItens; it advances even
                ' in update mode.
                PosItem = PosItem + 1
                ProgBar1.Value = PosItem

                ' Removendo a Lib do diretório sistema
                If BTipoInstalacao <> td_TipoInstalacao.cr2atualizacao Then
                    If Directory.Exists(DirComp) Then
                        ' Deletes the component directory recursively, including subfolders; the
                        ' loop then waits until the directory no longer exists.
                        Directory.Delete(DirComp, True)
                        While (Directory.Exists(DirComp))
                            Application.DoEvents()
                        End While
                    End If
                End If


                PosItem = PosItem + 1
                ProgBar1.Value = PosItem

                If BTipoInstalacao <> td_TipoInstalacao.cr2atualizacao Then
                    lstDetalhes.SelectedIndex = lstDetalhes.Items.Add("Removendo diretórios...")

                    ' Removendo o diretório de execução do sistema
                    If Directory.Exists(My.Computer.FileSystem.SpecialDirectories.Programs & "\Mitadex 8.0") Then
                        Directory.Delete(My.Computer.FileSystem.SpecialDirectories.Programs & "\Mitadex 8.0", True)

                        While (Directory.Exists(My.Computer.FileSystem.SpecialDirectories.Programs & "\Mitadex 8.0"))
                            Application.DoEvents()
                        End While
                    End If
                End If

                ' Sets the bar to full however many steps ran, which also covers update mode,
                ' where the per-file loops are skipped.
                ProgBar1.Value = QtdItens

                ' Removendo as chaves de registro para desinstalação do sistema
                If BTipoInstalacao <> td_TipoInstalacao.cr2atualizacao Then
                    lstDetalhes.SelectedIndex = lstDetalhes.Items.Add("Removendo os registros...")

                    RegKeyI = Registry.LocalMachine.OpenSubKey("SOFTWARE\\Mitadex", True)
                    If Not IsNothing(RegKeyI) Then
                        ' Passing False means a missing 8.0 subkey raises no error. Both the
                        ' machine-wide and the per-user trees are removed.
                        RegKeyI.DeleteSubKeyTree("8.0", False)
                        RegKeyI.Close()
                    End If

                    RegKeyI = Registry.CurrentUser.OpenSubKey("SOFTWARE\\Mitadex", True)
                    If Not IsNothing(RegKeyI) Then
                        RegKeyI.DeleteSubKeyTree("8.0", False)
                        RegKeyI.Close()
                    End If
                End If
                ' Reached in both modes whenever the registry key existed, so an update also
                ' records the uninstall success value.
                resultInstalacao = td_ResulInstalacao.cr3SucessoDesinstalacao

            Else
                resultInstalacao = td_ResulInstalacao.cr4FalhaDesinstalacao
            End If

        Catch ex As Exception
            resultInstalacao = td_ResulInstalacao.cr4FalhaDesinstalacao
        End Try

        ' Navigation happens after success and failure alike.
        If BTipoInstalacao = td_TipoInstalacao.cr2atualizacao Then
            fEtapa1.Show()
        Else
            fEtapa3.Show()
        End If

        Me.Hide()
    End Sub

    ''' <summary>
    ''' Deletes a single file if it exists, after the same running-process check; On Error Resume
    ''' Next lets any failure pass without surfacing.
    ''' </summary>
    Private Sub sKillArquivos(ByVal Path As String)
        On Error Resume Next
        'Sub para remover arquivos passados como argumento
        If File.Exists(Path) Then
            While Executando(Path)
                MessageBox.Show("O arquivo '" & Path & "' está sendo executado. Feche todas as aplicações deste sistema para continuar." & vbCrLf & vbCrLf & "Deseja tentar novamente?")
            End While
            File.Delete(Path)
        End If
    End Sub

    ''' <summary>
    ''' Matches by process name only, so any running process whose name equals the file's base name
    ''' counts. For example, a path ending in Agent.dll matches a running Agent.exe, because both
    ''' map to Agent.
    ''' </summary>
    Public Function Executando(ByVal pTitulo As String) As Boolean
        On Error Resume Next
        'Função para verificar se o agente ativo está rodando?
        Dim p() As Process

        p = Process.GetProcessesByName(System.IO.Path.GetFileNameWithoutExtension(pTitulo))

        If p.Length > 0 Then
            Return True
        Else
            Return False
        End If

    End Function

    Private Sub btnAvancar_Click(sender As Object, e As EventArgs) Handles btnAvancar.Click
        'Gerando a atualização do sistema 
        lblProcesso.Text = "Aguarde, atualizando o sistema..."

        lstDetalhes.Visible = True

        ' The whole removal runs synchronously inside the click handler.
        sIniciar()
    End Sub

    ''' <summary>
    ''' Cancelling closes fInicializa rather than only this form.
    ''' </summary>
    Private Sub btnCancelar_Click(sender As Object, e As EventArgs) Handles btnCancelar.Click
        fInicializa.Close()
    End Sub

    ''' <summary>
    ''' Any close of this form also closes fInicializa, the same effect as the cancel button.
    ''' </summary>
    Private Sub fDesinstalar_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        fInicializa.Close()
    End Sub

End Class
