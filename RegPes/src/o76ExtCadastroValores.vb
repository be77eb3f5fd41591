' Holds the per-person values of user fields stored in CAMPO_USUARIO. Each row is keyed by person
' code and field number and carries a string, a date, an integer, a double and a reserve text.
' MontaSetGeral loads every person's row for the field number in UsuNroSeql, placing the first row
' in the fields; LeProximo walks the rest. Salva writes the current values back to one existing
' row, and AltGeral blanks a field's values for all persons or for one person type. The ADO
' connection comes from the caller through BD, and Retorno gives 0 for success, 1 for no row or
' end of set, and 2 for failure.
Option Strict Off
Option Explicit On

Imports ADODB
Friend Class o76ExtCadastroValores
	
    Implements IDisposable
	
	Private mvarCn As ADODB.Connection = Nothing
	Private mvarDset As ADODB.Recordset = Nothing
	Private mvarRetorno As Short 
	Private mvarTipoBanco As Short 
	
	'--------------------------------------------------------------------------
	Private mcusCodPessoa As Integer
	Private mcusUsuNroSeql As Short
	Private mcusString As String = ""
	''' <summary>
	''' Typed Object so it can hold a date, DBNull, or the empty string sMoveDados stores for a Null
	''' date.
	''' </summary>
	Private mcusData As Object
	Private mcusValorInt As Integer
	Private mcusValorDbl As Double
	Private mcusReserva As String = ""
	
	
	'--------------------------------------------------------------------------
	Public Sub AltGeral(ByVal pNroSeql As Short, ByVal pTpPess As String, ByVal pModo As Short)
		Dim sSql As String
		
        On Error GoTo AltGeral_err
		sSql = ""
		' Sets the four value columns to Null and keeps the keys and cusReserva. With pModo 0,
		' every person's row for pNroSeql is cleared. Otherwise only persons whose pesTipoPessoa
		' in PESSOA_PESS equals pTpPess are affected, so AltGeral(3, "F", 1) clears field 3 just
		' for persons of type F.
		sSql = "UPDATE CAMPO_USUARIO SET "
		sSql = sSql & "cusString = Null,"
		sSql = sSql & "cusData = Null,"
		sSql = sSql & "cusValorInt = Null,"
		sSql = sSql & "cusValorDbl = Null"
		If pModo = 0 Then
			sSql = sSql & " WHERE cusUsuNroSeql = " & pNroSeql
		Else
			sSql = sSql & " WHERE cusUsuNroSeql=" & pNroSeql
			sSql = sSql & " AND cusCodPessoa IN"
			sSql = sSql & " (SELECT pesCodPessoa"
			sSql = sSql & " FROM PESSOA_PESS"
			sSql = sSql & " WHERE pesTipoPessoa='" & Replace(pTpPess, "'", "''") & "')"
		End If
		
		mvarCn.Execute(sSql,  ,  - 1)
        mvarRetorno = 0
        Exit Sub

AltGeral_err: 
		oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: Exclui")
        mvarRetorno = 2
		
	End Sub
	Public Property CodPessoa() As Integer
		Get
			CodPessoa = mcusCodPessoa
		End Get
		Set(ByVal value As Integer)
			mcusCodPessoa = value
		End Set
	End Property
	
	'--------------------------------------------------------------------------
	Public Sub MontaSetGeral()
		Dim sSql As String
		
        On Error GoTo MontaSetGeral_err
		If mvarCn Is Nothing Then
            oErr.CR_ExibeErros(1002, "", 16, "Método: MontaSet", 1)
            mvarRetorno = 2
			Exit Sub
		End If
		
		' The previous recordset is closed and dropped before the new query replaces it.
		If Not mvarDset Is Nothing Then
			If mvarDset.State <> ADODB.ObjectStateEnum.adStateClosed Then mvarDset.Close()
		End If
		mvarDset = Nothing
		' Selects the field's rows for all persons, with no ordering, and the text runs without
		' translation.
		sSql = "SELECT * FROM CAMPO_USUARIO "
		sSql = sSql & " WHERE cusUsuNroSeql=" & mcusUsuNroSeql
		mvarDset = mvarCn.Execute(sSql,  , 0)
		' An empty set sets Retorno to 1 and keeps the previous field values.
		If mvarDset.EOF Then
            mvarRetorno = 1
			Exit Sub
		Else
			Call sMoveDados()
			Exit Sub
		End If
		
