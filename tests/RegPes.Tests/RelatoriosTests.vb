Imports System.Linq
Imports RegPes

''' <summary>Relatórios (Exportação included): each job through its screen as the menu opens it.</summary>
Public Class RelatoriosTests

    ''' <summary>Selects the items of a list box whose text begins with codigo, as a user ticks them.</summary>
    Private Shared Sub Marca(ByVal lista As Object, ByVal codigo As String)
        For i = 0 To lista.ListCount - 1
            If CStr(lista.List(i)).StartsWith(codigo) Then lista.Selected(i) = True
        Next
    End Sub

    ''' <summary>
    ''' The month typed reaches the report as the MesAniver parameter, and the ticked person type
    ''' reaches it as an "in" list on pesTipoPessoa.
    ''' </summary>
    <Fact>
    Public Sub Aniversariantes_ImprimeOMesEOTipoEscolhidos()
        Dim r = Imprime(Of fAniverImp)(Function(m) m.mnuRelOpc_000, "raaniv",
            Sub(t)
                t.txMes.Text = "5" : Marca(t.lstTpPes, "01")
                Ambiente.Aperta(t.CRTBAR1, "IMPRIME")
            End Sub)
        Assert.Contains("MesAniver= 5", r)
        Assert.Contains("{PESSOA_PESS.pesTipoPessoa} in ['01']", r)
    End Sub

    <Fact>
    Public Sub EmissaoDeDocumentos_ImprimeODocumentoDoColaboradorEscolhido()
        ' CR_SetPessoa picks the colaborador by code, and ListIndex 2 picks the third document in
        ' the list; only the person filter is asserted below.
        Dim r = Imprime(Of fEmissDocum)(Function(m) m.mnuRelOpc_001, "raedvi",
            Sub(t)
                t.CRMATR1.CR_SetPessoa(3) : t.lstDocumento.ListIndex = 2
                Ambiente.Aperta(t.CRTBAR1, "IMPRIME")
            End Sub)
        Assert.Contains("{MATRICULA_EXTERNA.mteCodPessoa} = 3", r)
    End Sub

    <Fact>
    Public Sub RelacaoDeEnderecos_ImprimeOTipoDePessoaEscolhido()
        ' No company is chosen here; the asserted mteCodEmpresa filter is the seed's company
        ' '001', while the ticked type "02" is what the test sets.
        Dim r = Imprime(Of f77RelacaoEnderecos)(Function(m) m.mnuRelOpc_003, "rarlen",
            Sub(t)
                Marca(t.lstTpPess, "02")
                Ambiente.Aperta(t.CRTBAR1, "IMPRIME")
            End Sub)
        Assert.Contains("{MATRICULA_EXTERNA.mteCodEmpresa} in ['001']", r)
        Assert.Contains("{PESSOA_PESS.pesTipoPessoa} in ['02']", r)
    End Sub

    <Fact>
    Public Sub EtiquetasDeCartaoPonto_ImprimeOColaboradorEODiaEscolhidos()
        Dim r = Imprime(Of fEtqCPonto)(Function(m) m.mnuRelOpc_004, "raetdj",
            Sub(t)
                ' Option 4 is the one that takes a single colaborador and a week day; the
                ' competência is typed year first with a slash, as the mask expects.
                t.mskCompetencia.Text = "2025/06" : t.optOpc(4).Value = True : t.CRMATR1.CR_SetPessoa(3) : t.txDiaSem.Text = "4"
                Ambiente.Aperta(t.CRTBAR1, "IMPRIME")
            End Sub)
        Assert.Contains("{MATRICULA_EXTERNA.mteCodPessoa} = 3", r)
        Assert.Contains("{RGL_HORARIO_DIA.DiaSemana} = 4", r)
    End Sub

    <Fact>
    Public Sub VencimentosDosContratos_ImprimeAFilialEACompetenciaEscolhidas()
        ' The competência is typed without a slash here, and only its month part is asserted, as
        ' MesComp= 6. The filial expected is the one listed at index 1, so the number in the
        ' formula comes from the screen's list, not from the index.
        Dim r = Imprime(Of fRelVcCtrImp)(Function(m) m.mnuRelOpc_005, "rarlvc",
            Sub(t)
                t.txeCompet.Text = "202506" : Marca(t.lstTpPes, "01") : t.cbFilial.ListIndex = 1
                Ambiente.Aperta(t.CRTBAR1, "IMPRIME")
            End Sub)
        Assert.Contains("{MATRICULA_EXTERNA.mteNroFilial} = 2", r)
        Assert.Contains("MesComp= 6", r)
    End Sub

    <Fact>
    Public Sub PerfilEstatistico_ImprimeAFilialEADataEscolhidas()
        Dim r = Imprime(Of f76RelPerfilEstatistico)(Function(m) m.mnuRelOpc_007, "rapfes",
            Sub(t)
                ' Day-first text "30/06/2025" must come out as Date(2025,6,30). Clearing the
                ' second chkDist box is what makes PorFaixaEtaria = 0 in the formula.
                t.txeDataRef.Text = "30/06/2025" : t.cbFilial.ListIndex = 2 : t.chkDist(1).Value = 0
                Ambiente.Aperta(t.CRTBAR1, "IMPRIME")
            End Sub)
        Assert.Contains("{MATRICULA_EXTERNA.mteNroFilial} = 2", r)
        Assert.Contains("DataReferencia = Date(2025,6,30)", r)
        Assert.Contains("PorFaixaEtaria = 0", r)
    End Sub

    ''' <summary>The three charts of Gráficos: the period and grouping chosen reach the chart's report.</summary>
    Private Shared Sub Grafico(Of T As fGrafico)(ByVal item As Func(Of MDIRegPes, VBLibrary.VB6Menu), ByVal relatorio As String)
        ' Shared by the three chart tests; T only needs the fields fGrafico declares, so one body
        ' drives each of the charts.
        Dim r = Imprime(Of T)(item, relatorio,
            Sub(g)
                ' Both dates are day-first: "01/02/2025" is the first of February, so the range
                ' below reads Date(2025,2,1) To Date(2025,3,31). Option 1 of the grouping picks
                ' the lotação field asserted after.
                g.txeDataInicio.Text = "01/02/2025" : g.txeDataFinal.Text = "31/03/2025" : g.optAgrup(1).Value = True
                Ambiente.Aperta(g.CRTBAR1, "IMPRIME")
            End Sub)
        Assert.Contains(" In Date(2025,2,1) To Date(2025,3,31)", r)
        Assert.Contains("Agrupamento = {PESSOA_FUNC.pfuCodLotacao}", r)
    End Sub

    <Fact>
    Public Sub GraficoDeAfastamentos_ImprimeOPeriodoEscolhido()
        ' Each chart test only names the form, its menu item and the report expected; the checks
        ' live in Grafico.
        Grafico(Of f76GrafAfastamento)(Function(m) m.mnuRelGrafOpc_000, "ragraf")
    End Sub

    <Fact>
    Public Sub GraficoDeMovimentacao_ImprimeOPeriodoEscolhido()
        Grafico(Of f76GrafMovimento)(Function(m) m.mnuRelGrafOpc_001, "ragrmv")
    End Sub

    <Fact>
    Public Sub GraficoDeAbsenteismo_ImprimeOPeriodoEscolhido()
        Grafico(Of f77GrafAbsenteismo)(Function(m) m.mnuRelGrafOpc_002, "ragrab")
    End Sub

    <Fact>
    Public Sub Especiais_ImprimeORelatorioEscolhidoDaPastaEspeciais()
        ' The Especiais folder sits under the temp dir, and the dialog lists the .rpt files it
        ' finds there. An empty file is enough for the report to be listed and chosen, and the
        ' assert expects its full path.
        Dim pasta = IO.Path.Combine(IO.Path.GetTempPath(), "regpes-tests", "Relatorios", "Especiais")
        IO.Directory.CreateDirectory(pasta)
        Dim rpt = IO.Path.Combine(pasta, "rateste.rpt")
        IO.File.WriteAllText(rpt, "")
        Try
            Dim r = Imprime(Of f77DlgRelatEspecial)(Function(m) m.mnuRelOpc_020, "rateste",
                Sub(t)
                    ' Index 0 assumes rateste.rpt is the first entry listed in that folder; any
                    ' other .rpt file placed there could shift it.
                    t.lstRelat.ListIndex = 0 : t.cbFilial.ListIndex = 2
                    Ambiente.Aperta(t.CRTBAR1, "IMPRIME")
                End Sub)
            Assert.Contains("Relatório: " & rpt, r)
            Assert.Contains("{MATRICULA_EXTERNA.mteNroFilial} = 2", r)
        Finally
            ' Deleting in Finally keeps the file from being listed in later runs even when an
            ' assert fails.
            IO.File.Delete(rpt)
        End Try
    End Sub

    <Fact>
    Public Sub RelacaoDeColaboradores_ImprimeAListaEACompetenciaEscolhidas()
        Dim r = Imprime(Of f77RelacaoColaboradores)(Function(m) m.mnuRelOpc_002, "rarldf",
            Sub(t)
                t.opRel(2).Value = True : t.TxeCompetDef.Text = "2025/06" : Marca(t.lstTpPess, "01")
                Ambiente.Aperta(t.CRTBAR1, "IMPRIME")
            End Sub)
        Assert.Contains("Competencia= 202506", r)
        Assert.Contains("{PESSOA_PESS.pesTipoPessoa} in ['01']", r)
    End Sub

    <Fact>
    Public Sub SalariosDeContribuicao_ImprimeOColaboradorEscolhido()
        ' The session is opened first because this screen writes rows to REL_SAL_CONTRIB before
        ' the report is printed, and the check inside the callback queries that table while the
        ' screen is still open.
        Ambiente.AbreSessao()
        Try
            Dim r = Imprime(Of fRelSalCtbrImp)(Function(m) m.mnuRelOpc_006, "rarlsc",
                Sub(t)
                    t.CRMATR1.CR_SetPessoa(1) : t.txeCompet.Text = "2024/12" : t.txeDtDoc.Text = "10/01/2025"
                    Ambiente.Aperta(t.CRTBAR1, "IMPRIME")
                    ' The report reads the salaries the screen wrote to its work table.
                    Assert.True(CInt(Ambiente.Valor("SELECT COUNT(*) FROM REL_SAL_CONTRIB WHERE rscCodPessoa = 1")) > 0)
                End Sub)
            Assert.Contains("{MATRICULA_EXTERNA.mteCodPessoa} = 1", r)
        Finally
            ' Removes the work rows for person 1 whatever the outcome, so the count checks in this
            ' and the next test see only what their own run wrote.
            Ambiente.Limpa("DELETE FROM REL_SAL_CONTRIB WHERE rscCodPessoa = 1")
        End Try
    End Sub

    ''' <summary>Relação dos Salários de Contribuição: a salary change dated early in the period's first month is listed.</summary>
    <Fact>
    Public Sub SalariosDeContribuicao_ListaAAlteracaoDoPrimeiroMes()
        ' Same session and cleanup pattern as the previous test, but this one checks a single
        ' work-table row instead of the report text.
        Ambiente.AbreSessao()
        Try
            Imprime(Of fRelSalCtbrImp)(Function(m) m.mnuRelOpc_006, "rarlsc",
                Sub(t)
                    ' Seven months up to 2024/12 start in June 2024, the month of the seed's change of 01/06/2024.
                    t.CRMATR1.CR_SetPessoa(1) : t.txeCompet.Text = "2024/12" : t.opOpcSal(3).Value = True : t.txNroMeses.Text = "7" : t.txeDtDoc.Text = "10/01/2025"
                    Ambiente.Aperta(t.CRTBAR1, "IMPRIME")
                    ' Exactly one row must match: page 1, part 2, the month 2024-06-01 and the
                    ' seed's salary 3000. Zero or a duplicate both fail the test.
                    Assert.Equal(1, Ambiente.Conta("REL_SAL_CONTRIB WHERE rscCodPessoa = 1 AND rscPagina = 1 AND rscParte = 2 AND rscDtCompet = '2024-06-01' AND rscSalario_2 = 3000"))
                End Sub)
        Finally
            Ambiente.Limpa("DELETE FROM REL_SAL_CONTRIB WHERE rscCodPessoa = 1")
        End Try
    End Sub

    <Fact>
    Public Sub MovimentacaoDePessoal_ImprimeOsDesligadosDoPeriodo()
        ' Option 1 is the list of those who left, so the period typed bounds PFFDTRESCISAO on both
        ' ends, each as CDate of a Date().
        Dim r = Imprime(Of f77MovimPessoalNew)(Function(m) m.mnuRelOpc_008, "rademi_o",
            Sub(t)
                t.optRel(1).Value = True : t.mskDataIni(0).Text = "01/01/2025" : t.mskDataFim(0).Text = "30/06/2025"
                Ambiente.Aperta(t.CRTBAR1, "IMPRIME")
            End Sub)
        Assert.Contains("{PESSOA_FIS_FUNC.PFFDTRESCISAO} >= CDate('' & Date(2025,1,1))", r)
        Assert.Contains("{PESSOA_FIS_FUNC.PFFDTRESCISAO} <= CDate('' & Date(2025,6,30))", r)
    End Sub

    ''' <summary>Licença Prêmio, Imprimir: with the lotação setting per company (the seed's '001') the items read
    ''' "001 - 02 ... - PRODUCAO"; the lotação ticked, not the company, reaches the formula.</summary>
    <Fact>
    Public Sub LicencaPremio_ImprimeALotacaoEscolhida()
        Dim r = Imprime(Of f77LicPremioHistPerAqs)(Function(m) m.mnuRLegHst_008, "rahslp",
            Sub(t)
                ' Imprime on this screen does not print; it opens a second form,
                ' f77LicPremioHistImp, where the lotação is chosen and printed.
                Ambiente.Aperta(t.CRTBAR1, "IMPRIME")
                ' Single() demands exactly one such form among the open ones, so a copy left open
                ' by an earlier run would fail the test here.
                Dim imp = Application.OpenForms.OfType(Of f77LicPremioHistImp)().Single()
                ' The trailing space keeps the prefix from also ticking a lotação such as "001 -
                ' 020"; Marca matches by StartsWith.
                Marca(imp.lstLotac, "001 - 02 ")
                Ambiente.Aperta(imp.CRTBAR1, "IMPRIME")
                ' Unloading the second form before the callback ends keeps it from lingering among
                ' the open forms.
                VBLibrary.VB6Methods.Unload6(imp)
            End Sub)
        Assert.Contains("{PESSOA_FUNC.pfuCodLotacao} in ['02']", r)
    End Sub

    ''' <summary>Baixadas ▸ Relatórios, Programação with "Data Direito a partir de": the start date bounds InicDireito.</summary>
    <Fact>
    Public Sub Baixadas_ImprimeODireitoAPartirDaData()
        Dim r = Imprime(Of f77BaixadaRelatorio)(Function(m) m.mnuCadOpcBxd_004, "rabxdp",
            Sub(t)
                ' Report option 1 with interval option 3 is the "Data Direito a partir de" case:
                ' only a start date is typed, and it becomes a lower bound on InicDireito.
                t.optRel(1).Value = True : t.optInterv(3).Value = True : t.mskDataIni.Text = "01/01/2025"
                Ambiente.Aperta(t.CRTBAR1, "IMPRIME")
            End Sub)
        Assert.Contains("{BXD_BAIXADA_DET.InicDireito} >= CDate(2025,1,1)", r)
    End Sub

    ''' <summary>Deficiência, Exporta para Arquivo: the report goes to the file picked in Salva como.</summary>
    <Fact>
    Public Sub MovimentacaoDePessoal_ExportaADeficienciaParaOArquivoEscolhido()
        ' Deleting the file first makes sure the text read at the end was written by this run.
        Dim arq = IO.Path.Combine(IO.Path.GetTempPath(), "regpes-deficiencia.txt")
        IO.File.Delete(arq)
        Ambiente.NaTela(Of f77MovimPessoalNew)(Function(m) m.mnuRelOpc_008,
            Sub(t)
                t.optRel(9).Value = True : t.mskDataIni(0).Text = "01/01/2025" : t.mskDataFim(0).Text = "30/06/2025"
                ' Ticking the export box changes the destination, so Imprime raises a Salva como
                ' dialog instead of printing.
                t.chkOpcaoRel(1).Value = 1
                ' The responder is set up before Imprime is pressed, because the dialog appears
                ' during that call. It finds the name combo by its default text
                ' "RDeficiencia.txt", puts in the temp path and accepts.
                Dim r = New Respondedor().Quando(Respondedor.Janela("Salva como"),
                    Sub(f)
                        Todos(f).OfType(Of ComboBox)().First(Function(c) c.Text = "RDeficiencia.txt").Text = arq
                        DirectCast(f.AcceptButton, Button).PerformClick()
                    End Sub)
                Ambiente.Aperta(t.CRTBAR1, "IMPRIME")
                ' Zero pending handlers proves the Salva como dialog did appear and was answered.
                Assert.Equal(0, r.Pendentes)
            End Sub)
        Assert.Contains("Destino: crEDTDiskFile", IO.File.ReadAllText(arq))
        IO.File.Delete(arq)
    End Sub

    <Fact>
    Public Sub ConsistenciaVinculos_ImprimeAFilialEscolhida()
        Dim r = Imprime(Of f77ConsistenciaVinculos)(Function(m) m.mnuRelOpc_009, "racsmo",
            Sub(t)
                ' The filial at index 1 is expected as mteNroFilial = 2, and ticking
                ' chkInconsistencias is what yields SoInconsistencias= 1.
                t.opRel(1).Value = True : t.optOpc(1).Value = True : t.cbFilial.ListIndex = 1 : Marca(t.lstTpPes, "01")
                t.chkInconsistencias.Value = 1
                Ambiente.Aperta(t.CRTBAR1, "IMPRIME")
            End Sub)
        Assert.Contains("{MATRICULA_EXTERNA.mteNroFilial} = 2", r)
        Assert.Contains("SoInconsistencias= 1", r)
    End Sub

    <Fact>
    Public Sub FichaDeSalarioMaternidade_ImprimeAColaboradoraEscolhida()
        Dim r = Imprime(Of f77RelSalMat)(Function(m) m.mnuRelOpc_010, "rafism",
            Sub(t)
                ' No one ticked: Imprimir opens the Colaboradoras tab, which lists (and ticks) those on maternity leave: MARIA.
                t.mskDataIni(0).Text = "01/01/2024" : t.mskDataFim(0).Text = "31/12/2025"
                ' The colaboradora ticked on the Colaboradoras tab reaches the report as code 4,
                ' and the start of the period bounds hafDataInicioAfast.
                Ambiente.Aperta(t.CRTBAR1, "IMPRIME")
            End Sub)
        Assert.Contains("{HIST_AFASTAMENTO.hafCodPessoa} in [4]", r)
        Assert.Contains("{HIST_AFASTAMENTO.hafDataInicioAfast} >= CDate (2024,1,1)", r)
    End Sub

    <Fact>
    Public Sub FichaDeAnotacoesCTPS_ImprimeOColaboradorEscolhido()
        Dim r = Imprime(Of f77FichaAnotacaoCTPS)(Function(m) m.mnuRelOpc_016, "rafaac",
            Sub(t)
                t.CRMATR1.CR_SetPessoa(1)
                Dim pl As New Respondedor
                ' The handler is registered before cmdPLst(0) is clicked, since that click opens
                ' Grupos de Rubricas and waits until the dialog is accepted.
                pl.Quando(Respondedor.Janela("Grupos de Rubricas"), Sub(f) DirectCast(f.AcceptButton, Button).PerformClick())
                t.cmdPLst(0).PerformClick()
                Ambiente.Aperta(t.CRTBAR1, "IMPRIME")
            End Sub)
        Assert.Contains("{MATRICULA_EXTERNA.mteCodPessoa} = 1", r)
    End Sub

    <Fact>
    Public Sub MobilityBranch_FiltraAFilialEscolhida()
        ' Every leftover racmob*.txt in the temp dir is removed, so the Single() below finds only
        ' the file this run wrote.
        For Each f In IO.Directory.GetFiles(IO.Path.GetTempPath(), "racmob*.txt") : IO.File.Delete(f) : Next
        Ambiente.NaTela(Of f77MobilityBranch)(Function(m) m.mnuRelOpc_018,
            Sub(t)
                t.cbFilial.SelectedIndex = 1
                ' This screen is driven through CR_ClicaBotao with the Imprime enum, not through
                ' Ambiente.Aperta with a caption.
                t.CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crTBImprime)
            End Sub)
        Dim arq = IO.Directory.GetFiles(IO.Path.GetTempPath(), "racmob*.txt").Single()
        ' On this screen SelectedIndex 1 yields filial 1 in the formula.
        Assert.Contains("{MATRICULA_EXTERNA.mteNroFilial} = 1", IO.File.ReadAllText(arq))
    End Sub

    ''' <summary>Mobility with only the start date (the end left empty, as the checks allow): printed from that date on.</summary>
    <Fact>
    Public Sub MobilityBranch_SoADataInicialImprimeAPartirDela()
        ' Same cleanup as above; here only the start date is set and the end is left empty.
        For Each f In IO.Directory.GetFiles(IO.Path.GetTempPath(), "racmob*.txt") : IO.File.Delete(f) : Next
        Ambiente.NaTela(Of f77MobilityBranch)(Function(m) m.mnuRelOpc_018,
            Sub(t)
                t.txeDtDoc.Text = "01/01/2025"
                t.CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crTBImprime)
            End Sub)
        Dim arq = IO.Directory.GetFiles(IO.Path.GetTempPath(), "racmob*.txt").Single()
        Assert.Contains("{PESSOA_FISICA.PFIMOBILITYINICIO} >= Date(2025,1,1)", IO.File.ReadAllText(arq))
    End Sub

    ''' <summary>Exports from the screen the menu item opens: moves the fields whose name holds campo to the chosen
    ''' list (after antes, when given, has set the screen), presses Exporta Dados, answers the Save dialog with a file in
    ''' the temp dir; returns the file's lines.</summary>
    Private Shared Function Exporta(Of T As Form)(ByVal item As Func(Of MDIRegPes, VBLibrary.VB6Menu), ByVal campo As String, Optional ByVal antes As Action(Of Object) = Nothing) As String()
        ' One fixed file name serves every export test; deleting it first means the Exists check
        ' below fails when nothing was exported.
        Dim arq = IO.Path.Combine(IO.Path.GetTempPath(), "regpes-exporta.csv")
        IO.File.Delete(arq)
        Ambiente.NaTela(Of T)(item,
            Sub(x)
                Dim tela As Object = x
                If antes IsNot Nothing Then antes(tela)
                ' Every item's Selected flag is overwritten by the match result, so items that
                ' don't match are cleared. The match is by substring, so "Nome" picks each field
                ' whose label holds it anywhere.
                For i = 0 To tela.lstCampos(0).ListCount - 1
                    tela.lstCampos(0).Selected(i) = CStr(tela.lstCampos(0).List(i)).Contains(campo)
                Next
                ' Moves the items selected in list 0 to the chosen list; only those fields reach
                ' the file.
                tela.cmdAdicionaOuRemove(0).PerformClick()
                Dim r As New Respondedor
                ' Handlers go in before cmdGera is clicked. The Save dialog's name combo is found
                ' by its default text, which is "Colaboradores" or "Dependentes" depending on the
                ' screen.
                r.Quando(Respondedor.Janela("Selecione Arquivo Destino"),
                    Sub(f)
                        Dim nome = Todos(f).OfType(Of ComboBox)().First(Function(c) c.Text = "Colaboradores" OrElse c.Text = "Dependentes")
                        nome.Text = arq
                        DirectCast(f.AcceptButton, Button).PerformClick()
                    End Sub)
                ' A message titled AVISO is answered No, so the export can run on to the end of
                ' cmdGera.
                r.Quando(Respondedor.Mensagem("AVISO"), AddressOf Respondedor.Nao)
                tela.cmdGera.PerformClick()
            End Sub)
        Assert.True(IO.File.Exists(arq), "Sem arquivo exportado")
        Return IO.File.ReadAllLines(arq)
    End Function

    Private Shared Function Todos(ByVal c As Control) As IEnumerable(Of Control)
        ' Walks the tree depth-first, yielding each control before its own children; c itself is
        ' left out, and a control with no children adds nothing.
        Return c.Controls.Cast(Of Control)().SelectMany(Function(x) {x}.Concat(Todos(x)))
    End Function

    <Fact>
    Public Sub ExportacaoColaboradores_GravaOsColaboradoresNoArquivo()
        Dim linhas = Exporta(Of f77ExpColaboradores)(Function(m) m.mnuRelExpOpc_000, "Nome")
        Assert.Contains("Nome", linhas(0))
        Assert.Contains(linhas, Function(l) l.Contains("JOSE DA SILVA"))
    End Sub

    <Fact>
    Public Sub ExportacaoColaboradores_OrdemAlternativaOfereceEExportaOsCamposPelaOrdemReal()
        Dim linhas = Exporta(Of f77ExpColaboradores)(Function(m) m.mnuRelExpOpc_000, "Nome",
            Sub(t)
                ' Checking Ordem Alternativa reorders lstCampos(0) at once; the check runs inside
                ' the callback, before the fields are moved and exported.
                t.chkOrdemAlternativa.Value = VBLibrary.VBRUN.CheckBoxConstants.vbChecked
                ' Cód. Filial, built seventh, is offered third, before Matricula (third built, fifth in this order).
                Assert.Equal({"001 - Cód. Empresa", "002 - Nome Empresa", "003 - Cód. Filial", "004 - Nome Filial", "005 - Matricula"},
                             Enumerable.Range(0, 5).Select(Function(i) CStr(t.lstCampos(0).List(i))))
            End Sub)
        ' The full name (built after the parents' names) comes out before them, its value under its own column.
        Assert.Equal("Nome Empresa;Nome Filial;Nome Completo do Colaborador;Nome Reduzido do Colaborador;Nome Mãe;Nome Pai;Nome do Supervisor;Nome Sindicato Categoria Prof.;Nome Empresa;Nome Fantasia", linhas(0))
        ' Values follow the header order: the mother's name comes after the short name, and the
        ' father's column is empty for this seed.
        Assert.StartsWith("EMPRESA MODELO LTDA;MATRIZ;JOSE DA SILVA;JOSE;MARIA DA SILVA;;", linhas(1))
    End Sub

    <Fact>
    Public Sub ExportacaoDependentes_GravaOsDependentesNoArquivo()
        ' Same flow through the dependents screen; its Save dialog defaults to "Dependentes".
        Dim linhas = Exporta(Of f77ExpDependentes)(Function(m) m.mnuRelExpOpc_001, "Nome")
        Assert.Contains("Nome", linhas(0))
        Assert.Contains(linhas, Function(l) l.Contains("ANA DA SILVA"))
    End Sub

    ''' <summary>Relação dos Salários de Contribuição: the required competência is on top, not under the frame Shape2.</summary>
    <Fact>
    Public Sub RelacaoSalariosContribuicao_CompetenciaVisivel()
        Ambiente.NaTela(Of fRelSalCtbrImp)(Function(m) m.mnuRelOpc_006,
            Sub(f)
                Dim b = f.txeCompet.Bounds
                ' GetChildAtPoint returns the topmost child at the field's centre (integer halves
                ' of its size). Any control drawn over txeCompet there would be returned instead,
                ' and Assert.Same would fail.
                Assert.Same(f.txeCompet, f.GetChildAtPoint(New Drawing.Point(b.X + b.Width \ 2, b.Y + b.Height \ 2)))
            End Sub)
    End Sub
End Class
