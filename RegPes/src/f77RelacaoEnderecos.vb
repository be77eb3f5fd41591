''' <summary>
''' Windows form that lets the user tick companies, branches, lotações, cargos, GPS groups and
''' person types on the tabs of SSTab1, and then shows the employee address report built from those
''' choices. Form_Load fills the company list and loads the other lists from the database. Switching
''' tabs hands the reload of the dependent lists to CR77LibRelats.CR_sSegueAbas, which gets the four
''' loader methods and the company-click flag. The toolbar's IMPRIME button runs sImprime, which
''' copies the ticked entries into the 1-based arrays and turns them into one selection formula for
''' Report1. The loaders share the form-level EmpSel, Sql and dsetaux fields, so each one rebuilds
''' them from scratch and closes the recordset before it returns.
''' </summary>
Friend Class f77RelacaoEnderecos
    Inherits VBLibrary.VB6Form

    ''' <summary>
    ''' Shared by every list loader; each one closes it and sets it to Nothing at its L0 label, so
    ''' no recordset stays open between calls.
    ''' </summary>
    Dim dsetaux As ADODB.Recordset
    Dim CodPessoa As Integer
    Dim P_CodAgrupMatr As String = ""
    Dim P_TipoPessoa As String = ""
    Dim P_PesFisJur, P_PesFisCadastro As Short

    Dim sLotac As String = ""
    ''' <summary>
    ''' Comma-separated, quoted company codes for a SQL IN list, e.g. '001','002'; every loader
    ''' rebuilds it from lstEmpresa or from P_EmpLotac or P_EmpCargo before using it.
    ''' </summary>
    Dim EmpSel As String = ""
    Dim Report1 As New CRRelMgr80.CRGerenciadorRelatorios
    ''' <summary>
    ''' True while an " AND (" group is open in the formula that sImprime builds; each group resets
    ''' it after adding its closing parenthesis.
    ''' </summary>
    Dim bRestr As Boolean
    ''' <summary>
    ''' The selection arrays below are 1-based; the fSel functions redimension them to leave slot 0
    ''' as an unused placeholder, and sImprime loops from 1.
    ''' </summary>
    Dim vTpPess() As Object
    Dim vEmpresa() As String
    Dim vFilial() As Short
    Dim vCargo(), vLotacao(), vGPS() As String
    ''' <summary>
    ''' Set to 1 when the company list is clicked and passed to CR_sSegueAbas on each tab change.
    ''' </summary>
    Private iSelEmpresa As Short
    Dim Sql As String = ""

    Private Sub chkQbrLot_Click() Handles chkQbrLot.Click

        ' The new-page option only makes sense with the lotação break, so it is enabled only then;
        ' it is unchecked in both branches so it never keeps a value the user cannot see or
        ' change.
        If chkQbrLot.Value = VBLibrary.VBRUN.CheckBoxConstants.vbChecked Then
            chkPagNova.Value = VBLibrary.VBRUN.CheckBoxConstants.vbUnchecked
            chkPagNova.Enabled = True
        Else
            chkPagNova.Enabled = False
            chkPagNova.Value = VBLibrary.VBRUN.CheckBoxConstants.vbUnchecked
        End If

    End Sub

    Private Sub cmdDesmTodos_Click() Handles cmdDesmTodos.Click

        Dim i As Short
        ' Deseleciona toda a lista de uma aba especifica do SSTab1
        Select Case SSTab1.Tab
            Case 0
                lstEmpresa.Visible = False
                For i = 0 To lstEmpresa.ListCount - 1
                    lstEmpresa.Selected(i) = False
                Next
                lstEmpresa.Visible = True
            Case 1
                lstFilial.Visible = False
                For i = 0 To lstFilial.ListCount - 1
                    lstFilial.Selected(i) = False
                Next
                lstFilial.Visible = True
            Case 2 'lotacao
                lstLotac.Visible = False
                For i = 0 To lstLotac.ListCount - 1
                    lstLotac.Selected(i) = False
                Next
                lstLotac.Visible = True
            Case 3 'cargo
                lstCargo.Visible = False
                For i = 0 To lstCargo.ListCount - 1
                    lstCargo.Selected(i) = False
                Next
                lstCargo.Visible = True
            Case 4 'GPS
                lstGPS.Visible = False
                For i = 0 To lstGPS.ListCount - 1
                    lstGPS.Selected(i) = False
                Next
                lstGPS.Visible = True
            Case 5 'tipo de Pessoa
                lstTpPess.Visible = False
                For i = 0 To lstTpPess.ListCount - 1
                    lstTpPess.Selected(i) = False
                Next
                lstTpPess.Visible = True
        End Select

    End Sub

    Private Sub sImprime()

        ' Any runtime error jumps to L1, which shows the error and resumes at L0, so the hourglass
        ' cursor is always restored.
        On Error GoTo L1

        Dim i, j, k, l, m As Short
        Dim n As String = ""
        Dim ii As Short
        Dim iEmp As Short

        'Empresa tipo de pessoa
        iEmp = 0 ' pega mnemonico para segurança 
        ' Company entries read "code - name"; the text before the first hyphen is the code, e.g.
        ' "001 - Matriz" gives "001". An entry without a hyphen makes the length -1, which raises
        ' an error handled at L1.
        For n1 As Short = 0 To lstEmpresa.ListCount - 1
            If lstEmpresa.Selected(n1) Then
                n = lstEmpresa.List(n1)
                ii = InStr(n, "-")
                n = Strings.Left(n, ii - 1)
                iEmp += 1
                ReDim Preserve vEmpresa(iEmp)
                vEmpresa(iEmp) = Trim(n)
            End If
        Next
        ' Without a company the report is not built: the user is sent back to the company tab.
        If iEmp = 0 Then
            VBLibrary.VB6Methods.MsgBox6("Nenhuma empresa selecionada!", MsgBoxStyle.Critical, "Crítica")
            SSTab1.Tab = 0
            Exit Sub
        End If

        ' These reset the arrays and refill them from the lists. The loops below fill them again
        ' with the text before the first hyphen. vFilial and vGPS are instead refilled with branch
        ' numbers and group codes, but only when some branch or group is ticked.
        fSelFilial()
        fSelCargo()
        fSelLotacao()
        fSelTpPess()
        fSelGPS()

        ' Apura Filial 
        j = 0
        ' Branch entries read "CCC - NNNN - name" with a 4-digit number from sListaFilial. For
        ' "001 - 0003 - Matriz" the "- " is at 5, so ii is 7 and Mid gives "0003".
        For n1 As Short = 0 To lstFilial.ListCount - 1
            If lstFilial.Selected(n1) Then
                n = lstFilial.List(n1)
                ii = InStr(n, "- ") + 2
                n = Mid(n, ii, 4)
                j += 1
                ReDim Preserve vFilial(j)
                vFilial(j) = n
            End If
        Next

        ' Apura Lotacao 
        k = 0 ' pega mnemonico para segurança 
        ' Only used when P_EmpLotac is "000", where entries start with the lotação code padded to
        ' 17 characters; the padding is trimmed when the formula is built.
        For n1 As Short = 0 To lstLotac.ListCount - 1
            If lstLotac.Selected(n1) Then
                n = lstLotac.List(n1)
                ii = InStr(n, "-")
                n = Strings.Left(n, ii - 1)
                k += 1
                ReDim Preserve vLotacao(k)
                vLotacao(k) = n
            End If
        Next

        ' Apura Cargo
        l = 0
        For n1 As Short = 0 To lstCargo.ListCount - 1
            If lstCargo.Selected(n1) Then
                n = lstCargo.List(n1)
                ii = InStr(n, "-")
                n = Strings.Left(n, ii - 1)
                l = l + 1
                ReDim Preserve vCargo(l)
                vCargo(l) = n
            End If
        Next

        ' Apura GPS
        m = 0
        ' GPS entries read "CCC-GGG - name"; this keeps the trimmed text between the first and
        ' second hyphen. For "001-12 - Grupo" ii is 4, the next hyphen is at 8, and Mid(5, 3)
        ' trimmed gives "12".
        For n1 As Short = 0 To lstGPS.ListCount - 1
            If lstGPS.Selected(n1) Then
                n = lstGPS.List(n1)
                ii = InStr(n, "-")
                n = Trim(Mid(n, ii + 1, InStr(ii + 1, n, "-") - ii - 1))
                m += 1
                ReDim Preserve vGPS(m)
                vGPS(m) = n
            End If
        Next

        i = 0
        ' Person-type codes are stored untrimmed; Trim is applied when the in-list is written.
        For n1 As Short = 0 To lstTpPess.ListCount - 1
            If lstTpPess.Selected(n1) Then
                n = lstTpPess.List(n1)
                ii = InStr(n, "-")
                n = Strings.Left(n, ii - 1)
                i = i + 1
                ReDim Preserve vTpPess(i)
                vTpPess(i) = n
            End If
        Next

        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass

        ' Logs on with the shared connection settings before any report property is set.
        Report1.LogOnServer(CR_oRegConexao.FonteDados, CR_oRegConexao.UserID, CR_oRegConexao.UserPWD)
        ' seleciona parâmetros do relatório

        Report1.WindowTitle = "Relatório de Endereços dos Colaboradores"

        Dim Sele As String
        ' The base clause keeps rows whose mteCandidato is 0 and whose lotação and cargo company
        ' codes are empty or equal to P_EmpLotac and P_EmpCargo.
        Sele = "{MATRICULA_EXTERNA.mteCandidato} = " & 0 & "  " &
               "and {LOTACAO.lotCodEmpresa} in ['', '" & P_EmpLotac & "'] " & 'condição para restrição de empresa
               "and {CES_CARGO.CodEmpresa} in ['', '" & P_EmpCargo & "']"

        ' Apura critérios da tela 
        For i1 As Short = 1 To iEmp 'empresa

            ' The first company opens the list, e.g. " AND {MATRICULA_EXTERNA.mteCodEmpresa} in
            ' ['001'", and later ones append ", '002'"; iEmp is at least 1 here, so the bracket
            ' below is always closed.
            If i1 = 1 Then
                Sele = Sele & " AND {MATRICULA_EXTERNA.mteCodEmpresa} in ['" & Trim(vEmpresa(i1)) & "'"
            Else
                Sele = Sele & ", '" & Trim(vEmpresa(i1)) & "'"
            End If

        Next
        If iEmp > 0 Then
            Sele = Sele & "]"
        End If

        ' Apura critérios de restrição 
        bRestr = False
        ' Each ticked branch, or every branch when the restriction type is 2 or more and none is
        ' ticked, adds a (company AND branch number) pair, all ORed inside one AND group.
        For n1 As Short = 0 To lstFilial.ListCount - 1
            If lstFilial.Selected(n1) Or
                                    (oModObj.CR_TipoRestricao >= 2 And lstFilial.SelCount = 0) Then
                If bRestr = False Then
                    bRestr = True
                    Sele = Sele & " AND ("
                Else
                    Sele = Sele & " OR "
                End If
                Sele = Sele & "({MATRICULA_EXTERNA.mteCodEmpresa} = '" & Trim(Mid(lstFilial.List(n1), 1,
                       InStr(lstFilial.List(n1), "-") - 1)) & "'"
                ' Val drops the padding and leading zeros: for "001 - 0003 - Matriz" the first
                ' hyphen is at 5 and the second at 12, so Mid(6, 6) is " 0003 " and Val gives 3.
                Sele = Sele & " AND {MATRICULA_EXTERNA.mteNroFilial} = " & Val(Mid(lstFilial.List(n1),
                       InStr(lstFilial.List(n1), "-") + 1,
                       InStr(InStr(lstFilial.List(n1), "-") + 1, lstFilial.List(n1), "-") -
                       (InStr(lstFilial.List(n1), "-") + 1))) & ")"

            End If
        Next
        If bRestr = True Then
            Sele = Sele & ")"
            bRestr = False
        End If

        ' Apura Lotacao
        If P_EmpLotac = "000" Then 'seleção geral
            For i1 As Short = 1 To k 'Lotação
                If i1 = 1 Then
                    Sele = Sele & " AND {PESSOA_FUNC.pfuCodLotacao} in ['" & Trim(vLotacao(i1)) & "'"
                Else
                    Sele = Sele & ", '" & Trim(vLotacao(i1)) & "'"
                End If
            Next
            If k > 0 Then
                Sele = Sele & "]"
            End If
        Else
            ' Apura critérios de restrição 
            bRestr = False
            For n1 As Short = 0 To lstLotac.ListCount - 1
                If lstLotac.Selected(n1) Then
                    If bRestr = False Then
                        bRestr = True
                        Sele = Sele & " AND ("
                    Else
                        Sele = Sele & " OR "
                    End If
                    Sele = Sele & "({MATRICULA_EXTERNA.mteCodEmpresa} = '" & Trim(Mid(lstLotac.List(n1), 1,
                           InStr(lstLotac.List(n1), "-") - 1)) & "'"
                    ' For "001 - ADM              - Administração" the text between the first two
                    ' hyphens, trimmed, is "ADM", and the company is "001".
                    Sele = Sele & " AND {PESSOA_FUNC.pfuCodLotacao} = '" & Trim(Mid(lstLotac.List(n1),
                           InStr(lstLotac.List(n1), "-") + 1,
                           InStr(InStr(lstLotac.List(n1), "-") + 1, lstLotac.List(n1), "-") -
                           (InStr(lstLotac.List(n1), "-") + 1))) & "')"

                End If
            Next
            If bRestr = True Then
                Sele = Sele & ")"
                bRestr = False
            End If
        End If


        ' Apura Cargo
        If P_EmpCargo = "000" Then 'seleção geral
            For i1 As Short = 1 To l 'Cargo
                If i1 = 1 Then
                    Sele = Sele & " AND {PESSOA_FIS_FUNC.pffCodCargo} in ['" & Trim(vCargo(i1)) & "'"
                Else
                    Sele = Sele & ", '" & Trim(vCargo(i1)) & "'"
                End If
            Next
            If l > 0 Then
                Sele = Sele & "]"
            End If
        Else
            ' Apura critérios de restrição 
            bRestr = False
            For n1 As Short = 0 To lstCargo.ListCount - 1
                If lstCargo.Selected(n1) Then
                    If bRestr = False Then
                        bRestr = True
                        Sele = Sele & " AND ("
                    Else
                        Sele = Sele & " OR "
                    End If
                    Sele = Sele & "({MATRICULA_EXTERNA.mteCodEmpresa} = '" & Trim(Mid(lstCargo.List(n1), 1,
                           InStr(lstCargo.List(n1), "-") - 1)) & "'"
                    Sele = Sele & " AND {PESSOA_FIS_FUNC.pffCodCargo} = '" & Trim(Mid(lstCargo.List(n1),
                           InStr(lstCargo.List(n1), "-") + 1,
                           InStr(InStr(lstCargo.List(n1), "-") + 1, lstCargo.List(n1), "-") -
                           (InStr(lstCargo.List(n1), "-") + 1))) & "')"
                End If
            Next
            If bRestr = True Then
                Sele = Sele & ")"
                bRestr = False
            End If
        End If

        ' The counter i still holds the number of ticked person types from the loop above.
        For i1 As Short = 1 To i 'Tipo de pessoa
            If i1 = 1 Then
                Sele = Sele & " AND {PESSOA_PESS.pesTipoPessoa} in ['" & Trim(vTpPess(i1)) & "'"
            Else
                Sele = Sele & ", '" & Trim(vTpPess(i1)) & "'"
            End If
        Next
        If i > 0 Then
            Sele = Sele & "]"
        End If

        ' Apura critérios de restrição 
        bRestr = False
        ' Each ticked group becomes (company AND numeric group code); for "001-12 - Grupo" this
        ' gives company "001" and pfuCodGRPS = 12.
        For n1 As Short = 0 To lstGPS.ListCount - 1
            If lstGPS.Selected(n1) Then
                If bRestr = False Then
                    bRestr = True
                    Sele = Sele & " AND ("
                Else
                    Sele = Sele & " OR "
                End If
                Sele = Sele & "({MATRICULA_EXTERNA.mteCodEmpresa} = '" & Trim(Mid(lstGPS.List(n1), 1,
                       InStr(lstGPS.List(n1), "-") - 1)) & "'"
                Sele = Sele & " AND {PESSOA_FUNC.pfuCodGRPS} = " & Val(Mid(lstGPS.List(n1),
                       InStr(lstGPS.List(n1), "-") + 1,
                       InStr(InStr(lstGPS.List(n1), "-") + 1, lstGPS.List(n1), "-") -
                       (InStr(lstGPS.List(n1), "-") + 1))) & ")"
            End If
        Next
        If bRestr = True Then
            Sele = Sele & ")"
            bRestr = False
        End If

        ' Apura critérios de restrição 
        Dim sExpr As String = ""
        bRestr = False
        ' UBound6 equals iEmp, since vEmpresa was last redimensioned to iEmp. Each company whose
        ' CR_GetSqlRelRestricao text is not blank adds "(company = 'C'" plus that text, ORed
        ' inside one AND group; companies with no text add nothing.
        For i1 As Short = 1 To VBLibrary.VB6ArrayMethods.UBound6(vEmpresa, 1)
            sExpr = CR_GetSqlRelRestricao(Trim(vEmpresa(i1)), "{MATRICULA_EXTERNA.mteNroFilial}",
                    "{PESSOA_FUNC.pfuCodLotacao}", oSegMgr.CR_TipoRestricao(Trim(vEmpresa(i1))))
            If Trim(sExpr) <> "" Then
                If Not bRestr Then
                    Sele = Sele & " AND (" & "({MATRICULA_EXTERNA.mteCodEmpresa} = '" & vEmpresa(i1) & "'" & sExpr & ")"
                Else
                    Sele = Sele & " OR " & "({MATRICULA_EXTERNA.mteCodEmpresa} = '" & vEmpresa(i1) & "'" & sExpr & ")"
                End If
                bRestr = True
            End If
        Next i1
        If bRestr Then Sele = Sele & ") "
        ' The formula is complete only here; every clause above appended to Sele in order.
        Report1.SelectionFormula = Sele

        ' The checkbox values are concatenated as numbers, so the formulas become "QbrLot= 1" or
        ' "QbrLot= 0".
        Report1.SetFormula("QbrLot= " & chkQbrLot.Value, 1)
        Report1.SetFormula("PagNova= " & chkPagNova.Value, 2)

        'classificação ordenação
        If optQbrSec(0).Value Then
            Report1.SetFormula("QbrSec= 1", 3)
        Else
            Report1.SetFormula("QbrSec= 2", 3)
        End If

        ' Apura GPS
        If m = 1 And iEmp = 1 Then 'apenas um grps selecionado, e uma empresa tb
            Report1.SetFormula("NomeGPS= " & "'GPS: " & vGPS(1) & "-" &
                               oModObj.CR_fGetNomeGPS(vEmpresa(1), CLng(vGPS(1))) & "'", 4)
        End If

        ' seleciona relatorio  
        Report1.ReportFileName = CR_f76MontaNomeExterno("rarlen", False, 0)

        ' emite relatorio em tela
        If Not Report1.Action(1) Then
            i = oErr.CR_ExibeErros(Report1.CodErro, Report1.MsgErro, 16, "Impressão", 0)
        End If

' Reached after success, after a reported report error, and after L1 resumes.
L0:
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Exit Sub
' The returned value is stored in i but not used further.
L1:
        i = oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Impressão", 0)
        Resume L0
    End Sub

    Private Sub cmdSelTodos_Click() Handles cmdSelTodos.Click

        Dim i As Short
        ' Seleciona toda a lista de uma aba especifica do SSTab1
        Select Case SSTab1.Tab
            Case 0
                lstEmpresa.Visible = False
                For i = 0 To lstEmpresa.ListCount - 1
                    lstEmpresa.Selected(i) = True
                Next
                lstEmpresa.Visible = True
            Case 1
                lstFilial.Visible = False
                For i = 0 To lstFilial.ListCount - 1
                    lstFilial.Selected(i) = True
                Next
                lstFilial.Visible = True
            Case 2
                lstLotac.Visible = False
                For i = 0 To lstLotac.ListCount - 1
                    lstLotac.Selected(i) = True
                Next
                lstLotac.Visible = True
            Case 3
                lstCargo.Visible = False
                For i = 0 To lstCargo.ListCount - 1
                    lstCargo.Selected(i) = True
                Next
                lstCargo.Visible = True
            Case 4
                lstGPS.Visible = False
                For i = 0 To lstGPS.ListCount - 1
                    lstGPS.Selected(i) = True
                Next
                lstGPS.Visible = True
            Case 5
                lstTpPess.Visible = False
                For i = 0 To lstTpPess.ListCount - 1
                    lstTpPess.Selected(i) = True
                Next
                lstTpPess.Visible = True
        End Select

    End Sub

    Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado

        On Error GoTo L1

        ' Keys other than SAI and IMPRIME are ignored. sImprime handles its own errors, so L1 here
        ' only catches failures while dispatching or unloading.
        Select Case Button.Key

            Case "SAI"
                VBLibrary.VB6Methods.Unload6(Me)

            Case "IMPRIME"
                sImprime()

        End Select

        Exit Sub
' Shows the error and ends the handler without resuming.
L1:
        Dim i As Short
        i = oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Operação", 0)

    End Sub

    Private Sub Form_Load() Handles MyBase.Load

        setaHelpContextID(Me)

        Me.Icon = FMDI.Icon

        Me.Top = 45
        Me.Left = 45

        ' Carrega imagens e ícones da Toolbar
        CRTBAR1.CR_MostraTitulo(HSIS.MostraTituloTBar)
        ' The toolbar button configuration is passed as a string to the toolbar control.
        CRTBAR1.CR_SetBarra("0000001")

        ' carrega empresas no objeto listbox  
        lstEmpresa.Clear()

        ' carrega empresas no objeto listbox  
        CRObsoletas.CR_sCarregaEmpresasLstBox(lstEmpresa, HSIS.UsrNome, HSIS.UsrNivel,
                                              HSIS.CodEmpresa)

        ' carrega Filiual no objeto lstbox  
        sListaFilial()

        ' The lotação, cargo and GPS loaders read whatever is ticked in lstEmpresa at this moment.
        ' The argument 0 limits each list to enabled rows (Habilitado 0 or null).
        sListaLotacao(0)
        sListaCargo(0)
        sListaGPS(0)
        sListaTpPess()

        ' Starting with the lotação break checked leaves chkPagNova available for the user.
        chkQbrLot.Value = VBLibrary.VBRUN.CheckBoxConstants.vbChecked
        SSTab1.Tab = 0
        ' Replaces the instance created by the field initializer, so the preview settings below
        ' apply to this new instance.
        Report1 = New CRRelMgr80.CRGerenciadorRelatorios
        CR_s77SetRPreviewDim(Report1, Me.Caption)
    End Sub

    Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
    End Sub

    Private Sub sListaTpPess()

        On Error GoTo L1

        Dim i As Short

        lstTpPess.Clear()

        ' carrega Tipo de pessoa 
        Sql = "Select * from TIPO_PESSOA Order by tppCodTipoPessoa ASC"

        ' Forward-only read of every person type, in code order.
        dsetaux = HSIS.BDConexao.Execute(Sql, , 0)
        ' Entries are written as "code - denomination", the format sImprime and fSelTpPess split
        ' at the first hyphen.
        Do While Not dsetaux.EOF
            lstTpPess.AddItem(dsetaux.Fields("tppCodTipoPessoa").Value & " - " &
                              dsetaux.Fields("tppDenominacao").Value)
            dsetaux.MoveNext()
        Loop
L0:
        If Not dsetaux Is Nothing Then dsetaux.Close()
        dsetaux = Nothing
        Exit Sub
L1:
        ' An error-handler result of 5 resumes at the next statement; any other result cleans up
        ' through L0.
        i = oErr.CR_TrataErros(Err.Number, ErrorToString, 0, "Carrega Tipos de Pessoas")
        If i = 5 Then Resume Next
        Resume L0

    End Sub

    Private Sub sListaLotacao(ByRef pHab As Short)

        On Error GoTo L1

        Dim a, cY As Short

        ' Unless P_EmpLotac is "000", the list covers every ticked company and each entry is
        ' prefixed with its company code. With "000" only that company's lotações are queried.
        If P_EmpLotac <> "000" Then 'seleção geral
            EmpSel = ""
            LblLotacao.Caption = "Empresa - Código - Descrição"
            For cY = 0 To lstEmpresa.ListCount - 1
                If lstEmpresa.Selected(cY) Then
                    ' Selecting the item makes lstEmpresa.Text return that entry. Quotes in the
                    ' code are doubled before it goes into the SQL literal.
                    lstEmpresa.ListIndex = cY
                    EmpSel = EmpSel & "'" & Replace(Trim(Strings.Left(lstEmpresa.Text, (InStr(1, lstEmpresa.Text, "-")) - 1)), "'", "''") & "',"
                End If
            Next cY
            If EmpSel = "" Then
                a = oErr.CR_Msg(816, 16, "Crítica")
                SSTab1.Tab = 0
                Exit Sub
            Else
                ' Drops the trailing comma, e.g. "'001','002'," becomes "'001','002'".
                EmpSel = Strings.Left(EmpSel, (VBLibrary.VB6Methods.Len6(EmpSel) - 1))
            End If
        Else
            LblLotacao.Caption = "Código - Descrição"
            'define empresa de pesquisa
            EmpSel = "'" & Replace(P_EmpLotac, "'", "''") & "'"
        End If

        lstLotac.Clear()

        Sql = "SELECT lotCodEmpresa, lotCodlotacao, lotDenominacao FROM LOTACAO"
        Sql += " WHERE lotCodEmpresa IN (" & EmpSel & ")"
        'restrição por estrutura, avaliando os Grupos 
        If pHab = 0 Then Sql += " And (lotHabilitado = 0 or lotHabilitado is Null)"
        Sql += " ORDER BY lotCodEmpresa, lotCodLotacao ASC"

        dsetaux = HSIS.BDConexao.Execute(Sql, , 0)

        'carrega lotação pela quebra
        Do While Not dsetaux.EOF
            If P_EmpLotac <> "000" Then 'pesquisa por empresa
                ' The code is trimmed and padded or cut to exactly 17 characters, e.g. "ADM" plus
                ' 14 spaces, so the columns line up; sImprime trims the padding back off.
                lstLotac.AddItem(dsetaux.Fields("lotCodEmpresa").Value & " - " &
                             Strings.Left(Trim(dsetaux.Fields("lotCodlotacao").Value) & Space(17), 17) & " - " &
                              dsetaux.Fields("lotDenominacao").Value)
            Else
                lstLotac.AddItem(Strings.Left(Trim(dsetaux.Fields("lotCodlotacao").Value) & Space(17), 17) & " - " &
                              dsetaux.Fields("lotDenominacao").Value)
            End If
            dsetaux.MoveNext()
        Loop

L0:
        If Not dsetaux Is Nothing Then dsetaux.Close()
        dsetaux = Nothing
        Exit Sub
L1:
        ' The result 5 resumes after the failing line; any other result closes the recordset at
        ' L0.
        a = oErr.CR_TrataErros(Err.Number, ErrorToString, 0, "Carrega Lotações")
        If a = 5 Then Resume Next
        Resume L0

    End Sub

    Private Sub sListaCargo(ByRef pHab As Short)
        ' Descrição: seleciona cargos no BD e carrega no objeto ListBox lstCargo 
        '            conforme as filiais de empresas selecionadas        
        On Error GoTo L1

        Dim a, cY As Short

        ' The same two modes as sListaLotacao, keyed on P_EmpCargo instead of P_EmpLotac.
        If P_EmpCargo <> "000" Then
            EmpSel = ""
            LblCargos.Caption = "Empresa - Código - Descrição"
            For cY = 0 To lstEmpresa.ListCount - 1
                If lstEmpresa.Selected(cY) Then
                    lstEmpresa.ListIndex = cY
                    EmpSel = EmpSel & "'" & Replace(Trim(Strings.Left(lstEmpresa.Text, (InStr(1, lstEmpresa.Text, "-")) - 1)), "'", "''") & "',"
                End If
            Next cY
            If EmpSel = "" Then
                a = oErr.CR_Msg(816, 16, "Crítica")
                SSTab1.Tab = 0
                Exit Sub
            Else
                EmpSel = Strings.Left(EmpSel, (VBLibrary.VB6Methods.Len6(EmpSel) - 1))
            End If
        Else ' P_EmpCargo = 000 estanao deve filtar a cobsulta por empresa
            LblCargos.Caption = "Código - Descrição"
            'define empresa de pesquisa
            EmpSel = "'" & Replace(P_EmpCargo, "'", "''") & "'"
        End If

        lstCargo.Clear()

        Sql = "Select CodEmpresa, CodCargo, Denominacao From CES_CARGO"
        Sql = Sql & " Where CodEmpresa in (" & EmpSel & ") "

        ' pHab 0 keeps only enabled cargos.
        If pHab = 0 Then
            Sql = Sql & " AND (Habilitado = 0 or Habilitado is Null)"
        End If

        Sql = Sql & " Order by CodEmpresa, CodCargo ASC"

        dsetaux = HSIS.BDConexao.Execute(Sql, , 0)
        'carrega cargo pela quebra
        Do While Not dsetaux.EOF
            If P_EmpCargo <> "000" Then 'pesquisa por empresa 
                ' Cargo codes are padded or cut to 8 characters, e.g. "12" becomes "12" plus 6
                ' spaces, and are trimmed again in sImprime.
                lstCargo.AddItem(dsetaux.Fields("CodEmpresa").Value & " - " &
                             Strings.Left(Trim(dsetaux.Fields("CodCargo").Value) & Space(8), 8) & " - " &
                              dsetaux.Fields("Denominacao").Value)
            Else
                lstCargo.AddItem(Strings.Left(Trim(dsetaux.Fields("CodCargo").Value) & Space(8), 8) & " - " &
                              dsetaux.Fields("Denominacao").Value)
            End If
            dsetaux.MoveNext()
        Loop
L0:
        If Not dsetaux Is Nothing Then dsetaux.Close()
        dsetaux = Nothing
        Exit Sub
L1:
        a = oErr.CR_TrataErros(Err.Number, ErrorToString, 0, "Carrega Cargos")
        If a = 5 Then Resume Next
        Resume L0

    End Sub

    Private Sub sListaFilial()
        ' Descrição: seleciona filiais das empresas selecionadas no objeto ListBoxEmpresas 
        '            e carrega no ListBox lstFilial 

        On Error GoTo L1

        Dim a, y As Short

        EmpSel = ""

        ' verifica se selecionou empresas
        For y = 0 To lstEmpresa.ListCount - 1
            ' With a restriction type of 2 or more, every company is used whether ticked or not,
            ' so the branch list never comes out empty for those users.
            If lstEmpresa.Selected(y) Or oModObj.CR_TipoRestricao >= 2 Then
                lstEmpresa.ListIndex = y
                EmpSel = EmpSel & "'" & Replace(Trim(Strings.Left(lstEmpresa.Text, (InStr(1, lstEmpresa.Text, "-")) - 1)), "'", "''") & "',"
            End If
        Next y
        If EmpSel = "" Then
            a = oErr.CR_Msg(816, 16, "Crítica")
            SSTab1.Tab = 0
            Exit Sub
        Else
            EmpSel = Strings.Left(EmpSel, (VBLibrary.VB6Methods.Len6(EmpSel) - 1))
        End If

        lstFilial.Clear()

        'montagem do Sql para seleçao taregada de filiais
        Sql = "SELECT DISTINCT F.filCodEmpresa,F.filNroFilial,F.filNomeFilial "
        ' Users with a level above 0 under restriction type 2 or more only see branches linked to
        ' one of their profiles. DISTINCT removes a branch reached through several profiles, and
        ' the user name is compared in upper case.
        If HSIS.UsrNivel > 0 And oModObj.CR_TipoRestricao > 1 Then
            Sql = Sql & " FROM FILIAL F,SIS_PERFIL_FILIAL PF"
            Sql = Sql & " WHERE F.filCodEmpresa = PF.CodEmpresa"
            Sql = Sql & " AND F.filNroFilial = PF.NroFilial"
            Sql = Sql & " AND F.filCodEmpresa  in (" & EmpSel & ")"
            Sql = Sql & " AND (F.filHabilitado = 0 OR F.filHabilitado Is Null) "
            Sql = Sql & " AND PF.CodPerfil IN "
            Sql = Sql & " (SELECT UP.CodPerfil FROM SIS_USUARIO_PERFIL UP"
            Sql = Sql & " WHERE UP.CodUsuario='" & Replace(UCase(HSIS.UsrNome), "'", "''") & "')"
        Else
            Sql = Sql & " FROM FILIAL F"
            Sql = Sql & " WHERE F.filCodEmpresa  in (" & EmpSel & ")"
            Sql = Sql & " AND (F.filHabilitado = 0 OR F.filHabilitado Is Null) "
        End If
        Sql = Sql & " ORDER BY F.filCodEmpresa, F.filNroFilial ASC"

        dsetaux = HSIS.BDConexao.Execute(Sql, , 0)

        Do While Not dsetaux.EOF
            ' The branch number is zero-padded to 4 digits (3 becomes "0003"), which sImprime
            ' relies on when it cuts 4 characters; longer numbers keep only their last 4 digits.
            lstFilial.AddItem(dsetaux.Fields("filCodEmpresa").Value & " - " &
                                Strings.Right("0000" & dsetaux.Fields("filNroFilial").Value, 4) & " - " &
                                dsetaux.Fields("filNomeFilial").Value)
            dsetaux.MoveNext()
        Loop

L0:
        If Not dsetaux Is Nothing Then dsetaux.Close()
        dsetaux = Nothing
        Exit Sub
L1:
        a = oErr.CR_TrataErros(Err.Number, ErrorToString, 0, "Carrega Filiais")
        If a = 5 Then Resume Next
        Resume L0

    End Sub

    Sub sListaGPS(ByRef pHab As Short)
        ' Descrição: seleciona grupos no BD e carrega no objeto ListBox lstGrupo 
        '            conforme empresas selecionadas no ListBox lstEmpresa      
        On Error GoTo L1

        Dim a, cY As Short

        EmpSel = ""

        For cY = 0 To lstEmpresa.ListCount - 1
            If lstEmpresa.Selected(cY) Then
                lstEmpresa.ListIndex = cY
                EmpSel = EmpSel & "'" & Replace(Trim(Strings.Left(lstEmpresa.Text, (InStr(1, lstEmpresa.Text, "-")) - 1)), "'", "''") & "',"
            End If
        Next cY
        ' Unlike the other loaders, having no ticked company just empties the GPS list without a
        ' message.
        If EmpSel = "" Then
            lstGPS.Clear()
            Exit Sub
        End If
        EmpSel = Strings.Left(EmpSel, (VBLibrary.VB6Methods.Len6(EmpSel) - 1))

        lstGPS.Clear()

        Sql = "Select * from GPRS "
        ' pHab 0 adds the enabled-only filter; both branches restrict the query to the ticked
        ' companies.
        If pHab = 0 Then
            Sql = Sql & " Where (grpHabilitado = 0 or grpHabilitado is Null)"
            Sql = Sql & " AND grpCodEmpresa  in (" & EmpSel & ")"
        Else
            Sql = Sql & " Where grpCodEmpresa  in (" & EmpSel & ")"
        End If

        Sql = Sql & " Order by grpCodEmpresa, grpCodGRPS ASC"

        dsetaux = HSIS.BDConexao.Execute(Sql, , 0)

        Do While Not dsetaux.EOF
            ' The first hyphen has no spaces around it ("001-12 - Grupo"); sImprime splits GPS
            ' entries on this exact layout.
            lstGPS.AddItem(dsetaux.Fields("grpCodEmpresa").Value & "-" & dsetaux.Fields("GrpCodGRPS").Value & " - " & dsetaux.Fields("grpDenominacao").Value)
            dsetaux.MoveNext()
        Loop
L0:
        If Not dsetaux Is Nothing Then dsetaux.Close()
        dsetaux = Nothing
        Exit Sub
L1:
        a = oErr.CR_TrataErros(Err.Number, ErrorToString, 0, "Carrega GPS")
        If a = 5 Then Resume Next
        Resume L0
    End Sub

    Private Function fSelTpPess()
        ' monta vetor co tipos de pessoas selecionadas
        Dim i, c As Short

        ' atualiza vetor de TpPess 
        c = 0
        ' Shrinks the array to the single unused slot 0 while keeping that slot, so no stale
        ' entries from an earlier run survive.
        ReDim Preserve vTpPess(c)
        If lstTpPess.SelCount > 0 Then
            For i = 0 To lstTpPess.ListCount - 1
                If lstTpPess.Selected(i) Then
                    c = c + 1
                    ReDim Preserve vTpPess(c)
                    ' The trimmed text before the first hyphen, e.g. "01 - Empregado" gives "01".
                    vTpPess(c) = Trim(Mid(lstTpPess.List(i), 1, InStr(lstTpPess.List(i), "-") - 1))
                End If
            Next i
        End If

    End Function

    Private Function fSelLotacao()
        ' nome: fSelLotacao
        ' monta vetor cam as lotações selecionadas
        Dim i, c As Short

        ' atualiza vetor de Lotacao 
        c = 0
        ReDim Preserve vLotacao(c)
        If lstLotac.SelCount > 0 Then
            For i = 0 To lstLotac.ListCount - 1
                If lstLotac.Selected(i) Then
                    c = c + 1
                    ReDim Preserve vLotacao(c)
                    ' Takes the text before the first hyphen: the company code when entries carry
                    ' one, otherwise the padded lotação code, trimmed.
                    vLotacao(c) = Trim(Mid(lstLotac.List(i), 1, InStr(lstLotac.List(i), "-") - 1))
                End If
            Next i
        End If

    End Function

    Private Function fSelCargo()
        ' nome: fSelCargo
        ' monta vetor com as Cargos selecionadas
        Dim i, c As Short

        ' atualiza vetor de cargo 
        c = 0
        ReDim Preserve vCargo(c)
        If lstCargo.SelCount > 0 Then
            For i = 0 To lstCargo.ListCount - 1
                If lstCargo.Selected(i) Then
                    c = c + 1
                    ReDim Preserve vCargo(c)
                    ' The same rule as fSelLotacao, applied to cargo entries.
                    vCargo(c) = Trim(Mid(lstCargo.List(i), 1, InStr(lstCargo.List(i), "-") - 1))
                End If
            Next i
        End If

    End Function

    Private Function fSelFilial()
        ' nome: fSelFilial

        Dim i, c As Short

        c = 0
        ReDim Preserve vFilial(c)
        If lstFilial.SelCount > 0 Then
            For i = 0 To lstFilial.ListCount - 1
                If lstFilial.Selected(i) Then
                    c = c + 1
                    ReDim Preserve vFilial(c)
                    ' Keeps the text before the first hyphen untrimmed, e.g. "001 " from "001 -
                    ' 0003 - Matriz"; sImprime later overwrites these slots with the 4-digit
                    ' branch numbers of ticked branches.
                    vFilial(c) = Mid(lstFilial.List(i), 1, InStr(lstFilial.List(i), "-") - 1)
                End If
            Next i
        Else
            ' Mirrors the branch clause in sImprime: under restriction type 2 or more, an empty
            ' selection means every branch.
            If oModObj.CR_TipoRestricao >= 2 Then
                For i = 0 To lstFilial.ListCount - 1
                    c = c + 1
                    ReDim Preserve vFilial(c)
                    vFilial(c) = Mid(lstFilial.List(i), 1, InStr(lstFilial.List(i), "-") - 1)
                Next i
            End If
        End If

    End Function

    Public Function fSelGPS()
        ' monta vetor com os grupos selecionados
        Dim i, c As Short

        ' atualiza vetor de grupos 
        c = 0
        ReDim Preserve vGPS(c)
        If lstGPS.SelCount > 0 Then
            For i = 0 To lstGPS.ListCount - 1
                If lstGPS.Selected(i) Then
                    c = c + 1
                    ReDim Preserve vGPS(c)
                    ' For "001-12 - Grupo" this stores the company part "001"; sImprime then
                    ' replaces the slots of ticked groups with the group codes.
                    vGPS(c) = Trim(Mid(lstGPS.List(i), 1, InStr(lstGPS.List(i), "-") - 1))
                End If
            Next i
        End If

    End Function

    Private Sub lstEmpresa_Click() Handles lstEmpresa.Click

        ' Only raises the flag; the dependent lists are reloaded on the next tab change.
        iSelEmpresa = 1

    End Sub

    Private Sub optQbrSec_Click(ByRef Index As Short)

        'passando pela estrutura da tela e nao pela variavel de tela que carrega a posição
        If Index = 0 Then
            ' The caption follows the chosen sort option, while sImprime reads optQbrSec(0).Value
            ' directly to set QbrSec.
            Me.chkQbrLot.Caption = "Quebra por Lotação"
        Else
            Me.chkQbrLot.Caption = "Quebra por Cidade"
        End If

    End Sub


    ''' <summary>The lists follow the companies and boxes (CR77LibRelats.CR_sSegueAbas). Joined by the AddHandler in the designer.</summary>
    Private Sub SSTab1_Click(ByRef PreviousTab As Short)
        ' sListaFilial takes no argument and is passed with AddressOf; the other loaders take a
        ' ByRef Short and are wrapped in lambdas that pass on the box value h.
        CR77LibRelats.CR_sSegueAbas(PreviousTab, iSelEmpresa, iHabCarregado, ChkHabilitado, AddressOf sListaFilial, Sub(h) sListaLotacao(h), Sub(h) sListaCargo(h), Sub(h) sListaGPS(h))
    End Sub

    ''' <summary>The box values the lotação, cargo and GPS lists were last loaded with (Form_Load loads them with 0).</summary>
    Private iHabCarregado(2) As Short
End Class
