<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class fImporta
	Inherits VBLibrary.VB6Form
	''' <summary>
	''' Class-level Dim fields are private to this form and start at 0, False or Nothing until
	''' assigned.
	''' </summary>
	Dim Acumula As Integer
	Dim Arquivo As Short ''recebera o numero do arquivo a ser lido''
	Dim x As Short
	Dim bDirValido As Boolean
	Dim iNrAtualiz As Short
	Dim bPrimVez As Boolean
	Dim bValidacao As Boolean
	''' <summary>
	''' oResumo is Nothing until it is assigned, so calling a member on it before then raises a
	''' NullReferenceException.
	''' </summary>
	Dim oResumo As CRResMgr80.CRGerenciadorResumos
	' Me.B_Importa.X and With B_Importa reach the module B_Importa's fields late-bound through this object.
	Private ReadOnly Property B_Importa() As Object
		Get
			Return Runtime.Serialization.FormatterServices.GetUninitializedObject(GetType(RegPes.B_Importa))
		End Get
	End Property

#Region "Windows Form Designer generated code "
	Private components As System.ComponentModel.IContainer
#End Region
End Class
