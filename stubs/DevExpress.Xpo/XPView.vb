' Stand-in for the XPO views (DevExpress.Xpo.XPView, ViewProperty, ViewRecord) and the page selector component:
' rows of chosen expressions over a persistent class, grouped and aggregated in SQL (or in memory).
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Data.Filtering.Helpers
Imports DevExpress.Xpo.Helpers
Imports DevExpress.Xpo.Metadata

Namespace DevExpress.Xpo

    Public Class ViewProperty
        Public Property Name As String
        Public Property [Property] As CriteriaOperator
        Public Property Sorting As SortDirection
        Public Property Group As Boolean
        ''' <summary>
        ''' Fetch is stored here but nothing in this stub reads it: BuildSql selects every
        ''' property's expression and BuildInMemory evaluates every property, so a property added
        ''' with fetch False still fills its column in each record, unlike XPO, where a property
        ''' that is not fetched is left out of the returned values.
        ''' </summary>
        Public Property Fetch As Boolean = True

        Public Sub New()
        End Sub

        Public Sub New(ByVal name As String, ByVal sorting As SortDirection, ByVal [property] As String, ByVal group As Boolean, ByVal fetch As Boolean)
            Me.New(name, sorting, CriteriaOperator.Parse([property]), group, fetch)
        End Sub

        Public Sub New(ByVal name As String, ByVal sorting As SortDirection, ByVal [property] As CriteriaOperator, ByVal group As Boolean, ByVal fetch As Boolean)
            Me.Name = name
            Me.Sorting = sorting
            Me.Property = [property]
            Me.Group = group
            Me.Fetch = fetch
        End Sub
    End Class

    Public Class ViewPropertiesCollection
        Inherits System.Collections.ObjectModel.Collection(Of ViewProperty)

        Public Sub AddRange(ByVal properties As ViewProperty())
            For Each p As ViewProperty In properties
                Add(p)
            Next
        End Sub

        Default Public Overloads ReadOnly Property Item(ByVal name As String) As ViewProperty
            Get
                Return Me.FirstOrDefault(Function(p) String.Equals(p.Name, name, StringComparison.OrdinalIgnoreCase))
            End Get
        End Property
    End Class

    ''' <summary>One row of a view; values by property name or position.</summary>
    Public Class ViewRecord
        Private ReadOnly _view As XPView
        Private ReadOnly _values As Object()

        Friend Sub New(ByVal view As XPView, ByVal values As Object())
            _view = view
            _values = values
        End Sub

        Default Public ReadOnly Property Item(ByVal name As String) As Object
            Get
                For i As Integer = 0 To _view.Properties.Count - 1
                    If String.Equals(_view.Properties(i).Name, name, StringComparison.OrdinalIgnoreCase) Then Return _values(i)
                Next
                Throw New Exceptions.PropertyMissingException("ViewRecord", name)
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As Object
            Get
                Return _values(index)
            End Get
        End Property
    End Class

    <DesignerCategory("Component"), ToolboxItem(True)>
    Public Class XPView
        Inherits Component
        Implements IBindingList, ITypedList, ISupportInitialize

        Private _session As Session
        Private _objectType As Type
        Private _criteria As CriteriaOperator
        Private _rows As List(Of ViewRecord)
        Private _top As Integer
        Public ReadOnly Property Properties As New ViewPropertiesCollection
        Public ReadOnly Property Sorting As New SortingCollection

        Public Event ListChanged As ListChangedEventHandler Implements IBindingList.ListChanged

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            Me.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Sub New(ByVal session As Session, ByVal objType As Type)
            _session = session
            _objectType = objType
        End Sub

        Public Sub New(ByVal session As Session, ByVal objType As Type, ByVal properties As String, ByVal criteria As CriteriaOperator)
            Me.New(session, objType)
            _criteria = criteria
            For Each p As String In properties.Split(";"c)
                If p.Trim().Length > 0 Then AddProperty(p.Trim())
            Next
        End Sub

        Public Property Session As Session
            Get
                If _session Is Nothing Then Return XpoDefault.Session
                Return _session
            End Get
            Set(ByVal value As Session)
                _session = value
                _rows = Nothing
            End Set
        End Property

        Public Property ObjectType As Type
            Get
                Return _objectType
            End Get
            Set(ByVal value As Type)
                _objectType = value
                _rows = Nothing
            End Set
        End Property

        Public Property Criteria As CriteriaOperator
            Get
                Return _criteria
            End Get
            Set(ByVal value As CriteriaOperator)
                _criteria = value
                _rows = Nothing
            End Set
        End Property

        Public Property CriteriaString As String
            Get
                Return CriteriaOperator.ToString(_criteria)
            End Get
            Set(ByVal value As String)
                Criteria = CriteriaOperator.Parse(value)
            End Set
        End Property

        Public Property TopReturnedRecords As Integer
            Get
                Return _top
            End Get
            Set(ByVal value As Integer)
                _top = value
                _rows = Nothing
            End Set
        End Property

        Public Function AddProperty(ByVal name As String) As ViewProperty
            Return AddProperty(name, name, False, True, SortDirection.None)
        End Function

        Public Function AddProperty(ByVal name As String, ByVal [property] As String) As ViewProperty
            Return AddProperty(name, [property], False, True, SortDirection.None)
        End Function

        Public Function AddProperty(ByVal name As String, ByVal [property] As String, ByVal group As Boolean) As ViewProperty
            Return AddProperty(name, [property], group, True, SortDirection.None)
        End Function

        Public Function AddProperty(ByVal name As String, ByVal [property] As String, ByVal group As Boolean, ByVal fetch As Boolean) As ViewProperty
            Return AddProperty(name, [property], group, fetch, SortDirection.None)
        End Function

        Public Function AddProperty(ByVal name As String, ByVal [property] As String, ByVal group As Boolean, ByVal fetch As Boolean, ByVal sorting As SortDirection) As ViewProperty
            Dim vp As New ViewProperty(name, sorting, [property], group, fetch)
            Properties.Add(vp)
            _rows = Nothing
            Return vp
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Public Sub Reload()
            _rows = Nothing
            RaiseEvent ListChanged(Me, New ListChangedEventArgs(ListChangedType.Reset, -1))
        End Sub

        Private _builtFor As String

        ''' <summary>The records, built again when properties or sort keys were added since.</summary>
        Private ReadOnly Property Rows As List(Of ViewRecord)
            Get
                Dim shape As String = Properties.Count & "/" & Sorting.Count
                If _rows Is Nothing OrElse _builtFor <> shape Then
                    _rows = Build()
                    _builtFor = shape
                End If
                Return _rows
            End Get
        End Property

