Option Strict Off
Option Explicit On

''' <summary>
''' The call-ups of an intermittent worker (RGL_HIST_CONV_INTERM), one row per CodPessoa and
''' CodConv: period, expected payment date (only where the table has the column,
''' IdExCampoDtPrevPgto), contracted schedule, description of the working hours in four parts,
''' workplace (LocTrabIndLocal 0, 1 or 2 and its address), enabled flag and registration.
''' MontaSet with TotalSet lists the worker's call-ups in date order.
''' </summary>
Friend Class o77HistConvInterm
    Inherits oTabela

    Public CodPessoa As Integer
    Public CodConv As String
    Public DataInicio As Object
    Public DataFinal As Object
    Public CodHorContrat As String
    Public DscJornada1 As String
    Public DscJornada2 As String
    Public DscJornada3 As String
    Public DscJornada4 As String
    Public LocTrabIndLocal As Short
    Public LocTrabTpLograd As String
    Public LocTrabDscLograd As String
    Public LocTrabNrLograd As String
    Public LocTrabComplem As String
    Public LocTrabBairro As String
    Public LocTrabCidade As String
    Public LocTrabUF As String
    Public LocTrabCEP As String
    Public LocTrabCodMunic As String
    Public Habilitado As Short
    Public CodEmpresa As String
    Public NroFilial As Short
    Public NroMatrExterno As Integer
    Public NroRegistro As Integer
    Private mDtPrevPgto As Object = ""
    Private mIdExCampoDtPrevPgto As Boolean

    Public Sub New()
        MyBase.New("RGL_HIST_CONV_INTERM", "", "CodPessoa", "CodConv")
    End Sub

    Public WriteOnly Property IdExCampoDtPrevPgto() As Boolean
        Set(ByVal Value As Boolean)
            mIdExCampoDtPrevPgto = Value
        End Set
    End Property

    Public Property DtPrevPgto() As Object
        Get
            DtPrevPgto = mDtPrevPgto
        End Get
        Set(ByVal Value As Object)
            mDtPrevPgto = Value
        End Set
    End Property

    Public Sub MontaSet()
        AbreSet("DataInicio", "CodPessoa")
    End Sub

    Protected Overrides Sub MoveDados(ByVal rs As ADODB.Recordset)
        MyBase.MoveDados(rs)
        mDtPrevPgto = ""
        If mIdExCampoDtPrevPgto AndAlso Not IsDBNull(rs.Fields("DtPrevPgto").Value) Then mDtPrevPgto = rs.Fields("DtPrevPgto").Value
    End Sub

    Public Overrides Sub Salva(ByVal pModo As Short)
        Grava(pModo)
        If mvarRetorno <> RetOK Or Not mIdExCampoDtPrevPgto Then Exit Sub
        Executa("Salva", "UPDATE RGL_HIST_CONV_INTERM SET DtPrevPgto = ? WHERE " & Onde("CodPessoa", "CodConv"), DataBanco(mDtPrevPgto), CodPessoa, CodConv)
    End Sub

End Class
