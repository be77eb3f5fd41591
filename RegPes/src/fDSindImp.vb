''' <summary>
''' A form that prints the union-leader report through a report manager, in one of two modes. In
''' Colaborador mode an optOpc choice limits the rows to the whole company, one branch taken from
''' cbFilial, or the single person in A_ADM.P_dsiCodPessoa. In Sindicato mode only the company
''' filter is used, plus a mandate date. Option clicks enable or disable the matching inputs.
''' sImprime then checks the inputs, sets the selection formula, the named formulas and the report
''' file, and runs the report.
''' </summary>
Friend Class fDSindImp

    Inherits VBLibrary.VB6Form
	''' <summary>
	''' Form_Load replaces this instance with a new one and sets it up for preview.
	''' </summary>
	Dim Report1 As New CRRelMgr80.CRGerenciadorRelatorios
    Public optOpc As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
#Region "Funções Próprias do Form"

	Private Sub sImprime()
		On Error GoTo Error_Handler
		
		' A date that is filled in but invalid shows a message, moves focus back to the field and
		' prints nothing; a blank date is accepted.
		If Trim(txeDataMandato.Text) <> "" Then
			If Not VBLibrary.VB6Methods.IsDate6(txeDataMandato.FormattedText) Then
				CR77Lib.oErr.CR_Msg(22, 64, "Crítica")
				txeDataMandato.SetFocus()
				Exit Sub
			End If
		Else
			txeDataMandato.Mask = ""
		End If
		
		
		' A branch is required only in Colaborador mode with the branch option chosen.
		If Not (optSindic.Value) AndAlso optOpc(1).Value AndAlso Trim(cbFilial.Text) = "" Then
			MsgBox("Selecione a filial.", MsgBoxStyle.Exclamation, "Crítica")
			cbFilial.SetFocus()
			Exit Sub
		End If
		
		' Error_Renamed puts the cursor back on both the normal path and the error path.
		MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
		CR77LibRelats.CR_s77SetRPreviewDim(Report1, "Relação de Dirigentes Sindicais")
        Report1.LogOnServer(CR77Lib.CR_oRegConexao.FonteDados, CR77Lib.CR_oRegConexao.UserID, CR77Lib.CR_oRegConexao.UserPWD)

        If Not (optSindic.Value) Then 'Colaborador

            '''Nova condição para imprimir por Colaborador
            If optOpc(0).Value Then
                ' Every Colaborador filter limits rows to the current company and to mteCandidato
                ' = 0.
                Report1.SelectionFormula = "{MATRICULA_EXTERNA.mteCodEmpresa} = '" & _
               CR77LibLogin.HSIS.CodEmpresa & "'" & _
               " and {MATRICULA_EXTERNA.mteCandidato} = " & 0
            ElseIf optOpc(1).Value Then
                ' The first four characters of the combo text become the branch number, without
                ' quotes; for example, "0012 - Centro" gives 0012.
                Report1.SelectionFormula = "{MATRICULA_EXTERNA.mteCodEmpresa} = '" & _
              CR77LibLogin.HSIS.CodEmpresa & "'" & _
              " and {MATRICULA_EXTERNA.mteNroFilial} = " & Strings.Left(cbFilial.Text, 4) & _
              " and {MATRICULA_EXTERNA.mteCandidato} = " & 0
            Else
                ' Val turns a non-numeric person code into 0.
                Report1.SelectionFormula = "{MATRICULA_EXTERNA.mteCodEmpresa} = '" & _
              CR77LibLogin.HSIS.CodEmpresa & "'" & _
              " and {MATRICULA_EXTERNA.mteCandidato} = " & 0 & _
              " and {MATRICULA_EXTERNA.mteCodPessoa} = " & Val(A_ADM.P_dsiCodPessoa)
            End If

            ' Single quotes are doubled so the name stays one quoted string; for example, O'Neil
            ' becomes O''Neil.
            Report1.SetFormula("NomEmpr= '" & Replace(CR77LibLogin.HSIS.NomeEmpresa, "'", "''") & "'", 0)
            Report1.ReportFileName = CR77Lib.CR_f76MontaNomeExterno("rasind", False, 0)
        Else 'Sindicato
            Report1.SelectionFormula = "{MATRICULA_EXTERNA.mteCodEmpresa} = '" & _
                            CR77LibLogin.HSIS.CodEmpresa & "'"

            Report1.SetFormula("NomEmpr= '" & Replace(CR77LibLogin.HSIS.NomeEmpresa, "'", "''") & "'", 0)
            ' A blank or invalid date falls back to Date(1900,01,01).
            If VBLibrary.VB6Methods.IsDate6(txeDataMandato.FormattedText) Then
                ' The date is split into parts for the report's Date function; for example, 25
                ' December 2020 gives Date(2020,12,25).
                Report1.SetFormula("DtMandato=  Date(" & Year(CDate(txeDataMandato.FormattedText)) & "," & Month(CDate(txeDataMandato.FormattedText)) & "," & Day(CDate(txeDataMandato.FormattedText)) & ")", 1)
            Else
                Report1.SetFormula("DtMandato=  Date(1900,01,01)", 1)
            End If

            Report1.ReportFileName = CR77Lib.CR_f76MontaNomeExterno("rasin2", False, 0)
        End If

		' A failed run shows the manager's own error code and message instead of raising an error.
		If Not Report1.Action(1) Then
			CR77Lib.oErr.CR_ExibeErros((Report1.CodErro), (Report1.MsgErro), 16, "Impressão", 0)
		End If
		
