' Holds one link between a person and a lodging (company, lodging code, entry and exit dates and
' ten observation texts) and reads, inserts, updates and deletes it in table ALJ_VINC_ALOJAMENTO
' over an ADODB connection supplied by the caller. Every statement is built with marked values
' ($[...] around text, % before numbers, @ before dates) and passed to oSQL.CR_Traduz. Only its
' CR_SQLGerado output is executed, and a failed translation is reported through oErr with code
' 1019. The caller assigns BDConexao and BDClasse, fills the key properties, then walks rows with
' MontaSet and LeProximo, or calls BuscaChave before Salva. The Subs leave their outcome in
' Retorno: 0 for success, 1 for no row or end of rows, 2 for an error.
Option Strict Off
Option Explicit On

Imports VBLibrary.VB6Methods

Friend Class o77VincAlojamento
	Implements IDisposable

	Private Const ctObj As String = "o77VincAlojamento"

    ''' <summary>
    ''' Set by BuscaChave and BuscaAlojPessoa when their query finds a row. Salva reads it to choose
    ''' between INSERT and UPDATE, so whichever of the two searches ran last decides the save.
    ''' </summary>
    Private mChaveExiste As Boolean = False

	''' <summary>
	''' True only after BuscaChave ran its query, whether or not a row was found. Salva stops with
	''' error 1024 while it is False. Salva does not update this flag or mChaveExiste, so after an
	''' INSERT call BuscaChave again before saving the same key.
	''' </summary>
	Private mBuscaChave As Boolean = False
	''' <summary>
	''' Set by BuscaAlojPessoa in the same way mBuscaChave is set by BuscaChave, but Salva checks
	''' only mBuscaChave.
	''' </summary>
	Private mBuscaAlojPessoa As Boolean
	Private mCnx As ADODB.Connection = Nothing
	Private mDset As ADODB.Recordset = Nothing
	''' <summary>
	''' BuscaChave, BuscaAlojPessoa and VerifAlojPessoa leave this unchanged and report through
	''' their Boolean result instead. Read it right after each Sub call.
	''' </summary>
	Private mRetorno As Short

	''' <summary>
	''' When True, MontaSet and BuscaChave add the person code and entry date to the company and
	''' lodging filter. The BDConexao setter turns it on, so TotalSet = False must be written after
	''' the connection to list every row of a lodging.
	''' </summary>
	Private mTotalSet As Boolean

	''' <summary>
	''' Stored by OrdemSet, but the queries here use a fixed ORDER BY and do not read it.
	''' </summary>
	Private mOrdemSet As Short
	''' <summary>
	''' -1 means not set. MontaSet and the three search methods stop with error 1020 until BDClasse
	''' supplies another value, and the value is otherwise only compared with -1.
	''' </summary>
	Private mTipoBanco As Short = -1

    Private malvCodPessoa As Integer

    Public Property CodPessoa() As Integer
        Get
            CodPessoa = malvCodPessoa
        End Get
        Set(ByVal vData As Integer)
            malvCodPessoa = vData
        End Set
    End Property

	Private malvCodEmpresa As String = ""

	Public Property CodEmpresa() As String
		Get 
			CodEmpresa = malvCodEmpresa
		End Get
		Set (ByVal vData As String)
			malvCodEmpresa = vData
		End Set
	End Property

	Private malvCodAlojamento As String = ""

	Public Property CodAlojamento() As String
		Get 
			CodAlojamento = malvCodAlojamento
		End Get
		Set (ByVal vData As String)
			malvCodAlojamento = vData
		End Set
	End Property

    ''' <summary>
    ''' Declared as Object so it can hold a database date or "", which sMoveDados stores for NULL.
    ''' It is concatenated after @ into every key filter, so it must hold the row's exact entry date
    ''' for UPDATE and DELETE to match.
    ''' </summary>
    Private malvDataEntrada As Object

    Public Property DataEntrada() As Object
        Get
            DataEntrada = malvDataEntrada
        End Get
        Set(ByVal vData As Object)
            malvDataEntrada = vData
        End Set
    End Property

    ''' <summary>
    ''' Salva writes an empty or non-date value as NULL. BuscaAlojPessoa and VerifAlojPessoa treat a
    ''' NULL exit date as a stay that is still open.
    ''' </summary>
    Private malvDataSaida As Object

    Public Property DataSaida() As Object
        Get
            DataSaida = malvDataSaida
        End Get
        Set(ByVal vData As Object)
            malvDataSaida = vData
        End Set
    End Property

	Private malvObservacao1 As String = ""

	Public Property Observacao1() As String
		Get 
			Observacao1 = malvObservacao1
		End Get
		Set (ByVal vData As String)
			malvObservacao1 = vData
		End Set
	End Property

	Private malvObservacao2 As String = ""

	Public Property Observacao2() As String
		Get 
			Observacao2 = malvObservacao2
		End Get
		Set (ByVal vData As String)
			malvObservacao2 = vData
		End Set
	End Property

	Private malvObservacao3 As String = ""

	Public Property Observacao3() As String
		Get 
			Observacao3 = malvObservacao3
		End Get
		Set (ByVal vData As String)
			malvObservacao3 = vData
		End Set
	End Property

	Private malvObservacao4 As String = ""

	Public Property Observacao4() As String
		Get 
			Observacao4 = malvObservacao4
		End Get
		Set (ByVal vData As String)
			malvObservacao4 = vData
		End Set
	End Property

	Private malvObservacao5 As String = ""

	Public Property Observacao5() As String
		Get 
			Observacao5 = malvObservacao5
		End Get
		Set (ByVal vData As String)
			malvObservacao5 = vData
		End Set
	End Property

	Private malvObservacao6 As String = ""

	Public Property Observacao6() As String
		Get 
			Observacao6 = malvObservacao6
		End Get
		Set (ByVal vData As String)
			malvObservacao6 = vData
		End Set
	End Property

	Private malvObservacao7 As String = ""

	Public Property Observacao7() As String
		Get 
			Observacao7 = malvObservacao7
		End Get
		Set (ByVal vData As String)
			malvObservacao7 = vData
		End Set
	End Property

	Private malvObservacao8 As String = ""

	Public Property Observacao8() As String
		Get 
			Observacao8 = malvObservacao8
		End Get
		Set (ByVal vData As String)
			malvObservacao8 = vData
		End Set
	End Property

	Private malvObservacao9 As String = ""

	Public Property Observacao9() As String
		Get 
			Observacao9 = malvObservacao9
		End Get
		Set (ByVal vData As String)
			malvObservacao9 = vData
		End Set
	End Property

	Private malvObservacao10 As String = ""

	Public Property Observacao10() As String
		Get 
			Observacao10 = malvObservacao10
		End Get
		Set (ByVal vData As String)
			malvObservacao10 = vData
		End Set
	End Property

	' Conexao
	Public Property BDConexao() As ADODB.Connection
		Get
			BDConexao = mCnx
		End Get
		Set(ByVal Value As ADODB.Connection)
			mCnx = New ADODB.Connection
			mCnx = Value
			' Assigning a connection also switches on the full-key filter. Write TotalSet after
			' this setter, not before, or the setting is overwritten.
			mTotalSet = True
		End Set
	End Property

	' Retorno de todas as funcoes
	Public ReadOnly Property Retorno() As Short
		Get
			Retorno = mRetorno
		End Get
	End Property

	' TotalSet
	Public WriteOnly Property TotalSet() As Boolean
		Set(ByVal mTS As Boolean)
			mTotalSet = mTS
		End Set
	End Property

	' CAMPO SENHA NOS BANCOS DE DADOS CLIENTE/SERVIDOR
	Public WriteOnly Property BDClasse() As Short
		Set(ByVal NovoValor As Short)
			mTipoBanco = NovoValor
		End Set
	End Property

	' Ordem Set
	Public WriteOnly Property OrdemSet() As Short
		Set(ByVal mTS As Short)
			mOrdemSet = mTS
		End Set
	End Property

	''' <summary>
	''' Joins the link table with MATRICULA_EXTERNA, filters by the current company and lodging, and
	''' loads the first row into the properties. Rows come ordered by exit date, then
	''' mteNomeExtenso, then entry date. When no row matches, Retorno is 1 and the properties keep
	''' their previous values.
	''' </summary>
	Public Sub MontaSet()
		' Monta o recordset da classe usando a montagem automatica de sql
		On Error GoTo TrataErro
		Dim sMontaSQL As String = ""

		' Verifica se ha conexao
		If mCnx Is Nothing Then
			Call oErr.CR_ExibeErros(1002, "", CStr(16), "Método: MontaSet", 1)
			mRetorno = 2
			Exit Sub
		End If

		' Verifica se o Banco foi definido (Cliente/Servidor)
		If mTipoBanco = -1 Then
			Call oErr.CR_ExibeErros(1020, "", CStr(16), "Método: MontaSet", 1)
			mRetorno = 2
			Exit Sub
		End If

        ' The previous result set is closed and dropped, so any LeProximo loop over it ends here.
        If Not mDset Is Nothing AndAlso mDset.State = ADODB.ObjectStateEnum.adStateOpen Then mDset.Close()
        mDset = Nothing

        mDset = New ADODB.Recordset

        ' The comma join with alvCodPessoa = mteCodPessoa keeps only the links whose person has a
        ' row in MATRICULA_EXTERNA.
        sMontaSQL = "SELECT * FROM ALJ_VINC_ALOJAMENTO, MATRICULA_EXTERNA"
        sMontaSQL = sMontaSQL & " WHERE "

        'Filtro de empresa e alojamento
        sMontaSQL = sMontaSQL & " alvCodEmpresa =$[" & malvCodEmpresa & "]"
        sMontaSQL = sMontaSQL & " AND alvCodAlojamento =$[" & malvCodAlojamento & "]"
        sMontaSQL = sMontaSQL & " AND alvCodPessoa = mteCodPessoa"

		' Verifica se o set sera com todos os parametros.
		If mTotalSet = True Then
			' Example: with mTotalSet True and CodPessoa 42, the filter gains "AND alvCodPessoa =
			' %42 AND alvDataEntrada = @" followed by the date as VB converts it to text. This
			' narrows the rows to that person and entry date.
			sMontaSQL = sMontaSQL & " AND alvCodPessoa = %" & CStr(malvCodPessoa)
			sMontaSQL = sMontaSQL & " AND alvDataEntrada = @" & malvDataEntrada
		End If

        sMontaSQL = sMontaSQL & " Order by alvDataSaida, mteNomeExtenso, alvDataEntrada"

        With oSQL
            If .CR_Traduz(sMontaSQL, False) Then
                ' The Execute result replaces mDset and stays open for LeProximo until the next
                ' MontaSet call or disposal.
                mDset = mCnx.Execute(oSQL.CR_SQLGerado, , 0)
            Else
                Call oErr.CR_ExibeErros(1019, .CR_MsgErro & vbNewLine & .CR_SQLGerado, CStr(16), "Método: MontaSet", 0)
                mRetorno = 2
                Exit Sub
            End If
        End With

        With mDset
            If .EOF Then
                mRetorno = 1
                Exit Sub
            Else
                ' sMoveDados sets Retorno to 0 once the first row has been copied.
                Call sMoveDados()
            End If
        End With

		Exit Sub
