' Stands in for the Windows Script Host Object Model (COM IWshRuntimeLibrary, WScript.Shell): a shortcut is a small text file.
Imports System.IO

Namespace IWshRuntimeLibrary

    Public Class WshShell
        Public Function CreateShortcut(ByVal PathLink As String) As WshShortcut
            Return New WshShortcut(PathLink)
        End Function
    End Class

    Public Class WshShortcut
        Public Property TargetPath As String = ""
        Public Property Arguments As String = ""
        Public Property WorkingDirectory As String = ""
        Public Property IconLocation As String = ""
        Public ReadOnly Property FullName As String

        Public Sub New(ByVal PathLink As String)
            FullName = PathLink
        End Sub

        ' Writes the link file at FullName, replacing an older one.
        Public Sub Save()
            File.WriteAllLines(FullName, New String() {"TargetPath=" & TargetPath, "Arguments=" & Arguments, "WorkingDirectory=" & WorkingDirectory, "IconLocation=" & IconLocation})
        End Sub
    End Class

End Namespace
