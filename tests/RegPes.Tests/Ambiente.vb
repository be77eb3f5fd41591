Imports System.Linq
Imports RegPes

''' <summary>
''' What the tests share: the settings the installer writes (in the registry of MONO_REGISTRY_PATH),
''' an open session on the project's database, and answers to the dialogs a path shows.
''' </summary>
Friend Module Ambiente

    ''' <summary>Writes the installer's settings for a version, as start-regpes.sh does, with the project's database.</summary>
    Sub GravaConfiguracao(ByVal versao As String)
        Dim raiz As String = IO.Path.Combine(IO.Path.GetTempPath(), "regpes-tests") & IO.Path.DirectorySeparatorChar
        IO.Directory.CreateDirectory(raiz)
        Using k = Microsoft.Win32.Registry.LocalMachine.CreateSubKey("SOFTWARE\Mitadex\" & versao & "\Aplicativo")
            k.SetValue("DirSistema", raiz) : k.SetValue("DirTemp", raiz) : k.SetValue("DirComp", raiz)
            k.SetValue("ConfirmaFechamModulo", "0") : k.SetValue("MostraTituloToolbar", "0")
        End Using
        Using k = Microsoft.Win32.Registry.LocalMachine.CreateSubKey("SOFTWARE\Mitadex\" & versao & "\Conexao")
            k.SetValue("DefaultUserID", "ADMIN") : k.SetValue("DSNRelatorios", "")
            k.SetValue("Servidor", "127.0.0.1") : k.SetValue("Porta", "3307") : k.SetValue("BaseDados", "regpes")
            k.SetValue("Usuario", "regpes") : k.SetValue("Senha", "regpes")
        End Using
    End Sub

    ''' <summary>A session as the start leaves it (configuration, connection, ADMIN logged in, boot-up), without the dialogs.</summary>
    Sub AbreSessao()
        ' A start that stopped at the licence leaves a new connection that the boot-up's objects don't hold.
        If HSIS.BDConexao IsNot Nothing AndAlso HSIS.BDConexao.State = ADODB.ObjectStateEnum.adStateOpen AndAlso CR77Lib.oModObj IsNot Nothing _
            AndAlso CR77Lib.oSegMgr.CR_Conexao Is HSIS.BDConexao Then Exit Sub
        HSIS.VERSAO = "8.0" : HSIS.NroModulo = 4
        GravaConfiguracao(HSIS.VERSAO)
        Assert.True(CR_f77BuscaConfiguracao())
        Assert.True(CR_f77AbreConexao(0, False, 0, False, "", ""))
        HSIS.UsrNome = "ADMIN" : HSIS.UsrNivel = 0
        oLogin = New CRLgnMgr80.CRGerenciadorLogin With {.CR_Conexao = HSIS.BDConexao}
        Assert.True(CR_f77BootUp())
    End Sub

    ''' <summary>Opens the main window as the start does, chooses the seed's company (which turns the menus on) once
    ''' the windows the start opens over it are closed, and runs the step inside its message loop; then Sair. The
    ''' program loads the main window once; A_ADM's options manager, which its Unload lets go, is made anew as VB6's
    ''' "As New" did.</summary>
    Sub NaJanelaPrincipal(ByVal passo As Action(Of MDIRegPes))
        AbreSessao()
        If A_ADM.oOpcMgr Is Nothing Then A_ADM.oOpcMgr = New CROpcMgr80.CRGerenciadorOpcoes
        Dim mdi = RegPes.My.MyProject.Forms.MDIRegPes
        Dim erro As Exception = Nothing, pendentes As Integer, fecha As Timer = Nothing
        Dim r As New Respondedor
        r.Quando(Function(f) f Is mdi AndAlso mdi.cbEmpresa.Items.Count > 0 AndAlso Application.OpenForms.Cast(Of Form)().All(Function(x) x Is mdi OrElse Not x.Visible),
                 Sub(f)
                     Try
                         Assert.Contains("001-EMPRESA MODELO LTDA", mdi.cbEmpresa.Items.Cast(Of Object)().Select(Function(x) CStr(x)))
                         Assert.False(mdi.mnuCadastros.Enabled OrElse mdi.mnuRelat.Enabled)
                         ' The company choice's warnings are answered No (or OK), as a user who goes on does; during the
                         ' step, only the one of the seed's open dependant request, which every choice repeats.
                         Dim escolhendo As Boolean = True
                         Using avisos As New Timer With {.Interval = 100, .Enabled = True}
                             AddHandler avisos.Tick, Sub() Respondedor.Nao(Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(x) x.Visible AndAlso Respondedor.Mensagem("Aviso")(x) AndAlso (escolhendo OrElse Respondedor.Texto(x).Contains("dependente"))))
                             mdi.cbEmpresa.SelectedIndex = 0
                             escolhendo = False
                             Assert.True(mdi.mnuCadastros.Enabled AndAlso mdi.mnuRelat.Enabled)
                             Assert.Equal("001", HSIS.CodEmpresa)
                             Assert.Equal("001", CR77Lib.P_EmpLotac)
                             passo(mdi)
                         End Using
                     Catch ex As Exception
                         erro = ex
                     End Try
                     ' What the step left open is closed (questions answered No), so that Sair, from the message loop as a
                     ' user's click comes, ends the main window and the loop.
                     fecha = New Timer With {.Interval = 100, .Enabled = True}
                     AddHandler fecha.Tick, Sub() Respondedor.Nao(Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(x) x.Visible AndAlso x.GetType().Name = "MessageBoxForm"))
                     For Each c In mdi.MdiChildren
                         VBLibrary.VB6Methods.Unload6(c)
                     Next
                     mdi.BeginInvoke(New Action(Sub()
                                                    mdi.mnuArqOpc_006.PerformClick()
                                                    fecha.Dispose()
                                                    If mdi.IsDisposed Then Exit Sub
                                                    ' A screen that refuses to close fails the test instead of hanging the run.
                                                    If erro Is Nothing Then erro = New Exception("Sair não fechou a janela principal: " & String.Join(", ", mdi.MdiChildren.Select(Function(c) c.Name)))
                                                    For Each c In mdi.MdiChildren
                                                        c.Dispose()
                                                    Next
                                                    mdi.Dispose()
                                                End Sub))
                 End Sub)
        ' A step that waits for ever (a window nothing answers) is ended after 90 s and fails the test.
        Using vigia As New Threading.Timer(
            Sub() mdi.BeginInvoke(New Action(
                Sub()
                    If erro Is Nothing Then erro = New Exception("Passo parado há 90 s: " & String.Join(", ", Application.OpenForms.Cast(Of Form)().Select(Function(x) x.Text)))
                    For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x IsNot mdi).ToArray()
                        f.Dispose()
                    Next
                    mdi.Dispose()
                End Sub)), Nothing, 90000, Threading.Timeout.Infinite)
            Try
                VBLibrary.VB6Methods.Load6(mdi)
            Catch ex As Exception When erro IsNot Nothing
                ' A step stopped by the watchdog ends the loop with an error of its own; the step's is reported below.
            Finally
                pendentes = r.Pendentes
                Respondedor.ParaTodos()
                If fecha IsNot Nothing Then fecha.Dispose()
            End Try
        End Using
        Assert.True(pendentes = 0, "Janelas: " & String.Join(", ", r.Vistos))
        Assert.True(mdi.IsDisposed, "Sair não fechou a janela principal")
        Assert.True(erro Is Nothing, If(erro Is Nothing, "", erro.ToString()))
    End Sub

    Function Executa(ByVal sql As String) As ADODB.Recordset
        Return HSIS.BDConexao.Execute(sql)
    End Function

    ''' <summary>The first column of the first row of a query (a count, a value), Nothing when it reads no row; on the
    ''' session the main window's Sair leaves closed, opened again.</summary>
    Function Valor(ByVal sql As String) As Object
        AbreSessao()
        Dim rs = Executa(sql)
        Return If(rs.EOF, Nothing, rs.Fields(0).Value)
    End Function

    ''' <summary>How many rows "FROM …" reads (the text after FROM).</summary>
    Function Conta(ByVal sql As String) As Integer
        Return CInt(Valor("SELECT COUNT(*) FROM " & sql))
    End Function

    ''' <summary>Clicks a menu item of the main window (behind the licence check, company chosen) and runs the step
    ''' on the screen it opened, the open form of type T; then unloads the screen. With a CustomID, the screen runs
    ''' as that installation's (INSTALACAO.insCustomID, read at login), put back after; it is set once the company
    ''' is chosen, past the choice's warnings (a hidden item is clicked as the menu's code clicks it). A dialog left
    ''' unanswered for 10 s is closed and fails the test with its text.</summary>
    Sub NaTela(Of T As Form)(ByVal item As Func(Of MDIRegPes, VBLibrary.VB6Menu), ByVal passo As Action(Of T), Optional ByVal customID As String = Nothing)
        AbreSessao()
        Dim antes As String = HSIS.CustomID
        Try
            NaJanelaPrincipal(
                Sub(mdi)
                    Dim vigia As New Vigia
                    Try
                        If customID IsNot Nothing Then HSIS.CustomID = customID
                        item(mdi).PerformClick()
                        Dim tela = Application.OpenForms.OfType(Of T)().Single()
                        passo(tela)
                        If Not tela.IsDisposed Then VBLibrary.VB6Methods.Unload6(tela)
                    Finally
                        vigia.Para()
                    End Try
                    Assert.True(vigia.Fechadas.Count = 0, "Sem resposta: " & String.Join(", ", vigia.Fechadas))
                End Sub)
        Finally
            HSIS.CustomID = antes
        End Try
    End Sub

    ''' <summary>Presses a toolbar button as a user does: it must be shown and enabled.</summary>
    Sub Aperta(ByVal barra As CRToolBar80.CRTBAR, ByVal chave As String)
        Dim b = barra.Controls.OfType(Of ToolStrip)().Single().Items.OfType(Of VBLibrary.VB6Button)().Single(Function(x) x.Key = chave)
        Assert.True(b.Available AndAlso b.Enabled, "Botão " & chave & " desligado")
        b.PerformClick()
    End Sub

    ''' <summary>Clicks the grid's row whose column col reads texto, as a user picks it.</summary>
    Sub ClicaLinha(ByVal grade As VBLibrary.VB6MSFlexGridBase, ByVal col As Integer, ByVal texto As String)
        Dim linha = Enumerable.Range(0, grade.Rows).FirstOrDefault(Function(r) r >= grade.FixedRows AndAlso Trim(grade.TextMatrix(r, col)) = texto)
        Assert.True(linha > 0, "Linha " & texto & " não está na grade")
        grade.Row = linha
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(grade, {EventArgs.Empty})
    End Sub

    ''' <summary>Presses the bar's button (INCLUI, EDITA); the editor window of type E it opens is filled by preenche
    ''' and saved, then, with sai, that button of it (SAI, CANCELA) is pressed.</summary>
    Sub Edita(Of E As Form)(ByVal barra As CRToolBar80.CRTBAR, ByVal botao As String, ByVal preenche As Action(Of E), Optional ByVal sai As String = Nothing)
        Dim r = New Respondedor().Quando(Function(f) TypeOf f Is E,
            Sub(f)
                preenche(DirectCast(f, E))
                Aperta(Controle(f, "CRTBAR1"), "SALVA")
                If sai IsNot Nothing Then Aperta(Controle(f, "CRTBAR1"), sai)
            End Sub)
        Aperta(barra, botao)
        Assert.True(r.Pendentes = 0, "Sem a janela " & GetType(E).Name)
    End Sub

    ''' <summary>The window's control of that name (its toolbar CRTBAR1, its grid grCot...).</summary>
    Function Controle(ByVal f As Form, ByVal nome As String) As Control
        Return f.Controls.Find(nome, True).First()
    End Function

    ''' <summary>Presses the bar's Excluir (on the row picked) and answers its question, titled pergunta, Yes.</summary>
    Sub Exclui(ByVal barra As CRToolBar80.CRTBAR, ByVal pergunta As String)
        Dim r = New Respondedor().Quando(Respondedor.Mensagem(pergunta), Respondedor.Clica(""))
        Aperta(barra, "EXCLUI")
        Assert.True(r.Pendentes = 0, "Sem a pergunta " & pergunta)
    End Sub

    ''' <summary>An entry through the screen the menu item opens: picks person pessoa (none when 0), presses Incluir,
    ''' preenche fills the screen (or, with E, the editor window Incluir opens) and it is saved; salvo checks the row
    ''' saved. Then the row of grCot whose column col reads linha is picked (none when Nothing) and Excluir's question,
    ''' pergunta, answered Yes.</summary>
    Sub IncluiEExclui(Of T As Form, E As Form)(ByVal item As Func(Of MDIRegPes, VBLibrary.VB6Menu), ByVal pessoa As Integer, ByVal preenche As Action(Of E),
                                               ByVal salvo As Action, ByVal col As Integer, ByVal linha As String, ByVal pergunta As String, Optional ByVal customID As String = Nothing)
        NaTela(Of T)(item,
            Sub(tela)
                Dim barra = Controle(tela, "CRTBAR1")
                If pessoa <> 0 Then DirectCast(Controle(tela, "CRMATR1"), CRSelMat80.CRMATR).CR_SetPessoa(pessoa)
                If TypeOf tela Is E Then
                    Aperta(barra, "INCLUI")
                    preenche(CObj(tela))
                    Aperta(barra, "SALVA")
                Else
                    Edita(barra, "INCLUI", preenche)
                End If
                salvo()
                If linha IsNot Nothing Then ClicaLinha(Controle(tela, "grCot"), col, linha)
                Exclui(barra, pergunta)
            End Sub, customID)
    End Sub

    ''' <summary>The same, preenche filling the screen itself.</summary>
    Sub IncluiEExclui(Of T As Form)(ByVal item As Func(Of MDIRegPes, VBLibrary.VB6Menu), ByVal pessoa As Integer, ByVal preenche As Action(Of T),
                                    ByVal salvo As Action, ByVal col As Integer, ByVal linha As String, ByVal pergunta As String, Optional ByVal customID As String = Nothing)
        IncluiEExclui(Of T, T)(item, pessoa, preenche, salvo, col, linha, pergunta, customID)
    End Sub

    ''' <summary>A test's clean-up: runs the statements on the session, opened again if Sair closed it.</summary>
    Sub Limpa(ByVal ParamArray sqls As String())
        AbreSessao()
        For Each s In sqls
            Executa(s)
        Next
    End Sub

    ''' <summary>Runs NaTela's step (it fills the screen and prints) and returns what the report stand-in wrote for
    ''' report relatorio (its file, &lt;temp dir&gt;/relatorio.txt, taken away after).</summary>
    Function Imprime(Of T As Form)(ByVal item As Func(Of MDIRegPes, VBLibrary.VB6Menu), ByVal relatorio As String, ByVal passo As Action(Of T), Optional ByVal customID As String = Nothing) As String
        Dim arq = IO.Path.Combine(IO.Path.GetTempPath(), relatorio & ".txt")
        IO.File.Delete(arq)
        NaTela(item, passo, customID)
        Assert.True(IO.File.Exists(arq), "Sem relatório " & relatorio)
        Imprime = IO.File.ReadAllText(arq)
        IO.File.Delete(arq)
    End Function

