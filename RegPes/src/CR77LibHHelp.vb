Option Strict Off
Option Explicit On

''' <summary>Stand-in for the module's HTML Help viewer (a Windows program; .chm files can't be shown here): it says
''' which help file was asked for.</summary>
Public Module CR77LibHHelp

    Public Sub CR_s77ObtemAjuda(ByVal pArquivoAjuda As String)
        MsgBox("Arquivo de ajuda: " & pArquivoAjuda & vbCrLf & "A ajuda não pode ser exibida aqui.", MsgBoxStyle.Information, "Ajuda")
    End Sub

End Module
