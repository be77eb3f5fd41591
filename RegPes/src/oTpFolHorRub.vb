' Reads, inserts, updates and deletes rows of TIPOFOLHA_HORARIO_RUBRICA, each keyed by company,
' horario, folha and rubrica codes, over an ADO connection the caller supplies through BD. The
' caller sets CodEmpresa, CodHorario and CodFolha and calls MontaSet, which opens every rubrica of
' that combination in rubrica order and copies the first row into the properties; LeProximo then
' advances the same recordset and copies the next row. Salva and Exclui build single-row SQL from
' the current property values, so a row loaded this way can be edited and written back. Outcomes
' are reported through Retorno rather than raised, with trapped errors handed to
' oErr.CR_TrataErros.
Option Strict Off
Option Explicit On

Friend Class oTpFolHorRub
    Implements System.IDisposable

    ''' <summary>
    ''' Assigned by the caller through BD; this class never closes it, even on Dispose.
    ''' </summary>
    Private mvarCn As ADODB.Connection = Nothing
    ''' <summary>
    ''' Opened by MontaSet and walked by LeProximo, so both share one cursor position; closed on a
    ''' new MontaSet or on Dispose.
    ''' </summary>
    Private mvarDset As ADODB.Recordset = Nothing
    ''' <summary>
    ''' Outcome codes as set here: 0 success, 1 no row or end of rows, 2 error or missing
    ''' connection, 15 and 45 the Salva mode conflicts.
    ''' </summary>
    Private mvarRetorno As Short
    Private mvarTipoBanco As Short

    Private mhrfCodEmpresa As String = ""
    Private mhrfCodHorario As Short
    Private mhrfCodFolha As String = ""
    Private mhrfCodRubrica As Short
    Private mhrfReferencia As Double
    Private mhrfValor As Double
    Private mhrfReserva As String = ""

    Public Property CodEmpresa() As String
        Get
            CodEmpresa = mhrfCodEmpresa
        End Get
        Set(ByVal Value As String)
            mhrfCodEmpresa = Value
        End Set
    End Property

    Public Property CodHorario() As Short
        Get
            CodHorario = mhrfCodHorario
        End Get
        Set(ByVal Value As Short)
            mhrfCodHorario = Value
        End Set
    End Property

    Public Property CodFolha() As String
        Get
            CodFolha = mhrfCodFolha
        End Get
        Set(ByVal Value As String)
            mhrfCodFolha = Value
        End Set
    End Property

    Public Property CodRubrica() As Short
        Get
            CodRubrica = mhrfCodRubrica
        End Get
        Set(ByVal Value As Short)
            mhrfCodRubrica = Value
        End Set
    End Property

    Public Property Referencia() As Double
        Get
            Referencia = mhrfReferencia
        End Get
        Set(ByVal Value As Double)
            mhrfReferencia = Value
        End Set
    End Property

    Public Property Valor() As Double
        Get
            Valor = mhrfValor
        End Get
        Set(ByVal Value As Double)
            mhrfValor = Value
        End Set
    End Property

    Public Property Reserva() As String
        Get
            Reserva = mhrfReserva
        End Get
        Set(ByVal Value As String)
            mhrfReserva = Value
        End Set
    End Property

    '====================================================================================================================

    Public Property BD() As ADODB.Connection
        Get
            BD = mvarCn
        End Get
        Set(ByVal Value As ADODB.Connection)
            mvarCn = Value
        End Set
    End Property

    Public ReadOnly Property Retorno() As Short
        Get
            Retorno = mvarRetorno
        End Get
    End Property

    Public WriteOnly Property TipoBanco() As Short
        Set(ByVal Value As Short)
            mvarTipoBanco = Value
        End Set
    End Property

    '====================================================================================================================

    Public Sub MontaSet()
        Dim a_SQL As String

        a_SQL = vbNullString

        ' Checked before On Error is armed, so a missing connection shows a message box instead of
        ' going through CR_TrataErros.
        If mvarCn Is Nothing Then
            MsgBox("oTpFolHorRub:Banco de Dados não informado!", vbCritical, "Método: MontaSet")
            mvarRetorno = 2
            Exit Sub
        End If

        On Error GoTo lMontaSet_Error

        ' Closes the recordset from an earlier call so repeated MontaSet calls reuse the field.
        If Not mvarDset Is Nothing Then mvarDset.Close()

        a_SQL = "SELECT * FROM TIPOFOLHA_HORARIO_RUBRICA WHERE "
        ' Single quotes are doubled so the value stays one SQL string literal; for example A'B is
        ' sent as 'A''B'.
        a_SQL = a_SQL & " hrfCodEmpresa='" & Replace(mhrfCodEmpresa, "'", "''") & "'"
        a_SQL = a_SQL & " AND hrfCodHorario=" & mhrfCodHorario
        a_SQL = a_SQL & " AND hrfCodFolha='" & Replace(mhrfCodFolha, "'", "''") & "'"
        a_SQL = a_SQL & " ORDER BY hrfCodRubrica ASC"

        mvarDset = mvarCn.Execute(a_SQL)

        ' No rows leaves Retorno at 1 and the properties holding whatever the caller set.
        If mvarDset.EOF Then
            mvarRetorno = 1
            Exit Sub
        End If

        ' Copies the first row into all seven properties, key properties included, and sets
        ' Retorno to 0 on success.
        sMoveDados()

        Exit Sub

lMontaSet_Error:

        oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: MontaSet")
        mvarRetorno = 2

    End Sub

    ''' <summary>
    ''' pModo 1 means insert only when no row has the full key; any other value means update only
    ''' when it does.
    ''' </summary>
    Public Sub Salva(ByVal pModo As Short)
        Dim a_SQL As String
        Dim lSet As ADODB.Recordset
        Dim lAction As Short

        a_SQL = vbNullString

        On Error GoTo lSalva_Error

        a_SQL = "SELECT * FROM TIPOFOLHA_HORARIO_RUBRICA"
        a_SQL = a_SQL & " WHERE "
        a_SQL = a_SQL & " hrfCodEmpresa ='" & Replace(mhrfCodEmpresa, "'", "''") & "'"
        a_SQL = a_SQL & " AND hrfCodHorario = " & mhrfCodHorario
        a_SQL = a_SQL & " AND hrfCodFolha ='" & Replace(mhrfCodFolha, "'", "''") & "'"
        a_SQL = a_SQL & " AND hrfCodRubrica = " & mhrfCodRubrica

        ' Existence check on the full four-part key decides between INSERT and UPDATE.
        lSet = mvarCn.Execute(a_SQL)

        ' Example: pModo 1 with an existing row gives Retorno 15 and writes nothing; pModo 2 with
        ' no row gives 45.
        If lSet.EOF Then
            If pModo = 1 Then
                lAction = 1
            Else
                mvarRetorno = 45
                GoTo lSaiDaFuncao
            End If
        Else
            If pModo = 1 Then
                mvarRetorno = 15
                GoTo lSaiDaFuncao
            Else
                lAction = 0
            End If
        End If

        If lAction = 1 Then
            a_SQL = "INSERT INTO TIPOFOLHA_HORARIO_RUBRICA("
            a_SQL = a_SQL & " hrfCodEmpresa,"
            a_SQL = a_SQL & " hrfCodHorario,"
            a_SQL = a_SQL & " hrfCodFolha,"
            a_SQL = a_SQL & " hrfCodRubrica,"
            a_SQL = a_SQL & " hrfReferencia,"
            a_SQL = a_SQL & " hrfValor,"
            a_SQL = a_SQL & "hrfReserva)"
            a_SQL = a_SQL & " VALUES ("
            a_SQL = a_SQL & "'" & Replace(mhrfCodEmpresa, "'", "''") & "',"
            a_SQL = a_SQL & mhrfCodHorario & ","
            a_SQL = a_SQL & "'" & Replace(mhrfCodFolha, "'", "''") & "',"
            a_SQL = a_SQL & mhrfCodRubrica & ","
            ' Numbers pass through oLib.CR_DesformatVlr before being placed in the SQL, and
            ' Reserva through oLib.CR_fCheckTexto instead of the Replace used for the key texts.
            a_SQL = a_SQL & oLib.CR_DesformatVlr(mhrfReferencia) & ","
            a_SQL = a_SQL & oLib.CR_DesformatVlr(mhrfValor) & ","
            a_SQL = a_SQL & "'" & oLib.CR_fCheckTexto(mhrfReserva) & "')"
        Else
            ' Only the three non-key columns change; the key columns just locate the row.
            a_SQL = "UPDATE TIPOFOLHA_HORARIO_RUBRICA SET "
            a_SQL = a_SQL & "hrfReferencia = " & oLib.CR_DesformatVlr(mhrfReferencia) & ","
            a_SQL = a_SQL & "hrfValor = " & oLib.CR_DesformatVlr(mhrfValor) & ","
            a_SQL = a_SQL & "hrfReserva ='" & oLib.CR_fCheckTexto(mhrfReserva) & "'"
            a_SQL = a_SQL & " WHERE "
            a_SQL = a_SQL & " hrfCodEmpresa ='" & Replace(mhrfCodEmpresa, "'", "''") & "'"
            a_SQL = a_SQL & " AND hrfCodHorario = " & mhrfCodHorario
            a_SQL = a_SQL & " AND hrfCodFolha ='" & Replace(mhrfCodFolha, "'", "''") & "'"
            a_SQL = a_SQL & " AND hrfCodRubrica = " & mhrfCodRubrica
        End If
        mvarCn.Execute(a_SQL)

        mvarRetorno = 0

' Reached after success, after the 15 and 45 exits and, through Resume, after an error, so lSet is
' closed on each path.
lSaiDaFuncao:
        If Not lSet Is Nothing Then lSet.Close()
        lSet = Nothing

        Exit Sub

lSalva_Error:

        oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: Salva")
        mvarRetorno = 2

        ' Resume clears the error state before the cleanup runs.
        Resume lSaiDaFuncao

    End Sub

    ''' <summary>
    ''' Copies the recordset's current row into the properties; used by MontaSet for the first row
    ''' and LeProximo for the rest.
    ''' </summary>
    Private Sub sMoveDados()

        On Error GoTo lMoveDados_Error

        If mvarDset Is Nothing Then
            mvarRetorno = 1
            Exit Sub
        End If

        If mvarDset.EOF Then
            mvarRetorno = 1
            Exit Sub
        End If

        ' Each DBNull column becomes an empty string or zero instead of raising a conversion
        ' error.
        If IsDBNull(mvarDset.Fields("hrfCodEmpresa").value) Then
            mhrfCodEmpresa = ""
        Else
            mhrfCodEmpresa = mvarDset.Fields("hrfCodEmpresa").value
        End If

        If IsDBNull(mvarDset.Fields("hrfCodHorario").value) Then
            mhrfCodHorario = 0
        Else
            ' With Option Strict Off the field value is converted implicitly; a value outside the
            ' Short range raises an error that lands in the handler with Retorno 2.
            mhrfCodHorario = mvarDset.Fields("hrfCodHorario").value
        End If

        If IsDBNull(mvarDset.Fields("hrfCodFolha").value) Then
            mhrfCodFolha = ""
        Else
            mhrfCodFolha = mvarDset.Fields("hrfCodFolha").value
        End If

        If IsDBNull(mvarDset.Fields("hrfCodRubrica").value) Then
            mhrfCodRubrica = 0
        Else
            mhrfCodRubrica = mvarDset.Fields("hrfCodRubrica").value
        End If

        If IsDBNull(mvarDset.Fields("hrfReferencia").value) Then
            mhrfReferencia = 0#
        Else
            ' Referencia and Valor are read through oLib.CR_fFormataValor, the counterpart of the
            ' CR_DesformatVlr call Salva uses when writing.
            mhrfReferencia = oLib.CR_fFormataValor((mvarDset.Fields("hrfReferencia").value))
        End If

        If IsDBNull(mvarDset.Fields("hrfValor").value) Then
            mhrfValor = 0#
        Else
            mhrfValor = oLib.CR_fFormataValor((mvarDset.Fields("hrfValor").value))
        End If

        If IsDBNull(mvarDset.Fields("hrfReserva").value) Then
            mhrfReserva = ""
        Else
            mhrfReserva = mvarDset.Fields("hrfReserva").value
        End If

        mvarRetorno = 0

        Exit Sub

lMoveDados_Error:

        oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: MoveDados")
        mvarRetorno = 2
    End Sub

    Public Sub Exclui()
        Dim a_SQL As String

        a_SQL = vbNullString

        On Error GoTo lExclui_Error

        ' Deletes by the full key; Retorno is 0 whether or not a row matched, since the affected
        ' row count is not read.
        a_SQL = "DELETE FROM TIPOFOLHA_HORARIO_RUBRICA WHERE "
        a_SQL = a_SQL & " hrfCodEmpresa='" & Replace(mhrfCodEmpresa, "'", "''") & "'"
        a_SQL = a_SQL & " AND hrfCodHorario=" & mhrfCodHorario
        a_SQL = a_SQL & " AND hrfCodFolha='" & Replace(mhrfCodFolha, "'", "''") & "'"
        a_SQL = a_SQL & " AND hrfCodRubrica=" & mhrfCodRubrica

        mvarCn.Execute(a_SQL)

        mvarRetorno = 0

        Exit Sub

lExclui_Error:

        oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: Exclui")
        mvarRetorno = 2
    End Sub

    ''' <summary>
    ''' Call after MontaSet returned 0, repeating while Retorno stays 0; Retorno 1 marks the end of
    ''' the rows.
    ''' </summary>
    Public Sub LeProximo()

        ' Errors here are passed over, so Retorno changes only in the branches actually reached.
        On Error Resume Next

        If mvarDset Is Nothing Then
            mvarRetorno = 1
            Exit Sub
        End If

        mvarDset.MoveNext()

        If mvarDset.EOF Then
            mvarRetorno = 1
        Else
            sMoveDados()
        End If

    End Sub

    Private Sub Class_Initialize_VB6()
    End Sub

    ''' <summary>
    ''' Closes only the recordset; the connection stays open for its owner.
    ''' </summary>
    Private Sub Class_Terminate_VB6()
        On Error Resume Next
        If Not mvarDset Is Nothing Then mvarDset.Close()
        mvarDset = Nothing
    End Sub
    Public Sub New()
        MyBase.New()
        Class_Initialize_VB6()
    End Sub

    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    ''' <summary>
    ''' Both Dispose routes run the same cleanup whatever the disposing flag holds.
    ''' </summary>
    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        Class_Terminate_VB6()
    End Sub
End Class