End Module

''' <summary>Answers the dialogs of a path in order: each step waits for its window, then acts on it.</summary>
Friend Class Respondedor
    Private ReadOnly mPassos As New Queue(Of KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form)))
    Private WithEvents mTimer As New Timer With {.Interval = 100}
    Private mEspera As Integer
    ''' <summary>The titles of the windows answered, in order.</summary>
    Public ReadOnly Vistos As New List(Of String)

    ''' <summary>The answerers with steps still waiting; a test's end stops them, so none answers the next test's windows.</summary>
    Private Shared ReadOnly Ativos As New List(Of Respondedor)

    Public Function Quando(ByVal condicao As Func(Of Form, Boolean), ByVal acao As Action(Of Form)) As Respondedor
        mPassos.Enqueue(New KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form))(condicao, acao))
        mTimer.Start()
        If Not Ativos.Contains(Me) Then Ativos.Add(Me)
        Return Me
    End Function

    Public Shared Sub ParaTodos()
        For Each r In Ativos
            r.mTimer.Stop()
        Next
        Ativos.Clear()
    End Sub

    Public ReadOnly Property Pendentes As Integer
        Get
            Return mPassos.Count
        End Get
    End Property

    Private Sub mTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles mTimer.Tick
        If mPassos.Count = 0 Then mTimer.Stop() : Exit Sub
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            If f.Visible AndAlso mPassos.Peek().Key(f) Then
                mEspera = 0
                Vistos.Add(f.Text)
                mPassos.Dequeue().Value.Invoke(f)
                Exit Sub
            End If
        Next
        ' A window that is not the one awaited is closed after 10 s, so a test fails instead of hanging.
        mEspera += 1
        If mEspera > 100 Then
            mEspera = 0
            For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                If f.Modal Then Vistos.Add("(fechada) " & f.Text & " " & Texto(f)) : f.Close()
            Next
        End If
    End Sub

    ''' <summary>What a message box says (Mono keeps it in a field of its form).</summary>
    Friend Shared Function Texto(ByVal f As Form) As String
        Dim campo = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Return If(campo Is Nothing, "", CStr(campo.GetValue(f)))
    End Function

    Public Shared Function Mensagem(ByVal titulo As String) As Func(Of Form, Boolean)
        Return Function(f) f.GetType().Name = "MessageBoxForm" AndAlso f.Text = titulo
    End Function

    Public Shared Function Janela(ByVal titulo As String) As Func(Of Form, Boolean)
        Return Function(f) f.GetType().Name <> "MessageBoxForm" AndAlso f.Text = titulo
    End Function

    Public Shared Function Clica(ByVal botao As String) As Action(Of Form)
        Return Sub(f)
                   If f.GetType().Name = "MessageBoxForm" Then
                       f.Controls.OfType(Of Button)().First().PerformClick()
                   Else
                       DirectCast(f.Controls.Find(botao, True).First(), Button).PerformClick()
                   End If
               End Sub
    End Function

    ''' <summary>Answers a message box with its No (or OK) button.</summary>
    Public Shared Sub Nao(ByVal f As Form)
        If f Is Nothing Then Exit Sub
        Dim botoes = f.Controls.OfType(Of Button)()
        ' Mono's message box sets its result in the buttons' Click, not in their DialogResult: their text tells them.
        Dim b = botoes.FirstOrDefault(Function(x) x.DialogResult = DialogResult.No OrElse x.Text = "No")
        If b Is Nothing Then b = botoes.FirstOrDefault(Function(x) x.DialogResult = DialogResult.OK OrElse x.Text = "OK")
        If b IsNot Nothing Then b.PerformClick()
    End Sub

    ''' <summary>Types the user and password in the login dialog and presses OK.</summary>
    Public Shared Function Entra(ByVal usuario As String, ByVal senha As String) As Action(Of Form)
        Return Sub(f)
                   f.Controls.Find("txUsuario", True).First().Text = usuario
                   f.Controls.Find("txSenha", True).First().Text = senha
                   DirectCast(f.Controls.Find("cmdOK", True).First(), Button).PerformClick()
               End Sub
    End Function
End Class

''' <summary>Closes a modal window that stays open 10 s (one that no step answers), noting its title and text.</summary>
Friend Class Vigia
    Private WithEvents mTimer As New Timer With {.Interval = 500, .Enabled = True}
    Private ReadOnly mVistas As New Dictionary(Of Form, Integer)
    Public ReadOnly Fechadas As New List(Of String)

    Public Sub Para()
        mTimer.Stop()
    End Sub

    Private Sub mTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles mTimer.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Visible AndAlso x.Modal).ToArray()
            mVistas(f) = If(mVistas.ContainsKey(f), mVistas(f), 0) + 1
            If mVistas(f) > 20 Then
                Dim campo = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                Fechadas.Add(f.Text & " " & If(campo Is Nothing, "", CStr(campo.GetValue(f))))
                f.Close()
            End If
        Next
    End Sub
End Class
