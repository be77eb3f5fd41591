Option Strict Off
Option Explicit On

''' <summary>The audit trail (CR77Lib.oAudit): one SIS_AUDITORIA row per action a screen reports.</summary>
Public Class CR77LibAudit
    Public CR_aUserID As String = ""
    Public CR_aCodEmpresa As String = ""

    ''' <summary>Writes the action with when, who, where (module, company, station); nothing when the installation keeps no trail.</summary>
    Public Sub CR_Registra(ByVal pDescricao As String)
        If Not CR77LibLogin.HSIS.GeraTrilha Then Exit Sub
        CR77Lib.CR_fConsulta("INSERT INTO SIS_AUDITORIA (DataHora, CodUsuario, NroModulo, CodEmpresa, NomeEstacao, Descricao) VALUES (?, ?, ?, ?, ?, ?)",
            Now.ToString("yyyy-MM-dd HH:mm:ss"), CR_aUserID, CR77LibLogin.HSIS.NroModulo, CR_aCodEmpresa, CR77LibLogin.HSIS.NomeEstacao, Left(pDescricao, 255))
    End Sub
End Class
