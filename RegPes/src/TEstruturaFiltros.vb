''' <summary>
''' One filter tab of the report and export screens (B_Filtros.fMontaEstruturaGuias): the list it
''' fills (Dados), its tab caption and label, its order, and whether it is shown, enabled, grouped,
''' per company and limited by the user's profile.
''' </summary>
Public Structure TEstruturaFiltros
    Public Dados As Short
    Public Guia As String
    Public Label As String
    Public Ordem As Short
    Public Visivel As Boolean
    Public Habilitado As Boolean
    Public Grupo As Boolean
    Public Empresa As Boolean
    Public RestricaoPerfil As Boolean
End Structure
