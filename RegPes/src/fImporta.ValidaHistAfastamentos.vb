' Checks the semicolon-delimited file HISTAFA.TXT, in the folder given by TxtDir.Text, line by
' line and field by field, and writes each problem it finds to an error log kept by a summary
' manager. The one routine reads the file twice. The first pass only counts lines, so the second
' pass can show real progress. The second pass splits each line into 74 fields, copies them into a
' HISTAFA structure and checks presence, length, numeric range and date form. State outside the
' method ties it to the rest of the import (Acumula, Arquivo, B_Importa, oProgresso, oResumo,
' oErr, HSIS), and bValidacao is raised to True only when no line failed.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

Partial Friend Class fImporta
	Inherits VBLibrary.VB6Form
    ''' <summary>
    ''' Nothing is returned: the outcome is the bValidacao flag and, on failure, the log plus an
    ''' on-screen summary. TxtDir.Text, HSIS.NroEstacao, oProgresso and oErr are read without any
    ''' check, so they are expected to be ready before the call. When errors occur bValidacao is not
    ''' touched, so it keeps whatever value it held before the call.
    ''' </summary>
    Public Sub sValidaHAfast()
        ' Any run-time error, such as a missing HISTAFA.TXT, jumps to L1. There oErr decides
        ' whether to go on with the next statement or to finish through the L0 cleanup.
        On Error GoTo L1

        ' One structure is reused for every line. All 74 members are overwritten before any check
        ' runs, so no value from an earlier line can leak into the checks of a later one.
        Dim H_Afast As HISTAFA
        ' Fields of the current line after Split; a well-formed line has indexes 0 to 73.
        Dim vetArq() As String
        ' Step added to the bar for each line of the second pass: 100 divided by the line count,
        ' e.g. 400 lines give 0.25 per line.
        Dim Progresso As Single
        ' Action code returned by the error handler; 5 means resume at the statement after the
        ' failure.
        Dim iAcao As Short
        ' 1-based number of the field being reported, printed with three digits, so field 7
        ' appears as "Campo 007".
        Dim iCampo As Short
        Dim auxBuff As String = ""
        ' In the first pass this only drives a wrapping progress value. In the second pass it is
        ' the 1-based number of the current line, used in log headers, the progress title and
        ' B_Importa.iaux.
        Dim iCont As Integer = 0
        ' Per-line flag, True once the "Linha Processada" header for the current line is written.
        ' A line with several errors therefore gets exactly one header and, at the end of its
        ' iteration, one blank separator.
        Dim blnGeraArquivoLog As Boolean
        ' File-wide flag set by any failed check and never cleared inside the loop, so a single
        ' bad line anywhere makes the whole validation fail.
        Dim blnAuxR As Boolean

        'acumuladores
        Acumula = 0

        'abrir arquivo HISTAFA.TXT
        Arquivo = FreeFile()
        ' First pass. The path is a plain concatenation, so TxtDir.Text has to end with a folder
        ' separator. The file number lives in the shared Arquivo so the cleanup at L0 can close it
        ' after an error.
        FileOpen(Arquivo, TxtDir.Text & "HISTAFA.TXT", OpenMode.Input, OpenAccess.Default, OpenShare.Default, -1)
        ' conta quantas ocorrencias existem no arquivo
        Do While Not EOF(Arquivo)
            ' Every line counts, blank ones included, which matches the second pass because both
            ' passes read with LineInput until EOF.
            Acumula += 1
            ' atualiza barra de contagem
            iCont = iCont + 1
            ' The total is not known yet, so the counting bar cycles. It shows 1, 2 ... 100, then
            ' the 101st line resets it to 0 and the cycle starts again; multiplying by 1 passes
            ' the counter unchanged.
            If iCont > 100 Then
                iCont = 0
            End If
            ' The line is read only to advance the file. Its text is left in B_Importa.Buffer and
            ' replaced on the next read.
            B_Importa.Buffer = LineInput(Arquivo)
            oProgresso.CR_SetProgresso("Contagem de Registros", iCont * 1)
        Loop
        ' apos fazer contagem, fecha arquivo.
        FileClose(Arquivo)
        ' calcula o progresso
        Progresso = 100 / Acumula

        ' Second pass: the counter is reused as the current line number, so it must restart at
        ' zero before the file is opened again.
        iCont = 0
        ' The file is reopened rather than rewound, so reading starts again at its first line
        ' under a fresh file number.
        Arquivo = FreeFile()
        FileOpen(Arquivo, TxtDir.Text & "HISTAFA.TXT", OpenMode.Input, OpenAccess.Default, OpenShare.Default, -1)

        ' Per-line step used as iCont * Progresso below. With 3 lines each step is 33.33, so the
        ' third line brings the bar to 100.
        If Acumula > 0 Then Progresso = 100 / Acumula
        ''Inicializa Log de erros
        oResumo = New CRResMgr80.CRGerenciadorResumos
        ' A new log manager is created on every call, so a rerun starts a fresh summary. All its
        ' settings are made here, before the loop writes its first entry.
        With oResumo
            ' The log is placed in the same folder as the input file.
            .CR_DirTemp = TxtDir.Text
            .CR_Formato = CRResMgr80.crEnumRESNomeArquivo.RESFmtNomeArquivo_ABSOLUTO
            ' Base name of the log. The failure message below reports it with the station number
            ' appended.
            .CR_NomeArquivo = "HISTAFA_LOG"
            .CR_NroEstacao = HSIS.NroEstacao
            .CR_Titulo = "Log de erros "
        End With
        ' Main loop. Each iteration reads one line, updates the bar, splits the line, and either
        ' rejects the whole line for its shape or runs the field checks. It then falls through the
        ' XXX label to close the line's log block.
        Do While Not EOF(Arquivo)
            ' Reset for every line so each erroneous line gets its own header.
            blnGeraArquivoLog = False
            auxBuff = LineInput(Arquivo)
            iCont = iCont + 1
            ' Exposes the current line number through the shared B_Importa structure while the
            ' line is processed.
            B_Importa.iaux = iCont
            ' Title such as "... -> 120/400", using the total found in the first pass.
            oProgresso.CR_iTituloProcesso = "Validando Histórico de Afastamentos -> " & iCont & "/" & Acumula
            oProgresso.CR_SetProgresso("", (iCont * Progresso))
            ' Plain split on semicolons with no quoting, so a semicolon inside a value adds a
            ' field and makes the line fail the count check below.
            vetArq = Split(auxBuff, ";")
            'faz a contagem de campos, para validar a estrutura de linha
            If UBound(vetArq) <> 73 Then
                ' Exactly 74 fields, that is 73 semicolons, are required. A trailing semicolon
                ' gives 75 fields and a short line gives fewer; either case writes one structure
                ' error for the line.
                If Not blnGeraArquivoLog Then oResumo.CR_GravaTexto("Linha Processada: " & iCont) : blnGeraArquivoLog = True
                oResumo.CR_GravaTexto("Erro: Estrutura do arquivo incorreta")
                'gera log de erros retornando r
                blnAuxR = True
                ' Skips the field copy and every field check, because indexing vetArq up to 73
                ' would fail on a short line. Control goes straight to the end-of-line step.
                GoTo XXX
            End If

            ' Every value is trimmed, so the length checks below measure text without surrounding
            ' spaces. Text members hold an empty string for an empty field.
            H_Afast.C001 = Trim(vetArq(0)) & ""
            ' Numeric members get a leading "0", so an empty field becomes "0", which is present
            ' and numeric, and always passes. "12" becomes "012", which Val reads as 12, while
            ' "-5" becomes "0-5", which IsNumeric rejects. The same prefix is used for fields 2,
            ' 3, 7, 8, 18, 21, 22, 25, 34, 36 to 40, 53 and 54.
            H_Afast.C002 = ("0" & Trim(vetArq(1)))
            H_Afast.C003 = ("0" & Trim(vetArq(2)))
            H_Afast.C004 = Trim(vetArq(3)) & ""
            H_Afast.C005 = Trim(vetArq(4)) & ""
            H_Afast.C006 = Trim(vetArq(5)) & ""
            H_Afast.C007 = ("0" & Trim(vetArq(6)))
            H_Afast.C008 = ("0" & Trim(vetArq(7)))
            H_Afast.C009 = Trim(vetArq(8)) & ""
            H_Afast.C010 = Trim(vetArq(9)) & ""
            H_Afast.C011 = Trim(vetArq(10)) & ""
            H_Afast.C012 = Trim(vetArq(11)) & ""
            H_Afast.C013 = Trim(vetArq(12)) & ""
            H_Afast.C014 = Trim(vetArq(13)) & ""
            H_Afast.C015 = Trim(vetArq(14)) & ""
            H_Afast.C016 = Trim(vetArq(15)) & ""
            H_Afast.C017 = Trim(vetArq(16)) & ""
            H_Afast.C018 = ("0" & Trim(vetArq(17)))
            H_Afast.C019 = Trim(vetArq(18)) & ""
            H_Afast.C020 = Trim(vetArq(19)) & ""
            H_Afast.C021 = ("0" & Trim(vetArq(20)))
            H_Afast.C022 = ("0" & Trim(vetArq(21)))
            H_Afast.C023 = Trim(vetArq(22)) & ""
            H_Afast.C024 = Trim(vetArq(23)) & ""
            H_Afast.C025 = ("0" & Trim(vetArq(24)))
            H_Afast.C026 = Trim(vetArq(25)) & ""
            H_Afast.C027 = Trim(vetArq(26)) & ""
            H_Afast.C028 = Trim(vetArq(27)) & ""
            H_Afast.C029 = Trim(vetArq(28)) & ""
            H_Afast.C030 = Trim(vetArq(29)) & ""
            H_Afast.C031 = Trim(vetArq(30)) & ""
            H_Afast.C032 = Trim(vetArq(31)) & ""
            H_Afast.C033 = Trim(vetArq(32)) & ""
            H_Afast.C034 = ("0" & Trim(vetArq(33)))
            H_Afast.C035 = Trim(vetArq(34)) & ""
            H_Afast.C036 = ("0" & Trim(vetArq(35)))
            H_Afast.C037 = ("0" & Trim(vetArq(36)))
            H_Afast.C038 = ("0" & Trim(vetArq(37)))
            H_Afast.C039 = ("0" & Trim(vetArq(38)))
            H_Afast.C040 = ("0" & Trim(vetArq(39)))
            ' Fields 41 to 52 and 55 to 74 stay as trimmed text. Their checks below measure length
            ' only, apart from the dates in fields 41 and 73.
            H_Afast.C041 = Trim(vetArq(40)) & ""
            H_Afast.C042 = Trim(vetArq(41)) & ""
            H_Afast.C043 = Trim(vetArq(42)) & ""
            H_Afast.C044 = Trim(vetArq(43)) & ""
            H_Afast.C045 = Trim(vetArq(44)) & ""
            H_Afast.C046 = Trim(vetArq(45)) & ""
            H_Afast.C047 = Trim(vetArq(46)) & ""
            H_Afast.C048 = Trim(vetArq(47)) & ""
            H_Afast.C049 = Trim(vetArq(48)) & ""
            H_Afast.C050 = Trim(vetArq(49)) & ""
            H_Afast.C051 = Trim(vetArq(50)) & ""
            H_Afast.C052 = Trim(vetArq(51)) & ""
            H_Afast.C053 = ("0" & Trim(vetArq(52)))
            H_Afast.C054 = ("0" & Trim(vetArq(53)))
            H_Afast.C055 = Trim(vetArq(54)) & ""
            H_Afast.C056 = Trim(vetArq(55)) & ""
            H_Afast.C057 = Trim(vetArq(56)) & ""
            H_Afast.C058 = Trim(vetArq(57)) & ""
            H_Afast.C059 = Trim(vetArq(58)) & ""
            H_Afast.C060 = Trim(vetArq(59)) & ""
            H_Afast.C061 = Trim(vetArq(60)) & ""
            H_Afast.C062 = Trim(vetArq(61)) & ""
            H_Afast.C063 = Trim(vetArq(62)) & ""
            H_Afast.C064 = Trim(vetArq(63)) & ""
            H_Afast.C065 = Trim(vetArq(64)) & ""
            H_Afast.C066 = Trim(vetArq(65)) & ""
            H_Afast.C067 = Trim(vetArq(66)) & ""
            H_Afast.C068 = Trim(vetArq(67)) & ""
            H_Afast.C069 = Trim(vetArq(68)) & ""
            H_Afast.C070 = Trim(vetArq(69)) & ""
            H_Afast.C071 = Trim(vetArq(70)) & ""
            H_Afast.C072 = Trim(vetArq(71)) & ""
            H_Afast.C073 = Trim(vetArq(72)) & ""
            H_Afast.C074 = Trim(vetArq(73)) & ""


            ' Field 1 is required: it fails when empty after trimming or longer than 3 characters.
            ' Or does not short-circuit, but both sides are harmless on an empty string.
            If Trim(H_Afast.C001) = "" Or Len(H_Afast.C001) > 3 Then
                iCampo = 1
                If Not blnGeraArquivoLog Then oResumo.CR_GravaTexto("Linha Processada: " & iCont) : blnGeraArquivoLog = True
                oResumo.CR_GravaTexto("Campo " & Format(iCampo, "000") & ": É Obrigatório e deve ter o tamanho máximo de 3 caracteres!")
                'gera log de erros retornando r
                blnAuxR = True
            End If

            ' Because of the "0" prefix, this fails only on text that is not a number or exceeds
            ' 9999. For example "10000" becomes "010000", Val gives 10000 and the field is
            ' reported. Val still runs on non-numeric text, where it reads only leading digits, so
            ' evaluating both sides of Or raises nothing.
            If Trim(H_Afast.C002) <> "" And (Not IsNumeric(H_Afast.C002) Or Val(H_Afast.C002) > 9999) Then
                iCampo = 2
                If Not blnGeraArquivoLog Then oResumo.CR_GravaTexto("Linha Processada: " & iCont) : blnGeraArquivoLog = True
                oResumo.CR_GravaTexto("Campo " & Format(iCampo, "000") & ": Deve ser numérico de 0 a 9999!")
                'gera log de erros retornando r
                blnAuxR = True
            End If

            ' Same pattern with a ceiling of 100000000000. Val returns a Double, so values of this
            ' size compare without overflow.
            If Trim(H_Afast.C003) <> "" And (Not IsNumeric(H_Afast.C003) Or Val(H_Afast.C003) > 100000000000.0#) Then
                iCampo = 3
                If Not blnGeraArquivoLog Then oResumo.CR_GravaTexto("Linha Processada: " & iCont) : blnGeraArquivoLog = True
                oResumo.CR_GravaTexto("Campo " & Format(iCampo, "000") & ": Deve ser numérico de 0 a 100.000.000.000!")
                'gera log de erros retornando r
                blnAuxR = True
            End If

            ' Field 4 is required and may hold 1 or 2 characters.
            If Trim(H_Afast.C004) = "" Or Len(H_Afast.C004) > 2 Then
                iCampo = 4
                If Not blnGeraArquivoLog Then oResumo.CR_GravaTexto("Linha Processada: " & iCont) : blnGeraArquivoLog = True
                oResumo.CR_GravaTexto("Campo " & Format(iCampo, "000") & ": É Obrigatório e deve ter o tamanho máximo de 2 caracteres!")
                'gera log de erros retornando r
                blnAuxR = True
            End If

            ' Field 5 is a required date in fixed ten-character form: "05/03/2021" passes, while
            ' "5/3/2021" fails on length even though IsDate accepts it. IsDate follows the current
            ' culture's date formats, so machines with different regional settings may judge the
            ' same file differently.
            If Len(H_Afast.C005) <> 10 Or Not IsDate(H_Afast.C005) Then
                iCampo = 5
                If Not blnGeraArquivoLog Then oResumo.CR_GravaTexto("Linha Processada: " & iCont) : blnGeraArquivoLog = True
                oResumo.CR_GravaTexto("Campo " & Format(iCampo, "000") & ": É Obrigatório e a Data deve ser válida!")
                'gera log de erros retornando r
                blnAuxR = True
            End If

            ' Field 6 is required and may hold 1 to 3 characters.
            If Trim(H_Afast.C006) = "" Or Len(H_Afast.C006) > 3 Then
                iCampo = 6
                If Not blnGeraArquivoLog Then oResumo.CR_GravaTexto("Linha Processada: " & iCont) : blnGeraArquivoLog = True
                oResumo.CR_GravaTexto("Campo " & Format(iCampo, "000") & ": É Obrigatório e deve ter o tamanho máximo de 3 caracteres!")
                'gera log de erros retornando r
                blnAuxR = True
            End If

            ' Fields 7 and 8 repeat the rules of fields 2 and 3: a ceiling of 9999 and one of
            ' 100000000000, with empty allowed through the "0" prefix.
            If Trim(H_Afast.C007) <> "" And (Not IsNumeric(H_Afast.C007) Or Val(H_Afast.C007) > 9999) Then
                iCampo = 7
                If Not blnGeraArquivoLog Then oResumo.CR_GravaTexto("Linha Processada: " & iCont) : blnGeraArquivoLog = True
                oResumo.CR_GravaTexto("Campo " & Format(iCampo, "000") & ": Deve ser numérico de 0 a 9999!")
                'gera log de erros retornando r
                blnAuxR = True
            End If

            If Trim(H_Afast.C008) <> "" And (Not IsNumeric(H_Afast.C008) Or Val(H_Afast.C008) > 100000000000.0#) Then
                iCampo = 8
                If Not blnGeraArquivoLog Then oResumo.CR_GravaTexto("Linha Processada: " & iCont) : blnGeraArquivoLog = True
                oResumo.CR_GravaTexto("Campo " & Format(iCampo, "000") & ": Deve ser numérico de 0 a 100.000.000.000!")
                'gera log de erros retornando r
                blnAuxR = True
            End If

            ' Field 9 is required, and its exact text drives two later rules. "8" and "08" are
            ' treated differently, since only the two-digit form matches those rules.
            If Trim(H_Afast.C009) = "" Or Len(H_Afast.C009) > 2 Then
                iCampo = 9
                If Not blnGeraArquivoLog Then oResumo.CR_GravaTexto("Linha Processada: " & iCont) : blnGeraArquivoLog = True
                oResumo.CR_GravaTexto("Campo " & Format(iCampo, "000") & ": É Obrigatório e deve ter o tamanho máximo de 2 caracteres!")
                'gera log de erros retornando r
                blnAuxR = True
            End If

            ' When field 9 is "08", field 10 becomes a required date. For every other code an
            ' empty field 10 is allowed, and only a filled one must be a valid ten-character date.
            If H_Afast.C009 = "08" Then
                If Trim(H_Afast.C010) = "" Or Len(H_Afast.C010) <> 10 Or Not IsDate(H_Afast.C010) Then
                    iCampo = 10
                    If Not blnGeraArquivoLog Then oResumo.CR_GravaTexto("Linha Processada: " & iCont) : blnGeraArquivoLog = True
                    oResumo.CR_GravaTexto("Campo " & Format(iCampo, "000") & ": É Obrigatório uma Data válida!")
                    'gera log de erros retornando r
                    blnAuxR = True
                End If
            Else
                If Trim(H_Afast.C010) <> "" And (Len(H_Afast.C010) <> 10 Or Not IsDate(H_Afast.C010)) Then
                    iCampo = 10
                    If Not blnGeraArquivoLog Then oResumo.CR_GravaTexto("Linha Processada: " & iCont) : blnGeraArquivoLog = True
                    oResumo.CR_GravaTexto("Campo " & Format(iCampo, "000") & ": A Data deve ser válida ou não preenchida!")
                    'gera log de erros retornando r
                    blnAuxR = True
                End If
            End If

            ' Optional short code: an empty field passes and a filled one may have up to 2
            ' characters. Fields 12 to 14 follow the same rule.
            If Trim(H_Afast.C011) <> "" And Len(H_Afast.C011) > 2 Then
                iCampo = 11
                If Not blnGeraArquivoLog Then oResumo.CR_GravaTexto("Linha Processada: " & iCont) : blnGeraArquivoLog = True
                oResumo.CR_GravaTexto("Campo " & Format(iCampo, "000") & ": Tamanho máximo de 2 caracteres!")
                'gera log de erros retornando r
                blnAuxR = True
            End If

            If Trim(H_Afast.C012) <> "" And Len(H_Afast.C012) > 2 Then
                iCampo = 12
                If Not blnGeraArquivoLog Then oResumo.CR_GravaTexto("Linha Processada: " & iCont) : blnGeraArquivoLog = True
                oResumo.CR_GravaTexto("Campo " & Format(iCampo, "000") & ": Tamanho máximo de 2 caracteres!")
                'gera log de erros retornando r
                blnAuxR = True
            End If

            If Trim(H_Afast.C013) <> "" And Len(H_Afast.C013) > 2 Then
                iCampo = 13
                If Not blnGeraArquivoLog Then oResumo.CR_GravaTexto("Linha Processada: " & iCont) : blnGeraArquivoLog = True
                oResumo.CR_GravaTexto("Campo " & Format(iCampo, "000") & ": Tamanho máximo de 2 caracteres!")
                'gera log de erros retornando r
                blnAuxR = True
            End If

            If Trim(H_Afast.C014) <> "" And Len(H_Afast.C014) > 2 Then
                iCampo = 14
                If Not blnGeraArquivoLog Then oResumo.CR_GravaTexto("Linha Processada: " & iCont) : blnGeraArquivoLog = True
                oResumo.CR_GravaTexto("Campo " & Format(iCampo, "000") & ": Tamanho máximo de 2 caracteres!")
                'gera log de erros retornando r
                blnAuxR = True
            End If

            ' Free text up to 255 characters, counted after trimming.
            If Trim(H_Afast.C015) <> "" And Len(H_Afast.C015) > 255 Then
                iCampo = 15
                If Not blnGeraArquivoLog Then oResumo.CR_GravaTexto("Linha Processada: " & iCont) : blnGeraArquivoLog = True
                oResumo.CR_GravaTexto("Campo " & Format(iCampo, "000") & ": Tamanho máximo de 255 caracteres!")
                'gera log de erros retornando r
                blnAuxR = True
            End If

            ' Optional date: the same ten-character plus IsDate rule as field 5, applied only when
            ' the field is filled. Fields 20, 24, 26, 35 and 73 use it too.
            If Trim(H_Afast.C016) <> "" And (Len(H_Afast.C016) <> 10 Or Not IsDate(H_Afast.C016)) Then
                iCampo = 16
                If Not blnGeraArquivoLog Then oResumo.CR_GravaTexto("Linha Processada: " & iCont) : blnGeraArquivoLog = True
                oResumo.CR_GravaTexto("Campo " & Format(iCampo, "000") & ": A Data deve ser válida ou não preenchida!")
                'gera log de erros retornando r
                blnAuxR = True
            End If

            ' Fields 17, 19 and 23 are optional text with maximum lengths of 30, 10 and 10.
            If Trim(H_Afast.C017) <> "" And Len(H_Afast.C017) > 30 Then
                iCampo = 17
                If Not blnGeraArquivoLog Then oResumo.CR_GravaTexto("Linha Processada: " & iCont) : blnGeraArquivoLog = True
                oResumo.CR_GravaTexto("Campo " & Format(iCampo, "000") & ": Tamanho máximo de 30 caracteres!")
                'gera log de erros retornando r
                blnAuxR = True
            End If

            ' Field 18 uses the 100000000000 ceiling. An empty value arrives here as "0" and
            ' passes.
            If Trim(H_Afast.C018) <> "" And (Not IsNumeric(H_Afast.C018) Or Val(H_Afast.C018) > 100000000000.0#) Then
                iCampo = 18
                If Not blnGeraArquivoLog Then oResumo.CR_GravaTexto("Linha Processada: " & iCont) : blnGeraArquivoLog = True
                oResumo.CR_GravaTexto("Campo " & Format(iCampo, "000") & ": Deve ser numérico de 0 a 100.000.000.000!")
                'gera log de erros retornando r
                blnAuxR = True
            End If

            If Trim(H_Afast.C019) <> "" And Len(H_Afast.C019) > 10 Then
                iCampo = 19
                If Not blnGeraArquivoLog Then oResumo.CR_GravaTexto("Linha Processada: " & iCont) : blnGeraArquivoLog = True
                oResumo.CR_GravaTexto("Campo " & Format(iCampo, "000") & ": Tamanho máximo de 10 caracteres!")
                'gera log de erros retornando r
                blnAuxR = True
            End If

            If Trim(H_Afast.C020) <> "" And (Len(H_Afast.C020) <> 10 Or Not IsDate(H_Afast.C020)) Then
                iCampo = 20
                If Not blnGeraArquivoLog Then oResumo.CR_GravaTexto("Linha Processada: " & iCont) : blnGeraArquivoLog = True
                oResumo.CR_GravaTexto("Campo " & Format(iCampo, "000") & ": A Data deve ser válida ou não preenchida!")
                'gera log de erros retornando r
                blnAuxR = True
            End If

            ' Fields 21 and 22 accept values up to 999; "1000" becomes "01000" and fails.
            If Trim(H_Afast.C021) <> "" And (Not IsNumeric(H_Afast.C021) Or Val(H_Afast.C021) > 999) Then
                iCampo = 21
                If Not blnGeraArquivoLog Then oResumo.CR_GravaTexto("Linha Processada: " & iCont) : blnGeraArquivoLog = True
                oResumo.CR_GravaTexto("Campo " & Format(iCampo, "000") & ": Obrigatório e deve ser numérico até 999!")
                'gera log de erros retornando r
                blnAuxR = True
            End If

            If Trim(H_Afast.C022) <> "" And (Not IsNumeric(H_Afast.C022) Or Val(H_Afast.C022) > 999) Then
                iCampo = 22
                If Not blnGeraArquivoLog Then oResumo.CR_GravaTexto("Linha Processada: " & iCont) : blnGeraArquivoLog = True
                oResumo.CR_GravaTexto("Campo " & Format(iCampo, "000") & ": Deve ser numérico até 999!")
                'gera log de erros retornando r
                blnAuxR = True
            End If

            If Trim(H_Afast.C023) <> "" And Len(H_Afast.C023) > 10 Then
                iCampo = 23
                If Not blnGeraArquivoLog Then oResumo.CR_GravaTexto("Linha Processada: " & iCont) : blnGeraArquivoLog = True
                oResumo.CR_GravaTexto("Campo " & Format(iCampo, "000") & ": Tamanho máximo de 10 caracteres!")
                'gera log de erros retornando r
                blnAuxR = True
            End If

            If Trim(H_Afast.C024) <> "" And (Len(H_Afast.C024) <> 10 Or Not IsDate(H_Afast.C024)) Then
                iCampo = 24
                If Not blnGeraArquivoLog Then oResumo.CR_GravaTexto("Linha Processada: " & iCont) : blnGeraArquivoLog = True
                oResumo.CR_GravaTexto("Campo " & Format(iCampo, "000") & ": A Data deve ser válida ou não preenchida!")
                'gera log de erros retornando r
                blnAuxR = True
            End If

            ' Fields 25 to 74 are checked only when field 9 is "08" or "10". For any other code,
            ' including an empty or over-long one already reported above, these fields are not
            ' examined at all, whatever they contain.
            Select Case H_Afast.C009
                Case "08", "10"
                    ' The numeric fields of this block (25, 34, 36 to 40, 53 and 54) share the
                    ' 100000000000 ceiling.
                    If Trim(H_Afast.C025) <> "" And (Not IsNumeric(H_Afast.C025) Or Val(H_Afast.C025) > 100000000000.0#) Then
                        iCampo = 25
                        If Not blnGeraArquivoLog Then oResumo.CR_GravaTexto("Linha Processada: " & iCont) : blnGeraArquivoLog = True
                        oResumo.CR_GravaTexto("Campo " & Format(iCampo, "000") & ": Deve ser numérico!")
                        'gera log de erros retornando r
                        blnAuxR = True
                    End If

                    If Trim(H_Afast.C026) <> "" And (Len(H_Afast.C026) <> 10 Or Not IsDate(H_Afast.C026)) Then
                        iCampo = 26
                        If Not blnGeraArquivoLog Then oResumo.CR_GravaTexto("Linha Processada: " & iCont) : blnGeraArquivoLog = True
                        oResumo.CR_GravaTexto("Campo " & Format(iCampo, "000") & ": A Data deve ser válida ou não preenchida!")
                        'gera log de erros retornando r
                        blnAuxR = True
                    End If

                    If Trim(H_Afast.C027) <> "" And Len(H_Afast.C027) > 4 Then
                        iCampo = 27
                        If Not blnGeraArquivoLog Then oResumo.CR_GravaTexto("Linha Processada: " & iCont) : blnGeraArquivoLog = True
                        oResumo.CR_GravaTexto("Campo " & Format(iCampo, "000") & ": Tamanho máximo de 10 caracteres!")
                        'gera log de erros retornando r
                        blnAuxR = True
                    End If

                    If Trim(H_Afast.C028) <> "" And Len(H_Afast.C028) > 17 Then
                        iCampo = 28
                        If Not blnGeraArquivoLog Then oResumo.CR_GravaTexto("Linha Processada: " & iCont) : blnGeraArquivoLog = True
                        oResumo.CR_GravaTexto("Campo " & Format(iCampo, "000") & ": Tamanho máximo de 10 caracteres!")
                        'gera log de erros retornando r
                        blnAuxR = True
                    End If

                    If Trim(H_Afast.C029) <> "" And Len(H_Afast.C029) > 3 Then
                        iCampo = 29
                        If Not blnGeraArquivoLog Then oResumo.CR_GravaTexto("Linha Processada: " & iCont) : blnGeraArquivoLog = True
                        oResumo.CR_GravaTexto("Campo " & Format(iCampo, "000") & ": Tamanho máximo de 10 caracteres!")
                        'gera log de erros retornando r
                        blnAuxR = True
                    End If

                    If Trim(H_Afast.C030) <> "" And Len(H_Afast.C030) > 3 Then
                        iCampo = 30
                        If Not blnGeraArquivoLog Then oResumo.CR_GravaTexto("Linha Processada: " & iCont) : blnGeraArquivoLog = True
                        oResumo.CR_GravaTexto("Campo " & Format(iCampo, "000") & ": Tamanho máximo de 3 caracteres!")
                        'gera log de erros retornando r
                        blnAuxR = True
                    End If

                    If Trim(H_Afast.C031) <> "" And Len(H_Afast.C031) > 2 Then
                        iCampo = 31
                        If Not blnGeraArquivoLog Then oResumo.CR_GravaTexto("Linha Processada: " & iCont) : blnGeraArquivoLog = True
                        oResumo.CR_GravaTexto("Campo " & Format(iCampo, "000") & ": Tamanho máximo de 2 caracteres!")
                        'gera log de erros retornando r
                        blnAuxR = True
                    End If

                    If Trim(H_Afast.C032) <> "" And Len(H_Afast.C032) > 250 Then
                        iCampo = 32
                        If Not blnGeraArquivoLog Then oResumo.CR_GravaTexto("Linha Processada: " & iCont) : blnGeraArquivoLog = True
                        oResumo.CR_GravaTexto("Campo " & Format(iCampo, "000") & ": Tamanho máximo de 250 caracteres!")
                        'gera log de erros retornando r
                        blnAuxR = True
                    End If

                    If Trim(H_Afast.C033) <> "" And Len(H_Afast.C033) > 30 Then
                        iCampo = 33
                        If Not blnGeraArquivoLog Then oResumo.CR_GravaTexto("Linha Processada: " & iCont) : blnGeraArquivoLog = True
                        oResumo.CR_GravaTexto("Campo " & Format(iCampo, "000") & ": Tamanho máximo de 30 caracteres!")
                        'gera log de erros retornando r
                        blnAuxR = True
                    End If

                    If Trim(H_Afast.C034) <> "" And (Not IsNumeric(H_Afast.C034) Or Val(H_Afast.C034) > 100000000000.0#) Then
                        iCampo = 34
                        If Not blnGeraArquivoLog Then oResumo.CR_GravaTexto("Linha Processada: " & iCont) : blnGeraArquivoLog = True
                        oResumo.CR_GravaTexto("Campo " & Format(iCampo, "000") & ": Deve ser numérico!")
                        'gera log de erros retornando r
                        blnAuxR = True
                    End If

                    If Trim(H_Afast.C035) <> "" And (Len(H_Afast.C035) <> 10 Or Not IsDate(H_Afast.C035)) Then
                        iCampo = 35
                        If Not blnGeraArquivoLog Then oResumo.CR_GravaTexto("Linha Processada: " & iCont) : blnGeraArquivoLog = True
                        oResumo.CR_GravaTexto("Campo " & Format(iCampo, "000") & ": A Data deve ser válida ou não preenchida!")
                        'gera log de erros retornando r
                        blnAuxR = True
                    End If

                    If Trim(H_Afast.C036) <> "" And (Not IsNumeric(H_Afast.C036) Or Val(H_Afast.C036) > 100000000000.0#) Then
                        iCampo = 36
                        If Not blnGeraArquivoLog Then oResumo.CR_GravaTexto("Linha Processada: " & iCont) : blnGeraArquivoLog = True
                        oResumo.CR_GravaTexto("Campo " & Format(iCampo, "000") & ": Deve ser numérico!")
                        'gera log de erros retornando r
                        blnAuxR = True
                    End If

                    If Trim(H_Afast.C037) <> "" And (Not IsNumeric(H_Afast.C037) Or Val(H_Afast.C037) > 100000000000.0#) Then
                        iCampo = 37
                        If Not blnGeraArquivoLog Then oResumo.CR_GravaTexto("Linha Processada: " & iCont) : blnGeraArquivoLog = True
                        oResumo.CR_GravaTexto("Campo " & Format(iCampo, "000") & ": Deve ser numérico!")
                        'gera log de erros retornando r
                        blnAuxR = True
                    End If

                    If Trim(H_Afast.C038) <> "" And (Not IsNumeric(H_Afast.C038) Or Val(H_Afast.C038) > 100000000000.0#) Then
                        iCampo = 38
                        If Not blnGeraArquivoLog Then oResumo.CR_GravaTexto("Linha Processada: " & iCont) : blnGeraArquivoLog = True
                        oResumo.CR_GravaTexto("Campo " & Format(iCampo, "000") & ": Deve ser numérico!")
                        'gera log de erros retornando r
                        blnAuxR = True
                    End If

                    If Trim(H_Afast.C039) <> "" And (Not IsNumeric(H_Afast.C039) Or Val(H_Afast.C039) > 100000000000.0#) Then
                        iCampo = 39
                        If Not blnGeraArquivoLog Then oResumo.CR_GravaTexto("Linha Processada: " & iCont) : blnGeraArquivoLog = True
                        oResumo.CR_GravaTexto("Campo " & Format(iCampo, "000") & ": Deve ser numérico!")
                        'gera log de erros retornando r
                        blnAuxR = True
                    End If

                    If Trim(H_Afast.C040) <> "" And (Not IsNumeric(H_Afast.C040) Or Val(H_Afast.C040) > 100000000000.0#) Then
                        iCampo = 40
                        If Not blnGeraArquivoLog Then oResumo.CR_GravaTexto("Linha Processada: " & iCont) : blnGeraArquivoLog = True
                        oResumo.CR_GravaTexto("Campo " & Format(iCampo, "000") & ": Deve ser numérico!")
                        'gera log de erros retornando r
                        blnAuxR = True
                    End If

                    ' In this block field 41 is a required date, so an "08" or "10" line without
                    ' it fails even if every other field is valid.
                    If Trim(H_Afast.C041) = "" Or Len(H_Afast.C041) <> 10 Or Not IsDate(H_Afast.C041) Then
                        iCampo = 41
                        If Not blnGeraArquivoLog Then oResumo.CR_GravaTexto("Linha Processada: " & iCont) : blnGeraArquivoLog = True
                        oResumo.CR_GravaTexto("Campo " & Format(iCampo, "000") & ": Data Obrigatória e deve ser válida")
                        'gera log de erros retornando r
                        blnAuxR = True
                    End If

                    If Trim(H_Afast.C042) <> "" And Len(H_Afast.C042) > 10 Then
                        iCampo = 42
                        If Not blnGeraArquivoLog Then oResumo.CR_GravaTexto("Linha Processada: " & iCont) : blnGeraArquivoLog = True
                        oResumo.CR_GravaTexto("Campo " & Format(iCampo, "000") & ": Tamanho máximo de 10 caracteres!")
                        'gera log de erros retornando r
                        blnAuxR = True
                    End If

                    If Trim(H_Afast.C043) <> "" And Len(H_Afast.C043) > 20 Then
                        iCampo = 43
                        If Not blnGeraArquivoLog Then oResumo.CR_GravaTexto("Linha Processada: " & iCont) : blnGeraArquivoLog = True
                        oResumo.CR_GravaTexto("Campo " & Format(iCampo, "000") & ": Tamanho máximo de 20 caracteres!")
                        'gera log de erros retornando r
                        blnAuxR = True
                    End If

                    If Trim(H_Afast.C044) <> "" And Len(H_Afast.C044) > 40 Then
                        iCampo = 44
                        If Not blnGeraArquivoLog Then oResumo.CR_GravaTexto("Linha Processada: " & iCont) : blnGeraArquivoLog = True
                        oResumo.CR_GravaTexto("Campo " & Format(iCampo, "000") & ": Tamanho máximo de 40 caracteres!")
                        'gera log de erros retornando r
                        blnAuxR = True
                    End If

                    If Trim(H_Afast.C045) <> "" And Len(H_Afast.C045) > 2 Then
                        iCampo = 45
                        If Not blnGeraArquivoLog Then oResumo.CR_GravaTexto("Linha Processada: " & iCont) : blnGeraArquivoLog = True
                        oResumo.CR_GravaTexto("Campo " & Format(iCampo, "000") & ": Tamanho máximo de 2 caracteres!")
                        'gera log de erros retornando r
                        blnAuxR = True
                    End If

                    If Trim(H_Afast.C046) <> "" And Len(H_Afast.C046) > 10 Then
                        iCampo = 46
                        If Not blnGeraArquivoLog Then oResumo.CR_GravaTexto("Linha Processada: " & iCont) : blnGeraArquivoLog = True
                        oResumo.CR_GravaTexto("Campo " & Format(iCampo, "000") & ": Tamanho máximo de 10 caracteres!")
                        'gera log de erros retornando r
                        blnAuxR = True
                    End If

                    If Trim(H_Afast.C047) <> "" And Len(H_Afast.C047) > 40 Then
                        iCampo = 47
                        If Not blnGeraArquivoLog Then oResumo.CR_GravaTexto("Linha Processada: " & iCont) : blnGeraArquivoLog = True
                        oResumo.CR_GravaTexto("Campo " & Format(iCampo, "000") & ": Tamanho máximo de 40 caracteres!")
                        'gera log de erros retornando r
                        blnAuxR = True
                    End If

                    If Trim(H_Afast.C048) <> "" And Len(H_Afast.C048) > 10 Then
                        iCampo = 48
                        If Not blnGeraArquivoLog Then oResumo.CR_GravaTexto("Linha Processada: " & iCont) : blnGeraArquivoLog = True
                        oResumo.CR_GravaTexto("Campo " & Format(iCampo, "000") & ": Tamanho máximo de 10 caracteres!")
                        'gera log de erros retornando r
                        blnAuxR = True
                    End If

                    If Trim(H_Afast.C049) <> "" And Len(H_Afast.C049) > 40 Then
                        iCampo = 49
                        If Not blnGeraArquivoLog Then oResumo.CR_GravaTexto("Linha Processada: " & iCont) : blnGeraArquivoLog = True
                        oResumo.CR_GravaTexto("Campo " & Format(iCampo, "000") & ": Tamanho máximo de 40 caracteres!")
                        'gera log de erros retornando r
                        blnAuxR = True
                    End If

                    If Trim(H_Afast.C050) <> "" And Len(H_Afast.C050) > 10 Then
                        iCampo = 50
                        If Not blnGeraArquivoLog Then oResumo.CR_GravaTexto("Linha Processada: " & iCont) : blnGeraArquivoLog = True
                        oResumo.CR_GravaTexto("Campo " & Format(iCampo, "000") & ": Tamanho máximo de 10 caracteres!")
                        'gera log de erros retornando r
                        blnAuxR = True
                    End If

                    If Trim(H_Afast.C051) <> "" And Len(H_Afast.C051) > 40 Then
                        iCampo = 51
                        If Not blnGeraArquivoLog Then oResumo.CR_GravaTexto("Linha Processada: " & iCont) : blnGeraArquivoLog = True
                        oResumo.CR_GravaTexto("Campo " & Format(iCampo, "000") & ": Tamanho máximo de 40 caracteres!")
                        'gera log de erros retornando r
                        blnAuxR = True
                    End If

                    If Trim(H_Afast.C052) <> "" And Len(H_Afast.C052) > 250 Then
                        iCampo = 52
                        If Not blnGeraArquivoLog Then oResumo.CR_GravaTexto("Linha Processada: " & iCont) : blnGeraArquivoLog = True
                        oResumo.CR_GravaTexto("Campo " & Format(iCampo, "000") & ": Tamanho máximo de 250 caracteres!")
                        'gera log de erros retornando r
                        blnAuxR = True
                    End If

                    If Trim(H_Afast.C053) <> "" And (Not IsNumeric(H_Afast.C053) Or Val(H_Afast.C053) > 100000000000.0#) Then
                        iCampo = 53
                        If Not blnGeraArquivoLog Then oResumo.CR_GravaTexto("Linha Processada: " & iCont) : blnGeraArquivoLog = True
                        oResumo.CR_GravaTexto("Campo " & Format(iCampo, "000") & ": Deve ser numérico!")
                        'gera log de erros retornando r
                        blnAuxR = True
                    End If

                    If Trim(H_Afast.C054) <> "" And (Not IsNumeric(H_Afast.C054) Or Val(H_Afast.C054) > 100000000000.0#) Then
                        iCampo = 54
                        If Not blnGeraArquivoLog Then oResumo.CR_GravaTexto("Linha Processada: " & iCont) : blnGeraArquivoLog = True
                        oResumo.CR_GravaTexto("Campo " & Format(iCampo, "000") & ": Deve ser numérico!")
                        'gera log de erros retornando r
                        blnAuxR = True
                    End If

                    If Trim(H_Afast.C055) <> "" And Len(H_Afast.C055) > 40 Then
                        iCampo = 55
                        If Not blnGeraArquivoLog Then oResumo.CR_GravaTexto("Linha Processada: " & iCont) : blnGeraArquivoLog = True
                        oResumo.CR_GravaTexto("Campo " & Format(iCampo, "000") & ": Tamanho máximo de 40 caracteres!")
                        'gera log de erros retornando r
                        blnAuxR = True
                    End If

                    If Trim(H_Afast.C056) <> "" And Len(H_Afast.C056) > 40 Then
                        iCampo = 56
                        If Not blnGeraArquivoLog Then oResumo.CR_GravaTexto("Linha Processada: " & iCont) : blnGeraArquivoLog = True
                        oResumo.CR_GravaTexto("Campo " & Format(iCampo, "000") & ": Tamanho máximo de 40 caracteres!")
                        'gera log de erros retornando r
                        blnAuxR = True
                    End If

                    If Trim(H_Afast.C057) <> "" And Len(H_Afast.C057) > 10 Then
                        iCampo = 57
                        If Not blnGeraArquivoLog Then oResumo.CR_GravaTexto("Linha Processada: " & iCont) : blnGeraArquivoLog = True
                        oResumo.CR_GravaTexto("Campo " & Format(iCampo, "000") & ": Tamanho máximo de 10 caracteres!")
                        'gera log de erros retornando r
                        blnAuxR = True
                    End If

                    If Trim(H_Afast.C058) <> "" And Len(H_Afast.C058) > 20 Then
                        iCampo = 58
                        If Not blnGeraArquivoLog Then oResumo.CR_GravaTexto("Linha Processada: " & iCont) : blnGeraArquivoLog = True
                        oResumo.CR_GravaTexto("Campo " & Format(iCampo, "000") & ": Tamanho máximo de 20 caracteres!")
                        'gera log de erros retornando r
                        blnAuxR = True
                    End If

                    If Trim(H_Afast.C059) <> "" And Len(H_Afast.C059) > 30 Then
                        iCampo = 59
                        If Not blnGeraArquivoLog Then oResumo.CR_GravaTexto("Linha Processada: " & iCont) : blnGeraArquivoLog = True
                        oResumo.CR_GravaTexto("Campo " & Format(iCampo, "000") & ": Tamanho máximo de 30 caracteres!")
                        'gera log de erros retornando r
                        blnAuxR = True
                    End If

                    ' Fields 60 and 69 allow at most 8 characters.
                    If Trim(H_Afast.C060) <> "" And Len(H_Afast.C060) > 8 Then
                        iCampo = 60
                        If Not blnGeraArquivoLog Then oResumo.CR_GravaTexto("Linha Processada: " & iCont) : blnGeraArquivoLog = True
                        oResumo.CR_GravaTexto("Campo " & Format(iCampo, "000") & ": Tamanho máximo de 8 caracteres!")
                        'gera log de erros retornando r
                        blnAuxR = True
                    End If

                    If Trim(H_Afast.C061) <> "" And Len(H_Afast.C061) > 40 Then
                        iCampo = 61
                        If Not blnGeraArquivoLog Then oResumo.CR_GravaTexto("Linha Processada: " & iCont) : blnGeraArquivoLog = True
                        oResumo.CR_GravaTexto("Campo " & Format(iCampo, "000") & ": Tamanho máximo de 40 caracteres!")
                        'gera log de erros retornando r
                        blnAuxR = True
                    End If

                    If Trim(H_Afast.C062) <> "" And Len(H_Afast.C062) > 2 Then
                        iCampo = 62
                        If Not blnGeraArquivoLog Then oResumo.CR_GravaTexto("Linha Processada: " & iCont) : blnGeraArquivoLog = True
                        oResumo.CR_GravaTexto("Campo " & Format(iCampo, "000") & ": Tamanho máximo de 2 caracteres!")
                        'gera log de erros retornando r
                        blnAuxR = True
                    End If

                    If Trim(H_Afast.C063) <> "" And Len(H_Afast.C063) > 20 Then
                        iCampo = 63
                        If Not blnGeraArquivoLog Then oResumo.CR_GravaTexto("Linha Processada: " & iCont) : blnGeraArquivoLog = True
                        oResumo.CR_GravaTexto("Campo " & Format(iCampo, "000") & ": Tamanho máximo de 20 caracteres!")
                        'gera log de erros retornando r
                        blnAuxR = True
                    End If

                    If Trim(H_Afast.C064) <> "" And Len(H_Afast.C064) > 40 Then
                        iCampo = 64
                        If Not blnGeraArquivoLog Then oResumo.CR_GravaTexto("Linha Processada: " & iCont) : blnGeraArquivoLog = True
                        oResumo.CR_GravaTexto("Campo " & Format(iCampo, "000") & ": Tamanho máximo de 40 caracteres!")
                        'gera log de erros retornando r
                        blnAuxR = True
                    End If

                    If Trim(H_Afast.C065) <> "" And Len(H_Afast.C065) > 40 Then
                        iCampo = 65
                        If Not blnGeraArquivoLog Then oResumo.CR_GravaTexto("Linha Processada: " & iCont) : blnGeraArquivoLog = True
                        oResumo.CR_GravaTexto("Campo " & Format(iCampo, "000") & ": Tamanho máximo de 40 caracteres!")
                        'gera log de erros retornando r
                        blnAuxR = True
                    End If

                    If Trim(H_Afast.C066) <> "" And Len(H_Afast.C066) > 10 Then
                        iCampo = 66
                        If Not blnGeraArquivoLog Then oResumo.CR_GravaTexto("Linha Processada: " & iCont) : blnGeraArquivoLog = True
                        oResumo.CR_GravaTexto("Campo " & Format(iCampo, "000") & ": Tamanho máximo de 10 caracteres!")
                        'gera log de erros retornando r
                        blnAuxR = True
                    End If

                    If Trim(H_Afast.C067) <> "" And Len(H_Afast.C067) > 20 Then
                        iCampo = 67
                        If Not blnGeraArquivoLog Then oResumo.CR_GravaTexto("Linha Processada: " & iCont) : blnGeraArquivoLog = True
                        oResumo.CR_GravaTexto("Campo " & Format(iCampo, "000") & ": Tamanho máximo de 20 caracteres!")
                        'gera log de erros retornando r
                        blnAuxR = True
                    End If

                    If Trim(H_Afast.C068) <> "" And Len(H_Afast.C068) > 30 Then
                        iCampo = 68
                        If Not blnGeraArquivoLog Then oResumo.CR_GravaTexto("Linha Processada: " & iCont) : blnGeraArquivoLog = True
                        oResumo.CR_GravaTexto("Campo " & Format(iCampo, "000") & ": Tamanho máximo de 30 caracteres!")
                        'gera log de erros retornando r
                        blnAuxR = True
                    End If

                    If Trim(H_Afast.C069) <> "" And Len(H_Afast.C069) > 8 Then
                        iCampo = 69
                        If Not blnGeraArquivoLog Then oResumo.CR_GravaTexto("Linha Processada: " & iCont) : blnGeraArquivoLog = True
                        oResumo.CR_GravaTexto("Campo " & Format(iCampo, "000") & ": Tamanho máximo de 8 caracteres!")
                        'gera log de erros retornando r
                        blnAuxR = True
                    End If

                    If Trim(H_Afast.C070) <> "" And Len(H_Afast.C070) > 40 Then
                        iCampo = 70
                        If Not blnGeraArquivoLog Then oResumo.CR_GravaTexto("Linha Processada: " & iCont) : blnGeraArquivoLog = True
                        oResumo.CR_GravaTexto("Campo " & Format(iCampo, "000") & ": Tamanho máximo de 40 caracteres!")
                        'gera log de erros retornando r
                        blnAuxR = True
                    End If

                    If Trim(H_Afast.C071) <> "" And Len(H_Afast.C071) > 2 Then
                        iCampo = 71
                        If Not blnGeraArquivoLog Then oResumo.CR_GravaTexto("Linha Processada: " & iCont) : blnGeraArquivoLog = True
                        oResumo.CR_GravaTexto("Campo " & Format(iCampo, "000") & ": Tamanho máximo de 2 caracteres!")
                        'gera log de erros retornando r
                        blnAuxR = True
                    End If

                    If Trim(H_Afast.C072) <> "" And Len(H_Afast.C072) > 20 Then
                        iCampo = 72
                        If Not blnGeraArquivoLog Then oResumo.CR_GravaTexto("Linha Processada: " & iCont) : blnGeraArquivoLog = True
                        oResumo.CR_GravaTexto("Campo " & Format(iCampo, "000") & ": Tamanho máximo de 20 caracteres!")
                        'gera log de erros retornando r
                        blnAuxR = True
                    End If

                    If Trim(H_Afast.C073) <> "" And (Len(H_Afast.C073) <> 10 Or Not IsDate(H_Afast.C073)) Then
                        iCampo = 73
                        If Not blnGeraArquivoLog Then oResumo.CR_GravaTexto("Linha Processada: " & iCont) : blnGeraArquivoLog = True
                        oResumo.CR_GravaTexto("Campo " & Format(iCampo, "000") & ": A Data deve ser válida ou não preenchida!")
                        'gera log de erros retornando r
                        blnAuxR = True
                    End If

                    ' The last field is optional text of up to 15 characters.
                    If Trim(H_Afast.C074) <> "" And Len(H_Afast.C074) > 15 Then
                        iCampo = 74
                        If Not blnGeraArquivoLog Then oResumo.CR_GravaTexto("Linha Processada: " & iCont) : blnGeraArquivoLog = True
                        oResumo.CR_GravaTexto("Campo " & Format(iCampo, "000") & ": Tamanho máximo de 15 caracteres!")
                        'gera log de erros retornando r
                        blnAuxR = True
                    End If
            End Select
' Every line ends here, whether all checks ran or the structure check jumped over them.
XXX:
            ' The blank separator is written only after a line that produced log entries, so valid
            ' lines leave no trace in the log.
            If blnGeraArquivoLog = True Then oResumo.CR_GravaTexto("")
        Loop
        ' Decided once, after the whole file. A clean file shows nothing; otherwise the user gets
        ' one message and the summary.
        If blnAuxR Then
            ' The message builds the log name from the station number padded to four digits.
            ' Station 7 gives "0000" & "7" = "00007", whose last four characters make
            ' HISTAFA_LOG0007.TXT; station 12345 would keep only "2345". Chr(13) & Chr(10) break
            ' the text into lines.
            MsgBox("Ocorreram erros na validação do arquivo HISTAFA.TXT." & Chr(13) & Chr(10) & "Foi criado o arquivo HISTAFA_LOG" & VB.Right(New String("0", 4) & CStr(HSIS.NroEstacao), 4) & ".TXT contendo log de erros da validação em:" & Chr(13) & Chr(10) & UCase(TxtDir.Text) & " ", MsgBoxStyle.Critical, "Crítica")
            ' Shows the collected log entries to the user; bValidacao stays as it was.
            oResumo.CR_ExibeResumo(True)
        Else
            ' The only place that marks the file valid, reached when no line set blnAuxR.
            bValidacao = True
        End If
' Cleanup shared by the normal end and the error handler: the progress display is closed and the
' file number is released.
L0:
        oProgresso.CR_Termina()
        ' On the normal path this closes the file opened for the second pass.
        If Arquivo <> 0 Then
            FileClose(Arquivo)
        End If
        Exit Sub
L1:
        ' oErr receives the error number, its text and a label for this routine, and returns the
        ' action to take.
        iAcao = oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "sValidaHISTAFA" & " - Linha: " & Erl())
        ' Action 5 resumes at the statement after the one that failed, so validation goes on with
        ' the remaining steps and the later lines.
        If iAcao = 5 Then
            Resume Next
        End If
        ' Any other action abandons the validation through the L0 cleanup, and bValidacao is not
        ' set on this path.
        Resume L0
    End Sub

End Class
