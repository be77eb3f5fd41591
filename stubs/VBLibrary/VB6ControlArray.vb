' Stand-in for the VB6 compatibility library's control array (VBLibrary can't be had).
Imports System.ComponentModel
Imports System.Linq
Imports System.Linq.Expressions
Imports System.Reflection

Namespace VBLibrary
    ''' <summary>What a form needs of any control array, whatever its element type.</summary>
    Friend Interface IVB6ControlArray
        Sub JoinEvents(ByVal target As Object, ByVal arrayName As String)
        Function ElementAt(ByVal Index As Short) As Object
    End Interface

    ''' <summary>
    ''' A VB6 control array: its elements are indexed by the number at the end of their names
    ''' (mnuCadOpc_018 is element 18).
    ''' </summary>
    Public Class VB6ControlArray(Of T)
        Implements IVB6ControlArray, IEnumerable(Of T)

        Private ReadOnly mItems As New SortedDictionary(Of Short, T)
        Private mTarget As Object
        Private mArrayName As String

        Public Sub New(ByVal elements As T())
            For i = 0 To elements.Length - 1
                mItems(IndexFromName(CStr(CObj(elements(i)).Name), CShort(i))) = elements(i)
            Next
        End Sub

        Private Shared Function IndexFromName(ByVal name As String, ByVal fallback As Short) As Short
            Dim p = If(name, "").LastIndexOf("_"c)
            Dim n As Short
            If p >= 0 AndAlso Short.TryParse(name.Substring(p + 1), n) Then Return n
            Return fallback
        End Function

        Default Public ReadOnly Property Item(ByVal Index As Short) As T
            Get
                Return mItems(Index)
            End Get
        End Property

        Public ReadOnly Property Count() As Short
            Get
                Return CShort(mItems.Count)
            End Get
        End Property

        Private Function ElementAt(ByVal Index As Short) As Object Implements IVB6ControlArray.ElementAt
            Return mItems(Index)
        End Function

        ''' <summary>VB6 Load: a new element, a copy of the array's first element, hidden, joined to the same handlers.</summary>
        Public Sub Load(ByVal Index As Short)
            Dim template = mItems.First().Value
            Dim element = DirectCast(Activator.CreateInstance(template.GetType()), T)
            For Each p As PropertyDescriptor In TypeDescriptor.GetProperties(template, New Attribute() {DesignerSerializationVisibilityAttribute.Visible})
                If Not p.IsReadOnly AndAlso p.Name <> "Name" AndAlso p.Name <> "Visible" AndAlso p.ShouldSerializeValue(template) Then
                    p.SetValue(element, p.GetValue(template))
                End If
            Next
            Dim name = CStr(CObj(template).Name)
            CObj(element).Name = name.Substring(0, name.LastIndexOf("_"c) + 1) & Index.ToString("000")
            Dim ctl = TryCast(element, Control)
            If ctl IsNot Nothing Then
                ctl.Visible = False
                DirectCast(CObj(template), Control).Parent.Controls.Add(ctl)
            End If
            mItems(Index) = element
            If mTarget IsNot Nothing Then JoinElement(element, Index)
        End Sub

        ''' <summary>Joins each element's events to the target's methods named arrayName_Event(Index, ...).</summary>
        Private Sub JoinEvents(ByVal target As Object, ByVal arrayName As String) Implements IVB6ControlArray.JoinEvents
            If mTarget IsNot Nothing Then Return
            mTarget = target
            mArrayName = arrayName
            For Each pair In mItems
                JoinElement(pair.Value, pair.Key)
            Next
        End Sub

        Private Sub JoinElement(ByVal element As T, ByVal index As Short)
            Dim prefix = mArrayName & "_"
            Dim t = mTarget.GetType()
            Do While t IsNot Nothing
                For Each m In t.GetMethods(BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.DeclaredOnly)
                    If m.Name.StartsWith(prefix, StringComparison.OrdinalIgnoreCase) Then
                        Dim ev = FindEvent(element.GetType(), m.Name.Substring(prefix.Length))
                        Dim handler = If(ev Is Nothing, Nothing, MakeHandler(ev.EventHandlerType, m, index))
                        If handler IsNot Nothing Then ev.AddEventHandler(element, handler)
                    End If
                Next
                t = t.BaseType
            Loop
        End Sub

        ' The most derived event of that name (a VB6 event Shadows the WinForms one).
        Private Shared Function FindEvent(ByVal type As Type, ByVal name As String) As EventInfo
            Do While type IsNot Nothing
                Dim ev = type.GetEvent(name, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.IgnoreCase Or BindingFlags.DeclaredOnly)
                If ev IsNot Nothing Then Return ev
                type = type.BaseType
            Loop
            Return Nothing
        End Function

        ' A delegate of the event's type that calls method(Index, the event's own arguments...); the event's
        ' arguments are passed on when the method takes them (ByRef ones come back), else only Index.
        Private Function MakeHandler(ByVal delegateType As Type, ByVal method As MethodInfo, ByVal index As Short) As [Delegate]
            Dim methodPars = method.GetParameters()
            If methodPars.Length = 0 OrElse Not String.Equals(methodPars(0).Name, "Index", StringComparison.OrdinalIgnoreCase) Then Return Nothing
            Dim evPars = delegateType.GetMethod("Invoke").GetParameters().Select(Function(p) Expression.Parameter(p.ParameterType, p.Name)).ToArray()
            If methodPars.Length > 1 AndAlso methodPars.Length - 1 <> evPars.Length Then Return Nothing
            Dim indexType = methodPars(0).ParameterType
            If indexType.IsByRef Then indexType = indexType.GetElementType()
            Dim args As New List(Of Expression) From {Expression.Constant(Convert.ChangeType(index, indexType), indexType)}
            If methodPars.Length > 1 Then args.AddRange(evPars)
            Dim body = Expression.Call(Expression.Constant(mTarget), method, args)
            Return Expression.Lambda(delegateType, body, evPars).Compile()
        End Function

        Public Function GetEnumerator() As IEnumerator(Of T) Implements IEnumerable(Of T).GetEnumerator
            Return mItems.Values.GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class
End Namespace
