Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

''' <summary>
''' The model objects' functions over the database (CR77Lib.oModObj): names, codes and dates of a
''' person, a company's tables, parameters, vacancies, warnings of the company selection, lists for
''' the screens. Values go to the SQL as parameters.
''' </summary>
Public Class CR77LibObjetos

    ''' <summary>The company in use, set on every change of company.</summary>
    Public CR_CodEmpresa As String = ""
    Public CR_CustomID As String = ""
    Public CR_UsrNome As String = ""
    Public CR_UsrNivel As Short
    ''' <summary>How the user is restricted in the company in use (0/1 none, 2 branches, 3 lotações).</summary>
    Public CR_TipoRestricao As Short
    Public CR_AprovAdmissao As Short
    ''' <summary>Name and registration of the person of the last CR_fGetNomePessoa.</summary>
    Public CR_retNomePessoa As String = ""
    Public CR_retMatricula As Integer

    Private Function Rs(ByVal pSql As String, ByVal ParamArray pValores() As Object) As ADODB.Recordset
        Return CR77Lib.CR_fConsulta(pSql, pValores)
    End Function

    Private Function Txt(ByVal pSql As String, ByVal ParamArray pValores() As Object) As String
        Return Trim(CR77Lib.CR_fValor(pSql, pValores) & "")
    End Function

    Private Function Existe(ByVal pSql As String, ByVal ParamArray pValores() As Object) As Boolean
        Return Not Rs(pSql, pValores).EOF
    End Function

    ''' <summary>The company whose tables (pCampo of EMPRESA_DESCRITOR) a company uses; its own code when none is named.</summary>
    Private Function EmpTabela(ByVal pCodEmpresa As String, ByVal pCampo As String) As String
        Dim s As String = Txt("SELECT " & pCampo & " FROM EMPRESA_DESCRITOR WHERE dcrCodEmpresa = ?", pCodEmpresa)
        Return If(s = "", pCodEmpresa, s)
    End Function

#Region "Tabelas e colunas"
    ''' <summary>Whether the table exists (pColuna "*") or has the column.</summary>
    Public Function CR_f77ExisteColunaTabela(ByVal pTabela As String, ByVal pColuna As String) As Boolean
        If pColuna = "*" Then Return Existe("SELECT TABLE_NAME FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_SCHEMA = DATABASE() AND TABLE_NAME = ?", pTabela)
        Return Existe("SELECT COLUMN_NAME FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_SCHEMA = DATABASE() AND TABLE_NAME = ? AND COLUMN_NAME = ?", pTabela, pColuna)
    End Function

    ''' <summary>Whether the query finds any row (pMensagem is shown when it finds none and is not empty).</summary>
    Public Function CR_fExisteConteudo(ByVal pSql As String, ByVal pMensagem As String) As Boolean
        Dim bExiste As Boolean = Not HSISConexao().Execute(pSql).EOF
        If Not bExiste And pMensagem <> "" Then MsgBox(pMensagem, MsgBoxStyle.Exclamation, "Aviso")
        Return bExiste
    End Function

    ''' <summary>True, with a message, when the query (its ? marks filled with pValores) finds rows that depend on what is to be deleted.</summary>
    Public Function CR_fNaoPodeExcluir(ByVal pSql As String, ByVal pOnde As String, ByVal ParamArray pValores() As Object) As Boolean
        If Not Existe(pSql, pValores) Then Return False
        MsgBox("Exclusão não permitida: há registros dependentes em " & pOnde & ".", MsgBoxStyle.Critical, "Exclusão")
        Return True
    End Function

    Private Function HSISConexao() As ADODB.Connection
        Return CR77LibLogin.HSIS.BDConexao
    End Function

    ''' <summary>The version of the module's database with its service pack, "8.0 (SP18)" (SIS_MODULO).</summary>
    Public Function CR_f76GetDBVersao() As String
        Dim oRs As ADODB.Recordset = Rs("SELECT VersaoBD, ServicePack FROM SIS_MODULO WHERE NroModulo = ?", CR77LibLogin.HSIS.NroModulo)
        If oRs.EOF Then Return ""
        Return oRs.Fields("VersaoBD").Value & " (SP" & oRs.Fields("ServicePack").Value & ")"
    End Function

    ''' <summary>Whether the update service (SIS_CONTROLE_SERVICO) of that number has run for the version.</summary>
    Public Function CR_f77ExecutouServico(ByVal pVersao As String, ByVal pNroServico As Integer) As Boolean
        Return Existe("SELECT NroServico FROM SIS_CONTROLE_SERVICO WHERE Versao = ? AND NroServico = ?", pVersao, pNroServico)
    End Function
#End Region

