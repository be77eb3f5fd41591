' Stand-in for the maker's SQL translator (CRSql80): turns the code's SQL templates ($[text], %number, @date) into plain SQL.
Imports System.Globalization
Imports System.Text
Imports System.Text.RegularExpressions

Namespace CRSql80

    Public Class CRSql
        Private mSQLGerado As String = ""
        Private mMsgErro As String = ""

        ''' <summary>The SQL of the last CR_Traduz (as far as it got when it failed).</summary>
        Public ReadOnly Property CR_SQLGerado As String
            Get
                Return mSQLGerado
            End Get
        End Property

        ''' <summary>Why the last CR_Traduz failed; empty after a success.</summary>
        Public ReadOnly Property CR_MsgErro As String
            Get
                Return mMsgErro
            End Get
        End Property

        ''' <summary>
        ''' Outside quoted text: $[text] becomes a quoted literal, %n a number, #n a decimal number (comma
        ''' or point; #date# is left alone), @date a date literal (day/month/year, with or without a time);
        ''' an empty % or @ value becomes NULL. An @ glued to a column name, and the NULL of "= X NULL)",
        ''' mark the outer side of a join (its JOIN says so already) and are dropped. pMostraErro
        ''' shows a failure in a message box.
        ''' </summary>
        Public Function CR_Traduz(ByVal pSQL As String, ByVal pMostraErro As Boolean) As Boolean
            Dim s As New StringBuilder
            Dim i As Integer = 0
            Dim emAspas As Boolean = False
            mMsgErro = ""
            Do While i < pSQL.Length
                Dim c As Char = pSQL(i)
                If c = "'"c Then
                    emAspas = Not emAspas
                    s.Append(c) : i += 1
                ElseIf emAspas Then
                    s.Append(c) : i += 1
                ElseIf c = "$"c AndAlso i + 1 < pSQL.Length AndAlso pSQL(i + 1) = "["c Then
                    Dim f As Integer = pSQL.IndexOf("]"c, i + 2)
                    If f < 0 Then
                        mMsgErro = "Texto sem ']' na posição " & (i + 1)
                        Exit Do
                    End If
                    s.Append("'").Append(pSQL.Substring(i + 2, f - i - 2).Replace("'", "''")).Append("'")
                    i = f + 1
                ElseIf c = "#"c AndAlso Regex.IsMatch(pSQL.Substring(i + 1), sDecimal) Then
                    Dim v As String = Regex.Match(pSQL.Substring(i + 1), sDecimal).Value
                    s.Append(Numero(v.Replace(",", ".")))
                    i += 1 + v.Length
                ElseIf Char.IsWhiteSpace(c) AndAlso Regex.IsMatch(pSQL.Substring(i), "^\s+NULL\s*\)", RegexOptions.IgnoreCase) AndAlso Regex.IsMatch(s.ToString(), "=\s*[\w.]+$") Then
                    i += Regex.Match(pSQL.Substring(i), "^\s+NULL", RegexOptions.IgnoreCase).Length
                ElseIf c = "@"c AndAlso i > 0 AndAlso (Char.IsLetterOrDigit(pSQL(i - 1)) OrElse pSQL(i - 1) = "_"c) Then
                    i += 1
                ElseIf c = "%"c OrElse c = "@"c Then
                    Dim f As Integer = FimValor(pSQL, i + 1, c = "@"c)
                    Dim v As String = pSQL.Substring(i + 1, f - i - 1).Trim()
                    Dim lit As String = If(c = "%"c, Numero(v), DataSQL(v))
                    If lit Is Nothing Then
                        mMsgErro = "Valor inválido '" & v & "' após '" & c & "' na posição " & (i + 1)
                        Exit Do
                    End If
                    s.Append(lit)
                    i = f
                Else
                    s.Append(c) : i += 1
                End If
            Loop
            mSQLGerado = s.ToString()
            If mMsgErro = "" AndAlso emAspas Then mMsgErro = "Aspas sem fechamento"
            If mMsgErro <> "" AndAlso pMostraErro Then MsgBox(mMsgErro & vbCrLf & pSQL, MsgBoxStyle.Critical, "CR_Traduz")
            Return mMsgErro = ""
        End Function

        ' A #value: digits with an optional decimal part, followed by a comma, a closing parenthesis, a blank or the end.
        Private Const sDecimal As String = "^[-+]?\d+([.,]\d+)?([Ee][-+]?\d+)?(?=[\s,)]|$)"

        ' A value ends at a comma, a closing parenthesis or a blank; a date keeps its time part.
        Private Shared Function FimValor(ByVal sql As String, ByVal i As Integer, ByVal data As Boolean) As Integer
            Dim m = Regex.Match(sql.Substring(i), If(data, "^\s*\d{1,4}[/-]\d{1,2}[/-]\d{1,4}(\s+\d{1,2}:\d{2}(:\d{2})?(\s*[AaPp][Mm])?)?", "^\s*[^,)\s]*"))
            If m.Success AndAlso m.Length > 0 Then Return i + m.Length
            Return i + Regex.Match(sql.Substring(i), "^\s*[^,)\s]*").Length
        End Function

        Private Shared Function Numero(ByVal v As String) As String
            If v = "" Then Return "NULL"
            Dim d As Decimal
            If Decimal.TryParse(v, NumberStyles.Float, CultureInfo.InvariantCulture, d) OrElse Decimal.TryParse(v, NumberStyles.Float, CultureInfo.CurrentCulture, d) Then
                Return d.ToString(CultureInfo.InvariantCulture)
            End If
            Return Nothing
        End Function

        Private Shared Function DataSQL(ByVal v As String) As String
            If v = "" Then Return "NULL"
            Dim d As Date
            If Not Date.TryParse(v, New CultureInfo("pt-BR"), DateTimeStyles.None, d) AndAlso Not Date.TryParse(v, CultureInfo.CurrentCulture, DateTimeStyles.None, d) Then Return Nothing
            Return "'" & d.ToString(If(d.TimeOfDay.Ticks = 0, "yyyy-MM-dd", "yyyy-MM-dd HH:mm:ss"), CultureInfo.InvariantCulture) & "'"
        End Function
    End Class

    ''' <summary>Queries and commands with their values bound as parameters, for the CR80 stand-ins.</summary>
    Friend Module CRBanco
        Public Function Abre(ByVal cn As ADODB.Connection, ByVal sql As String, ByVal ParamArray valores() As Object) As ADODB.Recordset
            Dim cmd As New ADODB.Command With {.ActiveConnection = cn, .CommandText = sql}
            For Each v In valores
                cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 0, v))
            Next
            Return cmd.Execute()
        End Function

        ''' <summary>The first column of the first row, or Nothing when there is no row.</summary>
        Public Function Valor(ByVal cn As ADODB.Connection, ByVal sql As String, ByVal ParamArray valores() As Object) As Object
            Dim rs = Abre(cn, sql, valores)
            Valor = If(rs.EOF, Nothing, rs.Fields(0).Value)
            rs.Close()
        End Function

        Public Function Texto(ByVal v As Object) As String
            Return If(v Is Nothing OrElse IsDBNull(v), "", CStr(v))
        End Function
    End Module

End Namespace
