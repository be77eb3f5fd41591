Imports VBLibrary

''' <summary>
''' Cadastros > Horários: the work schedules of the schedules' company (RGL_HORARIO of P_EmpHorar)
''' with their week (RGL_HORARIO_DIA: two shifts a day, or rest), listed, added, edited and deleted as
''' f76HorarioGrupo does; the day's hours and the weekly and monthly loads follow from the shifts.
''' A schedule in use by a worker is kept.
''' </summary>
Partial Friend Class f76HorarioCadastro
    Inherits VB6Form

    Private Report1 As New CRRelMgr80.CRGerenciadorRelatorios
    ''' <summary>
    ''' Holds the privilege key for this register. The key is checked before Inclui, Edita and
    ''' Exclui and is passed to the print routine.
    ''' </summary>
    Private lsUsrPrivInd As String = ""
    ''' <summary>1 while a new schedule is being added, 0 while the chosen one is edited.</summary>
    Private liModoEdicao As Short

    Private Sub Form_Load() Handles MyBase.Load
        CR77Lib.setaHelpContextID(Me)
        sAbreTela(Me, CRTBAR1, Report1)
        lsUsrPrivInd = A_ADM.A_Priv.CadHorario
        sPreparaGrid(grCot, {"Código", "Descrição", "Grupo", "C.H. Semanal", "C.H. Mensal", "Habilitado"}, {1000, 3000, 900, 1100, 1100, 900})
        ' The grid lists only the schedules of company P_EmpHorar.
        sMostraGrid()
    End Sub

    Private Sub sMostraGrid()
        ' The Habilitado column stores the "disabled" checkbox, so '1' is shown as "Não" and any
        ' other value as "Sim".
        fMostraRegistros(grCot, CR77Lib.CR_fConsulta("SELECT CodHorario, Descricao, CodGrupo, CHSemanal, CHMensal, CASE WHEN Habilitado = '1' THEN 'Não' ELSE 'Sim' END" &
                                            " FROM RGL_HORARIO WHERE CodEmpresa = ? ORDER BY CodHorario", CR77Lib.P_EmpHorar))
        CRTBAR1.CR_SetBarra("1222201")
    End Sub

    Private Sub grCot_Click() Handles grCot.Click
        If fLinhaVazia(grCot, CRTBAR1) Then Exit Sub
        ' Stores the chosen schedule's code, which Edita and Exclui then use.
        A_ADM.P_horCodHorario = grCot.TextMatrix(grCot.Row, 0)
        CRTBAR1.CR_SetBarra("1112101")
    End Sub

    Private Sub grCot_DblClick() Handles grCot.DblClick
        grCot_Click()
        sEditaLinha(grCot, CRTBAR1)
    End Sub

    ''' <summary>"0800" (hhmm) as minutes of the day; blank: -1.</summary>
    Private Function fMinutos(ByVal pHora As String) As Integer
        If Trim(pHora) = "" Then Return -1
        ' Hours are the first two characters and minutes the next two. For example, "0830" gives 8
        ' * 60 + 30 = 510. Values are not range-checked here; the save checks them.
        Return CInt(Val(Left(pHora, 2))) * 60 + CInt(Val(Mid(pHora, 3, 2)))
    End Function

    ''' <summary>Minutes from one time to the next (past midnight when it ends earlier); 0 when either is blank.</summary>
    Private Function fIntervalo(ByVal pInicio As Integer, ByVal pFim As Integer) As Integer
        If pInicio < 0 Or pFim < 0 Then Return 0
        ' Example of a shift past midnight: 22:00 (1320) to 06:00 (360) gives 360 + 1440 - 1320 =
        ' 480 minutes.
        Return If(pFim >= pInicio, pFim - pInicio, pFim + 1440 - pInicio)
    End Function

    Private Sub CRTBAR1_Clicado(ByVal Button As VB6Button) Handles CRTBAR1.Clicado
        Dim rs As ADODB.Recordset
        Dim d, iDia As Short
        Dim vHoras(6) As Double
        Dim nSemanal As Double
        Dim vMin(3) As Integer
        ' vTx(i)(d) is time box i (first entry, first exit, second entry, second exit) of day
        ' index d, so one loop can walk all four columns of the week.
        Dim vTx() As VBLibrary.VB6ControlArray(Of VB6MaskEdBox) = {txEnt1, txSai1, txEnt2, txSai2}
        On Error GoTo Trata_Erro
        Select Case Button.Key
            Case "SAI"
                VB6Methods.Unload6(Me)
                Exit Sub
            Case "INCLUI", "EDITA"
                If Not CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.Edicao, 0) Then Exit Sub
                liModoEdicao = IIf(Button.Key = "INCLUI", 1, 0)
                ' The group list is rebuilt on every open as "code - description". Edit mode
                ' matches on the part before " - ", and the save stores that same part.
                cbGrupo.Clear()
                rs = CR77Lib.CR_fConsulta("SELECT CodGrupo, Descricao FROM RGL_GRUPO_HORARIO WHERE CodEmpresa = ? ORDER BY CodGrupo", CR77Lib.P_EmpHorar)
                Do While Not rs.EOF
                    cbGrupo.AddItem(fTextoCampo(rs.Fields(0).Value) & " - " & fTextoCampo(rs.Fields(1).Value))
                    rs.MoveNext()
                Loop
                rs.Close()
                txCodHorario.Text = ""
                txDescricao.Text = ""
                chkDesabilitado.Value = vbUnchecked
                For d = 0 To 6
                    For i As Integer = 0 To 3
                        vTx(i)(d).Text = ""
                    Next
                    ' A new schedule starts with day index 0 set as rest and every other day as
                    ' working, with all times blank.
                    chkDescanso(d).Value = IIf(d = 0, vbChecked, vbUnchecked)
                Next d
                If liModoEdicao = 0 Then
                    rs = CR77Lib.CR_fConsulta("SELECT CodHorario, Descricao, CodGrupo, Habilitado FROM RGL_HORARIO WHERE CodEmpresa = ? AND CodHorario = ?", CR77Lib.P_EmpHorar, A_ADM.P_horCodHorario)
                    If Not rs.EOF Then
                        txCodHorario.Text = fTextoCampo(rs.Fields(0).Value)
                        txDescricao.Text = fTextoCampo(rs.Fields(1).Value)
                        For i As Integer = 0 To cbGrupo.ListCount - 1
                            If Split(cbGrupo.List(i), " - ")(0) = fTextoCampo(rs.Fields(2).Value) Then cbGrupo.ListIndex = i
                        Next
                        chkDesabilitado.Value = IIf(fTextoCampo(rs.Fields(3).Value) = "1", vbChecked, vbUnchecked)
                    End If
                    rs.Close()
                    rs = CR77Lib.CR_fConsulta("SELECT DiaSemana, HoraInicioTurno1, HoraFimTurno1, HoraInicioTurno2, HoraFimTurno2, Descanso FROM RGL_HORARIO_DIA WHERE CodHorario = ?", A_ADM.P_horCodHorario)
                    Do While Not rs.EOF
                        ' DiaSemana is stored from 1 to 7 and mapped to indexes 0 to 6. Rows
                        ' outside that range are ignored.
                        iDia = CShort(rs.Fields(0).Value) - 1
                        If iDia >= 0 And iDia <= 6 Then
                            For i As Integer = 0 To 3
                                ' Times stored as hhmm numbers are padded back to four digits. For
                                ' example, 800 becomes "0800", which fMinutos reads again as 480.
                                vTx(i)(iDia).Text = If(IsDBNull(rs.Fields(i + 1).Value), "", Format(CInt(rs.Fields(i + 1).Value), "0000"))
                            Next
                            chkDescanso(iDia).Value = IIf(Val(fTextoCampo(rs.Fields(5).Value)) <> 0, vbChecked, vbUnchecked)
                        End If
                        rs.MoveNext()
                    Loop
                    rs.Close()
                End If
                ' The code is the key, so it can be typed only when adding.
                txCodHorario.Enabled = (liModoEdicao = 1)
                sMostraEdicao(frEdicao, grCot, liModoEdicao)
                CRTBAR1.CR_SetBarra("2221101")
            Case "EXCLUI"
                If Not CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.Exclusao, 0) Then Exit Sub
                ' A result of -1 from the check for workers that use this schedule stops the
                ' delete.
                If CR77Lib.oModObj.CR_fNaoPodeExcluir("SELECT pffCodPessoa FROM PESSOA_FIS_FUNC WHERE pffCodHorario = ?", "Cadastro de Pessoal", A_ADM.P_horCodHorario) = -1 Then Exit Sub
                If CR77Lib.oErr.CR_ExibeErros(12, "", vbQuestion + vbYesNo + vbDefaultButton2, "Confirmação", 1) = vbNo Then Exit Sub
                ' The week's rows are removed before the schedule row itself.
                CR77Lib.CR_fConsulta("DELETE FROM RGL_HORARIO_DIA WHERE CodHorario = ?", A_ADM.P_horCodHorario)
                CR77Lib.CR_fConsulta("DELETE FROM RGL_HORARIO WHERE CodEmpresa = ? AND CodHorario = ?", CR77Lib.P_EmpHorar, A_ADM.P_horCodHorario)
                CR77Lib.oAudit.CR_Registra("Horários/Exclui/Horário: " & A_ADM.P_horCodHorario)
                CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crTBCancela)
            Case "SALVA"
                If Trim(txCodHorario.Text) = "" Then
                    CR77Lib.oErr.CR_Msg(13, vbCritical, "Crítica")
                    Exit Sub
                ElseIf Trim(txDescricao.Text) = "" Or cbGrupo.ListIndex < 0 Then
                    CR77Lib.oErr.CR_Msg(14, vbCritical, "Crítica")
                    Exit Sub
                End If
                ' Each working day needs its first shift, and no time past 23:59.
                For d = 0 To 6
                    For i As Integer = 0 To 3
                        vMin(i) = fMinutos(CRLib80.CRBiblioteca.GetTextBoxValue(vTx(i)(d)))
                        ' Rejects any time of 24:00 or later and any minutes above 59. For
                        ' example, "2500" gives 1500 and "0875" has minutes 75; both are refused.
                        If vMin(i) >= 1440 Or (vMin(i) >= 0 And Val(Mid(CRLib80.CRBiblioteca.GetTextBoxValue(vTx(i)(d)), 3, 2)) > 59) Then
                            CR77Lib.oErr.CR_Msg(24, vbCritical, "Crítica")
                            vTx(i)(d).SetFocus()
                            Exit Sub
                        End If
                    Next
                    ' A rest day may be left blank. A working day needs both times of its first
                    ' shift, while a blank second shift counts as 0 hours.
                    If chkDescanso(d).Value = vbUnchecked And (vMin(0) < 0 Or vMin(1) < 0) Then
                        CR77Lib.oErr.CR_Msg(24, vbCritical, "Crítica")
                        txEnt1(d).SetFocus()
                        Exit Sub
                    End If
                    ' Example: 0800-1200 and 1300-1700 give (240 + 240) / 60 = 8 hours. Rest days
                    ' add 0, and the sum of the seven days is the weekly load.
                    vHoras(d) = If(chkDescanso(d).Value = vbUnchecked, (fIntervalo(vMin(0), vMin(1)) + fIntervalo(vMin(2), vMin(3))) / 60.0, 0)
                    nSemanal = nSemanal + vHoras(d)
                Next d
                ' The duplicate check runs only when adding. In edit mode the locked code makes
                ' the delete and insert below replace the same schedule.
                If liModoEdicao = 1 AndAlso fJaExiste("Horário já cadastrado!", "SELECT COUNT(*) FROM RGL_HORARIO WHERE CodEmpresa = ? AND CodHorario = ?", CR77Lib.P_EmpHorar, Trim(txCodHorario.Text)) Then Exit Sub
                Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass
                A_ADM.P_horCodHorario = Trim(txCodHorario.Text)
                ' Both modes write by deleting the old rows and inserting new ones: first the
                ' schedule row, then its seven days.
                CR77Lib.CR_fConsulta("DELETE FROM RGL_HORARIO WHERE CodEmpresa = ? AND CodHorario = ?", CR77Lib.P_EmpHorar, A_ADM.P_horCodHorario)
                ' The month counts five weeks' load (44 a week: 220 a month).
                CR77Lib.CR_fConsulta("INSERT INTO RGL_HORARIO (CodEmpresa, CodHorario, Descricao, CodGrupo, CHSemanal, CHMensal, Habilitado) VALUES (?, ?, ?, ?, ?, ?, ?)",
                            CR77Lib.P_EmpHorar, A_ADM.P_horCodHorario, Trim(txDescricao.Text), Split(cbGrupo.Text, " - ")(0), Math.Round(nSemanal, 2), Math.Round(nSemanal * 5, 2), CStr(chkDesabilitado.Value))
                CR77Lib.CR_fConsulta("DELETE FROM RGL_HORARIO_DIA WHERE CodHorario = ?", A_ADM.P_horCodHorario)
                For d = 0 To 6
                    For i As Integer = 0 To 3
                        ' The times are read again because vMin kept only the last day's values
                        ' after the check loop. The hours come from vHoras, computed there.
                        vMin(i) = fMinutos(CRLib80.CRBiblioteca.GetTextBoxValue(vTx(i)(d)))
                    Next
                    CR77Lib.CR_fConsulta("INSERT INTO RGL_HORARIO_DIA (CodHorario, DiaSemana, HoraInicioTurno1, HoraFimTurno1, HoraInicioTurno2, HoraFimTurno2, HorasDia, Descanso) VALUES (?, ?, ?, ?, ?, ?, ?, ?)",
                                A_ADM.P_horCodHorario, d + 1, fHoraSql(vMin(0)), fHoraSql(vMin(1)), fHoraSql(vMin(2)), fHoraSql(vMin(3)), Math.Round(vHoras(d), 4), chkDescanso(d).Value)
                Next d
                CR77Lib.oAudit.CR_Registra("Horários/" & IIf(liModoEdicao = 1, "Inclui", "Edita") & "/Horário: " & A_ADM.P_horCodHorario)
                CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crTBCancela)
            Case "CANCELA"
                sMostraEdicao(frEdicao, grCot, -1)
                liModoEdicao = 0
                sMostraGrid()
            Case "IMPRIME"
                ' The report is limited to the schedules of the current schedules' company.
                sImprimeRegistros(Me, Report1, lsUsrPrivInd, "{RGL_HORARIO.CodEmpresa} = '" & CR77Lib.P_EmpHorar & "'", "racdhr")
        End Select
Fim:
        MousePointer = VBRUN.MousePointerConstants.vbDefault
        Exit Sub
Trata_Erro:
        CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, vbCritical, "Operação", 0)
        Resume Fim
    End Sub

    ''' <summary>Minutes of the day as the hhmm number the table keeps (08:00 is 800); blank: NULL.</summary>
    Private Function fHoraSql(ByVal pMinutos As Integer) As Object
        If pMinutos < 0 Then Return DBNull.Value
        ' Example: 510 minutes gives 8 * 100 + 30 = 830.
        Return (pMinutos \ 60) * 100 + pMinutos Mod 60
    End Function
End Class
