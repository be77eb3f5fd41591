Option Strict Off
Option Explicit On

Imports System.Linq
Imports System.Reflection

''' <summary>
''' What the data classes of RegPes's history and register tables share. Each class keeps one row
''' of its table in public fields named as the columns less the table's prefix (HIST_FERIAS_AQS:
''' hfaCodPessoa is CodPessoa); fields of type Object hold dates ("" for none). BD (or BDConexao)
''' is the connection (HSIS.BDConexao when none is given); setting it turns TotalSet on, as in the
''' other data classes. MontaSet opens the rows and loads the first, LeProximo the next ones.
''' Retorno: 0 done, 1 no row or end of the rows, 2 error, 15 insert of a key that exists, 45
''' update of a key that does not.
''' </summary>
Public MustInherit Class oTabela
    Implements IDisposable

    Private ReadOnly mTabela As String
    Private ReadOnly mPrefixo As String
    Private ReadOnly mChave() As String
    Private ReadOnly mCampos() As FieldInfo

    Protected mvarCn As ADODB.Connection
    Protected mvarDset As ADODB.Recordset
    Protected mvarRetorno As Short
    Protected mvarTotalSet As Boolean
    Protected mvarOrdemSet As Short
    Protected mvarTipoBanco As Short

    ''' <summary>pChave: the fields that find one row.</summary>
    Protected Sub New(ByVal pTabela As String, ByVal pPrefixo As String, ByVal ParamArray pChave() As String)
        mTabela = pTabela
        mPrefixo = pPrefixo
        mChave = pChave
        mCampos = Me.GetType().GetFields(BindingFlags.Public Or BindingFlags.Instance)
        For Each f As FieldInfo In mCampos
            If f.FieldType Is GetType(String) Or f.FieldType Is GetType(Object) Then f.SetValue(Me, "")
        Next
    End Sub

    Public Property BD() As ADODB.Connection
        Get
            BD = mvarCn
        End Get
        Set(ByVal Value As ADODB.Connection)
            mvarCn = Value
            mvarTotalSet = True
        End Set
    End Property

    Public Property BDConexao() As ADODB.Connection
        Get
            BDConexao = mvarCn
        End Get
        Set(ByVal Value As ADODB.Connection)
            BD = Value
        End Set
    End Property

    Public WriteOnly Property TipoBanco() As Short
        Set(ByVal Value As Short)
            mvarTipoBanco = Value
        End Set
    End Property

    Public WriteOnly Property BDClasse() As Short
        Set(ByVal Value As Short)
            mvarTipoBanco = Value
        End Set
    End Property

    Public WriteOnly Property TotalSet() As Boolean
        Set(ByVal Value As Boolean)
            mvarTotalSet = Value
        End Set
    End Property

    Public WriteOnly Property OrdemSet() As Short
        Set(ByVal Value As Short)
            mvarOrdemSet = Value
        End Set
    End Property

    Public ReadOnly Property Retorno() As Short
        Get
            Retorno = mvarRetorno
        End Get
    End Property

    ''' <summary>The column of a field; a class whose columns are spelt otherwise overrides it.</summary>
    Protected Overridable Function Coluna(ByVal pCampo As String) As String
        Return mPrefixo & pCampo
    End Function

    ''' <summary>"col1 = ? AND col2 = ?" for the fields named.</summary>
    Protected Function Onde(ByVal ParamArray pCampos() As String) As String
        Dim s As String = ""
        For Each c As String In pCampos
            s = s & If(s = "", "", " AND ") & Coluna(c) & " = ?"
        Next
        Return s
    End Function

    ''' <summary>The values of the fields named, as the database takes them.</summary>
    Protected Function Valores(ByVal ParamArray pCampos() As String) As Object()
        Dim v(pCampos.Length - 1) As Object
        For i As Integer = 0 To pCampos.Length - 1
            Dim f As FieldInfo = Array.Find(mCampos, Function(c) c.Name = pCampos(i))
            v(i) = If(f.FieldType Is GetType(Object), DataBanco(f.GetValue(Me)), f.GetValue(Me))
        Next
        Return v
    End Function

    ''' <summary>A date (or one typed dd/mm/yyyy) as a Date; "", an empty mask ("  /  /") or Nothing as NULL.</summary>
    Protected Shared Function DataBanco(ByVal pValor As Object) As Object
        Dim d As Date
        If pValor Is Nothing OrElse IsDBNull(pValor) OrElse Trim(Replace(CStr(pValor), "/", "")) = "" Then Return DBNull.Value
        If CR77Lib.oLib.fData(pValor, d) Then Return d
        Return pValor
    End Function

    ''' <summary>Opens the rows of the table that pWhere picks, in pOrdem, and loads the first.</summary>
    Protected Sub Abre(ByVal pWhere As String, ByVal pOrdem As String, ByVal ParamArray pValores() As Object)
        AbreSQL("SELECT * FROM " & mTabela & If(pWhere = "", "", " WHERE " & pWhere) & If(pOrdem = "", "", " ORDER BY " & pOrdem), pValores)
    End Sub

    ''' <summary>Opens the rows of a query of the class's own and loads the first.</summary>
    Protected Sub AbreSQL(ByVal pSQL As String, ByVal ParamArray pValores() As Object)
        Try
            FechaSet()
            mvarDset = CR77Lib.CR_fConsulta(pSQL, pValores)
            If mvarDset.EOF Then mvarRetorno = RetEOF Else MoveDados(mvarDset)
        Catch ex As Exception
            Falha("MontaSet")
        End Try
    End Sub

    ''' <summary>Opens the rows whose pCampos equal the fields, in pOrdem.</summary>
    Protected Sub AbreCampos(ByVal pOrdem As String, ByVal ParamArray pCampos() As String)
        Abre(Onde(pCampos), pOrdem, Valores(pCampos))
    End Sub

    ''' <summary>Opens the row of the key.</summary>
    Protected Sub AbreChave()
        AbreCampos("", mChave)
    End Sub

    ''' <summary>With TotalSet the rows whose pCampos (none: every row) equal the fields, in pOrdem; else the row of the key.</summary>
    Protected Sub AbreSet(ByVal pOrdem As String, ByVal ParamArray pCampos() As String)
        If mvarTotalSet Then AbreCampos(pOrdem, pCampos) Else AbreChave()
    End Sub

    ''' <summary>Loads the row of the key, if there is one, leaving the rows MontaSet opened as they are; True when there is.</summary>
    Public Overridable Function BuscaChave() As Boolean
        Try
            Dim rs As ADODB.Recordset = CR77Lib.CR_fConsulta("SELECT * FROM " & mTabela & " WHERE " & Onde(mChave), Valores(mChave))
            mvarRetorno = RetEOF
            If Not rs.EOF Then MoveDados(rs)
        Catch ex As Exception
            Falha("BuscaChave")
        End Try
        Return mvarRetorno = RetOK
    End Function

    ''' <summary>Copies the current row of rs into the fields: NULL text and dates as "", NULL numbers as 0.</summary>
    Protected Overridable Sub MoveDados(ByVal rs As ADODB.Recordset)
        Dim nomes As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
        For Each c As ADODB.Field In rs.Fields
            nomes.Add(c.Name)
        Next
        For Each f As FieldInfo In mCampos
            If nomes.Contains(Coluna(f.Name)) Then
                Dim v As Object = rs.Fields(Coluna(f.Name)).Value
                If IsDBNull(v) Then
                    f.SetValue(Me, If(f.FieldType Is GetType(String) Or f.FieldType Is GetType(Object), "", Activator.CreateInstance(f.FieldType)))
                ElseIf f.FieldType Is GetType(Object) Then
                    f.SetValue(Me, v)
                ElseIf TypeOf v Is String And f.FieldType IsNot GetType(String) Then
                    f.SetValue(Me, Convert.ChangeType(Val(v), f.FieldType))
                Else
                    f.SetValue(Me, Convert.ChangeType(v, f.FieldType, Globalization.CultureInfo.InvariantCulture))
                End If
            End If
        Next
        mvarRetorno = RetOK
    End Sub

    Public Sub LeProximo()
        Try
            If mvarDset Is Nothing OrElse mvarDset.State = ADODB.ObjectStateEnum.adStateClosed Then
                mvarRetorno = RetEOF
                Exit Sub
            End If
            mvarDset.MoveNext()
            If mvarDset.EOF Then mvarRetorno = RetEOF Else MoveDados(mvarDset)
        Catch ex As Exception
            Falha("LeProximo")
        End Try
    End Sub

    Public Sub FechaSet()
        If mvarDset IsNot Nothing AndAlso mvarDset.State = ADODB.ObjectStateEnum.adStateOpen Then mvarDset.Close()
        mvarDset = Nothing
    End Sub

    ''' <summary>True when the row of the key is in the table.</summary>
    Protected Function ExisteChave() As Boolean
        Return Not CR77Lib.CR_fConsulta("SELECT 1 FROM " & mTabela & " WHERE " & Onde(mChave), Valores(mChave)).EOF
    End Function

    ''' <summary>pModo 1 inserts the row of the fields, any other value updates the row of the key.</summary>
    Protected Sub Grava(ByVal pModo As Short)
        Try
            Dim bExiste As Boolean = ExisteChave()
            If pModo = 1 And bExiste Then
                mvarRetorno = 15
            ElseIf pModo <> 1 And Not bExiste Then
                mvarRetorno = 45
            Else
                GravaSempre(pModo = 1)
            End If
        Catch ex As Exception
            Falha("Salva")
        End Try
    End Sub

    Public Overridable Sub Salva(ByVal pModo As Short)
        Grava(pModo)
    End Sub

    ''' <summary>Inserts the row of the fields (pInclui) or updates the row of the key with them.</summary>
    Protected Sub GravaSempre(ByVal pInclui As Boolean)
        Dim cols As New List(Of String), vals As New List(Of Object)
        For Each f As FieldInfo In mCampos
            If pInclui Or Array.IndexOf(mChave, f.Name) < 0 Then
                cols.Add(Coluna(f.Name) & If(pInclui, "", " = ?"))
                vals.Add(If(f.FieldType Is GetType(Object), DataBanco(f.GetValue(Me)), f.GetValue(Me)))
            End If
        Next
        If pInclui Then
            CR77Lib.CR_fConsulta("INSERT INTO " & mTabela & " (" & String.Join(", ", cols) & ") VALUES (" & String.Join(", ", Enumerable.Repeat("?", cols.Count)) & ")", vals.ToArray())
        Else
            vals.AddRange(Valores(mChave))
            CR77Lib.CR_fConsulta("UPDATE " & mTabela & " SET " & String.Join(", ", cols) & " WHERE " & Onde(mChave), vals.ToArray())
        End If
        mvarRetorno = RetOK
    End Sub

    ''' <summary>Deletes the rows whose pCampos equal the fields (the key when none are named).</summary>
    Protected Sub Apaga(ByVal ParamArray pCampos() As String)
        Try
            If pCampos.Length = 0 Then pCampos = mChave
            CR77Lib.CR_fConsulta("DELETE FROM " & mTabela & " WHERE " & Onde(pCampos), Valores(pCampos))
            mvarRetorno = RetOK
        Catch ex As Exception
            Falha("Exclui")
        End Try
    End Sub

    Public Overridable Sub Exclui()
        Apaga()
    End Sub

    ''' <summary>
    ''' The current row of the rows MontaSet opened, every column of it, with the fields' values in
    ''' their columns: the copy of the row as the fields now place it (for a class that copies rows
    ''' whose other columns its callers never name).
    ''' </summary>
    Private Sub Copia(ByRef pCols As List(Of String), ByRef pVals As List(Of Object))
        pCols = New List(Of String) : pVals = New List(Of Object)
        For Each c As ADODB.Field In mvarDset.Fields
            pCols.Add(c.Name)
            pVals.Add(c.Value)
        Next
        For Each f As FieldInfo In mCampos
            Dim sCol As String = Coluna(f.Name)
            Dim i As Integer = pCols.FindIndex(Function(n) String.Compare(n, sCol, True) = 0)
            If i >= 0 Then pVals(i) = If(f.FieldType Is GetType(Object), DataBanco(f.GetValue(Me)), f.GetValue(Me))
        Next
    End Sub

    ''' <summary>The WHERE of the copy: every column equal (or NULL where the copy has NULL).</summary>
    Private Function OndeCopia(ByVal pCols As List(Of String), ByVal pVals As List(Of Object), ByVal pParams As List(Of Object)) As String
        Dim s As String = ""
        For i As Integer = 0 To pCols.Count - 1
            If IsDBNull(pVals(i)) Then
                s = s & If(s = "", "", " AND ") & pCols(i) & " IS NULL"
            Else
                s = s & If(s = "", "", " AND ") & pCols(i) & " = ?"
                pParams.Add(pVals(i))
            End If
        Next
        Return s
    End Function

    ''' <summary>True when the copy of the current row is in the table.</summary>
    Protected Function ExisteCopia() As Boolean
        Dim cols As List(Of String) = Nothing, vals As List(Of Object) = Nothing, prm As New List(Of Object)
        Try
            Copia(cols, vals)
            ExisteCopia = Not CR77Lib.CR_fConsulta("SELECT 1 FROM " & mTabela & " WHERE " & OndeCopia(cols, vals, prm), prm.ToArray()).EOF
            mvarRetorno = If(ExisteCopia, RetOK, RetEOF)
        Catch ex As Exception
            Falha("BuscaChave")
        End Try
    End Function

    ''' <summary>Deletes the copy of the current row.</summary>
    Protected Sub ApagaCopia()
        Dim cols As List(Of String) = Nothing, vals As List(Of Object) = Nothing, prm As New List(Of Object)
        Try
            Copia(cols, vals)
            CR77Lib.CR_fConsulta("DELETE FROM " & mTabela & " WHERE " & OndeCopia(cols, vals, prm), prm.ToArray())
            mvarRetorno = RetOK
        Catch ex As Exception
            Falha("Exclui")
        End Try
    End Sub

    ''' <summary>Inserts the copy of the current row; 15 when it is there already.</summary>
    Protected Sub InsereCopia()
        Dim cols As List(Of String) = Nothing, vals As List(Of Object) = Nothing
        Try
            If ExisteCopia() Then
                mvarRetorno = 15
                Exit Sub
            End If
            Copia(cols, vals)
            CR77Lib.CR_fConsulta("INSERT INTO " & mTabela & " (" & String.Join(", ", cols) & ") VALUES (" & String.Join(", ", Enumerable.Repeat("?", cols.Count)) & ")", vals.ToArray())
            mvarRetorno = RetOK
        Catch ex As Exception
            Falha("Salva")
        End Try
    End Sub

    ''' <summary>Runs SQL of the class's own with its values: Retorno 0, or the error shown as pMetodo's.</summary>
    Protected Sub Executa(ByVal pMetodo As String, ByVal pSQL As String, ByVal ParamArray pValores() As Object)
        Try
            CR77Lib.CR_fConsulta(pSQL, pValores)
            mvarRetorno = RetOK
        Catch ex As Exception
            Falha(pMetodo)
        End Try
    End Sub

    ''' <summary>Shows the error through the error manager and sets Retorno 2.</summary>
    Protected Sub Falha(ByVal pMetodo As String)
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, MsgBoxStyle.OkOnly, Me.GetType().Name & " - Método: " & pMetodo)
        mvarRetorno = 2
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        FechaSet()
        GC.SuppressFinalize(Me)
    End Sub

End Class
