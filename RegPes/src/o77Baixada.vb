' Maps rows of table BXD_BAIXADA, keyed by CodPessoa, onto properties, and reads, checks, inserts,
' updates or deletes them over an ADODB connection supplied through BDConexao. Callers set
' BDConexao, BDClasse and CodPessoa. They then call MontaSet to load the first matching row and
' LeProximo to step through the rest, or call BuscaChave before Salva, which relies on the key
' flags BuscaChave leaves behind. Every statement is built as text with typed markers, passed to
' oSQL.CR_Traduz, and only the generated CR_SQLGerado text is executed. Results are read from
' Retorno: 0 done, 1 no row, 2 error, with errors shown through oErr.CR_ExibeErros.
Imports ADODB
Imports VBLibrary.VB6Methods

Friend Class o77Baixada
    Implements IDisposable

    Private Const ctObj = "o77Baixada"

    ''' <summary>
    ''' Set by BuscaChave to whether a row with the current CodPessoa exists; Salva uses it to
    ''' choose between INSERT and UPDATE.
    ''' </summary>
    Private mChaveExiste As Boolean

    ''' <summary>
    ''' True only after BuscaChave ran its query without error, and Salva refuses to run while it is
    ''' False; only the next BuscaChave call clears it.
    ''' </summary>
    Private mBuscaChave As Boolean
    Private mCnx As Connection
    ''' <summary>
    ''' Recordset opened by MontaSet and advanced by LeProximo; it is closed before being replaced
    ''' and again in Class_Terminate_VB6.
    ''' </summary>
    Private mDset As Recordset
    ''' <summary>
    ''' 0 = success, 1 = no row or past the last row, 2 = error. BuscaChave reports through its
    ''' return value instead and leaves this unchanged.
    ''' </summary>
    Private mRetorno As Short

    Private mTotalSet As Boolean
    Private mOrdemSet As Short
    ''' <summary>
    ''' -1 (set in New) means not yet set through BDClasse; MontaSet and BuscaChave stop with error
    ''' 1020 while it is -1.
    ''' </summary>
    Private mTipoBanco As Short
    ''' <summary>
    ''' Chooses the UPDATE shape in Salva: False writes only Baixadas and DtInicDireito, True writes
    ''' every non-key column.
    ''' </summary>
    Private mTpAtualiza As Boolean

    Private mCodPessoa As Integer
    Private mTpBenef As String
    ''' <summary>
    ''' Dates are held as text; sMoveDados turns a NULL column into "", and Salva writes blank or
    ''' non-date text back as NULL.
    ''' </summary>
    Private mDtInicBenef As String
    Private mDtInicDireito As String
    Private mValor As Double
    Private mIntervalo As Short
    Private mBaixadas As Short
    Private mObservacao1 As String
    Private mObservacao2 As String
    Private mObservacao3 As String
    Private mObservacao4 As String
    Private mDiasUteis As Short
    Public Property CodPessoa() As Integer
        Get
            CodPessoa = mCodPessoa
        End Get
        Set(ByVal Value As Integer)
            mCodPessoa = Value
        End Set
    End Property
    Public Property TpBenef() As String
        Get
            TpBenef = mTpBenef
        End Get
        Set(ByVal Value As String)
            mTpBenef = Value
        End Set
    End Property
    Public Property DtInicBenef() As String
        Get
            DtInicBenef = mDtInicBenef
        End Get
        Set(ByVal Value As String)
            mDtInicBenef = Value
        End Set
    End Property
    Public Property DtInicDireito() As String
        Get
            DtInicDireito = mDtInicDireito
        End Get
        Set(ByVal Value As String)
            mDtInicDireito = Value
        End Set
    End Property
    Public Property Valor() As Double
        Get
            Valor = mValor
        End Get
        Set(ByVal Value As Double)
            mValor = Value
        End Set
    End Property
    Public Property Intervalo() As Short
        Get
            Intervalo = mIntervalo
        End Get
        Set(ByVal Value As Short)
            mIntervalo = Value
        End Set
    End Property
    Public Property Baixadas() As Short
        Get
            Baixadas = mBaixadas
        End Get
        Set(ByVal Value As Short)
            mBaixadas = Value
        End Set
    End Property

    ''' <summary>
    ''' Setting it stores the connection on which every query method executes, and also sets
    ''' mTotalSet.
    ''' </summary>
    Public Property BDConexao() As Connection
        Get
            BDConexao = mCnx
        End Get
        Set(ByVal vData As Connection)
            mCnx = New Connection
            mCnx = vData
            mTotalSet = True
        End Set
    End Property
    Public ReadOnly Property Retorno() As Short
        Get
            Retorno = mRetorno
        End Get
    End Property
    Public WriteOnly Property TotalSet() As Boolean
        Set(ByVal vData As Boolean)
            mTotalSet = vData
        End Set
    End Property
    ''' <summary>
    ''' Must be set before an update through Salva if the full column set is wanted; it defaults to
    ''' False.
    ''' </summary>
    Public WriteOnly Property TpAtualiza() As Boolean
        Set(ByVal vData As Boolean)
            mTpAtualiza = vData
        End Set
    End Property
    ''' <summary>
    ''' Stored in mTipoBanco; any value other than -1 lets MontaSet and BuscaChave proceed.
    ''' </summary>
    Public WriteOnly Property BDClasse() As Short
        Set(ByVal vData As Short)
            mTipoBanco = vData
        End Set
    End Property
    Public WriteOnly Property OrdemSet() As Short
        Set(ByVal vData As Short)
            mOrdemSet = vData
        End Set
    End Property

    Public Property Observacao1() As String
        Get
            Observacao1 = mObservacao1
        End Get
        Set(ByVal Value As String)
            mObservacao1 = Value
        End Set
    End Property

    Public Property Observacao2() As String
        Get
            Observacao2 = mObservacao2
        End Get
        Set(ByVal Value As String)
            mObservacao2 = Value
        End Set
    End Property

    Public Property Observacao3() As String
        Get
            Observacao3 = mObservacao3
        End Get
        Set(ByVal Value As String)
            mObservacao3 = Value
        End Set
    End Property

    Public Property Observacao4() As String
        Get
            Observacao4 = mObservacao4
        End Get
        Set(ByVal Value As String)
            mObservacao4 = Value
        End Set
    End Property

    Public Property DiasUteis() As Short
        Get
            DiasUteis = mDiasUteis
        End Get
        Set(ByVal Value As Short)
            mDiasUteis = Value
        End Set
    End Property

    ''' <summary>
    ''' Loads the first row whose CodPessoa matches into the properties and keeps the recordset open
    ''' so LeProximo can continue. If no row matches, Retorno is 1 and the properties keep whatever
    ''' values they had.
    ''' </summary>
    Public Sub MontaSet()

        On Error GoTo Trata_Erro

        Dim sSQL As String

        sSQL = ""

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

        ' Closing and replacing the previous recordset ends any walk LeProximo was making through
        ' it.
        If Not mDset Is Nothing Then
            If mDset.State = ObjectStateEnum.adStateOpen Then mDset.Close()
        End If
        mDset = Nothing
        mDset = New Recordset

        sSQL = "SELECT * FROM BXD_BAIXADA"
        sSQL = sSQL & " WHERE "
        ' With CodPessoa 123 this yields " CodPessoa = %123"; throughout this class % precedes
        ' whole numbers, # precedes Valor, @ precedes dates and $[...] wraps text.
        sSQL = sSQL & " CodPessoa = %" & CStr(mCodPessoa)

        With oSQL
            If .CR_Traduz(sSQL, False) Then
                mDset = mCnx.Execute(.CR_SQLGerado, , 0)
            Else
                Call oErr.CR_ExibeErros(1019, .CR_MsgErro & vbNewLine & .CR_SQLGerado, vbCritical, "Método: MontaSet", 0)
                mRetorno = 2
                Exit Sub
            End If
        End With


        ' EOF immediately after opening means no row matched.
        If mDset.EOF Then

            mRetorno = 1

        Else

            sMoveDados()

        End If

        Exit Sub

