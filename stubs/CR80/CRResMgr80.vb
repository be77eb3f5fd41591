' Stand-in for the maker's summary manager (CRResMgr80): a batch's summary lines written to a file, then shown in a window.
Imports System.IO
Imports System.Text

Namespace CRResMgr80

    ''' <summary>How the file is named and written: as given, or without accents.</summary>
    Public Enum crEnumRESNomeArquivo
        crEnumRESFixo = 0
        RESFmtNomeArquivo_ABSOLUTO = 0
        enArquivo = 0
        CREN_FORMATO_TXT = 0
        crRESTpArq_Data = 0
        crSemAcento = 1
    End Enum

    Public Class CRGerenciadorResumos
        Public CR_DirTemp As String = ""
        Public CR_Formato As crEnumRESNomeArquivo
        Public CR_NomeArquivo As String = ""
        Public CR_NroEstacao As Object = 0
        Public CR_Titulo As String = ""
        Private mIniciado As Boolean

        ''' <summary>CR_DirTemp\CR_NomeArquivo followed by the station in four digits, .TXT (HISTAFA_LOG0007.TXT).</summary>
        Private ReadOnly Property CR_Arquivo As String
            Get
                Return Path.Combine(CR_DirTemp, Ajusta(CR_NomeArquivo) & Right("0000" & CStr(CR_NroEstacao), 4) & ".TXT")
            End Get
        End Property

        ''' <summary>One line of the summary; the first line of this summary starts the file afresh.</summary>
        Public Sub CR_GravaTexto(ByVal pTexto As String)
            Dim linha As String = Ajusta(pTexto) & vbCrLf
            If mIniciado Then
                File.AppendAllText(CR_Arquivo, linha, Encoding.UTF8)
            Else
                File.WriteAllText(CR_Arquivo, linha, Encoding.UTF8)
                mIniciado = True
            End If
        End Sub

        ''' <summary>Shows the summary written so far in a window titled CR_Titulo, modal when pModal.</summary>
        Public Sub CR_ExibeResumo(ByVal pModal As Boolean)
            Dim f As New Form With {.Text = CR_Titulo, .Width = 640, .Height = 480, .StartPosition = FormStartPosition.CenterScreen}
            Dim t As New TextBox With {.Multiline = True, .ReadOnly = True, .ScrollBars = ScrollBars.Both, .WordWrap = False,
                .Dock = DockStyle.Fill, .Font = New Font(FontFamily.GenericMonospace, 9),
                .Text = If(File.Exists(CR_Arquivo), File.ReadAllText(CR_Arquivo, Encoding.UTF8), "")}
            f.Controls.Add(t)
            If pModal Then
                f.ShowDialog()
                f.Dispose()
            Else
                f.Show()
            End If
        End Sub

        Private Function Ajusta(ByVal s As String) As String
            If CR_Formato <> crEnumRESNomeArquivo.crSemAcento Then Return s
            Dim sb As New StringBuilder
            For Each c In s.Normalize(NormalizationForm.FormD)
                If Globalization.CharUnicodeInfo.GetUnicodeCategory(c) <> Globalization.UnicodeCategory.NonSpacingMark Then sb.Append(c)
            Next
            Return sb.ToString().Normalize(NormalizationForm.FormC)
        End Function
    End Class

End Namespace
