' Keeps one union-board record from DIR_SINDICAL in private fields, keyed by company, union,
' person and mandate start date, and exposes them as properties. The caller must set BD and
' TipoBanco before any query. MontaSet loads one record by key and MontaSet_G lists a company's
' records; both send the current row through sMoveDados, and LeProximo moves on to the next row.
' BuscaChave sets the existence flags that Salva reads to choose between INSERT and UPDATE, and
' Exclui deletes by the same key. Failures are reported through Retorno instead of exceptions: 0
' on success, 1 when no row is found, 2 on error, and 15 or 45 for Salva's mode conflicts.
Imports VBLibrary.VB6Methods
Imports CR77Lib.oLib
Imports CR77Lib.oErr

Friend Class oDirSind
    Implements IDisposable

    ' Variaveis LOCAIS da classe
    Private mvarChaveExiste As Boolean = False
    ''' <summary>
    ''' True only after BuscaChave runs without error. Salva refuses to run until this is set, and
    ''' BuscaChave's error path sets it back to False.
    ''' </summary>
    Private mvarBuscaChave As Boolean = False

    Private mvarCn As ADODB.Connection = Nothing
    ''' <summary>
    ''' Open result set from MontaSet or MontaSet_G. LeProximo walks it, and it is closed before
    ''' each new query and on Dispose.
    ''' </summary>
    Private mvarDset As ADODB.Recordset = Nothing

    'Valores de retorno dos métodos
    '0 - funcionou
    '2 - erro
    Private mvarRetorno As Short
    Private mvarTotalSet As Boolean
    Private mvarOrdemSet As Short
    ''' <summary>
    ''' -1 means the database type has not been given, and MontaSet, MontaSet_G and BuscaChave stop
    ''' when they see it. Once set, it is passed to CR_FormatData and CR_FormatDataEdit to format
    ''' date literals.
    ''' </summary>
    Private mvarTipoBanco As Short = -1

    'Dados da Classe (pseudo-propriedades)
    'Dados da Tabela => DIR_SINDICAL
    Private mdisCodEmpresa As String = ""
    Private mdisCodSindicato As String = ""
    Private mdisCodPessoa As Integer
    ''' <summary>
    ''' Untyped so it can hold either a database date or "" for a NULL column. It is part of the key
    ''' used by every WHERE clause.
    ''' </summary>
    Private mdisDtInicioMandato
    Private mdisDtFimMandato
    Private mdisCodCargoSind As String = ""
    Private mdisDtFimEstabilidade
    Private mdisObservacao As String = ""

    Public Property CodEmpresa() As String
        Get
            CodEmpresa = mdisCodEmpresa
        End Get
        Set(ByVal value As String)
            mdisCodEmpresa = value
        End Set
    End Property

    Public Property CodSindicato() As String
        Get
            CodSindicato = mdisCodSindicato
        End Get
        Set(ByVal value As String)
            mdisCodSindicato = value
        End Set
    End Property

    Public Property CodPessoa() As Integer
        Get
            CodPessoa = mdisCodPessoa
        End Get
        Set(ByVal value As Integer)
            mdisCodPessoa = value
        End Set
    End Property

    Public Property DtInicioMandato()
        Get
            DtInicioMandato = mdisDtInicioMandato
        End Get
        Set(ByVal value)
            mdisDtInicioMandato = value
        End Set
    End Property

    Public Property DtFimMandato()
        Get
            DtFimMandato = mdisDtFimMandato
        End Get
        Set(ByVal value)
            mdisDtFimMandato = value
        End Set
    End Property

    ''' <summary>
    ''' Lists every record of the current company, joined to MATRICULA_EXTERNA on the person code,
    ''' and always sorted by union code first. ordem picks the second sort key: 0 is name, 1 is
    ''' external registration number, and 2 is newest mandate start first. Any other value falls
    ''' back to name order. The first row is loaded into the fields, which overwrites the key
    ''' properties.
    ''' </summary>
    Public Sub MontaSet_G(Optional ByVal ordem As Integer = 0)
        Dim strSQL As String = ""

        If mvarCn Is Nothing Then
            MsgBox6("oDirSind:Banco de Dados não informado!", MsgBoxStyle.Critical, "Método: MontaSet")
            mvarRetorno = 2
            Exit Sub
        End If

        If mvarTipoBanco = -1 Then
            MsgBox6("oDirSind:Tipo do Banco de Dados não informado!", MsgBoxStyle.Critical, "Método: MontaSet")
            mvarRetorno = 2
            Exit Sub
        End If

        On Error GoTo uTrataErros

        ' Closes the previous set first, so LeProximo walks only the new result and the old cursor
        ' is not left open.
        If Not mvarDset Is Nothing Then
            mvarDset.Close()
            mvarDset = Nothing
        End If

        strSQL = "SELECT * FROM DIR_SINDICAL, MATRICULA_EXTERNA "
        strSQL = strSQL & " WHERE mteCodPessoa = disCodPessoa"
        ' Doubling quotes keeps a code with an apostrophe inside the literal. For example, A'B
        ' becomes 'A''B'.
        strSQL = strSQL & " AND disCodEmpresa ='" & Replace(mdisCodEmpresa, "'", "''") & "'"

        If ordem = 0 Then
            strSQL = strSQL & " ORDER BY " & " disCodSindicato, " & " mteNomeExtenso ASC"
        ElseIf ordem = 1 Then
            strSQL = strSQL & " ORDER BY " & " disCodSindicato, " & " mteNroMatrExterno ASC"
        ElseIf ordem = 2 Then
            strSQL = strSQL & " ORDER BY " & " disCodSindicato, " & " disDtInicioMandato DESC"
        Else
            strSQL = strSQL & " ORDER BY " & " disCodSindicato, " & " mteNomeExtenso ASC"
        End If

        mvarDset = mvarCn.Execute(strSQL, , 0)

        ' If the set is empty, Retorno becomes 1 and the fields keep their earlier values.
        If mvarDset.EOF Then
            mvarRetorno = 1
        Else
            sMoveDados()
        End If

        Exit Sub

