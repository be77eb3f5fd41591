' Exports the baixada data selected on this form to a semicolon-separated text file in one of five
' layouts, chosen by the optRel buttons 0 to 4. cmdExporta_Click checks the print privilege and
' the month box, then builds one FROM/WHERE string from the form's filters. It runs a COUNT(*)
' with that string to size the progress bar, appends an ORDER BY from the optQuebra and optOrdem
' choices, and runs the detail SELECT for the chosen layout. After a save dialog names the file,
' it writes a title, an optional period line, a column header, at most one line per person and a
' TOTAL line. The early returns before the hourglass is set leave directly; later exits, normal or
' from the error handler, go through Termina_Cmd_Exporta, which closes the file and recordset and
' ends the progress window.
Partial Class f77BaixadaRelatorio
    Inherits VBLibrary.VB6Form

    ''' <summary>
    ''' Runs the whole export in a fixed order: validate, build FROM/WHERE, count, add ORDER BY,
    ''' select, pick the file, then write header, rows and total. sRelFROM is shared by the count
    ''' and the detail query, so both see the same filtered rows.
    ''' </summary>
    Private Sub cmdExporta_Click() Handles cmdExporta.Click

        ' Holds the COUNT(*) result first and then, once that is closed, the detail rows; the
        ' cleanup block closes it only when it is not Nothing.
        Dim myRel As ADODB.Recordset
        ' Stays 0 until FreeFile6 assigns a number, so the cleanup block closes a file only when
        ' one was opened.
        Dim iFile As Short
        On Error GoTo Trata_Erro

        ' Person code of the last row handled. It starts at 0 and is compared with mteCodPessoa,
        ' so only the first of consecutive rows with the same code produces a line.
        Dim i As Integer
        Dim regTot As Integer
        Dim Incr As Single
        Dim j, erro As Short
        Dim sNomeArq As String = ""
        Dim sLinha As String = ""
        Dim sRelFROM As String = ""
        Dim sSQL As String = ""
        Dim sValue As String = ""
        ' Running sum of each written line's raw value column, printed in the TOTAL row; rows that
        ' build no line add nothing.
        Dim rTotGeral As Double
        Dim sValor As String = ""
        Dim sRescisao As String = ""

        ' Without the print privilege the button does nothing: no message is shown here and none
        ' of the code below runs.
        If Not CR_f76ChecaUsrPriv(sUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crPrivImprimir, 0) Then
            Exit Sub
        End If

        ' The progress window is set up before any query and cannot be interrupted; CR_Termina in
        ' the cleanup block closes it.
        With oProgresso
            .CR_iAtivaGlobal = False
            .CR_iPermiteInterromper = False
            .CR_iTituloJanela = "Exportação Dados Colaborador..."
            .CR_iTituloProcesso = "Processando..."
        End With

        ' An empty month box skips this check. Val reads the leading number, so "3x" gives 3 and
        ' passes for layouts 0 to 3, while layout 4 also requires IsNumeric6 and rejects it. "0"
        ' or "13" fail for every layout. This exit comes before the hourglass and the file, so
        ' nothing needs undoing.
        If TxMes.Text <> "" Then
            If (optRel(4).Value = True AndAlso Not VBLibrary.VB6Methods.IsNumeric6(TxMes.Text)) OrElse Val(TxMes.Text) < 1 Or Val(TxMes.Text) > 12 Then
                erro = oErr.CR_Msg(21, 64, "Crítica")
                TxMes.SetFocus()

                Exit Sub
            End If
        End If

        ' From here on, exits go through Termina_Cmd_Exporta, which restores the default pointer.
        VisualBasic6_Support.Screen6.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass

        'Monta a Cláusula FROM, que é a mesma para qualquer Relatório
        Call sMontaFROM(Me)
        ' sMontaFROM(Me) runs first and fgetFROM supplies the text that seeds sRelFROM; the filter
        ' text and then the ORDER BY are appended to this same string.
        sRelFROM = fgetFROM()

        ' A value of -1 means there is no folha tab, so the folha and rubrica checks are skipped.
        ' When the tab exists, an empty folha selection stops the export and brings that tab to
        ' the front.
        If iIdxFolha > -1 Then
            If fQtdVetorFolha() < 1 Then
                erro = oErr.CR_Msg(267, 16, "Crítica")
                TabStrip1.SelectedItem = TabStrip1.Tabs(iIdxFolha)

                GoTo Termina_Cmd_Exporta
            End If

            ' When the rubrica filter entry has its Grupo flag set, txtCodGrupo(1) must hold a
            ' non-zero code. Val of an empty box is 0, so a blank code also stops the export here.
            If iIdxRubri > -1 Then
                If vFiltros(iIdxRubri).Grupo And Val(txtCodGrupo(1).Text) = 0 Then
                    erro = oErr.CR_Msg(126, 16, "Crítica")
                    TabStrip1.SelectedItem = TabStrip1.Tabs(iIdxRubri)
                    txtCodGrupo(1).SetFocus()

                    GoTo Termina_Cmd_Exporta
                End If
            End If
        End If

        'Monta a Cláusula WHERE, que pode variar para cada tipo de Relatório
        For j = 1 To VBLibrary.VB6ArrayMethods.UBound6(vFiltros, 1)
            ' Filters are read from index 1 up to the upper bound, so an entry at index 0 adds
            ' nothing. Each call receives the whole vFiltros array plus one entry's Dados, and its
            ' text is appended in index order.
            sRelFROM = sRelFROM & fMontaFiltroVB(Me, vFiltros, vFiltros(j).Dados)
        Next

        'SELECT para contar o total de registros (usado na barra de Progresso)
        sSQL = "SELECT COUNT(*) As TotReg"
        sSQL = sSQL & sRelFROM
        ' The count uses the same FROM and WHERE as the detail query but runs before any ORDER BY
        ' is appended.
        myRel = HSIS.BDConexao.Execute(sSQL, , 0)

        ' The lookup by "totReg" finds the TotReg alias because ADO field names are matched
        ' without regard to case. A zero count ends with a message, and no file is created.
        If myRel.Fields("totReg").Value = 0 Then
            VBLibrary.VB6Methods.MsgBox6("Nenhum Registro encontrado com os filtros selecionados!", _
                                MsgBoxStyle.Critical, "Crítica")

            GoTo Termina_Cmd_Exporta
        Else
            ' Example: 400 rows give 0.25, so after 200 fetched rows the bar shows 50. Every
            ' fetched row advances the bar, including rows that build no line, so it reaches 100
            ' at the last row.
            Incr = 100 / myRel.Fields("totReg").Value
        End If

        'Ordem depende da opção escolhida no Quesito Classificação
        For j = 0 To optQuebra.Count - 1
            ' j stops at the first selected optQuebra index. If none is selected, it ends one past
            ' the last index, and when no Case below matches that value the query gets no ORDER
            ' BY.
            If optQuebra(j).Value = True Then
                Exit For
            End If
        Next

        ' Every ordering ends with mteCodPessoa after the name or external registration number,
        ' which keeps one person's rows together for the per-person check in the write loop.
        ' optOrdem(1) sorts by mteNroMatrExterno; any other choice sorts by mteNomeExtenso.
        Select Case j
            Case 0  'Referência
                If optOrdem(1).Value = True Then
                    sRelFROM = sRelFROM & " ORDER BY mteNroMatrExterno, mteCodPessoa"
                Else
                    sRelFROM = sRelFROM & " ORDER BY mteNomeExtenso, mteCodPessoa"
                End If

            Case 1  'Empresa/Ref.
                sRelFROM = sRelFROM & " ORDER BY mteCodEmpresa, "
                If optOrdem(1).Value = True Then
                    sRelFROM = sRelFROM & "mteNroMatrExterno, mteCodPessoa"
                Else
                    sRelFROM = sRelFROM & "mteNomeExtenso, mteCodPessoa"
                End If

            Case 2  'Empresa/Filial/Ref.
                sRelFROM = sRelFROM & " ORDER BY mteCodEmpresa, mteNroFilial, "
                If optOrdem(1).Value = True Then
                    sRelFROM = sRelFROM & "mteNroMatrExterno, mteCodPessoa"
                Else
                    sRelFROM = sRelFROM & "mteNomeExtenso, mteCodPessoa"
                End If

            Case 3  'Empresa/Filial/Lotação/Ref.
                sRelFROM = sRelFROM & " ORDER BY mteCodEmpresa, mteNroFilial, pfuCodLotacao, "
                If optOrdem(1).Value = True Then
                    sRelFROM = sRelFROM & "mteNroMatrExterno, mteCodPessoa"
                Else
                    sRelFROM = sRelFROM & "mteNomeExtenso, mteCodPessoa"
                End If

            Case 4  'Empresa/Filial/Grupo/Ref.
                sRelFROM = sRelFROM & " ORDER BY mteCodEmpresa, mteNroFilial, pfuCodGRPS, "
                If optOrdem(1).Value = True Then
                    sRelFROM = sRelFROM & "mteNroMatrExterno, mteCodPessoa"
                Else
                    sRelFROM = sRelFROM & "mteNomeExtenso, mteCodPessoa"
                End If

        End Select

        ' Select Case True takes the first optRel button whose Value is True. Fields are read by
        ' name in the write loop, so this column list must contain every name that layout reads
        ' there.
        Select Case True
            Case optRel(0).Value 'Cadastro
                'Seleciona campos para Relatório em Planilha 
                sSQL = "Select mteCodEmpresa, mteNroFilial, pfuCodLotacao, pfuCodGRPS, "
                sSQL = sSQL & "mteNroMatrExterno , filNomeFilial, mteCodPessoa, mteNomeExtenso, CES_CARGO.Denominacao, pesTipoPessoa, "
                sSQL = sSQL & "pesEndRua, pesEndNumero, pesEndComplem, pesEndBairro, pesEndCidade , pesEndEstado, pesEndCEP, "
                sSQL = sSQL & "pfiEstadoCivil, pfiDataNascim, pfuDtInicioContrato, pfiDINumero, pfiCPFNumeroDigito, "
                sSQL = sSQL & "DtInicBenef, TpBenef, Intervalo, DtInicDireito, Baixadas, BXD_BAIXADA.Valor AS ValorRef "
            Case optRel(1).Value 'Programado/Executado
                'Seleciona campos para Relatório em Planilha 
                sSQL = "Select mteCodEmpresa, mteNroFilial, pfuCodLotacao, pfuCodGRPS, "
                sSQL = sSQL & "mteNroMatrExterno , filNomeFilial, mteCodPessoa, mteNomeExtenso, pesTipoPessoa, pesEndCidade, "
                sSQL = sSQL & "Status, InicDireito, Compet, Baixadas, DtDireitoProx, TpBenef, DtInicBenef, "
                sSQL = sSQL & "BXD_BAIXADA.Valor as ValorRef, Intervalo, BXD_BAIXADA_DET.DtCadastro, BXD_BAIXADA_DET.DtViagem, "
                sSQL = sSQL & "BXD_BAIXADA_DET.DtRetorno, BXD_BAIXADA_DET.DtCompensacao, BXD_BAIXADA_DET.DtFolga, "
                sSQL = sSQL & "BXD_BAIXADA_DET.DiasUteis, BXD_BAIXADA_DET.Valor as ValorReal"
            Case optRel(2).Value 'Histórico Viagens
                'Seleciona campos para Relatório em Planilha 
                sSQL = "Select mteCodEmpresa, mteNroFilial, pfuCodLotacao, pfuCodGRPS, "
                sSQL = sSQL & "mteNroMatrExterno, filNomeFilial, mteCodPessoa, mteNomeExtenso, pesTipoPessoa, "
                sSQL = sSQL & "BXD_HIST_BAIXADA.DtViagem, BXD_HIST_BAIXADA.DtCadastro, TpBenef, BXD_HIST_BAIXADA.DtRetorno, DtInicDir, "
                sSQL = sSQL & "BXD_HIST_BAIXADA.DtCompensacao, BXD_HIST_BAIXADA.DtFolga, BXD_BAIXADA_DET.Status, Baixadas, "
                sSQL = sSQL & "BXD_HIST_BAIXADA.DiasUteis, BXD_HIST_BAIXADA.Valor as ValorRef"
            Case optRel(3).Value 'Viagens Realizadas/Agendadas
                'Seleciona campos para Relatório em Planilha 
                sSQL = "Select mteCodEmpresa, mteNroFilial, pfuCodLotacao, pfuCodGRPS, "
                sSQL = sSQL & "mteNroMatrExterno , mteCodPessoa, mteNomeExtenso, CES_CARGO.Denominacao, pfuCodMaoObra, "
                sSQL = sSQL & "pesEndCidade, pesEndEstado, DtViagem, DtRetorno, BXD_BAIXADA_DET.DiasUteis, "
                sSQL = sSQL & "DtFolga, DtCompensacao, BXD_BAIXADA_DET.Valor AS ValorReal, Status, DtDireitoProx"
            Case optRel(4).Value 'Integração Proserv
                'Seleciona campos para Relatório em Planilha 
                sSQL = "Select mteCodEmpresa, mteNroFilial, pfuCodLotacao, pfuCodGRPS, "
                sSQL = sSQL & "mteNroMatrExterno , filNomeFilial, mteCodPessoa, mteNomeExtenso, pfiSexo,"
                sSQL = sSQL & "pfiDataNascim, pfiDINumero, pfiCPFNumeroDigito, pfiDIEstado, pesEndEstado, pesEndCidade, "
                sSQL = sSQL & "Compet, BXD_BAIXADA.Valor as ValorReal, Intervalo "

        End Select

        'FROM e WHERE fixos
        sSQL = sSQL & sRelFROM

        ' The count recordset is closed before the variable is reused for the detail rows.
        myRel.Close()
        myRel = HSIS.BDConexao.Execute(sSQL, , 0)

        'Filtro Padrão para os Arquivos
        With oCmdDialog
            .DialogTitle = "Selecione Arquivo Destino"
            .InitDir = HSIS.DiretorioTemp

            .Filter = "(*.txt)|*.txt"
            ' CancelError stays False while the dialog is prepared and is set to True only just
            ' before it is shown.
            .CancelError = False

            ' The suggested name is a layout prefix plus today's date as yyyymmdd. The user can
            ' change it, and sNomeArq takes whatever name the dialog returns.
            Select Case True
                Case optRel(0).Value   'Cadatro
                    .FileName = "ContrBxdCAD_" & VBLibrary.VB6Methods.Format6(Today, "yyyymmdd", 0, 0)
                Case optRel(1).Value   '"Programado/Executado"
                    .FileName = "ContrBxd_PROG" & VBLibrary.VB6Methods.Format6(Today, "yyyymmdd", 0, 0)
                Case optRel(2).Value   '"Histórico Viagens"
                    .FileName = "ContrBxd_HIST" & VBLibrary.VB6Methods.Format6(Today, "yyyymmdd", 0, 0)
                Case optRel(3).Value   '"Viagens Realizadas/Agendadas"
                    .FileName = "ContrBxdGER_" & VBLibrary.VB6Methods.Format6(Today, "yyyymmdd", 0, 0)
                Case optRel(4).Value   '"Integração Proserv"
                    .FileName = "ContrBxdVIA_" & VBLibrary.VB6Methods.Format6(Today, "yyyymmdd", 0, 0)
            End Select
            ' With CancelError True, pressing Cancel raises error 32755, which the handler turns
            ' into a jump to cleanup, so the code below runs only with a chosen name. Action = 2
            ' shows the dialog as a Save dialog.
            .CancelError = True
            .Action = 2

            sNomeArq = .FileName
        End With

        ' OpenMode.Output creates the file or replaces the contents of an existing one with the
        ' new export.
        iFile = VBLibrary.VB6FileMethods.FreeFile6(0)
        VBLibrary.VB6FileMethods.FileOpen6(iFile, sNomeArq, OpenMode.Output, OpenAccess.Default, OpenShare.Default, -1)

        'Imprime Cabeçalho
        Select Case True
            ' Each layout writes a title line, then a PERIODO line only when both date masks hold
            ' a value. It leaves its column header in sValue for the single print after this
            ' block.
            Case optRel(0).Value
                sValue = "RELATÓRIO - CADASTROS"
                VBLibrary.VB6FileMethods.FilePrintLine6(iFile, sValue)
                If CRLib80.CRBiblioteca.GetTextBoxValue(mskDataIni) <> "" And _
                        CRLib80.CRBiblioteca.GetTextBoxValue(mskDataFim) <> "" Then
                    sValue = "PERIODO DE " & Me.mskDataIni.Text & " ATE " & Me.mskDataFim.Text
                    VBLibrary.VB6FileMethods.FilePrintLine6(iFile, sValue)
                End If
                sValue = "REFERENCIA;NOME;FILIAL;TIPO PESSOA;RUA;NUMERO;COMPLEMENTO;BAIRRO;CIDADE;UF;CEP;"
                sValue = sValue & "ESTADO CIVIL;DATA NASCIMENTO;RG;CPF;DATA ADMISSAO;CARGO;"
                sValue = sValue & "DATA INICIO BENEFICIO;TIPO BENEFICIO;PERIODICIDADE;"
                sValue = sValue & "DATA INICIO DIREITO;BAIXADAS EXECUTADAS;VALOR DE REFERENCIA"
            Case optRel(1).Value
                sValue = "RELATÓRIO - PROGRAMACAO"
                VBLibrary.VB6FileMethods.FilePrintLine6(iFile, sValue)
                If CRLib80.CRBiblioteca.GetTextBoxValue(mskDataIni) <> "" And _
                        CRLib80.CRBiblioteca.GetTextBoxValue(mskDataFim) <> "" Then
                    sValue = "PERIODO DE " & Me.mskDataIni.Text & " ATE " & Me.mskDataFim.Text
                    VBLibrary.VB6FileMethods.FilePrintLine6(iFile, sValue)
                End If
                sValue = "REFERENCIA;NOME;FILIAL;TIPO PESSOA;STATUS;INICIO DIREITO;COMPETENCIA;"
                sValue = sValue & "BAIXADAS;PROXIMA BAIXADA;DESTINO;TIPO DE BENEFICIO;INICIO BENEFICIO;VALOR DE REFERENCIA;"
                sValue = sValue & "PERIODICIDADE;DATA CADASTRO;DATA VIAGEM;DATA RETORNO;DATA COMPENSACAO;DATA FOLGA;DIAS UTEIS;VALOR"
            Case optRel(2).Value
                sValue = "RELATÓRIO - HISTORICO"
                VBLibrary.VB6FileMethods.FilePrintLine6(iFile, sValue)
                If CRLib80.CRBiblioteca.GetTextBoxValue(mskDataIni) <> "" And _
                        CRLib80.CRBiblioteca.GetTextBoxValue(mskDataFim) <> "" Then
                    sValue = "PERIODO DE " & Me.mskDataIni.Text & " ATE " & Me.mskDataFim.Text
                    VBLibrary.VB6FileMethods.FilePrintLine6(iFile, sValue)
                End If
                sValue = "REFERENCIA;NOME;FILIAL;TIPO PESSOA;INICIO DIREITO;DATA CADASTRO;DATA VIAGEM;"
                sValue = sValue & "DATA RETORNO;DATA COMPENSACAO;DATA FOLGA;BAIXADAS;DIASUTEIS;"
                sValue = sValue & "VALOR DE REFERENCIA;TIPO DE BENEFICIO;STATUS;"
            Case optRel(3).Value
                sValue = "RELATÓRIO - VIAGENS REALIZADAS/AGENDADAS"
                VBLibrary.VB6FileMethods.FilePrintLine6(iFile, sValue)
                If CRLib80.CRBiblioteca.GetTextBoxValue(mskDataIni) <> "" And _
                        CRLib80.CRBiblioteca.GetTextBoxValue(mskDataFim) <> "" Then
                    sValue = "PERIODO DE " & Me.mskDataIni.Text & " ATE " & Me.mskDataFim.Text
                    VBLibrary.VB6FileMethods.FilePrintLine6(iFile, sValue)
                End If
                sValue = "REFERENCIA;NOME;FUNCAO;TIPO MO;CIDADE;UF;DATA VIAGEM;DATA RETORNO;DIAS UTEIS;"
                sValue = sValue & "DATA FOLGA; DATA COMPENSACAO;VALOR;STATUS;PREVISAO PROX. VIAGEM"
            Case optRel(4).Value
                If TxMes.Text <> "" Then
                    ' The month box was already checked to be 1 to 12 when not empty, so
                    ' CInt(Val(...)) is a valid MonthName argument. For example, "3" gives the
                    ' third month's name in proper case.
                    sValue = "RELATÓRIO - VIAGENS " & VBLibrary.VB6Methods.StrConv6(MonthName(CInt(Val(TxMes.Text)), False), VBLibrary.VBA.VbStrConv.ProperCase, 0)
                Else
                    sValue = "RELATÓRIO - VIAGENS"
                End If
                VBLibrary.VB6FileMethods.FilePrintLine6(iFile, sValue)
                If CRLib80.CRBiblioteca.GetTextBoxValue(mskDataIni) <> "" And _
                        CRLib80.CRBiblioteca.GetTextBoxValue(mskDataFim) <> "" Then
                    sValue = "PERIODO DE " & Me.mskDataIni.Text & " ATE " & Me.mskDataFim.Text
                    VBLibrary.VB6FileMethods.FilePrintLine6(iFile, sValue)
                End If
                sValue = "COD EMPRESA;DATA ENTREGA;MES REFERENCIA;CPF;DEPARTAMENTO;NOME DO USUARIO;MATRICULA;DATA DE NASCIMENTO;"
                sValue = sValue & "SEXO;NOME IMPRESSO NO CARTAO;RG;UF RG;PERIODICIDADE;PRODUTO VIAGEM;QTD;VALOR DE CARGA;CIDADE;UF;"
                sValue = sValue & "DATA DEMISSAO"
        End Select

        ' If no optRel button is selected, sValue is still empty and no header line is written.
        If sValue <> "" Then VBLibrary.VB6FileMethods.FilePrintLine6(iFile, sValue)

        rTotGeral = 0
        regTot = 0
        ' With i reset to 0, the first row's person code is compared with 0.
        i = 0
        sLinha = ""
        While Not myRel.EOF
            ' Only the first of consecutive rows with the same mteCodPessoa becomes a line; the
            ' rest only advance the progress bar. Because the ORDER BY ends in mteCodPessoa, those
            ' are the person's other rows.
            If myRel.Fields("mteCodPessoa").Value <> i Then
                Select Case True
                    Case optRel(0).Value
                        'Relatório de Coluna Fixa

                        sLinha = myRel.Fields("mteNroMatrExterno").Value & ";"
                        sLinha = sLinha & myRel.Fields("mteNomeExtenso").Value & ";"
                        sLinha = sLinha & myRel.Fields("filNomeFilial").Value & ";"
                        sLinha = sLinha & myRel.Fields("pesTipoPessoa").Value & ";"
                        sLinha = sLinha & myRel.Fields("pesEndRua").Value & ";"
                        sLinha = sLinha & myRel.Fields("pesEndNumero").Value & ";"
                        sLinha = sLinha & myRel.Fields("pesEndComplem").Value & ";"
                        sLinha = sLinha & myRel.Fields("pesEndBairro").Value & ";"
                        sLinha = sLinha & myRel.Fields("pesEndCidade").Value & ";"
                        sLinha = sLinha & myRel.Fields("pesEndEstado").Value & ";"
                        sLinha = sLinha & myRel.Fields("pesEndCEP").Value & ";"

                        ' Civil status and benefit type codes are shown through CR_fGetDescrCarac
                        ' with the "ESTCIVIL" and "BXDBENEF" tables, and dates are written as
                        ' dd/mm/yyyy.
                        sLinha = sLinha & oModObj.CR_fGetDescrCarac("ESTCIVIL", CStr(myRel.Fields("pfiEstadoCivil").Value)) & ";"
                        sLinha = sLinha & VBLibrary.VB6Methods.Format6(myRel.Fields("pfiDataNascim").Value, "dd/mm/yyyy", 0, 0) & ";"
                        ' RG and CPF are written as ="..." so that a spreadsheet opening the file
                        ' treats them as text and keeps leading zeros.
                        sLinha = sLinha & "=""" & myRel.Fields("pfiDINumero").Value & """;"
                        sLinha = sLinha & "=""" & myRel.Fields("pfiCPFNumeroDigito").Value & """;"
                        sLinha = sLinha & VBLibrary.VB6Methods.Format6(myRel.Fields("pfuDtInicioContrato").Value, "dd/mm/yyyy", 0, 0) & ";"
                        sLinha = sLinha & myRel.Fields("Denominacao").Value & ";"
                        sLinha = sLinha & VBLibrary.VB6Methods.Format6(myRel.Fields("DtInicBenef").Value, "dd/mm/yyyy", 0, 0) & ";"
                        ' The benefit type is written as the code, a dash and its description; for
                        ' example, code 2 becomes "2 - " followed by the description.
                        sLinha = sLinha & myRel.Fields("TpBenef").Value & " - "
                        sLinha = sLinha & oModObj.CR_fGetDescrCarac("BXDBENEF", CStr(myRel.Fields("TpBenef").Value)) & ";"
                        sLinha = sLinha & myRel.Fields("Intervalo").Value & ";"
                        sLinha = sLinha & VBLibrary.VB6Methods.Format6(myRel.Fields("DtInicDireito").Value, "dd/mm/yyyy", 0, 0) & ";"
                        sLinha = sLinha & myRel.Fields("Baixadas").Value & ";"
                        ' The ##0.00 pattern gives two decimals and no thousands separator, so
                        ' 1234.5 becomes 1234.50 (the decimal separator follows the locale). The
                        ' ="..." wrapper keeps it as text.
                        sLinha = sLinha & "=""" & VBLibrary.VB6Methods.Format6(oLib.CR_fFormataValor(myRel.Fields("ValorRef").Value), "##0.00", 0, 0) & """"

                        ' The total adds the raw field value, not the formatted text, so rounding
                        ' in the line does not change the TOTAL row.
                        rTotGeral = rTotGeral + myRel.Fields("ValorRef").Value

                    Case optRel(1).Value
                        'Relatório de Detalhe

                        sLinha = myRel.Fields("mteNroMatrExterno").Value & ";"
                        sLinha = sLinha & myRel.Fields("mteNomeExtenso").Value & ";"
                        sLinha = sLinha & myRel.Fields("filNomeFilial").Value & ";"
                        sLinha = sLinha & myRel.Fields("pesTipoPessoa").Value & ";"
                        ' Status 0 is written as the first text below, and any other value as
                        ' "Executado".
                        sLinha = sLinha & If(myRel.Fields("Status").Value = 0, "Progamado", "Executado") & ";"
                        sLinha = sLinha & VBLibrary.VB6Methods.Format6(myRel.Fields("InicDireito").Value, "dd/mm/yyyy", 0, 0) & ";"
                        sLinha = sLinha & myRel.Fields("Compet").Value & ";"
                        sLinha = sLinha & myRel.Fields("Baixadas").Value & ";"
                        sLinha = sLinha & VBLibrary.VB6Methods.Format6(myRel.Fields("DtDireitoProx").Value, "dd/mm/yyyy", 0, 0) & ";"
                        sLinha = sLinha & myRel.Fields("pesEndCidade").Value & ";"

                        sLinha = sLinha & myRel.Fields("TpBenef").Value & " - "
                        sLinha = sLinha & oModObj.CR_fGetDescrCarac("BXDBENEF", CStr(myRel.Fields("TpBenef").Value)) & ";"
                        sLinha = sLinha & VBLibrary.VB6Methods.Format6(myRel.Fields("DtInicBenef").Value, "dd/mm/yyyy", 0, 0) & ";"
                        ' Layout 1 writes both the reference value and the real value, but only
                        ' ValorReal is added to the total.
                        sLinha = sLinha & "=""" & VBLibrary.VB6Methods.Format6(oLib.CR_fFormataValor(myRel.Fields("ValorRef").Value), "##0.00", 0, 0) & """" & ";"
                        sLinha = sLinha & myRel.Fields("Intervalo").Value & ";"
                        sLinha = sLinha & VBLibrary.VB6Methods.Format6(myRel.Fields("DtCadastro").Value, "dd/mm/yyyy", 0, 0) & ";"
                        sLinha = sLinha & VBLibrary.VB6Methods.Format6(myRel.Fields("DtViagem").Value, "dd/mm/yyyy", 0, 0) & ";"
                        sLinha = sLinha & VBLibrary.VB6Methods.Format6(myRel.Fields("DtRetorno").Value, "dd/mm/yyyy", 0, 0) & ";"
                        sLinha = sLinha & VBLibrary.VB6Methods.Format6(myRel.Fields("DtCompensacao").Value, "dd/mm/yyyy", 0, 0) & ";"
                        sLinha = sLinha & VBLibrary.VB6Methods.Format6(myRel.Fields("DtFolga").Value, "dd/mm/yyyy", 0, 0) & ";"
                        sLinha = sLinha & myRel.Fields("DiasUteis").Value & ";"
                        sLinha = sLinha & "=""" & VBLibrary.VB6Methods.Format6(oLib.CR_fFormataValor(myRel.Fields("ValorReal").Value), "##0.00", 0, 0) & """"

                        rTotGeral = rTotGeral + myRel.Fields("ValorReal").Value

                    Case optRel(2).Value
                        'Relatório de Detalhe
                        sLinha = myRel.Fields("mteNroMatrExterno").Value & ";"
                        sLinha = sLinha & myRel.Fields("mteNomeExtenso").Value & ";"
                        sLinha = sLinha & myRel.Fields("filNomeFilial").Value & ";"
                        sLinha = sLinha & myRel.Fields("pesTipoPessoa").Value & ";"
                        sLinha = sLinha & VBLibrary.VB6Methods.Format6(myRel.Fields("DtInicDir").Value, "dd/mm/yyyy", 0, 0) & ";"
                        sLinha = sLinha & VBLibrary.VB6Methods.Format6(myRel.Fields("DtCadastro").Value, "dd/mm/yyyy", 0, 0) & ";"
                        sLinha = sLinha & VBLibrary.VB6Methods.Format6(myRel.Fields("DtViagem").Value, "dd/mm/yyyy", 0, 0) & ";"
                        sLinha = sLinha & VBLibrary.VB6Methods.Format6(myRel.Fields("DtRetorno").Value, "dd/mm/yyyy", 0, 0) & ";"
                        sLinha = sLinha & VBLibrary.VB6Methods.Format6(myRel.Fields("DtCompensacao").Value, "dd/mm/yyyy", 0, 0) & ";"
                        sLinha = sLinha & VBLibrary.VB6Methods.Format6(myRel.Fields("DtFolga").Value, "dd/mm/yyyy", 0, 0) & ";"
                        sLinha = sLinha & myRel.Fields("Baixadas").Value & ";"
                        sLinha = sLinha & myRel.Fields("DiasUteis").Value & ";"
                        ' Layout 2 sums ValorRef, which the SELECT takes from
                        ' BXD_HIST_BAIXADA.Valor.
                        sLinha = sLinha & "=""" & VBLibrary.VB6Methods.Format6(oLib.CR_fFormataValor(myRel.Fields("ValorRef").Value), "##0.00", 0, 0) & """" & ";"
                        sLinha = sLinha & myRel.Fields("TpBenef").Value & " - "
                        sLinha = sLinha & oModObj.CR_fGetDescrCarac("BXDBENEF", CStr(myRel.Fields("TpBenef").Value)) & ";"
                        sLinha = sLinha & If(myRel.Fields("Status").Value = 0, "Progamado", "Executado")

                        rTotGeral = rTotGeral + myRel.Fields("ValorRef").Value

                    Case optRel(3).Value
                        'Relatório de Detalhe
                        sLinha = myRel.Fields("mteNroMatrExterno").Value & ";"
                        sLinha = sLinha & myRel.Fields("mteNomeExtenso").Value & ";"
                        ' Denominacao, from CES_CARGO in the SELECT, fills the FUNCAO column, and
                        ' pfuCodMaoObra fills TIPO MO.
                        sLinha = sLinha & myRel.Fields("Denominacao").Value & ";"
                        sLinha = sLinha & myRel.Fields("pfuCodMaoObra").Value & ";"
                        sLinha = sLinha & myRel.Fields("pesEndCidade").Value & ";"
                        sLinha = sLinha & myRel.Fields("pesEndEstado").Value & ";"
                        sLinha = sLinha & VBLibrary.VB6Methods.Format6(myRel.Fields("DtViagem").Value, "dd/mm/yyyy", 0, 0) & ";"
                        sLinha = sLinha & VBLibrary.VB6Methods.Format6(myRel.Fields("DtRetorno").Value, "dd/mm/yyyy", 0, 0) & ";"
                        sLinha = sLinha & myRel.Fields("DiasUteis").Value & ";"
                        sLinha = sLinha & VBLibrary.VB6Methods.Format6(myRel.Fields("DtFolga").Value, "dd/mm/yyyy", 0, 0) & ";"
                        sLinha = sLinha & VBLibrary.VB6Methods.Format6(myRel.Fields("DtCompensacao").Value, "dd/mm/yyyy", 0, 0) & ";"
                        ' Layout 3 sums ValorReal, which the SELECT takes from
                        ' BXD_BAIXADA_DET.Valor.
                        sLinha = sLinha & "=""" & VBLibrary.VB6Methods.Format6(oLib.CR_fFormataValor(myRel.Fields("ValorReal").Value), "##0.00", 0, 0) & """" & ";"
                        sLinha = sLinha & If(myRel.Fields("Status").Value = 0, "Progamado", "Executado") & ";"
                        sLinha = sLinha & VBLibrary.VB6Methods.Format6(myRel.Fields("DtDireitoProx").Value, "dd/mm/yyyy", 0, 0)

                        rTotGeral = rTotGeral + myRel.Fields("ValorReal").Value

                    Case optRel(4).Value
                        'Relatório de Detalhe
                        sValor = ""
                        If Trim(TxMes.Text) <> "" Then
                            ' The earlier month check already rejects text such as "3x" for this
                            ' report, before the file is opened. This check runs on the first
                            ' row, after the file is already open and the header written.
                            If Not VBLibrary.VB6Methods.IsNumeric6(TxMes.Text) Then
                                VBLibrary.VB6Methods.MsgBox6("Mês inválido!", MsgBoxStyle.Critical, "Crítica")
                                TxMes.SetFocus()

                                GoTo Termina_Cmd_Exporta
                            End If

                            ' Same 1 to 12 bounds as the check before the file was opened. A
                            ' failure here leaves the already-written header in the file, which
                            ' the cleanup block closes.
                            If Val(TxMes.Text) < 1 Or Val(TxMes.Text) > 12 Then
                                VBLibrary.VB6Methods.MsgBox6("Mês inválido!", MsgBoxStyle.Critical, "Crítica")
                                TxMes.SetFocus()

                                GoTo Termina_Cmd_Exporta
                            End If
                        End If

                        ' With a month typed, a person gets a line only if their first row has a
                        ' Compet ending in that month. The text is compared with a number as
                        ' numbers, so "3" and "03" both match a Compet ending in "03". A
                        ' non-matching first row leaves sLinha empty, and the person check then
                        ' skips that person's later rows.
                        If Trim(TxMes.Text) <> "" Then
                            If TxMes.Text = Val(Strings.Right(myRel.Fields("Compet").Value, 2)) Then
                                erro = oFAD.CR_fGetParamGEF(1, HSIS.CodEmpresa, (0), (6001), sValor)
                                ' Left-pads with zeros to ten characters: "123" becomes
                                ' "0000000123", and longer text keeps only its last ten
                                ' characters. This value fills the COD EMPRESA column.
                                sLinha = "=""" & Strings.Right(VBLibrary.VB6Methods.String6(10, "0") & sValor, 10) & """;"
                                ' DATA ENTREGA comes from mskDtEntrega when it holds a value;
                                ' otherwise the column is empty.
                                sLinha = sLinha & If(CRLib80.CRBiblioteca.GetTextBoxValue(mskDtEntrega) <> "", Me.mskDtEntrega.Text, "") & ";"
                                ' For MES REFERENCIA, the last two characters of Compet give the
                                ' month number, so "03" gives the third month. Accents are removed
                                ' and the name is put in proper case.
                                sLinha = sLinha & VBLibrary.VB6Methods.StrConv6(oLib.CR_fEliminaAcentos(MonthName(Strings.Right(myRel.Fields("Compet").Value, 2), False), True), VBLibrary.VBA.VbStrConv.ProperCase, 0) & ";"
                                sLinha = sLinha & "=""" & myRel.Fields("pfiCPFNumeroDigito").Value & """;"
                                ' The second parameter, padded the same way, fills DEPARTAMENTO
                                ' after the CPF.
                                erro = oFAD.CR_fGetParamGEF(1, HSIS.CodEmpresa, (0), (6002), sValor)
                                sLinha = sLinha & "=""" & Strings.Right(VBLibrary.VB6Methods.String6(10, "0") & sValor, 10) & """;"
                                sLinha = sLinha & myRel.Fields("mteNomeExtenso").Value & ";"
                                sLinha = sLinha & myRel.Fields("mteNroMatrExterno").Value & ";"
                                sLinha = sLinha & VBLibrary.VB6Methods.Format6(myRel.Fields("pfiDataNascim").Value, "dd/mm/yyyy", 0, 0) & ";"
                                ' pfiSexo 1 gives M; any other value, including 0, gives F.
                                sLinha = sLinha & If(myRel.Fields("pfiSexo").Value = 1, "M", "F") & ";"
                                ' NOME IMPRESSO NO CARTAO is left empty.
                                sLinha = sLinha & ";"
                                sLinha = sLinha & "=""" & myRel.Fields("pfiDINumero").Value & """;"
                                sLinha = sLinha & myRel.Fields("pfiDIEstado").Value & ";"
                                ' Intervalo fills PERIODICIDADE. The third parameter, unpadded,
                                ' fills PRODUTO VIAGEM, and QTD is always 1.
                                sLinha = sLinha & myRel.Fields("Intervalo").Value & ";"
                                erro = oFAD.CR_fGetParamGEF(1, HSIS.CodEmpresa, (0), (6003), sValor)
                                sLinha = sLinha & "=""" & sValor & """;"
                                sLinha = sLinha & "1;"
                                sLinha = sLinha & "=""" & VBLibrary.VB6Methods.Format6(oLib.CR_fFormataValor(myRel.Fields("ValorReal").Value), "##0.00", 0, 0) & """;"
                                sLinha = sLinha & myRel.Fields("pesEndCidade").Value & ";"
                                sLinha = sLinha & myRel.Fields("pesEndEstado").Value & ";"
                                ' DATA DEMISSAO is the text left in sRescisao by
                                ' CR_f77GetDtRescisao for this person; the returned code goes to
                                ' erro and is not checked.
                                erro = oModObj.CR_f77GetDtRescisao(myRel.Fields("mteCodPessoa").Value, sRescisao)
                                sLinha = sLinha & sRescisao

                                rTotGeral = rTotGeral + myRel.Fields("ValorReal").Value
                            End If
                        Else
                            ' With no month typed, every person's first row is written with the
                            ' same columns as the filtered branch above, so a change to this
                            ' layout must be made in both branches.
                            erro = oFAD.CR_fGetParamGEF(1, HSIS.CodEmpresa, (0), (6001), sValor)
                            sLinha = "=""" & Strings.Right(VBLibrary.VB6Methods.String6(10, "0") & sValor, 10) & """;"
                            sLinha = sLinha & If(CRLib80.CRBiblioteca.GetTextBoxValue(mskDtEntrega) <> "", Me.mskDtEntrega.Text, "") & ";"
                            sLinha = sLinha & VBLibrary.VB6Methods.StrConv6(oLib.CR_fEliminaAcentos(MonthName(Strings.Right(myRel.Fields("Compet").Value, 2), False), True), VBLibrary.VBA.VbStrConv.ProperCase, 0) & ";"
                            sLinha = sLinha & "=""" & myRel.Fields("pfiCPFNumeroDigito").Value & """;"
                            erro = oFAD.CR_fGetParamGEF(1, HSIS.CodEmpresa, (0), (6002), sValor)
                            sLinha = sLinha & "=""" & Strings.Right(VBLibrary.VB6Methods.String6(10, "0") & sValor, 10) & """;"
                            sLinha = sLinha & myRel.Fields("mteNomeExtenso").Value & ";"
                            sLinha = sLinha & myRel.Fields("mteNroMatrExterno").Value & ";"
                            sLinha = sLinha & VBLibrary.VB6Methods.Format6(myRel.Fields("pfiDataNascim").Value, "dd/mm/yyyy", 0, 0) & ";"
                            sLinha = sLinha & If(myRel.Fields("pfiSexo").Value = 1, "M", "F") & ";"
                            sLinha = sLinha & ";"
                            sLinha = sLinha & "=""" & myRel.Fields("pfiDINumero").Value & """;"
                            sLinha = sLinha & myRel.Fields("pfiDIEstado").Value & ";"
                            sLinha = sLinha & myRel.Fields("Intervalo").Value & ";"
                            erro = oFAD.CR_fGetParamGEF(1, HSIS.CodEmpresa, (0), (6003), sValor)
                            sLinha = sLinha & "=""" & sValor & """;"
                            sLinha = sLinha & "1;"
                            sLinha = sLinha & "=""" & VBLibrary.VB6Methods.Format6(oLib.CR_fFormataValor(myRel.Fields("ValorReal").Value), "##0.00", 0, 0) & """;"
                            sLinha = sLinha & myRel.Fields("pesEndCidade").Value & ";"
                            sLinha = sLinha & myRel.Fields("pesEndEstado").Value & ";"
                            erro = oModObj.CR_f77GetDtRescisao(myRel.Fields("mteCodPessoa").Value, sRescisao)
                            sLinha = sLinha & sRescisao

                            rTotGeral = rTotGeral + myRel.Fields("ValorReal").Value
                        End If
                End Select

                ' sLinha is cleared after printing, so a person whose row built no line writes
                ' nothing. i is updated either way.
                If sLinha <> "" Then
                    VBLibrary.VB6FileMethods.FilePrintLine6(iFile, sLinha)
                    sLinha = ""
                End If
                i = myRel.Fields("mteCodPessoa").Value
            End If
            regTot = regTot + 1
            ' CShort rounds regTot * Incr. For example, 3 rows give Incr 33.33, and the bar goes
            ' 33, 67, 100.
            Call oProgresso.CR_SetProgresso("", CShort(regTot * Incr))

            myRel.MoveNext()
        End While

        'Relatório de Coluna Fixa - Totais
        Select Case True
            Case optRel(0).Value
                ' The number of leading empty fields differs per layout so that TOTAL and the sum
                ' sit at the end of the row, under its last columns. The sum uses the same ##0.00
                ' pattern as the row values.
                sLinha = ";;;;;;;;;;;;;;;;;;;;;TOTAL;=""" & VBLibrary.VB6Methods.Format6(rTotGeral, "##0.00", 0, 0) & """"
            Case optRel(1).Value
                sLinha = ";;;;;;;;;;;;;;;;;;;TOTAL;=""" & VBLibrary.VB6Methods.Format6(rTotGeral, "##0.00", 0, 0) & """"
            Case optRel(2).Value
                sLinha = ";;;;;;;;;;;TOTAL;=""" & VBLibrary.VB6Methods.Format6(rTotGeral, "##0.00", 0, 0) & """"
            Case optRel(3).Value
                sLinha = ";;;;;;;;;;TOTAL;=""" & VBLibrary.VB6Methods.Format6(rTotGeral, "##0.00", 0, 0) & """"
            Case optRel(4).Value
                sLinha = ";;;;;;;;;;;;;;TOTAL;=""" & VBLibrary.VB6Methods.Format6(rTotGeral, "##0.00", 0, 0) & """"
        End Select
        ' The TOTAL row is written even when the month filter produced no lines; it then shows
        ' 0.00.
        VBLibrary.VB6FileMethods.FilePrintLine6(iFile, sLinha)

        ' The success message and audit entry are reached only when the loop finishes; every GoTo
        ' to the label below skips them.
        VBLibrary.VB6Methods.MsgBox6("Processo Concluído!", MsgBoxStyle.Information, "Exportação Relatório")
        oAudit.CR_Registra("Exportação Relatórios Baixada")

Termina_Cmd_Exporta:

        ' This cleanup is shared by normal completion, validation exits after the hourglass and
        ' the error handler. The file is closed only if a number was obtained.
        If iFile <> 0 Then VBLibrary.VB6FileMethods.FileClose6(iFile)
        If Not (myRel Is Nothing) Then myRel.Close()
        myRel = Nothing
        ' CR_Termina closes the progress window set up at the start, and the pointer then returns
        ' to the default.
        oProgresso.CR_Termina()

        VisualBasic6_Support.Screen6.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Me.Refresh()

        Exit Sub

Trata_Erro:
        ' Trata_Erro receives every runtime error raised after On Error GoTo. A cancelled Save
        ' dialog raises 32755 because CancelError is True, and it just cleans up without a
        ' message.
        If Err.Number = 32755 Then    'CANCELADO
            Resume Termina_Cmd_Exporta
        End If

        If Err.Number = 70 Then    'ERRO ARQ JÁ ABERTO
            VBLibrary.VB6Methods.MsgBox6("O arquivo está aberto!", MsgBoxStyle.Critical, "Crítica")
            Resume Termina_Cmd_Exporta
        End If

        ' Other errors go to CR_TrataErros. A return of 5 resumes at the statement after the one
        ' that failed; any other value cleans up and ends.
        erro = oErr.CR_TrataErros(Err.Number, ErrorToString(), CShort(0), "Sub: cmdGera_Click")
        If erro = 5 Then
            Resume Next
        Else
            Resume Termina_Cmd_Exporta
        End If

        Resume

    End Sub
End Class
