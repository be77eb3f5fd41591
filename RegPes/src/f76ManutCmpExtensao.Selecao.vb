' Lets the user pick people either collectively, by filtering external registrations, or singly
' through the CRMATR1 control, and shows them in List1 with a situation label. cmdExecSelec_Click
' builds a SQL query from the filter controls and from the vCargo and vLotacao arrays, fills List1
' and sets iTipoTransferencia to 1. CRMATR1_Resposta instead loads one person into the shared
' P_dta* and m* fields, lists that person already selected, and sets iTipoTransferencia to 2.
' cmdSalvaMatr_Click writes the eSocial registration for the person in P_dtaCodPessoa and records
' the old and new values through oAudit. Errors from the handlers are passed to oErr.
#Region "Imports"

Imports ADODB
Imports CRSelMat80
Imports VBLibrary

#End Region

Partial Friend Class f76ManutCmpExtensao
    Inherits VBLibrary.VB6Form

#Region "Campos"

#End Region

#Region "campos do designer visual"
#End Region

#Region "campos de arrays de designer visual "
#End Region

#Region "para o evento Click no Command Button cmdExecSelec - Vai executar a seleção coletiva"

    ''' <summary>
    ''' Runs the collective selection: it validates the date filter, builds the query, and lists
    ''' every matching external registration unselected.
    ''' </summary>
    Private Sub cmdExecSelec_Click() Handles cmdExecSelec.Click

        Dim iCntCrg, iCntLot As Short
        Dim sSit As String
        Dim vSql As String = ""
        ' Any runtime error, including a failed query or a failed CLng below, jumps to
        ' Rotina_Erro, which reports it and exits.
        On Error GoTo Rotina_Erro

        ' The grid is cleared and its header rebuilt before validation, so a rejected date still
        ' leaves an empty grid; frCmpExt stays disabled after this handler.
        grCot.Clear()
        Call sMontaCabec()

        frCmpExt.Enabled = False

        '########## Começa a descobrir o que tem que ser feito

        If txeDataAdmissao.Text <> "" Then

            ' The date is only checked when the field has text. An empty field drops the admission
            ' filter entirely. An invalid date shows message 22, puts focus back on the field and
            ' returns before any query runs.
            If VB6Methods.IsDate6(txeDataAdmissao.FormattedText) = False Then
                Call oErr.CR_Msg(22, 64, "Crítica")
                txeDataAdmissao.SetFocus()
                Exit Sub
            End If

        End If


        '########## Monta o Sql para seleção

        Call fSelCargo()
        ' Both helpers are called here, before vCargo and vLotacao are read further down.
        Call fSelLotacao()

        vSql = "SELECT MATRICULA_EXTERNA.*, PESSOA_PESS.pesTipoPessoa FROM MATRICULA_EXTERNA, PESSOA_FUNC, PESSOA_FIS_FUNC, PESSOA_PESS "
        vSql += " WHERE mtecodPessoa = pfuCodPessoa"
        vSql += " AND mtecodPessoa = pffCodPessoa"
        'mudei 10/05/2013
        vSql += " AND mtecodPessoa = pesCodPessoa"
        ' Company, branch and registration grouping keep the selection inside the current context;
        ' P_dtaNroFilial is written without quotes, as a number.
        vSql += " AND mteCodEmpresa='" & HSIS.CodEmpresa & "'"
        vSql += " AND mteNroFilial=" & P_dtaNroFilial
        vSql += " AND mteCodAgrupMatr='" & P_dtaCodAgrupMatr & "'"

        If Trim(txTpContr.Text) <> "" Then
            ' Single quotes are doubled so the contract type stays one SQL string literal.
            vSql += " AND pfuTipoContrato = '" & Replace(txTpContr.Text, "'", "''") & "'"
        End If

        If Trim(txCodGPS.Text) <> "" Then
            ' CLng raises on non-numeric text, which sends control to Rotina_Erro before the query
            ' runs.
            vSql += " AND pfuCodGrps = " & CLng(txCodGPS.Text)
        End If

        ' opSituacao(0) excludes situation '3', which is listed below as Desligado, and
        ' opSituacao(1) keeps only that situation; with neither option set there is no situation
        ' filter.
        If opSituacao(0).Value = True Then
            vSql += " AND mteUltSituacao <> '3'"
        ElseIf opSituacao(1).Value = True Then
            vSql += " AND mteUltSituacao = '3'"
        End If


        If txeDataAdmissao.Text <> "" Then

            vSql += " AND pfuDtInicioContrato "

            ' The combo index picks the comparison operator; for example, index 3 yields
            ' "pfuDtInicioContrato >= " followed by the formatted date.
            Select Case cbCond.ListIndex
                Case 0 : vSql += " = "
                Case 1 : vSql += " > "
                Case 2 : vSql += " < "
                Case 3 : vSql += " >= "
                Case 4 : vSql += " <= "
                Case 5 : vSql += " <> "
            End Select

            ' oLib formats the date literal for the database class in HSIS.BDClasse.
            vSql += oLib.CR_FormatData(txeDataAdmissao.FormattedText, HSIS.BDClasse)

        End If

        '==============Lotações
        If VB6ArrayMethods.UBound6(vLotacao, 1) > 0 And VB6ArrayMethods.UBound6(vLotacao, 1) < lstLotac.ListCount Then

            ' The IN filter is added only when vLotacao holds at least one entry but fewer than
            ' lstLotac has items, so a count equal to the whole list adds no filter. Entries are
            ' read from index 1.
            For iCntLot = 1 To VB6ArrayMethods.UBound6(vLotacao, 1)
                If iCntLot = 1 Then
                    vSql += " AND PESSOA_FUNC.pfuCodLotacao In ('" & vLotacao(iCntLot) & "'"
                Else
                    vSql += ",'" & vLotacao(iCntLot) & "'"
                End If
            Next

            ' For entries A and B the clause reads In ('A','B').
            vSql += ")"

        End If

        '================Cargos
        If VB6ArrayMethods.UBound6(vCargo, 1) > 0 And VB6ArrayMethods.UBound6(vCargo, 1) < lstCargo.ListCount Then

            ' Each cargo's closing quote is written together with the next separator, so entries X
            ' and Y give In ('X','Y') once the final "')" is appended.
            For iCntCrg = 1 To VB6ArrayMethods.UBound6(vCargo, 1)
                If iCntCrg = 1 Then
                    vSql += " AND PESSOA_FIS_FUNC.pffCodCargo In ('" & vCargo(iCntCrg)
                Else
                    vSql += "','" & vCargo(iCntCrg)
                End If
            Next

            vSql += "')"

        End If

        'para não trazer candidatos como matrícula externa
        vSql += " AND mteCandidato=0"

        'Ordem de Saída dos registros
        If opOrdem(0).Value = True Then
            ' opOrdem(0) orders the list by name; any other choice orders it by external
            ' registration number.
            vSql += " ORDER BY mteNomeExtenso ASC"
        Else
            vSql += " ORDER BY mteNroMatrExterno ASC"
        End If

        ' dset is a form-level recordset and is reused by later reads in this handler.
        dset = HSIS.BDConexao.Execute(vSql, , 0)

        '#### Pra começar, vê se achou algo

        If dset.EOF = True Then
            ' With no rows, message 289 is shown and the list is emptied; iTipoTransferencia keeps
            ' its previous value.
            Call oErr.CR_Msg(289, 16, "Crítica")
            List1.Clear()
            Exit Sub
        End If

        '########## Mostra a coleção na Lista

        List1.Clear()

        ' The registration number is padded and cut to 10 characters, so "123" becomes "123" plus
        ' seven spaces. Situation codes 3 to 11 get their own label, and any other code is shown
        ' as Ativo.
        While dset.EOF = False

            sSit = Trim(dset.Fields("mteUltSituacao").Value)

            Select Case sSit

                Case "3"
                    List1.AddItem(Strings.Left(dset.Fields("mteNroMatrExterno").Value & Space(10), 10) & " - " & dset.Fields("mteNomeExtenso").Value & " - " & dset.Fields("pesTipoPessoa").Value & "  -  (Desligado)")

                Case "4"
                    List1.AddItem(Strings.Left(dset.Fields("mteNroMatrExterno").Value & Space(10), 10) & " - " & dset.Fields("mteNomeExtenso").Value & " - " & dset.Fields("pesTipoPessoa").Value & "  -  (Serv.Militar)")

                Case "5"
                    List1.AddItem(Strings.Left(dset.Fields("mteNroMatrExterno").Value & Space(10), 10) & " - " & dset.Fields("mteNomeExtenso").Value & " - " & dset.Fields("pesTipoPessoa").Value & "  -  (Aux.Doença)")

                Case "6"
                    List1.AddItem(Strings.Left(dset.Fields("mteNroMatrExterno").Value & Space(10), 10) & " - " & dset.Fields("mteNomeExtenso").Value & " - " & dset.Fields("pesTipoPessoa").Value & "  -  (Acid.Trabalho)")

                Case "7"
                    List1.AddItem(Strings.Left(dset.Fields("mteNroMatrExterno").Value & Space(10), 10) & " - " & dset.Fields("mteNomeExtenso").Value & " - " & dset.Fields("pesTipoPessoa").Value & "  -  (Aux.Maternidade)")

                Case "8"
                    List1.AddItem(Strings.Left(dset.Fields("mteNroMatrExterno").Value & Space(10), 10) & " - " & dset.Fields("mteNomeExtenso").Value & " - " & dset.Fields("pesTipoPessoa").Value & "  -  (Lic.s/Remun.)")

                Case "9"
                    List1.AddItem(Strings.Left(dset.Fields("mteNroMatrExterno").Value & Space(10), 10) & " - " & dset.Fields("mteNomeExtenso").Value & " - " & dset.Fields("pesTipoPessoa").Value & "  -  (Lic.c/Remun.)")

                Case "10"
                    List1.AddItem(Strings.Left(dset.Fields("mteNroMatrExterno").Value & Space(10), 10) & " - " & dset.Fields("mteNomeExtenso").Value & " - " & dset.Fields("pesTipoPessoa").Value & "  -  (Atest.Médico Doença)")

                Case "11"
                    List1.AddItem(Strings.Left(dset.Fields("mteNroMatrExterno").Value & Space(10), 10) & " - " & dset.Fields("mteNomeExtenso").Value & " - " & dset.Fields("pesTipoPessoa").Value & "  -  (Atest.Méd. Ac.Trab.)")

                Case Else
                    List1.AddItem(Strings.Left(dset.Fields("mteNroMatrExterno").Value & Space(10), 10) & " - " & dset.Fields("mteNomeExtenso").Value & " - " & dset.Fields("pesTipoPessoa").Value & "  -  (Ativo)")

            End Select

            ' ItemData keeps the person code so each list entry can be mapped back to its person.
            List1.ItemData(List1.NewIndex) = dset.Fields("mteCodPessoa").Value
            List1.Selected(List1.NewIndex) = False
            dset.MoveNext()

        End While

        ' 1 marks List1 as filled by the collective selection; CRMATR1_Resposta sets 2 for a
        ' single person.
        iTipoTransferencia = 1

        Exit Sub