uTrataErros:
        CR_TrataErros(Err.Number, Err.Description, 0, _
                      "Método: MontaSet")
        mvarRetorno = 2
    End Sub


    Public Property CodCargoSind() As String
        Get
            CodCargoSind = mdisCodCargoSind
        End Get
        Set(ByVal value As String)
            mdisCodCargoSind = value
        End Set
    End Property

    Public Property DtFimEstabilidade()
        Get
            DtFimEstabilidade = mdisDtFimEstabilidade
        End Get
        Set(ByVal value)
            mdisDtFimEstabilidade = value
        End Set
    End Property

    Public Property Observacao() As String
        Get
            Observacao = mdisObservacao
        End Get
        Set(ByVal value As String)
            mdisObservacao = value
        End Set
    End Property

    Public Property BD() As ADODB.Connection
        Get
            BD = mvarCn
        End Get
        Set(ByVal value As ADODB.Connection)
            mvarCn = value
            mvarTotalSet = True
        End Set
    End Property
    Public ReadOnly Property Retorno() As Short
        Get
            Retorno = mvarRetorno
        End Get
    End Property
    Public WriteOnly Property TotalSet() As Boolean
        Set(ByVal value As Boolean)
            mvarTotalSet = value
        End Set
    End Property
    Public WriteOnly Property TipoBanco() As Short
        Set(ByVal value As Short)
            mvarTipoBanco = value
        End Set
    End Property
    Public WriteOnly Property OrdemSet() As Short
        Set(ByVal value As Short)
            mvarOrdemSet = value
        End Set
    End Property
    ''' <summary>
    ''' Fetches the single row that matches all four key fields. The person code goes in unquoted as
    ''' a number, and the start date is rendered by CR_FormatData for the chosen database type.
    ''' </summary>
    Public Sub MontaSet()
        Dim strSQL As String = ""

        If mvarCn Is Nothing Then
            MsgBox6("oDirSind:Banco de Dados não informado!", MsgBoxStyle.Critical, "Método: MontaSet")
            mvarRetorno = 2
            Exit Sub
        End If

        If mvarTipoBanco = -1 Then
            MsgBox6("oDirSind:Tipo do Banco de Dados não informado!", MsgBoxStyle.Critical, "Método: MontaSet")
            mvarRetorno = 2
            Exit Sub
        End If

        On Error GoTo uTrataErros

        If Not mvarDset Is Nothing Then
            mvarDset.Close()
            mvarDset = Nothing
        End If

        strSQL = "SELECT * FROM DIR_SINDICAL"
        strSQL = strSQL & " WHERE "
        strSQL = strSQL & " disCodEmpresa ='" & Replace(mdisCodEmpresa, "'", "''") & "'"
        strSQL = strSQL & " AND disCodSindicato ='" & Replace(mdisCodSindicato, "'", "''") & "'"
        strSQL = strSQL & " AND disCodPessoa = " & mdisCodPessoa
        strSQL = strSQL & " AND disDtInicioMandato = " & CR_FormatData(mdisDtInicioMandato, mvarTipoBanco)

        mvarDset = mvarCn.Execute(strSQL, , 0)

        If mvarDset.EOF Then
            mvarRetorno = 1
        Else
            sMoveDados()
        End If

        Exit Sub

