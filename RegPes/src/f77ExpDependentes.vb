' A legacy-style form that builds on shared filter and field-structure arrays and answers
' control-array events by index. Ticking a chkHabilitado box reloads its filter's data through
' sCarregaDados. The add/remove buttons move the selected entries between the two lstCampos lists,
' carrying each entry's ItemData along. The up/down buttons hand their index to
' sReMontagemListBox. The bLoad flag is checked before list items are moved and is passed to
' sCarregaDados.
Imports VBLibrary.FuncoesBasicasVB
Imports VBLibrary.FuncoesBasicasVB.Internal
Imports VBLibrary.ConstantesVB
Imports VBLibrary.ManipulaTelas
Imports VBLibrary.Variaveis_Publicas

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Friend Class f77ExpDependentes
    Inherits VBLibrary.VB6Form

    Private o76InformacaoAlvo As o76InformacaoAlvo
    Private oBancoAgrupamento As oBancoAgrupamento
    Private oBancoGrupo As oBancoGrupo

    ''' <summary>
    ''' ChkHabilitado_Click indexes this array by the checkbox's control Index, so each
    ''' chkHabilitado index needs a matching entry.
    ''' </summary>
    Private vFiltros() As TEstruturaFiltros
    Private vEstruturaCampos() As TEstruturaCampos

    Private Const iTipoForm As Short = 20

    ''' <summary>The Dados (tab slot) of the filters this form tests, as B_Filtros numbers them: 1 Empresa,
    ''' 8 Banco, 9 Folha, 10 Rubrica, 11 Filtro_Funcionario (the same numbers f77ExpColaboradores tests).</summary>
    Private Enum ENUM_dados_filtros
        bdfFolhaTrabPessoal = 1
        bdfTipoBanco = 8
        bdfFolhaMesAno = 9
        bdfClaulasGrupoTpo = 10
        bdfOrdem = 11
    End Enum

    ''' <summary>Field codes (B_Funcoes.fMontaEstruturaCampos Indice) that fGeraReg works out by age.</summary>
    Private Enum ENUM_DP_CAMPOS_DEPEND
        DEP_VALIDO_FILHO_IRRF = 46
        DEP_VALIDO_FILHO_SF = 47
    End Enum

    ''' <summary>The griTipoBanco of this form's saved queries: its iTipoForm, as f77ExpColaboradores keeps its own under 30.</summary>
    Private Enum eTipoInformacao
        eIAPessoaDependente = 20
    End Enum

    ' CRTBAR2 buttons clicked after a saved query is deleted or saved (f77ExpColaboradores clicks 7 and 1).
    Private Const FRM_CONS As Short = 7
    Private Const FRM_SALVA As Short = 1

    Private iIdxBanco As Short
    Private iIdxFolha As Short
    Private iIdxRubri As Short
    Private iQtdFolha As Short
    Private iInclusao As Short

    ''' <summary>
    ''' While True, cmdAdicionaOuRemove_Click returns without moving anything. The same flag is
    ''' passed on to sCarregaDados.
    ''' </summary>
    Private bLoad As Boolean
    Private bBuscaConsulta As Boolean

    Private components As System.ComponentModel.IContainer

    Public cmdPLst As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)
    Public cmdCimaOuBaixo As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)
    Public opFormato As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
    Public fraDatas As VBLibrary.VB6ControlArray(Of VBLibrary.VB6Frame)
    Public mskDataIni As VBLibrary.VB6ControlArray(Of VBLibrary.VB6MaskEdBox)
    Public mskDataFim As VBLibrary.VB6ControlArray(Of VBLibrary.VB6MaskEdBox)
    Public lblDataIni As VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)
    Public lblDataFim As VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)
    Public cmdTodDes2 As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)
    Public cmdTodSel2 As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)
    Public lstCampos As VBLibrary.VB6ControlArray(Of VBLibrary.VB6ListBox)
    Public cmdAdicionaOuRemove As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)
    Public fraDados As VBLibrary.VB6ControlArray(Of VBLibrary.VB6Frame)
    Public optTipoBanco As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
    Public optOrdem As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
    Public chkHabilitado As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CheckBox)
    Public txtCodGrupo As VBLibrary.VB6ControlArray(Of VBLibrary.VB6TextBox)
    Public lblGrupo As VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)
    Public lblDenominacaoGrupo As VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)
    Public lstDados As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CheckedListBox)
    Public cmdTodDes As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)
    Public cmdTodSel As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)
    Public lblDados As VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)

    ''' <summary>
    ''' The clicked box's Index selects the vFiltros entry, and that entry's Dados tells
    ''' sCarregaDados which filter to reload.
    ''' </summary>
    Private Sub ChkHabilitado_Click(ByRef Index As Short)
        Call sCarregaDados(Me, vFiltros, vFiltros(Index).Dados, bLoad)
    End Sub

    ''' <summary>
    ''' Moves every selected entry from lstCampos(Index) to the other list. Unselected entries stay
    ''' where they are.
    ''' </summary>
    Private Sub cmdAdicionaOuRemove_Click(ByRef Index As Short)

        ' iPos is not assigned before the loop, so it starts at VB's default of 0, the first list
        ' position.
        Dim iPos As Short
        Dim iPosIN As Short
        Dim iUltimo As Short

        If bLoad Then Exit Sub

        'Se não existirem itens selecionados
        If lstCampos(Index).SelCount < 1 Then Exit Sub

        ' Button 0 sends to list 1, and any other index sends to list 0. This pairing only covers
        ' two lists, 0 and 1.
        If Index = 0 Then
            iPosIN = 1
        Else
            iPosIN = 0
        End If

        iUltimo = lstCampos(Index).ListCount - 1
        Do While iPos <= iUltimo
            'Se o item estiver selecionado
            If lstCampos(Index).Selected(iPos) Then
                lstCampos(iPosIN).AddItem(lstCampos(Index).List(iPos))
                ' NewIndex is the position AddItem just used, which may differ from the end of the
                ' list. Reading it keeps the ItemData code on the right entry.
                lstCampos(iPosIN).ItemData(lstCampos(iPosIN).NewIndex) = lstCampos(Index).ItemData(iPos)
                lstCampos(Index).RemoveItem(iPos)

                ' RemoveItem moves later entries down one place, so stepping back lets the
                ' increment below check the same slot again. Example with three entries where 0
                ' and 1 are selected: entry 0 moves and iPos returns to 0 with iUltimo 1. The old
                ' entry 1 is now at 0, so it moves too, leaving iUltimo 0. The last entry is
                ' unselected, iPos becomes 1, and the loop ends.
                iPos = iPos - 1
                iUltimo = iUltimo - 1
            End If
            iPos = iPos + 1
        Loop
    End Sub

    ''' <summary>
    ''' The clicked button's Index is passed unchanged to sReMontagemListBox, which does the
    ''' reordering.
    ''' </summary>
    Private Sub cmdCimaOuBaixo_Click(ByRef Index As Short)
        Call sReMontagemListBox(Index)
    End Sub

End Class
