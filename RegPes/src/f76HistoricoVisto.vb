Imports VBLibrary

''' <summary>
''' Reg. Legais > Históricos > Vistos: the visas of the worker chosen in the selector
''' (CST_ORC_HISTORICO through o76HistoricoVisto): expiry, type (1 permanent, 2 temporary) and number,
''' listed, added, edited and deleted as f76HistoricoAfastamentosNv does.
''' </summary>
Partial Friend Class f76HistoricoVisto
    Inherits VB6Form

    Private oVisto As New o76HistoricoVisto
    ''' <summary>1 while a new visa is being added, 0 while the chosen one (P_ohsDataCodigo, P_ohsTpVisto) is edited.</summary>
    Private liModoEdicao As Short

    ''' <summary>
    ''' Connects oVisto to the session's database before any query. Sets the chosen worker to -1
    ''' (none) so that Inclui and Edita do nothing until the selector answers. Closes the form when
    ''' fIniciaMATRIC fails.
    ''' </summary>
    Private Sub Form_Load() Handles MyBase.Load
        CR77Lib.setaHelpContextID(Me)
        sAbreTela(Me, CRTBAR1)
        CRTBAR1.CR_SetBarra("2222200")
        oVisto.BDConexao = CR77LibLogin.HSIS.BDConexao
        oVisto.BDClasse = CR77LibLogin.HSIS.BDClasse
        sPreparaGrid(grCot, {"Vencimento", "Tipo", "Número do Visto"}, {1300, 1500, 3000})
        A_ADM.P_ohsCodPessoa = -1
        If fIniciaMATRIC(CRMATR1) = False Then VB6Methods.Unload6(Me)
    End Sub

    Private Sub CRMATR1_Erro(ByVal CodErro As Integer, ByVal Descricao As String, ByVal Onde As String, ByVal Tipo As Short) Handles CRMATR1.Erro
        Call CR77Lib.oErr.CR_ExibeErros(CodErro, Descricao, vbCritical, Onde, Tipo)
    End Sub

    ''' <summary>
    ''' A True answer copies the chosen worker's keys into A_ADM, where the grid, the save and the
    ''' audit text read them, and then fills the grid. A False answer puts the worker back to -1 and
    ''' resets the selector, the grid and the toolbar.
    ''' </summary>
    Private Sub CRMATR1_Resposta(ByVal Status As Boolean) Handles CRMATR1.Resposta
        If Status Then
            A_ADM.P_ohsCodPessoa = CRMATR1.CR_oCodPessoa
            A_ADM.P_ohsNroFilial = CRMATR1.CR_oNroFilial
            A_ADM.P_ohsNroMatricula = CRMATR1.CR_oMatricula
            A_ADM.P_ohsCodAgrupMatr = CRMATR1.CR_oCodAgrupMatr
            sMostraGrid()
        Else
            A_ADM.P_ohsCodPessoa = -1
            sReiniciaMATRIC(CRMATR1, grCot, CRTBAR1, "2222200")
        End If
    End Sub

    ''' <summary>
    ''' Setting Rows to 1 and then 2 clears the old lines and leaves one blank row. Each visa fills
    ''' row iLin and grows the grid to iLin + 2, so one blank row always stays last. For example,
    ''' two visas end with 4 rows: the header, the two visas and the blank row.
    ''' </summary>
    Private Sub sMostraGrid()
        Dim iLin As Integer = 1
        grCot.Rows = 1
        grCot.Rows = 2
        With oVisto
            .CodPessoa = A_ADM.P_ohsCodPessoa
            .TotalSet = True
            .MontaSet()
            Do While .Retorno = RetOK
                grCot.Rows = iLin + 2
                grCot.TextMatrix(iLin, 0) = fTextoCampo(.VectoVisto)
                ' Any type other than 1 is shown as "Temporário".
                grCot.TextMatrix(iLin, 1) = IIf(.TpVisto = 1, "Permanente", "Temporário")
                grCot.TextMatrix(iLin, 2) = .NroVisto
                iLin = iLin + 1
                .LeProximo()
            Loop
        End With
        CRTBAR1.CR_SetBarra("1222200")
    End Sub

    ''' <summary>
    ''' The blank row exits through fLinhaVazia. A real row stores its displayed expiry and its type
    ''' as the key that Edita and Exclui use. The type is read back from the text, so "Permanente"
    ''' gives 1 and anything else gives 2.
    ''' </summary>
    Private Sub grCot_Click() Handles grCot.Click
        If fLinhaVazia(grCot, CRTBAR1) Then Exit Sub
        A_ADM.P_ohsDataCodigo = grCot.TextMatrix(grCot.Row, 0)
        A_ADM.P_ohsTpVisto = IIf(grCot.TextMatrix(grCot.Row, 1) = "Permanente", 1, 2)
        CRTBAR1.CR_SetBarra("1112100")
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
                If A_ADM.P_ohsCodPessoa <= 0 Then Exit Sub
                liModoEdicao = IIf(Button.Key = "INCLUI", 1, 0)
                txeVencto.Text = ""
                txNroVisto.Text = ""
                opTpVisto(0).Value = True
                If liModoEdicao = 0 Then
                    ' Strips the slashes from the grid's date text so that the masked box takes
                    ' only its digits.
                    txeVencto.Text = Replace(A_ADM.P_ohsDataCodigo, "/", "")
                    ' The option index is the type minus one: type 1 selects option 0 and type 2
                    ' selects option 1.
                    opTpVisto(A_ADM.P_ohsTpVisto - 1).Value = True
                    txNroVisto.Text = grCot.TextMatrix(grCot.Row, 2)
                End If
                ' The expiry and type are the visa's key.
                txeVencto.Enabled = (liModoEdicao = 1)
                sMostraEdicao(frEdicao, grCot, liModoEdicao, CRMATR1)
                CRTBAR1.CR_SetBarra("2221100")
            Case "EXCLUI"
                If CR77Lib.oErr.CR_ExibeErros(12, "", vbQuestion + vbYesNo + vbDefaultButton2, "Confirmação", 1) = vbNo Then Exit Sub
                With oVisto
                    .CodPessoa = A_ADM.P_ohsCodPessoa
                    ' The delete uses the key stored by the grid click, not the edit boxes.
                    .VectoVisto = A_ADM.P_ohsDataCodigo
                    .TpVisto = A_ADM.P_ohsTpVisto
                    .Exclui()
                    If .Retorno = RetOK Then
                        CR77Lib.oAudit.CR_Registra("Hist. Vistos/Exclui/Matr.: " & A_ADM.P_ohsNroMatricula & " - " & A_ADM.P_ohsDataCodigo)
                        ' Pressing Cancela hides the edit frame and reloads the grid.
                        CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crTBCancela)
                    End If
                End With
            Case "SALVA"
                ' A blank or invalid expiry gives DBNull from fDataSql and stops the save.
                If IsDBNull(fDataSql(txeVencto.FormattedText)) Then
                    CR77Lib.oErr.CR_Msg(22, vbCritical, "Crítica")
                    txeVencto.SetFocus()
                    Exit Sub
                End If
                If Trim(txNroVisto.Text) = "" Then
                    CR77Lib.oErr.CR_Msg(14, vbCritical, "Crítica")
                    txNroVisto.SetFocus()
                    Exit Sub
                End If
                With oVisto
                    .CodPessoa = A_ADM.P_ohsCodPessoa
                    .VectoVisto = txeVencto.FormattedText
                    .TpVisto = IIf(opTpVisto(0).Value, 1, 2)
                    .NroVisto = Trim(txNroVisto.Text)
                    .BuscaChave()
                    ' Salva receives the mode: 1 adds a visa and 0 edits one.
                    .Salva(liModoEdicao)
                    If .Retorno = RetOK Then
                        CR77Lib.oAudit.CR_Registra("Hist. Vistos/" & IIf(liModoEdicao = 1, "Inclui", "Edita") & "/Matr.: " & A_ADM.P_ohsNroMatricula & " - " & txeVencto.FormattedText)
                        CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crTBCancela)
                    End If
                End With
            Case "CANCELA"
                ' Mode -1 hides the edit frame. The grid reloads only while a worker is chosen.
                sMostraEdicao(frEdicao, grCot, -1, CRMATR1)
                liModoEdicao = 0
                If A_ADM.P_ohsCodPessoa > 0 Then sMostraGrid()
        End Select
Fim:
        MousePointer = VBRUN.MousePointerConstants.vbDefault
        Exit Sub
' Any runtime error in the handler is shown, and execution resumes at Fim so that the pointer is
' restored.
Trata_Erro:
        CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, vbCritical, "Operação", 0)
        Resume Fim
    End Sub
End Class
