Imports VB = Microsoft.VisualBasic
Imports VBLibrary
Class o77HistPerDescPJur

    Implements IDisposable
    Private Const ctObj As String = "o77HistPerDescPJur"

    ''' <summary>
    ''' Set by BuscaChave to whether a row with the current key exists; Salva reads it to choose
    ''' between INSERT and UPDATE.
    ''' </summary>
    Private mChaveExiste As Boolean = False
    ''' <summary>
    ''' Becomes True only after BuscaChave finishes its query; Salva refuses to run while it is
    ''' False, so BuscaChave must be called first.
    ''' </summary>
    Private mBuscaChave As Boolean = False
    Private mCnx As ADODB.Connection = Nothing
    ''' <summary>
    ''' Recordset opened by MontaSet and walked by LeProximo; sMoveDados copies its current row into
    ''' the column fields.
    ''' </summary>
    Private mDset As ADODB.Recordset = Nothing
    ''' <summary>
    ''' Status of the last operation: 0 means success, 1 means no row found or end of the recordset,
    ''' and 2 means an error that has already been reported through oErr.
    ''' </summary>
    Private mRetorno As Short
    ''' <summary>
    ''' When False, MontaSet filters by the full key; when True, it returns every row for the
    ''' person. Setting BDConexao also sets it to True.
    ''' </summary>
    Private mTotalSet As Boolean
    Private mOrdemSet As Short
    ''' <summary>
    ''' A value of -1 means BDClasse has not been set; MontaSet and BuscaChave stop with error 1020
    ''' while it stays -1.
    ''' </summary>
    Private mTipoBanco As Short = -1

    ''' <summary>
    ''' Code of the person, start date and period number together form the key used in every WHERE
    ''' clause of this class.
    ''' </summary>
    Private mhdJCodPessoa As Integer
    ''' <summary>
    ''' The date fields are Object so they can hold either a date or "" after a NULL is read; Salva
    ''' turns "" or a non-date into SQL NULL.
    ''' </summary>
    Private mhdJDataIniPA As Object
    Private mhdJDataFimPA As Object
    Private mhdJNroPeriodo As Short
    Private mhdJSaldo As Double
    Private mhdJDataIniPDesc As Object
    Private mhdJDataFimPDesc As Object
    Private mhdJObservacao1 As String = ""
    Private mhdJObservacao2 As String = ""
    Private mhdJCodEmpresa As String = ""
    Private mhdJNroFilial As Short
    Private mhdJCodLotacao As String = ""

    ''' <summary>
    ''' Each property below simply reads or writes one column field with no validation.
    ''' </summary>
    Public Property CodPessoa() As Integer
        Get
            CodPessoa = mhdJCodPessoa
        End Get
        Set(ByVal Value As Integer)
            mhdJCodPessoa = Value
        End Set
    End Property

    Public Property DataIniPA() As Object
        Get
            DataIniPA = mhdJDataIniPA
        End Get
        Set(ByVal Value As Object)
            mhdJDataIniPA = Value
        End Set
    End Property

    Public Property DataFimPA() As Object
        Get
            DataFimPA = mhdJDataFimPA
        End Get
        Set(ByVal Value As Object)
            mhdJDataFimPA = Value
        End Set
    End Property

    Public Property NroPeriodo() As Short
        Get
            NroPeriodo = mhdJNroPeriodo
        End Get
        Set(ByVal Value As Short)
            mhdJNroPeriodo = Value
        End Set
    End Property

    Public Property Saldo() As Double
        Get
            Saldo = mhdJSaldo
        End Get
        Set(ByVal Value As Double)
            mhdJSaldo = Value
        End Set
    End Property

    Public Property DataIniPDesc() As Object
        Get
            DataIniPDesc = mhdJDataIniPDesc
        End Get
        Set(ByVal Value As Object)
            mhdJDataIniPDesc = Value
        End Set
    End Property

    Public Property DataFimPDesc() As Object
        Get
            DataFimPDesc = mhdJDataFimPDesc
        End Get
        Set(ByVal Value As Object)
            mhdJDataFimPDesc = Value
        End Set
    End Property

    Public Property Observacao1() As String
        Get
            Observacao1 = mhdJObservacao1
        End Get
        Set(ByVal Value As String)
            mhdJObservacao1 = Value
        End Set
    End Property

    Public Property Observacao2() As String
        Get
            Observacao2 = mhdJObservacao2
        End Get
        Set(ByVal Value As String)
            mhdJObservacao2 = Value
        End Set
    End Property

    Public Property CodEmpresa() As String
        Get
            CodEmpresa = mhdJCodEmpresa
        End Get
        Set(ByVal Value As String)
            mhdJCodEmpresa = Value
        End Set
    End Property

    Public Property NroFilial() As Short
        Get
            NroFilial = mhdJNroFilial
        End Get
        Set(ByVal Value As Short)
            mhdJNroFilial = Value
        End Set
    End Property

    Public Property CodLotacao() As String
        Get
            CodLotacao = mhdJCodLotacao
        End Get
        Set(ByVal Value As String)
            mhdJCodLotacao = Value
        End Set
    End Property

    ''' <summary>
    ''' Stores the connection that all queries and commands run on, and switches TotalSet on. Set
    ''' TotalSet to False after this if MontaSet should fetch a single key.
    ''' </summary>
    Public WriteOnly Property BDConexao() As ADODB.Connection
        Set(ByVal Value As ADODB.Connection)
            mCnx = New ADODB.Connection
            mCnx = Value
            mTotalSet = True
        End Set
    End Property

    ''' <summary>
    ''' Read this after each call to learn the 0/1/2 outcome described for mRetorno.
    ''' </summary>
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

    ''' <summary>
    ''' Any value other than -1 satisfies the guard in MontaSet and BuscaChave.
    ''' </summary>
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
    ''' Opens mDset with the history rows for the current person and loads the first row into the
    ''' properties, leaving 0, 1 or 2 in Retorno.
    ''' </summary>
    Public Sub MontaSet()
        On Error GoTo Erro_MontaSet
        Dim s As String = ""
        If mCnx Is Nothing Then
            Call oErr.CR_ExibeErros(1002, "", vbCritical, "Método: " & "MontaSet", 1)
            mRetorno = 2
            Exit Sub
        End If
        If mTipoBanco = -1 Then
            Call oErr.CR_ExibeErros(1020, "", vbCritical, "Método: " & "MontaSet", 1)
            mRetorno = 2
            Exit Sub
        End If
        ' Closes a recordset left open by an earlier call before it is replaced, so repeated calls
        ' do not leave it open.
        If Not mDset Is Nothing Then
            If mDset.State <> ADODB.ObjectStateEnum.adStateClosed Then mDset.Close()
        End If
        mDset = Nothing
        mDset = New ADODB.Recordset

        ' For example, with CodPessoa 123, NroPeriodo 2 and TotalSet False, this builds "... WHERE
        ' hdJCodPessoa = %123 AND hdJDataIniPA = @<date> AND hdJNroPeriodo = %2" before the
        ' translation step.
        s = "SELECT * FROM HIST_PER_DESC_PJUR"
        s = s & " WHERE "
        s = s & " hdJCodPessoa = %" & CStr(mhdJCodPessoa)
        ' In single-key mode there is no ORDER BY; in full mode the newest start date and the
        ' highest period come first, which is the order LeProximo then follows.
        If Not mTotalSet Then
            s = s & " AND hdJDataIniPA = @" & mhdJDataIniPA
            s = s & " AND hdJNroPeriodo = %" & CStr(mhdJNroPeriodo)
        Else
            s = s & " ORDER BY hdJDataIniPA DESC, hdjNroPeriodo DESC"
        End If

        With oSQL
            ' CR_Traduz turns the marked SQL (% before integers, @ before dates, # before the
            ' balance, $[...] around text) into CR_SQLGerado; when it fails, the generated text is
            ' shown with the error.
            If Not .CR_Traduz(s, False) Then
                oErr.CR_ExibeErros(1019, .CR_MsgErro & vbNewLine & .CR_SQLGerado, vbCritical, "Método: " & "MontaSet", 0)
                mRetorno = 2
                Exit Sub
            End If
            mDset = mCnx.Execute(.CR_SQLGerado, , 0)
        End With

        ' An empty result is not an error: Retorno becomes 1 and the properties keep their
        ' previous values.
        If mDset.EOF Then
            mRetorno = 1
            Exit Sub
        End If

        ' Loads the first row; sMoveDados sets Retorno to 0 or 2.
        Call sMoveDados()
        Exit Sub
