' Edits or adds one vacation acquisition-period history record in a dialog that exchanges all its
' values through the shared A_ADM properties. On load, A_ADM.P_ModoOperacao picks the mode: 0
' fills the fields from the P_hfa* properties and locks the start date, and any other value blanks
' the period fields and seeds company, branch, enrollment and registration. The toolbar's SALVA
' validates the fields and clears lfCancela before unloading, while SAI, CANCELA or any other
' close leaves it set. Form_Unload then either sets P_CodRetorno to 0 or copies every field back
' into A_ADM and sets it to -1, which the caller reads after the form closes. Two pick-list
' buttons fill the company and branch codes through PL1.
#Region " Imports "

Imports System.Windows.Forms
Imports System.Drawing
Imports System.Diagnostics
Imports System.Math
Imports VB = Microsoft.VisualBasic
Imports VBLibrary

#End Region

Friend Class fFeriasHistPerAqsEdita
    Inherits VBLibrary.VB6Form

#Region " Windows Código Gerado pelo Windows Form Designer "

    ''' <summary>
    ''' Index 0 is used for the company lookup and index 1 for the branch lookup, both in
    ''' cmdPLst_Click and in the SALVA focus calls.
    ''' </summary>
    Public cmdPLst As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        InitializeComponents()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub InitializeComponents()
        MyBase.ObjectIsInitializing = True
        InitializeComponent()
        cmdPLst = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)(New VBLibrary.VB6CommandButton() {cmdPLst_001, cmdPLst_000})
        MyBase.ObjectIsInitializing = False
    End Sub

#End Region

#Region " Variáveis "

    ''' <summary>
    ''' Declared Short but assigned True and False, so True is stored as -1; Form_Unload treats any
    ''' nonzero value as a cancel.
    ''' </summary>
    Dim lfCancela As Short
#End Region

#Region " Rotinas dos Botões do Fundo "

    ''' <summary>
    ''' Configures the single shared PL1 pick list for the pressed button and opens it with Ativa;
    ''' the choice comes back through PL1_Change carrying the same Indice.
    ''' </summary>
    Private Sub cmdPLst_Click(ByRef Index As Short)

        PL1.Indice = Index
        PL1.DBClasse = CR77LibLogin.HSIS.BDClasse
        PL1.DBConexao = CR77LibLogin.HSIS.BDConexao
        PL1.Tipo = CRPLst80.crEnumTipoPickList.PL_GENERICO
        PL1.Indice = Index

        ' Indices other than 0 and 1 set no title, fields or SQL before Ativa.
        Select Case Index
            Case 0

                PL1.Titulo = "Empresas"
                PL1.Campo1 = "empCodEmpresa"
                PL1.Campo2 = "empRazaoSocial"
                PL1.Sql = "EMPRESA"
                PL1.SqlOrdCod = "ORDER BY empCodEmpresa ASC"
                PL1.SqlOrdAlfa = "ORDER BY empRazaoSocial ASC"

            Case 1

                PL1.Titulo = "Filiais"
                PL1.Campo1 = "filNroFilial"
                PL1.Campo2 = "filNomeFilial"
                ' Lists only branches of the company currently typed, with filHabilitado null or
                ' 0; single quotes are doubled, so a code O'X is sent as 'O''X'.
                PL1.Sql = "FILIAL WHERE filCodEmpresa='" & Replace(txCodEmpresa.Text, "'", "''") & "' AND (filHabilitado Is Null OR filHabilitado = 0)"
                PL1.SqlOrdCod = "ORDER BY filNroFilial ASC"
                PL1.SqlOrdAlfa = "ORDER BY filNomeFilial ASC"

        End Select

        PL1.Ativa()


    End Sub

#End Region

