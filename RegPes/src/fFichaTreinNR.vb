' Lists the training rows stored for one person code in a grid and closes the form from its
' toolbar. On load, the form sets the toolbar, its position and the grid header, then calls
' sMostraGrid. sMostraGrid reads TREINAM_NR with a parameterized command keyed by
' A_FCHREG.P_frgCodPessoa and writes one grid row per record. It closes the recordset and restores
' the pointer on every exit path.
Imports CRToolBar80.CRTBAR

Partial Friend Class fFichaTreinNR
    Inherits VBLibrary.VB6Form

    Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado
        On Error GoTo TrataErro

        ' Only the "SAI" key is acted on. Any other button key does nothing.
        Select Case Button.Key
            Case "SAI"
                Call VBLibrary.VB6Methods.Unload6(Me)
        End Select
        Exit Sub
TrataErro:
        Call CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Operação", 0)
    End Sub
    Private Sub Form_Load() Handles MyBase.Load

        CR77Lib.setaHelpContextID(Me)

        Me.Icon = CR77LibView.FMDI.Icon

        Call CRTBAR1.CR_MostraTitulo(CR77LibLogin.HSIS.MostraTituloTBar)
        Call CRTBAR1.CR_SetBarra("0000000")


        Me.Top = 154 * 15
        Me.Left = 30 * 15

        With Me.grCot
            .Cols = 5
            ' This starting row count fills the grid's height and is recomputed by sMostraGrid
            ' with a divisor of 235.
            .Rows = (Me.grCot.Height / 230)

            .set_FixedAlignment(0, 4)
            .set_FixedAlignment(1, 4)
            .set_FixedAlignment(2, 4)
            .set_FixedAlignment(3, 4)
            .set_FixedAlignment(4, 4)

            .set_ColWidth(0, (1250))
            .set_ColWidth(1, (1500))
            .set_ColWidth(2, (3750))
            .set_ColWidth(3, (750))
            .set_ColWidth(4, (875))

            ' Row 0 is the header row. Data rows start at 1 in sMostraGrid, so these captions are
            ' not overwritten.
            .Row = 0
            .Col = 0
            .Text = "Data"
            .Col = 1
            .Text = "Cód.Norma"
            .Col = 2
            .Text = "Denominação"
            .Col = 3
            .Text = "Local"
            .Col = 4
            .Text = "Crg. Hor."

        End With
        Call sMostraGrid()

    End Sub

    Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload

        On Error Resume Next

        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass

        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
    End Sub

    Private Sub sMostraGrid()
        Dim iLinha As Short
        Dim sSql As String = ""
        Dim RST As ADODB.Recordset
        Dim oCmd As ADODB.Command
        Dim iRetErr As Short
        On Error GoTo Trata_Erro
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
        With Me.grCot
            ' The grid drops to the header row and is then sized from its height. For example, a
            ' height of 2350 gives 10 rows, all of them blank before filling.
            .Rows = 1
            .Rows = (Me.grCot.Height / 235)
        End With

        sSql = "SELECT * "
        sSql = sSql & "FROM TREINAM_NR "
        sSql = sSql & "WHERE tnrCodPessoa = ?"

        oCmd = New ADODB.Command
        oCmd.ActiveConnection = CR77LibLogin.HSIS.BDConexao
        oCmd.CommandType = ADODB.CommandTypeEnum.adCmdText
        oCmd.CommandText = sSql
        ' The person code binds to the single ? placeholder as an integer input.
        oCmd.Parameters.Append(oCmd.CreateParameter("tnrCodPessoa", ADODB.DataTypeEnum.adInteger, ADODB.ParameterDirectionEnum.adParamInput, 0, A_FCHREG.P_frgCodPessoa))

        RST = oCmd.Execute()

        ' If there are no records, the grid keeps only blank rows and execution jumps straight to
        ' cleanup.
        If RST.EOF Then
            GoTo Sai_Muda_Mouse
        End If

        iLinha = 1

        Do While Not RST.EOF

            Me.grCot.Row = iLinha
            Me.grCot.Col = 0
            grCot.set_ColAlignment(0, 4)
            Me.grCot.Text = VBLibrary.VB6Methods.Format6(RST.Fields("tnrData").Value, "dd/mm/yyyy", 0, 0) & vbNullString

            Me.grCot.Col = 1
            grCot.set_ColAlignment(1, 4)
            Me.grCot.Text = "" & RST.Fields("tnrCodNorRegul").Value

            Me.grCot.Col = 2
            grCot.set_ColAlignment(2, 2)
            Me.grCot.Text = "" & RST.Fields("tnrDenominacao").Value

            Me.grCot.Col = 3
            grCot.set_ColAlignment(3, 4)
            ' A value of 1 shows "Interno". Any other value shows "Externo".
            Me.grCot.Text = If(RST.Fields("tnrIntExt").Value = 1, "Interno", "Externo")

            Me.grCot.Col = 4
            grCot.set_ColAlignment(4, 7)
            ' Prefixing "0" turns an empty value into "0", and "8" becomes "08", before the value
            ' is formatted with two decimals.
            Me.grCot.Text = VBLibrary.VB6Methods.Format6(CR77Lib.oLib.CR_fFormataValor(0 & RST.Fields("tnrCargaHoraria").Value), "#,##0.00", 0, 0)

            iLinha = iLinha + 1

            ' The grid grows whenever the next row would not fit. With 10 rows, writing row 9
            ' makes iLinha 10, so Rows becomes 11. This keeps one empty row after the last record.
            If iLinha > Me.grCot.Rows - 1 Then
                Me.grCot.Rows = iLinha + 1
            End If

            RST.MoveNext()

        Loop

        GoTo Sai_Muda_Mouse
Trata_Erro:
        iRetErr = CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Exibição da Tela")

        ' An ignore answer resumes after the failing line. Any other answer goes to cleanup.
        If iRetErr = vbIgnore Then
            Resume Next
        Else
            Resume Sai_Muda_Mouse
        End If

Sai_Muda_Mouse:
        ' RST is Nothing when the failure came before Execute returned.
        If Not RST Is Nothing Then
            RST.Close()
        End If

        RST = Nothing

        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Exit Sub
    End Sub
End Class
