' Stand-in for XPO's criteria-to-SQL translation: turns a criteria tree over a persistent class into an
' SQLite WHERE / ORDER BY / GROUP BY with joins for reference paths and sub-selects for collections.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo.DB
Imports DevExpress.Xpo.Metadata

Namespace DevExpress.Xpo.Helpers

    ''' <summary>A translated expression and what it yields.</summary>
    Friend Class SqlExpr
        Public Sql As String
        Public ClrType As Type
        Public Member As XPMemberInfo
        Public Sub New(ByVal sql As String, ByVal clrType As Type, Optional ByVal member As XPMemberInfo = Nothing)
            Me.Sql = sql
            Me.ClrType = clrType
            Me.Member = member
        End Sub
    End Class

    ''' <summary>One FROM level: a class, its alias and the joins its paths need.</summary>
    Friend Class SqlScope
        Public ClassInfo As XPClassInfo
        Public [Alias] As String
        Public ReadOnly Joins As New List(Of String)
        Public ReadOnly JoinAliases As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        Public Parent As SqlScope
        Public Sub New(ByVal ci As XPClassInfo, ByVal [alias] As String, ByVal parent As SqlScope)
            ClassInfo = ci
            Me.Alias = [alias]
            Me.Parent = parent
        End Sub
        Public ReadOnly Property FromClause As String
            Get
                Return SqliteDataStore.Quote(ClassInfo.TableName) & " " & [Alias] & If(Joins.Count > 0, " " & String.Join(" ", Joins), "")
            End Get
        End Property
    End Class

    Friend Class SqlBuilder
        Private ReadOnly _store As SqliteDataStore
        Private _aliasCount As Integer
        Public ReadOnly Values As New List(Of Object)
        Public ReadOnly Root As SqlScope

        Public Sub New(ByVal store As SqliteDataStore, ByVal ci As XPClassInfo)
            _store = store
            Root = New SqlScope(ci, NewAlias(), Nothing)
            _store.EnsureSchema(ci)
        End Sub

        Private Function NewAlias() As String
            _aliasCount += 1
            Return "N" & (_aliasCount - 1)
        End Function

        Private Function AddParam(ByVal value As Object) As String
            Values.Add(SqliteDataStore.ToDb(value))
            Return "@p" & (Values.Count - 1)
        End Function

        Public ReadOnly Property Names As List(Of String)
            Get
                Return Enumerable.Range(0, Values.Count).Select(Function(i) "p" & i).ToList()
            End Get
        End Property

        Public Function Where(ByVal criteria As CriteriaOperator) As String
            If criteria Is Nothing Then Return ""
            Return " WHERE " & Translate(criteria, Root).Sql
        End Function

        Public Function OrderBy(ByVal sorting As IEnumerable(Of SortProperty)) As String
            Dim parts As New List(Of String)
            For Each s As SortProperty In sorting
                If s.Property Is Nothing Then Continue For
                parts.Add(Translate(s.Property, Root).Sql & If(s.Direction = SortingDirection.Descending, " DESC", " ASC"))
            Next
            Return If(parts.Count = 0, "", " ORDER BY " & String.Join(", ", parts))
        End Function

        Public Function Translate(ByVal op As CriteriaOperator, ByVal scope As SqlScope) As SqlExpr
            Select Case True
                Case op Is Nothing
                    Return New SqlExpr("1", GetType(Boolean))
                Case TypeOf op Is OperandValue
                    Dim v As Object = DirectCast(op, OperandValue).Value
                    If v Is Nothing Then Return New SqlExpr("NULL", GetType(Object))
                    Return New SqlExpr(AddParam(v), v.GetType())
                Case TypeOf op Is OperandProperty
                    Return ResolvePath(DirectCast(op, OperandProperty).PropertyName, scope)
                Case TypeOf op Is GroupOperator
                    Dim g As GroupOperator = DirectCast(op, GroupOperator)
                    If g.Operands.Count = 0 Then Return New SqlExpr("1", GetType(Boolean))
                    Dim sep As String = If(g.OperatorType = GroupOperatorType.And, " AND ", " OR ")
                    Return New SqlExpr("(" & String.Join(sep, g.Operands.Select(Function(o) Translate(o, scope).Sql)) & ")", GetType(Boolean))
                Case TypeOf op Is UnaryOperator
                    Dim u As UnaryOperator = DirectCast(op, UnaryOperator)
                    Dim e As SqlExpr = Translate(u.Operand, scope)
                    Select Case u.OperatorType
                        Case UnaryOperatorType.IsNull : Return New SqlExpr("(" & e.Sql & " IS NULL)", GetType(Boolean))
                        Case UnaryOperatorType.Not : Return New SqlExpr("(NOT " & e.Sql & ")", GetType(Boolean))
                        Case UnaryOperatorType.Minus : Return New SqlExpr("(-" & e.Sql & ")", e.ClrType)
                        Case UnaryOperatorType.BitwiseNot : Return New SqlExpr("(~" & e.Sql & ")", e.ClrType)
                        Case Else : Return e
                    End Select
                Case TypeOf op Is BinaryOperator
                    Return TranslateBinary(DirectCast(op, BinaryOperator), scope)
                Case TypeOf op Is InOperator
                    Dim i As InOperator = DirectCast(op, InOperator)
                    Dim left As SqlExpr = Translate(i.LeftOperand, scope)
                    If i.Operands.Count = 0 Then Return New SqlExpr("0", GetType(Boolean))
                    Return New SqlExpr("(" & left.Sql & " IN (" & String.Join(", ", i.Operands.Select(Function(o) Translate(o, scope).Sql)) & "))", GetType(Boolean))
                Case TypeOf op Is BetweenOperator
                    Dim b As BetweenOperator = DirectCast(op, BetweenOperator)
                    Return New SqlExpr("(" & Translate(b.TestExpression, scope).Sql & " BETWEEN " & Translate(b.BeginExpression, scope).Sql & " AND " & Translate(b.EndExpression, scope).Sql & ")", GetType(Boolean))
                Case TypeOf op Is FunctionOperator
                    Return TranslateFunction(DirectCast(op, FunctionOperator), scope)
                Case TypeOf op Is AggregateOperand
                    Return TranslateAggregate(DirectCast(op, AggregateOperand), scope)
            End Select
            ' Criteria kinds with no case above throw here, including JoinOperand. XPO itself
            ' turns such free joins into sub-selects.
            Throw New NotSupportedException("Criteria " & op.GetType().Name & " has no SQL form")
        End Function

        Private Function TranslateBinary(ByVal b As BinaryOperator, ByVal scope As SqlScope) As SqlExpr
            Dim l As SqlExpr = Translate(b.LeftOperand, scope)
            Dim r As SqlExpr = Translate(b.RightOperand, scope)
            ' a constant compared with a member takes the member's type ([flag] = 'false')
            Dim v As OperandValue = TryCast(b.RightOperand, OperandValue)
            If b.OperatorType < BinaryOperatorType.Like AndAlso v IsNot Nothing AndAlso v.Value IsNot Nothing AndAlso l.Member IsNot Nothing AndAlso Not l.Member.IsReference AndAlso Not l.ClrType.IsInstanceOfType(v.Value) Then
                Values(Values.Count - 1) = SqliteDataStore.ToDb(XPMemberInfo.ConvertTo(v.Value, l.ClrType))
            End If
            Dim sym As String
            Select Case b.OperatorType
                Case BinaryOperatorType.Equal, BinaryOperatorType.NotEqual
                    Dim negated As Boolean = b.OperatorType = BinaryOperatorType.NotEqual
                    If r.Sql = "NULL" Then Return New SqlExpr("(" & l.Sql & If(negated, " IS NOT NULL)", " IS NULL)"), GetType(Boolean))
                    If l.Sql = "NULL" Then Return New SqlExpr("(" & r.Sql & If(negated, " IS NOT NULL)", " IS NULL)"), GetType(Boolean))
                    sym = If(negated, "<>", "=")
                Case BinaryOperatorType.Greater : sym = ">"
                Case BinaryOperatorType.Less : sym = "<"
                Case BinaryOperatorType.GreaterOrEqual : sym = ">="
                Case BinaryOperatorType.LessOrEqual : sym = "<="
                Case BinaryOperatorType.Like : sym = "LIKE"
                Case BinaryOperatorType.BitwiseAnd : sym = "&"
                Case BinaryOperatorType.BitwiseOr : sym = "|"
                Case BinaryOperatorType.BitwiseXor
                    Return New SqlExpr("((" & l.Sql & " | " & r.Sql & ") - (" & l.Sql & " & " & r.Sql & "))", GetType(Long))
                Case BinaryOperatorType.Divide
                    Return New SqlExpr("(CAST(" & l.Sql & " AS REAL) / " & r.Sql & ")", GetType(Decimal))
                Case BinaryOperatorType.Modulo : sym = "%"
                Case BinaryOperatorType.Multiply : sym = "*"
                Case BinaryOperatorType.Minus : sym = "-"
                Case Else
                    If IsString(l.ClrType) OrElse IsString(r.ClrType) Then Return New SqlExpr("(" & l.Sql & " || " & r.Sql & ")", GetType(String))
                    sym = "+"
            End Select
            Dim resultType As Type = If(b.OperatorType <= BinaryOperatorType.Like, GetType(Boolean), If(l.ClrType Is GetType(Object), r.ClrType, l.ClrType))
            Return New SqlExpr("(" & l.Sql & " " & sym & " " & r.Sql & ")", resultType)
        End Function

        Private Shared Function IsString(ByVal t As Type) As Boolean
            Return t Is GetType(String) OrElse t Is GetType(Char)
        End Function

        Private Function TranslateFunction(ByVal f As FunctionOperator, ByVal scope As SqlScope) As SqlExpr
            Dim a As List(Of SqlExpr) = f.Operands.Select(Function(o) Translate(o, scope)).ToList()
            Select Case f.OperatorType
                Case FunctionOperatorType.Iif
                    Dim sb As New Text.StringBuilder("(CASE")
                    Dim i As Integer = 0
                    While i + 1 < a.Count
                        sb.Append(" WHEN " & a(i).Sql & " THEN " & a(i + 1).Sql)
                        i += 2
                    End While
                    If i < a.Count Then sb.Append(" ELSE " & a(i).Sql)
                    sb.Append(" END)")
                    Return New SqlExpr(sb.ToString(), If(a.Count > 1, a(1).ClrType, GetType(Object)))
                Case FunctionOperatorType.IsNull
                    If a.Count = 1 Then Return New SqlExpr("(" & a(0).Sql & " IS NULL)", GetType(Boolean))
                    Return New SqlExpr("COALESCE(" & a(0).Sql & ", " & a(1).Sql & ")", a(0).ClrType)
                Case FunctionOperatorType.IsNullOrEmpty : Return New SqlExpr("(" & a(0).Sql & " IS NULL OR " & a(0).Sql & " = '')", GetType(Boolean))
                Case FunctionOperatorType.Len : Return New SqlExpr("LENGTH(" & a(0).Sql & ")", GetType(Integer))
                Case FunctionOperatorType.Lower : Return New SqlExpr("LOWER(" & a(0).Sql & ")", GetType(String))
                Case FunctionOperatorType.Upper : Return New SqlExpr("UPPER(" & a(0).Sql & ")", GetType(String))
                Case FunctionOperatorType.Trim : Return New SqlExpr("TRIM(" & a(0).Sql & ")", GetType(String))
                Case FunctionOperatorType.ToStr : Return New SqlExpr("CAST(" & a(0).Sql & " AS TEXT)", GetType(String))
                Case FunctionOperatorType.Concat : Return New SqlExpr("(" & String.Join(" || ", a.Select(Function(x) "IFNULL(" & x.Sql & ", '')")) & ")", GetType(String))
                Case FunctionOperatorType.Contains : Return New SqlExpr("(INSTR(" & a(0).Sql & ", " & a(1).Sql & ") > 0)", GetType(Boolean))
                Case FunctionOperatorType.StartsWith : Return New SqlExpr("(SUBSTR(" & a(0).Sql & ", 1, LENGTH(" & a(1).Sql & ")) = " & a(1).Sql & ")", GetType(Boolean))
                Case FunctionOperatorType.EndsWith : Return New SqlExpr("(SUBSTR(" & a(0).Sql & ", -LENGTH(" & a(1).Sql & ")) = " & a(1).Sql & ")", GetType(Boolean))
                Case FunctionOperatorType.Substring
                    Return New SqlExpr("SUBSTR(" & a(0).Sql & ", " & a(1).Sql & " + 1" & If(a.Count > 2, ", " & a(2).Sql, "") & ")", GetType(String))
                Case FunctionOperatorType.Abs : Return New SqlExpr("ABS(" & a(0).Sql & ")", a(0).ClrType)
                Case FunctionOperatorType.Round : Return New SqlExpr("ROUND(" & a(0).Sql & If(a.Count > 1, ", " & a(1).Sql, "") & ")", GetType(Decimal))
                Case FunctionOperatorType.GetTimeOfDay ' ticks since midnight, from the ISO text
                    Return New SqlExpr("((CAST(STRFTIME('%H', " & a(0).Sql & ") AS INTEGER) * 3600000 + CAST(STRFTIME('%M', " & a(0).Sql & ") AS INTEGER) * 60000 + CAST(ROUND(STRFTIME('%f', " & a(0).Sql & ") * 1000) AS INTEGER)) * 10000)", GetType(Long))
            End Select
            If String.Equals(f.FunctionName, "Like", StringComparison.OrdinalIgnoreCase) AndAlso a.Count = 2 Then
                Return New SqlExpr("(" & a(0).Sql & " LIKE " & a(1).Sql & ")", GetType(Boolean))
            End If
            ' Function operators other than those handled above, and custom functions other than a
            ' two-argument "Like", throw NotSupportedException in this stub. XPO's own SQL
            ' providers translate many more, such as the date-part and date-arithmetic functions.
            Throw New NotSupportedException("Function " & f.FunctionName & " has no SQL form")
        End Function

        Private Function TranslateAggregate(ByVal a As AggregateOperand, ByVal scope As SqlScope) As SqlExpr
            If a.IsTopLevel Then
                Dim inner As SqlExpr = If(a.AggregatedExpression Is Nothing, Nothing, Translate(a.AggregatedExpression, scope))
                Return AggregateSql(a.AggregateType, inner)
            End If
            ' collection aggregate: a sub-select over the other side of the association
            Dim collMember As XPMemberInfo = scope.ClassInfo.FindMember(a.CollectionProperty.PropertyName)
            If collMember Is Nothing OrElse Not collMember.IsAssociationList Then Throw New NotSupportedException("No association collection " & a.CollectionProperty.PropertyName)
            Dim elementInfo As XPClassInfo = XPClassInfo.GetClassInfo(collMember.CollectionElementType)
            _store.EnsureSchema(elementInfo)
            Dim refMember As XPMemberInfo = elementInfo.FindAssociationReference(collMember.AssociationName, scope.ClassInfo.ClassType)
            ' Collection aggregates need the owner to have exactly one key column in this stub, or
            ' they throw. XPO can also aggregate over associations whose owner has a compound key.
            If refMember Is Nothing OrElse scope.ClassInfo.KeyColumns.Count <> 1 Then Throw New NotSupportedException("No reference for " & collMember.Name)
            Dim subScope As New SqlScope(elementInfo, NewAlias(), scope)
            Dim cond As String = subScope.Alias & "." & SqliteDataStore.Quote(refMember.MappingField) & " = " & scope.Alias & "." & SqliteDataStore.Quote(scope.ClassInfo.KeyColumns(0).Name)
            If a.Condition IsNot Nothing Then cond &= " AND " & Translate(a.Condition, subScope).Sql
            Dim agg As SqlExpr = AggregateSql(a.AggregateType, If(a.AggregatedExpression Is Nothing, Nothing, Translate(a.AggregatedExpression, subScope)))
            If a.AggregateType = Aggregate.Exists Then
                Return New SqlExpr("EXISTS (SELECT 1 FROM " & subScope.FromClause & " WHERE " & cond & ")", GetType(Boolean))
            End If
            Dim sql As String = "(SELECT " & agg.Sql & " FROM " & subScope.FromClause & " WHERE " & cond & ")"
            If a.AggregateType = Aggregate.Sum OrElse a.AggregateType = Aggregate.Count Then sql = "COALESCE(" & sql & ", 0)"
            Return New SqlExpr(sql, agg.ClrType)
        End Function

        Private Shared Function AggregateSql(ByVal type As Aggregate, ByVal inner As SqlExpr) As SqlExpr
            Select Case type
                Case Aggregate.Count : Return New SqlExpr(If(inner Is Nothing, "COUNT(*)", "COUNT(" & inner.Sql & ")"), GetType(Integer))
                Case Aggregate.Exists : Return New SqlExpr("(COUNT(*) > 0)", GetType(Boolean))
                Case Aggregate.Sum : Return New SqlExpr("SUM(" & inner.Sql & ")", inner.ClrType, inner.Member)
                Case Aggregate.Max : Return New SqlExpr("MAX(" & inner.Sql & ")", inner.ClrType, inner.Member)
                Case Aggregate.Min : Return New SqlExpr("MIN(" & inner.Sql & ")", inner.ClrType, inner.Member)
                Case Aggregate.Avg : Return New SqlExpr("AVG(" & inner.Sql & ")", GetType(Decimal))
            End Select
            Throw New NotSupportedException("Aggregate " & type.ToString() & " has no SQL form")
        End Function

        ''' <summary>A property path: reference steps become LEFT JOINs; the last step is a column.</summary>
        Public Function ResolvePath(ByVal path As String, ByVal scope As SqlScope) As SqlExpr
            Dim parts As String() = path.Split("."c)
            Dim ci As XPClassInfo = scope.ClassInfo
            Dim [alias] As String = scope.Alias
            Dim prefix As String = ""
            For i As Integer = 0 To parts.Length - 1
                Dim suffix As String = Nothing
                Dim part As String = DevExpress.Data.Filtering.Helpers.ExpressionEvaluator.SplitPathStep(parts(i), suffix)
                Dim asKey As Boolean = suffix <> ""
                Dim isLast As Boolean = i = parts.Length - 1
                If String.Equals(part, "This", StringComparison.OrdinalIgnoreCase) AndAlso ci.KeyColumns.Count = 1 Then
                    If isLast Then Return New SqlExpr([alias] & "." & SqliteDataStore.Quote(ci.KeyColumns(0).Name), ci.ClassType)
                    Continue For
                End If
                Dim m As XPMemberInfo = ci.FindMember(part)
                If m Is Nothing Then Throw New NotSupportedException("No member " & part & " on " & ci.ClassType.Name)
                If m.IsStruct AndAlso Not isLast Then
                    Dim subName As String = parts(i + 1)
                    Dim col As XPColumn = ci.Columns.FirstOrDefault(Function(c) c.Member Is m AndAlso String.Equals(c.SubProperty.Name, subName, StringComparison.OrdinalIgnoreCase))
                    If col Is Nothing OrElse i + 1 <> parts.Length - 1 Then Throw New NotSupportedException("Bad struct path " & path)
                    Return New SqlExpr([alias] & "." & SqliteDataStore.Quote(col.Name), col.StorageType)
                End If
                If Not m.IsPersistent OrElse m.IsStruct Then Throw New NotSupportedException("Member " & part & " is not stored")
                If isLast Then
                    If m.IsReference Then
                        Dim keyType As Type = If(m.ReferenceType.KeyProperty?.MemberType, GetType(Integer))
                        Return New SqlExpr([alias] & "." & SqliteDataStore.Quote(m.MappingField), If(asKey, keyType, m.MemberType), m)
                    End If
                    Return New SqlExpr([alias] & "." & SqliteDataStore.Quote(m.MappingField), m.MemberType, m)
                End If
                If Not m.IsReference Then Throw New NotSupportedException("Member " & part & " is not a reference")
                Dim refInfo As XPClassInfo = m.ReferenceType
                ' A reference step to a class with a compound key throws here. XPO maps such a
                ' reference to one column per key part and joins on all of them.
                If refInfo.KeyColumns.Count <> 1 Then Throw New NotSupportedException("Reference with compound key: " & part)
                _store.EnsureSchema(refInfo)
                prefix &= part & "."
                Dim joinAlias As String = Nothing
                If Not scope.JoinAliases.TryGetValue(prefix, joinAlias) Then
                    joinAlias = NewAlias()
                    scope.JoinAliases(prefix) = joinAlias
                    scope.Joins.Add("LEFT JOIN " & SqliteDataStore.Quote(refInfo.TableName) & " " & joinAlias & " ON " & joinAlias & "." &
                                    SqliteDataStore.Quote(refInfo.KeyColumns(0).Name) & " = " & [alias] & "." & SqliteDataStore.Quote(m.MappingField))
                End If
                [alias] = joinAlias
                ci = refInfo
            Next
            Throw New NotSupportedException("Empty path")
        End Function
    End Class

End Namespace
