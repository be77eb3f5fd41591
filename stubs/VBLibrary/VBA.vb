' Stand-in for the VB6 VBA library's enums as the migrated code names them (VBA.VbStrConv.ProperCase).
Namespace VBLibrary
    Public Module VBA
        Public Enum VbStrConv
            ProperCase = Microsoft.VisualBasic.VbStrConv.ProperCase
        End Enum
    End Module
End Namespace
