' Event handlers for a form that checks database prerequisites, builds a set of filter tabs and a
' field list, then keeps the filters' data in step with user actions. Form_Load builds the filter
' array vFiltros and the field structure vEstruturaCampos, and loads each filter's data while
' bLoad is True. sAjustaControles fills iIdxFolha, iIdxBanco and iIdxRubri, which the code treats
' as absent when they are -1. Later handlers reload a filter through B_Filtros.sCarregaDados,
' picking the vFiltros entry by its numeric Dados code. fGeraHeader turns the chosen fields into a
' header line.
Option Strict Off
Option Explicit On

Imports VBLibrary

Partial Friend Class f77ExpColaboradores
	Inherits VB6Form

	Private Sub Form_Load() Handles MyBase.Load
		CR77Lib.setaHelpContextID(Me)

		Dim sMaq, sBase As String
		Dim iPosSP, iPosBarra, iServPack As Short
		sMaq = ""
		sBase = ""

		Me.Icon = CR77LibView.FMDI.Icon
		Me.Top = 100
		Me.Left = 100

		' The service pack number is the text between "SP" and the next ")". For a version string
		' containing "SP17)", the substring starts two characters after "S", runs up to ")", and
		' gives 17.
		sBase = oModObj.CR_f76GetDBVersao()
		iPosSP = InStr(sBase, "SP")
		iPosBarra = InStr(iPosSP, sBase, ")")
		iServPack = CType(Val(Mid(sBase, iPosSP + 2, iPosBarra - (iPosSP + 2))), Short)
		' The service checks run only below 18. With 18 or more, every command stays enabled.
		If iServPack < 18 Then
			' If this column check fails, the message asks for both services. If it passes, only
			' service 609 is checked. In both failure cases the same three commands are disabled,
			' and the form still opens.
			If oModObj.CR_f77ExisteColunaTabela("SIS_CONTROLE_SERVICO", "*") Then
				If Not oModObj.CR_f77ExecutouServico("7770", 609) Then
					VB6Methods.MsgBox6("Para utilizar esta funcionalidade, por favor, rodar o serviço 609", MsgBoxStyle.Critical, "Crítica")
					cmdPLst(2).Enabled = False
					cmdSalvaCons.Enabled = False
					cmdInicializaFiltros.Enabled = False
				End If
			Else
				VB6Methods.MsgBox6("Para utilizar esta funcionalidade, por favor, rodar os serviços 608 e 609", MsgBoxStyle.Critical, "Crítica")
				cmdPLst(2).Enabled = False
				cmdSalvaCons.Enabled = False
				cmdInicializaFiltros.Enabled = False
			End If
		End If


		CRTBAR1.CR_MostraTitulo(HSIS.MostraTituloTBar)
		CRTBAR1.CR_SetBarra("000000")

		Report1 = New CRRelMgr80.CRGerenciadorRelatorios
		CR77LibRelats.CR_s77SetRPreviewDim(Report1, Me.Caption)

		' sAjustaControles must run after vFiltros is built, because it sets the tab indexes that
		' every other handler uses.
		vFiltros = B_Filtros.fMontaEstruturaGuias(Me, True)
		bLoad = True
		B_Filtros.sAjustaControles(Me, vFiltros, iIdxFolha, iIdxBanco, iIdxRubri)

		' Global parameter 2000 is read only when the Folha filter exists and the Rubrica filter
		' does not. A blank or zero value shows message 47. The return code is stored in iPosSP,
		' which is not read again.
		If iIdxFolha > -1 AndAlso iIdxRubri = -1 Then
			Call oFAD.CR_fGetParamGEF(0, "", 0, 2000, sMaq)
			If Val(Trim(sMaq)) = 0 Then iPosSP = oErr.CR_Msg(47, 16, "Parâmetro Global 2000")
		End If

		Dim iInd As Short
		' The loop starts at 1, so entry 0 of vFiltros is never loaded here. bLoad is still True
		' at this point and is passed to each load.
		For iInd = 1 To UBound(vFiltros)
			B_Filtros.sCarregaDados(Me, vFiltros, vFiltros(iInd).Dados, bLoad)
		Next

		' The field structure is built before sCarregaCampos fills list 0. fGeraHeader later
		' matches list 1 items against this structure by Indice.
		vEstruturaCampos = B_Funcoes.fMontaEstruturaCampos(Me, 0)

		sCarregaCampos(lstCampos(0))

		o76InformacaoAlvo = New o76InformacaoAlvo
		With o76InformacaoAlvo

			CR77LibLogin.SetaConexao(.BD)
			.TpBanco = HSIS.BDClasse
			.TipoBanco = eTipoConexao.eTpSqlServer
		End With

		' Clearing bLoad lets the click handlers reload dependent filters from now on.
		bLoad = False

		fraDados(1).ZOrder()
	End Sub

	Private Sub Form_Unload(ByRef Cancel As Short) Handles Me.Unload
	End Sub

	Private Sub Grid_Click() Handles Grid.Click
		Grid.Col = 0

		' Row 0 is read before Row is moved to RowSel. An empty code clears both text boxes and
		' sets the toolbar to a different button state.
		If Grid.Text = "" Then
			TxCodigo.Text = ""
			TxNome.Text = ""
			CRTBAR2.CR_SetBarra("1022200")
		Else
			Grid.Row = Grid.RowSel
			TxCodigo.Text = Grid.Text
			Grid.Col = 1
			TxNome.Text = Grid.Text
			CRTBAR2.CR_SetBarra("2011100")
		End If
	End Sub

	Private Sub lstDados_Click(ByRef Index As Short)
		'*******************************************************************
		'Descricao: Click no lista
		'    Índice: Indice do  lista
		'*******************************************************************

		Dim i As Short

		' Only Dados code 1 has an action. It reloads every filter flagged Empresa, and does
		' nothing while the form is loading.
		Select Case vFiltros(Index).Dados
			Case 1 'Empresa
				For i = 1 To UBound(vFiltros)
					If vFiltros(i).Empresa And Not bLoad Then B_Filtros.sCarregaDados(Me, vFiltros, vFiltros(i).Dados, False)
				Next

		End Select

	End Sub

	Private Sub lstDados_ItemCheck(ByRef Index As Short, ByRef Item As Short)
		'*******************************************************************
		'Descricao: Só pode marcar uma opção para todas, com demais
		'           desmarcadas
		'********************************************************************

		'Rubrica e Grupo
		If iIdxRubri > -1 Then
			' When the Rubrica filter is in group mode, any item the user toggles is checked
			' again, so items in that list cannot be unchecked.
			If iIdxRubri = Index And vFiltros(iIdxRubri).Grupo Then
				lstDados(iIdxRubri).Selected(Item) = True
			End If
		End If

	End Sub

	Private Sub msfFolha_Click() Handles msfFolha.Click
		'*********************************************************************
		'Descricao: Click do grid
		'*********************************************************************

		With msfFolha
			.Col = 0
			' Rows with an empty column 0 are ignored.
			If .Text = "" Then Exit Sub
			.Col = 6
			' Column 6 holds the row's mark. Handles are compared to toggle between picOk's
			' picture and an empty picture. TabStrip1_Click counts marked rows the same way.
			' sCarregaVetorFolha then rebuilds its data from the marks.
			If VB6Support.GetPictureHandle6(.CellPicture) = VB6Support.GetPictureHandle6(picOk.Picture) Then
				.CellPicture = VB6Methods.LoadPicture6()
			Else
				.CellPicture = picOk.Picture
			End If
		End With

		B_Filtros.sCarregaVetorFolha(Me)

	End Sub

	Private Sub mskCompetencia_Change() Handles mskCompetencia.Change
		'********************************************************************
		'Descricao: Change do campo
		'********************************************************************

		Dim iErro As Short

		' Competência is validated only once it has six characters. Any other length clears the
		' Folha grid.
		If VB6Methods.Len6(CRLib80.CRBiblioteca.GetTextBoxValue(mskCompetencia)) = 6 Then

			' A nonzero result is an invalid Competência. It shows message 535 and returns the
			' user to the Folha tab instead of loading.
			If oLib.CR_fValidaCompetencia(CRLib80.CRBiblioteca.GetTextBoxValue(mskCompetencia)) <> 0 Then
				iErro = oErr.CR_Msg(535, 16, "Crítica")
				TabStrip1.SelectedItem = TabStrip1.Tabs.Item(iIdxFolha)
				mskCompetencia.SetFocus()
			Else
				B_Filtros.sCarregaDados(Me, vFiltros, vFiltros(iIdxFolha).Dados, False)
			End If

		Else
			CRObsoletas.CR_sLimpaGrid(msfFolha)
		End If

	End Sub

	Private Sub mskCompetencia_GotFocus() Handles mskCompetencia.GotFocus
		'*********************************************************************
		'Descricao: GotFocus do campo
		'*********************************************************************

		mskCompetencia.Mask = "####\/##"

	End Sub

	Private Sub optOrdem_Click(ByRef Index As Short)

		'*********************************************************************
		'Descricao: Click da opção avançado
		'*********************************************************************

		Dim iInd As Short

		For iInd = 1 To UBound(vFiltros)
			If vFiltros(iInd).Dados = 11 Then
				' Only the first filter with Dados code 11 is reloaded.
				B_Filtros.sCarregaDados(Me, vFiltros, vFiltros(iInd).Dados, bLoad)
				Exit For
			End If
		Next

	End Sub

	Private Sub optTipoBanco_Click(ByRef Index As Short)
		Dim iInd As Short

		' Option changes fired during Form_Load are ignored. Afterwards only the filter with Dados
		' code 8 is reloaded.
		If bLoad Then Exit Sub

		For iInd = 1 To UBound(vFiltros)
			If vFiltros(iInd).Dados = 8 Then
				B_Filtros.sCarregaDados(Me, vFiltros, vFiltros(iInd).Dados, False)
				Exit Sub
			End If
		Next

	End Sub

	Private Sub PL1_Change(ByVal Indice As Short, ByVal Status As Boolean) Handles PL1.Change
		'*******************************************************************
		'Descricao: Resultado do PL1_Change
		'        Se status = 0 então verifica o Índice para conhecer
		'        a qual grupo o resultado se refere
		'*******************************************************************
		Dim iInd, iIdx As Short

		' A False Status does nothing except restore the mouse pointer.
		If Status Then
			Select Case Indice
				Case 0 'Grupo
					txtCodGrupo(0).Text = PL1.Retorno1
					lblDenominacaoGrupo(0).Caption = PL1.Retorno2
					lblDenominacaoGrupo(0).Visible = True
					sMarcaBancos()

				Case 1 'Grupo Rubrica
					txtCodGrupo(1).Text = PL1.Retorno1
					lblDenominacaoGrupo(1).Caption = PL1.Retorno2
					lblDenominacaoGrupo(1).Visible = True

					' If no filter has Dados code 10, iIdx stays 0 and entry 0 is reloaded.
					For iInd = 1 To UBound(vFiltros)
						If vFiltros(iInd).Dados = 10 Then
							iIdx = iInd
							Exit For
						End If
					Next

					B_Filtros.sCarregaDados(Me, vFiltros, vFiltros(iIdx).Dados, bLoad)

				Case 2 'Consulta grava FIL_TIPO_ARQUIVO
					' bBuscaConsulta is True only while cmdInicializaFiltros_Click runs. The reset
					' finishes before the picked query's code and name are written and
					' sMarcaOpcoes marks the options.
					bBuscaConsulta = True
					cmdInicializaFiltros_Click()
					bBuscaConsulta = False
					TxCodConsulta.Text = PL1.Retorno1
					TxNomeConsulta.Text = PL1.Retorno2
					sMarcaOpcoes()
			End Select
		End If

		MousePointer = VBRUN.MousePointerConstants.vbDefault

	End Sub

	Private Sub PL1_TrapError(ByVal Tipo As Short, ByVal CodErro As Integer, ByVal Descricao As String, ByVal OndeOcorreu As String) Handles PL1.TrapError
		oErr.CR_TrataErros(CodErro, Descricao, 16, "Picklist")
		MousePointer = VBRUN.MousePointerConstants.vbDefault
	End Sub

	Private Sub TabStrip1_Click() Handles TabStrip1.Click
		'**********************************************************************
		'Descricao: Click da objeto
		'**********************************************************************
		Dim iInd, iErro, iAux As Short
		Dim i As Short

		Dim iFolha As Short = 0

		' With no tab selected, iFolha stays 0. Otherwise the tab's Index is used directly as the
		' vFiltros index.
		If TabStrip1.SelectedIndex >= 0 Then iFolha = TabStrip1.SelectedItem.Index

		Select Case vFiltros(iFolha).Dados

			Case 9
				mskCompetencia.SetFocus()

			Case 10, 11
				'Desmarca procedimento de atribuição para as rubricas
				If iIdxFolha > -1 Then
					' Row 0 is skipped. Rows with picOk in column 6 are counted. If none are
					' marked, message 267 returns the user to the Folha tab.
					For iInd = 1 To msfFolha.Rows - 1
						msfFolha.Row = iInd
						msfFolha.Col = 6
						If VB6Support.GetPictureHandle6(msfFolha.CellPicture) = VB6Support.GetPictureHandle6(picOk.Picture) Then
							i += 1
						End If
					Next

					If i = 0 Then
						iErro = oErr.CR_Msg(267, 16, "Crítica")
						TabStrip1.SelectedItem = TabStrip1.Tabs.Item(iIdxFolha)
						mskCompetencia.SetFocus()
						Exit Sub
					End If
				End If

				'Alguma dependência para carregar os dados nesta folha?
				iAux = B_Filtros.fQtdVetorFolha()

				'Rubrica e Grupo
				If iIdxRubri > -1 Then

					' In group mode, tab code 11 needs a nonzero group code. A blank code
					' evaluates to 0 through Val. Because And is used, all three conditions are
					' evaluated.
					If vFiltros(iIdxRubri).Grupo And Val(txtCodGrupo(1).Text & "") = 0 And vFiltros(iFolha).Dados = 11 Then
						iErro = oErr.CR_Msg(126, 16, "Crítica")
						TabStrip1.SelectedItem = TabStrip1.Tabs.Item(iIdxRubri)
						txtCodGrupo(1).SetFocus()
						Exit Sub
					End If
				End If

				' The count from fQtdVetorFolha is saved before loading. DoEvents lets the frame
				' repaint before sCarregaDados runs.
				iQtdFolha = iAux
				fraDados(iFolha).ZOrder()
				VB6Methods.DoEvents6()

				B_Filtros.sCarregaDados(Me, vFiltros, vFiltros(iFolha).Dados, False)

		End Select

		fraDados(iFolha).ZOrder()

	End Sub

	Private Sub txtCodGrupo_Change(ByRef Index As Short)
		'*******************************************************************
		'Descricao: Teclou um grupo e desmarcou a goto Valido
		'    Índice: Indice  da  caixa  de texto
		'*******************************************************************

		Dim iInd, iIdx As Short

		Select Case Index
			Case 0
				' Clearing group 0 also clears the company bank-account fields. In every case all
				' items of the bank list are unchecked.
				If Trim(txtCodGrupo(0).Text) = "" Then
					lblDenominacaoGrupo(0).Caption = ""
					txtAgEmp.Text = ""
					txtDigAgEmp.Text = ""
					txtNroContaEmp.Text = ""
					txtDigContaEmp.Text = ""
					txtConv.Text = ""
				End If
				B_Funcoes.sMarcaDesmarcaTodos(lstDados(iIdxBanco), False)

			Case 1

				If Trim(txtCodGrupo(1).Text) = "" Then
					lblDenominacaoGrupo(1).Caption = ""
				End If

				For iInd = 1 To UBound(vFiltros)
					If vFiltros(iInd).Dados = 10 Then
						iIdx = iInd
						Exit For
					End If
				Next

				' Every change to the Rubrica group code reloads the filter with Dados code 10,
				' even while the text is still being typed.
				B_Filtros.sCarregaDados(Me, vFiltros, vFiltros(iIdx).Dados, bLoad)
		End Select

	End Sub

	Private Sub txtCodGrupo_KeyPress(ByRef Index As Short, ByRef KeyAscii As Short)
		'*******************************************************************
		'Descricao: KeyPress das caixas de texto
		'    Índice: Indice da caixa de texto   "btnButton.Index":eNomeDoEvento
		'  KeyAscii: ascII digitado             "Key.ascII :eTecla"
		'********************************************************************

		Select Case Index

			Case 0
				' Enter (ASCII 13) in the group 0 box runs the same bank marking as picking a
				' group from PL1.
				If KeyAscii = 13 Then
					sMarcaBancos()
					Exit Sub
				End If

			Case 1 'Digitou o código da rubrica/Grupo

		End Select

	End Sub

	Private Function fGeraHeader() As String

		On Error GoTo Error_Renamed
		Dim sHeader As String
		Dim iInd As Short
		Dim iInd2 As Short
		Dim iErro As Short

		sHeader = ""
		' Names follow the order of lstCampos(1). Items with no matching Indice are skipped, and
		' each name gets a trailing ";". For fields A and B, "A;B;" becomes "A;B" once the last
		' character is cut.
		For iInd = 0 To lstCampos(1).ListCount - 1
			For iInd2 = 1 To UBound(vEstruturaCampos)
				If lstCampos(1).ItemData(iInd) = vEstruturaCampos(iInd2).Indice Then
					sHeader = sHeader & vEstruturaCampos(iInd2).NomeColuna & ";"
					Exit For
				End If
			Next

		Next

		sHeader = Microsoft.VisualBasic.Left(sHeader, VB6Methods.Len6(sHeader) - 1)
		fGeraHeader = sHeader

Error_Exit:
		On Error GoTo 0
		Exit Function

Error_Renamed:

		iErro = oErr.CR_TrataErros(Err.Number, ErrorToString, 0, "Func: fGeraHeader")
		' Code 5 resumes at the statement after the one that failed. Any other code returns an
		' empty header.
		If iErro = 5 Then
			Resume Next
		End If

		fGeraHeader = ""
		Resume Error_Exit

	End Function

End Class
