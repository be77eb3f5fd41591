Option Strict Off
Option Explicit On

''' <summary>
''' The vacation acquisition periods of a person (HIST_FERIAS_AQS), one row per CodPessoa and
''' InicPerAquisitivo. MontaSet with TotalSet lists the person's periods in date order.
''' </summary>
Friend Class oHistFerAqs
    Inherits oTabela

    Public CodPessoa As Integer
    Public InicPerAquisitivo As Object
    Public FimPerAquisitivo As Object
    Public QtdeDiasDireito As Short
    Public QtdeFaltas As Short
    Public QtdeDiasPerdidos As Short
    Public DiasSaldo As Single
    Public DiasAntecipacao As Single
    Public CodEmpresa As String
    Public NroFilial As Short
    Public NroMatrExterno As Integer
    Public NroRegistro As Integer

    Public Sub New()
        MyBase.New("HIST_FERIAS_AQS", "hfa", "CodPessoa", "InicPerAquisitivo")
    End Sub

    Public Sub MontaSet()
        AbreSet(Coluna("InicPerAquisitivo"), "CodPessoa")
    End Sub

End Class
