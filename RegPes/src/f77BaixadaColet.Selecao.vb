' Filters people for a collective selection, lists them for picking, resets the filters and sets
' up a pick list. cmdExecSelec_Click checks the form's paired range fields and status options. It
' then builds one SQL string clause by clause from the controls and runs it on the shared
' connection in CR77LibLogin.HSIS.BDConexao. Each returned row goes into lstColab as visible text,
' with the person code kept in ItemData. cmdPList_Click sets every PL1 property before calling
' PL1.Ativa, which runs last.
Imports VBLibrary.VB6Methods
Partial Friend Class f77BaixadaColet
    Inherits VBLibrary.VB6Form

    ''' <summary>
    ''' Any runtime error from validation, query building, execution or list filling jumps to
    ''' Rotina_Erro, so the list may be left partly filled.
    ''' </summary>
    Private Sub cmdExecSelec_Click() Handles cmdExecSelec.Click
        Dim Rst As ADODB.Recordset
        Dim sSql As String
        Dim vLst() As String
        Dim iNum As Short
        Dim sStatus As String

        On Error GoTo Rotina_Erro

        sSql = ""

        ' Each range filter takes both bounds or neither. A start with no end, or an end with no
        ' start, shows a warning, moves focus to the start field and stops before any query runs.
        If (MskDireito(0).Text = "" And MskDireito(1).Text <> "") Or (MskDireito(0).Text <> "" And MskDireito(1).Text = "") Then
            MsgBox6("Informe o intervalo Inicial e Final", MsgBoxStyle.Information, "AVISO")
            MskDireito(0).SetFocus()
            Exit Sub
        End If
        If (MskDtCadastro(0).Text = "" And MskDtCadastro(1).Text <> "") Or (MskDtCadastro(0).Text <> "" And MskDtCadastro(1).Text = "") Then
            MsgBox6("Informe o intervalo Inicial e Final", MsgBoxStyle.Information, "AVISO")
            MskDtCadastro(0).SetFocus()
            Exit Sub
        End If
        If (MskDtViagem(0).Text = "" And MskDtViagem(1).Text <> "") Or (MskDtViagem(0).Text <> "" And MskDtViagem(1).Text = "") Then
            MsgBox6("Informe o intervalo Inicial e Final", MsgBoxStyle.Information, "AVISO")
            MskDtViagem(0).SetFocus()
            Exit Sub
        End If
        If (MskDtRetorno(0).Text = "" And MskDtRetorno(1).Text <> "") Or (MskDtRetorno(0).Text <> "" And MskDtRetorno(1).Text = "") Then
            MsgBox6("Informe o intervalo Inicial e Final", MsgBoxStyle.Information, "AVISO")
            MskDtRetorno(0).SetFocus()
            Exit Sub
        End If
        ' At least one of the two status options must be on. Later clauses read only OpStatus(0)
        ' and treat anything else as option 1.
        If Not OpStatus(0).Value And Not OpStatus(1).Value Then
            MsgBox6("Selecione o Status", MsgBoxStyle.Critical, "Crítica")
            Exit Sub
        End If

        '-----------------------CONSULTA A TABELA DE MATRICULA
        lstColab.Clear()
        ' Each join sits in its own parentheses: five opening ones here and five closing ones
        ' after the joins. Adding or removing a join means keeping both counts equal.
        sSql = "SELECT mteCodPessoa, mteNroMatrExterno, mteNomeExtenso, mteUltSituacao"
        sSql = sSql & " FROM "
        sSql = sSql & "("
        sSql = sSql & "("
        sSql = sSql & "("
        sSql = sSql & "("
        sSql = sSql & "("
        sSql = sSql & "MATRICULA_EXTERNA INNER JOIN PESSOA_FUNC ON MATRICULA_EXTERNA.mteCodPessoa = PESSOA_FUNC.pfuCodPessoa"
        sSql = sSql & ") "
        sSql = sSql & "INNER JOIN PESSOA_FIS_FUNC ON MATRICULA_EXTERNA.mteCodPessoa = PESSOA_FIS_FUNC.pffCodPessoa"
        sSql = sSql & ") "
        sSql = sSql & "INNER JOIN PESSOA_PESS ON MATRICULA_EXTERNA.mteCodPessoa = PESSOA_PESS.pesCodPessoa"
        sSql = sSql & ") "
        sSql = sSql & "LEFT JOIN BXD_BAIXADA ON MATRICULA_EXTERNA.mteCodPessoa = BXD_BAIXADA.CodPessoa"
        sSql = sSql & ") "
        sSql = sSql & "LEFT JOIN BXD_BAIXADA_DET ON BXD_BAIXADA.CodPessoa = BXD_BAIXADA_DET.CodPessoa"
        sSql = sSql & ") "

        sSql = sSql & " WHERE "
        ' Rows are always limited to the logged-in company and the branch number in
        ' P_dtaNroFilial, whatever else is chosen.
        sSql = sSql & "mteCodEmpresa = '" & CR77LibLogin.HSIS.CodEmpresa & "'"
        sSql = sSql & " AND mteNroFilial = " & CStr(P_dtaNroFilial)

        If cbTpPes.ListIndex > 0 Then
            ' Index 0 means no type filter. Otherwise the code is the text before the first
            ' hyphen, so an entry "AB-xyz" adds pesTipoPessoa = 'AB'.
            sSql = sSql & " AND pesTipoPessoa = '" & Strings.Left(cbTpPes.Text, InStr(1, cbTpPes.Text, "-", CompareMethod.Binary) - 1) & "'"
        End If
        '-----------------------IDENTIFICAÇÃO DA SELEÇÃO
        If Trim(txtIdentificacao(1).Text) <> "" Then
            ' Single quotes are doubled so a typed apostrophe stays inside the SQL literal.
            sSql = sSql & " AND BXD_BAIXADA_DET.IdSelecao = '" & Replace(txtIdentificacao(1).Text, "'", "''") & "'"
        End If

        '-----------------------VERIFICA SE CANCELA
        If chkCancela.Value = VBLibrary.VBRUN.CheckBoxConstants.vbChecked Then
            ' With chkCancela checked, the match is exact: option 0 gives Status = 0 and option 1
            ' gives Status = 1. Unchecked, option 0 gives Status NULL or 1, where NULL is a person
            ' with no BXD_BAIXADA row from the left join. Option 1 then gives Status = 0.
            sSql = sSql & " AND Status = " & CStr(If(OpStatus(0).Value, 0, 1))
        Else
            If OpStatus(0).Value Then
                sSql = sSql & " AND ((Status IS NULL) OR (Status = 1))"
            Else
                sSql = sSql & " AND Status = 0"
            End If
        End If

        '-----------------------VERIFICA SE POSSUI DIREITO A BAIXADA
        sSql = sSql & " AND pfuDireitoBaixada = 1"


        '-----------------------VERIFICA TIPO DE BENEFICIO
        If TxCodBenef(0).Text <> "" Then
            sSql = sSql & " AND TpBenef = '" & Replace(TxCodBenef(0).Text, "'", "''") & "' "
        End If

        '-----------------------ADICIONA LOTAÇÕES NO WHERE
        If lstLotac.SelCount > 0 And lstLotac.SelCount <> lstLotac.ListCount Then
            sSql = sSql & " AND PESSOA_FUNC.pfuCodLotacao IN "
            sSql = sSql & "("
            For iNum = 0 To CShort(lstLotac.ListCount - 1)
                If lstLotac.Selected(iNum) = True Then
                    vLst = Split6(Trim(lstLotac.List(iNum)), "-")
                    sSql = sSql & "'" & Trim(vLst(0)) & "',"
                End If
            Next
            ' This drops the comma left after the last code. At least one item is selected here,
            ' so the list is never empty, e.g. ('012','015').
            sSql = Strings.Left(sSql, Len6(sSql) - 1)
            sSql = sSql & ")"
        End If

        '-----------------------ADICIONA CARGOS NO WHERE
        If lstCargo.SelCount > 0 And lstCargo.SelCount <> lstCargo.ListCount Then
            sSql = sSql & " AND PESSOA_FIS_FUNC.pffCodCargo IN "
            sSql = sSql & "("
            For iNum = 0 To CShort(lstCargo.ListCount - 1)
                If lstCargo.Selected(iNum) = True Then
                    vLst = Split6(Trim(lstCargo.List(iNum)), "-")
                    sSql = sSql & "'" & Trim(vLst(0)) & "',"
                End If
            Next
            sSql = Strings.Left(sSql, Len6(sSql) - 1)
            sSql = sSql & ")"
        End If

        '---------------------------APENAS OS QUE NÃO SÃO CANDIDATOS
        sSql = sSql & " AND mteCandidato = 0"

        '-----------Consiste se o Direito foi digitado-----------------
        If Not MskDireito(0).Text = "" Then
            sSql = sSql & " AND BXD_BAIXADA_DET.InicDireito BETWEEN "
            sSql = sSql & oLib.CR_fFormatData(MskDireito(0).FormattedText, CR77LibLogin.HSIS.BDClasse)
            sSql = sSql & " AND "
            sSql = sSql & oLib.CR_fFormatData(MskDireito(1).FormattedText, CR77LibLogin.HSIS.BDClasse)
        End If

        '-----------Consiste se o Data de Cadastro Direito foi digitado-----------------
        If Not MskDtCadastro(0).Text = "" Then
            sSql = sSql & " AND BXD_BAIXADA_DET.DtCadastro BETWEEN "
            sSql = sSql & oLib.CR_fFormatData(MskDtCadastro(0).FormattedText, CR77LibLogin.HSIS.BDClasse)
            sSql = sSql & " AND "
            sSql = sSql & oLib.CR_fFormatData(MskDtCadastro(1).FormattedText, CR77LibLogin.HSIS.BDClasse)
        End If
        '-----------Consiste se o Data de Viagem foi digitado-----------------
        If Not MskDtViagem(0).Text = "" Then
            sSql = sSql & " AND BXD_BAIXADA_DET.DtViagem BETWEEN "
            sSql = sSql & oLib.CR_fFormatData(MskDtViagem(0).FormattedText, CR77LibLogin.HSIS.BDClasse)
            sSql = sSql & " AND "
            sSql = sSql & oLib.CR_fFormatData(MskDtViagem(1).FormattedText, CR77LibLogin.HSIS.BDClasse)
        End If
        '-----------Consiste se o Data de Retorno foi digitado-----------------
        If Not MskDtRetorno(0).Text = "" Then
            sSql = sSql & " AND BXD_BAIXADA_DET.DtRetorno BETWEEN "
            sSql = sSql & oLib.CR_fFormatData(MskDtRetorno(0).FormattedText, CR77LibLogin.HSIS.BDClasse)
            sSql = sSql & " AND "
            sSql = sSql & oLib.CR_fFormatData(MskDtRetorno(1).FormattedText, CR77LibLogin.HSIS.BDClasse)
        End If


        '-----------------------ORDENAÇÃO------------------------
        If opOrdem(0).Value Then
            sSql = sSql & " ORDER BY mteNomeExtenso ASC"
        Else
            sSql = sSql & " ORDER BY mteNroMatrExterno ASC"
        End If

        ' The finished SQL runs on the shared session connection, and a recordset is returned for
        ' reading row by row.
        Rst = CR77LibLogin.HSIS.BDConexao.Execute(sSql, , 0)

        ' When nothing matches, message 289 is shown and the list is cleared, so no entries from
        ' an earlier run stay on screen.
        If Rst.EOF() Then
            oErr.CR_Msg(289, 16, "Crítica")
            lstColab.Clear()
            Exit Sub
        End If

        While Not Rst.EOF()
            ' The trimmed status code picks the suffix: codes 4 to 11 each have a label, and
            ' anything else, including an empty value, reads "(Ativo)". For example, registration
            ' 123, name NOME and status "5" give "123 - NOME  -  (Aux.Doença)".
            sStatus = Trim(Rst.Fields("mteUltSituacao").Value)

            Select Case sStatus

                Case "4"
                    lstColab.AddItem((Rst.Fields("mteNroMatrExterno").Value & " - " & Rst.Fields("mteNomeExtenso").Value) & "  -  (Serv.Militar)")
                Case "5"
                    lstColab.AddItem((Rst.Fields("mteNroMatrExterno").Value & " - " & Rst.Fields("mteNomeExtenso").Value) & "  -  (Aux.Doença)")
                Case "6"
                    lstColab.AddItem((Rst.Fields("mteNroMatrExterno").Value & " - " & Rst.Fields("mteNomeExtenso").Value) & "  -  (Acid.Trabalho)")
                Case "7"
                    lstColab.AddItem((Rst.Fields("mteNroMatrExterno").Value & " - " & Rst.Fields("mteNomeExtenso").Value) & "  -  (Aux.Maternidade)")
                Case "8"
                    lstColab.AddItem((Rst.Fields("mteNroMatrExterno").Value & " - " & Rst.Fields("mteNomeExtenso").Value) & "  -  (Lic.s/Remun.)")
                Case "9"
                    lstColab.AddItem((Rst.Fields("mteNroMatrExterno").Value & " - " & Rst.Fields("mteNomeExtenso").Value) & "  -  (Lic.c/Remun.)")
                Case "10"
                    lstColab.AddItem((Rst.Fields("mteNroMatrExterno").Value & " - " & Rst.Fields("mteNomeExtenso").Value) & "  -  (Atest.Médico Doença)")
                Case "11"
                    lstColab.AddItem((Rst.Fields("mteNroMatrExterno").Value & " - " & Rst.Fields("mteNomeExtenso").Value) & "  -  (Atest.Méd. Ac.Trab.)")
                Case Else
                    lstColab.AddItem((Rst.Fields("mteNroMatrExterno").Value & " - " & Rst.Fields("mteNomeExtenso").Value) & "  -  (Ativo)")
            End Select

            ' NewIndex points at the item just added, so the person code is stored with that row,
            ' and each new row starts unselected.
            lstColab.ItemData(lstColab.NewIndex) = Rst.Fields("mteCodPessoa").Value
            lstColab.Selected(lstColab.NewIndex) = False

            Rst.MoveNext()
        End While

        Exit Sub

