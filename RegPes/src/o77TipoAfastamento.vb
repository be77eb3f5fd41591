' Keeps one row of the TIPO_AFASTAMENTO table in private fields and moves it to and from the
' database over an ADODB connection given through BD. Setting BD also switches to whole-table
' mode, so a caller who wants one code sets BD first, then TotalSet False and TipoAfastamento, and
' then calls MontaSet. MontaSet opens the recordset, and sMoveDados copies its current row into
' the fields; LeProximo walks on through the same recordset. Salva inserts or updates from the
' fields, and Exclui deletes by the current code. Each public method reports its outcome in
' Retorno: 0 success, 1 no row, 2 error, and 15 or 45 from Salva's mode checks.
Option Explicit On
Imports CR77Lib
Imports CR77LibLogin
Imports VBLibrary.VB6Methods

Class o77TipoAfastamento
    Implements IDisposable

    'Variáveis Locais
    Private mvarCn As ADODB.Connection
    ''' <summary>
    ''' Stays open between MontaSet and LeProximo calls, and its cursor marks the row last copied
    ''' into the fields. It is closed only by the next MontaSet or by Dispose.
    ''' </summary>
    Private mvarDset As ADODB.Recordset
    ''' <summary>
    ''' Result code of the last operation, read by callers through Retorno.
    ''' </summary>
    Private mvarRetorno As Short
    ''' <summary>
    ''' True reads every row ordered by code; False reads only the row whose code equals
    ''' mtafTipoAfastamento.
    ''' </summary>
    Private mvarTotalSet As Boolean
    Private mvarTipoBanco As Short

    'Campos
    Private mtafTipoAfastamento As String
    Private mtafDenominacao As String
    Private mtafReserva As String
    ''' <summary>
    ''' The two Short flags are written into SQL without quotes, as numbers.
    ''' </summary>
    Private mtafAfetaFerias As Short
    Private mtafAfetaRais As Short
    Private mtafCodFGTS As String
    Private mtafCodRAIS As String
    Private mtafCodCAGED As String
    Private mtafRetCodFGTS As String
    Private mtafRetCodRAIS As String
    Private mtafRetCodCAGED As String
    Private mtafCodHomolognet As String
    Private mtafCodRetHomologNet As String

    Public Property AfetaRais() As Short
        Get
            AfetaRais = mtafAfetaRais
        End Get
        Set(RHS As Short)
            mtafAfetaRais = RHS
        End Set
    End Property

    Public Property TipoAfastamento() As String
        Get
            TipoAfastamento = mtafTipoAfastamento
        End Get
        Set(RHS As String)
            mtafTipoAfastamento = RHS
        End Set
    End Property

    Public Property Denominacao() As String
        Get
            Denominacao = mtafDenominacao
        End Get
        Set(RHS As String)
            mtafDenominacao = RHS
        End Set
    End Property

    Public Property CodFGTS() As String
        Get
            CodFGTS = mtafCodFGTS
        End Get
        Set(RHS As String)
            mtafCodFGTS = RHS
        End Set
    End Property

    Public Property RetCodFGTS() As String
        Get
            RetCodFGTS = mtafRetCodFGTS
        End Get
        Set(RHS As String)
            mtafRetCodFGTS = RHS
        End Set
    End Property

    Public Property CodRAIS() As String
        Get
            CodRAIS = mtafCodRAIS
        End Get
        Set(RHS As String)
            mtafCodRAIS = RHS
        End Set
    End Property

    Public Property RetCodRAIS() As String
        Get
            RetCodRAIS = mtafRetCodRAIS
        End Get
        Set(RHS As String)
            mtafRetCodRAIS = RHS
        End Set
    End Property

    Public Property CodCAGED() As String
        Get
            CodCAGED = mtafCodCAGED
        End Get
        Set(RHS As String)
            mtafCodCAGED = RHS
        End Set
    End Property

    Public Property CodHomologNet() As String
        Get
            CodHomologNet = mtafCodHomolognet
        End Get
        Set(ByVal Value As String)
            mtafCodHomolognet = Value
        End Set
    End Property


    Public Property CodRetHomologNet() As String
        Get
            CodRetHomologNet = mtafCodRetHomologNet
        End Get
        Set(ByVal Value As String)
            mtafCodRetHomologNet = Value
        End Set
    End Property

    Public Property RetCodCAGED() As String
        Get
            RetCodCAGED = mtafRetCodCAGED
        End Get
        Set(RHS As String)
            mtafRetCodCAGED = RHS
        End Set
    End Property

    Public Property Reserva() As String
        Get
            Reserva = mtafReserva
        End Get
        Set(RHS As String)
            mtafReserva = RHS
        End Set
    End Property

    Public Property AfetaFerias() As Short
        Get
            AfetaFerias = mtafAfetaFerias
        End Get
        Set(RHS As Short)
            mtafAfetaFerias = RHS
        End Set
    End Property

    ''' <summary>
    ''' The setter also forces whole-table mode. Setting TotalSet False must therefore come after
    ''' BD, or MontaSet ignores the current code.
    ''' </summary>
    Public Property BD() As ADODB.Connection
        Get
            BD = mvarCn
        End Get
        Set(ByVal Value As ADODB.Connection)
            mvarCn = Value
            mvarTotalSet = True
        End Set
    End Property

    Public ReadOnly Property Retorno() As Short
        Get
            Retorno = mvarRetorno
        End Get
    End Property

    Public WriteOnly Property TotalSet() As Boolean
        Set(ByVal Value As Boolean)
            mvarTotalSet = Value
        End Set
    End Property

    Public WriteOnly Property TipoBanco() As Short
        Set(ByVal Value As Short)
            mvarTipoBanco = Value
        End Set
    End Property

    ''' <summary>
    ''' Loads the first row of the chosen set into the fields. Retorno is 1 when the query returns
    ''' nothing, 2 on a missing connection or any error, and otherwise whatever sMoveDados sets.
    ''' </summary>
    Public Sub MontaSet()
        Dim SQL As String

        SQL = ""

        If mvarCn Is Nothing Then
            ' Leaves any open recordset and the current field values untouched.
            Call MsgBox6("oTipoAfast:Banco de Dados não informado!", vbCritical, "Método: MontaSet")
            mvarRetorno = 2
            Exit Sub
        End If

        On Error GoTo Trata_Erro
        'Está alterando
        If Not (mvarDset Is Nothing) Then
            ' Releases the previous result before it is replaced, so repeated MontaSet calls don't
            ' keep older recordsets open.
            mvarDset.Close()
        End If

        SQL = "SELECT * FROM TIPO_AFASTAMENTO"

        If Not mvarTotalSet Then
            ' Quotes are doubled, so a code O'X is sent as 'O''X'.
            SQL = SQL & " WHERE tafTipoAfastamento = '" & Replace(mtafTipoAfastamento, "'", "''") & "'"
        Else

            SQL = SQL & " ORDER BY tafTipoAfastamento"

        End If

        mvarDset = mvarCn.Execute(SQL, , 0)

        'Se não existir codigo, retornaria erro para inclusao
        If mvarDset.EOF Then
            ' The fields keep their earlier values. Callers must check Retorno before trusting
            ' them.
            mvarRetorno = 1
            Exit Sub
        Else
            Call sMoveDados()
        End If

        Exit Sub

