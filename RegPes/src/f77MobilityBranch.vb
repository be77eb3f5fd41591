' Builds and runs one of four Crystal reports from the filter choices on this form. Form_Load
' fills the branch and person-type combos and the cargo list, and the click handlers keep the
' fields liFilial, liTpPess, lsCodAgrupMat and sLotac in step with the controls. The toolbar's
' IMPRIME button calls sImprime, which checks the date ranges and reads the selected list lines
' back into the cargo arrays. It then joins every filter into one selection formula and picks the
' report file from the chosen opTpRel option. sImprime reads company and code at fixed positions,
' so it relies on the line layout written by sCarregaCargos.
Imports VBLibrary.VB6Tools
Imports VBLibrary.Compatibility
Imports VBLibrary


Friend Class f77MobilityBranch
	Inherits VB6Form
	''' <summary>
	''' 0 means no branch filter (the "TODAS" entry); any other value is the branch number, added to
	''' the formula as mteNroFilial.
	''' </summary>
	Dim liFilial As Short
	Dim lsCodAgrupMat As String = ""
	Dim liTpPess As Short
	''' <summary>
	''' Set by PL1_Change and used only while opLot(1) is selected.
	''' </summary>
	Dim sLotac As String = ""
    ''' <summary>
    ''' Form_Load replaces this instance before setting the preview dimensions.
    ''' </summary>
    Dim Report1 As New CRRelMgr80.CRGerenciadorRelatorios
    ''' <summary>
    ''' Parallel arrays filled by sImprime: index 0 is left unused and the selected entries sit at 1
    ''' to lLinCargo.
    ''' </summary>
    Dim vtCodCargo() As String
    Dim vtEmpCargo() As String
    Private Sub sCarregaCargos(ByRef pLstCargo As VBLibrary.VB6CheckedListBox)
        On Error GoTo Trata_Erro
        Dim sSql As String
        Dim Obj As ADODB.Recordset
        Dim bNumCargo As Boolean
        Dim ErrCode As Short
        Dim con As ADODB.Connection

        sSql = "SELECT * From CES_CARGO"
        bNumCargo = oModObj.CR_f76CodCargoNumerico()

        sSql = sSql & " WHERE Habilitado=0"
        ' Numeric codes are cast with each database class's own syntax so that "10" sorts after
        ' "9". Any unlisted BDClasse falls back to the same TO_NUMBER form as class 1.
        If bNumCargo = True Then
            If HSIS.BDClasse = 0 Then
                sSql = sSql & " ORDER BY Val(Codcargo) ASC"
            ElseIf HSIS.BDClasse = 1 Then
                sSql = sSql & " ORDER BY TO_NUMBER(Codcargo) ASC"
            ElseIf HSIS.BDClasse = 2 Or HSIS.BDClasse = 3 Or HSIS.BDClasse = 4 Then
                sSql = sSql & " ORDER BY Cast(Codcargo as int) ASC"
            Else
                sSql = sSql & " ORDER BY TO_NUMBER(Codcargo) ASC"
            End If
        Else
            sSql = sSql & " ORDER BY CodCargo ASC"
        End If

        con = HSIS.BDConexao
        Obj = con.Execute(sSql, , 0)

        pLstCargo.Clear()
        ' The list is hidden while it fills and shown again after the loop.
        pLstCargo.Visible = False
        Do Until Obj.EOF
            ' With P_EmpCargo "000" a line is the code padded or cut to 8 characters, then " - ",
            ' then Denominacao. Otherwise the line starts with "(", a 3-character company, and ")
            ' ", so "(001)  A1      - X" puts the company at positions 2-4 and the code at 8-15.
            ' sImprime parses these exact positions.
            If P_EmpCargo = "000" Then
                pLstCargo.AddItem(Microsoft.VisualBasic.Left(Trim(Obj.Fields("CodCargo").Value) & Space(8), 8) & " - " & Obj.Fields("Denominacao").Value, -1)
            Else

                pLstCargo.AddItem("(" & Microsoft.VisualBasic.Left(Obj.Fields("CodEmpresa").Value & Space(3), 3) & ")  " & Microsoft.VisualBasic.Left(Trim(Obj.Fields("CodCargo").Value) & Space(8), 8) & " - " & Obj.Fields("Denominacao").Value, -1)
            End If
            Obj.MoveNext()
        Loop
        pLstCargo.Visible = True

