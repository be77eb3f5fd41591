' Read-only form that lists one schedule's hours per weekday. On load it lays out a seven-column
' grid with a header row, and then sMostraGrid fills it. sMostraGrid builds a query filtered by
' P_EmpHorar and A_FCHREG.P_frgCodHorario, has oSQL translate it, and runs the result on
' HSIS.BDConexao. The first record supplies the monthly and weekly totals, and each record becomes
' one grid row in weekday order. Errors go through oErr.CR_ExibeErros, and the toolbar's "SAI" key
' closes the form.
Imports VBLibrary

Partial Friend Class fFichaJornada

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        InitializeComponents()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub InitializeComponents()
        MyBase.ObjectIsInitializing = True
        InitializeComponent()
        MyBase.ObjectIsInitializing = False
    End Sub

    ''' <summary>
    ''' Only the "SAI" key does anything; the form is unloaded, and every other key is ignored.
    ''' </summary>
    Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado
        On Error GoTo TrataErro

        Select Case Button.Key
            Case "SAI"
                VB6Methods.Unload6(Me)
        End Select

        Exit Sub
TrataErro:
        Dim VbMsgBoxResult_Sistemico As Short
        VbMsgBoxResult_Sistemico = oErr.CR_ExibeErros(Err.Number, Err.Description, MsgBoxStyle.Critical, "Operação", 0)

    End Sub


    ''' <summary>
    ''' Grid columns, widths and headers are set here before sMostraGrid runs, so the fill loop can
    ''' write straight into rows 1 and up.
    ''' </summary>
    Private Sub Form_Load() Handles MyBase.Load

        setaHelpContextID(Me)
        Me.Icon = fMDI.Icon
        CRTBAR1.CR_MostraTitulo(HSIS.MostraTituloTBar)
        CRTBAR1.CR_SetBarra("0000000")

        ' The form opens at this fixed position rather than centred.
        Me.Top = 2310
        Me.Left = 225

        'GRADE DE HORÁRIOS
        grCot.Cols = 7
        ' The initial row count comes from the grid height, so a height of 2300 gives 2300 / 230 =
        ' 10 rows, counting header row 0.
        grCot.Rows = CInt(grCot.Height / 230)

        grCot.set_FixedAlignment(0, MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
        grCot.set_FixedAlignment(1, MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
        grCot.set_FixedAlignment(2, MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
        grCot.set_FixedAlignment(3, MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
        grCot.set_FixedAlignment(4, MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
        grCot.set_FixedAlignment(5, MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
        grCot.set_FixedAlignment(6, MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)

        grCot.set_ColWidth(0, 1250)
        grCot.set_ColWidth(1, 1250)
        grCot.set_ColWidth(2, 1250)
        grCot.set_ColWidth(3, 1250)
        grCot.set_ColWidth(4, 1250)
        grCot.set_ColWidth(5, 1250)
        grCot.set_ColWidth(6, 1250)

        ' Text writes to the cell picked by the current Row and Col, so each header is set by
        ' moving that cursor along row 0.
        grCot.Row = 0
        grCot.Col = 0
        grCot.Text = "Dia"
        grCot.Col = 1
        grCot.Text = "In. Turno 1"
        grCot.Col = 2
        grCot.Text = "Fim Turno 1"
        grCot.Col = 3
        grCot.Text = "In. Turno 2"
        grCot.Col = 4
        grCot.Text = "Fim Turno 2"
        grCot.Col = 5
        grCot.Text = "Descanso"
        grCot.Col = 6
        grCot.Text = "Horas Dia"

        sMostraGrid()
    End Sub

    Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
        On Error Resume Next
        Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass
        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
    End Sub


    ''' <summary>
    ''' Clears and refills grCot and the two hours textboxes from the database, always restoring the
    ''' mouse pointer and closing the recordset on exit.
    ''' </summary>
    Private Sub sMostraGrid()

        On Error GoTo TrataErro

        Dim rs As ADODB.Recordset
        Dim linha, iRet As Short
        Dim SQL As String = ""

        Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass

        ' Setting Rows to 1 drops all old data rows, and the grid is then regrown to fit its
        ' height, so 2350 / 235 gives 10 rows.
        With grCot
            .Rows = 1
            .Rows = CInt(.Height / 235)
        End With

        ' The inner join keeps only schedules whose group exists. The left join still returns the
        ' schedule when it has no day rows, and then DiaSemana is null. The $[ ] markers and @ are
        ' left for oSQL.CR_Traduz to handle.
        SQL = "SELECT H.*, HD.*, HG.* "
        SQL = SQL & " FROM ((RGL_HORARIO H INNER JOIN RGL_GRUPO_HORARIO HG"
        SQL = SQL & " ON (H.CodEmpresa = HG.CodEmpresa"
        SQL = SQL & " AND H.CodGrupo = HG.CodGrupo))"
        SQL = SQL & " LEFT JOIN RGL_HORARIO_DIA HD"
        SQL = SQL & " ON H.CodHorario = HD.CodHorario@)"
        SQL = SQL & " WHERE H.CodEmpresa  =$[" & P_EmpHorar
        SQL = SQL & "] AND H.CodHorario = $[" & A_FCHREG.P_frgCodHorario
        SQL = SQL & "] ORDER BY HD.DiaSemana ASC"

        With oSQL
            ' If translation fails, error 1019 is shown with the generated SQL and control jumps
            ' to cleanup with rs still Nothing.
            If .CR_Traduz(SQL, False) Then
                rs = HSIS.BDConexao.Execute(.CR_SQLGerado)
            Else
                iRet = oErr.CR_ExibeErros(1019, .CR_MsgErro & vbNewLine & .CR_SQLGerado, MsgBoxStyle.Critical, "Exibição da Tela", 0)
                GoTo Saida
            End If
        End With

        ' With no records the grid stays empty and the textboxes keep their previous contents.
        If rs.EOF Then
        Else

            ' Prefixing "0" turns a null field into "0", so formatting never gets a null, and the
            ' totals are read from the first record only.
            txHorasFisicas.Text = VB6Methods.Format6(oLib.CR_fFormataValor(0 & rs.Fields("CHMensal").Value), "#,##0.00", 0, 0)
            txHorasSemanais.Text = VB6Methods.Format6(oLib.CR_fFormataValor(0 & rs.Fields("CHSemanal").Value), "#,##0.00", 0, 0)

            ' Data starts at row 1 because row 0 holds the headers.
            linha = 1
            Do While (Not rs.EOF)

                'preenche a linha da grid
                grCot.Row = linha

                'dia da semana
                grCot.Col = 0
                grCot.set_ColAlignment(0, MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)

                ' Weekday codes run from 1 = Domingo to 7 = Sábado. A null code becomes 0, matches
                ' no case and leaves the cell unwritten.
                Select Case If(IsDBNull(rs.Fields("DiaSemana").Value), 0, rs.Fields("DiaSemana").Value)
                    Case 1
                        grCot.Text = "Domingo"
                    Case 2
                        grCot.Text = "Segunda"
                    Case 3
                        grCot.Text = "Terça"
                    Case 4
                        grCot.Text = "Quarta"
                    Case 5
                        grCot.Text = "Quinta"
                    Case 6
                        grCot.Text = "Sexta"
                    Case 7
                        grCot.Text = "Sábado"
                End Select

                grCot.Col = 1
                grCot.set_ColAlignment(1, MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
                grCot.Text = VB6Methods.Format6(rs.Fields("HoraInicioTurno1").Value, "00:00", 0, 0)

                grCot.Col = 2
                grCot.set_ColAlignment(2, MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
                grCot.Text = VB6Methods.Format6(rs.Fields("HoraFimTurno1").Value, "00:00", 0, 0)

                grCot.Col = 3
                grCot.set_ColAlignment(3, MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
                grCot.Text = VB6Methods.Format6(rs.Fields("HoraInicioTurno2").Value, "00:00", 0, 0)

                grCot.Col = 4
                grCot.set_ColAlignment(4, MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
                grCot.Text = VB6Methods.Format6(rs.Fields("HoraFimTurno2").Value, "00:00", 0, 0)

                grCot.Col = 5
                grCot.set_ColAlignment(5, MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
                ' A null or 0 gives "0" or "00", which compares equal to 0 and shows "Não"; any
                ' other value shows "Sim".
                If 0 & rs.Fields("Descanso").Value = 0 Then
                    grCot.Text = "Não"
                Else
                    grCot.Text = "Sim"
                End If

                grCot.Col = 6
                grCot.set_ColAlignment(6, MSFlexGridLib.AlignmentSettings.flexAlignRightCenter)
                ' Daily hours are shown with four decimals and right-aligned, unlike the centred
                ' time columns.
                grCot.Text = VB6Methods.Format6(oLib.CR_fFormataValor(0 & rs.Fields("HorasDia").Value), "#,##0.0000", 0, 0)

                linha = linha + 1

                ' When the records outnumber the preset rows, the grid grows one row at a time so
                ' a row always exists for the next record.
                If linha > grCot.Rows - 1 Then
                    grCot.Rows = linha + 1
                End If

                rs.MoveNext()
                ' Lets the window repaint and respond while a long recordset is being read.
                VB6Methods.DoEvents6()

            Loop
        End If

' Cleanup is reached from the normal path, from a failed translation and from the error handler,
' so rs may be Nothing or already closed here.
Saida:
        If Not rs Is Nothing AndAlso rs.State = ADODB.ObjectStateEnum.adStateOpen Then rs.Close()
        rs = Nothing
        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
        Exit Sub
TrataErro:
        iRet = oErr.CR_ExibeErros(Err.Number, Err.Description, MsgBoxStyle.Critical, "Exibição da Tela", 0)
        ' A dialog result of 5 continues with the statement after the one that failed; any other
        ' result goes to cleanup.
        If iRet = 5 Then
            Resume Next
        End If
        Resume Saida

    End Sub
End Class
