Option Strict Off
Option Explicit On

''' <summary>A branch of a company (FILIAL), one row per CodEmpresa and NroFilial: its CNPJ, CEI and address.</summary>
Friend Class o76Filial
    Inherits oTabela

    Public CodEmpresa As String
    Public NroFilial As Short
    Public CGCCompleto As String
    Public CEINumero As String
    Public EndRua As String
    Public EndNumero As String
    Public EndComplem As String
    Public EndBairro As String
    Public EndCidade As String
    Public EndEstado As String
    Public EndCEP As String
    Public CodMunIBGE As String

    Public Sub New()
        MyBase.New("FILIAL", "fil", "CodEmpresa", "NroFilial")
    End Sub

    Public Sub MontaSet()
        AbreSet("filNroFilial", "CodEmpresa")
    End Sub

End Class
