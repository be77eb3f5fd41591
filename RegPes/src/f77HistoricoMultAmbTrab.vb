#Region "Option and Imports"
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports VB6 = VBLibrary

#End Region

Partial Friend Class f77HistoricoMultAmbTrab
    Inherits VB6.VB6Form


#Region "Declaration Objects and Vars"

    ''' <summary>
    ''' Shared by the list and by every single-record action; each action overwrites its key fields
    ''' before calling it, so no key is carried over from an earlier operation.
    ''' </summary>
    Private oHstMAT As New o77HistMultAmbTrab

    'Indica se o form esta sendo carregado
    Private fLoading As Boolean

    'Indica os privilegios do usuario para controle de acesso
    Private lsUsrPrivInd As String = ""

    ' Indica em que modo esta a edicao alteracao 0, inclusao 1
    Private iModoEdicao As Short
    Private Const crEnumEdicao As Short = 0
    Private Const crEnumInclusao As Short = 1

    ' Colunas da grid, na ordem em que sMostraGrid as preenche (EDITA e EXCLUI leem 0, 1, 3 e 4)
    Private Const crEnumGRDCotCodEmpresa As Short = 0
    Private Const crEnumGRDCotNomeFilial As Short = 1
    Private Const crEnumGRDCotNomeColab As Short = 2
    Private Const crEnumGRDCotDscLotacao As Short = 3
    Private Const crEnumGRDCotHistDtInicio As Short = 4
    Private Const crEnumGRDCotHistDtFim As Short = 5
    Private Const crEnumGRDCotHistCodGPS As Short = 6
    Private Const crEnumGRDCotCodPessoa As Short = 7

    '----------------------------
    ' Chave para a tabela Historico Multiambiente de Trabalho 
    '----------------------------
    Private lhciCodPessoa As Integer
    Private shciCodConv As String = ""
    Private dhciDataInicio As Object
    Private dhciDataFinal As Object
    Private shciCodHorContrat As String = ""
    Private shciDscJornada1 As String = ""
    Private shciDscJornada2 As String = ""
    Private shciDscJornada3 As String = ""
    Private shciDscJornada4 As String = ""
    Private shciCodEmpresa As String = ""
    Private ihciNroFilial As Short
    Private lhciNroMatrExterno As Integer
    Private lhciCodAgrupMatr As String = ""
    Private lhciNroRegistro As Integer

    Private CodMnIBGEmask As String = ""
    Private CodMnIBGEformat As String = ""
    Private IdExCampoDtPrevPgto As Boolean

#End Region

#Region "Constructor"

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        InitializeComponents()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub InitializeComponents()
        MyBase.ObjectIsInitializing = True
        InitializeComponent()
        Frame1 = New VB6.VB6ControlArray(Of VB6.VB6Frame)(New VB6.VB6Frame() {Frame1_003, Frame1_002, Frame1_000})
        cmdPLst1 = New VB6.VB6ControlArray(Of VB6.VB6CommandButton)(New VB6.VB6CommandButton() {cmdPLst1_004, cmdPLst1_001, cmdPLst1_002, cmdPLst1_003})
        txCodLotac = New VB6.VB6ControlArray(Of VB6.VB6TextBox)(New VB6.VB6TextBox() {txCodLotac_000})
        txcodGPS = New VB6.VB6ControlArray(Of VB6.VB6TextBox)(New VB6.VB6TextBox() {txcodGPS_000})
        txNroFilial = New VB6.VB6ControlArray(Of VB6.VB6TextBox)(New VB6.VB6TextBox() {txNroFilial_000})
        MyBase.ObjectIsInitializing = False
    End Sub

#End Region


