' Builds a Crystal report on absence history (HIST_AFASTAMENTO) for the people picked on a tabbed
' filter form. vFiltros, built in Form_Load, describes each tab and its Dados code. Most event
' handlers reload one tab's list through sCarregaDados by looking up that code. The bLoad flag
' stops these handlers from firing reloads while the form is being filled. On print, sImprime
' turns the selected list items and an optional date range into a selection formula and runs the
' report.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System
Imports System.Windows.Forms
Imports System.Runtime.InteropServices

Partial Friend Class f77RelSalMat
    Inherits VBLibrary.VB6Form

    ''' <summary>
    ''' Report manager used by sImprime; Form_Load replaces this instance with a new one before
    ''' setting the preview up.
    ''' </summary>
    Dim Report1 As New CRRelMgr80.CRGerenciadorRelatorios
    Private oBancoAgrupamento As oBancoAgrupamento
    Private oBancoGrupo As oBancoGrupo
    ''' <summary>
    ''' Tab descriptors; loops walk them from index 1 to UBound, so slot 0 is only reached through
    ''' TabStrip1_Click when no tab is selected.
    ''' </summary>
    Private vFiltros() As TEstruturaFiltros
    ''' <summary>
    ''' iIdxBanco, iIdxFolha and iIdxRubri hold tab positions in vFiltros; the checks below treat -1
    ''' as that tab not being present.
    ''' </summary>
    Private iIdxBanco As Short
    Private iIdxFolha As Short
    Private iIdxRubri As Short
    ''' <summary>
    ''' Value from fQtdVetorFolha, stored when a tab with Dados 10 or 11 is opened after passing
    ''' validation.
    ''' </summary>
    Private iQtdFolha As Short
    ''' <summary>
    ''' Group code read from module option (4, 3) and passed to the report as formula Grupo; it
    ''' stays 0 when the option is blank, non-numeric or "0".
    ''' </summary>
    Private iCodGrupo As Short
    ''' <summary>
    ''' True while lists are being filled by code, so Click handlers skip their own reloads and do
    ''' not reload in cascade.
    ''' </summary>
    Private bLoad As Boolean

    Private Sub ChkHabilitado_Click(ByRef Index As Short)
        If bLoad = False Then
            Call B_Filtros.sCarregaDados(Me, vFiltros, vFiltros(Index).Dados, False)
        End If
    End Sub

    ''' <summary>
    ''' Configures the shared picklist PL1 for a table lookup; Index is stored in .Indice so
    ''' PL1_Change knows which code box to fill. The hourglass set here is reset in PL1_Change or
    ''' PL1_TrapError.
    ''' </summary>
    Private Sub cmdPlst_Click(ByRef Index As Short)
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
        With PL1
            .DBClasse = CR77LibLogin.HSIS.BDClasse
            Call CR77LibLogin.SetaConexao(.DBConexao)
            .Tipo = 0
            .Indice = Index
            Select Case Index
                Case 0
                    .Titulo = "Grupo Bancário"
                    .Campo1 = "bcaCodAgrup"
                    .Campo2 = "bcaDenominacao"
                    .Sql = "BANCO_AGRUPAMENTO"
                    .SqlOrdCod = " ORDER BY bcaCodAgrup"
                    .SqlOrdAlfa = " ORDER BY bcaDenominacao"
                Case 1
                    .Titulo = "Grupamento"
                    .Campo1 = "grpCodGrupo"
                    .Campo2 = "grpDenominacao"
                    .Sql = "GRUPO"
                    .SqlOrdAlfa = "ORDER BY grpDenominacao ASC"
                    .SqlOrdCod = "ORDER BY grpCodGrupo ASC"
            End Select
            Call .Ativa()
        End With
    End Sub
    
    ''' <summary>
    ''' For the payroll tab, clears the picture in column 6 of every row whose column 0 is filled,
    ''' because that picture is the selection mark. Other tabs simply deselect their list.
    ''' </summary>
    Private Sub cmdTodDes_Click(ByRef Index As Short)
        Dim i As Short
        If iIdxFolha = Index Then
            For i = 1 To msfFolha.Rows - 1
                msfFolha.Row = i
                msfFolha.Col = 0
                If msfFolha.Text <> "" Then
                    msfFolha.Col = 6
                    msfFolha.CellPicture = VBLibrary.VB6Methods.LoadPicture6(vbNullString)
                End If
                ' Runs once per grid row, so the payroll vector matches the grid after every
                ' change.
                Call B_Filtros.sCarregaVetorFolha(Me)
            Next i
        Else
            Call B_Funcoes.sMarcaDesmarcaTodos(lstDados(Index), False)
        End If
    End Sub
    
    ''' <summary>
    ''' Mirror of cmdTodDes_Click: puts the picOk picture in column 6 of each filled row, or selects
    ''' every item of a plain list.
    ''' </summary>
    Private Sub cmdTodSel_Click(ByRef Index As Short)
        Dim i As Short
        If iIdxFolha = Index Then
            For i = 1 To msfFolha.Rows - 1
                msfFolha.Row = i
                msfFolha.Col = 0
                If msfFolha.Text <> "" Then
                    msfFolha.Col = 6
                    msfFolha.CellPicture = picOk.Picture
                End If
                Call B_Filtros.sCarregaVetorFolha(Me)
            Next i
        Else
            Call B_Funcoes.sMarcaDesmarcaTodos(lstDados(Index), True)
        End If
    End Sub
    
    Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado
        Dim Inicio As Short
        On Error GoTo TrataErro
        ' Only SAI and IMPRIME have actions; the other keys fall through to Sair, which just
        ' resets the mouse pointer.
        Select Case Button.Key
            Case Is = "SAI"
                VBLibrary.VB6Methods.Unload6(Me)
                Exit Sub
            Case Is = "INCLUI"
            Case Is = "EXCLUI"
            Case Is = "EDITA"
            Case Is = "SALVA"
            Case Is = "CANCELA"
            Case Is = "IMPRIME"
                Call sImprime()
        End Select

Sair:
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Exit Sub
' When the error dialog returns vbIgnore, execution resumes at the statement after the failing
' one; any other answer leaves through Sair.
TrataErro: 
        Inicio = CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Sub: CRTBAR1_Clicado - Botão: " & Button.Key, 0)
        Select Case Inicio
            Case vbIgnore
                Resume Next
        End Select
        Resume Sair
    End Sub
    
    Private Sub Form_Load() Handles MyBase.Load
        Dim Idx As Short
        Dim Inicio As Short
        Dim sTemp As String
        Call CR77Lib.setaHelpContextID(Me)
        sTemp = ""
        Me.Icon = CR77LibView.FMDI.Icon
        Me.Top = 100
        Me.Left = 100
        Call CRTBAR1.CR_MostraTitulo(CR77LibLogin.HSIS.MostraTituloTBar)
        Call CRTBAR1.CR_SetBarra("0000001")
        Me.Report1 = New CRRelMgr80.CRGerenciadorRelatorios

        Call CR77LibRelats.CR_s77SetRPreviewDim(Me.Report1, Me.Caption)
        Inicio = CR77Lib.oFAD.CR_fGetOpcaoModulo(4, 3, CR77Lib.I_sArgRet)
        ' Both tests are needed: a blank or "0" option must leave iCodGrupo at its default of 0.
        If VBLibrary.VB6Methods.IsNumeric6(Trim(CR77Lib.I_sArgRet)) And Trim(CR77Lib.I_sArgRet) <> "0" Then
            iCodGrupo = Val(CR77Lib.I_sArgRet)
        End If
        vFiltros = fMontaEstruturaGuias(Me, True)
        ' Set before sAjustaControles and the load loop, so list and option events raised while
        ' filling do not start extra reloads.
        bLoad = True
        Call sAjustaControles(Me, vFiltros, iIdxFolha, iIdxBanco, iIdxRubri)
        If iIdxFolha > -1 Then
            ' A payroll tab without a rubric tab depends on global parameter 2000; a value of 0
            ' only shows message 47 and loading continues.
            If iIdxRubri = -1 Then
                Inicio = CR77Lib.oFAD.CR_fGetParamGEF(0, "", 0, 2000, sTemp)
                If Val(Trim(sTemp)) = 0 Then
                    Inicio = CR77Lib.oErr.CR_Msg(47, 16, "Parâmetro Global 2000")
                End If
            End If
        End If
        ' Fills every tab once with bLoad True; the first frame is brought to the front
        ' afterwards.
        For Idx = 1 To VBLibrary.VB6ArrayMethods.UBound6(vFiltros, 1)
            Call sCarregaDados(Me, vFiltros, vFiltros(Idx).Dados, bLoad)
        Next Idx
        bLoad = False
        Call fraDados(1).ZOrder(0)
    End Sub
    
    Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
        
    End Sub
       
    
    Private Sub lstDados_Click(ByRef Index As Short)
        Dim Idx As Short
        If Not bLoad Then
            ' Only a change on the tab with Dados 1 matters here; it reloads every tab flagged
            ' Empresa, since their contents depend on that selection.
            Select Case vFiltros(Index).Dados
                Case 1
                    For Idx = 1 To VBLibrary.VB6ArrayMethods.UBound6(vFiltros, 1)
                        If vFiltros(Idx).Empresa = True And Not bLoad Then
                            Call sCarregaDados(Me, vFiltros, vFiltros(Idx).Dados, False)
                        End If
                    Next Idx
            End Select
        End If
    End Sub
    
    Private Sub lstDados_ItemCheck(ByRef Index As Short, ByRef Item As Short)
        ' In group mode, an item checked on the rubric list is forced back to selected, so the
        ' user cannot uncheck it.
        If iIdxRubri > -1 And iIdxRubri = Index Then
            If vFiltros(iIdxRubri).Grupo = True Then
                lstDados(iIdxRubri).Selected(Item) = True
            End If
        End If
    End Sub
    
    ''' <summary>
    ''' Clicking a filled row toggles its mark. If the cell picture handle equals picOk's, the mark
    ''' is removed; otherwise it is set. The payroll vector is rebuilt afterwards.
    ''' </summary>
    Private Sub msfFolha_Click() Handles msfFolha.Click
        With msfFolha
            .Col = 0
            If .Text <> "" Then
                .Col = 6
                If VBLibrary.VB6Support.GetPictureHandle6(.CellPicture) = VBLibrary.VB6Support.GetPictureHandle6(picOk.Picture) Then
                    .CellPicture = VBLibrary.VB6Methods.LoadPicture6(vbNullString)
                Else
                    .CellPicture = picOk.Picture
                End If
                Call B_Filtros.sCarregaVetorFolha(Me)
            End If
        End With
    End Sub
    
    Private Sub mskCompetencia_Change() Handles mskCompetencia.Change
        Dim Inicio As Short

        ' The mask "####/##" gives six digits once the competence is complete; anything shorter
        ' clears the payroll grid.
        If VBLibrary.VB6Methods.Len6(CRLib80.CRBiblioteca.GetTextBoxValue(mskCompetencia)) = 6 Then
            ' When CR_fValidaCompetencia returns True, message 535 is shown and focus returns to
            ' the payroll tab; when it returns False, the payroll list is loaded for that
            ' competence.
            If CR77Lib.oLib.CR_fValidaCompetencia(CRLib80.CRBiblioteca.GetTextBoxValue(mskCompetencia)) Then
                Inicio = CR77Lib.oErr.CR_Msg(535, 16, "Crítica")
                TabStrip1.SelectedItem = TabStrip1.Tabs(iIdxFolha)
                mskCompetencia.SetFocus()
            Else
                Call sCarregaDados(Me, vFiltros, vFiltros(iIdxFolha).Dados, False)
            End If
        Else
            Call CRObsoletas.CR_sLimpaGrid(msfFolha)
        End If

    End Sub

    Private Sub mskCompetencia_GotFocus() Handles mskCompetencia.GotFocus
        mskCompetencia.Mask = "####\/##"
    End Sub

    ''' <summary>
    ''' Changing the ordering option reloads only the first tab with Dados 11.
    ''' </summary>
    Private Sub optOrdem_Click(ByRef Index As Short)
        Dim Idx As Short
        If Not bLoad Then
            For Idx = 1 To VBLibrary.VB6ArrayMethods.UBound6(vFiltros, 1)
                If vFiltros(Idx).Dados = 11 Then
                    Call sCarregaDados(Me, vFiltros, vFiltros(Idx).Dados, False)
                    Exit For
                End If
            Next Idx
        End If
    End Sub

    ''' <summary>
    ''' Changing the bank type reloads only the first tab with Dados 8.
    ''' </summary>
    Private Sub optTipoBanco_Click(ByRef Index As Short)
        Dim Idx As Short
        If Not bLoad Then
            For Idx = 1 To VBLibrary.VB6ArrayMethods.UBound6(vFiltros, 1)
                If vFiltros(Idx).Dados = 8 Then
                    Call sCarregaDados(Me, vFiltros, vFiltros(Idx).Dados, False)
                    Exit For
                End If
            Next Idx
        End If
    End Sub

    Private Sub PL1_Change(ByVal Indice As Short, ByVal Status As Boolean) Handles PL1.Change
        Dim Idx As Short
        ' Status False means the picklist closed without a choice, and only the pointer is reset.
        ' Index 0 fills the bank group and marks its banks. Index 1 fills the rubric group and
        ' reloads the Dados 10 tab.
        If Status Then
            Select Case Indice
                Case 0
                    txtCodGrupo(0).Text = PL1.Retorno1
                    lblDenominacaoGrupo(0).Caption = PL1.Retorno2
                    lblDenominacaoGrupo(0).Visible = True
                    Call sMarcaBancos()
                Case 1
                    txtCodGrupo(1).Text = PL1.Retorno1
                    lblDenominacaoGrupo(1).Caption = PL1.Retorno2
                    lblDenominacaoGrupo(1).Visible = True
                    For Idx = 1 To VBLibrary.VB6ArrayMethods.UBound6(vFiltros, 1)
                        If vFiltros(Idx).Dados = 10 Then
                            Call sCarregaDados(Me, vFiltros, vFiltros(Idx).Dados, False)
                            Exit For
                        End If
                    Next Idx
            End Select
        End If
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
    End Sub
  
    Private Sub PL1_TrapError(ByVal Tipo As Short, ByVal CodErro As Integer, ByVal Descricao As String, ByVal OndeOcorreu As String) Handles PL1.TrapError
        Call CR77Lib.oErr.CR_TrataErros(CodErro, Descricao, 16, "Picklist")
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
    End Sub
    
    Private Sub TabStrip1_Click() Handles TabStrip1.Click
        Dim Cont As Short
        Dim Idx As Short
        Dim Inicio As Short
        Dim sIdxManual As Short
        sIdxManual = 0

        ' With no tab selected, sIdxManual stays 0 and vFiltros(0) decides the case.
        If TabStrip1.SelectedIndex >= 0 Then
            sIdxManual = TabStrip1.SelectedItem.Index
        End If

        Select Case vFiltros(sIdxManual).Dados
            Case Is = 9
                mskCompetencia.SetFocus()
            ' Tabs with Dados 10 and 11 need at least one marked payroll row, counted by comparing
            ' picture handles with picOk. For example, three rows with one marked give Idx = 1,
            ' and the tab opens. Zero marks send the user back to the payroll tab.
            Case Is = 10, 11
                If iIdxFolha > -1 Then
                    For Cont = 1 To msfFolha.Rows - 1
                        msfFolha.Row = Cont
                        msfFolha.Col = 6
                        If VBLibrary.VB6Support.GetPictureHandle6(msfFolha.CellPicture) = VBLibrary.VB6Support.GetPictureHandle6(picOk.Picture) Then
                            Idx = Idx + 1
                        End If
                    Next Cont
                    If Idx = 0 Then
                        Inicio = CR77Lib.oErr.CR_Msg(267, 16, "Crítica")
                        TabStrip1.SelectedItem = TabStrip1.Tabs(iIdxFolha)
                        mskCompetencia.SetFocus()
                        Exit Sub
                    End If
                End If

                Cont = fQtdVetorFolha()

                If iIdxRubri > -1 Then
                    ' For Dados 11 only, a rubric tab in group mode also needs a non-zero group
                    ' code in txtCodGrupo(1).
                    If vFiltros(iIdxRubri).Grupo = True And VB.Val(txtCodGrupo(1).Text) = 0 And vFiltros(sIdxManual).Dados = 11 Then
                        Inicio = CR77Lib.oErr.CR_Msg(126, 16, "Crítica")
                        TabStrip1.SelectedItem = TabStrip1.Tabs(iIdxRubri)
                        txtCodGrupo(1).SetFocus()
                        Exit Sub
                    End If
                End If

                iQtdFolha = Cont
                Call fraDados(sIdxManual).ZOrder(0)
                ' DoEvents lets the frame repaint before the load, which may be slow.
                VBLibrary.VB6Methods.DoEvents6()
                Call sCarregaDados(Me, vFiltros, vFiltros(sIdxManual).Dados, False)
        End Select

        Call fraDados(sIdxManual).ZOrder(0)

    End Sub
    
    Private Sub txtCodGrupo_Change(ByRef Index As Short)
        Dim Idx As Short
        Select Case Index
            Case 0
                ' A blank bank group code clears its denomination and the company account fields.
                ' The bank list is deselected on every change, and sMarcaBancos marks it again on
                ' Enter or after a picklist choice.
                If Trim(txtCodGrupo(0).Text) = "" Then
                    lblDenominacaoGrupo(0).Caption = ""
                    txtAgEmp.Text = ""
                    txtDigAgEmp.Text = ""
                    txtNroContaEmp.Text = ""
                    txtDigContaEmp.Text = ""
                    txtConv.Text = ""
                End If
                Call B_Funcoes.sMarcaDesmarcaTodos(lstDados(iIdxBanco), False)
            Case 1
                If Trim(txtCodGrupo(1).Text) = "" Then
                    lblDenominacaoGrupo(1).Caption = ""
                End If
                ' Each edit of the rubric group code reloads the first tab with Dados 10.
                For Idx = 1 To VBLibrary.VB6ArrayMethods.UBound6(vFiltros, 1)
                    If vFiltros(Idx).Dados = 10 Then
                        Call sCarregaDados(Me, vFiltros, vFiltros(Idx).Dados, False)
                        Exit For
                    End If
                Next Idx
        End Select
    End Sub
    
    Private Sub txtCodGrupo_KeyPress(ByRef Index As Short, ByRef KeyAscii As Short)
        Select Case Index
            Case 0
                ' KeyAscii 13 is Enter; it marks the banks belonging to the typed group code.
                If KeyAscii = 13 Then
                    Call sMarcaBancos()
                End If
            Case 1
        End Select
    End Sub
    
    Private Sub sImprime()
        On Error GoTo TrataErro

        Dim sSQL As String
        Dim Cont As Short
        Dim sDataIni As String
        Dim sDataFim As String
        Dim sRPtFormula As String
        sDataIni = ""
        sDataFim = ""
        sSQL = ""

        ' The person list is hard-wired to index 7 of lstDados and vFiltros. It is reloaded with
        ' bLoad True so its Click events stay quiet.
        If lstDados(7).SelCount = 0 Then
            TabStrip1.Tabs(7).Selected = True
        End If

        bLoad = True
        Call sCarregaDados(Me, vFiltros, vFiltros(7).Dados, bLoad)
        bLoad = False

        ' Builds a comma list from ItemData of the selected items. For example, items with
        ' ItemData 12 and 35 give "12,35,", and the trailing comma is removed below.
        For Cont = 0 To lstDados(7).ListCount - 1
            If lstDados(7).Selected(Cont) Then
                sSQL = sSQL & lstDados(7).ItemData(Cont) & ","
            End If
        Next

        If Trim(sSQL) = "" Then
            VBLibrary.VB6Methods.MsgBox6("Nenhum Colaborador foi selecionado!", MsgBoxStyle.Critical, "Crítica")
            GoTo Sair
        End If

        sSQL = VB.Left(sSQL, VBLibrary.VB6Methods.Len6(sSQL) - 1)
        ' Each date box is checked on its own when filled; the range is only applied when both are
        ' filled.
        If mskDataIni(0).Text <> "" Then
            If Not VBLibrary.VB6Methods.IsDate6(mskDataIni(0).FormattedText) Then
                Cont = CR77Lib.oErr.CR_Msg(22, 64, "Crítica")
                mskDataIni(0).SetFocus()
                Exit Sub
            End If
        End If
        If mskDataFim(0).Text <> "" Then
            If Not VBLibrary.VB6Methods.IsDate6(mskDataFim(0).FormattedText) Then
                Cont = CR77Lib.oErr.CR_Msg(22, 64, "Crítica")
                mskDataFim(0).SetFocus()
                Exit Sub
            End If
        End If

        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
        Call Report1.LogOnServer(CR77Lib.CR_oRegConexao.FonteDados, CR77Lib.CR_oRegConexao.UserID, CR77Lib.CR_oRegConexao.UserPWD)

        ' Crystal selection formula. The ids from above give "{HIST_AFASTAMENTO.hafCodPessoa} in
        ' [12,35]". With both dates, an AND clause is added that compares hafDataInicioAfast with
        ' CDate(year, month, day) built from each date, both bounds inclusive.
        sRPtFormula = "{HIST_AFASTAMENTO.hafCodPessoa} in [" & sSQL & "]"
        If mskDataIni(0).Text <> "" And mskDataFim(0).Text <> "" Then
            sDataIni = mskDataIni(0).FormattedText
            sDataFim = mskDataFim(0).FormattedText
            sRPtFormula = sRPtFormula & " AND "
            sRPtFormula = sRPtFormula & "("
            sRPtFormula = sRPtFormula & "{HIST_AFASTAMENTO.hafDataInicioAfast} >= CDate (" & Year(CDate(sDataIni)) & "," & Month(CDate(sDataIni)) & "," & Day(CDate(sDataIni)) & ")"
            sRPtFormula = sRPtFormula & " AND "
            sRPtFormula = sRPtFormula & "{HIST_AFASTAMENTO.hafDataInicioAfast} <= CDate (" & Year(CDate(sDataFim)) & "," & Month(CDate(sDataFim)) & "," & Day(CDate(sDataFim)) & ")"
            sRPtFormula = sRPtFormula & ")"
        End If

        Report1.SelectionFormula = sRPtFormula

        ' Single quotes in the company name are doubled so the Crystal string literal stays
        ' intact.
        Call Report1.SetFormula("NomEmpr= '" & Replace(CR77LibLogin.HSIS.NomeEmpresa, "'", "''") & "'", 0)
        Call Report1.SetFormula("Grupo= " & iCodGrupo, 1)
        Report1.ReportFileName = CR77Lib.CR_f76MontaNomeExterno("rafism", False, 0)
        ' Action(1) returning False reports the manager's own error code and message; exceptions
        ' go to TrataErro instead.
        If Report1.Action(1) = False Then
            Cont = CR77Lib.oErr.CR_ExibeErros(Report1.CodErro, Report1.MsgErro, 16, "Impressão", 0)
        End If
Sair: 
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Exit Sub
TrataErro: 
        Cont = CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "sImprime", 0)
        Resume Sair
    End Sub

    ''' <summary>
    ''' Selects the bank list items belonging to the group in txtCodGrupo(0), then copies that
    ''' group's company account data into the text boxes.
    ''' </summary>
    Private Sub sMarcaBancos()
        On Error GoTo TrataErro
        Dim i As Short
        Dim Inicio As Short
        oBancoAgrupamento = New oBancoAgrupamento
        With oBancoAgrupamento
            Call CR77LibLogin.SetaConexao(.BDConexao)
            .BDClasse = CR77LibLogin.HSIS.BDClasse
        End With
        oBancoGrupo = New oBancoGrupo
        With oBancoGrupo
            Call CR77LibLogin.SetaConexao(.BDConexao)
            .BDClasse = CR77LibLogin.HSIS.BDClasse
        End With

        With oBancoGrupo
            .bcgCodAgrup = VB.Val(txtCodGrupo(0).Text)
            .TotalSet = False
            .MontaSet()
            ' For each bank row of the group, finds the list item whose text before the first "-"
            ' matches bcgCodBancoAgencia once trimmed, and selects the first match.
            While .Retorno = 0
                For i = 0 To lstDados(iIdxBanco).ListCount - 1
                    If Trim(.bcgCodBancoAgencia) = Trim(Mid(lstDados(iIdxBanco).List(i), 1, InStr(1, lstDados(iIdxBanco).List(i), "-") - 1)) Then
                        lstDados(iIdxBanco).Selected(i) = True
                        Exit For
                    End If
                Next i
                .LeProximo()
            End While
        End With

        With oBancoAgrupamento
            .bcaCodAgrup = VB.Val(txtCodGrupo(0).Text)
            .TotalSet = False
            .MontaSet()
            ' Each row overwrites the text boxes, so with several rows the last one read is shown.
            While .Retorno = 0
                txtAgEmp.Text = .bcaAgenciaEmp
                txtDigAgEmp.Text = .bcaDigAgenEmp
                txtNroContaEmp.Text = .bcaContaEmp
                txtDigContaEmp.Text = .bcaDigContaEmp
                txtConv.Text = .bcaNroContrato
                .LeProximo()
            End While
        End With

Sair: 
        ' Both record objects are released on every exit path, including after an error.
        oBancoGrupo = Nothing
        oBancoAgrupamento = Nothing
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Exit Sub
TrataErro: 
        Inicio = CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "sMarcaBancos", 0)
        Select Case Inicio
            Case vbIgnore
                Resume Next
        End Select
        Resume Sair
    End Sub
End Class
