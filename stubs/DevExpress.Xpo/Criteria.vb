' Stand-in for the criteria operator objects of DevExpress.Data.Filtering (XPO criteria language):
' the operator tree that 001 builds in code or parses from strings, and its text form.
Imports System.Globalization
Imports System.Text

Namespace DevExpress.Data.Filtering

    Public Enum BinaryOperatorType
        Equal
        NotEqual
        Greater
        Less
        LessOrEqual
        GreaterOrEqual
        [Like]
        BitwiseAnd
        BitwiseOr
        BitwiseXor
        Divide
        Modulo
        Multiply
        Plus
        Minus
    End Enum

    Public Enum GroupOperatorType
        [And]
        [Or]
    End Enum

    Public Enum UnaryOperatorType
        BitwiseNot
        Plus
        Minus
        [Not]
        IsNull
    End Enum

    Public Enum Aggregate
        Exists
        Count
        Max
        Min
        Avg
        Sum
        [Single]
    End Enum

    ''' <summary>
    ''' This stub lists only some of the function types that DevExpress defines. The real enum also
    ''' has date, math and string functions such as AddDays, GetYear, Sqrt and PadLeft. The text
    ''' constructor of FunctionOperator looks names up in this enum, case-insensitively, so in this
    ''' stub any of those names stays Custom and keeps only its FunctionName.
    ''' </summary>
    Public Enum FunctionOperatorType
        Custom
        Iif
        IsNull
        IsNullOrEmpty
        Len
        Lower
        Upper
        Trim
        Concat
        Contains
        StartsWith
        EndsWith
        Substring
        ToStr
        Abs
        Round
        GetTimeOfDay
    End Enum

    ''' <summary>Base of every criteria node.</summary>
    Public MustInherit Class CriteriaOperator

        Public Shared Function Parse(ByVal criteria As String, ByVal ParamArray parameters As Object()) As CriteriaOperator
            Return New CriteriaParser(criteria, parameters).ParseCriteria()
        End Function

        Public Shared Function [And](ByVal ParamArray operands As CriteriaOperator()) As CriteriaOperator
            Return Combine(GroupOperatorType.And, operands)
        End Function

        Public Shared Function [And](ByVal operands As IEnumerable(Of CriteriaOperator)) As CriteriaOperator
            Return Combine(GroupOperatorType.And, operands)
        End Function

        Public Shared Function [Or](ByVal ParamArray operands As CriteriaOperator()) As CriteriaOperator
            Return Combine(GroupOperatorType.Or, operands)
        End Function

        Public Shared Function [Or](ByVal operands As IEnumerable(Of CriteriaOperator)) As CriteriaOperator
            Return Combine(GroupOperatorType.Or, operands)
        End Function

        ''' <summary>Joins the operands that are set; one operand comes back as is, none gives Nothing.</summary>
        Friend Shared Function Combine(ByVal type As GroupOperatorType, ByVal operands As IEnumerable(Of CriteriaOperator)) As CriteriaOperator
            Dim list As New List(Of CriteriaOperator)
            If operands IsNot Nothing Then
                For Each op As CriteriaOperator In operands
                    If op Is Nothing Then Continue For
                    Dim g As GroupOperator = TryCast(op, GroupOperator)
                    If g IsNot Nothing AndAlso g.OperatorType = type Then
                        list.AddRange(g.Operands)
                    Else
                        list.Add(op)
                    End If
                Next
            End If
            If list.Count = 0 Then Return Nothing
            If list.Count = 1 Then Return list(0)
            Return New GroupOperator(type, list)
        End Function

        Public Overrides Function ToString() As String
            Return CriteriaWriter.Write(Me)
        End Function

        Public Overloads Shared Function ToString(ByVal criteria As CriteriaOperator) As String
            If criteria Is Nothing Then Return String.Empty
            Return criteria.ToString()
        End Function

        Public Shared Operator And(ByVal left As CriteriaOperator, ByVal right As CriteriaOperator) As CriteriaOperator
            Return Combine(GroupOperatorType.And, {left, right})
        End Operator

        Public Shared Operator Or(ByVal left As CriteriaOperator, ByVal right As CriteriaOperator) As CriteriaOperator
            Return Combine(GroupOperatorType.Or, {left, right})
        End Operator

        Public Shared Operator Not(ByVal operand As CriteriaOperator) As CriteriaOperator
            Return New NotOperator(operand)
        End Operator

        ''' <summary>A text assigned where a criteria is expected is a value operand.</summary>
        Public Shared Widening Operator CType(ByVal value As String) As CriteriaOperator
            Return New OperandValue(value)
        End Operator

        ''' <summary>A plain value becomes an OperandValue; an operator stays as it is.</summary>
        Friend Shared Function ToOperand(ByVal value As Object) As CriteriaOperator
            Dim op As CriteriaOperator = TryCast(value, CriteriaOperator)
            If op IsNot Nothing Then Return op
            Return New OperandValue(value)
        End Function
    End Class

    Public Class OperandValue
        Inherits CriteriaOperator
        Public Property Value As Object

        Public Sub New()
        End Sub

        Public Sub New(ByVal value As Object)
            Me.Value = value
        End Sub
    End Class

    ''' <summary>A `?` of a parsed string: its value is the matching argument of Parse.</summary>
    Public Class OperandParameter
        Inherits OperandValue
        Public Sub New(ByVal value As Object)
            MyBase.New(value)
        End Sub
    End Class

    ''' <summary>A property path of the object the criteria is applied to (a.b.c, ref!Key).</summary>
    Public Class OperandProperty
        Inherits CriteriaOperator
        Public Property PropertyName As String

        Public Sub New()
        End Sub

        Public Sub New(ByVal propertyName As String)
            Me.PropertyName = propertyName
        End Sub

        Public Shared Operator =(ByVal left As OperandProperty, ByVal right As Object) As BinaryOperator
            Return New BinaryOperator(left, ToOperand(right), BinaryOperatorType.Equal)
        End Operator
        Public Shared Operator <>(ByVal left As OperandProperty, ByVal right As Object) As BinaryOperator
            Return New BinaryOperator(left, ToOperand(right), BinaryOperatorType.NotEqual)
        End Operator
        Public Shared Operator >(ByVal left As OperandProperty, ByVal right As Object) As BinaryOperator
            Return New BinaryOperator(left, ToOperand(right), BinaryOperatorType.Greater)
        End Operator
        Public Shared Operator <(ByVal left As OperandProperty, ByVal right As Object) As BinaryOperator
            Return New BinaryOperator(left, ToOperand(right), BinaryOperatorType.Less)
        End Operator
        Public Shared Operator >=(ByVal left As OperandProperty, ByVal right As Object) As BinaryOperator
            Return New BinaryOperator(left, ToOperand(right), BinaryOperatorType.GreaterOrEqual)
        End Operator
        Public Shared Operator <=(ByVal left As OperandProperty, ByVal right As Object) As BinaryOperator
            Return New BinaryOperator(left, ToOperand(right), BinaryOperatorType.LessOrEqual)
        End Operator
    End Class

    Public Class BinaryOperator
        Inherits CriteriaOperator
        Public Property LeftOperand As CriteriaOperator
        Public Property RightOperand As CriteriaOperator
        Public Property OperatorType As BinaryOperatorType

        Public Sub New()
        End Sub

        Public Sub New(ByVal propertyName As String, ByVal value As Object)
            Me.New(propertyName, value, BinaryOperatorType.Equal)
        End Sub

        Public Sub New(ByVal propertyName As String, ByVal value As Object, ByVal type As BinaryOperatorType)
            Me.New(New OperandProperty(propertyName), ToOperand(value), type)
        End Sub

        Public Sub New(ByVal propertyName As String, ByVal value As String)
            Me.New(propertyName, CObj(value), BinaryOperatorType.Equal)
        End Sub

        Public Sub New(ByVal propertyName As String, ByVal value As String, ByVal type As BinaryOperatorType)
            Me.New(propertyName, CObj(value), type)
        End Sub

        Public Sub New(ByVal left As CriteriaOperator, ByVal right As CriteriaOperator, ByVal type As BinaryOperatorType)
            LeftOperand = left
            RightOperand = right
            OperatorType = type
        End Sub
    End Class

    Public Class GroupOperator
        Inherits CriteriaOperator
        Public Property OperatorType As GroupOperatorType
        Public ReadOnly Property Operands As New List(Of CriteriaOperator)

        Public Sub New()
        End Sub

        Public Sub New(ByVal ParamArray operands As CriteriaOperator())
            Me.New(GroupOperatorType.And, operands)
        End Sub

        Public Sub New(ByVal type As GroupOperatorType, ByVal ParamArray operands As CriteriaOperator())
            Me.New(type, CType(operands, IEnumerable(Of CriteriaOperator)))
        End Sub

        Public Sub New(ByVal type As GroupOperatorType, ByVal operands As IEnumerable(Of CriteriaOperator))
            OperatorType = type
            For Each op As CriteriaOperator In operands
                If op IsNot Nothing Then Me.Operands.Add(op)
            Next
        End Sub
    End Class

    Public Class UnaryOperator
        Inherits CriteriaOperator
        Public Property OperatorType As UnaryOperatorType
        Public Property Operand As CriteriaOperator

        Public Sub New()
        End Sub

        Public Sub New(ByVal type As UnaryOperatorType, ByVal operand As CriteriaOperator)
            OperatorType = type
            Me.Operand = operand
        End Sub
    End Class

    Public Class NotOperator
        Inherits UnaryOperator
        Public Sub New(ByVal operand As CriteriaOperator)
            MyBase.New(UnaryOperatorType.Not, operand)
        End Sub
    End Class

    Public Class NullOperator
        Inherits UnaryOperator
        Public Sub New(ByVal propertyName As String)
            Me.New(New OperandProperty(propertyName))
        End Sub
        Public Sub New(ByVal operand As CriteriaOperator)
            MyBase.New(UnaryOperatorType.IsNull, operand)
        End Sub
    End Class

    Public Class InOperator
        Inherits CriteriaOperator
        Public Property LeftOperand As CriteriaOperator
        Public ReadOnly Property Operands As New List(Of CriteriaOperator)

        Public Sub New(ByVal propertyName As String, ByVal values As IEnumerable)
            Me.New(New OperandProperty(propertyName), values)
        End Sub

        Public Sub New(ByVal left As CriteriaOperator, ByVal values As IEnumerable)
            LeftOperand = left
            If values IsNot Nothing Then
                For Each v As Object In values
                    Operands.Add(ToOperand(v))
                Next
            End If
        End Sub

        Public Sub New(ByVal left As CriteriaOperator, ByVal ParamArray values As CriteriaOperator())
            Me.New(left, CType(values, IEnumerable))
        End Sub
    End Class

    Public Class BetweenOperator
        Inherits CriteriaOperator
        Public Property TestExpression As CriteriaOperator
        Public Property BeginExpression As CriteriaOperator
        Public Property EndExpression As CriteriaOperator

        Public Sub New(ByVal propertyName As String, ByVal beginValue As Object, ByVal endValue As Object)
            Me.New(New OperandProperty(propertyName), ToOperand(beginValue), ToOperand(endValue))
        End Sub

        Public Sub New(ByVal test As CriteriaOperator, ByVal beginExpression As CriteriaOperator, ByVal endExpression As CriteriaOperator)
            TestExpression = test
            Me.BeginExpression = beginExpression
            Me.EndExpression = endExpression
        End Sub
    End Class

    Public Class FunctionOperator
        Inherits CriteriaOperator
        Public Property OperatorType As FunctionOperatorType
        ''' <summary>Name of the function as written (Custom functions keep it; Like is one of them).</summary>
        Public Property FunctionName As String
        Public ReadOnly Property Operands As New List(Of CriteriaOperator)

        Public Sub New(ByVal type As FunctionOperatorType, ByVal ParamArray operands As CriteriaOperator())
            OperatorType = type
            FunctionName = type.ToString()
            Me.Operands.AddRange(operands)
        End Sub

        ''' <summary>A function named by text: known names map to their type, others stay Custom.</summary>
        Public Sub New(ByVal functionName As String, ByVal ParamArray operands As Object())
            Me.FunctionName = functionName
            Dim t As FunctionOperatorType
            If [Enum].TryParse(functionName, True, t) AndAlso t <> FunctionOperatorType.Custom Then
                OperatorType = t
            Else
                OperatorType = FunctionOperatorType.Custom
            End If
            For Each o As Object In operands
                Me.Operands.Add(ToOperand(o))
            Next
        End Sub
    End Class

    ''' <summary>An aggregate, over a collection property (Coll[cond].Count) or, with no collection, over
    ''' the rows of a view (Sum(x)).</summary>
    Public Class AggregateOperand
        Inherits CriteriaOperator
        Public Property CollectionProperty As OperandProperty
        Public Property Condition As CriteriaOperator
        Public Property AggregateType As Aggregate
        Public Property AggregatedExpression As CriteriaOperator

        Public Sub New(ByVal collectionProperty As OperandProperty, ByVal aggregatedExpression As CriteriaOperator, ByVal type As Aggregate, ByVal condition As CriteriaOperator)
            Me.CollectionProperty = collectionProperty
            Me.AggregatedExpression = aggregatedExpression
            AggregateType = type
            Me.Condition = condition
        End Sub

        Public ReadOnly Property IsTopLevel As Boolean
            Get
                Return CollectionProperty Is Nothing
            End Get
        End Property
    End Class

    ''' <summary>Writes a criteria tree back into the criteria language.</summary>
    Friend NotInheritable Class CriteriaWriter
        Public Shared Function Write(ByVal op As CriteriaOperator) As String
            If op Is Nothing Then Return String.Empty
            Select Case True
                Case TypeOf op Is OperandProperty
                    Return "[" & DirectCast(op, OperandProperty).PropertyName & "]"
                Case TypeOf op Is OperandValue
                    Return WriteValue(DirectCast(op, OperandValue).Value)
                Case TypeOf op Is BinaryOperator
                    Dim b As BinaryOperator = DirectCast(op, BinaryOperator)
                    Return Write(b.LeftOperand) & " " & BinarySymbol(b.OperatorType) & " " & Write(b.RightOperand)
                Case TypeOf op Is GroupOperator
                    Dim g As GroupOperator = DirectCast(op, GroupOperator)
                    Dim sep As String = If(g.OperatorType = GroupOperatorType.And, " And ", " Or ")
                    Return "(" & String.Join(sep, g.Operands.Select(Function(o) Write(o))) & ")"
                Case TypeOf op Is UnaryOperator
                    Dim u As UnaryOperator = DirectCast(op, UnaryOperator)
                    Select Case u.OperatorType
                        Case UnaryOperatorType.IsNull : Return Write(u.Operand) & " Is Null"
                        Case UnaryOperatorType.Minus : Return "-" & Write(u.Operand)
                        Case UnaryOperatorType.Plus : Return "+" & Write(u.Operand)
                        Case UnaryOperatorType.BitwiseNot : Return "~" & Write(u.Operand)
                        Case Else : Return "Not (" & Write(u.Operand) & ")"
                    End Select
                Case TypeOf op Is InOperator
                    Dim i As InOperator = DirectCast(op, InOperator)
                    Return Write(i.LeftOperand) & " In (" & String.Join(", ", i.Operands.Select(Function(o) Write(o))) & ")"
                Case TypeOf op Is BetweenOperator
                    Dim b As BetweenOperator = DirectCast(op, BetweenOperator)
                    Return Write(b.TestExpression) & " Between(" & Write(b.BeginExpression) & ", " & Write(b.EndExpression) & ")"
                Case TypeOf op Is FunctionOperator
                    Dim f As FunctionOperator = DirectCast(op, FunctionOperator)
                    Return f.FunctionName & "(" & String.Join(", ", f.Operands.Select(Function(o) Write(o))) & ")"
                Case TypeOf op Is AggregateOperand
                    Dim a As AggregateOperand = DirectCast(op, AggregateOperand)
                    Dim inner As String = If(a.AggregatedExpression Is Nothing, "", Write(a.AggregatedExpression))
                    If a.IsTopLevel Then Return a.AggregateType.ToString() & "(" & inner & ")"
                    Return "[" & a.CollectionProperty.PropertyName & "][" & Write(a.Condition) & "]." & a.AggregateType.ToString() & "(" & inner & ")"
            End Select
            Return op.GetType().Name
        End Function

        Private Shared Function BinarySymbol(ByVal t As BinaryOperatorType) As String
            Select Case t
                Case BinaryOperatorType.Equal : Return "="
                Case BinaryOperatorType.NotEqual : Return "<>"
                Case BinaryOperatorType.Greater : Return ">"
                Case BinaryOperatorType.Less : Return "<"
                Case BinaryOperatorType.LessOrEqual : Return "<="
                Case BinaryOperatorType.GreaterOrEqual : Return ">="
                Case BinaryOperatorType.Like : Return "Like"
                Case BinaryOperatorType.BitwiseAnd : Return "&"
                Case BinaryOperatorType.BitwiseOr : Return "|"
                Case BinaryOperatorType.BitwiseXor : Return "^"
                Case BinaryOperatorType.Divide : Return "/"
                Case BinaryOperatorType.Modulo : Return "%"
                Case BinaryOperatorType.Multiply : Return "*"
                Case BinaryOperatorType.Plus : Return "+"
                Case Else : Return "-"
            End Select
        End Function

        Private Shared Function WriteValue(ByVal v As Object) As String
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return "null"
            If TypeOf v Is String Then Return "'" & CStr(v).Replace("'", "''") & "'"
            If TypeOf v Is Boolean Then Return If(CBool(v), "True", "False")
            If TypeOf v Is Date Then Return "#" & CDate(v).ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture) & "#"
            If TypeOf v Is [Enum] Then Return Convert.ToInt64(v).ToString(CultureInfo.InvariantCulture)
            If TypeOf v Is IFormattable Then Return DirectCast(v, IFormattable).ToString(Nothing, CultureInfo.InvariantCulture) & If(TypeOf v Is Decimal, "m", "")
            Return "'" & v.ToString().Replace("'", "''") & "'"
        End Function
    End Class

End Namespace
