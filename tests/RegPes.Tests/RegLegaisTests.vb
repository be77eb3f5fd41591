Imports RegPes

''' <summary>Reg. Legais, behind the licence check, logged in as ADMIN with the seed's company chosen.</summary>
Public Class RegLegaisTests

    ''' <summary>Solicitação de Movimento ▸ Efetiva: the seed's approved request fills Movimentação, which shows.</summary>
    <Fact>
    Public Sub SolicitacaoDeMovimento_Efetiva_MostraAMovimentacaoPreenchida()
        Ambiente.NaJanelaPrincipal(
            Sub(mdi)
                mdi.mnuRLegOpc_008.PerformClick()
                Dim f = RegPes.My.MyProject.Forms.f77CadSolicMovimento
                f.grGrid.Row = 1 : f.grGrid.RowSel = 1
                GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.grGrid, {EventArgs.Empty})
                f.cmdEfetiva.PerformClick()
                Dim mov = RegPes.My.MyProject.Forms.fMovimento
                Try
                    Assert.True(mov.Visible AndAlso mov.IsMdiChild, "Movimentação não apareceu")
                    Assert.Equal("01", mov.txCodLotacao.Text)
                    Assert.Equal("02/05/2025", mov.txeDtMovOrigem.Text)
                Finally
                    VBLibrary.VB6Methods.Unload6(mov)
                    VBLibrary.VB6Methods.Unload6(f)
                End Try
            End Sub)
    End Sub

End Class
