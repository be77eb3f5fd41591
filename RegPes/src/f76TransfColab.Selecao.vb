' Selects employee registrations for a collective transfer and configures the pick lists that feed
' the form's filter fields. cmdExecSelec_Click validates the date filters and builds one SQL query
' from the form controls and the shared values HSIS, P_movNroFilial and P_movCodAgrupMatr. It then
' fills List1 with the matching rows and puts the transfer option frames into collective mode.
' cmdInicialFiltros_Click clears the filter inputs. cmdPList_Click configures the shared PL1 pick
' list by Index and opens it; for one custom ID and index 12 it opens two lists in sequence, the
' second filtered by the first's choice.
Imports VBLibrary.VB6Methods
Imports VBLibrary.VB6ArrayMethods

Partial Friend Class f76TransfColab
	Inherits VBLibrary.VB6Form

    ''' <summary>
    ''' Builds the query by appending one AND clause per filled filter, so blank controls simply
    ''' drop out of the WHERE. It runs the query, lists the rows, then sets the transfer controls;
    ''' if nothing matches, the list is cleared and those controls are left untouched.
    ''' </summary>
    Private Sub cmdExecSelec_Click() Handles cmdExecSelec.Click
        Dim i As Short
        Dim sSql As String = ""

        ' Any runtime error jumps to TrataErro, which reports Err.Number and the message under the
        ' label "Executa Seleção Coletiva".
        On Error GoTo TrataErro

        ' Dates are validated before any SQL is built, so an invalid date returns focus to its
        ' field without touching List1.
        If txeDataAdmissao.Text <> "" Then
            If Not IsDate6(txeDataAdmissao.FormattedText) Then
                CR77Lib.oErr.CR_Msg(22, vbInformation + vbOKOnly, "Crítica")
                txeDataAdmissao.SetFocus()
                Exit Sub
            End If
        End If

        If txeDataRescisao.Text <> "" Then
            If Not IsDate6(txeDataRescisao.FormattedText) Then
                CR77Lib.oErr.CR_Msg(22, vbInformation + vbOKOnly, "Crítica")
                txeDataRescisao.SetFocus()
                Exit Sub
            End If
        End If

        ' The cargo and lotação filters further down read vCargo and vLotacao as these two calls
        ' leave them.
        Call fSelCargo()
        Call fSelLotacao()

        ' The three tables are joined on the person code, and the rows are restricted to the
        ' current company, the branch in P_movNroFilial and the grouping in P_movCodAgrupMatr.
        sSql = "SELECT MATRICULA_EXTERNA.* " & "FROM MATRICULA_EXTERNA, PESSOA_FUNC, PESSOA_FIS_FUNC "
        sSql = sSql & " WHERE mtecodPessoa = pfuCodPessoa"
        sSql = sSql & " AND mtecodPessoa = pffCodPessoa"
        sSql = sSql & " AND mteCodEmpresa='" & HSIS.CodEmpresa & "'"
        sSql = sSql & " AND mteNroFilial=" & P_movNroFilial
        sSql = sSql & " AND mteCodAgrupMatr='" & P_movCodAgrupMatr & "'"

        If Trim(txTpContr.Text) <> "" Then
            ' Single quotes are doubled so a contract type containing an apostrophe stays one SQL
            ' string literal.
            sSql = sSql & " AND pfuTipoContrato = '" & Replace(txTpContr.Text, "'", "''") & "'"
        End If

        If Trim(txCodGPS.Text) <> "" Then
            ' Val reads only the leading digits, so "12abc" filters on 12 and a non-numeric entry
            ' becomes 0.
            sSql = sSql & " AND pfuCodGrps = " & CLng(Val(txCodGPS.Text))
        End If

        If txeDataAdmissao.Text <> "" Then
            sSql = sSql & " AND pfuDtInicioContrato "
            ' The combo position chooses the operator: with index 3 and an admission date entered,
            ' the clause becomes pfuDtInicioContrato >= followed by the date.
            Select Case cbCond.ListIndex
                Case 0 : sSql = sSql & " = " 'igual
                Case 1 : sSql = sSql & " > " 'maior
                Case 2 : sSql = sSql & " < " 'menor
                Case 3 : sSql = sSql & " >= " 'maior ou igual
                Case 4 : sSql = sSql & " <= " 'menor ou igual
                Case 5 : sSql = sSql & " <> " 'diferente
            End Select
            ' The date literal comes from CR_FormatData, which receives HSIS.BDClasse along with
            ' the entered date.
            sSql = sSql & CR77Lib.oLib.CR_FormatData(txeDataAdmissao.FormattedText, HSIS.BDClasse)
        End If

        If txeDataRescisao.Text <> "" Then
            sSql = sSql & " AND pffDtRescisao "
            ' Same operator mapping as the admission filter, driven by the separate cbCondRS
            ' combo.
            Select Case cbCondRS.ListIndex
                Case 0 : sSql = sSql & " = " 'igual
                Case 1 : sSql = sSql & " > " 'maior
                Case 2 : sSql = sSql & " < " 'menor
                Case 3 : sSql = sSql & " >= " 'maior ou igual
                Case 4 : sSql = sSql & " <= " 'menor ou igual
                Case 5 : sSql = sSql & " <> " 'diferente
            End Select
            sSql = sSql & CR77Lib.oLib.CR_FormatData(txeDataRescisao.FormattedText, HSIS.BDClasse)
        End If


        ' The lotação filter is added only when between one and ListCount minus one entries are
        ' held; a count of zero, or one equal to the list size, adds no restriction. The array is
        ' read from index 1.
        If UBound6(vLotacao, 1) > 0 And UBound6(vLotacao, 1) < lstLotac.ListCount Then

            For i = 1 To UBound6(vLotacao, 1)

                If i = 1 Then
                    ' Each code is quoted as it is appended; with codes A and B the clause ends as
                    ' In ('A','B') once the closing parenthesis is added.
                    sSql = sSql & " AND PESSOA_FUNC.pfuCodLotacao In ('" & vLotacao(i) & "'"
                Else
                    sSql = sSql & ",'" & vLotacao(i) & "'"
                End If
            Next

            sSql = sSql & ")"
        End If


        ' Same size rule as the lotação filter, compared against lstCargo.ListCount.
        If UBound6(vCargo, 1) > 0 And UBound6(vCargo, 1) < lstCargo.ListCount Then

            For i = 1 To UBound6(vCargo, 1)

                If i = 1 Then
                    ' Unlike the lotação loop, quotes are split across steps: for A then B it
                    ' builds In ('A, then ','B, and the final "')" closes it to In ('A','B').
                    sSql = sSql & " AND PESSOA_FIS_FUNC.pffCodCargo In ('" & vCargo(i)
                Else
                    sSql = sSql & "','" & vCargo(i)
                End If
            Next

            sSql = sSql & "')"
        End If

        ' Rows with situation '3', which the list labels Desligado, are excluded unless a
        ' rescission date is entered or chkDesligados is checked.
        If txeDataRescisao.Text = "" Then
            If chkDesligados.Value = 0 Then
                sSql = sSql & " AND mteUltSituacao<>'3'"
            End If
        End If

        sSql = sSql & " AND mteCandidato=0"

        ' opOrdem(0) orders by name; any other state orders by external registration number.
        If opOrdem(0).Value Then
            sSql = sSql & " ORDER BY mteNomeExtenso ASC"
        Else
            sSql = sSql & " ORDER BY mteNroMatrExterno ASC"
        End If

        dset = HSIS.BDConexao.Execute(sSql, , 0)

        If dset.EOF Then
            Call CR77Lib.oErr.CR_Msg(289, vbCritical + vbOKOnly, "Crítica")
            List1.Clear()
            Exit Sub
        End If

        List1.Clear()
        Do While Not dset.EOF
            ' Trimmed so padded values still match the cases below; any value not listed,
            ' including an empty one, is shown as Ativo.
            Dim sSit As String = Trim(dset.Fields("mteUltSituacao").Value)


            Select Case sSit

                Case = "3"
                    List1.AddItem(dset.Fields("mteNroMatrExterno").Value & " - " & dset.Fields("mteNomeExtenso").Value & "  -  (Desligado)")


                Case = "4"
                    List1.AddItem(dset.Fields("mteNroMatrExterno").Value & " - " & dset.Fields("mteNomeExtenso").Value & "  -  (Serv.Militar)")


                Case = "5"
                    List1.AddItem(dset.Fields("mteNroMatrExterno").Value & " - " & dset.Fields("mteNomeExtenso").Value & "  -  (Aux.Doença)")


                Case = "6"
                    List1.AddItem(dset.Fields("mteNroMatrExterno").Value & " - " & dset.Fields("mteNomeExtenso").Value & "  -  (Acid.Trabalho)")


                Case = "7"
                    List1.AddItem(dset.Fields("mteNroMatrExterno").Value & " - " & dset.Fields("mteNomeExtenso").Value & "  -  (Aux.Maternidade)")


                Case = "8"
                    List1.AddItem(dset.Fields("mteNroMatrExterno").Value & " - " & dset.Fields("mteNomeExtenso").Value & "  -  (Lic.s/Remun.)")


                Case = "9"
                    List1.AddItem(dset.Fields("mteNroMatrExterno").Value & " - " & dset.Fields("mteNomeExtenso").Value & "  -  (Lic.c/Remun.)")


                Case = "10"
                    List1.AddItem(dset.Fields("mteNroMatrExterno").Value & " - " & dset.Fields("mteNomeExtenso").Value & "  -  (Atest.Médico Doença)")


                Case = "11"
                    List1.AddItem(dset.Fields("mteNroMatrExterno").Value & " - " & dset.Fields("mteNomeExtenso").Value & "  -  (Atest.Méd. Ac.Trab.)")


                Case Else
                    List1.AddItem(dset.Fields("mteNroMatrExterno").Value & " - " & dset.Fields("mteNomeExtenso").Value & "  -  (Ativo)")

            End Select


            ' ItemData of the row just added (NewIndex) holds mteCodPessoa, so code that reads
            ' List1 later can map an entry back to its person; every row starts unselected.
            List1.ItemData(List1.NewIndex) = CInt(dset.Fields("mteCodPessoa").Value)
            List1.Selected(List1.NewIndex) = False
            dset.MoveNext()
        Loop

        ' Marks the selection as collective and sets the label accordingly.
        iTipoTransferencia = 1
        lblTipoTransferencia.Caption = "Transferência Coletiva"
        opAltMatr(1).Value = True
        frMatrColetiv.Enabled = False
        txNroMatricCol.Text = ""
        ' The individual registration frame is enabled only for custom ID CST0004.
        If HSIS.CustomID = "CST0004" Then frMatrIndiv.Enabled = True Else frMatrIndiv.Enabled = False
        opAltNroReg(1).Value = True
        frRegColetiv.Enabled = False
        frRegColetivOpc.Enabled = True
        txNvNroRegistro.Text = ""
        frRegIndiv.Enabled = False
        ' These assignments run after the earlier True settings, so all four option buttons end up
        ' cleared.
        opAltMatr(0).Value = False
        opAltMatr(1).Value = False
        opAltNroReg(0).Value = False
        opAltNroReg(1).Value = False

        Exit Sub

TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Executa Seleção Coletiva")
    End Sub

    ''' <summary>
    ''' Clears the text filters, the GPS label and every selection in both lists, then resets
    ''' CRMATR1. The condition combos, chkDesligados and the ordering options keep their current
    ''' values.
    ''' </summary>
    Private Sub cmdInicialFiltros_Click() Handles cmdInicialFiltros.Click
        Dim i As Short

        txeDataAdmissao.Text = ""
        txeDataRescisao.Text = ""
        txTpContr.Text = ""
        txCodGPS.Text = ""
        lblGPS.Caption = ""

        For i = 0 To lstLotac.ListCount - 1
            lstLotac.Selected(i) = False
        Next

        For i = 0 To lstCargo.ListCount - 1
            lstCargo.Selected(i) = False
        Next

        CRMATR1.CR_Reset()

    End Sub

    ''' <summary>
    ''' Index picks the table, columns and ordering for PL1 before Ativa opens it. The simple-list
    ''' cases pass only a key in Sql, while the DuplaLista cases give the code and description
    ''' columns plus code and alphabetical orderings.
    ''' </summary>
    Private Sub cmdPList_Click(ByRef Index As Short)

        Dim str_filtroETT As String = ""
        Dim strSql As String = ""

        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
        With PL1
            .DBClasse = HSIS.BDClasse
            .DBConexao = HSIS.BDConexao
            .Tipo = CRPLst80.crEnumTipoPickList.SimpleList
            .Indice = Index

            ' An Index with no matching case, such as 16, opens PL1 as a simple list with only the
            ' connection and index set here.
            Select Case Index

                Case 0
                    .Sql = "TIPCONTR"
                    .Titulo = "Tipos de Contrato"

                Case 1
                    .Tipo = CRPLst80.crEnumTipoPickList.DuplaLista
                    .Titulo = "Empresas"
                    .Campo1 = "empCodEmpresa"
                    .Campo2 = "empRazaoSocial"
                    .Sql = "EMPRESA"
                    .SqlOrdCod = "ORDER BY empCodEmpresa ASC"
                    .SqlOrdAlfa = "ORDER BY empRazaoSocial ASC"

                Case 2
                    .Tipo = CRPLst80.crEnumTipoPickList.DuplaLista
                    .Titulo = "Filiais"
                    .Campo1 = "filNroFilial"
                    .Campo2 = "filNomeFilial"
                    ' Only enabled branches of vrCodEmpresa are offered, where filHabilitado is
                    ' null or 0.
                    .Sql = "FILIAL WHERE filCodEmpresa='" & vrCodEmpresa & "' AND (filHabilitado Is Null OR filHabilitado = 0)"
                    .SqlOrdCod = "ORDER BY filNroFilial ASC"
                    .SqlOrdAlfa = "ORDER BY filNomeFilial ASC"

                Case 3, 4
                    .Tipo = CRPLst80.crEnumTipoPickList.DuplaLista
                    .Titulo = "Tipos de Movimentação"
                    .Campo1 = "tpmCodTipMovim"
                    .Campo2 = "tpmDenominacao"
                    .Sql = "TIPO_MOVIMENTACAO"
                    .SqlOrdCod = "ORDER BY tpmCodTipMovim ASC"
                    .SqlOrdAlfa = "ORDER BY tpmDenominacao ASC"

                Case 5, 6
                    .Titulo = "Cód. Movimentação CAGED"
                    .Sql = "MOVCAGED"

                Case 7, 8
                    .Titulo = "Cód. Movimentação RAIS"
                    .Sql = "MOVRAIS"

                Case 9, 10
                    .Titulo = "Cód. Movimentação GFIP - FGTS"
                    .Sql = "MOVREMAG"

                Case 11 'Lotação
                    .Tipo = CRPLst80.crEnumTipoPickList.DuplaLista
                    .Titulo = "Lotação"
                    .Campo1 = "lotCodLotacao"
                    .Campo2 = "lotDenominacao"
                    ' When P_EmpLotac is "000" the shared company code "000" is used, otherwise
                    ' vrCodEmpresa.
                    If P_EmpLotac = "000" Then str_filtroETT = "000" Else str_filtroETT = vrCodEmpresa
                    .Sql = "LOTACAO WHERE lotCodEmpresa='" & str_filtroETT & "' AND lotHabilitado=0"
                    .SqlOrdCod = "ORDER BY lotCodLotacao ASC"
                    .SqlOrdAlfa = "ORDER BY lotDenominacao ASC"

                Case 12 'Horário

                    ' For CST0076 this first list offers horário groups; the group picked is read
                    ' back below through Retorno1. chkOrdenaNaoVinc decides whether
                    ' IndGrpHorPrincipal leads the ordering.
                    If HSIS.CustomID = "CST0076" Then
                        .Titulo = "Grupos de Horários"
                        .Tipo = CRPLst80.crEnumTipoPickList.DuplaLista
                        .Campo1 = "CodGrupo"
                        .Campo2 = "Descricao"
                        .Sql = "RGL_GRUPO_HORARIO WHERE CodEmpresa='" & P_EmpHorar & "'"

                        If chkOrdenaNaoVinc.Value = 0 Then
                            .SqlOrdAlfa = "Descricao ASC"
                            .SqlOrdCod = "CodGrupo ASC"
                        Else
                            .SqlOrdAlfa = "IndGrpHorPrincipal ASC, Descricao ASC"
                            .SqlOrdCod = "IndGrpHorPrincipal ASC, CodGrupo ASC"
                        End If

                        ExibeHorario = False
                    Else
                        .Tipo = CRPLst80.crEnumTipoPickList.DuplaLista
                        .Titulo = "Horários"
                        .Campo1 = "CodHorario"
                        .Campo2 = "Descricao"

                        ' Same "000" rule as lotação, driven by P_EmpHorar.
                        If P_EmpHorar = "000" Then str_filtroETT = "000" Else str_filtroETT = vrCodEmpresa
                        .Sql = "RGL_HORARIO WHERE CodEmpresa='" & str_filtroETT & "' AND (Habilitado = 0 OR Habilitado Is Null)"
                        .SqlOrdCod = "ORDER BY CodHorario ASC"
                    End If

                Case 13
                    .Tipo = CRPLst80.crEnumTipoPickList.DuplaLista
                    .Titulo = "Cód. GRPS"
                    .Campo1 = "grpCodGRPS"
                    .Campo2 = "grpDenominacao"
                    .Sql = "GPRS WHERE grpCodEmpresa='" & vrCodEmpresa & "' AND (grpHabilitado = 0 OR grpHabilitado Is Null)"
                    .SqlOrdCod = "ORDER BY grpCodGRPS ASC"
                    .SqlOrdAlfa = "ORDER BY grpDenominacao ASC"

                Case 14
                    .Tipo = CRPLst80.crEnumTipoPickList.DuplaLista
                    .Titulo = "Sindicatos"
                    .Campo1 = "sinCodSindicato"
                    .Campo2 = "sinNomeSindicato"
                    .Sql = "SINDICATO WHERE (sinHabilitado Is Null or sinHabilitado = 0)"
                    .SqlOrdCod = "ORDER BY  sinCodSindicato ASC"
                    .SqlOrdAlfa = "ORDER BY sinNomeSindicato ASC"

                Case 15
                    .Tipo = CRPLst80.crEnumTipoPickList.DuplaLista
                    .Titulo = "Cód. GRPS"
                    .Campo1 = "grpCodGRPS"
                    .Campo2 = "grpDenominacao"
                    ' Same GRPS list as index 13, but filtered by HSIS.CodEmpresa instead of
                    ' vrCodEmpresa.
                    .Sql = "GPRS WHERE grpCodEmpresa='" & HSIS.CodEmpresa & "' AND (grpHabilitado = 0 OR grpHabilitado Is Null)"
                    .SqlOrdCod = "ORDER BY grpCodGRPS ASC"
                    .SqlOrdAlfa = "ORDER BY grpDenominacao ASC"

                Case 17, 18
                    .Titulo = "Cód. Movimentação eSocial"
                    .Sql = "MOVESOC"

                Case 19
                    .Titulo = "Tipos de Motivos de Movimentação"
                    .Sql = "TPMOTMOV"
            End Select

            .Ativa()
        End With

        ' Runs only after the group list above has closed, so Retorno1 holds that list's result
        ' and limits the horários to that group.
        If HSIS.CustomID = "CST0076" And Index = 12 Then

            With PL1
                .Tipo = CRPLst80.crEnumTipoPickList.DuplaLista
                .Titulo = "Horários"
                .TituloCol1 = "Cód.Horário"
                .TituloCol2 = "Descrição"
                .TituloCol3 = "Cód.Grupo"
                .TituloCol4 = "Descrição"
                .Campo1 = "RH.CodHorario"
                .Campo2 = "RH.Descricao "
                .Campo3 = "RG.CodGrupo"
                .Campo4 = "RG.Descricao"
                strSql = "RGL_HORARIO RH, RGL_GRUPO_HORARIO RG WHERE RH.CodEmpresa = RG.CodEmpresa"
                strSql = strSql & " AND RH.CodGrupo=RG.CodGrupo"
                strSql = strSql & " AND RH.CodEmpresa='" & P_EmpHorar & "' AND (Habilitado = 0 OR Habilitado Is Null)"
                strSql = strSql & " AND RH.CodGrupo='" & .Retorno1 & "'"
                .Sql = strSql
                ' When horário codes are numeric, they are cast to numbers in the form each
                ' BDClasse value uses, so "2" sorts before "10"; text ordering would put "10"
                ' first.
                If CR77Lib.oModObj.CR_f76CodHorarioNumerico() Then
                    If HSIS.BDClasse = 0 Then
                        .SqlOrdCod = "ORDER BY RG.CodGrupo ASC, Val(RH.CodHorario) ASC"
                    ElseIf HSIS.BDClasse = 1 Then
                        .SqlOrdCod = "ORDER BY RG.CodGrupo ASC, TO_NUMBER(RH.CodHorario) ASC"
                    ElseIf HSIS.BDClasse = 2 Or HSIS.BDClasse = 3 Or HSIS.BDClasse = 4 Then
                        .SqlOrdCod = "ORDER BY RG.CodGrupo ASC, Cast(RH.CodHorario as int) ASC"
                    Else
                        .SqlOrdCod = "ORDER BY RG.CodGrupo ASC, RH.CodHorario ASC"
                    End If
                Else
                    .SqlOrdCod = "ORDER BY RG.CodGrupo ASC, RH.CodHorario ASC"
                End If
                .SqlOrdAlfa = "RG.CodGrupo ASC, RH.Descricao ASC"
                ' ExibeHorario is False while groups are shown and True for this second list.
                ExibeHorario = True
                .Ativa()
            End With
        End If

    End Sub

End Class
