''' <summary>
''' Shows a person's financial totals by competence period and subgroup in a three-column grid, and
''' closes from the toolbar's "SAI" button. On load, the form sets up the grid headers and then
''' calls sMostraGrid. sMostraGrid clears and refills the grid from one grouped database query. It
''' uses the person code from A_FCHREG and the company code from CR77Lib. Errors are handed to the
''' CR77Lib error routines.
''' </summary>
Friend Class fFichaFichaFinanc

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponents()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub InitializeComponents()
        MyBase.ObjectIsInitializing = True
        InitializeComponent()
        MyBase.ObjectIsInitializing = False
    End Sub

    Private Sub cmdOK_Click()
        VBLibrary.VB6Methods.Unload6(Me)
    End Sub

    Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado
        Dim Resp As Short

        On Error GoTo TrataErro
        ' Only the "SAI" key is handled; any other button key reaches Exit Sub with no action.
        Select Case Button.Key
            Case "SAI"
                VBLibrary.VB6Methods.Unload6(Me)
                Exit Sub
        End Select
        Exit Sub
TrataErro:
        ' Any error raised while handling the button is shown through the library's error display,
        ' and the handler then returns.
        Resp = CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Operação", False)
        Exit Sub
    End Sub

    Private Sub Form_Load() Handles MyBase.Load

    setaHelpContextID(Me)
    Me.Icon = FMDI.Icon

    Me.CRTBAR1.CR_MostraTitulo(HSIS.MostraTituloTBar)
    Me.CRTBAR1.CR_SetBarra("0000000")
    Me.Top = 2310
    Me.Left = 840
    With Me.grCot
        .Cols = 3
        ' The row count follows the grid's height, so a height of 2300 gives 10 rows; sMostraGrid
        ' later recomputes it with 235.
        .Rows = Me.grCot.Height / 230
        .FixedAlignment(0) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
        .FixedAlignment(1) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
        .FixedAlignment(2) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
        .ColWidth(0) = 1250
        .ColWidth(1) = 3750
        .ColWidth(2) = 2000
        ' Text writes to the current cell, so Row and Col are set before each header caption on
        ' fixed row 0.
        .Row = 0
        .Col = 0
        .Text = "Competência"
        .Col = 1
        .Text = "Denominação"
        .Col = 2
        .Text = "Valor"
    End With
    sMostraGrid()

End Sub

    Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
        ' Errors here are ignored so that they do not interrupt the unload.
        On Error Resume Next
        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass

        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault

    End Sub

    Private Sub sMostraGrid()
        'Essa rotina mostra as informações no grid conforme a pesquisa feita no BD
        Dim iLinha As Short : Dim iResp As Short : Dim sSql As String = "" : Dim oCrt As ADODB.Recordset : Dim dData As Object = Nothing

        On Error GoTo Trata_Erro
        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
        With grCot
            ' Setting Rows to 1 first drops every earlier data row and keeps only the header row.
            .Rows = 1
            .Rows = .Height / 235
        End With
        sSql = "SELECT finDataCompet, grrCodSubGrupo, gsgDenomGrupamento,"
        ' When BDClasse is 4, the monetary column is cast to double before the factors are
        ' applied.
        If HSIS.BDClasse = 4 Then
            ' Each detail value is scaled before summing; for example, 100 * 1 / 2 adds 50 to its
            ' period and subgroup total.
            sSql = sSql + " sum(Cast(finValorMonetario as double) * grrFatorMultipl / grrFatorDivisao) as Result"
        Else
            sSql = sSql + " sum(finValorMonetario * grrFatorMultipl / grrFatorDivisao) as Result"
        End If
        sSql = sSql + " FROM GRUPAMENTO, GRUPAMENTO_RUBRICA, FICHAFINANC_DETALHE"
        ' Quotes in the company code are doubled so an apostrophe stays inside the SQL literal;
        ' the person code is concatenated unquoted.
        sSql = sSql + " WHERE gsgCodEmpresa='" & Replace(CR77Lib.P_EmpRubrica, "'", "''") & "' AND grrCodEmpresa='" & Replace(CR77Lib.P_EmpRubrica, "'", "''") & "'"
        sSql = sSql + " AND gsgCodGrupo = 3 AND grrCodGrupo= 3"
        sSql = sSql + " AND gsgCodSubGrupo = grrCodSubGrupo"
        sSql = sSql + " AND grrCodigoRubrica = finCodigoRubrica AND finCodPessoa = " & A_FCHREG.P_frgCodPessoa
        sSql = sSql + " AND grrReferValor = 1"
        sSql = sSql + " GROUP BY finDataCompet, grrCodSubGrupo, gsgDenomGrupamento"
        ' Newest period first and subgroups ascending within it, so rows of the same period are
        ' adjacent for the blanking below.
        sSql = sSql + " ORDER BY finDataCompet DESC, grrCodSubGrupo ASC"
        oCrt = HSIS.BDConexao.Execute(sSql, Type.Missing, 0)

        If oCrt.EOF Then
        Else
            iLinha = 1
            While Not oCrt.EOF
                Me.grCot.Row = iLinha
                Me.grCot.Col = 0
                Me.grCot.ColAlignment(0) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
                ' A period such as 202403 is rendered as 2024/03 by the "####/00" mask.
                Me.grCot.Text = VBLibrary.VB6Methods.Format6(oCrt.Fields("finDataCompet").Value, "####/00", 0, 0)
                ' A repeated period is blanked so it shows only on its first row; dData starts as
                ' Nothing, so the first row keeps its period.
                If Me.grCot.Text = dData Then
                    Me.grCot.Text = ""
                Else
                    dData = Me.grCot.Text
                End If
                Me.grCot.Col = 1
                Me.grCot.ColAlignment(1) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
                Me.grCot.Text = oCrt.Fields("gsgDenomGrupamento").Value
                Me.grCot.Col = 2
                Me.grCot.ColAlignment(2) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignRightCenter
                ' The value is prefixed with 0 and passed through the library formatter, then
                ' masked; 1234.5 would show as 1,234.50.
                Me.grCot.Text = VBLibrary.VB6Methods.Format6((CR77Lib.oLib.CR_fFormataValor(0 & oCrt.Fields("Result").Value)), "#,##0.00", 0, 0)
                iLinha = iLinha + 1
                ' The grid grows one row whenever the next line would pass the last row, so
                ' results beyond the visible height still fit.
                If iLinha > Me.grCot.Rows - 1 Then Me.grCot.Rows = iLinha + 1
                oCrt.MoveNext()
            End While
        End If
        If Not oCrt Is Nothing Then oCrt.Close()
        oCrt = Nothing
        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Exit Sub


Trata_Erro:
        iResp = CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString(), False, "Exibição da Tela")
        ' A reply of 5 resumes at the statement after the failing one; otherwise the recordset is
        ' released and the pointer restored.
        If iResp = 5 Then Resume Next
        If Not oCrt Is Nothing Then
            ' The open state is checked first, because closing a recordset that is not open raises
            ' an ADO error.
            If (oCrt.State And ADODB.ObjectStateEnum.adStateOpen) <> 0 Then oCrt.Close()
        End If
        oCrt = Nothing
        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault

    End Sub

End Class