#Region "Características e máscaras"
    ''' <summary>The description of a code in a characteristic table (ESTCIVIL, SITUACAO, TPLOGRAD ...).</summary>
    Public Function CR_fGetDescrCarac(ByVal pTabela As String, ByVal pCodigo As Object) As String
        Return Txt("SELECT cadDenominacao FROM " & pTabela & " WHERE cadCodDetAssunto = ?", Trim(CStr(pCodigo & "")))
    End Function

    ''' <summary>The edit mask of field pNroMascara (4 CGC, 5 CEI, 6 CPF ...) of a company or "global": 0 when found, 1 when not.</summary>
    Public Function CR_fGetMascEdicao(ByVal pNroMascara As Short, ByVal pCodEmpresa As String, ByRef pMascara As String, ByRef pFormato As String) As Short
        Dim oRs As ADODB.Recordset = Rs("SELECT mscMascara, mscFormato FROM MASCARA_EDICAO WHERE mscNroMascara = ? AND mscCodEmpresa = ?", pNroMascara, pCodEmpresa)
        If oRs.EOF Then Return 1
        pMascara = oRs.Fields("mscMascara").Value & ""
        pFormato = oRs.Fields("mscFormato").Value & ""
        Return 0
    End Function

    ''' <summary>What was typed in a text or masked box (the library's).</summary>
    Public Function GetTextBoxValue(ByVal pCaixa As Object) As String
        Return CRLib80.CRBiblioteca.GetTextBoxValue(pCaixa)
    End Function

    Public Function RoundUp(ByVal pValor As Double) As Integer
        Return CInt(Math.Ceiling(pValor))
    End Function
#End Region

#Region "Pessoa"
    ''' <summary>A person's name; also keeps it and his registration in the company in use (CR_retNomePessoa, CR_retMatricula).</summary>
    Public Function CR_fGetNomePessoa(ByVal pCodPessoa As Integer) As String
        CR_retNomePessoa = Txt("SELECT pesNomeExtenso FROM PESSOA_PESS WHERE pesCodPessoa = ?", pCodPessoa)
        CR_retMatricula = Val(Txt("SELECT mteNroMatrExterno FROM MATRICULA_EXTERNA WHERE mteCodPessoa = ? AND mteCodEmpresa = ?", pCodPessoa, CR_CodEmpresa))
        Return CR_retNomePessoa
    End Function

    Public Function CR_fGetMatrExterna(ByVal pCodPessoa As Integer) As Integer
        Return Val(Txt("SELECT mteNroMatrExterno FROM MATRICULA_EXTERNA WHERE mteCodPessoa = ?", pCodPessoa))
    End Function

    Public Function CR_fGetEmpresaPessoa(ByVal pCodPessoa As Integer) As String
        Return Txt("SELECT mteCodEmpresa FROM MATRICULA_EXTERNA WHERE mteCodPessoa = ?", pCodPessoa)
    End Function

    Public Function CR_fGetFilialPessoa(ByVal pCodPessoa As Integer) As Short
        Return Val(Txt("SELECT mteNroFilial FROM MATRICULA_EXTERNA WHERE mteCodPessoa = ?", pCodPessoa))
    End Function

    Public Function CR_f77GetmteCandidato(ByVal pCodPessoa As Integer) As Short
        Return Val(Txt("SELECT mteCandidato FROM MATRICULA_EXTERNA WHERE mteCodPessoa = ?", pCodPessoa))
    End Function

    Public Function CR_fGetTipoPessoa(ByVal pCodPessoa As Integer) As String
        Return Txt("SELECT pesTipoPessoa FROM PESSOA_PESS WHERE pesCodPessoa = ?", pCodPessoa)
    End Function

    Public Function CR_fGetCodLotPessoa(ByVal pCodPessoa As Integer) As String
        Return Txt("SELECT pfuCodLotacao FROM PESSOA_FUNC WHERE pfuCodPessoa = ?", pCodPessoa)
    End Function

    Public Function CR_f77GetMDOPFU(ByVal pCodPessoa As Integer) As String
        Return Txt("SELECT pfuCodMaoObra FROM PESSOA_FUNC WHERE pfuCodPessoa = ?", pCodPessoa)
    End Function

    Public Function CR_f77GetTimePFU(ByVal pCodPessoa As Integer) As String
        Return Txt("SELECT pfuCodTime FROM PESSOA_FUNC WHERE pfuCodPessoa = ?", pCodPessoa)
    End Function

    ''' <summary>The person's lotação (code and name, in the lotação table of pEmpLotac); 0 when found, 1 when not.</summary>
    Public Function CR_fGetLotacaoPessoa(ByVal pCodPessoa As Integer, ByVal pEmpLotac As String, ByRef pCodLotacao As String, ByRef pDenominacao As String) As Short
        pCodLotacao = CR_fGetCodLotPessoa(pCodPessoa)
        If pCodLotacao = "" Then Return 1
        pDenominacao = CR_fGetNomeLotacao(pEmpLotac, pCodLotacao)
        Return 0
    End Function

    Public Function CR_f76GetCodCargo(ByVal pCodPessoa As Integer) As String
        Return Txt("SELECT pffCodCargo FROM PESSOA_FIS_FUNC WHERE pffCodPessoa = ?", pCodPessoa)
    End Function

    Public Function CR_f76GetCodHorario(ByVal pCodPessoa As Integer) As String
        Return Txt("SELECT pffCodHorario FROM PESSOA_FIS_FUNC WHERE pffCodPessoa = ?", pCodPessoa)
    End Function

    Public Function CR_fGetNroRegistro(ByVal pCodPessoa As Integer) As Integer
        Return Val(Txt("SELECT pffNroRegistro FROM PESSOA_FIS_FUNC WHERE pffCodPessoa = ?", pCodPessoa))
    End Function

    Public Function CR_f77GetMatrESocial(ByVal pCodPessoa As Integer) As String
        Return Txt("SELECT PFFESmatresocialTx FROM PESSOA_FIS_FUNC WHERE pffCodPessoa = ?", pCodPessoa)
    End Function

    ''' <summary>The admission date (dd/mm/yyyy).</summary>
    Public Function CR_fGetDtAdm(ByVal pCodPessoa As Integer) As String
        Dim v As Object = CR77Lib.CR_fValor("SELECT pfuDataAdmissao FROM PESSOA_FUNC WHERE pfuCodPessoa = ?", pCodPessoa)
        Return If(IsDate(v), Strings.Format(CDate(v), "dd/MM/yyyy"), "")
    End Function

    ''' <summary>The resignation date (dd/mm/yyyy) in pData; 0 when there is one, 1 when not.</summary>
    Public Function CR_f77GetDtRescisao(ByVal pCodPessoa As Integer, ByRef pData As String) As Short
        Dim v As Object = CR77Lib.CR_fValor("SELECT pffDtRescisao FROM PESSOA_FIS_FUNC WHERE pffCodPessoa = ?", pCodPessoa)
        pData = If(IsDate(v), Strings.Format(CDate(v), "dd/MM/yyyy"), "")
        Return If(pData = "", 1, 0)
    End Function

    ''' <summary>The code of the person's last situation (the one with the latest start).</summary>
    Public Function CR_fGetUltSitPessoa(ByVal pCodPessoa As Integer) As String
        Return Txt("SELECT sitCodSituacao FROM SITUACAO_PESSOA WHERE sitCodPessoa = ? ORDER BY sitDataInicio DESC LIMIT 1", pCodPessoa)
    End Function

    Public Function CR_fBuscaCPF(ByVal pCodPessoa As Integer) As String
        Return Txt("SELECT pfiCPFNumeroDigito FROM PESSOA_FISICA WHERE pfiCodPessoa = ?", pCodPessoa)
    End Function

    Public Function CR_f77BuscaCPF(ByVal pCodPessoa As Integer) As String
        Return CR_fBuscaCPF(pCodPessoa)
    End Function

    Public Function CR_fBuscaPIS(ByVal pCodPessoa As Integer) As String
        Return Txt("SELECT pfiPISNumeroDigito FROM PESSOA_FISICA WHERE pfiCodPessoa = ?", pCodPessoa)
    End Function

    Public Function CR_f77BuscaEstado(ByVal pCodPessoa As Integer) As String
        Return Txt("SELECT pesEndEstado FROM PESSOA_PESS WHERE pesCodPessoa = ?", pCodPessoa)
    End Function

    ''' <summary>The person's e-mail for the company's integration (the business one, else the personal one).</summary>
    Public Function CR_f77BuscaEmailBRASAFEN(ByVal pCodPessoa As Integer, ByVal pCodEmpresa As String) As String
        Dim oRs As ADODB.Recordset = Rs("SELECT pesEmail, pesEmailPessoal FROM PESSOA_PESS WHERE pesCodPessoa = ?", pCodPessoa)
        If oRs.EOF Then Return ""
        Return If(Trim(oRs.Fields("pesEmail").Value & "") <> "", Trim(oRs.Fields("pesEmail").Value & ""), Trim(oRs.Fields("pesEmailPessoal").Value & ""))
    End Function

    ''' <summary>The person's phone, mobile and business phone; 0 when the person is found, 1 when not.</summary>
    Public Function CR_fGetTelefones(ByVal pCodPessoa As Integer, ByRef pTelefone As String, ByRef pCelular As String, ByRef pComercial As String) As Short
        Dim oRs As ADODB.Recordset = Rs("SELECT pesTelefone, pesTelCelular, pesTelComercial FROM PESSOA_PESS WHERE pesCodPessoa = ?", pCodPessoa)
        If oRs.EOF Then Return 1
        pTelefone = oRs.Fields("pesTelefone").Value & ""
        pCelular = oRs.Fields("pesTelCelular").Value & ""
        pComercial = oRs.Fields("pesTelComercial").Value & ""
        Return 0
    End Function

    ''' <summary>A candidate's lotação and cargo (from his selection process); 0 when found, 1 when not.</summary>
    Public Function CR_f77GetCargoLotacaoCandidato(ByVal pCodPessoa As Integer, ByRef pCodLotacao As String, ByRef pCodCargo As String) As Short
        Dim oRs As ADODB.Recordset = Rs("SELECT cnpCodLotacao, cnpCodCargo FROM RES_PROC_CANDIDATO WHERE cnpCodPessoa = ?", pCodPessoa)
        If oRs.EOF Then Return 1
        pCodLotacao = Trim(oRs.Fields("cnpCodLotacao").Value & "")
        pCodCargo = Trim(oRs.Fields("cnpCodCargo").Value & "")
        Return 0
    End Function

    ''' <summary>The value of a user field of the person (by the field's number) as text in pTexto; 0 when it has one.</summary>
    Public Function CR_fGetCampoUsuario(ByVal pCodPessoa As Integer, ByVal pNroCampo As Object, ByRef pTexto As String) As Short
        Dim oRs As ADODB.Recordset = Rs("SELECT C.*, E.ecuUsuTipoCampo FROM CAMPO_USUARIO C LEFT JOIN ESTRUT_CAMPO_USUARIO E ON E.ecuUsuNroSeql = C.cusUsuNroSeql" &
                                        " WHERE C.cusCodPessoa = ? AND C.cusUsuNroSeql = ?", pCodPessoa, Val(pNroCampo))
        pTexto = ""
        If oRs.EOF Then Return 1
        For Each sCampo As String In {"cusString", "cusValorDbl", "cusValorInt", "cusData"}
            If Not IsDBNull(oRs.Fields(sCampo).Value) Then pTexto = CStr(oRs.Fields(sCampo).Value) : Exit For
        Next
        Return 0
    End Function

    ''' <summary>
    ''' Looks a person up by CPF: his code (0 when the CPF is new), pNovo 1 for a new one, and the
    ''' company, branch, person type, grouping and registration of his registration.
    ''' </summary>
    Public Sub CR_f77BuscaInfBasicas(ByVal pCPF As String, ByRef pCodPessoa As Integer, ByRef pNovo As Short, ByRef pCodEmpresa As String,
                                     ByRef pNroFilial As Short, ByRef pTipoPessoa As String, ByRef pCodAgrupMatr As String, ByRef pNroMatricula As Integer)
        Dim oRs As ADODB.Recordset = Rs("SELECT F.pfiCodPessoa, P.pesTipoPessoa, M.mteCodEmpresa, M.mteNroFilial, M.mteCodAgrupMatr, M.mteNroMatrExterno" &
            " FROM PESSOA_FISICA F LEFT JOIN PESSOA_PESS P ON P.pesCodPessoa = F.pfiCodPessoa LEFT JOIN MATRICULA_EXTERNA M ON M.mteCodPessoa = F.pfiCodPessoa" &
            " WHERE F.pfiCPFNumeroDigito = ?", Trim(pCPF))
        pNovo = If(oRs.EOF, 1, 0)
        If oRs.EOF Then pCodPessoa = 0 : Exit Sub
        pCodPessoa = oRs.Fields("pfiCodPessoa").Value
        pTipoPessoa = Trim(oRs.Fields("pesTipoPessoa").Value & "")
        pCodEmpresa = Trim(oRs.Fields("mteCodEmpresa").Value & "")
        pNroFilial = Val(oRs.Fields("mteNroFilial").Value & "")
        pCodAgrupMatr = Trim(oRs.Fields("mteCodAgrupMatr").Value & "")
        pNroMatricula = Val(oRs.Fields("mteNroMatrExterno").Value & "")
    End Sub

    ''' <summary>Moves the person to another lotação (PESSOA_FUNC); False when he has no row.</summary>
    Public Function CR_fTrocaLotacao(ByVal pCodPessoa As Integer, ByVal pCodLotacao As String) As Boolean
        If Not Existe("SELECT pfuCodPessoa FROM PESSOA_FUNC WHERE pfuCodPessoa = ?", pCodPessoa) Then Return False
        Rs("UPDATE PESSOA_FUNC SET pfuCodLotacao = ? WHERE pfuCodPessoa = ?", Trim(pCodLotacao), pCodPessoa)
        Return True
    End Function
#End Region

#Region "Matrícula"
    ''' <summary>
    ''' A registration (MATRICULA_EXTERNA) of the company, branch key, grouping and candidate flag:
    ''' pBusca 5 looks it up by registration number (pValor), otherwise by person code; pRetorno 1
    ''' returns its registration number, otherwise its person code; 0 when there is none.
    ''' </summary>
    Public Function CR_fGetMatrOuPessoa(ByVal pCodEmpresa As String, ByVal pNroFilialChave As Object, ByVal pCodAgrupMatr As String, ByVal pCandidato As Short,
                                        ByVal pValor As Object, ByVal pBusca As Short, ByVal pRetorno As Short) As Integer
        Dim oRs As ADODB.Recordset = Rs("SELECT mteNroMatrExterno, mteCodPessoa FROM MATRICULA_EXTERNA WHERE mteCodEmpresa = ? AND mteNroFilialChave = ?" &
            " AND mteCodAgrupMatr = ? AND mteCandidato = ? AND " & If(pBusca = 5, "mteNroMatrExterno", "mteCodPessoa") & " = ?",
            pCodEmpresa, CInt(Val(pNroFilialChave)), pCodAgrupMatr, CInt(pCandidato), CInt(Val(pValor)))
        If oRs.EOF Then Return 0
        Return oRs.Fields(If(pRetorno = 1, "mteNroMatrExterno", "mteCodPessoa")).Value
    End Function

    ''' <summary>The next free registration number of the company, branch key and grouping.</summary>
    Public Function CR_fGetProxMatricula(ByVal pCodEmpresa As String, ByVal pNroFilial As Object, ByVal pCodAgrupMatr As String, ByVal pCandidato As Short) As Integer
        Return Val(Txt("SELECT MAX(mteNroMatrExterno) FROM MATRICULA_EXTERNA WHERE mteCodEmpresa = ? AND mteNroFilialChave = ? AND mteCodAgrupMatr = ?",
                       pCodEmpresa, If(CR77Lib.P_InsNumMatr = 1, 0, CInt(Val(pNroFilial))), pCodAgrupMatr)) + 1
    End Function

    ''' <summary>The next free eSocial registration number of the company.</summary>
    Public Function CR_fGetProxMatrESocial(ByVal pCodEmpresa As String) As Integer
        Return Val(Txt("SELECT MAX(F.pffESMatrESocial) FROM PESSOA_FIS_FUNC F, MATRICULA_EXTERNA M WHERE M.mteCodPessoa = F.pffCodPessoa AND M.mteCodEmpresa = ?", pCodEmpresa)) + 1
    End Function

    ''' <summary>
    ''' -1 when another person of the company already holds the eSocial registration, with his
    ''' company, branch, person type and registration; 0 when it is free.
    ''' </summary>
    Public Function CR_f77VerifPreExistMatrESocialTx(ByVal pCodEmpresa As String, ByVal pMatrESocial As String, ByVal pCodPessoa As Integer, ByRef pRetCodEmpresa As String,
                                                     ByRef pRetNroFilial As Short, ByRef pRetTipoPessoa As String, ByRef pRetMatricula As Integer) As Short
        Dim oRs As ADODB.Recordset = Rs("SELECT M.mteCodEmpresa, M.mteNroFilial, M.mteNroMatrExterno, P.pesTipoPessoa FROM PESSOA_FIS_FUNC F" &
            " INNER JOIN MATRICULA_EXTERNA M ON M.mteCodPessoa = F.pffCodPessoa LEFT JOIN PESSOA_PESS P ON P.pesCodPessoa = F.pffCodPessoa" &
            " WHERE F.PFFESmatresocialTx = ? AND F.pffCodPessoa <> ? AND M.mteCodEmpresa = ?", Trim(pMatrESocial), pCodPessoa, pCodEmpresa)
        If oRs.EOF Then Return 0
        pRetCodEmpresa = Trim(oRs.Fields("mteCodEmpresa").Value & "")
        pRetNroFilial = Val(oRs.Fields("mteNroFilial").Value & "")
        pRetTipoPessoa = Trim(oRs.Fields("pesTipoPessoa").Value & "")
        pRetMatricula = Val(oRs.Fields("mteNroMatrExterno").Value & "")
        Return -1
    End Function

    ''' <summary>The special registration grouping that stands for a grouping (TIPO_PESSOA's grouping table); the grouping itself when none.</summary>
    Public Function CR_fGetAgrupEspMatr(ByVal pCodAgrupMatr As String) As String
        Dim s As String = Txt("SELECT aemCodAgrupEspecial FROM AGRUP_ESP_MATR WHERE aemCodAgrupMatr = ?", pCodAgrupMatr)
        Return If(s = "", pCodAgrupMatr, s)
    End Function
#End Region

#Region "Empresa, filial, lotação, cargo, horário"
    Public Function CR_fBuscaEmpNome(ByVal pCodEmpresa As String) As String
        Return Txt("SELECT empRazaoSocial FROM EMPRESA WHERE empCodEmpresa = ?", pCodEmpresa)
    End Function

    ''' <summary>The company's kind (EMPRESA.empTipoEmpresa: 1 registered by CNPJ, 2 by CPF/CEI).</summary>
    Public Function CR_fGetTipoEmpresa(ByVal pCodEmpresa As String) As String
        Return Txt("SELECT empTipoEmpresa FROM EMPRESA WHERE empCodEmpresa = ?", pCodEmpresa)
    End Function

    ''' <summary>The registration of a branch of the company in use with all its digits: pTipo 1 its CNPJ, 2 its CPF.</summary>
    Public Function CR_fGetCgcCpfCompleto(ByVal pTipo As Short, ByVal pNroFilial As Object) As String
        Return Txt("SELECT " & If(pTipo = 1, "filCGCCompleto", "filCPFCompleto") & " FROM FILIAL WHERE filCodEmpresa = ? AND filNroFilial = ?", CR_CodEmpresa, CInt(Val(pNroFilial)))
    End Function


    Public Function CR_fGetNomeFilial(ByVal pNroFilial As Object) As String
        Return CR_f77GetNomeFilial(CR_CodEmpresa, pNroFilial)
    End Function

    Public Function CR_f77GetNomeFilial(ByVal pCodEmpresa As String, ByVal pNroFilial As Object) As String
        Return Txt("SELECT filNomeFilial FROM FILIAL WHERE filCodEmpresa = ? AND filNroFilial = ?", pCodEmpresa, CInt(Val(pNroFilial)))
    End Function

    ''' <summary>Field pNroCampo of the branch in use's registration (13 the economic activity code).</summary>
    Public Function CR_fPesqPrFil(ByVal pNroFilial As Object, ByVal pNroCampo As Short) As String
        Dim oRs As ADODB.Recordset = Rs("SELECT * FROM FILIAL WHERE filCodEmpresa = ? AND filNroFilial = ?", CR_CodEmpresa, CInt(Val(pNroFilial)))
        If oRs.EOF Then Return ""
        Return If(pNroCampo = 13, oRs.Fields("filCodAtivEcon").Value & "", oRs.Fields(pNroCampo).Value & "")
    End Function

    ''' <summary>
    ''' Fills a combo with the company's enabled branches ("0001", the number in ItemData), those
    ''' of the user's profiles when he is restricted by branch; pModo 1 puts "TODAS" first.
    ''' </summary>
    Public Sub CR_sCarregaFiliais(ByVal pCombo As Object, ByVal pModo As Short)
        Dim oRs As ADODB.Recordset
        Dim sSql As String = "SELECT filNroFilial, filNomeFilial FROM FILIAL WHERE filCodEmpresa = ? AND (filHabilitado = 0 OR filHabilitado IS NULL)"
        If CR_UsrNivel > 0 And CR_TipoRestricao > 1 Then
            oRs = Rs(sSql & " AND filNroFilial IN (SELECT PF.NroFilial FROM SIS_PERFIL_FILIAL PF, SIS_USUARIO_PERFIL UP WHERE PF.CodPerfil = UP.CodPerfil" &
                     " AND PF.CodEmpresa = ? AND UP.CodUsuario = ?) ORDER BY filNroFilial", CR_CodEmpresa, CR_CodEmpresa, UCase(CR_UsrNome))
        Else
            oRs = Rs(sSql & " ORDER BY filNroFilial", CR_CodEmpresa)
        End If
        pCombo.Clear()
        If pModo = 1 Then pCombo.AddItem("TODAS")
        Do While Not oRs.EOF
            ' The text is the branch number alone: callers read it with Val, Left(, 4) or as a Short.
            pCombo.AddItem(Strings.Format(oRs.Fields("filNroFilial").Value, "0000"))
            pCombo.ItemData(pCombo.NewIndex) = oRs.Fields("filNroFilial").Value
            oRs.MoveNext()
        Loop
        ' The first entry comes selected (callers read ItemData(ListIndex); fDSindImp clears it on purpose).
        If pCombo.ListCount > 0 Then pCombo.ListIndex = 0
    End Sub

    Public Function CR_fGetNomeLotacao(ByVal pEmpLotac As String, ByVal pCodLotacao As String) As String
        Return Txt("SELECT lotDenominacao FROM LOTACAO WHERE lotCodEmpresa = ? AND lotCodLotacao = ?", pEmpLotac, Trim(pCodLotacao & ""))
    End Function

    ''' <summary>As CR_fGetNomeLotacao, for a company: in the lotação table that company uses.</summary>
    Public Function CR_f77GetNomeLotacao(ByVal pCodEmpresa As String, ByVal pCodLotacao As String) As String
        Return CR_fGetNomeLotacao(EmpTabela(pCodEmpresa, "dcrCodEmpLotac"), pCodLotacao)
    End Function

    Public Function CR_f76ExisteLotacao(ByVal pCodEmpresa As String, ByVal pCodLotacao As String) As Boolean
        Return Existe("SELECT lotCodLotacao FROM LOTACAO WHERE lotCodEmpresa = ? AND lotCodLotacao = ?", EmpTabela(pCodEmpresa, "dcrCodEmpLotac"), Trim(pCodLotacao & ""))
    End Function

    ''' <summary>The business line of a lotação (UNIDADE_NEGOCIO_X_LOTACAO), in the lotação table of the company.</summary>
    Public Function CR_f77GetCodLinhaNeg(ByVal pCodEmpresa As String, ByVal pCodLotacao As Object) As String
        Return Txt("SELECT CodUnidade FROM UNIDADE_NEGOCIO_X_LOTACAO WHERE CodEmpresaLotacao = ? AND CodLotacao = ?", EmpTabela(pCodEmpresa, "dcrCodEmpLotac"), Trim(pCodLotacao & ""))
    End Function

    ''' <summary>The project of a cost centre within a business line (PROJETO).</summary>
    Public Function CR_f77GetCodProjetoLinhaNeg(ByVal pCodEmpresa As String, ByVal pCentroCusto As String, ByVal pLinhaNeg As String) As String
        Return Txt("SELECT prjCodProjeto FROM PROJETO WHERE prjCodEmpresa = ? AND prjCodCentroCusto = ? AND prjCodUnidade = ?", pCodEmpresa, Trim(pCentroCusto), Trim(pLinhaNeg))
    End Function

    Public Function CR_fGetNomeProjetoTime(ByVal pCodTime As String) As String
        Return Txt("SELECT Denominacao FROM PROJETO_TIME WHERE CodTime = ?", Trim(pCodTime & ""))
    End Function

    Public Function CR_f76GetNomeCargo(ByVal pEmpCargo As String, ByVal pCodCargo As String) As String
        Return Txt("SELECT Denominacao FROM CES_CARGO WHERE CodEmpresa = ? AND CodCargo = ?", pEmpCargo, Trim(pCodCargo & ""))
    End Function

    Public Function CR_f76ExisteCargo(ByVal pCodEmpresa As String, ByVal pCodCargo As String) As Boolean
        Return Existe("SELECT CodCargo FROM CES_CARGO WHERE CodEmpresa = ? AND CodCargo = ?", EmpTabela(pCodEmpresa, "dcrCodEmpCargo"), Trim(pCodCargo & ""))
    End Function

    ''' <summary>Whether the cargo is one of trust (CES_CARGO.CargoConfianca).</summary>
    Public Function CR_f77CargoConfianca(ByVal pEmpCargo As String, ByVal pCodCargo As String) As Boolean
        Return Val(Txt("SELECT CargoConfianca FROM CES_CARGO WHERE CodEmpresa = ? AND CodCargo = ?", pEmpCargo, Trim(pCodCargo & ""))) = 1
    End Function

    ''' <summary>Whether the cargo codes of the company in use are numbers only.</summary>
    Public Function CR_f76CodCargoNumerico() As Boolean
        Return fCodigosNumericos("SELECT CodCargo FROM CES_CARGO WHERE CodEmpresa = ?", CR77Lib.P_EmpCargo)
    End Function

    Public Function CR_f76CodHorarioNumerico() As Boolean
        Return fCodigosNumericos("SELECT CodHorario FROM RGL_HORARIO WHERE CodEmpresa = ?", CR77Lib.P_EmpHorar)
    End Function

    Private Function fCodigosNumericos(ByVal pSql As String, ByVal pEmp As String) As Boolean
        Dim oRs As ADODB.Recordset = Rs(pSql, pEmp)
        Do While Not oRs.EOF
            If Not IsNumeric(Trim(oRs.Fields(0).Value & "")) Then Return False
            oRs.MoveNext()
        Loop
        Return True
    End Function

    Public Function CR_f76GetDescHorario(ByVal pEmpHorar As String, ByVal pCodHorario As String) As String
        Return Txt("SELECT Descricao FROM RGL_HORARIO WHERE CodEmpresa = ? AND CodHorario = ?", pEmpHorar, Trim(pCodHorario & ""))
    End Function

    Public Function CR_f76GetCodGrupoHorario(ByVal pEmpHorar As String, ByVal pCodHorario As String) As String
        Return Txt("SELECT CodGrupo FROM RGL_HORARIO WHERE CodEmpresa = ? AND CodHorario = ?", pEmpHorar, Trim(pCodHorario & ""))
    End Function

    ''' <summary>Information of the hours group (RGL_GRUPO_HORARIO): 6 its standard daily hours, otherwise its description.</summary>
    Public Function CR_f77GetInformacaoGrupoHorario(ByVal pEmpHorar As String, ByVal pCodGrupo As String, ByVal pInformacao As Short) As String
        Return Txt("SELECT " & If(pInformacao = 6, "HorasDiaPadrao", "Descricao") & " FROM RGL_GRUPO_HORARIO WHERE CodEmpresa = ? AND CodGrupo = ?", pEmpHorar, Trim(pCodGrupo & ""))
    End Function


    ''' <summary>Whether the user is in his restricted hours now (SIS_USUARIO_HORARIO: the weekday's allowed span).</summary>
    Public Function CR_f77VerificaRestrHorario(ByVal pUsuario As String, ByVal pProcGeracao As Short) As Boolean
        If pProcGeracao > 0 Then Return False
        Dim oRs As ADODB.Recordset = Rs("SELECT HoraInicio, HoraFim FROM SIS_USUARIO_HORARIO WHERE CodUsuario = ? AND DiaSemana = ?", UCase(pUsuario), Weekday(Now))
        If oRs.EOF Then Return False
        Dim sAgora As String = Strings.Format(Now, "HH:mm")
        Return sAgora < Trim(oRs.Fields("HoraInicio").Value & "") Or sAgora > Trim(oRs.Fields("HoraFim").Value & "")
    End Function
#End Region

#Region "Tabelas do cadastro"
    Public Function CR_fGetNomeTipoPessoa(ByVal pTipoPessoa As String) As String
        Return Txt("SELECT tppDenominacao FROM TIPO_PESSOA WHERE tppCodTipoPessoa = ?", Trim(pTipoPessoa & ""))
    End Function

    ''' <summary>The bond of a person type (TIPO_PESSOA.tppTipoVinculo: 1 employee, 2 worker without bond).</summary>
    Public Function CR_f77GetTipoVinculo(ByVal pTipoPessoa As String) As Short
        Return Val(Txt("SELECT tppTipoVinculo FROM TIPO_PESSOA WHERE tppCodTipoPessoa = ?", Trim(pTipoPessoa & "")))
    End Function

    ''' <summary>Which person register a person type uses (TIPO_PESSOA.tppPesFisCad: 1 normal, 2 reduced).</summary>
    Public Function CR_fGetCadNorRed(ByVal pTipoPessoa As String) As Short
        Return Val(Txt("SELECT tppPesFisCad FROM TIPO_PESSOA WHERE tppCodTipoPessoa = ?", Trim(pTipoPessoa & "")))
    End Function

    ''' <summary>The person types ("code-name") in a combo, the first selected; pModo 1 and 5 put "TODOS" first.</summary>
    Public Sub CR_sCarregaTpPess(ByVal pCombo As Object, ByVal pModo As Short)
        pCombo.Clear()
        If pModo = 1 Or pModo = 5 Then pCombo.AddItem("TODOS")
        sCarregaTipos(pCombo)
        If pCombo.ListCount > 0 Then pCombo.ListIndex = 0
    End Sub

    Public Sub CR_sCarregaTpPessLstBox(ByVal pLista As Object, ByVal pModo As Short)
        pLista.Clear()
        sCarregaTipos(pLista)
    End Sub

    ''' <summary>Adds the person types the user may reach.</summary>
    Private Sub sCarregaTipos(ByVal pLista As Object)
        Dim oRs As ADODB.Recordset = Rs("SELECT tppCodTipoPessoa, tppDenominacao FROM TIPO_PESSOA ORDER BY tppCodTipoPessoa")
        Do While Not oRs.EOF
            If CR77Lib.CR_GetAcessoTipoPessoa(oRs.Fields("tppCodTipoPessoa").Value, CR_TipoRestricao) Then
                pLista.AddItem(Trim(oRs.Fields("tppCodTipoPessoa").Value & "") & "-" & Trim(oRs.Fields("tppDenominacao").Value & ""))
            End If
            oRs.MoveNext()
        Loop
    End Sub

    ''' <summary>-1 when the person type is not linked to the payroll (TIPOFOLHA_TIPOPESSOA), else 0.</summary>
    Public Function CR_fVerifFolhaVincTpPessoa(ByVal pEmpTpFolha As String, ByVal pCodFolha As String, ByVal pTipoPessoa As String) As Short
        Return If(Existe("SELECT tftCodFolha FROM TIPOFOLHA_TIPOPESSOA WHERE tftCodEmpresa = ? AND tftCodFolha = ? AND tftTipoPessoa = ?", pEmpTpFolha, Trim(pCodFolha), Trim(pTipoPessoa)), 0, -1)
    End Function

    Public Function CR_fGetNomeTipoDependente(ByVal pTipoDepend As String) As String
        Return Txt("SELECT tdpDescTpDepend FROM TIPO_DEPEND WHERE tdpTipoDepend = ?", Trim(pTipoDepend & ""))
    End Function

    Public Function CR_fGetDescrTpMov(ByVal pTipoMovim As String) As String
        Return Txt("SELECT tpmDenominacao FROM TIPO_MOVIMENTACAO WHERE tpmCodTipMovim = ?", Trim(pTipoMovim & ""))
    End Function

    ''' <summary>The legal codes (REMAG, RAIS, CAGED, eSocial) of a kind of movement.</summary>
    Public Sub CR_fGetCodLegalTransf(ByVal pTipoMovim As String, ByRef pCodRemag As String, ByRef pCodRais As String, ByRef pCodCaged As String, ByRef pCodESocial As String)
        Dim oRs As ADODB.Recordset = Rs("SELECT tpmCodFGTS, tpmCodRAIS, tpmCodCAGED, tpmCodESocial FROM TIPO_MOVIMENTACAO WHERE tpmCodTipMovim = ?", Trim(pTipoMovim & ""))
        pCodRemag = "" : pCodRais = "" : pCodCaged = "" : pCodESocial = ""
        If oRs.EOF Then Exit Sub
        pCodRemag = Trim(oRs.Fields("tpmCodFGTS").Value & "")
        pCodRais = Trim(oRs.Fields("tpmCodRAIS").Value & "")
        pCodCaged = Trim(oRs.Fields("tpmCodCAGED").Value & "")
        pCodESocial = Trim(oRs.Fields("tpmCodESocial").Value & "")
    End Sub

    Public Function CR_fGetNomeSind(ByVal pCodSindicato As String) As String
        Return Txt("SELECT sinNomeSindicato FROM SINDICATO WHERE sinCodSindicato = ?", Trim(pCodSindicato & ""))
    End Function

    Public Function CR_fGetNomeSindicato(ByVal pCodSindicato As String) As String
        Return CR_fGetNomeSind(pCodSindicato)
    End Function

    Public Function CR_fGetCargoSind(ByVal pCodCargoSind As String) As String
        Return CR_fGetDescrCarac("CARGOSIN", pCodCargoSind)
    End Function

    Public Function CR_fGetNomeGPS(ByVal pCodEmpresa As String, ByVal pCodGPS As Object) As String
        Return Txt("SELECT grpDenominacao FROM GPRS WHERE grpCodEmpresa = ? AND grpCodGRPS = ?", pCodEmpresa, CStr(Val(pCodGPS)))
    End Function

    ''' <summary>The GPS linked to the lotação of the branch (LOTACAO_GPS): its code and name; False when none.</summary>
    Public Function CR_fGetGPSPessoa(ByVal pCodEmpresa As String, ByVal pNroFilial As Short, ByVal pCodLotacao As String, ByRef pCodGPS As Object, ByRef pNomeGPS As Object) As Boolean
        Dim s As String = Txt("SELECT lgpCodGRPS FROM LOTACAO_GPS WHERE lgpCodEmpresa = ? AND lgpNroFilial = ? AND lgpCodLotacao = ?", pCodEmpresa, pNroFilial, Trim(pCodLotacao))
        If s = "" Then Return False
        pCodGPS = Val(s)
        pNomeGPS = CR_fGetNomeGPS(pCodEmpresa, s)
        Return True
    End Function

    Public Function CR_fGetNomeGrupo(ByVal pEmpRubrica As String, ByVal pCodGrupo As Object) As String
        Return Txt("SELECT grpDenominacao FROM GRUPO WHERE grpCodEmpresa = ? AND grpCodGrupo = ?", pEmpRubrica, Trim(CStr(pCodGrupo)))
    End Function

    Public Function CR_fGetNomeSubGrupo(ByVal pEmpRubrica As String, ByVal pCodGrupo As Object, ByVal pCodSubGrupo As Object) As String
        Return Txt("SELECT gsgDenomGrupamento FROM GRUPAMENTO WHERE gsgCodEmpresa = ? AND gsgCodGrupo = ? AND gsgCodSubGrupo = ?", pEmpRubrica, CInt(Val(pCodGrupo)), Trim(CStr(pCodSubGrupo)))
    End Function

    Public Function CR_fGetNomeFolha(ByVal pEmpTpFolha As String, ByVal pCodFolha As String) As String
        Return Txt("SELECT tflDenominFolha FROM TIPOFOLHA WHERE tflCodEmpresa = ? AND tflCodFolha = ?", pEmpTpFolha, Trim(pCodFolha & ""))
    End Function

    ''' <summary>The kind of a payroll (TIPOFOLHA.tflTipoFolha: 1 monthly, 2 collective ...).</summary>
    Public Function CR_fGetTipoFolha(ByVal pEmpTpFolha As String, ByVal pCodFolha As String) As Short
        Return Val(Txt("SELECT tflTipoFolha FROM TIPOFOLHA WHERE tflCodEmpresa = ? AND tflCodFolha = ?", pEmpTpFolha, Trim(pCodFolha & "")))
    End Function
#End Region

#Region "Parâmetros do eSocial"
    Public Function CR_fGetParamGlobalESocial(ByVal pNroParametro As Short) As String
        Return Txt("SELECT Valor FROM ESO_PARAMETRO WHERE Nivel = 0 AND NroParametro = ?", pNroParametro)
    End Function

    Public Function CR_f77GetParamEmpESocial(ByVal pCodEmpresa As String, ByVal pNroParametro As Short) As String
        Return Txt("SELECT Valor FROM ESO_PARAMETRO WHERE Nivel = 1 AND CodEmpresa = ? AND NroParametro = ?", pCodEmpresa, pNroParametro)
    End Function

    Public Function CR_f77GetParamFilialESocial(ByVal pCodEmpresa As String, ByVal pNroFilial As Object, ByVal pNroParametro As Short) As String
        Return Txt("SELECT Valor FROM ESO_PARAMETRO WHERE Nivel = 2 AND CodEmpresa = ? AND NroFilial = ? AND NroParametro = ?", pCodEmpresa, CInt(Val(pNroFilial)), pNroParametro)
    End Function

    ''' <summary>Records that an eSocial change event (S-2206, S-2306 ...) must be generated for the person being moved.</summary>
    Public Sub CR_f77CtrGerEventoAlt(ByVal pEvento As String)
        Rs("INSERT INTO ESO_CTR_GER_EVENTO (CodEmpresa, CodPessoa, Evento, DataHora, CodUsuario) VALUES (?, ?, ?, ?, ?)",
           CR_CodEmpresa, A_ADM.P_movCodPessoa, pEvento, Now.ToString("yyyy-MM-dd HH:mm:ss"), UCase(CR_UsrNome))
    End Sub
#End Region

#Region "Quadro de vagas (CES_QL_VAGA)"
    ''' <summary>The vacancy the person occupies in the company (pNroVaga 0 when none); True when he occupies one.</summary>
    Public Function CR_f77VagaQuadroVagasBuscaVagaOcupante(ByVal pCodEmpresa As String, ByVal pCodPessoa As Integer, ByRef pNroVaga As Integer, ByVal pNroFilial As Short) As Boolean
        pNroVaga = Val(Txt("SELECT NroVaga FROM CES_QL_VAGA WHERE CodEmpresa = ? AND CodPessoaOcupante = ? AND Ocupada = 1", pCodEmpresa, pCodPessoa))
        Return pNroVaga <> 0
    End Function

    Private Function sVagaFiltro() As String
        Return " WHERE CodEmpresa = ? AND NroFilial = ? AND CodEmpLotacao = ? AND CodLotacao = ? AND TipoPessoa = ? AND CodEmpCargo = ? AND CodCargo = ?"
    End Function

    Private Function vVagaFiltro(ByVal pCodEmpresa As String, ByVal pNroFilial As Object, ByVal pCodLotacao As String, ByVal pTipoPessoa As String, ByVal pCodCargo As String) As Object()
        Return {pCodEmpresa, CInt(Val(pNroFilial)), If(CR77Lib.P_EmpLotac = "000", "000", pCodEmpresa), Trim(pCodLotacao), Trim(pTipoPessoa),
                If(CR77Lib.P_EmpCargo = "000", "000", pCodEmpresa), Trim(pCodCargo)}
    End Function

    ''' <summary>Whether vacancy pNroVaga is one of the branch, lotação, person type and cargo.</summary>
    Public Function CR_f77VagaQuadroVagasVerifVagaEspecifica(ByVal pCodEmpresa As String, ByVal pNroFilial As Object, ByVal pCodLotacao As String, ByVal pTipoPessoa As String, ByVal pCodCargo As String, ByVal pNroVaga As Integer) As Boolean
        Dim v As Object() = vVagaFiltro(pCodEmpresa, pNroFilial, pCodLotacao, pTipoPessoa, pCodCargo)
        Return Existe("SELECT NroVaga FROM CES_QL_VAGA" & sVagaFiltro() & " AND NroVaga = ?", v(0), v(1), v(2), v(3), v(4), v(5), v(6), pNroVaga)
    End Function

    ''' <summary>The free, enabled vacancies of the branch, lotação, person type and cargo: the first in pNroVaga, how many in pQtde.</summary>
    Public Function CR_f77VagaQuadroVagasVerifVaga(ByVal pCodEmpresa As String, ByVal pNroFilial As Object, ByVal pCodLotacao As String, ByVal pTipoPessoa As String, ByVal pCodCargo As String, ByRef pNroVaga As Integer, ByRef pQtde As Integer) As Boolean
        Dim v As Object() = vVagaFiltro(pCodEmpresa, pNroFilial, pCodLotacao, pTipoPessoa, pCodCargo)
        Dim oRs As ADODB.Recordset = Rs("SELECT NroVaga FROM CES_QL_VAGA" & sVagaFiltro() & " AND Desabilitada = 0 AND Ocupada = 0 ORDER BY NroVaga", v(0), v(1), v(2), v(3), v(4), v(5), v(6))
        pQtde = 0
        Do While Not oRs.EOF
            If pQtde = 0 Then pNroVaga = oRs.Fields("NroVaga").Value
            pQtde += 1
            oRs.MoveNext()
        Loop
        Return pQtde > 0
    End Function

    Public Sub CR_f77VagaQuadroVagasMarcaOcupada(ByVal pCodEmpresa As String, ByVal pNroVaga As Integer)
        Rs("UPDATE CES_QL_VAGA SET Ocupada = 1 WHERE CodEmpresa = ? AND NroVaga = ?", pCodEmpresa, pNroVaga)
    End Sub

    Public Sub CR_f77VagaQuadroVagasMarcaDesocupada(ByVal pCodEmpresa As String, ByVal pNroVaga As Integer)
        Rs("UPDATE CES_QL_VAGA SET Ocupada = 0, CodPessoaOcupante = NULL, DataOcupacao = NULL WHERE CodEmpresa = ? AND NroVaga = ?", pCodEmpresa, pNroVaga)
    End Sub

    ''' <summary>Names the person who occupies the vacancy from the date given.</summary>
    Public Sub CR_f77VagaQuadroVagasSetaOcupante(ByVal pCodEmpresa As String, ByVal pNroVaga As Integer, ByVal pCodPessoa As Integer, ByVal pData As Object, ByVal pNroFilial As Short)
        Dim d As Date
        Rs("UPDATE CES_QL_VAGA SET CodPessoaOcupante = ?, DataOcupacao = ? WHERE CodEmpresa = ? AND NroVaga = ?",
           pCodPessoa, If(Global.CR77Lib.oLib.fData(pData, d), d.ToString("yyyy-MM-dd"), Nothing), pCodEmpresa, pNroVaga)
    End Sub
#End Region

#Region "Avisos da escolha de empresa"
    ''' <summary>
    ''' The checks run at a change of company: pModo 1 returns 1 when the query finds anything to
    ''' report (else 0); pModo 2 lists what it found in a window.
    ''' </summary>
    Private Function fAviso(ByVal pModo As Short, ByVal pTitulo As String, ByVal pSql As String, ByVal ParamArray pValores() As Object) As Short
        Dim oRs As ADODB.Recordset = Rs(pSql, pValores)
        Dim iTem As Short = If(oRs.EOF, 0, 1)
        If pModo = 2 Then CR77LibView.CR_s76ListaRegistros(pTitulo, oRs)
        Return iTem
    End Function

    Private Function sLimite(ByVal pDias As Short) As String
        Return Today.AddDays(pDias).ToString("yyyy-MM-dd")
    End Function

    Private Const sPessoaEmpresa As String = " FROM MATRICULA_EXTERNA M INNER JOIN PESSOA_PESS P ON P.pesCodPessoa = M.mteCodPessoa "

    Public Function CR_fVerifVctoContrato(ByVal pCodEmpresa As String, ByVal pModo As Short, ByVal pDias As Short) As Short
        Return fAviso(pModo, "Contratos com vencimento nos próximos " & pDias & " dias",
            "SELECT M.mteNroMatrExterno AS Matricula, P.pesNomeExtenso AS Nome, F.pfuDtTerminoContrato AS Vencimento" & sPessoaEmpresa &
            "INNER JOIN PESSOA_FUNC F ON F.pfuCodPessoa = M.mteCodPessoa WHERE M.mteCodEmpresa = ? AND M.mteUltSituacao <> '3'" &
            " AND F.pfuDtTerminoContrato BETWEEN ? AND ? ORDER BY F.pfuDtTerminoContrato", pCodEmpresa, Today.ToString("yyyy-MM-dd"), sLimite(pDias))
    End Function

    Public Function CR_fVerifRetornoAfast(ByVal pCodEmpresa As String, ByVal pModo As Short, ByVal pDias As Short) As Short
        Return fAviso(pModo, "Retornos de afastamento nos próximos " & pDias & " dias",
            "SELECT M.mteNroMatrExterno AS Matricula, P.pesNomeExtenso AS Nome, H.hafDataRetorno AS Retorno" & sPessoaEmpresa &
            "INNER JOIN HIST_AFASTAMENTO H ON H.hafCodPessoa = M.mteCodPessoa WHERE M.mteCodEmpresa = ?" &
            " AND H.hafDataRetorno BETWEEN ? AND ? ORDER BY H.hafDataRetorno", pCodEmpresa, Today.ToString("yyyy-MM-dd"), sLimite(pDias))
    End Function

    Public Function CR_fVerifSolicitacaoMovimento(ByVal pCodEmpresa As String, ByVal pModo As Short) As Short
        Return fAviso(pModo, "Solicitações de movimentação pendentes",
            "SELECT S.NroSolicitacao AS Solicitacao, P.pesNomeExtenso AS Nome, S.DataInclusao AS Inclusao FROM PES_SOLICITACAO_MOVIMENTO S" &
            " LEFT JOIN PESSOA_PESS P ON P.pesCodPessoa = S.CodPessoaMov WHERE S.CodEmpresaDestino = ? AND (S.Situacao = 0 OR S.Situacao IS NULL) ORDER BY S.DataInclusao", pCodEmpresa)
    End Function

    Public Function CR_fVerifSolicitacaoDepend(ByVal pCodEmpresa As String, ByVal pModo As Short) As Short
        Return fAviso(pModo, "Solicitações de inclusão de dependente pendentes",
            "SELECT S.NroSolicitacao AS Solicitacao, P.pesNomeExtenso AS Colaborador, S.NomeDepend AS Dependente, S.DataInclusao AS Inclusao FROM SOLICITACAO_DEPEND S" &
            " LEFT JOIN PESSOA_PESS P ON P.pesCodPessoa = S.CodSolicitante WHERE S.CodEmpresa = ? AND (S.Status = 0 OR S.Status IS NULL) ORDER BY S.DataInclusao", pCodEmpresa)
    End Function

    ''' <summary>Admissions and dismissals of the company with a CAGED code whose CAGED was not yet generated (PESSOA_FIS_FUNC.pffCAGEDGerado).</summary>
    Public Function CR_fVerifaCAGEDSegDes(ByVal pCodEmpresa As String, ByVal pModo As Short) As Short
        Return fAviso(pModo, "Colaboradores com CAGED pendente",
            "SELECT M.mteNroMatrExterno AS Matricula, P.pesNomeExtenso AS Nome, F.pffCAGEDTpAdmissao AS Admissao, F.pffCAGEDCausaResc AS Desligamento" & sPessoaEmpresa &
            "INNER JOIN PESSOA_FIS_FUNC F ON F.pffCodPessoa = M.mteCodPessoa WHERE M.mteCodEmpresa = ? AND (F.pffCAGEDGerado = 0 OR F.pffCAGEDGerado IS NULL)" &
            " AND (COALESCE(F.pffCAGEDTpAdmissao, '') <> '' OR COALESCE(F.pffCAGEDCausaResc, '') <> '') ORDER BY M.mteNroMatrExterno", pCodEmpresa)
    End Function

    ''' <summary>PJ workers with rest days left whose rest period must be taken within the days given (or is overdue).</summary>
    Public Function CR_f77VerifPerDescPJ(ByVal pCodEmpresa As String, ByVal pModo As Short, ByVal pDias As Short) As Short
        Return fAviso(pModo, "Colaboradores PJ com período de descanso a vencer",
            "SELECT M.mteNroMatrExterno AS Matricula, P.pesNomeExtenso AS Nome, H.hdJDataFimPDesc AS Vencimento, H.hdJSaldo AS Saldo" & sPessoaEmpresa &
            "INNER JOIN HIST_PER_DESC_PJUR H ON H.hdJCodPessoa = M.mteCodPessoa AND H.hdJCodEmpresa = M.mteCodEmpresa WHERE M.mteCodEmpresa = ? AND H.hdJSaldo > 0" &
            " AND H.hdJDataFimPDesc <= ? ORDER BY H.hdJDataFimPDesc", pCodEmpresa, sLimite(pDias))
    End Function

    ''' <summary>Preliminary eSocial admissions of the company whose admission is still pending.</summary>
    Public Function CR_f77VerifAdmPendentes(ByVal pCodEmpresa As String) As Boolean
        Return Existe("SELECT CodPessoa FROM ESO_REG_PRELIMINAR WHERE CodEmpresa = ? AND (AdmissaoEfetivada = 0 OR AdmissaoEfetivada IS NULL)", pCodEmpresa)
    End Function

    ''' <summary>Admissions of the company waiting in approval stage pEtapa (2 to approve, 3 approved and not yet complete).</summary>
    Public Function CR_fGetAdmPendentes(ByVal pCodEmpresa As String, ByVal pEtapa As Short) As Boolean
        Return Existe("SELECT mteCodPessoa FROM MATRICULA_EXTERNA WHERE mteCodEmpresa = ? AND mteCandidato = ?", pCodEmpresa, pEtapa)
    End Function
#End Region

#Region "Extensão do cadastro"
    ''' <summary>
    ''' Adjusts a user field (CAMPO_USUARIO) of the company's people, filtered by branch, cargo,
    ''' salary type, person type and unions (a quoted list; "TODAS"/"TODOS"/empty for all): by percentage (pPorFaixa
    ''' False) the value times pPercentual plus pAgregar, else the value plus pAgregar. False when no
    ''' one matched.
    ''' </summary>
    Public Function CR_fReajCampoUsu(ByVal pFilial As Object, ByVal pCargo As Object, ByVal pTipoSalario As Object, ByVal pTipoPessoa As String, ByVal pSindicato As String,
                                     ByVal pPorFaixa As Object, ByVal pCodEmpresa As String, ByVal pPercentual As Object, ByVal pAgregar As Double, ByVal pNroCampo As Single) As Boolean
        Dim sTabelas As String = "CAMPO_USUARIO C INNER JOIN MATRICULA_EXTERNA M ON M.mteCodPessoa = C.cusCodPessoa" &
            " INNER JOIN PESSOA_FIS_FUNC F ON F.pffCodPessoa = C.cusCodPessoa INNER JOIN PESSOA_PESS P ON P.pesCodPessoa = C.cusCodPessoa" &
            " INNER JOIN PESSOA_FUNC U ON U.pfuCodPessoa = C.cusCodPessoa"
        Dim sWhere As String = " WHERE C.cusUsuNroSeql = ? AND M.mteCodEmpresa = ?"
        Dim vWhere As New List(Of Object) From {CInt(pNroCampo), pCodEmpresa}
        If Val(pFilial) > 0 Then sWhere &= " AND M.mteNroFilial = ?" : vWhere.Add(CInt(Val(pFilial)))
        If Trim(pCargo & "") <> "" Then sWhere &= " AND F.pffCodCargo = ?" : vWhere.Add(Trim(pCargo & ""))
        If Trim(pTipoSalario & "") <> "" Then sWhere &= " AND U.pfuTipoSalario = ?" : vWhere.Add(Trim(pTipoSalario & ""))
        If Trim(pTipoPessoa) <> "" AndAlso UCase(Trim(pTipoPessoa)) <> "TODOS" Then sWhere &= " AND P.pesTipoPessoa = ?" : vWhere.Add(Trim(pTipoPessoa))
        ' The union list comes quoted by the screen ('12','34'); each code goes as a parameter.
        If Trim(pSindicato) <> "" Then
            Dim vSind() As String = Split(Mid(Trim(pSindicato), 2, Len(Trim(pSindicato)) - 2), "','")
            sWhere &= " AND F.pffCodSindicato IN (" & String.Join(", ", vSind.Select(Function(x) "?")) & ")"
            vWhere.AddRange(vSind.Select(Function(x) CObj(Replace(x, "''", "'"))))
        End If
        If Val(Txt("SELECT COUNT(*) FROM " & sTabelas & sWhere, vWhere.ToArray())) = 0 Then Return False
        Dim vSet As New List(Of Object)
        If Not CBool(pPorFaixa) Then vSet.Add(Val(pPercentual))
        vSet.Add(pAgregar)
        vSet.AddRange(vWhere)
        Rs("UPDATE " & sTabelas & " SET C.cusValorDbl = " & If(CBool(pPorFaixa), "C.cusValorDbl + ?", "C.cusValorDbl * ? + ?") & sWhere, vSet.ToArray())
        CR77Lib.oAudit.CR_Registra("Reajuste do campo de usuário " & CInt(pNroCampo))
        Return True
    End Function
#End Region

End Class
