' Form code that links an employee, the holder, with a substitute and the gratification paid for
' the substitution. The first person picker (CRMATR1) selects the holder, and the second (CRMATR2)
' selects the substitute. When a holder is chosen, oHistFunc is searched for a stored record. If
' BuscaReg finds one, both sides of the form are filled and fInclusao is cleared; if not,
' inclusion mode starts and the holder's gratification data is loaded. The value -1 in lCodPessoa
' means no holder is selected, and the substitute handler checks it before enabling the edit
' frame. The pick-list buttons build the table and filter for gratification tables and their
' values.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports VBLibrary
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class F77Substitutos
	Inherits VB6Form
	
	''' <summary>
	''' Raised while CRMATR1_Resposta fills the controls and lowered before each of that handler's
	''' exits.
	''' </summary>
	Private fLoading As Boolean
	''' <summary>
	''' False when BuscaReg found an existing record for the holder, True when the form starts an
	''' inclusion.
	''' </summary>
	Private fInclusao As Boolean
	Private fModoExibe As Boolean
	
	''' <summary>
	''' Holder code; set to -1 when no holder is selected, and CRMATR2_Resposta tests for that
	''' value.
	''' </summary>
	Private lCodPessoa As Integer
	''' <summary>
	''' Substitute code, set to -1 at the start of each CRMATR2_Resposta before the new result is
	''' read.
	''' </summary>
	Private lCodPessoaSubs As Integer
	Private lMatricula As Integer
	Private fJornada As Boolean
    Private iFilial As Short
    Private iFilialSub As Short

    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control array is indexed by side: 0 holds holder data and 1 holds substitute data,
    ''' matching the side argument passed to sLimpaTela and fCarregaDados.
    ''' </summary>
    Public txCodGrupo As VB6ControlArray(Of VB6TextBox)
    Public txDescGrupo As VB6ControlArray(Of VB6TextBox)
    Public txDescFuncao As VB6ControlArray(Of VB6TextBox)
    Public txValor As VB6ControlArray(Of VB6TextBox)
    Public txCodGratif As VB6ControlArray(Of VB6TextBox)
    Public mskVigTab As VB6ControlArray(Of VB6MaskEdBox)
    Public mskVigInicio As VB6ControlArray(Of VB6MaskEdBox)
    Public mskVigFim As VB6ControlArray(Of VB6MaskEdBox)
    Public lblAdmissao As VB6ControlArray(Of VB6Label)
    Public lblLotacao As VB6ControlArray(Of VB6Label)
    Public lblSituacao As VB6ControlArray(Of VB6Label)
    Public lblCargo As VB6ControlArray(Of VB6Label)
    Public lblHorario As VB6ControlArray(Of VB6Label)
    Public opTipoSubstituto As VB6ControlArray(Of VB6OptionButton)
    Public opTipoAtrib As VB6ControlArray(Of VB6OptionButton)
    Public cmdPList As VB6ControlArray(Of VB6CommandButton)

