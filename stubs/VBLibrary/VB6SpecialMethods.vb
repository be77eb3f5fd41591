' Stand-in for the VB6 compatibility library's argument helpers (VBLibrary can't be had).
Namespace VBLibrary
    Public Module VB6SpecialMethods
        ''' <summary>VB6 (x) as an argument: the callee gets a copy, so a ByRef parameter can't change the caller's variable.</summary>
        Public Function ByVal6(Of T)(ByVal Value As T) As T
            Return Value
        End Function
    End Module
End Namespace
