' Checks the employee register file HISTFUN.TXT, read from the folder typed in TxtDir, one line at
' a time before it is imported, and sets bValidacao to True only when every line gets through. A
' first pass only counts the lines into Acumula, so that the second pass can drive a percentage
' progress bar. The second pass hands each line to B_Importa.MoveDados, then checks the CPS_
' fields that call leaves on the shared B_Importa object, in a fixed order. Most failures ask the
' user whether to go on, and a No ends the whole run at ErrOP_VPessoal. A bad CPF or an unreadable
' line ends it with no question, and some optional dates only inform. The last step of each line
' looks up the lotação, person type and cargo codes in the database.
Imports VBLibrary.VB6Methods
Imports VBLibrary.VB6FileMethods

Partial Friend Class fImporta
    Inherits VBLibrary.VB6Form

    ''' <summary>
    ''' Reports its result only through bValidacao, which is set only on full success. Arquivo,
    ''' Acumula, bValidacao, B_Importa and TxtDir are not declared here, so this method reads and
    ''' changes state that lives outside it. TxtDir must hold the folder before the call, and the
    ''' parsed fields are only good right after MoveDados has run for the current line.
    ''' </summary>
    Public Sub sValidaArqFuncionarios()
        Dim pct As Single
        ' Reused counter. In the counting pass it is a 0-to-100 position for the progress bar. In
        ' the checking pass it is the 1-based number of the current line, which every message
        ' shows after "Linha" so the user can find the line in the file.
        Dim nx As Integer

        ' Starts the counting pass at zero so the spinner-style progress begins at the left.
        nx = 0
        ' Acumula is state outside this method, so it must be reset here; otherwise the count from
        ' an earlier run would be added to this file's count and push the percentage below 100.
        Acumula = 0
        'Primeira Passada Arquivo HISTFUN.TXT
        Arquivo = FreeFile6(0)
        ' TxtDir.Text is joined directly to the file name with no separator added, so the folder
        ' text must already end with a backslash for the path to name a file inside that folder.
        FileOpen6(Arquivo, TxtDir.Text & "HISTFUN.TXT", OpenMode.Input, OpenAccess.Default, OpenShare.Default, -1)
        ' Reads to the end only to learn the line count. The total is unknown until this loop
        ' ends, so the bar cannot show a real percentage yet.
        Do While Not EOF6(Arquivo)
            ' Acumula ends equal to the number of lines read. The checking pass divides by it and
            ' shows it as the denominator in the title, such as "3/250".
            Acumula = Acumula + 1
            ' Moves the spinner position one step per line, independent of the real count.
            nx = nx + 1
            ' Wraps the position so the bar keeps sweeping. The 100th line shows 100, the 101st
            ' sets nx back to 0, and the 102nd shows 1 again.
            If nx > 100 Then nx = 0
            ' The line has to be read for EOF6 to move forward. Its content is thrown away,
            ' because the checking pass overwrites Buffer before using it.
            B_Importa.Buffer = FileLineInput6(Arquivo) 'Linha de dados
            ' With nx limited to 0..100, nx * 1 always stays within the bar's range while the
            ' total is still unknown.
            CR77Lib.oProgresso.CR_SetProgresso("Contagem de Registros", nx * 1)
        Loop
        ' The counting pass leaves the file at its end, so it is closed here and opened again
        ' below to read from the first line.
        FileClose6(Arquivo)

        ' nx goes back to zero so the checking pass numbers lines from 1. pct is given a first
        ' value here and is computed again below only when lines were counted.
        pct = 100 / Acumula : nx = 0
        ' Takes a new free file number for the second open, since the first was released by
        ' FileClose6.
        Arquivo = FreeFile6(0)
        ' Opens the same file again so the checking pass sees the same lines, in the same order,
        ' that were counted.
        FileOpen6(Arquivo, TxtDir.Text & "HISTFUN.TXT", OpenMode.Input, OpenAccess.Default, OpenShare.Default, -1)
        ' Recomputes the share only when lines were counted. With an empty file the While loop
        ' below does not run, so pct is never used.
        If Acumula > 0 Then pct = 100 / Acumula
        ' Each turn handles exactly one line. Any answer of No, a bad CPF or a line MoveDados
        ' rejects leaves the loop through ErrOP_VPessoal, so no later line is checked.
        While Not EOF6(Arquivo)
            ' Buffer must hold the raw line before MoveDados runs, because MoveDados("SPACPE", 0)
            ' splits B_Importa's current buffer into the CPS_ fields checked below.
            B_Importa.Buffer = FileLineInput6(Arquivo) 'Linha de dados
            ' Counts after the read, so the first line of the file is number 1 in every message
            ' and in the progress title.
            nx = nx + 1

            ' Stores the current line number on B_Importa before parsing, so the line is known to
            ' that object while MoveDados runs.
            B_Importa.iaux = nx
            ' Title shows how far the run has got against the total counted, for example "… ->
            ' 3/250" on the third of 250 lines.
            CR77Lib.oProgresso.CR_iTituloProcesso = "Validando arquivo do cadastro de Funcionários -> " & nx & "/" & Acumula
            CR77Lib.oProgresso.CR_SetProgresso("", nx * pct)

            ' MoveDados returns False for a delimited line it cannot read, such as one with
            ' fewer columns than the layout (after its "Dados para importação incompletos"
            ' message). Validation then ends through ErrOP_VPessoal, without setting bValidacao.
            If Not B_Importa.MoveDados("SPACPE", 0) Then GoTo ErrOP_VPessoal

            'Verifica os dados do Arquivo que será importado
            With B_Importa
                'CPS - Cadastro de Pessoal

                'Cód. CPF
                If Not IsNumeric6(Trim(.CPS_CDCPF)) Or Val(.CPS_CDCPF) = 0 Then
                    ' The CPF is the only field whose bad content stops the run with no question.
                    ' A value IsNumeric6 rejects after trimming, or one that Val reads as zero
                    ' (such as all zeros), lands here. Because this test comes first, a line with
                    ' a bad CPF is not length-checked at all.
                    MsgBox6("Campo Número do CPF não é numérico" & vbNewLine & "Linha : " & nx & vbNewLine & "Conteúdo : " & .CPS_CDCPF, MsgBoxStyle.Critical, "Critica")
                    ' Critical error path. The user is told but not asked, and the jump ends
                    ' validation for this line and all later lines.
                    GoTo ErrOP_VPessoal
                End If

                'Cód. Empresa
                If Len6(.CPS_CDEMP) > 3 Then
                    ' Soft check. A company code of 3 characters passes and one of 4 asks Yes/No.
                    ' Yes goes on to the next field of the same line; No ends the run with
                    ' bValidacao left as it was.
                    If MsgBox6("Campo Empresa do Funcionário está maior do que o permitido" & vbNewLine _
                              & "Linha : " & nx & vbNewLine _
                              & "Conteúdo : " & .CPS_CDEMP & vbNewLine _
                              & "Tamanho Máx. :  3 " & vbNewLine _
                              & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        ' Leaving here skips every remaining check on this line and every later
                        ' line. The file and the progress window are closed at the exit label, not
                        ' here.
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Cód. Filial(Lot. fisica)
                If Len6(.CPS_FICGC) > 4 Then
                    ' The Filial code passes at 4 characters or fewer, and a 5-character value
                    ' prompts. No trimming is done here, so any spaces the field still holds count
                    ' toward the limit.
                    If MsgBox6("Campo Código da Filial está maior do que o permitido" & vbNewLine _
                                  & "Linha : " & nx & vbNewLine _
                                  & "Conteúdo : " & .CPS_FICGC & vbNewLine _
                                  & "Tamanho Máx. :  4 " & vbNewLine _
                                  & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        ' A No on any prompt leads to the same exit, so the caller cannot tell
                        ' which field or line ended the run; only the message the user saw shows
                        ' it.
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Cód. matricula
                If Len6(.CPS_MATRI) > 10 Then
                    ' Matrícula allows 10 characters, and the comparison is strictly greater, so
                    ' exactly 10 passes and 11 prompts. The message repeats the field content so
                    ' the user can judge whether to go on.
                    If MsgBox6("Campo Matrícula está maior do que o permitido" & vbNewLine _
                                & "Linha : " & nx & vbNewLine _
                                & "Conteúdo : " & .CPS_MATRI & vbNewLine _
                                & "Tamanho Máx. :  10 " & vbNewLine _
                                & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Cód. Tipo de Pessoa
                If Len6(.CPS_TPPES) > 2 Then
                    ' Tipo de Pessoa allows 2 characters. The same value is looked up in
                    ' TIPO_PESSOA at the end of this line's checks, so a value accepted here can
                    ' prompt a second time there.
                    If MsgBox6("Campo Tipo de Pessoa está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_TPPES & vbNewLine _
                                        & "Tamanho Máx. :  2 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        ' Answering No here ends the run before the TIPO_PESSOA lookup for this
                        ' line takes place.
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Cód. No registro
                If Len6(.CPS_NMREG) > 10 Then
                    ' Número do Registro allows 10 characters. It is tested only for length, not
                    ' for digits, so a 10-character value with letters passes.
                    If MsgBox6("Campo Número do Registro está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_NMREG & vbNewLine _
                                        & "Tamanho Máx. :  10 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Nome do Funcionário
                If Len6(.CPS_NOMEF) > 70 Then
                    ' Nome prompts only above 70 characters, so a 70-character name passes and a
                    ' 71-character one asks whether to continue.
                    If MsgBox6("Campo Nome está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_NOMEF & vbNewLine _
                                        & "Tamanho Máx. :  40 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Nome reduzido do Funcionário
                If Len6(.CPS_NMRED) > 70 Then
                    ' Nome Reduzido uses the same 70-character threshold as Nome. Answering Yes
                    ' keeps the value as it is, because this routine only reads the B_Importa
                    ' fields and never shortens or edits them.
                    If MsgBox6("Campo Nome Reduzido está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_NMRED & vbNewLine _
                                        & "Tamanho Máx. :  20 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        ' A No here, or on any other prompt, throws away everything learned about
                        ' earlier lines; a new run recounts and checks again from the first line.
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Sexo
                If Len6(.CPS_SEXOF) > 1 Then
                    ' Sexo allows one character, so a single code letter passes, while a
                    ' spelled-out word of two or more characters prompts.
                    If MsgBox6("Campo Sexo está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_SEXOF & vbNewLine _
                                        & "Tamanho Máx. :  1 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Data do Nascimento
                If Len6(.CPS_DNASC) > 10 Then
                    ' Length only. A dd/mm/yyyy value is exactly 10 characters and passes, while a
                    ' value carrying a time part is longer and prompts. The content is tested
                    ' again with IsDate6 after all length checks, so this field can prompt twice
                    ' on one line.
                    If MsgBox6("Campo Data de Nascimento está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_DNASC & vbNewLine _
                                        & "Tamanho Máx. :  10 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Local de Nascimento
                If Len6(.CPS_LNASC) > 30 Then
                    ' Local de Nascimento allows 30 characters. A 31-character place name prompts;
                    ' a Yes leaves it unchanged.
                    If MsgBox6("Campo Local de Nascimento está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_LNASC & vbNewLine _
                                        & "Tamanho Máx. :  30 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Estado de Nascimento
                If Len6(.CPS_ENASC) > 2 Then
                    ' Estado de Nascimento allows 2 characters, enough for a two-letter state
                    ' code; a three-letter value prompts.
                    If MsgBox6("Campo Estado de Nascimento está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_ENASC & vbNewLine _
                                        & "Tamanho Máx. :  2 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Estado Civil
                If Len6(.CPS_ESTCV) > 2 Then
                    ' Estado Civil allows 2 characters. As with the other code fields, only the
                    ' length is checked here; the value is not compared with any table.
                    If MsgBox6("Campo Estado Civil está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_ESTCV & vbNewLine _
                                        & "Tamanho Máx. :  2 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Nacionalidade
                If Len6(.CPS_NACIO) > 3 Then
                    ' Nacionalidade passes at up to 3 characters, and a 4-character value prompts.
                    ' The parents' nationality fields below use the same limit of 3.
                    If MsgBox6("Campo Nacionalidade está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_NACIO & vbNewLine _
                                        & "Tamanho Máx. :  2 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Grau de Instrução
                If Len6(.CPS_GINST) > 2 Then
                    ' Grau de Instrução allows 2 characters. A longer code still reaches import if
                    ' the user answers Yes, since nothing here changes the field.
                    If MsgBox6("Campo Grau de Instrução está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_GINST & vbNewLine _
                                        & "Tamanho Máx. :  2 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Profissão
                If Len6(.CPS_PROFI) > 128 Then
                    ' Profissão passes at up to 128 characters, the same limit as the Conselho
                    ' Profissional name; 129 prompts.
                    If MsgBox6("Campo Profissão está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_PROFI & vbNewLine _
                                        & "Tamanho Máx. :  50 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Nome da Mãe
                If Len6(.CPS_NOMAE) > 70 Then
                    ' Nome da Mãe follows the 70-character limit of the other name fields: 70
                    ' passes and 71 prompts.
                    If MsgBox6("Campo Nome da Mãe está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_NOMAE & vbNewLine _
                                        & "Tamanho Máx. :  40 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Nacionalidade da Mãe
                If Len6(.CPS_NCMAE) > 3 Then
                    ' Nacionalidade da Mãe allows 3 characters, the same as the employee's own
                    ' Nacionalidade.
                    If MsgBox6("Campo Nacionalidade da Mãe está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_NCMAE & vbNewLine _
                                        & "Tamanho Máx. :  2 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Profissão da Mãe
                If Len6(.CPS_PRMAE) > 30 Then
                    ' Profissão da Mãe allows 30 characters, far below the 128 allowed for the
                    ' employee's own Profissão, so a text that passes there can prompt here.
                    If MsgBox6("Campo Profissão da Mãe está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_PRMAE & vbNewLine _
                                        & "Tamanho Máx. :  30 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Nome do Pai
                If Len6(.CPS_NOPAI) > 70 Then
                    ' Nome do Pai allows 70 characters, matching Nome and Nome da Mãe.
                    If MsgBox6("Campo Nome do Pai está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_NOPAI & vbNewLine _
                                        & "Tamanho Máx. :  40 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Nacionalidade do Pai
                If Len6(.CPS_NCPAI) > 3 Then
                    ' Nacionalidade do Pai passes at up to 3 characters; a 4-character value
                    ' prompts.
                    If MsgBox6("Campo Nacionalidade do Pai está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_NCPAI & vbNewLine _
                                        & "Tamanho Máx. :  2 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Profissão do Pai
                If Len6(.CPS_PRPAI) > 30 Then
                    ' Profissão do Pai allows 30 characters, the same as Profissão da Mãe.
                    If MsgBox6("Campo Profissão do Pai está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_PRPAI & vbNewLine _
                                        & "Tamanho Máx. :  30 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Endereço - Rua
                If Len6(.CPS_ENRUA) > 70 Then
                    ' Rua allows 70 characters. The checks run top to bottom, so on a line with
                    ' several faults the user meets them one at a time and must answer Yes to each
                    ' to reach the next.
                    If MsgBox6("Campo Rua está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_ENRUA & vbNewLine _
                                        & "Tamanho Máx. :  30 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Endereço - Número
                If Len6(.CPS_ENNUM) > 10 Then
                    ' The address Número allows 10 characters. It is not required to be numeric,
                    ' so a number with a letter suffix passes as long as it fits.
                    If MsgBox6("Campo Número está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_ENNUM & vbNewLine _
                                        & "Tamanho Máx. :  10 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If


                'Endereço - Complemento
                If Len6(.CPS_ENCOM) > 20 Then
                    ' Complemento allows 20 characters; a 21-character value prompts.
                    If MsgBox6("Campo Complemento está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_ENCOM & vbNewLine _
                                        & "Tamanho Máx. :  20 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Endereço - Bairro
                If Len6(.CPS_ENBAI) > 30 Then
                    ' Bairro allows 30 characters, the same as Cidade below.
                    If MsgBox6("Campo Bairro está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_ENBAI & vbNewLine _
                                        & "Tamanho Máx. :  30 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Endereço - Cidade
                If Len6(.CPS_ENCID) > 30 Then
                    ' Cidade allows 30 characters. The name is not checked against any list here.
                    If MsgBox6("Campo Cidade está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_ENCID & vbNewLine _
                                        & "Tamanho Máx. :  30 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Endereço - estado
                If Len6(.CPS_ENEST) > 2 Then
                    ' The address Estado allows 2 characters, the same width as the birth-state
                    ' and issuing-state fields.
                    If MsgBox6("Campo Estado está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_ENEST & vbNewLine _
                                        & "Tamanho Máx. :  2 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Endereço - CEP
                If Len6(.CPS_ENCEP) > 8 Then
                    ' CEP allows 8 characters, which fits the eight digits alone. A value written
                    ' with a hyphen is 9 characters long and prompts.
                    If MsgBox6("Campo CEP está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_ENCEP & vbNewLine _
                                        & "Tamanho Máx. :  8 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Telefone Residencial
                If Len6(.CPS_FONER) > 20 Then
                    ' Telefone Residencial allows 20 characters, the same limit as the commercial,
                    ' mobile and fax fields that follow. No digit test is made.
                    If MsgBox6("Campo Telefone Residencial está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_FONER & vbNewLine _
                                        & "Tamanho Máx. :  20 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Telefone Comercial
                If Len6(.CPS_FONEC) > 20 Then
                    ' Telefone Comercial allows 20 characters; punctuation such as parentheses and
                    ' hyphens counts toward the limit.
                    If MsgBox6("Campo Telefone Comercial está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_FONEC & vbNewLine _
                                        & "Tamanho Máx. :  20 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Telefone Celular
                If Len6(.CPS_CELUL) > 20 Then
                    ' Celular allows 20 characters, tested only for length.
                    If MsgBox6("Campo Telefone Celular está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_CELUL & vbNewLine _
                                        & "Tamanho Máx. :  20 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Fax
                If Len6(.CPS_NRFAX) > 20 Then
                    ' Fax allows 20 characters; an empty value passes, since only excess length is
                    ' tested.
                    If MsgBox6("Campo Fax está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_NRFAX & vbNewLine _
                                        & "Tamanho Máx. :  20 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Documento de Identidade - RG (IDENTIDADE)
                If Len6(.CPS_IDENT) > 20 Then
                    ' Identidade - RG allows 20 characters. No format is imposed beyond length, so
                    ' punctuation inside the number counts toward the 20.
                    If MsgBox6("Campo Identidade - RG está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_IDENT & vbNewLine _
                                        & "Tamanho Máx. :  20 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Documento de Identidade - Data de Emissão
                If Len6(.CPS_DTERG) > 10 Then
                    ' The RG issue date must fit in 10 characters. Its content is checked later as
                    ' a date only when not blank, and a bad date there only informs without
                    ' stopping the run.
                    If MsgBox6("Campo Documento de Identidade - Data de Emissão está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_DTERG & vbNewLine _
                                        & "Tamanho Máx. :  10 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Documento de Identidade - Orgão Emissor
                If Len6(.CPS_ORERG) > 10 Then
                    ' Orgão Emissor allows 10 characters.
                    If MsgBox6("Campo Documento de Identidade - Orgão Emissor está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_ORERG & vbNewLine _
                                        & "Tamanho Máx. :  10 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Documento de Identidade - Estado Emissor
                If Len6(.CPS_ESERG) > 2 Then
                    ' The RG's Estado Emissor allows 2 characters.
                    If MsgBox6("Campo Documento de Identidade - Estado Emissor está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_ESERG & vbNewLine _
                                        & "Tamanho Máx. :  2 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'CPS - Documentação e PIS/PASEP

                'Número do CPF
                If Len6(.CPS_CDCPF) > 15 Then
                    ' Hard stop with no Yes/No: a CPF longer than 15 characters ends validation.
                    ' Only a value that already passed the numeric test reaches this point, for
                    ' example a 16-digit number.
                    MsgBox6("Campo Número do CPF está maior do que o permitido" & vbNewLine _
                                & "Linha : " & nx & vbNewLine _
                                & "Conteúdo : " & .CPS_CDCPF, MsgBoxStyle.Critical, "Critica")
                    ' Jumps straight to the exit, so an over-long CPF cannot be waved through the
                    ' way the soft checks can.
                    GoTo ErrOP_VPessoal
                End If

                'Número do Título Eleitoral
                If Len6(.CPS_TELEI) > 20 Then
                    ' Título Eleitoral allows 20 characters; it is tested only for length.
                    If MsgBox6("Campo Número do Título Eleitoral está maior do que o permitido" & vbNewLine _
                                & "Linha : " & nx & vbNewLine _
                                & "Conteúdo : " & .CPS_TELEI & vbNewLine _
                                & "Tamanho Máx. :  20 " & vbNewLine _
                                & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        ' Ending here leaves bValidacao as it was before the call, since this
                        ' method sets it only on the success path.
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Zona Eleitoral
                If Len6(.CPS_TZONA) > 10 Then
                    ' Zona Eleitoral allows 10 characters; an 11-character value prompts.
                    If MsgBox6("Campo Zona Eleitoral está maior do que o permitido" & vbNewLine _
                                & "Linha : " & nx & vbNewLine _
                                & "Conteúdo : " & .CPS_TZONA & vbNewLine _
                                & "Tamanho Máx. :  10 " & vbNewLine _
                                & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Seção Eleitoral
                If Len6(.CPS_TSECA) > 10 Then
                    ' Seção Eleitoral allows 10 characters, matching the zona field.
                    If MsgBox6("Campo Seção Eleitoral está maior do que o permitido" & vbNewLine _
                                & "Linha : " & nx & vbNewLine _
                                & "Conteúdo : " & .CPS_TSECA & vbNewLine _
                                & "Tamanho Máx. :  10 " & vbNewLine _
                                & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If


                'Data de Emissão do Título Eleitoral
                If Len6(.CPS_TDTEM) > 10 Then
                    ' The título issue date must fit in 10 characters. Its content gets the
                    ' informational date check further down, and only when not blank.
                    If MsgBox6("Campo Data de Emissão do Título Eleitoral está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_TDTEM & vbNewLine _
                                        & "Tamanho Máx. :  10 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Estado Emissor do Título Eleitoral
                If Len6(.CPS_TESEM) > 2 Then
                    ' The título's Estado Emissor allows 2 characters.
                    If MsgBox6("Campo Estado Emissor do Título Eleitoral está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_TESEM & vbNewLine _
                                        & "Tamanho Máx. :  2 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Número do Certificado Militar
                If Len6(.CPS_CMNUM) > 20 Then
                    ' Certificado Militar number allows 20 characters; a 21-character value
                    ' prompts.
                    If MsgBox6("Campo Número do Certificado Militar está maior do que o permitido" & vbNewLine _
                                & "Linha : " & nx & vbNewLine _
                                & "Conteúdo : " & .CPS_CMNUM & vbNewLine _
                                & "Tamanho Máx. :  20 " & vbNewLine _
                                & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Espécie do Certificado Militar
                If Len6(.CPS_CMESP) > 5 Then
                    ' Espécie of the certificate allows 5 characters; a 6-character value prompts.
                    If MsgBox6("Campo Espécie do Certificado Militar está maior do que o permitido" & vbNewLine _
                                & "Linha : " & nx & vbNewLine _
                                & "Conteúdo : " & .CPS_CMESP & vbNewLine _
                                & "Tamanho Máx. :  5 " & vbNewLine _
                                & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Categoria do Certificado Militar
                If Len6(.CPS_CMCAT) > 5 Then
                    ' Categoria of the certificate allows 5 characters, the same as Espécie and
                    ' Tipo de Dispensa.
                    If MsgBox6("Campo Categoria do Certificado Militar está maior do que o permitido" & vbNewLine _
                                & "Linha : " & nx & vbNewLine _
                                & "Conteúdo : " & .CPS_CMCAT & vbNewLine _
                                & "Tamanho Máx. :  5 " & vbNewLine _
                                & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Tipo de Dispensa do Certif. Militar
                If Len6(.CPS_CMTDI) > 5 Then
                    ' Tipo de Dispensa allows 5 characters.
                    If MsgBox6("Campo Tipo de Dispensa do Certif. Militar está maior do que o permitido" & vbNewLine _
                                & "Linha : " & nx & vbNewLine _
                                & "Conteúdo : " & .CPS_CMTDI & vbNewLine _
                                & "Tamanho Máx. :  5 " & vbNewLine _
                                & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Data de Emissão do Certif. Militar
                If Len6(.CPS_CMDTE) > 10 Then
                    ' The certificate issue date must fit in 10 characters. Later it is checked as
                    ' a date only when not blank, and a failure there only informs.
                    If MsgBox6("Campo Data de Emissão do Certif. Militar está maior do que o permitido" & vbNewLine _
                                & "Linha : " & nx & vbNewLine _
                                & "Conteúdo : " & .CPS_CMDTE & vbNewLine _
                                & "Tamanho Máx. :  10 " & vbNewLine _
                                & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Estado Emissor do Certif. Militar
                If Len6(.CPS_CMESE) > 2 Then
                    ' The certificate's Estado Emissor allows 2 characters.
                    If MsgBox6("Campo Estado Emissor do Certif. Militar está maior do que o permitido" & vbNewLine _
                                & "Linha : " & nx & vbNewLine _
                                & "Conteúdo : " & .CPS_CMESE & vbNewLine _
                                & "Tamanho Máx. :  2 " & vbNewLine _
                                & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Número da Carteira de Motorista
                If Len6(.CPS_CNHNR) > 20 Then
                    ' Carteira de Motorista number allows 20 characters.
                    If MsgBox6("Campo Número da Carteira de Motorista está maior do que o permitido" & vbNewLine _
                                & "Linha : " & nx & vbNewLine _
                                & "Conteúdo : " & .CPS_CNHNR & vbNewLine _
                                & "Tamanho Máx. :  20 " & vbNewLine _
                                & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Categoria da Carteira de Motorista
                If Len6(.CPS_CNHCT) > 5 Then
                    ' Categoria of the Carteira de Motorista allows 5 characters, so a combined
                    ' category of several letters fits as long as it stays within 5.
                    If MsgBox6("Campo Categoria da Carteira de Motorista está maior do que o permitido" & vbNewLine _
                                & "Linha : " & nx & vbNewLine _
                                & "Conteúdo : " & .CPS_CNHCT & vbNewLine _
                                & "Tamanho Máx. :  5 " & vbNewLine _
                                & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Vencimento da Carteira de Motorista
                If Len6(.CPS_CNHVC) > 10 Then
                    ' The Carteira de Motorista Vencimento is limited to 10 characters, but it
                    ' gets no IsDate6 check afterwards, unlike most date fields here. Any
                    ' 10-character text passes.
                    If MsgBox6("Campo Vencimento da Carteira de Motorista está maior do que o permitido" & vbNewLine _
                                & "Linha : " & nx & vbNewLine _
                                & "Conteúdo : " & .CPS_CNHVC & vbNewLine _
                                & "Tamanho Máx. :  10 " & vbNewLine _
                                & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Nome do Conselho Profissional
                If Len6(.CPS_CNPRO) > 128 Then
                    ' The Conselho Profissional name allows 128 characters, the same as Profissão;
                    ' 129 prompts.
                    If MsgBox6("Campo Nome do Conselho Profissional está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_CNPRO & vbNewLine _
                                        & "Tamanho Máx. :  50 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Sigla do Conselho Profissional
                If Len6(.CPS_CNSIG) > 10 Then
                    ' Sigla of the Conselho allows 10 characters.
                    If MsgBox6("Campo Sigla do Conselho Profissional está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_CNSIG & vbNewLine _
                                        & "Tamanho Máx. :  10 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Região do Conselho Profissional
                If Len6(.CPS_CNREG) > 40 Then
                    ' Região of the Conselho allows 40 characters; a 41-character value prompts.
                    If MsgBox6("Campo Região do Conselho Profissional está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_CNREG & vbNewLine _
                                        & "Tamanho Máx. :  40 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Número do Registro Profissional
                If Len6(.CPS_CNNRE) > 20 Then
                    ' Registro Profissional number allows 20 characters.
                    If MsgBox6("Campo Número do Registro Profissional está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_CNNRE & vbNewLine _
                                        & "Tamanho Máx. :  20 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Número do PIS
                If Len6(.CPS_CDPIS) > 15 Then
                    ' PIS allows 15 characters, so an 11-digit number still fits when written with
                    ' its usual separators (14 characters); 16 characters prompts.
                    If MsgBox6("Campo Número do PIS está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_CDPIS & vbNewLine _
                                        & "Tamanho Máx. :  15 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Data de Cadastro no PIS
                If Len6(.CPS_DTPIS) > 10 Then
                    ' The PIS registration date must fit in 10 characters. Its content is checked
                    ' later only when not blank, and only informs.
                    If MsgBox6("Campo Data de Cadastro no PIS está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_DTPIS & vbNewLine _
                                        & "Tamanho Máx. :  10 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Código do Banco do PIS
                If Len6(.CPS_BCPIS) > 8 Then
                    ' Banco do PIS code allows 8 characters.
                    If MsgBox6("Campo Código do Banco do PIS está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_BCPIS & vbNewLine _
                                        & "Tamanho Máx. :  8 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Descrição do Banco do PIS
                If Len6(.CPS_PDEBC) > 40 Then
                    ' Descrição do Banco do PIS allows 40 characters, the same as the Conselho
                    ' region.
                    If MsgBox6("Campo Descrição do Banco do PIS está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_PDEBC & vbNewLine _
                                        & "Tamanho Máx. :  40 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Número da CTPS
                If Len6(.CPS_NCART) > 15 Then
                    ' CTPS number allows 15 characters.
                    If MsgBox6("Campo Número da CTPS está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_NCART & vbNewLine _
                                        & "Tamanho Máx. :  15 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Série da CTPS
                If Len6(.CPS_SCART) > 10 Then
                    ' CTPS Série allows 10 characters.
                    If MsgBox6("Campo Série da CTPS está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_SCART & vbNewLine _
                                        & "Tamanho Máx. :  10 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Data de Emissão da CTPS
                If Len6(.CPS_DCART) > 10 Then
                    ' The CTPS issue date must fit in 10 characters. The later date test applies
                    ' only when it is not blank.
                    If MsgBox6("Campo Data de Emissão da CTPS está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_DCART & vbNewLine _
                                        & "Tamanho Máx. :  10 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Estado Emissor da CTPS
                If Len6(.CPS_ECART) > 2 Then
                    ' The CTPS Estado Emissor allows 2 characters.
                    If MsgBox6("Campo Estado Emissor da CTPS está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_ECART & vbNewLine _
                                        & "Tamanho Máx. :  2 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If
                'Doador ?
                If Len6(.CPS_DOADO) > 1 Then
                    ' Doador is a one-character flag. A spelled answer such as a full word is
                    ' longer than 1 and prompts.
                    If MsgBox6("Campo Doador ? está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_DOADO & vbNewLine _
                                        & "Tamanho Máx. :  1 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Deficiente Físico ?
                If Len6(.CPS_DEFFI) > 1 Then
                    ' Deficiente Físico is a one-character flag. The related TPDEFIC code further
                    ' down allows 10.
                    If MsgBox6("Campo Deficiente Físico ? está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_DEFFI & vbNewLine _
                                        & "Tamanho Máx. :  1 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Carteira Estrangeiro - Número
                If Len6(.CPS_NRCES) > 20 Then
                    ' Carteira de Estrangeiro number allows 20 characters.
                    If MsgBox6("Campo Carteira Estrangeiro - Número está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_NRCES & vbNewLine _
                                        & "Tamanho Máx. :  20 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Naturalizado?
                If Len6(.CPS_ESNAT) > 1 Then
                    ' Naturalizado is a one-character flag; only its length is checked, not
                    ' whether the letter is meaningful.
                    If MsgBox6("Campo Naturalizado? está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_ESNAT & vbNewLine _
                                        & "Tamanho Máx. :  1 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Número do Decreto de Naturalização
                If Len6(.CPS_ESDEC) > 20 Then
                    ' The Decreto de Naturalização number allows 20 characters.
                    If MsgBox6("Campo Número do Decreto de Naturalização está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_ESDEC & vbNewLine _
                                        & "Tamanho Máx. :  20 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Número do Registro de Entrada
                If Len6(.CPS_REENT) > 20 Then
                    ' The Registro de Entrada number allows 20 characters.
                    If MsgBox6("Campo Número do Registro de Entrada está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_REENT & vbNewLine _
                                        & "Tamanho Máx. :  20 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Tipo de Visto
                If Len6(.CPS_TPVIS) > 1 Then
                    ' Tipo de Visto allows a single character.
                    If MsgBox6("Campo Tipo de Visto está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_TPVIS & vbNewLine _
                                        & "Tamanho Máx. :  1 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Casado(a) com brasileiro(a)?
                If Len6(.CPS_CSBRA) > 1 Then
                    ' Casado(a) com brasileiro(a) is a one-character flag.
                    If MsgBox6("Campo Casado(a) com brasileiro(a)? está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_CSBRA & vbNewLine _
                                        & "Tamanho Máx. :  1 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Data de Chegada do Estrangeiro
                If Len6(.CPS_DTCHE) > 10 Then
                    ' The arrival date must fit in 10 characters. Its content is checked later
                    ' only when not blank, and a bad date only informs.
                    If MsgBox6("Campo Data de Chegada do Estrangeiro está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_DTCHE & vbNewLine _
                                        & "Tamanho Máx. :  10 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Tipo de Contrato
                If Len6(.CPS_TPCON) > 2 Then
                    ' Tipo de Contrato passes at up to 2 characters; a 3-character value prompts.
                    If MsgBox6("Campo Tipo de Contrato está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_TPCON & vbNewLine _
                                        & "Tamanho Máx. :  1 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Motivo do Contrato
                If Len6(.CPS_MTCON) > 2 Then
                    ' Motivo do Contrato passes at up to 2 characters, the same as Tipo de
                    ' Contrato.
                    If MsgBox6("Campo Motivo do Contrato está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_MTCON & vbNewLine _
                                        & "Tamanho Máx. :  1 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Tipo de Salário
                If Len6(.CPS_TPSAL) > 1 Then
                    ' Tipo de Salário allows one character.
                    If MsgBox6("Campo Tipo de Salário está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_TPSAL & vbNewLine _
                                        & "Tamanho Máx. :  1 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Código de Recebimento
                If Len6(.CPS_CDREC) > 1 Then
                    ' Código de Recebimento allows one character.
                    If MsgBox6("Campo Código de Recebimento está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_CDREC & vbNewLine _
                                        & "Tamanho Máx. :  1 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Código da GRPS
                If Len6(.CPS_CGRPS) > 4 Then
                    ' GRPS code allows 4 characters; a 5-character value prompts.
                    If MsgBox6("Campo Código da GRPS está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_CGRPS & vbNewLine _
                                        & "Tamanho Máx. :  4 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Código de Mão de Obra
                If Len6(.CPS_CDMDO) > 2 Then
                    ' Mão de Obra code allows 2 characters.
                    If MsgBox6("Campo Código de Mão de Obra está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_CDMDO & vbNewLine _
                                        & "Tamanho Máx. :  2 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Código do Banco Pagador
                If Len6(.CPS_AGBPG) > 8 Then
                    ' Banco Pagador code allows 8 characters, the same width as the PIS and FGTS
                    ' bank codes.
                    If MsgBox6("Campo Código do Banco Pagador está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_AGBPG & vbNewLine _
                                        & "Tamanho Máx. :  8 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Número da Conta Corrente
                If Len6(.CPS_CCBPG) > 20 Then
                    ' Conta Corrente allows 20 characters, punctuation included.
                    If MsgBox6("Campo Número da Conta Corrente está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_CCBPG & vbNewLine _
                                        & "Tamanho Máx. :  20 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Data de Admissão
                If Len6(.CPS_DTADM) > 10 Then
                    ' The admission date must fit in 10 characters. It is one of the two dates
                    ' later required to be valid even when blank, so an empty admission date
                    ' passes here but prompts there.
                    If MsgBox6("Campo Data de Admissão está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_DTADM & vbNewLine _
                                        & "Tamanho Máx. :  10 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Término do Contrato a Prazo - Data
                If Len6(.CPS_TERMC) > 10 Then
                    ' The Término do Contrato a Prazo date must fit in 10 characters. A blank
                    ' value passes the later date test, which only informs.
                    If MsgBox6("Campo Data de Término do Contrato a Prazo está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_TERMC & vbNewLine _
                                        & "Tamanho Máx. :  10 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Categoria Trabalhista
                If Len6(.CPS_CATTR) > 2 Then
                    ' Categoria Trabalhista allows 2 characters.
                    If MsgBox6("Campo Categoria Trabalhista está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_CATTR & vbNewLine _
                                        & "Tamanho Máx. :  2 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Classe Contribuição
                If Len6(.CPS_CLCON) > 2 Then
                    ' Classe Contribuição allows 2 characters.
                    If MsgBox6("Campo Classe Contribuição está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_CLCON & vbNewLine _
                                        & "Tamanho Máx. :  2 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Ocorrência
                If Len6(.CPS_OCORR) > 2 Then
                    ' Ocorrência allows 2 characters.
                    If MsgBox6("Campo Ocorrência está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_OCORR & vbNewLine _
                                        & "Tamanho Máx. :  2 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Código da Lotação / Centro de Custo
                If Len6(.CPS_CCUST) > 17 Then
                    ' The lotação code allows 17 characters. The same value is looked up in
                    ' LOTACAO at the end of this line's checks, so a code accepted here may still
                    ' prompt there.
                    If MsgBox6("Campo Código da Lotação / Centro de Custo está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_CCUST & vbNewLine _
                                        & "Tamanho Máx. :  17 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Início do Período Aquisitivo - Data
                If Len6(.CPS_DTFER) > 10 Then
                    ' The start of the Período Aquisitivo must fit in 10 characters. Later it gets
                    ' a Yes/No date check when not blank, the only optional date whose bad content
                    ' can end the run.
                    If MsgBox6("Campo Data de Início do Período Aquisitivo está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_DTFER & vbNewLine _
                                        & "Tamanho Máx. :  10 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Data ATS
                If Len6(.CPS_DTATS) > 10 Then
                    ' Data ATS must fit in 10 characters. The later check of its content only
                    ' informs.
                    If MsgBox6("Campo Data ATS está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_DTATS & vbNewLine _
                                        & "Tamanho Máx. :  10 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Código do Sindicato
                If Len6(.CPS_SINDC) > 3 Then
                    ' Sindicato code allows 3 characters; a 4-character value prompts.
                    If MsgBox6("Campo Código do Sindicato está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_SINDC & vbNewLine _
                                        & "Tamanho Máx. :  3 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Código do Horário
                If Len6(.CPS_CDHOR) > 8 Then
                    ' Horário code allows 8 characters.
                    If MsgBox6("Campo Código do Horário está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_CDHOR & vbNewLine _
                                        & "Tamanho Máx. :  8 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Tipo de Beneficiário
                If Len6(.CPS_TPBEN) > 2 Then
                    ' Tipo de Beneficiário passes at up to 2 characters; a 3-character value
                    ' prompts.
                    If MsgBox6("Campo Tipo de Beneficiário está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_TPBEN & vbNewLine _
                                        & "Tamanho Máx. :  1 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Código do Cargo
                If Len6(.CPS_CARGO) > 8 Then
                    ' Cargo code allows 8 characters. It is also the value looked up in CES_CARGO
                    ' at the end of the line.
                    If MsgBox6("Campo Código do Cargo está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_CARGO & vbNewLine _
                                        & "Tamanho Máx. :  8 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Valor do Salário
                If Len6(.CPS_SALAR) > 12 Then
                    ' Salário passes at up to 12 characters as text and is never tested as a
                    ' number here. For example, 1.234.567,89 is exactly 12 characters and passes,
                    ' while one more digit prompts.
                    If MsgBox6("Campo Valor do Salário está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_SALAR & vbNewLine _
                                        & "Tamanho Máx. :  10 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Participa da RAIS?
                If Len6(.CPS_PRAIS) > 1 Then
                    ' RAIS participation is a one-character flag.
                    If MsgBox6("Campo Participa da RAIS? está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_PRAIS & vbNewLine _
                                        & "Tamanho Máx. :  1 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Comissionado ?
                If Len6(.CPS_COMIS) > 1 Then
                    ' Comissionado is a one-character flag.
                    If MsgBox6("Campo Comissionado? está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_COMIS & vbNewLine _
                                        & "Tamanho Máx. :  1 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Tabela TPADRAIS
                If Len6(.CPS_TADRA) > 2 Then
                    ' TPADRAIS code allows 2 characters; the table itself is not consulted here.
                    If MsgBox6("Campo Tabela TPADRAIS está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_TADRA & vbNewLine _
                                        & "Tamanho Máx. :  2 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Tabela TPSLRAIS
                If Len6(.CPS_TSLRA) > 2 Then
                    ' TPSLRAIS code allows 2 characters.
                    If MsgBox6("Campo Tabela TPSLRAIS está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_TSLRA & vbNewLine _
                                        & "Tamanho Máx. :  2 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Tabela VINCRAIS
                If Len6(.CPS_VINRA) > 2 Then
                    ' VINCRAIS code allows 2 characters.
                    If MsgBox6("Campo Tabela VINCRAIS está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_VINRA & vbNewLine _
                                        & "Tamanho Máx. :  2 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Tabela RACACOR
                If Len6(.CPS_RACAC) > 2 Then
                    ' RACACOR code allows 2 characters.
                    If MsgBox6("Campo Tabela RACACOR está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_RACAC & vbNewLine _
                                        & "Tamanho Máx. :  2 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Mês Adiant. 13 Salario
                If Len6(.CPS_MRAIS) > 4 Then
                    ' Mês Adiant. 13 Salario allows 4 characters. It is checked only for length,
                    ' not as a valid month.
                    If MsgBox6("Campo Mês Adiant. 13 Salario está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_MRAIS & vbNewLine _
                                        & "Tamanho Máx. :  4 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Mês 13 Salario
                If Len6(.CPS_M13SL) > 4 Then
                    ' Mês 13 Salario allows 4 characters, also without a range check.
                    If MsgBox6("Campo Mês 13 Salario está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_M13SL & vbNewLine _
                                        & "Tamanho Máx. :  4 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Data de Opção do FGTS
                If Len6(.CPS_DTOPC) > 10 Then
                    ' The FGTS option date must fit in 10 characters. A blank value passes the
                    ' later content check.
                    If MsgBox6("Campo Data de Opção do FGTS está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_DTOPC & vbNewLine _
                                        & "Tamanho Máx. :  10 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Tabela TPADFGTS
                If Len6(.CPS_TADFG) > 2 Then
                    ' TPADFGTS code allows 2 characters.
                    If MsgBox6("Campo Tabela TPADFGTS está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_TADFG & vbNewLine _
                                        & "Tamanho Máx. :  2 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Código do Banco de FGTS
                If Len6(.CPS_BFGTS) > 8 Then
                    ' Banco de FGTS code allows 8 characters.
                    If MsgBox6("Campo Código do Banco de FGTS está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_BFGTS & vbNewLine _
                                        & "Tamanho Máx. :  8 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Conta FGTS
                If Len6(.CPS_CFGTS) > 20 Then
                    ' Conta FGTS allows 20 characters.
                    If MsgBox6("Campo Conta FGTS está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_CFGTS & vbNewLine _
                                        & "Tamanho Máx. :  20 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Tabela TPADCAGE
                If Len6(.CPS_TADCA) > 2 Then
                    ' TPADCAGE code allows 2 characters.
                    If MsgBox6("Campo Tabela TPADCAGE está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_TADCA & vbNewLine _
                                        & "Tamanho Máx. :  2 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Data de Rescisão
                If Len6(.CPS_DTRES) > 10 Then
                    ' The Rescisão date must fit in 10 characters. A blank value is usual for
                    ' someone still employed and passes both this and the later check.
                    If MsgBox6("Campo Data de Rescisão está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_DTRES & vbNewLine _
                                        & "Tamanho Máx. :  10 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Data de Início do Aviso Prévio
                If Len6(.CPS_DTAVP) > 10 Then
                    ' The Aviso Prévio start date must fit in 10 characters.
                    If MsgBox6("Campo Data de Início do Aviso Prévio está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_DTAVP & vbNewLine _
                                        & "Tamanho Máx. :  10 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Término Indeterminado
                If Len6(.CPS_AVIND) > 1 Then
                    ' Término Indeterminado is a one-character 0/1 flag, as the message text
                    ' shows; the letter itself is not checked.
                    If MsgBox6("Campo 0-Não / 1-Sim está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_AVIND & vbNewLine _
                                        & "Tamanho Máx. :  1 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Motivo de Saída
                If Len6(.CPS_MOTSA) > 3 Then
                    ' Motivo de Saída passes at up to 3 characters; a 4-character value prompts.
                    If MsgBox6("Campo Tabela MOTVOSAI está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_MOTSA & vbNewLine _
                                        & "Tamanho Máx. :  2 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Causa de Rescisão
                If Len6(.CPS_CAURS) > 2 Then
                    ' CAUSARES code allows 2 characters.
                    If MsgBox6("Campo Tabela CAUSARES está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_CAURS & vbNewLine _
                                        & "Tamanho Máx. :  2 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Indenização Compensatória
                If Len6(.CPS_ICIPA) > 1 Then
                    ' Indenização Compensatória is a one-character 0/1 flag, checked only for
                    ' length.
                    If MsgBox6("Campo 0-Não / 1-Sim está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_ICIPA & vbNewLine _
                                        & "Tamanho Máx. :  1 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Situação
                If Len6(.CPS_SITUA) > 2 Then
                    ' SITUACAO code allows 2 characters.
                    If MsgBox6("Campo Tabela SITUACAO está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_SITUA & vbNewLine _
                                        & "Tamanho Máx. :  2 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Data de Início do Afastamento
                If Len6(.CPS_DTAFA) > 10 Then
                    ' The Afastamento start date must fit in 10 characters.
                    If MsgBox6("Campo Data de Início do Afastamento está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_DTAFA & vbNewLine _
                                        & "Tamanho Máx. :  10 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Tipo de Afastamento
                If Len6(.CPS_TPAFA) > 2 Then
                    ' TIPO_AFASTAMENTO code allows 2 characters.
                    If MsgBox6("Campo Tabela TIPO_AFASTAMENTO está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_TPAFA & vbNewLine _
                                        & "Tamanho Máx. :  2 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Número da Chapeira
                If Len6(.CPS_NCHAP) > 10 Then
                    ' Chapeira number allows 10 characters.
                    If MsgBox6("Campo Número da Chapeira está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_NCHAP & vbNewLine _
                                        & "Tamanho Máx. :  10 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Tabela FGCAURES
                If Len6(.CPS_RESFG) > 2 Then
                    ' FGCAURES code allows 2 characters.
                    If MsgBox6("Campo Tabela FGCAURES está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_RESFG & vbNewLine _
                                        & "Tamanho Máx. :  2 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Tabela RACAURES
                If Len6(.CPS_RESRA) > 2 Then
                    ' RACAURES code allows 2 characters.
                    If MsgBox6("Campo Tabela RACAURES está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_RESRA & vbNewLine _
                                        & "Tamanho Máx. :  2 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Tabela CAGEDRES
                If Len6(.CPS_RESCA) > 2 Then
                    ' CAGEDRES code allows 2 characters.
                    If MsgBox6("Campo Tabela CAGEDRES está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_RESCA & vbNewLine _
                                        & "Tamanho Máx. :  2 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Tabela TPDEFIC
                If Len6(.CPS_TPDEF) > 10 Then
                    ' TPDEFIC code allows 10 characters, wider than the 2 allowed for most other
                    ' table codes here.
                    If MsgBox6("Campo Tabela TPDEFIC está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_TPDEF & vbNewLine _
                                        & "Tamanho Máx. :  10 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Data Término Prorrogação Contrato
                If Len6(.CPS_DTTCT) > 10 Then
                    ' The contract extension end date must fit in 10 characters.
                    If MsgBox6("Campo Data Término Prorrogação Contrato está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_DTTCT & vbNewLine _
                                        & "Tamanho Máx. :  10 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Email
                If Len6(.CPS_EMAIL) > 70 Then
                    ' Email allows 70 characters; its format is not checked, so any text of that
                    ' length passes.
                    If MsgBox6("Campo email está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_EMAIL & vbNewLine _
                                        & "Tamanho Máx. :  70 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Mult. Contrato
                If Len6(.CPS_MULTC) > 10 Then
                    ' Mult. Contrato allows 10 characters.
                    If MsgBox6("Campo Mult. Contrato está maior do que o permitido" & vbNewLine _
                                         & "Linha : " & nx & vbNewLine _
                                         & "Conteúdo : " & .CPS_MULTC & vbNewLine _
                                         & "Tamanho Máx. :  10 " & vbNewLine _
                                         & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Dias fixos VT
                If Len6(.CPS_DIAVT) > 4 Then
                    ' Dias fixos VT allows 4 characters as text; no numeric test is made.
                    If MsgBox6("Campo Dias fixos VT está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_DIAVT & vbNewLine _
                                        & "Tamanho Máx. :  4 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'cod. classe salarial
                If Len6(.CPS_CLASS) > 8 Then
                    ' Classe salarial code allows 8 characters.
                    If MsgBox6("Campo cod. classe salarial está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_CLASS & vbNewLine _
                                        & "Tamanho Máx. :  8 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'cod. do nivel salarial
                If Len6(.CPS_NIVEL) > 4 Then
                    ' Nível salarial code allows 4 characters.
                    If MsgBox6("Campo cod. do nivel salarial está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_NIVEL & vbNewLine _
                                        & "Tamanho Máx. :  4 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'observação
                If Len6(.CPS_OBSER) > 255 Then
                    ' Observação has the widest limit, 255 characters. The whole content is placed
                    ' in the message, so an over-long value makes a long dialog.
                    If MsgBox6("Campo Observação está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_OBSER & vbNewLine _
                                        & "Tamanho Máx. :  255 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'cod. da tabela salarial
                If Len6(.CPS_TBSAL) > 8 Then
                    ' Tabela salarial code allows 8 characters.
                    If MsgBox6("Campo cod. da tabela salarial está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_TBSAL & vbNewLine _
                                        & "Tamanho Máx. :  8 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'cod. do time
                If Len6(.CPS_CTIME) > 17 Then
                    ' Time code allows 17 characters, the same width as the lotação code.
                    If MsgBox6("Campo cod. do Time está maior do que o permitido" & vbNewLine _
                                        & "Linha : " & nx & vbNewLine _
                                        & "Conteúdo : " & .CPS_CTIME & vbNewLine _
                                        & "Tamanho Máx. :  17 " & vbNewLine _
                                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        ' This is the last length check. From here on the line is tested for date
                        ' content and for codes that must exist in the database.
                        GoTo ErrOP_VPessoal
                    End If
                End If

                'Verifica se é Data

                If Not IsDate6("" & .CPS_DNASC) Then
                    ' The birth date is required. Prefixing "" turns a missing value into an empty
                    ' string, and an empty string fails IsDate6, so a blank birth date prompts
                    ' here.
                    If MsgBox6("Campo Data de Nascimento Inválido" & vbNewLine _
                                & "Linha : " & nx & vbNewLine _
                                & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        ' A No on either required date ends the run like the length prompts do.
                        GoTo ErrOP_VPessoal
                    End If
                End If

                ' The admission date is the second required date, with no blank exemption. It
                ' fails when empty, just like the birth date.
                If Not IsDate6("" & .CPS_DTADM) Then
                    ' Yes lets a line with no valid admission date continue to the remaining
                    ' checks.
                    If MsgBox6("Campo Data de Admissão Inválido" & vbNewLine _
                                & "Linha : " & nx & vbNewLine _
                                & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        ' Reached only after the user declines to continue past an invalid
                        ' admission date.
                        GoTo ErrOP_VPessoal
                    End If
                End If

                ' Optional date. Trim skips a blank or all-space value, and only non-blank text
                ' that IsDate6 rejects reaches the prompt. Unlike the dates below, it can end the
                ' run.
                If Trim("" & .CPS_DTFER) <> "" And Not IsDate6("" & .CPS_DTFER) Then
                    ' Yes/No here, while the dates that follow only show an Information box.
                    If MsgBox6("Campo Data de Início do Período Inválido" & vbNewLine _
                                & "Linha : " & nx & vbNewLine _
                                & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        ' The last date check that can end validation; every later date failure
                        ' only informs.
                        GoTo ErrOP_VPessoal
                    End If
                End If

                ' Informational only. A bad RG issue date shows a message titled with the file
                ' name, and checking continues on the same line with no way to stop.
                If Trim("" & .CPS_DTERG) <> "" And Not IsDate6("" & .CPS_DTERG) Then
                    ' No GoTo follows, so this message can appear once per bad line and never
                    ' changes bValidacao.
                    MsgBox6("Campo Documento de Identidade - Data de Emissão Inválido" & vbNewLine _
                            & "Linha : " & nx & vbNewLine _
                            & "Conteúdo : " & .CPS_DTERG & vbNewLine, MsgBoxStyle.Information, "Validação do arquivo HISTFUN.TXT")
                End If

                ' Same informational pattern for the título issue date: blank is skipped, and
                ' invalid text only informs.
                If Trim("" & .CPS_TDTEM) <> "" And Not IsDate6("" & .CPS_TDTEM) Then
                    ' The content is included after "Conteúdo" so the user can see the rejected
                    ' text; the run still goes on.
                    MsgBox6("Campo Data de Emissão do Título Eleitoral Inválido" & vbNewLine _
                            & "Linha : " & nx & vbNewLine _
                            & "Conteúdo : " & .CPS_TDTEM & vbNewLine, MsgBoxStyle.Information, "Validação do arquivo HISTFUN.TXT")
                End If

                ' The certificate issue date gets the informational check: blank is skipped, and a
                ' bad value only informs.
                If Trim("" & .CPS_CMDTE) <> "" And Not IsDate6("" & .CPS_CMDTE) Then
                    ' Information style with no Yes/No, so the run cannot be stopped from this
                    ' message.
                    MsgBox6("Campo Data de Emissão do Certif. Militar Inválido" & vbNewLine _
                            & "Linha : " & nx & vbNewLine _
                            & "Conteúdo : " & .CPS_CMDTE & vbNewLine, MsgBoxStyle.Information, "Validação do arquivo HISTFUN.TXT")
                End If

                ' The PIS registration date gets the informational check; a blank value is
                ' skipped.
                If Trim("" & .CPS_DTPIS) <> "" And Not IsDate6("" & .CPS_DTPIS) Then
                    ' Reported only, with validation continuing to the next check.
                    MsgBox6("Campo Data de Cadastro no PIS Inválido" & vbNewLine _
                            & "Linha : " & nx & vbNewLine _
                            & "Conteúdo : " & .CPS_DTPIS & vbNewLine, MsgBoxStyle.Information, "Validação do arquivo HISTFUN.TXT")
                End If

                ' The CTPS issue date gets the informational check; a blank value is skipped.
                If Trim("" & .CPS_DCART) <> "" And Not IsDate6("" & .CPS_DCART) Then
                    ' Reported only. The line still counts as validated if nothing else stops it.
                    MsgBox6("Campo Data de Emissão da CTPS Inválido" & vbNewLine _
                            & "Linha : " & nx & vbNewLine _
                            & "Conteúdo : " & .CPS_DCART & vbNewLine, MsgBoxStyle.Information, "Validação do arquivo HISTFUN.TXT")
                End If

                ' The arrival date gets the informational check; a blank value, usual for
                ' non-foreigners, is skipped.
                If Trim("" & .CPS_DTCHE) <> "" And Not IsDate6("" & .CPS_DTCHE) Then
                    ' Reported only, with no Yes/No.
                    MsgBox6("Campo Data de Chegada do Estrangeiro Inválido" & vbNewLine _
                            & "Linha : " & nx & vbNewLine _
                            & "Conteúdo : " & .CPS_DTCHE & vbNewLine, MsgBoxStyle.Information, "Validação do arquivo HISTFUN.TXT")
                End If

                ' The contract end date gets the informational check; blank is skipped.
                If Trim("" & .CPS_TERMC) <> "" And Not IsDate6("" & .CPS_TERMC) Then
                    ' Reported only; the line is not rejected for it.
                    MsgBox6("Campo Data de Término do Contrato a Prazo Inválido" & vbNewLine _
                            & "Linha : " & nx & vbNewLine _
                            & "Conteúdo : " & .CPS_TERMC & vbNewLine, MsgBoxStyle.Information, "Validação do arquivo HISTFUN.TXT")
                End If

                ' Data ATS gets the informational check; blank is skipped.
                If Trim("" & .CPS_DTATS) <> "" And Not IsDate6("" & .CPS_DTATS) Then
                    ' Reported only; checking continues.
                    MsgBox6("Campo Data ATS Inválido" & vbNewLine _
                            & "Linha : " & nx & vbNewLine _
                            & "Conteúdo : " & .CPS_DTATS & vbNewLine, MsgBoxStyle.Information, "Validação do arquivo HISTFUN.TXT")
                End If

                ' The FGTS option date gets the informational check; blank is skipped.
                If Trim("" & .CPS_DTOPC) <> "" And Not IsDate6("" & .CPS_DTOPC) Then
                    ' Reported only; checking continues.
                    MsgBox6("Campo Data de Opção do FGTS Inválido" & vbNewLine _
                            & "Linha : " & nx & vbNewLine _
                            & "Conteúdo : " & .CPS_DTOPC & vbNewLine, MsgBoxStyle.Information, "Validação do arquivo HISTFUN.TXT")
                End If

                ' The Rescisão date gets the informational check; blank is skipped.
                If Trim("" & .CPS_DTRES) <> "" And Not IsDate6("" & .CPS_DTRES) Then
                    ' Reported only; checking continues.
                    MsgBox6("Campo Data de Rescisão Inválido" & vbNewLine _
                            & "Linha : " & nx & vbNewLine _
                            & "Conteúdo : " & .CPS_DTRES & vbNewLine, MsgBoxStyle.Information, "Validação do arquivo HISTFUN.TXT")
                End If

                ' The Aviso Prévio start date gets the informational check; blank is skipped.
                If Trim("" & .CPS_DTAVP) <> "" And Not IsDate6("" & .CPS_DTAVP) Then
                    ' Reported only; checking continues.
                    MsgBox6("Campo Data de Início do Aviso Prévio Inválido" & vbNewLine _
                            & "Linha : " & nx & vbNewLine _
                            & "Conteúdo : " & .CPS_DTAVP & vbNewLine, MsgBoxStyle.Information, "Validação do arquivo HISTFUN.TXT")
                End If

                ' The Afastamento start date gets the informational check; blank is skipped.
                If Trim("" & .CPS_DTAFA) <> "" And Not IsDate6("" & .CPS_DTAFA) Then
                    ' Reported only; checking continues.
                    MsgBox6("Campo Data de Início do Afastamento Inválido" & vbNewLine _
                            & "Linha : " & nx & vbNewLine _
                            & "Conteúdo : " & .CPS_DTAFA & vbNewLine, MsgBoxStyle.Information, "Validação do arquivo HISTFUN.TXT")
                End If

                ' The contract extension end date gets the last informational date check; blank is
                ' skipped.
                If Trim("" & .CPS_DTTCT) <> "" And Not IsDate6("" & .CPS_DTTCT) Then
                    ' Reported only. After it, the line moves on to the database lookups.
                    MsgBox6("Campo Data Término Prorrogação Contrato Inválido" & vbNewLine _
                            & "Linha : " & nx & vbNewLine _
                            & "Conteúdo : " & .CPS_DTTCT & vbNewLine, MsgBoxStyle.Information, "Validação do arquivo HISTFUN.TXT")
                End If

                'Verifica se Não Existe
                If Not CR77Lib.oModObj.CR_fExisteConteudo("SELECT * FROM LOTACAO WHERE lotCodEmpresa='" & CR77Lib.P_EmpLotac & "' AND lotCodLotacao='" & Replace(.CPS_CCUST, "'", "''") & "'", "") Then
                    ' A False from CR_fExisteConteudo for this query leads here. The company part
                    ' comes from CR77Lib.P_EmpLotac, not from the line's own CPS_CDEMP, and single
                    ' quotes in CPS_CCUST are doubled to keep the value inside the SQL literal. An
                    ' empty lotação code is still queried and normally prompts.
                    If MsgBox6("Lotação não cadastrada" & vbNewLine _
                        & "Linha : " & nx & vbNewLine _
                        & "Conteúdo : " & .CPS_CCUST & vbNewLine _
                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        ' A No on any of the three lookups ends the run the same way as a No on a
                        ' length check.
                        GoTo ErrOP_VPessoal
                    End If
                End If

                ' The person type is looked up by its code alone, with no company filter. Quotes
                ' are doubled as in the lotação query, and a code with no row prompts.
                If Not CR77Lib.oModObj.CR_fExisteConteudo("SELECT * FROM TIPO_PESSOA WHERE tppCodTipoPessoa='" & Replace(.CPS_TPPES, "'", "''") & "'", "") Then
                    If MsgBox6("Tipo de Pessoa não cadastrado" & vbNewLine _
                        & "Linha : " & nx & vbNewLine _
                        & "Conteúdo : " & .CPS_TPPES & vbNewLine _
                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        ' Ends the run at the TIPO_PESSOA lookup; the cargo lookup for this line
                        ' does not run.
                        GoTo ErrOP_VPessoal
                    End If
                End If

                ' The cargo is looked up under the company in CR77Lib.P_EmpCargo. Every line
                ' issues three database queries, so the time taken grows with the line count.
                If Not CR77Lib.oModObj.CR_fExisteConteudo("SELECT * FROM CES_CARGO WHERE CodEmpresa='" & CR77Lib.P_EmpCargo & "' AND CodCargo='" & Replace(.CPS_CARGO, "'", "''") & "'", "") Then
                    If MsgBox6("Cargo não cadastrado" & vbNewLine _
                        & "Linha : " & nx & vbNewLine _
                        & "Conteúdo : " & .CPS_CARGO & vbNewLine _
                        & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        ' The last exit point inside the loop; a Yes here moves the loop on to the
                        ' next line.
                        GoTo ErrOP_VPessoal

                    End If
                End If

            End With
        End While

        ' Reached only when the file ends with no exit taken. The file is closed here because the
        ' success path returns before the exit label.
        FileClose6(Arquivo)
        ' Ends the progress display that both passes updated.
        CR77Lib.oProgresso.CR_Termina()

        ' The only place bValidacao is set. It becomes True only after every line has passed or
        ' been accepted with Yes.
        bValidacao = True
        ' Returns before the label so the file is not closed and the progress ended a second time.
        Exit Sub

' Common exit for every "No" answer, both CPF errors and a line MoveDados rejects. It is not an
' error handler: no On Error points here, and it is reached only by GoTo.
ErrOP_VPessoal:
        ' Closes the file that was open when the GoTo was taken, so an early exit still releases
        ' it.
        FileClose6(Arquivo)
        ' Ends the progress display just as the success path does, so the window does not stay
        ' open after a No.
        CR77Lib.oProgresso.CR_Termina()
        ' Returns without touching bValidacao, so it keeps whatever value it had before this call.
        Exit Sub

    End Sub
End Class
