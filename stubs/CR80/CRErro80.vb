' Stand-in for the maker's error manager (CRErro80): shows the message in a message box and returns the button pressed.
Namespace CRErro80

    ''' <summary>
    ''' The maker's catalogue of message texts is not at hand: a given text is shown as it is, a bare
    ''' code as "Mensagem code".
    ''' </summary>
    Public Class CRGerenciadorDeErros

        ''' <summary>Message pCodigo with the MsgBox style and title given.</summary>
        Public Function CR_Msg(ByVal pCodigo As Object, ByVal pEstilo As Integer, ByVal pTitulo As String) As MsgBoxResult
            Return Mostra(pCodigo, "", pEstilo, pTitulo)
        End Function

        ''' <summary>Error pNumero with its text pDescricao; pTipo 1 marks a code of the catalogue (the text is then usually empty).</summary>
        Public Function CR_ExibeErros(ByVal pNumero As Object, ByVal pDescricao As String, Optional ByVal pEstilo As Integer = MsgBoxStyle.Critical, Optional ByVal pTitulo As String = "", Optional ByVal pTipo As Integer = 0) As MsgBoxResult
            Return Mostra(pNumero, pDescricao, pEstilo, pTitulo)
        End Function

        ''' <summary>A run-time error caught in pOnde: its text in a message box.</summary>
        Public Function CR_TrataErros(ByVal pNumero As Object, ByVal pDescricao As String, ByVal pEstilo As Integer, ByVal pOnde As String) As MsgBoxResult
            Return Mostra(pNumero, pDescricao, pEstilo, pOnde)
        End Function

        Private Function Mostra(ByVal pCodigo As Object, ByVal pTexto As String, ByVal pEstilo As Integer, ByVal pTitulo As String) As MsgBoxResult
            Return MsgBox(If(Trim(pTexto) <> "", pTexto, "Mensagem " & CStr(pCodigo)), CType(pEstilo, MsgBoxStyle), pTitulo)
        End Function
    End Class

End Namespace
