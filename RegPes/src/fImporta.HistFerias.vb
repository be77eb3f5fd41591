' Imports vacation history from the HISTFER.TXT file in the folder typed in TxtDir into the
' HIST_FERIAS_AQS and HIST_FERIAS_GOZO tables through HSIS.BDConexao. fHistFer reads the file
' twice: once only to count lines for the progress display in oProgresso, then again to parse and
' store each line. A line containing a semicolon is read as a delimited record, any other line as
' a fixed-width record, and both layouts fill the same local variables. Each parsed line is
' matched to a person through fBuscaCodAgrupMatr and fBuscaCodPessoa, then written as a
' delete-then-insert pair in each table. Any runtime error shows a message and ends the import at
' the shared cleanup label.
Imports ADODB
Imports VBLibrary.VB6FileMethods
Imports VBLibrary.VB6Methods
Imports VBLibrary.VB6VariantMethods

Partial Friend Class fImporta
    Inherits VBLibrary.VB6Form

    ''' <summary>
    ''' Runs the count pass, then the import pass, and always leaves through label L0, whether the
    ''' loop finishes or the error handler resumes there.
    ''' </summary>
    Public Function fHistFer() As Object
        'Esta função carrega o Histórico de Férias.
        On Error GoTo L1

        ' Parsed fields of the current line; the v-prefixed ones are Object so that an invalid
        ' date can be replaced by Null6 and later tested with IsDBNull.
        Dim sCodEmpresaTXT As String = ""
        Dim sCodFilialTXT As String = ""
        Dim sNroRegistTXT As String = ""
        Dim sMatricTXT As String = ""
        Dim sCodIntegracaoTXT As String = ""
        Dim vInicPerAquisitivoTXT As Object = Nothing
        Dim vFimPerAquisitivoTXT As Object = Nothing
        Dim vQtdeDiasDireitoTXT As Object = Nothing
        Dim sQtdeFaltasTXT As String = ""
        Dim sQtdePerdidosTXT As String = ""
        Dim sDiasSaldoTXT As String = ""
        Dim sDiasAntecipTXT As String = ""
        Dim sNroPeriodoGozoTXT As String = ""
        Dim vInicUsoFruicaoTXT As Object = Nothing
        Dim vFimUsoFruicaoTXT As Object = Nothing
        Dim vDataRetornoTXT As Object = Nothing
        Dim sAbonoPecTXT As String = ""
        Dim sAdto13TXT As String = ""
        Dim vDataPagamTXT As Object = Nothing
        Dim sDiasGozadosTXT As String = ""
        Dim sNroEmpresaOrigemTXT As String = ""
        Dim sNroFilialOrigemTXT As String = ""

        ' Total number of lines found in the first pass; it is the divisor for the progress step
        ' and the denominator shown in the title.
        Dim lContaReg As Integer
        Dim rsHIST_FERIAS_AQS As Recordset
        Dim rsHIST_FERIAS_GOZO As Recordset
        Dim lNroRegistro As Integer

        ' The same file number is reused for the second opening and is checked against zero in the
        ' cleanup at L0.
        Dim iFreeFile As Short = FreeFile6(0)
        Dim iSuccess As Short
        ' Holds the grouping code returned by fBuscaCodAgrupMatr as a two-character fixed-length
        ' value before it is passed to fBuscaCodPessoa.
        Dim Valor As New VBLibrary.VB6FixedString(2)
        Dim sSQL As String = ""

        ' The directory text is concatenated directly with the file name, so TxtDir must already
        ' end with a path separator.
        FileOpen6(iFreeFile, TxtDir.Text & "HISTFER.TXT", OpenMode.Input, OpenAccess.Default, OpenShare.Default, -1)

        Dim lCont As Integer = 0
        ' First pass only counts lines; the text read into Buffer is discarded.
        While Not EOF6(iFreeFile)
            lContaReg += 1

            lCont = lCont + 1
            ' The counter wraps from 101 back to 0, so the bar cycles while the total is still
            ' unknown.
            If lCont > 100 Then lCont = 0

            ' Buffer is not declared in this function, so each line read overwrites that shared
            ' member.
            Buffer = FileLineInput6(iFreeFile)
            oProgresso.CR_SetProgresso("Contagem de Registros", lCont * 1)
        End While
        FileClose6(iFreeFile)

        ' An empty file skips the whole import and goes straight to cleanup.
        If lContaReg > 0 Then

            Dim nIncremPrograsso As Single
            nIncremPrograsso = 100 / lContaReg

            iFreeFile = FreeFile6(0)
            ' Reopening restarts reading from the first line for the real import.
            FileOpen6(iFreeFile, TxtDir.Text & "HISTFER.TXT", OpenMode.Input, OpenAccess.Default, OpenShare.Default, -1)
            lCont = 0

            While Not EOF6(iFreeFile)
                Buffer = FileLineInput6(iFreeFile)
                lCont = lCont + 1
                oProgresso.CR_iTituloProcesso = "Importando Histórico de Férias -> " & lCont & "/" & lContaReg
                oProgresso.CR_SetProgresso("", lCont * nIncremPrograsso)

                ' The position of the first semicolon decides the layout: greater than zero means
                ' delimited, zero means fixed width.
                iSuccess = InStr(1, Buffer, ";")
                If iSuccess > 0 Then

                    ' In the delimited layout the first field is the company code, taken from
                    ' position 1 up to just before the first semicolon.
                    sCodEmpresaTXT = Trim(Mid(Buffer, 1, iSuccess - 1))
                    ' Lines for any other company are skipped without touching the database; the
                    ' fixed-width branch has no such check.
                    If Trim(sCodEmpresaTXT) <> Trim(HSIS.CodEmpresa) Then GoTo prox_linha
                    ' Each field runs from just after the current semicolon to just before the
                    ' next one, after which iSuccess advances. For "001;2;..." the branch is
                    ' Mid(Buffer, 5, 6 - 5) = "2". If a later semicolon is missing, InStr returns
                    ' 0, the length turns negative and Mid raises error 5, reported by the
                    ' handler.
                    sCodFilialTXT = Trim(Mid(Buffer, iSuccess + 1, InStr(iSuccess + 1, Buffer, ";") - (iSuccess + 1)))
                    iSuccess = InStr(iSuccess + 1, Buffer, ";")
                    sMatricTXT = Trim(Mid(Buffer, iSuccess + 1, InStr(iSuccess + 1, Buffer, ";") - (iSuccess + 1)))
                    iSuccess = InStr(iSuccess + 1, Buffer, ";")
                    sCodIntegracaoTXT = Trim(Mid(Buffer, iSuccess + 1, InStr(iSuccess + 1, Buffer, ";") - (iSuccess + 1)))
                    iSuccess = InStr(iSuccess + 1, Buffer, ";")
                    sNroRegistTXT = Trim(Mid(Buffer, iSuccess + 1, InStr(iSuccess + 1, Buffer, ";") - (iSuccess + 1)))
                    iSuccess = InStr(iSuccess + 1, Buffer, ";")
                    vInicPerAquisitivoTXT = Trim(Mid(Buffer, iSuccess + 1, InStr(iSuccess + 1, Buffer, ";") - (iSuccess + 1)))
                    iSuccess = InStr(iSuccess + 1, Buffer, ";")
                    ' A line without a valid start of the acquisition period is skipped, because
                    ' that date is part of the key of both tables.
                    If Not IsDate6(vInicPerAquisitivoTXT) Then GoTo prox_linha
                    vFimPerAquisitivoTXT = Trim(Mid(Buffer, iSuccess + 1, InStr(iSuccess + 1, Buffer, ";") - (iSuccess + 1)))
                    iSuccess = InStr(iSuccess + 1, Buffer, ";")
                    ' Optional dates that do not parse become Null6 and are written as SQL Null
                    ' further down.
                    If Not IsDate6(vFimPerAquisitivoTXT) Then vFimPerAquisitivoTXT = Null6
                    vQtdeDiasDireitoTXT = Trim(Mid(Buffer, iSuccess + 1, InStr(iSuccess + 1, Buffer, ";") - (iSuccess + 1)))
                    iSuccess = InStr(iSuccess + 1, Buffer, ";")
                    sQtdeFaltasTXT = Trim(Mid(Buffer, iSuccess + 1, InStr(iSuccess + 1, Buffer, ";") - (iSuccess + 1)))
                    iSuccess = InStr(iSuccess + 1, Buffer, ";")
                    sQtdePerdidosTXT = Trim(Mid(Buffer, iSuccess + 1, InStr(iSuccess + 1, Buffer, ";") - (iSuccess + 1)))
                    iSuccess = InStr(iSuccess + 1, Buffer, ";")
                    sDiasSaldoTXT = Trim(Mid(Buffer, iSuccess + 1, InStr(iSuccess + 1, Buffer, ";") - (iSuccess + 1)))
                    iSuccess = InStr(iSuccess + 1, Buffer, ";")
                    sDiasAntecipTXT = Trim(Mid(Buffer, iSuccess + 1, InStr(iSuccess + 1, Buffer, ";") - (iSuccess + 1)))
                    iSuccess = InStr(iSuccess + 1, Buffer, ";")
                    sNroPeriodoGozoTXT = Trim(Mid(Buffer, iSuccess + 1, InStr(iSuccess + 1, Buffer, ";") - (iSuccess + 1)))
                    iSuccess = InStr(iSuccess + 1, Buffer, ";")

                    ' A blank or zero gozo period number becomes 1, because Val("") returns 0;
                    ' this value is part of the HIST_FERIAS_GOZO key.
                    If Val(sNroPeriodoGozoTXT) = 0 Then sNroPeriodoGozoTXT = "1"

                    vInicUsoFruicaoTXT = Trim(Mid(Buffer, iSuccess + 1, InStr(iSuccess + 1, Buffer, ";") - (iSuccess + 1)))
                    iSuccess = InStr(iSuccess + 1, Buffer, ";")
                    If Not IsDate6(vInicUsoFruicaoTXT) Then vInicUsoFruicaoTXT = Null6
                    vFimUsoFruicaoTXT = Trim(Mid(Buffer, iSuccess + 1, InStr(iSuccess + 1, Buffer, ";") - (iSuccess + 1)))
                    iSuccess = InStr(iSuccess + 1, Buffer, ";")
                    If Not IsDate6(vFimUsoFruicaoTXT) Then vFimUsoFruicaoTXT = Null6
                    vDataRetornoTXT = Trim(Mid(Buffer, iSuccess + 1, InStr(iSuccess + 1, Buffer, ";") - (iSuccess + 1)))
                    iSuccess = InStr(iSuccess + 1, Buffer, ";")
                    If Not IsDate6(vDataRetornoTXT) Then vDataRetornoTXT = Null6
                    sAbonoPecTXT = Trim(Mid(Buffer, iSuccess + 1, InStr(iSuccess + 1, Buffer, ";") - (iSuccess + 1)))
                    iSuccess = InStr(iSuccess + 1, Buffer, ";")
                    sAdto13TXT = Trim(Mid(Buffer, iSuccess + 1, InStr(iSuccess + 1, Buffer, ";") - (iSuccess + 1)))
                    iSuccess = InStr(iSuccess + 1, Buffer, ";")
                    vDataPagamTXT = Trim(Mid(Buffer, iSuccess + 1, InStr(iSuccess + 1, Buffer, ";") - (iSuccess + 1)))
                    iSuccess = InStr(iSuccess + 1, Buffer, ";")
                    If Not IsDate6(vDataPagamTXT) Then vDataPagamTXT = Null6
                    sDiasGozadosTXT = Trim(Mid(Buffer, iSuccess + 1, InStr(iSuccess + 1, Buffer, ";") - (iSuccess + 1)))
                    iSuccess = InStr(iSuccess + 1, Buffer, ";")
                    sNroEmpresaOrigemTXT = Trim(Mid(Buffer, iSuccess + 1, InStr(iSuccess + 1, Buffer, ";") - (iSuccess + 1)))
                    iSuccess = InStr(iSuccess + 1, Buffer, ";")
                    ' The last field is limited to four characters and any semicolon is removed,
                    ' so "12;" and "12" both give "12".
                    sNroFilialOrigemTXT = Replace(Trim(Mid(Buffer, iSuccess + 1, 4)), ";", "")
                Else
                    'Codigo antigo
                    sCodEmpresaTXT = Trim(Mid(Buffer, 1, 3))
                    ' Fixed-width layout: company 1-3, branch 4-7, registration 8-17, integration
                    ' code 18-19, record number 20-29, then ten-character dates and two-character
                    ' counts, ending with origin company 105-107 and origin branch 108-111.
                    sCodFilialTXT = Trim(Mid(Buffer, 4, 4))
                    sMatricTXT = Trim(Mid(Buffer, 8, 10))
                    sCodIntegracaoTXT = Trim(Mid(Buffer, 18, 2))
                    sNroRegistTXT = Trim(Mid(Buffer, 20, 10))
                    vInicPerAquisitivoTXT = Trim(Mid(Buffer, 30, 10))
                    If Not IsDate6(vInicPerAquisitivoTXT) Then GoTo prox_linha
                    vFimPerAquisitivoTXT = Trim(Mid(Buffer, 40, 10))
                    If Not IsDate6(vFimPerAquisitivoTXT) Then vFimPerAquisitivoTXT = Null6
                    vQtdeDiasDireitoTXT = Trim(Mid(Buffer, 50, 2))
                    sQtdeFaltasTXT = Trim(Mid(Buffer, 52, 2))
                    sQtdePerdidosTXT = Trim(Mid(Buffer, 54, 2))
                    sDiasSaldoTXT = Trim(Mid(Buffer, 56, 2))
                    sDiasAntecipTXT = Trim(Mid(Buffer, 58, 2))
                    ' Only one character is read for the gozo period, so this layout holds periods
                    ' 1 to 9; zero or blank still becomes 1 below.
                    sNroPeriodoGozoTXT = Trim(Mid(Buffer, 60, 1))
                    If Val(sNroPeriodoGozoTXT) = 0 Then sNroPeriodoGozoTXT = "1"
                    vInicUsoFruicaoTXT = Trim(Mid(Buffer, 61, 10))
                    If Not IsDate6(vInicUsoFruicaoTXT) Then vInicUsoFruicaoTXT = Null6
                    vFimUsoFruicaoTXT = Trim(Mid(Buffer, 71, 10))
                    If Not IsDate6(vFimUsoFruicaoTXT) Then vFimUsoFruicaoTXT = Null6
                    vDataRetornoTXT = Trim(Mid(Buffer, 81, 10))
                    If Not IsDate6(vDataRetornoTXT) Then vDataRetornoTXT = Null6
                    sAbonoPecTXT = Trim(Mid(Buffer, 91, 1))
                    sAdto13TXT = Trim(Mid(Buffer, 92, 1))
                    vDataPagamTXT = Trim(Mid(Buffer, 93, 10))
                    If Not IsDate6(vDataPagamTXT) Then vDataPagamTXT = Null6
                    sDiasGozadosTXT = Trim(Mid(Buffer, 103, 2))
                    sNroEmpresaOrigemTXT = Trim(Mid(Buffer, 105, 3))
                    sNroFilialOrigemTXT = Trim(Mid(Buffer, 108, 4))
                End If

                ' The integration code is translated into a grouping code before the person
                ' lookup.
                Valor.Value = fBuscaCodAgrupMatr(sCodIntegracaoTXT)

                ' Branch and registration are converted with Val, so leading zeros or trailing
                ' non-numeric text do not affect the match.
                lNroRegistro = fBuscaCodPessoa(sCodEmpresaTXT, Val(sCodFilialTXT), Valor.Value, Val(sMatricTXT))

                ' A zero result means no matching person, and the line is skipped silently with
                ' nothing written.
                If lNroRegistro Then
                    ' The origin company and branch replace the file values only after the lookup,
                    ' so the lookup uses the file values while the stored columns receive the
                    ' origin ones.
                    If Not Trim(sNroEmpresaOrigemTXT) = "" Then sCodEmpresaTXT = sNroEmpresaOrigemTXT
                    If Not Val(sNroFilialOrigemTXT) = 0 Then sCodFilialTXT = sNroFilialOrigemTXT
                    'Gravando informações do período aquisitivo
                    sSQL = "DELETE FROM HIST_FERIAS_AQS"
                    sSQL = sSQL & " WHERE "
                    sSQL = sSQL & "hfaCodPessoa = " & lNroRegistro
                    sSQL = sSQL & " AND "
                    ' The date literal is built by oLib.CR_FormatData according to HSIS.BDClasse,
                    ' the same way in the DELETE and the INSERT, so both address the same key.
                    sSQL = sSQL & "hFAInicPerAquisitivo = " & oLib.CR_FormatData(vInicPerAquisitivoTXT, HSIS.BDClasse)
                    ' Deleting the existing row first means importing the same file again replaces
                    ' rows instead of duplicating them.
                    HSIS.BDConexao.Execute(sSQL)
                    sSQL = "INSERT INTO HIST_FERIAS_AQS "
                    sSQL = sSQL & "("
                    sSQL = sSQL & "hfaCodPessoa, "
                    sSQL = sSQL & "hfaInicPerAquisitivo, "
                    sSQL = sSQL & "hfaFimPerAquisitivo, "
                    sSQL = sSQL & "hfaQtdeDiasDireito, "
                    sSQL = sSQL & "hfaQtdeFaltas, "
                    sSQL = sSQL & "hfaQtdeDiasPerdidos, "
                    sSQL = sSQL & "hfaDiasSaldo, "
                    sSQL = sSQL & "hfaDiasAntecipacao, "
                    sSQL = sSQL & "hfaCodEmpresa, "
                    sSQL = sSQL & "hfaNroFilial, "
                    sSQL = sSQL & "hfaNroMatrExterno, "
                    sSQL = sSQL & "hfaNroRegistro"
                    sSQL = sSQL & ")"
                    sSQL = sSQL & " VALUES "
                    sSQL = sSQL & "("
                    sSQL = sSQL & lNroRegistro & ", "
                    sSQL = sSQL & oLib.CR_FormatData(vInicPerAquisitivoTXT, HSIS.BDClasse) & ", "
                    If Not IsDBNull(vFimPerAquisitivoTXT) Then
                        sSQL = sSQL & oLib.CR_FormatData(vFimPerAquisitivoTXT, HSIS.BDClasse) & ", "
                    Else
                        sSQL = sSQL & "Null" & ", "
                    End If
                    ' Str(Val(...)) turns blank or non-numeric text into 0 and always uses a
                    ' period as the decimal point; "30" becomes " 30".
                    sSQL = sSQL & Str(Val(vQtdeDiasDireitoTXT)) & ", "
                    sSQL = sSQL & Str(Val(sQtdeFaltasTXT)) & ", "
                    sSQL = sSQL & Str(Val(sQtdePerdidosTXT)) & ", "
                    sSQL = sSQL & Str(Val(sDiasSaldoTXT)) & ", "
                    sSQL = sSQL & Str(Val(sDiasAntecipTXT)) & ", "
                    ' The company code is the only quoted text value, so its apostrophes are
                    ' doubled to keep the literal intact.
                    sSQL = sSQL & "'" & Replace(sCodEmpresaTXT, "'", "''") & "', "
                    sSQL = sSQL & Str(Val(sCodFilialTXT)) & ", "
                    sSQL = sSQL & Str(Val(sMatricTXT)) & ", "
                    sSQL = sSQL & Str(Val(sNroRegistTXT))
                    sSQL = sSQL & ")"
                    HSIS.BDConexao.Execute(sSQL)

                    'Gravando informações do gozo das férias
                    sSQL = "DELETE FROM HIST_FERIAS_GOZO"
                    sSQL = sSQL & " WHERE "
                    sSQL = sSQL & "hfgCodPessoa = " & lNroRegistro
                    sSQL = sSQL & " AND "
                    sSQL = sSQL & "hfgInicPerAquisitivo = " & oLib.CR_FormatData(vInicPerAquisitivoTXT, HSIS.BDClasse)
                    sSQL = sSQL & " AND "
                    sSQL = sSQL & "hfgNroPeriodoGozo = " & Str(Val(sNroPeriodoGozoTXT))
                    HSIS.BDConexao.Execute(sSQL)

                    sSQL = "INSERT INTO HIST_FERIAS_GOZO "
                    sSQL = sSQL & "("
                    sSQL = sSQL & "hfgCodPessoa, "
                    sSQL = sSQL & "hfgInicPerAquisitivo, "
                    sSQL = sSQL & "hfgFimPerAquisitivo, "
                    sSQL = sSQL & "hfgNroPeriodoGozo, "
                    sSQL = sSQL & "hfgInicUsoFruicao, "
                    sSQL = sSQL & "hfgFimUsoFruicao, "
                    sSQL = sSQL & "hfgDataRetorno, "
                    sSQL = sSQL & "hfgAbonoPecuniario, "
                    sSQL = sSQL & "hfgAdto13Salario, "
                    sSQL = sSQL & "hfgDataPagamento, "
                    sSQL = sSQL & "hfgDiasGozados"
                    sSQL = sSQL & ")"
                    sSQL = sSQL & " VALUES "
                    sSQL = sSQL & "("
                    sSQL = sSQL & lNroRegistro & ", "
                    sSQL = sSQL & oLib.CR_FormatData(vInicPerAquisitivoTXT, HSIS.BDClasse) & ", "
                    ' The end of the acquisition period is stored again here, written as Null when
                    ' it did not parse as a date.
                    If Not IsDBNull(vFimPerAquisitivoTXT) Then
                        sSQL = sSQL & oLib.CR_FormatData(vFimPerAquisitivoTXT, HSIS.BDClasse) & ", "
                    Else
                        sSQL = sSQL & "Null" & ", "
                    End If
                    sSQL = sSQL & Str(Val(sNroPeriodoGozoTXT)) & ", "
                    If Not IsDBNull(vInicUsoFruicaoTXT) Then
                        sSQL = sSQL & oLib.CR_FormatData(vInicUsoFruicaoTXT, HSIS.BDClasse) & ", "
                    Else
                        sSQL = sSQL & "Null" & ", "
                    End If
                    If Not IsDBNull(vFimUsoFruicaoTXT) Then
                        sSQL = sSQL & oLib.CR_FormatData(vFimUsoFruicaoTXT, HSIS.BDClasse) & ", "
                    Else
                        sSQL = sSQL & "Null" & ", "
                    End If
                    If Not IsDBNull(vDataRetornoTXT) Then
                        sSQL = sSQL & oLib.CR_FormatData(vDataRetornoTXT, HSIS.BDClasse) & ", "
                    Else
                        sSQL = sSQL & "Null" & ", "
                    End If
                    ' Abono and 13th salary advance flags are written as numbers; a blank field is
                    ' stored as 0.
                    sSQL = sSQL & Str(Val(sAbonoPecTXT)) & ", "
                    sSQL = sSQL & Str(Val(sAdto13TXT)) & ", "
                    If Not IsDBNull(vDataPagamTXT) Then
                        sSQL = sSQL & oLib.CR_FormatData(vDataPagamTXT, HSIS.BDClasse) & ", "
                    Else
                        sSQL = sSQL & "Null" & ", "
                    End If
                    sSQL = sSQL & Str(Val(sDiasGozadosTXT))
                    sSQL = sSQL & ")"
                    HSIS.BDConexao.Execute(sSQL)
                End If
