Imports System.Linq
Imports RegPes

''' <summary>Reg. Legais: each job through its screen as the menu opens it.</summary>
Public Class RegLegaisTests

    <Fact>
    Public Sub MovimentacaoColetiva_AbreComTipoDePessoaEscolhido()
        Ambiente.NaJanelaPrincipal(
            Sub(mdi)
                A_ADM.P_movTipoPessoa = ""
                mdi.mnuRLegOpc_002.PerformClick()
                Dim t = Application.OpenForms.OfType(Of f76TransfColab)().Single()
                ' The run writes PESSOA_FIS_FUNC and the history rows for the person type chosen here.
                Assert.Equal(0, t.cbTpPes.ListIndex)
                Assert.Equal(Split(t.cbTpPes.Text, "-")(0), A_ADM.P_movTipoPessoa)
                VBLibrary.VB6Methods.Unload6(t)
            End Sub)
    End Sub

    ''' <summary>How many rows the query counts.</summary>
    Private Shared Function Conta(ByVal sql As String) As Integer
        Return CInt(Ambiente.Valor("SELECT COUNT(*) FROM " & sql))
    End Function

    <Fact>
    Public Sub Afastamentos_IncluiEExcluiUmAfastamento()
        Const Onde = "HIST_AFASTAMENTO WHERE hafCodPessoa = 1 AND hafDataInicioAfast = '2025-09-01'"
        Ambiente.NaTela(Of f76HistoricoAfastamentosNv)(Function(m) m.mnuRLegOpc_000,
            Sub(t)
                Dim r = New Respondedor().Quando(Respondedor.Mensagem("Confirmação"), Respondedor.Clica(""))
                ' An eSocial reason of its register (MOTAFAES).
                Dim motivo = CStr(Ambiente.Valor("SELECT MIN(cadCodDetAssunto) FROM MOTAFAES") & "")
                t.CRMATR1.CR_SetPessoa(1)
                Ambiente.Aperta(t.CRTBAR1, "INCLUI")
                t.txTipoAfast.Text = "10" : t.txMotivo.Text = motivo : t.txeDataInicio.Text = "01/09/2025" : t.txeDataRetorno.Text = "05/09/2025"
                Ambiente.Aperta(t.CRTBAR1, "SALVA")
                Assert.Equal(1, Conta(Onde & " AND hafTipoAfastamento = '10' AND hafDataRetorno = '2025-09-05' AND hafMotivoAfastamento = '" & motivo & "' AND hafNroRegistro = 1"))
                Ambiente.ClicaLinha(t.grCot, 2, "01/09/2025")
                Ambiente.Aperta(t.CRTBAR1, "EXCLUI")
                Assert.Equal(0, Conta(Onde))
                Assert.Equal(0, r.Pendentes)
            End Sub)
    End Sub

    <Fact>
    Public Sub SolicitacaoDeMovimento_IncluiEExcluiUmaSolicitacao()
        Const Onde = "PES_SOLICITACAO_MOVIMENTO WHERE CodSolicitante = 1 AND CodPessoaMov = 4 AND Justificativa1 = 'FERIAS DA EQUIPE'"
        Ambiente.NaTela(Of f77CadSolicMovimento)(Function(m) m.mnuRLegOpc_008,
            Sub(t)
                Dim r = New Respondedor().Quando(Respondedor.Mensagem("Confirmação"), Respondedor.Clica(""))
                Ambiente.Aperta(t.CRTBAR1, "INCLUI")
                Dim nro = t.txCodSolicitacao.Text
                ' JOSE (1) asks that MARIA (4) move to branch 1, lotação 01.
                t.CRMATR1.CR_SetPessoa(1) : t.CRMATR2.CR_SetPessoa(4)
                t.cbEmpresaDestino.ListIndex = 0 : t.txeFilialDestino.Text = "1" : t.cbLotacaoDestino.ListIndex = 0
                t.txJustificativa1.Text = "FERIAS DA EQUIPE"
                Ambiente.Aperta(t.CRTBAR1, "SALVA")
                Assert.Equal(1, Conta(Onde & " AND NroSolicitacao = " & nro & " AND CodEmpresaDestino = '001' AND Situacao = 0"))
                Ambiente.ClicaLinha(t.grGrid, 0, nro)
                Ambiente.Aperta(t.CRTBAR1, "EXCLUI")
                Assert.Equal(0, Conta(Onde))
                Assert.Equal(0, r.Pendentes)
            End Sub)
    End Sub

    <Fact>
    Public Sub FichaDeRegistro_MostraAPessoaEImprimeASuaFicha()
        Dim arquivo = IO.Path.Combine(IO.Path.GetTempPath(), "rafcad.txt")
        IO.File.Delete(arquivo)
        Ambiente.NaTela(Of f76FichaRegistro)(Function(m) m.mnuRLegOpc_006,
            Sub(t)
                t.CRMATR1.CR_SetPessoa(4)
                ' The employer tab and MARIA's admission.
                Assert.Equal("EMPRESA MODELO LTDA", Trim(t.txRazaoSocial.Text))
                Assert.Equal("01/03/2021", t.txeAdmissao.FormattedText)
                Ambiente.Aperta(t.CRTBAR1, "IMPRIME")
                Dim imp = Application.OpenForms.OfType(Of fFichaGeralImp)().Single()
                imp.lstNomeRel.Selected(0) = True
                Ambiente.Aperta(imp.CRTBAR1, "IMPRIME")
                VBLibrary.VB6Methods.Unload6(imp)
            End Sub)
        Dim texto = IO.File.ReadAllText(arquivo)
        IO.File.Delete(arquivo)
        Assert.Contains("{MATRICULA_EXTERNA.mteCodEmpresa} = '001' and {MATRICULA_EXTERNA.mteNroFilialChave} = 0", texto)
        Assert.Contains("{MATRICULA_EXTERNA.mteNroMatrExterno} = 4", texto)
    End Sub

    <Fact>
    Public Sub GerenciadorDeFotos_RemoveAFotoDaPessoa()
        ' JOSE's photo, kept aside (as person 999) to be put back.
        Ambiente.AbreSessao()
        Ambiente.Executa("INSERT INTO PESSOA_FOTO1 (ftoCodPessoa, ftoFoto) SELECT 999, ftoFoto FROM PESSOA_FOTO1 WHERE ftoCodPessoa = 1")
        Try
            Ambiente.NaTela(Of F77GerFotos)(Function(m) m.mnuRLegOpc_007,
                Sub(t)
                    Dim r = New Respondedor().Quando(Respondedor.Mensagem("Confirmação"), Respondedor.Clica(""))
                    t.CRMATR1.CR_SetPessoa(1)
                    t.cmdRemove.PerformClick()
                    Assert.Equal(0, Conta("PESSOA_FOTO1 WHERE ftoCodPessoa = 1"))
                    Assert.Equal(0, r.Pendentes)
                End Sub)
        Finally
            Ambiente.AbreSessao()
            Ambiente.Executa("DELETE FROM PESSOA_FOTO1 WHERE ftoCodPessoa = 1")
            Ambiente.Executa("UPDATE PESSOA_FOTO1 SET ftoCodPessoa = 1 WHERE ftoCodPessoa = 999")
        End Try
    End Sub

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
