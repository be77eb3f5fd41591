Option Strict Off
Option Explicit On

''' <summary>
''' The dependants of a person (DEPENDENTE) with what their type (TIPO_DEPEND) says of them: valid
''' for income tax and for family allowance, and up to which age.
''' </summary>
Friend Class o76Dependente
    Inherits oTabela

    Public CodPessoa As Integer
    Public DataNascDep As Object
    Public ValidoIRRF As Short
    Public IdadeLimiteIRRF As Short
    Public ValidoSalFam As Short
    Public IdadeLimiteSF As Short

    Public Sub New()
        MyBase.New("DEPENDENTE", "dep", "CodPessoa")
    End Sub

    Public Sub MontaSet()
        AbreSQL("SELECT depCodPessoa, depDataNascDep, tdpValidoIRRF AS depValidoIRRF, tdpIRRFLimiteIdade AS depIdadeLimiteIRRF," &
                " tdpValidoSF AS depValidoSalFam, tdpSFLimiteIdade AS depIdadeLimiteSF FROM DEPENDENTE" &
                " LEFT JOIN TIPO_DEPEND ON tdpTipoDepend = depTipoDepend WHERE " & Onde("CodPessoa") & " ORDER BY depNroDepend", Valores("CodPessoa"))
    End Sub

End Class
