' Handles the commands of the dependants export form: it builds a SQL query from the chosen filter
' tabs and fields, writes one line per person and dependant to a CSV or TXT file, and manages
' named, saved filter sets. cmdGera_Click drives the export. It relies on fgetFROM,
' fMontaFiltroVB, fGeraHeader and fGeraReg for the query text and the line layout. Form_Load has
' to run first, because it fills vFiltros, vEstruturaCampos and o76InformacaoAlvo, and passes the
' tab indexes iIdxFolha, iIdxBanco and iIdxRubri to sAjustaControles before the other handlers
' read them. The save panel (FrameSalvaCons, Grid, CRTBAR2) shares TxCodigo, TxNome and iInclusao
' across its handlers.
Imports VBLibrary.VB6Methods
Imports VBLibrary.VB6FileMethods
Imports VBLibrary.VB6ArrayMethods
Imports VBLibrary.VBRUN
Imports VisualBasic6_Support

Partial Class f77ExpDependentes
    Inherits VBLibrary.VB6Form

    ''' <summary>
    ''' Validates the selection, builds and runs the query, and counts the rows for the progress
    ''' bar. It then runs the query again and writes the file. Validation failures, a cancelled
    ''' dialog and handled errors all end at FimCmd, which closes the file and recordset, ends the
    ''' progress window and restores the pointer.
    ''' </summary>
    Private Sub cmdGera_Click() Handles cmdGera.Click
        Dim rs As ADODB.Recordset
        Dim i As Short
        On Error GoTo TrataErro

        Dim iCodPessoa As Integer
        Dim iQtdeReg As Integer
        Dim fPercent As Single

        Dim iCont2 As Short
        Dim iCont4 As Short
        Dim iRetorno As Short

        Dim sFileName As String
        Dim sAux As String
        Dim sWhere As String
        Dim sComando As String
        Dim iCodEmp As Short
        Dim sLotacao As String
        Dim sTipoPessoa As String

        Dim dDataRec As Date

        With oProgresso
            .CR_iAtivaGlobal = False
            .CR_iPermiteInterromper = False

            .CR_iTituloJanela = "Exportação Dados..."
            .CR_iTituloProcesso = "Processando..."
        End With

        Screen6.MousePointer = MousePointerConstants.vbHourglass

        'Verifica se existe algum campo selecionado.
        If lstCampos(1).ListCount < 1 Then
            MsgBox6("Nenhum campo para exportação selecionado!", vbOKOnly + vbCritical, "Crítica")
            GoTo FimCmd
        End If

        'Monta Clausula WHERE
        sWhere = fgetFROM()

        ' These checks apply only when a payroll tab exists (index above -1). The competence must
        ' validate, and a rubric group code is required when the rubric filter asks for a group.
        If Me.iIdxFolha > -1 Then
            'Valida os dados da folha.
            If oLib.CR_fValidaCompetencia(CStr(CRLib80.CRBiblioteca.GetTextBoxValue(mskCompetencia))) <> 0 Then
                iRetorno = oErr.CR_Msg(535, 16, "Crítica")
                TabStrip1.SelectedItem = TabStrip1.Tabs.Item(iIdxFolha)
                mskCompetencia.SetFocus()
                GoTo FimCmd
            End If

            'Verifica se existe ao menos uma folha selecionada.
            If fQtdVetorFolha() < 1 Then
                iRetorno = oErr.CR_Msg(267, 16, "Crítica")
                TabStrip1.SelectedItem = TabStrip1.Tabs.Item(iIdxFolha)
                GoTo FimCmd
            End If

            If iIdxRubri > -1 Then
                If vFiltros(iIdxRubri).Grupo And (Val(txtCodGrupo(1).Text) = 0) Then
                    iRetorno = oErr.CR_Msg(126, 16, "Crítica")
                    TabStrip1.SelectedItem = TabStrip1.Tabs.Item(iIdxRubri)
                    txtCodGrupo(1).SetFocus()
                    GoTo FimCmd
                End If
            End If
        End If

        ' Each filter tab from 1 to the upper bound of vFiltros appends its own condition text to
        ' the clause returned by fgetFROM.
        For iCont2 = 1 To UBound6(vFiltros)
            sWhere = sWhere & fMontaFiltroVB(Me, vFiltros, vFiltros(iCont2).Dados)
        Next iCont2

        ' The deceased-dependant condition is added only when the DEPENDENTE table has that
        ' column, so the same query runs on databases without it.
        If oModObj.CR_f77ExisteColunaTabela("DEPENDENTE", "depIdFalecimento") Then
            sWhere = sWhere & " AND (depIdFalecimento is Null OR depIdFalecimento = 0)"
        End If

        'Dados do arquivo destino
        With oCmdDialog
            .DialogTitle = "Selecione Arquivo Destino"
            .InitDir = HSIS.DiretorioTemp
            If opFormato(0).Value Then
                .Filter = "(*.csv)|*.csv"
            Else
                .Filter = "(*.txt)|*.txt"
            End If
            .CancelError = False
            .FileName = "Dependentes"
            ' With CancelError on, closing the dialog without choosing a file raises error 32755,
            ' which TrataErro sends straight to cleanup.
            .CancelError = True
            .Action = 2
            sFileName = .FileName
        End With

        sComando = "SELECT "
        ' Payroll mode uses a fixed column list. Otherwise the chosen fields are joined with
        ' commas, the trailing comma is cut, and the key columns read by the row loop (person,
        ' company, dependant number, dismissal date and others) are appended.
        If Me.iIdxFolha > -1 Then
            sComando = sComando & "fihCodPessoa, fihCodEmpresa, fihNroFilial, fihNroMatrExterno, fihCodLotacao, fihCodCargo, fihNomeExtenso"
        Else
            For iCont2 = 0 To lstCampos(1).ListCount - 1
                sComando = sComando & vEstruturaCampos(lstCampos(1).ItemData(iCont2)).CampoSql & ","
            Next iCont2

            sComando = Microsoft.VisualBasic.Left(sComando, Len6(sComando) - 1)
            sComando = sComando & ", mteCodEmpresa, mteCodPessoa, mteUltSituacao, depNroDepend, depDataNascDep, tdpIRRFLimiteIdade, tdpSFLimiteIdade, pffDtRescisao"
        End If

        sComando = sComando & sWhere

        ' Sorting by company and branch, then name or registration, then person and dependant
        ' number keeps all rows of one person and dependant next to each other, which the change
        ' check in the loop depends on.
        sComando = sComando & " ORDER BY "
        sComando = sComando & "mteCodEmpresa ASC, mteNroFilial ASC"
        If optOrdem(0).Value = True Then
            sComando = sComando & ", mteNomeExtenso ASC, mteNroMatrExterno ASC, mteCodPessoa ASC, depNroDepend ASC"
        Else
            sComando = sComando & ", mteNroMatrExterno ASC, mteNomeExtenso ASC, mteCodPessoa ASC, depNroDepend ASC"
        End If

        rs = HSIS.BDConexao.Execute(sComando)

        'Obtem a quantidade de registros da consulta.
        iQtdeReg = 0

        ' Counting takes a full pass over the rows. With an empty result the export stops here,
        ' before any file is opened.
        Do While Not rs.EOF
            iQtdeReg = iQtdeReg + 1
            rs.MoveNext()
        Loop

        If iQtdeReg = 0 Then
            MsgBox6("Nenhum Registro encontrado com os filtros selecionados!", vbOKOnly + vbCritical, "Crítica")
            GoTo FimCmd
        End If

        'CALCULA FATOR DE PROGRESSAO
        fPercent = 100 / iQtdeReg

        'Seta a consulta.
        rs.Close()
        ' The progress step is 100 divided by the count, so 400 rows give 0.25 per row. The query
        ' runs again because the counting pass left the ADO recordset, forward-only by default, at
        ' its end.
        rs = Nothing
        rs = HSIS.BDConexao.Execute(sComando)

        'Abre arquivo para geração exportação
        i = FreeFile6()
        ' Output mode creates the file or replaces its contents. If another program holds the
        ' file, error 70 is raised and reported below as an open CSV.
        FileOpen6(i, sFileName, OpenMode.Output)

        'Gera registro de header
        sAux = fGeraHeader()
        ' The header is written only when fGeraHeader returns text.
        If sAux <> "" Then
            FilePrintLine6(i, sAux)
        End If

        ' The counter is reused for progress and rises only for rows that pass the date and access
        ' filters, whether or not they produce a line.
        iQtdeReg = 0

        'Inicializa variaves com verificação de alteração de registro.
        iCodPessoa = 0
        ' Person and dependant number both start at 0, so the first kept row is written unless
        ' both of its keys are 0.
        iCont4 = 0
        Do While Not rs.EOF
            If iIdxFolha = -1 Then 'Processo só irá verificar o intervalo caso o relatório não for de Folhas.
                ' The range is used only when both dates are filled and valid and the start is
                ' before the end. Comparing them as yyyymmdd text gives the same order as
                ' comparing the dates. Rows with no valid dismissal date, or with one outside the
                ' inclusive range, are skipped.
                If oModObj.GetTextBoxValue(mskDataIni(1)) <> "" And oModObj.GetTextBoxValue(mskDataFim(1)) <> "" Then
                    If IsDate6(mskDataIni(1).FormattedText) And IsDate6(mskDataFim(1).FormattedText) Then
                        If Format6(mskDataIni(1).FormattedText, "yyyymmdd") < Format6(mskDataFim(1).FormattedText, "yyyymmdd") Then
                            If IsDBNull(rs.Fields("pffDtRescisao").Value) Then GoTo TrataProximo
                            If Not IsDate(rs.Fields("pffDtRescisao").Value) Then GoTo TrataProximo
                            dDataRec = CDate(rs.Fields("pffDtRescisao").Value)
                            If dDataRec < CDate(mskDataIni(1).FormattedText) Then GoTo TrataProximo
                            If dDataRec > CDate(mskDataFim(1).FormattedText) Then GoTo TrataProximo
                        End If
                    End If
                End If
            End If

            ' At restriction level 2 or more, the person's branch, lotação and type are looked up
            ' for each row, and rows the user may not access are skipped.
            If oModObj.CR_TipoRestricao >= 2 Then
                iCodEmp = oModObj.CR_fGetFilialPessoa(rs.Fields("mteCodPessoa").Value)
                sLotacao = oModObj.CR_fGetCodLotPessoa(rs.Fields("mteCodPessoa").Value)
                sTipoPessoa = oModObj.CR_fGetTipoPessoa(rs.Fields("mteCodPessoa").Value)
                If Not CR_GetAcessoLotacao(rs.Fields("mteCodEmpresa").Value, iCodEmp, sLotacao, oModObj.CR_TipoRestricao) Then GoTo TrataProximo
                If Not CR_GetAcessoTipoPessoa(sTipoPessoa, oModObj.CR_TipoRestricao) Then GoTo TrataProximo
            End If

            'Se mudou o código da pessoa ou o número do dependente, gera novo registro.
            If rs.Fields("mteCodPessoa").Value <> iCodPessoa Or rs.Fields("depNroDepend").Value <> iCont4 Then
                sAux = fGeraReg(rs)
                If sAux <> "" Then 'Gera Linha.
                    FilePrintLine6(i, sAux)
                End If
                ' The keys are updated even when fGeraReg returned an empty line, so later rows
                ' for the same person and dependant are not tried again.
                iCodPessoa = rs.Fields("mteCodPessoa").Value
                iCont4 = rs.Fields("depNroDepend").Value
            End If
            iQtdeReg = iQtdeReg + 1
