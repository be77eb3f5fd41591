' Loads, saves and deletes rows of HIST_MOVIMENTACAO for one person. Callers set BD, TipoBanco and
' CodPessoa, then call MontaSet to load the most recent row, and call LeProximo to walk the rest;
' each load copies the current row into the private fields through sMoveDados. Salva and Exclui
' build SQL from those same fields and match rows on the key of person, movement date and movement
' type. Outcomes are reported through Retorno, not exceptions: 0 success, 1 no (more) rows, 2
' error, and Salva adds 15 and 45. Optional columns are read and written only when the login's
' CustomID matches the fixed code or idESMatrESocial4 is set, so set these the same way before
' loading and before saving.
Option Strict Off
Option Explicit On

Friend Class oHistMovim
    Implements IDisposable

    ''' <summary>
    ''' Connection supplied through BD and used by every query; Class_Terminate_VB6 closes only the
    ''' recordset, never this connection.
    ''' </summary>
    Private mvarCn As ADODB.Connection
    ''' <summary>
    ''' Open result of the last MontaSet, kept so LeProximo can advance it; it is closed on reload
    ''' and on Dispose.
    ''' </summary>
    Private mvarDset As ADODB.Recordset
    ''' <summary>
    ''' Outcome of the last operation: 0 success, 1 no row or end of rows, 2 error, 15 insert
    ''' refused because the key exists, 45 update refused because the key is missing.
    ''' </summary>
    Private mvarRetorno As Short
    Private mvarTotalSet As Boolean
    ''' <summary>
    ''' Passed to CR_FormatData and CR_FormatDataEdit to build date literals, so set it before Salva
    ''' or Exclui.
    ''' </summary>
    Private mvarTipoBanco As Short

    Private mhmvCodPessoa As Integer
    ''' <summary>
    ''' Declared as Object because it holds whatever the recordset returns for the date, or "" when
    ''' the column is null; it is part of the row key with CodPessoa and TipoMovimentacao.
    ''' </summary>
    Private mhmvDataMovimentacao As Object
    Private mhmvTipoMovimentacao As String = ""
    Private mhmvCodMovimCAGED As String = ""
    Private mhmvCodMovimRAIS As String = ""
    Private mhmvCodMovimREMAG As String = ""
    Private mhmvReserva As String = ""
    Private mhmvCodEmpresa As String = ""
    Private mhmvNroFilial As Short
    Private mhmvNroMatrExterno As Integer
    Private mhmvNroRegistro As Integer
    Private mhmvCodMovimEsocial As String = ""

    ''' <summary>
    ''' This field and the three document fields below are loaded and saved only when CustomID
    ''' equals the code tested in Salva and sMoveDados.
    ''' </summary>
    Private mhmvNroDocumento As String = ""
    Private mhmvTipoDocumento As String = ""
    Private mhmvDataDocumento As String = ""
    Private mhmvObservacaoDocumento As String = ""

    Private mhmvESMatrESocial As Integer
    Public Property ESMatrESocial() As Integer
        Get
            ESMatrESocial = mhmvESMatrESocial
        End Get
        Set(ByVal vNewValue As Integer)
            mhmvESMatrESocial = vNewValue
        End Set
    End Property
    ''' <summary>
    ''' Gates the hmvESMatrESocial and hmvESMatrESocialTx columns in the load, insert and update
    ''' paths alike.
    ''' </summary>
    Private mvarIdESMatrESocial4 As Boolean
    Private mhmvESMatrESocialTx As String = ""
    Public Property ESMatrESocialTx() As String
        Get
            ESMatrESocialTx = mhmvESMatrESocialTx
        End Get
        Set(ByVal vNewValue As String)
            mhmvESMatrESocialTx = vNewValue
        End Set
    End Property

    ''' <summary>
    ''' Set this before MontaSet as well as before Salva; when it is False, loads leave the two
    ''' ESMatrESocial fields at their previous values.
    ''' </summary>
    Public WriteOnly Property idESMatrESocial4() As Boolean
        Set(ByVal vNewValue As Boolean)
            mvarIdESMatrESocial4 = vNewValue
        End Set
    End Property

    Public Property CodPessoa() As Integer
        Get
            CodPessoa = mhmvCodPessoa
        End Get
        Set(ByVal vNewValue As Integer)
            mhmvCodPessoa = vNewValue
        End Set
    End Property

    Public Property DataMovimentacao() As Object
        Get
            DataMovimentacao = mhmvDataMovimentacao
        End Get
        Set(ByVal vNewValue As Object)
            mhmvDataMovimentacao = vNewValue
        End Set
    End Property

    Public Property TipoMovimentacao() As String
        Get
            TipoMovimentacao = mhmvTipoMovimentacao
        End Get
        Set(ByVal vNewValue As String)
            mhmvTipoMovimentacao = vNewValue
        End Set
    End Property

    Public Property CodMovimCAGED() As String
        Get
            CodMovimCAGED = mhmvCodMovimCAGED
        End Get
        Set(ByVal vNewValue As String)
            mhmvCodMovimCAGED = vNewValue
        End Set
    End Property

    Public Property CodMovimRAIS() As String
        Get
            CodMovimRAIS = mhmvCodMovimRAIS
        End Get
        Set(ByVal vNewValue As String)
            mhmvCodMovimRAIS = vNewValue
        End Set
    End Property

    Public Property CodMovimREMAG() As String
        Get
            CodMovimREMAG = mhmvCodMovimREMAG
        End Get
        Set(ByVal vNewValue As String)
            mhmvCodMovimREMAG = vNewValue
        End Set
    End Property

    Public Property CodMovimESocial() As String
        Get
            CodMovimESocial = mhmvCodMovimEsocial
        End Get
        Set(ByVal vNewValue As String)
            mhmvCodMovimEsocial = vNewValue
        End Set
    End Property

    Public Property Reserva() As String
        Get
            Reserva = mhmvReserva
        End Get
        Set(ByVal vNewValue As String)
            mhmvReserva = vNewValue
        End Set
    End Property

    Public Property CodEmpresa() As String
        Get
            CodEmpresa = mhmvCodEmpresa
        End Get
        Set(ByVal vNewValue As String)
            mhmvCodEmpresa = vNewValue
        End Set
    End Property

    Public Property NroFilial() As Short
        Get
            NroFilial = mhmvNroFilial
        End Get
        Set(ByVal vNewValue As Short)
            mhmvNroFilial = vNewValue
        End Set
    End Property

    Public Property NroMatrExterno() As Integer
        Get
            NroMatrExterno = mhmvNroMatrExterno
        End Get
        Set(ByVal vNewValue As Integer)
            mhmvNroMatrExterno = vNewValue
        End Set
    End Property

    Public Property NroRegistro() As Integer
        Get
            NroRegistro = mhmvNroRegistro
        End Get
        Set(ByVal vNewValue As Integer)
            mhmvNroRegistro = vNewValue
        End Set
    End Property


    Public Property NroDocumento() As String
        Get
            NroDocumento = mhmvNroDocumento
        End Get
        Set(ByVal vNewValue As String)
            mhmvNroDocumento = vNewValue
        End Set
    End Property

    Public Property TipoDocumento() As String
        Get
            TipoDocumento = mhmvTipoDocumento
        End Get
        Set(ByVal vNewValue As String)
            mhmvTipoDocumento = vNewValue
        End Set
    End Property

    Public Property DataDocumento() As String
        Get
            DataDocumento = mhmvDataDocumento
        End Get
        Set(ByVal vNewValue As String)
            mhmvDataDocumento = vNewValue
        End Set
    End Property

    Public Property ObservacaoDocumento() As String
        Get
            ObservacaoDocumento = mhmvObservacaoDocumento
        End Get
        Set(ByVal vNewValue As String)
            mhmvObservacaoDocumento = vNewValue
        End Set
    End Property

    ''' <summary>
    ''' Besides storing the connection, the setter raises mvarTotalSet.
    ''' </summary>
    Public Property BD() As ADODB.Connection
        Get
            BD = mvarCn

        End Get
        Set(ByVal vNewValue As ADODB.Connection)
            mvarCn = vNewValue
            mvarTotalSet = True

        End Set
    End Property

    Public ReadOnly Property Retorno() As Short
        Get
            Retorno = mvarRetorno

        End Get
    End Property
    Public WriteOnly Property TotalSet() As Boolean
        Set(ByVal vNewValue As Boolean)
            mvarTotalSet = vNewValue
        End Set
    End Property
    Public WriteOnly Property TipoBanco() As Short
        Set(ByVal vNewValue As Short)
            mvarTipoBanco = vNewValue
        End Set
    End Property

    ''' <summary>
    ''' Replaces any earlier result with all movements of CodPessoa, newest date first and then by
    ''' type ascending, and copies the first row into the fields.
    ''' </summary>
    Public Sub MontaSet()
        Dim sSQL As String = ""

        ' This check runs before On Error is active, so a missing connection shows a message box
        ' and sets 2 without going through CR_TrataErros.
        If mvarCn Is Nothing Then
            Call VBLibrary.VB6Methods.MsgBox6("oHistMovim:Banco de Dados não informado!", MsgBoxStyle.Critical, "Método: MontaSet")
            mvarRetorno = 2
            Exit Sub
        End If

        On Error GoTo TrataErro

        ' Closes the previous cursor so that calling MontaSet again does not leave the old one
        ' open.
        If Not mvarDset Is Nothing Then Call mvarDset.Close()
        mvarDset = Nothing

        sSQL = "SELECT * FROM HIST_MOVIMENTACAO WHERE"
        ' CodPessoa is an Integer and is concatenated unquoted.
        sSQL = sSQL & " hmvCodPessoa = " & mhmvCodPessoa

        '- Dando prioridade as movimentações mais recentes
        sSQL = sSQL & " ORDER BY hmvDataMovimentacao DESC, hmvTipoMovimentacao  ASC"

        ' The recordset stays in mvarDset so LeProximo can continue from this row.
        mvarDset = mvarCn.Execute(sSQL, Options:=0)
        ' With no rows, Retorno becomes 1 and the property fields keep whatever an earlier load or
        ' caller put in them.
        If mvarDset.EOF = True Then
            mvarRetorno = 1
            Exit Sub
        End If

        Call sMoveDados()
        Exit Sub

TrataErro:
        Call CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: MontaSet")
        mvarRetorno = 2
        Exit Sub

    End Sub

    ''' <summary>
    ''' pModo 1 means insert; any other value means update. A lookup on the key decides: for
    ''' example, pModo 1 with an existing row gives 15 and pModo 2 with no row gives 45, and in both
    ''' cases nothing is written.
    ''' </summary>
    Public Sub Salva(ByVal pModo As Short)
        Dim sSQL As String = ""
        Dim RSaux As ADODB.Recordset

        On Error GoTo TrataErro

        Dim Incl As Short

        '--verifica se ja existe este registro
        '  se existir Incl = 0 -> atualização
        '  se nao existir Incl = 1 -> inclusao

        sSQL = "SELECT * FROM HIST_MOVIMENTACAO "
        sSQL = sSQL & " WHERE hmvCodPessoa = " & mhmvCodPessoa
        ' The lookup and the update's WHERE format the key date with CR_FormatData, while the
        ' insert uses CR_FormatDataEdit.
        sSQL = sSQL & " AND hmvDataMovimentacao = " & CR77Lib.oLib.CR_FormatData(mhmvDataMovimentacao, mvarTipoBanco)
        ' Single quotes are doubled so text such as d'agua becomes the literal 'd''agua'; the
        ' other text values use the same escaping.
        sSQL = sSQL & " AND hmvTipoMovimentacao = '" & Replace(mhmvTipoMovimentacao, "'", "''") & "'"

        RSaux = mvarCn.Execute(sSQL, Options:=0)
        ' Only two of the four combinations reach the write: a missing row with pModo 1 leads to
        ' insert, and an existing row with any other pModo leads to update.
        If RSaux.EOF Then
            If pModo = 1 Then
                Incl = 1
            Else
                mvarRetorno = 45
                ' Jumps to the shared exit so RSaux is closed even when nothing is written.
                GoTo Retorno
            End If
        Else
            If pModo = 1 Then
                mvarRetorno = 15
                GoTo Retorno
            Else
                Incl = 0
            End If
        End If

        If Incl = 1 Then

            sSQL = "INSERT INTO HIST_MOVIMENTACAO "
            sSQL = sSQL & "(hmvCodPessoa,hmvDataMovimentacao,hmvTipoMovimentacao,"
            sSQL = sSQL & "hmvCodMovimCAGED,hmvCodMovimRAIS,hmvCodMovimREMAG,hmvReserva,"
            sSQL = sSQL & "hmvCodEmpresa,hmvNroFilial,hmvNroMatrExterno,hmvNroRegistro, hmvCodMovimESocial"

            ' The column list here and the value list below must grow under identical conditions
            ' and in the same order, or values land in the wrong columns.
            If CR77LibLogin.HSIS.CustomID = "CST0139" Then
                sSQL = sSQL & ", hmvNroDocumento"
                sSQL = sSQL & ", hmvTipoDocumento"
                sSQL = sSQL & ", hmvDataDocumento"
                sSQL = sSQL & ", hmvObservacaoDocumento"
            End If

            If mvarIdESMatrESocial4 Then
                sSQL = sSQL & ", hmvESMatrESocial, hmvESMatrESocialTx"
            End If

            sSQL = sSQL & ") VALUES ("
            ' The numeric fields CodPessoa, NroFilial, NroMatrExterno and NroRegistro are written
            ' unquoted.
            sSQL = sSQL & mhmvCodPessoa & ","
            sSQL = sSQL & CR77Lib.oLib.CR_FormatDataEdit(mhmvDataMovimentacao, mvarTipoBanco, "") & ","
            sSQL = sSQL & "'" & Replace(mhmvTipoMovimentacao, "'", "''") & "',"
            sSQL = sSQL & "'" & Replace(mhmvCodMovimCAGED, "'", "''") & "',"
            sSQL = sSQL & "'" & Replace(mhmvCodMovimRAIS, "'", "''") & "',"
            sSQL = sSQL & "'" & Replace(mhmvCodMovimREMAG, "'", "''") & "',"
            sSQL = sSQL & "'" & Replace(mhmvReserva, "'", "''") & "',"
            sSQL = sSQL & "'" & Replace(mhmvCodEmpresa, "'", "''") & "',"
            sSQL = sSQL & mhmvNroFilial & ","
            sSQL = sSQL & mhmvNroMatrExterno & ","
            sSQL = sSQL & mhmvNroRegistro & ","
            sSQL = sSQL & "'" & Replace(mhmvCodMovimEsocial, "'", "''") & "'"

            If CR77LibLogin.HSIS.CustomID = "CST0139" Then
                sSQL = sSQL & ",'" & Replace(mhmvNroDocumento, "'", "''") & "'"
                sSQL = sSQL & ",'" & Replace(mhmvTipoDocumento, "'", "''") & "'"
                ' DataDocumento is text; it becomes a date literal only if IsDate6 accepts it,
                ' otherwise the column is set to null.
                If VBLibrary.VB6Methods.IsDate6(mhmvDataDocumento) Then
                    sSQL = sSQL & "," & CR77Lib.oLib.CR_FormatData(mhmvDataDocumento, mvarTipoBanco)
                Else
                    sSQL = sSQL & ", null"
                End If
                ' The observation is passed through CR_fCheckTexto instead of the quote doubling
                ' used for the other text columns.
                sSQL = sSQL & ",'" & CR77Lib.oLib.CR_fCheckTexto(mhmvObservacaoDocumento) & "'"
            End If

            If mvarIdESMatrESocial4 Then
                sSQL = sSQL & "," & mhmvESMatrESocial
                sSQL = sSQL & ",'" & Replace(mhmvESMatrESocialTx, "'", "''") & "'"
            End If

            sSQL = sSQL & ")"
        Else

            ' The key columns are not in the SET list, so Salva cannot change them; for example,
            ' changing TipoMovimentacao and calling Salva(2) looks for a different row and returns
            ' 45 if none exists.
            sSQL = "UPDATE HIST_MOVIMENTACAO"
            sSQL = sSQL & " SET hmvCodMovimCAGED='" & Replace(mhmvCodMovimCAGED, "'", "''") & "',"
            sSQL = sSQL & " hmvCodMovimRAIS ='" & Replace(mhmvCodMovimRAIS, "'", "''") & "',"
            sSQL = sSQL & " hmvCodMovimREMAG ='" & Replace(mhmvCodMovimREMAG, "'", "''") & "',"
            sSQL = sSQL & " hmvCodEmpresa ='" & Replace(mhmvCodEmpresa, "'", "''") & "',"
            sSQL = sSQL & " hmvNroFilial =" & mhmvNroFilial & ","
            sSQL = sSQL & " hmvNroMatrExterno =" & mhmvNroMatrExterno & ","
            sSQL = sSQL & " hmvNroRegistro =" & mhmvNroRegistro & ","
            sSQL = sSQL & " hmvCodMovimESocial ='" & Replace(mhmvCodMovimEsocial, "'", "''") & "'"

            If CR77LibLogin.HSIS.CustomID = "CST0139" Then
                sSQL = sSQL & ", hmvNroDocumento ='" & Replace(mhmvNroDocumento, "'", "''") & "'"
                sSQL = sSQL & ", hmvTipoDocumento ='" & Replace(mhmvTipoDocumento, "'", "''") & "'"
                If VBLibrary.VB6Methods.IsDate6(mhmvDataDocumento) Then
                    sSQL = sSQL & ", hmvDataDocumento = " & CR77Lib.oLib.CR_FormatData(mhmvDataDocumento, mvarTipoBanco)
                Else
                    sSQL = sSQL & ", hmvDataDocumento = null"
                End If
                sSQL = sSQL & ", hmvObservacaoDocumento ='" & CR77Lib.oLib.CR_fCheckTexto(mhmvObservacaoDocumento) & "'"
            End If

            If mvarIdESMatrESocial4 Then
                sSQL = sSQL & " ,hmvESMatrESocial =" & mhmvESMatrESocial
                sSQL = sSQL & " ,hmvESMatrESocialTx ='" & Replace(mhmvESMatrESocialTx, "'", "''") & "'"
            End If

            ' Reserva is written after the optional columns, which is why each optional column
            ' starts with its own comma.
            sSQL = sSQL & " ,hmvReserva ='" & Replace(mhmvReserva, "'", "''") & "'"

            sSQL = sSQL & " WHERE hmvCodPessoa = " & mhmvCodPessoa
            sSQL = sSQL & " AND hmvDataMovimentacao = " & CR77Lib.oLib.CR_FormatData(mhmvDataMovimentacao, mvarTipoBanco)
            sSQL = sSQL & " AND hmvTipoMovimentacao = '" & Replace(mhmvTipoMovimentacao, "'", "''") & "'"
        End If

        ' Rows affected are not checked; reaching this line sets Retorno to 0.
        mvarCn.Execute(sSQL)
        mvarRetorno = 0

