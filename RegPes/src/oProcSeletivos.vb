' Loads, saves and deletes selection processes in RES_PROC_SELETIVO through an ADO connection that
' the caller assigns. MontaSet queries for the current company and copies the first row into the
' properties through sMoveDados. LeProximo then walks the remaining rows the same way, so callers
' read one row at a time from the properties. Salva and Exclui build their SQL from the same
' properties, so CodEmpresa and CodProcSeletivo must be set before either is called. MontaSet,
' LeProximo, Salva and Exclui report their outcome in Retorno: 0 for success, 1 for no row or end
' of rows, 2 for an error shown through CR_ExibeErros.
Option Strict Off
Option Explicit On

Friend Class oProcSeletivos

    Implements IDisposable

    Private mvarCn As ADODB.Connection
    Private mvarDset As ADODB.Recordset
    Private mvarRetorno As Short 'Variável que retorna o codigo do erro para o objeto
    ''' <summary>
    ''' When True, MontaSet loads every process of the company ordered by code. When False, it loads
    ''' only the process matching CodProcSeletivo. It starts False and is turned on by assigning
    ''' BDConexao.
    ''' </summary>
    Private mvarTotalSet As Boolean
    ''' <summary>
    ''' Passed unchanged to CR_FormatDataEdit for every date that Salva writes. It is set through
    ''' BDClasse and stays 0, the Short default, until then.
    ''' </summary>
    Private mvarTipoBanco As Short

    'Declaração das variáveis de propriedade
    Private mpslCodEmpresa As String
    Private mpslCodProcSeletivo As String
    Private mpslDenominacao As String
    ''' <summary>
    ''' Held as Object so it can carry either a date read from the table or the empty string that
    ''' sMoveDados stores for NULL. Salva writes NULL whenever its trimmed text is empty; the same
    ''' holds for DataEncerramento.
    ''' </summary>
    Private mpslDataInicio As Object
    Private mpslDataEncerramento As Object
    ''' <summary>
    ''' Filled by sMoveDados from pslNroFilial. Salva never writes it back.
    ''' </summary>
    Private mpslNroFilial As Short

    Public Property CodEmpresa() As String
        Get
            CodEmpresa = mpslCodEmpresa
        End Get
        Set(ByVal value As String)
            mpslCodEmpresa = value
        End Set
    End Property

    Public Property CodProcSeletivo() As String
        Get
            CodProcSeletivo = mpslCodProcSeletivo
        End Get
        Set(ByVal value As String)
            mpslCodProcSeletivo = value
        End Set
    End Property

    Public Property Denominacao() As String
        Get
            Denominacao = mpslDenominacao
        End Get
        Set(ByVal value As String)
            mpslDenominacao = value
        End Set
    End Property

    Public Property DataInicio() As Object
        Get
            DataInicio = mpslDataInicio
        End Get
        Set(ByVal value As Object)
            mpslDataInicio = value
        End Set
    End Property

    Public Property DataEncerramento() As Object
        Get
            DataEncerramento = mpslDataEncerramento
        End Get
        Set(ByVal value As Object)
            mpslDataEncerramento = value
        End Set
    End Property

    Public Property NroFilial() As Short
        Get
            NroFilial = mpslNroFilial
        End Get
        Set(ByVal value As Short)
            mpslNroFilial = value
        End Set
    End Property

    Public Property BDConexao() As ADODB.Connection
        Get
            BDConexao = mvarCn
        End Get
        Set(ByVal value As ADODB.Connection)
            mvarCn = value
            ' Assigning a connection switches MontaSet to whole-company loading. A caller wanting
            ' a single process must set TotalSet to False after this assignment, not before.
            mvarTotalSet = True
        End Set
    End Property

    Public ReadOnly Property Retorno() As Short
        Get
            Retorno = mvarRetorno
        End Get
    End Property

    Public WriteOnly Property TotalSet() As Boolean
        Set(ByVal value As Boolean)
            mvarTotalSet = value
        End Set
    End Property

    Public WriteOnly Property BDClasse() As Short
        Set(ByVal value As Short)
            mvarTipoBanco = value
        End Set
    End Property

    ''' <summary>
    ''' Rebuilds the recordset on every call. Example with TotalSet False, CodEmpresa "A'B" and
    ''' CodProcSeletivo "07": the query ends WHERE pslCodEmpresa='A''B' AND pslCodProcSeletivo='07',
    ''' with the doubled apostrophe keeping the literal whole.
    ''' </summary>
    Public Sub MontaSet()
        Dim lSQL As String

        On Error GoTo ErrorHandler

        ' Without a connection nothing is queried, Retorno becomes 2 and the properties keep their
        ' values.
        If mvarCn Is Nothing Then
            CR77Lib.oErr.CR_ExibeErros(2002, "", 16, "Método: MontaSet", 1)

            mvarRetorno = 2 'Erro Grave
            Exit Sub
        End If

        'Instanciar o Recordset (Cursor que retorna o Select)
        If Not mvarDset Is Nothing Then
            ' State is a bit mask, so the open bit is tested with And. Only an open recordset is
            ' closed, because ADO raises an error when Close is called on a closed one.
            If (mvarDset.State And ADODB.ObjectStateEnum.adStateOpen) <> 0 Then mvarDset.Close()
        End If
        mvarDset = Nothing

        'Query de Carga
        lSQL = "SELECT * FROM RES_PROC_SELETIVO"
        lSQL = lSQL & " WHERE pslCodEmpresa='" & Replace(mpslCodEmpresa, "'", "''") & "'"
        If Not (mvarTotalSet) Then
            lSQL = lSQL & " AND pslCodProcSeletivo='" & Replace(mpslCodProcSeletivo, "'", "''") & "'"
        Else
            lSQL = lSQL & " ORDER BY pslCodProcSeletivo ASC"
        End If

        mvarDset = mvarCn.Execute(lSQL, , 0)

        'Verificar o Retorno da Pesquisa
        If mvarDset.EOF = True Then
            mvarRetorno = 1 'Sem Itens
            Exit Sub
        End If

        ' Copies the first row and sets Retorno to 0. Later rows are reached through LeProximo,
        ' which reuses the recordset kept in mvarDset.
        Call sMoveDados()

        Exit Sub