Rotina_Erro:

        Call oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Executa Seleção Coletiva")
        Exit Sub

    End Sub

#End Region

#Region "para o evento Click const Command Button cmdInicialFiltros - limpa tudo para o novo uso"

    ''' <summary>
    ''' Resets the grid, the text filters, the GRPS caption and both multi-select lists, then resets
    ''' CRMATR1. List1, the option buttons and cbCond are left unchanged.
    ''' </summary>
    Private Sub cmdInicialFiltros_Click() Handles cmdInicialFiltros.Click

        Dim iCnt As Short

        grCot.Clear()
        Call sMontaCabec()

        txeDataAdmissao.Text = ""
        txTpContr.Text = ""
        txCodGPS.Text = ""
        lblGPS.Caption = ""

        frCmpExt.Enabled = False

        For iCnt = 0 To lstLotac.ListCount - 1
            lstLotac.Selected(iCnt) = False
        Next

        For iCnt = 0 To lstCargo.ListCount - 1
            lstCargo.Selected(iCnt) = False
        Next

        CRMATR1.CR_Reset()

    End Sub

#End Region

#Region "para o evento Click no Picklist PL1"

    ''' <summary>
    ''' Configures the shared picklist PL1 for the field given by Index and opens it. Index 0 lists
    ''' contract types. Index 15 lists GRPS codes of the current company whose grpHabilitado is 0 or
    ''' null. Any other index opens PL1 with only the connection, Tipo 1 and Indice set. The
    ''' hourglass pointer is not restored here.
    ''' </summary>
    Private Sub cmdPList_Click(ByRef Index As Short)

        Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass
        PL1.DBClasse = HSIS.BDClasse
        PL1.DBConexao = HSIS.BDConexao
        PL1.Tipo = (1)
        PL1.Indice = Index

        Select Case Index
            Case 0 '==============Contrato
                PL1.Sql = "TIPCONTR"
                PL1.Titulo = "Tipos de Contrato"

            Case 15
                ' Tipo 0 uses the two named fields and separate ORDER BY clauses for code and
                ' alphabetical ordering, while index 0 keeps Tipo 1 and only a key name in Sql.
                PL1.Tipo = (0)
                PL1.Titulo = "Cód. GRPS"
                PL1.Campo1 = "grpCodGRPS"
                PL1.Campo2 = "grpDenominacao"
                PL1.Sql = "GPRS WHERE grpCodEmpresa='" & HSIS.CodEmpresa & "' AND (grpHabilitado = 0 OR grpHabilitado Is Null)"
                PL1.SqlOrdCod = "ORDER BY grpCodGRPS ASC"
                PL1.SqlOrdAlfa = "ORDER BY grpDenominacao ASC"
        End Select

        PL1.Ativa()

    End Sub

