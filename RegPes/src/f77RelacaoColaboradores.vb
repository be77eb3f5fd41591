' Lets the user tick companies, branches, lotações, cargos, GPS, person types and teams in tabbed
' checked lists, choose one of three employee lists with its competência, and print it as a
' report. Form_Load fills the company list first, and the branch, lotação, cargo and GPS loaders
' then build their queries from the companies ticked in it. Changing tab hands those loaders to
' CR77LibRelats.CR_sSegueAbas so they can be reloaded. Every loader uses the shared dsetaux
' recordset and Sql string, opening and releasing the recordset before it returns. sImprime turns
' the ticked items into a report selection formula through fSelecao, adds each company's access
' restriction, and passes the competência and option flags to Report1 as formulas.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports ADODB
Imports VBLibrary

Friend Class f77RelacaoColaboradores
    Inherits VBLibrary.VB6Form
    ''' <summary>
    ''' Shared by every list loader, and each one sets it to Nothing before returning, so a loader
    ''' must not be called from inside another while its recordset is still being read.
    ''' </summary>
    Private dsetaux As Recordset
    Dim CodPessoa As Integer
    Dim P_CodAgrupMatr As String = ""
    Dim P_TipoPessoa As String = ""
    Dim P_PesFisJur As Short
    Dim P_PesFisCadastro As Short
    Dim sLotac As String = ""
    ''' <summary>
    ''' Quoted, comma-separated company codes built by the loaders for their IN clauses; for
    ''' example, ticked items "001 - A" and "002 - B" give "'001','002'" once the trailing comma is
    ''' cut.
    ''' </summary>
    Dim EmpSel As String = ""
    Dim Report1 As New CRRelMgr80.CRGerenciadorRelatorios
    Dim bRestr As Boolean
    ''' <summary>
    ''' The fSel* functions below leave element 0 of these arrays empty and store the ticked codes
    ''' from index 1 upward, so the upper bound equals the number of codes.
    ''' </summary>
    Dim vTpPess() As Object 'var array para armazenamento dos codigos dos Tipos de Pessoas Selecionadas
    Dim vEmpresa() As String 'var array para armazenamento dos codigos das empresas selecionadas
    Dim vFilial() As Short 'var array para armazenamento dos codigos das filiais selecionadas
    Dim vCargo() As String 'var array para armazenamento dos codigos dos cargos selecionados
    Dim vLotacao() As String 'var array para armazenamento dos codigos das lotações selecionadas
    Dim vGPS() As String 'var array para armazenamento dos codigos dos GPSs selecionados
    Dim vTime() As String 'var array para armazenamento dos codigos dos Times selecionados
    ''' <summary>
    ''' Each competência box has a string copy and an integer copy, refreshed when the box loses
    ''' focus; an empty box resets them to "" and 0.
    ''' </summary>
    Dim lsDtCompet As String = ""
    Dim llCompetencia As Integer
    Dim lsDtCompetDef As String = ""
    Dim llCompetenciaDef As Integer
    Dim lsDtCompetFunc As String = ""
    Dim llCompetenciaFunc As Integer
    ''' <summary>
    ''' Set to 1 by a click on the company list and handed to CR_sSegueAbas when the tab changes.
    ''' </summary>
    Dim iSelEmpresa As Short
    Dim Sql As String = ""

    ''' <summary>
    ''' The branch break and the lotação break exclude each other: ticking either one unticks the
    ''' other.
    ''' </summary>
    Private Sub chkQbrFilial_Click() Handles chkQbrFilial.Click
        If chkQbrFilial.Value = 1 Then
            chkQbrLot.Value = 0
        End If
    End Sub

    ''' <summary>
    ''' The new-page option can be used only together with the lotação break, and it is cleared on
    ''' every change of that box, so the user has to tick it again.
    ''' </summary>
    Private Sub chkQbrLot_Click() Handles chkQbrLot.Click
        If chkQbrLot.Value = 1 Then
            chkPagNova.Value = 0
            chkPagNova.Enabled = True
        Else
            chkPagNova.Enabled = False
            chkPagNova.Value = 0
        End If
        If chkQbrLot.Value = 1 Then
            chkQbrFilial.Value = 0
        End If
    End Sub

    ''' <summary>
    ''' Unticks every item of the list on the current tab, where tabs 0 to 6 are company, branch,
    ''' lotação, cargo, GPS, person type and team. The list is hidden while its items change so that
    ''' it is not redrawn for each item.
    ''' </summary>
    Private Sub cmdDesmTodos_Click() Handles cmdDesmTodos.Click
        Dim i As Short

        Select Case SSTab1.Tab
            Case 0
                lstEmpresa.Visible = False
                For i = 0 To lstEmpresa.ListCount - 1
                    lstEmpresa.Selected(i) = False
                Next i
                lstEmpresa.Visible = True

            Case 1
                lstFilial.Visible = False
                For i = 0 To lstFilial.ListCount - 1
                    lstFilial.Selected(i) = False
                Next i
                lstFilial.Visible = True

            Case 2
                lstLotac.Visible = False
                For i = 0 To lstLotac.ListCount - 1
                    lstLotac.Selected(i) = False
                Next i
                lstLotac.Visible = True

            Case 3
                lstCargo.Visible = False
                For i = 0 To lstCargo.ListCount - 1
                    lstCargo.Selected(i) = False
                Next i
                lstCargo.Visible = True

            Case 4
                lstGPS.Visible = False
                For i = 0 To lstGPS.ListCount - 1
                    lstGPS.Selected(i) = False
                Next i
                lstGPS.Visible = True

            Case 5
                lstTpPess.Visible = False
                For i = 0 To lstTpPess.ListCount - 1
                    lstTpPess.Selected(i) = False
                Next i
                lstTpPess.Visible = True

            Case 6
                lstTime.Visible = False
                For i = 0 To lstTime.ListCount - 1
                    lstTime.Selected(i) = False
                Next i
                lstTime.Visible = True

        End Select
    End Sub

    ''' <summary>
    ''' Ticks every item of the list on the current tab, with the same tab-to-list mapping and
    ''' hiding as the untick-all button.
    ''' </summary>
    Private Sub cmdSelTodos_Click() Handles cmdSelTodos.Click
        Dim i As Short

        Select Case SSTab1.Tab
            Case 0
                lstEmpresa.Visible = False
                For i = 0 To lstEmpresa.ListCount - 1
                    lstEmpresa.Selected(i) = True
                Next i
                lstEmpresa.Visible = True

            Case 1
                lstFilial.Visible = False
                For i = 0 To lstFilial.ListCount - 1
                    lstFilial.Selected(i) = True
                Next i
                lstFilial.Visible = True

            Case 2
                lstLotac.Visible = False
                For i = 0 To lstLotac.ListCount - 1
                    lstLotac.Selected(i) = True
                Next i
                lstLotac.Visible = True

            Case 3
                lstCargo.Visible = False
                For i = 0 To lstCargo.ListCount - 1
                    lstCargo.Selected(i) = True
                Next i
                lstCargo.Visible = True

            Case 4
                lstGPS.Visible = False
                For i = 0 To lstGPS.ListCount - 1
                    lstGPS.Selected(i) = True
                Next i
                lstGPS.Visible = True

            Case 5
                lstTpPess.Visible = False
                For i = 0 To lstTpPess.ListCount - 1
                    lstTpPess.Selected(i) = True
                Next i
                lstTpPess.Visible = True

            Case 6
                lstTime.Visible = False
                For i = 0 To lstTime.ListCount - 1
                    lstTime.Selected(i) = True
                Next i
                lstTime.Visible = True

        End Select
    End Sub

    ''' <summary>
    ''' The toolbar key picks the action: "SAI" unloads the form and "IMPRIME" prints; any error
    ''' raised on the way is shown by CR_ExibeErros.
    ''' </summary>
    Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado
        On Error GoTo L1

        Select Case Button.Key
            Case "SAI"
                VB6Methods.Unload6(Me)

            Case "IMPRIME"
                sImprime()

        End Select
        Exit Sub
L1:
        Dim I_erro As Short = CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Operação", 0)
    End Sub

    ''' <summary>
    ''' The company list must be filled before the other loaders run, because they read the
    ''' companies ticked in it; the loaders get 0, so only enabled rows are listed.
    ''' </summary>
    Private Sub Form_Load() Handles MyBase.Load
        CR77Lib.setaHelpContextID(Me)
        Me.Icon = CR77LibView.FMDI.Icon
        Me.Top = 100 : Me.Left = 1500
        CRTBAR1.CR_MostraTitulo(CR77LibLogin.HSIS.MostraTituloTBar)
        CRTBAR1.CR_SetBarra("0000001")
        chkQbrLot.Value = 1
        ' When the salary field is unavailable, the salary box is cleared as well as hidden, so
        ' sImprime always sends ImpSalario as 0.
        If CRObsoletas.I_fCampoSalario = False Then
            chkImpSalario.Value = 0
            chkImpSalario.Visible = False
        End If
        lstEmpresa.Clear()
        CRObsoletas.CR_sCarregaEmpresasLstBox(lstEmpresa, CR77LibLogin.HSIS.UsrNome, CR77LibLogin.HSIS.UsrNivel, CR77LibLogin.HSIS.CodEmpresa)
        sListaFilial()
        Call sListaLotacao(0)
        Call sListaCargo(0)
        Call sListaGPS(0)
        sListaTpPess()
        Dim I_opcao As String
        Dim I_ModTime As Short
        ' Module option 6/13 decides the team feature: a trimmed "1" or "2" enables it, and any
        ' other value leaves I_ModTime at 0.
        Call CR77Lib.oFAD.CR_fGetOpcaoModulo(6, 13, I_opcao)
        If Trim(I_opcao) = "1" Then
            I_ModTime = 1
        ElseIf Trim(I_opcao) = "2" Then
            I_ModTime = 2
        Else
            I_ModTime = 0
        End If
        ' verificação sobre os pacotes do sistema
        If CR77Lib.I_PacRelTime = 0 Or I_ModTime = 0 Then
            frQbrLT.Visible = False
            ' Without the team feature, the team break frame and the team tab (index 6) are
            ' hidden, and sImprime then leaves teams out of the selection.
            frOpcQuebras.Width = 4570
            SSTab1.TabVisible(6) = False
        Else
            frQbrLT.Visible = True
            Call sCarregaTime(lstTime)
        End If
        ' A fresh report manager replaces the one created at declaration and receives its preview
        ' settings and the form caption.
        Report1 = New CRRelMgr80.CRGerenciadorRelatorios
        Call CR77LibRelats.CR_s77SetRPreviewDim(Report1, Me.Caption)

    End Sub

    Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
    End Sub

    Private Sub lstEmpresa_Click() Handles lstEmpresa.Click

        ' No other code shown here resets this flag.
        iSelEmpresa = 1

    End Sub

    ''' <summary>
    ''' Enables only the controls that belong to the chosen list. Index 0 uses TxeCompetFunc and the
    ''' salary option, 1 uses txeCompet with the SEFIP and analytic options, and any other index
    ''' uses TxeCompetDef with its analytic option. The other two competência boxes are emptied;
    ''' sImprime reads the chosen list's box directly, so this emptying only clears the screen.
    ''' Index 0 also unticks and locks the branch break.
    ''' </summary>
    Private Sub opRel_Click(ByRef Index As Short)
        Select Case Index
            Case 0
                chkImpSalario.Enabled = True
                chkCatSefip.Enabled = False
                txeCompet.Enabled = False
                TxeCompetDef.Enabled = False
                TxeCompetFunc.Enabled = True
                chkAnaliticoMA.Enabled = False
                chkAnaliticoDF.Enabled = False
                chkQbrFilial.Value = 0
                chkQbrFilial.Enabled = False
                TxeCompetDef.Text = ""
                txeCompet.Text = ""
                TxeCompetFunc.SetFocus()

            Case 1
                chkImpSalario.Enabled = False
                chkCatSefip.Enabled = True
                txeCompet.Enabled = True
                TxeCompetDef.Enabled = False
                TxeCompetFunc.Enabled = False
                chkAnaliticoMA.Enabled = True
                chkAnaliticoDF.Enabled = False
                chkQbrFilial.Enabled = True
                TxeCompetDef.Text = ""
                TxeCompetFunc.Text = ""
                txeCompet.SetFocus()
            Case Else
                chkImpSalario.Enabled = False
                chkCatSefip.Enabled = False
                txeCompet.Enabled = False
                TxeCompetFunc.Enabled = False
                TxeCompetDef.Enabled = True
                chkAnaliticoMA.Enabled = False
                chkAnaliticoDF.Enabled = True
                chkQbrFilial.Enabled = True
                txeCompet.Text = ""
                TxeCompetFunc.Text = ""
                TxeCompetDef.SetFocus()

        End Select

    End Sub

    Private Sub txeCompet_GotFocus() Handles txeCompet.GotFocus
        ' The mask takes a four-digit year and a two-digit month; sImprime later requires the
        ' value to be six characters long with a month from 01 to 12.
        txeCompet.Mask = "####\/##"
    End Sub

    Private Sub txeCompet_LostFocus() Handles txeCompet.LostFocus
        ' The integer copy comes from the same text through implicit conversion, which Option
        ' Strict Off allows.
        If CRLib80.CRBiblioteca.GetTextBoxValue((txeCompet)) <> "" Then
            llCompetencia = CRLib80.CRBiblioteca.GetTextBoxValue((txeCompet))
            lsDtCompet = CRLib80.CRBiblioteca.GetTextBoxValue((txeCompet))
        Else
            llCompetencia = 0
            lsDtCompet = ""
        End If
    End Sub

    Private Sub TxeCompetDef_GotFocus() Handles TxeCompetDef.GotFocus
        TxeCompetDef.Mask = "####\/##"
    End Sub

    Private Sub TxeCompetDef_LostFocus() Handles TxeCompetDef.LostFocus
        If CRLib80.CRBiblioteca.GetTextBoxValue((TxeCompetDef)) <> "" Then
            llCompetenciaDef = CRLib80.CRBiblioteca.GetTextBoxValue((TxeCompetDef))
            lsDtCompetDef = CRLib80.CRBiblioteca.GetTextBoxValue((TxeCompetDef))
        Else
            llCompetenciaDef = 0
            lsDtCompetDef = ""
        End If
    End Sub

    Private Sub TxeCompetFunc_GotFocus() Handles TxeCompetFunc.GotFocus
        TxeCompetFunc.Mask = "####\/##"
    End Sub

    Private Sub TxeCompetFunc_LostFocus() Handles TxeCompetFunc.LostFocus
        If CRLib80.CRBiblioteca.GetTextBoxValue((TxeCompetFunc)) <> "" Then
            llCompetenciaFunc = CRLib80.CRBiblioteca.GetTextBoxValue((TxeCompetFunc))
            lsDtCompetFunc = CRLib80.CRBiblioteca.GetTextBoxValue((TxeCompetFunc))
        Else
            llCompetenciaFunc = 0
            lsDtCompetFunc = ""
        End If
    End Sub

    ''' <summary>
    ''' Lists every person type as "code - denomination", ordered by code, without any enabled
    ''' filter; fSelecao later takes the text before the first hyphen as the code.
    ''' </summary>
    Private Sub sListaTpPess()
        On Error GoTo L1

        lstTpPess.Clear()

        Sql = "Select * from TIPO_PESSOA Order by tppCodTipoPessoa ASC"

        dsetaux = CR77LibLogin.HSIS.BDConexao.Execute(Sql, , 0)

        Do While dsetaux.EOF = False
            lstTpPess.AddItem(dsetaux.Fields("tppCodTipoPessoa").Value & " - " & dsetaux.Fields("tppDenominacao").Value)
            dsetaux.MoveNext()
        Loop
