' Stands in for My.Computer.FileSystem.DeleteFile, which Mono's runtime sends to DeleteDirectory (DirectoryNotFoundException on a file); other members pass on unchanged.
Imports System.Collections.ObjectModel
Imports Microsoft.VisualBasic.FileIO
Imports Microsoft.VisualBasic.MyServices

Namespace My

    Partial Friend Class MyComputer

        Private mFileSystem As MyFileSystem

        Public Shadows ReadOnly Property FileSystem As MyFileSystem
            Get
                ' Created on first access and then reused, so every caller shares one wrapper
                ' around the base FileSystem proxy.
                If mFileSystem Is Nothing Then mFileSystem = New MyFileSystem(MyBase.FileSystem)
                Return mFileSystem
            End Get
        End Property

    End Class

    Friend Class MyFileSystem

        Private ReadOnly proxy As FileSystemProxy

        Public Sub New(ByVal proxy As FileSystemProxy)
            Me.proxy = proxy
        End Sub

        Public ReadOnly Property SpecialDirectories As SpecialDirectoriesProxy
            Get
                Return proxy.SpecialDirectories
            End Get
        End Property

        Public Function GetFiles(ByVal directory As String, ByVal searchType As SearchOption, ByVal ParamArray wildcards() As String) As ReadOnlyCollection(Of String)
            Return proxy.GetFiles(directory, searchType, wildcards)
        End Function

        Public Function FileExists(ByVal file As String) As Boolean
            Return proxy.FileExists(file)
        End Function

        Public Sub CopyFile(ByVal sourceFileName As String, ByVal destinationFileName As String, ByVal overwrite As Boolean)
            proxy.CopyFile(sourceFileName, destinationFileName, overwrite)
        End Sub

        Public Sub DeleteFile(ByVal file As String, ByVal showUI As UIOption, ByVal recycle As RecycleOption)
            Microsoft.VisualBasic.FileIO.FileSystem.DeleteFile(file, showUI, recycle)
        End Sub

    End Class

End Namespace
