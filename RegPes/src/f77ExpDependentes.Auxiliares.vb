' Event handlers and helpers for a form that picks filters and columns, then exports dependant
' records as semicolon-separated text. Clicks on lists, option buttons, tabs, the payroll grid and
' picklist results feed sCarregaDados, which reloads the list for a vFiltros entry chosen by its
' Dados code; bLoad holds back several of these reloads while the form is loading. The chosen
' columns in lstCampos(1) drive both the header from fGeraHeader and each line from fGeraReg, in
' the same order. sGravaConsulta stores a query as numbered clauses: filter codes, 40 for the
' exported fields and 41 for the file format. sMarcaOpcoes reads them back in that same layout.
' The indexes iIdxFolha, iIdxRubri and iIdxBanco point into vFiltros, and the code treats -1 as no
' such tab.
Partial Friend Class f77ExpDependentes
    Inherits VBLibrary.VB6Form

    Private Sub lstDados_Click(ByRef Index As Short)
        Dim i As Short
        ' Only the payroll-staff list triggers work here: it reloads every company-type filter so
        ' they follow the new selection, unless the form is still loading.
        Select Case vFiltros(Index).Dados
            Case ENUM_dados_filtros.bdfFolhaTrabPessoal
                For i = 1 To UBound(vFiltros)
                    If vFiltros(i).Empresa And Not bLoad Then
                        Call sCarregaDados(Me, vFiltros, vFiltros(i).Dados)
                    End If
                Next i
        End Select
    End Sub

    Private Sub lstDados_ItemCheck(ByRef Index As Short, ByRef Item As Short)
        ' When the rubric filter is grouped, every clicked item is forced back to selected, so the
        ' user cannot clear items in that list by hand.
        If iIdxRubri > -1 Then
            If iIdxRubri = Index And vFiltros(iIdxRubri).Grupo Then
                Me.lstDados(iIdxRubri).set_Selected(Item, True)
            End If
        End If
    End Sub

    Private Sub msfFolha_Click() Handles msfFolha.Click
        With Me.msfFolha
            ' Column 0 is read first so that clicks on empty rows do nothing; column 6 holds the
            ' tick image that marks a payroll row as chosen.
            .Col = 0
            If .Text <> "" Then
                .Col = 6
                ' Images are compared by handle, so a cell counts as ticked only if it holds
                ' picOk's picture; a click flips between that picture and an empty one.
                If VBLibrary.VB6Support.GetPictureHandle6(.CellPicture) = VBLibrary.VB6Support.GetPictureHandle6(picOk.Picture) Then
                    .CellPicture = VBLibrary.VB6Methods.LoadPicture6(Nothing, Nothing, Nothing, Nothing, Nothing)
                Else
                    .CellPicture = picOk.Picture
                End If
                ' The payroll selection is rebuilt from the ticks after each toggle, which
                ' TabStrip1_Click and fQtdVetorFolha then rely on.
                Call sCarregaVetorFolha(Me)
            End If
        End With
    End Sub

    Private Sub mskCompetencia_Change() Handles mskCompetencia.Change
        ' The check runs only once the box value reaches six characters; anything shorter empties
        ' the payroll grid, so no stale rows stay visible.
        If Len(CRLib80.CRBiblioteca.GetTextBoxValue(mskCompetencia)) = 6 Then
            If oLib.CR_fValidaCompetencia(CRLib80.CRBiblioteca.GetTextBoxValue(mskCompetencia)) <> CRLib80.crEnumValCompetencia.crecvNenhum Then
                ' An invalid competence sends the user back to the payroll tab with focus in the
                ' field, instead of loading data.
                Call oErr.CR_Msg(535, 16, "Crítica")
                Me.TabStrip1.SelectedItem = Me.TabStrip1.Tabs.Item(iIdxFolha)
                Me.mskCompetencia.SetFocus()
            Else
                Call sCarregaDados(Me, vFiltros, vFiltros(iIdxFolha).Dados)
            End If
        Else
            Call CR_sLimpaGrid(Me.msfFolha)
        End If
    End Sub

    Private Sub mskCompetencia_GotFocus() Handles mskCompetencia.GotFocus
        ' The mask is applied on focus and gives four characters, a literal slash, then two
        ' characters.
        mskCompetencia.Mask = "####\/##"
    End Sub

    Private Sub optOrdem_Click(ByRef Index As Short)
        Dim i As Short

        ' Only the first filter with the order code is reloaded; bLoad is passed on so that
        ' sCarregaDados can tell a load-time call.
        For i = 1 To UBound(vFiltros)
            If vFiltros(i).Dados = ENUM_dados_filtros.bdfOrdem Then
                Call sCarregaDados(Me, vFiltros, vFiltros(i).Dados, bLoad)
                Exit For
            End If
        Next
    End Sub

    Private Sub optTipoBanco_Click(ByRef Index As Short)
        Dim i As Short

        ' Unlike the order buttons, bank type clicks during loading are ignored here, not passed
        ' on.
        If Not bLoad Then
            For i = 1 To UBound(vFiltros)
                If vFiltros(i).Dados = ENUM_dados_filtros.bdfTipoBanco Then
                    Call sCarregaDados(Me, vFiltros, vFiltros(i).Dados)
                    Exit For
                End If
            Next i
        End If
    End Sub

    Private Sub PL1_Change(ByVal Indice As Short, ByVal Status As Boolean) Handles PL1.Change
        Dim i, indCons As Short

        ' A cancelled picklist (Status False) changes nothing, but the mouse pointer is still
        ' reset below.
        If Status Then
            Select Case Indice

                ' Index 0 is the bank group: after the code and name are shown, sMarcaBancos
                ' selects that group's banks and fills the company account fields.
                Case 0
                    txtCodGrupo(0).Text = PL1.Retorno1
                    lblDenominacaoGrupo(0).Caption = PL1.Retorno2
                    lblDenominacaoGrupo(0).Visible = True
                    Call sMarcaBancos()
                Case 1
                    txtCodGrupo(1).Text = PL1.Retorno1
                    lblDenominacaoGrupo(1).Caption = PL1.Retorno2
                    lblDenominacaoGrupo(1).Visible = True
                    ' indCons keeps 0 if no clause-group filter exists, so the reload then uses
                    ' vFiltros(0).
                    For i = 1 To UBound(vFiltros)
                        If vFiltros(i).Dados = ENUM_dados_filtros.bdfClaulasGrupoTpo Then
                            indCons = i
                            Exit For
                        End If
                    Next i
                    Call sCarregaDados(Me, vFiltros, vFiltros(indCons).Dados, bLoad)
                Case 2
                    ' bBuscaConsulta is raised only while the filters are reset, so the reset
                    ' routine can tell it comes from loading a saved query; the saved selections
                    ' are then restored by sMarcaOpcoes.
                    bBuscaConsulta = True
                    Call cmdInicializaFiltros_Click()
                    bBuscaConsulta = False
                    TxCodConsulta.Text = PL1.Retorno1
                    TxNomeConsulta.Text = PL1.Retorno2
                    Call sMarcaOpcoes()

            End Select
        End If
        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault

    End Sub

    Private Sub PL1_TrapError(ByVal Tipo As Short, ByVal CodErro As Integer, ByVal Descricao As String, ByVal OndeOcorreu As String) Handles PL1.TrapError
        ' Picklist errors go through the shared error handler, and the hourglass is cleared, since
        ' the picklist may have left it on.
        Call oErr.CR_TrataErros(CodErro, Descricao, 16, "Picklist")
        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
    End Sub

    Private Sub TabStrip1_Click() Handles TabStrip1.Click

        Dim i, iIdxAlvo, Contador, iQtdCategoria As Short

        ' Tab position 0 is used when no tab is selected.
        iIdxAlvo = 0

        If TabStrip1.SelectedIndex >= 0 Then
            iIdxAlvo = TabStrip1.SelectedItem.Index
        End If

        Select Case vFiltros(iIdxAlvo).Dados
            Case ENUM_dados_filtros.bdfFolhaMesAno
                Me.mskCompetencia.SetFocus()
            ' The clause-group and order tabs need at least one ticked payroll row; the count
            ' scans column 6 of every data row below the header.
            Case ENUM_dados_filtros.bdfClaulasGrupoTpo, ENUM_dados_filtros.bdfOrdem

                If iIdxFolha > -1 Then
                    For i = 1 To Me.msfFolha.Rows - 1
                        Me.msfFolha.Row = i
                        Me.msfFolha.Col = 6
                        If VBLibrary.VB6Support.GetPictureHandle6(Me.msfFolha.CellPicture) = VBLibrary.VB6Support.GetPictureHandle6(picOk.Picture) Then
                            Contador = Contador + 1
                        End If
                    Next i
                    ' With nothing ticked, the message is shown and the user is sent back to the
                    ' payroll tab; iIdxAlvo only holds the message result because the sub exits at
                    ' once.
                    If Contador = 0 Then
                        iIdxAlvo = oErr.CR_Msg(267, 16, "Crítica")
                        Me.TabStrip1.SelectedItem = Me.TabStrip1.Tabs.Item(iIdxFolha)
                        Me.mskCompetencia.SetFocus()
                        Exit Sub
                    End If
                End If
                iQtdCategoria = fQtdVetorFolha()

                If iIdxRubri > -1 Then
                    ' Opening the order tab is refused while the rubric filter is grouped and no
                    ' group code is entered, as Val of a blank code gives 0.
                    If vFiltros(iIdxRubri).Grupo And Val(txtCodGrupo(1).Text) = 0 And vFiltros(iIdxAlvo).Dados = ENUM_dados_filtros.bdfOrdem Then
                        iIdxAlvo = oErr.CR_Msg(126, 16, "Crítica")
                        Me.TabStrip1.SelectedItem = Me.TabStrip1.Tabs.Item(iIdxRubri)
                        Me.txtCodGrupo(1).SetFocus()
                        Exit Sub
                    End If
                End If
                iQtdFolha = iQtdCategoria
                Me.fraDados(iIdxAlvo).ZOrder(0)
                ' DoEvents lets the raised frame repaint before the possibly slow reload in
                ' sCarregaDados.
                VBLibrary.VB6Methods.DoEvents6()
                Call sCarregaDados(Me, vFiltros, vFiltros(iIdxAlvo).Dados)
        End Select
        ' Every tab, including those not handled above, ends with its frame brought to the front.
        Me.fraDados(iIdxAlvo).ZOrder(0)
    End Sub

    Private Sub txtCodGrupo_Change(ByRef Index As Short)
        Dim i, x As Short
        Select Case Index
            Case 0
                ' Emptying the bank group code also clears its name and the company account fields
                ' that sMarcaBancos had filled.
                If Trim(txtCodGrupo(0).Text) = "" Then
                    lblDenominacaoGrupo(0).Caption = ""
                    txtAgEmp.Text = ""
                    txtDigAgEmp.Text = ""
                    txtNroContaEmp.Text = ""
                    txtDigContaEmp.Text = ""
                    txtConv.Text = ""
                End If
                ' Any edit of the bank group code clears all bank selections; sMarcaBancos is
                ' needed to select them again.
                Call sMarcaDesmarcaTodos(lstDados(iIdxBanco), False)
            Case 1
                If Trim(txtCodGrupo(1).Text) = "" Then
                    lblDenominacaoGrupo(1).Caption = ""
                End If
                ' As in PL1_Change, x stays 0 when no clause-group filter is found.
                For i = 1 To UBound(vFiltros)
                    If vFiltros(i).Dados = ENUM_dados_filtros.bdfClaulasGrupoTpo Then
                        x = i
                        Exit For
                    End If
                Next i
                Call sCarregaDados(Me, vFiltros, vFiltros(x).Dados, bLoad)
        End Select
    End Sub

    Private Sub txtCodGrupo_KeyPress(ByRef Index As Short, ByRef KeyAscii As Short)

        Select Case Index
            Case 0
                ' Enter (13) in the bank group code box applies the group without the picklist.
                If KeyAscii = 13 Then
                    Call sMarcaBancos()
                End If
        End Select

    End Sub

    Private Function fGeraHeader() As String

        'Called as a function to standardize the Form.
        On Error GoTo Trata_erro

        Dim x As Short
        Dim y As Short
        Dim sLine As String
        Dim iErr As Short

        sLine = ""

        ' Each chosen field is matched to vEstruturaCampos by its ItemData; a field with no match
        ' adds nothing, so the header can have fewer names than the list has items.
        For x = 0 To (lstCampos(1).ListCount - 1)
            For y = 1 To UBound(vEstruturaCampos)
                If lstCampos(1).get_ItemData(x) = vEstruturaCampos(y).Indice Then
                    sLine = sLine & vEstruturaCampos(y).NomeColuna & ";"
                    Exit For
                End If
            Next y
        Next x

        ' Removes the trailing semicolon: with fields named A and B, "A;B;" becomes "A;B". With no
        ' fields, Left gets -1 and the result comes from the error handler.
        sLine = Strings.Left(sLine, Len(sLine) - 1)

        fGeraHeader = sLine
