' Keeps one salary-grade history row of HIST_SALARIO_GRADE in memory and loads, checks, inserts,
' updates and deletes it through a caller-supplied ADO connection. The row key is person code,
' change date and change type. Every statement can be prefixed with a schema name given through
' BDEsquema. The call order is the same as in the disciplinary-history class: set BD, TipoBanco
' and the key, then use MontaSet and LeProximo to read, or BuscaChave followed by Salva to write.
' Outcomes are reported through Retorno.
Option Strict Off
Option Explicit On

Imports CR77Lib.oLib
Imports CR77Lib.oErr
Imports VBLibrary.VB6Methods

Friend Class o76HistoricoGrade
    Implements System.IDisposable

    ''' <summary>
    ''' Set by BuscaChave to whether the key row exists; Salva uses it to choose between insert and
    ''' update or to refuse the write.
    ''' </summary>
    Private mvarChaveExiste As Boolean
    ''' <summary>
    ''' True after a BuscaChave without error, and Salva refuses to write while it is False. An
    ''' early exit on a missing TipoBanco leaves it unchanged.
    ''' </summary>
    Private mvarBuscaChave As Boolean
    Private mvarCn As ADODB.Connection
    Private mvarDset As ADODB.Recordset
    ''' <summary>
    ''' Outcome codes: 0 done, 1 no row or no more rows, 2 missing setup or error, 15 insert with an
    ''' existing key, 45 update without one.
    ''' </summary>
    Private mvarRetorno As Short
    ''' <summary>
    ''' True loads every row of the person, and False only the row matching change date and type.
    ''' Setting BD turns it back to True, so assign TotalSet after BD.
    ''' </summary>
    Private mvarTotalSet As Boolean
    Private mvarOrdemSet As Short
    Private mvarTipoBanco As Short = -1

    ''' <summary>
    ''' Schema prefix placed before the table name in every statement; an empty value leaves the
    ''' table unqualified.
    ''' </summary>
    Private mvarBDEsquema As String = ""

    Private mhsgCodPessoa As Integer
    ''' <summary>
    ''' Object so it can hold either a date or the "" that sMoveDados stores for a NULL column.
    ''' </summary>
    Private mhsgDataAlteracao As Object
    Private mhsgTipoAlteracao As String = ""
    Private mhsgCondicao As String = ""

    Public Property CodPessoa() As Integer
        Get
            CodPessoa = mhsgCodPessoa
        End Get
        Set(ByVal Value As Integer)
            mhsgCodPessoa = Value
        End Set
    End Property
    Public Property DataAlteracao() As Object
        Get
            DataAlteracao = mhsgDataAlteracao
        End Get
        Set(ByVal Value As Object)
            mhsgDataAlteracao = Value
        End Set
    End Property
    Public Property TipoAlteracao() As String
        Get
            TipoAlteracao = mhsgTipoAlteracao
        End Get
        Set(ByVal Value As String)
            mhsgTipoAlteracao = Value
        End Set
    End Property

    Public Property Condicao() As String
        Get
            Condicao = mhsgCondicao
        End Get
        Set(ByVal Value As String)
            mhsgCondicao = Value
        End Set
    End Property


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
    Public WriteOnly Property OrdemSet() As Short
        Set(ByVal Value As Short)
            mvarOrdemSet = Value
        End Set
    End Property

    Public WriteOnly Property BDEsquema() As String
        Set(ByVal Value As String)
            mvarBDEsquema = Value
            ' A trailing dot is added when missing, so "RH" and "RH." both produce
            ' "RH.HIST_SALARIO_GRADE". An empty string stays empty.
            If mvarBDEsquema <> "" Then
                If Right(mvarBDEsquema, 1) <> "." Then
                    mvarBDEsquema += "."
                End If
            End If
        End Set
    End Property


    ''' <summary>
    ''' Opens mvarDset with the matching rows and loads the first into the fields. Retorno becomes 0
    ''' with a row, 1 without one, and 2 on missing setup or error.
    ''' </summary>
    Public Sub MontaSet()
        Dim Sql As String = ""

        If mvarCn Is Nothing Then
            MsgBox6("oHstGrade:Banco de Dados não informado!", MsgBoxStyle.Critical, "Método: MontaSet")
            mvarRetorno = 2
            Exit Sub
        End If
        If mvarTipoBanco = -1 Then
            MsgBox6("oHstGrade:Tipo do Banco de Dados não informado!", MsgBoxStyle.Critical, "Método: MontaSet")
            mvarRetorno = 2
            Exit Sub
        End If
        ' The handler is enabled only after the setup checks, so those two exits show their own
        ' message and skip CR_TrataErros.
        On Error GoTo MontaSet_Err
        ' Closes the recordset from an earlier call before a new one is opened.
        If Not mvarDset Is Nothing Then
            mvarDset.Close()
            mvarDset = Nothing
        End If
        Sql = "SELECT * FROM " & mvarBDEsquema & "HIST_SALARIO_GRADE"
        Sql += " WHERE "
        Sql = Sql & " hsgCodPessoa = " & mhsgCodPessoa
        If Not mvarTotalSet Then
            Sql = Sql & " AND hsgDataAlteracao = " & CR_FormatData(mhsgDataAlteracao, mvarTipoBanco)
            Sql = Sql & " AND hsgTipoAlteracao ='" & Replace(mhsgTipoAlteracao, "'", "''") & "'"
        Else
            ' Full mode orders only by change date, newest first.
            Sql += " ORDER BY hsgDataAlteracao DESC"
        End If
        mvarDset = mvarCn.Execute(Sql, ADODB.CursorTypeEnum.adOpenForwardOnly)
        If mvarDset.EOF Then
            mvarRetorno = 1
        Else
            sMoveDados()
        End If
        Exit Sub

MontaSet_Err:
        CR_TrataErros(Err.Number, Err.Description, 0, "Método: MontaSet")
        mvarRetorno = 2
        Exit Sub
    End Sub

    ''' <summary>
    ''' Looks up the current key and stores the result for Salva. It returns False when no row
    ''' matches, when the query fails, or when TipoBanco is unset.
    ''' </summary>
    Public Function BuscaChave() As Boolean
        Dim Sql As String = ""
        Dim mvarAux As ADODB.Recordset

        If mvarTipoBanco = -1 Then
            MsgBox6("oHstGrade:Tipo do Banco de Dados não informado!", MsgBoxStyle.Critical, "Método: BuscaChave")
            Exit Function
        End If

        On Error GoTo BuscaChave_Err
        Sql = "SELECT * FROM " & mvarBDEsquema & "HIST_SALARIO_GRADE"
        Sql += " WHERE "
        Sql = Sql & " hsgCodPessoa = " & mhsgCodPessoa
        Sql = Sql & " AND hsgDataAlteracao = " & CR_FormatData(mhsgDataAlteracao, mvarTipoBanco)
        Sql = Sql & " AND hsgTipoAlteracao ='" & Replace(mhsgTipoAlteracao, "'", "''") & "'"

        mvarAux = mvarCn.Execute(Sql, ADODB.CursorTypeEnum.adOpenForwardOnly)
        If mvarAux.EOF Then
            mvarChaveExiste = False
            BuscaChave = False
        Else
            mvarChaveExiste = True
            BuscaChave = True
        End If
        mvarBuscaChave = True

' Both the success path and the error path pass through here, so the lookup recordset is closed in
' either case.
BuscaChave_Fim:
        If Not mvarAux Is Nothing Then
            mvarAux.Close()
        End If
        mvarAux = Nothing
        Exit Function

BuscaChave_Err:
        CR_TrataErros(Err.Number, Err.Description, 0, "Método: BuscaChave")
        mvarBuscaChave = False
        BuscaChave = False
        Resume BuscaChave_Fim
    End Function

    ''' <summary>
    ''' pModo 1 inserts, and any other value updates; the result stored by BuscaChave decides
    ''' whether the write goes ahead. For example, pModo 1 after BuscaChave found the row sets
    ''' Retorno to 15.
    ''' </summary>
    Public Sub Salva(ByVal pModo As Short)
        Dim Sql As String = ""

        If Not mvarBuscaChave Then
            MsgBox6("oHstGrade:Método BuscaChave não executado!", MsgBoxStyle.Critical, "Método: Salva")
            mvarRetorno = 2
            Exit Sub
        End If

        On Error GoTo Salva_Err

        If Not mvarChaveExiste Then
            If pModo = 1 Then
                GoTo PassoInsert
            Else
                mvarRetorno = 45
                Exit Sub
            End If
        Else
            If pModo = 1 Then
                mvarRetorno = 15
                Exit Sub
            End If
        End If

