' Imports one of three semicolon-separated text files into the baixada records, choosing the
' routine by the name of the file picked in the dialog. The browse button stores the chosen folder
' in TxtDir. The import button checks that this folder plus the dialog's FileTitle exists, then
' calls sCadInicial, sProgViagens or sHistBaixada. Each routine reads its file twice: first to
' count lines for the progress bar, then to validate dates, resolve the person through
' fBuscaCodAgrupMatr and then fBuscaCodPessoa, and save each line in insert or edit mode.
' Form_Load must bind the three A_ADM objects to the login connection before any import runs.
Imports VBLibrary.VB6Methods

Friend Class f77BaixadaImporta
    Inherits VBLibrary.VB6Form
    Private oCmDialog As New VBLibrary.VB6CommonDialog
    ''' <summary>
    ''' Person code resolved for the line being imported. It comes from fBuscaCodPessoa and is
    ''' copied to the record's CodPessoa; a value of 0 stops the import at that line.
    ''' </summary>
    Private lCodPessoa As Integer
    ''' <summary>
    ''' Mode handed to Salva for the current line: 0 when BuscaChave finds the key already stored, 1
    ''' when it does not.
    ''' </summary>
    Private iModoEdicao As Short
    ''' <summary>
    ''' Grouping code looked up from the line's person type and passed on to fBuscaCodPessoa. It is
    ''' reassigned on every line, so it never carries over between lines.
    ''' </summary>
    Private sCodAgrup As String = ""

    ''' <summary>
    ''' Opens the file dialog and keeps only the folder part of the chosen path in TxtDir. The file
    ''' name itself stays in CR77LibConfig.oCmdDialog.FileTitle, which cmdImporta reads later, so
    ''' folder and title always come from the same browse.
    ''' </summary>
    Private Sub cmdBusca_Click() Handles cmdBusca.Click
        On Error GoTo Trata_Erro
        Dim Resp As Short

        '**********************************
        ' Abertura de Janela CommonDialog
        '**********************************
        With CR77LibConfig.oCmdDialog
            ' With CancelError on, closing the dialog without choosing a file raises error 32755,
            ' which the handler below turns into a silent exit.
            .CancelError = True
            .DialogTitle = "Selecione o arquivo de origem"
            ' The same *.TXT text serves as both the description and the pattern, so only .TXT
            ' files are listed.
            .Filter = "*.TXT | *.TXT"
            .InitDir = CR77LibLogin.HSIS.DiretorioTemp
            ' Setting Action to 1 shows the Open dialog. It returns only after the user picks a
            ' file or cancels, so a cancel never reaches the TxtDir assignment and leaves TxtDir
            ' unchanged.
            .Action = 1
            ' Cuts FileName just before the position where FileTitle begins, which gives the
            ' folder with its trailing separator. For C:\TEMP\CAD_INICIAL.TXT, InStr returns 9 and
            ' Mid takes 8 characters, giving C:\TEMP\ in upper case.
            TxtDir.Text = UCase(Mid(.FileName, 1, InStr(.FileName, .FileTitle) - 1))
        End With

Trata_Erro_Exit:
        Exit Sub

Trata_Erro:
        ' 32755 is the dialog's cancel error, so the sub leaves without any message.
        If Err.Number = 32755 Then
            Resume Trata_Erro_Exit
        Else
            Resp = CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Sub: CmdBusca_Click")
            ' Ignore resumes at the statement after the failing one. Any other answer leaves the
            ' sub.
            If Resp = vbIgnore Then
                Resume Next
            Else
                Resume Trata_Erro_Exit
            End If
        End If
    End Sub

    ''' <summary>
    ''' Checks that a folder was chosen and that the file still exists there, then dispatches on the
    ''' file title. The title is compared in upper case, so the casing of the file on disk does not
    ''' matter.
    ''' </summary>
    Private Sub cmdImporta_Click() Handles cmdImporta.Click
        On Error GoTo Trata_Erro
        Dim Resp As Short


        If Trim(TxtDir.Text) = "" Then
            MsgBox6("Selecione o arquivo de origem !", MsgBoxStyle.Critical, "Crítica")
            cmdBusca.SetFocus()
        Else
            ' The hourglass is reset at Trata_Erro_Exit, which both the normal path and the error
            ' path reach.
            VisualBasic6_Support.Screen6.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
            ' Dir6 returns an empty string when nothing matches the folder plus title. This
            ' catches a file that was moved or deleted after browsing.
            If Dir6(TxtDir.Text & CR77LibConfig.oCmdDialog.FileTitle, FileAttribute.Normal) = "" Then
                MsgBox6("Arquivo " & CR77LibConfig.oCmdDialog.FileTitle & " não encontrado", MsgBoxStyle.Information, "AVISO")
            Else
                ' Only these three titles are accepted. Each routine opens its own fixed file name
                ' inside TxtDir rather than reading FileTitle again.
                Select Case UCase(CR77LibConfig.oCmdDialog.FileTitle)
                    Case "CAD_INICIAL.TXT"
                        sCadInicial() 'Importa ou Modifica
                    Case "PROG_VIAGENS.TXT"
                        sProgViagens() 'Importa ou Modifica
                    Case "BXD_HIST_BAIXADA.TXT"
                        sHistBaixada() 'Importa ou Modifica
                    Case Else
                        MsgBox6("Arquivo Inválido para esta operação!", MsgBoxStyle.Critical, "Crítica")
                End Select
            End If
        End If

