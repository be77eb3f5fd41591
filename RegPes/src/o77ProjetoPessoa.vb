' Reads, adds, updates and deletes rows that link a person to a project, using one of three tables
' picked by TipoRateio: 0 uses PROJETO_PESSOA, 1 uses PROJETO_PESSOA_ATIV (adds an activity) and 2
' uses PROJETO_PESSOA_ATIV_LOTAC (adds activity, company, branch and lotacao). The caller sets BD,
' TipoRateio and the key properties, calls a method, and then reads Retorno: 0 success, 1 no rows
' or no more rows, 2 error, 15 row already exists on insert, 45 row not found on update. MontaSet
' or MontaSetFiltro opens a query into mvarDset and copies the first row into the private fields
' through sMoveDados or sMoveDadosFiltro. LeProximo or LeProximoFiltro then moves to later rows,
' and must be paired with the same kind of query. Salva and Exclui build their own SQL from the
' fields and do not touch mvarDset.
Option Strict Off
Option Explicit On
Imports CR77Lib
Friend Class o77ProjetoPessoa

    Implements IDisposable

    '//DECLARAÇAO DAS VARIAVEIS LOCAIS DA PROPRIEDADE DA CLASSE.
    Private mvarCn As ADODB.Connection 'local copy
    ''' <summary>
    ''' Recordset of the last MontaSet or MontaSetFiltro query; it stays open between calls so
    ''' LeProximo and LeProximoFiltro can move through it, and it is closed on the next query or on
    ''' Dispose.
    ''' </summary>
    Private mvarDset As ADODB.Recordset 'local copy
    ''' <summary>
    ''' Status of the last call, read through Retorno: 0 ok, 1 no rows, 2 error, 15 duplicate on
    ''' insert, 45 row not found on update.
    ''' </summary>
    Private mvarRetorno As Short 'local copy
    Private mvarTipoBanco As Short 'local copy


    '//DECLARAÇAO DAS VARIAVEIS LOCAIS DAS PROPRIEDADES INDIVIDUAIS
    '//DA CLASSE.
    '-- Entidade <PROJETO_PESSOA>
    Private mpjpCodPessoa As Integer 'local copy
    ''' <summary>
    ''' Part of every key used by Salva and Exclui, quoted in SQL through fTextoSql.
    ''' </summary>
    Private mpjpCodProjeto As String 'local copy
    ''' <summary>
    ''' Stored as Double but exposed as Single by Participacao, so values pass through a Single
    ''' conversion on the way in and out.
    ''' </summary>
    Private mpjpParticipacao As Double 'local copy
    Private mpjpReserva As String 'local copy
    '//Campos incluidos por estarem presentes em tabelas ligadas a PROJETO.
    Private mprjDenominacao As String 'local copy
    ''' <summary>
    ''' Part of the row key in Salva and Exclui; sMoveDadosFiltro does not set it, so after a
    ''' filtered read it keeps whatever the caller last gave it.
    ''' </summary>
    Private mpjpCompetInicial As Integer 'local copy
    ''' <summary>
    ''' Used as the filter in MontaSetFiltro, and it is the only date-like column that Salva changes
    ''' on update.
    ''' </summary>
    Private mpjpCompetFinal As Integer 'local copy
    Private mpjpPreponderante As Short 'local copy
    ''' <summary>
    ''' Chooses the table and the extra key columns for every query: 0, 1 or 2; see the overview.
    ''' </summary>
    Private mvarTipoRateio As Short
    ''' <summary>
    ''' Key column only when TipoRateio is 1 or 2; sMoveDados clears it when TipoRateio is 0.
    ''' </summary>
    Private mpjpCodAtividade As String
    ''' <summary>
    ''' Filled from the Denominacao column of PROJETO_ATIVIDADE, which the MontaSet query joins only
    ''' when TipoRateio is not 0.
    ''' </summary>
    Private mprjDenominacaoAtividade As String


    '-- Entidade <MATRICULA_EXTERNA>
    Private mpjpMatricula As Integer
    Private mpjpNome As String
    ''' <summary>
    ''' Company, branch and lotacao are key columns only when TipoRateio is 2; both read paths reset
    ''' them to "" and 0 in the other modes.
    ''' </summary>
    Private mpjpCodEmpresa As String 'local copy
    Private mpjpNroFilial As Short 'local copy
    Private mpjpCodLotacao As String 'local copy

    Public ReadOnly Property Matricula() As Integer
        Get
            Matricula = mpjpMatricula
        End Get
    End Property

    Public ReadOnly Property Nome() As String
        Get
            Nome = mpjpNome
        End Get
    End Property

    '-- Entidade <PROJETO_PESSOA>
    Public Property CodPessoa() As Integer
        Get
            CodPessoa = mpjpCodPessoa
        End Get
        Set(ByVal Value As Integer)
            mpjpCodPessoa = Value
        End Set
    End Property

    Public Property NroFilial() As Short
        Get
            NroFilial = mpjpNroFilial
        End Get
        Set(ByVal Value As Short)
            mpjpNroFilial = Value
        End Set
    End Property

    Public Property Preponderante() As Short
        Get
            Preponderante = mpjpPreponderante
        End Get
        Set(ByVal Value As Short)
            mpjpPreponderante = Value
        End Set
    End Property

    Public Property CompetFinal() As Integer
        Get
            CompetFinal = mpjpCompetFinal
        End Get
        Set(ByVal Value As Integer)
            mpjpCompetFinal = Value
        End Set
    End Property

    Public Property CompetInicial() As Integer
        Get
            CompetInicial = mpjpCompetInicial
        End Get
        Set(ByVal Value As Integer)
            mpjpCompetInicial = Value
        End Set
    End Property

    Public Property CodProjeto() As String
        Get
            CodProjeto = mpjpCodProjeto
        End Get
        Set(ByVal Value As String)
            mpjpCodProjeto = Value
        End Set
    End Property

    Public Property CodAtividade() As String
        Get
            CodAtividade = mpjpCodAtividade
        End Get
        Set(ByVal Value As String)
            mpjpCodAtividade = Value
        End Set
    End Property

    Public Property CodEmpresa() As String
        Get
            CodEmpresa = mpjpCodEmpresa
        End Get
        Set(ByVal Value As String)
            mpjpCodEmpresa = Value
        End Set
    End Property

    Public Property CodLotacao() As String
        Get
            CodLotacao = mpjpCodLotacao
        End Get
        Set(ByVal Value As String)
            mpjpCodLotacao = Value
        End Set
    End Property

    ''' <summary>
    ''' Narrows the Double field to Single on get and widens the Single value on set.
    ''' </summary>
    Public Property Participacao() As Single
        Get
            Participacao = mpjpParticipacao
        End Get
        Set(ByVal Value As Single)
            mpjpParticipacao = Value
        End Set
    End Property

    Public Property Reserva() As String
        Get
            Reserva = mpjpReserva
        End Get
        Set(ByVal Value As String)
            mpjpReserva = Value
        End Set
    End Property

    Public ReadOnly Property Denominacao() As String
        Get
            Denominacao = mprjDenominacao
        End Get
    End Property
    Public ReadOnly Property DenominacaoAtividade() As String
        Get
            DenominacaoAtividade = mprjDenominacaoAtividade
        End Get
    End Property
    ''' <summary>
    ''' Connection owned by the caller. MontaSet and MontaSetFiltro check it for Nothing; Salva and
    ''' Exclui do not, so a missing connection there ends in their error handler with Retorno 2.
    ''' </summary>
    Public Property BD() As ADODB.Connection
        Get
            BD = mvarCn
        End Get
        Set(ByVal Value As ADODB.Connection)
            mvarCn = Value
        End Set
    End Property

    Public ReadOnly Property Retorno() As Short
        Get
            Retorno = mvarRetorno
        End Get
    End Property

    ''' <summary>
    ''' Stored only; none of the methods here read it.
    ''' </summary>
    Public WriteOnly Property TipoBanco() As Short
        Set(ByVal Value As Short)
            mvarTipoBanco = Value
        End Set
    End Property

    ''' <summary>
    ''' Values other than 0 and 1 take the "else" branches in MontaSet and Salva, so they act like 2
    ''' there, while MontaSetFiltro returns 1 for anything but 1 or 2.
    ''' </summary>
    Public WriteOnly Property TipoRateio() As Short
        Set(ByVal Value As Short)
            mvarTipoRateio = Value
        End Set
    End Property

    ''' <summary>
    ''' Lists every row of one person, by CodPessoa, in the table chosen by TipoRateio. It leaves
    ''' the first row in the fields, and LeProximo gives the rest. A typical loop calls MontaSet,
    ''' and while Retorno is 0 it reads the properties and then calls LeProximo.
    ''' </summary>
    Public Sub MontaSet()
        Dim sql As String

        On Error GoTo MontaSet_Error

        sql = ""

        ' Without a connection it shows a message box and stops with Retorno 2 before any query.
        If mvarCn Is Nothing Then
            VBLibrary.VB6Methods.MsgBox6("oProjetoPess:Banco de Dados não informado!", MsgBoxStyle.Critical, "Método: MontaSet")
            mvarRetorno = 2
            Exit Sub
        End If

        ' Closes the recordset of an earlier query first, so repeated calls on the same object do
        ' not leave recordsets open.
        If (mvarDset Is Nothing) = False Then
            If mvarDset.State = ADODB.ObjectStateEnum.adStateOpen Then mvarDset.Close()
        End If
        mvarDset = Nothing

        ' Joins PROJETO so that prjDenominacao is present for sMoveDados. Example: with CodPessoa
        ' 15 and mode 0, the query is "SELECT * FROM PROJETO_PESSOA, PROJETO WHERE pjpCodPessoa =
        ' 15 AND prjCodProjeto = pjpCodProjeto ORDER BY pjpCompetInicial ASC".
        If mvarTipoRateio = 0 Then
            sql = "SELECT * FROM PROJETO_PESSOA, PROJETO WHERE pjpCodPessoa = " & mpjpCodPessoa
            sql = sql & " AND prjCodProjeto = pjpCodProjeto"
            sql = sql & " ORDER BY pjpCompetInicial ASC"

        ElseIf mvarTipoRateio = 1 Then
            ' Modes 1 and 2 also join PROJETO_ATIVIDADE on project and activity; that table gives
            ' the Denominacao column which sMoveDados reads for those modes.
            sql = "SELECT * FROM PROJETO_PESSOA_ATIV, PROJETO, PROJETO_ATIVIDADE WHERE pjpCodPessoa = " & mpjpCodPessoa
            sql = sql & " AND prjCodProjeto = pjpCodProjeto"
            sql = sql & " AND CodProjeto = pjpCodProjeto"
            sql = sql & " AND CodAtividade = pjpCodAtividade"
            sql = sql & " ORDER BY pjpCodProjeto, pjpCodAtividade, pjpCompetInicial ASC"

        Else
            sql = "SELECT * FROM PROJETO_PESSOA_ATIV_LOTAC, PROJETO, PROJETO_ATIVIDADE WHERE pjpCodPessoa = " & mpjpCodPessoa
            sql = sql & " AND prjCodProjeto = pjpCodProjeto"
            sql = sql & " AND CodProjeto = pjpCodProjeto"
            sql = sql & " AND CodAtividade = pjpCodAtividade"
            sql = sql & " ORDER BY pjpCodLotacao,pjpCodAtividade, prjCodProjeto, pjpCompetInicial ASC"
        End If

        ' The result stays in mvarDset so LeProximo can continue from it.
        mvarDset = mvarCn.Execute(sql, , 0)
        '//verificando se o arquivo possui registros
        If mvarDset.EOF Then
            ' With no rows the fields keep the values they held before the call; only Retorno
            ' tells the caller nothing was found.
            mvarRetorno = 1
            Exit Sub
        End If
        sMoveDados()
        Exit Sub
MontaSet_Error:
        ' Any runtime error, such as a missing table or column, is reported through CR_TrataErros
        ' and leaves Retorno at 2.
        CR_TrataErros(Err.Number, Err.Description, 0, "Método: MontaSet")
        mvarRetorno = 2
    End Sub

    ''' <summary>
    ''' Lists the people linked to one project and activity (and, for mode 2, one lotacao) whose
    ''' CompetFinal equals the CompetFinal set here, ordered by name. It joins MATRICULA_EXTERNA on
    ''' pjpCodPessoa = mteCodPessoa to get the name and the external number.
    ''' </summary>
    Public Sub MontaSetFiltro()
        Dim sql As String

        On Error GoTo MontaSetFiltro_Error

        sql = ""

        If mvarCn Is Nothing Then
            ' The message text names MontaSet even though it is shown by this method.
            VBLibrary.VB6Methods.MsgBox6("oProjetoPess:Banco de Dados não informado!", MsgBoxStyle.Critical, "Método: MontaSet")
            mvarRetorno = 2
            Exit Sub
        End If

        If (mvarDset Is Nothing) = False Then
            If mvarDset.State = ADODB.ObjectStateEnum.adStateOpen Then mvarDset.Close()
        End If
        mvarDset = Nothing


        If mvarTipoRateio = 1 Then
            sql = "SELECT *"
            sql = sql & " FROM PROJETO_PESSOA_ATIV, MATRICULA_EXTERNA"
            sql = sql & " Where pjpCodPessoa = mteCodPessoa"
            ' fTextoSql doubles any apostrophe, so a code such as AB'C is sent as 'AB''C' and the
            ' literal stays closed.
            sql = sql & " AND pjpCodProjeto = '" & fTextoSql(mpjpCodProjeto) & "'"
            sql = sql & " AND pjpCodAtividade = '" & fTextoSql(mpjpCodAtividade) & "'"
            sql = sql & " AND pjpCompetFinal = " & mpjpCompetFinal
            sql = sql & " ORDER BY mteNomeExtenso ASC"

        ElseIf mvarTipoRateio = 2 Then
            sql = "SELECT *"
            sql = sql & " FROM PROJETO_PESSOA_ATIV_LOTAC, MATRICULA_EXTERNA"
            sql = sql & " Where pjpCodPessoa = mteCodPessoa"
            sql = sql & " AND pjpCodProjeto = '" & fTextoSql(mpjpCodProjeto) & "'"
            sql = sql & " AND pjpCodAtividade = '" & fTextoSql(mpjpCodAtividade) & "'"
            sql = sql & " AND pjpCodLotacao = '" & fTextoSql(mpjpCodLotacao) & "'"
            sql = sql & " AND pjpCompetFinal = " & mpjpCompetFinal
            sql = sql & " ORDER BY mteNomeExtenso ASC"
        Else
            ' Mode 0 has no filtered query. It returns 1 without running SQL, and because mvarDset
            ' was set to Nothing above, LeProximoFiltro will also return 1.
            mvarRetorno = 1
            Exit Sub
        End If

        mvarDset = mvarCn.Execute(sql, , 0)
        '//verificando se o arquivo possui registros
        If mvarDset.EOF Then
            mvarRetorno = 1
            Exit Sub
        End If
        ' Only sMoveDadosFiltro fits this result set, because it has no PROJETO columns.
        sMoveDadosFiltro()
        Exit Sub
