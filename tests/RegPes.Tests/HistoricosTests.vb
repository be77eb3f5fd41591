Imports System.Linq
Imports RegPes

''' <summary>Reg. Legais ▸ Históricos: each history's entry for a person, through its screen as the menu opens it.</summary>
Public Class HistoricosTests

    ''' <summary>How many rows the query counts.</summary>
    Private Shared Function Conta(ByVal sql As String) As Integer
        Return CInt(Ambiente.Valor("SELECT COUNT(*) FROM " & sql))
    End Function

    <Fact>
    Public Sub Lotacao_IncluiSemDataDeDocumentoEExclui()
        Const Onde = "HIST_LOTACAO WHERE hltCodPessoa = 1 AND hltDataEntrada = '2025-07-15'"
        Ambiente.NaTela(Of f76HistoricoLotacao)(Function(m) m.mnuRLegHst_003,
            Sub(t)
                Dim r = New Respondedor().Quando(Respondedor.Mensagem("Exclusão"), Respondedor.Clica(""))
                t.CRMATR1.CR_SetPessoa(1)
                Ambiente.Aperta(t.CRTBAR1, "INCLUI")
                ' The document's date is left as its empty mask.
                t.txeData.Text = "15/07/2025" : t.txCodLotacao.Text = "01"
                Ambiente.Aperta(t.CRTBAR1, "SALVA")
                Assert.Equal(1, Conta(Onde & " AND hltCodLotacao = '01' AND hltDataDocumento IS NULL AND hltCodEmpresa = '001' AND hltNroRegistro = 1"))
                Ambiente.ClicaLinha(t.grCot, 0, "15/07/2025")
                Ambiente.Aperta(t.CRTBAR1, "EXCLUI")
                Assert.Equal(0, Conta(Onde))
                Assert.Equal(0, r.Pendentes)
            End Sub)
    End Sub

    <Fact>
    Public Sub ConvocacoesTrabInterm_ImprimeAsDaPessoa()
        Dim arquivo = IO.Path.Combine(IO.Path.GetTempPath(), "rahcti.txt")
        IO.File.Delete(arquivo)
        Ambiente.NaTela(Of f77HistoricoConvTrabInterm)(Function(m) m.mnuRLegHst_010,
            Sub(t)
                t.CRMATR1.CR_SetPessoa(1)
                Ambiente.Aperta(t.CRTBAR1, "IMPRIME")
                Dim imp = Application.OpenForms.OfType(Of f77HistoricoConvTrabIntermImp)().Single()
                imp.txeDataInicio.Text = "01/01/2025" : imp.txeDataFinal.Text = "31/12/2025"
                Ambiente.Aperta(imp.CRTBAR1, "IMPRIME")
                VBLibrary.VB6Methods.Unload6(imp)
            End Sub)
        Dim texto = IO.File.ReadAllText(arquivo)
        IO.File.Delete(arquivo)
        Assert.Contains("{MATRICULA_EXTERNA.mteNroMatrExterno} = 1", texto)
        Assert.Contains("{RGL_HIST_CONV_INTERM.DataInicio} In Date(2025,1,1) To Date(2025,12,31)", texto)
    End Sub

End Class
