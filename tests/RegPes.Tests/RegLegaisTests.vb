Imports System.Linq
Imports RegPes

''' <summary>Reg. Legais: each job through its screen as the menu opens it.</summary>
Public Class RegLegaisTests

    <Fact>
    Public Sub Afastamentos_IncluiEExcluiUmAfastamento()
        ' Shared by the check after the save and the one after the delete; the date typed as
        ' 01/09/2025 is matched as '2025-09-01'.
        Const Onde = "HIST_AFASTAMENTO WHERE hafCodPessoa = 1 AND hafDataInicioAfast = '2025-09-01'"
        ' An eSocial reason of its register (MOTAFAES).
        Dim motivo = CStr(Ambiente.Valor("SELECT MIN(cadCodDetAssunto) FROM MOTAFAES") & "")
        Ambiente.IncluiEExclui(Of f76HistoricoAfastamentosNv)(Function(m) m.mnuRLegOpc_000, 1,
            Sub(t)
                ' Type 10, the reason read from MOTAFAES, and a return four days after the start.
                t.txTipoAfast.Text = "10" : t.txMotivo.Text = motivo : t.txeDataInicio.Text = "01/09/2025" : t.txeDataRetorno.Text = "05/09/2025"
            End Sub,
            Sub() Assert.Equal(1, Conta(Onde & " AND hafTipoAfastamento = '10' AND hafDataRetorno = '2025-09-05' AND hafMotivoAfastamento = '" & motivo & "' AND hafNroRegistro = 1")), 2, "01/09/2025", "Confirmação")
        ' Once the include and the delete have both run, no absence starting on that date is left
        ' for person 1.
        Assert.Equal(0, Conta(Onde))
    End Sub

    <Fact>
    Public Sub SolicitacaoDeMovimento_IncluiEExcluiUmaSolicitacao()
        ' Shared by both counts: the one after the save and the one after the delete.
        Const Onde = "PES_SOLICITACAO_MOVIMENTO WHERE CodSolicitante = 1 AND CodPessoaMov = 4 AND Justificativa1 = 'FERIAS DA EQUIPE'"
        Ambiente.NaTela(Of f77CadSolicMovimento)(Function(m) m.mnuRLegOpc_008,
            Sub(t)
                ' The assertion at the end needs r.Pendentes to be 0 after the include and the
                ' delete.
                Dim r = New Respondedor().Quando(Respondedor.Mensagem("Confirmação"), Respondedor.Clica(""))
                Ambiente.Aperta(t.CRTBAR1, "INCLUI")
                ' The number the screen gives the new request, used to find the saved row and its
                ' grid line.
                Dim nro = t.txCodSolicitacao.Text
                ' JOSE (1) asks that MARIA (4) move to branch 1, lotação 01.
                t.CRMATR1.CR_SetPessoa(1) : t.CRMATR2.CR_SetPessoa(4)
                ' Index 0 of the company list is the one stored as '001', as the count below
                ' checks.
                t.cbEmpresaDestino.ListIndex = 0 : t.txeFilialDestino.Text = "1" : t.cbLotacaoDestino.ListIndex = 0
                t.txJustificativa1.Text = "FERIAS DA EQUIPE"
                Ambiente.Aperta(t.CRTBAR1, "SALVA")
                ' The new request is saved with Situacao 0.
                Assert.Equal(1, Conta(Onde & " AND NroSolicitacao = " & nro & " AND CodEmpresaDestino = '001' AND Situacao = 0"))
                ' Column 0 of grGrid holds the request number.
                Ambiente.ClicaLinha(t.grGrid, 0, nro)
                Ambiente.Aperta(t.CRTBAR1, "EXCLUI")
                Assert.Equal(0, Conta(Onde))
                Assert.Equal(0, r.Pendentes)
            End Sub)
    End Sub

    ''' <summary>Solicitação de Movimento: JOSE's second request for MARIA (2) is the one edited, not the seed's first of
    ''' that pair; its save keeps the approver picked (JOSE) and leaves the first request as it was.</summary>
    <Fact>
    Public Sub SolicitacaoDeMovimento_EditaOSegundoPedidoDoMesmoParComOAprovador()
        Ambiente.AbreSessao()
        ' Request 2 for the same requester (1) and person (4), with Situacao 1; the seed's request
        ' 1 for that pair is the one checked untouched below.
        Ambiente.Executa("INSERT INTO PES_SOLICITACAO_MOVIMENTO (CodSolicitante, NroSolicitacao, CodPessoaMov, DataInclusao, CodEmpresaDestino, NroFilialDestino, CodLotacDestino, Justificativa1, OrigemSolicitacao, Situacao) VALUES (1, 2, 4, '2025-06-01', '001', 1, '01', 'SEGUNDO PEDIDO', 0, 1)")
        Try
            Ambiente.NaTela(Of f77CadSolicMovimento)(Function(m) m.mnuRLegOpc_008,
                Sub(t)
                    ' The row reading 2 in column 0 is selected, not the seed's request 1.
                    Ambiente.ClicaLinha(t.grGrid, 0, "2")
                    Ambiente.Aperta(t.CRTBAR1, "EDITA")
                    ' The form must load request 2's justification, which proves the selected row
                    ' was the one opened.
                    Assert.Equal("SEGUNDO PEDIDO", t.txJustificativa1.Text)
                    ' CRMATR3 sets the approver, person 1, as checked after the save.
                    t.CRMATR3.CR_SetPessoa(1)
                    Ambiente.Aperta(t.CRTBAR1, "SALVA")
                End Sub)
            ' Checked after the screen has closed: request 2 keeps its text and now has approver
            ' 1.
            Assert.Equal(1, Conta("PES_SOLICITACAO_MOVIMENTO WHERE NroSolicitacao = 2 AND Justificativa1 = 'SEGUNDO PEDIDO' AND CodAprovador = 1"))
            ' Request 1 of the same pair still has its own justification after the save.
            Assert.Equal(1, Conta("PES_SOLICITACAO_MOVIMENTO WHERE NroSolicitacao = 1 AND Justificativa1 = 'REFORCO DA EQUIPE'"))
        Finally
            ' Runs even after a failure, so only the seed's request is left.
            Ambiente.Limpa("DELETE FROM PES_SOLICITACAO_MOVIMENTO WHERE NroSolicitacao = 2")
        End Try
    End Sub

    <Fact>
    Public Sub FichaDeRegistro_MostraAPessoaEImprimeASuaFicha()
        ' Imprime returns the report's text, which is searched after the screen closes for the
        ' record selection formula.
        Dim texto = Ambiente.Imprime(Of f76FichaRegistro)(Function(m) m.mnuRLegOpc_006, "rafcad",
            Sub(t)
                t.CRMATR1.CR_SetPessoa(4)
                ' The employer tab and MARIA's admission.
                Assert.Equal("EMPRESA MODELO LTDA", Trim(t.txRazaoSocial.Text))
                ' The admission date that the admission-date test restores for person 4.
                Assert.Equal("01/03/2021", t.txeAdmissao.FormattedText)
                Ambiente.Aperta(t.CRTBAR1, "IMPRIME")
                ' Single needs exactly one fFichaGeralImp to be open once IMPRIME is pressed.
                Dim imp = Application.OpenForms.OfType(Of fFichaGeralImp)().Single()
                ' The first report in the list is chosen before printing.
                imp.lstNomeRel.Selected(0) = True
                Ambiente.Aperta(imp.CRTBAR1, "IMPRIME")
                ' Unloaded here, so the print dialog doesn't stay open after the screen closes.
                VBLibrary.VB6Methods.Unload6(imp)
            End Sub)
        ' Company '001' and branch key 0 are in the formula, together with registration 4 below.
        Assert.Contains("{MATRICULA_EXTERNA.mteCodEmpresa} = '001' and {MATRICULA_EXTERNA.mteNroFilialChave} = 0", texto)
        Assert.Contains("{MATRICULA_EXTERNA.mteNroMatrExterno} = 4", texto)
    End Sub

    <Fact>
    Public Sub GerenciadorDeFotos_RemoveAFotoDaPessoa()
        ' JOSE's photo, kept aside (as person 999) to be put back.
        Ambiente.AbreSessao()
        ' Person 1's photo is copied under code 999 before it is removed.
        Ambiente.Executa("INSERT INTO PESSOA_FOTO1 (ftoCodPessoa, ftoFoto) SELECT 999, ftoFoto FROM PESSOA_FOTO1 WHERE ftoCodPessoa = 1")
        Try
            Ambiente.NaTela(Of F77GerFotos)(Function(m) m.mnuRLegOpc_007,
                Sub(t)
                    Dim r = New Respondedor().Quando(Respondedor.Mensagem("Confirmação"), Respondedor.Clica(""))
                    t.CRMATR1.CR_SetPessoa(1)
                    ' The Confirmação queued above answers the question the remove raises.
                    t.cmdRemove.PerformClick()
                    ' Every photo row of person 1 is gone.
                    Assert.Equal(0, Conta("PESSOA_FOTO1 WHERE ftoCodPessoa = 1"))
                    Assert.Equal(0, r.Pendentes)
                End Sub)
        Finally
            Ambiente.AbreSessao()
            ' The delete comes first, so if the remove failed, the renamed copy doesn't end up
            ' beside the photo still there.
            Ambiente.Executa("DELETE FROM PESSOA_FOTO1 WHERE ftoCodPessoa = 1")
            ' The saved copy becomes person 1's photo again.
            Ambiente.Executa("UPDATE PESSOA_FOTO1 SET ftoCodPessoa = 1 WHERE ftoCodPessoa = 999")
        End Try
    End Sub

    ''' <summary>Solicitação de Movimento ▸ Efetiva: the seed's approved request fills Movimentação, which shows and saves it.</summary>
    <Fact>
    Public Sub SolicitacaoDeMovimento_Efetiva_SalvaAMovimentacaoPreenchida()
        Ambiente.AbreSessao()
        ' Person 4's rows in the movement tables are copied aside, and schedule 002 is created.
        Guarda(4, False)
        Try
            Ambiente.NaJanelaPrincipal(
                Sub(mdi)
                    ' Opened straight from the menu, because the test then works with two forms,
                    ' the request screen and the movement screen.
                    mdi.mnuRLegOpc_008.PerformClick()
                    ' The form's default instance, the one the menu click showed.
                    Dim f = RegPes.My.MyProject.Forms.f77CadSolicMovimento
                    ' Row and RowSel both point to row 1 before the click.
                    f.grGrid.Row = 1 : f.grGrid.RowSel = 1
                    ' OnClick is protected, so it is called by reflection to run the grid's Click
                    ' handling for the row just set.
                    GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.grGrid, {EventArgs.Empty})
                    ' Efetiva must open the movement screen filled from the selected request.
                    f.cmdEfetiva.PerformClick()
                    Dim mov = RegPes.My.MyProject.Forms.fMovimento
                    Try
                        ' It must be visible and inside the main window, not a separate form.
                        Assert.True(mov.Visible AndAlso mov.IsMdiChild, "Movimentação não apareceu")
                        Assert.Equal("01", mov.txCodLotacao.Text)
                        ' The origin date comes from the request, not from anything typed.
                        Assert.Equal("02/05/2025", mov.txeDtMovOrigem.Text)
                        ' What the request doesn't give is picked; then the filled form is saved.
                        Completa(mov, "01")
                        Dim r = New Respondedor().Quando(Respondedor.Mensagem("AVISO"), Respondedor.Clica(""))
                        Ambiente.Aperta(mov.CRTBAR1, "SALVA")
                        Assert.Equal(0, r.Pendentes)
                        ' The saved history's movement date is 2025-05-05, with branch 1.
                        Assert.Equal(1, Conta("HIST_MOVIMENTACAO WHERE hmvCodPessoa = 4 AND hmvDataMovimentacao = '2025-05-05' AND hmvNroFilial = 1"))
                    Finally
                        ' Both forms are unloaded even after a failed assertion, so later tests
                        ' don't find them open.
                        VBLibrary.VB6Methods.Unload6(mov)
                        VBLibrary.VB6Methods.Unload6(f)
                    End Try
                End Sub)
        Finally
            Ambiente.AbreSessao()
            ' Person 4's rows and schedule 002 are put back as they were before the test.
            Guarda(4, True)
        End Try
    End Sub

    ''' <summary>Picks on Movimentação what a movement needs beyond company, branch and dates: the movement types,
    ''' schedule, GPS and union (each list's first row, or that schedule) and the lotação; keeps registration and register numbers.</summary>
    Private Shared Sub Completa(ByVal mov As fMovimento, ByVal lotacao As String, Optional ByVal horario As String = Nothing)
        ' One answer per list, queued in the same order as the buttons clicked below: 3 and 4 both
        ' open "Tipos de Movimentação", then 11 Lotação, 12 Horários, 13 GRPS and 15 Sindicatos.
        Dim r As New Respondedor
        For Each lista In {"Tipos de Movimentação", "Tipos de Movimentação", "Lotação", "Horários", "Cód. GRPS", "Sindicatos"}
            ' Only Lotação and Horários are given a code; every other list gets Nothing, its first
            ' row. When horario is omitted, Horários also takes the first row.
            r.Quando(Respondedor.Janela(lista), Escolhe(If(lista = "Lotação", lotacao, If(lista = "Horários", horario, Nothing))))
        Next
        For Each i As Short In {3, 4, 11, 12, 13, 15}
            mov.cmdPList(i).PerformClick()
        Next
        ' Option 0 of each group keeps the current registration and register numbers.
        mov.opAltMatr(0).Value = True : mov.opAltNroReg(0).Value = True
        ' Every queued answer must have been used by the six buttons.
        Assert.Equal(0, r.Pendentes)
    End Sub

    ''' <summary>Chooses in a pick list the row of that code (Nothing: the first row).</summary>
    Private Shared Function Escolhe(ByVal codigo As String) As Action(Of Form)
        Return Sub(f)
                   ' The pick list must hold exactly one ListView.
                   Dim lv = f.Controls.OfType(Of ListView)().Single()
                   ' Codes are trimmed before comparing, and Single throws unless exactly one row
                   ' matches.
                   If codigo IsNot Nothing Then lv.Items.Cast(Of ListViewItem)().Single(Function(i) Trim(i.Text) = codigo).Selected = True
                   ' The form's accept button confirms the pick.
                   f.AcceptButton.PerformClick()
               End Sub
    End Function

    ''' <summary>Movimentação (CST0139): JOSE (1) picked, Incluir, Cancelar leaves Incluir off; then MARIA (4) moves to the
    ''' second branch, lotação 02 and schedule 002, with a document date (Documentos) found in each history; read back, then put back.</summary>
    <Fact>
    Public Sub Movimentacao_MoveAPessoaParaOutraFilialELotacao()
        Ambiente.AbreSessao()
        Guarda(4, False)
        Try
            Ambiente.NaTela(Of fMovimento)(Function(m) m.mnuRLegOpc_001,
                Sub(t)
                    t.CRMATR1.CR_SetPessoa(1)
                    Ambiente.Aperta(t.CRTBAR1, "INCLUI")
                    ' CANCELA right after INCLUI, still with person 1.
                    Ambiente.Aperta(t.CRTBAR1, "CANCELA")
                    ' Cancelar forgets the person: Incluir can't be pressed.
                    Assert.Throws(Of Xunit.Sdk.TrueException)(Sub() Ambiente.Aperta(t.CRTBAR1, "INCLUI"))
                    t.CRMATR1.CR_SetPessoa(4)
                    ' Person 4 picked afresh, and then INCLUI works.
                    Ambiente.Aperta(t.CRTBAR1, "INCLUI")
                    ' Each Quando returns the same Respondedor, so the calls chain; company 001
                    ' and branch 2.
                    Dim r = New Respondedor().Quando(Respondedor.Janela("Empresas"), Escolhe("001")).Quando(Respondedor.Janela("Filiais"), Escolhe("2"))
                    ' Buttons 1 and 2 open the Empresas and Filiais lists queued above.
                    t.cmdPList(1).PerformClick() : t.cmdPList(2).PerformClick()
                    ' Lotação 02 and schedule 002, the one Guarda created.
                    Completa(t, "02", "002")
                    ' Origin 31/08, destination the next day 01/09, document 28/08; the assertions
                    ' below look for '2025-09-01' and '2025-08-28'.
                    t.txeDtMovOrigem.Text = "31/08/2025" : t.txeDtMovDestino.Text = "01/09/2025" : t.txeDataDocumento.Text = "28/08/2025"
                    ' Added to the same Respondedor just before the save.
                    r.Quando(Respondedor.Mensagem("AVISO"), Respondedor.Clica(""))
                    Ambiente.Aperta(t.CRTBAR1, "SALVA")
                    Assert.Equal(0, r.Pendentes)
                    ' Branch 2 in the person's row.
                    Assert.Equal(1, Conta("PESSOA_PESS WHERE pesCodPessoa = 4 AND pesNroFilial = 2"))
                    Assert.Equal(1, Conta("PESSOA_FUNC WHERE pfuCodPessoa = 4 AND pfuCodLotacao = '02'"))
                    ' The document date reaches each history written by the save: movement, GFIP
                    ' code, lotação and schedule.
                    Assert.Equal(1, Conta("HIST_MOVIMENTACAO WHERE hmvCodPessoa = 4 AND hmvDataMovimentacao = '2025-09-01' AND hmvNroFilial = 2 AND hmvDataDocumento = '2025-08-28'"))
                    Assert.Equal(1, Conta("HIST_COD_GFIP WHERE hcgCodPessoa = 4 AND hcgDataCodigo = '2025-09-01' AND hcgDataDocumento = '2025-08-28'"))
                    Assert.Equal(1, Conta("HIST_LOTACAO WHERE hltCodPessoa = 4 AND hltCodLotacao = '02' AND hltDataDocumento = '2025-08-28'"))
                    Assert.Equal(1, Conta("RGL_HISTORICO_HORARIO WHERE CodPessoa = 4 AND DataAlteracao = '2025-09-01' AND CodHorario = '002' AND DataDocumento = '2025-08-28'"))
                End Sub, "CST0139")
        Finally
            Ambiente.AbreSessao()
            Guarda(4, True)
        End Try
    End Sub

    ''' <summary>The persons' rows (a list: "1, 4") in the tables a movement writes: kept aside (repoe False), or put back as they were;
    ''' meanwhile a second schedule, 002, to move to.</summary>
    Private Shared Sub Guarda(ByVal pessoa As String, ByVal repoe As Boolean)
        ' Schedule 002 is inserted when rows are put aside and deleted when they are put back.
        Ambiente.Executa(If(repoe, "DELETE FROM RGL_HORARIO WHERE CodHorario = '002'",
                            "INSERT INTO RGL_HORARIO (CodEmpresa, CodHorario, Descricao, CodGrupo, Habilitado) VALUES ('001', '002', 'NOTURNO 22-06', '01', '0')"))
        ' The schedule history's columns have no prefix.
        For Each t In {"MATRICULA_EXTERNA mte", "PESSOA_PESS pes", "PESSOA_FUNC pfu", "PESSOA_FIS_FUNC pff", "HIST_MOVIMENTACAO hmv", "HIST_COD_GFIP hcg", "HIST_LOTACAO hlt", "RGL_HISTORICO_HORARIO "}
            ' Split on the space: "PESSOA_PESS pes" gives the table and the prefix of its
            ' CodPessoa column, and the trailing space keeps a second element for the schedule
            ' history.
            Dim p = Split(t)
            If repoe Then
                ' The rows now present for these persons are deleted, the copies inserted back,
                ' and the GUARDA_ table dropped, so a later Guarda(…, False) can create it again.
                Ambiente.Executa("DELETE FROM " & p(0) & " WHERE " & p(1) & "CodPessoa IN (" & pessoa & ")")
                Ambiente.Executa("INSERT INTO " & p(0) & " SELECT * FROM GUARDA_" & p(0))
                Ambiente.Executa("DROP TABLE GUARDA_" & p(0))
            Else
                ' pessoa goes into IN (…) as it is, so "1, 4" puts both persons aside at once.
                Ambiente.Executa("CREATE TABLE GUARDA_" & p(0) & " AS SELECT * FROM " & p(0) & " WHERE " & p(1) & "CodPessoa IN (" & pessoa & ")")
            End If
        Next
    End Sub

    ''' <summary>Movimentação Coletiva (CST0139): MARIA (4), then in a second Processa of the same session JOSE (1), picked by
    ''' Executa Seleção, move to the second branch, lotação 02 and schedule 002, with their histories and the document date; the progress window closes.</summary>
    <Fact>
    Public Sub MovimentacaoColetiva_ProcessaDuasVezesComHistoricos()
        Ambiente.AbreSessao()
        ' Both persons' rows are put aside, because both get moved.
        Guarda("1, 4", False)
        Try
            Ambiente.NaTela(Of f76TransfColab)(Function(m) m.mnuRLegOpc_002,
                Sub(t)
                    ' Queued in the order of the buttons clicked below: Empresas, Filiais,
                    ' Lotação, two Tipos de Movimentação and Horários.
                    Dim r = New Respondedor().Quando(Respondedor.Janela("Empresas"), Escolhe("001")).Quando(Respondedor.Janela("Filiais"), Escolhe("2")) _
                        .Quando(Respondedor.Janela("Lotação"), Escolhe("02")).Quando(Respondedor.Janela("Tipos de Movimentação"), Escolhe(Nothing)).Quando(Respondedor.Janela("Tipos de Movimentação"), Escolhe(Nothing)) _
                        .Quando(Respondedor.Janela("Horários"), Escolhe("002"))
                    For Each i As Short In {1, 2, 11, 3, 4, 12}
                        ' The movement types' buttons are on the tab Transferência (3), the schedule's on the next.
                        If i = 3 Then t.SSTab1.Tab = 3
                        ' Tab 4 is shown before button 12.
                        If i = 12 Then t.SSTab1.Tab = 4
                        t.cmdPList(i).PerformClick()
                    Next
                    ' Before JOSE's function of trust (from 10/01/2025), during which CST0139 doesn't move him.
                    t.txeDtMovOrigem.Text = "31/12/2024" : t.txeDtMovDestino.Text = "01/01/2025" : t.txeDataDocumento.Text = "20/12/2024"
                    ' chkGeraHist is checked, so the history rows checked below are required.
                    t.chkGeraHist.Value = 1
                    ' Person 4 first, then person 1, with no new screen between the two runs.
                    For Each pessoa In {4, 1}
                        ' Executa Seleção fills List1.
                        t.cmdExecSelec.PerformClick()
                        ' The List1 entry whose ItemData equals the person code gets selected;
                        ' Single requires exactly one such entry.
                        t.List1.Selected(Enumerable.Range(0, t.List1.ListCount).Single(Function(i) t.List1.ItemData(i) = pessoa)) = True
                        t.opAltMatr(0).Value = True : t.opAltNroReg(0).Value = True
                        ' GPS and union kept (Confirmação); the expired exams' warnings go on (AVISO).
                        For Each titulo In {"Confirmação", "Confirmação", "AVISO", "AVISO"}
                            ' Four message answers are queued again for each run.
                            r.Quando(Respondedor.Mensagem(titulo), Respondedor.Clica(""))
                        Next
                        t.cmdPrograma.PerformClick()
                        ' On failure, the message lists what the Respondedor saw.
                        Assert.True(r.Pendentes = 0, String.Join(", ", r.Vistos))
                        Assert.False(CR77Lib.oProgresso.Visible, "O progresso ficou aberto")
                        ' # becomes the person code; for pffNroRegistro = # the register number
                        ' must still equal the person code, so person 4 keeps register 4 because
                        ' option 0 keeps it. Two movement rows are expected: one on the
                        ' destination date and one on the origin date.
                        For Each onde In {"PESSOA_PESS WHERE pesCodPessoa = # AND pesNroFilial = 2", "PESSOA_FUNC WHERE pfuCodPessoa = # AND pfuCodLotacao = '02'",
                                          "PESSOA_FIS_FUNC WHERE pffCodPessoa = # AND pffNroRegistro = #", "HIST_MOVIMENTACAO WHERE hmvCodPessoa = # AND hmvDataMovimentacao = '2025-01-01' AND hmvNroFilial = 2 AND hmvDataDocumento = '2024-12-20'",
                                          "HIST_MOVIMENTACAO WHERE hmvCodPessoa = # AND hmvDataMovimentacao = '2024-12-31' AND hmvDataDocumento = '2024-12-20'",
                                          "HIST_LOTACAO WHERE hltCodPessoa = # AND hltDataEntrada = '2025-01-01' AND hltCodLotacao = '02'", "HIST_COD_GFIP WHERE hcgCodPessoa = # AND hcgDataCodigo = '2025-01-01' AND hcgNroFilial = 2",
                                          "RGL_HISTORICO_HORARIO WHERE CodPessoa = # AND DataAlteracao = '2025-01-01' AND CodHorario = '002'"}
                            ' Each condition must match exactly one row, and a failure names the
                            ' condition and the person.
                            Assert.True(Conta(Replace(onde, "#", pessoa)) = 1, onde & " (" & pessoa & ")")
                        Next
                    Next
                End Sub, "CST0139")
        Finally
            Ambiente.AbreSessao()
            ' Both persons' rows and schedule 002 are put back.
            Guarda("1, 4", True)
        End Try
    End Sub

    ''' <summary>Movimentação Coletiva for one person (MARIA, 4, picked by matrícula) with a register number typed (77):
    ''' she moves to the second branch with that number.</summary>
    <Fact>
    Public Sub MovimentacaoColetiva_IndividualGravaONroDeRegistroDigitado()
        Ambiente.AbreSessao()
        Guarda("4", False)
        Try
            Ambiente.NaTela(Of f76TransfColab)(Function(m) m.mnuRLegOpc_002,
                Sub(t)
                    Dim r = New Respondedor().Quando(Respondedor.Janela("Empresas"), Escolhe("001")).Quando(Respondedor.Janela("Filiais"), Escolhe("2")) _
                        .Quando(Respondedor.Janela("Lotação"), Escolhe("02")).Quando(Respondedor.Janela("Tipos de Movimentação"), Escolhe(Nothing)).Quando(Respondedor.Janela("Tipos de Movimentação"), Escolhe(Nothing)) _
                        .Quando(Respondedor.Janela("Horários"), Escolhe("002"))
                    For Each i As Short In {1, 2, 11, 3, 4, 12}
                        If i = 3 Then t.SSTab1.Tab = 3
                        If i = 12 Then t.SSTab1.Tab = 4
                        t.cmdPList(i).PerformClick()
                    Next
                    ' No document date here.
                    t.txeDtMovOrigem.Text = "31/12/2024" : t.txeDtMovDestino.Text = "01/01/2025"
                    ' The person is picked in CRMATR1, with no Executa Seleção.
                    t.CRMATR1.CR_SetPessoa(4)
                    ' Option 1 of opAltNroReg, unlike the two-run test, so the register number is
                    ' not kept.
                    t.opAltMatr(0).Value = True : t.opAltNroReg(1).Value = True
                    ' Option 2 of opRegIndiv with 77 typed as the new register number.
                    t.opRegIndiv(2).Value = True : t.txNvNroRegistro.Text = "77"
                    For Each titulo In {"Confirmação", "Confirmação", "AVISO", "AVISO"}
                        r.Quando(Respondedor.Mensagem(titulo), Respondedor.Clica(""))
                    Next
                    t.cmdPrograma.PerformClick()
                    Assert.True(r.Pendentes = 0, String.Join(", ", r.Vistos))
                End Sub)
            ' Checked after the screen has closed: person 4 now has register 77.
            Assert.Equal(1, Conta("PESSOA_FIS_FUNC WHERE pffCodPessoa = 4 AND pffNroRegistro = 77"))
        Finally
            Ambiente.AbreSessao()
            Guarda("4", True)
        End Try
    End Sub

    ''' <summary>Substituto Função de Confiança (CST0139): JOSE (1) holds G1 with MARIA (4) as open substitute; a past
    ''' substitution of hers is included, saved and deleted.</summary>
    <Fact>
    Public Sub SubstitutoFuncaoDeConfianca_IncluiEExcluiUmaSubstituicao()
        ' Shared by the check after the save and the one after the delete.
        Const Onde = "HIST_FUNCAO_CONFIANCA WHERE CodPessoaTitular = 1 AND CodPessoaSubstituto = 4 AND DataDesignacao = '2024-06-01'"
        Ambiente.NaTela(Of F77Substitutos)(Function(m) m.mnuRLegOpc_009,
            Sub(t)
                t.CRMATR1.CR_SetPessoa(1)
                ' The open substitution's row, then Cancela, turn Inclui on.
                Ambiente.ClicaLinha(t.gridHist, 6, "10/01/2025")
                Ambiente.Aperta(t.CRTBAR1, "CANCELA")
                Ambiente.Aperta(t.CRTBAR1, "INCLUI")
                t.CRMATR2.CR_SetPessoa(4)
                ' The substitution runs from 01/06/2024 to 31/12/2024.
                t.mskDtDesignacao.Text = "01/06/2024" : t.mskDtDispensa.Text = "31/12/2024" : t.txCodAtoDesig.Text = "PORT-02/2024"
                Ambiente.Aperta(t.CRTBAR1, "SALVA")
                ' CodGratificacaoTit is G1 even though no bonus code was typed.
                Assert.Equal(1, Conta(Onde & " AND DataDispensa = '2024-12-31' AND CodAtoDesignacao = 'PORT-02/2024' AND CodGratificacaoTit = 'G1'"))
                ' The new row is found by its designation date in the same column 6.
                Ambiente.ClicaLinha(t.gridHist, 6, "01/06/2024")
                Ambiente.Aperta(t.CRTBAR1, "EXCLUI")
                Assert.Equal(0, Conta(Onde))
            End Sub, "CST0139")
    End Sub

    ''' <summary>A substitute of the second type (own table and function) is saved with the start date typed for him,
    ''' not the holder's.</summary>
    <Fact>
    Public Sub SubstitutoFuncaoDeConfianca_GuardaAVigenciaInicialDoSubstituto()
        ' Same row key as the include-and-delete test; the Finally deletes it.
        Const Onde = "HIST_FUNCAO_CONFIANCA WHERE CodPessoaTitular = 1 AND CodPessoaSubstituto = 4 AND DataDesignacao = '2024-06-01'"
        Try
            Ambiente.NaTela(Of F77Substitutos)(Function(m) m.mnuRLegOpc_009,
                Sub(t)
                    t.CRMATR1.CR_SetPessoa(1)
                    Ambiente.ClicaLinha(t.gridHist, 6, "10/01/2025")
                    Ambiente.Aperta(t.CRTBAR1, "CANCELA")
                    Ambiente.Aperta(t.CRTBAR1, "INCLUI")
                    t.CRMATR2.CR_SetPessoa(4)
                    t.mskDtDesignacao.Text = "01/06/2024" : t.mskDtDispensa.Text = "31/12/2024"
                    ' Option 1 picks the second type; the fields at index 1 below belong to it.
                    t.opTipoSubstituto(1).Value = True
                    t.txCodGrupo(1).Text = "T1" : t.mskVigTab(1).Text = "01/01/2024" : t.txCodGratif(1).Text = "G1"
                    ' 150,00 uses the comma as decimal separator; the substitute's own start is
                    ' 01/07/2024, a month after the designation date 01/06/2024.
                    t.txValor(1).Text = "150,00" : t.mskVigInicio(1).Text = "01/07/2024"
                    Ambiente.Aperta(t.CRTBAR1, "SALVA")
                End Sub, "CST0139")
            ' DATE_FORMAT turns the date into text, so the comparison doesn't depend on the date
            ' type returned; 2024-07-01 is the substitute's date, not the designation date.
            Assert.Equal("2024-07-01", CStr(Ambiente.Valor("SELECT DATE_FORMAT(DataVigenciaInicioSub, '%Y-%m-%d') FROM " & Onde)))
        Finally
            ' Runs even after a failure, removing the saved substitution.
            Ambiente.Limpa("DELETE FROM " & Onde)
        End Try
    End Sub
End Class