MontaSetFiltro_Error:
        CR_TrataErros(Err.Number, Err.Description, 0, "Método: MontaSetFiltro")
        mvarRetorno = 2
    End Sub

    ''' <summary>
    ''' pModo 1 inserts and any other value updates. The method first looks up the row by its key
    ''' (person, project, activity and lotacao by mode, and CompetInicial) to choose the outcome.
    ''' </summary>
    Public Sub Salva(ByVal pModo As Short)
        Dim vObjSet As ADODB.Recordset
        Dim sql As String
        Dim vNovo As Short
        Dim vAfetados As Object = Nothing

        On Error GoTo Salva_Error

        If mvarTipoRateio = 0 Then
            sql = "SELECT * FROM PROJETO_PESSOA"
        ElseIf mvarTipoRateio = 1 Then
            sql = "SELECT * FROM PROJETO_PESSOA_ATIV"
        Else
            sql = "SELECT * FROM PROJETO_PESSOA_ATIV_LOTAC"
        End If

        sql = sql & " WHERE "
        sql = sql & " pjpCodPessoa = " & mpjpCodPessoa
        sql = sql & " AND pjpCodProjeto ='" & fTextoSql(mpjpCodProjeto) & "'"
        If mvarTipoRateio = 1 Then
            sql = sql & " AND pjpCodAtividade ='" & fTextoSql(mpjpCodAtividade) & "'"
        ElseIf mvarTipoRateio = 2 Then
            sql = sql & " AND pjpCodAtividade ='" & fTextoSql(mpjpCodAtividade) & "'"
            sql = sql & " AND pjpCodLotacao ='" & fTextoSql(mpjpCodLotacao) & "'"
        End If
        sql = sql & " AND pjpCompetInicial = " & mpjpCompetInicial

        ' The lookup recordset is local and is closed on every exit path, either at the early
        ' exits below or at Salva_Exit.
        vObjSet = mvarCn.Execute(sql, , 0)

        ' Decision table: no row and pModo 1 gives an insert; no row and another pModo gives 45; a
        ' row found and pModo 1 gives 15; a row found and another pModo gives an update.
        If vObjSet.EOF Then
            If pModo = 1 Then
                vNovo = 1
            Else
                mvarRetorno = 45
                vObjSet.Close()
                vObjSet = Nothing
                Exit Sub
            End If
        Else
            If pModo = 1 Then
                mvarRetorno = 15
                vObjSet.Close()
                vObjSet = Nothing
                Exit Sub
            Else
                vNovo = 0
            End If
        End If

        ' The column list and the VALUES list must stay in the same order for each mode; for mode
        ' 1 the order is person, project, activity, initial, final, participation, preponderant,
        ' reserva.
        If vNovo = 1 Then
            If mvarTipoRateio = 0 Then
                sql = "INSERT INTO PROJETO_PESSOA("
            ElseIf mvarTipoRateio = 1 Then
                sql = "INSERT INTO PROJETO_PESSOA_ATIV("
            Else
                sql = "INSERT INTO PROJETO_PESSOA_ATIV_LOTAC("
            End If
            sql = sql & " pjpCodPessoa,"
            If mvarTipoRateio = 1 Then
                sql = sql & " pjpCodProjeto,pjpCodAtividade, pjpCompetInicial, pjpCompetFinal,"
            ElseIf mvarTipoRateio = 2 Then
                sql = sql & " pjpCodProjeto,pjpCodAtividade, pjpCodEmpresa, pjpNroFilial, pjpCodLotacao, pjpCompetInicial, pjpCompetFinal,"
            Else
                sql = sql & " pjpCodProjeto, pjpCompetInicial, pjpCompetFinal,"
            End If
            sql = sql & " pjpParticipacao,pjpPreponderante,"
            sql = sql & "pjpReserva)"
            sql = sql & " VALUES ("
            sql = sql & mpjpCodPessoa & ","
            sql = sql & "'" & fTextoSql(mpjpCodProjeto) & "',"
            If mvarTipoRateio = 1 Then
                sql = sql & "'" & fTextoSql(mpjpCodAtividade) & "',"
            ElseIf mvarTipoRateio = 2 Then
                sql = sql & "'" & fTextoSql(mpjpCodAtividade) & "',"
                sql = sql & "'" & fTextoSql(mpjpCodEmpresa) & "',"
                ' Branch number is numeric, so it is written without quotes.
                sql = sql & mpjpNroFilial & ","
                sql = sql & "'" & fTextoSql(mpjpCodLotacao) & "',"
            End If
            sql = sql & mpjpCompetInicial & ","
            sql = sql & mpjpCompetFinal & ","
            ' Participacao is turned into text with CStr and passed through CR_DesformatVlr before
            ' being placed in the SQL. Reserva goes through CR_fCheckTexto, not fTextoSql.
            sql = sql & CR_DesformatVlr(CStr(mpjpParticipacao)) & ","
            sql = sql & mpjpPreponderante & ","
            sql = sql & "'" & CR_fCheckTexto(mpjpReserva) & "')"

        Else
            ' The update changes only CompetFinal, Participacao, Preponderante and Reserva; the
            ' key columns stay as they are.
            If mvarTipoRateio = 0 Then
                sql = "UPDATE PROJETO_PESSOA SET "
            ElseIf mvarTipoRateio = 1 Then
                sql = "UPDATE PROJETO_PESSOA_ATIV SET "
            Else
                sql = "UPDATE PROJETO_PESSOA_ATIV_LOTAC SET "
            End If
            sql = sql & "pjpCompetFinal = " & mpjpCompetFinal & ","
            sql = sql & "pjpParticipacao = " & CR_DesformatVlr(CStr(mpjpParticipacao)) & ","
            sql = sql & "pjpPreponderante = " & mpjpPreponderante & ","
            sql = sql & "pjpReserva ='" & CR_fCheckTexto(mpjpReserva) & "'"
            sql = sql & " WHERE "
            sql = sql & " pjpCodPessoa = " & mpjpCodPessoa
            sql = sql & " AND pjpCodProjeto ='" & fTextoSql(mpjpCodProjeto) & "'"
            If mvarTipoRateio = 1 Then
                sql = sql & " AND pjpCodAtividade ='" & fTextoSql(mpjpCodAtividade) & "'"
            ElseIf mvarTipoRateio = 2 Then
                ' For mode 2 the WHERE also requires company and branch, which the lookup above
                ' did not check. If those do not match, no row is changed, and the check below
                ' turns that into 45.
                sql = sql & " AND pjpCodAtividade ='" & fTextoSql(mpjpCodAtividade) & "'"
                sql = sql & " AND pjpCodEmpresa ='" & fTextoSql(mpjpCodEmpresa) & "'"
                sql = sql & " AND pjpNroFilial =" & mpjpNroFilial
                sql = sql & " AND pjpCodLotacao ='" & fTextoSql(mpjpCodLotacao) & "'"
            End If
            sql = sql & " AND pjpCompetInicial = " & mpjpCompetInicial

        End If

        ' The second argument receives the number of rows the statement changed.
        mvarCn.Execute(sql, vAfetados)

        ' Only an update with zero changed rows counts as "not found"; a successful insert always
        ' gives 0.
        If vNovo = 0 And CInt(vAfetados) = 0 Then
            mvarRetorno = 45
        Else
            mvarRetorno = 0
        End If

