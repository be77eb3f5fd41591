' Stand-in for the VB6 compatibility library's support functions (VBLibrary can't be had).
Namespace VBLibrary
    Public Module VB6Support
        ''' <summary>VB6 measures in twips: 15 to a pixel on a 96-dpi screen.</summary>
        Public Const TwipsPerPixel As Single = 15

        Private ReadOnly mPictureIds As New System.Runtime.CompilerServices.ConditionalWeakTable(Of Object, Object)
        Private mLastPictureId As Integer

        ''' <summary>The WinForms cursor for a VB6 MousePointer.</summary>
        Public Function CursorOf(ByVal pointer As VBRUN.MousePointerConstants) As Cursor
            Select Case pointer
                Case VBRUN.MousePointerConstants.vbHourglass : Return Cursors.WaitCursor
                Case VBRUN.MousePointerConstants.vbArrow : Return Cursors.Arrow
                Case Else : Return Cursors.Default
            End Select
        End Function

        Public Function PixelsToTwips(ByVal pixels As Integer) As Single
            Return pixels * TwipsPerPixel
        End Function

        Public Function TwipsToPixels(ByVal twips As Single) As Integer
            Return CInt(twips / TwipsPerPixel)
        End Function

        ''' <summary>VB6 Picture.Handle: the same picture always gives the same number, another picture another, none 0.</summary>
        Public Function GetPictureHandle6(ByVal picture As Object) As Integer
            If picture Is Nothing Then Return 0
            Return CInt(mPictureIds.GetValue(picture, Function(p) System.Threading.Interlocked.Increment(mLastPictureId)))
        End Function

        ''' <summary>VB6 array assignment: a copy of the array (with deepCopy, nested arrays are copied too).</summary>
        Public Function CloneArray6(Of T)(ByVal source As T(), Optional ByVal deepCopy As Boolean = False) As T()
            Return DirectCast(CloneArray6(CObj(source), deepCopy), T())
        End Function

        Public Function CloneArray6(ByVal source As Object, Optional ByVal deepCopy As Boolean = False) As Object
            Dim arr = TryCast(source, Array)
            If arr Is Nothing Then Return source
            Dim copy = DirectCast(arr.Clone(), Array)
            If deepCopy AndAlso copy.Rank = 1 Then
                For i = copy.GetLowerBound(0) To copy.GetUpperBound(0)
                    If TypeOf copy.GetValue(i) Is Array Then copy.SetValue(CloneArray6(copy.GetValue(i), True), i)
                Next
            End If
            Return copy
        End Function
    End Module
End Namespace