TrataErro: 
		Call oErr.CR_ExibeErros(Err.Number, Err.Description, CStr(16), "Método: MontaSet", 0)
		mRetorno = 2
		Exit Sub
	End Sub

	Public Function BuscaChave() As Boolean
		On Error GoTo TrataErro
		Dim sMontaSQL As String = ""
		Dim RdsBusca As ADODB.Recordset

		' The flag is cleared before any check, so a search that fails or stops early leaves Salva
		' blocked.
		mBuscaChave = False

		BuscaChave = False

		' Verifica se ha conexao
		If mCnx Is Nothing Then
			Call oErr.CR_ExibeErros(1002, "", CStr(16), "Método: BuscaChave", 1)
			Exit Function
		End If

		' Verifica se o Banco foi definido (Cliente/Servidor)
		If mTipoBanco = -1 Then
			Call oErr.CR_ExibeErros(1020, "", CStr(16), "Método: BuscaChave", 1)
			Exit Function
		End If

		' Without mTotalSet only company and lodging are compared, so True then means the lodging
		' has at least one link, not that this exact key exists.
		sMontaSQL = "SELECT * FROM ALJ_VINC_ALOJAMENTO"
		sMontaSQL = sMontaSQL & " WHERE "
		sMontaSQL = sMontaSQL & " alvCodEmpresa =$[" & malvCodEmpresa & "]"
		sMontaSQL = sMontaSQL & " AND alvCodAlojamento =$[" & malvCodAlojamento & "]"

		' Verifica se o set sera com todos os parametros.
		If mTotalSet = True Then
            sMontaSQL = sMontaSQL & " AND alvDataEntrada = @" & malvDataEntrada
            sMontaSQL = sMontaSQL & " AND alvCodPessoa = %" & CStr(malvCodPessoa)
		End If

		With oSQL
			If .CR_Traduz(sMontaSQL, False) Then
                RdsBusca = mCnx.Execute(oSQL.CR_SQLGerado, , 0)
            Else
                Call oErr.CR_ExibeErros(1019, .CR_MsgErro & vbNewLine & .CR_SQLGerado, CStr(16), "Método: BuscaChave", 0)
                GoTo SaiBusca
			End If
		End With

		With RdsBusca
            If .EOF Then
                mChaveExiste = False
                BuscaChave = False
            Else
                mChaveExiste = True
                BuscaChave = True
            End If
        End With

		' Reached only when the query ran, whether or not it found a row. Both outcomes let Salva
		' proceed.
		mBuscaChave = True