#Region "Evaluation"
        Private Function Build() As List(Of ViewRecord)
            If _objectType Is Nothing OrElse Properties.Count = 0 Then Return New List(Of ViewRecord)
            Dim ci As XPClassInfo = XPClassInfo.GetClassInfo(_objectType)
            Try
                Return BuildSql(ci)
            Catch ex As NotSupportedException
                Return BuildInMemory(ci)
            End Try
        End Function

        Private Function BuildSql(ByVal ci As XPClassInfo) As List(Of ViewRecord)
            Dim b As New SqlBuilder(Session.Store, ci)
            Dim exprs As List(Of SqlExpr) = Properties.Select(Function(p) b.Translate(p.Property, b.Root)).ToList()
            Dim where As String = b.Where(_criteria)
            Dim groups As New List(Of String)
            Dim order As New List(Of String)
            For i As Integer = 0 To Properties.Count - 1
                If Properties(i).Group Then groups.Add(exprs(i).Sql)
                If Properties(i).Sorting <> SortDirection.None Then order.Add(exprs(i).Sql & If(Properties(i).Sorting = SortDirection.Descending, " DESC", " ASC"))
            Next
            For Each s As SortProperty In Sorting
                If s.Property Is Nothing Then Continue For
                Dim named As ViewProperty = Properties(s.PropertyName)
                Dim e As String = If(named IsNot Nothing, exprs(Properties.IndexOf(named)).Sql, b.Translate(s.Property, b.Root).Sql)
                order.Add(e & If(s.Direction = DB.SortingDirection.Descending, " DESC", " ASC"))
            Next
            Dim sql As String = "SELECT " & String.Join(", ", exprs.Select(Function(e) e.Sql)) & " FROM " & b.Root.FromClause & where &
                If(groups.Count > 0, " GROUP BY " & String.Join(", ", groups), "") &
                If(order.Count > 0, " ORDER BY " & String.Join(", ", order), "") &
                If(_top > 0, " LIMIT " & _top, "")
            Dim result As New List(Of ViewRecord)
            For Each row As Object() In Session.Store.ReadRows(sql, b.Names, b.Values)
                Dim values(row.Length - 1) As Object
                For i As Integer = 0 To row.Length - 1
                    values(i) = ToViewValue(row(i), exprs(i).ClrType)
                Next
                result.Add(New ViewRecord(Me, values))
            Next
            Return result
        End Function

        Private Function ToViewValue(ByVal value As Object, ByVal t As Type) As Object
            If value Is Nothing OrElse t Is Nothing OrElse t Is GetType(Object) Then Return value
            If GetType(XPBaseObject).IsAssignableFrom(t) Then
                Dim key As XPMemberInfo = XPClassInfo.GetClassInfo(t).KeyProperty
                Return Session.GetObjectByKey(t, XPMemberInfo.ConvertTo(value, If(key?.MemberType, GetType(Object))))
            End If
            Try
                Return XPMemberInfo.ConvertTo(value, t)
            Catch ex As Exception When TypeOf ex Is FormatException OrElse TypeOf ex Is InvalidCastException OrElse TypeOf ex Is OverflowException
                Return value
            End Try
        End Function

        Private Function BuildInMemory(ByVal ci As XPClassInfo) As List(Of ViewRecord)
            Dim objects As List(Of XPBaseObject) = Session.LoadObjects(ci, _criteria, Nothing, 0)
            Dim groupIdx As List(Of Integer) = Enumerable.Range(0, Properties.Count).Where(Function(i) Properties(i).Group).ToList()
            Dim hasAggregate As Boolean = Properties.Any(Function(p) TypeOf p.Property Is AggregateOperand AndAlso DirectCast(p.Property, AggregateOperand).IsTopLevel)
            Dim buckets As New List(Of KeyValuePair(Of Object(), List(Of Object)))
            If groupIdx.Count = 0 AndAlso Not hasAggregate Then
                For Each o As XPBaseObject In objects
                    buckets.Add(New KeyValuePair(Of Object(), List(Of Object))(Nothing, New List(Of Object) From {o}))
                Next
            Else
                For Each o As XPBaseObject In objects
                    Dim key As Object() = groupIdx.Select(Function(i) ExpressionEvaluator.Eval(Properties(i).Property, o)).ToArray()
                    Dim bucket = buckets.FirstOrDefault(Function(kv) kv.Key.Length = key.Length AndAlso Enumerable.Range(0, key.Length).All(Function(j) ExpressionEvaluator.ValuesEqual(kv.Key(j), key(j))))
                    If bucket.Value Is Nothing Then
                        bucket = New KeyValuePair(Of Object(), List(Of Object))(key, New List(Of Object))
                        buckets.Add(bucket)
                    End If
                    bucket.Value.Add(o)
                Next
                If buckets.Count = 0 AndAlso groupIdx.Count = 0 Then buckets.Add(New KeyValuePair(Of Object(), List(Of Object))(New Object() {}, New List(Of Object)))
            End If
            Dim result As New List(Of ViewRecord)
            For Each kv In buckets
                Dim values(Properties.Count - 1) As Object
                For i As Integer = 0 To Properties.Count - 1
                    Dim agg As AggregateOperand = TryCast(Properties(i).Property, AggregateOperand)
                    If agg IsNot Nothing AndAlso agg.IsTopLevel Then
                        values(i) = ExpressionEvaluator.Aggregate(agg.AggregateType, agg.AggregatedExpression, kv.Value)
                    ElseIf kv.Value.Count > 0 Then
                        values(i) = ExpressionEvaluator.Eval(Properties(i).Property, kv.Value(0))
                    End If
                Next
                result.Add(New ViewRecord(Me, values))
            Next
            Dim sorts As New List(Of SortProperty)
            For i As Integer = 0 To Properties.Count - 1
                If Properties(i).Sorting <> SortDirection.None Then
                    sorts.Add(New SortProperty(New OperandProperty(Properties(i).Name), If(Properties(i).Sorting = SortDirection.Descending, DB.SortingDirection.Descending, DB.SortingDirection.Ascending)))
                End If
            Next
            sorts.AddRange(Sorting)
            result = Session.SortInMemory(result, sorts)
            If _top > 0 AndAlso result.Count > _top Then result = result.Take(_top).ToList()
            Return result
        End Function
