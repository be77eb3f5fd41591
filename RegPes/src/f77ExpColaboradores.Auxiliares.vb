' Saves and reloads a named query for this form through o76InformacaoAlvo, stored as numbered
' clause segments. Ticked items in each lstDados list are saved under their filter's clause code,
' the columns in lstCampos(1) under clauses 201 to 203, and the output format under clause 250.
' sMarcaOpcoes reads these records back and re-selects the matching items. The ItemData of each
' column item carries its vEstruturaCampos Indice through loading, saving and restoring. Other
' routines fill the column list, list the saved queries in Grid, preselect the bank entries of a
' group code, and move a chosen column up or down.
Imports VBLibrary.VB6Helper

Partial Friend Class f77ExpColaboradores
	Inherits VBLibrary.VB6Form
	Private Report1 As New CRRelMgr80.CRGerenciadorRelatorios

    'Objetos da Classe
    'Tabela com Cláusulas e Ordenações

    Private Sub sCarregaCampos(ByRef pObj As Object)
        ' Fills pObj with the available columns from vEstruturaCampos, built by
        ' B_Funcoes.fMontaEstruturaCampos.
        Dim i As Short

        On Error GoTo TrataErro

        ' Clearing first keeps repeated calls from chkOrdemAlternativa_Click from duplicating
        ' items.
        pObj.Clear()

        ' Element 0 of vEstruturaCampos is skipped, and so is any entry with a blank CampoSql. The
        ' alternative order moves every member but CampoSql, so an entry's CampoSql is at its Indice.
        For i = 1 To VBLibrary.VB6ArrayMethods.UBound6(vEstruturaCampos, 1)
            If Trim(vEstruturaCampos(vEstruturaCampos(i).Indice).CampoSql) <> "" Then
                ' The text is OrdemReal padded to three digits, then the column name; OrdemReal 7
                ' with "Nome" gives "007 - Nome".
                pObj.AddItem(VBLibrary.VB6Methods.Format6(vEstruturaCampos(i).OrdemReal, "000", 0, 0) & " - " & vEstruturaCampos(i).NomeColuna)
                ' ItemData holds the Indice, which sGravaConsulta saves and
                ' chkOrdemAlternativa_Click and sMarcaOpcoes match on.
                pObj.ItemData(pObj.NewIndex) = vEstruturaCampos(i).Indice
            End If
        Next i

SaidaNormal:
        ' Resetting the pointer here also ends the hourglass that chkOrdemAlternativa_Click sets
        ' before calling this.
        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Exit Sub