Trata_Erro:

        ' Any run-time error, including a failed Execute, ends here with Retorno 2; mDset may then
        ' be a new, unopened recordset.
        Call oErr.CR_ExibeErros(Err.Number, Err.Description, vbCritical, "Método: MontaSet", 0)
        mRetorno = 2

    End Sub

    ''' <summary>
    ''' Returns True only when at least one row has the current CodPessoa. It returns False for no
    ''' row, a missing connection or type, a translation failure or an error, and in the last four
    ''' cases it leaves Salva blocked.
    ''' </summary>
    Public Function BuscaChave() As Boolean

        On Error GoTo Trata_Erro

        Dim sSQL As String
        Dim RdoSet As Recordset

        sSQL = ""
        ' Clearing both flags first means any early exit leaves Salva refusing to run.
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

        sSQL = "SELECT * FROM BXD_BAIXADA"
        sSQL = sSQL & " WHERE "
        sSQL = sSQL & " CodPessoa = %" & CStr(mCodPessoa)

        With oSQL
            If .CR_Traduz(sSQL, False) Then
                RdoSet = mCnx.Execute(.CR_SQLGerado, , 0)
            Else
                Call oErr.CR_ExibeErros(1019, .CR_MsgErro & vbNewLine & .CR_SQLGerado, vbCritical, "Método: BuscaChave", 0)
                ' Jumps to cleanup with mBuscaChave still False; RdoSet is Nothing at this point.
                GoTo Sai_funcao
            End If
        End With

        If RdoSet.EOF Then
            mChaveExiste = False
            BuscaChave = False
        Else
            mChaveExiste = True
            BuscaChave = True
        End If

        mBuscaChave = True

' Every path that opened RdoSet passes through here, so the local recordset is always closed
' before returning.
Sai_funcao:

        If Not RdoSet Is Nothing Then
            If RdoSet.State = ObjectStateEnum.adStateOpen Then RdoSet.Close()
        End If
        RdoSet = Nothing
        Exit Function

Trata_Erro:

        Call oErr.CR_ExibeErros(Err.Number, Err.Description, vbCritical, "Método: BuscaChave", 0)
        mBuscaChave = False
        BuscaChave = False
        ' Resuming at Sai_funcao closes the recordset after an error as well.
        Resume Sai_funcao

    End Function

    ''' <summary>
    ''' pModo 1 asks for an insert and any other value for an update. No row plus 1 gives INSERT, no
    ''' row plus another value gives error 45, an existing row plus 1 gives error 15, and an
    ''' existing row plus another value gives UPDATE. For example, after BuscaChave returned False,
    ''' Salva(1) inserts while Salva(2) reports 45.
    ''' </summary>
    Public Sub Salva(ByVal pModo As Short)

        On Error GoTo Trata_Erro

        Dim sSQL As String
        Dim method As Short

        sSQL = ""

        If Not mBuscaChave Then
            Call oErr.CR_ExibeErros(1024, "", vbCritical, "Método: Salva", 1)
            mRetorno = 2
            Exit Sub
        End If

        If Not mChaveExiste Then
            If pModo = 1 Then
                method = 1
            Else
                Call oErr.CR_ExibeErros(45, "", vbCritical, "Método: Salva", 0)
                mRetorno = 2
                Exit Sub
            End If
        Else
            If pModo = 1 Then
                Call oErr.CR_ExibeErros(15, "", vbCritical, "Método: Salva", 0)
                mRetorno = 2
                Exit Sub
            Else
                method = 0
            End If
        End If

' Retry target: Trata_Erro resumes here when the user picks Retry, and each branch reassigns sSQL
' from scratch, so the statement is rebuilt from the current field values without duplicating
' text.
Monta_SQL:

        If method = 1 Then

            sSQL = "INSERT INTO BXD_BAIXADA("
            sSQL = sSQL & "CodPessoa,"
            sSQL = sSQL & "TpBenef,"
            sSQL = sSQL & "DtInicBenef,"
            sSQL = sSQL & "DtInicDireito,"
            sSQL = sSQL & "Valor,"
            sSQL = sSQL & "Intervalo,"
            sSQL = sSQL & "Baixadas,"
            sSQL = sSQL & "Observacao1,"
            sSQL = sSQL & "Observacao2,"
            sSQL = sSQL & "Observacao3,"
            sSQL = sSQL & "Observacao4,"
            sSQL = sSQL & "DiasUteis)"

            sSQL = sSQL & " VALUES ("
            sSQL = sSQL & "%" & CStr(mCodPessoa) & ","
            sSQL = sSQL & "$[" & mTpBenef & "],"

            ' Blank or all-space text is written as NULL; any other text is sent after the @
            ' marker as given.
            If Trim(mDtInicBenef) = "" Then
                sSQL = sSQL & "NULL,"
            Else
                sSQL = sSQL & "@" & mDtInicBenef & ","
            End If

            If Trim(mDtInicDireito) = "" Then
                sSQL = sSQL & "NULL,"
            Else
                sSQL = sSQL & "@" & mDtInicDireito & ","
            End If

            sSQL = sSQL & "#" & CStr(mValor) & ","
            sSQL = sSQL & "%" & CStr(mIntervalo) & ","
            sSQL = sSQL & "%" & CStr(mBaixadas) & ","
            sSQL = sSQL & "$[" & mObservacao1 & "],"
            sSQL = sSQL & "$[" & mObservacao2 & "],"
            sSQL = sSQL & "$[" & mObservacao3 & "],"
            sSQL = sSQL & "$[" & mObservacao4 & "],"
            sSQL = sSQL & "%" & CStr(mDiasUteis) & ")"

        Else

            sSQL = "UPDATE BXD_BAIXADA SET "

            ' With mTpAtualiza False the statement is "UPDATE BXD_BAIXADA SET Baixadas =
            ' %n,DtInicDireito = ..." and every other column keeps its stored value.
            If Not mTpAtualiza Then

                sSQL = sSQL & "Baixadas = %" & CStr(mBaixadas) & ","

                ' Unlike the INSERT branch, which tests only for blank text, here any value
                ' IsDate6 rejects is written as NULL.
                If Not (IsDate6(mDtInicDireito)) Then
                    sSQL = sSQL & "DtInicDireito = NULL"
                Else
                    sSQL = sSQL & "DtInicDireito = @" & mDtInicDireito
                End If

            Else

                sSQL = sSQL & "TpBenef =$[" & mTpBenef & "],"

                If Not (IsDate6(mDtInicBenef)) Then
                    sSQL = sSQL & "DtInicBenef = NULL,"
                Else
                    sSQL = sSQL & "DtInicBenef = @" & mDtInicBenef & ","
                End If

                If Not (IsDate6(mDtInicDireito)) Then
                    sSQL = sSQL & "DtInicDireito = NULL,"
                Else
                    sSQL = sSQL & "DtInicDireito = @" & mDtInicDireito & ","
                End If

                sSQL = sSQL & "Valor = #" & CStr(mValor) & ","
                sSQL = sSQL & "Intervalo = %" & CStr(mIntervalo) & ","
                sSQL = sSQL & "Baixadas = %" & CStr(mBaixadas) & ","
                sSQL = sSQL & "Observacao1 =$[" & mObservacao1 & "],"
                sSQL = sSQL & "Observacao2 =$[" & mObservacao2 & "],"
                sSQL = sSQL & "Observacao3 =$[" & mObservacao3 & "],"
                sSQL = sSQL & "Observacao4 =$[" & mObservacao4 & "],"
                sSQL = sSQL & "DiasUteis = %" & CStr(mDiasUteis)

            End If

            ' Matching on CodPessoa alone means every row with that CodPessoa receives the same
            ' values.
            sSQL = sSQL & " WHERE "
            sSQL = sSQL & " CodPessoa = %" & CStr(mCodPessoa)

        End If

        With oSQL
            If .CR_Traduz(sSQL, False) Then
                mCnx.Execute(.CR_SQLGerado, , -1)
            Else
                Call oErr.CR_ExibeErros(1019, .CR_MsgErro & vbNewLine & .CR_SQLGerado, vbCritical, "Método: Salva", 0)
                mRetorno = 2
                Exit Sub
            End If
        End With

        ' Reached only after Execute returned without raising, so 0 means the statement ran.
        mRetorno = 0

Sai_Funcao:

        Exit Sub

Trata_Erro:

        ' The value CR_ExibeErros returns decides the outcome: vbRetry rebuilds and re-executes
        ' the statement, and any other answer ends with Retorno 2.
        Select Case oErr.CR_ExibeErros(Err.Number, Err.Description, vbCritical, "Método: Salva", 0)
            Case vbRetry
                Resume Monta_SQL
            Case Else
        End Select

        mRetorno = 2
        Resume Sai_Funcao

    End Sub

    ''' <summary>
    ''' Copies the current mDset row into the fields, turning NULL text into "" and NULL numbers
    ''' into 0. Retorno is 1 when there is no recordset or it is at EOF. A conversion error, such as
    ''' an Intervalo too large for CShort, gives Retorno 2 and leaves the fields before it updated
    ''' and the rest unchanged.
    ''' </summary>
    Private Sub sMoveDados()

        On Error GoTo Trata_Erro

        If mDset Is Nothing Then
            mRetorno = 1
            Exit Sub
        End If
        If mDset.EOF Then
            mRetorno = 1
            Exit Sub
        End If

        If IsDBNull(mDset.Fields("CodPessoa").Value) Then
            mCodPessoa = 0
        Else
            mCodPessoa = CInt(mDset.Fields("CodPessoa").Value)
        End If
        If IsDBNull(mDset.Fields("TpBenef").Value) Then
            mTpBenef = ""
        Else
            mTpBenef = CStr(mDset.Fields("TpBenef").Value)
        End If
        If IsDBNull(mDset.Fields("DtInicBenef").Value) Then
            mDtInicBenef = ""
        Else
            mDtInicBenef = CStr(mDset.Fields("DtInicBenef").Value)
        End If
        If IsDBNull(mDset.Fields("DtInicDireito").Value) Then
            mDtInicDireito = ""
        Else
            mDtInicDireito = CStr(mDset.Fields("DtInicDireito").Value)
        End If
        If IsDBNull(mDset.Fields("Valor").Value) Then
            mValor = 0.0#
        Else
            ' Valor is passed through CR_fFormataValor, instead of using the raw
            ' field value directly.
            mValor = oLib.CR_fFormataValor(mDset.Fields("Valor").Value)
        End If
        If IsDBNull(mDset.Fields("Intervalo").Value) Then
            mIntervalo = 0
        Else
            mIntervalo = CShort(mDset.Fields("Intervalo").Value)
        End If
        If IsDBNull(mDset.Fields("Baixadas").Value) Then
            mBaixadas = 0
        Else
            mBaixadas = CShort(mDset.Fields("Baixadas").Value)
        End If
        If IsDBNull(mDset.Fields("Observacao1").Value) Then
            mObservacao1 = ""
        Else
            mObservacao1 = CStr(mDset.Fields("Observacao1").Value)
        End If
        If IsDBNull(mDset.Fields("Observacao2").Value) Then
            mObservacao2 = ""
        Else
            mObservacao2 = CStr(mDset.Fields("Observacao2").Value)
        End If
        If IsDBNull(mDset.Fields("Observacao3").Value) Then
            mObservacao3 = ""
        Else
            mObservacao3 = CStr(mDset.Fields("Observacao3").Value)
        End If
        If IsDBNull(mDset.Fields("Observacao4").Value) Then
            mObservacao4 = ""
        Else
            mObservacao4 = CStr(mDset.Fields("Observacao4").Value)
        End If
        If IsDBNull(mDset.Fields("DiasUteis").Value) Then
            mDiasUteis = 0
        Else
            mDiasUteis = CShort(mDset.Fields("DiasUteis").Value)
        End If
        mRetorno = 0

        Exit Sub

Trata_Erro:

        Call oErr.CR_ExibeErros(Err.Number, Err.Description, vbCritical, "Método: MoveDados", 0)
        mRetorno = 2

    End Sub

    ''' <summary>
    ''' Deletes every row with the current CodPessoa and requires no prior BuscaChave. It does not
    ''' check mCnx or mTipoBanco first, so a missing connection surfaces as a run-time error handled
    ''' below with Retorno 2.
    ''' </summary>
    Public Sub Exclui()

        On Error GoTo Trata_Erro

        Dim sSQL As String

        sSQL = "DELETE FROM BXD_BAIXADA"
        sSQL = sSQL & " WHERE "
        sSQL = sSQL & " CodPessoa = %" & CStr(mCodPessoa)

        With oSQL
            If .CR_Traduz(sSQL, False) Then
                mCnx.Execute(.CR_SQLGerado, , -1)
            Else
                Call oErr.CR_ExibeErros(1019, .CR_MsgErro & vbNewLine & .CR_SQLGerado, vbCritical, "Método: Exclui", 0)
                mRetorno = 2
                Exit Sub
            End If
        End With

        mRetorno = 0

        Exit Sub

