' Prints the substitution history report by filling HIST_SUBSTITUICAO_REL and then filtering
' raHiSu.rpt through a Crystal selection formula. sImprimeColab clears this company, station and
' user's rows, walks people from oHist_Substituicao and calls fRecursivo for each person who
' starts a chain. fRecursivo follows each CodPessoaDemitido link and inserts one numbered row per
' link. The caller must set CodPessoa, NroFilial, CodAgrupMatr and NroMatr before the form loads,
' because Form_Load reads CodPessoa to pick the default option. Form_Load also creates the
' oHistSubs instance that fRecursivo depends on.
Option Strict Off
Option Explicit On


Imports VB = Microsoft.VisualBasic
Imports VBLibrary
Imports ADODB
Imports System.Windows.Forms
Friend Class fHstSubImp
	Inherits VB6Form
	
    ''' <summary>
    ''' Form_Load assigns a new instance to this field, so the one created here is replaced before
    ''' any report runs.
    ''' </summary>
    Private Report1 As New CRRelMgr80.CRGerenciadorRelatorios
	''' <summary>
	''' Root person of the chain being built. sImprimeColab sets it on each loop pass, and
	''' fRecursivo writes it as CodPessoaPai on every row of that chain, at every depth.
	''' </summary>
	Private lCodPessoaImp As Integer
    Private lCodPesDemHist As Integer
	''' <summary>
	''' Shared history object created in Form_Load. Each fRecursivo call reloads it with a new
	''' CodPessoa and MontaSet, so no two calls can use it at the same time.
	''' </summary>
	Private oHistSubs As oHist_Substituicao

    ''' <summary>
    ''' Zero means no person was supplied. Form_Load then disables options 2 and 3, and option 3
    ''' uses this value as its single-person query key.
    ''' </summary>
    Private mCodPessoa As Integer
    Public Property CodPessoa() As Integer
        Get
            Return mCodPessoa
        End Get
        Set(ByVal value As Integer)
            mCodPessoa = value
        End Set
    End Property

    Private mNroFilial As Integer
    Public Property NroFilial() As Integer
        Get
            Return mNroFilial
        End Get
        Set(ByVal value As Integer)
            mNroFilial = value
        End Set
    End Property

    ''' <summary>
    ''' For option 1 in sImprimeColab, a blank value drops the group clause and leaves only the
    ''' mteCandidato test.
    ''' </summary>
    Private mCodAgrupMatr As String = ""
    Public Property CodAgrupMatr() As String
        Get
            Return mCodAgrupMatr
        End Get
        Set(ByVal value As String)
            mCodAgrupMatr = value
        End Set
    End Property

    Private mNroMatr As Integer
    Public Property NroMatr() As Integer
        Get
            Return mNroMatr
        End Get
        Set(ByVal value As Integer)
            mNroMatr = value
        End Set
    End Property

	Private Sub sImprime()
		On Error GoTo Erro_Imprime
		
        Dim dDtIni As Object
        Dim dDtFin As Object
        Dim sSelFormula As String = ""
		
		' Both dates must be given or both left blank. If only one is valid, message 22 shows and
		' focus moves to the field that is missing.
		If Not VB6Methods.IsDate6(txeDataInicio.FormattedText) And VB6Methods.IsDate6(txeDataFinal.FormattedText) Then
			Call CR77Lib.oErr.CR_Msg(22, vbInformation, "Crítica")
			txeDataInicio.SetFocus()
			Exit Sub
		ElseIf VB6Methods.IsDate6(txeDataInicio.FormattedText) And Not VB6Methods.IsDate6(txeDataFinal.FormattedText) Then 
			Call CR77Lib.oErr.CR_Msg(22, vbInformation, "Crítica")
			txeDataFinal.SetFocus()
			Exit Sub
		End If
		
		If VB6Methods.IsDate6(txeDataInicio.FormattedText) Then
			' Day difference from start to final. For example, a start on day 10 and a final on
			' day 8 of the same month gives -2, which is rejected with message 238.
			If VB6VariantMethods.DateDiff6("d", txeDataInicio.FormattedText, txeDataFinal.FormattedText, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) < 0 Then
				Call CR77Lib.oErr.CR_Msg(238, vbCritical, "Crítica")
				txeDataInicio.SetFocus()
				Exit Sub
			End If
		End If
		
		dDtIni = txeDataInicio.FormattedText
		dDtFin = txeDataFinal.FormattedText
		
		MousePointer = VBRUN.MousePointerConstants.vbHourglass
		
		Report1.LogOnServer(CR77Lib.CR_oRegConexao.FonteDados, CR77Lib.CR_oRegConexao.UserID, CR77Lib.CR_oRegConexao.UserPWD)
		
        ' When option 0 is not chosen, the company clause ends in " AND " so that the option
        ' clause which follows joins it.
        If optOpc(0).Value = False Then
            sSelFormula = "{MATRICULA_EXTERNA.mteCodEmpresa} = '" & CR77LibLogin.HSIS.CodEmpresa & "' AND "
        End If

        If optOpc(1).Value Then
            ' Option 1 here reads the group from A_ADM.P_hmvCodAgrupMatr, not from the
            ' CodAgrupMatr property.
            sSelFormula = sSelFormula & "{MATRICULA_EXTERNA.mteCodAgrupMatr} = '" & A_ADM.P_hmvCodAgrupMatr & "' and {MATRICULA_EXTERNA.mteCandidato} = 0"
        ElseIf optOpc(2).Value Then
            sSelFormula = sSelFormula & "{MATRICULA_EXTERNA.mteNroFilial} = " & mNroFilial & _
                          " and {MATRICULA_EXTERNA.mteCodAgrupMatr} = '" & mCodAgrupMatr & _
                          "' and {MATRICULA_EXTERNA.mteCandidato} = 0"
        ElseIf optOpc(3).Value Then
            sSelFormula = sSelFormula & "{MATRICULA_EXTERNA.mteNroFilial} = " & mNroFilial & _
                          " and {MATRICULA_EXTERNA.mteCodAgrupMatr} = '" & mCodAgrupMatr & _
                          "' and {MATRICULA_EXTERNA.mteCandidato} = 0" & _
                          " and {MATRICULA_EXTERNA.mteNroMatrExterno} = " & mNroMatr
        End If

        ' For option 3 the mteUltSituacao clause is never added, whatever chkInclRes holds.
        If Not (optOpc(3).Value) Then
            If chkInclRes.Value = 0 Then
                sSelFormula = sSelFormula & " AND {MATRICULA_EXTERNA.mteUltSituacao} <> '3'"
            End If
        End If
		
		If CRLib80.CRBiblioteca.GetTextBoxValue(txeDataInicio) <> "" Then
            ' Each date is split into Year, Month and Day, so the Crystal Date(y,m,d) literal does
            ' not depend on the text format of the field.
            sSelFormula = sSelFormula & " AND {PESSOA_FUNC.pfuDtInicioContrato} In Date(" & Year(CDate(dDtIni)) & "," & Month(CDate(dDtIni)) & "," & Day(CDate(dDtIni)) & ")"
            sSelFormula = sSelFormula & " To Date(" & Year(CDate(dDtFin)) & "," & Month(CDate(dDtFin)) & "," & Day(CDate(dDtFin)) & ")"
		End If

        ' The company's branch and lotação restriction, chosen by the current restriction type, is
        ' appended directly after the other clauses.
        Dim sRestricao As String = CR77Lib.CR_GetSqlRelRestricao(CR77LibLogin.HSIS.CodEmpresa, "{MATRICULA_EXTERNA.mteNroFilial}", "{PESSOA_FUNC.pfuCodLotacao}", CType(CR77Lib.oModObj.CR_TipoRestricao, crEnumTipoRestricao))

        sSelFormula = sSelFormula & sRestricao
		
        Report1.SelectionFormula = sSelFormula
		
        Report1.ReportFileName = CR77Lib.CR_f76MontaNomeExterno("raHiSu.rpt", True, 0)
		
		' Action(1) runs the report. A False result shows the report manager's own error code and
		' message.
		If Not Report1.Action(1) Then
			Call CR77Lib.oErr.CR_ExibeErros(Report1.CodErro, Report1.MsgErro, 16, "Impressão", 0)
		End If
		
