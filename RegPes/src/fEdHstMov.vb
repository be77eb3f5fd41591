' Dialog for editing or creating one movement-history record, exchanging values with the shared
' A_ADM object instead of writing anywhere itself. Form_Load reads A_ADM.P_ModoOperacao to pick
' the mode and fill the fields. The cmdPLst1 buttons configure and open the PL1 picklist, whose
' Change event writes the chosen code back into the matching text box. The toolbar's SALVA runs
' the checks in order, stops at the first failure, and unloads only when every check passes.
' Form_Unload then either copies the fields into A_ADM and sets P_CodRetorno, or only sets
' P_CodRetorno to 0.
Option Strict Off
Option Explicit On
Friend Class fEdHstMov
	
	''' <summary>
	''' Short used as a flag: -1 ends the dialog without saving and 0 means SALVA passed;
	''' Form_Unload branches on it.
	''' </summary>
	Dim lfCancela As Short
	
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub InitializeComponents()
		Me.ObjectIsInitializing = True
		InitializeComponent()
		cmdPLst1 = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)(New VBLibrary.VB6CommandButton() {cmdPLst1_007, cmdPLst1_006, cmdPLst1_005, cmdPLst1_004, cmdPLst1_003, cmdPLst1_002, cmdPLst1_001, cmdPLst1_000})
		Me.ObjectIsInitializing = False
	End Sub
	
	''' <summary>
	''' Prepares PL1 for the pressed button and opens it with Ativa; Index is stored in PL1.Indice
	''' so PL1_Change, which receives it back, knows which field to fill. Tipo starts as
	''' crEnumNenhumPL, and only indices 0, 4 and 5 switch to crEnumListaString with explicit
	''' columns and orderings; the others pass just a key such as MOVCAGED, the same keys Form_Load
	''' gives CR_fGetDescrCarac.
	''' </summary>
	Private Sub cmdPLst1_Click(ByRef Index As Short)
		
		PL1.DBClasse = CR77LibLogin.HSIS.BDClasse
		PL1.DBConexao = CR77LibLogin.HSIS.BDConexao
		PL1.Indice = Index
		PL1.Tipo = CRPLst80.crEnumTipoPickList.crEnumNenhumPL
		
		Select Case Index
			Case 0 'Tipos de Movimentações
				PL1.Tipo = CRPLst80.crEnumTipoPickList.crEnumListaString
				PL1.Titulo = "Tipos de Movimentação"
				PL1.Campo1 = "tpmCodTipMovim"
				PL1.Campo2 = "tpmDenominacao"
				PL1.Sql = "TIPO_MOVIMENTACAO"
				PL1.SqlOrdCod = "ORDER BY tpmCodTipMovim ASC"
				PL1.SqlOrdAlfa = "ORDER BY tpmDenominacao ASC"
				
			Case 1 'Cod. Movimentação CAGED
				PL1.Sql = "MOVCAGED"
				PL1.Titulo = "Cód. Movimentação CAGED"
			Case 2 'Cod. Movimentação RAIS
				PL1.Sql = "MOVRAIS"
				PL1.Titulo = "Cód. Movimentação RAIS"
			Case 3 'Cod. Movimentação REMAG
				PL1.Sql = "MOVREMAG"
				PL1.Titulo = "Cód. Movimentação REMAG"
			Case 4 'Cód. Empresa
				PL1.Tipo = CRPLst80.crEnumTipoPickList.crEnumListaString
				PL1.Titulo = "Empresas"
				PL1.Campo1 = "empCodEmpresa"
				PL1.Campo2 = "empRazaoSocial"
				PL1.Sql = "EMPRESA"
				PL1.SqlOrdCod = "ORDER BY empCodEmpresa ASC"
				PL1.SqlOrdAlfa = "ORDER BY empRazaoSocial ASC"
				
			Case 5 'Cód. Filial - nro filial
				PL1.Tipo = CRPLst80.crEnumTipoPickList.crEnumListaString
				PL1.Titulo = "Filiais"
				PL1.Campo1 = "filNroFilial"
				PL1.Campo2 = "filNomeFilial"
				' Lists only the filials of the company typed in txCodEmpresa whose filHabilitado
				' is null or 0; single quotes are doubled, so a code A'B becomes 'A''B' inside the
				' literal.
				PL1.Sql = "FILIAL WHERE filCodEmpresa='" & Replace(txCodEmpresa.Text, "'", "''") & "' AND (filHabilitado Is Null OR filHabilitado = 0)"
				PL1.SqlOrdCod = "ORDER BY filNroFilial ASC"
				PL1.SqlOrdAlfa = "ORDER BY filNomeFilial ASC"
			Case 6 'Cod. Movimentação eSocial
				PL1.Sql = "MOVESOC"
				PL1.Titulo = "Cód. Movimentação eSocial"
			Case 7 'Tipos de Motivo de Movimentação
				PL1.Titulo = "Tipos de Motivo de Movimentação"
				PL1.Sql = "TPMOTMOV"
		End Select
		
		PL1.Ativa()
		
	End Sub
	
	
	''' <summary>
	''' SAI and CANCELA leave lfCancela at -1 before unloading, so Form_Unload keeps A_ADM's fields.
	''' INCLUI, EDITA and EXCLUI do nothing and reach Saida, which only resets the mouse pointer.
	''' Any runtime error is reported through CR_ExibeErros and resumes at Saida.
	''' </summary>
	Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado
		Dim lCodErro As Short
		Dim lTipoErro As Short
		Dim lResult As Short
		Dim sMsg As String
		
		On Error GoTo TrataErro
		
		Select Case Button.Key
			Case "SAI"
				lfCancela = - 1
				
				VBLibrary.VB6Methods.Unload6(Me)
				Exit Sub
				
			Case "INCLUI" 
			Case "EDITA"
			Case "EXCLUI"
				
			' Each failed check shows a CR_Msg code (24, or 22 for the document date), focuses the
			' field or its picklist button and exits, so the form stays open with lfCancela
			' unchanged.
			Case "SALVA"
				
				'Checa campos obrigatórios
				If Trim(txTipoMovimentacao.Text) = "" Then
					lCodErro = 24
					lTipoErro = vbExclamation
					sMsg = "Crítica"
					CR77Lib.oErr.CR_Msg(lCodErro, lTipoErro, sMsg)
					cmdPLst1(0).SetFocus()
					Exit Sub
					
				End If
				
				If Not VBLibrary.VB6Methods.IsDate6(Trim(txeData.Text)) Then
					lCodErro = 24
					lTipoErro = vbExclamation
					sMsg = "Crítica"
					CR77Lib.oErr.CR_Msg(lCodErro, lTipoErro, sMsg)
					txeData.SetFocus()
					Exit Sub
					
				End If
				
				If Trim(txCodEmpresa.Text) = "" Then
					lCodErro = 24
					lTipoErro = vbExclamation
					sMsg = "Crítica"
					CR77Lib.oErr.CR_Msg(lCodErro, lTipoErro, sMsg)
					cmdPLst1(4).SetFocus()
					Exit Sub
					
				End If
				
				' An unknown company with a movement type ending in E asks the user: Yes stops the
				' save, No carries on with the unregistered company. For any other type an unknown
				' company is an error.
				If CR77Lib.oModObj.CR_fBuscaEmpNome(txCodEmpresa.Text) = "" And Right(txTipoMovimentacao.Text, 1) = "E" Then
					lResult = VBLibrary.VB6Methods.MsgBox6("A empresa informada não consta no cadastro de empresas. Deseja cancelar a operação?", vbQuestion + vbYesNo, "")
					If lResult = vbYes Then
						Exit Sub
						
					End If
					
				ElseIf CR77Lib.oModObj.CR_fBuscaEmpNome(txCodEmpresa.Text) = "" Then 
					lCodErro = 24
					lTipoErro = vbExclamation
					sMsg = "Crítica"
					CR77Lib.oErr.CR_Msg(lCodErro, lTipoErro, sMsg)
					cmdPLst1(4).SetFocus()
					Exit Sub
					
				End If
				
				If Trim(txNroFilial.Text) = "" Then
					lCodErro = 24
					lTipoErro = vbExclamation
					sMsg = "Crítica"
					CR77Lib.oErr.CR_Msg(lCodErro, lTipoErro, sMsg)
					cmdPLst1(5).SetFocus()
					Exit Sub
					
				End If
				
				If Not VBLibrary.VB6Methods.IsNumeric6(txNroFilial.Text) Then
					lCodErro = 24
					lTipoErro = vbExclamation
					sMsg = "Crítica"
					CR77Lib.oErr.CR_Msg(lCodErro, lTipoErro, sMsg)
					cmdPLst1(5).SetFocus()
					Exit Sub
					
				End If
				
				' Same rule for the filial, looked up through Val, so the text 0012 queries filial
				' 12; the numeric check just above ensures Val sees a number.
				If CR77Lib.oModObj.CR_f77GetNomeFilial(txCodEmpresa.Text, Val(txNroFilial.Text)) = "" And Right(txTipoMovimentacao.Text, 1) = "E" Then
					lResult = VBLibrary.VB6Methods.MsgBox6("A filial informada não consta no cadastro de filiais. Deseja cancelar a operação?", vbQuestion + vbYesNo, "")
					If lResult = vbYes Then
						Exit Sub
						
					End If
					
				ElseIf CR77Lib.oModObj.CR_f77GetNomeFilial(txCodEmpresa.Text, Val(txNroFilial.Text)) = "" Then 
					lCodErro = 24
					lTipoErro = vbExclamation
					sMsg = "Crítica"
					CR77Lib.oErr.CR_Msg(lCodErro, lTipoErro, sMsg)
					cmdPLst1(5).SetFocus()
					Exit Sub
					
				End If
				
				If Trim(txNroMatric.Text) = "" Then
					lCodErro = 24
					lTipoErro = vbExclamation
					sMsg = "Crítica"
					CR77Lib.oErr.CR_Msg(lCodErro, lTipoErro, sMsg)
					txNroMatric.SetFocus()
					Exit Sub
					
				End If
				
				If Not VBLibrary.VB6Methods.IsNumeric6(txNroMatric.Text) Then
					lCodErro = 24
					lTipoErro = vbExclamation
					sMsg = "Crítica"
					CR77Lib.oErr.CR_Msg(lCodErro, lTipoErro, sMsg)
					txNroMatric.SetFocus()
					Exit Sub
					
				End If
				
				If Trim(txNroRegistro.Text) = "" Then
					lCodErro = 24
					lTipoErro = vbExclamation
					sMsg = "Crítica"
					CR77Lib.oErr.CR_Msg(lCodErro, lTipoErro, sMsg)
					txNroRegistro.SetFocus()
					Exit Sub
					
				End If
				
				If Not VBLibrary.VB6Methods.IsNumeric6(txNroRegistro.Text) Then
					lCodErro = 24
					lTipoErro = vbExclamation
					sMsg = "Crítica"
					CR77Lib.oErr.CR_Msg(lCodErro, lTipoErro, sMsg)
					txNroRegistro.SetFocus()
					Exit Sub
					
				End If
				
				'Matrícula eSocial somente pode ser preenchido com números
				If CR77Lib.I_TpMatrESocial = 1 Then
					If Trim(txMatrESocial.Text) <> "" Then
						If Not VBLibrary.VB6Methods.IsNumeric6(txMatrESocial.Text) Then
							lCodErro = 24
							lTipoErro = vbExclamation
							sMsg = "Crítica"
							CR77Lib.oErr.CR_Msg(lCodErro, lTipoErro, sMsg)
							txMatrESocial.SetFocus()
							Exit Sub
							
						End If
					Else
						txMatrESocial.Text = 0
						
					End If
					
				End If
				
				' The document date is optional: only a non-empty value is tested, and the test
				' uses FormattedText, the same property Form_Unload stores.
				If Trim(CRLib80.CRBiblioteca.GetTextBoxValue(txeDataDocumento)) <> "" Then
					If Not VBLibrary.VB6Methods.IsDate6(txeDataDocumento.FormattedText) Then
						lCodErro = 22
						lTipoErro = vbExclamation
						sMsg = "Crítica"
						CR77Lib.oErr.CR_Msg(lCodErro, lTipoErro, sMsg)
						txeDataDocumento.SetFocus()
						Exit Sub
						
					End If
				End If				
				
				' Clearing the flag before Unload6 is what makes Form_Unload copy the fields back.
				lfCancela = 0
				VBLibrary.VB6Methods.Unload6(Me)
				Exit Sub
				
			Case "CANCELA"
				lfCancela = - 1
				
				VBLibrary.VB6Methods.Unload6(Me)
				Exit Sub
				
		End Select
		