#Region " Rotinas do Menu e Toolbar "

    Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado

        ' Any runtime error jumps to L4, is shown, and resumes at L3 so the mouse pointer is still
        ' reset.
        On Error GoTo L4

        Dim key As String = Button.Key

        Select Case key

            Case "SAI"
                'Habilita Marcação
                lfCancela = True

                'fecha a tela
                Me.Unload6()

                'Sai da Rotina
                Exit Sub

            ' These keys do nothing here and fall through to L3.
            Case "INCLUI", "EDITA", "EXCLUI"

            Case "SALVA"


                ' Each failed check shows the message, focuses the field and returns with the
                ' dialog still open. Only a full pass clears lfCancela and reaches Unload6.
                If Not IsDate6(Trim(txeData.Text)) Then
                    CR77Lib.oErr.CR_Msg(24, 64, "Crítica")
                    txeData.SetFocus()
                    Exit Sub
                End If

                If Not IsDate6(Trim(txeData1.Text)) Then
                    CR77Lib.oErr.CR_Msg(24, 64, "Crítica")
                    txeData1.SetFocus()
                    Exit Sub
                End If

                ' A blank entitlement defaults to 30 before the numeric check, so an empty field
                ' passes; the counts below default to 0 the same way.
                If Trim(txQtdeDiasDireito.Text) = "" Then
                    txQtdeDiasDireito.Text = 30
                End If

                If Not IsNumeric6(Trim(txQtdeDiasDireito.Text)) Then
                    CR77Lib.oErr.CR_Msg(24, 64, "Crítica")
                    txQtdeDiasDireito.SetFocus()
                    Exit Sub
                End If

                If Trim(txQtdeFaltas.Text) = "" Then
                    txQtdeFaltas.Text = 0
                End If

                If Not IsNumeric6(Trim(txQtdeFaltas.Text)) Then
                    CR77Lib.oErr.CR_Msg(24, 64, "Crítica")
                    txQtdeFaltas.SetFocus()
                    Exit Sub
                End If

                If Trim(txQtdeDiasPerdidos.Text) = "" Then
                    txQtdeDiasPerdidos.Text = 0
                End If

                If Not IsNumeric6(Trim(txQtdeDiasPerdidos.Text)) Then
                    CR77Lib.oErr.CR_Msg(24, 64, "Crítica")
                    txQtdeDiasPerdidos.SetFocus()
                    Exit Sub
                End If

                If Trim(txDiasSaldo.Text) = "" Then
                    txDiasSaldo.Text = 0
                End If

                If Not IsNumeric6(txDiasSaldo.Text) Then
                    CR77Lib.oErr.CR_Msg(24, 64, "Crítica")
                    txDiasSaldo.SetFocus()
                    Exit Sub
                End If

                If Len6(txDiasAntec.Text) = 0 Then
                    txDiasAntec.Text = 0
                End If

                If Not IsNumeric6(txDiasAntec.Text) Then
                    CR77Lib.oErr.CR_Msg(24, 64, "Crítica")
                    txDiasAntec.SetFocus()
                    Exit Sub
                End If

                ' Focus goes to the pick-list button because the company and branch codes are
                ' filled by the pick list.
                If Trim(txCodEmpresa.Text) = "" Then
                    CR77Lib.oErr.CR_Msg(24, 64, "Crítica")
                    cmdPLst(0).SetFocus()
                    Exit Sub
                End If

                If Trim(txNroFilial.Text) = "" Then
                    CR77Lib.oErr.CR_Msg(24, 64, "Crítica")
                    cmdPLst(1).SetFocus()
                    Exit Sub
                End If

                If Trim(txNroMatric.Text) = "" Then
                    CR77Lib.oErr.CR_Msg(24, 64, "Crítica")
                    txNroMatric.SetFocus()
                    Exit Sub
                End If

                If Trim(txNroRegistro.Text) = "" Then
                    CR77Lib.oErr.CR_Msg(24, 64, "Crítica")
                    txNroRegistro.SetFocus()
                    Exit Sub
                End If

                lfCancela = False
                'fecha a tela
                Me.Unload6()

                Exit Sub

            Case "CANCELA"
                'Habilita Marcação
                lfCancela = True

                'fecha a tela
                Me.Unload6()

                Exit Sub

            Case Else

        End Select

' Also reached by INCLUI, EDITA, EXCLUI and unknown keys, which only reset the pointer.
L3:
        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault

        Exit Sub

L4:

        ' Shows the error number and description, then execution resumes at L3.
        CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Operação", 0)
        Resume L3
    End Sub


#End Region

