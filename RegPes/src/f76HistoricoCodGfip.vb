Imports VBLibrary

''' <summary>
''' Reg. Legais > Históricos > Códigos GFIP/eSocial: the GFIP and eSocial codes of the worker chosen in
''' the selector, each from a date (HIST_COD_GFIP through o76HistoricoCodGfip, the class fMovimento
''' writes the history with), listed, added, edited and deleted as f76HistoricoAfastamentosNv does.
''' MDIRegPes hands the help topic (HelpID) and the user's privileges (Privilegios) before Show.
''' </summary>
Partial Friend Class f76HistoricoCodGfip
    Inherits VB6Form

    ''' <summary>
    ''' One data object serves listing, lookup, delete and save. Each use sets CodPessoa, and
    ''' DataCodigo where a single record is meant, before the call.
    ''' </summary>
    Private oHstGfip As New o76HistoricoCodGfip
    Private Report1 As New CRRelMgr80.CRGerenciadorRelatorios
    ''' <summary>1 while a new code is being added, 0 while the one of date P_hdcData is edited.</summary>
    Private liModoEdicao As Short
    ''' <summary>
    ''' -1 means no worker is chosen. The person is kept here rather than in A_ADM; the branch,
    ''' registration and group still go to A_ADM.
    ''' </summary>
    Private lCodPessoa As Integer = -1

    ''' <summary>
    ''' Maps straight onto the form's HelpContextID.
    ''' </summary>
    Public Property HelpID() As Integer
        Get
            Return HelpContextID
        End Get
        Set(ByVal value As Integer)
            HelpContextID = value
        End Set
    End Property

    ''' <summary>
    ''' Checked for the edit and delete rights and passed to printing. While it is empty, the
    ''' outcome depends on CR_f76ChecaUsrPriv.
    ''' </summary>
    Public Property Privilegios() As String = ""

    Private Sub Form_Load() Handles MyBase.Load
        sAbreTela(Me, CRTBAR1, Report1)
        CRTBAR1.CR_SetBarra("2222202")
        ' The connection and database type must be set before MontaSet, BuscaChave, Exclui or
        ' Salva run.
        oHstGfip.BD = CR77LibLogin.HSIS.BDConexao
        oHstGfip.TipoBanco = CR77LibLogin.HSIS.BDClasse
        sPreparaGrid(grCot, {"Data", "Categoria", "Classe Contrib.", "Ocorrência", "Categ. eSocial", "Grau Exp."}, {1200, 900, 1200, 1000, 1200, 900})
        If fIniciaMATRIC(CRMATR1) = False Then VB6Methods.Unload6(Me)
    End Sub

    Private Sub CRMATR1_Erro(ByVal CodErro As Integer, ByVal Descricao As String, ByVal Onde As String, ByVal Tipo As Short) Handles CRMATR1.Erro
        Call CR77Lib.oErr.CR_ExibeErros(CodErro, Descricao, vbCritical, Onde, Tipo)
    End Sub

    Private Sub CRMATR1_Resposta(ByVal Status As Boolean) Handles CRMATR1.Resposta
        If Status Then
            lCodPessoa = CRMATR1.CR_oCodPessoa
            A_ADM.P_hdcNroFilial = CRMATR1.CR_oNroFilial
            A_ADM.P_hdcNroMatricula = CRMATR1.CR_oMatricula
            A_ADM.P_hdcCodAgrupMatr = CRMATR1.CR_oCodAgrupMatr
            sMostraGrid()
        Else
            lCodPessoa = -1
            sReiniciaMATRIC(CRMATR1, grCot, CRTBAR1, "2222202")
        End If
    End Sub

    ''' <summary>
    ''' The grid is reset to a header plus one blank row. Each record read sets Rows to iLin + 2, so
    ''' one empty row always trails. Example: 3 records leave 5 rows; none leaves 2.
    ''' </summary>
    Private Sub sMostraGrid()
        Dim iLin As Integer = 1
        grCot.Rows = 1
        grCot.Rows = 2
        With oHstGfip
            .CodPessoa = lCodPessoa
            .TotalSet = True
            .MontaSet()
            ' The loop ends at the first Retorno other than RetOK, with LeProximo moving to the
            ' next record.
            Do While .Retorno = RetOK
                grCot.Rows = iLin + 2
                grCot.TextMatrix(iLin, 0) = fTextoCampo(.DataCodigo)
                grCot.TextMatrix(iLin, 1) = .CategTrab
                grCot.TextMatrix(iLin, 2) = .ClasseContrib
                grCot.TextMatrix(iLin, 3) = .Ocorrencia
                grCot.TextMatrix(iLin, 4) = .ESCodCateg
                grCot.TextMatrix(iLin, 5) = .ESGrauExp
                iLin = iLin + 1
                .LeProximo()
            Loop
        End With
        CRTBAR1.CR_SetBarra("1222201")
    End Sub

    Private Sub grCot_Click() Handles grCot.Click
        If fLinhaVazia(grCot, CRTBAR1) Then Exit Sub
        ' The date alone is the key within the worker, so there is at most one code record per
        ' date.
        A_ADM.P_hdcData = grCot.TextMatrix(grCot.Row, 0)
        CRTBAR1.CR_SetBarra("1112101")
    End Sub

    Private Sub grCot_DblClick() Handles grCot.DblClick
        grCot_Click()
        sEditaLinha(grCot, CRTBAR1)
    End Sub

    Private Sub CRTBAR1_Clicado(ByVal Button As VB6Button) Handles CRTBAR1.Clicado
        On Error GoTo Trata_Erro
        Select Case Button.Key
            Case "SAI"
                VB6Methods.Unload6(Me)
                Exit Sub
            Case "INCLUI", "EDITA"
                If lCodPessoa <= 0 Then Exit Sub
                If Not CR77Lib.CR_f76ChecaUsrPriv(Privilegios, CRSegMgr80.crEnumPrivilegios.Edicao, 0) Then Exit Sub
                liModoEdicao = IIf(Button.Key = "INCLUI", 1, 0)
                txeData.Text = "" : txCategTrab.Text = "" : txClasseContrib.Text = "" : txOcorrencia.Text = "" : txESCodCateg.Text = "" : txESGrauExp.Text = ""
                If liModoEdicao = 0 Then
                    With oHstGfip
                        .CodPessoa = lCodPessoa
                        .DataCodigo = A_ADM.P_hdcData
                        ' If BuscaChave finds nothing, the fields stay blank.
                        If .BuscaChave() Then
                            txeData.Text = Replace(fTextoCampo(.DataCodigo), "/", "")
                            txCategTrab.Text = .CategTrab
                            txClasseContrib.Text = .ClasseContrib
                            txOcorrencia.Text = .Ocorrencia
                            txESCodCateg.Text = .ESCodCateg
                            txESGrauExp.Text = .ESGrauExp
                        End If
                    End With
                End If
                ' The date is the key, so it can only be typed on include. In edit it stays
                ' locked, so Salva writes back to the same record.
                txeData.Enabled = (liModoEdicao = 1)
                sMostraEdicao(frEdicao, grCot, liModoEdicao, CRMATR1)
                CRTBAR1.CR_SetBarra("2221101")
            Case "EXCLUI"
                If Not CR77Lib.CR_f76ChecaUsrPriv(Privilegios, CRSegMgr80.crEnumPrivilegios.Exclusao, 0) Then Exit Sub
                If CR77Lib.oErr.CR_ExibeErros(12, "", vbQuestion + vbYesNo + vbDefaultButton2, "Confirmação", 1) = vbNo Then Exit Sub
                With oHstGfip
                    .CodPessoa = lCodPessoa
                    .DataCodigo = A_ADM.P_hdcData
                    .Exclui()
                    ' Audit and refresh happen only when Exclui returns RetOK; otherwise the form
                    ' stays as it is.
                    If .Retorno = RetOK Then
                        CR77Lib.oAudit.CR_Registra("Hist. Cód. GFIP/Exclui/Matr.: " & A_ADM.P_hdcNroMatricula & " - " & A_ADM.P_hdcData)
                        CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crTBCancela)
                    End If
                End With
            Case "SALVA"
                If IsDBNull(fDataSql(txeData.FormattedText)) Then
                    CR77Lib.oErr.CR_Msg(22, vbCritical, "Crítica")
                    Exit Sub
                End If
                ' At least one category is needed, GFIP or eSocial; focus goes to the GFIP one.
                If Trim(txCategTrab.Text) = "" And Trim(txESCodCateg.Text) = "" Then
                    CR77Lib.oErr.CR_Msg(13, vbCritical, "Crítica")
                    txCategTrab.SetFocus()
                    Exit Sub
                End If
                With oHstGfip
                    .CodPessoa = lCodPessoa
                    .DataCodigo = txeData.FormattedText
                    ' Its result is not checked; the fields set next take their values from the
                    ' form either way.
                    .BuscaChave()
                    .CategTrab = Trim(txCategTrab.Text)
                    .ClasseContrib = Trim(txClasseContrib.Text)
                    .Ocorrencia = Trim(txOcorrencia.Text)
                    .ESCodCateg = Trim(txESCodCateg.Text)
                    .ESGrauExp = Trim(txESGrauExp.Text)
                    .CodEmpresa = CR77LibLogin.HSIS.CodEmpresa
                    .NroFilial = A_ADM.P_hdcNroFilial
                    .NroMatrExterno = A_ADM.P_hdcNroMatricula
                    .NroRegistro = CR77Lib.oModObj.CR_fGetNroRegistro(lCodPessoa)
                    .Salva(liModoEdicao)
                    ' Return 15 shows message 15. RetOK audits and closes the edit through Cancel.
                    ' Any other value leaves the edit frame open with no message.
                    If .Retorno = 15 Then
                        CR77Lib.oErr.CR_Msg(15, vbCritical, "Salva")
                    ElseIf .Retorno = RetOK Then
                        CR77Lib.oAudit.CR_Registra("Hist. Cód. GFIP/" & IIf(liModoEdicao = 1, "Inclui", "Edita") & "/Matr.: " & A_ADM.P_hdcNroMatricula & " - " & txeData.FormattedText)
                        CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crTBCancela)
                    End If
                End With
            Case "CANCELA"
                ' Mode -1 hides the edit frame, and the list is re-read only while a worker is
                ' chosen.
                sMostraEdicao(frEdicao, grCot, -1, CRMATR1)
                liModoEdicao = 0
                If lCodPessoa > 0 Then sMostraGrid()
            Case "IMPRIME"
                ' The "rahsgf" report is limited to the chosen worker's records.
                sImprimeRegistros(Me, Report1, Privilegios, "{HIST_COD_GFIP.hcgCodPessoa} = " & lCodPessoa, "rahsgf")
        End Select
Fim:
        MousePointer = VBRUN.MousePointerConstants.vbDefault
        Exit Sub
Trata_Erro:
        CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, vbCritical, "Operação", 0)
        Resume Fim
    End Sub
End Class
