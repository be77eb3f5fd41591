' Stand-in for the maker's company manager (CREmpMgr80): the company's row of EMPRESA.
Imports CRSql80.CRBanco

Namespace CREmpMgr80

    Public Class CRGerenciadorEmpresas
        Public CR_CodEmpresa As String = ""
        ''' <summary>True reads every company (the first one stays loaded); False only CR_CodEmpresa.</summary>
        Public CR_TotalSet As Boolean
        ''' <summary>Where EMPRESA is read; CRLib80.CRBiblioteca.CR_oConexao when not given.</summary>
        Public CR_Conexao As ADODB.Connection
        Private mRetorno As Boolean = True
        Private mTipoEmpresa As String = ""
        ''' <summary>EMPRESA.empRazaoSocial and empNomeFantasia of the company the last CR_BuscaEmpresas loaded.</summary>
        Public ReadOnly Property CR_RazaoSocial As String = ""
        Public ReadOnly Property CR_NomeFantasia As String = ""

        ''' <summary>True when the last CR_BuscaEmpresas found no company or failed.</summary>
        Public ReadOnly Property CR_Retorno As Boolean
            Get
                Return mRetorno
            End Get
        End Property

        ''' <summary>EMPRESA.empTipoEmpresa: "1" a company registered by CNPJ, else by CEI.</summary>
        Public ReadOnly Property CR_TipoEmpresa As String
            Get
                Return mTipoEmpresa
            End Get
        End Property

        Public Sub CR_BuscaEmpresas()
            Dim cn = CRLib80.Conexao(CR_Conexao)
            Const sql As String = "SELECT empCodEmpresa, empTipoEmpresa, empRazaoSocial, empNomeFantasia FROM EMPRESA"
            Dim rs = If(CR_TotalSet, Abre(cn, sql & " ORDER BY empCodEmpresa"), Abre(cn, sql & " WHERE empCodEmpresa = ?", CR_CodEmpresa))
            mRetorno = rs.EOF
            mTipoEmpresa = If(rs.EOF, "", Texto(rs.Fields("empTipoEmpresa").Value))
            _CR_RazaoSocial = If(rs.EOF, "", Texto(rs.Fields("empRazaoSocial").Value))
            _CR_NomeFantasia = If(rs.EOF, "", Texto(rs.Fields("empNomeFantasia").Value))
            rs.Close()
        End Sub
    End Class

End Namespace
