' Runs a collective transfer of the collaborators selected in List1. The click handler validates
' the form tab by tab, then walks the list, parsing each selected entry into the shared P_mov
' fields and calling ProcessaTransferencia for it. When that call returns 1, ProgRescSaida follows
' with the same handle and history flag. Occurrences go to a per-station log file opened before
' the loop and closed after it, and when FlagErro is set during a type 1 transfer the f76Resumo
' summary form is shown modally. An error anywhere jumps to TrataErro, which reports it, may roll
' back the open transaction and still calls ProgRescSaida.
Option Strict Off
Option Explicit On

Imports RegPes.CR77Lib


Partial Class f76TransfColab
    Inherits VBLibrary.VB6Form

    ''' <summary>
    ''' Checks are made in tab order, and each one first selects its tab so the control that
    ''' receives focus is visible. A failed check or a No to a confirmation exits before the log
    ''' file is opened or any collaborator is processed.
    ''' </summary>
    Private Sub cmdPrograma_Click() Handles cmdPrograma.Click

        Dim sNomeArquivo As String
        Dim iIndex As Short
        Dim sLista As String
        Dim iCont As Integer
        Dim lNumRegs As Integer
        Dim lNumTotal As Integer
        Dim nProgresso As Single
        Dim iIndex2 As Short
        Dim lMatric As Integer
        Dim sCodAgrupMatr As String

        Dim hStackDados As New Stack(Of Integer)
        Dim Arq As Short
        Dim nRetOp As Short

        ' bTemHistContinuo is set by a CST0139 history match and passed on to
        ' ProcessaTransferencia and ProgRescSaida. bTemExameVencido, once True, stops the
        ' expired-exam prompts for the rest of the loop.
        Dim bTemHistContinuo As Boolean
        Dim bTemExameVencido As Boolean
        Dim resp As MsgBoxResult
        Dim o77TpPes As o77TipoPessoa = New o77TipoPessoa

        bTemExameVencido = False

        o77TpPes.BD = HSIS.BDConexao

        ' For custom ID CST0139 the oResumo header is written before any validation, so
        ' collaborators skipped in the loop for a history interval can be appended under it.
        If HSIS.CustomID = "CST0139" Then
            With oResumo
                .CR_DirTemp = HSIS.DiretorioTemp
                .CR_Formato = CRResMgr80.crEnumRESNomeArquivo.crSemAcento
                .CR_NomeArquivo = "MovFuncaoConfianca"
                .CR_NroEstacao = HSIS.NroEstacao
                .CR_Titulo = "Colaboradores com função de confiança em andamento - movimentação"

                .CR_GravaTexto(HSIS.CodEmpresa & " - " & HSIS.NomeEmpresa)
                .CR_GravaTexto("Existem colaboradores que não foram movidos:")
                .CR_GravaTexto("Data da verificação: " & Today)
                .CR_GravaTexto("Arquivo: MovFuncaoConfianca")
                .CR_GravaTexto("*---------------------------------")
            End With
        End If


        ' The error handler rolls back only when nRetOp is nonzero, so it must start at zero
        ' before any call can change it.
        nRetOp = 0

        On Error GoTo TrataErro

        ' Without the use privilege the handler exits with nothing processed.
        If Not CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.constPrivUso, 0) Then Exit Sub

        SSTab1.Tab = 0

        If Trim(txEmpresa.Text) = "" Then
            oErr.CR_Msg(24, 64, "Crítica")
            cmdPList(1).SetFocus()
            Exit Sub
        ElseIf Trim(txFilial.Text) = "" Then
            oErr.CR_Msg(24, 64, "Crítica")
            cmdPList(2).SetFocus()
            Exit Sub
        ElseIf opTipoTransf(0).Value Then
            If Trim(txCodLotacao.Text) = "" Then
                If MsgBox("Não foi selecionado uma nova lotação. Preserva a lotação atual? ", vbYesNo + vbQuestion + vbDefaultButton2,
                          "Confirmação") <> vbYes Then
                    cmdPList(11).SetFocus()
                    Exit Sub
                End If
            End If
        Else

            If Trim(txCodLotacao.Text) = "" Then
                oErr.CR_Msg(24, 64, "Crítica")
                cmdPList(11).SetFocus()
                Exit Sub
            End If
        End If

        SSTab1.Tab = 1

        ' The matrícula choice may be left unset only for transfer type 1.
        If Not opTipoTransf(1).Value Then
            If Not opAltMatr(0).Value And Not opAltMatr(1).Value Then
                MsgBox("Defina se a numeração de matrícula será alterado ou não!", vbCritical, "Crítica")
                Exit Sub
            End If
        End If

        If opAltMatr(1).Value Then
            If opMatrIndiv(1).Value Then
                ' A manual starting matrícula must be numeric and nonzero, so both "abc" and "0"
                ' are rejected.
                If Not IsNumeric(txNroMatricCol.Text) Or Val(txNroMatricCol.Text) = 0 Then
                    oErr.CR_Msg(13, 64, "Crítica")
                    txNroMatricCol.SetFocus()
                    Exit Sub
                End If
            End If
        End If


        SSTab1.Tab = 2

        If Not opTipoTransf(1).Value Then
            If Not opAltNroReg(0).Value And Not opAltNroReg(1).Value Then
                MsgBox("Defina se a numeração de nro. do registro será alterado ou não!", vbCritical, "Crítica")
                Exit Sub
            End If
        End If

        If opAltNroReg(1).Value Then
            If opRegIndiv(2).Value Then
                If Not IsNumeric(txNvNroRegistro.Text) Or Val(txNvNroRegistro.Text) = 0 Then
                    oErr.CR_Msg(24, 64, "Crítica")
                    txNvNroRegistro.SetFocus()
                    Exit Sub
                End If
            End If
        End If

        SSTab1.Tab = 3

        ' Both movement dates must parse as dates, checked through the formatted text of the
        ' masked fields.
        If Not IsDate(txeDtMovOrigem.FormattedText) Then
            oErr.CR_Msg(22, 64, "Crítica")
            txeDtMovOrigem.SetFocus()
            Exit Sub
        ElseIf Not IsDate(txeDtMovDestino.FormattedText) Then
            oErr.CR_Msg(22, 64, "Crítica")
            txeDtMovDestino.SetFocus()
            Exit Sub
        End If

        ' Origin and destination movement codes are required only for transfer type 0.
        If opTipoTransf(0).Value Then
            If Trim(txMovOrigem.Text) = "" Then
                oErr.CR_Msg(24, 64, "Crítica")
                cmdPList(3).SetFocus()
                Exit Sub
            ElseIf Trim(txMovDestino.Text) = "" Then
                oErr.CR_Msg(24, 64, "Crítica")
                cmdPList(4).SetFocus()
                Exit Sub
            End If
        End If

        SSTab1.Tab = 4

        ' An empty horário, GPS or sindicato is accepted only after the user confirms keeping the
        ' current value.
        If Trim(txCodHorar.Text) = "" Then
            If MsgBox("Não foi selecionado um novo horário. Preserva o horário atual? ", vbYesNo + vbQuestion + vbDefaultButton2,
                      "Confirmação") <> vbYes Then
                cmdPList(12).SetFocus()
                Exit Sub
            End If
        End If

        If Trim(txCodGPSDest.Text) = "" Then
            If MsgBox("Não foi selecionado uma nova GPS. Preserva a GPS atual? ", vbYesNo + vbQuestion + vbDefaultButton2,
                      "Confirmação") <> vbYes Then
                cmdPList(13).SetFocus()
                Exit Sub
            End If
        End If

        If Trim(txCodSind.Text) = "" Then
            If MsgBox("Não foi selecionado um novo sindicato. Preserva o sindicato atual? ",
                      vbYesNo + vbQuestion + vbDefaultButton2, "Confirmação") <> vbYes Then
                cmdPList(14).SetFocus()
                Exit Sub
            End If
        End If

        SSTab1.Tab = 0

        ' An empty list stops here. A list with entries but none selected is reported only after
        ' the loop, when lNumRegs is still 0.
        If List1.ListCount = 0 Then
            MsgBox("Nenhum Colaborador foi selecionado!", vbCritical, "Crítica")
            Exit Sub
        End If

        ' Every entry, selected or not, advances the bar by the same share. With 4 entries each
        ' adds 25, so the third entry reports 75.
        nProgresso = 100 / List1.ListCount
        lNumTotal = 0

        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass

        ' For CST0007 the grouping code passed to each transfer comes from CR_fGetAgrupEspMatr
        ' instead of P_movCodAgrupMatr directly.
        If HSIS.CustomID = "CST0007" Then
            sCodAgrupMatr = oModObj.CR_fGetAgrupEspMatr(P_movCodAgrupMatr)
        Else
            sCodAgrupMatr = P_movCodAgrupMatr
        End If

        'Operações primeiras
        oModObj.CR_CustomID = HSIS.CustomID
        ArqMsg = -1
        ArqMsg = FreeFile()
        ' Station 7 gives TRA00007.LOG in the temp directory. The file is opened for output, so an
        ' earlier log for the same station is overwritten.
        sNomeArquivo = HSIS.DiretorioTemp & "TRA" & Format(HSIS.NroEstacao, "0000#") & ".LOG"
        FileOpen(ArqMsg, sNomeArquivo, OpenMode.Output)
        PrintLine(ArqMsg, "Ocorrências Transferência Coletiva")
        PrintLine(ArqMsg, "*--------------------------------------------")

        ' FlagErro is cleared so the summary decision after the loop reflects only this run.
        FlagErro = False

        Call CR_fSetProgresso("Transferência Coletiva...", 2, "Inicializando...", "", 0)

        lNumRegs = 0
        ' lMatric is incremented before each selected entry is processed, so with 500 typed the
        ' first selected collaborator gets 501 and the next 502. Entries skipped later in the loop
        ' still use up their number.
        lMatric = Val(txNroMatricCol.Text)

        With List1
            For iCont = 1 To .ListCount
                If .Selected(iCont - 1) Then
                    lNumRegs = lNumRegs + 1
                    sLista = .List(iCont - 1)
                    ' For an entry "123 - NAME - X", the first dash is at position 5, so the
                    ' matrícula is 123. The second dash is at 12, so Mid takes 5 characters from
                    ' position 6, and trimming leaves "NAME".
                    iIndex = InStr(sLista, "-")
                    P_movMatricula = Val(Trim(Strings.Left(sLista, iIndex - 1)))
                    iIndex2 = InStr(iIndex + 1, sLista, "-")
                    P_movNomePessoa = Trim(Mid(sLista, iIndex + 1, iIndex2 - 1 - (iIndex + 1)))
                    ' The person code comes from ItemData, not from the displayed text.
                    P_movCodPessoa = .ItemData(iCont - 1)
                    lMatric = lMatric + 1
                    ' For CST0139, a Retorno of 0 from the interval search writes the collaborator
                    ' to the report and skips the transfer.
                    If HSIS.CustomID = "CST0139" Then
                        With oHistFunc
                            .CodPessoaTitular = P_movCodPessoa
                            .DataDesignacao = txeDtMovOrigem.FormattedText
                            .sBuscaPessoasNoIntervalo()
                            If .Retorno = 0 Then
                                bTemHistContinuo = True
                                oResumo.CR_GravaTexto("Matr. " & P_movMatricula & " - " & P_movNomePessoa)
                                GoTo Prox_Cod
                            End If
                        End With
                    End If
                    ' The expired or missing exam check uses the origin movement date.
                    If fVerificaExameVencido(P_movCodPessoa, txeDtMovOrigem.FormattedText) Then
                        If bTemExameVencido = False Then
                            resp = MsgBox("Colaborador " & P_movNomePessoa & " com exames vencidos/ausentes, consulte em Exames Médicos por Colaborador." & vbCrLf & "Deseja Continuar?",
                                MsgBoxStyle.Question + MsgBoxStyle.YesNo, "AVISO")
                            ' Answering No to continuing skips this collaborator. The follow-up
                            ' question still decides whether later collaborators are prompted.
                            If resp = MsgBoxResult.No Then
                                resp = MsgBox("Deseja ver os demais alertas de exames vencidos caso existam?",
                                              MsgBoxStyle.Question + MsgBoxStyle.YesNo,
                                              "AVISO")
                                If resp = MsgBoxResult.No Then
                                    bTemExameVencido = True
                                End If
                                GoTo Prox_Cod
                            Else
                                ' A collaborator transferred despite expired exams is recorded in
                                ' the audit trail.
                                oAudit.CR_Registra("Colaborador transferido com exames vencidos/ausentes - " & P_movNomePessoa)
                                resp = MsgBox("Deseja ver os demais alertas de exames vencidos caso existam?",
                                  MsgBoxStyle.Question + MsgBoxStyle.YesNo,
                                  "AVISO")
                                If resp = MsgBoxResult.No Then
                                    bTemExameVencido = True
                                End If
                            End If
                        Else
                            ' Once prompts are turned off, later collaborators with expired exams
                            ' are transferred without asking and are only audited.
                            oAudit.CR_Registra("Colaborador transferido com exames vencidos/ausentes - " & P_movNomePessoa)
                        End If
                    End If
                    ' The handle Arq and the history flag are passed on to ProgRescSaida only when
                    ' the transfer returns 1.
                    If ProcessaTransferencia(o77TpPes, sCodAgrupMatr, lMatric, nRetOp, Arq, bTemHistContinuo) = 1 Then
                        ProgRescSaida(Arq, ArqMsg, bTemHistContinuo)
                    End If
                End If
' The skip jumps land here, so skipped collaborators still count toward progress.
Prox_Cod:
                lNumTotal = lNumTotal + 1

                Call CR_fSetProgresso("Transferência Coletiva...", 1, "Processando...", "", lNumTotal * nProgresso)
            Next iCont
        End With

        ' The list had entries, but none of them was selected.
        If lNumRegs = 0 Then
            MsgBox("Nenhum Colaborador foi selecionado!", vbCritical, "Crítica")
        End If

        FileClose(ArqMsg)

        ' The summary form is shown modally only for transfer type 1 runs in which something set
        ' FlagErro.
        If FlagErro And iTipoTransferencia = 1 Then
            A_iTipoResumo = 1
            A_sTitResumo = "Resumo Processo Transferência"
            f76Resumo.Show(1)
        End If

        ' The list is cleared, so another run needs a fresh selection.
        List1.Clear()

        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault

        Exit Sub

TrataErro:
        ' The error is reported through oErr, with the Erl() value appended to the context text.
        oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Transferência Lin.: " & Erl())
        ' A nonzero nRetOp leads to a rollback on the connection, except when HSIS.BDClasse is 2.
        If nRetOp <> 0 Then
            If HSIS.BDClasse <> 2 Then
                HSIS.BDConexao.RollbackTrans()
            End If
        End If
        ' This also runs on the error path, with Arq and the open log handle.
        ProgRescSaida(Arq, ArqMsg, bTemHistContinuo)

    End Sub

End Class
