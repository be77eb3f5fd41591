' Keeps one disciplinary-history row of RGL_HISTORICO_DISCIPLINAR in memory and reads, checks,
' inserts, updates and deletes it through an ADO connection supplied by the caller. A row is
' identified by person code, occurrence date and type code, and these three fields form the WHERE
' clause of MontaSet, BuscaChave, the update in Salva and Exclui. The caller sets BD and TipoBanco
' and fills the key fields. To read, it calls MontaSet and then walks further rows with LeProximo;
' to write, it calls BuscaChave and then Salva. Each operation reports its outcome through Retorno
' rather than by raising an error.
Option Strict Off
Option Explicit On

Imports CR77Lib.oLib
Imports CR77Lib.oErr
Imports VBLibrary.VB6Methods

Friend Class o76HistoricoDisciplinar
    Implements System.IDisposable

    ''' <summary>
    ''' Set only by BuscaChave; tells Salva whether the key row was found, so Salva can choose
    ''' between insert and update or refuse the write.
    ''' </summary>
    Private mvarChaveExiste As Boolean
    ''' <summary>
    ''' True once BuscaChave has run without error, and Salva refuses to run while it is False. A
    ''' BuscaChave call that exits early on a missing TipoBanco leaves this flag unchanged.
    ''' </summary>
    Private mvarBuscaChave As Boolean
    Private mvarCn As ADODB.Connection
    ''' <summary>
    ''' Recordset opened by MontaSet and advanced by LeProximo; sMoveDados copies its current row
    ''' into the mhdc fields.
    ''' </summary>
    Private mvarDset As ADODB.Recordset
    ''' <summary>
    ''' Outcome code of the last operation: 0 done, 1 no row or no more rows, 2 missing setup or
    ''' error, 15 insert refused because the key already exists, 45 update refused because the key
    ''' does not exist.
    ''' </summary>
    Private mvarRetorno As Short
    ''' <summary>
    ''' When True, MontaSet loads every row of the person; when False, it loads only the row that
    ''' matches the occurrence date and type.
    ''' </summary>
    Private mvarTotalSet As Boolean
    Private mvarOrdemSet As Short
    ''' <summary>
    ''' -1 means not set, and MontaSet and BuscaChave stop while it stays -1. Otherwise the value is
    ''' handed to the date-formatting helpers.
    ''' </summary>
    Private mvarTipoBanco As Short = -1

    Private mhdcCodPessoa As Integer
    ''' <summary>
    ''' Held as Object so it can carry either a date read from the table or the empty string that
    ''' sMoveDados stores for a NULL date.
    ''' </summary>
    Private mhdcDataOcorrencia As Object
    Private mhdcCodTipo As String = ""
    Private mhdcCodMotivo As String = ""
    Private mhdcNroDias As Double
    Private mhdcObservacao As String = ""
    Private mhdcObservacao1 As String = ""
    Private mhdcObservacao2 As String = ""

    Public Property CodPessoa() As Integer
        Get
            CodPessoa = mhdcCodPessoa
        End Get
        Set(ByVal Value As Integer)
            mhdcCodPessoa = Value
        End Set
    End Property
    Public Property DataOcorrencia() As Object
        Get
            DataOcorrencia = mhdcDataOcorrencia
        End Get
        Set(ByVal Value As Object)
            mhdcDataOcorrencia = Value
        End Set
    End Property
    Public Property CodTipo() As String
        Get
            CodTipo = mhdcCodTipo
        End Get
        Set(ByVal Value As String)
            mhdcCodTipo = Value
        End Set
    End Property
    Public Property CodMotivo() As String
        Get
            CodMotivo = mhdcCodMotivo
        End Get
        Set(ByVal Value As String)
            mhdcCodMotivo = Value
        End Set
    End Property
    Public Property NroDias() As Double
        Get
            NroDias = mhdcNroDias
        End Get
        Set(ByVal Value As Double)
            mhdcNroDias = Value
        End Set
    End Property
    Public Property Observacao() As String
        Get
            Observacao = mhdcObservacao
        End Get
        Set(ByVal Value As String)
            mhdcObservacao = Value
        End Set
    End Property
    Public Property Observacao2() As String
        Get
            Observacao2 = mhdcObservacao2
        End Get
        Set(ByVal Value As String)
            mhdcObservacao2 = Value
        End Set
    End Property
    Public Property Observacao1() As String
        Get
            Observacao1 = mhdcObservacao1
        End Get
        Set(ByVal Value As String)
            mhdcObservacao1 = Value
        End Set
    End Property
    Public Property BD() As ADODB.Connection
        Get
            BD = mvarCn
        End Get
        Set(ByVal Value As ADODB.Connection)
            ' Assigning the connection switches to full-set mode, so for a keyed MontaSet,
            ' TotalSet = False must be assigned after BD, not before.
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

    ''' <summary>
    ''' Opens mvarDset with the matching rows and copies the first one into the fields. Retorno
    ''' becomes 0 when a row was found, 1 when none was, and 2 on missing setup or error.
    ''' </summary>
    Public Sub MontaSet()
        On Error GoTo MontaSet_Err
        Dim Sql As String = ""

        If mvarCn Is Nothing Then
            MsgBox6("oHistDisciplina:Banco de Dados não informado!", MsgBoxStyle.Critical, "Método: MontaSet")
            mvarRetorno = 2
            Exit Sub
        End If
        If mvarTipoBanco = -1 Then
            MsgBox6("oHistDisciplina:Tipo do Banco de Dados não informado!", MsgBoxStyle.Critical, "Método: MontaSet")
            mvarRetorno = 2
            Exit Sub
        End If
        ' Closes a recordset left by an earlier MontaSet, but only if it is still open, so
        ' repeated calls do not leave one open.
        If Not mvarDset Is Nothing AndAlso mvarDset.State <> ADODB.ObjectStateEnum.adStateClosed Then mvarDset.Close()
        mvarDset = Nothing
        mvarDset = New ADODB.Recordset
        Sql = "SELECT * FROM RGL_HISTORICO_DISCIPLINAR"
        Sql += " WHERE hdcCodPessoa = " & mhdcCodPessoa
        ' Keyed mode narrows the set to one date and type. Full mode returns every occurrence of
        ' the person, newest date first and then by type code.
        If Not mvarTotalSet Then
            Sql = Sql & " AND hdcDataOcorrencia = " & CR_FormatData(mhdcDataOcorrencia, mvarTipoBanco)
            ' Single quotes in the type code are doubled, so a code such as O'X stays inside the
            ' SQL literal as 'O''X'.
            Sql = Sql & " AND hdcCodTipo ='" & Replace(mhdcCodTipo, "'", "''") & "'"
        Else
            Sql = Sql & " ORDER BY hdcDataOcorrencia DESC, hdcCodTipo ASC"
        End If
        mvarDset = mvarCn.Execute(Sql, , 0)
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
    ''' Reports whether a row with the current person, date and type exists and stores the answer
    ''' for Salva. It returns False both when no row matches and when the query fails.
    ''' </summary>
    Public Function BuscaChave() As Boolean
        On Error GoTo BuscaChave_Err
        Dim Sql As String = ""
        Dim mvarAux As ADODB.Recordset

        If mvarTipoBanco = -1 Then
            MsgBox6("oHistDisciplina:Tipo do Banco de Dados não informado!", MsgBoxStyle.Critical, "Método: BuscaChave")
            Exit Function
        End If

        Sql = "SELECT * FROM RGL_HISTORICO_DISCIPLINAR"
        Sql += " WHERE "
        Sql = Sql & " hdcCodPessoa = " & mhdcCodPessoa
        Sql = Sql & " AND hdcDataOcorrencia = " & CR_FormatData(mhdcDataOcorrencia, mvarTipoBanco)
        Sql = Sql & " AND hdcCodTipo ='" & Replace(mhdcCodTipo, "'", "''") & "'"

        mvarAux = mvarCn.Execute(Sql, , 0)
        If mvarAux.EOF Then
            mvarChaveExiste = False
            BuscaChave = False
        Else
            mvarChaveExiste = True
            BuscaChave = True
        End If
        ' The lookup recordset is only needed for its EOF test, so it is closed right away.
        mvarAux.Close()
        mvarBuscaChave = True

