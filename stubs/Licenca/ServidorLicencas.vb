' Stand-in for the maker's licence server, which can't be had: it always refuses, and grants no licence and no key.
Namespace CRLicenca

    Public Class ServidorLicencas
        ''' <summary>
        ''' Asks for the licence (or the customer's key) of a module: always refused, with pChave left
        ''' empty and the reason in pMensagem.
        ''' </summary>
        Public Function CR_fSolicita(ByVal pCliente As String, ByVal pNroModulo As Short, ByVal pVersao As String, ByRef pChave As String, ByRef pMensagem As String) As Boolean
            pChave = ""
            pMensagem = "Licença não concedida: o servidor de licenças não respondeu ao pedido do módulo " & pNroModulo &
                        " (versão " & pVersao & If(pCliente = "", "", ", cliente " & pCliente) & ")."
            Return False
        End Function
    End Class

End Namespace
