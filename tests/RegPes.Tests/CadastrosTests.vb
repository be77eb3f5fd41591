Imports System.Linq
Imports RegPes

''' <summary>Cadastros: each job through its screen as the menu opens it.</summary>
Public Class CadastrosTests

    <Fact>
    Public Sub BaixadaMunicipio_SalvaUmValorComCentavos()
        Const Onde = "BXD_MUNICIPIO WHERE CodEmpresa = '001' AND Filial = 1 AND TpBenef = '1' AND CodMunicipio = 3304557"
        Ambiente.NaTela(Of f77BaixadaMunicipio)(Function(m) m.mnuCadOpcBxd_002,
            Sub(t)
                Ambiente.Aperta(t.CRTBAR1, "INCLUI")
                t.TxNroFilial.Text = "1" : t.TxCodMunicipio.Text = "3304557" : t.TxCodBenef.Text = "1" : t.TxValor.Text = "12,50"
                Ambiente.Aperta(t.CRTBAR1, "SALVA")
                ' The value goes to the SQL as "#12,5" (pt-BR), which the translator turns into a number.
                Dim salvas = CInt(Ambiente.Valor("SELECT COUNT(*) FROM " & Onde & " AND Valor = 12.5"))
                Ambiente.Executa("DELETE FROM " & Onde)
                Assert.Equal(1, salvas)
            End Sub)
    End Sub

    ''' <summary>How many rows the query counts.</summary>
    Private Shared Function Conta(ByVal sql As String) As Integer
        Return CInt(Ambiente.Valor("SELECT COUNT(*) FROM " & sql))
    End Function

    <Fact>
    Public Sub TiposDeOcorrenciasDisciplinares_IncluiComCodigoDigitadoEExclui()
        Const Onde = "RGL_TIPOOCORR_DISCIPLINAR WHERE todCodTipo = '90'"
        Ambiente.NaTela(Of f76DisciplinaTpOcorr)(Function(m) m.mnuCadOpc_010,
            Sub(t)
                ' The delete is confirmed; closing after it asks whether to save (Gravar is left on), and No is answered.
                Dim r = New Respondedor().Quando(Respondedor.Mensagem("Confirmação"), Respondedor.Clica("")) _
                    .Quando(Respondedor.Mensagem("Confirmação"), Sub(f) f.Controls.OfType(Of Button)().Single(Function(b) {"No", "Não"}.Contains(b.Text.Replace("&", ""))).PerformClick())
                Ambiente.Aperta(t.CRTBAR1, "INCLUI")
                Assert.True(t.txTipo.Enabled, "O código não pode ser digitado")
                t.txTipo.Text = "90" : t.txDenom.Text = "ATRASO REITERADO"
                Ambiente.Aperta(t.CRTBAR1, "SALVA")
                Assert.Equal(1, Conta(Onde & " AND todDescricao = 'ATRASO REITERADO'"))
                Assert.Equal(0, Conta("RGL_TIPOOCORR_DISCIPLINAR WHERE todCodTipo = ''"))
                Ambiente.ClicaLinha(t.grTipo, 0, "90")
                Ambiente.Aperta(t.CRTBAR1, "EXCLUI")
                Assert.Equal(0, Conta(Onde))
                VBLibrary.VB6Methods.Unload6(t)
                Assert.Equal(0, r.Pendentes)
            End Sub)
    End Sub

    <Fact>
    Public Sub TiposDeAfastamentos_IncluiComOsCamposDoESocialEExclui()
        Const Onde = "TIPO_AFASTAMENTO WHERE tafTipoAfastamento = '60'"
        Ambiente.NaTela(Of fTpAfast)(Function(m) m.mnuCadOpc_008,
            Sub(t)
                Dim r As New Respondedor
                r.Quando(Respondedor.Janela("Inclui Tipos de Afastamento"),
                         Sub(f)
                             Dim ed = DirectCast(f, fEdTpAfast)
                             ed.txTipMovim.Text = "60" : ed.txDenominacao.Text = "LICENCA D'AGUA"
                             ed.chkIntegraESocial.Value = VBLibrary.VBRUN.CheckBoxConstants.vbChecked : ed.txCodESocial.Text = "21"
                             ed.chkSuspContrFerias.Value = VBLibrary.VBRUN.CheckBoxConstants.vbChecked
                             Ambiente.Aperta(ed.CRTBAR1, "SALVA")
                         End Sub) _
                 .Quando(Respondedor.Mensagem("Exclusão"), Respondedor.Clica(""))
                Ambiente.Aperta(t.CRTBAR1, "INCLUI")
                Assert.Equal(1, Conta(Onde & " AND tafDenominacao = 'LICENCA D''AGUA' AND tafESIntegraESocial = 1 AND tafESCodESocial = '21' AND tafESContemplaCAT = 0 AND tafIndEstabilidade = 9"))
                Ambiente.ClicaLinha(t.grCot, 0, "60")
                Assert.Equal("S", Trim(t.grCot.TextMatrix(t.grCot.Row, 7)))
                Ambiente.Aperta(t.CRTBAR1, "EXCLUI")
                Assert.Equal(0, Conta(Onde))
                Assert.Equal(0, r.Pendentes)
            End Sub)
    End Sub

    ''' <summary>Presses a toolbar button as a user does (a disabled one does nothing).</summary>
    Private Shared Sub Clica(ByVal barra As CRToolBar80.CRTBAR, ByVal chave As String)
        barra.Controls.OfType(Of ToolStrip)().First().Items.OfType(Of VBLibrary.VB6Button)().First(Function(b) b.Key = chave).PerformClick()
    End Sub

    ''' <summary>The first value the SQL reads (on the session the main window's Sair leaves closed, opened again).</summary>
    Private Shared Function Valor(ByVal sql As String) As String
        Ambiente.AbreSessao()
        Dim rs = Ambiente.Executa(sql)
        Return If(rs.EOF, "(nenhuma linha)", rs.Fields(0).Value & "")
    End Function

    ''' <summary>Cadastro de Pessoal, after reading JOSE: a new person gets a free registration, its own admission date and
    ''' none of JOSE's data, the header shows it, its candidate data are saved; deleting it leaves no row of it.</summary>
    <Fact>
    Public Sub CadastroDePessoal_NovaPessoa_ComMatriculaLivreEDadosProprios_ExcluidaSemRestos()
        Dim cod As Integer = CInt(Valor("SELECT ctlUltColab FROM CONTROLE_GLOBAL")) + 1
        Try
            Ambiente.NaJanelaPrincipal(
                Sub(mdi)
                    mdi.mnuCadOpc_000.PerformClick()
                    Dim f = Application.OpenForms.OfType(Of f77CadBasico)().First()
                    f.CRMATR1.CR_SetPessoa(1)
                    Clica(f.CRTBAR1, "INCLUI")
                    f.txNome.Text = "PESSOA NOVA"
                    f.txeAdmissao.Text = "05/03/2024"
                    Dim r As New Respondedor
                    r.Quando(Respondedor.Mensagem("Cadastro de Pessoal"), Respondedor.Clica(""))
                    Clica(f.CRTBAR1, "SALVA")
                    Assert.Equal(0, r.Pendentes)
                    Dim matr As String = Valor("SELECT mteNroMatrExterno FROM MATRICULA_EXTERNA WHERE mteCodPessoa = " & cod)
                    Assert.Equal("1", Valor("SELECT COUNT(*) FROM MATRICULA_EXTERNA WHERE mteCodEmpresa = '001' AND mteNroMatrExterno = " & matr))
                    Assert.Equal(cod, f.CRMATR1.CR_oCodPessoa)
                    Assert.Equal("2024-03-05", CDate(Valor("SELECT pfuDataAdmissao FROM PESSOA_FUNC WHERE pfuCodPessoa = " & cod)).ToString("yyyy-MM-dd"))
                    Assert.Equal("||||0", Valor("SELECT CONCAT_WS('|', IFNULL(P.pesNomeReduzido, ''), IFNULL(F.pfiNomeMae, ''), IFNULL(F.pfiDataNascim, ''), IFNULL(U.pfuCodGRPS, ''), IFNULL(X.pffNroRegistro, ''))" &
                                               " FROM PESSOA_PESS P JOIN PESSOA_FISICA F ON F.pfiCodPessoa = P.pesCodPessoa JOIN PESSOA_FUNC U ON U.pfuCodPessoa = P.pesCodPessoa" &
                                               " JOIN PESSOA_FIS_FUNC X ON X.pffCodPessoa = P.pesCodPessoa WHERE P.pesCodPessoa = " & cod))

                    ' Dados do Candidato: a registration date and a job are saved; opened again, the job's name is shown.
                    ' (The deletion's answer waits from here, so a message the save shows is closed, not waited on.)
                    r.Quando(Respondedor.Mensagem("Confirmação"), Respondedor.Clica(""))
                    f.cmdCandidato.PerformClick()
                    Dim c = Application.OpenForms.OfType(Of f76CadCandidato)().First()
                    c.txCodCargoPretend.Text = "01"
                    c.txeDtRegistro.Text = "10/02/2024"
                    Clica(c.CRTBAR1, "SALVA")
                    Dim salvo As String = Valor("SELECT CONCAT(DATE(cndDtRegistro), '|', cndCodCargoPretend) FROM PESSOA_CANDIDATO WHERE cndCodPessoa = " & cod)
                    Clica(c.CRTBAR1, "SAI")
                    Assert.Equal("2024-02-10|01", salvo)
                    f.cmdCandidato.PerformClick()
                    c = Application.OpenForms.OfType(Of f76CadCandidato)().First()
                    Assert.Equal("CHEFE DE SETOR", c.lblCargo.Caption)
                    Clica(c.CRTBAR1, "SAI")

                    Clica(f.CRTBAR1, "EXCLUI")
                    Assert.Equal(0, r.Pendentes)
                    Clica(f.CRTBAR1, "SAI")
                End Sub)
            For Each t In {"PESSOA_PESS|pesCodPessoa", "MATRICULA_EXTERNA|mteCodPessoa", "PESSOA_FISICA|pfiCodPessoa", "PESSOA_FUNC|pfuCodPessoa",
                           "PESSOA_FIS_FUNC|pffCodPessoa", "PESSOA_CANDIDATO|cndCodPessoa"}
                Assert.Equal(t & ": 0", t & ": " & Valor("SELECT COUNT(*) FROM " & Split(t, "|")(0) & " WHERE " & Split(t, "|")(1) & " >= " & cod))
            Next
        Finally
            Ambiente.AbreSessao()
            For Each t In {"PESSOA_PESS|pesCodPessoa", "MATRICULA_EXTERNA|mteCodPessoa", "PESSOA_FISICA|pfiCodPessoa", "PESSOA_FUNC|pfuCodPessoa",
                           "PESSOA_FIS_FUNC|pffCodPessoa", "PESSOA_CANDIDATO|cndCodPessoa"}
                Ambiente.Executa("DELETE FROM " & Split(t, "|")(0) & " WHERE " & Split(t, "|")(1) & " >= " & cod)
            Next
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
                    f.CRMATR1.CR_SetPessoa(1)
                    f.cmdDependentes.PerformClick()
                    Dim d = Application.OpenForms.OfType(Of f76CadDependentes)().First()
                    Assert.Equal("1 - JOSE DA SILVA", d.lblPessoa.Caption)
                    Assert.Equal("ANA DA SILVA", d.grCot.TextMatrix(1, 1))
                    Dim r As New Respondedor
                    r.Quando(Respondedor.Janela("Inclui Dependente"),
                             Sub(e)
                                 Dim ed = DirectCast(e, f76CadDependEdita)
                                 ed.txNomeDP.Text = "PEDRO DA SILVA"
                                 ed.txTipoDepend.Text = "3"
                                 ed.txeDataNascDep.Text = "01/06/2019"
                                 Clica(ed.CRTBAR1, "SALVA")
                             End Sub)
                    Clica(d.CRTBAR1, "INCLUI")
                    Assert.Equal(0, r.Pendentes)
                    Assert.Equal("PEDRO DA SILVA", Valor("SELECT depNomeDepend FROM DEPENDENTE WHERE depCodPessoa = 1 AND depNroDepend = 2"))
                    Assert.Equal("PEDRO DA SILVA", d.grCot.TextMatrix(2, 1))
                    d.grCot.Row = 2
                    r.Quando(Respondedor.Mensagem("Confirmação"), Respondedor.Clica(""))
                    Clica(d.CRTBAR1, "EXCLUI")
                    Assert.Equal(0, r.Pendentes)
                    Assert.Equal("0", Valor("SELECT COUNT(*) FROM DEPENDENTE WHERE depCodPessoa = 1 AND depNroDepend = 2"))
                    Clica(d.CRTBAR1, "SAI")
                    Clica(f.CRTBAR1, "SAI")
                End Sub)
        Finally
            Ambiente.AbreSessao()
            Ambiente.Executa("DELETE FROM DEPENDENTE WHERE depCodPessoa = 1 AND depNroDepend > 1")
        End Try
    End Sub
End Class
