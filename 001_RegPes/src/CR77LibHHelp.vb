Option Strict Off
Option Explicit On

''' <summary>Stand-in for the module's HTML Help viewer (.chm files can't be shown here): it opens nothing and raises no error.</summary>
Public Module CR77LibHHelp

    ''' <summary>The help file asked for last; the viewer itself is not at hand, so nothing opens.</summary>
    Public CR_sUltimaAjuda As String = ""

    Public Sub CR_s77ObtemAjuda(ByVal pArquivoAjuda As String)
        CR_sUltimaAjuda = pArquivoAjuda
    End Sub

End Module