L0:
        ' Reached both after normal loading and after an error that the handler routes here, so
        ' the recordset is released on both paths.
        If Not dsetaux Is Nothing Then dsetaux.Close()

        dsetaux = Nothing

        Exit Sub
L1:
        ' When CR_TrataErros returns 5, execution resumes at the statement after the one that
        ' failed; any other result leaves the routine through L0.
        Dim I_erro As Short = CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Carrega Tipos de Pessoas")

        If I_erro = 5 Then
            Resume Next
        Else
            Resume L0
        End If
    End Sub

    ''' <summary>
    ''' pHab 0 restricts the list to enabled lotações, meaning lotHabilitado is 0 or null. When
    ''' P_EmpLotac is not "000", lotações belong to each company, so the ticked companies are
    ''' collected and the items are prefixed with the company code. With "000", every lotação is
    ''' read under that single company code and listed without a prefix.
    ''' </summary>
    Private Sub sListaLotacao(ByRef pHab As Short)
        ' * =======================================================================================================
        ' *  Rotina de Seleção do Lotação
        ' *=======================================================================================================
        On Error GoTo L1

        Dim I_erro As Short
        Dim i As Short

        If CR77Lib.P_EmpLotac <> "000" Then
            EmpSel = ""
            LblLotacao.Caption = "Empresa - Código - Descrição"
            For i = 0 To lstEmpresa.ListCount - 1

                If lstEmpresa.Selected(i) = True Then

                    ' Moving ListIndex is what makes Text return this item, so the company list is
                    ' left pointing at the last ticked item.
                    lstEmpresa.ListIndex = i
                    ' The company code is the trimmed text before the first hyphen, with quotes
                    ' doubled for the SQL literal.
                    EmpSel = EmpSel & "'" & Replace(Trim(VB.Left$(lstEmpresa.Text, InStr(1, lstEmpresa.Text, "-", CompareMethod.Binary) - 1)), "'", "''") & "',"

                End If
            Next i
            ' With no company ticked, message 816 is shown, the first tab is brought forward, and
            ' the lotação list keeps its old contents.
            If EmpSel = "" Then
                I_erro = CR77Lib.oErr.CR_Msg(816, 16, "Crítica")
                SSTab1.Tab = 0
                Exit Sub
            Else
                EmpSel = VB.Left$(EmpSel, VB6Methods.Len6(EmpSel) - 1)
            End If
        Else
            LblLotacao.Caption = "Código - Descrição"
            EmpSel = "'" & Replace(CR77Lib.P_EmpLotac, "'", "''") & "'"
        End If

        lstLotac.Clear()

        Sql = "SELECT lotCodEmpresa, lotCodlotacao, lotDenominacao FROM LOTACAO"
        Sql = Sql & " WHERE lotCodEmpresa IN (" & EmpSel & ")"

        If pHab = 0 Then
            Sql = Sql & " And (lotHabilitado = 0 or lotHabilitado is Null)"
        End If

        Sql = Sql & " ORDER BY lotCodEmpresa, lotCodLotacao ASC"

        dsetaux = CR77LibLogin.HSIS.BDConexao.Execute(Sql, , 0)

        Do While dsetaux.EOF = False

            If CR77Lib.P_EmpLotac <> "000" Then
                ' The code is padded or cut to 17 characters so the names line up; fSelLotacao
                ' reads the code back using the same width of 17.
                lstLotac.AddItem(dsetaux.Fields("lotCodEmpresa").Value & " - " & VB.Left$(Trim(dsetaux.Fields("lotCodlotacao").Value) & Space(17), 17) & " - " & dsetaux.Fields("lotDenominacao").Value)
            Else
                lstLotac.AddItem(VB.Left$(Trim(dsetaux.Fields("lotCodlotacao").Value) & Space(17), 17) & " - " & dsetaux.Fields("lotDenominacao").Value)
            End If

            dsetaux.MoveNext()

        Loop
