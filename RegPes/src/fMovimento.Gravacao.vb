' Handles the command buttons of the movement form; the main job is saving a person's transfer to
' another company, filial or lotação. The save first validates the form and runs read-only checks.
' It then loads the person's current records into the form's data objects (oPesPFU, oPesPFF,
' oHstGfip, oRubFx). When BDClasse is 1 it then opens one transaction and rewrites the external
' matricula, the personal and functional records, the origin and destination history and the fixed
' pay items, and calls CR_f77CtrGerEventoAlt with eSocial event codes. The loads must run before
' the writes, because the same form-level objects carry the loaded values into the write phase.
' Errors after the checks go to one handler, which rolls back only once writes have begun.
Partial Friend Class fMovimento
    Inherits VBLibrary.VB6Form

    ''' <summary>
    ''' Index selects the button: 0 closes the form, 1 and 3 switch the screen mode through
    ''' sMostraTela, and 4 saves the movement; any other index falls through the Select and returns.
    ''' iTransacao starts at 0 and becomes -1 only when the first transactional write is issued, and
    ''' VerErro uses it to decide whether a rollback is owed. oTipoPessoa is bound to the login
    ''' connection up front so the save path can query the person type when a new matricula is
    ''' typed.
    ''' </summary>
    Private Sub cmdOper_Click(ByRef Index As Short)
10000:  Dim lErro As Short, iTransacao As Short, iRet As Short
10005:  Dim bGeraHistHorar As Boolean, bRetVal As Boolean
10010:  Dim lESMatrESociPFF As Integer
10015:  Dim iRetEMPFIL As Short
10020:  Dim lRetMATRIC As Integer
10025:  Dim sDescri As String = ""
10030:  Dim sESMatrTxESociPFF As String = ""
10035:  Dim oTipoPessoa As New o77TipoPessoa
10040:  Dim lESMatrESocial As Integer, sESMatrESocialTx As String = "", sRetEMPCOD As String = "", sRetTPPES As String = "", sMSG As String = ""
10045:  oTipoPessoa.BD = CR77LibLogin.HSIS.BDConexao
10050:  iTransacao = 0
10055:  Select Case Index
            ' Closing is refused while the save button cmdOper(4) is still enabled, so a movement
            ' in progress cannot be dropped by closing the form; CR_Msg reports it and the form
            ' stays open.
            Case 0
10060:          If cmdOper(4).Enabled Then
10065:              lErro = CR77Lib.oErr.CR_Msg(202, 64, "Aviso")
10070:              Exit Sub
10075:          End If
10080:          VBLibrary.VB6Methods.Unload6(Me)
            ' Entering edit mode needs the include/alter/delete privilege; without it the click
            ' ends here and sMostraTela is not called.
            Case 1
10085:          If Not CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crPrivInclAltDel, 0) Then
10090:              Exit Sub
10095:          End If
10100:          Call sMostraTela(1)
            ' Switches to screen mode 4, the same mode the save's error handler restores after a
            ' failed save.
            Case 3
10105:          Call sMostraTela(4)
            ' Save runs in ordered stages. First come field checks, each stopping with focus on
            ' the offending control: required codes focus their cmdPList picker, and dates, an
            ' optional new matricula and a new registration number must be numeric and non-zero,
            ' so "0" or "12a" is rejected. For CST0060, oVincTransf returning 0 blocks the
            ' origin/destination pair. Then, with VerErro armed and the hourglass on, come
            ' collision checks for the external matricula, the record loads and finally the
            ' writes.
            Case 4
