Partial Friend Class f76TransfColab
    Inherits VBLibrary.VB6Form

    ''' <summary>
    ''' Like the other New fields below, this object is created during construction, after
    ''' MyBase.New returns and before InitializeComponents runs, so each form instance holds its own
    ''' copy.
    ''' </summary>
    Dim oMte As New Classes.oMatrExterna

    Dim oPesPes As New Classes.oPesPes
    Dim oPesPFF As New Classes.oTransfPFF
    Dim oPesPFU As New Classes.oTransfPFU

    Dim oRubFx As New Classes.oTransfRubFix
    Dim oHstMov As New Classes.oHistMovim
    Dim oHstLot As New Classes.o76HistoricoLotacao

    ''' <summary>
    ''' These strings start as empty strings rather than Nothing, so String members such as Length
    ''' can be called on them before any assignment.
    ''' </summary>
    Dim lsCodAgrupMat As String = ""
    Dim sNomeColab As String = ""
    Dim sMens As String = ""

    Dim vrCodEmpresa As String = ""
    Dim vrMovOrigem As String = ""
    Dim vrMovDestino As String = ""
    Dim lsUsrPrivInd As String = ""

    Dim CgcFormat As String = ""
    Dim CgcMask As String = ""

    Dim CEIFormat As String = ""
    Dim CeiMask As String = ""

    Dim NvCodEspAgrupMatr As String = ""

    Dim oHstGfip As New Classes.o76HistoricoCodGfip
    Dim sLotVincGPS As String = ""
    Dim oHistFunc As New Classes.o77HistFuncConfianca
    Dim oResumo As New CRResMgr80.CRGerenciadorResumos

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        ' Runs the base constructor first. InitializeComponents then creates the designer controls
        ' and groups them into the control arrays, so the array fields stay Nothing until it
        ' returns.
        MyBase.New()
        InitializeComponents()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub InitializeComponents()
        MyBase.ObjectIsInitializing = True
        InitializeComponent()
        opOrdem = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {opOrdem_001, opOrdem_000})
        opTipoTransf = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {opTipoTransf_001, opTipoTransf_000})
        cmdPList = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)(New VBLibrary.VB6CommandButton() {cmdPList_015, cmdPList_000, cmdPList_019, cmdPList_011, cmdPList_001, cmdPList_002, cmdPList_014, cmdPList_012, cmdPList_013, cmdPList_018, cmdPList_017, cmdPList_006, cmdPList_008, cmdPList_010, cmdPList_004, cmdPList_005, cmdPList_007, cmdPList_009, cmdPList_003})
        opRegColetivOpc = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {opRegColetivOpc_001, opRegColetivOpc_000})
        opOpc = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {opOpc_001, opOpc_000})
        opRegColetiv = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {opRegColetiv_000, opRegColetiv_001})
        opNroRegistro = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {opNroRegistro_001, opNroRegistro_000})
        opRegIndiv = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {opRegIndiv_000, opRegIndiv_002, opRegIndiv_001})
        opAltNroReg = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {opAltNroReg_000, opAltNroReg_001})
        opMatrColet = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {opMatrColet_001, opMatrColet_000})
        opMatrIndiv = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {opMatrIndiv_001, opMatrIndiv_000})
        opAltMatr = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {opAltMatr_000, opAltMatr_001})
        MyBase.ObjectIsInitializing = False
    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes sure the base Dispose still runs even if disposing the components throws.
        Try
            ' When disposing is False, managed components are left alone. components stays Nothing
            ' when the designer registered none.
            If disposing AndAlso components IsNot Nothing Then
                ' Disposing the container also disposes each component that was added to it.
                components.Dispose()
            End If
        Finally
            ' Passes the same flag on, so the base form does its own cleanup whether or not
            ' managed components were disposed here.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Exigido pelo Windows Form Designer

End Class