L0:
        If Not dsetaux Is Nothing Then dsetaux.Close()

        dsetaux = Nothing

        Exit Sub
L1:
        I_erro = CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Carrega Lotações")

        If I_erro = 5 Then
            Resume Next
        Else
            Resume L0
        End If
    End Sub

    ''' <summary>
    ''' Works the same way as sListaLotacao, but for cargos: P_EmpCargo decides whether cargos are
    ''' per company, the table is CES_CARGO, and the code column is 8 characters wide.
    ''' </summary>
    Private Sub sListaCargo(ByRef pHab As Short)
        ' * =======================================================================================================
        ' *  Rotina de Seleção  Cargo
        ' *=======================================================================================================
        On Error GoTo L1

        Dim I_erro As Short
        Dim i As Short

        If CR77Lib.P_EmpCargo <> "000" Then
            EmpSel = ""
            LblCargos.Caption = "Empresa - Código - Descrição"
            For i = 0 To lstEmpresa.ListCount - 1
                If lstEmpresa.Selected(i) = True Then

                    lstEmpresa.ListIndex = i
                    EmpSel = EmpSel & "'" & Replace(Trim(VB.Left$(lstEmpresa.Text, InStr(1, lstEmpresa.Text, "-", CompareMethod.Binary) - 1)), "'", "''") & "',"

                End If
            Next i
            If EmpSel = "" Then
                I_erro = CR77Lib.oErr.CR_Msg(816, 16, "Crítica")
                SSTab1.Tab = 0
                Exit Sub
            Else
                EmpSel = VB.Left$(EmpSel, VB6Methods.Len6(EmpSel) - 1)
            End If
        Else
            LblCargos.Caption = "Código - Descrição"
            EmpSel = "'" & Replace(CR77Lib.P_EmpCargo, "'", "''") & "'"
        End If

        lstCargo.Clear()

        Sql = "Select CodEmpresa, CodCargo, Denominacao From CES_CARGO"
        Sql = Sql & " Where CodEmpresa in (" & EmpSel & ") "

        If pHab = 0 Then
            Sql = Sql & " AND (Habilitado = 0 or Habilitado is Null)"
        End If

        Sql = Sql & " Order by CodEmpresa, CodCargo ASC"

        dsetaux = CR77LibLogin.HSIS.BDConexao.Execute(Sql, , 0)

        Do While dsetaux.EOF = False

            If CR77Lib.P_EmpCargo <> "000" Then
                lstCargo.AddItem(dsetaux.Fields("CodEmpresa").Value & " - " & VB.Left$(Trim(dsetaux.Fields("CodCargo").Value) & Space(8), 8) & " - " & dsetaux.Fields("Denominacao").Value)
            Else
                lstCargo.AddItem(VB.Left$(Trim(dsetaux.Fields("CodCargo").Value) & Space(8), 8) & " - " & dsetaux.Fields("Denominacao").Value)
            End If

            dsetaux.MoveNext()

        Loop
