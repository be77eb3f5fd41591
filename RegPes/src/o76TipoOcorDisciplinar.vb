' Reads and writes rows of RGL_TIPOOCORR_DISCIPLINAR through an ADODB connection and exposes the
' columns of the current row as properties. A caller sets BD and TipoBanco first. To read, it
' calls MontaSet, which loads one code or, with TotalSet, every row in code order, and then
' LeProximo to walk the rows. To write, it calls BuscaChave and then Salva, which inserts or
' updates. MontaSet, Salva, Exclui and LeProximo report their outcome in Retorno rather than
' raising: 0 success, 1 no row or end of set, 2 missing setup or error, 15 and 45 for an insert or
' update that conflicts with whether the code exists. sMoveDados is the single place that copies
' the current recordset row into the property fields.
Option Strict Off
Option Explicit On

Imports ADODB
Imports VBLibrary.VB6Methods
Friend Class o76TipoOcorDisciplinar
    Implements System.IDisposable

    'Local variable(s) to hold property value(s)

    Private mvarChaveExiste As Boolean
    ''' <summary>
    ''' Becomes True only when a BuscaChave query completes. Salva refuses to run until then. Only a
    ''' failing BuscaChave clears it, so later Salva calls reuse the stored mvarChaveExiste.
    ''' </summary>
    Private mvarBuscaChave As Boolean
    Private mvarCn As ADODB.Connection
    ''' <summary>
    ''' Recordset left open by MontaSet; LeProximo advances it and sMoveDados copies its current
    ''' row.
    ''' </summary>
    Private mvarDset As ADODB.Recordset
    Private mvarRetorno As Short
    ''' <summary>
    ''' True makes MontaSet list every row; False makes it filter by mtodCodTipo.
    ''' </summary>
    Private mvarTotalSet As Boolean
    Private mvarOrdemSet As Short
    ''' <summary>
    ''' New sets this to -1, meaning not informed. MontaSet and BuscaChave refuse to run while it
    ''' stays -1.
    ''' </summary>
    Private mvarTipoBanco As Short

    Private mtodCodTipo As String
    Private mtodDescricao As String
    Private mtodSuspendeAtividade As Short
    Private mtodESIntegraEsocial As Short

    Public Property CodTipo() As String
        Get
            CodTipo = mtodCodTipo
        End Get
        Set(ByVal Value As String)
            mtodCodTipo = Value
        End Set
    End Property

    ''' <summary>The name f76DisciplinaTpOcorr gives CodTipo.</summary>
    Public Property CodTpOcor() As String
        Get
            CodTpOcor = mtodCodTipo
        End Get
        Set(ByVal Value As String)
            mtodCodTipo = Value
        End Set
    End Property

    Public Property Descricao() As String
        Get
            Descricao = mtodDescricao
        End Get
        Set(ByVal Value As String)
            mtodDescricao = Value
        End Set
    End Property

    Public Property SuspendeAtividade() As Short
        Get
            SuspendeAtividade = mtodSuspendeAtividade
        End Get
        Set(ByVal Value As Short)
            mtodSuspendeAtividade = Value
        End Set
    End Property

    Public Property ESIntegraESocial() As Short
        Get
            ESIntegraESocial = mtodESIntegraEsocial
        End Get
        Set(ByVal Value As Short)
            mtodESIntegraEsocial = Value
        End Set
    End Property

    Public Property BD() As ADODB.Connection
        Get
            BD = mvarCn
        End Get
        Set(ByVal vData As ADODB.Connection)
            mvarCn = vData
            ' Assigning a connection switches to full-set mode. A caller wanting a single code
            ' must set TotalSet False afterwards, or use MontaRegistro, which does so.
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
    ''' Doubles each single quote so the value fits inside a quoted SQL literal, e.g. A'B becomes
    ''' A''B; Nothing becomes an empty literal. Every key value put into SQL here passes through it.
    ''' </summary>
    Private Function fTextoSql(ByVal pValor As String) As String
        If pValor Is Nothing Then Return ""
        Return pValor.Replace("'", "''")
    End Function

    Public Sub MontaSet()
        Dim Sql As String = ""

        On Error GoTo Trata_Erro

        ' The setup checks run before the recordset is touched, so either failure gives Retorno 2
        ' and leaves the previously loaded set in place.
        If mvarCn Is Nothing Then
            MsgBox6("oTipoOcorDisc:" & "Banco de Dados não informado!", MsgBoxStyle.Critical, "Método: " & "MontaSet")
            mvarRetorno = 2
            Exit Sub
        End If
        If mvarTipoBanco = -1 Then
            MsgBox6("oTipoOcorDisc:" & "Tipo do Banco de Dados não informado!", MsgBoxStyle.Critical, "Método: " & "MontaSet")
            mvarRetorno = 2
            Exit Sub
        End If

        mvarDset = Nothing
        mvarDset = New ADODB.Recordset

        Sql = "SELECT * FROM RGL_TIPOOCORR_DISCIPLINAR"

        ' Full mode orders by code, so LeProximo walks the codes in ascending order.
        If Not mvarTotalSet Then
            Sql = Sql & " WHERE todCodTipo ='" & fTextoSql(mtodCodTipo) & "'"
        Else
            Sql = Sql & "  ORDER BY todCodTipo"
        End If

        mvarDset = mvarCn.Execute(Sql, , 0)
        ' An empty result gives Retorno 1 and leaves the properties as they were, so callers must
        ' check Retorno before reading them.
        If mvarDset.EOF Then
            mvarRetorno = 1
            Exit Sub
        End If

        sMoveDados()

        Exit Sub
Trata_Erro:
        ' Errors end with Retorno 2; the answer from CR_TrataErros is ignored here, unlike in
        ' Salva.
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: " & "MontaSet")
        mvarRetorno = 2
    End Sub

    ''' <summary>
    ''' Checks whether a row with the current CodTipo exists and stores the answer for Salva,
    ''' without touching Retorno or the loaded set. With TipoBanco unset it returns False and leaves
    ''' the stored flags unchanged.
    ''' </summary>
    Public Function BuscaChave() As Boolean

        Dim Sql As String = ""
        Dim rsChave As ADODB.Recordset

        On Error GoTo Trata_Erro

        If mvarTipoBanco = -1 Then
            MsgBox6("oTipoOcorDisc:" & "Tipo do Banco de Dados não informado!", MsgBoxStyle.Critical, "Método: " & "BuscaChave")
            Exit Function
        End If

        Sql = "SELECT * FROM RGL_TIPOOCORR_DISCIPLINAR"

        Sql = Sql & " WHERE "
        Sql = Sql & " todCodTipo ='" & fTextoSql(mtodCodTipo) & "'"

        ' Uses its own recordset, closed below, so a set opened by MontaSet keeps its position.
        rsChave = mvarCn.Execute(Sql, , 0)
        If rsChave.EOF Then
            mvarChaveExiste = False
            BuscaChave = False
        Else
            mvarChaveExiste = True
            BuscaChave = True
        End If
        rsChave.Close()

        mvarBuscaChave = True