Erro_MontaSet:
        ' Any runtime error in this method is reported once and turns into Retorno 2.
        Call oErr.CR_ExibeErros(Err.Number, Err.Description, vbCritical, "Método: " & "MontaSet", 0)
        mRetorno = 2
    End Sub

    ''' <summary>
    ''' Runs a key-only SELECT on the current CodPessoa, DataIniPA and NroPeriodo and returns True
    ''' when a row exists. It also sets the two flags that Salva depends on; it does not change
    ''' Retorno.
    ''' </summary>
    Public Function BuscaChave() As Boolean
        On Error GoTo Erro_BuscaChave
        Dim s As String = ""
        Dim rs As ADODB.Recordset
        mBuscaChave = False
        BuscaChave = False
        If mCnx Is Nothing Then
            Call oErr.CR_ExibeErros(1002, "", vbCritical, "Método: " & "BuscaChave", 1)
            Exit Function
        End If
        If mTipoBanco = -1 Then
            Call oErr.CR_ExibeErros(1020, "", vbCritical, "Método: " & "BuscaChave", 1)
            Exit Function
        End If
        s = "SELECT * FROM HIST_PER_DESC_PJUR"
        s = s & " WHERE "
        s = s & " hdJCodPessoa = %" & CStr(mhdJCodPessoa)
        s = s & " AND hdJDataIniPA = @" & mhdJDataIniPA
        s = s & " AND hdJNroPeriodo = %" & CStr(mhdJNroPeriodo)
        With oSQL
            If Not .CR_Traduz(s, False) Then
                oErr.CR_ExibeErros(1019, .CR_MsgErro & vbNewLine & .CR_SQLGerado, vbCritical, "Método: " & "BuscaChave", 0)
                GoTo Sai_BuscaChave
            End If
            rs = mCnx.Execute(.CR_SQLGerado, , 0)
        End With
        ' Only the presence of a row matters here; no column values are copied into the
        ' properties.
        If rs.EOF Then
            mChaveExiste = False
            BuscaChave = False
        Else
            mChaveExiste = True
            BuscaChave = True
        End If
        ' Reached only when the query ran, so a translation failure or runtime error leaves Salva
        ' blocked.
        mBuscaChave = True
' Shared exit for success, translation failure and errors; it closes the temporary recordset so
' that nothing is left open.
Sai_BuscaChave:
        If Not rs Is Nothing Then
            If rs.State <> ADODB.ObjectStateEnum.adStateClosed Then rs.Close()
        End If
        rs = Nothing
        Exit Function
Erro_BuscaChave:
        Call oErr.CR_ExibeErros(Err.Number, Err.Description, vbCritical, "Método: " & "BuscaChave", 0)
        mBuscaChave = False
        BuscaChave = False
        ' Resume is needed rather than Exit so that the cleanup below the label still runs after
        ' an error.
        Resume Sai_BuscaChave
    End Function

    ''' <summary>
    ''' Writes the current properties to the table. pModo 1 means a new record and any other value
    ''' means changing an existing one. This must follow a BuscaChave on the same key.
    ''' </summary>
    Public Sub Salva(ByVal pModo As Short)
        On Error GoTo Erro_Salva
        Dim s As String = ""
        If Not mBuscaChave Then
            Call oErr.CR_ExibeErros(1024, "", vbCritical, "Método: " & "Salva", 1)
            mRetorno = 2
            Exit Sub
        End If
        Dim pOper As Short
        ' With a row found, pModo 0 gives an UPDATE and pModo 1 gives error 15. With no row, pModo
        ' 1 gives an INSERT and other values give error 45.
        If mChaveExiste Then
            If pModo <> 1 Then
                pOper = 0
            Else
                Call oErr.CR_ExibeErros(15, "", vbCritical, "Método: " & "Salva", 0)
                mRetorno = 2
                Exit Sub
            End If
        Else
            If pModo = 1 Then
                pOper = 1
            Else
                Call oErr.CR_ExibeErros(45, "", vbCritical, "Método: " & "Salva", 0)
                mRetorno = 2
                Exit Sub
            End If
        End If

' This label is the retry point for the error handler; pOper was set above it, so a retry rebuilds
' the same kind of statement.
Grava_Salva:
        If pOper = 1 Then
            ' The INSERT lists all twelve columns, and the values follow in that order.
            s = "INSERT INTO HIST_PER_DESC_PJUR("
            s = s & "hdJCodPessoa,"
            s = s & "hdJDataIniPA,"
            s = s & "hdJDataFimPA,"
            s = s & "hdJNroPeriodo,"
            s = s & "hdJSaldo,"
            s = s & "hdJDataIniPDesc,"
            s = s & "hdJDataFimPDesc,"
            s = s & "hdJObservacao1,"
            s = s & "hdJObservacao2,"
            s = s & "hdJCodEmpresa,"
            s = s & "hdJNroFilial,"
            s = s & "hdJCodLotacao)"
            s = s & " VALUES ("
            s = s & "%" & CStr(mhdJCodPessoa) & ","
            ' Trim of an empty or NULL-derived date gives "", which is written as NULL instead of
            ' an @ date marker.
            If VB.Trim(mhdJDataIniPA) = "" Then
                s = s & "NULL,"
            Else
                s = s & "@" & mhdJDataIniPA & ","
            End If
            If VB.Trim(mhdJDataFimPA) = "" Then
                s = s & "NULL,"
            Else
                s = s & "@" & mhdJDataFimPA & ","
            End If
            s = s & "%" & CStr(mhdJNroPeriodo) & ","
            s = s & "#" & CStr(mhdJSaldo) & ","
            If VB.Trim(mhdJDataIniPDesc) = "" Then
                s = s & "NULL,"
            Else
                s = s & "@" & mhdJDataIniPDesc & ","
            End If
            If VB.Trim(mhdJDataFimPDesc) = "" Then
                s = s & "NULL,"
            Else
                s = s & "@" & mhdJDataFimPDesc & ","
            End If
            ' Text values go inside $[...] so that CR_Traduz can quote them; the balance uses #
            ' and the integers use %.
            s = s & "$[" & mhdJObservacao1 & "],"
            s = s & "$[" & mhdJObservacao2 & "],"
            s = s & "$[" & mhdJCodEmpresa & "],"
            s = s & "%" & CStr(mhdJNroFilial) & ","
            s = s & "$[" & mhdJCodLotacao & "])"
        Else
            ' The UPDATE leaves out the three key columns because they identify the row in the
            ' WHERE clause and are never changed.
            s = "UPDATE HIST_PER_DESC_PJUR SET "
            ' The UPDATE uses IsDate6 instead of a blank check, so any value that is not a date,
            ' not only "", is stored as NULL.
            If Not VB6Methods.IsDate6(mhdJDataFimPA) Then
                s = s & "hdJDataFimPA = NULL,"
            Else
                s = s & "hdJDataFimPA = @" & mhdJDataFimPA & ","
            End If
            s = s & "hdJSaldo = #" & CStr(mhdJSaldo) & ","
            If Not VB6Methods.IsDate6(mhdJDataIniPDesc) Then
                s = s & "hdJDataIniPDesc = NULL,"
            Else
                s = s & "hdJDataIniPDesc = @" & mhdJDataIniPDesc & ","
            End If
            If Not VB6Methods.IsDate6(mhdJDataFimPDesc) Then
                s = s & "hdJDataFimPDesc = NULL,"
            Else
                s = s & "hdJDataFimPDesc = @" & mhdJDataFimPDesc & ","
            End If
            s = s & "hdJObservacao1 =$[" & mhdJObservacao1 & "],"
            s = s & "hdJObservacao2 =$[" & mhdJObservacao2 & "],"
            s = s & "hdJCodEmpresa =$[" & mhdJCodEmpresa & "],"
            s = s & "hdJNroFilial = %" & CStr(mhdJNroFilial) & ","
            s = s & "hdJCodLotacao =$[" & mhdJCodLotacao & "]"
            s = s & " WHERE "
            s = s & " hdJCodPessoa = %" & CStr(mhdJCodPessoa)
            s = s & " AND hdJDataIniPA = @" & mhdJDataIniPA
            s = s & " AND hdJNroPeriodo = %" & CStr(mhdJNroPeriodo)
        End If

        With oSQL
            If Not .CR_Traduz(s, False) Then
                oErr.CR_ExibeErros(1019, .CR_MsgErro & vbNewLine & .CR_SQLGerado, vbCritical, "Método: " & "Salva", 0)
                mRetorno = 2
                Exit Sub
            End If
            ' The command result is not checked; Retorno becomes 0 once Execute returns without
            ' raising an error.
            mCnx.Execute(.CR_SQLGerado, , ADODB.CommandTypeEnum.adCmdUnspecified)
        End With

        mRetorno = 0
Sai_Salva:
        Exit Sub
Erro_Salva:
        ' When the handler returns 4, the statement is rebuilt and executed again from
        ' Grava_Salva; any other answer ends with Retorno 2.
        Select Case oErr.CR_ExibeErros(Err.Number, Err.Description, vbCritical, "Método: " & "Salva", 0)
            Case 4
                Resume Grava_Salva
        End Select
        mRetorno = 2
        Resume Sai_Salva
    End Sub

    ''' <summary>
    ''' Copies the current row of mDset into the fields, replacing NULL with 0 for numbers and ""
    ''' for text and dates, so that Salva can later write the nulls back.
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


        If VB6VariantMethods.IsNull6(mDset.Fields("hdJCodPessoa").Value) Then
            mhdJCodPessoa = 0
        Else
            mhdJCodPessoa = mDset.Fields("hdJCodPessoa").Value
        End If

        ' A NULL start date becomes "", which makes any later key query built from it contain an
        ' empty date value.
        If VB6VariantMethods.IsNull6(mDset.Fields("hdJDataIniPA").Value) Then
            mhdJDataIniPA = ""
        Else
            mhdJDataIniPA = mDset.Fields("hdJDataIniPA").Value
        End If

        If VB6VariantMethods.IsNull6(mDset.Fields("hdJDataFimPA").Value) Then
            mhdJDataFimPA = ""
        Else
            mhdJDataFimPA = mDset.Fields("hdJDataFimPA").Value
        End If

        If VB6VariantMethods.IsNull6(mDset.Fields("hdJNroPeriodo").Value) Then
            mhdJNroPeriodo = 0
        Else
            mhdJNroPeriodo = mDset.Fields("hdJNroPeriodo").Value
        End If

        If VB6VariantMethods.IsNull6(mDset.Fields("hdJSaldo").Value) Then
            mhdJSaldo = 0
        Else
            ' The balance is passed to oLib.CR_fFormataValor as the Field object, not as its raw
            ' Value, before it is stored as a Double.
            mhdJSaldo = oLib.CR_fFormataValor(mDset.Fields("hdJSaldo"))
        End If

        If VB6VariantMethods.IsNull6(mDset.Fields("hdJDataIniPDesc").Value) Then
            mhdJDataIniPDesc = ""
        Else
            mhdJDataIniPDesc = mDset.Fields("hdJDataIniPDesc").Value
        End If

        If VB6VariantMethods.IsNull6(mDset.Fields("hdJDataFimPDesc").Value) Then
            mhdJDataFimPDesc = ""
        Else
            mhdJDataFimPDesc = mDset.Fields("hdJDataFimPDesc").Value
        End If

        If VB6VariantMethods.IsNull6(mDset.Fields("hdJObservacao1").Value) Then
            mhdJObservacao1 = ""
        Else
            mhdJObservacao1 = mDset.Fields("hdJObservacao1").Value
        End If

        If VB6VariantMethods.IsNull6(mDset.Fields("hdJObservacao2").Value) Then
            mhdJObservacao2 = ""
        Else
            mhdJObservacao2 = mDset.Fields("hdJObservacao2").Value
        End If

        If VB6VariantMethods.IsNull6(mDset.Fields("hdJCodEmpresa").Value) Then
            mhdJCodEmpresa = ""
        Else
            mhdJCodEmpresa = mDset.Fields("hdJCodEmpresa").Value
        End If

        If VB6VariantMethods.IsNull6(mDset.Fields("hdJNroFilial").Value) Then
            mhdJNroFilial = 0
        Else
            mhdJNroFilial = mDset.Fields("hdJNroFilial").Value
        End If

        If VB6VariantMethods.IsNull6(mDset.Fields("hdJCodLotacao").Value) Then
            mhdJCodLotacao = ""
        Else
            mhdJCodLotacao = mDset.Fields("hdJCodLotacao").Value
        End If

        ' Retorno 0 here is what MontaSet and LeProximo leave behind after a successful load.
        mRetorno = 0
        Exit Sub
