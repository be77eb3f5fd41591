' Stand-in for the maker's salary history component (CRHstSal80): RGL_HISTORICO_SALARIAL and RGL_HISTORICO_GRATIFICACAO, one row at a time.
Imports CRSql80.CRBanco

Namespace CRHstSal80

    Public Enum crEnumHSSelectSet
        crHSSetHS = 0
        crHSSetHGF = 1
    End Enum

    ''' <summary>
    ''' CR_MontaSet reads a person's history, newest first; CR_LeProximo moves on and keeps the last
    ''' row's values at the end. CR_Exclui deletes the row of the current key (person, date, reason);
    ''' CR_Salva writes the current values. CR_oRetorno: 0 done, 1 no (more) rows or the row already
    ''' exists, 2 error.
    ''' </summary>
    Public Class CRHistoricoSalarial
        Public CR_iBDClasse As Short
        Public CR_iBDConexao As ADODB.Connection
        Private mRetorno As Short
        Private mRs As ADODB.Recordset
        Private mLinha As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)

        Private Shared Function Tabela(ByVal pSet As crEnumHSSelectSet) As String
            Return If(pSet = crEnumHSSelectSet.crHSSetHGF, "RGL_HISTORICO_GRATIFICACAO", "RGL_HISTORICO_SALARIAL")
        End Function

        Public ReadOnly Property CR_oRetorno As Short
            Get
                Return mRetorno
            End Get
        End Property

        Public Function CR_Inicializa() As Boolean
            Return CR_iBDConexao IsNot Nothing AndAlso CR_iBDConexao.State = ADODB.ObjectStateEnum.adStateOpen
        End Function

        Public Sub CR_MontaSet(Optional ByVal pSet As crEnumHSSelectSet = crEnumHSSelectSet.crHSSetHS)
            Try
                mRs = Abre(CR_iBDConexao, "SELECT * FROM " & Tabela(pSet) & " WHERE CodPessoa = ? ORDER BY DataAlteracao DESC", CR_aCodPessoa)
                Carrega()
            Catch ex As Exception
                mRetorno = 2
            End Try
        End Sub

        Public Sub CR_LeProximo(Optional ByVal pSet As crEnumHSSelectSet = crEnumHSSelectSet.crHSSetHS)
            If mRetorno <> 0 Then Exit Sub
            mRs.MoveNext()
            Carrega()
        End Sub

        Private Sub Carrega()
            mRetorno = If(mRs.EOF, 1S, 0S)
            If mRetorno <> 0 Then Exit Sub
            mLinha.Clear()
            For Each f As ADODB.Field In mRs.Fields
                mLinha(f.Name) = f.Value
            Next
        End Sub

        Private Const Chave As String = " WHERE CodPessoa = ? AND DataAlteracao = ? AND CodMotivo = ?"

        Public Sub CR_Exclui(Optional ByVal pSet As crEnumHSSelectSet = crEnumHSSelectSet.crHSSetHS)
            Try
                Abre(CR_iBDConexao, "DELETE FROM " & Tabela(pSet) & Chave, CR_aCodPessoa, Data(CR_aDataAlteracao), CR_aCodMotivo)
                mRetorno = 0
            Catch ex As Exception
                mRetorno = 2
            End Try
        End Sub

        ''' <summary>pModo 1 adds the row (1 when its key is taken), 0 rewrites the row of its key.</summary>
        Public Sub CR_Salva(Optional ByVal pSet As crEnumHSSelectSet = crEnumHSSelectSet.crHSSetHS, Optional ByVal pModo As Short = 1)
            Try
                Dim tab As String = Tabela(pSet)
                Dim chaves() As Object = {CR_aCodPessoa, Data(CR_aDataAlteracao), CR_aCodMotivo}
                If pModo = 1 AndAlso Valor(CR_iBDConexao, "SELECT COUNT(*) FROM " & tab & Chave, chaves) > 0 Then
                    mRetorno = 1
                    Exit Sub
                End If
                If pModo <> 1 Then Abre(CR_iBDConexao, "DELETE FROM " & tab & Chave, chaves)
                Dim colunas As New List(Of String), valores As New List(Of Object)
                For Each c In mLinha.Keys
                    colunas.Add(c)
                    valores.Add(If(TypeOf mLinha(c) Is String AndAlso c.StartsWith("Data", StringComparison.OrdinalIgnoreCase), Data(mLinha(c)), mLinha(c)))
                Next
                Abre(CR_iBDConexao, "INSERT INTO " & tab & " (" & String.Join(", ", colunas) & ") VALUES (" &
                     String.Join(", ", colunas.ConvertAll(Function(c) "?")) & ")", valores.ToArray())
                mRetorno = 0
            Catch ex As Exception
                mRetorno = 2
            End Try
        End Sub

        ' A date typed dd/mm/yyyy, a Date, or nothing (NULL).
        Private Shared Function Data(ByVal v As Object) As Object
            If v Is Nothing OrElse IsDBNull(v) OrElse TypeOf v Is Date Then Return If(v Is Nothing, DBNull.Value, v)
            Dim d As Date
            If Date.TryParse(CStr(v), New Globalization.CultureInfo("pt-BR"), Globalization.DateTimeStyles.None, d) Then Return d
            Return DBNull.Value
        End Function

        Private Function Campo(ByVal pColuna As String) As Object
            Dim v As Object = Nothing
            If Not mLinha.TryGetValue(pColuna, v) OrElse IsDBNull(v) Then Return ""
            Return v
        End Function

        Private Function Numero(ByVal pColuna As String) As Double
            Dim v As Object = Campo(pColuna)
            Return If(TypeOf v Is String, Val(v), CDbl(v))
        End Function

        Public Property CR_aCodPessoa As Integer
            Get
                Return CInt(Numero("CodPessoa"))
            End Get
            Set(ByVal value As Integer)
                mLinha("CodPessoa") = value
            End Set
        End Property

        Public Property CR_aDataAlteracao As Object
            Get
                Return Campo("DataAlteracao")
            End Get
            Set(ByVal value As Object)
                mLinha("DataAlteracao") = value
            End Set
        End Property

        Public Property CR_aCodMotivo As String
            Get
                Return CStr(Campo("CodMotivo"))
            End Get
            Set(ByVal value As String)
                mLinha("CodMotivo") = value
            End Set
        End Property

        Public WriteOnly Property CR_aCodEmpresaCargo As String
            Set(ByVal value As String)
                mLinha("CodEmpresaCargo") = value
            End Set
        End Property

        Public WriteOnly Property CR_aHSCodCargo As String
            Set(ByVal value As String)
                mLinha("CodCargo") = value
            End Set
        End Property

        Public Property CR_aHSDenominacao As String
            Get
                Return CStr(Campo("Denominacao"))
            End Get
            Set(ByVal value As String)
                mLinha("Denominacao") = value
            End Set
        End Property

        Public Property CR_aHSValorSalario As Double
            Get
                Return Numero("ValorSalario")
            End Get
            Set(ByVal value As Double)
                mLinha("ValorSalario") = value
            End Set
        End Property

        Public WriteOnly Property CR_aHGVariacaoPercentual As Double
            Set(ByVal value As Double)
                mLinha("VariacaoPercentual") = value
            End Set
        End Property

        Public WriteOnly Property CR_aHSCodGrupo As String
            Set(ByVal value As String)
                mLinha("CodGrupo") = value
            End Set
        End Property

        Public WriteOnly Property CR_aHSCodClasse As String
            Set(ByVal value As String)
                mLinha("CodClasse") = value
            End Set
        End Property

        Public WriteOnly Property CR_aHSCodTabela As String
            Set(ByVal value As String)
                mLinha("CodTabela") = value
            End Set
        End Property

        Public WriteOnly Property CR_aHSDataVigencia As Object
            Set(ByVal value As Object)
                mLinha("DataVigencia") = If(Trim(CStr(value)) = "", DBNull.Value, value)
            End Set
        End Property

        Public WriteOnly Property CR_aCodEmpresa As String
            Set(ByVal value As String)
                mLinha("CodEmpresa") = value
            End Set
        End Property

        Public WriteOnly Property CR_aNroFilial As Short
            Set(ByVal value As Short)
                mLinha("NroFilial") = value
            End Set
        End Property

        Public WriteOnly Property CR_aNroRegistro As Integer
            Set(ByVal value As Integer)
                mLinha("NroRegistro") = value
            End Set
        End Property

        Public WriteOnly Property CR_aNroMatricula As Integer
            Set(ByVal value As Integer)
                mLinha("NroMatricula") = value
            End Set
        End Property

        Public ReadOnly Property CR_aHGDenominacao As String
            Get
                Return CStr(Campo("Denominacao"))
            End Get
        End Property

        Public ReadOnly Property CR_aHGValorGratificacao As Double
            Get
                Return Numero("ValorGratificacao")
            End Get
        End Property
    End Class

End Namespace