' The error number and message go to oErr.CR_TrataErros, labelled with this routine's description.
Rotina_Erro:
        oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Executa Seleção Coletiva Baixada")


    End Sub
    ''' <summary>
    ''' Deselects every entry in both the lotação and cargo lists, then calls sLimpaTela for the
    ''' rest of the screen.
    ''' </summary>
    Private Sub cmdInicialFiltros_Click() Handles cmdInicialFiltros.Click
        Dim Iaux As Short

        For Iaux = 0 To CShort(lstLotac.ListCount - 1)
            lstLotac.Selected(Iaux) = False
        Next
        For Iaux = 0 To CShort(lstCargo.ListCount - 1)
            lstCargo.Selected(Iaux) = False
        Next

        Call sLimpaTela()
    End Sub

    ''' <summary>
    ''' Indexes 0 and 1 share the benefit-type list. Index 2 builds a custom query. Any other index
    ''' leaves PL1's earlier type and SQL unchanged before Ativa runs.
    ''' </summary>
    Private Sub cmdPList_Click(ByRef Index As Short)

        Dim sSql As String

        sSql = ""
        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass

        PL1.DBClasse = CR77LibLogin.HSIS.BDClasse
        PL1.DBConexao = CR77LibLogin.HSIS.BDConexao
        PL1.Indice = Index
        Select Case Index
            Case 0 To 1
                PL1.Tipo = CRPLst80.crEnumTipoPickList.CR_CODDESC
                PL1.Sql = "BXDBENEF"
                PL1.Titulo = "Tipos de Benefícios"
            Case 2
                PL1.Tipo = CRPLst80.crEnumTipoPickList.CR_CODIGO
                PL1.Titulo = "Identificação"
                PL1.TituloCol1 = "Indentificação"
                PL1.TituloCol2 = "Cód. Empresa"
                PL1.Campo1 = "DISTINCT IdSelecao"
                PL1.Campo2 = "mteCodEmpresa"

                ' Here sSql holds only the source tables and WHERE clause. Columns come from
                ' Campo1 and Campo2, and ordering from SqlOrdCod. The list shows distinct
                ' non-empty selection IDs for the company, excluding candidates.
                sSql = "MATRICULA_EXTERNA INNER JOIN BXD_BAIXADA_DET ON MATRICULA_EXTERNA.mteCodPessoa = BXD_BAIXADA_DET.CodPessoa"
                sSql = sSql & " WHERE "
                sSql = sSql & "MATRICULA_EXTERNA.mteCodEmpresa = '" & CR77LibLogin.HSIS.CodEmpresa & "'"

                sSql = sSql & " AND "
                sSql = sSql & "MATRICULA_EXTERNA.mteCandidato = 0"

                sSql = sSql & " AND "
                sSql = sSql & "BXD_BAIXADA_DET.IdSelecao <>''"

                PL1.Sql = sSql
                PL1.SqlOrdCod = "ORDER BY IdSelecao ASC"

        End Select
        ' Called only after every property for this index is set, so the pick list opens with the
        ' current connection, type and query.
        PL1.Ativa()


    End Sub

End Class
