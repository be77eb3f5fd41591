' Partial form code that lets the user pick fields and filters. Checking a filter box reloads that
' filter's data through B_Filtros.sCarregaDados. Two lstCampos lists work as a pair, and the
' button with the same index moves the selected entries from one list to the other. The up/down
' buttons hand their index to sReMontagemListBox. The bLoad flag is passed to the filter loader
' and, while True, blocks the move buttons.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class f77ExpColaboradores
	Inherits VBLibrary.VB6Form
	
	Private o76InformacaoAlvo As o76InformacaoAlvo
	Private oBancoAgrupamento As oBancoAgrupamento
	Private oBancoGrupo As oBancoGrupo
	''' <summary>
	''' Indexed with the same Index as the chkHabilitado control array, so each checkbox needs a
	''' matching filter entry.
	''' </summary>
	Private vFiltros() As TEstruturaFiltros
	
	Private vEstruturaCampos() As TEstruturaCampos
	Const iTipoForm As Short = 30
	''' <summary>The griTipoBanco of this form's saved queries (the PL1 picklist lists griTipoBanco = 30).</summary>
	Private Enum eTipoConexao
		eTpSqlServer = 30
	End Enum

	
	Private iIdxBanco As Short
	Private iIdxFolha As Short
	Private iIdxRubri As Short
	Private iQtdFolha As Short
	Private iInclusao As Short
	''' <summary>
	''' While True, cmdAdicionaOuRemove_Click returns at once.
	''' </summary>
	Private bLoad As Boolean
	Private bBuscaConsulta As Boolean

	Private components As System.ComponentModel.IContainer
	Public cmdPLst As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)
	Public cmdCimaOuBaixo As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)
	Public opFormato As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
	Public fraDatas As VBLibrary.VB6ControlArray(Of VBLibrary.VB6Frame)
	Public mskDataIni As VBLibrary.VB6ControlArray(Of VBLibrary.VB6MaskEdBox)
	Public mskDataFim As VBLibrary.VB6ControlArray(Of VBLibrary.VB6MaskEdBox)
	Public lblDataIni As VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)
	Public lblDataFim As VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)
	Public cmdTodDes2 As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)
	Public cmdTodSel2 As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)
	Public lstCampos As VBLibrary.VB6ControlArray(Of VBLibrary.VB6ListBox)
	Public cmdAdicionaOuRemove As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)
	Public fraDados As VBLibrary.VB6ControlArray(Of VBLibrary.VB6Frame)
	Public optTipoBanco As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
	Public optOrdem As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
	Public chkHabilitado As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CheckBox)
	Public txtCodGrupo As VBLibrary.VB6ControlArray(Of VBLibrary.VB6TextBox)
	Public lblGrupo As VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)
	Public lblDenominacaoGrupo As VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)
	Public lstDados As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CheckedListBox)
	Public cmdTodDes As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)
	Public cmdTodSel As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)
	Public lblDados As VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)

	Private Sub ChkHabilitado_Click(ByRef Index As Short)
		B_Filtros.sCarregaDados(Me, vFiltros, vFiltros(Index).Dados, bLoad)
	End Sub
	
    '   Adiciona Campos pressionando o Botão
    Private Sub cmdAdicionaOuRemove_Click(ByRef Index As Short)
		
		Dim iIdx As Short
		Dim iQtd As Short
		Dim iIdx2 As Short
		
		If bLoad Then Exit Sub
		If lstCampos(Index).SelCount < 1 Then Exit Sub
		
		' Index 0 sends items to list 1, and any other Index sends them to list 0.
		If Index = 0 Then
			iIdx2 = 1
		Else
			iIdx2 = 0
		End If
		
		iIdx = lstCampos(Index).ListCount - 1
		iQtd = 0
		' iIdx drops by one on each removal, so the loop stops at the shrinking end. For example,
		' with A, B and C where A and B are selected, A moves, then B moves when it slides to
		' position 0, then C is kept. Moved items are appended in their original order.
		Do While iQtd <= iIdx
			If lstCampos(Index).Selected(iQtd) = True Then
				
				lstCampos(iIdx2).AddItem(lstCampos(Index).List(iQtd), -1)
				' NewIndex is the position of the item just added, so its ItemData travels with
				' its text.
				lstCampos(iIdx2).ItemData(lstCampos(iIdx2).NewIndex) = lstCampos(Index).ItemData(iQtd)
				
				lstCampos(Index).RemoveItem(iQtd)
				
				' Steps back because the next item has slid into the removed slot.
				iQtd = iQtd - 1
				iIdx = iIdx - 1
			End If
			iQtd = iQtd + 1
		Loop
		
    End Sub
	
    Private Sub cmdCimaOuBaixo_Click(ByRef Index As Short)
        sReMontagemListBox(Index)
    End Sub
End Class
