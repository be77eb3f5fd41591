Imports Microsoft.Win32
Imports System.Threading
Imports System.IO
Imports System.Management
Imports System.Security.AccessControl
Imports System.Security.Principal
Public Class fEtapa2
    ''' <summary>
    ''' Shared progress and wait counter. Each mTimer1 tick adds one, so after a reset it counts
    ''' seconds. The file copier's progress event also overwrites it with a percentage. The wait
    ''' loops in fInstalacao read it as a timeout or as a copy percentage.
    ''' </summary>
    Private Shared TI As Double
    ''' <summary>
    ''' Drives TI through TimerEventProcessor. Its ticks only arrive while the UI thread pumps
    ''' messages, which is why every wait loop calls Application.DoEvents.
    ''' </summary>
    Private Shared WithEvents mTimer1 As New System.Windows.Forms.Timer()
    Private mProgramFiles As String
    ''' <summary>
    ''' Declared WithEvents so ProgressChangeDelegate receives its OnProgressChanged events. It is
    ''' created fresh for each archive copy, and that same instance is then reused to move the
    ''' extracted folders.
    ''' </summary>
    Private Shared WithEvents fCopy As CustomFileCopier
    ''' <summary>
    ''' Handshake with the RunProcess thread. bExtraindoSetup arms a single launch and is cleared
    ''' once the launch is consumed. bExtraindoSetupTerminou is set when the launched process is
    ''' seen to have exited.
    ''' </summary>
    Private bExtraindoSetup, bExtraindoSetupTerminou As Boolean

    ''' <summary>
    ''' Prepares step 2 before anything runs. ProgBar2 is a marquee placed exactly over ProgBar1,
    ''' and the two are swapped: the marquee shows unmeasured waits and ProgBar1 shows counted
    ''' progress. The title and description depend on the update flag and the install type.
    ''' </summary>
    Private Sub fEtapa2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ProgBar2.Visible = False
        ProgBar2.MarqueeAnimationSpeed = 30
        ProgBar2.Style = ProgressBarStyle.Marquee

        lblDescricao.Height = 30
        ProgBar2.Location = ProgBar1.Location
        ProgBar1.Maximum = 100
        ' With a one-second interval, a TI value of 30 means roughly 30 seconds have passed since
        ' it was last reset.
        mTimer1.Interval = 1000

        If bAtualizacao Then
            lblTitulo.Text = "Passo 2 -Andamento da Atualização"
        Else
            lblTitulo.Text = "Passo 2 -Andamento da Instalação"
        End If

        If bTipoInstalacao = td_TipoInstalacao.cr1Componentes Then
            If bAtualizacao Then
                lblDescricao.Text = "Atualiza componentes do repositório."
            Else
                lblDescricao.Text = "Cria o Repositório na pasta de rede mapeada e instala o Sistema."
            End If
        Else
            If bAtualizacao Then
                lblDescricao.Text = "Atualiza componentes da estação."
            Else
                lblDescricao.Text = "Instala os componentes da estação."
            End If
        End If
    End Sub

    ''' <summary>
    ''' Fires when the user advances. It locks the buttons and the desktop-shortcut checkbox so the
    ''' choices cannot change mid-run, then starts the work synchronously on the UI thread.
    ''' </summary>
    Private Sub btnAvancar_Click(sender As Object, e As EventArgs) Handles btnAvancar.Click
        gbBotoes.Enabled = False
        chkAtalhoDesktop.Enabled = False
        lblDescricao.Height = 15
        lstDetalhes.Visible = True

        If bTipoInstalacao = td_TipoInstalacao.cr2atualizacao Then
            lblDescricao.Text = "Detalhes da atualização:"
            ' Items.Add returns the new item's index, so assigning it to SelectedIndex selects and
            ' scrolls to the latest log line. The same idiom is used throughout.
            lstDetalhes.SelectedIndex = lstDetalhes.Items.Add("Iniciando atualização...")
        Else
            lblDescricao.Text = "Detalhes da instalação:"
            lstDetalhes.SelectedIndex = lstDetalhes.Items.Add("Iniciando instalação...")
        End If

        sExecuta()
    End Sub

    ''' <summary>
    ''' Runs the installation. A full run, which includes archive extraction, happens only for the
    ''' repository-components type. Whatever the result, it then shows the step 3 form and hides
    ''' this one.
    ''' </summary>
    Private Sub sExecuta()
        Try
            ProgBar1.Visible = True : ProgBar1.Value = ProgBar1.Maximum
            If bTipoInstalacao = td_TipoInstalacao.cr1Componentes Then
                resultInstalacao = fInstalacao(True)
            Else
                resultInstalacao = fInstalacao(False)
            End If
            fEtapa3.Show()
            Me.Hide()
        Catch ex As Exception
            'Erro ao Instalar...
            If Err.Number <> 32755 Then
                MessageBox.Show(Err.Number & "-" & Err.Description, "sExecuta", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End Try

        ' Reached after both success and failure, so the buttons are usable again if this form is
        ' shown later.
        gbBotoes.Enabled = True
    End Sub
    ''' <summary>
    ''' Recursively resets every file below dir to Normal attributes, children first. This clears
    ''' flags such as read-only, which would otherwise make the recursive Directory.Delete fail.
    ''' Only file attributes are changed; the directories keep theirs.
    ''' </summary>
    Private Sub setAttributesNormal(ByVal dir As DirectoryInfo)
        Dim d As DirectoryInfo

        For Each d In dir.GetDirectories()
            setAttributesNormal(d)
        Next d

        Dim f As FileInfo
        For Each f In dir.GetFiles()
            f.Attributes = FileAttributes.Normal
        Next f
    End Sub
    ''' <summary>
    ''' Runs on a background thread. When armed, it starts setup1.exe elevated through the shell
    ''' ("runas") and minimized, passing the source folder as its argument. If the start fails, for
    ''' example because elevation is refused, it returns at once. The caller's loop then ends
    ''' because the thread is no longer alive.
    ''' </summary>
    Private Sub RunProcess(ByVal sCaminho As String)
        Dim myProcess As New Process
        If bExtraindoSetup Then
            bExtraindoSetup = False
            With myProcess
                .StartInfo.UseShellExecute = True
                .StartInfo.Verb = "runas"
                .StartInfo.Arguments = sCaminho
                .StartInfo.FileName = "setup1.exe"
                .StartInfo.WindowStyle = ProcessWindowStyle.Minimized
                Try
                    .Start()
                Catch ex As Exception
                    Return
                End Try
            End With

            Application.DoEvents()
        End If
        ' Checked once, right after the start, so bExtraindoSetupTerminou is set only if the
        ' process has already finished by then. The caller's file-polling loop, not this flag, is
        ' what really waits for the extraction.
        If myProcess.HasExited Then
            bExtraindoSetup = False
            bExtraindoSetupTerminou = True
        End If
    End Sub
    ''' <summary>
    ''' Performs the whole install and returns cr0Sucesso or cr1Falha. The steps run in order:
    ''' normalize the target paths, write the registry, prepare the folders, launch setup1.exe, and
    ''' then, when pCompleta is set, copy and extract the archive. After that it copies Docs and
    ''' Help, removes temporary files and creates the shortcuts. errNumber records the last
    ''' checkpoint reached and is shown in the error prompt.
    ''' </summary>
    Private Function fInstalacao(pCompleta As Boolean) As td_ResulInstalacao
        Dim CR As Long
        Dim DirRoot As String = ""
        Dim DirRepositorio As String = ""
        Dim CurDirSistema, sDirSistema As String
        Dim DirLocal As String = ""
        Dim KeyReg1 As String
        Dim errNumber As Integer
        Dim SourcePath As String
        Dim _Value As String = ""

        Try

            'Iniciando o processo de instalação...
            mTimer1.Start()
            ' errNumber is a progress marker, not an error code. The catch block reports it as
            ' "Linha" to show how far the run got.
            errNumber = 1
            TI = 0

            'Verificando Configurações
            lblProcesso.Text = "Verificando configurações..."
            lstDetalhes.SelectedIndex = lstDetalhes.Items.Add(lblProcesso.Text)
            ProgBar1.Value = 25

            CurDirSistema = UCase(System.Environment.SystemDirectory)

            'Verificando se está utilizando Argumentos "Program Files"
            If mDirRoot.IndexOf("Program Files") > 0 Or mDirRoot.IndexOf("Arquivos de Programas") > 0 Then
                'Obtendo o Path de Program Files
                mDirRoot = System.Environment.GetFolderPath(System.Environment.SpecialFolder.ProgramFilesX86) & "\"
            End If

            If mDirRepositorio.IndexOf("Program Files") > 0 Or mDirRepositorio.IndexOf("Arquivos de Programas") > 0 Then
                'Obtendo o Path de Program Files
                mDirRepositorio = System.Environment.GetFolderPath(System.Environment.SpecialFolder.ProgramFilesX86) & "\"
            End If
            ProgBar1.Value = 50

            'Tratamento para S.O 64bits:
            sDirSistema = Replace(CurDirSistema, "SYSTEM32", "SYSWOW64")
            If Dir(sDirSistema, vbDirectory) = "" Then
                'Sistema Operacional 32bits:
            End If

            ProgBar1.Value = 75

            Dim mIsInstalacoesLocais As Boolean
            mIsInstalacoesLocais = False
            errNumber = 2
            If bTipoInstalacao <> td_TipoInstalacao.cr1Estacao Then
                ' Station installs use the repository path as given. Every other type gets the
                ' versioned product folder appended unless the path already contains it, so the
                ' step is idempotent for paths that already include the folder.
                DirRepositorio = (IIf(mDirRepositorio.IndexOf("Mitadex 8.0\") < 0, mDirRepositorio + "Mitadex 8.0\", mDirRepositorio))
            Else
                DirRepositorio = mDirRepositorio
            End If
            errNumber = 3
            'Método alterado para ajustar ao 64bits:
            'Local da instalação:
            DirRoot = (IIf(mDirRoot.IndexOf("Mitadex 8.0\") < 0, mDirRoot + "Mitadex 8.0\", mDirRoot))

            errNumber = 4
            'Verificando se o diretório informado é o diretório do sistema:
            If UCase(DirRepositorio) = UCase(DirRoot) Then
                mIsInstalacoesLocais = True
            End If

            'Retirando qualquer ocorrência de 2 vezes a barra inversa, para correções no Path:
            DirRepositorio = DirRepositorio.Replace("\\", "\")
            DirRoot = DirRoot.Replace("\\", "\")

            'Incluindo uma barra inversa, caso o usuário esqueça de inclui-la:
            If DirRepositorio.Substring(0, 1) = "\" Then
                DirRepositorio = "\" & DirRepositorio
            End If
            If DirRoot.Substring(0, 1) = "\" Then
                DirRoot = "\" & DirRoot
            End If

            errNumber = 5

            ProgBar1.Value = 100

            'Verificando o registro
            lblProcesso.Text = "Verificando registro..."
            lstDetalhes.SelectedIndex = lstDetalhes.Items.Add(lblProcesso.Text)

            Dim KeyReg1_0 As String = "SOFTWARE\\Mitadex\\8.0\\Aplicativo"
            Dim reg1_0 As Microsoft.Win32.RegistryKey
            reg1_0 = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(KeyReg1_0, True)

            ' An existing application key, outside update mode, means a reinstall: the old
            ' installation folder is removed and the values are rewritten. Otherwise the key chain
            ' is created when missing.
            If Not IsNothing(reg1_0) And Not bAtualizacao Then
                'Procedimento de Reinstalação:
                ProgBar1.Value = 100
                DirLocal = reg1_0.GetValue("DirSistema")
                If DirLocal <> "" Then
                    'O sistema então já está instalado no local indicado, então irá efetuar uma re-instalação:
                    lblProcesso.Text = "Removendo instalação atual..."
                    lstDetalhes.SelectedIndex = lstDetalhes.Items.Add(lblProcesso.Text)
                    ProgBar1.Value = 25

                    lblAguarde.Visible = True
                    Dim dirinfo_ As IO.DirectoryInfo

                    ' The old folder is deleted only when it exists and either this is a local
                    ' install or it differs from the repository. This keeps a shared repository
                    ' from being wiped when it is also the old system folder.
                    If System.IO.Directory.Exists(DirLocal) AndAlso (mIsInstalacoesLocais Or UCase(DirLocal) <> UCase(DirRepositorio)) Then
                        dirinfo_ = New IO.DirectoryInfo(DirLocal)

                        Call setAttributesNormal(dirinfo_)

                        'Excluir o diretorio e todos os seus subdiretórios.
                        System.IO.Directory.Delete(DirLocal, True)
                    End If
                    lblAguarde.Visible = False
                    ProgBar1.Value = 100

                    lblProcesso.Text = "Atualizando os registros..."
                    lstDetalhes.SelectedIndex = lstDetalhes.Items.Add(lblProcesso.Text)
                    ProgBar1.Value = 25

                    reg1_0.SetValue("ConfirmaFechamModulo", "1")
                    reg1_0.SetValue("MostraTituloToolbar", "0")
                    ' DirSistema and DirTemp point to the repository, while DirComp points to the
                    ' local install root.
                    reg1_0.SetValue("DirSistema", DirRepositorio)
                    reg1_0.SetValue("DirTemp", DirRepositorio)

                    reg1_0.SetValue("DirComp", DirRoot)
                    ProgBar1.Value = 50

                    reg1_0.Close()
                    KeyReg1_0 = "SOFTWARE\\Mitadex\\8.0"
                    reg1_0 = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(KeyReg1_0, True)
                    If Not IsNothing(reg1_0) Then reg1_0.Close()
                    KeyReg1_0 = "Conexao"
                    reg1_0 = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(KeyReg1_0, True)

                    ' When the Conexao key cannot be opened, it is created under the versioned key
                    ' and reopened writable. The parent handle is closed only after the child has
                    ' been obtained from it.
                    If IsNothing(reg1_0) Then
                        KeyReg1_0 = "SOFTWARE\\Mitadex\\8.0"
                        reg1_0 = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(KeyReg1_0, True)
                        reg1_0.CreateSubKey("Conexao").Close()
                        KeyReg1_0 = "Conexao"
                        Dim regPai As RegistryKey = reg1_0
                        reg1_0 = reg1_0.OpenSubKey(KeyReg1_0, True)
                        regPai.Close()
                    End If

                    ProgBar1.Value = 75
                    reg1_0.SetValue("DefaultUserID", "ADMIN")
                    reg1_0.SetValue("DSNRelatorios", "")
                    reg1_0.Close()
                    ProgBar1.Value = 100
                End If
            Else
                'Instalando o software inicialmente:
                lblProcesso.Text = "Atualizando os registros..."
                lstDetalhes.SelectedIndex = lstDetalhes.Items.Add(lblProcesso.Text)
                ProgBar1.Value = 25

                Dim regKey As RegistryKey
                '*============================================================================
                '* Criando as entradas se as mesmas não existirem:
                '*============================================================================
                'Tenta incluir a chave, caso a mesma não esteja registrada:
                Dim Key As String

                ' Walks SOFTWARE → product → version → Aplicativo. Each level that is missing is
                ' created, and the parent is reopened writable first because CreateSubKey needs
                ' write access. Every step assumes the previous key opened successfully.
                regKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE", True)
                regKey = regKey.OpenSubKey("Mitadex")
                If IsNothing(regKey) Then
                    regKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE", True)
                    regKey.CreateSubKey("Mitadex")
                    regKey = regKey.OpenSubKey("Mitadex", True)
                End If
                regKey = regKey.OpenSubKey("8.0")
                If IsNothing(regKey) Then
                    KeyReg1 = "SOFTWARE\\Mitadex"
                    regKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(KeyReg1, True)
                    regKey.CreateSubKey("8.0")
                    regKey = regKey.OpenSubKey("8.0", True)
                End If

                ProgBar1.Value = 50
                'Tenta incluir a chave Aplicativo, caso a mesma não esteja registrada:
                regKey = regKey.OpenSubKey("Aplicativo", True)
                If IsNothing(regKey) Then
                    Key = "SOFTWARE\\Mitadex\\8.0"

                    regKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(Key, True)
                    regKey.CreateSubKey("Aplicativo")
                    regKey = regKey.OpenSubKey("Aplicativo", True)
                End If
                ' If Aplicativo still cannot be opened after the attempt to create it, the install
                ' stops with cr1Falha before any files are touched.
                If IsNothing(regKey) Then
                    ProgBar1.Value = 100
                    MessageBox.Show("Não foi possível criar as entradas dos registros.", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return td_ResulInstalacao.cr1Falha
                End If

                ProgBar1.Value = 75
                'Incluindo as chaves de registro:
                If Not bAtualizacao Then
                    regKey.SetValue("ConfirmaFechamModulo", "1")
                    regKey.SetValue("MostraTituloToolbar", "0")
                    regKey.SetValue("DirSistema", DirRepositorio)
                    regKey.SetValue("DirTemp", DirRepositorio)
                    regKey.SetValue("DirComp", DirRoot)

                    KeyReg1_0 = "SOFTWARE\\Mitadex\\8.0"
                    reg1_0 = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(KeyReg1_0, True)
                    If Not IsNothing(reg1_0) Then reg1_0.Close()
                    KeyReg1_0 = "Conexao"
                    reg1_0 = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(KeyReg1_0, True)

                    If IsNothing(reg1_0) Then
                        KeyReg1_0 = "SOFTWARE\\Mitadex\\8.0"
                        reg1_0 = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(KeyReg1_0, True)
                        reg1_0.CreateSubKey("Conexao").Close()
                        KeyReg1_0 = "Conexao"
                        Dim regPai As RegistryKey = reg1_0
                        reg1_0 = reg1_0.OpenSubKey(KeyReg1_0, True)
                        regPai.Close()
                    End If

                    reg1_0.SetValue("DefaultUserID", "ADMIN")
                    reg1_0.SetValue("DSNRelatorios", "")
                    reg1_0.Close()
                End If

                ' Grants the Everyone group access to the versioned key in HKLM and HKCU so that
                ' non-admin users can write settings later.
                setaPermissaoRegistroWindows("8.0")
                ProgBar1.Value = 100
            End If


            'Verificando o repositório:
            lblProcesso.Text = "Verificando o repositório..."
            lstDetalhes.SelectedIndex = lstDetalhes.Items.Add(lblProcesso.Text)
            ProgBar1.Value = 25

            Dim userLogado As String = WindowsIdentity.GetCurrent().Name()

            ' A newly created root first gets a full-control rule for the built-in Users group.
            ' Every run then adds the Everyone rule, whether or not the folder already existed.
            If Not System.IO.Directory.Exists(DirRoot) Then
                System.IO.Directory.CreateDirectory(DirRoot)
                'Adicionando permissão de Users Control Total
                Call SetAcl(DirRoot, 0)
            End If

            'Adicionando permissão de Everyone Control Total
            Call SetAcl(DirRoot, 1)

            If mIsInstalacoesLocais = False Then
                If Not System.IO.Directory.Exists(DirRoot & "Bin") Then System.IO.Directory.CreateDirectory(DirRoot & "Bin")
                If Not System.IO.Directory.Exists(DirRoot & "Help") Then System.IO.Directory.CreateDirectory(DirRoot & "Help")
                If Not System.IO.Directory.Exists(DirRoot & "Relats") Then System.IO.Directory.CreateDirectory(DirRoot & "Relats")
                If Not System.IO.Directory.Exists(DirRoot & "Updater") Then System.IO.Directory.CreateDirectory(DirRoot & "Updater")
                If Not System.IO.Directory.Exists(DirRoot & "BD") Then System.IO.Directory.CreateDirectory(DirRoot & "BD")
            End If
            ProgBar1.Value = 50


            errNumber = 18
            ' The current directory is the source folder, where setup1.exe unpacks the setup
            ' subfolder. It gets the same UNC-safe normalization and a guaranteed trailing
            ' backslash, so "D:\inst" becomes "D:\inst\".
            _Value = CurDir()

            'Corrigindo o CurDir em Caminhos de Rede
            SourcePath = _Value
            'Retirando qualquer ocorrência de 2 vezes a barra inversa, para correções no Path:
            _Value = SourcePath.Replace("\\", "\")
            If _Value.Substring(0, 1) = "\" Then
                _Value = "\" & _Value
            End If
            Dim aTeste As String
            aTeste = _Value.Substring(0, 1)

            If _Value.Substring(_Value.Length - 1, 1) <> "\" Then
                _Value = _Value & "\"
            End If

            errNumber = 19
            ProgBar1.Value = 75

            ' A repository on a network share may not be reachable yet. The loop polls for up to
            ' about 30 seconds, pumping messages so the timer keeps counting, and then gives up
            ' with cr1Falha.
            If Not System.IO.Directory.Exists(DirRepositorio) Then
                'Tentando re-conectar o diretório informado:
                TI = 0
                mTimer1.Start()

                Do
                    If System.IO.Directory.Exists(DirRepositorio) Then
                        Exit Do
                    End If
                    Application.DoEvents()
                    If TI > 30 Then
                        mTimer1.Stop()
                        TI = 0

                        'It is always good to check if there were errors
                        MessageBox.Show("Diretório não disponível: " & DirRepositorio & " Tente mais tarde!", "Instalação...", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Return td_ResulInstalacao.cr1Falha
                    End If
                Loop
                mTimer1.Stop()
            End If

            ProgBar1.Value = 100
            lblProcesso.Text = "Preparando ambiente..."
            lstDetalhes.SelectedIndex = lstDetalhes.Items.Add(lblProcesso.Text & " (setup1.exe)")
            ProgBar1.Value = 0

            lblAguarde.Visible = True
            TI = 0


            Application.DoEvents()

            ' Arms RunProcess for exactly one launch. The wait loop below aborts the thread once
            ' it reports the process as finished.
            bExtraindoSetup = True
            bExtraindoSetupTerminou = False

            ProgBar2.Visible = True
            ProgBar2.Value = ProgBar2.Maximum
            ProgBar1.Visible = False


            Dim NewThread As System.Threading.Thread = New System.Threading.Thread( _
            Sub() RunProcess(_Value))

            Application.DoEvents()
            'Start executing the new Thread.

            NewThread.IsBackground = True
            NewThread.Start()

            Do While NewThread.IsAlive
                Application.DoEvents()
                If bExtraindoSetup = False And bExtraindoSetupTerminou = True Then NewThread.Abort()
            Loop

            If pCompleta Then

                ProgBar2.Visible = False
                ProgBar1.Visible = True
                ProgBar1.Value = ProgBar1.Maximum
                lblAguarde.Visible = False

                ProgBar1.Value = 0
                lblProcesso.Text = "Definindo estrutura dos arquivos..."
                lstDetalhes.SelectedIndex = lstDetalhes.Items.Add(lblProcesso.Text)

                ProgBar2.Visible = True
                ProgBar1.Visible = False

                Dim bSetupEncerrado As Boolean = False
                ' Polls until setup1.exe has produced all three setup files. bSetupEncerrado is
                ' assigned after the check, so after setup1 disappears the files are checked one
                ' more time before the failure message. A setup that finishes writing as it exits
                ' therefore still succeeds.
                Do While Not File.Exists(_Value & "setup\Mitadex80.rar") Or Not File.Exists(_Value & "setup\Rar.exe") Or Not File.Exists(_Value & "setup\CRRuntime_32bit_13_0_22.msi")
                    If bSetupEncerrado Then
                        MessageBox.Show("Não foi possível extrair os arquivos de instalação.", "Instalação...", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Return td_ResulInstalacao.cr1Falha
                    End If
                    bSetupEncerrado = (Process.GetProcessesByName("setup1").Length = 0)
                    Application.DoEvents()
                Loop
                Thread.Sleep(1000)

                ProgBar2.Visible = False
                ProgBar1.Visible = True
                ProgBar1.Maximum = 100
                ProgBar1.Value = 100

                lstDetalhes.SelectedIndex = lstDetalhes.Items.Add("Copiando os arquivos...")

                Do While Not File.Exists(_Value & "setup\Rar.exe")
                    Application.DoEvents()
                Loop
                Thread.Sleep(1000)

                errNumber = 20

                ' The archiver is copied next to the archive's destination, because UnRar runs
                ' Rar.exe from the destination folder.
                System.IO.File.Copy(_Value & "setup\Rar.exe", DirRoot & "Rar.exe", True)

                Do While Not File.Exists(DirRoot & "Rar.exe")
                    Application.DoEvents()
                Loop
                Thread.Sleep(1000)

                errNumber = 21
                TI = 0

                ' Executando waits until no one holds the source archive open. Copy then reports
                ' percentages into TI, and the loop below turns them into ProgBar1 progress until
                ' TI reaches 100.
                fCopy = New CustomFileCopier(_Value & "setup\Mitadex80.rar", DirRoot & "Mitadex80.rar")

                Application.DoEvents()
                Do While Executando(_Value & "setup\Mitadex80.rar")
                    Application.DoEvents()
                Loop

                fCopy.Copy()
                Application.DoEvents()

                ' The timer is still incrementing TI alongside the progress events, so either
                ' source can move TI toward the 100 that ends this loop.
                Do While TI < 100
                    ProgBar1.Value = TI
                    Application.DoEvents()
                Loop
                ProgBar1.Value = 100

                errNumber = 22

                Application.DoEvents()

                'Iniciando o descopactamento:
                lblProcesso.Text = "Criando repositório..."
                lstDetalhes.SelectedIndex = lstDetalhes.Items.Add(lblProcesso.Text)

                Thread.Sleep(1000) 'Aguarda 1 Seg.

                'extraindo os arquivos...
                Do While Not File.Exists(DirRoot & "Mitadex80.rar")
                    Application.DoEvents()
                Loop

                Dim reader As Process
                ' Extracts the archive into DirRoot. While it runs, TI Mod 100 keeps the bar
                ' inside 0–99 (Maximum is 100), so a TI of 137 shows 37.
                reader = UnRar(DirRoot, DirRoot & "Mitadex80.rar")
                TI = 0
                Do Until reader.HasExited
                    ProgBar1.Value = TI Mod 100
                    Application.DoEvents()
                Loop

                Do Until reader.HasExited
                    If Not IsNothing(Process.GetProcessById(reader.Id)) Then
                        reader.Kill()
                    End If
                    Application.DoEvents()
                Loop

                errNumber = 23
                Application.DoEvents()

                'Movendo os arquivos desnecessários para o local destinado
                fCopy.MoveFiles(DirRoot & "BD1", DirRoot & "BD")
                Application.DoEvents()
                fCopy.MoveFiles(DirRoot & "RunTime\Help", DirRoot & "Help")
                Application.DoEvents()
                fCopy.MoveFiles(DirRoot & "RunTime\Bin", DirRoot & "Bin")
                Application.DoEvents()
                fCopy.MoveFiles(DirRoot & "RunTime\Relats", DirRoot & "Relats")
                Application.DoEvents()
                fCopy.MoveFiles(DirRoot & "RunTime\Updater", DirRoot & "Updater")
                Application.DoEvents()
            End If

            errNumber = 24
            CR = 1
            'Copiando os temporários para o diretório final
            If mIsInstalacoesLocais = False Then

                ProgBar2.Visible = False
                ProgBar1.Visible = True
                ProgBar1.Value = ProgBar1.Maximum
                lblAguarde.Visible = False

                ' Same wait for the repository as above, but with a 120-second limit. Dir returns
                ' an empty string when the folder is not visible.
                If Dir(DirRepositorio, vbDirectory) = "" Then
                    'Tentando re-conectar o diretório informado:
                    TI = 0
                    mTimer1.Start()

                    Do
                        If Dir(DirRepositorio, vbDirectory) <> "" Then
                            Exit Do
                        End If
                        Application.DoEvents()
                        If TI > 120 Then
                            mTimer1.Stop()
                            TI = 0

                            'It is always good to check if there were errors
                            MessageBox.Show("Diretório não disponível:    " & DirRepositorio & " Tente mais tarde!", "Instalação...", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Return td_ResulInstalacao.cr1Falha
                        End If
                    Loop
                End If
                mTimer1.Stop()

                'Copiando os arquivos para o Repositório mapeado:
                errNumber = 25
                lblProcesso.Text = "Criando estação..."

                TI = 0
                Dim nCont As Integer
                Dim i As Long

                i = 0
                ' The file count sets ProgBar1.Maximum, so the incremented i ends exactly at
                ' Maximum after the last file.
                nCont = My.Computer.FileSystem.GetFiles(DirRepositorio & "Docs", FileIO.SearchOption.SearchAllSubDirectories, "*.*").Count
                ProgBar1.Value = 0
                'Limite para a progressbar
                ProgBar1.Maximum = nCont

                Application.DoEvents()
                For Each Arquivo As String In My.Computer.FileSystem.GetFiles(DirRepositorio & "Docs", FileIO.SearchOption.SearchAllSubDirectories, "*.*")
                    Application.DoEvents()
                    'Copiando os arquivos para o Repositório
                    My.Computer.FileSystem.CopyFile(Arquivo, Arquivo.Replace(DirRepositorio, "##").Replace("##", DirRoot), True)
                    lstDetalhes.SelectedIndex = lstDetalhes.Items.Add(Arquivo)
                    Application.DoEvents()
                    'Setando a posição do progressbar (i).
                    i = i + 1
                    ProgBar1.Value = i
                Next Arquivo

                i = 0
                Application.DoEvents()

                'Copiando os arquivos para o Repositório mapeado:                
                nCont = My.Computer.FileSystem.GetFiles(DirRepositorio & "Help", FileIO.SearchOption.SearchAllSubDirectories, "*.*").Count
                ProgBar1.Value = 0
                'Limite para a progressbar
                ProgBar1.Maximum = nCont

                For Each Arquivo As String In My.Computer.FileSystem.GetFiles(DirRepositorio & "Help", FileIO.SearchOption.SearchAllSubDirectories, "*.*")
                    Application.DoEvents()
                    'Copiando os arquivos para o Repositório
                    My.Computer.FileSystem.CopyFile(Arquivo, Arquivo.Replace(DirRepositorio, "##").Replace("##", DirRoot), True)
                    lstDetalhes.SelectedIndex = lstDetalhes.Items.Add(Arquivo)
                    Application.DoEvents()
                    'Setando a posição do progressbar (i).
                    i = i + 1
                    ProgBar1.Value = i
                Next Arquivo

                'Se não exitir o resumo.txt na estação:
                If Not My.Computer.FileSystem.FileExists(DirRoot & "Bin\Resumo.txt") Then
                    ' Dispose releases the handle that File.Create returns, so the empty file is
                    ' not left locked.
                    File.Create(DirRoot & "Bin\Resumo.txt").Dispose() 'Então ele cria o arquivo
                End If
                Application.DoEvents()
                errNumber = 27

            End If
            ProgBar1.Visible = True
            ProgBar2.Visible = False
            ProgBar1.Value = ProgBar1.Maximum

            'Apagando os arquivos temporários de instalação:
            errNumber = 28
            ' The copied archive and archiver are removed for every type except a station install.
            ' sKillArquivos waits until each file is no longer in use.
            If bTipoInstalacao <> td_TipoInstalacao.cr1Estacao Then
                sKillArquivos(DirRoot & "Mitadex80.rar")
                sKillArquivos(DirRoot & "rar.exe")
            End If

            'Criando os atalhos no Desktop:
            errNumber = 29
            ' The desktop shortcut depends on the checkbox. The Start-menu shortcuts below are
            ' always created, and all of them target folders under the repository.
            If chkAtalhoDesktop.Checked Then
                CriarAtalho(DirRepositorio & "Bin\", "CRNav80.exe", "Navegador Mitadex 8.0", True, "")
            End If
            errNumber = 30
            CriarAtalho(DirRepositorio & "Bin\", "CRNav80.exe", "Navegador Mitadex 8.0", False, "")
            CriarAtalho(DirRepositorio & "Bin\", "SisMgr80.exe", "Gerenciador do Sistema", False, "")
            CriarAtalho(DirRepositorio & "Updater\", "CRAtualizador80.exe", "Atualizador do Sistema", False, "")
            CriarAtalho(DirRepositorio & "Docs\", "Sefip.doc", "Documentação SEFIP", False, "")
            CriarAtalho(DirRepositorio & "Docs\", "RotAnual.doc", "Documentação Rotinas Anuais", False, "")
            CriarAtalho(DirRepositorio & "Docs\", "PerfilPPP.doc", "Documentação Perfil Profissiográfico Previdenciário - PPP", False, "")
            CriarAtalho(DirRepositorio & "Docs\", "NotasAdic.doc", "Documentação Adicional", False, "")
            CriarAtalho(DirRepositorio & "Docs\", "Manad.doc", "Documentação MANAD", False, "")


            Return td_ResulInstalacao.cr0Sucesso
        Catch ex As Exception
            ' Any exception asks the user whether to continue. No returns cr1Falha. Yes leaves the
            ' Try and reaches the final return, which reports cr0Sucesso even though the remaining
            ' steps were skipped.
            If MsgBox(Err.Number & "-" & Err.Description & " [" & DirLocal & "] Linha: " & errNumber & "! Continua?", vbQuestion + vbYesNo, "Instalação...") = vbNo Then
                Return td_ResulInstalacao.cr1Falha
            End If
        End Try
        Return td_ResulInstalacao.cr0Sucesso
    End Function

    Private Sub btnVoltar_Click(sender As Object, e As EventArgs) Handles btnVoltar.Click
        fEtapa1.Show()
        Me.Hide()
    End Sub

    Private Sub btnCancelar_Click(sender As Object, e As EventArgs) Handles btnCancelar.Click
        fInicializa.Close()
    End Sub
    Private Sub fEtapa2_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        fInicializa.Close()
    End Sub
    ''' <summary>
    ''' Deletes a file once nothing holds it. It loops on Executando while the file is locked, and
    ''' On Error Resume Next turns any failure in the wait or the delete into a silent no-op.
    ''' </summary>
    Private Sub sKillArquivos(ByVal Path As String)
        On Error Resume Next
        If System.IO.File.Exists(Path) Then
            Do While Executando(Path)
                Application.DoEvents()
            Loop

            System.IO.File.Delete(Path)
        End If
    End Sub
    ''' <summary>
    ''' Returns True when a process named pTitulo exists or when the file cannot be opened
    ''' exclusively (FileShare.None), meaning another handle has it. With On Error Resume Next, a
    ''' failed open leaves Err.Number set, and that is what signals "busy".
    ''' </summary>
    Public Function Executando(ByVal pTitulo As String) As Boolean
        On Error Resume Next
        Dim p() As Process = Process.GetProcessesByName(pTitulo)
        If p.Length > 0 Then Return True
        If File.Exists(pTitulo) Then
            Err.Clear()
            Dim fs As FileStream = File.Open(pTitulo, FileMode.Open, FileAccess.Read, FileShare.None)
            If Err.Number <> 0 Then Return True
            fs.Close()
        End If
        Return False
    End Function

    ''' <summary>
    ''' Counts the entries that match a Dir pattern: the first Dir(Path) call starts the enumeration
    ''' and each Dir() call returns the next name until an empty string. Any runtime error returns
    ''' 0.
    ''' </summary>
    Private Function GetFileCount(ByVal Path As String) As Integer
        Dim Count As Integer
        On Error GoTo ErrorHandler
        Path = Dir(Path)
        While Len(Path) <> 0
            Count = Count + 1
            Path = Dir()
        End While
        Return Count
ErrorHandler:
        Return 0
    End Function

    ''' <summary>
    ''' Walks the string one character at a time and uses the Mid statement to replace each double
    ''' quote in str with a single quote, in place.
    ''' </summary>
    Public Sub ReplaceDoubleQuotes(ByVal str As String)
        Dim x As Integer
        For x = 1 To Len(str)
            If Mid(str, x, 1) = """" Then
                Mid(str, x, 1) = "'"
            End If
        Next x
    End Sub

    ''' <summary>
    ''' Creates or replaces a Windows Script Host shortcut. It goes on the desktop when pDesktop is
    ''' set, otherwise into the versioned product folder under the Start-menu Programs folder, which
    ''' is created when missing. The icon is index 0 of the target file, and the working directory
    ''' is the target's folder.
    ''' </summary>
    Public Shared Sub CriarAtalho(ByVal pDestino As String, ByVal pArquivo As String, ByVal pTitulo As String, Optional ByVal pDesktop As Boolean = False, Optional ByVal pHotkey As String = "")
        Dim caminho As String
        Dim WshShell As IWshRuntimeLibrary.WshShell = New IWshRuntimeLibrary.WshShell
        Dim link As IWshRuntimeLibrary.WshShortcut

        caminho = ""
        If pDesktop = True Then
            'Criar atalho na área de trabalho
            caminho = System.Environment.GetFolderPath(Environment.SpecialFolder.Desktop) 'Desktop
        Else
            caminho = System.Environment.GetFolderPath(Environment.SpecialFolder.Programs)
            caminho = caminho + "\Mitadex 8.0"

            'Se não existir o atalho cria o Diretório:
            If Not Directory.Exists(caminho) Then
                Directory.CreateDirectory(caminho)
            End If
        End If
        ' Same normalization as the install paths: collapse double backslashes, then restore the
        ' leading pair of a UNC path.
        caminho = caminho.Replace("\\", "\")
        If caminho.Substring(0, 1) = "\" Then
            caminho = "\" & caminho
        End If
        'Retira o atalho se o mesmo já existir:
        While File.Exists(Path.Combine(caminho, pTitulo & ".lnk"))
            Kill(Path.Combine(caminho, pTitulo & ".lnk"))
            Application.DoEvents()
        End While

        link = WshShell.CreateShortcut(Path.Combine(caminho, pTitulo & ".lnk"))
        link.TargetPath = Path.Combine(pDestino, pArquivo)
        link.IconLocation = Path.Combine(pDestino, pArquivo) & ",0"
        link.WorkingDirectory = pDestino 'o diretório onde o projeto está!
        link.Arguments = ""
        link.Save()
    End Sub
    ''' <summary>
    ''' Creates a shortcut in pDestino whose target is pOrigem converted by setRealPath, so a mapped
    ''' drive letter becomes a UNC path that other stations can resolve. Returns the full path of
    ''' the .lnk written.
    ''' </summary>
    Public Function CriarAtalhoCRNavEstacao(ByVal pDestino As String, ByVal pOrigem As String, ByVal pArquivo As String, ByVal pTitulo As String, Optional ByVal pDesktop As Boolean = False, Optional ByVal pHotkey As String = "") As String
        Dim WshShell As IWshRuntimeLibrary.WshShell = New IWshRuntimeLibrary.WshShell
        Dim link As IWshRuntimeLibrary.WshShortcut
        Dim mCaminho As String
        Dim mCaminhoOriginal As String

        mCaminho = pDestino
        mCaminhoOriginal = setRealPath(pOrigem)

        'Retira o atalho se o mesmo já existir:
        While File.Exists(Path.Combine(mCaminho, pTitulo & ".lnk"))
            File.Delete(Path.Combine(mCaminho, pTitulo & ".lnk"))
        End While

        link = WshShell.CreateShortcut(Path.Combine(mCaminho, pTitulo & ".lnk"))
        link.TargetPath = Path.Combine(mCaminhoOriginal, pArquivo)
        link.IconLocation = Path.Combine(mCaminhoOriginal, pArquivo) & ",0"
        link.WorkingDirectory = mCaminhoOriginal 'o diretório onde o projeto está!
        link.Arguments = ""
        link.Save()

        Return Path.Combine(mCaminho, pTitulo & ".lnk")
    End Function

    Private Function setRealPath(ByVal pCaminho As String) As String
        Dim mHostname As String = ""
        Dim mRealPath As String = ""
        Dim mDriveServer As String = ""

        Try
            Dim vUncDriveMapped As String = ""
            mRealPath = pCaminho
            If pCaminho.IndexOf(":") > 0 Then
                'Pegando o Letra da Unidade. Ex.: Z: ou registered (DRIVE_NO_ROOT_DIR)
                mDriveServer = pCaminho.Substring(0, pCaminho.IndexOf(":") + 1)
                vUncDriveMapped = trataPathServer(mDriveServer)

                If vUncDriveMapped.Trim <> "" Then
                    Dim HasLetter As Boolean
                    ' [A-z] covers the whole ASCII range from A to z, which includes the
                    ' backslash. Any mapped value that contains a backslash therefore takes the
                    ' branch that keeps it as the host name.
                    HasLetter = System.Text.RegularExpressions.Regex.IsMatch(vUncDriveMapped, "[A-z]")

                    mRealPath = (pCaminho.Replace(mDriveServer, vUncDriveMapped))
                    ' Removes the UNC "\\" so the host can be cut at the first remaining
                    ' backslash. The pair is added back on the final line.
                    mRealPath = mRealPath.Replace("\\", "")

                    If HasLetter = False Then
                        vUncDriveMapped = mRealPath.Substring(0, mRealPath.IndexOf("\"))
                        mHostname = System.Net.Dns.GetHostEntry(vUncDriveMapped).HostName 'Retorna o nome do host.
                    Else
                        mHostname = vUncDriveMapped
                    End If

                    'Retornando o caminho correto (nome UNC).
                    mRealPath = "\\" & mRealPath.Replace(vUncDriveMapped, mHostname)

                End If
            End If
        Catch ex As Exception
            mRealPath = pCaminho
        End Try

        Return mRealPath
    End Function
    ''' <summary>
    ''' Returns the UNC form of a drive path, or the input itself when the conversion yields
    ''' nothing. VB's = Nothing comparison also treats an empty string as nothing.
    ''' </summary>
    Public Function trataPathServer(ByVal filePath As String) As String
        Dim UncPath As String
        UncPath = ConvertToUncPath(filePath)
        If UncPath = Nothing Then
            UncPath = filePath
        End If
        Return UncPath
    End Function
    ''' <summary>
    ''' Queries WMI Win32_LogicalDisk for a drive whose Caption matches the path's root letter and
    ''' whose DriveType is 4, a network drive. It then replaces the root with that drive's
    ''' ProviderName, the share's UNC path. Local or unmatched drives come back unchanged.
    ''' </summary>
    Public Function ConvertToUncPath(ByVal filePath As String) As String
        Try
            Dim pathRoot As String = Path.GetPathRoot(filePath).Replace("\", "")
            Dim uncRoot As String = pathRoot

            Dim query As New ObjectQuery("select * from Win32_LogicalDisk")

            Using searcher As New ManagementObjectSearcher(query)
                For Each share As ManagementObject In searcher.Get()
                    If (share("DriveType").ToString() = "4" AndAlso UCase(pathRoot) = UCase(share("Caption").ToString())) Then
                        uncRoot = share("ProviderName").ToString()
                        Exit For
                    End If
                Next
            End Using

            ConvertToUncPath = filePath.Replace(pathRoot, uncRoot)

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Runs once per second while mTimer1 is started, giving the wait loops an elapsed-seconds
    ''' count in TI.
    ''' </summary>
    Private Shared Sub TimerEventProcessor(ByVal myObject As Object, ByVal myEventArgs As EventArgs) Handles mTimer1.Tick
        TI = TI + 1
    End Sub
    ''' <summary>
    ''' Receives the copier's progress and stores the percentage in TI for the copy loop in
    ''' fInstalacao. Cancel is never set, so a copy is never cancelled from here.
    ''' </summary>
    Public Shared Sub ProgressChangeDelegate(ByVal Persentage As Double, ByRef Cancel As Boolean) Handles fCopy.OnProgressChanged
        TI = Persentage
    End Sub

    ''' <summary>
    ''' Starts Rar.exe from the destination folder, elevated and hidden, to extract caminhoOrigem
    ''' into destino, both quoted so paths with spaces work. It returns the running Process without
    ''' waiting, and the caller polls HasExited.
    ''' </summary>
    Private Function UnRar(ByVal destino As String, ByVal caminhoOrigem As String) As Process
        Dim caminho As String = destino & "Rar.exe"
        Dim info As String = " X " & Chr(34) & caminhoOrigem & Chr(34) & " " & Chr(34) & destino & Chr(34) & " /y"
        Dim startinfo As New ProcessStartInfo

        startinfo.UseShellExecute = True
        startinfo.Verb = "runas"
        startinfo.FileName = caminho
        startinfo.Arguments = info
        startinfo.WindowStyle = ProcessWindowStyle.Hidden
        startinfo.WorkingDirectory = destino

        Dim startajson As New Process
        startajson.StartInfo = startinfo
        startajson.Start()
        Return startajson
    End Function

    ''' <summary>
    ''' Grants FullControl on a directory to built-in Users (type 0) or to Everyone (any other
    ''' value), in two rules. The first is Set on the directory itself only. The second is Added as
    ''' inherit-only so it applies to child folders and files. Nothing is written unless both
    ''' modifications succeed, and then SetAccessControl applies them in one call.
    ''' </summary>
    Private Shared Function SetAcl(ByVal destinationDirectory As String, type As Short) As Boolean
        'FileSystemRights:
        'http://msdn.microsoft.com/en-us/library/system.security.accesscontrol.filesystemrights.aspx
        'Se mudar essa opção 1 - FullControl 0 - Modify
        Dim rights As System.Security.AccessControl.FileSystemRights = 0
        rights = System.Security.AccessControl.FileSystemRights.FullControl


        'Adicionando permissões para o grupo Usuários:
        Dim sid As SecurityIdentifier = Nothing

        If (type = 0) Then
            sid = New SecurityIdentifier(WellKnownSidType.BuiltinUsersSid, Nothing) 'Users
        Else
            sid = New SecurityIdentifier(WellKnownSidType.WorldSid, Nothing) 'Everyone
        End If

        Dim accessRule As New FileSystemAccessRule(sid, rights, System.Security.AccessControl.InheritanceFlags.None,
                                                    System.Security.AccessControl.PropagationFlags.NoPropagateInherit,
                                                    AccessControlType.Allow)
        ' Create a new DirectoryInfo object.
        Dim dInfo As New DirectoryInfo(destinationDirectory)
        ' Get a DirectorySecurity object that represents the
        ' current security settings.
        Dim dSecurity As DirectorySecurity = dInfo.GetAccessControl(AccessControlSections.Access)

        Dim result As Boolean = False
        ' Add the FileSystemAccessRule to the security settings.
        dSecurity.ModifyAccessRule(AccessControlModification.Set, accessRule, result)

        If result = False Then
            Return False
        End If

        Dim inheritanceFlags As System.Security.AccessControl.InheritanceFlags = System.Security.AccessControl.InheritanceFlags.ObjectInherit
        inheritanceFlags = System.Security.AccessControl.InheritanceFlags.ContainerInherit Or System.Security.AccessControl.InheritanceFlags.ObjectInherit

        accessRule = _
        New FileSystemAccessRule(sid, rights, inheritanceFlags, _
                                 System.Security.AccessControl.PropagationFlags.InheritOnly, _
                                 System.Security.AccessControl.AccessControlType.Allow)

        result = False
        ' Add the FileSystemAccessRule to the security settings.
        dSecurity.ModifyAccessRule(AccessControlModification.Add, accessRule, result)

        If result = False Then
            Return False
        End If

        ' Set the new access settings.
        dInfo.SetAccessControl(dSecurity)
        Return True
    End Function

    ''' <summary>
    ''' Builds a registry ACL with one inherit-only FullControl rule for Everyone on subkeys. It
    ''' applies that ACL to the versioned key under HKLM, falling back to the WOW6432Node path, and
    ''' then does the same under HKCU. Keys that cannot be opened are skipped.
    ''' </summary>
    Private Sub setaPermissaoRegistroWindows(pVersao As String)
        ' Obtendo a conta do grupo Everyone
        Dim account As NTAccount
        Dim sid As SecurityIdentifier
        Dim security As RegistrySecurity
        Dim reg As RegistryKey

        security = New RegistrySecurity
        sid = New SecurityIdentifier(WellKnownSidType.WorldSid, Nothing) ' Everyone
        ' Translating the SID gives the localized name of the Everyone group, so the rule is
        ' correct on non-English Windows.
        account = sid.Translate(GetType(NTAccount))

        ' Concedendo o acesso à conta
        security.AddAccessRule(New RegistryAccessRule(account, RegistryRights.FullControl, InheritanceFlags.ContainerInherit, PropagationFlags.InheritOnly, AccessControlType.Allow))

        reg = Registry.LocalMachine.OpenSubKey("SOFTWARE\\Mitadex\" & "\" & pVersao, True)

        If IsNothing(reg) Then
            reg = Registry.LocalMachine.OpenSubKey(("SOFTWARE\\Mitadex\" & "\" & pVersao).Replace("SOFTWARE\\", "SOFTWARE\\WOW6432Node\\"), True)
        End If

        If Not IsNothing(reg) Then
            reg.SetAccessControl(security)
        End If

        reg = Registry.CurrentUser.OpenSubKey("SOFTWARE\\Mitadex\\8.0", True)
        If IsNothing(reg) Then
            reg = Registry.CurrentUser.OpenSubKey("SOFTWARE\\Mitadex\\8.0".Replace("SOFTWARE\\", "SOFTWARE\\WOW6432Node\\"), True)
        End If

        If Not IsNothing(reg) Then
            reg.SetAccessControl(security)
        End If
    End Sub
End Class
