' Lists a person's user-defined extension fields in a grid and prepares a field's value for
' editing, including fields whose values come from an enumeration combo. sMostraGrid walks the
' field structures for the current person type through oExtensao and formats each stored value by
' its type. fBuscaEstrutCampo loads one field's type, decimals, size and enumeration flag into
' form fields, and sBuscaEnumeracao then uses them to place and fill cbEnumeracao. Lotation and
' position lists are filled from the database, and the selected codes are gathered into vLotacao
' and vCargo. Combo clicks update either form state or shared A_ADM properties.
Imports Transf = RegPes.oTransfPFU
Imports oPesFis = CRCadPes80.oPessoaFisica

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Friend Class f76ManutCmpExtensao
    Inherits VBLibrary.VB6Form

    Private dset As ADODB.Recordset
    Private iCondicao As Short
    Private ArqMsg As Short
    Private FlagErro As Boolean
    Private lNroMatric As Integer
    ''' <summary>
    ''' Rebuilt by fSelCargo and fSelLotacao, which leave index 0 empty, so selected codes start at
    ''' index 1.
    ''' </summary>
    Private vCargo() As String
    Private vLotacao() As String
    Private iTipoTransferencia As Short
    Private mPessoaFisica As Boolean
    Private mCadastroNormal As Boolean
    Private mCodPessoa As Integer
    Private mMatricula As Integer
    Private mCandidato As Short
    Private mNroFilial As Short

    Private iNroSeql As Short
    Private iModoEdicao As Short ' Modo de Edição: 1 - Inclusão Valor
    ' 2 - Exclusão Valor
    Private fLoading As Boolean
    ''' <summary>
    ''' These four values are loaded by fBuscaEstrutCampo and read by sBuscaEnumeracao; an
    ''' iEnumerado of 0 means the field has no enumeration.
    ''' </summary>
    Private iTipoCampo As Short
    Private iDecimais As Short
    Private iTamCampo As Short
    ''' <summary>
    ''' Taken from cbTipoCampo's list index. Value 1 targets txCadeia, 2 targets txInteiro and 3
    ''' targets txNumero.
    ''' </summary>
    Private iSubTipoCampo As Short
    Private iEnumerado As Short
    Private dData As Object 'V8  Date
    Private iValorInt As Integer
    Private nValorDbl As Double

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Public opSituacao As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
    Public opOrdem As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
    Public cmdPList As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)

    ''' <summary>
    ''' Needs fBuscaEstrutCampo to have run first. It places the combo to the right of the text box
    ''' for the current subtype, disables that box so the value comes from the list, then loads the
    ''' field's allowed values.
    ''' </summary>
    Private Sub sBuscaEnumeracao()
        If iEnumerado = 0 Then
            Exit Sub
        End If
        cbEnumeracao.Visible = True
        Select Case iSubTipoCampo
            Case 1
                ' Width follows the field size and is clamped to between 320 and 3200 twips.
                txCadeia.Width = iTamCampo * TextWidth("A")
                If txCadeia.Width < 320 Then txCadeia.Width = 320
                If txCadeia.Width > 3200 Then txCadeia.Width = 3200
                txCadeia.Enabled = False
                cbEnumeracao.Top = txCadeia.Top
                cbEnumeracao.Left = txCadeia.Left + txCadeia.Width + 120
            Case 2
                txInteiro.Enabled = False
                cbEnumeracao.Top = txInteiro.Top
                cbEnumeracao.Left = txInteiro.Left + txInteiro.Width + 120
            Case 3
                txNumero.Enabled = False
                cbEnumeracao.Top = txNumero.Top
                cbEnumeracao.Left = txNumero.Left + txNumero.Width + 120
        End Select
        fLoading = True
        cbEnumeracao.Clear()
        With oExtensao
            .ENUMTipoCampo = iTipoCampo
            .ENUMBuscaValores(iNroSeql)
            ' Retorno 0 means a value was read; any other value ends the list.
            Do While .Retorno = 0
                cbEnumeracao.AddItem(.ENUMValor)
                .ENUMLeProximo()
                VBLibrary.VB6Methods.DoEvents6()
            Loop
            If cbEnumeracao.ListCount > 0 Then
                ' Seleciona primeiro valor
                cbEnumeracao.ListIndex = 0
            End If
        End With
        fLoading = False
    End Sub
    Private Sub sMontaCabec()
        With grCot
            .Row = 0
            .Col = 0
            .Text = "#"
            .Col = 1 : .Text = "Nome do Campo"
            .Col = 2 : .Text = "Conteúdo"
        End With
    End Sub
    ''' <summary>
    ''' Rows start at 1 under the header. For each field structure, the stored value for mCodPessoa
    ''' is formatted by type; fields with no stored value get an empty cell.
    ''' </summary>
    Private Sub sMostraGrid()
        On Error GoTo L1

        Dim iCont As Short
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
        grCot.Clear()
        sMontaCabec()
        With oExtensao
            ' TotalSet True reads every structure for the person type through LeProximo.
            ' fBuscaEstrutCampo instead sets UsuNroSeql with TotalSet False to read one.
            .TotalSet = True
            .BuscaEstrTpPessoa(mTipoPessoa, False)
            iCont = 1
            Do While .Retorno = 0
                grCot.Row = iCont
                grCot.Col = 0
                grCot.ColAlignment(0) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
                grCot.Text = CStr(.UsuNroSeql)
                grCot.Col = 1 : grCot.ColAlignment(1) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftTop : grCot.Text = .UsuNomeCampo
                grCot.Col = 2 : grCot.ColAlignment(2) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftTop
                If .BuscaValorCmpUsr(mCodPessoa, .UsuNroSeql) Then
                    ' Type 1 is text and type 3 is a date. Other types show an integer when there
                    ' are no decimals, or use a mask otherwise: with UsuDecimais 2 the mask is
                    ' "#,##0.00", so 1234.5 shows as 1,234.50.
                    If .UsuTipoCampo = 1 Then
                        grCot.Text = .VcuString
                    ElseIf .UsuTipoCampo = 3 Then
                        grCot.Text = VBLibrary.VB6Methods.Format6(.VcuData, "dd/mm/yyyy", 0, 0)
                    ElseIf .UsuDecimais = 0 Then
                        grCot.Text = .VcuValorInt
                    Else
                        grCot.Text = VBLibrary.VB6Methods.Format6(.VcuValorDbl, "#,##0." & VBLibrary.VB6Methods.String6(.UsuDecimais, "0"), 0, 0) & ""
                    End If
                Else
                    grCot.Text = ""
                End If
                iCont = iCont + 1
                ' Adds a row before the next pass writes to row iCont.
                If iCont > grCot.Rows - 1 Then grCot.Rows = iCont + 1 'acrescenta linha no grid
                .LeProximo()
                VBLibrary.VB6Methods.DoEvents6()
            Loop
        End With
L0:
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Exit Sub
' Shows the error, then resumes at L0 so the mouse pointer is restored.
L1:
        Dim x As Short
        x = CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Exibição da tela", 0)
        Resume L0
    End Sub
    ''' <summary>
    ''' Returns False on an error or when Retorno is 2. It returns True otherwise, but loads the
    ''' field values only when Retorno is 0.
    ''' </summary>
    Private Function fBuscaEstrutCampo(ByVal pNroCampo As Short) As Boolean
        On Error GoTo L1

        With oExtensao
            .UsuNroSeql = pNroCampo
            .TotalSet = False
            .BuscaEstrTpPessoa(mTipoPessoa, False)
            If .Retorno = 0 Then
                iTipoCampo = .UsuTipoCampo
                iDecimais = .UsuDecimais
                iTamCampo = .UsuTamanhoCampo
                iEnumerado = .UsuEnumerado
            ElseIf .Retorno = 2 Then
                Exit Function
            End If
        End With
        fBuscaEstrutCampo = True
        Exit Function
L0:
        Exit Function
L1:
        Dim x As Short
        x = CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Exibição da tela", 0)
        Resume L0
    End Function
    ''' <summary>
    ''' Resets vLotacao to one empty slot and appends the code of each selected item. The code is
    ''' the trimmed text before the first "-", so "A01 ... - Centro" gives "A01".
    ''' </summary>
    Private Function fSelLotacao()
        Dim i, cont As Short
        cont = 0
        ReDim Preserve vLotacao(cont)
        If lstLotac.SelCount > 0 Then
            For i = 0 To lstLotac.ListCount - 1
                If lstLotac.Selected(i) = True Then
                    cont = cont + 1
                    ReDim Preserve vLotacao(cont)
                    vLotacao(cont) = Trim(Mid(lstLotac.List(i), 1, (InStr(lstLotac.List(i), "-") - 1)))
                End If
            Next
        End If
    End Function
    Private Function fSelCargo()
        Dim i, cont As Short
        cont = 0
        ReDim Preserve vCargo(cont)
        If lstCargo.SelCount > 0 Then
            For i = 0 To lstCargo.ListCount - 1
                If lstCargo.Selected(i) = True Then
                    cont = cont + 1
                    ReDim Preserve vCargo(cont)
                    ' There is no Trim here, so the code keeps the padding that sListaCargo adds
                    ' to reach 8 characters.
                    vCargo(cont) = Mid(lstCargo.List(i), 1, (InStr(lstCargo.List(i), "-") - 1))
                End If
            Next
        End If
    End Function
    Private Sub sListaLotacao()
        On Error GoTo L1
        Dim lsSql As String
        Dim rs As ADODB.Recordset
        Dim X As Short
        lsSql = "SELECT lotCodlotacao, lotDenominacao FROM LOTACAO"
        lstLotac.Clear()
        ' Doubling single quotes keeps the company code inside the SQL string literal.
        lsSql = lsSql & " WHERE lotCodEmpresa = '" & Replace(CR77Lib.P_EmpLotac, "'", "''") & "'"
        lsSql = lsSql & " ORDER BY lotCodLotacao ASC"
        rs = CR77LibLogin.HSIS.BDConexao.Execute(lsSql, , 0)
        Do While rs.EOF = False
            ' The code is padded or cut to 17 characters before " - ", so the descriptions line up
            ' and fSelLotacao can split on the dash.
            lstLotac.AddItem((Strings.Left(Trim(rs.Fields("lotCodlotacao").Value) & Space(17), 17) & " - " & rs.Fields("lotDenominacao").Value))
            rs.MoveNext()
        Loop
L0:
        If rs Is Nothing = False Then rs.Close()
        rs = Nothing
        Exit Sub
L1:
        ' If CR_TrataErros returns 5, execution continues after the failing line. Any other result
        ' goes to the cleanup at L0.
        X = CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString, 0, "Carrega Lotações")
        If X = 5 Then Resume Next
        Resume L0
    End Sub
    Private Sub sListaCargo()
        On Error GoTo L1
        Dim lsSql As String
        Dim rs As ADODB.Recordset
        Dim X As Short
        lsSql = "Select CodCargo, Denominacao From CES_CARGO"
        lstCargo.Clear()
        ' Only positions with Habilitado=0 are listed.
        lsSql = lsSql & " Where CodEmpresa = '" & Replace(CR77Lib.P_EmpCargo, "'", "''") & "' AND Habilitado=0"
        lsSql = lsSql & " Order by CodCargo ASC"
        rs = CR77LibLogin.HSIS.BDConexao.Execute(lsSql, , 0)
        Do While rs.EOF = False
            lstCargo.AddItem((Strings.Left(Trim(rs.Fields("CodCargo").Value) & Space(8), 8) & " - " & rs.Fields("Denominacao").Value))
            rs.MoveNext()
        Loop
L0:
        If rs Is Nothing = False Then rs.Close()
        rs = Nothing
        Exit Sub
L1:
        X = CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString, 0, "Carrega Cargos")
        If X = 5 Then Resume Next
        Resume L0
    End Sub

    Private Sub cbCond_Click() Handles cbCond.Click

        ' The list index itself is stored as the condition code.
        iCondicao = cbCond.ListIndex

    End Sub

    Private Sub cbEnumeracao_Click() Handles cbEnumeracao.Click
        If fLoading Then Exit Sub
        If iSubTipoCampo = 1 Then
            txCadeia.Text = cbEnumeracao.Text
        ElseIf iSubTipoCampo = 2 Then
            txInteiro.Text = cbEnumeracao.Text
        Else
            txNumero.Text = cbEnumeracao.Text
        End If
    End Sub

    Private Sub cbFilial_Click() Handles cbFilial.Click
        ' The branch number comes from ItemData, not from the visible text.
        A_ADM.P_dtaNroFilial = cbFilial.ItemData(cbFilial.ListIndex)
    End Sub

    Private Sub cbTipoCampo_Click() Handles cbTipoCampo.Click
        iSubTipoCampo = cbTipoCampo.ListIndex
    End Sub

    Private Sub cbTpPes_Click() Handles cbTpPes.Click
        Dim lsTexto As String
        Dim iPos As Short

        lsTexto = cbTpPes.Text

        ' The person type code is the text before the first "-" in the combo entry.
        iPos = CShort(InStr(lsTexto, "-"))
        A_ADM.P_dtaTipoPessoa = (Strings.Left(lsTexto, iPos - 1))

        ' Verifica se Tipo de Pessoa possui caráter Agrup Matrícula
        iPos = CShort(CR77Lib.oFAD.CR_fGetAgrupMatricula(A_ADM.P_dtaTipoPessoa, A_ADM.P_dtaCodAgrupMatr))

        ' Determina qual Cadastro de Pessoa Física (Normal ou Red)
        A_ADM.P_dtaPesFisCadastro = CR77Lib.oModObj.CR_fGetCadNorRed(A_ADM.P_dtaTipoPessoa)

    End Sub

    ''' <summary>
    ''' Clears every selection so that a later fSelCargo collects nothing.
    ''' </summary>
    Private Sub cmdDesmCrgTodos_Click() Handles cmdDesmCrgTodos.Click
        Dim i As Short
        For i = 0 To lstCargo.ListCount - 1
            lstCargo.Selected(i) = False
        Next i
    End Sub

    ''' <summary>
    ''' Clears every selection so that a later fSelLotacao collects nothing.
    ''' </summary>
    Private Sub cmdDesmLotacTodos_Click() Handles cmdDesmLotacTodos.Click
        Dim i As Short

        For i = 0 To lstLotac.ListCount - 1
            lstLotac.Selected(i) = False
        Next i
    End Sub

End Class