#Region "CÓDIGO COMUM P/ TODOS OS PROGRAMAS"

    Public Sub MostraTituloTBar(ByVal Mostra As Boolean)
        CRTBAR1.CR_MostraTitulo(Mostra)
    End Sub

    ''' <summary>
    ''' Stores the selection mode and a starting person code, sets up the toolbar, then shows the
    ''' form; the Short code widens into the Integer field.
    ''' </summary>
    Public Sub Exibe(ByVal ModoSelecao As Boolean, ByVal pCodigo As Short)
        CRTBAR1.CR_MostraTitulo(CR77LibLogin.HSIS.MostraTituloTBar)
        CRTBAR1.CR_PermiteSelecao = ModoSelecao
        CRTBAR1.CR_SetBarra("0002201")
        fModoExibe = ModoSelecao
        lCodPessoa = pCodigo

        Me.Show(0, Nothing)

    End Sub

    ' ========================================= Chama rotinas de preenchimento do programa da PickList
    Private Sub cmdPList_Click(ByRef Index As Short)
        Dim sWhere As String

        sWhere = ""

        ' The hourglass is turned back to the default only on the early exit for Index 2; every
        ' other path keeps it through Ativa.
        Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass

        With PL1
            .Indice = Index
            .Tipo = CRPLst80.crEnumTipoPickList.CRPLPickLst

            ' Sql receives a table name followed by its WHERE clause, and the columns are given
            ' separately through Campo1 to Campo3. For any index other than 1 or 2, Ativa runs
            ' with only Indice and Tipo set.
            Select Case Index
                Case 1
                    .Titulo = "Tabelas de Gratificações"
                    ' DISTINCT is placed inside the first column field, so it becomes part of the
                    ' column list.
                    .Campo1 = "DISTINCT gtfCodTabela"
                    .Campo2 = "gtfDenominacao"
                    .Campo3 = "gtfDataVigencia"
                    .TituloCol3 = "Vigência"

                    sWhere = "GRATIFICACAO"
                    sWhere = sWhere & " WHERE gtfCodEmpresa='" & CR77Lib.P_EmpTabSalar & "'"
                    .Sql = sWhere

                    .SqlOrdCod = "ORDER BY gtfCodTabela ASC"

                Case 2 ' GRATIFICACOES
                    ' Values depend on the substitute-side table and its vigência date, so the
                    ' list cannot be built until that date is filled in.
                    If Me.mskVigTab(1).Text = "" Then
                        VB6Methods.MsgBox6("Selecione o grupo de gratificação antes", MsgBoxStyle.Information, "AVISO")
                        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
                        Exit Sub
                    End If

                    .Titulo = "Valores de Gratificações"
                    .Campo1 = "gvlCodGratificacao"
                    .Campo2 = "gvlDenominacao"
                    .Campo3 = "gvlValorGratificacao"
                    .TituloCol3 = "Valor"

                    sWhere = "GRATIF_VALOR"
                    sWhere = sWhere & " WHERE gvlCodEmpresa='" & CR77Lib.P_EmpTabSalar & "'"
                    ' Single quotes in the table code are doubled, so a code such as A'B becomes
                    ' A''B inside the quoted literal.
                    sWhere = sWhere & " AND gvlCodTabela='" & Replace(Me.txCodGrupo(1).Text, "'", "''") & "'"
                    ' The date is formatted by CR_FormatData for the database class in use rather
                    ' than quoted by hand.
                    sWhere = sWhere & " AND gvlDataVigencia=" & CR77Lib.oLib.CR_FormatData(Me.mskVigTab(1).FormattedText, CR77LibLogin.HSIS.BDClasse)
                    .Sql = sWhere

            End Select

            .Ativa()
        End With
    End Sub

