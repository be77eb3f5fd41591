Imports System.Linq
Imports RegPes

''' <summary>Manutenção: each job through its screen as the menu opens it.</summary>
Public Class ManutencaoTests

    ''' <summary>Deletes the rows of the persons above pUltima in every table that keeps a person code.</summary>
    Private Shared Sub ApagaPessoasApos(ByVal pUltima As Integer)
        ' Lists every column whose name ends in CodPessoa in the current database's schema, so the
        ' cleanup reaches each table that keys rows by person without naming the tables;
        ' pesCodPessoa in PESSOA_PESS and mteCodPessoa in MATRICULA_EXTERNA both match the LIKE
        ' pattern.
        Dim rs = Ambiente.Executa("SELECT TABLE_NAME, COLUMN_NAME FROM information_schema.COLUMNS WHERE TABLE_SCHEMA = DATABASE() AND COLUMN_NAME LIKE '%CodPessoa'")
        ' Table and column names are all collected first, and the deletes run only after the
        ' recordset has been read to its end.
        Dim colunas As New List(Of String())
        Do While Not rs.EOF
            colunas.Add({CStr(rs.Fields(0).Value), CStr(rs.Fields(1).Value)})
            rs.MoveNext()
        Loop
        For Each c In colunas
            ' Only person codes above pUltima are removed: with pUltima = 40, the rows of person
            ' 41 and up go from each table, while those of persons 1 to 40 stay.
            Ambiente.Executa("DELETE FROM " & c(0) & " WHERE " & c(1) & " > " & pUltima)
        Next
    End Sub

    <Fact>
    Public Sub CopiaDeCadastroIndividual_SalvaUmaCopiaSo()
        Ambiente.AbreSessao()
        ' The highest person code before the copy is made; the copy must get a larger code, so the
        ' count and the cleanup below both key on codes above this value.
        Dim ultima = CInt(Ambiente.Valor("SELECT MAX(mteCodPessoa) FROM MATRICULA_EXTERNA"))
        ' The counter as it stands before the save; the Finally writes this value back, so
        ' whatever the save did to ctlUltColab is undone.
        Dim contador = Ambiente.Valor("SELECT ctlUltColab FROM CONTROLE_GLOBAL")
        Try
            Ambiente.NaTela(Of f77RotCopCadInd)(Function(m) m.mnuManutOpc_005,
                Sub(t)
                    ' Person 3 is the one whose register is copied.
                    t.CRMATR2.CR_SetPessoa(3)
                    ' CRFILIAL1 must hold exactly one combo box (Single throws otherwise), and its
                    ' second entry, index 1, is chosen.
                    t.CRFILIAL1.Controls.OfType(Of ComboBox)().Single().SelectedIndex = 1
                    t.txtCodMotivo.Text = "01" : t.txtSalario.Text = "1000"
                    ' A number typed by hand: a second save of the same copy would stop at "already exists" (Mensagem 15).
                    t.chkAutomatica.Value = VBLibrary.VBRUN.CheckBoxConstants.vbUnchecked : t.txtMatricula.Text = "990001"
                    ' The save button is found on the toolbar by its key, SALVA, as in every
                    ' screen test here.
                    Ambiente.Aperta(t.CRTBAR1, "SALVA")
                    ' Exactly one row must match: a person code beyond the old maximum, the source
                    ' person's name and the number typed into txtMatricula; a count of 2 would
                    ' show a duplicated copy.
                    Assert.Equal(1, Conta("MATRICULA_EXTERNA WHERE mteCodPessoa > " & ultima & " AND mteNomeExtenso = 'PEDRO SANTOS' AND mteNroMatrExterno = 990001"))
                End Sub)
        Finally
            ' A session is opened again before the cleanup statements, as it was before the setup
            ' queries.
            Ambiente.AbreSessao()
            ' The copy's rows go from every person table, and then the counter is set back to its
            ' first value.
            ApagaPessoasApos(ultima)
            Ambiente.Executa("UPDATE CONTROLE_GLOBAL SET ctlUltColab = " & contador)
        End Try
    End Sub

    <Fact>
    Public Sub TiposDePessoaDoColaborador_GravaONovoTipo()
        ' A third type of natural persons, of the same registration space as MARIA's (01).
        Ambiente.AbreSessao()
        ' Type 03 exists only for this test and shares grouping '01' in tppCodAgrupMatr; the
        ' Finally removes it.
        Ambiente.Executa("INSERT INTO TIPO_PESSOA (tppCodTipoPessoa, tppDenominacao, tppPesFisCad, tppTipoFisJur, tppHabilitado, tppCodAgrupMatr) VALUES ('03', 'ESTAGIARIO', 1, 1, 0, '01')")
        Try
            Ambiente.NaTela(Of f76AlteraTipoPessoa)(Function(m) m.mnuManutOpc_000,
                Sub(t)
                    ' Person 4 currently has type 01, the value the Finally restores.
                    t.CRMATR1.CR_SetPessoa(4)
                    t.CRTPES1.CR_CodTipoPessoa = "03"
                    Dim r As New Respondedor
                    ' Queued before the save, so the message titled Aviso Importante is answered
                    ' instead of holding the save.
                    r.Quando(Respondedor.Mensagem("Aviso Importante"), Respondedor.Clica(""))
                    Ambiente.Aperta(t.CRTBAR1, "SALVA")
                    ' The type is read straight from PESSOA_PESS, not from the screen.
                    Assert.Equal("03", Ambiente.Valor("SELECT pesTipoPessoa FROM PESSOA_PESS WHERE pesCodPessoa = 4"))
                End Sub)
        Finally
            ' Undone in order: person 4 back to type 01 and its mteNroFilialChave to 0, and only
            ' then type 03 deleted, once no person refers to it.
            Ambiente.Limpa("UPDATE PESSOA_PESS SET pesTipoPessoa = '01' WHERE pesCodPessoa = 4", "UPDATE MATRICULA_EXTERNA SET mteNroFilialChave = 0 WHERE mteCodPessoa = 4",
                           "DELETE FROM TIPO_PESSOA WHERE tppCodTipoPessoa = '03'")
        End Try
    End Sub

    <Fact>
    Public Sub VinculacaoAProjetos_IncluiOVinculoDoColaborador()
        Try
            Ambiente.NaTela(Of f77VinculacaoProjetos)(Function(m) m.mnuManutOpc_001,
                Sub(t)
                    t.CRMATR1.CR_SetPessoa(3)
                    ' INCLUI opens the f77VinculacaoProjetoEdita dialog, and the lambda fills its
                    ' fields.
                    Ambiente.Edita(Of f77VinculacaoProjetoEdita)(t.CRTBAR1, "INCLUI",
                        Sub(ed)
                            ' The competence typed as 2025/03 is stored as the number 202503 (2025
                            ' × 100 + 3), which the count below looks for.
                            ed.txCodProjeto.Text = "P01" : ed.txeCompetInicial.Text = "2025/03" : ed.txParticipacao.Text = "100"
                            ed.chkProjetoPreponderante.Value = 1
                        End Sub)
                    ' One link for person 3, project P01, starting at competence 202503.
                    Assert.Equal(1, Conta("PROJETO_PESSOA WHERE pjpCodPessoa = 3 AND pjpCodProjeto = 'P01' AND pjpCompetInicial = 202503"))
                    ' The grid shows the saved link once the person is picked again.
                    t.CRMATR1.CR_SetPessoa(3)
                    ' Column 2 of grCot holds the starting competence, so the row showing 2025/03
                    ' is the one selected for editing.
                    Ambiente.ClicaLinha(t.grCot, 2, "2025/03")
                    ' The same row's participation goes from 100 to 60 through the same dialog,
                    ' opened by EDITA.
                    Ambiente.Edita(Of f77VinculacaoProjetoEdita)(t.CRTBAR1, "EDITA", Sub(ed) ed.txParticipacao.Text = "60")
                    ' Read back as a Double: 60 stored against the 100 typed at the include.
                    Assert.Equal(60.0, CDbl(Ambiente.Valor("SELECT pjpParticipacao FROM PROJETO_PESSOA WHERE pjpCodPessoa = 3 AND pjpCompetInicial = 202503")))
                    t.CRMATR1.CR_SetPessoa(3)
                    Ambiente.ClicaLinha(t.grCot, 2, "2025/03")
                    ' Exclui is given the title of the confirmation it must answer.
                    Ambiente.Exclui(t.CRTBAR1, "Exclusão")
                    ' No link at all is left for person 3, so the delete removed just the one row
                    ' the test made.
                    Assert.Equal(0, Conta("PROJETO_PESSOA WHERE pjpCodPessoa = 3"))
                End Sub)
        Finally
            ' Runs even after a failed assertion, so person 3 ends with no project links, as the
            ' count of zero above expects.
            Ambiente.Limpa("DELETE FROM PROJETO_PESSOA WHERE pjpCodPessoa = 3")
        End Try
    End Sub

    <Fact>
    Public Sub ReajusteDeExtensao_SomaOValorAoCampoEscolhido()
        Try
            Ambiente.NaTela(Of f76CadExtensaoReajuste)(Function(m) m.mnuManutOpc_002,
                Sub(t)
                    ' User field 2 gets 25 added.
                    t.txCodCus.Text = "2" : t.txVlAgregar.Text = "25"
                    Dim r As New Respondedor
                    r.Quando(Respondedor.Mensagem("Informação"), Respondedor.Clica(""))
                    t.cmdReajusta.PerformClick()
                    ' Person 1's field 2 starts at 150, the value the Finally writes back, so 150
                    ' + 25 = 175.
                    Assert.Equal(175.0, CDbl(Ambiente.Valor("SELECT cusValorDbl FROM CAMPO_USUARIO WHERE cusCodPessoa = 1 AND cusUsuNroSeql = 2")))
                End Sub)
        Finally
            Ambiente.Limpa("UPDATE CAMPO_USUARIO SET cusValorDbl = 150 WHERE cusCodPessoa = 1 AND cusUsuNroSeql = 2")
        End Try
    End Sub

    <Fact>
    Public Sub ReajusteDeExtensao_SomaOValorComCentavos()
        Try
            Ambiente.NaTela(Of f76CadExtensaoReajuste)(Function(m) m.mnuManutOpc_002,
                Sub(t)
                    ' The comma is the decimal separator here: 25,50 is read as 25.5, so 150 +
                    ' 25.5 = 175.5.
                    t.txCodCus.Text = "2" : t.txVlAgregar.Text = "25,50"
                    Dim r As New Respondedor
                    r.Quando(Respondedor.Mensagem("Informação"), Respondedor.Clica(""))
                    t.cmdReajusta.PerformClick()
                    Assert.Equal(175.5, CDbl(Ambiente.Valor("SELECT cusValorDbl FROM CAMPO_USUARIO WHERE cusCodPessoa = 1 AND cusUsuNroSeql = 2")))
                End Sub)
        Finally
            ' Same restore as the whole-number test, back to 150.
            Ambiente.Limpa("UPDATE CAMPO_USUARIO SET cusValorDbl = 150 WHERE cusCodPessoa = 1 AND cusUsuNroSeql = 2")
        End Try
    End Sub

    <Fact>
    Public Sub AjusteDaDataDeAdmissao_GravaANovaData()
        Try
            Ambiente.NaTela(Of f76AltDtAdmissao)(Function(m) m.mnuManutOpc_003,
                Sub(t)
                    t.CRMATR1.CR_SetPessoa(4)
                    ' Typed day first: 15 March 2021.
                    t.txeDtAdmissao.Text = "15/03/2021"
                    t.cmdPrograma.PerformClick()
                    ' A VB date literal is month first, so #3/15/2021# is the same day as the
                    ' 15/03/2021 typed above.
                    Assert.Equal(#3/15/2021#, CDate(Ambiente.Valor("SELECT pfuDataAdmissao FROM PESSOA_FUNC WHERE pfuCodPessoa = 4")))
                End Sub, "DMS0000")
        Finally
            ' Back to 1 March 2021, the admission date the register-card test reads as 01/03/2021
            ' for person 4.
            Ambiente.Limpa("UPDATE PESSOA_FUNC SET pfuDataAdmissao = '2021-03-01' WHERE pfuCodPessoa = 4")
        End Try
    End Sub

    <Fact>
    Public Sub ManutencaoDeCamposDeExtensao_GravaOValorDoColaborador()
        Try
            Ambiente.NaTela(Of f76ManutCmpExtensao)(Function(m) m.mnuManutOpc_004,
                Sub(t)
                    ' JOSE's type has one extension field, 1 (TAMANHO DA CAMISA, text).
                    t.CRMATR1.CR_SetPessoa(1)
                    ' The row whose column 0 reads 1 is extension field 1.
                    Ambiente.ClicaLinha(t.grCot, 0, "1")
                    Ambiente.Aperta(t.CRTBAR1, "EDITA")
                    ' A text field, so the value goes into txCadeia, and the assertion reads
                    ' cusString.
                    t.txCadeia.Text = "G"
                    Ambiente.Aperta(t.CRTBAR1, "SALVA")
                    Assert.Equal("G", Ambiente.Valor("SELECT cusString FROM CAMPO_USUARIO WHERE cusCodPessoa = 1 AND cusUsuNroSeql = 1"))
                End Sub)
        Finally
            ' Restores 'M' and sets the other value columns to NULL, so whichever column the save
            ' wrote, only the text value is left.
            Ambiente.Limpa("UPDATE CAMPO_USUARIO SET cusString = 'M', cusData = NULL, cusValorDbl = NULL, cusValorInt = NULL WHERE cusCodPessoa = 1 AND cusUsuNroSeql = 1")
        End Try
    End Sub
End Class
