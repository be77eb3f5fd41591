Option Strict Off
Option Explicit On

Imports ADODB
Imports RegPes.CR77Lib
Imports CRSql80

''' <summary>
''' Each instance holds one ALJ_CTRL_ALOJAMENTO record, keyed by CodEmpresa, NroEstacao, Dia and
''' CodAlojamento. BDConexao and BDClasse must be set before MontaSet or BuscaChave. Retorno reports
''' the outcome of the last MontaSet, Salva, Exclui or LeProximo.
''' </summary>
Friend Class o77CtrlAlojamento
    Implements System.IDisposable

    '----------------------------------------------------------------------------
    ' Módulo de Classe: o77CtrlAlojamento
    '
    ' objetivo
    '       Classe para manipular tabela ALJ_CTRL_ALOJAMENTO
    '----------------------------------------------------------------------------
    Const ctObj As String = "o77CtrlAlojamento"

    '----------------------------------------------------------------------------
    ' Variáveis locais
    '----------------------------------------------------------------------------
    Private mChaveExiste As Boolean = False
    Private mBuscaChave As Boolean = False
    Private mCnx As Connection = Nothing
    Private mDset As Recordset = Nothing
    Private mRetorno As Short
    Private mTotalSet As Boolean
    Private mOrdemSet As Short
    Private mTipoBanco As Short = -1

    '----------------------------------------------------------------------------
    ' Variáveis das Propriedades
    '----------------------------------------------------------------------------
    Private mCodEmpresa As String = ""
    Private mNroEstacao As Integer
    Private mDia As Short
    ''' <summary>
    ''' Antigo, Entrada and Saida are Short, so each holds only -32768 to 32767.
    ''' </summary>
    Private mAntigo As Short
    Private mEntrada As Short
    Private mSaida As Short
    Private mCodAloj As String = ""

    Public Property CodEmpresa() As String
        Get
            CodEmpresa = mCodEmpresa
        End Get
        Set(ByVal Value As String)
            mCodEmpresa = Value
        End Set
    End Property
    Public Property CodAloj() As String
        Get
            CodAloj = mCodAloj
        End Get
        Set(ByVal Value As String)
            mCodAloj = Value
        End Set
    End Property

    Public Property NroEstacao() As Integer
        Get
            NroEstacao = mNroEstacao
        End Get
        Set(ByVal Value As Integer)
            mNroEstacao = Value
        End Set
    End Property
    Public Property Dia() As Short
        Get
            Dia = mDia
        End Get
        Set(ByVal Value As Short)
            mDia = Value
        End Set
    End Property
    Public Property Antigo() As Short
        Get
            Antigo = mAntigo
        End Get
        Set(ByVal Value As Short)
            mAntigo = Value
        End Set
    End Property
    Public Property Entrada() As Short
        Get
            Entrada = mEntrada
        End Get
        Set(ByVal Value As Short)
            mEntrada = Value
        End Set
    End Property
    Public Property Saida() As Short
        Get
            Saida = mSaida
        End Get
        Set(ByVal Value As Short)
            mSaida = Value
        End Set
    End Property


    ' -------------------------------------------------------------------------
    ' Conexão
    '
    ' Objetivo: receber a conexão com o Banco de Dados gerada em Fora deste objeto
    '
    ' Retorno(ões):
    '       nenhum
    '
    ' Parâmetro(s):
    '       lCnx:objeto Connection com o banco de dados gerado fora do objeto
    '
    ' -------------------------------------------------------------------------
    Public Property BDConexao() As Connection
        Get
            BDConexao = mCnx
        End Get
        Set(ByVal Value As Connection)
            mCnx = New Connection
            ' The object keeps the caller's Connection. Setting it also sets TotalSet to True.
            mCnx = Value
            mTotalSet = True
        End Set
    End Property

    ' -------------------------------------------------------------------------
    ' Retorno
    '
    ' Objetivo: guardar o retorno gerado pela execução das funções deste objeto
    '           seja: Salva, Exclui, MontaSet e Busca Chave)
    '
    ' Retorno(ões):
    '      0 - Retorno OK
    '      1 - Fim de recordset
    '      2 - Erro
    '
    ' Parâmetro(s):
    '       Retorno: retorno da execução das funções
    ' -------------------------------------------------------------------------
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

    ' -------------------------------------------------------------------------
    ' MontaSet
    '
    ' Objetivo: monta o objeto Recordset para a tabela ALJ_CTRL_ALOJAMENTO com
    '           base na chave informada nas propriedades.
    '
    ' Retorno(ões):
    '      nenhum
    '
    ' Parâmetro(s):
    '       nenhum
    ' -------------------------------------------------------------------------
    Public Sub MontaSet()
        On Error GoTo MontaSet_Err
        Dim SQL As String

        SQL = ""

        'ERRO - sem conexão com o Banco de Dados
        If mCnx Is Nothing Then
            oErr.CR_ExibeErros(1002, "", 16, "Método: MontaSet", 1)
            mRetorno = 2
            Exit Sub
        End If

        ' -1 means BDClasse was never set. MontaSet and BuscaChave will not run until it is set.
        If mTipoBanco = -1 Then
            oErr.CR_ExibeErros(1020, "", 16, "Método: MontaSet", 1)
            mRetorno = 2
            Exit Sub
        End If

        ' Any earlier set is dropped; LeProximo walks the set built here.
        mDset = Nothing
        mDset = New Recordset

        '
        ' Monta SQL para montagem do SET
        '
        SQL = "SELECT * FROM ALJ_CTRL_ALOJAMENTO"
        SQL = SQL & " WHERE "
        ' The $[...] and % markers are left for oSQL.CR_Traduz, which produces CR_SQLGerado for
        ' the database. This four-column key must match the one in BuscaChave and Salva.
        SQL = SQL & " CodEmpresa =$[" & mCodEmpresa & "]"
        SQL = SQL & " AND NroEstacao = %" & CStr(mNroEstacao)
        SQL = SQL & " AND Dia = %" & CStr(mDia)
        SQL = SQL & " AND CodAlojamento = $[" & mCodAloj & "]"

        With oSQL
            ' A translation failure is reported as error 1019, together with the message and the
            ' generated SQL.
            If Not .CR_Traduz(SQL, False) Then
                oErr.CR_ExibeErros(1019, .CR_MsgErro & vbNewLine & .CR_SQLGerado, 16, "Método: MontaSet", 0)
                mRetorno = 2
                Exit Sub
            Else
                mDset = mCnx.Execute(.CR_SQLGerado, , 0)
            End If
        End With

        ' No row gives Retorno = 1. Otherwise the first row is copied into the properties, and
        ' sMoveDados sets Retorno.
        If mDset.EOF Then
            mRetorno = 1
        Else
            sMoveDados()
        End If
        Exit Sub