Sai_funcao:

Exit Function

Trata_erro:
        iErr = oErr.CR_TrataErros(Err.Number, ErrorToString, 0, "Func: fGeraHeader")
        If iErr = vbIgnore Then
            Resume Next
        End If
        fGeraHeader = ""
Resume Sai_funcao
    End Function

    Private Function fGeraReg(ByRef pRs As ADODB.Recordset) As String

        'Called as a function to standardize the Form.
        On Error GoTo Trata_erro

        Dim x As Short
        Dim y As Short
        Dim iErr As Short
        Dim sData As String
        Dim z As String
        Dim pDataAux As Object

        y = 0
        sData = ""
        z = ""
        pDataAux = Nothing
        With pRs
            ' The recordset has eight more columns than are exported (cmdGera adds them), so x
            ' runs from 0 to Count - 9. Field x is paired with item x of lstCampos(1), so the query
            ' must return the exported columns in that list's order. With 18 fields, x runs from 0
            ' to 9 and ten values are written.
            For x = 0 To (pRs.Fields.Count - 9)
                ' The ItemData code picks how field x is turned into text; codes not listed below
                ' are written as the raw value, with Null becoming empty.
                y = lstCampos(1).get_ItemData(x)
                z = ""
                Select Case y
                    Case 61
                        ' Code 61 reads the named column TBTPESOC, not field x, and shows its
                        ' description from the characteristics table.
                        z = oModObj.CR_fGetDescrCarac("TPDPESOC", "" & .Fields("TBTPESOC").Value)

                    Case 5  'Sexo
                        ' A value of 1 gives "Feminino"; anything else, Null included, gives
                        ' "Masculino".
                        If IsDBNullToDouble(.Fields(x).Value) = 1 Then
                            z = "Feminino"
                        Else
                            z = "Masculino"
                        End If

                    Case 7  'Tipo do Beneficio
                        ' The benefit, nationality and marital status codes are also read from
                        ' named columns and turned into descriptions.
                        z = oModObj.CR_fGetDescrCarac("TIPBENEF", "" & .Fields("TB1").Value)

                    Case 23  'Nacionalidade
                        z = oModObj.CR_fGetDescrCarac("NACIONAL", "" & .Fields("Nac1").Value)

                    Case 12  'Estado Civil
                        z = oModObj.CR_fGetDescrCarac("ESTCIVIL", "" & .Fields("EstCiv1").Value)

                    Case 8, 9, 13, 14, 16, 21
                        ' These flag fields give "Sim" only for 1; anything else, Null included,
                        ' gives "Não".
                        If IsDBNullToDouble(.Fields(x).Value) = 1 Then
                            z = "Sim"
                        Else
                            z = "Não"
                        End If
                    Case ENUM_DP_CAMPOS_DEPEND.DEP_VALIDO_FILHO_IRRF
                        If IsDBNullToDouble(pRs.Fields("tdpValidoIRRF").Value) = 1 Then
                            ' With a valid flag and an age limit, the cut-off is today minus the
                            ' limit in years; a dependant born on or after it qualifies. With a
                            ' limit of 21, one born 20 years ago gives "Sim" and one born 22 years
                            ' ago gives "Não".
                            If IsDBNullToDouble(pRs.Fields("tdpIRRFLimiteIdade").Value) > 0 Then 'se > 0 tem limite de idade e validação por data
                                pDataAux = DateAdd(DateInterval.Year, pRs.Fields("tdpIRRFLimiteIdade").Value * -1, Today)
                                ' Both dates are formatted as yyyy/mm/dd, so comparing the strings
                                ' orders them as dates.
                                If VBLibrary.VB6Methods.Format6(pRs.Fields("depDataNascDep").Value, "yyyy/mm/dd", 0, 0) >= VBLibrary.VB6Methods.Format6(pDataAux, "yyyy/mm/dd", 0, 0) Then
                                    z = "Sim"
                                Else
                                    z = "Não"
                                End If
                            Else    'senao apenas retorno Validado pela tabela
                                z = "Sim"
                            End If
                        Else
                            z = "Não"
                        End If
                    Case ENUM_DP_CAMPOS_DEPEND.DEP_VALIDO_FILHO_SF
                        ' Same rule as the IRRF case, using the SF flag and SF age limit columns.
                        If IsDBNullToDouble(pRs.Fields("tdpValidoSF").Value) = 1 Then
                            If IsDBNullToDouble(pRs.Fields("tdpSFLimiteIdade").Value) > 0 Then 'se > 0 tem limite de idade e validação por data
                                pDataAux = DateAdd(DateInterval.Year, IsDBNullToDouble(pRs.Fields("tdpSFLimiteIdade").Value) * -1, Today)
                                If VBLibrary.VB6Methods.Format6(pRs.Fields("depDataNascDep").Value, "yyyy/mm/dd", 0, 0) >= VBLibrary.VB6Methods.Format6(pDataAux, "yyyy/mm/dd", 0, 0) Then
                                    z = "Sim"
                                Else
                                    z = "Não"
                                End If
                            Else    'senao apenas retorno Validado pela tabela
                                z = "Sim"
                            End If
                        Else
                            z = "Não"
                        End If
                    Case Else
                        z = CStr("" & .Fields(x).Value)
                End Select


                ' Each value ends with a semicolon, and the last one is trimmed after the loop, so
                ' a line has as many values as the header has names when every field matched.
                sData = sData & z & ";"
            Next x
        End With

        sData = Strings.Left(sData, Len(sData) - 1)

        fGeraReg = sData
        sData = ""
