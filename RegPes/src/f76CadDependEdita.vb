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

    ''' <summary>
    ''' Key of the DEPENDENTE rows for both the read and the write. It must be set before CR_Exibe.
    ''' </summary>
    Public Property CR_CodPessoa() As Integer
    ''' <summary>
    ''' Shown only in lblPessoa and in the audit text, as is CR_NomePessoa.
    ''' </summary>
    Public Property CR_Matricula() As Integer
    Public Property CR_NomePessoa() As String = ""
    ''' <summary>
    ''' In mode 0 it picks the row to load and update. In any other mode fSalva overwrites it with
    ''' the next free number, so after an add it holds the number just written.
    ''' </summary>
    Public Property CR_NroDependente() As Integer
    ''' <summary>
    ''' Only 0 is tested, so 1, 3 or any other value runs as an add.
    ''' </summary>
    Public Property CR_ModoEdicao() As Short = 1
    ''' <summary>
    ''' Reset in CR_Exibe before the modal show and set by fSalva. It stays True after any save,
    ''' including one made by "Inclui Próximo" before a later cancel.
    ''' </summary>
    Private mSalvou As Boolean

    Private Sub Form_Load() Handles MyBase.Load
        CR77Lib.setaHelpContextID(Me)
        Me.Icon = CR77LibView.FMDI.Icon
        CRTBAR1.CR_MostraTitulo(CR77LibLogin.HSIS.MostraTituloTBar)
        CRTBAR1.CR_SetBarra("0001100")
        PL1.DBClasse = CR77LibLogin.HSIS.BDClasse
        PL1.DBConexao = CR77LibLogin.HSIS.BDConexao
        ' Defaults the sex to opSexo(0). In mode 0 the value loaded in CR_Exibe then overrides it.
        opSexo(0).Value = True
    End Sub

    ''' <summary>Shows the form modally for the person and mode set; True when a dependant was saved.</summary>
    Public Function CR_Exibe() As Boolean
        Dim rs As ADODB.Recordset
        On Error GoTo Erro_Exibe
        ' Load6 runs Form_Load first, so its defaults are in place before the fields below are
        ' filled.
        VB6Methods.Load6(Me)
        lblPessoa.Caption = CR_Matricula & " - " & CR_NomePessoa
        Me.Caption = IIf(CR_ModoEdicao = 0, "Edita Dependente", "Inclui Dependente")
        ' In edit mode the button is hidden, because it clears the form and switches to adding.
        cmdIncluiProximo.Visible = (CR_ModoEdicao <> 0)
        If CR_ModoEdicao = 0 Then
            rs = CR77Lib.CR_fConsulta("SELECT depNomeDepend, depNomeMae, depTipoDepend, depEstadoCivil, depDataNascDep, depSexoDepend, depCPFNumeroDigito, depBeneficiario" &
                             " FROM DEPENDENTE WHERE depCodPessoa = ? AND depNroDepend = ?", CR_CodPessoa, CR_NroDependente)
            ' When no row matches, the fields keep their defaults.
            If Not rs.EOF Then
                txNomeDP.Text = fTextoCampo(rs.Fields(0).Value)
                txNomeMae.Text = fTextoCampo(rs.Fields(1).Value)
                txTipoDepend.Text = fTextoCampo(rs.Fields(2).Value)
                txEstadoCivil.Text = fTextoCampo(rs.Fields(3).Value)
                ' Strips the slashes for the masked date box. For example, "05/03/2010" becomes
                ' "05032010".
                txeDataNascDep.Text = Replace(fTextoCampo(rs.Fields(4).Value), "/", "")
                ' A value whose Val is 0 selects opSexo(0); any other value, such as 1, selects
                ' opSexo(1). fSalva writes back 0 or 1 the same way.
                opSexo(IIf(Val(fTextoCampo(rs.Fields(5).Value)) = 0, 0, 1)).Value = True
                txCPF.Text = fTextoCampo(rs.Fields(6).Value)
                ' Only a stored 1 ticks the box.
                chkBeneficiario.Value = IIf(Val(fTextoCampo(rs.Fields(7).Value)) = 1, vbChecked, vbUnchecked)
            End If
            rs.Close()
        End If
        ' Runs for every mode, so a mode 3 form the caller prefilled shows the descriptions of its
        ' type and marital status codes.
        lblTipoDepend.Caption = fNomeTipo(txTipoDepend.Text)
        lblEstadoCivil.Caption = CR77Lib.oModObj.CR_fGetDescrCarac("ESTCIVIL", txEstadoCivil.Text)
        mSalvou = False
        ' Modal: this blocks until a toolbar button unloads the form, and then mSalvou is read.
        Show(VBRUN.FormShowConstants.vbModal)
        ' Return leaves before the error block.
        Return mSalvou
