Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

''' <summary>
''' The module's shared library: the global objects every screen uses (made once by CR_f77BootUp),
''' the settings of the company in use and the library functions the screens call by name.
''' </summary>
Public Module CR77Lib

#Region "Objetos globais"
    Public oErr As New CRErro80.CRGerenciadorDeErros
    Public oSQL As CRSql80.CRSql
    Public oLib As New Global.CR77Lib.oLib
    Public oModObj As CR77LibObjetos
    Public oFAD As CR77LibFAD
    Public oAudit As CR77LibAudit
    Public oProgresso As CR77LibProgresso
    Public oSegMgr As CRSegMgr80.CRGerenciadorSeguranca
    Public oParams As New CR77Parametros
    Public CR_oRegConexao As New CR77RegConexao
    Public CR_oWinUtil As New CR77LibWinUtil
    Public I_LogrCep As New TD_LogrCep
#End Region

#Region "Tabelas da empresa em uso (EMPRESA_DESCRITOR) e da instalação (INSTALACAO)"
    Public P_EmpLotac As String = ""
    Public P_EmpCargo As String = ""
    Public P_EmpRubrica As String = ""
    Public P_EmpHorar As String = ""
    Public P_EmpCCusto As String = ""
    Public P_EmpTabSalar As String = ""
    Public P_EmpExMed As String = ""
    Public P_EmpTpFolha As String = ""
    Public P_InsNumMatr As Short
    Public P_InsControleMatricula As Short
    Public P_InsMatriculaPorAgrupamento As Short
#End Region

#Region "Variáveis de interface"
    Public I_sArgRet As String = ""
    Public I_dArgRet As Object
    Public I_TpMatrESocial As Short
    Public I_ProcGeracaoAtivo As Short
    Public I_PacRelTime As Short
    Public I_AprovAdmissao As Short
    Public I_PrivCad As String = ""
    Public I_PrivHistSal As String = ""
    Public I_PrivFoto As String = ""
    Public I_PrivAbaResc As String = ""
    Public I_fAprovAdm As Boolean
    Public I_fAprovResc As Boolean
    Public I_fConsultaCadBasico As Boolean
    Public I_ModBloqInatRestAcesso As Boolean
    Public I_TempoAnterior As Integer
    Public I_TempoMaxInatividade As Short
    Public I_RestricaoHorario As Short
    Public I_sCodTbFaixas As String = ""
    Public I_dDtVigTbFaixas As String = ""
    Public I_AdmRecr As Boolean
    Public I_EmprSelec As String = ""
    Public I_FilSelec As Short
