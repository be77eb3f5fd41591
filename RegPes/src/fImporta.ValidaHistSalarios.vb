' Validates the semicolon-separated salary history file HISTSAL.TXT, read from the directory in
' TxtDir, and writes each problem it finds to a log kept by a CRResMgr80 summary manager. The
' routine reads the file twice. The first pass only counts lines into the shared Acumula, so the
' second pass can show "n/total" and a real percentage. The second pass splits each line into 20
' fields, checks each field against its own rule and logs every failure under a header naming the
' line. Errors never stop the loop; they only set sValida, and at the end either the log is shown
' or bValidacao is set True. Shared form state touched here includes Arquivo, Acumula, iaux,
' oProgresso, oResumo, oErr and bValidacao.
Imports VB6 = VBLibrary

Partial Friend Class fImporta
    Inherits VB6.VB6Form

    Public Sub sValidaHSal()


        On Error GoTo L1

        ' Buffer receives the raw line in the second pass; the first pass reads into
        ' B_Importa.Buffer instead and never inspects it.
        Dim Buffer As String = ""
        Dim lin As HISTSAL


        Dim Texto() As String
        ' Percent is the progress share of one line, so Conta * Percent reaches 100 on the last
        ' line.
        Dim Percent As Single
        Dim Campo As Short
        Dim Conta As Integer
        ' linhaProcessada is reset for each line so the "Linha Processada: n" header is written at
        ' most once per line, before that line's first error, however many fields fail.
        Dim linhaProcessada As Boolean
        ' sValida starts False and is only ever set True, so one bad field anywhere marks the
        ' whole file as failed.
        Dim sValida As Boolean
        Conta = 0
        ' Acumula is shared with the rest of the form and the counting loop adds to it, so it must
        ' start from zero on every run.
        Acumula = 0


        ' FreeFile6 supplies an unused file number, kept in the shared Arquivo so the cleanup at
        ' L0 can close it.
        Arquivo = CShort(VB6.VB6FileMethods.FreeFile6(0))


        VB6.VB6FileMethods.FileOpen6(Arquivo, TxtDir.Text & "HISTSAL.TXT", OpenMode.Input, OpenAccess.Default, OpenShare.Default, -1)

        ' The first pass only counts lines; the total is needed before validating so the second
        ' pass can show record n of total.
        Do While Not VB6.VB6FileMethods.EOF6(Arquivo)
            Acumula = Acumula + 1
            Conta = Conta + 1
            ' The total is not known yet, so the bar just cycles: Conta runs from 1 to 100, drops
            ' to 0 on the 101st line, then climbs again, e.g. the 250th line shows 48.
            If Conta > 100 Then
                Conta = 0
            End If

            ' The line must be read to advance toward end of file; its content is not used here.
            B_Importa.Buffer = VB6.VB6FileMethods.FileLineInput6(Arquivo)


            oProgresso.CR_SetProgresso("Contagem de Registros", Conta * 1)

        Loop

        ' The file is closed and reopened below because the sequential reader is at end of file
        ' and the second pass must start again from the first line.
        VB6.VB6FileMethods.FileClose6(Arquivo)


        ' E.g. 200 lines give Percent = 0.5, so record 100 shows 50 and record 200 shows 100.
        Percent = 100 / Acumula
        ' Conta restarts so that it numbers records from 1 in the log and in the progress title.
        Conta = 0
        Arquivo = CShort(VB6.VB6FileMethods.FreeFile6(0))
        VB6.VB6FileMethods.FileOpen6(Arquivo, TxtDir.Text & "HISTSAL.TXT", OpenMode.Input, OpenAccess.Default, OpenShare.Default, -1)
        If Acumula > 0 Then Percent = 100 / Acumula

        ' A fresh log manager is created on each run and configured before any line is checked,
        ' because every check below writes through it.
        oResumo = New CRResMgr80.CRGerenciadorResumos

        With oResumo
            .CR_DirTemp = TxtDir.Text
            .CR_Formato = CRResMgr80.crEnumRESNomeArquivo.CREN_FORMATO_TXT
            .CR_NomeArquivo = "HISTSAL_LOG"
            .CR_NroEstacao = HSIS.NroEstacao
            .CR_Titulo = "Log de erros "
        End With


        ' Second pass: every line is validated, and errors are logged without stopping the loop.
        Do While Not VB6.VB6FileMethods.EOF6(Arquivo)
            linhaProcessada = False

            Buffer = VB6.VB6FileMethods.FileLineInput6(Arquivo)
            Conta = Conta + 1
            ' iaux mirrors the current record number into shared form state.
            iaux = Conta
            oProgresso.CR_iTituloProcesso = "Validando Histórico Salarial -> " & Conta & "/" & Acumula
            oProgresso.CR_SetProgresso("", Conta * Percent)
            ' Splitting is on ";" only, with no quoting, so a semicolon inside a value changes the
            ' field count and fails the structure check below.
            Texto = VB6.VB6Methods.Split6(Buffer, ";", -1, CompareMethod.Binary)

            ' UBound of 19 means exactly 20 fields. A record with any other number of fields is
            ' logged once and then skipped entirely, including the blank separator line.
            If VB6.VB6ArrayMethods.UBound6(Texto, 1) <> 19 Then
                If Not linhaProcessada Then
                    oResumo.CR_GravaTexto("Linha Processada: " & Conta)
                    linhaProcessada = True
                End If
                oResumo.CR_GravaTexto("Erro: Estrutura do arquivo incorreta")
                sValida = True
                GoTo Continua
            End If


            ' Each field is trimmed once here, so the length checks below measure the value
            ' without surrounding spaces, e.g. " AB " counts as 2 characters.
            lin.C001 = (Trim(Texto(0))) & ""
            lin.C002 = (Trim(Texto(1))) & ""
            lin.C003 = (Trim(Texto(2))) & ""
            lin.C004 = (Trim(Texto(3))) & ""
            lin.C005 = (Trim(Texto(4))) & ""
            lin.C006 = (Trim(Texto(5))) & ""
            lin.C007 = (Trim(Texto(6))) & ""
            lin.C008 = (Trim(Texto(7))) & ""
            lin.C009 = (Trim(Texto(8))) & ""
            lin.C010 = (Trim(Texto(9))) & ""
            lin.C011 = (Trim(Texto(10))) & ""
            lin.C012 = (Trim(Texto(11))) & ""
            lin.C013 = (Trim(Texto(12))) & ""
            lin.C014 = (Trim(Texto(13))) & ""
            lin.C015 = (Trim(Texto(14))) & ""
            lin.C016 = (Trim(Texto(15))) & ""

            lin.C017 = (Trim(Texto(16))) & ""

            lin.C018 = (Trim(Texto(17))) & ""
            lin.C019 = (Trim(Texto(18))) & ""
            lin.C020 = (Trim(Texto(19))) & ""

            ' Fields 1 to 6 are required, so an empty value fails along with the limit. Every
            ' check runs independently, so one line can log several field errors, in order from
            ' 001 to 020.
            If Trim(lin.C001) = "" Or VB6.VB6Methods.Len6(lin.C001) > 3 Then
                Campo = 1
                If Not linhaProcessada Then
                    oResumo.CR_GravaTexto("Linha Processada: " & Conta)
                    linhaProcessada = True
                End If
                ' Format6 with "000" pads the field number, giving "Campo 001".
                oResumo.CR_GravaTexto("Campo " & VB6.VB6Methods.Format6(Campo, "000", 0, 0) & ": É Obrigatório e deve ter o tamanho máximo de 3 caracteres!")
                sValida = True

            End If
            ' Val reads only leading digits, so "12ab" passes as 12, while "ab" becomes 0 and
            ' fails the lower bound.
            If Trim(lin.C002) = "" Or Val(lin.C002) < 1 Or Val(lin.C002) > 9999 Then
                Campo = 2
                If Not linhaProcessada Then
                    oResumo.CR_GravaTexto("Linha Processada: " & Conta)
                    linhaProcessada = True
                End If
                oResumo.CR_GravaTexto("Campo " & VB6.VB6Methods.Format6(Campo, "000", 0, 0) & ": É Obrigatório e deve ser numérico de 1 a 9999!")
                sValida = True

            End If

            ' The upper limit is one hundred billion; the message writes it with dots as thousand
            ' separators.
            If Trim(lin.C003) = "" Or Val(lin.C003) < 1 Or Val(lin.C003) > 100000000000 Then
                Campo = 3
                If Not linhaProcessada Then
                    oResumo.CR_GravaTexto("Linha Processada: " & Conta)
                    linhaProcessada = True
                End If
                oResumo.CR_GravaTexto("Campo " & VB6.VB6Methods.Format6(Campo, "000", 0, 0) & ": É Obrigatório e deve ser numérico de 1 a 100.000.000.000!")
                sValida = True

            End If

            If Trim(lin.C004) = "" Or VB6.VB6Methods.Len6(lin.C004) > 2 Then
                Campo = 4
                If Not linhaProcessada Then
                    oResumo.CR_GravaTexto("Linha Processada: " & Conta)
                    linhaProcessada = True
                End If
                oResumo.CR_GravaTexto("Campo " & VB6.VB6Methods.Format6(Campo, "000", 0, 0) & ": É Obrigatório e deve ter o tamanho máximo de 2 caracteres!")
                sValida = True

            End If
            ' No blank test is needed here: an empty value has length 0, not 10, so field 5 is in
            ' effect required. A filled value must be exactly 10 characters long and also be
            ' accepted by IsDate6.
            If VB6.VB6Methods.Len6(lin.C005) <> 10 Or VB6.VB6Methods.IsDate6(lin.C005) = False Then
                Campo = 5
                If Not linhaProcessada Then
                    oResumo.CR_GravaTexto("Linha Processada: " & Conta)
                    linhaProcessada = True
                End If
                oResumo.CR_GravaTexto("Campo " & VB6.VB6Methods.Format6(Campo, "000", 0, 0) & ": É Obrigatório e a Data deve ser válida!")
                sValida = True

            End If

            If Trim(lin.C006) = "" Or VB6.VB6Methods.Len6(lin.C006) > 2 Then
                Campo = 6
                If Not linhaProcessada Then
                    oResumo.CR_GravaTexto("Linha Processada: " & Conta)
                    linhaProcessada = True
                End If
                oResumo.CR_GravaTexto("Campo " & VB6.VB6Methods.Format6(Campo, "000", 0, 0) & ": É Obrigatório e deve ter o tamanho máximo de 2 caracteres!")
                sValida = True

            End If
            ' From field 7 onward the fields are optional: each check applies only when the
            ' trimmed value is not empty.
            If Trim(lin.C007) <> "" And VB6.VB6Methods.Len6(lin.C007) > 3 Then
                Campo = 7
                If Not linhaProcessada Then
                    oResumo.CR_GravaTexto("Linha Processada: " & Conta)
                    linhaProcessada = True
                End If
                oResumo.CR_GravaTexto("Campo " & VB6.VB6Methods.Format6(Campo, "000", 0, 0) & ": Deve ter o tamanho máximo de 3 caracteres!")
                sValida = True

            End If
            If Trim(lin.C008) <> "" And VB6.VB6Methods.Len6(lin.C008) > 8 Then
                Campo = 8
                If Not linhaProcessada Then
                    oResumo.CR_GravaTexto("Linha Processada: " & Conta)
                    linhaProcessada = True
                End If
                oResumo.CR_GravaTexto("Campo " & VB6.VB6Methods.Format6(Campo, "000", 0, 0) & ": Deve ter o tamanho máximo de 8 caracteres!")
                sValida = True

            End If
            If Trim(lin.C009) <> "" And VB6.VB6Methods.Len6(lin.C009) > 70 Then
                Campo = 9
                If Not linhaProcessada Then
                    oResumo.CR_GravaTexto("Linha Processada: " & Conta)
                    linhaProcessada = True
                End If
                oResumo.CR_GravaTexto("Campo " & VB6.VB6Methods.Format6(Campo, "000", 0, 0) & ": Deve ter o tamanho máximo de 70 caracteres!")
                sValida = True

            End If
            ' IsNumeric6 is used here instead of Val, so any text that is not numeric is rejected;
            ' no range is enforced.
            If Trim(lin.C010) <> "" And VB6.VB6Methods.IsNumeric6(lin.C010) = False Then
                Campo = 10
                If Not linhaProcessada Then
                    oResumo.CR_GravaTexto("Linha Processada: " & Conta)
                    linhaProcessada = True
                End If
                oResumo.CR_GravaTexto("Campo " & VB6.VB6Methods.Format6(Campo, "000", 0, 0) & ": Deve ser numérico!")
                sValida = True

            End If

            If Trim(lin.C011) <> "" And VB6.VB6Methods.IsNumeric6(lin.C011) = False Then
                Campo = 11
                If Not linhaProcessada Then
                    oResumo.CR_GravaTexto("Linha Processada: " & Conta)
                    linhaProcessada = True
                End If
                oResumo.CR_GravaTexto("Campo " & VB6.VB6Methods.Format6(Campo, "000", 0, 0) & ": Deve ser numérico!")
                sValida = True

            End If
            If Trim(lin.C012) <> "" And VB6.VB6Methods.Len6(lin.C012) > 8 Then
                Campo = 12
                If Not linhaProcessada Then
                    oResumo.CR_GravaTexto("Linha Processada: " & Conta)
                    linhaProcessada = True
                End If
                oResumo.CR_GravaTexto("Campo " & VB6.VB6Methods.Format6(Campo, "000", 0, 0) & ": Tamanho máximo de 8 caracteres!")
                sValida = True

            End If
            If Trim(lin.C013) <> "" And VB6.VB6Methods.Len6(lin.C013) > 8 Then
                Campo = 13
                If Not linhaProcessada Then
                    oResumo.CR_GravaTexto("Linha Processada: " & Conta)
                    linhaProcessada = True
                End If
                oResumo.CR_GravaTexto("Campo " & VB6.VB6Methods.Format6(Campo, "000", 0, 0) & ": Tamanho máximo de 8 caracteres!")
                sValida = True

            End If
            If Trim(lin.C014) <> "" And VB6.VB6Methods.Len6(lin.C014) > 8 Then
                Campo = 14
                If Not linhaProcessada Then
                    oResumo.CR_GravaTexto("Linha Processada: " & Conta)
                    linhaProcessada = True
                End If
                oResumo.CR_GravaTexto("Campo " & VB6.VB6Methods.Format6(Campo, "000", 0, 0) & ": Tamanho máximo de 8 caracteres!")
                sValida = True

            End If
            ' The same date rule as field 5 applies, but an empty value is allowed.
            If Trim(lin.C015) <> "" And (VB6.VB6Methods.Len6(lin.C015) <> 10 Or VB6.VB6Methods.IsDate6(lin.C015) = False) Then
                Campo = 15
                If Not linhaProcessada Then
                    oResumo.CR_GravaTexto("Linha Processada: " & Conta)
                    linhaProcessada = True
                End If
                oResumo.CR_GravaTexto("Campo " & VB6.VB6Methods.Format6(Campo, "000", 0, 0) & ": A Data deve ser válida ou não preenchida!")
                sValida = True
            End If
            ' When filled, field 16 must be numeric and fall between 0 and 9999.
            If Trim(lin.C016) <> "" And (VB6.VB6Methods.IsNumeric6(lin.C016) = False Or Val(lin.C016) < 0 Or Val(lin.C016) > 9999) Then
                Campo = 16
                If Not linhaProcessada Then
                    oResumo.CR_GravaTexto("Linha Processada: " & Conta)
                    linhaProcessada = True
                End If
                oResumo.CR_GravaTexto("Campo " & VB6.VB6Methods.Format6(Campo, "000", 0, 0) & ": Deve ser numérico de 0 a 9999!")
                sValida = True
            End If
            If Trim(lin.C017) <> "" And VB6.VB6Methods.Len6(lin.C017) > 3 Then
                Campo = 17
                If Not linhaProcessada Then
                    oResumo.CR_GravaTexto("Linha Processada: " & Conta)
                    linhaProcessada = True
                End If
                oResumo.CR_GravaTexto("Campo " & VB6.VB6Methods.Format6(Campo, "000", 0, 0) & ": Tamanho máximo de 3 caracteres!")
                sValida = True
            End If
            ' Fields 18 to 20 test only the Val range, without IsNumeric6, so text after leading
            ' digits is accepted, e.g. "7x" reads as 7.
            If Trim(lin.C018) <> "" And (Val(lin.C018) < 1 Or Val(lin.C018) > 9999) Then
                Campo = 18
                If Not linhaProcessada Then
                    oResumo.CR_GravaTexto("Linha Processada: " & Conta)
                    linhaProcessada = True
                End If
                oResumo.CR_GravaTexto("Campo " & VB6.VB6Methods.Format6(Campo, "000", 0, 0) & ": Deve ser numérico de 1 a 9999!")
                sValida = True
            End If
            If Trim(lin.C019) <> "" And (Val(lin.C019) < 1 Or Val(lin.C019) > 100000000000) Then
                Campo = 19
                If Not linhaProcessada Then
                    oResumo.CR_GravaTexto("Linha Processada: " & Conta)
                    linhaProcessada = True
                End If
                oResumo.CR_GravaTexto("Campo " & VB6.VB6Methods.Format6(Campo, "000", 0, 0) & ": Deve ser numérico de 1 a 100.000.000.000!")
                sValida = True
            End If
            If Trim(lin.C020) <> "" And (Val(lin.C020) < 1 Or Val(lin.C020) > 100000000000) Then
                Campo = 20
                If Not linhaProcessada Then
                    oResumo.CR_GravaTexto("Linha Processada: " & Conta)
                    linhaProcessada = True
                End If
                oResumo.CR_GravaTexto("Campo " & VB6.VB6Methods.Format6(Campo, "000", 0, 0) & ": Deve ser numérico de 1 a 100.000.000.000!")
                sValida = True
            End If

            ' A blank line separates one record's error block from the next; lines without errors
            ' add nothing to the log.
            If linhaProcessada Then oResumo.CR_GravaTexto("")
