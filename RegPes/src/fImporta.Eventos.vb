' Imports HR text files from a directory named by a global system parameter into the database, one
' step per file type. Form_Load resolves the directory, checks which of the seven expected files
' exist, and ticks and enables one checkbox per file found, counting them in iNrAtualiz.
' Form_Activate runs once: it closes the form when the directory is invalid or nothing was found,
' and otherwise starts CmdImporta_Click. That handler upserts lotação and cargo records from
' HISTAUX.TXT itself, hands each other ticked file to its own validation and import routines,
' renames the files it has processed with a timestamp, and finally closes the form through the
' toolbar.
Option Strict Off
Option Explicit On

Imports System.IO
Imports VB = Microsoft.VisualBasic
Partial Friend Class fImporta
	Inherits VBLibrary.VB6Form
	
    ''' <summary>
    ''' Frame shown instead of frOpcImportacao when HSIS.CustomID is "CST0003"; Form_Load switches
    ''' the visibility of the two.
    ''' </summary>
    Public WithEvents frImpAfast As VBLibrary.VB6Frame
	
	''' <summary>
	''' Runs the steps in a fixed order: HISTAUX, HISTFUN, HISTFER, HISTMOV, HISTLOT, HISTSAL,
	''' HISTAFA. A GoTo skips each step whose checkbox is unticked. A failed validation jumps
	''' straight to the cleanup at Trata_Erro, so no later file is imported in that run. Arquivo,
	''' Acumula, x, B_Importa and bValidacao are not declared here and are shared with the routines
	''' it calls.
	''' </summary>
	Private Sub CmdImporta_Click() Handles CmdImporta.Click
        Dim tstrCodEmpresaProposto As VBLibrary.VB6FixedString = New VBLibrary.VB6FixedString(2)
        Dim TxtLinha, TxtFunc, Tabela As String
        Dim Percentual As Single
        Dim i As Integer
        Dim Resposta As Short
		Dim Sql As String
		Dim RdExecSql As ADODB.Recordset
		Dim fSql As String
        Dim Tipo As String


		On Error GoTo Trata_Err

		MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
		
        With oProgresso
            .CR_iAtivaGlobal = False
            .CR_iPermiteInterromper = False
            .CR_iTituloProcesso = "Integração Mitadex"
            .CR_iTituloProcesso = "Processando..."
        End With

		TxtLinha = "" 
		TxtFunc = "" 
	    
		If ChkLotacCargo.Value <> System.Windows.Forms.CheckState.Checked Then GoTo Pr_Cadastro
		
		' The first pass only counts lines, so the second pass can show progress as a share of the
		' total.
		Acumula = 0
		i = 0
        Arquivo = VBLibrary.VB6FileMethods.FreeFile6(0)
        VBLibrary.VB6FileMethods.FileOpen6(Arquivo, TxtDir.Text & "HISTAUX.TXT", OpenMode.Input, OpenAccess.Default, OpenShare.Default, -1)


		Do While Not VBLibrary.VB6FileMethods.EOF6(Arquivo)
			Acumula = Acumula + 1
			i = i + 1
			' While counting, the total is unknown, so the bar just cycles from 0 to 100 and
			' starts over.
			If i > 100 Then
				i = 0
			End If
            B_Importa.Buffer = VBLibrary.VB6FileMethods.FileLineInput6(Arquivo)
            oProgresso.CR_SetProgresso("Contagem de Registros", CShort(i * 1))
        Loop 
        VBLibrary.VB6FileMethods.FileClose6(Arquivo)
		
		Percentual = 100 / Acumula
		i = 0
		
        ' Reopens the same file number, closed above, to read again from the first line.
        VBLibrary.VB6FileMethods.FileOpen6(Arquivo, TxtDir.Text & "HISTAUX.TXT", OpenMode.Input, OpenAccess.Default, OpenShare.Default, -1)
		Do While Not VBLibrary.VB6FileMethods.EOF6(Arquivo)
            B_Importa.Buffer = VBLibrary.VB6FileMethods.FileLineInput6(Arquivo)

            i = i + 1
            B_Importa.iaux = i
            oProgresso.CR_iTituloProcesso = "Importando Cadastros Auxiliares -> " & i & "/" & Acumula
            oProgresso.CR_SetProgresso("", CShort(i * Percentual))
			
			' Columns 1-2 hold the record type; lines of any other type are read and ignored.
			Select Case Mid(B_Importa.Buffer, 1, 2)
				Case "04" 'lotacao
                    If ChkLotacCargo.Value <> System.Windows.Forms.CheckState.Checked Then GoTo Continue_Renamed
                    ' Only a ";" before the name (column 23) makes the line delimited; the name of a
                    ' fixed-width line may hold one.
                    x = InStr(1, Mid(B_Importa.Buffer, 1, 22), ";") 'senao for cadastro auxiliar = ";"
                    If x > 0 Then
                        ' Called with no arguments while the current line is still in
                        ' B_Importa.Buffer.
                        sAUXLotacao()
                        GoTo Continue_Renamed
                    Else
                        ' Fixed-width layout: 3-5 company, 6-22 lotação code, 23-92 name, 93
                        ' insalubridade flag, 94-105 grade, 106 periculosidade flag, 107 enabled
                        ' flag.
                        B_Importa.CodLotacao = Trim(Mid(B_Importa.Buffer, 6, 17))
                        ' Every text value placed in a SQL literal has its single quotes doubled,
                        ' so it stays inside the quotes.
                        Sql = "SELECT * FROM LOTACAO WHERE lotCodEmpresa = '" & Replace(Mid(B_Importa.Buffer, 3, 3), "'", "''") & "'"
                        Sql = Sql & " AND lotCodLotacao = '" & Replace(B_Importa.CodLotacao, "'", "''") & "'"
                        ' The recordset from the previous line is closed before the variable takes
                        ' a new one.
                        If RdExecSql Is Nothing = False Then RdExecSql.Close()
                        RdExecSql = HSIS.BDConexao.Execute(Sql, , 0)
                        ' An empty result means the company/code pair is new, so it is inserted;
                        ' otherwise the existing row is updated with the same columns.
                        If RdExecSql.EOF Then
                            'insert
                            Sql = "INSERT INTO LOTACAO (lotCodEmpresa, lotCodlotacao, lotDenominacao,"
                            Sql = Sql & " lotInsalubridade, lotGrauInsalubr, lotPericulosidade, lotTipoLotacao, lotHabilitado)"
                            Sql = Sql & " VALUES ('"
                            Sql = Sql & Replace(Mid(B_Importa.Buffer, 3, 3), "'", "''") & "','"
                            Sql = Sql & Replace(B_Importa.CodLotacao, "'", "''") & "','"
                            Sql = Sql & CR77Lib.oLib.CR_fCheckTexto(B_Importa.Trocastring(Trim(Mid(B_Importa.Buffer, 23, 70)))) & "',"
                            Sql = Sql & CStr(Val(Mid(B_Importa.Buffer, 93, 1))) & ","
                            ' The 12 digits carry two implied decimals: "000000001250" gives 1250
                            ' / 100 = 12.5 before passing through CR_DesformatVlr.
                            Sql = Sql & CR77Lib.oLib.CR_DesformatVlr(CStr(Val(Mid(B_Importa.Buffer, 94, 12)) / 100)) & ","
                            ' On this fixed-width path lotTipoLotacao is always written as 0, on
                            ' insert and on update.
                            Sql = Sql & CStr(Val(Mid(B_Importa.Buffer, 106, 1))) & ",0,"
                            Sql = Sql & CStr(Val(Mid(B_Importa.Buffer, 107, 1))) & ")"
                        Else
                            'update
                            Sql = "UPDATE LOTACAO SET lotDenominacao = '" & CR77Lib.oLib.CR_fCheckTexto(B_Importa.Trocastring(Trim(Mid(B_Importa.Buffer, 23, 70)))) & "',"
                            Sql = Sql & " lotInsalubridade = " & CStr(Val(Mid(B_Importa.Buffer, 93, 1))) & ","
                            Sql = Sql & " lotGrauInsalubr = " & CR77Lib.oLib.CR_DesformatVlr(CStr(Val(Mid(B_Importa.Buffer, 94, 12)) / 100)) & ","
                            Sql = Sql & " lotPericulosidade = " & CStr(Val(Mid(B_Importa.Buffer, 106, 1))) & ","
                            Sql = Sql & " lotTipoLotacao = 0,"
                            Sql = Sql & " lotHabilitado = " & CStr(Val(Mid(B_Importa.Buffer, 107, 1)))
                            Sql = Sql & " WHERE"
                            Sql = Sql & " lotCodEmpresa = '" & Replace(Mid(B_Importa.Buffer, 3, 3), "'", "''") & "'"
                            Sql = Sql & " AND lotCodLotacao = '" & Replace(B_Importa.CodLotacao, "'", "''") & "'"
                        End If
                        ' The insert or update runs as a plain command, with no recordset kept.
                        HSIS.BDConexao.Execute(Sql)
                    End If
				
				Case "05" 'cargo
                    If ChkLotacCargo.Value <> System.Windows.Forms.CheckState.Checked Then GoTo Continue_Renamed
                    ' As for lotações: only a ";" before the name (column 14) makes the line delimited.
                    x = InStr(1, Mid(B_Importa.Buffer, 1, 13), ";") 'senao for cadastro auxiliar = ";"
                    If x > 0 Then
                        sAUXCargo()
                        GoTo Continue_Renamed
                    Else
                        ' Cargo layout: 3-5 company, 6-13 cargo code, 14-83 name, 84 enabled flag,
                        ' 85-94 CBO code, 95-104 CBO 2002 code.
                        TxtFunc = Trim(Mid(B_Importa.Buffer, 6, 8))
                        B_Importa.CodCargo = TxtFunc
                        Sql = "SELECT * FROM CES_CARGO WHERE CodEmpresa = '" & Replace(P_EmpCargo, "'", "''") & "'"
                        Sql = Sql & " AND CodCargo = '" & Replace(B_Importa.CodCargo, "'", "''") & "'"
                        If RdExecSql Is Nothing = False Then RdExecSql.Close()
                        RdExecSql = HSIS.BDConexao.Execute(Sql, , 0)

                        If RdExecSql.EOF Then
                            'insert
                            Sql = "INSERT INTO CES_CARGO (CodEmpresa, CodCargo, Denominacao,"
                            Sql = Sql & " Habilitado, CodCBO, CodCBO2002)"
                            Sql = Sql & " VALUES ('"
                            Sql = Sql & Replace(Trim(Mid(B_Importa.Buffer, 3, 3)), "'", "''") & "','"
                            Sql = Sql & Replace(Trim(B_Importa.CodCargo), "'", "''") & "','"
                            Sql = Sql & CR77Lib.oLib.CR_fCheckTexto(B_Importa.Trocastring(Trim(Mid(B_Importa.Buffer, 14, 70)))) & "','"
                            Sql = Sql & Replace(Trim(Mid(B_Importa.Buffer, 84, 1)), "'", "''") & "','"
                            Sql = Sql & Replace(Trim(Mid(B_Importa.Buffer, 85, 10)), "'", "''") & "',"
                            Sql = Sql & "'" & Replace(Trim(Mid(B_Importa.Buffer, 95, 10)), "'", "''") & "'"
                            Sql = Sql & ")"
                        Else
                            'update
                            Sql = "UPDATE CES_CARGO SET Denominacao = '" & CR77Lib.oLib.CR_fCheckTexto(B_Importa.Trocastring(Trim(Mid(B_Importa.Buffer, 14, 70)))) & "',"
                            Sql = Sql & " Habilitado = " & CStr(Val(Trim(Mid(B_Importa.Buffer, 84, 1)))) & ","
                            Sql = Sql & " CodCBO = '" & Replace(Trim(Mid(B_Importa.Buffer, 85, 10)), "'", "''") & "',"
                            Sql = Sql & " CodCBO2002 = '" & Replace(Trim(Mid(B_Importa.Buffer, 95, 10)), "'", "''") & "'"
                            Sql = Sql & " WHERE"
                            Sql = Sql & " CodEmpresa = '" & Replace(Trim(Mid(B_Importa.Buffer, 3, 3)), "'", "''") & "'"
                            Sql = Sql & " AND CodCargo = '" & Replace(Trim(B_Importa.CodCargo), "'", "''") & "'"
                        End If
                        HSIS.BDConexao.Execute(Sql)
                    End If
            End Select
			
' Target of every GoTo that ends handling of a line, so the loop goes on to read the next one.
Continue_Renamed: 
		Loop 
		VBLibrary.VB6FileMethods.FileClose6(Arquivo)
		
		' Reached only after the whole file was read. The day-month-year and hour-minute-second
		' stamp keeps the file but stops Form_Load from finding it under its expected name next
		' time.
		Rename(TxtDir.Text & "HISTAUX.TXT", TxtDir.Text & "HISTAUX_" & VBLibrary.VB6Methods.Format6(Today, "ddmmyyyy", 0, 0) & "_" & VBLibrary.VB6Methods.Format6(TimeOfDay, "hhmmss", 0, 0) & ".TXT")
		
Pr_Cadastro: 
		
		If ChkPessoal.Value <> System.Windows.Forms.CheckState.Checked Then GoTo Pr_Histfer
		
		' bValidacao is reset so only the validation routine called next can set it True; a False
		' result ends the whole run at Trata_Erro.
		bValidacao = False
		
		sValidaArqFuncionarios()
		If bValidacao = False Then GoTo Trata_Erro
		
		sCadastroPessoal()
		
		' After sCadastroPessoal, a False bValidacao skips closing and renaming HISTFUN.TXT and
		' moves on to the HISTFER step.
		If bValidacao Then
			If Arquivo <> 0 Then
				VBLibrary.VB6FileMethods.FileClose6(Arquivo)
			End If
		Else
			GoTo Pr_Histfer
		End If
		
		Rename(TxtDir.Text & "HISTFUN.TXT", TxtDir.Text & "HISTFUN_" & VBLibrary.VB6Methods.Format6(Today, "ddmmyyyy", 0, 0) & "_" & VBLibrary.VB6Methods.Format6(TimeOfDay, "hhmmss", 0, 0) & ".TXT")
		
Pr_Histfer: 
		
		If ChkHFerias.Value <> System.Windows.Forms.CheckState.Checked Then GoTo Pr_HistMov
		
		fHistFer()
		' The import routines work on the shared Arquivo; any file number left in it is closed
		' before the file is renamed.
		If Arquivo <> 0 Then
			VBLibrary.VB6FileMethods.FileClose6(Arquivo)
		End If
		
		Rename(TxtDir.Text & "HISTFER.TXT", TxtDir.Text & "HISTFER_" & VBLibrary.VB6Methods.Format6(Today, "ddmmyyyy", 0, 0) & "_" & VBLibrary.VB6Methods.Format6(TimeOfDay, "hhmmss", 0, 0) & ".TXT")
		
Pr_HistMov: 
		
		If ChkHMovim.Value <> System.Windows.Forms.CheckState.Checked Then GoTo Pr_HistLot
		
		fHistMov()
		If Arquivo <> 0 Then
			VBLibrary.VB6FileMethods.FileClose6(Arquivo)
		End If
		
		Rename(TxtDir.Text & "HISTMOV.TXT", TxtDir.Text & "HISTMOV_" & VBLibrary.VB6Methods.Format6(Today, "ddmmyyyy", 0, 0) & "_" & VBLibrary.VB6Methods.Format6(TimeOfDay, "hhmmss", 0, 0) & ".TXT")
		
Pr_HistLot: 
		
		If ChkHLot.Value <> System.Windows.Forms.CheckState.Checked Then GoTo PrSalario
		
		fHistLot()
		If Arquivo <> 0 Then
			VBLibrary.VB6FileMethods.FileClose6(Arquivo)
		End If
		
		Rename(TxtDir.Text & "HISTLOT.TXT", TxtDir.Text & "HISTLOT_" & VBLibrary.VB6Methods.Format6(Today, "ddmmyyyy", 0, 0) & "_" & VBLibrary.VB6Methods.Format6(TimeOfDay, "hhmmss", 0, 0) & ".TXT")
		
PrSalario: 
		
		If ChkHSalario.Value <> System.Windows.Forms.CheckState.Checked Then GoTo Pr_HistAfast
		
		bValidacao = False
		sValidaHSal()
		If bValidacao = False Then GoTo Trata_Erro
		sImportaHSal()
		If Arquivo <> 0 Then
			VBLibrary.VB6FileMethods.FileClose6(Arquivo)
		End If
		
		Rename(TxtDir.Text & "HISTSAL.TXT", TxtDir.Text & "HISTSAL_" & VBLibrary.VB6Methods.Format6(Today, "ddmmyyyy", 0, 0) & "_" & VBLibrary.VB6Methods.Format6(TimeOfDay, "hhmmss", 0, 0) & ".TXT")
		
Pr_HistAfast: 
		
		' With HISTAFA unticked the run ends here and goes on to the cleanup.
		If ChkHAfast.Value <> System.Windows.Forms.CheckState.Checked Then GoTo Trata_Erro
		
		
		bValidacao = False
		sValidaHAfast()
		If bValidacao = False Then GoTo Trata_Erro
		
		Call sImportaHAfast()
		If Arquivo <> 0 Then
			VBLibrary.VB6FileMethods.FileClose6(Arquivo)
		End If
		
		Rename(TxtDir.Text & "HISTAFA.TXT", TxtDir.Text & "HISTAFA_" & VBLibrary.VB6Methods.Format6(Today, "ddmmyyyy", 0, 0) & "_" & VBLibrary.VB6Methods.Format6(TimeOfDay, "hhmmss", 0, 0) & ".TXT")
		
Trata_Erro: 
		' This label is also the normal end of a run. Errors are ignored from here on, so the
		' cleanup always reaches the closing of the form.
		On Error Resume Next
		
		If RdExecSql Is Nothing = False Then RdExecSql.Close()
		
		RdExecSql = Nothing
		' Closes any file still open on Arquivo, for example after a failure partway through a
		' read.
		If Arquivo <> 0 Then
			VBLibrary.VB6FileMethods.FileClose6(Arquivo)
		End If
		
        CR77Lib.oProgresso.CR_Termina()


        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        ' Simulates a click on the SAIR toolbar button; CRTBAR1_Clicado unloads the form when the
        ' clicked key is "SAI".
        CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.SAIR)
        Exit Sub

Trata_Err:
		' Error 3704 restores the pointer. Both branches then go on to the cleanup at Trata_Erro,
		' unless Ignore resumes the code.
		If Err.Number = 3704 Then
			MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
		Else
			x = CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Atualização")
            ' Ignore resumes at the statement after the one that failed; any other answer goes on
            ' to the cleanup at Trata_Erro.
            If x = vbIgnore Then Resume Next
        End If
        Resume Trata_Erro
		
	End Sub
	
	''' <summary>
	''' Only the button with key "SAI" has an action, and errors raised here are ignored.
	''' </summary>
	Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado
		
		Dim sResp As String
		On Error Resume Next

        sResp = Button.Key
        Select Case sResp
            Case "SAI"
                Call VBLibrary.VB6Methods.Unload6(Me)
        End Select

    End Sub

	''' <summary>
	''' Activate can fire each time the form gets focus; bPrimVez makes the checks and the automatic
	''' import run only the first time.
	''' </summary>
	Private Sub Form_Activate() Handles Me.Activate
		Dim Resp As Short
		
        If bPrimVez = True Then Exit Sub

		bPrimVez = True

		' bDirValido and iNrAtualiz come from Form_Load. The message names the parameter read
		' there: 1150 for CST0003 and 1100 otherwise.
		If bDirValido = False Then
            If HSIS.CustomID = "CST0003" Then
                Resp = VBLibrary.VB6Methods.MsgBox6("Diretório apontado pelo parâmetro global 1150 não é válido!", MsgBoxStyle.Critical, "Crítica")
            Else
                Resp = VBLibrary.VB6Methods.MsgBox6("Diretório apontado pelo parâmetro global 1100 não é válido!", MsgBoxStyle.Critical, "Crítica")
            End If
			Call VBLibrary.VB6Methods.Unload6(Me)
		End If
		
		' With nothing to import the form closes. When the directory was invalid, Form_Load never
		' counted any files, so this branch is taken then too.
		If iNrAtualiz = 0 Then
			Call VBLibrary.VB6Methods.Unload6(Me)
			Exit Sub
		Else 
            ' Only CST0003 asks before importing; other installations start the import at once.
            If HSIS.CustomID = "CST0003" Then
                Resp = VBLibrary.VB6Methods.MsgBox6("Há afastamentos a ser importados. Deseja Importar ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Crítica")
                If Resp = MsgBoxResult.No Then
                    Call VBLibrary.VB6Methods.Unload6(Me)
                    Exit Sub
                Else
                    CmdImporta_Click()
                End If
            Else
                CmdImporta_Click()
            End If
		End If
		
	End Sub
	
	''' <summary>
	''' Sets up the form for one of two layouts and reads the import directory, then makes each
	''' expected file either a ticked checkbox or a disabled one.
	''' </summary>
	Private Sub Form_Load() Handles MyBase.Load
		Dim NomeArq As String
		Dim caNomeArquivo As CR77Lib.definirCaminho
		CR77Lib.setaHelpContextID(Me)
		
		NomeArq = ""
		caNomeArquivo = New CR77Lib.definirCaminho
		
		Me.Top = 100
		Me.Left = 100
		
		
		' Defaults that Form_Activate reads; they stay as set here when the directory lookup
		' fails.
		bDirValido = False
		iNrAtualiz = 0
		bPrimVez = False
		
        If HSIS.CustomID = "CST0003" Then
            frImpAfast.Visible = True
            frOpcImportacao.Visible = False
        Else
            frOpcImportacao.Visible = True
            frImpAfast.Visible = False
        End If
        CRTBAR1.CR_MostraTitulo(HSIS.MostraTituloTBar)
        CRTBAR1.CR_SetBarra("0000000")

        If HSIS.CustomID = "CST0003" Then
            ' Global parameter 1150 (for CST0003) or 1100 holds the directory path, which is
            ' returned in NomeArq.
            Call CR77Lib.oFAD.CR_fGetParametrosSistema(CRLibFAD80.crEnumFAD_TipoGEF.crParTpGlobal, "", 0, 1150, NomeArq)
        Else
            Call CR77Lib.oFAD.CR_fGetParametrosSistema(CRLibFAD80.crEnumFAD_TipoGEF.crParTpGlobal, "", 0, 1100, NomeArq)
        End If
		
		' Dir6 returns an empty string when no such directory exists, which leaves bDirValido
		' False and no checkbox set up.
		If VBLibrary.VB6Methods.Dir6(NomeArq, FileAttribute.Directory) = "" Then
			Exit Sub
		End If
		
		' A trailing backslash lets file names be appended directly, here and in CmdImporta_Click.
		If Microsoft.VisualBasic.Right(NomeArq, 1) <> "\" Then
			NomeArq = NomeArq & "\"
		End If
		
		TxtDir.Text = NomeArq
		bDirValido = True 
		
		' Each file found ticks and enables its checkbox and adds one to iNrAtualiz; a missing
		' file is unticked and disabled so it can't be chosen. With only HISTFUN and HISTAUX
		' present, for example, iNrAtualiz ends at 2.
		If VBLibrary.VB6Methods.Dir6(TxtDir.Text & "HISTFUN.TXT", FileAttribute.Normal) = "" Then
			ChkPessoal.Value = System.Windows.Forms.CheckState.Unchecked
            ChkPessoal.Enabled = False
		Else
			iNrAtualiz = iNrAtualiz + 1
			ChkPessoal.Value = System.Windows.Forms.CheckState.Checked
            ChkPessoal.Enabled = True
		End If
		
		If VBLibrary.VB6Methods.Dir6(TxtDir.Text & "HISTSAL.TXT", FileAttribute.Normal) = "" Then
            ChkHSalario.Value = System.Windows.Forms.CheckState.Unchecked
            ChkHSalario.Enabled = False
		Else
			iNrAtualiz = iNrAtualiz + 1
            ChkHSalario.Value = System.Windows.Forms.CheckState.Checked
            ChkHSalario.Enabled = True
		End If
		
		If VBLibrary.VB6Methods.Dir6(TxtDir.Text & "HISTFER.TXT", FileAttribute.Normal) = "" Then
            ChkHFerias.Value = System.Windows.Forms.CheckState.Unchecked
            ChkHFerias.Enabled = False
		Else
			iNrAtualiz = iNrAtualiz + 1
            ChkHFerias.Value = System.Windows.Forms.CheckState.Checked
            ChkHFerias.Enabled = True
		End If
		
		If VBLibrary.VB6Methods.Dir6(TxtDir.Text & "HISTLOT.TXT", FileAttribute.Normal) = "" Then
            ChkHLot.Value = System.Windows.Forms.CheckState.Unchecked
            ChkHLot.Enabled = False
		Else
			iNrAtualiz = iNrAtualiz + 1
            ChkHLot.Value = System.Windows.Forms.CheckState.Checked
            ChkHLot.Enabled = True
		End If
		
		If VBLibrary.VB6Methods.Dir6(TxtDir.Text & "HISTMOV.TXT", FileAttribute.Normal) = "" Then
            ChkHMovim.Value = System.Windows.Forms.CheckState.Unchecked
            ChkHMovim.Enabled = False
		Else
			iNrAtualiz = iNrAtualiz + 1
            ChkHMovim.Value = System.Windows.Forms.CheckState.Checked
            ChkHMovim.Enabled = True
		End If
		
		If VBLibrary.VB6Methods.Dir6(TxtDir.Text & "HISTAFA.TXT", FileAttribute.Normal) = "" Then
            ChkHAfast.Value = System.Windows.Forms.CheckState.Unchecked
            ChkHAfast.Enabled = False
		Else
			iNrAtualiz = iNrAtualiz + 1
            ChkHAfast.Value = System.Windows.Forms.CheckState.Checked
            ChkHAfast.Enabled = True
		End If
		
		If VBLibrary.VB6Methods.Dir6(TxtDir.Text & "HISTAUX.TXT", FileAttribute.Normal) = "" Then
            ChkLotacCargo.Value = System.Windows.Forms.CheckState.Unchecked
            ChkLotacCargo.Enabled = False
		Else
			iNrAtualiz = iNrAtualiz + 1
            ChkLotacCargo.Value = System.Windows.Forms.CheckState.Checked
            ChkLotacCargo.Enabled = True
		End If
		
		caNomeArquivo = Nothing
		
	End Sub
End Class
