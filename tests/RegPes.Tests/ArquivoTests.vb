Imports System.Linq
Imports RegPes

''' <summary>Arquivo, Opções, Ajuda, the toolbar, the company choice and the idle lock, through the main window.</summary>
Public Class ArquivoTests

    <Fact>
    Public Sub UsuarioNaoAdministrador_SoFazOQueSeusPrivilegiosConcedem()
        Ambiente.AbreSessao()
        Dim relatorio = IO.Path.Combine(IO.Path.GetTempPath(), "raTpmv.txt")
        IO.File.Delete(relatorio)
        ' The seed's OPERADOR (level 1): Tipos de Dependentes denied, Tipos de Movimentação at consult and print.
        Dim r = New Respondedor().Quando(Respondedor.Janela("Login"), Respondedor.Entra("OPERADOR", "operador80"))
        Assert.True(CR_f77Login(True, False, "OPERADOR"))
        Try
            Ambiente.NaTela(Of fTpMovim)(Function(m) m.mnuCadOpc_007,
                Sub(t)
                    Assert.False(CR77LibView.FMDI.mnuCadOpc_006.Enabled)
                    Assert.False(CR77LibView.FMDI.mnuRegLegais.Enabled)
                    ' Include is denied: no editor opens (one would be left unanswered and fail the test).
                    Ambiente.Aperta(t.CRTBAR1, "INCLUI")
                    Ambiente.Aperta(t.CRTBAR1, "IMPRIME")
                    Assert.True(IO.File.Exists(relatorio), "Imprimir não imprimiu")
                End Sub)
        Finally
            HSIS.UsrNome = "ADMIN" : HSIS.UsrNivel = 0 : HSIS.UsrPrivilegioNivel = "3"
        End Try
    End Sub

End Class