Sai_Carrega:
        ' Reached both after a normal fill and from the error handler, so the recordset is closed
        ' on both paths.
        If Not (Obj Is Nothing) Then
            Obj.Close()
        End If
        Obj = Nothing
        Exit Sub

Trata_Erro:
        ' Error code 5 resumes at the statement after the failing one; any other code jumps to the
        ' cleanup label.
        ErrCode = oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Carrega Cargos")
        If ErrCode = 5 Then Resume Next
        Resume Sai_Carrega
    End Sub
    Private Sub sImprime()

        On Error GoTo TrataErro

        Dim vParam1 As Object
        Dim vParam2 As Object
        Dim ErrCode As Short
        Dim i As Short
        Dim lLinCargo As Short
        Dim bTodosCargos As Boolean
        Dim sFormEstrut As String = ""

        ' Both date pairs follow the same rules. A start that is not a date is rejected, and an
        ' end date without a start is rejected. Start after end is also rejected: start 10/05 and
        ' end 01/05 give a DateDiff of -9 and message 238.
        If opTpRel(0).Value Then

            If CRLib80.CRBiblioteca.GetTextBoxValue(txeDtDoc) <> "" Then
                If Not IsDate6(txeDtDoc.FormattedText) Then
                    oErr.CR_Msg(22, 64, "Crítica")
                    txeDtDoc.SetFocus()
                    Return
                End If
            ElseIf CRLib80.CRBiblioteca.GetTextBoxValue(txeDtDocF) <> "" Then
                oErr.CR_Msg(22, 64, "Crítica")
                txeDtDoc.SetFocus()
                Return
            End If
            If CRLib80.CRBiblioteca.GetTextBoxValue(txeDtDocF) <> "" Then
                If Not IsDate6(txeDtDocF.FormattedText) Then
                    oErr.CR_Msg(22, 64, "Crítica")
                    txeDtDocF.SetFocus()
                    Return
                End If
            End If
            If IsDate6(txeDtDoc.FormattedText) And IsDate6(txeDtDocF.FormattedText) Then
                If DateDiff6("d", txeDtDoc.FormattedText, txeDtDocF.FormattedText, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) < 0 Then
                    oErr.CR_Msg(238, 16, "Crítica")
                    txeDtDoc.SetFocus()
                    Return
                End If
            End If
            ' Empty boxes become "" so the formula step below can skip the date clause, or leave
            ' the end open.
            If CRLib80.CRBiblioteca.GetTextBoxValue(txeDtDoc) <> "" Then
                vParam1 = txeDtDoc.FormattedText
            Else
                vParam1 = ""
            End If
            If CRLib80.CRBiblioteca.GetTextBoxValue(txeDtDocF) <> "" Then
                vParam2 = txeDtDocF.FormattedText
            Else
                vParam2 = ""
            End If
        End If

        If opTpRel(2).Value Then

            If CRLib80.CRBiblioteca.GetTextBoxValue(txeDtDoc2) <> "" Then
                If Not IsDate6(txeDtDoc2.FormattedText) Then
                    oErr.CR_Msg(22, 64, "Crítica")
                    txeDtDoc2.SetFocus()
                    Return
                End If
            ElseIf CRLib80.CRBiblioteca.GetTextBoxValue(txeDtDocF2) <> "" Then
                oErr.CR_Msg(22, 64, "Crítica")
                txeDtDoc2.SetFocus()
                Return
            End If
            If CRLib80.CRBiblioteca.GetTextBoxValue(txeDtDocF2) <> "" Then
                If Not IsDate6(txeDtDocF2.FormattedText) Then
                    oErr.CR_Msg(22, 64, "Crítica")
                    txeDtDocF2.SetFocus()
                    Return
                End If
            End If
            If IsDate6(txeDtDoc2.FormattedText) And IsDate6(txeDtDocF2.FormattedText) Then
                If DateDiff6("d", txeDtDoc2.FormattedText, txeDtDocF2.FormattedText, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) < 0 Then
                    oErr.CR_Msg(238, 16, "Crítica")
                    txeDtDoc2.SetFocus()
                    Return
                End If
            End If
            If CRLib80.CRBiblioteca.GetTextBoxValue(txeDtDoc2) <> "" Then
                vParam1 = txeDtDoc2.FormattedText
            Else
                vParam1 = ""
            End If
            If CRLib80.CRBiblioteca.GetTextBoxValue(txeDtDocF2) <> "" Then
                vParam2 = txeDtDocF2.FormattedText
            Else
                vParam2 = ""
            End If
        End If

        ' Index 0 is reserved so the first selected line lands at 1; the ReDim also resets the
        ' arrays when a previous print left them longer.
        lLinCargo = 0
        ReDim Preserve vtCodCargo(lLinCargo)
        ReDim Preserve vtEmpCargo(lLinCargo)
        For i = 0 To LstCargo.ListCount - 1
            If LstCargo.Selected(i) Then
                'Primeiro carrega as variaveis de filtro
                lLinCargo = lLinCargo + 1
                ReDim Preserve vtCodCargo(lLinCargo)
                ReDim Preserve vtEmpCargo(lLinCargo)

                If P_EmpCargo = "000" Then
                    vtEmpCargo(lLinCargo) = "000"
                    ' In the "000" layout the code is the trimmed text before the first "-".
                    vtCodCargo(lLinCargo) = Trim(Mid(LstCargo.List(i), 1, (InStr(1, LstCargo.List(i), "-") - 1)))
                Else
                    ' These positions match the "(ccc)  code" layout built by sCarregaCargos.
                    vtEmpCargo(lLinCargo) = Trim(Mid(LstCargo.List(i), 2, 3))
                    vtCodCargo(lLinCargo) = Trim(Mid(LstCargo.List(i), 8, 8))
                End If


            End If
        Next

        ' Selecting every line or none means no cargo filter. For example, 5 lines with 0 selected
        ' gives bTodosCargos True.
        If LstCargo.ListCount = lLinCargo Or lLinCargo = 0 Then
            bTodosCargos = True
        Else
            bTodosCargos = False
        End If

        ' Logs on before the formula and report file are set on Report1.
        Report1.LogOnServer(CR_oRegConexao.FonteDados, CR_oRegConexao.UserID, CR_oRegConexao.UserPWD)

        If chkEmissaoGeral.Value = vbUnchecked Then
            ' This clause ends in "AND", and the next appended clause starts with a space, so the
            ' two join into one expression.
            sFormEstrut = "{MATRICULA_EXTERNA.mteCodEmpresa} = '" & HSIS.CodEmpresa & "' AND"
        End If

        ' Always excludes mteUltSituacao '3' and candidate records, whatever else is chosen.
        sFormEstrut = sFormEstrut & " {MATRICULA_EXTERNA.mteUltSituacao} <> '3'"
        sFormEstrut = sFormEstrut & " AND {MATRICULA_EXTERNA.mteCandidato} = 0"

        If liTpPess = 2 Then
            sFormEstrut = sFormEstrut & " and {MATRICULA_EXTERNA.mteCodAgrupMatr} = '" & lsCodAgrupMat & "'"
        End If

        If liFilial <> 0 Then

            sFormEstrut = sFormEstrut & " and {MATRICULA_EXTERNA.mteNroFilial} = " & CStr(liFilial)
        End If

        If opLot(1).Value Then
            sFormEstrut = sFormEstrut & " and {PESSOA_FUNC.pfuCodLotacao} = '" & sLotac & "'"
        End If

        ' With two picks the result is " AND ((cod='X' AND emp='001') OR (cod='Y' AND
        ' emp='002'))". The closing parenthesis after the loop balances the one opened for i = 1.
        If bTodosCargos = False Then
            For i = 1 To lLinCargo
                If i = 1 Then
                    sFormEstrut = sFormEstrut + " AND (({PESSOA_FIS_FUNC.pffCodCargo} ='" + vtCodCargo(i) + "' AND {CES_CARGO.CodEmpresa} = '" + vtEmpCargo(i) + "')"
                Else
                    sFormEstrut = sFormEstrut + " OR ({PESSOA_FIS_FUNC.pffCodCargo} ='" + vtCodCargo(i) + "' AND {CES_CARGO.CodEmpresa} = '" + vtEmpCargo(i) + "')"
                End If
            Next
            sFormEstrut = sFormEstrut & ")"
        End If

        If opTpRel(0).Value Then
            ' The report type at index 0 keeps only rows whose PFIMOBILITYID is 1 or 2, then
            ' applies its own date range.
            sFormEstrut = sFormEstrut & " AND ({PESSOA_FISICA.PFIMOBILITYID} = 1 or {PESSOA_FISICA.PFIMOBILITYID} = 2)"
            If vParam1 <> "" Then
                ' Inclusive Crystal date range built from the validated start and end texts; an empty end leaves it open.
                If vParam2 <> "" Then
                    sFormEstrut = sFormEstrut & " AND {PESSOA_FISICA.PFIMOBILITYINICIO} In Date(" & Year(vParam1) & "," & Month(vParam1) & "," & Day(vParam1) & ")"
                    sFormEstrut = sFormEstrut & " To Date(" & Year(vParam2) & "," & Month(vParam2) & "," & Day(vParam2) & ")"
                Else
                    ' A start date with no end date gives an open range from the start onward.
                    sFormEstrut = sFormEstrut & " AND {PESSOA_FISICA.PFIMOBILITYINICIO} >= Date(" & Year(vParam1) & "," & Month(vParam1) & "," & Day(vParam1) & ")"
                End If
            End If
        End If

        If opTpRel(2).Value Then
            ' The report type at index 2 keeps only pfuPossuiCarro = 1 and filters
            ' pfuDtInicioCarro the same way as the other date range.
            sFormEstrut = sFormEstrut & " AND ({PESSOA_FUNC.pfuPossuiCarro} = 1)"
            If vParam1 <> "" Then
                If vParam2 <> "" Then
                    sFormEstrut = sFormEstrut & " AND {PESSOA_FUNC.pfuDtInicioCarro} In Date(" & Year(vParam1) & "," & Month(vParam1) & "," & Day(vParam1) & ")"
                    sFormEstrut = sFormEstrut & " To Date(" & Year(vParam2) & "," & Month(vParam2) & "," & Day(vParam2) & ")"
                Else
                    sFormEstrut = sFormEstrut & " AND {PESSOA_FUNC.pfuDtInicioCarro} >= Date(" & Year(vParam1) & "," & Month(vParam1) & "," & Day(vParam1) & ")"
                End If
            End If
        End If

        Report1.SelectionFormula() = sFormEstrut

        ' Checkbox values are passed as 0 or 1 so the report can turn its lotação and branch
        ' breaks on or off.
        Report1.SetFormula("QbrLot= " & CInt(chkQbrLot.Value), 1)
        Report1.SetFormula("QbrFil= " & CInt(chkQbrFil.Value), 2)


        ' opTpRel(1) and opTpRel(3) apply no date clause, only the shared filters. If no option is
        ' set, ReportFileName is left unchanged.
        If opTpRel(0).Value Then
            Report1.ReportFileName = CR_f76MontaNomeExterno("racmob", False, 0)
        ElseIf opTpRel(1).Value Then
            Report1.ReportFileName = CR_f76MontaNomeExterno("racbrh", False, 0)
        ElseIf opTpRel(3).Value Then
            Report1.ReportFileName = CR_f76MontaNomeExterno("racacm", False, 0)
        ElseIf opTpRel(2).Value Then
            Report1.ReportFileName = CR_f76MontaNomeExterno("rageca", False, 0)
        End If


        ' A False result from Action(1) means the report did not run, and the manager's own error
        ' code and message are shown.
        If Not Report1.Action(1) Then
            ErrCode = oErr.CR_ExibeErros(Report1.CodErro, Report1.MsgErro, vbOKOnly + vbCritical, "Impressão", 0)
        End If

