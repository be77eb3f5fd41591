Option Strict Off
Option Explicit On

''' <summary>
''' The module's options and the system parameters (CR77Lib.oFAD): options per module
''' (SIS_OPCAO_MODULO) and parameters global, of a company or of a branch (SIS_PARAMETRO_GEF).
''' </summary>
Public Class CR77LibFAD

    ''' <summary>Option pNroOpcao of module pNroModulo in pValor ("" when it has no row); True when it has one.</summary>
    Public Function CR_fGetOpcaoModulo(ByVal pNroModulo As Short, ByVal pNroOpcao As Short, ByRef pValor As Object) As Boolean
        Dim oRs As ADODB.Recordset = CR77Lib.CR_fConsulta("SELECT Valor FROM SIS_OPCAO_MODULO WHERE NroModulo = ? AND NroOpcao = ?", pNroModulo, pNroOpcao)
        pValor = If(oRs.EOF, "", oRs.Fields("Valor").Value & "")
        Return Not oRs.EOF
    End Function

    ''' <summary>
    ''' Parameter pNroParametro at level pNivel (0 global, 1 of the company, 2 of the company's
    ''' branch) in pValor ("" when it has no row); True when it has one.
    ''' </summary>
    Public Function CR_fGetParamGEF(ByVal pNivel As Short, ByVal pCodEmpresa As String, ByVal pNroFilial As Object, ByVal pNroParametro As Integer, ByRef pValor As Object) As Boolean
        Dim oRs As ADODB.Recordset = CR77Lib.CR_fConsulta("SELECT Valor FROM SIS_PARAMETRO_GEF WHERE Nivel = ? AND CodEmpresa = ? AND NroFilial = ? AND NroParametro = ?",
            CInt(pNivel), If(pNivel = 0, "", Trim(pCodEmpresa & "")), If(pNivel = 2, CInt(Val(pNroFilial)), 0), pNroParametro)
        pValor = If(oRs.EOF, "", oRs.Fields("Valor").Value & "")
        Return Not oRs.EOF
    End Function

    ''' <summary>
    ''' A system parameter of the kind pTipo (CRLibFAD80.crEnumFAD_TipoGEF, crFAD_GEF077): the same
    ''' parameters, at the level the keys given name (no company: global; a branch: the branch's).
    ''' </summary>
    Public Function CR_fGetParametrosSistema(ByVal pTipo As Short, ByVal pCodEmpresa As String, ByVal pNroFilial As Object, ByVal pNroParametro As Integer, ByRef pValor As Object) As Boolean
        Return CR_fGetParamGEF(If(Trim(pCodEmpresa & "") = "", 0, If(Val(pNroFilial) > 0, 2, 1)), pCodEmpresa, pNroFilial, pNroParametro, pValor)
    End Function

    ''' <summary>The registration grouping of a person type (TIPO_PESSOA.tppCodAgrupMatr) in pCodAgrupMatr; True when the type exists.</summary>
    Public Function CR_fGetAgrupMatricula(ByVal pTipoPessoa As String, ByRef pCodAgrupMatr As Object) As Boolean
        Dim oRs As ADODB.Recordset = CR77Lib.CR_fConsulta("SELECT tppCodAgrupMatr FROM TIPO_PESSOA WHERE tppCodTipoPessoa = ?", Trim(pTipoPessoa & ""))
        pCodAgrupMatr = If(oRs.EOF, "", Trim(oRs.Fields(0).Value & ""))
        Return Not oRs.EOF
    End Function

End Class
