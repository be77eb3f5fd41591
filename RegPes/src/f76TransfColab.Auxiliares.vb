' Holds helper routines of the collective personnel movement form: saving the work-schedule
' history row for the moved person, freeing and reassigning that person's vacancy, looking up
' registration numbers, and filling and reading the lotação and cargo selection lists.
' sListaLotacao and sListaCargo write each list item as a padded code, then " - ", then a
' description. fSelLotacao and fSelCargo cut the code back out of that text into the form-level
' arrays vLotacao and vCargo, so both sides depend on that item format. The history and vacancy
' routines take the person and the destination date from form state (P_movCodPessoa,
' txeDtMovDestino). All database work goes through CR77LibLogin.HSIS.BDConexao, and errors are
' reported through oErr.CR_TrataErros.
Partial Friend Class f76TransfColab
    Inherits VBLibrary.VB6Form

    ''' <summary>
    ''' Stores the schedule code in txCodHorar as the RGL_HISTORICO_HORARIO row for P_movCodPessoa
    ''' on the destination date. It inserts a new row, or deletes the existing row for that person
    ''' and date and inserts it again. Returns ZEROI on success and UM when an error after the first
    ''' query was reported.
    ''' </summary>
    Private Function fSalvaHistCodHorario(ByVal pTpSalva As Short) As Short
        Dim sSql As String = ""
        On Error GoTo TrataErro

        Dim bExec As Boolean = False
        Dim bTrans As Boolean = False
        ' This first query acts as a probe, because bExec becomes True only after it. If it fails,
        ' the handler returns ZEROI without reporting anything and the rest of the routine is
        ' skipped.
        sSql = "SELECT * FROM RGL_HISTORICO_HORARIO"
        Dim rsHHor As ADODB.Recordset = CR77LibLogin.HSIS.BDConexao.Execute(sSql, , 0)
        bExec = True

        sSql = "SELECT * FROM RGL_HISTORICO_HORARIO WHERE CodPessoa = " & P_movCodPessoa
        ' Looks for a row with the same person and change date; EOF decides between a plain insert
        ' and a delete followed by an insert.
        sSql = sSql & " AND DataAlteracao = " & CR77Lib.oLib.CR_FormatData(txeDtMovDestino.FormattedText, CR77LibLogin.HSIS.BDClasse)
        rsHHor.Close()
        rsHHor = CR77LibLogin.HSIS.BDConexao.Execute(sSql, , 0)
        If rsHHor.EOF Then
            sSql = "INSERT INTO RGL_HISTORICO_HORARIO "
            sSql = sSql & "(CodPessoa,DataAlteracao,CodHorario,Observacao"
            ' The four document columns are written only for the CST0139 custom installation. The
            ' VALUES part below adds the matching four values under the same test, so column and
            ' value counts stay equal.
            If CR77LibLogin.HSIS.CustomID = "CST0139" Then
                sSql = sSql & ", NroDocumento"
                sSql = sSql & ", TipoDocumento"
                sSql = sSql & ", DataDocumento"
                sSql = sSql & ", ObservacaoDocumento"
            End If
            sSql = sSql & ") VALUES ("
            sSql = sSql & P_movCodPessoa & ","
            sSql = sSql & CR77Lib.oLib.CR_FormatDataEdit(txeDtMovDestino.FormattedText, CR77LibLogin.HSIS.BDClasse, "") & ","
            sSql = sSql & "'" & Replace(Trim(txCodHorar.Text), "'", "''") & "',"
            ' Today is concatenated as text, so the observation carries the current date in the
            ' session's date format.
            sSql = sSql & "'Incluído via Movimentação de Pessoal Coletiva " & Today & "'"
            If CR77LibLogin.HSIS.CustomID = "CST0139" Then
                sSql = sSql & ",'" & Replace(txNumeroDocumento.Text, "'", "''") & "'"
                sSql = sSql & ",'" & Replace(txTipoDocumento.Text, "'", "''") & "'"
                ' When the document date field does not hold a valid date, the column gets SQL
                ' null instead of a formatted date.
                If VBLibrary.VB6Methods.IsDate6(txeDataDocumento.FormattedText) Then
                    sSql = sSql & "," & CR77Lib.oLib.CR_FormatData(txeDataDocumento.FormattedText, CR77LibLogin.HSIS.BDClasse)
                Else
                    sSql = sSql & ", null"
                End If
                sSql = sSql & ",'" & Replace(txtObservacaoDoc.Text, "'", "''") & "'"
            End If
            sSql = sSql & ")"
            CR77LibLogin.HSIS.BDConexao.Execute(sSql, , ADODB.CommandTypeEnum.adCmdUnspecified)
        Else
            ' Deleting and then inserting run in one transaction when the caller opened none
            ' (BDClasse 2), so a failed insert gives the deleted row back.
            If CR77LibLogin.HSIS.BDClasse = 2 Then
                CR77LibLogin.HSIS.BDConexao.BeginTrans()
                bTrans = True
            End If
            sSql = "DELETE FROM RGL_HISTORICO_HORARIO "
            sSql = sSql & " WHERE CodPessoa = " & P_movCodPessoa
            sSql = sSql & " AND DataAlteracao = " & CR77Lib.oLib.CR_FormatData(txeDtMovDestino.FormattedText, CR77LibLogin.HSIS.BDClasse)
            CR77LibLogin.HSIS.BDConexao.Execute(sSql, , ADODB.CommandTypeEnum.adCmdUnspecified)

            ' This insert repeats the one above except that Observacao reads 'Alterado' instead of
            ' 'Incluído'; a change to the column list has to be made in both.
            sSql = "INSERT INTO RGL_HISTORICO_HORARIO "
            sSql = sSql & "(CodPessoa,DataAlteracao,CodHorario,Observacao"
            If CR77LibLogin.HSIS.CustomID = "CST0139" Then
                sSql = sSql & ", NroDocumento"
                sSql = sSql & ", TipoDocumento"
                sSql = sSql & ", DataDocumento"
                sSql = sSql & ", ObservacaoDocumento"
            End If
            sSql = sSql & ") VALUES ("
            sSql = sSql & P_movCodPessoa & ","
            sSql = sSql & CR77Lib.oLib.CR_FormatDataEdit(txeDtMovDestino.FormattedText, CR77LibLogin.HSIS.BDClasse, "") & ","
            sSql = sSql & "'" & Replace(Trim(txCodHorar.Text), "'", "''") & "',"
            sSql = sSql & "'Alterado via Movimentação de Pessoal Coletiva " & Today & "'"
            If CR77LibLogin.HSIS.CustomID = "CST0139" Then
                sSql = sSql & ",'" & Replace(txNumeroDocumento.Text, "'", "''") & "'"
                sSql = sSql & ",'" & Replace(txTipoDocumento.Text, "'", "''") & "'"
                If VBLibrary.VB6Methods.IsDate6(txeDataDocumento.FormattedText) Then
                    sSql = sSql & "," & CR77Lib.oLib.CR_FormatData(txeDataDocumento.FormattedText, CR77LibLogin.HSIS.BDClasse)
                Else
                    sSql = sSql & ", null"
                End If
                sSql = sSql & ",'" & Replace(txtObservacaoDoc.Text, "'", "''") & "'"
            End If
            sSql = sSql & ")"
            CR77LibLogin.HSIS.BDConexao.Execute(sSql, , ADODB.CommandTypeEnum.adCmdUnspecified)
            ' The commit happens only when this routine began the transaction; on error the
            ' handler rolls back under the same bTrans test.
            If bTrans Then CR77LibLogin.HSIS.BDConexao.CommitTrans()
        End If
        fSalvaHistCodHorario = ZEROI
        GoTo FIM

