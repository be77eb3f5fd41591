''' <summary>
''' Shows a grid listing the CIPA membership history of the person whose code is in
''' A_FCHREG.P_frgCodPessoa. Form_Load sets up the toolbar, the form position and a four-column grid
''' with header row 0. It then calls sMostraGrid, which runs one parameterized query and writes one
''' grid row per record, newest start date first. A toolbar click on the "SAI" key unloads the form.
''' </summary>
Friend Class fFichaPartCIPA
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
    ''' Only the "SAI" key is handled, and any other key does nothing; errors are shown through
    ''' CR_ExibeErros.
    ''' </summary>
    Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado
        On Error GoTo Trata_Erro

        Select Case Button.Key
            Case Is = "SAI"
                VBLibrary.VB6Methods.Unload6(Me)
        End Select

        Exit Sub
Trata_Erro:

        Call CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Operação", 0)
    End Sub

    Private Sub Form_Load() Handles MyBase.Load
        CR77Lib.setaHelpContextID(Me)
        Me.Icon = CR77LibView.FMDI.Icon
        Call CRTBAR1.CR_MostraTitulo(CR77LibLogin.HSIS.MostraTituloTBar)

        Dim sBarra As String

        sBarra = "0000000"

        CRTBAR1.CR_SetBarra(sBarra)
        Me.Top = 2310
        Me.Left = 1035

        grCot.Cols = 4
        ' The row count comes from the grid height, so the grid fills its visible area; for
        ' example, a Height of 2300 gives 10 rows.
        grCot.Rows = CInt(grCot.Height / 230)

        grCot.set_FixedAlignment(0, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
        grCot.set_FixedAlignment(1, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
        grCot.set_FixedAlignment(2, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
        grCot.set_FixedAlignment(3, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)

        grCot.set_ColWidth(0, 1250)
        grCot.set_ColWidth(1, 3125)
        grCot.set_ColWidth(2, 1250)
        grCot.set_ColWidth(3, 1250)

        ' The header captions sit in fixed row 0, and their column order must match the order in
        ' which sMostraGrid fills columns 0 to 3.
        grCot.Row = 0
        grCot.Col = 0
        grCot.Text = "Inic.Mandato"

        grCot.Col = 1
        grCot.Text = "Cargo"

        grCot.Col = 2
        grCot.Text = "Fim Mandato"

        grCot.Col = 3
        grCot.Text = "Fim Estabil."

        Call sMostraGrid()
    End Sub

    Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
        On Error Resume Next

        ' The hourglass is replaced by the default pointer at once, so the pointer ends as the
        ' default.
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
    End Sub
    Private Sub sMostraGrid()
        Dim iPosição As Short
        Dim sSQL As String
        Dim oRs As ADODB.Recordset
        Dim oCmd As ADODB.Command
        Dim iTrata As Short

        On Error GoTo Trata_Erro
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass

        With grCot
            ' Setting Rows to 1 first clears any data rows from an earlier fill before the grid is
            ' resized; a Height of 2350 gives 10 rows.
            .Rows = 1
            .Rows = CInt(.Height / 235)
        End With

        sSQL = "SELECT C.cipDataInicio, CM.cipCodCargoCipa,"
        sSQL = sSQL & " CM.cipDataFimMandato, CM.cipDataFimEstabilidade,"
        sSQL = sSQL & " CadDenominacao FROM SAU_CIPA C,SAU_CIPA_MEMBRO CM,CARGOCIP "
        ' The ? placeholder is bound to the single parameter appended below, and DESC puts the
        ' most recent mandate first.
        sSQL = sSQL & " WHERE CM.cipCodPessoa = ?"
        sSQL = sSQL & " AND CM.cipCodEmpresa = C.cipCodEmpresa"
        sSQL = sSQL & " AND CM.cipCodCipa = C.cipCodCipa"
        sSQL = sSQL & " AND CM.cipCodCargoCIPA=CARGOCIP.cadCodDetAssunto"
        sSQL = sSQL & " ORDER BY C.cipDataInicio DESC"

        oCmd = New ADODB.Command
        oCmd.ActiveConnection = CR77LibLogin.HSIS.BDConexao
        oCmd.CommandText = sSQL
        ' The person code is sent as a varchar input of up to 50 characters.
        oCmd.Parameters.Append(oCmd.CreateParameter("cipCodPessoa", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 50, CStr(A_FCHREG.P_frgCodPessoa)))
        oRs = oCmd.Execute()
        ' With no records, the grid keeps its blank rows and only the cleanup runs.
        If oRs.EOF = True Then
            GoTo Final
        End If

        ' Data starts at row 1, below the header.
        iPosição = 1

        While oRs.EOF = False
            With grCot
                .Row = iPosição
                .Col = 0
                .set_ColAlignment(0, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
                .Text = VBLibrary.VB6Methods.Format6(oRs.Fields("cipDataInicio").Value, "dd/mm/yyyy", 0, 0)

                .Col = 1
                .set_ColAlignment(1, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom)
                .Text = CStr(oRs.Fields("cadDenominacao").Value)

                .Col = 2
                .set_ColAlignment(2, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
                .Text = VBLibrary.VB6Methods.Format6(oRs.Fields("cipDataFimMandato").Value, "dd/mm/yyyy", 0, 0)

                .Col = 3
                .set_ColAlignment(3, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
                .Text = VBLibrary.VB6Methods.Format6(oRs.Fields("cipDataFimEstabilidade").Value, "dd/mm/yyyy", 0, 0)
            End With

            iPosição = (iPosição + 1)
            ' The grid grows one row at a time so the next write always has a row; with Rows = 10,
            ' filling row 9 makes iPosição 10, which is greater than 9, so Rows becomes 11.
            If iPosição > (grCot.Rows - 1) Then
                grCot.Rows = iPosição + 1
            End If

            oRs.MoveNext()
        End While

Final:
        ' oRs is Nothing if the error happened before Execute returned.
        If oRs Is Nothing = False Then
            oRs.Close()
        End If
        oRs = Nothing

        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Exit Sub
Trata_Erro:

        ' A result of 5 resumes at the statement after the failing one; any other result jumps to
        ' Final, which closes the recordset and restores the pointer.
        iTrata = CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Exibição da Tela")

        If iTrata = 5 Then
            Resume Next
        End If
        Resume Final
    End Sub
End Class
