' Reads and writes the rows of CAMPO_USUARIO_TIPOPESSOA, which link a user-field number to a
' person type, through an ADO connection the caller assigns to BD. MontaSet selects the rows for
' the number in UsuNroSeql, joined to TIPO_PESSOA for the denomination, and loads the first row
' into the fields. LeProximo then advances through the rest. Salva and Exclui act on the single
' row keyed by the current UsuNroSeql and UsuTipoPessoa. MontaSet, Salva, Exclui and LeProximo
' report through Retorno: 0 for success, 1 for no row or end of set, and 2 for failure after oErr
' has shown the message.
Option Strict Off
Option Explicit On

Imports ADODB
Friend Class o76EstrutExtCadTpPessoa
	
    Implements IDisposable
	
	'##########################################################################
	
	Private mvarCn As ADODB.Connection = Nothing
	''' <summary>
	''' Result set built by the last MontaSet; LeProximo moves it and sMoveDados reads its current
	''' row.
	''' </summary>
	Private mvarDset As ADODB.Recordset = Nothing
	''' <summary>
	''' Status of the last operation: 0 success, 1 no row found or end of set, 2 failure.
	''' </summary>
	Private mvarRetorno As Short 
	Private mvarTipoBanco As Short 
	
	'--------------------------------------------------------------------------
	Private mcmpUsuNroSeql As Short
	Private mcmpUsuTipoPessoa As String = ""
	Private mcmpReserva As String = ""
	Private mcmpDenominacao As String = ""
	
	
	'--------------------------------------------------------------------------
	Public Sub MontaSet()
		Dim sSql As String
		
        On Error GoTo MontaSet_err
		sSql = ""
		' A connection must be set through BD before MontaSet; without it, message 1002 is shown
		' and Retorno becomes 2.
		If mvarCn Is Nothing Then
            oErr.CR_ExibeErros(1002, "", 16, "Método: MontaSet", 1)
            mvarRetorno = 2
			Exit Sub
		End If
		
		' Closes any set left by an earlier call, so each instance keeps at most one recordset
		' open.
		If Not mvarDset Is Nothing Then
			If mvarDset.State <> ADODB.ObjectStateEnum.adStateClosed Then mvarDset.Close()
		End If
		mvarDset = Nothing
		' Only the number filters, so a number linked to several person types yields one row per
		' type, ordered by type. The left join keeps rows whose type has no TIPO_PESSOA entry, and
		' their denomination comes back Null.
		sSql = "SELECT CU.*, TP.tppDenominacao"
        sSql = sSql & " FROM (CAMPO_USUARIO_TIPOPESSOA  CU LEFT JOIN TIPO_PESSOA TP"
		sSql = sSql & "  ON CU.cmpUsuTipoPessoa = TP.tppCodTipoPessoa NULL)"
		sSql = sSql & " WHERE CU.cmpUsuNroSeql = %" & mcmpUsuNroSeql
		sSql = sSql & " ORDER BY CU.cmpUsuNroSeql, CU.cmpUsuTipoPessoa ASC"
		With oSQL
			' The text goes through oSQL.CR_Traduz, and the translated CR_SQLGerado is what runs.
			' If translation fails, the translator's message and the generated text are shown with
			' code 1019.
			If .CR_Traduz(sSql, False) Then
				mvarDset = mvarCn.Execute(.CR_SQLGerado,  , 0)
			Else
				oErr.CR_ExibeErros(1019, .CR_MsgErro & vbCrLf & .CR_SQLGerado, 16, "Método: MontaSet", 0)
				mvarRetorno = 2
				Exit Sub
			End If
		End With
		' An empty set leaves the fields unchanged and sets Retorno to 1. Otherwise sMoveDados
		' loads the first row and sets Retorno itself.
		If mvarDset.EOF Then
			mvarRetorno = 1
			Exit Sub
		Else
			Call sMoveDados()
			Exit Sub
		End If
		
MontaSet_err: 
		oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Método: MontaSet", 0)
        mvarRetorno = 2
		
	End Sub
	Public Property UsuNroSeql() As Short
		Get
			UsuNroSeql = mcmpUsuNroSeql
		End Get
		Set(ByVal value As Short)
			mcmpUsuNroSeql = value
		End Set
	End Property
	
	Public Property Denominacao() As String
		Get
			Denominacao = mcmpDenominacao
		End Get
		Set(ByVal value As String)
			mcmpDenominacao = value
		End Set
	End Property
	
	Public Property UsuTipoPessoa() As String
		Get
			UsuTipoPessoa = mcmpUsuTipoPessoa
		End Get
		Set(ByVal value As String)
			mcmpUsuTipoPessoa = value
		End Set
	End Property
	
	Public Property Reserva() As String
		Get
			Reserva = mcmpReserva
		End Get
		Set(ByVal value As String)
			mcmpReserva = value
		End Set
	End Property
	
	Public Property BD() As ADODB.Connection 
		Get
			BD = mvarCn
		End Get
		Set(ByVal value As ADODB.Connection)
			mvarCn = New ADODB.Connection
			mvarCn = value
		End Set
	End Property
	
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
	
	'--------------------------------------------------------------------------
	Public Sub Salva(ByVal pModo As Short)
		Dim sSql As String
		Dim iOperacao As Short
		Dim rsExiste As ADODB.Recordset
		Dim bVazio As Boolean
		
        On Error GoTo Salva_err
		' Checks whether the row keyed by the current number and person type exists. Single quotes
		' in the type are doubled, so a type D'A is sent as 'D''A'.
		sSql = "SELECT * FROM CAMPO_USUARIO_TIPOPESSOA"
		sSql = sSql & " WHERE cmpUsuNroSeql = " & mcmpUsuNroSeql
		sSql = sSql & " AND cmpUsuTipoPessoa ='" & Replace(mcmpUsuTipoPessoa, "'", "''") & "'"
		rsExiste = mvarCn.Execute(sSql,  , 0)
		bVazio = rsExiste.EOF
		rsExiste.Close()
		rsExiste = Nothing
		' A pModo of 1 inserts and fails with message 15 if the row already exists. Any other
		' pModo updates and fails with message 45 if the row does not exist. Either failure sets
		' Retorno to 2 before anything is written.
		If bVazio Then
			If pModo = 1 Then
				iOperacao = 1
			Else
				oErr.CR_ExibeErros(45, "", 16, "Método: Salva", 1)
				mvarRetorno = 2
				Exit Sub
			End If
		Else
			If pModo <> 1 Then
				iOperacao = 0
			Else
				oErr.CR_ExibeErros(15, "", 16, "Método: Salva", 1)
				mvarRetorno = 2
				Exit Sub
			End If
		End If
		
		If iOperacao = 1 Then
			sSql = "INSERT INTO CAMPO_USUARIO_TIPOPESSOA("
			sSql = sSql & " cmpUsuNroSeql,"
			sSql = sSql & " cmpUsuTipoPessoa,"
			sSql = sSql & "cmpReserva)"
			sSql = sSql & " VALUES ("
			sSql = sSql & mcmpUsuNroSeql & ","
			sSql = sSql & "'" & Replace(mcmpUsuTipoPessoa, "'", "''") & "',"
			' Reserva passes through oLib.CR_fCheckTexto. The type uses the same quote doubling as
			' the existence check, so the insert stores the same text the lookup compared.
			sSql = sSql & "'" & oLib.CR_fCheckTexto(mcmpReserva) & "')"
		Else
			' Only cmpReserva changes; the two key columns pick the row and stay as they are.
			sSql = "UPDATE CAMPO_USUARIO_TIPOPESSOA SET "
			sSql = sSql & "cmpReserva ='" & oLib.CR_fCheckTexto(mcmpReserva) & "'"
			sSql = sSql & " WHERE "
			sSql = sSql & " cmpUsuNroSeql = " & mcmpUsuNroSeql
			sSql = sSql & " AND cmpUsuTipoPessoa ='" & Replace(mcmpUsuTipoPessoa, "'", "''") & "'"
		End If
		mvarCn.Execute(sSql,  ,  - 1)
		mvarRetorno = 0
		
Salva_exit: 
        Exit Sub

Salva_err: 
		oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Método: Salva", 0)
        mvarRetorno = 2
		Resume Salva_exit
		
	End Sub
	
	''' <summary>
	''' Copies the current row into the fields, turning Null into 0 or an empty string and trimming
	''' the denomination. It sets Retorno to 0, or to 2 on a read error, and MontaSet and LeProximo
	''' leave that value as their own result.
	''' </summary>
	Private Sub sMoveDados()
        On Error GoTo sMoveDados_err
		'Move os dados do recordset para os atributos
		
		If IsDBNull(mvarDset.Fields("cmpUsuNroSeql").Value) Then
			mcmpUsuNroSeql = 0
		Else
			mcmpUsuNroSeql = mvarDset.Fields("cmpUsuNroSeql").Value
		End If
		If IsDBNull(mvarDset.Fields("cmpUsuTipoPessoa").Value) Then
			mcmpUsuTipoPessoa = ""
		Else
			mcmpUsuTipoPessoa = mvarDset.Fields("cmpUsuTipoPessoa").Value
		End If
		If IsDBNull(mvarDset.Fields("cmpReserva").Value) Then
			mcmpReserva = ""
		Else
			mcmpReserva = mvarDset.Fields("cmpReserva").Value
		End If
		If IsDBNull(mvarDset.Fields("tppDenominacao").Value) Then
			mcmpDenominacao = ""
		Else
			mcmpDenominacao = Trim(mvarDset.Fields("tppDenominacao").Value)
		End If
		
		mvarRetorno = 0
		
        Exit Sub