' Entry point for both the insert path and the retry from Salva_Err, so the SQL is rebuilt from
' the current fields.
PassoInsert:
        If pModo = 1 Then
            Sql = "INSERT INTO " & mvarBDEsquema & "HIST_SALARIO_GRADE("
            Sql = Sql & "hsgCodPessoa,"
            Sql = Sql & "hsgDataAlteracao,"
            Sql = Sql & "hsgTipoAlteracao, hsgCondicao)"
            Sql = Sql & " VALUES ("
            Sql = Sql & mhsgCodPessoa & ","
            ' A blank change date is written as SQL NULL instead of a formatted date.
            If Trim(CStr(mhsgDataAlteracao)) = "" Then
                Sql = Sql & "NULL,"
            Else
                Sql = Sql & CR_FormatDataEdit(mhsgDataAlteracao, mvarTipoBanco, "") & ","
            End If
            Sql = Sql & "'" & Replace(mhsgTipoAlteracao, "'", "''") & "',"
            Sql = Sql & "'" & Replace(mhsgCondicao, "'", "''") & "')"
        Else
            ' Only hsgCondicao is updated; the three key columns select the row.
            Sql = "UPDATE " & mvarBDEsquema & "HIST_SALARIO_GRADE SET "
            Sql = Sql & "hsgCondicao ='" & Replace(mhsgCondicao, "'", "''") & "'"

            Sql = Sql & " WHERE "
            Sql = Sql & " hsgCodPessoa = " & mhsgCodPessoa
            Sql = Sql & " AND hsgDataAlteracao = " & CR_FormatData(mhsgDataAlteracao, mvarTipoBanco)
            Sql = Sql & " AND hsgTipoAlteracao ='" & Replace(mhsgTipoAlteracao, "'", "''") & "'"

        End If

        mvarCn.Execute(Sql)
        mvarRetorno = 0

