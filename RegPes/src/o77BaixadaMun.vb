''' <summary>
''' Wraps the BXD_MUNICIPIO table with row-by-row reading, a key existence check, insert or update,
''' and delete, all run through an ADODB connection that the caller supplies. Callers set BDConexao
''' and BDClasse and fill the key properties. To walk rows they call MontaSet and then LeProximo; to
''' save they call BuscaChave before Salva, so that Salva knows whether to insert or update. SQL is
''' written with $[...], % and # markers and passed through oSQL.CR_Traduz before it runs, and
''' errors are shown through oErr.CR_ExibeErros. Retorno reports each outcome: 0 for success, 1 for
''' no row, 2 for an error.
''' </summary>
Friend Class o77BaixadaMun
Implements IDisposable

Const ctObj As String = "o77BaixadaMun"

''' <summary>
''' Set by BuscaChave; Salva refuses to run until mBuscaChave is True, and uses mChaveExiste to
''' choose between insert and update.
''' </summary>
Private mChaveExiste As Boolean
Private mBuscaChave As Boolean

Private mCnx As ADODB.Connection
Private mDset As ADODB.Recordset

Private mRetorno As Short

''' <summary>
''' When True, SELECTs filter on Filial, TpBenef and CodMunicipio as well as CodEmpresa; when False,
''' they filter on the company alone.
''' </summary>
Private mTotalSet             As Boolean
Private mOrdemSet             As Short
''' <summary>
''' Starts at -1 in New; MontaSet and BuscaChave stop with error 1020 until BDClasse stores another
''' value.
''' </summary>
Private mTipoBanco            As Short

Private mCodEmpresa           As String
Private mFilial               As Short
Private mTpBenef              As String
Private mCodMunicipio         As Integer
Private mValor                As Double

Public Property CodEmpresa() As String
    Get
        Return mCodEmpresa
    End Get
    Set(ByVal pNewValue As String)
        mCodEmpresa = pNewValue
    End Set
End Property

Public Property Filial() As Short
    Get
        Return mFilial
    End Get
    Set(ByVal pNewValue As Short)
        mFilial = pNewValue
    End Set
End Property

Public Property TpBenef() As String
    Get
        Return mTpBenef
    End Get
    Set(ByVal pNewValue As String)
        mTpBenef = pNewValue
    End Set
End Property

Public Property CodMunicipio() As Integer
    Get
        Return mCodMunicipio
    End Get
    Set(ByVal pNewValue As Integer)
        mCodMunicipio = pNewValue
    End Set
End Property

Public Property Valor() As Double
    Get
        Return mValor
    End Get
    Set(ByVal pNewValue As Double)
        mValor = pNewValue
    End Set
End Property

Public Property BDConexao() As ADODB.Connection
    Get
        BDConexao = mCnx
    End Get
    Set(ByVal pNewValue As ADODB.Connection)
        mCnx = New ADODB.Connection
        mCnx = pNewValue
        ' Assigning a connection also switches on full-key filtering, so a company-wide listing
        ' needs TotalSet = False after BDConexao is set.
        mTotalSet = True
    End Set
End Property

Public ReadOnly Property Retorno() As Short
    Get
        Retorno = mRetorno
    End Get
End Property

Public WriteOnly Property TotalSet() As Boolean
    Set(ByVal pNewValue As Boolean)
        mTotalSet = pNewValue
    End Set
End Property

Public WriteOnly Property BDClasse() As Short
    Set(ByVal pNewValue As Short)
        mTipoBanco = pNewValue
    End Set
End Property

Public WriteOnly Property OrdemSet() As Short
    Set(ByVal pNewValue As Short)
        mOrdemSet = pNewValue
    End Set
End Property

''' <summary>
''' Opens the result set for the current filter and loads its first row into the properties; Retorno
''' becomes 1 when nothing matches.
''' </summary>
Public Sub MontaSet()
On Error GoTo Erro_MontaSet

Dim xSQL      As String

If mCnx Is Nothing Then
   Call oErr.CR_ExibeErros(1002, "", vbCritical, "Método: MontaSet", 1)
   mRetorno = 2
   Exit Sub
End If

If mTipoBanco = -1 Then
   Call oErr.CR_ExibeErros(1020, "", vbCritical, "Método: MontaSet", 1)
   mRetorno = 2
   Exit Sub
End If

' Closes any earlier result set, so a repeated call restarts from the first matching row.
If Not mDset Is Nothing Then
   If mDset.State <> ADODB.ObjectStateEnum.adStateClosed Then mDset.Close()
End If
mDset = Nothing
mDset = New ADODB.Recordset

xSQL = "SELECT * FROM BXD_MUNICIPIO"
xSQL = xSQL & " WHERE "
' Example: with CodEmpresa "01" and mTotalSet False, the text is SELECT * FROM BXD_MUNICIPIO WHERE
' CodEmpresa =$[01] Order by CodMunicipio, TpBenef, Filial before CR_Traduz turns the markers into
' SQL.
xSQL = xSQL & " CodEmpresa =$[" & mCodEmpresa & "]"
If mTotalSet Then
   xSQL = xSQL & " AND Filial = %" & CStr(mFilial)
   xSQL = xSQL & " AND TpBenef =$[" & mTpBenef & "]"
   xSQL = xSQL & " AND CodMunicipio = %" & CStr(mCodMunicipio)
End If

' This order fixes the sequence in which LeProximo returns rows.
xSQL = xSQL & " Order by CodMunicipio, TpBenef, Filial"

With oSQL
     If Not .CR_Traduz(xSQL, False) Then
        Call oErr.CR_ExibeErros(1019, .CR_MsgErro & vbNewLine & .CR_SQLGerado, vbCritical, "Método: MontaSet", 0)
        mRetorno = 2
        Exit Sub
     Else
        ' The recordset kept in mDset is the one LeProximo later advances.
        mDset = mCnx.Execute(.CR_SQLGerado, , 0)
     End If
End With

' On an empty result, the properties keep whatever values the caller had set.
If mDset.EOF Then
   mRetorno = 1
Else
   Call sMoveDados()
End If

Exit Sub

Erro_MontaSet:
Call oErr.CR_ExibeErros(Err.Number, Err.Description, vbCritical, "Método: MontaSet", 0)
mRetorno = 2
End Sub

''' <summary>
''' Uses a local recordset, closed at Sai_BuscaChave, so the set opened by MontaSet keeps its
''' position.
''' </summary>
Public Function BuscaChave() As Boolean
On Error GoTo Erro_BuscaChave

Dim xSQL  As String

mBuscaChave = False
BuscaChave = False

If mCnx Is Nothing Then
   Call oErr.CR_ExibeErros(1002, "", vbCritical, "Método: BuscaChave", 1)
   Exit Function
End If

If mTipoBanco = -1 Then
   Call oErr.CR_ExibeErros(1020, "", vbCritical, "Método: BuscaChave", 1)
   Exit Function
End If

xSQL = "SELECT * FROM BXD_MUNICIPIO"

xSQL = xSQL & " WHERE CodEmpresa =$[" & mCodEmpresa & "]"

If mTotalSet Then
   xSQL = xSQL & " AND Filial = %" & CStr(mFilial)
   xSQL = xSQL & " AND TpBenef =$[" & mTpBenef & "]"
   xSQL = xSQL & " AND CodMunicipio = %" & CStr(mCodMunicipio)
End If

Dim mBSet   As ADODB.Recordset
With oSQL
     If Not .CR_Traduz(xSQL, False) Then
        Call oErr.CR_ExibeErros(1019, .CR_MsgErro & vbNewLine & .CR_SQLGerado, vbCritical, "Método: BuscaChave", 0)
        GoTo Sai_BuscaChave
     Else
        mBSet = mCnx.Execute(.CR_SQLGerado, , 0)
     End If
End With

' Any matching row counts, so with mTotalSet False a company with any row at all reports the key
' as existing.
If mBSet.EOF Then
   mChaveExiste = False
   BuscaChave = False
Else
   mChaveExiste = True
   BuscaChave = True
End If

' Reached only after the query has run; Salva depends on this flag.
mBuscaChave = True

Sai_BuscaChave:
If Not mBSet Is Nothing Then
   If mBSet.State <> ADODB.ObjectStateEnum.adStateClosed Then mBSet.Close()
End If
mBSet = Nothing
Exit Function

Erro_BuscaChave:
Call oErr.CR_ExibeErros(Err.Number, Err.Description, vbCritical, "Método: BuscaChave", 0)
mBuscaChave = False
BuscaChave = False
' Resuming at the exit label makes sure the local recordset is closed after errors too.
Resume Sai_BuscaChave
End Function

''' <summary>
''' pModo 1 requests an insert; any other value requests an update.
''' </summary>
Public Sub Salva(ByVal pModo As Short)
On Error GoTo Erro_Salva

