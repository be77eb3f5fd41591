Imports VB6 = VBLibrary.VB6Methods

''' <summary>
''' Holds one row of BXD_BAIXADA_DET, read by CodPessoa, in private fields. A caller sets BDConexao
''' and BDClasse first. MontaSet and LeProximo then walk the person's rows. BuscaChave records
''' whether the person has any row, and Salva needs that before it inserts or updates. Each public
''' method except BuscaChave reports its outcome through Retorno, and BuscaChave returns its own
''' Boolean.
''' </summary>
Class o77BaixadaDet
   Implements IDisposable

   '** Variaveis da classe
   Private Const ctObj = "o77BaixadaDet"

   '** Codigos usados pela classe: Retorno (0 ok, 1 fim do set, 2 erro, como as demais classes),
   '** estilo e registro em log das mensagens de CR_ExibeErros, e o modo de Salva (1 inclui, 0 altera)
   Private Enum eCodRetorno
      RET_SEM_ERROS = 0
      RET_EOF = 1
      RET_ERROS = 2
   End Enum

   Private Enum eLevelErrors
      ''' <summary>
      ''' This is the level passed on every CR_ExibeErros call in the class.
      ''' </summary>
      ERRO_BANCO = 16
   End Enum

   Private Enum eLogErrors
      LOG_NAO = 0
      LOG_SIM = 1
   End Enum

   ''' <summary>
   ''' Salva compares pModo only with MODO_NOVO, so any value other than 1 behaves as MODO_EDICAO.
   ''' </summary>
   Private Enum eModo
      MODO_EDICAO = 0
      MODO_NOVO = 1
   End Enum

   '** Variaveis de Chave Existe e BuscaChave
   Private mChaveExiste As Boolean = False
   ''' <summary>
   ''' This flag is set True only when BuscaChave completes its lookup, and is reset at the start of
   ''' each BuscaChave and on its errors. It stays True after Salva, so later Salva calls reuse the
   ''' same mChaveExiste until BuscaChave runs again.
   ''' </summary>
   Private mBuscaChave As Boolean = False

   '** Demais variaveis da classe
   Private mCnx As ADODB.Connection = Nothing

   '** Variaveis para internas as Propriedades
   Private mDset As ADODB.Recordset = Nothing
   ''' <summary>
   ''' BuscaChave never writes this field; after it, Retorno still holds the outcome of the previous
   ''' call.
   ''' </summary>
   Private mRetorno As Short
   Private mTotalSet As Boolean
   Private mOrdemSet As Short
   ''' <summary>
   ''' A value of -1 means no database class has been given yet. MontaSet and BuscaChave stop with
   ''' message 1020 until BDClasse is set; Salva and Exclui do not check it.
   ''' </summary>
   Private mTipoBanco As Short = -1

   '** Variaveis dos campos da tabela
   Private mCodPessoa As Integer
   Private mInicDireito As String
   Private mCompet As Integer
   ''' <summary>
   ''' Dates are kept as text. sMoveDados stores "" for a NULL column, and Salva turns "" back into
   ''' NULL.
   ''' </summary>
   Private mDtCadastro As String
   Private mDtViagem As String
   Private mDtRetorno As String
   Private mDiasUteis As Short
   Private mDtCompensacao As String
   Private mDtDireitoProx As String
   Private mDtFolga As String
   Private mStatus As Short
   Private mObservacao1 As String = ""
   Private mObservacao2 As String = ""
   Private mObservacao3 As String = ""
   Private mObservacao4 As String = ""
   ''' <summary>
   ''' Read through CR_fFormataValor and written after the "#" marker.
   ''' </summary>
   Private mValor As Double
   Private mIdSelecao As String = ""

   '** Definicao das Propriedades publicas da classe

   '** Propriedades da Tabela

   '** Chave da Tabela: PK1
   Property CodPessoa() As Integer
      Get
         CodPessoa = mCodPessoa
      End Get
      Set(ByVal vData As Integer)
         mCodPessoa = vData
      End Set
   End Property

   '** Chave da Tabela: PK1
   Property InicDireito() As String
      Get
         ' Although it is marked as key, only CodPessoa enters the WHERE clauses here; INSERT
         ' writes InicDireito and UPDATE leaves it as stored.
         InicDireito = mInicDireito
      End Get
      Set(ByVal vData As String)
         mInicDireito = vData
      End Set
   End Property

   Property Compet() As Integer
      Get
         Compet = mCompet
      End Get
      Set(ByVal vData As Integer)
         mCompet = vData
      End Set
   End Property

   Property DtCadastro() As String
      Get
         DtCadastro = mDtCadastro
      End Get
      Set(ByVal vData As String)
         mDtCadastro = vData
      End Set
   End Property

   Property DtViagem() As String
      Get
         DtViagem = mDtViagem
      End Get
      Set(ByVal vData As String)
         mDtViagem = vData
      End Set
   End Property

   Property DtRetorno() As String
      Get
         DtRetorno = mDtRetorno
      End Get
      Set(ByVal vData As String)
         mDtRetorno = vData
      End Set
   End Property

   Property DiasUteis() As Short
      Get
         DiasUteis = mDiasUteis
      End Get
      Set(ByVal vData As Short)
         mDiasUteis = vData
      End Set
   End Property

   Property DtCompensacao() As String
      Get
         DtCompensacao = mDtCompensacao
      End Get
      Set(ByVal vData As String)
         mDtCompensacao = vData
      End Set
   End Property

   Property DtDireitoProx() As String
      Get
         DtDireitoProx = mDtDireitoProx
      End Get
      Set(ByVal vData As String)
         mDtDireitoProx = vData
      End Set
   End Property

   Property DtFolga() As String
      Get
         DtFolga = mDtFolga
      End Get
      Set(ByVal vData As String)
         mDtFolga = vData
      End Set
   End Property

   Property Status() As Short
      Get
         Status = mStatus
      End Get
      Set(ByVal vData As Short)
         mStatus = vData
      End Set
   End Property

   Property Observacao1() As String
      Get
         Observacao1 = mObservacao1
      End Get
      Set(ByVal vData As String)
         mObservacao1 = vData
      End Set
   End Property

   Property Observacao2() As String
      Get
         Observacao2 = mObservacao2
      End Get
      Set(ByVal vData As String)
         mObservacao2 = vData
      End Set
   End Property

   Property Observacao3() As String
      Get
         Observacao3 = mObservacao3
      End Get
      Set(ByVal vData As String)
         mObservacao3 = vData
      End Set
   End Property

   Property Observacao4() As String
      Get
         Observacao4 = mObservacao4
      End Get
      Set(ByVal vData As String)
         mObservacao4 = vData
      End Set
   End Property

   Property Valor() As Double
      Get
         Valor = mValor
      End Get
      Set(ByVal vData As Double)
         mValor = vData
      End Set
   End Property

   Property IdSelecao() As String
      Get
         IdSelecao = mIdSelecao
      End Get
      Set(ByVal vData As String)
         mIdSelecao = vData
      End Set
   End Property

   '** Propriedades para acesso interno a todos orgaos publicos
   Property BDConexao() As ADODB.Connection
      Get
         BDConexao = mCnx
      End Get
      Set(ByVal pCnx As ADODB.Connection)
         ' mCnx ends up as the caller's own connection object, not a copy. Setting it also sets
         ' mTotalSet.
         mCnx = New ADODB.Connection
         mCnx = pCnx
         mTotalSet = True
      End Set
   End Property

   ReadOnly Property Retorno() As Short
      Get
         ' After MontaSet or LeProximo, 0 means the fields hold a row, 1 means there was no row to
         ' load and the fields keep their old values, and 2 means an error was already shown.
         Retorno = mRetorno
      End Get
   End Property

   WriteOnly Property TotalSet() As Boolean
      Set(ByVal vData As Boolean)
         mTotalSet = vData
      End Set
   End Property

   WriteOnly Property BDClasse() As Short
      Set(ByVal vData As Short)
         ' This must be set before MontaSet or BuscaChave; the default of -1 makes both refuse.
         mTipoBanco = vData
      End Set
   End Property

   WriteOnly Property OrdemSet() As Short
      Set(ByVal vData As Short)
         mOrdemSet = vData
      End Set
   End Property

   '** Definicao dos Metodos publicos da classe

   Public Sub MontaSet()
      ' Any runtime error jumps to L0, which shows it and sets RET_ERROS, so a failed Execute does
      ' not propagate to the caller.
      On Error GoTo L0

      Dim SQLS As String
      Dim SQLT As String
      Dim oSQL As CRSql80.CRSql

      SQLS = ""

      '** Verificacoes para montagem do Set de Dados
      If (mCnx Is Nothing) Then
         ' Message 1002 means the caller has not assigned BDConexao.
         CR77Lib.oErr.CR_ExibeErros(1002, "", eLevelErrors.ERRO_BANCO, "Método: MontaSet", _
                                      eLogErrors.LOG_SIM)
         mRetorno = eCodRetorno.RET_ERROS
         Return
      End If

      '** Verificando se foi informado o Tipo do Banco de Dados
      If (mTipoBanco = -1) Then
         CR77Lib.oErr.CR_ExibeErros(1020, "", eLevelErrors.ERRO_BANCO, "Método: MontaSet", _
                                      eLogErrors.LOG_SIM)
         mRetorno = eCodRetorno.RET_ERROS
         Return
      End If

      '** Ajustando o cursor para montagem do Set de Dados
      mDset = Nothing
      ' The previous cursor is discarded, so LeProximo afterwards walks only the new result.
      mDset = New ADODB.Recordset

      SQLS = "SELECT * FROM BXD_BAIXADA_DET"
      SQLS = SQLS & " WHERE "

      '** Montando a WHERE para chave PK1
      SQLS = SQLS & " CodPessoa = " & "%" & mCodPessoa
      ' The text marks each value by kind: % before integers, @ before dates, $[ ] around text and
      ' # before the Double. CR_Traduz turns it into CR_SQLGerado, and only that generated text is
      ' executed. When CR_Traduz returns False, message 1019 shows CR_MsgErro with the generated
      ' SQL.
      oSQL = CR77Lib.oSQL
      If oSQL.CR_Traduz(SQLS, False) Then
         mDset = mCnx.Execute(oSQL.CR_SQLGerado, , 0)
      Else
         CR77Lib.oErr.CR_ExibeErros(1019, oSQL.CR_MsgErro & vbNewLine & oSQL.CR_SQLGerado, _
                                      eLevelErrors.ERRO_BANCO, "Método: MontaSet", eLogErrors.LOG_NAO)
         mRetorno = eCodRetorno.RET_ERROS
         Return
      End If
      oSQL = Nothing

      ' When the person has no rows, Retorno becomes 1 and the fields keep whatever the last read
      ' left in them.
      If mDset.EOF Then
         mRetorno = eCodRetorno.RET_EOF
         Return
      End If

      ' sMoveDados loads the first row and sets Retorno to 0.
      Call sMoveDados()

      Exit Sub
L0:
      CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, eLevelErrors.ERRO_BANCO, _
                                   "Método: MontaSet", eLogErrors.LOG_NAO)
      mRetorno = eCodRetorno.RET_ERROS
      Exit Sub
   End Sub

   ''' <summary>
   ''' This returns True when any BXD_BAIXADA_DET row exists for CodPessoa. It uses its own local
   ''' recordset and leaves the loaded fields and mDset untouched. Its result is kept in
   ''' mChaveExiste for Salva.
   ''' </summary>
   Public Function BuscaChave() As Boolean
      On Error GoTo L2

      Dim SQLS As String
      Dim SQLT As String
      Dim Dset As ADODB.Recordset
      Dim oSQL As CRSql80.CRSql

      SQLS = ""

      mBuscaChave = False
      BuscaChave = False

      '** Verificacoes para montagem do Set de Dados
      If (mCnx Is Nothing) Then
         CR77Lib.oErr.CR_ExibeErros(1002, "", eLevelErrors.ERRO_BANCO, "Método: BuscaChave", _
                                      eLogErrors.LOG_SIM)
         ' An early exit leaves mBuscaChave False, so a following Salva stops with message 1024.
         Exit Function
      End If

      '** Verificando se foi informado o Tipo do Banco de Dados
      If (mTipoBanco = -1) Then
         CR77Lib.oErr.CR_ExibeErros(1020, "", eLevelErrors.ERRO_BANCO, "Método: BuscaChave", _
                                      eLogErrors.LOG_SIM)
         Exit Function
      End If

      SQLS = "SELECT * FROM BXD_BAIXADA_DET"
      SQLS = SQLS & " WHERE "

      '** Montando a WHERE para chave PK1
      SQLS = SQLS & " CodPessoa = " & "%" & mCodPessoa
      oSQL = CR77Lib.oSQL
      If oSQL.CR_Traduz(SQLS, False) Then
         Dset = mCnx.Execute(oSQL.CR_SQLGerado, , 0)
      Else
         CR77Lib.oErr.CR_ExibeErros(1019, oSQL.CR_MsgErro & vbNewLine & oSQL.CR_SQLGerado, _
                                      eLevelErrors.ERRO_BANCO, "Método: BuscaChave", eLogErrors.LOG_NAO)
         ' Jumping to L1 skips the line that marks the lookup as done, so a translation failure
         ' also blocks Salva.
         GoTo L1
      End If
      oSQL = Nothing

      If Dset.EOF Then
         mChaveExiste = False
         BuscaChave = False
      Else
         mChaveExiste = True
         BuscaChave = True
      End If

      ' This is reached only when the lookup ran to the end, whether or not a row was found.
      mBuscaChave = True
