Option Strict Off
Option Explicit On

''' <summary>
''' The absence types as fTpAfast keeps them (TIPO_AFASTAMENTO), one row per TipoAfastamento,
''' with the eSocial columns: ESIntegraESocial, ESCodESocial, ESContemplaCAT and IndEstabilidade
''' (0, or 9 for a type that suspends the contract). MontaSet with TotalSet lists every type in
''' code order. The four that fTpAfast calls with parentheses are properties over fields named as
''' their columns.
''' </summary>
Friend Class oTipoAfast
    Inherits oTabela

    Public tafTipoAfastamento As String
    Public tafDenominacao As String
    Public AfetaFerias As Short
    Public tafAfetaRais As Short
    Public CodFGTS As String
    Public tafCodRAIS As String
    Public RetCodFGTS As String
    Public ESIntegraESocial As Short
    Public ESCodESocial As String
    Public ESContemplaCAT As Short
    Public IndEstabilidade As Short

    Public Sub New()
        MyBase.New("TIPO_AFASTAMENTO", "taf", "tafTipoAfastamento")
    End Sub

    Protected Overrides Function Coluna(ByVal pCampo As String) As String
        Return If(pCampo.StartsWith("taf"), pCampo, MyBase.Coluna(pCampo))
    End Function

    Public Property TipoAfastamento() As String
        Get
            TipoAfastamento = tafTipoAfastamento
        End Get
        Set(ByVal Value As String)
            tafTipoAfastamento = Value
        End Set
    End Property

    Public Property Denominacao() As String
        Get
            Denominacao = tafDenominacao
        End Get
        Set(ByVal Value As String)
            tafDenominacao = Value
        End Set
    End Property

    Public Property AfetaRais() As Short
        Get
            AfetaRais = tafAfetaRais
        End Get
        Set(ByVal Value As Short)
            tafAfetaRais = Value
        End Set
    End Property

    Public Property CodRAIS() As String
        Get
            CodRAIS = tafCodRAIS
        End Get
        Set(ByVal Value As String)
            tafCodRAIS = Value
        End Set
    End Property

    Public Sub MontaSet()
        AbreSet("tafTipoAfastamento")
    End Sub

End Class
