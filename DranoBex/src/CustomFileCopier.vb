Imports System.IO

''' <summary>
''' Copies one file in blocks, telling its progress (0 to 100) through OnProgressChanged; also moves
''' unpacked folders into place and clears read-only attributes before deletes.
''' </summary>
Public Class CustomFileCopier

    Public Event OnProgressChanged As ProgressChangeDelegate

    Private SourceFilePath As String
    Private DestFilePath As String

    Public Sub New(ByVal Source As String, ByVal Dest As String)
        SourceFilePath = Source
        DestFilePath = Dest
    End Sub

    ' 100 is told only once the destination is closed, because the caller unpacks it next.
    Public Sub Copy()
        Dim buffer(1024 * 1024 - 1) As Byte
        Dim cancel As Boolean = False
        Dim total As Long = 0
        Dim lido As Integer

        Using origem As New FileStream(SourceFilePath, FileMode.Open, FileAccess.Read)
            Using destino As New FileStream(DestFilePath, FileMode.Create, FileAccess.Write)
                lido = origem.Read(buffer, 0, buffer.Length)
                Do While lido > 0
                    destino.Write(buffer, 0, lido)
                    total += lido
                    If total < origem.Length Then
                        RaiseEvent OnProgressChanged(total * 100.0 / origem.Length, cancel)
                    End If
                    If cancel Then Exit Do
                    lido = origem.Read(buffer, 0, buffer.Length)
                Loop
            End Using
        End Using

        If cancel Then
            File.Delete(DestFilePath)
        Else
            RaiseEvent OnProgressChanged(100, cancel)
        End If
    End Sub

    ' Merges sourceDir into destDir (made when missing), overwriting; a missing sourceDir moves nothing.
    Public Sub MoveFiles(ByVal sourceDir As String, ByVal destDir As String)
        If Directory.Exists(sourceDir) Then
            Microsoft.VisualBasic.FileIO.FileSystem.MoveDirectory(sourceDir, destDir, True)
        End If
    End Sub

    ' Clears ReadOnly on the folder and everything under it, so recursive deletes can go through.
    Public Shared Sub RemoveReadOnly(ByVal path As String)
        Dim pasta As New DirectoryInfo(path)
        pasta.Attributes = pasta.Attributes And Not FileAttributes.ReadOnly
        For Each item As FileSystemInfo In pasta.GetFileSystemInfos("*", SearchOption.AllDirectories)
            item.Attributes = item.Attributes And Not FileAttributes.ReadOnly
        Next
    End Sub

End Class
