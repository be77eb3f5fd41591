' Imports absence-history records from HISTAFA.TXT in the directory typed in TxtDir into
' HIST_AFASTAMENTO and related tables. sImportaHAfast first reads the file once only to count its
' lines for the progress display, then reopens it and loads each semicolon-separated line into the
' HISTAFA record. For each line it resolves the person code and, inside one transaction, replaces
' any history row with the same key, writes a situation row for types below 50, and for types 08
' and 10 adds an accident or occupational-disease row. Failed rows are logged through the
' CRGerenciadorResumos object in the class field oResumo and skipped. The class fields Acumula and
' Arquivo carry the line count and file number across both passes, and fSQLTexto and fSQLNumero
' turn field text into SQL literals.
Imports VBLibrary

Partial Friend Class fImporta
	Inherits VB6Form

    ''' <summary>
    ''' Runs the import in two passes over the same file: a count pass that only feeds the progress
    ''' bar, and a processing pass that writes each valid line to the database. Errors raised
    ''' anywhere jump to ErrOp, which logs the row and resumes at Pul with the next line. bErro,
    ''' once set, stays set, so the final message reports any failed row.
    ''' </summary>
    Private Sub sImportaHAfast()
        On Error GoTo ErrOp
        Dim oRs As ADODB.Recordset
        Dim iCodPessoa As Integer
        Dim bErro As Boolean
        Dim rHist As HISTAFA
        Dim sDados() As String
        Dim fPorcentagem As Single
        ' Holds the grouping code looked up from field C004 for the current row, kept in a
        ' two-character fixed string before it is passed to the person lookup.
        Dim sCodAgrupMatr As New VB6FixedString(2)
        Dim sLinha As String = ""
        Dim sSQL As String = ""
        ' True once the current row's line number has been written to the log, so a row with
        ' several messages gets a single header line.
        Dim bResumoAberto As Boolean
        Dim iLinha As Integer = 0
        ' True only between BeginTrans and CommitTrans for the current row; ErrOp uses it to
        ' decide whether a rollback is owed.
        Dim bTransacao As Boolean

        ' Acumula and Arquivo are class fields, not locals; Acumula ends up holding the total line
        ' count used for the percentage and for the "n/total" title.
        Acumula = 0
        Arquivo = VB6FileMethods.FreeFile6(0)
        VB6FileMethods.FileOpen6(Arquivo, Me.TxtDir.Text & "HISTAFA.TXT", OpenMode.Input, OpenAccess.Default, OpenShare.Default, -1)
        Do While Not VB6FileMethods.EOF6(Arquivo)
            Acumula += 1
            iLinha += 1
            If iLinha > 100 Then
                iLinha = 0
            End If
            ' The line text is stored into B_Importa.Buffer; this pass does nothing else with it.
            B_Importa.Buffer = VB6FileMethods.FileLineInput6(Arquivo)
            oProgresso.CR_SetProgresso("Contagem de Registros", iLinha * 1)
        Loop
        VB6FileMethods.FileClose6(Arquivo)

        fPorcentagem = 100 / Acumula
        iLinha = 0
        ' The file is reopened because the count pass left it at end of file, so processing starts
        ' again from the first line.
        Arquivo = VB6FileMethods.FreeFile6(0)
        VB6FileMethods.FileOpen6(Arquivo, Me.TxtDir.Text & "HISTAFA.TXT", OpenMode.Input, OpenAccess.Default, OpenShare.Default, -1)
        If Acumula > 0 Then
            fPorcentagem = 100 / Acumula
        End If

        ' A new log manager is created for each run and configured with the import directory, the
        ' HISTAFA_LOG name and the station number; the message at the end expects the log under
        ' that name with a station suffix.
        oResumo = New CRResMgr80.CRGerenciadorResumos
        With oResumo
            .CR_DirTemp = Me.TxtDir.Text
            .CR_Formato = CRResMgr80.crEnumRESNomeArquivo.crEnumRESFixo
            .CR_NomeArquivo = "HISTAFA_LOG"
            .CR_NroEstacao = HSIS.NroEstacao
            .CR_Titulo = "Log de erros "
        End With
        Do While Not VB6FileMethods.EOF6(Arquivo)
            ' Reset per row so that the next failure writes its own "Linha Processada" header.
            bResumoAberto = False
            sLinha = VB6FileMethods.FileLineInput6(Arquivo)
            iLinha += 1
            ' iaux is a class field receiving the current line number, so other code of the class
            ' can see it.
            iaux = iLinha
            oProgresso.CR_iTituloProcesso = "Importando Histórico de Afastamentos -> " & iLinha & "/" & Acumula
            ' The bar position is the line number times fPorcentagem, and the title shows the line
            ' over the total count.
            Call oProgresso.CR_SetProgresso("", iLinha * fPorcentagem)
            ' A line with fewer than 74 fields makes one of the indexings below raise an error
            ' before any transaction starts, and ErrOp logs and skips that line. Fields beyond
            ' index 73 are ignored.
            sDados = VB6Methods.Split6(sLinha, ";", -1, CompareMethod.Binary)
            rHist.C001 = Trim(sDados(0))
            ' Fields prefixed with "0" are never empty, so Val gives 0 for a blank field and the
            ' zero checks below work. "15" becomes "015", which keeps Val at 15 but is stored with
            ' the zero where the field is written as text, as C002 is into hafNroFilial.
            rHist.C002 = "0" & Trim(sDados(1))
            rHist.C003 = "0" & Trim(sDados(2))
            rHist.C004 = Trim(sDados(3))
            rHist.C005 = Trim(sDados(4))
            rHist.C006 = Trim(sDados(5))
            rHist.C007 = "0" & Trim(sDados(6))
            rHist.C008 = "0" & Trim(sDados(7))
            rHist.C009 = Trim(sDados(8))
            rHist.C010 = Trim(sDados(9))
            rHist.C011 = Trim(sDados(10))
            rHist.C012 = Trim(sDados(11))
            rHist.C013 = Trim(sDados(12))
            rHist.C014 = Trim(sDados(13))
            rHist.C015 = Trim(sDados(14))
            rHist.C016 = Trim(sDados(15))
            rHist.C017 = Trim(sDados(16))
            rHist.C018 = "0" & Trim(sDados(17))
            rHist.C019 = Trim(sDados(18))
            rHist.C020 = Trim(sDados(19))
            rHist.C021 = "0" & Trim(sDados(20))
            rHist.C022 = "0" & Trim(sDados(21))
            rHist.C023 = Trim(sDados(22))
            rHist.C024 = Trim(sDados(23))
            rHist.C025 = "0" & Trim(sDados(24))
            rHist.C026 = Trim(sDados(25))
            rHist.C027 = Trim(sDados(26))
            rHist.C028 = Trim(sDados(27))
            rHist.C029 = Trim(sDados(28))
            rHist.C030 = Trim(sDados(29))
            rHist.C031 = Trim(sDados(30))
            rHist.C032 = Trim(sDados(31))
            rHist.C033 = Trim(sDados(32))
            rHist.C034 = "0" & Trim(sDados(33))
            rHist.C035 = Trim(sDados(34))
            rHist.C036 = "0" & Trim(sDados(35))
            rHist.C037 = "0" & Trim(sDados(36))
            rHist.C038 = "0" & Trim(sDados(37))
            rHist.C039 = "0" & Trim(sDados(38))
            rHist.C040 = "0" & Trim(sDados(39))
            rHist.C041 = Trim(sDados(40))
            rHist.C042 = Trim(sDados(41))
            rHist.C043 = Trim(sDados(42))
            rHist.C044 = Trim(sDados(43))
            rHist.C045 = Trim(sDados(44))
            rHist.C046 = Trim(sDados(45))
            rHist.C047 = Trim(sDados(46))
            rHist.C048 = Trim(sDados(47))
            rHist.C049 = Trim(sDados(48))
            rHist.C050 = Trim(sDados(49))
            rHist.C051 = Trim(sDados(50))
            rHist.C052 = Trim(sDados(51))
            rHist.C053 = "0" & Trim(sDados(52))
            rHist.C054 = "0" & Trim(sDados(53))
            rHist.C055 = Trim(sDados(54))
            rHist.C056 = Trim(sDados(55))
            rHist.C057 = Trim(sDados(56))
            rHist.C058 = Trim(sDados(57))
            rHist.C059 = Trim(sDados(58))
            rHist.C060 = Trim(sDados(59))
            rHist.C061 = Trim(sDados(60))
            rHist.C062 = Trim(sDados(61))
            rHist.C063 = Trim(sDados(62))
            rHist.C064 = Trim(sDados(63))
            rHist.C065 = Trim(sDados(64))
            rHist.C066 = Trim(sDados(65))
            rHist.C067 = Trim(sDados(66))
            rHist.C068 = Trim(sDados(67))
            rHist.C069 = Trim(sDados(68))
            rHist.C070 = Trim(sDados(69))
            rHist.C071 = Trim(sDados(70))
            rHist.C072 = Trim(sDados(71))
            rHist.C073 = Trim(sDados(72))
            rHist.C074 = Trim(sDados(73))

            ' The person lookup takes C001 (later written as hafCodEmpresa), numeric C002, the
            ' grouping code derived from C004 and numeric C003; a result of 0 is treated as no
            ' match.
            sCodAgrupMatr.Value = fBuscaCodAgrupMatr(rHist.C004)
            iCodPessoa = fBuscaCodPessoa(rHist.C001, Val(rHist.C002), sCodAgrupMatr.Value, Val(rHist.C003))

            ' Unmatched rows are logged and skipped before BeginTrans, so nothing is written and
            ' no rollback is needed.
            If iCodPessoa = 0 Then
                If Not bResumoAberto Then
                    oResumo.CR_GravaTexto("Linha Processada: " & iLinha)
                    bResumoAberto = True
                End If
                oResumo.CR_GravaTexto("Erro: Colaborador não encontrado")
                bErro = True
                GoTo Pul
            End If

            ' Blank or zero C006, C007 and C008 fall back to C001, C002 and C003; because of the
            ' "0" prefix, a blank C007 reads as "0" and so takes C002.
            If Trim(rHist.C006) = "" Then
                rHist.C006 = rHist.C001
            End If
            If Val(rHist.C007) = 0 Then
                rHist.C007 = rHist.C002
            End If
            If Val(rHist.C008) = 0 Then
                rHist.C008 = rHist.C003
            End If
            ' A missing registration number is fetched for the person from oModObj; it is written
            ' into hafNroRegistro through fSQLNumero.
            If Val(rHist.C018) = 0 Then
                rHist.C018 = oModObj.CR_fGetNroRegistro(iCodPessoa)
            End If

            ' An absence-history row is keyed by person, start date C005 and type C009; this query
            ' checks whether that key already exists.
            sSQL = "SELECT hafCodPessoa"
            sSQL = sSQL & " FROM "
            sSQL = sSQL & " HIST_AFASTAMENTO"
            sSQL = sSQL & " WHERE "
            sSQL = sSQL & " HIST_AFASTAMENTO.hafCodPessoa = " & iCodPessoa
            sSQL = sSQL & " AND "
            sSQL = sSQL & " HIST_AFASTAMENTO.hafDataInicioAfast = " & oLib.CR_fFormatData(rHist.C005, HSIS.BDClasse)
            sSQL = sSQL & " AND "
            sSQL = sSQL & " HIST_AFASTAMENTO.hafTipoAfastamento = '" & fSQLTexto(Trim(rHist.C009)) & "'"
            ' Closes any recordset left from the previous row before the variable is reused.
            If Not oRs Is Nothing Then oRs.Close()
            oRs = Nothing
            ' One transaction per row covers the deletes, the inserts and the situation rows, and
            ' it is committed at the end of the row; a failure in any of them rolls all of them
            ' back.
            HSIS.BDConexao.BeginTrans()
            bTransacao = True
            oRs = HSIS.BDConexao.Execute(sSQL, , 0)
            ' A matching row means the line is a re-import. Both the history row and the
            ' accident/disease row with the same key are deleted, so the insert below replaces
            ' them instead of duplicating the key.
            If Not oRs.EOF Then
                sSQL = "DELETE"
                sSQL = sSQL & " FROM "
                sSQL = sSQL & " HIST_AFASTAMENTO"
                sSQL = sSQL & " WHERE "
                sSQL = sSQL & " HIST_AFASTAMENTO.hafCodPessoa = " & iCodPessoa
                sSQL = sSQL & " AND "
                sSQL = sSQL & " HIST_AFASTAMENTO.hafDataInicioAfast = " & oLib.CR_fFormatData(rHist.C005, HSIS.BDClasse)
                sSQL = sSQL & " AND "
                sSQL = sSQL & " HIST_AFASTAMENTO.hafTipoAfastamento = '" & fSQLTexto(Trim(rHist.C009)) & "'"
                HSIS.BDConexao.Execute(sSQL)

                sSQL = "DELETE"
                sSQL = sSQL & " FROM "
                sSQL = sSQL & " HIST_ACIDTRAB_DOENCA_OCUP"
                sSQL = sSQL & " WHERE "
                sSQL = sSQL & " HIST_ACIDTRAB_DOENCA_OCUP.hacCodPessoa = " & iCodPessoa
                sSQL = sSQL & " AND "
                sSQL = sSQL & " HIST_ACIDTRAB_DOENCA_OCUP.hacDataInicioAfast = " & oLib.CR_fFormatData(rHist.C005, HSIS.BDClasse)
                sSQL = sSQL & " AND "
                sSQL = sSQL & " HIST_ACIDTRAB_DOENCA_OCUP.hacTipoAfastamento = '" & fSQLTexto(Trim(rHist.C009)) & "'"
                HSIS.BDConexao.Execute(sSQL)
            End If

            ' Columns and values must stay in the same order. Dates go through CR_FormatData, text
            ' is quoted by fSQLTexto and numbers pass through fSQLNumero.
            sSQL = "INSERT INTO HIST_AFASTAMENTO "
            sSQL = sSQL & "("

            sSQL = sSQL & "hafCodPessoa, "
            sSQL = sSQL & "hafDataInicioAfast, "
            sSQL = sSQL & "hafTipoAfastamento, "
            sSQL = sSQL & "hafDataRetorno, "
            sSQL = sSQL & "hafCodAfastRAIS, "
            sSQL = sSQL & "hafCodAfastREMAG, "
            sSQL = sSQL & "hafCodAfastRetRAIS, "
            sSQL = sSQL & "hafCodAfastRetREMAG, "
            sSQL = sSQL & "hafObservacao, "
            sSQL = sSQL & "hafDataFimEstabil, "
            sSQL = sSQL & "hafReserva, "
            sSQL = sSQL & "hafCodEmpresa, "
            sSQL = sSQL & "hafNroFilial, "
            sSQL = sSQL & "hafNroMatrExterno, "
            sSQL = sSQL & "hafNroRegistro, "
            sSQL = sSQL & "hafMotivoAfastamento, "
            sSQL = sSQL & "hafDataParto, "
            sSQL = sSQL & "hafHorasAfast, "
            sSQL = sSQL & "hafMinutosAfast, "
            sSQL = sSQL & "hafEspecialidade, "
            sSQL = sSQL & "hafDataEntregaAtestado"
            sSQL = sSQL & ")"
            sSQL = sSQL & " VALUES "
            sSQL = sSQL & "("
            sSQL = sSQL & iCodPessoa & ","
            sSQL = sSQL & oLib.CR_FormatData(rHist.C005, HSIS.BDClasse) & ", "
            sSQL = sSQL & "'" & fSQLTexto(rHist.C009) & "', "
            ' The optional dates C010, C016, C020 and C024 become SQL Null when blank; the last
            ' one has no trailing comma because it closes the value list.
            If Trim(rHist.C010) <> "" Then
                sSQL = sSQL & oLib.CR_FormatData(rHist.C010, HSIS.BDClasse) & ", "
            Else
                sSQL = sSQL & "Null,"
            End If
            sSQL = sSQL & "'" & fSQLTexto(rHist.C011) & "', "
            sSQL = sSQL & "'" & fSQLTexto(rHist.C012) & "', "
            sSQL = sSQL & "'" & fSQLTexto(rHist.C013) & "', "
            sSQL = sSQL & "'" & fSQLTexto(rHist.C014) & "', "
            sSQL = sSQL & "'" & fSQLTexto(rHist.C015) & "', "
            If Trim(rHist.C016) <> "" Then
                sSQL = sSQL & oLib.CR_FormatData(rHist.C016, HSIS.BDClasse) & ", "
            Else
                sSQL = sSQL & "Null, "
            End If
            sSQL = sSQL & "'" & fSQLTexto(rHist.C017) & "', "
            ' C001, C002 and C003 are written as company, branch and external registration; C002
            ' keeps its leading "0" as text, while C003 is reduced to a number.
            sSQL = sSQL & "'" & fSQLTexto(rHist.C001) & "', "
            sSQL = sSQL & "'" & fSQLTexto(rHist.C002) & "', "
            sSQL = sSQL & fSQLNumero(rHist.C003) & ", "
            sSQL = sSQL & fSQLNumero(rHist.C018) & ", "
            sSQL = sSQL & "'" & fSQLTexto(rHist.C019) & "', "
            If Trim(rHist.C020) <> "" Then
                sSQL = sSQL & oLib.CR_FormatData(rHist.C020, HSIS.BDClasse) & ", "
            Else
                sSQL = sSQL & "Null, "
            End If
            sSQL = sSQL & fSQLNumero(rHist.C021) & ", "
            sSQL = sSQL & fSQLNumero(rHist.C022) & ", "
            sSQL = sSQL & "'" & fSQLTexto(rHist.C023) & "', "
            If Trim(rHist.C024) <> "" Then
                sSQL = sSQL & oLib.CR_FormatData(rHist.C024, HSIS.BDClasse)
            Else
                sSQL = sSQL & "Null"
            End If
            sSQL = sSQL & ")"
            HSIS.BDConexao.Execute(sSQL)

            'Apaga Situação
            If Val(rHist.C009) < 50 Then
                ' Only types whose numeric value is under 50 also get a situation row. Any
                ' situation for this person starting on the same date is deleted first, then one
                ' is inserted ending on the return date C010, or with Null when C010 is blank.
                sSQL = "Delete from SITUACAO_PESSOA where sitCodPessoa = " & iCodPessoa
                sSQL = sSQL & " AND sitDataInicio = " & oLib.CR_fFormatData(rHist.C005, HSIS.BDClasse)
                HSIS.BDConexao.Execute(sSQL)
                sSQL = "Insert into SITUACAO_PESSOA(sitCodPessoa,sitDataInicio,sitDataFim,sitCodSituacao) "
                sSQL = sSQL & " Values (" & iCodPessoa & "," & oLib.CR_fFormatData(rHist.C005, HSIS.BDClasse) & ","
                If Trim(rHist.C010) <> "" Then
                    sSQL = sSQL & oLib.CR_FormatData(rHist.C010, HSIS.BDClasse) & ", "
                Else
                    sSQL = sSQL & "Null,"
                End If
                ' The situation code is the type plus 3, stored quoted as text: type "08" gives
                ' Val 8 and stores '11'.
                sSQL = sSQL & "'" & Val(rHist.C009) + 3 & "')"
                HSIS.BDConexao.Execute(sSQL)
            End If

            ' The comparison is on the text, so only exactly "08" or "10" writes the
            ' accident/disease detail; "8" would not match, even though it passes the under-50
            ' test above.
            Select Case rHist.C009
                Case "08", "10"
                    sSQL = "SELECT hacCodPessoa"
                    sSQL = sSQL & " FROM "
                    sSQL = sSQL & " HIST_ACIDTRAB_DOENCA_OCUP"
                    sSQL = sSQL & " WHERE "
                    sSQL = sSQL & " HIST_ACIDTRAB_DOENCA_OCUP.hacCodPessoa = " & iCodPessoa
                    sSQL = sSQL & " AND "
                    sSQL = sSQL & " HIST_ACIDTRAB_DOENCA_OCUP.hacDataInicioAfast = " & oLib.CR_fFormatData(rHist.C005, HSIS.BDClasse)
                    sSQL = sSQL & " AND "
                    sSQL = sSQL & " HIST_ACIDTRAB_DOENCA_OCUP.hacTipoAfastamento = '" & fSQLTexto(Trim(rHist.C009)) & "'"
                    If Not oRs Is Nothing Then oRs.Close()
                    oRs = Nothing
                    ' Checked again because a detail row can exist without a matching history row;
                    ' in that case it is kept and nothing is inserted. After the re-import delete
                    ' above, this query finds no row and the detail is rewritten.
                    oRs = HSIS.BDConexao.Execute(sSQL, , 0)
                    If oRs.EOF Then
                        sSQL = "INSERT INTO HIST_ACIDTRAB_DOENCA_OCUP "
                        sSQL = sSQL & "("
                        sSQL = sSQL & "hacCodPessoa, "
                        sSQL = sSQL & "hacDataInicioAfast, "
                        sSQL = sSQL & "hacTipoAfastamento, "
                        sSQL = sSQL & "hacAcidDoenca, "
                        sSQL = sSQL & "hacDataAcidente, "
                        sSQL = sSQL & "hacHoraAcidente, "
                        sSQL = sSQL & "hacLotacaoAcidTrabalho, "
                        sSQL = sSQL & "hacCodAcidTrabalho, "
                        sSQL = sSQL & "hacCodDoencaOcupac, "
                        sSQL = sSQL & "hacGravidade, "
                        sSQL = sSQL & "hacLocalAtingido, "
                        sSQL = sSQL & "hacReserva, "
                        sSQL = sSQL & "hacTipoCAT, "
                        sSQL = sSQL & "hacDtObito, "
                        sSQL = sSQL & "hacFilPrevSocial, "
                        sSQL = sSQL & "hacAposentado, "
                        sSQL = sSQL & "hacArea, "
                        sSQL = sSQL & "hacNroHorasTrab, "
                        sSQL = sSQL & "hacAfastamento, "
                        sSQL = sSQL & "hacDtUltDiaTrab, "
                        sSQL = sSQL & "hacCodLocalAcid, "
                        sSQL = sSQL & "hacCGCAcid, "
                        sSQL = sSQL & "hacMunicipioAcid, "
                        sSQL = sSQL & "hacEstadoAcid , "
                        sSQL = sSQL & "hacCodEspLocAcid, "
                        sSQL = sSQL & "hacEspLocAcid, "
                        sSQL = sSQL & "hacCodAgCauAcid, "
                        sSQL = sSQL & "hacAgCauAcid, "
                        sSQL = sSQL & "hacCodAgCauDoe, "
                        sSQL = sSQL & "hacAgCauDoe, "
                        sSQL = sSQL & "hacDescrSitGeradora, "
                        sSQL = sSQL & "hacRegPolicial, "
                        sSQL = sSQL & "hacMorte, "
                        sSQL = sSQL & "hacTestem1Nome, "
                        sSQL = sSQL & "hacTestem1Rua, "
                        sSQL = sSQL & "hacTestem1Nro, "
                        sSQL = sSQL & "hacTestem1Compl, "
                        sSQL = sSQL & "hacTestem1Bairro, "
                        sSQL = sSQL & "hacTestem1CEP, "
                        sSQL = sSQL & "hacTestem1Municipio, "
                        sSQL = sSQL & "hacTestem1UF, "
                        sSQL = sSQL & "hacTestem1Telef, "
                        sSQL = sSQL & "hacTestem2Nome, "
                        sSQL = sSQL & "hacTestem2Rua, "
                        sSQL = sSQL & "hacTestem2Nro, "
                        sSQL = sSQL & "hacTestem2Compl, "
                        sSQL = sSQL & "hacTestem2Bairro, "
                        sSQL = sSQL & "hacTestem2CEP, "
                        sSQL = sSQL & "hacTestem2Municipio, "
                        sSQL = sSQL & "hacTestem2UF, "
                        sSQL = sSQL & "hacTestem2Telef, "
                        sSQL = sSQL & "hacDataEmissaoCAT, "
                        sSQL = sSQL & "hacNroCAT "
                        sSQL = sSQL & ")"
                        sSQL = sSQL & " VALUES "
                        sSQL = sSQL & "("
                        ' After the three key values, the fifty fields C025 to C074 follow the
                        ' column list one for one; C026, C035, C041 and C073 are dates and become
                        ' Null when blank.
                        sSQL = sSQL & iCodPessoa & ", "
                        sSQL = sSQL & oLib.CR_FormatData(rHist.C005, HSIS.BDClasse) & ", "
                        sSQL = sSQL & "'" & fSQLTexto(rHist.C009) & "', "
                        sSQL = sSQL & fSQLNumero(rHist.C025) & ", "
                        If Trim(rHist.C026) <> "" Then
                            sSQL = sSQL & oLib.CR_FormatData(rHist.C026, HSIS.BDClasse) & ", "
                        Else
                            sSQL = sSQL & "Null, "
                        End If
                        sSQL = sSQL & "'" & fSQLTexto(rHist.C027) & "', "
                        sSQL = sSQL & "'" & fSQLTexto(rHist.C028) & "', "
                        sSQL = sSQL & "'" & fSQLTexto(rHist.C029) & "', "
                        sSQL = sSQL & "'" & fSQLTexto(rHist.C030) & "', "
                        sSQL = sSQL & "'" & fSQLTexto(rHist.C031) & "', "
                        sSQL = sSQL & "'" & fSQLTexto(rHist.C032) & "', "
                        sSQL = sSQL & "'" & fSQLTexto(rHist.C033) & "', "
                        sSQL = sSQL & fSQLNumero(rHist.C034) & ", "
                        If Trim(rHist.C035) <> "" Then
                            sSQL = sSQL & oLib.CR_FormatData(rHist.C035, HSIS.BDClasse) & ", "
                        Else
                            sSQL = sSQL & "Null, "
                        End If
                        sSQL = sSQL & fSQLNumero(rHist.C036) & ", "
                        sSQL = sSQL & fSQLNumero(rHist.C037) & ", "
                        sSQL = sSQL & fSQLNumero(rHist.C038) & ", "
                        sSQL = sSQL & fSQLNumero(rHist.C039) & ", "
                        sSQL = sSQL & fSQLNumero(rHist.C040) & ", "
                        If Trim(rHist.C041) <> "" Then
                            sSQL = sSQL & oLib.CR_FormatData(rHist.C041, HSIS.BDClasse) & ", "
                        Else
                            sSQL = sSQL & "Null, "
                        End If
                        sSQL = sSQL & "'" & fSQLTexto(rHist.C042) & "', "
                        sSQL = sSQL & "'" & fSQLTexto(rHist.C043) & "', "
                        sSQL = sSQL & "'" & fSQLTexto(rHist.C044) & "', "
                        sSQL = sSQL & "'" & fSQLTexto(rHist.C045) & "', "
                        sSQL = sSQL & "'" & fSQLTexto(rHist.C046) & "', "
                        sSQL = sSQL & "'" & fSQLTexto(rHist.C047) & "', "
                        sSQL = sSQL & "'" & fSQLTexto(rHist.C048) & "', "
                        sSQL = sSQL & "'" & fSQLTexto(rHist.C049) & "', "
                        sSQL = sSQL & "'" & fSQLTexto(rHist.C050) & "', "
                        sSQL = sSQL & "'" & fSQLTexto(rHist.C051) & "', "
                        sSQL = sSQL & "'" & fSQLTexto(rHist.C052) & "', "
                        sSQL = sSQL & fSQLNumero(rHist.C053) & ", "
                        sSQL = sSQL & fSQLNumero(rHist.C054) & ", "
                        sSQL = sSQL & "'" & fSQLTexto(rHist.C055) & "', "
                        sSQL = sSQL & "'" & fSQLTexto(rHist.C056) & "', "
                        sSQL = sSQL & "'" & fSQLTexto(rHist.C057) & "', "
                        sSQL = sSQL & "'" & fSQLTexto(rHist.C058) & "', "
                        sSQL = sSQL & "'" & fSQLTexto(rHist.C059) & "', "
                        sSQL = sSQL & "'" & fSQLTexto(rHist.C060) & "', "
                        sSQL = sSQL & "'" & fSQLTexto(rHist.C061) & "', "
                        sSQL = sSQL & "'" & fSQLTexto(rHist.C062) & "', "
                        sSQL = sSQL & "'" & fSQLTexto(rHist.C063) & "', "
                        sSQL = sSQL & "'" & fSQLTexto(rHist.C064) & "', "
                        sSQL = sSQL & "'" & fSQLTexto(rHist.C065) & "', "
                        sSQL = sSQL & "'" & fSQLTexto(rHist.C066) & "', "
                        sSQL = sSQL & "'" & fSQLTexto(rHist.C067) & "', "
                        sSQL = sSQL & "'" & fSQLTexto(rHist.C068) & "', "
                        sSQL = sSQL & "'" & fSQLTexto(rHist.C069) & "', "
                        sSQL = sSQL & "'" & fSQLTexto(rHist.C070) & "', "
                        sSQL = sSQL & "'" & fSQLTexto(rHist.C071) & "', "
                        sSQL = sSQL & "'" & fSQLTexto(rHist.C072) & "', "
                        If Trim(rHist.C073) <> "" Then
                            sSQL = sSQL & oLib.CR_FormatData(rHist.C073, HSIS.BDClasse) & ", "
                        Else
                            sSQL = sSQL & "Null,"
                        End If
                        sSQL = sSQL & "'" & fSQLTexto(rHist.C074) & "'"
                        sSQL = sSQL & ")"
                        HSIS.BDConexao.Execute(sSQL)
                    End If
            End Select
            ' Reached only when every statement for the row succeeded; an unmatched person jumps
            ' straight to Pul without opening a transaction.
            HSIS.BDConexao.CommitTrans()
            bTransacao = False
