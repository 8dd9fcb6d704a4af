' Stand-in for the XPO data store layer (DevExpress.Xpo.DB): connection providers, schema creation,
' raw SQL results and store exceptions, kept in SQLite through Mono.Data.Sqlite.
Imports System.Globalization
Imports Mono.Data.Sqlite
Imports DevExpress.Xpo.Metadata

Namespace DevExpress.Xpo.DB

    Public Enum AutoCreateOption
        DatabaseAndSchema
        SchemaOnly
        None
        SchemaAlreadyExists
    End Enum

    Public Enum SortingDirection
        Ascending
        Descending
    End Enum

    ''' <summary>
    ''' The real IDataStore also declares UpdateSchema, SelectData and ModifyData. This stub exposes
    ''' only AutoCreateOption, and SqliteDataStore does its work through its own Public and Friend
    ''' methods instead.
    ''' </summary>
    Public Interface IDataStore
        ReadOnly Property AutoCreateOption As AutoCreateOption
    End Interface

    Public Class SelectStatementResultRow
        Public ReadOnly Property Values As Object()
        Public Sub New(ByVal values As Object())
            Me.Values = values
        End Sub
    End Class

    Public Class SelectStatementResult
        Public ReadOnly Property Rows As SelectStatementResultRow()
        Public Sub New(ByVal rows As SelectStatementResultRow())
            Me.Rows = rows
        End Sub
    End Class

    Public Class SelectedData
        Public ReadOnly Property ResultSet As SelectStatementResult()
        Public Sub New(ByVal ParamArray resultSet As SelectStatementResult())
            Me.ResultSet = resultSet
        End Sub
    End Class

    ''' <summary>Parameters of a raw SQL statement, named @p0, @p1... in their order.</summary>
    Public Class QueryParameterCollection
        Inherits List(Of DevExpress.Data.Filtering.OperandValue)
        Public Sub New()
        End Sub
        Public Sub New(ByVal ParamArray parameters As DevExpress.Data.Filtering.OperandValue())
            AddRange(parameters)
        End Sub
    End Class

    ''' <summary>The SQLite store behind a data layer: one open connection, shared under a lock.</summary>
    Public Class SqliteDataStore
        Implements IDataStore, IDisposable

        Private ReadOnly _connection As SqliteConnection
        Private ReadOnly _ensured As New HashSet(Of Type)
        Friend ReadOnly SyncRoot As New Object
        Friend Transaction As SqliteTransaction

        Public ReadOnly Property AutoCreateOption As AutoCreateOption Implements IDataStore.AutoCreateOption

        Public Sub New(ByVal connectionString As String, ByVal autoCreateOption As AutoCreateOption)
            Me.AutoCreateOption = autoCreateOption
            _connection = New SqliteConnection(ToSqliteConnectionString(connectionString))
            _connection.Open()
        End Sub

        ''' <summary>Keeps the Data Source of an XPO connection string (XpoProvider=SQLite;Data Source=file).</summary>
        Friend Shared Function ToSqliteConnectionString(ByVal xpoConnectionString As String) As String
            Dim b As New Common.DbConnectionStringBuilder()
            b.ConnectionString = If(xpoConnectionString, "")
            Dim provider As String = If(b.ContainsKey("XpoProvider"), CStr(b("XpoProvider")), "SQLite")
            ' Real XPO picks one of many providers from XpoProvider, such as MSSqlServer or
            ' Postgres. This stub accepts only SQLite or a string with no XpoProvider key, and
            ' throws NotSupportedException for any other provider.
            If Not String.Equals(provider, "SQLite", StringComparison.OrdinalIgnoreCase) Then
                Throw New NotSupportedException("Only the SQLite provider is available here (XpoProvider=" & provider & ")")
            End If
            Dim source As String = Nothing
            For Each k As String In {"Data Source", "DataSource", "data source"}
                If b.ContainsKey(k) Then source = CStr(b(k))
            Next
            If String.IsNullOrEmpty(source) Then source = ":memory:"
            Return "Data Source=" & source & ";Version=3"
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            _connection.Dispose()
        End Sub

