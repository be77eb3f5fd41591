' Maintains per-municipality values keyed by company, branch, benefit type and municipality code,
' listing the current company's records in the grid and editing them through the shared
' A_ADM.oCadMun object. Toolbar keys drive include, edit, delete, save and cancel. A grid click
' stores the selected row's keys in sFilial, sCodBenef and sCodMun, which Edit and Delete then
' use. The PL1 picklist fills the entry boxes through its Change event. A semicolon-separated
' CAD_MUNICIPIO.TXT file can be imported, each line inserted or updated in the same way as Save.
Imports VB = Microsoft.VisualBasic

Partial Friend Class f77BaixadaMunicipio
    Inherits VBLibrary.VB6Form

    Dim oCmDialog As New VBLibrary.VB6CommonDialog
    ''' <summary>
    ''' 0 when BuscaChave found the key, so Salva updates; 1 when it did not, so Salva inserts. It
    ''' also chooses the Inclui or Edita audit text.
    ''' </summary>
    Private iModoEdicao As Short
    ''' <summary>
    ''' Set True while code fills or clears the text boxes, so their Change handlers leave the Save
    ''' button alone.
    ''' </summary>
    Dim fLoading As Boolean
    ''' <summary>
    ''' Keys of the selected grid row, read from columns 0, 1 and 3 and emptied when a blank row is
    ''' clicked. EDITA and EXCLUI convert them with CShort/CInt, so an empty value raises an error
    ''' that goes to the handler's L15.
    ''' </summary>
    Dim sFilial As String = ""
    Dim sCodBenef As String = ""
    Dim sCodMun As String = ""
    ''' <summary>
    ''' Privilege indicator read in Form_Load and passed to every CR_f76ChecaUsrPriv check.
    ''' </summary>
    Dim lsUsrPrivInd As String = ""

    ''' <summary>
    ''' Shows the open dialog. CancelError makes Cancel raise error 32755, which is caught below and
    ''' leaves TxtDir unchanged.
    ''' </summary>
    Private Sub cmdBusca_Click() Handles cmdBusca.Click
        On Error GoTo L1

        With CR77LibConfig.oCmdDialog
            .CancelError = True
            .DialogTitle = "Selecione o arquivo de origem"
            .Filter = "*.TXT | *.TXT"
            .InitDir = HSIS.DiretorioTemp
            .Action = 1
            ' Keeps the folder part of the chosen path. For FileName "C:\Temp\cad_municipio.txt",
            ' InStr finds FileTitle at position 9, so Mid takes 8 characters, "C:\Temp\",
            ' upper-cased to "C:\TEMP\". The trailing backslash lets later code append the file
            ' name directly.
            TxtDir.Text = UCase(Mid(.FileName, 1, InStr(.FileName, .FileTitle) - 1))
        End With

L0:
        Exit Sub
