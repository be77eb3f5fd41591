' Maintains TRN_CARGO_CURSO links between a company's position (tccCodEmpresa, tccCodCargo) and a
' course identified by its own company and code. It reads those links joined with TRN_CURSO to get
' the course title and training flag. MontaSet lists one link or, with TotalSet, every course of
' the position; MontaSetEsp does the same but keeps only courses with crsExigido = 1. Both leave a
' recordset that LeProximo walks and sMoveDados copies into the properties. Salva and Exclui work
' on the four key columns, and CalcNroRegs counts the position's courses through a parameterised
' command. Retorno reports 0 success, 1 no row or end of set, 2 missing connection or error, 15
' and 45 for conflicting inserts or updates.
Option Strict Off
Option Explicit On

Imports ADODB
Friend Class o76TreinDoCargo
    Implements System.IDisposable

    Private mvarCn As ADODB.Connection
    Private mvarDset As ADODB.Recordset
    Private mvarRetorno As Short
    ''' <summary>
    ''' True lists every course of the position; False lists only the course in mtccCodEmpCurso and
    ''' mtccCodCurso. New leaves it False, but setting BD turns it True, so TotalSet = False has to
    ''' come after BD.
    ''' </summary>
    Private mvarTotalSet As Boolean
    Private mvarTipoBanco As Short
    Private mvarNroRegs As Integer

    Private mtccCodEmpresa As String
    Private mtccCodCargo As String
    Private mtccCodEmpCurso As String
    Private mtccCodCurso As String
    ''' <summary>
    ''' Course title, filled only by sMoveDados and exposed read-only as TituloCurso.
    ''' </summary>
    Private mcrsDenominacao As String
    ''' <summary>
    ''' Loaded from crsTreinamento. The setter changes only this object, since Salva writes the link
    ''' columns alone.
    ''' </summary>
    Private mcrsTreinamento As Short

    Public Property CodEmpresa() As String
        Get
            CodEmpresa = mtccCodEmpresa
        End Get
        Set(ByVal Value As String)
            mtccCodEmpresa = Value
        End Set
    End Property

    Public Property CodCargo() As String
        Get
            CodCargo = mtccCodCargo
        End Get
        Set(ByVal Value As String)
            mtccCodCargo = Value
        End Set
    End Property

    Public Property CodEmpCurso() As String
        Get
            CodEmpCurso = mtccCodEmpCurso
        End Get
        Set(ByVal Value As String)
            mtccCodEmpCurso = Value
        End Set
    End Property

    Public Property CodCurso() As String
        Get
            CodCurso = mtccCodCurso
        End Get
        Set(ByVal Value As String)
            mtccCodCurso = Value
        End Set
    End Property

    Public ReadOnly Property TituloCurso() As String
        Get
            TituloCurso = mcrsDenominacao
        End Get
    End Property

    Public Property Treinamento() As Short
        Get
            Treinamento = mcrsTreinamento
        End Get
        Set(ByVal Value As Short)
            mcrsTreinamento = Value
        End Set
    End Property

    Public Property BD() As ADODB.Connection
        Get
            BD = mvarCn
        End Get
        Set(ByVal vData As ADODB.Connection)
            mvarCn = vData
            mvarTotalSet = True
        End Set
    End Property

    Public ReadOnly Property Retorno() As Short
        Get
            Retorno = mvarRetorno
        End Get
    End Property

    Public ReadOnly Property NroRegistros() As Integer
        Get
            NroRegistros = mvarNroRegs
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
    ''' Doubles single quotes so a key fits in a quoted SQL literal, e.g. X'Y becomes X''Y; Nothing
    ''' gives an empty string.
    ''' </summary>
    Private Function fTextoSql(ByVal pValor As String) As String
        If pValor Is Nothing Then Return ""
        Return pValor.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Joins links to courses on course code and course company. Full mode has no
    ''' ORDER BY, so row order is whatever the database returns.
    ''' </summary>
    Public Sub MontaSet()
        Dim Sql As String = ""

        On Error GoTo Trata_Erro

        If mvarCn Is Nothing Then
            CR77Lib.oErr.CR_ExibeErros(1002, "", 16, "Método: " & "MontaSet", 1)
            mvarRetorno = 2
            Exit Sub
        End If

        ' A still-open previous set is closed and dropped before the query. If the query then
        ' fails, LeProximo reports 1 instead of reading stale rows.
        If Not mvarDset Is Nothing Then
            If mvarDset.State <> ObjectStateEnum.adStateClosed Then mvarDset.Close()
        End If
        mvarDset = Nothing


        Sql = "SELECT TRN_CARGO_CURSO.*, TRN_CURSO.*"
        Sql = Sql & " FROM TRN_CARGO_CURSO, TRN_CURSO"
        Sql = Sql & " WHERE "
        Sql = Sql & " tccCodEmpresa ='" & fTextoSql(mtccCodEmpresa) & "'"
        Sql = Sql & " AND tccCodCargo = '" & fTextoSql(mtccCodCargo) & "'"
        ' The join is on course code and on the link's course company.
        Sql = Sql & " AND tccCodCurso=crsCodCurso"
        Sql = Sql & " AND tccCodEmpCurso=crsCodEmpresa"

        ' Single mode also matches the course company and code, narrowing the result to one link;
        ' both values must be set.
        If Not mvarTotalSet Then
            Sql = Sql & " AND tccCodEmpCurso ='" & fTextoSql(mtccCodEmpCurso) & "'"
            Sql = Sql & " AND tccCodCurso ='" & fTextoSql(mtccCodCurso) & "'"
        End If

        mvarDset = mvarCn.Execute(Sql, , 0)
        ' When no link matches, Retorno is 1 and the properties keep their previous values.
        If mvarDset.EOF Then
            mvarRetorno = 1
            Exit Sub
        End If

        sMoveDados()

        Exit Sub
Trata_Erro:
        CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Método: " & "MontaSet", 0)
        mvarRetorno = 2

    End Sub

    ''' <summary>
    ''' Follows the same flow as MontaSet but adds the filter crsExigido = 1. In full mode it also
    ''' orders by course company, then course code, so LeProximo walks the required courses in that
    ''' order.
    ''' </summary>
    Public Sub MontaSetEsp()
        Dim Sql As String = ""

        On Error GoTo Trata_Erro

        If mvarCn Is Nothing Then
            CR77Lib.oErr.CR_ExibeErros(1002, "", 16, "Método: " & "MontaSetEsp", 1)
            mvarRetorno = 2
            Exit Sub
        End If

        If Not mvarDset Is Nothing Then
            If mvarDset.State <> ObjectStateEnum.adStateClosed Then mvarDset.Close()
        End If
        mvarDset = Nothing

        Sql = "SELECT * FROM TRN_CARGO_CURSO, TRN_CURSO"
        Sql = Sql & " WHERE "
        Sql = Sql & " tccCodEmpresa ='" & fTextoSql(mtccCodEmpresa) & "'"
        Sql = Sql & " AND tccCodCargo = '" & fTextoSql(mtccCodCargo) & "'"
        Sql = Sql & " AND tccCodCurso=crsCodCurso"
        ' As in MontaSet, the course company is joined to the link's course company.
        Sql = Sql & " AND tccCodEmpCurso=crsCodEmpresa"
        Sql = Sql & " AND crsExigido= 1"
        If Not mvarTotalSet Then
            Sql = Sql & " AND tccCodEmpCurso ='" & fTextoSql(mtccCodEmpCurso) & "'"
            Sql = Sql & " AND tccCodCurso ='" & fTextoSql(mtccCodCurso) & "'"
        Else
            ' ORDER BY is appended after every condition because it must end the statement.
            Sql = Sql & " ORDER BY tccCodEmpCurso, tccCodCurso ASC"
        End If

        mvarDset = mvarCn.Execute(Sql, , 0)
        If mvarDset.EOF Then
            mvarRetorno = 1
            Exit Sub
        End If

        sMoveDados()

        Exit Sub
