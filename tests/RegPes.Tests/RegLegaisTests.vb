Imports System.Linq
Imports RegPes

''' <summary>Reg. Legais: each job through its screen as the menu opens it.</summary>
Public Class RegLegaisTests

    <Fact>
    Public Sub MovimentacaoColetiva_AbreComTipoDePessoaEscolhido()
        Ambiente.NaJanelaPrincipal(
            Sub(mdi)
                A_ADM.P_movTipoPessoa = ""
                mdi.mnuRLegOpc_002.PerformClick()
                Dim t = Application.OpenForms.OfType(Of f76TransfColab)().Single()
                ' The run writes PESSOA_FIS_FUNC and the history rows for the person type chosen here.
                Assert.Equal(0, t.cbTpPes.ListIndex)
                Assert.Equal(Split(t.cbTpPes.Text, "-")(0), A_ADM.P_movTipoPessoa)
                VBLibrary.VB6Methods.Unload6(t)
            End Sub)
    End Sub

End Class
