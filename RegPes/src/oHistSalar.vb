''' <summary>
''' Wraps rows of the HIST_SALARIO table, keyed by person, motive and salary-change date. Callers
''' fill the properties, assign the connection through BD, then call MontaSet to read, Salva to
''' insert or update, or Exclui to delete. MontaSet runs the query into the shared recordset and
''' sMoveDados copies the current row into the fields; LeProximo advances that same recordset, so it
''' only works after MontaSet. Public operations report through Retorno instead of raising: 0 done,
''' 1 no row, 2 error, and 15 or 45 from Salva's mode checks. Assigning BD also turns on the
''' all-rows mode, so TotalSet must be set False after BD to look up a single row.
''' </summary>
Friend Class oHistSalar
    Implements IDisposable
    '**********************************************************************************
    'Objetivo:      Controlar tabela de HIST_SALARIO (classe MultiUso)
    '**********************************************************************************

    '------------------------------------------------------------------------------
    'Variaveis auxiliares
    '------------------------------------------------------------------------------
    Dim mvarCn As ADODB.Connection
    ''' <summary>
    ''' Recordset left open by MontaSet between calls; LeProximo moves through it and
    ''' Class_Terminate_VB6 closes it.
    ''' </summary>
    Dim mvarDset As ADODB.Recordset
    ''' <summary>
    ''' Result of the last operation, read through Retorno: 0 done, 1 no row or end of set, 2 error,
    ''' and from Salva 15 or 45 when the row's existence does not match the requested mode.
    ''' </summary>
    Dim mvarRetorno As Short

    ''' <summary>
    ''' True makes MontaSet return every row of the person, newest first; False adds the date and
    ''' motive filters. The BD setter sets it to True.
    ''' </summary>
    Dim mvarTotalSet As Boolean
    ''' <summary>
    ''' Database type handed to the date formatting helpers; it stays 0 until TipoBanco is assigned.
    ''' </summary>
    Dim mvarTipoBanco As Short

    '------------------------------------------------------------------------------
    'Variaveis Locais
    '------------------------------------------------------------------------------
    Dim mhslCodPessoa As Integer
    ''' <summary>
    ''' Held as Object so it can carry either a date read from the recordset or the empty string
    ''' that sMoveDados stores for a null column.
    ''' </summary>
    Dim mhslDataAltSalarial As Object
    Dim mhslCodCargo As Short
    Dim mhslDenomCargo As String
    Dim mhslClasse As Short
    Dim mhslNroNivel As Short
    Dim mhslCodTabela As String
    Dim mhslSalario As Double
    Dim mhslMotivoAlter As String
    Dim mhslReserva As String
    Dim mhslCodEmpresa As String
    Dim mhslNroFilial As Short
    Dim mhslNroMatrExterno As Integer
    Dim mhslNroRegistro As Integer
    '------------------------------------------------------------------------------
    'Propriedades
    '------------------------------------------------------------------------------
    Public Property CodPessoa() As Integer
        Get
            CodPessoa = mhslCodPessoa
        End Get
        Set(ByVal Value As Integer)
            mhslCodPessoa = Value
        End Set
    End Property
    Public Property DataAltSalarial() As Object
        Get
            DataAltSalarial = mhslDataAltSalarial
        End Get
        Set(ByVal Value As Object)
            mhslDataAltSalarial = Value
        End Set
    End Property
    Public Property CodCargo() As Short
        Get
            CodCargo = mhslCodCargo
        End Get
        Set(ByVal Value As Short)
            mhslCodCargo = Value
        End Set
    End Property
    Public Property DenomCargo() As String
        Get
            DenomCargo = mhslDenomCargo
        End Get
        Set(ByVal Value As String)
            mhslDenomCargo = Value
        End Set
    End Property
    Public Property Classe() As Short
        Get
            Classe = mhslClasse
        End Get
        Set(ByVal Value As Short)
            mhslClasse = Value
        End Set
    End Property
    Public Property NroNivel() As Short
        Get
            NroNivel = mhslNroNivel
        End Get
        Set(ByVal Value As Short)
            mhslNroNivel = Value
        End Set
    End Property
    Public Property CodTabela() As String
        Get
            CodTabela = mhslCodTabela
        End Get
        Set(ByVal Value As String)
            mhslCodTabela = Value
        End Set
    End Property
    Public Property Salario() As Double
        Get
            Salario = mhslSalario
        End Get
        Set(ByVal Value As Double)
            mhslSalario = Value
        End Set
    End Property
    Public Property MotivoAlter() As String
        Get
            MotivoAlter = mhslMotivoAlter
        End Get
        Set(ByVal Value As String)
            mhslMotivoAlter = Value
        End Set
    End Property
    Public Property Reserva() As String
        Get
            Reserva = mhslReserva
        End Get
        Set(ByVal Value As String)
            mhslReserva = Value
        End Set
    End Property
    Public Property CodEmpresa() As String
        Get
            CodEmpresa = mhslCodEmpresa
        End Get
        Set(ByVal Value As String)
            mhslCodEmpresa = Value
        End Set
    End Property
    Public Property NroFilial() As Short
        Get
            NroFilial = mhslNroFilial
        End Get
        Set(ByVal Value As Short)
            mhslNroFilial = Value
        End Set
    End Property
    Public Property NroMatrExterno() As Integer
        Get
            NroMatrExterno = mhslNroMatrExterno
        End Get
        Set(ByVal Value As Integer)
            mhslNroMatrExterno = Value
        End Set
    End Property
    Public Property NroRegistro() As Integer
        Get
            NroRegistro = mhslNroRegistro
        End Get
        Set(ByVal Value As Integer)
            mhslNroRegistro = Value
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
            mvarCn = value
            mvarTotalSet = True 'Alteracar variavel para nao gerar MSGS de nao informado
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

    '********************************************************************************
    'PROCEDIMENTO: TotalSet
    '
    'Objetivo    : Fazer MontaSet generico SEM passar paramento
    '
    '********************************************************************************
    Public WriteOnly Property TotalSet() As Boolean
        Set(ByVal value As Boolean)
            ' Set False after BD when MontaSet must find the one row matching DataAltSalarial and
            ' MotivoAlter instead of the person's whole history.
            mvarTotalSet = value
        End Set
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
        ' Queries HIST_SALARIO for CodPessoa and loads the first row into the properties through
        ' sMoveDados. With no connection it shows a message and returns 2 before any query runs.
        Dim strSQL As String
        Dim lclTrataErros As Short

        strSQL = ""

        If mvarCn Is Nothing Then
            VBLibrary.VB6Methods.MsgBox6("oHistSalar:Banco de Dados não informado!", MsgBoxStyle.Critical, "Método: MontaSet")
            mvarRetorno = 2
            Exit Sub
        End If

        '-------------------------------------------------------------------------------
        'Tratamento de Erro
        '-------------------------------------------------------------------------------
        On Error GoTo MontaSet_Error

        'Limpar recordset
        If Not mvarDset Is Nothing Then mvarDset.Close()
        ' The previous set is closed and dropped first, so LeProximo never walks results left over
        ' from an earlier query.
        mvarDset = Nothing

        '-------------------------------------------------------------------------------
        'SQL 
        '-------------------------------------------------------------------------------
        strSQL = "SELECT * FROM HIST_SALARIO "

        ' The person code is numeric and concatenated unquoted; if it was never set, the value is
        ' 0.
        strSQL = strSQL & " WHERE hslCodPessoa = " & mhslCodPessoa

        ' Example: after BD is assigned and TotalSet is left alone, the query is WHERE
        ' hslCodPessoa = 10 ORDER BY hslDataAltSalarial DESC, so the first row loaded is the
        ' latest change. With TotalSet False, the date and motive narrow it to the same row Salva
        ' and Exclui address.
        If Not mvarTotalSet Then
            strSQL = strSQL & " AND hslDataAltSalarial=" & _
                CR77Lib.oLib.CR_FormatData(mhslDataAltSalarial, mvarTipoBanco)
            ' Single quotes in the motive are doubled so the text stays inside the SQL literal,
            ' e.g. d'agua becomes 'd''agua'.
            strSQL = strSQL & " AND hslMotivoAlter = '" & Replace(mhslMotivoAlter, "'", "''") & "'"
        Else
            strSQL = strSQL & " ORDER BY hslDataAltSalarial DESC"
        End If

        ' The returned recordset is kept in mvarDset so LeProximo can continue from this row.
        mvarDset = mvarCn.Execute(strSQL, , 0)

        ' An empty result leaves the properties untouched and sets 1.
        If mvarDset.EOF Then
            mvarRetorno = 1
            Exit Sub
        End If

        '-------------------------------------------------------------------------------
        'Montar Dados
        '--------------------------------------------------------------------------------
        sMoveDados()

        ' Retorno now holds what sMoveDados set: 0 after copying the row, or 2 if reading a column
        ' failed.
        On Error GoTo 0
        Exit Sub
