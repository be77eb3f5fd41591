' Stand-in for the maker's branch selector CRSelFilial80 (ActiveX, can't be had): the enabled branches of a company in a drop-down list.
Namespace CRSelFilial80

    Public Enum crEnumFilialModoCarga
        ''' <summary>The branches of CR_CodEmpresa.</summary>
        crFLCargaComCodEmpresa = 1
    End Enum

    Public Class CRFILIAL
        Inherits CRComum80.CRSeletor

        Public Property CR_CodEmpresa() As String = ""
        Public Property CR_ModoDeCarga() As crEnumFilialModoCarga = crEnumFilialModoCarga.crFLCargaComCodEmpresa
        Public Property CR_UsrNivel() As Integer
        Public Property CR_UsrNome() As String = ""
        ''' <summary>From 2 up a user of level above 0 sees only the branches his profiles grant (SIS_PERFIL_FILIAL).</summary>
        Public Property CR_TipoRestricao() As Integer

        Public Sub CR_Carrega()
            Dim sql As String = "SELECT filNroFilial, filNomeFilial FROM FILIAL WHERE filCodEmpresa = ? AND (filHabilitado = 0 OR filHabilitado IS NULL)"
            If CR_UsrNivel > 0 AndAlso CR_TipoRestricao >= 2 Then
                sql &= " AND filNroFilial IN (SELECT NroFilial FROM SIS_PERFIL_FILIAL WHERE CodEmpresa = filCodEmpresa" &
                       " AND CodPerfil IN (SELECT CodPerfil FROM SIS_USUARIO_PERFIL WHERE CodUsuario = ?))"
                Carrega(Coluna(0), False, sql & " ORDER BY filNroFilial", CR_CodEmpresa, UCase(CR_UsrNome))
            Else
                Carrega(Coluna(0), False, sql & " ORDER BY filNroFilial", CR_CodEmpresa)
            End If
        End Sub

        ''' <summary>Number of the branch selected (0 when none).</summary>
        Public ReadOnly Property CR_NroFilial() As Integer
            Get
                Return CInt(Val(Coluna(0)))
            End Get
        End Property
    End Class

End Namespace