Sai_funcao:

Exit Function

Trata_erro:
        iErr = oErr.CR_TrataErros(Err.Number, ErrorToString, 0, "Func: fGeraReg")
        If iErr = vbIgnore Then
            Resume Next
        End If
        fGeraReg = ""
Resume Sai_funcao
    End Function

    Private Sub sCarregaCampos(ByRef pObj As Object)

        'Called as a function to standardize the Form.
        On Error GoTo Trata_Erro

        Dim i As Short
        Dim iErr As Short

        ' The list is cleared first, so calling this again replaces rather than appends.
        pObj.Clear()
        For i = 1 To UBound(vEstruturaCampos)
            If Trim(vEstruturaCampos(i).CampoSql) <> "" Then    'Trata exclusão de filiais demitidas
                ' Entries with a blank CampoSql are left out. Text is the zero-padded OrdemReal
                ' plus the column name, e.g. OrdemReal 7 gives "007 - " then the name; ItemData
                ' keeps Indice for later matching.
                pObj.AddItem(Format(vEstruturaCampos(i).OrdemReal, "000") & " - " & vEstruturaCampos(i).NomeColuna)
                pObj.ItemData(pObj.NewIndex) = vEstruturaCampos(i).Indice
            End If
        Next i
Sai:
        ' Also resets the hourglass that chkOrdemAlternativa_Click sets before calling here.
        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
