Imports RegPes

''' <summary>Arquivo, Opções, Ajuda, the toolbar and the company choice, behind the licence check.</summary>
Public Class ArquivoTests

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
