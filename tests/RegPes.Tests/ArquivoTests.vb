Imports System.Linq
Imports RegPes

''' <summary>Arquivo, Opções, Ajuda, the toolbar, the company choice and the idle lock, from the main window.</summary>
Public Class ArquivoTests

    <Fact>
    Public Sub MostraTitulosToolbar_GravadoAoEncerrar()
        Ambiente.AbreSessao()
        Dim chave As String = CR77RegMgr.CR_sChaveAplicativo
        Dim antes As Boolean = CR77LibLogin.HSIS.MostraTituloTBar
        Try
            Ambiente.NaJanelaPrincipal(Sub(mdi) mdi.mnuArqOpc_004.PerformClick())
            ' The next start reads the setting the module's end wrote.
            Assert.Equal(If(antes, "0", "1"), CStr(CR77RegMgr.CR_LeRegistro(chave, "MostraTituloToolbar", "")))
        Finally
            CR77RegMgr.CR_GravaRegistro(chave, "MostraTituloToolbar", If(antes, "1", "0"))
            CR77LibLogin.HSIS.MostraTituloTBar = antes
        End Try
    End Sub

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

    ''' <summary>Seleção de Empresa and Bloqueia Módulo are refused while a screen is open.</summary>
    <Fact>
    Public Sub SelecaoDeEmpresaEBloqueio_RecusadosComUmaTelaAberta()
        Ambiente.NaJanelaPrincipal(
            Sub(mdi)
                mdi.mnuCadOpc_006.PerformClick()
                Dim tela = RegPes.My.MyProject.Forms.fTpDepen
                Dim r As New Respondedor
                r.Quando(Respondedor.Mensagem("Seleção"), Respondedor.Clica("")) _
                 .Quando(Respondedor.Mensagem("Seleção"), Respondedor.Clica(""))
                Try
                    mdi.mnuArqOpc_000.PerformClick()
                    Assert.False(mdi.picSelEmp.Visible)
                    mdi.mnuArqOpc_003.PerformClick()
                    Assert.True(mdi.mnuCadastros.Enabled AndAlso mdi.mnuRelat.Enabled, "o módulo foi bloqueado com uma tela aberta")
                    Assert.Equal(0, r.Pendentes)
                Finally
                    VBLibrary.VB6Methods.Unload6(tela)
                End Try
            End Sub)
    End Sub
End Class
