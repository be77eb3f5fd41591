' Stand-in for the VB6 compatibility library's run-time functions (VBLibrary can't be had); each hands on to
' Microsoft.VisualBasic where VB6 and VB.NET agree.
Imports System.Linq
Imports System.Text

Namespace VBLibrary
    Public Module VB6Methods
        <Runtime.CompilerServices.MethodImpl(Runtime.CompilerServices.MethodImplOptions.NoInlining)>
        Public Function MsgBox6(ByVal Prompt As Object, Optional ByVal Buttons As MsgBoxStyle = MsgBoxStyle.OkOnly, Optional ByVal Title As Object = Nothing) As MsgBoxResult
            Return MsgBox(Prompt, Buttons, If(Title, Reflection.Assembly.GetCallingAssembly().GetName().Name))
        End Function

        ''' <summary>VB6 Len: the length of the text (a number counts as its text); of a structure, its size.</summary>
        Public Function Len6(ByVal Expression As Object) As Integer
            If Expression Is Nothing OrElse TypeOf Expression Is DBNull Then Return 0
            If TypeOf Expression Is ValueType AndAlso Type.GetTypeCode(Expression.GetType()) = TypeCode.Object Then Return Len(Expression)
            Return Len(CStr(Expression))
        End Function

        Public Function IsDate6(ByVal Expression As Object) As Boolean
            Return IsDate(Expression)
        End Function

        Public Function IsNumeric6(ByVal Expression As Object) As Boolean
            Return IsNumeric(Expression)
        End Function

        Public Function CDate6(ByVal Expression As Object) As Date
            Return CDate(Expression)
        End Function

        Public Function Str6(ByVal Number As Object) As String
            Return Str(Number)
        End Function

        ''' <summary>VB6 String(n, character): character is a text (its first letter) or a character code.</summary>
        Public Function String6(ByVal Number As Integer, ByVal Character As Object) As String
            If TypeOf Character Is String OrElse TypeOf Character Is Char Then Return StrDup(Number, CStr(Character))
            Return StrDup(Number, ChrW(CInt(Character)))
        End Function

        Public Function StrConv6(ByVal Str As String, ByVal Conversion As VbStrConv, Optional ByVal LocaleID As Integer = 0) As String
            Return StrConv(Str, Conversion, LocaleID)
        End Function

        ''' <summary>VB6 Split: an empty text gives an empty array.</summary>
        Public Function Split6(ByVal Expression As String, Optional ByVal Delimiter As String = " ", Optional ByVal Limit As Integer = -1, Optional ByVal Compare As CompareMethod = CompareMethod.Binary) As String()
            If String.IsNullOrEmpty(Expression) Then Return New String() {}
            Return Split(Expression, Delimiter, Limit, Compare)
        End Function

        Public Function Dir6(ByVal PathName As String, Optional ByVal Attributes As FileAttribute = FileAttribute.Normal) As String
            Return Dir(VB6FileMethods.OnDisk(PathName), Attributes)
        End Function

        Public Sub DoEvents6()
            Application.DoEvents()
        End Sub

        ''' <summary>VB6 LoadPicture: no file name gives no picture.</summary>
        Public Function LoadPicture6(Optional ByVal FileName As Object = Nothing, Optional ByVal Size As Object = Nothing, Optional ByVal ColorDepth As Object = Nothing, Optional ByVal X As Object = Nothing, Optional ByVal Y As Object = Nothing) As Image
            If FileName Is Nothing OrElse CStr(FileName) = "" Then Return Nothing
            Return Image.FromFile(CStr(FileName))
        End Function

        ''' <summary>VB6 Load: the form runs its Load without showing (an MDI child shows, as under AutoShowChildren); a form that shows itself keeps the application running.</summary>
        Public Sub Load6(ByVal Form As Form)
            Dim f6 = TryCast(Form, VB6Form)
            If f6 IsNot Nothing Then f6.Load6() Else Form.CreateControl()
            If f6 IsNot Nothing AndAlso f6.MDIChild AndAlso Not f6.IsDisposed Then f6.Show()
            If Not Form.IsDisposed AndAlso Form.Visible AndAlso Not Form.IsMdiChild AndAlso Not Application.MessageLoop Then Application.Run(Form)
        End Sub

        ''' <summary>VB6 Unload: QueryUnload and Unload run and, unless cancelled, the form closes.</summary>
        Public Sub Unload6(ByVal Form As Form)
            Dim f6 = TryCast(Form, VB6Form)
            If f6 IsNot Nothing Then f6.Unload6() Else Form.Close()
        End Sub

        ''' <summary>VB6 Format: VB6 date patterns (mm month, nn minutes, any case), numbers, and @/! text patterns.</summary>
        Public Function Format6(ByVal Expression As Object, Optional ByVal Style As String = "", Optional ByVal DayOfWeek As FirstDayOfWeek = FirstDayOfWeek.Sunday, Optional ByVal WeekOfYear As FirstWeekOfYear = FirstWeekOfYear.Jan1) As String
            If Expression Is Nothing OrElse TypeOf Expression Is DBNull Then Return ""
            If String.IsNullOrEmpty(Style) Then Return CStr(Expression)
            If Style.IndexOfAny("@!".ToCharArray()) >= 0 Then Return FormatText(CStr(Expression), Style)
            If Style.IndexOfAny("0#".ToCharArray()) >= 0 Then
                If Not IsNumeric(Expression) Then Return CStr(Expression)
                Return Format(CDec(Expression), Style)
            End If
            Dim value As Date
            If TypeOf Expression Is Date Then
                value = CDate(Expression)
            ElseIf IsDate(Expression) Then
                value = CDate(Expression)
            ElseIf IsNumeric(Expression) Then
                value = Date.FromOADate(CDbl(Expression))
            Else
                Return CStr(Expression)
            End If
            Return Format(value, DatePattern(Style))
        End Function

        ' The .NET pattern of a VB6 date pattern: letters in any case, m after h is minutes, other characters literal.
        Private Function DatePattern(ByVal style As String) As String
            Dim sb As New StringBuilder()
            Dim lastWasHour = False
            Dim i = 0
            Do While i < style.Length
                Dim c = Char.ToLowerInvariant(style(i))
                Dim n = 1
                Do While i + n < style.Length AndAlso Char.ToLowerInvariant(style(i + n)) = c
                    n += 1
                Loop
                Select Case c
                    Case "d"c, "y"c, "s"c : sb.Append(c, n) : lastWasHour = False
                    Case "h"c : sb.Append("H"c, n) : lastWasHour = True
                    Case "n"c : sb.Append("m"c, n) : lastWasHour = False
                    Case "m"c : sb.Append(If(lastWasHour, "m"c, "M"c), n) : lastWasHour = False
                    Case Else
                        For k = 1 To n
                            sb.Append("\"c).Append(style(i))
                        Next
                End Select
                i += n
            Loop
            Return sb.ToString()
        End Function

        ' VB6 @ placeholders: filled from the right (from the left with !), blanks where the text runs out.
        Private Function FormatText(ByVal text As String, ByVal style As String) As String
            Dim fromLeft = style.Contains("!")
            style = style.Replace("!", "")
            Dim slots = style.Count(Function(ch) ch = "@"c)
            If slots = 0 Then Return text
            Dim extra = ""
            If text.Length > slots Then
                If fromLeft Then extra = text.Substring(slots) : text = text.Substring(0, slots) Else extra = text.Substring(0, text.Length - slots) : text = text.Substring(text.Length - slots)
            Else
                text = If(fromLeft, text.PadRight(slots), text.PadLeft(slots))
            End If
            Dim sb As New StringBuilder()
            Dim k = 0
            For Each ch In style
                If ch = "@"c Then sb.Append(text(k)) : k += 1 Else sb.Append(ch)
            Next
            Return If(fromLeft, sb.ToString() & extra, extra & sb.ToString())
        End Function
    End Module
End Namespace
