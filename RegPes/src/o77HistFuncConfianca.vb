''' <summary>
''' Reads and writes rows of the HIST_FUNCAO_CONFIANCA table, keyed by CodPessoaTitular,
''' DataVigenciaTit, CodPessoaSubstituto and DataDesignacao, and holds one row's columns in private
''' fields exposed as properties. A caller first sets BDConexao and BDClasse and fills the key
''' properties. It then calls a lookup, which builds marked-up SQL, passes it through oSQL.CR_Traduz
''' and runs the generated text on the connection. Lookups that keep their result in the shared
''' mDset field copy the first row into the fields through sMoveDados, and LeProximo then steps
''' through the rest. Salva needs a prior BuscaChave to choose between INSERT and UPDATE, and Exclui
''' deletes by the same four-column key. Sub methods report through Retorno (0 done, 1 nothing
''' found, 2 error), while the Boolean functions return their answer directly.
''' </summary>
Class o77HistFuncConfianca
    Implements System.IDisposable

    Private Const ctObj As String = "o77HistFuncConfianca"
    ''' <summary>
    ''' Set by BuscaChave: True when a row with the current four-column key was found. Salva reads
    ''' it to choose UPDATE (found) or INSERT (not found).
    ''' </summary>
    Private mChaveExiste As Boolean = False
    ''' <summary>
    ''' True only after BuscaChave finished its query without error, and Salva refuses to run while
    ''' it is False. Nothing in the class resets it after a save, so it keeps reflecting the last
    ''' BuscaChave call until BuscaChave runs again.
    ''' </summary>
    Private mBuscaChave As Boolean = False
    Private mCnx As ADODB.Connection = Nothing
    ''' <summary>
    ''' Recordset shared by MontaSet, MontaSetHist, BuscaReg, sBuscaPessoasNoIntervalo, sMoveDados
    ''' and LeProximo. BuscaChave and VerificaIntervalo declare a local variable of the same name,
    ''' so they leave this field untouched.
    ''' </summary>
    Private mDset As ADODB.Recordset = Nothing
    Private mRetorno As Short     '0 - Passou por tudo OK, 1 - Fim sem resposta, 2 - Erro
    Private mTotalSet As Boolean    '0 - Apenas os dados da Filial, 1 - Todas
    Private mOrdemSet As Short
    ''' <summary>
    ''' -1 means no database type has been given. Every query method except Exclui stops with error
    ''' 1020 while the field still holds that value.
    ''' </summary>
    Private mTipoBanco As Short = -1
    Private mCodPessoaTitular As Integer
    Private mCodEmpresaTit As String = ""
    Private mFilialTit As Short
    Private mCodTabelaTit As String = ""
    ''' <summary>
    ''' Dates are held as Object so they can carry either a date read from the table or the empty
    ''' string that sMoveDados stores for a NULL column. On insert, Salva turns that empty string
    ''' back into NULL.
    ''' </summary>
    Private mDataVigenciaTit As Object
    Private mCodGratificacaoTit As String = ""
    Private mCodPessoaSubstituto As Integer
    Private mCodEmpresaSub As String = ""
    Private mFilialSub As Short
    Private mCodTabelaSub As String = ""
    Private mDataVigenciaSub As Object
    Private mCodGratificacaoSub As String = ""
    Private mDataDesignacao As Object
    Private mCodAtoDesignacao As String = ""
    Private mDataDispensa As Object
    Private mCodAtoDispensa As String = ""
    Private mTipoAtrib As Short
    Private mTipoSubs As Short
    Private mOBS As String = ""
    Private mValor As Double
    Private mDataVigenciaInicioSub As Object
    Private mDataVigenciaFimSub As Object

    Public Property CodPessoaTitular() As Integer
        Get
            CodPessoaTitular = mCodPessoaTitular
        End Get
        Set(ByVal pcodPessoaTitular As Integer)
            mCodPessoaTitular = pcodPessoaTitular
        End Set
    End Property

    Public Property CodEmpresaTit() As String
        Get
            CodEmpresaTit = mCodEmpresaTit
        End Get
        Set(ByVal pcodEmpresaTit As String)
            mCodEmpresaTit = pcodEmpresaTit
        End Set
    End Property

    Public Property FilialTit() As Short
        Get
            FilialTit = mFilialTit
        End Get
        Set(ByVal pfilialTit As Short)
            mFilialTit = pfilialTit
        End Set
    End Property

    Public Property CodTabelaTit() As String
        Get
            CodTabelaTit = mCodTabelaTit
        End Get
        Set(ByVal pcodTabelaTit As String)
            mCodTabelaTit = pcodTabelaTit
        End Set
    End Property

    Public Property DataVigenciaTit() As Object
        Get
            DataVigenciaTit = mDataVigenciaTit
        End Get
        Set(ByVal pdataVigenciaTit As Object)
            mDataVigenciaTit = pdataVigenciaTit
        End Set
    End Property

    Public Property CodGratificacaoTit() As String
        Get
            CodGratificacaoTit = mCodGratificacaoTit
        End Get
        Set(ByVal pcodGratificacaoTit As String)
            mCodGratificacaoTit = pcodGratificacaoTit
        End Set
    End Property

    Public Property CodPessoaSubstituto() As Integer
        Get
            CodPessoaSubstituto = mCodPessoaSubstituto
        End Get
        Set(ByVal pcodPessoaSubstituto As Integer)
            mCodPessoaSubstituto = pcodPessoaSubstituto
        End Set
    End Property

    Public Property CodEmpresaSub() As String
        Get
            CodEmpresaSub = mCodEmpresaSub
        End Get
        Set(ByVal pcodEmpresaSub As String)
            mCodEmpresaSub = pcodEmpresaSub
        End Set
    End Property

    Public Property FilialSub() As Short
        Get
            FilialSub = mFilialSub
        End Get
        Set(ByVal pfilialSub As Short)
            mFilialSub = pfilialSub
        End Set
    End Property

    Public Property CodTabelaSub() As String
        Get
            CodTabelaSub = mCodTabelaSub
        End Get
        Set(ByVal pcodTabelaSub As String)
            mCodTabelaSub = pcodTabelaSub
        End Set
    End Property

    Public Property DataVigenciaSub() As Object
        Get
            DataVigenciaSub = mDataVigenciaSub
        End Get
        Set(ByVal pdataVigenciaSub As Object)
            mDataVigenciaSub = pdataVigenciaSub
        End Set
    End Property

    Public Property CodGratificacaoSub() As String
        Get
            CodGratificacaoSub = mCodGratificacaoSub
        End Get
        Set(ByVal pcodGratificacaoSub As String)
            mCodGratificacaoSub = pcodGratificacaoSub
        End Set
    End Property

    Public Property DataDesignacao() As Object
        Get
            DataDesignacao = mDataDesignacao
        End Get
        Set(ByVal pdataDesignacao As Object)
            mDataDesignacao = pdataDesignacao
        End Set
    End Property

    Public Property CodAtoDesignacao() As String
        Get
            CodAtoDesignacao = mCodAtoDesignacao
        End Get
        Set(ByVal pcodAtoDesignacao As String)
            mCodAtoDesignacao = pcodAtoDesignacao
        End Set
    End Property

    Public Property DataDispensa() As Object
        Get
            DataDispensa = mDataDispensa
        End Get
        Set(ByVal pdataDispensa As Object)
            mDataDispensa = pdataDispensa
        End Set
    End Property

    Public Property CodAtoDispensa() As String
        Get
            CodAtoDispensa = mCodAtoDispensa
        End Get
        Set(ByVal pcodAtoDispensa As String)
            mCodAtoDispensa = pcodAtoDispensa
        End Set
    End Property

    Public Property TipoAtrib() As Short
        Get
            TipoAtrib = mTipoAtrib
        End Get
        Set(ByVal ptipoAtrib As Short)
            mTipoAtrib = ptipoAtrib
        End Set
    End Property

    Public Property TipoSubs() As Short
        Get
            TipoSubs = mTipoSubs
        End Get
        Set(ByVal ptipoSubs As Short)
            mTipoSubs = ptipoSubs
        End Set
    End Property

    Public Property OBS() As String
        Get
            OBS = mOBS
        End Get
        Set(ByVal pOBS As String)
            mOBS = pOBS
        End Set
    End Property

    Public Property Valor() As Double
        Get
            Valor = mValor
        End Get
        Set(ByVal pValor As Double)
            mValor = pValor
        End Set
    End Property

        Public Property DataVigenciaInicioSub() As Object
            Get
                DataVigenciaInicioSub = mDataVigenciaInicioSub
            End Get
            Set(ByVal pdataVigenciaInicioSub As Object)
                mDataVigenciaInicioSub = pdataVigenciaInicioSub
            End Set
        End Property
        Public Property DataVigenciaFimSub() As Object
            Get
                DataVigenciaFimSub = mDataVigenciaFimSub
            End Get
            Set(ByVal pdataVigenciaFimSub As Object)
                mDataVigenciaFimSub = pdataVigenciaFimSub
            End Set
        End Property
    'Atributos
    Public Property BDConexao() As ADODB.Connection
        Get
            BDConexao = mCnx
        End Get
        Set(ByVal Conexao As ADODB.Connection)
            mCnx = New ADODB.Connection
            mCnx = Conexao
            ' Assigning a connection also sets mTotalSet to True, so a False written through
            ' TotalSet only lasts if it is written after BDConexao.
            mTotalSet = True
        End Set
    End Property

    ''' <summary>
    ''' Read after a Sub call to learn its outcome. BuscaChave, VerificaIntervalo and BuscaReg
    ''' change it only indirectly, when they reach sMoveDados.
    ''' </summary>
    Public ReadOnly Property Retorno() As Short
        Get
            Retorno = mRetorno
        End Get
    End Property

    Public WriteOnly Property TotalSet() As Boolean
        Set(ByVal Valor As Boolean)
            mTotalSet = Valor
        End Set
    End Property

    Public WriteOnly Property BDClasse() As Short
        Set(ByVal pTipoBanco As Short)
            mTipoBanco = pTipoBanco
        End Set
    End Property

    Public WriteOnly Property OrdemSet() As Short
        Set(ByVal pOrdemSet As Short)
            mOrdemSet = pOrdemSet
        End Set
    End Property

    ''' <summary>
    ''' Loads the row matching all four key columns into the fields and leaves mDset open, so
    ''' LeProximo can move on to any further match. Retorno becomes 2 on a missing connection or
    ''' database type, a translation failure or a runtime error. It becomes 1 when nothing matches,
    ''' and otherwise takes the value sMoveDados sets, which is 0 after a full copy.
    ''' </summary>
    Public Sub MontaSet()

        On Error GoTo ErrorHandler
        Dim mSql As String = ""

        ' Both checks run before any SQL is built, so a caller that has not set BDConexao and
        ' BDClasse gets error 1002 or 1020 and Retorno 2.
        If mCnx Is Nothing Then
            Call oErr.CR_ExibeErros(1002, "", 16, "Método: MontaSet", 1)
            mRetorno = 2
            Exit Sub
        End If

        If mTipoBanco = -1 Then
            Call oErr.CR_ExibeErros(1020, "", 16, "Método: MontaSet", 1)
            mRetorno = 2
            Exit Sub
        End If
        ' A fresh Recordset is created here, but the Execute call below replaces it with the one
        ' the connection returns.
        mDset = Nothing
        mDset = New ADODB.Recordset
        mSql = "SELECT * FROM HIST_FUNCAO_CONFIANCA"

        mSql = mSql + " WHERE "
        ' Each value is prefixed by its kind before CR_Traduz sees the text: % before the integer
        ' codes and @ before the dates. Salva additionally wraps strings in $[...] and puts #
        ' before the Double.
        mSql = mSql & " CodPessoaTitular = %" & mCodPessoaTitular
        mSql = mSql & " AND DataVigenciaTit = @" & mDataVigenciaTit
        mSql = mSql & " AND CodPessoaSubstituto = %" & mCodPessoaSubstituto
        mSql = mSql & " AND DataDesignacao = @" & mDataDesignacao

        With oSQL
            ' CR_Traduz receives the marked-up text. On success its CR_SQLGerado output is what
            ' the connection runs. On failure the same output is shown together with CR_MsgErro
            ' under error 1019.
            If .CR_Traduz(mSql, False) Then
                mDset = mCnx.Execute(.CR_SQLGerado, , 0)
            Else
                Call oErr.CR_ExibeErros(1019, .CR_MsgErro & vbNewLine & .CR_SQLGerado, 16, "Método: MontaSet", 0)
                mRetorno = 2
                Exit Sub
            End If
        End With

        ' With an empty result sMoveDados is never reached, so the fields keep whatever values
        ' they held before the call.
        If mDset.EOF Then
            mRetorno = 1
            Exit Sub
        End If

        Call sMoveDados()
        Exit Sub

