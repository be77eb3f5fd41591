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
End Class
