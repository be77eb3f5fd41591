''' <summary>
''' Holds one row of table PESSOA_FIS_FUNC, keyed by pffCodPessoa, and moves its values between an
''' ADODB connection and private fields. The caller sets BD, and TipoBanco for date formatting, then
''' sets CodPessoa. It calls MontaSet to load the row through sMoveDados, or fills the fields and
''' calls Salva to insert or update the row. Operations report their outcome through Retorno: 0
''' success, 1 no row, 2 error, 15 or 45 for a mode conflict. The recordset kept in mvarDset is
''' shared by MontaSet, LeProximo, FechaSet and disposal. The flag set through idESMatrESocial4
''' decides whether the pffESMatrESocial and pffESMatrESocialTx columns are read and written.
''' </summary>
Friend Class oTransfPFF
    Implements IDisposable

    '--------------------------------------------------
    'oTransfPFF
    'Classe de Transferência para Pessoal
    'Pessoas Físicas - Complemento de Funcionário
    '--------------------------------------------------
    'Atributos Internos
    Private mvarCn As ADODB.Connection = Nothing
    ''' <summary>
    ''' Recordset left open by MontaSet so LeProximo can advance it; it is closed by FechaSet, by
    ''' the next MontaSet call, or on disposal.
    ''' </summary>
    Private mvarDset As ADODB.Recordset = Nothing
    ''' <summary>
    ''' Status of the last call: 0 success, 1 no current row, 2 error, 15 insert refused because the
    ''' row exists, 45 update refused because the row is missing.
    ''' </summary>
    Private mvarRetorno As Short
    Private mvarTotalSet As Boolean
    Private mvarTipoBanco As Short
    'Campos da Tabela
    Private mpffCodPessoa As Integer
    Private mpffNroRegistro As Integer
    ''' <summary>
    ''' Only filled by sMoveDados and exposed read-only; no statement built here writes pffCodCargo.
    ''' </summary>
    Private mpffCodCargo As String = ""
    Private mpffCodHorar As String = ""
    Private mpffCodSind As String = ""
    Private mpffESMatrESocial As Integer
    ''' <summary>
    ''' When True, Salva includes the two pffESMatrESocial columns and sMoveDados reads them; when
    ''' False, sMoveDados resets both fields to 0 and "".
    ''' </summary>
    Private mvarIdESMatrESocial4 As Boolean
    Private mpffESMatrESocialTx As String = ""
    ''' <summary>
    ''' These four values reach the database only in Salva's update branch; sMoveDados does not load
    ''' them, so after MontaSet they keep whatever the caller last set.
    ''' </summary>
    Private mpffESCNPJEmpregadorAnterior As String = ""
    Private mpffESMatriculaAnterior As String = ""
    ''' <summary>
    ''' Starts as Nothing; VB's Trim turns Nothing into "", so an unset value makes Salva write
    ''' NULL.
    ''' </summary>
    Private mpffESInicioVinculo As String
    Private mpffESTpAdmissao As Short

    Public Property CodPessoa() As Integer
        Get
            CodPessoa = mpffCodPessoa
        End Get
        Set(ByVal Value As Integer)
            mpffCodPessoa = Value
        End Set
    End Property
    Public WriteOnly Property idESMatrESocial4() As Boolean
        Set(ByVal Value As Boolean)
            mvarIdESMatrESocial4 = Value
        End Set
    End Property

    Public WriteOnly Property CodSind() As String

        Set(ByVal Value As String)
            mpffCodSind = Value
        End Set
    End Property

    Public Property NroRegistro() As Integer
        Get
            NroRegistro = mpffNroRegistro
        End Get
        Set(ByVal Value As Integer)
            mpffNroRegistro = Value
        End Set
    End Property
    Public Property ESMatrESocial() As Integer
        Get
            ESMatrESocial = mpffESMatrESocial
        End Get
        Set(ByVal Value As Integer)
            mpffESMatrESocial = Value
        End Set
    End Property
    Public Property ESMatrESocialTx() As String
        Get
            ESMatrESocialTx = mpffESMatrESocialTx
        End Get
        Set(ByVal Value As String)
            mpffESMatrESocialTx = Value
        End Set
    End Property

    Public Property ESTpAdmissao() As Short
        Get
            ESTpAdmissao = mpffESTpAdmissao
        End Get
        Set(ByVal Value As Short)
            mpffESTpAdmissao = Value
        End Set
    End Property
    Public ReadOnly Property CodCargo() As String
        Get
            CodCargo = mpffCodCargo
        End Get
    End Property
    Public Property ESCNPJEmpregadorAnterior() As String
        Get
            ESCNPJEmpregadorAnterior = mpffESCNPJEmpregadorAnterior
        End Get
        Set(ByVal Value As String)
            mpffESCNPJEmpregadorAnterior = Value
        End Set
    End Property
    Public Property ESMatriculaAnterior() As String
        Get
            ESMatriculaAnterior = mpffESMatriculaAnterior
        End Get
        Set(ByVal Value As String)
            mpffESMatriculaAnterior = Value
        End Set
    End Property
    Public Property ESInicioVinculo() As String

        Get
            ESInicioVinculo = mpffESInicioVinculo
        End Get
        Set(ByVal Value As String)
            mpffESInicioVinculo = Value
        End Set
    End Property

    Public Property CodHorar() As String

        Get
            CodHorar = mpffCodHorar
        End Get
        Set(ByVal Value As String)
            mpffCodHorar = Value
        End Set
    End Property

    '-------------------------------------------
    'Propriedades da Classe
    '--------------
    Public Property BD() As ADODB.Connection
        Get
            BD = mvarCn
        End Get
        Set(ByVal Value As ADODB.Connection)
            ' Assigning a connection also marks TotalSet as True.
            mvarCn = Value
            mvarTotalSet = True
        End Set
    End Property


    Public ReadOnly Property Retorno() As Short
        Get
            Retorno = mvarRetorno
        End Get
    End Property


    Public WriteOnly Property TotalSet() As Boolean

        Set(ByVal Value As Boolean)
            mvarTotalSet = Value
        End Set
    End Property


    Public WriteOnly Property TipoBanco() As Short

        Set(ByVal Value As Short)
            mvarTipoBanco = Value
        End Set
    End Property

    '-------------------------------------------
    'Métodos da Classe
    '--------------
    Public Sub MontaSet()
        Dim mstrSQL As String = ""

        ' Without a connection, a message box is shown and Retorno becomes 2 before any query
        ' runs.
        If mvarCn Is Nothing Then
            VBLibrary.VB6Methods.MsgBox6("oTransfPFF:Banco de Dados não informado!", MsgBoxStyle.Critical, "Método: MontaSet")
            mvarRetorno = 2
            Exit Sub
        End If

        On Error GoTo Err

        ' The State check is needed because ADO raises an error when Close is called on a
        ' recordset that is already closed.
        If Not mvarDset Is Nothing AndAlso mvarDset.State <> ADODB.ObjectStateEnum.adStateClosed Then mvarDset.Close()
        mstrSQL = "SELECT * FROM PESSOA_FIS_FUNC WHERE"
        ' The key is numeric and appended unquoted, e.g. CodPessoa 123 gives "SELECT * FROM
        ' PESSOA_FIS_FUNC WHERE pffCodPessoa=123".
        mstrSQL = mstrSQL & " pffCodPessoa=" & CStr(mpffCodPessoa)
        mvarDset = mvarCn.Execute(mstrSQL, , 0)

        ' With no row, Retorno is 1 and the fields keep their previous values; otherwise
        ' sMoveDados copies the first row and sets Retorno itself.
        If mvarDset.EOF Then
            mvarRetorno = 1
        Else
            sMoveDados()
        End If

        Exit Sub
