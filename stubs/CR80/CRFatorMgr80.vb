' Stand-in for the maker's factor manager (CRFatorMgr80): set up with the module's connection at start.
Namespace CRFatorMgr80

    Public Class CRGerenciadorFatores
        Public CR_BDClasse As Short
        Public CR_BDConexao As ADODB.Connection
        Public CR_MostraTitulo As Boolean

        ''' <summary>True when the connection it was given is open.</summary>
        Public Function CR_Inicializa() As Boolean
            Return CR_BDConexao IsNot Nothing AndAlso CR_BDConexao.State = ADODB.ObjectStateEnum.adStateOpen
        End Function
    End Class

End Namespace