' Shared exit for success, refusal and error (through Resume Retorno, which also clears the error
' state); it closes the lookup recordset.
Retorno:
        If Not RSaux Is Nothing Then Call RSaux.Close()
        RSaux = Nothing

        Exit Sub

TrataErro:
        Call CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: Salva")
        mvarRetorno = 2
        Resume Retorno

    End Sub

    ''' <summary>
    ''' Copies the current row of mvarDset into the fields. Null numeric columns become 0 and null
    ''' text or date columns become "", so callers never receive DBNull.
    ''' </summary>
    Private Sub sMoveDados()
        On Error GoTo TrataErro

        If mvarDset Is Nothing Then
            mvarRetorno = 1
            Exit Sub
        End If
        If mvarDset.EOF Then
            mvarRetorno = 1
            Exit Sub
        End If

        If IsDBNull(mvarDset.Fields("hmvCodPessoa").Value) Then
            mhmvCodPessoa = 0
        Else
            mhmvCodPessoa = mvarDset.Fields("hmvCodPessoa").Value
        End If

        If IsDBNull(mvarDset.Fields("hmvDataMovimentacao").Value) Then
            ' A null movement date is stored as an empty String inside the Object field, not as
            ' Nothing.
            mhmvDataMovimentacao = ""
        Else
            mhmvDataMovimentacao = mvarDset.Fields("hmvDataMovimentacao").Value
        End If

        If IsDBNull(mvarDset.Fields("hmvTipoMovimentacao").Value) Then
            mhmvTipoMovimentacao = ""
        Else
            mhmvTipoMovimentacao = mvarDset.Fields("hmvTipoMovimentacao").Value
        End If

        If IsDBNull(mvarDset.Fields("hmvCodMovimCAGED").Value) Then
            mhmvCodMovimCAGED = ""
        Else
            mhmvCodMovimCAGED = mvarDset.Fields("hmvCodMovimCAGED").Value
        End If

        If IsDBNull(mvarDset.Fields("hmvCodMovimRAIS").Value) Then
            mhmvCodMovimRAIS = ""
        Else
            mhmvCodMovimRAIS = mvarDset.Fields("hmvCodMovimRAIS").Value
        End If

        If IsDBNull(mvarDset.Fields("hmvCodMovimREMAG").Value) Then
            mhmvCodMovimREMAG = ""
        Else
            mhmvCodMovimREMAG = mvarDset.Fields("hmvCodMovimREMAG").Value
        End If

        If IsDBNull(mvarDset.Fields("hmvReserva").Value) Then
            mhmvReserva = ""
        Else
            mhmvReserva = mvarDset.Fields("hmvReserva").Value
        End If

        If IsDBNull(mvarDset.Fields("hmvCodEmpresa").Value) Then
            mhmvCodEmpresa = ""
        Else
            mhmvCodEmpresa = mvarDset.Fields("hmvCodEmpresa").Value
        End If

        If IsDBNull(mvarDset.Fields("hmvNroFilial").Value) Then
            mhmvNroFilial = 0
        Else
            mhmvNroFilial = mvarDset.Fields("hmvNroFilial").Value
        End If

        If IsDBNull(mvarDset.Fields("hmvNroMatrExterno").Value) Then
            mhmvNroMatrExterno = 0
        Else
            mhmvNroMatrExterno = mvarDset.Fields("hmvNroMatrExterno").Value
        End If

        If IsDBNull(mvarDset.Fields("hmvNroRegistro").Value) Then
            mhmvNroRegistro = 0
        Else
            mhmvNroRegistro = mvarDset.Fields("hmvNroRegistro").Value
        End If

        If IsDBNull(mvarDset.Fields("hmvCodMovimESocial").Value) Then
            mhmvCodMovimEsocial = ""
        Else
            mhmvCodMovimEsocial = mvarDset.Fields("hmvCodMovimESocial").Value
        End If

        ' When this condition is false, the four document fields are not cleared and keep their
        ' previous values.
        If CR77LibLogin.HSIS.CustomID = "CST0139" Then

            If IsDBNull(mvarDset.Fields("hmvNroDocumento").Value) Then
                mhmvNroDocumento = ""
            Else
                ' Concatenating with "" turns the column value into its string form.
                mhmvNroDocumento = "" & mvarDset.Fields("hmvNroDocumento").Value
            End If

            If IsDBNull(mvarDset.Fields("hmvTipoDocumento").Value) Then
                mhmvTipoDocumento = ""
            Else
                mhmvTipoDocumento = "" & mvarDset.Fields("hmvTipoDocumento").Value
            End If

            If IsDBNull(mvarDset.Fields("hmvDataDocumento").Value) Then
                mhmvDataDocumento = ""
            Else
                ' The date is kept as its string form, which Salva later checks with IsDate6
                ' before writing it back.
                mhmvDataDocumento = "" & mvarDset.Fields("hmvDataDocumento").Value
            End If

            If IsDBNull(mvarDset.Fields("hmvObservacaoDocumento").Value) Then
                mhmvObservacaoDocumento = ""
            Else
                mhmvObservacaoDocumento = "" & mvarDset.Fields("hmvObservacaoDocumento").Value
            End If
        End If

        ' This must match the flag used in Salva, or the ESMatrESocial columns are neither read
        ' nor written.
        If mvarIdESMatrESocial4 Then

            If IsDBNull(mvarDset.Fields("hmvESMatrESocial").Value) Then
                mhmvESMatrESocial = 0
            Else
                mhmvESMatrESocial = mvarDset.Fields("hmvESMatrESocial").Value
            End If

            If IsDBNull(mvarDset.Fields("hmvESMatrESocialTx").Value) Then
                mhmvESMatrESocialTx = ""
            Else
                mhmvESMatrESocialTx = mvarDset.Fields("hmvESMatrESocialTx").Value
            End If

        End If

        ' Set only after every field has been copied; an error midway leaves the fields partly
        ' updated and Retorno at 2.
        mvarRetorno = 0
        Exit Sub

