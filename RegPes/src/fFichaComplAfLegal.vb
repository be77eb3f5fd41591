Option Strict Off
Option Explicit On

Partial Friend Class fFichaComplAfLegal
	Inherits VBLibrary.VB6Form
	''' <summary>
	''' Keeps the accident hour as raw text from the row. It is reset to blank on each load, so it
	''' stays empty when no row matches; no other method shown reads it.
	''' </summary>
	Dim vrHora As String = ""
	''' <summary>
	''' Indexes the two option buttons as 0 and 1, so Form_Load can pick one straight from a stored
	''' number.
	''' </summary>
	Public opAcidDoenca As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)

	<System.Diagnostics.DebuggerNonUserCode()> _
	Public Sub New()
		' The base form is built first, then InitializeComponents creates the controls and wraps
		' both option buttons in opAcidDoenca.
		MyBase.New()
		InitializeComponents()
	End Sub

	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub InitializeComponents()
		Me.ObjectIsInitializing = True
		InitializeComponent()
		opAcidDoenca = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {opAcidDoenca_000, opAcidDoenca_001})
		Me.ObjectIsInitializing = False
	End Sub
	
	''' <summary>
	''' Only the "SAI" key does anything here: it unloads the form, which raises Form_Unload. Any
	''' other key falls through without action.
	''' </summary>
	Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado
		On Error GoTo TrataErro
		
		Select Case Button.Key
			Case "SAI" 
				VBLibrary.VB6Methods.Unload6(Me)
				
		End Select
		Exit Sub
		
