Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports ADODB
Imports VBLibrary

Module B_Importa


    'Variaveis da importação
    Public CPS_CDEMP As String = ""
    ''' <summary>
    ''' Branch code as text. Both personnel parsers replace a value whose Val is 0 with "0001" after
    ''' a message. The dependant, custom-field and transport parsers apply no such default.
    ''' </summary>
    Public CPS_FICGC As String = ""
    ''' <summary>
    ''' Registration number kept as text. Both personnel parsers blank it when Val gives 0. The
    ''' CMP_, DEP_ and LIN_ copies keep whatever the column holds.
    ''' </summary>
    Public CPS_MATRI As String = ""
    Public CPS_TPPES As String = ""
    ''' <summary>
    ''' Filled from the fifth code field and blanked under the same zero rule as CPS_MATRI. In the
    ''' fixed layout it ends at position 29, the last position the layout check in MoveDados scans
    ''' for a semicolon.
    ''' </summary>
    Public CPS_NMREG As String = ""
    ''' <summary>
    ''' The name read here also appears in the missing-branch message. For that reason both parsers
    ''' read it before they check the branch.
    ''' </summary>
    Public CPS_NOMEF As String = ""
    Public CPS_NMRED As String = ""
    Public CPS_SEXOF As String = ""
    ''' <summary>
    ''' Date fields are Object so they can hold either the date text or Null6.
    ''' </summary>
    Public CPS_DNASC As Object
    Public CPS_LNASC As String = ""
    Public CPS_ENASC As String = ""
    Public CPS_ESTCV As String = ""
    Public CPS_NACIO As String = ""
    Public CPS_GINST As String = ""
    Public CPS_PROFI As String = ""
    Public CPS_NOMAE As String = ""
    Public CPS_NCMAE As String = ""
    Public CPS_PRMAE As String = ""
    Public CPS_NOPAI As String = ""
    Public CPS_NCPAI As String = ""
    Public CPS_PRPAI As String = ""
    Public CPS_ENRUA As String = ""
    Public CPS_ENNUM As String = ""
    Public CPS_ENCOM As String = ""
    Public CPS_ENBAI As String = ""
    Public CPS_ENCID As String = ""
    Public CPS_ENEST As String = ""
    Public CPS_ENCEP As String = ""
    Public CPS_FONER As String = ""
    Public CPS_FONEC As String = ""
    Public CPS_CELUL As String = ""
    Public CPS_NRFAX As String = ""
    Public CPS_IDENT As String = ""
    Public CPS_DTERG As Object
    Public CPS_ORERG As String = ""
    Public CPS_ESERG As String = ""
    Public CPS_CDCPF As String = ""
    Public CPS_TELEI As String = ""
    Public CPS_TZONA As String = ""
    Public CPS_TSECA As String = ""
    Public CPS_TDTEM As Object
    Public CPS_TESEM As String = ""
    Public CPS_CMNUM As String = ""
    Public CPS_CMESP As String = ""
    Public CPS_CMCAT As String = ""
    Public CPS_CMTDI As String = ""
    Public CPS_CMDTE As Object
    Public CPS_CMESE As String = ""
    Public CPS_CNHNR As String = ""
    Public CPS_CNHCT As String = ""
    Public CPS_CNHVC As Object
    Public CPS_CNPRO As String = ""
    Public CPS_CNSIG As String = ""
    Public CPS_CNREG As String = ""
    Public CPS_CNNRE As String = ""
    Public CPS_CDPIS As String = ""
    Public CPS_DTPIS As Object
    Public CPS_BCPIS As String = ""
    Public CPS_PDEBC As String = ""
    Public CPS_NCART As String = ""
    Public CPS_SCART As String = ""
    Public CPS_DCART As Object
    Public CPS_ECART As String = ""
    Public CPS_DOADO As String = ""
    Public CPS_DEFFI As String = ""
    Public CPS_NRCES As String = ""
    Public CPS_ESNAT As String = ""
    Public CPS_ESDEC As String = ""
    Public CPS_REENT As String = ""
    Public CPS_TPVIS As String = ""
    Public CPS_CSBRA As String = ""
    Public CPS_DTCHE As Object
    Public CPS_TPCON As String = ""
    Public CPS_MTCON As String = ""
    Public CPS_TPSAL As String = ""
    Public CPS_CDREC As String = ""
    Public CPS_CGRPS As String = ""
    Public CPS_CDMDO As String = ""
    Public CPS_AGBPG As String = ""
    Public CPS_CCBPG As String = ""
    Public CPS_DTADM As Object
    Public CPS_TERMC As Object
    Public CPS_CATTR As String = ""
    Public CPS_CLCON As String = ""
    Public CPS_OCORR As String = ""
    Public CPS_CCUST As String = ""
    Public CPS_DTFER As Object
    Public CPS_DTATS As Object
    Public CPS_SINDC As String = ""
    Public CPS_CDHOR As String = ""
    Public CPS_TPBEN As String = ""
    Public CPS_CARGO As String = ""
    Public CPS_SALAR As String = ""
    Public CPS_PRAIS As String = ""
    Public CPS_COMIS As String = ""
    Public CPS_TADRA As String = ""
    Public CPS_TSLRA As String = ""
    Public CPS_VINRA As String = ""
    Public CPS_RACAC As String = ""
    Public CPS_MRAIS As String = ""
    Public CPS_M13SL As String = ""
    Public CPS_TADFG As String = ""
    Public CPS_BFGTS As String = ""
    Public CPS_CFGTS As String = ""
    Public CPS_TADCA As String = ""
    Public CPS_AVIND As String = ""
    Public CPS_MOTSA As String = ""
    Public CPS_CAURS As String = ""
    Public CPS_ICIPA As String = ""
    Public CPS_SITUA As String = ""
    Public CPS_TPAFA As String = ""
    Public CPS_NCHAP As String = ""
    Public CPS_RESFG As String = ""
    Public CPS_RESRA As String = ""
    Public CPS_RESCA As String = ""
    Public CPS_TPDEF As String = ""
    Public CPS_EMAIL As String = ""
    ''' <summary>
    ''' Holds the text form of a Val result, so an empty column gives "0" rather than "". Any text
    ''' after the leading digits is lost.
    ''' </summary>
    Public CPS_MULTC As String = ""
    ''' <summary>
    ''' Same Val rule as CPS_MULTC. For example, a column holding "22" is stored as "22", and an
    ''' empty one as "0".
    ''' </summary>
    Public CPS_DIAVT As String = ""
    Public CPS_NIVEL As String = ""
    Public CPS_CLASS As String = ""
    ''' <summary>
    ''' Free text of up to 255 characters in the fixed layout. In the delimited layout it must not
    ''' contain a semicolon, because that would split it into two columns.
    ''' </summary>
    Public CPS_OBSER As String = ""
    Public CPS_TBSAL As String = ""
    ''' <summary>
    ''' The last field of a personnel line in both layouts. The delimited parser reads at most 17
    ''' characters for it and drops any semicolon among them.
    ''' </summary>
    Public CPS_CTIME As String = ""
    Public CPS_DTOPC As Object
    Public CPS_DTRES As Object
    Public CPS_DTAVP As Object
    Public CPS_DTAFA As Object
    Public CPS_DTTCT As Object

    'Dependentes
    Public DEP_CDEMP As String = ""
    ''' <summary>
    ''' Unlike CPS_FICGC, a blank or zero dependant branch is stored as read, with no default and no
    ''' message.
    ''' </summary>
    Public DEP_FICGC As String = ""
    Public DEP_MATRI As String = ""
    Public DEP_TPPES As String = ""
    Public DEP_CODIGO As String = ""
    Public DEP_TIPO As String = ""
    ''' <summary>
    ''' Declared with the first DEP_ fields, but sImportDep reads it from the second-to-last column,
    ''' the 27th.
    ''' </summary>
    Public DEP_NOME As String = ""
    Public DEP_SEXO As String = ""
    ''' <summary>
    ''' Object, so it can hold either the date text or Null6, like the CPS_ date fields.
    ''' </summary>
    Public DEP_DTNAC As Object
    Public DEP_CDCPF As String = ""
    Public DEP_TPBEN As String = ""
    Public DEP_BFREG As String = ""
    Public DEP_BPJUD As String = ""
    Public DEP_ESTUD As String = ""
    Public DEP_BASME As String = ""
    ''' <summary>
    ''' Taken from the last column of a dependant line and cut to 3 characters.
    ''' </summary>
    Public DEP_NACIO As String = ""
    Public DEP_LNASC As String = ""
    Public DEP_ENASC As String = ""
    Public DEP_CARTO As String = ""
    Public DEP_NREGC As String = ""
    Public DEP_NLIVR As String = ""
    Public DEP_NFOLR As String = ""
    Public DEP_DTENT As Object
    Public DEP_DTBAI As Object
    Public DEP_ESTCV As String = ""
    Public DEP_NMMAE As String = ""

    'Campos de Usuário 

    Public CMP_CDEMP As String = ""
    ''' <summary>
    ''' Custom-field branch code, stored exactly as read with no "0001" default.
    ''' </summary>
    Public CMP_FICGC As String = ""
    Public CMP_MATRI As String = ""
    Public CMP_TPPES As String = ""
    Public CMP_CDCMP As String = ""
    ''' <summary>
    ''' Holds the date text, or Null6 when sImportCUS finds no date in the sixth column.
    ''' </summary>
    Public CMP_CDATE As Object
    Public CMP_CINTE As String = ""
    Public CMP_CDOUB As String = ""
    ''' <summary>
    ''' Last custom-field column, at most 30 characters, with any semicolon removed.
    ''' </summary>
    Public CMP_CSTRI As String = ""

    'Linhas de transporte por Pessoa

    Public LIN_CDEMP As String = ""
    ''' <summary>
    ''' Transport-line fields are filled only by sImportLinhasPP. Each call overwrites all six of
    ''' them.
    ''' </summary>
    Public LIN_FICGC As String = ""
    Public LIN_MATRI As String = ""
    Public LIN_TPPES As String = ""
    Public LIN_CDLIN As String = ""
    ''' <summary>
    ''' Text of at most 10 characters taken after the fifth semicolon. No numeric conversion is
    ''' made.
    ''' </summary>
    Public LIN_NRVAL As String = ""

    Public FIN_CDEMP As String = ""
    Public FIN_FICGC As String = ""
    Public FIN_MATRI As String = ""
    Public FIN_NMREG As String = ""
    Public FIN_TPPES As String = ""
    Public FIN_TPFOL As String = ""
    Public FIN_TPFOLSEC As String = ""
    Public FIN_DTCOMPET As String = ""
    Public FIN_CARACFOL As String = ""
    Public FIN_CDRUBRI As String = ""
    Public FIN_VALORR As String = ""
    Public FIN_VALORV As String = ""
    Public FIN_DEPIRF As String = ""
    Public FIN_DEPSLF As String = ""
    Public FIN_CDLOT As String = ""
    Public FIN_CDEMPANT As String = ""
    Public FIN_FICGCANT As String = ""
    Public FIN_INIVIGEN As Object
    Public FIN_FIMVIGEN As Object
    Public FIN_DTPGTO As Object
    Public FIN_DTCOMPCMPL As Object


    ' Tabelas de Domínio
    Public CodFilial As String = ""
    Public CodLotacao As String = ""
    Public CodSindicato As String = ""
    Public CodCargo As String = ""
    Public CodHorario As String = ""
    Public CodEstCivil As String = ""
    Public CodNacionalidade As String = ""
    Public CodGrauInstrucao As String = ""
    Public CodBanco As String = ""
    Public CodCausaResc As String = ""
    Public CodCausaRescRAIS As String = ""
    Public CodCausaRescFGTS As String = ""
    Public CodCausaRescCAGED As String = ""
    Public CodGPS As String = ""
    Public CodRecebimento As String = ""
    Public CodMaoObra As String = ""
    Public CodMotivoCont As String = ""
    Public CodTipoContrato As String = ""
    Public CodTipoSalario As String = ""
    Public CodRacaCor As String = ""
    Public CodVinculoRAIS As String = ""
    Public CodTime As String = ""
    Public CodTipoAdmRAIS As String = ""
    Public CodTipoAdmFGTS As String = ""
    Public CodTipoAdmCAGED As String = ""
    Public CodTipoAfastat As String = ""
    Public CodTipoSalRAIS As String = ""


    ''' <summary>
    ''' Holds the current input line. Every parser reads it and overwrites the shared fields, so
    ''' each call replaces the previous record. Any field a parser does not set keeps the value from
    ''' an earlier line.
    ''' </summary>
    Public Buffer As String = ""

    ''' <summary>
    ''' Only read here as the line number shown in the incomplete-data messages.
    ''' </summary>
    Public iaux As Integer

    ''' <summary>
    ''' Set to False at the start of each sImportCadFun call and to True only in its error handler.
    ''' MoveDados reads it right after calling that sub to choose between returning -1 and 0.
    ''' </summary>
    Private ImportCadFunFalhou As Boolean

    ''' <summary>
    ''' Looks up tppCodAgrupMatr for one person type in TIPO_PESSOA and returns it as text. An
    ''' unknown type returns "01" after a message. An error not resumed by CR_TrataErros returns "".
    ''' The result can be passed to fBuscaCodPessoa as pCodAgrup.
    ''' </summary>
    Function fBuscaCodAgrupMatr(ByVal TpPessoa As String) As String

        ' The handler is installed before the query runs. A failure inside Execute then leaves rs
        ' as Nothing, which the cleanup at L0 checks for.
        On Error GoTo L1

        Dim SQL As String
        ' Declared without New, so rs stays Nothing until Execute returns a recordset.
        Dim rs As Recordset

        ' The statement is assembled with Space(1) between keywords. For type "mm" the final text
        ' is: SELECT tppCodAgrupMatr FROM TIPO_PESSOA WHERE tppCodTipoPessoa = 'MM'.
        SQL = "SELECT" & Space(1)
        SQL = SQL & "tppCodAgrupMatr"
        SQL = SQL & Space(1) & "FROM" & Space(1)
        SQL = SQL & "TIPO_PESSOA"
        SQL = SQL & Space(1) & "WHERE" & Space(1)
        ' The type code is compared in upper case, and single quotes are doubled so the value
        ' stays inside the SQL string literal. For example, "o'k" becomes 'O''K'.
        SQL = SQL & "tppCodTipoPessoa = " & "'" & Replace(UCase(TpPessoa), "'", "''") & "'"

        ' Only the current row is read afterwards. If several rows share the type code, the first
        ' one returned gives the result.
        rs = HSIS.BDConexao.Execute(SQL)

        ' When the person type is not registered, a message is shown and "01" is returned as the
        ' grouping code, so the import goes on instead of stopping.
        If rs.EOF Then
            ' The message caption is the upper-cased type, so the user can see which type was not
            ' found. Each call with that type shows the message again.
            Call VB6Methods.MsgBox6("Não existe este tipo de pessoa cadastrado. Assumindo 'MM'.", MsgBoxStyle.Critical, UCase(TpPessoa))
            fBuscaCodAgrupMatr = "01"
        Else
            ' The field value is converted implicitly to the String return type, which Option
            ' Strict Off permits.
            fBuscaCodAgrupMatr = rs.Fields("tppCodAgrupMatr").Value
        End If

