' Stand-in for the VB6 compatibility library's array functions (VBLibrary can't be had).
Namespace VBLibrary
    Public Module VB6ArrayMethods
        Public Function UBound6(ByVal Array As Array, Optional ByVal Rank As Integer = 1) As Integer
            Return UBound(Array, Rank)
        End Function

        ''' <summary>VB6 Erase of a dynamic array: the array is gone.</summary>
        Public Sub Erase6(Of T)(ByRef Array As T())
            Erase Array
        End Sub
    End Module
End Namespace
