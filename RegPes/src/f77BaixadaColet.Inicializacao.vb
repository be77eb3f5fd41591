' Fills list controls from the database and sets up the form's control arrays and disposal.
' sListaCargo and sListaLotacao follow the same path: clear the target control, build a SELECT
' filtered by a company code from CR77Lib, run it on the shared CR77LibLogin connection, and add
' one padded "code - name" entry per row. Both send any error to CR77Lib.oErr.CR_TrataErros, whose
' answer decides whether to continue or close the recordset and leave. The constructor calls
' InitializeComponents, which builds the designer controls first and then groups the numbered
' controls into control arrays.
Partial Class f77BaixadaColet
    Inherits VBLibrary.VB6Form

    'Required by the Windows Form Designer

    Private Sub sListaCargo(ByRef pObj As Object)
        ' Any runtime error jumps to LErro; a handler answer of 5 resumes at the statement after
        ' the failing one, and any other answer closes the recordset and exits.
        On Error GoTo LErro

        Dim lComando As String

        Dim lrsLista As ADODB.Recordset

        lComando = "SELECT CodCargo, Denominacao"

        pObj.Clear()

        lComando = lComando & " FROM "
        lComando = lComando & "CES_CARGO"

        lComando = lComando & " WHERE "
        ' Single quotes in the company code are doubled so the value stays inside the SQL string
        ' literal, e.g. O'X becomes 'O''X'.
        lComando = lComando & "CodEmpresa = '" & Replace(CR77Lib.P_EmpCargo, "'", "''") & "'"

        lComando = lComando & " AND "
        ' Only rows with Habilitado = 0 are listed.
        lComando = lComando & "Habilitado = 0"

        lComando = lComando & " ORDER BY "
        lComando = lComando & "CodCargo ASC"

        lrsLista = CR77LibLogin.HSIS.BDConexao.Execute(lComando, , 0)

        Do While Not lrsLista.EOF
            ' The code is trimmed, padded and cut to exactly 8 characters so the separator lines
            ' up: "12" gives "12      - name", and a longer code keeps only its first 8
            ' characters.
            pObj.AddItem(Microsoft.VisualBasic.Left(Trim(lrsLista.Fields("CodCargo").Value) & Space(8), 8) & " - " & lrsLista.Fields("Denominacao").Value)
            lrsLista.MoveNext()
        Loop

LFechaRs:
        ' If the error came before Execute returned, lrsLista is Nothing and Close is skipped.
        If lrsLista IsNot Nothing Then lrsLista.Close()
        lrsLista = Nothing
        Exit Sub

LErro:
        Dim lResposta As Short
        lResposta = CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "sListaCargo")
        Select Case lResposta
            Case 5
                Resume Next
            Case Else
                Resume LFechaRs
        End Select

    End Sub

    Private Sub sListaLotacao(ByRef pObj As Object)
        On Error GoTo LErro

        Dim lComando As String

        Dim lrsLista As ADODB.Recordset

        lComando = "SELECT lotCodlotacao, lotDenominacao"

        pObj.Clear()

        lComando = lComando & " FROM "
        lComando = lComando & "LOTACAO"

        lComando = lComando & " WHERE "
        lComando = lComando & "lotCodEmpresa = '" & Replace(CR77Lib.P_EmpLotac, "'", "''") & "'"

        lComando = lComando & " ORDER BY "
        lComando = lComando & "lotCodLotacao ASC"

        lrsLista = CR77LibLogin.HSIS.BDConexao.Execute(lComando, , 0)

        Do While Not lrsLista.EOF

            ' Same layout as the CES_CARGO list, but with a 17-character code column.
            pObj.AddItem(Microsoft.VisualBasic.Left(Trim(lrsLista.Fields("lotCodlotacao").Value) & Space(17), 17) & " - " & lrsLista.Fields("lotDenominacao").Value)
            lrsLista.MoveNext()

        Loop

LFechaRs:
        If lrsLista IsNot Nothing Then lrsLista.Close()
        lrsLista = Nothing
        Exit Sub

LErro:
        Dim lResposta As Short
        lResposta = CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "sListaLotacao")
        Select Case lResposta
            Case 5
                Resume Next
            Case Else
                Resume LFechaRs
        End Select

    End Sub

    ''' <summary>
    ''' The control arrays can only be built once InitializeComponent has created the individual
    ''' controls. The order inside each array literal sets the array's indexes.
    ''' </summary>
    <DebuggerNonUserCode()>
    Public Sub New()
        InitializeComponents()
    End Sub

    <DebuggerNonUserCode()>
    Protected Overrides Sub InitializeComponents()
        MyBase.ObjectIsInitializing = True
        InitializeComponent()
        txtIdentificacao = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6TextBox)(New VBLibrary.VB6TextBox() {txtIdentificacao_000, txtIdentificacao_001})
        TxBenef = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6TextBox)(New VBLibrary.VB6TextBox() {TxBenef_001, TxBenef_000})
        cmdPList = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)(New VBLibrary.VB6CommandButton() {cmdPList_001, cmdPList_002, cmdPList_000})
        TxCodBenef = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6TextBox)(New VBLibrary.VB6TextBox() {TxCodBenef_001, TxCodBenef_000})
        MskDireito = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6MaskEdBox)(New VBLibrary.VB6MaskEdBox() {MskDireito_002, MskDireito_000, MskDireito_001})
        MskDtRetorno = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6MaskEdBox)(New VBLibrary.VB6MaskEdBox() {MskDtRetorno_002, MskDtRetorno_000, MskDtRetorno_001})
        MskDtViagem = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6MaskEdBox)(New VBLibrary.VB6MaskEdBox() {MskDtViagem_002, MskDtViagem_000, MskDtViagem_001})
        MskDtCadastro = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6MaskEdBox)(New VBLibrary.VB6MaskEdBox() {MskDtCadastro_002, MskDtCadastro_000, MskDtCadastro_001})
        opOrdem = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {opOrdem_001, opOrdem_000})
        OpStatus = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {OpStatus_000, OpStatus_001})
        cmdTodDes = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)(New VBLibrary.VB6CommandButton() {cmdTodDes_002, cmdTodDes_001, cmdTodDes_000})
        cmdTodSel = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)(New VBLibrary.VB6CommandButton() {cmdTodSel_002, cmdTodSel_001, cmdTodSel_000})
        MyBase.ObjectIsInitializing = False
    End Sub

    <DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Base disposal sits in Finally so it still runs if disposing components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