' Both the normal path and the error path end here, so the recordset is closed before the function
' returns either way.
L0:
        ' rs is Nothing when Execute itself failed, so Close is called only on a recordset that
        ' was actually created.
        If Not rs Is Nothing Then
            rs.Close()
        End If

        rs = Nothing

        ' Without this exit, a successful lookup would fall through into L1 and call CR_TrataErros
        ' with no error pending.
        Exit Function

L1:
        ' Errors go to CR_TrataErros. A return of 5 resumes at the statement after the failing
        ' one, and any other return gives "" and jumps to L0 so the recordset is still closed.
        Select Case oErr.CR_TrataErros(Err.Number, Err.Description, 0, "fBuscaCodAgrupMatr")
            ' Resume Next continues after the failing statement, and the function keeps any value
            ' already assigned to its return.
            Case 5
                Resume Next
        End Select

        ' The error result is blank, unlike the "01" returned for an unknown type, so a caller can
        ' tell the two outcomes apart.
        fBuscaCodAgrupMatr = ""
        ' Resume is needed to leave the handler. It clears the pending error before the cleanup
        ' code runs.
        Resume L0

    End Function

    ''' <summary>
    ''' Returns the mteCodPessoa of the non-candidate row matching company, branch key, grouping
    ''' code and external registration number. It returns 0 when no row matches, or when an error is
    ''' not resumed by CR_TrataErros.
    ''' </summary>
    Function fBuscaCodPessoa(ByVal pCodEmpresa As String, ByVal PNroFilial As Short, ByVal pCodAgrup As String, ByVal pMatricula As Integer) As Integer
        ' Installed first, so a failed Execute leaves rs as Nothing and the Nothing check at L0
        ' skips Close.
        On Error GoTo L1

        Dim SQL As String
        Dim rs As Recordset

        ' With company "001", branch 2 (P_InsNumMatr not 1), grouping "01" and number 123, the
        ' text becomes: SELECT mteCodPessoa FROM MATRICULA_EXTERNA WHERE mteCodEmpresa = '001' AND
        ' mteNroFilialChave = 2 AND mteCodAgrupMatr = '01' AND mteCandidato = 0 AND
        ' mteNroMatrExterno = 123.
        SQL = "SELECT" & Space(1)
        SQL = SQL & "mteCodPessoa"
        SQL = SQL & Space(1) & "FROM" & Space(1)
        SQL = SQL & "MATRICULA_EXTERNA"
        SQL = SQL & Space(1) & "WHERE" & Space(1)
        ' The company code is quoted with its single quotes doubled. Unlike the type code in
        ' fBuscaCodAgrupMatr, it is not upper-cased first.
        SQL = SQL & "mteCodEmpresa = " & "'" & Replace(pCodEmpresa, "'", "''") & "'"
        SQL = SQL & Space(1) & "AND" & Space(1)
        ' When P_InsNumMatr is 1 the branch number passed in is ignored and 0 is used as the key,
        ' so the external registration number is looked up across all branches of the company.
        SQL = SQL & "mteNroFilialChave = " & If(P_InsNumMatr = 1, 0, PNroFilial)
        SQL = SQL & Space(1) & "AND" & Space(1)
        ' The grouping code is embedded as a quoted literal, with quotes doubled in the same way
        ' as the company code.
        SQL = SQL & "mteCodAgrupMatr = " & "'" & Replace(pCodAgrup, "'", "''") & "'"
        SQL = SQL & Space(1) & "AND" & Space(1)
        ' Only rows with mteCandidato = 0 are matched, so candidate records never give a person id
        ' here.
        SQL = SQL & "mteCandidato = 0"
        SQL = SQL & Space(1) & "AND" & Space(1)
        ' Val turns the Integer into a bare number with no quotes, so the column is compared as a
        ' number. For example, 123 gives "mteNroMatrExterno = 123".
        SQL = SQL & "mteNroMatrExterno = " & Val(pMatricula)

        ' As in fBuscaCodAgrupMatr, only the first row returned is used when several rows match.
        rs = HSIS.BDConexao.Execute(SQL)

        ' Both no match and an error return 0, so callers can treat 0 as "person not found".
        If rs.EOF Then
            fBuscaCodPessoa = 0
        Else
            ' The value is converted implicitly to the Integer return. A conversion failure is
            ' handled at L1 like any other runtime error.
            fBuscaCodPessoa = rs.Fields("mteCodPessoa").Value
        End If

L0:
        If Not rs Is Nothing Then
            rs.Close()
        End If

        rs = Nothing

        ' Keeps the normal path from falling into the error handler below.
        Exit Function

L1:
        ' Same handling as fBuscaCodAgrupMatr: 5 resumes at the next statement, and anything else
        ' returns 0 and goes through L0 to close the recordset.
        Select Case oErr.CR_TrataErros(Err.Number, Err.Description, 0, "fBuscaCodPessoa")
            Case 5
                Resume Next
        End Select

        ' Zero is also the "not found" value, so callers cannot tell an error from a missing
        ' person by the return alone.
        fBuscaCodPessoa = 0
        Resume L0
    End Function

    ''' <summary>
    ''' Fills the CPS_ fields from Buffer for the "SPACPE" table. Any other table name leaves every
    ''' field untouched.
    ''' </summary>
    Function MoveDados(ByRef tabela As String, Optional ByRef pAux As Integer = 0) As Short
        ' True stored in a Short is -1. The function returns -1 unless the delimited parser
        ' reported an error, in which case it returns 0.
        MoveDados = True

        ' Only the exact text "SPACPE" selects the personnel parsers. For any other value nothing
        ' is read and the function still returns -1.
        Select Case tabela
            'PESSOAL
            Case "SPACPE"
                ' A semicolon in the first 29 positions switches to the delimited parser: there
                ' the first ";" ends the company code, while the fixed layout holds only codes up
                ' to NMREG (29). A ";" in a fixed-width text field from NOMEF (30) on, such as
                ' OBSER, leaves the line fixed-width.
                If InStr(1, Mid(Buffer, 1, 29), ";", CompareMethod.Binary) > 0 Then
                    ' Both branches read the same Buffer and write the same CPS_ fields, so either
                    ' layout leaves its result in the same place.
                    Call sImportCadFun()
                    ' The flag is reset at the start of every sImportCadFun call, so it reflects
                    ' only this line. The fixed-width branch never changes it and always returns
                    ' -1.
                    If ImportCadFunFalhou Then MoveDados = False
                Else
                    ' Fixed-width layout with 1-based Mid positions: CDEMP is 1-3, FICGC 4-7,
                    ' MATRI 8-17, TPPES 18-19, NMREG 20-29 and NOMEF 30-99. The trailing comments
                    ' give each field's width.
                    CPS_CDEMP = Trim(Mid(Buffer, 1, 3)) '03
                    ' MATRI and NOMEF are read before FICGC, out of position order, so the
                    ' missing-branch message below can show the record's registration number and
                    ' name.
                    CPS_MATRI = Trim(Mid(Buffer, 8, 10)) '10
                    ' Zero and non-numeric values are cleared, so "0000000000" and "ABC" both
                    ' become "". A value such as "0012A" has Val 12 and is kept as text.
                    If Val(CPS_MATRI) = 0 Then
                        ' Blanking stores "" instead of a run of zeros or unreadable text,
                        ' matching what the delimited parser does for the same field.
                        CPS_MATRI = "" '10
                    End If
                    ' Positions 30-99. The name is read here, ahead of FICGC, for the same
                    ' message.
                    CPS_NOMEF = Trim(Mid(Buffer, 30, 70)) '70
                    ' Positions 4-7. Val of "" and of "0000" are both 0, and so is Val of text
                    ' starting with a letter such as "A1". All three take the default below.
                    CPS_FICGC = Trim(Mid(Buffer, 4, 4)) '04
                    ' A blank or zero branch gets a message for each record and is replaced by
                    ' "0001", so the record is still imported under that branch.
                    If Val(CPS_FICGC) = 0 Then
                        ' The message text joins the registration number and the name with a
                        ' space. A record whose MATRI was blanked above shows only the name after
                        ' that space.
                        Call VB6Methods.MsgBox6("Funcionário sem filial no SPACPE" & vbLf & "Assumindo filial 0001 - Verifique!! " & vbLf & CPS_MATRI & " " & CPS_NOMEF, MsgBoxStyle.Critical, "Importação")
                        ' The default is four characters, the same width as the field it replaces.
                        CPS_FICGC = "0001"
                    End If
                    ' Positions 18-19. The type code is stored as read, and no check is made on it
                    ' here.
                    CPS_TPPES = Trim(Mid(Buffer, 18, 2)) '02
                    ' Positions 20-29, ending at the last position the layout check at the top of
                    ' the SPACPE case scans.
                    CPS_NMREG = Trim(Mid(Buffer, 20, 10)) '10
                    ' Same zero rule as MATRI: a blank or all-zero field becomes "".
                    If Val(CPS_NMREG) = 0 Then
                        CPS_NMREG = "" '10
                    End If
                    ' Fields are assigned in a different order from their positions. NMRED and the
                    ' others at 1777 and beyond sit after ENCOM, which ends at 1776. The full
                    ' record ends at 2277, the last position of CTIME (2261 + 17 - 1).
                    CPS_NMRED = Trim(Mid(Buffer, 1777, 70)) '70
                    ' Position 120. It follows the unread positions 100-119, which the delimited
                    ' parser skips as its seventh column.
                    CPS_SEXOF = Trim(Mid(Buffer, 120, 1)) '001
                    ' Text that is not a date, such as "00/00/0000" or a blank field, becomes
                    ' Null. A valid date is kept as the trimmed text, not converted to a Date.
                    CPS_DNASC = Trim(Mid(Buffer, 121, 10)) 'DATA 00/00/0000 torna-se nulo
                    If Not VB6Methods.IsDate6(CPS_DNASC) Then
                        CPS_DNASC = VB6VariantMethods.Null6
                    End If
                    ' Positions 131-160.
                    CPS_LNASC = Trim(Mid(Buffer, 131, 30)) '030
                    ' Positions 161-162, followed by ESTCV at 163-164. Positions 165-166 are not
                    ' read in this layout.
                    CPS_ENASC = Trim(Mid(Buffer, 161, 2)) '002
                    CPS_ESTCV = Trim(Mid(Buffer, 163, 2)) '002
                    ' Nationality is taken from 1847-1849, immediately after NMRED at 1777-1846,
                    ' and not from the unread positions 165-166.
                    CPS_NACIO = Trim(Mid(Buffer, 1847, 3)) '003
                    ' Positions 167-168. Nothing is then read until PRMAE at 261.
                    CPS_GINST = Trim(Mid(Buffer, 167, 2)) '002
                    ' PROFI covers 1850-1977 (1850 + 128 - 1). NOMAE follows at 1978-2047 and
                    ' NCMAE at 2048-2050, each starting where the one before ends.
                    CPS_PROFI = Trim(Mid(Buffer, 1850, 128)) '128
                    CPS_NOMAE = Trim(Mid(Buffer, 1978, 70)) '070
                    CPS_NCMAE = Trim(Mid(Buffer, 2048, 3)) '003
                    ' PRMAE stays in the low range at 261-290, between the unread stretches
                    ' 169-260 and 291-332.
                    CPS_PRMAE = Trim(Mid(Buffer, 261, 30)) '030
                    ' NOPAI at 2051-2120 and NCPAI at 2121-2123 continue the extended area right
                    ' after NCMAE.
                    CPS_NOPAI = Trim(Mid(Buffer, 2051, 70)) '070
                    CPS_NCPAI = Trim(Mid(Buffer, 2121, 3)) '003
                    ' Positions 333-362. Positions 363-392 after it are unread, because the street
                    ' is read later from 1687.
                    CPS_PRPAI = Trim(Mid(Buffer, 333, 30)) '030
                    ' Positions 393-402, followed by the unread stretch 403-412.
                    CPS_ENNUM = Trim(Mid(Buffer, 393, 10)) '010
                    ' Positions 413-442. From here the fields run back to back: ENCID 443-472,
                    ' ENEST 473-474, ENCEP 475-482.
                    CPS_ENBAI = Trim(Mid(Buffer, 413, 30)) '030
                    CPS_ENCID = Trim(Mid(Buffer, 443, 30)) '030
                    CPS_ENEST = Trim(Mid(Buffer, 473, 2)) '002
                    CPS_ENCEP = Trim(Mid(Buffer, 475, 8)) '008
                    ' The four 20-character phone and fax fields fill 483-562 without gaps.
                    CPS_FONER = Trim(Mid(Buffer, 483, 20)) '020
                    CPS_FONEC = Trim(Mid(Buffer, 503, 20)) '020
                    CPS_CELUL = Trim(Mid(Buffer, 523, 20)) '020
                    CPS_NRFAX = Trim(Mid(Buffer, 543, 20)) '020
                    ' IDENT at 563-582, then its issue date DTERG at 583-592.
                    CPS_IDENT = Trim(Mid(Buffer, 563, 20)) '020
                    CPS_DTERG = Trim(Mid(Buffer, 583, 10)) '010
                    If Not VB6Methods.IsDate6(CPS_DTERG) Then
                        CPS_DTERG = VB6VariantMethods.Null6
                    End If
                    ' ORERG at 593-602, ESERG at 603-604, CDCPF at 605-619.
                    CPS_ORERG = Trim(Mid(Buffer, 593, 10)) '010
                    CPS_ESERG = Trim(Mid(Buffer, 603, 2)) '002
                    CPS_CDCPF = Trim(Mid(Buffer, 605, 15)) '015
                    ' TELEI at 620-639, TZONA at 640-649, TSECA at 650-659, and the date TDTEM at
                    ' 660-669.
                    CPS_TELEI = Trim(Mid(Buffer, 620, 20)) '020
                    CPS_TZONA = Trim(Mid(Buffer, 640, 10)) '010
                    CPS_TSECA = Trim(Mid(Buffer, 650, 10)) '010
                    CPS_TDTEM = Trim(Mid(Buffer, 660, 10)) '010
                    If Not VB6Methods.IsDate6(CPS_TDTEM) Then
                        CPS_TDTEM = VB6VariantMethods.Null6
                    End If
                    ' TESEM at 670-671, then CMNUM at 672-691.
                    CPS_TESEM = Trim(Mid(Buffer, 670, 2)) '002
                    CPS_CMNUM = Trim(Mid(Buffer, 672, 20)) '020
                    ' Three 5-character codes fill 692-706, followed by the date CMDTE at 707-716.
                    CPS_CMESP = Trim(Mid(Buffer, 692, 5)) '005
                    CPS_CMCAT = Trim(Mid(Buffer, 697, 5)) '005
                    CPS_CMTDI = Trim(Mid(Buffer, 702, 5)) '005
                    CPS_CMDTE = Trim(Mid(Buffer, 707, 10)) '010
                    If Not VB6Methods.IsDate6(CPS_CMDTE) Then
                        CPS_CMDTE = VB6VariantMethods.Null6
                    End If
                    ' CMESE at 717-718, CNHNR at 719-738, CNHCT at 739-743, and the date CNHVC at
                    ' 744-753.
                    CPS_CMESE = Trim(Mid(Buffer, 717, 2)) '002
                    CPS_CNHNR = Trim(Mid(Buffer, 719, 20)) '020
                    CPS_CNHCT = Trim(Mid(Buffer, 739, 5)) '005
                    CPS_CNHVC = Trim(Mid(Buffer, 744, 10)) '010
                    If Not VB6Methods.IsDate6(CPS_CNHVC) Then
                        CPS_CNHVC = VB6VariantMethods.Null6
                    End If
                    ' CNPRO comes from 2124-2251 in the extended area, so 754-803 stays unread.
                    ' That is why the delimited parser skips a column between CNHVC and CNSIG.
                    CPS_CNPRO = Trim(Mid(Buffer, 2124, 128)) '128
                    ' CNSIG at 804-813, CNREG at 814-853, CNNRE at 854-873.
                    CPS_CNSIG = Trim(Mid(Buffer, 804, 10)) '010
                    CPS_CNREG = Trim(Mid(Buffer, 814, 40)) '040
                    CPS_CNNRE = Trim(Mid(Buffer, 854, 20)) '020
                    ' CDPIS at 874-888, its date at 889-898, then BCPIS at 899-906 and PDEBC at
                    ' 907-946.
                    CPS_CDPIS = Trim(Mid(Buffer, 874, 15)) '015
                    CPS_DTPIS = Trim(Mid(Buffer, 889, 10)) '010
                    If Not VB6Methods.IsDate6(CPS_DTPIS) Then
                        CPS_DTPIS = VB6VariantMethods.Null6
                    End If
                    CPS_BCPIS = Trim(Mid(Buffer, 899, 8)) '008
                    CPS_PDEBC = Trim(Mid(Buffer, 907, 40)) '040
                    ' NCART at 947-961, SCART at 962-971, DCART at 972-981, ECART at 982-983.
                    CPS_NCART = Trim(Mid(Buffer, 947, 15)) '015
                    CPS_SCART = Trim(Mid(Buffer, 962, 10)) '010
                    CPS_DCART = Trim(Mid(Buffer, 972, 10)) '010
                    If Not VB6Methods.IsDate6(CPS_DCART) Then
                        CPS_DCART = VB6VariantMethods.Null6
                    End If
                    CPS_ECART = Trim(Mid(Buffer, 982, 2)) '002
                    ' Single-character fields DOADO at 984 and DEFFI at 985, then NRCES at
                    ' 986-1005.
                    CPS_DOADO = Trim(Mid(Buffer, 984, 1)) '001
                    CPS_DEFFI = Trim(Mid(Buffer, 985, 1)) '001
                    CPS_NRCES = Trim(Mid(Buffer, 986, 20)) '020
                    ' ESNAT at 1006, ESDEC at 1007-1026, REENT at 1027-1046, TPVIS at 1047, CSBRA
                    ' at 1048, and the date DTCHE at 1049-1058.
                    CPS_ESNAT = Trim(Mid(Buffer, 1006, 1)) '001
                    CPS_ESDEC = Trim(Mid(Buffer, 1007, 20)) '020
                    CPS_REENT = Trim(Mid(Buffer, 1027, 20)) '020
                    CPS_TPVIS = Trim(Mid(Buffer, 1047, 1)) '001
                    CPS_CSBRA = Trim(Mid(Buffer, 1048, 1)) '001
                    CPS_DTCHE = Trim(Mid(Buffer, 1049, 10)) '010
                    If Not VB6Methods.IsDate6(CPS_DTCHE) Then
                        CPS_DTCHE = VB6VariantMethods.Null6
                    End If
                    ' TPCON and MTCON are read from 2252-2255, so 1059-1060 stays unread and the
                    ' delimited parser skips two columns there.
                    CPS_TPCON = Trim(Mid(Buffer, 2252, 2)) '002
                    CPS_MTCON = Trim(Mid(Buffer, 2254, 2)) '002
                    ' TPSAL at 1061, CDREC at 1062, CGRPS at 1063-1066, CDMDO at 1067-1068.
                    CPS_TPSAL = Trim(Mid(Buffer, 1061, 1)) '001
                    CPS_CDREC = Trim(Mid(Buffer, 1062, 1)) '001
                    CPS_CGRPS = Trim(Mid(Buffer, 1063, 4)) '004
                    CPS_CDMDO = Trim(Mid(Buffer, 1067, 2)) '002
                    ' Bank agency at 1069-1076 and account at 1077-1096.
                    CPS_AGBPG = Trim(Mid(Buffer, 1069, 8)) '008
                    CPS_CCBPG = Trim(Mid(Buffer, 1077, 20)) '020
                    ' DTADM at 1097-1106, then TERMC at 1107-1116. Each goes through the same date
                    ' check.
                    CPS_DTADM = Trim(Mid(Buffer, 1097, 10)) '010
                    If Not VB6Methods.IsDate6(CPS_DTADM) Then
                        CPS_DTADM = VB6VariantMethods.Null6
                    End If
                    CPS_TERMC = Trim(Mid(Buffer, 1107, 10)) '010
                    If Not VB6Methods.IsDate6(CPS_TERMC) Then
                        CPS_TERMC = VB6VariantMethods.Null6
                    End If
                    ' CATTR at 1117-1118, CLCON at 1119-1120, OCORR at 1121-1122, CCUST at
                    ' 1123-1139.
                    CPS_CATTR = Trim(Mid(Buffer, 1117, 2)) '002
                    CPS_CLCON = Trim(Mid(Buffer, 1119, 2)) '002
                    CPS_OCORR = Trim(Mid(Buffer, 1121, 2)) '002
                    CPS_CCUST = Trim(Mid(Buffer, 1123, 17)) '017
                    ' DTFER at 1140-1149 and DTATS at 1150-1159.
                    CPS_DTFER = Trim(Mid(Buffer, 1140, 10)) '010
                    If Not VB6Methods.IsDate6(CPS_DTFER) Then
                        CPS_DTFER = VB6VariantMethods.Null6
                    End If
                    CPS_DTATS = Trim(Mid(Buffer, 1150, 10)) '010
                    If Not VB6Methods.IsDate6(CPS_DTATS) Then
                        CPS_DTATS = VB6VariantMethods.Null6
                    End If
                    ' SINDC at 1160-1162 and CDHOR at 1163-1170.
                    CPS_SINDC = Trim(Mid(Buffer, 1160, 3)) '003
                    CPS_CDHOR = Trim(Mid(Buffer, 1163, 8)) '008
                    ' TPBEN is read from 2256-2257, so 1171 stays unread and the delimited parser
                    ' skips one column before CARGO.
                    CPS_TPBEN = Trim(Mid(Buffer, 2256, 2)) '002
                    ' CARGO at 1172-1179, then SALAR at 1180-1191.
                    CPS_CARGO = Trim(Mid(Buffer, 1172, 8)) '008
                    ' The salary is kept as the trimmed text with no numeric conversion, unlike
                    ' MULTC and DIAVT further on.
                    CPS_SALAR = Trim(Mid(Buffer, 1180, 12)) '012
                    ' One-character fields at 1192 and 1193, four two-character codes at
                    ' 1194-1201, then MRAIS at 1202-1205 and M13SL at 1206-1209.
                    CPS_PRAIS = Trim(Mid(Buffer, 1192, 1)) '001
                    CPS_COMIS = Trim(Mid(Buffer, 1193, 1)) '001
                    CPS_TADRA = Trim(Mid(Buffer, 1194, 2)) '002
                    CPS_TSLRA = Trim(Mid(Buffer, 1196, 2)) '002
                    CPS_VINRA = Trim(Mid(Buffer, 1198, 2)) '002
                    CPS_RACAC = Trim(Mid(Buffer, 1200, 2)) '002
                    CPS_MRAIS = Trim(Mid(Buffer, 1202, 4)) '004
                    CPS_M13SL = Trim(Mid(Buffer, 1206, 4)) '004
                    ' Positions 1210-1219.
                    CPS_DTOPC = Trim(Mid(Buffer, 1210, 10)) '010
                    If Not VB6Methods.IsDate6(CPS_DTOPC) Then
                        CPS_DTOPC = VB6VariantMethods.Null6
                    End If
                    ' TADFG at 1220-1221, BFGTS at 1222-1229, CFGTS at 1230-1249, TADCA at
                    ' 1250-1251.
                    CPS_TADFG = Trim(Mid(Buffer, 1220, 2)) '002
                    CPS_BFGTS = Trim(Mid(Buffer, 1222, 8)) '008
                    CPS_CFGTS = Trim(Mid(Buffer, 1230, 20)) '020
                    CPS_TADCA = Trim(Mid(Buffer, 1250, 2)) '002
                    ' DTRES at 1252-1261 and DTAVP at 1262-1271, each with the same date check.
                    CPS_DTRES = Trim(Mid(Buffer, 1252, 10)) '010
                    If Not VB6Methods.IsDate6(CPS_DTRES) Then
                        CPS_DTRES = VB6VariantMethods.Null6
                    End If
                    CPS_DTAVP = Trim(Mid(Buffer, 1262, 10)) '010
                    If Not VB6Methods.IsDate6(CPS_DTAVP) Then
                        CPS_DTAVP = VB6VariantMethods.Null6
                    End If
                    ' Position 1272.
                    CPS_AVIND = Trim(Mid(Buffer, 1272, 1)) '001
                    ' MOTSA comes from 2258-2260, which leaves 1273-1274 unread before CAURS at
                    ' 1275-1276.
                    CPS_MOTSA = Trim(Mid(Buffer, 2258, 3)) '003
                    CPS_CAURS = Trim(Mid(Buffer, 1275, 2)) '002
                    ' ICIPA at 1277, SITUA at 1278-1279, and the date DTAFA at 1280-1289.
                    CPS_ICIPA = Trim(Mid(Buffer, 1277, 1)) '001
                    CPS_SITUA = Trim(Mid(Buffer, 1278, 2)) '002
                    CPS_DTAFA = Trim(Mid(Buffer, 1280, 10)) '010
                    If Not VB6Methods.IsDate6(CPS_DTAFA) Then
                        CPS_DTAFA = VB6VariantMethods.Null6
                    End If
                    ' TPAFA at 1290-1291, NCHAP at 1292-1301, and three two-character codes at
                    ' 1302-1307.
                    CPS_TPAFA = Trim(Mid(Buffer, 1290, 2)) '002
                    CPS_NCHAP = Trim(Mid(Buffer, 1292, 10)) '010
                    CPS_RESFG = Trim(Mid(Buffer, 1302, 2)) '002
                    CPS_RESRA = Trim(Mid(Buffer, 1304, 2)) '002
                    CPS_RESCA = Trim(Mid(Buffer, 1306, 2)) '002
                    ' TPDEF at 1308-1317, then DTTCT at 1318-1327.
                    CPS_TPDEF = Trim(Mid(Buffer, 1308, 10)) '010
                    CPS_DTTCT = Trim(Mid(Buffer, 1318, 10)) '010
                    If Not VB6Methods.IsDate6(CPS_DTTCT) Then
                        CPS_DTTCT = VB6VariantMethods.Null6
                    End If
                    ' Positions 1328-1397.
                    CPS_EMAIL = Trim(Mid(Buffer, 1328, 70)) '070
                    ' The leading "0" makes an empty field give 0 instead of "". Val stops at the
                    ' first non-numeric character, so "15dias" gives 15. The numeric result is
                    ' stored back as text.
                    CPS_MULTC = Val(0 & Trim(Mid(Buffer, 1398, 10))) '10
                    ' Positions 1408-1411. For example, "22" becomes "022" and Val gives 22. Val
                    ' accepts only a period as decimal point, so "1,5" gives 1.
                    CPS_DIAVT = Val(0 & Trim(Mid(Buffer, 1408, 04))) '4
                    ' CLASS at 1412-1419 and NIVEL at 1420-1423.
                    CPS_CLASS = Trim(Mid(Buffer, 1412, 8)) '8
                    CPS_NIVEL = Trim(Mid(Buffer, 1420, 4)) '4
                    ' Positions 1424-1678, the widest field in the record.
                    CPS_OBSER = Trim(Mid(Buffer, 1424, 255)) '255
                    ' TBSAL at 1679-1686, then ENRUA at 1687-1756 and ENCOM at 1757-1776. They
                    ' close the low range, just before NMRED at 1777.
                    CPS_TBSAL = Trim(Mid(Buffer, 1679, 8)) '8
                    CPS_ENRUA = Trim(Mid(Buffer, 1687, 70)) '70
                    CPS_ENCOM = Trim(Mid(Buffer, 1757, 20)) '20
                    ' Mid past the end of the line returns "", so a line shorter than 2277
                    ' characters leaves the trailing fields empty rather than raising an error.
                    CPS_CTIME = Trim(Mid(Buffer, 2261, 17)) '17
                End If
        End Select

    End Function

    'Processar linha do arquivo do cadastro de pessoal...
    Sub sImportCadFun()


        ' Any runtime error while parsing, such as a missing separator, jumps to L0.
        On Error GoTo L0

        ' Reset before any parsing, so a failure on the previous line does not make MoveDados
        ' report this one.
        ImportCadFunFalhou = False


        'Variaveis
        Dim InicioBuffer As Short
        ' Positions are Short, so a separator found past character 32767 raises an overflow (error
        ' 6) and lands in the generic message branch.
        Dim fimBuffer As Short

        ' The first column runs from position 1 up to the first semicolon. If there is no
        ' semicolon, the length becomes -1 and raises error 5.
        InicioBuffer = InStr(1, Buffer, ";", CompareMethod.Binary)

        ' When reached through MoveDados, this first semicolon lies within the first 29
        ' characters, so the company column here holds at most 28 characters.
        CPS_CDEMP = Trim(Mid(Buffer, 1, InicioBuffer - 1))

        ' Parsing pattern used for every column: InicioBuffer holds the position of the semicolon
        ' before the column and fimBuffer the one after it, so the text between them is the value.
        ' For "001;0002;123;" the second column has InicioBuffer 4 and fimBuffer 9, so Mid(Buffer,
        ' 5, 4) gives "0002". The InStr that follows moves InicioBuffer on to that same closing
        ' semicolon.
        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        ' The trailing width comments come from the fixed layout. Nothing here enforces them, so a
        ' longer column is taken whole.
        CPS_FICGC = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '04
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        ' Column 3.
        CPS_MATRI = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '10
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        If Val(CPS_MATRI) = 0 Then
            CPS_MATRI = "" '10
        End If

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        ' Column 4, stored as read.
        CPS_TPPES = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '02
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        ' Column 5, blanked below when Val gives 0.
        CPS_NMREG = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '10
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        If Val(CPS_NMREG) = 0 Then
            CPS_NMREG = "" '10
        End If

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        ' Column 6. It is read before the branch check so the message can include the name.
        CPS_NOMEF = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '70
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        ' Runs only after NOMEF has been read, matching the order used in the fixed-width branch
        ' of MoveDados. A blank or non-numeric branch gets "0001".
        If Val(CPS_FICGC) = 0 Then
            Call VB6Methods.MsgBox6("Funcionário sem filial no SPACPE" & vbLf & "Assumindo filial 0001 - Verifique!! " & vbLf & CPS_MATRI & " " & CPS_NOMEF, MsgBoxStyle.Critical, "Importação")
            CPS_FICGC = "0001"
        End If

        ' A lone advance with no read skips one column. The delimited columns follow the fixed
        ' layout's position order, and each skipped column falls where the fixed layout leaves
        ' positions unread. This one matches positions 100-119, between NOMEF and SEXOF. Removing
        ' or adding an advance shifts every later field by one column.
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        ' Column 8, after the skipped seventh column.
        CPS_SEXOF = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '001
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        ' Column 9.
        CPS_DNASC = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) 'DATA 00/00/0000 torna-se nulo
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        If Not VB6Methods.IsDate6(CPS_DNASC) Then
            CPS_DNASC = VB6VariantMethods.Null6
        End If

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        ' Columns 10 to 12 hold LNASC, ENASC and ESTCV in turn.
        CPS_LNASC = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '030
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        CPS_ENASC = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '002
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        CPS_ESTCV = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '002
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        ' Skips the column matching the unread positions 165-166 of the fixed layout.
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        ' Column 14, after the skipped column 13.
        CPS_GINST = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '002
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        ' Three columns are skipped here, matching the unread positions 169-260 between GINST and
        ' PRMAE in the fixed layout.
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        ' Second and third of the three skips, consuming columns 16 and 17.
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        ' Column 18.
        CPS_PRMAE = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '030
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        ' Two columns are skipped, matching the unread positions 291-332 between PRMAE and PRPAI.
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        ' Second skip, consuming column 20.
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        ' Column 21. The next column, 22, is skipped.
        CPS_PRPAI = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '030
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        ' One column is skipped, matching the unread positions 363-392 between PRPAI and ENNUM.
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        ' Column 23. Column 24 is skipped after it.
        CPS_ENNUM = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '010
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        ' One column is skipped, matching the unread positions 403-412 between ENNUM and ENBAI.
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        ' Column 25. The columns from ENCID (26) through CNHVC (51) follow with no skips.
        CPS_ENBAI = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '030
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        CPS_ENCID = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '030
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        CPS_ENEST = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '002
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        CPS_ENCEP = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '008
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        CPS_FONER = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '020
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        CPS_FONEC = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '020
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        CPS_CELUL = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '020
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        ' NRFAX is column 32 and IDENT column 33.
        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        CPS_NRFAX = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '020
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        CPS_IDENT = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '020
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        ' Column 34.
        CPS_DTERG = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '010
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        If Not VB6Methods.IsDate6(CPS_DTERG) Then
            CPS_DTERG = VB6VariantMethods.Null6
        End If

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        CPS_ORERG = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '010
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        CPS_ESERG = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '002
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        ' Column 37, stored as text, so any punctuation in it is kept.
        CPS_CDCPF = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '015
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        CPS_TELEI = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '020
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        CPS_TZONA = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '010
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        CPS_TSECA = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '010
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        ' Column 41.
        CPS_TDTEM = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '010
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        If Not VB6Methods.IsDate6(CPS_TDTEM) Then
            CPS_TDTEM = VB6VariantMethods.Null6
        End If

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        CPS_TESEM = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '002
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        CPS_CMNUM = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '020
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        CPS_CMESP = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '005
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        CPS_CMCAT = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '005
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        CPS_CMTDI = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '005
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        ' Column 47.
        CPS_CMDTE = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '010
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        If Not VB6Methods.IsDate6(CPS_CMDTE) Then
            CPS_CMDTE = VB6VariantMethods.Null6
        End If

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        CPS_CMESE = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '002
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        CPS_CNHNR = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '020
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        CPS_CNHCT = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '005
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        ' Column 51, followed by the skipped column 52.
        CPS_CNHVC = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '010
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        If Not VB6Methods.IsDate6(CPS_CNHVC) Then
            CPS_CNHVC = VB6VariantMethods.Null6
        End If

        ' One column is skipped before CNSIG, matching the unread positions 754-803 of the fixed
        ' layout.
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        ' Column 53. CNREG and CNNRE follow as 54 and 55.
        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        CPS_CNSIG = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '010
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        CPS_CNREG = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '040
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        CPS_CNNRE = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '020
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        CPS_CDPIS = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '015
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        ' Column 57.
        CPS_DTPIS = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '010
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        If Not VB6Methods.IsDate6(CPS_DTPIS) Then
            CPS_DTPIS = VB6VariantMethods.Null6
        End If

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        CPS_BCPIS = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '008
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        CPS_PDEBC = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '040
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        CPS_NCART = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '015
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        CPS_SCART = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '010
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        ' Column 62.
        CPS_DCART = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '010
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        If Not VB6Methods.IsDate6(CPS_DCART) Then
            CPS_DCART = VB6VariantMethods.Null6
        End If

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        CPS_ECART = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '002
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        ' DOADO and DEFFI are columns 64 and 65, kept as read.
        CPS_DOADO = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '001
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        CPS_DEFFI = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '001
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        CPS_NRCES = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '020
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        CPS_ESNAT = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '001
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        CPS_ESDEC = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '020
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        CPS_REENT = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '020
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        CPS_TPVIS = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '001
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        CPS_CSBRA = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '001
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        ' Column 72. Columns 73 and 74 are skipped next.
        CPS_DTCHE = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '010
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        If Not VB6Methods.IsDate6(CPS_DTCHE) Then
            CPS_DTCHE = VB6VariantMethods.Null6
        End If

        ' Two columns are skipped before TPSAL, matching the unread positions 1059-1060.
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        ' Second skip, consuming column 74.
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        ' Column 75.
        CPS_TPSAL = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '001
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        CPS_CDREC = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '001
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        CPS_CGRPS = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '004
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        CPS_CDMDO = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '002
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        CPS_AGBPG = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '008
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        CPS_CCBPG = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '020
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        ' Columns 81 and 82 hold DTADM and TERMC.
        CPS_DTADM = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '010
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        If Not VB6Methods.IsDate6(CPS_DTADM) Then
            CPS_DTADM = VB6VariantMethods.Null6
        End If

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        CPS_TERMC = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '010
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        If Not VB6Methods.IsDate6(CPS_TERMC) Then
            CPS_TERMC = VB6VariantMethods.Null6
        End If

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        CPS_CATTR = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '002
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        CPS_CLCON = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '002
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        CPS_OCORR = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '002
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        ' Column 86.
        CPS_CCUST = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '017
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        CPS_DTFER = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '010
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        If Not VB6Methods.IsDate6(CPS_DTFER) Then
            CPS_DTFER = VB6VariantMethods.Null6
        End If

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        CPS_DTATS = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '010
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        If Not VB6Methods.IsDate6(CPS_DTATS) Then
            CPS_DTATS = VB6VariantMethods.Null6
        End If

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        ' Columns 89 and 90 hold SINDC and CDHOR, followed by the skipped column 91.
        CPS_SINDC = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '003
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        CPS_CDHOR = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '008
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        ' One column is skipped before CARGO, matching the unread position 1171.
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)


        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        ' Column 92.
        CPS_CARGO = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '008
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        ' Column 93, kept as text without numeric conversion.
        CPS_SALAR = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '012
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        CPS_PRAIS = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '001
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        CPS_COMIS = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '001
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        CPS_TADRA = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '002
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        CPS_TSLRA = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '002
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        CPS_VINRA = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '002
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        CPS_RACAC = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '002
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        CPS_MRAIS = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '004
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        CPS_M13SL = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '004
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        ' Column 102.
        CPS_DTOPC = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '010
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        If Not VB6Methods.IsDate6(CPS_DTOPC) Then
            CPS_DTOPC = VB6VariantMethods.Null6
        End If

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        CPS_TADFG = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '002
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        CPS_BFGTS = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '008
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        CPS_CFGTS = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '020
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        CPS_TADCA = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '002
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        ' Column 107.
        CPS_DTRES = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '010
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        If Not VB6Methods.IsDate6(CPS_DTRES) Then
            CPS_DTRES = VB6VariantMethods.Null6
        End If

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        CPS_DTAVP = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '010
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        If Not VB6Methods.IsDate6(CPS_DTAVP) Then
            CPS_DTAVP = VB6VariantMethods.Null6
        End If

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        ' Column 109. Column 110 is skipped next.
        CPS_AVIND = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '001
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        ' One column is skipped before CAURS, matching the unread positions 1273-1274.
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        ' Column 111.
        CPS_CAURS = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '002
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        CPS_ICIPA = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '001
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        CPS_SITUA = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '002
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        ' Column 114.
        CPS_DTAFA = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '010
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        If Not VB6Methods.IsDate6(CPS_DTAFA) Then
            CPS_DTAFA = VB6VariantMethods.Null6
        End If

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        CPS_TPAFA = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '002
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        CPS_NCHAP = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '010
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        CPS_RESFG = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '002
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        CPS_RESRA = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '002
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        CPS_RESCA = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '002
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        CPS_TPDEF = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '010
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        ' Column 121.
        CPS_DTTCT = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '010
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        If Not VB6Methods.IsDate6(CPS_DTTCT) Then
            CPS_DTTCT = VB6VariantMethods.Null6
        End If

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        ' Column 122.
        CPS_EMAIL = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '070
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        ' Same rule as the fixed layout: an empty column gives "0", and trailing text after the
        ' digits is ignored.
        CPS_MULTC = Val(0 & Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1)))) '10
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        ' Column 124, converted with the same Val rule as MULTC in column 123.
        CPS_DIAVT = Val(0 & Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1)))) '4
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        ' Columns 125 and 126 hold CLASS and NIVEL, in the same order as their fixed positions.
        CPS_CLASS = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '8
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        CPS_NIVEL = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '4
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        ' Column 127. A semicolon in the observation text would be taken as a separator and shift
        ' every later column by one.
        CPS_OBSER = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '255
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        CPS_TBSAL = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '8
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        ' Columns 129 and 130 hold ENRUA and ENCOM. NMRED follows as column 131.
        CPS_ENRUA = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '70
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        CPS_ENCOM = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '20
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        ' From here on the columns carry the fields the fixed layout keeps from position 1777
        ' onward, in the same order: NMRED, NACIO, PROFI, NOMAE, NCMAE, NOPAI, NCPAI, CNPRO,
        ' TPCON, MTCON, TPBEN, MOTSA, CTIME.
        CPS_NMRED = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1)))
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        ' Column 132.
        CPS_NACIO = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1)))
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        CPS_PROFI = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1)))
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        CPS_NOMAE = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1)))
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        CPS_NCMAE = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1)))
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        CPS_NOPAI = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1)))
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        CPS_NCPAI = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1)))
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        ' Column 138.
        CPS_CNPRO = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1)))
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        CPS_TPCON = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1)))
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        CPS_MTCON = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1)))
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        CPS_TPBEN = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1)))
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        ' Column 142. Its closing separator is the 142nd semicolon, so a line with fewer
        ' semicolons fails at or before this column.
        CPS_MOTSA = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1)))
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        ' The last column is read as at most 17 characters after the final separator, and any
        ' semicolon in them is dropped, so the line may or may not end with ";". For example,
        ' "...;07" and "...;07;" both give "07".
        CPS_CTIME = Replace(Trim(Mid(Buffer, InicioBuffer + 1, 17)), ";", "")

        ' Leaving here keeps ImportCadFunFalhou False, so MoveDados returns -1 for this line.
        Exit Sub

' There is no Resume here, so the sub ends after the message. The failure is recorded in
' ImportCadFunFalhou so that MoveDados can report it.
L0:
        ImportCadFunFalhou = True
        ' A missing separator makes InStr return 0, so the Mid length goes negative and raises
        ' error 5. That error is reported as incomplete data on line iaux. Columns parsed before
        ' the failure already hold this line's values, and the rest keep whatever the previous
        ' line left in them.
        If Err.Number = 5 Then

            Call VB6Methods.MsgBox6("Dados para importação incompletos na linha " & iaux & vbNewLine & vbNewLine & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "Cadastro de Pessoal (sImportCadFun)")
        Else

            ' Other errors, such as the overflow from a separator beyond position 32767, show only
            ' the number and description, without the line number.
            Call VB6Methods.MsgBox6(Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "Cadastro de Pessoal (sImportCadFun)")

        End If

    End Sub
    'Processar linha do arquivo dos campos de usuário...
    Sub sImportCUS()

        ' This sub sets no failure flag. An error only shows a message and leaves the CMP_ fields
        ' holding a mix of this line's values and the previous line's.
        On Error GoTo L0

        'Variaveis
        Dim InicioBuffer As Short
        Dim fimBuffer As Short

        ' Custom-field line: CDEMP, FICGC, MATRI, TPPES, CDCMP, CDATE, CINTE, CDOUB and CSTRI,
        ' separated by semicolons.
        InicioBuffer = InStr(1, Buffer, ";", CompareMethod.Binary)

        ' No layout check is made: every custom-field line is parsed as delimited. A line with no
        ' semicolon fails here with error 5.
        CMP_CDEMP = Trim(Mid(Buffer, 1, InicioBuffer - 1))

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        ' Column 2, stored as read. A blank branch stays blank.
        CMP_FICGC = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '004
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        ' Column 3. Unlike CPS_MATRI, a zero registration number is not blanked.
        CMP_MATRI = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '010

        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        CMP_TPPES = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '002
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        ' Column 5.
        CMP_CDCMP = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '003
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        ' Column 6.
        CMP_CDATE = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '010
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        ' A non-date value, including an empty column, becomes Null. A date is kept as text.
        If Not VB6Methods.IsDate6(CMP_CDATE) Then
            CMP_CDATE = VB6VariantMethods.Null6
        End If

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        ' Columns 7 and 8 are kept as text, with no Val or numeric check.
        CMP_CINTE = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '003
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        CMP_CDOUB = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '003
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        ' The last column is read as at most 30 characters after the final separator, with any
        ' semicolon removed, so a trailing ";" is optional. Anything longer than 30 characters is
        ' cut off.
        CMP_CSTRI = Replace(Trim(Mid(Buffer, InicioBuffer + 1, 30)), ";", "") '30

        Exit Sub

L0:
        ' Error 5 marks a line with too few separators and is reported with the line number held
        ' in iaux.
        If Err.Number = 5 Then

            Call VB6Methods.MsgBox6("Dados para importação incompletos na linha " & iaux & vbNewLine & vbNewLine & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "Cadastro de Campos de Usuario (sImportCUS)")
        Else

            Call VB6Methods.MsgBox6(Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "Cadastro de Campos de Usuario (sImportCUS)")

        End If


    End Sub
    'Processar linha do arquivo dos dependentes dos funcionários...
    Sub sImportDep()
        ' As in sImportCUS, no failure flag is set, so a failing line only produces a message.
        On Error GoTo L0

        'Variaveis
        Dim InicioBuffer As Short
        Dim fimBuffer As Short

        ' Dependant line: CDEMP, FICGC, MATRI, TPPES, CODIGO and TIPO, then one skipped column
        ' before DTNAC.
        InicioBuffer = InStr(1, Buffer, ";", CompareMethod.Binary)

        ' Column 1. A dependant line with no semicolon fails here.
        DEP_CDEMP = Trim(Mid(Buffer, 1, InicioBuffer - 1))

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        DEP_FICGC = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '004
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        ' Column 3. Zeros are kept, unlike the personnel registration number.
        DEP_MATRI = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '010

        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        DEP_TPPES = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '002
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        ' Columns 5 and 6 hold CODIGO and TIPO, followed by the skipped column 7.
        DEP_CODIGO = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '005
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        DEP_TIPO = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '003
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        ' Skips one column between TIPO and DTNAC. Removing it would shift every later dependant
        ' field.
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        ' Column 8.
        DEP_DTNAC = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '010
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        If Not VB6Methods.IsDate6(DEP_DTNAC) Then
            DEP_DTNAC = VB6VariantMethods.Null6
        End If

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        ' Columns 9 to 15 hold SEXO, CDCPF, TPBEN, BFREG, BPJUD, ESTUD and BASME in turn.
        DEP_SEXO = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '001
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        DEP_CDCPF = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '015
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        DEP_TPBEN = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '002
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        DEP_BFREG = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '001
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        DEP_BPJUD = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '001
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        DEP_ESTUD = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '001
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        DEP_BASME = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '001
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        ' Skips one column between BASME and LNASC.
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        ' Column 17, after the skipped column 16.
        DEP_LNASC = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1)))
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        DEP_ENASC = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '002
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        ' Columns 19 to 22 hold CARTO, NREGC, NLIVR and NFOLR.
        DEP_CARTO = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '020
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        DEP_NREGC = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '010
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        DEP_NLIVR = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '010
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        DEP_NFOLR = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '004
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        ' Column 23. DTBAI follows as column 24.
        DEP_DTENT = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1)))
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        ' Entry and exit dates follow the same rule as the other dates: anything that is not a
        ' date becomes Null.
        If Not VB6Methods.IsDate6(DEP_DTENT) Then
            DEP_DTENT = VB6VariantMethods.Null6
        End If
        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        DEP_DTBAI = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1)))
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        If Not VB6Methods.IsDate6(DEP_DTBAI) Then
            DEP_DTBAI = VB6VariantMethods.Null6
        End If

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        ' Columns 25 and 26 hold ESTCV and NMMAE.
        DEP_ESTCV = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '002
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        DEP_NMMAE = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '070
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        ' Column 27. The nationality code after it needs no closing separator.
        DEP_NOME = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '070
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        ' Only the first 3 characters after the last separator are kept, with any semicolon
        ' removed. A longer nationality code is cut to 3 characters.
        DEP_NACIO = Replace(Trim(Mid(Buffer, InicioBuffer + 1, 3)), ";", "")

        Exit Sub

L0:
        ' Error 5 means the dependant line has fewer than 27 semicolons.
        If Err.Number = 5 Then

            Call VB6Methods.MsgBox6("Dados para importação incompletos na linha " & iaux & vbNewLine & vbNewLine & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "Cadastro de Dependentes (sImportDep)")
        Else

            Call VB6Methods.MsgBox6(Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "Cadastro de Dependentes (sImportDep)")

        End If


    End Sub
    'Processar linha do arquivo das Linhas de Transporte Por Pessoa...
    Sub sImportLinhasPP()
        'Variaveis
        Dim InicioBuffer As Short
        Dim fimBuffer As Short

        ' Placed after the declarations, which cannot raise, so errors are caught as in the other
        ' parsers.
        On Error GoTo L0

        ' Transport line per person: CDEMP, FICGC, MATRI, TPPES, CDLIN and NRVAL.
        InicioBuffer = InStr(1, Buffer, ";", CompareMethod.Binary)

        ' Column 1. A line with no semicolon fails here with error 5.
        LIN_CDEMP = Trim(Mid(Buffer, 1, InicioBuffer - 1))

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        LIN_FICGC = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '004
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        ' Column 3, stored without the zero rule used for personnel lines.
        LIN_MATRI = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '010

        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        LIN_TPPES = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '002
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        fimBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)
        ' Column 5. A line needs at least five semicolons to get past it.
        LIN_CDLIN = Trim(Mid(Buffer, InicioBuffer + 1, (fimBuffer) - (InicioBuffer + 1))) '003
        InicioBuffer = InStr(InicioBuffer + 1, Buffer, ";", CompareMethod.Binary)

        ' Takes at most 10 characters after the last separator, with any trailing semicolon
        ' removed. The value stays text and is not checked as a number.
        LIN_NRVAL = Replace(Trim(Mid(Buffer, InicioBuffer + 1, 10)), ";", "") '10

        Exit Sub

L0:
        ' Error 5 means the transport line has fewer than five semicolons.
        If Err.Number = 5 Then

            Call VB6Methods.MsgBox6("Dados para importação incompletos na linha " & iaux & vbNewLine & vbNewLine & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "Linhas de Transporte Por Pessoa (sImportLinhasPP)")
        Else

            Call VB6Methods.MsgBox6(Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "Linhas de Transporte Por Pessoa (sImportLinhasPP)")

        End If


    End Sub
    ''' <summary>
    ''' Returns the text with the first letter of each space-separated word in upper case and the
    ''' rest in lower case. For example, "ANA MARIA" gives "Ana Maria".
    ''' </summary>
    Function Trocastring(ByVal Conteudo) As String

        ' Positions are Short, so text longer than 32767 characters raises an overflow.
        Dim i As Short
        ' Holds the position of the space that closes the current word.
        Dim k As Short

        ' Builds the result word by word, including each word's closing space.
        Dim aux As String

        ' Start at the first character with an empty result.
        i = 1
        k = 0
        aux = ""

        ' The appended space makes sure the last word also ends in a space. Without it, InStr
        ' would return 0 for that word and the Mid length would go negative.
        Conteudo = RTrim(CStr(UCase(Conteudo))) & " "

        ' Stops once i reaches the sentinel space. Empty or all-blank input becomes " " of length
        ' 1, so the loop never runs and "" is returned.
        Do While i < VB6Methods.Len6(Conteudo)
            ' The sentinel space means k is never 0 and never smaller than i, so the length k - i
            ' below is never negative.
            k = InStr(CInt(i), CStr(Conteudo), " ")

            ' The first character of each word comes from the upper-cased text. Digits and
            ' punctuation pass through unchanged, since UCase and LCase leave them alone.
            aux = aux & Mid(CStr(Conteudo), CInt(i), 1)

            ' Takes the rest of the word together with its closing space. In "ANA MARIA " with i =
            ' 1 and k = 4 this adds "A" then "na ", and i becomes 5 for "Maria ". Only spaces
            ' start a new word, so "ANA-MARIA" gives "Ana-maria".
            aux = aux & LCase(Mid(CStr(Conteudo), i + 1, k - (i)))

            ' Double spaces are kept: when k equals i, the space itself is appended and i moves
            ' past it.
            i = k + 1

        Loop

        ' Removes the sentinel space. Leading spaces in the input are kept because only the right
        ' side was trimmed.
        Trocastring = RTrim(aux)

    End Function

End Module
