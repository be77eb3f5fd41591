' Turns a form's payroll grid and the shared filter table vFiltros into data for later queries.
' sCarregaVetorFolha copies the marked rows of the form's msfFolha grid into the shared array
' vFolha. sMontaGridFolha lays out that seven-column grid, and its column order is exactly what
' sCarregaVetorFolha reads back, with column 6 holding the marker picture, so the two must change
' together. sMontaFROM builds a FROM clause in which every join is wrapped in parentheses, and it
' leaves the text in the shared SqlFrom. The error handlers pass failures to oErr.CR_TrataErros,
' continue with the next statement when it returns 5, and otherwise leave.
Partial Module B_Filtros

    ''' <summary>
    ''' Rebuilds vFolha from the grid rows whose column 6 shows the picOk picture. As a side effect
    ''' it moves the grid's current Row and Col.
    ''' </summary>
    Public Sub sCarregaVetorFolha(ByRef pFrm As Object)
        On Error GoTo L1
        Dim i As Short
        Dim k As Short
        Dim NumElementos As Short
        k = 0
        NumElementos = pFrm.msfFolha.Rows - 1
        ' Resets the array to the single element 0, which stays unused because entries start at
        ' index 1. UBound(vFolha) therefore equals the number of marked rows, and it is 0 when no
        ' row is marked.
        ReDim vFolha(k)
        ' Row 0 is the header row, so data rows run from 1 to Rows - 1. For example, Rows = 10
        ' scans rows 1 through 9.
        For i = 1 To NumElementos
            pFrm.msfFolha.Row = i
            pFrm.msfFolha.Col = 6
            ' A row counts as selected only when its cell picture is the same picture as picOk.
            ' Rows with any other picture, or none, are skipped.
            If pFrm.msfFolha.CellPicture = pFrm.picOk.Picture Then
                k = k + 1
                ' Grows the array by one and keeps the entries already filled.
                ReDim Preserve vFolha(k)
                pFrm.msfFolha.Col = 0
                vFolha(k).CodEmpresa = pFrm.msfFolha.Text
                pFrm.msfFolha.Col = 1
                ' Dots are stripped from the folha code, so "1.2" is stored as "12". The trimmed
                ' result is then used to look up TipoFolha.
                vFolha(k).TipoFolhaSecund = Replace(pFrm.msfFolha.Text, ".", "")
                pFrm.msfFolha.Col = 3
                vFolha(k).DtInicVigencia = pFrm.msfFolha.Text
                pFrm.msfFolha.Col = 4
                vFolha(k).DtFimVigencia = pFrm.msfFolha.Text
                pFrm.msfFolha.Col = 5
                ' TipoFolha must be set before the next line, because CaracFolha is derived from
                ' the column 5 text together with this type.
                vFolha(k).TipoFolha = oModObj.CR_fGetTipoFolha(P_EmpTpFolha, Trim(vFolha(k).TipoFolhaSecund))
                vFolha(k).CaracFolha = F_fCaracFolhaNum(pFrm.msfFolha.Text, vFolha(k).TipoFolha)
            End If
        Next i
L0:
        Exit Sub
