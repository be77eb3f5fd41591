' Holds the declared state of one part of a form class built on the VB6Form base: an ADODB
' recordset, flags and counters, two string arrays, a field of type o77CstVincTrasnf, and public
' control arrays that group related option and command buttons.
Imports VB = Microsoft.VisualBasic
Imports VBLibrary
Imports System.Math
Imports CRDater80.CRDaterFunc
Imports FrameworkCR
Imports CrossUtil

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class f76TransfColab
    Inherits VBLibrary.VB6Form

    ''' <summary>
    ''' Declared without New, so it stays Nothing until a recordset is assigned to it.
    ''' </summary>
    Dim dset As ADODB.Recordset

    ''' <summary>
    ''' Short and Integer fields start at zero and Boolean fields start False until code sets them.
    ''' </summary>
    Dim iCondicao As Short
    Dim ArqMsg As Short
    Dim FlagErro As Boolean
    Dim lNroMatric As Integer

    Dim vrNroRegistroAnt As Integer

    ''' <summary>
    ''' Declared without bounds, so both arrays are Nothing until sized with ReDim.
    ''' </summary>
    Dim vCargo() As String 'Faço isso porque, depois de descarregar na tela
    Dim vLotacao() As String 'Procurar refazer o recordset para atender à demanda

    Dim iTipoTransferencia As Short
    Dim ExibeHorario As Boolean
    Dim oVincTransf As o77CstVincTrasnf
    Dim idESMatrESocial4 As Boolean


    'Requerido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These control arrays are Public, so code outside this class can reach the grouped buttons.
    ''' </summary>
    Public opOrdem As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
    Public opTipoTransf As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
    Public cmdPList As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)
    Public opRegColetivOpc As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
    Public opOpc As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
    Public opRegColetiv As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
    Public opNroRegistro As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
    Public opRegIndiv As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
    Public opAltNroReg As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
    Public opMatrColet As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
    Public opMatrIndiv As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
    Public opAltMatr As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
End Class
