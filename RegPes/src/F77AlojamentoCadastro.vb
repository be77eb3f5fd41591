' Lists the company's lodgings (alojamentos) in a tree and passes the selected one to the include,
' edit, delete and print actions through the shared A_ADM state. The tree holds one root node with
' one child per record read from oAloj. Clicking a child stores its code and name in A_ADM, which
' fExcluiAlojamento and the edit form then read. Include, edit and a successful delete each press
' the save button from code. The cancel branch reloads the tree when A_ADM.P_CodRetorno is
' nonzero, and the tree is also rebuilt on every Activate.
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports VBRUN = VBLibrary.VBRUN
Imports SCRRun = VBLibrary.SCRRun
Imports MSComctlLib = VBLibrary.MSComctlLib
Imports VBLibrary

Friend Class F77AlojamentoCadastro

    ''' <summary>
    ''' A single record object serves both the listing (MontaSet/LeProximo) and deletion, so
    ''' CodEmpresa is set again before each use.
    ''' </summary>
    Private oAloj As New o77CadAlojamento

    ''' <summary>
    ''' Set during the tree fill and cleared in the handler path, so it returns to False even after
    ''' an error.
    ''' </summary>
    Private lfLoading As Boolean

    ''' <summary>
    ''' Filled in Form_Load and passed to every privilege check on this form.
    ''' </summary>
    Private lsUsrPrivInd As String = ""

    ''' <summary>
    ''' Returns True only when the privilege check passes, no linked row is found, the user confirms
    ''' and Exclui reports crOK; every other path returns False.
    ''' </summary>
    Private Function fExcluiAlojamento() As Boolean
        On Error GoTo ERR_EXCLUI

        Dim lsSql As String = ""

        fExcluiAlojamento = False

        If Not CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crPrivCriarEditarExcluir, 0) Then Exit Function


        MousePointer = VBRUN.MousePointerConstants.vbHourglass

        'Ver se o Alojamento tem algum relacionamento
        'com outras tabelas. Caso tenha ele nao pode
        'ser excluido
        lsSql = "SELECT alvCodAlojamento FROM ALJ_VINC_ALOJAMENTO WHERE"
        ' Quotes are doubled so a value such as O'Neil becomes O''Neil inside the SQL literal.
        lsSql = lsSql & " alvCodEmpresa = '" & Replace(HSIS.CodEmpresa, "'", "''") & "'"
        lsSql = lsSql & " AND alvCodAlojamento='" & Replace(A_ADM.P_CodAlojamento, "'", "''") & "'"

        ' Any row in ALJ_VINC_ALOJAMENTO for this company and code lets CR_fNaoPodeExcluir stop
        ' the deletion.
        If oModObj.CR_fNaoPodeExcluir(lsSql, "Alojamentos") Then Exit Function


        If oErr.CR_Msg(12, 292, "Exclusão") = MsgBoxResult.Yes Then
            With oAloj
                .CodEmpresa = HSIS.CodEmpresa
                .CodAlojamento = A_ADM.P_CodAlojamento
                .Exclui()
                If .Retorno = CRRetornoBD.crOK Then
                    'Auditoria
                    oAudit.CR_Registra("Cad. Alojamentos/Exclui: " & A_ADM.P_CodAlojamento)
                    fExcluiAlojamento = True
                End If
            End With
        End If

' Reached both on normal completion and through Resume after an error, so the pointer is always
' reset on those paths.
ERR_EXCLUI_HANDLER:
        MousePointer = VBRUN.MousePointerConstants.vbDefault
        Exit Function

ERR_EXCLUI:
        oErr.CR_ExibeErros(Err.Number, Err.Description, vbCritical, "Exclusão", 0)
        Resume ERR_EXCLUI_HANDLER

    End Function
    ''' <summary>
    ''' Rebuilds the whole tree. A record with code 007 and name Casa becomes key "P007", text
    ''' "007-Casa" and tag "007".
    ''' </summary>
    Private Sub sCarregaAlojamentos()
        On Error GoTo ERR_CARREGA

        Dim lobjNode As VB6Node

        MousePointer = VBRUN.MousePointerConstants.vbHourglass

        With TVAloj
            .Nodes.Clear()
            .Style = MSComctlLib.TreeStyleConstants.tvwTreelinesPlusMinusPictureText
            .Indentation = 2
            .ImageList = MDIRegPes.ImageList1
            .LabelEdit = MSComctlLib.LabelEditConstants.tvwManual
            lobjNode = .Nodes.Add(Nothing, MSComctlLib.TreeRelationshipConstants.tvwNext, "Root",
                                    "Alojamentos", 0, 0)
            lobjNode.Image = 11
            lobjNode.Expanded = True
        End With

        lfLoading = True
        With oAloj
            .CodEmpresa = HSIS.CodEmpresa
            .TotalSet = True
            .MontaSet()
            If .Retorno = crOK Then
                ' The loop ends as soon as LeProximo leaves Retorno at anything other than crOK.
                Do While .Retorno = crOK
                    ' Lets the form process events while many records are added.
                    VB6Methods.DoEvents6()
                    ' An error raised here jumps to ERR_CARREGA and keeps the nodes already added.
                    lobjNode = TVAloj.Nodes.Add("Root",
                                        MSComctlLib.TreeRelationshipConstants.tvwChild, "P" & .CodAlojamento,
                                        .CodAlojamento & "-" & .RazaoSocial, 0, 0)
                    lobjNode.Tag = .CodAlojamento
                    lobjNode.Image = 12

                    .LeProximo()
                Loop
            End If
        End With

ERR_CARREGA_HANDLER:
        lfLoading = False
        MousePointer = VBRUN.MousePointerConstants.vbDefault
        Exit Sub

ERR_CARREGA:
        oErr.CR_ExibeErros(Err.Number, Err.Description, vbCritical, "Exibição da Tela", 0)
        Resume ERR_CARREGA_HANDLER

    End Sub
    Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado
        On Error GoTo ERR_BARRA

        Select Case Button.Key
            Case "SAI"
                VB6Methods.Unload6(Me)
                Exit Sub

            Case "INCLUI"
                If CR_f76ChecaUsrPriv(lsUsrPrivInd,
                                            CRSegMgr80.crEnumPrivilegios.crPrivCriarEditar, 0) Then
                    ' The mode is set before the edit form is shown. Include uses 1 and edit uses
                    ' 0.
                    A_ADM.P_ModoOperacao = 1
                    F77AlojamentoEdita.Show(0, Nothing)
                    CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crBotSALVA)
                End If

            Case "EXCLUI"
                If fExcluiAlojamento() Then
                    ' Any nonzero value makes the CANCELA branch reload the tree, so -1 marks that
                    ' the list changed.
                    A_ADM.P_CodRetorno = -1
                    CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crBotSALVA)
                End If

            Case "EDITA"
                A_ADM.P_ModoOperacao = 0
                F77AlojamentoEdita.Show(0, Nothing)
                CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crBotSALVA)

            Case "CANCELA"
                CRTBAR1.CR_SetBarra("1220201")
                ' VB treats -1, or any other nonzero value, as True here.
                If A_ADM.P_CodRetorno Then sCarregaAlojamentos()

            Case "IMPRIME"
                If CR_f76ChecaUsrPriv(lsUsrPrivInd,
                                            CRSegMgr80.crEnumPrivilegios.crPrivImpressao, 0) Then
                    f77AlojamentoImprime.Show(0, Nothing)
                End If

        End Select

ERR_BARRA_HANDLER:
        MousePointer = VBRUN.MousePointerConstants.vbDefault
        Exit Sub

ERR_BARRA:
        oErr.CR_ExibeErros(Err.Number, Err.Description, vbCritical, "Operação", 0)
        Resume ERR_BARRA_HANDLER

    End Sub
    ''' <summary>
    ''' Reloading on each activation shows changes made while another form had focus.
    ''' </summary>
    Private Sub Form_Activate() Handles MyBase.Activate
        sCarregaAlojamentos()
    End Sub
    ''' <summary>
    ''' The privilege string, toolbar and connection must be set before the first
    ''' sCarregaAlojamentos call.
    ''' </summary>
    Private Sub Form_Load() Handles MyBase.Load
        setaHelpContextID(Me)

        Icon = CR77LibView.FMDI.Icon
        lsUsrPrivInd = A_ADM.A_Priv.Alojamento
        CRTBAR1.CR_MostraTitulo(HSIS.MostraTituloTBar)
        CRTBAR1.CR_SetBarra("1220201")
        lblAlojamento.Caption = ""

        With oAloj
            CR77LibLogin.SetaConexao(.BDConexao)

            .BDClasse = HSIS.BDClasse
        End With

        Left = 45
        Top = 45

        sCarregaAlojamentos()
    End Sub
    Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
        On Error Resume Next

        oAloj = Nothing
    End Sub
    ''' <summary>
    ''' A double-click runs the EDITA toolbar path only while that button is active.
    ''' </summary>
    Private Sub TVAloj_DblClick() Handles TVAloj.DblClick
        If CRTBAR1.CR_BotaoAtivo(CRToolBar80.crEnumTBBotoes.crBotEDITA) Then
            CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crBotEDITA)
        End If
    End Sub
    Private Sub TVAloj_NodeClick(
                        ByVal Node As VBLibrary.VB6Node) Handles TVAloj.NodeClick
        On Error Resume Next

        ' Only the root has no parent, and clicking it restores the toolbar string set on load.
        If Node.Parent Is Nothing Then
            lblAlojamento.Caption = ""
            CRTBAR1.CR_SetBarra("1220201")
        Else
            If VB.Left(Node.Key, 1) = "P" Then
                A_ADM.P_CodAlojamento = Node.Tag
                ' The name is the text after the first hyphen, so "007-Casa" gives "Casa" and
                ' "A-1-Casa" gives "1-Casa".
                A_ADM.P_NomeAlojamento = Trim(
                            VB.Mid(Node.Text, InStr(Node.Text, "-") + 1))
                lblAlojamento.Caption = Node.Text
                CRTBAR1.CR_SetBarra("2110101")
            End If
        End If

    End Sub
End Class
