' Declares the fields of the partial MDI parent form, which inherits VBLibrary.VB6MdiForm: two
' private Boolean flags, a component container, and public menu control arrays that the class's
' other partial parts share.
Imports AForge.Video.DirectShow
Imports CRAudit80
Imports CRCustom80
Imports CRErro80
Imports CRLibFAD80
Imports CRSelFilial80

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Friend Class MDIRegPes
    Inherits VBLibrary.VB6MdiForm
    Private fModuloBloqueado As Boolean
    Private fErroCargaMDI As Boolean
#Region "Declarações"

    ''' <summary>
    ''' Holds the form's designer-created components.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Each array groups VB6Menu items as a VB6ControlArray, so one field covers several menu
    ''' entries, and being Public it can be reached from outside the form.
    ''' </summary>
    Public mnuArqOpc As VBLibrary.VB6ControlArray(Of VBLibrary.VB6Menu)
    Public mnuCadOpc As VBLibrary.VB6ControlArray(Of VBLibrary.VB6Menu)
    Public mnuCadOpcBxd As VBLibrary.VB6ControlArray(Of VBLibrary.VB6Menu)
    Public mnuRLegOpc As VBLibrary.VB6ControlArray(Of VBLibrary.VB6Menu)
    Public mnuRLegHst As VBLibrary.VB6ControlArray(Of VBLibrary.VB6Menu)
    Public mnuManutOpc As VBLibrary.VB6ControlArray(Of VBLibrary.VB6Menu)
    Public mnuRelOpc As VBLibrary.VB6ControlArray(Of VBLibrary.VB6Menu)
    Public mnuRelGrafOpc As VBLibrary.VB6ControlArray(Of VBLibrary.VB6Menu)
    Public mnuRelExpOpc As VBLibrary.VB6ControlArray(Of VBLibrary.VB6Menu)
    Public mnuCustomOpc As VBLibrary.VB6ControlArray(Of VBLibrary.VB6Menu)
    Public mnuAjuOpc As VBLibrary.VB6ControlArray(Of VBLibrary.VB6Menu)
#End Region
End Class
