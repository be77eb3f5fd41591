' Drives a report-options form: option buttons and check boxes enable, clear or hide one another,
' and each option that owns a tab of SSTab1 unlocks it or unselects its list and disables it
' again. Form_Load picks visible tabs by customer and module settings, then loads the list of each
' visible tab by passing its tab index to sCarregaDados. It also fills the date range with the
' current month. The grid grCot marks a row with the picOk picture, and SSTab1_Click insists on
' exactly one marked row before tab 8 opens. PL1 is configured and opened in cmdPlst_Click, and
' its answer arrives later through PL1_Change with the same index.
Imports VBLibrary

Partial Friend Class f77MovimPessoalNew
	Inherits VBLibrary.VB6Form


    ''' <summary>
    ''' Checking either box clears the other, and unchecking changes nothing, so at most one of the
    ''' two boxes is checked.
    ''' </summary>
    Private Sub chkFerias_Click() Handles chkFerias.Click
        If chkFerias.Value = VBRUN.CheckBoxConstants.vbChecked Then
            chkFeriasIniciadas.Value = VBRUN.CheckBoxConstants.vbUnchecked
        End If
    End Sub

    Private Sub chkFeriasIniciadas_Click() Handles chkFeriasIniciadas.Click
        If chkFeriasIniciadas.Value = VBRUN.CheckBoxConstants.vbChecked Then
            chkFerias.Value = VBRUN.CheckBoxConstants.vbUnchecked
        End If
    End Sub

    ''' <summary>
    ''' Box 4 is enabled only when option 0 is selected, box 3 is checked and boxes 0 and 1 are
    ''' unchecked. In every other case it is also unchecked, so a disabled box 4 never keeps a
    ''' checked value.
    ''' </summary>
    Private Sub chkOpcaoRel_Click(ByRef Index As System.Int16)
        If (optRel(0).Value = True) And (chkOpcaoRel.Item(0).Value = VBRUN.CheckBoxConstants.vbUnchecked) And (chkOpcaoRel.Item(3).Value = VBRUN.CheckBoxConstants.vbChecked) And (chkOpcaoRel.Item(1).Value = VBRUN.CheckBoxConstants.vbUnchecked) Then
            chkOpcaoRel.Item(4).Enabled = True
        Else
            chkOpcaoRel.Item(4).Value = VBRUN.CheckBoxConstants.vbUnchecked
            chkOpcaoRel.Item(4).Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' The box 4 rule here matches chkOpcaoRel_Click except that it does not look at box 0. The
    ''' blocks below run in order, so a later block can override box 0 settings made by an earlier
    ''' one.
    ''' </summary>
    Private Sub optRel_Click(ByRef Index As System.Int16)
        If (chkOpcaoRel.Item(3).Value = VBRUN.CheckBoxConstants.vbChecked) And (optRel(0).Value = True) And (chkOpcaoRel.Item(1).Value = VBRUN.CheckBoxConstants.vbUnchecked) Then
            chkOpcaoRel.Item(4).Enabled = True
        Else
            chkOpcaoRel.Item(4).Value = VBRUN.CheckBoxConstants.vbUnchecked
            chkOpcaoRel.Item(4).Enabled = False
        End If
        If optRel(3).Value Then
            cmdPLst(0).Enabled = True
        Else
            ' Leaving option 3 blanks the field chosen through the picklist, so no earlier pick
            ' stays on screen with the button disabled.
            txtCodCmpUsu.Text = ""
            txtDenCmpUsu.Text = ""
            cmdPLst(0).Enabled = False
        End If
        If optRel(4).Value Then
            SSTab1.TabEnabled(9) = True
        Else
            ' Options 4, 6 and 7 own tabs 9, 10 and 11. Deselecting the option unselects the whole
            ' list and jumps back to tab 0, so a disabled tab is never left showing.
            Call sMarcaDesmarcaTodos(lstDados(9), False)
            SSTab1.TabEnabled(9) = False
            SSTab1.Tab = 0
        End If
        If optRel(5).Value Then
            lblDataIni(0).Caption = "Mês Inicial"
            ' The mask is emptied before the text is blanked and the new mask applied, so the old
            ' pattern is not held against the empty text. Option 5 switches both boxes to
            ' two-digit month entry.
            mskDataIni.Item(0).Mask = ""
            mskDataIni.Item(0).Text = ""
            mskDataIni.Item(0).Mask = "##"
            lblDataFim(0).Caption = "Mês Final"
            mskDataFim.Item(0).Mask = ""
            mskDataFim.Item(0).Text = ""
            mskDataFim.Item(0).Mask = "##"
            chkOpcaoRel.Item(0).Value = VBRUN.CheckBoxConstants.vbUnchecked
            chkOpcaoRel.Item(0).Enabled = False
        Else
            ' The boxes are reset to full-date masks only when the start text is not a valid date.
            ' A month-only value such as "03" fails the test and forces the reset, while a full
            ' date already typed is kept.
            If Not VB6Methods.IsDate6(mskDataIni.Item(0).FormattedText) Then
                lblDataIni(0).Caption = "Inicial"
                mskDataIni.Item(0).Mask = ""
                mskDataIni.Item(0).Text = ""
                mskDataIni.Item(0).Mask = "##/##/####"
                lblDataFim(0).Caption = "Final"
                mskDataFim.Item(0).Mask = ""
                mskDataFim.Item(0).Text = ""
                mskDataFim.Item(0).Mask = "##/##/####"
            End If
            chkOpcaoRel.Item(0).Enabled = True
        End If
        If optRel(6).Value Then
            SSTab1.TabEnabled(10) = True
            chkOpcaoRel.Item(0).Value = VBRUN.CheckBoxConstants.vbChecked
            chkOpcaoRel.Item(0).Enabled = False
        Else
            Call sMarcaDesmarcaTodos(lstDados(10), False)
            SSTab1.TabEnabled(10) = False
            SSTab1.Tab = 0
            ' Box 0 is re-enabled unless option 5 is selected, because the option 5 block above
            ' disabled it.
            chkOpcaoRel.Item(0).Enabled = Not optRel(5).Value
        End If
        If optRel(7).Value Then
            SSTab1.TabEnabled(11) = True
        Else
            Call sMarcaDesmarcaTodos(lstDados(11), False)
            SSTab1.TabEnabled(11) = False
            SSTab1.Tab = 0
        End If
        If optRel(2).Value Then
            chkFerias.Visible = True
            chkFeriasIniciadas.Visible = True
        Else
            chkFerias.Value = VBRUN.CheckBoxConstants.vbUnchecked
            chkFerias.Visible = False
            chkFeriasIniciadas.Visible = False
            chkFeriasIniciadas.Value = VBRUN.CheckBoxConstants.vbUnchecked
        End If
        ' This block comes last, so option 8 forces box 0 off and disabled whatever the earlier
        ' blocks set.
        If optRel(8).Value Then
            chkOpcaoRel.Item(0).Value = VBRUN.CheckBoxConstants.vbUnchecked
            chkOpcaoRel.Item(0).Enabled = False
            SSTab1.TabEnabled(12) = True
        Else
            SSTab1.TabEnabled(12) = False
        End If
    End Sub

    Private Sub cmdBuscaFolhas_Click() Handles cmdBuscaFolhas.Click
        Call sCarregaDados(7)
    End Sub

    ''' <summary>
    ''' Connection settings and Index go to PL1 for every button, but query, fields and title are
    ''' set only for index 0. That query lists rows of ESTRUT_CAMPO_USUARIO whose type is 3. Ativa
    ''' opens the list, and the chosen values come back in PL1_Change.
    ''' </summary>
    Private Sub cmdPlst_Click(ByRef Index As System.Int16)
        On Error GoTo cmdCampOpcionais_Click_Trap
        Dim iRes As Short
        Dim sSql As String
        sSql = ""
        PL1.DBClasse = HSIS.BDClasse
        PL1.DBConexao = HSIS.BDConexao
        PL1.Indice = Index
        Select Case Index
            Case 0
                sSql = "ESTRUT_CAMPO_USUARIO"
                sSql = sSql & " WHERE "
                sSql = sSql & "ESTRUT_CAMPO_USUARIO.ecuUsuTipoCampo = 3"
                PL1.Sql = sSql
                PL1.Campo1 = "ecuUsuNroSeql"
                PL1.Campo2 = "ecuUsuNomeCampo"
                PL1.Titulo = "Campo de Extensão"
        End Select
        PL1.Ativa()
cmdCampOpcionais_Click_Resume:
        Exit Sub
cmdCampOpcionais_Click_Trap:
        iRes = oErr.CR_TrataErros(Err.Number, ErrorToString, vbCritical + vbOKOnly, "Sub: cmdCmpUsu_Click")
        ' When the handler returns Ignore, execution resumes at the next statement. Any other answer
        ' leaves the sub.
        If iRes = vbIgnore Then Resume Next
        Resume cmdCampOpcionais_Click_Resume
    End Sub

    Private Sub cmdTodSel_Click(ByRef Index As System.Int16)
        ' Select-all and unselect-all buttons act on the list that shares their index.
        Call sMarcaDesmarcaTodos(lstDados.Item(Index), True)
    End Sub

    Private Sub cmdTodDes_Click(ByRef Index As System.Int16)
        Call sMarcaDesmarcaTodos(lstDados.Item(Index), False)
    End Sub
    Private Sub CRTBAR1_Clicado(ByVal Button As VB6Button) Handles CRTBAR1.Clicado

        ' Toolbar keys: "SAI" unloads the form and "IMPRIME" starts printing.
        Select Case Button.Key
            Case "SAI"
                VB6Methods.Unload6(Me)
            Case "IMPRIME"
                Call sImprime()
        End Select
    End Sub
    Private Sub Form_Load() Handles MyBase.Load
        Dim sGetOpcao As String = Nothing
        Dim sMaiDiaMes As String
        Dim dMes As Short
        Dim iQbrTemp As Short
        setaHelpContextID(Me)
        Me.Icon = FMDI.Icon

        With Me
            .Top = 100
            .Left = 1500
        End With

        Call CRTBAR1.CR_MostraTitulo((HSIS.MostraTituloTBar))
        Call CRTBAR1.CR_SetBarra("0000001")

        ' When I_fCampoSalario is false, box 0 starts unchecked and disabled.
        If Not I_fCampoSalario Then
            chkOpcaoRel.Item(0).Value = VBRUN.CheckBoxConstants.vbUnchecked
            chkOpcaoRel.Item(0).Enabled = False
        End If

        ' Tabs 6, 7, 8 and 12 start hidden. Tab 12 appears only for customer CST0097, and tab 13
        ' may be hidden again further down.
        SSTab1.Tab = 0
        SSTab1.TabVisible(0) = True
        SSTab1.TabVisible(1) = True
        SSTab1.TabVisible(2) = True
        SSTab1.TabVisible(3) = True
        SSTab1.TabVisible(4) = True
        SSTab1.TabVisible(5) = True
        SSTab1.TabVisible(6) = False
        SSTab1.TabVisible(7) = False
        SSTab1.TabVisible(8) = False
        SSTab1.TabVisible(9) = True
        SSTab1.TabVisible(10) = True
        SSTab1.TabVisible(11) = True
        SSTab1.TabVisible(12) = False
        SSTab1.TabVisible(13) = True

        ' Box 4 and option 8 are hidden unless the customer ID enables them. For CST0097 the
        ' service warnings only inform: tab 12 and option 8 are shown whether or not a warning
        ' appeared.
        chkOpcaoRel.Item(4).Visible = False
        optRel.Item(8).Visible = False
        Select Case HSIS.CustomID

            Case "CST0097"
                If oModObj.CR_f77ExisteColunaTabela("SIS_CONTROLE_SERVICO", "*") Then
                    If Not oModObj.CR_f77ExecutouServico("7770", 615) Then
                        VB6Methods.MsgBox6("Para utilizar esta funcionalidade, por favor, rodar o serviço 615", vbOKOnly + vbCritical, "Crítica")
                    End If
                Else
                    VB6Methods.MsgBox6("Para utilizar esta funcionalidade, por favor, rodar os serviços 608 e 615", vbOKOnly + vbCritical, "Crítica")
                End If
                SSTab1.TabVisible(12) = True
                optRel.Item(8).Visible = True
            Case "CST0004"
                chkOpcaoRel.Item(4).Visible = True
        End Select

        ' Tabs 7 and 8 are not loaded here. Tab 8 loads from grid or tab clicks.
        If SSTab1.TabVisible(0) Then
            Call sCarregaDados(0)
        End If
        If SSTab1.TabVisible(1) Then
            Call sCarregaDados(1)
        End If
        If SSTab1.TabVisible(2) Then
            Call sCarregaDados(2)
        End If
        If SSTab1.TabVisible(3) Then
            Call sCarregaDados(3)
        End If
        If SSTab1.TabVisible(4) Then
            Call sCarregaDados(4)
        End If
        If SSTab1.TabVisible(5) Then
            Call sCarregaDados(5)
        End If
        If SSTab1.TabVisible(6) Then
            Call sCarregaDados(6)
        End If
        If SSTab1.TabVisible(9) Then
            Call sCarregaDados(9)
        End If
        ' Tabs 9 to 12 are filled now but stay disabled until optRel_Click enables the matching
        ' option's tab.
        SSTab1.TabEnabled(9) = False
        If SSTab1.TabVisible(10) Then
            Call sCarregaDados(10)
        End If
        SSTab1.TabEnabled(10) = False
        If SSTab1.TabVisible(11) Then
            Call sCarregaDados(11)
        End If
        SSTab1.TabEnabled(11) = False
        If SSTab1.TabVisible(12) Then
            Call sCarregaDados(12)
        End If
        SSTab1.TabEnabled(12) = False
        Call oFAD.CR_fGetOpcaoModulo(6, 13, sGetOpcao)

        ' The trimmed setting "1" or "2" gives 1 or 2, and anything else, empty included, gives 0.
        ' Only zero versus nonzero matters below.
        If Trim(sGetOpcao) = "1" Then
            iQbrTemp = 1
        ElseIf Trim(sGetOpcao) = "2" Then
            iQbrTemp = 2
        Else
            iQbrTemp = 0
        End If

        ' The frame and tab 13 stay visible only when I_PacRelTime is nonzero and the setting is 1
        ' or 2. Tab 13's list is loaded only in that case.
        If I_PacRelTime = 0 Or iQbrTemp = 0 Then
            frQbrLT.Visible = False
            SSTab1.TabVisible(13) = False
        Else
            frQbrLT.Visible = True
            If SSTab1.TabVisible(13) Then
                Call sCarregaDados(13)
            End If
        End If

        ' Default range is the whole current month. The end day comes from oLib.CR_fUltimoDiaMes,
        ' and "0#" pads it and the month to two digits, so month 2 with a returned 29 gives
        ' "29/02/" plus the year.
        mskDataIni.Item(0).Text = VB6Methods.Format6("01" & "/" & Month(Today) & "/" & Year(Today), "dd/mm/yyyy")
        dMes = oLib.CR_fUltimoDiaMes(Month(Today), Year(Today))
        sMaiDiaMes = VB6Methods.Format6((dMes), "0#")
        mskDataFim.Item(0).Text = VB6Methods.Format6(sMaiDiaMes & "/" & VB6Methods.Format6(Month(Today), "0#") & "/" & Year(Today), "dd/mm/yyyy")
    End Sub
    Private Sub Form_Unload(ByRef Cancel As System.Int16) Handles Me.Unload
        ' The pointer is set to the hourglass and straight back to the default.
        Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass
        On Error Resume Next
        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
    End Sub

    Private Sub grCot_Click() Handles grCot.Click
        ' Only rows with text in column 0 react. Column 2 toggles between the picOk picture and an
        ' empty picture, compared by picture handle, and the grid is left on column 2.
        grCot.Col = 0
        If grCot.Text <> "" Then
            grCot.Col = 2
            If VB6Support.GetPictureHandle6(grCot.CellPicture) = VB6Support.GetPictureHandle6(picOk.Picture) Then
                grCot.CellPicture = VB6Methods.LoadPicture6()
            Else
                grCot.CellPicture = picOk.Picture
            End If
            ' Tab 8 is hidden by default, so this reload only happens when some other code shows
            ' it.
            If SSTab1.TabVisible(8) Then
                Call sCarregaDados(8)
            End If
        End If
    End Sub


    Private Sub lstDados_Click(ByRef Index As System.Int16)
        ' Picking in list 0 reloads the visible lists 1, 2, 3 and 5. List 4 is not refreshed here.
        Select Case Index
            Case 0
                If SSTab1.TabVisible(1) Then
                    Call sCarregaDados(1)
                End If
                If SSTab1.TabVisible(2) Then
                    Call sCarregaDados(2)
                End If
                If SSTab1.TabVisible(3) Then
                    Call sCarregaDados(3)
                End If
                If SSTab1.TabVisible(5) Then
                    Call sCarregaDados(5)
                End If
        End Select
    End Sub

    Private Sub PL1_Change(ByVal Indice As Short, ByVal Status As Boolean) Handles PL1.Change
        ' Status False means nothing was picked: the pointer is reset and the text boxes keep
        ' their values.
        If Status = False Then
            Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
            Exit Sub
        End If
        Select Case Indice
            Case 0
                txtCodCmpUsu.Text = PL1.Retorno1
                txtDenCmpUsu.Text = PL1.Retorno2
        End Select
    End Sub
    Private Sub PL1_TrapError(ByVal Tipo As Short, ByVal CodErro As Integer, ByVal Descricao As String, ByVal OndeOcorreu As String) Handles PL1.TrapError
        ' Picklist errors go through the common handler labelled "Picklist", and the pointer is
        ' reset in case a load left it busy.
        oErr.CR_TrataErros(CodErro, Descricao, vbCritical + vbOKOnly, "Picklist")
        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
    End Sub

    Private Sub SSTab1_Click(ByRef PreviousTab As Short) Handles SSTab1.Click
        Dim nCont, nRet As Short
        ' When tab 7 is visible, entering tab 8 counts grid rows 1 to Rows-1 whose column 2 holds
        ' picOk. Zero marked rows gives message 267, and two or more gives the "only one" message.
        ' For example, two marked rows give nRet = 2, and both failures return to tab 5. When tab
        ' 7 is hidden, as at load, entering tab 8 just reloads it.
        If SSTab1.TabVisible(7) Then
            If SSTab1.Tab = 8 Then
                nRet = 0
                For nCont = 1 To grCot.Rows - 1
                    grCot.Row = CInt((nCont))
                    grCot.Col = 2
                    If VB6Support.GetPictureHandle6(grCot.CellPicture) = VB6Support.GetPictureHandle6(picOk.Picture) Then
                        nRet = nRet + 1
                    End If
                Next nCont
                If nRet = 0 Then
                    Call oErr.CR_Msg((267), (vbOKOnly + vbCritical), "Crítica")
                    SSTab1.Tab = 5
                    Exit Sub
                Else
                    If nRet > 1 Then
                        VB6Methods.MsgBox6("Somente uma folha deve ser selecionada !", vbCritical, "Crítica")
                        SSTab1.Tab = 5
                        Exit Sub
                    End If
                End If
            End If
        Else
            If SSTab1.Tab = 8 Then
                Call sCarregaDados(8)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Turns a numeric code into a label by pTipo. Types 1, 3, 4 and 5 give "Normal" for 0 and
    ''' "Compl." otherwise, and type 2 gives "Normal" for 3 and "Colet." otherwise. Any other type
    ''' leaves the result Nothing.
    ''' </summary>
    Public Function F_fCaracFolhaLit(ByRef pCarac As System.Object, ByRef pTipo As System.Int16) As String
        Select Case pTipo
            Case 1, 3, 4, 5
                If pCarac = 0 Then
                    F_fCaracFolhaLit = "Normal"
                Else
                    F_fCaracFolhaLit = "Compl."
                End If
            Case 2
                If pCarac = 3 Then
                    F_fCaracFolhaLit = "Normal"
                Else
                    F_fCaracFolhaLit = "Colet."
                End If
        End Select
    End Function

    ''' <summary>
    ''' Reverses F_fCaracFolhaLit by label: anything other than "Normal" maps to 1, or to 4 for type
    ''' 2, and unknown types give 0. A round trip keeps only these codes: for type 2, code 3 returns
    ''' as 3, but code 5 comes back as 4.
    ''' </summary>
    Public Function F_fCaracFolhaNum(ByRef pCarac As System.Object, ByRef pTipo As System.Int16) As Short
        Select Case pTipo
            Case 1, 3, 4, 5
                If pCarac = "Normal" Then
                    F_fCaracFolhaNum = 0
                Else
                    F_fCaracFolhaNum = 1
                End If
            Case 2
                If pCarac = "Normal" Then
                    F_fCaracFolhaNum = 3
                Else
                    F_fCaracFolhaNum = 4
                End If
            Case Else
                F_fCaracFolhaNum = 0
        End Select
    End Function

#Region "Controles Migration"

#End Region
End Class
