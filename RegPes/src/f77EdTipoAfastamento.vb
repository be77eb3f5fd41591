' A dialog that edits or creates an absence type record, trading values with its caller through
' shared P_ variables. Form_Load fills the fields from the P_taf* values, or clears them for an
' insert. The pick-list buttons set up PL1 with a lookup source and an index, and PL1_Change
' writes the chosen code and description back into the matching text box and label. The toolbar's
' SALVA checks two required fields and marks the dialog as confirmed. Form_Unload then copies the
' fields back and sets P_CodRetorno, or only sets P_CodRetorno to 0 when the dialog was cancelled.
Option Strict Off
Option Explicit On

Friend Class f77EdTipoAfastamento
	Inherits VBLibrary.VB6Form
	''' <summary>
	''' Holds True (-1) or False in a Short; Form_Unload reads it to choose between discarding the
	''' edits and copying them back.
	''' </summary>
	Dim lfCancela As Short

	<System.Diagnostics.DebuggerNonUserCode()> _
	Public Sub New()
		MyBase.New()
		InitializeComponents()
	End Sub

	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub InitializeComponents()
		MyBase.ObjectIsInitializing = True
		InitializeComponent()
		cmdPlstPr = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)(New VBLibrary.VB6CommandButton() {cmdPlstPr_003, cmdPlstPr_001, cmdPlstPr_002})
		MyBase.ObjectIsInitializing = False
	End Sub

    ''' <summary>
    ''' Index is passed on as PL1.Indice so that PL1_Change can route the picked value: 1 goes to
    ''' the FGTS code, 2 to the RAIS code, 3 to the return FGTS code.
    ''' </summary>
    Private Sub cmdPlstPr_Click(ByRef Index As Short)
        MousePointer = VBRUN.MousePointerConstants.vbHourglass '11 - Hourglass, 0 - Default
        PL1.DBClasse = HSIS.BDClasse
        PL1.DBConexao = HSIS.BDConexao
        PL1.Indice = Index
        ' Example: Index 3 opens the same "AFAREMAG" list as Index 1, but its result lands in
        ' txRetCodFGTS rather than txCodFGTS.
        Select Case Index
            Case 1, 3
                PL1.Tipo = CRPLst80.crEnumTipoPickList.PlstClassica
                PL1.Titulo = "Cód. Rescisão FGTS"
                PL1.Sql = "AFAREMAG"
            Case 2, 4
                PL1.Tipo = CRPLst80.crEnumTipoPickList.PlstClassica
                PL1.Titulo = "Cód. Rescisão RAIS"
                PL1.Sql = "AFARAIS"
        End Select
        ' The result arrives later through PL1_Change or PL1_TrapError, and both put the hourglass
        ' back to the default pointer.
        PL1.Ativa()
        MousePointer = VBRUN.MousePointerConstants.vbDefault '11 - Hourglass, 0 - Default

    End Sub

    Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado

        ' Any error in this handler jumps to L4, which reports it and resumes at L3 to restore the
        ' pointer.
        On Error GoTo L4

        Select Case Button.Key

            ' SAI and CANCELA both leave lfCancela True, so Form_Unload sets P_CodRetorno to 0 and
            ' copies nothing back.
            Case "SAI"

                lfCancela = True
                VBLibrary.VB6Methods.Unload6(Me)

                Return
            ' These keys drop out of the Select to L3, which only resets the pointer.
            Case "INCLUI", "EDITA", "EXCLUI"

                ' Nao implementado

            Case "SALVA"

                ' A blank or whitespace-only value fails the check; focus moves to that field and
                ' the form stays open.
                If Trim(txTipMovim.Text) = "" Then
                    oErr.CR_Msg(13, 64, "Crítica")
                    txTipMovim.SetFocus()
                    Return
                End If

                If Trim(txDenominacao.Text) = "" Then
                    oErr.CR_Msg(14, 64, "Crítica")
                    txDenominacao.SetFocus()
                    Return
                End If

                ' The flag must be cleared before unloading because Form_Unload reads it while the
                ' form closes.
                lfCancela = False
                VBLibrary.VB6Methods.Unload6(Me)
                Return

            Case "CANCELA"

                lfCancela = True
                VBLibrary.VB6Methods.Unload6(Me)

                Return
        End Select

L3:
        MousePointer = VBRUN.MousePointerConstants.vbDefault

        Exit Sub
