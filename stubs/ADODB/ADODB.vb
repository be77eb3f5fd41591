' Stand-in for Microsoft ADO (ADODB, COM): hands the SQL on to MariaDB through MySqlConnector.
Imports MySqlConnector
Imports System.Linq
Imports System.Text.RegularExpressions

Namespace ADODB

    Public Enum ObjectStateEnum
        adStateClosed = 0
        adStateOpen = 1
    End Enum

    Public Enum CursorLocationEnum
        adUseClient = 3
    End Enum

    Public Enum CursorTypeEnum
        adOpenForwardOnly = 0
    End Enum

    Public Enum CommandTypeEnum
        adCmdUnspecified = -1
        adCmdText = 1
    End Enum

    Public Enum DataTypeEnum
        adInteger = 3
        adVarChar = 200
        adLongVarBinary = 205
    End Enum

    Public Enum ParameterDirectionEnum
        adParamInput = 1
    End Enum

    Public Class Connection
        Private mCn As MySqlConnection
        Private mTr As MySqlTransaction

        ''' <summary>
        ''' Stored only; rows are always read whole when a query runs, whatever is set, where ADO
        ''' defaults to a server cursor.
        ''' </summary>
        Public Property CursorLocation As CursorLocationEnum
        Public Property ConnectionTimeout As Integer = 15

        Public ReadOnly Property State As ObjectStateEnum
            Get
                Return If(mCn IsNot Nothing AndAlso mCn.State = ConnectionState.Open, ObjectStateEnum.adStateOpen, ObjectStateEnum.adStateClosed)
            End Get
        End Property

        ''' <summary>Keys MySqlConnector does not know (Provider, ...) are left out, as ADO hands them to its provider.</summary>
        Public Sub Open(Optional ByVal ConnectionString As String = "")
            Dim given As New Common.DbConnectionStringBuilder With {.ConnectionString = ConnectionString}
            Dim csb As New MySqlConnectionStringBuilder
            For Each k As String In given.Keys
                Try
                    csb(k) = given(k)
                Catch ex As ArgumentException
                End Try
            Next
            csb.ConnectionTimeout = CUInt(ConnectionTimeout)
            ' A backslash in a string literal is a plain character for SQL Server, as the code writes it.
            csb.NoBackslashEscapes = True
            ' Opening an open connection replaces it here without error, where ADO raises error
            ' 3705.
            mCn = New MySqlConnection(csb.ConnectionString)
            mCn.Open()
            Run("SET SESSION sql_mode = CONCAT(@@sql_mode, ',NO_BACKSLASH_ESCAPES')", Nothing, 0)
        End Sub

        Public Sub Close()
            If State = ObjectStateEnum.adStateClosed Then Err.Raise(3704, "ADODB.Connection", "Operation is not allowed when the object is closed.")
            ' An open transaction is dropped here without error, where ADO raises an error for
            ' Close during a transaction.
            mCn.Close()
            mTr = Nothing
        End Sub

        ''' <summary>A query gives an open Recordset; any other statement a closed one and its row count in RecordsAffected.</summary>
        Public Function Execute(ByVal CommandText As String, Optional ByRef RecordsAffected As Object = Nothing, Optional ByVal Options As Integer = CommandTypeEnum.adCmdUnspecified) As Recordset
            Dim n As Integer
            ' Options is ignored and CommandText always runs as SQL text, where ADO may take it as
            ' a table or procedure name according to that flag.
            Execute = Run(CommandText, Nothing, n)
            RecordsAffected = n
        End Function

        Public Sub BeginTrans()
            mTr = mCn.BeginTransaction()
        End Sub

        Public Sub CommitTrans()
            mTr.Commit()
            mTr = Nothing
        End Sub

        Public Sub RollbackTrans()
            mTr.Rollback()
            mTr = Nothing
        End Sub

        Friend Function Run(ByVal sql As String, ByVal params As Parameters, ByRef affected As Integer) As Recordset
            If State = ObjectStateEnum.adStateClosed Then Err.Raise(3704, "ADODB.Connection", "Operation is not allowed when the object is closed.")
            Using cmd As New MySqlCommand(ForMariaDB(sql), mCn, mTr)
                If params IsNot Nothing Then
                    For Each p As Parameter In params
                        cmd.Parameters.Add(New MySqlParameter With {.Value = If(p.Value Is Nothing, DBNull.Value, p.Value)})
                    Next
                End If
                Using rd = cmd.ExecuteReader()
                    Dim rs As New Recordset
                    If rd.FieldCount > 0 Then rs.Load(rd)
                    Do While rd.NextResult() : Loop
                    affected = rd.RecordsAffected
                    Return rs
                End Using
            End Using
        End Function

        ''' <summary>The SQL Server forms the code sends for BDClasse 2 that MariaDB reads otherwise: SELECT TOP n.</summary>
        Private Shared Function ForMariaDB(ByVal sql As String) As String
            Dim m = Regex.Match(sql, "^\s*SELECT\s+(DISTINCT\s+)?TOP\s+(\d+)\s", RegexOptions.IgnoreCase)
            If Not m.Success Then Return sql
            Return "SELECT " & m.Groups(1).Value & sql.Substring(m.Length) & " LIMIT " & m.Groups(2).Value
        End Function
    End Class

    ''' <summary>The rows are read whole when the query runs, so other statements can run on the connection while it is walked.</summary>
    Public Class Recordset
        Private mFields As Fields
        Friend mRows As New List(Of Object())
        Friend mPos As Integer
        Private mOpen As Boolean

        Friend Sub Load(ByVal rd As MySqlDataReader)
            mFields = New Fields(Me, rd)
            Do While rd.Read()
                Dim row(rd.FieldCount - 1) As Object
                rd.GetValues(row)
                mRows.Add(row)
            Loop
            mOpen = True
        End Sub

        Public ReadOnly Property State As ObjectStateEnum
            Get
                Return If(mOpen, ObjectStateEnum.adStateOpen, ObjectStateEnum.adStateClosed)
            End Get
        End Property

        Public ReadOnly Property Fields As Fields
            Get
                CheckOpen()
                Return mFields
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal Index As Object) As Field
            Get
                Return Fields(Index)
            End Get
        End Property

        Public ReadOnly Property EOF As Boolean
            Get
                CheckOpen()
                Return mPos >= mRows.Count
            End Get
        End Property

        Public Sub MoveNext()
            If EOF Then Err.Raise(3021, "ADODB.Recordset", "Either BOF or EOF is True, or the current record has been deleted. Requested operation requires a current record.")
            mPos += 1
        End Sub

        Public Sub Close()
            CheckOpen()
            mOpen = False
            mRows.Clear()
        End Sub

        Private Sub CheckOpen()
            If Not mOpen Then Err.Raise(3704, "ADODB.Recordset", "Operation is not allowed when the object is closed.")
        End Sub
    End Class

    Public Class Fields
        Implements IEnumerable
        Private mList As New List(Of Field)
        Private mByName As New Dictionary(Of String, Field)(StringComparer.OrdinalIgnoreCase)

        Friend Sub New(ByVal rs As Recordset, ByVal rd As MySqlDataReader)
            For i As Integer = 0 To rd.FieldCount - 1
                Dim f As New Field(rs, i, rd.GetName(i))
                mList.Add(f)
                If Not mByName.ContainsKey(f.Name) Then mByName.Add(f.Name, f)
            Next
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return mList.Count
            End Get
        End Property

        ''' <summary>By position from 0 or by name without regard to case.</summary>
        Default Public ReadOnly Property Item(ByVal Index As Object) As Field
            Get
                Dim f As Field = Nothing
                If TypeOf Index Is String Then
                    mByName.TryGetValue(CStr(Index), f)
                ElseIf CInt(Index) >= 0 AndAlso CInt(Index) < mList.Count Then
                    f = mList(CInt(Index))
                End If
                If f Is Nothing Then Err.Raise(3265, "ADODB.Fields", "Item cannot be found in the collection corresponding to the requested name or ordinal.")
                Return f
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return mList.GetEnumerator()
        End Function
    End Class

    Public Class Field
        Private mRs As Recordset
        Private mIdx As Integer
        Public ReadOnly Property Name As String

        Friend Sub New(ByVal rs As Recordset, ByVal idx As Integer, ByVal fname As String)
            mRs = rs : mIdx = idx : Name = fname
        End Sub

        ''' <summary>The column of the current row; DBNull where it is NULL.</summary>
        Public ReadOnly Property Value As Object
            Get
                If mRs.EOF Then Err.Raise(3021, "ADODB.Field", "Either BOF or EOF is True, or the current record has been deleted. Requested operation requires a current record.")
                Return mRs.mRows(mRs.mPos)(mIdx)
            End Get
        End Property

        ''' <summary>Length of the value: bytes of a binary, characters of a text.</summary>
        Public ReadOnly Property ActualSize As Integer
            Get
                ' A number or a date gives the length of its text here, where ADO gives the stored
                ' size in bytes, such as 4 for adInteger.
                Dim v = Value
                If TypeOf v Is Byte() Then Return DirectCast(v, Byte()).Length
                Return If(IsDBNull(v), 0, CStr(v).Length)
            End Get
        End Property
    End Class

    Public Class Command
        Public Property ActiveConnection As Connection
        Public Property CommandText As String = ""
        Public Property CommandType As CommandTypeEnum = CommandTypeEnum.adCmdUnspecified
        Public ReadOnly Property Parameters As New Parameters

        ''' <summary>Every parameter the code makes is an input that fills one ? in order; its type follows its value.</summary>
        Public Function CreateParameter(Optional ByVal Name As String = "", Optional ByVal Type As DataTypeEnum = 0, Optional ByVal Direction As ParameterDirectionEnum = ParameterDirectionEnum.adParamInput, Optional ByVal Size As Integer = 0, Optional ByVal Value As Object = Nothing) As Parameter
            Return New Parameter With {.Value = Value}
        End Function

        ''' <summary>The parameters fill the ? marks of CommandText in the order they were appended.</summary>
        Public Function Execute() As Recordset
            ' CommandType is ignored here: CommandText always runs as SQL text, unlike ADO with
            ' adCmdStoredProc.
            Return ActiveConnection.Run(CommandText, Parameters, 0)
        End Function
    End Class

    Public Class Parameters
        Inherits List(Of Parameter)

        Public Sub Append(ByVal Param As Parameter)
            Add(Param)
        End Sub
    End Class

    Public Class Parameter
        ''' <summary>
        ''' Friend, so the calling code cannot read it back, where ADO's Value is a public
        ''' read-write property.
        ''' </summary>
        Friend Value As Object

        ''' <summary>Adds the bytes to the end of a binary value.</summary>
        Public Sub AppendChunk(ByVal Data As Object)
            ' The first chunk is added after any bytes already set by CreateParameter, where ADO's
            ' first AppendChunk overwrites them; a text chunk fails the cast here, though ADO also
            ' takes long text.
            Value = If(TypeOf Value Is Byte(), DirectCast(Value, Byte()), New Byte() {}).Concat(DirectCast(Data, Byte())).ToArray()
        End Sub
    End Class

End Namespace
