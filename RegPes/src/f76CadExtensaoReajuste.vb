' Applies a bulk adjustment to a numeric user-defined field for employees, optionally narrowed by
' branch, union, position, salary type and person type. Form_Load fills the branch, person-type
' and union lists and sets the connections. Each picklist button configures PL1 by index, and
' PL1_Change writes the chosen value back by that same index. cmdReajusta_Click checks the filters
' and the adjustment mode, builds a quoted list of union codes, and hands everything to
' oModObj.CR_fReajCampoUsu. Load and unload raise and lower the shared I_ProcGeracaoAtivo counter
' as a pair.
Imports VBLibrary
Imports VBLibrary.VBRUN

Partial Class f76CadExtensaoReajuste
    Inherits VBLibrary.VB6Form
    ''' <summary>
    ''' Set by cbFilial_Click: 0 when "TODAS" is chosen, otherwise the number at the start of the
    ''' combo text.
    ''' </summary>
    Dim liFilial As Short
    Dim liOpcao As Short
    Dim oSind As New oSindicato
    Dim oTpPess As New o77TipoPessoa
    ''' <summary>
    ''' Comma-separated, quoted union codes such as '015','020'. Rebuilt on each adjustment and left
    ''' empty when the union filter is off.
    ''' </summary>
    Dim sRlSind As String = ""
    ''' <summary>
    ''' Person-type code passed to the adjustment. It holds the text before the first hyphen, or the
    ''' whole combo text when there is no hyphen.
    ''' </summary>
    Dim strTpPessoa As String = ""

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        InitializeComponents()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub InitializeComponents()
        Me.ObjectIsInitializing = True
        InitializeComponent()
        optFormaReaj = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {optFormaReaj_000, optFormaReaj_001})
        cmdPList = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)(New VBLibrary.VB6CommandButton() {cmdPList_001, cmdPList_002, cmdPList_000})
        Me.ObjectIsInitializing = False
    End Sub

    ''' <summary>
    ''' Fills lstSind with one "code - name" line per enabled union by walking oSind's record set
    ''' while Retorno stays 0. cmdReajusta_Click depends on that " - " layout to cut the code back
    ''' out. On error, Ignore resumes at the next statement and any other choice leaves the routine.
    ''' </summary>
    Private Sub sCarregaSind()
        On Error GoTo Trata_Erro
        Dim NMSind As String
        Dim I As Short

        lstSind.Clear()

        With oSind
            .TpAcesso = 0
            .Habilitado = 1
            .MontaSet()

            If .Retorno = 0 Then
                Do While .Retorno = 0
                    NMSind = .CodSindicato & " - " & .NomeSindicato
                    lstSind.AddItem(NMSind, -1)
                    .LeProximo()
                Loop
            End If

        End With

Sai:
        Exit Sub

Trata_Erro:
        I = oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Carga Sindicatos")
        If I = vbIgnore Then
            Resume Next
        End If
        Resume Sai
    End Sub

    Private Sub cbFilial_Click() Handles cbFilial.Click
        If Me.cbFilial.Text = "TODAS" Then
            liFilial = 0
        Else
            ' Val reads only the leading digits, so "12 - Centro" gives 12.
            liFilial = Val(Me.cbFilial.Text)
        End If
    End Sub

    Private Sub cbTpPess_Click() Handles cbTpPess.Click
        Dim sTPPess As String = ""
        Dim lPos, retorno As Short

        On Error GoTo Trata_Erro

        ' InStr returns 0 when there is no hyphen, and the If treats 0 as False, so the whole text
        ' is stored below.
        lPos = InStr(cbTpPess.Text, "-")

        If lPos Then

            ' "03-Mensalista" has its hyphen at position 3, so Left(…, 2) gives "03".
            sTPPess = Microsoft.VisualBasic.Left(cbTpPess.Text, lPos - 1)

            Me.MousePointer = MousePointerConstants.vbHourglass
            With oTpPess
                .SetTotal = False
                .CodTipoPessoa = sTPPess
                .MontaSet()

                ' A nonzero Retorno means the code was not found. Message 45 is shown and
                ' strTpPessoa keeps its previous value.
                If .Retorno Then
                    retorno = oErr.CR_Msg(45, 16, "Tipo de Pessoa")
                    Me.MousePointer = MousePointerConstants.vbDefault
                    Exit Sub
                End If

                Me.MousePointer = MousePointerConstants.vbDefault

            End With

            strTpPessoa = sTPPess
            Exit Sub
        End If

        strTpPessoa = cbTpPess.Text

        Exit Sub

Trata_Erro:
        retorno = oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Busca")
        Me.MousePointer = MousePointerConstants.vbDefault
    End Sub

    Private Sub chkOpcaoCargo_Click() Handles chkOpcaoCargo.Click
        ' Clearing the code means an unchecked cargo filter reaches the adjustment as an empty
        ' string.
        txCargo.Text = ""
        If chkOpcaoCargo.Value = CheckBoxConstants.vbChecked Then
            Me.cmdPList(1).Enabled = True
        Else
            Me.cmdPList(1).Enabled = False
        End If
    End Sub

    Private Sub chkOpcaoFil_Click() Handles chkOpcaoFil.Click
        cbFilial.ListIndex = 0
        If chkOpcaoFil.Value = CheckBoxConstants.vbChecked Then
            Me.cbFilial.Enabled = True
        Else
            Me.cbFilial.Enabled = False
        End If
    End Sub

    Private Sub chkOpcaoSind_Click() Handles chkOpcaoSind.Click
        Dim i As Short

        If chkOpcaoSind.Value = CheckBoxConstants.vbUnchecked Then
            ' Deselecting everything means re-checking the box starts with no unions selected.
            For i = 0 To lstSind.ListCount - 1
                lstSind.Selected(i) = False
            Next
            frSind.Enabled = False
        Else
            frSind.Enabled = True
        End If
    End Sub
    Private Sub chkOpcaoTpPess_Click() Handles chkOpcaoTpPess.Click
        cbTpPess.ListIndex = 0
        If chkOpcaoTpPess.Value = CheckBoxConstants.vbChecked Then
            Me.cbTpPess.Enabled = True
        Else
            Me.cbTpPess.Enabled = False
        End If
    End Sub

    Private Sub chkOpcaoTpSal_Click() Handles chkOpcaoTpSal.Click
        txTpSal.Text = ""
        If chkOpcaoTpSal.Value = CheckBoxConstants.vbChecked Then
            Me.cmdPList(2).Enabled = True
        Else
            Me.cmdPList(2).Enabled = False
        End If
    End Sub

    Private Sub cmdOK_Click()
        VB6Methods.Unload6(Me)
    End Sub

    ''' <summary>
    ''' Sets up the shared picklist PL1 for the clicked button and opens it. PL1 reports back
    ''' through PL1_Change with the same index, and the hourglass set here is reset there or in
    ''' PL1_TrapError.
    ''' </summary>
    Private Sub cmdPList_Click(ByRef Index As Short)
        Dim sSql As String = ""

        Me.MousePointer = MousePointerConstants.vbHourglass
        Me.PL1.Tipo = 0
        PL1.Indice = Index
        Select Case Index
            Case 0 'Campos de Usuário
                PL1.Titulo = "Campos de Usuário"
                PL1.Campo1 = "ecuUsuNroSeql"
                PL1.Campo2 = "ecuUsuNomeCampo"
                PL1.Sql = "ESTRUT_CAMPO_USUARIO WHERE ecuUsuTipocampo = 2 and ecuUsuDecimais > 0"
                PL1.SqlOrdCod = "ORDER BY ecuUsuNroSeql ASC"
                PL1.SqlOrdAlfa = "ORDER BY ecuUsuNomeCampo ASC"

            Case 1 ' Cargos
                PL1.Titulo = "Cargos"
                PL1.Campo1 = "CodCargo"
                PL1.Campo2 = "Denominacao"
                ' Single quotes in the company code are doubled so the SQL string literal stays
                ' intact.
                sSql = "CES_CARGO WHERE CodEmpresa='" & Replace(P_EmpCargo, "'", "''") & "' AND Habilitado=0"
                PL1.Sql = sSql

                ' When cargo codes are numeric, ordering by code uses the numeric conversion for
                ' the database class in HSIS.BDClasse, so "10" sorts after "9". Any class other
                ' than 0–4 falls back to TO_NUMBER.
                If oModObj.CR_f76CodCargoNumerico() Then
                    If HSIS.BDClasse = 0 Then
                        PL1.SqlOrdCod = "ORDER BY Val(Codcargo) ASC"
                    ElseIf HSIS.BDClasse = 1 Then
                        PL1.SqlOrdCod = "ORDER BY TO_NUMBER(Codcargo) ASC"
                    ElseIf HSIS.BDClasse = 2 Or HSIS.BDClasse = 3 Or HSIS.BDClasse = 4 Then
                        PL1.SqlOrdCod = "ORDER BY Cast(Codcargo as int) ASC"
                    Else
                        PL1.SqlOrdCod = "ORDER BY TO_NUMBER(Codcargo) ASC"
                    End If
                Else
                    PL1.SqlOrdCod = "ORDER BY Codcargo ASC"
                End If
                PL1.SqlOrdAlfa = "ORDER BY Denominacao ASC"

            Case 2 ' Tipos de Salario
                ' The table-type picklist needs only the table name, so no fields or ordering are
                ' set here.
                PL1.Tipo = PLST_TABELA_TIPO
                PL1.Titulo = "Tipo de Salário"
                PL1.Sql = "TIPOSAL"
        End Select

        PL1.Ativa()

    End Sub

    ''' <summary>
    ''' Checks run in this order: unions, user field, cargo, salary type, then adjustment mode. The
    ''' first failing check shows its message and stops the routine, so nothing is adjusted and no
    ''' audit entry is written.
    ''' </summary>
    Private Sub cmdReajusta_Click() Handles cmdReajusta.Click
        Dim sPercent As Double
        Dim I As Short
        Dim lPos As Short
        Dim IRet As Short
        Dim sSind As String = ""

        sRlSind = ""

        'filtra sindicatos
        If chkOpcaoSind.Value = CheckBoxConstants.vbChecked Then
            For I = 0 To lstSind.ListCount - 1
                If lstSind.Selected(I) Then
                    sSind = lstSind.List(I)
                    lPos = InStr(sSind, "-")
                    ' For "015 - Metal", the hyphen is at 5, so Left(…, 3) drops the " - " and
                    ' leaves "015".
                    sSind = Microsoft.VisualBasic.Left(sSind, lPos - 2)

                    If sRlSind = "" Then
                        sRlSind = "'" & Replace(Trim(sSind), "'", "''")
                    Else
                        sRlSind = sRlSind & "','" & Replace(Trim(sSind), "'", "''")
                    End If
                End If
            Next
            ' The box is checked but no union is selected, so message 346 is shown and the routine
            ' stops.
            If Trim(sRlSind) = "" Then
                IRet = oErr.CR_Msg(346, 16, "Crítica")
                Exit Sub
            End If
            ' Closes the last quote, so the list reads '015','020'.
            sRlSind = sRlSind & "'"
        End If

        If Trim(txCodCus.Text) = "" Then
            VB6Methods.MsgBox6("Informe código de Campo de Usuário!", vbCritical, "Crítica")
            txCodCus.SetFocus()
            Exit Sub
        End If

        If chkOpcaoCargo.Value = CheckBoxConstants.vbChecked Then
            If VB6Methods.Len6(txCargo.Text) = 0 Then
                IRet = oErr.CR_Msg(144, 16, "Crítica")
                cmdPList(1).SetFocus()
                Exit Sub
            End If
        End If

        If chkOpcaoTpSal.Value = CheckBoxConstants.vbChecked Then
            If VB6Methods.Len6(txTpSal.Text) = 0 Then
                VB6Methods.MsgBox6("Selecione um tipo de salário!", vbCritical, "Crítica")
                cmdPList(2).SetFocus()
                Exit Sub
            End If
        End If

        ' The direct mode needs a numeric percent or a numeric value to add. The table mode needs
        ' a range table name in A_ADM.A_sNomeTbFaixas.
        If Me.optFormaReaj(0).Value = True Then
            If VB6Methods.IsNumeric6(txPercent.Text) = False And VB6Methods.IsNumeric6(txVlAgregar.Text) = False Then
                IRet = oErr.CR_Msg(177, 16, "Crítica")
                Exit Sub
            End If
        Else
            If A_ADM.A_sNomeTbFaixas = "" Then
                IRet = oErr.CR_Msg(178, 16, "Crítica")
                Exit Sub
            End If
        End If

        If Trim(txPercent.Text) <> "" Then
            sPercent = Val(VB6Methods.Str6(txPercent.Text))
        Else
            ' A blank percent is sent as 1.
            sPercent = 1
        End If

        ' Commas in the value to add become periods before Val, so "2,5" yields 2.5 rather than 2.
        ' A True result means employees were adjusted, and False means none matched the filters.
        If oModObj.CR_fReajCampoUsu(VB6SpecialMethods.ByVal6(cbFilial.Text), VB6SpecialMethods.ByVal6(txCargo.Text), VB6SpecialMethods.ByVal6(txTpSal.Text), strTpPessoa, sRlSind, VB6SpecialMethods.ByVal6(optFormaReaj(1).Value), HSIS.CodEmpresa, sPercent, Val(Replace(txVlAgregar.Text, ",", ".")), CSng(Val(txCodCus.Text))) = True Then
            VB6Methods.MsgBox6("Processo Concluído!", vbInformation, "Informação")
        Else
            VB6Methods.MsgBox6("Nenhum colaborador selecionado!", vbCritical, "Crítica")
        End If

        ' Reached after both the success and the "none selected" outcomes.
        oAudit.CR_Registra("Reajuste de Campos de Extensão")

    End Sub

    Private Sub cmdTabFx_Click() Handles cmdTabFx.Click
        txTbFaixa.Text = ""
        txVigencia.Text = ""

        ' The selector is modal, so the global I_sCodTbFaixas and I_dDtVigTbFaixas are read only
        ' after it closes. An empty code leaves both fields blank.
        f76SelecaoTabFaixa.Show(1)

        If I_sCodTbFaixas <> "" Then
            txTbFaixa.Text = I_sCodTbFaixas
            txVigencia.Text = I_dDtVigTbFaixas
        End If
    End Sub

    Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado
        Dim sBtn As String

        On Error GoTo Trata_Erro

        sBtn = Button.Key

        ' Only the "SAI" key is handled. It closes the form.
        Select Case sBtn
            Case "SAI"
                VB6Methods.Unload6(Me)
                Exit Sub
        End Select

Sai:
        Me.MousePointer = MousePointerConstants.vbDefault
        Exit Sub

Trata_Erro:
        Dim retorno As Short = oErr.CR_ExibeErros(Err.Number, Err.Description, vbCritical, "Operação", 0)
        Resume Sai
    End Sub

    Private Sub Form_Load() Handles MyBase.Load
        setaHelpContextID(Me)

        Me.Icon = FMDI.Icon
        Me.Top = 50
        Me.Left = 50
        ' Paired with the decrement in Form_Unload.
        I_ProcGeracaoAtivo = I_ProcGeracaoAtivo + 1

        Me.CRTBAR1.CR_MostraTitulo(HSIS.MostraTituloTBar)
        Me.CRTBAR1.CR_SetBarra("0000000")

        oSind.BD = HSIS.BDConexao
        oSind.TipoBanco = HSIS.BDClasse
        oTpPess.BD = HSIS.BDConexao

        With Me.PL1
            .DBClasse = HSIS.BDClasse
            SetaConexao(.DBConexao)
        End With

        oModObj.CR_sCarregaFiliais(Me.cbFilial, 1)
        oModObj.CR_sCarregaTpPess(Me.cbTpPess, 1)

        sCarregaSind()

        chkOpcaoFil.Value = CheckBoxConstants.vbUnchecked
        chkOpcaoSind.Value = CheckBoxConstants.vbUnchecked
        chkOpcaoCargo.Value = CheckBoxConstants.vbUnchecked
        chkOpcaoTpSal.Value = CheckBoxConstants.vbUnchecked
        chkOpcaoTpPess.Value = CheckBoxConstants.vbUnchecked

        ' The form is shown before the first option is selected, because selecting it runs
        ' handling that calls SetFocus on txPercent.
        Me.Show(0)
        Me.optFormaReaj(0).Value = True
    End Sub

    Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload

        ' Errors are ignored so that the counter decrement is always reached.
        On Error Resume Next

        Me.MousePointer = MousePointerConstants.vbHourglass
        Me.MousePointer = MousePointerConstants.vbDefault
        I_ProcGeracaoAtivo = I_ProcGeracaoAtivo - 1
    End Sub

    ''' <summary>
    ''' Both branches give the same result for the selected option. The first option enables the
    ''' percent and value fields, clears the table fields and disables the table button. The second
    ''' clears and disables the percent and value fields and enables the table button.
    ''' </summary>
    Private Sub optFormaReaj_Click(ByRef Index As Short)
        If Index = 1 Then
            If Me.optFormaReaj(0).Value Then
                Me.txPercent.Enabled = True
                Me.txPercent.Text = ""
                Me.txVlAgregar.Enabled = True
                Me.txVlAgregar.Text = ""
                Me.txTbFaixa.Text = ""
                Me.txVigencia.Text = ""
                Me.txPercent.SetFocus()
                Me.cmdTabFx.Enabled = False
            Else
                Me.txPercent.Enabled = False
                Me.txPercent.Text = ""
                Me.txVlAgregar.Enabled = False
                Me.txVlAgregar.Text = ""
                Me.cmdTabFx.Enabled = True
            End If
        Else
            If Me.optFormaReaj(1).Value Then
                Me.txPercent.Enabled = False
                Me.txPercent.Text = ""
                Me.txVlAgregar.Enabled = False
                Me.txVlAgregar.Text = ""
                Me.cmdTabFx.Enabled = True
            Else
                Me.txPercent.Enabled = True
                Me.txPercent.Text = ""
                Me.txVlAgregar.Enabled = True
                Me.txVlAgregar.Text = ""
                Me.txTbFaixa.Text = ""
                Me.txVigencia.Text = ""
                Me.txPercent.SetFocus()
                Me.cmdTabFx.Enabled = False
            End If
        End If
    End Sub

    Private Sub PL1_Change(ByVal Indice As Short, ByVal Status As Boolean) Handles PL1.Change
        ' Status False means nothing was chosen, so only the cursor is restored.
        If Status = False Then
            Me.MousePointer = MousePointerConstants.vbDefault

            Exit Sub
        End If
        Select Case Indice
            Case 0 'Campos de Usuário
                txCodCus.Text = PL1.Retorno1
                txdesccus.Text = PL1.Retorno2
            Case 1 'Cargos
                txCargo.Text = PL1.Retorno1
                ' Also copied into the global P_crgCodCargo.
                P_crgCodCargo = txCargo.Text
            Case 2 'Tipos de Salario
                txTpSal.Text = PL1.Retorno1
        End Select
        Me.MousePointer = MousePointerConstants.vbDefault
    End Sub

    Private Sub PL1_TrapError(ByVal Tipo As Short, ByVal CodErro As Integer, ByVal Descricao As String, ByVal OndeOcorreu As String) Handles PL1.TrapError
        Dim lIRetorno As Short

        ' Reports picklist errors and restores the cursor set in cmdPList_Click.
        lIRetorno = oErr.CR_TrataErros(CodErro, Descricao, vbCritical, "Picklist")
        Me.MousePointer = MousePointerConstants.vbDefault
    End Sub

    Private Sub txPercent_KeyPress(ByRef KeyAscii As Short) Handles txPercent.KeyPress
        ' Enter (13) is swallowed, and a period (46) becomes a comma (44), so decimals are always
        ' typed with a comma.
        If KeyAscii = 13 Then
            KeyAscii = 0
        End If
        If KeyAscii = 46 Then
            KeyAscii = 44
        End If
    End Sub

    Private Sub txvlagregar_KeyPress(ByRef KeyAscii As Short) Handles txVlAgregar.KeyPress
        ' Same key handling as txPercent. The comma is turned back into a period before Val in
        ' cmdReajusta_Click.
        If KeyAscii = 13 Then
            KeyAscii = 0
        End If
        If KeyAscii = 46 Then
            KeyAscii = 44
        End If
    End Sub

End Class
