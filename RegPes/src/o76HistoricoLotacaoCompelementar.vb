Imports ADODB
Imports VB = Microsoft.VisualBasic
Friend Class o76HistoricoLotacaoCompelementar
    Implements IDisposable

    Private Const ctObj = "o76HistoricoLotacaoCompelementar"

    ''' <summary>
    ''' Connection supplied by the caller through BDConexao; every query and command in this class
    ''' runs on it.
    ''' </summary>
    Private mCnx As ADODB.Connection = Nothing
    ''' <summary>
    ''' Recordset opened by MontaSet and walked by LeProximo; MoveDados copies its current row into
    ''' the key and observation fields.
    ''' </summary>
    Private mRst As ADODB.Recordset = Nothing
    ''' <summary>
    ''' Status of the last operation, read through Retorno: 0 means success or a row was loaded, 1
    ''' means no row, and 2, 15 or 45 mean failure, depending on the method.
    ''' </summary>
    Private mRetorno As Integer
    Private mTotalSet As Boolean
    Private mOrdemSet As Short
    ''' <summary>
    ''' -1 means BDClasse was never set; MontaSet refuses to query until it has another value.
    ''' </summary>
    Private mTipoBanco As Short = -1

    Private mCustomID As String = ""
    Private mCodPessoa As Integer
    ''' <summary>
    ''' Kept as text and appended unchanged after the @ marker in every WHERE clause and in the
    ''' INSERT.
    ''' </summary>
    Private mDataEntrada As String
    Private mCodLotacao As String = ""
    Private mObservacao01 As String = ""

    Public Property CustomID() As String
        Get
            CustomID = mCustomID
        End Get
        Set(ByVal vData As String)
            mCustomID = vData
        End Set
    End Property

    Public Property CodPessoa() As Integer
        Get
            CodPessoa = mCodPessoa
        End Get
        Set(ByVal vData As Integer)
            mCodPessoa = vData
        End Set
    End Property

    Public Property DataEntrada() As String
        Get
            DataEntrada = mDataEntrada
        End Get
        Set(ByVal vData As String)
            mDataEntrada = vData
        End Set
    End Property

    Public Property CodLotacao() As String
        Get
            CodLotacao = mCodLotacao
        End Get
        Set(ByVal vData As String)
            mCodLotacao = vData
        End Set
    End Property

    Public Property Observacao01() As String
        Get
            Observacao01 = mObservacao01
        End Get
        Set(ByVal vData As String)
            mObservacao01 = vData
        End Set
    End Property

    Public Property BDConexao() As ADODB.Connection
        Get
            BDConexao = mCnx
        End Get

        Set(ByVal vData As ADODB.Connection)
            ' The new Connection is replaced at once by the caller's object, so the class uses the
            ' caller's connection rather than one of its own; setting it also turns mTotalSet on.
            mCnx = New ADODB.Connection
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

    ''' <summary>
    ''' Updates only hltObservacao01 for the row identified by CodPessoa, DataEntrada and
    ''' CodLotacao; Retorno becomes 0 on success, 2 if CR_Traduz rejects the text and 45 on a
    ''' runtime error.
    ''' </summary>
    Public Sub Edita()
        Dim mSQL As String
        Dim oSQL As CRSql80.CRSql
        On Error GoTo TrataErro
        mSQL = "UPDATE HIST_LOTACAO_COMPLEMENTO SET "
        ' Values are tagged by type (% for the number, @ for the date, $[...] for text), and
        ' CR_Traduz turns this tagged text into the SQL string in CR_SQLGerado, which is what gets
        ' executed.
        mSQL = mSQL & "hltObservacao01 = $[" & mObservacao01 & "]"
        mSQL = mSQL & " WHERE "
        mSQL = mSQL & "hltCodPessoa = %" & CStr(mCodPessoa)
        mSQL = mSQL & " AND "
        mSQL = mSQL & "hltDataEntrada = @" & mDataEntrada
        mSQL = mSQL & " AND "
        mSQL = mSQL & "hltCodLotacao = $[" & mCodLotacao & "]"
        oSQL = CR77Lib.oSQL
        ' When translation fails, the translator's message and generated text are shown under code
        ' 1019 and nothing is executed.
        If oSQL.CR_Traduz(mSQL, False) Then
            mCnx.Execute(oSQL.CR_SQLGerado)
            mRetorno = 0
        Else
            Call CR77Lib.oErr.CR_ExibeErros(1019, oSQL.CR_MsgErro & VB.Constants.vbCrLf & oSQL.CR_SQLGerado, VB.Constants.vbCritical, _
            "Método: Edita", VB.Constants.vbOKOnly)
            mRetorno = 2
        End If
        oSQL = Nothing
        Exit Sub