Err:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: MontaSet")
        mvarRetorno = 2
    End Sub

    ''' <summary>
    ''' Errors are ignored, so this can run when the recordset was never opened or is already
    ''' closed.
    ''' </summary>
    Public Sub FechaSet()

        On Error Resume Next
        If Not mvarDset Is Nothing Then mvarDset.Close()
        mvarDset = Nothing

    End Sub
    ''' <summary>
    ''' pModo 1 asks for an insert and any other value for an update; the existence check gives four
    ''' cases: no row with 1 inserts, no row with other is 45, row with 1 is 15, row with other
    ''' updates.
    ''' </summary>
    Public Sub Salva(ByVal pModo As Short)
        Dim vModo As Short
        Dim rsChecaExistencia As ADODB.Recordset
        Dim mstrSQL As String = ""

        On Error GoTo Err

        mstrSQL = "SELECT * FROM PESSOA_FIS_FUNC "
        mstrSQL = mstrSQL & " WHERE pffCodPessoa=" & mpffCodPessoa

        rsChecaExistencia = mvarCn.Execute(mstrSQL, , 0)
        '--------------------------------------------
        If rsChecaExistencia.EOF Then
            If pModo = 1 Then
                vModo = 1
            Else
                mvarRetorno = 45
                GoTo LbExit
            End If
        Else
            If pModo = 1 Then
                mvarRetorno = 15
                GoTo LbExit
            Else
                vModo = 0
            End If
        End If
        '--------------------------------------------
        If vModo = 1 Then
            mstrSQL = "INSERT INTO PESSOA_FIS_FUNC"
            ' The column list and the value list must agree: four values without the flag, six
            ' with it.
            If Not mvarIdESMatrESocial4 Then
                mstrSQL = mstrSQL & "(pffCodPessoa,pffNroRegistro,pffCodHorario, pffCodSindicato)"
            Else
                mstrSQL = mstrSQL & "(pffCodPessoa,pffNroRegistro,pffCodHorario, pffCodSindicato, pffESMatrESocial, pffESMatrESocialTx)"
            End If
            mstrSQL = mstrSQL & " VALUES ("
            mstrSQL = mstrSQL & CStr(mpffCodPessoa) & ","
            mstrSQL = mstrSQL & CStr(mpffNroRegistro) & ","
            ' Quotes are doubled so a value such as O'B is written as 'O''B'.
            mstrSQL = mstrSQL & "'" & Replace(mpffCodHorar, "'", "''") & "',"
            If Not mvarIdESMatrESocial4 Then
                mstrSQL = mstrSQL & "'" & Replace(mpffCodSind, "'", "''") & "')"
            Else
                mstrSQL = mstrSQL & "'" & Replace(mpffCodSind, "'", "''") & "',"
                mstrSQL = mstrSQL & CStr(mpffESMatrESocial) & ","
                mstrSQL = mstrSQL & "'" & Replace(mpffESMatrESocialTx, "'", "''") & "')"
            End If
        Else
            mstrSQL = "UPDATE PESSOA_FIS_FUNC"
            ' pffNroRegistro is always set, so every optional clause after it can begin with a
            ' comma.
            mstrSQL = mstrSQL & " SET pffNroRegistro =" & CStr(mpffNroRegistro)
            ' Blank text properties are skipped, leaving the stored column unchanged;
            ' pffESInicioVinculo is the exception and is written as NULL when blank.
            If Trim(mpffCodHorar) <> "" Then
                mstrSQL = mstrSQL & " ,pffCodHorario ='" & Replace(mpffCodHorar, "'", "''") & "'"
            End If
            If Trim(mpffCodSind) <> "" Then
                mstrSQL = mstrSQL & " , pffCodSindicato ='" & Replace(mpffCodSind, "'", "''") & "'"
            End If

            If mvarIdESMatrESocial4 Then
                mstrSQL = mstrSQL & " , pffESMatrESocial =" & mpffESMatrESocial
                mstrSQL = mstrSQL & " , pffESMatrESocialTx ='" & Replace(mpffESMatrESocialTx, "'", "''") & "'"
            End If

            If Trim(mpffESCNPJEmpregadorAnterior) <> "" Then
                mstrSQL = mstrSQL & " ,pffESCNPJEmpregadorAnterior ='" & Replace(mpffESCNPJEmpregadorAnterior, "'", "''") & "'"
            End If

            If Trim(mpffESMatriculaAnterior) <> "" Then
                mstrSQL = mstrSQL & " ,pffESMatriculaAnterior ='" & Replace(mpffESMatriculaAnterior, "'", "''") & "'"
            End If

            If Trim(mpffESInicioVinculo) <> "" Then
                ' The date text is formatted by CR_FormatDataEdit according to TipoBanco, and its
                ' result is appended without extra quotes.
                mstrSQL = mstrSQL & " ,pffESInicioVinculo = " & CR77Lib.oLib.CR_FormatDataEdit(mpffESInicioVinculo, mvarTipoBanco, "")
            Else
                mstrSQL = mstrSQL & " ,pffESInicioVinculo = NULL"
            End If

            ' A type of 0 leaves the column unchanged; e.g. ESTpAdmissao 2 appends "
            ' ,pffESTpAdmissao =2".
            If Trim(mpffESTpAdmissao) <> 0 Then
                mstrSQL = mstrSQL & " ,pffESTpAdmissao =" & mpffESTpAdmissao
            End If

            mstrSQL = mstrSQL & " WHERE pffCodPessoa=" & CStr(mpffCodPessoa)
        End If

        mvarCn.Execute(mstrSQL, , ADODB.CommandTypeEnum.adCmdUnspecified)

        ' Reached only after the statement ran without error; both conflict codes jump past it.
        mvarRetorno = 0
LbExit:
        ' Cleanup shared by the success, conflict and error paths; if the error happened before
        ' the recordset was assigned, it is Nothing and is skipped.
        If Not rsChecaExistencia Is Nothing Then rsChecaExistencia.Close()
        rsChecaExistencia = Nothing
        Exit Sub
Err:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: Salva")
        mvarRetorno = 2
        ' Resume clears the pending error and runs the shared cleanup, so Retorno stays 2.
        Resume LbExit
        Resume
    End Sub

    ''' <summary>
    ''' Writes only pffCodSindicato, requiring the row to exist (45 otherwise); unlike Salva, an
    ''' empty CodSind is written as '' instead of being skipped.
    ''' </summary>
    Public Sub SalvaSindicato()

        Dim rsChecaExistencia As ADODB.Recordset
        Dim mstrSQL As String = ""

        On Error GoTo Err

        mstrSQL = "SELECT * FROM PESSOA_FIS_FUNC "
        mstrSQL = mstrSQL & " WHERE pffCodPessoa=" & mpffCodPessoa

        rsChecaExistencia = mvarCn.Execute(mstrSQL, , 0)
        '--------------------------------------------
        If rsChecaExistencia.EOF Then
            mvarRetorno = 45
            GoTo LbExit
        End If
        '--------------------------------------------
        mstrSQL = "UPDATE PESSOA_FIS_FUNC"
        mstrSQL = mstrSQL & " SET pffCodSindicato ='" & Replace(mpffCodSind, "'", "''") & "'"
        mstrSQL = mstrSQL & " WHERE pffCodPessoa=" & mpffCodPessoa

        mvarCn.Execute(mstrSQL, , ADODB.CommandTypeEnum.adCmdUnspecified)

        mvarRetorno = 0
LbExit:
        If Not rsChecaExistencia Is Nothing Then rsChecaExistencia.Close()
        rsChecaExistencia = Nothing
        Exit Sub
Err:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: SalvaSindicato")
        mvarRetorno = 2
        Resume LbExit
        Resume
    End Sub
    ''' <summary>
    ''' Copies the current row of mvarDset into the fields, turning NULL into 0 or ""; used by
    ''' MontaSet and LeProximo, and returns 1 when there is no current row.
    ''' </summary>
    Private Sub sMoveDados()


        On Error GoTo Err

        If mvarDset Is Nothing Then
            mvarRetorno = 1
            Exit Sub
        End If
        If mvarDset.EOF Then
            mvarRetorno = 1
            Exit Sub
        End If

        '-------------------------------------------
        'Moving data from recordset to the class
        '--------------
        If IsDBNull(mvarDset.Fields("pffCodPessoa").Value) Then
            mpffCodPessoa = 0
        Else
            mpffCodPessoa = CInt(mvarDset.Fields("pffCodPessoa").Value)
        End If

        If IsDBNull(mvarDset.Fields("pffNroRegistro").Value) Then
            mpffNroRegistro = 0
        Else
            mpffNroRegistro = CInt(mvarDset.Fields("pffNroRegistro").Value)
        End If

        If IsDBNull(mvarDset.Fields("pffCodCargo").Value) Then
            mpffCodCargo = ""
        Else
            mpffCodCargo = CStr(mvarDset.Fields("pffCodCargo").Value)
        End If

        If IsDBNull(mvarDset.Fields("pffCodHorario").Value) Then
            mpffCodHorar = ""
        Else
            mpffCodHorar = CStr(mvarDset.Fields("pffCodHorario").Value)
        End If

        ' The two columns are read only when the flag is set, so a row read with the flag off
        ' reports them as 0 and "".
        If mvarIdESMatrESocial4 Then
            If IsDBNull(mvarDset.Fields("pffESMatrESocial").Value) Then
                mpffESMatrESocial = 0
            Else
                mpffESMatrESocial = CInt(mvarDset.Fields("pffESMatrESocial").Value)
            End If
            If IsDBNull(mvarDset.Fields("PFFESmatrEsocialTx").Value) Then
                mpffESMatrESocialTx = ""
            Else
                mpffESMatrESocialTx = CStr(mvarDset.Fields("PFFESmatrEsocialTx").Value)
            End If
        Else
            mpffESMatrESocial = 0
            mpffESMatrESocialTx = ""
        End If

        mvarRetorno = 0

        Exit Sub
Err:
        ' A failed read or conversion, e.g. a value outside the Integer range in CInt, gives 2;
        ' fields copied before the failure keep their new values.
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: MoveDados")
        mvarRetorno = 2
        Exit Sub
        Resume
    End Sub
    Public Sub Exclui()

        On Error GoTo Err

        mvarRetorno = 0

        Exit Sub
Err:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: Exclui")
        mvarRetorno = 2
    End Sub

    ''' <summary>
    ''' Moves to the next row of the recordset opened by MontaSet and loads it, with Retorno 1 once
    ''' the rows run out or when no recordset is open.
    ''' </summary>
    Public Sub LeProximo()
        '-------------------------------------------
        'Reading the Next Register
        '--------------
        On Error Resume Next

        If mvarDset Is Nothing Then
            mvarRetorno = 1
        Else
            mvarDset.MoveNext()
            If mvarDset.EOF Then
                mvarRetorno = 1
            Else
                sMoveDados()
            End If
        End If
    End Sub

    Private Sub Class_Initialize_VB6()

    End Sub

    ''' <summary>
    ''' Releases the shared recordset; runs on disposal, with errors ignored.
    ''' </summary>
    Private Sub Class_Terminate_VB6()
        On Error Resume Next
        If Not mvarDset Is Nothing Then mvarDset.Close()
        mvarDset = Nothing
    End Sub

#Region "Métodos Padrões"
    Public Sub New()
        MyBase.New()
        Class_Initialize_VB6()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    ''' <summary>
    ''' The disposing argument is not consulted; both paths run the same cleanup.
    ''' </summary>
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        Class_Terminate_VB6()
    End Sub
#End Region
End Class
