Imports System.Linq
Imports RegPes

''' <summary>Reg. Legais ▸ Históricos: each history's entry for a person, through its screen as the menu opens it.</summary>
Public Class HistoricosTests

    <Fact>
    Public Sub Movimentacao_IncluiEExcluiUmaMovimentacaoDaPessoa()
        ' Dates are typed as dd/MM/yyyy text but matched here as ISO literals, so 15/07/2025
        ' becomes '2025-07-15'. Keying on person and date lets one filter count the row as present
        ' (1) inside the flow and absent (0) after it.
        Const Onde = "HIST_MOVIMENTACAO WHERE hmvCodPessoa = 1 AND hmvDataMovimentacao = '2025-07-15'"
        ' IncluiEExclui takes the list form and its editor form as type arguments. The fill action
        ' types into the editor. The check action runs while the new row exists. The trailing 2
        ' and "15/07/2025" are a grid column and the text to find there, which is the same date
        ' typed below. "Exclusão" is the same kind of word other tests hand to Exclui.
        IncluiEExclui(Of fHstMov, fEdHstMov)(Function(m) m.mnuRLegHst_000, 1,
            Sub(ed)
                ' Only type and date are typed. Company 001 and register 1 in the check are never
                ' entered, so they come from person 1's registration.
                ed.txTipoMovimentacao.Text = "01" : ed.txeData.Text = "15/07/2025"
            End Sub,
            Sub() Assert.Equal(1, Conta(Onde & " AND hmvTipoMovimentacao = '01' AND hmvCodEmpresa = '001' AND hmvNroRegistro = 1")), 2, "15/07/2025", "Exclusão")
        ' Asserted after the helper returns, so the deletion is proved as well as the insert.
        Assert.Equal(0, Conta(Onde))
    End Sub

    <Fact>
    Public Sub Salarial_IncluiEExcluiUmaAlteracaoDeSalario()
        ' The same filter serves both the check inside the flow and the final zero count.
        Const Onde = "RGL_HISTORICO_SALARIAL WHERE CodPessoa = 1 AND DataAlteracao = '2025-07-15'"
        ' A reason of the reasons' register (HSTSALAR).
        Dim motivo = CStr(Ambiente.Valor("SELECT MIN(cadCodDetAssunto) FROM HSTSALAR") & "")
        ' A single type argument means the entry is typed on the list screen itself, with no
        ' separate editor form.
        IncluiEExclui(Of f77HistoricoSalarial)(Function(m) m.mnuRLegHst_001, 1,
            Sub(t)
                ' 3.300,00 uses a dot for thousands and a comma for decimals. The check expects
                ' ValorSalario = 3300, so the screen must parse it that way.
                t.txeData.Text = "15/07/2025" : t.txMotivo.Text = motivo : t.txCargo.Text = "01" : t.txSalario.Text = "3.300,00"
            End Sub,
            Sub() Assert.Equal(1, Conta(Onde & " AND ValorSalario = 3300 AND CodMotivo = '" & motivo & "' AND NroRegistro = 1")), 0, "15/07/2025", "Confirmação")
        Assert.Equal(0, Conta(Onde))
    End Sub

    <Fact>
    Public Sub Ferias_IncluiEExcluiUmPeriodoAquisitivo()
        ' Only the period start is in the key. Its end, the 30 days of right and the company are
        ' pinned by the check action.
        Const Onde = "HIST_FERIAS_AQS WHERE hfaCodPessoa = 1 AND hFAInicPerAquisitivo = '2021-01-02'"
        ' The entry is audited, as the edits are.
        Const Auditadas = "SIS_AUDITORIA WHERE Descricao LIKE 'Hist. F%rias/Inclui/Matr.: 1'"
        ' Counted first, because earlier runs may have left matching audit rows; the test needs
        ' exactly one more.
        Dim antes = Conta(Auditadas)
        IncluiEExclui(Of fFeriasHistPerAqs, fFeriasHistPerAqsEdita)(Function(m) m.mnuRLegHst_002, 1,
            Sub(ed)
                ' 02/01/2021 to 01/01/2022 is one year. The 30 days checked below are not typed,
                ' so the screen supplies them.
                ed.txeData.Text = "02/01/2021" : ed.txeData1.Text = "01/01/2022"
            End Sub,
            Sub() Assert.Equal(1, Conta(Onde & " AND hfaFimPerAquisitivo = '2022-01-01' AND hfaQtdeDiasDireito = 30 AND hfaCodEmpresa = '001'")), 0, "02/01/2021", "Exclusão")
        Assert.Equal(0, Conta(Onde))
        ' The % in the LIKE matches however the accented letter of Férias is stored. The pattern
        ' names Inclui, so only the insert's audit line is counted here.
        Assert.Equal(antes + 1, Conta(Auditadas))
    End Sub

    <Fact>
    Public Sub Ferias_FecharAFruicaoPelaJanelaNaoGrava()
        ' A leave of the seeded period, typed in full, then the editor closed by its window's close box: nothing is saved.
        Const Onde = "HIST_FERIAS_GOZO WHERE hfgCodPessoa = 1 AND hfgInicPerAquisitivo = '2020-01-02' AND hfgNroPeriodoGozo = 2"
        ' The Finally removes a period 2 if the closed editor saved one anyway, keeping the seeded
        ' period as other tests expect.
        Try
            NaTela(Of fFeriasHistPerAqs)(Function(m) m.mnuRLegHst_002,
                Sub(t)
                    ' Person 1 has a seeded period starting 02/01/2020, which ClicaLinha selects
                    ' by its text in column 0.
                    t.CRMATR1.CR_SetPessoa(1)
                    ClicaLinha(t.grCot, 0, "02/01/2020")
                    ' Both responders are registered before cmdComplem is clicked, because the
                    ' list of leaves and its editor open during that click and must be answered as
                    ' they appear.
                    Dim editor = New Respondedor().Quando(Function(f) TypeOf f Is fFeriasPeriodoGozoEdita,
                        Sub(f)
                            Dim ed = DirectCast(f, fFeriasPeriodoGozoEdita)
                            ed.txNroPeriodoGozo.Text = "2" : ed.txeInicUsoFruicao.Text = "01/06/2021" : ed.txeFimUsofruicao.Text = "10/06/2021"
                            ' Close() leaves through the window itself rather than a toolbar
                            ' button; that path is the one under test.
                            ed.txDiasGozados.Text = "10" : ed.Close()
                        End Sub)
                    Dim gozo = New Respondedor().Quando(Function(f) TypeOf f Is fFeriasPeriodoGozo,
                        Sub(f)
                            ' INCLUI opens the editor answered by the first responder, then SAI
                            ' closes the list so the click can return.
                            Aperta(Controle(f, "CRTBAR1"), "INCLUI") : Aperta(Controle(f, "CRTBAR1"), "SAI")
                        End Sub)
                    t.cmdComplem.PerformClick()
                    ' Pendentes counts responders not yet triggered. Zero for both proves the
                    ' windows really opened, so the zero count below is not just a click that did
                    ' nothing.
                    Assert.True(editor.Pendentes = 0 AndAlso gozo.Pendentes = 0, "Sem a janela dos períodos de fruição")
                End Sub)
            ' Checked after NaTela returns, once every window is closed.
            Assert.Equal(0, Conta(Onde))
        Finally
            ' Runs even if an assert fails, so a stray period 2 never reaches later tests.
            Limpa("DELETE FROM " & Onde)
        End Try
    End Sub

    <Fact>
    Public Sub Disciplinar_IncluiEExcluiUmaOcorrencia()
        Const Onde = "RGL_HISTORICO_DISCIPLINAR WHERE hdcCodPessoa = 1 AND hdcDataOcorrencia = '2025-03-10'"
        IncluiEExclui(Of f76HistoricoDisciplinar)(Function(m) m.mnuRLegHst_005, 1,
            Sub(t)
                ' The observation is checked exactly as typed, uppercase included.
                t.txeDataOcorrencia.Text = "10/03/2025" : t.txTipo.Text = "01" : t.txMotivo.Text = "01" : t.txObservacao.Text = "SAIU SEM AVISAR"
            End Sub,
            Sub() Assert.Equal(1, Conta(Onde & " AND hdcCodTipo = '01' AND hdcCodMotivo = '01' AND hdcObservacao = 'SAIU SEM AVISAR'")), 0, "10/03/2025", "Confirmação")
        Assert.Equal(0, Conta(Onde))
    End Sub

    <Fact>
    Public Sub CodigosGfip_IncluiEExcluiUmCodigo()
        Const Onde = "HIST_COD_GFIP WHERE hcgCodPessoa = 1 AND hcgDataCodigo = '2025-02-01'"
        IncluiEExclui(Of f76HistoricoCodGfip)(Function(m) m.mnuRLegHst_004, 1,
            Sub(t)
                ' txOcorrencia is filled but not checked; the check pins the category fields,
                ' company and register.
                t.txeData.Text = "01/02/2025" : t.txCategTrab.Text = "01" : t.txOcorrencia.Text = "00" : t.txESCodCateg.Text = "103"
            End Sub,
            Sub() Assert.Equal(1, Conta(Onde & " AND hcgCategTrab = '01' AND hcgESCodCateg = '103' AND hcgCodEmpresa = '001' AND hcgNroRegistro = 1")), 0, "01/02/2025", "Confirmação")
        Assert.Equal(0, Conta(Onde))
    End Sub

    <Fact>
    Public Sub Vistos_IncluiEExcluiUmVisto()
        Const Onde = "CST_ORC_HISTORICO WHERE ohsCodPessoa = 1 AND ohsVectoVisto = '2027-12-31'"
        IncluiEExclui(Of f76HistoricoVisto)(Function(m) m.mnuRLegHst_006, 1,
            Sub(t)
                ' opTpVisto(0) is the first option of its control array, and the check expects
                ' ohsTpVisto = 1, so the first option is stored as 1.
                t.txeVencto.Text = "31/12/2027" : t.txNroVisto.Text = "V999" : t.opTpVisto(0).Value = True
            End Sub,
            Sub() Assert.Equal(1, Conta(Onde & " AND ohsTpVisto = 1 AND ohsNroVisto = 'V999'")), 0, "31/12/2027", "Confirmação", "CST0034")
        Assert.Equal(0, Conta(Onde))
    End Sub

    <Fact>
    Public Sub Substituicao_LigaEDesligaOSubstituidoDaPessoa()
        ' Filtering on the admitted person only lets the test count her rows whatever the
        ' substituted person is.
        Const Onde = "HIST_SUBSTITUICAO WHERE CodPessoa = 4"
        ' MARIA (4) was admitted in place of PEDRO (3); Editar makes it JOSE (1) in her one row, which a second Incluir leaves as it is.
        Try
            NaTela(Of f76HistoricoSubstituicao)(Function(m) m.mnuRLegHst_007,
                Sub(t)
                    t.CRMATR1.CR_SetPessoa(4)
                    ' CRMATR2 picks the substituted person, and what it holds at SALVA is stored
                    ' as CodPessoaDemitido.
                    Aperta(t.CRTBAR1, "INCLUI") : t.CRMATR2.CR_SetPessoa(3) : Aperta(t.CRTBAR1, "SALVA")
                    Assert.Equal(1, Conta(Onde & " AND CodPessoaDemitido = 3"))
                    ' EDITA changes the same row from 3 to 1 instead of adding a row.
                    Aperta(t.CRTBAR1, "EDITA") : t.CRMATR2.CR_SetPessoa(1) : Aperta(t.CRTBAR1, "SALVA")
                    ' This second insert for person 4 must neither add a row nor overwrite.
                    ' Afterwards the count stays 1 and the substituted person stays 1, not 3.
                    Aperta(t.CRTBAR1, "INCLUI") : t.CRMATR2.CR_SetPessoa(3) : Aperta(t.CRTBAR1, "SALVA")
                    Assert.Equal(1, Conta(Onde)) : Assert.Equal(1, Conta(Onde & " AND CodPessoaDemitido = 1"))
                    ' CANCELA comes first so that Exclui starts from browse mode rather than from
                    ' the mode the second INCLUI opened.
                    Aperta(t.CRTBAR1, "CANCELA") : Exclui(t.CRTBAR1, "Confirmação")
                    Assert.Equal(0, Conta(Onde))
                End Sub, "CST0046")
        Finally
            ' Clears person 4's substitution even if an assert failed midway.
            Limpa("DELETE FROM " & Onde)
        End Try
    End Sub

    <Fact>
    Public Sub LicencaPremio_IncluiEExcluiUmPeriodo()
        ' Starts with a space and WHERE so it can follow either table name, as the asserts and the
        ' cleanup do.
        Const Onde = " WHERE hlgCodPessoa = 1 AND hlgInicPerAquisitivo = '2025-01-02'"
        ' Set inside the editor callback and asserted only after NaTela has returned.
        Dim compet As String = Nothing
        Try
            NaTela(Of f77LicPremioHistPerAqs)(Function(m) m.mnuRLegHst_008,
                Sub(t)
                    t.CRMATR1.CR_SetPessoa(1)
                    Edita(Of f77LicPremioHistPerAqsEdita)(t.CRTBAR1, "INCLUI",
                        Sub(ed)
                            ed.txeDtIniAqs.Text = "02/01/2025" : ed.txeDtFimAqs.Text = "01/01/2026"
                            ' The competence is typed as yyyy/MM and stored as the integer 202603
                            ' in lppCompetLP, as checked below.
                            ed.txeDtIniUsu.Text = "01/03/2026" : ed.txeCompetPagto.Text = "2026/03"
                            ' Verifica is the only action pressed; the two counts that follow show
                            ' it writes both the history row and the programme row.
                            ed.cmdVerifica.PerformClick()
                        End Sub)
                    ' One year of acquisition gives one period of 6 days, from 01/03/2026.
                    Assert.Equal(1, Conta("HIST_LIC_PREMIO_GOZO" & Onde & " AND hlgFimPerAquisitivo = '2026-01-01' AND hlgNroDias = 6 AND hlgInicUsofruicao = '2026-03-01'"))
                    Assert.Equal(1, Conta("LIC_PREMIO_PROGRAMACAO WHERE lppCodPessoa = 1 AND lppInicPerAquisitivo = '2025-01-02' AND lppCompetLP = 202603"))
                    ' Editar on the seeded period shows its programme; its leave moved to 01/04/2021 is saved in both tables.
                    ClicaLinha(t.grCot, 0, "02/01/2020")
                    Edita(Of f77LicPremioHistPerAqsEdita)(t.CRTBAR1, "EDITA",
                        Sub(ed)
                            ' FormattedText reads the masked value as shown, which is 2021/03 for
                            ' the seeded programme of competence 202103.
                            compet = ed.txeCompetPagto.FormattedText
                            ed.txeDtIniUsu.Text = "01/04/2021" : ed.cmdVerifica.PerformClick()
                        End Sub)
                    ' Excluir then deletes the leave of the row selected, not the one edited last.
                    ClicaLinha(t.grCot, 0, "02/01/2025") : Exclui(t.CRTBAR1, "Exclusão")
                End Sub, "CST0139")
            ' Excluir removed the new period from both tables, not only from the history.
            Assert.Equal(0, Conta("HIST_LIC_PREMIO_GOZO" & Onde))
            Assert.Equal(0, Conta("LIC_PREMIO_PROGRAMACAO WHERE lppCodPessoa = 1 AND lppInicPerAquisitivo = '2025-01-02'"))
            Assert.Equal("2021/03", compet)
            Assert.Equal(1, Conta("HIST_LIC_PREMIO_GOZO WHERE hlgCodPessoa = 1 AND hlgInicPerAquisitivo = '2020-01-02' AND hlgInicUsofruicao = '2021-04-01' AND hlgFimUsofruicao = '2021-04-06' AND hlgNroDias = 6"))
            Assert.Equal(1, Conta("LIC_PREMIO_PROGRAMACAO WHERE lppCodPessoa = 1 AND lppCompetLP = 202103 AND lppInicUsofruicao = '2021-04-01' AND lppFimUsofruicao = '2021-04-06'"))
        Finally
            ' Deletes the new period from both tables. It also puts the seeded leave back at
            ' 2021-03-01 to 2021-03-06 with company 001, undoing the edit.
            Limpa("DELETE FROM HIST_LIC_PREMIO_GOZO" & Onde, "DELETE FROM LIC_PREMIO_PROGRAMACAO WHERE lppCodPessoa = 1 AND lppInicPerAquisitivo = '2025-01-02'",
                  "UPDATE HIST_LIC_PREMIO_GOZO SET hlgInicUsofruicao = '2021-03-01', hlgFimUsofruicao = '2021-03-06' WHERE hlgCodPessoa = 1 AND hlgInicPerAquisitivo = '2020-01-02'",
                  "UPDATE LIC_PREMIO_PROGRAMACAO SET lppInicUsofruicao = '2021-03-01', lppFimUsofruicao = '2021-03-06', lppCodEmpresa = '001' WHERE lppCodPessoa = 1 AND lppCompetLP = 202103")
        End Try
    End Sub

    <Fact>
    Public Sub LicencaPremio_SeisMesesGravamUmPeriodo()
        Const Hist = "HIST_LIC_PREMIO_GOZO WHERE hlgCodPessoa = 1 AND hlgInicPerAquisitivo = '2025-01-02'"
        ' Uses the same period key as Hist, so the pair counts one period in both tables.
        Const Prog = "LIC_PREMIO_PROGRAMACAO WHERE lppCodPessoa = 1 AND lppInicPerAquisitivo = '2025-01-02'"
        ' Six months of acquisition give 3 days: one period, ending with them, in the history and in the programme;
        ' Editar, only verified, rebuilds it as it was.
        Try
            NaTela(Of f77LicPremioHistPerAqs)(Function(m) m.mnuRLegHst_008,
                Sub(t)
                    t.CRMATR1.CR_SetPessoa(1)
                    Edita(Of f77LicPremioHistPerAqsEdita)(t.CRTBAR1, "INCLUI",
                        Sub(ed)
                            ' 02/01/2025 to 01/07/2025 is half a year. Against the 6 days of a
                            ' full year in the previous test, the days scale with the period's
                            ' length.
                            ed.txeDtIniAqs.Text = "02/01/2025" : ed.txeDtFimAqs.Text = "01/07/2025"
                            ed.txeDtIniUsu.Text = "01/09/2025" : ed.txeCompetPagto.Text = "2025/09"
                            ed.cmdVerifica.PerformClick()
                        End Sub)
                    Assert.Equal(1, Conta(Hist & " AND hlgNroDias = 3 AND hlgFimPerAquisitivo = '2025-07-01'"))
                    Assert.Equal(1, Conta(Prog))
                    ClicaLinha(t.grCot, 0, "02/01/2025")
                    ' The counts stay at 1 afterwards, so verifying an unchanged period replaces
                    ' its rows rather than appending new ones.
                    Edita(Of f77LicPremioHistPerAqsEdita)(t.CRTBAR1, "EDITA", Sub(ed) ed.cmdVerifica.PerformClick())
                    Assert.Equal(1, Conta(Hist & " AND hlgNroDias = 3 AND hlgFimPerAquisitivo = '2025-07-01'"))
                    Assert.Equal(1, Conta(Prog))
                End Sub, "CST0139")
        Finally
            ' Removes the period from both tables even if an assert failed.
            Limpa("DELETE FROM " & Hist, "DELETE FROM " & Prog)
        End Try
    End Sub

    <Fact>
    Public Sub ContribuicaoSindical_MostraOsMesesEImprimeOsDaPessoa()
        ' Imprime runs the screen and returns the report text, which the two asserts at the end
        ' search.
        Dim texto = Ambiente.Imprime(Of fHstContSind)(Function(m) m.mnuRLegHst_009, "rahscs",
            Sub(t)
                t.CRMATR1.CR_SetPessoa(1)
                ' March 2025: 100,00 to union 01 (group 5 of module option 4/2).
                Assert.Contains("100,00", Enumerable.Range(0, t.grCot.Cols).Select(Function(c) Trim(t.grCot.TextMatrix(1, c))))
                Ambiente.Aperta(t.CRTBAR1, "IMPRIME")
                ' Single fails unless exactly one print window is open.
                Dim imp = Application.OpenForms.OfType(Of fHstContSindImp)().Single()
                imp.optOpc(2).Value = True
                ' The range 2025/01 to 2025/03 turns into fihDataCompet >= 202501 and <= 202503 in
                ' the text checked below.
                imp.txeCompet(0).Text = "2025/01" : imp.txeCompet(1).Text = "2025/03"
                Ambiente.Aperta(imp.CRTBAR1, "IMPRIME")
                ' Unloads the print window so no instance stays open for later tests.
                VBLibrary.VB6Methods.Unload6(imp)
            End Sub)
        Assert.Contains("{GRUPAMENTO_RUBRICA.grrCodGrupo} = 5 AND {FICHAFINANC_HEADER.fihDataCompet} >= 202501 AND {FICHAFINANC_HEADER.fihDataCompet} <= 202503", texto)
        ' The external registration 1 of person 1 limits the report to that person.
        Assert.Contains("{MATRICULA_EXTERNA.mteNroMatrExterno} = 1", texto)
    End Sub

    <Fact>
    Public Sub Multiambientes_IncluiEExcluiUmPeriodo()
        Const Onde = "HIST_MULT_AMB_TRAB WHERE CodPessoa = 1 AND HistDtInicio = '2025-01-01'"
        IncluiEExclui(Of f77HistoricoMultAmbTrab)(Function(m) m.mnuRLegHst_011, 1,
            Sub(t)
                t.txeDataInicio.Text = "01/01/2025" : t.txeDataFim.Text = "30/06/2025"
                ' Index 0 is the first element of each control array. Branch, GPS code and lotação
                ' typed there come back as NroFilial 1, CodGPS 1 and CodLotacao '01'.
                t.txNroFilial(0).Text = "1" : t.txcodGPS(0).Text = "1" : t.txCodLotac(0).Text = "01"
            End Sub,
            Sub() Assert.Equal(1, Conta(Onde & " AND HistDtFim = '2025-06-30' AND CodEmpresa = '001' AND NroFilial = 1 AND CodLotacao = '01' AND CodGPS = 1")), 4, "01/01/2025", "Exclusão")
        Assert.Equal(0, Conta(Onde))
    End Sub

    <Fact>
    Public Sub DescansoPJ_IncluiEExcluiUmDescanso()
        Const Onde = "HIST_PER_DESC_PJUR WHERE hdJCodPessoa = 2 AND hdJDataIniPA = '2022-01-02' AND hdJNroPeriodo = 2"
        ' The legal person 2: its period 2023-2024 had 15 days left; a rest of 5 days in the year before leaves 10 (15 - 5),
        ' and saved again with only its observation changed keeps them (Salvar wants its balance before it, 10 + 5, less its days).
        Dim tela As f77HistPerDescPJur = Nothing
        ' The row is found by the text "2" in column 2, the period number, since two periods share
        ' the same acquisition start.
        IncluiEExclui(Of f77HistPerDescPJur)(Function(m) m.mnuRLegHst_012, 2,
            Sub(t)
                ' tela keeps the screen for the check action, which receives no argument.
                tela = t : t.txeDataIniPA.Text = "02/01/2022" : t.txeDataFimPA.Text = "01/01/2023"
                t.txeDataIniPDesc.Text = "01/03/2022" : t.txeDataFimPDesc.Text = "05/03/2022"
            End Sub,
            Sub()
                ' hdJSaldo 10 is the 15 days left minus the 5 days from 01/03 to 05/03 inclusive.
                ' Lotação 01 is not typed, so the screen fills it.
                Assert.Equal(1, Conta(Onde & " AND hdJDataIniPDesc = '2022-03-01' AND hdJDataFimPDesc = '2022-03-05' AND hdJSaldo = 10 AND hdJCodLotacao = '01'"))
                ' Editing the same row right after the insert, inside the check, tests the
                ' recalculation while the row still exists.
                ClicaLinha(tela.grCot, 2, "2") : Aperta(tela.CRTBAR1, "EDITA")
                tela.txObservacao.Text = "REVISTO" : Aperta(tela.CRTBAR1, "SALVA")
                Assert.Equal(1, Conta(Onde & " AND hdJObservacao1 = 'REVISTO' AND hdJSaldo = 10"))
            End Sub, 2, "2", "Confirmação", "CST0203")
        Assert.Equal(0, Conta(Onde))
    End Sub

    <Fact>
    Public Sub DescansoPJ_EditaODescansoMaisRecente()
        Const Onde = "HIST_PER_DESC_PJUR WHERE hdJCodPessoa = 2 AND hdJDataIniPA = '2023-01-02' AND hdJNroPeriodo = 1"
        ' The seeded rest of 15 days, 15 left, saved again with only its observation changed: its balance before it is 15 + 15.
        Try
            NaTela(Of f77HistPerDescPJur)(Function(m) m.mnuRLegHst_012,
                Sub(t)
                    t.CRMATR1.CR_SetPessoa(2)
                    ' Period 1 of 02/01/2023 is the seeded rest, selected by its start date in
                    ' column 0.
                    ClicaLinha(t.grCot, 0, "02/01/2023") : Aperta(t.CRTBAR1, "EDITA")
                    t.txObservacao.Text = "REVISTO" : Aperta(t.CRTBAR1, "SALVA")
                    Assert.Equal(1, Conta(Onde & " AND hdJObservacao1 = 'REVISTO' AND hdJSaldo = 15"))
                End Sub, "CST0203")
        Finally
            ' Only the observation is reset; the seeded row itself stays.
            Limpa("UPDATE HIST_PER_DESC_PJUR SET hdJObservacao1 = '' WHERE hdJCodPessoa = 2 AND hdJDataIniPA = '2023-01-02'")
        End Try
    End Sub

    <Fact>
    Public Sub DescansoPJ_NumeroDePeriodoNaoNumericoNaoGrava()
        Const Onde = "HIST_PER_DESC_PJUR WHERE hdJCodPessoa = 2 AND hdJDataIniPA = '2022-01-02'"
        ' A letter typed as the period number: Salvar shows the error and saves nothing.
        Try
            NaTela(Of f77HistPerDescPJur)(Function(m) m.mnuRLegHst_012,
                Sub(t)
                    t.CRMATR1.CR_SetPessoa(2)
                    Aperta(t.CRTBAR1, "INCLUI")
                    ' Every other field is valid, so only the letter in txNroPeriodo can block the
                    ' save.
                    t.txeDataIniPA.Text = "02/01/2022" : t.txeDataFimPA.Text = "01/01/2023" : t.txNroPeriodo.Text = "A"
                    t.txeDataIniPDesc.Text = "01/03/2022" : t.txeDataFimPDesc.Text = "05/03/2022"
                    ' Registered before SALVA because the error box opens during it.
                    Dim erro = New Respondedor().Quando(Respondedor.Mensagem("Operação"), Respondedor.Clica(""))
                    Aperta(t.CRTBAR1, "SALVA")
                    Assert.True(erro.Pendentes = 0, "Sem o erro")
                    ' The filter has no period number, so no row for that acquisition start exists
                    ' at all.
                    Assert.Equal(0, Conta(Onde))
                    ' CANCELA leaves insert mode so the screen can close cleanly.
                    Aperta(t.CRTBAR1, "CANCELA")
                End Sub, "CST0203")
        Finally
            ' Deletes a row only if one slipped through despite the error.
            Limpa("DELETE FROM " & Onde)
        End Try
    End Sub

    <Fact>
    Public Sub Lotacao_IncluiSemDataDeDocumentoEExclui()
        Const Onde = "HIST_LOTACAO WHERE hltCodPessoa = 1 AND hltDataEntrada = '2025-07-15'"
        ' The document's date is left as its empty mask.
        IncluiEExclui(Of f76HistoricoLotacao)(Function(m) m.mnuRLegHst_003, 1,
            Sub(t)
                ' Only date and lotação are typed. The document date stays at its mask, and the
                ' check expects NULL rather than an empty or zero date.
                t.txeData.Text = "15/07/2025" : t.txCodLotacao.Text = "01"
            End Sub,
            Sub() Assert.Equal(1, Conta(Onde & " AND hltCodLotacao = '01' AND hltDataDocumento IS NULL AND hltCodEmpresa = '001' AND hltNroRegistro = 1")), 0, "15/07/2025", "Exclusão")
        Assert.Equal(0, Conta(Onde))
    End Sub

    <Fact>
    Public Sub Lotacao_InclusaoRecusadaNaoGravaAObservacao()
        ' CST0068 keeps the observation apart; an entry on the seeded row's date and lotação is refused, and so is its observation.
        Const Onde = "HIST_LOTACAO_COMPLEMENTO WHERE hltCodPessoa = 1"
        Try
            NaTela(Of f76HistoricoLotacao)(Function(m) m.mnuRLegHst_003,
                Sub(t)
                    t.CRMATR1.CR_SetPessoa(1)
                    Aperta(t.CRTBAR1, "INCLUI")
                    ' 02/01/2020 with lotação 01 is the seeded entry of person 1, so SALVA is
                    ' refused.
                    t.txeData.Text = "02/01/2020" : t.txCodLotacao.Text = "01" : t.txtObservacao.Text = "REPETIDA"
                    Aperta(t.CRTBAR1, "SALVA")
                End Sub, "CST0068")
            ' Filtered by person only, so any complement row for person 1 would mean the refused
            ' save still wrote the observation.
            Assert.Equal(0, Conta(Onde))
        Finally
            ' Removes any observation written despite the refusal.
            Limpa("DELETE FROM " & Onde)
        End Try
    End Sub

    <Fact>
    Public Sub ConvocacoesTrabInterm_ImprimeAsDaPessoa()
        Dim texto = Ambiente.Imprime(Of f77HistoricoConvTrabInterm)(Function(m) m.mnuRLegHst_010, "rahcti",
            Sub(t)
                t.CRMATR1.CR_SetPessoa(1)
                Ambiente.Aperta(t.CRTBAR1, "IMPRIME")
                Dim imp = Application.OpenForms.OfType(Of f77HistoricoConvTrabIntermImp)().Single()
                ' Dates typed as dd/MM/yyyy appear as Date(2025,1,1) To Date(2025,12,31) in the
                ' text checked at the end.
                imp.txeDataInicio.Text = "01/01/2025" : imp.txeDataFinal.Text = "31/12/2025"
                Ambiente.Aperta(imp.CRTBAR1, "IMPRIME")
                ' Unloads the print window so it does not stay open for later tests.
                VBLibrary.VB6Methods.Unload6(imp)
            End Sub)
        Assert.Contains("{MATRICULA_EXTERNA.mteNroMatrExterno} = 1", texto)
        Assert.Contains("{RGL_HIST_CONV_INTERM.DataInicio} In Date(2025,1,1) To Date(2025,12,31)", texto)
    End Sub

    <Fact>
    Public Sub ConvocacoesTrabInterm_IncluiEExcluiUmaConvocacao()
        Const Onde = "RGL_HIST_CONV_INTERM WHERE CodPessoa = 1 AND CodConv = 'C99'"
        IncluiEExclui(Of f77HistoricoConvTrabInterm)(Function(m) m.mnuRLegHst_010, 1,
            Sub(t)
                ' The code C99 is also the text the helper looks for in column 0 to find the row
                ' to delete.
                t.txCodConv.Text = "C99" : t.txeDataInicio.Text = "01/03/2025" : t.txeDataFim.Text = "31/03/2025"
            End Sub,
            Sub() Assert.Equal(1, Conta(Onde & " AND DataInicio = '2025-03-01' AND DataFinal = '2025-03-31' AND CodEmpresa = '001'")), 0, "C99", "Confirmação")
        ' Asserted after the helper returns, so the deletion is proved as well as the insert.
        Assert.Equal(0, Conta(Onde))
    End Sub
End Class