#Region " Methods and Events Form "

    Private Sub Form_Load() Handles Me.Load

        setaHelpContextID(Me)

        'Seta o ícone do form
        Me.Icon = CR77LibView.FMDI.Icon

        'Centraliza o form
        CR77LibView.CR_s76CenterForm(Me)

        'Mostra ou não o nome resumido do form
        CRTBAR1.CR_MostraTitulo(CR77LibLogin.HSIS.MostraTituloTBar)

        ' Define ToolBar
        CRTBAR1.CR_SetBarra("0001100")

        ' Mode 0 edits an existing record; any other value is treated as an inclusion.
        If A_ADM.P_ModoOperacao = 0 Then
            Me.Caption = "Edita Histórico de Período Aquisitivo"
            ' The start date cannot be changed in edit mode; the end date stays editable but is
            ' skipped by Tab.
            txeData.Enabled = False
            Me.txeData.Text = A_ADM.P_hfaData
            Me.txeData1.Text = A_ADM.P_hfaData1
            txQtdeDiasDireito.Text = A_ADM.P_hfaDiasDireito
            txQtdeFaltas.Text = A_ADM.P_hfaFaltas
            txQtdeDiasPerdidos.Text = A_ADM.P_hfaDiasPerdidos
            txDiasSaldo.Text = A_ADM.P_hfaDiasSaldo
            txDiasAntec.Text = A_ADM.P_hfaDiasAntec
            ' The company is set before the branch because txCodEmpresa_Change blanks the branch;
            ' reversing these lines would erase the loaded branch.
            txCodEmpresa.Text = A_ADM.P_hfaCmpStr2
            txNroFilial.Text = A_ADM.P_hfaCmpInt1
            txNroMatric.Text = A_ADM.P_hfaCmpLng1
            txNroRegistro.Text = A_ADM.P_hfaCmpLng2
            txeData1.TabStop = False
        Else
            Me.Caption = "Inclui Histórico de Período Aquisitivo"
            txeData.Enabled = True
            txeData1.Enabled = True
            txeData.Text = ""
            txeData1.Text = ""
            txQtdeDiasDireito.Text = ""
            txQtdeFaltas.Text = ""
            txQtdeDiasPerdidos.Text = ""
            txCodEmpresa.Text = CR77LibLogin.HSIS.CodEmpresa
            txNroFilial.Text = A_ADM.P_hfaNroFilial
            txNroMatric.Text = A_ADM.P_hfaMatricula
            ' The registration number is looked up from the person code rather than passed in
            ' directly; balance and advance days are not cleared here, and SALVA turns blanks into
            ' 0.
            txNroRegistro.Text = CR77Lib.oModObj.CR_fGetNroRegistro(A_ADM.P_hfaCodPessoa)


        End If


        ' Set after loading, so closing counts as a cancel unless SALVA clears it.
        lfCancela = True
    End Sub

    ''' <summary>
    ''' Runs on every close; lfCancela decides whether A_ADM receives the edited values or only a
    ''' cancel code.
    ''' </summary>
    Private Sub Form_Unload(ByRef Cancel As Short) Handles Me.Unload

        If lfCancela Then
            A_ADM.P_CodRetorno = 0
            ' Masks are removed on the cancel path as well, so the date fields never keep the
            ' ##/##/#### mask after closing.
            txeData.Mask = ""
            txeData1.Mask = ""
            Exit Sub
        End If

        ' Each date is read while its mask may still be set and only then is the mask removed.
        A_ADM.P_hfaData = txeData.Text
        txeData.Mask = ""
        A_ADM.P_hfaData1 = txeData1.Text
        txeData1.Mask = ""
        A_ADM.P_hfaDiasDireito = txQtdeDiasDireito.Text
        A_ADM.P_hfaFaltas = txQtdeFaltas.Text
        A_ADM.P_hfaDiasPerdidos = txQtdeDiasPerdidos.Text
        A_ADM.P_hfaDiasSaldo = txDiasSaldo.Text
        A_ADM.P_hfaDiasAntec = txDiasAntec.Text
        A_ADM.P_hfaCmpStr2 = txCodEmpresa.Text
        A_ADM.P_hfaCmpInt1 = txNroFilial.Text
        A_ADM.P_hfaCmpLng1 = txNroMatric.Text
        A_ADM.P_hfaCmpLng2 = txNroRegistro.Text

        ' -1 tells the caller the values in A_ADM are new and should be saved; 0 means cancelled.
        A_ADM.P_CodRetorno = -1

    End Sub


    ''' <summary>
    ''' Retorno1 is copied only when Status is true; Indice 0 fills the company and any other index
    ''' fills the branch.
    ''' </summary>
    Private Sub PL1_Change(ByVal Indice As Short, ByVal Status As Boolean) Handles PL1.Change

        If Status Then

            If Indice = 0 Then
                ' Setting the company fires txCodEmpresa_Change, so picking a company also clears
                ' the branch.
                txCodEmpresa.Text = PL1.Retorno1
            Else
                txNroFilial.Text = PL1.Retorno1
            End If
        End If

    End Sub

    Private Sub PL1_TrapError(ByVal Tipo As Short, ByVal CodErro As Integer, ByVal Descricao As String, ByVal OndeOcorreu As String) Handles PL1.TrapError

        CR77Lib.oErr.CR_TrataErros(CodErro, Descricao, 16, "Picklist")

    End Sub

    ''' <summary>
    ''' Any change to the company, typed or picked, blanks the branch, since a branch only belongs
    ''' to one company's list.
    ''' </summary>
    Private Sub txCodEmpresa_Change() Handles txCodEmpresa.Change

        txNroFilial.Text = ""

    End Sub

    ''' <summary>
    ''' The date mask is applied when the field gains focus and removed in Form_Unload.
    ''' </summary>
    Private Sub txeData_GotFocus() Handles txeData.GotFocus
        txeData.Mask = "##/##/####"
    End Sub

    Private Sub txeData1_GotFocus() Handles txeData1.GotFocus
        txeData1.Mask = "##/##/####"
    End Sub

#End Region

End Class
