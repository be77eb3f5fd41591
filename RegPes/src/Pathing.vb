''' <summary>
''' Turns a mapped-drive path into its UNC form: WNetGetConnection gives the share behind the drive
''' letter, and the rest of the full path is appended; any other path, or one whose lookup fails,
''' comes back unchanged.
''' </summary>
Module Pathing
    <System.Runtime.InteropServices.DllImport("mpr.dll", EntryPoint:="WNetGetConnection", CharSet:=System.Runtime.InteropServices.CharSet.Unicode, SetLastError:=True)> _
    Public Function WNetGetConnection(<System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.LPTStr)> ByVal localName As String, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.LPTStr)> ByVal remoteName As System.Text.StringBuilder, ByRef length As Integer) As Integer
    End Function

    Public Function GetUNCPath2(ByVal originalPath As String) As String
        Dim sb As New System.Text.StringBuilder(512)
        ' size is passed ByRef and starts at the buffer's 512-character capacity.
        Dim size As Integer = sb.Capacity

        If originalPath.Length < 2 OrElse originalPath(1) <> ":"c Then
            ' no drive letter
            Return originalPath
        End If
        Dim c As Char = originalPath(0)
        ' Only ASCII letters count as drive letters.
        If (Not (c >= "a"c AndAlso c <= "z"c)) AndAlso (Not (c >= "A"c AndAlso c <= "Z"c)) Then
            ' not a ordinary drive
            Return originalPath
        End If


        ' Only the drive, e.g. "Z:", is passed; zero means sb now holds its remote name.
        Dim error_Renamed As Integer = WNetGetConnection(originalPath.Substring(0, 2), sb, size)
        If error_Renamed = 0 Then
            Dim new_path As New System.IO.DirectoryInfo(originalPath)
            ' Root length minus one keeps the separator: for "Z:\docs\a.txt", root "Z:\" has
            ' length 3, so Substring(2) gives "\docs\a.txt".
            Dim path_without_root As String = System.IO.Path.GetFullPath(originalPath).Substring(System.IO.Path.GetPathRoot(System.IO.Path.GetFullPath(originalPath)).Length - 1)

            Return sb.ToString().Trim() & path_without_root
        Else
            Return originalPath
        End If

    End Function
End Module