L0:
        If Not dsetaux Is Nothing Then dsetaux.Close()

        dsetaux = Nothing

        Exit Sub
L1:
        I_erro = CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Carrega Cargos")

        If I_erro = 5 Then
            Resume Next
        Else
            Resume L0
        End If
    End Sub

    ''' <summary>
    ''' Fills the given list with the enabled teams as "code - denomination", ordered by code.
    ''' </summary>
    Private Sub sCarregaTime(ByRef pCboTime As VBLibrary.VB6CheckedListBox)
        On Error GoTo L1
        pCboTime.Clear()
        Sql = "Select * From PROJETO_TIME WHERE (Habilitado = 0 OR Habilitado Is Null)"
        Sql = Sql & " Order by codTime ASC"

        dsetaux = CR77LibLogin.HSIS.BDConexao.Execute(Sql, , 0)
        Do While dsetaux.EOF = False
            pCboTime.AddItem(dsetaux.Fields("CodTime").Value & " - " & dsetaux.Fields("Denominacao").Value)
            dsetaux.MoveNext()
        Loop
L0:
        If Not dsetaux Is Nothing Then dsetaux.Close()
        dsetaux = Nothing
        Exit Sub
L1:
        Dim I_erro As Short = CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Carrega Time")
        If I_erro = 5 Then Resume Next
        Resume L0
    End Sub

    ''' <summary>
    ''' Branches are read for the ticked companies, or for every listed company once the restriction
    ''' level is 2 or more. In that case no message 816 appears even when nothing is ticked,
    ''' provided the company list has items.
    ''' </summary>
    Private Sub sListaFilial()
        ' * =======================================================================================================
        ' *  Rotina de Seleção  Filial
        ' *=======================================================================================================
        On Error GoTo L1

        Dim I_erro As Short

        EmpSel = ""

        Dim i As Short

        For i = 0 To lstEmpresa.ListCount - 1

            If lstEmpresa.Selected(i) = True Or CR77Lib.oModObj.CR_TipoRestricao >= 2 Then
                lstEmpresa.ListIndex = i
                EmpSel = EmpSel & "'" & Replace(Trim(VB.Left$(lstEmpresa.Text, InStr(1, lstEmpresa.Text, "-", CompareMethod.Binary) - 1)), "'", "''") & "',"
            End If

        Next i
        If EmpSel = "" Then
            I_erro = CR77Lib.oErr.CR_Msg(816, 16, "Crítica")
            SSTab1.Tab = 0
            Exit Sub
        Else
            EmpSel = VB.Left$(EmpSel, VB6Methods.Len6(EmpSel) - 1)
        End If

        lstFilial.Clear()

        Sql = "SELECT DISTINCT F.filCodEmpresa,F.filNroFilial,F.filNomeFilial "
        ' Users with a level above 0 under a restriction above 1 see only branches tied to one of
        ' their profiles, matched on the upper-cased user name. DISTINCT removes branches reached
        ' through more than one profile.
        If CR77LibLogin.HSIS.UsrNivel > 0 And CR77Lib.oModObj.CR_TipoRestricao > 1 Then
            Sql = Sql & " FROM FILIAL F,SIS_PERFIL_FILIAL PF"
            Sql = Sql & " WHERE F.filCodEmpresa = PF.CodEmpresa"
            Sql = Sql & " AND F.filNroFilial = PF.NroFilial"
            Sql = Sql & " AND F.filCodEmpresa  in (" & EmpSel & ")"
            Sql = Sql & " AND (F.filHabilitado = 0 OR F.filHabilitado Is Null) "
            Sql = Sql & " AND PF.CodPerfil IN "
            Sql = Sql & " (SELECT UP.CodPerfil FROM SIS_USUARIO_PERFIL UP"
            Sql = Sql & " WHERE UP.CodUsuario='" & Replace(UCase(CR77LibLogin.HSIS.UsrNome), "'", "''") & "')"
        Else
            Sql = Sql & " FROM FILIAL F"
            Sql = Sql & " WHERE F.filCodEmpresa  in (" & EmpSel & ")"
            Sql = Sql & " AND (F.filHabilitado = 0 OR F.filHabilitado Is Null) "
        End If

        Sql = Sql & " ORDER BY F.filCodEmpresa, F.filNroFilial ASC"

        dsetaux = CR77LibLogin.HSIS.BDConexao.Execute(Sql, , 0)

        Do While dsetaux.EOF = False
            ' The branch number is left-padded to four digits (7 becomes "0007"); fSelFilial reads
            ' exactly these four characters.
            lstFilial.AddItem(dsetaux.Fields("filCodEmpresa").Value & " - " & VB.Right("0000" & dsetaux.Fields("filNroFilial").Value, 4) & " - " & dsetaux.Fields("filNomeFilial").Value)
            dsetaux.MoveNext()
        Loop