#Region "Methods"

    '-------------------------------
    ' Cria uma chave para a tabela de PickList
    '    Index = 0  para Cargo
    '    Index = 1  para GPS
    '    Index = 2  para Empresa
    '   Index = 3   para filial
    '   Index = 4   para lotação
    '   Index = 5   para estado
    '-------------------------------
    Private Sub cmdPLst1_Click(ByRef Index As Short)
        Dim stSQLLotGer As String = ""

        ' PL1_Change receives this value back and uses it to decide which boxes to fill.
        PL1.Indice = Index

        Select Case Index
            Case 0  ' Cargo
                PL1.Tipo = CRPLst80.crEnumTipoPickList.crPLTCodDescr
                PL1.Titulo = "Cargos"
                PL1.Campo1 = "CodCargo"
                PL1.Campo2 = "Denominacao"
                ' Single quotes are doubled so a value with an apostrophe keeps the SQL literal
                ' intact. PL1.Sql holds only the table and filter; ordering comes from SqlOrdCod
                ' and SqlOrdAlfa.
                PL1.Sql = "CES_CARGO" & " " & "WHERE CodEmpresa='" & Replace(CR77Lib.P_EmpCargo, "'", "''") & "' " & _
                          "AND Habilitado=0"

                ' Numeric cargo codes are stored as text, so each database gets its own cast. Text
                ' order would give "1", "10", "2" where numeric order gives 1, 2, 10.
                If CR77Lib.oModObj.CR_f76CodCargoNumerico() Then
                    If HSIS.BDClasse = CRLib80.crEnumClasseBD.crMSAccess Then
                        PL1.SqlOrdCod = "ORDER BY Val(Codcargo) " & "ASC"
                    ElseIf HSIS.BDClasse = CRLib80.crEnumClasseBD.crOracle Then
                        PL1.SqlOrdCod = "ORDER BY TO_NUMBER(Codcargo) " & "ASC"
                    ElseIf HSIS.BDClasse = CRLib80.crEnumClasseBD.crMSSQLServer _
                    Or HSIS.BDClasse = CRLib80.crEnumClasseBD.crDB2 _
                    Or HSIS.BDClasse = CRLib80.crEnumClasseBD.crAdabas Then
                        PL1.SqlOrdCod = "ORDER BY Cast(Codcargo as int) " & "ASC"
                    Else
                        ' Any other database class falls back to the Oracle-style cast.
                        PL1.SqlOrdCod = "ORDER BY TO_NUMBER(Codcargo) " & "ASC"
                    End If
                Else
                    PL1.SqlOrdCod = "ORDER BY Codcargo " & "ASC"
                End If

                PL1.SqlOrdAlfa = "ORDER BY Denominacao " & "ASC"

            Case 1  ' Cód. GPS
                PL1.Tipo = CRPLst80.crEnumTipoPickList.crPLTCodDescr
                PL1.Titulo = "Cód. GPS"
                PL1.Campo1 = "grpCodGRPS"
                PL1.Campo2 = "grpDenominacao"

                ' GPS codes are filtered by the user's company, not by the company chosen in the
                ' edit frame. EDITA looks up the GPS name the same way.
                PL1.Sql = "GPRS" & " " & "WHERE grpCodEmpresa='" & Replace(HSIS.CodEmpresa, "'", "''") & "' " & _
                "AND (grpHabilitado = 0 OR grpHabilitado Is Null)"

                PL1.SqlOrdCod = "ORDER BY grpCodGRPS " & "ASC"
                PL1.SqlOrdAlfa = "ORDER BY grpDenominacao " & "ASC"

            Case 2  'Empresa
                PL1.Tipo = CRPLst80.crEnumTipoPickList.crPLTCodDescr
                PL1.Titulo = "Empresas"
                PL1.Campo1 = "empCodEmpresa"
                PL1.Campo2 = "empRazaoSocial"

                PL1.Sql = "EMPRESA"
                PL1.SqlOrdCod = "ORDER BY empCodEmpresa " & "ASC"
                PL1.SqlOrdAlfa = "ORDER BY empRazaoSocial " & "ASC"

            Case 3  'FILIAL

                PL1.Tipo = CRPLst80.crEnumTipoPickList.crPLTCodDescr
                PL1.Titulo = "Filiais"
                PL1.Campo1 = "filNroFilial"
                PL1.Campo2 = "filNomeFilial"

                ' Branches are filtered by whatever is in txCodEmpresa at click time, so the
                ' company must be picked first.
                PL1.Sql = "FILIAL" & " " & _
                "WHERE filCodEmpresa='" & Replace(txCodEmpresa.Text, "'", "''") & "' AND " & _
                "(filHabilitado Is Null OR filHabilitado = 0)"

                PL1.SqlOrdCod = "ORDER BY filNroFilial " & "ASC"
                PL1.SqlOrdAlfa = "ORDER BY filNomeFilial " & "ASC"

            Case 4  ' LOTAÇÃO

                PL1.Tipo = CRPLst80.crEnumTipoPickList.crPLTCodDescr

                PL1.Titulo = "Lotações"
                PL1.Campo1 = "lotCodLotacao"
                PL1.Campo2 = "lotDenominacao"

                ' Only lotações of type 0 are listed, filtered by the company in
                ' CR77Lib.P_EmpLotac.
                stSQLLotGer = "LOTACAO WHERE lotCodEmpresa='" & Replace(CR77Lib.P_EmpLotac, "'", "''") & "' AND " & _
                              "lotTipoLotacao = 0 AND " & _
                              "lotHabilitado=0"
                PL1.Sql = stSQLLotGer
                PL1.SqlOrdCod = "ORDER BY lotCodLotacao " & "ASC"
                PL1.SqlOrdAlfa = "ORDER BY lotDenominacao " & "ASC"

            Case 5  'Estado
                ' Descriptions only, so no Campo1 or Campo2 is needed.
                PL1.Tipo = CRPLst80.crEnumTipoPickList.crPLTDescricao
                PL1.Titulo = "Estados"
                PL1.Sql = "ESTADO"

        End Select

        ' The picklist is opened only after all of its settings are in place.
        PL1.Ativa()

    End Sub

    Private Sub CRMATR1_Erro(ByVal CodErro As Integer, ByVal Descricao As String, ByVal Onde As String, ByVal Tipo As Short) Handles CRMATR1.Erro
        '-------------------------------
        'Exibe os erros da rotina de selecao de matric
        '-------------------------------
        Dim iRetorno As Short

        iRetorno = oErr.CR_ExibeErros(CodErro, Descricao, vbCritical, Onde, Tipo)

    End Sub

    Private Sub CRMATR1_Resposta(ByVal Status As Boolean) Handles CRMATR1.Resposta
        Dim iRetorno As Short

        ' Pending events are processed before the selector's output properties are read.
        VB6.VB6Methods.DoEvents6()

        ' On a valid selection the key values are copied and the grid is reloaded.
        If Status = True Then
            lhciCodPessoa = CRMATR1.CR_oCodPessoa
            lhciNroMatrExterno = CRMATR1.CR_oMatricula
            lhciCodAgrupMatr = CRMATR1.CR_oCodAgrupMatr
            ihciNroFilial = CRMATR1.CR_oNroFilial
            sMostraGrid()
        Else
            ' Conteudo Inválido na PickList. Colocar o ponteiro do mouse em espera
            Me.MousePointer = VB6.VBRUN.MousePointerConstants.vbHourglass
            ' Limpa Grid
            grCot.Rows = 1
            ' Pads the grid with blank rows in proportion to its height; the quotient is rounded
            ' to a whole row count.
            grCot.Rows = grCot.Height / 230
            ' The -1 sentinels make INCLUI refuse to open until a valid employee is chosen, since
            ' it requires a code greater than 0.
            lhciCodPessoa = -1
            lhciNroMatrExterno = -1
            ihciNroFilial = 0
            ' Carrega a barra
            CRTBAR1.CR_SetBarra("2222201")
            '-------------------------------
            ' Se estiver cadastrando um novo cadastro entao entrar com parametros alterados
            '-------------------------------
            MATRIC.Candidato = 0

            ' The selector is restarted after MATRIC.Candidato is set to 0.
            iRetorno = CR_fStartMATRIC(CRMATR1)
            Me.MousePointer = VB6.VBRUN.MousePointerConstants.vbDefault
        End If

    End Sub

    ' Evento acionado pela UserControl CRTBAR de ToolBar
    Private Sub CRTBAR1_Clicado(ByVal Button As Object) Handles CRTBAR1.Clicado
        Dim iRetorno As Short

        ' Any error in a toolbar action shows a message and resumes at L0, which restores the
        ' mouse pointer.
        On Error GoTo L1
        Select Case Button.Key
            Case "SAI"
                ' The method leaves at once, so nothing touches the form after Unload6.
                VB6.VB6Methods.Unload6(Me)
                Exit Sub
            Case "INCLUI"
                ' Verifica Privilegio
                If CR_f76ChecaUsrPriv(lsUsrPrivInd, crPrivInclui, 0) = False Then Exit Sub

                ' Verifica se existe funcionario selecionado
                If lhciCodPessoa <= 0 Then Exit Sub

                ' Only the two dates are cleared; the branch, GPS and lotação boxes keep their
                ' last values. The company is reset just below.
                sLimpaTela()
                iModoEdicao = crEnumInclusao
                frEdicao.Caption = "Inclusão"
                frEdicao.Visible = True
                frEdicao.ZOrder(0)
                grCot.Enabled = False

                ' Carrega dados defaults de empresa baseado no usuario   
                txCodEmpresa.Text = HSIS.CodEmpresa
                txtEmpresa.Text = HSIS.NomeEmpresa

                ' Carrega a barra
                CRTBAR1.CR_SetBarra("2222102")

                ' This locks the employee selector so the person cannot change while the edit
                ' frame is open.
                CRMATR1.CR_iBloqueado = True
            Case "EDITA"

                If Not CR_f76ChecaUsrPriv(lsUsrPrivInd, crPrivAltera, 0) Then Exit Sub

                iModoEdicao = crEnumEdicao
                CRTBAR1.CR_SetBarra("2222102")

                ' Row 0 is the header, so with no selection the first data row is edited.
                If grCot.RowSel <= 0 Then grCot.RowSel = 1
                With oHstMAT
                    ' The literal column numbers must match the crEnumGRDCot positions that
                    ' sMostraGrid writes to. Column 3 holds the lotação code, which becomes the
                    ' ambiente key.
                    .CodEmpresa = grCot.TextMatrix(grCot.RowSel, 0)
                    .NroFilial = Val(grCot.TextMatrix(grCot.RowSel, 1))
                    .CodAmbiente = grCot.TextMatrix(grCot.RowSel, 3)
                    .CodPessoa = lhciCodPessoa
                    .HistDtInicio = grCot.TextMatrix(grCot.RowSel, 4)
                    ' False reads one record by the full key; sMostraGrid uses True to read the
                    ' whole set.
                    .TotalSet = False
                    .MontaSet()
                    If .Retorno = 0 Then
                        frEdicao.Caption = "Edição"
                        frEdicao.Visible = True
                        frEdicao.ZOrder(0)
                        ' This flag stops the Change handlers from switching the toolbar to the
                        ' "modified" bar while the record is loaded into the boxes.
                        fLoading = True

                        grCot.Enabled = False
                        ' The dd/mm/yyyy format matches the ##/##/#### mask.
                        txeDataInicio.Text = VB6.VB6Methods.Format6(.HistDtInicio, "dd/mm/yyyy", 0, 0)
                        txeDataFim.Text = VB6.VB6Methods.Format6(.HistDtFim, "dd/mm/yyyy", 0, 0)
                        txCodEmpresa.Text = .CodEmpresa
                        txtEmpresa.Text = oModObj.CR_fBuscaEmpNome(.CodEmpresa)
                        txNroFilial(0).Text = .NroFilial
                        txtFilial.Text = oModObj.CR_f77GetNomeFilial(.CodEmpresa, .NroFilial)
                        txcodGPS(0).Text = .CodGPS
                        txtGPS.Text = oModObj.CR_fGetNomeGPS(HSIS.CodEmpresa, .CodGPS)
                        txCodLotac(0).Text = .CodLotacao
                        txtLotacao.Text = oModObj.CR_fGetNomeLotacao(P_EmpLotac, .CodLotacao)
                        fLoading = False

                        ' Travar na topfunções
                        CRMATR1.CR_iBloqueado = True
                    End If
                End With
            Case "EXCLUI"
                ' Verifica se o usuario tem privilegio de exclusao
                If Not CR_f76ChecaUsrPriv(lsUsrPrivInd, crPrivExclui, 0) Then Exit Sub

                ' Pede confirmação da exclusão 
                If oErr.CR_Msg(12, vbYesNo + vbQuestion + vbDefaultButton2, "Exclusão") = vbYes Then
                    Me.MousePointer = VB6.VBRUN.MousePointerConstants.vbDefault
                    With oHstMAT
                        .CodEmpresa = grCot.TextMatrix(grCot.RowSel, 0)
                        .NroFilial = Val(grCot.TextMatrix(grCot.RowSel, 1))
                        .CodAmbiente = grCot.TextMatrix(grCot.RowSel, 3)
                        .CodPessoa = lhciCodPessoa
                        .HistDtInicio = grCot.TextMatrix(grCot.RowSel, 4)
                        .Exclui()
                        If .Retorno = 0 Then
                            ' The audit entry is written only when the delete succeeded, and the
                            ' list is then reloaded through the List button.
                            oAudit.CR_Registra("Multi-Ambientes de Trabalho/Exclui/Matr.: " & lhciNroMatrExterno)
                            ' Dispara o botão de List para re posicionar a grid
                            CRTBAR1.CR_ClicaBotao(crBTList)
                        End If
                    End With
                End If

            Case "SALVA"
                ' Inclusao Ou Edicao
                If Not CR_f76ChecaUsrPriv(lsUsrPrivInd, crPrivInclui Or crPrivAltera, 0) Then Exit Sub

                ' Verifica se a data inicial e os campos obrigatorios foram informados
                If VB6.VB6Methods.IsDate6(Trim(Me.txeDataInicio.FormattedText)) = False Then
                    oErr.CR_Msg(22, vbInformation, "Crítica")
                    Me.txeDataInicio.SetFocus()
                    Exit Sub
                ElseIf Trim(txCodEmpresa.Text) = "" Then
                    oErr.CR_Msg(24, vbInformation, "Crítica")
                    cmdPLst1(2).SetFocus()
                    Exit Sub
                ElseIf Trim(txNroFilial(0).Text) = "" Then
                    oErr.CR_Msg(24, vbInformation, "Crítica")
                    cmdPLst1(3).SetFocus()
                    Exit Sub
                End If


                ' Grava o historico de multiambiente de trabalho
                With oHstMAT
                    .CodEmpresa = Me.txCodEmpresa.Text
                    .NroFilial = CShort(Me.txNroFilial(0).Text)
                    ' Ambiente and lotação are both taken from the same lotação box.
                    .CodAmbiente = Me.txCodLotac(0).Text
                    .CodPessoa = lhciCodPessoa
                    .HistDtInicio = Me.txeDataInicio.FormattedText

                    .CodLotacao = txCodLotac(0).Text
                    .CodCargo = ""
                    .HistDtFim = txeDataFim.FormattedText
                    ' Only date, company and branch are checked above. An empty or non-numeric GPS
                    ' or branch code makes CShort raise, and the handler at L1 shows the error
                    ' without saving.
                    .CodGPS = CShort(txcodGPS(0).Text)
                    .BuscaChave()
                    .Salva(iModoEdicao)
                    If .Retorno = 0 Then
                        ' The audit text names the mode, Inclui or Edita, from iModoEdicao.
                        oAudit.CR_Registra("Multi-Ambientes de Trabalho/" & _
                                    If(iModoEdicao = crEnumInclusao, "Inclui", "Edita") & "/" & _
                                    "Matricula:" & lhciNroMatrExterno)
                        'Dispara o botao de List para re posicionar a grid
                        CRTBAR1.CR_ClicaBotao(crBTList)
                    End If
                End With

            Case "CANCELA"
                frEdicao.Visible = False
                grCot.Enabled = True
                sMostraGrid()
                CRMATR1.CR_iBloqueado = False
                ' False is stored as 0 in this Short.
                iModoEdicao = False
            Case "IMPRIME"
                ' Verifica se o usuário tem privilegio de impressao 
                If Not CR_f76ChecaUsrPriv(lsUsrPrivInd, crPrivImpressao, 0) Then Exit Sub

                ' The print form's properties are set before Show so they are available when it
                ' loads.
                f77HistoricoMultAmbTrabImp.CR_CodPessoa = lhciCodPessoa
                f77HistoricoMultAmbTrabImp.CR_NroFilial = ihciNroFilial
                f77HistoricoMultAmbTrabImp.CR_CodAgrupamento = lhciCodAgrupMatr
                f77HistoricoMultAmbTrabImp.Show(0, Nothing)
                VB6.VB6Methods.DoEvents6()
                Me.Refresh()
        End Select

