' Prints a report of external registrations through a report manager, filtered by the scope the
' user picks on the form. On load the form sets up the toolbar and preview, then enables or
' preselects scope options from the shared P_hfa values and the user's security restriction. The
' toolbar's print key calls sImprime, which builds a selection formula from the option buttons,
' appends the restriction clause, chooses the report file by opAfast and runs it. Errors go to
' oErr.CR_ExibeErros.
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports VBLibrary
Imports VBLibrary.VBRUN
Imports VBLibrary.VBRUN.Information
Imports VBLibrary.Frm_HotFix
Imports VBLibrary.vbTrueFalse
imports system.collections.specialized
imports System.collections

Imports CR77Lib.oModObj_Obj
Imports CR77Lib.oAuditor_Obj
Imports CR77Lib
Imports CR77LibView

Partial Friend Class fHstPAqsImp
    Inherits VBLibrary.VB6Form
    
#Region " Definição Form MDI "

    Private Report1 As New CRRelMgr80.CRGerenciadorRelatorios

    Public optOpc As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
    Public opAfast As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        InitializeComponents()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub InitializeComponents()
        Me.ObjectIsInitializing = True
        InitializeComponent()
        optOpc = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {optOpc_002, optOpc_001, optOpc_000, optOpc_003})
        opAfast = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {opAfast_000, opAfast_001})
        Me.ObjectIsInitializing = False
    End Sub

#End Region

    Private Sub sImprime()

        On Error GoTo Trata_Erro

        Dim xResult As Short
        Dim xSel As String = ""
        Dim xAux As String
        Dim xAux1 As String

        MousePointer = VBRUN.MousePointerConstants.vbHourglass

        Call Report1.LogOnServer(CR_oRegConexao.FonteDados, CR_oRegConexao.UserID, CR_oRegConexao.UserPWD)

        ' When optOpc(3) is chosen, no company clause is added, and no branch below matches, so
        ' xSel is still empty at this point.
        If optOpc(3).Value = False Then
            xSel = "{MATRICULA_EXTERNA.mteCodEmpresa} = '" & HSIS.CodEmpresa & "' AND "
        End If

        ' Both branches build the same clauses. opAfast only changes which report file is picked
        ' further down.
        If opAfast(0).Value Then
            If optOpc(0).Value Then
                xSel = xSel & "{MATRICULA_EXTERNA.mteCodAgrupMatr} = '" & P_hfaCodAgrupMatr & "' and {MATRICULA_EXTERNA.mteCandidato} = 0"
            ElseIf optOpc(1).Value Then
                xSel = xSel & "{MATRICULA_EXTERNA.mteNroFilial} = " & P_hfaNroFilial & " and {MATRICULA_EXTERNA.mteCodAgrupMatr} = '" & P_hfaCodAgrupMatr & "' and {MATRICULA_EXTERNA.mteCandidato} = 0"
            ElseIf optOpc(2).Value Then
                xSel = xSel & "{MATRICULA_EXTERNA.mteNroFilial} = " & P_hfaNroFilial & " and {MATRICULA_EXTERNA.mteCodAgrupMatr} = '" & P_hfaCodAgrupMatr & "' and {MATRICULA_EXTERNA.mteCandidato} = 0 and {MATRICULA_EXTERNA.mteNroMatrExterno} = " & P_hfaMatricula
            End If
        Else
            If optOpc(0).Value Then
                xSel = xSel & "{MATRICULA_EXTERNA.mteCodAgrupMatr} = '" & P_hfaCodAgrupMatr & "' and {MATRICULA_EXTERNA.mteCandidato} = 0"
            ElseIf optOpc(1).Value Then
                xSel = xSel & "{MATRICULA_EXTERNA.mteNroFilial} = " & P_hfaNroFilial & " and {MATRICULA_EXTERNA.mteCodAgrupMatr} = '" & P_hfaCodAgrupMatr & "' and {MATRICULA_EXTERNA.mteCandidato} = 0"
            ElseIf optOpc(2).Value Then
                xSel = xSel & "{MATRICULA_EXTERNA.mteNroFilial} = " & P_hfaNroFilial & " and {MATRICULA_EXTERNA.mteCodAgrupMatr} = '" & P_hfaCodAgrupMatr & "' and {MATRICULA_EXTERNA.mteCandidato} =0 and {MATRICULA_EXTERNA.mteNroMatrExterno} = " & P_hfaMatricula
            End If
        End If

        ' Rows whose mteUltSituacao is '3' are dropped unless a single registration (optOpc(2)) is
        ' selected or chkInclRes is checked. The Trim check stops a leading " AND " when optOpc(3)
        ' left xSel empty.
        If (optOpc(2).Value = False) AndAlso (chkInclRes.Value = VBRUN.CheckBoxConstants.vbUnchecked) Then
            If Trim$(xSel) <> "" Then
                xSel = xSel & " AND "
            End If
            xSel = xSel & "{MATRICULA_EXTERNA.mteUltSituacao} <> '3'"
        End If

        ' The restriction text is appended exactly as returned, with no separator added here.
        xAux = CR_GetSqlRelRestricao(HSIS.CodEmpresa, "{MATRICULA_EXTERNA.mteNroFilial}", "{PESSOA_FUNC.pfuCodLotacao}", oModObj.CR_TipoRestricao)
        xSel = xSel & xAux

        Report1.SelectionFormula = xSel
        If opAfast(0).Value Then
            xAux1 = CR_f76MontaNomeExterno("rahspa", False, 0)
        Else
            xAux1 = CR_f76MontaNomeExterno("rahspg", False, 0)
        End If

        Report1.ReportFileName = xAux1
        
        ' On a False result, the manager's own error code and message are shown instead of raising
        ' an error.
        If Report1.Action(1) = False Then
            xResult = oErr.CR_ExibeErros(Report1.CodErro, Report1.MsgErro, 16, "Impressão", 0)
        End If

