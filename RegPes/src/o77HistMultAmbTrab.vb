Option Strict Off 
Option Explicit On 

''' <summary>
''' Business object for one worker's assignment history row. The key is CodEmpresa, NroFilial,
''' CodAmbiente, CodPessoa and HistDtInicio. Retorno is 0 on success, 1 when no row is found or
''' reading has passed the last row, and 2 on error.
''' </summary>
Friend Class o77HistMultAmbTrab
	
	Implements System.IDisposable
	'------------------------------------------------------------------------------------------
	' Declaração de Objeto de Negócio - Savi
	'------------------------------------------------------------------------------------------
	Const ctObj As String = "o77HistMultAmbTrab" 
	
	' Flags de Controle
	Private mChaveExiste As Boolean = False
	Private mBuscaChave As Boolean = False

	' Conexão e Recordset
	Private mCnx As ADODB.Connection = Nothing
	Private mDset As ADODB.Recordset = Nothing
	
	' Variável de retorno
	Private mRetorno As Short
	
	' Variáveis de uso geral
	Private mTotalSet As Boolean
	Private mOrdemSet As Short
	Private mTipoBanco As Short = -1

	' Colunas da tabela no banco
	Private mCodEmpresa As String = ""
	Private mNroFilial As Short
	Private mCodAmbiente As String = ""
	Private mCodPessoa As Integer
	Private mHistDtInicio As Object
	Private mHistDtFim As Object
	Private mCodLotacao As String = ""
	Private mCodCargo As String = ""
	Private mCodGPS As Short
	
	Public Property CodEmpresa() As String
		Get
			CodEmpresa = mCodEmpresa
		End Get
		Set(ByVal Value As String)
			mCodEmpresa = Value
		End Set
	End Property
	
	Public Property NroFilial() As Short
		Get
			NroFilial = mNroFilial
		End Get
		Set(ByVal Value As Short)
			mNroFilial = Value
		End Set
	End Property
	
	Public Property CodAmbiente() As String
		Get
			CodAmbiente = mCodAmbiente
		End Get
		Set(ByVal Value As String)
			mCodAmbiente = Value
		End Set
	End Property
	
	Public Property CodPessoa() As Integer
		Get
			CodPessoa = mCodPessoa
		End Get
		Set(ByVal Value As Integer)
			mCodPessoa = Value
		End Set
	End Property
	
    Public Property HistDtInicio() As Object
        Get
            HistDtInicio = mHistDtInicio
        End Get
        Set(ByVal Value As Object)
            'UPGRADE_WARNING: Couldn't resolve default property of object Value. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D"'
            mHistDtInicio = Value
        End Set
    End Property

    Public Property HistDtFim() As Object
        Get
            HistDtFim = mHistDtFim
        End Get
        Set(ByVal Value As Object)
            'UPGRADE_WARNING: Couldn't resolve default property of object Value. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D"'
            mHistDtFim = Value
        End Set
    End Property

	
	Public Property CodLotacao() As String
		Get
			CodLotacao = mCodLotacao
		End Get
		Set(ByVal Value As String)
			mCodLotacao = Value
		End Set
	End Property
	
	Public Property CodCargo() As String
		Get
			CodCargo = mCodCargo
		End Get
		Set(ByVal Value As String)
			mCodCargo = Value
		End Set
	End Property
	
	Public Property CodGPS() As Short
		Get
			CodGPS = mCodGPS
		End Get
		Set(ByVal Value As Short)
			mCodGPS = Value
		End Set
	End Property
	
	'-----------------------------------------------------------------------------------------
	' Interfaces para comunicação com o Savi
    '-----------------------------------------------------------------------------------------
    Public WriteOnly Property BDConexao() As ADODB.Connection
        Set(ByVal Value As ADODB.Connection)
            ' recebe o objeto de conexão do SAVI
            mCnx = New ADODB.Connection
            mCnx = Value
            ' Assigning the connection also switches on TotalSet, so TotalSet = False must be set
            ' after BDConexao, or MontaSet filters by CodPessoa alone.
            mTotalSet = True
        End Set
    End Property
	
	' Retorno
	Public ReadOnly Property Retorno() As Short
		Get
			Retorno = mRetorno
		End Get
	End Property
	
	' Recordset com todos os campos da tabela
	Public WriteOnly Property TotalSet() As Boolean
		Set(ByVal Value As Boolean)
			mTotalSet = Value
		End Set
	End Property
	
	' Tipo de conexão seguindo lista do SAVI
	Public WriteOnly Property BDClasse() As Short
		Set(ByVal Value As Short)
			mTipoBanco = Value
		End Set
	End Property
	
	' Defini a Ordem do SET
	Public WriteOnly Property OrdemSet() As Short
		Set(ByVal Value As Short)
			mOrdemSet = Value
		End Set
	End Property
	
	'-----------------------------------------------------------------------------------------
	' Recordset
	'-----------------------------------------------------------------------------------------
	Public Sub MontaSet()
		On Error GoTo Err_Rtn
		
		Dim mSQL As String = ""
		
		' Verifica se a conexão com o BD foi estabelecida
		If mCnx Is Nothing Then
			oErr.CR_ExibeErros(1002, "", 16, "Método: MontaSet", 1)
			mRetorno = 2
			Exit Sub
		End If 
		
		' Verifica se foi setada a classe do BD
		If mTipoBanco = - 1 Then
			oErr.CR_ExibeErros(1020, "", 16, "Método: MontaSet", 1)
			mRetorno = 2
			Exit Sub
		End If 
		
		' Instancia a classe de Recordset
		If Not mDset Is Nothing Then
			If mDset.State = ADODB.ObjectStateEnum.adStateOpen Then mDset.Close()
		End If
		mDset = Nothing
		mDset = New ADODB.Recordset
		
		' Carrega o SQL
		mSQL = "SELECT * FROM HIST_MULT_AMB_TRAB"
		
		' Monta os critérios necessários, com os valores JÁ SETADOS
		mSQL = mSQL & " WHERE "
		
		' In the SQL text, $[...] wraps text values, % precedes numbers and @ precedes dates.
		' CR_Traduz turns the text into CR_SQLGerado for the database type set in BDClasse.
		mSQL = mSQL & " CodPessoa = %" & CStr(mCodPessoa)
		
		' With TotalSet on, every history row of the person is loaded and LeProximo walks them;
		' with it off, only the row matching the full key is loaded.
		If Not mTotalSet Then 
			
			mSQL = mSQL & " AND CodEmpresa =$[" & mCodEmpresa & "]"
			
			mSQL = mSQL & " AND NroFilial = %" & CStr(mNroFilial)
			
			mSQL = mSQL & " AND CodAmbiente =$[" & mCodAmbiente & "]"
			
			mSQL = mSQL & " AND HistDtInicio = @" & mHistDtInicio
		End If 
		
		With oSQL
			If .CR_Traduz(mSQL, False) Then
                'UPGRADE_WARNING: Couldn't resolve default property of object mCnx.Execute(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D"'
                mDset = mCnx.Execute(.CR_SQLGerado,  , 0)
			Else
				oErr.CR_ExibeErros(1019, .CR_MsgErro & vbNewLine & .CR_SQLGerado, 16, "Método: MontaSet", 0)
				mRetorno = 2
				Exit Sub
			End If 
		End With 
		
		' MontaSet does not reset Retorno; it becomes 0 only through sMoveDados when a row is
		' found.
		If mDset.EOF Then
			mRetorno = 1
		Else
			' Move os dados para o Dataset de uma nova classe
			sMoveDados()
		End If 
		
		GoTo Sai_Rtn
Err_Rtn: 
		oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Método: MontaSet", 0)
		mRetorno = 2
		Exit Sub
		
Sai_Rtn: 
	End Sub
	
	'-----------------------------------------------------------------------------------------
	' Verifica se um valor de chave existe
	'-----------------------------------------------------------------------------------------
	Public Function BuscaChave() As Boolean
		On Error GoTo Err_Rtn
		
		Dim mSQL As String = ""
		' Both flags start false, so an early exit or error leaves Salva refusing to run.
		mBuscaChave = False
		BuscaChave = False
		
		' Verifica se a conexão com o BD foi estabelecida
		If mCnx Is Nothing Then
			oErr.CR_ExibeErros(1002, "", 16, "Método: BuscaChave", 1)
			Exit Function
		End If 
		
		' Verifica se foi setada a classe do BD
		If mTipoBanco = - 1 Then
			oErr.CR_ExibeErros(1020, "", 16, "Método: BuscaChave", 1)
			Exit Function
		End If 
		
		' Constroi o SQL para montar o Recordset
		mSQL = "SELECT * FROM HIST_MULT_AMB_TRAB"
		
		' Monta os critérios
		mSQL = mSQL & " WHERE "
		
		mSQL = mSQL & " CodEmpresa =$[" & mCodEmpresa & "]"
		
		mSQL = mSQL & " AND NroFilial = %" & CStr(mNroFilial)
		
		mSQL = mSQL & " AND CodAmbiente =$[" & mCodAmbiente & "]"
		
		mSQL = mSQL & " AND CodPessoa = %" & CStr(mCodPessoa)
		
		mSQL = mSQL & " AND HistDtInicio = @" & mHistDtInicio
		
		Dim vDset As ADODB.Recordset
		With oSQL
			
			If .CR_Traduz(mSQL, False) Then
                vDset = mCnx.Execute(.CR_SQLGerado,  , 0)
			Else
				oErr.CR_ExibeErros(1019, .CR_MsgErro & vbNewLine & .CR_SQLGerado, 16, "Método: BuscaChave", 0)
				GoTo Sai_Rtn
			End If 
		End With
		
		With vDset
			If .EOF Then
				mChaveExiste = False
				BuscaChave = False
			Else
				mChaveExiste = True
				BuscaChave = True
			End If 
		End With
		
		' Set only after the query ran, whether or not the key was found.
		mBuscaChave = True
		GoTo Sai_Rtn
Err_Rtn: 
		oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Método: BuscaChave", 0)
		mBuscaChave = False
		BuscaChave = False
		Resume Sai_Rtn
		
Sai_Rtn: 
		If Not vDset Is Nothing Then
			If vDset.State = ADODB.ObjectStateEnum.adStateOpen Then vDset.Close()
		End If
		vDset = Nothing
		Exit Function
	End Function
	
	'-------------------------------------------------------------------------
	' Salva
	'-------------------------------------------------------------------------
	Public Sub Salva(ByVal pModo As Short)
		On Error GoTo Err_Rtn
		
		Dim mSQL As String = ""
		Dim vInsert As Short
		
		' BuscaChave must run first with the same key values, because its result decides between
		' insert and update here; a failed BuscaChave also blocks the save.
		If Not mBuscaChave Then
			oErr.CR_ExibeErros(1024, "", 16, "Método: Salva", 1)
			mRetorno = 2
			Exit Sub
		End If 
		
		' Define qual query SQL usar
		If Not mChaveExiste Then
			Select Case pModo
				Case 1 ' Inclusão
					vInsert = 1
				Case Else 
					oErr.CR_ExibeErros(45, "", 16, "Método: Salva", 0)
					mRetorno = 2
					Exit Sub
			End Select
		Else
			Select Case pModo
				Case 1 ' Inclusão
					oErr.CR_ExibeErros(15, "", 16, "Método: Salva", 0)
					mRetorno = 2
					Exit Sub
				Case Else 
					vInsert = 0
			End Select
		End If 
		
Monta_Rtn: 
		' Monta os campos de acordo com o comando selecionado
		If vInsert = 1 Then
			mSQL = "INSERT INTO HIST_MULT_AMB_TRAB("
			
			mSQL = mSQL & "CodEmpresa,"
			
			mSQL = mSQL & "NroFilial,"
			
			mSQL = mSQL & "CodAmbiente,"
			
			mSQL = mSQL & "CodPessoa,"
			
			mSQL = mSQL & "HistDtInicio,"
			
			mSQL = mSQL & "HistDtFim,"
			
			mSQL = mSQL & "CodLotacao,"
			
			mSQL = mSQL & "CodCargo,"
			
			mSQL = mSQL & "CodGPS)"
			
			mSQL = mSQL & " VALUES ("
			
			mSQL = mSQL & "$[" & mCodEmpresa & "],"
			
			mSQL = mSQL & "%" & CStr(mNroFilial) & ","
			
			mSQL = mSQL & "$[" & mCodAmbiente & "],"
			
			mSQL = mSQL & "%" & CStr(mCodPessoa) & ","
			
            ' A start date left as "" (as sMoveDados stores a null one) is written as NULL.
            If Trim(mHistDtInicio) = "" Then
                mSQL = mSQL & "NULL,"
            Else
                mSQL = mSQL & "@" & mHistDtInicio & ","
            End If

            'UPGRADE_WARNING: Couldn't resolve default property of object mHistDtFim. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D"'
            If VBLibrary.VB6Methods.IsDate6(mHistDtFim) = False Then
                mSQL = mSQL & "NULL,"
            Else
                mSQL = mSQL & "@" & mHistDtFim & ","
            End If

			mSQL = mSQL & "$[" & mCodLotacao & "],"
			
			mSQL = mSQL & "$[" & mCodCargo & "],"
			
			mSQL = mSQL & "%" & CStr(mCodGPS) & ")"
			
		Else
			' The key columns are never changed by an update; they only select the row, so
			' changing a key means deleting and inserting.
			mSQL = "UPDATE HIST_MULT_AMB_TRAB SET "
			
            'UPGRADE_WARNING: Couldn't resolve default property of object mHistDtFim. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D"'
            If VBLibrary.VB6Methods.IsDate6(mHistDtFim) = False Then
                mSQL = mSQL & "HistDtFim = NULL,"
            Else
                mSQL = mSQL & "HistDtFim = @" & mHistDtFim & ","
            End If

			mSQL = mSQL & "CodLotacao =$[" & mCodLotacao & "],"
			
			mSQL = mSQL & "CodCargo =$[" & mCodCargo & "],"
			
			mSQL = mSQL & "CodGPS = %" & CStr(mCodGPS)
			
			' Monta os critérios
			mSQL = mSQL & " WHERE "
			
			mSQL = mSQL & " CodEmpresa =$[" & mCodEmpresa & "]"
			
			mSQL = mSQL & " AND NroFilial = %" & CStr(mNroFilial)
			
			mSQL = mSQL & " AND CodAmbiente =$[" & mCodAmbiente & "]"
			
			mSQL = mSQL & " AND CodPessoa = %" & CStr(mCodPessoa)
			
			mSQL = mSQL & " AND HistDtInicio = @" & mHistDtInicio
		End If 
		
		With oSQL
			
			If .CR_Traduz(mSQL, False) Then
                mCnx.Execute(.CR_SQLGerado)
			Else
				oErr.CR_ExibeErros(1019, .CR_MsgErro & vbNewLine & .CR_SQLGerado, 16, "Método: Salva", 0)
				mRetorno = 2
				
				' Cancela batch atualização
				GoTo Sai_Rtn
			End If 
		End With
		
		mRetorno = 0
		GoTo Sai_Rtn
Err_Rtn: 
		' Only a return of 4 from CR_ExibeErros retries the save; any other answer leaves Retorno
		' at 2.
		If oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Método: Salva", 0) = 4 Then
			Resume Monta_Rtn
		End If 
		mRetorno = 2
		Resume Sai_Rtn
		
Sai_Rtn: 
		Exit Sub
	End Sub
	
	'-----------------------------------------------------------------------------------------
	' Move Dados
	'-----------------------------------------------------------------------------------------
	Private Sub sMoveDados()
		On Error GoTo Err_Rtn
		
		If mDset Is Nothing Then
			mRetorno = 1
			Exit Sub
		End If 
		
		With mDset
			If .EOF Then
				mRetorno = 1
				Exit Sub
			End If 
			
			' Null columns become "" or 0, and null dates become "", which Salva writes back as
			' NULL.
			If IsDBNull(.Fields("CodEmpresa").Value) Then
				mCodEmpresa = ""
			Else
				mCodEmpresa = .Fields("CodEmpresa").Value
			End If 
			
			If IsDBNull(.Fields("NroFilial").Value) Then
				mNroFilial = 0
			Else
				mNroFilial = .Fields("NroFilial").Value
			End If 
			
			If IsDBNull(.Fields("CodAmbiente").Value) Then
				mCodAmbiente = ""
			Else
				mCodAmbiente = .Fields("CodAmbiente").Value
			End If 
			
			If IsDBNull(.Fields("CodPessoa").Value) Then
				mCodPessoa = 0
			Else
				mCodPessoa = .Fields("CodPessoa").Value
			End If 
			
			If IsDBNull(.Fields("HistDtInicio").Value) Then
                'UPGRADE_WARNING: Couldn't resolve default property of object mHistDtInicio. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D"'
                mHistDtInicio = ""
			Else
                'UPGRADE_WARNING: Couldn't resolve default property of object mHistDtInicio. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D"'
                mHistDtInicio = .Fields("HistDtInicio").Value
			End If 
			
			If IsDBNull(.Fields("HistDtFim").Value) Then
                'UPGRADE_WARNING: Couldn't resolve default property of object mHistDtFim. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D"'
                mHistDtFim = ""
			Else
                'UPGRADE_WARNING: Couldn't resolve default property of object mHistDtFim. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D"'
                mHistDtFim = .Fields("HistDtFim").Value
			End If 
			
			If IsDBNull(.Fields("CodLotacao").Value) Then
				mCodLotacao = ""
			Else
				mCodLotacao = .Fields("CodLotacao").Value
			End If 
			
			If IsDBNull(.Fields("CodCargo").Value) Then
				mCodCargo = ""
			Else
				mCodCargo = .Fields("CodCargo").Value
			End If 
			
			If IsDBNull(.Fields("CodGPS").Value) Then
				mCodGPS = 0
			Else
				mCodGPS = .Fields("CodGPS").Value
			End If 
			
		End With
		
		mRetorno = 0
		Exit Sub
		
Err_Rtn: 
		oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Método: MoveDados", 0)
		mRetorno = 2
	End Sub
	
	'-----------------------------------------------------------------------------------------
	' Exclui
	'-----------------------------------------------------------------------------------------
	Public Sub Exclui()
		On Error GoTo Err_Rtn
		
		' Exclui does not check the connection or BDClasse; without them the error routine reports
		' the fault and sets Retorno to 2.
		Dim mSQL As String = "DELETE FROM HIST_MULT_AMB_TRAB"
		
		' Monta os critérios
		mSQL = mSQL & " WHERE "
		
		mSQL = mSQL & " CodEmpresa =$[" & mCodEmpresa & "]"
		
		mSQL = mSQL & " AND NroFilial = %" & CStr(mNroFilial)
		
		mSQL = mSQL & " AND CodAmbiente =$[" & mCodAmbiente & "]"
		
		mSQL = mSQL & " AND CodPessoa = %" & CStr(mCodPessoa)
		
		' Deletes at most the row with this exact key; the key properties must be set or loaded
		' first.
		mSQL = mSQL & " AND HistDtInicio = @" & mHistDtInicio
		
		With oSQL
			If .CR_Traduz(mSQL, False) Then
                mCnx.Execute(.CR_SQLGerado)
			Else
				oErr.CR_ExibeErros(1019, .CR_MsgErro & vbNewLine & .CR_SQLGerado, 16, "Método: Exclui", 0)
				
				' Cancela batch atualização
				mRetorno = 2
				Exit Sub
			End If 
		End With
		
		mRetorno = 0
		Exit Sub
		
Err_Rtn: 
		oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Método: Exclui", 0)
		mRetorno = 2
	End Sub
	
	'-----------------------------------------------------------------------------------------
	' LeProximo
	'-----------------------------------------------------------------------------------------
	Public Sub LeProximo()
        ' Errors here are ignored, so Retorno is the only signal; 1 means there are no more rows.
        On Error Resume Next
		
		If mDset Is Nothing Then
			mRetorno = 1
			Exit Sub
		End If 
		
		' Moves past the row loaded by MontaSet or by the previous call, then copies the new row
		' into the properties.
		mDset.MoveNext()
		
		If mDset.EOF Then
			mRetorno = 1
			Exit Sub
		End If 
		
		' Move os dados para o Dataset de uma nova classe
		sMoveDados()
		
	End Sub
	
	'-----------------------------------------------------------------------------------------
	' Class_Initialize_VB6
	'-----------------------------------------------------------------------------------------
	Private Sub Class_Initialize_VB6()
		
	End Sub
	
	
	
	'-----------------------------------------------------------------------------------------
	' Class_Terminate
	'-----------------------------------------------------------------------------------------
	Private Sub Class_Terminate_VB6()
		' Closes the recordset and drops the references to it and the connection; the connection
		' itself is not closed here.
		On Error Resume Next
		If Not mDset Is Nothing Then
			If mDset.State = ADODB.ObjectStateEnum.adStateOpen Then mDset.Close()
		End If
		
		mDset = Nothing
		
		mCnx = Nothing
		'UPGRADE_NOTE: Object o77HistMultAmbTrab may not be destroyed until it is garbage collected. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6E35BFF6"'

	End Sub
	
    Public Sub New()
        MyBase.New()
        Class_Initialize_VB6()
    End Sub

    Public Overloads Sub Dispose() Implements System.IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        ' Runs the same cleanup whether disposing is True or False.
        Class_Terminate_VB6()
    End Sub


End Class
