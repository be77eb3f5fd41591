' Loads, inserts, updates and deletes rows of the SOLICITACAO_DEPEND table for one company,
' mapping each row to an o77SolicDepend. Every public operation first requires that BDConexao and
' BDClasse were set. It then builds SQL text in which values carry kind markers ($[...] for text,
' % for numbers, @ for dates), passes it to oSQL.CR_Traduz, and runs CR_SQLGerado on the shared
' connection. Carrega fills the collection read through SolicDepends, Item and Contador. Inclui
' and Edita consult BuscaChave before writing, and Proximo proposes the next request number for a
' company.
Option Strict Off
Option Explicit On

Imports VBLibrary

Friend Class o77CadSolicDepend
    Implements System.IDisposable

    Private Const ctObj As String = "o77CadSolicDepend"
    ''' <summary>
    ''' Passed in the HelpFile position of every Err.Raise in this class, next to the error number
    ''' and the method-specific source text.
    ''' </summary>
    Private Const ctErr As String = "MITADEX"

    ''' <summary>
    ''' Holds the last key-check error code: 15 when Inclui finds the key already present, 45 when
    ''' Edita finds it missing.
    ''' </summary>
    Private mCodErro As Integer


    'Variaveis para armazenar os valores das propriedades
    Private mCnx As ADODB.Connection
    ''' <summary>
    ''' Used only inside Carrega, where it is recreated at the start and closed and released at the
    ''' end.
    ''' </summary>
    Private mDset As ADODB.Recordset

    ''' <summary>
    ''' Result of the latest Carrega, replaced by a new Collection on each call; it is Nothing until
    ''' the first call.
    ''' </summary>
    Private mSolicDepends As Collection

    Private mOrdemSet As Short
    ''' <summary>
    ''' Set through BDClasse. The constructor puts -1 here, and every operation raises error 1020
    ''' while it is still -1, so BDClasse must be set before any call.
    ''' </summary>
    Private mTipoBanco As Short
    Private mDataInclusao As Date
    Private mDataAprovacao As Date
    ''' <summary>
    ''' Status filter used by Carrega when no request number is given: 3 means no filter, and any
    ''' other value is matched against the status column. Left unset it is 0, so only status 0 rows
    ''' are loaded.
    ''' </summary>
    Private mSelSituacao As Short
    ''' <summary>
    ''' Date range for Carrega, applied only when both ends pass IsDate6; setting just one of them
    ''' has no effect.
    ''' </summary>
    Private mDataIni As String
    Private mDataFim As String

    '**********************************
    'Property Let DataFim
    '**********************************
    Public WriteOnly Property DataFim() As String
        Set(ByVal Value As String)
            Me.mDataFim = Value
        End Set
    End Property

    '**********************************
    'Property Let DataIni
    '**********************************
    Public WriteOnly Property DataIni() As String
        Set(ByVal Value As String)
            Me.mDataIni = Value
        End Set
    End Property

    '**********************************
    'Property Let SelSituacao
    '**********************************
    Public WriteOnly Property SelSituacao() As Short
        Set(ByVal Value As Short)
            Me.mSelSituacao = Value
        End Set
    End Property
    '**********************************
    'Property Set BDConexao
    '**********************************
    Public Property BDConexao() As ADODB.Connection
        Get
            BDConexao = mCnx
        End Get
        Set(ByVal Value As ADODB.Connection)
            mCnx = New ADODB.Connection
            ' The caller's connection object itself is kept, so this class runs its commands on
            ' whatever state the caller gave that connection.
            mCnx = Value
        End Set
    End Property

    '**********************************
    'Property Let BDClasse
    '**********************************
    Public WriteOnly Property BDClasse() As Short
        Set(ByVal Value As Short)
            ' Only the comparison with -1 reads this value in this class, so any other number lets
            ' the operations run.
            mTipoBanco = Value
        End Set
    End Property

    '**********************************
    'Property Let OrdemSet
    '**********************************
    Public WriteOnly Property OrdemSet() As Short
        Set(ByVal Value As Short)
            mOrdemSet = Value
        End Set
    End Property

    '**********************************
    'Property Let SolicDepends
    '**********************************
    Public ReadOnly Property SolicDepends() As Collection
        Get
            ' Returns the same Collection object that Item and Contador read, so changes the
            ' caller makes to it are seen by both.
            SolicDepends = mSolicDepends
        End Get
    End Property

    '**********************************
    'Property Get Item
    '**********************************
    Default Public ReadOnly Property Item(ByVal pIndice As Short) As o77SolicDepend
        Get
            ' The Collection is 1-based, so valid indices run from 1 to Contador. Before the first
            ' Carrega the collection is Nothing and the lookup fails.
            Item = mSolicDepends.Item(pIndice)
        End Get
    End Property

    '**********************************
    'Property Get Count
    '**********************************
    Public ReadOnly Property Contador() As Short

        Get
            Contador = mSolicDepends.Count()
        End Get
    End Property

    '*************************************************
    'SUB Carrega
    '*************************************************
    Public Sub Carrega(ByVal pCodEmpresa As String, ByVal pNroSolicitacao As Integer)

        Dim vObjeto As o77SolicDepend
        Dim vSQL As String = ""

        'Erro 1002: Falta especificar BDConexão
        If mCnx Is Nothing Then
            ' This check and the 1020 check open every public method, so a missing connection or
            ' database kind is reported before any SQL is built.
            Err.Raise(1002, "o77CadSolicDependCarrega",, ctErr)
        End If

        'Erro 1020: Falta especificar o tipo de Banco
        If mTipoBanco = -1 Then
            Err.Raise(1020, "o77CadSolicDependCarrega",, ctErr)
        End If

        'Inicializa o objeto recordset
        mDset = Nothing
        mDset = New ADODB.Recordset

        'Inicializa o objeto coleção
        If Not mSolicDepends Is Nothing Then
            mSolicDepends = Nothing
        End If
        ' The previous result is dropped here, so if the query below raises an error the caller is
        ' left with an empty collection rather than the old rows.
        mSolicDepends = New Collection

        Err.Clear()

        ' Columns are read by name in the loop below, so their order in the table does not matter.
        vSQL = "SELECT * FROM SOLICITACAO_DEPEND"
        vSQL = vSQL & " WHERE CodEmpresa =$[" & pCodEmpresa & "]"

        ' A positive request number selects that single row and ignores status, date range and
        ' ordering. Zero or a negative number gives the filtered list ordered by NroSolicitacao.
        ' Example: Carrega(code, 7) appends only " AND NroSolicitacao = %7".
        If pNroSolicitacao > 0 Then
            vSQL = vSQL & " AND NroSolicitacao = %" & CStr(pNroSolicitacao)
        Else
            ' For example, SelSituacao = 1 appends " AND status =%1", while 3 appends nothing.
            If mSelSituacao <> 3 Then
                vSQL = vSQL & " AND status =%" & CStr(mSelSituacao)
            End If
            ' Both dates must be valid; if only one is, no date range is applied at all. BETWEEN
            ' includes both ends of the range.
            If VB6Methods.IsDate6(mDataIni) And VB6Methods.IsDate6(mDataFim) Then
                vSQL = vSQL & " AND DataInclusao BETWEEN @" & mDataIni & " AND @" & _
                         mDataFim & ""
            End If

            vSQL = vSQL & " ORDER BY NroSolicitacao "
        End If

        With oSQL
            ' When CR_Traduz reports success, the text it leaves in CR_SQLGerado is what is
            ' executed. Otherwise error 1019 is raised with the message and the generated text
            ' together.
            If .CR_Traduz(vSQL, False) Then
                Me.mDset = Me.mCnx.Execute(.CR_SQLGerado,, 0)
            Else
                'Erro 1019: Erro de tradução de comando SQL
                Err.Raise(1019, "o77CadSolicDependCarrega",
                            .CR_MsgErro & vbCrLf & .CR_SQLGerado, ctErr)
            End If
        End With

        ' Each row becomes a new o77SolicDepend appended in query order, so Item(1) is the first
        ' row returned.
        Do While Not mDset.EOF

            vObjeto = New o77SolicDepend

            vObjeto.CodEmpresa = "" & Me.mDset.Fields("CodEmpresa").Value
            ' Numeric fields are prefixed with "0". A NULL column becomes the text "0" and
            ' converts to 0 under Option Strict Off, while a value of 25 becomes "025" and
            ' converts back to 25. Text fields use an empty prefix, so NULL becomes "".
            vObjeto.NroSolicitacao = 0 & Me.mDset.Fields("NroSolicitacao").Value
            ' Dates arrive as text, so a NULL date becomes "", which Inclui and Edita later write
            ' back as NULL.
            vObjeto.DataInclusao = "" & Me.mDset.Fields("DataInclusao").Value
            vObjeto.CodPessoaDepend = 0 & Me.mDset.Fields("CodPessoaDepend").Value
            vObjeto.NomeMae = "" & Me.mDset.Fields("NomeMae").Value
            vObjeto.SexoDepend = "" & Me.mDset.Fields("SexoDepend").Value
            vObjeto.EstadoCivil = "" & Me.mDset.Fields("EstadoCivil").Value
            vObjeto.NomeDepend = "" & Me.mDset.Fields("NomeDepend").Value
            vObjeto.OrigemSolicitacao = 0 & Me.mDset.Fields("OrigemSolicitacao").Value
            vObjeto.CodSolicitante = 0 & Me.mDset.Fields("CodSolicitante").Value
            vObjeto.CodAprovador = 0 & Me.mDset.Fields("CodAprovador").Value
            vObjeto.DataAprovacao = "" & Me.mDset.Fields("DataAprovacao").Value
            vObjeto.TipoDepend = "" & Me.mDset.Fields("TipoDepend").Value
            ' The Status column feeds Situacao, and all the SQL in this class writes it back to
            ' Status.
            vObjeto.Situacao = 0 & Me.mDset.Fields("Status").Value
            vObjeto.DataNascDep = "" & Me.mDset.Fields("DataNascDep").Value
            vObjeto.CpfDep = "" & Me.mDset.Fields("CpfDep").Value

            'Adiciona o objeto a coleção
            mSolicDepends.Add(vObjeto)

            'Vai para o próximo registro
            mDset.MoveNext()

            VB6Methods.DoEvents6()

        Loop

        'Fecha o recordset
        mDset.Close()

        'Destrói o objeto recordset
        mDset = Nothing

    End Sub

    '*************************************************
    'SUB Inclui
    '*************************************************
    Public Sub Inclui(ByVal pObjeto As o77SolicDepend)

        Dim vSQL As String = ""

        'Erro 1002: Falta especificar BDConexão
        If mCnx Is Nothing Then
            Err.Raise(1002, "o77CadSolicDependInclui",, ctErr)
        End If

        'Erro 1020: Falta especificar o tipo de Banco
        If mTipoBanco = -1 Then
            Err.Raise(1020, "o77CadSolicDependInclui",, ctErr)
        End If

        ' An insert refuses an existing key. If BuscaChave finds it, error 15 is raised before any
        ' INSERT is sent.
        If BuscaChave(pObjeto.CodEmpresa, pObjeto.NroSolicitacao) Then
            mCodErro = 15
            Err.Raise(mCodErro, "o77CadSolicDependInclui",, ctErr)
        End If

        ' The column list and the VALUES list must stay in the same order, so a column added here
        ' needs its value at the matching position below.
        vSQL = "INSERT INTO SOLICITACAO_DEPEND("
        vSQL = vSQL & "CodEmpresa,"
        vSQL = vSQL & "NroSolicitacao, "
        vSQL = vSQL & "DataInclusao, "
        vSQL = vSQL & "CodPessoaDepend, "
        vSQL = vSQL & "NomeMae, "
        vSQL = vSQL & "SexoDepend, "
        vSQL = vSQL & "EstadoCivil, "
        vSQL = vSQL & "NomeDepend, "
        vSQL = vSQL & "OrigemSolicitacao, "
        vSQL = vSQL & "TipoDepend, "
        vSQL = vSQL & "CodSolicitante, "
        vSQL = vSQL & "CodAprovador, "
        vSQL = vSQL & "DataAprovacao, "
        vSQL = vSQL & "Status, "
        vSQL = vSQL & "DataNascDep,"
        vSQL = vSQL & "CpfDep"
        vSQL = vSQL & ")"
        vSQL = vSQL & " VALUES ("

        With pObjeto
            vSQL = vSQL & "$[" & .CodEmpresa & "],"
            vSQL = vSQL & "%" & CStr(.NroSolicitacao) & ","

            ' Blank dates, including whitespace-only text because of Trim, are written as NULL.
            ' Otherwise the text is passed with the date marker.
            If Trim(.DataInclusao) = "" Then
                vSQL = vSQL & "NULL" & ","
            Else
                vSQL = vSQL & "@" & .DataInclusao & ","
            End If

            vSQL = vSQL & "%" & CStr(.CodPessoaDepend) & ","
            vSQL = vSQL & "$[" & .NomeMae & "],"
            vSQL = vSQL & "$[" & .SexoDepend & "],"
            vSQL = vSQL & "$[" & .EstadoCivil & "],"
            vSQL = vSQL & "$[" & .NomeDepend & "],"
            vSQL = vSQL & "%" & CStr(.OrigemSolicitacao) & ","
            vSQL = vSQL & "$[" & .TipoDepend & "],"
            vSQL = vSQL & "%" & CStr(.CodSolicitante) & ","
            vSQL = vSQL & "%" & CStr(.CodAprovador) & ","

            If Trim(.DataAprovacao) = "" Then
                vSQL = vSQL & "NULL" & ","
            Else
                vSQL = vSQL & "@" & .DataAprovacao & ","
            End If

            vSQL = vSQL & "%" & CStr(.Situacao) & ","

            If Trim(.DataNascDep) = "" Then
                vSQL = vSQL & "NULL" & ","
            Else
                vSQL = vSQL & "@" & .DataNascDep & ","
            End If

            ' The last value has no trailing comma, which closes the list before ")".
            vSQL = vSQL & "$[" & .CpfDep & "]"

            vSQL = vSQL & ")"

        End With

        With oSQL
            If .CR_Traduz(vSQL, False) Then
                ' The insert returns no rows that are used, so the Execute result is not kept.
                Me.mCnx.Execute(.CR_SQLGerado,, -1)
            Else
                'Erro 1019: Erro de tradução de comando SQL
                Err.Raise(1019, "o77CadSolicDependInclui",
                            .CR_MsgErro & vbCrLf & .CR_SQLGerado, ctErr)
            End If
        End With

    End Sub

    '*************************************************
    'SUB Edita
    '*************************************************
    Public Sub Edita(ByVal pObjeto As o77SolicDepend)

        Dim vSQL As String = ""

        'Erro 1002: Falta especificar BDConexão
        If mCnx Is Nothing Then
            Err.Raise(1002, "o77CadSolicDependEdita",, ctErr)
        End If

        'Erro 1020: Falta especificar o tipo de Banco
        If mTipoBanco = -1 Then
            Err.Raise(1020, "o77CadSolicDependEdita",, ctErr)
        End If

        ' An update requires an existing row. A missing key raises error 45 and nothing is sent.
        If Not BuscaChave(pObjeto.CodEmpresa, pObjeto.NroSolicitacao) Then
            mCodErro = 45
            Err.Raise(mCodErro, "o77CadSolicDependEdita",, ctErr)
        End If

        With pObjeto

            ' Every non-key column is overwritten from pObjeto, so fields the caller left unset
            ' replace stored values with empty text, 0 or NULL.
            vSQL = "UPDATE SOLICITACAO_DEPEND SET "
            If Trim(.DataInclusao) = "" Then
                vSQL = vSQL & "DataInclusao =NULL,"
            Else
                vSQL = vSQL & "DataInclusao =@" & .DataInclusao & ","
            End If
            vSQL = vSQL & "CodPessoaDepend =%" & CStr(.CodPessoaDepend) & ", "
            vSQL = vSQL & "NomeMae =$[" & .NomeMae & "], "
            vSQL = vSQL & "SexoDepend =$[" & .SexoDepend & "], "
            vSQL = vSQL & "EstadoCivil =$[" & .EstadoCivil & "], "
            vSQL = vSQL & "NomeDepend =$[" & .NomeDepend & "], "
            vSQL = vSQL & "OrigemSolicitacao =%" & CStr(.OrigemSolicitacao) & ", "
            vSQL = vSQL & "tipoDepend =$[" & .TipoDepend & "], "
            vSQL = vSQL & "CodSolicitante =%" & CStr(.CodSolicitante) & ", "
            vSQL = vSQL & "CodAprovador =%" & CStr(.CodAprovador) & ", "
            If Trim(.DataAprovacao) = "" Then
                vSQL = vSQL & "DataAprovacao = NULL, "
            Else
                vSQL = vSQL & "DataAprovacao =@" & .DataAprovacao & ", "
            End If
            vSQL = vSQL & "Status =%" & CStr(.Situacao) & ", "
            If Trim(.DataNascDep) = "" Then
                vSQL = vSQL & "DataNascDep = NULL, "
            Else
                vSQL = vSQL & "DataNascDep =@" & .DataNascDep & ", "
            End If
            vSQL = vSQL & "CpfDep =$[" & .CpfDep & "] "
            ' The key pair CodEmpresa plus NroSolicitacao identifies the row, and Edita never
            ' changes either part.
            vSQL = vSQL & " WHERE CodEmpresa =$[" & .CodEmpresa & "]"
            vSQL = vSQL & " AND NroSolicitacao = %" & CStr(.NroSolicitacao)

        End With

        With oSQL
            If .CR_Traduz(vSQL, False) Then
                Me.mCnx.Execute(.CR_SQLGerado,, -1)
            Else
                'Erro 1019: Erro de tradução de comando SQL
                Err.Raise(1019, "o77CadSolicDependEdita",
                            .CR_MsgErro & vbCrLf & .CR_SQLGerado, ctErr)
            End If
        End With

    End Sub

    '*************************************************
    'FUNCTION BuscaChave
    'Objetivo: Verificar se já existe uma entrada cadastrada
    'com a mesma chave primária
    '*************************************************
    Private Function BuscaChave(ByVal pCodEmpresa As String, _
                                ByVal pNroSolicitacao As Integer) As Boolean

        ' Runs a keyed SELECT and returns True when at least one row comes back. The recordset is
        ' closed whether or not a row was found.
        Dim vSQL As String = ""
        Dim vDset As ADODB.Recordset

        'Erro 1002: Falta especificar BDConexão
        If mCnx Is Nothing Then
            Err.Raise(1002, "o77CadSolicDependBuscaChave",, ctErr)
        End If

        'Erro 1020: Falta especificar o tipo de Banco
        If mTipoBanco = -1 Then
            Err.Raise(1020, "o77CadSolicDependBuscaChave",, ctErr)
        End If

        vSQL = "SELECT * FROM SOLICITACAO_DEPEND"
        vSQL = vSQL & " WHERE CodEmpresa =$[" & pCodEmpresa & "]"
        vSQL = vSQL & " AND NroSolicitacao = %" & CStr(pNroSolicitacao)

        With oSQL
            If .CR_Traduz(vSQL, False) Then
                vDset = Me.mCnx.Execute(.CR_SQLGerado,, 0)
            Else
                'Erro 1019: Erro de tradução de comando SQL
                Err.Raise(1019, "o77CadSolicDependBuscaChave",
                            .CR_MsgErro & vbCrLf & .CR_SQLGerado, ctErr)
            End If
        End With

        If vDset.EOF Then
            BuscaChave = False
        Else
            BuscaChave = True
        End If

        vDset.Close()
        vDset = Nothing

    End Function

    '*************************************************
    'SUB Exclui
    '*************************************************
    Public Sub Exclui(ByVal pObjeto As o77SolicDepend)

        Dim vSQL As String = ""

        'Erro 1002: Falta especificar BDConexão
        If mCnx Is Nothing Then
            Err.Raise(1002, "o77CadSolicDependExclui",, ctErr)
        End If

        'Erro 1020: Falta especificar o tipo de Banco
        If mTipoBanco = -1 Then
            Err.Raise(1020, "o77CadSolicDependExclui",, ctErr)
        End If

        With pObjeto

            ' Exclui does not check the key first. Deleting an absent key affects no rows and
            ' raises nothing here.
            vSQL = "DELETE FROM SOLICITACAO_DEPEND"
            vSQL = vSQL & " WHERE CodEmpresa =$[" & .CodEmpresa & "]"
            vSQL = vSQL & " AND NroSolicitacao = %" & CStr(.NroSolicitacao)

        End With

        With oSQL
            If .CR_Traduz(vSQL, False) Then
                Me.mCnx.Execute(.CR_SQLGerado,, -1)
            Else
                'Erro 1019: Erro de tradução de comando SQL
                Err.Raise(1019, "o77CadSolicDependExclui",
                            .CR_MsgErro & vbCrLf & .CR_SQLGerado, ctErr)
            End If

        End With

    End Sub

    '*************************************************
    'FUNCTION PROXIMO
    'Objetivo: Fornecer o próximo numero diponivel no banco
    'de dados
    '*************************************************
    Public Function Proximo(ByVal pCodEmpresa As String) As Short

        Dim vSQL As String = ""
        Dim vNumero As Short
        Dim vDset As ADODB.Recordset

        'Erro 1002: Falta especificar BDConexão
        If mCnx Is Nothing Then
            Err.Raise(1002, "o77CadSolicDependProximo",, ctErr)
        End If

        'Erro 1020: Falta especificar o tipo de Banco
        If mTipoBanco = -1 Then
            Err.Raise(1020, "o77CadSolicDependProximo",, ctErr)
        End If

        ' The result stays -1 only if the query returns no row at all.
        vNumero = -1

        ' Only this company's numbers count. Example: existing numbers 3, 8 and 12 give 13, and a
        ' company with no rows gets a NULL maximum and therefore 1.
        vSQL = "SELECT MAX(NroSolicitacao) as M FROM SOLICITACAO_DEPEND"
        vSQL = vSQL & " WHERE CodEmpresa =$[" & pCodEmpresa & "]"


        With oSQL
            If .CR_Traduz(vSQL, False) Then
                vDset = Me.mCnx.Execute(.CR_SQLGerado,, 0)
            Else
                'Erro 1019: Erro de tradução de comando SQL
                Err.Raise(1019, "o77CadSolicDependProximo",
                            .CR_MsgErro & vbCrLf & .CR_SQLGerado, ctErr)
            End If
        End With

        If Not vDset.EOF Then

            ' The alias is written M and read as "m"; ADO ignores case when looking up field
            ' names.
            If IsDBNull(vDset.Fields("m").Value) Then
                vNumero = 1
            Else
                ' The result is held in a Short, which bounds the numbers Proximo can return to
                ' the Short range.
                vNumero = vDset.Fields("m").Value + 1
            End If

        End If

        vDset.Close()
        vDset = Nothing

        'Retorna o próximo número de cadastramento disponível
        Proximo = vNumero

    End Function

#Region "Construtor e Destrutor - Versão Classe"
    '' *********************************************
    '' * CONSTRUTOR DA CLASSE
    '' *********************************************
    Private Sub Class_Initialize_VB6()

    End Sub

    '' *********************************************
    '' * DESTRUTOR DA CLASSE
    '' *********************************************
    Private Sub Class_Terminate_VB6()

        ' Errors while releasing are ignored, so both references are always cleared.
        On Error Resume Next

        'Destrói o objeto recordset
        mDset = Nothing
        ' Only this object's reference is dropped. The connection is not closed here and stays
        ' usable by whoever supplied it.
        mCnx = Nothing

    End Sub
    '' *********************************************
    '' * CONSTRUTOR DA CLASSE
    '' *********************************************
    Public Sub New()
        MyBase.New()

        Me.mCnx = Nothing
        Me.mDset = Nothing
        ' -1 marks an unset database kind for the 1020 checks in every operation.
        Me.mTipoBanco = -1
        ' Both dates start empty; Carrega applies a range only after both are set to values that
        ' IsDate6 accepts.
        Me.mDataIni = ""
        Me.mDataFim = ""

        Class_Initialize_VB6()

    End Sub
    ''' <summary>
    ''' Runs the release routine and then suppresses finalization.
    ''' </summary>
    Public Overloads Sub Dispose() Implements System.IDisposable.Dispose
        ' Não altere este código.  Coloque o código de limpeza em Dispose(ByVal disposing As Boolean).
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
    ''' <summary>
    ''' Runs the release routine whatever disposing is, so calling Dispose again just repeats the
    ''' Nothing assignments.
    ''' </summary>
    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        ' Não altere este código.  Coloque o código de limpeza em Dispose(ByVal disposing As Boolean).
        Class_Terminate_VB6()
    End Sub
#End Region

End Class