MontaSet_Error:
        ' Any ADO error lands here and is passed to CR_TrataErros, leaving 2. If Execute failed,
        ' mvarDset is still Nothing from the earlier reset, so a following LeProximo returns 1.
        lclTrataErros = CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: MontaSet")
        mvarRetorno = 2
    End Sub
    Public Sub Salva(ByVal pModo As Short)
        ' pModo chooses the operation for the row found by person, motive and date: 1 means insert
        ' only, -1 means insert or update, and any other value means update only.
        Dim strSQL As String
        Dim lclModo As Short
        Dim lclTrataErros As Short

        Dim rs As ADODB.Recordset

        strSQL = ""

        On Error GoTo Salva_Error

        'Deverá verificar se já existe registro (INSERT ou UPDATE)

        '------------------------------------------------------------------------------
        'SQL para checar se já existe
        '------------------------------------------------------------------------------
        strSQL = "SELECT * FROM HIST_SALARIO "
        strSQL = strSQL & " WHERE hslCodPessoa = " & mhslCodPessoa
        strSQL = strSQL & " AND hslMotivoAlter = '" & Replace(mhslMotivoAlter, "'", "''") & "'"
        strSQL = strSQL & " AND hslDataAltSalarial = " & CR77Lib.oLib.CR_FormatData(mhslDataAltSalarial, mvarTipoBanco)
        ' The existence check uses the same three key columns as the UPDATE and Exclui WHERE
        ' clauses, so it decides on exactly the row those statements would touch.
        rs = mvarCn.Execute(strSQL, , 0)

        'Funcao para definir INSERT ou UPDAte, caso esteja no modo ADTIVO SELF
        If rs.EOF Then
            ' Example: pModo -1 with no matching row inserts; pModo 0 with no matching row stops
            ' with 45 and writes nothing.
            If pModo = 1 Or pModo = -1 Then
                lclModo = 1
            Else
                mvarRetorno = 45
                GoTo Salva_Exit
            End If
        Else
            ' pModo 1 refuses to overwrite an existing row and returns 15; every other mode,
            ' including -1, falls through to UPDATE.
            If pModo = 1 Then
                mvarRetorno = 15
                GoTo Salva_Exit
            End If
            lclModo = 0
        End If

        If lclModo = 1 Then
            strSQL = "INSERT INTO HIST_SALARIO"
            strSQL = strSQL & "(hslCodPessoa,hslDataAltSalarial,hslCodCargo,hslDenominacaoCargo,hslClasse,"
            strSQL = strSQL & "hslNroNivel,hslCodTabela,hslSalario,hslMotivoAlter,"
            strSQL = strSQL & "hslCodEmpresa,hslNroFilial,hslNroMatrExterno,hslNroRegistro,"
            strSQL = strSQL & "hslReserva) VALUES ("
            strSQL = strSQL & mhslCodPessoa & ","
            ' The insert formats the date through CR_FormatDataEdit, while the WHERE clauses use
            ' CR_FormatData; both receive the database type.
            strSQL = strSQL & CR77Lib.oLib.CR_FormatDataEdit(mhslDataAltSalarial, mvarTipoBanco, "") & ","
            strSQL = strSQL & mhslCodCargo & ","
            ' The job title goes through CR_fCheckTexto rather than the quote-doubling Replace
            ' used for the other text columns.
            strSQL = strSQL & "'" & CR77Lib.oLib.CR_fCheckTexto(mhslDenomCargo) & "',"
            strSQL = strSQL & mhslClasse & ","
            strSQL = strSQL & mhslNroNivel & ","
            strSQL = strSQL & "'" & Replace(mhslCodTabela, "'", "''") & "',"
            ' The salary is passed through CR_DesformatVlr before it is concatenated into the
            ' statement.
            strSQL = strSQL & CR77Lib.oLib.CR_DesformatVlr(mhslSalario) & ","
            strSQL = strSQL & "'" & Replace(mhslMotivoAlter, "'", "''") & "',"
            strSQL = strSQL & "'" & Replace(mhslCodEmpresa, "'", "''") & "',"
            strSQL = strSQL & mhslNroFilial & ","
            strSQL = strSQL & mhslNroMatrExterno & ","
            strSQL = strSQL & mhslNroRegistro & ","
            ' hslReserva is always inserted as NULL; only the UPDATE branch writes the Reserva
            ' property.
            strSQL = strSQL & "NULL"
            strSQL = strSQL & ")"
        Else
            strSQL = "UPDATE HIST_SALARIO"
            strSQL = strSQL & " SET hslCodCargo=" & mhslCodCargo
            strSQL = strSQL & ",hslDenominacaoCargo='" & CR77Lib.oLib.CR_fCheckTexto(mhslDenomCargo) & "'"
            strSQL = strSQL & ",hslClasse=" & mhslClasse
            strSQL = strSQL & ",hslNroNivel=" & mhslNroNivel
            strSQL = strSQL & ",hslCodTabela='" & Replace(mhslCodTabela, "'", "''") & "'"
            strSQL = strSQL & ",hslSalario=" & CR77Lib.oLib.CR_DesformatVlr(mhslSalario)
            strSQL = strSQL & ",hslCodEmpresa='" & Replace(mhslCodEmpresa, "'", "''") & "'"
            strSQL = strSQL & ",hslNroFilial=" & mhslNroFilial
            strSQL = strSQL & ",hslNroMatrExterno=" & mhslNroMatrExterno
            strSQL = strSQL & ",hslNroRegistro=" & mhslNroRegistro
            strSQL = strSQL & ",hslReserva='" & Replace(mhslReserva, "'", "''") & "'"
            ' The key columns appear only in the WHERE clause, so an UPDATE never changes person,
            ' motive or date; changing any of them takes Exclui followed by a new insert.
            strSQL = strSQL & " WHERE hslCodPessoa = " & mhslCodPessoa
            strSQL = strSQL & " AND hslMotivoAlter='" & Replace(mhslMotivoAlter, "'", "''") & "'"
            strSQL = strSQL & " AND hslDataAltSalarial = " & CR77Lib.oLib.CR_FormatData(mhslDataAltSalarial, mvarTipoBanco)
        End If

        mvarCn.Execute(strSQL)

        ' Reached only when the statement ran without error; the error path sets 2 instead.
        mvarRetorno = 0

