Option Strict Off
Option Explicit On

''' <summary>
''' The positions of a company (CES_CARGO). MontaSet lists those of CodEmpresa, all of them
''' (TodosCargos) or only the positions of trust; with Habilitado 1 only the enabled ones
''' (Habilitado 0 or NULL); in code order (OrdemSet 2: name order).
''' </summary>
Friend Class o76CadCargos
    Inherits oTabela

    Public CodEmpresa As String
    Public CodCargo As String
    Public Denominacao As String
    Private mTodosCargos As Boolean
    Private mHabilitado As Short

    Public Sub New()
        MyBase.New("CES_CARGO", "", "CodEmpresa", "CodCargo")
    End Sub

    Public WriteOnly Property TodosCargos() As Boolean
        Set(ByVal Value As Boolean)
            mTodosCargos = Value
        End Set
    End Property

    Public WriteOnly Property Habilitado() As Short
        Set(ByVal Value As Short)
            mHabilitado = Value
        End Set
    End Property

    Public Sub MontaSet()
        Dim sWhere As String = Onde("CodEmpresa")
        If Not mTodosCargos Then sWhere = sWhere & " AND CargoConfianca = 1"
        If mHabilitado = 1 Then sWhere = sWhere & " AND (Habilitado = 0 OR Habilitado IS NULL)"
        Abre(sWhere, If(mvarOrdemSet = 2, "Denominacao", "CodCargo"), Valores("CodEmpresa"))
    End Sub

End Class
