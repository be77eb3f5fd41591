' Stand-in for the maker's pick list control CRPLst80 (ActiveX, can't be had): lists rows of a table or of a characteristic group from the database and hands back the one chosen.
Namespace CRPLst80

    ''' <summary>
    ''' What Sql names: 0 a table, whose columns Campo1 to Campo4 are listed; 1 a characteristic group, whose
    ''' table holds code (cadCodDetAssunto) and description (cadDenominacao). Each form names them its own way.
    ''' </summary>
    Public Enum crEnumTipoPickList
        DuplaLista = 0 : cr_Duplo = 0 : crPLTCodDescr = 0 : crTipoTabela = 0 : crPickListDB = 0 : crPLstCodAlf = 0
        PLTabela = 0 : CR_PICKLIST_MODELO_2 = 0 : crPickListCodigo = 0 : crListaComCodENome = 0 : crPLCodAlfa = 0
        Pick_Tela = 0 : csPickList = 0 : CR_CODIGO = 0 : crPickListTipo1 = 0 : crPLGrupo = 0 : PLComboBox = 0
        crEnumListaString = 0 : crTPLsimples = 0 : crTablePL = 0 : PL_GENERICO = 0 : crpCodigoTitulo = 0 : plLotacao = 0
        crLOTACAO = 0 : CRPLPickLst = 0 : enumPLNormal = 0 : crPickupCodigo = 0 : crPLSLotacao = 0 : PL77 = 0
        SimpleList = 1 : crEnumPLNormal = 1 : PLCaracteristica = 1 : crTipoCarac = 1 : crPickListAmbos = 1 : crPickListCarac = 1
        crPLSQLPadrao = 1 : crPickListTipo2 = 1 : CR_CODDESC = 1 : crPLTLista = 1 : crPickPadrao = 1 : PlstClassica = 1
        crPkListPadrao = 1 : plPickList = 1 : crLkUp = 1 : crPLOutros = 1 : crPLTDescricao = 1 : crEnumNenhumPL = 1
        crTPLcompleta = 1 : crPicklist = 1 : PLST_TABELA_TIPO = 1 : PICK_BUSCA = 1
    End Enum

    ''' <summary>
    ''' Invisible at run time: Ativa opens the list, Change tells the form what was chosen (Retorno1 to Retorno3).
    ''' The shape of the list (Campo, TituloCol, SqlOrd) is cleared after each Ativa, as each call sets its own.
    ''' </summary>
    Public Class PL
        Inherits CRComum80.CRControle

        Public Event Change(ByVal Indice As Short, ByVal Status As Boolean)
        Public Event TrapError(ByVal Tipo As Short, ByVal CodErro As Integer, ByVal Descricao As String, ByVal OndeOcorreu As String)

        Private mRetorno(2) As String

        Public Property Sql() As String = ""
        Public Property SqlOrdCod() As String = ""
        Public Property SqlOrdAlfa() As String = ""
        Public Property Titulo() As String = ""
        Public Property Tipo() As crEnumTipoPickList
        ''' <summary>Class of the database (0 Access, 1 Oracle, 2 SQL Server); the list's SQL is the same for all.</summary>
        Public Property DBClasse() As Integer
        Public Property DBConexao() As ADODB.Connection
        ''' <summary>Handed back with Change, so the form knows which field asked.</summary>
        Public Property Indice() As Short
        Public Property Campo1() As String = ""
        Public Property Campo2() As String = ""
        Public Property Campo3() As String = ""
        Public Property Campo4() As String = ""
        Public Property TituloCol1() As String = ""
        Public Property TituloCol2() As String = ""
        Public Property TituloCol3() As String = ""
        Public Property TituloCol4() As String = ""

        ''' <summary>First column of the row chosen ("" when none).</summary>
        Public ReadOnly Property Retorno1() As String
            Get
                Return mRetorno(0)
            End Get
        End Property

        Public ReadOnly Property Retorno2() As String
            Get
                Return mRetorno(1)
            End Get
        End Property

        Public ReadOnly Property Retorno3() As String
            Get
                Return mRetorno(2)
            End Get
        End Property

        ''' <summary>Opens the list; Change(Indice, True) when a row is chosen, (Indice, False) when none; TrapError when the query fails.</summary>
        Public Sub Ativa()
            Dim campos As New List(Of String)
            Dim titulos As New List(Of String)
            Dim cmp() As String = {Campo1, Campo2, Campo3, Campo4}
            Dim tit() As String = {TituloCol1, TituloCol2, TituloCol3, TituloCol4}
            Dim ordCod As String = SqlOrdCod, ordAlfa As String = SqlOrdAlfa
            If Tipo = crEnumTipoPickList.SimpleList Then
                campos.AddRange({"cadCodDetAssunto", "cadDenominacao"})
                ordCod = "ORDER BY cadCodDetAssunto" : ordAlfa = "ORDER BY cadDenominacao"
            Else
                For i As Integer = 0 To 3
                    If Trim(cmp(i)) <> "" Then campos.Add(cmp(i))
                Next
                If ordCod = "" Then ordCod = ordAlfa
                If ordAlfa = "" Then ordAlfa = ordCod
            End If
            For i As Integer = 0 To campos.Count - 1
                titulos.Add(If(Trim(tit(i)) <> "", tit(i), If(i = 0, "Código", "Descrição")))
            Next
            Dim escolhida As String() = Nothing
            Try
                Dim sSelect As String = "SELECT " & Join(campos.ToArray(), ", ") & " FROM " & Sql & " "
                escolhida = CRComum80.CRListaEscolha.Escolhe(Titulo, titulos.ToArray(), Function(alfa) Linhas(Consulta(DBConexao, sSelect & If(alfa, ordAlfa, ordCod))), ordCod <> ordAlfa)
            Catch ex As Exception
                Limpa()
                RaiseEvent TrapError(0, Err.Number, ex.Message, "PL.Ativa: " & Titulo)
                Exit Sub
            End Try
            Limpa()
            For i As Integer = 0 To 2
                mRetorno(i) = If(escolhida IsNot Nothing AndAlso i < escolhida.Length, escolhida(i), "")
            Next
            RaiseEvent Change(Indice, escolhida IsNot Nothing)
        End Sub

        Private Sub Limpa()
            Campo1 = "" : Campo2 = "" : Campo3 = "" : Campo4 = ""
            TituloCol1 = "" : TituloCol2 = "" : TituloCol3 = "" : TituloCol4 = ""
            SqlOrdCod = "" : SqlOrdAlfa = ""
        End Sub
    End Class

End Namespace