L4:
        oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Operação", 0)
        Resume L3

    End Sub
	
	Private Sub Form_Load() Handles MyBase.Load

		setaHelpContextID(Me)

		MyBase.Icon = fMDI.Icon

		CR_s76CenterForm(Me)

        lblFGTS.Caption = ""
        lblRsRAIS.Caption = ""
        lblRetFGTS.Caption = ""

        CRTBAR1.CR_MostraTitulo(HSIS.MostraTituloTBar)
        CRTBAR1.CR_SetBarra("0001100")

		' Mode 0 means edit, so the key field is locked; any other value is treated as an insert
		' with empty fields.
		If P_ModoOperacao = 0 Then
			MyBase.Caption = "Edita Tipos de Afastamento"
			txTipMovim.Enabled = False
			txTipMovim.Text = P_tafTipAfast
            txDenominacao.Text = P_tafDenominacao
            ' Bit 1 marks vacations and bit 2 the 13th salary, so 3 checks both boxes; values
            ' outside 0 to 3 leave both boxes unchanged.
            Select Case P_tafAfetaFerias
                Case 0
                    chkAfetaFerias.Value = 0
                    chkAfeta13Sal.Value = 0
                Case 1
                    chkAfetaFerias.Value = 1
                    chkAfeta13Sal.Value = 0
                Case 2
                    chkAfetaFerias.Value = 0
                    chkAfeta13Sal.Value = 1
                Case 3
                    chkAfetaFerias.Value = 1
                    chkAfeta13Sal.Value = 1
            End Select
            Select Case P_tafAfetaRais
                Case 0
                    chkAfetaRais.Value = 0
                Case 1
                    chkAfetaRais.Value = 1
            End Select
            txCodFGTS.Text = P_tafCodFGTS
            ' Descriptions come from the same sources the pick lists use, so the labels match what
            ' PL1 would return.
            lblFGTS.Caption = oModObj.CR_fGetDescrCarac("AFAREMAG", txCodFGTS.Text)
            txCodRsRAIS.Text = P_tafCodRAIS
            lblRsRAIS.Caption = oModObj.CR_fGetDescrCarac("AFARAIS", txCodRsRAIS.Text)
            txRetCodFGTS.Text = P_tafRetCodFGTS
            lblRetFGTS.Caption = oModObj.CR_fGetDescrCarac("AFAREMAG", txRetCodFGTS.Text)
            txCodHomologNet.Text = P_tafCodHomologNet
            txCodRetHomologNet.Text = P_tafCodRetHomologNet
        Else
            MyBase.Caption = "Inclui Tipos de Afastamento"
            txTipMovim.Enabled = True
            txTipMovim.Text = ""
            txDenominacao.Text = ""
            chkAfetaFerias.Value = 0
            chkAfeta13Sal.Value = 0
            chkAfetaRais.Value = 0
            txCodFGTS.Text = ""
            txCodRsRAIS.Text = ""
            txRetCodFGTS.Text = ""
            txCodHomologNet.Text = ""
            txCodRetHomologNet.Text = ""
        End If
        ' Set after loading, so the dialog counts as cancelled unless SALVA confirms it.
        lfCancela = True
    End Sub

    Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
        ' Only SALVA clears this, after validation, so only then are the values copied back.
        ' P_CodRetorno is -1 when the caller should save and 0 when it should not.
        If lfCancela Then
            P_CodRetorno = 0
            My.Forms.fEdTpAfast = Nothing
        Else
            P_tafTipAfast = txTipMovim.Text
            P_tafDenominacao = txDenominacao.Text

            ' Rebuilds the bit value that Form_Load decodes; for example, both boxes checked gives
            ' 1 + 2 = 3.
            P_tafAfetaFerias = 0
            If chkAfetaFerias.Value = VBLibrary.VBRUN.CheckBoxConstants.vbChecked Then
                P_tafAfetaFerias = P_tafAfetaFerias + 1
            End If
            If chkAfeta13Sal.Value = VBLibrary.VBRUN.CheckBoxConstants.vbChecked Then
                P_tafAfetaFerias = P_tafAfetaFerias + 2
            End If

            If chkAfetaRais.Value = VBLibrary.VBRUN.CheckBoxConstants.vbChecked Then
                P_tafAfetaRais = 1
            Else
                P_tafAfetaRais = 0
            End If

            P_tafCodFGTS = txCodFGTS.Text
            P_tafCodRAIS = txCodRsRAIS.Text
            P_tafRetCodFGTS = txRetCodFGTS.Text
            P_tafCodHomologNet = txCodHomologNet.Text
            P_tafCodRetHomologNet = txCodRetHomologNet.Text
            P_CodRetorno = -1
            My.Forms.fEdTpAfast = Nothing
        End If
    End Sub

    Private Sub PL1_Change(ByVal Indice As Short, ByVal Status As Boolean) Handles PL1.Change

        ' A False Status clears the code and the label for that index, while True copies the code
        ' from Retorno1 and the description from Retorno2.
        If Status = False Then
            Select Case Indice
                Case 1
                    txCodFGTS.Text = ""
                    lblFGTS.Caption = ""
                Case 2
                    txCodRsRAIS.Text = ""
                    lblRsRAIS.Caption = ""
                Case 3
                    txRetCodFGTS.Text = ""
                    lblRetFGTS.Caption = ""
            End Select
            GoTo L1
        End If
        Select Case Indice
            Case 1
                txCodFGTS.Text = PL1.Retorno1
                lblFGTS.Caption = PL1.Retorno2
            Case 2
                txCodRsRAIS.Text = PL1.Retorno1
                lblRsRAIS.Caption = PL1.Retorno2
            Case 3
                txRetCodFGTS.Text = PL1.Retorno1
                lblRetFGTS.Caption = PL1.Retorno2
        End Select
L1:

        MousePointer = VBRUN.MousePointerConstants.vbDefault 'Default

    End Sub

    Private Sub PL1_TrapError(ByVal Tipo As Short, ByVal CodErro As Integer, ByVal Descricao As String, ByVal OndeOcorreu As String) Handles PL1.TrapError
        ' Reports the pick-list failure and restores the pointer that cmdPlstPr_Click had set to
        ' the hourglass.
        oErr.CR_TrataErros(CodErro, Descricao, 16, "Picklist")
        MousePointer = VBRUN.MousePointerConstants.vbDefault 'Default
    End Sub
End Class