Fim_Imprime: 
		MousePointer = VBRUN.MousePointerConstants.vbDefault
		Exit Sub
		
' Any runtime error is shown, then control resumes at Fim_Imprime so the hourglass cursor is
' always reset.
Erro_Imprime: 
		Call CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Impressão", 0)
		Resume Fim_Imprime
	End Sub
	
	Private Sub sImprimeColab()
        Dim rRegistros As Recordset = Nothing
		On Error GoTo Erro_Exibicao
		
		Dim lNroPessoasMesmoNivel As Integer
		
		Dim oHist As oHist_Substituicao
        Dim sSelFormula As String = ""
		Dim sSql As String
		
		oHist = New oHist_Substituicao

        ' Only the rows of the current company, station and user are cleared, which leaves other
        ' stations' work rows intact. The query uses $[ ] and % markers that CR_Traduz converts.
        ' If conversion fails, error 1019 shows and the method jumps to EndSub without printing.
        sSql = "DELETE FROM HIST_SUBSTITUICAO_REL"

        MousePointer = VBRUN.MousePointerConstants.vbHourglass

        sSql = sSql & " WHERE "
        sSql = sSql & "CodEmpresa = $[" & CR77LibLogin.HSIS.CodEmpresa & "]"
        sSql = sSql & " AND "
        sSql = sSql & "NroEstacao = %" & CR77LibLogin.HSIS.NroEstacao
        sSql = sSql & " AND "
        sSql = sSql & "Usuario = $[" & CR77LibLogin.HSIS.UsrNome & "]"

        With CR77Lib.oSQL
            If .CR_Traduz(sSql, False) Then
                CR77LibLogin.HSIS.BDConexao.Execute(.CR_SQLGerado)
            Else
                Call CR77Lib.oErr.CR_ExibeErros(1019, .CR_MsgErro & Chr(13) & Chr(10) & .CR_SQLGerado, 16, "Sub: sImprime", 0)
                GoTo EndSub
            End If
            '~~> SQL Finalizado
        End With


        With oHist
            Call CR77LibLogin.SetaConexao(.BDConexao)
            .BDClasse = CR77LibLogin.HSIS.BDClasse
            ' Options 0 to 2 load the whole set, and their scope is applied only later by the
            ' selection formula. Option 3 loads just the person in mCodPessoa.
            Select Case True
                Case optOpc(0).Value, optOpc(1).Value, optOpc(2).Value
                    .TotalSet = True
                Case optOpc(3).Value
                    '~~> Faz Query apenas do parametro setado
                    .TotalSet = False
                    .CodPessoa = Me.mCodPessoa
            End Select
            .OrdemSet = 2
            .MontaSet()

            ' Retorno 0 means a current record is loaded. LeProximo advances until Retorno becomes
            ' nonzero.
            Do While .Retorno = 0
                lCodPessoaImp = .CodPessoa

                '~~> Faz Query apenas do parametro setado
                sSql = "SELECT *"
                sSql = sSql & " FROM "
                sSql = sSql & "HIST_SUBSTITUICAO_REL"
                sSql = sSql & " WHERE "
                sSql = sSql & "CodEmpresa = $[" & CR77LibLogin.HSIS.CodEmpresa & "]"
                sSql = sSql & " AND "
                sSql = sSql & "NroEstacao = %" & CR77LibLogin.HSIS.NroEstacao
                sSql = sSql & " AND "
                sSql = sSql & "Usuario = $[" & CR77LibLogin.HSIS.UsrNome & "]"
                sSql = sSql & " AND "
                ' Checks whether this person already appears as CodPessoaFilho in rows built so
                ' far. If A replaced B and A is read first, B already has a row under A, so B is
                ' not started again as a root.
                sSql = sSql & "CodPessoaFilho = %" & lCodPessoaImp
                With CR77Lib.oSQL
                    If .CR_Traduz(sSql, False) Then
                        rRegistros = CR77LibLogin.HSIS.BDConexao.Execute(.CR_SQLGerado, , 0)
                    Else
                        Call CR77Lib.oErr.CR_ExibeErros(1019, .CR_MsgErro & Chr(13) & Chr(10) & .CR_SQLGerado, 16, "Sub: sImprime", 0)
                    End If
                    '~~> SQL Finalizado
                End With

                If rRegistros.EOF Then
                    ' The counter numbers the roots. For example, the third root gets "3.", and
                    ' its chain continues as "3.1.", "3.1.1." and so on.
                    lNroPessoasMesmoNivel = lNroPessoasMesmoNivel + 1
                    Call fRecursivo(lCodPessoaImp, CStr(lNroPessoasMesmoNivel) & ".")
                End If
                ' The recordset is closed and released on each pass so that the next Execute
                ' starts clean.
                If Not rRegistros Is Nothing Then
                    rRegistros.Close()
                End If
                rRegistros = Nothing

                .LeProximo()
            Loop
        End With

        sSelFormula = "{HIST_SUBSTITUICAO_REL.CodEmpresa} = '" & CR77LibLogin.HSIS.CodEmpresa & "' "
        sSelFormula = sSelFormula & " AND {HIST_SUBSTITUICAO_REL.NroEstacao} = " & CR77LibLogin.HSIS.NroEstacao
        sSelFormula = sSelFormula & " AND {HIST_SUBSTITUICAO_REL.Usuario} = '" & CR77LibLogin.HSIS.UsrNome & "' "

        ' The same scope logic as sImprime, except that here a blank group is allowed under option
        ' 1 and the chkInclRes clause also applies to option 3.
        If optOpc(0).Value = False Then
            sSelFormula = sSelFormula & " AND {MATRICULA_EXTERNA.mteCodEmpresa} = '" & CR77LibLogin.HSIS.CodEmpresa & "' AND "
        End If

        If optOpc(1).Value Then
            If Trim(mCodAgrupMatr) = "" Then
                sSelFormula = sSelFormula & "{MATRICULA_EXTERNA.mteCandidato} = 0"
            Else
                sSelFormula = sSelFormula & "{MATRICULA_EXTERNA.mteCodAgrupMatr} = '" & mCodAgrupMatr & "' and {MATRICULA_EXTERNA.mteCandidato} = 0"
            End If
        ElseIf optOpc(2).Value Then
            sSelFormula = sSelFormula & "{MATRICULA_EXTERNA.mteNroFilial} = " & mNroFilial & _
                          " and {MATRICULA_EXTERNA.mteCodAgrupMatr} = '" & mCodAgrupMatr & _
                          "' and {MATRICULA_EXTERNA.mteCandidato} = 0"
        ElseIf optOpc(3).Value Then
            sSelFormula = sSelFormula & "{MATRICULA_EXTERNA.mteNroFilial} = " & mNroFilial & _
                          " and {MATRICULA_EXTERNA.mteCodAgrupMatr} = '" & mCodAgrupMatr & _
                          "' and {MATRICULA_EXTERNA.mteCandidato} = 0" & _
                          " and {MATRICULA_EXTERNA.mteNroMatrExterno} = " & mNroMatr
        End If

        If chkInclRes.Value = 0 Then
            sSelFormula = sSelFormula & " AND {MATRICULA_EXTERNA.mteUltSituacao} <> '3'"
        End If

        Dim sRestricao As String = CR77Lib.CR_GetSqlRelRestricao(CR77LibLogin.HSIS.CodEmpresa, "{MATRICULA_EXTERNA.mteNroFilial}", "{PESSOA_FUNC.pfuCodLotacao}", CType(CR77Lib.oModObj.CR_TipoRestricao, crEnumTipoRestricao))

        sSelFormula = sSelFormula & sRestricao

        '=-= RELATORIO =-=
        Report1.SelectionFormula = sSelFormula
        Report1.LogOnServer(CR77Lib.CR_oRegConexao.FonteDados, CR77Lib.CR_oRegConexao.UserID, CR77Lib.CR_oRegConexao.UserPWD)
        ' OptQbr is formula index 1. Options 0 and 1 both give 1, option 2 gives 2 and option 3
        ' gives 3.
        Report1.SetFormula("Titulo = 'Histórico de Substituição'", 0)
        Select Case True
            Case optOpc(0).Value
                Report1.SetFormula("OptQbr = 1", 1)
            Case optOpc(1).Value
                Report1.SetFormula("OptQbr =  1", 1)
            Case optOpc(2).Value
                Report1.SetFormula("OptQbr = 2", 1)
            Case optOpc(3).Value
                Report1.SetFormula("OptQbr = 3", 1)
        End Select
        Report1.ReportFileName = CR77Lib.CR_f76MontaNomeExterno("raHiSu.rpt", True, 0)

        If Not Report1.Action(1) Then
            Call CR77Lib.oErr.CR_ExibeErros(Report1.CodErro, Report1.MsgErro, 16, "Impressão", 0)
        End If