ErrorHandler:
        Call oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Método: MontaSet", 0)
        mRetorno = 2
    End Sub

    ''' <summary>
    ''' Opens every row of the CodPessoaTitular, ordered by DataDispensa, and copies the first row
    ''' into the fields. The caller walks the rest with LeProximo until Retorno becomes 1. Only
    ''' CodPessoaTitular needs to be set beforehand.
    ''' </summary>
    Public Sub MontaSetHist()

        On Error GoTo ErrorHandler
        Dim mSql As String = ""

        If mCnx Is Nothing Then
            Call oErr.CR_ExibeErros(1002, "", 16, "Método: MontaSetHist", 1)
            mRetorno = 2
            Exit Sub
        End If

        If mTipoBanco = -1 Then
            Call oErr.CR_ExibeErros(1020, "", 16, "Método: MontaSetHist", 1)
            mRetorno = 2
            Exit Sub
        End If
        mDset = Nothing
        mDset = New ADODB.Recordset
        mSql = "SELECT * FROM HIST_FUNCAO_CONFIANCA"
        mSql = mSql + " WHERE "
        mSql = mSql & " CodPessoaTitular = %" & mCodPessoaTitular
        mSql = mSql & " order by DataDispensa"

        With oSQL
            If .CR_Traduz(mSql, False) Then
                mDset = mCnx.Execute(.CR_SQLGerado, , 0)
            Else
                Call oErr.CR_ExibeErros(1019, .CR_MsgErro & vbNewLine & .CR_SQLGerado, 16, "Método: MontaSet", 0)
                mRetorno = 2
                Exit Sub
            End If
        End With

        If mDset.EOF Then
            mRetorno = 1
            Exit Sub
        End If

        Call sMoveDados()
        Exit Sub

ErrorHandler:
        Call oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Método: MontaSetHist", 0)
        mRetorno = 2
    End Sub

    ''' <summary>
    ''' Checks whether a row with the current four-column key exists, without changing the fields,
    ''' and records the answer in mChaveExiste and mBuscaChave for Salva. Any failure, including a
    ''' missing connection or database type, returns False with mBuscaChave False, so Salva will
    ''' then refuse to run.
    ''' </summary>
    Public Function BuscaChave() As Boolean

        On Error GoTo ErrorHandler
        Dim mSql As String = ""
        ' This local hides the shared mDset field, so a recordset opened earlier by MontaSet or
        ' MontaSetHist stays available to LeProximo.
        Dim mDset As ADODB.Recordset

        mBuscaChave = False
        BuscaChave = False

        If mCnx Is Nothing Then
            Call oErr.CR_ExibeErros(1002, "", 16, "Método: BuscaChave", 1)
            Exit Function
        End If

        If mTipoBanco = -1 Then
            Call oErr.CR_ExibeErros(1020, "", 16, "Método: BuscaChave", 1)
            Exit Function
        End If

        mSql = "SELECT * FROM HIST_FUNCAO_CONFIANCA"

        mSql = mSql + " WHERE "
        mSql = mSql & " CodPessoaTitular = %" & mCodPessoaTitular
        mSql = mSql & " AND DataVigenciaTit = @" & mDataVigenciaTit
        mSql = mSql & " AND CodPessoaSubstituto = %" & mCodPessoaSubstituto
        mSql = mSql & " AND DataDesignacao = @" & mDataDesignacao

        With oSQL
            If .CR_Traduz(mSql, False) Then
                mDset = mCnx.Execute(.CR_SQLGerado, , 0)
            Else
                Call oErr.CR_ExibeErros(1019, .CR_MsgErro & vbNewLine & .CR_SQLGerado, 16, "Método: BuscaChave", 0)
                ' Skipping straight to the cleanup label leaves mBuscaChave at the False set at
                ' the start, so a translation failure also blocks Salva.
                GoTo OnError_Resume_Next
            End If
        End With

        If mDset.EOF Then
            mChaveExiste = False
            BuscaChave = False
        Else
            mChaveExiste = True
            BuscaChave = True
        End If

        mBuscaChave = True

OnError_Resume_Next:
        ' Every path that reaches this label, including the error handler's Resume, releases the
        ' local recordset here.
        mDset = Nothing
        Exit Function

ErrorHandler:
        Call oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Método: BuscaChave", 0)
        mBuscaChave = False
        BuscaChave = False
        Resume OnError_Resume_Next
    End Function

    ''' <summary>
    ''' Answers whether the period given by DataDesignacao and DataDispensa overlaps an existing row
    ''' of the same CodPessoaTitular. True means an overlap exists and the period may not be used;
    ''' False means the period is free. True is also returned when the connection or database type
    ''' is missing, the SQL cannot be translated or an error occurs, so every failure blocks rather
    ''' than allows.
    ''' </summary>
    Public Function VerificaIntervalo() As Boolean

        On Error GoTo ErrorHandler
        Dim mSql As String = ""
        Dim mDset As ADODB.Recordset

        ' Starting at True makes the early exits below report a conflict.
        VerificaIntervalo = True

        If mCnx Is Nothing Then
            Call oErr.CR_ExibeErros(1002, "", 16, "Método: VerificaIntervalo", 1)
            Exit Function
        End If

        If mTipoBanco = -1 Then
            Call oErr.CR_ExibeErros(1020, "", 16, "Método: VerificaIntervalo", 1)
            Exit Function
        End If

        mSql = "SELECT * FROM HIST_FUNCAO_CONFIANCA"
        mSql = mSql & " WHERE CodPessoaTitular = %" & mCodPessoaTitular

        With oSQL
            If .CR_Traduz(mSql, False) Then
                mDset = mCnx.Execute(.CR_SQLGerado, , 0)
            Else
                Call oErr.CR_ExibeErros(1019, .CR_MsgErro & vbNewLine & .CR_SQLGerado, 16, "Método: VerificaIntervalo", 0)
                GoTo OnError_Resume_Next
            End If
        End With

        ' A titular with no rows at all cannot overlap anything, so the second query is skipped.
        If mDset.EOF Then
            'não existe pessoa, então é possível passar
            VerificaIntervalo = False
        Else
            mSql = "SELECT * FROM HIST_FUNCAO_CONFIANCA"
            mSql = mSql & " WHERE CodPessoaTitular = " & mCodPessoaTitular
            'verifica se as datas estão no intervalo
            'é uma designação sem data de dispensa
            If Not VBLibrary.VB6Methods.IsDate6(mDataDispensa) Then
                ' Date literals here come from oLib.CR_FormatData with HSIS.BDClasse, not from the
                ' value set through this class's BDClasse property.
                mSql = mSql & " and ((DataDesignacao <= " & oLib.CR_FormatData(CStr(mDataDesignacao), HSIS.BDClasse) & " and DataDispensa is null)"
                mSql = mSql & " or DataDispensa >= " & oLib.CR_FormatData(CStr(mDataDesignacao), HSIS.BDClasse) & ")"
            Else
                'verifica se as datas estão no intervalo da designação anterior
                mSql = mSql & " and ((DataDesignacao >= " & oLib.CR_FormatData(CStr(mDataDesignacao), HSIS.BDClasse)
                ' For a closed new period from D to F, the four OR'd groups catch an existing row
                ' that starts inside it and ends after F, lies wholly inside it, wholly contains
                ' it, or starts before D and ends inside it. All bounds are inclusive, so touching
                ' endpoints count as overlap. Example: a new period from 01/03/2010 to 01/06/2010
                ' conflicts with a row from 01/01/2010 to 01/04/2010 through the last group, and
                ' with a row from 01/04/2010 to 01/08/2010 through the first.
                mSql = mSql & " and DataDispensa >= " & oLib.CR_FormatData(CStr(mDataDispensa), HSIS.BDClasse)
                mSql = mSql & " and DataDesignacao <= " & oLib.CR_FormatData(CStr(mDataDispensa), HSIS.BDClasse) & ")"
                mSql = mSql & " or (DataDesignacao >= " & oLib.CR_FormatData(CStr(mDataDesignacao), HSIS.BDClasse)
                mSql = mSql & " and DataDispensa <= " & oLib.CR_FormatData(CStr(mDataDispensa), HSIS.BDClasse) & ")"
                mSql = mSql & " or (DataDesignacao <= " & oLib.CR_FormatData(CStr(mDataDesignacao), HSIS.BDClasse)
                mSql = mSql & " and DataDispensa >= " & oLib.CR_FormatData(CStr(mDataDispensa), HSIS.BDClasse) & ")"
                mSql = mSql & " or (DataDesignacao <= " & oLib.CR_FormatData(CStr(mDataDesignacao), HSIS.BDClasse)
                mSql = mSql & " and DataDispensa <= " & oLib.CR_FormatData(CStr(mDataDispensa), HSIS.BDClasse)
                mSql = mSql & " and DataDispensa >= " & oLib.CR_FormatData(CStr(mDataDesignacao), HSIS.BDClasse) & "))"
            End If
            With oSQL
                If .CR_Traduz(mSql, True) Then '<--- O True desta linha significa
                    'que se as datas for por exemplo entre 01/02/2010 e 01/10/2010
                    'e a data passada for 01/02/2010, na tabela a dispensa acontecerá
                    'também nesta data
                    mDset = mCnx.Execute(.CR_SQLGerado, , 0)
                Else
                    Call oErr.CR_ExibeErros(1019, .CR_MsgErro & vbNewLine & .CR_SQLGerado, 16, "Método: VerificaIntervalo", 0)
                    GoTo OnError_Resume_Next
                End If
            End With

            If mDset.EOF Then
                'não existe pessoa, então é possível passar
                VerificaIntervalo = False
            Else
                'já existe pessoa, então não é possível passar
                VerificaIntervalo = True
            End If
        End If