Saida:
        ' The exit path for both success and error, and it puts the mouse pointer back to default.
        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Exit Sub

TrataErro:
        ErrCode = oErr.CR_ExibeErros(Err.Number, Err.Description, vbOKOnly + vbCritical, "Impressão", 0)
        Resume Saida
    End Sub

	
	Private Sub cbFilial_Click() Handles cbFilial.Click

		
		' "TODAS" clears the branch filter and forces the all-lotação option, because the lotação
		' picker needs a specific branch.
		If cbFilial.List(cbFilial.ListIndex) = "TODAS" Then 
			liFilial = 0
			opLot(1).Enabled = False
			opLot(0).Value = True
			txNomeLotacao.Text = ""
			chkQbrFil.Enabled = True
		Else
			' The list text is converted implicitly to Short. A specific branch also forces the
			' branch break on and locks it.
			liFilial = cbFilial.List(cbFilial.ListIndex)
			opLot(1).Enabled = True
			chkQbrFil.Value = vbChecked
			chkQbrFil.Enabled = False
		End If
    End Sub
	
	Private Sub cbTpPess_Click() Handles cbTpPess.Click
		Dim sEst As String = ""
		Dim posi As Short
		Dim retorno As Short
		
		' An empty combo only clears the grouping code and leaves liTpPess unchanged.
		If cbTpPess.Items.Count = 0 Then
			lsCodAgrupMat = ""
		Else
			If cbTpPess.List(cbTpPess.ListIndex) = "TODOS" Then 
				liTpPess = 1
            Else
				
				liTpPess = 2
				sEst = cbTpPess.Text
				posi = InStr(sEst, "-")
				' Keeps the text before the first "-". CR_fGetAgrupMatricula receives this text
				' and fills lsCodAgrupMat by reference.
				sEst = Microsoft.VisualBasic.Left(sEst, posi - 1)
				
				retorno = oFAD.CR_fGetAgrupMatricula((sEst), lsCodAgrupMat)
				
			End If
		End If
    End Sub
	
	Private Sub chkQbrFil_Click() Handles chkQbrFil.Click
		
		' This handler and chkQbrLot_Click keep one rule: a lotação break is never on without a
		' branch break.
		If chkQbrFil.Value = vbUnchecked Then 
			chkQbrLot.Value = vbUnchecked
		End If
    End Sub
	
	Private Sub chkQbrLot_Click() Handles chkQbrLot.Click
		
		If chkQbrLot.Value = vbChecked Then 
			chkQbrFil.Value = vbChecked
		End If
    End Sub
	
	Private Sub cmdDesmarca_Click(ByRef Index As Short)
		Dim i As Short
		
        ' Only Index 2 does anything here. Hiding the list avoids a redraw per item, and ListIndex
        ' returns to the first line.
        Select Case Index
			Case 2
                LstCargo.Visible = False
                For i = 0 To LstCargo.ListCount - 1
                    LstCargo.Selected(i) = False
                Next
                LstCargo.Visible = True
                LstCargo.ListIndex = 0
        End Select
    End Sub
	
	
	Private Sub cmdMarca_Click(ByRef Index As Short)
		Dim i As Short
		' Mirrors cmdDesmarca_Click but selects every line.
		Select Case Index
			Case 2
                LstCargo.Visible = False
                For i = 0 To LstCargo.ListCount - 1
                    LstCargo.Selected(i) = True
                Next
                LstCargo.Visible = True
                LstCargo.ListIndex = 0
        End Select
    End Sub
	
	Private Sub cmdPList_Click() Handles cmdPList.Click
		Dim sSql As String = ""
		
        ' The picker needs a specific branch; with liFilial 0 it shows message 134 and returns.
        If liFilial = 0 Then
            oErr.CR_Msg(134, 16, "Crítica")
            cbFilial.SetFocus()
            Exit Sub
        End If
		
		' The hourglass is reset by PL1_Change or PL1_TrapError once the picker finishes.
		MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
		
		
		' Lotações
		PL1.DBClasse = HSIS.BDClasse
		PL1.DBConexao = HSIS.BDConexao
		PL1.Tipo = crPLSLotacao
		PL1.Titulo = "Lotação"
		PL1.Campo1 = "lotCodLotacao"
		PL1.Campo2 = "lotDenominacao"
		' PL1 receives the table and WHERE part here, and the ORDER BY clauses separately for code
		' or name order.
		sSql = "LOTACAO WHERE lotCodEmpresa='" & P_EmpLotac & "' AND lotHabilitado=0"
		PL1.Sql = sSql
		PL1.SqlOrdCod = "ORDER BY lotCodLotacao ASC"
		PL1.SqlOrdAlfa = "ORDER BY lotDenominacao ASC"
		PL1.Ativa()

	End Sub
	
    Private Sub CRTBAR1_Clicado(ByVal Button As VB6Button) Handles CRTBAR1.Clicado
        Dim ErrCode As Short

        On Error GoTo TrataErro

        ' "SAI" unloads the form and "IMPRIME" runs sImprime; any error is shown under "Operação".
        Select Case Button.Key
            Case "SAI"
                Unload6(Me)
            Case "IMPRIME"
                sImprime()
        End Select
        Exit Sub