10110:          If Not CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crPrivInclAltDel, 0) Then
10115:              Exit Sub
10120:          End If
10125:          If Trim(txEmpresa.Text) = "" Then
10130:              lErro = CR77Lib.oErr.CR_Msg(24, 64, "Crítica")
10135:              cmdPList(1).SetFocus()
10140:              Exit Sub
10145:          End If
10150:          If Trim(txFilial.Text) = "" Then
10155:              lErro = CR77Lib.oErr.CR_Msg(24, 64, "Crítica")
10160:              cmdPList(2).SetFocus()
10165:              Exit Sub
10170:          End If
10175:          If Trim(txCodLotacao.Text) = "" Then
10180:              lErro = CR77Lib.oErr.CR_Msg(24, 64, "Crítica")
10185:              cmdPList(11).SetFocus()
10190:              Exit Sub
10195:          End If
10200:          If Trim(txCodHorar.Text) = "" Then
10205:              lErro = CR77Lib.oErr.CR_Msg(24, 64, "Crítica")
10210:              cmdPList(12).SetFocus()
10215:              Exit Sub
10220:          End If
10225:          If Trim(txCodGRPS.Text) = "" Then
10230:              lErro = CR77Lib.oErr.CR_Msg(24, 64, "Crítica")
10235:              cmdPList(13).SetFocus()
10240:              Exit Sub
10245:          End If
10250:          If Trim(txCodSind.Text) = "" Then
10255:              lErro = CR77Lib.oErr.CR_Msg(24, 64, "Crítica")
10260:              cmdPList(15).SetFocus()
10265:              Exit Sub
10270:          End If
10275:          If Trim(CRLib80.CRBiblioteca.GetTextBoxValue(txeDataDocumento)) <> "" Then
10280:              If Not VBLibrary.VB6Methods.IsDate6(txeDataDocumento.FormattedText) Then
10285:                  lErro = CR77Lib.oErr.CR_Msg(22, 64, "Crítica")
10290:                  Me.SSTab1.Tab = 1
10295:                  txeDataDocumento.SetFocus()
10300:                  Exit Sub
10305:              End If
10310:          End If
10315:          If (CR77LibLogin.HSIS.CustomID = "CST0060") Then
10320:              With oVincTransf
10325:                  .CodEmpresaOrigem = CR77LibLogin.HSIS.CodEmpresa
10330:                  .NroFilialOrigem = A_ADM.P_movNroFilial
10335:                  .CodLotacaoOrigem = A_ADM.P_movCodLotacao
10340:                  .CodEmpresaDestino = vrCodEmpresa
10345:                  .NroFilialDestino = txFilial.Text
10350:                  .CodLotacaoDestino = txCodLotacao.Text
10355:                  .TotalSet = False
10360:                  .MontaSet()
10365:                  If .Retorno = 0 Then
10370:                      VBLibrary.VB6Methods.MsgBox6("Transferência (origem/destino) não permitida!", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "")
10375:                      Exit Sub
10380:                  End If
10385:              End With
10390:          End If
10395:          If opAltMatr(1).Value Then
10400:              If Not VBLibrary.VB6Methods.IsNumeric6(txNroMatricCol.Text) Or Val(txNroMatricCol.Text) = 0 Then
10405:                  lErro = CR77Lib.oErr.CR_Msg(13, 64, "Crítica")
10410:                  txNroMatricCol.SetFocus()
10415:                  Exit Sub
10420:              End If
10425:          End If
10430:          If Trim(txMovOrigem.Text) = "" Then
10435:              lErro = CR77Lib.oErr.CR_Msg(24, 64, "Crítica")
10440:              cmdPList(3).SetFocus()
10445:              Exit Sub
10450:          End If
10455:          If Trim(txMovDestino.Text) = "" Then
10460:              lErro = CR77Lib.oErr.CR_Msg(24, 64, "Crítica")
10465:              cmdPList(4).SetFocus()
10470:              Exit Sub
10475:          End If
10480:          If Not VBLibrary.VB6Methods.IsDate6(txeDtMovOrigem.Text) Then
10485:              lErro = CR77Lib.oErr.CR_Msg(22, 64, "Crítica")
10490:              txeDtMovOrigem.SetFocus()
10495:              Exit Sub
10500:          End If
10505:          If Not VBLibrary.VB6Methods.IsDate6(txeDtMovDestino.Text) Then
10510:              lErro = CR77Lib.oErr.CR_Msg(22, 64, "Crítica")
10515:              txeDtMovDestino.SetFocus()
10520:              Exit Sub
10525:          End If
10530:          If opAltNroReg(1).Value Then
10535:              If Not VBLibrary.VB6Methods.IsNumeric6(txNvNroRegistro.Text) Or Val(txNvNroRegistro.Text) = 0 Then
10540:                  lErro = CR77Lib.oErr.CR_Msg(24, 64, "Crítica")
10545:                  txNvNroRegistro.SetFocus()
10550:                  Exit Sub
10555:              End If
10560:          End If

                ' Runs after the field checks but before On Error GoTo VerErro is armed, so a
                ' failure inside this check is not handled by VerErro. Expiry is judged against
                ' the origin movement date in txeDtMovOrigem.
                If CR77Common.fVerificaExameVencido(A_ADM.P_movCodPessoa, txeDtMovOrigem.Text) Then
                    ' Expired or missing exams only warn: answering No abandons the save before
                    ' anything is written, and Yes continues.
                    If VBLibrary.VB6Methods.MsgBox6("Colaborador com exames vencidos/ausentes, consulte em Exames Médicos por Colaborador." & vbCrLf & "Deseja Continuar?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "AVISO") = MsgBoxResult.No Then
                        Exit Sub
                    Else
                        ' Continuing past the warning is written to the audit trail with the
                        ' person's name, so the override can be traced later.
                        CR77Lib.oAudit.CR_Registra("Colaborador transferido com exames vencidos/ausentes - " & A_ADM.P_movNomePessoa)
                    End If
                End If

10565:          On Error GoTo VerErro
10570:          MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
10575:          bRetVal = CR77Lib.oModObj.CR_f77ExisteColunaTabela("PESSOA_FIS_FUNC", "pffESMatrESocial")
10580:          If bRetVal Then
10585:              sDescri = CR77Lib.oModObj.CR_fGetParamGlobalESocial(1)
10590:          End If
10595:          If bRetVal And Val(sDescri) = 4 Then
10600:              idESMatrESocial4 = True
10605:              If CR77Lib.oModObj.CR_f77GetTipoVinculo(A_ADM.P_movTipoPessoa) <> 1 Then
10610:                  idESMatrESocial4 = False
10615:              End If
10620:          Else
10625:              idESMatrESocial4 = False
10630:          End If

                ' idESMatrESocial4 was just derived. It is True only when PESSOA_FIS_FUNC has the
                ' pffESMatrESocial column, global eSocial parameter 1 reads 4, and
                ' CR_f77GetTipoVinculo returns 1 for the person type; parameter "4" with vínculo 2
                ' gives False. With I_TpMatrESocial = 2 the eSocial matricula is typed text, so a
                ' move to another company needs a text value in txMatrESocial.
                If idESMatrESocial4 And CR77Lib.I_TpMatrESocial = 2 And vrCodEmpresa <> CR77LibLogin.HSIS.CodEmpresa Then
                    ' The text is trimmed before comparing, so a field holding only spaces counts
                    ' as missing.
                    If Trim(txMatrESocial.Text) = "" Then
                        VBLibrary.VB6Methods.MsgBox6("Informe a matrícual do eSocial!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Crítica")
                        txMatrESocial.SetFocus()
                        ' The hourglass set before these checks must be put back by hand on each
                        ' early exit, because leaving the method does not restore the form's
                        ' MousePointer.
                        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
                        Exit Sub
                    End If

                    ' The lookup is keyed on the destination company and the typed text, and also
                    ' passes the person being moved. After the call the code reads the holder's
                    ' company, filial, person type and matricula back from the last four arguments
                    ' to build the message.
                    iRet = CR77Lib.oModObj.CR_f77VerifPreExistMatrESocialTx(vrCodEmpresa, txMatrESocial.Text, A_ADM.P_movCodPessoa, sRetEMPCOD, iRetEMPFIL, sRetTPPES, lRetMATRIC)
                    ' -1 means the typed eSocial matricula is already in use; any other result
                    ' lets the save continue. The message lists the holder, for example Empresa,
                    ' Filial, TipoPessoa and Matricula.
                    If iRet = -1 Then
                        sMSG = "Matrícula eSocial já existente! " & " Empresa: " & sRetEMPCOD & " Filial: " & iRetEMPFIL & " TipoPessoa: " & sRetTPPES & " Matricula: " & lRetMATRIC
                        VBLibrary.VB6Methods.MsgBox6(sMSG, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Crítica")
                        ' Focus goes back to the text box so the user can type a different
                        ' matricula and save again.
                        txMatrESocial.SetFocus()
                        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
                        Exit Sub
                    End If
                End If

10635:          bGeraHistHorar = False
10640:          If CR77LibLogin.HSIS.CustomID = "CST0139" Then
10645:              With oHistFunc
10650:                  .CodPessoaTitular = A_ADM.P_movCodPessoa
10655:                  .DataDesignacao = txeDtMovOrigem.FormattedText
10660:                  .sBuscaPessoasNoIntervalo()
10665:                  If .Retorno = 0 Then
10670:                      VBLibrary.VB6Methods.MsgBox6("O colaborador Matr. " & A_ADM.P_movMatricula & " - " & A_ADM.P_movNomePessoa & " está em função de confiança. e não foi movido. Para processar o movimento do mesmo é necessário realizar o término da função.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Aviso")
                            ' Here Retorno = 0 means sBuscaPessoasNoIntervalo found the person in
                            ' a function of trust at DataDesignacao, the origin date, and the move
                            ' is blocked until that function ends. Any non-zero result lets the
                            ' save go on. bGeraHistHorar was cleared just before, so a later
                            ' change of horário is detected fresh on each save.
                            MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
10675:                      Exit Sub
10680:                  End If
10685:              End With
10690:          End If
10695:          If opAltMatr(1).Value Then
10700:              If CR77Lib.oModObj.CR_fGetMatrOuPessoa(vrCodEmpresa, If(CR77Lib.P_InsNumMatr = 1, 0, txFilial.Text), A_ADM.P_movCodAgrupMatr, 0, txNroMatricCol.Text, 5, 1) = CType(txNroMatricCol.Text, Double) Then
10705:                  MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
10710:                  lErro = CR77Lib.oErr.CR_Msg(15, 16, "Matrícula Externa")
10715:                  Exit Sub
10720:              End If
10725:              With oTipoPessoa
10730:                  .SetTotal = False
10735:                  .CodTipoPessoa = A_ADM.P_movTipoPessoa
10740:                  .MontaSet()
10745:                  If .Retorno = 0 Then
10750:                      If .DVAtivo = 1 Then
10755:                          If Not CR77GeraMatrDV.CR_fValidaMatriculaDV(txNroMatricCol.Text) Then
10760:                              MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
10765:                              VBLibrary.VB6Methods.MsgBox6("Matrícula com dígito verificador inválido ou faltando.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Aviso")
10770:                              Exit Sub
10775:                          End If
10780:                      End If
10785:                  End If
10790:              End With
10795:          ElseIf CR77Lib.P_InsControleMatricula <> 2 And (vrCodEmpresa <> CR77LibLogin.HSIS.CodEmpresa Or CR77Lib.P_InsNumMatr = 2) Then
10800:              If CR77Lib.oModObj.CR_fGetMatrOuPessoa(vrCodEmpresa, If(CR77Lib.P_InsNumMatr = 1, 0, txFilial.Text), A_ADM.P_movCodAgrupMatr, 0, A_ADM.P_movMatricula, 5, 1) = A_ADM.P_movMatricula Then
10805:                  MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
10810:                  lErro = CR77Lib.oErr.CR_Msg(15, 16, "Matrícula Externa")
10815:                  Exit Sub
10820:              End If
10825:          End If
10830:          With oPesPFU
10835:              .CodPessoa = A_ADM.P_movCodPessoa
10840:              .MontaSet()
10845:              If .Retorno Then
10850:                  MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
10855:                  .FechaSet()
10860:                  Exit Sub
10865:              End If
10870:          End With
10875:          With oHstGfip
10880:              .CodPessoa = A_ADM.P_movCodPessoa
10885:              .DataCodigo = txeDtMovDestino.Text
10890:              .BuscaChave()
10895:          End With
10900:          With oPesPFF
10905:              .CodPessoa = A_ADM.P_movCodPessoa
10910:              .idESMatrESocial4 = idESMatrESocial4
10915:              .MontaSet()
10920:              If .Retorno Then
10925:                  MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
10930:                  .FechaSet()
10935:                  Exit Sub
10940:              End If

                    ' Before any oPesPFF field is changed, its current eSocial matricula is copied
                    ' in both numeric and text form. The copies later feed ESMatriculaAnterior on
                    ' a company change and the origin history row, while oPesPFF itself ends up
                    ' holding the new values. When idESMatrESocial4 is False the copies stay 0 and
                    ' empty.
                    If idESMatrESocial4 = True Then
                        lESMatrESociPFF = .ESMatrESocial
                        sESMatrTxESociPFF = .ESMatrESocialTx
                    End If

10950:              If CR77Lib.P_EmpCargo <> "000" Then
10955:                  If Not CR77Lib.oModObj.CR_f76ExisteCargo(vrCodEmpresa, .CodCargo) Then
10960:                      MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
10965:                      lErro = CR77Lib.oErr.CR_Msg(183, 16, "Cargos")
10970:                      .FechaSet()
10975:                      Exit Sub
10980:                  End If
10985:              End If
10990:          End With
10995:          With oRubFx
11000:              .CodEmpresa = CR77Lib.P_EmpRubrica
11005:              .CriCodEmpresa = vrCodEmpresa
11010:              .CriNroFilial = Val(txFilial.Text)
11015:              .CriCodPessoa = A_ADM.P_movCodPessoa
11020:              .Exclui()
11025:              If oRubFx.Retorno Then
11030:                  MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
11035:                  Exit Sub
11040:              End If
11045:          End With
11050:          With oRubFx
11055:              .CodEmpresa = CR77Lib.P_EmpRubrica
11060:              .CriCodEmpresa = CR77LibLogin.HSIS.CodEmpresa
11065:              .CriNroFilial = A_ADM.P_movNroFilial
11070:              .CriCodPessoa = A_ADM.P_movCodPessoa
11075:              .MontaSet()
11080:              If oRubFx.Retorno = 2 Then
11085:                  MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
11090:                  Exit Sub
11095:              End If
11100:          End With
11105:          Me.oPesPes.CodPessoa = A_ADM.P_movCodPessoa
11110:          Me.oPesPes.BuscaPessoa()
11115:          If Me.oPesPes.Retorno Then
11120:              Me.oPesPes.FechaSet()
11125:              MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
11130:              Exit Sub
11135:          End If

                'eSocial cadastro de funcionario
                lESMatrESocial = 0
                ' By now the destination key's fixed pay items have been deleted through
                ' oRubFx.Exclui, before BeginTrans. oRubFx has then been reloaded with the
                ' origin's items, and a MontaSet result of 2 stopped the save. Copying those items
                ' and deleting the origin's happen later, inside the transaction. These two locals
                ' are reset so they hold known values when the branches below skip them.
                sESMatrESocialTx = ""

                ' There are three outcomes. In numeric mode (I_TpMatrESocial = 1) a company change
                ' draws a new number and a same-company move yields 0. Otherwise the text from
                ' txMatrESocial is used only on a company change. The 0 and empty results are
                ' never stored, because the assignment to oPesPFF below is guarded by the same
                ' company comparison.
                If idESMatrESocial4 Then
                    If CR77Lib.I_TpMatrESocial = 1 Then
                        If vrCodEmpresa <> CR77LibLogin.HSIS.CodEmpresa Then

                            ' The next number comes from the destination company's sequence. It is
                            ' taken before BeginTrans, and the error handler is already active. An
                            ' error in the call therefore reaches VerErro with iTransacao still 0,
                            ' when nothing has been written yet.
                            lESMatrESocial = CR77Lib.oModObj.CR_fGetProxMatrESocial(vrCodEmpresa)
                            ' The generated number is shown to the user at once, before any record
                            ' is written.
                            VBLibrary.VB6Methods.MsgBox6("Nova matrícula para o eSocial foi gerada! Matr. eSocial: " & lESMatrESocial, MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical, "")

                        Else
                            lESMatrESocial = 0
                        End If

                    Else

                        If vrCodEmpresa <> CR77LibLogin.HSIS.CodEmpresa Then
                            ' When I_TpMatrESocial is 2, this text was already checked above as
                            ' non-empty and unused under the same company-change condition.
                            sESMatrESocialTx = txMatrESocial.Text
                        Else
                            sESMatrESocialTx = ""
                        End If

                    End If
                End If

                'Início da Transação:
11185:          If CR77LibLogin.HSIS.BDClasse = 1 Then
11190:              CR77LibLogin.HSIS.BDConexao.BeginTrans()
11195:          End If

                'Início dos Procedimentos:
11200:          iTransacao = -1
11205:          oMte.CodPessoa = A_ADM.P_movCodPessoa
11210:          oMte.Exclui()
11215:          If oMte.Retorno Then
11220:              VBLibrary.VB6Methods.MsgBox6("Exclusão MATRICULA_EXTERNA!", MsgBoxStyle.Critical, "")
11225:              If CR77LibLogin.HSIS.BDClasse = 1 Then
11230:                  CR77LibLogin.HSIS.BDConexao.RollbackTrans()
11235:              End If
11240:              MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
11245:              Exit Sub
11250:          End If
11255:          A_ADM.A_MT.CodEmp = vrCodEmpresa
11260:          A_ADM.A_MT.FilChave = If(CR77Lib.P_InsNumMatr = 1, 0, txFilial.Text)
11265:          A_ADM.A_MT.Filial = txFilial.Text
11270:          A_ADM.A_MT.Agrup = A_ADM.P_movCodAgrupMatr
11275:          A_ADM.A_MT.Cand = 0
11280:          A_ADM.A_MT.NroMatr = If(opAltMatr(1).Value, txNroMatricCol.Text, A_ADM.P_movMatricula)
11285:          A_ADM.A_MT.CodPessoa = A_ADM.P_movCodPessoa
11290:          A_ADM.A_MT.Nome = A_ADM.P_movNomePessoa
11295:          A_ADM.A_MT.UltSituacao = CRMATR1.CR_oUltimaSituacao
11300:          If CRObsoletas.CR_fIncluiMatricExt_UltSit(A_ADM.A_MT) Then
11305:              VBLibrary.VB6Methods.MsgBox6("Inclusão MATRICULA_EXTERNA!", MsgBoxStyle.Critical, "")
11310:              If CR77LibLogin.HSIS.BDClasse = 1 Then
11315:                  CR77LibLogin.HSIS.BDConexao.RollbackTrans()
11320:              End If
11325:              MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
11330:              Exit Sub
11335:          End If
11340:          With Me.oPesPes
11345:              .CodPessoa = A_ADM.P_movCodPessoa
11350:              .NroFilial = Val(txFilial.Text)
11355:              If opAltMatr(1).Value Then
11360:                  .MatrExterna = Val(txNroMatricCol.Text)
11365:              End If
11370:              .Salva(2)
11375:              If .Retorno Then
11380:                  VBLibrary.VB6Methods.MsgBox6("Alteração PESSOA_PESS!", MsgBoxStyle.Critical, "")
11385:                  If CR77LibLogin.HSIS.BDClasse = 1 Then
11390:                      CR77LibLogin.HSIS.BDConexao.RollbackTrans()
11395:                  End If
11400:                  MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
11405:                  Exit Sub
11410:              End If
11415:          End With
11420:          With oPesPFU
11425:              .CodPessoa = A_ADM.P_movCodPessoa
11430:              .CodLotacao = Trim(txCodLotacao.Text)
11435:              .CodGRPS = Trim(txCodGRPS.Text)
11440:              If bExisteTabEstrChefia And idAltSuperv = 1 And lCodPessoaSupAux > 0 Then
11445:                  .CodPessoaSuperv = lCodPessoaSupAux
11450:              End If
11455:              .Salva(2)
11460:              If .Retorno <> 0 Then
11465:                  VBLibrary.VB6Methods.MsgBox6("Alteração PESSOA_FUNC!", MsgBoxStyle.Critical, "")
11470:                  If CR77LibLogin.HSIS.BDClasse = 1 Then
11475:                      CR77LibLogin.HSIS.BDConexao.RollbackTrans()
11480:                  End If
11485:                  MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
11490:                  Exit Sub
11495:              End If
11500:          End With
11505:          If bExisteTabEstrChefia = True And idAltSuperv = 1 Then
11510:              fAjustaEstruChefia(A_ADM.P_movCodPessoa, Val(txFilial.Text), Trim(txCodLotacao.Text))
11515:              If CR77LibLogin.HSIS.CustomID = "CST0004" Then
11520:                  fGravaHistChefias(A_ADM.P_movCodPessoa, lCodPessoaSupAux)
11525:              End If
11530:          End If
11535:          If CR77Lib.oModObj.CR_fTrocaLotacao(A_ADM.P_movCodPessoa, Trim(txCodLotacao.Text)) = False Then
11540:              VBLibrary.VB6Methods.MsgBox6("Alteração TRN_PLANOCAP_DETALHE!", MsgBoxStyle.Critical, "")
11545:              If CR77LibLogin.HSIS.BDClasse = 1 Then
11550:                  CR77LibLogin.HSIS.BDConexao.RollbackTrans()
11555:              End If
11560:              MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
11565:              Exit Sub
11570:          End If
11575:          If A_ADM.P_movPesFisCadastro = 1 Then
11580:              With oPesPFF
11585:                  vrNroRegistroAnt = .NroRegistro
11590:                  If opAltNroReg(1).Value Then
11595:                      .NroRegistro = txNvNroRegistro.Text
11600:                  End If
11605:                  If .CodHorar <> Trim(txCodHorar.Text) Then
11610:                      bGeraHistHorar = True
11615:                  Else
11620:                      bGeraHistHorar = False
11625:                  End If
11630:                  .CodHorar = Trim(txCodHorar.Text)
11635:                  .CodSind = Trim(txCodSind.Text)
11640:                  If idESMatrESocial4 Then
11645:                      If vrCodEmpresa <> CR77LibLogin.HSIS.CodEmpresa Then
                                ' Only a company change gives the destination a new eSocial
                                ' matricula: the generated number in numeric mode, otherwise the
                                ' typed text. Within the same company, the values loaded by
                                ' MontaSet are saved back unchanged.
                                If CR77Lib.I_TpMatrESocial = 1 Then
11650:                              .ESMatrESocial = lESMatrESocial
                                Else
                                    .ESMatrESocialTx = sESMatrESocialTx
                                End If
11655:                      End If
11660:                  Else
11665:                      .ESMatrESocial = 0
                            ' When the eSocial matricula feature is off, both forms are cleared on
                            ' this save, whatever was stored before.
                            .ESMatrESocialTx = ""
11670:                  End If

                        ' The previous-employer eSocial fields are reset and rebuilt only when the
                        ' company changes. For a move between filiais of the same company they
                        ' keep whatever MontaSet loaded.
                        If vrCodEmpresa <> CR77LibLogin.HSIS.CodEmpresa Then
                            .ESCNPJEmpregadorAnterior = ""
                            .ESMatriculaAnterior = ""
                            .ESInicioVinculo = ""
                            .ESTpAdmissao = 0

                            ' The CNPJ source depends on the origin company's type. For type "1"
                            ' it comes from the origin filial (A_ADM.P_movNroFilial) with selector
                            ' 1; for any other type it comes from the destination filial typed in
                            ' txFilial with selector 2.
                            If CR77Lib.oModObj.CR_fGetTipoEmpresa(CR77LibLogin.HSIS.CodEmpresa) = "1" Then
                                .ESCNPJEmpregadorAnterior = CR77Lib.oModObj.CR_fGetCgcCpfCompleto(1, A_ADM.P_movNroFilial)
                            Else
                                .ESCNPJEmpregadorAnterior = CR77Lib.oModObj.CR_fGetCgcCpfCompleto(2, txFilial.Text)
                            End If

                            ' The previous matricula is the value captured from oPesPFF before
                            ' editing. In numeric mode, an old number 1234 is written here while
                            ' .ESMatrESocial now holds the newly generated one.
                            If CR77Lib.I_TpMatrESocial = 1 Then
                                .ESMatriculaAnterior = lESMatrESociPFF
                            Else
                                .ESMatriculaAnterior = sESMatrTxESociPFF
                            End If

                            'Preencher "Início de Vínculo – Nova Empresa" com “Data Transferência – Nova empresa:
                            .ESInicioVinculo = txeDtMovDestino.Text

                            ' txESocial holds the origin movement's eSocial code. The mapping is
                            ' "11" gives 2, "12" gives 3, "13" gives 4 and "34" gives 5; a blank
                            ' or any other code leaves ESTpAdmissao at the 0 set above.
                            If Trim(txESocial.Text) <> "" Then
                                If Trim(txESocial.Text) = "11" Then
                                    .ESTpAdmissao = 2
                                ElseIf Trim(txESocial.Text) = "12" Then
                                    .ESTpAdmissao = 3
                                ElseIf Trim(txESocial.Text) = "13" Then
                                    .ESTpAdmissao = 4
                                ElseIf Trim(txESocial.Text) = "34" Then
                                    .ESTpAdmissao = 5
                                End If
                            End If
                        End If
11675:                  .Salva(2)
11680:                  If .Retorno Then
11685:                      VBLibrary.VB6Methods.MsgBox6("Alteração PESSOA_FIS_FUNC!", MsgBoxStyle.Critical, "")
11690:                      If CR77LibLogin.HSIS.BDClasse = 1 Then
11695:                          CR77LibLogin.HSIS.BDConexao.RollbackTrans()
11700:                      End If
11705:                      MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
11710:                      .FechaSet()
11715:                      Exit Sub
11720:                  End If
11725:              End With
11730:              If chkGeraHist.Value = VBLibrary.VBRUN.CheckBoxConstants.vbChecked Then
11735:                  With oHstMov
11740:                      .CodPessoa = A_ADM.P_movCodPessoa
11745:                      .DataMovimentacao = txeDtMovOrigem.Text
11750:                      txeDtMovOrigem.Mask = ""
11755:                      .TipoMovimentacao = vrMovOrigem
11760:                      .CodMovimCAGED = txCAGED.Text
11765:                      .CodMovimRAIS = txRAIS.Text
11770:                      .CodMovimREMAG = txREMAG.Text
11775:                      .CodMovimESocial = txESocial.Text
11780:                      .CodEmpresa = CR77LibLogin.HSIS.CodEmpresa
11785:                      .NroFilial = A_ADM.P_movNroFilial
11790:                      .NroMatrExterno = A_ADM.P_movMatricula
11795:                      .NroRegistro = vrNroRegistroAnt
11800:                      If CR77LibLogin.HSIS.CustomID = "CST0139" Then
11805:                          .NroDocumento = txNumeroDocumento.Text
11810:                          .TipoDocumento = txTipoDocumento.Text
11815:                          .DataDocumento = txeDataDocumento.FormattedText
11820:                          .ObservacaoDocumento = txtObservacaoDoc.Text
11825:                      End If
11830:                      If idESMatrESocial4 = True Then
11835:                          .idESMatrESocial4 = idESMatrESocial4
11840:                          .ESMatrESocial = lESMatrESociPFF
                                ' The origin history row records the pre-move eSocial values
                                ' captured from oPesPFF, not the values just saved.
                                .ESMatrESocialTx = sESMatrTxESociPFF
11845:                      End If
11850:                      .Salva(1)
11855:                      If .Retorno Then
11860:                          VBLibrary.VB6Methods.MsgBox6("Inclusão HIST_MOVIMENTACAO (Origem)!", MsgBoxStyle.Critical, "")
11865:                          If CR77LibLogin.HSIS.BDClasse = 1 Then
11870:                              CR77LibLogin.HSIS.BDConexao.RollbackTrans()
11875:                          End If
11880:                          MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
11885:                          Exit Sub
11890:                      End If
11895:                      .CodPessoa = A_ADM.P_movCodPessoa
11900:                      .DataMovimentacao = txeDtMovDestino.Text
11905:                      .TipoMovimentacao = vrMovDestino
11910:                      .CodMovimCAGED = txCAGED1.Text
11915:                      .CodMovimRAIS = txRAIS1.Text
11920:                      .CodMovimREMAG = txREMAG1.Text
11925:                      .CodMovimESocial = txESocial1.Text
11930:                      .CodEmpresa = vrCodEmpresa
11935:                      .NroFilial = txFilial.Text
11940:                      .NroMatrExterno = If(opAltMatr(1).Value, txNroMatricCol.Text, A_ADM.P_movMatricula)
11945:                      .NroRegistro = If(opAltNroReg(1).Value, txNvNroRegistro.Text, vrNroRegistroAnt)
11950:                      If CR77LibLogin.HSIS.CustomID = "CST0139" Then
11955:                          .NroDocumento = txNumeroDocumento.Text
11960:                          .TipoDocumento = txTipoDocumento.Text
11965:                          .DataDocumento = txeDataDocumento.FormattedText
11970:                          .ObservacaoDocumento = txtObservacaoDoc.Text
11975:                      End If
11980:                      If idESMatrESocial4 = True Then
11985:                          .idESMatrESocial4 = idESMatrESocial4
11990:                          .ESMatrESocial = oPesPFF.ESMatrESocial
                                ' The destination row reads oPesPFF after its Salva, so it carries
                                ' the values just written. For a numeric-mode company change, the
                                ' origin row therefore shows the old number and the destination
                                ' row the generated one.
                                .ESMatrESocialTx = oPesPFF.ESMatrESocialTx
11995:                      End If
12000:                      .Salva(1)
12005:                      If .Retorno Then
12010:                          VBLibrary.VB6Methods.MsgBox6("Inclusão HIST_MOVIMENTACAO (Destino)!", MsgBoxStyle.Critical, "")
12015:                          If CR77LibLogin.HSIS.BDClasse = 1 Then
12020:                              CR77LibLogin.HSIS.BDConexao.RollbackTrans()
12025:                          End If
12030:                          MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
12035:                          Exit Sub
12040:                      End If
12045:                  End With
12050:                  With oHstGfip
12055:                      .CodPessoa = A_ADM.P_movCodPessoa
12060:                      .DataCodigo = txeDtMovDestino.Text
12065:                      .CategTrab = oPesPFU.CategTrab
12070:                      .ClasseContrib = oPesPFU.ClasseContrib
12075:                      .Ocorrencia = oPesPFU.Ocorrencia
12080:                      .Reserva = Trim(txCodGRPS.Text)
12085:                      .ESCodCateg = oPesPFU.ESCodCateg
12090:                      .ESGrauExp = oPesPFU.ESGrauExp
12095:                      .CodEmpresa = vrCodEmpresa
12100:                      .NroFilial = txFilial.Text
12105:                      .NroMatrExterno = If(opAltMatr(1).Value, txNroMatricCol.Text, A_ADM.P_movMatricula)
12110:                      .NroRegistro = If(opAltNroReg(1).Value, txNvNroRegistro.Text, vrNroRegistroAnt)
12115:                      If CR77LibLogin.HSIS.CustomID = "CST0139" Then
12120:                          .NroDocumento = txNumeroDocumento.Text
12125:                          .TipoMovimento = txTipoDocumento.Text
12130:                          .DataDocumento = txeDataDocumento.FormattedText
12135:                          .ObservacaoDocumento = txtObservacaoDoc.Text
12140:                      End If
12145:                      .Salva(1)
12150:                      If .Retorno <> 0 And .Retorno <> 15 Then
12155:                          VBLibrary.VB6Methods.MsgBox6("Inclusão HIST_COD_GFIP!", MsgBoxStyle.Critical, "")
12160:                          If CR77LibLogin.HSIS.BDClasse = 1 Then
12165:                              CR77LibLogin.HSIS.BDConexao.RollbackTrans()
12170:                          End If
12175:                          MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
12180:                          Exit Sub
12185:                      End If
12190:                  End With
12195:                  With oHstLot
12200:                      .CodPessoa = A_ADM.P_movCodPessoa
12205:                      .DataEntrada = txeDtMovDestino.Text
12210:                      .CodLotacao = Trim(txCodLotacao.Text)
12215:                      .CodEmpresa = vrCodEmpresa
12220:                      .NroFilial = txFilial.Text
12225:                      .NroMatrExterno = If(opAltMatr(1).Value, txNroMatricCol.Text, A_ADM.P_movMatricula)
12230:                      .NroRegistro = If(opAltNroReg(1).Value, txNvNroRegistro.Text, vrNroRegistroAnt)
12235:                      .Reserva = CRLib80.CRBiblioteca.GetTextBoxValue(txeCampo)
12240:                      If CR77LibLogin.HSIS.CustomID = "CST0139" Then
12245:                          .NroDocumento = txNumeroDocumento.Text
12250:                          .TipoDocumento = txTipoDocumento.Text
12255:                          .DataDocumento = txeDataDocumento.FormattedText
12260:                          .ObservacaoDocumento = txtObservacaoDoc.Text
12265:                      End If
12270:                      .Salva(1)
12275:                      If .Retorno <> 0 And .Retorno <> 15 Then
12280:                          VBLibrary.VB6Methods.MsgBox6("Inclusão HIST_LOTACAO!", MsgBoxStyle.Critical, "")
12285:                          If CR77LibLogin.HSIS.BDClasse = 1 Then
12290:                              CR77LibLogin.HSIS.BDConexao.RollbackTrans()
12295:                          End If
12300:                          MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
12305:                          Exit Sub
12310:                      End If
12315:                  End With
12320:                  If bGeraHistHorar Then
12325:                      iRet = fSalvaHistCodHorario(0)
12330:                  End If
12335:                  txeDtMovDestino.Mask = ""
12340:              End If
12345:          End If
12350:          With oRubFx
12355:              Do While .Retorno = 0
12360:                  .CriCodEmpresa = vrCodEmpresa
12365:                  .CriNroFilial = Val(txFilial.Text)
12370:                  .Salva()
12375:                  If .Retorno Then
12380:                      VBLibrary.VB6Methods.MsgBox6("Inclusão RUBRICA_FIXA!", MsgBoxStyle.Critical, "")
12385:                      If CR77LibLogin.HSIS.BDClasse = 1 Then
12390:                          CR77LibLogin.HSIS.BDConexao.RollbackTrans()
12395:                      End If
12400:                      MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
12405:                      Exit Sub
12410:                  End If
12415:                  .LeProximo()
12420:              Loop
12425:          End With
12430:          With oRubFx
12435:              .CodEmpresa = CR77Lib.P_EmpRubrica
12440:              .CriCodEmpresa = CR77LibLogin.HSIS.CodEmpresa
12445:              .CriNroFilial = A_ADM.P_movNroFilial
12450:              .CriCodPessoa = A_ADM.P_movCodPessoa
12455:              .Exclui()
12460:              If .Retorno Then
12465:                  VBLibrary.VB6Methods.MsgBox6("Exclusão RUBRICA_FIXA!", MsgBoxStyle.Critical, "")
12470:                  If CR77LibLogin.HSIS.BDClasse = 1 Then
12475:                      CR77LibLogin.HSIS.BDConexao.RollbackTrans()
12480:                  End If
12485:                  MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
12490:                  Exit Sub
12495:              End If
12500:          End With
12505:          If CR77LibLogin.HSIS.CustomID = "CST0012" Then
12510:              Dim cmdRonda As New ADODB.Command
                    ' The command runs on the shared login connection. When BDClasse is 1 the
                    ' insert therefore joins the open transaction and is undone by any later
                    ' rollback. A failure here reaches VerErro with iTransacao at -1, which
                    ' triggers that rollback.
                    cmdRonda.ActiveConnection = CR77LibLogin.HSIS.BDConexao
                    cmdRonda.CommandText = "INSERT INTO CST_SINALIZA_RONDA (ronCodPessoa) VALUES (?)"
                    ' The person code is bound to the ? placeholder as a 4-byte integer input
                    ' parameter instead of being concatenated into the SQL text.
                    cmdRonda.Parameters.Append(cmdRonda.CreateParameter("ronCodPessoa", ADODB.DataTypeEnum.adInteger, ADODB.ParameterDirectionEnum.adParamInput, 4, A_ADM.P_movCodPessoa))
                    cmdRonda.Execute()
12515:          End If
12520:          Call sTratamentoVagas()
12525:          If Trim(UCase(A_ADM.sUsaPontoMovel)) = "S" Then
                    '---- Consistir cadastro no ponto movel
12530:              With A_ADM.oPontoMovel
12535:                  .codPes = A_ADM.P_movCodPessoa
12540:                  .TotalSet = True
12545:                  If .BuscaChave() Then
12550:                      .Status = 0
12555:                      .id = A_ADM.P_movMatricula
12560:                      .Name = A_ADM.P_movNomePessoa
12565:                      .CPF = CR77Lib.oModObj.CR_f77BuscaCPF(A_ADM.P_movCodPessoa)
12570:                      .PIS = CR77Lib.oModObj.CR_fBuscaPIS(A_ADM.P_movCodPessoa)
12575:                      .CTPS = ""
12580:                      lErro = CR77Lib.oModObj.CR_fGetTelefones(A_ADM.P_movCodPessoa, "", sDescri, "")
12585:                      .Cell = sDescri
12590:                      .Email = CR77Lib.oModObj.CR_f77BuscaEmailBRASAFEN(A_ADM.P_movCodPessoa, CR77LibLogin.HSIS.CodEmpresa)
12595:                      lErro = CR77Lib.oModObj.CR_fGetLotacaoPessoa(A_ADM.P_movCodPessoa, CR77Lib.P_EmpLotac, sDescri, "")
12600:                      .DepName = CR77Lib.oModObj.CR_f77GetNomeLotacao(CR77LibLogin.HSIS.CodEmpresa, sDescri)
12605:                      .IvrRoute = 3
12610:                      .TelAllow = "08001234567"
12615:                      .CarNumber = ""
12620:                      .State = CR77Lib.oModObj.CR_f77BuscaEstado(A_ADM.P_movCodPessoa)
12625:                      .DtAdmissao = CR77Lib.oModObj.CR_fGetDtAdm(A_ADM.P_movCodPessoa)
12630:                      .Empresa = CR77LibLogin.HSIS.CodEmpresa
12635:                      .Filial = A_ADM.P_movNroFilial
12640:                      .DataProc = txeDtMovOrigem.Text
12645:                      bRetVal = CR77Lib.oFAD.CR_fGetParamGEF(2, CR77LibLogin.HSIS.CodEmpresa, A_ADM.P_movNroFilial, 7000, sDescri)
12650:                      .ApiKey = sDescri
12655:                      .Tipo = 3
12660:                      .TotalSet = False
12665:                      If .BuscaChave() Then
12670:                          .Salva(2)
12675:                      Else
12680:                          .Salva(1)
12685:                      End If
12690:                      If .Retorno Then
12695:                          VBLibrary.VB6Methods.MsgBox6("Registro não incluido no Ponto Móvel TS", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "AVISO")
12700:                      End If

                            '---- Incluir Ponto móvel na empresa destino
12705:                      .Empresa = vrCodEmpresa
12710:                      .DataProc = txeDtMovDestino.Text
12715:                      .Filial = Trim(txFilial.Text)
12720:                      .DepName = CR77Lib.oModObj.CR_f77GetNomeLotacao(vrCodEmpresa, txCodLotacao.Text)
12725:                      .Email = CR77Lib.oModObj.CR_f77BuscaEmailBRASAFEN(A_ADM.P_movCodPessoa, vrCodEmpresa)
12730:                      .id = If(opAltMatr(1).Value, txNroMatricCol.Text, A_ADM.P_movMatricula)
12735:                      bRetVal = CR77Lib.oFAD.CR_fGetParamGEF(2, vrCodEmpresa, Trim(txFilial.Text), 7000, sDescri)
12740:                      .ApiKey = sDescri
12745:                      .Tipo = 4
12750:                      .TotalSet = False
12755:                      If .BuscaChave() Then
12760:                          .Salva(2)
12765:                      Else
12770:                          .Salva(1)
12775:                      End If
12780:                      If .Retorno Then
12785:                          VBLibrary.VB6Methods.MsgBox6("Registro não incluido no Ponto Móvel TE", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "AVISO")
12790:                      End If
12795:                  End If
12800:              End With
12805:          End If

                'ler grupo
12810:          If CR77Lib.oModObj.CR_f77GetTipoVinculo(CR77Lib.oModObj.CR_fGetTipoPessoa(A_ADM.P_movCodPessoa)) = 1 Then
12815:              CR77Lib.oModObj.CR_f77CtrGerEventoAlt("S-2206")
12820:              CR77Lib.oModObj.CR_f77CtrGerEventoAlt("S-2240")
12825:              CR77Lib.oModObj.CR_f77CtrGerEventoAlt("S-2241")
12830:          ElseIf CR77Lib.oModObj.CR_f77GetTipoVinculo(CR77Lib.oModObj.CR_fGetTipoPessoa(A_ADM.P_movCodPessoa)) = 2 Then
12835:              CR77Lib.oModObj.CR_f77CtrGerEventoAlt("S-2306")
12840:          End If
12845:          If CR77LibLogin.HSIS.BDClasse = 1 Then
12850:              CR77LibLogin.HSIS.BDConexao.CommitTrans()
12855:          End If
12860:          iTransacao = 0
12865:          oPesPFF.FechaSet()
12870:          oRubFx.FechaSet()
12875:          bGeraHistHorar = False
12880:          CR77Lib.oAudit.CR_Registra("Movimentação/Salva/Matr:" & A_ADM.P_movMatricula)
12885:          Call sMostraTela(3)
12890:          Call sDesablBotoes()
12895:          MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
12900:  End Select
12905:  Exit Sub
12910:
' The handler is armed only inside the save branch, after the validations. After CommitTrans,
' iTransacao is set back to 0, so an error in the closing steps (FechaSet, audit, screen reset) is
' reported but attempts no rollback. When BDClasse is not 1, writes are not transactional and are
' not undone here.
VerErro:
12915:  Select Case Index
            ' CR_TrataErros receives Err.Number, the message and Erl, which gives the most recent
            ' numeric label reached, so an unlabelled statement reports the label before it. A
            ' result of 4 resumes the same failing statement. Otherwise, if iTransacao is
            ' non-zero, the transaction is rolled back when BDClasse is 1, and the cursor and
            ' screen mode 4 are restored.
            Case 4
12920:          lErro = CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Atualização LnS.: " & Erl)
12925:          If lErro = 4 Then Resume
12930:          If iTransacao Then
12935:              If CR77LibLogin.HSIS.BDClasse = 1 Then
12940:                  CR77LibLogin.HSIS.BDConexao.RollbackTrans()
12945:              End If
12950:          End If
12955:          MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
12960:          Call sMostraTela(4)
12965:
            ' For any other index, only the report and the optional Resume on result 4 apply; the
            ' cursor is reset and no rollback is attempted.
            Case Else
12970:          lErro = CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Atualização LnE.: " & Erl)
12975:          If lErro = 4 Then Resume
12980:
12985:          MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
12990:  End Select
    End Sub

End Class