' Shared exit point, reached after printing, after a failed SQL conversion, and after the error
' handler. It releases the history object and the recordset and restores the cursor.
EndSub:
        oHist = Nothing
        If Not rRegistros Is Nothing Then
            rRegistros.Close()
        End If
        rRegistros = Nothing
        MousePointer = VBRUN.MousePointerConstants.vbDefault
        Exit Sub
		
Erro_Exibicao: 
		Call CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Exibição da Tela", 0)
		Resume EndSub
	End Sub
	
    ''' <summary>
    ''' Adds one link of a substitution chain and recurses along it. It loads pCodPessoa's history,
    ''' and if a CodPessoaDemitido exists, inserts a row with the root lCodPessoaImp as parent, the
    ''' dismissed person as child and pAgrupamento as the label. It then recurses on the dismissed
    ''' person with "1." appended, so root "2." produces rows "2.", "2.1.", "2.1.1." until no
    ''' CodPessoaDemitido is found. The result is only ever assigned False, and both callers ignore
    ''' it.
    ''' </summary>
    Private Function fRecursivo(ByRef pCodPessoa As Integer, ByRef pAgrupamento As String) As Boolean
		
		Dim sSql As String
        Dim lCodPessoaDemitido As Integer

        sSql = ""
		
        With oHistSubs
            .CodPessoa = pCodPessoa
            .TotalSet = False
            .MontaSet()

            lCodPessoaDemitido = .CodPessoaDemitido

            ' A missing record or a CodPessoaDemitido of zero ends the chain at this depth.
            If .Retorno = 0 And lCodPessoaDemitido > 0 Then

                sSql = "INSERT INTO HIST_SUBSTITUICAO_REL"
                sSql = sSql & "("
                sSql = sSql & "CodEmpresa, "
                sSql = sSql & "NroEstacao, "
                sSql = sSql & "Usuario, "
                sSql = sSql & "CodPessoaPai, "
                sSql = sSql & "CodPessoaFilho, "
                sSql = sSql & "Agrupamento"
                sSql = sSql & ")"
                sSql = sSql & " VALUES "
                sSql = sSql & "("
                ' This INSERT is sent as plain SQL without CR_Traduz. Company and user name have
                ' their single quotes doubled, and pAgrupamento is built here only from digits and
                ' dots.
                sSql = sSql & "'" & Replace(CR77LibLogin.HSIS.CodEmpresa, "'", "''") & "', "
                sSql = sSql & CR77LibLogin.HSIS.NroEstacao & ", "
                sSql = sSql & "'" & Replace(CR77LibLogin.HSIS.UsrNome, "'", "''") & "', "
                sSql = sSql & lCodPessoaImp & ", "
                sSql = sSql & lCodPessoaDemitido & ", "
                sSql = sSql & "'" & pAgrupamento & "'"
                sSql = sSql & ")"

                CR77LibLogin.HSIS.BDConexao.Execute(sSql)

                ' Lets the form process pending events between inserts while a long chain is
                ' walked.
                VB6Methods.DoEvents6()

                ' The row for this link is already written before this check. On a circular
                ' reference a message shows the person's registration and name, and recursion
                ' stops instead of looping forever.
                If .VerificaReferenciaCircular(lCodPessoaDemitido, pCodPessoa) Then
                    '~~>> Erro no laco apontando para o colaborador selecionado
                    VB6Methods.MsgBox6("Colaborador em Referência Circular, Colaborador Admitido apontando para Colaborador Demitido e vice-versa." & vbNewLine & _
                            "Matrícula: " & CR77Lib.oModObj.CR_fGetMatrExterna(pCodPessoa) & " - " & CR77Lib.oModObj.CR_fGetNomePessoa(pCodPessoa), MsgBoxStyle.Critical, "Crítica")
                    fRecursivo = False
                Else
                    Call fRecursivo(lCodPessoaDemitido, pAgrupamento & "1.")
                End If
            Else
                fRecursivo = False
            End If
        End With
		
		
	End Function
	
	''' <summary>
	''' SAI unloads the form and IMPRIME runs sImprimeColab. Errors are shown under "Operação" and
	''' the handler then exits.
	''' </summary>
	Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado
		On Error GoTo Erro_Botoes
		
		Select Case Button.Key
			Case "SAI"
				VB6Methods.Unload6(Me)
			Case "IMPRIME"
				Call sImprimeColab()
		End Select
		Exit Sub
		
