Imports RegPes

''' <summary>The rules of CR77Lib the jobs rest on.</summary>
Public Class CR77LibTests

    Public Sub New()
        Ambiente.AbreSessao()
    End Sub

    <Fact>
    Public Sub DataLiteral_NaFormaDeCadaClasseDeBanco()
        Dim d As New Date(2024, 3, 5)
        Assert.Equal("#03/05/2024#", RegPes.CR77Lib.oLib.CR_FormatData(d, 0))
        Assert.Equal("TO_DATE('05/03/2024','DD/MM/YYYY')", RegPes.CR77Lib.oLib.CR_FormatData(d, 1))
        Assert.Equal("'2024-03-05'", RegPes.CR77Lib.oLib.CR_FormatData("05/03/2024", 2))
        Assert.Equal("'2024-03-05 08:30:00'", RegPes.CR77Lib.oLib.CR_FormatDataEdit("05/03/2024", 2, "08:30"))
        ' An empty date field (its mask only) is no date.
        Assert.Equal("NULL", RegPes.CR77Lib.oLib.CR_fFormatData("__/__/____", 2))
    End Sub

    <Fact>
    Public Sub DataLiteral_GravadaEAchadaPeloCadastroDeDirigentes()
        Executa("DELETE FROM DIR_SINDICAL WHERE disCodPessoa = 990001")
        Dim o As New oDirSind With {.BD = HSIS.BDConexao, .TipoBanco = HSIS.BDClasse, .CodEmpresa = "001", .CodSindicato = "T1", .CodPessoa = 990001}
        o.DtInicioMandato = "05/03/2024"
        o.DtFimMandato = "04/03/2026"
        o.DtFimEstabilidade = ""
        Assert.False(o.BuscaChave())
        o.Salva(1)
        Assert.Equal(0, o.Retorno)

        Dim rs = Executa("SELECT disDtInicioMandato, disDtFimMandato FROM DIR_SINDICAL WHERE disCodPessoa = 990001")
        Assert.Equal(New Date(2024, 3, 5), CDate(rs.Fields(0).Value))
        Assert.Equal(New Date(2026, 3, 4), CDate(rs.Fields(1).Value))
        Dim o2 As New oDirSind With {.BD = HSIS.BDConexao, .TipoBanco = HSIS.BDClasse, .CodEmpresa = "001", .CodSindicato = "T1", .CodPessoa = 990001}
        o2.DtInicioMandato = "05/03/2024"
        Assert.True(o2.BuscaChave())
        Executa("DELETE FROM DIR_SINDICAL WHERE disCodPessoa = 990001")
    End Sub

    <Fact>
    Public Sub Privilegio_DaTabelaDeRecursos_DesligaOMenuNegado()
        Dim usuario As String = HSIS.UsrNome, nivel As Short = HSIS.UsrNivel
        Executa("DELETE FROM SIS_USUARIO_RECURSO WHERE CodUsuario = 'TESTE'")
        Executa("DELETE FROM SIS_USUARIO WHERE CodUsuario = 'TESTE'")
        Executa("INSERT INTO SIS_USUARIO (CodUsuario, Senha, Nivel, Restricao) VALUES ('TESTE', 'x', 1, 0)")
        Executa("INSERT INTO SIS_USUARIO_RECURSO (CodUsuario, NroModulo, ItemID, Privilegio) VALUES ('TESTE', 4, 'CADASTRO', '1'), ('TESTE', 4, 'TPDEPEND', '0'), ('TESTE', 4, 'TPMOVIM', '2')")
        Using mdi As New MDIRegPes
            CR77LibView.CR_s76SetMDI(mdi)
            Try
                HSIS.UsrNome = "TESTE" : HSIS.UsrNivel = 1 : HSIS.UsrPrivilegioNivel = "1"
                Assert.True(A_ADM.A_fVerificaAcesso())
                Assert.False(mdi.mnuCadOpc_006.Enabled)
                Assert.True(mdi.mnuCadOpc_007.Enabled)
                Assert.Equal("2", CStr(A_ADM.A_Priv.CadTpMovim))
            Finally
                HSIS.UsrNome = usuario : HSIS.UsrNivel = nivel
                CR77LibView.FMDI = Nothing
                Executa("DELETE FROM SIS_USUARIO_RECURSO WHERE CodUsuario = 'TESTE'")
                Executa("DELETE FROM SIS_USUARIO WHERE CodUsuario = 'TESTE'")
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub OpcaoDoModulo_LidaPelasOpcoesDaAdmissao()
        ' The main window's unload lets the options manager go; the module makes it anew.
        If A_ADM.oOpcMgr Is Nothing Then A_ADM.oOpcMgr = New CROpcMgr80.CRGerenciadorOpcoes
        With A_ADM.oOpcMgr
            .CR_Conexao = HSIS.BDConexao
            .CR_NroModulo = HSIS.NroModulo
        End With
        Executa("UPDATE SIS_OPCAO_MODULO SET Valor = '15' WHERE NroModulo = 5 AND NroOpcao = 2")
        Executa("DELETE FROM SIS_OPCAO_MODULO WHERE NroModulo = 5 AND NroOpcao = 5")
        Try
            A_ADM.A_sCarregaOpcoes()
            Assert.Equal(15, CInt(A_ADM.A_Opcoes.DiasMensVctoContr))
            ' Without its row the option reads empty, and the screen keeps no warning days (0).
            Assert.Equal(0, CInt(A_ADM.A_Opcoes.DiasMensRetornoAfast))
            Dim valor As Object = Nothing
            Assert.False(CR77Lib.oFAD.CR_fGetOpcaoModulo(5, 5, valor))
            Assert.Equal("", valor)
        Finally
            Executa("UPDATE SIS_OPCAO_MODULO SET Valor = '10' WHERE NroModulo = 5 AND NroOpcao = 2")
            Executa("INSERT INTO SIS_OPCAO_MODULO (NroModulo, NroOpcao, Descricao, Valor) VALUES (5, 5, 'Dias de aviso de retorno de afastamento', '10')")
        End Try
    End Sub

    <Fact>
    Public Sub CaminhoDoRelatorio_NaPastaRelatoriosDosComponentes()
        Dim dirComp As String = HSIS.DirComp
        Try
            HSIS.DirComp = "/opt/regpes/"
            Assert.Equal("/opt/regpes/Relatorios\ramtpn.rpt", CR77Lib.CR_f76MontaNomeExterno("ramtpn", False, 0))
            Assert.Equal("/opt/regpes/Relatorios\rasubst.rpt", CR77Lib.CR_f76MontaNomeExterno("rasubst.rpt", True, 0))
        Finally
            HSIS.DirComp = dirComp
        End Try
    End Sub

    <Fact>
    Public Sub Privilegio_CadaNivelConcedeOsAbaixoDele()
        Dim nivel As Short = HSIS.UsrNivel
        Try
            HSIS.UsrNivel = 2
            Assert.False(CR77Lib.CR_f76ChecaUsrPriv("0", CRSegMgr80.crEnumPrivilegios.crACESSO_NEGADO, 1))
            Assert.True(CR77Lib.CR_f76ChecaUsrPriv("1", CRSegMgr80.crEnumPrivilegios.crACESSO_NEGADO, 1))
            Assert.False(CR77Lib.CR_f76ChecaUsrPriv("1", CRSegMgr80.crEnumPrivilegios.crPrivInclui, 0))
            Assert.True(CR77Lib.CR_f76ChecaUsrPriv("2", CR77Lib.CR77_Edicao))
            Assert.False(CR77Lib.CR_f76ChecaUsrPriv("2", CR77Lib.CR77_Exclusao))
            Assert.True(CR77Lib.CR_f76ChecaUsrPriv("3", CRSegMgr80.crEnumPrivilegios.crPrivExclui, 0))
            ' The administrator (level 0) is granted everything, even with no privilege read.
            HSIS.UsrNivel = 0
            Assert.True(CR77Lib.CR_f76ChecaUsrPriv("", CRSegMgr80.crEnumPrivilegios.crPrivExclui, 0))
        Finally
            HSIS.UsrNivel = nivel
        End Try
    End Sub
End Class
