Imports VBLibrary

''' <summary>
''' Adds or edits one dependant of a person (DEPENDENTE): name, mother, type (TIPO_DEPEND), marital
''' status, birth, sex, CPF and whether a beneficiary, as fEdTpDepen edits a dependant type. The caller
''' loads the form, sets CR_CodPessoa, CR_Matricula, CR_NomePessoa, CR_NroDependente and
''' CR_ModoEdicao (0 edit the dependant, 1 add, 3 add one prefilled by the caller, as
''' F77CadSolicDepend does from a request), and then CR_Exibe, which shows it modally and tells
''' whether something was saved. "Inclui Próximo" saves and clears the form for the next one.
''' </summary>
Partial Friend Class f76CadDependEdita
    Inherits VB6Form

    Private mCodPessoa As Integer
    Private mMatricula As Integer
    Private mNomePessoa As String = ""
    Private mNroDependente As Integer
    Private mModoEdicao As Short = 1
    Private mSalvou As Boolean

    Public WriteOnly Property CR_CodPessoa() As Integer
        Set(ByVal value As Integer)
            mCodPessoa = value
        End Set
    End Property

    Public WriteOnly Property CR_Matricula() As Integer
        Set(ByVal value As Integer)
            mMatricula = value
        End Set
    End Property

    Public WriteOnly Property CR_NomePessoa() As String
        Set(ByVal value As String)
            mNomePessoa = value
        End Set
    End Property

    Public WriteOnly Property CR_NroDependente() As Integer
        Set(ByVal value As Integer)
            mNroDependente = value
        End Set
    End Property

    Public WriteOnly Property CR_ModoEdicao() As Short
        Set(ByVal value As Short)
            mModoEdicao = value
        End Set
    End Property

    Private Sub Form_Load() Handles MyBase.Load
        CR77Lib.setaHelpContextID(Me)
        Me.Icon = CR77LibView.FMDI.Icon
        CRTBAR1.CR_MostraTitulo(CR77LibLogin.HSIS.MostraTituloTBar)
        CRTBAR1.CR_SetBarra("0001100")
        PL1.DBClasse = CR77LibLogin.HSIS.BDClasse
        PL1.DBConexao = CR77LibLogin.HSIS.BDConexao
        opSexo(0).Value = True
    End Sub

    ''' <summary>Shows the form modally for the person and mode set; True when a dependant was saved.</summary>
    Public Function CR_Exibe() As Boolean
        Dim rs As ADODB.Recordset
        On Error GoTo Erro_Exibe
        VB6Methods.Load6(Me)
        lblPessoa.Caption = mMatricula & " - " & mNomePessoa
        Me.Caption = IIf(mModoEdicao = 0, "Edita Dependente", "Inclui Dependente")
        cmdIncluiProximo.Visible = (mModoEdicao <> 0)
        If mModoEdicao = 0 Then
            rs = CR77Lib.CR_fConsulta("SELECT depNomeDepend, depNomeMae, depTipoDepend, depEstadoCivil, depDataNascDep, depSexoDepend, depCPFNumeroDigito, depBeneficiario" &
                             " FROM DEPENDENTE WHERE depCodPessoa = ? AND depNroDepend = ?", mCodPessoa, mNroDependente)
            If Not rs.EOF Then
                txNomeDP.Text = fTextoCampo(rs.Fields(0).Value)
                txNomeMae.Text = fTextoCampo(rs.Fields(1).Value)
                txTipoDepend.Text = fTextoCampo(rs.Fields(2).Value)
                txEstadoCivil.Text = fTextoCampo(rs.Fields(3).Value)
                txeDataNascDep.Text = Replace(fTextoCampo(rs.Fields(4).Value), "/", "")
                opSexo(IIf(Val(fTextoCampo(rs.Fields(5).Value)) = 0, 0, 1)).Value = True
                txCPF.Text = fTextoCampo(rs.Fields(6).Value)
                chkBeneficiario.Value = IIf(Val(fTextoCampo(rs.Fields(7).Value)) = 1, 1, 0)
            End If
            rs.Close()
        End If
        lblTipoDepend.Caption = fNomeTipo(txTipoDepend.Text)
        lblEstadoCivil.Caption = CR77Lib.oModObj.CR_fGetDescrCarac("ESTCIVIL", txEstadoCivil.Text)
        mSalvou = False
        Show(VBRUN.FormShowConstants.vbModal)
        Return mSalvou
Erro_Exibe:
        Call CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Exibição", 0)
        Return False
    End Function

    Private Function fNomeTipo(ByVal pTipo As String) As String
        Dim rs As ADODB.Recordset = CR77Lib.CR_fConsulta("SELECT tdpDescTpDepend FROM TIPO_DEPEND WHERE tdpTipoDepend = ?", Trim(pTipo))
        fNomeTipo = If(rs.EOF, "", fTextoCampo(rs.Fields(0).Value))
        rs.Close()
    End Function

    Private Sub cmdPLst_Click(ByRef Index As Short)
        PL1.Indice = Index
        If Index = 0 Then
            PL1.Tipo = 0
            PL1.Titulo = "Tipos de Dependente"
            PL1.Campo1 = "tdpTipoDepend"
            PL1.Campo2 = "tdpDescTpDepend"
            PL1.Sql = "TIPO_DEPEND"
            PL1.SqlOrdCod = "ORDER BY tdpTipoDepend"
            PL1.SqlOrdAlfa = "ORDER BY tdpDescTpDepend"
        Else
            PL1.Tipo = CRPLst80.crEnumTipoPickList.crPkListPadrao
            PL1.Titulo = "Estado Civil"
            PL1.Sql = "ESTCIVIL"
        End If
        PL1.Ativa()
    End Sub

    Private Sub PL1_Change(ByVal Indice As Short, ByVal Status As Boolean) Handles PL1.Change
        If Not Status Then Exit Sub
        If Indice = 0 Then
            txTipoDepend.Text = PL1.Retorno1
            lblTipoDepend.Caption = PL1.Retorno2
        Else
            txEstadoCivil.Text = PL1.Retorno1
            lblEstadoCivil.Caption = PL1.Retorno2
        End If
    End Sub

    Private Sub PL1_TrapError(ByVal Tipo As Short, ByVal CodErro As Integer, ByVal Descricao As String, ByVal OndeOcorreu As String) Handles PL1.TrapError
        Call CR77Lib.oErr.CR_TrataErros(CodErro, Descricao, 16, "Picklist")
    End Sub

    ''' <summary>Checks and writes the dependant (a new one gets the person's next number); True when written.</summary>
    Private Function fSalva() As Boolean
        Dim rs As ADODB.Recordset
        Dim dNasc As Object = fDataSql(txeDataNascDep.FormattedText)
        If Trim(txNomeDP.Text) = "" Then
            CR77Lib.oErr.CR_Msg(14, vbCritical, "Crítica")
            txNomeDP.SetFocus()
            Return False
        End If
        If fNomeTipo(txTipoDepend.Text) = "" Then
            CR77Lib.oErr.CR_Msg(24, vbCritical, "Crítica")
            txTipoDepend.SetFocus()
            Return False
        End If
        If IsDBNull(dNasc) OrElse CDate(dNasc) > Today Then
            CR77Lib.oErr.CR_Msg(22, vbCritical, "Crítica")
            txeDataNascDep.SetFocus()
            Return False
        End If
        If mModoEdicao = 0 Then
            CR77Lib.CR_fConsulta("UPDATE DEPENDENTE SET depNomeDepend = ?, depNomeMae = ?, depTipoDepend = ?, depEstadoCivil = ?, depDataNascDep = ?, depSexoDepend = ?, depCPFNumeroDigito = ?, depBeneficiario = ?" &
                        " WHERE depCodPessoa = ? AND depNroDepend = ?", Trim(txNomeDP.Text), Trim(txNomeMae.Text), Trim(txTipoDepend.Text), Trim(txEstadoCivil.Text), dNasc,
                        IIf(opSexo(0).Value, 0, 1), Trim(txCPF.Text), chkBeneficiario.Value, mCodPessoa, mNroDependente)
        Else
            rs = CR77Lib.CR_fConsulta("SELECT COALESCE(MAX(depNroDepend), 0) + 1 FROM DEPENDENTE WHERE depCodPessoa = ?", mCodPessoa)
            mNroDependente = CInt(rs.Fields(0).Value)
            rs.Close()
            CR77Lib.CR_fConsulta("INSERT INTO DEPENDENTE (depCodPessoa, depNroDepend, depNomeDepend, depNomeMae, depTipoDepend, depEstadoCivil, depDataNascDep, depSexoDepend, depCPFNumeroDigito, depBeneficiario)" &
                        " VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?)", mCodPessoa, mNroDependente, Trim(txNomeDP.Text), Trim(txNomeMae.Text), Trim(txTipoDepend.Text), Trim(txEstadoCivil.Text), dNasc,
                        IIf(opSexo(0).Value, 0, 1), Trim(txCPF.Text), chkBeneficiario.Value)
        End If
        CR77Lib.oAudit.CR_Registra("Dependentes/" & IIf(mModoEdicao = 0, "Edita", "Inclui") & "/Matr.: " & mMatricula & " - Dep.: " & mNroDependente)
        mSalvou = True
        Return True
    End Function

    Private Sub cmdIncluiProximo_Click() Handles cmdIncluiProximo.Click
        On Error GoTo Trata_Erro
        If Not fSalva() Then Exit Sub
        txNomeDP.Text = "" : txNomeMae.Text = "" : txTipoDepend.Text = "" : lblTipoDepend.Caption = ""
        txEstadoCivil.Text = "" : lblEstadoCivil.Caption = "" : txeDataNascDep.Text = "" : txCPF.Text = ""
        chkBeneficiario.Value = 0
        opSexo(0).Value = True
        mModoEdicao = 1
        txNomeDP.SetFocus()
        Exit Sub
Trata_Erro:
        CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, vbCritical, "Operação", 0)
    End Sub

    Private Sub CRTBAR1_Clicado(ByVal Button As VB6Button) Handles CRTBAR1.Clicado
        On Error GoTo Trata_Erro
        Select Case Button.Key
            Case "SALVA"
                If fSalva() Then VB6Methods.Unload6(Me)
            Case "CANCELA", "SAI"
                VB6Methods.Unload6(Me)
        End Select
        Exit Sub
Trata_Erro:
        CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, vbCritical, "Operação", 0)
    End Sub
End Class