Dim xSQL    As String
Dim xTipoSQL As Short

If Not mBuscaChave Then
   Call oErr.CR_ExibeErros(1024, "", vbCritical, "Método: Salva", 1)
   mRetorno = 2
   Exit Sub
End If

' Key absent with mode 1 gives an insert; key absent with another mode gives error 45; key present
' with mode 1 gives error 15; key present with another mode gives an update.
If Not mChaveExiste Then
   Select Case pModo
          Case 1 'Inclusao
               xTipoSQL = 1
          Case Else
               Call oErr.CR_ExibeErros(45, "", vbCritical, "Método: Salva", 0)
               mRetorno = 2
               Exit Sub
   End Select
Else
   Select Case pModo
          Case 1 'Inclusao
               Call oErr.CR_ExibeErros(15, "", vbCritical, "Método: Salva", 0)
               mRetorno = 2
               Exit Sub
          Case Else
               xTipoSQL = 0
   End Select
End If

Tenta_Salva:
If xTipoSQL = 1 Then

   xSQL = "INSERT INTO BXD_MUNICIPIO("
   xSQL = xSQL & "CodEmpresa," 'String
   xSQL = xSQL & "Filial,"
   xSQL = xSQL & "TpBenef," 'String
   xSQL = xSQL & "CodMunicipio,"
   xSQL = xSQL & "Valor)"
   xSQL = xSQL & " VALUES ("
   xSQL = xSQL & "$[" & mCodEmpresa & "],"
   xSQL = xSQL & "%" & CStr(mFilial) & ","
   xSQL = xSQL & "$[" & mTpBenef & "],"
   xSQL = xSQL & "%" & CStr(mCodMunicipio) & ","
   xSQL = xSQL & "#" & CStr(mValor) & ")"