Salva_Exit:
        ' Runs on success, on the 15 and 45 exits, and after errors via Resume, so the check
        ' recordset is closed on each path; rs is Nothing if the error came before Execute.
        If Not rs Is Nothing Then rs.Close()
        rs = Nothing

        On Error GoTo 0
        Exit Sub
Salva_Error:
        lclTrataErros = CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: Salva")
        mvarRetorno = 2
        ' Resume clears the error state, so the cleanup below runs under normal flow.
        Resume Salva_Exit
    End Sub
    Private Sub sMoveDados()
        'Deverao mover todos os dados da tabela para as propriedades do objeto
        'Cada PROPERTY devera estar associada a uma SQL(COLUNA)

        '-------------------------------------------------------------------------------
        'Tratamento de Erro
        '-------------------------------------------------------------------------------
        On Error GoTo sMoveDados_Error

        ' Called by MontaSet and LeProximo on the current row. With no recordset, or past the end,
        ' it sets 1 and leaves the fields as they were.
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
        If IsDBNull(mvarDset.Fields("hslCodPessoa").Value) Then
            ' Each null column maps to 0 for numbers and to an empty string for text, so the
            ' properties never hold DBNull.
            mhslCodPessoa = 0
        Else
            mhslCodPessoa = mvarDset.Fields("hslCodPessoa").Value
        End If

        If IsDBNull(mvarDset.Fields("hslDataAltSalarial").Value) Then
            ' A null date becomes the empty string, which DataAltSalarial can hold because it is
            ' typed Object.
            mhslDataAltSalarial = ""
        Else
            mhslDataAltSalarial = mvarDset.Fields("hslDataAltSalarial").Value
        End If

        If IsDBNull(mvarDset.Fields("hslCodCargo").Value) Then
            mhslCodCargo = 0
        Else
            mhslCodCargo = mvarDset.Fields("hslCodCargo").Value
        End If

        ' Concatenating with an empty string turns a null title into empty text without an
        ' IsDBNull check.
        mhslDenomCargo = "" & mvarDset.Fields("hslDenominacaoCargo").Value

        If IsDBNull(mvarDset.Fields("hslClasse").Value) Then
            mhslClasse = 0
        Else
            mhslClasse = mvarDset.Fields("hslClasse").Value
        End If

        If IsDBNull(mvarDset.Fields("hslNroNivel").Value) Then
            mhslNroNivel = 0
        Else
            mhslNroNivel = mvarDset.Fields("hslNroNivel").Value
        End If

        If IsDBNull(mvarDset.Fields("hslCodTabela").Value) Then
            mhslCodTabela = ""
        Else
            ' Only the table code is trimmed; the other text columns keep any trailing spaces.
            mhslCodTabela = Trim(mvarDset.Fields("hslCodTabela").Value)
        End If

        If IsDBNull(mvarDset.Fields("hslSalario").Value) Then
            mhslSalario = 0
        Else
            ' The salary is converted by CR_fFormataValor before it is stored as a Double.
            mhslSalario = CR77Lib.oLib.CR_fFormataValor(mvarDset.Fields("hslSalario").Value)
        End If

        If IsDBNull(mvarDset.Fields("hslMotivoAlter").Value) Then
            mhslMotivoAlter = ""
        Else
            mhslMotivoAlter = mvarDset.Fields("hslMotivoAlter").Value
        End If

        If IsDBNull(mvarDset.Fields("hslReserva").Value) Then
            mhslReserva = ""
        Else
            mhslReserva = mvarDset.Fields("hslReserva").Value
        End If

        If IsDBNull(mvarDset.Fields("hslCodEmpresa").Value) Then
            mhslCodEmpresa = ""
        Else
            mhslCodEmpresa = mvarDset.Fields("hslCodEmpresa").Value
        End If

        If IsDBNull(mvarDset.Fields("hslNroFilial").Value) Then
            mhslNroFilial = 0
        Else
            mhslNroFilial = mvarDset.Fields("hslNroFilial").Value
        End If

        If IsDBNull(mvarDset.Fields("hslNroMatrExterno").Value) Then
            mhslNroMatrExterno = 0
        Else
            mhslNroMatrExterno = mvarDset.Fields("hslNroMatrExterno").Value
        End If

        If IsDBNull(mvarDset.Fields("hslNroRegistro").Value) Then
            mhslNroRegistro = 0
        Else
            mhslNroRegistro = mvarDset.Fields("hslNroRegistro").Value
        End If

        mvarRetorno = 0

        On Error GoTo 0
        Exit Sub