Trata_Erro:

        Call oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: MontaSet")

        mvarRetorno = 2

    End Sub

    ''' <summary>
    ''' pModo 1 means insert only; any other value means update only. A missing code with mode 1
    ''' inserts, and with another mode gives 45. An existing code with mode 1 gives 15, and with
    ''' another mode it updates. Success gives 0, errors give 2.
    ''' </summary>
    Public Sub Salva(ByVal pModo As Short)
        Dim mvarInclui As Short
        Dim mvarDsetTemp As ADODB.Recordset
        Dim SQL As String

        SQL = ""

        On Error GoTo Trata_Erro

        SQL = "SELECT * FROM TIPO_AFASTAMENTO"
        SQL = SQL & " WHERE "
        SQL = SQL & " tafTipoAfastamento ='" & Replace(Me.mtafTipoAfastamento, "'", "''") & "'"

        ' The existence check uses its own recordset, so the cursor in mvarDset, used by
        ' LeProximo, is not moved.
        mvarDsetTemp = mvarCn.Execute(SQL, , 0)

        If mvarDsetTemp.EOF Then
            If pModo = 1 Then
                mvarInclui = 1
            Else
                mvarRetorno = 45
                GoTo Fim
            End If
        Else
            If pModo = 1 Then
                mvarRetorno = 15
                GoTo Fim
            Else
                mvarInclui = 0
            End If
        End If

        If mvarInclui = 1 Then

            SQL = "INSERT INTO TIPO_AFASTAMENTO("
            SQL = SQL & " tafTipoAfastamento,"
            SQL = SQL & " tafDenominacao,"
            SQL = SQL & "tafReserva,"
            SQL = SQL & "tafAfetaFerias,"
            SQL = SQL & "tafAfetaRais,"
            SQL = SQL & "tafCodFGTS,"
            SQL = SQL & "tafCodRAIS,"
            SQL = SQL & "tafCodCAGED,"
            SQL = SQL & "tafRetCodFGTS,"
            SQL = SQL & "tafRetCodRAIS,"
            SQL = SQL & "tafRetCodCAGED, tafCodHomologNet, tafCodRetHomologNet)"
            SQL = SQL & " VALUES ("
            SQL = SQL & "'" & Replace(mtafTipoAfastamento, "'", "''") & "',"
            ' The two text fields pass through oLib.CR_fCheckTexto, while every code column uses
            ' plain quote doubling.
            SQL = SQL & "'" & oLib.CR_fCheckTexto(mtafDenominacao) & "',"
            SQL = SQL & "'" & oLib.CR_fCheckTexto(mtafReserva) & "',"
            ' Numeric flags are added unquoted; a Short always formats as a plain integer.
            SQL = SQL & mtafAfetaFerias & ","
            SQL = SQL & mtafAfetaRais & ","
            SQL = SQL & "'" & Replace(mtafCodFGTS, "'", "''") & "',"
            SQL = SQL & "'" & Replace(mtafCodRAIS, "'", "''") & "',"
            SQL = SQL & "'" & Replace(mtafCodCAGED, "'", "''") & "',"
            SQL = SQL & "'" & Replace(mtafRetCodFGTS, "'", "''") & "',"
            SQL = SQL & "'" & Replace(mtafRetCodRAIS, "'", "''") & "',"
            SQL = SQL & "'" & Replace(mtafRetCodCAGED, "'", "''") & "',"
            SQL = SQL & "'" & Replace(mtafCodHomolognet, "'", "''") & "',"
            SQL = SQL & "'" & Replace(mtafCodRetHomologNet, "'", "''") & "')"

        Else

            ' The key column is only used in WHERE and is never changed. Renaming a code needs an
            ' Exclui followed by an insert.
            SQL = "UPDATE TIPO_AFASTAMENTO SET "
            SQL = SQL & "tafDenominacao ='" & oLib.CR_fCheckTexto(mtafDenominacao) & "',"
            SQL = SQL & "tafReserva ='" & oLib.CR_fCheckTexto(mtafReserva) & "',"

            SQL = SQL & "tafAfetaFerias =" & mtafAfetaFerias & ","
            SQL = SQL & "tafAfetaRais =" & mtafAfetaRais & ","
            SQL = SQL & "tafCodFGTS ='" & Replace(mtafCodFGTS, "'", "''") & "',"
            SQL = SQL & "tafCodRAIS ='" & Replace(mtafCodRAIS, "'", "''") & "',"
            SQL = SQL & "tafCodCAGED ='" & Replace(mtafCodCAGED, "'", "''") & "',"
            SQL = SQL & "tafRetCodFGTS ='" & Replace(mtafRetCodFGTS, "'", "''") & "',"
            SQL = SQL & "tafRetCodRAIS ='" & Replace(mtafRetCodRAIS, "'", "''") & "',"
            SQL = SQL & "tafRetCodCAGED ='" & Replace(mtafRetCodCAGED, "'", "''") & "',"
            SQL = SQL & "tafCodHomologNet ='" & Replace(mtafCodHomolognet, "'", "''") & "',"
            SQL = SQL & "tafCodRetHomologNet ='" & Replace(mtafCodRetHomologNet, "'", "''")
            ' This fragment opens with the quote that closes the last SET value.
            SQL = SQL & "' WHERE "
            SQL = SQL & " tafTipoAfastamento ='" & Replace(Me.mtafTipoAfastamento, "'", "''") & "'"

        End If

        mvarCn.Execute(SQL)

        mvarRetorno = 0
Fim:

        ' Fim is reached after success, after the 15 and 45 exits, and through Resume Fim after an
        ' error, so the probe recordset is closed on every path.
        If Not (mvarDsetTemp Is Nothing) Then
            mvarDsetTemp.Close()
        End If

        mvarDsetTemp = Nothing

        Exit Sub

Trata_Erro:

        Call oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: Salva")

        mvarRetorno = 2

        ' Resume clears the pending error and runs the cleanup at Fim, so the handler doesn't end
        ' with the temporary recordset still open.
        Resume Fim

    End Sub

    ''' <summary>
    ''' Copies the current row of mvarDset into the fields, turning NULL text columns into "".
    ''' Retorno is 1 when there is no current row and 2 if reading a column fails.
    ''' </summary>
    Private Sub sMoveDados()

        On Error GoTo Trata_Erro

        If mvarDset Is Nothing Then
            mvarRetorno = 1
            Exit Sub
        End If

        If mvarDset.EOF Then
            mvarRetorno = 1
            Exit Sub
        End If

        If IsDBNull(mvarDset.Fields("tafTipoAfastamento").Value) Then
            mtafTipoAfastamento = ""
        Else
            mtafTipoAfastamento = mvarDset.Fields("tafTipoAfastamento").Value
        End If

        If IsDBNull(mvarDset.Fields("tafDenominacao").Value) Then
            mtafDenominacao = ""
        Else
            mtafDenominacao = mvarDset.Fields("tafDenominacao").Value
        End If

        If IsDBNull(mvarDset.Fields("tafReserva").Value) Then
            mtafReserva = ""
        Else
            mtafReserva = mvarDset.Fields("tafReserva").Value
        End If

        ' The value is joined to a leading "0" and converted back to Short: 5 becomes "05", then
        ' 5, and a field that adds nothing yields "0", so 0.
        mtafAfetaFerias = 0 & mvarDset.Fields("tafAfetaFerias").Value
        mtafAfetaRais = 0 & mvarDset.Fields("tafAfetaRais").Value

        If IsDBNull(mvarDset.Fields("tafCodFGTS").Value) Then
            mtafCodFGTS = ""
        Else
            mtafCodFGTS = mvarDset.Fields("tafCodFGTS").Value
        End If

        If IsDBNull(mvarDset.Fields("tafCodRAIS").Value) Then
            mtafCodRAIS = ""
        Else
            mtafCodRAIS = mvarDset.Fields("tafCodRAIS").Value
        End If

        If IsDBNull(mvarDset.Fields("tafCodCAGED").Value) Then
            mtafCodCAGED = ""
        Else
            mtafCodCAGED = mvarDset.Fields("tafCodCAGED").Value
        End If

        If IsDBNull(mvarDset.Fields("tafRetCodFGTS").Value) Then
            mtafRetCodFGTS = ""
        Else
            mtafRetCodFGTS = mvarDset.Fields("tafRetCodFGTS").Value
        End If

        If IsDBNull(mvarDset.Fields("tafRetCodRAIS").Value) Then
            mtafRetCodRAIS = ""
        Else
            mtafRetCodRAIS = mvarDset.Fields("tafRetCodRAIS").Value
        End If

        If IsDBNull(mvarDset.Fields("tafRetCodCAGED").Value) Then
            mtafRetCodCAGED = ""
        Else
            mtafRetCodCAGED = mvarDset.Fields("tafRetCodCAGED").Value
        End If

        If IsDBNull(mvarDset.Fields("tafCodHomologNet").Value) Then
            mtafCodHomolognet = ""
        Else
            mtafCodHomolognet = mvarDset.Fields("tafCodHomologNet").Value
        End If

        If IsDBNull(mvarDset.Fields("tafCodRetHomologNet").Value) Then
            mtafCodRetHomologNet = ""
        Else
            mtafCodRetHomologNet = mvarDset.Fields("tafCodRetHomologNet").Value
        End If

        ' Reached only when every column was read, so 0 means the fields match the whole row.
        mvarRetorno = 0

        Exit Sub

Trata_Erro:

        Call oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: MoveDados")

        mvarRetorno = 2

    End Sub

    ''' <summary>
    ''' Deletes every row carrying the current code. Retorno is 0 even when no row matched, because
    ''' the affected count is not checked.
    ''' </summary>
    Public Sub Exclui()
        Dim SQL As String

        SQL = ""

        On Error GoTo Trata_Erro

        SQL = "DELETE FROM TIPO_AFASTAMENTO"
        SQL = SQL & " WHERE tafTipoAfastamento = '" & Replace(Me.mtafTipoAfastamento, "'", "''") & "'"

        mvarCn.Execute(SQL)

        mvarRetorno = 0

        Exit Sub

Trata_Erro:

        Call oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: Exclui")

        mvarRetorno = 2

    End Sub

    ''' <summary>
    ''' Advances to the next row and copies it, or sets Retorno to 1 at the end or when MontaSet
    ''' never ran. In single-code mode the query filters on the code, so further rows exist only if
    ''' the code repeats.
    ''' </summary>
    Public Sub LeProximo()

        ' Errors are skipped, so Retorno comes only from the end check or from sMoveDados.
        On Error Resume Next

        If mvarDset Is Nothing Then
            mvarRetorno = 1
            Exit Sub
        Else

            mvarDset.MoveNext()

            'Se não existir codigo, retornaria erro para inclusao
            If mvarDset.EOF Then
                mvarRetorno = 1
                Exit Sub
            Else
                Call sMoveDados()
            End If

        End If

    End Sub

