''' <summary>
''' Reads, inserts and deletes rows of LINHA_PRECO_ATUAL, holding the current row's company, line,
''' price date and fare in fields. MontaSet_13017 builds a filter expression, has the CR77Lib.oSQL
''' translator turn it into SQL, runs that SQL, and then sMoveDados copies the first row; LeProximo
''' walks the same recordset. Queries and statements run on CR77LibLogin.HSIS.BDConexao, and BD only
''' needs to be assigned to pass the connection check in the two MontaSet methods. Results are
''' reported through Retorno: 0 done, 1 no row, 2 error.
''' </summary>
Friend Class oLinhaPrcAtu
    Implements IDisposable
    '**********************************************************************************
    'Objetivo:      Controlar tabela de LINHA_PRECO_ATUAL (classe MultiUso)
    '**********************************************************************************

    '------------------------------------------------------------------------------
    'Variaveis auxiliares
    '------------------------------------------------------------------------------
    Dim mvarCn As ADODB.Connection
    ''' <summary>
    ''' Recordset left by either MontaSet method for LeProximo; Class_Terminate_VB6 closes it.
    ''' </summary>
    Dim mvarDset As ADODB.Recordset
    Dim mvarRetorno As Short
    ''' <summary>
    ''' Database type used for date formatting. It starts at 0, and MontaSet_13017 refuses to run
    ''' when it is -1.
    ''' </summary>
    Dim mvarTipoBanco As Short
    ''' <summary>
    ''' When True, MontaSet_13017 filters by company only; when left False, it also filters by line.
    ''' </summary>
    Dim mTotalSet As Boolean
    Dim mOrdemSet As Short

    '------------------------------------------------------------------------------
    'Variáveis Locais
    '------------------------------------------------------------------------------
    Dim mlpaCodEmpresa As String
    Dim mlpaCodLinha As String
    ''' <summary>
    ''' The price date is kept as a string; Salva writes NULL when it is blank.
    ''' </summary>
    Dim mlpaDataPreco As String
    Dim mlpaValorPassagem As Double

    '------------------------------------------------------------------------------
    'Propriedades
    '------------------------------------------------------------------------------
    Public Property CodEmpresa() As String
        Get
            CodEmpresa = mlpaCodEmpresa
        End Get
        Set(ByVal Value As String)
            mlpaCodEmpresa = Value
        End Set
    End Property
    Public Property CodLinha() As String
        Get
            CodLinha = mlpaCodLinha
        End Get
        Set(ByVal Value As String)
            mlpaCodLinha = Value
        End Set
    End Property
    Public Property DataPreco() As String
        Get
            DataPreco = mlpaDataPreco
        End Get
        Set(ByVal Value As String)
            mlpaDataPreco = Value
        End Set
    End Property
    Public Property ValorPassagem() As Double
        Get
            ValorPassagem = mlpaValorPassagem
        End Get
        Set(ByVal Value As Double)
            mlpaValorPassagem = Value
        End Set
    End Property

    '******************************************************************************
    'Nome SUB/PROPRIEDADE : BD
    'Objetivo             : Propriedade do Banco de Dados
    'Chamada              :
    '******************************************************************************
    Public Property BD() As ADODB.Connection
        Get
            BD = mvarCn
        End Get
        Set(ByVal value As ADODB.Connection)
            ' Unlike oHistSalar, assigning BD here does not change TotalSet.
            mvarCn = value
        End Set
    End Property

    '********************************************************************************
    'PROCEDIMENTO: Retorno
    'Objetivo    : Forcar valor de Retorno
    '********************************************************************************
    Public ReadOnly Property Retorno() As Short
        Get
            Retorno = mvarRetorno
        End Get
    End Property

    Public WriteOnly Property TipoBanco() As Short
        Set(ByVal value As Short)
            mvarTipoBanco = value
        End Set
    End Property

    '********************************************************************************
    'SUB           : MontaSet
    'Objetivo      : Gerar um Recordset com conteudo da tabela
    '********************************************************************************
    Public Sub MontaSet()
        ' Loads the whole table and sets 0, even for an empty table; the properties are not filled
        ' by this method.
        Dim strSQL As String
        Dim lclTrataErros As Short

        strSQL = ""

        If mvarCn Is Nothing Then
            VBLibrary.VB6Methods.MsgBox6("oLinhaPrcAtu:Banco de Dados não informado!", MsgBoxStyle.Critical, "Método: MontaSet")
            mvarRetorno = 2
            Exit Sub
        End If

        '-------------------------------------------------------------------------------
        'Tratamento de Erro
        '-------------------------------------------------------------------------------
        On Error GoTo MontaSet_Error

        'Limpar recordset
        If Not mvarDset Is Nothing Then mvarDset.Close()
        mvarDset = Nothing

        '-------------------------------------------------------------------------------
        'SQL 
        '-------------------------------------------------------------------------------
        strSQL = "SELECT * FROM LINHA_PRECO_ATUAL"

        ' The query runs on CR77LibLogin.HSIS.BDConexao, not on the connection held in BD.
        mvarDset = CR77LibLogin.HSIS.BDConexao.Execute(strSQL, , 0)

        mvarRetorno = 0

        On Error GoTo 0
        Exit Sub
MontaSet_Error:
        lclTrataErros = CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: MontaSet")
        mvarRetorno = 2
    End Sub
    '******************************************************************************
    'MontaSet_13017
    'OBJETIVO: carrega registros na tabela LINHA_PRECO_ATUAL
    '******************************************************************************
    Public Sub MontaSet_13017(ByVal pOpcao As Short)
        'pOpcao   : 0-Montar recordset sem filtro
        '           demais-Montar recordset filtrado pela empresa (e linha)
        '-------------------------------------------------------------------------------

        Dim lclTrataErros As Short
        Dim mstrExp As String
        Dim objSQL As CRSql80.CRSql

        On Error GoTo MontaSet_Error

        mstrExp = ""

        ' The connection check comes before the type check, so a missing BD reports code 1002 even
        ' if TipoBanco is also -1.
        If mvarCn Is Nothing Then
            lclTrataErros = CR77Lib.oErr.CR_ExibeErros(1002, "", 16, "Método: MontaSetMontaSet_13017", 1)
            mvarRetorno = 2
            Exit Sub
        End If

        If mvarTipoBanco = -1 Then
            lclTrataErros = CR77Lib.oErr.CR_ExibeErros(1020, "", 16, "Método: MontaSetMontaSet_13017", 1)
            mvarRetorno = 2
            Exit Sub
        End If

        mstrExp = "SELECT *"
        mstrExp = mstrExp & " FROM "
        mstrExp = mstrExp & "LINHA_PRECO_ATUAL"
        ' Example: pOpcao 1 with TotalSet left False filters on both lpaCodEmpresa and
        ' lpaCodLinha; TotalSet True keeps only the company; pOpcao 0 adds no WHERE and reads
        ' every row.
        If pOpcao <> 0 Then
            mstrExp = mstrExp & " WHERE "
            ' Values are wrapped in $[ ] in the expression and handed to CR_Traduz; no quote
            ' doubling is done here.
            mstrExp = mstrExp & "LINHA_PRECO_ATUAL.lpaCodEmpresa = $[" & mlpaCodEmpresa & "]"
            If Not mTotalSet Then
                mstrExp = mstrExp & " AND "
                mstrExp = mstrExp & "LINHA_PRECO_ATUAL.lpaCodLinha = $[" & mlpaCodLinha & "]"
            End If
        End If

        'Instanciar Objeto e usar codigo comum para geracao do SQL
        objSQL = CR77Lib.oSQL
        With objSQL
            ' The old set is closed and CR_SQLGerado executed only when CR_Traduz returns True. On
            ' failure the previous recordset is kept, and the translator's message plus the
            ' generated SQL are shown with code 1019.
            If .CR_Traduz(mstrExp, False) = True Then
                If Not mvarDset Is Nothing Then mvarDset.Close()
                mvarDset = Nothing
                mvarDset = CR77LibLogin.HSIS.BDConexao.Execute(.CR_SQLGerado, , 0)
            Else
                lclTrataErros = CR77Lib.oErr.CR_ExibeErros(1019, .CR_MsgErro & vbCrLf & .CR_SQLGerado, 16, "Método: MontaSet", 0)
                mvarRetorno = 2
                Exit Sub
            End If
        End With
        objSQL = Nothing

        ' An empty result gives 1; otherwise sMoveDados copies the first row and sets Retorno.
        If mvarDset.EOF Then
            mvarRetorno = 1
            Exit Sub
        End If
        sMoveDados()
MontaSet_Exit:
        Exit Sub

MontaSet_Error:
        ' Errors, including those from closing the old set or running the query, are shown through
        ' CR_ExibeErros and leave 2.
        lclTrataErros = CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Método: MontaSetMontaSet_13017", 0)
        mvarRetorno = 2
        Resume MontaSet_Exit
    End Sub
    Public Sub Salva()
        Dim strSQL As String

        ' Always inserts a new row, with no check for an existing one and no error handler, so a
        ' failure in Execute reaches the caller and Retorno keeps its previous value.
        strSQL = "INSERT INTO LINHA_PRECO_ATUAL("
        strSQL = strSQL & " lpaCodEmpresa,"
        strSQL = strSQL & " lpaCodLinha,"
        strSQL = strSQL & " lpaDataPreco,"
        strSQL = strSQL & "lpaValorPassagem)"
        strSQL = strSQL & " VALUES ("
        strSQL = strSQL & "'" & Replace(mlpaCodEmpresa, "'", "''") & "',"
        strSQL = strSQL & "'" & Replace(mlpaCodLinha, "'", "''") & "',"
        ' Example: a DataPreco of spaces trims to empty and is written as NULL; a filled date goes
        ' through CR_FormatDataEdit with the database type.
        If Trim(mlpaDataPreco) = "" Then
            strSQL = strSQL & "NULL,"
        Else
            strSQL = strSQL & CR77Lib.oLib.CR_FormatDataEdit(mlpaDataPreco, mvarTipoBanco, "") & ","
        End If
        strSQL = strSQL & CR77Lib.oLib.CR_DesformatVlr(mlpaValorPassagem) & ")"

        CR77LibLogin.HSIS.BDConexao.Execute(strSQL)

        mvarRetorno = 0
    End Sub
    Private Sub sMoveDados()
        'Deverao mover todos os dados da tabela para as propriedades do objeto
        'Cada PROPERTY devera estar associada a uma SQL(COLUNA)

        '-------------------------------------------------------------------------------
        'Tratamento de Erro
        '-------------------------------------------------------------------------------
        On Error GoTo sMoveDados_Error

        ' Shared by MontaSet_13017 and LeProximo. With no set, or past the end, it returns 1 and
        ' leaves the fields unchanged.
        If mvarDset Is Nothing Then
            mvarRetorno = 1
            Exit Sub
        End If

        If mvarDset.EOF Then
            mvarRetorno = 1
            Exit Sub
        End If

        '------------------------------------------------------------------------------
        'Definir valores das propriedades
        '------------------------------------------------------------------------------
        If IsDBNull(mvarDset.Fields("lpaCodEmpresa").Value) Then
            mlpaCodEmpresa = ""
        Else
            mlpaCodEmpresa = mvarDset.Fields("lpaCodEmpresa").Value
        End If

        If IsDBNull(mvarDset.Fields("lpaCodLinha").Value) Then
            mlpaCodLinha = ""
        Else
            mlpaCodLinha = mvarDset.Fields("lpaCodLinha").Value
        End If

        If IsDBNull(mvarDset.Fields("lpaDataPreco").Value) Then
            mlpaDataPreco = ""
        Else
            ' The date column is assigned to a String field, so it is stored in its converted text
            ' form.
            mlpaDataPreco = mvarDset.Fields("lpaDataPreco").Value
        End If

        If IsDBNull(mvarDset.Fields("lpaValorPassagem").Value) Then
            mlpaValorPassagem = 0
        Else
            ' The fare goes through CR_fFormataValor; a null fare becomes 0.
            mlpaValorPassagem = CR77Lib.oLib.CR_fFormataValor(mvarDset.Fields("lpaValorPassagem").Value)
        End If


        mvarRetorno = 0

        On Error GoTo 0
        Exit Sub
sMoveDados_Error:
        Dim lclTrataErros As Short
        lclTrataErros = CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: MoveDados")
        mvarRetorno = 2
    End Sub

    Public Sub Exclui()
        Dim strSQL As String
        Dim lclTrataErros As Short

        strSQL = ""

        '-------------------------------------------------------------------------------
        'Tratamento de Erro
        '-------------------------------------------------------------------------------
        On Error GoTo Exclui_Error

        '------------------------------------------------------------------------------
        'SQL para exclusao
        '------------------------------------------------------------------------------
        strSQL = "DELETE FROM LINHA_PRECO_ATUAL"
        ' Only the company is in the WHERE clause, so every line row of that company is deleted at
        ' once.
        strSQL = strSQL & " WHERE lpaCodEmpresa = '" & Replace(mlpaCodEmpresa, "'", "''") & "'"

        CR77LibLogin.HSIS.BDConexao.Execute(strSQL)

        mvarRetorno = 0

        On Error GoTo 0
        Exit Sub
Exclui_Error:
        lclTrataErros = CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: Exclui")
        mvarRetorno = 2
    End Sub
    Public Sub LeProximo()

        '-------------------------------------------------------------------------------
        'Tratamento de Erro
        '-------------------------------------------------------------------------------
        On Error Resume Next

        ' Moves forward before copying, so each call exposes the row after the one already loaded;
        ' with no set it returns 1.
        If mvarDset Is Nothing Then
            mvarRetorno = 1
            Exit Sub
        End If

        mvarDset.MoveNext()

        ' On Error Resume Next ignores a failed MoveNext; the EOF test then gives 1 at the end of
        ' the set.
        If mvarDset.EOF Then
            mvarRetorno = 1
            Exit Sub
        End If

        '------------------------------------------------------------------------------
        'Atribuir valores as propriedades
        '------------------------------------------------------------------------------
        sMoveDados()

        On Error GoTo 0
        Exit Sub
    End Sub
    Public WriteOnly Property OrdemSet() As Short
        Set(ByVal value As Short)
            mOrdemSet = value
        End Set
    End Property
    Public WriteOnly Property TotalSet() As Boolean
        Set(ByVal value As Boolean)
            mTotalSet = value
        End Set
    End Property

    '******************************************************************************
    'Eventos
    '******************************************************************************
    Private Sub Class_Initialize_VB6()
        ' Runs after New has set the code fields, leaving both connection and recordset empty.
        mvarCn = Nothing
        mvarDset = Nothing

    End Sub
    Private Sub Class_Terminate_VB6()
        '-------------------------------------------------------------------------------
        'Tratamento de Erro
        '-------------------------------------------------------------------------------
        On Error Resume Next

        ' Only the recordset is closed; neither BD nor BDConexao is closed here.
        If Not mvarDset Is Nothing Then
            mvarDset.Close()
        End If

        mvarDset = Nothing

        On Error GoTo 0
        Exit Sub
    End Sub
    '******************************************************************************
    'Inicializando Variaveis da Classe VB
    '******************************************************************************
    Sub New()
        ' Company and line start empty. DataPreco starts as Nothing, which Salva's Trim test
        ' treats as blank, so it writes NULL.
        mlpaCodEmpresa = ""
        mlpaCodLinha = ""
        Class_Initialize_VB6()
    End Sub

    Public Overloads Sub Dispose() Implements System.IDisposable.Dispose
        ' Passes False where oHistSalar passes True; Dispose(Boolean) ignores the flag and always
        ' closes the recordset.
        Dispose(False)
        GC.SuppressFinalize(Me)
    End Sub

    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        Class_Terminate_VB6()
    End Sub
End Class
