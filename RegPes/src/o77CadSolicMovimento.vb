Imports VBLibrary.VB6Methods

''' <summary>
''' Keeps an in-memory list of movement requests read from the PES_SOLICITACAO_MOVIMENTO table, and
''' writes single requests back to it with insert, update and delete statements. Callers first
''' assign BDConexao and BDClasse, because every data method raises error 1002 when there is no
''' connection and 1020 while the database type is still -1; Carrega also reads the SelSituacao,
''' DataIni and DataFim filters set beforehand. Each method builds a SQL string in which numeric
''' values follow a %, dates follow an @ and text sits inside $[ ]. It passes that string to
''' CR77Lib.oSQL.CR_Traduz, runs the resulting CR_SQLGerado on the shared connection, and raises
''' 1019 with the message and the generated SQL when translation fails. Carrega and BuscaSolicitacao
''' rebuild the collection that SolicMovimentos, Item and Contador expose, while Inclui and Edita
''' call the private BuscaChave to test the key before they write. Each long text is stored as four
''' 250-character columns: it is split on write and joined on read.
''' </summary>
Class o77CadSolicMovimento
    Implements IDisposable

    '------------------------------------------------------------------------------------------------------------------------------- 
    ' Informacoes da Classe 

    Private Const ctObj = "o77CadSolicMovimento:"

    '----------------------------------------------------------------------------- 
    ' Tratamento de Erros 

    Private Const ctErr = "MITADEX"
    ''' <summary>
    ''' Holds the error number just before Err.Raise: 15 when Inclui finds the key already present,
    ''' 45 when Edita does not find it.
    ''' </summary>
    Private mCodErro As Integer

    ''' <summary>
    ''' The connection is supplied by the caller through BDConexao, and the methods only test it for
    ''' Nothing, so a connection that is assigned but not open passes that check and fails later at
    ''' Execute instead of raising 1002.
    ''' </summary>
    Private mCnx As ADODB.Connection = Nothing
    ''' <summary>
    ''' Carrega and BuscaSolicitacao use this field for the row cursor; BuscaChave and Proximo
    ''' declare a local of the same name that hides it, so their queries leave this field alone.
    ''' </summary>
    Private mDset As ADODB.Recordset = Nothing
    ''' <summary>
    ''' Stays Nothing until Carrega or BuscaSolicitacao runs, so reading Item or Contador before the
    ''' first load throws a null reference error instead of returning an empty result.
    ''' </summary>
    Private mSolicMovimentos As Collection
    Private mOrdemSet As Short
    ''' <summary>
    ''' -1 is the "not set" value that every data method checks, so BDClasse must be given some
    ''' other number before any query runs.
    ''' </summary>
    Private mTipoBanco As Short = -1

    Private mDataInclusao As Date
    Private mDataAprovacao As Date

    ''' <summary>
    ''' In Carrega, the value 3 turns off the Situacao filter. A Short starts at 0, so a caller who
    ''' never sets this gets only the rows whose Situacao is 0, not all rows.
    ''' </summary>
    Private mSelSituacao As Short

    ''' <summary>
    ''' Carrega adds the DataInclusao range only when both this value and DataFim pass IsDate6; if
    ''' either one is empty or invalid, the whole range is dropped rather than made open-ended.
    ''' </summary>
    Private mDataIni As String = ""

    Private mDataFim As String = ""

    Public WriteOnly Property DataFim() As String
        Set(ByVal Value As String)
            Me.mDataFim = Value
        End Set
    End Property

    Public WriteOnly Property DataIni() As String
        Set(ByVal Value As String)
            Me.mDataIni = Value
        End Set
    End Property

    Public WriteOnly Property SelSituacao() As Short
        Set(ByVal Value As Short)
            Me.mSelSituacao = Value
        End Set
    End Property

    ''' <summary>
    ''' The getter returns the same connection object that all the queries in this class run on.
    ''' </summary>
    Property BDConexao() As ADODB.Connection
        Get
            BDConexao = Me.mCnx
        End Get
        Set(ByVal Value As ADODB.Connection)
            Me.mCnx = New ADODB.Connection
            Me.mCnx = Value
        End Set
    End Property

    Public WriteOnly Property BDClasse() As Short
        Set(ByVal Value As Short)
            Me.mTipoBanco = Value
        End Set
    End Property

    Public WriteOnly Property OrdemSet() As Short
        Set(ByVal Value As Short)
            Me.mOrdemSet = Value
        End Set
    End Property

    Public ReadOnly Property SolicMovimentos() As Collection
        Get
            SolicMovimentos = Me.mSolicMovimentos
        End Get
    End Property

    ''' <summary>
    ''' The index goes straight to the VB Collection, which counts from 1, so valid values run from
    ''' 1 to Contador; 0 or a value above the count raises an error from the collection.
    ''' </summary>
    Default ReadOnly Property Item(ByVal pIndice As Short) As o77SolicMovimento
        Get

            ' O Default já traz uma posicao dentro da propriedade 

            Item = mSolicMovimentos.Item(pIndice)

        End Get
    End Property

    ''' <summary>
    ''' Gives the number of requests kept by the most recent Carrega or BuscaSolicitacao call, not
    ''' the number of rows in the table.
    ''' </summary>
    ReadOnly Property Contador() As Short
        Get
            Contador = Me.mSolicMovimentos.Count
        End Get
    End Property

    ''' <summary>
    ''' Replaces the in-memory list with every row that matches the situation and date filters,
    ''' ordered by NroSolicitacao. Each row becomes a new o77SolicMovimento whose split text columns
    ''' are joined back into single strings.
    ''' </summary>
    Sub Carrega()

        '-------------------------------------------------------------------------------------------------------------------------------
        ' Informacoes do Metodo 

        Const ctMet As String = ctObj & "Carrega"
        Dim vSQL As String = ""

        Dim vObjSolicMovimento As o77SolicMovimento
        '-------------------------------------------------------------------------------------------------------------------------------
        ' Verifica se as coisas estao sendo usadas de acordo. 

        ' Tem conexao? 
        If mCnx Is Nothing Then
            Err.Raise(1002, ctMet, , ctErr)
        End If

        ' Tem o tipo de banco de dados? 
        If mTipoBanco = -1 Then
            Err.Raise(1020, ctMet, , ctErr)
        End If
        '-------------------------------------------------------------------------------------------------------------------------------
        ' Inicializacao de variaveis e objetos 
        mDset = Nothing
        mDset = New ADODB.Recordset

        If mSolicMovimentos IsNot Nothing Then
            mSolicMovimentos = Nothing
        End If
        ' The list from any earlier load is thrown away, so requests from different calls are
        ' never merged.
        mSolicMovimentos = New Collection

        ' Resets the VB Err object before the query, so a leftover error number from earlier code
        ' is not read as coming from this load.
        Err.Clear()

        vSQL = "SELECT * FROM PES_SOLICITACAO_MOVIMENTO"

        ' Adds the situation test only when the value is not 3; for example, SelSituacao 2 gives "
        ' WHERE Situacao =%2".
        If Me.mSelSituacao <> 3 Then
            vSQL = vSQL & " WHERE Situacao =%" & CStr(Me.mSelSituacao)
        End If

        If IsDate6(Me.mDataIni) And IsDate6(Me.mDataFim) Then
            ' The keyword depends on whether a WHERE already exists. With SelSituacao 2 and two
            ' valid dates the text continues as " AND  DataInclusao BETWEEN @ini AND @fim"; with
            ' SelSituacao 3 it starts the clause with " WHERE ". The date strings are inserted
            ' exactly as the caller gave them.
            vSQL = vSQL & If(Me.mSelSituacao = 3, " WHERE ", " AND ") & " DataInclusao BETWEEN @" & Me.mDataIni & " AND @" & Me.mDataFim
        End If

        vSQL = vSQL & " ORDER BY NroSolicitacao "

        With CR77Lib.oSQL

            ' A True return means CR_SQLGerado holds the statement to execute; a False return
            ' takes the 1019 branch, and the error carries CR_MsgErro and the generated text on
            ' separate lines.
            If .CR_Traduz(vSQL, False) Then
                mDset = mCnx.Execute(.CR_SQLGerado, , 0)
            Else
                Err.Raise(1019, ctMet, .CR_MsgErro & Chr(13) & Chr(10) & .CR_SQLGerado, ctErr)
            End If

        End With

        '-------------------------------------------------------------------------------------------------------------------------------
        ' Criando as solicitações e colocando em Memoria 

        While mDset.EOF = False

            vObjSolicMovimento = New o77SolicMovimento

            With vObjSolicMovimento

                ' Prefixing "0" makes a DBNull come out as "0", because DBNull joins as empty
                ' text; a stored 12 becomes "012", which is still 12 once converted to a number.
                ' The "" prefix on the date and code columns turns a null into an empty string in
                ' the same way.
                .CodSolicitante = 0 & mDset.Fields("CodSolicitante").value
                .CodPessoaMov = 0 & mDset.Fields("CodPessoaMov").value
                .NroSolicitacao = 0 & mDset.Fields("NroSolicitacao").value
                ' The date stays as text. A null becomes "", which Inclui and Edita later write
                ' back as NULL because they test for a blank value.
                .DataInclusao = "" & mDset.Fields("DataInclusao").value

                ' The first part decides the starting value: null gives "". Parts 2 to 4 are
                ' appended only when they are not null, so parts of 250, 250 and 100 characters
                ' rebuild one 600-character justification.
                If IsDBNull(mDset.Fields("Justificativa1").value) Then
                    .Justificativa = ""
                Else
                    .Justificativa = mDset.Fields("Justificativa1").value
                End If

                If Not IsDBNull(mDset.Fields("Justificativa2").value) Then
                    .Justificativa = .Justificativa & mDset.Fields("Justificativa2").value
                End If

                If Not IsDBNull(mDset.Fields("Justificativa3").value) Then
                    .Justificativa = .Justificativa & mDset.Fields("Justificativa3").value
                End If

                If Not IsDBNull(mDset.Fields("Justificativa4").value) Then
                    .Justificativa = .Justificativa & mDset.Fields("Justificativa4").value
                End If

                .OrigemSolicitacao = 0 & mDset.Fields("OrigemSolicitacao").value

                If IsDBNull(mDset.Fields("ObservacaoSolic1").value) Then
                    .ObservacaoSolic = ""
                Else
                    .ObservacaoSolic = mDset.Fields("ObservacaoSolic1").value
                End If

                If Not IsDBNull(mDset.Fields("ObservacaoSolic2").value) Then
                    .ObservacaoSolic = .ObservacaoSolic & mDset.Fields("ObservacaoSolic2").value
                End If

                If Not IsDBNull(mDset.Fields("ObservacaoSolic3").value) Then
                    .ObservacaoSolic = .ObservacaoSolic & mDset.Fields("ObservacaoSolic3").value
                End If

                If Not IsDBNull(mDset.Fields("ObservacaoSolic4").value) Then
                    .ObservacaoSolic = .ObservacaoSolic & mDset.Fields("ObservacaoSolic4").value
                End If

                .CodAprovador = 0 & mDset.Fields("CodAprovador").value
                .DataAprovacao = "" & mDset.Fields("DataAprovacao").value

                If IsDBNull(mDset.Fields("ObservacaoAprov1").value) Then
                    .ObservacaoAprov = ""
                Else
                    .ObservacaoAprov = mDset.Fields("ObservacaoAprov1").value
                End If

                If Not IsDBNull(mDset.Fields("ObservacaoAprov2").value) Then
                    .ObservacaoAprov = .ObservacaoAprov & mDset.Fields("ObservacaoAprov2").value
                End If

                If Not IsDBNull(mDset.Fields("ObservacaoAprov3").value) Then
                    .ObservacaoAprov = .ObservacaoAprov & mDset.Fields("ObservacaoAprov3").value
                End If

                If Not IsDBNull(mDset.Fields("ObservacaoAprov4").value) Then
                    .ObservacaoAprov = .ObservacaoAprov & mDset.Fields("ObservacaoAprov4").value
                End If

                .Situacao = 0 & mDset.Fields("Situacao").value
                .CodEmpresaDestino = "" & mDset.Fields("CodEmpresaDestino").value
                .NroFilialDestino = 0 & mDset.Fields("NroFilialDestino").value
                .CodLotacDestino = "" & mDset.Fields("CodLotacDestino").value
                .CodHorarioDestino = "" & mDset.Fields("CodHorarioDestino").value
                .CodGPRSDestino = 0 & mDset.Fields("CodGPRSDestino").value

            End With


            ' Items are added without a key, so their position in the collection follows the ORDER
            ' BY NroSolicitacao of the query.
            mSolicMovimentos.Add(vObjSolicMovimento)

            mDset.MoveNext()

            ' Called once per row so that pending window messages are handled during a long load,
            ' as DoEvents did in VB6.
            DoEvents6()

        End While

        '-------------------------------------------------------------------------------------------------------------------------------
        ' Finalizacao do Metodo 

        ' Fechando o RecordSet 
        mDset.Close()

        ' Destruindo os objetos 
        mDset = Nothing

    End Sub

    ''' <summary>
    ''' Fills the same list as Carrega, but with the rows of one requester and one moved person,
    ''' ordered by NroSolicitacao. The SelSituacao and date filters are not applied here, and errors
    ''' raised here report ctObj &amp; "Carrega" as their source.
    ''' </summary>
    Sub BuscaSolicitacao(ByVal pCodSolicitante As Integer, ByVal pCodPessoaMov As Integer)

        '-------------------------------------------------------------------------------------------------------------------------------
        ' Informacoes do Metodo 

        Const ctMet As String = ctObj & "Carrega"
        Dim vSQL As String = ""

        Dim vObjSolicMovimento As o77SolicMovimento
        '-------------------------------------------------------------------------------------------------------------------------------
        ' Verifica se as coisas estao sendo usadas de acordo. 

        ' Tem conexao? 
        If mCnx Is Nothing Then
            Err.Raise(1002, ctMet, , ctErr)
        End If

        ' Tem o tipo de banco de dados? 
        If mTipoBanco = -1 Then
            Err.Raise(1020, ctMet, , ctErr)
        End If
        '-------------------------------------------------------------------------------------------------------------------------------
        ' Inicializacao de variaveis e objetos 
        mDset = Nothing
        mDset = New ADODB.Recordset

        If mSolicMovimentos IsNot Nothing Then
            mSolicMovimentos = Nothing
        End If
        ' As in Carrega, the earlier list is replaced, so after this call Item and Contador see
        ' only this requester's rows.
        mSolicMovimentos = New Collection

        Err.Clear()

        vSQL = "SELECT * FROM PES_SOLICITACAO_MOVIMENTO"

        ' Both ids are converted with CStr and placed after %, so a requester 5 with person 9
        ' gives "WHERE CodSolicitante =%5 AND CodPessoaMov =%9".
        vSQL = vSQL & " WHERE CodSolicitante =%" & CStr(pCodSolicitante)
        vSQL = vSQL & " AND CodPessoaMov =%" & CStr(pCodPessoaMov)

        vSQL = vSQL & " ORDER BY NroSolicitacao "

        With CR77Lib.oSQL

            If .CR_Traduz(vSQL, False) Then
                mDset = mCnx.Execute(.CR_SQLGerado, , 0)
            Else
                Err.Raise(1019, ctMet, .CR_MsgErro & Chr(13) & Chr(10) & .CR_SQLGerado, ctErr)
            End If

        End With

        '-------------------------------------------------------------------------------------------------------------------------------
        ' Criando as solicitações e colocando em Memoria 

        While mDset.EOF = False

            vObjSolicMovimento = New o77SolicMovimento

            With vObjSolicMovimento

                .CodSolicitante = 0 & mDset.Fields("CodSolicitante").value
                .CodPessoaMov = 0 & mDset.Fields("CodPessoaMov").value
                .NroSolicitacao = 0 & mDset.Fields("NroSolicitacao").value
                .DataInclusao = "" & mDset.Fields("DataInclusao").value

                If IsDBNull(mDset.Fields("Justificativa1").value) Then
                    .Justificativa = ""
                Else
                    .Justificativa = mDset.Fields("Justificativa1").value
                End If

                If Not IsDBNull(mDset.Fields("Justificativa2").value) Then
                    .Justificativa = .Justificativa & mDset.Fields("Justificativa2").value
                End If

                If Not IsDBNull(mDset.Fields("Justificativa3").value) Then
                    .Justificativa = .Justificativa & mDset.Fields("Justificativa3").value
                End If

                If Not IsDBNull(mDset.Fields("Justificativa4").value) Then
                    .Justificativa = .Justificativa & mDset.Fields("Justificativa4").value
                End If

                .OrigemSolicitacao = 0 & mDset.Fields("OrigemSolicitacao").value

                If IsDBNull(mDset.Fields("ObservacaoSolic1").value) Then
                    .ObservacaoSolic = ""
                Else
                    .ObservacaoSolic = mDset.Fields("ObservacaoSolic1").value
                End If

                If Not IsDBNull(mDset.Fields("ObservacaoSolic2").value) Then
                    .ObservacaoSolic = .ObservacaoSolic & mDset.Fields("ObservacaoSolic2").value
                End If

                If Not IsDBNull(mDset.Fields("ObservacaoSolic3").value) Then
                    .ObservacaoSolic = .ObservacaoSolic & mDset.Fields("ObservacaoSolic3").value
                End If

                If Not IsDBNull(mDset.Fields("ObservacaoSolic4").value) Then
                    .ObservacaoSolic = .ObservacaoSolic & mDset.Fields("ObservacaoSolic4").value
                End If

                .CodAprovador = 0 & mDset.Fields("CodAprovador").value
                .DataAprovacao = "" & mDset.Fields("DataAprovacao").value

                If IsDBNull(mDset.Fields("ObservacaoAprov1").value) Then
                    .ObservacaoAprov = ""
                Else
                    .ObservacaoAprov = mDset.Fields("ObservacaoAprov1").value
                End If

                If Not IsDBNull(mDset.Fields("ObservacaoAprov2").value) Then
                    .ObservacaoAprov = .ObservacaoAprov & mDset.Fields("ObservacaoAprov2").value
                End If

                If Not IsDBNull(mDset.Fields("ObservacaoAprov3").value) Then
                    .ObservacaoAprov = .ObservacaoAprov & mDset.Fields("ObservacaoAprov3").value
                End If

                If Not IsDBNull(mDset.Fields("ObservacaoAprov4").value) Then
                    .ObservacaoAprov = .ObservacaoAprov & mDset.Fields("ObservacaoAprov4").value
                End If

                .Situacao = 0 & mDset.Fields("Situacao").value
                .CodEmpresaDestino = "" & mDset.Fields("CodEmpresaDestino").value
                .NroFilialDestino = 0 & mDset.Fields("NroFilialDestino").value
                .CodLotacDestino = "" & mDset.Fields("CodLotacDestino").value
                .CodHorarioDestino = "" & mDset.Fields("CodHorarioDestino").value
                .CodGPRSDestino = 0 & mDset.Fields("CodGPRSDestino").value

            End With


            mSolicMovimentos.Add(vObjSolicMovimento)

            mDset.MoveNext()

            DoEvents6()

        End While

        '-------------------------------------------------------------------------------------------------------------------------------
        ' Finalizacao do Metodo 

        ' Fechando o RecordSet 
        mDset.Close()

        ' Destruindo os objetos 
        mDset = Nothing

    End Sub
    ''' <summary>
    ''' Inserts one request as a new row after making sure its key is not already in the table. The
    ''' in-memory list is not changed, so a caller who wants to see the new row must load again.
    ''' </summary>
    Sub Inclui(ByVal pObjeto As o77SolicMovimento)

        '-------------------------------------------------------------------------------------------------------------------------------
        ' Informacoes do Metodo 

        Const ctMet As String = ctObj & "Inclui"
        Dim vSQL As String = ""
        '-------------------------------------------------------------------------------------------------------------------------------
        ' Verifica se as coisas estao sendo usadas de acordo. 

        ' Tem conexao? 
        If mCnx Is Nothing Then
            Err.Raise(1002, ctMet, , ctErr)
        End If

        ' Tem o tipo de banco de dados? 
        If mTipoBanco = -1 Then
            Err.Raise(1020, ctMet, , ctErr)
        End If
        '-------------------------------------------------------------------------------------------------------------------------------

        ' testa se ja existe 
        If BuscaChave(pObjeto.CodSolicitante, pObjeto.NroSolicitacao) Then
            mCodErro = 15
            Err.Raise(mCodErro, ctMet, , ctErr)
        End If

        vSQL = "INSERT INTO PES_SOLICITACAO_MOVIMENTO("
        vSQL = vSQL & "CodSolicitante, "
        vSQL = vSQL & "CodPessoaMov, "
        vSQL = vSQL & "NroSolicitacao, "
        vSQL = vSQL & "DataInclusao, "
        vSQL = vSQL & "Justificativa1, "
        vSQL = vSQL & "Justificativa2, "
        vSQL = vSQL & "Justificativa3, "
        vSQL = vSQL & "Justificativa4, "
        vSQL = vSQL & "OrigemSolicitacao, "
        vSQL = vSQL & "ObservacaoSolic1, "
        vSQL = vSQL & "ObservacaoSolic2, "
        vSQL = vSQL & "ObservacaoSolic3, "
        vSQL = vSQL & "ObservacaoSolic4, "
        vSQL = vSQL & "CodAprovador, "
        vSQL = vSQL & "DataAprovacao, "
        vSQL = vSQL & "ObservacaoAprov1, "
        vSQL = vSQL & "ObservacaoAprov2, "
        vSQL = vSQL & "ObservacaoAprov3, "
        vSQL = vSQL & "ObservacaoAprov4, "
        vSQL = vSQL & "Situacao, "
        vSQL = vSQL & "CodEmpresaDestino, "
        vSQL = vSQL & "NroFilialDestino, "
        vSQL = vSQL & "CodLotacDestino, "
        vSQL = vSQL & "CodHorarioDestino, "
        vSQL = vSQL & "CodGPRSDestino "
        vSQL = vSQL & ") VALUES ("

        With pObjeto

            vSQL = vSQL & "%" & CStr(.CodSolicitante) & ","
            vSQL = vSQL & "%" & CStr(.CodPessoaMov) & ","
            vSQL = vSQL & "%" & CStr(.NroSolicitacao) & ","

            ' A date that is empty or made only of spaces is written as NULL; any other text goes
            ' after @ exactly as it stands, so the caller must supply a form that CR_Traduz
            ' accepts.
            If Trim(.DataInclusao) = "" Then
                vSQL = vSQL & "NULL,"
            Else
                vSQL = vSQL & "@" & .DataInclusao & ","
            End If

            ' Splits the text into four 250-character parts. For 600 characters, part 1 is 1-250,
            ' part 2 is 251-500, part 3 is 501-600 and part 4 is empty, because Mid returns ""
            ' when the start is past the end. Any text past character 1000 is not written.
            vSQL = vSQL & "$[" & Mid(.Justificativa, 1, 250) & "],"
            vSQL = vSQL & "$[" & Mid(.Justificativa, 251, 250) & "],"
            vSQL = vSQL & "$[" & Mid(.Justificativa, 501, 250) & "],"
            vSQL = vSQL & "$[" & Mid(.Justificativa, 751, 250) & "],"

            vSQL = vSQL & "%" & CStr(.OrigemSolicitacao) & ","

            vSQL = vSQL & "$[" & Mid(.ObservacaoSolic, 1, 250) & "],"
            vSQL = vSQL & "$[" & Mid(.ObservacaoSolic, 251, 250) & "],"
            vSQL = vSQL & "$[" & Mid(.ObservacaoSolic, 501, 250) & "],"
            vSQL = vSQL & "$[" & Mid(.ObservacaoSolic, 751, 250) & "],"

            ' CodAprovador is always written as a number after %, so a request with no approver is
            ' stored as whatever value the object holds, such as 0, not as NULL.
            vSQL = vSQL & "%" & CStr(.CodAprovador) & ","

            If Trim(.DataAprovacao) = "" Then
                vSQL = vSQL & "NULL,"
            Else
                vSQL = vSQL & "@" & .DataAprovacao & ","
            End If

            vSQL = vSQL & "$[" & Mid(.ObservacaoAprov, 1, 250) & "],"
            vSQL = vSQL & "$[" & Mid(.ObservacaoAprov, 251, 250) & "],"
            vSQL = vSQL & "$[" & Mid(.ObservacaoAprov, 501, 250) & "],"
            vSQL = vSQL & "$[" & Mid(.ObservacaoAprov, 751, 250) & "],"
            vSQL = vSQL & "%" & CStr(.Situacao) & ","

            ' The destination codes are written whole inside $[ ] and are not cut to any length,
            ' unlike the split text fields.
            vSQL = vSQL & "$[" & .CodEmpresaDestino & "], "
            vSQL = vSQL & "%" & CStr(.NroFilialDestino) & ","
            vSQL = vSQL & "$[" & .CodLotacDestino & "], "
            vSQL = vSQL & "$[" & .CodHorarioDestino & "], "
            vSQL = vSQL & "%" & CStr(.CodGPRSDestino)

            vSQL = vSQL & ")"

        End With

        With CR77Lib.oSQL

            If .CR_Traduz(vSQL, False) Then
                mCnx.Execute(.CR_SQLGerado)
            Else
                Err.Raise(1019, ctMet, .CR_MsgErro & Chr(13) & Chr(10) & .CR_SQLGerado, ctErr)

            End If

        End With

    End Sub
    ''' <summary>
    ''' Overwrites every non-key column of an existing request, and raises 45 when the key is not in
    ''' the table. CodSolicitante, NroSolicitacao and CodPessoaMov are left out of the SET list, so
    ''' they keep their stored values.
    ''' </summary>
    Sub Edita(ByVal pObjeto As o77SolicMovimento)

        '-------------------------------------------------------------------------------------------------------------------------------
        ' Informacoes do Metodo 

        Const ctMet As String = ctObj & "Edita"
        Dim vSQL As String = ""
        '-------------------------------------------------------------------------------------------------------------------------------
        ' Verifica se as coisas estao sendo usadas de acordo. 

        ' Tem conexao? 
        If mCnx Is Nothing Then
            Err.Raise(1002, ctMet, , ctErr)
        End If

        ' Tem o tipo de banco de dados? 
        If mTipoBanco = -1 Then
            Err.Raise(1020, ctMet, , ctErr)
        End If
        '-------------------------------------------------------------------------------------------------------------------------------
        ' testa se existe 

        If Not BuscaChave(pObjeto.CodSolicitante, pObjeto.NroSolicitacao) Then
            mCodErro = 45
            Err.Raise(mCodErro, ctMet, , ctErr)
        End If

        With pObjeto
            vSQL = "UPDATE PES_SOLICITACAO_MOVIMENTO SET "
            If Trim(.DataInclusao) = "" Then
                vSQL = vSQL & "DataInclusao =NULL,"
            Else
                vSQL = vSQL & "DataInclusao =@" & .DataInclusao & ","
            End If
            ' Left(x, 250) gives the same part as Mid(x, 1, 250) in Inclui, so a row written by
            ' either method is read back the same way by Carrega.
            vSQL = vSQL & "Justificativa1 =$[" & Left(.Justificativa, 250) & "], "
            vSQL = vSQL & "Justificativa2 =$[" & Mid(.Justificativa, 251, 250) & "], "
            vSQL = vSQL & "Justificativa3 =$[" & Mid(.Justificativa, 501, 250) & "], "
            vSQL = vSQL & "Justificativa4 =$[" & Mid(.Justificativa, 751, 250) & "], "

            vSQL = vSQL & "OrigemSolicitacao =%" & CStr(.OrigemSolicitacao) & ", "

            vSQL = vSQL & "ObservacaoSolic1 =$[" & Left(.ObservacaoSolic, 250) & "], "
            vSQL = vSQL & "ObservacaoSolic2 =$[" & Mid(.ObservacaoSolic, 251, 250) & "], "
            vSQL = vSQL & "ObservacaoSolic3 =$[" & Mid(.ObservacaoSolic, 501, 250) & "], "
            vSQL = vSQL & "ObservacaoSolic4 =$[" & Mid(.ObservacaoSolic, 751, 250) & "], "

            vSQL = vSQL & "CodAprovador =%" & CStr(.CodAprovador) & ", "

            ' Same rule as DataInclusao: a blank approval date clears the column to NULL instead
            ' of keeping the stored date.
            If Trim(.DataAprovacao) = "" Then
                vSQL = vSQL & "DataAprovacao = NULL, "
            Else
                vSQL = vSQL & "DataAprovacao =@" & .DataAprovacao & ", "
            End If

            vSQL = vSQL & "ObservacaoAprov1 =$[" & Left(.ObservacaoAprov, 250) & "], "
            vSQL = vSQL & "ObservacaoAprov2 =$[" & Mid(.ObservacaoAprov, 251, 250) & "], "
            vSQL = vSQL & "ObservacaoAprov3 =$[" & Mid(.ObservacaoAprov, 501, 250) & "], "
            vSQL = vSQL & "ObservacaoAprov4 =$[" & Mid(.ObservacaoAprov, 751, 250) & "], "


            vSQL = vSQL & "Situacao =%" & CStr(.Situacao) & ", "

            vSQL = vSQL & "CodEmpresaDestino = $[" & .CodEmpresaDestino & "], "
            vSQL = vSQL & "NroFilialDestino =%" & CStr(.NroFilialDestino) & ", "
            vSQL = vSQL & "CodLotacDestino = $[" & .CodLotacDestino & "], "
            vSQL = vSQL & "CodHorarioDestino = $[" & .CodHorarioDestino & "], "
            vSQL = vSQL & "CodGPRSDestino = %" & CStr(.CodGPRSDestino)
            ' The WHERE clause uses the same two-column key that BuscaChave checked, so the update
            ' touches only the row whose existence was just confirmed.
            vSQL = vSQL & " WHERE CodSolicitante =%" & CStr(.CodSolicitante)
            vSQL = vSQL & " AND NroSolicitacao = %" & CStr(.NroSolicitacao)

        End With

        With CR77Lib.oSQL
            If .CR_Traduz(vSQL, False) Then
                mCnx.Execute(.CR_SQLGerado)
            Else
                Err.Raise(1019, ctMet, .CR_MsgErro & Chr(13) & Chr(10) & .CR_SQLGerado, ctErr)

            End If
        End With

    End Sub

    ''' <summary>
    ''' Reports whether any row has this requester and request number. It runs its own query with a
    ''' local recordset, so a load that is in progress in the fields is not disturbed. Inclui and
    ''' Edita call it before they write.
    ''' </summary>
    Private Function BuscaChave(ByVal pCodSolicitante As Integer, ByVal pNroSolicit As Integer) As Boolean

        '-------------------------------------------------------------------------------------------------------------------------------
        ' Informacoes do Metodo 
        Const ctMet As String = ctObj & "BuscaChave"

        Dim vSQL As String = ""
        Dim mDset As ADODB.Recordset
        '-------------------------------------------------------------------------------------------------------------------------------
        ' Verifica se as coisas estao sendo usadas de acordo. 

        ' Tem conexao? 
        If mCnx Is Nothing Then
            Err.Raise(1002, ctMet, , ctErr)
        End If

        ' Tem o tipo de banco de dados? 
        If mTipoBanco = -1 Then
            Err.Raise(1020, ctMet, , ctErr)
        End If
        '-------------------------------------------------------------------------------------------------------------------------------
        ' Monta o SQL 

        vSQL = "SELECT * FROM PES_SOLICITACAO_MOVIMENTO"

        vSQL = vSQL & " WHERE CodSolicitante = %" & CStr(pCodSolicitante)
        vSQL = vSQL & " AND NroSolicitacao = %" & CStr(pNroSolicit)

        With CR77Lib.oSQL
            If .CR_Traduz(vSQL, False) Then
                mDset = mCnx.Execute(.CR_SQLGerado, , 0)
            Else
                Err.Raise(1019, ctMet, .CR_MsgErro & Chr(13) & Chr(10) & .CR_SQLGerado, ctErr)
            End If
        End With

        ' Testa o RecordSet 

        If mDset.EOF Then
            BuscaChave = False
        Else
            BuscaChave = True
        End If
        mDset.Close()

        '-------------------------------------------------------------------------------------------------------------------------------

        mDset = Nothing

    End Function

    ''' <summary>
    ''' Deletes the row with the object's CodSolicitante and NroSolicitacao. There is no existence
    ''' check, so deleting a key that is absent raises nothing here. The in-memory list keeps the
    ''' object until the next load.
    ''' </summary>
    Sub Exclui(ByVal pObjeto As o77SolicMovimento)
        '------------------------------------------------------------------------------------------------------------------------------- 
        ' Informacoes do Metodo 
        Const ctMet As String = ctObj & "Exclui"
        Dim vSQL As String = ""
        '-------------------------------------------------------------------------------------------------------------------------------
        ' Verifica se as coisas estao sendo usadas de acordo. 

        ' Tem conexao? 
        If mCnx Is Nothing Then
            Err.Raise(1002, ctMet, , ctErr)
        End If

        ' Tem o tipo de banco de dados? 
        If mTipoBanco = -1 Then
            Err.Raise(1020, ctMet, , ctErr)
        End If

        '-------------------------------------------------------------------------------------------------------------------------------

        With pObjeto
            vSQL = "DELETE FROM PES_SOLICITACAO_MOVIMENTO"
            vSQL = vSQL & " WHERE CodSolicitante = %" & CStr(.CodSolicitante)
            vSQL = vSQL & " AND NroSolicitacao = %" & CStr(.NroSolicitacao)
        End With
        With CR77Lib.oSQL
            If .CR_Traduz(vSQL, False) Then
                mCnx.Execute(.CR_SQLGerado)
            Else
                Err.Raise(1019, ctMet, .CR_MsgErro & Chr(13) & Chr(10) & .CR_SQLGerado, ctErr)
            End If
        End With

    End Sub

    ''' <summary>
    ''' Suggests the next NroSolicitacao as the highest number in the whole table plus one.
    ''' pCodEmpresa does not enter the query, so numbering is shared across every row, and the
    ''' result has to fit in a Short.
    ''' </summary>
    Function Proximo(ByVal pCodEmpresa As String) As Short

        '-------------------------------------------------------------------------------------------------------------------------------
        ' Informacoes do Metodo 

        Const ctMet As String = ctObj & "Proximo"
        Dim vSQL As String = ""

        Dim mDset As ADODB.Recordset
        '-------------------------------------------------------------------------------------------------------------------------------
        ' Verifica se as coisas estao sendo usadas de acordo. 

        ' Tem conexao? 
        If mCnx Is Nothing Then
            Err.Raise(1002, ctMet, , ctErr)
        End If

        ' Tem o tipo de banco de dados? 
        If mTipoBanco = -1 Then
            Err.Raise(1020, ctMet, , ctErr)
        End If
        '-------------------------------------------------------------------------------------------------------------------------------

        Proximo = -1

        vSQL = "SELECT MAX(NroSolicitacao) as M FROM PES_SOLICITACAO_MOVIMENTO"

        With CR77Lib.oSQL
            If .CR_Traduz(vSQL, False) Then
                mDset = mCnx.Execute(.CR_SQLGerado, , 0)
            Else
                Err.Raise(1019, ctMet, .CR_MsgErro & Chr(13) & Chr(10) & .CR_SQLGerado, ctErr)
            End If

        End With
        ' Testa o RecordSet 
        If Not mDset.EOF Then
            ' A null maximum means the table is empty, so numbering starts at 1; otherwise a
            ' stored maximum of 41 gives 42.
            If IsDBNull(mDset.Fields("M").value) Then
                Proximo = 1
            Else
                Proximo = mDset.Fields("M").value + 1
            End If
        End If
        mDset.Close()
        '-------------------------------------------------------------------------------------------------------------------------------
        mDset = Nothing

    End Function

    Private Sub Class_Initialize_VB6()

    End Sub

    ''' <summary>
    ''' Drops the recordset and connection references under On Error Resume Next, so a failure here
    ''' never reaches Dispose. The connection is not closed, so it remains open for whoever supplied
    ''' it.
    ''' </summary>
    Private Sub Class_Terminate_VB6()

        ' Finalizacao de Variaveis e Objetos 
        On Error Resume Next

        mDset = Nothing
        mCnx = Nothing

    End Sub

#Region "IDisposable Support"
    ''' <summary>
    ''' The constructor runs Class_Initialize_VB6, which does nothing, so every field starts at its
    ''' declared value, including mTipoBanco at -1.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Class_Initialize_VB6()
    End Sub

    'IDisposable
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Dispose(True) then tells the garbage collector that no finalization is needed for this
        ' instance.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    ''' <summary>
    ''' Runs the cleanup whatever the value of disposing; calling it again only sets the same
    ''' references to Nothing once more.
    ''' </summary>
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        Class_Terminate_VB6()
    End Sub
#End Region

End Class