TrataErro:
        Call CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, VB.Constants.vbCritical, "Método: Edita", VB.Constants.vbOKOnly)
        mRetorno = 45
        Exit Sub
    End Sub

    ''' <summary>
    ''' Deletes the row matching the same three-column key used by Edita and MontaSet.
    ''' </summary>
    Public Sub Exclui()
        Dim mSQL As String
        Dim oSQL As CRSql80.CRSql
        On Error GoTo TrataErro


        mSQL = "DELETE FROM HIST_LOTACAO_COMPLEMENTO"

        ' Preset to 2 so that any path that does not reach the successful Execute leaves a failure
        ' status, including the translation-failure branch, which does not set it itself.
        mRetorno = 2

        mSQL = mSQL & " WHERE "
        mSQL = mSQL & "hltCodPessoa = %" & CStr(mCodPessoa)
        mSQL = mSQL & " AND "
        mSQL = mSQL & "hltDataEntrada = @" & mDataEntrada
        mSQL = mSQL & " AND "
        mSQL = mSQL & "hltCodLotacao = $[" & mCodLotacao & "]"

        oSQL = CR77Lib.oSQL
        If oSQL.CR_Traduz(mSQL, False) Then
            mCnx.Execute(oSQL.CR_SQLGerado)
            mRetorno = 0
        Else
            Call CR77Lib.oErr.CR_ExibeErros(1019, oSQL.CR_MsgErro & VB.Constants.vbCrLf & oSQL.CR_SQLGerado, VB.Constants.vbCritical, _
                                                  "Método: Exclui", VB.Constants.vbOKOnly)
        End If
        oSQL = Nothing
        Exit Sub
TrataErro:
        Call CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, VB.Constants.vbCritical, "Método: Exclui", VB.Constants.vbOKOnly)
        mRetorno = 2
        Exit Sub
    End Sub

    ''' <summary>
    ''' Inserts one row with the three key columns and the observation; Retorno becomes 0 on
    ''' success, 2 on translation failure and 15 on a runtime error.
    ''' </summary>
    Public Sub Inclui()
        Dim mSQL As String
        Dim oSQL As CRSql80.CRSql
        On Error GoTo TrataErro

        mSQL = "INSERT INTO HIST_LOTACAO_COMPLEMENTO "
        mSQL = mSQL & "("
        mSQL = mSQL & "hltCodPessoa,"
        mSQL = mSQL & "hltDataEntrada,"
        mSQL = mSQL & "hltCodLotacao,"
        mSQL = mSQL & "hltObservacao01"
        mSQL = mSQL & ")"
        mSQL = mSQL & " VALUES "
        mSQL = mSQL & "("
        mSQL = mSQL & "%" & CStr(mCodPessoa) & ","
        mSQL = mSQL & "@" & mDataEntrada & ","
        mSQL = mSQL & "$[" & mCodLotacao & "],"
        mSQL = mSQL & "$[" & mObservacao01 & "]"
        mSQL = mSQL & ")"

        oSQL = CR77Lib.oSQL
        If oSQL.CR_Traduz(mSQL, False) Then
            mCnx.Execute(oSQL.CR_SQLGerado)
            mRetorno = 0
        Else
            Call CR77Lib.oErr.CR_ExibeErros(1019, oSQL.CR_MsgErro & VB.Constants.vbCrLf & oSQL.CR_SQLGerado, VB.Constants.vbCritical, _
                                                  "Método: Inclui", VB.Constants.vbOKOnly)
            mRetorno = 2
        End If
        oSQL = Nothing
        Exit Sub

TrataErro:
        Call CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, VB.Constants.vbCritical, "Método: Inclui", VB.Constants.vbOKOnly)
        mRetorno = 15
        Exit Sub

    End Sub

    ''' <summary>
    ''' Advances the recordset opened by MontaSet: Retorno is 1 when there is no recordset or the
    ''' end is reached, otherwise MoveDados loads the row and sets 0, so callers can loop while
    ''' Retorno is 0. With On Error Resume Next, a failing MoveNext is not reported.
    ''' </summary>
    Public Sub LeProximo()
        On Error Resume Next
        If mRst Is Nothing Then
            mRetorno = 1
        Else
            mRst.MoveNext()
            If mRst.EOF Then
                mRetorno = 1
            Else
                Call MoveDados()
            End If
        End If
        Exit Sub
    End Sub

    ''' <summary>
    ''' Reads the row for the current key; BDConexao and BDClasse must be set first, otherwise error
    ''' 1002 or 1020 is shown and Retorno stays 2.
    ''' </summary>
    Public Sub MontaSet()
        Dim mSQL As String
        Dim oSQL As CRSql80.CRSql
        On Error GoTo TrataErro
        mSQL = ""

        mRetorno = 2

        If mCnx Is Nothing Then
            Call CR77Lib.oErr.CR_ExibeErros(1002, "", VB.Constants.vbOKOnly + VB.Constants.vbCritical, "Método: MontaSet", VB.Constants.vbOK)
        ElseIf mTipoBanco = -1 Then
            Call CR77Lib.oErr.CR_ExibeErros(1020, "", VB.Constants.vbOKOnly + VB.Constants.vbCritical, "Método: MontaSet", VB.Constants.vbOK)
        Else
            ' A recordset left by a previous call is closed before being replaced, so repeated
            ' MontaSet calls do not leave it open.
            If Not mRst Is Nothing AndAlso mRst.State = ADODB.ObjectStateEnum.adStateOpen Then mRst.Close()
            mRst = Nothing
            mRst = New ADODB.Recordset

            mSQL = "SELECT *"
            mSQL = mSQL & " FROM "
            mSQL = mSQL & "HIST_LOTACAO_COMPLEMENTO"
            mSQL = mSQL & " WHERE "
            mSQL = mSQL & "hltCodPessoa = %" & CStr(mCodPessoa)
            mSQL = mSQL & " AND "
            mSQL = mSQL & "hltDataEntrada = @" & mDataEntrada
            mSQL = mSQL & " AND "
            mSQL = mSQL & "hltCodLotacao = $[" & mCodLotacao & "]"

            oSQL = CR77Lib.oSQL
            If oSQL.CR_Traduz(mSQL, False) Then
                ' Execute returns its own recordset, which replaces the one created just above.
                mRst = mCnx.Execute(oSQL.CR_SQLGerado)
                ' 1 means no row; MoveDados changes it to 0 after copying the first row, which
                ' also overwrites the key fields with the values read.
                mRetorno = 1
                If Not mRst.EOF Then
                    Call MoveDados()
                End If
            Else
                Call CR77Lib.oErr.CR_ExibeErros(1019, oSQL.CR_MsgErro & VB.Constants.vbCrLf & oSQL.CR_SQLGerado, VB.Constants.vbCritical, _
                                                  "Método: MontaSet", VB.Constants.vbOKOnly)
            End If
            oSQL = Nothing
        End If
        Exit Sub
