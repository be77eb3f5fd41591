''' <summary>
''' Picks the salary table and validity that f76CadExtensaoReajuste's "Faixa de valores" adjustment
''' uses: the validities of the company's tables (CES_TABSAL_VIGENCIA of P_EmpCargo). OK hands the
''' choice back in I_sCodTbFaixas/I_dDtVigTbFaixas and A_sNomeTbFaixas/A_dDtVigTbFaixas; Cancela and
''' closing leave them empty.
''' </summary>
Partial Friend Class f76SelecaoTabFaixa
    Inherits VBLibrary.VB6Form

    Private Sub Form_Load() Handles MyBase.Load
        CR77Lib.setaHelpContextID(Me)
        Me.Icon = CR77LibView.FMDI.Icon
        I_sCodTbFaixas = ""
        I_dDtVigTbFaixas = ""
        A_ADM.A_sNomeTbFaixas = ""
        A_ADM.A_dDtVigTbFaixas = Nothing
        sPreparaGrid(grTabela, {"Tabela", "Grupo", "Vigência", "Ativa"}, {1500, 1200, 1300, 700})
        fMostraRegistros(grTabela, CR77Lib.CR_fConsulta("SELECT CodTabela, CodGrupo, DataVigencia, CASE WHEN Ativa = 1 THEN 'Sim' ELSE 'Não' END" &
                                               " FROM CES_TABSAL_VIGENCIA WHERE CodEmpresa = ? ORDER BY CodTabela, DataVigencia DESC", CR77Lib.P_EmpCargo))
    End Sub

    Private Sub cmdOK_Click() Handles cmdOK.Click
        If grTabela.Row < 1 OrElse Trim(grTabela.TextMatrix(grTabela.Row, 0)) = "" Then
            CR77Lib.oErr.CR_Msg(178, vbCritical, "Crítica")
            Exit Sub
        End If
        I_sCodTbFaixas = grTabela.TextMatrix(grTabela.Row, 0)
        I_dDtVigTbFaixas = grTabela.TextMatrix(grTabela.Row, 2)
        A_ADM.A_sNomeTbFaixas = I_sCodTbFaixas
        A_ADM.A_dDtVigTbFaixas = fDataSql(I_dDtVigTbFaixas)
        VBLibrary.VB6Methods.Unload6(Me)
    End Sub

    Private Sub grTabela_DblClick() Handles grTabela.DblClick
        cmdOK_Click()
    End Sub

    Private Sub cmdCancela_Click() Handles cmdCancela.Click
        VBLibrary.VB6Methods.Unload6(Me)
    End Sub
End Class
