Option Strict Off
Option Explicit On

Imports ADODB
Friend Class o77BaixadaHist
    Implements System.IDisposable
    '
    '    Observacao
    '    CodPessoa
    '    DtInicDir
    '    TpBenef
    '    DtCadastro
    '    DtViagem
    '    DtRetorno
    '    DtCompensacao
    '    DtFolga
    '    Valor
    '    DiasUteis
    '    Baixadas
    '    TipoRelat
    '    Status

    Private Const ctObj As String = "o77BaixadaHist"

    ''' <summary>
    ''' Set by BuscaChave to whether a row exists for the current key fields; Salva uses it to
    ''' decide between INSERT and UPDATE.
    ''' </summary>
    Private mChaveExiste As Boolean

    ''' <summary>
    ''' True only after BuscaChave ran its query to the end; Salva refuses to write while it is
    ''' False, so BuscaChave must be called before every Salva.
    ''' </summary>
    Private mBuscaChave As Boolean

    Private mCnx As ADODB.Connection
    Private mDset As ADODB.Recordset

    ''' <summary>
    ''' Result of the last MontaSet, LeProximo, Salva or Exclui: 0 when it succeeded, 1 when there
    ''' was no row to read, 2 on any error. BuscaChave does not touch it.
    ''' </summary>
    Private mRetorno As Short
    ''' <summary>
    ''' When True, MontaSet and BuscaChave also filter by DtInicDir and Status; when False, they
    ''' select every row of CodPessoa.
    ''' </summary>
    Private mTotalSet As Boolean
    Private mOrdemSet As Short

    ''' <summary>
    ''' Starts at -1 in New, and MontaSet and BuscaChave refuse to run until BDClasse gives it
    ''' another value.
    ''' </summary>
    Private mTipoBanco As Short

    Private mCodPessoa As Integer
    ''' <summary>
    ''' The date fields are kept as strings; on INSERT an empty or blank one is written as NULL.
    ''' </summary>
    Private mDtInicDir As String
    Private mTpBenef As String
    Private mDtCadastro As String
    Private mDtViagem As String
    Private mDtRetorno As String
    Private mDtCompensacao As String
    Private mDtFolga As String
    Private mValor As Double
    Private mDiasUteis As Short
    Private mBaixadas As Short
    Private mStatus As Short
    ''' <summary>
    ''' Holds up to 1000 characters, written across the four columns Observacao1 to Observacao4 in
    ''' slices of 250.
    ''' </summary>
    Private mObservacao As String

    Public Property CodPessoa() As Integer
        Get
            CodPessoa = mCodPessoa
        End Get
        Set(ByVal Value As Integer)
            mCodPessoa = Value
        End Set
    End Property

    Public Property DtInicDir() As String
        Get
            DtInicDir = mDtInicDir
        End Get
        Set(ByVal Value As String)
            mDtInicDir = Value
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

    Public Property DtCadastro() As String
        Get
            DtCadastro = mDtCadastro
        End Get
        Set(ByVal Value As String)
            mDtCadastro = Value
        End Set
    End Property

    Public Property DtViagem() As String
        Get
            DtViagem = mDtViagem
        End Get
        Set(ByVal Value As String)
            mDtViagem = Value
        End Set
    End Property

    Public Property DtRetorno() As String
        Get
            DtRetorno = mDtRetorno
        End Get
        Set(ByVal Value As String)
            mDtRetorno = Value
        End Set
    End Property

    Public Property DtCompensacao() As String
        Get
            DtCompensacao = mDtCompensacao
        End Get
        Set(ByVal Value As String)
            mDtCompensacao = Value
        End Set
    End Property

    Public Property DtFolga() As String
        Get
            DtFolga = mDtFolga
        End Get
        Set(ByVal Value As String)
            mDtFolga = Value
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

    Public Property DiasUteis() As Short
        Get
            DiasUteis = mDiasUteis
        End Get
        Set(ByVal Value As Short)
            mDiasUteis = Value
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

    Public Property Status() As Short
        Get
            Status = mStatus
        End Get
        Set(ByVal Value As Short)
            mStatus = Value
        End Set
    End Property


    Public Property Observacao() As String
        Get
            Observacao = mObservacao
        End Get
        Set(ByVal Value As String)
            mObservacao = Value
        End Set
    End Property


    ''' <summary>
    ''' Writing the connection also turns mTotalSet on. To list every row of a person, write
    ''' TotalSet False after BDConexao, not before.
    ''' </summary>
    Public Property BDConexao() As ADODB.Connection
        Get
            BDConexao = mCnx
        End Get
        Set(ByVal Value As ADODB.Connection)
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
    ''' Runs the SELECT for the current key fields and loads the first row into the fields. The
    ''' caller then calls LeProximo until Retorno is 1. Needs BDConexao and BDClasse to be set
    ''' first.
    ''' </summary>
    Public Sub MontaSet()

        On Error GoTo Erro_Rotina

        Dim sSQL As String = ""
        Dim oSQL As CRSql80.CRSql
        Dim x As Short

        If mCnx Is Nothing Then
            x = oErr.CR_ExibeErros(1002, "", 16, "Método: MontaSet", 1)
            mRetorno = 2
            Exit Sub
        End If

        If mTipoBanco = -1 Then
            x = oErr.CR_ExibeErros(1020, "", 16, "Método: MontaSet", 1)
            mRetorno = 2
            Exit Sub
        End If


        ' A new recordset replaces the one from any earlier MontaSet, so LeProximo always walks
        ' the latest query.
        mDset = Nothing
        mDset = New ADODB.Recordset

        sSQL = "SELECT * FROM BXD_HIST_BAIXADA"

        '-- Se incluido SELECT WHERE ~ quebra
        sSQL = sSQL & " WHERE "

        ' Values carry a prefix that CR_Traduz resolves: % for the whole-number columns, @ for
        ' dates, $[...] for text and # for Valor.
        sSQL = sSQL & " CodPessoa = %" & mCodPessoa
        If mTotalSet Then

            sSQL = sSQL & " AND DtInicDir = @" & mDtInicDir
            sSQL = sSQL & " AND Status =  %" & mStatus

        End If

        ' Newest DtInicDir first, so with mTotalSet off the first row loaded is the latest start
        ' date of the person.
        sSQL = sSQL & " Order by DtInicDir DESC, Status"

        ' The translator comes from CR77Lib and is shared. CR_SQLGerado is read from it right
        ' after CR_Traduz succeeds.
        oSQL = CR77Lib.oSQL

        '-- Invoca a funcao de traducao passando o SQL
        '-- padrao ODBC e pedindo a clausula ORDER BY
        If oSQL.CR_Traduz(sSQL, False) Then
            mDset = mCnx.Execute(oSQL.CR_SQLGerado, , 0)
        Else
            x = oErr.CR_ExibeErros(1019, oSQL.CR_MsgErro & vbCrLf & oSQL.CR_SQLGerado, 16, "Método: MontaSet", 0)
            mRetorno = 2
            Exit Sub
        End If

        '-- Libera memoria alocada por CRLib
        oSQL = Nothing


        '-- Verifica se o SET esta vazio
        If mDset.EOF Then
            ' On an empty result the fields keep whatever values they held before, so check
            ' Retorno before reading them.
            mRetorno = 1
            Exit Sub
        End If


        ' sMoveDados copies the current row into the fields and sets Retorno to 0.
        Call sMoveDados()

        Exit Sub


Erro_Rotina:

        x = oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Método: MontaSet", 0)
        mRetorno = 2

    End Sub

    ''' <summary>
    ''' Runs the same filter as MontaSet without ordering and reports whether any row matches. It
    ''' sets mChaveExiste and mBuscaChave for Salva and leaves the fields untouched. It returns
    ''' False both when no row exists and on error; only mBuscaChave tells the two apart.
    ''' </summary>
    Public Function BuscaChave() As Boolean

        On Error GoTo Erro_Rotina

        Dim sSQL As String = ""
        Dim rRset As ADODB.Recordset
        Dim oSQL As CRSql80.CRSql
        Dim x As Short
        mBuscaChave = False
        BuscaChave = False

        If mCnx Is Nothing Then
            x = oErr.CR_ExibeErros(1002, "", 16, "Método: BuscaChave", 1)
            Exit Function
        End If

        If mTipoBanco = -1 Then
            x = oErr.CR_ExibeErros(1020, "", 16, "Método: BuscaChave", 1)
            Exit Function
        End If

        sSQL = "SELECT * FROM BXD_HIST_BAIXADA"

        '-- Se incluido SELECT WHERE ~ quebra
        sSQL = sSQL & " WHERE "


        sSQL = sSQL & " CodPessoa = %" & mCodPessoa
        If mTotalSet Then
            sSQL = sSQL & " AND DtInicDir = @" & mDtInicDir
            sSQL = sSQL & " AND Status =  %" & mStatus
        End If
        oSQL = CR77Lib.oSQL

        '-- Invoca a funcao de traducao passando o SQL
        '-- padrao ODBC e pedindo a clausula ORDER BY
        If oSQL.CR_Traduz(sSQL, False) Then
            rRset = mCnx.Execute(oSQL.CR_SQLGerado, , 0)
        Else
            x = oErr.CR_ExibeErros(1019, oSQL.CR_MsgErro & vbCrLf & oSQL.CR_SQLGerado, 16, "Método: BuscaChave", 0)
            ' Skips to the cleanup with mBuscaChave still False, so a later Salva is refused.
            GoTo Libera_Memoria
        End If
        '-- Libera memoria alocada por CRLib
        oSQL = Nothing

        If rRset.EOF Then
            mChaveExiste = False
            BuscaChave = False
        Else
            mChaveExiste = True
            BuscaChave = True
        End If
        ' Set only on this path, after the query actually ran.
        mBuscaChave = True