L1:
      ' Every exit path passes here, including the error path through Resume L1, so the local
      ' recordset is closed whenever it is open.
      If Not Dset Is Nothing AndAlso Dset.State = ADODB.ObjectStateEnum.adStateOpen Then Dset.Close()
      Dset = Nothing
      Exit Function
L2:
      CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, eLevelErrors.ERRO_BANCO, _
                                   "Método: BuscaChave", eLogErrors.LOG_NAO)
      mBuscaChave = False
      BuscaChave = False
      Resume L1
   End Function

   ''' <summary>
   ''' Salva chooses INSERT or UPDATE from mChaveExiste and pModo. No row and pModo 1 inserts. A row
   ''' and pModo 0 updates. No row and pModo 0 stops with message 45. A row and pModo 1 stops with
   ''' message 15 "Registro já existe". Each stop sets Retorno to 2.
   ''' </summary>
   Public Sub Salva(ByVal pModo As Short)
      On Error GoTo L3

      Dim SQLS As String
      Dim SQLT As String
      Dim iModo As Short
      Dim oSQL As CRSql80.CRSql

      SQLS = ""

      '** Se a ChaveExiste nao foi testada
      If Not mBuscaChave Then
         CR77Lib.oErr.CR_ExibeErros(1024, "", eLevelErrors.ERRO_BANCO, "Método: Salva", _
                                      eLogErrors.LOG_SIM)
         mRetorno = eCodRetorno.RET_ERROS
         Exit Sub
      End If

      '** Verificando o que sera feito: Insert ou Update
      If Not mChaveExiste Then
         If pModo = eModo.MODO_NOVO Then
            iModo = eModo.MODO_NOVO
         Else
            CR77Lib.oErr.CR_ExibeErros(45, "", eLevelErrors.ERRO_BANCO, "Método: Salva", _
                                         eLogErrors.LOG_NAO)
            mRetorno = eCodRetorno.RET_ERROS
            Exit Sub
         End If
      Else
         If pModo = eModo.MODO_NOVO Then
            CR77Lib.oErr.CR_ExibeErros(15, "Registro já existe", eLevelErrors.ERRO_BANCO, _
                                         "Método: Salva", eLogErrors.LOG_NAO)
            mRetorno = eCodRetorno.RET_ERROS
            Exit Sub
         Else
            iModo = eModo.MODO_EDICAO
         End If
      End If

' The error handler can Resume here, which rebuilds the statement with the same iModo and executes
' it again.
L1:
      '** Montando o Insert ou Update
      If iModo = eModo.MODO_NOVO Then

         SQLS = "INSERT INTO BXD_BAIXADA_DET("
         SQLS = SQLS & "CodPessoa,"
         SQLS = SQLS & "InicDireito,"
         SQLS = SQLS & "Compet,"
         SQLS = SQLS & "DtCadastro,"
         SQLS = SQLS & "DtViagem,"
         SQLS = SQLS & "DtRetorno,"
         SQLS = SQLS & "DiasUteis,"
         SQLS = SQLS & "DtCompensacao,"
         SQLS = SQLS & "DtDireitoProx,"
         SQLS = SQLS & "DtFolga,"
         SQLS = SQLS & "Status,"
         SQLS = SQLS & "Observacao1,"
         SQLS = SQLS & "Observacao2,"
         SQLS = SQLS & "Observacao3,"
         SQLS = SQLS & "Observacao4,"
         SQLS = SQLS & "Valor,"
         SQLS = SQLS & "IdSelecao"
         SQLS = SQLS & ")"
         SQLS = SQLS & " VALUES ("
         SQLS = SQLS & "%" & mCodPessoa & ","
         ' On insert, a date that is blank after Trim becomes NULL, and any other text is passed
         ' with the @ marker as it is. For example, "  " gives NULL, but "abc" is sent as @abc.
         If Trim(mInicDireito) = "" Then
            SQLS = SQLS & "NULL,"
         Else
            SQLS = SQLS & "@" & mInicDireito & ","
         End If
         SQLS = SQLS & "%" & mCompet & ","
         If Trim(mDtCadastro) = "" Then
            SQLS = SQLS & "NULL,"
         Else
            SQLS = SQLS & "@" & mDtCadastro & ","
         End If
         If Trim(mDtViagem) = "" Then
            SQLS = SQLS & "NULL,"
         Else
            SQLS = SQLS & "@" & mDtViagem & ","
         End If
         If Trim(mDtRetorno) = "" Then
            SQLS = SQLS & "NULL,"
         Else
            SQLS = SQLS & "@" & mDtRetorno & ","
         End If
         SQLS = SQLS & "%" & mDiasUteis & ","
         If Trim(mDtCompensacao) = "" Then
            SQLS = SQLS & "NULL,"
         Else
            SQLS = SQLS & "@" & mDtCompensacao & ","
         End If
         If Trim(mDtDireitoProx) = "" Then
            SQLS = SQLS & "NULL,"
         Else
            SQLS = SQLS & "@" & mDtDireitoProx & ","
         End If
         If Trim(mDtFolga) = "" Then
            SQLS = SQLS & "NULL,"
         Else
            SQLS = SQLS & "@" & mDtFolga & ","
         End If
         SQLS = SQLS & "%" & mStatus & ","
         ' Text columns are written even when empty, as $[] with nothing inside.
         SQLS = SQLS & "$[" & mObservacao1 & "],"
         SQLS = SQLS & "$[" & mObservacao2 & "],"
         SQLS = SQLS & "$[" & mObservacao3 & "],"
         SQLS = SQLS & "$[" & mObservacao4 & "],"
         SQLS = SQLS & "#" & mValor & ","
         SQLS = SQLS & "$[" & mIdSelecao & "]"
         SQLS = SQLS & ")"

      Else

         ' The UPDATE sets every column except CodPessoa and InicDireito. Its WHERE uses CodPessoa
         ' alone, so every row of the person receives the same values.
         SQLS = "UPDATE BXD_BAIXADA_DET SET "
         SQLS = SQLS & "Compet = " & "%" & mCompet & ","
         ' On update, unlike insert, any text that VB6.IsDate6 rejects becomes NULL. For example,
         ' "abc" is stored as NULL here, while on insert it goes out as @abc.
         If Not VB6.IsDate6(mDtCadastro) Then
            SQLS = SQLS & "DtCadastro = " & "NULL,"
         Else
            SQLS = SQLS & "DtCadastro = " & "@" & mDtCadastro & ","
         End If
         If Not VB6.IsDate6(mDtViagem) Then
            SQLS = SQLS & "DtViagem = " & "NULL,"
         Else
            SQLS = SQLS & "DtViagem = " & "@" & mDtViagem & ","
         End If
         If Not VB6.IsDate6(mDtRetorno) Then
            SQLS = SQLS & "DtRetorno = " & "NULL,"
         Else
            SQLS = SQLS & "DtRetorno = " & "@" & mDtRetorno & ","
         End If
         SQLS = SQLS & "DiasUteis = " & "%" & mDiasUteis & ","
         If Not VB6.IsDate6(mDtCompensacao) Then
            SQLS = SQLS & "DtCompensacao = " & "NULL,"
         Else
            SQLS = SQLS & "DtCompensacao = " & "@" & mDtCompensacao & ","
         End If
         If Not VB6.IsDate6(mDtDireitoProx) Then
            SQLS = SQLS & "DtDireitoProx = " & "NULL,"
         Else
            SQLS = SQLS & "DtDireitoProx = " & "@" & mDtDireitoProx & ","
         End If
         If Not VB6.IsDate6(mDtFolga) Then
            SQLS = SQLS & "DtFolga = " & "NULL,"
         Else
            SQLS = SQLS & "DtFolga = " & "@" & mDtFolga & ","
         End If
         SQLS = SQLS & "Status = " & "%" & mStatus & ","
         SQLS = SQLS & "Observacao1 =" & "$[" & mObservacao1 & "],"
         SQLS = SQLS & "Observacao2 =" & "$[" & mObservacao2 & "],"
         SQLS = SQLS & "Observacao3 =" & "$[" & mObservacao3 & "],"
         SQLS = SQLS & "Observacao4 =" & "$[" & mObservacao4 & "],"
         SQLS = SQLS & "Valor = " & "#" & mValor & ","
         SQLS = SQLS & "IdSelecao = " & "$[" & mIdSelecao & "]"
         SQLS = SQLS & " WHERE "

         '** Montando a where para chave PK1
         SQLS = SQLS & " CodPessoa = " & "%" & mCodPessoa

      End If

      oSQL = CR77Lib.oSQL
      If oSQL.CR_Traduz(SQLS, False) Then
         ' The statement runs without returning rows. A database error goes to L3, not to the Else
         ' branch.
         mCnx.Execute(oSQL.CR_SQLGerado, , -1)
      Else
         CR77Lib.oErr.CR_ExibeErros(1019, oSQL.CR_MsgErro & vbNewLine & oSQL.CR_SQLGerado, _
                                      eLevelErrors.ERRO_BANCO, "Método: Salva", eLogErrors.LOG_NAO)
         mRetorno = eCodRetorno.RET_ERROS
         Exit Sub
      End If
      oSQL = Nothing

      ' Retorno is 0 only after the generated statement has executed.
      mRetorno = eCodRetorno.RET_SEM_ERROS
L2:
      Exit Sub
L3:
      ' When CR_ExibeErros returns 4, the same statement is rebuilt and retried from L1. Any other
      ' answer sets Retorno to 2 and leaves through L2.
      If (CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, eLevelErrors.ERRO_BANCO, _
                                   "Método: Salva", eLogErrors.LOG_NAO) = 4) Then Resume L1
      mRetorno = eCodRetorno.RET_ERROS
      Resume L2
   End Sub

   '** Definicao dos Metodos privados da classe

   Private Sub sMoveDados()
      ' This copies the current row of mDset into the fields. NULL numbers become 0 and NULL text
      ' or dates become "". It sets Retorno to 0 only when every field was read.
      On Error GoTo L0

      If mDset Is Nothing Then
         mRetorno = eCodRetorno.RET_EOF
         Exit Sub
      End If

      If mDset.EOF Then
         mRetorno = eCodRetorno.RET_EOF
         Exit Sub
      End If

      '** Campos da tabela
      If IsDBNull(mDset.Fields("CodPessoa").Value) Then
         mCodPessoa = 0
      Else
         mCodPessoa = mDset.Fields("CodPessoa").Value
      End If
      If IsDBNull(mDset.Fields("InicDireito").Value) Then
         mInicDireito = ""
      Else
         mInicDireito = mDset.Fields("InicDireito").Value
      End If
      If IsDBNull(mDset.Fields("Compet").Value) Then
         mCompet = 0
      Else
         mCompet = mDset.Fields("Compet").Value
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
      If IsDBNull(mDset.Fields("DiasUteis").Value) Then
         mDiasUteis = 0
      Else
         mDiasUteis = mDset.Fields("DiasUteis").Value
      End If
      If IsDBNull(mDset.Fields("DtCompensacao").Value) Then
         mDtCompensacao = ""
      Else
         mDtCompensacao = mDset.Fields("DtCompensacao").Value
      End If
      If IsDBNull(mDset.Fields("DtDireitoProx").Value) Then
         mDtDireitoProx = ""
      Else
         mDtDireitoProx = mDset.Fields("DtDireitoProx").Value
      End If
      If IsDBNull(mDset.Fields("DtFolga").Value) Then
         mDtFolga = ""
      Else
         mDtFolga = mDset.Fields("DtFolga").Value
      End If
      If IsDBNull(mDset.Fields("Status").Value) Then
         mStatus = 0
      Else
         mStatus = mDset.Fields("Status").Value
      End If
      If IsDBNull(mDset.Fields("Observacao1").Value) Then
         mObservacao1 = ""
      Else
         mObservacao1 = mDset.Fields("Observacao1").Value
      End If
      If IsDBNull(mDset.Fields("Observacao2").Value) Then
         mObservacao2 = ""
      Else
         mObservacao2 = mDset.Fields("Observacao2").Value
      End If
      If IsDBNull(mDset.Fields("Observacao3").Value) Then
         mObservacao3 = ""
      Else
         mObservacao3 = mDset.Fields("Observacao3").Value
      End If
      If IsDBNull(mDset.Fields("Observacao4").Value) Then
         mObservacao4 = ""
      Else
         mObservacao4 = mDset.Fields("Observacao4").Value
      End If
      If IsDBNull(mDset.Fields("Valor").Value) Then
         mValor = 0
      Else
         ' Valor goes through CR_fFormataValor instead of being assigned directly like the other
         ' columns.
         mValor = CR77Lib.oLib.CR_fFormataValor(mDset.Fields("Valor").Value)
      End If
      ' Concatenating with "" turns NULL into "" without the IsDBNull test used for the other
      ' columns.
      mIdSelecao = "" & mDset.Fields("IdSelecao").Value
      mRetorno = eCodRetorno.RET_SEM_ERROS

      Exit Sub
L0:
      CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, eLevelErrors.ERRO_BANCO, _
                                   "Método: MoveDados", eLogErrors.LOG_NAO)
      mRetorno = eCodRetorno.RET_ERROS
      Exit Sub
   End Sub

   ''' <summary>
   ''' This deletes every BXD_BAIXADA_DET row of CodPessoa. It does not check BDConexao or BDClasse
   ''' first; if mCnx is Nothing, the resulting error goes to L0 and Retorno becomes 2.
   ''' </summary>
   Public Sub Exclui()
      On Error GoTo L0

      Dim SQLS As String
      Dim SQLT As String
      Dim oSQL As CRSql80.CRSql

      SQLS = "DELETE FROM BXD_BAIXADA_DET"
      SQLS = SQLS & " WHERE "

      '** Montando a WHERE para chave PK1
      SQLS = SQLS & " CodPessoa = " & "%" & mCodPessoa
      oSQL = CR77Lib.oSQL
      If oSQL.CR_Traduz(SQLS, False) Then
         mCnx.Execute(oSQL.CR_SQLGerado, , -1)
      Else
         CR77Lib.oErr.CR_ExibeErros(1019, oSQL.CR_MsgErro & vbNewLine & oSQL.CR_SQLGerado, _
                                      eLevelErrors.ERRO_BANCO, "Método: Exclui", eLogErrors.LOG_NAO)
         mRetorno = eCodRetorno.RET_ERROS
         Exit Sub
      End If
      oSQL = Nothing

      mRetorno = eCodRetorno.RET_SEM_ERROS

      Exit Sub
L0:
      CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, eLevelErrors.ERRO_BANCO, _
                                   "Método: Exclui", eLogErrors.LOG_NAO)
      mRetorno = eCodRetorno.RET_ERROS
      Exit Sub
   End Sub

   Public Sub LeProximo()
      ' Errors here are ignored rather than reported, so a caller sees only the Retorno set by the
      ' code that did run.
      On Error Resume Next

      ' Calling this before any MontaSet reports the end of the set instead of failing.
      If mDset Is Nothing Then
         mRetorno = eCodRetorno.RET_EOF
      Else
         '** Deslocando o ponteiro para o proximo
         mDset.MoveNext()

         '** Se nao houver proximo
         If mDset.EOF Then
            mRetorno = eCodRetorno.RET_EOF
         Else
            ' sMoveDados both loads the next row and sets Retorno to 0.
            sMoveDados()
         End If
      End If
   End Sub

   '** Metodos que substituem os eventos Class_Initialize e Class_Terminate do VB6
   Private Sub Class_Initialize_VB6()
   End Sub

   Private Sub Class_Terminate_VB6()
      ' This only drops the references. The recordset and the caller's connection are not closed
      ' here.
      On Error Resume Next

      '** Apagando o cursor
      mDset = Nothing
      mCnx = Nothing
   End Sub

   '*** Funções de Inicialização e de Dispose - não aletere!!

   Sub New()
      MyBase.New()
      Class_Initialize_VB6()
   End Sub

   Overloads Sub Dispose() Implements IDisposable.Dispose
      Dispose(True)
      GC.SuppressFinalize(Me)
   End Sub

   ''' <summary>
   ''' The disposing flag is not consulted; both Dispose paths run Class_Terminate_VB6.
   ''' </summary>
   Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
      Class_Terminate_VB6()
   End Sub

End Class
