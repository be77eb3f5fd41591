' Drives a collective "baixada" screen. Picking a branch stores its number globally, and the
' cancel check box switches the form between cancel and program modes. The cancel command walks
' the employee list. For each selected entry it deletes the detail record, writes an audit line
' and deletes the matching history record. When the detail's Status is 1, it also lowers the
' stored count on the employee's main record. Progress is reported per list item, and errors go
' through a shared handler that may resume.
Imports VBLibrary.VB6Methods

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class f77BaixadaColet
    Inherits VBLibrary.VB6Form

    Private oResumo As CRResMgr80.CRGerenciadorResumos
    Private components As System.ComponentModel.IContainer

    Public txtIdentificacao As VBLibrary.VB6ControlArray(Of VBLibrary.VB6TextBox)
    Public TxBenef As VBLibrary.VB6ControlArray(Of VBLibrary.VB6TextBox)
    Public cmdPList As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)
    Public TxCodBenef As VBLibrary.VB6ControlArray(Of VBLibrary.VB6TextBox)
    Public MskDireito As VBLibrary.VB6ControlArray(Of VBLibrary.VB6MaskEdBox)
    Public MskDtRetorno As VBLibrary.VB6ControlArray(Of VBLibrary.VB6MaskEdBox)
    Public MskDtViagem As VBLibrary.VB6ControlArray(Of VBLibrary.VB6MaskEdBox)
    Public MskDtCadastro As VBLibrary.VB6ControlArray(Of VBLibrary.VB6MaskEdBox)
    Public opOrdem As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
    Public OpStatus As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
    Public cmdTodDes As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)
    Public cmdTodSel As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)

    Private Sub cbFilial_Click() Handles cbFilial.Click
        ' Stores the ItemData of the chosen entry, not its displayed text, as the global branch
        ' number.
        A_ADM.P_dtaNroFilial = cbFilial.ItemData(cbFilial.ListIndex)

    End Sub

    Private Sub chkCancela_Click() Handles chkCancela.Click

        ' A Value of 1 means checked: cancel mode enables cancelling and the identification frame.
        ' Unchecking restores program mode and blanks the identification field.
        If chkCancela.Value = 1 Then
            cmdCancela.Enabled = True
            cmdPrograma.Enabled = False
            fraIdentificacao.Enabled = True
        Else
            cmdCancela.Enabled = False
            cmdPrograma.Enabled = True
            fraIdentificacao.Enabled = False
            txtIdentificacao(1).Text = ""
        End If
        ' The list is emptied on every toggle, so entries loaded in one mode are never acted on in
        ' the other.
        lstColab.Clear()
    End Sub

    Private Sub cmdCancela_Click() Handles cmdCancela.Click
        Dim oBaixadaDet As o77BaixadaDet
        Dim oBaixadaHist As o77BaixadaHist
        Dim oBaixada As o77Baixada
        Dim sTexto() As String
        Dim iAuxiliar, iOr As Short
        Dim iCont As Integer
        Dim dIncre As Single

        On Error GoTo Err_Cancela_Click

        If lstColab.SelCount = 0 Then
            MsgBox6("Nenhum Colaborador foi selecionado!", MsgBoxStyle.Critical, "Crítica")
            GoTo Sai_Cancela_Click
        End If

        ' The step is based on ListCount, not SelCount, because the counter advances for every
        ' entry, selected or not. With 4 entries each step is 25, so the bar reaches 100 on the
        ' last one. ListCount is nonzero here because SelCount was already checked.
        dIncre = 100 / (lstColab.ListCount)
        'processar
        If MsgBox6("Deseja realmente cancelar a alteração?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Atenção") = MsgBoxResult.Yes Then
            If lstColab.SelCount > 0 Then
                ' The three record objects are built once, each given the shared class and
                ' connection, and reused for every employee.
                oBaixadaDet = New o77BaixadaDet
                oBaixadaDet.BDClasse = HSIS.BDClasse
                SetaConexao(oBaixadaDet.BDConexao)
                oBaixadaHist = New o77BaixadaHist
                oBaixadaHist.BDClasse = HSIS.BDClasse
                SetaConexao(oBaixadaHist.BDConexao)
                oBaixada = New o77Baixada
                oBaixada.BDClasse = HSIS.BDClasse
                SetaConexao(oBaixada.BDConexao)
                For iAuxiliar = 0 To (lstColab.ListCount - 1)
                    If lstColab.Selected(iAuxiliar) Then
                        ' The entry text is split on hyphens. Val of the first piece and the
                        ' trimmed second piece form the audit text. An entry without a hyphen
                        ' makes sTexto(1) raise an error that goes to the handler.
                        sTexto = Split6(Trim(lstColab.List(iAuxiliar)), "-", -1, CompareMethod.Binary)
                        With oBaixadaDet
                            .CodPessoa = lstColab.ItemData(iAuxiliar)
                            .MontaSet()
                            .Exclui()
                            ' A True Retorno ends work on this employee, skipping the audit,
                            ' history and count steps, but progress still advances.
                            If .Retorno Then
                                GoTo proximo
                            End If
                            'historico
                            oAudit.CR_Registra("Cad. Baixada/Exclui/Matricula: " & Val(sTexto(0)) & " " & Trim(sTexto(1)))
                            With oBaixadaHist
                                .CodPessoa = lstColab.ItemData(iAuxiliar)
                                ' The history key pairs the person with the detail's InicDireito
                                ' value as it stands after the detail was deleted.
                                .DtInicDir = oBaixadaDet.InicDireito
                                .Exclui()
                                If .Retorno Then
                                    GoTo proximo
                                End If
                            End With
                            'voltar funcionario
                            If .Status = 1 Then
                                With oBaixada
                                    .CodPessoa = lstColab.ItemData(iAuxiliar)
                                    .MontaSet()
                                    .DtInicDireito = oBaixadaDet.InicDireito
                                    ' The count is reduced by one for the employee whose detail
                                    ' record was just removed. MontaSet has loaded the stored count
                                    ' first; BuscaChave then lets Salva(0) update it.
                                    .Baixadas -= 1
                                    .TpAtualiza = False
                                    .BuscaChave()
                                    .Salva(0)
                                    If oBaixada.Retorno Then
                                        GoTo proximo
                                    End If
                                End With
                            End If
                        End With
                    End If
proximo:
                    ' Reached for every list index, including unselected entries and any skipped
                    ' after a failure.
                    iCont = iCont + 1
                    iOr = CR_fSetProgresso("Baixada Coletiva...", 1, "Processando...", "", iCont * dIncre)
                Next iAuxiliar
            End If
        End If
Sai_Cancela_Click:
        ' Cleanup runs after the missing-selection warning, a declined confirmation, normal
        ' completion, or the error handler. It clears the list, so the user must reload it.
        CR_sResetProgresso()

        oBaixadaDet = Nothing
        oBaixadaHist = Nothing
        oBaixada = Nothing
        lstColab.Clear()

        Exit Sub

Err_Cancela_Click:
        iOr = oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "cmdCancela")
        ' A handler result of 5 resumes at the statement after the failing one. Any other result
        ' goes straight to cleanup.
        If iOr = 5 Then Resume Next
        Resume Sai_Cancela_Click

    End Sub


End Class