ErrorHandler:
        CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Método: MontaSet", 0)

        mvarRetorno = 2

    End Sub

    ''' <summary>
    ''' pModo 1 inserts a new process; any other value updates an existing one. The key is looked up
    ''' first. Inserting an existing key shows message 15, and updating a missing key shows message
    ''' 45. Both cases write nothing and leave Retorno at 2.
    ''' </summary>
    Public Sub Salva(ByVal pModo As Short)
        Dim pSQL As String
        Dim lExistReg As Short
        Dim lRs As ADODB.Recordset
        Dim lVazio As Boolean
        On Error GoTo ErrorHandler

        pSQL = "SELECT * FROM RES_PROC_SELETIVO"
        pSQL = pSQL & " WHERE pslCodEmpresa='" & Replace(mpslCodEmpresa, "'", "''") & "'"
        pSQL = pSQL & " AND pslCodProcSeletivo='" & Replace(mpslCodProcSeletivo, "'", "''") & "'"

        'Instanciar Recordset
        lRs = mvarCn.Execute(pSQL, , 0)
        lVazio = lRs.EOF
        ' Only the EOF flag, saved in lVazio, is needed after the lookup, so the recordset is
        ' closed before the write.
        lRs.Close()
        If lVazio = True Then
            If pModo = 1 Then
                lExistReg = 1
            Else
                CR77Lib.oErr.CR_ExibeErros(45, "", 16, "Método: Salva", 1) 'Registro não existe.

                mvarRetorno = 2
                GoTo ErrorSai
            End If
        Else
            If pModo = 1 Then
                CR77Lib.oErr.CR_ExibeErros(15, "", 16, "Método: Salva", 1) 'Codigo ja existente.

                mvarRetorno = 2
                GoTo ErrorSai
            Else
                lExistReg = 0
            End If
        End If

        If lExistReg = 1 Then
            pSQL = "INSERT INTO RES_PROC_SELETIVO"
            pSQL = pSQL & "(pslCodEmpresa,pslCodProcSeletivo,pslDenominacao,"
            pSQL = pSQL & "pslDataInicio,pslDataEncerramento)"
            pSQL = pSQL & " VALUES ("
            pSQL = pSQL & "'" & Replace(mpslCodEmpresa, "'", "''") & "',"
            pSQL = pSQL & "'" & Replace(mpslCodProcSeletivo, "'", "''") & "',"
            ' The name goes through CR_fCheckTexto instead of Replace, in both the INSERT and the
            ' UPDATE. The quotes around it are added here.
            pSQL = pSQL & "'" & CR77Lib.oLib.CR_fCheckTexto(mpslDenominacao) & "',"
            ' Trim gives "" both for an unset date (Nothing) and for the empty string that
            ' sMoveDados stores for NULL, so such dates are written as NULL. Any other date is
            ' formatted by CR_FormatDataEdit and appended without added quotes.
            If Trim(mpslDataInicio) = "" Then
                pSQL = pSQL & "NULL,"
            Else
                pSQL = pSQL & (CR77Lib.oLib.CR_FormatDataEdit(mpslDataInicio, mvarTipoBanco, "")) & ","
            End If
            If Trim(mpslDataEncerramento) = "" Then
                pSQL = pSQL & "NULL)"
            Else
                pSQL = pSQL & (CR77Lib.oLib.CR_FormatDataEdit(mpslDataEncerramento, mvarTipoBanco, "")) & ")"
            End If
        Else
            ' The update changes only the name and the two dates. The key pair only selects the
            ' row and is never rewritten.
            pSQL = "UPDATE RES_PROC_SELETIVO"
            pSQL = pSQL & " SET pslDenominacao='" & CR77Lib.oLib.CR_fCheckTexto(mpslDenominacao) & "',"
            If Trim(mpslDataInicio) = "" Then
                pSQL = pSQL & "pslDataInicio=NULL,"
            Else
                pSQL = pSQL & ("pslDataInicio=" & CR77Lib.oLib.CR_FormatDataEdit(mpslDataInicio, mvarTipoBanco, "")) & ","
            End If
            If Trim(mpslDataEncerramento) = "" Then
                pSQL = pSQL & "pslDataEncerramento=NULL"
            Else
                pSQL = pSQL & ("pslDataEncerramento=" & CR77Lib.oLib.CR_FormatDataEdit(mpslDataEncerramento, mvarTipoBanco, ""))
            End If
            pSQL = pSQL & " WHERE pslCodEmpresa='" & Replace(mpslCodEmpresa, "'", "''") & "'"
            pSQL = pSQL & " AND pslCodProcSeletivo='" & Replace(mpslCodProcSeletivo, "'", "''") & "'"
        End If

        mvarCn.Execute(pSQL)

        ' Reached only after the write succeeds. The two validation failures jump past this line
        ' to ErrorSai with Retorno already set to 2.
        mvarRetorno = 0

ErrorSai:
        Exit Sub
ErrorHandler:
        CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Método: Salva", 0)
        mvarRetorno = 2
        ' Resume clears the error state before leaving, so the caller gets a normal return with
        ' Retorno 2.
        Resume ErrorSai
    End Sub

    ''' <summary>
    ''' Copies the current row of mvarDset into the property fields, mapping NULL text and dates to
    ''' "" and a NULL NroFilial to 0, then sets Retorno to 0. MontaSet and LeProximo both position
    ''' the recordset before calling it.
    ''' </summary>
    Private Sub sMoveDados()

        On Error GoTo ErrorHandler

        'Posicionamento dos dados no Objeto
        If mvarDset Is Nothing Then
            mvarRetorno = 1
            Exit Sub
        End If

        'Posicionamento dos dados no Objeto
        If mvarDset.EOF = True Then
            mvarRetorno = 1
            Exit Sub
        End If

        mpslCodEmpresa = mvarDset.Fields("pslCodEmpresa").Value
        If IsDBNull(mvarDset.Fields("pslCodProcSeletivo").Value) Then
            mpslCodProcSeletivo = ""
        Else
            mpslCodProcSeletivo = mvarDset.Fields("pslCodProcSeletivo").Value
        End If
        If IsDBNull(mvarDset.Fields("pslDenominacao").Value) Then
            mpslDenominacao = ""
        Else
            mpslDenominacao = mvarDset.Fields("pslDenominacao").Value
        End If
        If IsDBNull(mvarDset.Fields("pslDataInicio").Value) Then
            mpslDataInicio = ""
        Else
            mpslDataInicio = mvarDset.Fields("pslDataInicio").Value
        End If
        If IsDBNull(mvarDset.Fields("pslDataEncerramento").Value) Then
            mpslDataEncerramento = ""
        Else
            mpslDataEncerramento = mvarDset.Fields("pslDataEncerramento").Value
        End If
        If IsDBNull(mvarDset.Fields("pslNroFilial").Value) Then
            mpslNroFilial = 0
        Else
            mpslNroFilial = mvarDset.Fields("pslNroFilial").Value
        End If

        mvarRetorno = 0

        Exit Sub
