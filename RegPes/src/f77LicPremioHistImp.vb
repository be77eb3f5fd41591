' Lets the user print the "Histórico de Licença Prêmio" Crystal report, either for one person
' picked in the CRMATR1 matrícula selector or for the filiais, lotações and license types ticked
' in three list tabs. Form_Load sets up and starts the selector; only when it starts does the form
' fill the three lists and create the report manager. The selector's Resposta event stores the
' chosen person in CodPessoa. The toolbar's IMPRIME button then calls sImprime, which re-reads the
' list selections into the shared 1-based arrays and builds the selection formula from the list
' texts. That parsing depends on the exact item layouts that sListaFilial, sListaLotacao and
' sListaSituacao write.
Imports VB = Microsoft.VisualBasic
Imports ADODB
Imports VBLibrary
Imports VBLibrary.VBRUN

Partial Friend Class f77LicPremioHistImp
    Inherits VB6Form

    ''' <summary>
    ''' Recordset shared by sListaFilial and sListaLotacao; each one closes it and sets it to
    ''' Nothing at its Fim label, so the two loaders must not overlap.
    ''' </summary>
    Private dsetaux As Recordset
    ''' <summary>
    ''' Holds 0 until the selector answers, and -1 after a failed answer; only a value above 0
    ''' restricts the report to one person.
    ''' </summary>
    Private CodPessoa%
    Private P_CodAgrupMatr$ = ""
    Private P_TipoPessoa$ = ""
    Private P_PesFisJur As Short
    Private P_PesFisCadastro As Short

    Private sLotac$ = ""

    Dim EmpSel$ = ""

    ''' <summary>
    ''' Replaced by a fresh instance in Form_Load when the selector starts.
    ''' </summary>
    Private Report1 As New CRRelMgr80.CRGerenciadorRelatorios

    Dim bRestr As Boolean

    ''' <summary>
    ''' Filled from index 1 by the fSel functions and again in sImprime; slot 0 is left unused.
    ''' </summary>
    Dim vEmpresa() As String, vFilial() As Short, vLotacao() As String, vSituacao() As String
    Dim iSelEmpresa As Short
    ''' <summary>
    ''' Shared text that each list loader rebuilds from scratch before running its command.
    ''' </summary>
    Dim Sql As String = ""

    ''' <summary>
    ''' Breaking by filial and breaking by lotação are kept mutually exclusive.
    ''' </summary>
    Private Sub chkQbrFilial_Click() Handles chkQbrFilial.Click
        If chkQbrFilial.Value = 1 Then
            chkQbrLot.Value = 0
        End If
    End Sub
    ''' <summary>
    ''' "Nova página" only makes sense with a lotação break, so it is enabled only then, and it is
    ''' cleared on every toggle.
    ''' </summary>
    Private Sub chkQbrLot_Click() Handles chkQbrLot.Click
        If chkQbrLot.Value = 1 Then
            chkPagNova.Value = 0
            chkPagNova.Enabled = True
        Else
            chkPagNova.Enabled = False
            chkPagNova.Value = 0
        End If
        If chkQbrLot.Value = 1 Then
            chkQbrFilial.Value = 0
        End If
    End Sub
    Private Sub cmdDesmTodos_Click() Handles cmdDesmTodos.Click
        Dim i As Short
        Dim iAba As Short

        ' Tabs 1, 2 and 3 hold the filial, lotação and situação lists; any other tab leaves every
        ' list untouched.
        iAba = Me.SSTab1.Tab
        Select Case iAba
            Case 1
                ' The list is hidden while each item is deselected and shown again afterwards, so
                ' it is not redrawn item by item.
                lstFilial.Visible = False
                For i = 0 To lstFilial.ListCount - 1
                    lstFilial.Selected(i) = False
                Next
                lstFilial.Visible = True
            Case 2
                lstLotac.Visible = False
                For i = 0 To lstLotac.ListCount - 1
                    lstLotac.Selected(i) = False
                Next
                lstLotac.Visible = True
            Case 3
                lstSituacao.Visible = False
                For i = 0 To lstSituacao.ListCount - 1
                    lstSituacao.Selected(i) = False
                Next
                lstSituacao.Visible = True
        End Select
    End Sub

    Private Sub sImprime()
        '---------------------------------------------------
        On Error GoTo Trata_Erro

        Dim bRetorno As Boolean
        Dim iPos As Short

        Dim iQtdFilial As Short
        Dim iQtdLotac As Short
        Dim iQtdSituacao As Short

        Dim sSelFilial As String

        Dim j As Short
        Dim i As Short
        Dim sCodigo As String

        Dim sLista As String

        sLista = ""

        ' The fSel helpers reset the arrays to one slot; the loops below then overwrite the
        ' entries from the same selections.
        fSelFilial()
        fSelLotacao()
        fSelSituacao()

        iQtdFilial = 0
        For i = 0 To Me.lstFilial.ListCount - 1
            If lstFilial.Selected(i) Then
                sCodigo = Me.lstFilial.List(i)
                ' Filial items read "EMP - NNNN - Name", so the four characters after the first "-
                ' " are the branch number: for "001 - 0003 - Centro", InStr gives 5, plus 2 is 7,
                ' and Mid(7, 4) is "0003", stored as 3.
                iPos = InStr(sCodigo, "- ") + 2
                sCodigo = Mid(sCodigo, iPos, 4)
                iQtdFilial = iQtdFilial + 1
                ReDim Preserve vFilial(iQtdFilial)
                vFilial(iQtdFilial) = CType(sCodigo, Short)
            End If
        Next

        iQtdLotac = 0
        For i = 0 To lstLotac.ListCount - 1
            If lstLotac.Selected(i) Then
                sCodigo = lstLotac.List(i)
                ' Takes the text before the first hyphen or, with the company prefix shown, the
                ' 17-character code after it; blanks are trimmed when the formula is built.
                iPos = InStr(sCodigo, "-")
                sCodigo = Microsoft.VisualBasic.Left(sCodigo, iPos - 1)
                If CR77Lib.P_EmpLotac <> "000" Then sCodigo = Mid(lstLotac.List(i), iPos + 2, 17)
                iQtdLotac = iQtdLotac + 1
                ReDim Preserve vLotacao(iQtdLotac)
                vLotacao(iQtdLotac) = sCodigo
            End If
        Next

        iQtdSituacao = 0
        For i = 0 To lstSituacao.ListCount - 1
            If lstSituacao.Selected(i) Then
                sCodigo = lstSituacao.List(i)
                ' Situação items start with the numeric code, so "10 - Gozo Parcelado" gives "10 "
                ' (InStr is 4, Left takes 3 characters); the blank is trimmed when the formula is
                ' built.
                iPos = InStr(sCodigo, "-")
                sCodigo = Microsoft.VisualBasic.Left(sCodigo, iPos - 1)
                iQtdSituacao = iQtdSituacao + 1
                ReDim Preserve vSituacao(iQtdSituacao)
                vSituacao(iQtdSituacao) = sCodigo
            End If
        Next
        Me.MousePointer = MousePointerConstants.vbHourglass

        CR77LibRelats.CR_s77SetRPreviewDim(Report1, "Histórico de Licença Prêmio")
        Report1.LogOnServer(CR77Lib.CR_oRegConexao.FonteDados, CR77Lib.CR_oRegConexao.UserID, CR77Lib.CR_oRegConexao.UserPWD)

        ' The base condition always holds, so every later clause can simply start with " AND ".
        sLista = " {MATRICULA_EXTERNA.mteCodPessoa} > 0 "
        ' A person chosen in the selector overrides all list choices: none of the filial, lotação,
        ' situação or restriction clauses are added.
        If CodPessoa > 0 Then
            sLista = sLista & " AND {MATRICULA_EXTERNA.mteCodPessoa} = " & CodPessoa


        Else

            bRestr = False
            For i = 0 To Me.lstFilial.ListCount - 1
                ' With restriction type 2 or more and nothing ticked, every listed filial is
                ' added, which limits the report to the filiais this user was shown; with a lower
                ' type and nothing ticked, no filial clause is added at all.
                If lstFilial.Selected(i) Or (CR77Lib.oModObj.CR_TipoRestricao >= 2 And Me.lstFilial.SelCount = 0) Then
                    ' bRestr tracks whether the "AND (" group has been opened, so the first filial
                    ' opens it, later ones join with OR, and it is closed once after the loop.
                    If bRestr = False Then
                        bRestr = True
                        sLista = sLista & " AND ("
                    Else
                        sLista = sLista & " OR "
                    End If
                    sLista = sLista & "({MATRICULA_EXTERNA.mteCodEmpresa} = '" & Trim(Microsoft.VisualBasic.Mid(Me.lstFilial.List(i), 1, InStr(Me.lstFilial.List(i), "-") - 1)) & "'"
                    ' The branch number is the text between the first and second hyphens: for "001
                    ' - 0003 - Centro" those hyphens are at 5 and 12, so Mid(6, 6) is " 0003 ",
                    ' which Val turns into 3, giving ({mteCodEmpresa} = '001' AND {mteNroFilial} =
                    ' 3).
                    sLista = sLista & " AND {MATRICULA_EXTERNA.mteNroFilial} = " & Val(Microsoft.VisualBasic.Mid(Me.lstFilial.List(i), InStr(Me.lstFilial.List(i), "-") + 1, InStr(InStr(Me.lstFilial.List(i), "-") + 1, Me.lstFilial.List(i), "-") - (InStr(Me.lstFilial.List(i), "-") + 1))) & ")"
                End If
            Next i
            If bRestr = True Then
                sLista = sLista & ")"
                bRestr = False
            End If

            For j = 1 To iQtdLotac
                If j = 1 Then
                    ' Lotação codes are strings, so each one is quoted inside the Crystal "in
                    ' [...]" list, for example in ['A1', 'B2'].
                    sLista = sLista & " AND {PESSOA_FUNC.pfuCodLotacao} in ['" & Trim(vLotacao(j)) & "'"
                Else
                    sLista = sLista & ", '" & Trim(vLotacao(j)) & "'"
                End If
            Next j
            If iQtdLotac > 0 Then
                sLista = sLista & "]"
            End If

            For j = 1 To iQtdSituacao
                If j = 1 Then
                    ' License types are numbers, so they go into the list without quotes, for
                    ' example in [1, 10].
                    sLista = sLista & " AND {HIST_LIC_PREMIO_GOZO.hlgTipoLicenca} in [" & Trim(vSituacao(j))
                Else
                    sLista = sLista & ", " & Trim(vSituacao(j))
                End If
            Next j
            If iQtdSituacao > 0 Then
                sLista = sLista & "]"
            End If

            bRestr = False
            ' Gets the extra filial/lotação condition for the user's restriction type, written
            ' against the two given fields; a blank result adds nothing.
            sSelFilial = CR77Lib.CR_GetSqlRelRestricao(CR77LibLogin.HSIS.CodEmpresa, "{MATRICULA_EXTERNA.mteNroFilial}", "{PESSOA_FUNC.pfuCodLotacao}", CR77Lib.oSegMgr.CR_TipoRestricao(CR77LibLogin.HSIS.CodEmpresa))

            If Trim(sSelFilial) <> "" Then
                ' Opens two parentheses: the inner one wraps the company test plus the returned
                ' fragment and is closed here, and the outer one is closed below when bRestr is
                ' set.
                sLista = sLista & " AND (({MATRICULA_EXTERNA.mteCodEmpresa} = '" & CR77LibLogin.HSIS.CodEmpresa & "'" & sSelFilial & ")"
                bRestr = True
            End If
            If bRestr = True Then
                sLista = sLista & ") "
            End If
        End If


        Report1.SelectionFormula = sLista

        ' The four report formulas are set by index 0 to 3, each given as "name= value" with a
        ' check box value of 0 or 1.
        Report1.SetFormula("QbrFilial= " & CStr(chkQbrFilial.Value), 0)
        Report1.SetFormula("QbrLot= " & CStr(chkQbrLot.Value), 1)
        Report1.SetFormula("PagNova= " & CStr(chkPagNova.Value), 2)
        ' Sends 1 when the first ordering option is chosen and 0 otherwise.
        Report1.SetFormula("optOrdem= " & CStr(IIf(optOrdem(0).Value = True, 1, 0)), 3)

        'Seta arquivo do relatório
        Report1.ReportFileName = CR77Lib.CR_f76MontaNomeExterno("rahslp", False, 0)

        'Determina destino do relatório
        bRetorno = Report1.Action(1)

        If Not bRetorno Then
            i = CR77Lib.oErr.CR_ExibeErros(Report1.CodErro, Report1.MsgErro, 16, "Impressão")
        End If