L0:
        Me.MousePointer = VB6.VBRUN.MousePointerConstants.vbDefault
        Exit Sub
L1:
        ' O erro 70 - permision denied ocorre no windows 95 e se deve ao fato
        ' de que CRTBAR vai querer acessar a barra novamente com a janela fechada
        iRetorno = oErr.CR_ExibeErros(Err.Number, Err.Description, vbCritical, "Operação", 0)
        ' Resume clears the error state before the pointer is reset.
        Resume L0


    End Sub

    Private Sub Form_Load() Handles MyBase.Load

        '-------------------------------
        'Inicializa os privilegios do usuario, chamando funcao da regmgr
        '-------------------------------
        setaHelpContextID(Me)

        Me.Icon = FMDI.Icon

        lsUsrPrivInd = A_ADM.A_Priv.HistMAT
        '------------------------------
        'Inclui os botoes List Del Sav Canc Sai
        'na barra de comando
        '------------------------------
        CRTBAR1.CR_SetBarra("2222202")

        ' The code stays 0 until the selector answers, which keeps INCLUI blocked.
        lhciCodPessoa = 0
        'Manda todo mundo voltar pra esquerda
        Me.Left = 45
        Me.Top = 45

        ' Passa nome do banco e conexão do sistema HSIS para as DLL's
        With oHstMAT
            ' The connection must be passed before any MontaSet call, including the one in
            ' sMostraGrid.
            .BDConexao = HSIS.BDConexao
            .BDClasse = HSIS.BDClasse
        End With

        ' The picklist needs the connection before Ativa.
        With PL1
            .DBClasse = HSIS.BDClasse
            .DBConexao = HSIS.BDConexao
        End With

        ' Ajusta as colunas da Grid
        grCot.Cols = 8

        ' Limpa o Grid
        grCot.Rows = grCot.Height / 230

        ' Ajusta os alinhamentos das colunas
        grCot.FixedAlignment(crEnumGRDCotCodEmpresa) = VB6.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter 'Empresa
        ' These are header alignments; sMostraGrid sets the data-row alignment for each row it
        ' fills.
        grCot.FixedAlignment(crEnumGRDCotNomeFilial) = VB6.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter 'Nro.Filial
        grCot.FixedAlignment(crEnumGRDCotNomeColab) = VB6.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter   'Colaborador
        grCot.FixedAlignment(crEnumGRDCotDscLotacao) = VB6.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter  'Lotação
        grCot.FixedAlignment(crEnumGRDCotHistDtInicio) = VB6.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter    'Data Inicio
        grCot.FixedAlignment(crEnumGRDCotHistDtFim) = VB6.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter   'Data Fim
        grCot.FixedAlignment(crEnumGRDCotHistCodGPS) = VB6.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter    'GPS
        grCot.FixedAlignment(crEnumGRDCotCodPessoa) = VB6.MSFlexGridLib.AlignmentSettings.flexAlignRightCenter 'Cod.Pessoa

        ' Altera a largura das colunas
        grCot.ColWidth(crEnumGRDCotCodEmpresa) = 1200     'Empresa
        grCot.ColWidth(crEnumGRDCotNomeFilial) = 1200     'Nro.Filial
        grCot.ColWidth(crEnumGRDCotNomeColab) = 3500      'Colaborador        
        grCot.ColWidth(crEnumGRDCotDscLotacao) = 2070     'Lotação
        grCot.ColWidth(crEnumGRDCotHistDtInicio) = 1200   'Data Inicio
        grCot.ColWidth(crEnumGRDCotHistDtFim) = 1200      'Data Fim
        grCot.ColWidth(crEnumGRDCotHistCodGPS) = 1500     'Cod.GPS
        ' Width 0 hides the person code column while keeping it in the grid, which has 8 columns
        ' (set above, replacing the designer's 7).
        grCot.ColWidth(crEnumGRDCotCodPessoa) = 0         'Cod.Pessoa

        ' Row 0 is the fixed header row.
        grCot.Row = 0
        grCot.Col = crEnumGRDCotCodEmpresa
        grCot.Text = "Cód.Empresa"

        grCot.Col = crEnumGRDCotNomeFilial
        grCot.Text = "Nro.Filial"

        grCot.Col = crEnumGRDCotNomeColab
        grCot.Text = "Colaborador"

        grCot.Col = crEnumGRDCotDscLotacao
        grCot.Text = "Lotação"

        grCot.Col = crEnumGRDCotHistDtInicio
        grCot.Text = "Data Inicio"

        grCot.Col = crEnumGRDCotHistDtFim
        grCot.Text = "Data Fim"

        grCot.Col = crEnumGRDCotHistCodGPS
        grCot.Text = "Cod.GPS"

        grCot.Col = crEnumGRDCotCodPessoa
        grCot.Text = "Cod.Pessoa"


        '-------------------------------
        ' Antes de carregar o form carrega os defaults da selecao de matric
        '-------------------------------
        With MATRIC
            .Cadastro = crTFAtivos
            .Pessoa = crTPColaborador
            .Situacao = crSitNaoDefinido
            .PermiteSelecao = True
        End With
        ' If the matric selector cannot start, the form closes itself.
        If CR_fStartMATRIC(CRMATR1) = False Then
            VB6.VB6Methods.Unload6(Me)
        End If


    End Sub

    Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
        '---------------------------------
        'elimina referencias ao form filho(impressão) antes de fechar
        '---------------------------------
        On Error Resume Next
        f77HistoricoMultAmbTrabImp = Nothing
    End Sub

    Private Sub grCot_Click() Handles grCot.Click
        ' verificando se existem dados

        With grCot
            ' An empty company cell means a blank padding row was clicked; the list is reloaded
            ' instead of selecting the row.
            .Col = crEnumGRDCotCodEmpresa
            If Trim(.Text) = "" Then
                CRTBAR1.CR_ClicaBotao(crBTList)
                Exit Sub
            Else
                .Col = crEnumGRDCotCodEmpresa
                ' The selection is stretched across every column so the whole row is highlighted.
                .ColSel = .Cols - 1
            End If
        End With

        ' Carrega a barra
        CRTBAR1.CR_SetBarra("1112101")

        '-------------------------------
        'As operacoes permitidas pelo controle são
        'exclusivamente pesquisar e incluir
        '-------------------------------
        CRMATR1.CR_iBloqueado = True


    End Sub

    Private Sub grCot_DblClick() Handles grCot.DblClick

        ' Verifica se o usuário tem privilegio de Acesso 
        If CR_f76ChecaUsrPriv(lsUsrPrivInd, crPrivAltera, 0) Then
            ' verificando se existem dados

            With grCot
                .Col = crEnumGRDCotCodEmpresa
                If Trim(.Text) = "" Then
                    CRTBAR1.CR_ClicaBotao(crBTList)
                    Exit Sub
                Else
                    .Col = crEnumGRDCotCodEmpresa
                    .ColSel = .Cols - 1
                End If
            End With

            CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.csEditar)

            '-------------------------------
            'As operacoes permitidas pelo controle são
            'exclusivamente pesquisar e incluir
            '-------------------------------
            CRMATR1.CR_iBloqueado = True
        End If
    End Sub

    Private Sub PL1_Change(ByVal Indice As Short, ByVal Status As Boolean) Handles PL1.Change

        ' Por motivo de melhorar desempenho, é transferida para a rotina que 
        ' irá chamar o PickList a responsabilidade de posicioná-la, redimensioná-la 
        ' e habilitá-la

        ' Coloca os dados do retorno no camposda tela
        Select Case Indice
            Case 1  ' Cod.GPS
                ' Each text-box array holds one element, so subtracting the case value always
                ' yields index 0. Keep the offsets in step with the Indice values set in
                ' cmdPLst1_Click.
                txcodGPS(Indice - 1).Text = PL1.Retorno1
                txtGPS.Text = PL1.Retorno2

            Case 2  'Codigo da Empresa
                txCodEmpresa.Text = PL1.Retorno1
                txtEmpresa.Text = PL1.Retorno2

            Case 3  ' NroFilial
                txNroFilial(Indice - 3).Text = PL1.Retorno1
                txtFilial.Text = PL1.Retorno2

            Case 4   ' Cod.Lotação 1
                txCodLotac(Indice - 4).Text = PL1.Retorno1
                txtLotacao.Text = PL1.Retorno2

            Case 0  'Cargo

        End Select

        ' While fLoading is True, picklist returns fill the boxes without marking the record as
        ' changed.
        If fLoading = False Then
            ' SISTEMA NÃO ESTA LOADING.
            ' salva Conteudo anterior
            CRTBAR1.CR_SetBarra("2221102")
            Me.MousePointer = VB6.VBRUN.MousePointerConstants.vbDefault
        End If

    End Sub

    Private Sub PL1_TrapError(ByVal Tipo As Short, ByVal CodErro As Integer, ByVal Descricao As String, ByVal OndeOcorreu As String) Handles PL1.TrapError

        ' Erro que ocorre nas rotimas internas dos picklist
        Dim iRetorno As Short
        iRetorno = oErr.CR_ExibeErros(CodErro, Descricao, vbCritical, "Picklist", Tipo)

    End Sub

    Private Sub txCodEmpresa_Change() Handles txCodEmpresa.Change

        If fLoading = False Then
            ' SISTEMA NÃO ESTA LOADING.
            ' salva Conteudo anterior
            CRTBAR1.CR_SetBarra("2221102")
        End If

    End Sub

    Private Sub txeDataFim_Change() Handles txeDataFim.Change

        If fLoading = False Then
            ' SISTEMA NÃO ESTA LOADING.
            ' salva Conteudo anterior
            CRTBAR1.CR_SetBarra("2221102")
        End If

    End Sub

    Private Sub txeDataInicio_Change() Handles txeDataInicio.Change

        If fLoading = False Then
            ' SISTEMA NÃO ESTA LOADING.
            ' salva Conteudo anterior
            CRTBAR1.CR_SetBarra("2221102")
        End If

    End Sub


    Private Sub sLimpaTela()

        '-------------------------------
        'Limpa os dados da tela
        '-------------------------------

        Me.txeDataInicio.Text = ""
        Me.txeDataFim.Text = ""

    End Sub

    '---------------------------------------------------------------
    'sMostraGrid - Exibe os dados do historico de multiambientes de trabalho
    ' 
    Private Sub sMostraGrid()

        Dim wLinha As Short
        Dim iRetorno As Short


        On Error GoTo L1
        Me.MousePointer = VB6.VBRUN.MousePointerConstants.vbHourglass

        '---------------------------------------------------------------
        'Limpa o grid, tentando resolver um erro de dados remanejados
        '---------------------------------------------------------------
        With grCot
            ' Dropping to the header row first discards every old row, so no stale text survives
            ' the re-padding.
            .Rows = 1
            .Rows = .Height / 235
        End With

        With oHstMAT
            '---------------------------------------------------------------
            ' Monta o grid a partir de chave alternativa
            '---------------------------------------------------------------
            .CodPessoa = lhciCodPessoa
            ' The list is always read for the user's company, whatever company the stored rows
            ' carry.
            .CodEmpresa = HSIS.CodEmpresa

            .TotalSet = True
            .MontaSet()

            If .Retorno <> 0 Then
                ' An empty set gets the same toolbar as a loaded list.
                CRTBAR1.CR_SetBarra("1222201")

            Else
                '-------------------------------
                ' Carrega os dados do Set no grid
                '-------------------------------
                wLinha = 1

                ' The loop ends when LeProximo sets Retorno to a non-zero value.
                While .Retorno = 0
                    '-------------------------------
                    ' Preenche os dados do grid
                    '-------------------------------
                    grCot.Row = wLinha

                    grCot.Col = crEnumGRDCotCodEmpresa
                    grCot.ColAlignment(crEnumGRDCotCodEmpresa) = VB6.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom

                    grCot.Text = .CodEmpresa

                    grCot.Col = crEnumGRDCotNomeFilial
                    grCot.ColAlignment(crEnumGRDCotNomeFilial) = VB6.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
                    grCot.Text = .NroFilial

                    grCot.Col = crEnumGRDCotNomeColab
                    grCot.ColAlignment(crEnumGRDCotNomeColab) = VB6.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
                    ' One name lookup is made per row.
                    grCot.Text = oModObj.CR_fGetNomePessoa(.CodPessoa)

                    grCot.Col = crEnumGRDCotDscLotacao
                    grCot.ColAlignment(crEnumGRDCotDscLotacao) = VB6.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
                    ' This column shows the lotação code, not its description.
                    grCot.Text = .CodLotacao

                    grCot.Col = crEnumGRDCotHistDtInicio
                    grCot.ColAlignment(crEnumGRDCotHistDtInicio) = VB6.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
                    grCot.Text = VB6.VB6Methods.Format6(.HistDtInicio, "dd/mm/yyyy", 0, 0)

                    grCot.Col = crEnumGRDCotHistDtFim
                    grCot.ColAlignment(crEnumGRDCotHistDtFim) = VB6.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
                    grCot.Text = VB6.VB6Methods.Format6(.HistDtFim, "dd/mm/yyyy", 0, 0)

                    grCot.Col = crEnumGRDCotHistCodGPS
                    grCot.ColAlignment(crEnumGRDCotHistCodGPS) = VB6.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
                    grCot.Text = .CodGPS

                    wLinha = wLinha + 1
                    ' The grid grows one row at a time. With Rows = 20, writing row 19 makes
                    ' wLinha 20, so Rows becomes 21, always leaving one blank row after the last
                    ' record.
                    If wLinha > grCot.Rows - 1 Then
                        grCot.Rows = wLinha + 1
                    End If

                    .LeProximo()
                    ' Lets the form repaint while a long set is loading.
                    VB6.VB6Methods.DoEvents6()
                End While

                '-------------------------------
                'Carrega a barra
                'no fim para preservar situação anterior em 
                'caso de erro que faria sair do modo de edição sem que 
                'a transação ou a trava fossem desfeitas
                '-------------------------------
                CRTBAR1.CR_SetBarra("1222201")

            End If 'If .Retorno <> 0 Then

        End With '  With oHstMAT 

L0:
        Me.MousePointer = VB6.VBRUN.MousePointerConstants.vbDefault
        Exit Sub

L1:
        ' Errors while filling the grid are shown, then the pointer is restored at L0.
        iRetorno = oErr.CR_ExibeErros(Err.Number, Err.Description, vbCritical, "Exibição da Tela", 0)
        Resume L0

    End Sub
#End Region

End Class