TrataErro:
        ' When CR_ExibeErros returns 5, execution resumes after the failing statement; any other
        ' result leaves through SaidaNormal.
        Select Case CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Sub: sCarregaCampos", 0)
            Case 5
                Resume Next
        End Select
        Resume SaidaNormal

    End Sub
    ''' <summary>
    ''' Saves the query header with SalvaCons first, then one clause record per selected filter
    ''' item, per chosen column and for the format.
    ''' </summary>
    Sub sGravaConsulta()
        Dim Dados() As String
        Dim i, j, k As Short
        Dim CodTab As String
        Dim CodSeg As String

        With Me.o76InformacaoAlvo
            .CodInfAlvo = TxCodigo.Text
            .Denominacao = TxNome.Text
            .PropSentenca = 1
            .SalvaCons(iInclusao)

            For i = 1 To VBLibrary.VB6ArrayMethods.UBound6(vFiltros, 1)
                ' j restarts for each filter, so segment numbers begin at 1 within each clause
                ' code.
                j = 0
                ' Filters whose Dados is 11 are not saved from their list.
                If vFiltros(i).Dados <> 11 Then
                    For k = 0 To lstDados(i).ListCount - 1
                        If lstDados(i).Selected(k) Then
                            j = j + 1
                            'Cláusula
                            .CodClausula = Val(vFiltros(i).Dados)
                            'Nro do Segmento
                            .NroSegmento = j
                            ' For a plain filter, "001 - Matriz" splits into "001 " and " Matriz"
                            ' and "001" is saved. For an Empresa filter, the first two parts are
                            ' joined untrimmed.
                            Dados = VBLibrary.VB6Methods.Split6(Trim(lstDados(i).List(k)), "-", -1, CompareMethod.Binary)
                            If vFiltros(i).Empresa Then
                                CodTab = Dados(0)
                                CodSeg = Dados(1)
                                .fSalvaClausulaCons(CodTab & "-" & CodSeg)
                            Else
                                CodTab = Trim(Dados(0))
                                .fSalvaClausulaCons(CodTab)
                            End If
                        End If
                    Next
                End If
            Next i

            ' Columns are saved in the order they appear in lstCampos(1), and the segment number
            ' records that order.
            j = 0
            For i = 0 To lstCampos(1).ListCount - 1
                j = j + 1
                'Nro do Segmento
                .NroSegmento = j
                CodTab = lstCampos(1).ItemData(i)
                'cláusula
                If Val(CodTab) < iCtlCmpCustom And Val(CodTab) < iCtlCmpUsuario Then
                    .CodClausula = Val("201")
                End If
                If Val(CodTab) >= iCtlCmpCustom And Val(CodTab) < iCtlCmpUsuario Then
                    .CodClausula = Val("202")
                End If
                If Val(CodTab) >= iCtlCmpUsuario Then
                    .CodClausula = Val("203")
                End If
                .fSalvaClausulaCons(CodTab)
            Next i

            ' Clause 250 stores 0 when opFormato(0) is set and 1 otherwise; sMarcaOpcoes uses that
            ' value as the opFormato index.
            .CodClausula = Val("250")
            .NroSegmento = 1
            .fSalvaClausulaCons(If(opFormato(0).Value, 0, 1))
        End With
    End Sub
    ''' <summary>
    ''' Selects the bank items of the group typed in txtCodGrupo(0) and fills the account boxes from
    ''' its grouping records.
    ''' </summary>
    Private Sub sMarcaBancos()
        Dim i, j As Short
        On Error GoTo TrataErro

        ' Both objects are created on each call and released at SaidaNormal, on normal exit and on
        ' error alike.
        oBancoAgrupamento = New oBancoAgrupamento
        With oBancoAgrupamento
            CR77LibLogin.SetaConexao(.BDConexao) : .BDClasse = CR77LibLogin.HSIS.BDClasse : End With
        oBancoGrupo = New oBancoGrupo
        With oBancoGrupo
            CR77LibLogin.SetaConexao(.BDConexao) : .BDClasse = CR77LibLogin.HSIS.BDClasse : End With

        With Me.oBancoGrupo
            .bcgCodAgrup = Val(txtCodGrupo(0).Text)
            .TotalSet = False : .MontaSet()

            Do While .Retorno = 0
                For j = 0 To lstDados(iIdxBanco).ListCount - 1
                    ' Only the trimmed text before the first "-" is compared, so "0341 - Banco"
                    ' matches the code "0341".
                    If Trim(.bcgCodBancoAgencia) = Trim(Mid(Me.lstDados(iIdxBanco).List(j), 1, InStr(1, Me.lstDados(iIdxBanco).List(j), "-") - 1)) Then
                        lstDados(iIdxBanco).Selected(j) = True
                        ' Only the first matching item is selected for each record, and earlier
                        ' selections are left in place.
                        Exit For
                    End If
                Next
                .LeProximo()
            Loop
        End With

        With oBancoAgrupamento
            .bcaCodAgrup = Val(txtCodGrupo(0).Text)
            .TotalSet = False : .MontaSet()
            ' Each record overwrites the boxes, so the values of the last record read remain.
            Do While .Retorno = 0
                txtAgEmp.Text = .bcaAgenciaEmp
                txtDigAgEmp.Text = .bcaDigAgenEmp
                txtNroContaEmp.Text = .bcaContaEmp
                txtDigContaEmp.Text = .bcaDigContaEmp
                txtConv.Text = .bcaNroContrato
                .LeProximo()
            Loop
        End With


SaidaNormal:
        oBancoGrupo = Nothing
        oBancoAgrupamento = Nothing

        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Exit Sub

