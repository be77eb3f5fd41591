' Inserts and deletes rows of REL_SAL_CONTRIB, each identified by company, person, page, part and
' competence date. The caller fills the properties, assigns the connection through BD and calls
' Salva once per row. Salva only inserts: it skips a row whose key already exists, and after a
' successful insert it zeroes the amounts so the next row starts from cleared values. Exclui
' removes every row of the company and person in one statement. Errors go to CR_TrataErros, whose
' answer decides whether Salva retries the failed step or gives up with Retorno 2.
Option Strict Off
Option Explicit On

Friend Class oRelSalContrib

    Implements IDisposable

    Private mvarCn As ADODB.Connection
    Private mvarDset As ADODB.Recordset
    Private mvarRetorno As Short
    Private mvarTotalSet As Boolean
    Private mvarOrdemSet As Short 'Ordem que as sessoes aparecerao conforme configurado.
    ''' <summary>
    ''' Starts at -1 in New and is handed unchanged to the date formatters in Salva until TipoBanco
    ''' replaces it.
    ''' </summary>
    Private mvarTipoBanco As Short

    'Declaração das variáveis de propriedade
    Private mrscCodEmpresa As String
    Private mrscCodPessoa As Integer
    Private mrscPagina As Short
    Private mrscParte As Short
    Private mrscDtCompet As String
    ''' <summary>
    ''' The eleven numeric fields from here down are the ones Salva zeroes after a successful
    ''' insert: the _1, _2 and _3 amounts, Percentual_2 and Total_3. The dates and CodMotivo_2 are
    ''' not among them.
    ''' </summary>
    Private mrscSalContr_1 As Double
    Private mrscVlrRecolh_1 As Double
    Private mrscDtRecolh_1 As String
    Private mrscSalario_2 As Double
    Private mrscPercentual_2 As Single
    Private mrscCodMotivo_2 As String
    Private mrscCmpSalCtbrP1_3 As Double
    Private mrscCmpSalCtbrP2_3 As Double
    Private mrscCmpSalCtbrP3_3 As Double
    Private mrscCmpSalCtbrP4_3 As Double
    Private mrscCmpSalCtbrP5_3 As Double
    Private mrscCmpSalCtbrP6_3 As Double
    ''' <summary>
    ''' Stored as given; nothing in this class sums the six parts into it.
    ''' </summary>
    Private mrscTotal_3 As Double

    'Propriedades do Objeto

    Public Property CodEmpresa() As String
        Get
            CodEmpresa = mrscCodEmpresa
        End Get
        Set(ByVal value As String)
            mrscCodEmpresa = value
        End Set
    End Property

    Public Property CodPessoa() As Integer
        Get
            CodPessoa = mrscCodPessoa
        End Get
        Set(ByVal value As Integer)
            'Codigo Pessoa
            mrscCodPessoa = value
        End Set
    End Property

    Public Property Pagina() As Short
        Get
            Pagina = mrscPagina
        End Get
        Set(ByVal value As Short)
            mrscPagina = value
        End Set
    End Property

    Public Property Parte() As Short
        Get
            Parte = mrscParte
        End Get
        Set(ByVal value As Short)
            mrscParte = value
        End Set
    End Property

    Public Property DtCompet() As String
        Get
            DtCompet = mrscDtCompet
        End Get
        Set(ByVal value As String)
            mrscDtCompet = value
        End Set
    End Property

    Public Property SalContr_1() As Double
        Get
            SalContr_1 = mrscSalContr_1
        End Get
        Set(ByVal value As Double)
            mrscSalContr_1 = value
        End Set
    End Property

    Public Property VlrRecolh_1() As Double
        Get
            VlrRecolh_1 = mrscVlrRecolh_1
        End Get
        Set(ByVal value As Double)
            mrscVlrRecolh_1 = value
        End Set
    End Property

    Public Property DtRecolh_1() As String
        Get
            DtRecolh_1 = mrscDtRecolh_1
        End Get
        Set(ByVal value As String)
            mrscDtRecolh_1 = value
        End Set
    End Property

    Public Property Salario_2() As Double
        Get
            Salario_2 = mrscSalario_2
        End Get
        Set(ByVal value As Double)
            mrscSalario_2 = value
        End Set
    End Property

    Public Property Percentual_2() As Single
        Get
            Percentual_2 = mrscPercentual_2
        End Get
        Set(ByVal value As Single)
            mrscPercentual_2 = value
        End Set
    End Property

    Public Property CodMotivo_2() As String
        Get
            CodMotivo_2 = mrscCodMotivo_2
        End Get
        Set(ByVal value As String)
            mrscCodMotivo_2 = value
        End Set
    End Property

    Public Property CmpSalCtbrP1_3() As Double
        Get
            CmpSalCtbrP1_3 = mrscCmpSalCtbrP1_3
        End Get
        Set(ByVal value As Double)
            mrscCmpSalCtbrP1_3 = value
        End Set
    End Property

    Public Property CmpSalCtbrP2_3() As Double
        Get
            CmpSalCtbrP2_3 = mrscCmpSalCtbrP2_3
        End Get
        Set(ByVal value As Double)
            mrscCmpSalCtbrP2_3 = value
        End Set
    End Property

    Public Property CmpSalCtbrP3_3() As Double
        Get
            CmpSalCtbrP3_3 = mrscCmpSalCtbrP3_3
        End Get
        Set(ByVal value As Double)
            mrscCmpSalCtbrP3_3 = value
        End Set
    End Property

    Public Property CmpSalCtbrP4_3() As Double
        Get
            CmpSalCtbrP4_3 = mrscCmpSalCtbrP4_3
        End Get
        Set(ByVal value As Double)
            mrscCmpSalCtbrP4_3 = value
        End Set
    End Property

    Public Property CmpSalCtbrP5_3() As Double
        Get
            CmpSalCtbrP5_3 = mrscCmpSalCtbrP5_3
        End Get
        Set(ByVal value As Double)
            mrscCmpSalCtbrP5_3 = value
        End Set
    End Property

    Public Property CmpSalCtbrP6_3() As Double
        Get
            CmpSalCtbrP6_3 = mrscCmpSalCtbrP6_3
        End Get
        Set(ByVal value As Double)
            mrscCmpSalCtbrP6_3 = value
        End Set
    End Property

    Public Property Total_3() As Double
        Get
            Total_3 = mrscTotal_3
        End Get
        Set(ByVal value As Double)
            mrscTotal_3 = value
        End Set
    End Property

    'Propriedades de Controle

    Public Property BD() As ADODB.Connection
        Get
            BD = mvarCn
        End Get
        Set(ByVal value As ADODB.Connection)
            mvarCn = value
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

    Public WriteOnly Property TipoBanco() As Short
        Set(ByVal value As Short)
            mvarTipoBanco = value
        End Set
    End Property

    Public WriteOnly Property OrdemSet() As Short
        Set(ByVal value As Short)
            mvarOrdemSet = value
        End Set
    End Property

    ''' <summary>
    ''' Looks up the full key first. If a row already exists, Salva returns at once without writing
    ''' and without setting Retorno, so Retorno keeps its previous value. Example: company "01",
    ''' person 15, page 1, part 2 and a blank date give WHERE rscCodEmpresa ='01' AND rscCodPessoa =
    ''' 15 AND rscPagina = 1 AND rscParte = 2 AND rscDtCompet IS NULL.
    ''' </summary>
    Public Sub Salva()
        Dim pSQL As String
        Dim lExistReg As Short

        On Error GoTo ErrorHandler

        pSQL = "SELECT * FROM REL_SAL_CONTRIB"
        pSQL = pSQL & " WHERE "
        pSQL = pSQL & " rscCodEmpresa ='" & Replace(mrscCodEmpresa, "'", "''") & "'"
        ' Person, page and part are numbers and are concatenated without quotes.
        pSQL = pSQL & " AND rscCodPessoa = " & mrscCodPessoa

        pSQL = pSQL & " AND rscPagina = " & mrscPagina
        pSQL = pSQL & " AND rscParte = " & mrscParte
        If Trim(mrscDtCompet) = "" Then
            pSQL = pSQL & " AND rscDtCompet IS NULL"
        Else
            ' The lookup formats the date with CR_FormatData, while the insert uses
            ' CR_FormatDataEdit with an empty third argument. Both receive the TipoBanco value.
            pSQL = pSQL & " AND rscDtCompet = " & (CR77Lib.oLib.CR_FormatData(mrscDtCompet, mvarTipoBanco))
        End If

        'Instanciar Recordset
        mvarDset = mvarCn.Execute(pSQL, , 0)
        If mvarDset.EOF = True Then
            lExistReg = 1
            mvarDset.Close()
        Else
            mvarDset.Close()
            Exit Sub
        End If

