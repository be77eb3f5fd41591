' Reads and writes rows of TIPO_MOVIMENTACAO, keyed by tpmCodTipMovim, through an ADO connection
' supplied by the caller, exposing the columns as properties. MontaSet fills a shared recordset
' and loads its first row through sMoveDados, and LeProximo steps through the remaining rows with
' the same loader. Salva checks whether the key exists before choosing INSERT or UPDATE, and
' Exclui deletes by key. Outcomes are reported through Retorno rather than exceptions. MontaSet
' fetches a single row unless TotalSet has been set to True.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports ADODB
Imports VBLibrary.VB6Methods
Imports CR77Lib.oConst
Imports CR77Lib.oLib
Imports CR77Lib.oErr

Friend Class oTipoMovim
    Implements IDisposable
    'local variable(s) to hold property value(s)
    Private mvarCn As Connection 'local copy
    ''' <summary>
    ''' Recordset produced by MontaSet; its cursor position is the shared state that LeProximo
    ''' advances, and it is closed before a requery and on Dispose.
    ''' </summary>
    Private mvarDset As Recordset 'local copy
    ''' <summary>
    ''' 0 success, 1 no row or past the last row, 2 error; Salva also uses 15 and 45 for a key that
    ''' is already present or absent against the mode asked.
    ''' </summary>
    Private mvarRetorno As Short 'local copy
    ''' <summary>
    ''' Starts False, so MontaSet selects only the row matching CodTipMovim unless TotalSet is set
    ''' True to list the whole table ordered by code.
    ''' </summary>
    Private mvarTotalSet As Boolean 'local copy
    Private mvarTipoBanco As Short 'local copy
    ''' <summary>
    ''' Key value placed in the WHERE clause of every query.
    ''' </summary>
    Private mtpmCodTipMovim As String 'local copy
    Private mtpmDenominacao As String 'local copy
    Private mtpmFichaRegistro As Short 'local copy
    Private mtpmReserva As String 'local copy
    Private mtpmCodFGTS As String 'local copy
    Private mtpmCodRAIS As String 'local copy
    Private mtpmCodCAGED As String 'local copy
    Private mtpmCodESocial As String

    Public WriteOnly Property TotalSet() As Boolean
        Set(ByVal Value As Boolean)
            mvarTotalSet = Value
        End Set
    End Property
    Public Property CodTipMovim() As String
        Get
            CodTipMovim = mtpmCodTipMovim
        End Get
        Set(ByVal Value As String)
            mtpmCodTipMovim = Value
        End Set
    End Property
    Public Property Denominacao() As String
        Get
            Denominacao = mtpmDenominacao
        End Get
        Set(ByVal Value As String)
            mtpmDenominacao = Value
        End Set
    End Property
    Public Property CodFGTS() As String
        Get
            CodFGTS = mtpmCodFGTS
        End Get
        Set(ByVal Value As String)
            mtpmCodFGTS = Value
        End Set
    End Property
    Public Property CodRAIS() As String
        Get
            CodRAIS = mtpmCodRAIS
        End Get
        Set(ByVal Value As String)
            mtpmCodRAIS = Value
        End Set
    End Property
    Public Property CodCAGED() As String
        Get
            CodCAGED = mtpmCodCAGED
        End Get
        Set(ByVal Value As String)
            mtpmCodCAGED = Value
        End Set
    End Property
    Public Property CodESocial() As String
        Get
            CodESocial = mtpmCodESocial
        End Get
        Set(value As String)
            mtpmCodESocial = value
        End Set
    End Property

    Public Property FichaRegistro() As Short
        Get
            FichaRegistro = mtpmFichaRegistro
        End Get
        Set(ByVal Value As Short)
            mtpmFichaRegistro = Value
        End Set
    End Property
    Public Property Reserva() As String
        Get
            Reserva = mtpmReserva
        End Get
        Set(ByVal Value As String)
            mtpmReserva = Value
        End Set
    End Property
    ''' <summary>
    ''' Only stores the connection; it does not change the total-set mode.
    ''' </summary>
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

    ''' <summary>
    ''' Requires BD; closes any earlier recordset, builds a single-row or full-table query from
    ''' mvarTotalSet, then loads the first row. Example: TotalSet False and CodTipMovim 10 gives
    ''' SELECT * FROM TIPO_MOVIMENTACAO WHERE tpmCodTipMovim = '10'.
    ''' </summary>
    Public Sub MontaSet()

        Dim sSQL As String

        sSQL = ""

        If mvarCn Is Nothing Then
            MsgBox6("oTipoMovim:Banco de Dados não informado!", MsgBoxStyle.Critical, "Método: MontaSet")
            mvarRetorno = 2
            Exit Sub
        End If

        On Error GoTo MontaSet_Err

        If Not mvarDset Is Nothing AndAlso mvarDset.State <> ObjectStateEnum.adStateClosed Then mvarDset.Close()

        sSQL = "SELECT * FROM TIPO_MOVIMENTACAO"

        If Not mvarTotalSet Then
            sSQL = sSQL & " WHERE tpmCodTipMovim = '" & Replace(mtpmCodTipMovim, "'", "''") & "'"
        Else
            sSQL = sSQL & " ORDER BY tpmCodTipMovim"
        End If

        mvarDset = mvarCn.Execute(sSQL, Options:=0)

        ' With no rows Retorno is 1 and the properties keep their earlier values.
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
    ''' A mode of 1 inserts a new row and is refused with Retorno 15 if the code already exists; any
    ''' other mode updates and is refused with Retorno 45 if it does not. Refusals skip the write
    ''' and still reach the cleanup label.
    ''' </summary>
    Public Sub Salva(ByVal pModo As Short)

        Dim sSQL As String
        Dim pdset As ADODB.Recordset
        Dim pExiste As Short

        sSQL = ""

        On Error GoTo Salva_Err

        sSQL = "SELECT * FROM TIPO_MOVIMENTACAO"
        sSQL = sSQL & " WHERE "
        sSQL = sSQL & " tpmCodTipMovim ='" & Replace(mtpmCodTipMovim, "'", "''") & "'"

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

        If pExiste = 1 Then
            sSQL = "INSERT INTO TIPO_MOVIMENTACAO("
            sSQL = sSQL & " tpmCodTipMovim,"
            sSQL = sSQL & " tpmDenominacao,"
            sSQL = sSQL & " tpmFichaRegistro,"
            sSQL = sSQL & "tpmReserva,"
            sSQL = sSQL & "tpmCodFGTS,"
            sSQL = sSQL & "tpmCodRAIS,"
            sSQL = sSQL & "tpmCodCAGED, tpmCodESocial)"

            sSQL = sSQL & " VALUES ("
            sSQL = sSQL & "'" & Replace(mtpmCodTipMovim, "'", "''") & "',"
            sSQL = sSQL & "'" & CR_fCheckTexto(mtpmDenominacao) & "',"
            ' FichaRegistro goes in as a bare number; the text columns are quoted, with
            ' Denominacao and Reserva passed through CR_fCheckTexto and the code columns only
            ' having quotes doubled.
            sSQL = sSQL & mtpmFichaRegistro & ","
            sSQL = sSQL & "'" & CR_fCheckTexto(mtpmReserva) & "',"
            sSQL = sSQL & "'" & Replace(mtpmCodFGTS, "'", "''") & "',"
            sSQL = sSQL & "'" & Replace(mtpmCodRAIS, "'", "''") & "',"
            sSQL = sSQL & "'" & Replace(mtpmCodCAGED, "'", "''") & "',"
            sSQL = sSQL & "'" & Replace(mtpmCodESocial, "'", "''") & "')"

        Else
            sSQL = "UPDATE TIPO_MOVIMENTACAO SET "
            sSQL = sSQL & "tpmDenominacao ='" & CR_fCheckTexto(mtpmDenominacao) & "',"
            sSQL = sSQL & "tpmFichaRegistro = " & mtpmFichaRegistro & ","
            sSQL = sSQL & "tpmReserva ='" & CR_fCheckTexto(mtpmReserva) & "',"
            sSQL = sSQL & "tpmCodFGTS ='" & Replace(mtpmCodFGTS, "'", "''") & "',"
            sSQL = sSQL & "tpmCodRAIS ='" & Replace(mtpmCodRAIS, "'", "''") & "',"
            sSQL = sSQL & "tpmCodCAGED ='" & Replace(mtpmCodCAGED, "'", "''") & "',"
            sSQL = sSQL & "tpmCodESocial ='" & Replace(mtpmCodESocial, "'", "''") & "'"

            ' The code column is not in the SET list, so an update cannot rename the key.
            sSQL = sSQL & " WHERE "
            sSQL = sSQL & " tpmCodTipMovim ='" & Replace(mtpmCodTipMovim, "'", "''") & "'"
        End If

        mvarCn.Execute(sSQL)

        mvarRetorno = 0

' Common exit for success, refusal and errors; the error handler resumes here so the lookup
' recordset is always closed.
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
    End Sub

    ''' <summary>
    ''' Moves the current row into the fields, replacing NULL with an empty string or 0; any read
    ''' error is reported and leaves Retorno 2, with the fields read before the failure already
    ''' overwritten.
    ''' </summary>
    Private Sub sMoveDados()

        On Error GoTo sMoveDados_Err

        If mvarDset Is Nothing Then
            mvarRetorno = 1
            Exit Sub
        End If

        If mvarDset.EOF Then
            mvarRetorno = 1
            Exit Sub
        End If

        With mvarDset
            If IsDBNull(.Fields("tpmCodTipMovim").Value) Then
                mtpmCodTipMovim = ""
            Else
                mtpmCodTipMovim = .Fields("tpmCodTipMovim").Value
            End If
            If IsDBNull(.Fields("tpmDenominacao").Value) Then
                mtpmDenominacao = ""
            Else
                mtpmDenominacao = .Fields("tpmDenominacao").Value
            End If
            If IsDBNull(.Fields("tpmFichaRegistro").Value) Then
                mtpmFichaRegistro = 0
            Else
                mtpmFichaRegistro = .Fields("tpmFichaRegistro").Value
            End If
            If IsDBNull(.Fields("tpmReserva").Value) Then
                mtpmReserva = ""
            Else
                mtpmReserva = .Fields("tpmReserva").Value
            End If
            If IsDBNull(.Fields("tpmCodFGTS").Value) Then
                mtpmCodFGTS = ""
            Else
                mtpmCodFGTS = .Fields("tpmCodFGTS").Value
            End If
            If IsDBNull(.Fields("tpmCodRAIS").Value) Then
                mtpmCodRAIS = ""
            Else
                mtpmCodRAIS = .Fields("tpmCodRAIS").Value
            End If
            If IsDBNull(.Fields("tpmCodCAGED").Value) Then
                mtpmCodCAGED = ""
            Else
                mtpmCodCAGED = .Fields("tpmCodCAGED").Value
            End If
            If IsDBNull(.Fields("tpmCodESocial").Value) Then
                mtpmCodESocial = ""
            Else
                mtpmCodESocial = .Fields("tpmCodESocial").Value
            End If
        End With

        mvarRetorno = 0

        Exit Sub