Exit Sub

Trata_Erro:
        iErr = oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Sub: sCarregaCampos", 0)
        If iErr = vbIgnore Then
            Resume Next
        End If
Resume Sai
    End Sub

    Public Sub sGravaConsulta()

        Dim i, j, iSegmento, iQtdItens As Short
        Dim strTexto As String
        Dim aTexto() As String
        Dim Empresa As String
        Dim Filial As String

        ' The query object is created on first save and reused after that.
        If o76InformacaoAlvo Is Nothing Then
            o76InformacaoAlvo = New o76InformacaoAlvo
        End If

        strTexto = ""
        Empresa = ""
        Filial = ""

        With o76InformacaoAlvo
            .CodInfAlvo = TxCodigo.Text
            .Denominacao = TxNome.Text
            .PropSentenca = 1
            ' The query header is saved first (iInclusao is passed through), then its clauses
            ' below.
            .SalvaCons(iInclusao)

            For i = 1 To UBound(vFiltros)
                iSegmento = 0
                ' Order filters are not saved; every other filter saves each selected item as one
                ' segment, numbered from 1 within that filter, with the filter's Dados value as
                ' the clause code.
                If vFiltros(i).Dados <> ENUM_dados_filtros.bdfOrdem Then
                    'Salva Cláusulas Da Consulta na Tabela cr_ClausulaConsulta
                    For j = 0 To lstDados(i).ListCount - 1
                        If lstDados(i).get_Selected(j) Then
                            iSegmento = iSegmento + 1
                            .CodClausula = Val(vFiltros(i).Dados)
                            .NroSegmento = iSegmento
                            aTexto = Split(Trim(lstDados(i).get_List(j)), "-")
                            ' Company items keep the first two hyphen-separated parts untrimmed,
                            ' so "001-02-Name" is saved as "001-02"; other items keep only the
                            ' trimmed first part.
                            If vFiltros(i).Empresa Then
                                Empresa = aTexto(0)
                                Filial = aTexto(1)
                                .fSalvaClausulaCons(Empresa & "-" & Filial)
                            Else
                                Empresa = Trim(aTexto(0))
                                .fSalvaClausulaCons(Empresa)
                            End If
                        End If
                    Next j

                End If
            Next i

            'CLÁUSULA QUE ARMAZENA O CAMPOS QUE DEVEM SER EXPORTADOS PARA O USUÁRIO.

            .CodClausula = Val("40")
            ' Clause 40 stores one segment per exported field in list order, holding its ItemData
            ' code; sMarcaOpcoes rebuilds lstCampos(1) from these.
            iSegmento = 0
            For i = 0 To lstCampos(1).ListCount - 1
                iSegmento = iSegmento + 1
                .NroSegmento = iSegmento
                strTexto = lstCampos(1).get_ItemData(i)
                .fSalvaClausulaCons(strTexto)
            Next i

            .CodClausula = Val("41")
            .NroSegmento = 1
            ' Preência o único segmento da Cláusula NomeArquivo que armazena se dever ser gerado um arquivo .csv ou txt ou dbf para o usuário.
            .fSalvaClausulaCons(IIf(opFormato(0).Value = True, 0, 1))

        End With
    End Sub

    Private Sub sMarcaBancos()
        'Marca os bancos
        Dim x As Short
        Dim y As Short

        On Error GoTo Trata_erro

        ' Fresh data objects are made on each call and released at Sai, on both the normal and the
        ' error path.
        oBancoAgrupamento = New oBancoAgrupamento
        With oBancoAgrupamento
            Call SetaConexao(.BDConexao)
            .BDClasse = HSIS.BDClasse
        End With

        oBancoGrupo = New oBancoGrupo
        With oBancoGrupo
            Call SetaConexao(.BDConexao)
            .BDClasse = HSIS.BDClasse
        End With

        With oBancoGrupo
            .bcgCodAgrup = Val(txtCodGrupo(0).Text)
            .TotalSet = False
            .MontaSet()
            ' For each bank in the group, the first list item whose text before the first hyphen
            ' equals the bank code is selected; banks with no matching item are skipped.
            Do While .Retorno = 0
                For y = 0 To (lstDados(iIdxBanco).ListCount - 1)
                    If Trim(.bcgCodBancoAgencia) = Trim(Mid(lstDados(iIdxBanco).get_List(y), 1, InStr(1, lstDados(iIdxBanco).get_List(y), "-", CompareMethod.Binary) - 1)) Then
                        lstDados(iIdxBanco).set_Selected(y, True)
                        Exit For
                    End If
                Next y
                .LeProximo()
            Loop
        End With

        With oBancoAgrupamento
            .bcaCodAgrup = Val(txtCodGrupo(0).Text)
            .TotalSet = False
            .MontaSet()
            ' The account fields are overwritten for each row, so with several rows the last one
            ' read stays on screen.
            Do While .Retorno = 0

                txtAgEmp.Text = .bcaAgenciaEmp
                txtDigAgEmp.Text = .bcaDigAgenEmp
                txtNroContaEmp.Text = .bcaContaEmp
                txtDigContaEmp.Text = .bcaDigContaEmp
                txtConv.Text = .bcaNroContrato
                .LeProximo()
            Loop
        End With
