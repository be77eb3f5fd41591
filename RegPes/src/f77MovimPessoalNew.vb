' Holds the state of a VB6-style form: a report manager reference, several unsized arrays, a Short
' value and indexed control-array fields for option buttons, command buttons, check boxes, frames,
' masked date boxes, labels and checked list boxes.
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Friend Class f77MovimPessoalNew
    Inherits VBLibrary.VB6Form

    Private Report1 As CRRelMgr80.CRGerenciadorRelatorios
    ''' <summary>
    ''' Class-level Dim makes these fields Private, and each array has no bounds, so it stays
    ''' Nothing until it is ReDim'd or assigned; indexing it before that throws.
    ''' </summary>
    Dim vtDtInicVigencia() As Object
    Dim vtDtFimVigencia() As Object
    Dim vtCaracFolha() As Short
    Dim vtTpFol() As Short
    Dim vtCodFolha() As String
    Dim iArquivo As Short

#Region "Windows Form Designer generated code"

    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Each control-array field holds several controls of one type under a single name.
    ''' </summary>
    Public opQbrLT As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
    Public cmdPLst As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)
    Public optRel As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
    Public chkOpcaoRel As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CheckBox)
    Public optQuebra As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
    Public fraIntervaloDatas As VBLibrary.VB6ControlArray(Of VBLibrary.VB6Frame)
    Public mskDataFim As VBLibrary.VB6ControlArray(Of VBLibrary.VB6MaskEdBox)
    Public mskDataIni As VBLibrary.VB6ControlArray(Of VBLibrary.VB6MaskEdBox)
    Public lblDataFim As VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)
    Public lblDataIni As VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)
    Public lstDados As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CheckedListBox)
    Public cmdTodDes As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)
    Public cmdTodSel As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)
    Public lblDados As VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)
#End Region

End Class
