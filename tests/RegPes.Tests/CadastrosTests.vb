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

End Class