L1:
        If Err.Number = 32755 Then
            Resume L0
        End If

        ' When CR_TrataErros returns 5, execution resumes after the failing line; any other result
        ' leaves through L0.
        Dim lErrret As Short = oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Sub: CmdBusca_Click")
        If lErrret = 5 Then
            Resume Next
        End If
        Resume L0
    End Sub

    ''' <summary>
    ''' Imports only when TxtDir is filled and the file last picked in the dialog exists. UCase
    ''' makes the CAD_MUNICIPIO.TXT name check case-insensitive, and after the import the grid is
    ''' reloaded.
    ''' </summary>
    Private Sub CmdImporta_Click() Handles cmdImporta.Click
        On Error GoTo L1

        If Trim(TxtDir.Text) = "" Then
            VBLibrary.VB6Methods.MsgBox6("Selecione o arquivo de origem !", MsgBoxStyle.Critical, "Crítica")
            cmdBusca.SetFocus()
        Else
            ' The hourglass is reset at L0, which both the normal and the error path reach.
            VisualBasic6_Support.Screen6.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
            ' Dir6 returns an empty string when no file matches the folder plus the dialog's
            ' FileTitle.
            If VBLibrary.VB6Methods.Dir6(TxtDir.Text & CR77LibConfig.oCmdDialog.FileTitle, FileAttribute.Normal) = "" Then
                VBLibrary.VB6Methods.MsgBox6("Arquivo " & CR77LibConfig.oCmdDialog.FileTitle & " não encontrado", MsgBoxStyle.Information, "AVISO")
            Else
                Select Case UCase(CR77LibConfig.oCmdDialog.FileTitle)
                    Case "CAD_MUNICIPIO.TXT"
                        sCadMun()
                        sMostraGrid()
                    Case Else
                        VBLibrary.VB6Methods.MsgBox6("Arquivo Inválido para esta operação!", MsgBoxStyle.Critical, "Crítica")
                End Select
            End If
        End If
L0:
        VisualBasic6_Support.Screen6.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Exit Sub
L1:
        Dim lErrret As Short = oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Sub: cmdImporta_Click")
        If lErrret = 5 Then
            Resume Next
        End If
        Resume L0
    End Sub

    ''' <summary>
    ''' Configures the single PL1 picklist for the requested lookup and opens it. The choice comes
    ''' back through PL1_Change, which uses Indice to decide which text boxes to fill and restores
    ''' the mouse pointer.
    ''' </summary>
    Private Sub cmdPList_Click(ByRef Index As Short)
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass

        With PL1
            .DBClasse = HSIS.BDClasse
            ' unica maneira de apontar para a conexao atual a nivel de Componente 'V6
            SetaConexao(.DBConexao)

            ' Stored so PL1_Change and PL1_TrapError can tell which lookup answered.
            .Indice = Index

            Select Case Index
                Case 0 'filial
                    .Tipo = CRPLst80.crEnumTipoPickList.PLTabela
                    ' Sql holds the table name followed by its filter: branches of the current
                    ' company that are not disabled (filHabilitado 0 or null).
                    .Sql = "FILIAL where filCodEmpresa = '" & HSIS.CodEmpresa & "' " & "AND (filHabilitado = 0 OR filHabilitado Is Null)"

                    .Titulo = "Filiais"
                    .Campo1 = "filNroFilial"
                    .Campo2 = "filNomeFilial"
                    .SqlOrdAlfa = "ORDER BY filNroFilial, filNomeFilial ASC"

                Case 1 'Tp. benefício
                    .Tipo = CRPLst80.crEnumTipoPickList.PLCaracteristica
                    .Sql = "BXDBENEF"
                    .Titulo = "Tipos de Benefícios"

                Case 2 'Municípios
                    .Tipo = CRPLst80.crEnumTipoPickList.PLTabela
                    .Titulo = "Municípios"
                    .TituloCol1 = "Estado"
                    .TituloCol2 = "Denominação"
                    .TituloCol3 = "Código"
                    ' The third column, Codigo, comes back as Retorno3, which PL1_Change writes
                    ' into TxCodMunicipio.
                    .Sql = "CAD_MUNICIPIO"
                    .Campo1 = "Estado"
                    .Campo2 = "Denominacao"
                    .Campo3 = "Codigo"
                    .SqlOrdAlfa = "ORDER BY Estado, Denominacao ASC"

            End Select
            .Ativa()
        End With

    End Sub

    ''' <summary>
    ''' Toolbar dispatcher keyed by Button.Key. The string passed to CR_SetBarra sets the button
    ''' states for each mode.
    ''' </summary>
    Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado
        On Error GoTo L15
        Select Case Button.Key
            Case "SAI"
                VBLibrary.VB6Methods.Unload6(Me)
                Exit Sub

            Case "INCLUI"
                ' Without the inclusion privilege the click does nothing.
                If Not CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.PrivInclusao, 0) Then
                    Exit Sub
                End If
                ' fLoading brackets the clear, so emptying the boxes does not enable Save.
                fLoading = True
                sLimpaTela()
                With Me
                    fraImporta.Enabled = False
                    FrmMun.Enabled = True
                    cmdPList(0).SetFocus()
                End With
                CRTBAR1.CR_SetBarra("2222100")
                fLoading = False

            Case "EDITA"
                ' Reloads the selected row by its full key with TotalSet True. Only when
                ' BuscaChave finds it are the fields filled; the toolbar is switched either way.
                With A_ADM.oCadMun
                    .CodEmpresa = HSIS.CodEmpresa
                    .Filial = CShort(sFilial)
                    .TpBenef = sCodBenef
                    .CodMunicipio = CInt(sCodMun)
                    .TotalSet = True
                    If .BuscaChave Then
                        .MontaSet()
                        fLoading = True
                        FrmMun.Enabled = True
                        sLimpaTela()
                        fraImporta.Enabled = False
                        TxCodBenef.Text = .TpBenef
                        TxBenef.Text = oModObj.CR_fGetDescrCarac("BXDBENEF", VBLibrary.VB6SpecialMethods.ByVal6(.TpBenef))
                        ' CInt then CStr shows the branch as a plain integer.
                        TxNroFilial.Text = CStr(CInt(.Filial))
                        TxFilial.Text = oModObj.CR_fGetNomeFilial(.Filial)
                        TxCodMunicipio.Text = CStr(.CodMunicipio)
                        TxMunicipio.Text = fBuscaMun(VBLibrary.VB6SpecialMethods.ByVal6(.CodMunicipio))
                        ' Shown with thousands separator and two decimals, the same mask the value
                        ' box uses after editing.
                        TxValor.Text = VBLibrary.VB6Methods.Format6(.Valor, "#,##0.00", 0, 0)
                        fLoading = False
                    End If
                End With
                CRTBAR1.CR_SetBarra("2212100")

            Case "EXCLUI"
                If Not CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.PrivExclusao, 0) Then
                    Exit Sub
                End If
                ' Deletion runs only when the user answers Yes, and it is audited only if Exclui
                ' leaves Retorno at 0.
                If oErr.CR_Msg(12, 292, "Exclusão") = MsgBoxResult.Yes Then
                    Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
                    With A_ADM.oCadMun
                        .CodEmpresa = HSIS.CodEmpresa
                        .Filial = CShort(sFilial)
                        .TpBenef = sCodBenef
                        .CodMunicipio = CInt(sCodMun)
                        .Exclui()
                        If .Retorno = 0 Then
                            oAudit.CR_Registra("Cad. Baixada/Exclui/Município: " & sCodMun & " " & fBuscaMun(VBLibrary.VB6SpecialMethods.ByVal6(.CodMunicipio)))
                        End If
                    End With
                End If
                ' Runs whether or not the user confirmed, so the screen is cleared and the grid
                ' refreshed in both cases.
                sLimpaTela()
                sMostraGrid()
                Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
                fraImporta.Enabled = True

            Case "SALVA"
                ' Save uses the inclusion privilege for both new and changed records.
                If Not CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.PrivInclusao, 0) Then
                    Exit Sub
                End If
                ' Fields are checked in order: branch, municipality, benefit, value. The first
                ' failure shows its message, focuses the matching picker or box and stops the
                ' save.
                If Trim(TxNroFilial.Text) = "" Or Not VBLibrary.VB6Methods.IsNumeric6(TxNroFilial.Text) Then
                    oErr.CR_Msg(134, 64, "Crítica")
                    cmdPList(0).SetFocus()
                    Exit Sub
                End If

                If Trim(TxCodMunicipio.Text) = "" Or Not VBLibrary.VB6Methods.IsNumeric6(TxCodMunicipio.Text) Then
                    VBLibrary.VB6Methods.MsgBox6("Informe o Município", MsgBoxStyle.Information, "Crítica")
                    cmdPList(2).SetFocus()
                    Exit Sub
                End If

                If Trim(TxCodBenef.Text) = "" Then
                    oErr.CR_Msg(475, 64, "Crítica")
                    cmdPList(1).SetFocus()
                    Exit Sub
                End If

                If Trim(TxValor.Text) = "" Or Not VBLibrary.VB6Methods.IsNumeric6(TxValor.Text) Then
                    oErr.CR_Msg(688, 64, "Crítica")
                    TxValor.SetFocus()
                    Exit Sub
                End If

                ' The key comes from the text boxes, not from sFilial/sCodBenef/sCodMun, so
                ' changing a key field while editing saves under the new key.
                With A_ADM.oCadMun
                    .CodEmpresa = HSIS.CodEmpresa
                    .Filial = CShort(TxNroFilial.Text)
                    .TpBenef = TxCodBenef.Text
                    .CodMunicipio = CInt(TxCodMunicipio.Text)
                    .Valor = CDbl(TxValor.Text)
                    .TotalSet = True

                    ' An existing key makes Salva update it, even when the user started with
                    ' Include.
                    If .BuscaChave Then
                        iModoEdicao = 0
                    Else
                        iModoEdicao = 1
                    End If

                    .Salva(iModoEdicao)
                    If iModoEdicao = 1 Then
                        oAudit.CR_Registra("Cad. Baixada/Inclui/Município: " & HSIS.CodEmpresa & "/" & TxNroFilial.Text & "/" & TxCodBenef.Text & "/" & TxCodMunicipio.Text & " " & fBuscaMun(VBLibrary.VB6SpecialMethods.ByVal6(.CodMunicipio)) & "/" & TxValor.Text)
                    Else
                        oAudit.CR_Registra("Cad. Baixada/Edita/Município: " & HSIS.CodEmpresa & "/" & TxNroFilial.Text & "/" & TxCodBenef.Text & "/" & TxCodMunicipio.Text & " " & fBuscaMun(VBLibrary.VB6SpecialMethods.ByVal6(.CodMunicipio)) & "/" & TxValor.Text)
                    End If
                End With
                sLimpaTela()
                sMostraGrid()
                fraImporta.Enabled = True

            Case "CANCELA"
                ' Clearing under fLoading keeps Save from being enabled by the Change handlers.
                fLoading = True
                sLimpaTela()
                sMostraGrid()
                fraImporta.Enabled = True
                fLoading = False

            Case "IMPRIME"

        End Select
