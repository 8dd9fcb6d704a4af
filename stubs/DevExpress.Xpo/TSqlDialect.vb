' Stand-in for the SQL Server side of XPO's raw SQL (Session.ExecuteQuery/ExecuteNonQuery/ExecuteScalar): the T-SQL
' that 001's own statements use, rewritten for SQLite, and their batches (IF/BEGIN/END, DECLARE/SET, PRINT) run one
' statement at a time, conditions and variables asked of SQLite.
Imports System.Text.RegularExpressions

Namespace DevExpress.Xpo.DB

    Friend NotInheritable Class TSqlDialect
        Private Const Opt As RegexOptions = RegexOptions.IgnoreCase Or RegexOptions.Singleline

        ''' <summary>The statement in SQLite's terms; Nothing where SQLite has nothing to do (PRINT, ALTER COLUMN: its
        ''' columns take any width; constraint switches).</summary>
        Friend Shared Function Translate(ByVal sql As String) As String
            ' ALTER COLUMN, CHECK/NOCHECK CONSTRAINT and PRINT do nothing here, unlike SQL Server.
            ' A changed column type or a switched-off constraint never takes effect, and no PRINT
            ' message is produced.
            If Regex.IsMatch(sql, "^\s*(PRINT\b|ALTER\s+TABLE\s.*\b(ALTER\s+COLUMN|CHECK\s+CONSTRAINT|NOCHECK)\b)", Opt) Then Return Nothing
            Dim s As String = Regex.Replace(sql, "\[dbo\]\.|\bdbo\.", "", Opt)
            s = Regex.Replace(s, "(?<!\w)N?'(?:[^']|'')*'", Function(m) m.Value.TrimStart("N"c))
            s = Regex.Replace(s, "CAST\(\s*'([^']*)'\s+AS\s+DateTime\s*\)", Function(m) "'" & m.Groups(1).Value.Replace("T", " ") & "'", Opt)
            s = Regex.Replace(s, "\bright\s*\(([^,()]+),\s*(\d+)\s*\)", "substr($1, -$2)", Opt)
            s = Regex.Replace(s, "\bCONCAT\s*\(([^()]*)\)", Function(m) "(" & String.Join(" || ", m.Groups(1).Value.Split(","c).Select(Function(a) "ifnull(" & a.Trim() & ", '')")) & ")", Opt)
            s = Regex.Replace(s, "\bsys\.columns\s+where\s+Name\s*=\s*('[^']*')\s+and\s+Object_ID\s*=\s*Object_ID\s*\(\s*('[^']*')\s*\)", "pragma_table_info($2) WHERE name = $1 COLLATE NOCASE", Opt)
            s = Regex.Replace(s, "\bINFORMATION_SCHEMA\.(TABLES|VIEWS)\b", Function(m) "(SELECT 'dbo' AS TABLE_SCHEMA, name AS TABLE_NAME FROM sqlite_master WHERE type = '" & If(m.Groups(1).Value.ToUpperInvariant() = "TABLES", "table", "view") & "')", Opt)
            s = Regex.Replace(s, "^\s*INSERT\s+(?!INTO\b)", "INSERT INTO ", Opt)
            Dim top As Match = Regex.Match(s, "^(\s*SELECT\s+)TOP\s*\(\s*(\d+)\s*\)", Opt)
            If top.Success Then s = top.Groups(1).Value & s.Substring(top.Length).TrimEnd() & " LIMIT " & top.Groups(2).Value
            ' CREATE TABLE: an IDENTITY column is SQLite's own row key; storage options have no meaning here
            Dim identity As String = Regex.Replace(s, "(\[?\w+\]?)\s+\[?int\]?\s+IDENTITY\s*\(\s*1\s*,\s*1\s*\)\s*NOT\s+NULL", "$1 INTEGER PRIMARY KEY AUTOINCREMENT", Opt)
            If identity <> s Then s = Regex.Replace(identity, ",\s*CONSTRAINT\s+\S+\s+PRIMARY\s+KEY\s+CLUSTERED\s*\([^)]*\)", "", Opt)
            s = Regex.Replace(s, "\bWITH\s*\(\s*PAD_INDEX[^)]*\)|\bON\s+\[PRIMARY\]|\b(NON)?CLUSTERED\b", "", Opt)
            Return s
        End Function

        ''' <summary>A batch starts with IF or DECLARE.</summary>
        Friend Shared Function IsBatch(ByVal sql As String) As Boolean
            Return Regex.IsMatch(sql, "^\s*(IF|DECLARE)\b", Opt)
        End Function

        ''' <summary>Runs a batch through the store; returns the rows its statements touched.</summary>
        Friend Shared Function RunBatch(ByVal sql As String, ByVal store As SqliteDataStore) As Integer
            Dim parts As List(Of String) = SplitStatements(sql)
            Dim vars As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
            Dim i As Integer = 0
            Dim n As Integer = 0
            While i < parts.Count
                n += RunOne(parts, i, True, vars, store)
            End While
            Return n
        End Function

        Private Shared Function RunOne(ByVal parts As List(Of String), ByRef i As Integer, ByVal active As Boolean, ByVal vars As Dictionary(Of String, Object), ByVal store As SqliteDataStore) As Integer
            Dim p As String = parts(i)
            i += 1
            Dim n As Integer = 0
            Select Case Regex.Match(p, "^\w+").Value.ToUpperInvariant()
                Case "BEGIN"
                    While i < parts.Count AndAlso Not Regex.IsMatch(parts(i), "^END\b", Opt)
                        n += RunOne(parts, i, active, vars, store)
                    End While
                    i += 1
                Case "IF"
                    Dim fits As Boolean = active AndAlso Convert.ToInt64(Ask(store, "SELECT CASE WHEN " & p.Substring(2) & " THEN 1 ELSE 0 END", vars)) = 1
                    ' ELSE is not among the statement words, so there is no else branch as in
                    ' T-SQL. ELSE stays at the end of the statement before it, and a following
                    ' statement that starts with a statement word becomes a part of its own, which
                    ' runs whatever the IF found.
                    If i < parts.Count Then n = RunOne(parts, i, fits, vars, store)
                Case "DECLARE"
                    ' Only the first @variable of a DECLARE is entered, so DECLARE @a int, @b int
                    ' declares @a alone, where T-SQL declares both. A later SET @b still creates
                    ' @b in the dictionary.
                    vars(Regex.Match(p, "@\w+").Value) = Nothing
                Case "SET"
                    Dim m As Match = Regex.Match(p, "^SET\s+(@\w+)\s*=(.*)$", Opt)
                    If active Then vars(m.Groups(1).Value) = Ask(store, "SELECT " & m.Groups(2).Value, vars)
                Case Else
                    If active Then n = CInt(Ask(store, p, vars, False))
            End Select
            Return n
        End Function

        ''' <summary>A statement with the batch's variables that it names as parameters: its value, or the rows it touched.</summary>
        Private Shared Function Ask(ByVal store As SqliteDataStore, ByVal sql As String, ByVal vars As Dictionary(Of String, Object), Optional ByVal scalar As Boolean = True) As Object
            Dim used As List(Of String) = vars.Keys.Where(Function(k) Regex.IsMatch(sql, Regex.Escape(k) & "\b", Opt)).ToList()
            Dim values As List(Of Object) = used.Select(Function(k) vars(k)).ToList()
            If scalar Then Return store.ExecuteScalar(sql, used, values)
            Return store.ExecuteNonQuery(sql, used, values)
        End Function

        ''' <summary>Cuts a batch before each statement word at the outer level (outside brackets, quotes and parentheses).</summary>
        Private Shared Function SplitStatements(ByVal sql As String) As List(Of String)
            Dim parts As New List(Of String)
            Dim start As Integer = 0
            Dim depth As Integer = 0
            Dim i As Integer = 0
            While i < sql.Length
                Dim c As Char = sql(i)
                If c = "'"c OrElse c = "["c OrElse c = """"c Then
                    Dim close As Integer = sql.IndexOf(If(c = "["c, "]"c, c), i + 1)
                    i = If(close < 0, sql.Length, close + 1)
                    Continue While
                End If
                If c = "("c Then depth += 1
                If c = ")"c Then depth -= 1
                If depth = 0 AndAlso Char.IsLetter(c) AndAlso (i = 0 OrElse Not (Char.IsLetterOrDigit(sql(i - 1)) OrElse "_@#.".IndexOf(sql(i - 1)) >= 0)) Then
                    Dim m As Match = Regex.Match(sql.Substring(i), "^(IF|BEGIN|END|DECLARE|SET(?=\s*@)|PRINT|INSERT|UPDATE|DELETE|ALTER(?=\s+TABLE)|CREATE|DROP)\b", Opt)
                    If m.Success AndAlso i > start Then
                        If sql.Substring(start, i - start).Trim().Length > 0 Then parts.Add(sql.Substring(start, i - start).Trim())
                        start = i
                    End If
                    While i < sql.Length AndAlso (Char.IsLetterOrDigit(sql(i)) OrElse sql(i) = "_"c)
                        i += 1
                    End While
                    Continue While
                End If
                i += 1
            End While
            If sql.Substring(start).Trim().Length > 0 Then parts.Add(sql.Substring(start).Trim())
            Return parts
        End Function
    End Class

End Namespace
