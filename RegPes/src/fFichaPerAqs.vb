' Shows, for the person code in A_FCHREG.P_frgCodPessoa, the rows of HIST_FERIAS_AQS in a
' seven-column grid, newest start date first, loaded once when the form loads. Clicking a filled
' row enables cmdComplem. That button copies the row's start and end text into A_FCHREG and then
' opens fFichaPerGozo modally, which can read those two values. The toolbar's SAI key closes the
' form.
Option Strict Off
Option Explicit On

Imports VBLibrary
Imports VB = Microsoft.VisualBasic
Partial Friend Class fFichaPerAqs
    Inherits VB6Form
    Private lfLoadOk As Short 'Carga ok
    Private lfLoading As Short
    ''' <summary>
    ''' Runs only when column 0 of the current grid row holds text. The start and end cells are
    ''' stored in A_FCHREG before Show(1), so they are set when fFichaPerGozo opens.
    ''' </summary>
    Private Sub cmdComplem_Click() Handles cmdComplem.Click
        grCot.Col = 0
        If VB.Trim(grCot.Text) <> "" Then
            A_FCHREG.P_frgData = grCot.Text
            grCot.Col = 1
            A_FCHREG.P_frgData1 = grCot.Text
            MousePointer = VBRUN.MousePointerConstants.vbHourglass
            ' Show(1) is modal, so the refresh and pointer reset below run only after
            ' fFichaPerGozo closes.
            fFichaPerGozo.Show(1)
            VB6Methods.DoEvents6()
            Refresh()
            MousePointer = VBRUN.MousePointerConstants.vbDefault
        End If
    End Sub

    Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado
        On Error GoTo TrataErro

        Dim KeyCode As String
        Dim lErr As Short
        KeyCode = Button.Key

        'Saida da Funcao/botao
        Select Case KeyCode
            Case "SAI" : VB6Methods.Unload6(Me)
        End Select

        Exit Sub
