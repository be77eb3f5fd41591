' Saves a person's schedule-code history for the destination movement date and cancels a pending
' supervisor selection. fSalvaHistCodHorario first runs a test query on the history table. It then
' looks for a row for the person and date. If none exists it inserts one; otherwise it deletes the
' row and inserts it again. Installations flagged CST0139 also save document fields. The cancel
' handler clears the supervisor state and then calls cmdOper_Click.
Imports RegPes.A_ADM
Imports CR77Lib.oLib
Imports CR77Lib.oErr
Imports CR77LibLogin.HSIS
Imports VBLibrary.VB6Methods
Imports VB = Microsoft.VisualBasic
Imports AForge.Video.DirectShow
Imports System.Drawing.Imaging
Imports System.ComponentModel
Partial Friend Class fMovimento
    Inherits VBLibrary.VB6Form

    ''' <summary>
    ''' Returns 0 on success or when the test query fails. Returns 1 after any later error, which is
    ''' reported through CR_TrataErros.
    ''' </summary>
    Private Function fSalvaHistCodHorario(ByVal pTpSalva As Short) As Short

        Dim sSql As String = ""
        Dim ctaHis As ADODB.Recordset
        ' Stays False until the test query succeeds. The error handler uses it to tell a failed
        ' test query apart from a failed save.
        Dim bAchou As Boolean

        On Error GoTo ErrorHandler

        bAchou = False

        ' If this query raises an error, the handler returns 0 without reporting anything, so the
        ' save is skipped.
        sSql = "SELECT * FROM RGL_HISTORICO_HORARIO"
        ctaHis = BDConexao.Execute(sSql, , 0)
        ctaHis.Close()
        ctaHis = Nothing

        bAchou = True

        ' Reads the row, if any, for this person on the destination date of the movement.
        sSql = "SELECT * FROM RGL_HISTORICO_HORARIO WHERE CodPessoa = " & P_movCodPessoa
        sSql = sSql & " AND DataAlteracao = " & CR_FormatData(txeDtMovDestino.Text, BDClasse)
        ctaHis = BDConexao.Execute(sSql, , 0)
        ' EOF means no history row exists for that date yet, so this branch inserts a new one.
        If ctaHis.EOF Then

            sSql = "INSERT INTO RGL_HISTORICO_HORARIO "
            sSql = sSql & "(CodPessoa,DataAlteracao,CodHorario,Observacao"
            ' Must match the value block below, which adds the same four values in the same order.
            If CustomID = "CST0139" Then
                sSql = sSql & ", NroDocumento"
                sSql = sSql & ", TipoDocumento"
                sSql = sSql & ", DataDocumento"
                sSql = sSql & ", ObservacaoDocumento"
            End If
            sSql = sSql & ") VALUES ("
            sSql = sSql & P_movCodPessoa & ","
            sSql = sSql & CR_FormatDataEdit(txeDtMovDestino.Text, BDClasse, "") & ","
            sSql = sSql & "'" & Replace(Trim(txCodHorar.Text), "'", "''") & "',"
            ' The note uses "Incluído" here and "Alterado" in the replace branch, followed by
            ' today's date.
            sSql = sSql & "'" & "Incluído via Movimentação de Pessoal " & Today & "'"
            If CustomID = "CST0139" Then
                sSql = sSql & ",'" & Replace(txNumeroDocumento.Text, "'", "''") & "'"
                sSql = sSql & ",'" & Replace(txTipoDocumento.Text, "'", "''") & "'"
                ' If the document date is not a valid date, null is stored instead.
                If IsDate6(txeDataDocumento.FormattedText) Then
                    sSql = sSql & "," & CR_FormatData(txeDataDocumento.FormattedText, BDClasse)
                Else
                    sSql = sSql & ", null"
                End If
                sSql = sSql & ",'" & CR_fCheckTexto(txtObservacaoDoc.Text) & "'"
            End If
            sSql = sSql & ")"

            Call BDConexao.Execute(sSql)

        Else

            ' The existing row is removed and written again rather than updated, so it takes every
            ' current field value.
            sSql = "DELETE FROM RGL_HISTORICO_HORARIO "
            sSql = sSql & " WHERE CodPessoa = " & P_movCodPessoa
            sSql = sSql & " AND DataAlteracao = " & CR_FormatData(txeDtMovDestino.Text, BDClasse)
            Call BDConexao.Execute(sSql)

            sSql = "INSERT INTO RGL_HISTORICO_HORARIO "
            sSql = sSql & "(CodPessoa,DataAlteracao,CodHorario,Observacao"
            If CustomID = "CST0139" Then
                sSql = sSql & ", NroDocumento"
                sSql = sSql & ", TipoDocumento"
                sSql = sSql & ", DataDocumento"
                sSql = sSql & ", ObservacaoDocumento"
            End If
            sSql = sSql & ") VALUES ("
            sSql = sSql & P_movCodPessoa & ","
            sSql = sSql & CR_FormatDataEdit(txeDtMovDestino.Text, BDClasse, "") & ","
            sSql = sSql & "'" & Replace(Trim(txCodHorar.Text), "'", "''") & "',"
            sSql = sSql & "'" & "Alterado via Movimentação de Pessoal " & Today & "'"
            If CustomID = "CST0139" Then
                sSql = sSql & ",'" & Replace(txNumeroDocumento.Text, "'", "''") & "'"
                sSql = sSql & ",'" & Replace(txTipoDocumento.Text, "'", "''") & "'"
                If IsDate6(txeDataDocumento.FormattedText) Then
                    sSql = sSql & "," & CR_FormatData(txeDataDocumento.FormattedText, BDClasse)
                Else
                    sSql = sSql & ", null"
                End If
                sSql = sSql & ",'" & CR_fCheckTexto(txtObservacaoDoc.Text) & "'"
            End If
            sSql = sSql & ")"

            Call BDConexao.Execute(sSql)
        End If

        fSalvaHistCodHorario = 0

Voltando:

        ' Can be Nothing here if the second query failed before it returned a recordset.
        If Not ctaHis Is Nothing Then
            ctaHis.Close()
        End If
        ctaHis = Nothing

        Exit Function

ErrorHandler:

        ' An error before bAchou became True can only come from the test query.
        If Not bAchou Then
            fSalvaHistCodHorario = 0
            Resume Voltando
        End If

        Call CR_TrataErros(Err.Number, Err.Description, 0, "Atualização Hist. Cód Horário")
        fSalvaHistCodHorario = 1
        Resume Voltando

    End Function


    Private Sub cmdCancelarSelecao_Click() Handles cmdCancelarSelecao.Click

        ' Setting -1 and 0 discards the pending supervisor change.
        lCodPessoaSupAux = -1

        idAltSuperv = 0

        CRMATR1.CR_iBloqueado = False

        frNovoSuperv.Visible = False

        ' After the supervisor state is reset, the form's common operation handler is called with
        ' code 4.
        Call cmdOper_Click(4)

    End Sub

End Class
