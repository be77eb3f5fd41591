' Shows the records read through oMot in a four-column grid and lets the user add, edit, delete
' and print them from the CRTBAR1 toolbar. Form_Load sets up the connection, report manager and
' grid headers, then fills the grid with sMostraGrid. A grid click stores the row's code in
' sCodMotivo, which EDITA and EXCLUI then use. INCLUI and EDITA open the frEdicao panel, and SALVA
' passes liModoEdicao to Salva. A successful save or delete clicks Cancel, which hides the panel
' and resets the mode, and then reloads the grid.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports VBLibrary
Imports CRToolBar80.crEnumTBBotoes
Imports CRToolBar80.crEnumTBBotaoStatus
Imports CRSegMgr80.crEnumPrivilegios

Partial Friend Class f76DisciplinaMotPunicao
    Inherits VB6Form

	''' <summary>
	''' Shared record object: sMostraGrid uses it as a cursor, while EDITA, EXCLUI and SALVA use it
	''' as a single-record buffer, so each use sets CodMotivo and TotalSet before calling MontaSet.
	''' </summary>
	Dim oMot As New o76MotivoPunicao
	''' <summary>
	''' While True, the Change and option handlers leave the toolbar alone, so filling fields from a
	''' stored record does not enable Save.
	''' </summary>
	Dim lfLoading As Boolean
	''' <summary>
	''' INCLUI sets 1 and CANCELA sets 0; EDITA leaves it unchanged; Salva receives it, and the
	''' audit text reads 1 as Inclui and any other value as Edita.
	''' </summary>
	Dim liModoEdicao As Short
	Dim lsUsrPrivInd As String = ""

	''' <summary>
	''' Code in column 0 of the last clicked row, used as the key by EDITA and EXCLUI.
	''' </summary>
	Dim sCodMotivo As String = ""
	''' <summary>
	''' Classification index 0, 1 or 2 taken from the option buttons and written to Classificacao on
	''' save.
	''' </summary>
	Dim iClasse As Short
	Dim Report1 As New CRRelMgr80.CRGerenciadorRelatorios
	
	Private Sub sMostraGrid()
		
		On Error GoTo erro_sMostraGrid
		Dim iLin As Short

        MousePointer = VBRUN.MousePointerConstants.vbHourglass

        With grMot
            ' Setting Rows to 1 drops old data rows; the grid is then regrown to fill its visible
            ' height, e.g. a height of 2350 gives 10 rows, so unused rows stay blank.
            .Rows = 1
            .Rows = .Height / 235
            With oMot
                ' True asks MontaSet for the whole set, unlike EDITA, which sets False after
                ' giving a CodMotivo.
                .TotalSet = True
                .MontaSet()
                If .Retorno = 0 Then
                    iLin = 1
                    ' Reads records until Retorno turns nonzero, with LeProximo advancing the
                    ' cursor at the end of each pass.
                    While .Retorno = 0
                        grMot.Row = iLin
                        grMot.Col = 0
                        grMot.ColAlignment(0) = MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
                        grMot.Text = .CodMotivo
                        grMot.Col = 1
                        grMot.ColAlignment(1) = MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
                        grMot.Text = .Descricao
                        grMot.Col = 2
                        grMot.ColAlignment(2) = MSFlexGridLib.AlignmentSettings.flexAlignRightCenter
                        grMot.Text = .NroPontos
                        grMot.Col = 3
                        grMot.ColAlignment(3) = MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
                        ' Classificacao 0 shows Leve, 1 shows Médio, and any other value shows
                        ' Grave.
                        If .Classificacao = 0 Then
                            grMot.Text = "Leve"
                        ElseIf .Classificacao = 1 Then
                            grMot.Text = "Médio"
                        Else
                            grMot.Text = "Grave"
                        End If

                        iLin = iLin + 1
                        ' Adds a row once the next row would pass the last one: with 10 rows,
                        ' filling row 9 makes iLin 10, so Rows becomes 11.
                        If iLin > grMot.Rows - 1 Then
                            grMot.Rows = iLin + 1
                        End If
                        .LeProximo()
                        ' Lets the form repaint and handle input while long lists load.
                        VB6Methods.DoEvents6()
                    End While
                End If
            End With
        End With

sai_sMostraGrid: 

		' Reached on both the normal and the error path, because the error handler resumes here,
		' so the toolbar and pointer are always restored.
		CRTBAR1.CR_SetBarra("1222201")
        MousePointer = VBRUN.MousePointerConstants.vbDefault
		Exit Sub
	
erro_sMostraGrid: 
		Dim iRetorno As Short
		iRetorno = oErr.CR_ExibeErros(Err.Number, Err.Description, vbCritical, "Exibição da Tela", 0)
        Resume sai_sMostraGrid
	End Sub

	Private Sub Form_Load() Handles MyBase.Load
		
		CR77Lib.setaHelpContextID(Me)
        Me.Icon = CR77LibView.FMDI.Icon
		Me.Top = 45
		Me.Left = 45
		
		' Privilege string checked by every CR_f76ChecaUsrPriv call below.
		lsUsrPrivInd = A_ADM.A_Priv.CadMotPunicao
		
		With oMot
			' The connection and database type must be set before any MontaSet, Exclui or Salva
			' call on oMot.
			CR77LibLogin.SetaConexao(.BD)
			.TipoBanco = CR77LibLogin.HSIS.BDClasse
		End With
		
		Report1 = New CRRelMgr80.CRGerenciadorRelatorios
		CR77LibRelats.CR_s77SetRPreviewDim(Report1, Me.Caption)
		
		CRTBAR1.CR_SetBarra("1222201")
		
		With grMot
			.Cols = 4
			.Rows = .Height / 230
			.FixedAlignment(0) = MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
			.FixedAlignment(1) = MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
			.FixedAlignment(2) = MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
			.FixedAlignment(3) = MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
			.ColWidth(0) = 1200
			.ColWidth(1) = 4280
			.ColWidth(2) = 950
			.ColWidth(3) = 950
			.Row = 0
			.Col = 0
			.Text = "Cód."
			.Col = 1
			.Text = "Denominação"
			.Col = 2
			.Text = "Nro.Pts."
			.Col = 3
			.Text = "Classe"
		End With
		
		sMostraGrid()
	End Sub
	
	''' <summary>
	''' An enabled Save button marks unsaved edits. Answering yes cancels the close and runs the
	''' save; answering no lets the form close and the edits are lost.
	''' </summary>
	Private Sub Form_QueryUnload(ByRef Cancel As Short, ByRef UnloadMode As Short) Handles MyBase.QueryUnload
		Dim iRetorno As Short
		If CRTBAR1.CR_BotaoAtivo(crSalvar) Then
			iRetorno = oErr.CR_ExibeErros(1, "", vbYesNo + vbQuestion, "Confirmação", 1)
			If iRetorno = vbYes Then
				Cancel = True
				CRTBAR1.CR_ClicaBotao(crSalvar)
			End If
		End If
	End Sub
	
	Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
		On Error Resume Next
	End Sub
	
	''' <summary>
	''' An empty code cell means a blank filler row, so the click cancels instead of selecting.
	''' ColSel 3 stretches the highlight across all four columns.
	''' </summary>
	Private Sub grMot_Click() Handles grMot.Click
		With grMot
			.Col = 0
			If .Text = "" Then
				CRTBAR1.CR_ClicaBotao(crCancelar)
			Else
				sCodMotivo = .Text
				CRTBAR1.CR_SetBarra("2112101")
				.ColSel = 3
			End If
		End With
	End Sub
	
	Private Sub grMot_DblClick() Handles grMot.DblClick
		With grMot
			.Col = 0
			If .Text = "" Then
				CRTBAR1.CR_ClicaBotao(crCancelar)
			Else
				sCodMotivo = .Text
				CRTBAR1.CR_ClicaBotao(crEditar)
			End If
		End With
	End Sub
	
	''' <summary>
	''' The index-to-class mapping follows the order in which the option array is built in
	''' InitializeComponents.
	''' </summary>
	Private Sub optClasse_Click(ByRef Index As Short)
        If optClasse(0).Value Then
            iClasse = 0
        ElseIf optClasse(1).Value Then
            iClasse = 1
        Else
            iClasse = 2
        End If
		If Not lfLoading Then
			CRTBAR1.CR_SetBotao(crCancelar, crHabilitado)
			CRTBAR1.CR_SetBotao(crSalvar, crHabilitado)
		End If
	End Sub
	
	Private Sub CRTBAR1_Clicado(ByVal Button As VB6Button) Handles CRTBAR1.Clicado
		
		On Error GoTo erro_CRTBar1_Clicado
		
		Dim SQL As String = ""
		Dim iRetorno As Short
		
		Select Case Button.Key
			Case "SAI" 'Sair
				VB6Methods.Unload6(Me)
				Exit Sub
				
			Case "INCLUI" 'Incluir
                ' Requires the include privilege; without it the toolbar and panel stay as they
                ' are.
                If Not CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, iPodeIncluir, 0) Then
                    Exit Sub
                End If

                With Me.frEdicao
                    .Visible = True
                    .Caption = "Inclusão"
                End With
                grMot.Enabled = False
                txMotivo.Enabled = True
                txMotivo.Text = ""
                txDenom.Text = ""
                txNroPontos.Text = 0
                optClasse(0).Value = True
                txMotivo.SetFocus()
                liModoEdicao = 1

                CRTBAR1.CR_SetBarra("2222102")

            Case "EDITA" 'Editar

                ' Set True before the fields are filled so the Change handlers do not enable Save
                ' while the record is loaded.
                lfLoading = True
                CRTBAR1.CR_SetBarra("2212101")
                With oMot
                    .CodMotivo = sCodMotivo
                    .TotalSet = False
                    .MontaSet()
                    If .Retorno = 0 Then
                        With Me.frEdicao
                            .Visible = True
                            .Caption = "Edição"
                        End With
                        grMot.Enabled = False
                        txMotivo.Text = .CodMotivo
                        txMotivo.Enabled = False
                        txDenom.Text = .Descricao
                        txNroPontos.Text = .NroPontos
                        ' Classificacao is used directly as the option index, so it must be 0, 1
                        ' or 2.
                        optClasse(.Classificacao).Value = True
                    End If
                End With
                lfLoading = False

            Case "EXCLUI" 'Excluir
                If Not CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, iPodeExcluir, 0) Then
                    Exit Sub
                End If

                ' Looks for history rows that use this code; single quotes are doubled so the code
                ' stays one SQL literal.
                SQL = "SELECT hdcCodPessoa FROM RGL_HISTORICO_DISCIPLINAR"
                SQL = SQL & " WHERE hdcCodMotivo='" & Replace(sCodMotivo, "'", "''") & "'"
                ' A result of -1 skips the delete through Exit Select, which still leads to the
                ' pointer reset after End Select.
                If oModObj.CR_fNaoPodeExcluir(SQL, "Histórico Disciplinar") = -1 Then
                    Exit Select
                End If

                ' The No button is the default, so pressing Enter does not delete.
                iRetorno = oErr.CR_ExibeErros(12, "", vbQuestion + vbYesNo + vbDefaultButton2, "Confirmação", 1)
                If iRetorno = vbNo Then
                    Exit Sub
                End If

                With oMot
                    .CodMotivo = sCodMotivo
                    .Exclui()
                    If .Retorno = 0 Then
                        CRTBAR1.CR_ClicaBotao(crCancelar)
                        CR77Lib.oAudit.CR_Registra("Motivos Punição/Exclui/Código: " & sCodMotivo)
                        sMostraGrid()
                    End If
                End With

            Case "SALVA" 'Salvar

                ' Both include and edit saves are checked against the include privilege.
                If Not CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, iPodeIncluir, 0) Then
                    Exit Sub
                End If


                If Trim(txMotivo.Text) = "" Then
                    iRetorno = oErr.CR_ExibeErros(13, "", vbCritical, "Crítica", 1)
                    txMotivo.SetFocus()
                    Exit Sub
                ElseIf Trim(txDenom.Text) = "" Then
                    iRetorno = oErr.CR_ExibeErros(14, "", vbCritical, "Crítica", 1)
                    txDenom.SetFocus()
                    Exit Sub
                End If

                ' Blank points become 0 before the numeric check, so an empty field is saved as
                ' zero.
                If Trim(txNroPontos.Text) = "" Then
                    txNroPontos.Text = 0
                End If

                If Not VB6Methods.IsNumeric6(txNroPontos.Text) Then
                    iRetorno = oErr.CR_ExibeErros(14, "", vbCritical, "Crítica", 1)
                    txNroPontos.SetFocus()
                    Exit Sub
                End If

                With oMot
                    .CodMotivo = txMotivo.Text
                    .Descricao = txDenom.Text
                    .NroPontos = txNroPontos.Text
                    .Classificacao = iClasse
                    Dim iOKSal As Short = .BuscaChave()
                    .Salva(liModoEdicao)
                    ' Codes above 2 are shown as errors and 0 counts as success; for 1 or 2
                    ' nothing happens and the panel stays open.
                    If .Retorno > 2 Then
                        iRetorno = oErr.CR_ExibeErros(.Retorno, "", vbCritical, "Salva", 1)
                    ElseIf .Retorno = 0 Then
                        CR77Lib.oAudit.CR_Registra("Motivos Punição/" & IIf(liModoEdicao = 1, "Inclui", "Edita") & "/Código: " & .CodMotivo)
                        CRTBAR1.CR_ClicaBotao(crCancelar)
                        sMostraGrid()
                    End If
                End With


            Case "CANCELA"  'Cancelar
                frEdicao.Visible = False
				liModoEdicao = 0
				grMot.Enabled = True
				CRTBAR1.CR_SetBarra("1222201")
				
			Case "IMPRIME"  'Imprimir
				
				If Not CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, iPodeImprimir, 0) Then
					Exit Sub
				End If
				
				Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass
				
				' Logs the report on with the stored connection and passes the company name as a
				' formula, with its quotes doubled.
				Report1.LogOnServer(CR_oRegConexao.FonteDados, CR_oRegConexao.UserID, CR_oRegConexao.UserPWD)
				Report1.SelectionFormula = ""
				Report1.SetFormula("NomEmpr= '" & Replace(CR77LibLogin.HSIS.NomeEmpresa, "'", "''") & "'", 1)
				Report1.ReportFileName = CR77Lib.CR_f76MontaNomeExterno("ramtpn", False, 0)
				' When Action(1) returns False, the report manager's own error code and message
				' are shown.
				If Not Report1.Action(1) Then
					iRetorno = oErr.CR_ExibeErros(Report1.CodErro, Report1.MsgErro, vbCritical, "Impressão", 0)
				End If
		End Select
        ' Only cases that reach End Select get here; branches that exit early leave the pointer as
        ' it was.
        MousePointer = VBRUN.MousePointerConstants.vbDefault
		Exit Sub
		
erro_CRTBar1_Clicado: 
		iRetorno = oErr.CR_ExibeErros(Err.Number, Err.Description, vbCritical, "Operação", 0)
	End Sub
	
	Private Sub txDenom_Change() Handles txDenom.Change
		If Not lfLoading Then
			CRTBAR1.CR_SetBotao(crCancelar, crHabilitado)
			CRTBAR1.CR_SetBotao(crSalvar, crHabilitado)
		End If
	End Sub
	Private Sub txNroPontos_Change() Handles txNroPontos.Change
		If Not lfLoading Then
			CRTBAR1.CR_SetBotao(crCancelar, crHabilitado)
			CRTBAR1.CR_SetBotao(crSalvar, crHabilitado)
		End If
	End Sub
	
	''' <summary>
	''' Discards Enter, comma and period, so no decimal separator can be typed in the points field.
	''' </summary>
	Private Sub txNroPontos_KeyPress(ByRef KeyAscii As Short) Handles txNroPontos.KeyPress
		If KeyAscii = System.Windows.Forms.Keys.Enter Then
			KeyAscii = 0
		End If
		If KeyAscii = Asc(",") Then
			KeyAscii = 0
		End If
		If KeyAscii = Asc(".") Then KeyAscii = 0
	End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        InitializeComponents()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub InitializeComponents()
        Me.ObjectIsInitializing = True
        InitializeComponent()
        optClasse = New VB6ControlArray(Of VB6OptionButton)(New VB6OptionButton() {optClasse_002, optClasse_001, optClasse_000})
        Me.ObjectIsInitializing = False
    End Sub
End Class
