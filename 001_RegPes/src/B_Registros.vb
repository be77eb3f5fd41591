''' <summary>
''' Values for parameterised SQL (dates, numbers) and the grid filling, shared by the
''' record and history screens that have no data class of their own (f76HorarioGrupo,
''' f76HorarioCadastro, f76HistoricoAfastamentosNv, f76CadDependentes, ...).
''' </summary>
Module B_Registros

    ''' <summary>A date typed dd/mm/yyyy (or a Date) for a parameter; blank or not a date: NULL.</summary>
    Public Function fDataSql(ByVal pData As Object) As Object
        If pData Is Nothing OrElse IsDBNull(pData) Then Return DBNull.Value
        If TypeOf pData Is Date Then Return pData
        Dim dData As Date
        If Date.TryParseExact(Trim(CStr(pData)), "dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, dData) Then Return dData
        Return DBNull.Value
    End Function

    ''' <summary>A number typed with a decimal comma (1.234,5) or point (1234.5); not a number: 0.</summary>
    Public Function fNumero(ByVal pTexto As String) As Double
        pTexto = Trim(pTexto)
        If InStr(pTexto, ",") > 0 Then pTexto = Replace(Replace(pTexto, ".", ""), ",", ".")
        Return Val(pTexto)
    End Function

    ''' <summary>A field's value as the grid shows it: dates dd/mm/yyyy, NULL blank.</summary>
    Public Function fTextoCampo(ByVal pValor As Object) As String
        If pValor Is Nothing OrElse IsDBNull(pValor) Then Return ""
        If TypeOf pValor Is Date Then Return CDate(pValor).ToString("dd/MM/yyyy")
        Return Trim(CStr(pValor))
    End Function

    ''' <summary>Sets a grid's column titles and widths (twips); the rows are cleared.</summary>
    Public Sub sPreparaGrid(ByVal pGrid As VBLibrary.VB6MSFlexGrid, ByVal pTitulos() As String, ByVal pLarguras() As Integer)
        Dim i As Integer
        pGrid.Rows = 1
        pGrid.Cols = pTitulos.Length
        pGrid.FixedCols = 0
        For i = 0 To pTitulos.Length - 1
            pGrid.TextMatrix(0, i) = pTitulos(i)
            pGrid.ColWidth(i) = pLarguras(i)
        Next
        pGrid.Rows = 2
    End Sub

    ''' <summary>
    ''' Fills a grid prepared by sPreparaGrid with the rows of pRs, field i in column i, and closes
    ''' pRs; a blank row stays after the data, for the screens that read a blank row as "none".
    ''' Returns the number of rows.
    ''' </summary>
    Public Function fMostraRegistros(ByVal pGrid As VBLibrary.VB6MSFlexGrid, ByVal pRs As ADODB.Recordset) As Integer
        Dim iLin, i As Integer
        pGrid.Rows = 1
        pGrid.Rows = 2
        iLin = 1
        Do While Not pRs.EOF
            pGrid.Rows = iLin + 2
            For i = 0 To pGrid.Cols - 1
                pGrid.TextMatrix(iLin, i) = fTextoCampo(pRs.Fields(i).Value)
            Next
            iLin = iLin + 1
            pRs.MoveNext()
        Loop
        pRs.Close()
        Return iLin - 1
    End Function

End Module