Erro_Botoes: 
		Call CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Operação", 0)
	End Sub
	
	Private Sub Form_Load() Handles MyBase.Load
		Call CR77Lib.setaHelpContextID(Me)
		Call CR77LibView.CR_s76CenterForm(Me)
		
		Call CRTBAR1.CR_MostraTitulo(CR77LibLogin.HSIS.MostraTituloTBar)
		
		Call CRTBAR1.CR_SetBarra("0000001") '~~>Sair
		
		Report1 = New CRRelMgr80.CRGerenciadorRelatorios
		Call CR77LibRelats.CR_s77SetRPreviewDim(Report1, "Histórico de Substiuições") '~~> Set o tamanho da janela Preview. 77lib
		
        ' With no person supplied, the form defaults to option 1. Otherwise it selects the
        ' single-registration option 3.
        If mCodPessoa = 0 Then
            optOpc(3).Enabled = False
            optOpc(2).Enabled = False
            optOpc(1).Value = True
        Else
            optOpc(3).Enabled = True
            optOpc(2).Enabled = True
            optOpc(3).Value = True
        End If

        ' Prepares the shared history object with the login connection and database class.
        ' fRecursivo uses it without checking it.
        oHistSubs = New oHist_Substituicao
        With oHistSubs
            Call CR77LibLogin.SetaConexao(.BDConexao)
            .BDClasse = CR77LibLogin.HSIS.BDClasse
        End With

		' Option 0, which adds no company clause, is enabled only for restriction type
		' tpRestricao_0.
		Select Case CR77Lib.oSegMgr.CR_Restricao
			Case crEnumTpRestricao.tpRestricao_0
				optOpc(0).Enabled = True
			Case Else
				optOpc(0).Enabled = False
		End Select
	End Sub
	
	
	'UPGRADE_WARNING: O evento Form.Unload possui um novo comportamento. Clique aqui para obter mais informações: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="2EED02CB-5C0E-4DC1-AE94-4FAA3A30F51A"'
	Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
	End Sub
End Class