Error_Renamed: 
		MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
		Exit Sub
Error_Handler: 
		CR77Lib.oErr.CR_ExibeErros((Err.Number), (Err.Description), 16, "Impressão", 0)
		' Resuming at Error_Renamed makes sure the hourglass is cleared.
		Resume Error_Renamed
	End Sub
#End Region 'Funções Próprias
#Region "Eventos Locais"
	
	Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado
		On Error GoTo Error_Handler
		
		' Keys other than these two are ignored.
		Select Case Button.Key
			Case "SAI"
				VBLibrary.VB6Methods.Unload6(Me)
			Case "IMPRIME"
				sImprime()
		End Select
		Exit Sub
Error_Handler: 
		CR77Lib.oErr.CR_ExibeErros((Err.Number), (Err.Description), 16, "Operação", 0)
	End Sub
#End Region 'Eventos Locais
#Region "Eventos dos Componentes"
	Private Sub Form_Load() Handles MyBase.Load
		CR77Lib.setaHelpContextID(Me)
		Call CR77Lib.oModObj.CR_sCarregaFiliais(cbFilial, 2)
		CR77LibView.CR_s76CenterForm(Me)
		CRTBAR1.CR_MostraTitulo(CR77LibLogin.HSIS.MostraTituloTBar)
		CRTBAR1.CR_SetBarra("0000001")
        ' The person option stays disabled without a person code, so sImprime uses mteCodPessoa
        ' only when a code exists.
        If A_ADM.P_dsiCodPessoa = "" Then
            optOpc(2).Enabled = False
        End If
		Report1 = New CRRelMgr80.CRGerenciadorRelatorios
		CR77LibRelats.CR_s77SetRPreviewDim(Report1, "Relação de Dirigentes Sindicais")
	End Sub
	
	Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
    End Sub
    Private Sub optColab_Click() Handles optColab.Click
        optOpc(0).Enabled = True
        optOpc(1).Enabled = True
        ' This follows the same rule Form_Load applies.
        optOpc(2).Enabled = (A_ADM.P_dsiCodPessoa <> "")
        cbFilial.Enabled = True
    End Sub

    Private Sub optOpc_Click(ByRef Index As Short)
        ' Choosing any option clears the mandate date.
        txeDataMandato.Mask = ""
        txeDataMandato.Text = ""
    End Sub
    Private Sub optSindic_Click() Handles optSindic.Click
        ' Sindicato mode disables every Colaborador choice and clears the branch, so sImprime
        ' skips the branch check.
        optOpc(0).Enabled = False
        optOpc(1).Enabled = False
        optOpc(2).Enabled = False
        cbFilial.ListIndex = -1
        cbFilial.Enabled = False

    End Sub
	
	Private Sub txeDataMandato_GotFocus() Handles txeDataMandato.GotFocus
		' The mask applies only while the field has focus; on losing focus a blank field is fully
		' cleared, so Trim gives an empty string.
		txeDataMandato.Mask = "##/##/####"
	End Sub
	
	Private Sub txeDataMandato_LostFocus() Handles txeDataMandato.LostFocus
        If Trim(txeDataMandato.Text) = "" Then
            txeDataMandato.Mask = ""
            txeDataMandato.Format = ""
            txeDataMandato.Text = ""
        End If
	End Sub
#End Region 'Eventos dos Componentes

	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponents()
	End Sub

	<System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub InitializeComponents()
		MyBase.ObjectIsInitializing = True
		InitializeComponent()
		optOpc = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {optOpc_002, optOpc_001, optOpc_000})
		MyBase.ObjectIsInitializing = False
	End Sub
End Class
