' Exports employee data selected through filter tabs to a CSV or TXT file, and manages saving
' those filters as a named query. cmdGera_Click validates the form, joins the FROM/WHERE text from
' fgetFROM and each filter's clause onto a SELECT list, and runs the query twice: once to count
' rows for the progress bar, once to write one line per person. Rows can be skipped by a
' termination-date range or by the user's access restriction. The other handlers reset filters,
' select or clear list entries and payroll grid rows, configure the PL1 lookup, and drive the
' save-query panel through CRTBAR2. They share form state such as vFiltros, iIdxFolha, iIdxRubri,
' iInclusao and oProgresso.
Imports VBLibrary

Partial Friend Class f77ExpColaboradores
    Inherits VBLibrary.VB6Form


    ''' <summary>
    ''' Every validation failure, an empty file name, an empty result and any handled error jump to
    ''' ENCERRA, so the file, recordset, progress window and mouse pointer are released on each
    ''' path.
    ''' </summary>
    Private Sub cmdGera_Click() Handles cmdGera.Click

        On Error GoTo ERRO

        Dim sSql As String
        Dim tRs As ADODB.Recordset
        Dim sFiltro As String = ""
        Dim i As Short
        Dim Conta3 As Integer
        Dim j As Short

        Dim X As Short
        Dim nPercent As Single

        Dim sLinha As String = ""
        Dim sArquivoCSV As String

        Dim FilSql As Short
        Dim Cont As Integer
        Dim CodLot As String = ""
        Dim TipoPessoa As String = ""

        Dim dDataRec As System.DateTime

        ' The progress window is set up so the user cannot interrupt it; the loop below has no
        ' check for cancellation.
        With oProgresso
            .CR_iAtivaGlobal = False
            .CR_iPermiteInterromper = False
            .CR_iTituloJanela = "Exportação Dados..."
            .CR_iTituloProcesso = "Processando..."
        End With

        VisualBasic6_Support.Screen6.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass

        ' At least one field must be in the chosen-fields list, even in payroll mode where the
        ' SELECT list is fixed.
        If lstCampos(1).ListCount < 1 Then
            VB6Methods.MsgBox6("Nenhum campo para exportação selecionado!", MsgBoxStyle.Critical, "Crítica")
            GoTo ENCERRA

        End If

        ''''''''''''''''''''''''''''''''''''''''''''''''''''''
        ' Buscando filtros Folha de Pagamento
        sFiltro = fgetFROM()

        ''''''''''''''''''''''''''''''''''''''''''''''''''''''
        ' Validando Data
        If iIdxFolha > -1 Then

            ' These checks run only when a payroll filter tab exists (iIdxFolha is -1 otherwise):
            ' a valid competence, at least one payroll in the vector, and a group code when the
            ' rubric filter requires one.
            If oLib.CR_fValidaCompetencia(CRLib80.CRBiblioteca.GetTextBoxValue(mskCompetencia)) <> 0 Then
                i = oErr.CR_Msg(535, 16, "Crítica")
                TabStrip1.SelectedItem = TabStrip1.Tabs(iIdxFolha)
                mskCompetencia.SetFocus()
                GoTo ENCERRA
            End If
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''

            ''''''''''''''''''''''''''''''''''''''''''''''''''''''
            ' Validando Vetor de Folhas
            If fQtdVetorFolha() < 1 Then
                i = oErr.CR_Msg(267, 16, "Crítica")
                TabStrip1.SelectedItem = TabStrip1.Tabs(iIdxFolha)
                GoTo ENCERRA
            End If
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''

            ''''''''''''''''''''''''''''''''''''''''''''''''''''''
            ' Validando o grupo
            If iIdxRubri > -1 Then
                ' Val of a blank or non-numeric code is 0, so an empty group box is rejected here
                ' just like a literal zero.
                If vFiltros(iIdxRubri).Grupo And Val(txtCodGrupo(1).Text) = 0 Then
                    i = oErr.CR_Msg(126, 16, "Crítica")
                    TabStrip1.SelectedItem = TabStrip1.Tabs(iIdxRubri)
                    txtCodGrupo(1).SetFocus()
                    GoTo ENCERRA
                End If
            End If
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''

        End If

        ''''''''''''''''''''''''''''''''''''''''''''''''''''''
        ' Executando Filtros
        For j = 1 To VB6ArrayMethods.UBound6(vFiltros, 1)
            ' Filter slots start at 1, and each one appends its own clause to the text returned by
            ' fgetFROM, so the order of vFiltros is the order of the clauses.
            sFiltro = sFiltro & fMontaFiltroVB(Me, vFiltros, vFiltros(j).Dados)
        Next j
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''

        ''''''''''''''''''''''''''''''''''''''''''''''''''''''
        ' Abrindo o Arquivo de Exportação
        With oCmdDialog
            .DialogTitle = "Selecione Arquivo Destino"
            .InitDir = HSIS.DiretorioTemp

            If opFormato.Item(0).Value Then
                .Filter = "(*.csv)|*.csv"
            Else
                .Filter = "(*.txt)|*.txt"
            End If

            ' With CancelError set to True, cancelling the Save dialog (Action 2) raises error
            ' 32755, which the ERRO block sends straight to ENCERRA.
            .CancelError = False
            .FileName = "Colaboradores"
            .CancelError = True
            .Action = 2
            sArquivoCSV = .FileName
        End With
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''

        If sArquivoCSV.Trim = "" Then GoTo ENCERRA

        ''''''''''''''''''''''''''''''''''''''''''''''''''''''
        ' Alterando SQL para retorno dos dados
        sSql = "SELECT "
        ' In payroll mode the SELECT list is a fixed set of fih columns. Otherwise it is the
        ' chosen fields plus the extra columns read below for access checks, the termination
        ' filter and duplicate detection.
        If iIdxFolha > -1 Then
            'Somente quando tem filtro de Folha de Pagamento
            sSql = sSql & "fihCodPessoa, fihCodEmpresa, fihNroFilial, fihNroMatrExterno, fihCodLotacao, fihCodCargo, fihNomeExtenso"
        Else
            ' Monta o Select com campos selecionados
            For j = 0 To lstCampos(1).ListCount - 1
                sSql = sSql & vEstruturaCampos(lstCampos(1).ItemData(j)).CampoSql & ","
            Next j
            ' Drops the trailing comma left by the loop, turning "SELECT a,b," into "SELECT a,b".
            sSql = Microsoft.VisualBasic.Left(sSql, VB6Methods.Len6(sSql) - 1)
            sSql = sSql & ", mteCodEmpresa, mteCodPessoa, mteUltSituacao, pffCodSindicato, pffCodCargo, pffCodTabSalarial, pfuCodLotacao, pesESEndTpLogradouro, pffDtRescisao"
        End If
        ' Traz os demais campos e renomeia somente algumas variaveis
        sSql = sSql & sFiltro
        ' Adiciona a ordem selecionada
        sSql = sSql & " ORDER BY "
        ' Sorting always starts with company and branch; optOrdem(0) then sorts by name before
        ' registration number, otherwise the reverse. mteCodPessoa is the final tie-break.
        sSql = sSql & "mteCodEmpresa ASC, mteNroFilial ASC"
        If optOrdem.Item(0).Value Then
            sSql = sSql & ", mteNomeExtenso ASC, mteNroMatrExterno ASC, mteCodPessoa ASC"
        Else
            sSql = sSql & ", mteNroMatrExterno ASC, mteNomeExtenso ASC, mteCodPessoa ASC"
        End If
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''

        tRs = HSIS.BDConexao.Execute(sSql)

        ''''''''''''''''''''''''''''''''''''''''''''''''''''''
        ' Contando Registros
        Conta3 = 0
        ' The counting pass is needed only to size the progress step and to stop early with a
        ' message when nothing matches.
        Do Until tRs.EOF
            Conta3 = Conta3 + 1
            tRs.MoveNext()
        Loop

        If Conta3 = 0 Then
            VB6Methods.MsgBox6("Nenhum Registro encontrado com os filtros selecionados!", MsgBoxStyle.Critical, "Crítica")
            GoTo ENCERRA
        End If
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''

        ''''''''''''''''''''''''''''''''''''''''''''''''''''''
        'Porcentagem para ProgresBar
        nPercent = (100 / Conta3)
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''

        ' Executando SQL novamente para comecar a populagem do CSV
        tRs.Close()
        ' The counting pass left the recordset at EOF, so the query is executed again to read the
        ' rows from the start.
        tRs = Nothing
        tRs = HSIS.BDConexao.Execute(sSql)

        X = VB6FileMethods.FreeFile6(0)

        ' Output mode creates or truncates the chosen file. If another program holds it open,
        ' error 70 is caught below and reported as the CSV being open.
        VB6FileMethods.FileOpen6(X, sArquivoCSV, OpenMode.Output, OpenAccess.Default, OpenShare.Default, -1)
        sLinha = fGeraHeader()

        ''''''''''''''''''''''''''''''''''''''''''''''''''''''
        'Gera titulos e posiciona registro de trabalho
        If sLinha <> "" Then VB6FileMethods.FilePrintLine6(X, sLinha)
        ' Cont keeps the mteCodPessoa of the last line written. It starts at 0, so the first
        ' person is always written.
        Conta3 = 0
        Cont = 0

        Do Until tRs.EOF
            ' The termination-date filter applies only outside payroll mode, and only when both
            ' dates are filled, valid and in order. The order is checked by comparing yyyymmdd
            ' strings. Once it applies, rows without a valid pffDtRescisao are skipped as well as
            ' rows outside the range.
            If iIdxFolha = -1 Then
                If CR77Lib.oModObj.GetTextBoxValue(mskDataIni.Item(1)) <> "" And CR77Lib.oModObj.GetTextBoxValue(mskDataFim.Item(1)) <> "" Then
                    If VB6Methods.IsDate6(mskDataIni.Item(1).FormattedText) And VB6Methods.IsDate6(mskDataFim.Item(1).FormattedText) Then
                        If VB6Methods.Format6(mskDataIni.Item(1).FormattedText, "yyyymmdd", 0, 0) <= VB6Methods.Format6(mskDataFim.Item(1).FormattedText, "yyyymmdd", 0, 0) Then
                            'IF pessoa data de rescisao menor que data inicial selecionado ou maior que data final
                            If IsDBNull(tRs.Fields("pffDtRescisao").Value) OrElse Not IsDate(tRs.Fields("pffDtRescisao").Value) Then GoTo PROXIMO_REG
                            dDataRec = tRs.Fields("pffDtRescisao").Value
                            If dDataRec < CDate(mskDataIni.Item(1).FormattedText) Then GoTo PROXIMO_REG
                            If dDataRec > CDate(mskDataFim.Item(1).FormattedText) Then GoTo PROXIMO_REG
                        End If
                    End If
                End If
            End If

            ''''''''''''''''''''''''''''''''''''''''''''''''''''''
            ' Validando Acesso do Usuário Verificar se a pessoa possui acesso
            If CR77Lib.oModObj.CR_TipoRestricao >= 2 Then

                ' At restriction level 2 or above, each row's branch, lotação and person type are
                ' looked up by person code and checked against the user's access. A failed check
                ' skips the row without writing it.
                FilSql = CR77Lib.oModObj.CR_fGetFilialPessoa(tRs.Fields("mteCodPessoa").Value)

                CodLot = CR77Lib.oModObj.CR_fGetCodLotPessoa(tRs.Fields("mteCodPessoa").Value)

                TipoPessoa = CR77Lib.oModObj.CR_fGetTipoPessoa(tRs.Fields("mteCodPessoa").Value)

                'Validando Acesso a Filial e Lotação
                If Not CR_GetAcessoLotacao(tRs.Fields("mteCodEmpresa").Value, FilSql, CodLot, CR77Lib.oModObj.CR_TipoRestricao) Then
                    GoTo PROXIMO_REG
                End If

                'Validando Acesso ao Tipo de Pessoa
                If Not CR_GetAcessoTipoPessoa(TipoPessoa, CR77Lib.oModObj.CR_TipoRestricao) Then
                    GoTo PROXIMO_REG
                End If

            End If
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''

            If tRs.Fields("mteCodPessoa").Value <> Cont Then
                ' A line is written only when the person code differs from the last written one,
                ' so consecutive rows for the same person produce a single line. Skipped rows do
                ' not update Cont.
                sLinha = fGeraReg(tRs)
                If sLinha <> "" Then VB6FileMethods.FilePrintLine6(X, sLinha)
                Cont = tRs.Fields("mteCodPessoa").Value
            End If

' Skipped rows also land here, so the progress bar still advances for every row read.
PROXIMO_REG:
            Conta3 = Conta3 + 1

            ' The progress value is the row count times 100 divided by the total. For example, 400
            ' rows give a step of 0.25, and row 400 reaches 100.
            oProgresso.CR_SetProgresso("", Conta3 * nPercent)

            tRs.MoveNext()
        Loop

        ' Offers to save the filters only when no saved query is currently loaded.
        If TxCodConsulta.Text = "" Then
            If VB6Methods.MsgBox6("Deseja Salvar os filtros Selecionados", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "AVISO") = MsgBoxResult.Yes Then
                Call cmdSalvaCons_Click()
            End If
        End If

ENCERRA:
        ' X stays 0 until FreeFile runs, so early exits do not try to close a file.
        If X <> 0 Then VB6FileMethods.FileClose6(X)
        If Not tRs Is Nothing Then tRs.Close()
        tRs = Nothing

        oProgresso.CR_Termina()

        VisualBasic6_Support.Screen6.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault

        Me.Refresh()

        Exit Sub

ERRO:
        ' 32755 is the dialog cancel raised because CancelError is True, and 70 means the file
        ' could not be opened for writing. Both end quietly through ENCERRA.
        If Err.Number = 32755 Then Resume ENCERRA
        If Err.Number = 70 Then
            VB6Methods.MsgBox6("O arquivo CSV está aberto!", MsgBoxStyle.Critical, "Crítica")
            Resume ENCERRA
        End If


        i = oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Sub: cmdGera_Click")
        ' A return of 5 from the error handler resumes at the statement after the failing one;
        ' anything else goes to cleanup.
        If i = 5 Then Resume Next

        Resume ENCERRA


    End Sub

    ''' <summary>
    ''' Clears every filter list, reselects the user's company unless a saved query is being loaded,
    ''' forgets the loaded query, and moves all chosen fields back out.
    ''' </summary>
    Private Sub cmdInicializaFiltros_Click() Handles cmdInicializaFiltros.Click

        Dim i As Short, Index As Short

        'Desmarca todos
        For i = 1 To VB6ArrayMethods.UBound6(vFiltros, 1)
            For Index = 0 To lstDados(i).ListCount - 1
                lstDados(i).Selected(Index) = False
            Next Index
        Next i

        'MARCAR A EMPRESA DO USUARIO
        If Not bBuscaConsulta Then
            For i = 0 To lstDados(1).ListCount - 1
                ' Company entries are read as "code - name", and only the trimmed text before the
                ' first hyphen is compared with HSIS.CodEmpresa.
                If Trim(VB6Methods.Split6(Trim(lstDados(1).List(i)), "-", -1, CompareMethod.Binary)(0)) = HSIS.CodEmpresa Then
                    lstDados(1).Selected(i) = True
                End If
            Next
        End If

        TxCodConsulta.Text = ""

        TxNomeConsulta.Text = ""

' Each pass selects item 0, moves it and restarts from the top. The loop ends only when
' lstCampos(1) is empty, so it relies on each call taking the selected item out of the list.
REINICIA:
        For i = 0 To lstCampos(1).ListCount - 1
            lstCampos(1).Selected(i) = True
            cmdAdicionaOuRemove_Click(1)
            GoTo REINICIA
        Next i

    End Sub

    ''' <summary>
    ''' Configures the shared PL1 lookup for the table matching Index (bank group, group, or saved
    ''' queries) and then opens it. PL1.Indice records which button asked for it.
    ''' </summary>
    Private Sub cmdPlst_Click(ByRef Index As Short)

        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass

        PL1.DBClasse = HSIS.BDClasse
        PL1.DBConexao = HSIS.BDConexao
        PL1.Tipo = 0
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
                PL1.Sql = "GRL_INFOR_ALVO_N where griTipoBanco = " & 30
                PL1.SqlOrdCod = " ORDER BY griCodInfAlvo"
                PL1.SqlOrdAlfa = " ORDER BY griDenominacao"

        End Select

        PL1.Ativa()

    End Sub

    ''' <summary>
    ''' Opens the save-query panel prefilled with the loaded query's code and name. The name stays
    ''' locked until INCLUI, and iInclusao 0 marks that no insert is in progress.
    ''' </summary>
    Private Sub cmdSalvaCons_Click() Handles cmdSalvaCons.Click

        FrameSalvaCons.Top = 2000
        FrameSalvaCons.Left = 2520
        FrameSalvaCons.Visible = True
        FrameSalvaCons.ZOrder(0)

        '   Habilita as opcoes de
        CRTBAR2.CR_SetBarra("1022200")

        TxCodigo.Text = TxCodConsulta.Text
        TxNome.Text = TxNomeConsulta.Text

        TxNome.Enabled = False

        sMontaGrid()

        ' A loaded query gives the toolbar a different button state than an empty panel.
        If Trim(TxCodigo.Text) <> "" Then
            CRTBAR2.CR_SetBarra("2011100")
        End If

        iInclusao = 0

    End Sub

    Private Sub cmdTodDes_Click(ByRef Index As Short)

        Dim i As Short

        ' On the payroll tab this acts on the grid instead of a list. Rows with text in column 0
        ' get their column 3 picture cleared, and the payroll vector is rebuilt after each row.
        If iIdxFolha = Index Then
            For i = 1 To msfFolha.Rows - 1
                msfFolha.Row = i
                msfFolha.Col = 0
                If msfFolha.Text <> "" Then
                    msfFolha.Col = 3
                    msfFolha.CellPicture = VB6Methods.LoadPicture6(Nothing, Nothing, Nothing, Nothing, Nothing)
                End If
                sCarregaVetorFolha(Me)
            Next i
        Else
            Call sMarcaDesmarcaTodos(lstDados.Item(Index), False)
        End If

    End Sub

    Private Sub cmdTodDes2_Click(ByRef Index As Short)

        Call sMarcaDesmarcaTodos(lstCampos.Item(Index), False)

    End Sub

    Private Sub cmdTodSel_Click(ByRef Index As Short)

        Dim i As Short

        ' Same as cmdTodDes_Click, but it puts the OK picture in column 3 so every payroll row
        ' counts as selected when the vector is rebuilt.
        If iIdxFolha = Index Then
            For i = 1 To msfFolha.Rows - 1
                msfFolha.Row = i
                msfFolha.Col = 0
                If msfFolha.Text <> "" Then
                    msfFolha.Col = 3
                    msfFolha.CellPicture = picOk.Picture
                End If
                sCarregaVetorFolha(Me)
            Next i
        Else
            Call sMarcaDesmarcaTodos(lstDados.Item(Index), True)
        End If

    End Sub

    Private Sub cmdTodSel2_Click(ByRef Index As Short)

        Call sMarcaDesmarcaTodos(lstCampos.Item(Index), True)

    End Sub

    ''' <summary>
    ''' Only the SAI key acts on this toolbar; the other keys fall through to SAIDA.
    ''' </summary>
    Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado

        On Error GoTo ERRO

        Dim i As Short        'resposta

        Select Case Button.Key

            Case "SAI"
                VB6Methods.Unload6(Me)
                Exit Sub

            Case "INCLUI"

            Case "EXCLUI"

            Case "EDITA"

            Case "SALVA"

            Case "CANCELA"

            Case "IMPRIME"

        End Select