Pul:
            ' Writes a blank line to close the log entry of a row that wrote one.
            If bResumoAberto Then
                oResumo.CR_GravaTexto("")
            End If
        Loop
        ' Any failed row, even one among many successful ones, shows the error message and opens
        ' the log; rows already committed stay in the database.
        If bErro Then
            ' The log name shown is HISTAFA_LOG plus the station number left-padded to four
            ' digits: station 7 gives "00007", whose right four characters make
            ' HISTAFA_LOG0007.TXT.
            VB6Methods.MsgBox6("Ocorreram erros na validação do arquivo HISTAFA.TXT." & vbNewLine & _
                "Foi criado o arquivo HISTAFA_LOG" & Microsoft.VisualBasic.Right(VB6Methods.String6(4, "0") & HSIS.NroEstacao, 4) & ".TXT contendo log de erros da importação em:" & vbNewLine & UCase(Me.TxtDir.Text) & " ", MsgBoxStyle.Critical, "Crítica")
            oResumo.CR_ExibeResumo(True)
        Else
            ' Without errors, a completion message appears only for this CustomID; other
            ' installations finish without one.
            If HSIS.CustomID = "CST0003" Then
                VB6Methods.MsgBox6("Processo de Importação Concluído!", MsgBoxStyle.Information, "Importação")
            End If
        End If
        ' Closes the input file, ends the progress display and finally closes the recordset from
        ' the last query.
        VB6FileMethods.FileClose6(Arquivo)
        oProgresso.CR_Termina()
        If Not oRs Is Nothing Then oRs.Close()
        oRs = Nothing
        Exit Sub
