' Imports a fixed-layout personnel file, HISTFUN.TXT, from the folder typed in TxtDir into the
' personnel tables, using the shared connection CR77LibLogin.HSIS.BDConexao. sCadastroPessoal
' reads the file twice. The first pass only counts lines for the progress bar. The second loads
' each line into B_Importa, finds the person code for the CPF or allocates a new one, then writes
' MATRICULA_EXTERNA, SITUACAO_PESSOA, PESSOA_FIS_FUNC, PESSOA_FISICA, PESSOA_FUNC and PESSOA_PESS
' in that order, inserting when no row exists for the code and updating otherwise. fTextoSQL
' doubles quotes for values placed in SQL literals, and sFechaRecSet closes the shared recordset
' before each query.
Imports System.Math
Imports VB = Microsoft.VisualBasic
Imports ADODB
Partial Friend Class fImporta
    Inherits VBLibrary.VB6Form


    ''' <summary>
    ''' Runs the whole import. Any runtime error jumps to TrataErro, which either resumes at the
    ''' next statement or finishes through TrataFim, where the recordsets and the file handle are
    ''' released. Processing stops before the end of the file in three cases: the structured read of
    ''' a line fails, a new external registration key is already taken, or the user declines to
    ''' continue after a termination without a date.
    ''' </summary>
    Private Sub sCadastroPessoal()
        On Error GoTo TrataErro

        ' RecSet is reused for every existence check in the loop. Each query first passes it to
        ' sFechaRecSet, so the previous cursor is closed before the variable receives the new one.
        Dim RecSet As Recordset
        Dim RecTemp As Recordset
        ' Person code used as the key in every table written for the current line. After the CPF
        ' lookup, 0 means the CPF has no person yet and a new code must be allocated from
        ' CONTROLE_GLOBAL.
        Dim lContPessoa As Integer
        Dim MyNovo As Short
        Dim sWhere As String = ""
        Dim nArqLinhas As Integer
        ' Total number of lines found by the first pass; the second pass uses it as the
        ' denominator of the progress bar and in the "n/total" title.
        Dim RecArq As Integer 'recordcount
        ' Holds the grouping code from fBuscaCodAgrupMatr, sized for two characters. Together with
        ' company, filial key and external matricula it forms the key of a MATRICULA_EXTERNA row.
        Dim CampoCod As New VBLibrary.VB6FixedString(2)
        ' "I" or "A": decides below whether MATRICULA_EXTERNA gets an INSERT or an UPDATE for the
        ' current line.
        Dim CampoInc As New VBLibrary.VB6FixedString(1)
        ' codEmpresa, codFilEmpr, codPessoa and codSindicato receive the stored registration data
        ' for the CPF and are compared with the file's values to detect a change of external key.
        Dim codPessoa As Integer, codEmpresa As String = "", codFilEmpr As Short, codAuxi As String = ""
        Dim codSindicato As String = ""

        Dim hArquivo As Short

        ' FreeFile6 supplies an unused file number. The same variable receives the number for the
        ' second opening and is tested again in TrataFim.
        hArquivo = CShort(VBLibrary.VB6FileMethods.FreeFile6(0))

        VBLibrary.VB6FileMethods.FileOpen6(hArquivo, TxtDir.Text & "HISTFUN.TXT", OpenMode.Input, OpenAccess.Default, OpenShare.Default, -1)

        nArqLinhas = 0

        ' First pass: reads every line only to count them into RecArq; the text in Buffer is
        ' overwritten by the next read. While the total is unknown, nArqLinhas cycles so the bar
        ' keeps moving: it shows 1 through 100, then the 101st line resets it to 0, and the cycle
        ' repeats.
        Do While Not VBLibrary.VB6FileMethods.EOF6(hArquivo)
            RecArq = RecArq + 1
            nArqLinhas = nArqLinhas + 1
            If nArqLinhas > 100 Then
                nArqLinhas = 0
            End If
            Me.B_Importa.Buffer = VBLibrary.VB6FileMethods.FileLineInput6(hArquivo)
            CR77Lib.oProgresso.CR_SetProgresso("Contagem de Registros", CShort(nArqLinhas * 1))
            Me.refresh6()
        Loop
        ' The file is closed so that the second opening starts again from the first line.
        VBLibrary.VB6FileMethods.FileClose6(hArquivo)

        ' Guards the division below. An empty file imports nothing and control falls through to
        ' TrataFim.
        If RecArq > 0 Then
            Dim dPercentual As Single = ((100 / RecArq))

            hArquivo = CShort(VBLibrary.VB6FileMethods.FreeFile6(0))

            VBLibrary.VB6FileMethods.FileOpen6(hArquivo, TxtDir.Text & "HISTFUN.TXT", OpenMode.Input, OpenAccess.Default, OpenShare.Default, -1)

            nArqLinhas = 0

            ' Second pass: one iteration per line, each line describing one person. The loop ends
            ' at end of file, on the early exits below, or when MoveDados fails.
            Do While Not VBLibrary.VB6FileMethods.EOF6(hArquivo)
                Me.B_Importa.Buffer = VBLibrary.VB6FileMethods.FileLineInput6(hArquivo)
                nArqLinhas = nArqLinhas + 1
                ' The current line number is copied into B_Importa.iaux so it is available there
                ' while the line is processed.
                Me.B_Importa.iaux = nArqLinhas

                ' Stops when a validation has failed and ChkContinua is not ticked. Because
                ' bValidacao is form state, a False value left over from before this call stops
                ' the import at the first line, before anything is written.
                If Me.bValidacao = False And ChkContinua.Checked = False Then Exit Do
                ' Title shows progress as processed/total, for example "12/400".
                CR77Lib.oProgresso.CR_iTituloProcesso = "Importando Cadastro de Funcionários -> " & nArqLinhas & "/" & RecArq
                CR77Lib.oProgresso.CR_SetProgresso("", CShort((nArqLinhas * dPercentual)))

                ' The rescission codes are cleared for every line. They are assigned again from
                ' the parsed CPS_ fields before PESSOA_FIS_FUNC is written.
                Me.B_Importa.CodCausaResc = ""
                Me.B_Importa.CodCausaRescCAGED = ""
                Me.B_Importa.CodCausaRescFGTS = ""
                Me.B_Importa.CodCausaRescRAIS = ""

                ''Processando o Arquivo texto
                If Not Me.B_Importa.MoveDados("SPACPE", 0) Then
                    ' A line that cannot be moved into the SPACPE layout ends the whole import
                    ' through TrataFim. The remaining lines are not read, and rows already written
                    ' for earlier lines stay.
                    GoTo TrataFim
                End If

                ' The grouping code is derived from the person type CPS_TPPES and is used both in
                ' the key comparison and in every MATRICULA_EXTERNA statement of this line.
                CampoCod.Value = Me.B_Importa.fBuscaCodAgrupMatr(Me.B_Importa.CPS_TPPES)

                'Verifica se a pessoa já foi cadastrada
                CR77Lib.oModObj.CR_f77BuscaInfBasicas(Me.B_Importa.CPS_CDCPF, lContPessoa, MyNovo,
                                                codEmpresa, codFilEmpr, codAuxi, codSindicato, codPessoa)

                ' The branch depends on the CPF lookup above: zero means a new person, any other
                ' value is the existing person's code reused as the key for all tables.
                If lContPessoa = 0 Then
                    'Insere um novo registro
                    CampoInc.Value = "I"
                    ' A new code is taken from the counter ctlUltColab in CONTROLE_GLOBAL. When
                    ' the table has no row, the person gets 1 and the counter row is created with
                    ' 1. Otherwise the stored value plus one is used and written back; for example
                    ' 57 becomes 58.
                    sWhere = "SELECT ctlUltColab FROM CONTROLE_GLOBAL"
                    sFechaRecSet(RecSet)
                    RecSet = CR77LibLogin.HSIS.BDConexao.Execute(sWhere, , 0)
                    If RecSet.EOF Then
                        lContPessoa = 1
                        sWhere = "INSERT INTO CONTROLE_GLOBAL (ctlUltColab) VALUES (1)"
                        CR77LibLogin.HSIS.BDConexao.Execute(sWhere)
                    Else
                        lContPessoa = RecSet.Fields("ctlUltColab").Value + 1
                        sWhere = "UPDATE CONTROLE_GLOBAL SET ctlUltColab = " & lContPessoa
                        CR77LibLogin.HSIS.BDConexao.Execute(sWhere)
                    End If
                Else
                    'Atualiza o registro
                    CampoInc.Value = "A"
                    ' For a known person, the file's key is compared with the stored one. Company
                    ' is compared as trimmed text, filial and matricula numerically through Val,
                    ' and grouping as text. For example, a stored filial 3 and a file value "003"
                    ' count as equal. Any difference means the person's external registration
                    ' moves to a new key.
                    If VB.Trim(Me.B_Importa.CPS_CDEMP) <> codEmpresa  _
                     Or Val(VB.Trim(Me.B_Importa.CPS_FICGC)) <> codFilEmpr  _
                     Or Val(VB.Trim(Me.B_Importa.CPS_MATRI)) <> codPessoa  _
                     Or CampoCod.Value <> codSindicato Then
                        ' Before moving, the code checks that no non-candidate row (mteCandidato =
                        ' 0) already uses the new key. A match shows the line number and key, sets
                        ' bValidacao to False and leaves the loop, whatever ChkContinua says.
                        sWhere = "SELECT * FROM MATRICULA_EXTERNA "
                        sWhere = sWhere & " WHERE"
                        sWhere = sWhere & " mteCodEmpresa = '" & fTextoSQL(Me.B_Importa.CPS_CDEMP) & "' AND "
                        ' When P_InsNumMatr is 1, the filial part of the key is always 0, so the
                        ' key ignores the filial. Otherwise the file's filial number is used. The
                        ' lookup, insert and update below apply the same rule, so they address the
                        ' same row. For example, filial "003" gives key 0 or key 3.
                        sWhere = sWhere & " mteNroFilialChave = " & (If(CR77Lib.P_InsNumMatr = 1, CDbl(0), Val(B_Importa.CPS_FICGC))) & " AND "
                        sWhere = sWhere & " mteCodAgrupMatr = '" & fTextoSQL(CampoCod.Value) & "' AND "
                        sWhere = sWhere & " mteCandidato = 0 AND "
                        sWhere = sWhere & " mteNroMatrExterno = " & Val(Me.B_Importa.CPS_MATRI)
                        sFechaRecSet(RecSet)
                        RecSet = CR77LibLogin.HSIS.BDConexao.Execute(sWhere, , 0)
                        If Not RecSet.EOF Then
                            VBLibrary.VB6Methods.MsgBox6("Identificação Matrícula Externa já existente" & vbCrLf & "Linha : " & nArqLinhas & vbCrLf & "Conteúdo Emp/Fil/Agrup/Matr: " & Me.B_Importa.CPS_CDEMP & "/" & Me.B_Importa.CPS_FICGC & "/" & CampoCod.Value & "/" & Me.B_Importa.CPS_MATRI, MsgBoxStyle.Critical, "Critica")
                            bValidacao = False
                            Exit Do
                        End If

                        ' The new key is free, so every MATRICULA_EXTERNA row of this person is
                        ' deleted and the person is switched to an insert. Only the row inserted
                        ' below remains for that person code.
                        sWhere = "DELETE FROM MATRICULA_EXTERNA WHERE mteCodPessoa = " & lContPessoa
                        CR77LibLogin.HSIS.BDConexao.Execute(sWhere)

                        CampoInc.Value = "I"
                    End If

                End If

                ' The insert writes the full key, candidate flag 0, person code, name, the real
                ' filial number and the situation as read. The update locates the row by the same
                ' key and rewrites only name, filial and situation. In the update, situation 0 is
                ' stored as "1".
                If CampoInc.Value = "I" Then
                    sWhere = "INSERT INTO MATRICULA_EXTERNA (mteCodEmpresa, mteNroFilialChave,"
                    sWhere = sWhere & " mteCodAgrupMatr, mteCandidato, mteNroMatrExterno,"
                    sWhere = sWhere & " mteCodPessoa, mteNomeExtenso,"
                    sWhere = sWhere & " mteNroFilial, mteUltSituacao)"
                    sWhere = sWhere & " VALUES ('"
                    sWhere = sWhere & fTextoSQL(Me.B_Importa.CPS_CDEMP) & "',"
                    ' Filial key, following the same P_InsNumMatr rule as the duplicate check.
                    sWhere = sWhere & (If(CR77Lib.P_InsNumMatr = 1, CDbl(0), Val(Me.B_Importa.CPS_FICGC))) & ",'"
                    sWhere = sWhere & fTextoSQL(CampoCod.Value) & "',"
                    sWhere = sWhere & "0" & ","
                    sWhere = sWhere & Val(Me.B_Importa.CPS_MATRI) & ","
                    sWhere = sWhere & lContPessoa & ",'"
                    sWhere = sWhere & CR77Lib.oLib.CR_fCheckTexto(Me.B_Importa.Trocastring(Me.B_Importa.CPS_NOMEF)) & "',"
                    ' mteNroFilial always holds the file's filial number, even when the key column
                    ' above is forced to 0.
                    sWhere = sWhere & Val(Me.B_Importa.CPS_FICGC) & ",'"
                    sWhere = sWhere & Val(Me.B_Importa.CPS_SITUA) & "')"
                Else
                    sWhere = "UPDATE MATRICULA_EXTERNA SET"
                    sWhere = sWhere & " mteNomeExtenso = '" & CR77Lib.oLib.CR_fCheckTexto(Me.B_Importa.Trocastring(Me.B_Importa.CPS_NOMEF)) & "',"
                    sWhere = sWhere & " mteNroFilial = " & Val(Me.B_Importa.CPS_FICGC) & ","
                    sWhere = sWhere & " mteUltSituacao = '" & (If(Val(Me.B_Importa.CPS_SITUA) = 0, "1", CStr(Val(Me.B_Importa.CPS_SITUA)))) & "'"
                    sWhere = sWhere & " WHERE"
                    sWhere = sWhere & " mteCodEmpresa = '" & fTextoSQL(Me.B_Importa.CPS_CDEMP) & "' AND "
                    sWhere = sWhere & " mteNroFilialChave = " & (If(CR77Lib.P_InsNumMatr = 1, CDbl(0), Val(Me.B_Importa.CPS_FICGC))) & " AND "
                    sWhere = sWhere & " mteCodAgrupMatr = '" & fTextoSQL(CampoCod.Value) & "' AND "
                    sWhere = sWhere & " mteCandidato = 0 AND "
                    sWhere = sWhere & " mteNroMatrExterno = " & Val(Me.B_Importa.CPS_MATRI)
                End If

                ' This write happens before the situation checks. A line that is stopped or
                ' skipped further down already has its MATRICULA_EXTERNA row inserted or updated.
                CR77LibLogin.HSIS.BDConexao.Execute(sWhere)

                ' demitido
                If Val(Me.B_Importa.CPS_SITUA) = 3 Then

                    'Caso exista Situação 3, mas não tenha data de rescisão
                    If VB.Trim("" & Me.B_Importa.CPS_DTRES) = "" Then
                        ' Situation 3 with a blank rescission date: the user is asked whether to
                        ' go on. "No" sets bValidacao to False and ends the import. "Yes" skips
                        ' the rest of this line with Continue Do, so SITUACAO_PESSOA and the four
                        ' PESSOA tables are not written for it.
                        If (VBLibrary.VB6Methods.MsgBox6("Colaborador demitido, informe a data de rescisão" & vbCrLf & "Deseja Continuar a validação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Crítica") = MsgBoxResult.No) Then
                            bValidacao = False
                            Exit Do
                        Else
                            Continue Do
                        End If
                    End If

                    ' Carrega o restante da tabela.
                    sWhere = "SELECT * FROM SITUACAO_PESSOA WHERE sitCodPessoa = " & lContPessoa & " AND "
                    ' The situation history is keyed by person code and start date. For a
                    ' termination, the rescission date is the start date, so importing the same
                    ' termination again updates that row instead of adding a second one.
                    sWhere = sWhere & " sitDataInicio = " & CR77Lib.oLib.CR_FormatData(Me.B_Importa.CPS_DTRES, CR77LibLogin.HSIS.BDClasse)

                    sFechaRecSet(RecSet)
                    RecSet = CR77LibLogin.HSIS.BDConexao.Execute(sWhere, , 0)

                    ' A new row gets the rescission date as both start and end, making a period
                    ' that opens and closes on the same day with the situation code as text. An
                    ' existing row only has its end date and code refreshed.
                    If RecSet.EOF Then
                        sWhere = "INSERT INTO SITUACAO_PESSOA (sitCodPessoa, sitDataInicio, sitDataFim,"
                        sWhere = sWhere & " sitCodSituacao) VALUES ("
                        sWhere = sWhere & lContPessoa & ","
                        ' Start date of the history row.
                        sWhere = sWhere & CR77Lib.oLib.CR_FormatData(Me.B_Importa.CPS_DTRES, CR77LibLogin.HSIS.BDClasse) & ","
                        ' End date, same value as the start date.
                        sWhere = sWhere & CR77Lib.oLib.CR_FormatData(Me.B_Importa.CPS_DTRES, CR77LibLogin.HSIS.BDClasse) & ",'"
                        sWhere = sWhere & Val(Me.B_Importa.CPS_SITUA) & "')"
                    Else
                        sWhere = "UPDATE SITUACAO_PESSOA SET sitDataFim = " & CR77Lib.oLib.CR_FormatData(Me.B_Importa.CPS_DTRES, CR77LibLogin.HSIS.BDClasse) & ","
                        sWhere = sWhere & " sitCodSituacao = '" & Val(Me.B_Importa.CPS_SITUA) & "'"
                        sWhere = sWhere & " WHERE"
                        sWhere = sWhere & " sitCodPessoa = " & lContPessoa & " AND "
                        sWhere = sWhere & " sitDataInicio = " & CR77Lib.oLib.CR_FormatData(Me.B_Importa.CPS_DTRES, CR77LibLogin.HSIS.BDClasse)

                    End If

                    CR77LibLogin.HSIS.BDConexao.Execute(sWhere)

                ElseIf Val(Me.B_Importa.CPS_SITUA) > 3 Then

                    'Caso exista Situação > 3, mas não tenha data de afastamento, Continua
                    If Not (VBLibrary.VB6Methods.IsDate6("" & Me.B_Importa.CPS_DTAFA)) Then GoTo prox_movto
                    ' Reached only for situations above 3 whose leave date parsed as a date. Lines
                    ' with an invalid date jumped to prox_movto and still import the other tables.
                    ' Situations below 3, including 0 from a blank field, write no history at all.
                    ' The situation code is copied to CodTipoAfastat, which supplies
                    ' sitCodSituacao below.
                    Me.B_Importa.CodTipoAfastat = Me.B_Importa.CPS_SITUA

                    ' Carrega o restante da tabela.
                    sWhere = "SELECT * FROM SITUACAO_PESSOA WHERE sitCodPessoa = " & lContPessoa & " AND "
                    ' Leave history uses the leave date as the start date of the key, following
                    ' the same lookup-then-write pattern as terminations.
                    sWhere = sWhere & " sitDataInicio = " & CR77Lib.oLib.CR_FormatData(Me.B_Importa.CPS_DTAFA, CR77LibLogin.HSIS.BDClasse)

                    sFechaRecSet(RecSet)
                    RecSet = CR77LibLogin.HSIS.BDConexao.Execute(sWhere, , 0)

                    ' Leave rows stay open: the end date is Null on insert and is reset to Null on
                    ' update. For example, a leave of type 4 starting on date X gives the row
                    ' (person, X, Null, '4').
                    If RecSet.EOF Then
                        sWhere = "INSERT INTO SITUACAO_PESSOA (sitCodPessoa, sitDataInicio, sitDataFim,"
                        sWhere = sWhere & " sitCodSituacao) VALUES ("
                        sWhere = sWhere & lContPessoa & ","
                        sWhere = sWhere & CR77Lib.oLib.CR_FormatData(Me.B_Importa.CPS_DTAFA, CR77LibLogin.HSIS.BDClasse) & ","
                        sWhere = sWhere & "Null,'"
                        sWhere = sWhere & Val(Me.B_Importa.CodTipoAfastat) & "')"
                    Else
                        sWhere = "UPDATE SITUACAO_PESSOA SET sitDataFim = Null,"
                        sWhere = sWhere & " sitCodSituacao = '" & Val(Me.B_Importa.CodTipoAfastat) & "'"
                        sWhere = sWhere & " WHERE"
                        sWhere = sWhere & " sitCodPessoa = " & lContPessoa & " AND "
                        sWhere = sWhere & " sitDataInicio = " & CR77Lib.oLib.CR_FormatData(Me.B_Importa.CPS_DTAFA, CR77LibLogin.HSIS.BDClasse)

                    End If

                    CR77LibLogin.HSIS.BDConexao.Execute(sWhere)
                End If

prox_movto:
                ' Every line that was not stopped or skipped reaches this point, either by falling
                ' through or by the jump above. The existence check on PESSOA_FIS_FUNC decides
                ' between insert and update for that table.
                sWhere = "SELECT pffCodPessoa FROM PESSOA_FIS_FUNC WHERE pffCodPessoa = " & lContPessoa
                sFechaRecSet(RecSet)
                RecSet = CR77LibLogin.HSIS.BDConexao.Execute(sWhere, , 0)

                ' The parsed codes are copied into B_Importa's Cod properties, and the SQL below
                ' reads those properties instead of the raw CPS_ fields. Only the union code is
                ' trimmed here.
                Me.B_Importa.CodSindicato = VB.Trim(Me.B_Importa.CPS_SINDC)
                Me.B_Importa.CodCargo = Me.B_Importa.CPS_CARGO
                Me.B_Importa.CodHorario = Me.B_Importa.CPS_CDHOR
                Me.B_Importa.CodCausaResc = Me.B_Importa.CPS_CAURS
                Me.B_Importa.CodCausaRescCAGED = Me.B_Importa.CPS_RESCA
                Me.B_Importa.CodCausaRescFGTS = Me.B_Importa.CPS_RESFG
                Me.B_Importa.CodCausaRescRAIS = Me.B_Importa.CPS_RESRA
                Me.B_Importa.CodRacaCor = Me.B_Importa.CPS_RACAC
                Me.B_Importa.CodVinculoRAIS = Me.B_Importa.CPS_VINRA
                Me.B_Importa.CodTipoAdmRAIS = Me.B_Importa.CPS_TADRA
                Me.B_Importa.CodTipoAdmFGTS = Me.B_Importa.CPS_TADFG
                Me.B_Importa.CodTipoAdmCAGED = Me.B_Importa.CPS_TADCA
                Me.B_Importa.CodTipoSalRAIS = Me.B_Importa.CPS_TSLRA

                ' Values are appended in the order of the column list, so a new column needs its
                ' value at the same position. Each fragment ends with the separator and, when the
                ' next value is text, its opening quote; for example ",'" precedes the union code.
                If RecSet.EOF Then
                    sWhere = "INSERT INTO PESSOA_FIS_FUNC (pffCodPessoa, pffCodSindicato, pffCodCargo,"
                    sWhere = sWhere & " pffValorSalario, pffCodHorario, pffNroRegistro, pffNroChapeira,"
                    sWhere = sWhere & " pffPerAquisitivo, pffDataInicioATS, pffDtRescisao, pffAvisoIndenizado,"
                    sWhere = sWhere & " pffDtAvisoPrevio, pffCausaResc, pffCodMotivoSaida, pffIdIntegrCipa,"
                    sWhere = sWhere & " pffTipoBeneficiario, pffRAISComissao, pffRAISTpVinculo, pffRAISTpAdmissao,"
                    sWhere = sWhere & " pffRAISCausaResc, pffRAISTpSalario, pffRAISMes13Sal, pffRAISMesAdt13Sal,"
                    sWhere = sWhere & " pffRAISNroMeses, pffRAISPartcipa, pffFGTSTpAdmissao, pffFGTSCausaResc,"
                    sWhere = sWhere & " pffFGTSCodBanco, pffFGTSContaVinc, pffFGTSDtOpcao, pffCAGEDTpAdmissao,"
                    sWhere = sWhere & " pffCAGEDCausaResc, pffDiasVlTransp, pffNroPontosBeneficio, pffRacaCor, pffNivelSalarial, pffCodClasse, "
                    sWhere = sWhere & " pffCodTabSalarial, pffMultiContrato, pffNroMltContr) VALUES ("
                    sWhere = sWhere & lContPessoa & ",'"
                    sWhere = sWhere & fTextoSQL(Me.B_Importa.CodSindicato) & "','"
                    sWhere = sWhere & fTextoSQL(Me.B_Importa.CodCargo) & "',"
                    ' The salary field carries cents without a decimal point: "0000150000" gives
                    ' 1500 before CR_DesformatVlr formats it for SQL.
                    sWhere = sWhere & CR77Lib.oLib.CR_DesformatVlr(Val(B_Importa.CPS_SALAR) / 100) & ",'"
                    sWhere = sWhere & fTextoSQL(Me.B_Importa.CodHorario) & "',"
                    ' Numeric fields go through Val, so a blank or non-numeric field becomes 0.
                    sWhere = sWhere & Val(Me.B_Importa.CPS_NMREG) & ",'"
                    sWhere = sWhere & fTextoSQL(Me.B_Importa.CPS_NCHAP) & "',"
                    ' Date fields that are DBNull become the SQL literal Null. Otherwise
                    ' CR_FormatData renders them for the database class in BDClasse.
                    If Not IsDBNull(Me.B_Importa.CPS_DTFER) Then
                        sWhere = sWhere & CR77Lib.oLib.CR_FormatData(Me.B_Importa.CPS_DTFER, CR77LibLogin.HSIS.BDClasse) & ","
                    Else
                        sWhere = sWhere & "Null,"
                    End If
                    If Not IsDBNull(Me.B_Importa.CPS_DTATS) Then
                        sWhere = sWhere & CR77Lib.oLib.CR_FormatData(Me.B_Importa.CPS_DTATS, CR77LibLogin.HSIS.BDClasse) & ","
                    Else
                        sWhere = sWhere & "Null,"
                    End If
                    If Not IsDBNull(Me.B_Importa.CPS_DTRES) Then
                        sWhere = sWhere & CR77Lib.oLib.CR_FormatData(Me.B_Importa.CPS_DTRES, CR77LibLogin.HSIS.BDClasse) & ","
                    Else
                        sWhere = sWhere & "Null,"
                    End If
                    sWhere = sWhere & Val(Me.B_Importa.CPS_AVIND) & ","
                    If Not IsDBNull(Me.B_Importa.CPS_DTAVP) Then
                        sWhere = sWhere & CR77Lib.oLib.CR_FormatData(Me.B_Importa.CPS_DTAVP, CR77LibLogin.HSIS.BDClasse) & ",'"
                    Else
                        sWhere = sWhere & "Null,'"
                    End If

                    ' Cause of rescission is left-padded to two characters: "5" becomes "05", "12"
                    ' stays "12". A blank CPS_CAURS is written as an empty string.
                    sWhere = sWhere & fTextoSQL(If(VB.Trim(Me.B_Importa.CPS_CAURS) = "", "", VB.Right("0" & Me.B_Importa.CodCausaResc, 2))) & "','"

                    sWhere = sWhere & fTextoSQL(Me.B_Importa.CPS_MOTSA) & "',"
                    sWhere = sWhere & Val(Me.B_Importa.CPS_ICIPA) & ",'"
                    sWhere = sWhere & fTextoSQL(Me.B_Importa.CPS_TPBEN) & "',"
                    sWhere = sWhere & Val(Me.B_Importa.CPS_COMIS) & ",'"
                    sWhere = sWhere & fTextoSQL(Me.B_Importa.CodVinculoRAIS) & "','"
                    sWhere = sWhere & fTextoSQL(Me.B_Importa.CodTipoAdmRAIS) & "','"
                    sWhere = sWhere & fTextoSQL(Me.B_Importa.CodCausaRescRAIS) & "','"
                    sWhere = sWhere & fTextoSQL(Me.B_Importa.CodTipoSalRAIS) & "',"
                    ' A month value of 0, including a blank field, is written as Null. For example
                    ' "00" gives Null and "12" gives 12.
                    sWhere = sWhere & (If(Val(Me.B_Importa.CPS_M13SL) = 0, "Null", CStr(Val(Me.B_Importa.CPS_M13SL)))) & ","
                    sWhere = sWhere & (If(Val(Me.B_Importa.CPS_MRAIS) = 0, "Null", CStr(Val(Me.B_Importa.CPS_MRAIS)))) & ","
                    ' pffRAISNroMeses is always Null, on insert and on update.
                    sWhere = sWhere & "Null,"
                    sWhere = sWhere & Val(Me.B_Importa.CPS_PRAIS) & ",'"
                    sWhere = sWhere & fTextoSQL(Me.B_Importa.CodTipoAdmFGTS) & "','"
                    sWhere = sWhere & fTextoSQL(Me.B_Importa.CodCausaRescFGTS) & "','"
                    sWhere = sWhere & fTextoSQL(Me.B_Importa.CPS_BFGTS) & "','"
                    sWhere = sWhere & fTextoSQL(Me.B_Importa.CPS_CFGTS) & "',"
                    If Not IsDBNull(Me.B_Importa.CPS_DTOPC) Then
                        sWhere = sWhere & CR77Lib.oLib.CR_FormatData(Me.B_Importa.CPS_DTOPC, CR77LibLogin.HSIS.BDClasse) & ",'"
                    Else
                        sWhere = sWhere & "Null,'"
                    End If
                    sWhere = sWhere & fTextoSQL(Me.B_Importa.CodTipoAdmCAGED) & "','"
                    sWhere = sWhere & fTextoSQL(Me.B_Importa.CodCausaRescCAGED) & "',"
                    sWhere = sWhere & Val(Me.B_Importa.CPS_DIAVT) & ","
                    ' pffNroPontosBeneficio is always Null, on insert and on update.
                    sWhere = sWhere & "Null,'"
                    sWhere = sWhere & fTextoSQL(Me.B_Importa.CodRacaCor) & "',"
                    sWhere = sWhere & Val(Me.B_Importa.CPS_NIVEL) & ",'"
                    sWhere = sWhere & fTextoSQL(Me.B_Importa.CPS_CLASS) & "','"
                    sWhere = sWhere & fTextoSQL(Me.B_Importa.CPS_TBSAL) & "',"
                    ' Val returns a number, which VB compares with the string "0" after converting
                    ' it. A value of 2 writes multi-contract flag 1 and count 2. Zero writes flag
                    ' 0 and count 0.
                    If Val(Me.B_Importa.CPS_MULTC) <> "0" Then
                        sWhere = sWhere & "1, " & Val(Me.B_Importa.CPS_MULTC) & ")"
                    Else
                        sWhere = sWhere & "0, 0)"
                    End If
                Else
                    ' The update rewrites the same columns with two differences from the insert.
                    ' pffPerAquisitivo is set only when DTFER is not DBNull; otherwise the stored
                    ' value is kept. The multi-contract columns are touched only when MULTC is
                    ' nonzero, so a zero leaves the stored flag and count unchanged.
                    sWhere = "UPDATE PESSOA_FIS_FUNC SET pffCodSindicato = '" & fTextoSQL(Me.B_Importa.CodSindicato) & "',"
                    sWhere = sWhere & " pffCodCargo = '" & fTextoSQL(Me.B_Importa.CodCargo) & "',"
                    sWhere = sWhere & " pffValorSalario = " & CR77Lib.oLib.CR_DesformatVlr(Val(Me.B_Importa.CPS_SALAR) / 100) & ","
                    sWhere = sWhere & " pffCodHorario = '" & fTextoSQL(Me.B_Importa.CodHorario) & "',"
                    sWhere = sWhere & " pffNroRegistro = " & Val(Me.B_Importa.CPS_NMREG) & ","
                    sWhere = sWhere & " pffNroChapeira = '" & fTextoSQL(Me.B_Importa.CPS_NCHAP) & "',"
                    If Not IsDBNull(Me.B_Importa.CPS_DTFER) Then
                        sWhere = sWhere & " pffPerAquisitivo = " & CR77Lib.oLib.CR_FormatData(Me.B_Importa.CPS_DTFER, CR77LibLogin.HSIS.BDClasse) & ","
                    End If
                    If Not IsDBNull(Me.B_Importa.CPS_DTATS) Then
                        sWhere = sWhere & " pffDataInicioATS = " & CR77Lib.oLib.CR_FormatData(Me.B_Importa.CPS_DTATS, CR77LibLogin.HSIS.BDClasse) & ","
                    Else
                        sWhere = sWhere & " pffDataInicioATS = Null,"
                    End If
                    If Not IsDBNull(Me.B_Importa.CPS_DTRES) Then
                        sWhere = sWhere & " pffDtRescisao = " & CR77Lib.oLib.CR_FormatData(Me.B_Importa.CPS_DTRES, CR77LibLogin.HSIS.BDClasse) & ","
                    Else
                        sWhere = sWhere & " pffDtRescisao = Null,"
                    End If
                    sWhere = sWhere & " pffAvisoIndenizado = " & Val(Me.B_Importa.CPS_AVIND) & ","
                    If Not IsDBNull(Me.B_Importa.CPS_DTAVP) Then
                        sWhere = sWhere & " pffDtAvisoPrevio = " & CR77Lib.oLib.CR_FormatData(Me.B_Importa.CPS_DTAVP, CR77LibLogin.HSIS.BDClasse) & ","
                    Else
                        sWhere = sWhere & " pffDtAvisoPrevio = Null,"
                    End If

                    sWhere = sWhere & " pffCausaResc = '" & fTextoSQL(If(VB.Trim(Me.B_Importa.CPS_CAURS) = "", "", VB.Right("0" & Me.B_Importa.CodCausaResc, 2))) & "',"
                    sWhere = sWhere & " pffCodMotivoSaida = '" & fTextoSQL(Me.B_Importa.CPS_MOTSA) & "',"
                    sWhere = sWhere & " pffIdIntegrCipa = " & Val(Me.B_Importa.CPS_ICIPA) & ","
                    sWhere = sWhere & " pffTipoBeneficiario = '" & fTextoSQL(Me.B_Importa.CPS_TPBEN) & "',"
                    sWhere = sWhere & " pffRAISComissao = " & Val(Me.B_Importa.CPS_COMIS) & ","
                    sWhere = sWhere & " pffRAISTpVinculo = '" & fTextoSQL(Me.B_Importa.CodVinculoRAIS) & "',"
                    sWhere = sWhere & " pffRAISTpAdmissao = '" & fTextoSQL(Me.B_Importa.CodTipoAdmRAIS) & "',"
                    sWhere = sWhere & " pffRAISCausaResc = '" & fTextoSQL(Me.B_Importa.CodCausaRescRAIS) & "',"
                    sWhere = sWhere & " pffRAISTpSalario = '" & fTextoSQL(Me.B_Importa.CodTipoSalRAIS) & "',"
                    sWhere = sWhere & " pffRAISMes13Sal = " & (If(Val(Me.B_Importa.CPS_M13SL) = 0, "Null", CStr(Val(Me.B_Importa.CPS_M13SL)))) & ","
                    sWhere = sWhere & " pffRAISMesAdt13Sal = " & (If(Val(Me.B_Importa.CPS_MRAIS) = 0, "Null", CStr(Val(Me.B_Importa.CPS_MRAIS)))) & ","
                    sWhere = sWhere & " pffRAISNroMeses = Null,"

                    sWhere = sWhere & " pffRAISPartcipa = " & Val(Me.B_Importa.CPS_PRAIS) & ","
                    sWhere = sWhere & " pffFGTSTpAdmissao = '" & fTextoSQL(Me.B_Importa.CodTipoAdmFGTS) & "',"
                    sWhere = sWhere & " pffFGTSCausaResc = '" & fTextoSQL(Me.B_Importa.CodCausaRescFGTS) & "',"
                    sWhere = sWhere & " pffFGTSCodBanco = '" & fTextoSQL(Me.B_Importa.CPS_BFGTS) & "',"
                    sWhere = sWhere & " pffFGTSContaVinc = '" & fTextoSQL(Me.B_Importa.CPS_CFGTS) & "',"
                    If Not IsDBNull(Me.B_Importa.CPS_DTOPC) Then
                        sWhere = sWhere & " pffFGTSDtOpcao = " & CR77Lib.oLib.CR_FormatData(Me.B_Importa.CPS_DTOPC, CR77LibLogin.HSIS.BDClasse) & ","
                    Else
                        sWhere = sWhere & " pffFGTSDtOpcao = Null,"
                    End If
                    sWhere = sWhere & " pffCAGEDTpAdmissao = '" & fTextoSQL(Me.B_Importa.CodTipoAdmCAGED) & "',"
                    sWhere = sWhere & " pffCAGEDCausaResc = '" & fTextoSQL(Me.B_Importa.CodCausaRescCAGED) & "',"

                    sWhere = sWhere & " pffDiasVlTransp = " & Val(Me.B_Importa.CPS_DIAVT) & ","

                    sWhere = sWhere & " pffNroPontosBeneficio = Null,"

                    sWhere = sWhere & " pffRacaCor = '" & fTextoSQL(Me.B_Importa.CodRacaCor) & "',"
                    sWhere = sWhere & " pffNivelSalarial = " & Val(Me.B_Importa.CPS_NIVEL) & ","
                    sWhere = sWhere & " pffCodClasse = '" & fTextoSQL(Me.B_Importa.CPS_CLASS) & "',"
                    ' This assignment has no trailing comma, so the optional multi-contract
                    ' fragments begin with their own comma before WHERE is appended.
                    sWhere = sWhere & " pffCodTabSalarial = '" & fTextoSQL(Me.B_Importa.CPS_TBSAL) & "'"
                    If Val(Me.B_Importa.CPS_MULTC) <> "0" Then
                        sWhere = sWhere & " ,pffMultiContrato = 1"
                        sWhere = sWhere & " ,pffNroMltContr = " & Val(Me.B_Importa.CPS_MULTC)
                    End If
                    sWhere = sWhere & " WHERE"
                    sWhere = sWhere & " pffCodPessoa = " & lContPessoa
                End If


                CR77LibLogin.HSIS.BDConexao.Execute(sWhere)
                ' PESSOA_FISICA is checked only after the PESSOA_FIS_FUNC statement has run,
                ' reusing RecSet for the new query.
                sWhere = "SELECT pfiCodPessoa FROM PESSOA_FISICA WHERE pfiCodPessoa = " & lContPessoa
                sFechaRecSet(RecSet)
                RecSet = CR77LibLogin.HSIS.BDConexao.Execute(sWhere, , 0)

                ' Civil status, nationality and schooling codes are copied into the Cod properties
                ' read by both branches below.
                Me.B_Importa.CodEstCivil = Me.B_Importa.CPS_ESTCV
                Me.B_Importa.CodNacionalidade = Me.B_Importa.CPS_NACIO
                Me.B_Importa.CodGrauInstrucao = Me.B_Importa.CPS_GINST

                If RecSet.EOF Then
                    ' Free-text fields pass through Trocastring and then CR_fCheckTexto: parents'
                    ' names and professions, birthplace, profession, council data and the PIS bank
                    ' description. Codes and document numbers go through fTextoSQL, and flags
                    ' through Val.
                    sWhere = "INSERT INTO PESSOA_FISICA (pfiCodPessoa, pfiNomeMae, pfiProfissaoMae,"
                    sWhere = sWhere & " pfiNacionalMae, pfiNomePai, pfiProfissaoPai, pfiNacionalPai,"
                    sWhere = sWhere & " pfiDataNascim, pfiLocalNascim, pfiEstadoNascim, pfiSexo,"
                    sWhere = sWhere & " pfiEstadoCivil, pfiNacionalidade, pfiDINumero, pfiDIDtEmissao,"
                    sWhere = sWhere & " pfiDIOrgaoEmissor, pfiDIEstado, pfiCPFNumeroDigito, pfiTENumero,"
                    sWhere = sWhere & " pfiTEZona, pfiTESecao, pfiTEDtEmissao, pfiTEEstado, pfiCMNumero,"
                    sWhere = sWhere & " pfiCMEspecie, pfiCMCategoria, pfiCMTpDispensa, pfiCMDtEmissao,"
                    sWhere = sWhere & " pfiCMEstado, pfiProfissao, pfiProfisNomeConselho, pfiProfisRegiaoConselho,"
                    sWhere = sWhere & " pfiProfisSiglaConselho, pfiNroRegProfis, pfiPISNumeroDigito,"
                    sWhere = sWhere & " pfiPISDtCadastram, pfiPISCodBanco, pfiPISDescrBanco, pfiCTPSNumero,"
                    sWhere = sWhere & " pfiCTPSSerie, pfiCTPSDtEmissao, pfiCTPSEstado, pfiGrauInstrucao,"
                    sWhere = sWhere & " pfiCNHNumero, pfiCNHCategoria, pfiCNHDtVencimento, pfiDoador,"
                    sWhere = sWhere & " pfiEstrangCartNro, pfiEstrangRENro, pfiNaturalizado, pfiDecreto,"
                    sWhere = sWhere & " pfiTpVisto, pfiCasadoBras,"
                    sWhere = sWhere & " pfiDtChegada, pfiDeficFisico, pfiTipoDeficiencia) VALUES ("
                    sWhere = sWhere & lContPessoa & ",'"
                    sWhere = sWhere & CR77Lib.oLib.CR_fCheckTexto(Me.B_Importa.Trocastring(Me.B_Importa.CPS_NOMAE)) & "','"
                    sWhere = sWhere & CR77Lib.oLib.CR_fCheckTexto(Me.B_Importa.Trocastring(Me.B_Importa.CPS_PRMAE)) & "','"
                    sWhere = sWhere & fTextoSQL(Me.B_Importa.CPS_NCMAE) & "','"
                    sWhere = sWhere & CR77Lib.oLib.CR_fCheckTexto(Me.B_Importa.Trocastring(Me.B_Importa.CPS_NOPAI)) & "','"
                    sWhere = sWhere & CR77Lib.oLib.CR_fCheckTexto(Me.B_Importa.Trocastring(Me.B_Importa.CPS_PRPAI)) & "','"
                    sWhere = sWhere & fTextoSQL(Me.B_Importa.CPS_NCPAI) & "',"
                    If Not IsDBNull(Me.B_Importa.CPS_DNASC) Then
                        sWhere = sWhere & CR77Lib.oLib.CR_FormatData(Me.B_Importa.CPS_DNASC, CR77LibLogin.HSIS.BDClasse) & ",'"
                    Else
                        sWhere = sWhere & "Null,'"
                    End If

                    sWhere = sWhere & CR77Lib.oLib.CR_fCheckTexto(Me.B_Importa.Trocastring(Me.B_Importa.CPS_LNASC)) & "','"
                    sWhere = sWhere & fTextoSQL(Me.B_Importa.CPS_ENASC) & "','"
                    sWhere = sWhere & fTextoSQL(Me.B_Importa.CPS_SEXOF) & "','"
                    sWhere = sWhere & fTextoSQL(Me.B_Importa.CodEstCivil) & "','"
                    sWhere = sWhere & fTextoSQL(Me.B_Importa.CodNacionalidade) & "','"

                    sWhere = sWhere & fTextoSQL(Me.B_Importa.CPS_IDENT) & "',"
                    If Not IsDBNull(Me.B_Importa.CPS_DTERG) Then
                        sWhere = sWhere & CR77Lib.oLib.CR_FormatData(Me.B_Importa.CPS_DTERG, CR77LibLogin.HSIS.BDClasse) & ",'"
                    Else
                        sWhere = sWhere & "Null,'"
                    End If

                    sWhere = sWhere & fTextoSQL(Me.B_Importa.CPS_ORERG) & "','"
                    sWhere = sWhere & fTextoSQL(Me.B_Importa.CPS_ESERG) & "','"
                    ' The CPF is stored exactly as read. The same field was used for the person
                    ' lookup at the start of the line.
                    sWhere = sWhere & fTextoSQL(Me.B_Importa.CPS_CDCPF) & "','"
                    sWhere = sWhere & fTextoSQL(Me.B_Importa.CPS_TELEI) & "','"
                    sWhere = sWhere & fTextoSQL(Me.B_Importa.CPS_TZONA) & "','"
                    sWhere = sWhere & fTextoSQL(Me.B_Importa.CPS_TSECA) & "',"
                    If Not IsDBNull(Me.B_Importa.CPS_TDTEM) Then
                        sWhere = sWhere & CR77Lib.oLib.CR_FormatData(Me.B_Importa.CPS_TDTEM, CR77LibLogin.HSIS.BDClasse) & ",'"
                    Else
                        sWhere = sWhere & "Null,'"
                    End If
                    sWhere = sWhere & fTextoSQL(Me.B_Importa.CPS_TESEM) & "','"
                    sWhere = sWhere & fTextoSQL(Me.B_Importa.CPS_CMNUM) & "','"
                    sWhere = sWhere & fTextoSQL(Me.B_Importa.CPS_CMESP) & "','"
                    sWhere = sWhere & fTextoSQL(Me.B_Importa.CPS_CMCAT) & "','"
                    sWhere = sWhere & fTextoSQL(Me.B_Importa.CPS_CMTDI) & "',"
                    If Not IsDBNull(Me.B_Importa.CPS_CMDTE) Then
                        sWhere = sWhere & CR77Lib.oLib.CR_FormatData(Me.B_Importa.CPS_CMDTE, CR77LibLogin.HSIS.BDClasse) & ",'"
                    Else
                        sWhere = sWhere & "Null,'"
                    End If
                    sWhere = sWhere & fTextoSQL(Me.B_Importa.CPS_CMESE) & "','"
                    sWhere = sWhere & CR77Lib.oLib.CR_fCheckTexto(Me.B_Importa.Trocastring(Me.B_Importa.CPS_PROFI)) & "','"
                    sWhere = sWhere & CR77Lib.oLib.CR_fCheckTexto(Me.B_Importa.Trocastring(Me.B_Importa.CPS_CNPRO)) & "','"
                    sWhere = sWhere & CR77Lib.oLib.CR_fCheckTexto(Me.B_Importa.Trocastring(Me.B_Importa.CPS_CNREG)) & "','"
                    sWhere = sWhere & fTextoSQL(Me.B_Importa.CPS_CNSIG) & "','"
                    sWhere = sWhere & fTextoSQL(Me.B_Importa.CPS_CNNRE) & "','"
                    sWhere = sWhere & fTextoSQL(Me.B_Importa.CPS_CDPIS) & "',"
                    If Not IsDBNull(Me.B_Importa.CPS_DTPIS) Then
                        sWhere = sWhere & CR77Lib.oLib.CR_FormatData(Me.B_Importa.CPS_DTPIS, CR77LibLogin.HSIS.BDClasse) & ",'"
                    Else
                        sWhere = sWhere & "Null,'"
                    End If
                    sWhere = sWhere & fTextoSQL(Me.B_Importa.CPS_BCPIS) & "','"
                    sWhere = sWhere & CR77Lib.oLib.CR_fCheckTexto(Me.B_Importa.Trocastring(Me.B_Importa.CPS_PDEBC)) & "','"
                    sWhere = sWhere & fTextoSQL(Me.B_Importa.CPS_NCART) & "','"
                    sWhere = sWhere & fTextoSQL(Me.B_Importa.CPS_SCART) & "',"
                    If Not IsDBNull(Me.B_Importa.CPS_DCART) Then
                        sWhere = sWhere & CR77Lib.oLib.CR_FormatData(Me.B_Importa.CPS_DCART, CR77LibLogin.HSIS.BDClasse) & ",'"
                    Else
                        sWhere = sWhere & "Null,'"
                    End If
                    sWhere = sWhere & fTextoSQL(Me.B_Importa.CPS_ECART) & "','"
                    sWhere = sWhere & fTextoSQL(Me.B_Importa.CodGrauInstrucao) & "','"
                    sWhere = sWhere & fTextoSQL(Me.B_Importa.CPS_CNHNR) & "','"
                    sWhere = sWhere & fTextoSQL(Me.B_Importa.CPS_CNHCT) & "',"
                    If Not IsDBNull(Me.B_Importa.CPS_CNHVC) Then
                        sWhere = sWhere & CR77Lib.oLib.CR_FormatData(Me.B_Importa.CPS_CNHVC, CR77LibLogin.HSIS.BDClasse) & ","
                    Else
                        sWhere = sWhere & "Null,"
                    End If
                    sWhere = sWhere & Val(Me.B_Importa.CPS_DOADO) & ",'"
                    sWhere = sWhere & fTextoSQL(Me.B_Importa.CPS_NRCES) & "','"
                    sWhere = sWhere & fTextoSQL(Me.B_Importa.CPS_REENT) & "',"
                    sWhere = sWhere & Val(Me.B_Importa.CPS_ESNAT) & ",'"
                    sWhere = sWhere & fTextoSQL(Me.B_Importa.CPS_ESDEC) & "',"
                    sWhere = sWhere & Val(Me.B_Importa.CPS_TPVIS) & ","
                    sWhere = sWhere & Val(Me.B_Importa.CPS_CSBRA) & ","
                    If Not IsDBNull(Me.B_Importa.CPS_DTCHE) Then
                        sWhere = sWhere & CR77Lib.oLib.CR_FormatData(Me.B_Importa.CPS_DTCHE, CR77LibLogin.HSIS.BDClasse) & ","
                    Else
                        sWhere = sWhere & "Null,"
                    End If

                    ' Deficiency flag is numeric through Val. The deficiency type is trimmed
                    ' before quoting.
                    sWhere = sWhere & Val(Me.B_Importa.CPS_DEFFI) & ",'" &
                                    fTextoSQL(Trim(Me.B_Importa.CPS_TPDEF)) & "')"
                Else
                    ' The update rewrites every PESSOA_FISICA column from the file. DBNull dates
                    ' become Null, except pfiDataNascim, which always goes through CR_FormatData.
                    sWhere = "UPDATE PESSOA_FISICA SET pfiNomeMae = '" & CR77Lib.oLib.CR_fCheckTexto(Me.B_Importa.Trocastring(Me.B_Importa.CPS_NOMAE)) & "',"
                    sWhere = sWhere & " pfiProfissaoMae = '" & CR77Lib.oLib.CR_fCheckTexto(Me.B_Importa.Trocastring(Me.B_Importa.CPS_PRMAE)) & "',"
                    sWhere = sWhere & " pfiNacionalMae = '" & fTextoSQL(Me.B_Importa.CPS_NCMAE) & "',"
                    sWhere = sWhere & " pfiNomePai = '" & CR77Lib.oLib.CR_fCheckTexto(Me.B_Importa.Trocastring(Me.B_Importa.CPS_NOPAI)) & "',"
                    sWhere = sWhere & " pfiProfissaoPai = '" & CR77Lib.oLib.CR_fCheckTexto(Me.B_Importa.Trocastring(Me.B_Importa.CPS_PRPAI)) & "',"
                    sWhere = sWhere & " pfiNacionalPai = '" & fTextoSQL(Me.B_Importa.CPS_NCPAI) & "',"
                    sWhere = sWhere & " pfiDataNascim = " & CR77Lib.oLib.CR_FormatData(Me.B_Importa.CPS_DNASC, CR77LibLogin.HSIS.BDClasse) & ","
                    sWhere = sWhere & " pfiLocalNascim = '" & CR77Lib.oLib.CR_fCheckTexto(Me.B_Importa.Trocastring(Me.B_Importa.CPS_LNASC)) & "',"
                    sWhere = sWhere & " pfiEstadoNascim = '" & fTextoSQL(Me.B_Importa.CPS_ENASC) & "',"
                    sWhere = sWhere & " pfiSexo = '" & fTextoSQL(Me.B_Importa.CPS_SEXOF) & "',"
                    sWhere = sWhere & " pfiEstadoCivil = '" & fTextoSQL(Me.B_Importa.CodEstCivil) & "',"
                    sWhere = sWhere & " pfiNacionalidade = '" & fTextoSQL(Me.B_Importa.CodNacionalidade) & "',"
                    sWhere = sWhere & " pfiDINumero = '" & fTextoSQL(Me.B_Importa.CPS_IDENT) & "',"
                    If Not IsDBNull(Me.B_Importa.CPS_DTERG) Then
                        sWhere = sWhere & " pfiDIDtEmissao = " & CR77Lib.oLib.CR_FormatData(Me.B_Importa.CPS_DTERG, CR77LibLogin.HSIS.BDClasse) & ","
                    Else
                        sWhere = sWhere & " pfiDIDtEmissao = Null,"
                    End If
                    sWhere = sWhere & " pfiDIOrgaoEmissor = '" & fTextoSQL(Me.B_Importa.CPS_ORERG) & "',"
                    sWhere = sWhere & " pfiDIEstado = '" & fTextoSQL(Me.B_Importa.CPS_ESERG) & "',"
                    sWhere = sWhere & " pfiCPFNumeroDigito = '" & fTextoSQL(Me.B_Importa.CPS_CDCPF) & "',"
                    sWhere = sWhere & " pfiTENumero = '" & fTextoSQL(Me.B_Importa.CPS_TELEI) & "',"
                    sWhere = sWhere & " pfiTEZona = '" & fTextoSQL(Me.B_Importa.CPS_TZONA) & "',"
                    sWhere = sWhere & " pfiTESecao = '" & fTextoSQL(Me.B_Importa.CPS_TSECA) & "',"
                    If Not IsDBNull(Me.B_Importa.CPS_TDTEM) Then
                        sWhere = sWhere & " pfiTEDtEmissao = " & CR77Lib.oLib.CR_FormatData(Me.B_Importa.CPS_TDTEM, CR77LibLogin.HSIS.BDClasse) & ","
                    Else
                        sWhere = sWhere & " pfiTEDtEmissao = Null,"
                    End If
                    sWhere = sWhere & " pfiTEEstado = '" & fTextoSQL(Me.B_Importa.CPS_TESEM) & "',"
                    sWhere = sWhere & " pfiCMNumero = '" & fTextoSQL(Me.B_Importa.CPS_CMNUM) & "',"
                    sWhere = sWhere & " pfiCMEspecie = '" & fTextoSQL(Me.B_Importa.CPS_CMESP) & "',"
                    sWhere = sWhere & " pfiCMCategoria = '" & fTextoSQL(Me.B_Importa.CPS_CMCAT) & "',"
                    sWhere = sWhere & " pfiCMTpDispensa = '" & fTextoSQL(Me.B_Importa.CPS_CMTDI) & "',"
                    If Not IsDBNull(Me.B_Importa.CPS_CMDTE) Then
                        sWhere = sWhere & " pfiCMDtEmissao = " & CR77Lib.oLib.CR_FormatData(Me.B_Importa.CPS_CMDTE, CR77LibLogin.HSIS.BDClasse) & ","
                    Else
                        sWhere = sWhere & " pfiCMDtEmissao = Null,"
                    End If
                    sWhere = sWhere & " pfiCMEstado = '" & fTextoSQL(Me.B_Importa.CPS_CMESE) & "',"
                    sWhere = sWhere & " pfiProfissao = '" & CR77Lib.oLib.CR_fCheckTexto(Me.B_Importa.Trocastring(Me.B_Importa.CPS_PROFI)) & "',"
                    sWhere = sWhere & " pfiProfisNomeConselho = '" & CR77Lib.oLib.CR_fCheckTexto(Me.B_Importa.Trocastring(Me.B_Importa.CPS_CNPRO)) & "',"
                    sWhere = sWhere & " pfiProfisRegiaoConselho = '" & CR77Lib.oLib.CR_fCheckTexto(Me.B_Importa.Trocastring(Me.B_Importa.CPS_CNREG)) & "',"
                    sWhere = sWhere & " pfiProfisSiglaConselho = '" & fTextoSQL(Me.B_Importa.CPS_CNSIG) & "',"
                    sWhere = sWhere & " pfiNroRegProfis = '" & fTextoSQL(Me.B_Importa.CPS_CNNRE) & "',"

                    sWhere = sWhere & " pfiPISNumeroDigito = '" & fTextoSQL(Me.B_Importa.CPS_CDPIS) & "',"
                    If Not IsDBNull(Me.B_Importa.CPS_DTPIS) Then
                        sWhere = sWhere & " pfiPISDtCadastram = " & CR77Lib.oLib.CR_FormatData(Me.B_Importa.CPS_DTPIS, CR77LibLogin.HSIS.BDClasse) & ","
                    Else
                        sWhere = sWhere & " pfiPISDtCadastram = Null,"
                    End If
                    sWhere = sWhere & " pfiPISCodBanco = '" & fTextoSQL(Me.B_Importa.CPS_BCPIS) & "',"
                    sWhere = sWhere & " pfiPISDescrBanco = '" & CR77Lib.oLib.CR_fCheckTexto(Me.B_Importa.Trocastring(Me.B_Importa.CPS_PDEBC)) & "',"
                    sWhere = sWhere & " pfiCTPSNumero = '" & fTextoSQL(Me.B_Importa.CPS_NCART) & "',"
                    sWhere = sWhere & " pfiCTPSSerie = '" & fTextoSQL(Me.B_Importa.CPS_SCART) & "',"
                    If Not IsDBNull(Me.B_Importa.CPS_DCART) Then
                        sWhere = sWhere & " pfiCTPSDtEmissao = " & CR77Lib.oLib.CR_FormatData(Me.B_Importa.CPS_DCART, CR77LibLogin.HSIS.BDClasse) & ","
                    Else
                        sWhere = sWhere & " pfiCTPSDtEmissao = Null,"
                    End If
                    sWhere = sWhere & " pfiCTPSEstado = '" & fTextoSQL(Me.B_Importa.CPS_ECART) & "',"
                    sWhere = sWhere & " pfiGrauInstrucao = '" & fTextoSQL(Me.B_Importa.CodGrauInstrucao) & "',"
                    sWhere = sWhere & " pfiCNHNumero = '" & fTextoSQL(Me.B_Importa.CPS_CNHNR) & "',"
                    sWhere = sWhere & " pfiCNHCategoria = '" & fTextoSQL(Me.B_Importa.CPS_CNHCT) & "',"
                    If Not IsDBNull(Me.B_Importa.CPS_CNHVC) Then
                        sWhere = sWhere & " pfiCNHDtVencimento = " & CR77Lib.oLib.CR_FormatData(Me.B_Importa.CPS_CNHVC, CR77LibLogin.HSIS.BDClasse) & ","
                    Else
                        sWhere = sWhere & " pfiCNHDtVencimento = Null,"
                    End If
                    sWhere = sWhere & " pfiDoador = " & Val(Me.B_Importa.CPS_DOADO) & ","
                    sWhere = sWhere & " pfiEstrangCartNro = '" & fTextoSQL(Me.B_Importa.CPS_NRCES) & "',"
                    sWhere = sWhere & " pfiEstrangRENro = '" & fTextoSQL(Me.B_Importa.CPS_REENT) & "',"
                    sWhere = sWhere & " pfiNaturalizado = " & Val(Me.B_Importa.CPS_ESNAT) & ","
                    sWhere = sWhere & " pfiDecreto = '" & fTextoSQL(Me.B_Importa.CPS_ESDEC) & "',"
                    sWhere = sWhere & " pfiTpVisto = " & Val(Me.B_Importa.CPS_TPVIS) & ","
                    sWhere = sWhere & " pfiCasadoBras = " & Val(Me.B_Importa.CPS_CSBRA) & ","
                    If Not IsDBNull(Me.B_Importa.CPS_DTCHE) Then
                        sWhere = sWhere & " pfiDtChegada = " & CR77Lib.oLib.CR_FormatData(Me.B_Importa.CPS_DTCHE, CR77LibLogin.HSIS.BDClasse) & ","
                    Else
                        sWhere = sWhere & " pfiDtChegada = Null,"
                    End If

                    sWhere = sWhere & " pfiDeficFisico = " & Val(Me.B_Importa.CPS_DEFFI) & ","
                    sWhere = sWhere & " pfiTipoDeficiencia = '" & fTextoSQL(Trim(Me.B_Importa.CPS_TPDEF)) & "'"

                    sWhere = sWhere & " WHERE pfiCodPessoa = " & lContPessoa
                End If

                CR77LibLogin.HSIS.BDConexao.Execute(sWhere)

                ' PESSOA_FUNC existence check, keyed by the same person code.
                sWhere = "SELECT pfuCodPessoa FROM PESSOA_FUNC WHERE pfuCodPessoa = " & lContPessoa
                sFechaRecSet(RecSet)
                RecSet = CR77LibLogin.HSIS.BDConexao.Execute(sWhere, , 0)

                ' Contract and payment codes are copied into the Cod properties read by both
                ' branches below.
                Me.B_Importa.CodLotacao = Me.B_Importa.CPS_CCUST
                Me.B_Importa.CodBanco = Me.B_Importa.CPS_AGBPG
                Me.B_Importa.CodGPS = Me.B_Importa.CPS_CGRPS
                Me.B_Importa.CodRecebimento = Me.B_Importa.CPS_CDREC
                Me.B_Importa.CodMaoObra = Me.B_Importa.CPS_CDMDO
                Me.B_Importa.CodMotivoCont = Me.B_Importa.CPS_MTCON
                Me.B_Importa.CodTipoContrato = Me.B_Importa.CPS_TPCON
                Me.B_Importa.CodTipoSalario = Me.B_Importa.CPS_TPSAL

                If RecSet.EOF Then
                    sWhere = "INSERT INTO PESSOA_FUNC (pfuCodPessoa, pfuCodBancoPgto, pfuNroDigCCorrente,"
                    sWhere = sWhere & " pfuTipoSalario, pfuCodRecebimento, pfuCodLotacao, pfuCodMaoObra,"
                    sWhere = sWhere & " pfuDtInicioContrato, pfuTipoContrato, pfuMotivoContrato,"
                    sWhere = sWhere & " pfuDtTerminoContrato, pfuCodGRPS, pfuCategTrab, pfuClasseContrib,"
                    sWhere = sWhere & " pfuOcorrencia, pfuDtTermProrrogContr, pfuObservacao, pfuCodTime) VALUES ("
                    sWhere = sWhere & lContPessoa & ",'"
                    sWhere = sWhere & fTextoSQL(Me.B_Importa.CodBanco) & "','"
                    sWhere = sWhere & fTextoSQL(Me.B_Importa.CPS_CCBPG) & "','"
                    sWhere = sWhere & fTextoSQL(Me.B_Importa.CodTipoSalario) & "','"
                    sWhere = sWhere & fTextoSQL(Me.B_Importa.CodRecebimento) & "','"
                    sWhere = sWhere & fTextoSQL(Me.B_Importa.CodLotacao) & "','"
                    sWhere = sWhere & fTextoSQL(Me.B_Importa.CodMaoObra) & "',"
                    ' The admission date has no Null branch: it is always passed to CR_FormatData,
                    ' in the insert and in the update.
                    sWhere = sWhere & CR77Lib.oLib.CR_FormatData(Me.B_Importa.CPS_DTADM, CR77LibLogin.HSIS.BDClasse) & ",'"
                    sWhere = sWhere & fTextoSQL(Me.B_Importa.CodTipoContrato) & "','"
                    sWhere = sWhere & fTextoSQL(Me.B_Importa.CodMotivoCont) & "',"
                    If Not IsDBNull(Me.B_Importa.CPS_TERMC) Then
                        sWhere = sWhere & CR77Lib.oLib.CR_FormatData(Me.B_Importa.CPS_TERMC, CR77LibLogin.HSIS.BDClasse) & ","
                    Else
                        sWhere = sWhere & "Null,"
                    End If
                    ' GRPS code is numeric through Val, so a blank field is written as 0.
                    sWhere = sWhere & Val(Me.B_Importa.CodGPS) & ",'"
                    sWhere = sWhere & fTextoSQL(Me.B_Importa.CPS_CATTR) & "','"
                    sWhere = sWhere & fTextoSQL(Me.B_Importa.CPS_CLCON) & "','"
                    sWhere = sWhere & fTextoSQL(Me.B_Importa.CPS_OCORR) & "',"

                    ' In the insert, the prorogation end date is Null when the field is DBNull or
                    ' blank after trimming. The update below checks only for DBNull.
                    If Not IsDBNull(Me.B_Importa.CPS_DTTCT) AndAlso VB.Trim(CStr(Me.B_Importa.CPS_DTTCT)) <> "" Then
                        sWhere = sWhere & CR77Lib.oLib.CR_FormatData(Me.B_Importa.CPS_DTTCT, CR77LibLogin.HSIS.BDClasse) & ",'"
                    Else
                        sWhere = sWhere & "Null,'"
                    End If
                    ' Observations are trimmed and cut to 255 characters before CR_fCheckTexto.
                    sWhere = sWhere & CR77Lib.oLib.CR_fCheckTexto(VB.Left(VB.Trim(Me.B_Importa.CPS_OBSER), 255)) & "','"
                    ' Concatenating with "" turns Nothing into an empty string before Trim.
                    sWhere = sWhere & fTextoSQL(Trim(Me.B_Importa.CPS_CTIME & "")) & "')"
                Else
                    sWhere = "UPDATE PESSOA_FUNC SET"
                    sWhere = sWhere & " pfuCodBancoPgto = '" & fTextoSQL(Me.B_Importa.CodBanco) & "',"
                    sWhere = sWhere & " pfuNroDigCCorrente = '" & fTextoSQL(Me.B_Importa.CPS_CCBPG) & "',"
                    sWhere = sWhere & " pfuTipoSalario = '" & fTextoSQL(Me.B_Importa.CodTipoSalario) & "',"
                    sWhere = sWhere & " pfuCodRecebimento = '" & fTextoSQL(Me.B_Importa.CodRecebimento) & "',"
                    sWhere = sWhere & " pfuCodLotacao = '" & fTextoSQL(Me.B_Importa.CodLotacao) & "',"
                    sWhere = sWhere & " pfuCodMaoObra = '" & fTextoSQL(Me.B_Importa.CodMaoObra) & "',"
                    sWhere = sWhere & " pfuDtInicioContrato = " & CR77Lib.oLib.CR_FormatData(Me.B_Importa.CPS_DTADM, CR77LibLogin.HSIS.BDClasse) & ","
                    sWhere = sWhere & " pfuTipoContrato = '" & fTextoSQL(Me.B_Importa.CodTipoContrato) & "',"
                    sWhere = sWhere & " pfuMotivoContrato = '" & fTextoSQL(Me.B_Importa.CodMotivoCont) & "',"
                    If Not IsDBNull(Me.B_Importa.CPS_TERMC) Then
                        sWhere = sWhere & " pfuDtTerminoContrato = " & CR77Lib.oLib.CR_FormatData(Me.B_Importa.CPS_TERMC, CR77LibLogin.HSIS.BDClasse) & ","
                    Else
                        sWhere = sWhere & " pfuDtTerminoContrato = Null,"
                    End If
                    sWhere = sWhere & " pfuCodGRPS = " & Val(Me.B_Importa.CodGPS) & ","
                    sWhere = sWhere & " pfuCategTrab = '" & fTextoSQL(Me.B_Importa.CPS_CATTR) & "',"
                    sWhere = sWhere & " pfuClasseContrib = '" & fTextoSQL(Me.B_Importa.CPS_CLCON) & "',"
                    sWhere = sWhere & " pfuOcorrencia = '" & fTextoSQL(Me.B_Importa.CPS_OCORR) & "',"
                    If Not IsDBNull(Me.B_Importa.CPS_DTTCT) Then
                        ' No trailing comma here; the next fragment starts with its own comma, so
                        ' both branches of this If leave valid SQL.
                        sWhere = sWhere & " pfuDtTermProrrogContr = " & CR77Lib.oLib.CR_FormatData(Me.B_Importa.CPS_DTTCT, CR77LibLogin.HSIS.BDClasse)
                    Else
                        sWhere = sWhere & " pfuDtTermProrrogContr = Null "
                    End If
                    sWhere = sWhere & " , pfuObservacao = '" & CR77Lib.oLib.CR_fCheckTexto(VB.Left(VB.Trim(Me.B_Importa.CPS_OBSER), 255)) & "', "
                    sWhere = sWhere & " pfuCodTime = '" & fTextoSQL(Trim(Me.B_Importa.CPS_CTIME & "")) & "' "

                    sWhere = sWhere & " WHERE pfuCodPessoa = " & lContPessoa
                End If

                CR77LibLogin.HSIS.BDConexao.Execute(sWhere)

                ' PESSOA_PESS is the last table written for a line, keyed by the same person code.
                sWhere = "SELECT pesCodPessoa FROM PESSOA_PESS WHERE pesCodPessoa = " & lContPessoa
                sFechaRecSet(RecSet)
                RecSet = CR77LibLogin.HSIS.BDConexao.Execute(sWhere, , 0)

                If RecSet.EOF Then
                    sWhere = "INSERT INTO PESSOA_PESS (pesCodPessoa, pesNroFilial, pesNomeExtenso,"
                    sWhere = sWhere & " pesNomeReduzido, pesEndRua, pesEndNumero, pesEndComplem, pesEndBairro,"
                    sWhere = sWhere & " pesEndCidade, pesEndEstado, pesEndCEP, pesTelefone, pesFax,"
                    sWhere = sWhere & " pesCandidato, pesTipoPessoa, pesMatrExterna, pesTelComercial,"
                    sWhere = sWhere & " pesTelCelular, pesEmail) VALUES ("
                    sWhere = sWhere & lContPessoa & ","
                    ' pesNroFilial receives the real filial number, not the key form forced to 0
                    ' in MATRICULA_EXTERNA.
                    sWhere = sWhere & Val(Me.B_Importa.CPS_FICGC) & ",'"
                    sWhere = sWhere & CR77Lib.oLib.CR_fCheckTexto(Me.B_Importa.Trocastring(Me.B_Importa.CPS_NOMEF)) & "','"
                    ' Reduced name and street are cut to 70 characters after CR_fCheckTexto has
                    ' processed them.
                    sWhere = sWhere & VB.Left(CR77Lib.oLib.CR_fCheckTexto(Me.B_Importa.Trocastring(Me.B_Importa.CPS_NMRED)), 70) & "','"
                    sWhere = sWhere & VB.Left(CR77Lib.oLib.CR_fCheckTexto(Me.B_Importa.Trocastring(Me.B_Importa.CPS_ENRUA)), 70) & "','"
                    sWhere = sWhere & fTextoSQL(Me.B_Importa.CPS_ENNUM) & "','"
                    sWhere = sWhere & CR77Lib.oLib.CR_fCheckTexto(Me.B_Importa.Trocastring(Me.B_Importa.CPS_ENCOM)) & "','"
                    sWhere = sWhere & CR77Lib.oLib.CR_fCheckTexto(Me.B_Importa.Trocastring(Me.B_Importa.CPS_ENBAI)) & "','"
                    sWhere = sWhere & CR77Lib.oLib.CR_fCheckTexto(Me.B_Importa.Trocastring(Me.B_Importa.CPS_ENCID)) & "','"
                    sWhere = sWhere & fTextoSQL(Me.B_Importa.CPS_ENEST) & "','"
                    sWhere = sWhere & fTextoSQL(Me.B_Importa.CPS_ENCEP) & "','"
                    sWhere = sWhere & fTextoSQL(Me.B_Importa.CPS_FONER) & "','"
                    sWhere = sWhere & fTextoSQL(Me.B_Importa.CPS_NRFAX) & "',"
                    ' pesCandidato is written as 0, the same value used for mteCandidato in this
                    ' person's external registration rows.
                    sWhere = sWhere & "0" & ",'"
                    ' Person type is upper-cased before storing, and the raw value also fed
                    ' fBuscaCodAgrupMatr above.
                    sWhere = sWhere & fTextoSQL(UCase(Me.B_Importa.CPS_TPPES)) & "',"
                    sWhere = sWhere & Val(Me.B_Importa.CPS_MATRI) & ",'"
                    sWhere = sWhere & fTextoSQL(Me.B_Importa.CPS_FONEC) & "','"
                    sWhere = sWhere & fTextoSQL(Me.B_Importa.CPS_CELUL) & "','"
                    ' E-mail passes through CR_fCheckTexto without Trocastring, unlike the name
                    ' and address fields.
                    sWhere = sWhere & CR77Lib.oLib.CR_fCheckTexto(Me.B_Importa.CPS_EMAIL) & "')"
                Else
                    sWhere = "UPDATE PESSOA_PESS SET pesNroFilial = " & Val(Me.B_Importa.CPS_FICGC) & ","
                    sWhere = sWhere & " pesNomeExtenso = '" & CR77Lib.oLib.CR_fCheckTexto(Me.B_Importa.Trocastring(Me.B_Importa.CPS_NOMEF)) & "',"
                    sWhere = sWhere & " pesNomeReduzido = '" & VB.Left(CR77Lib.oLib.CR_fCheckTexto(Me.B_Importa.Trocastring(Me.B_Importa.CPS_NMRED)), 70) & "',"
                    sWhere = sWhere & " pesEndRua = '" & VB.Left(CR77Lib.oLib.CR_fCheckTexto(Me.B_Importa.Trocastring(Me.B_Importa.CPS_ENRUA)), 70) & "',"
                    sWhere = sWhere & " pesEndNumero = '" & fTextoSQL(Me.B_Importa.CPS_ENNUM) & "',"
                    sWhere = sWhere & " pesEndComplem = '" & CR77Lib.oLib.CR_fCheckTexto(Me.B_Importa.Trocastring(Me.B_Importa.CPS_ENCOM)) & "',"
                    sWhere = sWhere & " pesEndBairro = '" & CR77Lib.oLib.CR_fCheckTexto(Me.B_Importa.Trocastring(Me.B_Importa.CPS_ENBAI)) & "',"
                    sWhere = sWhere & " pesEndCidade = '" & CR77Lib.oLib.CR_fCheckTexto(Me.B_Importa.Trocastring(Me.B_Importa.CPS_ENCID)) & "',"
                    sWhere = sWhere & " pesEndEstado = '" & fTextoSQL(Me.B_Importa.CPS_ENEST) & "',"
                    sWhere = sWhere & " pesEndCEP = '" & fTextoSQL(Me.B_Importa.CPS_ENCEP) & "',"
                    sWhere = sWhere & " pesTelefone = '" & fTextoSQL(Me.B_Importa.CPS_FONER) & "',"
                    sWhere = sWhere & " pesFax = '" & fTextoSQL(Me.B_Importa.CPS_NRFAX) & "',"
                    sWhere = sWhere & " pesCandidato = 0,"
                    sWhere = sWhere & " pesTipoPessoa = '" & fTextoSQL(UCase(Me.B_Importa.CPS_TPPES)) & "',"
                    sWhere = sWhere & " pesMatrExterna = " & Val(Me.B_Importa.CPS_MATRI) & ","
                    sWhere = sWhere & " pesTelComercial = '" & fTextoSQL(Me.B_Importa.CPS_FONEC) & "',"
                    sWhere = sWhere & " pesTelCelular = '" & fTextoSQL(Me.B_Importa.CPS_CELUL) & "',"
                    sWhere = sWhere & " pesEmail = '" & CR77Lib.oLib.CR_fCheckTexto(Me.B_Importa.CPS_EMAIL) & "'"
                    sWhere = sWhere & " WHERE pesCodPessoa = " & lContPessoa
                End If

                ' Last write for the line. Control then returns to the top of the loop to read the
                ' next line.
                CR77LibLogin.HSIS.BDConexao.Execute(sWhere)

            Loop
        End If

' Reached after the last line, after a MoveDados failure, and from the error handler. The second
' pass leaves the file open, so it is closed here.
TrataFim:
        If Not RecSet Is Nothing Then
            RecSet.Close()
        End If
        RecSet = Nothing
        If Not RecTemp Is Nothing Then
            RecTemp.Close()
        End If
        RecTemp = Nothing
        ' A nonzero hArquivo is treated as True, meaning a file number was obtained and the file
        ' is closed here.
        If hArquivo Then
            VBLibrary.VB6FileMethods.FileClose6(hArquivo)
        End If
        Exit Sub

TrataErro:
        Dim TrataErro As Short
        ' CR_TrataErros receives the error number, its message and the routine name, and returns a
        ' code that chooses how execution continues.
        TrataErro = CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Sub: sCadastroPessoal")

        ' Code 5 skips the failing statement and carries on. For example, a failed INSERT leaves
        ' that table unwritten for the line, while the following statements and tables are still
        ' processed.
        If TrataErro = 5 Then Resume Next
        ' sWhere still holds the last SQL text built, which is the statement being prepared or
        ' executed when the error occurred, so it is shown to the user.
        VBLibrary.VB6Methods.MsgBox6(sWhere, MsgBoxStyle.OkOnly, Nothing)
        ' The mouse pointer is restored before control moves to the cleanup.
        VisualBasic6_Support.Screen6.MousePointer = VBRUN.MousePointerConstants.vbDefault
        ' Every return other than 5 goes through TrataFim.
        Resume TrataFim

    End Sub

    ''' <summary>
    ''' Concatenating with "" turns Nothing into an empty string. Every single quote is then doubled
    ''' so the value can sit between quotes in SQL: "D'Avila" becomes "D''Avila".
    ''' </summary>
    Private Function fTextoSQL(ByVal vValor As Object) As String
        Return CStr("" & vValor).Replace("'", "''")
    End Function

    ''' <summary>
    ''' Accepts Nothing and closes only a recordset that is not already closed. Because the argument
    ''' is ByRef, the caller's variable is set to Nothing, so the next Execute result replaces a
    ''' released reference.
    ''' </summary>
    Private Sub sFechaRecSet(ByRef rs As Recordset)
        If Not rs Is Nothing AndAlso rs.State <> ObjectStateEnum.adStateClosed Then rs.Close()
        rs = Nothing
    End Sub

End Class
