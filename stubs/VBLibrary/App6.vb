' Stand-in for the VB6 App object (VBLibrary can't be had).
Imports System.Linq
Imports VBLibrary

Namespace VisualBasic6_Support
    Public Module App6
        ''' <summary>The help file the application's F1 help opens.</summary>
        Public Property HelpFile() As String = ""

        ''' <summary>True when another copy of this program is already running.</summary>
        Public ReadOnly Property PrevInstance() As Boolean
            Get
                Dim self = Process.GetCurrentProcess()
                Dim exe = IO.Path.GetFileName(Reflection.Assembly.GetEntryAssembly().Location)
                Return Process.GetProcesses().Any(Function(p) p.Id <> self.Id AndAlso RunsProgram(p, exe, self.ProcessName))
            End Get
        End Property

        ' Under Mono every program's process is named after mono: there the command line (/proc) tells which
        ' assembly it runs (mono [options] Program.exe). A process that ends while they are listed can't be read: it is not this program.
        Private Function RunsProgram(ByVal p As Process, ByVal exe As String, ByVal processName As String) As Boolean
            Try
                Dim cmdline = "/proc/" & p.Id & "/cmdline"
                If Not IO.File.Exists(cmdline) Then Return String.Equals(p.ProcessName, processName, StringComparison.OrdinalIgnoreCase)
                Dim args = IO.File.ReadAllText(cmdline).Split(ControlChars.NullChar)
                Dim program = If(IO.Path.GetFileName(args(0)).StartsWith("mono", StringComparison.OrdinalIgnoreCase), args.Skip(1).FirstOrDefault(Function(a) Not a.StartsWith("-")), args(0))
                Return String.Equals(IO.Path.GetFileName(If(program, "")), exe, StringComparison.OrdinalIgnoreCase)
            Catch ex As Exception When TypeOf ex Is InvalidOperationException OrElse TypeOf ex Is IO.IOException
                Return False
            End Try
        End Function
    End Module
End Namespace