Trata_Erro_Exit:
        VisualBasic6_Support.Screen6.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Exit Sub

Trata_Erro:
        Resp = CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Sub: cmdImporta_Click")
        If Resp = vbIgnore Then
            Resume Next
        Else
            Resume Trata_Erro_Exit
        End If
    End Sub

    ''' <summary>
    ''' Only the SAI key does anything, and it unloads the form. Any other key falls through to the
    ''' exit label, which just restores the pointer.
    ''' </summary>
    Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado
        On Error GoTo Trata_Erro

        Select Case Button.Key
            Case "SAI" : Unload6(Me) : Exit Sub
        End Select

Trata_Erro_Exit:
        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Exit Sub

Trata_Erro:
        Dim Resp As Short
        ' Errors here are only displayed and are never offered for ignore, so the sub always
        ' leaves afterwards.
        Resp = CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, MsgBoxStyle.Critical, "Operação", 0)
        Resume Trata_Erro_Exit
    End Sub


    ''' <summary>
    ''' Places the form, sets its help context, icon and toolbar, and binds oBaixada, oBaixadaDet
    ''' and oBaixadaHist to the login's connection and database class. The import routines call
    ''' BuscaChave and Salva on these same objects.
    ''' </summary>
    Private Sub Form_Load() Handles MyBase.Load
        CR77Lib.setaHelpContextID(Me)
        Top = 50
        Left = 50
        Icon = CR77LibView.FMDI.Icon
        CRTBAR1.CR_SetBarra("0")
        With A_ADM.oBaixada
            CR77LibLogin.SetaConexao(.BDConexao)
            .BDClasse = CR77LibLogin.HSIS.BDClasse
        End With

        With A_ADM.oBaixadaDet
            CR77LibLogin.SetaConexao(.BDConexao)
            .BDClasse = CR77LibLogin.HSIS.BDClasse
        End With

        With A_ADM.oBaixadaHist
            CR77LibLogin.SetaConexao(.BDConexao)
            .BDClasse = CR77LibLogin.HSIS.BDClasse
        End With

    End Sub

    ''' <summary>
    ''' Looks up the registration grouping code for a person type in TIPO_PESSOA, matching the type
    ''' in upper case. When no row matches, it warns and returns "01". When an error is not ignored,
    ''' it returns an empty string instead.
    ''' </summary>
    Public Function fBuscaCodAgrupMatr(ByVal TpPessoa As String) As String

        On Error GoTo Trata_Erro

        Dim sSQL As String
        Dim rRecordTpPessoa As ADODB.Recordset
        Dim oCmd As ADODB.Command
        Dim Resp As Short

        '**********************************
        ' Leitura da tabela TipoPessoa
        '**********************************
        sSQL = "SELECT tppCodAgrupMatr"
        sSQL = sSQL & " FROM "
        sSQL = sSQL & "TIPO_PESSOA"
        sSQL = sSQL & " WHERE "
        sSQL = sSQL & "tppCodTipoPessoa = ?"
        oCmd = New ADODB.Command
        oCmd.ActiveConnection = CR77LibLogin.HSIS.BDConexao
        oCmd.CommandType = ADODB.CommandTypeEnum.adCmdText
        oCmd.CommandText = sSQL
        ' The declared size is kept at least 1, so an empty type still creates a varchar parameter
        ' with a positive size.
        oCmd.Parameters.Append(oCmd.CreateParameter("pTpPessoa", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(TpPessoa)), UCase(TpPessoa)))
        rRecordTpPessoa = oCmd.Execute()

        With rRecordTpPessoa
            If .EOF Then
                MsgBox6("Não existe este tipo de pessoa cadastrado. Assumindo 'MM'.", MsgBoxStyle.Critical, UCase(TpPessoa))
                fBuscaCodAgrupMatr = "01"
            Else
                fBuscaCodAgrupMatr = .Fields("tppCodAgrupMatr").Value
            End If
        End With

Trata_Erro_Exit:
        ' The recordset is still Nothing if the error happened before Execute, so Close is
        ' guarded. This block also runs on the normal path.
        If Not rRecordTpPessoa Is Nothing Then
            rRecordTpPessoa.Close()
        End If
        rRecordTpPessoa = Nothing
        Exit Function

