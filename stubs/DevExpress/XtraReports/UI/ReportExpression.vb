' Stands in for the expression engine of DevExpress XtraReports (DevExpress.XtraReports.UI): evaluates the
' expressions of calculated fields and expression bindings (plain stand-in written from the program's calls).
Imports System.Globalization

Namespace DevExpress.XtraReports.UI

    ''' <summary>
    ''' Evaluates report expressions: [field] and [a].[b] paths, ?Param and [Parameters.Param],
    ''' literals ('text', numbers, #date#, True, False, Null), + - * / %, comparisons, Not/And/Or,
    ''' and the functions Iif, IsNull, IsNullOrEmpty, Concat, Trim, Upper, Lower, Len, Substring,
    ''' ToStr, FormatString, Round, Abs, Today, Now, LocalDateTimeToday.
    ''' </summary>
    Friend Class ReportExpression

        Private ReadOnly _text As String
        Private _pos As Integer
        Private ReadOnly _field As Func(Of String, Object)
        Private ReadOnly _param As Func(Of String, Object)

        Private Sub New(text As String, field As Func(Of String, Object), param As Func(Of String, Object))
            _text = If(text, "")
            _field = field
            _param = param
        End Sub

        Public Shared Function Evaluate(text As String, field As Func(Of String, Object), param As Func(Of String, Object)) As Object
            If String.IsNullOrWhiteSpace(text) Then Return Nothing
            Dim e As New ReportExpression(text, field, param)
            Dim v = e.ParseOr()
            e.SkipWs()
            If e._pos < e._text.Length Then Throw New FormatException("Unexpected '" & e._text.Substring(e._pos) & "' in expression " & text)
            Return v
        End Function

        Private Sub SkipWs()
            While _pos < _text.Length AndAlso Char.IsWhiteSpace(_text(_pos))
                _pos += 1
            End While
        End Sub

        Private Function Peek(s As String) As Boolean
            SkipWs()
            Return String.Compare(_text, _pos, s, 0, s.Length, StringComparison.OrdinalIgnoreCase) = 0
        End Function

        Private Function PeekWord(w As String) As Boolean
            If Not Peek(w) Then Return False
            Dim after = _pos + w.Length
            Return after >= _text.Length OrElse Not (Char.IsLetterOrDigit(_text(after)) OrElse _text(after) = "_"c)
        End Function

        Private Function Accept(s As String) As Boolean
            If Peek(s) Then _pos += s.Length : Return True
            Return False
        End Function

        Private Function AcceptWord(w As String) As Boolean
            If PeekWord(w) Then _pos += w.Length : Return True
            Return False
        End Function

        Private Sub Expect(s As String)
            If Not Accept(s) Then Throw New FormatException("'" & s & "' expected in expression " & _text)
        End Sub

        Private Function ParseOr() As Object
            Dim left = ParseAnd()
            While AcceptWord("Or") OrElse Accept("||")
                Dim right = ParseAnd()
                left = ToBool(left) OrElse ToBool(right)
            End While
            Return left
        End Function

        Private Function ParseAnd() As Object
            Dim left = ParseNot()
            While AcceptWord("And") OrElse Accept("&&")
                Dim right = ParseNot()
                left = ToBool(left) AndAlso ToBool(right)
            End While
            Return left
        End Function

        Private Function ParseNot() As Object
            If AcceptWord("Not") Then Return Not ToBool(ParseNot())
            If Peek("!") AndAlso Not Peek("!=") Then
                _pos += 1
                Return Not ToBool(ParseNot())
            End If
            Return ParseComparison()
        End Function

        Private Function ParseComparison() As Object
            Dim left = ParseAdditive()
            For Each op In {"<>", "!=", "==", "<=", ">=", "=", "<", ">"}
                If Accept(op) Then
                    Dim right = ParseAdditive()
                    Dim c As Integer
                    If left Is Nothing OrElse right Is Nothing Then
                        If op = "=" OrElse op = "==" Then Return left Is Nothing AndAlso right Is Nothing
                        If op = "<>" OrElse op = "!=" Then Return Not (left Is Nothing AndAlso right Is Nothing)
                        Return False
                    End If
                    c = ReportDataHelper.CompareValues(left, right)
                    Select Case op
                        Case "=", "==" : Return c = 0
                        Case "<>", "!=" : Return c <> 0
                        Case "<" : Return c < 0
                        Case ">" : Return c > 0
                        Case "<=" : Return c <= 0
                        Case Else : Return c >= 0
                    End Select
                End If
            Next
            Return left
        End Function

        Private Function ParseAdditive() As Object
            Dim left = ParseMultiplicative()
            Do
                If Accept("+") Then
                    Dim right = ParseMultiplicative()
                    If TypeOf left Is String OrElse TypeOf right Is String Then
                        left = Convert.ToString(left) & Convert.ToString(right)
                    ElseIf left Is Nothing OrElse right Is Nothing Then
                        left = Nothing
                    Else
                        left = ToNumber(left) + ToNumber(right)
                    End If
                ElseIf Accept("-") Then
                    Dim right = ParseMultiplicative()
                    If left Is Nothing OrElse right Is Nothing Then left = Nothing Else left = ToNumber(left) - ToNumber(right)
                Else
                    Return left
                End If
            Loop
        End Function

        Private Function ParseMultiplicative() As Object
            Dim left = ParseUnary()
            Do
                Dim op As String = Nothing
                If Accept("*") Then
                    op = "*"
                ElseIf Accept("/") Then
                    op = "/"
                ElseIf Accept("%") Then
                    op = "%"
                Else
                    Return left
                End If
                Dim right = ParseUnary()
                If left Is Nothing OrElse right Is Nothing Then
                    left = Nothing
                ElseIf op = "*" Then
                    left = ToNumber(left) * ToNumber(right)
                ElseIf op = "/" Then
                    left = ToNumber(left) / ToNumber(right)
                Else
                    left = ToNumber(left) Mod ToNumber(right)
                End If
            Loop
        End Function

        Private Function ParseUnary() As Object
            If Accept("-") Then
                Dim v = ParseUnary()
                If v Is Nothing Then Return Nothing
                Return -ToNumber(v)
            End If
            Return ParsePrimary()
        End Function

        Private Function ParsePrimary() As Object
            SkipWs()
            If _pos >= _text.Length Then Throw New FormatException("Incomplete expression " & _text)
            Dim ch = _text(_pos)
            If ch = "("c Then
                _pos += 1
                Dim v = ParseOr()
                Expect(")")
                Return v
            End If
            If ch = "'"c Then Return ReadString()
            If ch = "#"c Then
                Dim endPos = _text.IndexOf("#"c, _pos + 1)
                Dim s = _text.Substring(_pos + 1, endPos - _pos - 1)
                _pos = endPos + 1
                Return DateTime.Parse(s, CultureInfo.InvariantCulture)
            End If
            If Char.IsDigit(ch) OrElse (ch = "."c AndAlso _pos + 1 < _text.Length AndAlso Char.IsDigit(_text(_pos + 1))) Then Return ReadNumber()
            If ch = "?"c Then
                _pos += 1
                Return _param(ReadIdentifier())
            End If
            If ch = "["c Then Return ReadFieldPath()
            Dim name = ReadIdentifier()
            If name.Length = 0 Then Throw New FormatException("Unexpected '" & ch & "' in expression " & _text)
            Select Case name.ToLowerInvariant()
                Case "true" : Return True
                Case "false" : Return False
                Case "null", "nothing" : Return Nothing
            End Select
            If Accept("(") Then
                Dim args As New List(Of Object)
                If Not Accept(")") Then
                    Do
                        args.Add(ParseOr())
                    Loop While Accept(",")
                    Expect(")")
                End If
                Return CallFunction(name, args)
            End If
            ' A bare identifier names a field, as [name] does.
            Return _field(name)
        End Function

        Private Function ReadFieldPath() As Object
            Dim parts As New List(Of String)
            Do
                Expect("[")
                Dim endPos = _text.IndexOf("]"c, _pos)
                If endPos < 0 Then Throw New FormatException("']' expected in expression " & _text)
                parts.Add(_text.Substring(_pos, endPos - _pos))
                _pos = endPos + 1
            Loop While _pos < _text.Length AndAlso _text(_pos) = "."c AndAlso _pos + 1 < _text.Length AndAlso _text(_pos + 1) = "["c AndAlso Accept(".")
            Dim path = String.Join(".", parts)
            If path.StartsWith("Parameters.", StringComparison.OrdinalIgnoreCase) Then Return _param(path.Substring("Parameters.".Length))
            Return _field(path)
        End Function

        Private Function ReadIdentifier() As String
            SkipWs()
            Dim start = _pos
            While _pos < _text.Length AndAlso (Char.IsLetterOrDigit(_text(_pos)) OrElse _text(_pos) = "_"c OrElse _text(_pos) = "."c)
                _pos += 1
            End While
            Return _text.Substring(start, _pos - start)
        End Function

        Private Function ReadString() As String
            Dim sb As New Text.StringBuilder()
            _pos += 1
            While _pos < _text.Length
                If _text(_pos) = "'"c Then
                    If _pos + 1 < _text.Length AndAlso _text(_pos + 1) = "'"c Then
                        sb.Append("'"c) : _pos += 2 : Continue While
                    End If
                    _pos += 1
                    Return sb.ToString()
                End If
                sb.Append(_text(_pos))
                _pos += 1
            End While
            Throw New FormatException("Unclosed string in expression " & _text)
        End Function

        Private Function ReadNumber() As Object
            Dim start = _pos
            While _pos < _text.Length AndAlso (Char.IsDigit(_text(_pos)) OrElse _text(_pos) = "."c)
                _pos += 1
            End While
            Dim s = _text.Substring(start, _pos - start)
            If _pos < _text.Length AndAlso "mMdDfF".IndexOf(_text(_pos)) >= 0 Then _pos += 1
            ' A number with a point always becomes a Decimal here, and an m or f suffix read just
            ' before is ignored, whereas the DevExpress criteria language reads 1.5 as a Double
            ' and uses the suffix to pick Decimal or Single.
            If s.Contains(".") Then Return Decimal.Parse(s, CultureInfo.InvariantCulture)
            Return Integer.Parse(s, CultureInfo.InvariantCulture)
        End Function

        Private Function CallFunction(name As String, args As List(Of Object)) As Object
            Select Case name.ToLowerInvariant()
                Case "iif"
                    Dim i = 0
                    While i + 1 < args.Count
                        If ToBool(args(i)) Then Return args(i + 1)
                        i += 2
                    End While
                    Return If(i < args.Count, args(i), Nothing)
                Case "isnull"
                    If args.Count = 1 Then Return args(0) Is Nothing
                    Return If(args(0), args(1))
                Case "isnullorempty"
                    Return args(0) Is Nothing OrElse Convert.ToString(args(0)).Length = 0
                Case "concat"
                    Return String.Concat(args.Select(Function(a) Convert.ToString(a)))
                Case "trim"
                    Return Convert.ToString(args(0)).Trim()
                Case "upper"
                    Return Convert.ToString(args(0)).ToUpper()
                Case "lower"
                    Return Convert.ToString(args(0)).ToLower()
                Case "len"
                    Return Convert.ToString(args(0)).Length
                Case "substring"
                    Dim s = Convert.ToString(args(0))
                    Dim start = Math.Min(CInt(args(1)), s.Length)
                    If args.Count > 2 Then Return s.Substring(start, Math.Min(CInt(args(2)), s.Length - start))
                    Return s.Substring(start)
                Case "tostr"
                    Return Convert.ToString(args(0))
                Case "formatstring"
                    Return String.Format(Convert.ToString(args(0)), args.Skip(1).ToArray())
                Case "round"
                    Return Math.Round(ToNumber(args(0)), If(args.Count > 1, CInt(args(1)), 0))
                Case "abs"
                    Return Math.Abs(ToNumber(args(0)))
                Case "today", "localdatetimetoday"
                    Return DateTime.Today
                Case "now"
                    Return DateTime.Now
                ' Any function not listed above throws NotSupportedException here, whereas the
                ' DevExpress criteria language also offers many more, such as StartsWith,
                ' Contains, AddDays or GetYear, so an expression that runs in XtraReports can fail
                ' in this stub.
                Case Else
                    Throw New NotSupportedException("Function " & name & " is not supported in report expressions")
            End Select
        End Function

        Private Shared Function ToBool(v As Object) As Boolean
            If v Is Nothing Then Return False
            If TypeOf v Is Boolean Then Return CBool(v)
            If ReportDataHelper.IsNumber(v) Then Return Convert.ToDecimal(v) <> 0
            Return Boolean.Parse(Convert.ToString(v))
        End Function

        Private Shared Function ToNumber(v As Object) As Decimal
            If v Is Nothing Then Return 0
            If TypeOf v Is Boolean Then Return If(CBool(v), 1D, 0D)
            Return Convert.ToDecimal(v)
        End Function

    End Class

End Namespace
