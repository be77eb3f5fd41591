Imports RegPes

''' <summary>RegPes's start as a user runs it (A_Main): the login and the licence check; and the import the main window starts.</summary>
Public Class InicioTests

    Private Sub PreparaInicio()
        ' A_Main reads the settings of the version it runs as.
        Dim v = RegPes.My.MyProject.Application.Info.Version
        Ambiente.GravaConfiguracao(v.Major & "." & v.Minor)
        CR77LibView.FMDI = Nothing
        gVersaoLicenca = ""
    End Sub

    <Fact>
    Public Sub Login_RecusaSenhaErrada_EOInicioParaNoCancelar()
        PreparaInicio()
        HSIS.UsrNome = ""
        Dim r As New Respondedor
        r.Quando(Respondedor.Janela("Login"), Respondedor.Entra("ADMIN", "senha-errada")) _
         .Quando(Respondedor.Mensagem("Login"), Respondedor.Clica("")) _
         .Quando(Respondedor.Janela("Login"), Respondedor.Clica("cmdCancela"))

        A_Main.Main()

        Assert.Equal(New String() {"Login", "Login", "Login"}, r.Vistos.ToArray())
        Assert.Equal("", HSIS.UsrNome)
        Assert.Null(CR77LibView.FMDI)
    End Sub

    <Fact>
    Public Sub Licenca_RecusadaPeloServidor_EncerraAntesDaJanelaPrincipal()
        PreparaInicio()
        Dim r As New Respondedor
        r.Quando(Respondedor.Janela("Login"), Respondedor.Entra("ADMIN", "regpes80")) _
         .Quando(Respondedor.Mensagem("Licença"), Respondedor.Clica(""))

        A_Main.Main()

        Assert.Equal(New String() {"Login", "Licença"}, r.Vistos.ToArray())
        Assert.Equal("ADMIN", HSIS.UsrNome)
        Assert.Null(CR77LibView.FMDI)
        Assert.Equal("", gVersaoLicenca)
        ' The customer's key is refused the same way; the main window ignores the answer.
        Assert.False(fBuscaChaveClienteNaMitadex())
    End Sub

    <Fact>
    Public Sub ImportacaoAutomatica_CST0003_ImportaOsAfastamentosDaPasta1150()
        ' HISTAFA.TXT, 74 fields a line: company, branch, registration, person type, start, ..., leave type, return, ..., note,
        ' ..., the last day worked (41, which an illness or accident leave needs).
        Dim pasta = IO.Path.Combine(IO.Path.GetTempPath(), "regpes-tests", "importa")
        IO.Directory.CreateDirectory(pasta)
        IO.File.WriteAllLines(IO.Path.Combine(pasta, "HISTAFA.TXT"), {
            "001;1;4;01;01/02/2022;001;1;4;04;31/05/2022;;;;;NASCIMENTO" & New String(";"c, 59),
            "001;1;4;01;05/02/2024;001;1;4;10;15/02/2024;;;;;DOENCA" & New String(";"c, 26) & "04/02/2024" & New String(";"c, 33)})
        Ambiente.Limpa("UPDATE INSTALACAO SET insCustomID = 'CST0003'",
                       "INSERT INTO SIS_PARAMETRO_GEF (Nivel, CodEmpresa, NroFilial, NroParametro, Valor) VALUES (0, '', 0, 1150, '" & pasta & "')")
        Dim antes = HSIS.CustomID, mdi = RegPes.My.MyProject.Forms.MDIRegPes, sobreAPrincipal As Boolean
        Try
            ' The login's boot-up reads the installation.
            Assert.True(CR_f77BootUp())
            Dim r As New Respondedor
            r.Quando(Function(f) Respondedor.Mensagem("Crítica")(f) AndAlso Respondedor.Texto(f).StartsWith("Há afastamentos"),
                     Sub(f)
                         sobreAPrincipal = mdi.Visible AndAlso Application.OpenForms.OfType(Of fImporta)().Any()
                         Respondedor.Clica("")(f)
                     End Sub) _
             .Quando(Respondedor.Mensagem("Importação"), Respondedor.Clica(""))
            Ambiente.NaJanelaPrincipal(Sub(m) Assert.Equal({"Crítica", "Importação"}, r.Vistos))
            Assert.True(sobreAPrincipal, "A importação não veio sobre a janela principal")
            Assert.Equal(2, Ambiente.Conta("HIST_AFASTAMENTO WHERE hafCodPessoa = 4 AND hafTipoAfastamento IN ('04', '10') AND hafDataInicioAfast IN ('2022-02-01', '2024-02-05')"))
            ' A type 10 leave (an illness) gets its accident record too.
            Assert.Equal(1, Ambiente.Conta("HIST_ACIDTRAB_DOENCA_OCUP WHERE hacCodPessoa = 4 AND hacTipoAfastamento = '10' AND hacDataInicioAfast = '2024-02-05'"))
        Finally
            Ambiente.Limpa("UPDATE INSTALACAO SET insCustomID = ''", "DELETE FROM SIS_PARAMETRO_GEF WHERE NroParametro = 1150",
                           "DELETE FROM HIST_AFASTAMENTO WHERE hafCodPessoa = 4 AND hafDataInicioAfast IN ('2022-02-01', '2024-02-05')",
                           "DELETE FROM HIST_ACIDTRAB_DOENCA_OCUP WHERE hacCodPessoa = 4 AND hacDataInicioAfast = '2024-02-05'",
                           "DELETE FROM SITUACAO_PESSOA WHERE sitCodPessoa = 4 AND sitDataInicio IN ('2022-02-01', '2024-02-05')")
            HSIS.CustomID = antes
            IO.Directory.Delete(pasta, True)
        End Try
    End Sub

    ''' <summary>The import the main window starts for CST0098 (the folder of parameter 1100, no question): the file
    ''' written there is imported while the main window loads; then verifica, and limpa clears what it wrote.</summary>
    Private Sub ImportaNaPartida(ByVal arquivo As String, ByVal linhas As String(), ByVal verifica As Action, ByVal ParamArray limpa As String())
        Dim pasta = IO.Path.Combine(IO.Path.GetTempPath(), "regpes-tests", "importa")
        IO.Directory.CreateDirectory(pasta)
        IO.File.WriteAllLines(IO.Path.Combine(pasta, arquivo), linhas)
        Ambiente.Limpa("UPDATE INSTALACAO SET insCustomID = 'CST0098'",
                       "INSERT INTO SIS_PARAMETRO_GEF (Nivel, CodEmpresa, NroFilial, NroParametro, Valor) VALUES (0, '', 0, 1100, '" & pasta & "')")
        Dim antes = HSIS.CustomID
        Try
            Assert.True(CR_f77BootUp())
            Ambiente.NaJanelaPrincipal(Sub(m) Assert.False(Application.OpenForms.OfType(Of fImporta)().Any()))
            verifica()
        Finally
            Ambiente.Limpa("UPDATE INSTALACAO SET insCustomID = ''", "DELETE FROM SIS_PARAMETRO_GEF WHERE NroParametro = 1100")
            Ambiente.Limpa(limpa)
            HSIS.CustomID = antes
            IO.Directory.Delete(pasta, True)
        End Try
    End Sub

    <Fact>
    Public Sub ImportacaoAutomatica_CST0098_HistoricoSalarialComAspas_GravaEAtualizaOPercentual()
        ' HISTSAL.TXT, 20 fields: company, branch, registration, person type, date, reason, company and code of the
        ' position, its name, salary and percentage (two implied decimals), salary group, ... A new line and one of a row
        ' already there, whose group the line leaves blank.
        Ambiente.Limpa("INSERT INTO RGL_HISTORICO_SALARIAL (CodPessoa, DataAlteracao, CodMotivo, Denominacao, ValorSalario, VariacaoPercentual, CodGrupo) VALUES (4, '2024-03-06', '02', 'PROMOCAO', 3000, 0, 'G1')")
        ImportaNaPartida("HISTSAL.TXT", {
            "001;1;4;01;05/02/2024;02;001;01;AUXILIAR D'OBRA;350000;1050" & New String(";"c, 9),
            "001;1;4;01;06/03/2024;02;;;CHEFE D'AREA;;1050" & New String(";"c, 9)},
            Sub()
                Assert.Equal(1, Ambiente.Conta("RGL_HISTORICO_SALARIAL WHERE CodPessoa = 4 AND DataAlteracao = '2024-02-05' AND CodMotivo = '02' AND Denominacao = 'AUXILIAR D''OBRA' AND ValorSalario = 3500 AND VariacaoPercentual = 10.5"))
                Assert.Equal(1, Ambiente.Conta("RGL_HISTORICO_SALARIAL WHERE CodPessoa = 4 AND DataAlteracao = '2024-03-06' AND CodMotivo = '02' AND Denominacao = 'CHEFE D''AREA' AND ValorSalario = 3000 AND VariacaoPercentual = 10.5 AND CodGrupo = 'G1'"))
            End Sub,
            "DELETE FROM RGL_HISTORICO_SALARIAL WHERE CodPessoa = 4 AND DataAlteracao IN ('2024-02-05', '2024-03-06')")
    End Sub

    <Fact>
    Public Sub ImportacaoAutomatica_CST0098_CadastroDeLarguraFixaComPontoEVirgulaNaObservacao()
        ' HISTFUN.TXT in its fixed-width layout: company 1-3, branch 4-7, registration 8-17, person type 18-19, register
        ' 20-29, name 30-99, CPF 605-619, lotação 1123-1139, position 1172-1179, observation 1424-1678; a new person.
        Dim linha = New String(" "c, 2277).ToCharArray()
        Dim poe = Sub(pos As Integer, texto As String) texto.CopyTo(0, linha, pos - 1, texto.Length)
        poe(1, "001") : poe(4, "0001") : poe(8, "0000009901") : poe(18, "01") : poe(20, "0000009901") : poe(30, "ANA TESTE")
        poe(605, "98765432100") : poe(1123, "01") : poe(1172, "01") : poe(1424, "FERIAS; VER ACORDO")
        Dim pessoa = "(SELECT mteCodPessoa FROM MATRICULA_EXTERNA WHERE mteCodEmpresa = '001' AND mteNroMatrExterno = 9901)"
        ImportaNaPartida("HISTFUN.TXT", {New String(linha)},
            Sub()
                Assert.Equal("FERIAS; VER ACORDO", Ambiente.Valor("SELECT pfuObservacao FROM PESSOA_FUNC WHERE pfuCodPessoa = " & pessoa))
                Assert.Equal("Ana Teste", Ambiente.Valor("SELECT pesNomeExtenso FROM PESSOA_PESS WHERE pesCodPessoa = " & pessoa))
            End Sub,
            "UPDATE CONTROLE_GLOBAL SET ctlUltColab = " & CStr(Ambiente.Valor("SELECT ctlUltColab FROM CONTROLE_GLOBAL")),
            "DELETE FROM PESSOA_FUNC WHERE pfuCodPessoa = " & pessoa, "DELETE FROM PESSOA_PESS WHERE pesCodPessoa = " & pessoa,
            "DELETE FROM PESSOA_FISICA WHERE pfiCodPessoa = " & pessoa, "DELETE FROM PESSOA_FIS_FUNC WHERE pffCodPessoa = " & pessoa,
            "DELETE FROM MATRICULA_EXTERNA WHERE mteCodEmpresa = '001' AND mteNroMatrExterno = 9901")
    End Sub

    <Fact>
    Public Sub ImportacaoAutomatica_CST0098_LotacaoDeLarguraFixaComPontoEVirgulaNoNome()
        ' HISTAUX.TXT, type 04 in its fixed-width layout: company 3-5, code 6-22, name 23-92, flags at 93, 106 and 107.
        Dim linha = "04001" & "LT9".PadRight(17) & "OBRA; SETOR NORTE".PadRight(70) & "0" & New String("0"c, 12) & "01"
        ImportaNaPartida("HISTAUX.TXT", {linha},
            Sub() Assert.Equal(1, Ambiente.Conta("LOTACAO WHERE lotCodEmpresa = '001' AND lotCodLotacao = 'LT9' AND lotDenominacao LIKE 'OBRA; SETOR NORTE%'")),
            "DELETE FROM LOTACAO WHERE lotCodEmpresa = '001' AND lotCodLotacao = 'LT9'")
    End Sub

End Class