' Shared exit. TrataErro resumes here as well, so the local recordset is closed on every path.
SaiBusca: 
		If Not RdsBusca Is Nothing AndAlso RdsBusca.State = ADODB.ObjectStateEnum.adStateOpen Then RdsBusca.Close()
		RdsBusca = Nothing
		Exit Function
TrataErro: 
		Call oErr.CR_ExibeErros(Err.Number, Err.Description, CStr(16), "Método: BuscaChave", 0)
		mBuscaChave = False
		BuscaChave = False
		Resume SaiBusca
	End Function

    Public Function BuscaAlojPessoa() As Boolean
        On Error GoTo TrataErro
        Dim sMontaSQL As String = ""
        Dim RdsBusca As ADODB.Recordset

        mBuscaAlojPessoa = False

        BuscaAlojPessoa = False

        ' Verifica se ha conexao
        If mCnx Is Nothing Then
            Call oErr.CR_ExibeErros(1002, "", CStr(16), "Método: BuscaAlojPessoa", 1)
            Exit Function
        End If

        ' Verifica se o Banco foi definido (Cliente/Servidor)
        If mTipoBanco = -1 Then
            Call oErr.CR_ExibeErros(1020, "", CStr(16), "Método: BuscaAlojPessoa", 1)
            Exit Function
        End If

        ' Looks for any link of CodPessoa with a NULL exit date, in any company or lodging. A hit
        ' sets mChaveExiste True, which changes what a following Salva does.
        sMontaSQL = "SELECT * FROM ALJ_VINC_ALOJAMENTO"
        sMontaSQL = sMontaSQL & " WHERE alvCodPessoa = %" & CStr(malvCodPessoa)
        sMontaSQL = sMontaSQL & " AND alvDataSaida is Null"

        With oSQL
            If .CR_Traduz(sMontaSQL, False) Then
                RdsBusca = mCnx.Execute(oSQL.CR_SQLGerado, , 0)
            Else
                Call oErr.CR_ExibeErros(1019, .CR_MsgErro & vbNewLine & .CR_SQLGerado, CStr(16), "Método: BuscaAlojPessoa", 0)
                GoTo SaiBusca
            End If
        End With

        With RdsBusca
            If .EOF Then
                mChaveExiste = False
                BuscaAlojPessoa = False
            Else
                mChaveExiste = True
                BuscaAlojPessoa = True
            End If
        End With

        ' Success here does not set mBuscaChave, so Salva still needs a BuscaChave call.
        mBuscaAlojPessoa = True

