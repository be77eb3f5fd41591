Imports RegPes

''' <summary>The rules of CR77Lib the jobs rest on.</summary>
Public Class CR77LibTests

    Public Sub New()
        Ambiente.AbreSessao()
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
        Finally
            Executa("UPDATE SIS_OPCAO_MODULO SET Valor = '10' WHERE NroModulo = 5 AND NroOpcao = 2")
            Executa("INSERT INTO SIS_OPCAO_MODULO (NroModulo, NroOpcao, Descricao, Valor) VALUES (5, 5, 'Dias de aviso de retorno de afastamento', '10')")
        End Try
    End Sub

End Class
