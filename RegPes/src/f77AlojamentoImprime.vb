' Prints or exports one of three lodging reports for the logged-in company: a vacancy chart,
' residents by entry-date range, and a daily occupancy control for a month. The toolbar handler
' calls sImprime, which validates the inputs for the chosen report and builds a selection formula
' filtered by company and, optionally, by the current lodging code. It then either previews the
' report or exports it to a text file the user picks. For the monthly control,
' sGeraControleAlojamento first computes each day's opening count, entries and exits, and writes
' them through oRel as rows that the report then reads back. Form_Load must bind oAloj and oRel to
' the connection before any generation runs.
Option Strict Off
Option Explicit On

Imports VBLibrary

Friend Class f77AlojamentoImprime
    Inherits VBLibrary.VB6Form
	
	''' <summary>
	''' Replaced by a fresh instance in Form_Load, so any settings made before the load are
	''' discarded.
	''' </summary>
	Private Report1 As New CRRelMgr80.CRGerenciadorRelatorios
	''' <summary>
	''' Writes the per-day control rows, keyed by company, workstation and lodging, that the monthly
	''' control report selects.
	''' </summary>
	Private oRel As New o77CtrlAlojamento
	''' <summary>
	''' Walks every lodging of the company when the monthly control is asked for all lodgings.
	''' </summary>
	Private oAloj As New o77CadAlojamento
	
	Private Sub sImprime()
		
		On Error GoTo Trata_Erro
		
		Dim strFormula As String
        Dim sDirArq As String
		
		strFormula = ""
        sDirArq = ""

		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
		' Only the date-range report needs both dates and only the monthly control needs the
		' competence; the vacancy chart needs neither. The checks use the raw Text, which
		' opRel_Click clears for inactive options.
		If Me.OpRel(1).Value Then
			If (Me.MskInicio.Text = "" Or Me.MskFim.Text = "") Then
                VB6Methods.MsgBox6("Informe o intervalo para pesquisa", 0 + 16, "Critica")
                ' Jumping to Sai rather than exiting restores the mouse pointer set just above.
                GoTo Sai
			End If
		ElseIf Me.OpRel(2).Value Then 
			If Me.MskCompet.Text = "" Then
				VB6Methods.MsgBox6("Informe a Competencia", MsgBoxStyle.Critical, "Critica")
                GoTo Sai
			End If
		End If
		
		Call CR77LibRelats.CR_s77SetRPreviewDim(Report1, "Prestadores de Benefícios")

        Report1.LogOnServer(CR77Lib.CR_oRegConexao.FonteDados, CR77Lib.CR_oRegConexao.UserID, CR77Lib.CR_oRegConexao.UserPWD)
		
		If Me.OpRel(0).Value = True Then  'Quadro de Vagas
			strFormula = "{ALJ_CAD_ALOJAMENTO.alcCodEmpresa} = '" & CR77LibLogin.HSIS.CodEmpresa & "'"
			If Me.optOpc(1).Value Then
				' optOpc(1) narrows the report to the current lodging; Form_Load disables it when
				' no current lodging code is set.
				strFormula = strFormula & " AND {ALJ_CAD_ALOJAMENTO.alcCodAlojamento} = '" & A_ADM.P_CodAlojamento & "'"
			End If
		ElseIf Me.OpRel(1).Value Then 
			strFormula = "{ALJ_CAD_ALOJAMENTO.alcCodEmpresa} = '" & CR77LibLogin.HSIS.CodEmpresa & "'"
			If Me.optOpc(1).Value Then
				strFormula = strFormula & " AND {ALJ_CAD_ALOJAMENTO.alcCodAlojamento} = '" & A_ADM.P_CodAlojamento & "'"
			End If
			' The dates are rebuilt as Date(year,month,day) literals so the formula does not
			' depend on the text format. A start parsed as 5 March 2024 yields "In Date(2024,3,5)
			' To ...", an inclusive range.
			strFormula = strFormula & " AND {ALJ_VINC_ALOJAMENTO.alvDataEntrada} In Date(" & Year(CDate(Me.MskInicio.FormattedText)) & "," & Month(CDate(Me.MskInicio.FormattedText)) & "," & Day(CDate(Me.MskInicio.FormattedText)) & ")"
			strFormula = strFormula & " To Date(" & Year(CDate(Me.MskFim.FormattedText)) & "," & Month(CDate(Me.MskFim.FormattedText)) & "," & Day(CDate(Me.MskFim.FormattedText)) & ")"
		ElseIf Me.OpRel(2).Value Then 
			' The control rows must exist before the report runs, because the report reads
			' ALJ_CTRL_ALOJAMENTO rather than the link table.
			If Me.optOpc(1).Value Then
				Call sGeraControleAlojamento(A_ADM.P_CodAlojamento)
			Else
                With oAloj
                    .CodEmpresa = CR77LibLogin.HSIS.CodEmpresa
                    .TotalSet = True
                    .MontaSet()
                    ' With no lodgings for the company, nothing is generated and the report is not
                    ' run.
                    If .Retorno <> 0 Then GoTo Sai
                    Do While .Retorno = 0
                        Call sGeraControleAlojamento(VB6SpecialMethods.ByVal6(.CodAlojamento))
                        .LeProximo()
                    Loop
                End With
			End If
			strFormula = "{ALJ_CTRL_ALOJAMENTO.CodEmpresa} = '" & CR77LibLogin.HSIS.CodEmpresa & "'"
			' Rows are written with this workstation's number, so the filter limits the report to
			' the rows generated from this station.
			strFormula = strFormula & " AND {ALJ_CTRL_ALOJAMENTO.NroEstacao} = " & CStr(CR77LibLogin.HSIS.NroEstacao)
			If Me.optOpc(1).Value Then
				strFormula = strFormula & " AND {ALJ_CTRL_ALOJAMENTO.CodAlojamento} = '" & A_ADM.P_CodAlojamento & "'"
			End If
		End If
		
		'    Outras formulas que estiverem no relatório não devem ser atribuidos aqui.
		Report1.SelectionFormula = strFormula
		' Single quotes in the company name are doubled so the formula's string literal stays well
		' formed; 0 is the formula slot, and 1 and 2 are used below for the dates.
		Report1.SetFormula("NomEmpr= '" & Replace(CR77LibLogin.HSIS.NomeEmpresa, "'", "''") & "'", 0)
		
		' Unchecked means preview through Action(1); checked means export, which uses a separate
		' report file for each option.
		If Me.ChkExporta.Value = VBLibrary.VBRUN.CheckBoxConstants.vbUnchecked Then
			If Me.OpRel(0).Value = True Then  'Quadro de Vagas
				Report1.ReportFileName = CR77Lib.CR_f76MontaNomeExterno("ractal", False, 0)
			ElseIf Me.OpRel(1).Value Then 
				Report1.SetFormula("DtInicio= '" & Me.MskInicio.FormattedText & "'", 1)
				Report1.SetFormula("DtFim= '" & Me.MskFim.FormattedText & "'", 2)
				Report1.ReportFileName = CR77Lib.CR_f76MontaNomeExterno("raqdal", False, 0)
			ElseIf Me.OpRel(2).Value Then 
				Report1.ReportFileName = CR77Lib.CR_f76MontaNomeExterno("ractra", False, 0)
			End If
			
			If Not Report1.Action(1) Then
                Call CR77Lib.oErr.CR_ExibeErros(Report1.CodErro, Report1.MsgErro, 16, "Impressão", 0)
			End If
		Else
			With CR77LibConfig.oCmdDialog
                .DialogTitle = "Salva como"
                .InitDir = CR77LibLogin.HSIS.DiretorioTemp
                .Filter = "(*.txt)|*.txt"
                If Me.OpRel(0).Value = True Then
                    .FileName = "QuadroVagas.txt"
                ElseIf Me.OpRel(1).Value Then
                    .FileName = "QuadroAlojados.txt"
                ElseIf Me.OpRel(2).Value Then
                    .FileName = "ControleAlojados.txt"
                End If
                ' With CancelError set, cancelling the dialog raises an error that lands in
                ' Trata_Erro, so no export is attempted.
                .CancelError = True
                .Action = 2
                sDirArq = .FileName
            End With
			
			Report1.Destination = CRRelMgr80.crExpDestinationType.crExpDestinationDisk
			Report1.PrintFileName = sDirArq
			Report1.PrintFormatType = CRRelMgr80.crExpFormatType.crExpFormatTextWithoutFieldNames
			If Me.OpRel(0).Value = True Then 
				Report1.ReportFileName = CR77Lib.CR_f76MontaNomeExterno("ractaj", False, 0)
			ElseIf Me.OpRel(1).Value Then 
				Report1.ReportFileName = CR77Lib.CR_f76MontaNomeExterno("raqdaj", False, 0)
			ElseIf Me.OpRel(2).Value Then 
				Report1.ReportFileName = CR77Lib.CR_f76MontaNomeExterno("ractrj", False, 0)
			End If
			If Report1.Exporta(False) = False Then
                Call CR77Lib.oErr.CR_ExibeErros(Report1.CodErro, Report1.MsgErro, 16, "Impressão", 0)
			End If
		End If
		
Sai:
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
		Exit Sub
		
' Any runtime error is shown under the "Impressão" title, and the handler then resumes at Sai so
' the pointer is reset.
Trata_Erro: 
		Call CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Impressão", 0)
		Resume Sai
	End Sub
	
	''' <summary>
	''' Dispatches toolbar buttons by key; keys other than "SAI" and "IMPRIME" do nothing.
	''' </summary>
	Private Sub CRTBAR1_Clicado(ByVal Button As VB6Button) Handles CRTBAR1.Clicado
		
		On Error GoTo Trata_Erro
		
		Select Case Button.Key
			Case "SAI" 
				Call VB6Methods.Unload6(Me)
			Case "IMPRIME" 
				Call sImprime()
		End Select
		