#End Region

    '#### adicionado 11/03/2011

    Private Sub cmdSalvaMatr_Click() Handles cmdSalvaMatr.Click
        ' Saves the eSocial registration typed in txCampo_074 for the person in P_dtaCodPessoa; an
        ' empty field does nothing. The current value is read first so the audit entry can show
        ' both the old and the new registration.
        Dim sSql As String
        Dim sMatrOldeSocial As String = ""
        On Error GoTo Rotina_Erro

        If Trim(txCampo_074.Text) <> "" Then
            'buscando matrícula aatual para registro de log
            sMatrOldeSocial = oModObj.CR_f77GetMatrESocial(P_dtaCodPessoa)

            sSql = "UPDATE PESSOA_FIS_FUNC"

            ' When I_TpMatrESocial is 1 the value goes to the numeric column, and CDec raises on
            ' non-numeric text. On Error sends that error to Rotina_Erro.
            If I_TpMatrESocial = 1 Then
                sSql &= " SET pffESMatrESocial = " & CDec(Trim(txCampo_074.Text)).ToString()
            Else
                ' For the text column, the value is quoted with its single quotes doubled.
                sSql &= " SET PFFESmatresocialTx = '" & Replace(Trim(txCampo_074.Text), "'", "''") & "'"
            End If

            sSql &= " WHERE pffCodPessoa = " & P_dtaCodPessoa

            ' The update runs before the audit entry; if it raises, no audit is written and the
            ' field keeps its text.
            HSIS.BDConexao.Execute(sSql)
            'registrando log
            oAudit.CR_Registra("Alteração Matr. eSocial: Matr.: " & sMatrOldeSocial & " Cod.Pessoa: (" & P_dtaCodPessoa & ") Matr.eSocial: " & Trim(txCampo_074.Text))
            'limpa campo
            txCampo_074.Text = ""
        End If

        Exit Sub

