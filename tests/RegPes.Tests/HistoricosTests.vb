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

    <Fact>
    Public Sub Salarial_IncluiEExcluiUmaAlteracaoDeSalario()
        Const Onde = "RGL_HISTORICO_SALARIAL WHERE CodPessoa = 1 AND DataAlteracao = '2025-07-15'"
        Ambiente.NaTela(Of f77HistoricoSalarial)(Function(m) m.mnuRLegHst_001,
            Sub(t)
                ' A reason of the reasons' register (HSTSALAR).
                Dim motivo = CStr(Ambiente.Valor("SELECT MIN(cadCodDetAssunto) FROM HSTSALAR") & "")
                Dim r = New Respondedor().Quando(Respondedor.Mensagem("Confirmação"), Respondedor.Clica(""))
                t.CRMATR1.CR_SetPessoa(1)
                Ambiente.Aperta(t.CRTBAR1, "INCLUI")
                t.txeData.Text = "15/07/2025" : t.txMotivo.Text = motivo : t.txCargo.Text = "01" : t.txSalario.Text = "3.300,00"
                Ambiente.Aperta(t.CRTBAR1, "SALVA")
                Assert.Equal(1, Conta(Onde & " AND ValorSalario = 3300 AND CodMotivo = '" & motivo & "' AND NroRegistro = 1"))
                Ambiente.ClicaLinha(t.grCot, 0, "15/07/2025")
                Ambiente.Aperta(t.CRTBAR1, "EXCLUI")
                Assert.Equal(0, Conta(Onde))
                Assert.Equal(0, r.Pendentes)
            End Sub)
    End Sub

    <Fact>
    Public Sub Ferias_IncluiEExcluiUmPeriodoAquisitivo()
        Const Onde = "HIST_FERIAS_AQS WHERE hfaCodPessoa = 1 AND hFAInicPerAquisitivo = '2021-01-02'"
        Ambiente.NaTela(Of fFeriasHistPerAqs)(Function(m) m.mnuRLegHst_002,
            Sub(t)
                Dim r As New Respondedor
                r.Quando(Respondedor.Janela("Inclui Histórico de Período Aquisitivo"),
                         Sub(f)
                             Dim ed = DirectCast(f, fFeriasHistPerAqsEdita)
                             ed.txeData.Text = "02/01/2021" : ed.txeData1.Text = "01/01/2022"
                             Ambiente.Aperta(ed.CRTBAR1, "SALVA")
                         End Sub) _
                 .Quando(Respondedor.Mensagem("Exclusão"), Respondedor.Clica(""))
                t.CRMATR1.CR_SetPessoa(1)
                Ambiente.Aperta(t.CRTBAR1, "INCLUI")
                Assert.Equal(1, Conta(Onde & " AND hfaFimPerAquisitivo = '2022-01-01' AND hfaQtdeDiasDireito = 30 AND hfaCodEmpresa = '001'"))
                Ambiente.ClicaLinha(t.grCot, 0, "02/01/2021")
                Ambiente.Aperta(t.CRTBAR1, "EXCLUI")
                Assert.Equal(0, Conta(Onde))
                Assert.Equal(0, r.Pendentes)
            End Sub)
    End Sub

    <Fact>
    Public Sub Disciplinar_IncluiEExcluiUmaOcorrencia()
        Const Onde = "RGL_HISTORICO_DISCIPLINAR WHERE hdcCodPessoa = 1 AND hdcDataOcorrencia = '2025-03-10'"
        Ambiente.NaTela(Of f76HistoricoDisciplinar)(Function(m) m.mnuRLegHst_005,
            Sub(t)
                Dim r = New Respondedor().Quando(Respondedor.Mensagem("Confirmação"), Respondedor.Clica(""))
                t.CRMATR1.CR_SetPessoa(1)
                Ambiente.Aperta(t.CRTBAR1, "INCLUI")
                t.txeDataOcorrencia.Text = "10/03/2025" : t.txTipo.Text = "01" : t.txMotivo.Text = "01" : t.txObservacao.Text = "SAIU SEM AVISAR"
                Ambiente.Aperta(t.CRTBAR1, "SALVA")
                Assert.Equal(1, Conta(Onde & " AND hdcCodTipo = '01' AND hdcCodMotivo = '01' AND hdcObservacao = 'SAIU SEM AVISAR'"))
                Ambiente.ClicaLinha(t.grCot, 0, "10/03/2025")
                Ambiente.Aperta(t.CRTBAR1, "EXCLUI")
                Assert.Equal(0, Conta(Onde))
                Assert.Equal(0, r.Pendentes)
            End Sub)
    End Sub

End Class
