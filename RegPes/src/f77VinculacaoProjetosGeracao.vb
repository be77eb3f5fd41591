' A form that copies collaborators' project links from one origin competence into a new competence
' range. Form_Load sets the shared oPrjPes object's connection and rate type, and shows or hides
' the lotação controls. The picker buttons fill the project, activity and lotação boxes through
' the PL1 pick list, whose choice comes back in PL1_Change. The search lists the collaborators
' found for the origin competence, all preselected. Generation saves one record per selected row,
' reading participation and preponderance back out of the row text.
Option Strict Off
Option Explicit On

Imports VBLibrary
Imports VB = Microsoft.VisualBasic

Partial Friend Class f77VinculacaoProjetosGeracao
	Inherits VBLibrary.VB6Form
	
''' <summary>
''' Shared by Form_Load, which sets its connection, and by the search and generation handlers, which
''' overwrite its filter and record fields on each use.
''' </summary>
Private oPrjPes As New o77ProjetoPessoa

''' <summary>
''' Privilege key loaded in Form_Load and checked for inclusion rights before any generation.
''' </summary>
Private lsUsrPrivInd As String = ""


''' <summary>
''' Only receives the return of the error display call; nothing reads it.
''' </summary>
Private x As Short

Private Sub cmdBusca_Click() Handles CmdBusca.Click
Dim b As o77ProjetoPessoa
On Error GoTo Erro

If TxCodProjeto.Text = "" Then
   VB6Methods.MsgBox6("Informe o Projeto para pesquisa", MsgBoxStyle.Information, "AVISO")
   Exit Sub
End If

If TxCodAtividade.Text = "" Then
   VB6Methods.MsgBox6("Informe a Atividade para pesquisa", MsgBoxStyle.Information, "AVISO")
   Exit Sub
End If

If txeCompetOrigem.Text = "" Then
   VB6Methods.MsgBox6("Informe a Competência Origem para pesquisa", MsgBoxStyle.Information, "AVISO")
   Exit Sub
End If
	
Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass

b = oPrjPes
	
lstColab.Clear()
b.CodProjeto = TxCodProjeto.Text
b.CodAtividade = TxCodAtividade.Text
b.CodLotacao = TxCodLotacao.Text
b.CompetFinal = txeCompetOrigem.Text
b.MontaSetFiltro()
' A nonzero Retorno skips the loop, leaving the list empty.
If b.Retorno <> 0 Then GoTo Fim

Do While b.Retorno = 0
    ' Fixed-width row: the 10-digit matricula fills columns 1-10, " - " fills 11-13, the name
    ' padded or cut to 100 chars fills 14-113, participation as 3 digits fills 114-116, and the
    ' preponderance flag comes last. cmdGera parses these columns, so changing this layout breaks
    ' generation.
    lstColab.AddItem(VB6Methods.Format6(b.Matricula, "0000000000", 0, 0) & " - " & VB.Left(Trim(b.Nome) & Space(100), 100) & VB6Methods.Format6(b.Participacao, "000", 0, 0) & b.Preponderante, -1)
    ' The person code is kept in ItemData, so the save does not depend on the displayed text.
    lstColab.ItemData(lstColab.NewIndex) = b.CodPessoa
    ' Every found collaborator starts selected; the user deselects the ones to skip.
    lstColab.Selected(lstColab.NewIndex) = True
    b.LeProximoFiltro()
Loop

b = Nothing

Fim:
Me.MousePointer = VBRUN.MousePointerConstants.vbDefault

Exit Sub

Erro:
x = oErr.CR_ExibeErros(Err.Number, Err.Description, MsgBoxStyle.Critical, "CmdBusca_Click", 0)

Resume Fim

End Sub

Private Sub cmdGera_Click() Handles CmdGera.Click
Dim i1 As Short

On Error GoTo Erro
If CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crPrivInclui, 0) = False Then Exit Sub

If txeCompetInicial.Text = "" Then
   VB6Methods.MsgBox6("Informe a competência Inicial", MsgBoxStyle.Information, "AVISO")
   Exit Sub
End If

' A blank final competence is allowed and is passed to the save as 0, since Val of empty text is
' 0.
If txeCompetFinal.Text <> "" Then
    If Val(txeCompetFinal.Text) < Val(txeCompetInicial.Text) Then
        VB6Methods.MsgBox6("Competência Final deve ser Maior ou igual a Inicial", MsgBoxStyle.Information, "AVISO")
        Exit Sub
    End If