SaiBusca:
        If Not RdsBusca Is Nothing AndAlso RdsBusca.State = ADODB.ObjectStateEnum.adStateOpen Then RdsBusca.Close()
        RdsBusca = Nothing
        Exit Function
TrataErro:
        Call oErr.CR_ExibeErros(Err.Number, Err.Description, CStr(16), "Método: BuscaAlojPessoa", 0)
        mBuscaAlojPessoa = False
        BuscaAlojPessoa = False
        Resume SaiBusca
    End Function

	Public Function VerifAlojPessoa(ByRef pCodPessoa As Integer) As Boolean
		On Error GoTo TrataErro
		Dim sMontaSQL As String = ""
		Dim RdsBusca As ADODB.Recordset

		' Runs the same open-stay test as BuscaAlojPessoa but on the code passed in. It reads no
		' property and changes no field, so it can run between BuscaChave and Salva without
		' altering the save decision.
		VerifAlojPessoa = False

		' Verifica se ha conexao
		If mCnx Is Nothing Then
			Call oErr.CR_ExibeErros(1002, "", CStr(16), "Método: VerifAlojPessoa", 1)
			Exit Function
		End If

		' Verifica se o Banco foi definido (Cliente/Servidor)
		If mTipoBanco = -1 Then
			Call oErr.CR_ExibeErros(1020, "", CStr(16), "Método: VerifAlojPessoa", 1)
			Exit Function
		End If

		sMontaSQL = "SELECT * FROM ALJ_VINC_ALOJAMENTO"
		sMontaSQL = sMontaSQL & " WHERE alvCodPessoa = %" & CStr(pCodPessoa)
		sMontaSQL = sMontaSQL & " AND alvDataSaida is Null"

		With oSQL
			If .CR_Traduz(sMontaSQL, False) Then
                RdsBusca = mCnx.Execute(oSQL.CR_SQLGerado, , 0)
            Else
                Call oErr.CR_ExibeErros(1019, .CR_MsgErro & vbNewLine & .CR_SQLGerado, CStr(16), "Método: VerifAlojPessoa", 0)
                GoTo SaiBusca
			End If
		End With

		With RdsBusca
            If .EOF Then
                VerifAlojPessoa = False
            Else
                VerifAlojPessoa = True
            End If
        End With