TrataErro:
        Call CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: MoveDados")
        mvarRetorno = 2
        Exit Sub
        Resume

    End Sub


    ''' <summary>
    ''' Deletes the row matching the current key fields, built the same way as the update's WHERE. A
    ''' key with no matching row still ends with Retorno 0, and a missing connection ends in the
    ''' handler with 2.
    ''' </summary>
    Public Sub Exclui()
        Dim sSQL As String = ""
        On Error GoTo TrataErro

        sSQL = "DELETE FROM HIST_MOVIMENTACAO WHERE"
        sSQL = sSQL & " hmvCodPessoa = " & mhmvCodPessoa
        sSQL = sSQL & " AND hmvDataMovimentacao = " & CR77Lib.oLib.CR_FormatData(mhmvDataMovimentacao, mvarTipoBanco)
        sSQL = sSQL & " AND hmvTipoMovimentacao = '" & Replace(mhmvTipoMovimentacao, "'", "''") & "'"

        mvarCn.Execute(sSQL)
        mvarRetorno = 0
        Exit Sub

TrataErro:
        Call CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: Exclui")
        mvarRetorno = 2
    End Sub


    ''' <summary>
    ''' Advances the cursor opened by MontaSet and loads the next row. The usual loop is MontaSet,
    ''' then read the properties and call LeProximo while Retorno is 0.
    ''' </summary>
    Public Sub LeProximo()
        ' Errors are ignored here, so a failing MoveNext does not reach CR_TrataErros and does not
        ' set Retorno to 2.
        On Error Resume Next
        If mvarDset Is Nothing Then
            mvarRetorno = 1
        Else

            mvarDset.MoveNext()
            ' Past the last row, Retorno becomes 1 and the fields keep the last row's values.
            If mvarDset.EOF Then
                mvarRetorno = 1
            Else
                sMoveDados()
            End If
        End If
    End Sub

    Private Sub Class_Initialize_VB6()
    End Sub
    ''' <summary>
    ''' Closes only the recordset; errors are ignored so disposal does not throw.
    ''' </summary>
    Private Sub Class_Terminate_VB6()
        On Error Resume Next
        If Not mvarDset Is Nothing Then Call mvarDset.Close()
        mvarDset = Nothing
    End Sub

    ''' <summary>
    ''' Runs Class_Initialize_VB6, which has an empty body, so a new instance starts with only the
    ''' field initializers.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Class_Initialize_VB6()
    End Sub

    ''' <summary>
    ''' Dispose releases the recordset and suppresses finalization, since this class declares no
    ''' finalizer work of its own.
    ''' </summary>
    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    ''' <summary>
    ''' The disposing flag is not examined; both paths run the same recordset cleanup.
    ''' </summary>
    Protected Overridable Overloads Sub Dispose(disposing As Boolean)
        Class_Terminate_VB6()
    End Sub
End Class
