Imports System.Linq
Imports RegPes

''' <summary>Reg. Legais ▸ Históricos: each history's entry for a person, through its screen as the menu opens it.</summary>
Public Class HistoricosTests

    ''' <summary>How many rows the query counts.</summary>
    Private Shared Function Conta(ByVal sql As String) As Integer
        Return CInt(Ambiente.Valor("SELECT COUNT(*) FROM " & sql))
    End Function

    <Fact>
    Public Sub Movimentacao_IncluiEExcluiUmaMovimentacaoDaPessoa()
        Const Onde = "HIST_MOVIMENTACAO WHERE hmvCodPessoa = 1 AND hmvDataMovimentacao = '2025-07-15'"
        Ambiente.NaTela(Of fHstMov)(Function(m) m.mnuRLegHst_000,
            Sub(t)
                Dim r As New Respondedor
                r.Quando(Respondedor.Janela("Inclui Histórico Movimentação"),
                         Sub(f)
                             Dim ed = DirectCast(f, fEdHstMov)
                             ed.txTipoMovimentacao.Text = "01" : ed.txeData.Text = "15/07/2025"
                             Ambiente.Aperta(ed.CRTBAR1, "SALVA")
                         End Sub) _
                 .Quando(Respondedor.Mensagem("Exclusão"), Respondedor.Clica(""))
                t.CRMATR1.CR_SetPessoa(1)
                Ambiente.Aperta(t.CRTBAR1, "INCLUI")
                Assert.Equal(1, Conta(Onde & " AND hmvTipoMovimentacao = '01' AND hmvCodEmpresa = '001' AND hmvNroRegistro = 1"))
                Ambiente.ClicaLinha(t.grCot, 2, "15/07/2025")
                Ambiente.Aperta(t.CRTBAR1, "EXCLUI")
                Assert.Equal(0, Conta(Onde))
                Assert.Equal(0, r.Pendentes)
            End Sub)
    End Sub

End Class
