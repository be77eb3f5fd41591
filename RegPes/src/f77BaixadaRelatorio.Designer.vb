Partial Friend Class f77BaixadaRelatorio
    Inherits VBLibrary.VB6Form
#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub InitializeComponents()
        Me.ObjectIsInitializing = True
        'This call is required by the Windows Form Designer.
        InitializeComponent()

        optRelat = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton(){Me.optRelat_002, Me.optRelat_001, Me.optRelat_000})
        optRel = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton(){Me.optRel_004, Me.optRel_003, Me.optRel_002, Me.optRel_001, Me.optRel_000})
        fraDados = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6Frame)(New VBLibrary.VB6Frame(){Me.fraDados_000})
        optTipoBanco = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton(){Me.optTipoBanco_002, Me.optTipoBanco_001, Me.optTipoBanco_000})
        cmdTodSel = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)(New VBLibrary.VB6CommandButton(){Me.cmdTodSel_000})
        cmdTodDes = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)(New VBLibrary.VB6CommandButton(){Me.cmdTodDes_000})
        lstDados = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CheckedListBox)(New VBLibrary.VB6CheckedListBox(){Me.lstDados_000})
        cmdPLst = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)(New VBLibrary.VB6CommandButton(){Me.cmdPLst_000, Me.cmdPLst_001})
        txtCodGrupo = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6TextBox)(New VBLibrary.VB6TextBox(){Me.txtCodGrupo_000, Me.txtCodGrupo_001})
        lblGrupo = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)(New VBLibrary.VB6Label(){Me.lblGrupo_000, Me.lblGrupo_001})
        lblDenominacaoGrupo = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)(New VBLibrary.VB6Label(){Me.lblDenominacaoGrupo_000, Me.lblDenominacaoGrupo_001})
        chkHabilitado = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CheckBox)(New VBLibrary.VB6CheckBox(){Me.chkHabilitado_000})
        optOrdem = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton(){Me.optOrdem_000, Me.optOrdem_001})
        lblDados = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)(New VBLibrary.VB6Label(){Me.lblDados_000})
        optInterv = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton(){Me.optInterv_003, Me.optInterv_002, Me.optInterv_001, Me.optInterv_000})
        lblDataIni = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)(New VBLibrary.VB6Label(){Me.lblDataIni_000})
        lblDataFim = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)(New VBLibrary.VB6Label(){Me.lblDataFim_000})
        optQuebra = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton(){Me.optQuebra_000, Me.optQuebra_003, Me.optQuebra_004, Me.optQuebra_001, Me.optQuebra_002})
        Me.ObjectIsInitializing = False
    End Sub
    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        Try
            If Disposing Then
                If Not components Is Nothing Then
                    components.Dispose()
                End If
            End If
        Finally
            MyBase.Dispose(Disposing)
        End Try
    End Sub
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Public WithEvents optRelat_002 As VBLibrary.VB6OptionButton
    Public WithEvents optRelat_001 As VBLibrary.VB6OptionButton
    Public WithEvents optRelat_000 As VBLibrary.VB6OptionButton
    Public optRelat As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
    Public WithEvents optRel_004 As VBLibrary.VB6OptionButton
    Public WithEvents optRel_003 As VBLibrary.VB6OptionButton
    Public WithEvents optRel_002 As VBLibrary.VB6OptionButton
    Public WithEvents optRel_001 As VBLibrary.VB6OptionButton
    Public WithEvents optRel_000 As VBLibrary.VB6OptionButton
    Public optRel As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
    Public WithEvents fraDados_000 As VBLibrary.VB6Frame
    Public fraDados As VBLibrary.VB6ControlArray(Of VBLibrary.VB6Frame)
    Public WithEvents optTipoBanco_002 As VBLibrary.VB6OptionButton
    Public WithEvents optTipoBanco_001 As VBLibrary.VB6OptionButton
    Public WithEvents optTipoBanco_000 As VBLibrary.VB6OptionButton
    Public optTipoBanco As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
    Public WithEvents cmdTodSel_000 As VBLibrary.VB6CommandButton
    Public cmdTodSel As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)
    Public WithEvents cmdTodDes_000 As VBLibrary.VB6CommandButton
    Public cmdTodDes As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)
    Public WithEvents lstDados_000 As VBLibrary.VB6CheckedListBox
    Public lstDados As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CheckedListBox)
    Public WithEvents cmdPLst_000 As VBLibrary.VB6CommandButton
    Public WithEvents cmdPLst_001 As VBLibrary.VB6CommandButton
    Public cmdPLst As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)
    Public WithEvents txtCodGrupo_000 As VBLibrary.VB6TextBox
    Public WithEvents txtCodGrupo_001 As VBLibrary.VB6TextBox
    Public txtCodGrupo As VBLibrary.VB6ControlArray(Of VBLibrary.VB6TextBox)
    Public WithEvents lblGrupo_000 As VBLibrary.VB6Label
    Public WithEvents lblGrupo_001 As VBLibrary.VB6Label
    Public lblGrupo As VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)
    Public WithEvents lblDenominacaoGrupo_000 As VBLibrary.VB6Label
    Public WithEvents lblDenominacaoGrupo_001 As VBLibrary.VB6Label
    Public lblDenominacaoGrupo As VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)
    Public WithEvents chkHabilitado_000 As VBLibrary.VB6CheckBox
    Public chkHabilitado As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CheckBox)
    Public WithEvents optOrdem_000 As VBLibrary.VB6OptionButton
    Public WithEvents optOrdem_001 As VBLibrary.VB6OptionButton
    Public optOrdem As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
    Public WithEvents lblDados_000 As VBLibrary.VB6Label
    Public lblDados As VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)
    Public WithEvents optInterv_003 As VBLibrary.VB6OptionButton
    Public WithEvents optInterv_002 As VBLibrary.VB6OptionButton
    Public WithEvents optInterv_001 As VBLibrary.VB6OptionButton
    Public WithEvents optInterv_000 As VBLibrary.VB6OptionButton
    Public optInterv As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
    Public WithEvents lblDataIni_000 As VBLibrary.VB6Label
    Public lblDataIni As VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)
    Public WithEvents lblDataFim_000 As VBLibrary.VB6Label
    Public lblDataFim As VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)
    Public WithEvents optQuebra_000 As VBLibrary.VB6OptionButton
    Public WithEvents optQuebra_003 As VBLibrary.VB6OptionButton
    Public WithEvents optQuebra_004 As VBLibrary.VB6OptionButton
    Public WithEvents optQuebra_001 As VBLibrary.VB6OptionButton
    Public WithEvents optQuebra_002 As VBLibrary.VB6OptionButton
    Public optQuebra As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
#End Region
End Class
