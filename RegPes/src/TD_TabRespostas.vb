Imports VBLibrary

Friend Structure TD_TabRespostas
    Implements ICloneable

    Public NroCol As Short          'número da coluna da tabela destino
    Public Titulo As VB6FixedString  'Titulo (decofiticador do campo)
    Public FrqResp As Short      'frequência da resposta   na coluna
    Public Percent As Single    'percentual da resposta

    ''' <summary>
    ''' The argument is unused. A structure cannot declare a parameterless Sub New, and without
    ''' InitializeUDT, Titulo stays Nothing.
    ''' </summary>
    Public Sub New(ByVal dummyArg As Boolean)
        InitializeUDT()
    End Sub

    Public Sub InitializeUDT()
        Titulo = New VB6FixedString(80)
    End Sub

    ''' <summary>
    ''' Titulo is cloned separately so the copy does not share it with the original.
    ''' </summary>
    Public Function Clone() As TD_TabRespostas
        Dim a As TD_TabRespostas = Me
        a.Titulo = Titulo.Clone()
        Return a
    End Function

    Private Function ICloneable_Clone() As Object Implements ICloneable.Clone
        Return Clone()
    End Function
End Structure