#End Region

#Region "List"
        Public ReadOnly Property Count As Integer Implements ICollection.Count
            Get
                Return Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As ViewRecord
            Get
                Return Rows(index)
            End Get
        End Property

        Private Property ListItem(ByVal index As Integer) As Object Implements IList.Item
            Get
                Return Rows(index)
            End Get
            Set(ByVal value As Object)
                Throw New NotSupportedException()
            End Set
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Rows.ToList().GetEnumerator()
        End Function

        Private Function ListAdd(ByVal value As Object) As Integer Implements IList.Add
            Throw New NotSupportedException()
        End Function

        Private Sub ListClear() Implements IList.Clear
            Throw New NotSupportedException()
        End Sub

        Private Function ListContains(ByVal value As Object) As Boolean Implements IList.Contains
            Return Rows.Contains(TryCast(value, ViewRecord))
        End Function

        Private Function ListIndexOf(ByVal value As Object) As Integer Implements IList.IndexOf
            Return Rows.IndexOf(TryCast(value, ViewRecord))
        End Function

        Private Sub ListInsert(ByVal index As Integer, ByVal value As Object) Implements IList.Insert
            Throw New NotSupportedException()
        End Sub

        Private Sub ListRemove(ByVal value As Object) Implements IList.Remove
            Throw New NotSupportedException()
        End Sub

        Private Sub ListRemoveAt(ByVal index As Integer) Implements IList.RemoveAt
            Throw New NotSupportedException()
        End Sub

        Private ReadOnly Property IsReadOnly As Boolean Implements IList.IsReadOnly
            Get
                Return True
            End Get
        End Property

        Private ReadOnly Property IsFixedSize As Boolean Implements IList.IsFixedSize
            Get
                Return True
            End Get
        End Property

        Private Sub CopyTo(ByVal array As Array, ByVal index As Integer) Implements ICollection.CopyTo
            DirectCast(Rows, ICollection).CopyTo(array, index)
        End Sub

        Private ReadOnly Property SyncRoot As Object Implements ICollection.SyncRoot
            Get
                Return Me
            End Get
        End Property

        Private ReadOnly Property IsSynchronized As Boolean Implements ICollection.IsSynchronized
            Get
                Return False
            End Get
        End Property

        Private Function AddNew() As Object Implements IBindingList.AddNew
            Throw New NotSupportedException()
        End Function

        Private ReadOnly Property AllowNew As Boolean Implements IBindingList.AllowNew
            Get
                Return False
            End Get
        End Property

        Private ReadOnly Property AllowEdit As Boolean Implements IBindingList.AllowEdit
            Get
                Return False
            End Get
        End Property

        Private ReadOnly Property AllowRemove As Boolean Implements IBindingList.AllowRemove
            Get
                Return False
            End Get
        End Property

        Private ReadOnly Property SupportsChangeNotification As Boolean Implements IBindingList.SupportsChangeNotification
            Get
                Return True
            End Get
        End Property

        Private ReadOnly Property SupportsSearching As Boolean Implements IBindingList.SupportsSearching
            Get
                Return False
            End Get
        End Property

        Private ReadOnly Property SupportsSorting As Boolean Implements IBindingList.SupportsSorting
            Get
                Return False
            End Get
        End Property

        Private ReadOnly Property IsSorted As Boolean Implements IBindingList.IsSorted
            Get
                Return False
            End Get
        End Property

        Private ReadOnly Property BindingSortProperty As PropertyDescriptor Implements IBindingList.SortProperty
            Get
                Return Nothing
            End Get
        End Property

        Private ReadOnly Property BindingSortDirection As ListSortDirection Implements IBindingList.SortDirection
            Get
                Return ListSortDirection.Ascending
            End Get
        End Property

        Private Sub ApplySort(ByVal [property] As PropertyDescriptor, ByVal direction As ListSortDirection) Implements IBindingList.ApplySort
            Throw New NotSupportedException()
        End Sub

        Private Sub RemoveSort() Implements IBindingList.RemoveSort
        End Sub

        Private Function Find(ByVal [property] As PropertyDescriptor, ByVal key As Object) As Integer Implements IBindingList.Find
            Return -1
        End Function

        Private Sub AddIndex(ByVal [property] As PropertyDescriptor) Implements IBindingList.AddIndex
        End Sub

        Private Sub RemoveIndex(ByVal [property] As PropertyDescriptor) Implements IBindingList.RemoveIndex
        End Sub

        Public Function GetListName(ByVal listAccessors As PropertyDescriptor()) As String Implements ITypedList.GetListName
            Return If(_objectType Is Nothing, "", _objectType.Name)
        End Function

        Public Function GetItemProperties(ByVal listAccessors As PropertyDescriptor()) As PropertyDescriptorCollection Implements ITypedList.GetItemProperties
            Return New PropertyDescriptorCollection(Properties.Select(Function(p, i) CType(New ViewRecordDescriptor(p.Name, i), PropertyDescriptor)).ToArray())
        End Function