ErrorHandler:
        CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Método: MoveDados", 0)

        mvarRetorno = 2
    End Sub

    ''' <summary>
    ''' Deletes the process together with its candidates and selection phases inside one
    ''' transaction. If any statement fails, all three deletes are rolled back. Candidates and
    ''' phases carry no company, so they stay while another company's process has the same code.
    ''' </summary>
    Public Sub Exclui()
        Dim pSQL As String

        On Error GoTo ErrorHandler

        pSQL = "DELETE FROM RES_PROC_SELETIVO"

        ' The order of the three statements matters. The NOT EXISTS tests in the last two only
        ' pass once the process row itself has been deleted within the same transaction.
        mvarCn.BeginTrans()
        pSQL = pSQL & " WHERE pslCodEmpresa='" & Replace(mpslCodEmpresa, "'", "''") & "'"
        pSQL = pSQL & " AND pslCodProcSeletivo='" & Replace(mpslCodProcSeletivo, "'", "''") & "'"

        mvarCn.Execute(pSQL)

        ' Example: companies 01 and 02 both have process 07. Deleting company 01's process leaves
        ' company 02's row, so NOT EXISTS is false and the candidates of 07 remain.
        pSQL = "DELETE FROM RES_PROC_CANDIDATO"
        pSQL = pSQL & " WHERE cnpCodProcesso='" & Replace(mpslCodProcSeletivo, "'", "''") & "'"
        pSQL = pSQL & " AND NOT EXISTS (SELECT 1 FROM RES_PROC_SELETIVO WHERE pslCodProcSeletivo = cnpCodProcesso)"

        mvarCn.Execute(pSQL)

        pSQL = "DELETE FROM RES_FASES_SELECAO"
        pSQL = pSQL & " WHERE fasCodProcSeletivo='" & Replace(mpslCodProcSeletivo, "'", "''") & "'"
        pSQL = pSQL & " AND NOT EXISTS (SELECT 1 FROM RES_PROC_SELETIVO WHERE pslCodProcSeletivo = fasCodProcSeletivo)"

        mvarCn.Execute(pSQL)

        mvarCn.CommitTrans()

        mvarRetorno = 0

        Exit Sub
ErrorHandler:
        CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Método: Exclui", 0)

        mvarRetorno = 2
        mvarCn.RollbackTrans()
    End Sub

    ''' <summary>
    ''' Advances the recordset opened by MontaSet and copies the new row. At the end, or when
    ''' MontaSet was never run, Retorno becomes 1 and the properties keep the last row read. On
    ''' Error Resume Next lets errors here continue with the next statement instead of reaching the
    ''' caller.
    ''' </summary>
    Public Sub LeProximo()

        On Error Resume Next

        'Posicionamento dos dados no Objeto
        If mvarDset Is Nothing Then
            mvarRetorno = 1
            Exit Sub
        End If

        mvarDset.MoveNext()

        If mvarDset.EOF Then
            mvarRetorno = 1
        Else
            Call sMoveDados()
        End If

    End Sub

    Private Sub Class_Initialize_VB6()
    End Sub
    Private Sub Class_Terminate_VB6()
        ' Errors are ignored, so closing a recordset that is already closed does no harm and
        ' Dispose can run more than once. The connection in mvarCn is not closed.
        On Error Resume Next
        If Not mvarDset Is Nothing Then mvarDset.Close()
        mvarDset = Nothing
    End Sub

    ''' <summary>
    ''' Text properties start as "", so SQL literals can be built before they are assigned. The
    ''' dates stay Nothing, which Salva writes as NULL, and TotalSet starts False.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        mvarCn = Nothing
        mvarDset = Nothing
        mpslCodEmpresa = ""
        mpslCodProcSeletivo = ""
        mpslDenominacao = ""
        Class_Initialize_VB6()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    ''' <summary>
    ''' The disposing flag is not consulted; both paths only release the recordset.
    ''' </summary>
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        Class_Terminate_VB6()
    End Sub
End Class
