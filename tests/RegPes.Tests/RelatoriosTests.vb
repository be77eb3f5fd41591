Imports RegPes

''' <summary>Relatórios, behind the licence check, logged in as ADMIN with the seed's company chosen.</summary>
Public Class RelatoriosTests

    ''' <summary>Relação dos Salários de Contribuição: the required competência is on top, not under the frame Shape2.</summary>
    <Fact>
    Public Sub RelacaoSalariosContribuicao_CompetenciaVisivel()
        Ambiente.NaJanelaPrincipal(
            Sub(mdi)
                mdi.mnuRelOpc_006.PerformClick()
                Dim f = RegPes.My.MyProject.Forms.fRelSalCtbrImp
                Try
                    Dim b = f.txeCompet.Bounds
                    Assert.Same(f.txeCompet, f.GetChildAtPoint(New Drawing.Point(b.X + b.Width \ 2, b.Y + b.Height \ 2)))
                Finally
                    VBLibrary.VB6Methods.Unload6(f)
                End Try
            End Sub)
    End Sub

End Class
