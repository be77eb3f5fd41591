Option Strict Off
Option Explicit On

Imports System.Linq

''' <summary>Reads and saves the preferences of a person (PES_PREFERENCIAS, one row per CodPessoa).</summary>
Friend Class o77CadPreferencias
    Inherits oTabela

    Public Sub New()
        MyBase.New("PES_PREFERENCIAS", "")
    End Sub

    ''' <summary>The preferences of pCodPessoa; CodPessoa 0 when there are none.</summary>
    Public Function BuscaPreferencias(ByVal pCodPessoa As Integer) As o77Preferencias
        Dim oPref As New o77Preferencias
        Try
            Dim rs As ADODB.Recordset = CR77Lib.CR_fConsulta("SELECT * FROM PES_PREFERENCIAS WHERE CodPessoa = ?", pCodPessoa)
            If Not rs.EOF Then
                For Each c As ADODB.Field In rs.Fields
                    oPref.Colunas(c.Name) = c.Value
                Next
                oPref.CodPessoa = pCodPessoa
            End If
            mvarRetorno = If(rs.EOF, RetEOF, RetOK)
        Catch ex As Exception
            Falha("BuscaPreferencias")
        End Try
        Return oPref
    End Function

    ''' <summary>Writes pPref as the preferences of its CodPessoa, in place of any there were.</summary>
    Public Sub SalvaPreferencias(ByVal pPref As o77Preferencias)
        Try
            pPref.Colunas("CodPessoa") = pPref.CodPessoa
            CR77Lib.CR_fConsulta("DELETE FROM PES_PREFERENCIAS WHERE CodPessoa = ?", pPref.CodPessoa)
            CR77Lib.CR_fConsulta("INSERT INTO PES_PREFERENCIAS (" & String.Join(", ", pPref.Colunas.Keys) & ") VALUES (" &
                    String.Join(", ", Enumerable.Repeat("?", pPref.Colunas.Count)) & ")", pPref.Colunas.Values.ToArray())
            mvarRetorno = RetOK
        Catch ex As Exception
            Falha("SalvaPreferencias")
        End Try
    End Sub

End Class