Sai:
        oBancoGrupo = Nothing
        oBancoAgrupamento = Nothing
        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
Exit Sub


Trata_erro:
        ' Errors are shown; choosing ignore resumes at the next statement, anything else jumps to
        ' Sai to release the objects.
        x = oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Sub: sMarcaBancos", 0)
        If x = vbIgnore Then
            Resume Next
        End If
Resume Sai
    End Sub

    Public Sub sMarcaOpcoes()

        Dim i As Short
        Dim j As Short
        Dim Ind As Short

        With o76InformacaoAlvo
            .CodInfAlvo = TxCodConsulta.Text
            .PropSentenca = 1
            ' Reads back the clauses written by sGravaConsulta for the query code in
            ' TxCodConsulta.
            .BuscaClausulaCons(0)
            Do While .Retorno = 0
                'Localiza dimensão do vetor para carga do lstDados
                For j = 1 To UBound(vFiltros)
                    If vFiltros(j).Dados = Val(.CodClausula) Then
                        Ind = j
                        Exit For
                    End If
                Next j
                Select Case Val(.CodClausula)
                    Case Is < 40
                        For i = 0 To lstDados(Ind).ListCount - 1
                            ' Selects the first item whose text starts with the stored segment,
                            ' e.g. stored "001-02" matches an item "001-02 - Name".
                            If .TextoSegmento = Strings.Left(lstDados(Ind).get_List(i), Len(.TextoSegmento)) Then
                                lstDados(Ind).set_Selected(i, True)
                                Exit For
                            End If
                        Next i
                    Case 40
                        'para cláusula empresa, percorre o vetor para saber se a posição deve ser selecionada para montar o lstDados.
                        For i = 0 To lstCampos(0).ListCount - 1
                            ' Each stored field code is selected in the available list and moved
                            ' over through the add button handler, as if the user had added it.
                            If Val(.TextoSegmento) = Val(lstCampos(0).get_ItemData(i)) Then
                                lstCampos(0).set_Selected(i, True)
                                Call cmdAdicionaOuRemove_Click(0)
                                Exit For
                            End If
                        Next i
                    Case 41
                        'Para cláusula do nome do arquivo, verifica se é txt, csv, dbf ou xls// estático
                        opFormato(.TextoSegmento).Value = True
                End Select
                .LeProximoClausulaCons()
            Loop
        End With

    End Sub

    Public Sub sMontaGrid()
        Dim i As Short

        With Grid
            Call .Clear()
            .Cols = 2
            ' The starting row count comes from the control height divided by 235; the header row
            ' is filled in just below.
            .Rows = .Height / 235
            Call .set_ColWidth(0, 1500)
            Call .set_ColWidth(1, 4500)
            .Row = 0
            .Col = 0
            .Text = "Codigo"
            .Col = 1
            .Text = "Descrição"
        End With
        With o76InformacaoAlvo
            .MontaSetCons()
            i = 0
            Do While .Retorno = 0
                i = i + 1
                Grid.Row = i
                Grid.Col = 0
                Grid.Text = .CodInfAlvo
                Grid.Col = 1
                Grid.Text = .Denominacao
                ' A row is added whenever the last row is reached, so the grid grows with the
                ' query list and keeps a spare empty row at the end.
                If i >= Grid.Rows - 1 Then
                    Grid.Rows = Grid.Rows + 1
                End If
                .LeProximoCons()
            Loop
        End With
    End Sub

    ''' <summary>
    ''' Rebuilds the available fields in the alternative order (fMontaEstruturaCampos with pOrdem 1)
    ''' or, unticked, in build order; fields already chosen stay only in lstCampos(1).
    ''' </summary>
    Private Sub chkOrdemAlternativa_Click() Handles chkOrdemAlternativa.Click
        Dim i, j As Short
        ' Skipped while loading, because the structure and lists are built elsewhere at that
        ' point.
        If bLoad Then Exit Sub
        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
        ' Rebuilding vEstruturaCampos also changes the order that fGeraHeader and sCarregaCampos
        ' follow.
        vEstruturaCampos = B_Funcoes.fMontaEstruturaCampos(Me, IIf(chkOrdemAlternativa.Value = VBLibrary.VBRUN.CheckBoxConstants.vbChecked, 1, 0))
        sCarregaCampos(lstCampos(0))
        For j = 0 To lstCampos(1).ListCount - 1
            ' Goes backwards so that removing an item does not shift the items still to be
            ' checked; this keeps chosen fields out of the available list.
            For i = lstCampos(0).ListCount - 1 To 0 Step -1
                If lstCampos(0).ItemData(i) = lstCampos(1).ItemData(j) Then lstCampos(0).RemoveItem(i)
            Next i
        Next j
    End Sub
End Class