MontaSet_Err:
        oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Método: MontaSet", 0)
        mRetorno = 2
        Exit Sub
    End Sub

    ' -------------------------------------------------------------------------
    ' BuscaChave
    '
    ' Objetivo: Buscar informação na tabela por este objeto (ALJ_CTRL_ALOJAMENTO).
    '
    ' Retorno(ões):
    '     True - Chave existe
    '     False - Chave não existe
    '
    ' Parâmetro(s):
    '      nenhum
    ' -------------------------------------------------------------------------
    Public Function BuscaChave() As Boolean
        On Error GoTo BuscaChave_Err
        Dim SQL As String
        Dim rs As Recordset

        SQL = ""
        mBuscaChave = False
        ' The result comes back only through the return value; this function never changes
        ' Retorno.
        BuscaChave = False

        'ERRO - sem conexão com o Banco de Dados
        If mCnx Is Nothing Then
            oErr.CR_ExibeErros(1002, "", 16, "Método: BuscaChave", 1)
            Exit Function
        End If


        If mTipoBanco = -1 Then
            oErr.CR_ExibeErros(1020, "", 16, "Método: BuscaChave", 1)
            Exit Function
        End If

        '
        ' Monta SQL para busca da chave
        '
        SQL = "SELECT * FROM ALJ_CTRL_ALOJAMENTO"
        SQL = SQL & " WHERE "
        SQL = SQL & " CodEmpresa =$[" & mCodEmpresa & "]"
        SQL = SQL & " AND NroEstacao = %" & CStr(mNroEstacao)
        SQL = SQL & " AND Dia = %" & CStr(mDia)
        SQL = SQL & " AND CodAlojamento = $[" & mCodAloj & "]"

        With oSQL
            If Not .CR_Traduz(SQL, False) Then
                oErr.CR_ExibeErros(1019, .CR_MsgErro & vbNewLine & .CR_SQLGerado, 16, "Método: BuscaChave", 0)
                GoTo Cleanup
            Else
                rs = mCnx.Execute(.CR_SQLGerado, , 0)
            End If
        End With

        If rs.EOF Then
            mChaveExiste = False
            BuscaChave = False
        Else
            mChaveExiste = True
            BuscaChave = True
        End If

        ' mBuscaChave becomes True only when the query completed, whether or not the key was
        ' found.
        mBuscaChave = True

        GoTo Cleanup

' mChaveExiste keeps the value it had before this call, so after a failed search a later Salva
' still sees the earlier result.
BuscaChave_Err:
        oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Método: BuscaChave", 0)
        mBuscaChave = False
        BuscaChave = False

        Resume Cleanup