L0:
        If Not dsetaux Is Nothing Then dsetaux.Close()

        dsetaux = Nothing

        Exit Sub
L1:
        I_erro = CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Carrega Filiais")

        If I_erro = 5 Then
            Resume Next
        Else
            Resume L0
        End If
    End Sub

    ''' <summary>
    ''' pHab 0 lists only enabled GPS rows. The codes of the ticked companies are gathered the same
    ''' way as in the other loaders.
    ''' </summary>
    Public Sub sListaGPS(ByRef pHab As Short)
        ' * =======================================================================================================
        ' *  Rotina de Seleção  GPS
        ' *=======================================================================================================
        On Error GoTo L1

        Dim I_erro As Short

        EmpSel = ""

        Dim i As Short

        For i = 0 To lstEmpresa.ListCount - 1

            If lstEmpresa.Selected(i) = True Then
                lstEmpresa.ListIndex = i
                EmpSel = EmpSel & "'" & Replace(Trim(VB.Left$(lstEmpresa.Text, InStr(1, lstEmpresa.Text, "-", CompareMethod.Binary) - 1)), "'", "''") & "',"
            End If
        Next i
        ' With no company picked the GPS list is emptied and no query is run.
        If EmpSel = "" Then
            lstGPS.Clear()
            Exit Sub
        End If
        EmpSel = VB.Left$(EmpSel, VB6Methods.Len6(EmpSel) - 1)

        lstGPS.Clear()

        Sql = "Select * from GPRS "

        If pHab = 0 Then

            Sql = Sql & " Where (grpHabilitado = 0 or grpHabilitado is Null)"
            Sql = Sql & " AND grpCodEmpresa  in (" & EmpSel & ")"

        Else

            Sql = Sql & " Where grpCodEmpresa  in (" & EmpSel & ")"

        End If

        Sql = Sql & " Order by grpCodEmpresa, grpCodGRPS ASC"

        dsetaux = CR77LibLogin.HSIS.BDConexao.Execute(Sql, , 0)

        Do While dsetaux.EOF = False
            ' The item is "company-code - name", with no spaces around the first hyphen; fSelGPS
            ' and fSelecao both depend on this layout.
            lstGPS.AddItem(dsetaux.Fields("grpCodEmpresa").Value & "-" & dsetaux.Fields("GrpCodGRPS").Value & " - " & dsetaux.Fields("grpDenominacao").Value)
            dsetaux.MoveNext()
        Loop