' Reached both on the normal path and through Resume after an error, so the lookup recordset is
' closed in both cases.
Salva_Exit:
        If (vObjSet Is Nothing) = False Then
            vObjSet.Close()
        End If
        vObjSet = Nothing
        Exit Sub
Salva_Error:
        CR_TrataErros(Err.Number, Err.Description, 0, "Método: Salva")
        mvarRetorno = 2
        Resume Salva_Exit
    End Sub

    ''' <summary>
    ''' Copies the current row of mvarDset into the fields after MontaSet or LeProximo, turning
    ''' database nulls into 0 or "". It reads prjDenominacao, so it raises an error (Retorno 2) if
    ''' used on a MontaSetFiltro result.
    ''' </summary>
    Private Sub sMoveDados()
        On Error GoTo sMoveDados_Error

        '//se a instância do Recordset objDset possuir
        '//o valor Nothing então
        If (mvarDset Is Nothing) Then
            mvarRetorno = 1
            Exit Sub
        End If
        If mvarDset.EOF Then
            mvarRetorno = 1
            Exit Sub
        End If

        If IsDBNull(mvarDset.Fields("pjpCodPessoa").Value) Then
            mpjpCodPessoa = 0
        Else
            mpjpCodPessoa = mvarDset.Fields("pjpCodPessoa").Value
        End If
        If IsDBNull(mvarDset.Fields("pjpCodProjeto").Value) Then
            mpjpCodProjeto = ""
        Else
            mpjpCodProjeto = mvarDset.Fields("pjpCodProjeto").Value
        End If
        ' Columns that the current mode's table lacks are reset rather than read, so values from
        ' an earlier row or mode do not carry over.
        If mvarTipoRateio = 1 Then
            If IsDBNull(mvarDset.Fields("pjpCodAtividade").Value) Then
                mpjpCodAtividade = ""
            Else
                mpjpCodAtividade = mvarDset.Fields("pjpCodAtividade").Value
            End If
            mpjpCodEmpresa = ""
            mpjpNroFilial = 0
            mpjpCodLotacao = ""

        ElseIf mvarTipoRateio = 2 Then
            If IsDBNull(mvarDset.Fields("pjpCodAtividade").Value) Then
                mpjpCodAtividade = ""
            Else
                mpjpCodAtividade = mvarDset.Fields("pjpCodAtividade").Value
            End If
            If IsDBNull(mvarDset.Fields("pjpCodEmpresa").Value) Then
                mpjpCodEmpresa = ""
            Else
                mpjpCodEmpresa = mvarDset.Fields("pjpCodEmpresa").Value
            End If
            If IsDBNull(mvarDset.Fields("pjpNroFilial").Value) Then
                mpjpNroFilial = 0
            Else
                mpjpNroFilial = mvarDset.Fields("pjpNroFilial").Value
            End If
            If IsDBNull(mvarDset.Fields("pjpcodlotacao").Value) Then
                mpjpCodLotacao = ""
            Else
                mpjpCodLotacao = mvarDset.Fields("pjpcodlotacao").Value
            End If
        Else
            mpjpCodAtividade = ""
            mpjpCodEmpresa = ""
            mpjpNroFilial = 0
            mpjpCodLotacao = ""
        End If

        If IsDBNull(mvarDset.Fields("pjpParticipacao").Value) Then
            mpjpParticipacao = 0
        Else
            ' Participation is passed through CR_fFormataValor before it is stored.
            mpjpParticipacao = CR_fFormataValor(mvarDset.Fields("pjpParticipacao").Value)
        End If

        If IsDBNull(mvarDset.Fields("pjpReserva").Value) Then
            mpjpReserva = ""
        Else
            mpjpReserva = mvarDset.Fields("pjpReserva").Value
        End If

        If IsDBNull(mvarDset.Fields("prjDenominacao").Value) Then
            mprjDenominacao = ""
        Else
            mprjDenominacao = mvarDset.Fields("prjDenominacao").Value
        End If

        If IsDBNull(mvarDset.Fields("pjpCompetInicial").Value) Then
            mpjpCompetInicial = 0
        Else
            mpjpCompetInicial = mvarDset.Fields("pjpCompetInicial").Value
        End If

        If IsDBNull(mvarDset.Fields("pjpCompetFinal").Value) Then
            mpjpCompetFinal = 0
        Else
            mpjpCompetFinal = mvarDset.Fields("pjpCompetFinal").Value
        End If

        If IsDBNull(mvarDset.Fields("pjpPreponderante").Value) Then
            mpjpPreponderante = 0
        Else
            mpjpPreponderante = mvarDset.Fields("pjpPreponderante").Value
        End If
        ' Denominacao exists only when PROJETO_ATIVIDADE was joined, which happens only for modes
        ' other than 0.
        If mvarTipoRateio <> 0 Then
            If IsDBNull(mvarDset.Fields("Denominacao").Value) Then
                mprjDenominacaoAtividade = ""
            Else
                mprjDenominacaoAtividade = mvarDset.Fields("Denominacao").Value
            End If
        Else
            mprjDenominacaoAtividade = ""
        End If
        mvarRetorno = 0
        Exit Sub
sMoveDados_Error:
        CR_TrataErros(Err.Number, Err.Description, 0, "Método: MoveDados")
        mvarRetorno = 2
    End Sub


    ''' <summary>
    ''' Copies the current row of a MontaSetFiltro result into the fields: person, external number,
    ''' name, participation, preponderant and, for mode 2, company, branch and lotacao. Project,
    ''' activity, CompetInicial, CompetFinal and Reserva are not read and keep the values the caller
    ''' set for the filter.
    ''' </summary>
    Private Sub sMoveDadosFiltro()
        On Error GoTo sMoveDadosFiltro_Error

        '//se a instância do Recordset objDset possuir
        '//o valor Nothing então
        If (mvarDset Is Nothing) Then
            mvarRetorno = 1
            Exit Sub
        End If
        If mvarDset.EOF Then
            mvarRetorno = 1
            Exit Sub
        End If
        If IsDBNull(mvarDset.Fields("pjpCodPessoa").Value) Then
            mpjpCodPessoa = 0
        Else
            mpjpCodPessoa = mvarDset.Fields("pjpCodPessoa").Value
        End If

        If IsDBNull(mvarDset.Fields("mteNroMatrExterno").Value) Then
            mpjpMatricula = 0
        Else
            mpjpMatricula = mvarDset.Fields("mteNroMatrExterno").Value
        End If

        If IsDBNull(mvarDset.Fields("mteNomeExtenso").Value) Then
            mpjpNome = ""
        Else
            mpjpNome = mvarDset.Fields("mteNomeExtenso").Value
        End If

        If IsDBNull(mvarDset.Fields("pjpParticipacao").Value) Then
            mpjpParticipacao = 0
        Else
            mpjpParticipacao = CR_fFormataValor(mvarDset.Fields("pjpParticipacao").Value)
        End If

        If IsDBNull(mvarDset.Fields("pjpPreponderante").Value) Then
            mpjpPreponderante = 0
        Else
            mpjpPreponderante = mvarDset.Fields("pjpPreponderante").Value
        End If

        ' Mode 1 rows have no company, branch or lotacao, so these are cleared.
        If mvarTipoRateio = 1 Then
            mpjpCodEmpresa = ""
            mpjpNroFilial = 0
            mpjpCodLotacao = ""
        ElseIf mvarTipoRateio = 2 Then
            If IsDBNull(mvarDset.Fields("pjpCodEmpresa").Value) Then
                mpjpCodEmpresa = ""
            Else
                mpjpCodEmpresa = mvarDset.Fields("pjpCodEmpresa").Value
            End If
            If IsDBNull(mvarDset.Fields("pjpNroFilial").Value) Then
                mpjpNroFilial = 0
            Else
                mpjpNroFilial = mvarDset.Fields("pjpNroFilial").Value
            End If
            If IsDBNull(mvarDset.Fields("pjpcodlotacao").Value) Then
                mpjpCodLotacao = ""
            Else
                mpjpCodLotacao = mvarDset.Fields("pjpcodlotacao").Value
            End If
        Else
            mpjpCodEmpresa = ""
            mpjpNroFilial = 0
            mpjpCodLotacao = ""
        End If

        mvarRetorno = 0
        Exit Sub
sMoveDadosFiltro_Error:
        CR_TrataErros(Err.Number, Err.Description, 0, "Método: sMoveDadosFiltro")
        mvarRetorno = 2
    End Sub

    ''' <summary>
    ''' Deletes the row that matches the full key for the current mode. Retorno is 0 even when no
    ''' row matched, because the affected count is not checked.
    ''' </summary>
    Public Sub Exclui()
        Dim sql As String

        On Error GoTo Exclui_Error

        If mvarTipoRateio = 0 Then
            sql = "DELETE  FROM PROJETO_PESSOA WHERE pjpCodPessoa = " & mpjpCodPessoa
        ElseIf mvarTipoRateio = 1 Then
            sql = "DELETE  FROM PROJETO_PESSOA_ATIV WHERE pjpCodPessoa = " & mpjpCodPessoa
        ElseIf mvarTipoRateio = 2 Then
            sql = "DELETE  FROM PROJETO_PESSOA_ATIV_LOTAC WHERE pjpCodPessoa = " & mpjpCodPessoa
        End If

        sql = sql & " AND pjpCodProjeto = '" & fTextoSql(mpjpCodProjeto) & "'"
        If mvarTipoRateio = 1 Then
            sql = sql & " AND pjpCodAtividade = '" & fTextoSql(mpjpCodAtividade) & "'"
        ElseIf mvarTipoRateio = 2 Then
            sql = sql & " AND pjpCodAtividade = '" & fTextoSql(mpjpCodAtividade) & "'"
            ' In mode 2 company and branch are part of the delete key, so they must be set as well
            ' as activity and lotacao.
            sql = sql & " AND pjpCodEmpresa = '" & fTextoSql(mpjpCodEmpresa) & "'"
            sql = sql & " AND pjpNroFilial = " & mpjpNroFilial
            sql = sql & " AND pjpCodLotacao = '" & fTextoSql(mpjpCodLotacao) & "'"
        End If
        sql = sql & " AND pjpCompetInicial = " & mpjpCompetInicial

        mvarCn.Execute(sql)

        mvarRetorno = 0
        Exit Sub
Exclui_Error:
        CR_TrataErros(Err.Number, Err.Description, 0, "Método: Exclui")
        mvarRetorno = 2
    End Sub

    '//duplica os apóstrofos de um texto usado entre aspas simples no SQL
    Private Function fTextoSql(ByVal pTexto As String) As String
        ' Example: "A'B" becomes "A''B".
        fTextoSql = Replace(pTexto, "'", "''")
    End Function


    ''' <summary>
    ''' Moves to the next row of a MontaSet result and copies it through sMoveDados; Retorno 1 means
    ''' the list is finished. On Error Resume Next hides a failing MoveNext, while sMoveDados uses
    ''' its own handler.
    ''' </summary>
    Public Sub LeProximo()

        On Error Resume Next
        '//testando a variável mvarDset
        If (mvarDset Is Nothing) Then
            mvarRetorno = 1
            Exit Sub
        End If
        mvarDset.MoveNext()
        If mvarDset.EOF Then
            mvarRetorno = 1
            Exit Sub
        End If
        sMoveDados()
    End Sub

    ''' <summary>
    ''' Same as LeProximo but for a MontaSetFiltro result, copying through sMoveDadosFiltro; the two
    ''' must not be mixed.
    ''' </summary>
    Public Sub LeProximoFiltro()

        On Error Resume Next
        '//testando a variável mvarDset
        If (mvarDset Is Nothing) Then
            mvarRetorno = 1
            Exit Sub
        End If
        mvarDset.MoveNext()
        If mvarDset.EOF Then
            mvarRetorno = 1
            Exit Sub
        End If
        sMoveDadosFiltro()
    End Sub


    Private Sub Class_Initialize_VB6()
    End Sub


    ''' <summary>
    ''' Closes the open recordset and ignores any error, such as a recordset that is already closed.
    ''' The connection in BD is left open for its owner.
    ''' </summary>
    Private Sub Class_Terminate_VB6()
        On Error Resume Next

        If (mvarDset Is Nothing) = False Then
            mvarDset.Close()
        End If
        mvarDset = Nothing
    End Sub
    ''' <summary>
    ''' Strings start as "" so that the SQL built before any property is set still gets an empty
    ''' value; numeric fields start at 0 by default.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        '//DEFININDO OS VALORES DEFAULT PARA OS ATRIBUTOS QUE
        '//SERÃO UTILIZADOS COMO CONDIÇÃO DE PESQUISA.
        mvarCn = Nothing
        mvarDset = Nothing
        mpjpCodProjeto = ""
        mpjpReserva = ""
        '//Campos extras
        mprjDenominacao = ""
        mpjpCodAtividade = ""
        mprjDenominacaoAtividade = ""
        mpjpNome = ""
        mpjpCodEmpresa = ""
        mpjpCodLotacao = ""
        Class_Initialize_VB6()
    End Sub
    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
    ''' <summary>
    ''' The disposing flag is not checked, so the same recordset cleanup runs whichever value is
    ''' passed.
    ''' </summary>
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        Class_Terminate_VB6()
    End Sub
End Class