Rotina_Erro:

        Call oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Salva Matr. eSocial")
        Exit Sub

    End Sub

#Region "para o evento Click nos Command Buttons cmdSelCrgTodos e cmdSelLotacTodos"

    ''' <summary>
    ''' The list is hidden while every item is selected and shown again afterwards, which avoids a
    ''' repaint per item.
    ''' </summary>
    Private Sub cmdSelCrgTodos_Click() Handles cmdSelCrgTodos.Click

        Dim iCnt As Short

        lstCargo.Visible = False
        For iCnt = 0 To lstCargo.ListCount - 1
            lstCargo.Selected(iCnt) = True
        Next
        lstCargo.Visible = True

    End Sub

    ''' <summary>
    ''' Same as for cargos: every lotação is selected with the list hidden during the loop.
    ''' </summary>
    Private Sub cmdSelLotacTodos_Click() Handles cmdSelLotacTodos.Click

        Dim iCnt As Short

        lstLotac.Visible = False

        For iCnt = 0 To lstLotac.ListCount - 1
            lstLotac.Selected(iCnt) = True
        Next

        lstLotac.Visible = True

    End Sub

#End Region

#Region "para os eventos do CRMATR"


    ''' <summary>
    ''' Forwards CRMATR1 errors to oErr with a fixed 16 as the third argument.
    ''' </summary>
    Private Sub CRMATR1_Erro(ByVal CodErro As Integer, ByVal Descricao As String, ByVal Onde As String, ByVal Tipo As Short) Handles CRMATR1.Erro

        Call oErr.CR_ExibeErros(CodErro, Descricao, 16, Onde, Tipo)

    End Sub


    ''' <summary>
    ''' On success, copies the chosen person into the P_dta* and m* fields, selects the matching
    ''' branch in cbFilial, and lists that one person selected. On failure, clears the list and the
    ''' grid and marks the person as absent.
    ''' </summary>
    Private Sub CRMATR1_Resposta(ByVal Status As Boolean) Handles CRMATR1.Resposta

        Dim iCnt, iMax As Short
        Dim sSit As String

        ' Pending UI messages are processed before the form state changes.
        VB6Methods.DoEvents6()

        If Status = True Then

            P_dtaCodPessoa = CRMATR1.CR_oCodPessoa
            mCodPessoa = P_dtaCodPessoa
            P_dtaMatricula = CRMATR1.CR_oMatricula
            mMatricula = P_dtaMatricula
            P_dtaNomePessoa = CRMATR1.CR_oNomePessoa
            mNomePessoa = P_dtaNomePessoa
            P_dtaNroFilial = CRMATR1.CR_oNroFilial

            iMax = cbFilial.ListCount

            ' ItemData is zero-based, hence iCnt - 1. If several items match, the last one wins;
            ' if none matches, cbFilial keeps its current selection.
            For iCnt = 1 To iMax
                If P_dtaNroFilial = cbFilial.ItemData(iCnt - 1) Then
                    cbFilial.ListIndex = iCnt - 1
                End If
            Next

            P_dtaCodAgrupMatr = CRMATR1.CR_oCodAgrupMatr

            P_dtaTipoPessoa = CRMATR1.CR_oTpPessoaCodigo
            P_dtaPesFisJur = CRMATR1.CR_oTpPessoaFisica
            P_dtaPesFisCadastro = CRMATR1.CR_oTpPessoaCadastro
            'Se empresa for do tipo ENTES PÚBLICOS, não deve buscar no PESFIS,
            'pois para empresas PJ, pesFisJur = 2
            If P_dtaPesFisJur = 2 Then P_dtaPesFisCadastro = 2

            List1.Clear()

            ' Uses the same situation labels as the collective list, but the registration number
            ' is not padded here.
            sSit = Trim(CRMATR1.CR_oUltimaSituacao)

            Select Case sSit

                Case "3"
                    List1.AddItem(P_dtaMatricula & " - " & P_dtaNomePessoa & " - " & P_dtaTipoPessoa & "  -  (Desligado)")

                Case "4"
                    List1.AddItem(P_dtaMatricula & " - " & P_dtaNomePessoa & " - " & P_dtaTipoPessoa & "  -  (Serv.Militar)")

                Case "5"
                    List1.AddItem(P_dtaMatricula & " - " & P_dtaNomePessoa & " - " & P_dtaTipoPessoa & "  -  (Aux.Doença)")

                Case "6"
                    List1.AddItem(P_dtaMatricula & " - " & P_dtaNomePessoa & " - " & P_dtaTipoPessoa & "  -  (Acid.Trabalho)")

                Case "7"
                    List1.AddItem(P_dtaMatricula & " - " & P_dtaNomePessoa & " - " & P_dtaTipoPessoa & "  -  (Aux.Maternidade)")

                Case "8"
                    List1.AddItem(P_dtaMatricula & " - " & P_dtaNomePessoa & " - " & P_dtaTipoPessoa & "  -  (Lic.s/Remun.)")

                Case "9"
                    List1.AddItem(P_dtaMatricula & " - " & P_dtaNomePessoa & " - " & P_dtaTipoPessoa & "  -  (Lic.c/Remun.)")

                Case "10"
                    List1.AddItem(P_dtaMatricula & " - " & P_dtaNomePessoa & " - " & P_dtaTipoPessoa & "  -  (Atest.Médico Doença)")

                Case "11"
                    List1.AddItem(P_dtaMatricula & " - " & P_dtaNomePessoa & " - " & P_dtaTipoPessoa & "  -  (Atest.Méd. Ac.Trab.)")

                Case Else
                    List1.AddItem(P_dtaMatricula & " - " & P_dtaNomePessoa & " - " & P_dtaTipoPessoa & "  -  (Ativo)")

            End Select

            ' Unlike the collective path, this single entry starts selected, and
            ' iTipoTransferencia is set to 2.
            List1.ItemData(List1.NewIndex) = P_dtaCodPessoa
            List1.Selected(List1.NewIndex) = True

            iTipoTransferencia = 2

        Else
            List1.Clear()
            grCot.Clear()
            Call sMontaCabec()

            ' -1 in code and registration marks that no person is currently loaded.
            P_dtaCodPessoa = -1
            P_dtaMatricula = -1
        End If
    End Sub

#End Region

End Class