TrataErro:
        'Sub: sMarcaBancos
        Select Case CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Sub: sMarcaBancos", 0)
            Case 5
                Resume Next
        End Select
        Resume SaidaNormal

    End Sub
    ''' <summary>
    ''' Rebuilds the screen from the clause records of the query in TxCodConsulta, reversing
    ''' sGravaConsulta.
    ''' </summary>
    Public Sub sMarcaOpcoes()
        Dim Index As Short
        Dim i, j As Short
        Dim iOrdem As Short
        Dim iBaseOrdem As Short
        Dim bFlag1 As Boolean
        Dim bFlag2 As Boolean

        With o76InformacaoAlvo
            .CodInfAlvo = TxCodConsulta.Text
            .PropSentenca = 1

            .BuscaClausulaCons(1)

            Do While .Retorno = 0

                ' If no filter has this clause code, Index keeps its value from the previous
                ' record, or 0.
                For i = 1 To VBLibrary.VB6ArrayMethods.UBound6(vFiltros, 1)
                    If vFiltros(i).Dados = Val(.CodClausula) Then
                        Index = i
                        Exit For
                    End If
                Next

                Select Case Val(.CodClausula)
                    Case Is < 201
                        For i = 0 To lstDados(Index).ListCount - 1
                            ' A prefix match is used because sGravaConsulta saved only the code
                            ' part of the item text.
                            If .TextoSegmento = Strings.Left(lstDados(Index).List(i), VBLibrary.VB6Methods.Len6(.TextoSegmento)) Then
                                lstDados(Index).Selected(i) = True
                                Exit For
                            End If
                        Next
                    Case 201, 202, 203
                        For i = 0 To lstCampos(0).ListCount - 1
                            Select Case Val(.CodClausula)
                                Case 201  'Normal
                                    iBaseOrdem = 0
                                Case 202
                                    If Not bFlag1 Then
                                        ' The 202 base is 0, as for 201 and 203: sGravaConsulta
                                        ' stores the column's own ItemData.
                                        iOrdem = 0
                                        bFlag1 = True
                                    End If
                                    iBaseOrdem = iOrdem
                                Case 203
                                    If Not bFlag2 Then
                                        j = 0
                                        bFlag2 = True
                                    End If
                                    iBaseOrdem = j
                            End Select
                            ' A saved column is matched as its segment text plus the base for its
                            ' clause. For example, a 202 segment of "105" selects the item whose
                            ' ItemData is 105.
                            If Val(.TextoSegmento) + iBaseOrdem = Val(lstCampos(0).ItemData(i)) Then
                                lstCampos(0).Selected(i) = True
                                cmdAdicionaOuRemove_Click(0)
                                Exit For
                            End If
                        Next
                    Case 250
                        ' TextoSegmento holds "0" or "1" as saved by sGravaConsulta and picks the
                        ' option button.
                        opFormato(.TextoSegmento).Value = True
                End Select

                .LeProximoClausulaCons()
            Loop
        End With
    End Sub
    ''' <summary>
    ''' Lists the saved queries, code and name, in Grid under a header row.
    ''' </summary>
    Public Sub sMontaGrid()
        'grid = codigo x denominação.
        Dim i As Short
        With Grid
            .Clear
            .Cols = 2
            ' The grid starts with as many rows as fit its height at 235 each; a Height of 2350
            ' gives 10.
            .Rows = .Height / 235
            .ColWidth(0) = 1500
            .ColWidth(1) = 4500

            .Row = 0
            .Col = 0
            .Text = "Codigo"
            .Col = 1
            .Text = "Descrição"

            'Preenchendo o grid
            o76InformacaoAlvo.MontaSetCons()

            i = 0
            Do While o76InformacaoAlvo.Retorno = 0

                i = i + 1
                .Row = i
                .Col = 0
                .Text = o76InformacaoAlvo.CodInfAlvo
                .Col = 1
                .Text = o76InformacaoAlvo.Denominacao
                ' When a write reaches the last row, one row is added so the next record has room.
                ' With 10 rows, writing row 9 makes 11.
                If i >= Grid.Rows - 1 Then
                    Grid.Rows += 1
                End If
                o76InformacaoAlvo.LeProximoCons()
            Loop
        End With
    End Sub
    ''' <summary>
    ''' Moves the single selected item of lstCampos(1) one place up or down, which changes the saved
    ''' column order.
    ''' </summary>
    Private Sub sReMontagemListBox(ByRef pTipo As Short)
        'pTipo: = 0: Sobe, = 1 Desce
        Dim sAux() As String
        Dim iAux As Integer
        Dim aAux() As Integer
        Dim iPos As Short
        Dim bAlterou As Boolean
        Dim sTexto As String = ""

        ' Nothing happens while the form loads or unless exactly one item is selected.
        If bLoad Or lstCampos(1).SelCount <> 1 Then Exit Sub

        ReDim sAux(0)
        ReDim aAux(0)

        ' Text and ItemData are copied into parallel arrays so they move together.
        For iPos = 0 To lstCampos(1).ListCount - 1
            ReDim Preserve sAux(iPos)
            ReDim Preserve aAux(iPos)
            sAux(iPos) = lstCampos(1).List(iPos)
            aAux(iPos) = lstCampos(1).ItemData(iPos)
        Next

        For iPos = 0 To lstCampos(1).ListCount - 1
            If lstCampos(1).Selected(iPos) Then
                Select Case pTipo
                    Case 0 'sobe
                        ' The first item cannot move up and the last cannot move down; in those
                        ' cases the list is left untouched.
                        If iPos <> 0 Then
                            sTexto = sAux(iPos - 1)
                            iAux = aAux(iPos - 1)
                            sAux(iPos - 1) = sAux(iPos)
                            aAux(iPos - 1) = aAux(iPos)
                            sAux(iPos) = sTexto
                            aAux(iPos) = iAux
                            bAlterou = True
                            Exit For
                        End If
                    Case 1 'desce
                        If iPos < lstCampos(1).ListCount - 1 Then
                            sTexto = sAux(iPos + 1)
                            iAux = aAux(iPos + 1)
                            sAux(iPos + 1) = sAux(iPos)
                            aAux(iPos + 1) = aAux(iPos)
                            sAux(iPos) = sTexto
                            aAux(iPos) = iAux
                            bAlterou = True
                            Exit For
                        End If
                End Select
            End If
        Next

        If bAlterou Then
            ' The list is rebuilt from the arrays, and no item is reselected here.
            lstCampos(1).Clear()
            For iPos = 0 To VBLibrary.VB6ArrayMethods.UBound6(sAux, 1)
                lstCampos(1).AddItem(sAux(iPos), -1)
                lstCampos(1).ItemData(lstCampos(1).NewIndex) = aAux(iPos)
            Next
        End If

    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
        InitializeComponents()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub InitializeComponents()
        Me.ObjectIsInitializing = True
        InitializeComponent()
        cmdPLst = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)(New VBLibrary.VB6CommandButton() {cmdPLst_002, cmdPLst_001, cmdPLst_000})
        cmdCimaOuBaixo = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)(New VBLibrary.VB6CommandButton() {cmdCimaOuBaixo_000, cmdCimaOuBaixo_001})
        opFormato = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {opFormato_001, opFormato_000})
        fraDatas = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6Frame)(New VBLibrary.VB6Frame() {fraDatas_001, fraDatas_000})
        mskDataIni = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6MaskEdBox)(New VBLibrary.VB6MaskEdBox() {mskDataIni_001, mskDataIni_000})
        mskDataFim = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6MaskEdBox)(New VBLibrary.VB6MaskEdBox() {mskDataFim_001, mskDataFim_000})
        lblDataIni = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)(New VBLibrary.VB6Label() {lblDataIni_001, lblDataIni_000})
        lblDataFim = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)(New VBLibrary.VB6Label() {lblDataFim_001, lblDataFim_000, lblDataFim_003, lblDataFim_002})
        cmdTodDes2 = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)(New VBLibrary.VB6CommandButton() {cmdTodDes2_001, cmdTodDes2_000})
        cmdTodSel2 = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)(New VBLibrary.VB6CommandButton() {cmdTodSel2_001, cmdTodSel2_000})
        lstCampos = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6ListBox)(New VBLibrary.VB6ListBox() {lstCampos_001, lstCampos_000})
        cmdAdicionaOuRemove = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)(New VBLibrary.VB6CommandButton() {cmdAdicionaOuRemove_001, cmdAdicionaOuRemove_000})
        fraDados = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6Frame)(New VBLibrary.VB6Frame() {fraDados_000})
        optTipoBanco = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {optTipoBanco_002, optTipoBanco_001, optTipoBanco_000})
        optOrdem = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {optOrdem_001, optOrdem_000})
        chkHabilitado = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CheckBox)(New VBLibrary.VB6CheckBox() {chkHabilitado_000})
        txtCodGrupo = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6TextBox)(New VBLibrary.VB6TextBox() {txtCodGrupo_001, txtCodGrupo_000})
        lblGrupo = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)(New VBLibrary.VB6Label() {lblGrupo_001, lblGrupo_000})
        lblDenominacaoGrupo = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)(New VBLibrary.VB6Label() {lblDenominacaoGrupo_001, lblDenominacaoGrupo_000})
        lstDados = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CheckedListBox)(New VBLibrary.VB6CheckedListBox() {lstDados_000})
        cmdTodDes = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)(New VBLibrary.VB6CommandButton() {cmdTodDes_000})
        cmdTodSel = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)(New VBLibrary.VB6CommandButton() {cmdTodSel_000})
        lblDados = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)(New VBLibrary.VB6Label() {lblDados_000})
        Me.ObjectIsInitializing = False
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Only the designer components container is disposed here before the base form cleans
            ' up.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub


    ''' <summary>
    ''' Rebuilds the available fields in the alternative order (fMontaEstruturaCampos with pOrdem 1)
    ''' or, unticked, in build order; fields already chosen stay only in lstCampos(1).
    ''' </summary>
    Private Sub chkOrdemAlternativa_Click() Handles chkOrdemAlternativa.Click
        Dim i, j As Short
        ' Skipped during form load so the list is not rebuilt while the form is being set up.
        If bLoad Then Exit Sub
        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
        vEstruturaCampos = B_Funcoes.fMontaEstruturaCampos(Me, IIf(chkOrdemAlternativa.Value = VBLibrary.VBRUN.CheckBoxConstants.vbChecked, 1, 0))
        sCarregaCampos(lstCampos(0))
        For j = 0 To lstCampos(1).ListCount - 1
            ' Walking backwards keeps RemoveItem from shifting items that have not been checked
            ' yet, so every duplicate of a chosen column is removed.
            For i = lstCampos(0).ListCount - 1 To 0 Step -1
                If lstCampos(0).ItemData(i) = lstCampos(1).ItemData(j) Then lstCampos(0).RemoveItem(i)
            Next i
        Next j
    End Sub
End Class
