Imports VBLibrary

''' <summary>
''' Relatórios > Emissão de Documentos: the personnel documents of the worker chosen in the selector
''' (contracts, declarations, terms), each a report; IMPRIME hands the report manager the chosen
''' document's report, the worker's selection and the document date.
''' </summary>
Partial Friend Class fEmissDocum
    Inherits VB6Form

    Private Report1 As New CRRelMgr80.CRGerenciadorRelatorios
    Private lCodPessoa As Integer
    ''' <summary>The documents offered and their reports, in list order.</summary>
    Private ReadOnly vDocumentos(,) As String = {
        {"Contrato Individual de Trabalho", "raedct"},
        {"Contrato de Experiência", "raedce"},
        {"Declaração de Vínculo Empregatício", "raedvi"},
        {"Termo de Responsabilidade (Salário-Família)", "raedsf"},
        {"Declaração de Dependentes para Imposto de Renda", "raeddi"},
        {"Acordo de Compensação de Horas", "raedch"},
        {"Ficha de Registro de Empregado", "raedfr"}}

    ''' <summary>
    ''' Report1 is replaced by the manager that CR_fIniciaDialogo sets up for this form and toolbar,
    ''' so the manager created at the field is not the one used for printing.
    ''' </summary>
    Private Sub Form_Load() Handles MyBase.Load
        Dim i As Short
        Report1 = CR77LibRelats.CR_fIniciaDialogo(Me, CRTBAR1, "0000002", Me.Caption)
        lstDocumento.Clear()
        ' The list is filled in table row order, so the list's ListIndex is also the row in
        ' vDocumentos whose report sImprime prints. Reordering the table moves the names and their
        ' reports together.
        For i = 0 To vDocumentos.GetUpperBound(0)
            lstDocumento.AddItem(vDocumentos(i, 0))
        Next i
        ' The first document is preselected, so sImprime has a document whenever a worker is
        ' chosen.
        lstDocumento.ListIndex = 0
        ' The date is loaded as bare day, month and four-digit year digits for the edit mask;
        ' sImprime reads it back through FormattedText.
        txeDataDoc.Text = Format(Today, "ddMMyyyy")
        With MATRIC
            .Cadastro = crTFAtivos
            .Pessoa = crTPColaborador
            .Situacao = crSitNaoDefinido
            .Candidato = 0
            .PermiteSelecao = True
        End With
        ' If the selector can't be started, the form unloads.
        If CR_fStartMATRIC(CRMATR1) = False Then VB6Methods.Unload6(Me)
    End Sub

    Private Sub CRMATR1_Erro(ByVal CodErro As Integer, ByVal Descricao As String, ByVal Onde As String, ByVal Tipo As Short) Handles CRMATR1.Erro
        Call CR77Lib.oErr.CR_ExibeErros(CodErro, Descricao, vbCritical, Onde, Tipo)
    End Sub

    ''' <summary>Print is offered while a worker is chosen.</summary>
    Private Sub CRMATR1_Resposta(ByVal Status As Boolean) Handles CRMATR1.Resposta
        ' Losing the worker sets the code to 0, so sImprime won't print. The selector is restarted
        ' with Candidato reset.
        lCodPessoa = If(Status, CRMATR1.CR_oCodPessoa, 0)
        CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBImprime, If(Status, CRToolBar80.crEnumTBBotaoStatus.crTBHabilitado, CRToolBar80.crEnumTBBotaoStatus.crTBdesabilitado))
        If Not Status Then
            MATRIC.Candidato = 0
            CR_fStartMATRIC(CRMATR1)
        End If
    End Sub

    Private Sub CRTBAR1_Clicado(ByVal Button As VB6Button) Handles CRTBAR1.Clicado
        Select Case Button.Key
            Case "SAI" : VB6Methods.Unload6(Me)
            Case "IMPRIME" : sImprime()
        End Select
    End Sub

    Private Sub sImprime()
        Dim dDoc As Date
        On Error GoTo Erro_Imprime
        ' Returns without a message when no worker or no document is chosen.
        If lCodPessoa <= 0 Or lstDocumento.ListIndex < 0 Then Exit Sub
        If Not VB6Methods.IsDate6(txeDataDoc.FormattedText) Then
            Call CR77Lib.oErr.CR_Msg(22, vbInformation, "Crítica")
            txeDataDoc.SetFocus()
            Exit Sub
        End If
        dDoc = CDate(txeDataDoc.FormattedText)
        MousePointer = VBRUN.MousePointerConstants.vbHourglass
        ' Doubling apostrophes keeps a company name that contains one from ending the formula's
        ' quoted string early.
        Report1.SetFormula("NomEmpr = '" & Replace(CR77LibLogin.HSIS.NomeEmpresa, "'", "''") & "'", 0)
        ' The date goes to the report as numeric year, month and day, so the date format used on
        ' screen doesn't matter.
        Report1.SetFormula("DataDocumento = Date(" & dDoc.Year & "," & dDoc.Month & "," & dDoc.Day & ")", 1)
        Report1.WindowTitle = lstDocumento.Text
        ' The audit entry is written only when CR_fImprime reports success.
        If CR77LibRelats.CR_fImprime(Report1, "{MATRICULA_EXTERNA.mteCodPessoa} = " & lCodPessoa & " AND {MATRICULA_EXTERNA.mteCodEmpresa} = '" & CR77LibLogin.HSIS.CodEmpresa & "'", CR77Lib.CR_f76MontaNomeExterno(vDocumentos(lstDocumento.ListIndex, 1), False, 0)) Then
            CR77Lib.oAudit.CR_Registra("Emissão de Documentos/" & lstDocumento.Text & "/Matr.: " & CRMATR1.CR_oMatricula)
        End If
Fim_Imprime:
        MousePointer = VBRUN.MousePointerConstants.vbDefault
        Exit Sub
' Any error is shown, and Resume Fim_Imprime restores the mouse pointer.
Erro_Imprime:
        Call CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, vbCritical, "Impressão", 0)
        Resume Fim_Imprime
    End Sub
End Class