Trata_Fim:
        Exit Function
Trata_Erro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: " & "BuscaChave")
        ' Clearing the flag makes a following Salva stop with Retorno 2.
        mvarBuscaChave = False
        BuscaChave = False
        Resume Trata_Fim
    End Function

    Public Sub Salva(ByVal pModo As Short)
        Dim Sql As String = ""
        Dim xModo As Short

        On Error GoTo Trata_Erro

        ' The existence answer comes from the last BuscaChave, not from a fresh query, so CodTipo
        ' must not change between the two calls.
        If Not mvarBuscaChave Then
            MsgBox6("oTipoOcorDisc:" & "Método BuscaChave não executado!", MsgBoxStyle.Critical, "Método: " & "Salva")
            mvarRetorno = 2
            Exit Sub
        End If

        ' pModo 1 means insert and any other value means update. Traced: code absent with pModo 1
        ' inserts; absent with pModo 0 gives Retorno 45; present with pModo 1 gives 15; present
        ' with pModo 0 updates. The rejected cases write nothing.
        If Not mvarChaveExiste Then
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

' Retry target: when CR_TrataErros answers Retry, the statement is rebuilt from the current fields
' and executed again.
Monta_Sql:
        If xModo = 1 Then

            Sql = "INSERT INTO RGL_TIPOOCORR_DISCIPLINAR("
            Sql = Sql & "todCodTipo,"
            Sql = Sql & "todDescricao,"
            Sql = Sql & "todSuspendeAtividade, todESIntegraESocial)"

            Sql = Sql & " VALUES ("
            Sql = Sql & "'" & fTextoSql(mtodCodTipo) & "',"
            ' The description passes through CR77Lib.oLib.CR_fCheckTexto instead of fTextoSql; the
            ' two numeric flags are appended unquoted.
            Sql = Sql & "'" & CR77Lib.oLib.CR_fCheckTexto(mtodDescricao) & "',"
            Sql = Sql & mtodSuspendeAtividade & ","
            Sql = Sql & mtodESIntegraEsocial & ")"

        Else
            ' todCodTipo is used only as the WHERE key and is never changed, so renaming a code
            ' takes Exclui plus an insert.
            Sql = "UPDATE RGL_TIPOOCORR_DISCIPLINAR SET "
            Sql = Sql & "todDescricao ='" & CR77Lib.oLib.CR_fCheckTexto(mtodDescricao) & "',"
            Sql = Sql & "todSuspendeAtividade = " & mtodSuspendeAtividade & ","
            Sql = Sql & "todESIntegraESocial = " & mtodESIntegraEsocial

            Sql = Sql & " WHERE "
            Sql = Sql & " todCodTipo ='" & fTextoSql(mtodCodTipo) & "'"
        End If

        mvarCn.Execute(Sql, , -1)

        mvarRetorno = 0