#Region "Raw SQL"
        Private Shared _classesByTable As Dictionary(Of String, Type)

        ''' <summary>Raw SQL may name the table of a class no session has used yet: its schema is made first.</summary>
        Private Sub EnsureTablesNamedIn(ByVal sql As String)
            If AutoCreateOption = AutoCreateOption.SchemaAlreadyExists OrElse AutoCreateOption = AutoCreateOption.None Then Return
            If _classesByTable Is Nothing Then
                Dim map As New Dictionary(Of String, Type)(StringComparer.OrdinalIgnoreCase)
                For Each asm As Reflection.Assembly In AppDomain.CurrentDomain.GetAssemblies()
                    If asm.IsDynamic Then Continue For
                    Dim types As Type()
                    Try
                        types = asm.GetTypes()
                    Catch ex As Reflection.ReflectionTypeLoadException
                        types = ex.Types.Where(Function(t) t IsNot Nothing).ToArray()
                    End Try
                    For Each t As Type In types
                        If t.IsClass AndAlso Not t.IsAbstract AndAlso GetType(XPBaseObject).IsAssignableFrom(t) Then
                            Dim ci As XPClassInfo = XPClassInfo.GetClassInfo(t)
                            If ci.IsPersistent AndAlso Not map.ContainsKey(ci.TableName) Then map(ci.TableName) = t
                        End If
                    Next
                Next
                _classesByTable = map
            End If
            ' names in quotes are data; a view that the SQL makes or drops is no table
            Dim named As String = Text.RegularExpressions.Regex.Replace(sql, "'[^']*'|\bVIEW\s+(\[?dbo\]?\.)?\[?\w+", "", Text.RegularExpressions.RegexOptions.IgnoreCase)
            For Each m As Text.RegularExpressions.Match In Text.RegularExpressions.Regex.Matches(named, "[A-Za-z_][A-Za-z0-9_]*")
                Dim t As Type = Nothing
                If _classesByTable.TryGetValue(m.Value, t) Then EnsureSchema(XPClassInfo.GetClassInfo(t))
            Next
        End Sub

        Friend Function CreateCommand(ByVal sql As String, ByVal names As IList(Of String), ByVal values As IList(Of Object)) As SqliteCommand
            Dim cmd As SqliteCommand = _connection.CreateCommand()
            cmd.CommandText = sql
            cmd.Transaction = Transaction
            If values IsNot Nothing Then
                For i As Integer = 0 To values.Count - 1
                    Dim name As String = If(names IsNot Nothing AndAlso i < names.Count, names(i), "p" & i)
                    If Not name.StartsWith("@") AndAlso Not name.StartsWith(":") AndAlso Not name.StartsWith("$") Then name = "@" & name
                    cmd.Parameters.Add(New SqliteParameter(name, ToDb(values(i))))
                Next
            End If
            Return cmd
        End Function

        Public Function ExecuteNonQuery(ByVal sql As String, ByVal names As IList(Of String), ByVal values As IList(Of Object)) As Integer
            ' XPO sends raw SQL to the database as written. This stub first builds the schema of
            ' each persistent class whose table name appears as a bare word in the SQL, then
            ' rewrites the text through TSqlDialect before SQLite runs it.
            EnsureTablesNamedIn(sql)
            If TSqlDialect.IsBatch(sql) Then Return TSqlDialect.RunBatch(sql, Me)
            sql = TSqlDialect.Translate(sql)
            If sql Is Nothing Then Return 0
            SyncLock SyncRoot
                Using cmd As SqliteCommand = CreateCommand(sql, names, values)
                    Return cmd.ExecuteNonQuery()
                End Using
            End SyncLock
        End Function

        Public Function ExecuteScalar(ByVal sql As String, ByVal names As IList(Of String), ByVal values As IList(Of Object)) As Object
            EnsureTablesNamedIn(sql)
            sql = TSqlDialect.Translate(sql)
            SyncLock SyncRoot
                Using cmd As SqliteCommand = CreateCommand(sql, names, values)
                    Return cmd.ExecuteScalar()
                End Using
            End SyncLock
        End Function

        Public Function ExecuteQuery(ByVal sql As String, ByVal names As IList(Of String), ByVal values As IList(Of Object)) As SelectedData
            EnsureTablesNamedIn(sql)
            Dim rows As List(Of Object()) = ReadRows(TSqlDialect.Translate(sql), names, values)
            Return New SelectedData(New SelectStatementResult(rows.Select(Function(r) New SelectStatementResultRow(r)).ToArray()))
        End Function

        ''' <summary>Reads every row of a query into memory (NULL as Nothing).</summary>
        Friend Function ReadRows(ByVal sql As String, ByVal names As IList(Of String), ByVal values As IList(Of Object)) As List(Of Object())
            Dim rows As New List(Of Object())
            SyncLock SyncRoot
                Using cmd As SqliteCommand = CreateCommand(sql, names, values)
                    Using r As SqliteDataReader = cmd.ExecuteReader()
                        While r.Read()
                            Dim row(r.FieldCount - 1) As Object
                            For i As Integer = 0 To r.FieldCount - 1
                                row(i) = ReadValue(r, i)
                            Next
                            rows.Add(row)
                        End While
                    End Using
                End Using
            End SyncLock
            Return rows
        End Function

        Private Shared Function ReadValue(ByVal r As SqliteDataReader, ByVal i As Integer) As Object
            If r.IsDBNull(i) Then Return Nothing
            Try
                Return r.GetValue(i)
            Catch ex As Exception When TypeOf ex Is FormatException OrElse TypeOf ex Is InvalidCastException OrElse TypeOf ex Is OverflowException
                Return r.GetString(i)
            End Try
        End Function

        ''' <summary>A value as SQLite keeps it: objects by key, dates as ISO text, booleans 1/0, decimals as reals.</summary>
        Friend Shared Function ToDb(ByVal value As Object) As Object
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return DBNull.Value
            Dim p As XPBaseObject = TryCast(value, XPBaseObject)
            If p IsNot Nothing Then Return ToDb(p.ClassInfo.GetKeyValue(p))
            Dim ov As DevExpress.Data.Filtering.OperandValue = TryCast(value, DevExpress.Data.Filtering.OperandValue)
            If ov IsNot Nothing Then Return ToDb(ov.Value)
            If TypeOf value Is Date Then
                Dim d As Date = CDate(value)
                If d = Date.MinValue Then Return DBNull.Value
                Return d.ToString("yyyy-MM-dd HH:mm:ss.fff", CultureInfo.InvariantCulture)
            End If
            If TypeOf value Is Boolean Then Return If(CBool(value), 1L, 0L)
            If TypeOf value Is Decimal Then Return CDbl(CDec(value))
            If TypeOf value Is [Enum] Then Return Convert.ToInt64(value)
            If TypeOf value Is Guid OrElse TypeOf value Is TimeSpan OrElse TypeOf value Is Char Then Return value.ToString()
            Return value
        End Function
#End Region

#Region "Schema"
        Friend Sub EnsureSchema(ByVal ci As XPClassInfo)
            If Not ci.IsPersistent Then Return
            SyncLock SyncRoot
                If _ensured.Contains(ci.ClassType) Then Return
                _ensured.Add(ci.ClassType)
                ' With SchemaAlreadyExists or None, this stub skips schema work without a word,
                ' even when the table is missing. Real XPO, under None, throws
                ' SchemaCorrectionNeededException when the schema would have to change.
                If AutoCreateOption = AutoCreateOption.SchemaAlreadyExists OrElse AutoCreateOption = AutoCreateOption.None Then Return
                Dim kind As Object
                Using cmd As SqliteCommand = CreateCommand("SELECT type FROM sqlite_master WHERE lower(name) = lower(@p0) AND type IN ('table','view')", Nothing, {ci.TableName})
                    kind = cmd.ExecuteScalar()
                End Using
                If kind IsNot Nothing AndAlso CStr(kind) = "view" Then Return
                If kind Is Nothing Then
                    CreateTable(ci)
                Else
                    AddMissingColumns(ci)
                End If
            End SyncLock
        End Sub

        Private Sub CreateTable(ByVal ci As XPClassInfo)
            Dim defs As New List(Of String)
            Dim keyCols As List(Of XPColumn) = ci.KeyColumns
            For Each c As XPColumn In ci.Columns
                Dim def As String = Quote(c.Name) & " " & SqlType(c)
                If ci.IsIdentity AndAlso c.Member Is ci.KeyProperty Then
                    def = Quote(c.Name) & " INTEGER PRIMARY KEY AUTOINCREMENT"
                ElseIf keyCols.Count = 1 AndAlso keyCols(0) Is c Then
                    def &= " NOT NULL PRIMARY KEY"
                End If
                defs.Add(def)
            Next
            If ci.OptimisticLocking Then defs.Add(Quote(XPClassInfo.LockField) & " INT")
            If keyCols.Count > 1 Then defs.Add("PRIMARY KEY (" & String.Join(", ", keyCols.Select(Function(k) Quote(k.Name))) & ")")
            Using cmd As SqliteCommand = CreateCommand("CREATE TABLE " & Quote(ci.TableName) & " (" & String.Join(", ", defs) & ")", Nothing, Nothing)
                cmd.ExecuteNonQuery()
            End Using
        End Sub

        Private Sub AddMissingColumns(ByVal ci As XPClassInfo)
            Dim existing As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
            Using cmd As SqliteCommand = CreateCommand("PRAGMA table_info(" & Quote(ci.TableName) & ")", Nothing, Nothing)
                Using r As SqliteDataReader = cmd.ExecuteReader()
                    While r.Read()
                        existing.Add(r.GetString(1))
                    End While
                End Using
            End Using
            Dim wanted As List(Of KeyValuePair(Of String, String)) = ci.Columns.Select(Function(c) New KeyValuePair(Of String, String)(c.Name, SqlType(c))).ToList()
            If ci.OptimisticLocking Then wanted.Add(New KeyValuePair(Of String, String)(XPClassInfo.LockField, "INT"))
            For Each w As KeyValuePair(Of String, String) In wanted
                If existing.Contains(w.Key) Then Continue For
                Using cmd As SqliteCommand = CreateCommand("ALTER TABLE " & Quote(ci.TableName) & " ADD COLUMN " & Quote(w.Key) & " " & w.Value, Nothing, Nothing)
                    cmd.ExecuteNonQuery()
                End Using
            Next
        End Sub

        Private Shared Function SqlType(ByVal c As XPColumn) As String
            Dim t As Type = c.StorageType
            If GetType(XPBaseObject).IsAssignableFrom(t) Then
                Dim refKey As XPMemberInfo = XPClassInfo.GetClassInfo(t).KeyProperty
                t = If(refKey Is Nothing, GetType(Integer), refKey.MemberType)
            End If
            t = If(Nullable.GetUnderlyingType(t), t)
            If t.IsEnum Then Return "INT"
            If t Is GetType(Byte()) Then Return "BLOB"
            Select Case Type.GetTypeCode(t)
                Case TypeCode.String, TypeCode.Char
                    If c.Size <= 0 OrElse c.Size > 4000 Then Return "NTEXT COLLATE NOCASE"
                    Return "NVARCHAR(" & c.Size & ") COLLATE NOCASE"
                Case TypeCode.Boolean : Return "BIT"
                Case TypeCode.Byte : Return "TINYINT"
                Case TypeCode.Int16, TypeCode.SByte : Return "SMALLINT"
                Case TypeCode.Int32, TypeCode.UInt16 : Return "INT"
                Case TypeCode.Int64, TypeCode.UInt32, TypeCode.UInt64 : Return "BIGINT"
                Case TypeCode.Decimal : Return "MONEY"
                Case TypeCode.Double, TypeCode.Single : Return "DOUBLE"
                Case TypeCode.DateTime : Return "DATETIME"
            End Select
            Return "NVARCHAR(100)"
        End Function

        Friend Shared Function Quote(ByVal name As String) As String
            Return """" & name.Replace("""", """""") & """"
        End Function
#End Region

        Friend Function BeginTransaction() As SqliteTransaction
            Return _connection.BeginTransaction()
        End Function

        Friend Function LastInsertId() As Long
            Using cmd As SqliteCommand = CreateCommand("SELECT last_insert_rowid()", Nothing, Nothing)
                Return Convert.ToInt64(cmd.ExecuteScalar())
            End Using
        End Function
    End Class

End Namespace

Namespace DevExpress.Xpo.DB.Exceptions

    ''' <summary>An update or delete found the row changed (lock field moved on) or gone.</summary>
    Public Class LockingException
        Inherits Exception
        Public Sub New()
            MyBase.New("Cannot persist the object. It was modified or deleted (purged) by another application.")
        End Sub
    End Class

    Public Class ConstraintViolationException
        Inherits Exception
        Public Sub New(ByVal sql As String, ByVal inner As Exception)
            MyBase.New(inner.Message & " (" & sql & ")", inner)
        End Sub
    End Class

End Namespace
