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

    <Fact>
    Public Sub Inicio_ShowsExistingInstallationFrameWithoutDirComp()
        Using k = Registry.LocalMachine.CreateSubKey(Chave80 & "\Aplicativo")
            k.SetValue("DirSistema", "\\srv\rep\Mitadex 8.0\")
        End Using
        Assert.True(Inicio().frJaExiste.Visible)
    End Sub

    ' Job 3: update goes through fDesinstalar in update mode (nothing deleted), then fEtapa1 locked to the
    ' registered folders, whose Avançar goes on to step 2.
    <Fact>
    Public Sub Update_OpensTheUninstallerInUpdateModeThenStep1LockedToTheInstallation()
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
        Assert.True(Registrado())
        Dim passo1 = MyProject.Forms.fEtapa1
        Assert.True(passo1.Visible)
        Assert.Equal("Passo 1 - Prosseguir com a atualização", passo1.lblTitulo.Text)
        Assert.True(passo1.rbOperacao1.Checked)
        Assert.False(passo1.rbOperacao2.Enabled OrElse passo1.txDirRepositorio.Enabled)
        Assert.Equal(dir & "\", passo1.txDirRepositorio.Text)
    End Sub

    ' fEtapa1's Avançar: no folder, no step 2. (A fresh install's step 1 can't load under Mono, whose
    ' SystemDirectory is empty; the update's step 1 is the same screen, its box emptied.)
    <Fact>
    Public Sub Step1_WithoutFolder_AsksForIt()
        Dim dir = PastaInstalada("completa")
        Registrar(dir & "\", dir & "\")
        Inicio().btnAvancar.PerformClick()
        MyProject.Forms.fDesinstalar.btnAvancar.PerformClick()
        Dim passo1 = MyProject.Forms.fEtapa1
        passo1.txDirRepositorio.Text = ""
        Assert.Equal("Selecione o diretório da instalação!", Responde(Sub() passo1.btnAvancar.PerformClick()))
        Assert.True(passo1.Visible)
        Assert.False(MyProject.Forms.fEtapa2.Visible)
    End Sub

    ' A workstation update whose registered repository holds no Bin folder stops at step 1.
    <Fact>
    Public Sub Step1_Workstation_RefusesAFolderWithoutRepository()
        Dim estacao = PastaInstalada("estacao")
        Directory.CreateDirectory(Path.Combine(pasta, "vazio"))
        Registrar(Path.Combine(pasta, "vazio") & "\", estacao & "\")
        Inicio().btnAvancar.PerformClick()
        MyProject.Forms.fDesinstalar.btnAvancar.PerformClick()
        Dim passo1 = MyProject.Forms.fEtapa1
        Assert.True(passo1.rbOperacao2.Checked)
        Assert.Equal("O repositório não está instalado no diretório selecionado.", Responde(Sub() passo1.btnAvancar.PerformClick()))
        Assert.False(MyProject.Forms.fEtapa2.Visible)
    End Sub

    ' Runs the action and answers the message box it shows with its first button, or the one named; returns the box's text.
    Private Shared Function Responde(acao As Action, Optional botao As String = Nothing) As String
        Dim texto As String = Nothing
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms
                                   If f.GetType().Name = "MessageBoxForm" Then
                                       t.Stop()
                                       texto = CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f))
                                       f.Controls.OfType(Of Button)().First(Function(b) botao Is Nothing OrElse b.Text = botao).PerformClick()
                                       Exit For
                                   End If
                               Next
                           End Sub
        t.Start()
        acao()
        t.Stop()
        Return texto
    End Function

    ' An update of a complete install, from the first screen to step 2.
    Private Function AtualizacaoAtePasso2() As fEtapa2
        Dim dir = PastaInstalada("completa")
        Registrar(dir & "\", dir & "\")
        Inicio().btnAvancar.PerformClick()
        MyProject.Forms.fDesinstalar.btnAvancar.PerformClick()
        MyProject.Forms.fEtapa1.btnAvancar.PerformClick()
        Return MyProject.Forms.fEtapa2
    End Function

    ' Step 2 of an update under Mono stops at its first line ("Linha: 1 ! Continua?"). Not going on is a failure.
    <Fact>
    Public Sub Step2_ErrorNotContinued_EndsInFailure()
        Dim passo2 = AtualizacaoAtePasso2()
        Assert.EndsWith("Continua?", Responde(Sub() passo2.btnAvancar.PerformClick(), "No"))
        Assert.Equal(ControleProcesso.td_ResulInstalacao.cr1Falha, ControleProcesso.resultInstalacao)
        Assert.StartsWith("Ocorreu uma falha no processo de atualização", MyProject.Forms.fEtapa3.lblDescricao.Text)
    End Sub

    ' Step 3's Finalizar with the Crystal box ticked, where msiexec can't start: the program still closes.
    <Fact>
    Public Sub Step3_CrystalThatCannotStart_StillCloses()
        Dim passo2 = AtualizacaoAtePasso2()
        Dim ini = MyProject.Forms.fInicializa
        Responde(Sub() passo2.btnAvancar.PerformClick())
        Dim passo3 = MyProject.Forms.fEtapa3
        passo3.chkInstalaCrystal.Checked = True
        passo3.btnFinalizar.PerformClick()
        Assert.True(ini.IsDisposed)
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