uTrataErros:
        CR_TrataErros(Err.Number, Err.Description, 0, _
                      "Método: MontaSet")
        mvarRetorno = 2
    End Sub

    ''' <summary>
    ''' Runs the same key query as MontaSet but into a local recordset, so the set that LeProximo
    ''' walks is not disturbed. If TipoBanco is unset, it returns False without touching either
    ''' flag.
    ''' </summary>
    Public Function BuscaChave() As Boolean
        Dim rs As ADODB.Recordset
        Dim strSQL As String = ""

        If mvarTipoBanco = -1 Then
            MsgBox6("oDirSind:Tipo do Banco de Dados não informado!", MsgBoxStyle.Critical, "Método: BuscaChave")
            Exit Function
        End If

        On Error GoTo uTrataErros

        strSQL = "SELECT * FROM DIR_SINDICAL"
        strSQL = strSQL & " WHERE "
        strSQL = strSQL & " disCodEmpresa ='" & Replace(mdisCodEmpresa, "'", "''") & "'"
        strSQL = strSQL & " AND disCodSindicato ='" & Replace(mdisCodSindicato, "'", "''") & "'"
        strSQL = strSQL & " AND disCodPessoa = " & mdisCodPessoa
        strSQL = strSQL & " AND disDtInicioMandato = " & CR_FormatData(mdisDtInicioMandato, mvarTipoBanco)

        rs = mvarCn.Execute(strSQL, , 0)

        If rs.EOF Then
            mvarChaveExiste = False
            BuscaChave = False
        Else
            mvarChaveExiste = True
            BuscaChave = True
        End If

        mvarBuscaChave = True

' Both the normal path and the error path (through Resume) end here, so the local recordset is
' closed either way. If the query itself failed, rs was never assigned and Close is skipped.
uSaida:
        If Not rs Is Nothing Then
            rs.Close()
        End If
        rs = Nothing
        Exit Function

uTrataErros:
        CR_TrataErros(Err.Number, Err.Description, 0, _
                      "Método: BuscaChave")
        mvarBuscaChave = False
        BuscaChave = False
        Resume uSaida

    End Function

    ''' <summary>
    ''' pModo 1 asks for an insert and any other value asks for an update. Key missing with 1
    ''' inserts, and key missing with another value returns 45. Key present with 1 returns 15, and
    ''' key present with another value updates.
    ''' </summary>
    Public Sub Salva(ByVal pModo As Short)
        Dim strSQL As String = ""
        Dim lTipoAcao As Short

        ' Salva trusts the existence flag from the last BuscaChave or insert and never clears it, so
        ' after changing any key property BuscaChave must run again before the next Salva.
        If Not mvarBuscaChave Then
            MsgBox6("oDirSind:Método BuscaChave não executado!", MsgBoxStyle.Critical, "Método: Salva")
            mvarRetorno = 2
            Exit Sub
        End If

        On Error GoTo uTrataErros
        If Not mvarChaveExiste Then
            If pModo = 1 Then
                lTipoAcao = 1
            Else
                mvarRetorno = 45
                Exit Sub
            End If
        Else
            If pModo = 1 Then
                mvarRetorno = 15
                Exit Sub
            Else
                lTipoAcao = 0
            End If
        End If

        If lTipoAcao = 1 Then
            strSQL = "INSERT INTO DIR_SINDICAL("
            strSQL = strSQL & "disCodEmpresa,"
            strSQL = strSQL & "disCodSindicato,"
            strSQL = strSQL & "disCodPessoa,"
            strSQL = strSQL & "disDtInicioMandato,"
            strSQL = strSQL & "disDtFimMandato,"
            strSQL = strSQL & "disCodCargoSind,"
            strSQL = strSQL & "disDtFimEstabilidade,"
            strSQL = strSQL & "disObservacao)"
            strSQL = strSQL & " VALUES ("
            strSQL = strSQL & "'" & Replace(mdisCodEmpresa, "'", "''") & "'" & ","
            strSQL = strSQL & "'" & Replace(mdisCodSindicato, "'", "''") & "'" & ","
            strSQL = strSQL & mdisCodPessoa & ","

            ' A date that is blank or only spaces is written as NULL. The update branch instead
            ' tests IsDate6, so there any value that is not a date becomes NULL.
            If Trim(mdisDtInicioMandato) = "" Then
                strSQL = strSQL & "NULL" & ","
            Else
                strSQL = strSQL & CR_FormatDataEdit(mdisDtInicioMandato, mvarTipoBanco, "") & ","
            End If

            If Trim(mdisDtFimMandato) = "" Then
                strSQL = strSQL & "NULL" & ","
            Else
                strSQL = strSQL & CR_FormatDataEdit(mdisDtFimMandato, mvarTipoBanco, "") & ","
            End If

            strSQL = strSQL & "'" & Replace(mdisCodCargoSind, "'", "''") & "'" & ","

            If Trim(mdisDtFimEstabilidade) = "" Then
                strSQL = strSQL & "NULL" & ","
            Else
                strSQL = strSQL & CR_FormatDataEdit(mdisDtFimEstabilidade, mvarTipoBanco, "") & ","
            End If

            ' The observation goes through CR_fCheckTexto rather than the quote-doubling Replace
            ' used for the code fields.
            strSQL = strSQL & "'" & CR_fCheckTexto(mdisObservacao) & "'" & ")"
        Else
            ' The UPDATE never rewrites the key columns. If a key property changes after
            ' BuscaChave, the WHERE clause points at a different row, so no matching row or the
            ' wrong row would be updated.
            strSQL = "UPDATE DIR_SINDICAL SET "
            If Not IsDate6(mdisDtFimMandato) Then
                strSQL = strSQL & "disDtFimMandato = NULL,"
            Else
                strSQL = strSQL & "disDtFimMandato = " & CR_FormatDataEdit(mdisDtFimMandato, mvarTipoBanco, "") & ","
            End If
            strSQL = strSQL & "disCodCargoSind ='" & Replace(mdisCodCargoSind, "'", "''") & "'" & ","
            If Not IsDate6(mdisDtFimEstabilidade) Then
                strSQL = strSQL & "disDtFimEstabilidade = NULL,"
            Else
                strSQL = strSQL & "disDtFimEstabilidade = " & CR_FormatDataEdit(mdisDtFimEstabilidade, mvarTipoBanco, "") & ","
            End If
            strSQL = strSQL & "disObservacao ='" & CR_fCheckTexto(mdisObservacao) & "'"
            strSQL = strSQL & " WHERE "
            strSQL = strSQL & " disCodEmpresa ='" & Replace(mdisCodEmpresa, "'", "''") & "'"
            strSQL = strSQL & " AND disCodSindicato ='" & Replace(mdisCodSindicato, "'", "''") & "'"
            strSQL = strSQL & " AND disCodPessoa = " & mdisCodPessoa
            strSQL = strSQL & " AND disDtInicioMandato = " & CR_FormatData(mdisDtInicioMandato, mvarTipoBanco)
        End If

        mvarCn.Execute(strSQL)
        ' The row now exists, so a second Salva with pModo 1 returns 15 instead of inserting a
        ' duplicate.
        mvarChaveExiste = True
        mvarRetorno = 0

