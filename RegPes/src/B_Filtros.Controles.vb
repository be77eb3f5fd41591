' Builds a form's filter tabs at run time from an array of filter descriptions. For each visible
' filter it adds a tab, loads a new element of each control array at the same index, docks it
' inside that tab and lays the controls out in twips. The filter's Dados code then picks the extra
' layout: shared single controls such as the bank, payroll or item-group panels are moved into
' that tab. The array positions of the payroll, bank and item filters are handed back through the
' ByRef parameters, with -1 when a filter is absent.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Module B_Filtros
	
	
	Public Sub sAjustaControles(ByRef pFrm As Object, ByRef pFiltros() As TEstruturaFiltros, ByRef rIdxFolha As Short, ByRef rIdxBanco As Short, ByRef rIdxRubri As Short)
		
		Dim i As Short
		Dim nIndice As Short
		
		On Error GoTo LocalErr
		
		' Clearing the tabs restarts tab numbering at 1, so the counter below lines up with
		' Tabs.Item.
		pFrm.TabStrip1.Tabs.Clear()
		
		' These return pFiltros positions, not tab numbers; -1 tells the caller the filter is
		' absent or hidden.
		rIdxFolha = - 1
		rIdxBanco = - 1
		rIdxRubri = - 1
		
		' Element 0 is skipped. If only filters 2 and 4 are visible, they get tabs 1 and 2, and
		' rIdx values would be 2 or 4.
		For i = 1 To VBLibrary.VB6ArrayMethods.UBound6(pFiltros, 1)
			
			If pFiltros(i).Visivel Then
				
				pFrm.TabStrip1.Tabs.Add( , , pFiltros(i).Guia)
				
				If pFiltros(i).Dados = 10 Then rIdxRubri = i
				
				' nIndice starts at 0, so it counts visible filters from 1 and gives both the tab
				' number and the control-array index.
				nIndice = nIndice + 1
				
				pFrm.fraDados.Load(nIndice)
				pFrm.fraDados(nIndice).Visible = True
				
				pFrm.fraDados(nIndice).Caption = ""
				
				' Putting the frame inside the tab's own object makes it show and hide with that
				' tab.
				pFrm.fraDados(nIndice).Container = pFrm.TabStrip1.Tabs.Item(nIndice).Object
				pFrm.fraDados(nIndice).Move(0, 0, pFrm.TabStrip1.ClientWidth, pFrm.TabStrip1.ClientHeight)
				
				pFrm.lblDados.Load(nIndice)
				pFrm.lblDados(nIndice).Container = pFrm.fraDados(nIndice)
				pFrm.lblDados(nIndice).Visible = True
				pFrm.lblDados(nIndice).Top = 300
				pFrm.lblDados(nIndice).Left = 120
				pFrm.lblDados(nIndice).Caption = pFiltros(i).Label
				
				pFrm.lstDados.Load(nIndice)
				pFrm.lstDados(nIndice).Container = pFrm.fraDados(nIndice)
				pFrm.lstDados(nIndice).Visible = True
				pFrm.lstDados(nIndice).Top = 600
				pFrm.lstDados(nIndice).Left = 120
				' The list spans from 600 down to 500 above the frame bottom, which leaves a row
				' for the buttons and check box.
				pFrm.lstDados(nIndice).height = pFrm.fraDados(nIndice).height - 1100
				pFrm.lstDados(nIndice).width = pFrm.fraDados(nIndice).width - 240
				
				pFrm.cmdTodSel.Load(nIndice)
				pFrm.cmdTodSel(nIndice).Container = pFrm.fraDados(nIndice)
				pFrm.cmdTodSel(nIndice).Visible = True
				pFrm.cmdTodSel(nIndice).Top = pFrm.fraDados(nIndice).height - (pFrm.cmdTodSel(nIndice).height + 120)
				' Both buttons sit in the bottom-right corner. With a frame width of 6000 and
				' button widths of 1000, cmdTodSel.Left is 4880 and cmdTodDes.Left is 3760.
				pFrm.cmdTodSel(nIndice).Left = pFrm.fraDados(nIndice).width - (pFrm.cmdTodSel(nIndice).width + 120)
				
				pFrm.cmdTodDes.Load(nIndice)
				pFrm.cmdTodDes(nIndice).Container = pFrm.fraDados(nIndice)
				pFrm.cmdTodDes(nIndice).Visible = True
				pFrm.cmdTodDes(nIndice).Top = pFrm.fraDados(nIndice).height - (pFrm.cmdTodDes(nIndice).height + 120)
				pFrm.cmdTodDes(nIndice).Left = pFrm.cmdTodSel(nIndice).Left - (pFrm.cmdTodDes(nIndice).width + 120)
				
				pFrm.chkHabilitado.Load(nIndice)
				pFrm.chkHabilitado(nIndice).Container = pFrm.fraDados(nIndice)
				' The check box shows only for filters flagged Habilitado. Where a case below sets
				' its caption, it also starts checked (value 1).
				pFrm.chkHabilitado(nIndice).Visible = pFiltros(i).Habilitado
				pFrm.chkHabilitado(nIndice).Top = pFrm.fraDados(nIndice).height - (pFrm.chkHabilitado(nIndice).height + 120)
				pFrm.chkHabilitado(nIndice).Left = 120
				pFrm.chkHabilitado(nIndice).Caption = ""
				
				' Codes with an empty case keep the default layout and a blank check-box caption.
				Select Case pFiltros(i).Dados
					
					Case 1
						
					Case 2
						
					Case 3
						pFrm.chkHabilitado(nIndice).Caption = "Visualiza Lotações desabilitadas"
						pFrm.chkHabilitado(nIndice).value = 1
						
					Case 4
						pFrm.chkHabilitado(nIndice).Caption = "Visualiza Cargos desabilitados"
						pFrm.chkHabilitado(nIndice).value = 1
						
					Case 5
						pFrm.chkHabilitado(nIndice).Caption = "Visualiza GPS desabilitadas"
						pFrm.chkHabilitado(nIndice).value = 1
						
					Case 6
						
					Case 7
						
					Case 8
						rIdxBanco = i
						' fraGrupoBancario is a single control, so if several filters had code 8,
						' the last one processed would own it.
						pFrm.fraGrupoBancario.Container = pFrm.fraDados(nIndice)
						pFrm.fraGrupoBancario.Visible = True
						pFrm.fraGrupoBancario.BorderStyle = 0
						pFrm.fraGrupoBancario.Top = 140
						pFrm.fraGrupoBancario.Left = 2250
						
						pFrm.lstDados(nIndice).Container = pFrm.fraDados(nIndice)
						pFrm.lstDados(nIndice).Visible = True
						pFrm.lstDados(nIndice).Top = 600
						pFrm.lstDados(nIndice).Left = 120
						' The list is 600 shorter than the default to make room for
						' fraDadosEmpresa at the bottom; the check box moves to the top of that
						' band.
						pFrm.lstDados(nIndice).height = pFrm.fraDados(nIndice).height - 1700
						pFrm.lstDados(nIndice).width = pFrm.fraDados(nIndice).width - 240
						
						pFrm.fraDadosEmpresa.Container = pFrm.fraDados(nIndice)
						pFrm.fraDadosEmpresa.Visible = True
						pFrm.fraDadosEmpresa.Top = pFrm.fraDados(nIndice).height - (pFrm.fraDadosEmpresa.height + 120)
						pFrm.fraDadosEmpresa.Left = 120
						
						pFrm.chkHabilitado(nIndice).Container = pFrm.fraDados(nIndice)
						pFrm.chkHabilitado(nIndice).Top = pFrm.fraDados(nIndice).height - 1100
						pFrm.chkHabilitado(nIndice).Left = pFrm.fraDados(nIndice).width - 3200
						pFrm.chkHabilitado(nIndice).Caption = "Visualiza Bancos desabilitados"
						pFrm.chkHabilitado(nIndice).value = 1
						
						
					Case 9
						rIdxFolha = i
						' The payroll tab shows a grid instead of a list, so the list element just
						' loaded is removed.
						pFrm.lstDados.UnLoad(nIndice)
						pFrm.mskCompetencia.Container = pFrm.fraDados(nIndice)
						pFrm.mskCompetencia.Visible = True
						pFrm.mskCompetencia.Top = 240
						pFrm.mskCompetencia.Left = pFrm.lblDados(nIndice).Left + pFrm.lblDados(nIndice).width + 75
						
						pFrm.msfFolha.Container = pFrm.fraDados(nIndice)
						pFrm.msfFolha.Visible = True
						pFrm.msfFolha.Top = 600
						pFrm.msfFolha.Left = 120
						pFrm.msfFolha.height = pFrm.fraDados(nIndice).height - 1200
						pFrm.msfFolha.width = pFrm.fraDados(nIndice).width - 240
						
						sMontaGridFolha(pFrm.msfFolha)
						
					Case 10
						rIdxRubri = i
						
						pFrm.fraGrupoRubrica.Container = pFrm.fraDados(nIndice)
						' The item-group panel is shown only when the filter's Grupo flag is set.
						pFrm.fraGrupoRubrica.Visible = pFiltros(i).Grupo
						pFrm.fraGrupoRubrica.BorderStyle = 0
						pFrm.fraGrupoRubrica.Top = 90
						pFrm.fraGrupoRubrica.Left = 2960
						
						pFrm.chkHabilitado(nIndice).Caption = "Visualiza Rubricas desabilitadas"
						pFrm.chkHabilitado(nIndice).value = 1
						
					Case 11
						
						' The list is 200 shorter here to leave space for fraOrdemEmissao, which
						' is anchored at the bottom-left.
						pFrm.lstDados(nIndice).height = pFrm.fraDados(nIndice).height - 1300
						
						pFrm.chkHabilitado(nIndice).Caption = "Visualiza Demitidos"
						pFrm.chkHabilitado(nIndice).value = 1
						pFrm.chkHabilitado(nIndice).Left = 3000
						
						pFrm.fraOrdemEmissao.Container = pFrm.fraDados(nIndice)
						pFrm.fraOrdemEmissao.Top = pFrm.fraDados(nIndice).height - (pFrm.fraOrdemEmissao.height + 120)
						pFrm.fraOrdemEmissao.Left = 120
						
					Case 12
						pFrm.chkHabilitado(nIndice).Caption = "Visualiza Centro de Custos desabilitados"
						pFrm.chkHabilitado(nIndice).value = 1
						
					Case 13
						
					Case 14
						
					Case 15
						
					Case 16
						
					Case 17
						
					Case 18
						
					Case 19
						
					Case 20
						pFrm.chkHabilitado(nIndice).Caption = "Visualiza Benefícios desabilitados"
						pFrm.chkHabilitado(nIndice).value = 1
						
				End Select
				
				
			End If
			
		Next 
		
LocalExit: 
		Exit Sub
		
LocalErr: 
		
		' If the handler returns vbIgnore, the failing statement is skipped and layout continues;
		' otherwise the routine ends with whatever was built so far.
		If oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "sAjustaControles") = vbIgnore Then Resume Next
		Resume LocalExit
	End Sub
End Module
