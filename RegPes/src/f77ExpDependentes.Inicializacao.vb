' Backs a VB6-style form that builds report fields for export: the constructor calls
' InitializeComponents, which runs the designer setup and then groups the numbered designer
' controls into control arrays such as lstCampos. sReMontagemListBox then uses lstCampos(1) to
' reorder fields, swapping the single selected entry with its neighbour in copied arrays and
' rebuilding the list. Dispose releases the designer components before the base form.
Partial Friend Class f77ExpDependentes
    Inherits VBLibrary.VB6Form
    Private Report1 As New CRRelMgr80.CRGerenciadorRelatorios

    'Exigido pelo Windows Form Designer

    Public WithEvents lblDados_000 As VBLibrary.VB6Label
    Public WithEvents lblDataFim_003 As VBLibrary.VB6Label
    Public WithEvents lblDataFim_002 As VBLibrary.VB6Label
    Public WithEvents cmdTodDes2_001 As VBLibrary.VB6CommandButton
    Public WithEvents cmdTodSel2_001 As VBLibrary.VB6CommandButton
    Public WithEvents lstCampos_001 As VBLibrary.VB6ListBox
    Public WithEvents cmdTodDes2_000 As VBLibrary.VB6CommandButton
    Public WithEvents cmdTodSel2_000 As VBLibrary.VB6CommandButton
    Public WithEvents lstCampos_000 As VBLibrary.VB6ListBox

    ''' <summary>
    ''' pTipo 0 moves the selected item up and 1 moves it down; its text and ItemData are swapped
    ''' together, so each entry keeps its own data value.
    ''' </summary>
    Private Sub sReMontagemListBox(ByRef pTipo As Short)

        '*Parâmetros

        '0=subir
        '1=descer
        Dim lNew As Integer
        Dim vInd As Short
        Dim vItem As String
        Dim vItemData() As Integer
        Dim vListBox() As String
        Dim vTemSelecao As Boolean

        ' Nothing happens while bLoad is set or unless exactly one item is selected.
        If bLoad Then Exit Sub
        If (lstCampos(1).SelCount = 1) Then
            ReDim vListBox(0)
            ReDim vItemData(0)
            ' Copies every entry and its ItemData into parallel arrays, so the swap is done there
            ' before the control is rebuilt.
            For vInd = 0 To lstCampos(1).ListCount - 1
                ReDim Preserve vListBox(vInd)
                ReDim Preserve vItemData(vInd)
                vListBox(vInd) = lstCampos(1).List(vInd)
                vItemData(vInd) = lstCampos(1).ItemData(vInd)
            Next vInd

            For vInd = 0 To lstCampos(1).ListCount - 1
                If lstCampos(1).Selected(vInd) Then
                    Select Case pTipo
                        Case 0 'subir
                            ' The top item cannot move up; the loop goes on, finds no other
                            ' selected item, and leaves vTemSelecao False, so the list is
                            ' untouched.
                            If vInd = 0 Then Continue For
                            vItem = vListBox(vInd - 1)
                            lNew = vItemData(vInd - 1)
                            vListBox(vInd - 1) = vListBox(vInd)
                            vItemData(vInd - 1) = vItemData(vInd)
                            vListBox(vInd) = vItem
                            vItemData(vInd) = lNew
                            vTemSelecao = True
                            Exit For
                        Case 1  'desce
                            ' The bottom item cannot move down. For example, with A, B, C and B
                            ' selected, pTipo 1 gives A, C, B.
                            If vInd = lstCampos(1).ListCount - 1 Then Exit For
                            vItem = vListBox(vInd + 1)
                            lNew = vItemData(vInd + 1)
                            vListBox(vInd + 1) = vListBox(vInd)
                            vItemData(vInd + 1) = vItemData(vInd)
                            vListBox(vInd) = vItem
                            vItemData(vInd) = lNew
                            vTemSelecao = True
                            Exit For
                    End Select
                End If
            Next vInd

            ' The list is rebuilt only after a swap; AddItem with -1 appends in array order, and
            ' NewIndex gives the slot that receives the matching ItemData.
            If vTemSelecao Then
                lstCampos(1).Clear()

                For vInd = 0 To VBLibrary.VB6ArrayMethods.UBound6(vListBox, 1)
                    lstCampos(1).AddItem(vListBox(vInd), -1)
                    lstCampos(1).ItemData(lstCampos(1).NewIndex) = vItemData(vInd)
                Next vInd
            End If

        End If
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        InitializeComponents()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub InitializeComponents()
        MyBase.ObjectIsInitializing = True
        'Chamada exigida por Windows Form Designer.
        InitializeComponent()
        cmdPLst = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)(New VBLibrary.VB6CommandButton() {Me.cmdPLst_002, Me.cmdPLst_001, Me.cmdPLst_000})
        cmdCimaOuBaixo = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)(New VBLibrary.VB6CommandButton() {Me.cmdCimaOuBaixo_000, Me.cmdCimaOuBaixo_001})
        opFormato = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {Me.opFormato_001, Me.opFormato_000})
        fraDatas = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6Frame)(New VBLibrary.VB6Frame() {Me.fraDatas_001, Me.fraDatas_000})
        mskDataIni = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6MaskEdBox)(New VBLibrary.VB6MaskEdBox() {Me.mskDataIni_001, Me.mskDataIni_000})
        mskDataFim = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6MaskEdBox)(New VBLibrary.VB6MaskEdBox() {Me.mskDataFim_001, Me.mskDataFim_000})
        lblDataIni = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)(New VBLibrary.VB6Label() {Me.lblDataIni_001, Me.lblDataIni_000})
        lblDataFim = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)(New VBLibrary.VB6Label() {Me.lblDataFim_001, Me.lblDataFim_000, Me.lblDataFim_003, Me.lblDataFim_002})
        cmdTodDes2 = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)(New VBLibrary.VB6CommandButton() {Me.cmdTodDes2_001, Me.cmdTodDes2_000})
        cmdTodSel2 = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)(New VBLibrary.VB6CommandButton() {Me.cmdTodSel2_001, Me.cmdTodSel2_000})
        lstCampos = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6ListBox)(New VBLibrary.VB6ListBox() {Me.lstCampos_001, Me.lstCampos_000})
        cmdAdicionaOuRemove = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)(New VBLibrary.VB6CommandButton() {Me.cmdAdicionaOuRemove_001, Me.cmdAdicionaOuRemove_000})
        fraDados = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6Frame)(New VBLibrary.VB6Frame() {Me.fraDados_000})
        optTipoBanco = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {Me.optTipoBanco_000, Me.optTipoBanco_001, Me.optTipoBanco_002})
        optOrdem = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {Me.optOrdem_001, Me.optOrdem_000})
        chkHabilitado = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CheckBox)(New VBLibrary.VB6CheckBox() {Me.chkHabilitado_000})
        txtCodGrupo = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6TextBox)(New VBLibrary.VB6TextBox() {Me.txtCodGrupo_001, Me.txtCodGrupo_000})
        lblGrupo = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)(New VBLibrary.VB6Label() {Me.lblGrupo_001, Me.lblGrupo_000})
        lblDenominacaoGrupo = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)(New VBLibrary.VB6Label() {Me.lblDenominacaoGrupo_001, Me.lblDenominacaoGrupo_000})
        lstDados = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CheckedListBox)(New VBLibrary.VB6CheckedListBox() {Me.lstDados_000})
        cmdTodDes = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)(New VBLibrary.VB6CommandButton() {Me.cmdTodDes_000})
        cmdTodSel = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)(New VBLibrary.VB6CommandButton() {Me.cmdTodSel_000})
        lblDados = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)(New VBLibrary.VB6Label() {Me.lblDados_000})
        MyBase.ObjectIsInitializing = False
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes sure the base Dispose still runs if disposing the components throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
