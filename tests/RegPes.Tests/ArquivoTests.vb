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

End Class
