' Builds a Crystal Reports record-selection formula from the filters the user picked on a report
' form. fMontaFiltroCrystal takes the form, the filter table pFiltros and one filter number. It
' finds that filter's entry and, when the entry at the found position has Ordem 1, lays down base
' clauses: competence or person, login company, company-consistency checks and date ranges chosen
' by form name. It then appends the clause for the given filter number, read from the matching
' lstDados list and chkHabilitado box. Throughout, it reads the shared vFiltros flags and, for
' payroll runs, the vFolha array. Clauses after the base ones begin with " AND ", so a result
' built without the base clauses starts with that operator.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports VBLibrary
Partial Module B_Filtros
	
	''' <summary>
	''' Returns the formula text, Nothing when no pFiltros entry has Dados equal to pIdxDad, and ""
	''' when an error is not resumed. Because pFrm is late-bound under Option Strict Off, a form
	''' lacking any control named here fails only at run time, inside the error handler.
	''' </summary>
	Public Function fMontaFiltroCrystal(ByRef pFrm As Object, ByRef pFiltros() As TEstruturaFiltros, ByRef pIdxDad As Short) As String
		Dim vlEstr() As String
		Dim vlCmpEsq As String
		Dim vlCmpDir As String
		Dim vlColEsq As String
		Dim vlColDir As String
		Dim vlRetorno As String
		Dim vlFiltro As String
		Dim vlTipoRelat As Short
		Dim vlTipoRel As Short
		Dim vlTipoIntervalo As Short
		Dim vlCounter As Short
		Dim vlIdxDadFil As Short
		' Holds the Ordem of the matched filter entry, and is used as the index into the form's
		' lstDados and chkHabilitado control arrays.
		Dim vlIdxDad As Short
		Dim vlAchou As Boolean
		' Every run-time error, including a missing member on the late-bound form, jumps to Erro.
		On Error GoTo Erro
		
		vlCmpEsq = ""
		vlCmpDir = ""
		vlColEsq = ""
		vlColDir = ""
		vlRetorno = ""
		
		vlFiltro = ""
		' The search starts at 1, so element 0 is never matched, and it stops at the first entry
		' whose Dados equals pIdxDad.
		For vlCounter = 1 To UBound6(pFiltros, 1)
			If pFiltros(vlCounter).Dados = pIdxDad Then
				vlIdxDad = pFiltros(vlCounter).Ordem
				vlAchou = True
				Exit For
			End If
		Next vlCounter
		
		' The test reads pFiltros at the found position rather than the found entry itself; when
		' nothing matched, vlIdxDad is 0 and element 0 is read.
		Select Case pFiltros(vlIdxDad).Ordem
			Case 1 'Chave Colaborador
				' In payroll mode (vFiltros(9) visible) the header is filtered by competence;
				' prefixing "0" makes an empty box give 0 and leaves digits unchanged, so "0" &
				' "12" gives 12.
				If vFiltros(9).Visivel = True Then
					vlFiltro = vlFiltro & "{FICHAFINANC_HEADER.FIHDATACOMPET} = " & CDbl(Val("0" & CR77Lib.oModObj.GetTextBoxValue(pFrm.mskCompetencia)))
					
					If vFiltros(10).Visivel = False Then
						' With the rubrica filter hidden, CR_fGetParamGEF fills vlRetorno by
						' reference with the parameter value, whose numeric value becomes the
						' single rubrica kept.
						CR77Lib.oFAD.CR_fGetParamGEF(0, "", 0, 2000, vlRetorno)
						vlFiltro = vlFiltro & " AND {FICHAFINANC_DETALHE.finCodigoRubrica} = " & CDbl(Val(vlRetorno))
					End If
				Else
					' Outside payroll mode this first term gives every later " AND " clause a left
					' operand and keeps only positive person codes.
					vlFiltro = vlFiltro & "{MATRICULA_EXTERNA.mteCodPessoa} > 0"
				End If
				' When the company filter is hidden, rows are limited to the logged-in company,
				' compared on the header or on MATRICULA_EXTERNA depending on payroll mode.
				If vFiltros(1).Visivel = False Then
					If vFiltros(9).Visivel = True Then
						
						vlCmpEsq = "{FICHAFINANC_HEADER.fihCodEmpresa} = "
					Else
						vlCmpEsq = "{MATRICULA_EXTERNA.mteCodEmpresa} = "
					End If
					
					vlFiltro = vlFiltro & " AND " & vlCmpEsq & "'" & CR77LibLogin.HSIS.CodEmpresa & "'"
				End If
				If vFiltros(4).Visivel = True Then
					vlFiltro = vlFiltro & " AND "
					vlFiltro = vlFiltro & "("
					vlFiltro = vlFiltro & "IsNull({CES_CARGO.CodEmpresa})"
					vlFiltro = vlFiltro & " OR "
					vlFiltro = vlFiltro & "{EMPRESA_DESCRITOR.dcrCodEmpCargo} = {CES_CARGO.CodEmpresa}"
					vlFiltro = vlFiltro & ")"
				End If
				If vFiltros(12).Visivel = True Then
					vlFiltro = vlFiltro & " AND "
					vlFiltro = vlFiltro & "("
					vlFiltro = vlFiltro & "IsNull({CENTRO_CUSTO.ccuCodEmpresa})"
					vlFiltro = vlFiltro & " OR "
					vlFiltro = vlFiltro & "{EMPRESA_DESCRITOR.dcrCodEmpCCusto} = {CENTRO_CUSTO.ccuCodEmpresa}"
					vlFiltro = vlFiltro & ")"
				End If
				
				' Only these three form names get extra clauses; any other form keeps just the
				' clauses above.
				Select Case pFrm.Name
					Case "f77ExpColaboradores", "f77ExpDependentes"
						
						
						vlFiltro = vlFiltro & " AND "
						vlFiltro = vlFiltro & "("
						vlFiltro = vlFiltro & "IsNull({RGL_HORARIO.CodEmpresa})"
						vlFiltro = vlFiltro & " OR "
						vlFiltro = vlFiltro & "{EMPRESA_DESCRITOR.dcrCodEmpHorar} = {RGL_HORARIO.CodEmpresa}"
						vlFiltro = vlFiltro & ")"
						
						' A date range is added only when both boxes are filled, both parse as
						' dates and the start is not after the end; otherwise no date clause is
						' added and no error is raised. Comparing yyyymmdd strings is
						' chronological because year, month and day sit at fixed widths in that
						' order.
						If CR77Lib.oModObj.GetTextBoxValue(pFrm.mskDataIni(0)) <> "" And CR77Lib.oModObj.GetTextBoxValue(pFrm.mskDataFim(0)) <> "" Then
							If IsDate6(pFrm.mskDataIni(0).FormattedText) And IsDate6(pFrm.mskDataFim(0).FormattedText) Then
								If Format6(pFrm.mskDataIni(0).FormattedText, "yyyymmdd", 0, 0) <= Format6(pFrm.mskDataFim(0).FormattedText, "yyyymmdd", 0, 0) Then
									vlFiltro = vlFiltro & " AND {PESSOA_FUNC.pfuDtInicioContrato} IN "
									' Date(y,m,d) is assembled from numeric parts so the formula
									' does not depend on the mask's display format; the IN ... To
									' ... range includes both ends.
									vlFiltro = vlFiltro & "Date(" & CStr(Year(CDate(pFrm.mskDataIni(0).FormattedText))) & "," & CStr(Month(CDate(pFrm.mskDataIni(0).FormattedText))) & "," & CStr(VB.Day(CDate(pFrm.mskDataIni(0).FormattedText))) & ")"
									vlFiltro = vlFiltro & " To "
									vlFiltro = vlFiltro & "Date(" & CStr(Year(CDate(pFrm.mskDataFim(0).FormattedText))) & "," & CStr(Month(CDate(pFrm.mskDataFim(0).FormattedText))) & "," & CStr(VB.Day(CDate(pFrm.mskDataFim(0).FormattedText))) & ")"
								End If
							End If
						End If
						
						' The second pair of date boxes (index 1) filters on the termination date
						' under the same rules as the first pair.
						If CR77Lib.oModObj.GetTextBoxValue(pFrm.mskDataIni(1)) <> "" And CR77Lib.oModObj.GetTextBoxValue(pFrm.mskDataFim(1)) <> "" Then
							If IsDate6(pFrm.mskDataIni(1).FormattedText) And IsDate6(pFrm.mskDataFim(1).FormattedText) Then
								' Equal start and end dates select terminations on that single day.
								If Format6(pFrm.mskDataIni(1).FormattedText, "yyyymmdd", 0, 0) <= Format6(pFrm.mskDataFim(1).FormattedText, "yyyymmdd", 0, 0) Then
									vlFiltro = vlFiltro & " AND {PESSOA_FIS_FUNC.pffDtRescisao} IN "
									vlFiltro = vlFiltro & "Date(" & CStr(Year(CDate(pFrm.mskDataIni(1).FormattedText))) & "," & CStr(Month(CDate(pFrm.mskDataIni(1).FormattedText))) & "," & CStr(VB.Day(CDate(pFrm.mskDataIni(1).FormattedText))) & ")"
									vlFiltro = vlFiltro & " To "
									vlFiltro = vlFiltro & "Date(" & CStr(Year(CDate(pFrm.mskDataFim(1).FormattedText))) & "," & CStr(Month(CDate(pFrm.mskDataFim(1).FormattedText))) & "," & CStr(VB.Day(CDate(pFrm.mskDataFim(1).FormattedText))) & ")"
								End If
							End If
						End If
						
					Case "f77BaixadaRelatorio"
						
						' Each loop takes the index of the checked option in its group; when none
						' is checked the Short stays 0, so the first option is assumed.
						For vlCounter = 0 To pFrm.optRel.Count - 1
							If pFrm.optRel(vlCounter).value = True Then
								vlTipoRel = vlCounter
								Exit For
							End If
						Next vlCounter
						
						For vlCounter = 0 To pFrm.optRelat.Count - 1
							If pFrm.optRelat(vlCounter).value = True Then
								vlTipoRelat = vlCounter
								Exit For
							End If
						Next vlCounter
						
						For vlCounter = 0 To pFrm.optInterv.Count - 1
							If pFrm.optInterv(vlCounter).value = True Then
								vlTipoIntervalo = vlCounter
								Exit For
							End If
						Next vlCounter
						
						' Report type 0 adds nothing from this form, and type 2 skips the status
						' clause but still applies the date interval.
						Select Case vlTipoRel
							Case 1, 2, 3, 4
								
								If vlTipoRel <> 2 Then
									Select Case vlTipoRelat
										Case 0, 1
											' The status written is the option index itself, so
											' option 0 gives Status = 0 and option 1 gives Status
											' = 1; any other index adds no status clause.
											vlFiltro = vlFiltro & " AND {BXD_BAIXADA_DET.Status} = " & vlTipoRelat & " "
									End Select
								End If
								
								Select Case vlTipoIntervalo
									Case 0, 1, 2
										
										' This form has single mskDataIni and mskDataFim controls,
										' not the indexed arrays used by the other forms.
										If CR77Lib.oModObj.GetTextBoxValue(pFrm.mskDataIni) <> "" And CR77Lib.oModObj.GetTextBoxValue(pFrm.mskDataFim) <> "" Then
											If IsDate6(pFrm.mskDataIni.FormattedText) And IsDate6(pFrm.mskDataFim.FormattedText) Then
												' The start must not be after the end, so equal dates select
												' that single day.
												If Format6(pFrm.mskDataIni.FormattedText, "yyyymmdd", 0, 0) <= Format6(pFrm.mskDataFim.FormattedText, "yyyymmdd", 0, 0) Then
													
													' The interval option picks the column: 0 uses
													' DtCadastro, 1 uses DtViagem and 2 uses DtRetorno.
													Select Case vlTipoIntervalo
														Case 0
															vlCmpEsq = "{BXD_BAIXADA_DET.DtCadastro}"
														Case 1
															vlCmpEsq = "{BXD_BAIXADA_DET.DtViagem}"
														Case 2
															vlCmpEsq = "{BXD_BAIXADA_DET.DtRetorno}"
													End Select
													
													vlFiltro = vlFiltro & " AND " & vlCmpEsq & " IN "
													vlFiltro = vlFiltro & "Date(" & CStr(Year(CDate(pFrm.mskDataIni.FormattedText))) & "," & CStr(Month(CDate(pFrm.mskDataIni.FormattedText))) & "," & CStr(VB.Day(CDate(pFrm.mskDataIni.FormattedText))) & ")"
													vlFiltro = vlFiltro & " To "
													vlFiltro = vlFiltro & "Date(" & CStr(Year(CDate(pFrm.mskDataFim.FormattedText))) & "," & CStr(Month(CDate(pFrm.mskDataFim.FormattedText))) & "," & CStr(VB.Day(CDate(pFrm.mskDataFim.FormattedText))) & ")"
												End If
											End If
										End If
									' Interval option 3 ("Data Direito a partir de") uses only the start
									' date and keeps rows on or after it.
									Case 3 'Retrorno
										
										If CR77Lib.oModObj.GetTextBoxValue(pFrm.mskDataIni) <> "" And IsDate6(pFrm.mskDataIni.FormattedText) Then
											' Only the start box is read here; the end box is
											' ignored, and the literal is built with CDate(y,m,d).
											vlFiltro = vlFiltro & " AND {BXD_BAIXADA_DET.InicDireito} >= CDate(" & CStr(Year(CDate(pFrm.mskDataIni.FormattedText))) & "," & CStr(Month(CDate(pFrm.mskDataIni.FormattedText))) & "," & CStr(VB.Day(CDate(pFrm.mskDataIni.FormattedText))) & ")"
										End If
								End Select
						End Select
					Case "f77RelSalMat"
						
						
						' This form always restricts to afastamento type '04', then optionally by
						' afastamento start date.
						vlFiltro = vlFiltro & " AND {HIST_AFASTAMENTO.hafTipoAfastamento} = '04'"
						
						If CR77Lib.oModObj.GetTextBoxValue(pFrm.mskDataIni(0)) <> "" And CR77Lib.oModObj.GetTextBoxValue(pFrm.mskDataFim(0)) <> "" Then
							If IsDate6(pFrm.mskDataIni(0).FormattedText) And IsDate6(pFrm.mskDataFim(0).FormattedText) Then
								If Format6(pFrm.mskDataIni(0).FormattedText, "yyyymmdd", 0, 0) <= Format6(pFrm.mskDataFim(0).FormattedText, "yyyymmdd", 0, 0) Then
									vlFiltro = vlFiltro & " AND {HIST_AFASTAMENTO.hafDataInicioAfast} IN "
									vlFiltro = vlFiltro & "Date(" & CStr(Year(CDate(pFrm.mskDataIni(0).FormattedText))) & "," & CStr(Month(CDate(pFrm.mskDataIni(0).FormattedText))) & "," & CStr(VB.Day(CDate(pFrm.mskDataIni(0).FormattedText))) & ")"
									vlFiltro = vlFiltro & " To "
									vlFiltro = vlFiltro & "Date(" & CStr(Year(CDate(pFrm.mskDataFim(0).FormattedText))) & "," & CStr(Month(CDate(pFrm.mskDataFim(0).FormattedText))) & "," & CStr(VB.Day(CDate(pFrm.mskDataFim(0).FormattedText))) & ")"
								End If
							End If
						End If
				End Select
		End Select
		
		' Reaches here False when no entry of pFiltros has Dados = pIdxDad. The function then
		' returns Nothing, and any base clauses built above are dropped.
		If vlAchou = False Then
			Exit Function
		End If
		
		' Second stage: the clause for filter pIdxDad. List filters apply only when some but not
		' all items are selected, because none or all selected means no restriction. Items are
		' split on "-", and the trimmed first piece is the code.
		Select Case pIdxDad
			Case 1
				' In payroll mode the company comes from the vFolha groups built in Case 9, so
				' this clause is skipped.
				If vFiltros(9).Visivel = True Then
					Exit Select
				End If
				
				' Finds the list position of filter 2; if no entry has Dados = 2, vlIdxDadFil
				' stays 0 and lstDados(0) is tested.
				For vlCounter = 1 To UBound6(pFiltros, 1)
					If pFiltros(vlCounter).Dados = 2 Then
						vlIdxDadFil = pFiltros(vlCounter).Ordem
						Exit For
					End If
				Next vlCounter
				
				' The company list is used only when filter 2 is hidden or has none or all items
				' selected, since a partial selection there already pairs each filial with its
				' company.
				If vFiltros(2).Visivel = False Or (vFiltros(2).Visivel = True And (pFrm.lstDados(vlIdxDadFil).SelCount = 0 Or pFrm.lstDados(vlIdxDadFil).SelCount = pFrm.lstDados(vlIdxDadFil).ListCount)) Then
					If pFrm.lstDados(vlIdxDad).SelCount > 0 And pFrm.lstDados(vlIdxDad).SelCount <> pFrm.lstDados(vlIdxDad).ListCount Then
						
						vlFiltro = vlFiltro & " AND {MATRICULA_EXTERNA.mteCodEmpresa} IN "
						vlFiltro = vlFiltro & "["
						
						For vlCounter = 0 To pFrm.lstDados(vlIdxDad).ListCount - 1
							If pFrm.lstDados(vlIdxDad).Selected(vlCounter) = True Then
								vlEstr = Split6(Trim(pFrm.lstDados(vlIdxDad).List(vlCounter)), "-", -1, CompareMethod.Binary)
								vlFiltro = vlFiltro & "'" & Trim(vlEstr(0)) & "',"
							End If
						Next vlCounter
						
						' At least one item was appended because SelCount > 0, so a trailing comma
						' always exists; "['001','002'," becomes "['001','002']".
						vlFiltro = Left(vlFiltro, Len6(vlFiltro) - 1)
						vlFiltro = vlFiltro & "]"
					End If
				End If
			Case 2
				
				If pFrm.lstDados(vlIdxDad).SelCount > 0 And pFrm.lstDados(vlIdxDad).SelCount <> pFrm.lstDados(vlIdxDad).ListCount Then
					vlCmpEsq = "{FILIAL.filCodEmpresa} = "
					vlCmpDir = "{FILIAL.filNroFilial} = "
					
					vlFiltro = vlFiltro & " AND "
					vlFiltro = vlFiltro & "("
					
					For vlCounter = 0 To pFrm.lstDados(vlIdxDad).ListCount - 1
						If pFrm.lstDados(vlIdxDad).Selected(vlCounter) = True Then
							vlEstr = Split6(Trim(pFrm.lstDados(vlIdxDad).List(vlCounter)), "-", -1, CompareMethod.Binary)
							vlColEsq = "'" & Trim(vlEstr(0)) & "'"
							' The second piece becomes an unquoted number through Val; an item
							' such as "001 - 2 - X" yields ({FILIAL.filCodEmpresa} = '001' AND
							' {FILIAL.filNroFilial} = 2).
							vlColDir = Val(Trim(vlEstr(1)))
							vlFiltro = vlFiltro & "(" & vlCmpEsq & vlColEsq & " AND " & vlCmpDir & vlColDir & ") OR "
						End If
					Next vlCounter
					
					' Removes the final " OR " (four characters), which is always present after at
					' least one selected item.
					vlFiltro = Left(vlFiltro, Len6(vlFiltro) - 4)
					vlFiltro = vlFiltro & ")"
				End If
			Case 3
				If pFrm.lstDados(vlIdxDad).SelCount > 0 And pFrm.lstDados(vlIdxDad).SelCount <> pFrm.lstDados(vlIdxDad).ListCount Then
					vlCmpEsq = "{LOTACAO.lotCodEmpresa} = "
					vlCmpDir = "{LOTACAO.lotCodlotacao} = "
					
					vlFiltro = vlFiltro & " AND "
					vlFiltro = vlFiltro & "("
					
					' When P_EmpLotac is not "000", each item supplies company and lotação code as
					' its first two pieces; when it is "000", every pair uses '000' as company and
					' takes the code from the first piece.
					If CR77Lib.P_EmpLotac <> "000" Then
						For vlCounter = 0 To pFrm.lstDados(vlIdxDad).ListCount - 1
							If pFrm.lstDados(vlIdxDad).Selected(vlCounter) = True Then
								vlEstr = Split6(Trim(pFrm.lstDados(vlIdxDad).List(vlCounter)), "-", -1, CompareMethod.Binary)
								vlColEsq = "'" & Trim(vlEstr(0)) & "'"
								vlColDir = "'" & Trim(vlEstr(1)) & "'"
								vlFiltro = vlFiltro & "(" & vlCmpEsq & vlColEsq & " AND " & vlCmpDir & vlColDir & ") OR "
							End If
						Next vlCounter
					Else
						vlColEsq = "'" & CR77Lib.P_EmpLotac & "'"
						For vlCounter = 0 To pFrm.lstDados(vlIdxDad).ListCount - 1
							If pFrm.lstDados(vlIdxDad).Selected(vlCounter) = True Then
								vlEstr = Split6(Trim(pFrm.lstDados(vlIdxDad).List(vlCounter)), "-", -1, CompareMethod.Binary)
								vlColDir = "'" & Trim(vlEstr(0)) & "'"
								vlFiltro = vlFiltro & "(" & vlCmpEsq & vlColEsq & " AND " & vlCmpDir & vlColDir & ") OR "
							End If
						Next vlCounter
					End If
					
					vlFiltro = Left(vlFiltro, Len6(vlFiltro) - 4)
					vlFiltro = vlFiltro & ")"
				End If
				' Independent of the list selection: when the filter offers the enabled checkbox
				' and it is unchecked (value 0), only lotações whose lotHabilitado is null or 0
				' remain.
				If vFiltros(3).Habilitado = True And pFrm.chkHabilitado(vlIdxDad).value = 0 Then
					vlFiltro = vlFiltro & " AND "
					vlFiltro = vlFiltro & "("
					vlFiltro = vlFiltro & "IsNull({LOTACAO.lotHabilitado})"
					vlFiltro = vlFiltro & " OR "
					vlFiltro = vlFiltro & "{LOTACAO.lotHabilitado} = 0"
					vlFiltro = vlFiltro & ")"
				End If
			Case 4
				
				If pFrm.lstDados(vlIdxDad).SelCount > 0 And pFrm.lstDados(vlIdxDad).SelCount <> pFrm.lstDados(vlIdxDad).ListCount Then
					vlCmpEsq = "{CES_CARGO.CodEmpresa} = "
					vlCmpDir = "{CES_CARGO.Codcargo} = "
					
					vlFiltro = vlFiltro & " AND "
					vlFiltro = vlFiltro & "("
					
					' Same company and code pairing as lotação, driven by P_EmpCargo.
					If CR77Lib.P_EmpCargo <> "000" Then
						For vlCounter = 0 To pFrm.lstDados(vlIdxDad).ListCount - 1
							If pFrm.lstDados(vlIdxDad).Selected(vlCounter) = True Then
								vlEstr = Split6(Trim(pFrm.lstDados(vlIdxDad).List(vlCounter)), "-", -1, CompareMethod.Binary)
								vlColEsq = "'" & Trim(vlEstr(0)) & "'"
								vlColDir = "'" & Trim(vlEstr(1)) & "'"
								vlFiltro = vlFiltro & "(" & vlCmpEsq & vlColEsq & " AND " & vlCmpDir & vlColDir & ") OR "
							End If
						Next vlCounter
					Else
						vlColEsq = "'" & CR77Lib.P_EmpCargo & "'"
						For vlCounter = 0 To pFrm.lstDados(vlIdxDad).ListCount - 1
							If pFrm.lstDados(vlIdxDad).Selected(vlCounter) = True Then
								vlEstr = Split6(Trim(pFrm.lstDados(vlIdxDad).List(vlCounter)), "-", -1, CompareMethod.Binary)
								vlColDir = "'" & Trim(vlEstr(0)) & "'"
								vlFiltro = vlFiltro & "(" & vlCmpEsq & vlColEsq & " AND " & vlCmpDir & vlColDir & ") OR "
							End If
						Next vlCounter
					End If
					
					vlFiltro = Left(vlFiltro, Len6(vlFiltro) - 4)
					vlFiltro = vlFiltro & ")"
				End If
				' An unchecked box keeps only cargos whose Habilitado is null or 0.
				If vFiltros(4).Habilitado = True And pFrm.chkHabilitado(vlIdxDad).value = 0 Then
					vlFiltro = vlFiltro & " AND "
					vlFiltro = vlFiltro & "("
					vlFiltro = vlFiltro & "IsNull({CES_CARGO.Habilitado})"
					vlFiltro = vlFiltro & " OR "
					vlFiltro = vlFiltro & "{CES_CARGO.Habilitado} = 0"
					vlFiltro = vlFiltro & ")"
				End If
			Case 5
				If pFrm.lstDados(vlIdxDad).SelCount > 0 And pFrm.lstDados(vlIdxDad).SelCount <> pFrm.lstDados(vlIdxDad).ListCount Then
					' Payroll mode compares the financial header columns; otherwise it compares
					' the matricula company and the person's GRPS.
					If vFiltros(9).Visivel = True Then
						vlCmpEsq = "{FICHAFINANC_HEADER.fihCodEmpresa} = "
						vlCmpDir = "{FICHAFINANC_HEADER.fihCodGRPS} = "
					Else
						vlCmpEsq = "{MATRICULA_EXTERNA.mteCodEmpresa} = "
						vlCmpDir = "{PESSOA_FUNC.pfuCodGRPS} = "
					End If
					
					vlFiltro = vlFiltro & " AND "
					vlFiltro = vlFiltro & "("
					
					For vlCounter = 0 To pFrm.lstDados(vlIdxDad).ListCount - 1
						If pFrm.lstDados(vlIdxDad).Selected(vlCounter) = True Then
							vlEstr = Split6(Trim(pFrm.lstDados(vlIdxDad).List(vlCounter)), "-", -1, CompareMethod.Binary)
							vlColEsq = "'" & Trim(vlEstr(0)) & "'"
							' Val skips leading blanks, so the untrimmed piece still yields a
							' number, written unquoted.
							vlColDir = Val(vlEstr(1))
							vlFiltro = vlFiltro & "(" & vlCmpEsq & vlColEsq & " AND " & vlCmpDir & vlColDir & ") OR "
						End If
					Next vlCounter
					
					vlFiltro = Left(vlFiltro, Len6(vlFiltro) - 4)
					vlFiltro = vlFiltro & ")"
				End If
				' An unchecked box keeps only GRPS rows whose grpHabilitado is null or 0.
				If vFiltros(5).Habilitado = True And pFrm.chkHabilitado(vlIdxDad).value = 0 Then
					vlFiltro = vlFiltro & " AND "
					vlFiltro = vlFiltro & "("
					vlFiltro = vlFiltro & "IsNull({GPRS.grpHabilitado})"
					vlFiltro = vlFiltro & " OR "
					vlFiltro = vlFiltro & "{GPRS.grpHabilitado} = 0"
					vlFiltro = vlFiltro & ")"
				End If
			Case 6 '"Tipo da Pessoa"
				If pFrm.lstDados(vlIdxDad).SelCount > 0 And pFrm.lstDados(vlIdxDad).SelCount <> pFrm.lstDados(vlIdxDad).ListCount Then
					' The column for person type switches between the header and PESSOA_PESS with
					' payroll mode, as in Cases 11, 13, 14 and 15.
					If vFiltros(9).Visivel = True Then
						vlCmpEsq = "{FICHAFINANC_HEADER.fihTipoPessoa}"
					Else
						vlCmpEsq = "{PESSOA_PESS.pesTipoPessoa}"
					End If
					vlFiltro = vlFiltro & " AND " & vlCmpEsq & " IN "
					vlFiltro = vlFiltro & "["
					
					For vlCounter = 0 To pFrm.lstDados(vlIdxDad).ListCount - 1
						If pFrm.lstDados(vlIdxDad).Selected(vlCounter) = True Then
							vlEstr = Split6(Trim(pFrm.lstDados(vlIdxDad).List(vlCounter)), "-", -1, CompareMethod.Binary)
							vlFiltro = vlFiltro & "'" & Trim(vlEstr(0)) & "',"
						End If
					Next vlCounter
					
					vlFiltro = Left(vlFiltro, Len6(vlFiltro) - 1)
					vlFiltro = vlFiltro & "]"
				End If
			Case 7 'Último Situação
				
				' Situation filtering is skipped entirely in payroll mode.
				If vFiltros(9).Visivel = True Then
					Exit Select
				End If
				
				If pFrm.lstDados(vlIdxDad).SelCount > 0 And pFrm.lstDados(vlIdxDad).SelCount <> pFrm.lstDados(vlIdxDad).ListCount Then
					vlFiltro = vlFiltro & " AND {MATRICULA_EXTERNA.mteUltSituacao} IN "
					vlFiltro = vlFiltro & "["
					
					For vlCounter = 0 To pFrm.lstDados(vlIdxDad).ListCount - 1
						If pFrm.lstDados(vlIdxDad).Selected(vlCounter) = True Then
							vlEstr = Split6(Trim(pFrm.lstDados(vlIdxDad).List(vlCounter)), "-", -1, CompareMethod.Binary)
							' Codes pass through Val, so "01" is written as '1'; code 1 also adds
							' a blank entry, so selecting codes 1 and 3 gives [' ','1','3'].
							If Val(vlEstr(0)) = 1 Then vlFiltro = vlFiltro & "' ',"
							vlFiltro = vlFiltro & "'" & Val(vlEstr(0)) & "',"
						End If
					Next vlCounter
					
					vlFiltro = Left(vlFiltro, Len6(vlFiltro) - 1)
					vlFiltro = vlFiltro & "]"
				End If
			Case 8
				
				If pFrm.lstDados(vlIdxDad).SelCount > 0 And pFrm.lstDados(vlIdxDad).SelCount <> pFrm.lstDados(vlIdxDad).ListCount Then
					vlFiltro = vlFiltro & " AND {PESSOA_FUNC.pfuCodBancoPgto} IN "
					vlFiltro = vlFiltro & "["
					
					For vlCounter = 0 To pFrm.lstDados(vlIdxDad).ListCount - 1
						If pFrm.lstDados(vlIdxDad).Selected(vlCounter) = True Then
							vlEstr = Split6(Trim(pFrm.lstDados(vlIdxDad).List(vlCounter)), "-", -1, CompareMethod.Binary)
							vlFiltro = vlFiltro & "'" & Trim(vlEstr(0)) & "',"
						End If
					Next vlCounter
					
					vlFiltro = Left(vlFiltro, Len6(vlFiltro) - 1)
					vlFiltro = vlFiltro & "]"
				End If
				' An unchecked box keeps only banks whose bcoHabilitado is null or 0.
				If vFiltros(8).Habilitado = True And pFrm.chkHabilitado(vlIdxDad).value = 0 Then
					vlFiltro = vlFiltro & " AND "
					vlFiltro = vlFiltro & "("
					vlFiltro = vlFiltro & "IsNull({BANCO_AGENCIA.bcoHabilitado})"
					vlFiltro = vlFiltro & " OR "
					vlFiltro = vlFiltro & "{BANCO_AGENCIA.bcoHabilitado} = 0"
					vlFiltro = vlFiltro & ")"
				End If
			Case 9 'Folha
				
				' Builds one OR group per vFolha entry from index 1, only when fQtdVetorFolha
				' reports at least one payroll.
				If fQtdVetorFolha() > 0 Then
					
					vlFiltro = vlFiltro & " AND "
					vlFiltro = vlFiltro & "("
					
					For vlCounter = 1 To UBound6(vFolha, 1)
						With vFolha(vlCounter)
							' Payrolls of TipoFolha 2 match on company, secondary type and
							' characteristic only; every other type must also match both vigência
							' dates exactly.
							If .TipoFolha <> 2 Then
								vlFiltro = vlFiltro & "("
								vlFiltro = vlFiltro & "{FICHAFINANC_HEADER.fihCodEmpresa} = '" & .CodEmpresa & "'"
								vlFiltro = vlFiltro & " AND "
								vlFiltro = vlFiltro & "{FICHAFINANC_HEADER.fihTipoFolhaSecund} = '" & .TipoFolhaSecund & "'"
								vlFiltro = vlFiltro & " AND "
								vlFiltro = vlFiltro & "{FICHAFINANC_HEADER.fihDtInicVigencia} =  CDate (" & CStr(VB.Year(CDate(.DtInicVigencia))) & "," & CStr(VB.Month(CDate(.DtInicVigencia))) & "," & CStr(VB.Day(CDate(.DtInicVigencia))) & ")"
								vlFiltro = vlFiltro & " AND "
								vlFiltro = vlFiltro & "{FICHAFINANC_HEADER.fihDtFimVigencia} = CDate (" & CStr(VB.Year(CDate(.DtFimVigencia))) & "," & CStr(VB.Month(CDate(.DtFimVigencia))) & "," & CStr(VB.Day(CDate(.DtFimVigencia))) & ")"
								vlFiltro = vlFiltro & " AND "
								vlFiltro = vlFiltro & "{FICHAFINANC_HEADER.fihCaracFolha} = " & .CaracFolha
								vlFiltro = vlFiltro & ")"
							Else
								vlFiltro = vlFiltro & "("
								vlFiltro = vlFiltro & "{FICHAFINANC_HEADER.fihCodEmpresa} = '" & .CodEmpresa & "'"
								vlFiltro = vlFiltro & " AND "
								vlFiltro = vlFiltro & "{FICHAFINANC_HEADER.fihTipoFolhaSecund} = '" & .TipoFolhaSecund & "'"
								vlFiltro = vlFiltro & " AND "
								vlFiltro = vlFiltro & "{FICHAFINANC_HEADER.fihCaracFolha} = " & .CaracFolha
								vlFiltro = vlFiltro & ")"
							End If
							vlFiltro = vlFiltro & " OR "
						End With
					Next vlCounter
					
					' Strips the " OR " left after the last payroll group before closing the
					' parenthesis.
					vlFiltro = Left(vlFiltro, Len6(vlFiltro) - 4)
					vlFiltro = vlFiltro & ")"
				End If
			Case 10
				
				' In group mode the group code is Val of txtCodGrupo(1), so a blank box gives 0;
				' subgroups come from each selected item's ItemData as unquoted numbers.
				If vFiltros(10).Grupo = True Then
					vlFiltro = vlFiltro & " AND {GRUPAMENTO_RUBRICA.grrCodGrupo} = " & Val("" & pFrm.txtCodGrupo(1).Text)
					
					If pFrm.lstDados(vlIdxDad).SelCount > 0 And pFrm.lstDados(vlIdxDad).SelCount <> pFrm.lstDados(vlIdxDad).ListCount Then
						vlFiltro = vlFiltro & " AND {GRUPAMENTO_RUBRICA.grrCodSubGrupo} IN "
						vlFiltro = vlFiltro & "["
						For vlCounter = 0 To pFrm.lstDados(vlIdxDad).ListCount - 1
							If pFrm.lstDados(vlIdxDad).Selected(vlCounter) = True Then
								vlFiltro = vlFiltro & Val(pFrm.lstDados(vlIdxDad).ItemData(vlCounter)) & ","
							End If
						Next vlCounter
						vlFiltro = Left(vlFiltro, Len6(vlFiltro) - 1)
						vlFiltro = vlFiltro & "]"
					End If
				Else
					' Without grouping, the rubrica codes come from ItemData, not from the item
					' text.
					If pFrm.lstDados(vlIdxDad).SelCount > 0 And pFrm.lstDados(vlIdxDad).SelCount <> pFrm.lstDados(vlIdxDad).ListCount Then
						vlFiltro = vlFiltro & " AND {FICHAFINANC_DETALHE.finCodigoRubrica} IN "
						vlFiltro = vlFiltro & "["
						For vlCounter = 0 To pFrm.lstDados(vlIdxDad).ListCount - 1
							If pFrm.lstDados(vlIdxDad).Selected(vlCounter) = True Then
								vlFiltro = vlFiltro & Val(pFrm.lstDados(vlIdxDad).ItemData(vlCounter)) & ","
							End If
						Next vlCounter
						vlFiltro = Left(vlFiltro, Len6(vlFiltro) - 1)
						vlFiltro = vlFiltro & "]"
					End If
				End If
			Case 11
				
				If pFrm.lstDados(vlIdxDad).SelCount > 0 And pFrm.lstDados(vlIdxDad).SelCount <> pFrm.lstDados(vlIdxDad).ListCount Then
					If vFiltros(9).Visivel = True Then
						vlCmpEsq = "{FICHAFINANC_HEADER.fihCodPessoa}"
					Else
						vlCmpEsq = "{MATRICULA_EXTERNA.mteCodPessoa}"
					End If
					vlFiltro = vlFiltro & " AND " & vlCmpEsq & " IN "
					vlFiltro = vlFiltro & "["
					
					For vlCounter = 0 To pFrm.lstDados(vlIdxDad).ListCount - 1
						If pFrm.lstDados(vlIdxDad).Selected(vlCounter) = True Then
							' Person codes are taken from ItemData and written as numbers, not
							' quoted strings.
							vlFiltro = vlFiltro & Val(pFrm.lstDados(vlIdxDad).ItemData(vlCounter)) & ","
						End If
					Next vlCounter
					
					vlFiltro = Left(vlFiltro, Len6(vlFiltro) - 1)
					vlFiltro = vlFiltro & "]"
				End If
				
				' An unchecked box excludes every matricula whose last situation is '3', even when
				' no person is selected.
				If vFiltros(11).Habilitado = True And pFrm.chkHabilitado(vlIdxDad).value = 0 Then
					vlFiltro = vlFiltro & " AND {MATRICULA_EXTERNA.mteUltSituacao} <> '3'"
				End If
			Case 12
				
				If pFrm.lstDados(vlIdxDad).SelCount > 0 And pFrm.lstDados(vlIdxDad).SelCount <> pFrm.lstDados(vlIdxDad).ListCount Then
					vlCmpEsq = "{CENTRO_CUSTO.ccuCodEmpresa} = "
					vlCmpDir = "{CENTRO_CUSTO.ccuCodCentroCusto} = "
					
					vlFiltro = vlFiltro & " AND "
					vlFiltro = vlFiltro & "("
					
					' Same company and code pairing as lotação, driven by P_EmpCCusto.
					If CR77Lib.P_EmpCCusto <> "000" Then
						For vlCounter = 0 To pFrm.lstDados(vlIdxDad).ListCount - 1
							If pFrm.lstDados(vlIdxDad).Selected(vlCounter) = True Then
								vlEstr = Split6(Trim(pFrm.lstDados(vlIdxDad).List(vlCounter)), "-", -1, CompareMethod.Binary)
								vlColEsq = "'" & Trim(vlEstr(0)) & "'"
								vlColDir = "'" & Trim(vlEstr(1)) & "'"
								vlFiltro = vlFiltro & "(" & vlCmpEsq & vlColEsq & " AND " & vlCmpDir & vlColDir & ") OR "
							End If
						Next vlCounter
					Else
						vlColEsq = "'" & CR77Lib.P_EmpCCusto & "'"
						For vlCounter = 0 To pFrm.lstDados(vlIdxDad).ListCount - 1
							If pFrm.lstDados(vlIdxDad).Selected(vlCounter) = True Then
								vlEstr = Split6(Trim(pFrm.lstDados(vlIdxDad).List(vlCounter)), "-", -1, CompareMethod.Binary)
								vlColDir = "'" & Trim(vlEstr(0)) & "'"
								vlFiltro = vlFiltro & "(" & vlCmpEsq & vlColEsq & " AND " & vlCmpDir & vlColDir & ") OR "
							End If
						Next vlCounter
					End If
					
					vlFiltro = Left(vlFiltro, Len6(vlFiltro) - 4)
					vlFiltro = vlFiltro & ")"
				End If
				If vFiltros(12).Habilitado = True And pFrm.chkHabilitado(vlIdxDad).value = 0 Then
					vlFiltro = vlFiltro & " AND "
					vlFiltro = vlFiltro & "("
					vlFiltro = vlFiltro & "IsNull({CENTRO_CUSTO.ccuHabilitado})"
					vlFiltro = vlFiltro & " OR "
					vlFiltro = vlFiltro & "{CENTRO_CUSTO.ccuHabilitado} = 0"
					vlFiltro = vlFiltro & ")"
				End If
			Case 13 'COD_RECEBIMENTO
				
				If pFrm.lstDados(vlIdxDad).SelCount > 0 And pFrm.lstDados(vlIdxDad).SelCount <> pFrm.lstDados(vlIdxDad).ListCount Then
					' Receipt code, labour code and team use the header column in payroll mode and
					' PESSOA_FUNC otherwise.
					If vFiltros(9).Visivel = True Then
						vlCmpEsq = "{FICHAFINANC_HEADER.fihCodRecebimento}"
					Else
						vlCmpEsq = "{PESSOA_FUNC.pfuCodRecebimento}"
					End If
					vlFiltro = vlFiltro & " AND " & vlCmpEsq & " IN "
					vlFiltro = vlFiltro & "["
					
					For vlCounter = 0 To pFrm.lstDados(vlIdxDad).ListCount - 1
						If pFrm.lstDados(vlIdxDad).Selected(vlCounter) = True Then
							vlEstr = Split6(Trim(pFrm.lstDados(vlIdxDad).List(vlCounter)), "-", -1, CompareMethod.Binary)
							vlFiltro = vlFiltro & "'" & Trim(vlEstr(0)) & "',"
						End If
					Next vlCounter
					
					vlFiltro = Left(vlFiltro, Len6(vlFiltro) - 1)
					vlFiltro = vlFiltro & "]"
				End If
			Case 14 'cod_maoobra
				
				If pFrm.lstDados(vlIdxDad).SelCount > 0 And pFrm.lstDados(vlIdxDad).SelCount <> pFrm.lstDados(vlIdxDad).ListCount Then
					If vFiltros(9).Visivel = True Then
						vlCmpEsq = "{FICHAFINANC_HEADER.fihCodMaoObra}"
					Else
						vlCmpEsq = "{PESSOA_FUNC.pfuCodMaoObra}"
					End If
					vlFiltro = vlFiltro & " AND " & vlCmpEsq & " IN "
					vlFiltro = vlFiltro & "["
					
					For vlCounter = 0 To pFrm.lstDados(vlIdxDad).ListCount - 1
						If pFrm.lstDados(vlIdxDad).Selected(vlCounter) = True Then
							vlEstr = Split6(Trim(pFrm.lstDados(vlIdxDad).List(vlCounter)), "-", -1, CompareMethod.Binary)
							vlFiltro = vlFiltro & "'" & Trim(vlEstr(0)) & "',"
						End If
					Next vlCounter
					
					vlFiltro = Left(vlFiltro, Len6(vlFiltro) - 1)
					vlFiltro = vlFiltro & "]"
				End If
			Case 15 'codTime
				
				If pFrm.lstDados(vlIdxDad).SelCount > 0 And pFrm.lstDados(vlIdxDad).SelCount <> pFrm.lstDados(vlIdxDad).ListCount Then
					If vFiltros(9).Visivel = True Then
						vlCmpEsq = "{FICHAFINANC_HEADER.fihCodTime}"
					Else
						vlCmpEsq = "{PESSOA_FUNC.pfuCodTime}"
					End If
					vlFiltro = vlFiltro & " AND " & vlCmpEsq & " IN "
					vlFiltro = vlFiltro & "["
					
					For vlCounter = 0 To pFrm.lstDados(vlIdxDad).ListCount - 1
						If pFrm.lstDados(vlIdxDad).Selected(vlCounter) = True Then
							vlEstr = Split6(Trim(pFrm.lstDados(vlIdxDad).List(vlCounter)), "-", -1, CompareMethod.Binary)
							vlFiltro = vlFiltro & "'" & Trim(vlEstr(0)) & "',"
						End If
					Next vlCounter
					
					vlFiltro = Left(vlFiltro, Len6(vlFiltro) - 1)
					vlFiltro = vlFiltro & "]"
				End If
			Case 16 '"Dependente Tipo Dependente"
				If pFrm.lstDados(vlIdxDad).SelCount > 0 And pFrm.lstDados(vlIdxDad).SelCount <> pFrm.lstDados(vlIdxDad).ListCount Then
					' Dependant and benefit-subject codes are matched as quoted strings taken from
					' the first piece of each item.
					vlFiltro = vlFiltro & " AND {DEPENDENTE.depTipoDepend} IN "
					vlFiltro = vlFiltro & "["
					
					For vlCounter = 0 To pFrm.lstDados(vlIdxDad).ListCount - 1
						If pFrm.lstDados(vlIdxDad).Selected(vlCounter) = True Then
							vlEstr = Split6(Trim(pFrm.lstDados(vlIdxDad).List(vlCounter)), "-", -1, CompareMethod.Binary)
							vlFiltro = vlFiltro & "'" & Trim(vlEstr(0)) & "',"
						End If
					Next vlCounter
					
					vlFiltro = Left(vlFiltro, Len6(vlFiltro) - 1)
					vlFiltro = vlFiltro & "]"
				End If
			Case 17 'AssuntoBaixada
				
				If pFrm.lstDados(vlIdxDad).SelCount > 0 And pFrm.lstDados(vlIdxDad).SelCount <> pFrm.lstDados(vlIdxDad).ListCount Then
					vlFiltro = vlFiltro & " AND {TIPBENEF.cadCodDetAssunto} IN "
					vlFiltro = vlFiltro & "["
					
					For vlCounter = 0 To pFrm.lstDados(vlIdxDad).ListCount - 1
						If pFrm.lstDados(vlIdxDad).Selected(vlCounter) = True Then
							vlEstr = Split6(Trim(pFrm.lstDados(vlIdxDad).List(vlCounter)), "-", -1, CompareMethod.Binary)
							vlFiltro = vlFiltro & "'" & Trim(vlEstr(0)) & "',"
						End If
					Next vlCounter
					
					vlFiltro = Left(vlFiltro, Len6(vlFiltro) - 1)
					vlFiltro = vlFiltro & "]"
				End If
			Case 18 '"Tipo do Benefeciario"
				
				If pFrm.lstDados(vlIdxDad).SelCount > 0 And pFrm.lstDados(vlIdxDad).SelCount <> pFrm.lstDados(vlIdxDad).ListCount Then
					vlFiltro = vlFiltro & " AND "
					' Select Case True takes the first true case, so a checked optRel(2) filters
					' the history table and any other report type filters the current table.
					Select Case True
						Case pFrm.optRel(2).value 'Histórico
							vlFiltro = vlFiltro & "{BXD_HIST_BAIXADA.TpBenef} IN "
						Case Else 'Atual
							vlFiltro = vlFiltro & "{BXD_BAIXADA.TpBenef} IN "
					End Select
					vlFiltro = vlFiltro & "["
					
					For vlCounter = 0 To pFrm.lstDados(vlIdxDad).ListCount - 1
						If pFrm.lstDados(vlIdxDad).Selected(vlCounter) = True Then
							vlEstr = Split6(Trim(pFrm.lstDados(vlIdxDad).List(vlCounter)), "-", -1, CompareMethod.Binary)
							vlFiltro = vlFiltro & "'" & Trim(vlEstr(0)) & "',"
						End If
					Next vlCounter
					
					vlFiltro = Left(vlFiltro, Len6(vlFiltro) - 1)
					vlFiltro = vlFiltro & "]"
				End If
		End Select
		
		' The result is assigned only here, so the early exit above leaves the function returning
		' Nothing.
		fMontaFiltroCrystal = vlFiltro
Fim: 
		Exit Function
Erro: 
		' When CR_TrataErros returns 5, execution resumes at the statement after the failing one;
		' any other result makes the function return "" and leave through Fim.
		If CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "fMontaFiltroCrystal") = 5 Then ' CRErr.ERRConcede Then
			Resume Next
		End If
		
		fMontaFiltroCrystal = ""
		Resume Fim
		
	End Function
End Module