SaiBusca: 
		If Not RdsBusca Is Nothing AndAlso RdsBusca.State = ADODB.ObjectStateEnum.adStateOpen Then RdsBusca.Close()
		RdsBusca = Nothing
		Exit Function
TrataErro: 
		Call oErr.CR_ExibeErros(Err.Number, Err.Description, CStr(16), "Método: VerifAlojPessoa", 0)
		VerifAlojPessoa = False
		Resume SaiBusca
	End Function

	Public Sub Salva(ByVal pModo As Short)
		' Salvar o registro atual. Update ou Insert
		On Error GoTo TrataErro
		Dim sMontaSQL As String = ""

		' Verifica se a chave foi buscada
		If mBuscaChave = False Then
			Call oErr.CR_ExibeErros(1024, "", CStr(16), "Método: Salva", 1)
			mRetorno = 2
			Exit Sub
		End If

		' Usar pModo para caso o programador force a gravação,
		' buscando a verificação se a chave existe ou nao.
        Dim vModo As Short
		' Decision table: a missing key with pModo 1 gives INSERT, and an existing key with any
		' pModo other than 1 (for example 0) gives UPDATE. A missing key with pModo not 1 reports
		' error 45, and an existing key with pModo 1 reports error 15. Both errors set Retorno to
		' 2 without touching the table.
		If mChaveExiste = False Then
			If pModo = 1 Then
				vModo = 1
			Else
				Call oErr.CR_ExibeErros(45, "", CStr(16), "Método: Salva", 0)
				mRetorno = 2
				Exit Sub
			End If
		Else
			If pModo = 1 Then
				Call oErr.CR_ExibeErros(15, "", CStr(16), "Método: Salva", 0)
				mRetorno = 2
				Exit Sub
			Else
				vModo = 0
			End If
		End If