uSaida:
        Exit Sub

uTrataErros:
        CR_TrataErros(Err.Number, Err.Description, 0, _
                      "Método: Salva")
        mvarRetorno = 2
        Resume uSaida

    End Sub

    ''' <summary>
    ''' Copies the current row into the fields. NULL text and date columns become "", and a NULL
    ''' person code becomes 0. Date columns keep the value as the driver returns it, not a string.
    ''' </summary>
    Private Sub sMoveDados()

        On Error GoTo uTrataErros

        If mvarDset Is Nothing Then
            mvarRetorno = 1
            Exit Sub
        End If

        If mvarDset.EOF Then
            mvarRetorno = 1
            Exit Sub
        End If

        With mvarDset
            If IsDBNull(.Fields("disCodEmpresa").Value) Then
                mdisCodEmpresa = ""
            Else
                mdisCodEmpresa = .Fields("disCodEmpresa").Value
            End If
            If IsDBNull(.Fields("disCodSindicato").Value) Then
                mdisCodSindicato = ""
            Else
                mdisCodSindicato = .Fields("disCodSindicato").Value
            End If
            If IsDBNull(.Fields("disCodPessoa").Value) Then
                mdisCodPessoa = 0
            Else
                mdisCodPessoa = .Fields("disCodPessoa").Value
            End If
            If IsDBNull(.Fields("disDtInicioMandato").Value) Then
                mdisDtInicioMandato = ""
            Else
                mdisDtInicioMandato = .Fields("disDtInicioMandato").Value
            End If
            If IsDBNull(.Fields("disDtFimMandato").Value) Then
                mdisDtFimMandato = ""
            Else
                mdisDtFimMandato = .Fields("disDtFimMandato").Value
            End If
            If IsDBNull(.Fields("disCodCargoSind").Value) Then
                mdisCodCargoSind = ""
            Else
                mdisCodCargoSind = .Fields("disCodCargoSind").Value
            End If
            If IsDBNull(.Fields("disDtFimEstabilidade").Value) Then
                mdisDtFimEstabilidade = ""
            Else
                mdisDtFimEstabilidade = .Fields("disDtFimEstabilidade").Value
            End If
            If IsDBNull(.Fields("disObservacao").Value) Then
                mdisObservacao = ""
            Else
                mdisObservacao = .Fields("disObservacao").Value
            End If

        End With

        mvarRetorno = 0

        Exit Sub

