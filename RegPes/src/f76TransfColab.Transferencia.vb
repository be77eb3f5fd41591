' Moves one person from the logged-in company and filial to the destination entered on the form,
' which is the company in vrCodEmpresa and the filial in txFilial. The work runs in four phases in
' a fixed order. First it validates or generates the destination matrícula and registration
' number. Second it opens the person's records and checks that the lotação and cargo exist at the
' destination. Third it rewrites matrícula, person, function, history and fixed-rubric rows inside
' one database transaction. Last it updates the Ponto Móvel records and flags eSocial events
' before committing. Form fields, form-level objects (oPesPFU, oPesPFF, oRubFx, oPesPes, oHstMov,
' oHstLot, oHstGfip) and the global A_ADM person context carry the state between phases, and each
' failure jumps to Sai_Processa.
Option Explicit On

Imports VBLibrary

Partial Friend Class f76TransfColab
    Inherits VBLibrary.VB6Form

    ''' <summary>
    ''' Handles the person currently loaded in A_ADM. When iTipoTransferencia is 2, each error is
    ''' shown in a message box and the function returns 1. In the other mode, most errors are
    ''' appended to the ArqMsg file, FlagErro is set and the function returns 0, the same value as
    ''' success, so only FlagErro tells them apart. Exits that show or log nothing (for example a
    ''' failed MontaSet) return 1 in either mode. tr is set to -1 once the transaction starts and
    ''' back to 0 only after commit.
    ''' </summary>
    Function ProcessaTransferencia(ByRef oTpPess As o77TipoPessoa, ByRef sCodAgrupMatr As String, ByRef lNroMatr As Integer, ByRef tr As Short, ByRef Arq As Short, ByRef bPessoasComFuncaoConfianca As Boolean) As Short

        Dim sFlgParametro As String
        Dim bExisteMatrESocial As Boolean
        Dim sCodLotacao As String
        Dim sCodLotacaoOrig As String
        Dim iCodGrps As Short
        Dim iESMatrESocial As Integer
        Dim sESMatrESocialTx As String
        Dim lProxESMt As Integer
        Dim sESMatrESocialProp As String
        Dim sUltSitPes As String
        Dim bAltEscala As Boolean
        Dim lNroRegPes As Integer


        sESMatrESocialProp = ""

        ' The eSocial parameter is read only when PESSOA_FIS_FUNC has the pffESMatrESocial column.
        ' When the column is missing, sFlgParametro is never assigned before the test below.
        bExisteMatrESocial = CR77Lib.oModObj.CR_f77ExisteColunaTabela("PESSOA_FIS_FUNC", "pffESMatrESocial")

        If bExisteMatrESocial Then
            sFlgParametro = CR77Lib.oModObj.CR_fGetParamGlobalESocial(1)
        End If

        If bExisteMatrESocial And Val(sFlgParametro) = 4 Then   '1-Campo Livre / 2-Cod Cargo / 3-Cod Lot / 4-Cod Func

            ' idESMatrESocial4 is a form-level flag, not a local. Later steps read it to decide
            ' whether to copy or generate eSocial matrícula values: oPesPFF, the new-number
            ' generation, the PESSOA_FIS_FUNC update and both history rows.
            idESMatrESocial4 = True

            If CR77Lib.oModObj.CR_f77GetTipoVinculo(A_ADM.P_movTipoPessoa) <> 1 Then  'Somente EMPREGADOS
                idESMatrESocial4 = False
            End If

        Else
            idESMatrESocial4 = False
        End If

        ' Only when the custom ID is CST0060, oVincTransf looks up the origin/destination company,
        ' filial and lotação combination before anything else is checked.
        If CR77LibLogin.HSIS.CustomID = "CST0060" Then

            sCodLotacao = CR77Lib.oModObj.CR_fGetCodLotPessoa(A_ADM.P_movCodPessoa)

            'CRVinculoTransf
            oVincTransf.CodEmpresaOrigem = CR77LibLogin.HSIS.CodEmpresa
            oVincTransf.NroFilialOrigem = A_ADM.P_movNroFilial
            oVincTransf.CodLotacaoOrigem = sCodLotacao
            oVincTransf.CodEmpresaDestino = vrCodEmpresa 'Nova Empresa
            oVincTransf.NroFilialDestino = txFilial.Text 'Nova Filial
            ' A blank destination lotação field means the person keeps the origin lotação. For
            ' example, origin "0102" with an empty txCodLotacao gives CodLotacaoDestino "0102".
            If Trim(txCodLotacao.Text) = "" Then
                oVincTransf.CodLotacaoDestino = sCodLotacao 'Lotação de origem
            Else
                oVincTransf.CodLotacaoDestino = Trim(txCodLotacao.Text) 'Nova Lotação
            End If

            oVincTransf.TotalSet = False
            oVincTransf.MontaSet()
            ' Retorno 0 from MontaSet, meaning a matching row was found, is the case treated as a
            ' forbidden transfer. Any other Retorno lets the transfer go on.
            If oVincTransf.Retorno = 0 Then
                If iTipoTransferencia = 2 Then
                    Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
                    VB6Methods.MsgBox6("Transferência (origem/destino) não permitida!", MsgBoxStyle.Critical, "")
                    ProcessaTransferencia = 1
                    GoTo Sai_Processa
                Else
                    sMens = "Transferência (origem/destino) não permitida!"
                    sMens = sMens & "(" & CStr(A_ADM.P_movMatricula) & " - " & A_ADM.P_movNomePessoa & ")"
                    FlagErro = True
                    VB6FileMethods.FilePrintLine6(ArqMsg, sMens)
                    ProcessaTransferencia = 0
                    GoTo Sai_Processa
                End If
            End If

        End If


        'Alteração da Matrícula
        If opTipoTransf(0).Value = True Then
            ' Matrícula rules split by mode. iTipoTransferencia 2 follows the opMatrIndiv options;
            ' any other value follows the collective options. In both modes, opAltMatr(1) means
            ' the person gets a new destination matrícula, and opAltMatr(0) means the current
            ' matrícula must not already exist at the destination.
            If iTipoTransferencia = 2 Then
                If opAltMatr(1).Value = True Then
                    ' In this mode the person type comes from CRMATR1.CR_oTpPessoaCodigo. The
                    ' collective branch further down uses the person's own type from
                    ' CR_fGetTipoPessoa instead.
                    oTpPess.CodTipoPessoa = CRMATR1.CR_oTpPessoaCodigo
                    oTpPess.SetTotal = False
                    oTpPess.MontaSet()
                    If opMatrIndiv(0).Value Then
                        ' The plain next matrícula is written first. It is replaced by the
                        ' check-digit version only when the person type loads (Retorno 0) and has
                        ' DVAtivo 1. If the type fails to load, the plain number stays.
                        txNroMatricCol.Text = CR77Lib.oModObj.CR_fGetProxMatricula(vrCodEmpresa, txFilial.Text, sCodAgrupMatr, 0)
                        If oTpPess.Retorno = 0 Then
                            If oTpPess.DVAtivo = 1 Then
                                txNroMatricCol.Text = CR77GeraMatrDV.CR_fGetProxMatriculaDV(vrCodEmpresa, txFilial.Text, sCodAgrupMatr, 0)
                            End If
                        End If
                    Else
                        ' For CST0139 a typed matrícula must carry a valid check digit. This exit
                        ' returns 1.
                        If CR77LibLogin.HSIS.CustomID = "CST0139" AndAlso oTpPess.DVAtivo = 1 Then
                            'Verifica se digito verificador da matricula é válido
                            If Not CR77GeraMatrDV.CR_fValidaMatriculaDV(txNroMatricCol.Text) Then
                                Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
                                VB6Methods.MsgBox6("Matrícula com dígito verificador inválido ou faltando.", MsgBoxStyle.Critical, "Aviso")
                                ' Returns 1, as on the other interactive exits.
                                ProcessaTransferencia = 1
                                GoTo Sai_Processa
                            End If
                        End If
                        ' CR_fGetMatrOuPessoa returns the number it finds. Getting back the typed
                        ' number therefore means the matrícula is already taken at the
                        ' destination, and the method exits with 1 without a message. The filial
                        ' argument is 0 when P_InsNumMatr is 1, otherwise the destination filial;
                        ' the same rule builds A_MT.FilChave.
                        If CR77Lib.oModObj.CR_fGetMatrOuPessoa(vrCodEmpresa, If(CR77Lib.P_InsNumMatr = 1, 0, txFilial.Text), sCodAgrupMatr, 0, txNroMatricCol.Text, 5, 1) = txNroMatricCol.Text Then
                            Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
                            ProcessaTransferencia = 1
                            GoTo Sai_Processa
                        End If
                    End If
                Else
                    ' The existing matrícula is checked only when P_InsControleMatricula isn't 2
                    ' and either the company changes or P_InsNumMatr is 2. Inside the same company
                    ' with P_InsNumMatr 1, no check is made.
                    If CR77Lib.P_InsControleMatricula <> 2 And (vrCodEmpresa <> CR77LibLogin.HSIS.CodEmpresa Or CR77Lib.P_InsNumMatr = 2) Then
                        If CR77Lib.oModObj.CR_fGetMatrOuPessoa(vrCodEmpresa, If(CR77Lib.P_InsNumMatr = 1, 0, txFilial.Text), sCodAgrupMatr, 0, A_ADM.P_movMatricula, 5, 1) = A_ADM.P_movMatricula Then
                            Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
                            CR77Lib.oErr.CR_Msg(15, 16, "Matrícula Externa")
                            ProcessaTransferencia = 1
                            GoTo Sai_Processa
                        End If
                    End If
                End If
            Else
                If opAltMatr(1).Value = True Then
                    ' Only for CST0004 with opMatrIndiv(1): the collective run uses the lNroMatr
                    ' argument as the new matrícula. It aborts with 1 if that number exists,
                    ' otherwise it copies the number into txNroMatricCol for the later steps.
                    If CR77LibLogin.HSIS.CustomID = "CST0004" And opMatrIndiv(1).Value = True Then
                        If CR77Lib.oModObj.CR_fGetMatrOuPessoa(vrCodEmpresa, If(CR77Lib.P_InsNumMatr = 1, 0, txFilial.Text), sCodAgrupMatr, 0, lNroMatr, 5, 1) = lNroMatr Then
                            Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
                            CR77Lib.oErr.CR_Msg(15, 16, "Matrícula Externa")
                            ProcessaTransferencia = 1
                            GoTo Sai_Processa
                        End If
                        txNroMatricCol.Text = lNroMatr
                    Else
                        oTpPess.CodTipoPessoa = CR77Lib.oModObj.CR_fGetTipoPessoa(A_ADM.P_movCodPessoa)
                        oTpPess.SetTotal = False
                        oTpPess.MontaSet()

                        ' txNroMatricCol is rewritten for each person in a collective run, so the
                        ' steps after it read the number generated for this person.
                        txNroMatricCol.Text = CR77Lib.oModObj.CR_fGetProxMatricula(vrCodEmpresa, txFilial.Text, sCodAgrupMatr, 0)
                        If oTpPess.Retorno = 0 Then
                            If oTpPess.DVAtivo = 1 Then
                                txNroMatricCol.Text = CR77GeraMatrDV.CR_fGetProxMatriculaDV(vrCodEmpresa, txFilial.Text, sCodAgrupMatr, 0)
                            End If
                        End If
                    End If
                Else

                    If CR77Lib.P_InsControleMatricula <> 2 And (vrCodEmpresa <> CR77LibLogin.HSIS.CodEmpresa Or CR77Lib.P_InsNumMatr = 2) Then
                        If CR77Lib.oModObj.CR_fGetMatrOuPessoa(vrCodEmpresa, If(CR77Lib.P_InsNumMatr = 1, 0, txFilial.Text), sCodAgrupMatr, 0, A_ADM.P_movMatricula, 5, 1) = A_ADM.P_movMatricula Then
                            ' The current matrícula already exists at the destination. With
                            ' opMatrColet(0) a fresh number is generated; otherwise the person is
                            ' logged and skipped with 0.
                            If opMatrColet(0).Value = True Then
                                oTpPess.CodTipoPessoa = CR77Lib.oModObj.CR_fGetTipoPessoa(A_ADM.P_movCodPessoa)
                                oTpPess.SetTotal = False
                                oTpPess.MontaSet()

                                txNroMatricCol.Text = CR77Lib.oModObj.CR_fGetProxMatricula(vrCodEmpresa, txFilial.Text, sCodAgrupMatr, 0)
                                If oTpPess.Retorno = 0 Then
                                    If oTpPess.DVAtivo = 1 Then
                                        txNroMatricCol.Text = CR77GeraMatrDV.CR_fGetProxMatriculaDV(vrCodEmpresa, txFilial.Text, sCodAgrupMatr, 0)
                                    End If
                                End If
                            Else
                                sMens = "Matrícula já existe no destino!"
                                sMens = sMens & "(" & CStr(A_ADM.P_movMatricula) & " - " & A_ADM.P_movNomePessoa & ")"
                                FlagErro = True
                                VB6FileMethods.FilePrintLine6(ArqMsg, sMens)
                                ProcessaTransferencia = 0
                                GoTo Sai_Processa
                            End If
                        End If
                    End If
                End If
            End If
        End If

        'Alt. Nro Registro na Transf.
        If Not (opTipoTransf(0).Value = True AndAlso iTipoTransferencia = 2 AndAlso opAltNroReg(1).Value = True AndAlso opRegIndiv(2).Value = True) Then
            txNvNroRegistro.Text = ""
        End If
        If opTipoTransf(0).Value = True Then
            If iTipoTransferencia = 2 Then
                If opAltNroReg(1).Value = True Then
                    ' lfGetProxNrReg and lfGetNroRegistro take scope 1 or 2, chosen by
                    ' opNroRegistro(0). The logged messages further down show scope 1 as the
                    ' company and scope 2 as the filial.
                    If opRegIndiv(1).Value = True Then
                        If opNroRegistro(0).Value = True Then
                            txNvNroRegistro.Text = lfGetProxNrReg(vrCodEmpresa, txFilial.Text, 1)
                        Else
                            txNvNroRegistro.Text = lfGetProxNrReg(vrCodEmpresa, txFilial.Text, 2)
                        End If

                    ElseIf opRegIndiv(2).Value = True Then

                        If opNroRegistro(0).Value = True Then
                            ' Same existence test as for the matrícula: getting the typed number
                            ' back from lfGetNroRegistro means it is taken in the chosen scope, so
                            ' the transfer stops with 1.
                            If lfGetNroRegistro(vrCodEmpresa, txFilial.Text, 1, txNvNroRegistro.Text) = txNvNroRegistro.Text Then
                                Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
                                CR77Lib.oErr.CR_Msg(15, 16, "Nro. Registro")
                                ProcessaTransferencia = 1
                                GoTo Sai_Processa
                            End If
                        Else
                            If lfGetNroRegistro(vrCodEmpresa, txFilial.Text, 2, txNvNroRegistro.Text) = txNvNroRegistro.Text Then
                                Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
                                CR77Lib.oErr.CR_Msg(15, 16, "Nro. Registro")
                                ProcessaTransferencia = 1
                                GoTo Sai_Processa
                            End If
                        End If
                    End If

                Else
                    ' When the register isn't being changed, the person's current number from
                    ' CR_fGetNroRegistro must be free at the destination. If it isn't, the
                    ' interactive transfer stops.
                    lNroRegPes = CR77Lib.oModObj.CR_fGetNroRegistro(A_ADM.P_movCodPessoa)
                    If opNroRegistro(0).Value = True Then
                        If lfGetNroRegistro(vrCodEmpresa, txFilial.Text, 1, lNroRegPes) = lNroRegPes Then
                            Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
                            CR77Lib.oErr.CR_Msg(15, 16, "Nro. Registro")
                            ProcessaTransferencia = 1
                            GoTo Sai_Processa
                        End If
                    Else
                        If lfGetNroRegistro(vrCodEmpresa, txFilial.Text, 2, lNroRegPes) = lNroRegPes Then
                            Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
                            CR77Lib.oErr.CR_Msg(15, 16, "Nro. Registro")
                            ProcessaTransferencia = 1
                            GoTo Sai_Processa
                        End If
                    End If
                End If
            Else
                If opAltNroReg(1).Value = True Then
                    ' In the collective mode a new register is generated only with
                    ' opRegColetivOpc(0). With opRegColetivOpc(1), txNvNroRegistro stays empty and
                    ' the new matrícula becomes the register later.
                    If opRegColetivOpc(0).Value = True Then
                        If opNroRegistro(0).Value = True Then
                            txNvNroRegistro.Text = lfGetProxNrReg(vrCodEmpresa, txFilial.Text, 1)
                        Else
                            txNvNroRegistro.Text = lfGetProxNrReg(vrCodEmpresa, txFilial.Text, 2)
                        End If
                    End If
                Else
                    lNroRegPes = CR77Lib.oModObj.CR_fGetNroRegistro(A_ADM.P_movCodPessoa)
                    If opNroRegistro(0).Value = True Then
                        If lfGetNroRegistro(vrCodEmpresa, txFilial.Text, 1, lNroRegPes) = lNroRegPes Then
                            'Nro. Registro já existe na empresa/filial
                            If opRegColetiv(0).Value = True Then
                                txNvNroRegistro.Text = lfGetProxNrReg(vrCodEmpresa, txFilial.Text, 1)
                            Else
                                sMens = "Nro. de Registro já existe na empresa!"
                                sMens = sMens & "(" & CStr(A_ADM.P_movMatricula) & " - " & A_ADM.P_movNomePessoa & ")"
                                FlagErro = True
                                VB6FileMethods.FilePrintLine6(ArqMsg, sMens)
                                ProcessaTransferencia = 0
                                GoTo Sai_Processa
                            End If
                        End If
                    Else
                        If lfGetNroRegistro(vrCodEmpresa, txFilial.Text, 2, lNroRegPes) = lNroRegPes Then
                            'Nro. Registro já existe na empresa/filial
                            If opRegColetiv(0).Value = True Then

                                txNvNroRegistro.Text = lfGetProxNrReg(vrCodEmpresa, txFilial.Text, 2)
                            Else
                                sMens = "Nro. de Registro já existe na filial!"
                                sMens = sMens & "(" & CStr(A_ADM.P_movMatricula) & " - " & A_ADM.P_movNomePessoa & ")"
                                FlagErro = True
                                VB6FileMethods.FilePrintLine6(ArqMsg, sMens)
                                ProcessaTransferencia = 0
                                GoTo Sai_Processa
                            End If
                        End If
                    End If
                End If
            End If
        End If

        bAltEscala = False

        ' Loads the GFIP history key for the destination date. Retorno isn't checked here; the
        ' same object is filled again and saved in the history step.
        oHstGfip.CodPessoa = A_ADM.P_movCodPessoa
        oHstGfip.DataCodigo = txeDtMovDestino.FormattedText
        oHstGfip.BuscaChave()

        ' oPesPFU stays open from here through the update and until FechaSet near the end. Its
        ' values are read again for HIST_LOTACAO and HIST_COD_GFIP.
        oPesPFU.CodPessoa = A_ADM.P_movCodPessoa
        oPesPFU.MontaSet()
        If oPesPFU.Retorno <> 0 Then
            Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
            oPesPFU.FechaSet()
            ProcessaTransferencia = 1
            GoTo Sai_Processa
        End If

        ' The GRPS code and lotação are kept before the record is changed. iCodGrps becomes the
        ' GFIP Reserva when no destination GPS is typed, and sCodLotacaoOrig names the origin
        ' department for Ponto Móvel.
        iCodGrps = oPesPFU.CodGRPS
        sCodLotacaoOrig = oPesPFU.CodLotacao

        ' When P_EmpLotac isn't "000", the person's current lotação, not the typed destination
        ' lotação, must exist in the destination company.
        If CR77Lib.P_EmpLotac <> "000" Then
            If CR77Lib.oModObj.CR_f76ExisteLotacao(vrCodEmpresa, oPesPFU.CodLotacao) = False Then
                If iTipoTransferencia = 2 Then
                    Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
                    CR77Lib.oErr.CR_Msg(311, 16, "Lotação")
                    oPesPFU.FechaSet()
                    ProcessaTransferencia = 1
                    GoTo Sai_Processa
                Else
                    sMens = "Lotação não existe na empresa destino!"
                    sMens = sMens & "(" & CStr(A_ADM.P_movMatricula) & " - " & A_ADM.P_movNomePessoa & ")"
                    FlagErro = True
                    VB6FileMethods.FilePrintLine6(ArqMsg, sMens)
                    ProcessaTransferencia = 0
                    GoTo Sai_Processa
                End If
            End If
        End If

        oPesPFF.CodPessoa = A_ADM.P_movCodPessoa
        ' The eSocial flag is handed to oPesPFF before MontaSet loads the person's function
        ' record.
        oPesPFF.idESMatrESocial4 = idESMatrESocial4 '---- Matricula eSocial

        oPesPFF.MontaSet()
        If oPesPFF.Retorno <> 0 Then
            Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
            oPesPFF.FechaSet()
            ProcessaTransferencia = 1
            GoTo Sai_Processa
        End If

        ' The eSocial matrícula values read here, numeric and text, become the "previous" values
        ' for ESMatriculaAnterior and the origin history row.
        iESMatrESocial = oPesPFF.ESMatrESocial
        sESMatrESocialTx = oPesPFF.ESMatrESocialTx

        ' When P_EmpCargo isn't "000", the person's current cargo must exist in the destination
        ' company, with the same two error paths as the lotação check.
        If CR77Lib.P_EmpCargo <> "000" Then
            If CR77Lib.oModObj.CR_f76ExisteCargo(vrCodEmpresa, oPesPFF.CodCargo) = False Then
                If iTipoTransferencia = 2 Then
                    Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
                    CR77Lib.oErr.CR_Msg(183, 16, "Cargos")
                    oPesPFF.FechaSet()
                    ProcessaTransferencia = 1
                    GoTo Sai_Processa
                Else
                    sMens = "Cargo não existe na empresa destino!"
                    sMens = sMens & "(" & CStr(A_ADM.P_movMatricula) & " - " & A_ADM.P_movNomePessoa & ")"
                    FlagErro = True
                    VB6FileMethods.FilePrintLine6(ArqMsg, sMens)
                    ProcessaTransferencia = 0
                    GoTo Sai_Processa
                End If
            End If
        End If

        If opTipoTransf(0).Value = True Then

            ' Deletes any fixed rubrics this person already has under the destination company and
            ' filial. This happens before BeginTrans further down.
            oRubFx.CodEmpresa = CR77Lib.P_EmpRubrica
            oRubFx.CriCodEmpresa = vrCodEmpresa
            oRubFx.CriNroFilial = Val(txFilial.Text)
            oRubFx.CriCodPessoa = A_ADM.P_movCodPessoa
            oRubFx.Exclui()
            If oRubFx.Retorno <> 0 Then
                Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
                ProcessaTransferencia = 1
                GoTo Sai_Processa
            End If

            oRubFx.CodEmpresa = CR77Lib.P_EmpRubrica
            oRubFx.CriCodEmpresa = CR77LibLogin.HSIS.CodEmpresa
            oRubFx.CriNroFilial = A_ADM.P_movNroFilial
            oRubFx.CriCodPessoa = A_ADM.P_movCodPessoa
            ' Loads the origin rubrics, which are copied and then deleted later. Only Retorno 2
            ' aborts. Any other non-zero value leaves the copy loop with nothing to run, because
            ' that loop runs while Retorno is 0.
            oRubFx.MontaSet()
            If oRubFx.Retorno = 2 Then
                Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
                ProcessaTransferencia = 1
                GoTo Sai_Processa
            End If

            ' oPesPes is read now so its phone and state are available for Ponto Móvel after it is
            ' saved.
            oPesPes.CodPessoa = A_ADM.P_movCodPessoa
            oPesPes.BuscaPessoa()

            If oPesPes.Retorno <> 0 Then
                oPesPes.FechaSet()
                Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
                ProcessaTransferencia = 1
                GoTo Sai_Processa
            End If

        End If

        sUltSitPes = CR77Lib.oModObj.CR_fGetUltSitPessoa(A_ADM.P_movCodPessoa)

        ' Exactly one leading zero is removed. For example, "05" becomes "5" and "007" becomes
        ' "07".
        If Strings.Left(sUltSitPes, 1) = "0" Then
            sUltSitPes = Mid(sUltSitPes, 2)
        End If

        lProxESMt = 0
        sESMatrESocialProp = ""


        ' A new numeric eSocial matrícula is drawn only when I_TpMatrESocial is 1 and the company
        ' changes. Within the same company, lProxESMt stays 0 and the PESSOA_FIS_FUNC update
        ' leaves the eSocial fields alone.
        If idESMatrESocial4 Then
            If CR77Lib.I_TpMatrESocial = 1 Then
                If vrCodEmpresa <> CR77LibLogin.HSIS.CodEmpresa Then
                    lProxESMt = CR77Lib.oModObj.CR_fGetProxMatrESocial(vrCodEmpresa)
                Else
                    lProxESMt = 0
                End If
            Else
                sESMatrESocialProp = ""
                ' This message does not stop the method. The transfer goes on and the text eSocial
                ' matrícula is set to sESMatrESocialProp, which is empty here, when the company
                ' changes.
                If iTipoTransferencia = 2 Then
                    Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
                    VB6Methods.MsgBox6("Informe a nova matrícula Social diretamente no Histórico de Movimentação e Cadastro de Pessoal!", MsgBoxStyle.Critical, "")
                Else
                    sMens = "Informe a nova matrícula Social diretamente no Histórico de Movimentação e Cadastro de Pessoal!"
                    sMens = sMens & "(" & CStr(A_ADM.P_movMatricula) & " - " & A_ADM.P_movNomePessoa & ")"
                    FlagErro = True
                    VB6FileMethods.FilePrintLine6(ArqMsg, sMens)
                End If
            End If
        End If

        ' BeginTrans, RollbackTrans and CommitTrans are all guarded by the same BDClasse <> 2
        ' test. After this point each failure rolls back before exiting.
        If CR77LibLogin.HSIS.BDClasse <> 2 Then
            CR77LibLogin.HSIS.BDConexao.BeginTrans()
        End If
        ' From here, every exit before the commit leaves tr at -1.
        tr = -1

        If opTipoTransf(0).Value = True Then

            ' Removes the person's MATRICULA_EXTERNA rows by person code before the destination
            ' row is inserted.
            oMte.CodPessoa = A_ADM.P_movCodPessoa
            oMte.Exclui()
            If oMte.Retorno <> 0 Then
                If CR77LibLogin.HSIS.BDClasse <> 2 Then
                    CR77LibLogin.HSIS.BDConexao.RollbackTrans()
                End If
                If iTipoTransferencia = 2 Then
                    VB6Methods.MsgBox6("Exclusão MATRICULA_EXTERNA!", MsgBoxStyle.Critical, "")
                    Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
                    ProcessaTransferencia = 1
                    GoTo Sai_Processa
                Else
                    sMens = "Exclusão MATRICULA_EXTERNA!"
                    sMens = sMens & "(" & CStr(A_ADM.P_movMatricula) & " - " & A_ADM.P_movNomePessoa & ")"
                    FlagErro = True
                    VB6FileMethods.FilePrintLine6(ArqMsg, sMens)
                    ProcessaTransferencia = 0
                    GoTo Sai_Processa
                End If
            End If

            ' A_ADM.A_MT is the record that CR_fIncluiMatricExt_UltSit inserts. Later, its NroMatr
            ' serves as the default register and as the Ponto Móvel destination id. It is filled
            ' only when opTipoTransf(0) is selected.
            A_ADM.A_MT.CodEmp = vrCodEmpresa
            A_ADM.A_MT.FilChave = If(CR77Lib.P_InsNumMatr = 1, 0, txFilial.Text)
            A_ADM.A_MT.Filial = txFilial.Text
            A_ADM.A_MT.Agrup = A_ADM.P_movCodAgrupMatr
            A_ADM.A_MT.Cand = 0
            ' A generated or typed destination matrícula wins. Otherwise the person keeps the
            ' origin matrícula, for example P_movMatricula 1500 stays 1500.
            If Trim(txNroMatricCol.Text) <> "" Then
                A_ADM.A_MT.NroMatr = Val(txNroMatricCol.Text)
            Else
                A_ADM.A_MT.NroMatr = A_ADM.P_movMatricula
            End If
            A_ADM.A_MT.CodPessoa = A_ADM.P_movCodPessoa
            A_ADM.A_MT.Nome = A_ADM.P_movNomePessoa
            A_ADM.A_MT.UltSituacao = sUltSitPes
            If CRObsoletas.CR_fIncluiMatricExt_UltSit(A_ADM.A_MT) <> 0 Then
                If CR77LibLogin.HSIS.BDClasse <> 2 Then
                    CR77LibLogin.HSIS.BDConexao.RollbackTrans()
                End If
                If iTipoTransferencia = 2 Then
                    VB6Methods.MsgBox6("Inclusão MATRICULA_EXTERNA!", MsgBoxStyle.Critical, "")
                    Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
                    ProcessaTransferencia = 1
                    GoTo Sai_Processa
                Else
                    sMens = "Inclusão MATRICULA_EXTERNA!"
                    sMens = sMens & "(" & CStr(A_ADM.P_movMatricula) & " - " & A_ADM.P_movNomePessoa & ")"
                    FlagErro = True
                    VB6FileMethods.FilePrintLine6(ArqMsg, sMens)
                    ProcessaTransferencia = 0
                    GoTo Sai_Processa
                End If
            End If

            With Me.oPesPes
                .CodPessoa = A_ADM.P_movCodPessoa
                .NroFilial = Val(txFilial.Text)
                If Trim(txNroMatricCol.Text) <> "" Then
                    .MatrExterna = Val(txNroMatricCol.Text)
                End If
                ' Salva(2) updates the loaded person record, while Salva(1) inserts a new row; the
                ' Ponto Móvel code below picks 2 after a successful BuscaChave. MatrExterna
                ' changes only when a destination matrícula was produced.
                .Salva(2)

                If .Retorno <> 0 Then
                    If CR77LibLogin.HSIS.BDClasse <> 2 Then
                        CR77LibLogin.HSIS.BDConexao.RollbackTrans()
                    End If
                    If iTipoTransferencia = 2 Then
                        VB6Methods.MsgBox6("Alteração PESSOA_PESS!", MsgBoxStyle.Critical, "")
                        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
                        ProcessaTransferencia = 1
                        GoTo Sai_Processa
                    Else
                        sMens = "Alteração PESSOA_PESS!"
                        sMens = sMens & "(" & CStr(A_ADM.P_movMatricula) & " - " & A_ADM.P_movNomePessoa & ")"
                        FlagErro = True
                        VB6FileMethods.FilePrintLine6(ArqMsg, sMens)
                        ProcessaTransferencia = 0
                        GoTo Sai_Processa
                    End If
                End If

            End With

        End If

        ' Saves the destination lotação, or the existing one when the field is blank, into the
        ' function record loaded earlier.
        oPesPFU.CodPessoa = A_ADM.P_movCodPessoa
        If Trim(txCodLotacao.Text) = "" Then
            oPesPFU.CodLotacao = oPesPFU.CodLotacao
        Else
            oPesPFU.CodLotacao = Trim(txCodLotacao.Text)
        End If
        If Trim(txCodGPSDest.Text) <> "" Then
            ' A blank destination GPS stores 0, not the previous code. CShort needs numeric text
            ' that fits in a Short.
            oPesPFU.CodGRPS = CShort(Trim(txCodGPSDest.Text))
        Else
            oPesPFU.CodGRPS = 0
        End If

        oPesPFU.Salva(2)

        If oPesPFU.Retorno <> 0 Then
            If CR77LibLogin.HSIS.BDClasse <> 2 Then
                CR77LibLogin.HSIS.BDConexao.RollbackTrans()
            End If

            If iTipoTransferencia = 2 Then
                VB6Methods.MsgBox6("Alteração PESSOA_FUNC!", MsgBoxStyle.Critical, "")
                Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
                ProcessaTransferencia = 1
            Else
                sMens = "Alteração PESSOA_FUNC!"
                sMens = sMens & "(" & CStr(A_ADM.P_movMatricula) & " - " & A_ADM.P_movNomePessoa & ")"
                FlagErro = True
                VB6FileMethods.FilePrintLine6(ArqMsg, sMens)
                ProcessaTransferencia = 0
            End If
            GoTo Sai_Processa
        End If

        If Trim(txCodLotacao.Text) <> "" Then
            ' Runs only when a new lotação was typed. Its failure message names
            ' TRN_PLANOCAP_DETALHE.
            If CR77Lib.oModObj.CR_fTrocaLotacao(A_ADM.P_movCodPessoa, Trim(txCodLotacao.Text)) = False Then
                If CR77LibLogin.HSIS.BDClasse <> 2 Then
                    CR77LibLogin.HSIS.BDConexao.RollbackTrans()
                End If
                If iTipoTransferencia = 2 Then
                    VB6Methods.MsgBox6("Alteração TRN_PLANOCAP_DETALHE!", MsgBoxStyle.Critical, "")
                    Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
                    ProcessaTransferencia = 1
                Else
                    sMens = "Alteração TRN_PLANOCAP_DETALHE!"
                    sMens = sMens & "(" & CStr(A_ADM.P_movMatricula) & " - " & A_ADM.P_movNomePessoa & ")"
                    FlagErro = True
                    VB6FileMethods.FilePrintLine6(ArqMsg, sMens)
                    ProcessaTransferencia = 0
                End If
                GoTo Sai_Processa
            End If
        End If

        ' The PESSOA_FIS_FUNC update and the movement history rows are written only when
        ' P_movPesFisCadastro is 1.
        If A_ADM.P_movPesFisCadastro = 1 Then
            With oPesPFF
                ' The register is saved before it may be overwritten. vrNroRegistroAnt is a
                ' form-level field used as the origin register in all three history records.
                vrNroRegistroAnt = .NroRegistro

                ' Register precedence, repeated in each history record below: a non-empty
                ' txNvNroRegistro wins. Otherwise the new matrícula is used when
                ' opRegColetivOpc(1) (mode 1) or opRegIndiv(0) (mode 2) is set; otherwise the old
                ' number stays. Example: empty field, mode 1, opRegColetivOpc(1), NroMatr 2345
                ' gives register 2345.
                If Trim(txNvNroRegistro.Text) <> "" Then
                    .NroRegistro = Val(txNvNroRegistro.Text)
                Else
                    If iTipoTransferencia = 1 Then
                        If opRegColetivOpc(1).Value = True Then
                            .NroRegistro = A_ADM.A_MT.NroMatr
                        End If
                    Else
                        If opRegIndiv(0).Value = True Then
                            .NroRegistro = A_ADM.A_MT.NroMatr
                        End If
                    End If
                End If

                ' bAltEscala is set only when the typed horário is non-blank and differs from the
                ' stored one. CodHorar still takes the field's value afterwards, blank included.
                If .CodHorar <> Trim(txCodHorar.Text) And Trim(txCodHorar.Text) <> "" Then
                    bAltEscala = True
                Else
                    bAltEscala = False
                End If

                .CodHorar = Trim(txCodHorar.Text)

                .CodSind = Trim(txCodSind.Text)

                ' When the company changes, the eSocial matrícula becomes lProxESMt for numeric
                ' type 1, or the proposed text otherwise. Inside the same company both values are
                ' left as loaded.
                If idESMatrESocial4 Then
                    If Not vrCodEmpresa = CR77LibLogin.HSIS.CodEmpresa Then
                        If CR77Lib.I_TpMatrESocial = 1 Then
                            .ESMatrESocial = lProxESMt
                        Else
                            .ESMatrESocialTx = sESMatrESocialProp
                        End If
                    End If
                Else
                    .ESMatrESocial = 0
                    .ESMatrESocialTx = 0
                End If

                ' A company change resets the eSocial prior-employer fields and fills them from
                ' the origin: the previous CNPJ, the previous eSocial matrícula in the numeric or
                ' text form chosen by I_TpMatrESocial, and the start date from the destination
                ' movement date.
                If Not vrCodEmpresa = CR77LibLogin.HSIS.CodEmpresa Then

                    .ESCNPJEmpregadorAnterior = ""
                    .ESMatriculaAnterior = ""
                    .ESInicioVinculo = ""
                    .ESTpAdmissao = 0

                    ' For company type "1", the CNPJ is read in mode 1 for the origin filial. For
                    ' any other type, it is read in mode 2 for the destination filial.
                    If CR77Lib.oModObj.CR_fGetTipoEmpresa(CR77LibLogin.HSIS.CodEmpresa) = "1" Then
                        .ESCNPJEmpregadorAnterior = CR77Lib.oModObj.CR_fGetCgcCpfCompleto(1, A_ADM.P_movNroFilial)
                    Else
                        .ESCNPJEmpregadorAnterior = CR77Lib.oModObj.CR_fGetCgcCpfCompleto(2, txFilial.Text)
                    End If

                    If CR77Lib.I_TpMatrESocial = 1 Then
                        .ESMatriculaAnterior = iESMatrESocial  'Anterior
                    Else
                        .ESMatriculaAnterior = sESMatrESocialTx
                    End If

                    .ESInicioVinculo = txeDtMovDestino.Text

                    ' Maps the origin eSocial movement code to the admission type. For example,
                    ' "12" gives 3; "11", "13" and "34" give 2, 4 and 5. Any other code leaves
                    ' ESTpAdmissao at the 0 set above.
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

                .Salva(2)
                If .Retorno <> 0 Then
                    If CR77LibLogin.HSIS.BDClasse <> 2 Then
                        CR77LibLogin.HSIS.BDConexao.RollbackTrans()
                    End If
                    ' oPesPFF is closed on this failure only. The normal path closes it together
                    ' with oPesPFU and oRubFx after the commit.
                    .FechaSet()
                    If iTipoTransferencia = 2 Then
                        VB6Methods.MsgBox6("Alteração PESSOA_FIS_FUNC!", MsgBoxStyle.Critical, "")
                        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
                        ProcessaTransferencia = 1
                        GoTo Sai_Processa
                    Else
                        sMens = "Alteração PESSOA_FIS_FUNC!"
                        sMens = sMens & "(" & CStr(A_ADM.P_movMatricula) & " - " & A_ADM.P_movNomePessoa & ")"
                        FlagErro = True
                        VB6FileMethods.FilePrintLine6(ArqMsg, sMens)
                        ProcessaTransferencia = 0
                        GoTo Sai_Processa
                    End If
                End If

            End With

            ' With opTipoTransf(0) and the history checkbox ticked, two HIST_MOVIMENTACAO rows are
            ' inserted in order: an exit row for the origin, then an entry row for the
            ' destination.
            If opTipoTransf(0).Value = True Then
                If chkGeraHist.Value = VBRUN.CheckBoxConstants.vbChecked Then
                    ' The origin row uses the origin date, vrMovOrigem, the first set of
                    ' CAGED/RAIS/REMAG/eSocial fields, the current company and filial, the old
                    ' matrícula and the register from before the update.
                    oHstMov.CodPessoa = A_ADM.P_movCodPessoa
                    oHstMov.DataMovimentacao = txeDtMovOrigem.FormattedText
                    oHstMov.TipoMovimentacao = vrMovOrigem
                    oHstMov.CodMovimCAGED = txCAGED.Text
                    oHstMov.CodMovimRAIS = txRAIS.Text
                    oHstMov.CodMovimREMAG = txREMAG.Text
                    oHstMov.CodMovimESocial = txESocial.Text
                    oHstMov.CodEmpresa = CR77LibLogin.HSIS.CodEmpresa
                    oHstMov.NroFilial = A_ADM.P_movNroFilial
                    oHstMov.NroMatrExterno = A_ADM.P_movMatricula
                    oHstMov.NroRegistro = vrNroRegistroAnt

                    If idESMatrESocial4 Then
                        oHstMov.idESMatrESocial4 = idESMatrESocial4
                        ' The origin row carries the eSocial matrícula values read before the
                        ' update.
                        oHstMov.ESMatrESocial = iESMatrESocial
                        oHstMov.ESMatrESocialTx = sESMatrESocialTx
                    End If

                    If CR77LibLogin.HSIS.CustomID = "CST0139" Then
                        ' If with two arguments substitutes "" when the property returns Nothing.
                        oHstMov.NroDocumento = If(txNumeroDocumento.Text, "")
                        oHstMov.TipoDocumento = If(txTipoDocumento.Text, "")
                        oHstMov.DataDocumento = If(txeDataDocumento.FormattedText, "")
                        oHstMov.ObservacaoDocumento = If(txtObservacaoDoc.Text, "")
                    End If

                    oHstMov.Salva(1)
                    If oHstMov.Retorno <> 0 Then
                        If CR77LibLogin.HSIS.BDClasse <> 2 Then
                            CR77LibLogin.HSIS.BDConexao.RollbackTrans()
                        End If
                        If iTipoTransferencia = 2 Then
                            VB6Methods.MsgBox6("Inclusão HIST_MOVIMENTACAO (Origem)!", MsgBoxStyle.Critical, "")
                            Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
                            ProcessaTransferencia = 1
                            GoTo Sai_Processa
                        Else
                            sMens = "Inclusão HIST_MOVIMENTACAO (Origem)!"
                            sMens = sMens & "(" & CStr(A_ADM.P_movMatricula) & " - " & A_ADM.P_movNomePessoa & ")"
                            FlagErro = True
                            VB6FileMethods.FilePrintLine6(ArqMsg, sMens)
                            ProcessaTransferencia = 0
                            GoTo Sai_Processa
                        End If
                    End If

                    ' The destination row reuses the same oHstMov object. Only the fields assigned
                    ' again below change; the others keep the origin row's values.
                    oHstMov.CodPessoa = A_ADM.P_movCodPessoa
                    oHstMov.DataMovimentacao = txeDtMovDestino.FormattedText
                    oHstMov.TipoMovimentacao = vrMovDestino
                    oHstMov.CodMovimCAGED = txCAGED1.Text
                    oHstMov.CodMovimRAIS = txRAIS1.Text
                    oHstMov.CodMovimREMAG = txREMAG1.Text
                    oHstMov.CodMovimESocial = txESocial1.Text
                    oHstMov.CodEmpresa = vrCodEmpresa
                    oHstMov.NroFilial = txFilial.Text
                    If Trim(txNroMatricCol.Text) <> "" Then
                        oHstMov.NroMatrExterno = Val(txNroMatricCol.Text)
                    Else
                        oHstMov.NroMatrExterno = Val(A_ADM.P_movMatricula)
                    End If

                    oHstMov.NroRegistro = vrNroRegistroAnt

                    ' The destination register follows the same precedence as PESSOA_FIS_FUNC,
                    ' starting from vrNroRegistroAnt.
                    If Trim(txNvNroRegistro.Text) <> "" Then
                        oHstMov.NroRegistro = Val(txNvNroRegistro.Text)
                    Else
                        If iTipoTransferencia = 1 Then
                            If opRegColetivOpc(1).Value = True Then
                                oHstMov.NroRegistro = A_ADM.A_MT.NroMatr
                            End If
                        Else
                            If opRegIndiv(0).Value = True Then
                                oHstMov.NroRegistro = A_ADM.A_MT.NroMatr
                            End If
                        End If
                    End If

                    If idESMatrESocial4 Then
                        oHstMov.idESMatrESocial4 = idESMatrESocial4
                        ' The destination row takes the eSocial values just saved into oPesPFF,
                        ' which may be the newly drawn matrícula.
                        oHstMov.ESMatrESocial = oPesPFF.ESMatrESocial
                        oHstMov.ESMatrESocialTx = oPesPFF.ESMatrESocialTx
                    End If

                    If CR77LibLogin.HSIS.CustomID = "CST0139" Then
                        oHstMov.NroDocumento = If(txNumeroDocumento.Text, "")
                        oHstMov.TipoDocumento = If(txTipoDocumento.Text, "")
                        oHstMov.DataDocumento = If(txeDataDocumento.FormattedText, "")
                        oHstMov.ObservacaoDocumento = If(txtObservacaoDoc.Text, "")
                    End If

                    oHstMov.Salva(1)
                    If oHstMov.Retorno <> 0 Then
                        If CR77LibLogin.HSIS.BDClasse <> 2 Then
                            CR77LibLogin.HSIS.BDConexao.RollbackTrans()
                        End If
                        If iTipoTransferencia = 2 Then
                            VB6Methods.MsgBox6("Inclusão HIST_MOVIMENTACAO (Destino)!", MsgBoxStyle.Critical, "")
                            Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
                            ProcessaTransferencia = 1
                            GoTo Sai_Processa
                        Else
                            sMens = "Inclusão HIST_MOVIMENTACAO (Destino)!"
                            sMens = sMens & "(" & CStr(A_ADM.P_movMatricula) & " - " & A_ADM.P_movNomePessoa & ")"
                            FlagErro = True
                            VB6FileMethods.FilePrintLine6(ArqMsg, sMens)
                            ProcessaTransferencia = 0
                            GoTo Sai_Processa
                        End If

                    End If

                End If
            End If

        End If

        ' HIST_LOTACAO and HIST_COD_GFIP are written whenever the history box is ticked and the
        ' person record is active, for any transfer type.
        If A_ADM.P_movPesFisCadastro = 1 AndAlso chkGeraHist.Value = VBRUN.CheckBoxConstants.vbChecked Then
            With oHstLot
                .CodPessoa = A_ADM.P_movCodPessoa
                .DataEntrada = txeDtMovDestino.FormattedText
                If Trim(txCodLotacao.Text) = "" Then
                    ' When the field is blank, oPesPFU.CodLotacao is the lotação that was kept,
                    ' since the update above assigned it back to itself.
                    .CodLotacao = oPesPFU.CodLotacao
                Else
                    .CodLotacao = Trim(txCodLotacao.Text)
                End If
                .CodEmpresa = vrCodEmpresa
                .NroFilial = txFilial.Text
                If Trim(txNroMatricCol.Text) <> "" Then
                    .NroMatrExterno = Val(txNroMatricCol.Text)
                Else
                    .NroMatrExterno = Val(A_ADM.P_movMatricula)
                End If

                .NroRegistro = vrNroRegistroAnt

                If Trim(txNvNroRegistro.Text) <> "" Then
                    .NroRegistro = Val(txNvNroRegistro.Text)
                Else
                    If iTipoTransferencia = 1 Then
                        If opRegColetivOpc(1).Value = True Then
                            .NroRegistro = A_ADM.A_MT.NroMatr
                        End If
                    Else
                        If opRegIndiv(0).Value = True Then
                            .NroRegistro = A_ADM.A_MT.NroMatr
                        End If
                    End If
                End If
                .Reserva = CRLib80.CRBiblioteca.GetTextBoxValue(txeCampo)
                If CR77LibLogin.HSIS.CustomID = "CST0139" Then
                    .NroDocumento = If(txNumeroDocumento.Text, "")
                    .TipoDocumento = If(txTipoDocumento.Text, "")
                    .DataDocumento = If(txeDataDocumento.FormattedText, "")
                    .ObservacaoDocumento = If(txtObservacaoDoc.Text, "")
                End If
                .Salva(1)

                ' Retorno 15 is accepted alongside 0, so only other codes roll back.
                If .Retorno <> 0 And .Retorno <> 15 Then
                    If CR77LibLogin.HSIS.BDClasse <> 2 Then
                        CR77LibLogin.HSIS.BDConexao.RollbackTrans()
                    End If
                    If iTipoTransferencia = 2 Then
                        VB6Methods.MsgBox6("Inclusão HIST_LOTACAO!", MsgBoxStyle.Critical, "")
                        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
                        ProcessaTransferencia = 1
                        GoTo Sai_Processa
                    Else
                        sMens = "Inclusão HIST_LOTACAO!"
                        sMens = sMens & "(" & CStr(A_ADM.P_movMatricula) & " - " & A_ADM.P_movNomePessoa & ")"
                        FlagErro = True
                        VB6FileMethods.FilePrintLine6(ArqMsg, sMens)
                        ProcessaTransferencia = 0
                        GoTo Sai_Processa
                    End If
                End If

            End With

            With oHstGfip
                .CodPessoa = A_ADM.P_movCodPessoa
                .DataCodigo = txeDtMovDestino.FormattedText
                ' The GFIP category, contribution class, occurrence and eSocial category and
                ' exposure grade are copied from the function record that was just saved.
                .CategTrab = oPesPFU.CategTrab
                .ClasseContrib = oPesPFU.ClasseContrib
                .Ocorrencia = oPesPFU.Ocorrencia
                .ESCodCateg = oPesPFU.ESCodCateg
                .ESGrauExp = oPesPFU.ESGrauExp

                ' Reserva gets the typed destination GPS code, or the code read before the update
                ' when the field is blank.
                If Trim(txCodGPSDest.Text) <> "" Then
                    .Reserva = Trim(txCodGPSDest.Text)
                Else
                    .Reserva = iCodGrps
                End If

                .CodEmpresa = vrCodEmpresa
                .NroFilial = txFilial.Text


                If Trim(txNroMatricCol.Text) <> "" Then
                    .NroMatrExterno = Val(txNroMatricCol.Text)
                Else
                    .NroMatrExterno = Val(A_ADM.P_movMatricula)
                End If
                .NroRegistro = vrNroRegistroAnt

                If Trim(txNvNroRegistro.Text) <> "" Then
                    .NroRegistro = Val(txNvNroRegistro.Text)
                Else
                    If iTipoTransferencia = 1 Then
                        If opRegColetivOpc(1).Value Then
                            .NroRegistro = A_ADM.A_MT.NroMatr
                        End If
                    Else
                        If opRegIndiv(0).Value = True Then

                            .NroRegistro = A_ADM.A_MT.NroMatr
                        End If
                    End If
                End If

                If CR77LibLogin.HSIS.CustomID = "CST0139" Then
                    .NroDocumento = If(txNumeroDocumento.Text, "")
                    .TipoMovimento = If(txTipoDocumento.Text, "")
                    .DataDocumento = If(txeDataDocumento.FormattedText, "")
                    .ObservacaoDocumento = If(txtObservacaoDoc.Text, "")
                End If
                .Salva(1)

                If .Retorno <> 0 And .Retorno <> 15 Then
                    If CR77LibLogin.HSIS.BDClasse <> 2 Then
                        CR77LibLogin.HSIS.BDConexao.RollbackTrans()
                    End If
                    If iTipoTransferencia = 2 Then
                        VB6Methods.MsgBox6("Inclusão HIST_COD_GFIP!", MsgBoxStyle.Critical, "")
                        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
                        ProcessaTransferencia = 1
                        GoTo Sai_Processa
                    Else
                        sMens = "Inclusão HIST_COD_GFIP!"
                        sMens = sMens & "(" & CStr(A_ADM.P_movMatricula) & " - " & A_ADM.P_movNomePessoa & ")"
                        FlagErro = True
                        VB6FileMethods.FilePrintLine6(ArqMsg, sMens)
                        ProcessaTransferencia = 0
                        GoTo Sai_Processa
                    End If
                End If

            End With

            ' The schedule history is written only when the horário changed in the PESSOA_FIS_FUNC
            ' step.
            If bAltEscala = True Then
                fSalvaHistCodHorario(0)
            End If

        End If

        If opTipoTransf(0).Value = True Then

            With Me.oRubFx
                ' Copies each origin rubric loaded earlier by changing only its company and filial
                ' criteria to the destination and saving it, then moving to the next row. The loop
                ' ends when Retorno is no longer 0, whether because the rows run out or LeProximo
                ' fails.
                Do While .Retorno = 0

                    .CriCodEmpresa = vrCodEmpresa
                    .CriNroFilial = Val(txFilial.Text)
                    .Salva()

                    If .Retorno <> 0 Then
                        If CR77LibLogin.HSIS.BDClasse <> 2 Then
                            CR77LibLogin.HSIS.BDConexao.RollbackTrans()
                        End If
                        If iTipoTransferencia = 2 Then
                            VB6Methods.MsgBox6("Inclusão RUBRICA_FIXA!", MsgBoxStyle.Critical, "")
                            Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
                            ProcessaTransferencia = 1
                            GoTo Sai_Processa
                        Else
                            sMens = "Inclusão RUBRICA_FIXA!"
                            sMens = sMens & "(" & CStr(A_ADM.P_movMatricula) & " - " & A_ADM.P_movNomePessoa & ")"
                            FlagErro = True
                            VB6FileMethods.FilePrintLine6(ArqMsg, sMens)
                            ProcessaTransferencia = 0
                            GoTo Sai_Processa
                        End If

                    End If
                    .LeProximo()
                Loop
            End With

            ' After the copies, the origin rubrics are deleted under the origin company, filial
            ' and person.
            With Me.oRubFx
                .CodEmpresa = CR77Lib.P_EmpRubrica
                .CriCodEmpresa = CR77LibLogin.HSIS.CodEmpresa
                .CriNroFilial = A_ADM.P_movNroFilial
                .CriCodPessoa = A_ADM.P_movCodPessoa
                .Exclui()

                If .Retorno <> 0 Then
                    If CR77LibLogin.HSIS.BDClasse <> 2 Then
                        CR77LibLogin.HSIS.BDConexao.RollbackTrans()
                    End If
                    If iTipoTransferencia = 2 Then
                        VB6Methods.MsgBox6("Exclusão RUBRICA_FIXA!", MsgBoxStyle.Critical, "")
                        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
                        ProcessaTransferencia = 1
                        GoTo Sai_Processa
                    Else
                        sMens = "Exclusão RUBRICA_FIXA!"
                        sMens = sMens & "(" & CStr(A_ADM.P_movMatricula) & " - " & A_ADM.P_movNomePessoa & ")"
                        FlagErro = True
                        VB6FileMethods.FilePrintLine6(ArqMsg, sMens)
                        ProcessaTransferencia = 0
                        GoTo Sai_Processa
                    End If

                End If
            End With

        End If

        If CR77LibLogin.HSIS.CustomID = "CST0012" Then
            ' Only for CST0012, a row with the person code is inserted on the same connection, so
            ' it is inside the transaction when one is open. Its result isn't checked.
            CR77LibLogin.HSIS.BDConexao.Execute("INSERT INTO CST_SINALIZA_RONDA (ronCodPessoa) VALUES (" & A_ADM.P_movCodPessoa & ")")
        End If

        ' Runs before the commit, so its changes belong to the same transaction when one is open.
        sTratamentoVagas()

        ' Ponto Móvel is updated only when sUsaPontoMovel is "S", in any case, and the transfer
        ' type is opTipoTransf(0). Two records are written: Tipo 3 with origin data, then Tipo 4
        ' with destination data.
        If Trim(UCase(A_ADM.sUsaPontoMovel)) = "S" And opTipoTransf(0).Value = True Then
            With A_ADM.oPontoMovel
                .codPes = A_ADM.P_movCodPessoa
                .TotalSet = True

                ' The first BuscaChave runs with TotalSet True and must find the person; otherwise
                ' nothing is written to Ponto Móvel.
                If .BuscaChave Then
                    .Status = 0
                    .id = A_ADM.P_movMatricula
                    .Name = A_ADM.P_movNomePessoa
                    .CPF = CR77Lib.oModObj.CR_f77BuscaCPF(A_ADM.P_movCodPessoa)
                    .PIS = CR77Lib.oModObj.CR_fBuscaPIS(A_ADM.P_movCodPessoa)
                    .CTPS = ""
                    .Cell = Me.oPesPes.TelCelular
                    .Email = CR77Lib.oModObj.CR_f77BuscaEmailBRASAFEN(A_ADM.P_movCodPessoa, CR77LibLogin.HSIS.CodEmpresa)
                    .DepName = CR77Lib.oModObj.CR_f77GetNomeLotacao(CR77LibLogin.HSIS.CodEmpresa, sCodLotacaoOrig)
                    .IvrRoute = 3
                    .TelAllow = "08005550100"
                    .CarNumber = ""
                    .State = Me.oPesPes.EndEstado
                    .DtAdmissao = CR77Lib.oModObj.CR_fGetDtAdm(A_ADM.P_movCodPessoa)
                    .Empresa = CR77LibLogin.HSIS.CodEmpresa
                    .Filial = CR77Lib.oModObj.CR_fGetFilialPessoa(A_ADM.P_movCodPessoa)
                    .DataProc = txeDtMovOrigem.FormattedText

                    ' sFlgParametro is reused to receive the GEF parameter 7000 for the origin
                    ' company and filial, which becomes the ApiKey.
                    CR77Lib.oFAD.CR_fGetParamGEF(2, CR77LibLogin.HSIS.CodEmpresa, CR77Lib.oModObj.CR_fGetFilialPessoa(A_ADM.P_movCodPessoa), 7000, sFlgParametro)
                    .ApiKey = sFlgParametro
                    .Tipo = 3

                    ' BuscaChave with TotalSet False picks the save mode: update (2) when the key
                    ' exists, insert (1) when it doesn't.
                    .TotalSet = False
                    If .BuscaChave Then
                        .Salva(2)
                    Else
                        .Salva(1)
                    End If

                    ' A Ponto Móvel failure only shows an information box, in either mode. It
                    ' neither rolls back nor stops the transfer.
                    If .Retorno <> 0 Then
                        VB6Methods.MsgBox6("Registro não incluido no Ponto Móvel TS", MsgBoxStyle.Information, "AVISO")
                    End If

                    ' The same object is reused for the destination record. Fields not assigned
                    ' again, such as name, CPF, PIS and state, keep the origin values.
                    .Empresa = vrCodEmpresa
                    .Filial = txFilial.Text
                    .DataProc = txeDtMovDestino.FormattedText
                    .Email = CR77Lib.oModObj.CR_f77BuscaEmailBRASAFEN(A_ADM.P_movCodPessoa, vrCodEmpresa)
                    .DepName = CR77Lib.oModObj.CR_f77GetNomeLotacao(vrCodEmpresa, oPesPFU.CodLotacao)
                    ' Uses the matrícula saved in MATRICULA_EXTERNA.
                    .id = A_ADM.A_MT.NroMatr

                    CR77Lib.oFAD.CR_fGetParamGEF(2, vrCodEmpresa, txFilial.Text, 7000, sFlgParametro)
                    .ApiKey = sFlgParametro
                    .Tipo = 4

                    .TotalSet = False
                    If .BuscaChave Then
                        .Salva(2)
                    Else
                        .Salva(1)
                    End If

                    If .Retorno <> 0 Then
                        VB6Methods.MsgBox6("Registro não incluido no Ponto Móvel TE", MsgBoxStyle.Information, "AVISO")
                    End If

                End If
            End With
        End If


        ' The person's bond type decides which eSocial change events are passed to
        ' CR_f77CtrGerEventoAlt: three for type 1 and one for type 2. Other types get none.
        If CR77Lib.oModObj.CR_f77GetTipoVinculo(CR77Lib.oModObj.CR_fGetTipoPessoa(A_ADM.P_movCodPessoa)) = 1 Then

            CR77Lib.oModObj.CR_f77CtrGerEventoAlt("S-2206")
            CR77Lib.oModObj.CR_f77CtrGerEventoAlt("S-2240")
            CR77Lib.oModObj.CR_f77CtrGerEventoAlt("S-2241")

        ElseIf CR77Lib.oModObj.CR_f77GetTipoVinculo(CR77Lib.oModObj.CR_fGetTipoPessoa(A_ADM.P_movCodPessoa)) = 2 Then

            CR77Lib.oModObj.CR_f77CtrGerEventoAlt("S-2306")

        End If

        ' The commit covers all rows written since BeginTrans, including the CST0012 insert and
        ' the Ponto Móvel saves.
        If CR77LibLogin.HSIS.BDClasse <> 2 Then
            CR77LibLogin.HSIS.BDConexao.CommitTrans()
        End If
        tr = 0

        ' The record sets opened during validation are closed only on this path. oPesPes stays
        ' open.
        oPesPFF.FechaSet()
        oPesPFU.FechaSet()
        oRubFx.FechaSet()

        bAltEscala = False

        ' The audit entry records the origin matrícula, not the destination one.
        CR77Lib.oAudit.CR_Registra("Movimentação/Salva/Matr:" & CStr(A_ADM.P_movMatricula))
        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
        ProcessaTransferencia = 0

' Every early exit jumps here. The return value and tr are whatever was set before the jump.
Sai_Processa:

    End Function

End Class