#Region "Construtores e Destrutores Clássicos da VB6"
    Private Sub Class_Initialize_VB6() 'Class_Initialize() - Construtor da Classe

    End Sub

    ''' <summary>
    ''' Closes only the recordset, skipping errors such as closing one that is already closed. The
    ''' connection set through BD is left open for its owner.
    ''' </summary>
    Private Sub Class_Terminate_VB6() 'Class_Terminate() - Destrutor da Classe

        On Error Resume Next

        If Not (mvarDset Is Nothing) Then
            mvarDset.Close()
        End If

        mvarDset = Nothing

    End Sub
#End Region

    ''' <summary>
    ''' Text fields start as "" so that Salva and the WHERE clauses never join a Nothing value. The
    ''' numeric fields start at 0 and TotalSet starts False.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        mvarCn = Nothing
        mvarDset = Nothing
        mtafTipoAfastamento = ""
        mtafDenominacao = ""
        mtafReserva = ""
        mtafCodFGTS = ""
        mtafCodRAIS = ""
        mtafCodCAGED = ""
        mtafRetCodFGTS = ""
        mtafRetCodRAIS = ""
        mtafRetCodCAGED = ""
        mtafCodHomolognet = ""
        mtafCodRetHomologNet = ""
        Class_Initialize_VB6()

    End Sub
#Region " IDisposable Support "
    ' Do not change or add Overridable to these methods.
    ' Put cleanup code in Dispose(ByVal disposing As Boolean).
    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    ''' <summary>
    ''' The disposing flag is ignored, so the same recordset cleanup runs every time.
    ''' </summary>
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        Class_Terminate_VB6()
    End Sub
#End Region

End Class
