Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports ADODB
Imports VBLibrary
Imports VBLibrary.VBRUN
Imports VBLibrary.FileSystem
Imports VBLibrary.Strings
Imports CRLib80
Imports CRCustom80
Imports CRSql80
Imports CRResMgr80
Imports CRLibFAD80
Imports CRFatorMgr80
Imports CRTPes80

Partial Friend Class f77VincProjPessoaImp
    Inherits VBLibrary.VB6Form

    Dim Report1 As New CRRelMgr80.CRGerenciadorRelatorios

    Private vtTpPess() As Object

    Private Sub cmdDesmTodos_Click() Handles cmdDesmTodos.Click

        Dim wTpPes As Short

        For wTpPes = 0 To lstTpPes.ListCount - 1

            lstTpPes.Selected(wTpPes) = False

        Next wTpPes

    End Sub

    Private Sub cmdSelTodos_Click() Handles cmdSelTodos.Click

        Dim wTpPes As Short

        For wTpPes = 0 To lstTpPes.ListCount - 1

            lstTpPes.Selected(wTpPes) = True

        Next wTpPes

    End Sub

    Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado

        Select Case Button.Key

            Case "SAI" : VB6Methods.Unload6(Me)

            Case "IMPRIME"

                Call sImprime()

        End Select

    End Sub

    Private Sub Form_Load() Handles MyBase.Load

        Call CR77Lib.setaHelpContextID(Me)
        Call CR77LibView.CR_s76CenterForm(Me)

        Call CRTBAR1.CR_MostraTitulo(CR77LibLogin.HSIS.MostraTituloTBar)

        Call CRTBAR1.CR_SetBarra("0000001")

        ' Loads a four-digit year followed by a zero-padded month, which fits the ####/## mask;
        ' the slash is a literal and never part of the text.
        txeCompetReferencia.Text = CStr(Year(Today)) & VB6Methods.Format6(Month(Today), "0#", 0, 0)

        ' carrega conteudo de tipos de pessoal
        Call CR77Lib.oModObj.CR_sCarregaTpPessLstBox(lstTpPes, 2)

        ' Type 0 and type 1 give the same layout: the vacation-status option and the days-limit
        ' frame are hidden and the form stays short. Any other type shows both and enlarges the
        ' frame and form to fit them.
        If A_ADM.A_TipoRateioProjeto = 0 Then
            opAfast(4).Visible = False
            frRelat.Height = 1550
            frDiasLimite.Visible = False
            Me.Height = 5175
        ElseIf A_ADM.A_TipoRateioProjeto = 1 Then
            opAfast(4).Visible = False
            frRelat.Height = 1550
            frDiasLimite.Visible = False
            Me.Height = 5175
        Else
            opAfast(4).Visible = True
            frRelat.Height = 1815
            frDiasLimite.Visible = True
            Me.Height = 5835
        End If
        ' Set even when the frame is hidden. MaxLength 2 keeps the value at 99 or less.
        txDiasLimite.Text = "30"

        Report1 = New CRRelMgr80.CRGerenciadorRelatorios
        Call CR77LibRelats.CR_s77SetRPreviewDim(Report1, "Vinculação de Colaboradores a Projetos")

        ' With branch number 0 only company scope can be chosen, and Empresa is already checked by
        ' default.
        If A_ADM.P_pjpNroFilial = 0 Then
            optOpc(1).Enabled = False
        End If


    End Sub

    Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload

    End Sub
End Class
