' Stand-in for the maker's security manager (CRSegMgr80): a user's privileges per resource and restrictions, read from the SIS_ tables.
Imports CRSql80.CRBanco

Namespace CRSegMgr80

    ''' <summary>
    ''' The level an action needs of a privilege. A privilege is one level, kept as text in
    ''' SIS_USUARIO_RECURSO.Privilegio and SIS_NIVEL.Privilegio: 0 denied, 1 consult and print (the
    ''' report menus ask for consult), 2 include/alter/save too, 3 delete too; each level grants what
    ''' the lower ones grant (CR77Lib.CR_f76ChecaUsrPriv). 0 asks for access at all.
    ''' </summary>
    Public Enum crEnumPrivilegios
        crACESSO_NEGADO = 0

        crACESSO_CONSULTAR = 1

        crPrivModifica = 2 : crIncluir = 2 : csAlterar = 2 : crPrivInclui = 2 : crPrivAlterar = 2 : crGrava = 2
        prvInclusao = 2 : CR_PRIV_MAN = 2 : crGravação = 2 : Edicao = 2 : crPrivGravacao = 2 : PrivInclusao = 2 : crPrivConsexc = 2
        privAlteracao = 2 : CRSEG_INCLUIR = 2 : cr_PrivInclusao = 2 : PrivPodeIncluirAlterar = 2 : constPrivUso = 2
        prvAlterar = 2 : crPrivCriarEditar = 2 : crPrivAltera = 2 : crPrvInclusao = 2 : Priv_Inclui = 2
        crTPrv_Incl_Alt = 2 : crAlteracao = 2 : cr_altera = 2 : iPodeIncluir = 2

        crPrivExclui = 3 : crExcluir = 3 : csExcluir = 3 : crApaga = 3 : privExclusao = 3 : prvExclusao = 3
        prvExcluir = 3 : crExclusão = 3 : Exclusao = 3 : crPrivExclusao = 3 : crPrivExcluir = 3
        crPrivCriarEditarExcluir = 3 : crPrivInclAltDel = 3 : crPrivConsIncExc = 3 : crPrvExclusao = 3
        Priv_Exclui = 3 : crTPrv_Excl_Dir = 3 : iPodeExcluir = 3 : crExclusao = 3 : cr_exclui = 3

        crPrivImpressao = 1 : crPrivImprime = 1 : crImprimir = 1 : crPrivImprimir = 1 : CRSEG_IMPRIMIR = 1
        prImprime = 1 : csImprimir = 1 : crImprime = 1 : privImpressao = 1 : prvImpressao = 1 : crRelatórios = 1
        Impressao = 1 : crTPrv_ImpressaoFicha = 1 : cr_imprime = 1 : iPodeImprimir = 1 : crPrvImpressao = 1 : crImpressao = 1
    End Enum

    ' The privilege names that forms use without naming the enum.
    Public Module CRPrivilegiosConstantes
        Public Const crPrivInclui As crEnumPrivilegios = crEnumPrivilegios.crPrivInclui
        Public Const crPrivAltera As crEnumPrivilegios = crEnumPrivilegios.crPrivAltera
        Public Const crPrivExclui As crEnumPrivilegios = crEnumPrivilegios.crPrivExclui
        Public Const crPrivImpressao As crEnumPrivilegios = crEnumPrivilegios.crPrivImpressao
        Public Const crPrvInclusao As crEnumPrivilegios = crEnumPrivilegios.crPrvInclusao
        Public Const Priv_Inclui As crEnumPrivilegios = crEnumPrivilegios.Priv_Inclui
        Public Const crAlteracao As crEnumPrivilegios = crEnumPrivilegios.crAlteracao
        Public Const cr_altera As crEnumPrivilegios = crEnumPrivilegios.cr_altera
        Public Const crPrvExclusao As crEnumPrivilegios = crEnumPrivilegios.crPrvExclusao
        Public Const Priv_Exclui As crEnumPrivilegios = crEnumPrivilegios.Priv_Exclui
        Public Const crExclusao As crEnumPrivilegios = crEnumPrivilegios.crExclusao
        ' fDirSind also passes cr_exclui to CR_SetBotao: 3 is the EXCLUI button too.
        Public Const cr_exclui As crEnumPrivilegios = crEnumPrivilegios.cr_exclui
        Public Const crPrvImpressao As crEnumPrivilegios = crEnumPrivilegios.crPrvImpressao
        Public Const crImpressao As crEnumPrivilegios = crEnumPrivilegios.crImpressao
        Public Const cr_imprime As crEnumPrivilegios = crEnumPrivilegios.cr_imprime
    End Module

    Public Enum crEnumModoBusca
        crCarregaItem = 0
    End Enum

    Public Class cr_Base
        ''' <summary>How a user's access to a company is restricted: 0 none, 1 to its companies, 2 to the branches, 3 to the lotações of its profiles.</summary>
        Public Enum crEnumTipoRestricao
            crSemRestEmpresa = 0
        End Enum

        Public Enum crEnumTpRestricao
            tpRestricao_0 = 0
        End Enum
    End Class

    ''' <summary>
    ''' The individual privileges of a user in a module, one resource (ItemID) at a time. Retorno: 0 an
    ''' item is loaded, 1 no (more) items, 2 the user is not registered or the tables can't be read.
    ''' </summary>
    Public Class RecursoSistema
        Public NroModulo As Short
        Public CodUsuario As String = ""
        ''' <summary>The installation's customer; resources kept for another customer (SIS_USUARIO_RECURSO.CustomID) are left out.</summary>
        Public CustomID As String = ""
        Private mRs As ADODB.Recordset
        Private mRetorno As Short = 1

        Public ReadOnly Property Retorno As Short
            Get
                Return mRetorno
            End Get
        End Property

        Public ReadOnly Property ItemID As String
            Get
                Return If(mRetorno = 0, Texto(mRs.Fields("ItemID").Value), "")
            End Get
        End Property

        Public ReadOnly Property PrivilegioIndividual As String
            Get
                Return If(mRetorno = 0, Texto(mRs.Fields("Privilegio").Value), "")
            End Get
        End Property

        Public Sub BuscaRecurso(ByVal pModo As crEnumModoBusca)
            Try
                Dim cn = CRLib80.Conexao(Nothing)
                If Valor(cn, "SELECT COUNT(*) FROM SIS_USUARIO WHERE CodUsuario = ?", CodUsuario) = 0 Then
                    mRetorno = 2
                    Exit Sub
                End If
                mRs = Abre(cn, "SELECT ItemID, Privilegio FROM SIS_USUARIO_RECURSO WHERE CodUsuario = ? AND NroModulo = ?" &
                           " AND (CustomID IS NULL OR CustomID = '' OR CustomID = ?) ORDER BY ItemID", CodUsuario, NroModulo, CustomID)
                mRetorno = If(mRs.EOF, 1, 0)
            Catch ex As Exception
                mRetorno = 2
            End Try
        End Sub

        Public Sub BuscaProximo(ByVal pModo As crEnumModoBusca)
            If mRetorno <> 0 Then Exit Sub
            mRs.MoveNext()
            mRetorno = If(mRs.EOF, 1, 0)
        End Sub
    End Class

    ''' <summary>The restrictions of the user logged in (CR77Lib.oSegMgr).</summary>
    Public Class CRGerenciadorSeguranca
        Public CR_UserID As String = ""
        Public CR_Conexao As ADODB.Connection

        ''' <summary>SIS_USUARIO.Restricao: 0 the user may reach every company.</summary>
        Public ReadOnly Property CR_Restricao As Short
            Get
                Return CShort(Val(Texto(Valor(CRLib80.Conexao(CR_Conexao), "SELECT Restricao FROM SIS_USUARIO WHERE CodUsuario = ?", CR_UserID))))
            End Get
        End Property

        ''' <summary>3 when the user's profiles name lotações of the company, 2 when they name branches, else CR_Restricao.</summary>
        Public Function CR_TipoRestricao(ByVal pCodEmpresa As String) As Short
            Dim cn = CRLib80.Conexao(CR_Conexao)
            Const perfis As String = " WHERE CodEmpresa = ? AND CodPerfil IN (SELECT CodPerfil FROM SIS_USUARIO_PERFIL WHERE CodUsuario = ?)"
            If Valor(cn, "SELECT COUNT(*) FROM SIS_PERFIL_LOTACAO" & perfis, pCodEmpresa, CR_UserID) > 0 Then Return 3
            If Valor(cn, "SELECT COUNT(*) FROM SIS_PERFIL_FILIAL" & perfis, pCodEmpresa, CR_UserID) > 0 Then Return 2
            Return CR_Restricao
        End Function
    End Class

End Namespace