BuscaChave_Fim:
        Exit Function

BuscaChave_Err:
        CR_TrataErros(Err.Number, Err.Description, 0, "Método: BuscaChave")
        mvarBuscaChave = False
        BuscaChave = False
        ' After logging the error, execution resumes at the exit label, so the function returns
        ' False instead of raising.
        Resume BuscaChave_Fim
    End Function

    ''' <summary>
    ''' Writes the fields to the table: pModo 1 inserts, and any other value updates the row with
    ''' the current key. BuscaChave must have run first. For example, pModo 1 with an existing key
    ''' sets Retorno to 15 and writes nothing, and pModo 2 with no matching row sets it to 45.
    ''' </summary>
    Public Sub Salva(ByVal pModo As Short)
        On Error GoTo Salva_Err
        Dim Sql As String = ""

        If Not mvarBuscaChave Then
            MsgBox6("oHistDisciplina:Método BuscaChave não executado!", MsgBoxStyle.Critical, "Método: Salva")
            mvarRetorno = 2
            Exit Sub
        End If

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

' Both the insert branch and the retry from Salva_Err enter here, so the statement is rebuilt from
' the current fields each time.
PassoInsert:
        If pModo = 1 Then
            Sql = "INSERT INTO RGL_HISTORICO_DISCIPLINAR("
            Sql = Sql & "hdcCodPessoa,"
            Sql = Sql & "hdcDataOcorrencia,"
            Sql = Sql & "hdcCodTipo,"
            Sql = Sql & "hdcCodMotivo,"
            Sql = Sql & "hdcNroDias,"
            Sql = Sql & "hdcObservacao,"
            Sql = Sql & "hdcObservacao1,"
            Sql = Sql & "hdcObservacao2)"
            Sql = Sql & " VALUES ("
            Sql = Sql & mhdcCodPessoa & ","
            ' A blank date, such as the "" that sMoveDados stores for a NULL column, is written as
            ' SQL NULL instead of a formatted date.
            If Trim(CStr(mhdcDataOcorrencia)) = "" Then
                Sql = Sql & "NULL,"
            Else
                Sql = Sql & CR_FormatDataEdit(mhdcDataOcorrencia, mvarTipoBanco, "") & ","
            End If
            Sql = Sql & "'" & Replace(mhdcCodTipo, "'", "''") & "',"
            Sql = Sql & "'" & Replace(mhdcCodMotivo, "'", "''") & "',"
            Sql = Sql & CR_DesformatVlr(mhdcNroDias) & ","
            ' Observation texts go through CR_fCheckTexto instead of the quote doubling used for
            ' the codes.
            Sql = Sql & "'" & CR_fCheckTexto(mhdcObservacao) & "',"
            Sql = Sql & "'" & CR_fCheckTexto(mhdcObservacao1) & "',"
            Sql = Sql & "'" & CR_fCheckTexto(mhdcObservacao2) & "')"
        Else
            ' The update rewrites only the non-key columns, while person, date and type form the
            ' WHERE condition. Changing a key field therefore targets a different row instead of
            ' renaming this one.
            Sql = "UPDATE RGL_HISTORICO_DISCIPLINAR SET "
            Sql = Sql & "hdcCodMotivo ='" & Replace(mhdcCodMotivo, "'", "''") & "',"
            Sql = Sql & "hdcNroDias = " & CR_DesformatVlr(mhdcNroDias) & ","
            Sql = Sql & "hdcObservacao ='" & CR_fCheckTexto(mhdcObservacao) & "',"
            Sql = Sql & "hdcObservacao1 ='" & CR_fCheckTexto(mhdcObservacao1) & "',"
            Sql = Sql & "hdcObservacao2 ='" & CR_fCheckTexto(mhdcObservacao2) & "'"

            Sql = Sql & " WHERE "
            Sql = Sql & " hdcCodPessoa = " & mhdcCodPessoa
            Sql = Sql & " AND hdcDataOcorrencia = " & CR_FormatData(mhdcDataOcorrencia, mvarTipoBanco)
            Sql = Sql & " AND hdcCodTipo ='" & Replace(mhdcCodTipo, "'", "''") & "'"

        End If

        mvarCn.Execute(Sql)
        mvarRetorno = 0

OutrasLinhas:
        Exit Sub

Salva_Err:
        ' When CR_TrataErros returns 4, the statement is rebuilt and executed again from
        ' PassoInsert; any other result sets Retorno to 2.
        If CR_TrataErros(Err.Number, Err.Description, 0, "Método: Salva") = 4 Then
            Resume PassoInsert
        End If
        mvarRetorno = 2
        Resume OutrasLinhas
    End Sub
    ''' <summary>
    ''' Copies the current recordset row into the fields, turning NULL columns into 0 for numbers
    ''' and "" for texts and the date.
    ''' </summary>
    Private Sub sMoveDados()
        On Error GoTo MoveDados_Err

        If mvarDset Is Nothing Then
            mvarRetorno = 1
        ElseIf mvarDset.EOF Then
            mvarRetorno = 1
        Else
            If IsDBNull(mvarDset.Fields("hdcCodPessoa").Value) Then
                mhdcCodPessoa = 0
            Else
                mhdcCodPessoa = mvarDset.Fields("hdcCodPessoa").Value
            End If
            If IsDBNull(mvarDset.Fields("hdcDataOcorrencia").Value) Then
                mhdcDataOcorrencia = ""
            Else
                mhdcDataOcorrencia = mvarDset.Fields("hdcDataOcorrencia").Value
            End If
            If IsDBNull(mvarDset.Fields("hdcCodTipo").Value) Then
                mhdcCodTipo = ""
            Else
                mhdcCodTipo = mvarDset.Fields("hdcCodTipo").Value
            End If
            If IsDBNull(mvarDset.Fields("hdcCodMotivo").Value) Then
                mhdcCodMotivo = ""
            Else
                mhdcCodMotivo = mvarDset.Fields("hdcCodMotivo").Value
            End If
            If IsDBNull(mvarDset.Fields("hdcNroDias").Value) Then
                mhdcNroDias = 0
            Else
                ' The day count is read through CR_fFormataValor here, while Salva writes it
                ' through CR_DesformatVlr.
                mhdcNroDias = CR_fFormataValor(mvarDset.Fields("hdcNroDias").Value)
            End If
            If IsDBNull(mvarDset.Fields("hdcObservacao").Value) Then
                mhdcObservacao = ""
            Else
                mhdcObservacao = mvarDset.Fields("hdcObservacao").Value
            End If
            If IsDBNull(mvarDset.Fields("hdcObservacao1").Value) Then
                mhdcObservacao1 = ""
            Else
                mhdcObservacao1 = mvarDset.Fields("hdcObservacao1").Value
            End If
            If IsDBNull(mvarDset.Fields("hdcObservacao2").Value) Then
                mhdcObservacao2 = ""
            Else
                mhdcObservacao2 = mvarDset.Fields("hdcObservacao2").Value
            End If

            mvarRetorno = 0
        End If

        Exit Sub

MoveDados_Err:
        CR_TrataErros(Err.Number, Err.Description, 0, "Método: MoveDados")
        mvarRetorno = 2
        Exit Sub
    End Sub
    ''' <summary>
    ''' Deletes the row matching the current person, date and type. It does not check BD, TipoBanco
    ''' or BuscaChave first, and it sets Retorno to 0 even when no row matched.
    ''' </summary>
    Public Sub Exclui()
        Dim Sql As String = ""
        On Error GoTo Exclui_Err

        Sql = "DELETE FROM RGL_HISTORICO_DISCIPLINAR"
        Sql = Sql & " WHERE "
        Sql = Sql & " hdcCodPessoa = " & mhdcCodPessoa
        Sql = Sql & " AND hdcDataOcorrencia = " & CR_FormatData(mhdcDataOcorrencia, mvarTipoBanco)
        Sql = Sql & " AND hdcCodTipo ='" & Replace(mhdcCodTipo, "'", "''") & "'"

        mvarCn.Execute(Sql)


        mvarRetorno = 0
        Exit Sub

Exclui_Err:
        CR_TrataErros(Err.Number, Err.Description, 0, "Método: Exclui")
        mvarRetorno = 2
        Exit Sub
    End Sub

    ''' <summary>
    ''' Moves to the next row of the set from MontaSet and loads it. Retorno becomes 1 at the end of
    ''' the set or when MontaSet never ran. Errors are suppressed here, so Retorno depends only on
    ''' the checks that follow.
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
    ''' Closes the recordset if it is open. The connection given through BD is left open, since it
    ''' belongs to the caller.
    ''' </summary>
    Private Sub Class_Terminate_VB6()
        On Error Resume Next
        If Not mvarDset Is Nothing AndAlso mvarDset.State <> ADODB.ObjectStateEnum.adStateClosed Then mvarDset.Close()
        mvarDset = Nothing
    End Sub
    Public Sub New()
        Class_Initialize_VB6()
    End Sub

    ''' <summary>
    ''' Runs the recordset cleanup and tells the garbage collector that no finalizer pass is needed.
    ''' </summary>
    Public Overloads Sub Dispose() Implements System.IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        Class_Terminate_VB6()
    End Sub
End Class
