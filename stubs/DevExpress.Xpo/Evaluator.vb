' Stand-in for the in-memory criteria evaluation of DevExpress.Data.Filtering.Helpers (ExpressionEvaluator):
' applies a criteria tree to objects (XPCollection.Filter, association collections, grids and reports).
Imports System.ComponentModel
Imports System.Globalization
Imports System.Text.RegularExpressions
Imports DevExpress.Xpo

Namespace DevExpress.Data.Filtering.Helpers

    Public Class ExpressionEvaluator
        Private ReadOnly _criteria As CriteriaOperator

        ''' <summary>
        ''' The real ExpressionEvaluator is built from a PropertyDescriptorCollection or an
        ''' evaluator context descriptor together with the criteria. This stub takes the criteria
        ''' alone and looks up members on each object at evaluation time through GetPathValue.
        ''' </summary>
        Public Sub New(ByVal criteria As CriteriaOperator)
            _criteria = criteria
        End Sub

        Public Sub New(ByVal criteria As String)
            _criteria = CriteriaOperator.Parse(criteria)
        End Sub

        Public Function Evaluate(ByVal obj As Object) As Object
            Return Eval(_criteria, obj)
        End Function

        Public Function Fit(ByVal obj As Object) As Boolean
            If _criteria Is Nothing Then Return True
            Return IsTrue(Eval(_criteria, obj))
        End Function

        Friend Shared Function IsTrue(ByVal v As Object) As Boolean
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return False
            If TypeOf v Is Boolean Then Return CBool(v)
            If IsNumeric(v) AndAlso Not TypeOf v Is String Then Return Convert.ToDecimal(v) <> 0
            Return False
        End Function

        Friend Shared Function Eval(ByVal op As CriteriaOperator, ByVal obj As Object) As Object
            If op Is Nothing Then Return True
            Select Case True
                Case TypeOf op Is OperandValue
                    Return DirectCast(op, OperandValue).Value
                Case TypeOf op Is OperandProperty
                    Return GetPathValue(obj, DirectCast(op, OperandProperty).PropertyName)
                Case TypeOf op Is GroupOperator
                    Dim g As GroupOperator = DirectCast(op, GroupOperator)
                    If g.OperatorType = GroupOperatorType.And Then
                        For Each o As CriteriaOperator In g.Operands
                            If Not IsTrue(Eval(o, obj)) Then Return False
                        Next
                        Return True
                    End If
                    For Each o As CriteriaOperator In g.Operands
                        If IsTrue(Eval(o, obj)) Then Return True
                    Next
                    Return False
                Case TypeOf op Is UnaryOperator
                    Dim u As UnaryOperator = DirectCast(op, UnaryOperator)
                    Dim v As Object = Eval(u.Operand, obj)
                    Select Case u.OperatorType
                        Case UnaryOperatorType.IsNull : Return v Is Nothing OrElse TypeOf v Is DBNull
                        Case UnaryOperatorType.Not : Return Not IsTrue(v)
                        ' Negation returns a Decimal whatever the operand type, so -(5 as Integer)
                        ' gives the Decimal -5, unlike the real evaluator, which keeps the operand
                        ' type.
                        Case UnaryOperatorType.Minus : Return If(v Is Nothing, Nothing, -Convert.ToDecimal(v))
                        Case UnaryOperatorType.BitwiseNot : Return Not Convert.ToInt64(v)
                        Case Else : Return v
                    End Select
                Case TypeOf op Is BinaryOperator
                    Dim b As BinaryOperator = DirectCast(op, BinaryOperator)
                    Return EvalBinary(b.OperatorType, Eval(b.LeftOperand, obj), Eval(b.RightOperand, obj))
                Case TypeOf op Is InOperator
                    Dim i As InOperator = DirectCast(op, InOperator)
                    Dim left As Object = Eval(i.LeftOperand, obj)
                    For Each o As CriteriaOperator In i.Operands
                        If ValuesEqual(left, Eval(o, obj)) Then Return True
                    Next
                    Return False
                Case TypeOf op Is BetweenOperator
                    Dim b As BetweenOperator = DirectCast(op, BetweenOperator)
                    Dim v As Object = Eval(b.TestExpression, obj)
                    Dim c1 As Integer? = CompareValues(v, Eval(b.BeginExpression, obj))
                    Dim c2 As Integer? = CompareValues(v, Eval(b.EndExpression, obj))
                    Return c1.HasValue AndAlso c2.HasValue AndAlso c1.Value >= 0 AndAlso c2.Value <= 0
                Case TypeOf op Is FunctionOperator
                    Return EvalFunction(DirectCast(op, FunctionOperator), obj)
                Case TypeOf op Is AggregateOperand
                    Dim a As AggregateOperand = DirectCast(op, AggregateOperand)
                    If a.IsTopLevel Then Throw New InvalidOperationException("The aggregate " & a.ToString() & " needs a set of rows")
                    Dim coll As IEnumerable = TryCast(GetPathValue(obj, a.CollectionProperty.PropertyName), IEnumerable)
                    Dim items As New List(Of Object)
                    If coll IsNot Nothing Then
                        For Each item As Object In coll
                            If a.Condition Is Nothing OrElse IsTrue(Eval(a.Condition, item)) Then items.Add(item)
                        Next
                    End If
                    Return Aggregate(a.AggregateType, a.AggregatedExpression, items)
            End Select
            Throw New NotSupportedException("Criteria " & op.GetType().Name & " is not supported in memory")
        End Function

        ''' <summary>Applies an aggregate to a set of items.</summary>
        Friend Shared Function Aggregate(ByVal type As Aggregate, ByVal expr As CriteriaOperator, ByVal items As IList(Of Object)) As Object
            Select Case type
                Case Filtering.Aggregate.Count : Return items.Count
                Case Filtering.Aggregate.Exists : Return items.Count > 0
            End Select
            Dim values As List(Of Object) = items.Select(Function(i) Eval(expr, i)).Where(Function(v) v IsNot Nothing AndAlso Not TypeOf v Is DBNull).ToList()
            Select Case type
                Case Filtering.Aggregate.Sum
                    Dim s As Decimal = 0
                    For Each v As Object In values
                        s += Convert.ToDecimal(v)
                    Next
                    Return s
                Case Filtering.Aggregate.Avg
                    If values.Count = 0 Then Return Nothing
                    Return values.Sum(Function(v) Convert.ToDecimal(v)) / values.Count
                Case Filtering.Aggregate.Max, Filtering.Aggregate.Min
                    Dim best As Object = Nothing
                    For Each v As Object In values
                        Dim c As Integer? = CompareValues(v, best)
                        If best Is Nothing OrElse (type = Filtering.Aggregate.Max AndAlso c > 0) OrElse (type = Filtering.Aggregate.Min AndAlso c < 0) Then best = v
                    Next
                    Return best
                Case Else
                    Return If(values.Count = 1, values(0), Nothing)
            End Select
        End Function

        Private Shared Function EvalBinary(ByVal type As BinaryOperatorType, ByVal l As Object, ByVal r As Object) As Object
            Select Case type
                Case BinaryOperatorType.Equal : Return ValuesEqual(l, r)
                Case BinaryOperatorType.NotEqual : Return Not ValuesEqual(l, r)
                Case BinaryOperatorType.Greater, BinaryOperatorType.Less, BinaryOperatorType.GreaterOrEqual, BinaryOperatorType.LessOrEqual
                    Dim c As Integer? = CompareValues(l, r)
                    If Not c.HasValue Then Return False
                    Select Case type
                        Case BinaryOperatorType.Greater : Return c.Value > 0
                        Case BinaryOperatorType.Less : Return c.Value < 0
                        Case BinaryOperatorType.GreaterOrEqual : Return c.Value >= 0
                        Case Else : Return c.Value <= 0
                    End Select
                Case BinaryOperatorType.Like
                    If IsNull(l) OrElse IsNull(r) Then Return False
                    Return LikeMatch(Convert.ToString(l, CultureInfo.InvariantCulture), Convert.ToString(r, CultureInfo.InvariantCulture))
            End Select
            If IsNull(l) OrElse IsNull(r) Then Return Nothing
            If type = BinaryOperatorType.Plus AndAlso (TypeOf l Is String OrElse TypeOf r Is String) Then
                Return Convert.ToString(l, CultureInfo.CurrentCulture) & Convert.ToString(r, CultureInfo.CurrentCulture)
            End If
            Select Case type
                Case BinaryOperatorType.BitwiseAnd : Return Convert.ToInt64(l) And Convert.ToInt64(r)
                Case BinaryOperatorType.BitwiseOr : Return Convert.ToInt64(l) Or Convert.ToInt64(r)
                Case BinaryOperatorType.BitwiseXor : Return Convert.ToInt64(l) Xor Convert.ToInt64(r)
            End Select
            ' The real evaluator keeps the operand types, so 1 + 2 on two Integers gives an
            ' Integer. Here both sides go through Convert.ToDecimal, so the same sum gives the
            ' Decimal 3. A Double outside the Decimal range throws OverflowException instead of
            ' giving a Double result.
            Dim a As Decimal = Convert.ToDecimal(l)
            Dim b As Decimal = Convert.ToDecimal(r)
            Select Case type
                Case BinaryOperatorType.Plus : Return a + b
                Case BinaryOperatorType.Minus : Return a - b
                Case BinaryOperatorType.Multiply : Return a * b
                Case BinaryOperatorType.Divide : Return If(b = 0, Nothing, a / b)
                Case Else : Return If(b = 0, Nothing, a Mod b)
            End Select
        End Function

        Private Shared Function EvalFunction(ByVal f As FunctionOperator, ByVal obj As Object) As Object
            Dim args As List(Of Object) = f.Operands.Select(Function(o) Eval(o, obj)).ToList()
            Dim s0 As String = If(args.Count > 0 AndAlso Not IsNull(args(0)), Convert.ToString(args(0), CultureInfo.CurrentCulture), Nothing)
            Select Case f.OperatorType
                Case FunctionOperatorType.Iif
                    For i As Integer = 0 To args.Count - 2 Step 2
                        If IsTrue(args(i)) Then Return args(i + 1)
                    Next
                    Return If(args.Count Mod 2 = 1, args(args.Count - 1), Nothing)
                Case FunctionOperatorType.IsNull
                    If args.Count = 1 Then Return IsNull(args(0))
                    Return If(IsNull(args(0)), args(1), args(0))
                Case FunctionOperatorType.IsNullOrEmpty : Return String.IsNullOrEmpty(s0)
                Case FunctionOperatorType.Len : Return If(s0 Is Nothing, Nothing, CObj(s0.Length))
                Case FunctionOperatorType.Lower : Return s0?.ToLower()
                Case FunctionOperatorType.Upper : Return s0?.ToUpper()
                Case FunctionOperatorType.Trim : Return s0?.Trim()
                Case FunctionOperatorType.ToStr : Return s0
                Case FunctionOperatorType.Concat : Return String.Concat(args.Select(Function(a) Convert.ToString(a, CultureInfo.CurrentCulture)))
                Case FunctionOperatorType.Contains : Return s0 IsNot Nothing AndAlso s0.Contains(Convert.ToString(args(1)))
                Case FunctionOperatorType.StartsWith : Return s0 IsNot Nothing AndAlso s0.StartsWith(Convert.ToString(args(1)))
                Case FunctionOperatorType.EndsWith : Return s0 IsNot Nothing AndAlso s0.EndsWith(Convert.ToString(args(1)))
                Case FunctionOperatorType.Substring
                    If s0 Is Nothing Then Return Nothing
                    Dim st As Integer = CInt(args(1))
                    If args.Count > 2 Then Return s0.Substring(st, Math.Min(CInt(args(2)), s0.Length - st))
                    Return s0.Substring(st)
                Case FunctionOperatorType.Abs : Return If(IsNull(args(0)), Nothing, CObj(Math.Abs(Convert.ToDecimal(args(0)))))
                Case FunctionOperatorType.GetTimeOfDay : Return If(IsNull(args(0)), Nothing, CObj(Convert.ToDateTime(args(0), CultureInfo.InvariantCulture).TimeOfDay.Ticks))
                Case FunctionOperatorType.Round
                    If IsNull(args(0)) Then Return Nothing
                    Return Math.Round(Convert.ToDecimal(args(0)), If(args.Count > 1, CInt(args(1)), 0), MidpointRounding.AwayFromZero)
            End Select
            If String.Equals(f.FunctionName, "Like", StringComparison.OrdinalIgnoreCase) AndAlso args.Count = 2 Then
                Return EvalBinary(BinaryOperatorType.Like, args(0), args(1))
            End If
            ' Functions left out above, such as date functions like GetYear or AddDays that the
            ' real evaluator handles, reach this line and throw NotSupportedException in this
            ' stub.
            Throw New NotSupportedException("Function " & f.FunctionName & " is not supported")
        End Function

        Friend Shared Function IsNull(ByVal v As Object) As Boolean
            Return v Is Nothing OrElse TypeOf v Is DBNull
        End Function

        Friend Shared Function LikeMatch(ByVal value As String, ByVal pattern As String) As Boolean
            Dim rx As String = "^" & Regex.Escape(pattern).Replace("%", ".*").Replace("_", ".") & "$"
            Return Regex.IsMatch(value, rx, RegexOptions.IgnoreCase Or RegexOptions.Singleline)
        End Function

        ''' <summary>A persistent object compares by its key.</summary>
        Private Shared Function Normalize(ByVal v As Object) As Object
            If TypeOf v Is DBNull Then Return Nothing
            Dim p As XPBaseObject = TryCast(v, XPBaseObject)
            If p IsNot Nothing Then Return p.ClassInfo.GetKeyValue(p)
            If TypeOf v Is [Enum] Then Return Convert.ToInt64(v)
            Return v
        End Function

        Friend Shared Function ValuesEqual(ByVal l As Object, ByVal r As Object) As Boolean
            If TypeOf l Is XPBaseObject AndAlso TypeOf r Is XPBaseObject Then Return l Is r OrElse Object.Equals(Normalize(l), Normalize(r)) AndAlso l.GetType() Is r.GetType()
            Dim c As Integer? = CompareValues(l, r)
            If c.HasValue Then Return c.Value = 0
            Return IsNull(l) AndAlso IsNull(r)
        End Function

        ''' <summary>Compares two values; Nothing when either is null or they cannot be compared.</summary>
        Friend Shared Function CompareValues(ByVal l As Object, ByVal r As Object) As Integer?
            l = Normalize(l)
            r = Normalize(r)
            If l Is Nothing OrElse r Is Nothing Then Return Nothing
            If IsNumber(l) AndAlso IsNumber(r) Then Return Convert.ToDecimal(l).CompareTo(Convert.ToDecimal(r))
            If TypeOf l Is Date OrElse TypeOf r Is Date Then
                Try
                    Return Convert.ToDateTime(l, CultureInfo.InvariantCulture).CompareTo(Convert.ToDateTime(r, CultureInfo.InvariantCulture))
                Catch ex As FormatException
                    Return Nothing
                End Try
            End If
            If TypeOf l Is String OrElse TypeOf r Is String Then
                If IsNumber(l) OrElse IsNumber(r) Then
                    Dim dl, dr As Decimal
                    If Decimal.TryParse(Convert.ToString(l, CultureInfo.InvariantCulture), NumberStyles.Any, CultureInfo.InvariantCulture, dl) AndAlso
                       Decimal.TryParse(Convert.ToString(r, CultureInfo.InvariantCulture), NumberStyles.Any, CultureInfo.InvariantCulture, dr) Then Return dl.CompareTo(dr)
                End If
                Return String.CompareOrdinal(Convert.ToString(l, CultureInfo.InvariantCulture), Convert.ToString(r, CultureInfo.InvariantCulture))
            End If
            Dim cl As IComparable = TryCast(l, IComparable)
            If cl IsNot Nothing AndAlso l.GetType() Is r.GetType() Then Return cl.CompareTo(r)
            If l.Equals(r) Then Return 0
            Return Nothing
        End Function

        Friend Shared Function IsNumber(ByVal v As Object) As Boolean
            Select Case Type.GetTypeCode(v.GetType())
                Case TypeCode.Byte, TypeCode.SByte, TypeCode.Int16, TypeCode.UInt16, TypeCode.Int32, TypeCode.UInt32,
                     TypeCode.Int64, TypeCode.UInt64, TypeCode.Single, TypeCode.Double, TypeCode.Decimal, TypeCode.Boolean
                    Return True
            End Select
            Return False
        End Function

        ''' <summary>Reads a dotted path: a.b.c, ref!Key (the key of ref), ref! (ref itself).</summary>
        Public Shared Function GetPathValue(ByVal obj As Object, ByVal path As String) As Object
            Dim current As Object = obj
            For Each rawPart As String In path.Split("."c)
                If IsNull(current) Then Return Nothing
                Dim suffix As String = Nothing
                current = GetMember(current, SplitPathStep(rawPart, suffix))
                If suffix = "!Key" Then
                    Dim p As XPBaseObject = TryCast(current, XPBaseObject)
                    If p IsNot Nothing Then current = p.ClassInfo.GetKeyValue(p)
                End If
            Next
            Return current
        End Function

        ''' <summary>One step of a dotted path without its suffix, which comes back in suffix:
        ''' "!Key" (the key of the reference), "!" (the reference itself) or "".</summary>
        Friend Shared Function SplitPathStep(ByVal part As String, ByRef suffix As String) As String
            If part.EndsWith("!Key", StringComparison.OrdinalIgnoreCase) Then
                suffix = "!Key"
            ElseIf part.EndsWith("!") Then
                suffix = "!"
            Else
                suffix = ""
            End If
            Return part.Substring(0, part.Length - suffix.Length)
        End Function

        Private Shared Function GetMember(ByVal obj As Object, ByVal name As String) As Object
            If String.Equals(name, "This", StringComparison.OrdinalIgnoreCase) Then Return obj
            Dim rec As ViewRecord = TryCast(obj, ViewRecord)
            If rec IsNot Nothing Then Return rec(name)
            Dim p As XPBaseObject = TryCast(obj, XPBaseObject)
            If p IsNot Nothing Then
                Dim m As Metadata.XPMemberInfo = p.ClassInfo.FindMember(name)
                If m IsNot Nothing Then Return m.GetValue(p)
            End If
            Dim d As PropertyDescriptor = TypeDescriptor.GetProperties(obj).Find(name, True)
            If d IsNot Nothing Then Return d.GetValue(obj)
            Dim f As Reflection.FieldInfo = obj.GetType().GetField(name, Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.IgnoreCase)
            If f IsNot Nothing Then Return f.GetValue(obj)
            Throw New InvalidPropertyPathException("Property '" & name & "' not found on " & obj.GetType().Name)
        End Function
    End Class

    Public Class InvalidPropertyPathException
        Inherits Exception
        Public Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub
    End Class

End Namespace