TrataProximo:
            'Anda Progresso
            oProgresso.CR_SetProgresso("", iQtdeReg * fPercent)
            ' Skipped rows land here too, so the bar and cursor advance for every row. Because
            ' skipped rows do not add to the counter, the bar can finish below 100.
            rs.MoveNext()
        Loop

        ' The offer to save the filters appears only when no saved query is loaded and the loop
        ' has completed.
        If Me.TxCodConsulta.Text = "" Then
            If MsgBox6("Deseja Salvar os filtros Selecionados", vbQuestion + vbYesNo, "AVISO") = vbYes Then
                cmdSalvaCons_Click()
            End If
        End If


Msg7501:
FimCmd:


        'FECHA ARQUIVO
        If i <> 0 Then FileClose6(i)
        ' rs is still Nothing when a check failed before the query ran, so it is closed only when
        ' it exists.
        If Not rs Is Nothing Then
            rs.Close()
        End If
        rs = Nothing

        'finaliza o progresso
        oProgresso.CR_Termina()

        Screen6.MousePointer = MousePointerConstants.vbDefault

        'redesenha formulário
        Me.Refresh()

        Exit Sub

TrataErro:
        If Err.Number = 32755 Then 'Usuário cancelou operacao
            Resume Msg7501
        End If
        If Err.Number = 70 Then
            MsgBox6("O arquivo CSV está aberto!", vbOKOnly + vbCritical, "Crítica")
            Resume Msg7501
        End If

        iRetorno = oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Sub: cmdGera_Click")
        ' A return of 5 from the error handler resumes at the next statement; any other return
        ' goes to cleanup.
        If iRetorno = 5 Then
            Resume Next
        End If
        Resume Msg7501
    End Sub

    ''' <summary>
    ''' Resets the form. It clears every filter list and marks the current company in the first list
    ''' unless a saved query is being loaded. It also blanks the query code and name and moves all
    ''' chosen fields back.
    ''' </summary>
    Private Sub cmdInicializaFiltros_Click() Handles cmdInicializaFiltros.Click
        Dim i As Short
        Dim iCont2 As Short

        'Limpa as seleções dos filtros
        For i = 1 To UBound6(vFiltros)
            For iCont2 = 0 To lstDados(i).ListCount - 1
                lstDados(i).Selected(iCont2) = False
            Next
        Next

        If Not bBuscaConsulta Then
            For i = 0 To lstDados(1).ListCount - 1
                ' The entry's code is the trimmed text before the first hyphen, so an entry "12 -
                ' Name" matches company 12.
                If Trim(Split6(Trim(lstDados(1).List(i)), "-")(0)) = HSIS.CodEmpresa Then
                    lstDados(1).Selected(i) = True
                End If
            Next
        End If

        TxCodConsulta.Text = ""
        TxNomeConsulta.Text = ""

        'Inicializa seleção de campos.
        While lstCampos(1).ListCount > 0
            lstCampos(1).Selected(0) = True
            cmdAdicionaOuRemove_Click(1)
        End While
    End Sub

    ''' <summary>
    ''' Sets up the shared lookup PL1 on the current connection. Index picks the table, the code and
    ''' name columns and the two sort orders; option 2 lists only saved queries of the dependant
    ''' information type.
    ''' </summary>
    Private Sub cmdPlst_Click(ByRef Index As Short)
        Me.MousePointer = MousePointerConstants.vbHourglass

        PL1.DBClasse = HSIS.BDClasse
        PL1.DBConexao = HSIS.BDConexao
        PL1.Tipo = PL77
        PL1.Indice = Index

        Select Case Index
            Case 0
                PL1.Titulo = "Grupo Bancário"
                PL1.Campo1 = "bcaCodAgrup"
                PL1.Campo2 = "bcaDenominacao"
                PL1.Sql = "BANCO_AGRUPAMENTO"
                PL1.SqlOrdCod = " ORDER BY bcaCodAgrup"
                PL1.SqlOrdAlfa = " ORDER BY bcaDenominacao"

            Case 1
                PL1.Titulo = "Grupamento"
                PL1.Campo1 = "grpCodGrupo"
                PL1.Campo2 = "grpDenominacao"
                PL1.Sql = "GRUPO"
                PL1.SqlOrdAlfa = "ORDER BY grpDenominacao ASC"
                PL1.SqlOrdCod = "ORDER BY grpCodGrupo ASC"

            Case 2
                PL1.Titulo = "Consultas Predefinidas"
                PL1.Campo1 = "griCodInfAlvo"
                PL1.Campo2 = "griDenominacao"
                PL1.Sql = "GRL_INFOR_ALVO_N where griTipoBanco = " & eTipoInformacao.eIAPessoaDependente
                PL1.SqlOrdCod = " ORDER BY griCodInfAlvo"
                PL1.SqlOrdAlfa = " ORDER BY griDenominacao"
        End Select

        PL1.Ativa()
    End Sub

    ''' <summary>
    ''' Shows the saved-query panel above the form, filled with the loaded query's code and name.
    ''' The name stays locked until INCLUI starts a new entry, and the toolbar state changes when a
    ''' code is present.
    ''' </summary>
    Private Sub cmdSalvaCons_Click() Handles cmdSalvaCons.Click
        FrameSalvaCons.Top = 2000
        FrameSalvaCons.Left = 2520
        FrameSalvaCons.Visible = True
        FrameSalvaCons.ZOrder(0)
        CRTBAR2.CR_SetBarra("1022200")
        Me.TxCodigo.Text = Me.TxCodConsulta.Text
        Me.TxNome.Text = Me.TxNomeConsulta.Text
        Me.TxNome.Enabled = False

        sMontaGrid()
        If Trim(TxCodigo.Text) <> "" Then
            CRTBAR2.CR_SetBarra("2011100")
        End If
        iInclusao = 0

    End Sub

    ''' <summary>
    ''' In the payroll tab, clears the column 3 picture of each grid row that has text in column 0,
    ''' rebuilding the payroll vector after each row. Any other tab just clears its list selection.
    ''' </summary>
    Private Sub cmdTodDes_Click(ByRef Index As Short)
        Dim iCont As Short
        Dim iTopo As Short

        If iIdxFolha = Index Then
            iTopo = msfFolha.Rows - 1
            For iCont = 1 To iTopo
                msfFolha.Row = iCont
                msfFolha.Col = 0
                If msfFolha.Text <> "" Then
                    msfFolha.Col = 3
                    msfFolha.CellPicture = LoadPicture6()
                End If
                Call sCarregaVetorFolha(Me)
            Next iCont
        Else
            Call sMarcaDesmarcaTodos(lstDados(Index), False)
        End If

    End Sub

    ''' <summary>
    ''' Clears all selections in the given field list without moving any items.
    ''' </summary>
    Private Sub cmdTodDes2_Click(ByRef Index As Short)

        Call sMarcaDesmarcaTodos(lstCampos(Index), False)

    End Sub

    ''' <summary>
    ''' Mirror of cmdTodDes_Click: payroll rows get the picOk picture instead of an empty one, and
    ''' other tabs select every item.
    ''' </summary>
    Private Sub cmdTodSel_Click(ByRef Index As Short)
        Dim iCont As Short
        Dim iTopo As Short

        If iIdxFolha = Index Then
            iTopo = msfFolha.Rows - 1
            For iCont = 1 To iTopo
                msfFolha.Row = iCont
                msfFolha.Col = 0
                If msfFolha.Text <> "" Then
                    msfFolha.Col = 3
                    msfFolha.CellPicture = picOk.Picture
                End If
                Call sCarregaVetorFolha(Me)
            Next iCont
        Else
            Call sMarcaDesmarcaTodos(lstDados(Index), True)
        End If

    End Sub

    Private Sub cmdTodSel2_Click(ByRef Index As Short)

        Call sMarcaDesmarcaTodos(lstCampos(Index), True)

    End Sub

    ''' <summary>
    ''' On the main toolbar only SAI acts, by unloading the form.
    ''' </summary>
    Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado
        On Error GoTo MsgErro

        Dim iRetorno As Short


        Select Case Button.Key
            Case "SAI" 'SAI
                Unload6(Me)
                Exit Sub

            Case "INCLUI" 'INCLUI

            Case "EXCLUI" 'EXCLUI

            Case "EDITA" 'EDITA

            Case "SALVA" 'SALVA

            Case "CANCELA" 'CANCELA

            Case "IMPRIME" 'IMPRIME

        End Select

MsgFim:
        Me.MousePointer = MousePointerConstants.vbDefault

        Exit Sub

MsgErro:
        ' If the error display returns 5, execution resumes at the next statement; any other
        ' answer leaves through MsgFim.
        iRetorno = oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Sub: CRTBAR1_Clicado - Botão: " & Button.Key, 0)
        If iRetorno = 5 Then Resume Next
        Resume MsgFim
    End Sub

    ''' <summary>
    ''' Drives the save panel. INCLUI asks o76InformacaoAlvo for the next free code and unlocks the
    ''' name. EXCLUI deletes the selected code after confirmation.
    ''' </summary>
    Private Sub CRTBAR2_Clicado(ByVal Button As Object) Handles CRTBAR2.Clicado
        On Error GoTo MsgErro

        Dim objOcor As RegPes.o76InformacaoAlvo
        Dim iRetorno As Short

        Select Case Button.Key
            Case "SAI" 'SAI
                FrameSalvaCons.Visible = False

                Exit Sub

            Case "INCLUI" 'INCLUI

                iInclusao = 1

                objOcor = Me.o76InformacaoAlvo
                TxCodigo.Text = objOcor.ConsultaProxIncl()
                TxNome.Enabled = True
                TxNome.SetFocus()
                objOcor = Nothing
                CRTBAR2.CR_SetBarra("2021100")

            Case "EXCLUI" 'EXCLUI
                If Trim(TxCodigo.Text) = "" Then
                    MsgBox6("Selecione uma consulta para a exclusão", MsgBoxStyle.Critical, "Crítica")
                    Exit Sub
                End If

                If oErr.CR_Msg(12, 292, "Exclusão") = vbYes Then
                    objOcor = Me.o76InformacaoAlvo
                    objOcor.CodInfAlvo = TxCodigo.Text
                    objOcor.Exclui()
                    objOcor = Nothing
                End If

                CRTBAR2.CR_ClicaBotao(FRM_CONS)

            Case "EDITA" 'EDITA

            Case "SALVA" 'SALVA
                ' Saving needs both a code, from INCLUI or a grid pick, and a name.
                If Trim(TxCodigo.Text) = "" Then
                    iRetorno = oErr.CR_Msg(13, 16, "Crítica")
                    Exit Sub
                End If

                If Trim(TxNome.Text) = "" Then
                    iRetorno = oErr.CR_Msg(14, 16, "Crítica")
                    TxNome.SetFocus()
                    Exit Sub
                End If

                objOcor = Me.o76InformacaoAlvo
                objOcor.CodInfAlvo = TxCodigo.Text
                ' The stored clauses for this code are removed before sGravaConsulta writes the
                ' current filters, so saving replaces the old set instead of adding to it.
                objOcor.ExcluiClausula()
                objOcor = Nothing

                sGravaConsulta()

                CRTBAR2.CR_ClicaBotao(FRM_CONS)

                CRTBAR2.CR_ClicaBotao(FRM_SALVA)

            Case "CANCELA" 'CANCELA
                ' Cancel leaves insert mode, empties and locks the fields, and rebuilds the grid.
                iInclusao = 0
                TxCodigo.Text = ""
                TxNome.Text = ""
                TxNome.Enabled = False
                CRTBAR2.CR_SetBarra("1022200")
                sMontaGrid()
        End Select

MsgFim:
        Me.MousePointer = MousePointerConstants.vbDefault

        Exit Sub

MsgErro:
        iRetorno = oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Sub: CRTBAR2_Clicado - Botão: " & Button.Key, 0)
        If iRetorno = 5 Then Resume Next
        Resume MsgFim

    End Sub

    ''' <summary>
    ''' Prepares the form in a fixed order: filter structures and tab indexes first, then each tab's
    ''' data, then the field list and the saved-query object. bLoad stays True while the filter data
    ''' loads.
    ''' </summary>
    Private Sub Form_Load() Handles MyBase.Load
        Dim y As Short
        Dim iRetorno As Short
        Dim sHorasMes As String

        Call setaHelpContextID(Me)

        sHorasMes = ""
        Me.Icon = FMDI.Icon

        Me.Top = 0
        Me.Left = 100

        CRTBAR1.CR_MostraTitulo(HSIS.MostraTituloTBar)
        CRTBAR1.CR_SetBarra("000000")

        Report1 = New CRRelMgr80.CRGerenciadorRelatorios
        CR_s77SetRPreviewDim(Report1, Me.Caption)

        vFiltros = fMontaEstruturaGuias(Me, True)

        bLoad = True
        Call sAjustaControles(Me, vFiltros, iIdxFolha, iIdxBanco, iIdxRubri)

        ' With a payroll tab but no rubric tab, global parameter 2000 is read. A zero or blank
        ' value is reported, but loading continues.
        If iIdxFolha > -1 Then
            'Recupera Parâmetro Global que define IDH
            If iIdxRubri = -1 Then
                Call oFAD.CR_fGetParamGEF(0, "", 0, 2000, sHorasMes)
                If Val(Trim(sHorasMes)) = 0 Then
                    iRetorno = oErr.CR_Msg(47, 16, "Parâmetro Global 2000")
                End If
            End If
        End If

        For y = 1 To UBound6(vFiltros)
            Call sCarregaDados(Me, vFiltros, vFiltros(y).Dados, bLoad)
        Next y

        vEstruturaCampos = fMontaEstruturaCampos(Me, 0)

        Call sCarregaCampos(lstCampos(0))

        ' The saved-query object is bound to the login connection and to the dependant information
        ' type, the same type cmdPlst_Click filters on.
        Me.o76InformacaoAlvo = New RegPes.o76InformacaoAlvo
        With Me.o76InformacaoAlvo
            Call CR77LibLogin.SetaConexao(.BD)

            .TpBanco = HSIS.BDClasse
            .TipoBanco = eTipoInformacao.eIAPessoaDependente

        End With

        bLoad = False

        fraDados(1).ZOrder(0)


    End Sub

    Private Sub Form_Unload(ByRef Cancel As Short) Handles Me.Unload
        ' Nothing to release: the closed form is disposed, and its default instance is made anew
        ' on the next open.
    End Sub

    ''' <summary>
    ''' Clicking a grid row that has a code fills the panel's code and name from columns 0 and 1. An
    ''' empty row clears both fields and restores the toolbar state.
    ''' </summary>
    Private Sub Grid_Click() Handles Grid.Click
        Grid.Col = 0
        If Grid.Text = "" Then
            TxCodigo.Text = ""
            TxNome.Text = ""
            CRTBAR2.CR_SetBarra("1022200")
            Exit Sub
        End If
        Grid.Row = Grid.RowSel
        TxCodigo.Text = Grid.Text
        Grid.Col = 1
        TxNome.Text = Grid.Text
        CRTBAR2.CR_SetBarra("2011100")
    End Sub

End Class
