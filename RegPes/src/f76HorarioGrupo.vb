Imports VBLibrary

''' <summary>
''' Cadastros > Grupos de Horários: the schedule groups of the schedules' company (RGL_GRUPO_HORARIO
''' of P_EmpHorar), listed, added, edited and deleted in the way of f76DisciplinaMotPunicao: the grid,
''' an edit frame and the toolbar. A group still used by a schedule is kept.
''' </summary>
Partial Friend Class f76HorarioGrupo
    Inherits VB6Form

    Private Report1 As New CRRelMgr80.CRGerenciadorRelatorios
    Private lsUsrPrivInd As String = ""
    ''' <summary>1 while a new group is being added, 0 while the chosen one is edited.</summary>
    Private liModoEdicao As Short
    ''' <summary>
    ''' True while the edit boxes are being filled by code, so that those changes do not enable
    ''' Salva as if the user had typed.
    ''' </summary>
    Private lfLoading As Boolean

    Private Sub Form_Load() Handles MyBase.Load
        CR77Lib.setaHelpContextID(Me)
        sAbreTela(Me, CRTBAR1, Report1)
        lsUsrPrivInd = A_ADM.A_Priv.CadGrupoHorario
        sPreparaGrid(grCot, {"Código", "Descrição", "Horas/Dia"}, {1200, 4800, 1200})
        sMostraGrid()
    End Sub

    Private Sub sMostraGrid()
        ' The grid lists only the groups of company P_EmpHorar.
        fMostraRegistros(grCot, CR77Lib.CR_fConsulta("SELECT CodGrupo, Descricao, HorasDiaPadrao FROM RGL_GRUPO_HORARIO WHERE CodEmpresa = ? ORDER BY CodGrupo", CR77Lib.P_EmpHorar))
        CRTBAR1.CR_SetBarra("1222201")
    End Sub

    Private Sub grCot_Click() Handles grCot.Click
        If fLinhaVazia(grCot, CRTBAR1) Then Exit Sub
        ' Stores the chosen group's code, which Edita and Exclui then use.
        A_ADM.P_horCodGrupo = grCot.TextMatrix(grCot.Row, 0)
        CRTBAR1.CR_SetBarra("1112101")
    End Sub

    Private Sub grCot_DblClick() Handles grCot.DblClick
        grCot_Click()
        sEditaLinha(grCot, CRTBAR1)
    End Sub

    Private Sub txCampos_Change() Handles txCodGrupo.TextChanged, txDescricao.TextChanged, txHorasDia.TextChanged
        ' Any typing in the code, description or hours box enables Salva.
        If Not lfLoading Then CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBSalva, CRToolBar80.crEnumTBBotaoStatus.crTBHabilitado)
    End Sub

    Private Sub CRTBAR1_Clicado(ByVal Button As VB6Button) Handles CRTBAR1.Clicado
        Dim rs As ADODB.Recordset
        On Error GoTo Trata_Erro
        Select Case Button.Key
            Case "SAI"
                VB6Methods.Unload6(Me)
                Exit Sub
            Case "INCLUI", "EDITA"
                If Not CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.Edicao, 0) Then Exit Sub
                ' The flag brackets the clearing and loading of the boxes and is reset before the
                ' toolbar is set.
                lfLoading = True
                liModoEdicao = IIf(Button.Key = "INCLUI", 1, 0)
                txCodGrupo.Text = ""
                txDescricao.Text = ""
                txHorasDia.Text = ""
                If liModoEdicao = 0 Then
                    rs = CR77Lib.CR_fConsulta("SELECT CodGrupo, Descricao, HorasDiaPadrao FROM RGL_GRUPO_HORARIO WHERE CodEmpresa = ? AND CodGrupo = ?", CR77Lib.P_EmpHorar, A_ADM.P_horCodGrupo)
                    If Not rs.EOF Then
                        txCodGrupo.Text = fTextoCampo(rs.Fields(0).Value)
                        txDescricao.Text = fTextoCampo(rs.Fields(1).Value)
                        txHorasDia.Text = fTextoCampo(rs.Fields(2).Value)
                    End If
                    rs.Close()
                End If
                lfLoading = False
                ' The code is the key, so it can be typed only when adding.
                txCodGrupo.Enabled = (liModoEdicao = 1)
                sMostraEdicao(frEdicao, grCot, liModoEdicao)
                CRTBAR1.CR_SetBarra("2222101")
            Case "EXCLUI"
                If Not CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.Exclusao, 0) Then Exit Sub
                ' Any schedule of this company that still uses the group blocks the delete.
                If CR77Lib.oModObj.CR_fNaoPodeExcluir("SELECT CodHorario FROM RGL_HORARIO WHERE CodEmpresa = ? AND CodGrupo = ?", "Horários", CR77Lib.P_EmpHorar, A_ADM.P_horCodGrupo) = -1 Then Exit Sub
                If CR77Lib.oErr.CR_ExibeErros(12, "", vbQuestion + vbYesNo + vbDefaultButton2, "Confirmação", 1) = vbNo Then Exit Sub
                CR77Lib.CR_fConsulta("DELETE FROM RGL_GRUPO_HORARIO WHERE CodEmpresa = ? AND CodGrupo = ?", CR77Lib.P_EmpHorar, A_ADM.P_horCodGrupo)
                CR77Lib.oAudit.CR_Registra("Grupos de Horários/Exclui/Grupo: " & A_ADM.P_horCodGrupo)
                CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crTBCancela)
            Case "SALVA"
                If Trim(txCodGrupo.Text) = "" Then
                    CR77Lib.oErr.CR_Msg(13, vbCritical, "Crítica")
                    txCodGrupo.SetFocus()
                    Exit Sub
                ElseIf Trim(txDescricao.Text) = "" Then
                    CR77Lib.oErr.CR_Msg(14, vbCritical, "Crítica")
                    txDescricao.SetFocus()
                    Exit Sub
                ElseIf fNumero(txHorasDia.Text) <= 0 OrElse fNumero(txHorasDia.Text) > 24 Then
                    CR77Lib.oErr.CR_Msg(24, vbCritical, "Crítica")
                    txHorasDia.SetFocus()
                    Exit Sub
                End If
                ' Adding checks for a duplicate code before the insert. Editing updates only the
                ' description and hours, keyed by the locked code box, which still holds the
                ' chosen group's code.
                If liModoEdicao = 1 Then
                    If fJaExiste("Grupo de horários já cadastrado!", "SELECT COUNT(*) FROM RGL_GRUPO_HORARIO WHERE CodEmpresa = ? AND CodGrupo = ?", CR77Lib.P_EmpHorar, Trim(txCodGrupo.Text)) Then Exit Sub
                    CR77Lib.CR_fConsulta("INSERT INTO RGL_GRUPO_HORARIO (CodEmpresa, CodGrupo, Descricao, HorasDiaPadrao) VALUES (?, ?, ?, ?)", CR77Lib.P_EmpHorar, Trim(txCodGrupo.Text), Trim(txDescricao.Text), fNumero(txHorasDia.Text))
                Else
                    CR77Lib.CR_fConsulta("UPDATE RGL_GRUPO_HORARIO SET Descricao = ?, HorasDiaPadrao = ? WHERE CodEmpresa = ? AND CodGrupo = ?", Trim(txDescricao.Text), fNumero(txHorasDia.Text), CR77Lib.P_EmpHorar, Trim(txCodGrupo.Text))
                End If
                CR77Lib.oAudit.CR_Registra("Grupos de Horários/" & IIf(liModoEdicao = 1, "Inclui", "Edita") & "/Grupo: " & Trim(txCodGrupo.Text))
                ' Pressing Cancela closes the edit frame and reloads the grid, so the saved values
                ' appear.
                CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crTBCancela)
            Case "CANCELA"
                sMostraEdicao(frEdicao, grCot, -1)
                liModoEdicao = 0
                sMostraGrid()
            Case "IMPRIME"
                ' The report is limited to the groups of the current schedules' company.
                sImprimeRegistros(Me, Report1, lsUsrPrivInd, "{RGL_GRUPO_HORARIO.CodEmpresa} = '" & CR77Lib.P_EmpHorar & "'", "ragrhr")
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