Erro_MoveDados:
        Call oErr.CR_ExibeErros(Err.Number, Err.Description, vbCritical, "Método: " & "MoveDados", 0)
        mRetorno = 2
    End Sub

    ''' <summary>
    ''' Deletes the row that matches the current key fields; BuscaChave is not needed first, and a
    ''' key with no match still runs the DELETE.
    ''' </summary>
    Public Sub Exclui()
        On Error GoTo Erro_Exclui
        Dim s As String = ""

        s = "DELETE FROM HIST_PER_DESC_PJUR"
        s = s & " WHERE "
        s = s & " hdJCodPessoa = %" & CStr(mhdJCodPessoa)
        s = s & " AND hdJDataIniPA = @" & mhdJDataIniPA
        s = s & " AND hdJNroPeriodo = %" & CStr(mhdJNroPeriodo)

        With oSQL
            If Not .CR_Traduz(s, False) Then
                oErr.CR_ExibeErros(1019, .CR_MsgErro & vbNewLine & .CR_SQLGerado, vbCritical, "Método: " & "Exclui", 0)
                mRetorno = 2
                Exit Sub
            End If
            mCnx.Execute(.CR_SQLGerado, , ADODB.CommandTypeEnum.adCmdUnspecified)
        End With

        mRetorno = 0
        Exit Sub
