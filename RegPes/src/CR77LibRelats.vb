Option Strict Off
Option Explicit On

''' <summary>Report helpers of the module.</summary>
Public Module CR77LibRelats

    ''' <summary>Readies a report's preview window: its title, and the preview as the destination.</summary>
    Public Sub CR_s77SetRPreviewDim(ByVal pRelatorio As CRRelMgr80.CRGerenciadorRelatorios, ByVal pTitulo As String)
        pRelatorio.WindowTitle = pTitulo
        pRelatorio.Destination = CRRelMgr80.crExpDestinationType.crDestinationPreview
    End Sub

    ''' <summary>Readies a report dialog as it loads: help, icon, top-left place, its toolbar (pBotoes) and a fresh report titled pTitulo.</summary>
    Public Function CR_fIniciaDialogo(ByVal pForm As VB6Form, ByVal pBarra As CRTBAR, ByVal pBotoes As String, ByVal pTitulo As String) As CRRelMgr80.CRGerenciadorRelatorios
        CR77Lib.setaHelpContextID(pForm)
        sAbreTela(pForm, pBarra)
        Call pBarra.CR_SetBarra(pBotoes)
        CR_fIniciaDialogo = New CRRelMgr80.CRGerenciadorRelatorios
        Call CR_s77SetRPreviewDim(CR_fIniciaDialogo, pTitulo)
    End Function

    ''' <summary>The part of a selection that keeps the user to the branches and lotações he may see.</summary>
    Public Function CR_fRestricao() As String
        Return CR77Lib.CR_GetSqlRelRestricao(CR77LibLogin.HSIS.CodEmpresa, "{MATRICULA_EXTERNA.mteNroFilial}", "{PESSOA_FUNC.pfuCodLotacao}", CR77Lib.oModObj.CR_TipoRestricao)
    End Function

    ''' <summary>Runs report file pArquivo on the module's connection with selection pSele; False, the report manager's error shown, when it fails.</summary>
    Public Function CR_fImprime(ByVal pRelatorio As CRRelMgr80.CRGerenciadorRelatorios, ByVal pSele As String, ByVal pArquivo As String) As Boolean
        pRelatorio.LogOnServer(CR77Lib.CR_oRegConexao.FonteDados, CR77Lib.CR_oRegConexao.UserID, CR77Lib.CR_oRegConexao.UserPWD)
        pRelatorio.SelectionFormula = pSele
        pRelatorio.ReportFileName = pArquivo
        CR_fImprime = pRelatorio.Action(1)
        If Not CR_fImprime Then Call CR77Lib.oErr.CR_ExibeErros(pRelatorio.CodErro, pRelatorio.MsgErro, MsgBoxStyle.Critical, "Impressão", 0)
    End Function

    ''' <summary>
    ''' The branch, lotação, cargo and GPS lists of a report screen follow the ticked companies and the
    ''' "Visualiza ... Desabilitadas" boxes (pHabilitado): leaving the company tab after a click on it
    ''' (pSelEmpresa 1) reloads them all, and a list whose box changed since it was loaded (pHabCarregado)
    ''' is reloaded by pListas (lotação, cargo, GPS) when another tab comes to the front.
    ''' </summary>
    Public Sub CR_sSegueAbas(ByVal PreviousTab As Short, ByRef pSelEmpresa As Short, ByVal pHabCarregado() As Short, ByVal pHabilitado As VB6ControlArray(Of VB6CheckBox), ByVal pListaFilial As Action, ByVal ParamArray pListas() As Action(Of Short))
        Dim n As Short
        If PreviousTab = 0 And pSelEmpresa = 1 Then
            pSelEmpresa = 0
            pListaFilial()
            For n = 0 To 2
                pHabCarregado(n) = -1
            Next n
        End If
        For n = 0 To 2
            If pHabCarregado(n) <> pHabilitado(n).Value Then
                pHabCarregado(n) = pHabilitado(n).Value
                pListas(n)(pHabCarregado(n))
            End If
        Next n
    End Sub

End Module