' Retry point. When CR_TrataErros returns 4 after the lookup found no row, the handler resumes here and the statement is
' executed again. The amounts are cleared only after success, so a retry sends the same values.
Retoma:
        If lExistReg = 1 Then
            pSQL = "INSERT INTO REL_SAL_CONTRIB("
            pSQL = pSQL & "rscCodEmpresa,"
            pSQL = pSQL & "rscCodPessoa,"
            pSQL = pSQL & "rscPagina,"
            pSQL = pSQL & "rscParte,"
            pSQL = pSQL & "rscDtCompet,"
            pSQL = pSQL & "rscSalContr_1,"
            pSQL = pSQL & "rscVlrRecolh_1,"
            pSQL = pSQL & "rscDtRecolh_1,"
            pSQL = pSQL & "rscSalario_2,"
            pSQL = pSQL & "rscPercentual_2,"
            pSQL = pSQL & "rscCodMotivo_2,"
            pSQL = pSQL & "rscCmpSalCtbrP1_3,"
            pSQL = pSQL & "rscCmpSalCtbrP2_3,"
            pSQL = pSQL & "rscCmpSalCtbrP3_3,"
            pSQL = pSQL & "rscCmpSalCtbrP4_3,"
            pSQL = pSQL & "rscCmpSalCtbrP5_3,"
            pSQL = pSQL & "rscCmpSalCtbrP6_3,"
            pSQL = pSQL & "rscTotal_3)"
            pSQL = pSQL & " VALUES ("
            pSQL = pSQL & "'" & Replace(mrscCodEmpresa, "'", "''") & "',"
            pSQL = pSQL & mrscCodPessoa & ","
            pSQL = pSQL & mrscPagina & ","
            pSQL = pSQL & mrscParte & ","
            ' An empty competence date is inserted as NULL. The lookup above matches it with
            ' IS NULL.
            If Trim(mrscDtCompet) = "" Then
                pSQL = pSQL & "NULL,"
            Else
                pSQL = pSQL & (CR77Lib.oLib.CR_FormatDataEdit(mrscDtCompet, mvarTipoBanco, "")) & ","
            End If
            ' Each amount goes through CR_DesformatVlr and is appended unquoted. Percentual_2 is a
            ' Single but is passed the same way.
            pSQL = pSQL & (CR77Lib.oLib.CR_DesformatVlr(mrscSalContr_1)) & ","
            pSQL = pSQL & (CR77Lib.oLib.CR_DesformatVlr(mrscVlrRecolh_1)) & ","
            If Trim(mrscDtRecolh_1) = "" Then
                pSQL = pSQL & "NULL,"
            Else
                pSQL = pSQL & (CR77Lib.oLib.CR_FormatDataEdit(mrscDtRecolh_1, mvarTipoBanco, "")) & ","
            End If
            pSQL = pSQL & (CR77Lib.oLib.CR_DesformatVlr(mrscSalario_2)) & ","
            pSQL = pSQL & (CR77Lib.oLib.CR_DesformatVlr(mrscPercentual_2)) & ","
            ' The reason code is quoted with doubled apostrophes, so A'1 becomes 'A''1'.
            pSQL = pSQL & "'" & Replace(mrscCodMotivo_2, "'", "''") & "',"
            pSQL = pSQL & (CR77Lib.oLib.CR_DesformatVlr(mrscCmpSalCtbrP1_3)) & ","
            pSQL = pSQL & (CR77Lib.oLib.CR_DesformatVlr(mrscCmpSalCtbrP2_3)) & ","
            pSQL = pSQL & (CR77Lib.oLib.CR_DesformatVlr(mrscCmpSalCtbrP3_3)) & ","
            pSQL = pSQL & (CR77Lib.oLib.CR_DesformatVlr(mrscCmpSalCtbrP4_3)) & ","
            pSQL = pSQL & (CR77Lib.oLib.CR_DesformatVlr(mrscCmpSalCtbrP5_3)) & ","
            pSQL = pSQL & (CR77Lib.oLib.CR_DesformatVlr(mrscCmpSalCtbrP6_3)) & ","
            pSQL = pSQL & (CR77Lib.oLib.CR_DesformatVlr(mrscTotal_3)) & ")"
        End If

        ' For a new row, pSQL now holds the INSERT, which is the statement that a retry through
        ' Retoma rebuilds and runs again.
        mvarCn.Execute(pSQL)

        ' Only amounts are cleared; keys, dates and CodMotivo_2 keep their values. So if the next
        ' call leaves Pagina, Parte and DtCompet unchanged, it matches the row just inserted and
        ' is skipped without writing.
        mrscSalContr_1 = 0
        mrscVlrRecolh_1 = 0
        mrscSalario_2 = 0
        mrscPercentual_2 = 0
        mrscCmpSalCtbrP1_3 = 0
        mrscCmpSalCtbrP2_3 = 0
        mrscCmpSalCtbrP3_3 = 0
        mrscCmpSalCtbrP4_3 = 0
        mrscCmpSalCtbrP5_3 = 0
        mrscCmpSalCtbrP6_3 = 0
        mrscTotal_3 = 0

        mvarRetorno = 0

