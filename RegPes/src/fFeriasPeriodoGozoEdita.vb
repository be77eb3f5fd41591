''' <summary>
''' Edits an existing vacation enjoyment period or adds a new one, passing values in and out through
''' shared P_ variables rather than parameters. Form_Load fills the fields from the P_hfa values
''' when P_ModoOperacao is 0, clears them otherwise, and sets lfCancela to -1. The SALVA button
''' validates the fields, sets lfCancela to 0 and unloads the form. Form_Unload then either copies
''' the fields back to the P_hfa values with P_CodRetorno -1, or leaves them untouched with
''' P_CodRetorno 0. Date boxes get an input mask on focus, and the mask is removed when the form
''' closes.
''' </summary>
Friend Class fFeriasPeriodoGozoEdita
    Inherits VBLibrary.VB6Form

    ''' <summary>
    ''' Set to -1 on load and by SAI or CANCELA, and to 0 by SALVA just before closing.
    ''' </summary>
    Dim lfCancela As Short

    ''' <summary>
    ''' Any runtime error in the button handling jumps to CRTBAR1_Click_Error, which reports it and
    ''' resumes at the handler label that restores the mouse pointer.
    ''' </summary>
    Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado
10:     On Error GoTo CRTBAR1_Click_Error

        ' Button.Key selects the action; a key not listed here simply leaves the Select and exits
        ' through the handler label.
        Select Case Button.Key
            Case "SAI"
                lfCancela = -1
                VBLibrary.VB6Methods.Unload6(Me)
                Exit Sub
            ' These keys have no action on this form: control passes End Select into the handler
            ' label, which only resets the mouse pointer and exits.
            Case "INCLUI", "EDITA", "EXCLUI"
            ' Checks run in order and stop at the first failure, leaving the form open with
            ' lfCancela still -1. The period number must be numeric and between 1 and 3, so "4" or
            ' "x" gives message 234. Each date box that is not blank must hold a valid date,
            ' otherwise message 24. A blank date box loses its mask and is emptied, so Form_Unload
            ' stores an empty string for it. A blank day count becomes 0 before the numeric check.
            Case "SALVA"
                'colocar a checagem de erros, crítica.
                'nro. de período de usufruição

20:             If Not VBLibrary.VB6Methods.IsNumeric6(Trim(txNroPeriodoGozo.Text)) Or Val(txNroPeriodoGozo.Text) < 1 Or Val(txNroPeriodoGozo.Text) > 3 Then
30:                 Call oErr.CR_Msg(234, 64, "Crítica")
40:                 txNroPeriodoGozo.SetFocus()
50:                 Exit Sub
60:             End If

70:             If CRLib80.CRBiblioteca.GetTextBoxValue(txeInicUsoFruicao) <> "" Then
80:                 If Not VBLibrary.VB6Methods.IsDate6(txeInicUsoFruicao.Text) Then
90:                     Call oErr.CR_Msg(24, 64, "Crítica")
100:                    txeInicUsoFruicao.SetFocus()
110:                    Exit Sub
120:                End If
130:            Else
140:                txeInicUsoFruicao.Mask = ""
150:                txeInicUsoFruicao.Text = ""
160:            End If

170:            If CRLib80.CRBiblioteca.GetTextBoxValue(txeFimUsofruicao) <> "" Then
180:                If Not VBLibrary.VB6Methods.IsDate6(txeFimUsofruicao.Text) Then
190:                    Call oErr.CR_Msg(24, 64, "Crítica")
200:                    txeFimUsofruicao.SetFocus()
210:                    Exit Sub
220:                End If
230:            Else
240:                txeFimUsofruicao.Mask = ""
250:                txeFimUsofruicao.Text = ""
260:            End If

270:            If CRLib80.CRBiblioteca.GetTextBoxValue(txeDataRetorno) <> "" Then
280:                If Not VBLibrary.VB6Methods.IsDate6(txeDataRetorno.Text) Then
290:                    Call oErr.CR_Msg(24, 64, "Crítica")
300:                    txeDataRetorno.SetFocus()
310:                    Exit Sub
320:                End If
330:            Else
340:                txeDataRetorno.Mask = ""
350:                txeDataRetorno.Text = ""
360:            End If

