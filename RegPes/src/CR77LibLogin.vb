Option Strict Off
Option Explicit On

''' <summary>
''' The session (HSIS) and the module's start: configuration, connection, login, licence check and
''' boot-up (A_Main), then what the main window asks for while it loads and on a change of company.
''' </summary>
Public Module CR77LibLogin

    Public HSIS As New Global.CR77LibLogin.HSIS
    ''' <summary>The login that started the module, as the command line gave it (\DSN\station\user\level).</summary>
    Public HConexLoginAtivo As New CR77ConexaoLogin
    Public oLogin As CRLgnMgr80.CRGerenciadorLogin
    Private moLicencas As New CRLicenca.ServidorLicencas

    Public Class CR77ConexaoLogin

        Public FonteDados As String = ""
        Public NroEstacao As String = ""
        Public UserID As String = ""
        Public UsrNivel As String = ""
        Public CodEmpresa As String = ""
    End Class

    ''' <summary>Hands the module's open connection to an object that keeps its own.</summary>
    Public Sub SetaConexao(ByRef pConexao As Object)
        pConexao = HSIS.BDConexao
    End Sub

#Region "A_Main"
    ''' <summary>
    ''' Reads the configuration the installer writes: HKLM\SOFTWARE\Mitadex\&lt;version&gt;\Aplicativo
    ''' (folders, options) and ...\Conexao (default user, report DSN, and the connection: Servidor,
    ''' Porta, BaseDados, Usuario, Senha); the data source of the command line names the reports' DSN.
    ''' False, with a message, when it is not there.
    ''' </summary>
    Public Function CR_f77BuscaConfiguracao() As Boolean
        Dim sApl As String = CR77RegMgr.CR_sChaveAplicativo
        Dim sCnx As String = "SOFTWARE\Mitadex\" & HSIS.VERSAO & "\Conexao"
        If CR77RegMgr.CR_LeRegistro(sApl, "DirSistema", Nothing) Is Nothing OrElse CR77RegMgr.CR_LeRegistro(sCnx, "BaseDados", Nothing) Is Nothing Then
            MsgBox("A configuração do módulo não foi encontrada (HKEY_LOCAL_MACHINE\" & sApl & ")." & vbCrLf &
                   "Instale o sistema antes de usá-lo.", MsgBoxStyle.Critical, "Configuração")
            Return False
        End If
        With HSIS
            .DirSistema = fDiretorio(CR77RegMgr.CR_LeRegistro(sApl, "DirSistema", ""))
            .DiretorioTemp = fDiretorio(CR77RegMgr.CR_LeRegistro(sApl, "DirTemp", .DirSistema))
            .DirComp = fDiretorio(CR77RegMgr.CR_LeRegistro(sApl, "DirComp", .DirSistema))
            .ConfirmaFechamModulo = Val(CR77RegMgr.CR_LeRegistro(sApl, "ConfirmaFechamModulo", "1"))
            .MostraTituloTBar = Val(CR77RegMgr.CR_LeRegistro(sApl, "MostraTituloToolbar", "0")) <> 0
            .DefaultUserID = CR77RegMgr.CR_LeRegistro(sCnx, "DefaultUserID", "")
            .DSNRelatorios = CR77RegMgr.CR_LeRegistro(sCnx, "DSNRelatorios", "")
            .BDServidor = CR77RegMgr.CR_LeRegistro(sCnx, "Servidor", "127.0.0.1")
            .BDPorta = CR77RegMgr.CR_LeRegistro(sCnx, "Porta", "")
            .BDNome = CR77RegMgr.CR_LeRegistro(sCnx, "BaseDados", "")
            .BDUsuario = CR77RegMgr.CR_LeRegistro(sCnx, "Usuario", "")
            .BDSenha = CR77RegMgr.CR_LeRegistro(sCnx, "Senha", "")
            If HConexLoginAtivo.FonteDados <> "" Then .DSNRelatorios = HConexLoginAtivo.FonteDados

            .NroEstacao = Val(HConexLoginAtivo.NroEstacao)
            .NomeEstacao = Environment.MachineName
        End With
        Return True
    End Function

    Private Function fDiretorio(ByVal pDir As String) As String
        If pDir <> "" AndAlso Not pDir.EndsWith("\") AndAlso Not pDir.EndsWith("/") Then pDir &= "\"
        Return pDir
    End Function

    ''' <summary>
    ''' Opens the module's connection (HSIS.BDConexao) with the configured server, port, database and
    ''' account; pUsuario/pSenha, when given, replace the account, pTimeOut (seconds, 0 for the usual)
    ''' the wait. A failure is shown unless pSilenciosa.
    ''' </summary>
    Public Function CR_f77AbreConexao(ByVal pTipo As Short, ByVal pExclusiva As Boolean, ByVal pTimeOut As Short, ByVal pSilenciosa As Boolean, ByVal pUsuario As String, ByVal pSenha As String) As Boolean
        Dim cn As New ADODB.Connection
        With HSIS
            If pUsuario <> "" Then .BDUsuario = pUsuario : .BDSenha = pSenha
            .BDCnxString = "Server=" & .BDServidor & If(.BDPorta = "", "", ";Port=" & .BDPorta) & ";Database=" & .BDNome &
                           ";User ID=" & .BDUsuario & ";Password=" & .BDSenha
            Try
                If pTimeOut > 0 Then cn.ConnectionTimeout = pTimeOut
                cn.Open(.BDCnxString)
            Catch ex As Exception
                If Not pSilenciosa Then MsgBox("Não foi possível conectar ao banco de dados " & .BDNome & " em " & .BDServidor & "." & vbCrLf & ex.Message, MsgBoxStyle.Critical, "Conexão")
                Return False
            End Try
            .BDConexao = cn
            .BDClasse = CRLib80.crEnumClasseBD.crMSSQLServer
        End With
        CRLib80.CRBiblioteca.CR_oConexao = cn
        CR77Lib.CR_oRegConexao.FonteDados = If(HSIS.DSNRelatorios = "", HSIS.BDNome, HSIS.DSNRelatorios)
        CR77Lib.CR_oRegConexao.UserID = HSIS.BDUsuario
        CR77Lib.CR_oRegConexao.UserPWD = HSIS.BDSenha
        Return True
    End Function

    ''' <summary>
    ''' The login dialog (user and password, checked against SIS_USUARIO): the user of the command
    ''' line or the configured default user comes filled in; a wrong password is refused and may be
    ''' tried again; Cancel gives False.
    ''' </summary>
    Public Function CR_f77Login(ByVal pInterno As Boolean, ByVal pTrocaSenha As Boolean, ByVal pUsuario As String) As Boolean
        Dim oPerfil As CRLgnMgr80.CRPerfil
        Dim sUsuario As String = If(pUsuario <> "", pUsuario, If(HConexLoginAtivo.UserID <> "", HConexLoginAtivo.UserID, HSIS.DefaultUserID))
        oLogin = New CRLgnMgr80.CRGerenciadorLogin With {.CR_Conexao = HSIS.BDConexao}
        oPerfil = If(pInterno, oLogin.CR_LoginInterno(sUsuario), oLogin.CR_LoginInternoFlexivel(sUsuario))
        If oPerfil Is Nothing OrElse oPerfil.CR_UserID = "" Then Return False
        With HSIS
            .UsrNome = oPerfil.CR_UserID
            .UsrNivel = oPerfil.CR_UserNivel
            .UsrNomeNivel = oPerfil.CR_UserNomeNivel
            .UsrPrivilegioNivel = oPerfil.CR_UserPrivilegioNivel
        End With
        If pTrocaSenha Then Return oLogin.CR_TrocaSenha(HSIS.UsrNome)
        Return True
    End Function

    ''' <summary>
    ''' The licence check of the module (pNroModulo, pNroChave; 0 for the session's): it asks the
    ''' licence server, shows its answer when it refuses and returns whether the licence was granted.
    ''' </summary>
    Public Function CR_f77VerificaLicenca(ByVal pNroModulo As Short, ByVal pNroChave As Short) As Boolean
        Dim sChave As String = "", sMsg As String = ""
        If pNroModulo = 0 Then pNroModulo = HSIS.NroModulo
        If Not moLicencas.CR_fSolicita(HSIS.CustomID, pNroModulo, HSIS.VERSAO, sChave, sMsg) Then
            MsgBox(sMsg, MsgBoxStyle.Critical, "Licença")
            Return False
        End If
        gVersaoLicenca = sChave
        Return True
    End Function

    ''' <summary>Makes the global objects with the open connection and reads the installation's settings.</summary>
    Public Function CR_f77BootUp() As Boolean
        Dim oRs As ADODB.Recordset
        CR77Lib.oSQL = New CRSql80.CRSql
        CR77Lib.oModObj = New CR77LibObjetos
        CR77Lib.oFAD = New CR77LibFAD
        CR77Lib.oAudit = New CR77LibAudit With {.CR_aUserID = UCase(HSIS.UsrNome)}
        CR77Lib.oProgresso = New CR77LibProgresso
        CR77Lib.oSegMgr = New CRSegMgr80.CRGerenciadorSeguranca With {.CR_UserID = UCase(HSIS.UsrNome), .CR_Conexao = HSIS.BDConexao}
        oRs = CR77Lib.CR_fConsulta("SELECT * FROM INSTALACAO")
        If Not oRs.EOF Then
            HSIS.CustomID = Trim(oRs.Fields("insCustomID").Value & "")
            HSIS.TipoPessoaPadrao = Trim(oRs.Fields("insTipoPessoaPadrao").Value & "")
            HSIS.GeraTrilha = Val(oRs.Fields("insGeraTrilha").Value & "") <> 0
            CR77Lib.P_InsNumMatr = Val(oRs.Fields("insNumMatr").Value & "")
            CR77Lib.P_InsControleMatricula = Val(oRs.Fields("insControleMatricula").Value & "")
            CR77Lib.P_InsMatriculaPorAgrupamento = Val(oRs.Fields("insMatriculaPorAgrupamento").Value & "")
        End If
        ' Options of the security module (9): minutes idle before the lock, and the user's hours.
        Dim sOpcao As String = ""
        CR77Lib.oFAD.CR_fGetOpcaoModulo(9, 3, sOpcao)
        CR77Lib.I_TempoMaxInatividade = Val(sOpcao)
        CR77Lib.oFAD.CR_fGetOpcaoModulo(9, 4, sOpcao)
        CR77Lib.I_RestricaoHorario = Val(sOpcao)
        CR77Lib.oAudit.CR_Registra("Entrada no módulo")
        Return True
    End Function
#End Region

#Region "Carga da MDI"
    ''' <summary>Readies the main window: one copy of the module only, the data source in the status bar, the idle lock.</summary>
    Public Function CR_f77Inicializa(ByVal pPrevInstance As Short, ByVal pComando As String, ByVal pNroModulo As Short) As Boolean
        If pPrevInstance <> 0 Then
            MsgBox("O módulo " & CR77Lib.CR_vModulo(pNroModulo).Nome & " já está em execução nesta estação.", MsgBoxStyle.Critical, "Aviso")
            Return False
        End If
        With CR77LibView.FMDI
            .stBar.Panels(1).Text = CR77Lib.CR_oRegConexao.FonteDados
            .Timer1.Interval = 1000
            .Timer1.Enabled = CR77Lib.I_TempoMaxInatividade > 0 Or CR77Lib.I_RestricaoHorario = 1
        End With
        Return True
    End Function

    ''' <summary>
    ''' Compares the database's version (SIS_MODULO.VersaoBD of the module) with the module's: 0 the
    ''' same, 1 the database is newer (warned), -1 it is older or unknown and must be updated first.
    ''' </summary>
    Public Function CR_f77VerificaAtualizacao() As Short
        Dim sVersaoBD As String = CR77Lib.CR_fValor("SELECT VersaoBD FROM SIS_MODULO WHERE NroModulo = ?", HSIS.NroModulo) & ""
        Dim v As Version = Nothing
        If Not Version.TryParse(sVersaoBD, v) OrElse v < Version.Parse(HSIS.VERSAO) Then
            MsgBox("A base de dados (versão " & If(sVersaoBD = "", "desconhecida", sVersaoBD) & ") precisa ser atualizada para a versão " & HSIS.VERSAO & " do módulo.", MsgBoxStyle.Critical, "Atualização")
            Return -1
        End If
        If v > Version.Parse(HSIS.VERSAO) Then
            MsgBox("A base de dados está na versão " & sVersaoBD & ", mais nova que a do módulo (" & HSIS.VERSAO & ").", MsgBoxStyle.Exclamation, "Atualização")
            Return 1
        End If
        Return 0
    End Function

    ''' <summary>
    ''' Fills the company selector with "code-name" of the companies the user may use: all of them for
    ''' level 0 or a user without restriction, else those of his profiles. False when there is none.
    ''' </summary>
    Public Function CR_f76CarregaEmpresasUsuario() As Boolean
        Dim oRs As ADODB.Recordset
        Const sSql As String = "SELECT empCodEmpresa, empRazaoSocial FROM EMPRESA"
        If HSIS.UsrNivel = 0 OrElse CR77Lib.oSegMgr.CR_Restricao = 0 Then
            oRs = CR77Lib.CR_fConsulta(sSql & " ORDER BY empCodEmpresa")
        Else
            oRs = CR77Lib.CR_fConsulta(sSql & " WHERE empCodEmpresa IN (SELECT PF.CodEmpresa FROM SIS_PERFIL_FILIAL PF, SIS_USUARIO_PERFIL UP" &
                " WHERE PF.CodPerfil = UP.CodPerfil AND UP.CodUsuario = ?) ORDER BY empCodEmpresa", UCase(HSIS.UsrNome))
        End If
        With CR77LibView.FMDI.cbEmpresa
            .Items.Clear()
            Do While Not oRs.EOF
                .Items.Add(Trim(oRs.Fields("empCodEmpresa").Value & "") & "-" & Trim(oRs.Fields("empRazaoSocial").Value & ""))
                oRs.MoveNext()
            Loop
            If .Items.Count = 0 Then
                MsgBox("O usuário " & HSIS.UsrNome & " não tem acesso a nenhuma empresa.", MsgBoxStyle.Critical, "Empresas")
                Return False
            End If
        End With
        Return True
    End Function

    ''' <summary>Asks the licence server for the customer's key: it is refused, and the licensed version stays empty.</summary>
    Public Function fBuscaChaveClienteNaMitadex() As Boolean
        Dim sMsg As String = ""
        Return moLicencas.CR_fSolicita(HSIS.CustomID, HSIS.NroModulo, HSIS.VERSAO, gVersaoLicenca, sMsg)
    End Function

    ''' <summary>Checks the customer's key again after a change of company; the licence server refuses it.</summary>
    Public Function fVerificaChaveCripto() As Boolean
        Dim sChave As String = "", sMsg As String = ""
        Return moLicencas.CR_fSolicita(HSIS.CustomID, HSIS.NroModulo, HSIS.VERSAO, sChave, sMsg) AndAlso sChave = gVersaoLicenca
    End Function

    ''' <summary>The module's help file, in the Ajuda folder of the system folder.</summary>
    Public Function CR_f76SetCaminhoAjuda(ByVal pArquivo As String) As String
        Return HSIS.DirSistema & "Ajuda\" & pArquivo
    End Function

    ''' <summary>
    ''' The customisations registered for the module (SIS_CUSTOMIZACAO) as items of the
    ''' Customização menu, the key in each item's Tag; the menu is hidden when there is none.
    ''' Returns how many there are.
    ''' </summary>
    Public Function CR_f77CarregaCustomizacoes() As Short
        Dim n As Short = 0
        Dim oRs As ADODB.Recordset = CR77Lib.CR_fConsulta("SELECT Chave, Descricao FROM SIS_CUSTOMIZACAO WHERE NroModulo = ? ORDER BY Chave", HSIS.NroModulo)
        With CR77LibView.FMDI
            Do While Not oRs.EOF
                If n > 0 Then
                    .mnuCustomOpc.Load(n)
                    .mnuCustom.DropDownItems.Add(.mnuCustomOpc(n))
                End If
                .mnuCustomOpc(n).Text = oRs.Fields("Descricao").Value & ""
                .mnuCustomOpc(n).Tag = oRs.Fields("Chave").Value & ""
                .mnuCustomOpc(n).Visible = True
                n += 1
                oRs.MoveNext()
            Loop
            .mnuCustom.Visible = n > 0
        End With
        Return n
    End Function

    Private ReadOnly mCustomizacoes As New List(Of Process)

    ''' <summary>Starts the program of a customisation (SIS_CUSTOMIZACAO.Comando) with the session's line as one quoted argument
    ''' (unquoted, Mono's argument parsing drops its backslashes).</summary>
    Public Sub CR_s77ExecutaCustomizacao(ByVal pNroModulo As Short, ByVal pChave As String)
        Dim sComando As String = CR77Lib.CR_fValor("SELECT Comando FROM SIS_CUSTOMIZACAO WHERE NroModulo = ? AND Chave = ?", pNroModulo, pChave) & ""
        If sComando = "" Then
            MsgBox("A customização " & pChave & " não tem programa registrado.", MsgBoxStyle.Exclamation, "Customização")
            Exit Sub
        End If
        mCustomizacoes.Add(Process.Start(New ProcessStartInfo(sComando, """\" & CR77Lib.CR_oRegConexao.FonteDados & "\" & HSIS.NroEstacao & "\" & HSIS.UsrNome & "\" & HSIS.UsrNivel & """") With {.UseShellExecute = False}))
        CR77Lib.oAudit.CR_Registra("Customização " & pChave)
    End Sub

    ''' <summary>At the module's end: closes the customisations still running that the module started and
    ''' writes back the settings the module changes (Arquivo ▸ Mostra títulos Toolbar), as the start reads them.</summary>
    Public Sub CR_s77FechaCustomizacoes()
        For Each p As Process In mCustomizacoes
            If Not p.HasExited Then p.CloseMainWindow()
        Next
        mCustomizacoes.Clear()
        CR77RegMgr.CR_GravaRegistro(CR77RegMgr.CR_sChaveAplicativo, "MostraTituloToolbar", If(HSIS.MostraTituloTBar, "1", "0"))
    End Sub

    ''' <summary>True when the user declines to close the module (asked only when the configuration says so).</summary>
    Public ReadOnly Property CR_f76ConfirmaEncerramento As Boolean
        Get
            If HSIS.ConfirmaFechamModulo = 0 Then Return False
            Return MsgBox("Confirma o encerramento do módulo?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, CR77Lib.CR_vModulo(HSIS.NroModulo).Nome) <> MsgBoxResult.Yes
        End Get
    End Property
#End Region

#Region "Escolha de empresa"
    ''' <summary>
    ''' Starts work on the company in HSIS.CodEmpresa: the companies whose tables it uses
    ''' (EMPRESA_DESCRITOR; its own code where the descriptor names none), the restriction of the user
    ''' in it and the audit's company. False, with a message, when the company does not exist.
    ''' </summary>
    Public Function CR_f77IniciaEmpresa() As Boolean
        If CR77Lib.CR_fConsulta("SELECT empCodEmpresa FROM EMPRESA WHERE empCodEmpresa = ?", HSIS.CodEmpresa).EOF Then
            MsgBox("A empresa " & HSIS.CodEmpresa & " não está cadastrada.", MsgBoxStyle.Critical, "Empresa")
            Return False
        End If
        Dim oRs As ADODB.Recordset = CR77Lib.CR_fConsulta("SELECT * FROM EMPRESA_DESCRITOR WHERE dcrCodEmpresa = ?", HSIS.CodEmpresa)
        CR77Lib.P_EmpLotac = fEmpTabela(oRs, "dcrCodEmpLotac")
        CR77Lib.P_EmpCargo = fEmpTabela(oRs, "dcrCodEmpCargo")
        CR77Lib.P_EmpRubrica = fEmpTabela(oRs, "dcrCodEmpRubrica")
        CR77Lib.P_EmpHorar = fEmpTabela(oRs, "dcrCodEmpHorar")
        CR77Lib.P_EmpCCusto = fEmpTabela(oRs, "dcrCodEmpCCusto")
        CR77Lib.P_EmpTabSalar = fEmpTabela(oRs, "dcrCodEmpTabSalar")
        CR77Lib.P_EmpExMed = fEmpTabela(oRs, "dcrCodEmpExMed")
        CR77Lib.P_EmpTpFolha = fEmpTabela(oRs, "dcrCodEmpTpFolha")
        CR77Lib.oModObj.CR_CodEmpresa = HSIS.CodEmpresa
        CR77Lib.oModObj.CR_CustomID = HSIS.CustomID
        CR77Lib.oModObj.CR_UsrNome = HSIS.UsrNome
        CR77Lib.oModObj.CR_UsrNivel = HSIS.UsrNivel
        CR77Lib.oAudit.CR_aCodEmpresa = HSIS.CodEmpresa
        Return True
    End Function

    Private Function fEmpTabela(ByVal pRs As ADODB.Recordset, ByVal pCampo As String) As String
        If pRs.EOF OrElse IsDBNull(pRs.Fields(pCampo).Value) OrElse Trim(pRs.Fields(pCampo).Value) = "" Then Return HSIS.CodEmpresa
        Return Trim(pRs.Fields(pCampo).Value)
    End Function

    ''' <summary>
    ''' Sends the notice of a warning (pTipoAviso: 3 contracts ending, 15 returns from leave) by e-mail
    ''' to the addresses registered for it (SIS_EMAIL_AVISO), through the SMTP server registered with
    ''' them; nothing is sent when no address is registered.
    ''' </summary>
    Public Sub CR_s77EnviaEmail(ByVal pForm As Object, ByVal pCodPessoa As Integer, ByVal pNroFilial As Short, ByVal pTipoAviso As Short, ByVal pMostraMsg As Boolean, ByVal pAssunto As String, ByVal pTexto As String)
        Dim oRs As ADODB.Recordset = CR77Lib.CR_fConsulta("SELECT Destinatarios, ServidorSMTP, Remetente FROM SIS_EMAIL_AVISO WHERE TipoAviso = ? AND (CodEmpresa = ? OR CodEmpresa IS NULL OR CodEmpresa = '')", pTipoAviso, HSIS.CodEmpresa)
        If oRs.EOF OrElse Trim(oRs.Fields("Destinatarios").Value & "") = "" Then Exit Sub
        If pAssunto = "" Then pAssunto = If(pTipoAviso = 3, "Contratos de trabalho com vencimento próximo", "Retornos de afastamento próximos") & " - " & HSIS.NomeEmpresa
        If pTexto = "" Then pTexto = pAssunto & " nos próximos " & DiasPrazoVenctoContrato & " dias (empresa " & HSIS.CodEmpresa & ")."
        Try
            Using smtp As New System.Net.Mail.SmtpClient(oRs.Fields("ServidorSMTP").Value & "")
                smtp.Send(oRs.Fields("Remetente").Value & "", Replace(oRs.Fields("Destinatarios").Value & "", ";", ","), pAssunto, pTexto)
            End Using
            CR77Lib.oAudit.CR_Registra("Aviso enviado por e-mail: " & pAssunto)
        Catch ex As Exception
            If pMostraMsg Then MsgBox("O aviso não pôde ser enviado por e-mail: " & ex.Message, MsgBoxStyle.Exclamation, "E-mail")
        End Try
    End Sub
#End Region

End Module

Namespace Global.CR77LibLogin

    ''' <summary>
    ''' The session: the open connection and its database class, the user logged in, the company in
    ''' use and the module's settings. One per process, so its members are shared: a file that imports
    ''' CR77LibLogin.HSIS uses them by name.
    ''' </summary>
    Public Class HSIS
        Public Shared BDConexao As ADODB.Connection
        ''' <summary>0 Access, 1 Oracle, 2 SQL Server (MariaDB stands in for class 2).</summary>
        Public Shared BDClasse As Short
        Public Shared BDCnxString As String = ""
        Public Shared BDServidor As String = ""
        Public Shared BDPorta As String = ""
        Public Shared BDNome As String = ""
        Public Shared BDUsuario As String = ""
        Public Shared BDSenha As String = ""
        Public Shared DSNRelatorios As String = ""
        Public Shared DefaultUserID As String = ""

        Public Shared VERSAO As String = ""
        Public Shared NroModulo As Short
        Public Shared NroChaveModulo As Short
        Public Shared CustomID As String = ""
        Public Shared TipoPessoaPadrao As String = ""
        Public Shared GeraTrilha As Boolean

        Public Shared DirSistema As String = ""
        Public Shared DiretorioTemp As String = ""
        Public Shared DirComp As String = ""
        Public Shared NomeServidorUnidadeMapeada As String = ""
        Public Shared ConfirmaFechamModulo As Short
        Public Shared MostraTituloTBar As Boolean
        Public Shared NroEstacao As Short
        Public Shared NomeEstacao As String = ""

        Public Shared UsrNome As String = ""
        Public Shared UsrNivel As Short
        Public Shared UsrNomeNivel As String = ""
        Public Shared UsrPrivilegioNivel As String = ""

        Public Shared CodEmpresa As String = ""
        Public Shared NomeEmpresa As String = ""
        Public Shared IndCandidato As Boolean
    End Class

End Namespace
