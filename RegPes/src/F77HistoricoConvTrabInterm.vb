' Form for viewing and editing the call-up history of one intermittent worker, stored through the
' o77HistConvInterm object held in oHstCvTI. Form_Load connects that object and the picklist PL1
' to the login database and checks whether the table has a dtPrevPgto column. It then builds the
' 13-column grid and starts the CRMATR1 control. When CRMATR1 answers, the chosen person's codes
' are kept in the lhci fields and sMostraGrid lists their call-ups. Grid clicks copy a call-up
' code into txCodConv, and CRTBAR1_Clicado uses that shared code to edit, delete or save through
' oHstCvTI. The fLoading flag is raised whenever code fills the fields, so the Change handlers
' only reset the toolbar on user edits.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports VBLibrary
Imports CRDater80.CRDateManipulation
Imports CRSegMgr80
Imports CRProg80
Imports CRErro80
Imports CRTPes80
Imports CRPLst80
Imports CREmpMgr80
Imports CRSelMat80
Imports CRAssinMgr80
Imports CRSql80
Imports CRCldar80

Partial Friend Class f77HistoricoConvTrabInterm
    Inherits VBLibrary.VB6Form

    'Objeto de manipulação de DB
    Private oHstCvTI As New o77HistConvInterm

    'Variáveis contendo os dados do form a ser modificados por programa
    Private fLoading As Boolean

    'Privilegios do usuário
    Private lsUsrPrivInd As String = ""

    'Modo corrente de edição de Form
    Private iModoEdicao As Short

    ''' <summary>
    ''' Person code of the worker chosen in CRMATR1. It is 0 after load and -1 after a failed
    ''' choice, and INCLUI refuses to run unless it is above 0.
    ''' </summary>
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
    ''' <summary>
    ''' Branch number of the chosen worker. INCLUI pre-fills txNroFilial with it, and IMPRIME passes
    ''' it to the print form.
    ''' </summary>
    Private ihciNroFilial As Short
    ''' <summary>
    ''' External registration number of the chosen worker. It pre-fills txNroMatric on INCLUI and is
    ''' written into every audit line.
    ''' </summary>
    Private lhciNroMatrExterno As Integer
    ''' <summary>
    ''' Grouping code of the chosen registration, used here only when opening the print form.
    ''' </summary>
    Private lhciCodAgrupMatr As String = ""
    Private lhciNroRegistro As Integer

    ''' <summary>
    ''' Edit mask for the municipality code, filled by CR_fGetMascEdicao in Form_Load and then
    ''' applied to txeCodMunIBGE.
    ''' </summary>
    Private CodMnIBGEmask As String = ""
    Private CodMnIBGEformat As String = ""
    ''' <summary>
    ''' True only when RGL_HIST_CONV_INTERM has a dtPrevPgto column. It hides the payment-date
    ''' controls, sets grid column 3 to zero width, limits clearing and validation of txeDtPrevPgto,
    ''' and is copied to oHstCvTI.
    ''' </summary>
    Private IdExCampoDtPrevPgto As Boolean