' Target of the retry in TrataErro. Execution comes back here to rebuild and rerun the statement,
' and vModo keeps its value across that retry.
MontaComando:
		If vModo = 1 Then
			sMontaSQL = "INSERT INTO ALJ_VINC_ALOJAMENTO("
			sMontaSQL = sMontaSQL & "alvCodPessoa,"
			sMontaSQL = sMontaSQL & "alvCodEmpresa,"
			sMontaSQL = sMontaSQL & "alvCodAlojamento,"
			sMontaSQL = sMontaSQL & "alvDataEntrada,"
			sMontaSQL = sMontaSQL & "alvDataSaida,"
			sMontaSQL = sMontaSQL & "alvObservacao1,"
			sMontaSQL = sMontaSQL & "alvObservacao2,"
			sMontaSQL = sMontaSQL & "alvObservacao3,"
			sMontaSQL = sMontaSQL & "alvObservacao4,"
			sMontaSQL = sMontaSQL & "alvObservacao5,"
			sMontaSQL = sMontaSQL & "alvObservacao6,"
			sMontaSQL = sMontaSQL & "alvObservacao7,"
			sMontaSQL = sMontaSQL & "alvObservacao8,"
			sMontaSQL = sMontaSQL & "alvObservacao9,"
			sMontaSQL = sMontaSQL & "alvObservacao10)"
			sMontaSQL = sMontaSQL & " VALUES ("
			sMontaSQL = sMontaSQL & "%" & malvCodPessoa & ","
			sMontaSQL = sMontaSQL & "$[" & malvCodEmpresa & "],"
			sMontaSQL = sMontaSQL & "$[" & malvCodAlojamento & "],"
			' An empty entry or exit date is inserted as SQL NULL. Since sMoveDados stores "" for
			' NULL dates, a loaded row with no exit date is saved back as NULL.
			If Trim(CStr(malvDataEntrada)) = "" Then
				sMontaSQL = sMontaSQL & "NULL,"
			Else
                sMontaSQL = sMontaSQL & "@" & malvDataEntrada & ","
			End If
			If Trim(CStr(malvDataSaida)) = "" Then
				sMontaSQL = sMontaSQL & "NULL,"
			Else
                sMontaSQL = sMontaSQL & "@" & malvDataSaida & ","
			End If
			sMontaSQL = sMontaSQL & "$[" & malvObservacao1 & "],"
			sMontaSQL = sMontaSQL & "$[" & malvObservacao2 & "],"
			sMontaSQL = sMontaSQL & "$[" & malvObservacao3 & "],"
			sMontaSQL = sMontaSQL & "$[" & malvObservacao4 & "],"
			sMontaSQL = sMontaSQL & "$[" & malvObservacao5 & "],"
			sMontaSQL = sMontaSQL & "$[" & malvObservacao6 & "],"
			sMontaSQL = sMontaSQL & "$[" & malvObservacao7 & "],"
			sMontaSQL = sMontaSQL & "$[" & malvObservacao8 & "],"
			sMontaSQL = sMontaSQL & "$[" & malvObservacao9 & "],"
			sMontaSQL = sMontaSQL & "$[" & malvObservacao10 & "])"
		Else
			' Only the exit date and the observations are changed. Person, company, lodging and
			' entry date form the WHERE clause, so changing any of them takes Exclui followed by
			' an INSERT.
			sMontaSQL = "UPDATE ALJ_VINC_ALOJAMENTO SET "
			' This branch tests with IsDate6 rather than for an empty string, so any value that
			' fails IsDate6, such as "", is written as NULL.
			If Not IsDate6(malvDataSaida) Then
				sMontaSQL = sMontaSQL & "alvDataSaida = NULL,"
			Else
                sMontaSQL = sMontaSQL & "alvDataSaida = @" & malvDataSaida & ","
			End If
			sMontaSQL = sMontaSQL & "alvObservacao1 =$[" & malvObservacao1 & "],"
			sMontaSQL = sMontaSQL & "alvObservacao2 =$[" & malvObservacao2 & "],"
			sMontaSQL = sMontaSQL & "alvObservacao3 =$[" & malvObservacao3 & "],"
			sMontaSQL = sMontaSQL & "alvObservacao4 =$[" & malvObservacao4 & "],"
			sMontaSQL = sMontaSQL & "alvObservacao5 =$[" & malvObservacao5 & "],"
			sMontaSQL = sMontaSQL & "alvObservacao6 =$[" & malvObservacao6 & "],"
			sMontaSQL = sMontaSQL & "alvObservacao7 =$[" & malvObservacao7 & "],"
			sMontaSQL = sMontaSQL & "alvObservacao8 =$[" & malvObservacao8 & "],"
			sMontaSQL = sMontaSQL & "alvObservacao9 =$[" & malvObservacao9 & "],"
			sMontaSQL = sMontaSQL & "alvObservacao10 =$[" & malvObservacao10 & "]"

			' Monta a condicao do where
			sMontaSQL = sMontaSQL & " WHERE "
			sMontaSQL = sMontaSQL & " alvCodPessoa = %" & CStr(malvCodPessoa)
			sMontaSQL = sMontaSQL & " AND alvCodEmpresa =$[" & malvCodEmpresa & "]"
			sMontaSQL = sMontaSQL & " AND alvCodAlojamento =$[" & malvCodAlojamento & "]"
            sMontaSQL = sMontaSQL & " AND alvDataEntrada = @" & malvDataEntrada
        End If

		With oSQL
			If .CR_Traduz(sMontaSQL, False) Then
                mCnx.Execute((oSQL.CR_SQLGerado), , -1)
            Else
                Call oErr.CR_ExibeErros(1019, .CR_MsgErro & vbNewLine & .CR_SQLGerado, CStr(16), "Método: Salva", 0)
                mRetorno = 2
                Exit Sub
			End If
		End With

		' Retorno 0 means the statement ran. The number of affected rows is not read, so an UPDATE
		' that matches no row still reports 0.
		mRetorno = 0
