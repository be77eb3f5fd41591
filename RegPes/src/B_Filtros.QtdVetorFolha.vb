Imports VB = Microsoft.VisualBasic
Imports CR6 = CRLib80.ROT6
Partial Module B_Filtros

    Public Function fQtdVetorFolha() As Short
        On Error Resume Next

        'obtem o tamanho da primeira dimensao do array
        fQtdVetorFolha = UBound(vFolha, 1)

    End Function

End Module