Erro_Exclui:
        Call oErr.CR_ExibeErros(Err.Number, Err.Description, vbCritical, "Método: " & "Exclui", 0)
        mRetorno = 2
    End Sub

    ''' <summary>
    ''' Moves to the next row of the recordset that MontaSet opened and loads it, or sets Retorno 1
    ''' at the end; keep calling it while Retorno is 0.
    ''' </summary>
    Public Sub LeProximo()
        ' With Resume Next, errors from MoveNext or the EOF check are ignored here; sMoveDados
        ' still reports its own errors.
        On Error Resume Next
        If mDset Is Nothing Then
            mRetorno = 1
            Exit Sub
        End If
        mDset.MoveNext()
        If mDset.EOF Then
            mRetorno = 1
        Else
            Call sMoveDados()
        End If
    End Sub

    Private Sub Class_Initialize_VB6()
        'faz nada
    End Sub

    ''' <summary>
    ''' Closes the recordset if it is open and drops both object references; the connection is only
    ''' released here and is not closed.
    ''' </summary>
    Private Sub Class_Terminate_VB6()
        On Error Resume Next
        If Not mDset Is Nothing Then
            If mDset.State <> ADODB.ObjectStateEnum.adStateClosed Then mDset.Close()
        End If
        mDset = Nothing
        mCnx = Nothing
    End Sub

    Public Sub New()
        MyBase.New()
        Class_Initialize_VB6()
    End Sub

    ''' <summary>
    ''' Dispose runs the termination cleanup and suppresses finalization, so the recordset should be
    ''' disposed of once the caller is done with this object.
    ''' </summary>
    Public Overloads Sub Dispose() Implements System.IDisposable.Dispose
        Me.Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    ''' <summary>
    ''' The cleanup runs whatever the value of disposing is.
    ''' </summary>
    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        Call Class_Terminate_VB6()
    End Sub

End Class