OutrasLinhas:
        Exit Sub

Salva_Err:
        ' When CR_TrataErros returns 4, the statement is rebuilt and run again; otherwise Retorno
        ' becomes 2.
        If CR_TrataErros(Err.Number, Err.Description, 0, "Método: Salva") = 4 Then
            Resume PassoInsert
        End If
        mvarRetorno = 2
        Resume OutrasLinhas
    End Sub
    ''' <summary>
    ''' Copies the current row into the fields, mapping NULL to 0 for the person code and "" for the
    ''' other columns.
    ''' </summary>
    Private Sub sMoveDados()
        On Error GoTo MoveDados_Err

        If mvarDset Is Nothing Then
            mvarRetorno = 1
        ElseIf mvarDset.EOF Then
            mvarRetorno = 1
        Else
            If IsDBNull(mvarDset.Fields("hsgCodPessoa").Value) Then
                mhsgCodPessoa = 0
            Else
                mhsgCodPessoa = mvarDset.Fields("hsgCodPessoa").Value
            End If
            If IsDBNull(mvarDset.Fields("hsgDataAlteracao").Value) Then
                mhsgDataAlteracao = ""
            Else
                mhsgDataAlteracao = mvarDset.Fields("hsgDataAlteracao").Value
            End If
            If IsDBNull(mvarDset.Fields("hsgTipoAlteracao").Value) Then
                mhsgTipoAlteracao = ""
            Else
                mhsgTipoAlteracao = mvarDset.Fields("hsgTipoAlteracao").Value
            End If
            If IsDBNull(mvarDset.Fields("hsgCondicao").Value) Then
                mhsgCondicao = ""
            Else
                mhsgCondicao = mvarDset.Fields("hsgCondicao").Value
            End If

            mvarRetorno = 0
        End If

        Exit Sub

MoveDados_Err:
        ' When CR_TrataErros returns 5, execution continues after the failing statement, so the
        ' remaining columns are still copied. Otherwise Retorno becomes 2 and the fields not yet
        ' reached keep their old values.
        If CR_TrataErros(Err.Number, Err.Description, 0, "Método: MoveDados") = 5 Then
            Resume Next
        End If
        mvarRetorno = 2
        Exit Sub
    End Sub
    ''' <summary>
    ''' Deletes the row matching the current key without checking setup or BuscaChave. Retorno is 0
    ''' even when nothing matched.
    ''' </summary>
    Public Sub Exclui()
        Dim Sql As String = ""
        On Error GoTo Exclui_Err

        Sql = "DELETE FROM " & mvarBDEsquema & "HIST_SALARIO_GRADE"
        Sql += " WHERE "
        Sql = Sql & " hsgCodPessoa = " & mhsgCodPessoa
        Sql = Sql & " AND hsgDataAlteracao = " & CR_FormatData(mhsgDataAlteracao, mvarTipoBanco)
        Sql = Sql & " AND hsgTipoAlteracao ='" & Replace(mhsgTipoAlteracao, "'", "''") & "'"

        mvarCn.Execute(Sql)

        mvarRetorno = 0
        Exit Sub

Exclui_Err:
        CR_TrataErros(Err.Number, Err.Description, 0, "Método: Exclui")
        mvarRetorno = 2
        Exit Sub
    End Sub

    ''' <summary>
    ''' Moves to the next row of the MontaSet set and loads it, with Retorno 1 at the end or when no
    ''' set exists. Errors are suppressed, so only the checks set Retorno here.
    ''' </summary>
    Public Sub LeProximo()
        On Error Resume Next
        If mvarDset Is Nothing Then
            mvarRetorno = 1
        Else
            Call mvarDset.MoveNext()
            If mvarDset.EOF Then
                mvarRetorno = 1
            Else
                Call sMoveDados()
            End If
        End If
    End Sub

    Private Sub Class_Initialize_VB6()
    End Sub

    ''' <summary>
    ''' Closes the recordset whenever one exists, ignoring errors. The caller's connection is not
    ''' closed.
    ''' </summary>
    Private Sub Class_Terminate_VB6()
        On Error Resume Next
        If Not mvarDset Is Nothing Then
            mvarDset.Close()
        End If
        mvarDset = Nothing
    End Sub
    Public Sub New()
        Class_Initialize_VB6()
    End Sub

    ''' <summary>
    ''' Runs the recordset cleanup and skips finalization.
    ''' </summary>
    Public Overloads Sub Dispose() Implements System.IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        Class_Terminate_VB6()
    End Sub
End Class
