' Displays the vacation periods recorded in HIST_FERIAS_GOZO for one person and one
' acquisitive-period start date. Form_Load takes the person code and dates from A_FCHREG, builds
' an eight-column grid header, then calls sMostraGrid. sMostraGrid queries the table and fills one
' grid row per record, ordered by period number. The toolbar's only handled key closes the form,
' and both the toolbar and query paths report errors through oErr.
Imports VBLibrary
Friend Class fFichaPerGozo
    Inherits VBLibrary.VB6Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponents()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub InitializeComponents()
        Me.ObjectIsInitializing = True
        InitializeComponent()
        Me.ObjectIsInitializing = False
    End Sub

    ''' <summary>
    ''' Only the "SAI" key is acted on; any other button key falls through the Select and does
    ''' nothing.
    ''' </summary>
    Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado
        On Error GoTo TrataErro

        Select Case Button.Key
            Case "SAI"
                VB6Methods.Unload6(Me)

        End Select

        Exit Sub
TrataErro:
        ' Any error raised while unloading is reported as critical through CR_ExibeErros under the
        ' "Operação" caption.
        Dim lAux As Short = oErr.CR_ExibeErros(Err.Number, Err.Description, vbCritical, "Operação", 0)
    End Sub

    Private Sub Form_Load() Handles MyBase.Load

        CR77Lib.setaHelpContextID(Me)

        Me.Icon = FMDI.Icon

        CRTBAR1.CR_MostraTitulo(HSIS.MostraTituloTBar)
        Me.CRTBAR1.CR_SetBarra("0000000")

        Me.Top = 2310
        Me.Left = 225

        ' txeData must be filled before sMostraGrid runs, because its text is the
        ' acquisitive-period filter of the query.
        Me.txeData.Text = A_FCHREG.P_frgData
        Me.txeData1.Text = A_FCHREG.P_frgData1

        Me.grCot.Cols = 8
        ' Row count follows the grid height, so a height of 2300 gives 10 rows, with row 0 as the
        ' header.
        Me.grCot.Rows = Me.grCot.Height / 230

        Me.grCot.FixedAlignment(0) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
        Me.grCot.FixedAlignment(1) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
        Me.grCot.FixedAlignment(2) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
        Me.grCot.FixedAlignment(3) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
        Me.grCot.FixedAlignment(4) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
        Me.grCot.FixedAlignment(5) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
        Me.grCot.FixedAlignment(6) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
        Me.grCot.FixedAlignment(7) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter

        Me.grCot.ColWidth(0) = 1125
        Me.grCot.ColWidth(1) = 1125
        Me.grCot.ColWidth(2) = 1125
        Me.grCot.ColWidth(3) = 1125
        Me.grCot.ColWidth(4) = 625
        Me.grCot.ColWidth(5) = 750
        Me.grCot.ColWidth(6) = 1125
        Me.grCot.ColWidth(7) = 1250

        ' Headers are written by moving the current cell across row 0; their order must match the
        ' column order sMostraGrid fills.
        Me.grCot.Row = 0
        Me.grCot.Col = 0
        Me.grCot.Text = "Nro.Período"
        Me.grCot.Col = 1
        Me.grCot.Text = "Início"
        Me.grCot.Col = 2
        Me.grCot.Text = "Fim"
        Me.grCot.Col = 3
        Me.grCot.Text = "Retorno"
        Me.grCot.Col = 4
        Me.grCot.Text = "Abono"
        Me.grCot.Col = 5
        Me.grCot.Text = "Adto.13."
        Me.grCot.Col = 6
        Me.grCot.Text = "Pagto."
        Me.grCot.Col = 7
        Me.grCot.Text = "Dias Gozados"

        sMostraGrid()

    End Sub

    Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
        On Error Resume Next
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
    End Sub

    Private Sub sMostraGrid()

        Dim rs As ADODB.Recordset
        Dim sSQL As String = ""

        Dim lNumRec As Short

        On Error GoTo TrataErro

        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass

        With Me.grCot
            ' Dropping to a single row discards rows from any earlier fill and keeps only the
            ' header, then blank rows are re-added from the height.
            .Rows = 1
            .Rows = .Height / 235
        End With

        sSQL = "SELECT * FROM HIST_FERIAS_GOZO "
        ' The person code and formatted date are concatenated straight into the SQL text;
        ' CR_FormatData shapes the date for the database kind held in HSIS.BDClasse.
        sSQL = sSQL & " WHERE hfgCodPessoa = " & A_FCHREG.P_frgCodPessoa
        sSQL = sSQL & " AND hfgInicPerAquisitivo = " & oLib.CR_FormatData(Me.txeData.Text, HSIS.BDClasse)
        sSQL = sSQL & " ORDER BY hfgNroPeriodoGozo ASC"
        rs = HSIS.BDConexao.Execute(sSQL, , 0)

        ' Data starts at row 1, just below the header row.
        lNumRec = 1

        While Not rs.EOF
            Me.grCot.Row = lNumRec
            Me.grCot.Col = 0
            Me.grCot.ColAlignment(0) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
            ' Prefixing "" turns the field into a string, so a null value shows as an empty cell.
            Me.grCot.Text = "" & rs.Fields("hfgNroPeriodoGozo").Value
            Me.grCot.Col = 1
            Me.grCot.ColAlignment(1) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
            Me.grCot.Text = "" & VB6Methods.Format6(rs.Fields("hfgInicUsofruicao").Value, "dd/mm/yyyy", 0, 0)
            Me.grCot.Col = 2
            Me.grCot.ColAlignment(2) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
            Me.grCot.Text = "" & VB6Methods.Format6(rs.Fields("hfgFimUsofruicao").Value, "dd/mm/yyyy", 0, 0)
            Me.grCot.Col = 3
            Me.grCot.ColAlignment(3) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
            Me.grCot.Text = "" & VB6Methods.Format6(rs.Fields("hfgDataRetorno").Value, "dd/mm/yyyy", 0, 0)
            Me.grCot.Col = 4
            Me.grCot.ColAlignment(4) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
            ' A flag of zero shows "Não" and any other value shows "Sim".
            Me.grCot.Text = If(rs.Fields("hfgAbonoPecuniario").Value = 0, "Não", "Sim")
            Me.grCot.Col = 5
            Me.grCot.ColAlignment(5) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
            Me.grCot.Text = If(rs.Fields("hfgAdto13Salario").Value = 0, "Não", "Sim")
            Me.grCot.Col = 6
            Me.grCot.ColAlignment(6) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
            Me.grCot.Text = "" & VB6Methods.Format6(rs.Fields("hfgDataPagamento").Value, "dd/mm/yyyy", 0, 0)
            Me.grCot.Col = 7
            Me.grCot.ColAlignment(7) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
            Me.grCot.Text = "" & rs.Fields("hfgDiasGozados").Value

            lNumRec = lNumRec + 1
            ' This keeps a spare row for the next record: with 10 rows, filling row 9 makes
            ' lNumRec 10, which is above 9, so Rows becomes 11.
            If lNumRec > Me.grCot.Rows - 1 Then
                Me.grCot.Rows = lNumRec + 1
            End If

            rs.MoveNext()

        End While

' Cleanup is reached both after the loop and through Resume Fim; it closes the recordset if one
' was opened and restores the cursor.
Fim:

        If Not rs Is Nothing Then
            rs.Close()
        End If
        rs = Nothing

        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault

        Exit Sub

TrataErro:

        ' A result of 5 resumes at the statement after the failing one; any other result jumps to
        ' the cleanup at Fim.
        Select Case oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Atualização")

            Case 5
                Resume Next

        End Select

        Resume Fim

    End Sub
End Class
