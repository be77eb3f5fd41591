Option Strict Off
Option Explicit On

''' <summary>
''' The lotações of a company (LOTACAO). MontaSet lists those of CodEmpresa in code order; with
''' LotAtiva 1 only the enabled ones (lotHabilitado 0 or NULL). The argument of MontaSet and
''' LeProximo names the set read; cr0Lotacao, the lotações, is the one set there is.
''' </summary>
Friend Class o76Lotacao
    Inherits oTabela

    Public CodEmpresa As String
    Public CodLotacao As String
    Public Denominacao As String
    Private mLotAtiva As Short

    Public Sub New()
        MyBase.New("LOTACAO", "lot", "CodEmpresa", "CodLotacao")
    End Sub

    Public WriteOnly Property LotAtiva() As Short
        Set(ByVal Value As Short)
            mLotAtiva = Value
        End Set
    End Property

    Public Sub MontaSet(ByVal pSet As crEnumLotSelectSet)
        Abre(Onde("CodEmpresa") & If(mLotAtiva = 1, " AND (lotHabilitado = 0 OR lotHabilitado IS NULL)", ""), "lotCodLotacao", Valores("CodEmpresa"))
    End Sub

    Public Overloads Sub LeProximo(ByVal pSet As crEnumLotSelectSet)
        LeProximo()
    End Sub

End Class
