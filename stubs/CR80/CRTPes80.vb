' Stand-in for the maker's person-type selector CRTPes80 (ActiveX, can't be had): the types of TIPO_PESSOA in a drop-down list.
Namespace CRTPes80

    ''' <summary>Which types are listed: 0 all of them, 1 only those enabled (tppHabilitado 0 or empty).</summary>
    Public Enum crEnumTPESModoCarga
        crTPESCargaCompleta = 0 : tpesConsulta = 0
        crTPESAtivos = 1
    End Enum

    Public Class CRTPES
        Inherits CRComum80.CRSeletor

        Private mCodTipoPessoa As String = ""

        Public Property CR_ModoDeCarga() As crEnumTPESModoCarga
        ''' <summary>A first entry "Todos" (no code) is offered.</summary>
        Public Property CR_IncluiTODAS() As Boolean
        ''' <summary>The type selected by CR_Carrega when no other is set.</summary>
        Public Property CR_CodTpPessoaDefault() As String = ""

        ''' <summary>Loads the types and selects CR_CodTipoPessoa, or else CR_CodTpPessoaDefault.</summary>
        Public Sub CR_Carrega()
            Dim sql As String = "SELECT tppCodTipoPessoa, tppDenominacao, tppCodAgrupMatr, tppTipoFisJur, tppPesFisCad FROM TIPO_PESSOA"
            If CR_ModoDeCarga = crEnumTPESModoCarga.crTPESAtivos Then sql &= " WHERE (tppHabilitado = 0 OR tppHabilitado IS NULL)"
            Carrega(If(Trim(mCodTipoPessoa) <> "", mCodTipoPessoa, CR_CodTpPessoaDefault), CR_IncluiTODAS, sql & " ORDER BY tppCodTipoPessoa")
        End Sub

        Public Sub CR_SetTipoPessoa(ByVal pCodigo As String)
            Seleciona(pCodigo)
        End Sub

        ''' <summary>Back to no type selected.</summary>
        Public Sub CR_ResetTipoPessoa()
            Seleciona("")
        End Sub

        Public Property CR_CodTipoPessoa() As String
            Get
                Return If(cbLista.Items.Count > 0, Coluna(0), mCodTipoPessoa)
            End Get
            Set(ByVal value As String)
                mCodTipoPessoa = value
                If cbLista.Items.Count > 0 Then Seleciona(value)
            End Set
        End Property

        Public WriteOnly Property CR_Habilita() As Boolean
            Set(ByVal value As Boolean)
                cbLista.Enabled = value
            End Set
        End Property

        Public ReadOnly Property CR_CodAgrupMatr() As String
            Get
                Return Coluna(2)
            End Get
        End Property

        ''' <summary>The type is of natural persons (tppTipoFisJur 1).</summary>
        Public ReadOnly Property CR_PessoaFisica() As Boolean
            Get
                Return Val(Coluna(3)) = 1
            End Get
        End Property

        ''' <summary>The type has the full register (tppPesFisCad 1), not the reduced one.</summary>
        Public ReadOnly Property CR_CadastroNormal() As Boolean
            Get
                Return Val(Coluna(4)) = 1
            End Get
        End Property
    End Class

End Namespace