370:            If CRLib80.CRBiblioteca.GetTextBoxValue(txeDataPagamento) <> "" Then
380:                If Not VBLibrary.VB6Methods.IsDate6(txeDataPagamento.Text) Then
390:                    Call oErr.CR_Msg(24, 64, "Crítica")
400:                    txeDataPagamento.SetFocus()
410:                    Exit Sub
420:                End If
430:            Else
440:                txeDataPagamento.Mask = ""
450:                txeDataPagamento.Text = ""
460:            End If

470:            If Trim(txDiasGozados.Text) = "" Then
480:                txDiasGozados.Text = 0
490:            End If
500:            If Not VBLibrary.VB6Methods.IsNumeric6(Trim(txDiasGozados.Text)) Then
510:                Call oErr.CR_Msg(24, 64, "Crítica")
520:                txDiasGozados.SetFocus()
530:                Exit Sub
540:            End If

                ' This is reached only when every check above has passed, and it must come before
                ' Unload6, because Form_Unload reads the flag.
                lfCancela = 0
550:            VBLibrary.VB6Methods.Unload6(Me)
                ' lfCancela was set to 0 just above, so Form_Unload copies the values out.
                Exit Sub

            ' Behaves like SAI: with lfCancela at -1, Form_Unload sets P_CodRetorno to 0 and
            ' leaves the P_hfa values as they were.
            Case "CANCELA"
560:            lfCancela = -1
570:            VBLibrary.VB6Methods.Unload6(Me)
                Exit Sub
        End Select

        'a edição ou inclusão no RH_Entidades sera efetuada no botão salva do form Principal.
        'RH_TATividades/RH_TACCustos/RH_TALotacao serao, contudo, feita aqui.

CRTBAR1_Click_Error_Handler:
580:    Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
590:    Exit Sub

' Shows the error number and description, then resumes at the handler label so the mouse pointer
' is reset before the handler exits.
CRTBAR1_Click_Error:
600:    Call oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Operação", 0)
610:    Resume CRTBAR1_Click_Error_Handler

    End Sub

    ''' <summary>
    ''' txeData and txeData1 are copied from the open fFeriasPeriodoGozo form. In edit mode the
    ''' period number box is disabled, so the period being edited cannot be changed. Any nonzero
    ''' abono or 13th salary flag checks its box, so 2 is shown as checked. lfCancela is set last,
    ''' so closing the form without saving counts as a cancel.
    ''' </summary>
    Private Sub Form_Load() Handles MyBase.Load
        ' The help context is set before anything else is shown.
        Call CR77Lib.setaHelpContextID(Me)

100:    Me.Icon = CR77LibView.FMDI.Icon

110:    Call CR_s76CenterForm(Me)

120:    CRTBAR1.CR_MostraTitulo(HSIS.MostraTituloTBar)
130:    Call CRTBAR1.CR_SetBarra("0001100")

140:    txeData.Text = fFeriasPeriodoGozo.txeData.Text
150:    txeData1.Text = fFeriasPeriodoGozo.txeData1.Text


160:    If P_ModoOperacao = 0 Then                               'caso de edita

170:        Me.Caption = "Edita Histórico Períodos de Fruição"
180:        txNroPeriodoGozo.Enabled = False
190:        txNroPeriodoGozo.Text = P_hfaNroPeriodoGozo        '(30/11/2004)
200:        txeInicUsoFruicao.Text = P_hfaInicUsofruicao         '(30/11/2004)
210:        txeFimUsofruicao.Text = P_hfaFimUsofruicao         '(30/11/2004)
220:        txeDataRetorno.Text = P_hfaDataRetorno            '(30/11/2004)
230:        If P_hfaAbonoPecuniario = 0 Then
240:            chkAbono.Value = 0                            '(30/11/2004)
250:        Else
260:            chkAbono.Value = 1                            '(30/11/2004)
270:        End If
280:        If P_hfaAdto13Salario = 0 Then
290:            chk13Sal.Value = 0                            '(30/11/2004)
300:        Else
310:            chk13Sal.Value = 1                            '(30/11/2004)
320:        End If
330:        txeDataPagamento.Text = P_hfaDataPagamento        '(30/11/2004)
340:        txDiasGozados.Text = P_hfaDiasGozados              '(30/11/2004)