TrataErro:
        If bExec = False Then
            fSalvaHistCodHorario = ZEROI
            Resume FIM
        End If
        ' Errors raised after the probe are reported and return UM; the rollback undoes the delete
        ' when the insert after it failed.
        If bTrans Then CR77LibLogin.HSIS.BDConexao.RollbackTrans()
        oErr.CR_TrataErros(ERR.Number, ERR.Description, 0, "Atualização Hist. Cód Horário")
        fSalvaHistCodHorario = UM
        Resume FIM
        Resume
FIM:
        ' rsHHor is declared inside the body, so after an early failure it can still be Nothing;
        ' the test avoids closing a missing recordset.
        If Not rsHHor Is Nothing Then rsHHor.Close()
        rsHHor = Nothing
    End Function
    ''' <summary>
    ''' Moves the person's vacancy in the vacancy table when module option 4/6 turns vacancy
    ''' crediting on. The held vacancy is freed when it does not fit the destination. For transfer
    ''' type 2 a new one is then taken automatically or picked by the user. Each outcome ends with a
    ''' message box.
    ''' </summary>
    Private Sub sTratamentoVagas()
        Dim bExiste As Boolean
        Dim iNumVaga As Integer
        Dim iNumVaga1 As Integer
        Dim sSql As String = ""
        Dim i As Short
        Dim bDistribuicaoVagas As Boolean
        ' Only the text '1' returned in I_sArgRet for option 4/6 turns crediting on, which sets i
        ' to UM.
        bDistribuicaoVagas = CR77Lib.oFAD.CR_fGetOpcaoModulo(4, 6, I_sArgRet)
        i = 0
        If Trim(I_sArgRet) = "1" Then
            i = UM
        End If
        ' Option 4/7 is read into bDistribuicaoVagas, replacing the value assigned from the first
        ' call.
        CR77Lib.oFAD.CR_fGetOpcaoModulo(4, 7, I_sArgRet)
        bDistribuicaoVagas = (Trim(I_sArgRet) = "1")
        Dim sGrupoAnt As String
        Dim sNovoGrupo As String
        If i = UM Then ' Parametrizado que utiliza creditação de vaga
            ' sGrupoAnt holds the person's current lotação and sNovoGrupo the code from
            ' CR_f76GetCodCargo. The current lotação is used wherever txCodLotacao is blank.
            sGrupoAnt = CR77Lib.oModObj.CR_fGetCodLotPessoa(P_movCodPessoa)
            sNovoGrupo = CR77Lib.oModObj.CR_f76GetCodCargo(P_movCodPessoa)
            P_movTipoPessoa = CR77Lib.oModObj.CR_fGetTipoPessoa(P_movCodPessoa)
            ' Finds the vacancy the person occupies now; iNumVaga is filled by the call, and ZEROL
            ' means the person holds none, so only a warning is shown.
            bExiste = CR77Lib.oModObj.CR_f77VagaQuadroVagasBuscaVagaOcupante(CR77LibLogin.HSIS.CodEmpresa, P_movCodPessoa, iNumVaga, 0)
            If iNumVaga = ZEROL Then
                VBLibrary.VB6Methods.MsgBox6( _
                        "Colaborador sem atribuição de vaga! Ajuste a situação diretamente no Quadro de Vagas.", MsgBoxStyle.Critical Or MsgBoxStyle.OkOnly, "Aviso")
            Else
                ' If the held vacancy already matches the destination filial, lotação, person type
                ' and cargo, nothing changes. Otherwise it is first marked free, and a new one is
                ' sought only when iTipoTransferencia is 2. For other types the person is left
                ' without a vacancy.
                If CR77Lib.oModObj.CR_f77VagaQuadroVagasVerifVagaEspecifica(vrCodEmpresa, txFilial.Text, If(Trim(txCodLotacao.Text) = "", sGrupoAnt, txCodLotacao.Text), P_movTipoPessoa, sNovoGrupo, iNumVaga) = False Then
                    CR77Lib.oModObj.CR_f77VagaQuadroVagasMarcaDesocupada(CR77LibLogin.HSIS.CodEmpresa, iNumVaga)
                    If iTipoTransferencia = 2 Then
                        ' Searches for a free vacancy matching the destination; the iNumVaga and
                        ' iNumVaga1 it fills decide below between automatic assignment and a pick
                        ' list.
                        bExiste = CR77Lib.oModObj.CR_f77VagaQuadroVagasVerifVaga(vrCodEmpresa, _
                        txFilial.Text, If(Trim(txCodLotacao.Text) = "", sGrupoAnt, txCodLotacao.Text), P_movTipoPessoa, sNovoGrupo, iNumVaga, iNumVaga1)
                        If bExiste = False Then
                            VBLibrary.VB6Methods.MsgBox6( _
                                    "Não há vaga disponível no Quadro de Vagas (Empresa/Filial/Lotação/Cargo/TipoPessoa! Ajuste a situação diretamente no Quadro de Vagas.", _
                                    MsgBoxStyle.Critical Or MsgBoxStyle.OkOnly, "Aviso")
                        Else
                            ' When iNumVaga1 equals UM, the vacancy number returned in iNumVaga is
                            ' taken at once: it is marked occupied and the person is set as
                            ' occupant from the destination date.
                            If iNumVaga1 = UM Then
                                VBLibrary.VB6Methods.MsgBox6( _
                                        "Há uma vaga disponível no Quadro de Vagas (Empresa/Filial/Lotação/Cargo/TipoPessoa! Colaborador ocupará a vaga disponível. Nro.: " & iNumVaga, MsgBoxStyle.Critical Or MsgBoxStyle.OkOnly, "Aviso")
                                CR77Lib.oModObj.CR_f77VagaQuadroVagasMarcaOcupada(vrCodEmpresa, iNumVaga)
                                CR77Lib.oModObj.CR_f77VagaQuadroVagasSetaOcupante(vrCodEmpresa, iNumVaga, _
                                P_movCodPessoa, txeDtMovDestino.FormattedText, 0)
                            Else
                                VBLibrary.VB6Methods.MsgBox6("Selecione a seguir a nova vaga.", MsgBoxStyle.Critical Or MsgBoxStyle.OkOnly, "Aviso")
                                ' Otherwise the user chooses the vacancy from PL1, a two-column
                                ' pick list on the same connection.
                                PL1.DBClasse = CR77LibLogin.HSIS.BDClasse
                                PL1.DBConexao = CR77LibLogin.HSIS.BDConexao
                                PL1.Indice = 16
                                PL1.Tipo = CRPLst80.crEnumTipoPickList.cr_Duplo
                                PL1.Titulo = "Vagas"
                                PL1.TituloCol1 = "Vaga"
                                PL1.TituloCol2 = "Data Criação"
                                PL1.Campo1 = "NroVaga"
                                PL1.Campo2 = "DataCriacao"
                                ' PL1.Sql gets a table name followed by a WHERE clause, not a full
                                ' SELECT. The filter matches the destination and keeps only
                                ' vacancies that are enabled and not occupied.
                                sSql = "CES_QL_VAGA"
                                sSql = sSql & " WHERE CodEmpresa='" & vrCodEmpresa & "'"
                                sSql = sSql & " AND NroFilial=" & Val(txFilial.Text).ToString(System.Globalization.CultureInfo.InvariantCulture)
                                ' When P_EmpLotac is '000' the lotação company filter uses '000',
                                ' otherwise vrCodEmpresa. The cargo filter below follows the same
                                ' rule with P_EmpCargo.
                                If P_EmpLotac = "000" Then
                                    sSql = sSql & " AND CodEmpLotacao='" & P_EmpLotac & "'"
                                Else
                                    sSql = sSql & " AND CodEmpLotacao='" & vrCodEmpresa & "'"
                                End If
                                sSql = sSql & " AND CodLotacao='" & Replace(If(Trim(txCodLotacao.Text) = "", sGrupoAnt, txCodLotacao.Text), "'", "''") & "'"
                                sSql = sSql & " AND TipoPessoa='" & P_movTipoPessoa & "'"
                                If P_EmpCargo = "000" Then
                                    sSql = sSql & " AND CodEmpCargo='" & P_EmpCargo & "'"
                                Else
                                    sSql = sSql & " AND CodEmpCargo='" & vrCodEmpresa & "'"
                                End If
                                sSql = sSql & " AND CodCargo='" & sNovoGrupo & "'"
                                sSql = sSql & " AND Desabilitada = 0"
                                sSql = sSql & " AND Ocupada = 0"

                                PL1.Sql = sSql
                                PL1.SqlOrdCod = "ORDER BY NroVaga ASC"
                                PL1.SqlOrdAlfa = ""
                                PL1.Ativa()
                                ' Val gives 0 for an empty or non-numeric Retorno1, which sends
                                ' the flow to the 'sem atribuição de vaga' warning.
                                iNumVaga = Val(PL1.Retorno1)
                                If iNumVaga > ZEROL Then
                                    VBLibrary.VB6Methods.MsgBox6("Colaborador ocupará a vaga informada. Nro.: " & iNumVaga, MsgBoxStyle.Critical Or _
                                            MsgBoxStyle.OkOnly, "Aviso")
                                    CR77Lib.oModObj.CR_f77VagaQuadroVagasMarcaOcupada(vrCodEmpresa, iNumVaga)
                                    CR77Lib.oModObj.CR_f77VagaQuadroVagasSetaOcupante(vrCodEmpresa, iNumVaga, _
                                    P_movCodPessoa, txeDtMovDestino.FormattedText, 0)
                                Else
                                    VBLibrary.VB6Methods.MsgBox6("Colaborador admitido sem atribuição de vaga! Ajuste a situação diretamente no Quadro de Vagas.", MsgBoxStyle.Critical Or MsgBoxStyle.OkOnly, "Aviso")
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Checks whether pNroRegistro is already used by a non-candidate external registration of
    ''' company pCodEmp, narrowed to filial pFilial only when pTipo is 2. Returns the number itself
    ''' when found, ZEROL when it is absent or null, and -1 after an error. For example, 150 already
    ''' in use returns 150.
    ''' </summary>
    Private Function lfGetNroRegistro(ByVal pCodEmp As String, ByVal pFilial As Short, ByVal pTipo As Short, ByVal pNroRegistro As Integer) As Integer
        Dim sSql As String = ""
        On Error GoTo TrataErro
        lfGetNroRegistro = -1

        ' The comma join is tied by mteCodPessoa=pffCodPessoa below, and rows with mteCandidato =
        ' 1 are left out.
        sSql = "SELECT pffNroRegistro FROM MATRICULA_EXTERNA,PESSOA_FIS_FUNC"
        sSql = sSql & " WHERE mteCodEmpresa='" & Replace(pCodEmp, "'", "''") & "'"
        If pTipo = 2 Then
            sSql = sSql & " AND mteNroFilial=" & pFilial
        End If
        sSql = sSql & " AND mteCandidato <> 1"
        sSql = sSql & " AND mteCodPessoa=pffCodPessoa"
        sSql = sSql & " AND pffNroRegistro = " & pNroRegistro
        Dim rsPes As ADODB.Recordset = CR77LibLogin.HSIS.BDConexao.Execute(sSql, , 0)
        If rsPes.EOF Then
            lfGetNroRegistro = ZEROL
        Else
            If Not IsDBNull(rsPes.Fields("pffNroRegistro").Value) Then
                lfGetNroRegistro = rsPes.Fields("pffNroRegistro").Value
            Else
                lfGetNroRegistro = ZEROL
            End If
        End If
        GoTo FIM
