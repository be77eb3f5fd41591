''' <summary>
''' Lists union directors for the current company in a grid grouped by union, and drives the
''' include, edit, delete and print actions from a toolbar. Form_Load connects the data object
''' oDirSin to the session database, reads the privilege key, builds the two heading rows with
''' sMontaCabGrid and fills the grid with sMostraGrid. Each action, and a double click, first checks
''' the user's privilege. It then reads the current row's hidden column 7 (person), column 6 (union)
''' and column 3 (mandate start) into the P_dsi globals before opening another form. After a modal
''' form closes or a record is deleted, sMostraGrid runs again with the order kept in liOrdem.
''' </summary>
Friend Class fDirSind
  Inherits VBLibrary.VB6Form
  ''' <summary>
  ''' Shared data object. sMostraGrid uses it as a cursor over the result set through MontaSet_G,
  ''' LeProximo and Retorno, and the delete action reuses it to set the key fields and call Exclui.
  ''' </summary>
  Dim oDirSin As New oDirSind
  ''' <summary>
  ''' Set to True only while Form_Load fills the grid for the first time.
  ''' </summary>
  Dim lfLoading As Short
  Dim liNroFilial As Short
  ''' <summary>
  ''' Person filter copied into oDirSin.CodPessoa on every grid fill and reset to 0 on unload.
  ''' </summary>
  Dim lCodPessoa As Integer
  ''' <summary>
  ''' Order index last chosen through optOrdem1. Every refresh after include, edit or delete passes
  ''' it back to sMostraGrid, so the chosen ordering is kept.
  ''' </summary>
  Dim liOrdem As Integer
  Public optOrdem1 As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
  ''' <summary>
  ''' Privilege key filled in Form_Load and passed to every CR_f76ChecaUsrPriv check in this form.
  ''' </summary>
  Private lsUsrPrivInd As String = ""

  <System.Diagnostics.DebuggerNonUserCode()> _
  Public Sub New()
    MyBase.New()
    InitializeComponents()
  End Sub

  <System.Diagnostics.DebuggerNonUserCode()> _
  Protected Overrides Sub InitializeComponents()
    Me.ObjectIsInitializing = True
    InitializeComponent()
    optOrdem1 = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {optOrdem1_002, optOrdem1_001, optOrdem1_000})
    Me.ObjectIsInitializing = False
  End Sub

  ''' <summary>
  ''' Dispatches on the toolbar button key. A run-time error in any branch jumps to trata, which
  ''' reports it and resumes at finaliza so the mouse pointer returns to default.
  ''' </summary>
  Private Sub CRTBAR1_Clicado(Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado
    Dim liMatrHist As Integer

    On Error GoTo trata
    Select Case Button.Key
      Case "SAI"
        VBLibrary.VB6Methods.Unload6(Me)
        Exit Sub
      Case "INCLUI"
        If Not CR_f76ChecaUsrPriv(lsUsrPrivInd, cr_altera, 0) Then
          Exit Sub
        End If
        ' Mode 1 opens fDirSindGr for a new record; the edit paths use mode 0 with the key globals
        ' filled in.
        P_dsiModoAbre = 1
        'Chama a tela de inclusão de itens
        fDirSindGr.Show(1, Nothing)
        ' Show(1, ...) is modal, so DoEvents, Refresh and the grid rebuild run only after
        ' fDirSindGr closes, and the rebuilt grid shows the database as it is then.
        VBLibrary.VB6Methods.DoEvents6()
        Me.Refresh()
        'Atualiza os dados na tela MDI
        sMostraGrid(liOrdem)
      Case "EDITA"
        If Not CR_f76ChecaUsrPriv(lsUsrPrivInd, cr_altera, 0) Then
          Exit Sub
        End If
        'Obtem item selecionado
        GrDirSind.Col = 7
        If Trim(GrDirSind.Text) = "" Then
          Exit Sub
        End If
        P_dsiModoAbre = 0
        ' The key handed over is the person (column 7), the union (column 6) and the mandate start
        ' as displayed dd/mm/yyyy text (column 3).
        P_dsiCodPessoa = GrDirSind.Text
        GrDirSind.Col = 6
        P_dsiCodSindicato = GrDirSind.Text
        GrDirSind.Col = 3
        P_dsiDtInicioMandato = GrDirSind.Text
        fDirSindGr.Show(1, Nothing)
        VBLibrary.VB6Methods.DoEvents6()
        Me.Refresh()
        sMostraGrid(liOrdem)
        ' Presses the toolbar's recupera button programmatically once the grid has been rebuilt.
        CRTBAR1.CR_ClicaBotao(cr_recupera)
        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
      Case "EXCLUI"
        If Not CR_f76ChecaUsrPriv(lsUsrPrivInd, cr_exclui, 0) Then
          Exit Sub
        End If
        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
        ' Before asking for confirmation, puts the toolbar in the same state that CANCELA sets.
        CRTBAR1.CR_SetBotao(cr_novo, cr_desabilitado)
        CRTBAR1.CR_SetBotao(cr_recupera, cr_desabilitado)
        CRTBAR1.CR_SetBotao(cr_inclui, cr_desabilitado)
        CRTBAR1.CR_SetBotao(cr_salva, cr_habilitado)
        CRTBAR1.CR_SetBotao(cr_exclui, cr_habilitado)
        ' Only a vbYes reply deletes; any other answer leaves the record and the grid untouched.
        If CR77Lib.oErr.CR_Msg(12, 292, "Exclusão") = vbYes Then
          MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
          ' Reads the same three key columns as EDITA from the current row.
          GrDirSind.Col = 7
          P_dsiCodPessoa = GrDirSind.Text
          GrDirSind.Col = 6
          P_dsiCodSindicato = GrDirSind.Text
          GrDirSind.Col = 3
          P_dsiDtInicioMandato = GrDirSind.Text
          With oDirSin
            ' CInt raises an error for a blank or non-numeric column 7, which sends control to
            ' trata before Exclui is called.
            .CodPessoa = CInt(P_dsiCodPessoa)
            .CodEmpresa = HSIS.CodEmpresa
            .CodSindicato = P_dsiCodSindicato
            .DtInicioMandato = P_dsiDtInicioMandato
            .Exclui()
            ' The audit entry names the person by external registration number, looked up from the
            ' same person code after Exclui returns.
            liMatrHist = oModObj.CR_fGetMatrExterna(CInt(P_dsiCodPessoa))
            oAudit.CR_Registra("Dirigentes Sindicais/Exclui/Matr.: " & liMatrHist)
          End With
          'Atualiza a grid
          sMostraGrid(liOrdem)
          MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        End If
      Case "CANCELA"
        ' Turns novo, recupera and inclui off and salva and exclui on; GrDirSind_Click turns the
        ' first three back on and salva off.
        CRTBAR1.CR_SetBotao(cr_novo, cr_desabilitado)
        CRTBAR1.CR_SetBotao(cr_recupera, cr_desabilitado)
        CRTBAR1.CR_SetBotao(cr_inclui, cr_desabilitado)
        CRTBAR1.CR_SetBotao(cr_salva, cr_habilitado)
        CRTBAR1.CR_SetBotao(cr_exclui, cr_habilitado)
      Case "IMPRIME"
        If Not CR_f76ChecaUsrPriv(lsUsrPrivInd, cr_imprime, 0) Then
          Exit Sub
        End If
        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
        'Obtem item selecionado
        If GrDirSind.RowSel <= 0 Then
          GrDirSind.RowSel = 1
        End If
        GrDirSind.Row = GrDirSind.RowSel
        GrDirSind.Col = 7
        P_dsiCodPessoa = GrDirSind.Text
        ' Show(0, ...) opens the print form modeless, so the pointer is reset as soon as that form
        ' appears while it stays open.
        fDSindImp.Show(0, Nothing)
        VBLibrary.VB6Methods.DoEvents6()
        Me.Refresh()
        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
    End Select

finaliza:
    MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
    Exit Sub

trata:
    oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Operação", 0)
    Resume finaliza

  End Sub

  ''' <summary>
  ''' Sets BD and TipoBanco on oDirSin before sMostraGrid's first query.
  ''' </summary>
  Private Sub Form_Load() Handles MyBase.Load
    Call setaHelpContextID(Me)
    Me.Icon = fMDI.Icon

    CRTBAR1.CR_MostraTitulo(HSIS.MostraTituloTBar)
    CRTBAR1.CR_SetBarra("1222201")
    lsUsrPrivInd = A_ADM.A_Priv.CadDirSind

    oDirSin.BD = HSIS.BDConexao
    oDirSin.TipoBanco = HSIS.BDClasse

    Me.Left = 0
    Me.Top = 0

    ' The heading is also rebuilt at the start of each sMostraGrid call, because GrDirSind.Clear
    ' wipes the cell texts.
    Call sMontaCabGrid()
    lfLoading = True
    ' Called without an order argument, so the first fill uses order 0, which matches liOrdem's
    ' initial value.
    Call sMostraGrid()
    lfLoading = False
  End Sub

  ''' <summary>
  ''' Errors are ignored so the unload completes. The grid is cut to one row, which drops the data
  ''' rows, then sized back from its height: for example, Height 2350 gives 10 rows.
  ''' </summary>
  Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
    On Error Resume Next
    MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
    lCodPessoa = 0
    With GrDirSind
      .Rows = 1
      .Rows = .Height / 235
    End With
    MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
  End Sub
  ''' <summary>
  ''' Any click on the grid, including a heading or separator row, re-enables novo, recupera, inclui
  ''' and exclui and disables salva.
  ''' </summary>
  Private Sub GrDirSind_Click() Handles GrDirSind.Click
    CRTBAR1.CR_SetBotao(cr_novo, cr_habilitado)
    CRTBAR1.CR_SetBotao(cr_recupera, cr_habilitado)
    CRTBAR1.CR_SetBotao(cr_inclui, cr_habilitado)
    CRTBAR1.CR_SetBotao(cr_salva, cr_desabilitado)
    CRTBAR1.CR_SetBotao(cr_exclui, cr_habilitado)
  End Sub
  ''' <summary>
  ''' Rebuilds the grid from oDirSin's result set for the current company in the given order. Rows 0
  ''' and 1 hold headings, so data starts at row 2. Each union gets a heading row with its code and
  ''' name, followed by one row per director. A blank row is added whenever the mandate start read
  ''' after LeProximo differs from lsAuxDtMandato. For example, union 10 with directors A and B
  ''' sharing one start date fills row 2 (union 10), row 3 (A) and row 4 (B).
  ''' </summary>
  Private Sub sMostraGrid(Optional ByVal Ordem As Integer = 0)
    '--------------------------------------------------------
    Dim liLin As Short
    ' Highest row index currently available. It starts at Rows - 1 as left by the heading build
    ' and grows one row at a time as rows are written.
    Dim liUltLin As Short
    Dim liErro As Short
    Dim lsAuxSindicato As String = ""
    Dim lsAuxDtMandato As String = ""

    GrDirSind.Clear()
    Call sMontaCabGrid()
    Me.GrDirSind.Enabled = True
    On Error GoTo ErrorHandler
    MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
    ' Redraw is switched off during the fill and back on at each exit, including the empty-result
    ' path and the error path.
    GrDirSind.Redraw = 0
    oDirSin.CodPessoa = lCodPessoa
    oDirSin.CodEmpresa = HSIS.CodEmpresa
    oDirSin.TotalSet = True
    oDirSin.MontaSet_G(Ordem)
    ' A nonzero Retorno right after MontaSet_G means there is no first record, so the grid keeps
    ' only its headings.
    If oDirSin.Retorno Then
      MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
      GrDirSind.Redraw = 1
      Exit Sub
    End If
    ' lsAuxSindicato tracks the union of the group being written. When the union code of a newly
    ' read record differs, the inner loop ends and the outer loop writes a new heading row.
    lsAuxSindicato = oDirSin.CodSindicato
    liLin = 2
    liUltLin = GrDirSind.Rows - 1
    With oDirSin
      Do While (.Retorno = 0)
        ' Union heading row. Column 6 carries the union code but column 7 stays blank, and that
        ' blank is how EDITA and the double click recognise the row.
        GrDirSind.Row = liLin
        GrDirSind.Col = 0
        GrDirSind.ColAlignment(0) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
        GrDirSind.Text = .CodSindicato
        GrDirSind.Col = 1
        GrDirSind.ColAlignment(1) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
        GrDirSind.Text = oModObj.CR_fGetNomeSind(VBLibrary.VB6SpecialMethods.ByVal6(.CodSindicato))
        GrDirSind.Col = 2
        GrDirSind.ColAlignment(2) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftTop
        GrDirSind.Text = ""
        GrDirSind.Col = 3
        GrDirSind.ColAlignment(3) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
        GrDirSind.Text = ""
        GrDirSind.Col = 4
        GrDirSind.ColAlignment(4) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
        GrDirSind.Text = ""
        GrDirSind.Col = 5
        GrDirSind.ColAlignment(5) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
        GrDirSind.Text = ""
        GrDirSind.Col = 6
        GrDirSind.ColAlignment(6) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
        GrDirSind.Text = .CodSindicato
        GrDirSind.Col = 7
        GrDirSind.ColAlignment(7) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
        GrDirSind.Text = ""
        liLin = liLin + 1
        ' Grows the grid one row at a time. With Rows at 10, liUltLin starts at 9, so moving to
        ' row 10 sets Rows to 11.
        If liLin > liUltLin Then
          liUltLin = liLin
          GrDirSind.Rows = liUltLin + 1
        End If

        ' The first director of the group is written before any LeProximo call, so every heading
        ' row is followed by at least one director row.
        GrDirSind.Row = liLin
        GrDirSind.Col = 0
        GrDirSind.ColAlignment(0) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftTop
        GrDirSind.Text = ""
        GrDirSind.Col = 1
        GrDirSind.ColAlignment(1) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
        GrDirSind.Text = CR77Lib.oModObj.CR_fGetMatrExterna(.CodPessoa) & " - " & oModObj.CR_fGetNomePessoa(.CodPessoa)
        GrDirSind.Col = 2
        GrDirSind.ColAlignment(2) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
        GrDirSind.Text = CR77Lib.oModObj.CR_fGetCargoSind(.CodCargoSind)
        GrDirSind.Col = 3
        GrDirSind.ColAlignment(3) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
        GrDirSind.Text = VBLibrary.VB6Methods.Format6(.DtInicioMandato, "dd/mm/yyyy", 0, 0)
        GrDirSind.Col = 4
        GrDirSind.ColAlignment(4) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
        GrDirSind.Text = VBLibrary.VB6Methods.Format6(.DtFimMandato, "dd/mm/yyyy", 0, 0)
        GrDirSind.Col = 5
        GrDirSind.ColAlignment(5) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
        GrDirSind.Text = VBLibrary.VB6Methods.Format6(.DtFimEstabilidade, "dd/mm/yyyy", 0, 0)
        GrDirSind.Col = 6
        GrDirSind.ColAlignment(6) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
        GrDirSind.Text = .CodSindicato
        GrDirSind.Col = 7
        GrDirSind.ColAlignment(7) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
        ' Hidden column 7 gets the person code, the key read by the edit, delete and print
        ' actions.
        GrDirSind.Text = .CodPessoa
        liLin = liLin + 1
        If liLin > liUltLin Then
          liUltLin = liLin
          GrDirSind.Rows = liUltLin + 1
        End If
        lsAuxDtMandato = .DtInicioMandato
        ' Reading past the last record makes Retorno nonzero, which ends the outer loop here and
        ' the inner loop further down.
        .LeProximo()
        If .Retorno <> 0 Then Exit Do

        ' Adds a blank separator row when the newly read start date differs from the one just
        ' written.
        If lsAuxDtMandato <> .DtInicioMandato Then
          GrDirSind.Row = liLin
          GrDirSind.Col = 0
          GrDirSind.Text = ""
          GrDirSind.Col = 1
          GrDirSind.Text = ""
          GrDirSind.Col = 2
          GrDirSind.Text = ""
          GrDirSind.Col = 3
          GrDirSind.Text = ""
          GrDirSind.Col = 4
          GrDirSind.Text = ""
          GrDirSind.Col = 5
          GrDirSind.Text = ""
          GrDirSind.Col = 6
          GrDirSind.Text = ""
          GrDirSind.Col = 7
          GrDirSind.Text = ""
          liLin = liLin + 1
          If liLin > liUltLin Then
            liUltLin = liLin
            GrDirSind.Rows = liUltLin + 1
          End If
        End If

        ' Remaining directors of the same union. Each pass writes the current record, advances,
        ' and may add a separator before the union code is compared again.
        Do While lsAuxSindicato = .CodSindicato
          GrDirSind.Row = liLin
          GrDirSind.Col = 0
          GrDirSind.ColAlignment(0) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftTop
          GrDirSind.Text = ""
          GrDirSind.Col = 1
          GrDirSind.ColAlignment(1) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
          GrDirSind.Text = CR77Lib.oModObj.CR_fGetMatrExterna(.CodPessoa) & " - " & oModObj.CR_fGetNomePessoa(.CodPessoa)
          GrDirSind.Col = 2
          GrDirSind.ColAlignment(2) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
          GrDirSind.Text = CR77Lib.oModObj.CR_fGetCargoSind(.CodCargoSind)
          GrDirSind.Col = 3
          GrDirSind.ColAlignment(3) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
          GrDirSind.Text = VBLibrary.VB6Methods.Format6(.DtInicioMandato, "dd/mm/yyyy", 0, 0)
          GrDirSind.Col = 4
          GrDirSind.ColAlignment(4) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
          GrDirSind.Text = VBLibrary.VB6Methods.Format6(.DtFimMandato, "dd/mm/yyyy", 0, 0)
          GrDirSind.Col = 5
          GrDirSind.ColAlignment(5) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
          GrDirSind.Text = VBLibrary.VB6Methods.Format6(.DtFimEstabilidade, "dd/mm/yyyy", 0, 0)
          GrDirSind.Col = 6
          GrDirSind.ColAlignment(6) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
          GrDirSind.Text = .CodSindicato
          GrDirSind.Col = 7
          GrDirSind.ColAlignment(7) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
          GrDirSind.Text = .CodPessoa
          liLin = liLin + 1
          If liLin > liUltLin Then
            liUltLin = liLin
            GrDirSind.Rows = liUltLin + 1
          End If
          lsAuxSindicato = .CodSindicato
          .LeProximo()
          If .Retorno <> 0 Then Exit Do

          If lsAuxDtMandato <> .DtInicioMandato Then
            GrDirSind.Row = liLin
            GrDirSind.Col = 0
            GrDirSind.Text = ""
            GrDirSind.Col = 1
            GrDirSind.Text = ""
            GrDirSind.Col = 2
            GrDirSind.Text = ""
            GrDirSind.Col = 3
            GrDirSind.Text = ""
            GrDirSind.Col = 4
            GrDirSind.Text = ""
            GrDirSind.Col = 5
            GrDirSind.Text = ""
            GrDirSind.Col = 6
            GrDirSind.Text = ""
            GrDirSind.Col = 7
            GrDirSind.Text = ""
            liLin = liLin + 1
            If liLin > liUltLin Then
              liUltLin = liLin
              GrDirSind.Rows = liUltLin + 1
            End If
          End If
          ' Keeps the start date of the record that is now current, for the comparison on the next
          ' pass.
          lsAuxDtMandato = .DtInicioMandato
          If .Retorno <> 0 Then Exit Do
        Loop
        ' Reached when the union code changes while Retorno is still 0; recording the new union
        ' lets the next outer pass write its heading.
        lsAuxSindicato = .CodSindicato
      Loop
    End With
    MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
    GrDirSind.Redraw = 1
    Exit Sub

ErrorHandler:
    ' CR_TrataErros decides the outcome. A return of 5 resumes at the statement after the failing
    ' one; any other value restores redraw and the pointer and leaves the grid as far as it was
    ' filled.
    liErro = oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Exibição da Tela")
    If liErro = 5 Then
      Resume Next
    End If
    GrDirSind.Redraw = 1
    MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
  End Sub
  ''' <summary>
  ''' Follows the same path as the EDITA toolbar action, but does nothing when the privilege check
  ''' fails or the row has no person code.
  ''' </summary>
  Private Sub GrDirSind_DblClick() Handles GrDirSind.DblClick
    If CR_f76ChecaUsrPriv(lsUsrPrivInd, cr_altera, 0) Then
      GrDirSind.Col = 7
      If Trim(GrDirSind.Text) <> "" Then
        P_dsiModoAbre = 0
        P_dsiCodPessoa = GrDirSind.Text
        GrDirSind.Col = 6
        P_dsiCodSindicato = GrDirSind.Text
        GrDirSind.Col = 3
        P_dsiDtInicioMandato = GrDirSind.Text
        fDirSindGr.Show(1, Nothing)
        VBLibrary.VB6Methods.DoEvents6()
        Me.Refresh()
        sMostraGrid(liOrdem)
        CRTBAR1.CR_ClicaBotao(cr_recupera)
        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
      End If
    End If

  End Sub
  ''' <summary>
  ''' Sets up eight columns and two heading rows. Row 0 labels the union columns, row 1 labels the
  ''' director columns, and columns 6 and 7 get width 0 so the union and person keys stay hidden.
  ''' Errors are ignored so that a partly built heading does not stop the caller.
  ''' </summary>
  Public Sub sMontaCabGrid()
    On Error Resume Next
    GrDirSind.Redraw = False
    With GrDirSind
      .Row = 0
      .Cols = 8
      ' The row count comes from the grid height; for example, Height 2300 gives 10 rows.
      .Rows = .Height / 230
      'Ajusta tamanhos +++++++++++++++++++++++++++++++++++++++++
      .FixedAlignment(0) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
      .FixedAlignment(1) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
      .ColWidth(0) = 450
      ' Overwritten by the 3250 set later for row 1's layout, because column widths apply to the
      ' whole column.
      .ColWidth(1) = 3000
      .Row = 0
      .Col = 0
      .Text = "Cód."
      .Col = 1
      .Text = "Sindicato"
      .Row = 1
      .FixedAlignment(0) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
      .FixedAlignment(1) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
      .FixedAlignment(2) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
      .FixedAlignment(3) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
      .FixedAlignment(4) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
      .FixedAlignment(5) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
      .ColWidth(0) = 450
      .ColWidth(1) = 3250
      .ColWidth(2) = 1700
      .ColWidth(3) = 1170
      .ColWidth(4) = 1170
      .ColWidth(5) = 1170
      .ColWidth(6) = 0
      .ColWidth(7) = 0
      .Col = 0
      .Text = ""
      .Col = 1
      .Text = "Colaborador"
      .Col = 2
      .Text = "Cargo"
      .Col = 3
      .Text = "Início Mandato"
      .Col = 4
      .Text = "Fim Mandato"
      .Col = 5
      .Text = "Fim Estabil."
      GrDirSind.Redraw = True
    End With
  End Sub
  ''' <summary>
  ''' Stores the chosen order so later refreshes reuse it, then rebuilds the grid with that order
  ''' passed on to MontaSet_G.
  ''' </summary>
  Private Sub optOrdem1_Click(ByRef Index As Short)
    liOrdem = Index
    Call sMostraGrid(Index)
  End Sub
End Class
