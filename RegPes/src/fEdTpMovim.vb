' Runs a dialog that edits an existing movement type or includes a new one, working through shared
' P_ variables rather than parameters. Form_Load fills the fields from those variables when
' P_ModoOperacao is 0, and otherwise blanks them for a new entry. The code fields for FGTS, RAIS,
' CAGED and eSocial are chosen through the single picklist PL1: cmdPlstPr_Click configures and
' opens it by index, and PL1_Change writes the result back under that same index. The toolbar
' handler sets lfCancela before it unloads the form, and Form_Unload reads that flag to decide
' whether to copy the fields back and what P_CodRetorno reports.
Option Strict Off
Option Explicit On
Friend Class fEdTpMovim
	Inherits VBLibrary.VB6Form
	
    ''' <summary>
    ''' Left True at the end of Form_Load and set True again by SAI and CANCELA; only a SALVA that
    ''' passes validation sets it False before unloading.
    ''' </summary>
    Dim lfCancela As Short
	
    ''' <summary>
    ''' PL1.Indice carries the button index through the picklist, so the numbers 1 to 4 here must
    ''' match the cases in PL1_Change.
    ''' </summary>
    Private Sub cmdPlstPr_Click(ByRef Index As Short)
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass

        PL1.DBClasse = HSIS.BDClasse
        PL1.DBConexao = HSIS.BDConexao
        PL1.Indice = Index

        ' An index outside 1 to 4 leaves Tipo, Titulo and Sql as an earlier call set them.
        Select Case Index
            Case 1

                PL1.Tipo = CRPLst80.crEnumTipoPickList.crLkUp
                PL1.Titulo = "Cód. Movimentação FGTS"
                ' This is the same table key that Form_Load passes to CR_fGetDescrCarac, so loaded
                ' and picked descriptions are looked up in the same table.
                PL1.Sql = "MOVREMAG"

            Case 2

                PL1.Tipo = CRPLst80.crEnumTipoPickList.crLkUp
                PL1.Titulo = "Cód. Movimentação RAIS"
                PL1.Sql = "MOVRAIS"

            Case 3

                PL1.Tipo = CRPLst80.crEnumTipoPickList.crLkUp
                PL1.Titulo = "Cód. Movimentação CAGED"
                PL1.Sql = "MOVCAGED"

            Case 4

                PL1.Tipo = CRPLst80.crEnumTipoPickList.crLkUp
                PL1.Titulo = "Cód. Movimentação eSocial"
                PL1.Sql = "MOVESOC"

        End Select

        ' The pointer is reset once Ativa returns, and again in PL1_Change or PL1_TrapError.
        PL1.Ativa()
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault

    End Sub

    Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado

        On Error GoTo TrataErro

        Select Case Button.Key

            Case "SAI"

                lfCancela = True
                VBLibrary.VB6Methods.Unload6(Me)
                Exit Sub

            ' These keys do nothing here and fall through to SaiSub.
            Case "INCLUI", "EDITA", "EXCLUI"

            Case "SALVA"

                ' Because of Trim, a field holding only spaces counts as empty. The first empty
                ' field shows its message and takes focus, and the form stays open.
                If Trim(txTipMovim.Text) = "" Then

                    oErr.CR_Msg(13, vbOKOnly + vbInformation, "Crítica")
                    txTipMovim.SetFocus()
                    Exit Sub

                ElseIf Trim(txDenominacao.Text) = "" Then

                    oErr.CR_Msg(14, vbOKOnly + vbInformation, "Crítica")
                    txDenominacao.SetFocus()
                    Exit Sub

                End If

                ' The flag must be cleared before Unload6, because Form_Unload reads it during the
                ' unload; otherwise a save would be reported as a cancel.
                lfCancela = False
                VBLibrary.VB6Methods.Unload6(Me)
                Exit Sub

            Case "CANCELA"

                lfCancela = True
                VBLibrary.VB6Methods.Unload6(Me)
                Exit Sub

        End Select

SaiSub:
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Exit Sub

