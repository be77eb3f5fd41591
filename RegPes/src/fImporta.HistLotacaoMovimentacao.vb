' Imports two text files from the directory in TxtDir.Text into history tables: HISTLOT.TXT goes
' into HIST_LOTACAO and HISTMOV.TXT into HIST_MOVIMENTACAO. Both functions follow the same path. A
' first pass counts the lines, and a second pass reads each line as either semicolon-delimited or
' fixed-width. Lines whose date does not parse are skipped, and the person is resolved through
' fBuscaCodAgrupMatr and fBuscaCodPessoa. Each kept line then becomes an INSERT or an UPDATE,
' chosen by a SELECT on the row's key. The current line is held in the shared Buffer variable, and
' all SQL runs on HSIS.BDConexao.
Imports VBLibrary

Partial Friend Class fImporta
    Inherits VB6Form

    ''' <summary>
    ''' Loads the lotação history. A row is identified by person code, entry date and lotação code,
    ''' so re-importing the same file updates rows instead of duplicating them.
    ''' </summary>
    Function fHistLot() '-> Historico de Lotacao

        Dim rs As ADODB.Recordset

        ' Any runtime error, including one raised by a malformed line, jumps to Trata_Erro. That
        ' handler reports the error and resumes at Fim, so the import stops at the first failing
        ' line and keeps whatever earlier lines already wrote.
        On Error GoTo Trata_Erro

        Dim sEmpresa$ = ""
        Dim sNroFilial$ = ""
        Dim scCodAgrupMatr As String = ""
        Dim sNroMatrExterno$ = ""
        ' Holds the date as the raw text taken from the file. IsDate6 checks it, and CR_FormatData
        ' turns it into a SQL date literal.
        Dim vDateTime_DataEntrada = Nothing
        Dim sCodLotacao$ = ""
        Dim sNroRegistro$ = ""
        Dim sIBGE$ = ""
        Dim sFilialNova$ = ""
        Dim iCodPessoa As Integer

        '
        ' Variaveis Visual Basic
        '
        Dim Arquivo As Short
        ' Arquivo stays nonzero once a number is assigned, which is what lets the cleanup at Fim
        ' close the file on both the normal and the error path.
        Arquivo = VB6FileMethods.FreeFile6(0)
        ' Assigning to this object keeps the grouping code at a fixed width of two characters
        ' before it is passed to fBuscaCodPessoa.
        Dim fsCodAgrupMatr As New VB6FixedString(2)
        Dim sSql As String = ""

        '
        ' Calculo para atualizacao do progresso
        '
        VB6FileMethods.FileOpen6(Arquivo, TxtDir.Text & "HISTLOT.TXT", OpenMode.Input, OpenAccess.Default, OpenShare.Default, -1)
        Dim TotalCont As Integer
        Dim Contr As Integer
        Contr = 0
        Do While Not VB6FileMethods.EOF6(Arquivo)
            TotalCont = TotalCont + 1
            Contr = Contr + 1
            If Contr > 100 Then
                Contr = 0
            End If
            ' The line is read only to advance the file, and its contents are discarded.
            Buffer = VB6FileMethods.FileLineInput6(Arquivo)
            CR77Lib.oProgresso.CR_SetProgresso("Contagem de Registros", Contr * 1)
        Loop
        VB6FileMethods.FileClose6(Arquivo)
        '
        ' Buscar informacoes
        '
        Dim PercProg As Single
        ' An empty file skips the whole import, which also avoids dividing by zero below.
        If TotalCont > 0 Then
            PercProg = 100 / (TotalCont)
            Arquivo = VB6FileMethods.FreeFile6(0)
            VB6FileMethods.FileOpen6(Arquivo, TxtDir.Text & "HISTLOT.TXT", OpenMode.Input, OpenAccess.Default, OpenShare.Default, -1)
            ' From here on, Contr is the real line number used in the title and in the error
            ' message.
            Contr = 0
            Do While Not VB6FileMethods.EOF6(Arquivo)
                Buffer = VB6FileMethods.FileLineInput6(Arquivo)
                Contr = Contr + 1
                CR77Lib.oProgresso.CR_iTituloProcesso = "Importando Histórico de Lotações -> " & Contr & "/" & TotalCont
                CR77Lib.oProgresso.CR_SetProgresso("", Contr * PercProg)
                Dim PosP As Short
                ' Any semicolon in the line selects the delimited layout, and a line without one
                ' is read by fixed positions.
                PosP = InStr(1, Buffer, ";")
                If PosP > 0 Then
                    '
                    ' Carrega informações
                    '
                    sEmpresa = Trim(Mid(Buffer, 1, PosP - 1))
                    ' Each field runs from just after the current semicolon up to the next one. In
                    ' "001;0012;345", PosP is 4 and the next semicolon is at 9, so the length is
                    ' 9-5=4 and the field is "0012". If the next semicolon is missing, InStr
                    ' returns 0, the length goes negative and Mid raises error 5.
                    sNroFilial = Trim(Mid(Buffer, PosP + 1, InStr(PosP + 1, Buffer, ";") - (PosP + 1)))
                    PosP = InStr(PosP + 1, Buffer, ";")
                    sNroMatrExterno = Trim(Mid(Buffer, PosP + 1, InStr(PosP + 1, Buffer, ";") - (PosP + 1)))
                    PosP = InStr(PosP + 1, Buffer, ";")
                    scCodAgrupMatr = Trim(Mid(Buffer, PosP + 1, InStr(PosP + 1, Buffer, ";") - (PosP + 1)))
                    PosP = InStr(PosP + 1, Buffer, ";")
                    sNroRegistro = Trim(Mid(Buffer, PosP + 1, InStr(PosP + 1, Buffer, ";") - (PosP + 1)))
                    PosP = InStr(PosP + 1, Buffer, ";")
                    ' The date is checked before the remaining fields are read, so a header or
                    ' junk line with no valid date is skipped without error.
                    vDateTime_DataEntrada = Trim(Mid(Buffer, PosP + 1, InStr(PosP + 1, Buffer, ";") - (PosP + 1)))
                    PosP = InStr(PosP + 1, Buffer, ";")
                    If VB6Methods.IsDate6(vDateTime_DataEntrada) Then
                        sCodLotacao = Trim(Mid(Buffer, PosP + 1, InStr(PosP + 1, Buffer, ";") - (PosP + 1)))
                        PosP = InStr(PosP + 1, Buffer, ";")
                        sIBGE = Trim(Mid(Buffer, PosP + 1, InStr(PosP + 1, Buffer, ";") - (PosP + 1)))
                        PosP = InStr(PosP + 1, Buffer, ";")
                        ' The last field takes at most four characters after the previous
                        ' semicolon and strips any semicolon, so a trailing ";" is optional: "12;"
                        ' becomes "12".
                        sFilialNova = Replace(Trim(Mid(Buffer, PosP + 1, 4)), ";", "")
                    Else
                        GoTo Proximo
                    End If
                Else
                    '
                    ' Carrega informações (posições fixas)
                    '
                    sEmpresa = Trim(Mid(Buffer, 1, 3))
                    sNroFilial = Trim(Mid(Buffer, 4, 5))
                    sNroMatrExterno = Trim(Mid(Buffer, 9, 10))
                    scCodAgrupMatr = Trim(Mid(Buffer, 19, 2))
                    sNroRegistro = Trim(Mid(Buffer, 21, 10))
                    vDateTime_DataEntrada = Trim(Mid(Buffer, 31, 10))
                    If VB6Methods.IsDate6(vDateTime_DataEntrada) Then
                        sCodLotacao = Trim(Mid(Buffer, 41, 17))
                        sIBGE = Trim(Mid(Buffer, 58, 3))
                        sFilialNova = Trim(Mid(Buffer, 61, 4))
                    Else
                        GoTo Proximo
                    End If
                End If

                '
                ' Buscar informacoes de referencia para inclusao
                '
                fsCodAgrupMatr.Value = fBuscaCodAgrupMatr(scCodAgrupMatr)
                ' Val turns non-numeric text into 0. A branch above 32767 overflows CShort and
                ' ends the import through the generic error message.
                iCodPessoa = fBuscaCodPessoa(sEmpresa, CShort(Val(sNroFilial)), fsCodAgrupMatr.Value, CInt(Val(sNroMatrExterno)))
                ' A zero person code means no match, and such lines are skipped silently.
                If iCodPessoa Then
                    ' A non-blank IBGE field replaces the stored company code, and a new branch
                    ' replaces the branch only when its numeric value is nonzero. A value of
                    ' "0000" therefore keeps the original branch.
                    If Trim(sIBGE) <> "" Then
                        sEmpresa = sIBGE
                    End If
                    If Val(sFilialNova) Then
                        sNroFilial = sFilialNova
                    End If
                    '
                    ' Atualiza Lotação Historico
                    '
                    sSql = "SELECT *"
                    sSql = sSql & " FROM "
                    sSql = sSql & "HIST_LOTACAO"
                    sSql = sSql & " WHERE "
                    sSql = sSql & "hltCodPessoa = " & iCodPessoa
                    sSql = sSql & " AND "
                    sSql = sSql & "hltDataEntrada = " & CR77Lib.oLib.CR_FormatData(vDateTime_DataEntrada, HSIS.BDClasse)
                    sSql = sSql & " AND "
                    ' Single quotes are doubled so that the code can sit inside a SQL string
                    ' literal.
                    sSql = sSql & "hltCodLotacao = '" & Replace(sCodLotacao, "'", "''") & "'"
                    ' The recordset from the previous line is closed before the variable is
                    ' reused.
                    If Not rs Is Nothing Then
                        rs.Close()
                    End If
                    rs = HSIS.BDConexao.Execute(sSql, , 0)

                    ' No row found means a new history entry. Otherwise only the non-key columns
                    ' are rewritten.
                    If rs.EOF() Then
                        sSql = "INSERT INTO HIST_LOTACAO "
                        sSql = sSql & "("
                        sSql = sSql & "hltCodPessoa, "
                        sSql = sSql & "hltDataEntrada, "
                        sSql = sSql & "hltCodLotacao, "
                        sSql = sSql & "hltCodEmpresa, "
                        sSql = sSql & "hltNroFilial, "
                        sSql = sSql & "hltNroMatrExterno, "
                        sSql = sSql & "hltNroRegistro"
                        sSql = sSql & ")"
                        sSql = sSql & " VALUES "
                        sSql = sSql & "("
                        sSql = sSql & iCodPessoa & ", "
                        sSql = sSql & CR77Lib.oLib.CR_FormatData(vDateTime_DataEntrada, HSIS.BDClasse) & ","
                        sSql = sSql & "'" & Replace(sCodLotacao, "'", "''") & "', "
                        sSql = sSql & "'" & Replace(sEmpresa, "'", "''") & "', "
                        ' Numeric columns go through Val, so text such as "12A" is stored as 12
                        ' and empty text as 0.
                        sSql = sSql & Val(sNroFilial) & ", "
                        sSql = sSql & Val(sNroMatrExterno) & ", "
                        sSql = sSql & Val(sNroRegistro)
                        sSql = sSql & ")"
                    Else
                        sSql = "UPDATE HIST_LOTACAO SET "
                        sSql = sSql & "hltCodEmpresa = '" & Replace(sEmpresa, "'", "''") & "', "
                        sSql = sSql & "hltNroFilial = " & Val(sNroFilial) & ", "
                        sSql = sSql & "hltNroMatrExterno = " & Val(sNroMatrExterno) & ", "
                        sSql = sSql & "hltNroRegistro = " & Val(sNroRegistro)
                        sSql = sSql & " WHERE "
                        sSql = sSql & "hltCodPessoa = " & iCodPessoa
                        sSql = sSql & " AND "
                        sSql = sSql & "hltDataEntrada = " & CR77Lib.oLib.CR_FormatData(vDateTime_DataEntrada, HSIS.BDClasse)
                        sSql = sSql & " AND "
                        sSql = sSql & "hltCodLotacao = '" & Replace(sCodLotacao, "'", "''") & "'"
                    End If
                    ' The statement for each line is executed as soon as it is built.
                    HSIS.BDConexao.Execute(sSql)
                    '
                    ' Proximo
                    '
                End If

