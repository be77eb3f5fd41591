Imports System.Linq
Imports RegPes

''' <summary>Manutenção: each job through its screen as the menu opens it.</summary>
Public Class ManutencaoTests

    ''' <summary>Deletes the rows of the persons above pUltima in every table that keeps a person code.</summary>
    Private Shared Sub ApagaPessoasApos(ByVal pUltima As Integer)
        Dim rs = Ambiente.Executa("SELECT TABLE_NAME, COLUMN_NAME FROM information_schema.COLUMNS WHERE TABLE_SCHEMA = DATABASE() AND COLUMN_NAME LIKE '%CodPessoa'")
        Dim colunas As New List(Of String())
        Do While Not rs.EOF
            colunas.Add({CStr(rs.Fields(0).Value), CStr(rs.Fields(1).Value)})
            rs.MoveNext()
        Loop
        For Each c In colunas
            Ambiente.Executa("DELETE FROM " & c(0) & " WHERE " & c(1) & " > " & pUltima)
        Next
    End Sub

    <Fact>
    Public Sub CopiaDeCadastroIndividual_SalvaUmaCopiaSo()
        Ambiente.AbreSessao()
        Dim ultima = CInt(Ambiente.Valor("SELECT MAX(mteCodPessoa) FROM MATRICULA_EXTERNA"))
        Try
            Ambiente.NaTela(Of f77RotCopCadInd)(Function(m) m.mnuManutOpc_005,
                Sub(t)
                    t.CRMATR2.CR_SetPessoa(3)
                    t.CRFILIAL1.Controls.OfType(Of ComboBox)().Single().SelectedIndex = 1
                    t.txtCodMotivo.Text = "01" : t.txtSalario.Text = "1000"
                    ' A number typed by hand: a second save of the same copy would stop at "already exists" (Mensagem 15).
                    t.chkAutomatica.Value = VBLibrary.VBRUN.CheckBoxConstants.vbUnchecked : t.txtMatricula.Text = "990001"
                    Ambiente.Aperta(t.CRTBAR1, "SALVA")
                    Assert.Equal(1, CInt(Ambiente.Valor("SELECT COUNT(*) FROM MATRICULA_EXTERNA WHERE mteCodPessoa > " & ultima & " AND mteNomeExtenso = 'PEDRO SANTOS' AND mteNroMatrExterno = 990001")))
                End Sub)
        Finally
            Ambiente.AbreSessao()
            ApagaPessoasApos(ultima)
        End Try
    End Sub

End Class
