' Shows one person's period records for the acquisition period passed in through A_ADM, and lets
' the user add, edit or delete them through the modal fFeriasPeriodoGozoEdita form. Form_Load
' copies that context from A_ADM into the status bar and the two date boxes, builds the
' eight-column grid and calls sMostraGrid, which fills it from oHstFG through MontaSet and
' LeProximo. The toolbar handler and the grid double-click pass values to the editor through A_ADM
' fields. When P_CodRetorno comes back nonzero they read those fields back, save through oHstFG,
' write an audit entry and refill the grid. One oHstFG instance serves every path, so each path
' sets the key properties it needs before calling it.
Imports VBLibrary

Partial Friend Class fFeriasPeriodoGozo
    Inherits VBLibrary.VB6Form


''' <summary>
''' Single data object for listing, saving and deleting. Form_Load gives it the connection and
''' database class before the first sMostraGrid call.
''' </summary>
Private oHstFG      As New oHistFerGozo
''' <summary>
''' Privilege key passed to every CR_f76ChecaUsrPriv call. It stays empty until Form_Load copies
''' A_ADM.A_Priv.HistFerias into it.
''' </summary>
Private lsUsrPrivInd  As String = ""

''' <summary>
''' The construction path runs designer setup with ObjectIsInitializing set to True, and clears the
''' flag once InitializeComponent returns.
''' </summary>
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

''' <summary>
''' Dispatches toolbar buttons by Key. Any runtime error jumps to LbErro, shows a message and ends
''' at LbEnd, which resets the mouse pointer.
''' </summary>
Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado

On Error GoTo LbErro
Select Case Button.Key

Case "SAI"

    VB6Methods.Unload6(Me)
    Exit Sub

Case "INCLUI"

    If Not CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.prvAlterar, 0) Then
        Exit Sub
    End If

    ' Mode 1 here pairs with Salva(1) below for inclusion. Both edit paths use 0 in both places.
    A_ADM.P_ModoOperacao = 1
    Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass
    fFeriasPeriodoGozoEdita.Show(VBRUN.FormShowConstants.vbModal, Nothing)
    VB6Methods.DoEvents6()
    Me.Refresh()

    ' Only a nonzero P_CodRetorno after the modal editor closes leads to a save. With zero,
    ' nothing is written and the grid is not refilled.
    If A_ADM.P_CodRetorno <> 0 Then
        With oHstFG
            .CodPessoa = A_ADM.P_hfaCodPessoa
            ' The acquisition dates come from the text boxes here, while the edit paths take them
            ' from A_ADM.P_hfaData and P_hfaData1.
            .InicPerAquisitivo = txeData.Text
            .FimPerAquisitivo = txeData1.Text
            .NroPeriodoGozo = A_ADM.P_hfaNroPeriodoGozo
            .InicUsofruicao = A_ADM.P_hfaInicUsofruicao
            .FimUsofruicao = A_ADM.P_hfaFimUsofruicao
            .DataRetorno = A_ADM.P_hfaDataRetorno
            .AbonoPecuniario = A_ADM.P_hfaAbonoPecuniario
            .Adto13Salario = A_ADM.P_hfaAdto13Salario
            .DataPagamento = A_ADM.P_hfaDataPagamento
            .DiasGozados = A_ADM.P_hfaDiasGozados
            .Salva(1)
            ' Retorno above 2 shows a message, 0 audits and refills the grid, and 1 or 2 do
            ' neither.
            If .Retorno > 2 Then
                Call CR77Lib.oErr.CR_Msg(.Retorno, 16, "Salva")
            ElseIf .Retorno = 0 Then
                Call CR77Lib.oAudit.CR_Registra("Hist. Férias/Usufruição/Inclui/Matr.: " & A_ADM.P_hfaMatricula)
                sMostraGrid()
            End If
        End With
    End If