SaiSalva: 
		Exit Sub
TrataErro: 
		' When CR_ExibeErros returns 4, control goes back to MontaComando to try again. Any other
		' result ends with Retorno 2.
		If oErr.CR_ExibeErros(Err.Number, Err.Description, CStr(16), "Método: Salva", 0) = 4 Then
            Resume MontaComando
		End If
		mRetorno = 2
		Resume SaiSalva
	End Sub

	Private Sub sMoveDados()
		' Mover os dados do recordset para as propriedades
		On Error GoTo TrataErro

        With mDset
            If mDset Is Nothing Then
                mRetorno = 1
                Exit Sub
            Else
                If .EOF Then
                    mRetorno = 1
                    Exit Sub
                End If
            End If
        End With

		' A NULL column becomes 0 for the person code and "" for every other field, so the
		' properties never hold DBNull. Non-null values are copied as the provider returns them.
		With mDset
            If IsDBNull(.Fields("alvCodPessoa").Value) Then
                malvCodPessoa = 0
            Else
                malvCodPessoa = .Fields("alvCodPessoa").Value
            End If

            If IsDBNull(.Fields("alvCodEmpresa").Value) Then
                malvCodEmpresa = ""
            Else
                malvCodEmpresa = .Fields("alvCodEmpresa").Value
            End If
            If IsDBNull(.Fields("alvCodAlojamento").Value) Then
                malvCodAlojamento = ""
            Else
                malvCodAlojamento = .Fields("alvCodAlojamento").Value
            End If
            If IsDBNull(.Fields("alvDataEntrada").Value) Then
                malvDataEntrada = ""
            Else
                malvDataEntrada = .Fields("alvDataEntrada").Value
            End If
            If IsDBNull(.Fields("alvDataSaida").Value) Then
                malvDataSaida = ""
            Else
                malvDataSaida = .Fields("alvDataSaida").Value
            End If
            If IsDBNull(.Fields("alvObservacao1").Value) Then
                malvObservacao1 = ""
            Else
                malvObservacao1 = .Fields("alvObservacao1").Value
            End If
            If IsDBNull(.Fields("alvObservacao2").Value) Then
                malvObservacao2 = ""
            Else
                malvObservacao2 = .Fields("alvObservacao2").Value
            End If
            If IsDBNull(.Fields("alvObservacao3").Value) Then
                malvObservacao3 = ""
            Else
                malvObservacao3 = .Fields("alvObservacao3").Value
            End If
            If IsDBNull(.Fields("alvObservacao4").Value) Then
                malvObservacao4 = ""
            Else
                malvObservacao4 = .Fields("alvObservacao4").Value
            End If
            If IsDBNull(.Fields("alvObservacao5").Value) Then
                malvObservacao5 = ""
            Else
                malvObservacao5 = .Fields("alvObservacao5").Value
            End If
            If IsDBNull(.Fields("alvObservacao6").Value) Then
                malvObservacao6 = ""
            Else
                malvObservacao6 = .Fields("alvObservacao6").Value
            End If
            If IsDBNull(.Fields("alvObservacao7").Value) Then
                malvObservacao7 = ""
            Else
                malvObservacao7 = .Fields("alvObservacao7").Value
            End If
            If IsDBNull(.Fields("alvObservacao8").Value) Then
                malvObservacao8 = ""
            Else
                malvObservacao8 = .Fields("alvObservacao8").Value
            End If
            If IsDBNull(.Fields("alvObservacao9").Value) Then
                malvObservacao9 = ""
            Else
                malvObservacao9 = .Fields("alvObservacao9").Value
            End If
            If IsDBNull(.Fields("alvObservacao10").Value) Then
                malvObservacao10 = ""
            Else
                malvObservacao10 = .Fields("alvObservacao10").Value
            End If
		End With

		mRetorno = 0

		Exit Sub

