' Stand-in for the maker's employee selector CRSelMat80 (ActiveX, can't be had): picks a person of MATRICULA_EXTERNA by company, branch and registration number, or by name from a list.
Namespace CRSelMat80

    ''' <summary>Which registers: 0 all (candidates too where TD_SelMatric.Candidato asks for them), 1 staff only. Each form names them its own way.</summary>
    Public Enum crEnumTipoCadastro
        CRCAD_TODOS = 0 : crTpCadAMBOS = 0 : crAmbos = 0 : crTC_Todos = 0 : crEnumTipoCadastro0 = 0 : crMatrOuCandInd = 0 : CR_Selecao_Nenhuma = 0
        crCadPessoaFisica = 1 : CRCAD_FUNCS = 1 : Cad_Ativo = 1 : mtEfetivo = 1 : crEmpresa = 1 : csSelecao = 1 : crEnumCadFisica = 1
        crTCad_Contrato = 1 : CR_CadFunc = 1 : tpcADMISSAO = 1 : CR_SELMAT_COLABORADOR = 1 : tpCadCRConsultas = 1
        crCadPessoal = 1 : crFuncionario = 1 : crCHAPA = 1 : crCadastroAtivo = 1 : crCadCadastrado = 1 : crTFAtivos = 1
        crMatriculaExterna = 1
    End Enum

    ''' <summary>Which persons (by the type's TIPO_PESSOA.tppTipoFisJur): 0 all, 1 natural persons, 2 legal persons.</summary>
    Public Enum crEnumTipoPessoa
        crTpPessoaAMBOS = 0 : crTPess_Ambos = 0 : crTodos = 0 : crEnumTipoPessoa0 = 0 : crTipoPessoaIndef = 0 : CR_Ambas = 0
        crFuncionario = 1 : crPessoaFisica = 1 : crPesFuncionario = 1 : Pessoa_emp = 1 : mtFisica = 1 : csPessoaFisica = 1
        crEnumPessoaFisica = 1 : CR_PesFisica = 1 : crTP_Fisica = 1 : tppFUNCIONARIO = 1 : CR_SELMAT_FISICA = 1
        tpPessoaFisi = 1 : crFísica = 1 : crTPColaborador = 1 : crFISICA = 1
        crPessoaJuridica = 2
    End Enum

    ''' <summary>Which last situations (MATRICULA_EXTERNA.mteUltSituacao): 0 all, 1 all but dismissed ('3').</summary>
    Public Enum crEnumUltimaSituacao
        CRSEL_MAT_ULTSIT_TODAS = 0 : crTodos = 0 : crUltSituacaoAMBOS = 0 : crAmbas = 0 : csTodas = 0 : crTodas = 0
        crUltSituacao_TodosOsCasos = 0 : CR_NaoInformado = 0 : crEnumUltimaSituacao0 = 0 : crUS_Todas = 0 : ultSitTODOS = 0
        crECand_None = 0 : ULT_SIT_TODAS = 0 : crQQUERSit = 0 : crMTSTodos = 0 : crSitNaoDefinido = 0 : CR_Situacao_Nenhuma = 0
        crUltAdmissao = 1 : Ult_Confirmada = 1 : mtAtiva = 1 : crAtiva = 1 : crUltimaSituacao = 1
    End Enum

    ''' <summary>Type of a user field of the register's extension (CAMPO_USUARIO): 1 text, 2 number, 3 date.</summary>
    Public Enum crEnumTipoCampoUsuario
        TPC_Texto = 1
        TPC_Numerico = 2
        TPC_Data = 3
    End Enum

    ''' <summary>What a selector is started with (CRLibMatric.MATRIC, read by CR_fStartMATRIC).</summary>
    Public Class TD_SelMatric
        Public Cadastro As Short
        Public Pessoa As Short
        Public Situacao As Short
        ''' <summary>Non-zero: candidates (mteCandidato 1) may be chosen too, where Cadastro is 0.</summary>
        Public Candidato As Short
        ''' <summary>The search by name (list of persons) is offered.</summary>
        Public PermiteSelecao As Boolean
    End Class

    ''' <summary>
    ''' Company, branch and registration number, the name found and a button that lists the persons to choose by name.
    ''' Resposta(True) when a person is selected, (False) when the number typed finds none or the selection is cleared.
    ''' </summary>
    Public Class CRMATR
        Inherits CRComum80.CRControle

        Public Event Resposta(ByVal Status As Boolean)
        Public Event Erro(ByVal CodErro As Integer, ByVal Descricao As String, ByVal Onde As String, ByVal Tipo As Short)
        ''' <summary>Before a new person is looked up; Cancela keeps the current one.</summary>
        Public Event ValidaAntes(ByRef Cancela As Boolean)

        Private Const SELECAO As String = "SELECT M.mteCodPessoa, M.mteCodEmpresa, M.mteNroFilial, M.mteNroMatrExterno, M.mteNomeExtenso," &
            " M.mteCodAgrupMatr, M.mteUltSituacao, P.pesTipoPessoa, T.tppTipoFisJur, T.tppPesFisCad, F.pfuCodLotacao" &
            " FROM MATRICULA_EXTERNA M LEFT JOIN PESSOA_PESS P ON P.pesCodPessoa = M.mteCodPessoa" &
            " LEFT JOIN TIPO_PESSOA T ON T.tppCodTipoPessoa = P.pesTipoPessoa" &
            " LEFT JOIN PESSOA_FUNC F ON F.pfuCodPessoa = M.mteCodPessoa WHERE 1 = 1"

        Private txEmpresa As New TextBox With {.Width = 40}
        Private txFilial As New TextBox With {.Width = 45}
        Private txMatricula As New TextBox With {.Width = 80}
        Private cmdProcura As New Button With {.Text = "...", .Width = 26, .Height = 22}
        Private txNome As New TextBox With {.Width = 300, .ReadOnly = True, .TabStop = False}
        Private mFiltro As New TD_SelMatric
        Private mLinha As String()

        Public Sub New()
            Dim painel As New FlowLayoutPanel With {.Dock = DockStyle.Fill}
            For Each c As Control In New Control() {New Label With {.Text = "Empresa", .AutoSize = True}, txEmpresa,
                    New Label With {.Text = "Filial", .AutoSize = True}, txFilial, New Label With {.Text = "Matrícula", .AutoSize = True},
                    txMatricula, cmdProcura, txNome}
                painel.Controls.Add(c)
            Next
            Controls.Add(painel)
            AddHandler txMatricula.Validated, Sub() If Trim(txMatricula.Text) <> "" AndAlso mLinha Is Nothing OrElse mLinha IsNot Nothing AndAlso Trim(txMatricula.Text) <> mLinha(3) Then Busca(False)
            AddHandler txMatricula.KeyDown, Sub(s As Object, e As KeyEventArgs) If e.KeyCode = Keys.Enter Then Busca(False)
            AddHandler cmdProcura.Click, Sub() Busca(True)
        End Sub

        ''' <summary>Takes the settings of a start (CRLibMatric.CR_fStartMATRIC); the only company, if there is one, is filled in.</summary>
        Friend Function CR_Start(ByVal pFiltro As TD_SelMatric) As Boolean
            mFiltro = New TD_SelMatric With {.Cadastro = pFiltro.Cadastro, .Pessoa = pFiltro.Pessoa, .Situacao = pFiltro.Situacao,
                                              .Candidato = pFiltro.Candidato, .PermiteSelecao = pFiltro.PermiteSelecao}
            cmdProcura.Enabled = mFiltro.PermiteSelecao
            Try
                Dim empresas = Linhas(Consulta(Nothing, "SELECT empCodEmpresa FROM EMPRESA"))
                If empresas.Count = 1 AndAlso Trim(txEmpresa.Text) = "" Then txEmpresa.Text = empresas(0)(0)
            Catch ex As Exception
                RaiseEvent Erro(Err.Number, ex.Message, Name & ".CR_Start", 0)
                Return False
            End Try
            Return True
        End Function

        ''' <summary>Looks up what was typed (pLista: or lists every person that fits, to choose one by name).</summary>
        Private Sub Busca(ByVal pLista As Boolean)
            Dim cancela As Boolean
            RaiseEvent ValidaAntes(cancela)
            If cancela Then
                Mostra()
                Exit Sub
            End If
            Dim sql As String = SELECAO
            Dim valores As New List(Of Object)
            If Trim(txEmpresa.Text) <> "" Then sql &= " AND M.mteCodEmpresa = ?" : valores.Add(Trim(txEmpresa.Text))
            If Val(txFilial.Text) > 0 Then sql &= " AND M.mteNroFilial = ?" : valores.Add(CInt(Val(txFilial.Text)))
            If Not pLista Then sql &= " AND M.mteNroMatrExterno = ?" : valores.Add(CLng(Val(txMatricula.Text)))
            If Not (mFiltro.Cadastro = crEnumTipoCadastro.CRCAD_TODOS AndAlso mFiltro.Candidato <> 0) Then sql &= " AND (M.mteCandidato = 0 OR M.mteCandidato IS NULL)"
            If mFiltro.Pessoa = crEnumTipoPessoa.crPessoaFisica Then sql &= " AND (T.tppTipoFisJur = 1 OR T.tppTipoFisJur IS NULL)"
            If mFiltro.Pessoa = crEnumTipoPessoa.crPessoaJuridica Then sql &= " AND T.tppTipoFisJur = 2"
            If mFiltro.Situacao = 1 Then sql &= " AND (M.mteUltSituacao <> '3' OR M.mteUltSituacao IS NULL)"
            sql &= " ORDER BY M.mteNomeExtenso"
            Dim achadas As List(Of String())
            Try
                achadas = Linhas(Consulta(Nothing, sql, valores.ToArray()))
            Catch ex As Exception
                RaiseEvent Erro(Err.Number, ex.Message, Name & ".Busca", 0)
                Exit Sub
            End Try
            Dim escolhida As String() = If(achadas.Count = 1, achadas(0), Nothing)
            If achadas.Count > 1 AndAlso (pLista OrElse mFiltro.PermiteSelecao) Then
                escolhida = CRComum80.CRListaEscolha.Escolhe("Seleção de Matrícula", {"Cód.", "Empresa", "Filial", "Matrícula", "Nome"},
                                                             Function(alfa) achadas, False)
                If escolhida Is Nothing Then
                    Mostra()
                    Exit Sub
                End If
            End If
            mLinha = escolhida
            Mostra()
            RaiseEvent Resposta(mLinha IsNot Nothing)
        End Sub

        ''' <summary>Selects person pCodPessoa and raises Resposta; True when found.</summary>
        Public Function CR_SetPessoa(ByVal pCodPessoa As Integer) As Boolean
            Try
                Dim achadas = Linhas(Consulta(Nothing, SELECAO & " AND M.mteCodPessoa = ?", pCodPessoa))
                mLinha = If(achadas.Count > 0, achadas(0), Nothing)
            Catch ex As Exception
                RaiseEvent Erro(Err.Number, ex.Message, Name & ".CR_SetPessoa", 0)
                Return False
            End Try
            Mostra()
            RaiseEvent Resposta(mLinha IsNot Nothing)
            Return mLinha IsNot Nothing
        End Function

        ''' <summary>Clears the selection and raises Resposta(False).</summary>
        Public Sub CR_Reset()
            mLinha = Nothing
            txFilial.Text = "" : txMatricula.Text = ""
            Mostra()
            RaiseEvent Resposta(False)
        End Sub

        ''' <summary>Locks the selection (True) or lets the person be changed (False).</summary>
        Public Property CR_iBloqueado() As Boolean
            Get
                Return Not txMatricula.Enabled
            End Get
            Set(ByVal value As Boolean)
                txEmpresa.Enabled = Not value : txFilial.Enabled = Not value : txMatricula.Enabled = Not value
                cmdProcura.Enabled = Not value AndAlso mFiltro.PermiteSelecao
            End Set
        End Property

        Public Sub SetFocus()
            txMatricula.Focus()
        End Sub

        ''' <summary>As a VB6 user control, GotFocus when one of its boxes takes the focus.</summary>
        Protected Overrides Sub OnEnter(ByVal e As EventArgs)
            MyBase.OnEnter(e)
            OnGotFocus(e)
        End Sub

        Private Sub Mostra()
            If mLinha IsNot Nothing Then
                txEmpresa.Text = mLinha(1) : txFilial.Text = mLinha(2) : txMatricula.Text = mLinha(3)
            End If
            txNome.Text = Coluna(4)
        End Sub

        Private Function Coluna(ByVal pColuna As Integer) As String
            Return If(mLinha Is Nothing, "", mLinha(pColuna))
        End Function

        Public ReadOnly Property CR_oCodPessoa() As Integer
            Get
                Return CInt(Val(Coluna(0)))
            End Get
        End Property

        Public ReadOnly Property CR_oNroFilial() As Integer
            Get
                Return CInt(Val(Coluna(2)))
            End Get
        End Property

        Public ReadOnly Property CR_oMatricula() As Integer
            Get
                Return CInt(Val(Coluna(3)))
            End Get
        End Property

        Public ReadOnly Property CR_oNomePessoa() As String
            Get
                Return Coluna(4)
            End Get
        End Property

        Public ReadOnly Property CR_oCodAgrupMatr() As String
            Get
                Return Coluna(5)
            End Get
        End Property

        ''' <summary>Last situation code ('3' dismissed, 4 to 11 leaves, others active).</summary>
        Public ReadOnly Property CR_oUltimaSituacao() As String
            Get
                Return Coluna(6)
            End Get
        End Property

        Public ReadOnly Property CR_oTpPessoaCodigo() As String
            Get
                Return Coluna(7)
            End Get
        End Property

        ''' <summary>1 natural person, 2 legal person.</summary>
        Public ReadOnly Property CR_oTpPessoaFisica() As Short
            Get
                Return If(Coluna(8) = "", 1S, CShort(Val(Coluna(8))))
            End Get
        End Property

        ''' <summary>Register of the person's type: 1 normal, 2 reduced.</summary>
        Public ReadOnly Property CR_oTpPessoaCadastro() As Short
            Get
                Return If(Coluna(9) = "", 1S, CShort(Val(Coluna(9))))
            End Get
        End Property

        Public ReadOnly Property CR_oCodLotacao() As String
            Get
                Return Coluna(10)
            End Get
        End Property
    End Class

End Namespace