L0:
        If Not dsetaux Is Nothing Then dsetaux.Close()

        dsetaux = Nothing

        Exit Sub
L1:
        I_erro = CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Carrega GPS")

        If I_erro = 5 Then
            Resume Next
        Else
            Resume L0
        End If
    End Sub

    ''' <summary>
    ''' Counts the ticked items in T and stores each code, the trimmed text before the first hyphen,
    ''' at index T; with nothing ticked the array ends with only the empty element 0. No return
    ''' value is set.
    ''' </summary>
    Private Function fSelTpPess()
        Dim i, T As Short
        T = 0
        ReDim Preserve vTpPess(T)
        If lstTpPess.SelCount > 0 Then

            For i = 0 To lstTpPess.ListCount - 1

                If lstTpPess.Selected(i) = True Then
                    T = T + 1
                    ReDim Preserve vTpPess(T)
                    vTpPess(T) = Trim(Mid(lstTpPess.List(i), 1, InStr(lstTpPess.List(i), "-", CompareMethod.Binary) - 1))
                End If
            Next i
        End If
    End Function

    ''' <summary>
    ''' Codes start at index 1. Without a company prefix, the code is the trimmed text before the
    ''' first hyphen.
    ''' </summary>
    Private Function fSelLotacao()
        Dim i, T As Short
        T = 0
        ReDim Preserve vLotacao(T)
        If lstLotac.SelCount > 0 Then

            For i = 0 To lstLotac.ListCount - 1

                If lstLotac.Selected(i) = True Then
                    T = T + 1
                    ReDim Preserve vLotacao(T)
                    ' Lotação items built with a company prefix start with the company code, so
                    ' the 17-character code after the first " - " is kept for them.
                    If CR77Lib.P_EmpLotac <> "000" Then
                        vLotacao(T) = Trim(Mid(lstLotac.List(i), InStr(lstLotac.List(i), " - ", CompareMethod.Binary) + 3, 17))
                    Else
                        vLotacao(T) = Trim(Mid(lstLotac.List(i), 1, InStr(lstLotac.List(i), "-", CompareMethod.Binary) - 1))
                    End If
                End If
            Next i
        End If
    End Function

    ''' <summary>
    ''' Keeps the trimmed text before the first hyphen of each ticked cargo item, starting at index
    ''' 1.
    ''' </summary>
    Private Function fSelCargo()
        Dim i, T As Short
        T = 0
        ReDim Preserve vCargo(T)
        If lstCargo.SelCount > 0 Then

            For i = 0 To lstCargo.ListCount - 1

                If lstCargo.Selected(i) = True Then
                    T = T + 1
                    ReDim Preserve vCargo(T)
                    vCargo(T) = Trim(Mid(lstCargo.List(i), 1, InStr(lstCargo.List(i), "-", CompareMethod.Binary) - 1))
                End If
            Next i
        End If
    End Function

    ''' <summary>
    ''' Reads the four-digit branch number after the first " - ", so "001 - 0007 - Loja" gives 7.
    ''' </summary>
    Private Function fSelFilial()
        Dim i, T As Short
        T = 0
        ReDim Preserve vFilial(T)
        If lstFilial.SelCount > 0 Then

            For i = 0 To lstFilial.ListCount - 1

                If lstFilial.Selected(i) = True Then
                    T = T + 1
                    ReDim Preserve vFilial(T)
                    ' CShort raises an error if the filial number after the first " - " is not numeric.
                    vFilial(T) = CShort(Mid(lstFilial.List(i), InStr(lstFilial.List(i), " - ", CompareMethod.Binary) + 3, 4))
                End If
            Next i
        Else

            ' With nothing ticked and a restriction level of 2 or more, every listed branch is
            ' taken instead.
            If CR77Lib.oModObj.CR_TipoRestricao >= 2 Then

                For i = 0 To lstFilial.ListCount - 1

                    T = T + 1
                    ReDim Preserve vFilial(T)
                    vFilial(T) = CShort(Mid(lstFilial.List(i), InStr(lstFilial.List(i), " - ", CompareMethod.Binary) + 3, 4))

                Next i
            End If
        End If
    End Function

    ''' <summary>
    ''' Keeps the text between the first "-" and the first " - ": for "001-12 - Name" the hyphen is
    ''' at 4 and " - " at 7, so Mid takes 2 characters from position 5, giving "12".
    ''' </summary>
    Public Function fSelGPS() As Object
        Dim i, T As Short
        T = 0
        ReDim Preserve vGPS(T)
        If lstGPS.SelCount > 0 Then

            For i = 0 To lstGPS.ListCount - 1

                If lstGPS.Selected(i) = True Then
                    T = T + 1
                    ReDim Preserve vGPS(T)
                    vGPS(T) = Trim(Mid(lstGPS.List(i), InStr(lstGPS.List(i), "-", CompareMethod.Binary) + 1, InStr(lstGPS.List(i), " - ", CompareMethod.Binary) - InStr(lstGPS.List(i), "-", CompareMethod.Binary) - 1))
                End If
            Next i
        End If
    End Function

  Private Sub opQbrLT_000_Click() Handles opQbrLT_000.Click
        ' These options only change the caption of the break box; sImprime sends QbrTime 1 when
        ' the team frame is shown and the team option is checked.
        chkQbrLot.Text = "Quebra por Lotação"
  End Sub

  Private Sub opQbrLT_001_Click() Handles opQbrLT_001.Click
        chkQbrLot.Text = "Quebra por Time"
  End Sub

    ''' <summary>The lists follow the companies and boxes (CR77LibRelats.CR_sSegueAbas). Joined by the AddHandler in the designer.</summary>
    Private Sub SSTab1_Click(ByRef PreviousTab As Short)
        ' The lambdas wrap the ByRef Short loaders as delegates that take the box value;
        ' sListaFilial takes no argument, so AddressOf is enough for it.
        CR77LibRelats.CR_sSegueAbas(PreviousTab, iSelEmpresa, iHabCarregado, ChkHabilitado, AddressOf sListaFilial, Sub(h) sListaLotacao(h), Sub(h) sListaCargo(h), Sub(h) sListaGPS(h))
    End Sub

    ''' <summary>The box values the lotação, cargo and GPS lists were last loaded with (Form_Load loads them with 0).</summary>
    Private iHabCarregado(2) As Short

    ''' <summary>
    ''' Prints the chosen list (opRel 0 employees, 1 minor apprentices, 2 people with disabilities,
    ''' each with an analytic version where offered) for the ticked companies, branches, lotações,
    ''' cargos, GPS, person types and teams, selected the way f77RelacaoEnderecos.sImprime selects
    ''' its addresses; the competência of the chosen list and the options go as formulas.
    ''' </summary>
    Private Sub sImprime()
        Dim Sele As String
        Dim sExpr As String
        Dim sCompet As String
        Dim sRel As String
        Dim sEmp As String
        Dim bRestr As Boolean
        Dim i As Short
        On Error GoTo L1

        ' The report name and the competência box are chosen together, so the competência sent
        ' always belongs to the printed list; the analytic boxes only switch the report name.
        If opRel(0).Value Then
            sRel = "rarlcl"
            sCompet = CRLib80.CRBiblioteca.GetTextBoxValue(TxeCompetFunc)
        ElseIf opRel(1).Value Then
            sRel = If(chkAnaliticoMA.Value = 1, "rarlmaan", "rarlma")
            sCompet = CRLib80.CRBiblioteca.GetTextBoxValue(txeCompet)
        Else
            sRel = If(chkAnaliticoDF.Value = 1, "rarldfan", "rarldf")
            sCompet = CRLib80.CRBiblioteca.GetTextBoxValue(TxeCompetDef)
        End If
        ' The competência (yyyymm) of the chosen list is required.
        If Len(sCompet) <> 6 OrElse Val(Right(sCompet, 2)) < 1 OrElse Val(Right(sCompet, 2)) > 12 Then
            ' A value that is not six characters long, or whose last two digits are 00 or above
            ' 12, stops printing here with message 22.
            CR77Lib.oErr.CR_Msg(22, 16, "Crítica")
            Exit Sub
        End If

        ' An empty company part means no company is ticked, so printing stops before any other
        ' part of the formula is built.
        Sele = fSelecao(lstEmpresa, "{MATRICULA_EXTERNA.mteCodEmpresa}", False)
        If Sele = "" Then
            CR77Lib.oErr.CR_Msg(816, 16, "Crítica")
            SSTab1.Tab = 0
            Exit Sub
        End If
        ' Starting with a plain condition lets every piece from fSelecao begin with " AND "; for
        ' example "{MATRICULA_EXTERNA.mteCandidato} = 0 AND {MATRICULA_EXTERNA.mteCodEmpresa} in
        ' ['001']".
        Sele = "{MATRICULA_EXTERNA.mteCandidato} = 0" & Sele
        ' From restriction level 2 up, no branch ticked means every listed branch.
        Sele = Sele & fSelecao(lstFilial, "{MATRICULA_EXTERNA.mteNroFilial}", True, True, lstFilial.SelCount = 0 And CR77Lib.oModObj.CR_TipoRestricao >= 2)
        ' Lotações and cargos are paired with their company only when they are kept per company;
        ' with "000" they become a plain in-list.
        Sele = Sele & fSelecao(lstLotac, "{PESSOA_FUNC.pfuCodLotacao}", CR77Lib.P_EmpLotac <> "000")
        Sele = Sele & fSelecao(lstCargo, "{PESSOA_FIS_FUNC.pffCodCargo}", CR77Lib.P_EmpCargo <> "000")
        ' GPS items always carry their company: "001-12 - Name" splits into "001", "12 " and "
        ' Name", so code 12 is paired with company '001' as a number.
        Sele = Sele & fSelecao(lstGPS, "{PESSOA_FUNC.pfuCodGRPS}", True, True)
        Sele = Sele & fSelecao(lstTpPess, "{PESSOA_PESS.pesTipoPessoa}", False)
        ' Teams are filtered only when the team tab is shown, which Form_Load decides.
        If SSTab1.TabVisible(6) Then Sele = Sele & fSelecao(lstTime, "{PESSOA_FUNC.pfuCodTime}", False)

        ' Each ticked company's own access restriction, ORed into one group.
        bRestr = False
        For i = 0 To lstEmpresa.ListCount - 1
            If lstEmpresa.Selected(i) Then
                sEmp = Trim(Split(lstEmpresa.List(i), "-")(0))
                sExpr = CR77Lib.CR_GetSqlRelRestricao(sEmp, "{MATRICULA_EXTERNA.mteNroFilial}", "{PESSOA_FUNC.pfuCodLotacao}", CR77Lib.oSegMgr.CR_TipoRestricao(sEmp))
                If Trim(sExpr) <> "" Then
                    Sele = Sele & If(bRestr, " OR ", " AND (") & "({MATRICULA_EXTERNA.mteCodEmpresa} = '" & sEmp & "'" & sExpr & ")"
                    bRestr = True
                End If
            End If
        Next i
        If bRestr Then Sele = Sele & ")"

        ' The hourglass stays until L0, which both the normal path and the error path pass
        ' through.
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
        ' Logs on with the stored data source, user and password before the selection and formulas
        ' are set.
        Report1.LogOnServer(CR77Lib.CR_oRegConexao.FonteDados, CR77Lib.CR_oRegConexao.UserID, CR77Lib.CR_oRegConexao.UserPWD)
        Report1.WindowTitle = Me.Caption
        Report1.SelectionFormula = Sele
        ' Formulas go in slots 0 to 6. The check boxes send their 0/1 values, and QbrTime is
        ' derived from the team frame and the team option.
        Report1.SetFormula("Competencia= " & sCompet, 0)
        Report1.SetFormula("QbrLot= " & chkQbrLot.Value, 1)
        Report1.SetFormula("QbrFilial= " & chkQbrFilial.Value, 2)
        Report1.SetFormula("PagNova= " & chkPagNova.Value, 3)
        Report1.SetFormula("QbrTime= " & If(frQbrLT.Visible And opQbrLT_001.Checked, 1, 0), 4)
        Report1.SetFormula("ImpSalario= " & chkImpSalario.Value, 5)
        Report1.SetFormula("ExcluiSefip04= " & chkCatSefip.Value, 6)
        ' The report file name is built from sRel, so each list and its analytic version open
        ' different report files.
        Report1.ReportFileName = CR77Lib.CR_f76MontaNomeExterno(sRel, False, 0)
        ' When the report action fails, its own error code and message are shown instead of
        ' raising an error.
        If Not Report1.Action(1) Then
            CR77Lib.oErr.CR_ExibeErros(Report1.CodErro, Report1.MsgErro, 16, "Impressão", 0)
        End If
L0:
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Exit Sub
L1:
        ' Unexpected errors are shown, then execution resumes at L0 so the mouse pointer is
        ' restored.
        CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Impressão", 0)
        Resume L0
    End Sub

    ''' <summary>
    ''' The selection for the ticked items of a list: items "code - name" give " AND field in
    ''' ['a', 'b']"; items "company - code - name" (pComEmpresa) pair each code with its company.
    ''' pTodos takes every item; nothing ticked adds nothing.
    ''' </summary>
    Private Function fSelecao(ByVal pLista As Object, ByVal pCampo As String, ByVal pComEmpresa As Boolean, Optional ByVal pNumerico As Boolean = False, Optional ByVal pTodos As Boolean = False) As String
        Dim i As Short
        Dim vPartes() As String
        Dim sCod As String
        Dim sSel As String = ""
        ' pLista is late-bound, which Option Strict Off allows, so any list offering ListCount,
        ' Selected and List can be passed.
        For i = 0 To pLista.ListCount - 1
            If pLista.Selected(i) Or pTodos Then
                ' Splitting on every hyphen turns "001 - 0007 - Loja" into "001 ", " 0007 " and "
                ' Loja"; index 1 is the code when items carry a company, index 0 otherwise.
                vPartes = Split(pLista.List(i), "-")
                sCod = Trim(vPartes(If(pComEmpresa, 1, 0)))
                ' Numeric codes pass through Val, so "0007" becomes 7; text codes are quoted, so
                ' ABC becomes 'ABC'.
                sCod = If(pNumerico, CStr(Val(sCod)), "'" & sCod & "'")
                If pComEmpresa Then
                    ' Each item becomes "({MATRICULA_EXTERNA.mteCodEmpresa} = '001' AND field =
                    ' code)", so a code is matched only inside its own company, and items are
                    ' joined by OR.
                    sSel = sSel & If(sSel = "", "", " OR ") & "({MATRICULA_EXTERNA.mteCodEmpresa} = '" & Trim(vPartes(0)) & "' AND " & pCampo & " = " & sCod & ")"
                Else
                    sSel = sSel & If(sSel = "", "", ", ") & sCod
                End If
            End If
        Next i
        If sSel = "" Then Return ""
        ' Both forms begin with " AND " so the result can be appended straight after an existing
        ' condition, such as the candidate test in sImprime.
        Return If(pComEmpresa, " AND (" & sSel & ")", " AND " & pCampo & " in [" & sSel & "]")
    End Function
End Class
