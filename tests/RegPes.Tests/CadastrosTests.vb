Imports System.Linq
Imports RegPes

''' <summary>The Cadastros menu's jobs, from the main window behind the licence check (ADMIN, company 001).</summary>
Public Class CadastrosTests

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