ErrorSai:
        Exit Sub

ErrorHandler:

        ' When CR_TrataErros returns 4, the step is retried. With no insert pending, a plain
        ' Resume re-executes the statement that raised, such as the lookup. With an insert
        ' pending, Resume Retoma rebuilds and reruns the INSERT. Any other answer ends with
        ' Retorno 2.
        If CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: Salva") = 4 Then
            If lExistReg <> 1 Then
                Resume
            End If
            Resume Retoma
        End If

        mvarRetorno = 2
        Resume ErrorSai

    End Sub

    ''' <summary>
    ''' Deletes by company and person only, ignoring Pagina, Parte and DtCompet. Example: person 15
    ''' with rows on pages 1 and 2 loses both in one statement.
    ''' </summary>
    Public Sub Exclui()
        Dim pSQL As String

        On Error GoTo ErrorHandler

        pSQL = "DELETE FROM REL_SAL_CONTRIB"

        pSQL = pSQL & " WHERE rscCodEmpresa ='" & Replace(mrscCodEmpresa, "'", "''") & "'"
        pSQL = pSQL & " AND rscCodPessoa = " & mrscCodPessoa

        mvarCn.Execute(pSQL)

        mvarRetorno = 0

        Exit Sub
ErrorHandler:
        ' The answer of CR_TrataErros is not used here, so no retry happens and Retorno becomes 2
        ' after any error.
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: Exclui")
        mvarRetorno = 2

    End Sub

    Private Sub Class_Initialize_VB6()
    End Sub
    ''' <summary>
    ''' Only drops the recordset reference. Salva has already closed the recordset, and the
    ''' connection in mvarCn is not closed.
    ''' </summary>
    Private Sub Class_Terminate_VB6()
        On Error Resume Next
        mvarDset = Nothing
    End Sub

    ''' <summary>
    ''' The text keys start as "" and TipoBanco as -1. DtCompet and DtRecolh_1 stay Nothing, which
    ''' Trim turns into "", so Salva looks them up with IS NULL and inserts NULL.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        mvarCn = Nothing
        mvarDset = Nothing
        mvarTipoBanco = -1
        mrscCodEmpresa = ""
        mrscCodMotivo_2 = ""
        Class_Initialize_VB6()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    ''' <summary>
    ''' The disposing flag is not consulted.
    ''' </summary>
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        Class_Terminate_VB6()
    End Sub
End Class
