' Fills the list boxes and the payroll grid of a filter form from the database, one kind of filter
' per call. sCarregaDados finds the target list through pFiltros and picks a branch by the code in
' pIdxDad. Each branch builds a SQL string, runs it on HSIS.BDConexao and writes every row as a "
' - "-separated list item. Several branches read the Empresa filter's list (code 1) on the same
' form to restrict their query, so that list has to be filled before the lists that depend on it.
' The payroll branch walks oParamCalculo through MontaSet and LeProximo instead of a recordset,
' and normal ends, early exits and unresumed errors all meet at one cleanup label.
Option Strict Off
Option Explicit On

Imports ADODB
Imports VBLibrary

Partial Module B_Filtros
	
	''' <summary>
	''' pFrm is typed Object under Option Strict Off, so lstDados, chkHabilitado, msfFolha,
	''' mskCompetencia, optOrdem and txtCodGrupo are resolved only at run time and must exist on the
	''' form passed in. pFiltros is scanned from index 1, and each entry links a filter code (Dados)
	''' to the index of its controls on the form (Ordem). The first loop sets j to the Ordem of the
	''' entry whose Dados equals pIdxDad. If no entry matches, j keeps its default 0 and control
	''' array index 0 is used. pLoad marks the form-load call, which fills the company list and
	''' skips the payroll, rubrica and employee branches.
	''' </summary>
	Public Sub sCarregaDados(ByRef pFrm As Object, ByRef pFiltros() As TEstruturaFiltros, ByRef pIdxDad As Short, Optional ByRef pLoad As Boolean = False)
		
10000: 		On Error GoTo sCarregaDados_Error
		
10005: 		Dim oParam As oParamCalculo
10010: 		oParam = New oParamCalculo
10015: 		Dim rs As ADODB.Recordset
10020: 		Dim celOrigem, celEmp, i, j As Short
		Dim lRetErro As Short
10025: 		Dim habilitado As Boolean
10030: 		Dim LotacionalEmpresas, CargoEmpresas, Empresas, strEmp, lJoins, qry As String
10035: 		LotacionalEmpresas = ""
10040: 		CargoEmpresas = ""
10045: 		Empresas = ""
10050: 		strEmp = ""
10055: 		lJoins = ""
10060: 		qry = ""
		
10065: 		VisualBasic6_Support.Screen6.MousePointer = VBRUN.MousePointerConstants.vbHourglass
		
10070: 		For celOrigem = 1 To VB6ArrayMethods.UBound6(pFiltros, 1)
10075: 			If pFiltros(celOrigem).Dados = pIdxDad Then
10080: 				j = pFiltros(celOrigem).Ordem
10085: 				Exit For
10090: 			End If
10095: 		Next celOrigem
		
10100: 		Select Case pIdxDad
			' The company list is filled only on the load call, through CR_sCarregaEmpresasLstBox
			' with the user's name, level and company. Any later call for code 1 jumps straight to
			' the exit label, so the list and the user's selection in it stay as they are.
			Case 1 'Empresa
10105: 				If Not pLoad Then GoTo sCarregaDados_Exit
10110: 				CR_sCarregaEmpresasLstBox(pFrm.lstDados(j), HSIS.UsrNome, HSIS.UsrNivel, HSIS.CodEmpresa)

			' i becomes the index of the Empresa list. Every entry of that list is then processed,
			' selected or not, with one query each, so branches are appended grouped in the order
			' of the company list. The company code is the trimmed text before the first hyphen,
			' so "001 - X" gives "001". Only branches whose filHabilitado is 0 or null are listed.
			' When the user level is above 0 and CR_TipoRestricao is above 1, the join to
			' SIS_PERFIL_FILIAL keeps only branches linked to a profile of the user, matched on
			' the upper-cased user name. Single quotes are doubled inside each literal.
			Case 2 'Filial
				'Verifica se a Tag de 1 existe(Empresa)
10115: 				habilitado = False
10120: 				For celOrigem = 1 To VB6ArrayMethods.UBound6(pFiltros, 1)
10125: 					If pFiltros(celOrigem).Dados = 1 Then 'Empresa
10130: 						habilitado = True
10135: 						i = pFiltros(celOrigem).Ordem
10140: 						Exit For
10145: 					End If
10150: 				Next celOrigem
				
10155: 				pFrm.lstDados(j).Clear()
				
10160: 				For celOrigem = 0 To pFrm.lstDados(i).ListCount - 1
10165: 					strEmp = Trim(Mid(pFrm.lstDados(i).List(celOrigem), 1, InStr(1, pFrm.lstDados(i).List(celOrigem), "-") - 1))
						
10170: 					qry = "SELECT DISTINCT " & "F.filCodEmpresa," & "F.filNroFilial," & "F.filNomeFilial "
					
10175: 					If HSIS.UsrNivel > 0 And oModObj.CR_TipoRestricao > 1 Then

10180: 						qry = qry & " FROM FILIAL F,SIS_PERFIL_FILIAL PF"
10185: 						qry = qry & " WHERE F.filCodEmpresa = PF.CodEmpresa"
10190: 						qry = qry & " AND F.filNroFilial = PF.NroFilial"
10195: 						qry = qry & " AND F.filCodEmpresa = '" & Replace(strEmp, "'", "''") & "'"
10200: 						qry = qry & " AND (filHabilitado = 0 OR filHabilitado Is Null) "
10205: 						qry = qry & " AND PF.CodPerfil IN "
10210: 						qry = qry & " (SELECT UP.CodPerfil FROM SIS_USUARIO_PERFIL UP"
10215: 						qry = qry & " WHERE UP.CodUsuario='" & Replace(UCase(HSIS.UsrNome), "'", "''") & "')"
10220: 					Else
10225: 						qry = qry & " FROM FILIAL F"
10230: 						qry = qry & " WHERE F.filCodEmpresa = '" & Replace(strEmp, "'", "''") & "'"
10235: 						qry = qry & " AND (filHabilitado = 0 OR filHabilitado Is Null) "
10240: 					End If
					
10245: 					qry = qry & " ORDER BY F.filCodEmpresa, F.filNroFilial ASC"
					
					' The recordset from the previous company is closed before the next Execute
					' replaces it. The one from the last company is closed at the exit label.
					If Not rs Is Nothing Then rs.Close() : rs = Nothing
10250: 					rs = HSIS.BDConexao.Execute(qry)
					
10255: 					Do While Not rs.EOF
10260: 						pFrm.lstDados(j).AddItem(rs.Fields("filCodEmpresa").Value & " - " & oLib.CR_fAjustaDireita(rs.Fields("filNroFilial").Value, 4, "0") & " - " & rs.Fields("filNomeFilial").Value)
10265: 						rs.MoveNext()
10270: 					Loop 
10275: 				Next celOrigem
				
			' LotacionalEmpresas becomes the company list for the IN clause. When P_EmpLotac is
			' "000", lotations are read under company '000' only and items leave out the company
			' prefix. Without an Empresa filter, the logged company is used. With one, only the
			' selected companies are taken, and only when some but not all are selected. For
			' example, picking "001 - X" and "002 - Y" out of three gives '001','002' once the
			' trailing comma is cut. With none or all selected the list stays empty, the query has
			' no company condition, and every company's lotations come back. The code is padded or
			' cut to 17 characters so descriptions line up.
			Case 3 'Lotação
10280: 				habilitado = False
10285: 				For celOrigem = 1 To VB6ArrayMethods.UBound6(pFiltros, 1)
10290: 					If pFiltros(celOrigem).Dados = 1 Then 'Empresa
10295: 						habilitado = True
10300: 						i = pFiltros(celOrigem).Ordem
10305: 						Exit For
10310: 					End If
10315: 				Next celOrigem
				
10320: 				If P_EmpLotac = "000" Then
10325: 					LotacionalEmpresas = "'000'"
10330: 				Else
10335: 					If habilitado = False Then
10340: 						LotacionalEmpresas = "'" & Replace(HSIS.CodEmpresa, "'", "''") & "'"
10345: 					Else
10350: 						For celOrigem = 1 To VB6ArrayMethods.UBound6(pFiltros, 1)
10355: 							If pFiltros(celOrigem).Dados = 1 Then 'Empresa
10360: 								i = pFiltros(celOrigem).Ordem
10365: 								Exit For
10370: 							End If
10375: 						Next celOrigem
						
10380: 						If pFrm.lstDados(i).SelCount > 0 And pFrm.lstDados(i).SelCount <> pFrm.lstDados(i).ListCount Then
10385: 							For celOrigem = 0 To pFrm.lstDados(i).ListCount - 1
10390: 								If pFrm.lstDados(i).Selected(celOrigem) = True Then
10395: 									LotacionalEmpresas = LotacionalEmpresas & "'" & Replace(Trim(Mid(pFrm.lstDados(i).List(celOrigem), 1, InStr(1, pFrm.lstDados(i).List(celOrigem), "-") - 1)), "'", "''") & "',"
10400: 								End If
10405: 							Next celOrigem
10410: 							LotacionalEmpresas = Left(LotacionalEmpresas, VB6Methods.Len6(LotacionalEmpresas) - 1)
10415: 							qry = qry & LotacionalEmpresas
10420: 							qry = qry & ")"
10425: 						End If
10430: 					End If
10435: 				End If
				
10440: 				qry = "SELECT lotCodEmpresa, lotCodLotacao, lotDenominacao"
10445: 				qry = qry & " FROM "
10450: 				qry = qry & "LOTACAO"
				
10455: 				If Trim(LotacionalEmpresas) <> "" Then
10460: 					qry = qry & " WHERE "
10465: 					qry = qry & "LOTACAO.lotCodEmpresa IN (" & LotacionalEmpresas & ")"
10470: 					If pFrm.chkHabilitado(j).value = 0 Then
10475: 						qry = qry & " AND "
10480: 						qry = qry & "("
10485: 						qry = qry & "LOTACAO.lotHabilitado IS NULL"
10490: 						qry = qry & " OR "
10495: 						qry = qry & "LOTACAO.lotHabilitado = 0"
10500: 						qry = qry & ")"
10505: 					End If
10510: 				Else
10515: 					If pFrm.chkHabilitado(j).value = 0 Then
10520: 						qry = qry & " WHERE "
10525: 						qry = qry & "("
10530: 						qry = qry & "LOTACAO.lotHabilitado IS NULL"
10535: 						qry = qry & " OR "
10540: 						qry = qry & "LOTACAO.lotHabilitado = 0"
10545: 						qry = qry & ")"
10550: 					End If
10555: 				End If
10560: 				qry = qry & " ORDER BY "
10565: 				qry = qry & "LOTACAO.lotCodEmpresa ASC, LOTACAO.lotCodLotacao ASC"
10570: 				rs = HSIS.BDConexao.Execute(qry)
				
10575: 				pFrm.lstDados(j).Clear()
				
10580: 				If P_EmpLotac = "000" Then
10585: 					Do While Not rs.EOF
10590: 						pFrm.lstDados(j).AddItem(Left((rs.Fields("lotCodlotacao").Value & Space(17)), 17) & " - " & rs.Fields("lotDenominacao").Value)
10595: 						rs.MoveNext()
10600: 					Loop 
10605: 				Else
10610: 					Do While Not rs.EOF
10615: 						pFrm.lstDados(j).AddItem(rs.Fields("lotCodEmpresa").Value & " - " & Left((rs.Fields("lotCodlotacao").Value & Space(17)), 17) & " - " & rs.Fields("lotDenominacao").Value)
10620: 						rs.MoveNext()
10625: 					Loop 
10630: 				End If
				
			' Positions follow the lotation branch, but with P_EmpCargo and CES_CARGO. An
			' unchecked chkHabilitado(j) (value 0) keeps only positions whose Habilitado is null
			' or 0, and a checked box lists disabled ones too. The position code is padded or cut
			' to 8 characters, so "12" becomes "12" followed by six spaces.
			Case 4 'Cargo
10635: 				habilitado = False
10640: 				For celOrigem = 1 To VB6ArrayMethods.UBound6(pFiltros, 1)
10645: 					If pFiltros(celOrigem).Dados = 1 Then 'Empresa
10650: 						habilitado = True
10655: 						i = pFiltros(celOrigem).Ordem
10660: 						Exit For
10665: 					End If
10670: 				Next celOrigem
10675: 				If P_EmpCargo = "000" Then
10680: 					CargoEmpresas = "'000'"
10685: 				Else
10690: 					If habilitado = False Then
10695: 						CargoEmpresas = "'" & Replace(HSIS.CodEmpresa, "'", "''") & "'"
10700: 					Else
10705: 						For celOrigem = 1 To VB6ArrayMethods.UBound6(pFiltros, 1)
10710: 							If pFiltros(celOrigem).Dados = 1 Then 'Empresa
10715: 								i = pFiltros(celOrigem).Ordem
10720: 								Exit For
10725: 							End If
10730: 						Next celOrigem

10735: 						If pFrm.lstDados(i).SelCount > 0 And pFrm.lstDados(i).SelCount <> pFrm.lstDados(i).ListCount Then
10740: 							For celOrigem = 0 To pFrm.lstDados(i).ListCount - 1
10745: 								If pFrm.lstDados(i).Selected(celOrigem) = True Then
10750: 									CargoEmpresas = CargoEmpresas & "'" & Replace(Trim(Mid(pFrm.lstDados(i).List(celOrigem), 1, InStr(1, pFrm.lstDados(i).List(celOrigem), "-") - 1)), "'", "''") & "',"
10755: 								End If
10760: 							Next celOrigem
10765: 							CargoEmpresas = Left(CargoEmpresas, VB6Methods.Len6(CargoEmpresas) - 1)
10770: 							qry = qry & CargoEmpresas
10775: 							qry = qry & ")"
10780: 						End If
10785: 					End If
10790: 				End If
				
10795: 				qry = "SELECT CodEmpresa, CodCargo, Denominacao"
10800: 				qry = qry & " FROM "
10805: 				qry = qry & "CES_CARGO"
				
10810: 				If Trim(CargoEmpresas) <> "" Then
10815: 					qry = qry & " WHERE "
10820: 					qry = qry & "CES_CARGO.CodEmpresa IN (" & CargoEmpresas & ")"
10825: 					If pFrm.chkHabilitado(j).value = 0 Then
10830: 						qry = qry & " AND "
10835: 						qry = qry & "("
10840: 						qry = qry & "CES_CARGO.Habilitado IS NULL"
10845: 						qry = qry & " OR "
10850: 						qry = qry & "CES_CARGO.Habilitado = 0"
10855: 						qry = qry & ")"
10860: 					End If
10865: 				Else
10870: 					If pFrm.chkHabilitado(j).value = 0 Then
10875: 						qry = qry & " WHERE "
10880: 						qry = qry & "("
10885: 						qry = qry & "CES_CARGO.Habilitado IS NULL"
10890: 						qry = qry & " OR "
10895: 						qry = qry & "CES_CARGO.Habilitado = 0"
10900: 						qry = qry & ")"
10905: 					End If
10910: 				End If
10915: 				qry = qry & " ORDER BY "
10920: 				qry = qry & "CodEmpresa ASC, CodCargo ASC"
				
10925: 				rs = HSIS.BDConexao.Execute(qry)
				
10930: 				pFrm.lstDados(j).Clear()
				
10935: 				If P_EmpCargo = "000" Then
10940: 					Do While Not rs.EOF
10945: 						pFrm.lstDados(j).AddItem(Left((rs.Fields("CodCargo").Value & Space(8)), 8) & " - " & rs.Fields("Denominacao").Value)
10950: 						rs.MoveNext()
10955: 					Loop 
10960: 				Else
10965: 					Do While Not rs.EOF
10970: 						pFrm.lstDados(j).AddItem(rs.Fields("CodEmpresa").Value & " - " & Left((rs.Fields("CodCargo").Value & Space(8)), 8) & " - " & rs.Fields("Denominacao").Value)
10975: 						rs.MoveNext()
10980: 					Loop 
10985: 				End If
				
			' Unlike the lotation, position and cost-centre branches, groups use every entry of
			' the Empresa list whether it is selected or not. Without an Empresa filter, the
			' logged company is used. When the filter exists but its list is empty, no WHERE is
			' written, so neither the company condition nor the enabled condition applies and
			' every group is listed. ItemData receives grpCodGRPS, so callers read the code
			' without parsing the text, and that value has to convert to a number.
			Case 5 'Grupo
10990: 				habilitado = False
10995: 				For celOrigem = 1 To VB6ArrayMethods.UBound6(pFiltros, 1)
11000: 					If pFiltros(celOrigem).Dados = 1 Then 'Empresa
11005: 						habilitado = True
11010: 						i = pFiltros(celOrigem).Ordem
11015: 						Exit For
11020: 					End If
11025: 				Next celOrigem
				
11030: 				qry = "SELECT DISTINCT grpCodEmpresa, grpCodGRPS, grpDenominacao"
11035: 				qry = qry & " FROM "
11040: 				qry = qry & "GPRS"
				
11045: 				If Not habilitado Then
11050: 					qry = qry & " WHERE "
11055: 					qry = qry & "GPRS.grpCodEmpresa ='" & Replace(HSIS.CodEmpresa, "'", "''") & "'"
11060: 					If pFrm.chkHabilitado(j).value = 0 Then
11065: 						qry = qry & " AND "
11070: 						qry = qry & "("
11075: 						qry = qry & "GPRS.grpHabilitado IS NULL"
11080: 						qry = qry & " OR "
11085: 						qry = qry & "GPRS.grpHabilitado = 0"
11090: 						qry = qry & ")"
11095: 					End If
11100: 				Else
11105: 					If pFrm.lstDados(i).ListCount > 0 Then
11110: 						qry = qry & " WHERE "
11115: 						qry = qry & "GPRS.grpCodEmpresa IN ("
11120: 						For celOrigem = 0 To pFrm.lstDados(i).ListCount - 1
11125: 							strEmp = strEmp & "'" & Replace(Trim(Mid(pFrm.lstDados(i).List(celOrigem), 1, InStr(1, pFrm.lstDados(i).List(celOrigem), "-") - 1)), "'", "''") & "',"
11130: 						Next celOrigem
11135: 						strEmp = Left(strEmp, VB6Methods.Len6(strEmp) - 1)
11140: 						qry = qry & strEmp
11145: 						qry = qry & ")"
11150: 						If pFrm.chkHabilitado(j).value = 0 Then
11155: 							qry = qry & " AND "
11160: 							qry = qry & "("
11165: 							qry = qry & "GPRS.grpHabilitado IS NULL"
11170: 							qry = qry & " OR "
11175: 							qry = qry & "GPRS.grpHabilitado = 0"
11180: 							qry = qry & ")"
11185: 						End If
11190: 					End If
11195: 				End If
				
11200: 				qry = qry & " ORDER BY "
11205: 				qry = qry & "grpCodEmpresa ASC, grpCodGRPS ASC"
				
11210: 				rs = HSIS.BDConexao.Execute(qry)
				
11215: 				pFrm.lstDados(j).Clear()
11220: 				Do While Not rs.EOF
11225: 					pFrm.lstDados(j).AddItem(rs.Fields("grpCodEmpresa").Value & " - " & oLib.CR_fAjustaDireita(rs.Fields("grpCodGRPS").Value, 4, "0") & " - " & rs.Fields("grpDenominacao").Value)
11230: 					pFrm.lstDados(j).ItemData(pFrm.lstDados(j).NewIndex) = rs.Fields("grpCodGRPS").Value
11235: 					rs.MoveNext()
11240: 				Loop 
				
			' Person types come from the whole TIPO_PESSOA table, with no company or enabled
			' condition, as "code - name" ordered by code.
			Case 6 'Tipo_de_Pessoas
11245: 				qry = "SELECT tppCodTipoPessoa, tppDenominacao"
11250: 				qry = qry & " FROM "
11255: 				qry = qry & "TIPO_PESSOA"
11260: 				qry = qry & " ORDER BY "
11265: 				qry = qry & "TIPO_PESSOA.tppCodTipoPessoa ASC"
				
11270: 				rs = HSIS.BDConexao.Execute(qry)
				
11275: 				pFrm.lstDados(j).Clear()
11280: 				Do While Not rs.EOF
11285: 					pFrm.lstDados(j).AddItem(rs.Fields("tppCodTipoPessoa").Value & " - " & rs.Fields("tppDenominacao").Value)
11290: 					rs.MoveNext()
11295: 				Loop 
				
			' Statuses come from the whole SITUACAO table, in the same "code - name" layout
			' ordered by code.
			Case 7 'Situação
11300: 				qry = "SELECT cadCodDetAssunto, cadDenominacao"
11305: 				qry = qry & " FROM "
11310: 				qry = qry & "SITUACAO"
11315: 				qry = qry & " ORDER BY "
11320: 				qry = qry & "SITUACAO.cadCodDetAssunto ASC"
				
11325: 				rs = HSIS.BDConexao.Execute(qry)
				
11330: 				pFrm.lstDados(j).Clear()
11335: 				Do While Not rs.EOF
11340: 					pFrm.lstDados(j).AddItem(rs.Fields("cadCodDetAssunto").Value & " - " & rs.Fields("cadDenominacao").Value)
11345: 					rs.MoveNext()
11350: 				Loop 
				
			' Only BANCO_AGENCIA rows with bcoTipoBancoAgencia = 1 are listed. The enabled
			' condition depends on the module-level vFiltros(8).Habilitado as well as the
			' checkbox, not on pFiltros. It is added only when that flag is True and
			' chkHabilitado(j) is 0.
			Case 8 'Banco
11355: 				qry = "SELECT bcoCodBancoAgencia, bcoNomeBanco"
11360: 				qry = qry & " FROM "
11365: 				qry = qry & "BANCO_AGENCIA"
11370: 				qry = qry & " WHERE "
11375: 				qry = qry & "BANCO_AGENCIA.bcoTipoBancoAgencia = 1"
				
11380: 				If vFiltros(8).Habilitado = True And pFrm.chkHabilitado(j).value = 0 Then
11385: 					qry = qry & " AND "
11390: 					qry = qry & "("
11395: 					qry = qry & "BANCO_AGENCIA.bcoHabilitado IS NULL"
11400: 					qry = qry & " OR "
11405: 					qry = qry & "BANCO_AGENCIA.bcoHabilitado = 0"
11410: 					qry = qry & ")"
11415: 				End If
				
11420: 				qry = qry & " ORDER BY "
11425: 				qry = qry & "BANCO_AGENCIA.bcoCodBancoAgencia ASC"
				
11430: 				rs = HSIS.BDConexao.Execute(qry)
				
11435: 				pFrm.lstDados(j).Clear()
11440: 				Do While Not rs.EOF
11445: 					pFrm.lstDados(j).AddItem(rs.Fields("bcoCodBancoAgencia").Value & " - " & rs.Fields("bcoNomeBanco").Value)
11450: 					rs.MoveNext()
11455: 				Loop 
				
			' This branch is skipped on the load call. The grid is cleared by CR_sLimpaGrid and
			' written from row 1. If the Empresa filter is not visible, one pass runs for the
			' logged company. Otherwise one pass runs per selected company, or per company in the
			' list when none or all are selected, and the code comes from the first 3 characters
			' of the item. Each pass sets the connection, company, competence (Val of the mask
			' text, so empty gives 0) and ValidFolha 0, calls MontaSet, and reads until Retorno is
			' non-zero. Rows grow to keep one spare row: with Rows 2, writing row 1 moves
			' celOrigem to 2, above 1, so Rows becomes 3.
			Case 9 'Folha
11460: 				If pLoad Then GoTo sCarregaDados_Exit
				
11465: 				Call CR_sLimpaGrid(pFrm.msfFolha)
				
11470: 				If vFiltros(1).Visivel = False Then
11475: 					With oParam
11480: 						SetaConexao(.BD)
11485: 						.CodEmpresa = HSIS.CodEmpresa
11490: 						.DataCompetencia = Val(oModObj.GetTextBoxValue(CType(pFrm.mskCompetencia, VB6MaskEdBox)) & vbNullString)
11495: 						.ValidFolha = 0
11500: 						.MontaSet()
					
11505: 						celOrigem = 1
					
11510: 						Do While .Retorno = 0
11515: 							pFrm.msfFolha.Row = celOrigem
11520: 							pFrm.msfFolha.Col = 0
11525: 							pFrm.msfFolha.Text = .CodEmpresa
11530: 							pFrm.msfFolha.Col = 1
11535: 							pFrm.msfFolha.Text = VB6Methods.Format6(.CodFolha, "0#\.0#", 0, 0)
11540: 							pFrm.msfFolha.Col = 2
11545: 							pFrm.msfFolha.Text = oModObj.CR_fGetNomeFolha(P_EmpTpFolha, .CodFolha)
11550: 							pFrm.msfFolha.Col = 3
11555: 							pFrm.msfFolha.Text = VB6Methods.Format6(.DtInicVigencia, "dd/mm/yyyy", 0, 0)
11560: 							pFrm.msfFolha.Col = 4
11565: 							pFrm.msfFolha.Text = VB6Methods.Format6(.DtFimVigencia, "dd/mm/yyyy", 0, 0)
11570: 							pFrm.msfFolha.Col = 5
11575: 							pFrm.msfFolha.Text = F_fCaracFolhaLit(VB6SpecialMethods.ByVal6(.CaracFolha), oModObj.CR_fGetTipoFolha(P_EmpTpFolha, .CodFolha))
11580: 							pFrm.msfFolha.Col = 6
11585: 							pFrm.msfFolha.Text = ""
						
11590: 							celOrigem = celOrigem + 1
						
11595: 							If celOrigem > pFrm.msfFolha.Rows - 1 Then
11600: 								pFrm.msfFolha.Rows = celOrigem + 1
11605: 							End If
						
11610: 							.LeProximo()
11615: 						Loop 
11620: 					End With
11625: 				Else
11630: 					For celOrigem = 1 To VB6ArrayMethods.UBound6(pFiltros, 1)
11635: 						If pFiltros(celOrigem).Dados = 1 Then
11640: 							i = pFiltros(celOrigem).Ordem
11645: 							celOrigem = 0
11650: 							Exit For
11655: 						End If
11660: 					Next celOrigem
					
11665: 					If pFrm.lstDados(i).SelCount > 0 And pFrm.lstDados(i).SelCount <> pFrm.lstDados(i).ListCount Then
11670: 						For celEmp = 0 To pFrm.lstDados(i).ListCount - 1
11675: 							If pFrm.lstDados(i).Selected(celEmp) = True Then
11680: 								With oParam
11685: 									SetaConexao(.BD)
11690: 									.CodEmpresa = Trim(Left(pFrm.lstDados(i).List(celEmp), 3))
11695: 									.DataCompetencia = Val(oModObj.GetTextBoxValue(CType(pFrm.mskCompetencia, VB6MaskEdBox)) & vbNullString)
11700: 									.ValidFolha = 0
11705: 									.MontaSet()
								
11710: 									If celOrigem = 0 Then celOrigem = 1
11715: 									Do While .Retorno = 0
11720: 										pFrm.msfFolha.Row = celOrigem
11725: 										pFrm.msfFolha.Col = 0
11730: 										pFrm.msfFolha.Text = .CodEmpresa
11735: 										pFrm.msfFolha.Col = 1
11740: 										pFrm.msfFolha.Text = VB6Methods.Format6(.CodFolha, "0#\.0#", 0, 0)
11745: 										pFrm.msfFolha.Col = 2
11750: 										pFrm.msfFolha.Text = oModObj.CR_fGetNomeFolha(P_EmpTpFolha, .CodFolha)
11755: 										pFrm.msfFolha.Col = 3
11760: 										pFrm.msfFolha.Text = VB6Methods.Format6(.DtInicVigencia, "dd/mm/yyyy", 0, 0)
11765: 										pFrm.msfFolha.Col = 4
11770: 										pFrm.msfFolha.Text = VB6Methods.Format6(.DtFimVigencia, "dd/mm/yyyy", 0, 0)
11775: 										pFrm.msfFolha.Col = 5
11780: 										pFrm.msfFolha.Text = F_fCaracFolhaLit(VB6SpecialMethods.ByVal6(.CaracFolha), oModObj.CR_fGetTipoFolha(P_EmpTpFolha, .CodFolha))
11785: 										pFrm.msfFolha.Col = 6
11790: 										pFrm.msfFolha.Text = ""
									
11795: 										celOrigem = celOrigem + 1
									
11800: 										If celOrigem > pFrm.msfFolha.Rows - 1 Then
11805: 											pFrm.msfFolha.Rows = celOrigem + 1
11810: 										End If
									
11815: 										.LeProximo()
11820: 									Loop 
11825: 								End With
11830: 							End If
11835: 						Next celEmp
11840: 					Else
11845: 						For celEmp = 0 To pFrm.lstDados(i).ListCount - 1
11850: 							With oParam
11855: 								SetaConexao(.BD)
11860: 								.CodEmpresa = Trim(Left(pFrm.lstDados(i).List(celEmp), 3))
11865: 								.DataCompetencia = Val(oModObj.GetTextBoxValue(CType(pFrm.mskCompetencia, VB6MaskEdBox)) & vbNullString)
11870: 								.ValidFolha = 0
11875: 								.MontaSet()

11880: 								If celOrigem = 0 Then celOrigem = 1
11885: 								Do While .Retorno = 0
11890: 									pFrm.msfFolha.Row = celOrigem
11895: 									pFrm.msfFolha.Col = 0
11900: 									pFrm.msfFolha.Text = .CodEmpresa
11905: 									pFrm.msfFolha.Col = 1
11910: 									pFrm.msfFolha.Text = VB6Methods.Format6(.CodFolha, "0#\.0#", 0, 0)
11915: 									pFrm.msfFolha.Col = 2
11920: 									pFrm.msfFolha.Text = oModObj.CR_fGetNomeFolha(P_EmpTpFolha, .CodFolha)
11925: 									pFrm.msfFolha.Col = 3
11930: 									pFrm.msfFolha.Text = VB6Methods.Format6(.DtInicVigencia, "dd/mm/yyyy", 0, 0)
11935: 									pFrm.msfFolha.Col = 4
11940: 									pFrm.msfFolha.Text = VB6Methods.Format6(.DtFimVigencia, "dd/mm/yyyy", 0, 0)
11945: 									pFrm.msfFolha.Col = 5
11950: 									pFrm.msfFolha.Text = F_fCaracFolhaLit(VB6SpecialMethods.ByVal6(.CaracFolha), oModObj.CR_fGetTipoFolha(P_EmpTpFolha, .CodFolha))
11955: 									pFrm.msfFolha.Col = 6
11960: 									pFrm.msfFolha.Text = ""

11965: 									celOrigem = celOrigem + 1

11970: 									If celOrigem > pFrm.msfFolha.Rows - 1 Then
11975: 										pFrm.msfFolha.Rows = celOrigem + 1
11980: 									End If
11985: 									.LeProximo()
11990: 								Loop
11995: 							End With
12000: 						Next celEmp
12005: 					End If
					
12010: 				End If
				
			' This branch is skipped on the load call. It lists rubricas that occur in financial
			' records of the competence in mskCompetencia, joining header and detail on all six
			' shared keys. EMPRESA_DESCRITOR maps each record's company to dcrCodEmpRubrica, which
			' chooses the RUBRICA rows. When vFiltros(10).Grupo is set, GRUPAMENTO_RUBRICA
			' restricts rows to the group typed in txtCodGrupo(1), where non-numeric text gives
			' group 0. The subgroup is zero-padded to 4, so 7 becomes "0007", and every item is
			' preselected. The text that fMontaFiltroVB returns for code 9 is appended right after
			' the competence condition. ItemData keeps the rubrica code, and the code text is
			' padded or cut to 8.
			Case 10 'Rubrica
12015: 				If pLoad Then GoTo sCarregaDados_Exit
12020: 				If vFiltros(10).Grupo Then
12025: 					qry = "SELECT DISTINCT grrCodGrupo, grrCodSubGrupo, rubCodigoRubrica, rubDenominacao"
12030: 				Else
12035: 					qry = "SELECT DISTINCT rubCodigoRubrica, rubDenominacao"
12040: 				End If
12045: 				qry = qry & " FROM "
12050: 				qry = qry & "("
12055: 				qry = qry & "("
12060: 				qry = qry & "("
12065: 				qry = qry & "FICHAFINANC_HEADER INNER JOIN FICHAFINANC_DETALHE ON "
12070: 				qry = qry & "FICHAFINANC_HEADER.fihCaracFolha = FICHAFINANC_DETALHE.finCaracFolha"
12075: 				qry = qry & " AND "
12080: 				qry = qry & "FICHAFINANC_HEADER.fihDtInicVigencia = FICHAFINANC_DETALHE.finDtInicVigencia"
12085: 				qry = qry & " AND "
12090: 				qry = qry & "FICHAFINANC_HEADER.fihDataCompet = FICHAFINANC_DETALHE.finDataCompet"
12095: 				qry = qry & " AND "
12100: 				qry = qry & "FICHAFINANC_HEADER.fihTipoFolhaSecund = FICHAFINANC_DETALHE.finTipoFolhaSecund"
12105: 				qry = qry & " AND "
12110: 				qry = qry & "FICHAFINANC_HEADER.fihTipoFolha = FICHAFINANC_DETALHE.finTipoFolha"
12115: 				qry = qry & " AND "
12120: 				qry = qry & "FICHAFINANC_HEADER.fihCodPessoa = FICHAFINANC_DETALHE.finCodPessoa"
12125: 				qry = qry & ") "
12130: 				qry = qry & "INNER JOIN EMPRESA_DESCRITOR ON "
12135: 				qry = qry & "FICHAFINANC_HEADER.fihCodEmpresa = EMPRESA_DESCRITOR.dcrCodEmpresa"
12140: 				qry = qry & ") "
12145: 				qry = qry & "INNER JOIN RUBRICA ON "
12150: 				qry = qry & "FICHAFINANC_DETALHE.finCodigoRubrica = RUBRICA.rubCodigoRubrica"
12155: 				qry = qry & " AND "
12160: 				qry = qry & "EMPRESA_DESCRITOR.dcrCodEmpRubrica = RUBRICA.rubcodempresa"
12165: 				qry = qry & ") "
				
12170: 				If vFiltros(10).Grupo Then
12175: 					qry = qry & "INNER JOIN GRUPAMENTO_RUBRICA ON "
12180: 					qry = qry & "RUBRICA.rubCodigoRubrica = GRUPAMENTO_RUBRICA.grrCodigoRubrica"
12185: 					qry = qry & " AND "
12190: 					qry = qry & "RUBRICA.rubcodempresa = GRUPAMENTO_RUBRICA.grrCodEmpresa"
12195: 				End If
12200: 				qry = qry & " WHERE "
				
12205: 				If vFiltros(10).Grupo Then
12210: 					qry = qry & "GRUPAMENTO_RUBRICA.grrCodGrupo = " & CStr(Val("" & pFrm.txtCodGrupo(1).Text))
12215: 					qry = qry & " AND "
12220: 				End If
				
12225: 				qry = qry & "FICHAFINANC_HEADER.fihDataCompet = " & CStr(Val(oModObj.GetTextBoxValue(CType(pFrm.mskCompetencia, VB6MaskEdBox)) & vbNullString))
				
12230: 				qry = qry & fMontaFiltroVB(pFrm, pFiltros, 9)
				
12235: 				If pFrm.chkHabilitado(j).value = 0 Then
12240: 					qry = qry & " AND "
12245: 					qry = qry & "("
12250: 					qry = qry & "RUBRICA.rubHabilitada IS NULL"
12255: 					qry = qry & " OR "
12260: 					qry = qry & "RUBRICA.rubHabilitada = 0"
12265: 					qry = qry & ")"
12270: 				End If
				
12275: 				qry = qry & " ORDER BY "
12280: 				If vFiltros(10).Grupo Then
12285: 					qry = qry & "GRUPAMENTO_RUBRICA.grrCodSubGrupo ASC, RUBRICA.rubCodigoRubrica ASC"
12290: 				Else
12295: 					qry = qry & "RUBRICA.rubCodigoRubrica ASC"
12300: 				End If
				
12305: 				rs = HSIS.BDConexao.Execute(qry)
				
12310: 				pFrm.lstDados(j).Clear()
				
12315: 				If vFiltros(10).Grupo Then
12320: 					Do While Not rs.EOF
12325: 						pFrm.lstDados(j).AddItem(Right(VB6Methods.String6(4, "0") & rs.Fields("grrCodSubGrupo").Value, 4) & " - " & Left(rs.Fields("rubCodigoRubrica").Value & Space(8), 8) & " - " & rs.Fields("rubDenominacao").Value)
12330: 						pFrm.lstDados(j).ItemData(pFrm.lstDados(j).NewIndex) = (rs.Fields("rubCodigoRubrica").Value)
12335: 						pFrm.lstDados(j).Selected(pFrm.lstDados(j).NewIndex) = True
12340: 						rs.MoveNext()
12345: 					Loop 
12350: 				Else
12355: 					Do While Not rs.EOF
12360: 						pFrm.lstDados(j).AddItem(Left(rs.Fields("rubCodigoRubrica").Value & Space(8), 8) & " - " & rs.Fields("rubDenominacao").Value)
12365: 						pFrm.lstDados(j).ItemData(pFrm.lstDados(j).NewIndex) = (rs.Fields("rubCodigoRubrica").Value)
12370: 						rs.MoveNext()
12375: 					Loop 
12380: 				End If
				
			' This branch is skipped on the load call. The FROM part starts from SqlFrom and
			' appends the fMontaFiltroVB text of every filter in pFiltros, so all current
			' selections narrow the employee list. A visible vFiltros(9) reads the fih columns,
			' otherwise the mte columns. Rows sort by company and branch, then by name first when
			' optOrdem(0) is set or by external registration first otherwise. The name is trimmed
			' and padded or cut to 38, and a blank status becomes "1", shown as "01". ItemData
			' keeps the person code, and every item starts selected.
			Case 11 'Filtro_Funcionario
12385: 				If pLoad Then GoTo sCarregaDados_Exit
12390: 				pFrm.lstDados(j).Clear()
				
12395: 				lJoins = SqlFrom
				
12400: 				For celOrigem = 1 To VB6ArrayMethods.UBound6(pFiltros, 1)
12405: 					lJoins = lJoins & fMontaFiltroVB(pFrm, pFiltros, pFiltros(celOrigem).Dados)
12410: 				Next celOrigem
				
12415: 				If vFiltros(9).Visivel Then 'Pega por Pessoal_Fixo
12420: 					qry = "SELECT DISTINCT "
12425: 					qry = qry & "fihCodPessoa, fihCodEmpresa, fihNroFilial, fihNroMatrExterno, fihNomeExtenso, mteUltSituacao"
12430: 					qry = qry & lJoins
12435: 					qry = qry & " ORDER BY "
12440: 					qry = qry & "fihCodEmpresa ASC, fihNroFilial ASC"
12445: 					If pFrm.optOrdem(0).value = True Then
12450: 						qry = qry & ", fihNomeExtenso ASC, fihNroMatrExterno ASC, fihCodPessoa ASC"
12455: 					Else
12460: 						qry = qry & ", fihNroMatrExterno ASC, fihNomeExtenso ASC, fihCodPessoa ASC"
12465: 					End If
					
12470: 					rs = HSIS.BDConexao.Execute(qry)
					
12475: 					Do While Not rs.EOF
12480: 						pFrm.lstDados(j).AddItem(rs.Fields("fihCodEmpresa").Value & " - " & oLib.CR_fAjustaDireita(rs.Fields("fihNroFilial").Value, 4, "0") & " - " & oLib.CR_fAjustaDireita(rs.Fields("fihNroMatrExterno").Value, 10, "0") & " - " & Left(Trim(rs.Fields("fihNomeExtenso").Value) & Space(38), 38) & " - " & Right(VB6Methods.String6(2, "0") & If(Trim("" & rs.Fields("mteUltSituacao").Value) = "", "1", Trim("" & rs.Fields("mteUltSituacao").Value)), 2))
12485: 						pFrm.lstDados(j).ItemData(pFrm.lstDados(j).NewIndex) = rs.Fields("fihCodPessoa").Value
12490: 						pFrm.lstDados(j).Selected(pFrm.lstDados(j).NewIndex) = True
12495: 						rs.MoveNext()
12500: 					Loop 
12505: 				Else
12510: 					qry = "SELECT DISTINCT "
12515: 					qry = qry & "mteCodPessoa, mteCodEmpresa, mteNroFilial, mteNroMatrExterno, mteNomeExtenso, mteUltSituacao"
12520: 					qry = qry & lJoins
12525: 					qry = qry & " ORDER BY "
12530: 					qry = qry & "mteCodEmpresa ASC, mteNroFilial ASC"
12535: 					If pFrm.optOrdem(0).value = True Then
12540: 						qry = qry & ", mteNomeExtenso ASC, mteNroMatrExterno ASC, mteCodPessoa ASC"
12545: 					Else
12550: 						qry = qry & ", mteNroMatrExterno ASC, mteNomeExtenso ASC, mteCodPessoa ASC"
12555: 					End If
					
12560: 					rs = HSIS.BDConexao.Execute(qry)
					
12565: 					Do While Not rs.EOF
12570: 						pFrm.lstDados(j).AddItem(rs.Fields("mteCodEmpresa").Value & " - " & oLib.CR_fAjustaDireita(rs.Fields("mteNroFilial").Value, 4, "0") & " - " & oLib.CR_fAjustaDireita(rs.Fields("mteNroMatrExterno").Value, 10, "0") & " - " & Left(Trim(rs.Fields("mteNomeExtenso").Value) & Space(38), 38) & " - " & Right(VB6Methods.String6(2, "0") & If(Trim("" & rs.Fields("mteUltSituacao").Value) = "", "1", Trim("" & rs.Fields("mteUltSituacao").Value)), 2))
12575: 						pFrm.lstDados(j).ItemData(pFrm.lstDados(j).NewIndex) = (rs.Fields("mteCodPessoa").Value)
12580: 						pFrm.lstDados(j).Selected(pFrm.lstDados(j).NewIndex) = True
12585: 						rs.MoveNext()
12590: 					Loop 
12595: 				End If
				
			' Cost centres follow the lotation branch, but with P_EmpCCusto, Empresas and
			' CENTRO_CUSTO. A "000" setting reads only company '000' and drops the company prefix.
			' None or all selected companies leave no company condition at all. The code is padded
			' or cut to 17 characters.
			Case 12 'C_Custo
12600: 				habilitado = False
12605: 				For celOrigem = 1 To VB6ArrayMethods.UBound6(pFiltros, 1)
12610: 					If pFiltros(celOrigem).Dados = 1 Then 'Empresa
12615: 						habilitado = True
12620: 						i = pFiltros(celOrigem).Ordem
12625: 						Exit For
12630: 					End If
12635: 				Next celOrigem
12640: 				If P_EmpCCusto = "000" Then
12645: 					Empresas = "'000'"
12650: 				Else
12655: 					If habilitado = False Then
12660: 						Empresas = "'" & Replace(HSIS.CodEmpresa, "'", "''") & "'"
12665: 					Else
12670: 						For celOrigem = 1 To VB6ArrayMethods.UBound6(pFiltros, 1)
12675: 							If pFiltros(celOrigem).Dados = 1 Then 'Empresa
12680: 								i = pFiltros(celOrigem).Ordem
12685: 								Exit For
12690: 							End If
12695: 						Next celOrigem
						
12700: 						If pFrm.lstDados(i).SelCount > 0 And pFrm.lstDados(i).SelCount <> pFrm.lstDados(i).ListCount Then
12705: 							For celOrigem = 0 To pFrm.lstDados(i).ListCount - 1
12710: 								If pFrm.lstDados(i).Selected(celOrigem) = True Then
12715: 									Empresas = Empresas & "'" & Replace(Trim(Mid(pFrm.lstDados(i).List(celOrigem), 1, InStr(1, pFrm.lstDados(i).List(celOrigem), "-") - 1)), "'", "''") & "',"
12720: 								End If
12725: 							Next celOrigem
12730: 							Empresas = Left(Empresas, VB6Methods.Len6(Empresas) - 1)
12735: 							qry = qry & Empresas
12740: 							qry = qry & ")"
12745: 						End If
12750: 					End If
12755: 				End If
				
12760: 				qry = "SELECT ccuCodEmpresa, ccuCodCentroCusto, ccuDenominacao"
12765: 				qry = qry & " FROM "
12770: 				qry = qry & "CENTRO_CUSTO"
				
12775: 				If Trim(Empresas) <> "" Then
12780: 					qry = qry & " WHERE "
12785: 					qry = qry & "CENTRO_CUSTO.ccuCodEmpresa IN (" & Empresas & ")"
12790: 					If pFrm.chkHabilitado(j).value = 0 Then
12795: 						qry = qry & " AND "
12800: 						qry = qry & "("
12805: 						qry = qry & "CENTRO_CUSTO.ccuHabilitado IS NULL"
12810: 						qry = qry & " OR "
12815: 						qry = qry & "CENTRO_CUSTO.ccuHabilitado = 0"
12820: 						qry = qry & ")"
12825: 					End If
12830: 				Else
12835: 					If pFrm.chkHabilitado(j).value = 0 Then
12840: 						qry = qry & " WHERE "
12845: 						qry = qry & "("
12850: 						qry = qry & "CENTRO_CUSTO.ccuHabilitado IS NULL"
12855: 						qry = qry & " OR "
12860: 						qry = qry & "CENTRO_CUSTO.ccuHabilitado = 0"
12865: 						qry = qry & ")"
12870: 					End If
12875: 				End If
12880: 				qry = qry & " ORDER BY "
12885: 				qry = qry & "ccuCodEmpresa ASC, ccuCodCentroCusto ASC"
				
12890: 				rs = HSIS.BDConexao.Execute(qry)
				
12895: 				pFrm.lstDados(j).Clear()
				
12900: 				If P_EmpCCusto = "000" Then
12905: 					Do While Not rs.EOF
12910: 						pFrm.lstDados(j).AddItem(Left((rs.Fields("ccuCodCentroCusto").Value & Space(17)), 17) & " - " & rs.Fields("ccuDenominacao").Value)
12915: 						rs.MoveNext()
12920: 					Loop 
12925: 				Else
12930: 					Do While Not rs.EOF
12935: 						pFrm.lstDados(j).AddItem(rs.Fields("ccuCodEmpresa").Value & " - " & Left((rs.Fields("ccuCodCentroCusto").Value & Space(17)), 17) & " - " & rs.Fields("ccuDenominacao").Value)
12940: 						rs.MoveNext()
12945: 					Loop 
12950: 				End If

			' Receipt codes come from the whole CODRECEB table as "code - name", with no company
			' or enabled condition.
			Case 13 'Cod_Receb
12955: 				qry = "SELECT cadCodDetAssunto, cadDenominacao"
12960: 				qry = qry & " FROM "
12965: 				qry = qry & "CODRECEB"
12970: 				qry = qry & " ORDER BY "
12975: 				qry = qry & "CODRECEB.cadCodDetAssunto ASC"
				
12980: 				rs = HSIS.BDConexao.Execute(qry)
				
12985: 				pFrm.lstDados(j).Clear()
12990: 				Do While Not rs.EOF
12995: 					pFrm.lstDados(j).AddItem(rs.Fields("cadCodDetAssunto").Value & " - " & rs.Fields("cadDenominacao").Value)
13000: 					rs.MoveNext()
13005: 				Loop 
				
			' Labour types come from MAOOBRA with the code padded or cut to 2 characters, so "A"
			' is shown as "A " before the separator.
			Case 14 'Mao_de_Obras
13010: 				qry = "SELECT cadCodDetAssunto, cadDenominacao"
13015: 				qry = qry & " FROM "
13020: 				qry = qry & "MAOOBRA"
13025: 				qry = qry & " ORDER BY "
13030: 				qry = qry & "MAOOBRA.cadCodDetAssunto ASC"
				
13035: 				rs = HSIS.BDConexao.Execute(qry)
				
13040: 				pFrm.lstDados(j).Clear()
13045: 				Do While Not rs.EOF
13050: 					pFrm.lstDados(j).AddItem(Left((rs.Fields("cadCodDetAssunto").Value & Space(2)), 2) & " - " & rs.Fields("cadDenominacao").Value)
13055: 					rs.MoveNext()
13060: 				Loop 
				
			' Teams come from the whole PROJETO_TIME table, with the code padded or cut to 17
			' characters and no company or enabled condition.
			Case 15 'Projeto Time
13065: 				qry = "SELECT CodTime, Denominacao"
13070: 				qry = qry & " FROM "
13075: 				qry = qry & "PROJETO_TIME"
13080: 				qry = qry & " ORDER BY "
13085: 				qry = qry & "PROJETO_TIME.CodTime ASC"
				
13090: 				rs = HSIS.BDConexao.Execute(qry)
				
13095: 				pFrm.lstDados(j).Clear()
13100: 				Do While Not rs.EOF
13105: 					pFrm.lstDados(j).AddItem(Left((rs.Fields("CodTime").Value & Space(17)), 17) & " - " & rs.Fields("Denominacao").Value)
13110: 					rs.MoveNext()
13115: 				Loop 
				
			' Dependency types come from TIPO_DEPEND, with the code padded or cut to 2 characters
			' and ordered by that code.
			Case 16 'Tipo de Dependencia
13120: 				qry = "SELECT tdpTipoDepend, tdpDescTpDepend"
13125: 				qry = qry & " FROM "
13130: 				qry = qry & "TIPO_DEPEND"
13135: 				qry = qry & " ORDER BY "
13140: 				qry = qry & "TIPO_DEPEND.tdpTipoDepend ASC"
				
13145: 				rs = HSIS.BDConexao.Execute(qry)
				
13150: 				pFrm.lstDados(j).Clear()
13155: 				Do While Not rs.EOF
13160: 					pFrm.lstDados(j).AddItem(Left((rs.Fields("tdpTipoDepend").Value & Space(2)), 2) & " - " & rs.Fields("tdpDescTpDepend").Value)
13165: 					rs.MoveNext()
13170: 				Loop 
				
			' Benefit types come from TIPBENEF, with the same 2-character code layout as the
			' labour branch.
			Case 17 'Tipo de Beneficio
13175: 				qry = "SELECT cadCodDetAssunto, cadDenominacao"
13180: 				qry = qry & " FROM "
13185: 				qry = qry & "TIPBENEF"
13190: 				qry = qry & " ORDER BY "
13195: 				qry = qry & "TIPBENEF.cadCodDetAssunto ASC"
				
13200: 				rs = HSIS.BDConexao.Execute(qry)
				
13205: 				pFrm.lstDados(j).Clear()
13210: 				Do While Not rs.EOF
13215: 					pFrm.lstDados(j).AddItem(Left((rs.Fields("cadCodDetAssunto").Value & Space(2)), 2) & " - " & rs.Fields("cadDenominacao").Value)
13220: 					rs.MoveNext()
13225: 				Loop 
				
			' Benefit write-off reasons come from BXDBENEF, with the same 2-character code layout
			' as the labour branch.
			Case 18 'Baixa de Benef
13230: 				qry = "SELECT cadCodDetAssunto, cadDenominacao"
13235: 				qry = qry & " FROM "
13240: 				qry = qry & "BXDBENEF"
13245: 				qry = qry & " ORDER BY "
13250: 				qry = qry & "BXDBENEF.cadCodDetAssunto ASC"
				
13255: 				rs = HSIS.BDConexao.Execute(qry)
				
13260: 				pFrm.lstDados(j).Clear()
13265: 				Do While Not rs.EOF
13270: 					pFrm.lstDados(j).AddItem(Left((rs.Fields("cadCodDetAssunto").Value & Space(2)), 2) & " - " & rs.Fields("cadDenominacao").Value)
13275: 					rs.MoveNext()
13280: 				Loop 
				
13285: 		End Select
		
13290:
' A pIdxDad outside 1 to 18 matches no case and arrives here with the target list untouched. The
' label also serves the pLoad early jumps and the handler's Resume. It closes the recordset when
' one exists, releases oParam and sets back the default pointer in place of the hourglass shown at
' the start.
sCarregaDados_Exit:
13295: 		If Not rs Is Nothing Then rs.Close()
13300: 		rs = Nothing
		
13305: 		oParam = Nothing
13310: 		VisualBasic6_Support.Screen6.MousePointer = VBRUN.MousePointerConstants.vbDefault
		
13315: 		Exit Sub
		
13320:
' The numeric labels on each statement are what Erl reports, so the message sent to CR_TrataErros
' can point at the failing statement. Removing or renumbering them makes that text useless. A
' return of 5 resumes at the next statement, and any other value goes to the cleanup. The result
' goes into lRetErro, so after a resumed error j still holds the target list index.
sCarregaDados_Error:
		
13325: 		lRetErro = oErr.CR_TrataErros(Err.Number, ErrorToString, 0, "sCarregaDados Nr.Lin.: " & CStr(Erl))
13330: 		If lRetErro = 5 Then Resume Next
13335: 		Resume sCarregaDados_Exit
13340: 		Resume 
	End Sub

	
End Module
