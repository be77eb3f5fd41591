' Holds one accident cost in memory as plain get/set properties: the person, the type and start of
' the leave, when it happened, and the cost's code, description and value. It does no database
' access and no validation of its own, so callers fill and read it one field at a time.
Option Strict Off
Option Explicit On


Friend Class o77CustoAcidente
    '----------------------------------------------------------------------------
    ' Módulo de Classe: o77CustoAcidente
    '
    ' objetivo
    '       Classe para manipular Custos de Acidentes da Central de Seguro
    '----------------------------------------------------------------------------
    Const ctObj As String = "o77CustoExame"

    '----------------------------------------------------------------------------
    ' Variáveis das Propriedades
    '----------------------------------------------------------------------------
    Private mCodPessoa As Integer
    ''' <summary>
    ''' Stored as Date even though its property takes and returns String; if never set, it keeps
    ''' Date's default minimum value.
    ''' </summary>
    Private mDataInicioAfast As Date
    Private mTipoAfastamento As String = ""
    Private mDataOcorrencia As Date
    Private mCodigoCusto As String = ""
    Private mDescrCusto As String = ""
    ''' <summary>
    ''' Kept as Double; it is 0 until set.
    ''' </summary>
    Private mValorCusto As Double


    Public Property TipoAfastamento() As String
        Get
            TipoAfastamento = mTipoAfastamento
        End Get
        Set(ByVal Value As String)
            mTipoAfastamento = Value
        End Set
    End Property

    Public Property CodigoCusto() As String
        Get
            CodigoCusto = mCodigoCusto
        End Get
        Set(ByVal Value As String)
            mCodigoCusto = Value
        End Set
    End Property

    ''' <summary>
    ''' With Option Strict Off, the String setter converts to Date implicitly, so text that is not a
    ''' recognizable date throws InvalidCastException. The getter returns the date formatted by the
    ''' current culture.
    ''' </summary>
    Public Property DataInicioAfast() As String
        Get
            DataInicioAfast = mDataInicioAfast
        End Get
        Set(ByVal Value As String)
            mDataInicioAfast = Value
        End Set
    End Property

    ''' <summary>
    ''' Goes through the same String-to-Date conversion as DataInicioAfast.
    ''' </summary>
    Public Property DataOcorrencia() As String
        Get
            DataOcorrencia = mDataOcorrencia
        End Get
        Set(ByVal Value As String)
            mDataOcorrencia = Value
        End Set
    End Property

    Public Property CodPessoa() As Integer
        Get
            CodPessoa = mCodPessoa
        End Get
        Set(ByVal Value As Integer)
            mCodPessoa = Value
        End Set
    End Property

    Public Property DescrCusto() As String
        Get
            DescrCusto = mDescrCusto
        End Get
        Set(ByVal Value As String)
            mDescrCusto = Value
        End Set
    End Property

    Public Property ValorCusto() As Double
        Get
            ValorCusto = mValorCusto
        End Get
        Set(ByVal Value As Double)
            mValorCusto = Value
        End Set
    End Property

End Class