uTrataErros:
        CR_TrataErros(Err.Number, Err.Description, 0, _
                      "Método: MoveDados")
        mvarRetorno = 2

    End Sub

    ''' <summary>
    ''' Deletes by the four key fields without checking BD, TipoBanco or the BuscaChave flags.
    ''' Retorno is 0 even when no row matched. The existence flag keeps its old value, so BuscaChave
    ''' should run again before the next Salva.
    ''' </summary>
    Public Sub Exclui()
        Dim strSQL As String = ""

        On Error GoTo uTrataErros

        strSQL = "DELETE FROM DIR_SINDICAL"
        strSQL = strSQL & " WHERE "
        strSQL = strSQL & " disCodEmpresa ='" & Replace(mdisCodEmpresa, "'", "''") & "'"
        strSQL = strSQL & " AND disCodSindicato ='" & Replace(mdisCodSindicato, "'", "''") & "'"
        strSQL = strSQL & " AND disCodPessoa = " & mdisCodPessoa
        strSQL = strSQL & " AND disDtInicioMandato = " & CR_FormatData(mdisDtInicioMandato, mvarTipoBanco)

        mvarCn.Execute(strSQL)

        mvarRetorno = 0

        Exit Sub

uTrataErros:
        CR_TrataErros(Err.Number, Err.Description, 0, _
                      "Método: Exclui")
        mvarRetorno = 2

    End Sub

    ''' <summary>
    ''' On Error Resume Next swallows any error from MoveNext. A caller loop should stop on any
    ''' nonzero Retorno, because sMoveDados can also set 2.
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
        Else
            sMoveDados()
        End If

    End Sub

    Private Sub Class_Initialize_VB6()

    End Sub

    ''' <summary>
    ''' Errors are ignored, so closing a set that is already closed, or whose connection is gone,
    ''' does not throw during disposal.
    ''' </summary>
    Private Sub Class_Terminate_VB6()

        On Error Resume Next

        If Not mvarDset Is Nothing Then
            mvarDset.Close()
        End If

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
    ''' The disposing flag is ignored, so both paths only close the result set. The connection given
    ''' through BD is never closed here.
    ''' </summary>
    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        Class_Terminate_VB6()
    End Sub
End Class
