' Keeps one row of table ALJ_CAD_ALOJAMENTO in private fields exposed as properties, and reads,
' inserts, updates and deletes rows by the pair company code plus lodging code. Callers assign
' BDConexao and BDClasse first. MontaSet then runs a query, keeps the recordset in mDset and
' copies its first row into the fields through sMoveDados, and LeProximo walks the remaining rows.
' BuscaChave must complete before Salva, because it records whether the key exists and Salva picks
' INSERT or UPDATE from that. Each statement is built as marked-up text and passed to
' CR77Lib.oSQL.CR_Traduz, its generated SQL is executed, and the status is left in Retorno.
Option Strict Off
Option Explicit On

Friend Class o77CadAlojamento
	
    Implements IDisposable
	
    Const ctObj As String = "o77CadAlojamento"
	
    ''' <summary>
    ''' True when the last successful BuscaChave found a row for the current key; Salva uses it to
    ''' choose between INSERT and UPDATE.
    ''' </summary>
    Private mChaveExiste As Boolean
    ''' <summary>
    ''' True only after BuscaChave finished its query without error, and Salva refuses to run while
    ''' it is False. Salva does not clear either flag, so both describe the last lookup until
    ''' BuscaChave runs again.
    ''' </summary>
    Private mBuscaChave As Boolean
	
    ''' <summary>
    ''' Connection supplied by the caller through BDConexao; every statement in the class is
    ''' executed on it.
    ''' </summary>
    Private mCnx As ADODB.Connection
    ''' <summary>
    ''' Recordset opened by MontaSet and advanced by LeProximo; sMoveDados reads its current row.
    ''' </summary>
    Private mDset As ADODB.Recordset
	
    ''' <summary>
    ''' Status of the last MontaSet, Salva, Exclui, sMoveDados or LeProximo call: 0 after success, 1
    ''' when there is no row to load, 2 after an error. BuscaChave reports through its return value
    ''' instead and leaves this unchanged.
    ''' </summary>
    Private mRetorno As Short
    ''' <summary>
    ''' Selects whole-set mode. When True, MontaSet filters by company only and Salva's UPDATE
    ''' rewrites every column. When False, MontaSet also filters by lodging code and an update
    ''' writes only the two vacancy counters.
    ''' </summary>
    Private mTotalSet As Boolean
    Private mOrdemSet As Short
	
    ''' <summary>
    ''' Database class set through BDClasse. The value -1, assigned in New, means not chosen yet and
    ''' makes MontaSet and BuscaChave stop with error 1020.
    ''' </summary>
    Private mTipoBanco As Short
	
    Private malcCodEmpresa As String
    Private malcCodAlojamento As String
    Private malcRazaoSocial As String
    Private malcTipoAlojamento As String
    Private malcNomeFantasia As String
    Private malcTipoEmpresa As Short
    Private malcCGCCompleto As String
    Private malcCEINumero As String
    Private malcCPFNumeroDigito As String
    Private malcInscrEstadual As String
    Private malcInscrMunicipal As String
    Private malcEndRua As String
    Private malcEndNumero As String
    Private malcEndComplem As String
    Private malcEndBairro As String
    Private malcEndCidade As String
    Private malcEndEstado As String
    Private malcEndCEP As String
    Private malcTelefone As String
    Private malcRamal As String
    Private malcFax As String
    Private malcNomeContato As String
    Private malcReserva As String
    Private malcEmail As String
    ''' <summary>
    ''' The three vacancy counts and TipoEmpresa are the numeric columns. Salva appends them with a
    ''' % prefix instead of wrapping them in $[ ], and sMoveDados loads a null in any of them as 0.
    ''' </summary>
    Private malcNroVagas As Integer
    Private malcNroVagasDisp As Integer
    Private malcVagasOcup As Integer
	

    Public Property CodEmpresa() As String
        Get
            CodEmpresa = malcCodEmpresa
        End Get
        Set(ByVal Value As String)
            malcCodEmpresa = Value
        End Set
    End Property

    Public Property CodAlojamento() As String
        Get
            CodAlojamento = malcCodAlojamento
        End Get
        Set(ByVal Value As String)
            malcCodAlojamento = Value
        End Set
    End Property

    Public Property RazaoSocial() As String
        Get
            RazaoSocial = malcRazaoSocial
        End Get
        Set(ByVal Value As String)
            malcRazaoSocial = Value
        End Set
    End Property

    Public Property TipoAlojamento() As String
        Get
            TipoAlojamento = malcTipoAlojamento
        End Get
        Set(ByVal Value As String)
            malcTipoAlojamento = Value
        End Set
    End Property

    Public Property NomeFantasia() As String
        Get
            NomeFantasia = malcNomeFantasia
        End Get
        Set(ByVal Value As String)
            malcNomeFantasia = Value
        End Set
    End Property

    Public Property TipoEmpresa() As Short
        Get
            TipoEmpresa = malcTipoEmpresa
        End Get
        Set(ByVal Value As Short)
            malcTipoEmpresa = Value
        End Set
    End Property

    Public Property CGCCompleto() As String
        Get
            CGCCompleto = malcCGCCompleto
        End Get
        Set(ByVal Value As String)
            malcCGCCompleto = Value
        End Set
    End Property

    Public Property CEINumero() As String
        Get
            CEINumero = malcCEINumero
        End Get
        Set(ByVal Value As String)
            malcCEINumero = Value
        End Set
    End Property

    Public Property CPFNumeroDigito() As String
        Get
            CPFNumeroDigito = malcCPFNumeroDigito
        End Get
        Set(ByVal Value As String)
            malcCPFNumeroDigito = Value
        End Set
    End Property

    Public Property InscrEstadual() As String
        Get
            InscrEstadual = malcInscrEstadual
        End Get
        Set(ByVal Value As String)
            malcInscrEstadual = Value
        End Set
    End Property

    Public Property InscrMunicipal() As String
        Get
            InscrMunicipal = malcInscrMunicipal
        End Get
        Set(ByVal Value As String)
            malcInscrMunicipal = Value
        End Set
    End Property

    Public Property EndRua() As String
        Get
            EndRua = malcEndRua
        End Get
        Set(ByVal Value As String)
            malcEndRua = Value
        End Set
    End Property

    Public Property EndNumero() As String
        Get
            EndNumero = malcEndNumero
        End Get
        Set(ByVal Value As String)
            malcEndNumero = Value
        End Set
    End Property

    Public Property EndComplem() As String
        Get
            EndComplem = malcEndComplem
        End Get
        Set(ByVal Value As String)
            malcEndComplem = Value
        End Set
    End Property

    Public Property EndBairro() As String
        Get
            EndBairro = malcEndBairro
        End Get
        Set(ByVal Value As String)
            malcEndBairro = Value
        End Set
    End Property

    Public Property EndCidade() As String
        Get
            EndCidade = malcEndCidade
        End Get
        Set(ByVal Value As String)
            malcEndCidade = Value
        End Set
    End Property

    Public Property EndEstado() As String
        Get
            EndEstado = malcEndEstado
        End Get
        Set(ByVal Value As String)
            malcEndEstado = Value
        End Set
    End Property

    Public Property EndCEP() As String
        Get
            EndCEP = malcEndCEP
        End Get
        Set(ByVal Value As String)
            malcEndCEP = Value
        End Set
    End Property

    Public Property Telefone() As String
        Get
            Telefone = malcTelefone
        End Get
        Set(ByVal Value As String)
            malcTelefone = Value
        End Set
    End Property

    Public Property Ramal() As String
        Get
            Ramal = malcRamal
        End Get
        Set(ByVal Value As String)
            malcRamal = Value
        End Set
    End Property

    Public Property Fax() As String
        Get
            Fax = malcFax
        End Get
        Set(ByVal Value As String)
            malcFax = Value
        End Set
    End Property

    Public Property NomeContato() As String
        Get
            NomeContato = malcNomeContato
        End Get
        Set(ByVal Value As String)
            malcNomeContato = Value
        End Set
    End Property

    Public Property Reserva() As String
        Get
            Reserva = malcReserva
        End Get
        Set(ByVal Value As String)
            malcReserva = Value
        End Set
    End Property

    Public Property Email() As String
        Get
            Email = malcEmail
        End Get
        Set(ByVal Value As String)
            malcEmail = Value
        End Set
    End Property

    Public Property NroVagas() As Integer
        Get
            NroVagas = malcNroVagas
        End Get
        Set(ByVal Value As Integer)
            malcNroVagas = Value
        End Set
    End Property

    Public Property NroVagasDisp() As Integer
        Get
            NroVagasDisp = malcNroVagasDisp
        End Get
        Set(ByVal Value As Integer)
            malcNroVagasDisp = Value
        End Set
    End Property

    Public Property VagasOcup() As Integer
        Get
            VagasOcup = malcVagasOcup
        End Get
        Set(ByVal Value As Integer)
            malcVagasOcup = Value
        End Set
    End Property
	


    ' Conexao com o banco de dados
    Public Property BDConexao() As ADODB.Connection
        Get
            BDConexao = mCnx
        End Get
        Set(ByVal Value As ADODB.Connection)
            ' Assigning a connection also turns mTotalSet on, so TotalSet has to be set after
            ' BDConexao when a caller wants the key-filtered query and the vacancy-only update.
            mCnx = New ADODB.Connection
            mCnx = Value
            mTotalSet = True
        End Set

    End Property


    ' Get do Status de retorno depois da execução de cada método
    Public ReadOnly Property Retorno() As Short
        Get
            Retorno = mRetorno
        End Get
    End Property


    ' SET do Indicador de aquisição de todos os campos
    Public WriteOnly Property TotalSet() As Boolean
        Set(ByVal Value As Boolean)
            ' Overrides the True that assigning BDConexao leaves in mTotalSet.
            mTotalSet = Value
        End Set

    End Property

    ' SET da Classe do Banco de dados
    ' DAO ou ADO ou ODBC
    Public WriteOnly Property BDClasse() As Short
        Set(ByVal Value As Short)
            ' Any value other than -1 passes the check at the start of MontaSet and BuscaChave.
            mTipoBanco = Value
        End Set

    End Property

    ' SET da Ordem da consulta nas buscas por SET
    Public WriteOnly Property OrdemSet() As Short
        Set(ByVal Value As Short)
            mOrdemSet = Value
        End Set

    End Property

	
    ''' <summary>
    ''' Opens the set for the current company code, plus the current lodging code unless mTotalSet
    ''' is True, then loads the first row into the fields. Retorno is 1 when no row matched and 2 on
    ''' an error, and in both cases the fields keep their earlier values.
    ''' </summary>
    Public Sub MontaSet()
        On Error GoTo vbErrProc

        Dim vSQL As String = ""
        Dim Call_Erro As Short
		
        ' Valida Conexão
        If mCnx Is Nothing Then
            ' Without a connection nothing can run, so the call stops with error 1002 and Retorno
            ' 2.
            Call_Erro = CR77Lib.oErr.CR_ExibeErros(1002, "", 16, "Método: MontaSet", 1)
            mRetorno = 2
            Exit Sub
        End If
		
        ' Valida Banco de Dado
        If mTipoBanco = -1 Then
            Call_Erro = CR77Lib.oErr.CR_ExibeErros(1020, "", 16, "Método: MontaSet", 1)
            mRetorno = 2
            Exit Sub
        End If
		
        ' Any earlier set is closed and dropped first, so rows from a previous call cannot be read
        ' after this one fails.
        If Not mDset Is Nothing AndAlso mDset.State <> ADODB.ObjectStateEnum.adStateClosed Then mDset.Close()
        mDset = Nothing
        mDset = New ADODB.Recordset
		
        vSQL = "SELECT * FROM ALJ_CAD_ALOJAMENTO"
		
        vSQL = vSQL & " WHERE "
		
        ' With CodEmpresa "01", CodAlojamento "A3" and mTotalSet False, the text becomes SELECT *
        ' FROM ALJ_CAD_ALOJAMENTO WHERE  alcCodEmpresa =$[01] AND alcCodAlojamento =$[A3].
        ' CR_Traduz then rewrites it into the SQL actually run.
        vSQL = vSQL & " alcCodEmpresa =$[" & malcCodEmpresa & "]"
		
        ' Whole-set mode leaves out the lodging-code filter, so every lodging of the company is
        ' returned, to be read one by one with LeProximo.
        If Not mTotalSet Then
            vSQL = vSQL & " AND alcCodAlojamento =$[" & malcCodAlojamento & "]"
        End If

		
        With CR77Lib.oSQL
            ' CR_Traduz turns the marked-up text into CR_SQLGerado. If it fails, its message and
            ' the generated text are shown with error 1019 and nothing is executed.
            If Not .CR_Traduz(vSQL, False) Then
                Call_Erro = CR77Lib.oErr.CR_ExibeErros(1019, .CR_MsgErro & vbCrLf & .CR_SQLGerado, 16, "Método: MontaSet", 0)
                mRetorno = 2
                Exit Sub
            End If
			
            ' The recordset returned by Execute replaces the one created above and stays open in
            ' mDset so LeProximo can move through it later.
            mDset = mCnx.Execute(.CR_SQLGerado, , 0)
			
        End With
		
        ' An empty result is status 1, not an error. mDset is left open at EOF, so a following
        ' LeProximo also returns 1.
        If mDset.EOF Then
            mRetorno = 1
            Exit Sub
        End If
		
        ' sMoveDados sets Retorno, so a successful load is reported there rather than here.
        sMoveDados()
		
        Exit Sub

vbErrProc: 
        ' Any runtime error, including a failed Execute, is shown with its own number and text and
        ' ends with Retorno 2.
        Call_Erro = CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Método: MontaSet", 0)
        mRetorno = 2
		
    End Sub
	
    ' Metodo de busca registro passando Chave
    Public Function BuscaChave() As Boolean
        ' Checks whether a row with the current company and lodging codes exists. It uses a local
        ' recordset, so the set held in mDset is left untouched. Returns True only when a row was
        ' found. A query that runs makes mBuscaChave True whatever its result, which is what Salva
        ' requires.
        On Error GoTo vbErrProc

        Dim vSQL As String = ""
        Dim dRecordset As ADODB.Recordset
        Dim Call_Erro As Short
		
        ' mBuscaChave is cleared first, so a lookup that fails part way leaves Salva blocked
        ' rather than acting on an earlier lookup.
        mBuscaChave = False
        BuscaChave = False
		
        '  Valida Conexao
        If mCnx Is Nothing Then
            Call_Erro = CR77Lib.oErr.CR_ExibeErros(1002, "", 16, "Método: BuscaChave", 1)
            BuscaChave = False
            Exit Function
        End If
		
        ' Valida Banco de Dados
        If mTipoBanco = -1 Then
            Call_Erro = CR77Lib.oErr.CR_ExibeErros(1020, "", 16, "Método: BuscaChave", 1)
            BuscaChave = False
            Exit Function
        End If
		
        vSQL = "SELECT * FROM ALJ_CAD_ALOJAMENTO"
		
        vSQL = vSQL & " WHERE "
		
        vSQL = vSQL & " alcCodEmpresa =$[" & malcCodEmpresa & "]"
        vSQL = vSQL & " AND alcCodAlojamento =$[" & malcCodAlojamento & "]"

		
        With CR77Lib.oSQL
            If Not .CR_Traduz(vSQL, False) Then
                Call_Erro = CR77Lib.oErr.CR_ExibeErros(1019, .CR_MsgErro & vbCrLf & .CR_SQLGerado, 16, "Método: BuscaChave", 0)
                BuscaChave = False
                ' Jumps to the shared exit instead of leaving directly, so every path goes through
                ' the same cleanup.
                GoTo Exit_BuscaChave
            End If
			
            dRecordset = mCnx.Execute(.CR_SQLGerado, , 0)
			
        End With
		
        ' Only the presence of a row matters here. No field values are read, so the properties
        ' keep what the caller set.
        If dRecordset.EOF Then
            mChaveExiste = False
            BuscaChave = False
        Else
            mChaveExiste = True
            BuscaChave = True
        End If
		
        ' Reached only when the query ran, so both a found and a not-found key allow a later
        ' Salva.
        mBuscaChave = True
		
Exit_BuscaChave: 
        ' Shared exit: closes the local set if it is still open and drops it, whether the function
        ' ends normally or through the error handler.
        If Not dRecordset Is Nothing AndAlso dRecordset.State <> ADODB.ObjectStateEnum.adStateClosed Then dRecordset.Close()
        dRecordset = Nothing
        Exit Function

vbErrProc: 
        Call_Erro = CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Método: BuscaChave", 0)
        mBuscaChave = False
        BuscaChave = False
        ' Resume clears the error state and continues at the shared exit so the local recordset is
        ' released.
        Resume Exit_BuscaChave
		
    End Function
	
    ' Metodo com a funcao de Inclusao ou Alteracao
    Public Sub Salva(ByVal pModo As Short)
		
        ' Writes the fields to the table as an INSERT or an UPDATE, chosen from pModo and the
        ' result of the last BuscaChave. Retorno is 0 after the statement runs. It is 2 when the
        ' lookup was not done, the mode does not match, translation fails or execution fails.
        On Error GoTo vbErrProc
		
        Dim vSQL As String
        Dim ModoTmp As Short
        Dim Call_Erro As Short
        vSQL = ""
		
        ' Without a completed BuscaChave the existence of the key is unknown, so the save stops
        ' with error 1024.
        If Not (mBuscaChave) Then
            Call_Erro = CR77Lib.oErr.CR_ExibeErros(1024, "", 16, "Método: Salva", 1)
            mRetorno = 2
            Exit Sub
        End If
		
        ' Verifica se a operacao permitida pelo programador
        ' eh compativel com a operacao executada.
        If Not (mChaveExiste) Then
            ' Key not found: only pModo 1 is accepted and becomes an INSERT; any other mode is
            ' refused with error 45.
            Select Case pModo
                Case Is = 1
                    ModoTmp = 1
                Case Else
                    Call_Erro = CR77Lib.oErr.CR_ExibeErros(45, "", 16, "Método: Salva", 0)
                    mRetorno = 2
                    Exit Sub
            End Select
        Else
            ' Key found: pModo 1 is refused with error 15 and every other value becomes an UPDATE.
            ' For example, pModo 2 with an existing key gives ModoTmp 0.
            Select Case pModo
                Case Is = 1
                    Call_Erro = CR77Lib.oErr.CR_ExibeErros(15, "", 16, "Método: Salva", 0)
                    mRetorno = 2
                    Exit Sub
                Case Else
                    ModoTmp = 0
            End Select
        End If
		
' Target of the retry in the error handler. The statement is rebuilt here from the current field
' values and executed again.
Monta_SQL: 
        If ModoTmp = 1 Then
            ' Every column is inserted, key included, in the same order as the VALUES list below.
            ' Text values are wrapped in $[ ] and numeric ones prefixed with %, markers that
            ' CR_Traduz resolves.
            vSQL = "INSERT INTO ALJ_CAD_ALOJAMENTO("
			
            vSQL = vSQL & "alcCodEmpresa,"
            vSQL = vSQL & "alcCodAlojamento,"
            vSQL = vSQL & "alcRazaoSocial,"
            vSQL = vSQL & "alcTipoAlojamento,"
            vSQL = vSQL & "alcNomeFantasia,"
            vSQL = vSQL & "alcTipoEmpresa,"
            vSQL = vSQL & "alcCGCCompleto,"
            vSQL = vSQL & "alcCEINumero,"
            vSQL = vSQL & "alcCPFNumeroDigito,"
            vSQL = vSQL & "alcInscrEstadual,"
            vSQL = vSQL & "alcInscrMunicipal,"
            vSQL = vSQL & "alcEndRua,"
            vSQL = vSQL & "alcEndNumero,"
            vSQL = vSQL & "alcEndComplem,"
            vSQL = vSQL & "alcEndBairro,"
            vSQL = vSQL & "alcEndCidade,"
            vSQL = vSQL & "alcEndEstado,"
            vSQL = vSQL & "alcEndCEP,"
            vSQL = vSQL & "alcTelefone,"
            vSQL = vSQL & "alcRamal,"
            vSQL = vSQL & "alcFax,"
            vSQL = vSQL & "alcNomeContato,"
            vSQL = vSQL & "alcReserva,"
            vSQL = vSQL & "alcEmail,"
            vSQL = vSQL & "alcNroVagas,"
            vSQL = vSQL & "alcNroVagasDisp,"
            vSQL = vSQL & "alcVagasOcup)"
			
            vSQL = vSQL & " VALUES ("
			
            vSQL = vSQL & "$[" & malcCodEmpresa & "],"
            vSQL = vSQL & "$[" & malcCodAlojamento & "],"
            vSQL = vSQL & "$[" & malcRazaoSocial & "],"
            vSQL = vSQL & "$[" & malcTipoAlojamento & "],"
            vSQL = vSQL & "$[" & malcNomeFantasia & "],"
            vSQL = vSQL & "%" & CInt(malcTipoEmpresa) & ","
            vSQL = vSQL & "$[" & malcCGCCompleto & "],"
            vSQL = vSQL & "$[" & malcCEINumero & "],"
            vSQL = vSQL & "$[" & malcCPFNumeroDigito & "],"
            vSQL = vSQL & "$[" & malcInscrEstadual & "],"
            vSQL = vSQL & "$[" & malcInscrMunicipal & "],"
            vSQL = vSQL & "$[" & malcEndRua & "],"
            vSQL = vSQL & "$[" & malcEndNumero & "],"
            vSQL = vSQL & "$[" & malcEndComplem & "],"
            vSQL = vSQL & "$[" & malcEndBairro & "],"
            vSQL = vSQL & "$[" & malcEndCidade & "],"
            vSQL = vSQL & "$[" & malcEndEstado & "],"
            vSQL = vSQL & "$[" & malcEndCEP & "],"
            vSQL = vSQL & "$[" & malcTelefone & "],"
            vSQL = vSQL & "$[" & malcRamal & "],"
            vSQL = vSQL & "$[" & malcFax & "],"
            vSQL = vSQL & "$[" & malcNomeContato & "],"
            vSQL = vSQL & "$[" & malcReserva & "],"
            vSQL = vSQL & "$[" & malcEmail & "],"
            vSQL = vSQL & "%" & malcNroVagas & ","
            vSQL = vSQL & "%" & malcNroVagasDisp & ","
            vSQL = vSQL & "%" & malcVagasOcup & ")"
			
        Else
            vSQL = "UPDATE ALJ_CAD_ALOJAMENTO SET "
			
            ' In whole-set mode every non-key column is rewritten; otherwise only the two vacancy
            ' counters are. For example, with mTotalSet False, NroVagasDisp 5 and VagasOcup 3, the
            ' text is UPDATE ALJ_CAD_ALOJAMENTO SET alcNroVagasDisp = %5,alcVagasOcup = %3
            ' followed by the key filter.
            If mTotalSet Then
				
                vSQL = vSQL & "alcRazaoSocial =$[" & malcRazaoSocial & "],"
                vSQL = vSQL & "alcTipoAlojamento =$[" & malcTipoAlojamento & "],"
                vSQL = vSQL & "alcNomeFantasia =$[" & malcNomeFantasia & "],"
                vSQL = vSQL & "alcTipoEmpresa = %" & CInt(malcTipoEmpresa) & ","
                vSQL = vSQL & "alcCGCCompleto =$[" & malcCGCCompleto & "],"
                vSQL = vSQL & "alcCEINumero =$[" & malcCEINumero & "],"
                vSQL = vSQL & "alcCPFNumeroDigito =$[" & malcCPFNumeroDigito & "],"
                vSQL = vSQL & "alcInscrEstadual =$[" & malcInscrEstadual & "],"
                vSQL = vSQL & "alcInscrMunicipal =$[" & malcInscrMunicipal & "],"
                vSQL = vSQL & "alcEndRua =$[" & malcEndRua & "],"
                vSQL = vSQL & "alcEndNumero =$[" & malcEndNumero & "],"
                vSQL = vSQL & "alcEndComplem =$[" & malcEndComplem & "],"
                vSQL = vSQL & "alcEndBairro =$[" & malcEndBairro & "],"
                vSQL = vSQL & "alcEndCidade =$[" & malcEndCidade & "],"
                vSQL = vSQL & "alcEndEstado =$[" & malcEndEstado & "],"
                vSQL = vSQL & "alcEndCEP =$[" & malcEndCEP & "],"
                vSQL = vSQL & "alcTelefone =$[" & malcTelefone & "],"
                vSQL = vSQL & "alcRamal =$[" & malcRamal & "],"
                vSQL = vSQL & "alcFax =$[" & malcFax & "],"
                vSQL = vSQL & "alcNomeContato =$[" & malcNomeContato & "],"
                vSQL = vSQL & "alcReserva =$[" & malcReserva & "],"
                vSQL = vSQL & "alcEmail =$[" & malcEmail & "],"
                vSQL = vSQL & "alcNroVagas = %" & malcNroVagas & ","
                vSQL = vSQL & "alcNroVagasDisp = %" & malcNroVagasDisp & ","
                vSQL = vSQL & "alcVagasOcup = %" & malcVagasOcup
				
            Else
				
                vSQL = vSQL & "alcNroVagasDisp = %" & malcNroVagasDisp & ","
                vSQL = vSQL & "alcVagasOcup = %" & malcVagasOcup
				
            End If
			
            vSQL = vSQL & " WHERE "
			
            ' The key columns appear only in the WHERE clause, so an update never changes a row's
            ' key; it touches every row matching both codes.
            vSQL = vSQL & " alcCodEmpresa =$[" & malcCodEmpresa & "]"
            vSQL = vSQL & " AND alcCodAlojamento =$[" & malcCodAlojamento & "]"

        End If
		
        With CR77Lib.oSQL
            If Not .CR_Traduz(vSQL, False) Then
                Call_Erro = CR77Lib.oErr.CR_ExibeErros(1019, .CR_MsgErro & vbCrLf & .CR_SQLGerado, 16, "Método: Salva", 0)
                mRetorno = 2
                Exit Sub
            End If
			
            mCnx.Execute(.CR_SQLGerado)
			
        End With
		
        mRetorno = 0
		
Exit_Procedure: 		
		
        Exit Sub

vbErrProc: 
        ' If the error display returns 4, control goes back to Monta_SQL to rebuild and re-run the
        ' statement; any other answer ends with Retorno 2.
        If CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Método: Salva", 0) = 4 Then
            Resume Monta_SQL
        End If
		
        mRetorno = 2
        Resume Exit_Procedure
		
    End Sub
	
    ' Metodo que move os dados da tabela para as propriedades
    Private Sub sMoveDados()
		
        ' Copies the current row of mDset into the fields, turning each null text column into an
        ' empty string and each null numeric column into 0. Status is 1 when there is no set or it
        ' is at EOF, and 0 when all columns were copied. It is 2 on an error, and then the fields
        ' before the failing column already hold the new row.
        On Error GoTo vbErrProc
		
        Dim Call_Erro As Short
		
        If mDset Is Nothing Then
            mRetorno = 1
            Exit Sub
        End If
		
        If mDset.EOF Then
            mRetorno = 1
            Exit Sub
        End If
		
        ' With Option Strict Off each value is converted at run time to the field's type. A value
        ' that cannot be converted raises an error and reaches the handler.
        If IsDBNull(mDset.Fields("alcCodEmpresa").Value) Then
            malcCodEmpresa = ""
        Else
            malcCodEmpresa = mDset.Fields("alcCodEmpresa").Value
        End If
		
        If IsDBNull(mDset.Fields("alcCodAlojamento").Value) Then
            malcCodAlojamento = ""
        Else
            malcCodAlojamento = mDset.Fields("alcCodAlojamento").Value
        End If
		
        If IsDBNull(mDset.Fields("alcRazaoSocial").Value) Then
            malcRazaoSocial = ""
        Else
            malcRazaoSocial = mDset.Fields("alcRazaoSocial").Value
        End If
		
        If IsDBNull(mDset.Fields("alcTipoAlojamento").Value) Then
            malcTipoAlojamento = ""
        Else
            malcTipoAlojamento = mDset.Fields("alcTipoAlojamento").Value
        End If
		
        If IsDBNull(mDset.Fields("alcNomeFantasia").Value) Then
            malcNomeFantasia = ""
        Else
            malcNomeFantasia = mDset.Fields("alcNomeFantasia").Value
        End If
		
        If IsDBNull(mDset.Fields("alcTipoEmpresa").Value) Then
            malcTipoEmpresa = 0
        Else
            ' The column value is narrowed to Short here, so a number outside the Short range
            ' raises an overflow and goes to the handler.
            malcTipoEmpresa = mDset.Fields("alcTipoEmpresa").Value
        End If
		
        If IsDBNull(mDset.Fields("alcCGCCompleto").Value) Then
            malcCGCCompleto = ""
        Else
            malcCGCCompleto = mDset.Fields("alcCGCCompleto").Value
        End If
		
        If IsDBNull(mDset.Fields("alcCEINumero").Value) Then
            malcCEINumero = ""
        Else
            malcCEINumero = mDset.Fields("alcCEINumero").Value
        End If
		
        If IsDBNull(mDset.Fields("alcCPFNumeroDigito").Value) Then
            malcCPFNumeroDigito = ""
        Else
            malcCPFNumeroDigito = mDset.Fields("alcCPFNumeroDigito").Value
        End If
		
        If IsDBNull(mDset.Fields("alcInscrEstadual").Value) Then
            malcInscrEstadual = ""
        Else
            malcInscrEstadual = mDset.Fields("alcInscrEstadual").Value
        End If
		
        If IsDBNull(mDset.Fields("alcInscrMunicipal").Value) Then
            malcInscrMunicipal = ""
        Else
            malcInscrMunicipal = mDset.Fields("alcInscrMunicipal").Value
        End If
		
        If IsDBNull(mDset.Fields("alcEndRua").Value) Then
            malcEndRua = ""
        Else
            malcEndRua = mDset.Fields("alcEndRua").Value
        End If
		
        If IsDBNull(mDset.Fields("alcEndNumero").Value) Then
            malcEndNumero = ""
        Else
            malcEndNumero = mDset.Fields("alcEndNumero").Value
        End If
		
        If IsDBNull(mDset.Fields("alcEndComplem").Value) Then
            malcEndComplem = ""
        Else
            malcEndComplem = mDset.Fields("alcEndComplem").Value
        End If
		
        If IsDBNull(mDset.Fields("alcEndBairro").Value) Then
            malcEndBairro = ""
        Else
            malcEndBairro = mDset.Fields("alcEndBairro").Value
        End If
		
        If IsDBNull(mDset.Fields("alcEndCidade").Value) Then
            malcEndCidade = ""
        Else
            malcEndCidade = mDset.Fields("alcEndCidade").Value
        End If
		
        If IsDBNull(mDset.Fields("alcEndEstado").Value) Then
            malcEndEstado = ""
        Else
            malcEndEstado = mDset.Fields("alcEndEstado").Value
        End If
		
        If IsDBNull(mDset.Fields("alcEndCEP").Value) Then
            malcEndCEP = ""
        Else
            malcEndCEP = mDset.Fields("alcEndCEP").Value
        End If
		
        If IsDBNull(mDset.Fields("alcTelefone").Value) Then
            malcTelefone = ""
        Else
            malcTelefone = mDset.Fields("alcTelefone").Value
        End If
		
        If IsDBNull(mDset.Fields("alcRamal").Value) Then
            malcRamal = ""
        Else
            malcRamal = mDset.Fields("alcRamal").Value
        End If
		
        If IsDBNull(mDset.Fields("alcFax").Value) Then
            malcFax = ""
        Else
            malcFax = mDset.Fields("alcFax").Value
        End If
		
        If IsDBNull(mDset.Fields("alcNomeContato").Value) Then
            malcNomeContato = ""
        Else
            malcNomeContato = mDset.Fields("alcNomeContato").Value
        End If
		
        If IsDBNull(mDset.Fields("alcReserva").Value) Then
            malcReserva = ""
        Else
            malcReserva = mDset.Fields("alcReserva").Value
        End If
		
        If IsDBNull(mDset.Fields("alcEmail").Value) Then
            malcEmail = ""
        Else
            malcEmail = mDset.Fields("alcEmail").Value
        End If
		
        If IsDBNull(mDset.Fields("alcNroVagas").Value) Then
            malcNroVagas = 0
        Else
            malcNroVagas = mDset.Fields("alcNroVagas").Value
        End If
		
        If IsDBNull(mDset.Fields("alcNroVagasDisp").Value) Then
            malcNroVagasDisp = 0
        Else
            malcNroVagasDisp = mDset.Fields("alcNroVagasDisp").Value
        End If
		
        If IsDBNull(mDset.Fields("alcVagasOcup").Value) Then
            malcVagasOcup = 0
        Else
            malcVagasOcup = mDset.Fields("alcVagasOcup").Value
        End If
		
        mRetorno = 0
        Exit Sub

vbErrProc: 
        Call_Erro = CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Método: MoveDados", 0)
        mRetorno = 2
    End Sub
	
    ' Metodo para excluir um registro com chave
    Public Sub Exclui()
        ' Deletes every row matching the current company and lodging codes. No prior BuscaChave is
        ' needed. A key that matches no row still ends with Retorno 0, since the statement runs
        ' without error.
        On Error GoTo vbErrProc
		
        Dim vSQL As String
        Dim Call_Erro As Short
		
        vSQL = "DELETE FROM ALJ_CAD_ALOJAMENTO"
		
        vSQL = vSQL & " WHERE "
        vSQL = vSQL & " alcCodEmpresa =$[" & malcCodEmpresa & "]"
        vSQL = vSQL & " AND alcCodAlojamento =$[" & malcCodAlojamento & "]"

		
        With CR77Lib.oSQL
            If Not .CR_Traduz(vSQL, False) Then
                Call_Erro = CR77Lib.oErr.CR_ExibeErros(1019, .CR_MsgErro & vbCrLf & .CR_SQLGerado, 16, "Método: Exclui", 0)
                mRetorno = 2
                Exit Sub
            End If
			
            ' With no connection assigned this call raises an error, which the handler turns into
            ' Retorno 2.
            mCnx.Execute(.CR_SQLGerado)
			
        End With
		
        mRetorno = 0
        Exit Sub

vbErrProc: 
        Call_Erro = CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Método: Exclui", 0)
        mRetorno = 2
    End Sub
	
    ' Metodo para retorno do proximo registro do SET
    Public Sub LeProximo()
        ' Advances mDset and loads the new row. Because On Error Resume Next is active, a failing
        ' MoveNext does not stop the method. The EOF test that follows decides the status: 1 at
        ' the end of the set, otherwise whatever sMoveDados sets.
        On Error Resume Next
		
        ' Before any MontaSet there is no set, so status 1 is returned, the same as at the end of
        ' a set.
        If mDset Is Nothing Then
            mRetorno = 1
            Exit Sub
        End If
		
        mDset.MoveNext() 
		
        If mDset.EOF Then
            mRetorno = 1
            Exit Sub
        End If
		
        Call sMoveDados()
		
        Exit Sub
		
    End Sub
	

    Private Sub Class_Initialize_VB6()
		
    End Sub
	
    ''' <summary>
    ''' Starts with no connection, no set, no lookup done and database class -1. MontaSet and
    ''' BuscaChave therefore refuse to run until BDConexao and BDClasse are assigned, and Salva
    ''' refuses until BuscaChave completes. Text fields start empty and numeric fields keep their
    ''' default 0.
    ''' </summary>
    Public Sub New()
        MyBase.New()
		
        mChaveExiste = False
        mBuscaChave = False
		
        mCnx = Nothing
        mDset = Nothing
		
        mTipoBanco = -1
		
        malcCodEmpresa = ""
        malcCodAlojamento = ""
        malcRazaoSocial = ""
        malcTipoAlojamento = ""
        malcNomeFantasia = ""
        malcCGCCompleto = ""
        malcCEINumero = ""
        malcCPFNumeroDigito = ""
        malcInscrEstadual = ""
        malcInscrMunicipal = ""
        malcEndRua = ""
        malcEndNumero = ""
        malcEndComplem = ""
        malcEndBairro = ""
        malcEndCidade = ""
        malcEndEstado = ""
        malcEndCEP = ""
        malcTelefone = ""
        malcRamal = ""
        malcFax = ""
        malcNomeContato = ""
        malcReserva = ""
        malcEmail = ""
		
        Class_Initialize_VB6()
    End Sub

    Private Sub Class_Terminate_VB6()
        ' Errors during cleanup are ignored, so the method continues past a failing Close and
        ' still drops both references.
        On Error Resume Next
		
        ' The set is closed and both references are dropped. The connection is not closed
        ' here.
        If Not mDset Is Nothing AndAlso mDset.State <> ADODB.ObjectStateEnum.adStateClosed Then mDset.Close()
        mDset = Nothing
        mCnx = Nothing
    End Sub
    ''' <summary>
    ''' Runs the shared cleanup, then tells the runtime not to call a finalizer for this object.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me) ' caso haja um finalizador na classe ou em alguma das classes de que ela deriva
    End Sub
    ''' <summary>
    ''' Cleanup runs whatever the value of disposing. A second call finds mDset already Nothing, so
    ''' the close is skipped.
    ''' </summary>
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        Class_Terminate_VB6()
    End Sub
End Class
