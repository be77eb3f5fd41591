Imports VBLibrary

''' <summary>
''' Cadastros > Cadastro de Pessoal: the personnel record of the company. The selector lists and picks
''' a person; the personal data (PESSOA_PESS, PESSOA_FISICA) and the contract and job data
''' (PESSOA_FUNC, PESSOA_FIS_FUNC) are shown, edited and written through the personnel record
''' component (A_ADM.oCadPes), which also gives a new person a code and registration in the chosen
''' branch; EXCLUI removes a person that has no history yet. The dependants (f76CadDependentes) and
''' the candidate data (f76CadCandidato) are the record's parts opened from here.
''' </summary>
Partial Friend Class f77CadBasico
    Inherits VB6Form

    ''' <summary>
    ''' Privilege string read once at load from the first A_ADM.A_Rec entry, or empty when A_Rec is
    ''' Nothing. CR_f76ChecaUsrPriv checks it before INCLUI, EDITA and EXCLUI, so those checks work
    ''' on this stored copy.
    ''' </summary>
    Private lsUsrPrivInd As String = ""
    ''' <summary>
    ''' Code of the person the selector returned. Any value of zero or less means nobody is chosen,
    ''' which blocks EDITA and EXCLUI and disables the dependants and candidate buttons. After a
    ''' successful INCLUI save it takes the code that oCadPes assigned.
    ''' </summary>
    Private lCodPessoa As Integer = -1
    ''' <summary>1 adding a person, 0 editing the chosen one, -1 only showing.</summary>
    Private liModoEdicao As Short = -1

    ''' <summary>
    ''' The combos are filled and the form is put in show mode before the selector is configured and
    ''' started, so nothing can be edited while MATRIC loads. If CR_fStartMATRIC returns False, the
    ''' form unloads itself.
    ''' </summary>
    Private Sub Form_Load() Handles MyBase.Load
        Dim rs As ADODB.Recordset
        CR77Lib.setaHelpContextID(Me)
        Me.Icon = CR77LibView.FMDI.Icon
        Me.Top = 45
        Me.Left = 45
        lsUsrPrivInd = If(A_ADM.A_Rec Is Nothing, "", A_ADM.A_Rec(1).Privilegio) ' COLAB
        CRTBAR1.CR_MostraTitulo(CR77LibLogin.HSIS.MostraTituloTBar)
        CR77Lib.oModObj.CR_sCarregaFiliais(cbFilial, 2)
        ' Only enabled types are listed, meaning tppHabilitado is 0 or NULL. Each entry is "code -
        ' name", and SALVA recovers the code by splitting on " - ", so a code containing that
        ' sequence would be cut short.
        rs = CR77Lib.CR_fConsulta("SELECT tppCodTipoPessoa, tppDenominacao FROM TIPO_PESSOA WHERE tppHabilitado = 0 OR tppHabilitado IS NULL ORDER BY tppCodTipoPessoa")
        Do While Not rs.EOF
            cbTipoPessoa.AddItem(fTextoCampo(rs.Fields(0).Value) & " - " & fTextoCampo(rs.Fields(1).Value))
            rs.MoveNext()
        Loop
        rs.Close()
        ' lCodPessoa is still -1 here, so the toolbar gets the showing-nobody mask.
        sModo(-1)
        With MATRIC
            .Cadastro = crTFAtivos
            .Pessoa = CR_Ambas
            .Situacao = crSitNaoDefinido
            .Candidato = 0
            .PermiteSelecao = True
        End With
        If CR_fStartMATRIC(CRMATR1) = False Then VB6Methods.Unload6(Me)
    End Sub

    ''' <summary>Showing (-1), adding (1) or editing (0): the fields, the parts' buttons and the toolbar follow.</summary>
    Private Sub sModo(ByVal pModo As Short)
        liModoEdicao = pModo
        ' Adding and editing both enable the frames. Locking the selector for either mode keeps
        ' the chosen person from changing under an open edit.
        frPessoal.Enabled = (pModo >= 0)
        frFuncional.Enabled = (pModo >= 0)
        frNovo.Visible = (pModo = 1)
        CRMATR1.CR_iBloqueado = (pModo >= 0)
        ' The parts can only be opened while showing a saved person, never during an edit or with
        ' nobody chosen.
        cmdDependentes.Enabled = (pModo = -1 And lCodPessoa > 0)
        cmdCandidato.Enabled = (pModo = -1 And lCodPessoa > 0)
        If pModo >= 0 Then
            ' One of three toolbar masks is sent: editing, showing a person, or showing nobody.
            CRTBAR1.CR_SetBarra("2221100")
        Else
            CRTBAR1.CR_SetBarra(If(lCodPessoa > 0, "1112200", "1222200"))
        End If
    End Sub

    Private Sub CRMATR1_Erro(ByVal CodErro As Integer, ByVal Descricao As String, ByVal Onde As String, ByVal Tipo As Short) Handles CRMATR1.Erro
        Call CR77Lib.oErr.CR_ExibeErros(CodErro, Descricao, vbCritical, Onde, Tipo)
    End Sub

    ''' <summary>
    ''' Status True loads the chosen person. False clears the screen, resets the candidate filter to
    ''' 0 and restarts the selector. Both branches end in show mode, which also drops any edit in
    ''' progress; SALVA relies on this after CR_SetPessoa.
    ''' </summary>
    Private Sub CRMATR1_Resposta(ByVal Status As Boolean) Handles CRMATR1.Resposta
        If Status Then
            lCodPessoa = CRMATR1.CR_oCodPessoa
            sMostraTela()
        Else
            lCodPessoa = -1
            sLimpaTela()
            MATRIC.Candidato = 0
            CR_fStartMATRIC(CRMATR1)
        End If
        sModo(-1)
    End Sub

    ''' <summary>
    ''' Only text boxes inside the two frames are blanked. The combos keep their selection, and sex
    ''' is reset to option 0, the male option under the mapping in sMostraTela.
    ''' </summary>
    Private Sub sLimpaTela()
        For Each oCtl As Control In frPessoal.Controls
            If TypeOf oCtl Is TextBoxBase Then oCtl.Text = ""
        Next
        For Each oCtl As Control In frFuncional.Controls
            If TypeOf oCtl Is TextBoxBase Then oCtl.Text = ""
        Next
        opSexo(0).Value = True
    End Sub

    ''' <summary>The chosen person's record, read through oCadPes.</summary>
    Private Sub sMostraTela()
        On Error GoTo Trata_Erro
        sLimpaTela()
        With A_ADM.oCadPes
            ' The person, company and physical-person flag must be set before the three Busca
            ' calls, because those calls read them to choose what to load.
            .CR_EEMCodPessoa = lCodPessoa
            .CR_EEMCodEmpresa = CR77LibLogin.HSIS.CodEmpresa
            .CR_iPessoaFisica = (CRMATR1.CR_oTpPessoaFisica = 1)
            .CR_BuscaPessoa()
            .CR_BuscaDadosPessoais()
            .CR_BuscaDadosFuncionais()
            txNome.Text = .CR_EEMNomeExtenso
            txNomeMae.Text = .CR_PFINomeMae
            txNomePai.Text = .CR_PFINomePai
            ' The separators are stripped so the masked box gets digits only and lays them out in
            ' its own mask.
            txeNascimento.Text = Replace(.CR_PFIDataNascimento, "/", "")
            ' "0" is female, as f76FichaRegistro reads it.
            opSexo(IIf(.CR_PFISexo = "0", 1, 0)).Value = True
            txEstadoCivil.Text = .CR_PFIEstadoCivil
            txCPF.Text = .CR_PFICPFNumeroDigito
            txPIS.Text = .CR_PFIPISNumeroDigito
            txRG.Text = .CR_PFIDINumero
            txCTPS.Text = .CR_PFICTPSNumero
            txCTPSSerie.Text = .CR_PFICTPSSerie
            txEndRua.Text = .CR_PESEndRua
            txEndNumero.Text = .CR_PESEndNumero
            txEndBairro.Text = .CR_PESEndBairro
            txEndCidade.Text = .CR_PESEndCidade
            txEndEstado.Text = .CR_PESEndEstado
            ' The hyphen is removed for the same reason as the date separators: the masked CEP box
            ' supplies its own.
            txeCEP.Text = Replace(.CR_PESEndCEP, "-", "")
            txTelefone.Text = .CR_PESTelefone
            txeAdmissao.Text = Replace(.CR_PFUDtInicioContrato, "/", "")
            txCodLotacao.Text = .CR_PFUCodLotacao
            txCodCargo.Text = .CR_PFFCodCargo
            ' The salary is shown with thousands grouping and two decimals, so 1234.5 becomes
            ' "1,234.50" (separators follow the locale).
            txSalario.Text = Format(.CR_PFFValorSalario, "#,##0.00")
            txTipoSalario.Text = .CR_PFUTipoSalario
            txCodHorario.Text = .CR_PFFCodHorario
            txCodSindicato.Text = .CR_PFFCodSindicato
        End With
        Exit Sub
' An error here leaves whatever fields were already filled on screen; the mode is not changed.
Trata_Erro:
        CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, vbCritical, "Exibição da Tela", 0)
    End Sub

    Private Sub CRTBAR1_Clicado(ByVal Button As VB6Button) Handles CRTBAR1.Clicado
        Dim rs As ADODB.Recordset
        ' Every error in any button goes to Trata_Erro, which resumes at Fim so the mouse pointer
        ' is always restored.
        On Error GoTo Trata_Erro
        Select Case Button.Key
            Case "SAI"
                VB6Methods.Unload6(Me)
                Exit Sub
            Case "INCLUI"
                If Not CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.Edicao, 0) Then Exit Sub
                sLimpaTela()
                ' A new record starts on the first branch and first person type listed, if there
                ' are any.
                If cbFilial.ListCount > 0 Then cbFilial.ListIndex = 0
                If cbTipoPessoa.ListCount > 0 Then cbTipoPessoa.ListIndex = 0
                sModo(1)
            Case "EDITA"
                ' Editing needs a chosen person as well as the edit privilege.
                If lCodPessoa <= 0 Then Exit Sub
                If Not CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.Edicao, 0) Then Exit Sub
                sModo(0)
            Case "EXCLUI"
                If lCodPessoa <= 0 Then Exit Sub
                If Not CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.Exclusao, 0) Then Exit Sub
                ' A person with payroll, movements or salary history is kept.
                If CR77Lib.oModObj.CR_fNaoPodeExcluir("SELECT fihCodPessoa FROM FICHAFINANC_HEADER WHERE fihCodPessoa = ?", "Ficha Financeira", lCodPessoa) Then Exit Sub
                If CR77Lib.oModObj.CR_fNaoPodeExcluir("SELECT hmvCodPessoa FROM HIST_MOVIMENTACAO WHERE hmvCodPessoa = ?", "Histórico de Movimentação", lCodPessoa) Then Exit Sub
                If CR77Lib.oModObj.CR_fNaoPodeExcluir("SELECT CodPessoa FROM RGL_HISTORICO_SALARIAL WHERE CodPessoa = ?", "Histórico Salarial", lCodPessoa) Then Exit Sub
                ' The confirmation defaults to No, so pressing Enter does not delete.
                If CR77Lib.oErr.CR_ExibeErros(12, "", vbQuestion + vbYesNo + vbDefaultButton2, "Confirmação", 1) = vbNo Then Exit Sub
                ' Rows are removed from the part tables first and from PESSOA_PESS last. Each
                ' entry is "table|key column", split on "|" to build one DELETE per table, with
                ' the person code as the parameter.
                For Each sTabela As String In {"DEPENDENTE|depCodPessoa", "CAMPO_USUARIO|cusCodPessoa", "PESSOA_FOTO1|ftoCodPessoa", "PESSOA_CANDIDATO|cndCodPessoa", "PESSOA_FIS_FUNC|pffCodPessoa",
                                               "PESSOA_FUNC|pfuCodPessoa", "PESSOA_FISICA|pfiCodPessoa", "MATRICULA_EXTERNA|mteCodPessoa", "PESSOA_PESS|pesCodPessoa"}
                    CR77Lib.CR_fConsulta("DELETE FROM " & Split(sTabela, "|")(0) & " WHERE " & Split(sTabela, "|")(1) & " = ?", lCodPessoa)
                Next
                ' The registration is taken from the selector before CR_Reset clears it.
                CR77Lib.oAudit.CR_Registra("Cadastro de Pessoal/Exclui/Matr.: " & CRMATR1.CR_oMatricula)
                lCodPessoa = -1
                sLimpaTela()
                sModo(-1)
                CRMATR1.CR_Reset()
                CR_fStartMATRIC(CRMATR1)
            Case "SALVA"
                ' A name is required. The admission date must convert through fDataSql, which
                ' gives DBNull when the date is invalid. The birth date may be left empty, but if
                ' something is typed it must also convert.
                If Trim(txNome.Text) = "" Then
                    CR77Lib.oErr.CR_Msg(14, vbCritical, "Crítica")
                    txNome.SetFocus()
                    Exit Sub
                End If
                If IsDBNull(fDataSql(txeAdmissao.FormattedText)) Or (CRLib80.CRBiblioteca.GetTextBoxValue(txeNascimento) <> "" And IsDBNull(fDataSql(txeNascimento.FormattedText))) Then
                    CR77Lib.oErr.CR_Msg(22, vbCritical, "Crítica")
                    Exit Sub
                End If
                ' From here on, every early exit uses GoTo Fim rather than Exit Sub so the
                ' hourglass is put back.
                MousePointer = VBRUN.MousePointerConstants.vbHourglass
                With A_ADM.oCadPes
                    .CR_EEMCodEmpresa = CR77LibLogin.HSIS.CodEmpresa
                    .CR_EEMNomeExtenso = Trim(txNome.Text)
                    If liModoEdicao = 1 Then
                        If cbFilial.ListIndex < 0 Or cbTipoPessoa.ListIndex < 0 Then
                            CR77Lib.oErr.CR_Msg(13, vbCritical, "Crítica")
                            GoTo Fim
                        End If
                        ' The type code is the text before " - ", so "03 - Empregado" gives "03".
                        ' Its row supplies the registration grouping and the physical/legal kind.
                        rs = CR77Lib.CR_fConsulta("SELECT tppCodAgrupMatr, tppTipoFisJur FROM TIPO_PESSOA WHERE tppCodTipoPessoa = ?", Trim(Split(cbTipoPessoa.Text, " - ")(0)))
                        .CR_PESTipoPessoa = Trim(Split(cbTipoPessoa.Text, " - ")(0))
                        ' A missing type row gives an empty grouping. The person is then treated
                        ' as physical, since only a kind of 2 makes CR_iPessoaFisica False.
                        .CR_EEMCodAgrupMatr = If(rs.EOF, "", fTextoCampo(rs.Fields(0).Value))
                        .CR_iPessoaFisica = rs.EOF OrElse Val(fTextoCampo(rs.Fields(1).Value)) <> 2
                        rs.Close()
                        ' Val keeps the leading digits of the branch entry.
                        .CR_EEMNroFilial = CShort(Val(cbFilial.Text))
                        ' The installation's numbering space (global, per branch, per grouping), as f77RotCopCadInd sets it.
                        .CR_iMatriculasGlobais = CR77Lib.P_InsControleMatricula = 2
                        .CR_iMatricPorAgrupamento = CR77Lib.P_InsMatriculaPorAgrupamento < 2
                        ' When P_InsNumMatr is 1, the numbering key uses branch 0, meaning one
                        ' sequence for all branches; otherwise each branch has its own.
                        .CR_EEMNroFilialChave = If(CR77Lib.P_InsNumMatr = 1, 0, .CR_EEMNroFilial)
                        .CR_EEMCandidato = 0
                        .CR_EEMUltimaSituacao = "1"
                        ' The registration is either generated or taken from txMatricula,
                        ' depending on chkAutomatica. A negative result aborts the save. On
                        ' success oCadPes holds the new person's code, which becomes lCodPessoa.
                        If .CR_GetProxMatricula(chkAutomatica.Value = vbChecked, CInt(Val(txMatricula.Text))) < 0 Then
                            CR77Lib.oErr.CR_Msg(15, vbCritical, "Matrícula")
                            GoTo Fim
                        End If
                        lCodPessoa = .CR_EEMCodPessoa
                    Else
                        ' The stored record is reloaded before the form's values are laid over it,
                        ' so fields this form doesn't show keep their saved values.
                        .CR_EEMCodPessoa = lCodPessoa
                        .CR_BuscaPessoa()
                        .CR_BuscaDadosPessoais()
                        .CR_BuscaDadosFuncionais()
                        .CR_EEMNomeExtenso = Trim(txNome.Text)
                    End If
                    .CR_PFINomeMae = Trim(txNomeMae.Text)
                    .CR_PFINomePai = Trim(txNomePai.Text)
                    .CR_PFIDataNascimento = txeNascimento.FormattedText
                    ' This is the inverse of the display mapping: the second option is stored as
                    ' "0".
                    .CR_PFISexo = IIf(opSexo(1).Value, "0", "1")
                    .CR_PFIEstadoCivil = Trim(txEstadoCivil.Text)
                    .CR_PFICPFNumeroDigito = Trim(txCPF.Text)
                    .CR_PFIPISNumeroDigito = Trim(txPIS.Text)
                    .CR_PFIDINumero = Trim(txRG.Text)
                    .CR_PFICTPSNumero = Trim(txCTPS.Text)
                    .CR_PFICTPSSerie = Trim(txCTPSSerie.Text)
                    .CR_PESEndRua = Trim(txEndRua.Text)
                    .CR_PESEndNumero = Trim(txEndNumero.Text)
                    .CR_PESEndBairro = Trim(txEndBairro.Text)
                    .CR_PESEndCidade = Trim(txEndCidade.Text)
                    .CR_PESEndEstado = UCase(Trim(txEndEstado.Text))
                    ' An empty CEP is stored as an empty string rather than as the mask's
                    ' formatted text.
                    .CR_PESEndCEP = If(CRLib80.CRBiblioteca.GetTextBoxValue(txeCEP) = "", "", txeCEP.FormattedText)
                    .CR_PESTelefone = Trim(txTelefone.Text)
                    .CR_PFUDtInicioContrato = txeAdmissao.FormattedText
                    .CR_PFUCodLotacao = Trim(txCodLotacao.Text)
                    .CR_PFFCodCargo = Trim(txCodCargo.Text)
                    .CR_PFFValorSalario = fNumero(txSalario.Text)
                    .CR_PFUTipoSalario = Trim(txTipoSalario.Text)
                    .CR_PFFCodHorario = Trim(txCodHorario.Text)
                    .CR_PFFCodSindicato = Trim(txCodSindicato.Text)
                    .CR_EditaDadosPessoais()
                    ' Job data is written only if the personal data was written OK. Any failure
                    ' jumps to Fim, with no audit entry and no selector refresh, and the form
                    ' stays in edit mode.
                    If .CR_oRetorno = CRCadPes80.crEnumRetornoBD.crOK Then .CR_EditaDadosFuncionais()
                    If .CR_oRetorno <> CRCadPes80.crEnumRetornoBD.crOK Then GoTo Fim
                End With
                ' A new person's admission date is the one typed.
                If liModoEdicao = 1 Then CR77Lib.CR_fConsulta("UPDATE PESSOA_FUNC SET pfuDataAdmissao = ? WHERE pfuCodPessoa = ?", fDataSql(txeAdmissao.FormattedText), lCodPessoa)
                ' The name the selector and the reports show.
                CR77Lib.CR_fConsulta("UPDATE MATRICULA_EXTERNA SET mteNomeExtenso = ? WHERE mteCodPessoa = ?", Trim(txNome.Text), lCodPessoa)
                ' The mode is still 1 or 0 at this point because sModo only runs later, when the
                ' selector answers, so the audit text and message can tell an addition from an
                ' edit.
                CR77Lib.oAudit.CR_Registra("Cadastro de Pessoal/" & IIf(liModoEdicao = 1, "Inclui", "Edita") & "/Matr.: " & A_ADM.oCadPes.CR_EEMNroMatricula)
                If liModoEdicao = 1 Then VB6Methods.MsgBox6("Matrícula " & A_ADM.oCadPes.CR_EEMNroMatricula & " incluída.", MsgBoxStyle.Information, "Cadastro de Pessoal")
                ' The header shows the person saved (its Resposta shows it and ends the edit).
                CRMATR1.CR_SetPessoa(lCodPessoa)
            Case "CANCELA"
                ' Cancel reloads the stored values of the chosen person, or clears the screen if
                ' nobody is chosen.
                If lCodPessoa > 0 Then sMostraTela() Else sLimpaTela()
                sModo(-1)
        End Select
Fim:
        MousePointer = VBRUN.MousePointerConstants.vbDefault
        Exit Sub
Trata_Erro:
        CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, vbCritical, "Operação", 0)
        Resume Fim
    End Sub

    Private Sub cmdDependentes_Click() Handles cmdDependentes.Click
        ' Loaded before its properties are set, so its Load doesn't clear what CR_Exibe shows.
        VB6Methods.Load6(f76CadDependentes)
        With f76CadDependentes
            .CR_CodPessoa = lCodPessoa
            .CR_Matricula = CRMATR1.CR_oMatricula
            .CR_NomePessoa = txNome.Text
            .CR_Exibe()
        End With
    End Sub

    Private Sub cmdCandidato_Click() Handles cmdCandidato.Click
        ' The LEFT JOIN still returns a row when the person's type is not found; its nulls then
        ' make Val return 0, so the person counts as physical with a value of 0.
        Dim rs As ADODB.Recordset = CR77Lib.CR_fConsulta("SELECT T.tppTipoFisJur, T.tppPesFisCad FROM PESSOA_PESS P LEFT JOIN TIPO_PESSOA T ON T.tppCodTipoPessoa = P.pesTipoPessoa WHERE P.pesCodPessoa = ?", lCodPessoa)
        Dim bFisica As Boolean = rs.EOF OrElse Val(fTextoCampo(rs.Fields(0).Value)) <> 2
        ' The value goes into shared state on A_ADM and is set before the candidate form is
        ' loaded. If the person row is missing, it defaults to 1.
        A_ADM.P_colPesFisCadastro = CShort(If(rs.EOF, 1, Val(fTextoCampo(rs.Fields(1).Value))))
        rs.Close()
        VB6Methods.Load6(f76CadCandidato)
        With f76CadCandidato
            .CR_PessoaFisica = bFisica
            ' Any value other than 2 selects the normal record layout.
            .CR_CadastroNormal = (A_ADM.P_colPesFisCadastro <> 2)
            .CR_CodPessoa = lCodPessoa
            .CR_Matricula = CRMATR1.CR_oMatricula
            .CR_NomePessoa = txNome.Text
            .CR_Exibe()
        End With
    End Sub

    ''' <summary>The record's open parts are asked first; one with edits pending keeps this form open.</summary>
    Private Sub Form_QueryUnload(ByRef Cancel As Short, ByRef UnloadMode As Short) Handles MyBase.QueryUnload
        ' The loop stops at the first open part that clears bPode, so later parts are not asked.
        ' That form is brought to the front, and setting Cancel keeps this form open.
        Dim bPode As Boolean = True
        For Each oFrm As Form In Application.OpenForms
            If TypeOf oFrm Is f76CadCandidato Then DirectCast(oFrm, f76CadCandidato).CR_Unload(bPode)
            If TypeOf oFrm Is f76CadDependentes Then DirectCast(oFrm, f76CadDependentes).CR_Unload(bPode)
            If Not bPode Then
                Cancel = 1
                oFrm.BringToFront()
                Exit Sub
            End If
        Next
    End Sub
End Class
