' A form that builds a report selection formula from the user's choices and opens one of three
' report files for preview. Form_Load fills the branch combo and the person-type list and creates
' the report manager. The picklist PL1 supplies the lotação code kept in sLotac, which
' optOpc_Click and PL1_Change clear or check against access restrictions. The toolbar either
' unloads the form or calls sImprime, which needs at least one person type selected and, under
' option 2, a lotação.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports VB6 = VBLibrary
Partial Friend Class f77ConsistenciaVinculos
    Inherits VB6.VB6Form
	
	
    Dim CodPessoa As Integer
	
    Dim P_CodAgrupMatr As String = ""
    Dim P_TipoPessoa As String = ""
    Dim P_PesFisJur As Short
    Dim P_PesFisCadastro As Short
	
    ''' <summary>
    ''' Lotação code chosen through the picklist; it is empty when none is chosen or when access to
    ''' the chosen one was refused.
    ''' </summary>
    Dim sLotac As String = ""
    Dim Report1 As New CRRelMgr80.CRGerenciadorRelatorios
    ''' <summary>
    ''' Selected person-type codes, stored from index 1 because ContBit is incremented before each
    ''' ReDim, so index 0 stays empty.
    ''' </summary>
    Private vtTpPess() As Object
    Dim lsDtCompet As String = ""
    Private llCompetencia As Integer
	
	Private Sub cmdDesmTodos_Click() Handles cmdDesmTodos.Click
		
		Dim ind2 As Short
		For ind2 = 0 To lstTpPes.ListCount - 1
			lstTpPes.Selected(ind2) = False
		Next 
		
	End Sub
	
	
	Private Sub sImprime()
        On Error GoTo L1

        Dim ind As Short
		Dim sFiltro As String = ""
        Dim i, ContBit As Short
        Dim sTipoPessoa As String = ""
		
		Dim sFiltroAdicional As String = ""
        ContBit = 0
		
        ' Each list item is read as "code-description" and only the text before the first hyphen
        ' is kept, e.g. "01-Efetivo" gives ind=3 and code "01".
        For i = 0 To lstTpPes.ListCount - 1

            If lstTpPes.Selected(i) Then
                sTipoPessoa = lstTpPes.List(i)
                ind = InStr(sTipoPessoa, "-")
                sTipoPessoa = VB.Left(sTipoPessoa, ind - 1)
                ContBit = ContBit + 1
                ReDim Preserve vtTpPess(ContBit)
                vtTpPess(ContBit) = sTipoPessoa
            End If

        Next i

        If ContBit = 0 Then
            oErr.CR_Msg(264, 16, "Crítica")
            Exit Sub
        End If
        ' Option 2 filters by branch and lotação, so printing stops when no lotação has been
        ' picked.
        If optOpc.Item(2).Value = True And Trim(sLotac) = "" Then
            oErr.CR_Msg(24, 16, "Crítica")
            Exit Sub
        End If

		'======================================================
		'Carrega o relatório
        '======================================================
        Me.MousePointer = VB6.VBRUN.MousePointerConstants.vbHourglass
		
		CR_s77SetRPreviewDim(Report1, Me.Caption)
		Report1.LogOnServer((CR77Lib.CR_oRegConexao.FonteDados), (CR77Lib.CR_oRegConexao.UserID), (CR77Lib.CR_oRegConexao.UserPWD))
		
		'======================================================
		'Envia os parametros para o relatório
        '======================================================

        If optOpc.Item(3).Value = False Then
            ' Unless option 3 is chosen, the formula starts with the current company clause, which
            ' ends in AND so that the candidate clause can follow it.
            sFiltro = "{MATRICULA_EXTERNA.mteCodEmpresa} = '" & HSIS.CodEmpresa & "' AND"
        End If

        ' The mteCandidato = 0 test is applied in every case and keeps the formula valid when no
        ' company clause comes before it.
        sFiltro = sFiltro & " {MATRICULA_EXTERNA.mteCandidato} = 0"
		

        ' Options 1 and 2 take the branch number from the selected combo item's ItemData, and
        ' option 2 also adds the lotação.
        If optOpc.Item(1).Value = True Then
            sFiltro = sFiltro & " and {MATRICULA_EXTERNA.mteNroFilial} = " & CStr(cbFilial.ItemData(cbFilial.ListIndex))
        ElseIf optOpc.Item(2).Value = True Then
            sFiltro = sFiltro & " and {MATRICULA_EXTERNA.mteNroFilial} = " & CStr(cbFilial.ItemData(cbFilial.ListIndex))
            sFiltro = sFiltro & " and {PESSOA_FUNC.pfuCodLotacao} = '" & sLotac & "'"
        End If

        ' The codes become one list, e.g. "01" and "02" give AND {PESSOA_PESS.pesTipoPessoa} in
        ' ['01', '02'].
        For i = 1 To ContBit
            If i = 1 Then
                sFiltro = sFiltro & (" AND {PESSOA_PESS.pesTipoPessoa} in ['" & vtTpPess(i) & "'")
            Else
                sFiltro = sFiltro & (", '" & vtTpPess(i) & "'")
            End If
        Next

        If ContBit > 0 Then
            sFiltro = sFiltro & "]"
        End If

        ' Appends the branch and lotação restriction clause for the current company and the user's
        ' restriction type.
        sFiltroAdicional = CR_GetSqlRelRestricao(HSIS.CodEmpresa, "{MATRICULA_EXTERNA.mteNroFilial}", "{PESSOA_FUNC.pfuCodLotacao}", oModObj.CR_TipoRestricao)
        sFiltro = sFiltro & sFiltroAdicional

        Report1.SelectionFormula = sFiltro

        ' Passes the checkbox state to the report as 0 or 1.
        Report1.SetFormula("SoInconsistencias= " & CStr(CInt(chkInconsistencias.Value)), 0)

        If Me.opRel.Item(0).Value = True Then
            Report1.ReportFileName = CR_f76MontaNomeExterno("racsgp", False, 0)
        ElseIf Me.opRel.Item(1).Value = True Then
            Report1.ReportFileName = CR_f76MontaNomeExterno("racsmo", False, 0)
        Else
            Report1.ReportFileName = CR_f76MontaNomeExterno("racstm", False, 0)
        End If

		'======================================================
		'Exibe em Vídeo
		'======================================================

		If (Report1.Action(1) = False) Then
			oErr.CR_ExibeErros(Report1.CodErro, Report1.MsgErro, 16, "Impressão", 0)
		End If

