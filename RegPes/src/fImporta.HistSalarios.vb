Imports VB = Microsoft.VisualBasic
Partial Friend Class fImporta
    Inherits VBLibrary.VB6Form

    ''' <summary>
    ''' The text is joined directly to "HISTSAL.TXT" and also used as the log directory, so the path
    ''' must end with a separator for the file to be found.
    ''' </summary>
    Public WithEvents TxtDir As VBLibrary.VB6TextBox

    ''' <summary>
    ''' Imports salary history from HISTSAL.TXT in two passes. The first pass counts lines for the
    ''' progress bar. The second splits each line on semicolons, resolves the person code, and
    ''' inserts or updates one RGL_HISTORICO_SALARIAL row keyed by person, change date and reason.
    ''' Failures are written to oResumo, and a message and the log are shown at the end.
    ''' </summary>
    Private Sub sImportaHSal()

        Dim Rst As ADODB.Recordset
        Dim tHISTSAL As HISTSAL
        Dim GLinha() As String
        Dim I As Integer
        Dim nPercProgresso As Single
        Dim codAgrupMatr As New VBLibrary.VB6FixedString(2)
        ' Set when any line fails, so the error message and log are shown only when needed.
        Dim lErro As Boolean
        Dim SQL As String = ""
        ' Per-line flag so the "Linha Processada" header is written once per failing line and a
        ' blank separator follows it.
        Dim bLogado As Boolean
        Dim sLinha As String
        ' Parameter values for the "?" placeholders; their order must match the placeholders in
        ' the SQL text.
        Dim Valores As New List(Of Object)

        Dim iLinhas As Integer = 0

        Acumula = 0

        Arquivo = VBLibrary.VB6FileMethods.FreeFile6(0)
        VBLibrary.VB6FileMethods.FileOpen6(Arquivo, TxtDir.Text & "HISTSAL.TXT", OpenMode.Input, OpenAccess.Default, OpenShare.Default, -1)
        Do While Not VBLibrary.VB6FileMethods.EOF6(Arquivo)
            Acumula += 1
            iLinhas += 1
            ' The total is not known yet, so this pass just cycles progress through 1..100, then
            ' 0, and repeats.
            If iLinhas > 100 Then iLinhas = 0
            ' The line is read only to advance the file; its content is discarded.
            Buffer = VBLibrary.VB6FileMethods.FileLineInput6(Arquivo)
            CR77Lib.oProgresso.CR_SetProgresso("Contagem de Registros", CShort(iLinhas * 1))
        Loop
        VBLibrary.VB6FileMethods.FileClose6(New Integer() {Arquivo})

        nPercProgresso = CSng(100 / Acumula)
        iLinhas = 0

        ' Reopened so the second pass starts again at the first line.
        Arquivo = VBLibrary.VB6FileMethods.FreeFile6(0)
        VBLibrary.VB6FileMethods.FileOpen6(Arquivo, TxtDir.Text & "HISTSAL.TXT", OpenMode.Input, OpenAccess.Default, OpenShare.Default, -1)

        If Acumula > 0 Then
            nPercProgresso = CSng(100 / Acumula)
        End If

        ' Log manager writing under TxtDir with the base name HISTSAL_LOG; the final message
        ' builds the full name from the station number.
        oResumo = New CRResMgr80.CRGerenciadorResumos
        With oResumo
            .CR_DirTemp = TxtDir.Text
            .CR_Formato = CRResMgr80.crEnumRESNomeArquivo.enArquivo
            .CR_NomeArquivo = "HISTSAL_LOG"
            .CR_NroEstacao = CR77LibLogin.HSIS.NroEstacao
            .CR_Titulo = "Log de erros "
        End With

        ' Only errors on a line are logged and skip to the next one; any other error goes to the caller.
        On Error GoTo TrataErro
        Do While Not VBLibrary.VB6FileMethods.EOF6(Arquivo)
            bLogado = False
            sLinha = VBLibrary.VB6FileMethods.FileLineInput6(Arquivo)
            iLinhas += 1
            iaux = iLinhas
            CR77Lib.oProgresso.CR_iTituloProcesso = "Importando arquivo do Histórico Salarial -> " & CStr(iLinhas) & "/" & CStr(Acumula)
            CR77Lib.oProgresso.CR_SetProgresso("", CShort(iLinhas * nPercProgresso))

            ' A line needs at least 20 fields; a shorter one raises an index error that the
            ' handler logs, and the line is skipped.
            GLinha = VBLibrary.VB6Methods.Split6(sLinha, ";", -1, CompareMethod.Binary)
            With tHISTSAL
                .C001 = Trim(GLinha(0)) & ""
                ' The "0" prefix makes an empty numeric field read as 0 through Val. For example,
                ' "" becomes "0" and "15" becomes "015", whose Val is 15.
                .C002 = "0" & Trim(GLinha(1))
                .C003 = "0" & Trim(GLinha(2))
                .C004 = Trim(GLinha(3)) & ""
                .C005 = Trim(GLinha(4)) & ""
                .C006 = Trim(GLinha(5)) & ""
                .C007 = Trim(GLinha(6)) & ""
                .C008 = Trim(GLinha(7)) & ""
                .C009 = Trim(GLinha(8)) & ""
                .C010 = Trim(GLinha(9)) & ""
                .C011 = "0" & Trim(GLinha(10))
                .C012 = Trim(GLinha(11)) & ""
                .C013 = Trim(GLinha(12)) & ""
                .C014 = Trim(GLinha(13)) & ""
                .C015 = Trim(GLinha(14)) & ""
                .C016 = Trim(GLinha(15)) & ""
                .C017 = Trim(GLinha(16)) & ""
                .C018 = Trim(GLinha(17)) & ""
                .C019 = "0" & Trim(GLinha(18))
                .C020 = "0" & Trim(GLinha(19))
            End With

            codAgrupMatr.Value = fBuscaCodAgrupMatr(tHISTSAL.C004)

            ' A result of 0 is treated as "person not found". A C002 too large for CShort raises
            ' an error that goes to the handler.
            I = fBuscaCodPessoa(tHISTSAL.C001, CShort(Val(tHISTSAL.C002)), codAgrupMatr.Value, CInt(Val(tHISTSAL.C003)))
            ' Unknown person: log it and skip the line without touching the table.
            If I = 0 Then
                If Not bLogado Then
                    oResumo.CR_GravaTexto("Linha Processada: " & CStr(iLinhas))
                    bLogado = True
                End If
                oResumo.CR_GravaTexto("Erro: Colaborador não encontrado")
                lErro = True
                GoTo proximo
            End If

            ' Blank or zero company, branch, register and enrolment fields default to the key
            ' fields of the line, or to the register number looked up for the person.
            If Trim(tHISTSAL.C017) = "" Then
                tHISTSAL.C017 = tHISTSAL.C001
            End If
            If Val(tHISTSAL.C018) = 0 Then
                tHISTSAL.C018 = tHISTSAL.C002
            End If
            If Val(tHISTSAL.C019) = 0 Then
                tHISTSAL.C019 = CStr(CR77Lib.oModObj.CR_fGetNroRegistro(I))
            End If
            If Val(tHISTSAL.C020) = 0 Then
                tHISTSAL.C020 = tHISTSAL.C003
            End If

            ' The person code is embedded as an integer, while the date and reason are passed as
            ' parameters.
            SQL = "SELECT CodPessoa"
            SQL = SQL & " FROM "
            SQL = SQL & "RGL_HISTORICO_SALARIAL"
            SQL = SQL & " WHERE "
            SQL = SQL & "CodPessoa = " & CStr(I)
            SQL = SQL & " AND "
            SQL = SQL & "DataAlteracao = ?"
            SQL = SQL & " AND "
            SQL = SQL & "CodMotivo = ?"

            Rst = CR77Lib.CR_fConsulta(SQL, fDataSql(tHISTSAL.C005), tHISTSAL.C006)
            Valores.Clear()
            ' No row for this person, date and reason, so a full insert is built; otherwise an
            ' update is built.
            If Rst.EOF Then
                SQL = "INSERT INTO RGL_HISTORICO_SALARIAL "
                SQL = SQL & "("
                SQL = SQL & "CodPessoa, "
                SQL = SQL & "DataAlteracao, "
                SQL = SQL & "CodMotivo, "
                SQL = SQL & "CodEmpresaCargo, "
                SQL = SQL & "CodCargo, "
                SQL = SQL & "Denominacao, "
                SQL = SQL & "ValorSalario, "
                SQL = SQL & "VariacaoPercentual, "
                SQL = SQL & "CodGrupo, "
                SQL = SQL & "CodClasse, "
                SQL = SQL & "CodTabela, "
                SQL = SQL & "DataVigencia, "
                SQL = SQL & "NroNivel, "
                SQL = SQL & "CodEmpresa, "
                SQL = SQL & "NroFilial, "
                SQL = SQL & "NroRegistro, "
                SQL = SQL & "NroMatricula"
                SQL = SQL & ")"
                SQL = SQL & " VALUES "
                SQL = SQL & "("
                SQL = SQL & CStr(I) & ","
                SQL = SQL & "?, " : Valores.Add(fDataSql(tHISTSAL.C005))
                SQL = SQL & "?, " : Valores.Add(tHISTSAL.C006)
                SQL = SQL & "?, " : Valores.Add(tHISTSAL.C007)
                SQL = SQL & "?, " : Valores.Add(tHISTSAL.C008)
                SQL = SQL & "?, " : Valores.Add(tHISTSAL.C009)
                ' The file carries amounts in hundredths, so "123456" is stored as 1234.56.
                SQL = SQL & "?, " : Valores.Add(Val(tHISTSAL.C010) / 100)
                SQL = SQL & "?, " : Valores.Add(Val(tHISTSAL.C011) / 100)
                SQL = SQL & "?, " : Valores.Add(tHISTSAL.C012)
                SQL = SQL & "?, " : Valores.Add(tHISTSAL.C013)
                SQL = SQL & "?, " : Valores.Add(tHISTSAL.C014)
                ' A blank validity date becomes a literal NULL with no parameter added, which
                ' keeps the placeholder and value counts equal.
                If Trim(tHISTSAL.C015) = "" Then
                    SQL = SQL & "NULL, "
                Else
                    SQL = SQL & "?, " : Valores.Add(fDataSql(tHISTSAL.C015))
                End If
                SQL = SQL & "?, " : Valores.Add(Val(tHISTSAL.C016))
                SQL = SQL & "?, " : Valores.Add(tHISTSAL.C017)
                SQL = SQL & "?, " : Valores.Add(tHISTSAL.C018)
                SQL = SQL & "?, " : Valores.Add(tHISTSAL.C019)
                SQL = SQL & "?" : Valores.Add(tHISTSAL.C020)
                SQL = SQL & ")"
            Else
                ' Only non-blank or positive fields are written, so empty fields in the file keep
                ' the stored values. Each fragment ends with a comma.
                SQL = "UPDATE RGL_HISTORICO_SALARIAL SET "
                If Trim(tHISTSAL.C007) <> "" Then SQL = SQL & "CodEmpresaCargo = ?," : Valores.Add(tHISTSAL.C007)
                If Trim(tHISTSAL.C008) <> "" Then SQL = SQL & "CodCargo = ?," : Valores.Add(tHISTSAL.C008)
                If Trim(tHISTSAL.C009) <> "" Then SQL = SQL & "Denominacao = ?," : Valores.Add(tHISTSAL.C009)
                If Val(tHISTSAL.C010) > 0 Then SQL = SQL & "ValorSalario = ?," : Valores.Add(Val(tHISTSAL.C010) / 100)
                If Val(tHISTSAL.C011) > 0 Then SQL = SQL & "VariacaoPercentual = ?," : Valores.Add(Val(tHISTSAL.C011) / 100)
                If Trim(tHISTSAL.C012) <> "" Then SQL = SQL & "CodGrupo = ?," : Valores.Add(tHISTSAL.C012)
                If Trim(tHISTSAL.C013) <> "" Then SQL = SQL & "CodClasse = ?," : Valores.Add(tHISTSAL.C013)
                If Trim(tHISTSAL.C014) <> "" Then SQL = SQL & "CodTabela = ?," : Valores.Add(tHISTSAL.C014)
                If Trim(tHISTSAL.C015) <> "" Then SQL = SQL & "DataVigencia = ?," : Valores.Add(fDataSql(tHISTSAL.C015))
                If Val(tHISTSAL.C016) > 0 Then SQL = SQL & "NroNivel = ?," : Valores.Add(tHISTSAL.C016)
                If Trim(tHISTSAL.C017) <> "" Then SQL = SQL & "CodEmpresa = ?," : Valores.Add(tHISTSAL.C017)
                If Val(tHISTSAL.C018) > 0 Then SQL = SQL & "NroFilial = ?," : Valores.Add(tHISTSAL.C018)
                If Val(tHISTSAL.C019) > 0 Then SQL = SQL & "NroRegistro = ?," : Valores.Add(tHISTSAL.C019)
                If Val(tHISTSAL.C020) > 0 Then SQL = SQL & "NroMatricula = ?," : Valores.Add(tHISTSAL.C020)
                ' Drops the trailing comma left by the last SET fragment.
                SQL = VB.Left(SQL, VBLibrary.VB6Methods.Len6(SQL) - 1)
                SQL = SQL & " WHERE "
                SQL = SQL & "CodPessoa = " & CStr(I)
                SQL = SQL & " AND "
                ' The WHERE values are added after the SET values, matching the order of the
                ' placeholders.
                SQL = SQL & "DataAlteracao = ?" : Valores.Add(fDataSql(tHISTSAL.C005))
                SQL = SQL & " AND "
                SQL = SQL & "CodMotivo = ?" : Valores.Add(tHISTSAL.C006)

            End If
            CR77Lib.CR_fConsulta(SQL, Valores.ToArray())