#End Region

        ''' <summary>A column of a view, read from its records by position.</summary>
        Private Class ViewRecordDescriptor
            Inherits PropertyDescriptor
            Private ReadOnly _index As Integer

            Public Sub New(ByVal name As String, ByVal index As Integer)
                MyBase.New(name, Nothing)
                _index = index
            End Sub

            Public Overrides ReadOnly Property ComponentType As Type
                Get
                    Return GetType(ViewRecord)
                End Get
            End Property

            Public Overrides ReadOnly Property PropertyType As Type
                Get
                    Return GetType(Object)
                End Get
            End Property

            Public Overrides ReadOnly Property IsReadOnly As Boolean
                Get
                    Return True
                End Get
            End Property

            Public Overrides Function GetValue(ByVal component As Object) As Object
                Return DirectCast(component, ViewRecord)(_index)
            End Function

            Public Overrides Sub SetValue(ByVal component As Object, ByVal value As Object)
                Throw New NotSupportedException()
            End Sub

            Public Overrides Function CanResetValue(ByVal component As Object) As Boolean
                Return False
            End Function

            Public Overrides Sub ResetValue(ByVal component As Object)
            End Sub

            Public Overrides Function ShouldSerializeValue(ByVal component As Object) As Boolean
                Return False
            End Function
        End Class
    End Class

    ''' <summary>Pages through a collection (designer component of 001's article list).</summary>
    <DesignerCategory("Component"), ToolboxItem(True)>
    Public Class XPPageSelector
        Inherits Component

        ''' <summary>
        ''' This stub keeps no paging state and never pages anything; it only joins a container when
        ''' one is given. XPO's XPPageSelector, by contrast, exposes settings such as PageSize and
        ''' CurrentPage and limits a bound collection to one page.
        ''' </summary>
        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub
    End Class

End Namespace