TrataErro: 
		Call oErr.CR_ExibeErros(Err.Number, Err.Description, CStr(16), "Método: MoveDados", 0)
		mRetorno = 2
	End Sub

	Public Sub Exclui()
		' Excluir o registro atual
		On Error GoTo TrataErro
		' Deletes the row matching all four key fields currently held, usually the ones copied in
		' by sMoveDados. It does not depend on BuscaChave or BDClasse, and any failure of Execute,
		' including a missing connection, ends in TrataErro with Retorno 2.
		Dim sMontaSQL As String = "DELETE FROM ALJ_VINC_ALOJAMENTO"

		sMontaSQL = sMontaSQL & " WHERE "
		sMontaSQL = sMontaSQL & " alvCodPessoa = %" & CStr(malvCodPessoa)
		sMontaSQL = sMontaSQL & " AND alvCodEmpresa =$[" & malvCodEmpresa & "]"
		sMontaSQL = sMontaSQL & " AND alvCodAlojamento =$[" & malvCodAlojamento & "]"
        sMontaSQL = sMontaSQL & " AND alvDataEntrada = @" & malvDataEntrada

		With oSQL
			If .CR_Traduz(sMontaSQL, False) Then
				mCnx.Execute((oSQL.CR_SQLGerado), , -1)
			Else
				Call oErr.CR_ExibeErros(1019, .CR_MsgErro & vbNewLine & .CR_SQLGerado, CStr(16), "Método: Exclui", 0)
				mRetorno = 2
				Exit Sub
			End If
		End With

		mRetorno = 0

		Exit Sub

TrataErro: 
		Call oErr.CR_ExibeErros(Err.Number, Err.Description, CStr(16), "Método: Exclui", 0)
		mRetorno = 2
	End Sub

	Public Sub LeProximo()
		' Ler o proximo registro da classe
		On Error Resume Next

		' Funcao On Error RESUME NEXT. Melhor
        If mDset Is Nothing Then
            mRetorno = 1
        Else
            mDset.MoveNext()
            If mDset.EOF Then
                mRetorno = 1
            Else
                sMoveDados()
            End If
        End If
	End Sub

	Private Sub Class_Initialize_VB6() 
    End Sub

    Private Sub Class_Terminate_VB6() 
		On Error Resume Next
		' Only the references are dropped, and neither object is closed here. The connection was
		' supplied by the caller and remains under its control.
		mDset = Nothing
		mCnx = Nothing
	End Sub

    ''' <summary>
    ''' The field initializers already set mTipoBanco to -1 and the texts to "", so BDConexao and
    ''' BDClasse must be assigned before any query.
    ''' </summary>
    Public Sub New() 
		MyBase.New()
        Class_Initialize_VB6()
    End Sub

	Public Sub Dispose() Implements IDisposable.Dispose
        ' Leads to Class_Terminate_VB6, which releases the recordset and connection references.
        Dispose(True)
        GC.SuppressFinalize(Me)
	End Sub

    ''' <summary>
    ''' The disposing flag is not read, so both call paths release the same references.
    ''' </summary>
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        Class_Terminate_VB6()
    End Sub

End Class
