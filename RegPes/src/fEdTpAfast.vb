Imports VBLibrary
Partial Friend Class fEdTpAfast
    Inherits VB6Form
    ''' <summary>
    ''' Set to -1 only by SAI and CANCELA and reset to 0 at the end of Form_Load, so a successful
    ''' SALVA leaves it at 0.
    ''' </summary>
    Dim lfCancela As Short
    Public cmdPlstPr As VB6ControlArray(Of VB6CommandButton)

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponents()
        AddHandler MyBase.Unload, AddressOf Form_Unload
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub InitializeComponents()
        MyBase.ObjectIsInitializing = True
        InitializeComponent()
        cmdPlstPr = New VB6ControlArray(Of VB6CommandButton)(New VB6CommandButton() {cmdPlstPr_004, cmdPlstPr_002, cmdPlstPr_001, cmdPlstPr_003})
        MyBase.ObjectIsInitializing = False
    End Sub

    Private Sub cmdPlstPr_Click(ByRef Index As Short)
        MousePointer = VBRUN.MousePointerConstants.vbHourglass

        PL1.DBClasse = HSIS.BDClasse
        PL1.DBConexao = HSIS.BDConexao
        ' PL1_Change switches on the same values: 1 is the FGTS exit code, 2 RAIS, 3 the FGTS
        ' return code and 4 eSocial.
        PL1.Indice = Index
        ' There is no Case Else, so any other index opens the list with whatever title and list
        ' were set last.
        Select Case Index
            ' The exit and return FGTS codes are both picked from the same AFAREMAG list.
            Case 1, 3
                PL1.Tipo = CRPLst80.crEnumTipoPickList.crPkListPadrao
                PL1.Titulo = "Cód. Afastamento FGTS"
                PL1.Sql = "AFAREMAG"
            Case 2
                PL1.Tipo = CRPLst80.crEnumTipoPickList.crPkListPadrao
                PL1.Titulo = "Cód. Afastamento RAIS"
                PL1.Sql = "AFARAIS"
            Case 4
                PL1.Tipo = CRPLst80.crEnumTipoPickList.crPkListPadrao
                PL1.Titulo = "Cód. Afastamento eSocial"
                PL1.Sql = "MOTAFAES"
        End Select
        PL1.Ativa()

        ' PL1_Change and PL1_TrapError also reset the pointer, so every picklist outcome ends with
        ' the default cursor.
        MousePointer = VBRUN.MousePointerConstants.vbDefault
    End Sub

    Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado
        On Error GoTo TrataErro
        'O tratamento de erros só vale para dentro
        'do case. A verificação do Tipo de afastamento
        'tem que ser feita fora do case, pois já passou
        'para a tabela.
        Select Case Button.Key
            Case "SAI"
                'Na saida deve-se indicar que pressionou
                'o botao cancela
                lfCancela = -1
                VB6Methods.Unload6(Me)
                Exit Sub
            ' These keys do nothing here and fall through to Sair, which only resets the pointer.
            Case "INCLUI", "EDITA", "EXCLUI"
            Case "SALVA"
                If Trim(txTipMovim.Text) = "" Then
                    oErr.CR_Msg(13, vbInformation, "Crítica")
                    txTipMovim.SetFocus()
                    Exit Sub
                End If
                If Trim(txDenominacao.Text) = "" Then
                    oErr.CR_Msg(14, vbInformation, "Crítica")
                    txDenominacao.SetFocus()
                    Exit Sub
                End If
                ' Mode 0 is editing, where the code box is disabled, so this limit is checked only
                ' when a new type is added.
                If A_ADM.P_ModoOperacao <> 0 Then
                    ' The code must be numeric and is compared as a number, so "49" and "5" are
                    ' rejected, while "50" and "100" pass.
                    If Not IsNumeric(Trim(txTipMovim.Text)) OrElse Val(Trim(txTipMovim.Text)) < 50 Then
                        VB6Methods.MsgBox6("Código de afastamento inferiores a '50' são exclusivos do Mitadex!", MsgBoxStyle.Critical, "Crítica")
                        txTipMovim.SetFocus()
                        Exit Sub
                    End If
                End If

                ' Only SALVA clears lfCancela, so only then are the values handed back.
                lfCancela = 0
                VB6Methods.Unload6(Me)
                Exit Sub
            Case "CANCELA"
                lfCancela = -1
                VB6Methods.Unload6(Me)
                Exit Sub
        End Select

Sair:
        MousePointer = VBRUN.MousePointerConstants.vbDefault
        Exit Sub