sMoveDados_Error:
        Dim lclTrataErros As Short
        ' A failure here, e.g. a missing column name, sets 2, while fields already copied earlier
        ' in this call keep their new values.
        lclTrataErros = CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: MoveDados")
        mvarRetorno = 2
    End Sub

    Public Sub Exclui()
        ' Deletes the row matching CodPessoa, MotivoAlter and DataAltSalarial. Retorno 0 only
        ' means the statement ran, not that a row existed.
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
        strSQL = "DELETE FROM HIST_SALARIO "
        strSQL = strSQL & " WHERE hslCodPessoa = " & mhslCodPessoa
        strSQL = strSQL & " AND hslMotivoAlter = '" & Replace(mhslMotivoAlter, "'", "''") & "'"
        strSQL = strSQL & " AND hslDataAltSalarial = " & CR77Lib.oLib.CR_FormatData(mhslDataAltSalarial, mvarTipoBanco)

        mvarCn.Execute(strSQL)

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

        ' Requires MontaSet first; with no set yet it returns 1.
        If mvarDset Is Nothing Then
            mvarRetorno = 1
            Exit Sub
        End If

        ' Because of On Error Resume Next, a failing MoveNext is skipped and the EOF test below
        ' decides the outcome.
        mvarDset.MoveNext()

        ' End of set gives 1, which lets callers loop with MontaSet and then LeProximo while
        ' Retorno is 0.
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

    '******************************************************************************
    'Eventos
    '******************************************************************************
    Private Sub Class_Initialize_VB6()
    End Sub
    Private Sub Class_Terminate_VB6()
        '-------------------------------------------------------------------------------
        'Tratamento de Erro
        '-------------------------------------------------------------------------------
        On Error Resume Next

        ' Only the recordset is closed; the connection supplied through BD stays open for its
        ' owner.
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
        mvarCn = Nothing
        mvarDset = Nothing

        ' Text fields start empty, so SQL built before any assignment quotes '' for them.
        mhslDenomCargo = ""
        mhslCodTabela = ""
        mhslMotivoAlter = ""
        mhslReserva = ""
        mhslCodEmpresa = ""

        Class_Initialize_VB6()
    End Sub

    Public Overloads Sub Dispose() Implements System.IDisposable.Dispose
        ' Dispose(True) leads to Class_Terminate_VB6, which closes the recordset; the disposing
        ' flag itself is not examined.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        Class_Terminate_VB6()
    End Sub
End Class