#Region " CAMPOS INFORMADOS viA PICKLIST"
    ''' <summary>
    ''' Sets up PL1 for the field picked by Index and opens it with Ativa. The choice comes back
    ''' through PL1_Change, which uses the same index to decide which text box to fill.
    ''' </summary>
    Private Sub cmdPLst1_Click(ByRef Index As Short)
        Dim PL_Sql As String
        Dim PL_SqlAux As String

        PL_Sql = ""
        PL_SqlAux = ""

        ' Storing the index on PL1 is what lets PL1_Change tell which button opened the list.
        PL1.Indice = Index

        Select Case Index
            Case 0
                PL1.Tipo = crEnumTipoPickList.crTipoTabela           'Tabela
                PL1.Titulo = "Jornadas de Trabalho"
                PL1.TituloCol1 = "Cód. Horário"
                PL1.TituloCol2 = "Denominação Horário"
                PL1.TituloCol3 = "Cód. Jornada"
                PL1.Campo1 = "CodHorario"
                PL1.Campo2 = "descJornada"
                PL1.Campo3 = "codJornada"

                'Retorna o código do horario contratual atualmente vigente
                '-----------------------------------------------------------
                PL_SqlAux = CR77Lib.oModObj.CR_f76GetCodHorario(lhciCodPessoa)

                ' For table picklists, Sql holds the table name followed by its WHERE clause.
                ' Replace doubles any single quote so each value stays inside its SQL literal.
                PL_Sql = "ESO_S1050_TAB_HORARIO"
                PL_Sql = PL_Sql & " WHERE CodEmpresa = '" & Replace(CR77LibLogin.HSIS.CodEmpresa, "'", "''") & "'"
                PL_Sql = PL_Sql & " AND CodHorario = '" & Replace(PL_SqlAux, "'", "''") & "'"
                PL_Sql = PL_Sql & " AND Exportado = 'S'"
                PL_Sql = PL_Sql & " AND nroRecibo Is not Null"
                ' The empty-string test on nroRecibo is added only when BDClasse is not 1; with
                ' BDClasse 1, only the null test applies.
                If CR77LibLogin.HSIS.BDClasse <> 1 Then
                    PL_Sql = PL_Sql & " AND nroRecibo <> '' "
                End If

                PL1.Sql = PL_Sql
                PL1.SqlOrdCod = "ORDER BY codJornada ASC"
            Case 1
                PL1.Tipo = crEnumTipoPickList.crTipoTabela
                PL1.Titulo = "Jornadas de Trabalho"
                PL1.TituloCol1 = "Cód. Horário"
                PL1.TituloCol2 = "Denominação Horário"
                PL1.TituloCol3 = "Cód. Jornada"
                PL1.Campo1 = "CodHorario"
                PL1.Campo2 = "descJornada"
                PL1.Campo3 = "codJornada"

                'Retorna apenas jornadas atualmente vigentes
                '-----------------------------------------------------------------------
                PL_SqlAux = CR77Lib.oModObj.CR_f76GetCodHorario(lhciCodPessoa)

                ' Same filter as case 0: exported rows with a receipt number, for the current
                ' company and the person's schedule code.
                PL_Sql = "ESO_S1050_TAB_HORARIO"
                PL_Sql = PL_Sql & " WHERE CodEmpresa = '" & Replace(CR77LibLogin.HSIS.CodEmpresa, "'", "''") & "'"
                PL_Sql = PL_Sql & " AND CodHorario = '" & Replace(PL_SqlAux, "'", "''") & "'"
                PL_Sql = PL_Sql & " AND Exportado = 'S'"
                PL_Sql = PL_Sql & " AND nroRecibo Is not Null"
                If CR77LibLogin.HSIS.BDClasse <> 1 Then
                    PL_Sql = PL_Sql & " AND nroRecibo <> '' "
                End If

                PL1.Sql = PL_Sql
                PL1.SqlOrdCod = "ORDER BY codJornada ASC"
            Case 2
                PL1.Tipo = crEnumTipoPickList.crTipoTabela           'Tabela
                PL1.Titulo = "Empresas"
                PL1.Campo1 = "empCodEmpresa"
                PL1.Campo2 = "empRazaoSocial"
                PL1.Sql = "EMPRESA"
                PL1.SqlOrdCod = "ORDER BY empCodEmpresa ASC"
                PL1.SqlOrdAlfa = "ORDER BY empRazaoSocial ASC"
            Case 3
                PL1.Tipo = crEnumTipoPickList.crTipoTabela
                PL1.Titulo = "Filiais"
                PL1.Campo1 = "filNroFilial"
                PL1.Campo2 = "filNomeFilial"
                ' The branch list is filtered by whatever txCodEmpresa holds at the moment, so the
                ' company has to be set first. Rows with filHabilitado null or 0 are kept.
                PL1.Sql = "FILIAL WHERE filCodEmpresa='" & Replace(txCodEmpresa.Text, "'", "''") & "' AND (filHabilitado Is Null OR filHabilitado = 0)"
                PL1.SqlOrdCod = "ORDER BY filNroFilial ASC"
                PL1.SqlOrdAlfa = "ORDER BY filNomeFilial ASC"
            Case 4
                ' Character-type lists get only a title and a table name. Their code and
                ' description come back as Retorno1 and Retorno2.
                PL1.Tipo = crEnumTipoPickList.crTipoCarac           'Carac
                PL1.Titulo = "Tipos de Logradouros"
                PL1.Sql = "TPLOGRAD"
            Case 5
                PL1.Tipo = crEnumTipoPickList.crTipoCarac           'Carac
                PL1.Titulo = "Estados"
                PL1.Sql = "ESTADO"
        End Select
        PL1.Ativa()

    End Sub