TrataErro:
        Call oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Operação", 0)
        Resume Sair
    End Sub

    Private Sub Form_Load() Handles MyBase.Load
        CR77Lib.setaHelpContextID(Me)

        Call CR77LibView.CR_s76CenterForm(Me)
        Icon = FMDI.Icon
        'Preenchimento dos campos afetos ao ESocial
        lblFGTS.Caption = ""
        lblRsRAIS.Caption = ""
        lblRetFGTS.Caption = ""
        lblCodESocial.Caption = ""
        CRTBAR1.CR_MostraTitulo(HSIS.MostraTituloTBar)
        CRTBAR1.CR_SetBarra("0001100")
        If A_ADM.P_ModoOperacao = 0 Then
            Caption = "Edita Tipos de Afastamento"
            txTipMovim.Enabled = False
            'Recuperacao dos dados do Cadastro de Tipos
            'de Afastamentos
            txTipMovim.Text = A_ADM.P_tafTipAfast
            txDenominacao.Text = A_ADM.P_tafDenominacao
            ' Two flags are packed into one value: 1 is vacation, 2 is the 13th salary and 3 is
            ' both. Any other value leaves both boxes as they were.
            Select Case A_ADM.P_tafAfetaFerias
                Case 0
                    chkAfetaFerias.Value = VBRUN.CheckBoxConstants.vbUnchecked
                    chkAfeta13Sal.Value = VBRUN.CheckBoxConstants.vbUnchecked
                Case 1
                    chkAfetaFerias.Value = VBRUN.CheckBoxConstants.vbChecked
                    chkAfeta13Sal.Value = VBRUN.CheckBoxConstants.vbUnchecked
                Case 2
                    chkAfetaFerias.Value = VBRUN.CheckBoxConstants.vbUnchecked
                    chkAfeta13Sal.Value = VBRUN.CheckBoxConstants.vbChecked
                Case 3
                    chkAfetaFerias.Value = VBRUN.CheckBoxConstants.vbChecked
                    chkAfeta13Sal.Value = VBRUN.CheckBoxConstants.vbChecked
            End Select
            ' Only 0 and 1 are handled, and any other value leaves the RAIS box unchanged.
            Select Case A_ADM.P_tafAfetaRais
                Case 0
                    chkAfetaRais.Value = VBRUN.CheckBoxConstants.vbUnchecked
                Case 1
                    chkAfetaRais.Value = VBRUN.CheckBoxConstants.vbChecked
            End Select
            'Preenchimento dos campos afetos ao ESocial
            txCodFGTS.Text = A_ADM.P_tafCodFGTS
            ' The description is looked up from the same list names the picklist uses, so the
            ' label matches what a new pick would show.
            lblFGTS.Caption = CR77Lib.oModObj.CR_fGetDescrCarac("AFAREMAG", txCodFGTS.Text)
            txCodRsRAIS.Text = A_ADM.P_tafCodRAIS
            lblRsRAIS.Caption = CR77Lib.oModObj.CR_fGetDescrCarac("AFARAIS", txCodRsRAIS.Text)
            txRetCodFGTS.Text = A_ADM.P_tafRetCodFGTS
            lblRetFGTS.Caption = CR77Lib.oModObj.CR_fGetDescrCarac("AFAREMAG", txRetCodFGTS.Text)
            ' The stored value is cast straight to the checkbox state, so it must already be a
            ' valid CheckBoxConstants value.
            chkIntegraESocial.Value = CType(A_ADM.P_tafIntegraESocial, VBRUN.CheckBoxConstants)
            txCodESocial.Text = A_ADM.P_tafCodESocial
            lblCodESocial.Caption = CR77Lib.oModObj.CR_fGetDescrCarac("MOTAFAES", txCodESocial.Text)
            chkContemplaCAT.Value = CType(A_ADM.P_tafContemplaCAT, VBRUN.CheckBoxConstants)
            chkSuspContrFerias.Value = CType(A_ADM.P_tafSuspContrFerias, VBRUN.CheckBoxConstants)
        Else
            Caption = "Inclui Tipos de Afastamento"
            txTipMovim.Enabled = True
            'Limpando todos os campos para preenchimento
            'com novos dados
            txTipMovim.Text = ""
            txDenominacao.Text = ""
            chkAfetaFerias.Value = VBRUN.CheckBoxConstants.vbUnchecked
            chkAfeta13Sal.Value = VBRUN.CheckBoxConstants.vbUnchecked
            chkAfetaRais.Value = VBRUN.CheckBoxConstants.vbUnchecked
            'Inicialização dos campos afetos ao ESocial
            txCodFGTS.Text = ""
            txCodRsRAIS.Text = ""
            txRetCodFGTS.Text = ""
            txCodESocial.Text = ""
            chkIntegraESocial.Value = VBRUN.CheckBoxConstants.vbUnchecked
            chkContemplaCAT.Value = VBRUN.CheckBoxConstants.vbUnchecked
            chkSuspContrFerias.Value = VBRUN.CheckBoxConstants.vbUnchecked
        End If
        ' A fresh load starts as cancelled, so closing the window saves nothing.
        lfCancela = -1

    End Sub

    Private Sub PL1_Change(ByVal Indice As System.Int16, ByVal Status As System.Boolean) Handles PL1.Change
        If Status = False Then
            Select Case Indice
                'Limpar os campos apontados pelo indice para
                'não ficarem cod sem a devida descrição
                Case 1
                    txCodFGTS.Text = ""
                    lblFGTS.Caption = ""
                Case 2
                    txCodRsRAIS.Text = ""
                    lblRsRAIS.Caption = ""
                Case 3
                    txRetCodFGTS.Text = ""
                    lblRetFGTS.Caption = ""
                Case 4
                    txCodESocial.Text = ""
                    lblCodESocial.Caption = ""
            End Select
            ' A cancelled pick clears only the field named by Indice. The other codes are left as
            ' they were.
            MousePointer = VBRUN.MousePointerConstants.vbDefault
            Exit Sub
        End If
        '	------------------------------------------------------------------
        '    Na rotina abaixo, todos os campos de descrição são inicializados.
        '    Isso é feito porque a pick-list nem sempre disponibiliza esta
        '    informação. Desta forma o usuário não fica induzido a acreditar
        '    que a informação apresentada corresponde ao código disponibilizado
        '    na picklist.
        '	-------------------------------------------------------------------
        Select Case Indice
            Case 1
                ' Both the code and its description are overwritten together, so the label never
                ' shows the description of an earlier code.
                txCodFGTS.Text = CStr(PL1.Retorno1)
                lblFGTS.Caption = CStr(PL1.Retorno2)
            Case 2
                txCodRsRAIS.Text = CStr(PL1.Retorno1)
                lblRsRAIS.Caption = CStr(PL1.Retorno2)
            Case 3
                txRetCodFGTS.Text = CStr(PL1.Retorno1)
                lblRetFGTS.Caption = CStr(PL1.Retorno2)
            Case 4
                txCodESocial.Text = CStr(PL1.Retorno1)
                lblCodESocial.Caption = CStr(PL1.Retorno2)
        End Select
        MousePointer = VBRUN.MousePointerConstants.vbDefault
    End Sub

    Private Sub PL1_TrapError(ByVal Tipo As System.Int16, ByVal CodErro As System.Int32, ByVal Descricao As String, ByVal OndeOcorreu As String) Handles PL1.TrapError
        Call oErr.CR_TrataErros(CodErro, Descricao, 16, "Picklist")
        MousePointer = VBRUN.MousePointerConstants.vbDefault
    End Sub

    ''' <summary>
    ''' Hands the edited type back to fTpAfast through A_ADM, as f77EdTipoAfastamento does: P_CodRetorno
    ''' is set only when the form closes through SALVA. Joined by the AddHandler in New.
    ''' </summary>
    Private Sub Form_Unload(ByRef Cancel As Short)
        If lfCancela Then
            A_ADM.P_CodRetorno = False
        Else
            A_ADM.P_tafTipAfast = txTipMovim.Text
            A_ADM.P_tafDenominacao = txDenominacao.Text
            ' Vacation adds 1 and the 13th salary adds 2, the packing Form_Load decodes.
            A_ADM.P_tafAfetaFerias = If(chkAfetaFerias.Value = VBRUN.CheckBoxConstants.vbChecked, 1, 0) + If(chkAfeta13Sal.Value = VBRUN.CheckBoxConstants.vbChecked, 2, 0)
            A_ADM.P_tafAfetaRais = If(chkAfetaRais.Value = VBRUN.CheckBoxConstants.vbChecked, 1, 0)
            A_ADM.P_tafCodFGTS = txCodFGTS.Text
            A_ADM.P_tafCodRAIS = txCodRsRAIS.Text
            A_ADM.P_tafRetCodFGTS = txRetCodFGTS.Text
            A_ADM.P_tafCodESocial = txCodESocial.Text
            A_ADM.P_tafIntegraESocial = chkIntegraESocial.Value
            A_ADM.P_tafContemplaCAT = chkContemplaCAT.Value
            A_ADM.P_tafSuspContrFerias = chkSuspContrFerias.Value
            A_ADM.P_CodRetorno = True
        End If
    End Sub
End Class