L14:
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Exit Sub
L15:
        ' Any error in the handler is shown, and L14 restores the pointer.
        Dim iRes As Short = oErr.CR_ExibeErros(VB.Err.Number, VB.Err.Description, 16, "Operação", 0)
        Resume L14
    End Sub

    ''' <summary>
    ''' Reads the user's privileges, points oCadMun at the current connection and class, then builds
    ''' and fills the grid with fLoading set.
    ''' </summary>
    Private Sub Form_Load() Handles MyBase.Load
        CR77Lib.setaHelpContextID(Me)
        Me.Icon = FMDI.Icon
        Me.Top = 50
        Me.Left = 1000

        ' obtem privilegios para este usuario nesta rotina/item.
        lsUsrPrivInd = A_ADM.A_Priv.BxdMunic

        With A_ADM.oCadMun
            ' Must run before sMostraGrid, whose BuscaChave reads through this connection.
            SetaConexao(.BDConexao)
            .BDClasse = HSIS.BDClasse
        End With

        fLoading = True
        sLimpaGrid()
        sMostraGrid()
        CRTBAR1.CR_SetBarra("1222200")
        fLoading = False
    End Sub

    ''' <summary>
    ''' Column 0 of the selected row decides the action. A blank row clicks the New button;
    ''' otherwise the keys are kept from columns 0, 1 and 3, where 1 and 3 are hidden with zero
    ''' width by sLimpaGrid.
    ''' </summary>
    Private Sub grCot_Click() Handles grCot.Click
        With grCot
            .Col = 0
            .Row = .RowSel
            If Trim(.Text) = "" Then
                sFilial = ""
                sCodBenef = ""
                sCodMun = ""
                CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.tbBotaoNovo)
            Else
                sFilial = grCot.Text
                .Col = 1
                sCodBenef = grCot.Text
                .Col = 3
                sCodMun = grCot.Text
                CRTBAR1.CR_SetBarra("21121000")
            End If
            ' Re-extends the selection from column 0 to the last column, so the whole row stays
            ' highlighted.
            .Col = 0
            .ColSel = .Cols - 1
        End With
    End Sub

    ''' <summary>
    ''' Same key capture as a single click, but a filled row clicks the Edit button instead.
    ''' </summary>
    Private Sub grCot_DblClick() Handles grCot.DblClick
        With grCot
            .Col = 0
            .Row = .RowSel
            If Trim(.Text) = "" Then
                sFilial = ""
                sCodBenef = ""
                sCodMun = ""
                CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.tbBotaoNovo)
            Else
                sFilial = grCot.Text
                .Col = 1
                sCodBenef = grCot.Text
                .Col = 3
                sCodMun = grCot.Text
                CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.tbBotaoEdita)
            End If
        End With
    End Sub

    ''' <summary>
    ''' Status False means nothing was chosen, so the code/description pair for that lookup is
    ''' cleared. Otherwise it is filled from the picklist returns.
    ''' </summary>
    Private Sub PL1_Change(ByVal Indice As Short, ByVal Status As Boolean) Handles PL1.Change
        If Status = False Then
            Select Case Indice
                Case 0
                    TxNroFilial.Text = ""
                    TxFilial.Text = ""
                Case 1
                    TxCodBenef.Text = ""
                    TxBenef.Text = ""
                Case 2
                    TxCodMunicipio.Text = ""
                    TxMunicipio.Text = ""
            End Select
            Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
            Exit Sub
        End If
        Select Case Indice
            Case 0 'Filial
                TxNroFilial.Text = PL1.Retorno1
                TxFilial.Text = PL1.Retorno2
            Case 1 'tipo benef
                TxCodBenef.Text = PL1.Retorno1
                TxBenef.Text = PL1.Retorno2
            Case 2 'municipio
                ' For municipalities the code is the third returned column and the name the
                ' second, matching Campo3 and Campo2 set in cmdPList_Click.
                TxCodMunicipio.Text = PL1.Retorno3
                TxMunicipio.Text = PL1.Retorno2
        End Select

        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault

    End Sub

    ''' <summary>
    ''' Picklist errors are reported, and the pointer left as an hourglass by cmdPList_Click is
    ''' restored.
    ''' </summary>
    Private Sub PL1_TrapError(ByVal Tipo As Short, ByVal CodErro As Integer, ByVal Descricao As String, ByVal OndeOcorreu As String) Handles PL1.TrapError
        oErr.CR_TrataErros(CodErro, Descricao, 16, "Picklist")
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
    End Sub

    ''' <summary>
    ''' Each edit box enables Save on user changes; with fLoading set the change is ignored.
    ''' </summary>
    Private Sub TxCodBenef_Change() Handles TxCodBenef.Change
        If Not fLoading Then
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.tbBotaoSalva, CRToolBar80.crEnumTBBotaoStatus.tbBotaoPermitido)
        End If
    End Sub

    Private Sub TxCodMunicipio_Change() Handles TxCodMunicipio.Change
        If Not fLoading Then
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.tbBotaoSalva, CRToolBar80.crEnumTBBotaoStatus.tbBotaoPermitido)
        End If
    End Sub

    Private Sub txNroFilial_Change() Handles TxNroFilial.Change
        If Not fLoading Then
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.tbBotaoSalva, CRToolBar80.crEnumTBBotaoStatus.tbBotaoPermitido)
        End If
    End Sub

    Private Sub TxValor_Change() Handles TxValor.Change
        If Not fLoading Then
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.tbBotaoSalva, CRToolBar80.crEnumTBBotaoStatus.tbBotaoPermitido)
        End If
    End Sub

    ''' <summary>
    ''' The dot key (46) is turned into a comma (44), so either key types the same separator. On
    ''' Enter (13), non-numeric text becomes "0" and the value is reformatted with two decimals.
    ''' </summary>
    Private Sub txValor_KeyPress(ByRef KeyAscii As Short) Handles TxValor.KeyPress
        If KeyAscii = 46 Then KeyAscii = 44
        If KeyAscii = 13 Then
            If Not VBLibrary.VB6Methods.IsNumeric6(TxValor.Text) Then TxValor.Text = "0"
            TxValor.Text = VBLibrary.VB6Methods.Format6(TxValor.Text, "#,##0.00", 0, 0)
        End If
    End Sub

    Private Sub txValor_LostFocus() Handles TxValor.LostFocus
        ' Leaving the box applies the same normalisation as Enter, so a value left blank or
        ' invalid becomes 0 before Save checks it.
        If Not VBLibrary.VB6Methods.IsNumeric6(TxValor.Text) Then TxValor.Text = "0"
        TxValor.Text = VBLibrary.VB6Methods.Format6(TxValor.Text, "#,##0.00", 0, 0)
    End Sub

    ''' <summary>
    ''' Returns the Denominacao of the CAD_MUNICIPIO row whose Codigo equals sMun, or an empty
    ''' string when none matches. sMun goes through CInt, so non-numeric text raises an error in the
    ''' caller.
    ''' </summary>
    Private Function fBuscaMun(ByRef sMun As String) As String
        Dim Rst As ADODB.Recordset
        Dim sSql As String
        Dim oCmd As New ADODB.Command

        sSql = "Select * from CAD_MUNICIPIO where Codigo = ?"
        oCmd.ActiveConnection = HSIS.BDConexao
        oCmd.CommandText = sSql
        ' Passed as an integer parameter rather than joined into the SQL text.
        oCmd.Parameters.Append(oCmd.CreateParameter("Codigo", ADODB.DataTypeEnum.adInteger, ADODB.ParameterDirectionEnum.adParamInput, , CInt(sMun)))
        Rst = oCmd.Execute()
        If Not Rst.EOF Then
            ' Concatenating with "" turns a Null name into an empty string.
            fBuscaMun = "" & Rst.Fields("Denominacao").Value
        Else
            fBuscaMun = ""
        End If
        Rst.Close()
        Rst = Nothing

    End Function

    ''' <summary>
    ''' Reads the file twice. The first pass only counts lines for the progress bar; the second
    ''' splits each line on ";" into company, branch, benefit, municipality and value, then inserts
    ''' or updates it as Save does. Lines saved before a failure stay saved.
    ''' </summary>
    Private Sub sCadMun()
        On Error GoTo L2

        Dim iNumReg As Integer = 0
        Dim iControle As Single
        Dim iArq As Short
        Dim iRet As Short
        Dim sLinhaIn As String = ""
        Dim iNumLinhas As Integer

        iArq = VBLibrary.VB6FileMethods.FreeFile6(0)
        VBLibrary.VB6FileMethods.FileOpen6(iArq, (TxtDir.Text & "CAD_MUNICIPIO.txt"), OpenMode.Input, OpenAccess.Default, OpenShare.Default, -1)

        While Not VBLibrary.VB6FileMethods.EOF6(iArq)
            iNumReg += 1
            sLinhaIn = VBLibrary.VB6FileMethods.FileLineInput6(iArq)        ' read line of data.
        End While

        VBLibrary.VB6FileMethods.FileClose6(iArq)
        ' The file is reopened so the second pass starts again from the first line.
        iArq = VBLibrary.VB6FileMethods.FreeFile6(0)
        VBLibrary.VB6FileMethods.FileOpen6(iArq, (TxtDir.Text & "CAD_MUNICIPIO.txt"), OpenMode.Input, OpenAccess.Default, OpenShare.Default, -1)

        iNumLinhas = iNumReg
        iControle = 100 / iNumLinhas

        With oProgresso
            .CR_iAtivaGlobal = False
            .CR_iPermiteInterromper = False
            .CR_iTituloJanela = "Importador de Cad_Municipio"
            .CR_iTituloProcesso = "Importando..."
        End With

        iNumReg = 0

        While Not VBLibrary.VB6FileMethods.EOF6(iArq)
            iNumReg += 1
            sLinhaIn = VBLibrary.VB6FileMethods.FileLineInput6(iArq)        ' read line of data.

            ' Split6's result replaces this array, so its length follows the number of fields on
            ' the line.
            Dim saResult(5) As String
            saResult = VBLibrary.VB6Methods.Split6(sLinhaIn, ";", -1, CompareMethod.Binary)

            ' Company, branch, benefit and municipality must be non-blank; the first blank one
            ' shows a message and stops the import at this line.
            If Trim(saResult(0)) = "" Then
                iRet = oErr.CR_Msg(24, 16, "Crítica - Código Empresa")
                GoTo L1
            End If

            If Trim(saResult(1)) = "" Then
                iRet = oErr.CR_Msg(24, 16, "Crítica - Número Filial")
                GoTo L1
            End If

            If Trim(saResult(2)) = "" Then
                iRet = oErr.CR_Msg(24, 16, "Crítica - Tipo de Benefício")
                GoTo L1
            End If

            If Trim(saResult(3)) = "" Then
                iRet = oErr.CR_Msg(24, 16, "Crítica - Código Município")
                GoTo L1
            End If

            With A_ADM.oCadMun
                ' The company comes from the file, not HSIS.CodEmpresa, so lines for other
                ' companies are saved but do not appear in this grid.
                .CodEmpresa = saResult(0)
                .Filial = CShort(saResult(1))
                .TpBenef = saResult(2)
                .CodMunicipio = CInt(saResult(3))
                .Valor = CDbl(saResult(4))
                .TotalSet = True
                ' Same upsert rule as SALVA: an existing key is updated, a new key inserted.
                If A_ADM.oCadMun.BuscaChave Then
                    iModoEdicao = 0
                Else
                    iModoEdicao = 1
                End If
                .Salva(iModoEdicao)
            End With

            oProgresso.CR_iTituloProcesso = "Importando Dados -> " & iNumReg & "/" & iNumLinhas
            oProgresso.CR_SetProgresso("", CShort(iNumReg * iControle))

        End While

        oProgresso.CR_Termina()
        VBLibrary.VB6Methods.MsgBox6("Processo de importação concluído com sucesso !", MsgBoxStyle.Exclamation, "Importação")

' Reached after success, after a blank field and after a handled error. It closes the file when a
' handle was obtained and ends the progress window.
L1:
        If iArq Then
            VBLibrary.VB6FileMethods.FileClose6(iArq)
        End If

        oProgresso.CR_Termina()
        Exit Sub

L2:
        ' Error 5 is reported as incomplete data, with the current line count as the line number,
        ' and the import ends.
        If Err.Number = 5 Then
            VBLibrary.VB6Methods.MsgBox6("Dados para importação incompletos na linha " & iNumReg & vbNewLine & vbNewLine & Err.Number & " - " & ErrorToString(), MsgBoxStyle.Critical, "Importador de Cad_Inicial")
            Resume L1
        Else
            ' Other errors go to CR_TrataErros; a return of 5 resumes after the failing line and
            ' continues the import.
            iRet = oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Sub: sCadInicial")
            If iRet = 5 Then
                Resume Next
            End If
            Resume L1
        End If
    End Sub

    ''' <summary>
    ''' Resets the grid to six columns with a header row and as many rows as fit its height. For a
    ''' height of 2300, 2300/230 gives 10 rows.
    ''' </summary>
    Sub sLimpaGrid()
        On Error GoTo L0

        With grCot
            .Clear()
            .Cols = 6
            .Rows = CInt(CType(grCot, VBLibrary.VB6Control).Height / 230)
            .FixedAlignment(0) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
            .FixedAlignment(1) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
            .FixedAlignment(2) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
            .FixedAlignment(3) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
            .FixedAlignment(4) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
            .FixedAlignment(5) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom

            .ColWidth(0) = 1000
            ' Columns 1 and 3 have zero width; they hold the benefit and municipality codes that
            ' the click handlers read as keys.
            .ColWidth(1) = 0
            .ColWidth(2) = 3450
            .ColWidth(3) = 0
            .ColWidth(4) = 2000
            .ColWidth(5) = 1000
            .Row = 0
            .Col = 0
            .Text = "Filial"
            .Col = 1
            .Text = ""
            .Col = 2
            .Text = "Tipo Benefício"
            .Col = 3
            .Text = ""
            .Col = 4
            .Text = "Município"
            .Col = 5
            .Text = "Valor"
        End With
L1:
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Exit Sub
L0:
        ' Errors here are only displayed; the pointer reset at L1 is skipped.
        Dim iRes As Short = oErr.CR_ExibeErros(VB.Err.Number, VB.Err.Description, 16, "sLimpaGrid", 0)
    End Sub

    ''' <summary>
    ''' Clearing the boxes raises their Change events, so Save is enabled unless the caller has set
    ''' fLoading.
    ''' </summary>
    Sub sLimpaTela()
        TxCodBenef.Text = ""
        TxBenef.Text = ""
        TxNroFilial.Text = ""
        TxFilial.Text = ""
        TxCodMunicipio.Text = ""
        TxMunicipio.Text = ""
        TxValor.Text = ""
    End Sub

    ''' <summary>
    ''' Lists every oCadMun record of the current company, one grid row each, then resets the
    ''' toolbar.
    ''' </summary>
    Sub sMostraGrid()
        On Error GoTo L0
        With A_ADM.oCadMun
            .CodEmpresa = HSIS.CodEmpresa
            .TotalSet = False
            ' BuscaChave is called with only the company set and TotalSet False, and MontaSet then
            ' gives the rows read by LeProximo. If nothing is found, the grid is cleared to its
            ' headers and the method returns.
            If .BuscaChave Then
                .MontaSet()
            Else
                sLimpaGrid()
                CRTBAR1.CR_SetBarra("1222200")
                Exit Sub
            End If
        End With
        With grCot
            '-- Prepara MsFlexGrid.
            .Rows = 1
            .Rows = CType(grCot, VBLibrary.VB6Control).Height / 235
            Dim iLin As Short = 1
            With A_ADM.oCadMun
                ' Reads until Retorno is non-zero. Rows grow whenever iLin passes the last row, so
                ' a blank row always follows the data; clicking it starts a new record.
                While .Retorno = 0
                    grCot.Row = iLin
                    grCot.Col = 0
                    grCot.Text = CStr(CInt(.Filial))
                    grCot.Col = 1
                    grCot.Text = .TpBenef
                    grCot.Col = 2
                    grCot.Text = oModObj.CR_fGetDescrCarac("BXDBENEF", VBLibrary.VB6SpecialMethods.ByVal6(.TpBenef))
                    grCot.Col = 3
                    grCot.Text = CStr(.CodMunicipio)
                    grCot.Col = 4
                    grCot.Text = fBuscaMun(VBLibrary.VB6SpecialMethods.ByVal6(.CodMunicipio))
                    grCot.Col = 5
                    ' The value is formatted with two decimals before CR_fFormataValor is applied.
                    grCot.Text = oLib.CR_fFormataValor(VBLibrary.VB6Methods.Format6(.Valor, "##0.00", 0, 0))
                    iLin = iLin + 1
                    If iLin > grCot.Rows - 1 Then
                        grCot.Rows = iLin + 1
                    End If

                    .LeProximo()
                End While
            End With
        End With
        CRTBAR1.CR_SetBarra("1222200")
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Exit Sub
L0:
        ' On any error the message is shown and the grid falls back to empty headers.
        Dim iRes As Short = oErr.CR_ExibeErros(VB.Err.Number, VB.Err.Description, 16, "sMostraGrid", 0)
        sLimpaGrid()
    End Sub
End Class
