Option Strict Off
Option Explicit On

''' <summary>
''' The person types (TIPO_PESSOA), one row per CodTipoPessoa: natural or legal person, register
''' (normal or reduced), registration grouping, income-tax withholding code, eSocial data, check
''' digit and curriculum flags. MontaSet with SetTotal lists them all in code order.
''' </summary>
Friend Class o77TipoPessoa
    Inherits oTabela

    Public CodTipoPessoa As String
    Public Denominacao As String
    Public TipoFisJur As Short
    Public PesFisCadastro As Short
    Public CodAgrupMatr As String
    Public CodEspAgrupMatr As String
    Public CodRetencao As String
    Public ESTipoCategoria As Short
    Public ESTipoVinculo As Short
    Public ESTpRegimeTrab As Short
    Public ESTpRegimePrev As Short
    Public ESNatAtividade As Short
    Public ESParticipaESocial As Short
    Public DVAtivo As Short
    Public ImpCurriculo As Short
    Private mCodCustom As String = ""

    Public Sub New()
        MyBase.New("TIPO_PESSOA", "tpp", "CodTipoPessoa")
    End Sub

    Protected Overrides Function Coluna(ByVal pCampo As String) As String
        Return If(pCampo = "PesFisCadastro", "tppPesFisCad", MyBase.Coluna(pCampo))
    End Function

    ''' <summary>The name f77TipoPessoa and its children give TotalSet.</summary>
    Public WriteOnly Property SetTotal() As Boolean
        Set(ByVal Value As Boolean)
            TotalSet = Value
        End Set
    End Property

    ''' <summary>The customer the screen runs for (HSIS.CustomID).</summary>
    Public Property CodCustom() As String
        Get
            CodCustom = mCodCustom
        End Get
        Set(ByVal Value As String)
            mCodCustom = Value
        End Set
    End Property

    Public Sub MontaSet()
        AbreSet(Coluna("CodTipoPessoa"))
    End Sub

    ''' <summary>Writes only the special registration grouping of the type; 45 when the type does not exist.</summary>
    Public Sub SalvaEsp()
        Try
            If Not ExisteChave() Then
                mvarRetorno = 45
            Else
                CR77Lib.CR_fConsulta("UPDATE TIPO_PESSOA SET tppCodEspAgrupMatr = ? WHERE " & Onde("CodTipoPessoa"), CodEspAgrupMatr, CodTipoPessoa)
                mvarRetorno = RetOK
            End If
        Catch ex As Exception
            Falha("SalvaEsp")
        End Try
    End Sub

    ''' <summary>False when types of one registration grouping differ in their check-digit setting.</summary>
    Public Function VerificaAgrupamentoDV() As Boolean
        VerificaAgrupamentoDV = CR77Lib.CR_fConsulta("SELECT tppCodAgrupMatr FROM TIPO_PESSOA GROUP BY tppCodAgrupMatr" &
            " HAVING COUNT(DISTINCT COALESCE(tppDVAtivo, 0)) > 1").EOF
    End Function

End Class