Case "EDITA"

    ' Column 0 of the current row holds the period number. An empty cell means a blank filler row,
    ' so the toolbar is reset instead.
    grCot.Col = 0
    If Trim(grCot.Text) = "" Then
        CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.tbDesfaz)
        Exit Sub
    End If

    If Not CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.prvAlterar, 0) Then
        Exit Sub
    End If

    Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass

    ' Copies the selected row into A_ADM in sMostraGrid's column order so the editor starts from
    ' it. Only the exact text "Não" maps to 0; "Sim" or anything else maps to 1.
    A_ADM.P_hfaNroPeriodoGozo = grCot.Text
    grCot.Col = 1
    A_ADM.P_hfaInicUsofruicao = grCot.Text
    grCot.Col = 2
    A_ADM.P_hfaFimUsofruicao = grCot.Text
    grCot.Col = 3
    A_ADM.P_hfaDataRetorno = grCot.Text
    grCot.Col = 4
    A_ADM.P_hfaAbonoPecuniario = If(grCot.Text = "Não", 0, 1)
    grCot.Col = 5
    A_ADM.P_hfaAdto13Salario = If(grCot.Text = "Não", 0, 1)
    grCot.Col = 6
    A_ADM.P_hfaDataPagamento = grCot.Text
    grCot.Col = 7
    A_ADM.P_hfaDiasGozados = grCot.Text

    A_ADM.P_ModoOperacao = 0
    fFeriasPeriodoGozoEdita.Show(VBRUN.FormShowConstants.vbModal, Nothing)
    VB6Methods.DoEvents6()
    Me.Refresh()

    If A_ADM.P_CodRetorno <> 0 Then
        With oHstFG
            .CodPessoa = A_ADM.P_hfaCodPessoa
            .InicPerAquisitivo = A_ADM.P_hfaData
            .FimPerAquisitivo = A_ADM.P_hfaData1
            .NroPeriodoGozo = A_ADM.P_hfaNroPeriodoGozo
            .InicUsofruicao = A_ADM.P_hfaInicUsofruicao
            .FimUsofruicao = A_ADM.P_hfaFimUsofruicao
            .DataRetorno = A_ADM.P_hfaDataRetorno
            .AbonoPecuniario = A_ADM.P_hfaAbonoPecuniario
            .Adto13Salario = A_ADM.P_hfaAdto13Salario
            .DataPagamento = A_ADM.P_hfaDataPagamento
            .DiasGozados = A_ADM.P_hfaDiasGozados
            .Salva(0)
            If .Retorno > 2 Then
                Call CR77Lib.oErr.CR_Msg(.Retorno, 16, "Salva")
            ElseIf .Retorno = 0 Then
                Call CR77Lib.oAudit.CR_Registra("Hist. Férias/Usufruição/Edita/Matr.: " & A_ADM.P_hfaMatricula)
                sMostraGrid()
            End If
        End With
    End If

    ' Resets the toolbar after every edit attempt, whether it was saved, rejected or cancelled.
    CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.tbDesfaz)

Case "EXCLUI"

    If Not CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.prvExcluir, 0) Then
        Exit Sub
    End If

    ' The toolbar is reset before the prompt, so answering No still leaves only Inclui enabled.
    CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.tbExclui, CRToolBar80.crEnumTBBotaoStatus.tbBtnDesabilitado)
    CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.tbDesfaz, CRToolBar80.crEnumTBBotaoStatus.tbBtnDesabilitado)
    CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.tbInclui, CRToolBar80.crEnumTBBotaoStatus.tbBtnHabilitado)
    CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.tbEdita, CRToolBar80.crEnumTBBotaoStatus.tbBtnDesabilitado)

    ' Only a Yes answer to the prompt deletes.
    If CR77Lib.oErr.CR_Msg(12, 292, "Exclusão") = vbYes Then
        Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass
        grCot.Col = 0
        ' The period number comes from column 0 of whichever row is current, normally the one
        ' selected by grCot_Click.
        A_ADM.P_hfaNroPeriodoGozo = grCot.Text
        With oHstFG
            .CodPessoa = A_ADM.P_hfaCodPessoa
            .InicPerAquisitivo = txeData.Text
            .NroPeriodoGozo = A_ADM.P_hfaNroPeriodoGozo

            ' sMostraGrid sets TotalSet to True before MontaSet, and this path sets it to False
            ' before Exclui.
            .TotalSet = False
            Call .Exclui()
            If .Retorno = 0 Then
                Call CR77Lib.oAudit.CR_Registra("Hist. Férias/Usufruição/Exclui/Matr.: " & A_ADM.P_hfaMatricula)

                sMostraGrid()
            End If
            Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
        End With
    End If

