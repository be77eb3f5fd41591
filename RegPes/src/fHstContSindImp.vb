' Prints a report for the rubric group whose code is read from fHstContSind, filtered by an
' optional competence range and by one of four scope options. Form_Load sets up the toolbar and
' the report manager, and turns scope options on or off from the login data. The toolbar's print
' button runs sImprime. sImprime checks the two competence boxes, builds the selection formula
' from the options, and runs the report. On an error it shows the message, and on every exit path
' it restores the mouse pointer.
Option Strict Off
Option Explicit On

Friend Class fHstContSindImp
	Inherits VBLibrary.VB6Form
	
	Private vtTpFol() As Object
	Private sLotac As String = ""
    Private sLotacAcm As String = ""
	Private wgCodGrupo As Short
	''' <summary>
	''' The instance made here is replaced by a new one in Form_Load before any report is run.
	''' </summary>
	Dim Report1 As New CRRelMgr80.CRGerenciadorRelatorios
	Private lCodPessoa As Integer
	Private iCodGPRS As Short
    Private sGPSAcm As String = ""
	
    Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado
        On Error Resume Next

        Select Case Button.Key
            Case "SAI"
                VBLibrary.VB6Methods.Unload6(Me)
            Case "IMPRIME"
                Call sImprime()
        End Select
    End Sub
	
	Private Sub Form_Load() Handles MyBase.Load
		CR77Lib.setaHelpContextID(Me)
		Me.Icon = CR77LibView.FMDI.Icon
		Call CR77LibView.CR_s76CenterForm(Me)

		' The text is converted to Short implicitly, since Option Strict is Off, and is used later
		' as the group filter of every report.
		Me.wgCodGrupo = fHstContSind.txCodGrupo.Text
		
        CRTBAR1.CR_MostraTitulo(CR77LibLogin.HSIS.MostraTituloTBar)
		
        CRTBAR1.CR_SetBarra("0000001")
		
		Me.Report1 = New CRRelMgr80.CRGerenciadorRelatorios
		Call CR77LibRelats.CR_s77SetRPreviewDim(Me.Report1, Me.Caption)
		
		'Verifica se o Colaborador pode vizualizar os seus dados
		If A_ADM.P_hcsCodPessoa <= 0 Then
			' Option 2 filters by a single registration number, so it is only offered when a
			' person code exists.
			Me.optOpc(2).Enabled = False
		End If
		
        'Verifica se a Filial pode vizualizar o seus dados
        If A_ADM.P_hcsNroFilial = 0 Then
            ' With no branch number, the branch scope (option 1) cannot filter, so the form forces
            ' company-wide scope (option 0).
            Me.optOpc(0).Value = True
            Me.optOpc(1).Enabled = False
        End If

        'VERIFICACAO PARA MOSTRAR/HABILITAR OS COLABORADORES RESCINDIDOS
        If CR77Lib.oSegMgr.CR_Restricao = 0 Then
            'LOGIN IMIDINDIVEL OU DE RH
            Me.optOpc(3).Enabled = True
        Else
            ' Option 3 removes the company clause from the filter, so it is only available when
            ' there is no restriction.
            Me.optOpc(3).Enabled = False
        End If

    End Sub

    Private Sub txeCompet_GotFocus(ByRef Index As Short)
        ' The mask gives text in the form YYYY/MM, which sImprime reads by position: characters
        ' 1-4 and 6-7.
        Me.txeCompet.Item(Index).Mask = "####\/##"
    End Sub

	Private Sub sImprime()
		
        Dim dDataCompet As Integer
        Dim dDataCompetFim As Integer
        Dim sExpr As String = ""

        On Error GoTo Imprimir_Trata_Erro

        'DECIDINDO SOBRE NAO IPRIMIR SEM A COMPET FINAL
        If CRLib80.CRBiblioteca.GetTextBoxValue(Me.txeCompet(0)) = "" And CRLib80.CRBiblioteca.GetTextBoxValue(Me.txeCompet(1)) <> "" Then
            Call CR77Lib.oErr.CR_Msg(535, 16, "Crítica")
            Me.txeCompet.Item(0).SetFocus()

            Exit Sub
        End If

        If CRLib80.CRBiblioteca.GetTextBoxValue(Me.txeCompet(0)) <> "" And CRLib80.CRBiblioteca.GetTextBoxValue(Me.txeCompet(1)) = "" Then
            Call CR77Lib.oErr.CR_Msg(535, 16, "Crítica")
            Me.txeCompet.Item(1).SetFocus()
            Exit Sub
        End If

        'COMPETENCIA VÁLIDA?
        If CRLib80.CRBiblioteca.GetTextBoxValue(Me.txeCompet(0)) <> "" AndAlso CR77Lib.oLib.CR_fValidaCompetencia(Me.txeCompet.Item(0).Text) <> CRLib80.crEnumValCompetencia.ceSucesso Then
            Call CR77Lib.oErr.CR_Msg(535, 16, "Crítica")
            Me.txeCompet.Item(0).SetFocus()
            Exit Sub
        End If
        If CRLib80.CRBiblioteca.GetTextBoxValue(Me.txeCompet(1)) <> "" AndAlso CR77Lib.oLib.CR_fValidaCompetencia(Me.txeCompet.Item(1).Text) <> CRLib80.crEnumValCompetencia.ceSucesso Then
            Call CR77Lib.oErr.CR_Msg(535, 16, "Crítica")
            Me.txeCompet.Item(1).SetFocus()
            Exit Sub
        End If

        ' Text of the form YYYY/MM becomes the number YYYYMM. Empty boxes give Val("") = 0, so the
        ' check below passes and no date clause is added.
        dDataCompet = Val(Mid(txeCompet.Item(0).Text, 1, 4) & Mid(txeCompet.Item(0).Text, 6, 2))
        dDataCompetFim = Val(Mid(txeCompet.Item(1).Text, 1, 4) & Mid(txeCompet.Item(1).Text, 6, 2))

        ' Comparing as numbers works because YYYYMM sorts in time order.
        If dDataCompet > dDataCompetFim Then
            Call CR77Lib.oErr.CR_Msg(283, 16, "Crítica")
            Me.txeCompet.Item(1).SetFocus()
            Exit Sub
        End If

        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
        Call CR77LibRelats.CR_s77SetRPreviewDim(Me.Report1, Me.Caption)

        Me.Report1.LogOnServer(CR77Lib.CR_oRegConexao.FonteDados, CR77Lib.CR_oRegConexao.UserID, CR77Lib.CR_oRegConexao.UserPWD)


        '-----MONTANDO EXPRESSAO DE SELECAO
        '--POR GRUPO RUBRICA
        sExpr = ""


        'SE NAO HOUVER ARQUIVO DE EMPRESA
        If optOpc(3).Value = False Then
            ' The trailing " AND " joins this clause to the group clause that follows.
            sExpr = "{FICHAFINANC_HEADER.fihCodEmpresa} = '" & CR77LibLogin.HSIS.CodEmpresa & "' AND "
        End If

        sExpr = sExpr & " {GRUPAMENTO_RUBRICA.grrCodGrupo} = " & CStr(Me.wgCodGrupo)
        ' Checking only the start is enough, since both values are either set or zero.
        If dDataCompet <> 0 Then

            sExpr = sExpr & " AND {FICHAFINANC_HEADER.fihDataCompet} >= " & CStr(dDataCompet)
            sExpr = sExpr & " AND {FICHAFINANC_HEADER.fihDataCompet} <= " & CStr(dDataCompetFim)
        End If

        'POR FILIAL 
        If Me.optOpc.Item(0).Value Then
            sExpr = sExpr & " AND {MATRICULA_EXTERNA.mteCodAgrupMatr} = '" & A_ADM.P_hcsCodAgrupMatr & "' and {MATRICULA_EXTERNA.mteCandidato} = 0"
        ElseIf Me.optOpc.Item(1).Value Then
            sExpr = sExpr & " AND {MATRICULA_EXTERNA.mteNroFilial} = " & A_ADM.P_hcsNroFilial & " and {MATRICULA_EXTERNA.mteCodAgrupMatr} = '" & A_ADM.P_hcsCodAgrupMatr & "' and {MATRICULA_EXTERNA.mteCandidato} = 0"
        ElseIf Me.optOpc.Item(2).Value Then
            sExpr = sExpr & " AND {MATRICULA_EXTERNA.mteNroFilial} = " & A_ADM.P_hcsNroFilial & " and {MATRICULA_EXTERNA.mteCodAgrupMatr} = '" & A_ADM.P_hcsCodAgrupMatr & "' and {MATRICULA_EXTERNA.mteCandidato} = 0 " & " and {MATRICULA_EXTERNA.mteNroMatrExterno} = " & A_ADM.P_hcsMatricula
        End If

        'SELECIONAR SE JA RESCINDIDOS DEVEM SER INCLUIDOS OU NAO NO RELATORIO
        If Me.optOpc.Item(2).Value = False AndAlso chkInclRes.Value = 0 Then
            sExpr = sExpr & " AND {MATRICULA_EXTERNA.mteUltSituacao} <> '3'"
        End If

        Me.Report1.SelectionFormula = sExpr

        Me.Report1.ReportFileName = CR77Lib.CR_f76MontaNomeExterno("rahscs", False, 0)

        ' A False result shows the manager's own error code and message. The pointer is then reset
        ' below.
        If Me.Report1.Action(1) = False Then
            Call CR77Lib.oErr.CR_ExibeErros(Me.Report1.CodErro, Me.Report1.MsgErro, 16, "Impressão", 0)
        End If

' The normal path falls through to here, and the error handler resumes here, so the pointer is
' reset in both cases.
Imprimir_Err:
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
		Exit Sub
		
Imprimir_Trata_Erro: 
		Call CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Impressão", 0)
		Resume Imprimir_Err
	End Sub
End Class
