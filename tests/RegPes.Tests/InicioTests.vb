Imports RegPes

''' <summary>RegPes's start as a user runs it (A_Main): the login and the licence check.</summary>
Public Class InicioTests

    Private Sub PreparaInicio()
        ' A_Main reads the settings of the version it runs as.
        Dim v = RegPes.My.MyProject.Application.Info.Version
        Ambiente.GravaConfiguracao(v.Major & "." & v.Minor)
        CR77LibView.FMDI = Nothing
        gVersaoLicenca = ""
    End Sub

    <Fact>
    Public Sub Login_RecusaSenhaErrada_EOInicioParaNoCancelar()
        PreparaInicio()
        HSIS.UsrNome = ""
        Dim r As New Respondedor
        r.Quando(Respondedor.Janela("Login"), Respondedor.Entra("ADMIN", "senha-errada")) _
         .Quando(Respondedor.Mensagem("Login"), Respondedor.Clica("")) _
         .Quando(Respondedor.Janela("Login"), Respondedor.Clica("cmdCancela"))

        A_Main.Main()

        Assert.Equal(New String() {"Login", "Login", "Login"}, r.Vistos.ToArray())
        Assert.Equal("", HSIS.UsrNome)
        Assert.Null(CR77LibView.FMDI)
    End Sub

    <Fact>
    Public Sub Licenca_RecusadaPeloServidor_EncerraAntesDaJanelaPrincipal()
        PreparaInicio()
        Dim r As New Respondedor
        r.Quando(Respondedor.Janela("Login"), Respondedor.Entra("ADMIN", "regpes80")) _
         .Quando(Respondedor.Mensagem("Licença"), Respondedor.Clica(""))

        A_Main.Main()

        Assert.Equal(New String() {"Login", "Licença"}, r.Vistos.ToArray())
        Assert.Equal("ADMIN", HSIS.UsrNome)
        Assert.Null(CR77LibView.FMDI)
        Assert.Equal("", gVersaoLicenca)
        ' The customer's key is refused the same way; the main window ignores the answer.
        Assert.False(fBuscaChaveClienteNaMitadex())
    End Sub

End Class
