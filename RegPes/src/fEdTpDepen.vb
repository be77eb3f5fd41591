''' <summary>
''' Edits or creates one dependent-type record whose values are exchanged through the shared A_ADM
''' object. Form_Load fills the two relationship combo boxes. When A_ADM.P_ModoOperacao is 0, it
''' copies the current record from A_ADM into the controls; otherwise it clears them for a new
''' entry. The toolbar handler validates on SALVA and closes the form, and Form_Unload then writes
''' the controls back to A_ADM and sets P_CodRetorno True; if lfCancela is still set, it only sets
''' P_CodRetorno False. The pick list PL1 supplies the eSocial dependency code and its description
''' through PL1_Change.
''' </summary>
Friend Class fEdTpDepen
    Inherits VBLibrary.VB6Form
    ''' <summary>
    ''' Although declared as Short, this is used as a flag: assigning True stores -1 and False
    ''' stores 0, and Form_Unload tests it for nonzero.
    ''' </summary>
    Private lfCancela As Short
    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        InitializeComponents()
    End Sub
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub InitializeComponents()
        Me.ObjectIsInitializing = True
        InitializeComponent()
        cmdPlstPr = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)(New VBLibrary.VB6CommandButton() {cmdPlstPr_001})
        opSalFam = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {opSalFam_001, opSalFam_000})
        opIRRF = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {opIRRF_001, opIRRF_000})
        Me.ObjectIsInitializing = False
    End Sub
    '--------------------------------------------------------------------------------
    Private Sub cmdPlstPr_Click(ByRef Index As Short)
        '
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
        '
        Me.PL1.DBClasse = CR77LibLogin.HSIS.BDClasse
        Me.PL1.DBConexao = CR77LibLogin.HSIS.BDConexao
        '
        Me.PL1.Indice = Index
        ' Only index 1 is configured; it is passed to PL1 as Indice and comes back in PL1_Change
        ' to route the chosen value to txESTpDep.
        Select Case Index
            Case 1
                Me.PL1.Tipo = CRPLst80.crEnumTipoPickList.plPickList
                Me.PL1.Titulo = "Tipo Dependencia eSocial"
                Me.PL1.Sql = "TPDPESOC"
        End Select
        ' Ativa opens the list, and the hourglass set above is reset in PL1_Change or
        ' PL1_TrapError.
        Me.PL1.Ativa()
        '
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        '
    End Sub
    Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado
        On Error GoTo L4
        With Button
            Select Case .Key
                Case "SAI"
                    lfCancela = True
                    VBLibrary.VB6Methods.Unload6(Me)
                    Exit Sub
                ' These keys do nothing and fall through to L3, which only restores the mouse
                ' pointer.
                Case "INCLUI", "EDITA", "EXCLUI"
                Case "SALVA"
                    ' Checks run in order (code, description, IRRF limit, family-allowance limit);
                    ' the first failure shows its message, focuses the field and keeps the form
                    ' open.
                    If Trim(Me.txTipMovim.Text) = "" Then
                        CR77Lib.oErr.CR_Msg(13, 64, "Crítica")
                        Me.txTipMovim.SetFocus()
                        Exit Sub
                    End If
                    If Trim(Me.txDenominacao.Text) = "" Then
                        CR77Lib.oErr.CR_Msg(14, 64, "Crítica")
                        Me.txDenominacao.SetFocus()
                        Exit Sub
                    End If
                    ' The limit is checked only when option 0 is selected; an empty box is set to
                    ' "0" first, so it passes IsNumeric6 and later stores 0.
                    If Me.opIRRF(0).Value Then
                        If Trim(Me.txIRRFLimite.Text) = "" Then
                            Me.txIRRFLimite.Text = CStr(0)
                        End If
                        If Not (VBLibrary.VB6Methods.IsNumeric6(Trim(Me.txIRRFLimite.Text))) Then
                            CR77Lib.oErr.CR_Msg(24, 64, "Crítica")
                            Me.txIRRFLimite.SetFocus()
                            Exit Sub
                        End If
                    End If
                    If Me.opSalFam(0).Value Then
                        If Trim(Me.txSFLimite.Text) = "" Then
                            Me.txSFLimite.Text = CStr(0)
                        End If
                        If Not (VBLibrary.VB6Methods.IsNumeric6(Trim(Me.txSFLimite.Text))) Then
                            CR77Lib.oErr.CR_Msg(24, 64, "Crítica")
                            Me.txSFLimite.SetFocus()
                            Exit Sub
                        End If
                    End If
                    ' Saving happens in Form_Unload. lfCancela is cleared here, so closing the
                    ' form copies the fields into A_ADM and sets P_CodRetorno to True.
                    lfCancela = False
                    VBLibrary.VB6Methods.Unload6(Me)
                    Exit Sub
                Case "CANCELA"
                    lfCancela = True
                    VBLibrary.VB6Methods.Unload6(Me)
                    Exit Sub
            End Select
        End With
L3:
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Exit Sub
' Errors raised while unloading, including those from Form_Unload, land here; the message is shown
' and Resume L3 restores the pointer.
L4:
        CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Operação", 0)
        Resume L3
    End Sub
    Private Sub Form_Load() Handles MyBase.Load
        Dim i As Short
        '
        CR77Lib.setaHelpContextID(Me)
        Me.Icon = CR77LibView.FMDI.Icon
        CRTBAR1.CR_MostraTitulo(CR77LibLogin.HSIS.MostraTituloTBar)
        Call CRTBAR1.CR_SetBarra("0001100")
        '
        Me.Top = (VisualBasic6_Support.Screen6.Height / 2) - (Me.Height / 2)
        Me.Left = (VisualBasic6_Support.Screen6.Width / 2) - (Me.Width / 2)
        '
        Me.lblESTpDep.Caption = ""
        '
        Me.cbDepDirf.AddItem("00 - Sem Definição de Relação de Dependência", -1)
        Me.cbDepDirf.AddItem("03 - Cônjuge/Companheiro(a)", -1)
        Me.cbDepDirf.AddItem("04 - Filho(a)", -1)
        Me.cbDepDirf.AddItem("06 - Enteado(a)", -1)
        Me.cbDepDirf.AddItem("08 - Pai/Mãe", -1)
        Me.cbDepDirf.AddItem("10 - Agregado/Outros", -1)
        'eSocial
        Me.cbDepDirfESocial.AddItem("00 - Sem Definição de Relação de Dependência", -1)
        Me.cbDepDirfESocial.AddItem("01 - Cônjuge", -1)
        Me.cbDepDirfESocial.AddItem("02 - Companheiro(a)", -1)
        Me.cbDepDirfESocial.AddItem("14 - Pai/Mãe", -1)
        Me.cbDepDirfESocial.AddItem("17 - Filho(a)", -1)
        Me.cbDepDirfESocial.AddItem("18 - Enteado(a)", -1)
        Me.cbDepDirfESocial.AddItem("29 - Agregado/Outros", -1)
        'eSocial
        If A_ADM.P_ModoOperacao = 0 Then
            Me.Caption = "Edita Tipos de Dependente"
            '
            Me.txTipMovim.Enabled = False
            Me.txTipMovim.Text = A_ADM.P_tdpTipDepen
            Me.txDenominacao.Text = A_ADM.P_tdpDenominacao
            If A_ADM.P_tdpValidoIRRF = 1 Then
                Me.opIRRF(0).Value = True
                Me.lbLimIRRF.Visible = True
                Me.txIRRFLimite.Visible = True
                ' A null limit from A_ADM is shown as an empty box.
                Me.txIRRFLimite.Text = IIf(IsDBNull(A_ADM.P_tdpIRRFLimite), "", A_ADM.P_tdpIRRFLimite)
            Else
                Me.opIRRF(1).Value = True
                Me.lbLimIRRF.Visible = False
                Me.txIRRFLimite.Visible = False
            End If
            If A_ADM.P_tdpValidoSF = 1 Then
                Me.opSalFam(0).Value = True
                Me.lbLimSF.Visible = True
                Me.txSFLimite.Visible = True
                Me.txSFLimite.Text = IIf(IsDBNull(A_ADM.P_tdpSFLimite), "", A_ADM.P_tdpSFLimite)
            Else
                Me.opSalFam(1).Value = True
                Me.lbLimSF.Visible = False
                Me.txSFLimite.Visible = False
            End If
            '
            'Dirf
            If A_ADM.P_tdpDepDirf = "" Then
                Me.cbDepDirf.ListIndex = 0
            Else
                For i = 0 To Me.cbDepDirf.ListCount - 1
                    If Strings.Left(Me.cbDepDirf.List(i), 2) = A_ADM.P_tdpDepDirf Then
                        Me.cbDepDirf.ListIndex = i
                        Exit For
                    End If
                Next i
            End If
            'eSocial
            Me.txESTpDep.Text = A_ADM.P_tdpESTpDepESocial
            ' The description comes from the same TPDPESOC table that the pick list in
            ' cmdPlstPr_Click opens.
            Me.lblESTpDep.Caption = CR77Lib.oModObj.CR_fGetDescrCarac("TPDPESOC", Me.txESTpDep.Text)

            If A_ADM.P_tdpDepDirfESocial = "" Then
                Me.cbDepDirfESocial.ListIndex = 0
            Else
                For i = 0 To Me.cbDepDirfESocial.ListCount - 1
                    If Strings.Left(Me.cbDepDirfESocial.List(i), 2) = A_ADM.P_tdpDepDirfESocial Then
                        Me.cbDepDirfESocial.ListIndex = i
                        Exit For
                    End If
                Next i
            End If
            '
        Else
            Me.Caption = "Inclui Tipos de Dependente"
            '
            Me.txTipMovim.Enabled = True
            Me.txTipMovim.Text = ""
            Me.txDenominacao.Text = ""
            ' A new record starts with both options set to yes, with their limit fields visible.
            Me.opIRRF(0).Value = True
            Me.lbLimIRRF.Visible = True
            Me.txIRRFLimite.Visible = True
            Me.opSalFam(0).Value = True
            Me.lbLimSF.Visible = True
            Me.txSFLimite.Visible = True
            'Dirf
            Me.cbDepDirf.ListIndex = 0
            'eSocial
            Me.cbDepDirfESocial.ListIndex = 0
            'eSocial
        End If
        ' The dialog counts as cancelled unless SALVA clears this.
        lfCancela = True
        '
    End Sub
    '
    Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
        '
        If lfCancela Then
            A_ADM.P_CodRetorno = False
        Else
            A_ADM.P_tdpTipDepen = Me.txTipMovim.Text
            A_ADM.P_tdpDenominacao = Me.txDenominacao.Text
            '
            If Me.opIRRF(0).Value Then
                A_ADM.P_tdpValidoIRRF = 1
                ' CShort converts the text, e.g. "12" gives 12 and "" gives 0; a fractional value
                ' is rounded to a whole number.
                A_ADM.P_tdpIRRFLimite = CShort(IIf(Me.txIRRFLimite.Text = "", 0, Me.txIRRFLimite.Text))
            Else
                ' When option 1 is chosen, the limit is stored as 0 whatever text remains in the
                ' hidden box.
                A_ADM.P_tdpValidoIRRF = 0
                A_ADM.P_tdpIRRFLimite = 0
            End If
            If Me.opSalFam(0).Value Then
                A_ADM.P_tdpValidoSF = 1
                A_ADM.P_tdpSFLimite = CShort(IIf(Me.txSFLimite.Text = "", 0, Me.txSFLimite.Text))
            Else
                A_ADM.P_tdpValidoSF = 0
                A_ADM.P_tdpSFLimite = 0
            End If
            'Dirf
            If Strings.Left(Me.cbDepDirf.Text, 2) = "00" Then
                A_ADM.P_tdpDepDirf = ""
            Else
                A_ADM.P_tdpDepDirf = Strings.Left(Me.cbDepDirf.Text, 2)
            End If
            'eSocial
            If Strings.Left(Me.cbDepDirfESocial.Text, 2) = "00" Then
                A_ADM.P_tdpDepDirfESocial = ""
            Else
                A_ADM.P_tdpDepDirfESocial = Strings.Left(Me.cbDepDirfESocial.Text, 2)
            End If
            ' Stored as typed or picked, and empty if the pick list was cleared.
            A_ADM.P_tdpESTpDepESocial = Me.txESTpDep.Text
            'eSocial
            A_ADM.P_CodRetorno = True
        End If
        '
    End Sub
    ''' <summary>
    ''' Visibility follows option 0 whichever button was clicked, so the Index argument is not used.
    ''' </summary>
    Private Sub opIRRF_Click(ByRef Index As Short)
        If Me.opIRRF(0).Value Then
            Me.lbLimIRRF.Visible = True
            Me.txIRRFLimite.Visible = True
        Else
            Me.lbLimIRRF.Visible = False
            Me.txIRRFLimite.Visible = False
        End If
    End Sub
    Private Sub opSalFam_Click(ByRef Index As Short)
        If Me.opSalFam(0).Value Then
            Me.lbLimSF.Visible = True
            Me.txSFLimite.Visible = True
        Else
            Me.lbLimSF.Visible = False
            Me.txSFLimite.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Status False means nothing was chosen, so code and description are cleared; otherwise
    ''' Retorno1 supplies the code and Retorno2 its description.
    ''' </summary>
    Private Sub PL1_Change(ByVal Indice As Short, ByVal Status As Boolean) Handles PL1.Change
        If Not (Status) Then
            Select Case Indice
                Case 1
                    Me.txESTpDep.Text = ""
                    Me.lblESTpDep.Caption = ""
            End Select
        Else
            Select Case Indice
                Case 1
                    Me.txESTpDep.Text = Me.PL1.Retorno1
                    Me.lblESTpDep.Caption = Me.PL1.Retorno2
            End Select
        End If

        ' Restores the pointer set to hourglass in cmdPlstPr_Click before Ativa.
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault

    End Sub
    ''' <summary>
    ''' Pick-list errors are shown through CR_TrataErros, and the pointer is reset so the hourglass
    ''' does not stay on.
    ''' </summary>
    Private Sub PL1_TrapError(ByVal Tipo As Short, ByVal CodErro As Integer, ByVal Descricao As String, ByVal OndeOcorreu As String) Handles PL1.TrapError
        CR77Lib.oErr.CR_TrataErros(CodErro, Descricao, 16, "Picklist")
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
    End Sub
End Class