Trata_Erro:
        CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Método: " & "MontaSet", 0)
        mvarRetorno = 2

    End Sub

    ''' <summary>
    ''' Checks existence with its own query on all four keys, so no separate lookup is needed first.
    ''' pModo 1 inserts; any other value counts as an update.
    ''' </summary>
    Public Sub Salva(ByVal pModo As Short)
        On Error GoTo Trata_Erro
        Dim xModo As Short
        Dim Sql As String
        Dim lRs As ADODB.Recordset
        Dim lVazio As Boolean

        Sql = "SELECT * FROM TRN_CARGO_CURSO"
        Sql = Sql & " WHERE "
        Sql = Sql & " tccCodEmpresa ='" & fTextoSql(mtccCodEmpresa) & "'"
        Sql = Sql & " AND tccCodCargo = '" & fTextoSql(mtccCodCargo) & "'"
        Sql = Sql & " AND tccCodEmpCurso ='" & fTextoSql(mtccCodEmpCurso) & "'"
        Sql = Sql & " AND tccCodCurso ='" & fTextoSql(mtccCodCurso) & "'"

        ' The check recordset is closed before branching, so the early exits leave nothing open.
        lRs = mvarCn.Execute(Sql, , 0)
        lVazio = lRs.EOF
        lRs.Close()
        ' Traced: link absent with pModo 1 inserts; absent with pModo 0 gives Retorno 45; present
        ' with pModo 1 gives 15. Present with pModo 0 runs no statement, because every column
        ' written is part of the key, and ends with Retorno 0.
        If lVazio Then
            If pModo = 1 Then
                xModo = 1
            Else
                mvarRetorno = 45
                Exit Sub
            End If
        Else
            If pModo = 1 Then
                mvarRetorno = 15
                Exit Sub
            Else
                xModo = 0
            End If
        End If


        If xModo = 1 Then

            Sql = "INSERT INTO TRN_CARGO_CURSO("
            Sql = Sql & "tccCodEmpresa,"
            Sql = Sql & "tccCodCargo,"
            Sql = Sql & "tccCodEmpCurso,"
            Sql = Sql & "tccCodCurso)"

            Sql = Sql & " VALUES ("
            Sql = Sql & "'" & fTextoSql(mtccCodEmpresa) & "',"
            Sql = Sql & "'" & fTextoSql(mtccCodCargo) & "',"
            Sql = Sql & "'" & fTextoSql(mtccCodEmpCurso) & "',"
            Sql = Sql & "'" & fTextoSql(mtccCodCurso) & "')"

            mvarCn.Execute(Sql, , -1)
        End If

        mvarRetorno = 0