TrataErro:
        lfGetNroRegistro = -1
        oErr.CR_TrataErros(ERR.Number, ERR.Description, 0, "Pesquisa Nro. de Registro")
        Resume FIM
FIM:
        If Not rsPes Is Nothing Then rsPes.Close()
        rsPes = Nothing
    End Function
    ''' <summary>
    ''' Proposes the next registration number as the highest pffNroRegistro plus UM, in the same
    ''' scope as lfGetNroRegistro. For example, a maximum of 341 gives 342. No matching registration
    ''' gives UM, and an error gives -1.
    ''' </summary>
    Private Function lfGetProxNrReg(ByVal pCodEmp As String, ByVal pFilial As Short, ByVal pTipo As Short) As Integer
        Dim sSql As String = ""
        On Error GoTo TrataErro

        lfGetProxNrReg = -1

        sSql = "SELECT Max(pffNroRegistro) as M FROM MATRICULA_EXTERNA,PESSOA_FIS_FUNC"
        sSql = sSql & " WHERE mteCodEmpresa='" & Replace(pCodEmp, "'", "''") & "'"
        If pTipo = 2 Then
            sSql = sSql & " AND mteNroFilial=" & pFilial
        End If
        sSql = sSql & " AND mteCandidato <> 1"
        sSql = sSql & " AND mteCodPessoa=pffCodPessoa"

        Dim rsPes As ADODB.Recordset = CR77LibLogin.HSIS.BDConexao.Execute(sSql, , 0)
        If rsPes.EOF Then
            lfGetProxNrReg = UM
        Else
            ' An aggregate without GROUP BY returns one row with a null M when nothing matches, so
            ' this null test, not EOF, handles the empty scope.
            If IsDBNull(rsPes.Fields("m").Value) Then
                lfGetProxNrReg = UM
            Else
                lfGetProxNrReg = rsPes.Fields("m").Value + UM
            End If
        End If
        GoTo FIM
TrataErro:
        lfGetProxNrReg = -1
        oErr.CR_TrataErros(ERR.Number, ERR.Description, 0, "Próximo Nro. de Registro")
        Resume FIM
FIM:
        If Not rsPes Is Nothing Then rsPes.Close()
        rsPes = Nothing

    End Function

    ''' <summary>
    ''' Copies the codes of the selected lstLotac items into vLotacao from index 1 upward, so UBound
    ''' equals the number selected. Callers read the result from vLotacao.
    ''' </summary>
    Private Function fSelLotacao() As Object
        Dim i As Short
        Dim iCont As Short

        iCont = ZEROI
        ' Shrinking to one element first drops the codes of any earlier selection, so with nothing
        ' selected only index 0 remains.
        ReDim Preserve vLotacao(iCont)
        If lstLotac.SelCount > ZEROL Then
            For i = 0 To lstLotac.ListCount - UM
                If lstLotac.Selected(i) = True Then
                    iCont = iCont + UM
                    ReDim Preserve vLotacao(0 To iCont)
                    ' The code is the text before the first '-', trimmed. An item built from code
                    ' 'A12' is 'A12' padded to 17 characters plus ' - ' and the name, and this
                    ' yields 'A12'.
                    vLotacao(iCont) = Trim(Mid(lstLotac.List(i), 1, InStr(lstLotac.List(i), "-") - UM))
                End If
            Next i
        End If
    End Function
    ''' <summary>
    ''' Works like fSelLotacao for lstCargo into vCargo, except the code is not trimmed. An item
    ''' from sListaCargo for code '12' yields '12' followed by seven spaces: six of padding plus the
    ''' one before '-'.
    ''' </summary>
    Private Function fSelCargo() As Object
        Dim i As Short
        Dim iCont As Short

        iCont = ZEROI
        ReDim Preserve vCargo(iCont)
        If lstCargo.SelCount > ZEROL Then
            For i = 0 To lstCargo.ListCount - UM
                If lstCargo.Selected(i) = True Then
                    iCont = iCont + UM
                    ReDim Preserve vCargo(0 To iCont)
                    vCargo(iCont) = Mid(lstCargo.List(i), 1, InStr(lstCargo.List(i), "-") - UM)
                End If
            Next i
        End If
    End Function
    ''' <summary>
    ''' Reloads lstLotac with every lotação of company P_EmpLotac, ordered by code. Each code is
    ''' trimmed, then padded or cut to 17 characters before ' - ' and the description, which is the
    ''' format fSelLotacao parses.
    ''' </summary>
    Private Sub sListaLotacao()
        Dim sSql As String = ""
        Dim iRetorno As Short

        On Error GoTo TrataErro

        sSql = "SELECT lotCodlotacao, lotDenominacao FROM LOTACAO"
        lstLotac.Clear()
        sSql = sSql & " WHERE lotCodEmpresa = '" & P_EmpLotac & "'"
        sSql = sSql & " ORDER BY lotCodLotacao ASC"
        Dim rsTMP As ADODB.Recordset = CR77LibLogin.HSIS.BDConexao.Execute(sSql, , 0)
        Do While rsTMP.EOF = False
            lstLotac.AddItem(Strings.Left(Trim(rsTMP.Fields("lotCodlotacao").Value) & Space(17), 17) & " - " & rsTMP.Fields("lotDenominacao").Value, -1)
            rsTMP.MoveNext()
        Loop
        GoTo FIM

TrataErro:

        ' When CR_TrataErros returns 5, the failing statement is skipped and loading goes on; any
        ' other answer ends the load and closes the recordset.
        iRetorno = oErr.CR_TrataErros(ERR.Number, ErrorToString(), 0, "Carrega Lotações")
        If iRetorno = 5 Then
            Resume Next
        End If
        Resume FIM
FIM:
        If Not rsTMP Is Nothing Then rsTMP.Close()
        rsTMP = Nothing
    End Sub
    ''' <summary>
    ''' Reloads lstCargo with the cargos of company P_EmpCargo whose Habilitado is 0, ordered by
    ''' code. Each code is padded or cut to 8 characters before ' - ' and the description; errors
    ''' are handled as in sListaLotacao.
    ''' </summary>
    Private Sub sListaCargo()
        Dim sSql As String = ""
        Dim iRetorno As Short

        On Error GoTo TrataErro

        sSql = "Select CodCargo, Denominacao From CES_CARGO"
        lstCargo.Clear()
        sSql = sSql & " Where CodEmpresa = '" & P_EmpCargo & "' AND Habilitado=0"
        sSql = sSql & " Order by CodCargo ASC"
        Dim rsTMP As ADODB.Recordset = CR77LibLogin.HSIS.BDConexao.Execute(sSql, , 0)
        Do While rsTMP.EOF = False
            lstCargo.AddItem(Strings.Left(Trim(rsTMP.Fields("CodCargo").Value) & Space(8), 8) & " - " & rsTMP.Fields("Denominacao").Value, -1)
            rsTMP.MoveNext()
        Loop
        GoTo FIM

