''' <summary>
''' One column the export screens offer (B_Funcoes.fMontaEstruturaCampos): its number, its place in
''' the chosen order, its heading, the SQL that reads it, and for a user field its sequence number.
''' </summary>
Public Structure TEstruturaCampos
    Public Indice As Short
    Public OrdemReal As Short
    Public NomeColuna As String
    Public CampoSql As String
    Public CampoUsuario As Short
End Structure