Trata_Fim:
        Exit Sub
Trata_Erro:
        ' There is no retry path here; any error ends with Retorno 2.
        CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Método: " & "Salva", 0)
        mvarRetorno = 2
        Resume Trata_Fim

    End Sub

    ''' <summary>
    ''' Returns the count directly, without touching Retorno or the open set, and ignores TotalSet
    ''' and the course properties. An empty result and an error both give 0.
    ''' </summary>
    Public Function CalcNroRegs() As Integer
        Dim ldset As ADODB.Recordset = Nothing

        On Error GoTo Trata_Erro

        Dim Sql As String
        ' Counts the courses of the position that MontaSet lists with TotalSet.
        Sql = "SELECT COUNT(*) FROM TRN_CARGO_CURSO, TRN_CURSO WHERE tccCodEmpresa = ? AND tccCodCargo = ? AND tccCodCurso=crsCodCurso AND tccCodEmpCurso=crsCodEmpresa"

        ' ADO binds ? placeholders by position, so the parameters must be appended in placeholder
        ' order: company first, then position.
        Dim oCmd As New ADODB.Command
        oCmd.ActiveConnection = mvarCn
        oCmd.CommandText = Sql
        oCmd.Parameters.Append(oCmd.CreateParameter("tccCodEmpresa", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, 255, mtccCodEmpresa))
        oCmd.Parameters.Append(oCmd.CreateParameter("tccCodCargo", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, 255, mtccCodCargo))
        ldset = oCmd.Execute()
        If ldset.EOF Then
            CalcNroRegs = 0
        Else
            ' COUNT(*) yields a single row, so its first column holds the total.
            CalcNroRegs = ldset.Fields(0).Value
        End If

Trata_Fim:
        ldset = Nothing
        Exit Function