Case "CANCELA"

    CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.tbExclui, CRToolBar80.crEnumTBBotaoStatus.tbBtnDesabilitado)
    CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.tbDesfaz, CRToolBar80.crEnumTBBotaoStatus.tbBtnDesabilitado)
    CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.tbEdita, CRToolBar80.crEnumTBBotaoStatus.tbBtnDesabilitado)
    CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.tbInclui, CRToolBar80.crEnumTBBotaoStatus.tbBtnHabilitado)

End Select

LbEnd:

Me.MousePointer = VBRUN.MousePointerConstants.vbDefault

Exit Sub

LbErro:

' The value chosen in the error dialog is not acted on. Every error falls through to LbEnd.
Select Case CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Operação", 0)
End Select

Resume LbEnd

End Sub

Private Sub Form_Load() Handles MyBase.Load

Call CR77Lib.setaHelpContextID(Me)

Me.Icon = CR77LibView.FMDI.Icon

CRTBAR1.CR_MostraTitulo(CR77LibLogin.HSIS.MostraTituloTBar)
CRTBAR1.CR_SetBarra("1222200")

oHstFG.BD = CR77LibLogin.HSIS.BDConexao
oHstFG.TipoBanco = CR77LibLogin.HSIS.BDClasse

lsUsrPrivInd = A_ADM.A_Priv.HistFerias

Call CR77LibView.CR_s76CenterForm(Me)

' The "000#" format pads the branch number to four digits, so 7 shows as "0007".
stBar.Panels.Item(1).Text = VB6Methods.Format6(A_ADM.P_hfaNroFilial, "000#", 0, 0)

stBar.Panels.Item(2).Text = A_ADM.P_hfaMatricula

stBar.Panels.Item(3).Text = A_ADM.P_hfaNomePessoa

txeData.Text = A_ADM.P_hfaData

txeData1.Text = A_ADM.P_hfaData1

grCot.Cols = 8
' Creates enough rows to fill the grid's height. sMostraGrid later rebuilds the rows using 235
' instead of 230.
grCot.Rows = (grCot.Height / 230)
grCot.FixedAlignment(0) = 2
grCot.FixedAlignment(1) = 2
grCot.FixedAlignment(2) = 2
grCot.FixedAlignment(3) = 2
grCot.FixedAlignment(4) = 2
grCot.FixedAlignment(5) = 2
grCot.FixedAlignment(6) = 2
grCot.FixedAlignment(7) = 2
grCot.ColWidth(0) = 1125
grCot.ColWidth(1) = 1125
grCot.ColWidth(2) = 1125
grCot.ColWidth(3) = 1125
grCot.ColWidth(4) = 625
grCot.ColWidth(5) = 750
grCot.ColWidth(6) = 1125
grCot.ColWidth(7) = 1250

' Row 0 is the header row, and sMostraGrid writes data from row 1 onward.
grCot.Row = 0
grCot.Col = 0
grCot.Text = "Nro.Período"
grCot.Col = 1
grCot.Text = "Início"
grCot.Col = 2
grCot.Text = "Fim"
grCot.Col = 3
grCot.Text = "Retorno"
grCot.Col = 4
grCot.Text = "Abono"
grCot.Col = 5
grCot.Text = "Adto.13."
grCot.Col = 6
grCot.Text = "Pagto."
grCot.Col = 7
grCot.Text = "Dias Gozados"