Trata_Erro:
        Resp = CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Func: fBuscaCodAgrupMatr")
        If Resp = vbIgnore Then
            Resume Next
        Else
            fBuscaCodAgrupMatr = ""
            Resume Trata_Erro_Exit
        End If
    End Function


    ''' <summary>
    ''' Finds the person code in MATRICULA_EXTERNA from company, branch, grouping code and external
    ''' registration number, keeping only rows with mteCandidato 0. It returns the first row's code,
    ''' and 0 when nothing matches or an error is not ignored.
    ''' </summary>
    Public Function fBuscaCodPessoa(ByVal pCodEmpresa As String, ByVal PNroFilial As Short, ByVal pCodAgrup As String, ByVal pMatricula As Integer) As Integer
        On Error GoTo Trata_Erro

        Dim sSQL As String
        Dim rRecordPessoa As ADODB.Recordset
        Dim oCmd As ADODB.Command
        Dim Resp As Short


        '**********************************
        ' Leitura da tabela Pessoa
        '**********************************
        sSQL = "SELECT mteCodPessoa"
        sSQL = sSQL & " FROM "
        sSQL = sSQL & "MATRICULA_EXTERNA"

        sSQL = sSQL & " WHERE "
        sSQL = sSQL & "mteCodEmpresa = ?"

        sSQL = sSQL & " AND "
        ' When CR77Lib.P_InsNumMatr is 1, the branch number is replaced by 0. With branch 3, the
        ' filter reads mteNroFilialChave = 0 in that case and mteNroFilialChave = 3 otherwise.
        sSQL = sSQL & "mteNroFilialChave = " & CStr(If(CR77Lib.P_InsNumMatr <> 1, PNroFilial, 0))

        sSQL = sSQL & " AND "
        sSQL = sSQL & "mteCodAgrupMatr = ?"

        sSQL = sSQL & " AND "
        sSQL = sSQL & "mteCandidato = 0"

        sSQL = sSQL & " AND "
        ' The registration number is written into the SQL text as a number, so only the company
        ' and grouping code need bound parameters.
        sSQL = sSQL & "mteNroMatrExterno = " & Val(pMatricula)
        oCmd = New ADODB.Command
        oCmd.ActiveConnection = CR77LibLogin.HSIS.BDConexao
        oCmd.CommandType = ADODB.CommandTypeEnum.adCmdText
        oCmd.CommandText = sSQL
        ' ADO binds question marks by position. The company parameter must therefore be appended
        ' before the grouping parameter, matching their order in the SQL.
        oCmd.Parameters.Append(oCmd.CreateParameter("pCodEmpresa", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(pCodEmpresa)), pCodEmpresa))
        oCmd.Parameters.Append(oCmd.CreateParameter("pCodAgrup", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(pCodAgrup)), pCodAgrup))
        rRecordPessoa = oCmd.Execute()

        With rRecordPessoa
            If .EOF Then
                ' 0 means no matching registration. Callers stop the import when they get this
                ' value.
                fBuscaCodPessoa = 0
            Else
                fBuscaCodPessoa = .Fields("mteCodPessoa").Value
            End If
        End With

Trata_Erro_Exit:
        ' The guard on Close covers an error raised before Execute, when the recordset is still
        ' Nothing.
        If Not rRecordPessoa Is Nothing Then
            rRecordPessoa.Close()
        End If
        rRecordPessoa = Nothing
        Exit Function

Trata_Erro:
        Resp = CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Func: fBuscaCodPessoa")
        If Resp = vbIgnore Then
            Resume Next
        Else
            fBuscaCodPessoa = 0
            Resume Trata_Erro_Exit
        End If
    End Function

    ''' <summary>
    ''' Imports CAD_INICIAL.txt into oBaixada, one record per line. An invalid date, an unknown
    ''' registration or an error that is not ignored stops the whole run at that line. Lines before
    ''' it have already gone through Salva, and the success message and audit entry are skipped.
    ''' </summary>
    Private Sub sCadInicial()

        On Error GoTo Trata_Erro

        Dim Resp As Short
        Dim lNroArq As Short

        Dim sReg As String
        Dim sVetImp() As String
        Dim iCont As Integer
        Dim iNlinhas As Integer
        Dim lPercProg As Single

        iCont = 0
        ' The first pass only counts lines so the progress bar knows the total. The file is then
        ' closed and reopened so the second pass reads from the top again.
        lNroArq = VBLibrary.VB6FileMethods.FreeFile6(0)
        VBLibrary.VB6FileMethods.FileOpen6(lNroArq, TxtDir.Text & "CAD_INICIAL.txt", OpenMode.Input, OpenAccess.Default, OpenShare.Default, -1)
        sReg = ""
        While Not VBLibrary.VB6FileMethods.EOF6(lNroArq)
            iCont += 1
            sReg = VBLibrary.VB6FileMethods.FileLineInput6(lNroArq)
        End While

        VBLibrary.VB6FileMethods.FileClose6(lNroArq)
        lNroArq = VBLibrary.VB6FileMethods.FreeFile6(0)
        VBLibrary.VB6FileMethods.FileOpen6(lNroArq, TxtDir.Text & "CAD_INICIAL.txt", OpenMode.Input, OpenAccess.Default, OpenShare.Default, -1)

        iNlinhas = iCont
        lPercProg = 100 / (iNlinhas)

        With CR77Lib.oProgresso
            .CR_iAtivaGlobal = False
            .CR_iPermiteInterromper = False
            .CR_iTituloJanela = "Importador de Cad_Inicial"
            .CR_iTituloProcesso = "Importando..."
        End With

        iCont = 0

        Do While Not VBLibrary.VB6FileMethods.EOF6(lNroArq)
            iCont += 1
            sReg = VBLibrary.VB6FileMethods.FileLineInput6(lNroArq)
            ' Split6 replaces this array, so the number of fields comes from the line itself. The
            ' list below gives each field's position.
            ReDim sVetImp(11)

            '0-Cod Empresa
            '1-Nro Filial
            '2-Tipo Pessoa
            '3-Matricula
            '4-Tp Benefício
            '5-Dt Inic Benef
            '6-Dt Inic Direito
            '7-Valor
            '8-Intervalo
            '9-Baixadas
            '10-Observação

            sVetImp = Split6(sReg, ";", -1, CompareMethod.Binary)

            '******************************************************************************************
            ' Critica para verificar se 'Data' do campo(5) dados de importação é 'MM/DD/AAAA' ou 'VAZIO'
            '******************************************************************************************
            If Trim(sVetImp(5)) <> "" And Not CR77Lib.oLib.CR_fIsDate(sVetImp(5)) Then
                ' A bad date ends the whole import here, not just this line.
                Resp = CR77Lib.oErr.CR_Msg(22, MsgBoxStyle.Critical, "Crítica - Início Benefício")
                GoTo Trata_Erro_Exit
            End If

            '******************************************************************************************
            ' Critica para verificar se 'Data' do campo(6) dados de importação é 'MM/DD/AAAA' ou 'VAZIO'
            '******************************************************************************************
            If Trim(sVetImp(6)) <> "" And Not CR77Lib.oLib.CR_fIsDate(sVetImp(6)) Then
                Resp = CR77Lib.oErr.CR_Msg(22, MsgBoxStyle.Critical, "Crítica - Início Direito")
                GoTo Trata_Erro_Exit
            End If

            ' The line's values are set on the object before the person lookup. A line whose
            ' registration is not found leaves them set but never saved.
            With A_ADM.oBaixada

                .TpBenef = sVetImp(4) 'Tipo do benefício
                .DtInicBenef = sVetImp(5) 'Data do Início do benefício
                .DtInicDireito = sVetImp(6) 'Data do início do direito
                .Valor = sVetImp(7) 'Valor a ser pago ref. ao bxd.
                .Intervalo = sVetImp(8) 'Intervalo que os benefícios podem ser baixados
                .Baixadas = sVetImp(9) 'Benefícios já baixados
                ' The observation is spread over four 250-character fields, so text past 1000
                ' characters is dropped. A 600-character note fills 250, 250 and 100 characters
                ' and leaves the fourth field empty.
                .Observacao1 = Microsoft.VisualBasic.Left(sVetImp(10), 250)
                .Observacao2 = Mid(sVetImp(10), 251, 250)
                .Observacao3 = Mid(sVetImp(10), 501, 250)
                .Observacao4 = Mid(sVetImp(10), 751, 250)

                ' The grouping code must be found first because fBuscaCodPessoa filters on it. An
                ' unknown person type falls back to the "01" returned by fBuscaCodAgrupMatr.
                sCodAgrup = fBuscaCodAgrupMatr(sVetImp(2))
                lCodPessoa = fBuscaCodPessoa(sVetImp(0), Val(sVetImp(1)), sCodAgrup, Val(sVetImp(3)))
                ' When no registration matches, fBuscaCodPessoa gives 0, and the import stops at
                ' this row.
                If lCodPessoa = 0 Then
                    MsgBox6("Matrícula não encontrada na linha " & iCont, MsgBoxStyle.Critical, "Importador de Cad_Inicial")
                    GoTo Trata_Erro_Exit
                End If
                ' CodPessoa and all of the line's fields are set before BuscaChave is called, so
                ' the existing-key check below is made with this line's values.
                .CodPessoa = lCodPessoa

                'Se já houver chave, modo de edição é '0', senão '1'
                If A_ADM.oBaixada.BuscaChave() Then
                    iModoEdicao = 0
                Else
                    iModoEdicao = 1
                End If
                .Salva(iModoEdicao)
            End With

            ' Shows progress as current line over total and moves the bar to the line number times
            ' the percent per line.
            CR77Lib.oProgresso.CR_iTituloProcesso = "Importando Dados -> " & iCont & "/" & iNlinhas
            CR77Lib.oProgresso.CR_SetProgresso("", (iCont * lPercProg))
        Loop
        CR77Lib.oProgresso.CR_Termina()

        MsgBox6("Processo de importação concluído com sucesso !", MsgBoxStyle.Exclamation, "Importação")
        ' Written only after every line has been saved. A stop at any line skips it.
        CR77Lib.oAudit.CR_Registra("Importação Baixada: CAD_INICIAL.txt")

