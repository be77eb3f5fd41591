Option Strict Off
Option Explicit On

''' <summary>
''' The saved queries of the export screens: a header per CodInfAlvo and kind of information
''' (GRL_INFOR_ALVO_N, TipoBanco: 30 employees, or the dependants' kind) and the clauses that
''' rebuild its filters, fields and file format (GRL_INFOR_ALVO_CLAUSULA: clause CodClausula,
''' segment NroSegmento, text TextoSegmento). TpBanco is the database class.
''' </summary>
Friend Class o76InformacaoAlvo
    Inherits oTabela

    Public CodInfAlvo As String
    Public Denominacao As String
    Private mTipoInfo As Short
    Private mPropSentenca As Short
    Private mCodClausula As String = ""
    Private mNroSegmento As Short
    Private mTextoSegmento As String = ""
    Private mClausulas As ADODB.Recordset

    Public Sub New()
        MyBase.New("GRL_INFOR_ALVO_N", "gri", "CodInfAlvo")
    End Sub

    Public WriteOnly Property TpBanco() As Short
        Set(ByVal Value As Short)
            mvarTipoBanco = Value
        End Set
    End Property

    ''' <summary>The kind of information the queries are kept for (griTipoBanco).</summary>
    Public Shadows WriteOnly Property TipoBanco() As Short
        Set(ByVal Value As Short)
            mTipoInfo = Value
        End Set
    End Property

    Public WriteOnly Property PropSentenca() As Short
        Set(ByVal Value As Short)
            mPropSentenca = Value
        End Set
    End Property

    Public Property CodClausula() As String
        Get
            CodClausula = mCodClausula
        End Get
        Set(ByVal Value As String)
            mCodClausula = Value
        End Set
    End Property

    Public WriteOnly Property NroSegmento() As Short
        Set(ByVal Value As Short)
            mNroSegmento = Value
        End Set
    End Property

    Public ReadOnly Property TextoSegmento() As String
        Get
            TextoSegmento = mTextoSegmento
        End Get
    End Property

    ''' <summary>The queries of the kind, in code order.</summary>
    Public Sub MontaSetCons()
        Abre("griTipoBanco = ?", "griCodInfAlvo", mTipoInfo)
    End Sub

    Public Sub LeProximoCons()
        LeProximo()
    End Sub

    ''' <summary>The code after the highest numeric code of the kind.</summary>
    Public Function ConsultaProxIncl() As String
        ConsultaProxIncl = CStr(Val(CR77Lib.CR_fValor("SELECT MAX(CAST(griCodInfAlvo AS DECIMAL(18, 0))) FROM GRL_INFOR_ALVO_N WHERE griTipoBanco = ?", mTipoInfo)) + 1)
    End Function

    ''' <summary>pInclusao 1 inserts the query's header, any other value renames it.</summary>
    Public Sub SalvaCons(ByVal pInclusao As Short)
        Try
            Dim bExiste As Boolean = Not CR77Lib.CR_fConsulta("SELECT 1 FROM GRL_INFOR_ALVO_N WHERE griCodInfAlvo = ? AND griTipoBanco = ?", CodInfAlvo, mTipoInfo).EOF
            If pInclusao = 1 And bExiste Then
                mvarRetorno = 15
            ElseIf pInclusao <> 1 And Not bExiste Then
                mvarRetorno = 45
            ElseIf pInclusao = 1 Then
                CR77Lib.CR_fConsulta("INSERT INTO GRL_INFOR_ALVO_N (griCodInfAlvo, griDenominacao, griTipoBanco) VALUES (?, ?, ?)", CodInfAlvo, Denominacao, mTipoInfo)
                mvarRetorno = RetOK
            Else
                CR77Lib.CR_fConsulta("UPDATE GRL_INFOR_ALVO_N SET griDenominacao = ? WHERE griCodInfAlvo = ? AND griTipoBanco = ?", Denominacao, CodInfAlvo, mTipoInfo)
                mvarRetorno = RetOK
            End If
        Catch ex As Exception
            Falha("SalvaCons")
        End Try
    End Sub

    ''' <summary>Adds segment NroSegmento of clause CodClausula with the text pTexto.</summary>
    Public Sub fSalvaClausulaCons(ByVal pTexto As String)
        Executa("fSalvaClausulaCons", "INSERT INTO GRL_INFOR_ALVO_CLAUSULA (gicCodInfAlvo, gicTipoBanco, gicPropSentenca, gicCodClausula, gicNroSegmento, gicTextoSegmento)" &
                    " VALUES (?, ?, ?, ?, ?, ?)", CodInfAlvo, mTipoInfo, mPropSentenca, mCodClausula, mNroSegmento, pTexto)
    End Sub

    ''' <summary>
    ''' Opens the clauses of the query in the order they were saved and loads the first. pModo is
    ''' the caller's own flag (1 employees, 0 dependants); the clauses come the same way for both.
    ''' </summary>
    Public Sub BuscaClausulaCons(ByVal pModo As Short)
        Try
            mClausulas = CR77Lib.CR_fConsulta("SELECT gicCodClausula, gicTextoSegmento FROM GRL_INFOR_ALVO_CLAUSULA WHERE gicCodInfAlvo = ? AND gicTipoBanco = ?" &
                                 " AND gicPropSentenca = ? ORDER BY gicCodClausula, gicNroSegmento", CodInfAlvo, mTipoInfo, mPropSentenca)
            LeClausula()
        Catch ex As Exception
            Falha("BuscaClausulaCons")
        End Try
    End Sub

    Public Sub LeProximoClausulaCons()
        If mClausulas Is Nothing OrElse mClausulas.EOF Then
            mvarRetorno = RetEOF
        Else
            mClausulas.MoveNext()
            LeClausula()
        End If
    End Sub

    Private Sub LeClausula()
        If mClausulas.EOF Then
            mvarRetorno = RetEOF
        Else
            mCodClausula = mClausulas.Fields(0).Value & ""
            mTextoSegmento = mClausulas.Fields(1).Value & ""
            mvarRetorno = RetOK
        End If
    End Sub

    ''' <summary>Deletes the query's clauses.</summary>
    Public Sub ExcluiClausula()
        Executa("ExcluiClausula", "DELETE FROM GRL_INFOR_ALVO_CLAUSULA WHERE gicCodInfAlvo = ? AND gicTipoBanco = ?", CodInfAlvo, mTipoInfo)
    End Sub

    ''' <summary>Deletes the query and its clauses.</summary>
    Public Overrides Sub Exclui()
        ExcluiClausula()
        If mvarRetorno <> RetOK Then Exit Sub
        Executa("Exclui", "DELETE FROM GRL_INFOR_ALVO_N WHERE griCodInfAlvo = ? AND griTipoBanco = ?", CodInfAlvo, mTipoInfo)
    End Sub

End Class
