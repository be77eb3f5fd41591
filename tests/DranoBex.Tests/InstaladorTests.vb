Imports System.IO
Imports System.Reflection
Imports DranoBex
Imports DranoBex.My
Imports Microsoft.Win32

''' <summary>
''' The installer's four jobs through its real forms (default instances, as the forms call each other), as far as
''' each runs under Mono. Needs MONO_IOMAP=all; HKLM\SOFTWARE\Mitadex\8.0 is saved before each test and put back after.
''' </summary>
Public Class InstaladorTests
    Implements IDisposable

    Private Const Chave80 As String = "SOFTWARE\Mitadex\8.0"
    Private ReadOnly pasta As String = Path.Combine(Path.GetTempPath(), "dranobex_" & Guid.NewGuid().ToString("N"))
    Private ReadOnly salvo As ChaveSalva
    Private ReadOnly atalhos As String = FileIO.SpecialDirectories.Programs & "/Mitadex 8.0"

    Public Sub New()
        Using k = Registry.LocalMachine.OpenSubKey(Chave80)
            If k IsNot Nothing Then salvo = ChaveSalva.Ler(k)
        End Using
        Registry.LocalMachine.DeleteSubKeyTree(Chave80, False)
        EsquecerChavesApagadas()
        Directory.CreateDirectory(pasta)
        ControleProcesso.bAtualizacao = False
        ControleProcesso.bTipoInstalacao = ControleProcesso.td_TipoInstalacao.cr0Completa
        ControleProcesso.versaoInstaladaDirRep = ""
        ControleProcesso.versaoInstaladaDirComp = ""
        ControleProcesso.mDirRepositorio = Nothing
        ControleProcesso.mDirRoot = Nothing
        ControleProcesso.resultInstalacao = ControleProcesso.td_ResulInstalacao.cr0Sucesso
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        MyProject.Forms.fEtapa3 = Nothing
        MyProject.Forms.fEtapa2 = Nothing
        MyProject.Forms.fEtapa1 = Nothing
        MyProject.Forms.fDesinstalar = Nothing
        MyProject.Forms.fInicializa = Nothing
        If Directory.Exists(pasta) Then CustomFileCopier.RemoveReadOnly(pasta) : Directory.Delete(pasta, True)
        Registry.LocalMachine.DeleteSubKeyTree(Chave80, False)
        EsquecerChavesApagadas()
        If salvo IsNot Nothing Then
            Using k = Registry.LocalMachine.CreateSubKey(Chave80)
                salvo.Gravar(k)
            End Using
        End If
    End Sub

    ' Registers an installation the way fEtapa2 writes it.
    Private Sub Registrar(dirSistema As String, dirComp As String)
        Using k = Registry.LocalMachine.CreateSubKey(Chave80 & "\Aplicativo")
            k.SetValue("DirSistema", dirSistema)
            k.SetValue("DirTemp", dirSistema)
            k.SetValue("DirComp", dirComp)
        End Using
        Using k = Registry.LocalMachine.CreateSubKey(Chave80 & "\Conexao")
            k.SetValue("DefaultUserID", "ADMIN")
        End Using
    End Sub

    ' A folder with a read-only file, as the unpacked system leaves it.
    Private Function PastaInstalada(nome As String) As String
        Dim dir = Path.Combine(pasta, nome, "Mitadex 8.0")
        Directory.CreateDirectory(Path.Combine(dir, "Bin"))
        File.WriteAllText(Path.Combine(dir, "Bin", "CadGer80.exe"), "x")
        File.SetAttributes(Path.Combine(dir, "Bin", "CadGer80.exe"), FileAttributes.ReadOnly)
        Return dir
    End Function

    ' Mono keeps a handler for each registry folder opened and, deleting a tree, drops only the top one's: a later
    ' open of a deleted subkey would still find its old values in memory. Forget the handlers whose folder is gone.
    Private Shared Sub EsquecerChavesApagadas()
        Dim tipo = GetType(RegistryKey).Assembly.GetType("Microsoft.Win32.KeyHandler")
        Dim pastas = CType(tipo.GetField("dir_to_handler", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing), Hashtable)
        SyncLock tipo
            For Each d In pastas.Keys.Cast(Of String)().Where(Function(p) Not Directory.Exists(p)).ToList()
                pastas.Remove(d)
            Next
        End SyncLock
    End Sub

    Private Shared Function Registrado() As Boolean
        EsquecerChavesApagadas()
        Using k = Registry.LocalMachine.OpenSubKey(Chave80)
            Return k IsNot Nothing
        End Using
    End Function

    Private Shared Function Inicio() As fInicializa
        Dim f = MyProject.Forms.fInicializa
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ' Answers fInstalacao's "Linha: n! Continua?" question with Yes (its failure answer) once it shows.
    Private Shared Sub ResponderSimAPergunta()
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms
                                   If f.Text = "Instalação..." Then t.Stop() : f.DialogResult = DialogResult.Yes : Exit For
                               Next
                           End Sub
        t.Start()
    End Sub

    ' Each case registers once: Mono keeps the key fInicializa opened (by its doubled-separator name) in memory.
    <Theory>
    <InlineData(Nothing, False)>
    <InlineData("", False)>
    <InlineData("\\srv\rep\Mitadex 8.0\", True)>
    Public Sub Inicio_ShowsExistingInstallationFrameOnlyWhenDirSistemaIsRegistered(dirSistema As String, mostra As Boolean)
        If dirSistema IsNot Nothing Then Registrar(dirSistema, "/opt/x/Mitadex 8.0\")
        Assert.Equal(mostra, Inicio().frJaExiste.Visible)
        Assert.Equal(If(dirSistema, ""), ControleProcesso.versaoInstaladaDirRep)
    End Sub

    ' Job 1 and 2 on Linux: fEtapa1's Load reads the drive of Environment.SystemDirectory, which Mono leaves empty;
    ' Mono closes a form whose Load throws, and fEtapa1's closing closes the program.
    <Fact>
    Public Sub FreshInstall_StopsAtStep1OnLinux()
        Dim ini = Inicio()
        Dim passo1 = MyProject.Forms.fEtapa1
        ini.btnAvancar.PerformClick()
        Application.DoEvents()
        Assert.True(passo1.IsDisposed)
        Assert.True(ini.IsDisposed)
        Assert.False(Registrado())
    End Sub

    ' Jobs 1 and 2 from step 2 on, with what fEtapa1's Avançar leaves: the installation stops at its first check
    ' (Dir of the empty system folder), the user answers Yes, and the failure screen shows; nothing is registered.
    <Theory>
    <InlineData(0, "Cria o Repositório na pasta de rede mapeada e instala o Sistema.")>
    <InlineData(1, "Instala os componentes da estação.")>
    Public Sub FreshInstall_Step2StopsAtFirstCheckAndShowsFailure(tipo As Integer, descricao As String)
        Dim repositorio = PastaInstalada("rep")
        ControleProcesso.bTipoInstalacao = CType(tipo, ControleProcesso.td_TipoInstalacao)
        ControleProcesso.mDirRepositorio = If(tipo = 0, pasta, repositorio) & "\"
        ControleProcesso.mDirRoot = If(tipo = 0, ControleProcesso.mDirRepositorio, pasta & "/estacao")
        Dim passo2 = MyProject.Forms.fEtapa2
        passo2.Show()
        Assert.Equal("Passo 2 -Andamento da Instalação", passo2.lblTitulo.Text)
        Assert.Equal(descricao, passo2.lblDescricao.Text)

        ResponderSimAPergunta()
        passo2.btnAvancar.PerformClick()

        Assert.Equal("Verificando configurações...", passo2.lstDetalhes.Items(passo2.lstDetalhes.Items.Count - 1))
        Assert.Equal(ControleProcesso.td_ResulInstalacao.cr1Falha, ControleProcesso.resultInstalacao)
        Dim passo3 = MyProject.Forms.fEtapa3
        Assert.True(passo3.Visible)
        Assert.StartsWith("Ocorreu uma falha no processo de instalação do sistema Mitadex.", passo3.lblDescricao.Text)
        Assert.False(passo3.chkInstalaCrystal.Enabled)
        Assert.False(Registrado())
    End Sub

    ' Job 3: update goes through fDesinstalar in update mode (nothing deleted), then fEtapa1 locked to the
    ' registered folders, then fEtapa2, which stops at its first check on Linux.
    <Fact>
    Public Sub Update_RoutesThroughUninstallFormWithoutDeletingAndEndsInUpdateFailure()
        Dim dir = PastaInstalada("completa")
        Registrar(dir & "\", dir & "\")
        Dim ini = Inicio()
        Assert.True(ini.optInstalar.Checked)
        ini.btnAvancar.PerformClick()

        Dim desinstalar = MyProject.Forms.fDesinstalar
        Assert.Equal(ControleProcesso.td_TipoInstalacao.cr2atualizacao, ControleProcesso.bTipoInstalacao)
        Assert.Equal("Atualização do Sistema Mitadex v.8.0", desinstalar.lblTitulo.Text)
        desinstalar.btnAvancar.PerformClick()

        Assert.True(File.Exists(Path.Combine(dir, "Bin", "CadGer80.exe")))
        Assert.False(File.GetAttributes(Path.Combine(dir, "Bin", "CadGer80.exe")).HasFlag(FileAttributes.ReadOnly))
        Assert.True(Registrado())
        Dim passo1 = MyProject.Forms.fEtapa1
        Assert.True(passo1.Visible)
        Assert.Equal("Passo 1 - Prosseguir com a atualização", passo1.lblTitulo.Text)
        Assert.True(passo1.rbOperacao1.Checked)
        Assert.False(passo1.rbOperacao2.Enabled)
        Assert.Equal(dir & "\", passo1.txDirRepositorio.Text)
        passo1.btnAvancar.PerformClick()

        Dim passo2 = MyProject.Forms.fEtapa2
        Assert.Equal("Passo 2 -Andamento da Atualização", passo2.lblTitulo.Text)
        Assert.Equal("Atualiza componentes do repositório.", passo2.lblDescricao.Text)
        ResponderSimAPergunta()
        passo2.btnAvancar.PerformClick()

        Assert.StartsWith("Ocorreu uma falha no processo de atualização", MyProject.Forms.fEtapa3.lblDescricao.Text)
        Using k = Registry.LocalMachine.OpenSubKey(Chave80 & "\Aplicativo")
            Assert.Equal(dir & "\", k.GetValue("DirComp"))
        End Using
    End Sub

    ' Job 4 for a workstation install: its folder (read-only file included), its menu shortcuts and the
    ' registry key go; the repository stays.
    <Fact>
    Public Sub Uninstall_Workstation_RemovesFolderShortcutsAndKey()
        Dim repositorio = PastaInstalada("rep")
        Dim estacao = PastaInstalada("estacao")
        Registrar(repositorio & "\", estacao & "\")
        Dim atalhoPlantado = Not Directory.Exists(atalhos)
        Directory.CreateDirectory(atalhos)
        File.WriteAllText(Path.Combine(atalhos, "Gerenciador do Sistema.lnk"), "x")
        Try
            Dim ini = Inicio()
            ini.optDesinstalar.Checked = True
            ini.btnAvancar.PerformClick()
            Dim desinstalar = MyProject.Forms.fDesinstalar
            Assert.Equal("Desinstalação do Sistema Mitadex v.8.0", desinstalar.lblTitulo.Text)
            desinstalar.btnAvancar.PerformClick()

            Assert.Equal("O sistema Mitadex foi desinstalado com sucesso!", MyProject.Forms.fEtapa3.lblDescricao.Text)
            Assert.False(Directory.Exists(estacao))
            Assert.False(Directory.Exists(atalhos))
            Assert.True(Directory.Exists(repositorio))
            Assert.False(Registrado())
        Finally
            If atalhoPlantado AndAlso Directory.Exists(atalhos) Then Directory.Delete(atalhos, True)
        End Try
    End Sub

    ' Job 4 for a complete install: read-only is cleared, then the file ACL step (NTAccount of the user) throws
    ' IdentityNotMappedException under Mono, so nothing is removed and the failure text shows.
    <Fact>
    Public Sub Uninstall_Complete_StopsAtFileAclOnLinux()
        Dim dir = PastaInstalada("completa")
        Registrar(dir & "\", dir & "\")
        Dim ini = Inicio()
        ini.optDesinstalar.Checked = True
        ini.btnAvancar.PerformClick()
        MyProject.Forms.fDesinstalar.btnAvancar.PerformClick()

        Assert.Equal("Ocorreu uma falha e o sistema Mitadex não pode ser desinstalado!", MyProject.Forms.fEtapa3.lblDescricao.Text)
        Assert.False(MyProject.Forms.fEtapa3.chkInstalaCrystal.Visible)
        Assert.False(File.GetAttributes(Path.Combine(dir, "Bin", "CadGer80.exe")).HasFlag(FileAttributes.ReadOnly))
        Assert.True(Directory.Exists(dir))
        Assert.True(Registrado())
    End Sub

    <Fact>
    Public Sub Uninstall_WithoutRegisteredInstallation_EndsInFailure()
        Dim desinstalar = MyProject.Forms.fDesinstalar
        desinstalar.Show()
        desinstalar.btnAvancar.PerformClick()
        Assert.Equal(ControleProcesso.td_ResulInstalacao.cr4FalhaDesinstalacao, ControleProcesso.resultInstalacao)
        Assert.Equal("Ocorreu uma falha e o sistema Mitadex não pode ser desinstalado!", MyProject.Forms.fEtapa3.lblDescricao.Text)
    End Sub

    ' A registry key's values and subkeys, kept to be written back.
    Private Class ChaveSalva
        Private ReadOnly valores As New Dictionary(Of String, Object)
        Private ReadOnly filhas As New Dictionary(Of String, ChaveSalva)

        Public Shared Function Ler(k As RegistryKey) As ChaveSalva
            Dim c As New ChaveSalva
            For Each n In k.GetValueNames() : c.valores(n) = k.GetValue(n) : Next
            For Each n In k.GetSubKeyNames()
                Using s = k.OpenSubKey(n)
                    c.filhas(n) = Ler(s)
                End Using
            Next
            Return c
        End Function

        Public Sub Gravar(k As RegistryKey)
            For Each v In valores : k.SetValue(v.Key, v.Value) : Next
            For Each f In filhas
                Using s = k.CreateSubKey(f.Key)
                    f.Value.Gravar(s)
                End Using
            Next
        End Sub
    End Class

End Class