' Reached both by skipped lines and after a processed line, and then moves on to the next line.
Proximo:
            Loop
        End If

' Shared cleanup for normal completion and for errors, since the handler resumes here.
Fim:
        If Not rs Is Nothing Then
            rs.Close()
        End If
        rs = Nothing
        If Arquivo <> 0 Then
            VB6FileMethods.FileClose6(Arquivo)
        End If
        Exit Function

Trata_Erro:
        ' Error 5 is what Mid raises when a delimited line has too few semicolons, so it is
        ' reported as incomplete data together with the line number.
        If Err().Number = 5 Then
            VB6Methods.MsgBox6("Dados para importação incompletos na linha " & Contr & vbCrLf & vbCrLf & Err().Number & " - " & ErrorToString(), MsgBoxStyle.Critical, "Histórico de Lotações (fHistLot)")
        Else
            VB6Methods.MsgBox6(Err().Number & " - " & ErrorToString(), MsgBoxStyle.Critical, "Histórico de Lotações (fHistLot)")
        End If
        ' Resume clears the error state and runs the cleanup at Fim.
        Resume Fim

    End Function

    ''' <summary>
    ''' Loads the movimentação history in the same way. A row is identified by person code, movement
    ''' date and movement type, and the CAGED, RAIS and REMAG codes are stored alongside it.
    ''' </summary>
    Function fHistMov() '-> Historico de Movimentacao

        Dim rs As ADODB.Recordset
        Dim rsEmp As ADODB.Recordset

        ' As in fHistLot, the first error ends the whole import after the message box, and lines
        ' already processed remain in the table.
        On Error GoTo Trata_Erro

        Dim sEmpresa$ = ""
        Dim sNroFilial$ = ""
        Dim scCodAgrupMatr As String = ""
        Dim sNroMatrExterno$ = ""
        Dim vDateTime_DataMovimentacao = Nothing
        Dim sTipoMovimentacao$ = ""
        Dim sNroRegistro$ = ""
        Dim sCodMovimCAGED$ = ""
        Dim sCodMovimRAIS$ = ""
        Dim sCodMovimREMAG$ = ""
        Dim sIBGE$ = ""
        Dim sFilialNova$ = ""
        Dim iCodPessoa As Integer

        '
        ' Variaveis Visual Basic
        '
        Dim Arquivo As Short
        ' Arquivo stays nonzero once assigned, which lets the cleanup at Fim close the file.
        Arquivo = VB6FileMethods.FreeFile6(0)
        Dim fsCodAgrupMatr As New VB6FixedString(2)
        Dim sSql As String = ""

        '
        ' Calculo para atualizacao do progresso
        '
        VB6FileMethods.FileOpen6(Arquivo, TxtDir.Text & "HISTMOV.TXT", OpenMode.Input, OpenAccess.Default, OpenShare.Default, -1)
        Dim TotalCont As Integer
        Dim Contr As Integer
        Contr = 0
        ' A counting-only pass, with the same 1 to 100 cycling display as in fHistLot.
        Do While Not VB6FileMethods.EOF6(Arquivo)
            TotalCont = TotalCont + 1
            Contr = Contr + 1
            If Contr > 100 Then
                Contr = 0
            End If
            Buffer = VB6FileMethods.FileLineInput6(Arquivo)
            CR77Lib.oProgresso.CR_SetProgresso("Contagem de Registros", Contr * 1)
        Loop
        VB6FileMethods.FileClose6(Arquivo)
        '
        ' Buscar informacoes
        '
        Dim PercProg As Single
        If TotalCont > 0 Then
            ' With 400 lines each line advances the bar by 0.25%.
            PercProg = 100 / (TotalCont)
            Arquivo = VB6FileMethods.FreeFile6(0)
            VB6FileMethods.FileOpen6(Arquivo, TxtDir.Text & "HISTMOV.TXT", OpenMode.Input, OpenAccess.Default, OpenShare.Default, -1)
            Contr = 0
            Do While Not VB6FileMethods.EOF6(Arquivo)
                Buffer = VB6FileMethods.FileLineInput6(Arquivo)
                Contr = Contr + 1
                CR77Lib.oProgresso.CR_iTituloProcesso = "Importando Histórico de Movimentações -> " & Contr & "/" & TotalCont
                CR77Lib.oProgresso.CR_SetProgresso("", Contr * PercProg)
                Dim PosP As Short
                ' Any semicolon selects the delimited layout, and otherwise the fixed positions
                ' below apply.
                PosP = InStr(1, Buffer, ";")
                If PosP > 0 Then
                    '
                    ' Carrega informações
                    '
                    sEmpresa = Trim(Mid(Buffer, 1, PosP - 1))
                    sNroFilial = Trim(Mid(Buffer, PosP + 1, InStr(PosP + 1, Buffer, ";") - (PosP + 1)))
                    PosP = InStr(PosP + 1, Buffer, ";")
                    sNroMatrExterno = Trim(Mid(Buffer, PosP + 1, InStr(PosP + 1, Buffer, ";") - (PosP + 1)))
                    PosP = InStr(PosP + 1, Buffer, ";")
                    scCodAgrupMatr = Trim(Mid(Buffer, PosP + 1, InStr(PosP + 1, Buffer, ";") - (PosP + 1)))
                    PosP = InStr(PosP + 1, Buffer, ";")
                    ' In this file the date comes right after the grouping code, and the registro
                    ' number comes later, after the REMAG code.
                    vDateTime_DataMovimentacao = Trim(Mid(Buffer, PosP + 1, InStr(PosP + 1, Buffer, ";") - (PosP + 1)))
                    PosP = InStr(PosP + 1, Buffer, ";")
                    ' Lines whose date does not parse are skipped before the remaining fields are
                    ' read.
                    If VB6Methods.IsDate6(vDateTime_DataMovimentacao) Then
                        sTipoMovimentacao = Trim(Mid(Buffer, PosP + 1, InStr(PosP + 1, Buffer, ";") - (PosP + 1)))
                        PosP = InStr(PosP + 1, Buffer, ";")
                        sCodMovimCAGED = Trim(Mid(Buffer, PosP + 1, InStr(PosP + 1, Buffer, ";") - (PosP + 1)))
                        PosP = InStr(PosP + 1, Buffer, ";")
                        sCodMovimRAIS = Trim(Mid(Buffer, PosP + 1, InStr(PosP + 1, Buffer, ";") - (PosP + 1)))
                        PosP = InStr(PosP + 1, Buffer, ";")
                        sCodMovimREMAG = Trim(Mid(Buffer, PosP + 1, InStr(PosP + 1, Buffer, ";") - (PosP + 1)))
                        PosP = InStr(PosP + 1, Buffer, ";")
                        sNroRegistro = Trim(Mid(Buffer, PosP + 1, InStr(PosP + 1, Buffer, ";") - (PosP + 1)))
                        PosP = InStr(PosP + 1, Buffer, ";")
                        sIBGE = Trim(Mid(Buffer, PosP + 1, InStr(PosP + 1, Buffer, ";") - (PosP + 1)))
                        PosP = InStr(PosP + 1, Buffer, ";")
                        ' The last field is cut to four characters and stripped of semicolons, so
                        ' a trailing ";" is optional.
                        sFilialNova = Replace(Trim(Mid(Buffer, PosP + 1, 4)), ";", "")
                    Else
                        GoTo Proximo
                    End If
                Else
                    '
                    ' Carrega informações (posições fixas)
                    '
                    sEmpresa = Trim(Mid(Buffer, 1, 3))
                    sNroFilial = Trim(Mid(Buffer, 4, 4))
                    sNroMatrExterno = Trim(Mid(Buffer, 8, 10))
                    scCodAgrupMatr = Trim(Mid(Buffer, 18, 2))
                    vDateTime_DataMovimentacao = Trim(Mid(Buffer, 20, 10))
                    If VB6Methods.IsDate6(vDateTime_DataMovimentacao) Then
                        sTipoMovimentacao = Trim(Mid(Buffer, 30, 2))
                        sCodMovimCAGED = Trim(Mid(Buffer, 32, 2))
                        sCodMovimRAIS = Trim(Mid(Buffer, 34, 2))
                        sCodMovimREMAG = Trim(Mid(Buffer, 36, 2))
                        sNroRegistro = Trim(Mid(Buffer, 38, 10))
                        sIBGE = Trim(Mid(Buffer, 48, 3))
                        sFilialNova = Trim(Mid(Buffer, 51, 4))
                    Else
                        GoTo Proximo
                    End If
                End If

                '
                ' Buscar informacoes de referencia para inclusao
                '
                fsCodAgrupMatr.Value = fBuscaCodAgrupMatr(scCodAgrupMatr)
                ' The lookup uses the company and branch from the file, before the overrides below
                ' replace them for storage.
                iCodPessoa = fBuscaCodPessoa(sEmpresa, CShort(Val(sNroFilial)), fsCodAgrupMatr.Value, CInt(Val(sNroMatrExterno)))
                ' Lines whose person code comes back as zero write nothing.
                If iCodPessoa Then
                    If Trim(sIBGE) <> "" Then
                        sEmpresa = sIBGE
                    End If
                    ' The new branch replaces the branch only when its numeric value is nonzero.
                    If Val(sFilialNova) Then
                        sNroFilial = sFilialNova
                    End If
                    '
                    ' Atualiza Movimentação Historico
                    '
                    sSql = "SELECT *"
                    sSql = sSql & " FROM "
                    sSql = sSql & "HIST_MOVIMENTACAO"
                    sSql = sSql & " WHERE "
                    sSql = sSql & "hmvCodPessoa = " & iCodPessoa
                    sSql = sSql & " AND "
                    sSql = sSql & "hmvDataMovimentacao = " & CR77Lib.oLib.CR_FormatData(vDateTime_DataMovimentacao, HSIS.BDClasse)
                    sSql = sSql & " AND "
                    sSql = sSql & "hmvTipoMovimentacao = '" & Replace(sTipoMovimentacao, "'", "''") & "'"
                    ' The recordset from the previous line is closed before reuse.
                    If Not rs Is Nothing Then
                        rs.Close()
                    End If
                    rs = HSIS.BDConexao.Execute(sSql, , 0)

                    ' No row found means a new entry. Otherwise the three movement codes, the
                    ' company, the branch and the numbers are rewritten under the same key.
                    If rs.EOF() Then
                        sSql = "INSERT INTO HIST_MOVIMENTACAO "
                        sSql = sSql & "("
                        sSql = sSql & "hmvCodPessoa, "
                        sSql = sSql & "hmvDataMovimentacao, "
                        sSql = sSql & "hmvTipoMovimentacao, "
                        sSql = sSql & "hmvCodMovimCAGED, "
                        sSql = sSql & "hmvCodMovimRAIS, "
                        sSql = sSql & "hmvCodMovimREMAG, "
                        sSql = sSql & "hmvCodEmpresa, "
                        sSql = sSql & "hmvNroFilial, "
                        sSql = sSql & "hmvNroMatrExterno, "
                        sSql = sSql & "hmvNroRegistro"
                        sSql = sSql & ")"
                        sSql = sSql & " VALUES "
                        sSql = sSql & "("
                        sSql = sSql & iCodPessoa & ", "
                        sSql = sSql & CR77Lib.oLib.CR_FormatData(vDateTime_DataMovimentacao, HSIS.BDClasse) & ", "
                        sSql = sSql & "'" & Replace(sTipoMovimentacao, "'", "''") & "', "
                        sSql = sSql & "'" & Replace(sCodMovimCAGED, "'", "''") & "', "
                        sSql = sSql & "'" & Replace(sCodMovimRAIS, "'", "''") & "', "
                        sSql = sSql & "'" & Replace(sCodMovimREMAG, "'", "''") & "', "
                        sSql = sSql & "'" & Replace(sEmpresa, "'", "''") & "', "
                        ' Numeric columns pass through Val, so empty or non-numeric text becomes
                        ' 0.
                        sSql = sSql & Val(sNroFilial) & ", "
                        sSql = sSql & Val(sNroMatrExterno) & ", "
                        sSql = sSql & Val(sNroRegistro)
                        sSql = sSql & ")"
                    Else
                        sSql = "UPDATE HIST_MOVIMENTACAO SET "
                        sSql = sSql & "hmvCodMovimCAGED = '" & Replace(sCodMovimCAGED, "'", "''") & "', "
                        sSql = sSql & "hmvCodMovimRAIS = '" & Replace(sCodMovimRAIS, "'", "''") & "', "
                        sSql = sSql & "hmvCodMovimREMAG = '" & Replace(sCodMovimREMAG, "'", "''") & "', "
                        sSql = sSql & "hmvCodEmpresa = '" & Replace(sEmpresa, "'", "''") & "', "
                        sSql = sSql & "hmvNroFilial = " & Val(sNroFilial) & ", "
                        sSql = sSql & "hmvNroMatrExterno = " & Val(sNroMatrExterno) & ", "
                        sSql = sSql & "hmvNroRegistro = " & Val(sNroRegistro)
                        sSql = sSql & " WHERE "
                        sSql = sSql & "hmvCodPessoa = " & iCodPessoa
                        sSql = sSql & " AND "
                        sSql = sSql & "hmvDataMovimentacao = " & CR77Lib.oLib.CR_FormatData(vDateTime_DataMovimentacao, HSIS.BDClasse)
                        sSql = sSql & " AND "
                        sSql = sSql & "hmvTipoMovimentacao = '" & Replace(sTipoMovimentacao, "'", "''") & "'"
                    End If
                    ' Each line's statement runs immediately, so a later error leaves the earlier
                    ' rows in place.
                    HSIS.BDConexao.Execute(sSql)
                    '
                    ' Proximo
                    '
                End If

Proximo:
            Loop
        End If

Fim:
        ' Cleanup runs after both normal completion and the error handler.
        If Not rs Is Nothing Then
            rs.Close()
        End If
        rs = Nothing
        If Not rsEmp Is Nothing Then
            rsEmp.Close()
        End If
        rsEmp = Nothing
        If Arquivo <> 0 Then
            VB6FileMethods.FileClose6(Arquivo)
        End If
        Exit Function

Trata_Erro:
        ' Error 5 comes from Mid receiving a negative length on a delimited line with too few
        ' fields, and it is reported with the line number.
        If Err().Number = 5 Then
            VB6Methods.MsgBox6("Dados para importação incompletos na linha " & Contr & vbCrLf & vbCrLf & Err().Number & " - " & ErrorToString(), MsgBoxStyle.Critical, "Histórico de Movimentação (fHistMov)")
        Else
            VB6Methods.MsgBox6(Err().Number & " - " & ErrorToString(), MsgBoxStyle.Critical, "Histórico de Movimentação (fHistMov)")
        End If
        ' Resume clears the error and runs the cleanup at Fim.
        Resume Fim

    End Function

End Class
