' Stand-in for the VB6 compatibility library's Variant functions (VBLibrary can't be had).
Namespace VBLibrary
    Public Module VB6VariantMethods
        ''' <summary>VB6 Null: the database null.</summary>
        Public ReadOnly Property Null6() As Object
            Get
                Return DBNull.Value
            End Get
        End Property

        Public Function IsNull6(ByVal Expression As Object) As Boolean
            Return IsDBNull(Expression)
        End Function

        Public Function DateAdd6(ByVal Interval As String, ByVal Number As Double, ByVal DateValue As Object) As Date
            Return DateAdd(Interval, Number, DateValue)
        End Function

        Public Function DateDiff6(ByVal Interval As String, ByVal Date1 As Object, ByVal Date2 As Object, Optional ByVal DayOfWeek As FirstDayOfWeek = FirstDayOfWeek.Sunday, Optional ByVal WeekOfYear As FirstWeekOfYear = FirstWeekOfYear.Jan1) As Long
            Return DateDiff(Interval, Date1, Date2, DayOfWeek, WeekOfYear)
        End Function
    End Module
End Namespace
