Option Strict Off
Option Explicit On

''' <summary>Checks shared by the movement screens.</summary>
Public Module CR77Common

    ''' <summary>
    ''' True when the person's medical exams are missing or expired at the date: he has none of the
    ''' company's exams, or one of them, taken last on expDataExame, was due again (every
    ''' exmPeriodicidade months) before the date.
    ''' </summary>
    Public Function fVerificaExameVencido(ByVal pCodPessoa As Integer, ByVal pData As Object) As Boolean
        Dim dData As Date
        If Not Global.CR77Lib.oLib.fData(pData, dData) Then dData = Today
        Dim oRs As ADODB.Recordset = CR77Lib.CR_fConsulta("SELECT E.exmPeriodicidade, MAX(P.expDataExame) AS UltimoExame FROM EXAME_MEDICO_PESSOA P, EXAME_MEDICO E" &
            " WHERE P.expCodPessoa = ? AND E.exmCodEmpresa = ? AND E.exmCodExameMedico = P.expCodExameMedico GROUP BY E.exmCodExameMedico, E.exmPeriodicidade",
            pCodPessoa, CR77Lib.P_EmpExMed)
        If oRs.EOF Then Return True
        Do While Not oRs.EOF
            If Val(oRs.Fields("exmPeriodicidade").Value & "") > 0 AndAlso
               CDate(oRs.Fields("UltimoExame").Value).AddMonths(Val(oRs.Fields("exmPeriodicidade").Value & "")) < dData Then Return True
            oRs.MoveNext()
        Loop
        Return False
    End Function

End Module
