''' <summary>One payroll ticked in the payroll grid of B_Filtros (sCarregaVetorFolha), as its filters use it.</summary>
Public Structure TFolha
    Public CodEmpresa As String
    Public TipoFolhaSecund As String
    Public DtInicVigencia As String
    Public DtFimVigencia As String
    Public TipoFolha As Short
    Public CaracFolha As Short
End Structure
