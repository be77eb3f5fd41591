Imports Microsoft.Win32
Imports System.Linq
Imports RegPes

''' <summary>Arquivo, Opções, Ajuda, the toolbar, the company choice and the idle lock, from the main window.</summary>
Public Class ArquivoTests

    <Fact>
    Public Sub UsuarioNaoAdministrador_SoFazOQueSeusPrivilegiosConcedem()
        Ambiente.AbreSessao()
        ' The report file is deleted first, so the File.Exists check after IMPRIME can only pass
        ' if this run wrote it. File.Delete does not throw when the file is missing.
        Dim relatorio = IO.Path.Combine(IO.Path.GetTempPath(), "raTpmv.txt")
        IO.File.Delete(relatorio)
        ' The seed's OPERADOR (level 1): Tipos de Dependentes denied, Tipos de Movimentação at consult and print.
        Dim r = New Respondedor().Quando(Respondedor.Janela("Login"), Respondedor.Entra("OPERADOR", "operador80"))
        ' The Respondedor rule for the Login window is registered before this call, so the
        ' credentials are typed in when the login asks for them. The assert requires the login to
        ' succeed as OPERADOR.
        Assert.True(CR_f77Login(True, False, "OPERADOR"))
        Try
            ' NaTela opens fTpMovim through the menu item the lambda picks, then runs the checks
            ' against the open screen t.
            Ambiente.NaTela(Of fTpMovim)(Function(m) m.mnuCadOpc_007,
                Sub(t)
                    ' CR77LibView.FMDI is the main window these menu states are read from, while
                    ' the child screen is open.
                    Assert.False(CR77LibView.FMDI.mnuCadOpc_006.Enabled)
                    Assert.False(CR77LibView.FMDI.mnuRegLegais.Enabled)
                    ' Include is denied: no editor opens (one would be left unanswered and fail the test).
                    Ambiente.Aperta(t.CRTBAR1, "INCLUI")
                    Ambiente.Aperta(t.CRTBAR1, "IMPRIME")
                    Assert.True(IO.File.Exists(relatorio), "Imprimir não imprimiu")
                End Sub)
        Finally
            ' Restores the session globals to ADMIN, level 0, privilege "3" even when an assert
            ' fails. Tests run one at a time in the same process, so a leftover OPERADOR session
            ' would change what later tests see.
            HSIS.UsrNome = "ADMIN" : HSIS.UsrNivel = 0 : HSIS.UsrPrivilegioNivel = "3"
        End Try
    End Sub

    ''' <summary>With Relatórios denied, the Cadastros and history items that follow it in A_Rec still obey their own privileges.</summary>
    <Fact>
    Public Sub UsuarioNaoAdministrador_SemRelatorios_GuardaOsPrivilegiosDosCadastros()
        Ambiente.AbreSessao()
        Dim r = New Respondedor().Quando(Respondedor.Janela("Login"), Respondedor.Entra("OPERADOR", "operador80"))
        Assert.True(CR_f77Login(True, False, "OPERADOR"))
        Try
            NaJanelaPrincipal(
                Sub(mdi)
                    ' OPERADOR loses Relatórios and gains Reg. Legais, Históricos, Aprovação de Admissão and Aba Rescisão.
                    Executa("UPDATE SIS_USUARIO_RECURSO SET Privilegio = '0' WHERE CodUsuario = 'OPERADOR' AND ItemID = 'RELAT'")
                    ' A single INSERT with four value tuples. APROVADM gets privilege '1' and the
                    ' other three items get '3'.
                    Executa("INSERT INTO SIS_USUARIO_RECURSO (CodUsuario, NroModulo, ItemID, Privilegio) VALUES ('OPERADOR', 4, 'REGLEGAL', '3'), ('OPERADOR', 4, 'HISTORICO', '3'), ('OPERADOR', 4, 'APROVADM', '1'), ('OPERADOR', 4, 'ABARESC', '3')")
                    EscolheEmpresa(mdi)
                    Assert.False(mdi.mnuRelat.Enabled)
                    ' Alojamentos, Controle de Baixada and Licença-Prêmio are not granted.
                    Assert.False(mdi.mnuCadOpc_016.Enabled)
                    Assert.False(mdi.mnuCadOpc_018.Enabled)
                    Assert.False(mdi.mnuRLegHst_008.Enabled)
                    Assert.True(mdi.Toolbar.Buttons.Item("COLAB").Enabled)
                    ' The I_fAprovResc flag must come out True once the granted rows are in place.
                    Assert.True(CR77Lib.I_fAprovResc)
                End Sub)
        Finally
            HSIS.UsrNome = "ADMIN" : HSIS.UsrNivel = 0 : HSIS.UsrPrivilegioNivel = "3"
            ' Puts RELAT back to '1' and deletes the four added rows, so other tests see the seed
            ' privileges again.
            Limpa("UPDATE SIS_USUARIO_RECURSO SET Privilegio = '1' WHERE CodUsuario = 'OPERADOR' AND ItemID = 'RELAT'",
                  "DELETE FROM SIS_USUARIO_RECURSO WHERE CodUsuario = 'OPERADOR' AND ItemID IN ('REGLEGAL', 'HISTORICO', 'APROVADM', 'ABARESC')")
        End Try
    End Sub

    ''' <summary>Seleção de Empresa and Bloqueia Módulo are refused while a screen is open.</summary>
    <Fact>
    Public Sub SelecaoDeEmpresaEBloqueio_RecusadosComUmaTelaAberta()
        ' No AbreSessao call here: the constructor already opened the session for this test.
        Ambiente.NaJanelaPrincipal(
            Sub(mdi)
                ' Opens Tipos de Dependentes, so a screen is open when the two refused actions are
                ' tried.
                mdi.mnuCadOpc_006.PerformClick()
                ' Keeps the form's default instance, so the Finally block can unload it even when
                ' an assert fails.
                Dim tela = RegPes.My.MyProject.Forms.fTpDepen
                Dim r As New Respondedor
                ' There are two identical rules, one for each refused action. Pendentes reaching 0
                ' at the end shows that both clicks put up a message titled with "Seleção".
                r.Quando(Respondedor.Mensagem("Seleção"), Respondedor.Clica("")) _
                 .Quando(Respondedor.Mensagem("Seleção"), Respondedor.Clica(""))
                Try
                    mdi.mnuArqOpc_000.PerformClick()
                    Assert.False(mdi.picSelEmp.Visible)
                    mdi.mnuArqOpc_003.PerformClick()
                    Assert.True(mdi.mnuCadastros.Enabled AndAlso mdi.mnuRelat.Enabled, "o módulo foi bloqueado com uma tela aberta")
                    Assert.Equal(0, r.Pendentes)
                Finally
                    ' Unloads the open screen, so it does not stay open into the next test.
                    VBLibrary.VB6Methods.Unload6(tela)
                End Try
            End Sub)
    End Sub

    ''' <summary>
    ''' xUnit builds a new instance of the class for each test, so a session is opened before every
    ''' test runs.
    ''' </summary>
    Public Sub New()
        AbreSessao()
    End Sub

    Private Shared Function Valor(ByVal sql As String) As Object
        Dim rs = Executa(sql)
        ' Returns the first column of the first row, or Nothing when the query returns no rows.
        Return If(rs.EOF, Nothing, rs.Fields(0).Value)
    End Function

    ''' <summary>Pumps the main window's messages until the Respondedor has answered all (10 s at most).</summary>
    Private Shared Sub Espera(ByVal r As Respondedor)
        ' The loop stops on whichever comes first: all rules answered, or ten seconds gone.
        ' Callers then assert Pendentes themselves.
        Dim fim = Now.AddSeconds(10)
        Do While r.Pendentes > 0 AndAlso Now < fim
            ' DoEvents lets timer ticks and windows raised on this thread be handled while the
            ' test waits on the same thread.
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
    End Sub

    ''' <summary>The audit entries written since the moment, newest last.</summary>
    Private Shared Function Auditoria(ByVal desde As Date) As List(Of String)
        ' DataHora is compared with a string cut to whole seconds. That is why callers pass Now
        ' minus one second. For example, a start at 10:00:00.700 gives "09:59:59", which still
        ' takes in entries written during 10:00:00.
        Dim rs = Executa("SELECT Descricao FROM SIS_AUDITORIA WHERE DataHora >= '" & desde.ToString("yyyy-MM-dd HH:mm:ss") & "' ORDER BY DataHora")
        Dim l As New List(Of String)
        Do While Not rs.EOF
            l.Add(CStr(rs.Fields(0).Value)) : rs.MoveNext()
        Loop
        Return l
    End Function

    ''' <summary>The user picks the (only) company again: VB6 raises Click for it as for a new one.</summary>
    Private Shared Sub EscolheEmpresa(ByVal mdi As MDIRegPes)
        ' OnSelectedIndexChanged is protected, so it is called through reflection with NonPublic
        ' and Instance. This lets the handler run even though the index does not change, since
        ' there is only one company.
        mdi.cbEmpresa.GetType().InvokeMember("OnSelectedIndexChanged", Reflection.BindingFlags.InvokeMethod Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance, Nothing, mdi.cbEmpresa, {EventArgs.Empty})
    End Sub

    Private Shared Sub Toolbar(ByVal mdi As MDIRegPes, ByVal chave As String)
        ' Looks the toolbar button up by its key and clicks it.
        mdi.Toolbar.Buttons.Item(chave).PerformClick()
    End Sub

    <Fact>
    Public Sub SelecaoDeEmpresa_GravaAEscolhaERetomaOsMenus()
        ' Removes any saved Empresa value (DeleteValue with False does not throw if it is absent),
        ' so the later read proves this run wrote "001". CreateSubKey makes the key if it is
        ' missing.
        Using k = Registry.LocalMachine.CreateSubKey("SOFTWARE\Mitadex\8.0\UltimaSelecao")
            k.DeleteValue("Empresa", False)
        End Using
        NaJanelaPrincipal(
            Sub(mdi)
                mdi.mnuArqOpc_000.PerformClick()
                Assert.True(mdi.picSelEmp.Visible)
                ' While the selection panel is shown, Cadastros stays off until a company is
                ' picked.
                Assert.False(mdi.mnuCadastros.Enabled)
                EscolheEmpresa(mdi)
                Assert.False(mdi.picSelEmp.Visible)
                Assert.True(mdi.mnuCadastros.Enabled)
            End Sub)
        Using k = Registry.LocalMachine.OpenSubKey("SOFTWARE\Mitadex\8.0\UltimaSelecao")
            ' This is read after NaJanelaPrincipal returns, once the choice has been saved under
            ' UltimaSelecao.
            Assert.Equal("001", CStr(k.GetValue("Empresa")))
        End Using
    End Sub

    <Fact>
    Public Sub AlteraASenha_GravaANovaEAudita()
        ' One second back, because Auditoria compares at whole-second precision.
        Dim inicio = Now.AddSeconds(-1)
        Try
            NaJanelaPrincipal(
                Sub(mdi)
                    Dim r = New Respondedor().Quando(Respondedor.Janela("Altera a Senha"),
                        Sub(f)
                            ' Controls.Find searches nested controls. First throws if a field is
                            ' missing, which fails the test.
                            f.Controls.Find("txSenha", True).First().Text = "regpes80"
                            f.Controls.Find("txNova", True).First().Text = "nova80"
                            f.Controls.Find("txConfirma", True).First().Text = "nova80"
                            DirectCast(f.Controls.Find("cmdOK", True).First(), Button).PerformClick()
                        End Sub)
                    mdi.mnuArqOpc_002.PerformClick()
                    ' The stored password for ADMIN must equal the new one typed in the dialog.
                    Assert.Equal("nova80", Valor("SELECT Senha FROM SIS_USUARIO WHERE CodUsuario = 'ADMIN'"))
                    Assert.Contains("Troca de Senha", Auditoria(inicio))
                End Sub)
        Finally
            ' The session is reopened before the restoring UPDATE. Sair_FechaAJanelaEAConexao
            ' shows the connection is no longer open after NaJanelaPrincipal.
            AbreSessao()
            Executa("UPDATE SIS_USUARIO SET Senha = 'regpes80' WHERE CodUsuario = 'ADMIN'")
        End Try
    End Sub

    <Fact>
    Public Sub BloqueiaModulo_RecusaSair_EDesbloqueiaComASenha()
        NaJanelaPrincipal(
            Sub(mdi)
                mdi.mnuArqOpc_003.PerformClick()
                ' Status bar panel 3 holds the lock state, BLOQUEADO or ATIVO.
                Assert.Equal("BLOQUEADO", mdi.stBar.Panels.Item(3).Text)
                Assert.False(mdi.mnuCadastros.Enabled OrElse mdi.mnuArqOpc_000.Enabled)
                ' Sair is refused while locked.
                Dim r = New Respondedor().Quando(Respondedor.Mensagem("Aviso"), Respondedor.Clica(""))
                ' Sair while locked must put up the Aviso message and leave the window undisposed.
                mdi.mnuArqOpc_006.PerformClick()
                Assert.False(mdi.IsDisposed)
                Assert.Equal(0, r.Pendentes)
                ' The same Respondedor gets a rule for the login that the second click of the lock
                ' item asks for.
                r.Quando(Respondedor.Janela("Login"), Respondedor.Entra("ADMIN", "regpes80"))
                mdi.mnuArqOpc_003.PerformClick()
                Assert.Equal("ATIVO", mdi.stBar.Panels.Item(3).Text)
                Assert.True(mdi.mnuCadastros.Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub MostraTitulos_LigaOsTitulosEGuardaAoSair()
        Try
            NaJanelaPrincipal(
                Sub(mdi)
                    ' The option has to start unchecked, so the click below turns it on.
                    Assert.False(mdi.mnuArqOpc_004.Checked)
                    mdi.mnuArqOpc_004.PerformClick()
                    Assert.True(mdi.mnuArqOpc_004.Checked AndAlso HSIS.MostraTituloTBar)
                End Sub)
            ' The module's end writes it back where the start reads it.
            Using k = Registry.LocalMachine.OpenSubKey("SOFTWARE\Mitadex\8.0\Aplicativo")
                ' The value is read after the window has closed, when the module's end has written
                ' the setting back to the registry.
                Assert.Equal("1", CStr(k.GetValue("MostraTituloToolbar")))
            End Using
        Finally
            ' Runs in Finally, so the configuration is rewritten even when an assert above fails.
            GravaConfiguracao("8.0")
        End Try
    End Sub

    <Fact>
    Public Sub Sair_FechaAJanelaEAConexao()
        Dim conexao As ADODB.Connection = Nothing
        ' The connection is captured while the window is open and checked after NaJanelaPrincipal
        ' has closed it.
        NaJanelaPrincipal(Sub(mdi) conexao = HSIS.BDConexao)
        Assert.NotEqual(ADODB.ObjectStateEnum.adStateOpen, conexao.State)
    End Sub

    <Fact>
    Public Sub Opcoes_GravaOValorEORecarrega()
        Try
            NaJanelaPrincipal(
                Sub(mdi)
                    ' The dialog is matched by the start of its title, so any text after "Opções"
                    ' still matches.
                    Dim r = New Respondedor().Quando(Function(f) f.Text.StartsWith("Opções"),
                        Sub(f)
                            Dim g = DirectCast(f.Controls.Find("grOpcoes", True).First(), DataGridView)
                            ' Sets column 2 to "1" on the row whose column 0 is 0. First throws if
                            ' option 0 is not listed.
                            g.Rows.Cast(Of DataGridViewRow)().First(Function(x) CInt(x.Cells(0).Value) = 0).Cells(2).Value = "1"
                            DirectCast(f.Controls.Find("cmdOK", True).First(), Button).PerformClick()
                        End Sub)
                    mdi.mnuOpcoes.PerformClick()
                    Assert.Equal(0, r.Pendentes)
                    ' Option 0, the admission approval, read again by A_sCarregaOpcoes.
                    Assert.Equal(1, CInt(A_ADM.A_Opcoes.AprovAdmissao))
                End Sub)
        Finally
            AbreSessao()
            ' Puts option 0 of module 4 back to '0' for later tests.
            Executa("UPDATE SIS_OPCAO_MODULO SET Valor = '0' WHERE NroModulo = 4 AND NroOpcao = 0")
        End Try
    End Sub

    <Fact>
    Public Sub AjudaProcurar_PedeOArquivoDeAjudaDoModulo()
        NaJanelaPrincipal(
            Sub(mdi)
                ' The help viewer's stand-in says which file it was asked for.
                Dim texto As String = ""
                ' The rule saves the message text before answering No, so the assert can check
                ' which help file was asked for.
                Dim r = New Respondedor().Quando(Respondedor.Mensagem("Ajuda"),
                    Sub(f)
                        texto = Respondedor.Texto(f)
                        Respondedor.Nao(f)
                    End Sub)
                mdi.mnuAjuOpc_000.PerformClick()
                Assert.Contains("CRPes77.chm", texto)
            End Sub)
    End Sub

    <Fact>
    Public Sub AjudaSobre_MostraASessao()
        NaJanelaPrincipal(
            Sub(mdi)
                Dim linhas As New List(Of String)
                ' Matched by type rather than title. The list is read through its VB6-style
                ' ListCount and List before the window is unloaded.
                Dim r = New Respondedor().Quando(Function(f) TypeOf f Is f77InfoSessao,
                    Sub(f)
                        Dim l = DirectCast(f, f77InfoSessao).lstInfo
                        linhas.AddRange(Enumerable.Range(0, l.ListCount).Select(Function(i) l.List(i)))
                        VBLibrary.VB6Methods.Unload6(f)
                    End Sub)
                mdi.mnuAjuOpc_002.PerformClick()
                Assert.Equal(0, r.Pendentes)
                Assert.Contains(linhas, Function(l) l.StartsWith("Usuário: ADMIN"))
            End Sub)
    End Sub

    <Fact>
    Public Sub Calendario_DevolveADataEscolhida()
        NaJanelaPrincipal(
            Sub(mdi)
                Dim r = New Respondedor().Quando(Respondedor.Janela("Calendário"),
                    Sub(f)
                        ' The date is set on the calendar and confirmed with OK. I_dArgRet must
                        ' then return exactly that date.
                        DirectCast(f.Controls.Find("calData", True).First(), MonthCalendar).SetDate(New Date(2025, 3, 14))
                        DirectCast(f.Controls.Find("cmdOK", True).First(), Button).PerformClick()
                    End Sub)
                Toolbar(mdi, "CALENDAR")
                Assert.Equal(New Date(2025, 3, 14), CDate(CR77Lib.I_dArgRet))
            End Sub)
    End Sub

    ''' <summary>CALC and GRAVATELA start their programs (calc.exe, psr.exe: stand-ins on the PATH); a second CALC
    ''' starts none while the calculator is open. A window whose name only holds "Calculadora" (as the
    ''' button's own tooltip) is no calculator.</summary>
    <Fact>
    Public Sub CalculadoraEGravadorDeTelas_AbremSeusProgramas()
        ' A decoy window with "calculadora" in its title. It is started before the process
        ' snapshot, so it is never counted as new. If it were taken for the calculator, CALC would
        ' start no xcalc and the final assert would fail.
        Dim isca = Process.Start("xmessage", "-title ""Invoca a calculadora do Windows"" isca")
        ' This overload polls for the window title, so the decoy is on screen before CALC looks
        ' for a running calculator.
        Espera("Invoca a calculadora do Windows")
        Dim antes = Process.GetProcesses().Select(Function(p) p.Id).ToArray()
        Dim novos As String() = {}
        Try
            NaJanelaPrincipal(
                Sub(mdi)
                    Toolbar(mdi, "CALC")
                    Espera("Calculadora")
                    ' The second CALC must start nothing while the first calculator is open. A
                    ' second xcalc would make the final array differ.
                    Toolbar(mdi, "CALC")
                    Toolbar(mdi, "GRAVATELA")
                    Espera("Gravador de telas")
                End Sub)
        Finally
            isca.Kill()
            ' Only processes absent from the snapshot and named xcalc or xmessage are kept.
            ' GetFileName strips any path from the name.
            Dim programas = Process.GetProcesses().Where(Function(p) Not antes.Contains(p.Id) AndAlso
                {"xcalc", "xmessage"}.Contains(IO.Path.GetFileName(p.ProcessName))).ToArray()
            ' Names are sorted, so the comparison does not depend on the order in which the
            ' programs started.
            novos = programas.Select(Function(p) IO.Path.GetFileName(p.ProcessName)).OrderBy(Function(n) n).ToArray()
            For Each p In programas
                p.Kill()
            Next
        End Try
        ' Exactly one new calculator and one new message process are expected.
        Assert.Equal({"xcalc", "xmessage"}, novos)
    End Sub

    ''' <summary>Waits until a window titled so is on screen (10 s at most).</summary>
    Private Shared Sub Espera(ByVal titulo As String)
        Dim fim = Now.AddSeconds(10)
        ' Polls every 100 ms without pumping messages. It is used while waiting for windows of
        ' other processes.
        Do Until CR77LibView.CR_f76Executando(titulo) OrElse Now > fim
            Threading.Thread.Sleep(100)
        Loop
    End Sub

    <Fact>
    Public Sub EscolhaDaEmpresa_AvisaDasSolicitacoesDeMovimentoPendentes()
        Try
            NaJanelaPrincipal(
                Sub(mdi)
                    ' An open request, made once the company is chosen; the next choice warns of it.
                    Executa("INSERT INTO PES_SOLICITACAO_MOVIMENTO (CodSolicitante, NroSolicitacao, CodPessoaMov, DataInclusao, CodEmpresaDestino, Situacao) VALUES (1, 99, 4, '2025-06-01', '001', 0)")
                    ' Starts at -1, so a list window that never opened is told apart from an empty
                    ' one.
                    Dim linhas As Integer = -1
                    Dim r = New Respondedor().Quando(Respondedor.Mensagem("Aviso"), Respondedor.Clica("")) _
                        .Quando(Respondedor.Janela("Solicitações de movimentação pendentes"),
                            Sub(f)
                                linhas = DirectCast(f.Controls.Find("grLista", True).First(), DataGridView).Rows.Count
                                f.Close()
                            End Sub)
                    mdi.mnuArqOpc_000.PerformClick()
                    ' The selection panel is shown and then the company is chosen. The Aviso and
                    ' the pending-requests list must both appear.
                    EscolheEmpresa(mdi)
                    Assert.Equal(0, r.Pendentes)
                    Assert.Equal(1, linhas)
                End Sub)
        Finally
            AbreSessao()
            Executa("DELETE FROM PES_SOLICITACAO_MOVIMENTO WHERE NroSolicitacao = 99")
        End Try
    End Sub

    ''' <summary>Timer1 locks the module outside the user's hours (here: a user of level 1 with a window that has
    ''' passed) and unlocks it with the login.</summary>
    <Fact>
    Public Sub Timer_BloqueiaForaDoHorario_EDesbloqueiaComOLogin()
        Dim inicio = Now.AddSeconds(-1)
        Executa("DELETE FROM SIS_USUARIO_HORARIO WHERE CodUsuario = 'ADMIN'")
        ' Weekday(Now) counts from Sunday = 1 by default, so on a Wednesday this inserts (ADMIN,
        ' 4, '00:00', '00:00'): a window for today that has already passed.
        Executa("INSERT INTO SIS_USUARIO_HORARIO (CodUsuario, DiaSemana, HoraInicio, HoraFim) VALUES ('ADMIN', " & Weekday(Now) & ", '00:00', '00:00')")
        Try
            NaJanelaPrincipal(
                Sub(mdi)
                    Dim r = New Respondedor().Quando(Respondedor.Janela("Login"), Respondedor.Entra("ADMIN", "regpes80"))
                    ' Restriction and level 1 are set directly on the open ADMIN session. The
                    ' level-0 assert below shows the login put ADMIN's level back.
                    CR77Lib.I_RestricaoHorario = 1 : HSIS.UsrNivel = 1
                    ' A 200 ms interval makes the timer tick quickly. Espera pumps messages, so
                    ' the ticks run on this thread.
                    mdi.Timer1.Interval = 200 : mdi.Timer1.Enabled = True
                    Espera(r)
                    ' The timer is turned off before the asserts, so a later tick cannot lock the
                    ' module again.
                    mdi.Timer1.Enabled = False
                    Assert.Equal(0, r.Pendentes)
                    Assert.Equal(0, HSIS.UsrNivel)
                    Assert.Equal("ATIVO", mdi.stBar.Panels.Item(3).Text)
                    ' Only entries starting with "Módulo" are kept, in DataHora order: the lock
                    ' first, then the unlock.
                    Assert.Equal({"Módulo bloqueado por entrada em horário restrito", "Módulo desbloqueado"}, Auditoria(inicio).Where(Function(d) d.StartsWith("Módulo")).ToArray())
                End Sub)
        Finally
            ' Restores the globals changed for the timer. Then the session is reopened to clear
            ' the hours row.
            CR77Lib.I_RestricaoHorario = 0 : HSIS.UsrNivel = 0
            AbreSessao()
            Executa("DELETE FROM SIS_USUARIO_HORARIO WHERE CodUsuario = 'ADMIN'")
        End Try
    End Sub

    ''' <summary>Customização lists the module's registered programs; its item starts one with the session's line.</summary>
    <Fact>
    Public Sub Customizacao_ExecutaOProgramaRegistrado()
        Dim saida = IO.Path.Combine(IO.Path.GetTempPath(), "regpes-custom.txt")
        IO.File.Delete(saida)
        ' The script writes its first argument with printf %s, with no trailing newline, so the
        ' assert sees the argument exactly as passed.
        IO.File.WriteAllText(saida & ".sh", "#!/bin/sh" & vbLf & "printf %s ""$1"" > " & saida & vbLf)
        ' The script is made executable and the test waits, so it can be started by path.
        Process.Start("chmod", "+x " & saida & ".sh").WaitForExit()
        AbreSessao()
        ' The values are positional: module 4, key TESTE, the menu title, and the script path.
        Executa("INSERT INTO SIS_CUSTOMIZACAO VALUES (4, 'TESTE', 'Programa de Teste', '" & saida & ".sh')")
        Try
            NaJanelaPrincipal(
                Sub(mdi)
                    Assert.Equal("Programa de Teste", mdi.mnuCustomOpc_000.Text)
                    mdi.mnuCustomOpc_000.PerformClick()
                    Dim fim = Now.AddSeconds(10)
                    ' The program runs on its own, so the test polls for the output file for up to
                    ' ten seconds.
                    Do Until IO.File.Exists(saida) OrElse Now > fim
                        Threading.Thread.Sleep(50)
                    Loop
                End Sub)
            ' The argument the program received must end with the session's user and a final 0.
            Assert.EndsWith("\ADMIN\0", IO.File.ReadAllText(saida))
        Finally
            AbreSessao()
            ' Removes the registered program by its key, so the Customização menu is back to its
            ' seed entries.
            Executa("DELETE FROM SIS_CUSTOMIZACAO WHERE Chave = 'TESTE'")
        End Try
    End Sub
End Class
