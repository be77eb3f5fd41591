Option Strict Off
Option Explicit On

''' <summary>
''' The candidate data of a person (PESSOA_CANDIDATO), one row per CodPessoa: positions and pay
''' wanted, willingness to travel and move, current situation, registration, referral, vacancy,
''' notes, recruitment source and exam mark. MontaSet gives Retorno 2 for a person not in the
''' register (PESSOA_PESS).
''' </summary>
Friend Class oPessCandidato
    Inherits oTabela

    Public CodPessoa As Integer
    Public CodCargoPretend As String
    Public CodCargoAltern As String
    Public RemMinPretend As Double
    Public RemMaxPretend As Double
    Public DispViagem As Short
    Public TransfCidade As Short
    Public TransfEstado As Short
    Public TransfPais As Short
    Public Empregado As Short
    Public DtRegistro As Object
    Public RecomendPor As String
    Public NroVaga As String
    Public Observacao As String
    Public ManterNoCadastro As Short
    Public FonteRecrutamento As String
    Public NotaConcurso As Double

    Public Sub New()
        MyBase.New("PESSOA_CANDIDATO", "cnd", "CodPessoa")
    End Sub

    ''' <summary>Loads the person's row (with TotalSet, every row). pModo is the callers' read mode; both read the same way.</summary>
    Public Sub MontaSet(ByVal pModo As Short)
        If mvarTotalSet Then
            Abre("", Coluna("CodPessoa"))
        Else
            AbreChave()
            If mvarRetorno = RetEOF AndAlso CR77Lib.CR_fConsulta("SELECT 1 FROM PESSOA_PESS WHERE pesCodPessoa = ?", CodPessoa).EOF Then mvarRetorno = 2
        End If
    End Sub

End Class