#End Region

    ''' <summary>
    ''' Option 1 enables the address frame. Options 0 and 2 empty every address field and disable
    ''' the frame, so a record saved with those options carries a blank address.
    ''' </summary>
    Private Sub opIndLocTrab_Click(ByRef Index As Short)
        Select Case Index
            Case 1
                frLocalTrabalho.Enabled = True
            Case Else
                txESCodTpLograd.Text = ""
                txESDenTpLograd.Text = ""
                txEndRua.Text = ""
                txEndNumero.Text = ""
                txEndComplem.Text = ""
                txEndBairro.Text = ""
                txEndCidade.Text = ""
                txEndEstado.Text = ""
                txeEndCep.Text = ""
                txeCodMunIBGE.Text = ""
                frLocalTrabalho.Enabled = False
        End Select
    End Sub


    ''' <summary>
    ''' Every _Change handler follows this pattern: a user edit sets the toolbar string 2221102,
    ''' while a fill done by code under fLoading leaves the toolbar alone.
    ''' </summary>
    Private Sub txCodHorContrat_Change() Handles txCodHorContrat.Change

        If Not fLoading Then
            CRTBAR1.CR_SetBarra("2221102")
        End If

    End Sub

    ''' <summary>
    ''' Passes control errors to CR_ExibeErros with style 16; the returned value is not used.
    ''' </summary>
    Private Sub CRMATR1_Erro(ByVal CodErro As Integer, ByVal Descricao As String, ByVal Onde As String, ByVal Tipo As Short) Handles CRMATR1.Erro
        Dim iRetorno As Short

        iRetorno = CR77Lib.oErr.CR_ExibeErros(CodErro, Descricao, 16, Onde, Tipo)

    End Sub

    ''' <summary>
    ''' A true Status stores the chosen person, registration, grouping and branch, then reloads the
    ''' grid. A false Status empties the grid, resets the ids and starts the selection control
    ''' again.
    ''' </summary>
    Private Sub CRMATR1_Resposta(ByVal Status As Boolean) Handles CRMATR1.Resposta

        ' Processes pending window messages before the grid is rebuilt or cleared.
        VB6Methods.DoEvents6()

        If Status Then

            lhciCodPessoa = CRMATR1.CR_oCodPessoa
            lhciNroMatrExterno = CRMATR1.CR_oMatricula
            lhciCodAgrupMatr = CRMATR1.CR_oCodAgrupMatr
            ihciNroFilial = CRMATR1.CR_oNroFilial

            'Mostra o Grid de Jornadas
            '-------------------------
            sMostraGrid()
        Else
            Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass

            'Limpa o Grid de Jornadas
            '------------------------
            grCot.Rows = 1
            grCot.Rows = CInt(grCot.Height / 230)

            ' -1 marks the absence of a worker. INCLUI checks for a value above 0, and CANCELA
            ' uses the same test to choose the toolbar string.
            lhciCodPessoa = -1
            lhciNroMatrExterno = -1
            ihciNroFilial = 0

            CRTBAR1.CR_SetBarra("2222201")

            ' Resets the Candidato setting before the control is restarted; the start result is
            ' not checked here.
            CRLibMatric.MATRIC.Candidato = 0
            Dim iRetorno As Short
            iRetorno = CRLibMatric.CR_fStartMATRIC(CRMATR1)
            Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        End If

    End Sub

    ''' <summary>
    ''' The order matters: the database connection and the dtPrevPgto check come before the grid
    ''' setup, because the grid's column 3 width depends on that flag. The selection control is
    ''' started last.
    ''' </summary>
    Private Sub Form_Load() Handles MyBase.Load
        CR77Lib.setaHelpContextID(Me)
        Me.Icon = CR77LibView.FMDI.Icon

        ' Privilege string of the current user, passed to CR_f76ChecaUsrPriv before each modify,
        ' delete or print action.
        lsUsrPrivInd = A_ADM.A_Priv.HistCTraInt
        CRTBAR1.CR_SetBarra("2222202")

        lhciCodPessoa = 0

        Me.Left = 45
        Me.Top = 45

        With oHstCvTI
            .BDConexao = CR77LibLogin.HSIS.BDConexao
            .BDClasse = CR77LibLogin.HSIS.BDClasse
        End With
        With PL1
            .DBClasse = CR77LibLogin.HSIS.BDClasse
            .DBConexao = CR77LibLogin.HSIS.BDConexao
        End With

        IdExCampoDtPrevPgto = False
        ' Asks whether the column exists. The answer decides whether the payment-date frame and
        ' field stay visible, and it is handed to oHstCvTI.
        IdExCampoDtPrevPgto = CR77Lib.oModObj.CR_f77ExisteColunaTabela("RGL_HIST_CONV_INTERM", "dtPrevPgto")
        If Not IdExCampoDtPrevPgto Then
            frDtPrevPgto.Visible = False
            txeDtPrevPgto.Visible = False
        End If
        With oHstCvTI
            .IdExCampoDtPrevPgto = IdExCampoDtPrevPgto
        End With


        ' Any result from CR_fGetMascEdicao above 0 is treated as a missing mask. A message is
        ' shown and the rest of the load is skipped.
        fLoading = True

        If CR77Lib.oModObj.CR_fGetMascEdicao(12, "global", CodMnIBGEmask, CodMnIBGEformat) > 0 Then
            VB6Methods.MsgBox6("Não há máscara de edição para o código do município (IBGE)!", MsgBoxStyle.Critical, "Crítica")
            Exit Sub
        End If
        txeCodMunIBGE.Mask = CodMnIBGEmask

        fLoading = False

        'grCot
        '-----------------------------------------------------------
        grCot.Cols = 13
        grCot.Rows = CInt(grCot.Height / 230)
        grCot.set_FixedAlignment(0, 4)
        grCot.set_FixedAlignment(1, 4)
        grCot.set_FixedAlignment(2, 4)
        grCot.set_FixedAlignment(3, 4)
        grCot.set_FixedAlignment(4, 4)
        grCot.set_FixedAlignment(5, 4)
        grCot.set_FixedAlignment(6, 4)
        grCot.set_FixedAlignment(7, 4)
        grCot.set_FixedAlignment(8, 4)
        grCot.set_FixedAlignment(9, 4)
        grCot.set_FixedAlignment(10, 4)
        grCot.set_FixedAlignment(11, 4)
        grCot.set_FixedAlignment(12, 4)
        grCot.set_ColWidth(0, 3500)
        grCot.set_ColWidth(1, 1200)
        grCot.set_ColWidth(2, 1200)
        If Not IdExCampoDtPrevPgto Then
            ' A zero width hides the payment-date column when the table lacks it, while the column
            ' index stays the same for sMostraGrid.
            grCot.set_ColWidth(3, 0)
        Else
            grCot.set_ColWidth(3, 1200)
        End If
        grCot.set_ColWidth(4, 3000)
        grCot.set_ColWidth(5, 1500)
        grCot.set_ColWidth(6, 3000)
        grCot.set_ColWidth(7, 1500)
        grCot.set_ColWidth(8, 1500)
        grCot.set_ColWidth(9, 700)
        grCot.set_ColWidth(10, 700)
        grCot.set_ColWidth(11, 1300)
        grCot.set_ColWidth(12, 1300)

        grCot.Row = 0
        grCot.Col = 0
        grCot.Text = "Código Convocação"
        grCot.Col = 1
        grCot.Text = "Data Início"
        grCot.Col = 2
        grCot.Text = "Data Fim"
        grCot.Col = 3
        grCot.Text = "Dt.Prev.Pgto."
        grCot.Col = 4
        grCot.Text = "Código Jornada"
        grCot.Col = 5
        grCot.Text = "Desc. Jornada"
        grCot.Col = 6
        grCot.Text = "Ind.Local Trab."
        grCot.Col = 7
        grCot.Text = "Local Trabalho"
        grCot.Col = 8
        grCot.Text = "Habilitado"
        grCot.Col = 9
        grCot.Text = "Empresa"
        grCot.Col = 10
        grCot.Text = "Filial"
        grCot.Col = 11
        grCot.Text = "Matrícula"
        grCot.Col = 12
        grCot.Text = "Nro. Registro"

        ' The selection control is restricted to active registers, employee persons and last
        ' situation confirmed, with selection allowed. If it cannot start, the form is unloaded.
        With CRLibMatric.MATRIC
            .Cadastro = crEnumTipoCadastro.Cad_Ativo
            .Pessoa = crEnumTipoPessoa.Pessoa_emp
            .Situacao = crEnumUltimaSituacao.Ult_Confirmada
            .PermiteSelecao = True
        End With

        If Not CRLibMatric.CR_fStartMATRIC(CRMATR1) Then
            VB6Methods.Unload6(Me)
        End If
    End Sub

    Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
        On Error Resume Next

    End Sub

    ''' <summary>
    ''' Reads column 0 of the clicked row. An empty row, past the data, clicks the next-record
    ''' toolbar button instead of choosing a call-up.
    ''' </summary>
    Private Sub grCot_Click() Handles grCot.Click

        Dim iLinha As Short

        With grCot
            .Col = 0
            If Trim(.Text) = "" Then
                CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crBotPrxReg)
                Exit Sub
            End If
            ' Putting the code into txCodConv is what makes EDITA and EXCLUI work on this call-up.
            ' The Change event it fires sets a toolbar string that the next SetBarra replaces.
            txCodConv.Text = .Text
            .Col = 0
            ' Selecting from column 0 to the last column highlights the whole row.
            .ColSel = .Cols - 1
        End With
        CRTBAR1.CR_SetBarra("1112101")
        ' Locks the worker selection while a call-up of that worker is chosen; CANCELA unlocks it.
        CRMATR1.CR_iBloqueado = True

    End Sub

    ''' <summary>
    ''' Checks the modify privilege before anything else, then picks the row the same way as a
    ''' single click. It then presses the toolbar's modify button, so the chosen call-up opens for
    ''' editing.
    ''' </summary>
    Private Sub grCot_DblClick() Handles grCot.DblClick
        Dim iLinha As Short

        If Not CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crPrivModifica, 0) Then Exit Sub

        With grCot
            .Col = 0
            If Trim(.Text) = "" Then
                CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crBotPrxReg)
                Exit Sub
            End If
            txCodConv.Text = .Text
            .Col = 0
            .ColSel = .Cols - 1
        End With

        CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crBotModifica)
        CRMATR1.CR_iBloqueado = True

    End Sub

    ''' <summary>
    ''' A false Status clears only the fields of lists 4 and 5. The other fields keep their values,
    ''' and the pointer is reset in both paths.
    ''' </summary>
    Private Sub PL1_Change(ByVal Indice As Short, ByVal Status As Boolean) Handles PL1.Change

        If Not Status Then
            Select Case Indice
                Case 4
                    txESCodTpLograd.Text = ""
                    txESDenTpLograd.Text = ""
                Case 5
                    txEndEstado.Text = ""
            End Select
            Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
            Exit Sub
        End If

        Select Case Indice
            Case 0
                ' Retorno3 is the third column of the list, so case 0 takes its value into the
                ' schedule code field.
                txCodHorContrat.Text = CStr(PL1.Retorno3)
            Case 1
                ' Inclusão de três espaços unidos em um único separador para melhor visualização
                txDscJornada.AppendText("   " & PL1.Retorno3)

            ' Company code is taken from the first column; this value drives the branch filter in
            ' list 3.
            Case 2
                txCodEmpresa.Text = CStr(PL1.Retorno1)
            Case 3
                txNroFilial.Text = CStr(PL1.Retorno1)
            Case 4
                txESCodTpLograd.Text = CStr(PL1.Retorno1)
                txESDenTpLograd.Text = CStr(PL1.Retorno2)
            Case 5
                txEndEstado.Text = CStr(PL1.Retorno1)
        End Select
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault

    End Sub

    ''' <summary>
    ''' Shows picklist errors with the location set to Picklist.
    ''' </summary>
    Private Sub PL1_TrapError(ByVal Tipo As Short, ByVal CodErro As Integer, ByVal Descricao As String, ByVal OndeOcorreu As String) Handles PL1.TrapError
        Dim iRetorno As Short

        iRetorno = CR77Lib.oErr.CR_ExibeErros(CodErro, Descricao, 16, "Picklist", Tipo)
    End Sub


    ''' <summary>
    ''' Changing the company also changes which branches list 3 offers.
    ''' </summary>
    Private Sub txCodEmpresa_Change() Handles txCodEmpresa.Change

        If Not fLoading Then
            CRTBAR1.CR_SetBarra("2221102")
        End If

    End Sub

    Private Sub txCodConv_Change() Handles txCodConv.Change

        If Not fLoading Then
            CRTBAR1.CR_SetBarra("2221102")
        End If

    End Sub

    Private Sub txeCodMunIBGE_Change() Handles txeCodMunIBGE.Change

        If Not fLoading Then
            CRTBAR1.CR_SetBarra("2221102")
        End If

    End Sub

    ''' <summary>
    ''' The dates are checked only on SALVA: both must be valid dates and the end may not come
    ''' before the start.
    ''' </summary>
    Private Sub txeDataFim_Change() Handles txeDataFim.Change

        If Not fLoading Then
            CRTBAR1.CR_SetBarra("2221102")
        End If

    End Sub

    Private Sub txeDataInicio_Change() Handles txeDataInicio.Change

        If Not fLoading Then
            CRTBAR1.CR_SetBarra("2221102")
        End If

    End Sub

    Private Sub txDscJornada_Change() Handles txDscJornada.Change

        If Not fLoading Then
            CRTBAR1.CR_SetBarra("2221102")
        End If

    End Sub

    ''' <summary>
    ''' The field is hidden when the dtPrevPgto column is missing, so this handler then only fires
    ''' on clears done by code.
    ''' </summary>
    Private Sub txeDtPrevPgto_Change() Handles txeDtPrevPgto.Change

        If Not fLoading Then
            CRTBAR1.CR_SetBarra("2221102")
        End If

    End Sub

    Private Sub txeEndCep_Change() Handles txeEndCep.Change

        If Not fLoading Then
            CRTBAR1.CR_SetBarra("2221102")
        End If

    End Sub

    ''' <summary>
    ''' Enter (key 13) looks up an address from the street text and the CEP value. On success it
    ''' fills the street type and its description, street, district, city, state and IBGE code; on
    ''' failure the fields stay as they were.
    ''' </summary>
    Private Sub txeEndCep_KeyDown(ByRef KeyCode As Short, ByRef Shift As Short) Handles txeEndCep.KeyDown

        If KeyCode <> 13 Then Exit Sub
        If CR77Lib.CR_f77BuscaLogradouro((txEndRua.Text), CStr(CRLib80.CRBiblioteca.GetTextBoxValue(txeEndCep)), CR77Lib.I_LogrCep) Then
            txESCodTpLograd.Text = CR77Lib.I_LogrCep.TpLogr
            txESDenTpLograd.Text = CR77Lib.oModObj.CR_fGetDescrCarac("TPLOGRAD", txESCodTpLograd.Text)
            txEndRua.Text = CR77Lib.I_LogrCep.NoLogr
            txEndBairro.Text = CR77Lib.I_LogrCep.Bairro
            txEndCidade.Text = CR77Lib.I_LogrCep.Cidade
            txEndEstado.Text = CR77Lib.I_LogrCep.UnidFed
            txeCodMunIBGE.Text = CR77Lib.I_LogrCep.CodMun
        End If

    End Sub

    Private Sub txEndBairro_Change() Handles txEndBairro.Change

        If Not fLoading Then
            CRTBAR1.CR_SetBarra("2221102")
        End If

    End Sub

    Private Sub txEndCidade_Change() Handles txEndCidade.Change

        If Not fLoading Then
            CRTBAR1.CR_SetBarra("2221102")
        End If

    End Sub

    Private Sub txEndComplem_Change() Handles txEndComplem.Change

        If Not fLoading Then
            CRTBAR1.CR_SetBarra("2221102")
        End If

    End Sub

    Private Sub txEndEstado_Change() Handles txEndEstado.Change

        If Not fLoading Then
            CRTBAR1.CR_SetBarra("2221102")
        End If

    End Sub

    ''' <summary>
    ''' Enter uppercases a non-empty state and checks it against the ESTADO table. An unknown state
    ''' shows message 24 and returns focus to the field; an empty one is not checked.
    ''' </summary>
    Private Sub txEndEstado_KeyDown(ByRef KeyCode As Short, ByRef Shift As Short) Handles txEndEstado.KeyDown

        If KeyCode <> 13 Then Exit Sub
        If Trim(txEndEstado.Text) <> "" Then
            txEndEstado.Text = UCase(txEndEstado.Text)
            If CR77Lib.oModObj.CR_fGetDescrCarac("ESTADO", txEndEstado.Text) = "" Then
                CR77Lib.oErr.CR_Msg(24, 64, "Crítica")
                txEndEstado.SetFocus()
                Exit Sub
            End If
        End If

    End Sub

    Private Sub txEndNumero_Change() Handles txEndNumero.Change

        If Not fLoading Then
            CRTBAR1.CR_SetBarra("2221102")
        End If

    End Sub

    Private Sub txEndRua_Change() Handles txEndRua.Change

        If Not fLoading Then
            CRTBAR1.CR_SetBarra("2221102")
        End If

    End Sub

    Private Sub txESCodTpLograd_Change() Handles txESCodTpLograd.Change

        If Not fLoading Then
            CRTBAR1.CR_SetBarra("2221102")
        End If

    End Sub

    Private Sub txESCodTpLograd_KeyDown(ByRef KeyCode As Short, ByRef Shift As Short) Handles txESCodTpLograd.KeyDown
        Dim sDenoTpLog As String

        sDenoTpLog = ""
        If KeyCode <> 13 Then Exit Sub
        If Trim(txESCodTpLograd.Text) <> "" Then
            ' Right-aligns the code to two characters: 5 becomes 05, 12 stays 12, and 123 becomes
            ' 23, since only the last two characters of the padded text are kept.
            txESCodTpLograd.Text = VB.Right("0" + txESCodTpLograd.Text, 2)
            sDenoTpLog = CR77Lib.oModObj.CR_fGetDescrCarac("TPLOGRAD", txESCodTpLograd.Text)
            ' An empty description means the code is not in TPLOGRAD, so the description field is
            ' left unchanged.
            If sDenoTpLog = "" Then
                CR77Lib.oErr.CR_Msg(24, 64, "Crítica")
                txESCodTpLograd.SetFocus()
                Exit Sub
            End If
            txESDenTpLograd.Text = sDenoTpLog
        End If

    End Sub

    Private Sub txESDenTpLograd_Change() Handles txESDenTpLograd.Change

        If Not fLoading Then
            CRTBAR1.CR_SetBarra("2221102")
        End If

    End Sub

    Private Sub txNroFilial_Change() Handles txNroFilial.Change

        If Not fLoading Then
            CRTBAR1.CR_SetBarra("2221102")
        End If

    End Sub

    Private Sub txNroMatric_Change() Handles txNroMatric.Change

        If Not fLoading Then
            CRTBAR1.CR_SetBarra("2221102")
        End If

    End Sub

    Private Sub txNroRegistro_Change() Handles txNroRegistro.Change

        If Not fLoading Then
            CRTBAR1.CR_SetBarra("2221102")
        End If

    End Sub

    ''' <summary>
    ''' Empties every edit field but the company code, which INCLUI and EDITA set again. Callers
    ''' wrap it in fLoading so the clears do not reset the toolbar.
    ''' </summary>
    Private Sub sLimpaTela()

        txCodConv.Text = ""
        txeDataInicio.Text = ""
        txeDataFim.Text = ""
        txCodHorContrat.Text = ""
        txDscJornada.Text = ""
        txNroFilial.Text = ""
        txNroMatric.Text = ""
        txNroRegistro.Text = ""

        opIndLocTrab(0).Value = True

        txESCodTpLograd.Text = ""
        txESDenTpLograd.Text = ""
        txEndRua.Text = ""
        txEndNumero.Text = ""
        txEndComplem.Text = ""
        txEndBairro.Text = ""
        txEndCidade.Text = ""
        txEndEstado.Text = ""
        txeEndCep.Text = ""
        txeCodMunIBGE.Text = ""

        ' The payment date is only cleared when its column exists, matching its visibility.
        If IdExCampoDtPrevPgto Then
            txeDtPrevPgto.Text = ""
        End If

        chkHabilitado.Value = VBLibrary.VBRUN.CheckBoxConstants.vbUnchecked


    End Sub


    ''' <summary>
    ''' Rebuilds the grid from oHstCvTI: it asks for every call-up of the current person, then
    ''' writes one row per record while Retorno stays 0, calling LeProximo after each row. A first
    ''' Retorno other than 0 leaves the grid empty. Errors are shown and then jump to Final, so the
    ''' pointer is always restored.
    ''' </summary>
    Private Sub sMostraGrid()
        Dim i As Short

        On Error GoTo Trata_Erro

        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass

        'Limpa o Grid de Jornadas
        '------------------------
        With grCot
            .Rows = 1
            ' Same clearing as in CRMATR1_Resposta, here with a divisor of 235, so a height of
            ' 2350 gives 10 rows.
            .Rows = CInt(.Height / 235)
        End With

        With oHstCvTI

            .CodPessoa = lhciCodPessoa

            ' TotalSet True lists all call-ups for CodPessoa. EDITA sets it to False together with
            ' CodConv to fetch a single record.
            .TotalSet = True    'Leitura integral do arquivo

            'Monta set de dados dos trabalhadores
            '----------------------------------------
            .MontaSet()

            If .Retorno <> 0 Then
                CRTBAR1.CR_SetBarra("1222201")
                GoTo Final
            End If

            i = 1

            Do While .Retorno = 0
                grCot.Row = i
                grCot.Col = 0
                grCot.set_ColAlignment(0, 5)
                grCot.Text = .CodConv

                grCot.Col = 1
                grCot.set_ColAlignment(1, 4)
                grCot.Text = VB6Methods.Format6(.DataInicio, "dd/mm/yyyy", 0, 0)

                grCot.Col = 2
                grCot.set_ColAlignment(2, 4)
                grCot.Text = VB6Methods.Format6(.DataFinal, "dd/mm/yyyy", 0, 0)

                'Dt.Prev.Pgto.
                grCot.Col = 3
                grCot.set_ColAlignment(3, 4)
                grCot.Text = VB6Methods.Format6(.DtPrevPgto, "dd/mm/yyyy", 0, 0)

                grCot.Col = 4
                grCot.set_ColAlignment(4, 5)

                grCot.Text = .CodHorContrat

                grCot.Col = 5
                grCot.set_ColAlignment(5, 5)
                ' The description is not shown in the grid, only the marker text, and only when
                ' the first of its four parts is non-empty.
                grCot.Text = If(.DscJornada1 <> "", "Duplo Clique", "")

                grCot.Col = 6
                grCot.set_ColAlignment(6, 5)
                ' Values 0, 1 and 2 match the three option buttons; any other value leaves the
                ' cell blank.
                If .LocTrabIndLocal = 0 Then
                    grCot.Text = "Estab.Empregador"
                ElseIf .LocTrabIndLocal = 1 Then
                    grCot.Text = "Um Local Externo"
                ElseIf .LocTrabIndLocal = 2 Then
                    grCot.Text = "Mais de Um Local"
                Else
                    grCot.Text = ""
                End If

                grCot.Col = 7
                grCot.set_ColAlignment(7, 5)
                ' Only option 1 has an address, so only that row gets the marker.
                If .LocTrabIndLocal = 1 Then
                    grCot.Text = "Duplo Clique"
                Else
                    grCot.Text = ""
                End If

                'Habilitado
                grCot.Col = 8
                grCot.set_ColAlignment(8, 5)
                ' A stored 0 shows Sim and any other value shows Não.
                If .Habilitado = 0 Then
                    grCot.Text = "Sim"
                Else
                    grCot.Text = "Não"
                End If

                grCot.Col = 9
                grCot.set_ColAlignment(9, 5)
                grCot.Text = .CodEmpresa

                grCot.Col = 10
                grCot.set_ColAlignment(10, 5)
                grCot.Text = CStr(.NroFilial)

                grCot.Col = 11
                grCot.set_ColAlignment(11, 5)
                grCot.Text = CStr(.NroMatrExterno)

                grCot.Col = 12
                grCot.set_ColAlignment(12, 5)
                grCot.Text = CStr(.NroRegistro)

                ' i is the next row to fill. When it passes the last index, one row is added: with
                ' 10 rows (0 to 9), filling row 9 makes i 10, so Rows becomes 11.
                i = i + 1
                If i > grCot.Rows - 1 Then
                    grCot.Rows = i + 1
                End If

                .LeProximo()

                ' Lets the window repaint between records while a long list loads.
                VB6Methods.DoEvents6()
            Loop

            CRTBAR1.CR_SetBarra("1222201")
        End With 'oHistCVTI

Final:
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault

        Exit Sub
' Shows the error with location Exibição da Tela, then resumes at Final to restore the pointer.
Trata_Erro:
        Dim iRetorno As Short

        iRetorno = CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Exibição da Tela", 0)

        Resume Final

    End Sub


    ''' <summary>
    ''' The call-ups of the chosen worker (RGL_HIST_CONV_INTERM through o77HistConvInterm): INCLUI
    ''' opens the edit frame for a new one, EDITA loads the one chosen in the grid, SALVA writes it
    ''' (iModoEdicao 1 inserts, 0 updates), EXCLUI deletes it, CANCELA closes the frame, IMPRIME opens the print dialog. Joined by
    ''' the AddHandler in the designer.
    ''' </summary>
    Private Sub CRTBAR1_Clicado(ByVal Button As VB6Button)
        Dim i As Short
        Dim sJornada As String
        On Error GoTo Trata_Erro

        ' The button's Key picks the action; an unknown key does nothing and falls through to
        ' Final.
        Select Case Button.Key
            Case "SAI"
                VB6Methods.Unload6(Me)
                Exit Sub

            Case "INCLUI"
                ' Needs a chosen worker and the modify privilege. Fields are cleared and
                ' pre-filled under fLoading so the toolbar is not reset; company comes from the
                ' login, branch and registration from the worker.
                If lhciCodPessoa <= 0 Then Exit Sub
                If Not CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crPrivModifica, 0) Then Exit Sub
                fLoading = True
                sLimpaTela()
                txCodEmpresa.Text = CR77LibLogin.HSIS.CodEmpresa
                txNroFilial.Text = CStr(ihciNroFilial)
                txNroMatric.Text = CStr(lhciNroMatrExterno)
                fLoading = False
                ' The code can be typed only when inserting; iModoEdicao 1 makes Salva insert.
                txCodConv.Enabled = True
                iModoEdicao = 1
                frEdicao.Text = "Inclusão"
                frEdicao.Visible = True
                CRMATR1.CR_iBloqueado = True
                CRTBAR1.CR_SetBarra("2222102")

            Case "EDITA"
                ' Works on the code left in txCodConv by a grid click. The single record is read
                ' again from the database, and a Retorno other than 0 ends the action without
                ' opening the frame.
                If Trim(txCodConv.Text) = "" Then Exit Sub
                If Not CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crPrivModifica, 0) Then Exit Sub
                With oHstCvTI
                    .CodPessoa = lhciCodPessoa
                    .CodConv = Trim(txCodConv.Text)
                    .TotalSet = False
                    .MontaSet()
                    If .Retorno <> 0 Then Exit Sub
                    fLoading = True
                    sLimpaTela()
                    txCodConv.Text = .CodConv
                    txeDataInicio.Text = VB6Methods.Format6(.DataInicio, "dd/mm/yyyy", 0, 0)
                    txeDataFim.Text = VB6Methods.Format6(.DataFinal, "dd/mm/yyyy", 0, 0)
                    txeDtPrevPgto.Text = VB6Methods.Format6(.DtPrevPgto, "dd/mm/yyyy", 0, 0)
                    txCodHorContrat.Text = .CodHorContrat
                    ' The four stored parts are joined back into one text, reversing the
                    ' 250-character split done in SALVA.
                    txDscJornada.Text = .DscJornada1 & .DscJornada2 & .DscJornada3 & .DscJornada4
                    ' The stored indicator is used directly as the index into the option array.
                    opIndLocTrab(.LocTrabIndLocal).Value = True
                    txESCodTpLograd.Text = .LocTrabTpLograd
                    txESDenTpLograd.Text = CR77Lib.oModObj.CR_fGetDescrCarac("TPLOGRAD", .LocTrabTpLograd)
                    txEndRua.Text = .LocTrabDscLograd
                    txEndNumero.Text = .LocTrabNrLograd
                    txEndComplem.Text = .LocTrabComplem
                    txEndBairro.Text = .LocTrabBairro
                    txEndCidade.Text = .LocTrabCidade
                    txEndEstado.Text = .LocTrabUF
                    txeEndCep.Text = .LocTrabCEP
                    txeCodMunIBGE.Text = .LocTrabCodMunic
                    ' Habilitado 0 leaves the box unchecked and any other value checks it; SALVA
                    ' writes the box value back.
                    chkHabilitado.Value = If(.Habilitado = 0, 0, 1)
                    txCodEmpresa.Text = .CodEmpresa
                    txNroFilial.Text = CStr(.NroFilial)
                    txNroMatric.Text = CStr(.NroMatrExterno)
                    txNroRegistro.Text = CStr(.NroRegistro)
                    fLoading = False
                End With
                ' The code is locked when editing because, together with CodPessoa, it identifies
                ' the record being updated.
                txCodConv.Enabled = False
                iModoEdicao = 0
                frEdicao.Text = "Edição"
                frEdicao.Visible = True
                CRTBAR1.CR_SetBarra("2222102")

            Case "EXCLUI"
                ' Needs a chosen code and the delete privilege. Message 12 asks for confirmation
                ' with No as the default, and only a Yes goes on to Exclui.
                If Trim(txCodConv.Text) = "" Then Exit Sub
                If Not CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crPrivExclui, 0) Then Exit Sub
                If CR77Lib.oErr.CR_ExibeErros(12, "", vbQuestion + vbYesNo + vbDefaultButton2, "Confirmação", 1) = vbNo Then Exit Sub
                With oHstCvTI
                    .CodPessoa = lhciCodPessoa
                    .CodConv = Trim(txCodConv.Text)
                    .Exclui()
                    ' On success, the deletion is audited, the frame is closed through the cancel
                    ' button and the grid is reloaded. Any other Retorno leaves the screen as it
                    ' was.
                    If .Retorno = 0 Then
                        CR77Lib.oAudit.CR_Registra("Hist. Conv. Trab. Intermitente/Exclui/Matr: " & lhciNroMatrExterno & " - " & txCodConv.Text)
                        CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crTBCancela)
                        sMostraGrid()
                    End If
                End With

            Case "SALVA"
                If Not CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crPrivModifica, 0) Then Exit Sub
                ' The checks run in order and each one stops at its first failure: privilege,
                ' code, both dates, period order, then the optional payment date.
                If Trim(txCodConv.Text) = "" Then
                    CR77Lib.oErr.CR_Msg(13, 64, "Crítica")
                    txCodConv.SetFocus()
                    Exit Sub
                End If
                ' The period is required and may not end before it starts; the payment forecast is optional.
                If Not VB6Methods.IsDate6(txeDataInicio.FormattedText) Or Not VB6Methods.IsDate6(txeDataFim.FormattedText) Then
                    CR77Lib.oErr.CR_Msg(22, 64, "Crítica")
                    txeDataInicio.SetFocus()
                    Exit Sub
                End If
                ' An end date one day before the start is refused with message 238; an end equal
                ' to the start is accepted.
                If CDate(txeDataFim.FormattedText) < CDate(txeDataInicio.FormattedText) Then
                    CR77Lib.oErr.CR_Msg(238, 16, "Crítica")
                    txeDataFim.SetFocus()
                    Exit Sub
                End If
                ' The payment date is checked only when its column exists and the field is not
                ' empty.
                If IdExCampoDtPrevPgto And CRLib80.CRBiblioteca.GetTextBoxValue(txeDtPrevPgto) <> "" And Not VB6Methods.IsDate6(txeDtPrevPgto.FormattedText) Then
                    CR77Lib.oErr.CR_Msg(22, 64, "Crítica")
                    txeDtPrevPgto.SetFocus()
                    Exit Sub
                End If
                Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
                sJornada = txDscJornada.Text
                With oHstCvTI
                    .CodPessoa = lhciCodPessoa
                    .CodConv = Trim(txCodConv.Text)
                    .DataInicio = CDate(txeDataInicio.FormattedText)
                    .DataFinal = CDate(txeDataFim.FormattedText)
                    ' Any text that is not a valid date, including an empty field, is saved as
                    ' DBNull.
                    .DtPrevPgto = If(VB6Methods.IsDate6(txeDtPrevPgto.FormattedText), CObj(CDate(txeDtPrevPgto.FormattedText)), DBNull.Value)
                    .CodHorContrat = txCodHorContrat.Text
                    ' The description is kept in four parts of 250 characters.
                    .DscJornada1 = Mid(sJornada, 1, 250)
                    .DscJornada2 = Mid(sJornada, 251, 250)
                    .DscJornada3 = Mid(sJornada, 501, 250)
                    .DscJornada4 = Mid(sJornada, 751, 250)
                    ' Takes the index of the checked option button as the location indicator.
                    For i = 0 To 2
                        If opIndLocTrab(i).Value Then .LocTrabIndLocal = i
                    Next i
                    .LocTrabTpLograd = txESCodTpLograd.Text
                    .LocTrabDscLograd = txEndRua.Text
                    .LocTrabNrLograd = txEndNumero.Text
                    .LocTrabComplem = txEndComplem.Text
                    .LocTrabBairro = txEndBairro.Text
                    .LocTrabCidade = txEndCidade.Text
                    .LocTrabUF = txEndEstado.Text
                    .LocTrabCEP = CRLib80.CRBiblioteca.GetTextBoxValue(txeEndCep)
                    .LocTrabCodMunic = CRLib80.CRBiblioteca.GetTextBoxValue(txeCodMunIBGE)
                    .Habilitado = chkHabilitado.Value
                    .CodEmpresa = txCodEmpresa.Text
                    ' Val turns empty or non-numeric text into 0.
                    .NroFilial = Val(txNroFilial.Text)
                    .NroMatrExterno = Val(txNroMatric.Text)
                    .NroRegistro = Val(txNroRegistro.Text)
                    ' Inserts when iModoEdicao is 1 and updates when it is 0.
                    .Salva(iModoEdicao)
                    ' A Retorno above 2 is shown as a message code. Only 0 is audited, closes the
                    ' frame and reloads the grid; a Retorno of 1 or 2 leaves the frame open with
                    ' no message.
                    If .Retorno > 2 Then
                        CR77Lib.oErr.CR_Msg(.Retorno, 16, "Salva")
                    ElseIf .Retorno = 0 Then
                        CR77Lib.oAudit.CR_Registra("Hist. Conv. Trab. Intermitente/" & IIf(iModoEdicao = 1, "Inclui", "Edita") & "/Matr: " & lhciNroMatrExterno & " - " & .CodConv)
                        CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crTBCancela)
                        sMostraGrid()
                    End If
                End With

            Case "CANCELA"
                ' Clears under fLoading, hides the frame, unlocks the worker selection and chooses
                ' the toolbar string by whether a worker is chosen.
                fLoading = True
                sLimpaTela()
                fLoading = False
                txCodConv.Enabled = False
                iModoEdicao = 0
                frEdicao.Visible = False
                CRMATR1.CR_iBloqueado = False
                CRTBAR1.CR_SetBarra(If(lhciCodPessoa > 0, "1222201", "2222201"))

            Case "IMPRIME"
                ' Needs the print privilege and hands the person, branch and grouping to the print
                ' form, which is shown with style 0.
                If Not CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.Impressao, 0) Then Exit Sub
                f77HistoricoConvTrabIntermImp.CR_CodPessoa = lhciCodPessoa
                f77HistoricoConvTrabIntermImp.CR_NroFilial = ihciNroFilial
                f77HistoricoConvTrabIntermImp.CR_CodAgrupamento = lhciCodAgrupMatr
                f77HistoricoConvTrabIntermImp.Show(0, Nothing)
                VB6Methods.DoEvents6()
                Me.Refresh()
        End Select
' Each case that finishes its branch falls through here, so the hourglass set by SALVA is restored
' after saving.
Final:
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Exit Sub
' Shows the error with location Operação, then resumes at Final.
Trata_Erro:
        CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Operação", 0)
        Resume Final
    End Sub
End Class
