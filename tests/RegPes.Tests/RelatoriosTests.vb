Imports System.Linq
Imports RegPes

''' <summary>Relatórios (Exportação included): each job through its screen as the menu opens it.</summary>
Public Class RelatoriosTests

    <Fact>
    Public Sub MobilityBranch_FiltraAFilialEscolhida()
        For Each f In IO.Directory.GetFiles(IO.Path.GetTempPath(), "racmob*.txt") : IO.File.Delete(f) : Next
        Ambiente.NaJanelaPrincipal(
            Sub(mdi)
                mdi.mnuRelOpc_018.PerformClick()
                Dim t = Application.OpenForms.OfType(Of f77MobilityBranch)().Single()
                t.cbFilial.SelectedIndex = 1
                t.CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crTBImprime)
                VBLibrary.VB6Methods.Unload6(t)
            End Sub)
        Dim arq = IO.Directory.GetFiles(IO.Path.GetTempPath(), "racmob*.txt").Single()
        Assert.Contains("{MATRICULA_EXTERNA.mteNroFilial} = 1", IO.File.ReadAllText(arq))
    End Sub

    <Fact>
    Public Sub ExportacaoColaboradores_OrdemAlternativaOfereceOsMesmosCampos()
        Ambiente.NaJanelaPrincipal(
            Sub(mdi)
                mdi.mnuRelExpOpc_000.PerformClick()
                Dim t = Application.OpenForms.OfType(Of f77ExpColaboradores)().Single()
                Dim nomes = Function() Enumerable.Range(0, t.lstCampos(0).ListCount).Select(Function(i) Mid(t.lstCampos(0).List(i), 7)).OrderBy(Function(s) s).ToList()
                Dim naOrdem = nomes()
                t.chkOrdemAlternativa.Value = VBLibrary.VBRUN.CheckBoxConstants.vbChecked
                ' The alternative order changes the order of the fields offered, not which they are.
                Assert.Equal(naOrdem, nomes())
                VBLibrary.VB6Methods.Unload6(t)
            End Sub)
    End Sub

End Class