Cleanup:
        rs = Nothing
        Exit Function
    End Function

    ' -------------------------------------------------------------------------
    ' Salva
    '
    ' Objetivo: Gravar informações preenchidas em propriedades nesta tabela (ALJ_CTRL_ALOJAMENTO)
    '           Se não existir chave: inclui dados somente com Modo = 1
    '                (erro com qualquer outro valor)
    '           Se existir chave: altera dados com qualquer Modo diferente de 1
    '                (erro com Modo = 1)
    '
    ' Retorno(ões):
    '       nenhum
    '
    ' Parâmetro(s):
    '       pModo: modo em que deve ser executado o Save
    '              =1 - Inclusão
    '              outro valor - Alteração
    ' -------------------------------------------------------------------------
    Public Sub Salva(ByVal pModo As Short)
        On Error GoTo Salva_Err
        Dim SQL As String
        Dim i_Modo As Short

        SQL = ""

        ' mChaveExiste is set only by the last BuscaChave call, so BuscaChave must run on the same
        ' key before Salva. If it has never run, the flag is False and only Modo = 1 (insert) is
        ' accepted.
        If mChaveExiste = False Then
            If pModo <> 1 Then
                oErr.CR_ExibeErros(45, "", 16, "Método: Salva", 0)
                mRetorno = 2
                Exit Sub
            Else
                i_Modo = 1
            End If
        Else
            If pModo = 1 Then
                oErr.CR_ExibeErros(15, "", 16, "Método: Salva", 0)
                mRetorno = 2
                Exit Sub
            Else
                i_Modo = 0
            End If
        End If

MontaSQL:
        If i_Modo = 1 Then
            SQL = "INSERT INTO ALJ_CTRL_ALOJAMENTO("
            SQL = SQL & "CodEmpresa,"
            SQL = SQL & "NroEstacao,"
            SQL = SQL & "Dia,"
            SQL = SQL & "Antigo,"
            SQL = SQL & "Entrada,"
            SQL = SQL & "Saida,"
            SQL = SQL & "CodAlojamento)"
            SQL = SQL & " VALUES ("
            SQL = SQL & "$[" & mCodEmpresa & "],"
            SQL = SQL & "%" & mNroEstacao & ","
            SQL = SQL & "%" & mDia & ","
            SQL = SQL & "%" & mAntigo & ","
            SQL = SQL & "%" & mEntrada & ","
            SQL = SQL & "%" & mSaida & ","
            SQL = SQL & "$[" & mCodAloj & "])"
        Else
            ' Only the three counters change here. The key columns stay in the WHERE clause, so
            ' moving a record to another key takes Exclui followed by an insert.
            SQL = "UPDATE ALJ_CTRL_ALOJAMENTO SET "
            SQL = SQL & "Antigo = %" & mAntigo & ","
            SQL = SQL & "Entrada = %" & mEntrada & ","
            SQL = SQL & "Saida = %" & mSaida
            SQL = SQL & " WHERE "
            SQL = SQL & " CodEmpresa =$[" & mCodEmpresa & "]"
            SQL = SQL & " AND NroEstacao = %" & CStr(mNroEstacao)
            SQL = SQL & " AND Dia = %" & mDia
            SQL = SQL & " AND CodAlojamento = $[" & mCodAloj & "]"
        End If

        With oSQL
            If Not .CR_Traduz(SQL, False) Then
                oErr.CR_ExibeErros(1019, .CR_MsgErro & vbNewLine & .CR_SQLGerado, 16, "Método: Salva", 0)
                mRetorno = 2
                Exit Sub
            Else
                mCnx.Execute(.CR_SQLGerado)
            End If
        End With

        mRetorno = 0

        GoTo Cleanup
Salva_Err:

        ' When CR_ExibeErros returns 4, execution resumes at MontaSQL, so the statement is built
        ' and run again with the current property values. Any other result ends with Retorno = 2.
        If oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Método: Salva", 0) = 4 Then
            Resume MontaSQL
        End If

        mRetorno = 2

        Resume Cleanup