TrataErro:
        ' Any runtime error in the handler is shown here, and Resume SaiSub restores the pointer.
        Call oErr.CR_ExibeErros(Err.Number, Err.Description, vbCritical + vbOKOnly, "Operação", 0)
        Resume SaiSub

    End Sub

    Private Sub Form_Load() Handles MyBase.Load

        Call setaHelpContextID(Me)

        Me.Icon = fMDI.Icon
        ' Centres the form: with a screen height of 9000 and a form height of 3000, Top = 4500 -
        ' 1500 = 3000.
        Me.Top = VisualBasic6_Support.Screen6.Height / 2 - Me.Height / 2
        Me.Left = VisualBasic6_Support.Screen6.Width / 2 - Me.Width / 2
        CRTBAR1.CR_MostraTitulo(HSIS.MostraTituloTBar)

        CRTBAR1.CR_SetBarra("0001100")

        lblFGTS.Caption = ""
        lblRsRAIS.Caption = ""
        lblCAGED.Caption = ""
        lblESocial.Caption = ""

        ' ------------------------------------------------------- '
        ' *** Carrega Tela de acordo com ModoOperacao       *** '
        ' ------------------------------------------------------- '

        If P_ModoOperacao = 0 Then

            ' In edit mode the key field is disabled so the type code cannot change, and each
            ' code's description is fetched from its table.
            Me.Caption = "Edita Tipos de Movimentação"
            txTipMovim.Enabled = False

            txTipMovim.Text = P_tpmTipMovim
            txDenominacao.Text = P_tpmDenominacao

            ' Any nonzero stored value shows the box checked; Form_Unload writes back only 1 or 0.
            If P_tpmFichaRegistro = 0 Then

                chkFichaReg.Value = VBLibrary.VBRUN.CheckBoxConstants.vbUnchecked

            Else

                chkFichaReg.Value = VBLibrary.VBRUN.CheckBoxConstants.vbChecked

            End If

            txCodFGTS.Text = P_tpmCodFGTS
            lblFGTS.Caption = oModObj.CR_fGetDescrCarac("MOVREMAG", txCodFGTS.Text)

            txCodRsRAIS.Text = P_tpmCodRAIS
            lblRsRAIS.Caption = oModObj.CR_fGetDescrCarac("MOVRAIS", txCodRsRAIS.Text)

            txCodCAGED.Text = P_tpmCodCAGED
            lblCAGED.Caption = oModObj.CR_fGetDescrCarac("MOVCAGED", txCodCAGED.Text)

            txCodESocial.Text = P_tpmCodESocial
            lblESocial.Caption = oModObj.CR_fGetDescrCarac("MOVESOC", txCodESocial.Text)

        Else

            Me.Caption = "Inclui Tipos de Movimentação"
            txTipMovim.Enabled = True
            txTipMovim.Text = ""
            txDenominacao.Text = ""
            ' New types start with the box checked.
            chkFichaReg.Value = 1
            txCodFGTS.Text = ""
            txCodRsRAIS.Text = ""
            txCodCAGED.Text = ""

        End If

        ' Set after loading, so the dialog counts as cancelled unless SALVA clears it.
        lfCancela = True

    End Sub

    ''' <summary>
    ''' When Status is False, the code and caption for that index are cleared; when it is True,
    ''' Retorno1 becomes the code and Retorno2 its description.
    ''' </summary>
    Private Sub PL1_Change(ByVal Indice As Short, ByVal Status As Boolean) Handles PL1.Change

        Select Case Status

            Case False

                Select Case Indice

                    Case 1

                        txCodFGTS.Text = ""
                        lblFGTS.Caption = ""

                    Case 2

                        txCodRsRAIS.Text = ""
                        lblRsRAIS.Caption = ""

                    Case 3

                        txCodCAGED.Text = ""
                        lblCAGED.Caption = ""

                    Case 4

                        txCodESocial.Text = ""
                        lblESocial.Caption = ""

                End Select

            Case True

                Select Case Indice

                    Case 1

                        txCodFGTS.Text = PL1.Retorno1
                        lblFGTS.Caption = PL1.Retorno2

                    Case 2

                        txCodRsRAIS.Text = PL1.Retorno1
                        lblRsRAIS.Caption = PL1.Retorno2

                    Case 3

                        txCodCAGED.Text = PL1.Retorno1
                        lblCAGED.Caption = PL1.Retorno2

                    Case 4

                        txCodESocial.Text = PL1.Retorno1
                        lblESocial.Caption = PL1.Retorno2

                End Select

        End Select

        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault

    End Sub

    Private Sub PL1_TrapError(ByVal Tipo As Short, ByVal CodErro As Integer, ByVal Descricao As String, ByVal OndeOcorreu As String) Handles PL1.TrapError

        ' A picklist error leaves the field and caption as they were.
        Call oErr.CR_TrataErros(CodErro, Descricao, vbOKOnly + vbCritical, "Picklist")
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault

    End Sub

    ''' <summary>
    ''' Hands the edited type back to fTpMovim through A_ADM, as fEdTpDepen does: P_CodRetorno is True
    ''' only when the form closes through SALVA. Joined by the AddHandler in the designer.
    ''' </summary>
    Private Sub Form_Unload(ByRef Cancel As Short)
        ' Cancel is never set, so the unload always goes ahead; after a cancel the P_tpm variables
        ' keep their previous values.
        If lfCancela Then
            P_CodRetorno = False
        Else
            P_tpmTipMovim = txTipMovim.Text
            P_tpmDenominacao = txDenominacao.Text
            ' Stores the checkbox as 1 or 0 so the value round-trips through the check in
            ' Form_Load.
            P_tpmFichaRegistro = If(chkFichaReg.Value = VBLibrary.VBRUN.CheckBoxConstants.vbChecked, 1, 0)
            P_tpmCodFGTS = txCodFGTS.Text
            P_tpmCodRAIS = txCodRsRAIS.Text
            P_tpmCodCAGED = txCodCAGED.Text
            P_tpmCodESocial = txCodESocial.Text
            P_CodRetorno = True
        End If
    End Sub
End Class