sMoveDados_Err:
        CR_TrataErros(Err.Number, Err.Description, 0, "Método: MoveDados")
        mvarRetorno = 2

    End Sub

    ''' <summary>
    ''' Deletes the row for the current code; Retorno 0 only means the statement ran, not that a row
    ''' was removed.
    ''' </summary>
    Public Sub Exclui()

        Dim sSQL As String

        sSQL = ""

        On Error GoTo Exclui_Err

        sSQL = "DELETE FROM TIPO_MOVIMENTACAO WHERE"
        sSQL = sSQL & " tpmCodTipMovim = '" & Replace(mtpmCodTipMovim, "'", "''") & "'"

        mvarCn.Execute(sSQL)

        mvarRetorno = 0

        Exit Sub

Exclui_Err:
        CR_TrataErros(Err.Number, Err.Description, 0, "Método: Exclui")
        mvarRetorno = 2

    End Sub


    ''' <summary>
    ''' Steps to the next row and reloads the properties; under On Error Resume Next any failure is
    ''' swallowed, and Retorno 1 marks the end of the data.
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
    ''' Releases only the recordset; the connection belongs to whoever assigned BD.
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
    ''' String fields start empty so the properties read as empty strings before any row is loaded.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        mvarCn = Nothing
        mvarDset = Nothing

        mtpmCodTipMovim = ""
        mtpmDenominacao = ""
        mtpmReserva = ""
        mtpmCodFGTS = ""
        mtpmCodRAIS = ""
        mtpmCodCAGED = ""
        mtpmCodESocial = ""

        Class_Initialize_VB6()
    End Sub

    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        ' Não alterar este código. Coloque o código de limpeza em Dispose(ByVal disposing As Boolean).
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        Class_Terminate_VB6()
    End Sub

End Class
