' Runs a form that records a person's movement from one origin to one destination, with its
' company, branch, lotação, legal codes, schedule, GPS code, union and document type. The picker
' control PL1 returns each chosen value through PL1_Change, which stores it in the matching text
' box or in the form's vr fields. sMostraTela switches buttons, toolbar and picker buttons between
' modes. Supervisor handling has three steps: fBuscaSupervisorLotacao fills the supervisor grid
' laid out by sMontaGridSuperv, fAjustaEstruChefia rebuilds and saves the person's chain of
' supervisors, and fGravaHistChefias logs a supervisor change.
Partial Friend Class fMovimento
    Inherits VBLibrary.VB6Form

    Private oMte As New oMatrExterna
    Private oPesPes As New oPesPes
    Private oPesPFF As New oTransfPFF
    Private oPesPFU As New oTransfPFU
    Private oRubFx As New oTransfRubFix
    Private oHstMov As New oHistMovim
    Private oHstLot As New o76HistoricoLotacao

    ''' <summary>
    ''' Company code from picker 1. PL1_Change compares it with HSIS.CodEmpresa to decide whether
    ''' the eSocial matrícula field is shown and whether the branch check applies, and passes it to
    ''' the GPS lookup.
    ''' </summary>
    Private vrCodEmpresa As String = ""
    ''' <summary>
    ''' Origin and destination movement codes from pickers 3 and 4; each one is sent to
    ''' CR_fGetCodLegalTransf to fill its four legal-code fields.
    ''' </summary>
    Private vrMovOrigem As String = ""
    Private vrMovDestino As String = ""
    Private lsUsrPrivInd As String = ""

    ''' <summary>
    ''' Display format and edit mask for the txeCampo document field. The format is applied by
    ''' opOpc_Click and the mask while the field has focus; option 0 selects the CGC pair and option
    ''' 1 selects the CEI pair.
    ''' </summary>
    Private CgcFormat As String = ""
    Private CgcMask As String = ""
    Private CEIFormat As String = ""
    Private CeiMask As String = ""
    Private oHstGfip As New o76HistoricoCodGfip
    ''' <summary>
    ''' When its trimmed value is "1", choosing a lotação also fills the GPS code.
    ''' </summary>
    Private sLotVincGPS As String = ""

    Private oEstrChefia As New o77EstrutChefias
    Private oHistChefias As New o77HistChefias
    Private oHistFunc As New o77HistFuncConfianca

    'Exigido pelo Windows Form Designer

    '----------------------------------------------------
    Private Sub sMostraTela(ByRef pOper As Short)
        On Error GoTo TrataErro
        Dim Cont As Short
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass

        ' Modes 3 and 4 run the same steps: they disable the operation and picker buttons, hide
        ' the toolbar actions, unlock and reset the matrícula control and clear the fields. Mode 1
        ' does the opposite for editing and keeps the matrícula locked. Any other value changes
        ' only the mouse cursor.
        Select Case pOper
            Case 1
                Me.cmdOper(4).Enabled = True
                Me.cmdOper(3).Enabled = True
                Me.cmdOper(1).Enabled = False
                Me.CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.cr_tbListar, CRToolBar80.crEnumTBBotaoStatus.cr_Normal)
                Me.CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.cr_tbGravar, CRToolBar80.crEnumTBBotaoStatus.cr_Normal)
                Me.CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.cr_tbExcluir, CRToolBar80.crEnumTBBotaoStatus.cr_Invisible)
                Me.CRMATR1.CR_iBloqueado = True
                For Cont = 1 To 13
                    Me.cmdPList(Cont).Enabled = True
                Next
                Me.cmdPList(15).Enabled = True
                Me.cmdPList(16).Enabled = True
                Me.cmdPList(17).Enabled = True
                sLimpaCampos()
                ' Mode 1 gives focus to the first picker and returns here, so it skips the shared
                ' cursor reset below and restores the cursor itself.
                Me.cmdPList(1).SetFocus()
                Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
                Exit Sub

            Case 4
                Me.cmdOper(1).Enabled = False
                Me.cmdOper(4).Enabled = False
                Me.cmdOper(3).Enabled = False
                Me.CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.cr_tbExcluir, CRToolBar80.crEnumTBBotaoStatus.cr_Invisible)
                Me.CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.cr_tbListar, CRToolBar80.crEnumTBBotaoStatus.cr_Invisible)
                Me.CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.cr_tbGravar, CRToolBar80.crEnumTBBotaoStatus.cr_Invisible)
                Me.CRMATR1.CR_iBloqueado = False
                Me.CRMATR1.CR_Reset()
                sLimpaCampos()
                For Cont = 1 To 13
                    Me.cmdPList(Cont).Enabled = False
                Next
                Me.cmdPList(15).Enabled = False
                Me.cmdPList(16).Enabled = False
                Me.cmdPList(17).Enabled = False

            Case 3
                Me.cmdOper(1).Enabled = False
                Me.cmdOper(4).Enabled = False
                Me.cmdOper(3).Enabled = False
                Me.CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.cr_tbExcluir, CRToolBar80.crEnumTBBotaoStatus.cr_Invisible)
                Me.CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.cr_tbListar, CRToolBar80.crEnumTBBotaoStatus.cr_Invisible)
                Me.CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.cr_tbGravar, CRToolBar80.crEnumTBBotaoStatus.cr_Invisible)
                Me.CRMATR1.CR_iBloqueado = False
                Me.CRMATR1.CR_Reset()
                sLimpaCampos()
                For Cont = 1 To 13
                    Me.cmdPList(Cont).Enabled = False
                Next
                Me.cmdPList(15).Enabled = False
                Me.cmdPList(16).Enabled = False
                Me.cmdPList(17).Enabled = False
        End Select
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Exit Sub

' If CR_TrataErros returns 5, Resume Next continues at the statement after the failing one.
' Otherwise the cursor is restored and the method ends.
TrataErro:
        Dim RetMsg As Short
        RetMsg = oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Exibição da Tela")
        If RetMsg = 5 Then Resume Next
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
    End Sub

    '----------------------------------------------------
    Private Sub opOpc_Click(ByRef Index As Short)

        ' The old text and mask are cleared before the new format is set, so a value typed under
        ' the CGC layout does not stay in the field under the CEI layout.
        If Index = 0 Then
            Me.txeCampo.Mask = ""
            Me.txeCampo.Text = ""
            Me.txeCampo.Format = CgcFormat
        Else
            Me.txeCampo.Mask = ""
            Me.txeCampo.Text = ""
            Me.txeCampo.Format = CEIFormat
        End If

    End Sub

    '----------------------------------------------------
    Private Sub PL1_Change(ByVal Indice As Short, ByVal Status As Boolean) Handles PL1.Change
        Dim vReNota As String = ""
        Dim vRaNota As String = ""
        Dim vCageNota As String = ""
        Dim vESocialNota As String = ""
        Dim vCodGRPS As Short
        Dim vTipoFolha As String = ""

        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault

        ' A false Status clears the field only for pickers 13, 12 and 15. All other pickers keep
        ' their current values.
        If Not Status Then
            Select Case Indice

                Case 13
                    Me.txCodGRPS.Text = ""

                Case 12
                    Me.txCodHorar.Text = ""

                Case 15
                    Me.txCodSind.Text = ""

            End Select
            Exit Sub
        End If
        Select Case Indice
            Case 1
                vrCodEmpresa = PL1.Retorno1
                Me.txEmpresa.Text = PL1.Retorno2
                ' The eSocial matrícula field is shown only when the chosen company differs from
                ' the current one and I_TpMatrESocial is not 1.
                If vrCodEmpresa <> HSIS.CodEmpresa Then
                    If I_TpMatrESocial = 1 Then ' Infomar Matrícula ESocial ?
                        Me.lblMatrESocial.Visible = False
                        Me.txMatrESocial.Visible = False
                    Else
                        Me.lblMatrESocial.Visible = True
                        Me.txMatrESocial.Visible = True
                    End If
                Else
                    Me.lblMatrESocial.Visible = False
                    Me.txMatrESocial.Visible = False
                End If

            Case 2
                Me.txFilial.Text = oLib.CR_fAjustaDireita(PL1.Retorno1, 4, "")
                ' The branch is compared as a number. If the branch, the current company and the
                ' lotação all equal the movement's P_ values, the person would stay where they
                ' are, so message 214 is shown and the branch is cleared.
                If CDbl(Me.txFilial.Text) = P_movNroFilial _
                    And vrCodEmpresa = HSIS.CodEmpresa _
                    And P_movCodLotacao = Me.txCodLotacao.Text _
                    Then _
                oErr.CR_Msg(214, vbCritical, "Crítica") _
                : Me.txFilial.Text = "" : Exit Sub

            Case 3
                vrMovOrigem = PL1.Retorno1
                Me.txMovOrigem.Text = PL1.Retorno2
                ' Fills four ByRef codes (REMAG, RAIS, CAGED, eSocial) for the origin movement.
                ' Pickers 5, 7, 9 and 16 can then override these one at a time.
                oModObj.CR_fGetCodLegalTransf(vrMovOrigem, vReNota, vRaNota, vCageNota, vESocialNota)
                Me.txREMAG.Text = vReNota
                Me.txRAIS.Text = vRaNota
                Me.txCAGED.Text = vCageNota
                Me.txESocial.Text = vESocialNota

            Case 4
                vrMovDestino = PL1.Retorno1
                Me.txMovDestino.Text = PL1.Retorno2
                ' Same lookup for the destination movement. Pickers 6, 8, 10 and 17 can override
                ' its codes.
                oModObj.CR_fGetCodLegalTransf(vrMovDestino, vReNota, vRaNota, vCageNota, vESocialNota)
                Me.txREMAG1.Text = vReNota
                Me.txRAIS1.Text = vRaNota
                Me.txCAGED1.Text = vCageNota
                Me.txESocial1.Text = vESocialNota

            Case 5
                Me.txCAGED.Text = PL1.Retorno1

            Case 6
                Me.txCAGED1.Text = PL1.Retorno1

            Case 7
                Me.txRAIS.Text = PL1.Retorno1

            Case 8
                Me.txRAIS1.Text = PL1.Retorno1

            Case 9
                Me.txREMAG.Text = PL1.Retorno1

            Case 10
                Me.txREMAG1.Text = PL1.Retorno1

            Case 11
                Me.txCodLotacao.Text = PL1.Retorno1
                ' When lotação is tied to GPS, the GPS code is derived from company, branch and
                ' lotação. CShort needs a numeric branch, so nothing is derived while the branch
                ' is empty.
                If Trim(sLotVincGPS) = "1" AndAlso Trim(Me.txFilial.Text) <> "" Then
                    If oModObj.CR_fGetGPSPessoa(vrCodEmpresa, CShort(Me.txFilial.Text), Me.txCodLotacao.Text, vCodGRPS, _
                                                     vTipoFolha) Then
                        Me.txCodGRPS.Text = CStr(vCodGRPS)
                    Else
                        MsgBox6("Não há GPS vinculada a esta lotação!", MsgBoxStyle.Critical, "Crítica")
                    End If
                End If

            Case 12
                ' For the CST0076 customer, when ExibeHorario is off, a chosen schedule is ignored
                ' and the field is left unchanged.
                If HSIS.CustomID = "CST0076" And Not ExibeHorario Then
                    Exit Sub
                Else
                    Me.txCodHorar.Text = PL1.Retorno1
                End If

            Case 13
                Me.txCodGRPS.Text = PL1.Retorno1

            Case 15
                Me.txCodSind.Text = PL1.Retorno1

            Case 16
                Me.txESocial.Text = PL1.Retorno1

            Case 17
                Me.txESocial1.Text = PL1.Retorno1

            Case 18
                Me.txTipoDocumento.Text = PL1.Retorno1
                Me.lblTipoDocumento.Caption = PL1.Retorno2
        End Select

    End Sub

    '----------------------------------------------------
    Private Sub txeCampo_GotFocus() Handles txeCampo.GotFocus
        ' While the field is being edited, the format is removed and the mask of the selected
        ' document type is applied.
        If Me.opOpc(0).Value = True Then
            Me.txeCampo.Mask = CgcMask
        Else
            Me.txeCampo.Mask = CeiMask
        End If

        Me.txeCampo.Format = ""

    End Sub

    '----------------------------------------------------
    Private Sub txeCampo_LostFocus() Handles txeCampo.LostFocus
        ' An empty field loses its mask, so the mask's placeholder characters do not remain in a
        ' blank field.
        If CRLib80.CRBiblioteca.GetTextBoxValue(Me.txeCampo) = "" Then
            Me.txeCampo.Mask = ""
            Me.txeCampo.Text = ""
        End If

    End Sub

    '----------------------------------------------------
    Private Sub txeDtMovDestino_GotFocus() Handles txeDtMovDestino.GotFocus
        ' The date mask is applied only on focus; nothing here removes it.
        Me.txeDtMovDestino.Mask = "##/##/####"

    End Sub

    '----------------------------------------------------
    Private Sub txeDtMovOrigem_GotFocus() Handles txeDtMovOrigem.GotFocus
        Me.txeDtMovOrigem.Mask = "##/##/####"

    End Sub

    '----------------------------------------------------
    Private Sub txEmpresa_Change() Handles txEmpresa.Change
        ' Changing the company clears the branch. Picker 1 writes txEmpresa, so choosing a company
        ' always clears the branch.
        Me.txFilial.Text = ""
    End Sub

    '----------------------------------------------------
    Private Function fBuscaSupervisorLotacao(ByVal PNroFilial As Short, ByVal pCodLotac As String) As Integer
        On Error GoTo TrataErro
        'Levanta os possiveis supervisores lotados no no mesmo setor do funcionario
        Dim R_Result As ADODB.Recordset = Nothing : R_Result = New ADODB.Recordset
        Dim Contador As Short
        ' Lists the distinct supervisors of employees who belong to the given branch and lotação
        ' in the current company. MTESuperv joins back to MATRICULA_EXTERNA to get each
        ' supervisor's external matrícula and name.
        Dim sSql As String = "SELECT DISTINCT PFU.pfuCodPessoaSuperv, MTESuperv.mteNroMatrExterno, MTESuperv.mteNomeExtenso "

        ' Return values: -1 when the query cannot be translated or returns no rows, the
        ' supervisor's person code when exactly one supervisor is found, and 0 when several are
        ' found.
        fBuscaSupervisorLotacao = -1

        sSql = sSql & " FROM MATRICULA_EXTERNA MTE, MATRICULA_EXTERNA MTESuperv, PESSOA_FUNC PFU"
        sSql = sSql & " WHERE "
        sSql = sSql & " MTE.mteCodPessoa = PFU.pfuCodPessoa"
        sSql = sSql & " AND MTE.mteNroFilial = %" & PNroFilial
        sSql = sSql & " AND PFU.pfuCodLotacao = $[" & pCodLotac & "]"
        sSql = sSql & " AND MTE.mteCodEmpresa = $[" & HSIS.CodEmpresa & "]"
        sSql = sSql & " AND MTESuperv.mteCodPessoa = PFU.pfuCodPessoaSuperv"

        With oSQL
            ' The query text is passed through CR_Traduz, and the translated CR_SQLGerado is what
            ' runs on HSIS.BDConexao.
            If .CR_Traduz(sSql, False) Then
                R_Result = HSIS.BDConexao.Execute(.CR_SQLGerado, , 0)
            Else
                Call oErr.CR_ExibeErros(1019, .CR_MsgErro & vbNewLine & .CR_SQLGerado, _
                    vbCritical, "Método: fBuscaSupervisorLotacao", 0)
                Exit Function
            End If

            If R_Result.EOF = True Then
                R_Result.Close()
                Exit Function
            End If

            fBuscaSupervisorLotacao = 0
            Contador = 0
            ' The grid header and starting row count are rebuilt before any row is written.
            Call sMontaGridSuperv()
            Do While Not R_Result.EOF

                Contador = Contador + 1
                ' The return value is overwritten on each row. For example, with three supervisors
                ' it ends holding the third code, and the check after the loop replaces it with 0.
                fBuscaSupervisorLotacao = R_Result.Fields("pfuCodPessoaSuperv").Value
                ' Row 0 is the header and the grid starts with 20 rows; it grows when more results arrive.
                If Contador >= Me.grSupervisor.Rows Then Me.grSupervisor.Rows = Contador + 1
                Me.grSupervisor.Row = Contador
                Me.grSupervisor.Col = 0
                Me.grSupervisor.Text = R_Result.Fields("mteNroMatrExterno").Value
                Me.grSupervisor.Col = 1
                Me.grSupervisor.Text = "" & R_Result.Fields("mteNomeExtenso").Value
                Me.grSupervisor.Col = 2
                ' The hidden third column holds the supervisor's person code beside the visible
                ' matrícula and name.
                Me.grSupervisor.Text = R_Result.Fields("pfuCodPessoaSuperv").Value
                R_Result.MoveNext()
            Loop
            R_Result.Close()

            If Contador > 1 Then
                fBuscaSupervisorLotacao = 0
            End If
        End With
        Exit Function
TrataErro:
        oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Método: fBuscaSupervisorLotacao")
        ' The recordset is closed only if it was opened, because an error can happen before
        ' Execute runs.
        If R_Result IsNot Nothing AndAlso R_Result.State = ADODB.ObjectStateEnum.adStateOpen Then R_Result.Close()
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Exit Function
    End Function

    '----------------------------------------------------
    Private Sub sMontaGridSuperv()
        Me.grSupervisor.Cols = 3
        Me.grSupervisor.Rows = 20
        Me.grSupervisor.Row = 0

        Me.grSupervisor.Col = 0
        Me.grSupervisor.Text = "Matr."
        Me.grSupervisor.ColAlignment(0) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
        ' Column 0 is 1100 wide and the name column takes the grid width minus 1500. Column 2 has
        ' width 0, which hides the code.
        Me.grSupervisor.ColWidth(0) = 1100

        Me.grSupervisor.Col = 1
        Me.grSupervisor.Text = "Nome"
        Me.grSupervisor.ColAlignment(1) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
        Me.grSupervisor.ColWidth(1) = Me.grSupervisor.Width - 1500

        Me.grSupervisor.Col = 2
        Me.grSupervisor.Text = ""
        Me.grSupervisor.ColWidth(2) = 0

    End Sub

    '----------------------------------------------------
    Public Function fAjustaEstruChefia(ByVal pCodPessoa As Integer, ByRef mNroFilial As Short, ByRef pCodLotac As String) As Boolean
        Dim cCont As Short
        Dim nCodPessoaBase As Integer
        Dim lnContador As Short
        Dim lStrEstrut As String = "", vStrEstrutLN As String = ""
        Dim pCodSuperv() As Integer
        Dim lnAuxNiveChefia As Integer
        On Error GoTo TrataErro

        ' The person's stored structure is deleted first and then rebuilt from the current
        ' supervisor links.
        Me.oEstrChefia.CodPessoa = pCodPessoa
        Me.oEstrChefia.ExcluiPessoa()
        nCodPessoaBase = pCodPessoa
        lnContador = 1
        lStrEstrut = VBLibrary.VB6Methods.Format6(nCodPessoaBase, "000000000000", 0, 0)
        vStrEstrutLN = ""

        ' Index 0 is not used. Slot 1 holds the person, and each higher slot holds the next
        ' supervisor up the chain.
        ReDim pCodSuperv(1)
        pCodSuperv(1) = nCodPessoaBase
        Do
            lnAuxNiveChefia = Me.oEstrChefia.BuscaSupervisor(nCodPessoaBase)
            ' The chain is limited to 20 codes. At the 20th a further supervisor is dropped with a
            ' warning and the walk stops.
            If lnContador = 20 AndAlso lnAuxNiveChefia <> 0 Then
                lnAuxNiveChefia = 0
                MsgBox6("Níveis de hierarquia passou de 20! Revise a estrutura.", MsgBoxStyle.Critical, "Seleção")
            End If
            If lnAuxNiveChefia = 0 Then Exit Do
            lStrEstrut = lStrEstrut & VBLibrary.VB6Methods.Format6(lnAuxNiveChefia, "000000000000", 0, 0)
            lnContador = lnContador + 1
            ReDim Preserve pCodSuperv(lnContador)
            pCodSuperv(lnContador) = lnAuxNiveChefia
            nCodPessoaBase = lnAuxNiveChefia
        Loop
        ' Each code takes 12 zero-padded digits and the text is padded with zeros to 20 codes, 240
        ' characters. For example, person 15 with supervisor 7, whose supervisor is 3, gives codes
        ' 15, 7 and 3 followed by 17 blocks of zeros.
        lStrEstrut = lStrEstrut & VBLibrary.VB6Methods.String6((20 - lnContador) * 12, "0")
        Me.oEstrChefia.EstrutEspecifica = lStrEstrut
        ' The navigation text is the same chain in reverse order, top supervisor first. In the
        ' example it is 3, 7, 15 plus padding, and NivelChefia becomes 3.
        For cCont = (VBLibrary.VB6ArrayMethods.UBound6(pCodSuperv, 1)) To 1 Step -1
            vStrEstrutLN = vStrEstrutLN & VBLibrary.VB6Methods.Format6(pCodSuperv(cCont), "000000000000", 0, 0)
        Next

        vStrEstrutLN = vStrEstrutLN & VBLibrary.VB6Methods.String6((20 - VBLibrary.VB6ArrayMethods.UBound6(pCodSuperv, 1)) * 12, "0")
        Me.oEstrChefia.EstrutNavegacao = vStrEstrutLN
        With Me.oEstrChefia
            .CodPessoa = pCodPessoa
            .NivelChefia = VBLibrary.VB6ArrayMethods.UBound6(pCodSuperv, 1)
            ' During admission by recruitment (I_AdmRecr), the selected company and branch replace
            ' the current company and the given branch.
            .CodEmpresa = If(I_AdmRecr, I_EmprSelec, HSIS.CodEmpresa)
            .NroFilial = If(I_AdmRecr, I_FilSelec, mNroFilial)
            .CodEmpLotac = P_EmpLotac
            .CodLotacao = pCodLotac
            .Salva()
        End With
        fAjustaEstruChefia = True

        Exit Function
Sair:
        Exit Function
TrataErro:
        ' Any error is reported and the function returns False through Sair.
        oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "AjustaEstruturaChefia")
        fAjustaEstruChefia = False
        Resume Sair

    End Function

    '---------------------------------------------------------------------------
    Public Function fGravaHistChefias(ByVal pCodPessoa As Integer, ByVal pCodPessoaSuperv As Integer)
        On Error GoTo TrataErro

        With Me.oHistChefias
            .CodPessoa = pCodPessoa
            .CodPessoaSuperv = pCodPessoaSuperv
            ' The supervisor change is dated today as dd/MM/yyyy text. The supervisor's branch and
            ' company are looked up from the supervisor's own record, not taken from the person.
            .DataAlteracao = VBLibrary.VB6Methods.Format6(Today, "dd/MM/yyyy", 0, 0)
            .NroFilialSuperv = oModObj.CR_fGetFilialPessoa(pCodPessoaSuperv)
            .CodEmpresaSuperv = oModObj.CR_fGetEmpresaPessoa(pCodPessoaSuperv)
            .Inclui(Me.oHistChefias)
        End With

Sair:
        Exit Function

TrataErro:
        ' Errors are reported and then absorbed, so the caller gets no signal that the history was
        ' not written.
        Call oErr.CR_TrataErros(Err.Number, Err.Description, 0, "fGravaHistChefias")
        Resume Sair
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponents()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub InitializeComponents()
        MyBase.ObjectIsInitializing = True
        InitializeComponent()
        cmdPList = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)(New VBLibrary.VB6CommandButton() {cmdPList_018, cmdPList_001, cmdPList_002, cmdPList_003, cmdPList_004, cmdPList_005, cmdPList_006, cmdPList_007, cmdPList_008, cmdPList_009, cmdPList_010, cmdPList_011, cmdPList_012, cmdPList_013, cmdPList_015, cmdPList_016, cmdPList_017})
        opAltNroReg = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {opAltNroReg_000, opAltNroReg_001})
        opAltMatr = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {opAltMatr_000, opAltMatr_001})
        opOpc = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {opOpc_000, opOpc_001})
        cmdOper = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)(New VBLibrary.VB6CommandButton() {cmdOper_000, cmdOper_004, cmdOper_001, cmdOper_003})
        MyBase.ObjectIsInitializing = False
    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base Dispose is in Finally, so it runs even if disposing the components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
