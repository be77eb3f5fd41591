' Collects filter choices for the substitute-history report and prints that report through a
' report manager. Form_Load fills the filial, lotação, cargo and person-type lists from the
' database. The CRMATR1 matrícula component reports a chosen person, which is stored in
' A_ADM.lCodPessoa. Opening tab 4 rebuilds the employee list with SQL built from the other lists'
' selections. sImprime turns the same selections, the date range and the substitute-type boxes
' into a report selection formula. Both readers pull codes back out of list text by fixed
' positions, so the padded item layouts the loaders write must stay in step with them.
Imports ADODB

Partial Class F77SubstitutosImp
    Inherits VBLibrary.VB6Form
    Private oResumo As CRResMgr80.CRGerenciadorResumos
    ''' <summary>
    ''' Lotação data object: chkDesabilitadas_Click sets its company, total flag and LotAtiva, then
    ''' reads rows with MontaSet and LeProximo until Retorno is nonzero.
    ''' </summary>
    Private oLot As o76Lotacao = New o76Lotacao
    ''' <summary>
    ''' Cargo data object used the same way by Form_Load and Check1_Click; each load first attaches
    ''' its BD connection through CR77LibLogin.SetaConexao.
    ''' </summary>
    Private oCargo As o76CadCargos = New o76CadCargos
    Private fLoading As Boolean
    Private sUsrPrivInd As String = ""
    ''' <summary>
    ''' InitializeComponents builds chkTipo with chkTipo_001 at index 0 and chkTipo_000 at index 1,
    ''' so chkTipo(0) in sImprime refers to the control named _001.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        InitializeComponents()
    End Sub
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub InitializeComponents()
        MyBase.ObjectIsInitializing = True
        InitializeComponent()
        chkTipo = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CheckBox)(New VBLibrary.VB6CheckBox() {chkTipo_001, chkTipo_000})
        opOrdem = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {opOrdem_000, opOrdem_001})
        MyBase.ObjectIsInitializing = False
    End Sub
    ''' <summary>
    ''' Reloads the cargo list with all cargos in OrdemSet 1 order; a checked Check1 asks for
    ''' Habilitado 0 and an unchecked one for Habilitado 1.
    ''' </summary>
    Private Sub Check1_Click() Handles Check1.Click
      CR77LibLogin.SetaConexao(oCargo.BD)
      oCargo.TipoBanco = CR77LibLogin.HSIS.BDClasse
      oCargo.CodEmpresa = CR77Lib.P_EmpCargo
      oCargo.TotalSet = True
      oCargo.OrdemSet = 1
      oCargo.TodosCargos = True
      If Check1.Value = 1 Then
         oCargo.Habilitado = 0
      Else
         oCargo.Habilitado = 1
      End If
      oCargo.MontaSet()
      LstCargo.Clear()
      ' Retorno 0 means a row is loaded, so the loop stops at the first nonzero Retorno; an empty
      ' set leaves the list cleared.
      Do While oCargo.Retorno = 0
         ' The code is padded to 8 characters so readers can recover it with Left(…, 8): code 123
         ' becomes 123 plus five spaces, then " - " and the name.
         LstCargo.AddItem(Strings.Left(oCargo.CodCargo & Space(8), 8) & " - " & oCargo.Denominacao)
         oCargo.LeProximo()
      Loop
   End Sub
   ''' <summary>
   ''' Users with UsrNivel above 0 under restriction type 3 always get the profile-based list from
   ''' sListaLotacao, whatever the checkbox says; everyone else gets oLot rows filtered by active
   ''' state.
   ''' </summary>
   Private Sub chkDesabilitadas_Click() Handles chkDesabilitadas.Click
      If CR77LibLogin.HSIS.UsrNivel > 0 And CR77Lib.oModObj.CR_TipoRestricao = 3 Then
         Call sListaLotacao()
         Exit Sub
      End If
      oLot.CodEmpresa = CR77Lib.P_EmpLotac
      oLot.TotalSet = True
      If chkDesabilitadas.Value = 1 Then
         oLot.LotAtiva = 0
      Else
         oLot.LotAtiva = 1
      End If
      oLot.MontaSet(crEnumLotSelectSet.cr0Lotacao)
      lstLotacao.Clear()
      Do While oLot.Retorno = 0
         ' The 17-character padding matches Left(…, 17) in sImprime and SSTab1_Click for the
         ' unrestricted layout.
         lstLotacao.AddItem(Strings.Left(oLot.CodLotacao & Strings.Space(17), 17) & " - " & oLot.Denominacao)
         oLot.LeProximo(crEnumLotSelectSet.cr0Lotacao)
      Loop
   End Sub
   Private Sub cmdDesmarca_Click() Handles cmdDesmarca.Click
      Dim w_i As Int16
      ' The list is hidden during the loop so it is not redrawn once per item, then shown again
      ' after the last one.
      lstLotacao.Visible = False
      For w_i = 0 To lstLotacao.ListCount - 1
        lstLotacao.Selected(w_i) = False
      Next
      lstLotacao.Visible = True
   End Sub
   ''' <summary>
   ''' With every item selected, sImprime adds no lotação filter; only the restricted branch of
   ''' SSTab1_Click still lists every code.
   ''' </summary>
   Private Sub cmdMarca_Click() Handles cmdMarca.Click
      Dim w_i As Int16
      lstLotacao.Visible = False
      For w_i = 0 To lstLotacao.ListCount - 1
         lstLotacao.Selected(w_i) = True
      Next
      lstLotacao.Visible = True
   End Sub
   ''' <summary>
   ''' Selecting every cargo makes the cargo filters in sImprime and SSTab1_Click drop out, exactly
   ''' as selecting none does.
   ''' </summary>
   Private Sub Command1_Click() Handles Command1.Click
      Dim w_i As Int16
      LstCargo.Visible = False
      For w_i = 0 To LstCargo.ListCount - 1
         LstCargo.Selected(w_i) = True
      Next
      LstCargo.Visible = True

   End Sub
   Private Sub Command10_Click() Handles Command10.Click
      Dim w_i As Int16
      lstTipoPes.Visible = False
      For w_i = 0 To lstTipoPes.ListCount - 1
         lstTipoPes.Selected(w_i) = False
      Next
      lstTipoPes.Visible = True

   End Sub
   Private Sub Command2_Click() Handles Command2.Click
      Dim w_i As Int16
      LstCargo.Visible = False
      For w_i = 0 To LstCargo.ListCount - 1
         LstCargo.Selected(w_i) = False
      Next
      LstCargo.Visible = True
   End Sub
   ''' <summary>
   ''' With no employee selected, sImprime falls through to the filial, lotação, cargo and
   ''' person-type filters.
   ''' </summary>
   Private Sub Command3_Click() Handles Command3.Click
      Dim w_i As Int16
      LstColab.Visible = False
      For w_i = 0 To LstColab.ListCount - 1
         LstColab.Selected(w_i) = False
      Next
      LstColab.Visible = True
   End Sub
   ''' <summary>
   ''' Selecting every employee also makes sImprime skip the employee IN list and use the other list
   ''' filters instead.
   ''' </summary>
   Private Sub Command4_Click() Handles Command4.Click
      Dim w_i As Int16
      LstColab.Visible = False
      For w_i = 0 To LstColab.ListCount - 1
         LstColab.Selected(w_i) = True
      Next
      LstColab.Visible = True
   End Sub
   ''' <summary>
   ''' Selects every filial; Command8 does the same and Command6 and Command7 both clear the
   ''' selection.
   ''' </summary>
   Private Sub Command5_Click() Handles Command5.Click
      Dim w_i As Int16
      lstFilial.Visible = False
      For w_i = 0 To lstFilial.ListCount - 1
         lstFilial.Selected(w_i) = True
      Next
      lstFilial.Visible = True
   End Sub
   Private Sub Command6_Click() Handles Command6.Click
      Dim w_i As Int16
      lstFilial.Visible = False
      For w_i = 0 To lstFilial.ListCount - 1
         lstFilial.Selected(w_i) = False
      Next
      lstFilial.Visible = True
   End Sub
   Private Sub Command7_Click() Handles Command7.Click
      Dim w_i As Int16
      lstFilial.Visible = False
      For w_i = 0 To lstFilial.ListCount - 1
         lstFilial.Selected(w_i) = False
      Next
      lstFilial.Visible = True
   End Sub
   Private Sub Command8_Click() Handles Command8.Click
      Dim w_i As Int16
      lstFilial.Visible = False
      For w_i = 0 To lstFilial.ListCount - 1
         lstFilial.Selected(w_i) = True
      Next
      lstFilial.Visible = True
   End Sub
   Private Sub Command9_Click() Handles Command9.Click
      Dim w_i As Int16
      lstTipoPes.Visible = False
      For w_i = 0 To lstTipoPes.ListCount - 1
         lstTipoPes.Selected(w_i) = True
      Next
      lstTipoPes.Visible = True

   End Sub
   ''' <summary>
   ''' Forwards errors from CRMATR1 to the common error display with style 16, the critical icon;
   ''' the returned choice is ignored.
   ''' </summary>
   Private Sub CRMATR1_Erro(ByVal CodErro As Integer, ByVal Descricao As String, ByVal Onde As String, ByVal Tipo As Short) Handles CRMATR1.Erro
      Dim Trata As Short
      Trata = CR77Lib.oErr.CR_ExibeErros(CodErro, Descricao, 16, "Seleção de Matrícula", Tipo)
   End Sub
   ''' <summary>
   ''' A successful choice stores the person code, and any other result stores 0.
   ''' </summary>
   Private Sub CRMATR1_Resposta(ByVal Status As Boolean) Handles CRMATR1.Resposta
      On Error GoTo Trata_Erro
      If Status = True Then
         ' A nonzero A_ADM.lCodPessoa overrides every list filter in sImprime and SSTab1_Click.
         A_ADM.lCodPessoa = CRMATR1.CR_oCodPessoa
      Else
         A_ADM.lCodPessoa = 0
      End If
      Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbArrow
Trata_Saida:
      Exit Sub
Trata_Erro:
      Dim iRetorno As Short
      iRetorno = CR77Lib.oErr.CR_TrataErros((Err.Number), (ErrorToString), 0, "Sub: CRMATR1_Resposta")
      ' If CR_TrataErros returns 5, execution resumes after the failing statement; any other value
      ' leaves through Trata_Saida.
      If iRetorno = 5 Then Resume Next
      Resume Trata_Saida
   End Sub
   ''' <summary>
   ''' Dispatches toolbar buttons by Key: SAI unloads the form and IMPRIME runs sImprime; other keys
   ''' only reset the pointer.
   ''' </summary>
   Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado
      On Error GoTo Trata_Erro
      Select Case Button.Key
         Case "SAI"
            VBLibrary.VB6Methods.Unload6(Me)
            ' Leaving here skips the pointer reset at Trata_Saida.
            Exit Sub
         Case "IMPRIME"
            Call sImprime()
      End Select
Trata_Saida:
      Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbArrow
      Exit Sub
Trata_Erro:
      CR77Lib.CR_s77ExibeMsg(Err, "Operação")
      Resume Trata_Saida
   End Sub
   ''' <summary>
   ''' Builds a Crystal-style selection formula ({TABLE.field}, IN [..], Date(y,m,d)) and runs
   ''' rasubst.rpt with it.
   ''' </summary>
   Private Sub sImprime()
      On Error GoTo Trata_Erro
      Dim oReport As CRRelMgr80.CRGerenciadorRelatorios
      Dim i As Int16
      Dim iRetorno As Int16
      Dim sFiltro As String = ""
      Dim sFiltroCodPessoa As String = ""
      ' If either date is filled in, both must parse as dates; otherwise the method stops without
      ' printing.
      If Not txDataInicial.Text = "" Or Not txDataFinal.Text = "" Then
         If Not VBLibrary.VB6Methods.IsDate6(txDataInicial.FormattedText) Then
            VBLibrary.VB6Methods.MsgBox6("Data Inicial inválida", MsgBoxStyle.Information, "AVISO")
            Exit Sub
         ElseIf Not VBLibrary.VB6Methods.IsDate6(txDataFinal.FormattedText) Then
            VBLibrary.VB6Methods.MsgBox6("Data Final inválida", MsgBoxStyle.Information, "AVISO")
            Exit Sub
         End If
      End If
      ' Every formula starts with the logged-in company, and each later condition is appended with
      ' AND.
      sFiltro = "{MATRICULA_EXTERNA.mteCodEmpresa} = '" & CR77LibLogin.HSIS.CodEmpresa & "'"
      ' A picked person replaces all list filters; failing that, an employee selection replaces
      ' the filial, lotação, cargo and person-type filters.
      If A_ADM.lCodPessoa > 0 Then
         sFiltro = sFiltro & " AND {MATRICULA_EXTERNA.mteCodPessoa} = " & A_ADM.lCodPessoa
      Else
         ' Each list filters only on a partial selection; none or all selected means that list
         ' adds no restriction.
         If LstColab.SelCount > 0 And Not LstColab.ListCount = LstColab.SelCount Then
            sFiltroCodPessoa = ""
            For i = 0 To LstColab.ListCount - 1
               If LstColab.Selected(i) Then
                  ' Employee items end with the person code after a 100-character name field, so
                  ' the trimmed last 8 characters give the code, e.g. spaces followed by 4711 give
                  ' 4711, for codes up to 8 digits.
                  sFiltroCodPessoa = sFiltroCodPessoa & Trim(Strings.Right(LstColab.List(i), 8)) & ","
               End If
            Next
            ' Drops the trailing comma; this branch runs only when at least one item is selected,
            ' so the string is not empty here.
            sFiltroCodPessoa = Microsoft.VisualBasic.Strings.Left(sFiltroCodPessoa, VBLibrary.VB6Methods.Len6(sFiltroCodPessoa) - 1)
            sFiltro = sFiltro & " AND {MATRICULA_EXTERNA.mteCodPessoa} IN [" & sFiltroCodPessoa & "]"
         Else
            '...filial
            sFiltroCodPessoa = ""
            If lstFilial.SelCount > 0 And Not lstFilial.ListCount = lstFilial.SelCount Then
               For i = 0 To lstFilial.ListCount - 1
                  If lstFilial.Selected(i) Then
                     ' Val of the 4-digit prefix turns "0007 - Name" into 7, which is written
                     ' unquoted because the filial number is numeric.
                     sFiltroCodPessoa = sFiltroCodPessoa & Val(Strings.Left(lstFilial.List(i), 4)) & ","
                  End If
               Next
               sFiltroCodPessoa = Microsoft.VisualBasic.Strings.Left(sFiltroCodPessoa, VBLibrary.VB6Methods.Len6(sFiltroCodPessoa) - 1)
               sFiltro = sFiltro & " AND {MATRICULA_EXTERNA.mteNroFilial} IN [" & sFiltroCodPessoa & "]"
            End If
            '...lotação
            sFiltroCodPessoa = ""
            If lstLotacao.SelCount > 0 And Not lstLotacao.ListCount = lstLotacao.SelCount Then
               For i = 0 To lstLotacao.ListCount - 1
                  If lstLotacao.Selected(i) Then
                     If CR77LibLogin.HSIS.UsrNivel > 0 And CR77Lib.oModObj.CR_TipoRestricao = 3 Then
                        ' Restricted lotação items start with the 4-digit filial and " - ", so the
                        ' code starts at position 8 and is read over 17 characters.
                        sFiltroCodPessoa = sFiltroCodPessoa & "'" & Trim(Strings.Mid(lstLotacao.List(i), 8, 17)) & "',"
                     Else
                        ' Unrestricted items start with the 17-character padded code.
                        sFiltroCodPessoa = sFiltroCodPessoa & "'" & Trim(Strings.Left(lstLotacao.List(i), 17)) & "',"
                     End If
                  End If
               Next
               sFiltroCodPessoa = Microsoft.VisualBasic.Strings.Left(sFiltroCodPessoa, VBLibrary.VB6Methods.Len6(sFiltroCodPessoa) - 1)
               sFiltro = sFiltro & " AND {PESSOA_FUNC.pfuCodLotacao} IN [" & sFiltroCodPessoa & "]"
            End If
            '...cargo
            sFiltroCodPessoa = ""
            If LstCargo.SelCount > 0 And Not LstCargo.ListCount = LstCargo.SelCount Then
               For i = 0 To LstCargo.ListCount - 1
                  If LstCargo.Selected(i) Then
                     sFiltroCodPessoa = sFiltroCodPessoa & "'" & Trim(Strings.Left(LstCargo.List(i), 8)) & "',"
                  End If
               Next
               sFiltroCodPessoa = Microsoft.VisualBasic.Strings.Left(sFiltroCodPessoa, VBLibrary.VB6Methods.Len6(sFiltroCodPessoa) - 1)
               sFiltro = sFiltro & " AND {PESSOA_FIS_FUNC.pffCodCargo} IN [" & sFiltroCodPessoa & "]"
            End If
            '...tipo de pessoa
            sFiltroCodPessoa = ""
            ' Person-type codes are the first 2 characters of the items that
            ' CR_sCarregaTpPessLstBox loaded.
            If lstTipoPes.SelCount > 0 And Not lstTipoPes.ListCount = lstTipoPes.SelCount Then
               For i = 0 To lstTipoPes.ListCount - 1
                  If lstTipoPes.Selected(i) Then
                     sFiltroCodPessoa = sFiltroCodPessoa & "'" & Trim(Strings.Left(lstTipoPes.List(i), 2)) & "',"
                  End If
               Next
               sFiltroCodPessoa = Microsoft.VisualBasic.Strings.Left(sFiltroCodPessoa, VBLibrary.VB6Methods.Len6(sFiltroCodPessoa) - 1)
               sFiltro = sFiltro & " AND {PESSOA_PESS.pesTipoPessoa} IN [" & sFiltroCodPessoa & "]"
            End If
         End If
      End If
      '...vigencia substituto
      If Not txDataInicial.Text = "" Then
         ' Added only when the initial date is filled; the check above guarantees the final date
         ' parses too. Year, month and day are passed as numbers, so the formula does not depend
         ' on text date format.
         sFiltro = sFiltro & " AND {GRATIF_PESSOA.GPSDATAINIFUNCCONF} In Date(" & CStr(Year(CDate(txDataInicial.FormattedText))) & "," & CStr(Month(CDate(txDataInicial.FormattedText))) & "," & CStr(Day(CDate(txDataInicial.FormattedText))) & ")"
         sFiltro = sFiltro & " To Date(" & CStr(Year(CDate(txDataFinal.FormattedText))) & "," & CStr(Month(CDate(txDataFinal.FormattedText))) & "," & CStr(Day(CDate(txDataFinal.FormattedText))) & ") "
      End If
      '...tipo de substituto
      If chkTipo(0).Value = 1 And chkTipo(1).Value = 1 Then
      ElseIf chkTipo(0).Value = 1 Then
         ' chkTipo(0) alone keeps TIPOSUBS 0 and chkTipo(1) alone keeps 1; both checked or both
         ' unchecked add no condition.
         sFiltro = sFiltro & " AND {HIST_FUNCAO_CONFIANCA.TIPOSUBS}=0"
      ElseIf chkTipo(1).Value = 1 Then
         sFiltro = sFiltro & " AND {HIST_FUNCAO_CONFIANCA.TIPOSUBS}=1"
      End If
      ' Appends the user's filial and lotação restriction clause, giving it the formula field
      ' names to use.
      sFiltro = sFiltro & CR77Lib.CR_GetSqlRelRestricao(CR77LibLogin.HSIS.CodEmpresa, "{MATRICULA_EXTERNA.mteNroFilial}", "{PESSOA_FUNC.pfuCodLotacao}", CR77Lib.oModObj.CR_TipoRestricao)
      VisualBasic6_Support.Screen6.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
      oReport = New CRRelMgr80.CRGerenciadorRelatorios
      CR77LibRelats.CR_s77SetRPreviewDim(oReport, "Relatório de Histórico de Substituto")
      Call oReport.LogOnServer(CR77Lib.CR_oRegConexao.FonteDados, CR77Lib.CR_oRegConexao.UserID, CR77Lib.CR_oRegConexao.UserPWD)
      ' The formula and file name are set after logon and before Action(1) runs the report; a
      ' false result shows the manager's own error code and message.
      oReport.SelectionFormula = sFiltro
      oReport.ReportFileName = CR77Lib.CR_f76MontaNomeExterno("rasubst.rpt", True, 0)
      If Not (oReport.Action(1)) Then
         iRetorno = CR77Lib.oErr.CR_ExibeErros((oReport.CodErro), oReport.MsgErro, 16, "Impressão", 0)
      End If
Trata_Saida:
      VisualBasic6_Support.Screen6.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbArrow
      Exit Sub
Trata_Erro:
      iRetorno = CR77Lib.oErr.CR_ExibeErros((Err.Number), Err.Description, 16, "sImprime", 0)
      ' Return value 5 resumes after the failing statement; otherwise the pointer is restored and
      ' the method ends.
      If iRetorno = 5 Then Resume Next
      Resume Trata_Saida
   End Sub
   ''' <summary>
   ''' CRMATR1 must start before the lists load; a failed start unloads the form before any database
   ''' read.
   ''' </summary>
   Private Sub Form_Load() Handles MyBase.Load
      CR77Lib.setaHelpContextID(Me)
      Me.Icon = CR77LibView.FMDI.Icon
      Me.Top = 0
      Me.Left = 150
      CRTBAR1.CR_SetBarra("0000001")
      With CRLibMatric.MATRIC
         .Candidato = 0
         .Cadastro = 0
         .Pessoa = 0
         .Situacao = 0
         .PermiteSelecao = True
      End With
      ' The MATRIC flags above are set before CR_fStartMATRIC is called with the CRMATR1 control.
      If Not CRLibMatric.CR_fStartMATRIC(CRMATR1) Then
         VBLibrary.VB6Methods.Unload6(Me)
         Exit Sub
      End If
      SSTab1.Tab = 0
      sListaFilial()

      ' Loads person types into lstTipoPes, whose first 2 characters sImprime reads back.
      CR77Lib.oModObj.CR_sCarregaTpPessLstBox(lstTipoPes, 2)
      Call sListaLotacao()
      ' Fills the cargo list as Check1_Click does, but without setting Habilitado.
      CR77LibLogin.SetaConexao(oCargo.BD)
      oCargo.TipoBanco = CR77LibLogin.HSIS.BDClasse
      oCargo.CodEmpresa = CR77Lib.P_EmpCargo
      oCargo.TotalSet = True
      oCargo.TodosCargos = True
      oCargo.OrdemSet = 1
      oCargo.MontaSet()

      LstCargo.Clear()
      Do While oCargo.Retorno = 0
         LstCargo.AddItem(Strings.Left(oCargo.CodCargo & Space(8), 8) & " - " & oCargo.Denominacao)
         oCargo.LeProximo()
      Loop
   End Sub
   ''' <summary>
   ''' Lists the company's enabled filiais (filHabilitado 0 or null); users with UsrNivel above 0
   ''' and restriction type 2 or 3 see only filiais linked to their profiles.
   ''' </summary>
   Private Sub sListaFilial()
      On Error GoTo Trata_Erro
      Dim sSql As String
      Dim oRs As adodb.Recordset
      sSql = "SELECT DISTINCT F.filCodEmpresa,F.filNroFilial,F.filNomeFilial "
      lstFilial.Clear()
      If CR77LibLogin.HSIS.UsrNivel > 0 And CR77Lib.oModObj.CR_TipoRestricao > 1 Then
         sSql = sSql & " FROM FILIAL F,SIS_PERFIL_FILIAL PF"
         sSql = sSql & " WHERE F.filCodEmpresa = PF.CodEmpresa"
         sSql = sSql & " AND F.filNroFilial = PF.NroFilial"
         ' Single quotes are doubled so the value stays inside its SQL literal.
         sSql = sSql & " AND F.filCodEmpresa  in ('" & Replace(CR77LibLogin.HSIS.CodEmpresa, "'", "''") & "')"
         sSql = sSql & " AND (F.filHabilitado = 0 OR F.filHabilitado Is Null) "
         sSql = sSql & " AND PF.CodPerfil IN "
         sSql = sSql & " (SELECT UP.CodPerfil FROM SIS_USUARIO_PERFIL UP"
         sSql = sSql & " WHERE UP.CodUsuario='" & Replace(UCase(CR77LibLogin.HSIS.UsrNome), "'", "''") & "')"
      Else
         sSql = sSql & " FROM FILIAL F"
         sSql = sSql & " WHERE F.filCodEmpresa  in ('" & Replace(CR77LibLogin.HSIS.CodEmpresa, "'", "''") & "')"
         sSql = sSql & " AND (F.filHabilitado = 0 OR F.filHabilitado Is Null) "
      End If
      sSql = sSql & " ORDER BY F.filCodEmpresa, F.filNroFilial ASC"
      oRs = CR77LibLogin.HSIS.BDConexao.Execute(sSql)
      Do While oRs.EOF = False
         ' Pads the filial number to 4 digits, so 7 becomes "0007 - Name", the layout that
         ' Val(Left(…, 4)) reads back.
         lstFilial.AddItem(Strings.Right("0000" & oRs.Fields("filNroFilial").Value, 4) & " - " & oRs.Fields("filNomeFilial").Value)
         oRs.MoveNext()
      Loop
Trata_Saida:
      ' Runs on both normal and error exit; if Execute failed, oRs is still Nothing and Close is
      ' skipped.
      If Not oRs Is Nothing Then oRs.Close()
      oRs = Nothing
      Exit Sub
Trata_Erro:
      Dim iRetorno As Short
      iRetorno = CR77Lib.oErr.CR_TrataErros((Err.Number), (ErrorToString), 0, "Carrega Filiais")
      If iRetorno = 5 Then Resume Next
      Resume Trata_Saida
   End Sub
   ''' <summary>
   ''' Lists the company's enabled lotações. Restricted users (UsrNivel above 0, type 3) get only
   ''' profile-linked ones, each tagged with its filial and ordered by filial.
   ''' </summary>
   Private Sub sListaLotacao()
      On Error GoTo Trata_Erro
      Dim sSql As String
      Dim oRs As adodb.Recordset
      sSql = "SELECT DISTINCT L.lotCodlotacao, L.lotDenominacao "
      lstLotacao.Clear()
      ' NroFilial is part of the DISTINCT list, so a lotação linked to two filiais appears once
      ' for each.
      If CR77LibLogin.HSIS.UsrNivel > 0 And CR77Lib.oModObj.CR_TipoRestricao = 3 Then
         sSql = sSql & " , PL.NroFilial FROM LOTACAO L, SIS_PERFIL_LOTACAO PL"
         sSql = sSql & " WHERE L.lotCodEmpresa = '" & Replace(CR77Lib.P_EmpLotac, "'", "''") & "'"
         sSql = sSql & " AND PL.CodEmpresa = '" & Replace(CR77LibLogin.HSIS.CodEmpresa, "'", "''") & "'"
         sSql = sSql & " AND L.lotCodlotacao = PL.CodLotacao"
         sSql = sSql & " AND (L.lotHabilitado = 0 OR L.lotHabilitado Is Null) "
         sSql = sSql & " AND PL.CodPerfil IN "
         sSql = sSql & " (SELECT UP.CodPerfil FROM SIS_USUARIO_PERFIL UP"
         sSql = sSql & " WHERE UP.CodUsuario='" & Replace(UCase(CR77LibLogin.HSIS.UsrNome), "'", "''") & "')"
         sSql = sSql & " ORDER BY PL.NroFilial, L.lotCodlotacao"
      Else
         sSql = sSql & " FROM LOTACAO L"
         sSql = sSql & " WHERE L.lotCodEmpresa = '" & Replace(CR77Lib.P_EmpLotac, "'", "''") & "'"
         sSql = sSql & " AND (L.lotHabilitado = 0 OR L.lotHabilitado Is Null) "
         sSql = sSql & " ORDER BY L.lotCodlotacao"
      End If
      oRs = CR77LibLogin.HSIS.BDConexao.Execute(sSql)
      Do While oRs.EOF = False
         If CR77LibLogin.HSIS.UsrNivel > 0 And CR77Lib.oModObj.CR_TipoRestricao = 3 Then
            ' Restricted layout: 4-digit filial, " - ", 17-character code, " - ", name; readers
            ' take the filial from characters 1–4 and the code from 8–24.
            lstLotacao.AddItem(Strings.Right("0000" & oRs.Fields("NroFilial").Value, 4) & " - " & Strings.Left(oRs.Fields("lotCodlotacao").Value & Strings.Space(17), 17) & " - " & oRs.Fields("lotDenominacao").Value)
            oRs.MoveNext()
         Else
            lstLotacao.AddItem(Strings.Left(oRs.Fields("lotCodlotacao").Value & Strings.Space(17), 17) & " - " & oRs.Fields("lotDenominacao").Value)
            oRs.MoveNext()
         End If
      Loop
Trata_Saida:
      If Not oRs Is Nothing Then oRs.Close()
      oRs = Nothing
      Exit Sub
Trata_Erro:
      Dim iRetorno As Short
      iRetorno = CR77Lib.oErr.CR_TrataErros((Err.Number), (ErrorToString), 0, "Carrega Lotacao")
      If iRetorno = 5 Then Resume Next
      Resume Trata_Saida
   End Sub
   ''' <summary>
   ''' Errors are ignored so that restoring the position through CR_s77SetLeftPos cannot stop the
   ''' unload.
   ''' </summary>
   Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
      On Error Resume Next
      CR77Lib.CR_s77SetLeftPos(Me, 1)
   End Sub
   ''' <summary>
   ''' Reruns the tab handler so the employee list is rebuilt in the new order; this has no effect
   ''' unless tab 4 is current.
   ''' </summary>
   Private Sub opOrdem_Click(ByRef Index As Short)
      SSTab1_Click(4)
   End Sub
   ''' <summary>
   ''' Converts a time text to minutes after midnight and returns 0 for empty, malformed or
   ''' out-of-range input; non-numeric characters make CShort raise an error, which this function
   ''' does not handle.
   ''' </summary>
   Private Function ConverteHora(ByVal pHora As String) As Short
      Dim cHora As String
      Dim iHora As Int16
      Dim iMinuto As Int16
      cHora = ""
      ConverteHora = 0
      If Trim(pHora) <> "" Then
         ' A single digit is an hour, so "7" becomes "07:00", which is 420 minutes.
         If VBLibrary.VB6Methods.Len6(pHora) = 1 Then
            cHora = "0" & pHora & ":00"
         ElseIf VBLibrary.VB6Methods.Len6(pHora) < 5 Then
            ' Texts of 2 to 4 characters without a colon at position 3 are split into their first
            ' and last two characters, so "0830" becomes "08:30", or 510; "08:3" returns 0.
            If Mid(pHora, 3, 1) <> ":" Then
               cHora = Strings.Left(pHora, 2) & ":" & Strings.Right(pHora, 2)
            Else
               Exit Function
            End If
         ElseIf VBLibrary.VB6Methods.Len6(pHora) > 5 Then
            ' Longer texts keep only their first 5 characters, so "08:30:15" is read as "08:30".
            cHora = Strings.Left(pHora, 5)
         Else
            cHora = pHora
         End If
         iHora = CShort(Strings.Left(cHora, 2))
         iMinuto = CShort(Strings.Right(cHora, 2))
         ' Hours 0–24 and minutes 0–59 are accepted; hour 24 forces minutes to 0, so "24:30" gives
         ' 1440.
         If iHora >= 0 And iHora <= 24 Then
            If iMinuto >= 0 And iMinuto <= 59 Then
               If iHora = 24 Then
                  iMinuto = 0
               End If
               ConverteHora = (iHora * 60) + iMinuto
            End If
         End If
      End If
   End Function
   ''' <summary>
   ''' Acts only when tab 4 is shown. It rebuilds LstColab from SQL filtered by the picked person or
   ''' by the filial, lotação and cargo selections; PreviousTab is not used.
   ''' </summary>
   Private Sub SSTab1_Click(ByRef PreviousTab As Short) Handles SSTab1.Click
      Dim i As Object
      Dim sSql As String
      Dim oRs As adodb.Recordset
      Dim sFiltroCargo As String
      Dim sFiltroCodigo As String
      Dim sFiltroCodigoSub As String
      sSql = ""
      sFiltroCargo = ""
      sFiltroCodigo = ""
      sFiltroCodigoSub = ""
      If Me.SSTab1.Tab = 4 Then
         '...colaborador
         LstColab.Clear()
         sSql = "select mteCodPessoa, mteNroMatrExterno, mteNomeExtenso "
         sSql = sSql & " from PESSOA_FUNC, PESSOA_FIS_FUNC, MATRICULA_EXTERNA"
         sSql = sSql & " Where mteCodPessoa = pfuCodPessoa"
         sSql = sSql & " and mteCodPessoa = pffCodPessoa"
         ' A picked person limits the list to that one code, and the other lists are ignored.
         If Not A_ADM.lCodPessoa = 0 Then
            sSql = sSql & " and mteCodPessoa = " & A_ADM.lCodPessoa
         Else
            'Filial
            sFiltroCodigo = ""
            ' Under restriction type 2 the filial list always filters: without a partial selection
            ' every listed filial is used, and an empty list stops with a message before any
            ' query.
            If CR77LibLogin.HSIS.UsrNivel > 0 And CR77Lib.oModObj.CR_TipoRestricao = 2 Then
               If lstFilial.ListCount = 0 Then
                  VBLibrary.VB6Methods.MsgBox6("Nenhum colaborador selecionado", MsgBoxStyle.Information, "AVISO")
                  Exit Sub
               End If
               If lstFilial.SelCount > 0 And Not lstFilial.SelCount = lstFilial.ListCount Then
                  For i = 0 To lstFilial.ListCount - 1
                     If lstFilial.Selected(i) Then
                        sFiltroCodigo = sFiltroCodigo & Val(Strings.Left(lstFilial.List(i), 4)) & ","
                     End If
                  Next
               Else
                  For i = 0 To lstFilial.ListCount - 1
                     sFiltroCodigo = sFiltroCodigo & Val(Strings.Left(lstFilial.List(i), 4)) & ","
                  Next
               End If
               ' Removes the trailing comma; SQL IN uses parentheses here, where sImprime's report
               ' formula uses brackets.
               sFiltroCodigo = Microsoft.VisualBasic.Strings.Left(sFiltroCodigo, VBLibrary.VB6Methods.Len6(sFiltroCodigo) - 1)
               If Not (sFiltroCodigo = "") Then
                  sSql = sSql & " AND mteNroFilial in (" & sFiltroCodigo & ")"
               End If
            ElseIf lstFilial.SelCount > 0 And Not lstFilial.SelCount = lstFilial.ListCount Then
               For i = 0 To lstFilial.ListCount - 1
                  If lstFilial.Selected(i) Then
                     sFiltroCodigo = sFiltroCodigo & Val(Strings.Left(lstFilial.List(i), 4)) & ","
                  End If
               Next
               sFiltroCodigo = Microsoft.VisualBasic.Strings.Left(sFiltroCodigo, VBLibrary.VB6Methods.Len6(sFiltroCodigo) - 1)
               If Not (sFiltroCodigo = "") Then
                  sSql = sSql & " AND mteNroFilial in (" & sFiltroCodigo & ")"
               End If
            End If
            'Lotação
            sFiltroCodigo = ""
            sFiltroCodigoSub = ""
            ' Under restriction type 3 each lotação item gives its filial (first 4 characters) and
            ' its code (from position 8). Both IN clauses are always added, using every item when
            ' none or all are selected.
            If CR77LibLogin.HSIS.UsrNivel > 0 And CR77Lib.oModObj.CR_TipoRestricao = 3 Then
               If lstLotacao.ListCount = 0 Then
                  VBLibrary.VB6Methods.MsgBox6("Nenhum colaborador selecionado", MsgBoxStyle.Information, "AVISO")
                  Exit Sub
               End If
               If lstLotacao.SelCount > 0 And Not lstLotacao.SelCount = lstLotacao.ListCount Then
                  For i = 0 To lstLotacao.ListCount - 1
                     If lstLotacao.Selected(i) Then
                        sFiltroCodigo = sFiltroCodigo & Val(Strings.Left(lstLotacao.List(i), 4)) & ","
                        sFiltroCodigoSub = sFiltroCodigoSub & "'" & Replace(Trim(Strings.Mid(lstLotacao.List(i), 8, 17)), "'", "''") & "',"
                     End If
                  Next
               Else
                  For i = 0 To lstLotacao.ListCount - 1
                     sFiltroCodigo = sFiltroCodigo & Val(Strings.Left(lstLotacao.List(i), 4)) & ","
                     sFiltroCodigoSub = sFiltroCodigoSub & "'" & Replace(Trim(Strings.Mid(lstLotacao.List(i), 8, 17)), "'", "''") & "',"
                  Next
               End If
               sFiltroCodigo = Microsoft.VisualBasic.Strings.Left(sFiltroCodigo, VBLibrary.VB6Methods.Len6(sFiltroCodigo) - 1)
               sFiltroCodigoSub = Microsoft.VisualBasic.Strings.Left(sFiltroCodigoSub, VBLibrary.VB6Methods.Len6(sFiltroCodigoSub) - 1)
               sSql = sSql & " AND mteNroFilial in (" & sFiltroCodigo & ")"
               sSql = sSql & " AND PESSOA_FUNC.pfuCodLotacao IN (" & sFiltroCodigoSub & ")"
            ElseIf lstLotacao.SelCount > 0 And Not lstLotacao.SelCount = lstLotacao.ListCount Then
               For i = 0 To lstLotacao.ListCount - 1
                  If lstLotacao.Selected(i) Then
                     sFiltroCodigoSub = sFiltroCodigoSub & "'" & Replace(Trim(Strings.Left(lstLotacao.List(i), 17)), "'", "''") & "',"
                  End If
               Next
               sFiltroCodigoSub = Microsoft.VisualBasic.Strings.Left(sFiltroCodigoSub, VBLibrary.VB6Methods.Len6(sFiltroCodigoSub) - 1)
               sSql = sSql & " AND PESSOA_FUNC.pfuCodLotacao IN (" & sFiltroCodigoSub & ")"
            End If
            '...Cargo
            sFiltroCargo = ""
            If LstCargo.SelCount > 0 And Not LstCargo.ListCount = LstCargo.SelCount Then
               For i = 0 To LstCargo.ListCount - 1
                  If LstCargo.Selected(i) Then
                     sFiltroCargo = sFiltroCargo & "'" & Replace(Trim(Strings.Left(LstCargo.List(i), 8)), "'", "''") & "',"
                  End If
               Next
               sFiltroCargo = Microsoft.VisualBasic.Strings.Left(sFiltroCargo, VBLibrary.VB6Methods.Len6(sFiltroCargo) - 1)
               sSql = sSql & " AND PESSOA_FIS_FUNC.pffCodCargo IN (" & sFiltroCargo & ")"
            End If
         End If
         ' opOrdem(0) orders by name; otherwise rows are ordered by external registration number.
         If opOrdem(0).Value Then
            sSql = sSql & " order by mteNomeExtenso"
         Else
            sSql = sSql & " order by mteNroMatrExterno"
         End If
         oRs = CR77LibLogin.HSIS.BDConexao.Execute(sSql)
         ' An empty result shows a message and leaves LstColab empty.
         If oRs.EOF = True Then
            VBLibrary.VB6Methods.MsgBox6("Nenhum colaborador selecionado", MsgBoxStyle.Information, "AVISO")
            oRs.Close()
            Exit Sub
         End If
         Do While oRs.EOF = False
            ' Layout: registration padded to 8, " - ", name padded to 100, then the unpadded
            ' person code, which sImprime recovers from the last 8 characters.
            LstColab.AddItem(Strings.Left(oRs.Fields("mteNroMatrExterno").Value & Strings.Space(8), 8) & " - " & Strings.Left(oRs.Fields("mteNomeExtenso").Value & Strings.Space(100), 100) & oRs.Fields("mteCodPessoa").Value)
            oRs.MoveNext()
         Loop
         oRs.Close()
      End If
   End Sub
End Class
