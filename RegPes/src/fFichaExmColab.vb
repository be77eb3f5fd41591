' Displays, read-only, the exam records linked to the person code in A_FCHREG.P_frgCodPessoa and
' to the company code in CR77Lib.P_EmpExMed. Form_Load sets up a three-column grid (date,
' description, opinion) with a header row, then calls sMostraGrid. sMostraGrid queries the
' database and writes one grid row per record, adding rows as needed. The only toolbar action
' handled closes the form.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports VB6 = VBLibrary
Imports ADODB
Friend Class fFichaExmColab
	Inherits VB6.VB6Form
	
	Private Sub cmdOK_Click()
		VB6.VB6Methods.Unload6(Me)
	End Sub
	
	Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado
		On Error GoTo cadastro_BarraFerramenta_ButtonClick
        ' Only the "SAI" key is handled, and it closes the form; any other key does nothing.
        Select Case Button.Key
            Case "SAI" 'Sair
                VB6.VB6Methods.Unload6(Me)
        End Select
		Exit Sub
		
' An error raised while handling a click is shown through CR_ExibeErros instead of being passed
' on.
cadastro_BarraFerramenta_ButtonClick: 
        Dim iRetorno As Short = CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Operação", 0)
    End Sub
	
	Private Sub Form_Load() Handles MyBase.Load
		CR77Lib.setaHelpContextID(Me)
        Me.Icon = CR77LibView.FMDI.Icon
        CRTBAR1.CR_MostraTitulo((CR77LibLogin.HSIS.MostraTituloTBar))
		CRTBAR1.CR_SetBarra(("0000000"))
        Me.Top = 2310
        Me.Left = 420
        Me.Icon = CR77LibView.FMDI.Icon
        grCot.Cols = 3
        ' The row count follows the grid height, e.g. 2300 / 230 = 10 rows: the header plus nine
        ' blank rows.
        grCot.Rows = CInt(grCot.Height / 230)
        grCot.set_FixedAlignment(0, VB6.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
        grCot.set_FixedAlignment(1, VB6.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
        grCot.set_FixedAlignment(2, VB6.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
        grCot.set_ColWidth(0, 1250)
        grCot.set_ColWidth(1, 3125)
        grCot.set_ColWidth(2, 2500)
        ' A cell is written by selecting it through Row and Col and then setting Text; row 0 is
        ' the fixed header.
        grCot.Row = 0
        grCot.Col = 0
        grCot.Text = "Data"
        grCot.Col = 1
        grCot.Text = "Denominação"
        grCot.Col = 2
        grCot.Text = "Parecer"
        sMostraGrid()
    End Sub

    Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
        On Error Resume Next
        Me.MousePointer = VB6.VBRUN.MousePointerConstants.vbHourglass
        Me.MousePointer = VB6.VBRUN.MousePointerConstants.vbDefault
    End Sub

    Private Sub sMostraGrid()
        On Error GoTo goErro
        Dim rlocal As ADODB.Recordset
        Dim sql As String
        Dim iLinha, lErro As Short
        Me.MousePointer = VB6.VBRUN.MousePointerConstants.vbHourglass
        With grCot
            ' Setting Rows to 1 drops old data rows but keeps the header. The count is then
            ' rebuilt from the height, e.g. 2350 / 235 = 10.
            .Rows = 1
            .Rows = CInt(.Height / 235)
        End With
        sql = "SELECT * "
        sql = sql & " FROM EXAME_MEDICO_PESSOA , EXAME_MEDICO "
        sql = sql & " WHERE expCodPessoa = " & CStr(A_FCHREG.P_frgCodPessoa)
        ' Single quotes are doubled so that a quote in the company code cannot end the SQL string
        ' literal.
        sql = sql & " AND exmCodEmpresa = '" & Replace(CR77Lib.P_EmpExMed, "'", "''") & "'"
        sql = sql & " AND expCodExameMedico=exmCodExameMedico"
        ' Newest exam first; exams on the same date are ordered by exam code.
        sql = sql & " ORDER BY expDataExame DESC, expCodExameMedico  ASC"
        rlocal = CR77LibLogin.HSIS.BDConexao.Execute(sql, , 0)
        If rlocal.EOF Then GoTo Saida
        With grCot
            iLinha = 1
            Do While Not rlocal.EOF
                .Row = iLinha
                .Col = 0
                .set_ColAlignment(0, VB6.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
                .Text = VB6.VB6Methods.Format6(rlocal.Fields("expDataExame").Value, "dd/mm/yyyy", 0, 0)
                .Col = 1
                .set_ColAlignment(1, VB6.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom)
                .Text = rlocal.Fields("exmDenominacao").Value
                .Col = 2
                .set_ColAlignment(2, VB6.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
                ' A null opinion gives a blank cell. Otherwise the stored code is turned into text
                ' through the "PARECMED" lookup.
                If Not IsDBNull(rlocal.Fields("expParecer").Value) Then
                    .Text = CR77Lib.oModObj.CR_fGetDescrCarac("PARECMED", rlocal.Fields("expParecer").Value)
                Else
                    .Text = ""
                End If
                iLinha = iLinha + 1
                ' The grid grows one row at a time. With Rows = 10, writing row 9 makes iLinha 10,
                ' so Rows becomes 11.
                If iLinha > .Rows - 1 Then
                    .Rows = iLinha + 1
                End If
                rlocal.MoveNext()
            Loop
        End With
Saida: 
        If Not rlocal Is Nothing Then
            rlocal.Close()
        End If
        rlocal = Nothing
        Me.MousePointer = VB6.VBRUN.MousePointerConstants.vbDefault
        Exit Sub

goErro: 
        lErro = CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Exibição da Tela")
        ' vbIgnore resumes at the statement after the one that failed. Any other answer goes to
        ' Saida, which closes the recordset and restores the cursor.
        If lErro = vbIgnore Then
            'Continue Resume
            Resume Next
        End If
        Resume Saida
    End Sub
End Class
