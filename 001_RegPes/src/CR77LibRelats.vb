Option Strict Off
Option Explicit On

''' <summary>Report helpers of the module.</summary>
Public Module CR77LibRelats

    ''' <summary>Readies a report's preview window: its title.</summary>
    Public Sub CR_s77SetRPreviewDim(ByVal pRelatorio As CRRelMgr80.CRGerenciadorRelatorios, ByVal pTitulo As String)
        pRelatorio.WindowTitle = pTitulo
    End Sub

End Module
