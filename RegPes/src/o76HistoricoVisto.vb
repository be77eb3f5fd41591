Imports VB = Microsoft.VisualBasic
Friend Class o76HistoricoVisto
    Implements IDisposable

    Private Const ctObj = "o76HistoricoVisto"
    ''' <summary>
    ''' Set by BuscaChave to whether a row with the current CodPessoa, VectoVisto and TpVisto
    ''' exists; Salva uses it to choose between INSERT and UPDATE.
    ''' </summary>
    Private mChaveExiste As Boolean = False
    ''' <summary>
    ''' True only after BuscaChave has run its query without error; Salva refuses to run without it.
    ''' Nothing resets it after Salva, so a later Salva reuses the last lookup.
    ''' </summary>
    Private mBuscaChave As Boolean = False
    Private mCnx As ADODB.Connection = Nothing
    Private mDset As ADODB.Recordset = Nothing
    Private mRetorno As Short
    ''' <summary>
    ''' Chooses what MontaSet reads: False reads the single row for the full key, True reads every
    ''' row for the person. Setting BDConexao turns it on, so TotalSet = False must be assigned
    ''' after the connection.
    ''' </summary>
    Private mTotalSet As Boolean

    Private mOrdemSet As Short
    Private mTipoBanco As Short = -1

    Private mohsCodPessoa As Integer
    ''' <summary>
    ''' Declared as Object and concatenated directly after the @ marker; a blank value is written as
    ''' NULL by the INSERT in Salva, and sMoveDados stores "" when the column is null.
    ''' </summary>
    Private mohsVectoVisto As Object
    Private mohsTpVisto As Short
    Private mohsNroVisto As String = ""

    Public Property CodPessoa() As Integer
        Get
            CodPessoa = mohsCodPessoa
        End Get
        Set(ByVal vData As Integer)
            mohsCodPessoa = vData
        End Set
    End Property
    Public Property VectoVisto() As Object
        Get
            VectoVisto = mohsVectoVisto
        End Get
        Set(ByVal vData As Object)
            mohsVectoVisto = vData
        End Set
    End Property
    Public Property TpVisto() As Short
        Get
            TpVisto = mohsTpVisto
        End Get
        Set(ByVal vData As Short)
            mohsTpVisto = vData
        End Set
    End Property
    Public Property NroVisto() As String
        Get
            NroVisto = mohsNroVisto
        End Get
        Set(ByVal vData As String)
            mohsNroVisto = vData
        End Set
    End Property

    Public Property BDConexao() As ADODB.Connection
        Get
            BDConexao = mCnx
        End Get
        Set(ByVal Value As ADODB.Connection)
            ' The caller's connection replaces the new object at once; assigning it also sets
            ' mTotalSet to True as a side effect.
            mCnx = New ADODB.Connection
            mCnx = Value
            mTotalSet = True
        End Set
    End Property

    Public ReadOnly Property Retorno() As Short
        Get
            Retorno = mRetorno
        End Get
    End Property
    Public WriteOnly Property TotalSet() As Boolean
        Set(ByVal Value As Boolean)
            mTotalSet = Value
        End Set
    End Property
    Public WriteOnly Property BDClasse() As Short
        Set(ByVal Value As Short)
            mTipoBanco = Value
        End Set
    End Property
    Public WriteOnly Property OrdemSet() As Short
        Set(ByVal Value As Short)
            mOrdemSet = Value
        End Set
    End Property
    ''' <summary>
    ''' Requires BDConexao and BDClasse, like BuscaChave; Retorno becomes 1 when no row matches, 0
    ''' after sMoveDados loads the first row, and 2 on any error.
    ''' </summary>
    Public Sub MontaSet()
        Dim mSql As String = ""
        On Error GoTo trataerro
        If mCnx Is Nothing Then
            Call CR77Lib.oErr.CR_ExibeErros(1002, "", VB.Constants.vbOKOnly + VB.Constants.vbCritical, "Método: MontaSet", VB.Constants.vbOK)
            mRetorno = 2
        Else
            If mTipoBanco = -1 Then
                Call CR77Lib.oErr.CR_ExibeErros(1020, "", VB.Constants.vbOKOnly + VB.Constants.vbCritical, "Método: MontaSet", VB.Constants.vbOK)
                mRetorno = 2
            Else
                If mDset IsNot Nothing AndAlso mDset.State = ADODB.ObjectStateEnum.adStateOpen Then mDset.Close()
                mDset = Nothing
                mDset = New ADODB.Recordset

                mSql = "SELECT * FROM CST_ORC_HISTORICO"
                mSql = mSql & " WHERE "
                mSql = mSql & " ohsCodPessoa = %" & CStr(mohsCodPessoa)

                ' Example: with CodPessoa 10 and TotalSet False, the query also filters on
                ' VectoVisto and TpVisto; with TotalSet True, it returns every row for person 10
                ' sorted by VectoVisto and then TpVisto, to be read further with LeProximo.
                If mTotalSet = False Then
                    mSql = mSql & " AND ohsVectoVisto = @" & mohsVectoVisto
                    mSql = mSql & " AND ohsTpVisto = %" & mohsTpVisto
                Else
                    mSql = mSql & " ORDER BY ohsVectoVisto ASC, ohsTpVisto ASC"
                End If

                Dim oSQL As CRSql80.CRSql
                oSQL = CR77Lib.oSQL
                If oSQL.CR_Traduz(mSql, False) Then
                    mDset = mCnx.Execute(oSQL.CR_SQLGerado)
                Else
                    Call CR77Lib.oErr.CR_ExibeErros(1019, oSQL.CR_MsgErro & VB.Constants.vbCrLf & oSQL.CR_SQLGerado, VB.Constants.vbCritical, _
                                                      "Método: MontaSet", VB.Constants.vbOKOnly)
                    mRetorno = 2
                    Exit Sub
                End If
                oSQL = Nothing
                If mDset.EOF Then
                    mRetorno = 1
                Else
                    Call sMoveDados()
                End If
            End If
        End If
        Exit Sub
trataerro:
        ' This handler has no Resume: it shows the error, sets 2 and falls out of the Sub.
        Call CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, VB.Constants.vbCritical, "Método: MontaSet", VB.Constants.vbOKOnly)
        mRetorno = 2

    End Sub


    ''' <summary>
    ''' Looks up the full key and records the outcome in mChaveExiste and mBuscaChave for Salva. The
    ''' returned value ends up True whenever the query ran, whether or not a row matched; it is
    ''' False only when a check, the translation or the query fails.
    ''' </summary>
    Public Function BuscaChave() As Boolean
        ' Teriam que verificar o Count e, se for > 0, o indice existe

        Dim mSql As String = ""
        Dim rst As ADODB.Recordset

        On Error GoTo trataerro

        ' Both flags start out false, so a failed lookup leaves Salva blocked.
        mBuscaChave = False

        BuscaChave = False

        If mCnx Is Nothing Then
            Call CR77Lib.oErr.CR_ExibeErros(1002, "", VB.Constants.vbOKOnly + VB.Constants.vbCritical, "Método: BuscaChave", VB.Constants.vbOK)
            Exit Function
        End If
        If mTipoBanco = -1 Then
            Call CR77Lib.oErr.CR_ExibeErros(1020, "", VB.Constants.vbOKOnly + VB.Constants.vbCritical, "Método: BuscaChave", VB.Constants.vbOK)
            Exit Function
        End If

        mSql = "SELECT * FROM CST_ORC_HISTORICO"
        mSql = mSql & " WHERE "
        mSql = mSql & " ohsCodPessoa = %" & CStr(mohsCodPessoa)

        mSql = mSql & " AND ohsVectoVisto = @" & mohsVectoVisto
        mSql = mSql & " AND ohsTpVisto = %" & mohsTpVisto

        Dim oSQL As CRSql80.CRSql
        oSQL = CR77Lib.oSQL
        If oSQL.CR_Traduz(mSql, False) Then
            rst = mCnx.Execute(oSQL.CR_SQLGerado)
        Else
            Call CR77Lib.oErr.CR_ExibeErros(1019, oSQL.CR_MsgErro & VB.Constants.vbCrLf & oSQL.CR_SQLGerado, VB.Constants.vbCritical, _
                                                  "Método: BuscaChave", VB.Constants.vbOKOnly)
            ' Jumping to Saida skips the flag updates, so mBuscaChave stays False and the function
            ' returns False.
            GoTo Saida
        End If
        oSQL = Nothing
        If rst.EOF Then
            mChaveExiste = False
            BuscaChave = False
        Else
            mChaveExiste = True
            BuscaChave = True
        End If

        mBuscaChave = True
        BuscaChave = True
