' Maps rows of the TIPO_DEPEND table, keyed by tdpTipoDepend, onto properties and writes them back
' through an ADO connection that the caller supplies. MontaSet runs a query and loads the first
' row through sMoveDados, and LeProximo then advances the same shared recordset one row at a time.
' Salva inserts or updates the row whose key is in TipoDepend, and Exclui deletes it. Each
' operation reports its outcome through Retorno instead of raising, so callers read Retorno after
' each call. BD must be set before MontaSet, and setting it also switches the object to
' whole-table mode.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports ADODB
Imports VBLibrary.VB6Methods
Imports CR77Lib.oConst
Imports CR77Lib.oLib
Imports CR77Lib.oErr

Friend Class oTipoDepend
    Implements IDisposable

    'local variable(s) to hold property value(s)
    Private mvarCn As Connection 'local copy
    ''' <summary>
    ''' Recordset opened by MontaSet and walked by LeProximo; it is closed before each new MontaSet
    ''' query and again on Dispose.
    ''' </summary>
    Private mvarDset As Recordset 'local copy
    ''' <summary>
    ''' Status of the last operation: 0 success, 1 no row or end of data, 2 error, and from Salva 15
    ''' or 45 when the key's presence contradicts the requested mode.
    ''' </summary>
    Private mvarRetorno As Short 'local copy
    ''' <summary>
    ''' True makes MontaSet load the whole table ordered by key; False restricts it to the single
    ''' row matching TipoDepend.
    ''' </summary>
    Private mvarTotalSet As Boolean 'local copy
    Private mvarTipoBanco As Short 'local copy

    ''' <summary>
    ''' Key value used in every WHERE clause, so it must be set before a single-row MontaSet, Salva
    ''' or Exclui.
    ''' </summary>
    Private mtdpTipoDepend As String 'local copy
    Private mtdpDescTpDepend As String 'local copy
    Private mtdpValidoIRRF As Short 'local copy
    Private mtdpIRRFLimiteIdade As Short 'local copy
    Private mtdpValidoSF As Short 'local copy
    Private mtdpSFLimiteIdade As Short 'local copy
    Private mtdpReserva As String 'local copy
    Private mtdpTipoDepDIRF As String 'local copy
    Private mtdpESTpDepESocial As String
    Private mtdpTipoDepDIRFESocial As String

    Public Property TipoDepend() As String
        Get
            TipoDepend = mtdpTipoDepend
        End Get
        Set(ByVal Value As String)
            mtdpTipoDepend = Value
        End Set
    End Property

    Public Property DescTpDepend() As String
        Get
            DescTpDepend = mtdpDescTpDepend
        End Get
        Set(ByVal Value As String)
            mtdpDescTpDepend = Value
        End Set
    End Property

    Public Property ValidoIRRF() As Short
        Get
            ValidoIRRF = mtdpValidoIRRF
        End Get
        Set(ByVal Value As Short)
            mtdpValidoIRRF = Value
        End Set
    End Property

    Public Property IRRFLimiteIdade() As Short
        Get
            IRRFLimiteIdade = mtdpIRRFLimiteIdade
        End Get
        Set(ByVal Value As Short)
            mtdpIRRFLimiteIdade = Value
        End Set
    End Property

    Public Property ValidoSF() As Short
        Get
            ValidoSF = mtdpValidoSF
        End Get
        Set(ByVal Value As Short)
            mtdpValidoSF = Value
        End Set
    End Property

    Public Property SFLimiteIdade() As Short
        Get
            SFLimiteIdade = mtdpSFLimiteIdade
        End Get
        Set(ByVal Value As Short)
            mtdpSFLimiteIdade = Value
        End Set
    End Property

    Public Property Reserva() As String
        Get
            Reserva = mtdpReserva
        End Get
        Set(ByVal Value As String)
            mtdpReserva = Value
        End Set
    End Property

    Public Property TipoDepDIRF() As String
        Get
            TipoDepDIRF = mtdpTipoDepDIRF
        End Get
        Set(ByVal value As String)
            mtdpTipoDepDIRF = value
        End Set
    End Property

    Public Property TipoDepDIRFESocial() As String
        Get
            TipoDepDIRFESocial = mtdpTipoDepDIRFESocial
        End Get
        Set(value As String)
            mtdpTipoDepDIRFESocial = value
        End Set
    End Property

    Public Property ESTpDepESocial() As String
        Get
            ESTpDepESocial = mtdpESTpDepESocial
        End Get
        Set(ByVal value As String)
            mtdpESTpDepESocial = value
        End Set
    End Property

    ''' <summary>
    ''' Setting the connection also sets mvarTotalSet to True, so a caller wanting a single-row
    ''' lookup must assign TotalSet = False after BD, not before.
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
    ''' Closes any earlier recordset, queries one row or the whole table depending on mvarTotalSet,
    ''' and copies the first row into the properties; Retorno ends 0 when a row was loaded, 1 when
    ''' none matched, 2 on a missing connection or any error.
    ''' </summary>
    Public Sub MontaSet()

        Dim sSQL As String

        sSQL = ""

        ' Checked before the error handler is installed, so this case shows a message box rather
        ' than going through CR_TrataErros.
        If mvarCn Is Nothing Then
            MsgBox6("oTipoDepend:Banco de Dados não informado!", MsgBoxStyle.Critical, "Método: MontaSet")
            mvarRetorno = 2
            Exit Sub
        End If

        On Error GoTo MontaSet_Err

        If Not mvarDset Is Nothing AndAlso mvarDset.State <> ObjectStateEnum.adStateClosed Then mvarDset.Close()

        sSQL = "SELECT * FROM TIPO_DEPEND"

        If Not mvarTotalSet Then
            ' Single quotes in the key are doubled, so a key such as A'B becomes 'A''B' inside the
            ' SQL literal.
            sSQL = sSQL & " WHERE tdpTipoDepend = '" & Replace(mtdpTipoDepend, "'", "''") & "'"
        Else
            sSQL = sSQL & " ORDER BY tdpTipoDepend"
        End If

        mvarDset = mvarCn.Execute(sSQL, Options:=0)

        ' An empty result leaves the properties holding whatever values they had before.
        If mvarDset.EOF Then
            mvarRetorno = 1
        Else
            sMoveDados()
        End If

        Exit Sub

MontaSet_Err:
        CR_TrataErros(Err.Number, Err.Description, 0, "Método: MontaSet")
        mvarRetorno = 2

    End Sub

    ''' <summary>
    ''' pModo = 1 asks for an insert and any other value for an update; a lookup by key first
    ''' decides whether the requested mode is allowed. Example: pModo = 1 with the key already
    ''' present sets Retorno 15 and writes nothing, while pModo = 2 with no such row sets Retorno
    ''' 45.
    ''' </summary>
    Public Sub Salva(ByVal pModo As Short)

        Dim sSQL As String
        Dim pdset As ADODB.Recordset
        Dim pExiste As Short

        sSQL = ""

        On Error GoTo Salva_Err

        sSQL = "SELECT * FROM TIPO_DEPEND"
        sSQL = sSQL & " WHERE "
        sSQL = sSQL & " tdpTipoDepend ='" & Replace(mtdpTipoDepend, "'", "''") & "'"

        pdset = mvarCn.Execute(sSQL, Options:=0)

        If pdset.EOF Then
            If pModo = 1 Then
                pExiste = 1
            Else
                mvarRetorno = 45
                GoTo LblFimSalva
            End If
        Else
            If pModo <> 1 Then
                pExiste = 0
            Else
                mvarRetorno = 15
                GoTo LblFimSalva
            End If
        End If

        ' pExiste = 1 here means the row must be created; 0 means the existing row is overwritten.
        If pExiste = 1 Then
            sSQL = "INSERT INTO TIPO_DEPEND("
            sSQL = sSQL & " tdpTipoDepend,"
            sSQL = sSQL & " tdpDescTpDepend,"
            sSQL = sSQL & " tdpValidoIRRF,"
            sSQL = sSQL & " tdpIRRFLimiteIdade,"
            sSQL = sSQL & " tdpValidoSF,"
            sSQL = sSQL & " tdpSFLimiteIdade,"
            sSQL = sSQL & "tdpReserva, tdpTipoDepDIRF,"
            sSQL = sSQL & " tdpESTpDepESocial, tdpTipoDepDIRFESocial)"

            sSQL = sSQL & " VALUES ("
            sSQL = sSQL & "'" & Replace(mtdpTipoDepend, "'", "''") & "',"
            ' Description and Reserva pass through CR_fCheckTexto while the code columns only get
            ' quote doubling; the Short fields are concatenated unquoted as numbers.
            sSQL = sSQL & "'" & CR_fCheckTexto(mtdpDescTpDepend) & "',"
            sSQL = sSQL & mtdpValidoIRRF & ","
            sSQL = sSQL & mtdpIRRFLimiteIdade & ","
            sSQL = sSQL & mtdpValidoSF & ","
            sSQL = sSQL & mtdpSFLimiteIdade & ","
            sSQL = sSQL & "'" & CR_fCheckTexto(mtdpReserva) & "',"
            sSQL = sSQL & "'" & Replace(mtdpTipoDepDIRF, "'", "''") & "',"
            sSQL = sSQL & "'" & Replace(mtdpESTpDepESocial, "'", "''") & "',"
            sSQL = sSQL & "'" & Replace(mtdpTipoDepDIRFESocial, "'", "''") & "')"
        Else
            sSQL = "UPDATE TIPO_DEPEND SET "
            sSQL = sSQL & "tdpDescTpDepend ='" & CR_fCheckTexto(mtdpDescTpDepend) & "',"
            sSQL = sSQL & "tdpValidoIRRF = " & mtdpValidoIRRF & ","
            sSQL = sSQL & "tdpIRRFLimiteIdade = " & mtdpIRRFLimiteIdade & ","
            sSQL = sSQL & "tdpValidoSF = " & mtdpValidoSF & ","
            sSQL = sSQL & "tdpSFLimiteIdade = " & mtdpSFLimiteIdade & ","
            sSQL = sSQL & "tdpReserva ='" & CR_fCheckTexto(mtdpReserva) & "',"
            sSQL = sSQL & "tdpTipoDepDIRF ='" & Replace(mtdpTipoDepDIRF, "'", "''") & "',"
            sSQL = sSQL & "tdpESTpDepESocial ='" & Replace(mtdpESTpDepESocial, "'", "''") & "',"
            sSQL = sSQL & "tdpTipoDepDIRFESocial ='" & Replace(mtdpTipoDepDIRFESocial, "'", "''") & "'"

            ' The key appears only in the WHERE clause, so an update never changes tdpTipoDepend
            ' itself.
            sSQL = sSQL & " WHERE "
            sSQL = sSQL & " tdpTipoDepend ='" & Replace(mtdpTipoDepend, "'", "''") & "'"
        End If

        mvarCn.Execute(sSQL)

        mvarRetorno = 0

' Reached on success, on a refused mode and, through Resume, after an error, so the lookup
' recordset is closed on every path.
LblFimSalva:
        If Not pdset Is Nothing Then
            If pdset.State <> ObjectStateEnum.adStateClosed Then pdset.Close()
        End If
        pdset = Nothing

        Exit Sub

Salva_Err:
        CR_TrataErros(Err.Number, Err.Description, 0, "Método: Salva")
        mvarRetorno = 2
        Resume LblFimSalva
        Resume
    End Sub

    ''' <summary>
    ''' Copies the current recordset row into the backing fields, turning database NULLs into empty
    ''' strings or zero; shared by MontaSet and LeProximo.
    ''' </summary>
    Private Sub sMoveDados()

        On Error GoTo sMoveDados_Err

        Dim iTpDepDirf As Short = 0

        If mvarDset Is Nothing Then
            mvarRetorno = 1
            Exit Sub
        End If

        If mvarDset.EOF Then
            mvarRetorno = 1
            Exit Sub
        End If

        With mvarDset
            If IsDBNull(.Fields("tdpTipoDepend").Value) Then
                mtdpTipoDepend = ""
            Else
                mtdpTipoDepend = .Fields("tdpTipoDepend").Value
            End If
            If IsDBNull(.Fields("tdpDescTpDepend").Value) Then
                mtdpDescTpDepend = ""
            Else
                mtdpDescTpDepend = .Fields("tdpDescTpDepend").Value
            End If
            If IsDBNull(.Fields("tdpValidoIRRF").Value) Then
                mtdpValidoIRRF = 0
            Else
                mtdpValidoIRRF = .Fields("tdpValidoIRRF").Value
            End If
            If IsDBNull(.Fields("tdpIRRFLimiteIdade").Value) Then
                mtdpIRRFLimiteIdade = 0
            Else
                mtdpIRRFLimiteIdade = .Fields("tdpIRRFLimiteIdade").Value
            End If
            If IsDBNull(.Fields("tdpValidoSF").Value) Then
                mtdpValidoSF = 0
            Else
                mtdpValidoSF = .Fields("tdpValidoSF").Value
            End If
            If IsDBNull(.Fields("tdpSFLimiteIdade").Value) Then
                mtdpSFLimiteIdade = 0
            Else
                mtdpSFLimiteIdade = .Fields("tdpSFLimiteIdade").Value
            End If
            If IsDBNull(.Fields("tdpReserva").Value) Then
                mtdpReserva = ""
            Else
                mtdpReserva = .Fields("tdpReserva").Value
            End If

            ' While this flag is 1, an error reading tdpTipoDepDIRF is tolerated: the handler
            ' blanks the field and resumes with the following statement instead of reporting.
            iTpDepDirf = 1
            If IsDBNull(.Fields("tdpTipoDepDIRF").Value) Then
                mtdpTipoDepDIRF = ""
            Else
                mtdpTipoDepDIRF = .Fields("tdpTipoDepDIRF").Value
            End If

            ' Reset so that errors on the remaining columns take the normal reporting path and
            ' leave Retorno 2.
            iTpDepDirf = 0
            If IsDBNull(.Fields("tdpESTpDepESocial").Value) Then
                mtdpESTpDepESocial = ""
            Else
                mtdpESTpDepESocial = .Fields("tdpESTpDepESocial").Value
            End If

            If IsDBNull(.Fields("tdpTipoDepDIRFESocial").Value) Then
                mtdpTipoDepDIRFESocial = ""
            Else
                mtdpTipoDepDIRFESocial = .Fields("tdpTipoDepDIRFESocial").Value
            End If

        End With

        mvarRetorno = 0

        Exit Sub

sMoveDados_Err:
        If iTpDepDirf = 1 Then
            mtdpTipoDepDIRF = ""
            Resume Next
        End If
        CR_TrataErros(Err.Number, Err.Description, 0, "Método: MoveDados")
        mvarRetorno = 2

    End Sub

    ''' <summary>
    ''' Deletes by the current TipoDepend key; Retorno becomes 0 even when no row matched, since the
    ''' DELETE does not fail in that case.
    ''' </summary>
    Public Sub Exclui()

        Dim sSQL As String

        sSQL = ""

        On Error GoTo Exclui_Err

        sSQL = "DELETE FROM TIPO_DEPEND"
        sSQL = sSQL & " WHERE tdpTipoDepend = '" & Replace(mtdpTipoDepend, "'", "''") & "'"

        mvarCn.Execute(sSQL)

        mvarRetorno = 0

        Exit Sub

Exclui_Err:
        CR_TrataErros(Err.Number, Err.Description, 0, "Método: Exclui")
        mvarRetorno = 2

    End Sub

    ''' <summary>
    ''' Advances the recordset opened by MontaSet and reloads the properties through sMoveDados;
    ''' errors are suppressed, and Retorno 1 signals that no further row exists, so a loop calling
    ''' it can stop once Retorno is no longer 0.
    ''' </summary>
    Public Sub LeProximo()

        On Error Resume Next

        If mvarDset Is Nothing Then
            mvarRetorno = 1
            Exit Sub
        End If

        mvarDset.MoveNext()

        If mvarDset.EOF Then
            mvarRetorno = 1
            Exit Sub
        End If

        sMoveDados()

    End Sub


    Private Sub Class_Initialize_VB6()

    End Sub

    ''' <summary>
    ''' Closes only the recordset; the connection from BD is left open for its owner.
    ''' </summary>
    Private Sub Class_Terminate_VB6()

        On Error Resume Next

        If Not mvarDset Is Nothing Then
            If mvarDset.State <> ObjectStateEnum.adStateClosed Then
                mvarDset.Close()
            End If
        End If
        mvarDset = Nothing

    End Sub

    ''' <summary>
    ''' String fields start empty rather than Nothing, so the getters return empty strings before
    ''' any row is loaded.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        mvarCn = Nothing
        mvarDset = Nothing

        mtdpTipoDepend = ""
        mtdpDescTpDepend = ""
        mtdpReserva = ""
        mtdpTipoDepDIRF = ""
        mtdpESTpDepESocial = ""
        mtdpTipoDepDIRFESocial = ""

        Class_Initialize_VB6()
    End Sub

    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        ' Não alterar este código. Coloque o código de limpeza em Dispose(ByVal disposing As Boolean).
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    ''' <summary>
    ''' Both the public Dispose and this overload end in Class_Terminate_VB6, which closes the
    ''' recordset.
    ''' </summary>
    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        Class_Terminate_VB6()
    End Sub

End Class