End If

Dim WTem As Boolean = False

For i1 = 0 To lstColab.ListCount - 1
    If lstColab.Selected(i1) Then
       WTem = True
       Exit For
    End If
Next

If WTem = False Then
    VB6Methods.MsgBox6("Selecione pelo menos um colaborador para a geração", MsgBoxStyle.Information, "AVISO")
    Exit Sub
End If

' Compares with the origin box's current value, not the one used in the last search. For example,
' origin 10 with initial 10 is rejected, while initial 11 passes.
If Val(txeCompetInicial.Text) <= Val(txeCompetOrigem.Text) Then
   VB6Methods.MsgBox6("Competência Inicial deve ser Maior que a de Origem", MsgBoxStyle.Information, "AVISO")
   Exit Sub
End If

Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass

For i1 = 0 To lstColab.ListCount - 1
  
   With oPrjPes
        If lstColab.Selected(i1) Then
            .CodProjeto = TxCodProjeto.Text
            .CodAtividade = TxCodAtividade.Text
            .CodLotacao = TxCodLotacao.Text
            .CompetInicial = Val(txeCompetInicial.Text)
            .CompetFinal = Val(txeCompetFinal.Text)
            ' A participation of 25 was written as "025" at columns 114-116, so Val returns 25.
            .Participacao = Val(Mid(lstColab.List(i1), 114, 3))
            ' Takes only the last character, so the flag must have been appended as a single
            ' character.
            .Preponderante = Val(VB.Right(lstColab.List(i1), 1))
            .CodPessoa = lstColab.ItemData(i1)
            ' Rows are saved and audited one at a time; an error jumps to Erro and skips the
            ' remaining rows and the completion message.
            .Salva(1)
        
            ' Val of the first 10 characters drops leading zeros, so matricula 0000001234 is
            ' logged as 1234.
            oAudit.CR_Registra("Geração Vinc. Colab. Projetos/Atividade/Inclui/Matr: " & Val(VB.Left(lstColab.List(i1), 10)) & " - " & txeCompetInicial.Text)
            
        End If
    End With
Next

Me.MousePointer = VBRUN.MousePointerConstants.vbDefault

VB6Methods.MsgBox6("Processo Concluido", MsgBoxStyle.Information, "AVISO")

' Reached on success and after an error alike; the completion message shows only on success.
Fim:
Me.MousePointer = VBRUN.MousePointerConstants.vbDefault

Exit Sub

Erro:
x = oErr.CR_ExibeErros(Err.Number, Err.Description, MsgBoxStyle.Critical, "CmdGera_Click", 0)

Resume Fim

End Sub

Private Sub cmdPlist_Click(ByRef Index As Short)

End Sub

Private Sub cmdPLst_Click(ByRef Index As Short)

' The hourglass is reset in PL1_Change or on the early exit below.
Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass

PL1.DBClasse = CR77LibLogin.HSIS.BDClasse
PL1.DBConexao = CR77LibLogin.HSIS.BDConexao

PL1.Indice = Index

' Activities belong to a project, so a project or activity pick clears the chosen activity.
If Index <> 2 Then
    TxCodAtividade.Text = ""
    TxDenominacaoAtv.Text = ""
End If