Erro_Exibe:
        Call CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, vbCritical, "Exibição", 0)
        ' Any error before or during the show reports and returns False.
        Return False
    End Function

    ''' <summary>
    ''' Looks up the trimmed code. It returns "" when no TIPO_DEPEND row matches, and fSalva rejects
    ''' the type on that "".
    ''' </summary>
    Private Function fNomeTipo(ByVal pTipo As String) As String
        Dim rs As ADODB.Recordset = CR77Lib.CR_fConsulta("SELECT tdpDescTpDepend FROM TIPO_DEPEND WHERE tdpTipoDepend = ?", Trim(pTipo))
        fNomeTipo = If(rs.EOF, "", fTextoCampo(rs.Fields(0).Value))
        rs.Close()
    End Function

    Private Sub cmdPLst_Click(ByRef Index As Short)
        If Index = 0 Then
            ' Index 0 opens the dependant types, and any other index opens marital status.
            ' PL1_Change routes the pick by the same index.
            sAtivaPicklist(PL1, Index, "Tipos de Dependente", "TIPO_DEPEND", "tdpTipoDepend", "tdpDescTpDepend")
        Else
            sAtivaPicklist(PL1, Index, "Estado Civil", "ESTCIVIL")
        End If
    End Sub

    Private Sub PL1_Change(ByVal Indice As Short, ByVal Status As Boolean) Handles PL1.Change
        ' With Status False nothing is copied.
        If Not Status Then Exit Sub
        If Indice = 0 Then sRecebePicklist(PL1, txTipoDepend, lblTipoDepend) Else sRecebePicklist(PL1, txEstadoCivil, lblEstadoCivil)
    End Sub

    Private Sub PL1_TrapError(ByVal Tipo As Short, ByVal CodErro As Integer, ByVal Descricao As String, ByVal OndeOcorreu As String) Handles PL1.TrapError
        Call CR77Lib.oErr.CR_TrataErros(CodErro, Descricao, vbCritical, "Picklist")
    End Sub

    ''' <summary>Checks and writes the dependant (a new one gets the person's next number); True when written.</summary>
    Private Function fSalva() As Boolean
        Dim rs As ADODB.Recordset
        ' Converted before the checks. A DBNull result is treated below as a missing or invalid
        ' date.
        Dim dNasc As Object = fDataSql(txeDataNascDep.FormattedText)
        ' The checks run in order: name, type, birth date. The first failure focuses its field and
        ' returns False with nothing written.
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
        ' OrElse keeps CDate from running on DBNull. A birth date of today passes, and tomorrow
        ' fails.
        If IsDBNull(dNasc) OrElse CDate(dNasc) > Today Then
            CR77Lib.oErr.CR_Msg(22, vbCritical, "Crítica")
            txeDataNascDep.SetFocus()
            Return False
        End If
        ' Mode 0 updates the row at CR_CodPessoa and CR_NroDependente; every other mode inserts a
        ' new row.
        If CR_ModoEdicao = 0 Then
            CR77Lib.CR_fConsulta("UPDATE DEPENDENTE SET depNomeDepend = ?, depNomeMae = ?, depTipoDepend = ?, depEstadoCivil = ?, depDataNascDep = ?, depSexoDepend = ?, depCPFNumeroDigito = ?, depBeneficiario = ?" &
                        " WHERE depCodPessoa = ? AND depNroDepend = ?", Trim(txNomeDP.Text), Trim(txNomeMae.Text), Trim(txTipoDepend.Text), Trim(txEstadoCivil.Text), dNasc,
                        IIf(opSexo(0).Value, 0, 1), Trim(txCPF.Text), chkBeneficiario.Value, CR_CodPessoa, CR_NroDependente)
        Else
            ' COALESCE gives 1 for a person's first dependant. With numbers 1, 2 and 5 it gives 6,
            ' so gaps left by deletions are not reused.
            rs = CR77Lib.CR_fConsulta("SELECT COALESCE(MAX(depNroDepend), 0) + 1 FROM DEPENDENTE WHERE depCodPessoa = ?", CR_CodPessoa)
            ' Kept in the property so the audit line and any later edit use the number just
            ' inserted.
            CR_NroDependente = CInt(rs.Fields(0).Value)
            rs.Close()
            ' Sex and beneficiary are written as 0/1 and the check value, matching how CR_Exibe
            ' reads them back.
            CR77Lib.CR_fConsulta("INSERT INTO DEPENDENTE (depCodPessoa, depNroDepend, depNomeDepend, depNomeMae, depTipoDepend, depEstadoCivil, depDataNascDep, depSexoDepend, depCPFNumeroDigito, depBeneficiario)" &
                        " VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?)", CR_CodPessoa, CR_NroDependente, Trim(txNomeDP.Text), Trim(txNomeMae.Text), Trim(txTipoDepend.Text), Trim(txEstadoCivil.Text), dNasc,
                        IIf(opSexo(0).Value, 0, 1), Trim(txCPF.Text), chkBeneficiario.Value)
        End If
        ' For example, "Dependentes/Inclui/Matr.: 123 - Dep.: 6"; every mode but 0 audits as
        ' "Inclui".
        CR77Lib.oAudit.CR_Registra("Dependentes/" & IIf(CR_ModoEdicao = 0, "Edita", "Inclui") & "/Matr.: " & CR_Matricula & " - Dep.: " & CR_NroDependente)
        ' Set only after the write and the audit both succeed.
        mSalvou = True
        Return True
    End Function

    Private Sub cmdIncluiProximo_Click() Handles cmdIncluiProximo.Click
        On Error GoTo Trata_Erro
        If Not fSalva() Then Exit Sub
        ' After a successful save, the form is cleared back to the Form_Load defaults and stays
        ' open.
        txNomeDP.Text = "" : txNomeMae.Text = "" : txTipoDepend.Text = "" : lblTipoDepend.Caption = ""
        txEstadoCivil.Text = "" : lblEstadoCivil.Caption = "" : txeDataNascDep.Text = "" : txCPF.Text = ""
        chkBeneficiario.Value = vbUnchecked
        opSexo(0).Value = True
        ' Forces an add, so a mode 3 form also inserts its next dependant with a new number.
        CR_ModoEdicao = 1
        txNomeDP.SetFocus()
        Exit Sub
Trata_Erro:
        CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, vbCritical, "Operação", 0)
    End Sub

    Private Sub CRTBAR1_Clicado(ByVal Button As VB6Button) Handles CRTBAR1.Clicado
        On Error GoTo Trata_Erro
        Select Case Button.Key
            Case "SALVA"
                ' The form closes only when the save passes its checks; a failed check leaves it
                ' open for correction.
                If fSalva() Then VB6Methods.Unload6(Me)
            Case "CANCELA", "SAI"
                ' Closes without saving. Saves already made by "Inclui Próximo" stay written, and
                ' CR_Exibe still returns True.
                VB6Methods.Unload6(Me)
        End Select
        Exit Sub
Trata_Erro:
        CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, vbCritical, "Operação", 0)
    End Sub
End Class