Saida:
        ' rst is only a local probe; it is closed here on every exit path, including after an
        ' error through Resume Saida.
        If rst IsNot Nothing AndAlso rst.State = ADODB.ObjectStateEnum.adStateOpen Then rst.Close()
        rst = Nothing
        Exit Function
trataerro:
        Call CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, VB.Constants.vbCritical, "Método: BuscaChave", VB.Constants.vbOKOnly)
        mBuscaChave = False
        BuscaChave = False
        Resume Saida
    End Function

    ''' <summary>
    ''' pModo 1 inserts and any other value updates. A missing key with pModo 1 gives an INSERT, and
    ''' an existing key with another pModo gives an UPDATE; a missing key with another pModo shows
    ''' error 45, and an existing key with pModo 1 shows error 15, both leaving Retorno at 2.
    ''' </summary>
    Public Sub Salva(ByVal pModo As Short)
        Dim mSql As String = ""
        Dim i As Short
        On Error GoTo trataerro

        ' BuscaChave must have completed for the current key before Salva is called; otherwise
        ' error 1024 is shown.
        If Not mBuscaChave Then
            Call CR77Lib.oErr.CR_ExibeErros(1024, "", VB.Constants.vbOKOnly + VB.Constants.vbCritical, "Método: Salva", VB.Constants.vbOK)
            mRetorno = 2
            Exit Sub
        End If

        If Not mChaveExiste Then
            If pModo = 1 Then
                i = 1
            Else
                Call CR77Lib.oErr.CR_ExibeErros(45, "", VB.Constants.vbOKOnly + VB.Constants.vbCritical, "Método: Salva", VB.Constants.vbOKOnly)
                mRetorno = 2
                Exit Sub
            End If
        Else
            If pModo = 1 Then
                Call CR77Lib.oErr.CR_ExibeErros(15, "", VB.Constants.vbOKOnly + VB.Constants.vbCritical, "Método: Salva", VB.Constants.vbOKOnly)
                mRetorno = 2
                Exit Sub
            Else
                i = 0
            End If
        End If

        ' i = 1 selects the INSERT, i = 0 the UPDATE.
        If i = 1 Then
            mSql = "INSERT INTO CST_ORC_HISTORICO("
            mSql = mSql & "ohsCodPessoa,"
            mSql = mSql & "ohsVectoVisto,"
            mSql = mSql & "ohsTpVisto,"
            mSql = mSql & "ohsNroVisto)"

            mSql = mSql & " VALUES ("
            mSql = mSql & "%" & CStr(mohsCodPessoa) & ","
            ' A blank VectoVisto is stored as NULL instead of being tagged with the @ date marker.
            If VB.Trim(mohsVectoVisto) = "" Then
                mSql = mSql & "NULL,"
            Else
                mSql = mSql & "@" & mohsVectoVisto & ","
            End If

            mSql = mSql & "%" & CStr(mohsTpVisto) & ","
            mSql = mSql & "$[" & mohsNroVisto & "])"
        Else
            ' The UPDATE changes only ohsNroVisto; the three key columns pick the row.
            mSql = "UPDATE CST_ORC_HISTORICO SET "
            mSql = mSql & " ohsNroVisto =$[" & mohsNroVisto & "]"

            mSql = mSql & " WHERE "
            mSql = mSql & " ohsCodPessoa = %" & CStr(mohsCodPessoa)
            mSql = mSql & " AND ohsVectoVisto = @" & mohsVectoVisto
            mSql = mSql & " AND ohsTpVisto = %" & mohsTpVisto

        End If

        Dim oSQL As CRSql80.CRSql
        oSQL = CR77Lib.oSQL
        If oSQL.CR_Traduz(mSql, False) Then
            mCnx.Execute(oSQL.CR_SQLGerado)
        Else
            Call CR77Lib.oErr.CR_ExibeErros(1019, oSQL.CR_MsgErro & VB.Constants.vbCrLf & oSQL.CR_SQLGerado, VB.Constants.vbCritical, _
               "Método: Salva", VB.Constants.vbOKOnly)
            mRetorno = 2
            Exit Sub
        End If
        oSQL = Nothing
        mRetorno = 0
Saida:
        Exit Sub
trataerro:
        ' CR_ExibeErros returns the user's choice: 4, the message-box value for Retry, re-runs the
        ' failing statement through Resume, and any other value sets 2 and leaves through Saida.
        Select Case CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, VB.Constants.vbCritical, "Método: Salva", VB.Constants.vbOKOnly)
            Case 4
                Resume
            Case Else
                mRetorno = 2
                Resume Saida

        End Select
    End Sub

    ''' <summary>
    ''' Copies the current row into the fields, replacing null columns with 0 or "", and sets
    ''' Retorno to 0; with no recordset, or at the end of the recordset, it sets 1.
    ''' </summary>
    Private Sub sMoveDados()
        On Error GoTo trataerro
        If mDset Is Nothing Then
            mRetorno = 1
            Exit Sub
        End If
        If mDset.EOF Then
            mRetorno = 1
            Exit Sub
        End If
        If IsDBNull(mDset.Fields("ohsCodPessoa").Value) Then
            mohsCodPessoa = 0
        Else
            mohsCodPessoa = mDset.Fields("ohsCodPessoa").Value
        End If
        If IsDBNull(mDset.Fields("ohsVectoVisto").Value) Then
            mohsVectoVisto = ""
        Else
            mohsVectoVisto = mDset.Fields("ohsVectoVisto").Value
        End If
        If IsDBNull(mDset.Fields("ohsTpVisto").Value) Then
            mohsTpVisto = 0
        Else
            mohsTpVisto = mDset.Fields("ohsTpVisto").Value
        End If
        If IsDBNull(mDset.Fields("ohsNroVisto").Value) Then
            mohsNroVisto = ""
        Else
            mohsNroVisto = mDset.Fields("ohsNroVisto").Value
        End If
        mRetorno = 0
        Exit Sub
trataerro:
        Call CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, VB.Constants.vbCritical, "Método: MoveDados", VB.Constants.vbOKOnly)
        mRetorno = 2
    End Sub

    ''' <summary>
    ''' Deletes the row for the full key; unlike Salva, it does not require BuscaChave, and the
    ''' DELETE runs whether or not a row matches.
    ''' </summary>
    Public Sub Exclui()
        Dim mSql As String = ""
        On Error GoTo trataerro

        mSql = "DELETE FROM CST_ORC_HISTORICO"
        mSql = mSql & " WHERE "
        mSql = mSql & " ohsCodPessoa = %" & CStr(mohsCodPessoa)
        mSql = mSql & " AND ohsVectoVisto = @" & mohsVectoVisto
        mSql = mSql & " AND ohsTpVisto = %" & mohsTpVisto

        Dim oSQL As CRSql80.CRSql
        oSQL = CR77Lib.oSQL
        If oSQL.CR_Traduz(mSql, False) Then
            mCnx.Execute(oSQL.CR_SQLGerado)
        Else
            Call CR77Lib.oErr.CR_ExibeErros(1019, oSQL.CR_MsgErro & VB.Constants.vbCrLf & oSQL.CR_SQLGerado, VB.Constants.vbCritical, _
                                                  "Método: Exclui", VB.Constants.vbOKOnly)
            mRetorno = 2
            Exit Sub

        End If
        oSQL = Nothing
        mRetorno = 0
        Exit Sub
trataerro:
        Call CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, VB.Constants.vbCritical, "Método: Exclui", VB.Constants.vbOKOnly)
        mRetorno = 2
    End Sub

    ''' <summary>
    ''' Steps through the rows opened by MontaSet, which matters when TotalSet is True: Retorno is 1
    ''' at the end or when there is no recordset, and 0 after sMoveDados loads a row. On Error
    ''' Resume Next leaves errors unreported.
    ''' </summary>
    Public Sub LeProximo()
        On Error Resume Next
        If mDset Is Nothing Then
            mRetorno = 1
        Else
            mDset.MoveNext()
            If mDset.EOF Then
                mRetorno = 1
            Else
                Call sMoveDados()
            End If
        End If
    End Sub
    Private Sub Class_Initialize_VB6()
    End Sub

    ''' <summary>
    ''' Closes the recordset if it is open and releases both references without closing the caller's
    ''' connection.
    ''' </summary>
    Private Sub Class_Terminate_VB6()
        On Error Resume Next
        If mDset IsNot Nothing AndAlso mDset.State = ADODB.ObjectStateEnum.adStateOpen Then mDset.Close()
        mDset = Nothing
        mCnx = Nothing
    End Sub

    Public Sub New()
        MyBase.New()
        Class_Initialize_VB6()
    End Sub

    ''' <summary>
    ''' Runs the Class_Terminate_VB6 cleanup through the overload, which ignores the disposing flag.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        Class_Terminate_VB6()
    End Sub

End Class
