' Stand-in for the criteria language parser of DevExpress.Data.Filtering (CriteriaOperator.Parse):
' reads the criteria strings 001 writes into an operator tree.
Imports System.Globalization
Imports System.Text

Namespace DevExpress.Data.Filtering.Exceptions
    Public Class CriteriaParserException
        Inherits Exception
        Public Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub
    End Class
End Namespace

Namespace DevExpress.Data.Filtering

    Friend Class CriteriaParser
        Private Enum TokKind
            [End]
            Number
            Str
            [Date]
            Ident
            Prop
            Param
            Sym
        End Enum

        Private Structure Token
            Public Kind As TokKind
            Public Text As String
            Public Value As Object
            Public Pos As Integer
        End Structure

        Private ReadOnly _text As String
        Private ReadOnly _params As Object()
        Private _paramIndex As Integer
        Private ReadOnly _tokens As New List(Of Token)
        Private _pos As Integer

        Public Sub New(ByVal text As String, ByVal params As Object())
            _text = If(text, "")
            _params = If(params, New Object() {})
        End Sub

        Public Function ParseCriteria() As CriteriaOperator
            If _text.Trim().Length = 0 Then Return Nothing
            Tokenize()
            Dim result As CriteriaOperator = ParseOr()
            If Peek().Kind <> TokKind.End Then Fail("unexpected '" & Peek().Text & "'")
            Return result
        End Function

        Private Sub Fail(ByVal what As String)
            Dim p As Integer = If(_pos < _tokens.Count, _tokens(_pos).Pos, _text.Length)
            Throw New Exceptions.CriteriaParserException("Criteria parse error at " & p & ": " & what & " in """ & _text & """")
        End Sub

#Region "Tokens"
        Private Sub Tokenize()
            Dim i As Integer = 0
            Dim n As Integer = _text.Length
            While i < n
                Dim c As Char = _text(i)
                If Char.IsWhiteSpace(c) Then
                    i += 1
                    Continue While
                End If
                Dim t As New Token With {.Pos = i}
                If c = "'"c Then
                    Dim sb As New StringBuilder
                    i += 1
                    Dim closed As Boolean = False
                    While i < n
                        If _text(i) = "'"c Then
                            If i + 1 < n AndAlso _text(i + 1) = "'"c Then
                                sb.Append("'"c)
                                i += 2
                                Continue While
                            End If
                            closed = True
                            i += 1
                            Exit While
                        End If
                        sb.Append(_text(i))
                        i += 1
                    End While
                    If Not closed Then Throw New Exceptions.CriteriaParserException("Unterminated string at " & t.Pos & " in """ & _text & """")
                    t.Kind = TokKind.Str
                    t.Value = sb.ToString()
                    t.Text = t.Value.ToString()
                ElseIf c = "#"c Then
                    Dim j As Integer = _text.IndexOf("#"c, i + 1)
                    If j < 0 Then Throw New Exceptions.CriteriaParserException("Unterminated date at " & i & " in """ & _text & """")
                    Dim s As String = _text.Substring(i + 1, j - i - 1)
                    Dim d As Date
                    If Not Date.TryParse(s, CultureInfo.InvariantCulture, DateTimeStyles.None, d) Then
                        Throw New Exceptions.CriteriaParserException("Bad date '" & s & "' in """ & _text & """")
                    End If
                    t.Kind = TokKind.Date
                    t.Value = d
                    t.Text = s
                    i = j + 1
                ElseIf c = "["c Then
                    ' the matching ]: a collection condition may hold [properties] and 'strings'
                    Dim j As Integer = i + 1
                    Dim depth As Integer = 1
                    Dim quoted As Boolean = False
                    While j < n
                        Dim cj As Char = _text(j)
                        If cj = "'"c Then
                            quoted = Not quoted
                        ElseIf Not quoted AndAlso cj = "["c Then
                            depth += 1
                        ElseIf Not quoted AndAlso cj = "]"c Then
                            depth -= 1
                            If depth = 0 Then Exit While
                        End If
                        j += 1
                    End While
                    If j >= n Then Throw New Exceptions.CriteriaParserException("Unterminated [ at " & i & " in """ & _text & """")
                    t.Kind = TokKind.Prop
                    ' The bracketed text always becomes a property name, so a join such as
                    ' [<ClassName>][condition] yields an OperandProperty named with the angle
                    ' brackets in this stub, whereas DevExpress parses that form into a
                    ' JoinOperand.
                    t.Text = _text.Substring(i + 1, j - i - 1).Trim()
                    i = j + 1
                ElseIf Char.IsDigit(c) OrElse (c = "."c AndAlso i + 1 < n AndAlso Char.IsDigit(_text(i + 1))) Then
                    Dim j As Integer = i
                    While j < n AndAlso (Char.IsDigit(_text(j)) OrElse _text(j) = "."c)
                        j += 1
                    End While
                    Dim s As String = _text.Substring(i, j - i)
                    Dim suffix As Char = If(j < n, Char.ToLowerInvariant(_text(j)), " "c)
                    If suffix = "m"c Then
                        t.Value = Decimal.Parse(s, CultureInfo.InvariantCulture)
                        j += 1
                    ElseIf suffix = "f"c Then
                        t.Value = Single.Parse(s, CultureInfo.InvariantCulture)
                        j += 1
                    ElseIf suffix = "l"c Then
                        t.Value = Long.Parse(s, CultureInfo.InvariantCulture)
                        j += 1
                    ElseIf s.Contains(".") Then
                        t.Value = Double.Parse(s, CultureInfo.InvariantCulture)
                    Else
                        Dim iv As Integer
                        If Integer.TryParse(s, NumberStyles.None, CultureInfo.InvariantCulture, iv) Then
                            t.Value = iv
                        Else
                            t.Value = Long.Parse(s, CultureInfo.InvariantCulture)
                        End If
                    End If
                    If j < n AndAlso (Char.IsLetter(_text(j)) OrElse _text(j) = "_"c) Then
                        Throw New Exceptions.CriteriaParserException("Bad number at " & i & " in """ & _text & """")
                    End If
                    t.Kind = TokKind.Number
                    t.Text = s
                    i = j
                ElseIf Char.IsLetter(c) OrElse c = "_"c Then
                    Dim j As Integer = i
                    While j < n AndAlso (Char.IsLetterOrDigit(_text(j)) OrElse _text(j) = "_"c OrElse _text(j) = "!"c OrElse
                                         (_text(j) = "."c AndAlso j + 1 < n AndAlso (Char.IsLetter(_text(j + 1)) OrElse _text(j + 1) = "_"c)))
                        j += 1
                    End While
                    t.Kind = TokKind.Ident
                    t.Text = _text.Substring(i, j - i)
                    i = j
                ElseIf c = "?"c Then
                    t.Kind = TokKind.Param
                    t.Text = "?"
                    i += 1
                Else
                    Dim two As String = If(i + 1 < n, _text.Substring(i, 2), "")
                    If two = "==" OrElse two = "<>" OrElse two = "!=" OrElse two = "<=" OrElse two = ">=" OrElse two = "&&" OrElse two = "||" Then
                        t.Text = two
                        i += 2
                    ElseIf "=<>+-*/%(),.!&|^~".IndexOf(c) >= 0 Then
                        t.Text = c.ToString()
                        i += 1
                    Else
                        Throw New Exceptions.CriteriaParserException("Unexpected character '" & c & "' at " & i & " in """ & _text & """")
                    End If
                    t.Kind = TokKind.Sym
                End If
                _tokens.Add(t)
            End While
            _tokens.Add(New Token With {.Kind = TokKind.End, .Text = "<end>", .Pos = n})
        End Sub

        Private Function Peek(Optional ByVal ahead As Integer = 0) As Token
            Return _tokens(Math.Min(_pos + ahead, _tokens.Count - 1))
        End Function

        Private Function NextTok() As Token
            Dim t As Token = Peek()
            If _pos < _tokens.Count - 1 Then _pos += 1
            Return t
        End Function

        Private Function IsSym(ByVal s As String, Optional ByVal ahead As Integer = 0) As Boolean
            Dim t As Token = Peek(ahead)
            Return t.Kind = TokKind.Sym AndAlso t.Text = s
        End Function

        Private Function IsWord(ByVal w As String, Optional ByVal ahead As Integer = 0) As Boolean
            Dim t As Token = Peek(ahead)
            Return t.Kind = TokKind.Ident AndAlso String.Equals(t.Text, w, StringComparison.OrdinalIgnoreCase)
        End Function

        Private Sub Expect(ByVal s As String)
            If Not IsSym(s) Then Fail("'" & s & "' expected, found '" & Peek().Text & "'")
            NextTok()
        End Sub
#End Region

#Region "Grammar"
        Private Function ParseOr() As CriteriaOperator
            Dim left As CriteriaOperator = ParseAnd()
            While IsWord("or") OrElse IsSym("||")
                NextTok()
                left = CriteriaOperator.Combine(GroupOperatorType.Or, {left, ParseAnd()})
            End While
            Return left
        End Function

        Private Function ParseAnd() As CriteriaOperator
            Dim left As CriteriaOperator = ParseNot()
            While IsWord("and") OrElse IsSym("&&")
                NextTok()
                left = CriteriaOperator.Combine(GroupOperatorType.And, {left, ParseNot()})
            End While
            Return left
        End Function

        Private Function ParseNot() As CriteriaOperator
            If IsWord("not") OrElse IsSym("!") Then
                NextTok()
                Return New NotOperator(ParseNot())
            End If
            Return ParseComparison()
        End Function

        Private Function ParseComparison() As CriteriaOperator
            Dim left As CriteriaOperator = ParseAdditive()
            Dim t As Token = Peek()
            If t.Kind = TokKind.Sym Then
                Dim type As BinaryOperatorType
                Select Case t.Text
                    Case "=", "==" : type = BinaryOperatorType.Equal
                    Case "<>", "!=" : type = BinaryOperatorType.NotEqual
                    Case "<" : type = BinaryOperatorType.Less
                    Case ">" : type = BinaryOperatorType.Greater
                    Case "<=" : type = BinaryOperatorType.LessOrEqual
                    Case ">=" : type = BinaryOperatorType.GreaterOrEqual
                    Case Else : Return left
                End Select
                NextTok()
                Return New BinaryOperator(left, ParseAdditive(), type)
            End If
            If IsWord("like") Then
                NextTok()
                Return New BinaryOperator(left, ParseAdditive(), BinaryOperatorType.Like)
            End If
            If IsWord("is") Then
                NextTok()
                Dim negate As Boolean = False
                If IsWord("not") Then
                    NextTok()
                    negate = True
                End If
                If Not IsWord("null") Then Fail("Null expected after Is")
                NextTok()
                Dim n As CriteriaOperator = New NullOperator(left)
                Return If(negate, New NotOperator(n), n)
            End If
            If IsWord("not") AndAlso (IsWord("in", 1) OrElse IsWord("like", 1) OrElse IsWord("between", 1)) Then
                NextTok()
                Return New NotOperator(ParseComparisonTail(left))
            End If
            If IsWord("in") OrElse IsWord("between") Then Return ParseComparisonTail(left)
            Return left
        End Function

        Private Function ParseComparisonTail(ByVal left As CriteriaOperator) As CriteriaOperator
            If IsWord("like") Then
                NextTok()
                Return New BinaryOperator(left, ParseAdditive(), BinaryOperatorType.Like)
            End If
            If IsWord("in") Then
                NextTok()
                Return New InOperator(left, ParseList(AddressOf ParseAdditive).ToArray())
            End If
            NextTok() ' between
            Expect("(")
            Dim b As CriteriaOperator = ParseAdditive()
            Expect(",")
            Dim e As CriteriaOperator = ParseAdditive()
            Expect(")")
            Return New BetweenOperator(left, b, e)
        End Function

        Private Function ParseAdditive() As CriteriaOperator
            Dim left As CriteriaOperator = ParseMultiplicative()
            While IsSym("+") OrElse IsSym("-")
                Dim type As BinaryOperatorType = If(NextTok().Text = "+", BinaryOperatorType.Plus, BinaryOperatorType.Minus)
                left = New BinaryOperator(left, ParseMultiplicative(), type)
            End While
            Return left
        End Function

        Private Function ParseMultiplicative() As CriteriaOperator
            Dim left As CriteriaOperator = ParseUnary()
            ' The tokenizer accepts &, | and ^, but no grammar rule consumes them, so they end in
            ' an "unexpected" error in this stub. DevExpress parses them as the BitwiseAnd,
            ' BitwiseOr and BitwiseXor binary operators, and reads ^ as the parent reference
            ' inside a collection condition.
            While IsSym("*") OrElse IsSym("/") OrElse IsSym("%")
                Dim s As String = NextTok().Text
                Dim type As BinaryOperatorType = If(s = "*", BinaryOperatorType.Multiply, If(s = "/", BinaryOperatorType.Divide, BinaryOperatorType.Modulo))
                left = New BinaryOperator(left, ParseUnary(), type)
            End While
            Return left
        End Function

        Private Function ParseUnary() As CriteriaOperator
            If IsSym("-") Then
                NextTok()
                Dim operand As CriteriaOperator = ParseUnary()
                Dim v As OperandValue = TryCast(operand, OperandValue)
                If v IsNot Nothing AndAlso TypeOf v.Value Is IConvertible AndAlso Not TypeOf v.Value Is String Then
                    Select Case True
                        Case TypeOf v.Value Is Integer : v.Value = -CInt(v.Value)
                        Case TypeOf v.Value Is Long : v.Value = -CLng(v.Value)
                        Case TypeOf v.Value Is Decimal : v.Value = -CDec(v.Value)
                        Case TypeOf v.Value Is Double : v.Value = -CDbl(v.Value)
                        Case TypeOf v.Value Is Single : v.Value = -CSng(v.Value)
                        Case Else : Return New UnaryOperator(UnaryOperatorType.Minus, operand)
                    End Select
                    Return v
                End If
                Return New UnaryOperator(UnaryOperatorType.Minus, operand)
            End If
            If IsSym("+") Then
                NextTok()
                Return ParseUnary()
            End If
            If IsSym("~") Then
                NextTok()
                Return New UnaryOperator(UnaryOperatorType.BitwiseNot, ParseUnary())
            End If
            Return ParsePrimary()
        End Function

        Private Function ParsePrimary() As CriteriaOperator
            Dim t As Token = NextTok()
            Select Case t.Kind
                Case TokKind.Number, TokKind.Str, TokKind.Date
                    Return New OperandValue(t.Value)
                Case TokKind.Param
                    If _paramIndex >= _params.Length Then Fail("missing value for parameter " & (_paramIndex + 1))
                    _paramIndex += 1
                    Return New OperandParameter(_params(_paramIndex - 1))
                Case TokKind.Prop
                    Dim path As String = t.Text
                    ' [ref].[prop] navigation
                    While IsSym(".") AndAlso Peek(1).Kind = TokKind.Prop
                        NextTok()
                        path &= "." & NextTok().Text
                    End While
                    Return ParsePropertyTail(path)
                Case TokKind.Sym
                    If t.Text = "(" Then
                        Dim inner As CriteriaOperator = ParseOr()
                        Expect(")")
                        Return inner
                    End If
                Case TokKind.Ident
                    Select Case t.Text.ToLowerInvariant()
                        Case "true" : Return New OperandValue(True)
                        Case "false" : Return New OperandValue(False)
                        Case "null" : Return New OperandValue(Nothing)
                    End Select
                    If IsSym("(") Then Return ParseFunction(t.Text)
                    If IsReservedWord(t.Text) Then Fail("unexpected '" & t.Text & "'")
                    Return ParsePropertyTail(t.Text)
            End Select
            _pos -= 1
            Fail("unexpected '" & t.Text & "'")
            Return Nothing
        End Function

        Private Shared Function IsReservedWord(ByVal w As String) As Boolean
            Select Case w.ToLowerInvariant()
                Case "and", "or", "not", "like", "in", "is", "between"
                    Return True
            End Select
            Return False
        End Function

        ''' <summary>A property, or a collection followed by [condition] and an aggregate.</summary>
        Private Function ParsePropertyTail(ByVal path As String) As CriteriaOperator
            If Peek().Kind = TokKind.Prop Then
                ' Coll[condition]: the bracket is a condition, parsed from its own text
                Dim condText As String = NextTok().Text
                Dim inner As New CriteriaParser(condText, _params.Skip(_paramIndex).ToArray())
                Dim cond As CriteriaOperator = inner.ParseCriteria()
                _paramIndex += inner._paramIndex
                Return ParseAggregateTail(New OperandProperty(path), cond, True)
            End If
            ' Coll.Count written without a condition
            Dim dot As Integer = path.LastIndexOf("."c)
            If dot > 0 Then
                Dim last As String = path.Substring(dot + 1)
                Dim agg As Aggregate
                If [Enum].TryParse(last, True, agg) AndAlso Not last.Equals("Single", StringComparison.OrdinalIgnoreCase) Then
                    Return ParseAggregateCall(New OperandProperty(path.Substring(0, dot)), Nothing, agg)
                End If
            End If
            Return New OperandProperty(path)
        End Function

        Private Function ParseAggregateTail(ByVal coll As OperandProperty, ByVal cond As CriteriaOperator, ByVal required As Boolean) As CriteriaOperator
            If Not IsSym(".") Then
                If required Then Fail("aggregate expected after collection condition")
                Return coll
            End If
            NextTok()
            Dim nameTok As Token = NextTok()
            Dim agg As Aggregate
            If nameTok.Kind <> TokKind.Ident OrElse Not [Enum].TryParse(nameTok.Text, True, agg) Then Fail("aggregate expected, found '" & nameTok.Text & "'")
            Return ParseAggregateCall(coll, cond, agg)
        End Function

        Private Function ParseAggregateCall(ByVal coll As OperandProperty, ByVal cond As CriteriaOperator, ByVal agg As Aggregate) As CriteriaOperator
            Dim expr As CriteriaOperator = Nothing
            If IsSym("(") Then
                NextTok()
                If Not IsSym(")") Then expr = ParseOr()
                Expect(")")
            ElseIf agg <> Aggregate.Count AndAlso agg <> Aggregate.Exists Then
                Fail("expression expected for " & agg.ToString())
            End If
            Return New AggregateOperand(coll, expr, agg, cond)
        End Function

        ''' <summary>Reads a parenthesised, comma-separated list, each item with the given reader.</summary>
        Private Function ParseList(ByVal parseItem As Func(Of CriteriaOperator)) As List(Of CriteriaOperator)
            Expect("(")
            Dim items As New List(Of CriteriaOperator)
            If Not IsSym(")") Then
                Do
                    items.Add(parseItem())
                    If Not IsSym(",") Then Exit Do
                    NextTok()
                Loop
            End If
            Expect(")")
            Return items
        End Function

        Private Function ParseFunction(ByVal name As String) As CriteriaOperator
            Dim args As List(Of CriteriaOperator) = ParseList(AddressOf ParseOr)
            Dim agg As Aggregate
            If [Enum].TryParse(name, True, agg) AndAlso agg <> Aggregate.Exists AndAlso agg <> Aggregate.Single Then
                If args.Count > 1 OrElse (args.Count = 0 AndAlso agg <> Aggregate.Count) Then Fail(name & " takes one argument")
                Return New AggregateOperand(Nothing, If(args.Count = 1, args(0), Nothing), agg, Nothing)
            End If
            Dim f As FunctionOperatorType
            If Not [Enum].TryParse(name, True, f) OrElse f = FunctionOperatorType.Custom Then
                Return New FunctionOperator(name, args.ToArray())
            End If
            Dim fo As New FunctionOperator(f, args.ToArray())
            Return fo
        End Function
#End Region
    End Class

End Namespace