Sai:
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
		Exit Sub
		
Trata_Erro: 
		Call CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Operação", 0)
		Resume Sai
	End Sub
	
	Private Sub Form_Load() Handles MyBase.Load
		CR77Lib.setaHelpContextID(Me)
        CR77LibView.CR_s76CenterForm(Me)
        Report1 = New CRRelMgr80.CRGerenciadorRelatorios
		Call CR77LibRelats.CR_s77SetRPreviewDim(Report1, "Prestadores de Benefícios")
        CRTBAR1.CR_MostraTitulo(CR77LibLogin.HSIS.MostraTituloTBar)
        CRTBAR1.CR_SetBarra("0000001")
        ' Without a current lodging code, the single-lodging filter would compare against an empty
        ' code, so that option is disabled.
        If Trim(A_ADM.P_CodAlojamento) = "" Then Me.optOpc(1).Enabled = False
        With oAloj
            CR77LibLogin.SetaConexao(.BDConexao)
            .BDClasse = CR77LibLogin.HSIS.BDClasse
        End With
        With oRel
            CR77LibLogin.SetaConexao(.BDConexao)
            .BDClasse = CR77LibLogin.HSIS.BDClasse
        End With
	End Sub
	
	Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
		
	End Sub
	
	''' <summary>
	''' Runs sSql with two positional "?" parameters, company first and lodging second, so every
	''' query passed in must list them in that order. Prefixing with "" turns Nothing into an empty
	''' string, and Math.Max keeps the declared size at least 1 when a value is empty.
	''' </summary>
	Private Function fConsultaAlojamento(ByVal sSql As String, ByVal pCodAlojamento As String) As ADODB.Recordset
		Dim cmd As New ADODB.Command
		Dim sCodEmpresa As String = "" & CR77LibLogin.HSIS.CodEmpresa
		Dim sCodAloj As String = "" & pCodAlojamento
		cmd.ActiveConnection = CR77LibLogin.HSIS.BDConexao
		cmd.CommandText = sSql
		cmd.Parameters.Append(cmd.CreateParameter("CodEmpresa", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(sCodEmpresa)), sCodEmpresa))
		cmd.Parameters.Append(cmd.CreateParameter("CodAlojamento", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(sCodAloj)), sCodAloj))
		fConsultaAlojamento = cmd.Execute()
	End Function
	
	''' <summary>
	''' Builds a day-by-day occupancy table for one lodging in the competence month and stores it
	''' through oRel, replacing that lodging's rows for this company and workstation.
	''' </summary>
	Public Sub sGeraControleAlojamento(ByRef pCodAlojamento As String)
		
		
		Dim sSql As String
		Dim lngTotAntigo As Short
		Dim iMes As Short
		Dim rs As ADODB.Recordset
		Dim aAloj() As TD_Aloj
		Dim intUltDiaMes As Short
		
		' Counts only links that entered before the first day of the month and have no exit date
		' before it. This is the opening balance for day 1.
		sSql = "SELECT count(alvCodEmpresa) as Total "
		sSql = sSql & " From ALJ_VINC_ALOJAMENTO"
		sSql = sSql & " WHERE alvCodEmpresa = ?"
		sSql = sSql & " AND alvCodAlojamento = ?"
		' The competence text is read as year in the first four characters and month in the last
		' two; "2024/03" becomes "01/03/2024" before formatting for the database class.
		sSql = sSql & " AND alvDataEntrada < " & CR77Lib.oLib.CR_fFormatData("01/" & Strings.Right(Me.MskCompet.Text, 2) & "/" & Strings.Left(Me.MskCompet.Text, 4), CR77LibLogin.HSIS.BDClasse)
		sSql = sSql & " AND (alvDataSaida Is Null OR alvDataSaida >= " & CR77Lib.oLib.CR_fFormatData("01/" & Strings.Right(Me.MskCompet.Text, 2) & "/" & Strings.Left(Me.MskCompet.Text, 4), CR77LibLogin.HSIS.BDClasse) & ")"
		rs = fConsultaAlojamento(sSql, pCodAlojamento)
		
		If Not rs.EOF Then
			lngTotAntigo = Val(rs.Fields("Total").Value)
		Else
			lngTotAntigo = 0
		End If
		rs.Close()
		' The month's last day bounds both the array and every loop, so February in a leap year
		' yields 29 rows.
		intUltDiaMes = CR77Lib.oLib.CR_fUltimoDiaMes(CShort(Strings.Right(Me.MskCompet.Text, 2)), CShort(Strings.Left(Me.MskCompet.Text, 4)))
		' After the loop the upper bound equals the last day; index 0 is never used.
		ReDim aAloj(intUltDiaMes + 1)
		For iMes = 1 To intUltDiaMes
			ReDim Preserve aAloj(iMes)
			aAloj(iMes).Dia = iMes
		Next 
		sSql = "SELECT count(alvDataEntrada) as Entrada, alvDataEntrada"
		sSql = sSql & " From ALJ_VINC_ALOJAMENTO"
		sSql = sSql & " WHERE alvCodEmpresa = ?"
		sSql = sSql & " AND alvCodAlojamento = ?"
		sSql = sSql & " AND (alvDataEntrada >= " & CR77Lib.oLib.CR_fFormatData("01/" & Strings.Right(Me.MskCompet.Text, 2) & "/" & Strings.Left(Me.MskCompet.Text, 4), CR77LibLogin.HSIS.BDClasse)
		sSql = sSql & " AND alvDataEntrada <= " & CR77Lib.oLib.CR_fFormatData(CStr(intUltDiaMes) & "/" & Strings.Right(Me.MskCompet.Text, 2) & "/" & Strings.Left(Me.MskCompet.Text, 4), CR77LibLogin.HSIS.BDClasse) & ")"
		sSql = sSql & " Group By alvDataEntrada"
		sSql = sSql & " Order By alvDataEntrada"
		rs = fConsultaAlojamento(sSql, pCodAlojamento)
		
		' Each grouped entry date is placed in the slot for its day of the month; days with no row
		' keep a zero count.
		If Not rs.EOF Then
			Do While Not rs.EOF
				For iMes = 1 To intUltDiaMes
					If Day(CDate(rs.Fields("alvDataEntrada").Value)) = iMes Then
						aAloj(iMes).Entrada = CShort(rs.Fields("Entrada").Value)
						Exit For
					End If
				Next 
				rs.MoveNext()
			Loop 
		End If

        rs.Close()
        sSql = "SELECT count(alvDataSaida) as Saida, alvDataSaida"
        sSql = sSql & " From ALJ_VINC_ALOJAMENTO"
        sSql = sSql & " WHERE alvCodEmpresa = ?"
        sSql = sSql & " AND alvCodAlojamento = ?"
        sSql = sSql & " AND (alvDataSaida >= " & CR77Lib.oLib.CR_fFormatData("01/" & Strings.Right(Me.MskCompet.Text, 2) & "/" & Strings.Left(Me.MskCompet.Text, 4), CR77LibLogin.HSIS.BDClasse)
        sSql = sSql & " AND alvDataSaida <= " & CR77Lib.oLib.CR_fFormatData(CStr(intUltDiaMes) & "/" & Strings.Right(Me.MskCompet.Text, 2) & "/" & Strings.Left(Me.MskCompet.Text, 4), CR77LibLogin.HSIS.BDClasse) & ")"
        sSql = sSql & " Group By alvDataSaida"
        sSql = sSql & " Order By alvDataSaida"
        rs = fConsultaAlojamento(sSql, pCodAlojamento)

        If Not rs.EOF Then
            Do While Not rs.EOF
                For iMes = 1 To intUltDiaMes
                    If Day(CDate(rs.Fields("alvDataSaida").Value)) = iMes Then
                        aAloj(iMes).SAIDA = CShort(rs.Fields("Saida").Value)
                        Exit For
                    End If
                Next
                rs.MoveNext()
            Loop
        End If

        rs.Close()
        ' Running balance: each day's opening count is the previous opening count plus its entries
        ' minus its exits. With 10 at opening, 3 entries and 1 exit on day 1, day 1 shows 10 and
        ' day 2 shows 12.
        For iMes = 1 To intUltDiaMes
            aAloj(iMes).Antigo = lngTotAntigo
            lngTotAntigo = lngTotAntigo + Val(aAloj(iMes).Entrada) - Val(aAloj(iMes).SAIDA)
        Next
        With oRel
            .CodEmpresa = CR77LibLogin.HSIS.CodEmpresa
            .NroEstacao = CR77LibLogin.HSIS.NroEstacao
            .CodAloj = pCodAlojamento
            ' Exclui is called after the three keys are set and before any Salva, so each
            ' regeneration rewrites the month for this lodging.
            .Exclui()
            For iMes = 1 To intUltDiaMes
                .Dia = iMes
                .Antigo = aAloj(iMes).Antigo
                .Entrada = aAloj(iMes).Entrada
                .Saida = aAloj(iMes).SAIDA
                .Salva(1)
            Next
        End With
    End Sub
	
	''' <summary>
	''' Enables only the inputs the selected report uses and clears the others, so stale values
	''' never reach the validation in sImprime.
	''' </summary>
	Private Sub opRel_Click(ByRef Index As Short)
		Select Case Index
			Case 0
				Me.MskInicio.Enabled = False
				Me.MskFim.Enabled = False
				Me.MskCompet.Enabled = False
				Me.MskInicio.Text = ""
				Me.MskFim.Text = ""
				Me.MskCompet.Text = ""
			Case 1
				Me.MskInicio.Enabled = True
				Me.MskFim.Enabled = True
				Me.MskCompet.Enabled = False
				Me.MskCompet.Text = ""
				Me.MskInicio.SetFocus()
			Case 2
				Me.MskInicio.Enabled = False
				Me.MskFim.Enabled = False
				Me.MskCompet.Enabled = True
				Me.MskInicio.Text = ""
				Me.MskFim.Text = ""
				Me.MskCompet.SetFocus()
		End Select
	End Sub
End Class