L1:
        ' On any failure the error is reported. A return of 5 resumes at the statement after the
        ' failing one, and any other return leaves with vFolha only partly filled.
        Dim lLoc_RP_TrataErros As Short : lLoc_RP_TrataErros = oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "sCarregaVetorFolha")
        If lLoc_RP_TrataErros = 5 Then Resume Next
        Resume L0
    End Sub

    ''' <summary>
    ''' Builds the FROM clause from the filters that are visible and from the calling form's name,
    ''' and stores it in SqlFrom. Access-style nesting is used throughout: each join is followed by
    ''' ") ", and each of those needs one "(" written before the first table.
    ''' </summary>
    Function sMontaFROM(ByRef pFrm As Object) As String
        On Error GoTo L7
        Dim SqlParcial As String
        Dim Sql As String
        SqlParcial = ""
        Sql = ""
        ' Filter 9 picks the base. When it is visible, the base is the financial record (header
        ' joined to detail); otherwise it is the external registration.
        If vFiltros(9).Visivel = True Then
            ' Each optional "(" written here must match the optional join, and its ") ", added
            ' further down under the same filter test. Otherwise the parentheses no longer
            ' balance.
            If vFiltros(4).Visivel = True Then
                SqlParcial = SqlParcial & "("
            End If
            If vFiltros(5).Visivel = True Then
                SqlParcial = SqlParcial & "("
            End If
            If vFiltros(8).Visivel = True Then
                SqlParcial = SqlParcial & "("
            End If
            ' Filter 10 is tested through Grupo rather than Visivel. It adds the rubric-grouping
            ' join only on this branch.
            If vFiltros(10).Grupo = True Then
                SqlParcial = SqlParcial & "("
            End If
            ' Filter 12 adds two joins (cost map and cost centre), so it needs two openings.
            If vFiltros(12).Visivel = True Then
                SqlParcial = SqlParcial & "("
                SqlParcial = SqlParcial & "("
            End If

            ' These ten fixed openings pair with the ten ") " that follow the base joins, from
            ' header-detail through LOTACAO. For example, with filters 4 and 12 visible there are
            ' 1 + 2 + 10 = 13 openings and 13 closings.
            SqlParcial = SqlParcial & "("
            SqlParcial = SqlParcial & "("
            SqlParcial = SqlParcial & "("
            SqlParcial = SqlParcial & "("
            SqlParcial = SqlParcial & "("
            SqlParcial = SqlParcial & "("
            SqlParcial = SqlParcial & "("
            SqlParcial = SqlParcial & "("
            SqlParcial = SqlParcial & "("
            SqlParcial = SqlParcial & "("
            ' Header and detail rows are matched on six key columns, so each detail line attaches
            ' only to its own header.
            SqlParcial = SqlParcial & "FICHAFINANC_HEADER INNER JOIN FICHAFINANC_DETALHE ON "
            SqlParcial = SqlParcial & "FICHAFINANC_HEADER.fihCaracFolha = FICHAFINANC_DETALHE.finCaracFolha"
            SqlParcial = SqlParcial & " AND "
            SqlParcial = SqlParcial & "FICHAFINANC_HEADER.fihDtInicVigencia = FICHAFINANC_DETALHE.finDtInicVigencia"
            SqlParcial = SqlParcial & " AND "
            SqlParcial = SqlParcial & "FICHAFINANC_HEADER.fihDataCompet = FICHAFINANC_DETALHE.finDataCompet"
            SqlParcial = SqlParcial & " AND "
            SqlParcial = SqlParcial & "FICHAFINANC_HEADER.fihTipoFolhaSecund = FICHAFINANC_DETALHE.finTipoFolhaSecund"
            SqlParcial = SqlParcial & " AND "
            SqlParcial = SqlParcial & "FICHAFINANC_HEADER.fihTipoFolha = FICHAFINANC_DETALHE.finTipoFolha"
            SqlParcial = SqlParcial & " AND "
            SqlParcial = SqlParcial & "FICHAFINANC_HEADER.fihCodPessoa = FICHAFINANC_DETALHE.finCodPessoa"
            SqlParcial = SqlParcial & ") "
            SqlParcial = SqlParcial & "INNER JOIN FILIAL ON FICHAFINANC_HEADER.fihCodEmpresa = FILIAL.filCodEmpresa"
            SqlParcial = SqlParcial & " AND FICHAFINANC_HEADER.fihNroFilial = FILIAL.filNroFilial"
            SqlParcial = SqlParcial & ") "
            SqlParcial = SqlParcial & "INNER JOIN EMPRESA ON FILIAL.filCodEmpresa = EMPRESA.empCodEmpresa"
            SqlParcial = SqlParcial & ") "
            SqlParcial = SqlParcial & "INNER JOIN EMPRESA_DESCRITOR ON EMPRESA.empCodEmpresa = EMPRESA_DESCRITOR.dcrCodEmpresa"
            SqlParcial = SqlParcial & ") "
            SqlParcial = SqlParcial & "INNER JOIN MATRICULA_EXTERNA ON FICHAFINANC_HEADER.fihCodPessoa = MATRICULA_EXTERNA.mteCodPessoa"
            SqlParcial = SqlParcial & ") "
            SqlParcial = SqlParcial & "INNER JOIN PESSOA_FIS_FUNC ON FICHAFINANC_HEADER.fihCodPessoa = PESSOA_FIS_FUNC.pffCodPessoa"
            SqlParcial = SqlParcial & ") "
            SqlParcial = SqlParcial & "INNER JOIN PESSOA_FISICA ON FICHAFINANC_HEADER.fihCodPessoa = PESSOA_FISICA.pfiCodPessoa"
            SqlParcial = SqlParcial & ") "
            SqlParcial = SqlParcial & "INNER JOIN PESSOA_FUNC ON FICHAFINANC_HEADER.fihCodPessoa = PESSOA_FUNC.pfuCodPessoa"
            SqlParcial = SqlParcial & ") "
            SqlParcial = SqlParcial & "INNER JOIN PESSOA_PESS ON FICHAFINANC_HEADER.fihCodPessoa = PESSOA_PESS.pesCodPessoa"
            SqlParcial = SqlParcial & ") "
            ' On this branch the lotação comes from the financial header, through the lotação
            ' company of the company descriptor.
            SqlParcial = SqlParcial & "INNER JOIN LOTACAO ON EMPRESA_DESCRITOR.dcrCodEmpLotac = LOTACAO.lotCodEmpresa"
            SqlParcial = SqlParcial & " AND FICHAFINANC_HEADER.fihCodLotacao = LOTACAO.lotCodlotacao"

            SqlParcial = SqlParcial & ") "
            If vFiltros(4).Visivel = True Then
                ' LEFT JOIN keeps records that have no cargo. The GPRS join below is INNER and
                ' drops records without a matching GPRS.
                SqlParcial = SqlParcial & "LEFT JOIN CES_CARGO ON FICHAFINANC_HEADER.fihCodCargo = CES_CARGO.CodCargo"
                SqlParcial = SqlParcial & ") "
            End If
            If vFiltros(5).Visivel = True Then
                SqlParcial = SqlParcial & "INNER JOIN GPRS ON FICHAFINANC_HEADER.fihCodEmpresa = GPRS.grpCodEmpresa"
                SqlParcial = SqlParcial & " AND FICHAFINANC_HEADER.fihCodGRPS = GPRS.grpCodGRPS"
                SqlParcial = SqlParcial & ") "
            End If
            If vFiltros(8).Visivel = True Then
                SqlParcial = SqlParcial & "LEFT JOIN BANCO_AGENCIA ON PESSOA_FUNC.pfuCodBancoPgto = BANCO_AGENCIA.bcoCodBancoAgencia"
                SqlParcial = SqlParcial & ") "
            End If
            If vFiltros(10).Grupo = True Then
                SqlParcial = SqlParcial & "INNER JOIN GRUPAMENTO_RUBRICA ON FICHAFINANC_DETALHE.finCodigoRubrica = GRUPAMENTO_RUBRICA.grrCodigoRubrica"
                SqlParcial = SqlParcial & " AND EMPRESA_DESCRITOR.dcrCodEmpRubrica = GRUPAMENTO_RUBRICA.grrCodEmpresa"
                SqlParcial = SqlParcial & ") "
            End If
            If vFiltros(12).Visivel = True Then
                SqlParcial = SqlParcial & "LEFT JOIN MAPA_CUSTO ON LOTACAO.lotCodEmpresa = MAPA_CUSTO.mapCodEmpresa AND LOTACAO.lotCodlotacao = MAPA_CUSTO.mapCodlotacao"
                SqlParcial = SqlParcial & ") "
                SqlParcial = SqlParcial & "LEFT JOIN CENTRO_CUSTO ON MAPA_CUSTO.mapCodCentroCusto = CENTRO_CUSTO.ccuCodCentroCusto"
                SqlParcial = SqlParcial & ") "
            End If

            Sql = " FROM "

            ' A form named "teste" receives only " FROM " with no tables. Every other form
            ' receives the full joined text.
            Select Case pFrm.Name
                Case "teste"
                Case Else
                    Sql = Sql & SqlParcial
            End Select
        Else
            ' Registration branch, built on the same pattern. Filter 10 is not used here.
            If vFiltros(4).Visivel = True Then
                SqlParcial = SqlParcial & "("
            End If
            If vFiltros(5).Visivel = True Then
                SqlParcial = SqlParcial & "("
            End If
            If vFiltros(8).Visivel = True Then
                SqlParcial = SqlParcial & "("
            End If
            If vFiltros(12).Visivel = True Then
                SqlParcial = SqlParcial & "("
                SqlParcial = SqlParcial & "("
            End If


            ' Nine fixed openings pair with the nine ") " after the base joins, FILIAL through
            ' LOTACAO.
            SqlParcial = SqlParcial & "("
            SqlParcial = SqlParcial & "("
            SqlParcial = SqlParcial & "("
            SqlParcial = SqlParcial & "("
            SqlParcial = SqlParcial & "("
            SqlParcial = SqlParcial & "("
            SqlParcial = SqlParcial & "("
            SqlParcial = SqlParcial & "("
            SqlParcial = SqlParcial & "("
            SqlParcial = SqlParcial & "MATRICULA_EXTERNA INNER JOIN FILIAL ON MATRICULA_EXTERNA.mteNroFilial = FILIAL.filNroFilial"
            SqlParcial = SqlParcial & " AND MATRICULA_EXTERNA.mteCodEmpresa = FILIAL.filCodEmpresa"
            SqlParcial = SqlParcial & ") "
            SqlParcial = SqlParcial & "INNER JOIN EMPRESA ON FILIAL.filCodEmpresa = EMPRESA.empCodEmpresa"
            SqlParcial = SqlParcial & ") "
            SqlParcial = SqlParcial & "INNER JOIN EMPRESA_DESCRITOR ON EMPRESA.empCodEmpresa = EMPRESA_DESCRITOR.dcrCodEmpresa"
            SqlParcial = SqlParcial & ") "
            SqlParcial = SqlParcial & "INNER JOIN PESSOA_FIS_FUNC ON MATRICULA_EXTERNA.mteCodPessoa = PESSOA_FIS_FUNC.pffCodPessoa"
            SqlParcial = SqlParcial & ") "
            ' PESSOA_FISICA and PESSOA_JURIDICA are left-joined, so a person found in either one,
            ' or in neither, still yields a row. The PESSOA_FUNC join that follows is INNER.
            SqlParcial = SqlParcial & "LEFT JOIN PESSOA_FISICA ON MATRICULA_EXTERNA.mteCodPessoa = PESSOA_FISICA.pfiCodPessoa"
            SqlParcial = SqlParcial & ") "
            SqlParcial = SqlParcial & "LEFT JOIN PESSOA_JURIDICA ON MATRICULA_EXTERNA.mteCodPessoa = PESSOA_JURIDICA.pjuCodPessoa"
            SqlParcial = SqlParcial & ") "
            SqlParcial = SqlParcial & "INNER JOIN PESSOA_FUNC ON MATRICULA_EXTERNA.mteCodPessoa = PESSOA_FUNC.pfuCodPessoa"
            SqlParcial = SqlParcial & ") "
            SqlParcial = SqlParcial & "INNER JOIN PESSOA_PESS ON MATRICULA_EXTERNA.mteCodPessoa = PESSOA_PESS.pesCodPessoa"
            SqlParcial = SqlParcial & ") "
            SqlParcial = SqlParcial & "INNER JOIN LOTACAO ON EMPRESA_DESCRITOR.dcrCodEmpLotac = LOTACAO.lotCodEmpresa"
            ' Here the lotação comes from PESSOA_FUNC, not from a financial record.
            SqlParcial = SqlParcial & " AND PESSOA_FUNC.pfuCodLotacao = LOTACAO.lotCodlotacao"

            SqlParcial = SqlParcial & ") "
            If vFiltros(4).Visivel = True Then
                SqlParcial = SqlParcial & "LEFT JOIN CES_CARGO ON PESSOA_FIS_FUNC.pffCodCargo = CES_CARGO.CodCargo"
                SqlParcial = SqlParcial & ") "
            End If
            If vFiltros(5).Visivel = True Then
                SqlParcial = SqlParcial & "INNER JOIN GPRS ON MATRICULA_EXTERNA.mteCodEmpresa = GPRS.grpCodEmpresa AND PESSOA_FUNC.pfuCodGRPS = GPRS.grpCodGRPS"
                SqlParcial = SqlParcial & ") "
            End If
            If vFiltros(8).Visivel = True Then
                SqlParcial = SqlParcial & "LEFT JOIN BANCO_AGENCIA ON PESSOA_FUNC.pfuCodBancoPgto = BANCO_AGENCIA.bcoCodBancoAgencia"
                SqlParcial = SqlParcial & ") "
            End If
            If vFiltros(12).Visivel = True Then
                SqlParcial = SqlParcial & "LEFT JOIN MAPA_CUSTO ON  LOTACAO.lotCodEmpresa = MAPA_CUSTO.mapCodEmpresa AND LOTACAO.lotCodlotacao = MAPA_CUSTO.mapCodlotacao"
                SqlParcial = SqlParcial & ") "
                SqlParcial = SqlParcial & "LEFT JOIN CENTRO_CUSTO ON MAPA_CUSTO.mapCodCentroCusto = CENTRO_CUSTO.ccuCodCentroCusto"
                SqlParcial = SqlParcial & ") "
            End If
            ' Form-specific joins wrap the shared text: their openings go into Sql before
            ' SqlParcial is appended, and their closings are appended after it.
            Sql = " FROM "

            Select Case pFrm.Name
                ' Openings for the export forms: 4 fixed, plus 1 for filter 15, plus 2 for
                ' CustomID CST0021 on f77ExpColaboradores or 4 for f77ExpDependentes. For example,
                ' f77ExpDependentes with filter 15 visible writes 9 openings and later 9 closings.
                Case "f77ExpColaboradores", "f77ExpDependentes"
                    If pFrm.Name = "f77ExpColaboradores" Then
                        ' Only the CustomID "CST0021" adds the two business-unit joins, whose
                        ' closings are written at the matching test further down.
                        Select Case CR77LibLogin.HSIS.CustomID
                            Case "CST0021"
                                Sql = Sql & "("
                                Sql = Sql & "("
                        End Select
                    End If
                    If pFrm.Name = "f77ExpDependentes" Then
                        Sql = Sql & "("
                        Sql = Sql & "("
                        Sql = Sql & "("
                        Sql = Sql & "("
                    End If
                    If vFiltros(15).Visivel = True Then
                        Sql = Sql & "("
                    End If
                    Sql = Sql & "("
                    Sql = Sql & "("
                    Sql = Sql & "("
                    Sql = Sql & "("
                    Sql = Sql & SqlParcial
                    If vFiltros(15).Visivel = True Then
                        Sql = Sql & "LEFT JOIN PROJETO_TIME ON PESSOA_FUNC.pfuCodTime = PROJETO_TIME.CodTime"
                        Sql = Sql & ") "
                    End If
                    ' These four joins always apply to both export forms and consume the four
                    ' fixed openings.
                    Sql = Sql & "LEFT JOIN SINDICATO ON PESSOA_FIS_FUNC.pffCodSindicato = SINDICATO.sinCodSindicato"
                    Sql = Sql & ") "
                    Sql = Sql & "LEFT JOIN RGL_HORARIO ON PESSOA_FIS_FUNC.pffCodHorario = RGL_HORARIO.CodHorario"
                    Sql = Sql & ") "
                    Sql = Sql & "LEFT JOIN RGL_GRUPO_HORARIO ON RGL_HORARIO.CodEmpresa = RGL_GRUPO_HORARIO.CodEmpresa"
                    Sql = Sql & " AND RGL_HORARIO.CodGrupo = RGL_GRUPO_HORARIO.CodGrupo"
                    Sql = Sql & ") "
                    Sql = Sql & "INNER JOIN TIPO_PESSOA ON PESSOA_PESS.pesTipoPessoa = TIPO_PESSOA.tppCodTipoPessoa"
                    Sql = Sql & ") "
                    If pFrm.Name = "f77ExpColaboradores" Then
                        Select Case CR77LibLogin.HSIS.CustomID
                            Case "CST0021"
                                Sql = Sql & "LEFT JOIN UNIDADE_NEGOCIO_X_LOTACAO ON LOTACAO.lotCodEmpresa = UNIDADE_NEGOCIO_X_LOTACAO.CodEmpresaLotacao"
                                Sql = Sql & " AND LOTACAO.lotCodlotacao = UNIDADE_NEGOCIO_X_LOTACAO.CodLotacao"
                                Sql = Sql & ") "
                                Sql = Sql & "LEFT JOIN UNIDADE_NEGOCIO ON UNIDADE_NEGOCIO_X_LOTACAO.CodEmpresaLotacaoUnidade = UNIDADE_NEGOCIO.CodEmpresaLotacao"
                                Sql = Sql & " AND UNIDADE_NEGOCIO_X_LOTACAO.CodUnidade = UNIDADE_NEGOCIO.CodUnidade"
                                Sql = Sql & ") "
                        End Select
                    End If
                    ' Adds the four dependent joins, which consume the four extra openings written
                    ' for this form.
                    If pFrm.Name = "f77ExpDependentes" Then
                        Sql = Sql & "INNER JOIN DEPENDENTE ON MATRICULA_EXTERNA.mteCodPessoa = DEPENDENTE.depCodPessoa"
                        Sql = Sql & ") "
                        Sql = Sql & "LEFT JOIN DEPENDENTE_SAL_FAMILIA ON DEPENDENTE.depNroDepend = DEPENDENTE_SAL_FAMILIA.dsfNroDepend"
                        Sql = Sql & " AND DEPENDENTE.depCodPessoa = DEPENDENTE_SAL_FAMILIA.dsfCodPessoa"
                        Sql = Sql & ") "
                        Sql = Sql & "INNER JOIN TIPO_DEPEND ON DEPENDENTE.depTipoDepend = TIPO_DEPEND.tdpTipoDepend"
                        Sql = Sql & ") "
                        Sql = Sql & "INNER JOIN TIPBENEF ON DEPENDENTE.depTipoBeneficiario = TIPBENEF.cadCodDetAssunto"
                        Sql = Sql & ") "
                    End If
                Case "f77BaixadaRelatorio"
                    ' Select Case True takes the first option whose value is True. If no option is
                    ' set, nothing is added on either side and only SqlParcial remains.
                    Select Case True
                        Case pFrm.optRel(0).value
                            Sql = Sql & "("
                        ' Options 1 to 4 each add two joins, so they need two openings.
                        Case pFrm.optRel(1).value, pFrm.optRel(2).value, pFrm.optRel(3).value, pFrm.optRel(4).value
                            Sql = Sql & "("
                            Sql = Sql & "("
                    End Select
                    Sql = Sql & SqlParcial
                    Select Case True
                        Case pFrm.optRel(0).value
                            Sql = Sql & "INNER JOIN BXD_BAIXADA ON MATRICULA_EXTERNA.mteCodPessoa = BXD_BAIXADA.CodPessoa "
                            Sql = Sql & ") "
                        Case pFrm.optRel(1).value, pFrm.optRel(4).value
                            Sql = Sql & "INNER JOIN BXD_BAIXADA ON MATRICULA_EXTERNA.mteCodPessoa = BXD_BAIXADA.CodPessoa "
                            Sql = Sql & ") "
                            Sql = Sql & "INNER JOIN BXD_BAIXADA_DET ON MATRICULA_EXTERNA.mteCodPessoa = BXD_BAIXADA_DET.CodPessoa "
                            Sql = Sql & ") "
                        ' Option 2 reads the history table instead of BXD_BAIXADA, still paired
                        ' with the detail table.
                        Case pFrm.optRel(2).value
                            Sql = Sql & "INNER JOIN BXD_HIST_BAIXADA ON MATRICULA_EXTERNA.mteCodPessoa = BXD_HIST_BAIXADA.CodPessoa "
                            Sql = Sql & ") "
                            Sql = Sql & "INNER JOIN BXD_BAIXADA_DET ON MATRICULA_EXTERNA.mteCodPessoa = BXD_BAIXADA_DET.CodPessoa "
                            Sql = Sql & ") "
                        Case pFrm.optRel(3).value
                            Sql = Sql & "INNER JOIN BXD_BAIXADA ON MATRICULA_EXTERNA.mteCodPessoa = BXD_BAIXADA.CodPessoa "
                            Sql = Sql & ") "
                            Sql = Sql & "INNER JOIN BXD_BAIXADA_DET ON MATRICULA_EXTERNA.mteCodPessoa = BXD_BAIXADA_DET.CodPessoa "
                            Sql = Sql & ") "
                    End Select
                ' One opening for the single leave-history join.
                Case "f77RelSalMat"
                    Sql = Sql & "("
                    Sql = Sql & SqlParcial
                    Sql = Sql & "INNER JOIN HIST_AFASTAMENTO ON MATRICULA_EXTERNA.mteCodPessoa = HIST_AFASTAMENTO.hafCodPessoa"
                    Sql = Sql & ") "
                Case Else
                    Sql = Sql & SqlParcial
            End Select
        End If
        ' The result is left in the shared SqlFrom.
        SqlFrom = Sql
L6:
        Exit Function
L7:
        ' Same handling as in sCarregaVetorFolha. On an early exit, SqlFrom keeps whatever value
        ' it had before this call.
        Dim lLoc_RP_TrataErros As Short : lLoc_RP_TrataErros = oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "sMontaFROM")
        If lLoc_RP_TrataErros = 5 Then Resume Next
        Resume L6
    End Function

    ''' <summary>
    ''' Sets up the seven columns that sCarregaVetorFolha reads back, and stretches the denomination
    ''' column to fill the remaining width.
    ''' </summary>
    Public Sub sMontaGridFolha(ByRef pObj As VBLibrary.VB6MSFlexGrid)
        Dim lngWidth As Short
        Dim i As Short
        Dim NumCol As Short
        With pObj
            lngWidth = .Width
            .Cols = 7
            ' Shrinking the grid to the header row discards any earlier data rows. The grid is
            ' then regrown with blank rows, one for each 230 units of height, so a height of 2300
            ' gives 10 rows.
            .Rows = 1
            .Rows = (.Height / 230)
            .Row = 0
            .Col = 0
            .Text = "Empresa"
            .ColWidth(0) = 750
            .ColAlignment(0) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
            .Col = 1
            .Text = "Folha"
            .ColWidth(1) = 750
            .ColAlignment(1) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
            .Col = 2
            .Text = "Denominação"
            .ColWidth(2) = 4500
            .ColAlignment(2) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
            .Col = 3
            .Text = "Inic. Vig."
            .ColWidth(3) = 1100
            .ColAlignment(3) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
            .Col = 4
            .Text = "Fim Vig."
            .ColWidth(4) = 1100
            .ColAlignment(4) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
            .Col = 5
            .Text = "Carac."
            .ColWidth(5) = 770
            .ColAlignment(5) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
            .Col = 6
            ' Column 6 holds no text. sCarregaVetorFolha treats a row as selected when this
            ' column's cell shows the picOk picture.
            .Text = "?"
            .ColWidth(6) = 300
            .ColAlignment(6) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter

            ' NumCol relies on the default starting value of 0. It adds up the fixed widths, which
            ' total 9270.
            For i = 0 To .Cols - 1
                NumCol = NumCol + .ColWidth(i)
            Next i

            ' Removes the denomination column's own 4500, leaving 4770 for the other six columns.
            NumCol = NumCol - .ColWidth(2)
            ' The denomination column takes the remaining width minus a margin of 350. For
            ' example, a width of 9000 gives 9000 - 4770 - 350 = 3880.
            .ColWidth(2) = (lngWidth - NumCol) - 5 * 70
        End With
    End Sub

End Module
