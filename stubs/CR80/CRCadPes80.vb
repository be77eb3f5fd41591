' Stand-in for the maker's personnel record component (CRCadPes80): a person's rows of PESSOA_PESS, PESSOA_FISICA,
' PESSOA_FUNC, PESSOA_FIS_FUNC and MATRICULA_EXTERNA, read and written on its own connection.
Imports System.Globalization
Imports System.IO
Imports System.Linq
Imports System.Reflection
Imports CRSql80.CRBanco

Namespace CRCadPes80

    ''' <summary>CR_oRetorno of a read or a write.</summary>
    Public Enum crEnumRetornoBD
        crOK = 0
    End Enum

    ''' <summary>The result of reading a set: a row, no row, or an error.</summary>
    Public Enum crEnumRetornoSet
        crOK = 0
        crSetVazio = 1
        crErroExecucao = 2
    End Enum

    ''' <summary>A person's access to the system: the user of PESSOA_PESS.pesUserID.</summary>
    Public Class CRPessoaAcesso
        Friend UserID As Object = DBNull.Value
    End Class

    ''' <summary>
    ''' The CR_PES/PFI/PFU/PFF fields hold the columns of the person's rows (dates as dd/mm/yyyy text),
    ''' the CR_EEM fields its registration (MATRICULA_EXTERNA). Busca reads them for CR_EEMCodPessoa,
    ''' Edita writes them (with the rest of the row read) under CR_EEMCodPessoa. CR_oRetorno: 0 done,
    ''' 1 not found, 2 error.
    ''' </summary>
    Public Class CRCadastroDePessoal
        Public CR_iDBClasse As Short
        Public CR_iDBConectStr As String = ""
        Public CR_iAprovAdmissao As Short
        Public CR_TipoRateioProjeto As Short
        Public CR_iPessoaFisica As Boolean = True
        Public CR_iMatriculasGlobais As Boolean
        Public CR_iMatricPorAgrupamento As Boolean
        Public CR_iDirTemp As String = ""

        Public CR_EEMCodPessoa As Integer
        Public CR_EEMCodEmpresa As String = ""
        Public CR_EEMNroFilial As Short
        Public CR_EEMNroFilialChave As Short
        Public CR_EEMNroMatricula As Integer
        Public CR_EEMNomeExtenso As String = ""
        Public CR_EEMCandidato As Short
        Public CR_EEMCandidatoEspecif As Short
        Public CR_EEMCodAgrupMatr As String = ""
        Public CR_EEMUltimaSituacao As String = ""
        Public CR_EEMCustomID As String = ""

        Public CR_PESEndRua, CR_PESEndNumero, CR_PESEndComplem, CR_PESEndBairro, CR_PESEndCidade, CR_PESEndEstado, CR_PESEndCEP,
               CR_PESTelefone, CR_PESRamal, CR_PESFax, CR_PESTipoPessoa As String

        Public CR_PFINomeMae, CR_PFINomePai, CR_PFIDataNascimento, CR_PFILocalNascimento, CR_PFIEstadoNascimento, CR_PFISexo,
               CR_PFIEstadoCivil, CR_PFINacionalidade, CR_PFIGrauInstrucao, CR_PFIProfissao, CR_PFINroRegProfissional,
               CR_PFIProfNomeConselho, CR_PFIProfSiglaConselho, CR_PFIProfRegiaoConselho, CR_PFIDINumero, CR_PFIDIDataEmissao,
               CR_PFIDIOrgaoEmissor, CR_PFIDIEstado, CR_PFIPISNumeroDigito, CR_PFIPISDataCadastram, CR_PFICPFNumeroDigito,
               CR_PFICTPSNumero, CR_PFICTPSSerie, CR_PFICTPSDataEmissao, CR_PFICTPSEstado, CR_PFIEstrangCartNro, CR_PFIEstrangRENro,
               CR_PFIDecreto, CR_PFIVenctoVisto, CR_PFIVenctoCTPS, CR_PFIVenctoDI As String
        Public CR_PFITipoVisto, CR_PFINaturalizado, CR_PFICasadoBrasil As Short

        Public CR_PFUDtInicioContrato, CR_PFUCodLotacao, CR_PFUTipoSalario, CR_PFUCodRecebimento, CR_PFUMotivoContrato, CR_PFUDireitoBaixada As String

        Public CR_PFFNroRegistro As Integer
        Public CR_PFFValorSalario As Double
        Public CR_PFFAvisoIndenizado As Short
        Public CR_PFFCodCargo, CR_PFFCodSindicato, CR_PFFDtRescisao, CR_PFFDtAvisoPrevio, CR_PFFCodHorario, CR_PFFCodMotivoSaida As String

        ' The denominations of the codes, read with the rows.
        Public CR_PFIDenomEstCiv, CR_PFIDenomNacion, CR_PFIDenomGInstr, CR_PFUDenomLotacao, CR_PFUDenomTipoSalario,
               CR_PFUDenomCodRecebimento, CR_PFFDenomCargo, CR_PFFDenomCausaResc As String

        Private mCn As ADODB.Connection
        Private mRetorno As Short
        Private ReadOnly mLinhas As New Dictionary(Of String, Dictionary(Of String, Object))

        ''' <summary>The tables and key columns; each field CR_&lt;prefix&gt;&lt;name&gt; of the map below holds column &lt;col&gt;.</summary>
        Private Shared ReadOnly Tabelas As String(,) = {{"PESSOA_PESS", "pesCodPessoa"}, {"PESSOA_FISICA", "pfiCodPessoa"},
                                                        {"PESSOA_FUNC", "pfuCodPessoa"}, {"PESSOA_FIS_FUNC", "pffCodPessoa"}}
        Private Shared ReadOnly Mapa As String(,) = {
            {"PESEndRua", "pesEndRua"}, {"PESEndNumero", "pesEndNumero"}, {"PESEndComplem", "pesEndComplem"}, {"PESEndBairro", "pesEndBairro"},
            {"PESEndCidade", "pesEndCidade"}, {"PESEndEstado", "pesEndEstado"}, {"PESEndCEP", "pesEndCEP"}, {"PESTelefone", "pesTelefone"},
            {"PESRamal", "pesRamal"}, {"PESFax", "pesFax"}, {"PESTipoPessoa", "pesTipoPessoa"},
            {"PFINomeMae", "pfiNomeMae"}, {"PFINomePai", "pfiNomePai"}, {"PFIDataNascimento", "pfiDataNascim"},
            {"PFILocalNascimento", "pfiLocalNascim"}, {"PFIEstadoNascimento", "pfiEstadoNascim"}, {"PFISexo", "pfiSexo"},
            {"PFIEstadoCivil", "pfiEstadoCivil"}, {"PFINacionalidade", "pfiNacionalidade"}, {"PFIGrauInstrucao", "pfiGrauInstrucao"},
            {"PFIProfissao", "pfiProfissao"}, {"PFINroRegProfissional", "pfiNroRegProfis"}, {"PFIProfNomeConselho", "pfiProfisNomeConselho"},
            {"PFIProfSiglaConselho", "pfiProfisSiglaConselho"}, {"PFIProfRegiaoConselho", "pfiProfisRegiaoConselho"},
            {"PFIDINumero", "pfiDINumero"}, {"PFIDIDataEmissao", "pfiDIDtEmissao"}, {"PFIDIOrgaoEmissor", "pfiDIOrgaoEmissor"},
            {"PFIDIEstado", "pfiDIEstado"}, {"PFIPISNumeroDigito", "pfiPISNumeroDigito"}, {"PFIPISDataCadastram", "pfiPISDtCadastram"},
            {"PFICPFNumeroDigito", "pfiCPFNumeroDigito"}, {"PFICTPSNumero", "pfiCTPSNumero"}, {"PFICTPSSerie", "pfiCTPSSerie"},
            {"PFICTPSDataEmissao", "pfiCTPSDtEmissao"}, {"PFICTPSEstado", "pfiCTPSEstado"}, {"PFIEstrangCartNro", "pfiEstrangCartNro"},
            {"PFIEstrangRENro", "pfiEstrangRENro"}, {"PFIDecreto", "pfiDecreto"}, {"PFIVenctoVisto", "pfiDtVenctoVisto"},
            {"PFIVenctoCTPS", "pfiDtVenctoCTPS"}, {"PFIVenctoDI", "pfiDtVenctoDI"}, {"PFITipoVisto", "pfiTpVisto"},
            {"PFINaturalizado", "pfiNaturalizado"}, {"PFICasadoBrasil", "pfiCasadoBras"},
            {"PFUDtInicioContrato", "pfuDtInicioContrato"}, {"PFUCodLotacao", "pfuCodLotacao"}, {"PFUTipoSalario", "pfuTipoSalario"},
            {"PFUCodRecebimento", "pfuCodRecebimento"}, {"PFUMotivoContrato", "pfuMotivoContrato"}, {"PFUDireitoBaixada", "pfuDireitoBaixada"},
            {"PFFNroRegistro", "pffNroRegistro"}, {"PFFValorSalario", "pffValorSalario"}, {"PFFAvisoIndenizado", "pffAvisoIndenizado"},
            {"PFFCodCargo", "pffCodCargo"}, {"PFFCodSindicato", "pffCodSindicato"}, {"PFFDtRescisao", "pffDtRescisao"},
            {"PFFDtAvisoPrevio", "pffDtAvisoPrevio"}, {"PFFCodHorario", "pffCodHorario"}, {"PFFCodMotivoSaida", "pffCodMotivoSaida"}}
        Private Shared ReadOnly ptBR As New CultureInfo("pt-BR")

        Public ReadOnly Property CR_oRetorno As Short
            Get
                Return mRetorno
            End Get
        End Property

        ''' <summary>Opens the component's own connection with CR_iDBConectStr.</summary>
        Public Function CR_Conecta() As Boolean
            Try
                mCn = New ADODB.Connection
                mCn.Open(CR_iDBConectStr)
                Return True
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Cadastro de Pessoal")
                Return False
            End Try
        End Function

        ''' <summary>The person (PESSOA_PESS) and its registration in CR_EEMCodEmpresa (any company when empty).</summary>
        Public Sub CR_BuscaPessoa()
            If Not Le("PESSOA_PESS") Then Exit Sub
            Dim rs = Abre(mCn, "SELECT * FROM MATRICULA_EXTERNA WHERE mteCodPessoa = ? AND (mteCodEmpresa = ? OR ? = '') ORDER BY mteCandidato",
                          CR_EEMCodPessoa, CR_EEMCodEmpresa, CR_EEMCodEmpresa)
            If Not rs.EOF Then
                CR_EEMCodEmpresa = Texto(rs.Fields("mteCodEmpresa").Value)
                CR_EEMNroFilial = CShort(Val(Texto(rs.Fields("mteNroFilial").Value)))
                CR_EEMNroFilialChave = CShort(Val(Texto(rs.Fields("mteNroFilialChave").Value)))
                CR_EEMNroMatricula = CInt(Val(Texto(rs.Fields("mteNroMatrExterno").Value)))
                CR_EEMNomeExtenso = Texto(rs.Fields("mteNomeExtenso").Value)
                CR_EEMCandidato = CShort(Val(Texto(rs.Fields("mteCandidato").Value)))
                CR_EEMCodAgrupMatr = Texto(rs.Fields("mteCodAgrupMatr").Value)
                CR_EEMUltimaSituacao = Texto(rs.Fields("mteUltSituacao").Value)
            End If
            mRetorno = If(rs.EOF, 1S, 0S)
            rs.Close()
        End Sub

        ''' <summary>Address, contacts and person type (PESSOA_PESS) and, for a natural person, PESSOA_FISICA (a legal person's are empty).</summary>
        Public Sub CR_BuscaDadosPessoais()
            If Not Le("PESSOA_PESS") Then Exit Sub
            If Not Le("PESSOA_FISICA", CR_iPessoaFisica) Then Exit Sub
            CR_PFIDenomEstCiv = Denominacao("ESTCIVIL", CR_PFIEstadoCivil)
            CR_PFIDenomNacion = Denominacao("NACIONAL", CR_PFINacionalidade)
            CR_PFIDenomGInstr = Denominacao("GRAUINST", CR_PFIGrauInstrucao)
        End Sub

        ''' <summary>The contract (PESSOA_FUNC) and, for a natural person, the job data (PESSOA_FIS_FUNC; a legal person's are empty).</summary>
        Public Sub CR_BuscaDadosFuncionais()
            If Not Le("PESSOA_FUNC") Then Exit Sub
            If Not Le("PESSOA_FIS_FUNC", CR_iPessoaFisica) Then Exit Sub
            CR_PFUDenomTipoSalario = Denominacao("TIPOSAL", CR_PFUTipoSalario)
            CR_PFUDenomCodRecebimento = Denominacao("CODRECEB", CR_PFUCodRecebimento)
            CR_PFFDenomCausaResc = Denominacao("CAUSARES", If(CR_iPessoaFisica, Texto(Pega(mLinhas("PESSOA_FIS_FUNC"), "pffCausaResc")), ""))
            ' "000" in EMPRESA_DESCRITOR: one table of lotações / jobs for every company.
            Dim d = Abre(mCn, "SELECT dcrCodEmpLotac, dcrCodEmpCargo FROM EMPRESA_DESCRITOR WHERE dcrCodEmpresa = ?", CR_EEMCodEmpresa)
            Dim empLot As String = CR_EEMCodEmpresa, empCargo As String = CR_EEMCodEmpresa
            If Not d.EOF Then
                If Texto(d.Fields(0).Value) = "000" Then empLot = "000"
                If Texto(d.Fields(1).Value) = "000" Then empCargo = "000"
            End If
            CR_PFUDenomLotacao = Texto(Valor(mCn, "SELECT lotDenominacao FROM LOTACAO WHERE lotCodEmpresa = ? AND lotCodLotacao = ?", empLot, CR_PFUCodLotacao))
            CR_PFFDenomCargo = Texto(Valor(mCn, "SELECT Denominacao FROM CES_CARGO WHERE CodEmpresa = ? AND CodCargo = ?", empCargo, CR_PFFCodCargo))
        End Sub

        Public Sub CR_EditaDadosPessoais()
            Grava("PESSOA_PESS")
            If mRetorno = 0 AndAlso CR_iPessoaFisica Then Grava("PESSOA_FISICA")
        End Sub

        Public Sub CR_EditaDadosFuncionais()
            Grava("PESSOA_FUNC")
            If mRetorno = 0 AndAlso CR_iPessoaFisica Then Grava("PESSOA_FIS_FUNC")
        End Sub

        ' Reads the row of the table for CR_EEMCodPessoa into its fields (not pLe: empties them); False (CR_oRetorno 1) without a row.
        Private Function Le(ByVal pTabela As String, Optional ByVal pLe As Boolean = True) As Boolean
            Dim chave As String = ChaveDe(pTabela)
            Dim linha As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
            If pLe Then
                Dim rs = Abre(mCn, "SELECT * FROM " & pTabela & " WHERE " & chave & " = ?", CR_EEMCodPessoa)
                If Not rs.EOF Then
                    For Each f As ADODB.Field In rs.Fields
                        linha(f.Name) = f.Value
                    Next
                End If
                mRetorno = If(rs.EOF, 1S, 0S)
                rs.Close()
            End If
            mLinhas(pTabela) = linha
            For i As Integer = 0 To Mapa.GetUpperBound(0)
                If Not Mapa(i, 1).StartsWith(chave.Substring(0, 3)) Then Continue For
                Dim campo = Me.GetType().GetField("CR_" & Mapa(i, 0))
                Dim v As Object = Pega(linha, Mapa(i, 1))
                If campo.FieldType Is GetType(String) Then
                    campo.SetValue(Me, If(TypeOf v Is Date, CDate(v).ToString("dd/MM/yyyy", ptBR), Texto(v)))
                Else
                    campo.SetValue(Me, Convert.ChangeType(If(IsDBNull(v), 0, v), campo.FieldType))
                End If
            Next
            Return mRetorno = 0
        End Function

        ' Writes the row read (or a new one) with the fields under CR_EEMCodPessoa.
        Private Sub Grava(ByVal pTabela As String)
            Try
                Dim chave As String = ChaveDe(pTabela)
                Dim linha As New Dictionary(Of String, Object)(If(mLinhas.ContainsKey(pTabela), mLinhas(pTabela), New Dictionary(Of String, Object)), StringComparer.OrdinalIgnoreCase)
                For i As Integer = 0 To Mapa.GetUpperBound(0)
                    If Not Mapa(i, 1).StartsWith(chave.Substring(0, 3)) Then Continue For
                    Dim v As Object = Me.GetType().GetField("CR_" & Mapa(i, 0)).GetValue(Me)
                    If Mapa(i, 1).Contains("Dt") OrElse Mapa(i, 1).Contains("Data") Then
                        Dim d As Date
                        v = If(Date.TryParse(CStr(v), ptBR, DateTimeStyles.None, d), CObj(d), DBNull.Value)
                    End If
                    linha(Mapa(i, 1)) = If(TypeOf v Is String AndAlso CStr(v) = "", DBNull.Value, v)
                Next
                linha(chave) = CR_EEMCodPessoa
                If pTabela = "PESSOA_PESS" Then
                    ' The person's registration in PESSOA_PESS is the one of the CR_EEM fields.
                    If CR_EEMNroMatricula <> 0 Then linha("pesMatrExterna") = CR_EEMNroMatricula
                    If CR_EEMNroFilial <> 0 Then linha("pesNroFilial") = CR_EEMNroFilial
                    If CR_EEMNomeExtenso <> "" Then linha("pesNomeExtenso") = CR_EEMNomeExtenso
                End If
                Abre(mCn, "DELETE FROM " & pTabela & " WHERE " & chave & " = ?", CR_EEMCodPessoa)
                Dim cols = linha.Keys.ToList()
                Abre(mCn, "INSERT INTO " & pTabela & " (" & String.Join(", ", cols) & ") VALUES (" & String.Join(", ", cols.Select(Function(c) "?")) & ")",
                     cols.Select(Function(c) linha(c)).ToArray())
                mRetorno = 0
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, pTabela)
                mRetorno = 2
            End Try
        End Sub

        Private Shared Function Pega(ByVal pLinha As Dictionary(Of String, Object), ByVal pColuna As String) As Object
            Dim v As Object = Nothing
            Return If(pLinha.TryGetValue(pColuna, v), v, DBNull.Value)
        End Function

        Private Shared Function ChaveDe(ByVal pTabela As String) As String
            For i As Integer = 0 To Tabelas.GetUpperBound(0)
                If Tabelas(i, 0) = pTabela Then Return Tabelas(i, 1)
            Next
            Return ""
        End Function

        ' The denomination of a code in its table (CAUSARES, TIPOSAL, ...: cadCodDetAssunto, cadDenominacao).
        Private Function Denominacao(ByVal pTabela As String, ByVal pCodigo As String) As String
            If Trim(pCodigo) = "" Then Return ""
            Return Texto(Valor(mCn, "SELECT cadDenominacao FROM " & pTabela & " WHERE cadCodDetAssunto = ?", Trim(pCodigo)))
        End Function

        ' The registrations of CR_EEMCodEmpresa's numbering space: per company and branch key unless global, per grouping when asked.
        Private Function Espaco(ByRef pValores As List(Of Object)) As String
            Dim s As String = " WHERE mteCandidato = ?"
            pValores.Add(CR_EEMCandidato)
            If Not CR_iMatriculasGlobais Then
                s &= " AND mteCodEmpresa = ? AND mteNroFilialChave = ?"
                pValores.Add(CR_EEMCodEmpresa) : pValores.Add(CR_EEMNroFilialChave)
            End If
            If CR_iMatricPorAgrupamento Then
                s &= " AND mteCodAgrupMatr = ?"
                pValores.Add(CR_EEMCodAgrupMatr)
            End If
            Return s
        End Function

        ''' <summary>1 when CR_EEMNroMatricula is taken in its numbering space, 0 when free, -1 on error (shown when pMostraErro).</summary>
        Public Function CR_PesquisaMatricula(ByVal pMostraErro As Boolean) As Short
            Try
                Dim v As New List(Of Object)
                Dim sql As String = "SELECT COUNT(*) FROM MATRICULA_EXTERNA" & Espaco(v) & " AND mteNroMatrExterno = ?"
                v.Add(CR_EEMNroMatricula)
                Return If(Valor(mCn, sql, v.ToArray()) > 0, 1S, 0S)
            Catch ex As Exception
                If pMostraErro Then MsgBox(ex.Message, MsgBoxStyle.Critical, "Matrícula")
                Return -1
            End Try
        End Function

        ''' <summary>
        ''' A new person with a registration: the next free number of the space (pAutomatica) or pMatricula,
        ''' the person's code after CONTROLE_GLOBAL.ctlUltColab. Sets CR_EEMCodPessoa and CR_EEMNroMatricula
        ''' and returns the number; -1 when the number is taken or on error.
        ''' </summary>
        Public Function CR_GetProxMatricula(ByVal pAutomatica As Boolean, ByVal pMatricula As Integer) As Integer
            Try
                If pAutomatica Then
                    Dim v As New List(Of Object)
                    CR_EEMNroMatricula = CInt(Val(Texto(Valor(mCn, "SELECT MAX(mteNroMatrExterno) FROM MATRICULA_EXTERNA" & Espaco(v), v.ToArray())))) + 1
                Else
                    CR_EEMNroMatricula = pMatricula
                    If CR_PesquisaMatricula(True) <> 0 Then Return -1
                End If
                Dim ult As Object = Valor(mCn, "SELECT ctlUltColab FROM CONTROLE_GLOBAL")
                CR_EEMCodPessoa = CInt(Val(Texto(ult))) + 1
                Abre(mCn, If(ult Is Nothing, "INSERT INTO CONTROLE_GLOBAL (ctlUltColab) VALUES (?)", "UPDATE CONTROLE_GLOBAL SET ctlUltColab = ?"), CR_EEMCodPessoa)
                Abre(mCn, "INSERT INTO PESSOA_PESS (pesCodPessoa, pesNroFilial, pesNomeExtenso, pesCandidato, pesTipoPessoa, pesMatrExterna) VALUES (?, ?, ?, ?, ?, ?)",
                     CR_EEMCodPessoa, CR_EEMNroFilial, CR_EEMNomeExtenso, CR_EEMCandidato, CR_PESTipoPessoa, CR_EEMNroMatricula)
                Abre(mCn, "INSERT INTO MATRICULA_EXTERNA (mteCodEmpresa, mteNroFilialChave, mteCodAgrupMatr, mteCandidato, mteNroMatrExterno," &
                     " mteCodPessoa, mteNomeExtenso, mteNroFilial, mteUltSituacao) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?)",
                     CR_EEMCodEmpresa, CR_EEMNroFilialChave, CR_EEMCodAgrupMatr, CR_EEMCandidato, CR_EEMNroMatricula, CR_EEMCodPessoa,
                     CR_EEMNomeExtenso, CR_EEMNroFilial, If(CR_EEMUltimaSituacao = "", "1", CR_EEMUltimaSituacao))
                ' The new person starts from its own record: the row just written, the others empty.
                For i As Integer = 0 To Tabelas.GetUpperBound(0)
                    Le(Tabelas(i, 0))
                Next
                mRetorno = 0
                Return CR_EEMNroMatricula
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Matrícula")
                Return -1
            End Try
        End Function

        ''' <summary>Moves the person to type CR_PESTipoPessoa and its registration in the company to the CR_EEM number, branch and grouping.</summary>
        Public Sub CR_AlteraTipoPessoa()
            Try
                Abre(mCn, "UPDATE PESSOA_PESS SET pesTipoPessoa = ?, pesMatrExterna = ?, pesNroFilial = ? WHERE pesCodPessoa = ?",
                     CR_PESTipoPessoa, CR_EEMNroMatricula, CR_EEMNroFilial, CR_EEMCodPessoa)
                Abre(mCn, "UPDATE MATRICULA_EXTERNA SET mteCodAgrupMatr = ?, mteNroMatrExterno = ?, mteNroFilial = ?, mteNroFilialChave = ?," &
                     " mteNomeExtenso = ?, mteUltSituacao = ? WHERE mteCodPessoa = ? AND mteCodEmpresa = ? AND mteCandidato = ?",
                     CR_EEMCodAgrupMatr, CR_EEMNroMatricula, CR_EEMNroFilial, CR_EEMNroFilialChave, CR_EEMNomeExtenso, CR_EEMUltimaSituacao,
                     CR_EEMCodPessoa, CR_EEMCodEmpresa, CR_EEMCandidato)
                mRetorno = 0
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Tipo de Pessoa")
                mRetorno = 2
            End Try
        End Sub

        Public Function CR_BuscaAcesso(ByVal pCodPessoa As Integer) As CRPessoaAcesso
            Dim a As New CRPessoaAcesso
            Dim v As Object = Valor(mCn, "SELECT pesUserID FROM PESSOA_PESS WHERE pesCodPessoa = ?", pCodPessoa)
            If v IsNot Nothing Then a.UserID = v
            Return a
        End Function

        Public Sub CR_AtualizaAcesso(ByVal pAcesso As CRPessoaAcesso)
            Abre(mCn, "UPDATE PESSOA_PESS SET pesUserID = ? WHERE pesCodPessoa = ?", pAcesso.UserID, CR_EEMCodPessoa)
        End Sub

        ''' <summary>Writes the person's photo (PESSOA_FOTO1) to CR_iDirTemp\FOTO&lt;code&gt;.JPG; without a photo the file is removed.</summary>
        Public Sub CR_BuscaFoto()
            Dim rs = Abre(mCn, "SELECT ftoFoto FROM PESSOA_FOTO1 WHERE ftoCodPessoa = ?", CR_EEMCodPessoa)
            Dim arquivo As String = Path.Combine(If(CR_iDirTemp = "", Path.GetTempPath(), CR_iDirTemp), "FOTO" & CR_EEMCodPessoa & ".JPG")
            If Not rs.EOF AndAlso TypeOf rs.Fields(0).Value Is Byte() Then
                File.WriteAllBytes(arquivo, DirectCast(rs.Fields(0).Value, Byte()))
            ElseIf File.Exists(arquivo) Then
                File.Delete(arquivo)
            End If
            rs.Close()
        End Sub
    End Class

End Namespace
