Imports System.Linq
Imports RegPes

''' <summary>Cadastros: each job through its screen as the menu opens it.</summary>
Public Class CadastrosTests

    <Fact>
    Public Sub BaixadaMunicipio_SalvaUmValorComCentavos()
        ' Written as a table name plus its WHERE clause, so the same text serves as the count's
        ' argument and, after "DELETE FROM ", as the cleanup target.
        Const Onde = "BXD_MUNICIPIO WHERE CodEmpresa = '001' AND Filial = 1 AND TpBenef = '1' AND CodMunicipio = 3304557"
        Ambiente.NaTela(Of f77BaixadaMunicipio)(Function(m) m.mnuCadOpcBxd_002,
            Sub(t)
                ' INCLUI comes first so the fields accept a new row; SALVA then writes what they
                ' hold, keyed by the same branch, beneficiary type and municipality code that the
                ' WHERE clause uses.
                Ambiente.Aperta(t.CRTBAR1, "INCLUI")
                t.TxNroFilial.Text = "1" : t.TxCodMunicipio.Text = "3304557" : t.TxCodBenef.Text = "1" : t.TxValor.Text = "12,50"
                Ambiente.Aperta(t.CRTBAR1, "SALVA")
                ' The value goes to the SQL as "#12,5" (pt-BR), which the translator turns into a number.
                Dim salvas = Conta(Onde & " AND Valor = 12.5")
                ' The count is taken and the row removed before asserting, so a failed assertion
                ' still leaves no row behind for the next run.
                Ambiente.Executa("DELETE FROM " & Onde)
                Assert.Equal(1, salvas)
            End Sub)
    End Sub

    ''' <summary>
    ''' Walks the disciplinary-type screen through three steps: viewing the seeded type, inserting
    ''' type 90 with a typed code, and deleting it with one refusal before the confirmation.
    ''' </summary>
    <Fact>
    Public Sub TiposDeOcorrenciasDisciplinares_IncluiComCodigoDigitadoEExclui()
        Const Onde = "RGL_TIPOOCORR_DISCIPLINAR WHERE todCodTipo = '90'"
        Ambiente.NaTela(Of f76DisciplinaTpOcorr)(Function(m) m.mnuCadOpc_010,
            Sub(t)
                ' The delete is refused (No, or Cancel), then confirmed; closing after it asks nothing (Cancel's clearing
                ' leaves Gravar off).
                Dim nao As Action(Of Form) = Sub(f) f.Controls.OfType(Of Button)().First(Function(b) {"No", "Não", "Cancel", "Cancelar"}.Contains(b.Text.Replace("&", ""))).PerformClick()
                ' Handlers are queued in order for the same title. The first Confirmação is
                ' refused through nao and the second is accepted through Respondedor.Clica, which
                ' is why the first EXCLUI below keeps the row and the second removes it.
                Dim r = New Respondedor().Quando(Respondedor.Mensagem("Confirmação"), nao).Quando(Respondedor.Mensagem("Confirmação"), Respondedor.Clica(""))
                ' Editar shows the seeded type in the edit frame.
                Ambiente.ClicaLinha(t.grTipo, 0, "01")
                Ambiente.Aperta(t.CRTBAR1, "EDITA")
                Assert.True(t.frEdicao.Visible AndAlso t.txDenom.Text = "ADVERTENCIA ESCRITA", "Edição não exibida")
                ' CANCELA leaves the edit frame before INCLUI starts a fresh entry.
                Ambiente.Aperta(t.CRTBAR1, "CANCELA")
                Ambiente.Aperta(t.CRTBAR1, "INCLUI")
                ' In insert mode the code box must be editable, otherwise the "90" typed below
                ' could not reach the row.
                Assert.True(t.txTipo.Enabled, "O código não pode ser digitado")
                t.txTipo.Text = "90" : t.txDenom.Text = "ATRASO REITERADO"
                Ambiente.Aperta(t.CRTBAR1, "SALVA")
                Assert.Equal(1, Conta(Onde & " AND todDescricao = 'ATRASO REITERADO'"))
                ' Guards against a save that writes the description under an empty code instead of
                ' the typed one.
                Assert.Equal(0, Conta("RGL_TIPOOCORR_DISCIPLINAR WHERE todCodTipo = ''"))
                Ambiente.ClicaLinha(t.grTipo, 0, "90")
                Ambiente.Aperta(t.CRTBAR1, "EXCLUI")
                ' Still one row, because this EXCLUI met the refusing handler.
                Assert.Equal(1, Conta(Onde))
                Ambiente.Aperta(t.CRTBAR1, "EXCLUI")
                ' The second EXCLUI met the accepting handler, so the row is gone.
                Assert.Equal(0, Conta(Onde))
                ' The deleted type is gone from the grid too.
                Assert.DoesNotContain("90", Enumerable.Range(1, t.grTipo.Rows - 1).Select(Function(l) Trim(t.grTipo.TextMatrix(l, 0))))
                Assert.False(t.CRTBAR1.CR_BotaoAtivo(CRToolBar80.crEnumTBBotoes.tbGravar), "Gravar ligado após Cancelar")
                ' Unloading the screen here is the step that would ask about saving if Gravar were
                ' still on.
                VBLibrary.VB6Methods.Unload6(t)
                ' Zero pending means both queued answers were consumed, one for each EXCLUI.
                Assert.Equal(0, r.Pendentes)
            End Sub)
    End Sub

    ''' <summary>Tipos de Ocorrências Disciplinares with none registered: IMPRIME's report fails (no data) and the
    ''' toolbar is on again after it.</summary>
    <Fact>
    Public Sub TiposDeOcorrenciasDisciplinares_ImprimeSemTiposReligaABarra()
        ' Empties the table so the report has nothing to print; the Finally puts back the seeded
        ' type whether or not the assertions pass.
        Ambiente.Limpa("DELETE FROM RGL_TIPOOCORR_DISCIPLINAR")
        Try
            Ambiente.NaTela(Of f76DisciplinaTpOcorr)(Function(m) m.mnuCadOpc_010,
                Sub(t)
                    Ambiente.Aperta(t.CRTBAR1, "IMPRIME")
                    ' Read right after IMPRIME returns, so it checks the state that the failed
                    ' print leaves.
                    Assert.True(t.CRTBAR1.Enabled, "Barra desligada")
                End Sub)
        Finally
            ' Restores exactly the row the edit test expects to find: code 01, ADVERTENCIA
            ' ESCRITA, both flags 0.
            Ambiente.Limpa("INSERT INTO RGL_TIPOOCORR_DISCIPLINAR (todCodTipo, todDescricao, todSuspendeAtividade, todESIntegraESocial) VALUES ('01', 'ADVERTENCIA ESCRITA', 0, 0)")
        End Try
    End Sub

    ''' <summary>
    ''' Inserts absence type 60 through its editor window with eSocial integration and one more flag
    ''' checked, checks the stored columns and the grid, then deletes it.
    ''' </summary>
    <Fact>
    Public Sub TiposDeAfastamentos_IncluiComOsCamposDoESocialEExclui()
        Const Onde = "TIPO_AFASTAMENTO WHERE tafTipoAfastamento = '60'"
        Ambiente.NaTela(Of fTpAfast)(Function(m) m.mnuCadOpc_008,
            Sub(t)
                ' Edita opens the editor with INCLUI and runs the lambda on it; here no closing
                ' button is passed.
                Ambiente.Edita(Of fEdTpAfast)(t.CRTBAR1, "INCLUI",
                    Sub(ed)
                        ' The apostrophe in the name exercises quoting; the query below doubles it
                        ' to match the stored text.
                        ed.txTipMovim.Text = "60" : ed.txDenominacao.Text = "LICENCA D'AGUA"
                        ed.chkIntegraESocial.Value = VBLibrary.VBRUN.CheckBoxConstants.vbChecked : ed.txCodESocial.Text = "21"
                        ed.chkSuspContrFerias.Value = VBLibrary.VBRUN.CheckBoxConstants.vbChecked
                    End Sub)
                ' Only the two boxes checked above are on, so tafESContemplaCAT stays 0;
                ' tafIndEstabilidade is expected at 9.
                Assert.Equal(1, Conta(Onde & " AND tafDenominacao = 'LICENCA D''AGUA' AND tafESIntegraESocial = 1 AND tafESCodESocial = '21' AND tafESContemplaCAT = 0 AND tafIndEstabilidade = 9"))
                Ambiente.ClicaLinha(t.grCot, 0, "60")
                ' Column 7 of the selected row must read S for the new type.
                Assert.Equal("S", Trim(t.grCot.TextMatrix(t.grCot.Row, 7)))
                ' The string is the title of the delete confirmation that this screen shows.
                Ambiente.Exclui(t.CRTBAR1, "Exclusão")
                Assert.Equal(0, Conta(Onde))
            End Sub)
    End Sub

    ''' <summary>Tipos de Afastamentos: the editor closed by its window's close box saves nothing.</summary>
    <Fact>
    Public Sub TiposDeAfastamentos_EditorFechadoPelaJanela_NaoGrava()
        ' Code 61 is kept apart from the 60 of the insert test, so the two tests never see each
        ' other's rows.
        Const Onde = "TIPO_AFASTAMENTO WHERE tafTipoAfastamento = '61'"
        Ambiente.NaTela(Of fTpAfast)(Function(m) m.mnuCadOpc_008,
            Sub(t)
                ' The handler matches the editor form itself. It fills code and name, then calls
                ' Close, as the window's close box would, without pressing any toolbar button.
                Dim r = New Respondedor().Quando(Function(f) TypeOf f Is fEdTpAfast,
                    Sub(f)
                        DirectCast(f, fEdTpAfast).txTipMovim.Text = "61" : DirectCast(f, fEdTpAfast).txDenominacao.Text = "FECHADO"
                        f.Close()
                    End Sub)
                ' INCLUI opens the editor, and the handler above runs on it while it is shown.
                Ambiente.Aperta(t.CRTBAR1, "INCLUI")
                ' Counted before the cleanup and asserted after it, so a stray row is removed even
                ' when the test fails.
                Dim salvas = Conta(Onde)
                Ambiente.Executa("DELETE FROM " & Onde)
                Assert.Equal(0, r.Pendentes)
                Assert.Equal(0, salvas)
            End Sub)
    End Sub

    ''' <summary>Cadastro de Pessoal, after reading JOSE: a new person gets a free registration, its own admission date and
    ''' none of JOSE's data (a blank CEP stored empty), the header shows it, its candidate data are saved; deleting it leaves
    ''' no row of it and the header empty.</summary>
    <Fact>
    Public Sub CadastroDePessoal_NovaPessoa_ComMatriculaLivreEDadosProprios_ExcluidaSemRestos()
        ' The counter holds the last collaborator code, so the new person is expected to get the
        ' next one. The Finally sets the counter back to this value minus one.
        Dim cod As Integer = CInt(CStr(Valor("SELECT ctlUltColab FROM CONTROLE_GLOBAL"))) + 1
        Try
            Ambiente.NaJanelaPrincipal(
                Sub(mdi)
                    mdi.mnuCadOpc_000.PerformClick()
                    Dim f = Application.OpenForms.OfType(Of f77CadBasico)().First()
                    ' Loads person 1 before INCLUI, so the checks below show the new entry starts
                    ' from blank fields instead of the loaded ones.
                    f.CRMATR1.CR_SetPessoa(1)
                    Aperta(f.CRTBAR1, "INCLUI")
                    f.txNome.Text = "PESSOA NOVA"
                    ' Typed day first. The admission check reads the date back in year-month-day
                    ' order, so a swapped day and month would fail it.
                    f.txeAdmissao.Text = "05/03/2024"
                    Dim r As New Respondedor
                    ' A box titled "Cadastro de Pessoal" during the save is answered; zero pending
                    ' after it shows that it appeared.
                    r.Quando(Respondedor.Mensagem("Cadastro de Pessoal"), Respondedor.Clica(""))
                    Aperta(f.CRTBAR1, "SALVA")
                    Assert.Equal(0, r.Pendentes)
                    Dim matr As String = CStr(Valor("SELECT mteNroMatrExterno FROM MATRICULA_EXTERNA WHERE mteCodPessoa = " & cod))
                    ' The registration number given to the new person must occur once in company
                    ' 001, so it reuses no other person's number.
                    Assert.Equal("1", CStr(Valor("SELECT COUNT(*) FROM MATRICULA_EXTERNA WHERE mteCodEmpresa = '001' AND mteNroMatrExterno = " & matr)))
                    Assert.Equal(cod, f.CRMATR1.CR_oCodPessoa)
                    Assert.Equal("2024-03-05", CDate(CStr(Valor("SELECT pfuDataAdmissao FROM PESSOA_FUNC WHERE pfuCodPessoa = " & cod))).ToString("yyyy-MM-dd"))
                    ' IFNULL turns each NULL into an empty string, because CONCAT_WS skips NULL
                    ' arguments and would drop their separators. Five empty values plus
                    ' pffNroRegistro 0 give "|||||0". The inner joins also require the person to
                    ' have a row in all four tables.
                    Assert.Equal("|||||0", CStr(Valor("SELECT CONCAT_WS('|', IFNULL(P.pesNomeReduzido, ''), IFNULL(P.pesEndCEP, ''), IFNULL(F.pfiNomeMae, ''), IFNULL(F.pfiDataNascim, ''), IFNULL(U.pfuCodGRPS, ''), IFNULL(X.pffNroRegistro, ''))" &
                                               " FROM PESSOA_PESS P JOIN PESSOA_FISICA F ON F.pfiCodPessoa = P.pesCodPessoa JOIN PESSOA_FUNC U ON U.pfuCodPessoa = P.pesCodPessoa" &
                                               " JOIN PESSOA_FIS_FUNC X ON X.pffCodPessoa = P.pesCodPessoa WHERE P.pesCodPessoa = " & cod)))

                    ' Dados do Candidato: a registration date and a job are saved; opened again, the job's name is shown.
                    ' (The deletion's answer waits from here, so a message the save shows is closed, not waited on.)
                    r.Quando(Respondedor.Mensagem("Confirmação"), Respondedor.Clica(""))
                    ' Opens the candidate screen for the person now in the header.
                    f.cmdCandidato.PerformClick()
                    Dim c = Application.OpenForms.OfType(Of f76CadCandidato)().First()
                    c.txCodCargoPretend.Text = "01"
                    c.txeDtRegistro.Text = "10/02/2024"
                    Aperta(c.CRTBAR1, "SALVA")
                    ' Read before SAI, so the stored value is captured while the candidate screen
                    ' is still open.
                    Dim salvo As String = CStr(Valor("SELECT CONCAT(DATE(cndDtRegistro), '|', cndCodCargoPretend) FROM PESSOA_CANDIDATO WHERE cndCodPessoa = " & cod))
                    Aperta(c.CRTBAR1, "SAI")
                    ' The day-first entry comes back as a DATE in ISO order, and the job code is
                    ' kept as typed, with its leading zero.
                    Assert.Equal("2024-02-10|01", salvo)
                    ' Reopening loads the candidate again, so the label shows that the saved job
                    ' code resolves to its name.
                    f.cmdCandidato.PerformClick()
                    c = Application.OpenForms.OfType(Of f76CadCandidato)().First()
                    Assert.Equal("CHEFE DE SETOR", c.lblCargo.Caption)
                    Aperta(c.CRTBAR1, "SAI")

                    ' The confirmation this deletion shows is answered by the handler queued
                    ' before the candidate screen was opened.
                    Aperta(f.CRTBAR1, "EXCLUI")
                    Assert.Equal(0, r.Pendentes)
                    Assert.Equal("", f.CRMATR1.CR_oNomePessoa)
                    Aperta(f.CRTBAR1, "SAI")
                End Sub)
            ' Each entry is "table|column", and Split separates the two parts.
            For Each t In {"PESSOA_PESS|pesCodPessoa", "MATRICULA_EXTERNA|mteCodPessoa", "PESSOA_FISICA|pfiCodPessoa", "PESSOA_FUNC|pfuCodPessoa",
                           "PESSOA_FIS_FUNC|pffCodPessoa", "PESSOA_CANDIDATO|cndCodPessoa"}
                ' Both sides carry the table name, so a failure names the table that kept rows.
                ' The ">=" test also catches rows under any code after the new one.
                Assert.Equal(t & ": 0", t & ": " & CStr(Valor("SELECT COUNT(*) FROM " & Split(t, "|")(0) & " WHERE " & Split(t, "|")(1) & " >= " & cod)))
            Next
        Finally
            ' Opened here so the cleanup statements run whether or not the body finished.
            Ambiente.AbreSessao()
            For Each t In {"PESSOA_PESS|pesCodPessoa", "MATRICULA_EXTERNA|mteCodPessoa", "PESSOA_FISICA|pfiCodPessoa", "PESSOA_FUNC|pfuCodPessoa",
                           "PESSOA_FIS_FUNC|pffCodPessoa", "PESSOA_CANDIDATO|cndCodPessoa"}
                ' Uses the same pairs as above; deleting from the new code upward removes
                ' everything the test could have created.
                Ambiente.Executa("DELETE FROM " & Split(t, "|")(0) & " WHERE " & Split(t, "|")(1) & " >= " & cod)
            Next
            ' Returns the counter to the value read at the start.
            Ambiente.Executa("UPDATE CONTROLE_GLOBAL SET ctlUltColab = " & (cod - 1))
        End Try
    End Sub

    ''' <summary>Cadastro de Pessoal ▸ Dependentes… of JOSE: his dependant and his name are shown; one added through the
    ''' edit window lands, and Excluir takes it away.</summary>
    <Fact>
    Public Sub CadastroDePessoal_Dependentes_ListaIncluiEExclui()
        Try
            Ambiente.NaJanelaPrincipal(
                Sub(mdi)
                    mdi.mnuCadOpc_000.PerformClick()
                    Dim f = Application.OpenForms.OfType(Of f77CadBasico)().First()
                    ' Person 1's seeded dependant is ANA, and the dependants screen takes the
                    ' person from this header.
                    f.CRMATR1.CR_SetPessoa(1)
                    f.cmdDependentes.PerformClick()
                    Dim d = Application.OpenForms.OfType(Of f76CadDependentes)().First()
                    ' The label joins code and name with a dash.
                    Assert.Equal("1 - JOSE DA SILVA", d.lblPessoa.Caption)
                    Assert.Equal("ANA DA SILVA", d.grCot.TextMatrix(1, 1))
                    Dim r As New Respondedor
                    ' Matched by window caption. The handler fills the editor and saves it while
                    ' the INCLUI below waits on that window.
                    r.Quando(Respondedor.Janela("Inclui Dependente"),
                             Sub(e)
                                 Dim ed = DirectCast(e, f76CadDependEdita)
                                 ed.txNomeDP.Text = "PEDRO DA SILVA"
                                 ed.txTipoDepend.Text = "3"
                                 ed.txeDataNascDep.Text = "01/06/2019"
                                 Aperta(ed.CRTBAR1, "SALVA")
                             End Sub)
                    Aperta(d.CRTBAR1, "INCLUI")
                    Assert.Equal(0, r.Pendentes)
                    ' Number 2 follows the seeded dependant 1.
                    Assert.Equal("PEDRO DA SILVA", CStr(Valor("SELECT depNomeDepend FROM DEPENDENTE WHERE depCodPessoa = 1 AND depNroDepend = 2")))
                    ' The grid is read again after the save, with the new dependant in row 2.
                    Assert.Equal("PEDRO DA SILVA", d.grCot.TextMatrix(2, 1))
                    ' Picks the row by the name in column 1.
                    ClicaLinha(d.grCot, 1, "PEDRO DA SILVA")
                    ' Queued before EXCLUI, so the confirmation has an answer when it opens.
                    r.Quando(Respondedor.Mensagem("Confirmação"), Respondedor.Clica(""))
                    Aperta(d.CRTBAR1, "EXCLUI")
                    Assert.Equal(0, r.Pendentes)
                    Assert.Equal("0", CStr(Valor("SELECT COUNT(*) FROM DEPENDENTE WHERE depCodPessoa = 1 AND depNroDepend = 2")))
                    Aperta(d.CRTBAR1, "SAI")
                    Aperta(f.CRTBAR1, "SAI")
                End Sub)
        Finally
            Ambiente.AbreSessao()
            ' Keeps seeded dependant 1 and removes any added ones, leaving the table as the
            ' listing assertions expect.
            Ambiente.Executa("DELETE FROM DEPENDENTE WHERE depCodPessoa = 1 AND depNroDepend > 1")
        End Try
    End Sub

    ''' <summary>
    ''' xUnit builds a new instance for each test, so a session is opened before every test.
    ''' </summary>
    Public Sub New()
        AbreSessao()
    End Sub

    ''' <summary>The open screen of that class.</summary>
    Private Shared Function Tela(Of T As Form)() As T
        ' First throws when no form of that type is open, which fails the calling test at once.
        Return Application.OpenForms.OfType(Of T)().First()
    End Function

    ''' <summary>Types a registration number in a person selector and presses Enter.</summary>
    Private Shared Sub Matricula(ByVal m As CRSelMat80.CRMATR, ByVal numero As Integer)
        ' Takes the third text box (index 2) among the children of the selector's first control,
        ' the box that receives the number.
        Dim tx = m.Controls(0).Controls.OfType(Of TextBox)().ElementAt(2)
        tx.Text = CStr(numero)
        ' OnKeyDown is protected, so it is invoked through reflection to raise KeyDown with Enter
        ' on that box, as typing would.
        tx.GetType().InvokeMember("OnKeyDown", Reflection.BindingFlags.InvokeMethod Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance, Nothing, tx, {New KeyEventArgs(Keys.Enter)})
    End Sub

    ''' <summary>
    ''' The pre-delete removes a T9 row that an earlier failed run may have left, so the insert
    ''' starts clean.
    ''' </summary>
    <Fact>
    Public Sub TiposDeDependentes_IncluiEExclui()
        Executa("DELETE FROM TIPO_DEPEND WHERE tdpTipoDepend = 'T9'")
        ' The first lambda fills the editor and the second checks the saved description; then the
        ' row with code T9 is picked and deleted under the caption "Exclusão".
        IncluiEExclui(Of fTpDepen, fEdTpDepen)(Function(m) m.mnuCadOpc_006, 0,
            Sub(ed)
                ed.txTipMovim.Text = "T9" : ed.txDenominacao.Text = "Teste"
            End Sub,
            Sub() Assert.Equal("Teste", Valor("SELECT tdpDescTpDepend FROM TIPO_DEPEND WHERE tdpTipoDepend = 'T9'")), 0, "T9", "Exclusão")
        ' Null means no row matches, so the delete went through.
        Assert.Null(Valor("SELECT tdpDescTpDepend FROM TIPO_DEPEND WHERE tdpTipoDepend = 'T9'"))
    End Sub

    ''' <summary>
    ''' Follows the same pattern as the dependant-type test, on movement types.
    ''' </summary>
    <Fact>
    Public Sub TiposDeMovimentacao_IncluiEExclui()
        Executa("DELETE FROM TIPO_MOVIMENTACAO WHERE tpmCodTipMovim = 'T9'")
        IncluiEExclui(Of fTpMovim, fEdTpMovim)(Function(m) m.mnuCadOpc_007, 0,
            Sub(ed)
                ed.txTipMovim.Text = "T9" : ed.txDenominacao.Text = "Teste"
            End Sub,
            Sub() Assert.Equal("Teste", Valor("SELECT tpmDenominacao FROM TIPO_MOVIMENTACAO WHERE tpmCodTipMovim = 'T9'")), 0, "T9", "Exclusão")
        Assert.Null(Valor("SELECT tpmDenominacao FROM TIPO_MOVIMENTACAO WHERE tpmCodTipMovim = 'T9'"))
    End Sub

    <Fact>
    Public Sub MotivosDeOcorrenciasDisciplinares_IncluiEExclui()
        ' Clears leftovers so the insert cannot collide with an old T9.
        Executa("DELETE FROM RGL_MOTIVO_PUNICAO WHERE mpdCodMotivo = 'T9'")
        NaTela(Of f76DisciplinaMotPunicao)(Function(m) m.mnuCadOpc_014,
            Sub(f)
                Aperta(f.CRTBAR1, "INCLUI")
                ' The fields live on the list screen itself; no separate editor window opens.
                f.txMotivo.Text = "T9" : f.txDenom.Text = "Teste" : f.txNroPontos.Text = "3"
                Aperta(f.CRTBAR1, "SALVA")
                ' The points typed as text are stored as a number.
                Assert.Equal(3, CInt(Valor("SELECT mpdNroPontos FROM RGL_MOTIVO_PUNICAO WHERE mpdCodMotivo = 'T9'")))
                ClicaLinha(f.grMot, 0, "T9")
                ' On this screen the delete confirmation is titled "Confirmação".
                Exclui(f.CRTBAR1, "Confirmação")
                Assert.Null(Valor("SELECT mpdDescricao FROM RGL_MOTIVO_PUNICAO WHERE mpdCodMotivo = 'T9'"))
            End Sub)
    End Sub

    <Fact>
    Public Sub TiposDePessoa_IncluiEExclui()
        Executa("DELETE FROM TIPO_PESSOA WHERE tppCodTipoPessoa = 'T9'")
        ' A single form type is given because the fields are on the list screen.
        IncluiEExclui(Of f77TipoPessoa)(Function(m) m.mnuCadOpc_009, 0,
            Sub(f)
                f.txTipoPessoa.Text = "T9" : f.txDenominacao.Text = "Teste"
            End Sub,
            Sub() Assert.Equal("Teste", Valor("SELECT tppDenominacao FROM TIPO_PESSOA WHERE tppCodTipoPessoa = 'T9'")), 0, "T9", "Confirmação")
        Assert.Null(Valor("SELECT tppDenominacao FROM TIPO_PESSOA WHERE tppCodTipoPessoa = 'T9'"))
    End Sub

    <Fact>
    Public Sub DirigentesSindicais_IncluiEExclui()
        ' Removes any mandate of person 4, so the query below sees only this insert.
        Executa("DELETE FROM DIR_SINDICAL WHERE disCodPessoa = 4")
        NaTela(Of fDirSind)(Function(m) m.mnuCadOpc_012,
            Sub(f)
                ' The last argument, SAI, is the button that closes the editor after the lambda
                ' has run.
                Edita(Of fDirSindGr)(f.CRTBAR1, "INCLUI",
                    Sub(ed)
                        ' Person 4 is picked by typing the number in the selector and pressing
                        ' Enter.
                        Matricula(ed.CRMATR1, 4)
                        ed.txsindicato.Text = "01" : ed.txcargo.Text = "1"
                        ed.txeDataInicio.Text = "01/02/2025" : ed.txeDataFim.Text = "31/01/2027"
                    End Sub, "SAI")
                ' Dates typed day first are stored in ISO order, and the query keys on the start
                ' of the mandate.
                Dim rs = Executa("SELECT disDtFimMandato, disDtFimEstabilidade FROM DIR_SINDICAL WHERE disCodPessoa = 4 AND disCodSindicato = '01' AND disDtInicioMandato = '2025-02-01'")
                Assert.Equal(New Date(2027, 1, 31), CDate(rs.Fields(0).Value))
                ' Estabilidade comes from the union's months (12) after the mandate's end.
                Assert.Equal(New Date(2028, 1, 31), CDate(rs.Fields(1).Value))
                ' Column 3 of the grid shows the mandate start in day-first form.
                ClicaLinha(f.GrDirSind, 3, "01/02/2025")
                Exclui(f.CRTBAR1, "Exclusão")
                Assert.Null(Valor("SELECT disCodPessoa FROM DIR_SINDICAL WHERE disCodPessoa = 4"))
            End Sub)
    End Sub

    ''' <summary>Dirigentes Sindicais: an entry saved with no employee picked is refused, and closing then asks
    ''' whether to save (answered No).</summary>
    <Fact>
    Public Sub DirigentesSindicais_SemColaborador_NaoGrava()
        NaTela(Of fDirSind)(Function(m) m.mnuCadOpc_012,
            Sub(f)
                ' Crítica, the refusal, gets a click; Aviso, the question asked on closing, gets
                ' No, so nothing is written.
                Dim r = New Respondedor().Quando(Respondedor.Mensagem("Crítica"), Respondedor.Clica("")).Quando(Respondedor.Mensagem("Aviso"), AddressOf Respondedor.Nao)
                Edita(Of fDirSindGr)(f.CRTBAR1, "INCLUI",
                    Sub(ed)
                        ed.txsindicato.Text = "01" : ed.txcargo.Text = "1"
                        ed.txeDataInicio.Text = "01/03/2025" : ed.txeDataFim.Text = "28/02/2027"
                    End Sub, "SAI")
                ' The count looks for any row whose person code is not positive; it is counted,
                ' removed, then asserted.
                Dim salvas = Conta("DIR_SINDICAL WHERE disCodPessoa <= 0")
                Executa("DELETE FROM DIR_SINDICAL WHERE disCodPessoa <= 0")
                Assert.Equal(0, salvas)
                ' Both messages must have appeared, one answer each.
                Assert.Equal(0, r.Pendentes)
            End Sub)
    End Sub

    ''' <summary>
    ''' An insert with the code left empty must write nothing.
    ''' </summary>
    <Fact>
    Public Sub Regra_CampoObrigatorioVazio_NaoGrava()
        ' Row count before the attempt; any write would change it.
        Dim antes = Conta("TIPO_MOVIMENTACAO")
        NaTela(Of fTpMovim)(Function(m) m.mnuCadOpc_007,
            Sub(f)
                ' The code left empty: the editor says so and stays open; the user then cancels. (A dialog that a
                ' step opens is answered by another Respondedor: Mono does not tick a timer again inside its own tick.)
                Dim critica = New Respondedor().Quando(Respondedor.Mensagem("Crítica"), Respondedor.Clica(""))
                ' The editor is closed with CANCELA after the refusal.
                Edita(Of fEdTpMovim)(f.CRTBAR1, "INCLUI", Sub(ed) ed.txDenominacao.Text = "Sem codigo", "CANCELA")
                Assert.Equal(0, critica.Pendentes)
                Assert.Equal(antes, Conta("TIPO_MOVIMENTACAO"))
            End Sub)
    End Sub

    ''' <summary>
    ''' Saving type 01 a second time must be refused with a "Salva" message, and the seeded name
    ''' must stay.
    ''' </summary>
    <Fact>
    Public Sub Regra_ChaveDuplicada_Recusada()
        NaTela(Of fTpMovim)(Function(m) m.mnuCadOpc_007,
            Sub(f)
                Dim r = New Respondedor().Quando(Respondedor.Mensagem("Salva"), Respondedor.Clica(""))
                Edita(Of fEdTpMovim)(f.CRTBAR1, "INCLUI",
                    Sub(ed)
                        ed.txTipMovim.Text = "01" : ed.txDenominacao.Text = "Outro nome"
                    End Sub)
                Assert.Equal(0, r.Pendentes)
                ' The seeded name remains, so the duplicate neither inserted a row nor overwrote
                ' the existing one.
                Assert.Equal("TRANSFERENCIA DE SETOR", Valor("SELECT tpmDenominacao FROM TIPO_MOVIMENTACAO WHERE tpmCodTipMovim = '01'"))
            End Sub)
    End Sub

    <Fact>
    Public Sub Regra_ExclusaoComLinhasDependentes_Recusada()
        ' The seed's movement history uses type 01.
        NaTela(Of fTpMovim)(Function(m) m.mnuCadOpc_007,
            Sub(f)
                ' Type 01 is referenced by the seeded movement history.
                ClicaLinha(f.grCot, 0, "01")
                Exclui(f.CRTBAR1, "Exclusão")
                ' Still present after the confirmed Exclui, so the deletion was refused.
                Assert.Equal("TRANSFERENCIA DE SETOR", Valor("SELECT tpmDenominacao FROM TIPO_MOVIMENTACAO WHERE tpmCodTipMovim = '01'"))
            End Sub)
    End Sub

    ''' <summary>
    ''' Adds a user field through the editor, then deletes it on a second opening of the screen.
    ''' </summary>
    <Fact>
    Public Sub ExtensaoDoCadastro_IncluiCampoPeloEditorEExclui()
        Const Onde = "ESTRUT_CAMPO_USUARIO WHERE ecuUsuNroSeql = 3"
        Try
            Ambiente.NaTela(Of f76EstrutExtCadastro)(Function(m) m.mnuCadOpc_001,
                Sub(t)
                    ' The editor proposes the next number (3); a text field of 20 positions.
                    Ambiente.Edita(Of f76EstrutExtCadEdita)(t.CRTBAR1, "INCLUI",
                        Sub(ed)
                            ed.txDenom.Text = "NUMERO DO CRACHA" : ed.cbTipoCampo.ListIndex = 1 : ed.txQtdePos.Text = "20"
                        End Sub)
                End Sub)
            ' Joins name, type (combo index 1), size 20 and decimals 0, which no field set.
            Assert.Equal("NUMERO DO CRACHA|1|20|0", Valor("SELECT CONCAT_WS('|', ecuUsuNomeCampo, ecuUsuTipoCampo, ecuUsuTamanhoCampo, ecuUsuDecimais) FROM " & Onde))
            ' The list is read again when the screen opens (INCLUI's refresh is a click on CANCELA, which the bar has off).
            Ambiente.NaTela(Of f76EstrutExtCadastro)(Function(m) m.mnuCadOpc_001,
                Sub(t)
                    ' Column 0 holds the field's sequence number.
                    Ambiente.ClicaLinha(t.grCot, 0, "3")
                    Ambiente.Exclui(t.CRTBAR1, "Exclusão")
                    Assert.Equal(0, Conta(Onde))
                End Sub)
        Finally
            ' Removes sequence 3 if a failure stopped the delete.
            Ambiente.Limpa("DELETE FROM " & Onde)
        End Try
    End Sub

    ''' <summary>
    ''' Checks that ticking the enumeration box enables its values frame.
    ''' </summary>
    <Fact>
    Public Sub ExtensaoDoCadastro_EnumeracaoMarcadaLiberaOsValores()
        Dim liberada As Boolean
        Try
            Ambiente.NaTela(Of f76EstrutExtCadastro)(Function(m) m.mnuCadOpc_001,
                Sub(t)
                    Ambiente.Edita(Of f76EstrutExtCadEdita)(t.CRTBAR1, "INCLUI",
                        Sub(ed)
                            ed.txDenom.Text = "TAMANHO DA BOTA" : ed.cbTipoCampo.ListIndex = 1 : ed.txQtdePos.Text = "2"
                            ed.chkEnumeracao.Value = 1
                            ' Read while the box is checked; the value is asserted only after the
                            ' screens close.
                            liberada = ed.frEnumeracao.Enabled
                            ' Cleared again before the editor closes; the Finally deletes sequence
                            ' 3 in case it was saved.
                            ed.chkEnumeracao.Value = 0
                        End Sub)
                End Sub)
            Assert.True(liberada, "Enumeração marcada sem os valores liberados")
        Finally
            Ambiente.Limpa("DELETE FROM ESTRUT_CAMPO_USUARIO WHERE ecuUsuNroSeql = 3")
        End Try
    End Sub

    <Fact>
    Public Sub GruposDeHorarios_IncluiEExclui()
        Const Onde = "RGL_GRUPO_HORARIO WHERE CodEmpresa = '001' AND CodGrupo = '90'"
        Try
            ' Group 90 gets 12 daily hours, and the check reads both stored columns together.
            IncluiEExclui(Of f76HorarioGrupo)(Function(m) m.mnuCadOpc_003, 0,
                Sub(t)
                    t.txCodGrupo.Text = "90" : t.txDescricao.Text = "PLANTAO" : t.txHorasDia.Text = "12"
                End Sub,
                Sub() Assert.Equal("PLANTAO|12", Valor("SELECT CONCAT_WS('|', Descricao, HorasDiaPadrao) FROM " & Onde)), 0, "90", "Confirmação")
            ' No row left after the generic delete.
            Assert.Equal(0, Conta(Onde))
        Finally
            Ambiente.Limpa("DELETE FROM " & Onde)
        End Try
    End Sub

    <Fact>
    Public Sub Horarios_IncluiASemanaComSuasCargasEExclui()
        Const Onde = "RGL_HORARIO WHERE CodEmpresa = '001' AND CodHorario = '090'"
        Try
            IncluiEExclui(Of f76HorarioCadastro)(Function(m) m.mnuCadOpc_004, 0,
                Sub(t)
                    ' ListIndex 0 selects the group stored as 01.
                    t.txCodHorario.Text = "090" : t.txDescricao.Text = "MEIO PERIODO" : t.cbGrupo.ListIndex = 0
                    ' Monday to Friday 08:00-12:00 and 13:00-15:00 (6 h); Sunday rests as proposed, Saturday too.
                    For d As Short = 1 To 5
                        ' Times are typed as hhmm. Four hours in the first turn plus two in the
                        ' second make 6 hours a day.
                        t.txEnt1(d).Text = "0800" : t.txSai1(d).Text = "1200" : t.txEnt2(d).Text = "1300" : t.txSai2(d).Text = "1500"
                    Next
                    t.chkDescanso(6).Value = 1
                End Sub,
                Sub()
                    ' 30 weekly hours are five days of 6 hours; 150 is the monthly load the screen
                    ' is expected to store.
                    Assert.Equal("MEIO PERIODO|01|30|150", Valor("SELECT CONCAT_WS('|', Descricao, CodGrupo, CHSemanal, CHMensal) FROM " & Onde))
                    ' There is one row per weekday (7), five of them with 6 hours; MySQL yields 1
                    ' or 0 for a comparison, so its SUM counts the matches. The latest second-turn
                    ' end is 1500.
                    Assert.Equal("7|5|1500", Valor("SELECT CONCAT_WS('|', COUNT(*), SUM(HorasDia = 6), MAX(HoraFimTurno2)) FROM RGL_HORARIO_DIA WHERE CodHorario = '090'"))
                End Sub, 0, "090", "Confirmação")
            ' Both tables must be empty for code 090.
            Assert.Equal(0, Conta(Onde) + Conta("RGL_HORARIO_DIA WHERE CodHorario = '090'"))
        Finally
            Ambiente.Limpa("DELETE FROM " & Onde, "DELETE FROM RGL_HORARIO_DIA WHERE CodHorario = '090'")
        End Try
    End Sub

    ''' <summary>Clicks the lodging's node of the tree, as a user picks it.</summary>
    Private Shared Sub ClicaAlojamento(ByVal t As F77AlojamentoCadastro, ByVal codigo As String)
        ' Tree nodes are keyed by "P" plus the lodging code.
        Dim no = t.TVAloj.Nodes("P" & codigo)
        ' OnNodeMouseClick is protected, so it is invoked to raise NodeMouseClick for a single
        ' left click, as a user's pick would.
        GetType(TreeView).GetMethod("OnNodeMouseClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(t.TVAloj, {New TreeNodeMouseClickEventArgs(no, MouseButtons.Left, 1, 0, 0)})
    End Sub

    <Fact>
    Public Sub Alojamentos_IncluiEExclui()
        Const Onde = "ALJ_CAD_ALOJAMENTO WHERE alcCodEmpresa = '001' AND alcCodAlojamento = '90'"
        Try
            Ambiente.NaTela(Of F77AlojamentoCadastro)(Function(m) m.mnuCadOpc_016,
                Sub(t)
                    Ambiente.Aperta(t.CRTBAR1, "INCLUI")
                    ' The editor window that INCLUI opened.
                    Dim ed = Tela(Of F77AlojamentoEdita)()
                    ed.txCodAloj.Text = "90" : ed.txRazaoSocial.Text = "CASA DO RIO" : ed.TxCodTPAloj.Text = "1" : ed.TxVagas.Text = "6"
                    Ambiente.Aperta(ed.CRTBAR1, "SALVA")
                    Ambiente.Aperta(ed.CRTBAR1, "SAI")
                    ' Available vacancies start equal to the total, with none occupied.
                    Assert.Equal("CASA DO RIO|1|6|6|0", Valor("SELECT CONCAT_WS('|', alcRazaoSocial, alcTipoEmpresa, alcNroVagas, alcNroVagasDisp, alcVagasOcup) FROM " & Onde))
                    ' Selects the new node so that Exclui acts on it.
                    ClicaAlojamento(t, "90")
                    Ambiente.Exclui(t.CRTBAR1, "Exclusão")
                    Assert.Equal(0, Conta(Onde))
                End Sub)
        Finally
            Ambiente.Limpa("DELETE FROM " & Onde)
        End Try
    End Sub

    <Fact>
    Public Sub Alojamentos_EditaOAlojamentoDoEstadoSP()
        Const Onde = "ALJ_CAD_ALOJAMENTO WHERE alcCodEmpresa = '001' AND alcCodAlojamento = '01'"
        Try
            Ambiente.NaTela(Of F77AlojamentoCadastro)(Function(m) m.mnuCadOpc_016,
                Sub(t)
                    ClicaAlojamento(t, "01")
                    Ambiente.Aperta(t.CRTBAR1, "EDITA")
                    Dim ed = Tela(Of F77AlojamentoEdita)()
                    ' Read from the seeded lodging 01.
                    Assert.Equal("SP", ed.txEndEstado.Text)
                    ed.txEndCidade.Text = "CAMPINAS" : ed.TxVagas.Text = "12"
                    Ambiente.Aperta(ed.CRTBAR1, "SALVA")
                    Ambiente.Aperta(ed.CRTBAR1, "SAI")
                End Sub)
            ' Read after the screen has closed. The name is kept, the city and vacancies are
            ' updated, and the available count follows the new total.
            Assert.Equal("ALOJAMENTO CENTRAL|CAMPINAS|SP|12|12", Valor("SELECT CONCAT_WS('|', alcRazaoSocial, alcEndCidade, alcEndEstado, alcNroVagas, alcNroVagasDisp) FROM " & Onde))
        Finally
            ' Restores the city and the vacancy counts of the seeded row.
            Ambiente.Limpa("UPDATE ALJ_CAD_ALOJAMENTO SET alcEndCidade = 'SAO PAULO', alcNroVagas = 10, alcNroVagasDisp = 10 WHERE alcCodEmpresa = '001' AND alcCodAlojamento = '01'")
        End Try
    End Sub

    <Fact>
    Public Sub Alojamentos_ImprimeOControleMensalDoAlojamentoEscolhido()
        ' Person 1 lodged from 10 to 20 March 2025.
        Ambiente.Executa("INSERT INTO ALJ_VINC_ALOJAMENTO (alvCodAlojamento, alvCodEmpresa, alvCodPessoa, alvDataEntrada, alvDataSaida) VALUES ('01', '001', 1, '2025-03-10', '2025-03-20')")
        ' The export, first, goes to the file the Save dialog proposes.
        Dim exportado = IO.Path.Combine(HSIS.DiretorioTemp, "ControleAlojados.txt")
        ' Deleted first, so the read below finds only this run's export.
        IO.File.Delete(exportado)
        Try
            ' The returned text is what the test later checks for destination and selection
            ' formula.
            Dim texto = Ambiente.Imprime(Of F77AlojamentoCadastro)(Function(m) m.mnuCadOpc_016, "ractra",
                Sub(t)
                    ClicaAlojamento(t, "01")
                    Ambiente.Aperta(t.CRTBAR1, "IMPRIME")
                    Dim imp = Tela(Of f77AlojamentoImprime)()
                    ' The competence mask gets the year and month of the stay inserted above.
                    imp.OpRel(2).Value = True : imp.optOpc(1).Value = True : imp.MskCompet.Text = "202503"
                    ' The Save dialog is accepted through its AcceptButton, which keeps the
                    ' proposed file name.
                    Dim r = New Respondedor().Quando(Respondedor.Janela("Salva como"), Sub(f) DirectCast(f.AcceptButton, Button).PerformClick())
                    ' With the box checked, this IMPRIME writes the export file.
                    imp.ChkExporta.Value = VBLibrary.VBRUN.CheckBoxConstants.vbChecked
                    Ambiente.Aperta(imp.CRTBAR1, "IMPRIME")
                    ' The Save dialog appeared and was answered.
                    Assert.Equal(0, r.Pendentes)
                    ' With the box unchecked, the next IMPRIME goes to the preview destination
                    ' asserted below.
                    imp.ChkExporta.Value = VBLibrary.VBRUN.CheckBoxConstants.vbUnchecked
                    Ambiente.Aperta(imp.CRTBAR1, "IMPRIME")
                    VBLibrary.VB6Methods.Unload6(imp)
                End Sub)
            Assert.Contains("ractrj", IO.File.ReadAllText(exportado))
            Assert.Contains("Destino: crDestinationPreview", texto)
            ' 31 rows, one per day of the month. Entrada marks day 10 and Saida day 20; Antigo is
            ' 0 on the entry day, 1 on the exit day and 0 after it.
            Assert.Equal("31|1|1|0|1|0", Valor("SELECT CONCAT_WS('|', COUNT(*), SUM(Entrada * (Dia = 10)), SUM(Saida * (Dia = 20)), SUM(Antigo * (Dia = 10)), SUM(Antigo * (Dia = 20)), SUM(Antigo * (Dia = 21)))" &
                                               " FROM ALJ_CTRL_ALOJAMENTO WHERE CodEmpresa = '001' AND CodAlojamento = '01'"))
            ' The braces are escaped for the regex, and any station number is accepted.
            Assert.Matches("\{ALJ_CTRL_ALOJAMENTO.CodEmpresa} = '001' AND \{ALJ_CTRL_ALOJAMENTO.NroEstacao} = \d+ AND \{ALJ_CTRL_ALOJAMENTO.CodAlojamento} = '01'", texto)
        Finally
            ' Removes the inserted stay and every control row of the company.
            Ambiente.Limpa("DELETE FROM ALJ_VINC_ALOJAMENTO WHERE alvCodAlojamento = '01' AND alvCodPessoa = 1", "DELETE FROM ALJ_CTRL_ALOJAMENTO WHERE CodEmpresa = '001'")
            IO.File.Delete(exportado)
        End Try
    End Sub

    ''' <summary>A lodger who entered before the month and leaves in it counts in the opening balance, so the
    ''' balance after the exit is zero, not negative.</summary>
    <Fact>
    Public Sub Alojamentos_ControleMensalContaNoSaldoQuemEntrouAntesDoMesESaiNele()
        ' The stay starts in the month before the printed one and ends on day 15 of it.
        Ambiente.Executa("INSERT INTO ALJ_VINC_ALOJAMENTO (alvCodAlojamento, alvCodEmpresa, alvCodPessoa, alvDataEntrada, alvDataSaida) VALUES ('01', '001', 1, '2025-02-20', '2025-03-15')")
        Try
            Ambiente.Imprime(Of F77AlojamentoCadastro)(Function(m) m.mnuCadOpc_016, "ractra",
                Sub(t)
                    ClicaAlojamento(t, "01")
                    Ambiente.Aperta(t.CRTBAR1, "IMPRIME")
                    Dim imp = Tela(Of f77AlojamentoImprime)()
                    imp.OpRel(2).Value = True : imp.optOpc(1).Value = True : imp.MskCompet.Text = "202503"
                    Ambiente.Aperta(imp.CRTBAR1, "IMPRIME")
                    VBLibrary.VB6Methods.Unload6(imp)
                End Sub)
            ' Antigo is 1 on day 1, exit on day 15, and none left on day 16.
            Assert.Equal("1|1|0", Valor("SELECT CONCAT_WS('|', SUM(Antigo * (Dia = 1)), SUM(Saida * (Dia = 15)), SUM(Antigo * (Dia = 16)))" &
                                        " FROM ALJ_CTRL_ALOJAMENTO WHERE CodEmpresa = '001' AND CodAlojamento = '01'"))
        Finally
            Ambiente.Limpa("DELETE FROM ALJ_VINC_ALOJAMENTO WHERE alvCodAlojamento = '01' AND alvCodPessoa = 1", "DELETE FROM ALJ_CTRL_ALOJAMENTO WHERE CodEmpresa = '001'")
        End Try
    End Sub

    ''' <summary>Solicitação de Inclusão de Dependente ▸ Efetiva on the open request 2 (PEDRO, of JOSE): the dependant
    ''' screen comes prefilled, its save adds him to JOSE's dependants, and the request is approved.</summary>
    <Fact>
    Public Sub SolicitacaoDeDependente_EfetivaIncluiODependenteEAprovaOPedido()
        Try
            Ambiente.NaTela(Of F77CadSolicDepend)(Function(m) m.mnuCadOpc_020,
                Sub(t)
                    ' The dependant editor that Efetiva opens is saved as it comes, so the stored
                    ' values are the request's prefill.
                    Dim r = New Respondedor().Quando(Respondedor.Janela("Inclui Dependente"), Sub(f) Ambiente.Aperta(DirectCast(f, f76CadDependEdita).CRTBAR1, "SALVA"))
                    ' Request 2 is picked by its number in column 0.
                    Ambiente.ClicaLinha(t.grGrid, 0, "2")
                    t.cmdEfetiva.PerformClick()
                    Assert.Equal(0, r.Pendentes)
                End Sub)
            ' Name, mother, type, birth date and sex all come from the request.
            Assert.Equal("PEDRO DA SILVA|MARIA SOUZA|3|2020-07-10|1", Valor("SELECT CONCAT_WS('|', depNomeDepend, depNomeMae, depTipoDepend, DATE(depDataNascDep), depSexoDepend) FROM DEPENDENTE WHERE depCodPessoa = 1 AND depNroDepend = 2"))
            ' Status 1 after the approval.
            Assert.Equal("1", Valor("SELECT Status FROM SOLICITACAO_DEPEND WHERE CodEmpresa = '001' AND NroSolicitacao = 2"))
        Finally
            ' Reopens the request with no approver and drops the added dependants.
            Ambiente.Limpa("DELETE FROM DEPENDENTE WHERE depCodPessoa = 1 AND depNroDepend > 1",
                           "UPDATE SOLICITACAO_DEPEND SET Status = 0, CodAprovador = NULL WHERE CodEmpresa = '001' AND NroSolicitacao = 2")
        End Try
    End Sub

    ''' <summary>Solicitação de Inclusão de Dependente: a request sent without the dependant's birth date (3, LUIZ, of
    ''' JOSE) is listed, its date blank.</summary>
    <Fact>
    Public Sub SolicitacaoDeDependente_ListaOPedidoSemDataDeNascimento()
        Ambiente.AbreSessao()
        ' The column list leaves out a birth date, so the request row has none.
        Executa("INSERT INTO SOLICITACAO_DEPEND (CodEmpresa, NroSolicitacao, CodSolicitante, NomeDepend, SexoDepend, EstadoCivil, NomeMae, TipoDepend, CpfDep, DataInclusao, Status, OrigemSolicitacao, CodPessoaDepend) VALUES ('001', 3, 1, 'LUIZ DA SILVA', '1', '1', 'MARIA SOUZA', '3', '', '2026-12-12', 0, 0, 1)")
        Try
            Ambiente.NaTela(Of F77CadSolicDepend)(Function(m) m.mnuCadOpc_020,
                Sub(t)
                    Ambiente.ClicaLinha(t.grGrid, 0, "3")
                    ' Column 5 of the chosen row must be blank.
                    Assert.Equal("", Trim(t.grGrid.TextMatrix(t.grGrid.Row, 5)))
                End Sub)
        Finally
            Ambiente.Limpa("DELETE FROM SOLICITACAO_DEPEND WHERE CodEmpresa = '001' AND NroSolicitacao = 3")
        End Try
    End Sub
End Class
