' Stand-in for the maker's company selector CREmp80 (ActiveX, can't be had): the companies of EMPRESA in a drop-down list.
Namespace CREmp80

    Public Class CREMP
        Inherits CRComum80.CRSeletor

        Private mCodEmpresa As String = ""

        Public Property CR_UserID() As String = ""
        Public Property CR_UserNivel() As Integer

        ''' <summary>
        ''' Loads the companies and selects CR_CodEmpresa. With pTipoRestricao 2 or more a user of level above 0
        ''' gets only the companies where his profiles grant a branch (SIS_PERFIL_FILIAL).
        ''' </summary>
        Public Sub CR_Carrega(ByVal pTipoRestricao As Integer)
            Dim sql As String = "SELECT empCodEmpresa, empRazaoSocial FROM EMPRESA"
            If CR_UserNivel > 0 AndAlso pTipoRestricao >= 2 Then
                sql &= " WHERE empCodEmpresa IN (SELECT CodEmpresa FROM SIS_PERFIL_FILIAL WHERE CodPerfil IN" &
                       " (SELECT CodPerfil FROM SIS_USUARIO_PERFIL WHERE CodUsuario = ?)) ORDER BY empCodEmpresa"
                Carrega(mCodEmpresa, False, sql, UCase(CR_UserID))
            Else
                Carrega(mCodEmpresa, False, sql & " ORDER BY empCodEmpresa")
            End If
        End Sub

        Public Property CR_CodEmpresa() As String
            Get
                Return If(cbLista.Items.Count > 0, Coluna(0), mCodEmpresa)
            End Get
            Set(ByVal value As String)
                mCodEmpresa = value
                If cbLista.Items.Count > 0 Then Seleciona(value)
            End Set
        End Property
    End Class

End Namespace
