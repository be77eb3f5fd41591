' Holds one row of RGL_MOTIVO_PUNICAO in properties and reads, checks, inserts, updates and
' deletes it through an ADODB connection with SQL built as strings. Callers set BD and TipoBanco
' first. MontaSet then loads the row for CodMotivo, or opens every row ordered by code when
' TotalSet is on, and LeProximo walks that recordset. Both copy the current row into the
' properties through sMoveDados. Salva needs a prior BuscaChave call, whose result decides insert
' or update. Methods other than BuscaChave report through Retorno rather than raising: 0 success,
' 1 no row, 2 error, and 15 or 45 for a mode that conflicts with the key.
Imports System.Reflection
Imports VBLibrary.VB6Methods

Friend Class o76MotivoPunicao
    Implements IDisposable

    ''' <summary>
    ''' Written by BuscaChave and read by Salva; Salva refuses to run until mvarBuscaChave is True.
    ''' </summary>
    Dim mvarChaveExiste As Boolean = False
    Dim mvarBuscaChave As Boolean = False
    Dim mvarCn As ADODB.Connection = Nothing
    Dim mvarDset As ADODB.Recordset = Nothing
    Dim mvarRetorno As Short
    ''' <summary>
    ''' When True, MontaSet reads the whole table; when False, it reads only the row whose code
    ''' equals CodMotivo.
    ''' </summary>
    Dim mvarTotalSet As Boolean
    Dim mvarOrdemSet As Short
    ''' <summary>
    ''' The value -1 means the type was never given, and MontaSet and BuscaChave stop while it
    ''' remains.
    ''' </summary>
    Dim mvarTipoBanco As Short = -1
    Dim mmpdCodMotivo As String = ""
    Dim mmpdDescricao As String = ""
    Dim mmpdNroPontos As Short
    Dim mmpdClassificacao As Short

    Public Property CodMotivo() As String
        Get
            CodMotivo = mmpdCodMotivo
        End Get
        Set(Value As String)
            mmpdCodMotivo = Value
        End Set
    End Property

    Public Property Descricao() As String
        Get
            Descricao = mmpdDescricao
        End Get
        Set(Value As String)
            mmpdDescricao = Value
        End Set
    End Property
    Public Property Classificacao() As Short
        Get
            Classificacao = mmpdClassificacao
        End Get
        Set(Value As Short)
            mmpdClassificacao = Value
        End Set
    End Property
    Public Property NroPontos() As Short
        Get
            NroPontos = mmpdNroPontos
        End Get
        Set(Value As Short)
            mmpdNroPontos = Value
        End Set
    End Property

    Public Property BD() As ADODB.Connection
        Get
            BD = mvarCn
        End Get
        Set(Value As ADODB.Connection)
            mvarCn = Value
            ' Assigning a connection also turns on full-table mode, so a single-code lookup needs
            ' TotalSet set to False after BD, not before.
            mvarTotalSet = True
        End Set
    End Property

    Public ReadOnly Property Retorno() As Short
        Get
            Retorno = mvarRetorno
        End Get
    End Property
    Public WriteOnly Property TotalSet() As Boolean
        Set(Value As Boolean)
            mvarTotalSet = Value
        End Set
    End Property

    Public WriteOnly Property TipoBanco() As Short
        Set(Value As Short)
            mvarTipoBanco = Value
        End Set
    End Property

    Public WriteOnly Property OrdemSet() As Short
        Set(Value As Short)
            mvarOrdemSet = Value
        End Set
    End Property

    Public Sub MontaSet()
        On Error GoTo Erro_Ocorrencia
        Dim mvSQL As String
        mvSQL = ""
        If mvarCn Is Nothing Then
            MsgBox6("oMotivoPunicao:Banco de Dados não informado!", MsgBoxStyle.Critical, "Método: MontaSet")
            mvarRetorno = 2
            Exit Sub
        End If
        If mvarTipoBanco = -1 Then
            MsgBox6("oMotivoPunicao:Tipo do Banco de Dados não informado!", MsgBoxStyle.Critical, "Método: MontaSet")
            mvarRetorno = 2
            Exit Sub
        End If
        mvarDset = Nothing
        mvarDset = New ADODB.Recordset
        mvSQL = "SELECT * FROM RGL_MOTIVO_PUNICAO"
        ' The filter matches the code exactly, so at most the rows with that code are returned.
        If mvarTotalSet = False Then
            ' Single quotes are doubled to keep the literal intact, e.g. O'B becomes 'O''B'.
            mvSQL = mvSQL & " WHERE mpdCodMotivo ='" & Replace(mmpdCodMotivo, "'", "''") & "'"
        Else
            mvSQL = mvSQL & " ORDER BY mpdCodMotivo"
        End If
        mvarDset = mvarCn.Execute(mvSQL, Missing.Value, 0)
        ' On an empty result the properties keep their previous values and only Retorno changes to
        ' 1.
        If mvarDset.EOF Then
            mvarRetorno = 1
            Exit Sub
        End If
        Call sMoveDados()
        Exit Sub
Erro_Ocorrencia:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: MontaSet")
        mvarRetorno = 2
    End Sub
    Public Function BuscaChave() As Boolean
        On Error GoTo Erro_Ocorrencia
        Dim mvSQL As String
        mvSQL = ""
        If mvarTipoBanco = -1 Then
            MsgBox6("oMotivoPunicao:Tipo do Banco de Dados não informado!", MsgBoxStyle.Critical, "Método: BuscaChave")
            Exit Function
        End If

        mvSQL = "SELECT * FROM RGL_MOTIVO_PUNICAO"
        mvSQL = mvSQL & " WHERE "
        mvSQL = mvSQL & " mpdCodMotivo ='" & Replace(mmpdCodMotivo, "'", "''") & "'"
        Dim vRs As ADODB.Recordset = mvarCn.Execute(mvSQL, Missing.Value, 0)
        ' The query is used only to test existence, so the recordset is closed right away and no
        ' fields are copied.
        If vRs.EOF Then
            mvarChaveExiste = False
            BuscaChave = False
        Else
            mvarChaveExiste = True
            BuscaChave = True
        End If
        vRs.Close()
        ' The flag is set only after the query succeeds; the error path clears it, so a failed
        ' check also blocks Salva.
        mvarBuscaChave = True
Sair:
        Exit Function
Erro_Ocorrencia:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: BuscaChave")
        mvarBuscaChave = False
        BuscaChave = False
        Resume Sair
    End Function
    Public Sub Salva(pModo As Short)
        On Error GoTo Erro_Ocorrencia
        Dim mvSQL As String
        Dim vModo As Short
        mvSQL = ""
        If mvarBuscaChave = False Then
            MsgBox6("oMotivoPunicao:Método BuscaChave não executado!", MsgBoxStyle.Critical, "Método: Salva")
            mvarRetorno = 2
            Exit Sub
        End If
        ' pModo 1 means include, and any other value means update. A missing key with pModo 2
        ' gives 45, an existing key with pModo 1 gives 15, and an existing key with pModo 2
        ' updates.
        If mvarChaveExiste = False Then
            If pModo <> 1 Then
                mvarRetorno = 45
                Exit Sub
            Else
                vModo = 1 '/** INC **/
            End If
        Else
            If pModo = 1 Then
                mvarRetorno = 15
                Exit Sub
            Else
                vModo = 0 '/** UPD **/
            End If
        End If
' When the error handler answers retry, execution resumes here, rebuilding the SQL from the
' current property values.
Grava:
        If vModo = 1 Then
            mvSQL = "INSERT INTO RGL_MOTIVO_PUNICAO("
            mvSQL = mvSQL & "mpdCodMotivo,"
            mvSQL = mvSQL & "mpdDescricao,"
            mvSQL = mvSQL & "mpdNroPontos,"
            mvSQL = mvSQL & "mpdClassificacao)"
            mvSQL = mvSQL & " VALUES ("
            mvSQL = mvSQL & "'" & Replace(mmpdCodMotivo, "'", "''") & "',"
            ' The description passes through CR_fCheckTexto rather than the quote doubling used
            ' for the code, and the two numeric fields are appended without quotes.
            mvSQL = mvSQL & "'" & CR77Lib.oLib.CR_fCheckTexto(mmpdDescricao) & "',"
            mvSQL = mvSQL & mmpdNroPontos & ","
            mvSQL = mvSQL & mmpdClassificacao & ")"
        Else
            mvSQL = "UPDATE RGL_MOTIVO_PUNICAO SET "
            mvSQL = mvSQL & "mpdDescricao ='" & CR77Lib.oLib.CR_fCheckTexto(mmpdDescricao)
            mvSQL = mvSQL & "',mpdNroPontos = " & mmpdNroPontos
            mvSQL = mvSQL & ",mpdClassificacao=" & mmpdClassificacao
            mvSQL = mvSQL & " WHERE "
            mvSQL = mvSQL & " mpdCodMotivo ='" & Replace(mmpdCodMotivo, "'", "''") & "'"
        End If
        mvarCn.Execute(mvSQL, Missing.Value, -1)
        mvarRetorno = 0
Sair:
        Exit Sub
Erro_Ocorrencia:
        ' Only a retry answer loops back; any other answer leaves Retorno at 2.
        If CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: Salva") = vbRetry Then
            Resume Grava
        End If
        mvarRetorno = 2
        Resume Sair
    End Sub
    Private Sub sMoveDados()
        On Error GoTo Erro_Ocorrencia
        If mvarDset Is Nothing Then
            mvarRetorno = 1
            Exit Sub
        End If
        If mvarDset.EOF Then
            mvarRetorno = 1
            Exit Sub
        End If
        ' Null columns become an empty string or 0, so the properties never hold DBNull.
        If IsDBNull(mvarDset.Fields("mpdCodMotivo").Value) Then
            mmpdCodMotivo = ""
        Else
            mmpdCodMotivo = mvarDset.Fields("mpdCodMotivo").Value
        End If
        If IsDBNull(mvarDset.Fields("mpdDescricao").Value) Then
            mmpdDescricao = ""
        Else
            mmpdDescricao = mvarDset.Fields("mpdDescricao").Value
        End If
        If IsDBNull(mvarDset.Fields("mpdNroPontos").Value) Then
            mmpdNroPontos = 0
        Else
            mmpdNroPontos = mvarDset.Fields("mpdNroPontos").Value
        End If
        ' The text concatenation turns Null into "0" and a stored 3 into "03". Both convert back
        ' to a Short, giving 0 and 3.
        mmpdClassificacao = 0 & mvarDset.Fields("mpdClassificacao").Value
        mvarRetorno = 0
        Exit Sub
Erro_Ocorrencia:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: MoveDados")
        mvarRetorno = 2
    End Sub
    ''' <summary>
    ''' Needs neither BuscaChave nor MontaSet; it deletes whatever code CodMotivo holds at the time
    ''' of the call.
    ''' </summary>
    Public Sub Exclui()
        Dim mvSQL As String
        mvSQL = ""
        On Error GoTo Erro_Ocorrencia
        mvSQL = "DELETE FROM RGL_MOTIVO_PUNICAO"
        mvSQL = mvSQL & " WHERE "
        mvSQL = mvSQL & " mpdCodMotivo ='" & Replace(mmpdCodMotivo, "'", "''") & "'"
        mvarCn.Execute(mvSQL, Missing.Value, -1)
        ' Success is reported without checking how many rows were removed, so a code with no row
        ' still yields 0.
        mvarRetorno = 0
        Exit Sub
Erro_Ocorrencia:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: Exclui")
        mvarRetorno = 2
    End Sub
    Public Sub LeProximo()
        ' Resume Next means a failing MoveNext is ignored rather than routed to CR_TrataErros.
        On Error Resume Next
        If mvarDset Is Nothing Then
            mvarRetorno = 1
            Exit Sub
        End If
        mvarDset.MoveNext()
        ' Past the last row Retorno becomes 1, which callers can use to end a loop over a
        ' full-table MontaSet.
        If mvarDset.EOF Then
            mvarRetorno = 1
            Exit Sub
        End If
        Call sMoveDados()
    End Sub
    Private Sub Class_Initialize_VB6()
    End Sub
    Public Sub New()
        MyBase.New()
        Class_Initialize_VB6()
    End Sub


    ''' <summary>
    ''' Only the recordset reference is dropped; the connection assigned through BD is left for its
    ''' owner to close.
    ''' </summary>
    Private Sub Class_Terminate_VB6()
        On Error Resume Next
        mvarDset = Nothing
    End Sub
    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    ''' <summary>
    ''' The disposing flag is ignored, so both call paths run the same cleanup.
    ''' </summary>
    Protected Overridable Sub Dispose(disposing As Boolean)
        Class_Terminate_VB6()
    End Sub
End Class
