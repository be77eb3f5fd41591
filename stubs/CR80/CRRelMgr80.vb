' Stand-in for the maker's report manager over Crystal Reports (CRRelMgr80), a report engine that is not rebuilt:
' it writes what the code gives it to a text file in the temp folder (or PrintFileName for an export) and makes up no rows.
Imports System.IO
Imports System.Linq
Imports System.Text
Imports CRSql80.CRBanco

Namespace CRRelMgr80

    Public Enum crExpDestinationType
        crDestinationPreview = 0
        crDestinationPrinter = 1
        crEDTDiskFile = 2
        crExpDestinationDisk = 2
        crEDTEMailMAPI = 3
    End Enum

    Public Enum crExpFormatType
        crEFTText = 1
        crExpFormatTextWithoutFieldNames = 2
    End Enum

    Public Class CRObjeto
        Public Nome As String = ""
        Public Valor As String = ""
    End Class

    Public Class CRSubRelatorio
        Public Nome As String = ""
        Public SeletionFormula As String = ""
        ''' <summary>CRObjeto items: the sub-report's formulas.</summary>
        Public Formulas As Collection
    End Class

    Public Class CRGerenciadorRelatorios
        Public ReportFileName As String = ""
        Public Destination As crExpDestinationType = crExpDestinationType.crDestinationPreview
        Public PrintFileName As String = ""
        Public PrintFormatType As crExpFormatType = crExpFormatType.crEFTText
        Public WindowTitle As String = ""
        ''' <summary>The (sub-)report that SelectionFormula and LogOnServer apply to; empty for the main one.</summary>
        Public SubreportToChange As String = ""

        ' Report lists built from SQL (CR_RelList*).
        Public sCmd As String = ""
        Public iPageBreakControl As Integer
        Public bNoDataMode As Object
        Private mStatus As CRLib80.CRStatusReport
        Private mTitulos As String()
        Private mColunas As New List(Of String())

        Private mSelecao As New Dictionary(Of String, String)
        Private mLogon As New Dictionary(Of String, String)
        Private mFormulas As New SortedDictionary(Of Integer, String)
        Private mSubs As New List(Of CRSubRelatorio)
        Private mCodErro As Integer
        Private mMsgErro As String = ""

        Public ReadOnly Property CodErro As Integer
            Get
                Return mCodErro
            End Get
        End Property

        Public ReadOnly Property MsgErro As String
            Get
                Return mMsgErro
            End Get
        End Property

        Public ReadOnly Property ErrorReportNum As Integer
            Get
                Return mCodErro
            End Get
        End Property

        Public ReadOnly Property bStatusReport2 As CRLib80.CRStatusReport
            Get
                Return mStatus
            End Get
        End Property

        Public Property SelectionFormula As String
            Get
                Dim s As String = ""
                mSelecao.TryGetValue(SubreportToChange, s)
                Return s
            End Get
            Set(ByVal value As String)
                mSelecao(SubreportToChange) = value
            End Set
        End Property

        ''' <summary>Formula pIndice of the report, as "Name= value"; an empty text clears it.</summary>
        Public Sub SetFormula(ByVal pFormula As String, ByVal pIndice As Integer)
            If pFormula = "" Then mFormulas.Remove(pIndice) Else mFormulas(pIndice) = pFormula
        End Sub

        ''' <summary>The data source and user the (sub-)report logs on with; the password is not kept.</summary>
        Public Sub LogOnServer(ByVal pFonteDados As String, ByVal pUsuario As String, ByVal pSenha As String)
            mLogon(SubreportToChange) = pFonteDados & " (" & pUsuario & ")"
        End Sub

        Public Sub AddSubRelatorio(ByVal pSub As CRSubRelatorio)
            mSubs.Add(pSub)
        End Sub

        Public Sub ClearSubRelatorios()
            mSubs.Clear()
        End Sub

        Public ReadOnly Property GetNSubreports As Integer
            Get
                Return mSubs.Count
            End Get
        End Property

        Public Function GetNthSubreportName(ByVal pIndice As Integer) As String
            Return mSubs(pIndice).Nome
        End Function

        ''' <summary>Runs the report: writes what it was given to its file. False with CodErro/MsgErro when it can't.</summary>
        Public Function Action(ByVal pAcao As Integer) As Boolean
            Return Grava(Arquivo(False), Descricao())
        End Function

        ''' <summary>Exports the report to PrintFileName; pMostraMensagem tells where it went.</summary>
        Public Function Exporta(ByVal pMostraMensagem As Boolean) As Boolean
            Exporta = Grava(Arquivo(True), Descricao())
            If Exporta AndAlso pMostraMensagem Then MsgBox("Exportado para " & Arquivo(True), MsgBoxStyle.Information, WindowTitle)
        End Function

        Private Function Arquivo(ByVal pExporta As Boolean) As String
            If (pExporta OrElse Destination = crExpDestinationType.crEDTDiskFile) AndAlso PrintFileName <> "" Then Return PrintFileName
            Dim nome As String = Path.GetFileNameWithoutExtension(Replace(ReportFileName, "\", "/"))
            If nome = "" Then nome = If(WindowTitle <> "", WindowTitle, "Listagem")
            For Each c In Path.GetInvalidFileNameChars()
                nome = nome.Replace(c, "_"c)
            Next
            Return Path.Combine(Path.GetTempPath(), nome & ".txt")
        End Function

        Private Function Descricao() As StringBuilder
            Dim s As New StringBuilder
            s.AppendLine("Relatório: " & ReportFileName)
            If WindowTitle <> "" Then s.AppendLine("Título: " & WindowTitle)
            s.AppendLine("Destino: " & Destination.ToString() & If(PrintFileName <> "", " " & PrintFileName & " (" & PrintFormatType.ToString() & ")", ""))
            For Each k In mLogon.Keys
                s.AppendLine("LogOnServer" & If(k = "", "", " [" & k & "]") & ": " & mLogon(k))
            Next
            For Each k In mSelecao.Keys
                s.AppendLine("SelectionFormula" & If(k = "", "", " [" & k & "]") & ": " & mSelecao(k))
            Next
            For Each k In mFormulas.Keys
                s.AppendLine("Formula " & k & ": " & mFormulas(k))
            Next
            For Each sr In mSubs
                s.AppendLine("Sub-relatório " & sr.Nome & ": " & sr.SeletionFormula)
                If sr.Formulas IsNot Nothing Then
                    For Each o As CRObjeto In sr.Formulas
                        s.AppendLine("  Formula " & o.Nome & ": " & o.Valor)
                    Next
                End If
            Next
            Return s
        End Function

        Private Function Grava(ByVal pArquivo As String, ByVal pTexto As StringBuilder) As Boolean
            Try
                File.WriteAllText(pArquivo, pTexto.ToString(), Encoding.UTF8)
                mCodErro = 0 : mMsgErro = ""
                Return True
            Catch ex As Exception
                mCodErro = Err.Number : mMsgErro = ex.Message
                Return False
            End Try
        End Function

        ''' <summary>Starts a list report built from SQL (sCmd, titles, columns, then CR_RelExecuta).</summary>
        Public Sub CR_RelListDefConstruir(ByVal pTipo As CRLib80.CRRelListagem, ByVal pPaisagem As Boolean, ByVal pTotal As Boolean, ByVal pQuebra As Boolean, ByVal pSubTotal As Boolean, ByVal pRodape As String)
            mCodErro = 0 : mMsgErro = ""
            mStatus = 0
            mTitulos = Nothing
            mColunas.Clear()
        End Sub

        Public Sub CR_RelListAddTitulos(ByVal pTitulo As String, ByVal pCabecalho As Boolean, ByVal pSubTitulo1 As String, ByVal pSubTitulo2 As String)
            mTitulos = If(pCabecalho, New String() {pTitulo, pSubTitulo1, pSubTitulo2}, New String() {})
        End Sub

        ''' <summary>A column: its width and height in twips, alignment, heading, field ({TABLE.column}), text alignment, mask, decimals, total; the heading and the field are kept.</summary>
        Public Sub CR_RelListAddDefinicaoColuna(ByVal pLargura As Integer, ByVal pAltura As Integer, ByVal pJustif As CRLib80.CRJustifColuna, ByVal pTitulo As String, ByVal pCampo As String, ByVal pJustifTexto As CRLib80.CRJustifTextoColuna, ByVal pMascara As String, ByVal pDecimais As Integer, ByVal pTotaliza As Boolean)
            mColunas.Add(New String() {pTitulo, pCampo.Trim("{"c, "}"c).Split("."c).Last()})
        End Sub

        ''' <summary>Runs sCmd and writes its rows, one line a row, under the headings.</summary>
        Public Function CR_RelExecuta() As Boolean
            Try
                Dim s = Descricao()
                s.AppendLine("SQL: " & sCmd)
                If mTitulos IsNot Nothing Then
                    For Each t In mTitulos
                        If t <> "" Then s.AppendLine(t)
                    Next
                End If
                s.AppendLine(String.Join(" ", mColunas.Select(Function(c) c(0))))
                Dim rs = Abre(CRLib80.Conexao(Nothing), sCmd)
                Dim n As Integer = 0
                Do While Not rs.EOF
                    s.AppendLine(String.Join(" ", mColunas.Select(Function(c) Texto(rs.Fields(c(1)).Value))))
                    n += 1
                    rs.MoveNext()
                Loop
                rs.Close()
                mStatus = CRLib80.CRStatusReport.crFim
                mColunas.Clear()
                ' Without rows the report is written only in bNoDataMode.
                If n = 0 AndAlso Not CBool(If(bNoDataMode, False)) Then
                    mCodErro = 1 : mMsgErro = "Relatório sem dados"
                    Return False
                End If
                Return Grava(Arquivo(False), s)
            Catch ex As Exception
                mCodErro = Err.Number : mMsgErro = ex.Message
                mStatus = CRLib80.CRStatusReport.crFim
                Return False
            End Try
        End Function
    End Class

End Namespace