#End Region

    ''' <summary>What an action needs of the privilege (its levels, as CRSegMgr80.crEnumPrivilegios).</summary>
    Public Const CR77_Consulta As Short = CRSegMgr80.crEnumPrivilegios.crACESSO_CONSULTAR
    Public Const CR77_Edicao As Short = CRSegMgr80.crEnumPrivilegios.crPrivAltera
    Public Const CR77_Exclusao As Short = CRSegMgr80.crEnumPrivilegios.crPrivExclui
    Public Const CR_MODO_INCLUSAO As Short = 1

    ''' <summary>
    ''' Whether the user's privilege on a resource grants an action. A privilege is a level kept as
    ''' text (0 denied, 1 consult and print, 2 include/alter too, 3 delete too; CRSegMgr80.crEnumPrivilegios),
    ''' each level granting what the lower ones grant. Mode 1 with crACESSO_NEGADO asks whether the
    ''' resource may be reached at all. A level-0 user (administrator) is granted everything.
    ''' </summary>
    Public Function CR_f76ChecaUsrPriv(ByVal pPrivilegio As Object, ByVal pAcao As Short, Optional ByVal pModo As Short = 0) As Boolean
        If CR77LibLogin.HSIS.UsrNivel = 0 Then Return True
        Dim iNivel As Short = Val(If(IsDBNull(pPrivilegio) OrElse pPrivilegio Is Nothing, "", CStr(pPrivilegio)))
        If pModo = 1 AndAlso pAcao = CRSegMgr80.crEnumPrivilegios.crACESSO_NEGADO Then Return iNivel > pAcao
        Return iNivel >= pAcao
    End Function


    ''' <summary>Joins the form to the module's help file: F1 asks the help viewer for it.</summary>
    Public Sub setaHelpContextID(ByVal pForm As System.Windows.Forms.Form)
        pForm.KeyPreview = True
        RemoveHandler pForm.HelpRequested, AddressOf sAjudaSolicitada
        AddHandler pForm.HelpRequested, AddressOf sAjudaSolicitada
    End Sub

    Private Sub sAjudaSolicitada(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs)
        CR77LibHHelp.CR_s77ObtemAjuda(VisualBasic6_Support.App6.HelpFile)
        hlpevent.Handled = True
    End Sub

    ''' <summary>
    ''' Full path of a report file: the "Relatorios" folder under the components folder (DirComp).
    ''' Without pNomeCompleto the name is given without its ".rpt" extension.
    ''' </summary>
    Public Function CR_f76MontaNomeExterno(ByVal pNome As String, ByVal pNomeCompleto As Boolean, ByVal pNroModulo As Short) As String
        Dim sDir As String = CR77LibLogin.HSIS.DirComp
        If sDir <> "" AndAlso Not sDir.EndsWith("\") AndAlso Not sDir.EndsWith("/") Then sDir &= "\"
        Return sDir & "Relatorios\" & pNome & If(pNomeCompleto, "", ".rpt")
    End Function

    ''' <summary>
    ''' The clause of a report's selection formula that keeps the user within the branches
    ''' (restriction 2) or lotações (restriction 3) of his profiles for the company; "" when the
    ''' user is not restricted.
    ''' </summary>
    Public Function CR_GetSqlRelRestricao(ByVal pCodEmpresa As String, ByVal pCampoFilial As String, ByVal pCampoLotacao As String, ByVal pTipoRestricao As Short) As String
        Dim oRs As ADODB.Recordset
        Dim sLista As String = ""
        If CR77LibLogin.HSIS.UsrNivel = 0 Or pTipoRestricao < 2 Then Return ""
        If pTipoRestricao = 2 Then
            oRs = CR_fConsulta("SELECT DISTINCT PF.NroFilial FROM SIS_PERFIL_FILIAL PF, SIS_USUARIO_PERFIL UP" &
                " WHERE PF.CodPerfil = UP.CodPerfil AND UP.CodUsuario = ? AND PF.CodEmpresa = ?", UCase(CR77LibLogin.HSIS.UsrNome), pCodEmpresa)
            Do While Not oRs.EOF
                sLista &= If(sLista = "", "", ",") & oRs.Fields(0).Value
                oRs.MoveNext()
            Loop
            Return " AND " & pCampoFilial & " IN [" & If(sLista = "", "-1", sLista) & "]"
        End If
        oRs = CR_fConsulta("SELECT DISTINCT PL.CodLotacao FROM SIS_PERFIL_LOTACAO PL, SIS_USUARIO_PERFIL UP" &
            " WHERE PL.CodPerfil = UP.CodPerfil AND UP.CodUsuario = ? AND PL.CodEmpresa = ?", UCase(CR77LibLogin.HSIS.UsrNome), pCodEmpresa)
        Do While Not oRs.EOF
            sLista &= If(sLista = "", "", ",") & "'" & Replace(oRs.Fields(0).Value, "'", "''") & "'"
            oRs.MoveNext()
        Loop
        Return " AND " & pCampoLotacao & " IN [" & If(sLista = "", "''", sLista) & "]"
    End Function

    ''' <summary>Whether the user's profiles reach the branch (restriction 2) or the lotação (restriction 3).</summary>
    Public Function CR_GetAcessoLotacao(ByVal pCodEmpresa As Object, ByVal pNroFilial As Object, ByVal pCodLotacao As Object, ByVal pTipoRestricao As Short) As Boolean
        If CR77LibLogin.HSIS.UsrNivel = 0 Or pTipoRestricao < 2 Then Return True
        If pTipoRestricao = 2 Then
            Return Not CR_fConsulta("SELECT PF.NroFilial FROM SIS_PERFIL_FILIAL PF, SIS_USUARIO_PERFIL UP" &
                " WHERE PF.CodPerfil = UP.CodPerfil AND UP.CodUsuario = ? AND PF.CodEmpresa = ? AND PF.NroFilial = ?",
                UCase(CR77LibLogin.HSIS.UsrNome), CStr(pCodEmpresa), Val(pNroFilial)).EOF
        End If
        Return Not CR_fConsulta("SELECT PL.CodLotacao FROM SIS_PERFIL_LOTACAO PL, SIS_USUARIO_PERFIL UP" &
            " WHERE PL.CodPerfil = UP.CodPerfil AND UP.CodUsuario = ? AND PL.CodEmpresa = ? AND PL.CodLotacao = ?",
            UCase(CR77LibLogin.HSIS.UsrNome), CStr(pCodEmpresa), Trim(CStr(pCodLotacao))).EOF
    End Function

    ''' <summary>Whether the user's profiles reach a person type: a profile with no type listed reaches all.</summary>
    Public Function CR_GetAcessoTipoPessoa(ByVal pTipoPessoa As Object, ByVal pTipoRestricao As Short) As Boolean
        If CR77LibLogin.HSIS.UsrNivel = 0 Or pTipoRestricao < 2 Then Return True
        Dim oRs As ADODB.Recordset = CR_fConsulta("SELECT PT.TipoPessoa FROM SIS_PERFIL_TIPOPESSOA PT, SIS_USUARIO_PERFIL UP" &
            " WHERE PT.CodPerfil = UP.CodPerfil AND UP.CodUsuario = ?", UCase(CR77LibLogin.HSIS.UsrNome))
        If oRs.EOF Then Return True
        Do While Not oRs.EOF
            If Trim(oRs.Fields(0).Value) = Trim(CStr(pTipoPessoa)) Then Return True
            oRs.MoveNext()
        Loop
        Return False
    End Function

    Public Function IsDBNullToDouble(ByVal pValor As Object) As Double
        If IsDBNull(pValor) OrElse pValor Is Nothing OrElse Trim(CStr(pValor)) = "" Then Return 0
        Return CDbl(pValor)
    End Function

    ''' <summary>Shows a trapped run-time error through the error manager.</summary>
    Public Sub CR_s77ExibeMsg(ByVal pErro As ErrObject, ByVal pTitulo As String)
        oErr.CR_ExibeErros(pErro.Number, pErro.Description, MsgBoxStyle.Critical, pTitulo, 0)
    End Sub

    ''' <summary>Mode 0 places the form where it was last closed; mode 1 keeps its place for the next time.</summary>
    Public Sub CR_s77SetLeftPos(ByVal pForm As System.Windows.Forms.Form, ByVal pModo As Short)
        Dim sChave As String = CR77RegMgr.CR_sChaveAplicativo & "\Posicoes"
        If pModo = 1 Then
            CR77RegMgr.CR_GravaRegistro(sChave, pForm.Name, pForm.Left & ";" & pForm.Top)
            Exit Sub
        End If
        Dim vPos() As String = Split(CR77RegMgr.CR_LeRegistro(sChave, pForm.Name, ""), ";")
        If UBound(vPos) = 1 Then
            pForm.StartPosition = System.Windows.Forms.FormStartPosition.Manual
            pForm.Left = Val(vPos(0))
            pForm.Top = Val(vPos(1))
        End If
    End Sub

    ''' <summary>Ends a batch: closes its progress window and, as VB6's Reset, the files it left open.</summary>
    Public Sub CR_sResetProgresso()
        oProgresso.CR_Termina()
        VB.FileSystem.Reset()
    End Sub

    ''' <summary>Looks the address of a CEP up in the CEP table; False when the CEP is not there.</summary>
    Public Function CR_f77BuscaLogradouro(ByVal pLogradouro As String, ByVal pCep As String, ByRef pLogrCep As TD_LogrCep) As Boolean
        Dim sCep As String = New String(pCep.Where(Function(c) Char.IsDigit(c)).ToArray())
        If sCep = "" Then Return False
        Dim oRs As ADODB.Recordset = CR_fConsulta("SELECT * FROM CEP WHERE cepCodigo = ?", sCep)
        If oRs.EOF Then Return False
        pLogrCep = New TD_LogrCep With {
            .TpLogr = oRs.Fields("cepTpLogr").Value & "", .NoLogr = oRs.Fields("cepNoLogr").Value & "",
            .Bairro = oRs.Fields("cepBairro").Value & "", .Cidade = oRs.Fields("cepCidade").Value & "",
            .UnidFed = oRs.Fields("cepUnidFed").Value & "", .CodMun = oRs.Fields("cepCodMun").Value & ""}
        Return True
    End Function

    ''' <summary>The system's module of that number (SIS_MODULO).</summary>
    Public Function CR_vModulo(ByVal pNroModulo As Short) As TD_Modulo
        Dim oRs As ADODB.Recordset = CR_fConsulta("SELECT NroModulo, Nome FROM SIS_MODULO WHERE NroModulo = ?", pNroModulo)
        CR_vModulo = New TD_Modulo With {.NroModulo = pNroModulo}
        If Not oRs.EOF Then CR_vModulo.Nome = oRs.Fields("Nome").Value & ""
    End Function

    ''' <summary>Runs SQL whose values are given as parameters (one "?" each) on the open connection.</summary>
    Friend Function CR_fConsulta(ByVal pSql As String, ByVal ParamArray pValores() As Object) As ADODB.Recordset
        Dim oCmd As New ADODB.Command
        oCmd.ActiveConnection = CR77LibLogin.HSIS.BDConexao
        oCmd.CommandText = pSql
        For Each v As Object In pValores
            oCmd.Parameters.Append(oCmd.CreateParameter("", If(TypeOf v Is String, ADODB.DataTypeEnum.adVarChar, ADODB.DataTypeEnum.adInteger), ADODB.ParameterDirectionEnum.adParamInput, 255, v))
        Next
        Return oCmd.Execute()
    End Function

    ''' <summary>The first column of the first row, or "" when there is none.</summary>
    Friend Function CR_fValor(ByVal pSql As String, ByVal ParamArray pValores() As Object) As Object
        Dim oRs As ADODB.Recordset = CR_fConsulta(pSql, pValores)
        If oRs.EOF OrElse IsDBNull(oRs.Fields(0).Value) Then Return ""
        Return oRs.Fields(0).Value
    End Function

    ''' <summary>Names the import's source folder (fImporta).</summary>
    Public Class definirCaminho
    End Class

    Public Class TD_Modulo
        Public NroModulo As Short
        Public Nome As String = ""
    End Class

    Public Class TD_LogrCep
        Public TpLogr As String = ""
        Public NoLogr As String = ""
        Public Bairro As String = ""
        Public Cidade As String = ""
        Public UnidFed As String = ""
        Public CodMun As String = ""
    End Class

    ''' <summary>The data source and account the reports log on with (the open connection's).</summary>
    Public Class CR77RegConexao
        Public FonteDados As String = ""
        Public UserID As String = ""
        Public UserPWD As String = ""
    End Class

    Public Class CR77Parametros
        ''' <summary>Whether a report without rows is still shown (True) or reported as empty.</summary>
        Public RelNoDataMode As Boolean
    End Class

End Module

Namespace Global.CR77Lib

    ''' <summary>
    ''' Date, text and number formatting of the library (oLib). Its members are shared, so a file
    ''' that imports CR77Lib.oLib calls them by name.
    ''' </summary>
    Public Class oLib

        Private Shared ReadOnly ptBR As Globalization.CultureInfo = Globalization.CultureInfo.GetCultureInfo("pt-BR")

        ''' <summary>A date given as a Date or as text typed dd/mm/yyyy; False for none (empty, mask only, NULL).</summary>
        Friend Shared Function fData(ByVal pData As Object, ByRef pRet As Date) As Boolean
            If pData Is Nothing OrElse IsDBNull(pData) Then Return False
            If TypeOf pData Is Date Then pRet = CDate(pData) : Return True
            Return Date.TryParse(Trim(CStr(pData)), ptBR, Globalization.DateTimeStyles.None, pRet)
        End Function

        ''' <summary>A date literal for SQL in the form each database class reads (0 Access, 1 Oracle, 2 SQL Server); NULL for none.</summary>
        Public Shared Function CR_FormatData(ByVal pData As Object, ByVal pBDClasse As Short) As String
            Return CR_FormatDataEdit(pData, pBDClasse, "")
        End Function

        Public Shared Function CR_fFormatData(ByVal pData As Object, ByVal pBDClasse As Short) As String
            Return CR_FormatDataEdit(pData, pBDClasse, "")
        End Function

        ''' <summary>The date literal of an edited date, with the time pHora ("hh:mm[:ss]") when one is given.</summary>
        Public Shared Function CR_FormatDataEdit(ByVal pData As Object, ByVal pBDClasse As Short, ByVal pHora As Object) As String
            Dim d As Date
            If Not fData(pData, d) Then Return "NULL"
            Dim sHora As String = If(pHora Is Nothing OrElse IsDBNull(pHora), "", Trim(CStr(pHora)))
            If sHora <> "" AndAlso IsDate(sHora) Then d = d.Date + CDate(sHora).TimeOfDay
            Dim bHora As Boolean = d.TimeOfDay.Ticks <> 0
            Dim inv As Globalization.CultureInfo = Globalization.CultureInfo.InvariantCulture
            Select Case pBDClasse
                Case CRLib80.crEnumClasseBD.crMSAccess
                    Return "#" & d.ToString(If(bHora, "MM\/dd\/yyyy HH:mm:ss", "MM\/dd\/yyyy"), inv) & "#"
                Case CRLib80.crEnumClasseBD.crOracle
                    Return "TO_DATE('" & d.ToString(If(bHora, "dd\/MM\/yyyy HH:mm:ss", "dd\/MM\/yyyy"), inv) & "','" & If(bHora, "DD/MM/YYYY HH24:MI:SS", "DD/MM/YYYY") & "')"
                Case Else
                    Return "'" & d.ToString(If(bHora, "yyyy-MM-dd HH:mm:ss", "yyyy-MM-dd"), inv) & "'"
            End Select
        End Function

        ''' <summary>Text ready to go inside a SQL string literal: quotes doubled, NULL as "".</summary>
        Public Shared Function CR_fCheckTexto(ByVal pTexto As Object) As String
            If IsDBNull(pTexto) OrElse pTexto Is Nothing Then Return ""
            Return Replace(CStr(pTexto), "'", "''")
        End Function

        ''' <summary>A value read from a field or typed (as the user's culture writes it) as a number; NULL or empty as 0.</summary>
        Public Shared Function CR_fFormataValor(ByVal pValor As Object) As Double
            If TypeOf pValor Is ADODB.Field Then pValor = CType(pValor, ADODB.Field).Value
            If pValor Is Nothing OrElse IsDBNull(pValor) Then Return 0
            If IsNumeric(pValor) AndAlso Not TypeOf pValor Is String Then Return CDbl(pValor)
            Dim d As Double
            If Double.TryParse(Trim(CStr(pValor)), Globalization.NumberStyles.Any, Globalization.CultureInfo.CurrentCulture, d) Then Return d
            Return 0
        End Function

        ''' <summary>A value as a SQL number ("1.234,50" in the user's culture gives 1234.5).</summary>
        Public Shared Function CR_DesformatVlr(ByVal pValor As Object) As String
            Return CR_fFormataValor(pValor).ToString(Globalization.CultureInfo.InvariantCulture)
        End Function

        Public Shared Function CR_fIsDate(ByVal pData As Object) As Boolean
            Dim d As Date
            Return fData(pData, d)
        End Function

        ''' <summary>
        ''' Checks a competence (month and year, "yyyy/mm" or "mm/yyyy"): 0 when it is valid, 1 when
        ''' it is not a month of a year.
        ''' </summary>
        Public Shared Function CR_fValidaCompetencia(ByVal pCompet As Object) As Short
            Dim s As String = New String(CStr(pCompet & "").Where(Function(c) Char.IsDigit(c)).ToArray())
            If Len(s) <> 6 Then Return 1
            Dim iMes As Integer = If(Val(VB.Left(s, 2)) > 12, Val(VB.Right(s, 2)), Val(VB.Left(s, 2)))
            Dim iAno As Integer = If(Val(VB.Left(s, 2)) > 12, Val(VB.Left(s, 4)), Val(VB.Right(s, 4)))
            Return If(iMes >= 1 And iMes <= 12 And iAno >= 1900, 0, 1)
        End Function

        ''' <summary>Right-aligns a value in pTamanho characters, filling with pCaracter (spaces by default).</summary>
        Public Shared Function CR_fAjustaDireita(ByVal pValor As Object, ByVal pTamanho As Short, Optional ByVal pCaracter As String = " ") As String
            Dim s As String = If(IsDBNull(pValor) OrElse pValor Is Nothing, "", CStr(pValor))
            If Len(s) >= pTamanho Then Return VB.Right(s, pTamanho)
            Return New String(If(pCaracter = "", " "c, pCaracter(0)), pTamanho - Len(s)) & s
        End Function

        Public Shared Function CR_fUltimoDiaMes(ByVal pMes As Object, ByVal pAno As Object) As Short
            Return Date.DaysInMonth(CInt(pAno), CInt(pMes))
        End Function

        ''' <summary>Text without accents; with pMaiusculas True also in capitals.</summary>
        Public Shared Function CR_fEliminaAcentos(ByVal pTexto As Object, Optional ByVal pMaiusculas As Boolean = False) As String
            Dim s As String = CStr(pTexto & "").Normalize(System.Text.NormalizationForm.FormD)
            s = New String(s.Where(Function(c) Globalization.CharUnicodeInfo.GetUnicodeCategory(c) <> Globalization.UnicodeCategory.NonSpacingMark).ToArray())
            Return If(pMaiusculas, UCase(s), s)
        End Function

        ''' <summary>Whether the two check digits of an 11-digit CPF are right.</summary>
        Public Shared Function CR_fCalcDgCPF(ByVal pCpf As Object) As Boolean
            Dim s As String = New String(CStr(pCpf & "").Where(Function(c) Char.IsDigit(c)).ToArray())
            If Len(s) <> 11 OrElse s.Distinct().Count() = 1 Then Return False
            Dim sCalc As String = VB.Left(s, 9)
            For k As Integer = 1 To 2
                Dim soma As Integer = 0
                For i As Integer = 0 To sCalc.Length - 1
                    soma += Val(sCalc(i)) * (sCalc.Length + 1 - i)
                Next
                sCalc &= If(soma Mod 11 < 2, 0, 11 - soma Mod 11)
            Next
            Return sCalc = s
        End Function

        ''' <summary>A value cut (not rounded) to pDecimais decimals.</summary>
        Public Shared Function CR_fTrunca(ByVal pValor As Object, ByVal pDecimais As Short) As Double
            Dim f As Double = 10 ^ pDecimais
            Return Fix(CDbl(pValor) * f) / f
        End Function

        ''' <summary>The month's name; pAbreviado gives its first three letters.</summary>
        Public Shared Function CR_fNomeDoMes(ByVal pMes As Object, Optional ByVal pAbreviado As Boolean = False) As String
            Dim s As String = Globalization.CultureInfo.GetCultureInfo("pt-BR").DateTimeFormat.GetMonthName(CInt(pMes))
            s = UCase(VB.Left(s, 1)) & Mid(s, 2)
            Return If(pAbreviado, VB.Left(s, 3), s)
        End Function

        ''' <summary>A registration number: digits only, greater than zero.</summary>
        Public Shared Function CR_fValidaMatricula(ByVal pMatricula As Object) As Boolean
            Dim s As String = Trim(CStr(pMatricula & ""))
            Return s <> "" AndAlso s.All(Function(c) Char.IsDigit(c)) AndAlso Val(s) > 0
        End Function

    End Class

    ''' <summary>
    ''' The error manager's calls by name (a file that imports CR77Lib.oErr calls them unqualified):
    ''' each hands on to the global error manager, CR77Lib.oErr.
    ''' </summary>
    Public Class oErr
        Public Shared Function CR_TrataErros(ByVal pNumero As Integer, ByVal pDescricao As String, ByVal pEstilo As Integer, ByVal pTitulo As String) As Short
            Return RegPes.CR77Lib.oErr.CR_TrataErros(pNumero, pDescricao, pEstilo, pTitulo)
        End Function
    End Class

End Namespace

Namespace Global.CR77Lib
    ''' <summary>The library's constants (a file that imports CR77Lib.oConst uses them by name).</summary>
    Public Module oConst
        Public Const ZEROI As Short = 0
        Public Const ZEROL As Integer = 0
        Public Const UM As Short = 1
        ''' <summary>Return codes of the data classes (Retorno): 0 done, 1 no (more) rows.</summary>
        Public Const RetOK As Short = 0
        Public Const RetEOF As Short = 1
    End Module
End Namespace