' Both the normal and the error paths end here, so the hourglass set before loading the report is
' always reset.
L0: 
        Me.MousePointer = VB6.VBRUN.MousePointerConstants.vbDefault
		Exit Sub
L1: 
        oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Impressão", 0)
		Resume L0
    End Sub
	
	
	Private Sub cmdPlst_Click(ByRef Index As Short)
		
        ' The hourglass is reset in PL1_Change once the picklist reports back.
        Me.MousePointer = VB6.VBRUN.MousePointerConstants.vbHourglass

		PL1.DBClasse = HSIS.BDClasse
		PL1.DBConexao = HSIS.BDConexao
        PL1.Tipo = 0
		PL1.Indice = Index
		
		Select Case Index
			Case 0
				'Lotações

                PL1.Titulo = "Lotação"
                ' Lists only the enabled lotações of the company held in P_EmpLotac.
                PL1.Sql = "LOTACAO WHERE lotCodEmpresa='" & P_EmpLotac & "' AND lotHabilitado=0"
                PL1.Campo1 = "lotCodLotacao"
                PL1.Campo2 = "lotDenominacao"
                PL1.SqlOrdCod = "ORDER BY lotCodLotacao ASC"
                PL1.SqlOrdAlfa = "ORDER BY lotDenominacao ASC"

            Case 9
                PL1.Tipo = 0
                PL1.Titulo = "Grps"
                PL1.Campo1 = "grpCodGRPS"
                PL1.Campo2 = "grpDenominacao"
                PL1.Sql = "GPRS WHERE grpCodEmpresa='" & HSIS.CodEmpresa & "' AND (grpHabilitado = 0 OR grpHabilitado Is Null)"
                PL1.SqlOrdCod = "ORDER BY grpCodGRPS ASC"
        End Select

        PL1.Ativa()

    End Sub
	
	Private Sub cmdSelTodos_Click() Handles cmdSelTodos.Click
		
		Dim ind As Short
		For ind = 0 To lstTpPes.ListCount - 1
			lstTpPes.Selected(ind) = True
		Next 
		
	End Sub
	
	
	Private Sub CRTBAR1_Clicado(ByVal Button As VB6.VB6Button) Handles CRTBAR1.Clicado
        On Error GoTo L1

        Dim sKey As String = Button.Key
        Select Case sKey
            Case "SAI"
                VB6.VB6Methods.Unload6(Me)
            Case "IMPRIME"
                sImprime()
        End Select
        Exit Sub
