Imports System.IO
Imports DranoBex

Public Class CustomFileCopierTests
    Implements IDisposable

    ''' <summary>
    ''' Each test instance gets its own temp folder, named by a new GUID, so runs never share files;
    ''' Dispose deletes it with its contents.
    ''' </summary>
    Private ReadOnly pasta As String = Path.Combine(Path.GetTempPath(), "copier_" & Guid.NewGuid().ToString("N"))

    Public Sub New()
        Directory.CreateDirectory(pasta)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(pasta, True)
    End Sub

    Private Function Origem(tamanho As Integer) As String
        Dim dados(tamanho - 1) As Byte
        ' The fixed seed 7 gives the same bytes on every run.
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
        ''' <summary>
        ''' The default of 101 never cancels, because Cancel is set only when Persentage &gt;=
        ''' CancelarEm and progress stops at 100.
        ''' </summary>
        Public CancelarEm As Double = 101
        Public Destino As String

        Private Sub Progresso(Persentage As Double, ByRef Cancel As Boolean) Handles Copiador.OnProgressChanged
            Passos.Add(Persentage)
            ' The length is read when 100 is reported, so the test proves the file is already
            ' whole at that moment.
            If Persentage = 100 Then TamanhoAos100 = New FileInfo(Destino).Length
            Cancel = Persentage >= CancelarEm
        End Sub
    End Class

    <Fact>
    Public Sub Copy_CopiesInBlocksAndTellsHundredOnlyWhenTheFileIsWhole()
        Dim o As New Ouvinte With {.Destino = Path.Combine(pasta, "dest.rar")}
        ' 2621440 bytes is 2.5 MiB: the expected 40 and 80 match 1 MiB and 2 MiB copied, and the
        ' last half block reports 100.
        o.Copiador = New CustomFileCopier(Origem(2621440), o.Destino)
        o.Copiador.Copy()
        Assert.Equal(New Double() {40, 80, 100}, o.Passos.ToArray())
        Assert.Equal(2621440L, o.TamanhoAos100)
        Assert.Equal(File.ReadAllBytes(Path.Combine(pasta, "Mitadex80.rar")), File.ReadAllBytes(o.Destino))
    End Sub

End Class
