' Designer-generated partial of a form built on VBLibrary.VB6Form, holding a company manager, an
' o76Filial object, a Short field, the component container and four option-button control arrays.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class f76FichaRegistro
    Inherits VBLibrary.VB6Form

    Dim oEmp As CREmpMgr80.CRGerenciadorEmpresas
    Dim oFil As o76Filial

    Dim iPessoaFisica As Short

    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These four option-button groups are Public, unlike the fields above, so code outside this
    ''' class can reach them.
    ''' </summary>
    Public opTpVisto As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
    Public opSexo As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
    Public opAvisoIndenizado As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
    Public opTpEmp As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
End Class
