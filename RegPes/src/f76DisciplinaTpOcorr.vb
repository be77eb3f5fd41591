' Maintains the table of disciplinary occurrence types through a grid and an edit frame driven by
' the toolbar. Form_Load connects the shared o76TipoOcorDisciplinar object and fills the grid
' through sMostraGrid. Clicking a row stores its code in sCodTipo, and the toolbar handler then
' loads, deletes, saves or prints against that code. liModoEdicao decides whether Gravar inserts
' or updates, and lfLoading is raised while controls are filled from a record so their change
' events do not enable saving.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class f76DisciplinaTpOcorr
    Inherits VBLibrary.VB6Form
    ''' <summary>
    ''' Shared business object: Form_Load sets its BD connection, the delete path reuses it, and it
    ''' holds the record loaded by MontaRegistro.
    ''' </summary>
    Dim oTpOcor As New o76TipoOcorDisciplinar
	''' <summary>
	''' True while code fills the edit controls, so the change and click handlers leave the toolbar
	''' alone.
	''' </summary>
	Private lfLoading As Boolean
	''' <summary>
	''' Set to CR_MODO_INCLUSAO by Incluir and back to 0 after Gravar or Cancelar; it picks Inclui
	''' over Grava and decides what Cancelar restores.
	''' </summary>
	Private liModoEdicao As Short
	Private lsUsrPrivInd As String = ""
	''' <summary>
	''' Code of the grid row last clicked; Alterar, Cancelar and Excluir all act on this code.
	''' </summary>
	Private sCodTipo As String = ""
	Dim Report1 As New CRRelMgr80.CRGerenciadorRelatorios
	
	''' <summary>
	''' Reloads the grid from the full set, one record per row, and leaves the toolbar in
	''' consultation state.
	''' </summary>
	Private Sub sMostraGrid()
		On Error GoTo TrataErro
		Dim i As Short
		
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
		
		With grTipo
			' Setting 1 row discards every data row; the grid is then padded with blank rows to
			' fill its height, e.g. a height of 2350 gives 10 rows.
			.Rows = 1
			.Rows = (CInt(.Height / 235))
			
			With oTpOcor
				.TotalSet = True
				.MontaSet()
				' With no record returned, the grid stays blank and only the toolbar and pointer
				' are reset.
				If .Retorno <> RetOK Then GoTo Finaliza
				
				i = 1
				Do While .Retorno = RetOK
					grTipo.Row = i
					grTipo.Col = 0
					grTipo.ColAlignment(0) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
					grTipo.Text = .CodTipo
					grTipo.Col = 1
					grTipo.ColAlignment(1) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
					grTipo.Text = .Descricao
					
					grTipo.Col = 2
					grTipo.ColAlignment(2) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
					If .SuspendeAtividade = 1 Then
						grTipo.Text = "Sim"
					Else
						grTipo.Text = "Não"
					End If
					grTipo.Col = 3
					grTipo.ColAlignment(3) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
					If .ESIntegraESocial = 1 Then
						grTipo.Text = "Sim"
					Else
						grTipo.Text = "Não"
					End If
					
					i = i + 1
					' Keeps one blank row after the data: with 10 rows, writing row 9 makes i 10,
					' which exceeds 9, so Rows becomes 11. Clicking that blank row starts an
					' inclusion.
					If i > (grTipo.Rows - 1) Then
						grTipo.Rows = i + 1
					End If
					
					.LeProximo()
					
					' Lets the form repaint and respond while a long set is read.
					VBLibrary.VB6Methods.DoEvents6()
				Loop 
			End With
		End With
		
Finaliza: 
		CRTBAR1.CR_SetBarra("1222201") 'Consulta
		
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
		
		Exit Sub
		
' After reporting, Resume Finaliza still restores the toolbar and mouse pointer.
TrataErro: 
		CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Exibição da Tela", 0)
		Resume Finaliza
	End Sub
	
	''' <summary>
	''' A user edit enables Alterar and Gravar. An enabled Gravar is what QueryUnload treats as
	''' unsaved work.
	''' </summary>
	Private Sub chkESIntegraESocial_Click() Handles chkESIntegraESocial.Click
		If lfLoading = False Then
			CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.tbAlterar, CRToolBar80.crEnumTBBotaoStatus.crHabilitado)
			CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.tbGravar, CRToolBar80.crEnumTBBotaoStatus.crHabilitado)
		End If
	End Sub
	
	''' <summary>
	''' Same rule as the eSocial box: only user clicks, not fills under lfLoading, enable saving.
	''' </summary>
	Private Sub chkSuspensao_Click() Handles chkSuspensao.Click
		If lfLoading = False Then
			CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.tbAlterar, CRToolBar80.crEnumTBBotaoStatus.crHabilitado)
			CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.tbGravar, CRToolBar80.crEnumTBBotaoStatus.crHabilitado)
		End If
	End Sub
	
	Private Sub Form_Load() Handles MyBase.Load
		CR77Lib.setaHelpContextID(Me)
		
		Me.Icon = CR77LibView.FMDI.Icon
		Me.Top = 45
		Me.Left = 45
		
		lsUsrPrivInd = A_ADM.A_Priv.CadTpOcDisc
		
		With oTpOcor
			' This connection is later copied to the temporary object used for deletion.
			CR77LibLogin.SetaConexao(.BD)
            .TipoBanco = CR77LibLogin.HSIS.BDClasse
        End With
		
		Report1 = New CRRelMgr80.CRGerenciadorRelatorios
		
		CR77LibRelats.CR_s77SetRPreviewDim(Report1, Me.Caption)
		
		CRTBAR1.CR_SetBarra("1222201") 'Consulta
		
		With grTipo
			.Cols = 4
			' Row 0 holds the headers; sMostraGrid writes data from row 1, so the headers survive
			' each reload.
			.Rows = (CInt(.Height / 230))
			
			.FixedAlignment(0) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
			.FixedAlignment(1) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
			.FixedAlignment(2) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
			.FixedAlignment(3) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
			
			.ColWidth(0) = 1200
			.ColWidth(1) = 4250
			.ColWidth(2) = 1800
			.ColWidth(3) = 1800
			
			.Row = 0
			.Col = 0
			.Text = "Cód."
			.Col = 1
			.Text = "Denominação"
			.Col = 2
			.Text = "Suspende"
			.Col = 3
			.Text = "Integra eSocial"
			
		End With
		
		Call sMostraGrid()
	End Sub
	
	''' <summary>
	''' When Gravar is enabled, a Yes to the confirmation keeps the form open (nonzero Cancel) and
	''' runs the save path instead.
	''' </summary>
	Private Sub Form_QueryUnload(ByRef Cancel As Short, ByRef UnloadMode As Short) Handles MyBase.QueryUnload
		If CRTBAR1.CR_BotaoAtivo(CRToolBar80.crEnumTBBotoes.tbGravar) Then
			If CR77Lib.oErr.CR_ExibeErros(1, "", 36, "Confirmação", 1) = MsgBoxResult.Yes Then
				Cancel = True
				CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.tbGravar)
			End If
		End If
	End Sub
	
	Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
		On Error Resume Next
		oTpOcor = Nothing
	End Sub
	
	''' <summary>
	''' Column 0 is selected first so Text reads the code cell of the clicked row; an empty code
	''' means a blank row, which starts an inclusion.
	''' </summary>
	Private Sub grTipo_Click() Handles grTipo.Click
		grTipo.Col = 0
		
		With grTipo
			
			If .Text = "" Then
				CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.tbIncluir)
				Exit Sub
			End If
			
			sCodTipo = .Text
			
			' Extends the selection across the row so the chosen record shows as selected.
			.ColSel = 2
			
			CRTBAR1.CR_SetBarra("2112101") 'edicao com alterar
			
		End With
	End Sub
	
	''' <summary>
	''' Like Click, but goes straight into editing the chosen code through the Alterar path.
	''' </summary>
	Private Sub grTipo_DblClick() Handles grTipo.DblClick
		grTipo.Col = 0
		
		With grTipo
			
			If .Text = "" Then
				CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.tbIncluir)
				Exit Sub
			End If
			
			sCodTipo = .Text
			CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.tbAlterar)
			
		End With
	End Sub


    Private Sub CRTBAR1_Clicado(ByVal Button As VB6Button) Handles CRTBAR1.Clicado
        ' The button key's position in this list, plus one, is compared with the toolbar enum,
        ' e.g. "EDITA" has index 1 and gives 2. An unknown key gives -1 and so 0.
        Dim vCodBotao As Integer = Array.IndexOf(New String() {"INCLUI", "EDITA", "EXCLUI", "SALVA", "CANCELA", "SELECT", "IMPRIME", "SAI"}, Button.Key) + 1
        On Error GoTo TrataErro

        Select Case CType(vCodBotao, Short)

            Case CRToolBar80.crEnumTBBotoes.tbAlterar

                With CRTBAR1
                    .CR_SetBarra("21121011") 'edicao com gravar/cancelar
                End With

                ' Raised so filling the controls below does not enable Gravar through their change
                ' events.
                lfLoading = True

                With oTpOcor
                    .CodTpOcor = sCodTipo
                    .MontaRegistro(sCodTipo)

                    If .Retorno = RetEOF Then Exit Sub
                    ' The code is the record key, so it stays locked while an existing type is
                    ' edited.
                    txTipo.Enabled = False
                    frEdicao.Visible = True
                    txTipo.Text = sCodTipo
                    txDenom.Text = .Descricao
                    chkSuspensao.CheckState = .SuspendeAtividade
                    chkESIntegraESocial.CheckState = .ESIntegraESocial
                End With

                lfLoading = False

            Case CRToolBar80.crEnumTBBotoes.tbCancelar

                ' An abandoned inclusion only needs a grid reload; an edit reloads the stored
                ' record so oTpOcor drops the unsaved values.
                If liModoEdicao = CR_MODO_INCLUSAO Then
                    Call sMostraGrid()
                Else
                    With oTpOcor
                        .CodTpOcor = sCodTipo
                        .MontaRegistro(sCodTipo)
                    End With
                End If

                With CRTBAR1
                    If grTipo.Rows = 0 Then
                        .CR_SetBarra("4")
                    Else
                        .CR_SetBarra("1222201") 'consulta
                    End If
                    liModoEdicao = 0
                End With

                lfLoading = True
                txDenom.Text = ""
                lfLoading = False
                If grTipo.Rows = 0 Then
                    txTipo.Visible = 0
                End If
                frEdicao.Visible = 0

            Case CRToolBar80.crEnumTBBotoes.tbExcluir

                Dim oTpDesp As o76TipoOcorDisciplinar
                ' A separate object sharing the same connection performs the delete, so the record
                ' held in oTpOcor is not disturbed.
                oTpDesp = New o76TipoOcorDisciplinar

                With oTpDesp
                    .CodTpOcor = sCodTipo
                    .BD = oTpOcor.BD

                    ' Declining the confirmation leaves both sCodTipo and the record untouched.
                    If CR77Lib.oErr.CR_ExibeErros(1, "", 36, "Confirmação", 1) = MsgBoxResult.No Then Exit Sub

                    sCodTipo = ""
                    .Exclui()
                    If .Retorno = RetOK Then
                        ' On success, the grid is reloaded and the Cancel path hides the editor.
                        Call sMostraGrid()
                        CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.tbCancelar)
                    Else
                        CR77Lib.oErr.CR_ExibeErros(10, "", 39, Me.Caption, 1)
                        Exit Sub
                    End If
                End With
                oTpDesp = Nothing

            Case CRToolBar80.crEnumTBBotoes.tbGravar

                ' The toolbar is reset before the write, so the pending-save state is cleared
                ' whether or not the write succeeds.
                CRTBAR1.CR_SetBarra("1222201") 'Consulta
                Me.Refresh()

                With oTpOcor

                    .CodTpOcor = txTipo.Text
                    .Descricao = txDenom.Text
                    .SuspendeAtividade = chkSuspensao.CheckState
                    .ESIntegraESocial = chkESIntegraESocial.CheckState

                    ' All four fields are copied first; the mode then decides between insert and
                    ' update.
                    If liModoEdicao = CR_MODO_INCLUSAO Then

                        .Inclui()

                        If .Retorno <> RetOK Then
                            CR77Lib.oErr.CR_ExibeErros(10, "", 37, "Confirmação", 1)
                        Else
                            ' On a successful insert, the new code becomes the current selection.
                            sCodTipo = txTipo.Text
                        End If

                        CRTBAR1.CR_SetBarra("1222201") 'Consulta

                    Else
                        .Grava()

                        If .Retorno <> RetOK Then
                            CR77Lib.oErr.CR_ExibeErros(10, "", 38, "Confirmação", 1)
                        End If
                    End If
                End With

                If grTipo.Rows = 0 Then
                    CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.tbAlterar, CRToolBar80.crEnumTBBotaoStatus.crDesabilitado)
                    CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.tbExcluir, CRToolBar80.crEnumTBBotaoStatus.crDesabilitado)
                End If

                liModoEdicao = 0
                ' Reloads the grid so it shows the inserted or updated values.
                Call sMostraGrid()

            Case CRToolBar80.crEnumTBBotoes.tbImprimir

                ' Disabled for the whole report run; the error handler re-enables it if printing
                ' fails.
                CRTBAR1.Enabled = False
                Call Report1.CR_RelListDefConstruir(CRLib80.CRRelListagem.crListSimples, True, False, False, False, "")

                If Not Report1.ErrorReportNum Then
                    Report1.sCmd = "select * from tpOcorDisciplinar order by codTpOcor"
                    Report1.iPageBreakControl = CInt(CRLib80.CRRecordPageBreak.prNever)
                    Report1.bNoDataMode = CR77Lib.oParams.RelNoDataMode

                    ' Column definitions are added again on each pass; the loop ends when
                    ' execution fails or the report reports crFim.
                    Do 
                        Call Report1.CR_RelListAddTitulos("", False, "", "") 'não exibe cabeçalho
                        Call Report1.CR_RelListAddDefinicaoColuna(2000, 300, CRLib80.CRJustifColuna.crJustColunaCentro, "Cod.", "{tpOcorDisciplinar.codTpOcor}", CRLib80.CRJustifTextoColuna.crJustTextoNenhum, "", 0, False)
                        Call Report1.CR_RelListAddDefinicaoColuna(9000, 300, CRLib80.CRJustifColuna.crJustColunaEsquerda, "Denominação", "{tpOcorDisciplinar.descricao}", CRLib80.CRJustifTextoColuna.crJustTextoNenhum, "", 0, False)
                        Call Report1.CR_RelListAddDefinicaoColuna(2100, 300, CRLib80.CRJustifColuna.crJustColunaCentro, "Suspende", "{tpOcorDisciplinar.SuspendeAtividade}", CRLib80.CRJustifTextoColuna.crJustTextoNenhum, "", 0, False)

                        Call Report1.CR_RelListAddDefinicaoColuna(2500, 300, CRLib80.CRJustifColuna.crJustColunaCentro, "Integra eSocial", "{tpOcorDisciplinar.ESIntegraESocial}", CRLib80.CRJustifTextoColuna.crJustTextoNenhum, "", 0, False)

                        If Not Report1.CR_RelExecuta() Then Exit Do
                    Loop While Report1.bStatusReport2 <> CRLib80.CRStatusReport.crFim

                End If

                CRTBAR1.Enabled = True

            Case CRToolBar80.crEnumTBBotoes.tbIncluir

                With CRTBAR1
                    .CR_SetBarra("21121011") 'edicao com gravar/cancelar
                End With

                txDenom.Text = ""
                txTipo.Text = ""
                frEdicao.Visible = True
                txTipo.Visible = True
                chkSuspensao.CheckState = False
                chkESIntegraESocial.CheckState = False

                ' txTipo starts disabled in the designer; a new type's code is typed in it.
                txTipo.Enabled = True
                If txTipo.Enabled Then txTipo.Focus()

                ' Marks the next Gravar as an insert and the next Cancelar as a plain grid reload.
                liModoEdicao = CR_MODO_INCLUSAO

            Case CRToolBar80.crEnumTBBotoes.tbLimpar

                ' Reloads the grid and puts focus back on it.
                sMostraGrid()
                grTipo.SetFocus()

            Case CRToolBar80.crEnumTBBotoes.tbSair

                Unload6(Me)

        End Select

        Exit Sub

TrataErro:
        ' Re-enabling the toolbar here keeps a failure during printing from leaving it disabled.
        CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, CRLib80.CRErro.Alerta)
        CRTBAR1.Enabled = True

    End Sub

	Private Sub txDenom_Change() Handles txDenom.Change
		If lfLoading = False Then
			CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.tbAlterar, CRToolBar80.crEnumTBBotaoStatus.crHabilitado)
			CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.tbGravar, CRToolBar80.crEnumTBBotaoStatus.crHabilitado)
		End If
	End Sub

End Class
