Option Strict Off
Option Explicit On

''' <summary>
''' The user-defined extension fields of the register (ESTRUT_CAMPO_USUARIO), one row per
''' UsuNroSeql: name, type (1 text, 2 number, 3 date), size, decimals, whether the values are
''' enumerated, notes. Beside them: the enumerated values of a field
''' (ESTRUT_CAMPO_USUARIO_ENUM, by ENUMTipoCampo 1 text, 2 whole, 3 decimal) and the value of a
''' field for a person (CAMPO_USUARIO).
''' </summary>
Friend Class o76EstrutExtCadastro
    Inherits oTabela

    Public UsuNroSeql As Short
    Public UsuNomeCampo As String
    Public UsuTipoCampo As Short
    Public UsuTamanhoCampo As Short
    Public UsuDecimais As Short
    Public UsuEnumerado As Short
    Public UsuObservacao As String

    Private mTipoEnum As Short
    Private mEnum As ADODB.Recordset
    Private mEnumValor As Object = ""
    Private mVcuString As String = ""
    Private mVcuData As Object = ""
    Private mVcuValorInt As Integer
    Private mVcuValorDbl As Double

    Public Sub New()
        MyBase.New("ESTRUT_CAMPO_USUARIO", "ecu", "UsuNroSeql")
    End Sub

    Public Sub MontaSet()
        AbreSet(Coluna("UsuNroSeql"))
    End Sub

    ''' <summary>Loads field pNroSeql.</summary>
    Public Sub BuscaEstrutura(ByVal pNroSeql As Short)
        UsuNroSeql = pNroSeql
        AbreChave()
    End Sub

    ''' <summary>
    ''' The fields linked to person type pTipoPessoa (CAMPO_USUARIO_TIPOPESSOA), all of them with
    ''' TotalSet or else field UsuNroSeql; pTodos takes the fields whatever their link.
    ''' </summary>
    Public Sub BuscaEstrTpPessoa(ByVal pTipoPessoa As String, ByVal pTodos As Boolean)
        Dim sSQL As String = "SELECT * FROM ESTRUT_CAMPO_USUARIO WHERE "
        sSQL = sSQL & If(pTodos, "1 = 1", "ecuUsuNroSeql IN (SELECT cmpUsuNroSeql FROM CAMPO_USUARIO_TIPOPESSOA WHERE cmpUsuTipoPessoa = ?)")
        Dim prm As New List(Of Object)
        If Not pTodos Then prm.Add(pTipoPessoa)
        If Not mvarTotalSet Then
            sSQL = sSQL & " AND ecuUsuNroSeql = ?"
            prm.Add(UsuNroSeql)
        End If
        AbreSQL(sSQL & " ORDER BY ecuUsuNroSeql", prm.ToArray())
    End Sub

    ''' <summary>The number after the highest field number.</summary>
    Public Function GetProximoCampo() As Short
        GetProximoCampo = Val(CR77Lib.CR_fValor("SELECT MAX(ecuUsuNroSeql) FROM ESTRUT_CAMPO_USUARIO")) + 1
    End Function

    ''' <summary>Deletes the field and its enumerated values.</summary>
    Public Overrides Sub Exclui()
        Executa("Exclui", "DELETE FROM ESTRUT_CAMPO_USUARIO_ENUM WHERE eceUsuNroSeql = ?", UsuNroSeql)
        If mvarRetorno = RetOK Then Apaga()
    End Sub

    ' ---- Enumerated values of a field

    Public WriteOnly Property ENUMTipoCampo() As Short
        Set(ByVal Value As Short)
            mTipoEnum = Value
        End Set
    End Property

    Public ReadOnly Property ENUMValor() As Object
        Get
            ENUMValor = mEnumValor
        End Get
    End Property

    ''' <summary>The column of the values of ENUMTipoCampo.</summary>
    Private Function ColunaEnum() As String
        Return If(mTipoEnum = 2, "eceValorInt", If(mTipoEnum = 3, "eceValorDbl", "eceString"))
    End Function

    ''' <summary>A value typed for ENUMTipoCampo as its column takes it.</summary>
    Private Function ValorEnum(ByVal pValor As String) As Object
        If mTipoEnum = 2 Then Return CInt(CR77Lib.oLib.CR_fFormataValor(pValor))
        If mTipoEnum = 3 Then Return CR77Lib.oLib.CR_fFormataValor(pValor)
        Return pValor
    End Function

    ''' <summary>Opens the values of field pNroSeql in order and loads the first into ENUMValor.</summary>
    Public Sub ENUMBuscaValores(ByVal pNroSeql As Short)
        Try
            mEnum = CR77Lib.CR_fConsulta("SELECT " & ColunaEnum() & " FROM ESTRUT_CAMPO_USUARIO_ENUM WHERE eceUsuNroSeql = ? AND " & ColunaEnum() & " IS NOT NULL ORDER BY 1", pNroSeql)
            ENUMLeValor()
        Catch ex As Exception
            Falha("ENUMBuscaValores")
        End Try
    End Sub

    Public Sub ENUMLeProximo()
        If mEnum Is Nothing OrElse mEnum.EOF Then
            mvarRetorno = RetEOF
        Else
            mEnum.MoveNext()
            ENUMLeValor()
        End If
    End Sub

    Private Sub ENUMLeValor()
        If mEnum.EOF Then
            mvarRetorno = RetEOF
        Else
            mEnumValor = mEnum.Fields(0).Value
            mvarRetorno = RetOK
        End If
    End Sub

    Public Sub ENUMGravaValor(ByVal pNroSeql As Short, ByVal pValor As String)
        Try
            CR77Lib.CR_fConsulta("INSERT INTO ESTRUT_CAMPO_USUARIO_ENUM (eceUsuNroSeql, " & ColunaEnum() & ") VALUES (?, ?)", pNroSeql, ValorEnum(pValor))
            mvarRetorno = RetOK
        Catch ex As Exception
            Falha("ENUMGravaValor")
        End Try
    End Sub

    Public Sub ENUMExcluiValor(ByVal pNroSeql As Short, ByVal pValor As String)
        Try
            CR77Lib.CR_fConsulta("DELETE FROM ESTRUT_CAMPO_USUARIO_ENUM WHERE eceUsuNroSeql = ? AND " & ColunaEnum() & " = ?", pNroSeql, ValorEnum(pValor))
            mvarRetorno = RetOK
        Catch ex As Exception
            Falha("ENUMExcluiValor")
        End Try
    End Sub

    ' ---- The value of a field for a person (CAMPO_USUARIO)

    Public Property VcuString() As String
        Get
            VcuString = mVcuString
        End Get
        Set(ByVal Value As String)
            mVcuString = Value
        End Set
    End Property

    Public Property VcuData() As Object
        Get
            VcuData = mVcuData
        End Get
        Set(ByVal Value As Object)
            mVcuData = Value
        End Set
    End Property

    Public Property VcuValorInt() As Integer
        Get
            VcuValorInt = mVcuValorInt
        End Get
        Set(ByVal Value As Integer)
            mVcuValorInt = Value
        End Set
    End Property

    Public Property VcuValorDbl() As Double
        Get
            VcuValorDbl = mVcuValorDbl
        End Get
        Set(ByVal Value As Double)
            mVcuValorDbl = Value
        End Set
    End Property

    ''' <summary>Loads the value of field pNroSeql for the person into the Vcu properties; False when there is none.</summary>
    Public Function BuscaValorCmpUsr(ByVal pCodPessoa As Integer, ByVal pNroSeql As Short) As Boolean
        Try
            Dim rs As ADODB.Recordset = CR77Lib.CR_fConsulta("SELECT * FROM CAMPO_USUARIO WHERE cusCodPessoa = ? AND cusUsuNroSeql = ?", pCodPessoa, pNroSeql)
            If rs.EOF Then Return False
            mVcuString = rs.Fields("cusString").Value & ""
            mVcuData = If(IsDBNull(rs.Fields("cusData").Value), "", rs.Fields("cusData").Value)
            mVcuValorInt = Val(rs.Fields("cusValorInt").Value & "")
            mVcuValorDbl = CR77Lib.IsDBNullToDouble(rs.Fields("cusValorDbl").Value)
            Return True
        Catch ex As Exception
            Falha("BuscaValorCmpUsr")
        End Try
    End Function

    ''' <summary>Writes the Vcu properties as the value of field pNroSeql for the person.</summary>
    Public Sub SalvaValorCmpUsr(ByVal pCodPessoa As Integer, ByVal pNroSeql As Short)
        Try
            Dim bExiste As Boolean = Not CR77Lib.CR_fConsulta("SELECT 1 FROM CAMPO_USUARIO WHERE cusCodPessoa = ? AND cusUsuNroSeql = ?", pCodPessoa, pNroSeql).EOF
            If bExiste Then
                CR77Lib.CR_fConsulta("UPDATE CAMPO_USUARIO SET cusString = ?, cusData = ?, cusValorInt = ?, cusValorDbl = ? WHERE cusCodPessoa = ? AND cusUsuNroSeql = ?",
                        mVcuString, DataBanco(mVcuData), mVcuValorInt, mVcuValorDbl, pCodPessoa, pNroSeql)
            Else
                CR77Lib.CR_fConsulta("INSERT INTO CAMPO_USUARIO (cusCodPessoa, cusUsuNroSeql, cusString, cusData, cusValorInt, cusValorDbl) VALUES (?, ?, ?, ?, ?, ?)",
                        pCodPessoa, pNroSeql, mVcuString, DataBanco(mVcuData), mVcuValorInt, mVcuValorDbl)
            End If
            mvarRetorno = RetOK
        Catch ex As Exception
            Falha("SalvaValorCmpUsr")
        End Try
    End Sub

    Public Sub ExcluiCmpUsr(ByVal pCodPessoa As Integer, ByVal pNroSeql As Short)
        Executa("ExcluiCmpUsr", "DELETE FROM CAMPO_USUARIO WHERE cusCodPessoa = ? AND cusUsuNroSeql = ?", pCodPessoa, pNroSeql)
    End Sub

End Class
