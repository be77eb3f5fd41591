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

End Class