Trata_Erro:
        CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Método: " & "CalcNroRegs", 0)
        CalcNroRegs = 0
        Resume Trata_Fim
    End Function

    ''' <summary>
    ''' Reads both link and course columns, so it needs the joined set from MontaSet or MontaSetEsp.
    ''' A set lacking crsTituloCurso falls into the error path with Retorno 2.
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

        ' Prefixing "" turns the field value into text for the String field.
        mcrsDenominacao = "" & mvarDset.Fields("crsTituloCurso").Value

        If IsDBNull(mvarDset.Fields("tccCodEmpresa").Value) Then
            mtccCodEmpresa = ""
        Else
            mtccCodEmpresa = mvarDset.Fields("tccCodEmpresa").Value
        End If

        If IsDBNull(mvarDset.Fields("tccCodCargo").Value) Then
            mtccCodCargo = ""
        Else
            mtccCodCargo = mvarDset.Fields("tccCodCargo").Value
        End If

        If IsDBNull(mvarDset.Fields("tccCodEmpCurso").Value) Then
            mtccCodEmpCurso = ""
        Else
            mtccCodEmpCurso = mvarDset.Fields("tccCodEmpCurso").Value
        End If

        If IsDBNull(mvarDset.Fields("tccCodCurso").Value) Then
            mtccCodCurso = ""
        Else
            mtccCodCurso = mvarDset.Fields("tccCodCurso").Value
        End If

        If IsDBNull(mvarDset.Fields("crsTreinamento").Value) Then
            mcrsTreinamento = 0
        Else
            mcrsTreinamento = mvarDset.Fields("crsTreinamento").Value
        End If

        mvarRetorno = 0

        Exit Sub
Trata_Erro:
        CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Método: " & "MoveDados", 0)
        mvarRetorno = 2
    End Sub

    ''' <summary>
    ''' Removes the one link matched on all four keys, leaving TRN_CURSO untouched. Retorno is 0
    ''' whether or not a row was deleted.
    ''' </summary>
    Public Sub Exclui()
        Dim Sql As String = ""

        On Error GoTo Trata_Erro

        Sql = "DELETE FROM TRN_CARGO_CURSO"

        Sql = Sql & " WHERE "
        Sql = Sql & " tccCodEmpresa ='" & fTextoSql(mtccCodEmpresa) & "'"
        Sql = Sql & " AND tccCodCargo = '" & fTextoSql(mtccCodCargo) & "'"
        Sql = Sql & " AND tccCodEmpCurso ='" & fTextoSql(mtccCodEmpCurso) & "'"
        Sql = Sql & " AND tccCodCurso ='" & fTextoSql(mtccCodCurso) & "'"

        mvarCn.Execute(Sql, , -1)

        mvarRetorno = 0

        Exit Sub
Trata_Erro:
        CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Método: " & "Exclui", 0)
        mvarRetorno = 2
    End Sub

    ''' <summary>
    ''' Moves to the next row of the set from MontaSet or MontaSetEsp and loads it; Retorno 1 means
    ''' the end or no set. Errors in MoveNext are skipped, while sMoveDados reports its own as 2.
    ''' </summary>
    Public Sub LeProximo()
        On Error Resume Next

        If mvarDset Is Nothing Then
            mvarRetorno = 1
        Else
            mvarDset.MoveNext()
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
    ''' Closes the recordset, skipping any error from Close, then drops the reference; Dispose
    ''' reaches cleanup through this.
    ''' </summary>
    Private Sub Class_Terminate_VB6()
        On Error Resume Next
        If Not mvarDset Is Nothing Then
            mvarDset.Close()
        End If
        mvarDset = Nothing
    End Sub


    ''' <summary>
    ''' Keys start as empty strings rather than Nothing, and TotalSet stays False until BD is
    ''' assigned.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        mvarCn = Nothing
        mvarDset = Nothing

        mtccCodEmpresa = ""
        mtccCodCargo = ""
        mtccCodEmpCurso = ""
        mtccCodCurso = ""
        mcrsDenominacao = ""
        Class_Initialize_VB6()
    End Sub

    ' IDisposable
    Overloads Sub Dispose() Implements System.IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        Class_Terminate_VB6()
    End Sub

End Class
