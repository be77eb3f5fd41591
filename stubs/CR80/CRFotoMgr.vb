' Stand-in for the maker's photo manager CRFotoMgr (ActiveX, can't be had): shows a person's photo kept in PESSOA_FOTO1.
Namespace CRFotoMgr

    Public Class CRFoto
        Inherits CRComum80.CRControle

        Private picFoto As New PictureBox With {.Dock = DockStyle.Fill, .SizeMode = PictureBoxSizeMode.Zoom}

        ''' <summary>The person whose photo CR_BuscaFoto shows.</summary>
        Public Property CR_iCodPessoa() As Integer

        Public Sub New()
            Controls.Add(picFoto)
        End Sub

        ''' <summary>Shows the photo of CR_iCodPessoa, or none when the person has none.</summary>
        Public Sub CR_BuscaFoto()
            CR_LimpaFoto()
            Dim rs As ADODB.Recordset = Consulta(Nothing, "SELECT ftoFoto FROM PESSOA_FOTO1 WHERE ftoCodPessoa = ?", CR_iCodPessoa)
            If rs.EOF OrElse Not TypeOf rs.Fields(0).Value Is Byte() Then Exit Sub
            Using ms As New IO.MemoryStream(DirectCast(rs.Fields(0).Value, Byte()))
                picFoto.Image = New Bitmap(Image.FromStream(ms))
            End Using
        End Sub

        Public Sub CR_LimpaFoto()
            If picFoto.Image IsNot Nothing Then picFoto.Image.Dispose()
            picFoto.Image = Nothing
        End Sub
    End Class

End Namespace
