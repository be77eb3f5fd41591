' Holds one SOLICITACAO_DEPEND row as plain properties. o77CadSolicDepend.Carrega fills these
' objects, and its Inclui, Edita and Exclui read them back when building SQL. Most properties
' store exactly what they receive. DataNascDep and SexoDepend convert between text and typed
' storage.
Option Strict Off
Option Explicit On

Friend Class o77SolicDepend

    Private Const ctObj As String = "o77SolicDepend"

    'Variáveis para armazenar os valores das propriedades
    Private mCodEmpresa As String
    ''' <summary>
    ''' Together with CodEmpresa this forms the key used by o77CadSolicDepend for lookup, update and
    ''' delete.
    ''' </summary>
    Private mNroSolicitacao As Integer
    ''' <summary>
    ''' Dates other than DataNascDep are kept as text. An empty or blank value is written as NULL by
    ''' Inclui and Edita.
    ''' </summary>
    Private mDataInclusao As String
    Private mCodPessoaDepend As Integer
    Private mTipoDepend As String
    ''' <summary>
    ''' Stored as a Date, with Date.MinValue standing for no date; the DataNascDep property
    ''' translates it to and from text.
    ''' </summary>
    Private mDataNascDep As Date
    Private mNomeDepend As String
    Private mCpfDep As String
    Private mNomeMae As String
    ''' <summary>
    ''' Exposed as text through SexoDepend but held as a number.
    ''' </summary>
    Private mSexoDepend As Short
    Private mEstadoCivil As String
    Private mOrigemSolicitacao As crOrigemSolicitacao
    Private mCodSolicitante As Integer
    Private mCodAprovador As Integer
    Private mDataAprovacao As String
    Private mSituacao As Short

    Public Sub New()
        MyBase.New()

        ' Text fields start as "" rather than Nothing, so an object that was never filled still
        ' produces empty text values and NULL dates in the generated SQL.
        Me.mCodEmpresa = ""
        Me.mDataInclusao = ""
        Me.mTipoDepend = ""
        Me.mNomeDepend = ""
        Me.mCpfDep = ""
        Me.mNomeMae = ""
        Me.mEstadoCivil = ""
        Me.mDataAprovacao = ""

    End Sub

    '**********************************
    'Property Get CodEmpresa
    '**********************************
    Public Property CodEmpresa() As String
        Get
            CodEmpresa = Me.mCodEmpresa
        End Get
        Set(ByVal Value As String)
            Me.mCodEmpresa = Value
        End Set
    End Property

    '**********************************
    'Property Get NroSolicitacao
    '**********************************
    Public Property NroSolicitacao() As Integer
        Get
            NroSolicitacao = Me.mNroSolicitacao
        End Get
        Set(ByVal Value As Integer)
            Me.mNroSolicitacao = Value
        End Set
    End Property

    '**********************************
    'Property Get DataInclusao
    '**********************************
    Public Property DataInclusao() As String
        Get
            DataInclusao = Me.mDataInclusao
        End Get
        Set(ByVal Value As String)
            Me.mDataInclusao = Value
        End Set
    End Property

    '**********************************
    'Property Get TipoDependente
    '**********************************
    Public Property TipoDepend() As String
        Get
            TipoDepend = Me.mTipoDepend
        End Get
        Set(ByVal Value As String)
            Me.mTipoDepend = Value
        End Set
    End Property

    '**********************************
    'Property Get CodPessoaDepend
    '**********************************
    Public Property CodPessoaDepend() As Integer
        Get
            CodPessoaDepend = Me.mCodPessoaDepend
        End Get
        Set(ByVal Value As Integer)
            Me.mCodPessoaDepend = Value
        End Set
    End Property

    '**********************************
    'Property Get NomeMae
    '**********************************
    Public Property NomeMae() As String
        Get
            NomeMae = Me.mNomeMae
        End Get
        Set(ByVal Value As String)
            Me.mNomeMae = Value
        End Set
    End Property

    '**********************************
    'Property Get NomeDepend
    '**********************************
    Public Property NomeDepend() As String
        Get
            NomeDepend = Me.mNomeDepend
        End Get
        Set(ByVal Value As String)
            Me.mNomeDepend = Value
        End Set
    End Property
    '**********************************
    'Property Get SexoDepend
    '**********************************
    Public Property SexoDepend() As String
        Get
            ' Under Option Strict Off the text is converted to a Short on set and back to digits
            ' on get. For example, "2" is stored as 2 and returned as "2", while text that is not
            ' a number raises a conversion error.
            SexoDepend = mSexoDepend
        End Get
        Set(ByVal Value As String)
            mSexoDepend = Value
        End Set
    End Property
    '**********************************
    'Property Get EstadoCivil
    '**********************************
    Public Property EstadoCivil() As String
        Get
            EstadoCivil = Me.mEstadoCivil
        End Get
        Set(ByVal Value As String)
            Me.mEstadoCivil = Value
        End Set
    End Property

    '**********************************
    'Property Get OrigemSolicitacao
    '**********************************
    Public Property OrigemSolicitacao() As crOrigemSolicitacao
        Get
            OrigemSolicitacao = Me.mOrigemSolicitacao
        End Get
        Set(ByVal Value As crOrigemSolicitacao)
            Me.mOrigemSolicitacao = Value
        End Set
    End Property

    '**********************************
    'Property Get CodSolicitante
    '**********************************
    Public Property CodSolicitante() As Integer
        Get
            CodSolicitante = Me.mCodSolicitante
        End Get
        Set(ByVal Value As Integer)
            Me.mCodSolicitante = Value
        End Set
    End Property

    '**********************************
    'Property Get CodAprovador
    '**********************************
    Public Property CodAprovador() As Integer
        Get
            CodAprovador = Me.mCodAprovador
        End Get
        Set(ByVal Value As Integer)
            Me.mCodAprovador = Value
        End Set
    End Property
    '**********************************
    'Property Get DataAprovacao
    '**********************************
    Public Property DataAprovacao() As String
        Get
            DataAprovacao = Me.mDataAprovacao
        End Get
        Set(ByVal Value As String)
            Me.mDataAprovacao = Value
        End Set
    End Property
    '**********************************
    'Property Get Situacao
    '**********************************
    Public Property Situacao() As Short
        Get
            ' Maps to the Status column in every statement that o77CadSolicDepend builds.
            Situacao = mSituacao
        End Get
        Set(ByVal Value As Short)
            mSituacao = Value
        End Set
    End Property
    '**********************************
    'Property Get DataNascDep
    '**********************************
    Public Property DataNascDep() As String
        Get
            ' MinValue comes back as "". Any other date is converted to text in the current
            ' culture's date format.
            If mDataNascDep = Date.MinValue Then DataNascDep = "" Else DataNascDep = mDataNascDep
        End Get
        Set(ByVal Value As String)
            ' An empty string is stored as Date.MinValue, and any other text is converted to a
            ' Date. A NULL birth date read by Carrega therefore becomes "" here, MinValue inside,
            ' "" again on read, and NULL when Inclui or Edita writes it.
            If Value = "" Then mDataNascDep = Date.MinValue Else mDataNascDep = Value
        End Set
    End Property

    '**********************************
    'Property Get CpfDep
    '**********************************
    Public Property CpfDep() As String
        Get
            CpfDep = mCpfDep
        End Get
        Set(ByVal Value As String)
            mCpfDep = Value
        End Set
    End Property

End Class
