Option Strict Off
Option Explicit On

''' <summary>
''' The unions (SINDICATO). MontaSet lists them in code order (TpAcesso 0) or name order; with
''' Habilitado 1 only the enabled ones (sinHabilitado 0 or NULL, as everywhere in the register).
''' </summary>
Friend Class oSindicato
    Inherits oTabela

    Public CodSindicato As String
    Public NomeSindicato As String
    Private mTpAcesso As Short
    Private mHabilitado As Short

    Public Sub New()
        MyBase.New("SINDICATO", "sin", "CodSindicato")
    End Sub

    Public WriteOnly Property TpAcesso() As Short
        Set(ByVal Value As Short)
            mTpAcesso = Value
        End Set
    End Property

    Public WriteOnly Property Habilitado() As Short
        Set(ByVal Value As Short)
            mHabilitado = Value
        End Set
    End Property

    Public Sub MontaSet()
        Abre(If(mHabilitado = 1, "(sinHabilitado = 0 OR sinHabilitado IS NULL)", ""), If(mTpAcesso = 0, "sinCodSindicato", "sinNomeSindicato"))
    End Sub

End Class