MontaSetGeral_err: 
		oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Método: MontaSet", 0)
        mvarRetorno = 2
		
	End Sub
	Public Property UsuNroSeql() As Short
		Get
			UsuNroSeql = mcusUsuNroSeql
		End Get
		Set(ByVal value As Short)
			mcusUsuNroSeql = value
		End Set
	End Property
	
	Public Property sString() As String
		Get
			sString = mcusString
		End Get
		Set(ByVal value As String)
			mcusString = value
		End Set
	End Property
	
	Public Property Data() As Object
		Get
			Data = mcusData
		End Get
		Set(ByVal value As Object)
			mcusData = value
		End Set
	End Property
	
	Public Property ValorInt() As Integer
		Get
			ValorInt = mcusValorInt
		End Get
		Set(ByVal value As Integer)
			mcusValorInt = value
		End Set
	End Property
	
	
	Public Property ValorDbl() As Double
		Get
			ValorDbl = mcusValorDbl
		End Get
		Set(ByVal value As Double)
			mcusValorDbl = value
		End Set
	End Property
	
	Public Property Reserva() As String
		Get
			Reserva = mcusReserva
		End Get
		Set(ByVal value As String)
			mcusReserva = value
		End Set
	End Property
	
	Public Property BD() As ADODB.Connection 
		Get
			BD = mvarCn
		End Get
		Set(ByVal value As ADODB.Connection)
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
	
	Private Sub sMoveDados()
        On Error GoTo sMoveDados_err
		' Guards itself against an absent or exhausted set, returning 1, so MontaSetGeral and
		' LeProximo can call it directly.
		If mvarDset Is Nothing Then
            mvarRetorno = 1
			Exit Sub
		End If
		
		If mvarDset.EOF Then
			mvarRetorno = 1
			Exit Sub
		End If
		
		If IsDBNull(mvarDset.Fields("cusCodPessoa").Value) Then
			mcusCodPessoa = 0
		Else
			mcusCodPessoa = mvarDset.Fields("cusCodPessoa").Value
		End If
		If IsDBNull(mvarDset.Fields("cusUsuNroSeql").Value) Then
			mcusUsuNroSeql = 0
		Else
			mcusUsuNroSeql = mvarDset.Fields("cusUsuNroSeql").Value
		End If
		If IsDBNull(mvarDset.Fields("cusString").Value) Then
			mcusString = ""
		Else
			mcusString = mvarDset.Fields("cusString").Value
		End If
		' A Null date is stored as an empty string, not DBNull.
		If IsDBNull(mvarDset.Fields("cusData").Value) Then
			mcusData = ""
		Else
			mcusData = mvarDset.Fields("cusData").Value
		End If
		If IsDBNull(mvarDset.Fields("cusValorInt").Value) Then
			mcusValorInt = 0
		Else
			mcusValorInt = mvarDset.Fields("cusValorInt").Value
		End If
		If IsDBNull(mvarDset.Fields("cusValorDbl").Value) Then
			mcusValorDbl = 0.0#
		Else
			' Doubles pass through oLib.CR_fFormataValor when read and through
			' oLib.CR_DesformatVlr when Salva writes them.
			mcusValorDbl = oLib.CR_fFormataValor(mvarDset.Fields("cusValorDbl").Value)
		End If
		If IsDBNull(mvarDset.Fields("cusReserva").Value) Then
			mcusReserva = ""
		Else
			mcusReserva = mvarDset.Fields("cusReserva").Value
		End If
		mvarRetorno = 0
        Exit Sub

sMoveDados_err: 
		oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: MoveDados")
        mvarRetorno = 2
		
	End Sub
	
	''' <summary>
	''' Updates an existing row only. The key comes from pCodPess and pNroSeql, not from CodPessoa
	''' and UsuNroSeql, and cusReserva is not written. With no error handler here, a failed Execute
	''' raises to the caller and Retorno keeps its earlier value.
	''' </summary>
	Public Sub Salva(ByVal pCodPess As Integer, ByVal pNroSeql As Short)
		Dim sSql As String
		
		sSql = ""
        sSql = "UPDATE CAMPO_USUARIO"
        ' Single quotes in the string are doubled, so O'B is sent as 'O''B'.
        sSql = sSql & " SET cusString ='" & Replace(mcusString, "'", "''") & "',"
		' Only DBNull becomes NULL. Any other value, including the empty string left by
		' sMoveDados, is formatted by CR_FormatDataEdit for the database kind given in TipoBanco.
		If IsDBNull(mcusData) Then
			sSql = sSql & " cusData= NULL,"
		Else
			sSql = sSql & " cusData=" & oLib.CR_FormatDataEdit(mcusData, mvarTipoBanco, "") & ","
		End If
		sSql = sSql & " cusValorInt=" & mcusValorInt & ","		
        sSql = sSql & " cusValorDbl=" & oLib.CR_DesformatVlr(mcusValorDbl)


		' When no row matches the pair, nothing changes and Retorno is still 0.
		sSql = sSql & " WHERE cusCodPessoa = " & pCodPess
        sSql = sSql & " AND cusUsuNroSeql = " & pNroSeql
		mvarCn.Execute(sSql,  ,  - 1)
        mvarRetorno = 0
		
	End Sub
	
	Public Sub Exclui()
        On Error GoTo Exclui_err
		mvarRetorno = 0
        Exit Sub

Exclui_err: 
		oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: Exclui")
        mvarRetorno = 2
		
	End Sub
	Public Sub LeProximo()
		' Errors are ignored. A loop can call this while Retorno is 0; 1 marks that no set was
		' built or that the move passed the last row.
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
    ''' Closes and drops the set but leaves the caller's connection untouched.
    ''' </summary>
    Private Sub Class_Terminate_VB6()
        On Error Resume Next
        If Not mvarDset Is Nothing Then mvarDset.Close()
        mvarDset = Nothing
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