' Any runtime error in a row is logged with the row number, the error and the last SQL text built.
' Resume Pul then skips to the next row, so one bad row never stops the import. The row's
' statements run in one transaction, which is rolled back here, so none of them stay in effect.
ErrOp:
        ' oResumo is Nothing when the error happened before any log object existed, for example
        ' when the input file could not be opened; the error is only shown and the import ends.
        If oResumo Is Nothing Then
            VB6Methods.MsgBox6("Erro: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "Importação")
            oProgresso.CR_Termina()
            Exit Sub
        End If
        ' Only a row that got past BeginTrans is rolled back; a split or lookup failure has no
        ' open transaction.
        If bTransacao Then
            bTransacao = False
            HSIS.BDConexao.RollbackTrans()
        End If
        If Not bResumoAberto Then
            oResumo.CR_GravaTexto("Linha Processada: " & iLinha)
            bResumoAberto = True
        End If
        ' The SQL logged is the text built so far. For a failed statement it is that statement;
        ' for an error before any SQL of this row, it is still the previous row's last statement.
        oResumo.CR_GravaTexto("Erro: " & Err.Number & " - " & Err.Description & vbCrLf & "Instrução SQL: " & sSQL)
        bErro = True
        Resume Pul
        Resume
    End Sub

    ''' <summary>
    ''' Doubles each single quote so the value fits inside a '...' literal: a'b becomes a''b.
    ''' Callers add the surrounding quotes themselves.
    ''' </summary>
    Private Function fSQLTexto(ByVal sValor As String) As String
        Return Replace(sValor, "'", "''")
    End Function

    ''' <summary>
    ''' Val reads leading numeric characters and stops at the first other one, so "" gives 0 and
    ''' "12x" gives 12. Str then renders the number with a "." decimal separator and a leading space
    ''' for non-negative values, giving " 12".
    ''' </summary>
    Private Function fSQLNumero(ByVal sValor As String) As String
        Return Str(Val(sValor))
    End Function


End Class