Sai:

        Me.MousePointer = MousePointerConstants.vbDefault
        Exit Sub
' Shows the error and resumes at Sai, so the hourglass cursor set above is always restored.
Trata_Erro:
        i = CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Impressão")

        Resume Sai
        Resume
    End Sub


    Private Sub cmdSelTodos_Click() Handles cmdSelTodos.Click
        Const SELECTED As Boolean = True
        Dim i As Short
        Dim iAba As Short

        iAba = Me.SSTab1.Tab
        Select Case iAba
            Case 1
                lstFilial.Visible = False
                For i = 0 To lstFilial.ListCount - 1
                    lstFilial.Selected(i) = SELECTED
                Next
                lstFilial.Visible = True
            Case 2
                lstLotac.Visible = False
                For i = 0 To lstLotac.ListCount - 1
                    lstLotac.Selected(i) = SELECTED
                Next
                lstLotac.Visible = True
            Case 3
                lstSituacao.Visible = False
                For i = 0 To lstSituacao.ListCount - 1
                    lstSituacao.Selected(i) = SELECTED
                Next
                lstSituacao.Visible = True
        End Select
    End Sub

    ''' <summary>
    ''' Forwards selector errors to the shared error display, passing the place and type the control
    ''' reports.
    ''' </summary>
    Private Sub CRMATR1_Erro(ByVal CodErro As Integer, ByVal Descricao As String, ByVal Onde As String, ByVal Tipo As Short) Handles CRMATR1.Erro
        Dim i As Short
        i = CR77Lib.oErr.CR_ExibeErros(CodErro, Descricao, 16, Onde, Tipo)
    End Sub

    Private Sub CRMATR1_Resposta(ByVal Status As Boolean) Handles CRMATR1.Resposta
        Dim Cont As Short

        ' Lets pending window messages run before the answer is handled.
        VB6Methods.DoEvents6()


        If Status = True Then
            CodPessoa = CInt(CRMATR1.CR_oCodPessoa)

        Else

            ' With no valid answer the person filter is cleared (any value not above 0 means
            ' none), and the selector is started again with Candidato reset to 0.
            CodPessoa = -1

            CRLibMatric.MATRIC.Candidato = 0

            Cont = CRLibMatric.CR_fStartMATRIC(CRMATR1)
            Me.MousePointer = MousePointerConstants.vbDefault

        End If

    End Sub

    Private Sub CRTBAR1_Clicado(ByVal Button As VB6Button) Handles CRTBAR1.Clicado
        On Error GoTo Trata_Erro


        Select Case Button.Key


            ' SAI closes the form and IMPRIME builds and runs the report; other keys do nothing.
            Case "SAI"

                VB6Methods.Unload6(Me)

            Case "IMPRIME"

                sImprime()
        End Select

        Exit Sub