sMostraGrid()

End Sub

Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload

On Error Resume Next

Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass

Me.MousePointer = VBRUN.MousePointerConstants.vbDefault

End Sub

''' <summary>
''' Clicking a filled row enables Exclui, Edita and Desfaz and disables Inclui. Clicking an empty
''' filler row triggers Desfaz instead.
''' </summary>
Private Sub grCot_Click() Handles grCot.Click
grCot.Col = 0
If Trim(grCot.Text) = "" Then
CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.tbDesfaz)
Exit Sub
End If

CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.tbExclui, CRToolBar80.crEnumTBBotaoStatus.tbBtnHabilitado)
CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.tbEdita, CRToolBar80.crEnumTBBotaoStatus.tbBtnHabilitado)
CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.tbInclui, CRToolBar80.crEnumTBBotaoStatus.tbBtnDesabilitado)
CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.tbDesfaz, CRToolBar80.crEnumTBBotaoStatus.tbBtnHabilitado)
grCot.Col = 0
' Extends the selection from column 0 to column 7 so the whole row is highlighted.
grCot.ColSel = grCot.Cols - 1
End Sub

''' <summary>
''' Same flow as the EDITA button, but a missing privilege exits without resetting the toolbar.
''' </summary>
Private Sub grCot_DblClick() Handles grCot.DblClick

Dim lbRet   As Short
    
grCot.Col = 0

If Trim(grCot.Text) <> "" Then

    If Not CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.prvAlterar, 0) Then
        Exit Sub
    End If

    On Error GoTo LbErro

    Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass

    A_ADM.P_hfaNroPeriodoGozo = grCot.Text
    grCot.Col = 1
    A_ADM.P_hfaInicUsofruicao = grCot.Text
    grCot.Col = 2
    A_ADM.P_hfaFimUsofruicao = grCot.Text
    grCot.Col = 3
    A_ADM.P_hfaDataRetorno = grCot.Text
    grCot.Col = 4
    A_ADM.P_hfaAbonoPecuniario = If(grCot.Text = "Não", 0, 1)
    grCot.Col = 5
    A_ADM.P_hfaAdto13Salario = If(grCot.Text = "Não", 0, 1)
    grCot.Col = 6
    A_ADM.P_hfaDataPagamento = grCot.Text
    grCot.Col = 7
    A_ADM.P_hfaDiasGozados = grCot.Text

    A_ADM.P_ModoOperacao = 0
    fFeriasPeriodoGozoEdita.Show(VBRUN.FormShowConstants.vbModal, Nothing)
    VB6Methods.DoEvents6()
    Me.Refresh()

    If A_ADM.P_CodRetorno <> 0 Then

        With oHstFG
            .CodPessoa = A_ADM.P_hfaCodPessoa
            .InicPerAquisitivo = A_ADM.P_hfaData
            .FimPerAquisitivo = A_ADM.P_hfaData1
            .NroPeriodoGozo = A_ADM.P_hfaNroPeriodoGozo
            .InicUsofruicao = A_ADM.P_hfaInicUsofruicao
            .FimUsofruicao = A_ADM.P_hfaFimUsofruicao
            .DataRetorno = A_ADM.P_hfaDataRetorno
            .AbonoPecuniario = A_ADM.P_hfaAbonoPecuniario
            .Adto13Salario = A_ADM.P_hfaAdto13Salario
            .DataPagamento = A_ADM.P_hfaDataPagamento
            .DiasGozados = A_ADM.P_hfaDiasGozados
            .Salva(0)
            If .Retorno > 2 Then
                lbRet = CR77Lib.oErr.CR_Msg(.Retorno, 16, "Salva")
            ElseIf .Retorno = 0 Then
                Call CR77Lib.oAudit.CR_Registra("Hist. Férias/Usufruição/Edita/Matr.: " & A_ADM.P_hfaMatricula)
                Call sMostraGrid()
            End If
        End With

    End If

End If

CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.tbDesfaz)

Me.MousePointer = VBRUN.MousePointerConstants.vbDefault

Exit Sub

LbErro:

' vbRetry reruns the statement that failed, so a lasting fault brings the dialog back. vbIgnore or
' any other answer goes to the pointer reset, and Desfaz is skipped.
lbRet = CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Atualização")
Select Case lbRet
Case vbIgnore

    'NENHUM TRATAMENTO ESPECIFICO APÓS A MSG DE ERRO

Case vbRetry

    Resume

End Select

Me.MousePointer = VBRUN.MousePointerConstants.vbDefault

End Sub

''' <summary>
''' Rebuilds the grid from scratch for CodPessoa and the date in txeData, reading records until
''' oHstFG.Retorno is nonzero.
''' </summary>
Private Sub sMostraGrid()

Dim lbRet   As Short
Dim liRow   As Short
Dim liFim   As Short

On Error GoTo LbErro

Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass

With grCot
    ' Setting Rows to 1 drops every old data row but keeps the header. The next line adds blank
    ' rows back to fill the visible height.
    .Rows = 1
    .Rows = (.Height / 235)
End With

'Monta grid
With oHstFG
    .CodPessoa = A_ADM.P_hfaCodPessoa
    .InicPerAquisitivo = txeData.Text
    .TotalSet = True
    Call .MontaSet()
End With

liRow = 1

liFim = grCot.Rows - 1

With oHstFG

    ' If MontaSet finds nothing, Retorno is already nonzero, the loop body never runs and the grid
    ' keeps only blank rows.
    While .Retorno = 0

        grCot.Row = liRow

        grCot.Col = 0
        grCot.ColAlignment(0) = 2
        grCot.Text = CStr(.NroPeriodoGozo)
        grCot.Col = 1
        grCot.ColAlignment(1) = 2
        grCot.Text = VB6Methods.Format6(.InicUsofruicao, "dd/mm/yyyy", 0, 0)
        grCot.Col = 2
        grCot.ColAlignment(2) = 2
        grCot.Text = VB6Methods.Format6(.FimUsofruicao, "dd/mm/yyyy", 0, 0)
        grCot.Col = 3
        grCot.ColAlignment(3) = 2
        grCot.Text = VB6Methods.Format6(.DataRetorno, "dd/mm/yyyy", 0, 0)
        grCot.Col = 4
        grCot.ColAlignment(4) = 2
        ' A value of 0 shows as "Não" and anything else as "Sim". The edit paths turn this back
        ' into 0 or 1, so a stored 2 would be saved back as 1.
        grCot.Text = If(.AbonoPecuniario = 0, "Não", "Sim")
        grCot.Col = 5
        grCot.ColAlignment(5) = 2
        grCot.Text = If(.Adto13Salario = 0, "Não", "Sim")
        grCot.Col = 6
        grCot.ColAlignment(6) = 2
        grCot.Text = VB6Methods.Format6(.DataPagamento, "dd/mm/yyyy", 0, 0)
        grCot.Col = 7
        grCot.ColAlignment(7) = 2
        grCot.Text = CStr(.DiasGozados)

        liRow = liRow + 1
        ' The grid grows one row at a time past its initial size. With 10 rows (liFim 9), writing
        ' the 9th record makes liRow 10, so Rows becomes 11, which always leaves a blank row below
        ' the last record.
        If liRow > liFim Then
            liFim = liRow
            grCot.Rows = liFim + 1
        End If

        Call .LeProximo()

    End While

End With

Me.MousePointer = VBRUN.MousePointerConstants.vbDefault

Exit Sub

LbErro:

lbRet = CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Atualização")
Select Case lbRet
Case vbAbort

Case vbIgnore

    ' vbIgnore skips the failing statement and continues the fill. vbAbort or any other answer
    ' resets the pointer and leaves the grid partly filled.
    Resume Next

End Select

Me.MousePointer = VBRUN.MousePointerConstants.vbDefault

End Sub
End Class
