Option Strict Off
Option Explicit On

''' <summary>
''' The payroll entries of a person (TAB_VERBASMOV): per company, person, competence (yyyymm) and
''' item, the payroll type and secondary type they belong to. MontaSet lists the person's entries
''' of competence DataCompetencia, or from it on (MovFuturo), of every payroll type or, with
''' BuscaEspecifica, of type TpFolhaGeral only. Exclui deletes the entry read last, or with LoteSet
''' every entry MontaSet lists; Salva inserts the entry read last with the types now set.
''' </summary>
Friend Class o76Movimento
    Inherits oTabela

    Public CodEmpresa As String
    Public CodPessoa As Integer
    Public DataCompetencia As Integer
    Public TipoFolha As String
    Public TipoFolhaSecund As String
    Private mLoteSet As Boolean
    Private mMovFuturo As Boolean
    Private mBuscaEspecifica As Boolean
    Private mTpFolhaGeral As String = ""

    Public Sub New()
        MyBase.New("TAB_VERBASMOV", "vbm", "CodEmpresa", "CodPessoa", "DataCompetencia")
    End Sub

    Public WriteOnly Property LoteSet() As Boolean
        Set(ByVal Value As Boolean)
            mLoteSet = Value
        End Set
    End Property

    Public WriteOnly Property MovFuturo() As Boolean
        Set(ByVal Value As Boolean)
            mMovFuturo = Value
        End Set
    End Property

    Public WriteOnly Property BuscaEspecifica() As Boolean
        Set(ByVal Value As Boolean)
            mBuscaEspecifica = Value
        End Set
    End Property

    Public WriteOnly Property TpFolhaGeral() As String
        Set(ByVal Value As String)
            mTpFolhaGeral = Value
        End Set
    End Property

    ''' <summary>The WHERE of the entries MontaSet lists, with its values added to pValores.</summary>
    Private Function Filtro(ByVal pValores As List(Of Object)) As String
        pValores.AddRange(Valores("CodEmpresa", "CodPessoa", "DataCompetencia"))
        Filtro = "vbmCodEmpresa = ? AND vbmCodPessoa = ? AND vbmDataCompetencia " & If(mMovFuturo, ">=", "=") & " ?"
        If mBuscaEspecifica Then
            Filtro = Filtro & " AND vbmTipoFolha = ?"
            pValores.Add(mTpFolhaGeral)
        End If
    End Function

    Public Sub MontaSet()
        Dim v As New List(Of Object)
        Dim sWhere As String = Filtro(v)
        Abre(sWhere, "vbmTipoFolhaSecund, vbmDataCompetencia, vbmCodVerba", v.ToArray())
    End Sub

    Public Overrides Sub Exclui()
        If Not mLoteSet Then
            ApagaCopia()
            Exit Sub
        End If
        Dim v As New List(Of Object)
        Dim sWhere As String = Filtro(v)
        Executa("Exclui", "DELETE FROM TAB_VERBASMOV WHERE " & sWhere, v.ToArray())
    End Sub

    Public Overloads Sub Salva()
        InsereCopia()
    End Sub

End Class
