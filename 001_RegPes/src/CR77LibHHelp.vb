Option Strict Off
Option Explicit On

''' <summary>Stand-in for the module's HTML Help viewer (.chm files can't be shown here): it opens nothing and raises no error.</summary>
Public Module CR77LibHHelp

    Public Sub CR_s77ObtemAjuda(ByVal pArquivoAjuda As String)
    End Sub

End Module
