Option Strict Off
Option Explicit On

''' <summary>
''' The payrolls calculated for a company in a competence (PARAM_CALCULO): payroll code, validity
''' and character. MontaSet lists those of CodEmpresa and DataCompetencia (yyyymm) whose
''' validation flag is ValidFolha.
''' </summary>
Friend Class oParamCalculo
    Inherits oTabela

    Public CodEmpresa As String
    Public DataCompetencia As Integer
    Public CodFolha As Integer
    Public DtInicVigencia As Object
    Public DtFimVigencia As Object
    Public CaracFolha As Short
    Public ValidFolha As Short

    Public Sub New()
        MyBase.New("PARAM_CALCULO", "pca", "CodEmpresa", "DataCompetencia", "CodFolha", "DtInicVigencia")
    End Sub

    Public Sub MontaSet()
        AbreCampos("pcaCodFolha, pcaDtInicVigencia", "CodEmpresa", "DataCompetencia", "ValidFolha")
    End Sub

End Class
