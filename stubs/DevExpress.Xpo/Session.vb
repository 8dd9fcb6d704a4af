' Stand-in for the XPO sessions (DevExpress.Xpo: XpoDefault, IDataLayer, Session, UnitOfWork): identity map,
' object loading, change tracking and commits with the optimistic lock check, raw SQL, on SQLite.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Data.Filtering.Helpers
Imports DevExpress.Xpo.DB
Imports DevExpress.Xpo.Helpers
Imports DevExpress.Xpo.Metadata

Namespace DevExpress.Xpo

    Public Interface IDataLayer
        ReadOnly Property AutoCreateOption As AutoCreateOption
    End Interface

    Public Class SimpleDataLayer
        Implements IDataLayer, IDisposable

        Friend ReadOnly Store As SqliteDataStore

        Public Sub New(ByVal provider As IDataStore)
            ' Only a SqliteDataStore is accepted here, because any other IDataStore fails this
            ' cast, whereas XPO's SimpleDataLayer works over any connection provider.
            Store = DirectCast(provider, SqliteDataStore)
        End Sub

        Public ReadOnly Property AutoCreateOption As AutoCreateOption Implements IDataLayer.AutoCreateOption
            Get
                Return Store.AutoCreateOption
            End Get
        End Property

        Public Sub Dispose() Implements IDisposable.Dispose
            Store.Dispose()
        End Sub
    End Class

    Public NotInheritable Class XpoDefault
        Private Shared _session As Session
        Private Shared _dataLayer As IDataLayer

        Public Shared Property ConnectionString As String

        ''' <summary>The data layer new sessions use; without one, an in-memory store is made (as XPO makes a default database).</summary>
        Public Shared Property DataLayer As IDataLayer
            Get
                Return _dataLayer
            End Get
            Set(ByVal value As IDataLayer)
                _dataLayer = value
            End Set
        End Property

        Friend Shared Function GetOrCreateDataLayer() As IDataLayer
            If _dataLayer Is Nothing Then
                _dataLayer = GetDataLayer(If(ConnectionString, "XpoProvider=SQLite;Data Source=:memory:"), AutoCreateOption.DatabaseAndSchema)
            End If
            Return _dataLayer
        End Function

        Public Shared Property Session As Session
            Get
                If _session Is Nothing Then _session = New Session()
                Return _session
            End Get
            Set(ByVal value As Session)
                _session = value
            End Set
        End Property

        Public Shared Function GetConnectionProvider(ByVal connectionString As String, ByVal autoCreateOption As AutoCreateOption) As IDataStore
            ' Every connection string gets a SQLite store here, whatever provider it names,
            ' whereas XPO picks the provider from the connection string's XpoProvider entry.
            Return New SqliteDataStore(connectionString, autoCreateOption)
        End Function

        Public Shared Function GetConnectionProvider(ByVal connectionString As String, ByVal autoCreateOption As AutoCreateOption, ByRef objectsToDisposeOnDisconnect As IDisposable()) As IDataStore
            Dim store As New SqliteDataStore(connectionString, autoCreateOption)
            objectsToDisposeOnDisconnect = New IDisposable() {store}
            Return store
        End Function

        Public Shared Function GetDataLayer(ByVal connectionString As String, ByVal autoCreateOption As AutoCreateOption) As IDataLayer
            Return New SimpleDataLayer(GetConnectionProvider(connectionString, autoCreateOption))
        End Function

        Public Shared Function GetDataLayer(ByVal provider As IDataStore) As IDataLayer
            Return New SimpleDataLayer(provider)
        End Function
    End Class

    ''' <summary>A session: objects are loaded once per key (identity map); Save and Delete write at once.</summary>
    <DesignerCategory("Component"), ToolboxItem(True)>
    Public Class Session
        Inherits Component
        Implements ISupportInitialize

        Private _dataLayer As IDataLayer
        Private ReadOnly _identity As New Dictionary(Of Type, Dictionary(Of Object, XPBaseObject))
        Friend ReadOnly Dirty As New List(Of XPBaseObject)
        Friend ReadOnly Deleted As New List(Of XPBaseObject)
        <ThreadStatic> Private Shared _constructingForLoad As Boolean

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            Me.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Sub New(ByVal layer As IDataLayer)
            _dataLayer = layer
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Public Property DataLayer As IDataLayer
            Get
                If _dataLayer Is Nothing Then _dataLayer = XpoDefault.GetOrCreateDataLayer()
                Return _dataLayer
            End Get
            Set(ByVal value As IDataLayer)
                _dataLayer = value
            End Set
        End Property

        Friend ReadOnly Property Store As SqliteDataStore
            Get
                ' A session here works only over a SimpleDataLayer, because any other IDataLayer
                ' fails this cast, while XPO sessions accept any data layer.
                Return DirectCast(DataLayer, SimpleDataLayer).Store
            End Get
        End Property

        ''' <summary>Designer settings of 001's units of work; change tracking here always follows the setters.</summary>
        Public Property TrackPropertiesModifications As Boolean
        Public Property IsObjectModifiedOnNonPersistentPropertyChange As Boolean?

        Friend Overridable ReadOnly Property IsUnitOfWork As Boolean
            Get
                Return False
            End Get
        End Property

        Public Function GetClassInfo(ByVal classType As Type) As XPClassInfo
            Return XPClassInfo.GetClassInfo(classType)
        End Function

        Public Function GetClassInfo(ByVal theObject As Object) As XPClassInfo
            Return XPClassInfo.GetClassInfo(theObject.GetType())
        End Function

#Region "Object life"
        ''' <summary>Tells the next XPBaseObject constructor on this thread that it builds a loaded object.</summary>
        Friend Shared Function TakeLoadingFlag() As Boolean
            Dim f As Boolean = _constructingForLoad
            _constructingForLoad = False
            Return f
        End Function

        Friend Sub RegisterNew(ByVal obj As XPBaseObject)
            If IsUnitOfWork AndAlso obj.ClassInfo.IsPersistent Then MarkDirty(obj)
        End Sub

        Friend Sub MarkDirty(ByVal obj As XPBaseObject)
            If Not IsUnitOfWork Then Return
            If obj.IsDeleted OrElse Not obj.ClassInfo.IsPersistent Then Return
            If Not Dirty.Contains(obj) Then Dirty.Add(obj)
        End Sub

        Private Function IdentityOf(ByVal t As Type) As Dictionary(Of Object, XPBaseObject)
            Dim map As Dictionary(Of Object, XPBaseObject) = Nothing
            If Not _identity.TryGetValue(t, map) Then
                map = New Dictionary(Of Object, XPBaseObject)
                _identity(t) = map
            End If
            Return map
        End Function

        Private Shared Function MapKey(ByVal key As Object) As Object
            If TypeOf key Is String Then Return CStr(key).ToUpperInvariant().TrimEnd()
            If key IsNot Nothing AndAlso ExpressionEvaluator.IsNumber(key) AndAlso Not TypeOf key Is Boolean Then Return Convert.ToDecimal(key)
            Return key
        End Function

        Friend Function TryGetLoaded(ByVal ci As XPClassInfo, ByVal key As Object) As XPBaseObject
            Dim o As XPBaseObject = Nothing
            IdentityOf(ci.ClassType).TryGetValue(MapKey(key), o)
            Return o
        End Function

        Private Sub RegisterLoaded(ByVal obj As XPBaseObject, ByVal key As Object)
            IdentityOf(obj.GetType())(MapKey(key)) = obj
        End Sub

        Private Sub Unregister(ByVal obj As XPBaseObject)
            Dim map As Dictionary(Of Object, XPBaseObject) = IdentityOf(obj.GetType())
            For Each kv As KeyValuePair(Of Object, XPBaseObject) In map.ToList()
                If kv.Value Is obj Then map.Remove(kv.Key)
            Next
        End Sub

        ''' <summary>Objects of a type made or changed in this session and not yet saved.</summary>
        Friend Function InMemoryObjects(ByVal t As Type) As IEnumerable(Of XPBaseObject)
            Return Dirty.Where(Function(o) t.IsInstanceOfType(o)).ToList()
        End Function
#End Region

#Region "Loading"
        ''' <summary>Objects of a class matching criteria, in SQL where the criteria has a SQL form, else in memory.</summary>
        Friend Function LoadObjects(ByVal ci As XPClassInfo, ByVal criteria As CriteriaOperator, ByVal sorting As IList(Of SortProperty), ByVal top As Integer) As List(Of XPBaseObject)
            If Not ci.IsPersistent Then Return New List(Of XPBaseObject)
            Dim store As SqliteDataStore = Me.Store
            Dim sql As String = Nothing
            Dim b As SqlBuilder = Nothing
            Dim memoryFilter As Boolean = False
            Dim memorySort As Boolean = False
            Try
                b = New SqlBuilder(store, ci)
                Dim where As String = b.Where(criteria)
                Dim order As String = ""
                Try
                    If sorting IsNot Nothing Then order = b.OrderBy(sorting)
                Catch ex As NotSupportedException
                    memorySort = True
                End Try
                sql = SelectColumns(ci, b.Root.Alias) & " FROM " & b.Root.FromClause & where & order & If(top > 0 AndAlso Not memorySort, " LIMIT " & top, "")
            Catch ex As NotSupportedException
                memoryFilter = True
                memorySort = sorting IsNot Nothing AndAlso sorting.Count > 0
                b = New SqlBuilder(store, ci)
                sql = SelectColumns(ci, b.Root.Alias) & " FROM " & b.Root.FromClause
            End Try
            Dim rows As List(Of Object()) = store.ReadRows(sql, b.Names, b.Values)
            Dim result As New List(Of XPBaseObject)
            For Each row As Object() In rows
                Dim o As XPBaseObject = Materialize(ci, row)
                If o Is Nothing OrElse o.IsDeleted Then Continue For
                If memoryFilter AndAlso Not New ExpressionEvaluator(criteria).Fit(o) Then Continue For
                result.Add(o)
            Next
            If memorySort Then result = SortInMemory(result, sorting)
            If top > 0 AndAlso result.Count > top Then result = result.Take(top).ToList()
            Return result
        End Function

        Friend Shared Function SortInMemory(Of T)(ByVal items As List(Of T), ByVal sorting As IList(Of SortProperty)) As List(Of T)
            If sorting Is Nothing OrElse sorting.Count = 0 Then Return items
            Dim list As New List(Of T)(items)
            Dim cmp As Comparison(Of T) =
                Function(x, y)
                    For Each s As SortProperty In sorting
                        If s.Property Is Nothing Then Continue For
                        Dim vx As Object = ExpressionEvaluator.Eval(s.Property, x)
                        Dim vy As Object = ExpressionEvaluator.Eval(s.Property, y)
                        Dim c As Integer
                        If ExpressionEvaluator.IsNull(vx) OrElse ExpressionEvaluator.IsNull(vy) Then
                            c = If(ExpressionEvaluator.IsNull(vx), If(ExpressionEvaluator.IsNull(vy), 0, -1), 1)
                        Else
                            c = If(ExpressionEvaluator.CompareValues(vx, vy), 0)
                        End If
                        If c <> 0 Then Return If(s.Direction = SortingDirection.Descending, -c, c)
                    Next
                    Return 0
                End Function
            ' stable sort
            Dim indexed As List(Of KeyValuePair(Of Integer, T)) = list.Select(Function(v, i) New KeyValuePair(Of Integer, T)(i, v)).ToList()
            indexed.Sort(Function(a, c)
                             Dim r As Integer = cmp(a.Value, c.Value)
                             Return If(r <> 0, r, a.Key.CompareTo(c.Key))
                         End Function)
            Return indexed.Select(Function(kv) kv.Value).ToList()
        End Function

        Private Shared Function SelectColumns(ByVal ci As XPClassInfo, ByVal [alias] As String) As String
            Dim cols As List(Of String) = ci.Columns.Select(Function(c) [alias] & "." & SqliteDataStore.Quote(c.Name)).ToList()
            If ci.OptimisticLocking Then cols.Add([alias] & "." & SqliteDataStore.Quote(XPClassInfo.LockField))
            Return "SELECT " & String.Join(", ", cols)
        End Function

        Private Shared Function ReadKey(ByVal ci As XPClassInfo, ByVal row As Object()) As Object
            If ci.KeyProperty Is Nothing Then Return Nothing
            If ci.KeyProperty.IsStruct Then
                Dim key As Object = Activator.CreateInstance(ci.KeyProperty.MemberType)
                For i As Integer = 0 To ci.Columns.Count - 1
                    Dim c As XPColumn = ci.Columns(i)
                    If c.Member Is ci.KeyProperty Then c.SubProperty.SetValue(key, XPMemberInfo.ConvertTo(row(i), c.SubProperty.PropertyType), Nothing)
                Next
                Return key
            End If
            Dim idx As Integer = ci.Columns.FindIndex(Function(c) c.Member Is ci.KeyProperty)
            Return XPMemberInfo.ConvertTo(row(idx), ci.KeyProperty.MemberType)
        End Function

        ''' <summary>The object of a row: the one already in the identity map, or a new loaded one.</summary>
        Private Function Materialize(ByVal ci As XPClassInfo, ByVal row As Object()) As XPBaseObject
            Dim key As Object = ReadKey(ci, row)
            If key IsNot Nothing Then
                Dim existing As XPBaseObject = TryGetLoaded(ci, key)
                If existing IsNot Nothing Then
                    ' XPO's default read behaviour: a row whose lock field moved on is read again,
                    ' unless this session holds changes not yet committed
                    If ci.OptimisticLocking AndAlso Dirty.Count = 0 AndAlso Deleted.Count = 0 AndAlso
                       Not Object.Equals(ToLockValue(row(ci.Columns.Count)), ToLockValue(existing.LockValue)) Then
                        existing.IsLoadingFlag = True
                        Try
                            Fill(existing, ci, row)
                            existing.OnLoaded()
                        Finally
                            existing.IsLoadingFlag = False
                        End Try
                    End If
                    Return existing
                End If
            End If
            _constructingForLoad = True
            Dim obj As XPBaseObject
            Try
                obj = DirectCast(Activator.CreateInstance(ci.ClassType, Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance, Nothing, New Object() {Me}, Nothing), XPBaseObject)
            Finally
                _constructingForLoad = False
            End Try
            obj.IsLoadingFlag = True
            Try
                obj.OnLoading()
                If key IsNot Nothing Then RegisterLoaded(obj, key)
                obj.StoredKey = key
                Fill(obj, ci, row)
            Finally
                obj.IsLoadingFlag = False
            End Try
            obj.IsLoadingFlag = True
            Try
                obj.OnLoaded()
            Finally
                obj.IsLoadingFlag = False
            End Try
            Return obj
        End Function

        Private Shared Function ToLockValue(ByVal v As Object) As Object
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return Nothing
            Return Convert.ToInt64(v)
        End Function

        Private Sub Fill(ByVal obj As XPBaseObject, ByVal ci As XPClassInfo, ByVal row As Object())
            Dim structs As New Dictionary(Of XPMemberInfo, Object)
            For i As Integer = 0 To ci.Columns.Count - 1
                Dim c As XPColumn = ci.Columns(i)
                Dim m As XPMemberInfo = c.Member
                If c.SubProperty IsNot Nothing Then
                    Dim s As Object = Nothing
                    If Not structs.TryGetValue(m, s) Then
                        s = Activator.CreateInstance(m.MemberType)
                        structs(m) = s
                    End If
                    c.SubProperty.SetValue(s, XPMemberInfo.ConvertTo(row(i), c.SubProperty.PropertyType), Nothing)
                ElseIf m.IsReference Then
                    Dim refObj As XPBaseObject = Nothing
                    If row(i) IsNot Nothing Then
                        Dim refInfo As XPClassInfo = m.ReferenceType
                        refObj = GetObjectByKey(refInfo.ClassType, XPMemberInfo.ConvertTo(row(i), If(refInfo.KeyProperty?.MemberType, GetType(Object))))
                    End If
                    m.SetValue(obj, refObj)
                Else
                    m.SetValue(obj, row(i))
                End If
            Next
            For Each kv As KeyValuePair(Of XPMemberInfo, Object) In structs
                kv.Key.SetValue(obj, kv.Value)
            Next
            If ci.OptimisticLocking Then obj.LockValue = row(ci.Columns.Count)
        End Sub

        Public Function GetObjectByKey(ByVal classType As Type, ByVal id As Object) As Object
            Dim ci As XPClassInfo = XPClassInfo.GetClassInfo(classType)
            If ci.KeyProperty Is Nothing OrElse id Is Nothing Then Return Nothing
            Dim loaded As XPBaseObject = TryGetLoaded(ci, id)
            If loaded IsNot Nothing Then Return If(loaded.IsDeleted, Nothing, loaded)
            If ci.KeyProperty.IsStruct Then
                Dim ops As New List(Of CriteriaOperator)
                For Each c As XPColumn In ci.KeyColumns
                    ops.Add(New BinaryOperator(ci.KeyProperty.Name & "." & c.SubProperty.Name, c.SubProperty.GetValue(id, Nothing)))
                Next
                Return LoadObjects(ci, CriteriaOperator.And(ops), Nothing, 1).FirstOrDefault()
            End If
            Return LoadObjects(ci, New BinaryOperator(ci.KeyProperty.Name, id), Nothing, 1).FirstOrDefault()
        End Function

        Public Function GetObjectByKey(Of T)(ByVal id As Object) As T
            Return CType(GetObjectByKey(GetType(T), id), T)
        End Function

        Public Function FindObject(ByVal classType As Type, ByVal criteria As CriteriaOperator) As Object
            Return LoadObjects(XPClassInfo.GetClassInfo(classType), criteria, Nothing, 1).FirstOrDefault()
        End Function

        Public Function FindObject(Of T)(ByVal criteria As CriteriaOperator) As T
            Return CType(FindObject(GetType(T), criteria), T)
        End Function

        Public Function FindObject(Of T)(ByVal criteria As CriteriaOperator, ByVal selectDeleted As Boolean) As T
            ' selectDeleted is ignored in this stub, while in XPO it lets objects marked for
            ' deferred deletion be found too.
            Return FindObject(Of T)(criteria)
        End Function

        Public Function GetObjects(ByVal classInfo As XPClassInfo, ByVal criteria As CriteriaOperator, ByVal sorting As SortingCollection, ByVal topReturnedObjects As Integer, ByVal selectDeleted As Boolean, ByVal force As Boolean) As ICollection
            ' selectDeleted and force are both ignored and the result is the plain list from
            ' LoadObjects, while in XPO selectDeleted also returns objects marked for deferred
            ' deletion.
            Return LoadObjects(classInfo, criteria, sorting, topReturnedObjects)
        End Function

        ''' <summary>Reads the stored state of an object again, dropping its changes.</summary>
        Public Sub Reload(ByVal theObject As Object)
            Dim obj As XPBaseObject = DirectCast(theObject, XPBaseObject)
            Dim ci As XPClassInfo = obj.ClassInfo
            If obj.StoredKey Is Nothing OrElse Not ci.IsPersistent Then Return
            Dim b As New SqlBuilder(Store, ci)
            Dim where As String
            If ci.KeyProperty.IsStruct Then
                where = b.Where(CriteriaOperator.And(ci.KeyColumns.Select(Function(c) CType(New BinaryOperator(ci.KeyProperty.Name & "." & c.SubProperty.Name, c.SubProperty.GetValue(obj.StoredKey, Nothing)), CriteriaOperator))))
            Else
                where = b.Where(New BinaryOperator(ci.KeyProperty.Name, obj.StoredKey))
            End If
            Dim rows As List(Of Object()) = Store.ReadRows(SelectColumns(ci, b.Root.Alias) & " FROM " & b.Root.FromClause & where, b.Names, b.Values)
            Dirty.Remove(obj)
            If rows.Count = 0 Then Return
            obj.IsLoadingFlag = True
            Try
                Fill(obj, ci, rows(0))
                obj.OnLoaded()
            Finally
                obj.IsLoadingFlag = False
            End Try
        End Sub

        Public Sub DropIdentityMap()
            _identity.Clear()
        End Sub