Select Case Index
    Case 0 'projeto
        txCodProjeto.Text = ""
        TxDenominacao.Text = ""
        PL1.Tipo = CRPLst80.crEnumTipoPickList.crPLstCodAlf
        PL1.Titulo = "Projetos"
        PL1.Campo1 = "prjCodProjeto"
        PL1.Campo2 = "prjDenominacao"
        PL1.Sql = "PROJETO"
        PL1.SqlOrdCod = "ORDER BY prjCodProjeto ASC"
        PL1.SqlOrdAlfa = "ORDER BY prjDenominacao ASC"
    
    Case 1 'atividade
        If txCodProjeto.Text = "" Then
            VB6Methods.MsgBox6("Informe o Projeto", MsgBoxStyle.Information, "AVISO")
            Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
            Exit Sub
        End If
        
        PL1.Tipo = CRPLst80.crEnumTipoPickList.crPLstCodAlf
        PL1.Titulo = "Atividades do Projeto"
        PL1.Campo1 = "CodAtividade"
        PL1.Campo2 = "Denominacao"
        ' Single quotes in the project code are doubled so the value stays inside the SQL literal.
        PL1.Sql = "PROJETO_ATIVIDADE Where CodProjeto = '" & Replace(txCodProjeto.Text, "'", "''") & "'"
        PL1.SqlOrdCod = "ORDER BY CodAtividade ASC"
        PL1.SqlOrdAlfa = "ORDER BY Denominacao ASC"
    
    Case 2 'lotação
    
        PL1.Tipo = CRPLst80.crEnumTipoPickList.crPLstCodAlf
        PL1.Titulo = "Lotação"
        PL1.Campo1 = "lotCodLotacao"
        PL1.Campo2 = "lotDenominacao"
        ' Only lotações of the company in P_EmpLotac with lotHabilitado 0 are offered.
        PL1.Sql = "LOTACAO WHERE lotCodEmpresa='" & Replace(P_EmpLotac, "'", "''") & "' AND lotHabilitado=0"
        PL1.SqlOrdCod = "ORDER BY lotCodLotacao ASC"
        PL1.SqlOrdAlfa = "ORDER BY lotDenominacao ASC"
        
End Select
    
PL1.Ativa()

End Sub
Private Sub CRTBAR1_Clicado(ByVal Button As VB6Button) Handles CRTBAR1.Clicado

On Error GoTo Erro

Select Case Button.Key
  ' Only the exit key is handled; other buttons fall through to resetting the pointer.
  Case "SAI"
    VB6Methods.Unload6(Me)
    Exit Sub
End Select

Fim:
Me.MousePointer = VBRUN.MousePointerConstants.vbDefault

Exit Sub

Erro:
x = oErr.CR_ExibeErros(Err.Number, Err.Description, MsgBoxStyle.Critical, "Operação", 0)

Resume Fim

End Sub

Private Sub Form_Load() Handles MyBase.Load

setaHelpContextID(Me)

Me.Icon = FMDI.Icon

lsUsrPrivInd = A_ADM.A_Priv.CadProjVinc
   
CRTBAR1.CR_MostraTitulo(HSIS.MostraTituloTBar)
CRTBAR1.CR_SetBarra("2222200")

' Rate type 1 hides the lotação filter and type 2 shows it; any other value keeps the designer's
' visibility.
If A_ADM.A_TipoRateioProjeto = 1 Then
    lblTitLotacao.Visible = False
    TxCodLotacao.Visible = False
    cmdPlst(2).Visible = False
    lblTitDenomLotacao.Visible = False
    TxDenominacaoLot.Visible = False
ElseIf A_ADM.A_TipoRateioProjeto = 2 Then
    lblTitLotacao.Visible = True
    TxCodLotacao.Visible = True
    cmdPlst(2).Visible = True
    lblTitDenomLotacao.Visible = True
    TxDenominacaoLot.Visible = True
End If

With oPrjPes
    ' Must run before any search or generation, since both use this object's connection.
    SetaConexao(.BD)
    .TipoBanco = HSIS.BDClasse
    .TipoRateio = A_ADM.A_TipoRateioProjeto
End With

txCodProjeto.Text = ""
TxDenominacao.Text = ""
TxCodAtividade.Text = ""
TxDenominacaoAtv.Text = ""
TxCodLotacao.Text = ""
TxDenominacaoLot.Text = ""

End Sub
Private Sub PL1_Change(ByVal Indice As Short, ByVal Status As Boolean) Handles PL1.Change

    ' On a false status the fields are left unchanged and only the pointer is restored.
    If Status = False Then
        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
        Exit Sub
    End If
    
    ' Indice is the index passed in cmdPLst_Click, and it chooses which code and description pair
    ' receives the pick.
    Select Case Indice
        Case 0
            txCodProjeto.Text = PL1.Retorno1
            TxDenominacao.Text = PL1.Retorno2
        Case 1
            TxCodAtividade.Text = PL1.Retorno1
            TxDenominacaoAtv.Text = PL1.Retorno2
        Case 2
            TxCodLotacao.Text = PL1.Retorno1
            TxDenominacaoLot.Text = PL1.Retorno2
        
    End Select
    
    Me.MousePointer = VBRUN.MousePointerConstants.vbDefault

End Sub
End Class