' The error handler resumes here, so the hourglass cursor is reset on success and on failure.
Trata_Saida:
        MousePointer = VBRUN.MousePointerConstants.vbDefault
        Exit Sub

Trata_Erro:
        xResult = oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Impressão", 0)
        Resume Trata_Saida

    End Sub

    Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado

        On Error GoTo Trata_Erro

        ' Keys other than "SAI" and "IMPRIME" fall through and do nothing.
        Select Case Button.Key

            Case "SAI"

                VB6Methods.Unload6(Me)

            Case "IMPRIME"

                Call sImprime()

        End Select

Trata_Saida:
        Exit Sub

' Any error from unloading or printing is shown under "Operação", then the sub ends.
Trata_Erro:
        Dim xResult As Short

        xResult = oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Operação", 0)

    End Sub

    Private Sub Form_Load() Handles MyBase.Load

        Call setaHelpContextID(Me)
        Call CR_s76CenterForm(Me)

        CRTBAR1.CR_MostraTitulo(HSIS.MostraTituloTBar)
        CRTBAR1.CR_SetBarra("0000001")

        ' This replaces the instance created by the field initializer, so every load starts with a
        ' fresh manager before the preview is set up.
        Report1 = New CRRelMgr80.CRGerenciadorRelatorios
        Call CR_s77SetRPreviewDim(Report1, "Históricos de Férias")

        ' A value of -1 for P_hfaCodPessoa disables the single-registration option.
        If P_hfaCodPessoa = -1 Then
            optOpc(2).Enabled = 0
        End If

        ' With no branch number, the branch option is disabled and optOpc(0) and then optOpc(3)
        ' are set.
        If P_hfaNroFilial = 0 Then
            optOpc(0).Value = 1
            optOpc(1).Enabled = 0
            optOpc(3).Value = 1
        End If

        ' optOpc(3) stays enabled only with no company restriction. Otherwise it is disabled, and
        ' if it was selected, optOpc(0) is selected in its place.
        If oSegMgr.CR_Restricao = crSemRestEmpresa Then
            optOpc(3).Enabled = 1
        Else
            optOpc(3).Enabled = 0
            If optOpc(3).Value Then optOpc(0).Value = 1
        End If

    End Sub

    Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
    End Sub

    
End Class
