''' <summary>
''' Converts one field's stored values for all collaborators when its type changes, using the old
''' and new type codes in the shared P_ecuTpCmpAnt and P_ecuTpCmpAtual. Form_Load shows both types,
''' binds oCmpUsr to the database connection and resets P_ecuRedefine. cmdConverte walks the record
''' set through oCmpUsr, rewriting the value slots and saving each record. cmdLimpa clears the field
''' with a single AltGeral call. Each path leaves its outcome in P_ecuRedefine.
''' </summary>
Friend Class f76ExtCadConversao
    Inherits VBLibrary.VB6Form
    Private oCmpUsr As New o76ExtCadastroValores
    Private Msg As String = ""

    Private Sub cmdConverte_Click() Handles cmdConverte.Click
        On Error GoTo trata_erro

        ' DefaultButton2 makes No the default, and any answer other than Yes leaves without
        ' touching data.
        If VBLibrary.VB6Methods.MsgBox6("Tem certeza?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2, "Confirmação") <> MsgBoxResult.Yes Then Exit Sub

        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
        With oCmpUsr
            .UsuNroSeql = P_ecuNroSeql
            ' Retorno False after MontaSetGeral means a current record exists, so the code jumps
            ' to L_1, whose test re-enters the loop at L_0. True means nothing to convert, so the
            ' flag is set and the loop is skipped.
            .MontaSetGeral()
            If .Retorno = False Then GoTo L_1
            P_ecuRedefine = True : GoTo L_Fim
L_0:
            ' Type codes match the Form_Load captions: 0 date, 1 text, 2 integer, 3 real. A date
            ' or text source clears every slot. An integer or real source with an unmatched
            ' target, such as 2 to 2, is saved unchanged.
            Select Case P_ecuTpCmpAnt
                Case 2
                    Select Case P_ecuTpCmpAtual
                        Case 1
                            ' The integer moves into the text slot, so 42 becomes "42", and both
                            ' numeric slots are zeroed so only sString holds the value.
                            .sString = .ValorInt
                            .Data = VBLibrary.VB6VariantMethods.Null6
                            .ValorInt = 0 : .ValorDbl = 0
                        Case 3
                            .sString = ""
                            .Data = VBLibrary.VB6VariantMethods.Null6
                            .ValorDbl = .ValorInt
                            .ValorInt = 0
                    End Select
                Case 3
                    Select Case P_ecuTpCmpAtual
                        Case 1
                            .sString = .ValorDbl
                            .Data = VBLibrary.VB6VariantMethods.Null6
                            .ValorDbl = 0
                            .ValorInt = 0
                        Case 2
                            .sString = ""
                            .Data = VBLibrary.VB6VariantMethods.Null6
                            ' Fix truncates toward zero before CInt, so 3.9 becomes 3 and -3.9
                            ' becomes -3, rather than CInt rounding 3.9 to 4.
                            .ValorInt = CInt(Fix(.ValorDbl))
                            .ValorDbl = 0
                    End Select
                Case Else
                    .sString = ""
                    .Data = VBLibrary.VB6VariantMethods.Null6
                    .ValorInt = 0 : .ValorDbl = 0
            End Select

            .Salva(.CodPessoa, .UsuNroSeql)
            ' LeProximo refreshes Retorno, which L_1 tests to continue or end. DoEvents keeps the
            ' form responsive during long runs.
            .LeProximo()
            VBLibrary.VB6Methods.DoEvents6()
L_1:        If .Retorno = False Then GoTo L_0

        End With
        P_ecuRedefine = True

L_Fim:  Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Exit Sub

' Any error forces P_ecuRedefine to False and resumes at L_Fim so the cursor is restored.
trata_erro: oErr.CR_ExibeErros(Err.Number, Err.Description, vbCritical, "Conversão de Tipos", 0)
        P_ecuRedefine = False
        Resume L_Fim
    End Sub

    Private Sub cmdLimpa_Click() Handles cmdLimpa.Click
        If oErr.CR_Msg(12, 292, "Confirmação") = vbYes Then
            On Error GoTo trata_erro
            Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
            With oCmpUsr
                ' Passes an empty string and zero for this field's sequence number. A Retorno
                ' other than False leaves the flag False.
                .AltGeral(P_ecuNroSeql, "", 0)
                If .Retorno <> False Then
                    P_ecuRedefine = False
                Else
                    P_ecuRedefine = True
                End If
            End With
        End If

L_Fim:  Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Exit Sub

trata_erro: oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Limpeza dos Campos")
        P_ecuRedefine = False
        Resume L_Fim
    End Sub

    Private Sub cmdOK_Click()
        VBLibrary.VB6Methods.Unload6(Me)
    End Sub

    Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado
        On Error GoTo trata_erro

        Select Case Button.Key
            ' Only the "SAI" key acts; other buttons fall through to L_Fim.
            Case "SAI" : VBLibrary.VB6Methods.Unload6(Me) : Exit Sub

        End Select

L_Fim:  Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Exit Sub

trata_erro: oErr.CR_ExibeErros(Err.Number, Err.Description, vbCritical, "Operação", 0)
        Resume L_Fim
    End Sub

    Private Sub Form_Load() Handles MyBase.Load
        setaHelpContextID(Me)
        CR_s76CenterForm(Me)

        CRTBAR1.CR_MostraTitulo(HSIS.MostraTituloTBar)
        CRTBAR1.CR_SetBarra("0000000")

        With oCmpUsr
            ' The connection and database type must be set here before either button uses oCmpUsr.
            SetaConexao(.BD)
            .TipoBanco = HSIS.BDClasse
        End With

        stBar.Panels.Item(1).Text = P_ecuNroSeql
        stBar.Panels.Item(2).Text = P_ecuNomeParam

        Select Case P_ecuTpCmpAnt
            Case 0 : lblTipoAnt.Caption = "Data"
            Case 1 : lblTipoAnt.Caption = "Caracter"
            Case 2 : lblTipoAnt.Caption = "Número Inteiro"
            Case 3 : lblTipoAnt.Caption = "Número Real"
        End Select

        Select Case P_ecuTpCmpAtual
            Case 0 : lblTipoAtual.Caption = "Data"
            Case 1 : lblTipoAtual.Caption = "Caracter"
            Case 2 : lblTipoAtual.Caption = "Número Inteiro"
            Case 3 : lblTipoAtual.Caption = "Número Real"
        End Select

        Select Case P_ecuTpCmpAnt
            Case 2, 3
                If P_ecuTpCmpAtual = 1 Or P_ecuTpCmpAtual = 3 Then
                    Msg = "Valores atuais do campo serão convertidos para o novo tipo!" & vbCrLf
                    Msg &= "Continua ?"
                End If
            Case Else
                Msg = "Os valores contidos neste campo serão " & vbCrLf
                Msg &= "excluídos para todos os Colaboradores!" & vbCrLf
                Msg &= "Continua ? "
        End Select

        ' Resetting the flag means closing the form without converting or clearing reports False.
        P_ecuRedefine = False
    End Sub

    Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
        On Error Resume Next

        oCmpUsr = Nothing
    End Sub

End Class