L1:
        oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Operação", 0)
    End Sub
	
	Private Sub Form_Load() Handles MyBase.Load
		
		setaHelpContextID(Me)
        Me.Icon = FMDI.Icon
        Me.Top = 100
        Me.Left = 3000
		
        ' Option 3 can only be chosen by users who have no restriction, which matches the company
        ' clause that sImprime drops for that option.
        If oSegMgr.CR_Restricao = 0 Then
            optOpc.Item(3).Enabled = True
        Else
            optOpc.Item(3).Enabled = False
        End If

        ' The third report choice is hidden when A_ADM.A_TipoRateioProjeto is 0.
        If A_ADM.A_TipoRateioProjeto = 0 Then
            opRel.Item(2).Visible = False
        End If

		CRTBAR1.CR_MostraTitulo(HSIS.MostraTituloTBar)
		CRTBAR1.CR_SetBarra("0000001")
		oModObj.CR_sCarregaFiliais(cbFilial, 2)
		
		oModObj.CR_sCarregaTpPessLstBox(lstTpPes, 2)
		
		'======================================================
		'Cria report object
		'======================================================
		Report1 = New CRRelMgr80.CRGerenciadorRelatorios
		
		CR_s77SetRPreviewDim(Report1, Me.Caption)
		
	End Sub
	
	Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
	End Sub
	
	
	''' <summary>
	''' Leaving option 2 disables the lotação picklist and clears any chosen lotação, so an old code
	''' can't slip into the branch-only filter.
	''' </summary>
	Private Sub optOpc_Click(ByRef Index As Short)
		
		If optOpc.Item(2).Value = True Then
			cmdPLst(0).Enabled = True
		Else
			cmdPLst(0).Enabled = False
			txNomeLotacao.Text = ""
			sLotac = ""
		End If
		
	End Sub
	
	Private Sub PL1_Change(ByVal Indice As Short, ByVal Status As Boolean) Handles PL1.Change
		
		' A False status clears the lotação. A True status stores the returned code and name and
		' then checks the user's access to them.
		If Status = False Then
			If Indice = 0 Then
				txNomeLotacao.Text = ""
				sLotac = ""
			End If
		Else
			If Indice = 0 Then
                sLotac = PL1.Retorno1
                txNomeLotacao.Text = PL1.Retorno2
			
                ' The branch number is read with Val from the combo text, e.g. "3 - Centro" gives
                ' "3". If access is refused, the choice is discarded.
                If CR_GetAcessoLotacao(HSIS.CodEmpresa, CStr(Val(cbFilial.Text)), sLotac, oModObj.CR_TipoRestricao) = False Then
                    oErr.CR_Msg(559, 16, "Crítica")
                    sLotac = ""
                    txNomeLotacao.Text = ""
                    Me.MousePointer = VB6.VBRUN.MousePointerConstants.vbDefault
                    Exit Sub
                End If
			End If
		End If
		
		Me.MousePointer = VB6.VBRUN.MousePointerConstants.vbDefault
		
	End Sub
	
	''' <summary>
	''' Picklist errors are passed to the common error handler.
	''' </summary>
	Private Sub PL1_TrapError(ByVal Tipo As Short, ByVal CodErro As Integer, ByVal Descricao As String, ByVal OndeOcorreu As String) Handles PL1.TrapError
		
		oErr.CR_TrataErros(CodErro, Descricao, 16, "Picklist")
		
	End Sub
End Class