sMoveDados_err: 
		oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Método: MoveDados", 0)
        mvarRetorno = 2
		
	End Sub
	
	'--------------------------------------------------------------------------
	Public Sub Exclui()
		Dim sSql As String
		
        On Error GoTo Exclui_err
		' Deletes only the row keyed by the current number and person type; when no row matches,
		' nothing is removed and Retorno is still 0.
		sSql = "DELETE FROM CAMPO_USUARIO_TIPOPESSOA "
		sSql = sSql & " WHERE cmpUsuNroSeql = " & mcmpUsuNroSeql
		sSql = sSql & " AND cmpUsuTipoPessoa = '" & Replace(mcmpUsuTipoPessoa, "'", "''") & "'"
		mvarCn.Execute(sSql,  ,  - 1)
		
		mvarRetorno = 0
		
        Exit Sub

Exclui_err: 
		oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Método: Exclui", 0)
        mvarRetorno = 2
		
	End Sub
	Public Sub LeProximo()
		' Errors are ignored here. A loop can keep calling this while Retorno is 0 and stop at 1,
		' which is set when no set was built or the move passes the last row.
		On Error Resume Next
		If mvarDset Is Nothing Then
			mvarRetorno = 1
		Else
			mvarDset.MoveNext()
			If mvarDset.EOF Then
				mvarRetorno = 1
			Else
				Call sMoveDados()
			End If
		End If
		
	End Sub
	
    Private Sub Class_Initialize_VB6()
    End Sub
    Public Sub New()
        MyBase.New()
        Me.Class_Initialize_VB6()
    End Sub
    ''' <summary>
    ''' Drops the references to the set and the connection without closing either; the connection
    ''' came from the caller through BD.
    ''' </summary>
    Private Sub Class_Terminate_VB6()
        On Error Resume Next
        mvarDset = Nothing
        mvarCn = Nothing
    End Sub
    ''' <summary>
    ''' The disposing flag is not checked, so both Dispose paths run the same release.
    ''' </summary>
    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        Call Class_Terminate_VB6()
    End Sub
#Region " IDisposable Support "
	Public Overloads Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
    'NOTE: Do not change or add Overridable to these methods.
    'Put cleanup code in Dispose(ByVal disposing As Boolean).
#End Region
	
End Class