#End Region

    Private Sub CRMATR1_Erro(ByVal CodErro As Integer, ByVal Descricao As String, ByVal Onde As String, ByVal Tipo As Short) Handles CRMATR1.Erro
        CR77Lib.oErr.CR_ExibeErros(CodErro, Descricao, 16, Onde, Tipo)
    End Sub

	Private Sub CRMATR1_Resposta(ByVal Status As Boolean) Handles CRMATR1.Resposta

        ' Clears the holder, disables editing and empties both sides and the history grid before
        ' the Status check, so a cancelled or failed lookup leaves no data from the previous
        ' holder.
        lCodPessoa = -1
        frEdicao.Enabled = False


		Call sLimpaTela(0)
		Call sLimpaTela(1)
        CRMATR2.CR_Reset()
		Call sLimpaGrid()

        If Status Then
            fLoading = True
            lCodPessoa = CRMATR1.CR_oCodPessoa
            lMatricula = CRMATR1.CR_oMatricula
            sNomePessoa = CRMATR1.CR_oNomePessoa
            iFilial = CRMATR1.CR_oNroFilial


            frEdicao.Enabled = True


            ' A return of 1 counts as a failed load: the holder side is cleared, the picker reset
            ' and the handler leaves early, after lowering fLoading first.
            If fCarregaDados(0, lCodPessoa) = 1 Then
                Call sLimpaTela(0)
                CRMATR1.CR_Reset()
                CRTBAR1.CR_SetBarra("2222201")
                fLoading = False
                Exit Sub
            End If

            ' Caso tenha  histórico de afastamento, mostra no grid
            Dim dGratif As Double
            Dim iAcrescido As Short
            oHistFunc.CodPessoaTitular = lCodPessoa
            If oHistFunc.BuscaReg() Then
                fInclusao = False

                txCodGrupo(0).Text = oHistFunc.CodTabelaTit
                mskVigTab(0).Text = oHistFunc.DataVigenciaTit
                txCodGratif(0).Text = oHistFunc.CodGratificacaoTit

                ' The final argument picks what fDescricao returns: 0 with an empty gratification
                ' code for the table's name, and 1 for the gratification's name.
                txDescGrupo(0).Text = fDescricao(VB6SpecialMethods.ByVal6(txCodGrupo(0).Text), "", Me.mskVigTab(0).FormattedText, 0)
                txDescFuncao(0).Text = fDescricao(VB6SpecialMethods.ByVal6(txCodGrupo(0).Text), VB6SpecialMethods.ByVal6(txCodGratif(0).Text), Me.mskVigTab(0).FormattedText, 1)

                Call sListaDatas(lCodPessoa, VB6SpecialMethods.ByVal6(txCodGrupo(0).Text), Me.mskVigTab(0).FormattedText, VB6SpecialMethods.ByVal6(txCodGratif(0).Text))

                Call fBuscaValor(VB6SpecialMethods.ByVal6(txCodGrupo(0).Text), VB6SpecialMethods.ByVal6(txCodGratif(0).Text), Me.mskVigTab(0).FormattedText, dGratif, iAcrescido)
                ' After fBuscaValor, iAcrescido sets the combo position and dGratif fills the
                ' value box, so 1234.5 is shown as 1,234.50 with the current culture's separators.
                Me.cbIncorporada.ListIndex = CInt(Val(iAcrescido))
                txValor(0).Text = VB6Methods.Format6(dGratif, "#,##0.00", 0, 0)


                Call CRMATR2.CR_SetPessoa(oHistFunc.CodPessoaSubstituto)
                mskDtDesignacao.Text = oHistFunc.DataDesignacao
                txCodAtoDesig.Text = oHistFunc.CodAtoDesignacao
                ' When the stored dispensa date is empty, the mask keeps whatever it held before
                ' this point.
                If oHistFunc.DataDispensa <> "" Then mskDtDispensa.Text = oHistFunc.DataDispensa
                txCodAtoDisp.Text = oHistFunc.CodAtoDispensa
                ' TipoAtrib and TipoSubs are used directly as indexes into the option arrays, so
                ' they must fall inside those arrays.
                opTipoAtrib(oHistFunc.TipoAtrib).Value = True
                opTipoSubstituto(oHistFunc.TipoSubs).Value = True
                txObservacao.Text = oHistFunc.OBS

                ' When TipoSubs is 0, the stored value replaces the looked-up holder value. For
                ' any other TipoSubs, the substitute side receives its own table, dates and value.
                If oHistFunc.TipoSubs = 0 Then
                    txValor(0).Text = VB6Methods.Format6(oHistFunc.Valor, "#,##0.00", 0, 0)
                    txDescGrupo(0).Text = fDescricao(VB6SpecialMethods.ByVal6(txCodGrupo(0).Text), "", Me.mskVigTab(0).FormattedText, 0)
                Else
                    txValor(1).Text = VB6Methods.Format6(oHistFunc.Valor, "#,##0.00", 0, 0)
                    txCodGrupo(1).Text = oHistFunc.CodTabelaSub
                    mskVigTab(1).Text = oHistFunc.DataVigenciaSub
                    txCodGratif(1).Text = oHistFunc.CodGratificacaoSub
                    mskVigInicio(1).Text = oHistFunc.DataVigenciaInicioSub
                    mskVigFim(1).Text = oHistFunc.DataVigenciaFimSub

                    txDescGrupo(1).Text = fDescricao(VB6SpecialMethods.ByVal6(txCodGrupo(1).Text), "", Me.mskVigTab(1).FormattedText, 0)
                    txDescFuncao(1).Text = fDescricao(VB6SpecialMethods.ByVal6(txCodGrupo(1).Text), VB6SpecialMethods.ByVal6(txCodGratif(1).Text), Me.mskVigTab(1).FormattedText, 1)
                End If
                FrameSubstituto.Enabled = True
                CRTBAR1.CR_SetBarra("2222201")
            Else
                fInclusao = True

                Call CarregaGratif(lCodPessoa)

                CRTBAR1.CR_SetBarra("1222221")
            End If

            ' The history grid is reloaded in both cases, whether a record was found or inclusion
            ' mode started.
            Call sCarregaHist()

        End If

        fLoading = False
	End Sub

    Private Sub CRMATR2_Erro(ByVal CodErro As Integer, ByVal Descricao As String, ByVal Onde As String, ByVal Tipo As Short) Handles CRMATR2.Erro
        CR77Lib.oErr.CR_ExibeErros(CodErro, Descricao, 16, Onde, Tipo)
    End Sub

	Private Sub CRMATR2_Resposta(ByVal Status As Boolean) Handles CRMATR2.Resposta

        lCodPessoaSubs = -1
        ' Editing stays enabled only while a holder is loaded, which is known from the -1 marker
        ' set by CRMATR1_Resposta.
        frEdicao.Enabled = (lCodPessoa <> -1)
		
		Call sLimpaTela(1)

        If Status Then
            lCodPessoaSubs = CRMATR2.CR_oCodPessoa
            iFilialSub = CRMATR2.CR_oNroFilial

            ' A return of 1 clears only the substitute side and resets its picker; the holder data
            ' stays in place.
            If fCarregaDados(1, lCodPessoaSubs) = 1 Then
                Call sLimpaTela(1)
                CRMATR2.CR_Reset()
                Exit Sub
            End If

        End If

        fLoading = False

    End Sub

End Class