SAIDA:
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Exit Sub

ERRO:
        i = oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Sub: CRTBAR1_Clicado - Botão: " & Button.Key, 0)
        If i = 5 Then Resume Next
        Resume SAIDA

    End Sub

    ''' <summary>
    ''' Handles the save-query panel toolbar. SAI only hides the frame, while the other keys change
    ''' iInclusao, the text boxes or the stored query.
    ''' </summary>
    Private Sub CRTBAR2_Clicado(ByVal Button As Object) Handles CRTBAR2.Clicado

        Dim i As Short        'resposta

        On Error GoTo ERRO

        Select Case Button.Key

            Case "SAI"
                FrameSalvaCons.Visible = False
                Exit Sub

            Case "INCLUI"

                ' iInclusao 1 marks a new query. Its code comes from ConsultaProxIncl, and the
                ' name box is unlocked for typing.
                iInclusao = 1

                With o76InformacaoAlvo
                    TxCodigo.Text = .ConsultaProxIncl()
                    TxNome.Enabled = True
                    TxNome.SetFocus()
                End With

                CRTBAR2.CR_SetBarra("2021100")

            Case "EXCLUI"

                If Trim(TxCodigo.Text) = "" Then
                    VB6Methods.MsgBox6("Selecione uma consulta para a exclusão", MsgBoxStyle.Critical, "Crítica")
                    Exit Sub
                Else
                    ' The query is deleted only on confirmation, but toolbar button 7 is triggered
                    ' either way.
                    If oErr.CR_Msg(12, 292, "Exclusão") = vbYes Then
                        With o76InformacaoAlvo
                            .CodInfAlvo = TxCodigo.Text
                            .Exclui()
                        End With
                    End If

                    CRTBAR2.CR_ClicaBotao(7)
                End If

            Case "EDITA"

            Case "SALVA"

                If Trim(TxCodigo.Text) = "" Then
                    i = oErr.CR_Msg(13, 16, "Crítica")
                    Exit Sub
                End If
                If Trim(TxNome.Text) = "" Then
                    i = oErr.CR_Msg(14, 16, "Crítica")
                    TxNome.SetFocus()
                    Exit Sub
                End If

                With o76InformacaoAlvo
                    ' Saving first removes the query's stored clauses and then writes the current
                    ' filters, so an existing code is overwritten rather than appended to.
                    .CodInfAlvo = TxCodigo.Text
                    .ExcluiClausula()
                End With

                sGravaConsulta()

                CRTBAR2.CR_ClicaBotao(7)
                CRTBAR2.CR_ClicaBotao(1)

            Case "CANCELA"

                ' Cancelling resets the panel to its initial state: no insert, empty code and
                ' name, name locked, and the grid rebuilt.
                iInclusao = 0

                TxCodigo.Text = ""
                TxNome.Text = ""

                TxNome.Enabled = False

                CRTBAR2.CR_SetBarra("1022200")

                sMontaGrid()


        End Select

SAIDA:
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Exit Sub

ERRO:
        ' As in the other handlers, a return of 5 resumes after the failing statement; otherwise
        ' control goes to SAIDA.
        i = oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Sub: CRTBAR2_Clicado - Botão: " & Button.Key, 0)
        If i = 5 Then Resume Next
        Resume SAIDA
        Resume
    End Sub

End Class
