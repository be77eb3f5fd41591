Imports System.IO
Imports DranoBex

Public Class CustomFileCopierTests
    Implements IDisposable

    Private ReadOnly pasta As String = Path.Combine(Path.GetTempPath(), "copier_" & Guid.NewGuid().ToString("N"))

    Public Sub New()
        Directory.CreateDirectory(pasta)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(pasta, True)
    End Sub

    Private Function Origem(tamanho As Integer) As String
        Dim dados(tamanho - 1) As Byte
        Dim r As New Random(7)
        r.NextBytes(dados)
        Dim caminho = Path.Combine(pasta, "Mitadex80.rar")
        File.WriteAllBytes(caminho, dados)
        Return caminho
    End Function

    Private Class Ouvinte
        Public WithEvents Copiador As CustomFileCopier
        Public Passos As New List(Of Double)
        Public TamanhoAos100 As Long = -1
        Public CancelarEm As Double = 101
        Public Destino As String

        Private Sub Progresso(Persentage As Double, ByRef Cancel As Boolean) Handles Copiador.OnProgressChanged
            Passos.Add(Persentage)
            If Persentage = 100 Then TamanhoAos100 = New FileInfo(Destino).Length
            Cancel = Persentage >= CancelarEm
        End Sub
    End Class

    <Fact>
    Public Sub Copy_CopiesInBlocksAndTellsHundredOnlyWhenTheFileIsWhole()
        Dim o As New Ouvinte With {.Destino = Path.Combine(pasta, "dest.rar")}
        o.Copiador = New CustomFileCopier(Origem(2621440), o.Destino)
        o.Copiador.Copy()
        Assert.Equal(New Double() {40, 80, 100}, o.Passos.ToArray())
        Assert.Equal(2621440L, o.TamanhoAos100)
        Assert.Equal(File.ReadAllBytes(Path.Combine(pasta, "Mitadex80.rar")), File.ReadAllBytes(o.Destino))
    End Sub

    <Fact>
    Public Sub Copy_StopsAndLeavesNoPartialFileWhenCancelled()
        Dim o As New Ouvinte With {.Destino = Path.Combine(pasta, "dest.rar"), .CancelarEm = 40}
        o.Copiador = New CustomFileCopier(Origem(2621440), o.Destino)
        o.Copiador.Copy()
        Assert.Equal(New Double() {40}, o.Passos.ToArray())
        Assert.False(File.Exists(o.Destino))
    End Sub

    <Fact>
    Public Sub MoveFiles_MergesIntoTheFolderMakingItAndSkipsAMissingSource()
        Dim runtime = Path.Combine(pasta, "RunTime", "Bin")
        Directory.CreateDirectory(Path.Combine(runtime, "sub"))
        File.WriteAllText(Path.Combine(runtime, "CRNav80.exe"), "novo")
        File.WriteAllText(Path.Combine(runtime, "sub", "a.dll"), "a")
        Directory.CreateDirectory(Path.Combine(pasta, "RunTime", "Help"))
        File.WriteAllText(Path.Combine(pasta, "RunTime", "Help", "CRPes77.chm"), "h")
        Directory.CreateDirectory(Path.Combine(pasta, "Bin"))
        File.WriteAllText(Path.Combine(pasta, "Bin", "CRNav80.exe"), "velho")
        Dim c As New CustomFileCopier("", "")

        c.MoveFiles(runtime, Path.Combine(pasta, "Bin"))
        c.MoveFiles(Path.Combine(pasta, "RunTime", "Help"), Path.Combine(pasta, "Help"))
        c.MoveFiles(Path.Combine(pasta, "BD1"), Path.Combine(pasta, "BD"))

        Assert.Equal("novo", File.ReadAllText(Path.Combine(pasta, "Bin", "CRNav80.exe")))
        Assert.True(File.Exists(Path.Combine(pasta, "Bin", "sub", "a.dll")))
        Assert.False(Directory.Exists(runtime))
        Assert.True(File.Exists(Path.Combine(pasta, "Help", "CRPes77.chm")))
        Assert.False(Directory.Exists(Path.Combine(pasta, "BD")))
    End Sub

End Class
