' Stand-in for the VB6 compatibility library's fixed-length string (VB6 String * N).
Namespace VBLibrary
    Public Class VB6FixedString
        Implements ICloneable

        Private ReadOnly mLength As Integer
        Private mValue As String

        ''' <summary>A String * length: filled with zeros until a value is set.</summary>
        Public Sub New(ByVal length As Integer)
            mLength = length
            mValue = New String(ControlChars.NullChar, length)
        End Sub

        ''' <summary>The value, cut or padded with spaces to the fixed length.</summary>
        Public Property Value() As String
            Get
                Return mValue
            End Get
            Set(ByVal value As String)
                mValue = Strings.Left(If(value, "") & Space(mLength), mLength)
            End Set
        End Property

        Public Function Clone() As Object Implements ICloneable.Clone
            Dim copy As New VB6FixedString(mLength)
            copy.mValue = mValue
            Return copy
        End Function

        Public Overrides Function ToString() As String
            Return mValue
        End Function
    End Class
End Namespace