Trata_Erro_Exit:
        ' Closes the file only when a file number was obtained. This block runs on success as well
        ' as on every stop.
        If lNroArq Then VBLibrary.VB6FileMethods.FileClose6(lNroArq)
        CR77Lib.oProgresso.CR_Termina()
        Exit Sub

Trata_Erro:
        ' Error 5 is reported as incomplete data along with the current line number, and the
        ' import stops.
        If Err.Number = 5 Then
            MsgBox6("Dados para importação incompletos na linha " & iCont & vbCrLf & vbCrLf & Err.Number & " - " & ErrorToString(), MsgBoxStyle.Critical, "Importador de Cad_Inicial")
            Resume Trata_Erro_Exit
        Else
            Resp = CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Sub: sCadInicial")
            ' Ignore resumes at the statement after the failing one, so the current line carries
            ' on with whatever values were already set.
            If Resp = vbIgnore Then
                Resume Next
            Else
                Resume Trata_Erro_Exit
            End If
        End If
    End Sub

    ''' <summary>
    ''' Imports BXD_HIST_BAIXADA.txt into oBaixadaHist, using the same count-then-read passes,
    ''' per-line lookup and save as sCadInicial. Here the start-of-right date in field 6 is
    ''' mandatory, while the dates in fields 7 to 11 may be empty.
    ''' </summary>
    Private Sub sHistBaixada()

        On Error GoTo Trata_Erro

        Dim Resp As Short
        Dim lNroArq As Short

        Dim sReg As String
        Dim sVetImp() As String
        Dim iCont As Integer
        Dim iNlinhas As Integer
        Dim lPercProg As Single

        iCont = 0
        lNroArq = VBLibrary.VB6FileMethods.FreeFile6(0)
        VBLibrary.VB6FileMethods.FileOpen6(lNroArq, TxtDir.Text & "BXD_HIST_BAIXADA.txt", OpenMode.Input, OpenAccess.Default, OpenShare.Default, -1)
        sReg = ""
        While Not VBLibrary.VB6FileMethods.EOF6(lNroArq)
            iCont += 1
            sReg = VBLibrary.VB6FileMethods.FileLineInput6(lNroArq)
        End While

        VBLibrary.VB6FileMethods.FileClose6(lNroArq)
        lNroArq = VBLibrary.VB6FileMethods.FreeFile6(0)
        VBLibrary.VB6FileMethods.FileOpen6(lNroArq, TxtDir.Text & "BXD_HIST_BAIXADA.txt", OpenMode.Input, OpenAccess.Default, OpenShare.Default, -1)

        iNlinhas = iCont
        lPercProg = 100 / (iNlinhas)

        With CR77Lib.oProgresso
            .CR_iAtivaGlobal = False
            .CR_iPermiteInterromper = False
            .CR_iTituloJanela = "Importação de Históricos"
            .CR_iTituloProcesso = "Importando..."
        End With

        iCont = 0

        Do While Not VBLibrary.VB6FileMethods.EOF6(lNroArq)
            iCont += 1
            sReg = VBLibrary.VB6FileMethods.FileLineInput6(lNroArq)
            ReDim sVetImp(15)

            '0-Cod Empresa
            '1-Nro Filial
            '2-Tipo Pessoa
            '3-Matricula
            '4-Status
            '5-Tp Benefício
            '6-Dt Inic Direito
            '7-Dt Cadastro
            '8-Dt Viagem
            '9-Dt Retorno
            '10-Dt Compensação
            '11-Dt Termino Folga
            '12-Valor
            '13-Dias Uteis
            '14-Baixadas
            '15-Observação

            sVetImp = Split6(sReg, ";", -1, CompareMethod.Binary)

            '*******************************************************************************
            ' Critica para verificar se 'Data' do campo(6) dados de importação é 'MM/DD/AAAA'
            '*******************************************************************************
            If Not CR77Lib.oLib.CR_fIsDate(sVetImp(6)) Then
                ' Unlike the later dates, field 6 has no empty test, so it must pass CR_fIsDate
                ' for the import to continue.
                Resp = CR77Lib.oErr.CR_Msg(22, MsgBoxStyle.Critical, "Crítica - Início Direito - Campo Obrigatório")
                GoTo Trata_Erro_Exit
            End If

            '*******************************************************************************
            ' Critica para verificar se 'Data' do campo(7) dados de importação é 'MM/DD/AAAA' ou 'VAZIO'
            '*******************************************************************************
            If Trim(sVetImp(7)) <> "" And Not CR77Lib.oLib.CR_fIsDate(sVetImp(7)) Then
                Resp = CR77Lib.oErr.CR_Msg(22, MsgBoxStyle.Critical, "Crítica - Data Cadastro")
                GoTo Trata_Erro_Exit
            End If

            '*******************************************************************************
            ' Critica para verificar se 'Data' do campo(8) dados de importação é 'MM/DD/AAAA' ou 'VAZIO'
            '*******************************************************************************
            If Trim(sVetImp(8)) <> "" And Not CR77Lib.oLib.CR_fIsDate(sVetImp(8)) Then
                Resp = CR77Lib.oErr.CR_Msg(22, MsgBoxStyle.Critical, "Crítica - Data Viagem")
                GoTo Trata_Erro_Exit
            End If

            '*******************************************************************************
            ' Critica para verificar se 'Data' do campo(9) dados de importação é 'MM/DD/AAAA' ou 'VAZIO'
            '*******************************************************************************
            If Trim(sVetImp(9)) <> "" And Not CR77Lib.oLib.CR_fIsDate(sVetImp(9)) Then
                Resp = CR77Lib.oErr.CR_Msg(22, MsgBoxStyle.Critical, "Crítica - Data Retorno")
                GoTo Trata_Erro_Exit
            End If

            '*******************************************************************************
            ' Critica para verificar se 'Data' do campo(10) dados de importação é 'MM/DD/AAAA' ou 'VAZIO'
            '*******************************************************************************
            If Trim(sVetImp(10)) <> "" And Not CR77Lib.oLib.CR_fIsDate(sVetImp(10)) Then
                Resp = CR77Lib.oErr.CR_Msg(22, MsgBoxStyle.Critical, "Crítica - Data Compensação")
                GoTo Trata_Erro_Exit
            End If

            '*******************************************************************************
            ' Critica para verificar se 'Data' do campo(11) dados de importação é 'MM/DD/AAAA' ou 'VAZIO'
            '*******************************************************************************
            If Trim(sVetImp(11)) <> "" And Not CR77Lib.oLib.CR_fIsDate(sVetImp(11)) Then
                Resp = CR77Lib.oErr.CR_Msg(22, MsgBoxStyle.Critical, "Crítica - Data Folga")
                GoTo Trata_Erro_Exit
            End If

            With A_ADM.oBaixadaHist

                ' Fields 4 to 14 go onto oBaixadaHist before the person lookup, so they stay set
                ' if the line is then rejected.
                .Status = sVetImp(4)
                .TpBenef = sVetImp(5) 'Tipo do benefício
                .DtInicDir = sVetImp(6) 'Data do Início do direito
                .DtCadastro = sVetImp(7)
                .DtViagem = sVetImp(8) 'Data da viagem
                .DtRetorno = sVetImp(9) 'Data do retorno
                .DtCompensacao = sVetImp(10) 'Data da compensação
                .DtFolga = sVetImp(11) 'Data de término da folga
                .Valor = sVetImp(12) 'Valor a ser pago ref. ao bxd.
                .DiasUteis = sVetImp(13) 'Valor referente a folga dos benefícios
                .Baixadas = sVetImp(14) 'Benefícios já baixados

                ' Same lookup order as sCadInicial: grouping code from the person type first, then
                ' the person code.
                sCodAgrup = fBuscaCodAgrupMatr(sVetImp(2))
                lCodPessoa = fBuscaCodPessoa(sVetImp(0), Val(sVetImp(1)), sCodAgrup, Val(sVetImp(3)))
                If lCodPessoa = 0 Then
                    MsgBox6("Matrícula não encontrada na linha " & iCont, MsgBoxStyle.Critical, "Importação de Históricos")
                    GoTo Trata_Erro_Exit
                End If
                ' CodPessoa is set after the other fields and before BuscaChave, so the key check
                ' uses this line's person.
                .CodPessoa = lCodPessoa

                'Se já houver chave, modo de edição é '0', senão '1'
                If A_ADM.oBaixadaHist.BuscaChave() Then
                    iModoEdicao = 0
                Else
                    iModoEdicao = 1
                End If
                .Salva(iModoEdicao)
            End With

            ' Progress is shown as current over total lines.
            CR77Lib.oProgresso.CR_iTituloProcesso = "Importando Dados -> " & iCont & "/" & iNlinhas
            CR77Lib.oProgresso.CR_SetProgresso("", (iCont * lPercProg))
        Loop
        CR77Lib.oProgresso.CR_Termina()

        MsgBox6("Processo de importação concluído com sucesso !", MsgBoxStyle.Exclamation, "Importação")
        ' Reached only when the loop reads to the end of the file without a stop.
        CR77Lib.oAudit.CR_Registra("Importação Baixada: BXD_HIST_BAIXADA.txt")

Trata_Erro_Exit:
        ' Closes the file on both the success path and the stop path.
        If lNroArq Then VBLibrary.VB6FileMethods.FileClose6(lNroArq)
        CR77Lib.oProgresso.CR_Termina()
        Exit Sub

Trata_Erro:
        ' Error 5 is reported as incomplete data at the current line, ending the import.
        If Err.Number = 5 Then
            MsgBox6("Dados para importação incompletos na linha " & iCont & vbCrLf & vbCrLf & Err.Number & " - " & ErrorToString(), MsgBoxStyle.Critical, "Importação de Históricos")
            Resume Trata_Erro_Exit
        Else
            Resp = CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Sub: sHistBaixada")
            If Resp = vbIgnore Then
                Resume Next
            Else
                Resume Trata_Erro_Exit
            End If
        End If

    End Sub

    ''' <summary>
    ''' Imports PROG_VIAGENS.txt into oBaixadaDet in the same way as sCadInicial. Field 4 must be a
    ''' valid date, and fields 6, 7, 8, 10, 11 and 12 may be empty. Fields 5 and 9 are copied
    ''' without any date check.
    ''' </summary>
    Private Sub sProgViagens()

        On Error GoTo Trata_Erro

        Dim Resp As Short
        Dim lNroArq As Short

        Dim sReg As String
        Dim sVetImp() As String
        Dim iCont As Integer
        Dim iNlinhas As Integer
        Dim lPercProg As Single

        iCont = 0
        lNroArq = VBLibrary.VB6FileMethods.FreeFile6(0)
        VBLibrary.VB6FileMethods.FileOpen6(lNroArq, TxtDir.Text & "PROG_VIAGENS.txt", OpenMode.Input, OpenAccess.Default, OpenShare.Default, -1)
        sReg = ""
        While Not VBLibrary.VB6FileMethods.EOF6(lNroArq)
            iCont += 1
            sReg = VBLibrary.VB6FileMethods.FileLineInput6(lNroArq)
        End While

        VBLibrary.VB6FileMethods.FileClose6(lNroArq)
        lNroArq = VBLibrary.VB6FileMethods.FreeFile6(0)
        VBLibrary.VB6FileMethods.FileOpen6(lNroArq, TxtDir.Text & "PROG_VIAGENS.txt", OpenMode.Input, OpenAccess.Default, OpenShare.Default, -1)

        iNlinhas = iCont
        lPercProg = 100 / (iNlinhas)

        With CR77Lib.oProgresso
            .CR_iAtivaGlobal = False
            .CR_iPermiteInterromper = False
            .CR_iTituloJanela = "Importador de Prog_Viagens"
            .CR_iTituloProcesso = "Importando..."
        End With

        iCont = 0

        Do While Not VBLibrary.VB6FileMethods.EOF6(lNroArq)
            iCont += 1
            sReg = VBLibrary.VB6FileMethods.FileLineInput6(lNroArq)
            ReDim sVetImp(16)

            '0-Cod Empresa
            '1-Nro Filial
            '2-Tipo Pessoa
            '3-Matricula
            '4-Dt Inic Direito
            '5-Competência
            '6-Dt Cadastro
            '7-Dt Viagem
            '8-Dt Retorno
            '9-Dias Uteis
            '10-Dt Compensação
            '11-Próxima Dt Inic Direito Comp
            '12-Dt Termino Folga
            '13-Status
            '14-Observação
            '15-Valor

            sVetImp = Split6(sReg, ";", -1, CompareMethod.Binary)

            '*******************************************************************************
            ' Critica para verificar se 'Data' do campo(4) dados de importação é 'MM/DD/AAAA'
            '*******************************************************************************
            If Not CR77Lib.oLib.CR_fIsDate(sVetImp(4)) Then
                ' Field 4 has no empty test, so a value that fails CR_fIsDate stops the import
                ' here.
                Resp = CR77Lib.oErr.CR_Msg(22, MsgBoxStyle.Critical, "Crítica - Início Direito - Campo Obrigatório")
                GoTo Trata_Erro_Exit
            End If

            '*******************************************************************************
            ' Critica para verificar se 'Data' do campo(6) dados de importação é 'MM/DD/AAAA' ou 'VAZIO'
            '*******************************************************************************
            If Trim(sVetImp(6)) <> "" And Not CR77Lib.oLib.CR_fIsDate(sVetImp(6)) Then
                Resp = CR77Lib.oErr.CR_Msg(22, MsgBoxStyle.Critical, "Crítica - Data Cadastro")
                GoTo Trata_Erro_Exit
            End If

            '*******************************************************************************
            ' Critica para verificar se 'Data' do campo(7) dados de importação é 'MM/DD/AAAA' ou 'VAZIO'
            '*******************************************************************************
            If Trim(sVetImp(7)) <> "" And Not CR77Lib.oLib.CR_fIsDate(sVetImp(7)) Then
                Resp = CR77Lib.oErr.CR_Msg(22, MsgBoxStyle.Critical, "Crítica - Data Viagem")
                GoTo Trata_Erro_Exit
            End If

            '*******************************************************************************
            ' Critica para verificar se 'Data' do campo(8) dados de importação é 'MM/DD/AAAA' ou 'VAZIO'
            '*******************************************************************************
            If Trim(sVetImp(8)) <> "" And Not CR77Lib.oLib.CR_fIsDate(sVetImp(8)) Then
                Resp = CR77Lib.oErr.CR_Msg(22, MsgBoxStyle.Critical, "Crítica - Data Retorno")
                GoTo Trata_Erro_Exit
            End If

            '*******************************************************************************
            ' Critica para verificar se 'Data' do campo(10) dados de importação é 'MM/DD/AAAA' ou 'VAZIO'
            '*******************************************************************************
            If Trim(sVetImp(10)) <> "" And Not CR77Lib.oLib.CR_fIsDate(sVetImp(10)) Then
                Resp = CR77Lib.oErr.CR_Msg(22, MsgBoxStyle.Critical, "Crítica - Data Compensação")
                GoTo Trata_Erro_Exit
            End If

            '*******************************************************************************
            ' Critica para verificar se 'Data' do campo(11) dados de importação é 'MM/DD/AAAA' ou 'VAZIO'
            '*******************************************************************************
            If Trim(sVetImp(11)) <> "" And Not CR77Lib.oLib.CR_fIsDate(sVetImp(11)) Then
                Resp = CR77Lib.oErr.CR_Msg(22, MsgBoxStyle.Critical, "Crítica - Data Próx. Direito")
                GoTo Trata_Erro_Exit
            End If

            '*******************************************************************************
            ' Critica para verificar se 'Data' do campo(12) dados de importação é 'MM/DD/AAAA' ou 'VAZIO'
            '*******************************************************************************
            If Trim(sVetImp(12)) <> "" And Not CR77Lib.oLib.CR_fIsDate(sVetImp(12)) Then
                Resp = CR77Lib.oErr.CR_Msg(22, MsgBoxStyle.Critical, "Crítica - Data Folga")
                GoTo Trata_Erro_Exit
            End If

            ' Fields 4 to 15 are set on oBaixadaDet before the person lookup.
            With A_ADM.oBaixadaDet
                .InicDireito = sVetImp(4) 'Data do Início do direito
                .Compet = sVetImp(5) 'Competência
                .DtCadastro = sVetImp(6)
                .DtViagem = sVetImp(7) 'Data da viagem
                .DtRetorno = sVetImp(8) 'Data do retorno
                .DiasUteis = sVetImp(9)
                .DtCompensacao = sVetImp(10) 'Data da compensação
                .DtDireitoProx = sVetImp(11) 'Próxima data do início do direito
                .DtFolga = sVetImp(12) 'Data de término da folga
                .Status = sVetImp(13)
                ' The observation in field 14 is split into four 250-character parts. For example,
                ' a 300-character note fills Observacao1 with 250 characters and Observacao2 with
                ' 50.
                .Observacao1 = Microsoft.VisualBasic.Left(sVetImp(14), 250)
                .Observacao2 = Mid(sVetImp(14), 251, 250)
                .Observacao3 = Mid(sVetImp(14), 501, 250)
                .Observacao4 = Mid(sVetImp(14), 751, 250)
                .Valor = sVetImp(15)

                ' The grouping code comes first because the person lookup filters on it. A person
                ' code of 0 stops the import at this line.
                sCodAgrup = fBuscaCodAgrupMatr(sVetImp(2))
                lCodPessoa = fBuscaCodPessoa(sVetImp(0), Val(sVetImp(1)), sCodAgrup, Val(sVetImp(3)))
                If lCodPessoa = 0 Then
                    MsgBox6("Matrícula não encontrada na linha " & iCont, MsgBoxStyle.Critical, "Importador de Prog_Viagens")
                    GoTo Trata_Erro_Exit
                End If
                ' Assigned before BuscaChave, so the key check uses this line's person.
                .CodPessoa = lCodPessoa

                'Se já houver chave, modo de edição é '0', senão '1'
                If A_ADM.oBaixadaDet.BuscaChave() Then
                    iModoEdicao = 0
                Else
                    iModoEdicao = 1
                End If
                .Salva(iModoEdicao)
            End With

            ' Progress is shown as current over total lines.
            CR77Lib.oProgresso.CR_iTituloProcesso = "Importando Dados -> " & iCont & "/" & iNlinhas
            CR77Lib.oProgresso.CR_SetProgresso("", (iCont * lPercProg))
        Loop
        CR77Lib.oProgresso.CR_Termina()

        MsgBox6("Processo de importação concluído com sucesso !", MsgBoxStyle.Exclamation, "Importação")
        ' Written only after every line has been saved.
        CR77Lib.oAudit.CR_Registra("Importação Baixada: PROG_VIAGENS.txt")

Trata_Erro_Exit:
        ' Closes the file on both the success path and the stop path.
        If lNroArq Then VBLibrary.VB6FileMethods.FileClose6(lNroArq)
        CR77Lib.oProgresso.CR_Termina()
        Exit Sub

Trata_Erro:
        ' Error 5 is reported as incomplete data at the current line, ending the import.
        If Err.Number = 5 Then
            MsgBox6("Dados para importação incompletos na linha " & iCont & vbCrLf & vbCrLf & Err.Number & " - " & ErrorToString(), MsgBoxStyle.Critical, "Importador de Prog_Viagens")
            Resume Trata_Erro_Exit
        Else
            Resp = CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Sub: sProgViagens")
            If Resp = vbIgnore Then
                Resume Next
            Else
                Resume Trata_Erro_Exit
            End If
        End If
    End Sub
End Class