' Target for every skipped line; control returns to the loop condition and the next line.
prox_linha:
            End While

        End If

L0:
        If Not rsHIST_FERIAS_AQS Is Nothing Then rsHIST_FERIAS_AQS.Close()
        rsHIST_FERIAS_AQS = Nothing

        If Not rsHIST_FERIAS_GOZO Is Nothing Then rsHIST_FERIAS_GOZO.Close()
        rsHIST_FERIAS_GOZO = Nothing

        ' Closes the file opened for the import pass; this also runs after an error, because the
        ' handler resumes at L0.
        If Not iFreeFile = 0 Then FileClose6(iFreeFile)

        Exit Function

L1:
        ' Error 5 is what Mid raises for a negative length, as with a line that has too few
        ' semicolons, so that message names the line number held in lCont.
        If Err.Number = 5 Then
            MsgBox6("Dados para importação incompletos na linha " & lCont & vbCrLf & vbCrLf & CStr(Err.Number) & " - " & ErrorToString(), MsgBoxStyle.Critical, "Histórico de férias (fHistFer)")
        Else
            MsgBox6(CStr(Err.Number) & " - " & ErrorToString(), MsgBoxStyle.Critical, "Histórico de férias (fHistFer)")
        End If
        ' Execution continues at the cleanup, so the lines after the failing one are not imported,
        ' while rows already written for earlier lines stay in the tables.
        Resume L0
    End Function

End Class