350:    Else                                        'caso de inclui
360:        Me.Caption = "Inclui Histórico Períodos de Fruição"
370:        txNroPeriodoGozo.Enabled = True
380:        txNroPeriodoGozo.Text = ""                        '(30/11/2004)
390:        txeInicUsoFruicao.Text = ""                      '(30/11/2004)
400:        txeFimUsofruicao.Text = ""                       '(30/11/2004)
410:        txeDataRetorno.Text = ""                         '(30/11/2004)
420:        chkAbono.Value = 0                                '(30/11/2004)
430:        chk13Sal.Value = 0                                '(30/11/2004)
440:        txeDataPagamento.Text = ""                       '(30/11/2004)
450:        txDiasGozados.Text = ""                          '(30/11/2004)
460:    End If

470:    lfCancela = -1

    End Sub


    ''' <summary>
    ''' Any nonzero lfCancela counts as a cancel; only the 0 set by SALVA copies values out. In the
    ''' save branch each date's Text is read before its mask is cleared, and any nonzero checkbox
    ''' value is stored as 1. Cancel is never set, so the unload always goes ahead.
    ''' </summary>
    Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
10:     If lfCancela Then
20:         P_CodRetorno = 0
30:         txeInicUsoFruicao.Mask = ""
40:         txeFimUsofruicao.Mask = ""
50:         txeDataRetorno.Mask = ""
60:         txeDataPagamento.Mask = ""

70:     Else                                    'retira a PicMask
80:         P_hfaNroPeriodoGozo = txNroPeriodoGozo.Text        '(30/11/2004)
90:         P_hfaInicUsofruicao = txeInicUsoFruicao.Text         '(30/11/2004)
100:        txeInicUsoFruicao.Mask = ""
110:        P_hfaFimUsofruicao = txeFimUsofruicao.Text         '(30/11/2004)
120:        txeFimUsofruicao.Mask = ""
130:        P_hfaDataRetorno = txeDataRetorno.Text            '(30/11/2004)
140:        txeDataRetorno.Mask = ""
150:        If chkAbono.Value <> 0 Then
160:            P_hfaAbonoPecuniario = 1                      '(30/11/2004)
170:        Else
180:            P_hfaAbonoPecuniario = 0                      '(30/11/2004)
190:        End If
200:        If chk13Sal.Value <> 0 Then
210:            P_hfaAdto13Salario = 1                        '(30/11/2004)
220:        Else
230:            P_hfaAdto13Salario = 0                        '(30/11/2004)
240:        End If
250:        P_hfaDataPagamento = txeDataPagamento.Text        '(30/11/2004)
260:        txeDataPagamento.Mask = ""
270:        P_hfaDiasGozados = txDiasGozados.Text              '(30/11/2004)
280:        P_CodRetorno = -1
290:    End If

    End Sub

    ''' <summary>
    ''' Each date box takes a two-digit, two-digit, four-digit mask only while it has focus; SALVA
    ''' or Form_Unload removes it again.
    ''' </summary>
    Private Sub txeData_GotFocus() Handles txeData.GotFocus
10:     txeData.Mask = "##/##/####"

    End Sub


    ''' <summary>
    ''' Same focus mask as txeData; its value comes from fFeriasPeriodoGozo at load.
    ''' </summary>
    Private Sub txeData1_GotFocus() Handles txeData1.GotFocus
10:     txeData1.Mask = "##/##/####"

    End Sub


    ''' <summary>
    ''' The payment date gets the mask here, and Form_Unload clears it right after reading the text.
    ''' </summary>
    Private Sub txeDataPagamento_GotFocus() Handles txeDataPagamento.GotFocus
10:     txeDataPagamento.Mask = "##/##/####"

    End Sub
    ''' <summary>
    ''' Return date mask; an empty box is cleared of its mask by SALVA.
    ''' </summary>
    Private Sub txeDataRetorno_GotFocus() Handles txeDataRetorno.GotFocus
10:     txeDataRetorno.Mask = "##/##/####"

    End Sub

    ''' <summary>
    ''' End-of-enjoyment date mask, removed again in Form_Unload.
    ''' </summary>
    Private Sub txeFimUsofruicao_GotFocus() Handles txeFimUsofruicao.GotFocus
10:     txeFimUsofruicao.Mask = "##/##/####"

    End Sub
    ''' <summary>
    ''' Start-of-enjoyment date mask; SALVA checks this box first among the dates.
    ''' </summary>
    Private Sub txeInicUsoFruicao_GotFocus() Handles txeInicUsoFruicao.GotFocus
10:     txeInicUsoFruicao.Mask = "##/##/####"

    End Sub
End Class