TrataErro:
        Call CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, VB.Constants.vbCritical, "Método: MontaSet", VB.Constants.vbOKOnly)
        mRetorno = 2
        Exit Sub
    End Sub

    ''' <summary>
    ''' Copies the current row into the property fields; Retorno is 1 when there is no row and 0
    ''' once all four fields are copied.
    ''' </summary>
    Private Sub MoveDados()
        On Error GoTo trataerro
        mRetorno = 1

        If mRst Is Nothing Then Exit Sub

        If mRst.EOF Then Exit Sub

        ' Concatenating with 0 builds text such as "057" from a value of 57, which is then
        ' converted back to the Integer 57.
        mCodPessoa = 0 & mRst.Fields("hltCodPessoa").Value
        mDataEntrada = "" & mRst.Fields("hltDataEntrada").Value
        mCodLotacao = "" & mRst.Fields("hltCodLotacao").Value
        mObservacao01 = "" & mRst.Fields("hltObservacao01").Value
        mRetorno = 0
        Exit Sub
trataerro:
        Call CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, VB.Constants.vbCritical, "Método: MoveDados", VB.Constants.vbOKOnly)
        mRetorno = 2
        ' Resume Next continues at the statement after the one that failed, so the remaining
        ' fields are still copied and the final assignment can set Retorno back to 0.
        Resume Next
    End Sub

    Private Sub Class_Initialize_VB6()
    End Sub

    Private Sub Class_Terminate_VB6()
        On Error Resume Next
        ' Closes the recordset if it is open and drops both references; the connection itself is
        ' not closed, since it was supplied by the caller.
        If Not mRst Is Nothing AndAlso mRst.State = ADODB.ObjectStateEnum.adStateOpen Then mRst.Close()
        mRst = Nothing
        mCnx = Nothing
    End Sub

    Public Sub New()
        MyBase.New()
        Class_Initialize_VB6()
    End Sub

    ''' <summary>
    ''' Runs the same cleanup as Class_Terminate_VB6; the disposing flag is not consulted.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        Class_Terminate_VB6()
    End Sub

End Class