TrataErro:

        iRetorno = oErr.CR_TrataErros(ERR.Number, ErrorToString(), 0, "Carrega Cargos")
        If iRetorno = 5 Then
            Resume Next
        End If
        Resume FIM
FIM:
        If Not rsTMP Is Nothing Then rsTMP.Close()
        rsTMP = Nothing
    End Sub
#Region " Controles "
    Private Sub cbCond_Click() Handles cbCond.Click
        ' iCondicao keeps the zero-based position of the chosen condition, not its text.
        iCondicao = cbCond.ListIndex
    End Sub
    Private Sub cbFilial_Click() Handles cbFilial.Click
        ' The filial number comes from the item's ItemData, not from its visible text.
        P_movNroFilial = cbFilial.ItemData(cbFilial.ListIndex)
    End Sub
    Private Sub cbTpPes_Click() Handles cbTpPes.Click
        Dim i As Short
        Dim sTexto As String
        ' The item text begins with the person type code and a '-'; everything before the first
        ' '-' becomes P_movTipoPessoa, so '01-...' gives '01'.
        sTexto = cbTpPes.Text
        i = InStr(sTexto, "-")
        P_movTipoPessoa = Strings.Left(sTexto, i - UM)
        i = CR77Lib.oFAD.CR_fGetAgrupMatricula(P_movTipoPessoa, P_movCodAgrupMatr)
        P_movPesFisCadastro = CR77Lib.oModObj.CR_fGetCadNorRed(P_movTipoPessoa)
        ' The tab at index 2 is enabled only when CR_fGetCadNorRed returns UM for the chosen type.
        If P_movPesFisCadastro = UM Then
            SSTab1.TabEnabled(2) = True
        Else
            SSTab1.TabEnabled(2) = False
        End If
    End Sub
    ''' <summary>
    ''' Clears every selection in List1. The two handlers below do the same for lstCargo and
    ''' lstLotac, which fSelCargo and fSelLotacao then read as having nothing selected.
    ''' </summary>
    Private Sub cmdDesmarcaTodos_Click() Handles cmdDesmarcaTodos.Click
        Dim i As Short
        For i = 0 To List1.ListCount - UM
            List1.Selected(i) = False
        Next i
    End Sub
    Private Sub cmdDesmCrgTodos_Click() Handles cmdDesmCrgTodos.Click
        Dim i As Short
        For i = 0 To lstCargo.ListCount - UM
            lstCargo.Selected(i) = False
        Next i
    End Sub
    Private Sub cmdDesmLotacTodos_Click() Handles cmdDesmLotacTodos.Click
        Dim i As Short
        For i = 0 To lstLotac.ListCount - UM
            lstLotac.Selected(i) = False
        Next i
    End Sub
#End Region
End Class