Libera_Memoria:

        ' rRset is still Nothing when translation failed or an error came before Execute.
        If Not rRset Is Nothing Then
            If rRset.State = ADODB.ObjectStateEnum.adStateOpen Then rRset.Close()
        End If
        rRset = Nothing

        Exit Function


Erro_Rotina:

        x = oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Método: BuscaChave", 0)
        mBuscaChave = False
        BuscaChave = False
        Resume Libera_Memoria

    End Function

    ''' <summary>
    ''' pModo 1 inserts a new row and is accepted only when BuscaChave found no row. Any other pModo
    ''' updates and is accepted only when a row was found. For example, if the key exists and pModo
    ''' is 0, an UPDATE runs; if the key exists and pModo is 1, error 15 is shown and Retorno is 2.
    ''' </summary>
    Public Sub Salva(ByVal pModo As Short)

        On Error GoTo Erro_Rotina

        Dim iModo As Short
        Dim sSQL As String = ""
        Dim oSQL As CRSql80.CRSql
        Dim x As Short

        If Not (mBuscaChave) Then
            x = oErr.CR_ExibeErros(1024, "", 16, "Método: Salva", 1)
            mRetorno = 2
            Exit Sub
        End If

        If Not mChaveExiste Then
            If pModo = 1 Then
                iModo = 1
            Else
                x = oErr.CR_ExibeErros(45, "", 16, "Método: Salva", 0)
                mRetorno = 2
                Exit Sub
            End If
        Else
            If pModo = 1 Then
                x = oErr.CR_ExibeErros(15, "", 16, "Método: Salva", 0)
                mRetorno = 2
                Exit Sub
            Else
                iModo = 0
            End If
        End If

' The error handler can resume here, which rebuilds the statement from the current field values
' and runs it again. iModo keeps the mode chosen above.
Monta_SQL:

        If iModo = 1 Then
            sSQL = "INSERT INTO BXD_HIST_BAIXADA("
            sSQL = sSQL & "CodPessoa,"
            sSQL = sSQL & "DtInicDir,"
            sSQL = sSQL & "TpBenef,"
            sSQL = sSQL & "DtCadastro,"
            sSQL = sSQL & "DtViagem,"
            sSQL = sSQL & "DtRetorno,"
            sSQL = sSQL & "DtCompensacao,"
            sSQL = sSQL & "DtFolga,"
            sSQL = sSQL & "Valor,"
            sSQL = sSQL & "DiasUteis,"
            sSQL = sSQL & "Baixadas,"
            sSQL = sSQL & "Status,"
            sSQL = sSQL & "Observacao1,"
            sSQL = sSQL & "Observacao2,"
            sSQL = sSQL & "Observacao3,"
            sSQL = sSQL & "Observacao4"
            sSQL = sSQL & ")"
            sSQL = sSQL & " VALUES ("


            ' Inserts name all four observation columns, so every field must be set as the caller
            ' intends, including blank dates.
            sSQL = sSQL & "%" & mCodPessoa & ","

            If Trim(mDtInicDir) = "" Then
                sSQL = sSQL & "NULL,"
            Else
                sSQL = sSQL & "@" & mDtInicDir & ","
            End If

            sSQL = sSQL & "$[" & mTpBenef & "],"

            If Trim(mDtCadastro) = "" Then
                sSQL = sSQL & "NULL,"
            Else
                sSQL = sSQL & "@" & mDtCadastro & ","
            End If

            If Trim(mDtViagem) = "" Then
                sSQL = sSQL & "NULL,"
            Else
                sSQL = sSQL & "@" & mDtViagem & ","
            End If

            If Trim(mDtRetorno) = "" Then
                sSQL = sSQL & "NULL,"
            Else
                sSQL = sSQL & "@" & mDtRetorno & ","
            End If

            If Trim(mDtCompensacao) = "" Then
                sSQL = sSQL & "NULL,"
            Else
                sSQL = sSQL & "@" & mDtCompensacao & ","
            End If

            If Trim(mDtFolga) = "" Then
                sSQL = sSQL & "NULL,"
            Else
                sSQL = sSQL & "@" & mDtFolga & ","
            End If

            sSQL = sSQL & "#" & mValor & ","
            sSQL = sSQL & "%" & mDiasUteis & ","
            sSQL = sSQL & "%" & mBaixadas & ","
            sSQL = sSQL & "%" & mStatus & ","
            ' Splits mObservacao into slices of 250 characters. For example, 600 characters become
            ' 1-250, 251-500, 501-600 and an empty fourth part. Anything past character 1000 is
            ' not written.
            sSQL = sSQL & "$[" & Left(mObservacao, 250) & "],"
            sSQL = sSQL & "$[" & Mid(mObservacao, 251, 250) & "],"
            sSQL = sSQL & "$[" & Mid(mObservacao, 501, 250) & "],"
            sSQL = sSQL & "$[" & Mid(mObservacao, 751, 250) & "]"
            sSQL = sSQL & ")"

        Else


            ' The key columns CodPessoa, DtInicDir and Status appear only in the WHERE clause, so
            ' an update never moves a row to another key.
            sSQL = "UPDATE BXD_HIST_BAIXADA SET "

            sSQL = sSQL & "TpBenef =$[" & mTpBenef & "],"

            ' Unlike the INSERT branch, which only checks for blank text, here any value IsDate6
            ' rejects is written as NULL.
            If Not (VBLibrary.VB6Methods.IsDate6(mDtCadastro)) Then
                sSQL = sSQL & "DtCadastro = NULL,"
            Else
                sSQL = sSQL & "DtCadastro = @" & mDtCadastro & ","
            End If

            If Not (VBLibrary.VB6Methods.IsDate6(mDtViagem)) Then
                sSQL = sSQL & "DtViagem = NULL,"
            Else
                sSQL = sSQL & "DtViagem = @" & mDtViagem & ","
            End If

            If Not (VBLibrary.VB6Methods.IsDate6(mDtRetorno)) Then
                sSQL = sSQL & "DtRetorno = NULL,"
            Else
                sSQL = sSQL & "DtRetorno = @" & mDtRetorno & ","
            End If

            If Not (VBLibrary.VB6Methods.IsDate6(mDtCompensacao)) Then
                sSQL = sSQL & "DtCompensacao = NULL,"
            Else
                sSQL = sSQL & "DtCompensacao = @" & mDtCompensacao & ","
            End If

            If Not (VBLibrary.VB6Methods.IsDate6(mDtFolga)) Then
                sSQL = sSQL & "DtFolga = NULL,"
            Else
                sSQL = sSQL & "DtFolga = @" & mDtFolga & ","
            End If


            sSQL = sSQL & "Valor = #" & mValor & ","
            sSQL = sSQL & "DiasUteis = %" & mDiasUteis & ","
            sSQL = sSQL & "Baixadas = %" & mBaixadas & ","
            sSQL = sSQL & "Observacao1 = $[" & Left(mObservacao, 250) & "],"
            sSQL = sSQL & "Observacao2 = $[" & Mid(mObservacao, 251, 250) & "],"
            sSQL = sSQL & "Observacao3 = $[" & Mid(mObservacao, 501, 250) & "],"
            sSQL = sSQL & "Observacao4 = $[" & Mid(mObservacao, 751, 250) & "]"

            '-- Se incluido SELECT WHERE ~ quebra
            sSQL = sSQL & " WHERE "

            ' The UPDATE always matches on all three key fields, whatever mTotalSet was when
            ' BuscaChave ran.
            sSQL = sSQL & " CodPessoa = %" & mCodPessoa
            sSQL = sSQL & " AND DtInicDir = @" & mDtInicDir
            sSQL = sSQL & " AND Status = %" & mStatus

        End If

        oSQL = CR77Lib.oSQL

        '-- Invoca a funcao de traducao
        If oSQL.CR_Traduz(sSQL, False) Then
            mCnx.Execute(oSQL.CR_SQLGerado)

        Else
            x = oErr.CR_ExibeErros(1019, oSQL.CR_MsgErro & vbCrLf & oSQL.CR_SQLGerado, 16, "Método: Salva", 0)
            mRetorno = 2
            Exit Sub

        End If

        '-- Libera memoria alocada por CRLib
        oSQL = Nothing

        ' Retorno becomes 0 only after the statement has executed without error.
        mRetorno = 0

Sai_Salva:

        Exit Sub

Erro_Rotina:

        x = oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Método: Salva", 0)

        ' When CR_ExibeErros returns 4, the statement is rebuilt and sent again from Monta_SQL.
        ' Any other answer ends with Retorno 2.
        If x = 4 Then
            Resume Monta_SQL
        End If

        mRetorno = 2

        Resume Sai_Salva

    End Sub

    ''' <summary>
    ''' Copies the current row of mDset into the fields, turning NULL into "" for text and dates and
    ''' 0 for numbers. It is shared by MontaSet and LeProximo.
    ''' </summary>
    Private Sub sMoveDados()

        On Error GoTo Erro_Rotina

        Dim x As Short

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
            mCodPessoa = mDset.Fields("CodPessoa").Value

        End If

        If IsDBNull(mDset.Fields("DtInicDir").Value) Then
            mDtInicDir = ""
        Else
            mDtInicDir = mDset.Fields("DtInicDir").Value
        End If


        If IsDBNull(mDset.Fields("TpBenef").Value) Then
            mTpBenef = ""
        Else
            mTpBenef = mDset.Fields("TpBenef").Value
        End If

        If IsDBNull(mDset.Fields("DtCadastro").Value) Then
            mDtCadastro = ""
        Else
            mDtCadastro = mDset.Fields("DtCadastro").Value
        End If

        If IsDBNull(mDset.Fields("DtViagem").Value) Then
            mDtViagem = ""
        Else
            mDtViagem = mDset.Fields("DtViagem").Value
        End If

        If IsDBNull(mDset.Fields("DtRetorno").Value) Then
            mDtRetorno = ""
        Else
            mDtRetorno = mDset.Fields("DtRetorno").Value
        End If

        If IsDBNull(mDset.Fields("DtCompensacao").Value) Then
            mDtCompensacao = ""
        Else
            mDtCompensacao = mDset.Fields("DtCompensacao").Value
        End If

        If IsDBNull(mDset.Fields("DtFolga").Value) Then
            mDtFolga = ""
        Else
            mDtFolga = mDset.Fields("DtFolga").Value
        End If

        If IsDBNull(mDset.Fields("Valor").Value) Then
            mValor = 0
        Else
            ' Valor passes through oLib.CR_fFormataValor before being stored, not as read from the
            ' column.
            mValor = oLib.CR_fFormataValor(mDset.Fields("Valor").Value)
        End If

        If IsDBNull(mDset.Fields("DiasUteis").Value) Then
            mDiasUteis = 0
        Else
            mDiasUteis = (mDset.Fields("DiasUteis").Value)
        End If

        If IsDBNull(mDset.Fields("Baixadas").Value) Then
            mBaixadas = 0
        Else
            mBaixadas = mDset.Fields("Baixadas").Value

        End If

        If IsDBNull(mDset.Fields("Status").Value) Then
            mStatus = 0
        Else
            mStatus = mDset.Fields("Status").Value

        End If

        ' If Observacao1 is NULL the whole text is "", even when the later parts hold text.
        ' Otherwise the four parts are joined back in order, and a NULL later part adds nothing.
        If IsDBNull(mDset.Fields("Observacao1").Value) Then
            mObservacao = ""
        Else
            mObservacao = mDset.Fields("Observacao1").Value & ("" & mDset.Fields("Observacao2").Value) & ("" & mDset.Fields("Observacao3").Value) & ("" & mDset.Fields("Observacao4").Value)

        End If

        mRetorno = 0

        Exit Sub


Erro_Rotina:

        x = oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Método: MoveDados", 0)
        mRetorno = 2

    End Sub

    ''' <summary>
    ''' Deletes by all three key fields, whatever mTotalSet is. It needs a connection set through
    ''' BDConexao.
    ''' </summary>
    Public Sub Exclui()

        On Error GoTo Erro_Rotina

        Dim sSQL As String = ""
        Dim oSQL As CRSql80.CRSql
        Dim x As Short


        sSQL = "DELETE FROM BXD_HIST_BAIXADA"

        '-- Se incluido SELECT WHERE ~ quebra
        sSQL = sSQL & " WHERE "

        sSQL = sSQL & " CodPessoa = %" & mCodPessoa
        sSQL = sSQL & " AND DtInicDir = @" & mDtInicDir
        sSQL = sSQL & " AND Status =  %" & mStatus


        oSQL = CR77Lib.oSQL

        '-- Invoca a funcao de traducao passando o SQL
        '-- padrao ODBC 
        If oSQL.CR_Traduz(sSQL, False) Then

            mCnx.Execute(oSQL.CR_SQLGerado)

        Else
            x = oErr.CR_ExibeErros(1019, oSQL.CR_MsgErro & vbCrLf & oSQL.CR_SQLGerado, 16, "Método: Exclui", 0)
            mRetorno = 2
            Exit Sub
        End If

        '-- Libera memoria alocada por CRLib
        oSQL = Nothing

        mRetorno = 0

        Exit Sub

Erro_Rotina:

        x = oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Método: Exclui", 0)
        mRetorno = 2

    End Sub

    ''' <summary>
    ''' Advances the recordset opened by MontaSet and loads the next row. Retorno 1 means there are
    ''' no more rows or there is no recordset. Errors are skipped here by On Error Resume Next
    ''' rather than shown.
    ''' </summary>
    Public Sub LeProximo()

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


        Call sMoveDados()

    End Sub

    '-- Eventos de instancia VB6
    Private Sub Class_Initialize_VB6()
    End Sub

    '-- Eventos de instancia VB6
    Private Sub Class_Terminate_VB6()

        On Error Resume Next

        ' Drops only the references. The recordset and connection are not closed here.
        mDset = Nothing

        mCnx = Nothing

    End Sub


    Public Sub New()
        MyBase.New()

        '-- Inicializacao de variaveis
        mChaveExiste = False
        mBuscaChave = False
        mCnx = Nothing
        mDset = Nothing
        ' -1 marks that BDClasse has not been set yet; MontaSet and BuscaChave check for it.
        mTipoBanco = -1
        mTpBenef = ""
        mObservacao = ""

        Class_Initialize_VB6()
    End Sub

    ''' <summary>
    ''' Dispose only releases the references held in mDset and mCnx through Class_Terminate_VB6.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        Class_Terminate_VB6()
    End Sub

End Class