Saida:
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
		Exit Sub
		
TrataErro:
		lResult = CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, vbCritical, "Operação", 0)
		Resume Saida
		
	End Sub
	
	
	Private Sub Form_Load() Handles MyBase.Load
		
		CR77Lib.setaHelpContextID(Me)
		
		Me.Icon = CR77LibView.FMDI.Icon
		
		CR77LibView.CR_s76CenterForm(Me)
		
		' Top is computed from the height before it is reset below, so the vertical position uses
		' the designer height rather than 5145 or 9075.
		Me.Top = (CR77LibView.FMDI.Height / 2) - (Me.Height / 2)
		
		Me.Height = 5145
		
		If CR77LibLogin.HSIS.CustomID = "CST0139" Then
			Me.Height = 9075
		End If
		
		CRTBAR1.CR_MostraTitulo(CR77LibLogin.HSIS.MostraTituloTBar)
		
		CRTBAR1.CR_SetBarra("0001100")
		
		lblTpMov.Caption = ""
		lblCAGED.Caption = ""
		lblRAIS.Caption = ""
		lblREMAG.Caption = ""
		lblESocial.Caption = ""
		lblEmp.Caption = ""
		lblFilial.Caption = ""
		lblTipoDocumento.Caption = ""
		
		' Mode 0 edits an existing record: type and date are locked, every field comes from A_ADM,
		' and the labels are filled through CR_fGetDescrCarac. Any other mode starts blank, with
		' the logged-in company, A_ADM's filial and matrícula, and a registration number fetched
		' for A_ADM.P_hmvCodPessoa.
		If A_ADM.P_ModoOperacao = 0 Then
			Me.Caption = "Edita Histórico Movimentação"
			
			cmdPLst1(0).Enabled = False
			txeData.Enabled = False
			
			txTipoMovimentacao.Text = A_ADM.P_hmvTipoMovto
			lblTpMov.Caption = A_ADM.P_hmvDenominacao
			txeData.Text = A_ADM.P_hmvData
			
			txCAGED.Text = A_ADM.P_hmvCAGED
			lblCAGED.Caption = CR77Lib.oModObj.CR_fGetDescrCarac("MOVCAGED", txCAGED.Text)
			
			txRAIS.Text = A_ADM.P_hmvRAIS
			lblRAIS.Caption = CR77Lib.oModObj.CR_fGetDescrCarac("MOVRAIS", txRAIS.Text)
			
			txREMAG.Text = A_ADM.P_hmvREMAG
			lblREMAG.Caption = CR77Lib.oModObj.CR_fGetDescrCarac("MOVREMAG", txREMAG.Text)
			
			txESocial.Text = A_ADM.P_hmvESocial
			lblESocial.Caption = CR77Lib.oModObj.CR_fGetDescrCarac("MOVESOC", txESocial.Text)
			
			' The company is assigned before the filial, so any clearing of txNroFilial by
			' txCodEmpresa_Change happens before the filial value is written.
			txCodEmpresa.Text = A_ADM.P_hmvCodEmpresa
			txNroFilial.Text = CStr(A_ADM.P_hmvNroFilial)
			txNroMatric.Text = A_ADM.P_hmvMatricula
			txNroRegistro.Text = A_ADM.P_hmvNroRegistro
			txNumeroDocumento.Text = A_ADM.P_hmvNroDocumento
			txTipoDocumento.Text = A_ADM.P_hmvTipoDocumento
			' Val turns the stored type into a number for the lookup, and appending String.Empty
			' makes the caption a String.
			lblTipoDocumento.Caption = CR77Lib.oModObj.CR_fGetDescrCarac("TPMOTMOV", Val(txTipoDocumento.Text)) & System.String.Empty
			txeDataDocumento.Text = A_ADM.P_hmvDataDocumento
			txtObservacaoDoc.Text = A_ADM.P_hmvObservacaoDocumento
			txMatrESocial.Text = A_ADM.P_hmvMatrEsocial
			
			' The successor frame shows only when the company is not in the register and the
			' movement type ends in E; PL1_Change, txCodEmpresa_KeyDown and txCodEmpresa_LostFocus
			' repeat the same test.
			If CR77Lib.oModObj.CR_fBuscaEmpNome(txCodEmpresa.Text) = "" Then
				If Right(txTipoMovimentacao.Text, 1) = "E" Then
					frSucessora.Visible = True
				Else
					frSucessora.Visible = False
				End If
			Else
				frSucessora.Visible = False
			End If
			txSucessora.Text = A_ADM.P_hmvSucessora
			
		Else
			Me.Caption = "Inclui Histórico Movimentação"
			cmdPLst1(0).Enabled = True
			txeData.Enabled = True
			
			txTipoMovimentacao.Text = ""
			txeData.Text = ""
			txCAGED.Text = ""
			txRAIS.Text = ""
			txREMAG.Text = ""
			txESocial.Text = ""
			
			txCodEmpresa.Text = CR77LibLogin.HSIS.CodEmpresa
			txNroFilial.Text = CStr(A_ADM.P_hmvNroFilial)
			txNroMatric.Text = A_ADM.P_hmvMatricula
			
			txNroRegistro.Text = CR77Lib.oModObj.CR_fGetNroRegistro(A_ADM.P_hmvCodPessoa)
			
			txNumeroDocumento.Text = ""
			txTipoDocumento.Text = ""
			lblTipoDocumento.Caption = ""
			txeDataDocumento.Text = ""
			txtObservacaoDoc.Text = ""
			
			txMatrESocial.Text = ""
			txSucessora.Text = ""
		End If
		
		' Set on every load, so the dialog counts as cancelled unless SALVA clears it.
		lfCancela = -1
		
	End Sub
	
	
	Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
		
		' lfCancela is 0 only after SALVA, which clears the -1 Form_Load sets, so only then is
		' every field copied back to A_ADM.
		If lfCancela Then
			A_ADM.P_CodRetorno = 0
			' The date mask is dropped on cancel; txeData_GotFocus applies it again on the next
			' focus.
			txeData.Mask = ""
		Else
			A_ADM.P_hmvTipoMovto = txTipoMovimentacao.Text
			A_ADM.P_hmvData = txeData.Text
			
			A_ADM.P_hmvCAGED = txCAGED.Text
			A_ADM.P_hmvRAIS = txRAIS.Text
			A_ADM.P_hmvREMAG = txREMAG.Text
			A_ADM.P_hmvESocial = txESocial.Text
			
			A_ADM.P_hmvCodEmpresa = txCodEmpresa.Text
			' These conversions rely on SALVA's numeric checks; for example, filial text 3 becomes
			' Short 3.
			A_ADM.P_hmvNroFilial = CShort(txNroFilial.Text)
			A_ADM.P_hmvMatricula = CInt(txNroMatric.Text)
			A_ADM.P_hmvNroRegistro = CInt(txNroRegistro.Text)
			
			A_ADM.P_hmvSucessora = txSucessora.Text
			
			A_ADM.P_hmvNroDocumento = txNumeroDocumento.Text
			A_ADM.P_hmvTipoDocumento = txTipoDocumento.Text
			A_ADM.P_hmvDataDocumento = txeDataDocumento.FormattedText
			A_ADM.P_hmvObservacaoDocumento = txtObservacaoDoc.Text
			A_ADM.P_hmvMatrEsocial = txMatrESocial.Text
			
			A_ADM.P_CodRetorno = True
		End If
		
	End Sub
	
	''' <summary>
	''' Status gates only indices 0, 4 and 5. Indices 1, 2, 3, 6 and 7 copy Retorno1 into the code
	''' box and Retorno2 into its label whatever Status is.
	''' </summary>
	Private Sub PL1_Change(ByVal Indice As Short, ByVal Status As Boolean) Handles PL1.Change
		Select Case Status
			Case True
				Select Case Indice
					Case 0 'Tipos de Movimentações
						txTipoMovimentacao.Text = PL1.Retorno1
						
					Case 4 'Cód. Empresa
						txCodEmpresa.Text = PL1.Retorno1
						
						' The frame test is rerun once the new company is in the box, with the
						' same rule as Form_Load.
						If CR77Lib.oModObj.CR_fBuscaEmpNome(txCodEmpresa.Text) = "" Then
							If Right(txTipoMovimentacao.Text, 1) = "E" Then
								frSucessora.Visible = True
							Else
								frSucessora.Visible = False
							End If
							
						Else
							frSucessora.Visible = False
							
						End If
						
					Case 5 'unidade organizacional
						txNroFilial.Text = PL1.Retorno1
						
				End Select
				
		End Select
		
		Select Case Indice
			Case 1 'Cod. Movimentação CAGED
				txCAGED.Text = PL1.Retorno1
				lblCAGED.Caption = PL1.Retorno2
				
			Case 2 'Cod. Movimentação RAIS
				txRAIS.Text = PL1.Retorno1
				lblRAIS.Caption = PL1.Retorno2
				
			Case 3 'Cod. Movimentação REMAG
				txREMAG.Text = PL1.Retorno1
				lblREMAG.Caption = PL1.Retorno2
			Case 6 'Cod. Movimentação eSocial
				txESocial.Text = PL1.Retorno1
				lblESocial.Caption = PL1.Retorno2
				
			Case 7 'Tipos de Motivo de Movimentação
				txTipoDocumento.Text = PL1.Retorno1
				lblTipoDocumento.Caption = PL1.Retorno2
				
		End Select
		
	End Sub
	
	
	''' <summary>
	''' Errors raised by the picklist go to CR_TrataErros tagged as Picklist.
	''' </summary>
	Private Sub PL1_TrapError(ByVal Tipo As Short, ByVal CodErro As Integer, ByVal Descricao As String, ByVal OndeOcorreu As String) Handles PL1.TrapError
		
		CR77Lib.oErr.CR_TrataErros(CodErro, Descricao, vbCritical, "Picklist")
		
	End Sub
	
	
	''' <summary>
	''' Any edit of the company invalidates the filial, so it is cleared and the frame is hidden
	''' until Return or leaving the box reruns the lookup.
	''' </summary>
	Private Sub txCodEmpresa_Change() Handles txCodEmpresa.Change
		
		txNroFilial.Text = ""
		frSucessora.Visible = False
		
	End Sub
	
	
	Private Sub txCodEmpresa_KeyDown(ByRef KeyCode As Short, ByRef Shift As Short) Handles txCodEmpresa.KeyDown
		
		If KeyCode = Keys.Return Then
			If CR77Lib.oModObj.CR_fBuscaEmpNome(txCodEmpresa.Text) = "" Then
				If Right(txTipoMovimentacao.Text, 1) = "E" Then
					frSucessora.Visible = True
				Else
					frSucessora.Visible = False
				End If
				
			Else
				frSucessora.Visible = False
				
			End If
		End If
		
	End Sub
	
	
	Private Sub txCodEmpresa_LostFocus() Handles txCodEmpresa.LostFocus
		
		If CR77Lib.oModObj.CR_fBuscaEmpNome(txCodEmpresa.Text) = "" Then
			
			If Right(txTipoMovimentacao.Text, 1) = "E" Then
				frSucessora.Visible = True
			Else
				frSucessora.Visible = False
			End If
			
		Else
			frSucessora.Visible = False
			
		End If
		
	End Sub
	
	''' <summary>
	''' The mask is applied on focus and removed again in Form_Unload's cancel branch.
	''' </summary>
	Private Sub txeData_GotFocus() Handles txeData.GotFocus
		
		txeData.Mask = "##/##/####"
		
	End Sub
	
End Class
