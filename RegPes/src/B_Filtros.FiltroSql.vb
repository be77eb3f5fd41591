' Builds one fragment of a SQL WHERE clause as text from the choices on a filter form, for the
' filter kind chosen by pIdxDad. It first finds that kind's entry in pFiltros. When that entry's
' Ordem is 1, the fragment opens with " WHERE " plus general conditions driven by the global
' vFiltros flags and the form's name. Every other piece starts with " AND ", so the fragments form
' valid SQL only when the caller joins them with the Ordem-1 result first. The form's lstDados,
' chkHabilitado, option buttons and date boxes supply the values, and the error handler either
' resumes after the failing statement or returns an empty string.
Imports VBLibrary

Partial Module B_Filtros

    ''' <summary>
    ''' pFrm is late-bound: the code reaches controls such as lstDados, chkHabilitado, mskDataIni
    ''' and optRel by name, so the form must expose the ones the chosen branch touches, or the call
    ''' falls into TrataErro. The control arrays are indexed by the filter's Ordem, not by pIdxDad.
    ''' Case 2 also writes to the form by selecting list items.
    ''' </summary>
    Public Function fMontaFiltroVB(ByRef pFrm As Object, _
                                   ByRef pFiltros() As TEstruturaFiltros, _
                                   ByRef pIdxDad As Short) As String

        ' Any runtime error jumps to TrataErro, which chooses between resuming at the next
        ' statement and returning an empty string.
        On Error GoTo TrataErro

        Dim bResult As Boolean
        Dim sCpoEmp As String
        Dim sCodGrup As String
        Dim iPosVet As Short
        Dim iPos As Short
        Dim oVet() As String
        Dim sCodPessoa As String
        Dim sGrupoRel As Integer
        Dim sRelatorio As Integer
        Dim sIntervalo As Integer
        Dim sCampo As Integer

        Dim sFilEmp As String
        Dim sCampoData As String

        Dim iPFiltro As Short
        Dim sFiltro As String
        Dim sAuxEmp As String
        Dim sAuxFil As String
        Dim sAuxCdFil As String
        Dim iPosItem As Short
        Dim iPosIFiltro As Short
        Dim bExisteFiltro As Boolean
        Dim sCdFil As String
        Dim sCodLotac As String
        Dim sCodCargo As String
        Dim sCodGRPS As String
        Dim sCodCCusto As String
        Dim sEmpAnt As String
        Dim sFilAnt As String
        Dim sLstFil As String
        Dim iPVetFolha As Short
        Dim iMsg As Short

        sFiltro = ""

        'VERIFICA EXISTENCIA DO FILTRO PARA SELECIONAR O ELEMENTO CORRETO DO VETOR
        For iPFiltro = 1 To VB6ArrayMethods.UBound6(pFiltros, 1)
            ' The scan starts at element 1 and takes the first entry whose Dados equals pIdxDad.
            ' Its Ordem becomes iPosIFiltro, which is used both to test for the opening fragment
            ' and as the index into the form's control arrays. With no match, iPosIFiltro stays 0
            ' and bExisteFiltro stays False.
            If pFiltros(iPFiltro).Dados = pIdxDad Then
                iPosIFiltro = pFiltros(iPFiltro).Ordem
                bExisteFiltro = True
                Exit For
            End If
        Next iPFiltro

        'Monta filtro das validações gerais
        If pFiltros(iPosIFiltro).Ordem = 1 Then

            ' Only the filter whose Ordem is 1 opens the clause, so across the caller's sequence
            ' of calls the general conditions below are emitted once. With no matching entry, the
            ' test above reads pFiltros(0).
            sFiltro = " WHERE "
            ' A visible vFiltros(9) switches the query to the FICHAFINANC_HEADER and
            ' FICHAFINANC_DETALHE tables, and the same flag picks column names in many cases
            ' further down.
            If vFiltros(9).Visivel = True Then
                ' Prefixing "0" makes an empty box give Val 0 instead of an error, e.g. "0" & ""
                ' gives 0 and "0" & "123" gives 123. Val stops at the first character that cannot
                ' continue a number, and the result goes into the SQL unquoted.
                sFiltro = sFiltro & "FICHAFINANC_HEADER.fihDataCompet = " & Val("0" & oModObj.GetTextBoxValue(pFrm.mskCompetencia))

                If vFiltros(10).Visivel = False Then
                    ' Reads global parameter 2000 into sCodGrup through its ByRef argument; the
                    ' Boolean result is stored in bResult but not tested.
                    bResult = oFAD.CR_fGetParamGEF(0, "", 0, 2000, sCodGrup)
                    If Val(Trim(sCodGrup)) = 0 Then
                        ' The message does not stop the build: the rubric clause below is still
                        ' appended, holding 0 when the parameter is blank or zero.
                        iPosVet = oErr.CR_Msg(47, 16, "Parâmetro Global 2000")
                    End If
                    ' Only reached when vFiltros(10) is hidden, so the rubric comes from the
                    ' global parameter instead of a list selection made in Case 10.
                    sFiltro = sFiltro & " AND FICHAFINANC_DETALHE.finCodigoRubrica = " & Val(sCodGrup)
                End If
            Else
                'pesquisa somente funcionários
                sFiltro = sFiltro & "MATRICULA_EXTERNA.mteCodPessoa > 0"
                ' Without the payroll tables, the base conditions keep rows with a positive
                ' mteCodPessoa and an mteCandidato of 0.
                sFiltro = sFiltro & " AND MATRICULA_EXTERNA.mteCandidato = 0"
            End If

            'filtro da empresa principal selecionada
            If vFiltros(1).Visivel = False Then
                ' When the company filter itself is hidden, the session company HSIS.CodEmpresa is
                ' imposed, on the payroll header column or on the registration column depending on
                ' vFiltros(9).
                If vFiltros(9).Visivel = True Then
                    sFilEmp = "FICHAFINANC_HEADER.fihCodEmpresa = "
                Else
                    sFilEmp = "MATRICULA_EXTERNA.mteCodEmpresa = "
                End If
                sFiltro = sFiltro & " AND " & sFilEmp & "'" & HSIS.CodEmpresa & "'"
            End If

            'Filtro por descritor no Cargo
            If vFiltros(4).Visivel = True Then
                ' Each descriptor clause is an OR wrapped in parentheses so it cannot bind with
                ' the surrounding ANDs. It keeps rows whose joined company column is NULL as well
                ' as rows whose company equals the EMPRESA_DESCRITOR column.
                sFiltro = sFiltro & " AND "
                sFiltro = sFiltro & "("
                sFiltro = sFiltro & "CES_CARGO.CodEmpresa IS NULL"
                sFiltro = sFiltro & " OR "
                sFiltro = sFiltro & "EMPRESA_DESCRITOR.dcrCodEmpCargo = CES_CARGO.CodEmpresa"
                sFiltro = sFiltro & ")"
            End If

            'Filtro por descritor no Centro de Custo
            If vFiltros(12).Visivel = True Then
                ' Same descriptor pattern for cost centers, switched on by vFiltros(12).
                sFiltro = sFiltro & " AND "
                sFiltro = sFiltro & "("
                sFiltro = sFiltro & "CENTRO_CUSTO.ccuCodEmpresa IS NULL"
                sFiltro = sFiltro & " OR "
                sFiltro = sFiltro & "EMPRESA_DESCRITOR.dcrCodEmpCCusto = CENTRO_CUSTO.ccuCodEmpresa"
                sFiltro = sFiltro & ")"
            End If

            ' Extra conditions depend on the form's Name string, so a form whose name is not
            ' listed here gets only the general conditions above.
            Select Case pFrm.Name

                Case "f77ExpColaboradores", "f77ExpDependentes"

                    'Filtro por descritor na Rgl_Horario
                    sFiltro = sFiltro & " AND "
                    ' Unlike the cargo and cost-center descriptor clauses, this RGL_HORARIO clause
                    ' is added for these two forms with no flag check.
                    sFiltro = sFiltro & "("
                    sFiltro = sFiltro & "RGL_HORARIO.CodEmpresa IS NULL"
                    sFiltro = sFiltro & " OR "
                    sFiltro = sFiltro & "EMPRESA_DESCRITOR.dcrCodEmpHorar = RGL_HORARIO.CodEmpresa"
                    sFiltro = sFiltro & ")"

                    'importacao tempo integrado
                    If oModObj.GetTextBoxValue(pFrm.mskDataIni(0)) <> "" And oModObj.GetTextBoxValue(pFrm.mskDataFim(0)) <> "" Then
                        ' The range is added only when both boxes are filled, both hold valid
                        ' dates and the start is not after the end; otherwise no date condition is
                        ' added and no message is shown.
                        If (VB6Methods.IsDate6(pFrm.mskDataIni(0).FormattedText) And VB6Methods.IsDate6(pFrm.mskDataFim(0).FormattedText)) Then
                            ' Both dates are formatted as fixed-width yyyymmdd strings, so
                            ' comparing the strings orders them as dates: the eight digits compare
                            ' year first, then month, then day.
                            If (VB6Methods.Format6(pFrm.mskDataIni(0).FormattedText, "yyyymmdd", 0, 0) <= VB6Methods.Format6(pFrm.mskDataFim(0).FormattedText, "yyyymmdd", 0, 0)) Then
                                sFiltro = sFiltro & " AND PESSOA_FUNC.pfuDtInicioContrato BETWEEN "
                                sFiltro = sFiltro & oLib.CR_fFormatData(pFrm.mskDataIni(0).FormattedText, HSIS.BDClasse)
                                sFiltro = sFiltro & " AND "
                                sFiltro = sFiltro & oLib.CR_fFormatData(pFrm.mskDataFim(0).FormattedText, HSIS.BDClasse)
                            End If
                        End If
                    End If
                    'relatorio de Baixada
                Case "f77BaixadaRelatorio"
                    ' The first checked optRel option gives sGrupoRel; if none is checked, the
                    ' variable keeps its initial 0 and the first report group is assumed.
                    sRelatorio = pFrm.optRel.Count - 1

                    For iPos = 0 To sRelatorio
                        If pFrm.optRel(iPos).value = True Then
                            sGrupoRel = iPos
                            Exit For
                        End If
                    Next iPos

                    sIntervalo = pFrm.optRelat.Count - 1
                    For iPos = 0 To sIntervalo
                        If pFrm.optRelat(iPos).value = True Then
                            ' Likewise sCampo stays 0 when no optRelat option is checked.
                            sCampo = iPos
                            Exit For
                        End If
                    Next iPos

                    ' sCampo keeps the optRelat choice found above. sIntervalo ends as
                    ' the chosen optInterv index, or keeps optRelat.Count - 1 when no optInterv
                    ' option is set.
                    For iPos = 0 To pFrm.optInterv.Count - 1
                        If pFrm.optInterv(iPos).value = True Then
                            sIntervalo = iPos
                            Exit For
                        End If
                    Next iPos

                    'INTERVALO DE DATAS
                    'RELATORIO DE BAIXADA
                    Select Case sGrupoRel
                        'SINTÉTICO
                        Case 0
                            'BAIXADA COM DIREITO DE PARTICIPAÇÃO (LISTA GERAL OU AUTORIZADAS)
                            'PRESTAÇÃO DE CONTAS
                            If sCampo <> 2 Then
                                ' Status is compared with the option index itself, e.g. the second
                                ' optRelat option gives "Status = 1"; any other index adds no
                                ' status condition.
                                If sCampo = 0 Or sCampo = 1 Then
                                    sFiltro = sFiltro & " AND BXD_BAIXADA_DET.Status = " & sCampo & " "
                                End If
                            End If
                            'ESTATISCAS DE CONCESSÕES
                        Case 1
                            Select Case sCampo
                                Case 2, 0
                                    ' For group 1, optRelat choices 0 and 2 add a date range and
                                    ' other choices add nothing. These forms use single mskDataIni
                                    ' and mskDataFim controls rather than the index-0 elements
                                    ' used by the other forms.
                                    If oModObj.GetTextBoxValue(pFrm.mskDataIni) <> "" And oModObj.GetTextBoxValue(pFrm.mskDataFim) <> "" Then
                                        If (VB6Methods.IsDate6(pFrm.mskDataIni.FormattedText) And VB6Methods.IsDate6(pFrm.mskDataFim.FormattedText)) Then
                                            ' Here the start must not be after the end, so
                                            ' equal dates select that single day.
                                            If (VB6Methods.Format6(pFrm.mskDataIni.FormattedText, "yyyymmdd", 0, 0) <= VB6Methods.Format6(pFrm.mskDataFim.FormattedText, "yyyymmdd", 0, 0)) Then
                                                Select Case sIntervalo
                                                    Case 0
                                                        sCampoData = "BXD_BAIXADA_DET.DtCadastro"
                                                    Case 1
                                                        sCampoData = "BXD_BAIXADA_DET.DtViagem"
                                                    Case 2
                                                        sCampoData = "BXD_BAIXADA_DET.DtRetorno"
                                                End Select
                                                sFiltro = sFiltro & " AND " & sCampoData & " BETWEEN "
                                                sFiltro = sFiltro & oLib.CR_fFormatData(pFrm.mskDataIni.FormattedText, HSIS.BDClasse)
                                                sFiltro = sFiltro & " AND "
                                                sFiltro = sFiltro & oLib.CR_fFormatData(pFrm.mskDataFim.FormattedText, HSIS.BDClasse)
                                            End If
                                        End If
                                    End If
                            End Select
                            'ANALITICO
                        Case 2
                            ' The analytic group uses only the start date, as a lower bound on
                            ' InicDireito; the end box is not read.
                            If oModObj.GetTextBoxValue(pFrm.mskDataIni) <> "" And VB6Methods.IsDate6(pFrm.mskDataIni.FormattedText) Then
                                sFiltro = sFiltro & " AND BXD_BAIXADA_DET.InicDireito >= " & oLib.CR_fFormatData(pFrm.mskDataIni.FormattedText, HSIS.BDClasse)
                            End If
                    End Select
                Case "f77RelSalMat"

                    ' The text literal '04' is compared with hafTipoAfastamento, so this form
                    ' selects only that one leave type.
                    sFiltro = sFiltro & " AND HIST_AFASTAMENTO.hafTipoAfastamento = '04'"

                    'intervalo de datas
                    If oModObj.GetTextBoxValue(pFrm.mskDataIni(0)) <> "" And oModObj.GetTextBoxValue(pFrm.mskDataFim(0)) <> "" Then
                        If (VB6Methods.IsDate6(pFrm.mskDataIni(0).FormattedText) And VB6Methods.IsDate6(pFrm.mskDataFim(0).FormattedText)) Then
                            If (VB6Methods.Format6(pFrm.mskDataIni(0).FormattedText, "yyyymmdd", 0, 0) <= VB6Methods.Format6(pFrm.mskDataFim(0).FormattedText, "yyyymmdd", 0, 0)) Then
                                sFiltro = sFiltro & " AND HIST_AFASTAMENTO.hafDataInicioAfast BETWEEN "
                                sFiltro = sFiltro & oLib.CR_fFormatData(pFrm.mskDataIni(0).FormattedText, HSIS.BDClasse)
                                sFiltro = sFiltro & " AND "
                                sFiltro = sFiltro & oLib.CR_fFormatData(pFrm.mskDataFim(0).FormattedText, HSIS.BDClasse)
                            End If
                        End If
                    End If
            End Select
        End If

        'valida se exixte o filtro
        If bExisteFiltro = False Then
            ' Without a matching pFiltros entry, the function leaves before assigning
            ' fMontaFiltroVB. The caller then gets the default String result rather than the
            ' general conditions built above.
            Exit Function
        End If

        ' Each case appends to whatever the opening part left in sFiltro. In most cases a list
        ' with none or every item selected adds no condition, since both mean no restriction.
        Select Case pIdxDad

            Case 1 'Empresas

                'verifica se existe empresa filial nesse filtro de empresa
                If vFiltros(9).Visivel = True Then
                    ' With the payroll tables in use, the company list is not applied here.
                    Exit Select
                End If

                'Obtém o índice do Extrator de Dados titular de Filial
                For iPFiltro = 1 To VB6ArrayMethods.UBound6(pFiltros, 1)
                    ' Finds the Ordem of the branch filter (Dados = 2) so its list box can be
                    ' read; if that filter is absent, iPosItem stays 0.
                    If pFiltros(iPFiltro).Dados = 2 Then
                        iPosItem = pFiltros(iPFiltro).Ordem
                        Exit For
                    End If
                Next iPFiltro

                ' The company IN list is added only when the branch filter is hidden or its list
                ' has none or all items selected. A partial branch selection is left to Case 2,
                ' whose groups already name each company. VB Or evaluates every operand, so
                ' lstDados(iPosItem) is read even when vFiltros(2) is hidden.
                If vFiltros(2).Visivel = False Or pFrm.lstDados(iPosItem).SelCount = 0 Or pFrm.lstDados(iPosItem).SelCount = pFrm.lstDados(iPosItem).ListCount Then

                    ' A partial selection lists only the checked items. Otherwise every item in
                    ' the list is written out, so "all" is made explicit here rather than omitted
                    ' as in the later cases.
                    If pFrm.lstDados(iPosIFiltro).SelCount > 0 And pFrm.lstDados(iPosIFiltro).SelCount <> pFrm.lstDados(iPosIFiltro).ListCount Then
                        sFiltro = sFiltro & " AND MATRICULA_EXTERNA.mteCodEmpresa IN "
                        sFiltro = sFiltro & "("
                        For iPos = 0 To (pFrm.lstDados(iPosIFiltro).ListCount - 1)
                            If pFrm.lstDados(iPosIFiltro).Selected(iPos) = True Then
                                ' List text is split on "-" and the trimmed first part is the
                                ' code, with single quotes doubled for SQL, e.g. "001 - Main"
                                ' gives "'001',".
                                oVet = VB6Methods.Split6(Trim(pFrm.lstDados(iPosIFiltro).List(iPos)), "-", -1, CompareMethod.Binary)
                                sFiltro = sFiltro & "'" & Replace(Trim(oVet(0)), "'", "''") & "',"
                            End If
                        Next iPos
                        ' Left drops the last character, the trailing comma, and ")" closes the
                        ' list, e.g. "('001','002'," becomes "('001','002')".
                        sFiltro = Left(sFiltro, VB6Methods.Len6(sFiltro) - 1) & ")"
                    Else
                        'se não existe nenhum item marcado então marcar todos
                        sFiltro = sFiltro & " AND MATRICULA_EXTERNA.mteCodEmpresa IN "
                        sFiltro = sFiltro & "("
                        For iPos = 0 To (pFrm.lstDados(iPosIFiltro).ListCount - 1)
                            oVet = VB6Methods.Split6(Trim(pFrm.lstDados(iPosIFiltro).List(iPos)), "-", -1, CompareMethod.Binary)
                            sFiltro = sFiltro & "'" & Replace(Trim(oVet(0)), "'", "''") & "',"
                        Next iPos
                        sFiltro = Left(sFiltro, VB6Methods.Len6(sFiltro) - 1) & ")"
                    End If
                End If

            Case 2 'FILIAL

                ' These hold the previous selected item's company and branch while the list is
                ' walked, and sLstFil gathers the branch numbers of the current company.
                sEmpAnt = ""
                sFilAnt = ""
                sAuxEmp = ""
                sAuxCdFil = ""
                sLstFil = ""

                'loop para marcar todos
                If pFrm.lstDados(iPosIFiltro).SelCount = 0 Then
                    'percorre nas filiais e marca todos
                    For iPos = 0 To (pFrm.lstDados(iPosIFiltro).ListCount - 1)
                        ' Selecting every item changes the form itself, so the user sees all
                        ' branches checked after the call, and the block below then lists them
                        ' all.
                        pFrm.lstDados(iPosIFiltro).Selected(iPos) = True
                    Next iPos
                End If

                ' After the loop above, this holds whenever the list has items; an empty list adds
                ' nothing.
                If pFrm.lstDados(iPosIFiltro).SelCount > 0 Then

                    sCpoEmp = "FILIAL.filCodEmpresa = "
                    sCdFil = "FILIAL.filNroFilial IN ("
                    sFiltro = sFiltro & " AND "
                    sFiltro = sFiltro & "("

                    For iPos = 0 To (pFrm.lstDados(iPosIFiltro).ListCount - 1)

                        If pFrm.lstDados(iPosIFiltro).Selected(iPos) = True Then

                            ' Items are read as "company - branch"; oVet(1) must exist, or the
                            ' index raises an error handled by TrataErro.
                            oVet = VB6Methods.Split6(Trim(pFrm.lstDados(iPosIFiltro).List(iPos)), "-", -1, CompareMethod.Binary)

                            sAuxEmp = "'" & Replace(Trim(oVet(0)), "'", "''") & "'"
                            ' Val turns the branch part into a number and the assignment stores it
                            ' as text, e.g. " 01 " becomes "1", so it enters the IN list unquoted.
                            sAuxCdFil = Val(Trim(oVet(1)))

                            'OS CONDICIONAIS PRINCIPAIS DE NÃO MONTAR AS CLÁUSULAS COM AS MESMAS INFORMAÇÕES
                            If sEmpAnt.Trim <> "" And sAuxEmp <> sEmpAnt Then

                                If sLstFil.Trim <> "" Then
                                    ' Removes the trailing comma from the branch list.
                                    sLstFil = sLstFil.Substring(0, (sLstFil.Length - 1))
                                End If

                                sFiltro = sFiltro & "(" & sCpoEmp & sEmpAnt & " AND " & sCdFil & sLstFil & ")) OR "
                                sLstFil = ""
                            End If

                            ' An item equal to the previous one in both company and branch is not
                            ' added twice; a branch repeated further apart is added again.
                            If sAuxEmp <> sEmpAnt Or sAuxCdFil <> sFilAnt Then
                                sLstFil = sLstFil & sAuxCdFil & ","
                            End If

                            sEmpAnt = sAuxEmp
                            sFilAnt = sAuxCdFil

                        End If
                    Next iPos

                    ' Flushes the last company's group, using sAuxEmp from the final selected
                    ' item. For items "001-1", "001-2", "002-5", the loop emits
                    ' "(FILIAL.filCodEmpresa = '001' AND FILIAL.filNroFilial IN (1,2)) OR ", and
                    ' this flush adds the same shape for '002' with IN (5).
                    If sLstFil.Trim <> "" Then

                        If sLstFil.Trim <> "" Then
                            sLstFil = sLstFil.Substring(0, (sLstFil.Length - 1))
                        End If

                        sFiltro = sFiltro & "(" & sCpoEmp & sAuxEmp & " AND " & sCdFil & sLstFil & ")) OR "
                        sLstFil = ""
                    End If

                    ' Cutting four characters removes the final " OR ", and ")" closes the
                    ' parenthesis opened before the loop.
                    sFiltro = Left(sFiltro, VB6Methods.Len6(sFiltro) - 4) & ")"

                End If

            Case 3 'LOTAÇÃO

                ' A partial selection is required; none or all selected adds no lotação list
                ' condition.
                If pFrm.lstDados(iPosIFiltro).SelCount > 0 And pFrm.lstDados(iPosIFiltro).SelCount <> pFrm.lstDados(iPosIFiltro).ListCount Then

                    sCpoEmp = "LOTACAO.lotCodEmpresa = "
                    sCodLotac = "LOTACAO.lotCodlotacao = "
                    sFiltro = sFiltro & " AND "
                    sFiltro = sFiltro & "("

                    'se não for "TODAS"
                    If P_EmpLotac <> "000" Then

                        For iPos = 0 To (pFrm.lstDados(iPosIFiltro).ListCount - 1)

                            If pFrm.lstDados(iPosIFiltro).Selected(iPos) = True Then

                                oVet = VB6Methods.Split6(Trim(pFrm.lstDados(iPosIFiltro).List(iPos)), "-", -1, CompareMethod.Binary)

                                sAuxEmp = "'" & Replace(Trim(oVet(0)), "'", "''") & "'"
                                sAuxFil = "'" & Replace(Trim(oVet(1)), "'", "''") & "'"

                                ' Each selected item becomes its own parenthesised
                                ' company-and-code pair followed by OR, rather than an entry in an
                                ' IN list.
                                sFiltro = sFiltro & "(" & sCpoEmp & sAuxEmp & " AND " & sCodLotac & sAuxFil & ") OR "
                            End If
                        Next iPos

                    Else

                        sAuxEmp = "'" & P_EmpLotac & "'"
                        'a empresa é 000 - todas
                        For iPos = 0 To (pFrm.lstDados(iPosIFiltro).ListCount - 1)

                            If pFrm.lstDados(iPosIFiltro).Selected(iPos) = True Then
                                oVet = VB6Methods.Split6(Trim(pFrm.lstDados(iPosIFiltro).List(iPos)), "-", -1, CompareMethod.Binary)
                                sAuxFil = "'" & Replace(Trim(oVet(0)), "'", "''") & "'"
                                sFiltro = sFiltro & "(" & sCpoEmp & sAuxEmp & " AND " & sCodLotac & sAuxFil & ") OR "
                            End If
                        Next iPos
                    End If
                    ' Removes the trailing " OR " (four characters) and closes the group.
                    sFiltro = Left(sFiltro, VB6Methods.Len6(sFiltro) - 4) & ")"
                End If

                ' With vFiltros(3).Habilitado set and this filter's check box cleared (value 0),
                ' only rows whose lotHabilitado is NULL or 0 are kept. This applies even when no
                ' list condition was added.
                If vFiltros(3).Habilitado = True And pFrm.chkHabilitado(iPosIFiltro).value = 0 Then
                    sFiltro = sFiltro & " AND "
                    sFiltro = sFiltro & "("
                    sFiltro = sFiltro & "LOTACAO.lotHabilitado IS NULL"
                    sFiltro = sFiltro & " OR "
                    sFiltro = sFiltro & "LOTACAO.lotHabilitado = 0"
                    sFiltro = sFiltro & ")"
                End If

            Case 4 'Cargo

                If pFrm.lstDados(iPosIFiltro).SelCount > 0 And pFrm.lstDados(iPosIFiltro).SelCount <> pFrm.lstDados(iPosIFiltro).ListCount Then

                    sCpoEmp = "CES_CARGO.CodEmpresa = "
                    sCodCargo = "CES_CARGO.Codcargo = "
                    sFiltro = sFiltro & " AND "
                    sFiltro = sFiltro & "("

                    ' Same item-format switch as Lotação, driven by P_EmpCargo.
                    If P_EmpCargo <> "000" Then

                        For iPos = 0 To (pFrm.lstDados(iPosIFiltro).ListCount - 1)

                            If pFrm.lstDados(iPosIFiltro).Selected(iPos) = True Then

                                oVet = VB6Methods.Split6(Trim(pFrm.lstDados(iPosIFiltro).List(iPos)), "-", -1, CompareMethod.Binary)

                                sAuxEmp = "'" & Replace(Trim(oVet(0)), "'", "''") & "'"
                                sAuxFil = "'" & Replace(Trim(oVet(1)), "'", "''") & "'"

                                sFiltro = sFiltro & "(" & sCpoEmp & sAuxEmp & " AND " & sCodCargo & sAuxFil & ") OR "
                            End If
                        Next iPos

                    Else

                        sAuxEmp = "'" & P_EmpCargo & "'"
                        'a empresa é 000 - todas
                        For iPos = 0 To (pFrm.lstDados(iPosIFiltro).ListCount - 1)

                            If pFrm.lstDados(iPosIFiltro).Selected(iPos) = True Then
                                oVet = VB6Methods.Split6(Trim(pFrm.lstDados(iPosIFiltro).List(iPos)), "-", -1, CompareMethod.Binary)
                                sAuxFil = "'" & Replace(Trim(oVet(0)), "'", "''") & "'"
                                sFiltro = sFiltro & "(" & sCpoEmp & sAuxEmp & " AND " & sCodCargo & sAuxFil & ") OR "
                            End If
                        Next iPos
                    End If
                    sFiltro = Left(sFiltro, VB6Methods.Len6(sFiltro) - 4) & ")"
                End If

                ' Same rule as Lotação for CES_CARGO.Habilitado, controlled by vFiltros(4) and
                ' this filter's chkHabilitado element.
                If vFiltros(4).Habilitado = True And pFrm.chkHabilitado(iPosIFiltro).value = 0 Then
                    sFiltro = sFiltro & " AND "
                    sFiltro = sFiltro & "("
                    sFiltro = sFiltro & "CES_CARGO.Habilitado IS NULL"
                    sFiltro = sFiltro & " OR "
                    sFiltro = sFiltro & "CES_CARGO.Habilitado = 0"
                    sFiltro = sFiltro & ")"
                End If

            Case 5 'grupo

                If pFrm.lstDados(iPosIFiltro).SelCount > 0 And (pFrm.lstDados(iPosIFiltro).SelCount <> pFrm.lstDados(iPosIFiltro).ListCount) Then

                    ' The company and group columns come either from the payroll header or from
                    ' the registration and person tables, following vFiltros(9).
                    If vFiltros(9).Visivel = True Then
                        sCpoEmp = "FICHAFINANC_HEADER.fihCodEmpresa = "
                        sCodGRPS = "FICHAFINANC_HEADER.fihCodGRPS = "
                    Else
                        sCpoEmp = "MATRICULA_EXTERNA.mteCodEmpresa = "
                        sCodGRPS = "PESSOA_FUNC.pfuCodGRPS = "
                    End If

                    sFiltro = sFiltro & " AND "
                    sFiltro = sFiltro & "("

                    For iPos = 0 To (pFrm.lstDados(iPosIFiltro).ListCount - 1)

                        If pFrm.lstDados(iPosIFiltro).Selected(iPos) = True Then

                            oVet = VB6Methods.Split6(Trim(pFrm.lstDados(iPosIFiltro).List(iPos)), "-", -1, CompareMethod.Binary)

                            sAuxEmp = "'" & Replace(Trim(oVet(0)), "'", "''") & "'"
                            ' The group code is numeric and unquoted: Val skips blanks and stops
                            ' at the first non-digit, e.g. " 12 " gives 12, and text with no
                            ' leading number gives 0.
                            sAuxFil = Val(oVet(1))

                            sFiltro = sFiltro & "(" & sCpoEmp & sAuxEmp & " AND " & sCodGRPS & sAuxFil & ") OR "
                        End If
                    Next iPos

                    sFiltro = Left(sFiltro, VB6Methods.Len6(sFiltro) - 4) & ")"

                End If

                ' vFiltros(5) and the cleared check box limit GPRS rows to grpHabilitado NULL or
                ' 0.
                If vFiltros(5).Habilitado = True And pFrm.chkHabilitado(iPosIFiltro).value = 0 Then
                    sFiltro = sFiltro & " AND "
                    sFiltro = sFiltro & "("
                    sFiltro = sFiltro & "GPRS.grpHabilitado IS NULL"
                    sFiltro = sFiltro & " OR "
                    sFiltro = sFiltro & "GPRS.grpHabilitado = 0"
                    sFiltro = sFiltro & ")"
                End If

            Case 6 'Tipo Pessoa

                If pFrm.lstDados(iPosIFiltro).SelCount > 0 And pFrm.lstDados(iPosIFiltro).SelCount <> pFrm.lstDados(iPosIFiltro).ListCount Then

                    If vFiltros(9).Visivel = True Then
                        sCpoEmp = "FICHAFINANC_HEADER.fihTipoPessoa"
                    Else
                        sCpoEmp = "PESSOA_PESS.pesTipoPessoa"
                    End If

                    sFiltro = sFiltro & " AND " & sCpoEmp & " IN "
                    sFiltro = sFiltro & "("

                    For iPos = 0 To (pFrm.lstDados(iPosIFiltro).ListCount - 1)

                        If pFrm.lstDados(iPosIFiltro).Selected(iPos) = True Then

                            oVet = VB6Methods.Split6(Trim(pFrm.lstDados(iPosIFiltro).List(iPos)), "-", -1, CompareMethod.Binary)
                            sFiltro = sFiltro & "'" & Replace(Trim(oVet(0)), "'", "''") & "',"
                        End If
                    Next iPos
                    sFiltro = Left(sFiltro, VB6Methods.Len6(sFiltro) - 1) & ")"
                End If

            Case 7 'Situação do Funcionário

                ' The employee status filter is applied only when the payroll tables are not in
                ' use.
                If vFiltros(9).Visivel = False Then

                    If pFrm.lstDados(iPosIFiltro).SelCount > 0 And pFrm.lstDados(iPosIFiltro).SelCount <> pFrm.lstDados(iPosIFiltro).ListCount Then

                        sFiltro = sFiltro & " AND MATRICULA_EXTERNA.mteUltSituacao IN "
                        sFiltro = sFiltro & "("

                        For iPos = 0 To (pFrm.lstDados(iPosIFiltro).ListCount - 1)

                            If pFrm.lstDados(iPosIFiltro).Selected(iPos) = True Then

                                oVet = VB6Methods.Split6(Trim(pFrm.lstDados(iPosIFiltro).List(iPos)), "-", -1, CompareMethod.Binary)

                                ' Codes pass through Val and are quoted again, so "03" becomes
                                ' '3'. Selecting code 1 also adds a single space, so blank
                                ' statuses match together with '1', e.g. "1 - X" gives "' ','1',".
                                If Val(oVet(0)) = 1 Then
                                    sFiltro = sFiltro & "' ',"
                                    sFiltro = sFiltro & "'" & Val(oVet(0)) & "',"
                                Else
                                    sFiltro = sFiltro & "'" & Val(oVet(0)) & "',"
                                End If
                            End If
                        Next iPos
                        sFiltro = Left(sFiltro, VB6Methods.Len6(sFiltro) - 1) & ")"
                    End If

                End If

            Case 8 'Banco pagamento

                If pFrm.lstDados(iPosIFiltro).SelCount > 0 And pFrm.lstDados(iPosIFiltro).SelCount <> pFrm.lstDados(iPosIFiltro).ListCount Then

                    sFiltro = sFiltro & " AND PESSOA_FUNC.pfuCodBancoPgto IN "
                    sFiltro = sFiltro & "("
                    For iPos = 0 To (pFrm.lstDados(iPosIFiltro).ListCount - 1)
                        If pFrm.lstDados(iPosIFiltro).Selected(iPos) = True Then
                            oVet = VB6Methods.Split6(Trim(pFrm.lstDados(iPosIFiltro).List(iPos)), "-", -1, CompareMethod.Binary)
                            sFiltro = sFiltro & "'" & Replace(Trim(oVet(0)), "'", "''") & "',"
                        End If
                    Next iPos
                    sFiltro = Left(sFiltro, VB6Methods.Len6(sFiltro) - 1) & ")"
                End If

                ' Same rule as Lotação for BANCO_AGENCIA.bcoHabilitado, controlled by vFiltros(8).
                If vFiltros(8).Habilitado = True And pFrm.chkHabilitado(iPosIFiltro).value = 0 Then
                    sFiltro = sFiltro & " AND "
                    sFiltro = sFiltro & "("
                    sFiltro = sFiltro & "BANCO_AGENCIA.bcoHabilitado IS NULL"
                    sFiltro = sFiltro & " OR "
                    sFiltro = sFiltro & "BANCO_AGENCIA.bcoHabilitado = 0"
                    sFiltro = sFiltro & ")"
                End If

            Case 9 'Competências

                ' This case ignores the list box and takes its conditions from vFolha. The loop
                ' runs from 1 to vFolha's upper bound whatever count fQtdVetorFolha returns, so
                ' element 0 is never used.
                If fQtdVetorFolha() > 0 Then
                    'Verifica a quantidade de itens que existe no vetor
                    sFiltro = sFiltro & " AND "
                    sFiltro = sFiltro & "("

                    For iPVetFolha = 1 To VB6ArrayMethods.UBound6(vFolha, 1)

                        With vFolha(iPVetFolha)

                            ' Each vFolha entry becomes one parenthesised group of company,
                            ' secondary sheet type and CaracFolha. Entries whose TipoFolha is not
                            ' 2 also fix the validity start and end, while TipoFolha 2 matches any
                            ' validity dates.
                            If .TipoFolha <> 2 Then
                                sFiltro = sFiltro & "("
                                sFiltro = sFiltro & "FICHAFINANC_HEADER.fihCodEmpresa = " & "'" & .CodEmpresa & "'"
                                sFiltro = sFiltro & " AND "
                                sFiltro = sFiltro & "FICHAFINANC_HEADER.fihTipoFolhaSecund = " & "'" & .TipoFolhaSecund & "'"
                                sFiltro = sFiltro & " AND "
                                sFiltro = sFiltro & "FICHAFINANC_HEADER.fihDtInicVigencia = " & oLib.CR_FormatData(.DtInicVigencia, HSIS.BDClasse)
                                sFiltro = sFiltro & " AND "
                                sFiltro = sFiltro & "FICHAFINANC_HEADER.fihDtFimVigencia = " & oLib.CR_FormatData(.DtFimVigencia, HSIS.BDClasse)
                                sFiltro = sFiltro & " AND "
                                sFiltro = sFiltro & "FICHAFINANC_HEADER.fihCaracFolha = " & .CaracFolha
                                sFiltro = sFiltro & ")"
                            Else
                                sFiltro = sFiltro & "("
                                sFiltro = sFiltro & "FICHAFINANC_HEADER.fihCodEmpresa = " & "'" & .CodEmpresa & "'"
                                sFiltro = sFiltro & " AND "
                                sFiltro = sFiltro & "FICHAFINANC_HEADER.fihTipoFolhaSecund = " & "'" & .TipoFolhaSecund & "'"
                                sFiltro = sFiltro & " AND "
                                sFiltro = sFiltro & "FICHAFINANC_HEADER.fihCaracFolha = " & .CaracFolha
                                sFiltro = sFiltro & ")"
                            End If

                            ' Every group is followed by " OR ", and the Left call after the loop
                            ' cuts the last one and closes the parenthesis.
                            sFiltro = sFiltro & " OR "
                        End With
                    Next iPVetFolha

                    sFiltro = Left(sFiltro, VB6Methods.Len6(sFiltro) - 4) & ")"
                End If

            Case 10 'Grupo/Subgrupo e Rubricas

                ' vFiltros(10).Grupo chooses between two modes. In group mode, the typed group
                ' code is always added, an empty txtCodGrupo(1) giving 0, and subgroups narrow it
                ' only on a partial selection. Otherwise rubric codes are listed directly.
                If vFiltros(10).Grupo = True Then

                    'Acessa a table passando o código do grupo digitado
                    sFiltro = sFiltro & " AND GRUPAMENTO_RUBRICA.grrCodGrupo = " & Val("" & pFrm.txtCodGrupo(1).Text)

                    If pFrm.lstDados(iPosIFiltro).SelCount > 0 And pFrm.lstDados(iPosIFiltro).SelCount <> pFrm.lstDados(iPosIFiltro).ListCount Then

                        sFiltro = sFiltro & " AND GRUPAMENTO_RUBRICA.grrCodSubGrupo IN "
                        sFiltro = sFiltro & "("

                        'Obtém o sub-grupo de rubricas
                        For iPos = 0 To (pFrm.lstDados(iPosIFiltro).ListCount - 1)
                            If pFrm.lstDados(iPosIFiltro).Selected(iPos) = True Then
                                ' Subgroup codes come from each item's ItemData rather than its
                                ' text and are listed unquoted.
                                sFiltro = sFiltro & Val(pFrm.lstDados(iPosIFiltro).ItemData(iPos)) & ","
                            End If
                        Next iPos

                        sFiltro = Left(sFiltro, VB6Methods.Len6(sFiltro) - 1) & ")"
                    End If

                Else

                    If pFrm.lstDados(iPosIFiltro).SelCount > 0 And (pFrm.lstDados(iPosIFiltro).SelCount <> pFrm.lstDados(iPosIFiltro).ListCount) Then

                        sFiltro = sFiltro & " AND FICHAFINANC_DETALHE.finCodigoRubrica IN "
                        sFiltro = sFiltro & "("

                        'Obtém o grupo de rubricas
                        For iPos = 0 To (pFrm.lstDados(iPosIFiltro).ListCount - 1)
                            If pFrm.lstDados(iPosIFiltro).Selected(iPos) = True Then
                                ' Rubric codes likewise come from ItemData, unquoted.
                                sFiltro = sFiltro & Val(pFrm.lstDados(iPosIFiltro).ItemData(iPos)) & ","
                            End If
                        Next iPos

                        sFiltro = Left(sFiltro, VB6Methods.Len6(sFiltro) - 1) & ")"
                    End If

                End If

            Case 11 'Matrículas

                If pFrm.lstDados(iPosIFiltro).SelCount > 0 And (pFrm.lstDados(iPosIFiltro).SelCount <> pFrm.lstDados(iPosIFiltro).ListCount) Then

                    If vFiltros(9).Visivel = True Then
                        sCodPessoa = "FICHAFINANC_HEADER.fihCodPessoa"
                    Else
                        sCodPessoa = "MATRICULA_EXTERNA.mteCodPessoa"
                    End If

                    sFiltro = sFiltro & " AND " & sCodPessoa & " IN "
                    sFiltro = sFiltro & "("

                    For iPos = 0 To (pFrm.lstDados(iPosIFiltro).ListCount - 1)

                        If pFrm.lstDados(iPosIFiltro).Selected(iPos) = True Then
                            ' Person codes are taken from ItemData, so the list text plays no part
                            ' in this condition.
                            sFiltro = sFiltro & Val(pFrm.lstDados(iPosIFiltro).ItemData(iPos)) & ","
                        End If

                    Next iPos
                    sFiltro = Left(sFiltro, VB6Methods.Len6(sFiltro) - 1) & ")"

                End If

                ' When vFiltros(11).Habilitado is set and the box is cleared, rows with
                ' mteUltSituacao '3' are excluded. This uses MATRICULA_EXTERNA even when
                ' vFiltros(9) is visible.
                If vFiltros(11).Habilitado = True And pFrm.chkHabilitado(iPosIFiltro).value = 0 Then
                    sFiltro = sFiltro & " AND MATRICULA_EXTERNA.mteUltSituacao <> '3'"
                End If

            Case 12 'Centro de Custo

                If pFrm.lstDados(iPosIFiltro).SelCount > 0 And pFrm.lstDados(iPosIFiltro).SelCount <> pFrm.lstDados(iPosIFiltro).ListCount Then

                    sCpoEmp = "CENTRO_CUSTO.ccuCodEmpresa = "
                    sCodCCusto = "CENTRO_CUSTO.ccuCodCentroCusto = "
                    sFiltro = sFiltro & " AND "
                    sFiltro = sFiltro & "("

                    ' Same item-format switch as Lotação, driven by P_EmpCCusto.
                    If P_EmpCCusto <> "000" Then

                        For iPos = 0 To (pFrm.lstDados(iPosIFiltro).ListCount - 1)

                            If pFrm.lstDados(iPosIFiltro).Selected(iPos) = True Then
                                oVet = VB6Methods.Split6(Trim(pFrm.lstDados(iPosIFiltro).List(iPos)), "-", -1, CompareMethod.Binary)

                                sAuxEmp = "'" & Replace(Trim(oVet(0)), "'", "''") & "'"
                                sAuxFil = "'" & Replace(Trim(oVet(1)), "'", "''") & "'"

                                sFiltro = sFiltro & "(" & sCpoEmp & sAuxEmp & " AND " & sCodCCusto & sAuxFil & ") OR "
                            End If
                        Next iPos
                    Else

                        sAuxEmp = "'" & P_EmpCCusto & "'"

                        'a empresa é 000 - todas
                        For iPos = 0 To (pFrm.lstDados(iPosIFiltro).ListCount - 1)

                            If pFrm.lstDados(iPosIFiltro).Selected(iPos) = True Then
                                oVet = VB6Methods.Split6(Trim(pFrm.lstDados(iPosIFiltro).List(iPos)), "-", -1, CompareMethod.Binary)

                                sAuxFil = "'" & Replace(Trim(oVet(0)), "'", "''") & "'"
                                sFiltro = sFiltro & "(" & sCpoEmp & sAuxEmp & " AND " & sCodCCusto & sAuxFil & ") OR "
                            End If
                        Next iPos
                    End If

                    sFiltro = Left(sFiltro, VB6Methods.Len6(sFiltro) - 4) & ")"
                End If

                ' Same rule as Lotação for CENTRO_CUSTO.ccuHabilitado, controlled by vFiltros(12).
                If vFiltros(12).Habilitado = True And pFrm.chkHabilitado(iPosIFiltro).value = 0 Then
                    sFiltro = sFiltro & " AND "
                    sFiltro = sFiltro & "("
                    sFiltro = sFiltro & "CENTRO_CUSTO.ccuHabilitado IS NULL"
                    sFiltro = sFiltro & " OR "
                    sFiltro = sFiltro & "CENTRO_CUSTO.ccuHabilitado = 0"
                    sFiltro = sFiltro & ")"
                End If

            Case 13 'Recebimento

                If pFrm.lstDados(iPosIFiltro).SelCount > 0 And pFrm.lstDados(iPosIFiltro).SelCount <> pFrm.lstDados(iPosIFiltro).ListCount Then

                    ' Cases 13 to 15 share one shape: the column comes from FICHAFINANC_HEADER or
                    ' PESSOA_FUNC according to vFiltros(9), and the trimmed first part of each
                    ' selected item is quoted into an IN list.
                    If vFiltros(9).Visivel = True Then
                        sCpoEmp = "FICHAFINANC_HEADER.fihCodRecebimento"
                    Else
                        sCpoEmp = "PESSOA_FUNC.pfuCodRecebimento"
                    End If

                    sFiltro = sFiltro & " AND " & sCpoEmp & " IN "
                    sFiltro = sFiltro & "("

                    For iPos = 0 To (pFrm.lstDados(iPosIFiltro).ListCount - 1)

                        If pFrm.lstDados(iPosIFiltro).Selected(iPos) = True Then

                            oVet = VB6Methods.Split6(Trim(pFrm.lstDados(iPosIFiltro).List(iPos)), "-", -1, CompareMethod.Binary)
                            sFiltro = sFiltro & "'" & Replace(Trim(oVet(0)), "'", "''") & "',"
                        End If
                    Next iPos
                    sFiltro = Left(sFiltro, VB6Methods.Len6(sFiltro) - 1) & ")"
                End If

            Case 14 'Mão-de-obra

                If pFrm.lstDados(iPosIFiltro).SelCount > 0 And pFrm.lstDados(iPosIFiltro).SelCount <> pFrm.lstDados(iPosIFiltro).ListCount Then

                    If vFiltros(9).Visivel = True Then
                        sCpoEmp = "FICHAFINANC_HEADER.fihCodMaoObra"
                    Else
                        sCpoEmp = "PESSOA_FUNC.pfuCodMaoObra"
                    End If

                    sFiltro = sFiltro & " AND " & sCpoEmp & " IN "
                    sFiltro = sFiltro & "("

                    For iPos = 0 To (pFrm.lstDados(iPosIFiltro).ListCount - 1)

                        If pFrm.lstDados(iPosIFiltro).Selected(iPos) = True Then
                            oVet = VB6Methods.Split6(Trim(pFrm.lstDados(iPosIFiltro).List(iPos)), "-", -1, CompareMethod.Binary)
                            sFiltro = sFiltro & "'" & Replace(Trim(oVet(0)), "'", "''") & "',"
                        End If
                    Next iPos
                    sFiltro = Left(sFiltro, VB6Methods.Len6(sFiltro) - 1) & ")"
                End If

            Case 15 'Time

                If pFrm.lstDados(iPosIFiltro).SelCount > 0 And pFrm.lstDados(iPosIFiltro).SelCount <> pFrm.lstDados(iPosIFiltro).ListCount Then

                    If vFiltros(9).Visivel = True Then
                        sCpoEmp = "FICHAFINANC_HEADER.fihCodTime"
                    Else
                        sCpoEmp = "PESSOA_FUNC.pfuCodTime"
                    End If

                    sFiltro = sFiltro & " AND " & sCpoEmp & " IN "
                    sFiltro = sFiltro & "("

                    For iPos = 0 To (pFrm.lstDados(iPosIFiltro).ListCount - 1)

                        If pFrm.lstDados(iPosIFiltro).Selected(iPos) = True Then
                            oVet = VB6Methods.Split6(Trim(pFrm.lstDados(iPosIFiltro).List(iPos)), "-", -1, CompareMethod.Binary)
                            sFiltro = sFiltro & "'" & Replace(Trim(oVet(0)), "'", "''") & "',"
                        End If
                    Next iPos
                    sFiltro = Left(sFiltro, VB6Methods.Len6(sFiltro) - 1) & ")"
                End If

            Case 16 ' DEPENDENTE

                If pFrm.lstDados(iPosIFiltro).SelCount > 0 And pFrm.lstDados(iPosIFiltro).SelCount <> pFrm.lstDados(iPosIFiltro).ListCount Then

                    ' Dependent type codes come from the first part of each selected item's text,
                    ' quoted.
                    sFiltro = sFiltro & " AND DEPENDENTE.depTipoDepend IN "
                    sFiltro = sFiltro & "("

                    For iPos = 0 To (pFrm.lstDados(iPosIFiltro).ListCount - 1)

                        If pFrm.lstDados(iPosIFiltro).Selected(iPos) = True Then

                            oVet = VB6Methods.Split6(Trim(pFrm.lstDados(iPosIFiltro).List(iPos)), "-", -1, CompareMethod.Binary)
                            sFiltro = sFiltro & "'" & Replace(Trim(oVet(0)), "'", "''") & "',"
                        End If
                    Next iPos
                    sFiltro = Left(sFiltro, VB6Methods.Len6(sFiltro) - 1) & ")"
                End If

            Case 17 'Assunto

                If pFrm.lstDados(iPosIFiltro).SelCount > 0 And pFrm.lstDados(iPosIFiltro).SelCount <> pFrm.lstDados(iPosIFiltro).ListCount Then

                    ' Subject codes for TIPBENEF are taken the same way, from the first part of
                    ' each selected item.
                    sFiltro = sFiltro & " AND TIPBENEF.cadCodDetAssunto IN "
                    sFiltro = sFiltro & "("

                    For iPos = 0 To (pFrm.lstDados(iPosIFiltro).ListCount - 1)

                        If pFrm.lstDados(iPosIFiltro).Selected(iPos) = True Then

                            oVet = VB6Methods.Split6(Trim(pFrm.lstDados(iPosIFiltro).List(iPos)), "-", -1, CompareMethod.Binary)
                            sFiltro = sFiltro & "'" & Replace(Trim(oVet(0)), "'", "''") & "',"
                        End If
                    Next iPos
                    sFiltro = Left(sFiltro, VB6Methods.Len6(sFiltro) - 1) & ")"
                End If

            Case 18 'Relatório de baixada

                'Sintético
                If pFrm.lstDados(iPosIFiltro).SelCount > 0 And pFrm.lstDados(iPosIFiltro).SelCount <> pFrm.lstDados(iPosIFiltro).ListCount Then
                    sFiltro = sFiltro & " AND "
                    'relatórios sintético - historico de prestação de contas
                    Select Case pFrm.optRel(2).value = True
                        Case True
                            sFiltro = sFiltro & "BXD_HIST_BAIXADA.TpBenef IN "
                        Case Else
                            sFiltro = sFiltro & "BXD_BAIXADA.TpBenef IN "
                    End Select
                    sFiltro = sFiltro & "("

                    For iPos = 0 To (pFrm.lstDados(iPosIFiltro).ListCount - 1)

                        If pFrm.lstDados(iPosIFiltro).Selected(iPos) = True Then

                            oVet = VB6Methods.Split6(Trim(pFrm.lstDados(iPosIFiltro).List(iPos)), "-", -1, CompareMethod.Binary)
                            sFiltro = sFiltro & "'" & Replace(Trim(oVet(0)), "'", "''") & "',"
                        End If
                    Next iPos
                    sFiltro = Left(sFiltro, VB6Methods.Len6(sFiltro) - 1) & ")"
                End If

        End Select

        ' The result is assigned only here on the normal path, after the chosen branches either
        ' completed or were resumed past by the handler.
        fMontaFiltroVB = sFiltro

Sair:
        Exit Function
TrataErro:

        ' CR_TrataErros receives the error number and message text and returns a code that decides
        ' the recovery below.
        iMsg = oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "fMontaFiltroVB")

        ' Code 5 resumes at the statement after the one that failed, so the filter keeps building
        ' with that piece missing or partly written.
        If iMsg = 5 Then Resume Next

        ' Any other code empties the result, and Resume Sair clears the error state and leaves
        ' through Exit Function.
        fMontaFiltroVB = ""

        Resume Sair
    End Function

End Module
