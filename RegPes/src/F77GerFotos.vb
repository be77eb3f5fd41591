Imports VBLibrary

''' <summary>
''' Reg. Legais > Gerenciador de Fotos: the photo of the worker chosen in the selector (PESSOA_FOTO1,
''' which CRFoto shows on the other screens): Carregar stores an image file as the worker's photo,
''' Remover deletes it. CodPessoaFt (0 from the menu) opens on that person when given.
''' </summary>
Partial Friend Class F77GerFotos
    Inherits VB6Form

    ''' <summary>
    ''' Person the Carregar and Remover buttons act on. It stays -1 until sMostraFoto runs, and it
    ''' feeds the SQL of both buttons.
    ''' </summary>
    Private lCodPessoa As Integer = -1

    ''' <summary>The person to open on; 0: choose in the selector.</summary>
    Public Property CodPessoaFt() As Integer

    ''' <summary>
    ''' Both buttons start disabled and are enabled only by sMostraFoto with a positive code. If the
    ''' selector cannot start, the form unloads.
    ''' </summary>
    Private Sub Form_Load() Handles MyBase.Load
        CR77Lib.setaHelpContextID(Me)
        sAbreTela(Me, CRTBAR1)
        CRTBAR1.CR_SetBarra("0000000")
        cmdCarrega.Enabled = False
        cmdRemove.Enabled = False
        If fIniciaMATRIC(CRMATR1, CRSelMat80.crEnumTipoCadastro.CRCAD_TODOS) = False Then
            VB6Methods.Unload6(Me)
        ElseIf CodPessoaFt > 0 Then
            sMostraFoto(CodPessoaFt)
        End If
    End Sub

    Private Sub CRMATR1_Erro(ByVal CodErro As Integer, ByVal Descricao As String, ByVal Onde As String, ByVal Tipo As Short) Handles CRMATR1.Erro
        Call CR77Lib.oErr.CR_ExibeErros(CodErro, Descricao, vbCritical, Onde, Tipo)
    End Sub

    ''' <summary>
    ''' True shows the chosen person's photo. False resets to -1, which disables both buttons, then
    ''' clears the candidate and restarts the selector.
    ''' </summary>
    Private Sub CRMATR1_Resposta(ByVal Status As Boolean) Handles CRMATR1.Resposta
        If Status Then
            sMostraFoto(CRMATR1.CR_oCodPessoa)
        Else
            sMostraFoto(-1)
            MATRIC.Candidato = 0
            CR_fStartMATRIC(CRMATR1)
        End If
    End Sub

    ''' <summary>
    ''' Keeps lCodPessoa and CRFoto1 on the same person. For example, -1 fails the "&gt; 0" test, so
    ''' both buttons are disabled.
    ''' </summary>
    Private Sub sMostraFoto(ByVal pCodPessoa As Integer)
        lCodPessoa = pCodPessoa
        CRFoto1.CR_iCodPessoa = pCodPessoa
        CRFoto1.CR_BuscaFoto()
        cmdCarrega.Enabled = pCodPessoa > 0
        cmdRemove.Enabled = pCodPessoa > 0
        lblArquivo.Caption = ""
    End Sub

    Private Sub cmdCarrega_Click() Handles cmdCarrega.Click
        Dim oDlg As New VB6CommonDialog
        Dim bFoto() As Byte
        On Error GoTo Trata_Erro
        oDlg.ParentForm = Me
        oDlg.DialogTitle = "Selecione a Foto"
        oDlg.Filter = "Imagens (*.jpg;*.jpeg;*.bmp;*.png;*.gif)|*.jpg;*.jpeg;*.bmp;*.png;*.gif"
        oDlg.Action = 1
        If oDlg.FileName = "" Then Exit Sub
        ' Only a file that is an image is kept.
        Using oImagem As Image = Image.FromFile(oDlg.FileName)
        End Using
        ' The file's bytes are stored as read, not the decoded image. The image check above only
        ' gates the save.
        bFoto = IO.File.ReadAllBytes(oDlg.FileName)
        ' The delete runs before the insert, so every existing row for the person is replaced by
        ' one row holding the new bytes.
        CR77Lib.CR_fConsulta("DELETE FROM PESSOA_FOTO1 WHERE ftoCodPessoa = ?", lCodPessoa)
        CR77Lib.CR_fConsulta("INSERT INTO PESSOA_FOTO1 (ftoCodPessoa, ftoFoto) VALUES (?, ?)", lCodPessoa, bFoto)
        CR77Lib.oAudit.CR_Registra("Gerenciador de Fotos/Inclui/Matr.: " & CRMATR1.CR_oMatricula)
        ' Reloads the display from the row just stored.
        CRFoto1.CR_BuscaFoto()
        lblArquivo.Caption = oDlg.FileName
        Exit Sub
Trata_Erro:
        Call CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, vbCritical, "Carregar Foto", 0)
    End Sub

    Private Sub cmdRemove_Click() Handles cmdRemove.Click
        On Error GoTo Trata_Erro
        ' The default button is No (vbDefaultButton2), so answering No leaves the photo in place.
        If CR77Lib.oErr.CR_ExibeErros(12, "", vbQuestion + vbYesNo + vbDefaultButton2, "Confirmação", 1) = vbNo Then Exit Sub
        CR77Lib.CR_fConsulta("DELETE FROM PESSOA_FOTO1 WHERE ftoCodPessoa = ?", lCodPessoa)
        CR77Lib.oAudit.CR_Registra("Gerenciador de Fotos/Exclui/Matr.: " & CRMATR1.CR_oMatricula)
        ' Clears the display directly instead of reading back.
        CRFoto1.CR_LimpaFoto()
        Exit Sub
Trata_Erro:
        Call CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, vbCritical, "Remover Foto", 0)
    End Sub

    ''' <summary>
    ''' Only SAI is acted on here.
    ''' </summary>
    Private Sub CRTBAR1_Clicado(ByVal Button As VB6Button) Handles CRTBAR1.Clicado
        If Button.Key = "SAI" Then VB6Methods.Unload6(Me)
    End Sub
End Class
