Imports System.Linq
Imports RegPes

''' <summary>The Cadastros menu's jobs, each through the screen the main window opens, read back from the database or the report file.</summary>
Public Class CadastrosTests

    Public Sub New()
        AbreSessao()
    End Sub

    ''' <summary>The open screen of that class.</summary>
    Private Shared Function Tela(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T)().First()
    End Function

    ''' <summary>Respondedor's condition for a screen of that class.</summary>
    Private Shared Function Eh(Of T As Form)() As Func(Of Form, Boolean)
        Return Function(f) TypeOf f Is T
    End Function

    ''' <summary>Presses a toolbar button, as a user's click does.</summary>
    Private Shared Sub Botao(ByVal barra As CRToolBar80.CRTBAR, ByVal chave As String)
        barra.Controls.OfType(Of ToolStrip)().First().Items.OfType(Of VBLibrary.VB6Button)().First(Function(b) b.Key = chave).PerformClick()
    End Sub

    ''' <summary>A user's click on a control (a grid row once Row is set).</summary>
    Private Shared Sub Clique(ByVal c As Control)
        c.GetType().InvokeMember("OnClick", Reflection.BindingFlags.InvokeMethod Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance, Nothing, c, {EventArgs.Empty})
    End Sub

    ''' <summary>Clicks the grid's row whose column holds the text.</summary>
    Private Shared Sub ClicaLinha(ByVal g As VBLibrary.VB6MSFlexGrid, ByVal col As Integer, ByVal texto As String)
        g.Row = Enumerable.Range(g.FixedRows, g.Rows - g.FixedRows).First(Function(r) Trim(g.TextMatrix(r, col)) = texto)
        Clique(g)
    End Sub

    ''' <summary>Types a registration number in a person selector and presses Enter.</summary>
    Private Shared Sub Matricula(ByVal m As CRSelMat80.CRMATR, ByVal numero As Integer)
        Dim tx = m.Controls(0).Controls.OfType(Of TextBox)().ElementAt(2)
        tx.Text = CStr(numero)
        tx.GetType().InvokeMember("OnKeyDown", Reflection.BindingFlags.InvokeMethod Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance, Nothing, tx, {New KeyEventArgs(Keys.Enter)})
    End Sub

    ''' <summary>The first column of the query's first row, or Nothing when there is none.</summary>
    Private Shared Function Valor(ByVal sql As String) As Object
        Dim rs = Executa(sql)
        Return If(rs.EOF, Nothing, rs.Fields(0).Value)
    End Function

    <Fact>
    Public Sub TiposDeDependentes_IncluiEExclui()
        Executa("DELETE FROM TIPO_DEPEND WHERE tdpTipoDepend = 'T9'")
        NaJanelaPrincipal(
            Sub(mdi)
                mdi.mnuCadOpc_006.PerformClick()
                Dim f = Tela(Of fTpDepen)()
                Dim r As New Respondedor
                r.Quando(Eh(Of fEdTpDepen)(), Sub(e)
                                                 Dim ed = DirectCast(e, fEdTpDepen)
                                                 ed.txTipMovim.Text = "T9" : ed.txDenominacao.Text = "Teste"
                                                 Botao(ed.CRTBAR1, "SALVA")
                                             End Sub)
                Botao(f.CRTBAR1, "INCLUI")
                Assert.Equal("Teste", Valor("SELECT tdpDescTpDepend FROM TIPO_DEPEND WHERE tdpTipoDepend = 'T9'"))
                r.Quando(Respondedor.Mensagem("Exclusão"), Respondedor.Clica(""))
                ClicaLinha(f.grCot, 0, "T9")
                Botao(f.CRTBAR1, "EXCLUI")
                Assert.Null(Valor("SELECT tdpDescTpDepend FROM TIPO_DEPEND WHERE tdpTipoDepend = 'T9'"))
                VBLibrary.VB6Methods.Unload6(f)
            End Sub)
    End Sub

    ''' <summary>Inserts a movement type through fTpMovim's INCLUI and its editor; the step then answers what the save shows.</summary>
    Private Shared Sub IncluiTipoMovim(ByVal f As fTpMovim, ByVal codigo As String, ByVal nome As String)
        Dim r As New Respondedor
        r.Quando(Eh(Of fEdTpMovim)(), Sub(e)
                                          Dim ed = DirectCast(e, fEdTpMovim)
                                          ed.txTipMovim.Text = codigo : ed.txDenominacao.Text = nome
                                          Botao(ed.CRTBAR1, "SALVA")
                                      End Sub)
        Botao(f.CRTBAR1, "INCLUI")
    End Sub

    <Fact>
    Public Sub TiposDeMovimentacao_IncluiEExclui()
        Executa("DELETE FROM TIPO_MOVIMENTACAO WHERE tpmCodTipMovim = 'T9'")
        NaJanelaPrincipal(
            Sub(mdi)
                mdi.mnuCadOpc_007.PerformClick()
                Dim f = Tela(Of fTpMovim)()
                IncluiTipoMovim(f, "T9", "Teste")
                Assert.Equal("Teste", Valor("SELECT tpmDenominacao FROM TIPO_MOVIMENTACAO WHERE tpmCodTipMovim = 'T9'"))
                Dim r = New Respondedor().Quando(Respondedor.Mensagem("Exclusão"), Respondedor.Clica(""))
                ClicaLinha(f.grCot, 0, "T9")
                Botao(f.CRTBAR1, "EXCLUI")
                Assert.Null(Valor("SELECT tpmDenominacao FROM TIPO_MOVIMENTACAO WHERE tpmCodTipMovim = 'T9'"))
                VBLibrary.VB6Methods.Unload6(f)
            End Sub)
    End Sub

    <Fact>
    Public Sub MotivosDeOcorrenciasDisciplinares_IncluiEExclui()
        Executa("DELETE FROM RGL_MOTIVO_PUNICAO WHERE mpdCodMotivo = 'T9'")
        NaJanelaPrincipal(
            Sub(mdi)
                mdi.mnuCadOpc_014.PerformClick()
                Dim f = Tela(Of f76DisciplinaMotPunicao)()
                Botao(f.CRTBAR1, "INCLUI")
                f.txMotivo.Text = "T9" : f.txDenom.Text = "Teste" : f.txNroPontos.Text = "3"
                Botao(f.CRTBAR1, "SALVA")
                Assert.Equal(3, CInt(Valor("SELECT mpdNroPontos FROM RGL_MOTIVO_PUNICAO WHERE mpdCodMotivo = 'T9'")))
                Dim r = New Respondedor().Quando(Respondedor.Mensagem("Confirmação"), Respondedor.Clica(""))
                ClicaLinha(f.grMot, 0, "T9")
                Botao(f.CRTBAR1, "EXCLUI")
                Assert.Null(Valor("SELECT mpdDescricao FROM RGL_MOTIVO_PUNICAO WHERE mpdCodMotivo = 'T9'"))
                VBLibrary.VB6Methods.Unload6(f)
            End Sub)
    End Sub

    <Fact>
    Public Sub TiposDePessoa_IncluiEExclui()
        Executa("DELETE FROM TIPO_PESSOA WHERE tppCodTipoPessoa = 'T9'")
        NaJanelaPrincipal(
            Sub(mdi)
                mdi.mnuCadOpc_009.PerformClick()
                Dim f = Tela(Of f77TipoPessoa)()
                Botao(f.CRTBAR1, "INCLUI")
                f.txTipoPessoa.Text = "T9" : f.txDenominacao.Text = "Teste"
                Botao(f.CRTBAR1, "SALVA")
                Assert.Equal("Teste", Valor("SELECT tppDenominacao FROM TIPO_PESSOA WHERE tppCodTipoPessoa = 'T9'"))
                Dim r = New Respondedor().Quando(Respondedor.Mensagem("Confirmação"), Respondedor.Clica(""))
                ClicaLinha(f.grCot, 0, "T9")
                Botao(f.CRTBAR1, "EXCLUI")
                Assert.Null(Valor("SELECT tppDenominacao FROM TIPO_PESSOA WHERE tppCodTipoPessoa = 'T9'"))
                VBLibrary.VB6Methods.Unload6(f)
            End Sub)
    End Sub

    <Fact>
    Public Sub DirigentesSindicais_IncluiEExclui()
        Executa("DELETE FROM DIR_SINDICAL WHERE disCodPessoa = 4")
        NaJanelaPrincipal(
            Sub(mdi)
                mdi.mnuCadOpc_012.PerformClick()
                Dim f = Tela(Of fDirSind)()
                Dim r As New Respondedor
                r.Quando(Eh(Of fDirSindGr)(), Sub(e)
                                                  Dim ed = DirectCast(e, fDirSindGr)
                                                  Matricula(ed.CRMATR1, 4)
                                                  ed.txsindicato.Text = "01" : ed.txcargo.Text = "1"
                                                  ed.txeDataInicio.Text = "01/02/2025" : ed.txeDataFim.Text = "31/01/2027"
                                                  Botao(ed.CRTBAR1, "SALVA")
                                                  Botao(ed.CRTBAR1, "SAI")
                                              End Sub)
                Botao(f.CRTBAR1, "INCLUI")
                Dim rs = Executa("SELECT disDtFimMandato, disDtFimEstabilidade FROM DIR_SINDICAL WHERE disCodPessoa = 4 AND disCodSindicato = '01' AND disDtInicioMandato = '2025-02-01'")
                Assert.Equal(New Date(2027, 1, 31), CDate(rs.Fields(0).Value))
                ' Estabilidade comes from the union's months (12) after the mandate's end.
                Assert.Equal(New Date(2028, 1, 31), CDate(rs.Fields(1).Value))
                r.Quando(Respondedor.Mensagem("Exclusão"), Respondedor.Clica(""))
                ClicaLinha(f.GrDirSind, 3, "01/02/2025")
                Botao(f.CRTBAR1, "EXCLUI")
                Assert.Null(Valor("SELECT disCodPessoa FROM DIR_SINDICAL WHERE disCodPessoa = 4"))
                VBLibrary.VB6Methods.Unload6(f)
            End Sub)
    End Sub

    <Fact>
    Public Sub Regra_CampoObrigatorioVazio_NaoGrava()
        NaJanelaPrincipal(
            Sub(mdi)
                Dim antes = Valor("SELECT COUNT(*) FROM TIPO_MOVIMENTACAO")
                mdi.mnuCadOpc_007.PerformClick()
                Dim f = Tela(Of fTpMovim)()
                ' The code left empty: the editor says so and stays open; the user then cancels. (A dialog that a
                ' step opens is answered by another Respondedor: Mono does not tick a timer again inside its own tick.)
                Dim critica = New Respondedor().Quando(Respondedor.Mensagem("Crítica"), Respondedor.Clica(""))
                Dim r As New Respondedor
                r.Quando(Eh(Of fEdTpMovim)(), Sub(e)
                                                  Dim ed = DirectCast(e, fEdTpMovim)
                                                  ed.txDenominacao.Text = "Sem codigo"
                                                  Botao(ed.CRTBAR1, "SALVA")
                                                  Botao(ed.CRTBAR1, "CANCELA")
                                              End Sub)
                Botao(f.CRTBAR1, "INCLUI")
                Assert.Equal(0, r.Pendentes + critica.Pendentes)
                Assert.Equal(antes, Valor("SELECT COUNT(*) FROM TIPO_MOVIMENTACAO"))
                VBLibrary.VB6Methods.Unload6(f)
            End Sub)
    End Sub

    <Fact>
    Public Sub Regra_ChaveDuplicada_Recusada()
        NaJanelaPrincipal(
            Sub(mdi)
                mdi.mnuCadOpc_007.PerformClick()
                Dim f = Tela(Of fTpMovim)()
                Dim r = New Respondedor().Quando(Respondedor.Mensagem("Salva"), Respondedor.Clica(""))
                IncluiTipoMovim(f, "01", "Outro nome")
                Assert.Equal(0, r.Pendentes)
                Assert.Equal("TRANSFERENCIA DE SETOR", Valor("SELECT tpmDenominacao FROM TIPO_MOVIMENTACAO WHERE tpmCodTipMovim = '01'"))
                VBLibrary.VB6Methods.Unload6(f)
            End Sub)
    End Sub

    <Fact>
    Public Sub Regra_ExclusaoComLinhasDependentes_Recusada()
        ' The seed's movement history uses type 01.
        NaJanelaPrincipal(
            Sub(mdi)
                mdi.mnuCadOpc_007.PerformClick()
                Dim f = Tela(Of fTpMovim)()
                Dim r = New Respondedor().Quando(Respondedor.Mensagem("Exclusão"), Respondedor.Clica(""))
                ClicaLinha(f.grCot, 0, "01")
                Botao(f.CRTBAR1, "EXCLUI")
                Assert.Equal(0, r.Pendentes)
                Assert.Equal("TRANSFERENCIA DE SETOR", Valor("SELECT tpmDenominacao FROM TIPO_MOVIMENTACAO WHERE tpmCodTipMovim = '01'"))
                VBLibrary.VB6Methods.Unload6(f)
            End Sub)
    End Sub

End Class