OnError_Resume_Next:
        mDset = Nothing
        Exit Function

ErrorHandler:
        Call oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Método: VerificaIntervalo", 0)
        VerificaIntervalo = True
        Resume OnError_Resume_Next
    End Function 'VerificaIntervalo

    ''' <summary>
    ''' Looks for rows of the CodPessoaTitular that are still running on DataDesignacao, using the
    ''' same open-ended test as VerificaIntervalo, and copies the first match into the fields.
    ''' Retorno starts at 1 and stays 1 when the connection or database type is missing, the SQL
    ''' cannot be translated, nothing matches or an error occurs. It becomes 0 only when a match is
    ''' loaded.
    ''' </summary>
    Public Sub sBuscaPessoasNoIntervalo()
        Dim mSql As String = ""

        On Error GoTo ErrorHandler

        mRetorno = 1

        If mCnx Is Nothing Then
            Call oErr.CR_ExibeErros(1002, "", 16, "Método: sPessoasNoIntervalo", 1)
            Exit Sub
        End If

        If mTipoBanco = -1 Then
            Call oErr.CR_ExibeErros(1020, "", 16, "Método: sPessoasNoIntervalo", 1)
            Exit Sub
        End If

        mSql = "SELECT * FROM HIST_FUNCAO_CONFIANCA"
        mSql = mSql & " WHERE CodPessoaTitular = %" & mCodPessoaTitular

        With oSQL
            If .CR_Traduz(mSql, False) Then
                ' Unlike the queries in BuscaChave and VerificaIntervalo, this one writes the
                ' shared mDset field.
                mDset = mCnx.Execute(.CR_SQLGerado, , 0)
            Else
                Call oErr.CR_ExibeErros(1019, .CR_MsgErro & vbNewLine & .CR_SQLGerado, 16, "Método: sPessoasNoIntervalo", 0)
                GoTo Fim
            End If
        End With

        ' No rows for the titular: nothing is loaded and Retorno stays 1.
        If mDset.EOF Then
            'não existe pessoa, então é possível passar
        Else

            mSql = "SELECT * FROM HIST_FUNCAO_CONFIANCA"
            mSql = mSql & " WHERE CodPessoaTitular = " & mCodPessoaTitular
            'verifica se as datas estão no intervalo
            'é uma designação sem data de dispensa
            mSql = mSql & " and ((DataDesignacao <= " & oLib.CR_FormatData(CStr(mDataDesignacao), HSIS.BDClasse) & " and DataDispensa is null)"
            mSql = mSql & " or DataDispensa >= " & oLib.CR_FormatData(CStr(mDataDesignacao), HSIS.BDClasse) & ")"

            With oSQL
                If .CR_Traduz(mSql, True) Then
                    mDset = mCnx.Execute(.CR_SQLGerado, , 0)
                Else
                    Call oErr.CR_ExibeErros(1019, .CR_MsgErro & vbNewLine & .CR_SQLGerado, 16, "Método: sPessoasNoIntervalo", 0)
                    GoTo Fim
                End If
            End With

            If Not mDset.EOF Then
                mRetorno = 0
                Call sMoveDados()
            Else
            End If

        End If

Fim:
        ' The shared recordset is released here, so a later LeProximo finds nothing and sets
        ' Retorno to 1. Only the first match is ever available through the fields.
        mDset = Nothing
        Exit Sub

ErrorHandler:
        Call oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Método: sPessoasNoIntervalo", 0)
        ' Errors are shown and the method ends through Fim, leaving Retorno at whatever value it
        ' held when the error occurred.
        Resume Fim
        Resume

    End Sub

    ''' <summary>
    ''' Finds the row of the CodPessoaTitular whose DataDispensa is null, copies it into the fields
    ''' and returns True when one exists. If several rows are open, the first one returned is loaded
    ''' and mDset stays open for LeProximo. Early exits leave Retorno unchanged.
    ''' </summary>
    Public Function BuscaReg() As Boolean

        On Error GoTo ErrorHandler
        Dim mSql As String = ""

        BuscaReg = False

        If mCnx Is Nothing Then
            Call oErr.CR_ExibeErros(1002, "", 16, "Método: BuscaReg", 1)
            Exit Function
        End If

        If mTipoBanco = -1 Then
            Call oErr.CR_ExibeErros(1020, "", 16, "Método: BuscaReg", 1)
            Exit Function
        End If

        mSql = "SELECT * FROM HIST_FUNCAO_CONFIANCA"
        mSql = mSql & " WHERE CodPessoaTitular = %" & mCodPessoaTitular
        mSql = mSql & " AND DataDispensa is null"

        With oSQL
            If .CR_Traduz(mSql, False) Then
                mDset = mCnx.Execute(.CR_SQLGerado, , 0)
            Else
                Call oErr.CR_ExibeErros(1019, .CR_MsgErro & vbNewLine & .CR_SQLGerado, 16, "Método: BuscaReg", 0)
                Exit Function
            End If
        End With

        ' With no open row, the fields keep their previous values and mDset holds the empty
        ' result.
        If mDset.EOF Then
            BuscaReg = False
            Exit Function
        Else
            BuscaReg = True
            Call sMoveDados()
        End If

