' Stand-in for the VB6 compatibility library's file functions (VBLibrary can't be had); they hand on to
' Microsoft.VisualBasic's, on the file numbers of the calling program.
Imports System.Reflection
Imports System.Runtime.CompilerServices
Imports Microsoft.VisualBasic.CompilerServices

Namespace VBLibrary
    Public Module VB6FileMethods
        <MethodImpl(MethodImplOptions.NoInlining)>
        Public Sub FileOpen6(ByVal FileNumber As Integer, ByVal FileName As String, ByVal Mode As OpenMode, Optional ByVal Access As OpenAccess = OpenAccess.Default, Optional ByVal Share As OpenShare = OpenShare.Default, Optional ByVal RecordLength As Integer = -1)
            UseFileNumbersOf(Assembly.GetCallingAssembly())
            FileOpen(FileNumber, OnDisk(FileName), Mode, Access, Share, RecordLength)
        End Sub

        ''' <summary>The path as the disk spells it, whatever its letters' case, as Windows finds it (a name not there stays as given).</summary>
        Friend Function OnDisk(ByVal path As String) As String
            If String.IsNullOrEmpty(path) OrElse IO.File.Exists(path) OrElse IO.Directory.Exists(path) Then Return path
            path = path.Replace("\"c, IO.Path.DirectorySeparatorChar)
            Dim parent = IO.Path.GetDirectoryName(path), name = IO.Path.GetFileName(path)
            If String.IsNullOrEmpty(parent) OrElse name = "" Then Return path
            parent = OnDisk(parent)
            Dim found = If(IO.Directory.Exists(parent), Array.Find(IO.Directory.GetFileSystemEntries(parent), Function(e) String.Equals(IO.Path.GetFileName(e), name, StringComparison.OrdinalIgnoreCase)), Nothing)
            Return If(found, IO.Path.Combine(parent, name))
        End Function

        <MethodImpl(MethodImplOptions.NoInlining)>
        Public Sub FileClose6(ByVal ParamArray FileNumbers As Integer())
            UseFileNumbersOf(Assembly.GetCallingAssembly())
            FileClose(FileNumbers)
        End Sub

        ''' <summary>VB6 FreeFile(range): the next free file number (VB.NET numbers files 1 to 255 only).</summary>
        <MethodImpl(MethodImplOptions.NoInlining)>
        Public Function FreeFile6(Optional ByVal RangeNumber As Integer = 0) As Integer
            UseFileNumbersOf(Assembly.GetCallingAssembly())
            Return FreeFile()
        End Function

        <MethodImpl(MethodImplOptions.NoInlining)>
        Public Function EOF6(ByVal FileNumber As Integer) As Boolean
            UseFileNumbersOf(Assembly.GetCallingAssembly())
            Return EOF(FileNumber)
        End Function

        <MethodImpl(MethodImplOptions.NoInlining)>
        Public Function FileLineInput6(ByVal FileNumber As Integer) As String
            UseFileNumbersOf(Assembly.GetCallingAssembly())
            Return LineInput(FileNumber)
        End Function

        <MethodImpl(MethodImplOptions.NoInlining)>
        Public Sub FilePrintLine6(ByVal FileNumber As Integer, ByVal ParamArray Output As Object())
            UseFileNumbersOf(Assembly.GetCallingAssembly())
            PrintLine(FileNumber, Output)
        End Sub

        ' VB6 has one table of open files per program, and the program also opens files with Microsoft.VisualBasic
        ' directly (f76TransfColab opens its log with FileOpen and writes it with FilePrintLine6), while
        ' Microsoft.VisualBasic keeps one table per calling assembly: this library uses the caller's table.
        <MethodImpl(MethodImplOptions.NoInlining)>
        Private Sub UseFileNumbersOf(ByVal caller As Assembly)
            Dim pdType = GetType(ProjectData)
            Const flags = BindingFlags.NonPublic Or BindingFlags.Static Or BindingFlags.Instance
            Dim pd = pdType.GetMethod("GetProjectData", flags).Invoke(Nothing, Nothing)
            Dim data = pdType.GetMethod("GetAssemblyData", flags).Invoke(pd, New Object() {caller})
            DirectCast(pdType.GetField("m_AssemblyData", flags).GetValue(pd), Hashtable)(GetType(VB6FileMethods).Assembly) = data
        End Sub
    End Module
End Namespace