' Structure errors jump here, skipping the field checks and the blank separator line.
Continua:
        Loop

        ' An error in any record leads here; the log is shown to the user and bValidacao is not
        ' changed.
        If sValida = True Then
            ' The file name in the message pads the station number to four digits: station 7 gives
            ' "0000" & "7" = "00007", whose right four characters produce HISTSAL_LOG0007.TXT.
            VB6.VB6Methods.MsgBox6("Ocorreram erros na validação do arquivo HISTSAL.TXT." & Chr(13) & Chr(10) & "Foi criado o arquivo HISTSAL_LOG" & Strings.Right((VB6.VB6Methods.String6(4, "0") & (CStr(HSIS.NroEstacao))), 4) & ".TXT contendo log de erros da validação em:" & Chr(13) & Chr(10) & UCase(TxtDir.Text) & " ", MsgBoxStyle.Critical, "Crítica")
            oResumo.CR_ExibeResumo(True)

        Else
            ' bValidacao is set only here, when no record had any error.
            bValidacao = True
        End If

' This point is reached after a normal finish and after an error that is not resumed, so the file
' is closed and the progress display is ended on both paths.
L0:
        VB6.VB6FileMethods.FileClose6(Arquivo)
        oProgresso.CR_Termina()

        Exit Sub
L1:
        Dim iR As Short

        ' The error handler object receives the error number, the message and a context text; the
        ' value it returns decides how execution continues.
        iR = oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "sValida - Linha: " & Erl())
        ' Result 5 resumes at the statement after the failing one, so validation carries on; any
        ' other result goes to L0 for cleanup.
        Select Case iR
            Case 5 : Resume Next
        End Select
        Resume L0

    End Sub

End Class