OnError_Resume_Next:
        Exit Function

ErrorHandler:
        Call oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Método: BuscaReg", 0)
        BuscaReg = False
        Resume OnError_Resume_Next
    End Function

    ''' <summary>
    ''' Writes the fields as an INSERT or an UPDATE, decided by the last BuscaChave call together
    ''' with pModo. pModo 1 inserts and is allowed only when the key was not found; any other pModo
    ''' updates and is allowed only when the key was found. Calling without a successful BuscaChave
    ''' gives error 1024, and the mismatched cases give errors 45 and 15; all three set Retorno to
    ''' 2.
    ''' </summary>
    Public Sub Salva(ByVal pModo As Short)

        On Error GoTo ErrorHandler
        Dim mSql As String = ""
        Dim mModo As Short

        If Not mBuscaChave Then
            Call oErr.CR_ExibeErros(1024, "", 16, "Método: Salva", 1)
            mRetorno = 2
            Exit Sub
        Else
            If Not mChaveExiste Then
                If pModo = 1 Then
                    mModo = 1
                Else
                    Call oErr.CR_ExibeErros(45, "", 16, "Método: Salva", 0)
                    mRetorno = 2
                    Exit Sub
                End If
            Else
                If pModo = 1 Then
                    Call oErr.CR_ExibeErros(15, "", 16, "Método: Salva", 0)
                    mRetorno = 2
                    Exit Sub
                Else
                    mModo = 0
                End If
            End If
        End If

' The error handler can resume at this label to rebuild the statement and run it again.
MontaSql:
        If mModo = 1 Then
            mSql = "INSERT INTO HIST_FUNCAO_CONFIANCA("
            mSql = mSql & "CodPessoaTitular,"
            mSql = mSql & "CodEmpresaTit,"
            mSql = mSql & "FilialTit,"
            mSql = mSql & "CodTabelaTit,"
            mSql = mSql & "DataVigenciaTit,"
            mSql = mSql & "CodGratificacaoTit,"
            mSql = mSql & "CodPessoaSubstituto,"
            mSql = mSql & "CodEmpresaSub,"
            mSql = mSql & "FilialSub,"
            mSql = mSql & "CodTabelaSub,"
            mSql = mSql & "DataVigenciaSub,"
            mSql = mSql & "CodGratificacaoSub,"
            mSql = mSql & "DataDesignacao,"
            mSql = mSql & "CodAtoDesignacao,"
            mSql = mSql & "DataDispensa,"
            mSql = mSql & "CodAtoDispensa,"

            mSql = mSql & "TipoAtrib,"
            mSql = mSql & "TipoSubs,"
            mSql = mSql & "OBS,"

            mSql = mSql & "Valor,"
            mSql = mSql & "DataVigenciaInicioSub,"
            mSql = mSql & "DataVigenciaFimSub)"

            mSql = mSql & " VALUES ("
            mSql = mSql & "%" & mCodPessoaTitular & ","
            mSql = mSql & "$[" & mCodEmpresaTit & "],"
            mSql = mSql & "%" & mFilialTit & ","
            mSql = mSql & "$[" & mCodTabelaTit & "],"
            ' Blank dates, as sMoveDados leaves them for NULL columns, are written as NULL. Any
            ' other value is passed with the @ date marker.
            If Trim(mDataVigenciaTit) = "" Then
                mSql = mSql & "NULL,"
            Else
                mSql = mSql & "@" & mDataVigenciaTit & ","
            End If
            mSql = mSql & "$[" & mCodGratificacaoTit & "],"
            mSql = mSql & "%" & mCodPessoaSubstituto & ","
            mSql = mSql & "$[" & mCodEmpresaSub & "],"
            mSql = mSql & "%" & mFilialSub & ","
            mSql = mSql & "$[" & mCodTabelaSub & "],"
            If Trim(mDataVigenciaSub) = "" Then
                mSql = mSql & "NULL,"
            Else
                mSql = mSql & "@" & mDataVigenciaSub & ","
            End If
            mSql = mSql & "$[" & mCodGratificacaoSub & "],"
            If Trim(mDataDesignacao) = "" Then
                mSql = mSql & "NULL,"
            Else
                mSql = mSql & "@" & mDataDesignacao & ","
            End If
            mSql = mSql & "$[" & mCodAtoDesignacao & "],"
            If Trim(mDataDispensa) = "" Then
                mSql = mSql & "NULL,"
            Else
                mSql = mSql & "@" & mDataDispensa & ","
            End If
            mSql = mSql & "$[" & mCodAtoDispensa & "],"
            mSql = mSql & "%" & mTipoAtrib & ","
            mSql = mSql & "%" & mTipoSubs & ","
            mSql = mSql & "$[" & mOBS & "],"

            'Limites remuneratórios
            mSql = mSql & "#" & mValor & ","

            'Validade para substituição
            If Trim(mDataVigenciaInicioSub) = "" Then
                mSql = mSql & "NULL,"
            Else
                mSql = mSql & "@" & mDataVigenciaInicioSub & ","
            End If
            If Trim(mDataVigenciaFimSub) = "" Then
                mSql = mSql & "NULL)"
            Else
                mSql = mSql & "@" & mDataVigenciaFimSub & ")"
            End If
        Else 'update

            ' The update leaves the four key columns unchanged and uses them only in the WHERE
            ' clause. The key properties must therefore still hold the key of the row that
            ' BuscaChave found.
            mSql = "UPDATE HIST_FUNCAO_CONFIANCA SET "

            mSql = mSql & "CodEmpresaTit =" & "$[" & mCodEmpresaTit & "],"
            mSql = mSql & "FilialTit = %" & mFilialTit & ","
            mSql = mSql & "CodTabelaTit =" & "$[" & mCodTabelaTit & "],"
            mSql = mSql & "CodGratificacaoTit =" & "$[" & mCodGratificacaoTit & "],"
            mSql = mSql & "CodEmpresaSub =" & "$[" & mCodEmpresaSub & "],"
            mSql = mSql & "FilialSub = %" & mFilialSub & ","
            mSql = mSql & "CodTabelaSub =" & "$[" & mCodTabelaSub & "],"
            ' Dates here are tested with IsDate6 instead of a blank check, so any value it does
            ' not accept, not only the empty string, is stored as NULL.
            If Not VBLibrary.VB6Methods.IsDate6(mDataVigenciaSub) Then
                mSql = mSql & "DataVigenciaSub = NULL,"
            Else
                mSql = mSql & "DataVigenciaSub = @" & mDataVigenciaSub & ","
            End If

            mSql = mSql & "CodGratificacaoSub =" & "$[" & mCodGratificacaoSub & "],"
            mSql = mSql & "CodAtoDesignacao =" & "$[" & mCodAtoDesignacao & "],"
            If Not VBLibrary.VB6Methods.IsDate6(mDataDispensa) Then
                mSql = mSql & "DataDispensa = NULL,"
            Else
                mSql = mSql & "DataDispensa = @" & mDataDispensa & ","
            End If
            mSql = mSql & "CodAtoDispensa =" & "$[" & mCodAtoDispensa & "],"

            mSql = mSql & "TipoAtrib = %" & mTipoAtrib & ","
            mSql = mSql & "TipoSubs = %" & mTipoSubs & ","
            mSql = mSql & "OBS =" & "$[" & mOBS & "],"

            'Limites remuneratórios
            mSql = mSql & "Valor = #" & mValor & ","

            'Validade para substituição
            If Not VBLibrary.VB6Methods.IsDate6(mDataVigenciaInicioSub) Then
                mSql = mSql & "DataVigenciaInicioSub = NULL,"
            Else
                mSql = mSql & "DataVigenciaInicioSub = @" & mDataVigenciaInicioSub & ","
            End If
            If Not VBLibrary.VB6Methods.IsDate6(mDataVigenciaFimSub) Then
                mSql = mSql & "DataVigenciaFimSub = NULL"
            Else
                mSql = mSql & "DataVigenciaFimSub = @" & mDataVigenciaFimSub
            End If

            mSql = mSql & " WHERE "
            mSql = mSql & " CodPessoaTitular = %" & mCodPessoaTitular
            mSql = mSql & " AND DataVigenciaTit = @" & mDataVigenciaTit
            mSql = mSql & " AND CodPessoaSubstituto = %" & mCodPessoaSubstituto
            mSql = mSql & " AND DataDesignacao = @" & mDataDesignacao

        End If

        With oSQL
            If .CR_Traduz(mSql, False) Then
                mCnx.Execute(.CR_SQLGerado)
            Else
                Call oErr.CR_ExibeErros(1019, .CR_MsgErro & vbNewLine & .CR_SQLGerado, 16, "Método: Salva", 0)
                mRetorno = 2
                Exit Sub
            End If
        End With

        ' Retorno becomes 0 once the statement has run, whatever number of rows it touched.
        mRetorno = 0

Fim:
        Exit Sub

ErrorHandler:

        ' When CR_ExibeErros returns 4, the statement is rebuilt from MontaSql and run again. Any
        ' other answer ends with Retorno 2.
        If oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Método: Salva", 0) = 4 Then
            Resume MontaSql
        End If
        mRetorno = 2
        Resume Fim

    End Sub 'Salva

    ''' <summary>
    ''' Copies the current row of the shared mDset into the fields, replacing each NULL column with
    ''' 0, 0.0 or the empty string. It sets Retorno to 0 after every column is copied, and to 1 when
    ''' there is no recordset or current row. A conversion error sets Retorno to 2, and by then the
    ''' columns before the failing one have already been overwritten.
    ''' </summary>
    Private Sub sMoveDados()

        On Error GoTo ErrorHandler

        If mDset Is Nothing Then
            mRetorno = 1
            Exit Sub
        End If

        If mDset.EOF Then
            mRetorno = 1
            Exit Sub
        End If

        If IsDBNull(mDset("CodPessoaTitular").Value) Then
            mCodPessoaTitular = 0
        Else
            mCodPessoaTitular = mDset("CodPessoaTitular").Value
        End If

        If IsDBNull(mDset("CodEmpresaTit").Value) Then
            mCodEmpresaTit = ""
        Else
            mCodEmpresaTit = mDset("CodEmpresaTit").Value
        End If

        If IsDBNull(mDset("FilialTit").Value) Then
            mFilialTit = 0
        Else
            mFilialTit = mDset("FilialTit").Value
        End If

        If IsDBNull(mDset("CodTabelaTit").Value) Then
            mCodTabelaTit = ""
        Else
            mCodTabelaTit = mDset("CodTabelaTit").Value
        End If

        ' NULL dates become the empty string, which the INSERT path in Salva writes back as NULL.
        If IsDBNull(mDset("DataVigenciaTit").Value) Then
            mDataVigenciaTit = ""
        Else
            mDataVigenciaTit = mDset("DataVigenciaTit").Value
        End If

        If IsDBNull(mDset("CodGratificacaoTit").Value) Then
            mCodGratificacaoTit = ""
        Else
            mCodGratificacaoTit = mDset("CodGratificacaoTit").Value
        End If

        If IsDBNull(mDset("CodPessoaSubstituto").Value) Then
            mCodPessoaSubstituto = 0
        Else
            mCodPessoaSubstituto = mDset("CodPessoaSubstituto").Value
        End If

        If IsDBNull(mDset("CodEmpresaSub").Value) Then
            mCodEmpresaSub = ""
        Else
            mCodEmpresaSub = mDset("CodEmpresaSub").Value
        End If

        If IsDBNull(mDset("FilialSub").Value) Then
            mFilialSub = 0
        Else
            mFilialSub = mDset("FilialSub").Value
        End If

        If IsDBNull(mDset("CodTabelaSub").Value) Then
            mCodTabelaSub = ""
        Else
            mCodTabelaSub = mDset("CodTabelaSub").Value
        End If

        If IsDBNull(mDset("DataVigenciaSub").Value) Then
            mDataVigenciaSub = ""
        Else
            mDataVigenciaSub = mDset("DataVigenciaSub").Value
        End If

        If IsDBNull(mDset("CodGratificacaoSub").Value) Then
            mCodGratificacaoSub = ""
        Else
            mCodGratificacaoSub = mDset("CodGratificacaoSub").Value
        End If

        If IsDBNull(mDset("DataDesignacao").Value) Then
            mDataDesignacao = ""
        Else
            mDataDesignacao = mDset("DataDesignacao").Value
        End If

        If IsDBNull(mDset("CodAtoDesignacao").Value) Then
            mCodAtoDesignacao = ""
        Else
            mCodAtoDesignacao = mDset("CodAtoDesignacao").Value
        End If

        If IsDBNull(mDset("DataDispensa").Value) Then
            mDataDispensa = ""
        Else
            mDataDispensa = mDset("DataDispensa").Value
        End If

        If IsDBNull(mDset("CodAtoDispensa").Value) Then
            mCodAtoDispensa = ""
        Else
            mCodAtoDispensa = mDset("CodAtoDispensa").Value
        End If

        If IsDBNull(mDset("TipoAtrib").Value) Then
            mTipoAtrib = 0
        Else
            mTipoAtrib = mDset("TipoAtrib").Value
        End If

        If IsDBNull(mDset("TipoSubs").Value) Then
            mTipoSubs = 0
        Else
            mTipoSubs = mDset("TipoSubs").Value
        End If

        If IsDBNull(mDset("OBS").Value) Then
            mOBS = ""
        Else
            mOBS = mDset("OBS").Value
        End If

        'Limites remuneratórios
        If IsDBNull(mDset("Valor").Value) Then
            mValor = 0.0
        Else
            mValor = mDset("Valor").Value
        End If

        'Validade para substituição
        If IsDBNull(mDset("DataVigenciaInicioSub").Value) Then
            mDataVigenciaInicioSub = ""
        Else
            mDataVigenciaInicioSub = mDset("DataVigenciaInicioSub").Value
        End If
        If IsDBNull(mDset("DataVigenciaFimSub").Value) Then
            mDataVigenciaFimSub = ""
        Else
            mDataVigenciaFimSub = mDset("DataVigenciaFimSub").Value
        End If

        mRetorno = 0 'Sucesso

        Exit Sub

ErrorHandler:
        Call oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Método: MoveDados", 0)
        mRetorno = 2

    End Sub

    ''' <summary>
    ''' Deletes every row matching the four key columns. It makes none of the connection and
    ''' database-type checks the other methods make; a missing connection raises an error that the
    ''' handler reports, with Retorno 2.
    ''' </summary>
    Public Sub Exclui()

        On Error GoTo ErrorHandler
        Dim mSql As String

        mSql = "DELETE FROM HIST_FUNCAO_CONFIANCA"
        mSql = mSql & " WHERE "
        mSql = mSql & " CodPessoaTitular = %" & mCodPessoaTitular
        mSql = mSql & " AND DataVigenciaTit = @" & mDataVigenciaTit
        mSql = mSql & " AND CodPessoaSubstituto = %" & mCodPessoaSubstituto
        mSql = mSql & " AND DataDesignacao = @" & mDataDesignacao

        With oSQL
            If .CR_Traduz(mSql, False) Then
                mCnx.Execute(.CR_SQLGerado)
            Else
                Call oErr.CR_ExibeErros(1019, .CR_MsgErro & vbNewLine & .CR_SQLGerado, 16, "Método: Exclui", 0)
                mRetorno = 2
                Exit Sub
            End If
        End With

        mRetorno = 0

        Exit Sub

ErrorHandler:
        Call oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Método: Exclui", 0)
        mRetorno = 2

    End Sub

    ''' <summary>
    ''' Advances the shared mDset and copies the new current row into the fields, setting Retorno to
    ''' 1 at the end of the data. Because of On Error Resume Next, errors raised here are not shown
    ''' and execution carries on with the following statement.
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
        Else
            Call sMoveDados()
        End If

    End Sub

    Private Sub Class_Initialize_VB6()
    End Sub
    Public Sub New()
        MyBase.New()
        Class_Initialize_VB6()
    End Sub

    ''' <summary>
    ''' Only the references in mDset and mCnx are dropped. Neither object is closed here, so the
    ''' code that supplied the connection remains in charge of closing it.
    ''' </summary>
    Private Sub Class_Terminate_VB6()
        On Error Resume Next
        mDset = Nothing
        mCnx = Nothing
    End Sub

    Public Sub Dispose() Implements System.IDisposable.Dispose
        ' Não altere este código. Coloque o código de limpeza em Dispose(ByVal disposing As Boolean).
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    ''' <summary>
    ''' Ignores the disposing flag and runs the same cleanup on every call.
    ''' </summary>
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        Class_Terminate_VB6()
    End Sub
End Class