' Reached after a normal write, after a not-found skip, and from the error handler. It writes a
' blank line after any logged line to separate entries.
proximo:
            If bLogado Then
                oResumo.CR_GravaTexto("")
            End If
        Loop
        ' Error handling is switched off here, so failures after the loop reach the caller.
        On Error GoTo 0

        CR77Lib.oProgresso.CR_Termina()
        If lErro Then
            ' The station number is padded to four digits. For example, station 7 gives "00007",
            ' whose right four characters name HISTSAL_LOG0007.TXT.
            VBLibrary.VB6Methods.MsgBox6("Ocorreram erros na validação do arquivo HISTSAL.TXT." & vbCrLf & _
              "Foi criado o arquivo HISTSAL_LOG" & VB.Right(VBLibrary.VB6Methods.String6(4, "0") & CInt(CR77LibLogin.HSIS.NroEstacao), 4) & ".TXT contendo log de erros da importação em:" & vbCrLf & VB.UCase(TxtDir.Text) & " ", VB.MsgBoxStyle.Critical + VB.MsgBoxStyle.OKOnly, "Crítica")
            oResumo.CR_ExibeResumo(True)
        End If
        VBLibrary.VB6FileMethods.FileClose6(New Integer() {Arquivo})

        CR77Lib.oProgresso.CR_Termina()
        ' Closes the recordset from the last existence check, if any line got that far.
        If Not (Rst Is Nothing) Then Rst.Close()
        Rst = Nothing

        Exit Sub

TrataErro:
        If Not bLogado Then
            oResumo.CR_GravaTexto("Linha Processada: " & CStr(iLinhas))
            bLogado = True
        End If
        ' SQL holds the last statement built, which can be the previous line's if the failure
        ' happened before this line rebuilt it.
        oResumo.CR_GravaTexto("Erro: " & Err.Number & " - " & Err.Description & vbCrLf & "Instrução SQL: " & SQL)
        lErro = True
        ' Clears the error and continues with the next line, so one bad line does not stop the
        ' import.
        Resume proximo

    End Sub

End Class