Else

   ' Only Valor changes; the four key columns pick the row to update.
   xSQL = "UPDATE BXD_MUNICIPIO SET "
   xSQL = xSQL & "Valor = #" & CStr(mValor)
   xSQL = xSQL & " WHERE "
   xSQL = xSQL & " CodEmpresa =$[" & mCodEmpresa & "]"
   xSQL = xSQL & " AND Filial = %" & CStr(mFilial)
   xSQL = xSQL & " AND TpBenef =$[" & mTpBenef & "]"
   xSQL = xSQL & " AND CodMunicipio = %" & CStr(mCodMunicipio)
End If

With oSQL
     If Not .CR_Traduz(xSQL, False) Then
        Call oErr.CR_ExibeErros(1019, .CR_MsgErro & vbNewLine & .CR_SQLGerado, vbCritical, "Método: Salva", 0)
        mRetorno = 2
        Exit Sub
     Else
        Call mCnx.Execute(.CR_SQLGerado)
     End If
End With

mRetorno = 0
Sai_Salva:
Exit Sub

Erro_Salva:
' If the error dialog returns 4, control goes back to Tenta_Salva, which rebuilds and reruns the
' statement; any other answer sets Retorno to 2.
If oErr.CR_ExibeErros(Err.Number, Err.Description, vbCritical, "Método: Salva", 0) = 4 Then
   Resume Tenta_Salva
End If
mRetorno = 2
Resume Sai_Salva
End Sub