Trata_Fim:
        Exit Sub
Trata_Erro:
        ' Retry jumps back to Monta_Sql; any other answer ends with Retorno 2.
        If CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: " & "Salva") = MsgBoxResult.Retry Then Resume Monta_Sql

        mvarRetorno = 2
        Resume Trata_Fim

    End Sub

    ''' <summary>
    ''' Copies the current row into the property fields, turning nulls into an empty string or 0,
    ''' and sets Retorno 0. MontaSet and LeProximo both rely on it, so a new column must be read
    ''' here to reach the properties.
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

        If IsDBNull(mvarDset.Fields("todCodTipo").Value) Then
            mtodCodTipo = ""
        Else
            mtodCodTipo = mvarDset.Fields("todCodTipo").Value
        End If

        If IsDBNull(mvarDset.Fields("todDescricao").Value) Then
            mtodDescricao = ""
        Else
            mtodDescricao = mvarDset.Fields("todDescricao").Value
        End If

        If IsDBNull(mvarDset.Fields("todSuspendeAtividade").Value) Then
            mtodSuspendeAtividade = 0
        Else
            mtodSuspendeAtividade = mvarDset.Fields("todSuspendeAtividade").Value
        End If

        If IsDBNull(mvarDset.Fields("todESIntegraESocial").Value) Then
            mtodESIntegraEsocial = 0
        Else
            mtodESIntegraEsocial = mvarDset.Fields("todESIntegraESocial").Value
        End If


        mvarRetorno = 0

        Exit Sub
Trata_Erro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: " & "MoveDados")
        mvarRetorno = 2
    End Sub

    ''' <summary>
    ''' Deletes by code alone, with no BuscaChave step; Retorno is 0 even when no row matched.
    ''' </summary>
    Public Sub Exclui()
        Dim Sql As String = ""

        On Error GoTo Trata_Erro

        Sql = "DELETE FROM RGL_TIPOOCORR_DISCIPLINAR"

        Sql = Sql & " WHERE "
        Sql = Sql & " todCodTipo ='" & fTextoSql(mtodCodTipo) & "'"

        mvarCn.Execute(Sql, , -1)

        mvarRetorno = 0

        Exit Sub
Trata_Erro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: " & "Exclui")
        mvarRetorno = 2
    End Sub

    ''' <summary>
    ''' Advances the set from MontaSet and loads the next row; Retorno 1 marks the end or a missing
    ''' set. Errors in MoveNext are skipped here, while sMoveDados reports its own as 2.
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


    ''' <summary>Reads the row of pCodTipo into the properties; Retorno 1 when there is none.</summary>
    Public Sub MontaRegistro(ByVal pCodTipo As String)
        mtodCodTipo = pCodTipo
        mvarTotalSet = False
        MontaSet()
    End Sub

    ''' <summary>Inserts the current values; Retorno 15 when the code already exists.</summary>
    Public Sub Inclui()
        BuscaChave()
        Salva(1)
    End Sub

    ''' <summary>Updates the row of the current code; Retorno 45 when it does not exist.</summary>
    Public Sub Grava()
        BuscaChave()
        Salva(0)
    End Sub

    Private Sub Class_Initialize_VB6()
    End Sub

    ''' <summary>
    ''' Drops the recordset reference without closing it; Dispose reaches the object's cleanup only
    ''' through this.
    ''' </summary>
    Private Sub Class_Terminate_VB6()
        On Error Resume Next

        mvarDset = Nothing
    End Sub


    Public Sub New()
        MyBase.New()
        mvarChaveExiste = False
        mvarBuscaChave = False
        mvarCn = Nothing
        mvarDset = Nothing
        ' -1 keeps MontaSet and BuscaChave blocked until TipoBanco is assigned.
        mvarTipoBanco = -1

        mtodCodTipo = ""
        mtodDescricao = ""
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