Trata_Erro:

        Dim i As Short

        i = CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Operação")

    End Sub
    ''' <summary>
    ''' The lists, the report manager and the hiding of tab 0 depend on the selector starting; if it
    ''' fails, the form stays open with its lists empty.
    ''' </summary>
    Private Sub Form_Load() Handles MyBase.Load

        CR77Lib.setaHelpContextID(Me)

        Me.Icon = CR77LibView.FMDI.Icon

        Me.Top = 100
        Me.Left = 1500

        CRTBAR1.CR_MostraTitulo(CR77LibLogin.HSIS.MostraTituloTBar)

        ' The flag string is passed to the toolbar control unchanged.
        CRTBAR1.CR_SetBarra("0000001")

        Dim bRetorno As Boolean

        ' The selector is set to offer physical-person employees by their latest admission, with
        ' selection allowed, before it is started.
        With CRLibMatric.MATRIC

            .Cadastro = CRSelMat80.crEnumTipoCadastro.crCadPessoaFisica
            .Pessoa = CRSelMat80.crEnumTipoPessoa.crPesFuncionario
            .Situacao = CRSelMat80.crEnumUltimaSituacao.crUltAdmissao
            .PermiteSelecao = True

        End With

        bRetorno = CRLibMatric.CR_fStartMATRIC(CRMATR1)
        If bRetorno Then

            SSTab1.Tab = 1

            sListaFilial()

            ' Loads only enabled lotações first, which matches the 0 that iHabCarregado starts
            ' with.
            sListaLotacao(0)

            sListaSituacao()

            SSTab1.TabVisible(0) = False


            Report1 = New CRRelMgr80.CRGerenciadorRelatorios

            CR77LibRelats.CR_s77SetRPreviewDim(Report1, Me.Caption)


        End If
    End Sub


    ''' <summary>
    ''' Clears the default instance, so the next use of the form creates a new one with fresh state.
    ''' </summary>
    Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
        'Descarrega objeto da memória
        My.Forms.f77LicPremioHistImp = Nothing
    End Sub

    Private Sub lstEmpresa_Click() Handles lstEmpresa.Click

        iSelEmpresa = 1

    End Sub

    ''' <summary>
    ''' pHab 0 lists only enabled lotações (lotHabilitado 0 or Null); any other value lists disabled
    ''' ones too.
    ''' </summary>
    Private Sub sListaLotacao(ByRef pHab As Short)
        '---------------------------------------------------
        On Error GoTo Trata_Erro

        Dim sEmpresa As String
        Dim cmdSql As ADODB.Command

        ' When P_EmpLotac is anything other than "000", lotações are read for the logged-in
        ' company and shown with its code as a prefix; otherwise P_EmpLotac itself is used as the
        ' company and no prefix is shown.
        If CR77Lib.P_EmpLotac <> "000" Then
            EmpSel = "'" & CR77LibLogin.HSIS.CodEmpresa & "'"
            sEmpresa = CR77LibLogin.HSIS.CodEmpresa
            LblLotacao.Caption = "Empresa - Código - Descrição"
        Else
            LblLotacao.Caption = "Código - Descrição"
            EmpSel = "'" & CR77Lib.P_EmpLotac & "'"
            sEmpresa = CR77Lib.P_EmpLotac
        End If

        lstLotac.Clear()

        Sql = "SELECT lotCodEmpresa, lotCodlotacao, lotDenominacao FROM LOTACAO"

        Sql = Sql & " WHERE lotCodEmpresa = ?"

        If pHab = 0 Then
            Sql = Sql & " And (lotHabilitado = 0 or lotHabilitado is Null)"
        End If

        Sql = Sql & " ORDER BY lotCodEmpresa, lotCodLotacao ASC"

        cmdSql = New ADODB.Command
        cmdSql.ActiveConnection = CR77LibLogin.HSIS.BDConexao
        cmdSql.CommandText = Sql
        ' The company is bound to the single "?" in the command instead of being concatenated into
        ' the text.
        cmdSql.Parameters.Append(cmdSql.CreateParameter("pEmpresa", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, 255, sEmpresa))
        dsetaux = cmdSql.Execute()

        While (dsetaux.EOF = False)
            If CR77Lib.P_EmpLotac <> "000" Then

                ' Pads or cuts the code to 17 characters so descriptions line up. With the company
                ' prefix the first hyphen follows the company code, and the parsers read the
                ' 17 characters after its "- "; without it they read the text before that hyphen.
                lstLotac.AddItem(dsetaux.Fields("lotCodEmpresa").Value & " - " & VB.Left(Trim(dsetaux.Fields("lotCodlotacao").Value) & Space(17), 17) & " - " & dsetaux.Fields("lotDenominacao").Value)
            Else
                ' Without the prefix the padded code comes first, so the parsers take the trimmed
                ' text before the first hyphen.
                lstLotac.AddItem(VB.Left(Trim(dsetaux.Fields("lotCodlotacao").Value) & Space(17), 17) & " - " & dsetaux.Fields("lotDenominacao").Value)
            End If
            dsetaux.MoveNext()

        End While

Fim:

        If Not dsetaux Is Nothing Then
            dsetaux.Close()
        End If
        dsetaux = Nothing

        Exit Sub
Trata_Erro:
        Dim i As Short

        i = CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Carrega Lotações")

        ' A handler result of 5 resumes at the statement after the failing one; any other result
        ' jumps to Fim, which closes the recordset.
        If i = 5 Then
            Resume Next
        End If

        Resume Fim

    End Sub

    Private Sub sListaFilial()
        '---------------------------------------------------
        On Error GoTo Trata_Erro

        Dim cmdSql As ADODB.Command

        EmpSel = "'" & CR77LibLogin.HSIS.CodEmpresa & "'"
        Me.lstFilial.Clear()
        cmdSql = New ADODB.Command

        Sql = "SELECT DISTINCT F.filCodEmpresa,F.filNroFilial,F.filNomeFilial "

        ' Users with a level above 0 and restriction type above 1 see only the filiais linked to
        ' one of their profiles; everyone else sees all enabled filiais of the logged-in company.
        If CR77LibLogin.HSIS.UsrNivel > 0 And CR77Lib.oModObj.CR_TipoRestricao > 1 Then
            Sql = Sql & " FROM FILIAL F,SIS_PERFIL_FILIAL PF"
            Sql = Sql & " WHERE F.filCodEmpresa = PF.CodEmpresa"
            Sql = Sql & " AND F.filNroFilial = PF.NroFilial"
            Sql = Sql & " AND F.filCodEmpresa  in (?)"
            Sql = Sql & " AND (F.filHabilitado = 0 OR F.filHabilitado Is Null) "
            Sql = Sql & " AND PF.CodPerfil IN "
            Sql = Sql & " (SELECT UP.CodPerfil FROM SIS_USUARIO_PERFIL UP"
            Sql = Sql & " WHERE UP.CodUsuario=?)"
            ' ADODB binds parameters by position, so they are appended in the order of the "?"
            ' marks: company first, then the upper-cased user name.
            cmdSql.Parameters.Append(cmdSql.CreateParameter("pEmpresa", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, 255, CR77LibLogin.HSIS.CodEmpresa))
            cmdSql.Parameters.Append(cmdSql.CreateParameter("pUsuario", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, 255, VB.UCase(CR77LibLogin.HSIS.UsrNome)))


        Else

            Sql = Sql & " FROM FILIAL F"
            Sql = Sql & " WHERE F.filCodEmpresa  in (?)"
            Sql = Sql & " AND (F.filHabilitado = 0 OR F.filHabilitado Is Null) "
            cmdSql.Parameters.Append(cmdSql.CreateParameter("pEmpresa", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, 255, CR77LibLogin.HSIS.CodEmpresa))
        End If

        Sql = Sql & " ORDER BY F.filCodEmpresa, F.filNroFilial ASC"

        cmdSql.ActiveConnection = CR77LibLogin.HSIS.BDConexao
        cmdSql.CommandText = Sql
        dsetaux = cmdSql.Execute()

        While (dsetaux.EOF = False)
            ' The branch number is left-padded to four digits (3 becomes "0003", and 12345 would
            ' become "2345"), giving the "EMP - NNNN - Name" layout that sImprime parses.
            lstFilial.AddItem(dsetaux.Fields("filCodEmpresa").Value & " - " & VB.Right("0000" & dsetaux.Fields("filNroFilial").Value, 4) & " - " & dsetaux.Fields("filNomeFilial").Value)
            dsetaux.MoveNext()

        End While

Fim:
        If Not dsetaux Is Nothing Then

            dsetaux.Close()
        End If
        dsetaux = Nothing

        Exit Sub
Trata_Erro:
        Dim i As Short
        i = CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Carrega Filiais")

        If i = 5 Then
            Resume Next
        End If
        Resume Fim

    End Sub

    ''' <summary>
    ''' A fixed list of 13 license types; sImprime sends the number before the hyphen as the
    ''' hlgTipoLicenca value.
    ''' </summary>
    Private Sub sListaSituacao()
        Me.lstSituacao.Clear()

        With Me.lstSituacao

            .AddItem("1 - Gozo Integral")
            .AddItem("2 - Gozo Primeiro Período")
            .AddItem("3 - Gozo Segundo Período")
            .AddItem("4 - Pecúnia Integral Caso Social")
            .AddItem("5 - Pecúnia Parcial ACT")
            .AddItem("6 - Pecúnia 20%")
            .AddItem("7 - Indenização por Rescisão")
            .AddItem("8 - Licença Sem Vencimento")
            .AddItem("9 - Reintegração")
            .AddItem("10 - Gozo Parcelado")
            .AddItem("11 - Pecúnia Caso Social")
            .AddItem("12 - Pecúnia ACT")
            .AddItem("13 - Sem Direito")
        End With

    End Sub
    ''' <summary>
    ''' Returns nothing; its result is the shared vLotacao array, reset to slot 0 and then filled
    ''' from index 1 using the same parsing as sImprime.
    ''' </summary>
    Private Function fSelLotacao()
        Dim i As Short
        Dim iCont As Short
        ReDim Preserve vLotacao(0)
        iCont = 0

        If Me.lstLotac.SelCount > 0 Then
            For i = 0 To Me.lstLotac.ListCount - 1
                If lstLotac.Selected(i) = True Then
                    iCont = iCont + 1

                    ReDim Preserve vLotacao(iCont)
                    vLotacao(iCont) = Trim(Mid(Me.lstLotac.List(i), 1, InStr(Me.lstLotac.List(i), "-") - 1))
                    If CR77Lib.P_EmpLotac <> "000" Then vLotacao(iCont) = Trim(Mid(Me.lstLotac.List(i), InStr(Me.lstLotac.List(i), "-") + 2, 17))

                End If
            Next i
        End If

    End Function


    ''' <summary>
    ''' Returns nothing; vSituacao is reset and filled from index 1 with the trimmed code before the
    ''' first hyphen of each ticked item.
    ''' </summary>
    Private Function fSelSituacao()
        Dim i As Short
        Dim iCont As Short
        ReDim Preserve vSituacao(0)

        iCont = 0
        If Me.lstSituacao.SelCount > 0 Then
            For i = 0 To Me.lstSituacao.ListCount - 1
                If Me.lstSituacao.Selected(i) = True Then
                    iCont = iCont + 1
                    ReDim Preserve vSituacao(iCont)
                    vSituacao(iCont) = Trim(Mid(Me.lstSituacao.List(i), 1, InStr(Me.lstSituacao.List(i), "-") - 1))
                End If
            Next i
        End If
    End Function

    ''' <summary>
    ''' Stores the text before the first hyphen (the company part of "EMP - NNNN - Name") as a Short
    ''' for each ticked filial; with none ticked and restriction type 2 or more, it does the same
    ''' for every listed filial.
    ''' </summary>
    Private Function fSelFilial()
        Dim i As Short
        Dim iCont As Short

        ReDim Preserve vFilial(0)
        iCont = 0
        If Me.lstFilial.SelCount > 0 Then
            For i = 0 To Me.lstFilial.ListCount - 1
                If Me.lstFilial.Selected(i) = True Then
                    iCont = iCont + 1
                    ReDim Preserve vFilial(iCont)
                    vFilial(iCont) = CType(Mid(Me.lstFilial.List(i), 1, InStr(Me.lstFilial.List(i), "-") - 1), Short)
                End If
            Next i
        Else
            If CR77Lib.oModObj.CR_TipoRestricao >= 2 Then
                For i = 0 To Me.lstFilial.ListCount - 1
                    iCont = iCont + 1
                    ReDim Preserve vFilial(iCont)
                    vFilial(iCont) = CType(Mid(Me.lstFilial.List(i), 1, InStr(Me.lstFilial.List(i), "-") - 1), Short)
                Next i
            End If

        End If


    End Function

    ''' <summary>
    ''' The lotação list is reloaded when its "Visualiza Lotações Desabilitadas" box changed since it
    ''' was loaded; Seleciona/Desmarca Todos work on the list tabs only (1 to 3). Joined by the
    ''' AddHandler in the designer.
    ''' </summary>
    Private Sub SSTab1_Click(ByRef PreviousTab As Short)
        If iHabCarregado <> ChkHabilitado(0).Value Then
            iHabCarregado = ChkHabilitado(0).Value
            sListaLotacao(iHabCarregado)
        End If
        cmdSelTodos.Enabled = SSTab1.Tab >= 1 And SSTab1.Tab <= 3
        cmdDesmTodos.Enabled = cmdSelTodos.Enabled
    End Sub

    ''' <summary>The box value the lotação list was last loaded with (Form_Load loads it with 0).</summary>
    Private iHabCarregado As Short
End Class