#End Region

#Region "Saving"
        Public Overridable Sub Save(ByVal theObject As Object)
            Dim obj As XPBaseObject = DirectCast(theObject, XPBaseObject)
            If obj.IsDeleted OrElse Not obj.ClassInfo.IsPersistent Then Return
            If Not Dirty.Contains(obj) Then Dirty.Add(obj)
            If Not IsUnitOfWork Then CommitChanges()
        End Sub

        Public Overridable Sub Delete(ByVal theObject As Object)
            Dim obj As XPBaseObject = DirectCast(theObject, XPBaseObject)
            If obj.IsDeleted Then Return
            obj.OnDeleting()
            ' references to the object from its association collections are cleared, as XPO does
            For Each cm As XPMemberInfo In obj.ClassInfo.CollectionProperties
                Dim coll As XPCollection = obj.GetAssociationCollection(cm)
                For Each child As XPBaseObject In coll.Cast(Of XPBaseObject)().ToList()
                    Dim refMember As XPMemberInfo = coll.ReferenceMember
                    If refMember IsNot Nothing AndAlso refMember.GetValue(child) Is obj Then
                        refMember.SetValue(child, Nothing)
                        If Not IsUnitOfWork Then Save(child)
                    End If
                Next
            Next
            For Each m As XPMemberInfo In obj.ClassInfo.PersistentProperties
                If m.IsReference Then
                    Dim owner As XPBaseObject = TryCast(m.GetValue(obj), XPBaseObject)
                    If owner IsNot Nothing Then owner.RemoveFromAssociation(m, obj)
                End If
            Next
            obj.IsDeletedFlag = True
            obj.RaisePropertyChanged("IsDeleted")
            Dirty.Remove(obj)
            If obj.StoredKey IsNot Nothing Then
                Deleted.Add(obj)
            End If
            If Not IsUnitOfWork Then CommitChanges()
            obj.OnDeleted()
        End Sub

        Public Sub Delete(ByVal objects As ICollection)
            For Each o As Object In objects.Cast(Of Object)().ToList()
                Delete(o)
            Next
        End Sub

        ''' <summary>Objects are deleted outright here (no deferred-deletion records), so nothing is left to purge.</summary>
        Public Sub PurgeDeletedObjects()
        End Sub

        ''' <summary>Writes new and changed objects (referenced ones first) and deletions in one transaction.</summary>
        Public Overridable Sub CommitChanges()
            If Dirty.Count = 0 AndAlso Deleted.Count = 0 Then Return
            Dim saving As New List(Of XPBaseObject)
            Dim seen As New HashSet(Of XPBaseObject)
            ' OnSaving may touch other objects: run it until no new object turns up
            Dim pending As List(Of XPBaseObject) = Dirty.ToList()
            While pending.Count > 0
                For Each o As XPBaseObject In pending
                    If seen.Add(o) AndAlso Not o.IsDeleted Then
                        o.OnSaving()
                    End If
                Next
                pending = Dirty.Where(Function(o) Not seen.Contains(o)).ToList()
            End While
            Dim ordered As New List(Of XPBaseObject)
            Dim visiting As New HashSet(Of XPBaseObject)
            Dim toSave As List(Of XPBaseObject) = Dirty.Where(Function(o) Not o.IsDeleted).ToList()
            For Each o As XPBaseObject In toSave
                Order(o, toSave, ordered, visiting)
            Next
            Dim toDelete As List(Of XPBaseObject) = Deleted.ToList()
            Dim store As SqliteDataStore = Me.Store
            Dim assigned As New List(Of KeyValuePair(Of XPBaseObject, Object))
            SyncLock store.SyncRoot
                store.Transaction = Nothing
                Dim tx As Mono.Data.Sqlite.SqliteTransaction = Nothing
                Try
                    For Each o As XPBaseObject In ordered.Concat(toDelete)
                        store.EnsureSchema(o.ClassInfo)
                    Next
                    tx = store.BeginTransaction()
                    store.Transaction = tx
                    Dim newLocks As New Dictionary(Of XPBaseObject, Object)
                    For Each o As XPBaseObject In ordered
                        If o.StoredKey Is Nothing Then
                            assigned.Add(New KeyValuePair(Of XPBaseObject, Object)(o, o.ClassInfo.GetKeyValue(o)))
                            Insert(store, o)
                            newLocks(o) = If(o.ClassInfo.OptimisticLocking, CObj(0), Nothing)
                        Else
                            newLocks(o) = Update(store, o)
                        End If
                    Next
                    For Each o As XPBaseObject In toDelete
                        DeleteRow(store, o)
                    Next
                    tx.Commit()
                    store.Transaction = Nothing
                    For Each o As XPBaseObject In ordered
                        o.LockValue = newLocks(o)
                        Dim key As Object = o.ClassInfo.GetKeyValue(o)
                        If o.StoredKey IsNot Nothing Then Unregister(o)
                        o.StoredKey = key
                        o.IsNewObject = False
                        RegisterLoaded(o, key)
                    Next
                    For Each o As XPBaseObject In toDelete
                        Unregister(o)
                    Next
                    Dirty.Clear()
                    Deleted.Clear()
                Catch ex As Exception
                    store.Transaction = Nothing
                    If tx IsNot Nothing Then
                        Try
                            tx.Rollback()
                        Catch
                        End Try
                    End If
                    For Each kv As KeyValuePair(Of XPBaseObject, Object) In assigned
                        If kv.Key.ClassInfo.IsIdentity Then kv.Key.SetKeyQuietly(kv.Value)
                    Next
                    If TypeOf ex Is Mono.Data.Sqlite.SqliteException AndAlso ex.Message.IndexOf("constraint", StringComparison.OrdinalIgnoreCase) >= 0 Then
                        Throw New DB.Exceptions.ConstraintViolationException("COMMIT", ex)
                    End If
                    Throw
                End Try
            End SyncLock
            For Each o As XPBaseObject In ordered
                o.OnSaved()
            Next
        End Sub

        Private Shared Sub Order(ByVal o As XPBaseObject, ByVal toSave As List(Of XPBaseObject), ByVal ordered As List(Of XPBaseObject), ByVal visiting As HashSet(Of XPBaseObject))
            If ordered.Contains(o) OrElse Not visiting.Add(o) Then Return
            For Each m As XPMemberInfo In o.ClassInfo.PersistentProperties
                If Not m.IsReference Then Continue For
                Dim target As XPBaseObject = TryCast(m.GetValue(o), XPBaseObject)
                If target IsNot Nothing AndAlso target IsNot o AndAlso toSave.Contains(target) Then Order(target, toSave, ordered, visiting)
            Next
            ordered.Add(o)
        End Sub

        Private Shared Sub Insert(ByVal store As SqliteDataStore, ByVal o As XPBaseObject)
            Dim ci As XPClassInfo = o.ClassInfo
            Dim names As New List(Of String)
            Dim values As New List(Of Object)
            For Each c As XPColumn In ci.Columns
                If ci.IsIdentity AndAlso c.Member Is ci.KeyProperty Then Continue For
                names.Add(SqliteDataStore.Quote(c.Name))
                values.Add(CheckReference(c.GetValue(o), c, o))
            Next
            If ci.OptimisticLocking Then
                names.Add(SqliteDataStore.Quote(XPClassInfo.LockField))
                values.Add(0)
            End If
            Dim sql As String = "INSERT INTO " & SqliteDataStore.Quote(ci.TableName) &
                If(names.Count = 0, " DEFAULT VALUES", " (" & String.Join(", ", names) & ") VALUES (" & String.Join(", ", Enumerable.Range(0, names.Count).Select(Function(i) "@p" & i)) & ")")
            Using cmd As Mono.Data.Sqlite.SqliteCommand = store.CreateCommand(sql, Nothing, values)
                cmd.ExecuteNonQuery()
            End Using
            If ci.IsIdentity Then o.SetKeyQuietly(store.LastInsertId())
        End Sub

        ''' <summary>A reference to an object of another session or not yet stored cannot be written.</summary>
        Private Shared Function CheckReference(ByVal value As Object, ByVal c As XPColumn, ByVal owner As XPBaseObject) As Object
            If c.Member.IsReference AndAlso c.SubProperty Is Nothing Then
                Dim target As XPBaseObject = TryCast(c.Member.GetRawValue(owner), XPBaseObject)
                If target IsNot Nothing AndAlso target.Session IsNot owner.Session Then
                    Throw New Exceptions.SessionMixingException(owner, target)
                End If
            End If
            Return value
        End Function

        Private Shared Function KeyWhere(ByVal ci As XPClassInfo, ByVal storedKey As Object, ByVal values As List(Of Object)) As String
            Dim parts As New List(Of String)
            For Each c As XPColumn In ci.KeyColumns
                values.Add(If(c.SubProperty IsNot Nothing, c.SubProperty.GetValue(storedKey, Nothing), storedKey))
                parts.Add(SqliteDataStore.Quote(c.Name) & " IS @p" & (values.Count - 1))
            Next
            Return String.Join(" AND ", parts)
        End Function

        Private Shared Function LockWhere(ByVal o As XPBaseObject, ByVal values As List(Of Object)) As String
            If Not o.ClassInfo.OptimisticLocking Then Return ""
            If o.LockValue Is Nothing Then Return " AND " & SqliteDataStore.Quote(XPClassInfo.LockField) & " IS NULL"
            values.Add(o.LockValue)
            Return " AND " & SqliteDataStore.Quote(XPClassInfo.LockField) & " = @p" & (values.Count - 1)
        End Function

        ''' <summary>Writes an object's columns where its row still has the lock value it was read with.</summary>
        Private Shared Function Update(ByVal store As SqliteDataStore, ByVal o As XPBaseObject) As Object
            Dim ci As XPClassInfo = o.ClassInfo
            Dim sets As New List(Of String)
            Dim values As New List(Of Object)
            For Each c As XPColumn In ci.Columns
                values.Add(CheckReference(c.GetValue(o), c, o))
                sets.Add(SqliteDataStore.Quote(c.Name) & " = @p" & (values.Count - 1))
            Next
            Dim newLock As Object = Nothing
            If ci.OptimisticLocking Then
                newLock = If(o.LockValue Is Nothing, 0, Convert.ToInt32(o.LockValue) + 1)
                values.Add(newLock)
                sets.Add(SqliteDataStore.Quote(XPClassInfo.LockField) & " = @p" & (values.Count - 1))
            End If
            Dim sql As String = "UPDATE " & SqliteDataStore.Quote(ci.TableName) & " SET " & String.Join(", ", sets) & " WHERE " & KeyWhere(ci, o.StoredKey, values)
            sql &= LockWhere(o, values)
            Using cmd As Mono.Data.Sqlite.SqliteCommand = store.CreateCommand(sql, Nothing, values)
                If cmd.ExecuteNonQuery() = 0 Then Throw New DB.Exceptions.LockingException()
            End Using
            Return newLock
        End Function

        Private Shared Sub DeleteRow(ByVal store As SqliteDataStore, ByVal o As XPBaseObject)
            Dim ci As XPClassInfo = o.ClassInfo
            If o.StoredKey Is Nothing Then Return
            Dim values As New List(Of Object)
            Dim sql As String = "DELETE FROM " & SqliteDataStore.Quote(ci.TableName) & " WHERE " & KeyWhere(ci, o.StoredKey, values)
            sql &= LockWhere(o, values)
            Using cmd As Mono.Data.Sqlite.SqliteCommand = store.CreateCommand(sql, Nothing, values)
                If cmd.ExecuteNonQuery() = 0 Then Throw New DB.Exceptions.LockingException()
            End Using
        End Sub

        ''' <summary>Forgets unsaved changes: changed objects are read again, new ones dropped.</summary>
        Public Overridable Sub DropChanges()
            For Each o As XPBaseObject In Dirty.ToList()
                If o.StoredKey IsNot Nothing Then Reload(o)
            Next
            For Each o As XPBaseObject In Deleted
                o.IsDeletedFlag = False
            Next
            Dirty.Clear()
            Deleted.Clear()
        End Sub

        ''' <summary>A unit of work is its own transaction: rolling it back forgets its unsaved changes.</summary>
        Public Sub RollbackTransaction()
            DropChanges()
        End Sub

        Public Sub ReloadChangedObjects()
            For Each o As XPBaseObject In Dirty.ToList()
                If o.StoredKey IsNot Nothing Then Reload(o)
            Next
        End Sub
