Imports VBLibrary

''' <summary>
''' The dependants of a person (DEPENDENTE), a part of the personnel record opened by its host as
''' f76CadCandidato is: the host sets CR_CodPessoa, CR_Matricula and CR_NomePessoa and calls
''' CR_Exibe; INCLUI and EDITA go through f76CadDependEdita, EXCLUI deletes the chosen one.
''' CR_Unload tells the host whether the form may close (no edit is pending here: always).
''' </summary>
Partial Friend Class f76CadDependentes
    Inherits VB6Form

    Public Property CR_CodPessoa() As Integer
    Public Property CR_Matricula() As Integer
    Public Property CR_NomePessoa() As String = ""
    Private lsUsrPrivInd As String = ""

    ''' <summary>Every change is written when its dependant is saved, so the form may always close.</summary>
    Public Sub CR_Unload(ByRef Autorizado As Boolean)
        Autorizado = True
    End Sub

    ''' <summary>VB6 ZOrder: 0 brings the form to the front (F77CadSolicDepend does when it can't close it), 1 sends it back.</summary>
    Public Sub ZOrder(Optional ByVal Position As Short = 0)
        If Position = 0 Then BringToFront() Else SendToBack()
    End Sub

    ''' <summary>Lists the person's dependants and shows the form; False when it can't.</summary>
    Public Function CR_Exibe() As Boolean
        On Error GoTo Erro_Exibe
        lblPessoa.Caption = CR_Matricula & " - " & CR_NomePessoa
        sMostraGrid()
        Show()
        Return True
Erro_Exibe:
        Call CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, vbCritical, "Exibição", 0)
        Return False
    End Function

    Private Sub Form_Load() Handles MyBase.Load
        CR77Lib.setaHelpContextID(Me)
        sAbreTela(Me, CRTBAR1)
        lsUsrPrivInd = If(A_ADM.A_Rec Is Nothing, "", A_ADM.A_Rec(1).Privilegio) ' COLAB
        sPreparaGrid(grCot, {"Nro.", "Nome", "Tipo", "Nascimento", "Sexo", "Beneficiário"}, {500, 3400, 1600, 1100, 600, 1000})
    End Sub

    Private Sub sMostraGrid()
        fMostraRegistros(grCot, CR77Lib.CR_fConsulta("SELECT D.depNroDepend, D.depNomeDepend, T.tdpDescTpDepend, D.depDataNascDep," &
                                            " CASE WHEN D.depSexoDepend = '0' THEN 'Masc.' ELSE 'Fem.' END, CASE WHEN D.depBeneficiario = 1 THEN 'Sim' ELSE 'Não' END" &
                                            " FROM DEPENDENTE D LEFT JOIN TIPO_DEPEND T ON T.tdpTipoDepend = D.depTipoDepend WHERE D.depCodPessoa = ? ORDER BY D.depNroDepend", CR_CodPessoa))
        CRTBAR1.CR_SetBarra("1220000")
    End Sub

    Private Sub grCot_Click() Handles grCot.Click
        CRTBAR1.CR_SetBarra(If(Trim(grCot.TextMatrix(grCot.Row, 0)) = "", "1220000", "1110000"))
    End Sub

    Private Sub grCot_DblClick() Handles grCot.DblClick
        sEditaLinha(grCot, CRTBAR1)
    End Sub

    Private Sub CRTBAR1_Clicado(ByVal Button As VB6Button) Handles CRTBAR1.Clicado
        On Error GoTo Trata_Erro
        Select Case Button.Key
            Case "SAI"
                VB6Methods.Unload6(Me)
            Case "INCLUI", "EDITA"
                If Not CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.Edicao, 0) Then Exit Sub
                If Button.Key = "EDITA" And Trim(grCot.TextMatrix(grCot.Row, 0)) = "" Then Exit Sub
                VB6Methods.Load6(f76CadDependEdita)
                With f76CadDependEdita
                    .CR_CodPessoa = CR_CodPessoa
                    .CR_Matricula = CR_Matricula
                    .CR_NomePessoa = CR_NomePessoa
                    .CR_ModoEdicao = IIf(Button.Key = "INCLUI", 1, 0)
                    .CR_NroDependente = CInt(Val(grCot.TextMatrix(grCot.Row, 0)))
                    If .CR_Exibe() Then sMostraGrid()
                End With
            Case "EXCLUI"
                If Not CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.Exclusao, 0) Then Exit Sub
                If Trim(grCot.TextMatrix(grCot.Row, 0)) = "" Then Exit Sub
                If CR77Lib.oErr.CR_ExibeErros(12, "", vbQuestion + vbYesNo + vbDefaultButton2, "Confirmação", 1) = vbNo Then Exit Sub
                CR77Lib.CR_fConsulta("DELETE FROM DEPENDENTE WHERE depCodPessoa = ? AND depNroDepend = ?", CR_CodPessoa, CInt(Val(grCot.TextMatrix(grCot.Row, 0))))
                CR77Lib.oAudit.CR_Registra("Dependentes/Exclui/Matr.: " & CR_Matricula & " - Dep.: " & grCot.TextMatrix(grCot.Row, 0))
                sMostraGrid()
        End Select
        Exit Sub
Trata_Erro:
        CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, vbCritical, "Operação", 0)
    End Sub
End Class