TrataErro:
        ErrCode = oErr.CR_ExibeErros(Err.Number, Err.Description, vbOKOnly + vbCritical, "Operação", 0)
    End Sub
	
	Private Sub Form_Load() Handles MyBase.Load
        CR77Lib.setaHelpContextID(Me)
        Me.Icon = FMDI.Icon
        Me.Top = 200
        Me.Left = 3600

        CRTBAR1.CR_MostraTitulo(HSIS.MostraTituloTBar)
        ' The bar string sets which toolbar buttons are shown.
        CRTBAR1.CR_SetBarra("0000001")

        ' chkEmissaoGeral is enabled only when CR_Restricao is 0, so otherwise the report stays
        ' limited to HSIS.CodEmpresa.
        If oSegMgr.CR_Restricao = 0 Then
            chkEmissaoGeral.Enabled = True
        Else
            chkEmissaoGeral.Enabled = False
        End If

        ' Starts with all lotações, both breaks checked and the cargo list loaded, before Report1
        ' is created and sized.
        opLot(0).Value = True
        oModObj.CR_sCarregaFiliais(cbFilial, 1)
        oModObj.CR_sCarregaTpPess(cbTpPess, 5)
        chkQbrLot.Value = vbChecked
        chkQbrFil.Value = vbChecked

        sCarregaCargos(LstCargo)
        Report1 = New CRRelMgr80.CRGerenciadorRelatorios
        CR_s77SetRPreviewDim(Report1, "Relação de Cargos e Salários")
    End Sub
	
    Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload

    End Sub
	
	Private Sub opLot_Click(ByRef Index As Short)
        ' The all-lotação option clears the name and frees both break boxes. The specific option
        ' enables the picker and forces both breaks on and locked.
        If opLot(0).Value = True Then
            txNomeLotacao.Text = ""
            cmdPList.Enabled = False
            chkQbrFil.Enabled = True
            chkQbrLot.Enabled = True
        Else
            cmdPList.Enabled = True
            chkQbrFil.Value = vbChecked
            chkQbrFil.Enabled = False
            chkQbrLot.Value = vbChecked
            chkQbrLot.Enabled = False
        End If
    End Sub
	
    
	Private Sub PL1_Change(ByVal Indice As Short, ByVal Status As Boolean) Handles PL1.Change
        ' A False status clears sLotac but leaves txNomeLotacao as it was. A True status stores
        ' the code and name and selects the specific-lotação option.
        If Status = False Then
            sLotac = ""
        Else
            sLotac = PL1.Retorno1
            txNomeLotacao.Text = PL1.Retorno2

            opLot(1).Value = True
        End If
        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
    End Sub
	
	Private Sub PL1_TrapError(ByVal Tipo As Short, ByVal CodErro As Integer, ByVal Descricao As String, ByVal OndeOcorreu As String) Handles PL1.TrapError
        ' Picker errors go to the shared handler and the hourglass set in cmdPList_Click is
        ' cleared.
        oErr.CR_TrataErros(CodErro, Descricao, 16, "Picklist")
        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
    End Sub
End Class