#End Region

#Region "Raw SQL"
        Public Function ExecuteNonQuery(ByVal sql As String) As Integer
            Return Store.ExecuteNonQuery(sql, Nothing, Nothing)
        End Function

        Public Function ExecuteNonQuery(ByVal sql As String, ByVal parameterValues As QueryParameterCollection) As Integer
            Return Store.ExecuteNonQuery(sql, Nothing, ValuesOf(parameterValues))
        End Function

        Public Function ExecuteNonQuery(ByVal sql As String, ByVal parameterNames As String(), ByVal parameterValues As Object()) As Integer
            Return Store.ExecuteNonQuery(sql, parameterNames, parameterValues)
        End Function

        Public Function ExecuteNonQueryAsync(ByVal sql As String) As Task(Of Integer)
            Return Task.Run(Function() ExecuteNonQuery(sql))
        End Function

        Public Function ExecuteScalar(ByVal sql As String) As Object
            Return Store.ExecuteScalar(sql, Nothing, Nothing)
        End Function

        Public Function ExecuteScalar(ByVal sql As String, ByVal parameterValues As QueryParameterCollection) As Object
            Return Store.ExecuteScalar(sql, Nothing, ValuesOf(parameterValues))
        End Function

        Public Function ExecuteQuery(ByVal sql As String) As SelectedData
            Return Store.ExecuteQuery(sql, Nothing, Nothing)
        End Function

        Public Function ExecuteQuery(ByVal sql As String, ByVal parameterValues As QueryParameterCollection) As SelectedData
            Return Store.ExecuteQuery(sql, Nothing, ValuesOf(parameterValues))
        End Function

        Public Function ExecuteQuery(ByVal sql As String, ByVal parameterNames As String(), ByVal parameterValues As Object()) As SelectedData
            Return Store.ExecuteQuery(sql, parameterNames, parameterValues)
        End Function

        Private Shared Function ValuesOf(ByVal parameters As QueryParameterCollection) As List(Of Object)
            If parameters Is Nothing Then Return Nothing
            Return parameters.Select(Function(p) p?.Value).ToList()
        End Function
#End Region
    End Class

    ''' <summary>A unit of work: new, changed and deleted objects wait for CommitChanges.</summary>
    Public Class UnitOfWork
        Inherits Session

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub

        Public Sub New(ByVal layer As IDataLayer)
            MyBase.New(layer)
        End Sub

        Friend Overrides ReadOnly Property IsUnitOfWork As Boolean
            Get
                Return True
            End Get
        End Property
    End Class

End Namespace

Namespace DevExpress.Xpo.Exceptions
    Public Class SessionMixingException
        Inherits Exception
        Public Sub New(ByVal owner As Object, ByVal target As Object)
            MyBase.New("The '" & target.GetType().Name & "' object referenced by '" & owner.GetType().Name & "' belongs to another session.")
        End Sub
    End Class
End Namespace