Cleanup:
        Exit Sub
    End Sub

    ' -------------------------------------------------------------------------
    ' sMoveDados - Private
    '
    ' Objetivo: Carrega as informações do banco de dados para as Propriedades
    '           imposta pelo objeto.
    '
    ' Retorno(ões):
    '       nenhum
    '
    ' Parâmetro(s):
    '       nenhum
    '
    ' Obs: Esta é uma diretriz para a construção de novos objetos
    '      deve-se verificar sempre qual o tipo de campo que está sendo pego e seu formato
    '      para cada tipo há uma forma de tratamento
    '      CAMPOS TEXTO - usar rs("CAMPO").Value & ""
    '      CAMPOS NÚMERICOS - usar rs(CAMPO").Value & 0
    '      CAMPOS DATA - deixar como está, erro será verificado no Handler do Erro
    ' -------------------------------------------------------------------------
    Private Sub sMoveDados()
        On Error GoTo MoveDados_Err

        If mDset Is Nothing Then
            mRetorno = 1
            Exit Sub
        End If

        If mDset.EOF Then
            mRetorno = 1
            Exit Sub
        End If

        ' Null columns become "" for text and 0 for numbers, so the properties never hold DBNull
        ' after a load.
        If (IsDBNull(mDset.Fields("CodEmpresa").Value)) Then
            mCodEmpresa = ""
        Else
            mCodEmpresa = mDset.Fields("CodEmpresa").Value
        End If

        If (IsDBNull(mDset.Fields("CodAlojamento").Value)) Then
            mCodAloj = ""
        Else
            mCodAloj = mDset.Fields("CodAlojamento").Value
        End If

        If (IsDBNull(mDset.Fields("NroEstacao").Value)) Then
            mNroEstacao = 0
        Else
            ' Option Strict Off makes these assignments convert implicitly. A value outside the
            ' Integer or Short range raises an overflow, which the handler turns into Retorno = 2.
            mNroEstacao = mDset.Fields("NroEstacao").Value
        End If

        If (IsDBNull(mDset.Fields("Dia").Value)) Then
            mDia = 0
        Else
            mDia = mDset.Fields("Dia").Value
        End If

        If (IsDBNull(mDset.Fields("Antigo").Value)) Then
            mAntigo = 0
        Else
            mAntigo = mDset.Fields("Antigo").Value
        End If

        If (IsDBNull(mDset.Fields("Entrada").Value)) Then
            mEntrada = 0
        Else
            mEntrada = mDset.Fields("Entrada").Value
        End If

        If (IsDBNull(mDset.Fields("Saida").Value)) Then
            mSaida = 0
        Else
            mSaida = mDset.Fields("Saida").Value
        End If

        mRetorno = 0

        Exit Sub
MoveDados_Err:
        oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Método: MoveDados", 0)
        mRetorno = 2
        Exit Sub
    End Sub

    ' -------------------------------------------------------------------------
    ' Exclui
    '
    ' Objetivo: Apaga informações na tabela (ALJ_CTRL_ALOJAMENTO).
    '
    ' Retorno(ões):
    '     nenhum
    '
    ' Parâmetro(s):
    '      nenhum
    ' -------------------------------------------------------------------------
    Public Sub Exclui()
        On Error GoTo Exclui_Err
        Dim SQL As String

        SQL = ""

        ' Inicia SQL
        SQL = "DELETE FROM ALJ_CTRL_ALOJAMENTO"

        ' Carrega WHERE da empresa
        ' Dia is left out on purpose: every day of the lodging is removed before the month is saved again.
        SQL = SQL & " WHERE "
        SQL = SQL & " CodEmpresa =$[" & mCodEmpresa & "]"
        SQL = SQL & " AND NroEstacao = %" & CStr(mNroEstacao)
        SQL = SQL & " AND CodAlojamento = $[" & mCodAloj & "]"

        With oSQL
            If Not .CR_Traduz(SQL, False) Then
                oErr.CR_ExibeErros(1019, .CR_MsgErro & vbNewLine & .CR_SQLGerado, 16, "Método: Exclui", 0)
                mRetorno = 2
                Exit Sub
            Else
                mCnx.Execute(.CR_SQLGerado)
            End If
        End With

        mRetorno = 0
        Exit Sub
Exclui_Err:
        oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Método: Exclui", 0)
        mRetorno = 2
        Exit Sub
    End Sub

    ' -------------------------------------------------------------------------
    ' LeProximo
    '
    ' Objetivo: Ler o próximo registro retornado pelo SET
    '
    ' Retorno(ões):
    '       nenhum
    '
    ' Parâmetro(s):
    '       nenhum
    ' -------------------------------------------------------------------------
    Public Sub LeProximo()
        ' Errors from MoveNext are ignored. Reaching the end gives Retorno = 1; otherwise
        ' sMoveDados sets 0 or 2.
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
    ''' Only the references are cleared. The connection passed in through BDConexao is not closed
    ''' here, so whoever created it still owns it.
    ''' </summary>
    Private Sub Class_Terminate_VB6()
        On Error Resume Next
        mDset = Nothing
        mCnx = Nothing
    End Sub

    Public Sub New()
        MyBase.New()
        Class_Initialize_VB6()
    End Sub

    Public Sub Dispose() Implements System.IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    ''' <summary>
    ''' disposing is not checked and the class has no finalizer, so this runs only when Dispose is
    ''' called explicitly.
    ''' </summary>
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        Class_Terminate_VB6()
    End Sub

End Class