Trata_Erro:

        Call oErr.CR_ExibeErros(Err.Number, Err.Description, vbCritical, "Método: Exclui", 0)
        mRetorno = 2

    End Sub

    ''' <summary>
    ''' Advances the recordset MontaSet opened and loads the next row. Retorno is 1 when there is no
    ''' recordset or the walk has passed the last row; otherwise sMoveDados sets it.
    ''' </summary>
    Public Sub LeProximo()

        ' Errors raised directly here are not reported; sMoveDados still reports its own through
        ' its handler.
        On Error Resume Next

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

        Exit Sub

    End Sub

    Private Sub Class_Initialize_VB6()
    End Sub
    ''' <summary>
    ''' mTipoBanco starts at -1 so that queries are rejected until BDClasse is set; text fields
    ''' start empty and numeric fields at 0.
    ''' </summary>
    Sub New()
        MyBase.New()

        mChaveExiste = False

        mBuscaChave = False
        mCnx = Nothing
        mDset = Nothing
        mTipoBanco = -1

        mTpBenef = ""
        mObservacao1 = ""
        mObservacao2 = ""
        mObservacao3 = ""
        mObservacao4 = ""

        Class_Initialize_VB6()
    End Sub
    ''' <summary>
    ''' Closes the recordset if it is open and drops both references; errors during cleanup are
    ''' ignored.
    ''' </summary>
    Private Sub Class_Terminate_VB6()

        On Error Resume Next
        If Not mDset Is Nothing Then
            If mDset.State = ObjectStateEnum.adStateOpen Then mDset.Close()
        End If
        mDset = Nothing
        mCnx = Nothing
        Exit Sub

    End Sub

#Region "IDisposable Support"

    ' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)
        ' The disposing flag is ignored. This closes the recordset and releases the recordset
        ' and connection references, but does not close the connection.
        Call Class_Terminate_VB6()
    End Sub

    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

End Class
