Option Strict Off
Option Explicit On

''' <summary>Registration numbers with a check digit (the last digit, modulo 11 of the others).</summary>
Public Module CR77GeraMatrDV

    ''' <summary>The check digit of a number: modulo 11 with weights 2 to 9 from the right; 10 and 11 give 0.</summary>
    Private Function CR_fCalculaDV(ByVal pNumero As Long) As Short
        Dim s As String = CStr(pNumero)
        Dim soma As Integer = 0, peso As Integer = 2
        For i As Integer = s.Length - 1 To 0 Step -1
            soma += Val(s(i)) * peso
            peso = If(peso = 9, 2, peso + 1)
        Next
        Dim dv As Integer = 11 - soma Mod 11
        Return If(dv >= 10, 0, dv)
    End Function

    ''' <summary>Whether the registration's last digit is the check digit of the others.</summary>
    Public Function CR_fValidaMatriculaDV(ByVal pMatricula As Object) As Boolean
        Dim s As String = Trim(CStr(pMatricula & ""))
        If Len(s) < 2 OrElse Not s.All(Function(c) Char.IsDigit(c)) Then Return False
        Return CR_fCalculaDV(CLng(Left(s, Len(s) - 1))) = Val(Right(s, 1))
    End Function

    ''' <summary>The next registration of the company, branch key and grouping, with its check digit.</summary>
    Public Function CR_fGetProxMatriculaDV(ByVal pCodEmpresa As String, ByVal pNroFilial As Object, ByVal pCodAgrupMatr As String, ByVal pCandidato As Short) As Long
        Dim lBase As Long = Val(CR77Lib.CR_fValor("SELECT MAX(mteNroMatrExterno) FROM MATRICULA_EXTERNA WHERE mteCodEmpresa = ? AND mteNroFilialChave = ? AND mteCodAgrupMatr = ?",
            pCodEmpresa, If(CR77Lib.P_InsNumMatr = 1, 0, CInt(Val(pNroFilial))), pCodAgrupMatr) & "") \ 10 + 1
        Return lBase * 10 + CR_fCalculaDV(lBase)
    End Function

End Module
