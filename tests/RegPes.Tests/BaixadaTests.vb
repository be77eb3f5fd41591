Imports System.Linq
Imports RegPes

''' <summary>Cadastros ▸ Controle de Baixada: each job through its screen as the menu opens it.</summary>
Public Class BaixadaTests

    ''' <summary>The folder the import tests write their files in (lower case: the screens upper-case it).</summary>
    Private Shared ReadOnly Pasta As String = IO.Path.Combine(IO.Path.GetTempPath(), "regpes-tests", "baixada") & IO.Path.DirectorySeparatorChar

    ''' <summary>Answers the file dialog of cmdBusca (title) with the file, as a user types its name and presses Open/Save.</summary>
    Private Shared Function Escolhe(ByVal arquivo As String) As Action(Of Form)
        Return Sub(f)
                   Todos(f).OfType(Of ComboBox)().First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = arquivo
                   DirectCast(f.AcceptButton, Button).PerformClick()
               End Sub
    End Function

    Private Shared Function Todos(ByVal c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control)().SelectMany(Function(x) {x}.Concat(Todos(x)))
    End Function

    ''' <summary>JOSE's seed rows (BXD_BAIXADA and his executed trip), which the tests put back.</summary>
    Private Const BaixadaDeJose = "INSERT INTO BXD_BAIXADA (CodPessoa, Baixadas, DiasUteis, DtInicBenef, DtInicDireito, Intervalo, TpBenef, Valor) VALUES (1, 1, 5, '2024-01-02', '2024-04-01', 90, '1', 250)"
    Private Const ViagemDeJose = "INSERT INTO BXD_BAIXADA_DET (CodPessoa, Compet, InicDireito, DtCadastro, DtViagem, DtRetorno, DtFolga, DtCompensacao, DtDireitoProx, DiasUteis, Status, Valor)" &
        " VALUES (1, 202404, '2024-04-01', '2024-03-25', '2024-04-01', '2024-04-08', '2024-04-01', '2024-04-08', '2024-06-30', 5, 1, 250)"

    ''' <summary>Baixadas, JOSE chosen: INCLUI, and his benefit typed in (from 02/01/2024, every 90 days, right from 01/04/2024).</summary>
    Private Shared Sub IncluiBaixadaDeJose(ByVal t As f77Baixada)
        t.CRMATR1.CR_SetPessoa(1)
        Ambiente.Aperta(t.CRTBAR1, "INCLUI")
        t.MskInicBenef.Text = "02/01/2024" : t.TxIntervalo.Text = "90" : t.MskDireito.Text = "01/04/2024"
        t.TxCodBenef.Text = "1" : t.TxDiasUteis.Text = "5" : t.TxValor.Text = "100"
    End Sub

    ''' <summary>Baixadas of JOSE (his seed rows taken away first): INCLUI and SALVA, then a trip INCLUI'd and saved in the
    ''' Programação Individual SALVA opens, where Cancelar after typing saves nothing; EDITA, Verifica takes the value
    ''' of his city (SAO PAULO, 250), SALVA; the Programação Individual that SALVA opens, its trip now executed, offers
    ''' Incluir but not Editar; MARIA's programmed trip, picked next, opens for editing; closing it asks nothing.
    ''' (EXCLUI is refused by the screen's own check on BXD_BAIXADA itself, first-commit code left as it is, so SQL
    ''' puts the seed rows back.)</summary>
    <Fact>
    Public Sub Baixadas_IncluiEEditaComOValorDaCidade()
        Const Onde = "BXD_BAIXADA WHERE CodPessoa = 1"
        Ambiente.Limpa("DELETE FROM " & Onde, "DELETE FROM BXD_BAIXADA_DET WHERE CodPessoa = 1")
        Try
            Ambiente.NaTela(Of f77Baixada)(Function(m) m.mnuCadOpcBxd_000,
                Sub(t)
                    IncluiBaixadaDeJose(t)
                    Ambiente.Aperta(t.CRTBAR1, "SALVA")
                    ' SALVA shows the saved row again and opens the Programação Individual, where a trip typed in turns
                    ' Salvar on and is saved, with its history row.
                    Dim d = Application.OpenForms.OfType(Of f77BaixadaDet)().Single()
                    Ambiente.Aperta(d.CRTBAR1, "INCLUI")
                    d.MskDtCadastro.Text = "25/04/2024" : d.MskDtViagem.Text = "02/05/2024" : d.MskDtRetorno.Text = "09/05/2024" : d.TxValor2.Text = "250"
                    Ambiente.Aperta(d.CRTBAR1, "SALVA")
                    ' On the programmed trip, Cancelar after typing puts the stored trip back and saves nothing.
                    Dim edicoes = Conta("SIS_AUDITORIA WHERE Descricao LIKE 'Cad. Baixada/Edita%'")
                    d.TxObs.Text = "X"
                    Ambiente.Aperta(d.CRTBAR1, "CANCELA")
                    Assert.Equal(edicoes, Conta("SIS_AUDITORIA WHERE Descricao LIKE 'Cad. Baixada/Edita%'"))
                    VBLibrary.VB6Methods.Unload6(d)
                    Assert.Equal(1, Conta("BXD_BAIXADA_DET WHERE CodPessoa = 1 AND Status = 0 AND DATE(DtViagem) = '2024-05-02' AND DATE(DtRetorno) = '2024-05-09'"))
                    Assert.Equal(1, Conta("BXD_HIST_BAIXADA WHERE CodPessoa = 1 AND DATE(DtInicDir) = '2024-04-01' AND DATE(DtViagem) = '2024-05-02'"))
                    Assert.Equal(1, Conta(Onde & " AND Valor = 100 AND Intervalo = 90 AND TpBenef = '1' AND DATE(DtInicBenef) = '2024-01-02'"))
                    Ambiente.Aperta(t.CRTBAR1, "EDITA")
                    t.TxIntervalo.Text = "60" : t.TxValor.Text = ""
                    t.CmdVerifica.PerformClick()
                    Assert.Equal("250,00", t.TxValor.Text)
                    Ambiente.Executa("UPDATE BXD_BAIXADA_DET SET Status = 1 WHERE CodPessoa = 1")
                    Ambiente.Aperta(t.CRTBAR1, "SALVA")
                    ' The trip, now executed, can't be edited, but a new one can be included.
                    d = Application.OpenForms.OfType(Of f77BaixadaDet)().Single()
                    Assert.False(d.CRTBAR1.CR_BotaoAtivo(CRToolBar80.crEnumTBBotoes.crTBEdita), "Editar ligado")
                    Assert.True(d.CRTBAR1.CR_BotaoAtivo(CRToolBar80.crEnumTBBotoes.crTBInclui), "Incluir desligado")
                    Ambiente.Executa("INSERT INTO BXD_BAIXADA (CodPessoa, Baixadas, DtInicBenef, DtInicDireito, Intervalo, TpBenef) VALUES (4, 0, '2025-01-02', '2025-04-01', 90, '1')")
                    Ambiente.Executa("INSERT INTO BXD_BAIXADA_DET (CodPessoa, Compet, InicDireito, DtViagem, DtRetorno, Status) VALUES (4, 202504, '2025-04-01', '2025-04-07', '2025-04-14', 0)")
                    d.CRMATR1.CR_SetPessoa(4)
                    Assert.True(d.FrmDados(0).Enabled, "Viagem programada fechada")
                    VBLibrary.VB6Methods.Unload6(d)
                    Assert.Equal(1, Conta(Onde & " AND Intervalo = 60 AND Valor = 250"))
                End Sub)
        Finally
            Ambiente.Limpa("DELETE FROM BXD_BAIXADA WHERE CodPessoa IN (1, 4)",
                           BaixadaDeJose,
                           "DELETE FROM BXD_HIST_BAIXADA WHERE CodPessoa = 1 AND DATE(DtInicDir) = '2024-04-01'",
                           "DELETE FROM BXD_BAIXADA_DET WHERE CodPessoa IN (1, 4)",
                           ViagemDeJose)
        End Try
    End Sub

    ''' <summary>Baixadas of JOSE (his row taken away first): INCLUI, and his row put in meanwhile by another session,
    ''' so SALVA fails and says so; no Programação Individual opens.</summary>
    <Fact>
    Public Sub Baixadas_SalvaQueFalhaNaoAbreAProgramacao()
        Ambiente.Limpa("DELETE FROM BXD_BAIXADA WHERE CodPessoa = 1")
        Try
            Ambiente.NaTela(Of f77Baixada)(Function(m) m.mnuCadOpcBxd_000,
                Sub(t)
                    IncluiBaixadaDeJose(t)
                    Ambiente.Executa(BaixadaDeJose)
                    Dim r = New Respondedor().Quando(Respondedor.Mensagem("Método: Salva"), Respondedor.Clica(""))
                    Ambiente.Aperta(t.CRTBAR1, "SALVA")
                    Assert.Equal(0, r.Pendentes)
                    Dim abertas = Application.OpenForms.OfType(Of f77BaixadaDet)().ToList()
                    abertas.ForEach(Sub(d) VBLibrary.VB6Methods.Unload6(d))
                    Assert.Empty(abertas)
                End Sub)
        Finally
            Ambiente.Limpa("DELETE FROM BXD_BAIXADA WHERE CodPessoa = 1",
                           BaixadaDeJose)
        End Try
    End Sub

    ''' <summary>Baixada Coletiva (Command1 of Baixadas), Cancela Execução of JOSE, his one executed trip (seed): the
    ''' trip is taken away and his count of trips goes from 1 to 0.</summary>
    <Fact>
    Public Sub Coletiva_CancelaAExecucaoDescontaUmaBaixada()
        Try
            Ambiente.NaTela(Of f77Baixada)(Function(m) m.mnuCadOpcBxd_000,
                Sub(t)
                    t.Command1.PerformClick()
                    Dim c = Application.OpenForms.OfType(Of f77BaixadaColet)().Single()
                    Try
                        c.chkCancela.Value = VBLibrary.VBRUN.CheckBoxConstants.vbChecked
                        c.OpStatus(1).Value = True
                        c.cmdExecSelec.PerformClick()
                        Dim i = Enumerable.Range(0, c.lstColab.ListCount).Single(Function(x) c.lstColab.ItemData(x) = 1)
                        c.lstColab.Selected(i) = True
                        Dim r = New Respondedor().Quando(Respondedor.Mensagem("Atenção"), Respondedor.Clica(""))
                        c.cmdCancela.PerformClick()
                        Assert.Equal(0, r.Pendentes)
                    Finally
                        VBLibrary.VB6Methods.Unload6(c)
                    End Try
                    Assert.Equal(0, Conta("BXD_BAIXADA_DET WHERE CodPessoa = 1"))
                    Assert.Equal(1, Conta("BXD_BAIXADA WHERE CodPessoa = 1 AND Baixadas = 0 AND DATE(DtInicDireito) = '2024-04-01'"))
                End Sub)
        Finally
            Ambiente.Limpa("DELETE FROM BXD_BAIXADA WHERE CodPessoa = 1", "DELETE FROM BXD_BAIXADA_DET WHERE CodPessoa = 1",
                           BaixadaDeJose,
                           ViagemDeJose)
        End Try
    End Sub

    ''' <summary>Histórico of JOSE: a period typed in and saved lands in BXD_HIST_BAIXADA and shows in the grid;
    ''' picked there, EXCLUI takes it away.</summary>
    <Fact>
    Public Sub Historico_IncluiEExcluiUmPeriodo()
        Const Onde = "BXD_HIST_BAIXADA WHERE CodPessoa = 1 AND DATE(DtInicDir) = '2025-02-03'"
        Try
            Ambiente.NaTela(Of f77BaixadaHist)(Function(m) m.mnuCadOpcBxd_001,
                Sub(t)
                    t.CRMATR1.CR_SetPessoa(1)
                    Ambiente.Aperta(t.CRTBAR1, "INCLUI")
                    t.MskDireito.Text = "03/02/2025" : t.MskDtCadastro.Text = "20/01/2025" : t.MskDtViagem.Text = "03/02/2025"
                    t.MskDtRetorno.Text = "10/02/2025" : t.MskDtCompensacao.Text = "10/02/2025" : t.MskDtFolga.Text = "03/02/2025"
                    t.TxBaixadas.Text = "2" : t.TxDiasUteis.Text = "5" : t.TxValor.Text = "250" : t.TxCodBenef.Text = "1"
                    t.CbStatus.ListIndex = 1
                    Ambiente.Aperta(t.CRTBAR1, "SALVA")
                    Assert.Equal(1, Conta(Onde & " AND Status = 1 AND Baixadas = 2 AND Valor = 250 AND DATE(DtRetorno) = '2025-02-10'"))
                    t.CRMATR1.CR_SetPessoa(1)
                    Dim r = New Respondedor().Quando(Respondedor.Mensagem("Exclusão"), Respondedor.Clica(""))
                    Ambiente.ClicaLinha(t.grCot, 0, "03/02/2025")
                    Ambiente.Aperta(t.CRTBAR1, "EXCLUI")
                    Assert.Equal(0, r.Pendentes)
                    Assert.Equal(0, Conta(Onde))
                    Assert.Equal(1, Conta("BXD_HIST_BAIXADA WHERE CodPessoa = 1"))
                End Sub)
        Finally
            Ambiente.AbreSessao()
            Ambiente.Executa("DELETE FROM " & Onde)
        End Try
    End Sub

    ''' <summary>Histórico of JOSE: a period typed in with no Status chosen is not saved; SALVA asks for the Status.</summary>
    <Fact>
    Public Sub Historico_SemStatusNaoGrava()
        Const Onde = "BXD_HIST_BAIXADA WHERE CodPessoa = 1 AND DATE(DtInicDir) = '2025-02-03'"
        Try
            Ambiente.NaTela(Of f77BaixadaHist)(Function(m) m.mnuCadOpcBxd_001,
                Sub(t)
                    t.CRMATR1.CR_SetPessoa(1)
                    Ambiente.Aperta(t.CRTBAR1, "INCLUI")
                    t.MskDireito.Text = "03/02/2025" : t.MskDtCadastro.Text = "20/01/2025" : t.MskDtViagem.Text = "03/02/2025"
                    t.MskDtRetorno.Text = "10/02/2025" : t.MskDtCompensacao.Text = "10/02/2025" : t.MskDtFolga.Text = "03/02/2025"
                    t.TxBaixadas.Text = "2" : t.TxDiasUteis.Text = "5" : t.TxValor.Text = "250" : t.TxCodBenef.Text = "1"
                    Dim r = New Respondedor().Quando(Respondedor.Mensagem("Crítica"), Respondedor.Clica(""))
                    Ambiente.Aperta(t.CRTBAR1, "SALVA")
                    Assert.Equal(0, r.Pendentes)
                    Assert.Equal(0, Conta(Onde))
                End Sub)
        Finally
            Ambiente.AbreSessao()
            Ambiente.Executa("DELETE FROM " & Onde)
        End Try
    End Sub

    ''' <summary>Municípios ▸ Importa: CAD_MUNICIPIO.TXT (company;branch;benefit;municipality;value) chosen in a
    ''' lower-case folder, which the screen upper-cases, is found and its row lands in BXD_MUNICIPIO.</summary>
    <Fact>
    Public Sub Municipios_ImportaOArquivoCadMunicipio()
        Const Onde = "BXD_MUNICIPIO WHERE CodEmpresa = '001' AND Filial = 2 AND TpBenef = '1' AND CodMunicipio = 3509502"
        Dim arq = Pasta & "CAD_MUNICIPIO.TXT"
        IO.Directory.CreateDirectory(Pasta)
        IO.File.WriteAllLines(arq, {"001;2;1;3509502;75"})
        Try
            Ambiente.NaTela(Of f77BaixadaMunicipio)(Function(m) m.mnuCadOpcBxd_002,
                Sub(t)
                    Dim r = New Respondedor().Quando(Respondedor.Janela("Selecione o arquivo de origem"), Escolhe(arq))
                    t.cmdBusca.PerformClick()
                    Assert.Equal(UCase(Pasta), t.TxtDir.Text)
                    r.Quando(Respondedor.Mensagem("Importação"), Respondedor.Clica(""))
                    t.cmdImporta.PerformClick()
                    Assert.Equal(0, r.Pendentes)
                    Assert.Equal(1, Conta(Onde & " AND Valor = 75"))
                End Sub)
        Finally
            Ambiente.AbreSessao()
            Ambiente.Executa("DELETE FROM " & Onde)
            IO.File.Delete(arq)
        End Try
    End Sub

    ''' <summary>Importação: CAD_INICIAL.txt (company;branch;person type;registration;benefit;start;right;value;
    ''' interval;trips;note) puts MARIA OLIVEIRA's (registration 4) benefit in BXD_BAIXADA.</summary>
    <Fact>
    Public Sub Importacao_CadInicialGravaABaixadaDoColaborador()
        Const Onde = "BXD_BAIXADA WHERE CodPessoa = 4"
        Dim arq = Pasta & "CAD_INICIAL.txt"
        IO.Directory.CreateDirectory(Pasta)
        IO.File.WriteAllLines(arq, {"001;1;01;4;1;15/03/2025;15/06/2025;180;90;0;IMPORTADA"})
        Ambiente.AbreSessao()
        Try
            Ambiente.NaTela(Of f77BaixadaImporta)(Function(m) m.mnuCadOpcBxd_003,
                Sub(t)
                    Dim r = New Respondedor().Quando(Respondedor.Janela("Selecione o arquivo de origem"), Escolhe(arq))
                    t.cmdBusca.PerformClick()
                    r.Quando(Respondedor.Mensagem("Importação"), Respondedor.Clica(""))
                    t.cmdImporta.PerformClick()
                    Assert.Equal(0, r.Pendentes)
                End Sub)
            Ambiente.AbreSessao()
            Assert.Equal(1, Conta(Onde & " AND TpBenef = '1' AND DATE(DtInicBenef) = '2025-03-15' AND DATE(DtInicDireito) = '2025-06-15'" &
                                  " AND Valor = 180 AND Intervalo = 90 AND Observacao1 = 'IMPORTADA'"))
        Finally
            Ambiente.Limpa("DELETE FROM BXD_BAIXADA WHERE CodPessoa IN (0, 4)")
            IO.File.Delete(arq)
        End Try
    End Sub

    ''' <summary>Importação: a CAD_INICIAL.txt row whose registration (999) matches no one stops the import with
    ''' its line named; nothing is saved, under person 0 or anyone.</summary>
    <Fact>
    Public Sub Importacao_CadInicialComMatriculaDesconhecidaNaoGrava()
        Dim arq = Pasta & "CAD_INICIAL.txt"
        IO.Directory.CreateDirectory(Pasta)
        IO.File.WriteAllLines(arq, {"001;1;01;999;1;15/03/2025;15/06/2025;180;90;0;IMPORTADA"})
        Ambiente.AbreSessao()
        Try
            Ambiente.NaTela(Of f77BaixadaImporta)(Function(m) m.mnuCadOpcBxd_003,
                Sub(t)
                    Dim r = New Respondedor().Quando(Respondedor.Janela("Selecione o arquivo de origem"), Escolhe(arq))
                    t.cmdBusca.PerformClick()
                    r.Quando(Function(f) Respondedor.Mensagem("Importador de Cad_Inicial")(f) OrElse Respondedor.Mensagem("Importação")(f), Respondedor.Clica(""))
                    t.cmdImporta.PerformClick()
                    Assert.Equal(0, r.Pendentes)
                    Assert.Equal({"Selecione o arquivo de origem", "Importador de Cad_Inicial"}, r.Vistos)
                End Sub)
            Ambiente.AbreSessao()
            Assert.Equal(0, Conta("BXD_BAIXADA WHERE CodPessoa = 0 OR Observacao1 = 'IMPORTADA'"))
        Finally
            Ambiente.Limpa("DELETE FROM BXD_BAIXADA WHERE CodPessoa = 0")
            IO.File.Delete(arq)
        End Try
    End Sub

    ''' <summary>Relatórios ▸ Imprimir: the Programação report, broken by branch, goes to the report stand-in.</summary>
    <Fact>
    Public Sub Relatorios_ImprimeAProgramacaoPorFilial()
        Dim r = Ambiente.Imprime(Of f77BaixadaRelatorio)(Function(m) m.mnuCadOpcBxd_004, "rabxdp",
            Sub(t)
                t.optRel(1).Value = True : t.optQuebra(2).Value = True
                Ambiente.Aperta(t.CRTBAR1, "IMPRIME")
            End Sub)
        Assert.Contains("OptQbr=2", r)
    End Sub

    ''' <summary>Relatórios ▸ Exporta, Histórico: the .txt named in the Save dialog carries JOSE's trip.</summary>
    <Fact>
    Public Sub Relatorios_ExportaOHistorico()
        Dim arq = IO.Path.Combine(IO.Path.GetTempPath(), "regpes-baixada-hist.txt")
        IO.File.Delete(arq)
        Ambiente.NaTela(Of f77BaixadaRelatorio)(Function(m) m.mnuCadOpcBxd_004,
            Sub(t)
                t.optRel(2).Value = True
                Dim r = New Respondedor().Quando(Respondedor.Janela("Selecione Arquivo Destino"), Escolhe(arq)) _
                    .Quando(Respondedor.Mensagem("Exportação Relatório"), Respondedor.Clica(""))
                t.cmdExporta.PerformClick()
                Assert.Equal(0, r.Pendentes)
            End Sub)
        Assert.True(IO.File.Exists(arq), "Sem arquivo exportado")
        Dim linhas = IO.File.ReadAllLines(arq)
        IO.File.Delete(arq)
        Assert.Equal("RELATÓRIO - HISTORICO", linhas(0))
        Assert.Contains(linhas, Function(l) l.Contains("JOSE DA SILVA") AndAlso l.Contains("01/04/2024"))
    End Sub
End Class