TrataErro:
        lErr = oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Operação")
        Exit Sub
    End Sub

    Private Sub Form_Load() Handles MyBase.Load
        setaHelpContextID(Me)

        Me.Icon = FMDI.Icon
        CRTBAR1.CR_MostraTitulo(HSIS.MostraTituloTBar)
        CRTBAR1.CR_SetBarra("0000000")

        Top = 2310
        Left = 1335

        grCot.Cols = 7
        ' Fits the row count to the grid height at 230 twips per row. For example, a height of
        ' 2300 gives 10 rows, including the header.
        grCot.Rows = CInt(grCot.Height / 230)
        grCot.set_FixedAlignment(0, MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
        grCot.set_FixedAlignment(1, MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
        grCot.set_FixedAlignment(2, MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
        grCot.set_FixedAlignment(3, MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
        grCot.set_FixedAlignment(4, MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
        grCot.set_FixedAlignment(5, MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
        grCot.set_FixedAlignment(6, MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)

        grCot.set_ColWidth(0, 1125)
        grCot.set_ColWidth(1, 1125)
        grCot.set_ColWidth(2, 750)
        grCot.set_ColWidth(3, 625)
        grCot.set_ColWidth(4, 750)
        grCot.set_ColWidth(5, 750)
        grCot.set_ColWidth(6, 750)

        'Definindo o grid-cabecalho

        grCot.Row = 0
        ' The header texts follow the column order that sMostraGrid writes.
        grCot.Col = 0 : grCot.Text = "Início"
        grCot.Col = 1 : grCot.Text = "Fim"
        grCot.Col = 2 : grCot.Text = "Direito"
        grCot.Col = 3 : grCot.Text = "Faltas"
        grCot.Col = 4 : grCot.Text = "Perda"
        grCot.Col = 5 : grCot.Text = "Saldo"
        grCot.Col = 6 : grCot.Text = "Antecip"

        'Inicializacao

        sMostraGrid()

    End Sub

    Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
        On Error Resume Next
        MousePointer = VBRUN.MousePointerConstants.vbHourglass
        MousePointer = VBRUN.MousePointerConstants.vbDefault
    End Sub

    ''' <summary>
    ''' An empty start cell marks a row with no record, so the button is disabled there. Otherwise
    ''' Col 0 through ColSel (Cols - 1 = 6) highlights the whole row.
    ''' </summary>
    Private Sub grCot_Click() Handles grCot.Click
        grCot.Col = 0
        If VB.Trim(grCot.Text) = "" Then
            cmdComplem.Enabled = False
            Exit Sub
        End If
        cmdComplem.Enabled = True
        grCot.Col = 0
        grCot.ColSel = grCot.Cols - 1
    End Sub

    Private Sub sMostraGrid()
        Dim lCont As Short
        Dim Consulta As String = ""
        Dim RdoGrd As ADODB.Recordset
        Dim lErr As Short
        On Error GoTo Trata_Erro
        MousePointer = VBRUN.MousePointerConstants.vbHourglass
        With grCot
            ' Setting Rows to 1 first drops every old data row. The grid is then regrown to fit
            ' its height at 235 twips per row.
            .Rows = 1
            .Rows = CInt(.Height / 235)
        End With
        ' The person code is concatenated into the SQL text, and DESC puts the latest start date
        ' in row 1.
        Consulta = "SELECT * FROM HIST_FERIAS_AQS" & " WHERE hfaCodPessoa = " & A_FCHREG.P_frgCodPessoa
        Consulta = Consulta & " ORDER BY hfaInicPerAquisitivo DESC"
        RdoGrd = HSIS.BDConexao.Execute(Consulta)
        If RdoGrd.EOF Then
        Else
            lCont = 1
            Do While Not RdoGrd.EOF
                grCot.Row = lCont
                grCot.Col = 0 : grCot.set_ColAlignment(0, MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
                grCot.Text = VB6Methods.Format6(RdoGrd.Fields("hfaInicPerAquisitivo").Value, "dd/mm/yyyy")
                grCot.Col = 1 : grCot.set_ColAlignment(1, MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
                grCot.Text = VB6Methods.Format6(RdoGrd.Fields("hfaFimPerAquisitivo").Value, "dd/mm/yyyy")
                grCot.Col = 2 : grCot.set_ColAlignment(2, MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
                ' With & the field becomes text with a leading "0". A null value shows as "0", and
                ' a value of 30 shows as "030".
                grCot.Text = 0 & RdoGrd.Fields("hfaQtdeDiasDireito").Value
                grCot.Col = 3 : grCot.set_ColAlignment(3, MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
                grCot.Text = 0 & RdoGrd.Fields("hfaQtdeFaltas").Value
                grCot.Col = 4 : grCot.set_ColAlignment(4, MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
                grCot.Text = 0 & RdoGrd.Fields("hfaQtdeDiasPerdidos").Value
                grCot.Col = 5 : grCot.set_ColAlignment(5, MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
                grCot.Text = oLib.CR_fFormataValor(0 & RdoGrd.Fields("hfaDiasSaldo").Value)
                grCot.Col = 6 : grCot.set_ColAlignment(6, MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
                grCot.Text = oLib.CR_fFormataValor(0 & RdoGrd.Fields("hfaDiasAntecipacao").Value)

                lCont = lCont + 1
                ' Adds one row when the next index would be past the last row. For example, with
                ' Rows = 10 (indexes 0 to 9), writing row 9 makes lCont 10, so Rows becomes 11.
                If lCont > grCot.Rows - 1 Then
                    grCot.Rows = lCont + 1
                End If
                RdoGrd.MoveNext()
            Loop
        End If
' Both the normal end and the error path reach this cleanup. The recordset is closed only if
' Execute assigned it.
TrataSaida:
        If Not RdoGrd Is Nothing Then RdoGrd.Close()
        RdoGrd = Nothing

        MousePointer = VBRUN.MousePointerConstants.vbDefault
        Exit Sub

Trata_Erro:
        lErr = oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Exibição da Tela")
        ' A result of 5 from CR_TrataErros resumes at the statement after the one that failed. Any
        ' other result jumps to the cleanup.
        If lErr = 5 Then Resume Next
        Resume TrataSaida

    End Sub
End Class