TrataErro: 
		
		' Any error is shown as critical, and the handler then simply ends.
		Call CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, vbCritical, "Operação", False)
	End Sub
	
	Private Sub Form_Load() Handles MyBase.Load
		Dim Resposta As Short
		' This call comes before On Error, so an error raised inside it is not caught by
		' TrataErro.
		setaHelpContextID(Me)
		On Error GoTo TrataErro
		
		Me.Icon = CR77LibView.FMDI.Icon
		Me.Top = 2310
		Me.Left = 225
		
		CRTBAR1.CR_MostraTitulo(CR77LibLogin.HSIS.MostraTituloTBar)
		CRTBAR1.CR_SetBarra("0000000")
		
		' H.* brings every history column. Four joined descriptions, CAT, CDO, GRV and LAT, are
		' added after it.
		Dim StrCommand As String = "SELECT H.*, "
		
		txTipoAfastamento.Text = A_FCHREG.P_frgDenominacao
		txeData.Text = CStr(A_FCHREG.P_frgData)
		' If no row matches, these blanks replace the designer placeholder texts.
		vrHora = ""
		lblLotac.Caption = ""
		lblAcid.Caption = ""
		lblDoenca.Caption = ""
		lblLocal.Caption = ""
		lblGrav.Caption = ""

		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
		
		StrCommand = StrCommand & " CDACTRAB.cadDenominacao as CAT,"
		StrCommand = StrCommand & " CDDOEOCP.cadDenominacao as CDO,"
		StrCommand = StrCommand & " GRAVIDAD.cadDenominacao as GRV,"
		StrCommand = StrCommand & " LOCALATG.cadDenominacao as LAT"
		' LEFT joins let a record with an unknown code still load. Its description comes back null
		' and shows blank.
		StrCommand = StrCommand & "  FROM ((((HIST_ACIDTRAB_DOENCA_OCUP H LEFT JOIN CDACTRAB ON"
		StrCommand = StrCommand & "    H.hacCodAcidTrabalho=CDACTRAB.cadCodDetAssunto NULL)"
		StrCommand = StrCommand & "  LEFT JOIN CDDOEOCP ON"
		StrCommand = StrCommand & "    H.hacCodDoencaOcupac=CDDOEOCP.cadCodDetAssunto NULL)"
		StrCommand = StrCommand & "  LEFT JOIN LOCALATG ON"
		StrCommand = StrCommand & "    H.hacLocalAtingido=LOCALATG.cadCodDetAssunto NULL)"
		StrCommand = StrCommand & "  LEFT JOIN GRAVIDAD ON"
		StrCommand = StrCommand & "    H.hacGravidade=GRAVIDAD.cadCodDetAssunto NULL)"

		' The %, @ and $[ ] forms are left for CR_Traduz to translate.
		StrCommand = StrCommand & " WHERE hacCodPessoa = %" & CStr(A_FCHREG.P_frgCodPessoa)
		' The date is appended as text after the @ marker.
		StrCommand = StrCommand & (" AND H.hacDataInicioAfast = @" & A_FCHREG.P_frgData)
		StrCommand = StrCommand & " AND H.hacTipoAfastamento = $[" & A_FCHREG.P_frgCodStr1 & "]"
		
		
		Dim oSQL As CRSql80.CRSql
		Dim rsFichaCompl As ADODB.Recordset
		' oSQL is the shared CR77Lib.oSQL. Setting it to Nothing below clears only this local
		' variable.
		oSQL = CR77Lib.oSQL
		' If translation fails, the message shows the generated SQL, and the jump to TrataFim
		' skips Execute, leaving rsFichaCompl as Nothing.
		If Not oSQL.CR_Traduz(StrCommand, False) Then
			Resposta = CR77Lib.oErr.CR_ExibeErros(1019, oSQL.CR_MsgErro & vbNewLine & oSQL.CR_SQLGerado, vbCritical, "Exibiçao da Tela", False)
			GoTo TrataFim
		End If
		' Only the first returned row is read. Further matches are ignored.
		rsFichaCompl = CR77LibLogin.HSIS.BDConexao.Execute(oSQL.CR_SQLGerado, , 0)
		oSQL = Nothing


		If Not rsFichaCompl.EOF Then
			' Prefixing "" turns a null field into an empty string.
			vrHora = "" & rsFichaCompl.Fields("hacHoraAcidente").Value
			' Example: a stored 930 is shown as 09:30.
			txHora.Text = VBLibrary.VB6Methods.Format6(rsFichaCompl.Fields("hacHoraAcidente").Value, "00:00", 0, 0)

			txCodLotac.Text = "" & rsFichaCompl.Fields("hacLotacaoAcidTrabalho").Value
			' The lotação name is looked up from the code just placed in the text box, so an empty
			' code is passed as an empty string.
			lblLotac.Caption = CR77Lib.oModObj.CR_fGetNomeLotacao(CR77Lib.P_EmpLotac, txCodLotac.Text)
			txCodAcid.Text = "" & rsFichaCompl.Fields("hacCodAcidTrabalho").Value
			txCodDoencaOcup.Text = "" & rsFichaCompl.Fields("hacCodDoencaOcupac").Value
			txGravidade.Text = "" & rsFichaCompl.Fields("hacGravidade").Value
			txLocalAting.Text = "" & rsFichaCompl.Fields("hacLocalAtingido").Value
			' hacAcidDoenca is 1-based, so 1 selects Acid. Trabalho and 2 selects Doença
			' Ocupacional. A value outside 1..2 fails the index and is handled by TrataErro.
			opAcidDoenca(rsFichaCompl.Fields("hacAcidDoenca").Value - 1).Value = True
			lblAcid.Caption = "" & rsFichaCompl.Fields("CAT").Value
			lblDoenca.Caption = "" & rsFichaCompl.Fields("CDO").Value
			lblGrav.Caption = "" & rsFichaCompl.Fields("GRV").Value
			lblLocal.Caption = "" & rsFichaCompl.Fields("LAT").Value

		End If
			
TrataFim: 
		' Both success and errors end here, so the pointer is always restored.
		If Not rsFichaCompl Is Nothing Then
			' Close runs only on an open recordset, since an error before Execute leaves it
			' Nothing.
			If rsFichaCompl.State = ADODB.ObjectStateEnum.adStateOpen Then rsFichaCompl.Close()
		End If
		rsFichaCompl = Nothing
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
		Exit Sub
			
TrataErro: 
		Resposta = CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, vbCritical, "Exibiçao da Tela", False)
		' Ignore skips the failing line and carries on. Any other answer stops loading.
		If Resposta = vbIgnore Then
			' Resume Next continues at the statement after the one that failed, so one bad field
			' leaves the rest still filled.
			Resume Next
		End If
		Resume TrataFim
	End Sub
	
	''' <summary>
	''' On Error Resume Next keeps any error here from interrupting the unload. Cancel is never set,
	''' so the form always closes.
	''' </summary>
	Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
		On Error Resume Next
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
	End Sub
	
	
	''' <summary>
	''' The mask is applied only when the field gets focus, after Form_Load has already filled in
	''' its text.
	''' </summary>
	Private Sub txeData_GotFocus() Handles txeData.GotFocus
		txeData.Mask = "##/##/####"
	End Sub
End Class