''' <summary>
''' Copies the current row into the fields, turning database nulls into an empty string or zero.
''' </summary>
Private Sub sMoveDados()
On Error GoTo Erro_MoveDados

If mDset Is Nothing Then
   mRetorno = 1
   Exit Sub
End If
If mDset.EOF Then
   mRetorno = 1
   Exit Sub
End If

If IsDBNull(mDset.Fields("CodEmpresa").Value) Then
   mCodEmpresa = ""
Else
   mCodEmpresa = CStr(mDset.Fields("CodEmpresa").Value)
End If
If IsDBNull(mDset.Fields("Filial").Value) Then
   mFilial = 0
Else
   mFilial = CShort(mDset.Fields("Filial").Value)
End If
If IsDBNull(mDset.Fields("TpBenef").Value) Then
   mTpBenef = ""
Else
   mTpBenef = CStr(mDset.Fields("TpBenef").Value)
End If
If IsDBNull(mDset.Fields("CodMunicipio").Value) Then
   mCodMunicipio = 0
Else
   mCodMunicipio = CInt(mDset.Fields("CodMunicipio").Value)
End If
If IsDBNull(mDset.Fields("Valor").Value) Then
   mValor = 0
Else
   ' Valor passes through oLib.CR_fFormataValor rather than a plain numeric conversion.
   mValor = oLib.CR_fFormataValor(mDset.Fields("Valor").Value)
End If

mRetorno = 0
Exit Sub

Erro_MoveDados:
Call oErr.CR_ExibeErros(Err.Number, Err.Description, vbCritical, "Método: MoveDados", 0)
mRetorno = 2
End Sub

''' <summary>
''' Always deletes by the full four-column key, whatever mTotalSet holds. It does not check the
''' connection first, so a missing connection lands in the error handler with Retorno 2.
''' </summary>
Public Sub Exclui()
On Error GoTo Erro_Exclui

Dim xSQL  As String

xSQL = "DELETE FROM BXD_MUNICIPIO"
xSQL = xSQL & " WHERE "
xSQL = xSQL & " CodEmpresa =$[" & mCodEmpresa & "]"
xSQL = xSQL & " AND Filial = %" & CStr(mFilial)
xSQL = xSQL & " AND TpBenef =$[" & mTpBenef & "]"
xSQL = xSQL & " AND CodMunicipio = %" & CStr(mCodMunicipio)

With oSQL
     If Not .CR_Traduz(xSQL, False) Then
        Call oErr.CR_ExibeErros(1019, .CR_MsgErro & vbNewLine & .CR_SQLGerado, vbCritical, "Método: Exclui", 0)
        mRetorno = 2
        Exit Sub
     Else
        Call mCnx.Execute(.CR_SQLGerado)
     End If
End With

mRetorno = 0
Exit Sub

Erro_Exclui:
Call oErr.CR_ExibeErros(Err.Number, Err.Description, vbCritical, "Método: Exclui", 0)
mRetorno = 2
End Sub

''' <summary>
''' Call after MontaSet and keep looping while Retorno is 0; Retorno becomes 1 once MoveNext passes
''' the last row.
''' </summary>
Public Sub LeProximo()
' Errors here are ignored rather than reported, so a failing MoveNext is not shown to the user.
On Error Resume Next

If mDset Is Nothing Then
   mRetorno = 1
   Exit Sub
End If

mDset.MoveNext()
If mDset.EOF Then
   mRetorno = 1
   Exit Sub
End If

sMoveDados()
End Sub

Private Sub Class_Initialize_VB6()
End Sub

''' <summary>
''' Only drops the references; neither the recordset nor the connection is closed here.
''' </summary>
Private Sub Class_Terminate_VB6()
On Error Resume Next
mDset = Nothing
mCnx = Nothing
End Sub

Public Sub New()
    MyBase.New()
    mChaveExiste = False
    mBuscaChave = False

    mCnx = Nothing
    mDset = Nothing

    ' -1 marks that BDClasse has not yet been set.
    mTipoBanco = -1

    mCodEmpresa = ""
    mTpBenef = ""
    Call Class_Initialize_VB6()

End Sub

Public Overloads Sub Dispose() Implements IDisposable.Dispose
    Dispose(True)
    GC.SuppressFinalize(Me)
End Sub

''' <summary>
''' The Disposing flag is ignored, so both dispose paths run the same release.
''' </summary>
Protected Overridable Overloads Sub Dispose(ByVal Disposing As Boolean)
    Call Class_Terminate_VB6()

End Sub

End Class
