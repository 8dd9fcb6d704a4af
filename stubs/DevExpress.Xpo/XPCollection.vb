' Stand-in for the XPO collections (DevExpress.Xpo.XPCollection, XPCollection(Of T)): a lazily loaded, bindable
' list of persistent objects (criteria, filter, sorting, association collections) and its property descriptors.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Data.Filtering.Helpers
Imports DevExpress.Xpo.Metadata

Namespace DevExpress.Xpo

    <DesignerCategory("Component"), ToolboxItem(True)>
    Public Class XPCollection
        Inherits Component
        Implements IBindingList, ITypedList, ISupportInitialize, ICancelAddNew

        Private _session As Session
        Private _objectType As Type
        Private _criteria As CriteriaOperator
        Private _filter As CriteriaOperator
        Private _displayable As String
        Private WithEvents _sorting As New SortingCollection
        Private _items As New List(Of Object)
        Private _visible As New List(Of Object)
        Private _loaded As Boolean
        Private _loadingEnabled As Boolean = True
        Private _top As Integer
        Private _descriptors As PropertyDescriptorCollection
        Friend ReadOnly Owner As XPBaseObject
        Friend ReadOnly OwnerMember As XPMemberInfo

        Public Event ListChanged As ListChangedEventHandler Implements IBindingList.ListChanged

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            Me.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Sub New(ByVal objType As Type)
            Me.New(XpoDefault.Session, objType)
        End Sub

        Public Sub New(ByVal session As Session, ByVal objType As Type)
            Me.New(session, objType, Nothing)
        End Sub

        Public Sub New(ByVal session As Session, ByVal objType As Type, ByVal theCriteria As CriteriaOperator, ByVal ParamArray sortProperties As SortProperty())
            _session = session
            _objectType = objType
            _criteria = theCriteria
            _sorting.AddRange(sortProperties)
        End Sub

        ''' <summary>The association collection of an object.</summary>
        Friend Sub New(ByVal session As Session, ByVal owner As XPBaseObject, ByVal ownerMember As XPMemberInfo)
            _session = session
            Me.Owner = owner
            Me.OwnerMember = ownerMember
            _objectType = ownerMember.CollectionElementType
        End Sub

#Region "Settings"
        Public Property Session As Session
            Get
                If _session Is Nothing Then Return XpoDefault.Session
                Return _session
            End Get
            Set(ByVal value As Session)
                _session = value
                Invalidate()
            End Set
        End Property

        Public Property ObjectType As Type
            Get
                Return _objectType
            End Get
            Set(ByVal value As Type)
                _objectType = value
                _descriptors = Nothing
                Invalidate()
            End Set
        End Property

        Public Property Criteria As CriteriaOperator
            Get
                Return _criteria
            End Get
            Set(ByVal value As CriteriaOperator)
                _criteria = value
                Invalidate()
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

        ''' <summary>Hides the loaded objects that do not fit, in memory.</summary>
        Public Property Filter As CriteriaOperator
            Get
                Return _filter
            End Get
            Set(ByVal value As CriteriaOperator)
                _filter = value
                If _loaded Then
                    ApplyFilter()
                    RaiseReset()
                End If
            End Set
        End Property

        Public ReadOnly Property Sorting As SortingCollection
            Get
                Return _sorting
            End Get
        End Property

        Public Property DisplayableProperties As String
            Get
                Return _displayable
            End Get
            Set(ByVal value As String)
                _displayable = value
                _descriptors = Nothing
            End Set
        End Property

        Public Property DeleteObjectOnRemove As Boolean
        ''' <summary>
        ''' SelectDeleted is only stored and nothing here reads it. Association collections drop
        ''' deleted objects regardless, whereas in XPO setting it brings objects marked as deleted
        ''' into the collection.
        ''' </summary>
        Public Property SelectDeleted As Boolean
        Public Property BindingBehavior As CollectionBindingBehavior = CollectionBindingBehavior.AllowAll

        Public Property LoadingEnabled As Boolean
            Get
                Return _loadingEnabled
            End Get
            Set(ByVal value As Boolean)
                _loadingEnabled = value
                Invalidate()
            End Set
        End Property

        Public Property TopReturnedObjects As Integer
            Get
                Return _top
            End Get
            Set(ByVal value As Integer)
                _top = value
                Invalidate()
            End Set
        End Property

        Public ReadOnly Property IsLoaded As Boolean
            Get
                Return _loaded
            End Get
        End Property

        Private Sub _sorting_Changed(ByVal sender As Object, ByVal e As EventArgs) Handles _sorting.Changed
            Invalidate()
        End Sub

        ''' <summary>The reference on the element side of an association collection.</summary>
        Friend ReadOnly Property ReferenceMember As XPMemberInfo
            Get
                If OwnerMember Is Nothing Then Return Nothing
                Return XPClassInfo.GetClassInfo(_objectType).FindAssociationReference(OwnerMember.AssociationName, Owner.GetType())
            End Get
        End Property
#End Region

#Region "Loading"
        Private Sub Invalidate()
            If Not _loaded Then Return
            _loaded = False
            RaiseReset()
        End Sub

        Public Sub Reload()
            _loaded = False
            EnsureLoaded()
            RaiseReset()
        End Sub

        Public Sub Load()
            EnsureLoaded()
        End Sub

        Private Sub EnsureLoaded()
            If _loaded Then Return
            _loaded = True
            For Each o As Object In _items
                Watch(o, False)
            Next
            _items = New List(Of Object)
            If _objectType Is Nothing OrElse Not _loadingEnabled Then
                _visible = New List(Of Object)
                Return
            End If
            Dim ci As XPClassInfo = XPClassInfo.GetClassInfo(_objectType)
            If Owner Is Nothing Then
                _items.AddRange(Session.LoadObjects(ci, _criteria, _sorting, _top))
            Else
                Dim refMember As XPMemberInfo = ReferenceMember
                Dim found As New List(Of XPBaseObject)
                If refMember IsNot Nothing Then
                    If Owner.StoredKey IsNot Nothing Then found.AddRange(Session.LoadObjects(ci, New BinaryOperator(refMember.Name, Owner), Nothing, 0))
                    For Each o As XPBaseObject In Session.InMemoryObjects(_objectType)
                        If Not found.Contains(o) Then found.Add(o)
                    Next
                    found = found.Where(Function(o) Not o.IsDeleted AndAlso refMember.GetValue(o) Is Owner).ToList()
                End If
                If _criteria IsNot Nothing Then
                    Dim ev As New ExpressionEvaluator(_criteria)
                    found = found.Where(Function(o) ev.Fit(o)).ToList()
                End If
                found = Session.SortInMemory(found, _sorting)
                If _top > 0 Then found = found.Take(_top).ToList()
                _items.AddRange(found)
            End If
            For Each o As Object In _items
                Watch(o, True)
            Next
            ApplyFilter()
        End Sub

        ''' <summary>A change of an object's property shows in bound lists as a changed item.</summary>
        Private Sub Watch(ByVal o As Object, ByVal [on] As Boolean)
            Dim n As INotifyPropertyChanged = TryCast(o, INotifyPropertyChanged)
            If n Is Nothing Then Return
            If [on] Then
                AddHandler n.PropertyChanged, AddressOf ItemPropertyChanged
            Else
                RemoveHandler n.PropertyChanged, AddressOf ItemPropertyChanged
            End If
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                For Each o As Object In _items
                    Watch(o, False)
                Next
            End If
            MyBase.Dispose(disposing)
        End Sub

        Private Sub ItemPropertyChanged(ByVal sender As Object, ByVal e As PropertyChangedEventArgs)
            If TypeOf sender Is XPBaseObject AndAlso DirectCast(sender, XPBaseObject).IsDeleted Then
                RemoveFromAssociation(sender)
                Return
            End If
            ' A value set in code (not the one an editor writes) names its property: the editors bound to it read it again
            Dim i As Integer = _visible.IndexOf(sender)
            If i >= 0 Then RaiseEvent ListChanged(Me, New ListChangedEventArgs(ListChangedType.ItemChanged, i, If(e.PropertyName = XPPathDescriptor.Writing, Nothing, GetItemProperties(Nothing).Find(e.PropertyName, False))))
        End Sub

        Private Sub ApplyFilter()
            If _filter Is Nothing Then
                _visible = New List(Of Object)(_items)
            Else
                Dim ev As New ExpressionEvaluator(_filter)
                _visible = _items.Where(Function(o) ev.Fit(o)).ToList()
            End If
        End Sub

        Private Function Fits(ByVal o As Object) As Boolean
            Return _filter Is Nothing OrElse New ExpressionEvaluator(_filter).Fit(o)
        End Function

        Private Sub RaiseReset()
            RaiseEvent ListChanged(Me, New ListChangedEventArgs(ListChangedType.Reset, -1))
        End Sub
#End Region

#Region "List"
        Public ReadOnly Property Count As Integer Implements ICollection.Count
            Get
                EnsureLoaded()
                Return _visible.Count
            End Get
        End Property

        Default Public Property Item(ByVal index As Integer) As Object Implements IList.Item
            Get
                EnsureLoaded()
                Return _visible(index)
            End Get
            Set(ByVal value As Object)
                Throw New NotSupportedException()
            End Set
        End Property

        ''' <summary>The object at a position (as Item).</summary>
        Public Function [Object](ByVal index As Integer) As Object
            Return Item(index)
        End Function

        Public Function Add(ByVal newObject As Object) As Integer Implements IList.Add
            EnsureLoaded()
            Dim refMember As XPMemberInfo = ReferenceMember
            If refMember IsNot Nothing AndAlso refMember.GetValue(newObject) IsNot Owner Then
                refMember.SetValue(newObject, Owner)
            End If
            AddFromAssociation(newObject)
            Return _visible.IndexOf(newObject)
        End Function

        ''' <summary>Takes in an object (an association reference now points at the owner).</summary>
        Friend Sub AddFromAssociation(ByVal obj As Object)
            If Not _loaded OrElse _items.Contains(obj) Then Return
            _items.Add(obj)
            Watch(obj, True)
            If Fits(obj) Then
                _visible.Add(obj)
                RaiseEvent ListChanged(Me, New ListChangedEventArgs(ListChangedType.ItemAdded, _visible.Count - 1))
            End If
        End Sub

        Friend Sub RemoveFromAssociation(ByVal obj As Object)
            If Not _loaded Then Return
            If _items.Remove(obj) Then Watch(obj, False)
            Dim i As Integer = _visible.IndexOf(obj)
            If i >= 0 Then
                _visible.RemoveAt(i)
                RaiseEvent ListChanged(Me, New ListChangedEventArgs(ListChangedType.ItemDeleted, i))
            End If
        End Sub

        Public Sub Remove(ByVal theObject As Object) Implements IList.Remove
            EnsureLoaded()
            Dim refMember As XPMemberInfo = ReferenceMember
            If refMember IsNot Nothing AndAlso refMember.GetValue(theObject) Is Owner Then refMember.SetValue(theObject, Nothing)
            RemoveFromAssociation(theObject)
            If DeleteObjectOnRemove Then
                Dim p As XPBaseObject = TryCast(theObject, XPBaseObject)
                If p IsNot Nothing Then p.Delete()
            End If
        End Sub

        Public Sub RemoveAt(ByVal index As Integer) Implements IList.RemoveAt
            Remove(Item(index))
        End Sub

        Public Function IndexOf(ByVal value As Object) As Integer Implements IList.IndexOf
            EnsureLoaded()
            Return _visible.IndexOf(value)
        End Function

        Public Function Contains(ByVal value As Object) As Boolean Implements IList.Contains
            Return IndexOf(value) >= 0
        End Function

        Private Sub Insert(ByVal index As Integer, ByVal value As Object) Implements IList.Insert
            Add(value)
        End Sub

        Private Sub Clear() Implements IList.Clear
            For Each o As Object In _visible.ToList()
                Remove(o)
            Next
        End Sub

        Public ReadOnly Property IsReadOnly As Boolean Implements IList.IsReadOnly
            Get
                Return False
            End Get
        End Property

        Public ReadOnly Property IsFixedSize As Boolean Implements IList.IsFixedSize
            Get
                Return False
            End Get
        End Property

        Public Sub CopyTo(ByVal array As Array, ByVal index As Integer) Implements ICollection.CopyTo
            EnsureLoaded()
            DirectCast(_visible, ICollection).CopyTo(array, index)
        End Sub

        Public ReadOnly Property SyncRoot As Object Implements ICollection.SyncRoot
            Get
                Return Me
            End Get
        End Property

        Public ReadOnly Property IsSynchronized As Boolean Implements ICollection.IsSynchronized
            Get
                Return False
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Snapshot().GetEnumerator()
        End Function

        ''' <summary>A copy of the visible objects, so that loops may change the collection.</summary>
        Friend Function Snapshot() As List(Of Object)
            EnsureLoaded()
            Return _visible.ToList()
        End Function
#End Region

#Region "Binding"
        Public Function AddNew() As Object Implements IBindingList.AddNew
            Dim o As Object = Activator.CreateInstance(_objectType, Session)
            Add(o)
            _addedNew = o
            Return o
        End Function

        Private _addedNew As Object

        ''' <summary>A new row given up: the object leaves the list and its session, never saved.</summary>
        Public Sub CancelNew(ByVal itemIndex As Integer) Implements ICancelAddNew.CancelNew
            If _addedNew Is Nothing OrElse IndexOf(_addedNew) <> itemIndex Then Return
            Dim o As XPBaseObject = DirectCast(_addedNew, XPBaseObject)
            _addedNew = Nothing
            Remove(o)
            If Not o.IsDeleted Then o.Delete()
        End Sub

        Public Sub EndNew(ByVal itemIndex As Integer) Implements ICancelAddNew.EndNew
            If _addedNew IsNot Nothing AndAlso IndexOf(_addedNew) = itemIndex Then _addedNew = Nothing
        End Sub

        Public ReadOnly Property AllowNew As Boolean Implements IBindingList.AllowNew
            Get
                Return (BindingBehavior And CollectionBindingBehavior.AllowNew) <> 0 AndAlso _objectType IsNot Nothing AndAlso Not _objectType.IsAbstract
            End Get
        End Property

        Public ReadOnly Property AllowEdit As Boolean Implements IBindingList.AllowEdit
            Get
                Return True
            End Get
        End Property

        Public ReadOnly Property AllowRemove As Boolean Implements IBindingList.AllowRemove
            Get
                Return (BindingBehavior And CollectionBindingBehavior.AllowRemove) <> 0
            End Get
        End Property

        Public ReadOnly Property SupportsChangeNotification As Boolean Implements IBindingList.SupportsChangeNotification
            Get
                Return True
            End Get
        End Property

        Public ReadOnly Property SupportsSearching As Boolean Implements IBindingList.SupportsSearching
            Get
                Return True
            End Get
        End Property

        Public ReadOnly Property SupportsSorting As Boolean Implements IBindingList.SupportsSorting
            Get
                Return True
            End Get
        End Property

        Public ReadOnly Property IsSorted As Boolean Implements IBindingList.IsSorted
            Get
                Return _sorting.Count > 0
            End Get
        End Property

        Public ReadOnly Property SortProperty As PropertyDescriptor Implements IBindingList.SortProperty
            Get
                If _sorting.Count = 0 Then Return Nothing
                Return GetItemProperties(Nothing).Find(_sorting(0).PropertyName, True)
            End Get
        End Property

        Public ReadOnly Property SortDirection As ListSortDirection Implements IBindingList.SortDirection
            Get
                Return If(_sorting.Count > 0 AndAlso _sorting(0).Direction = DB.SortingDirection.Descending, ListSortDirection.Descending, ListSortDirection.Ascending)
            End Get
        End Property

        Public Sub ApplySort(ByVal [property] As PropertyDescriptor, ByVal direction As ListSortDirection) Implements IBindingList.ApplySort
            _sorting.Clear()
            _sorting.Add(New SortProperty([property].Name, If(direction = ListSortDirection.Descending, DB.SortingDirection.Descending, DB.SortingDirection.Ascending)))
        End Sub

        Public Sub RemoveSort() Implements IBindingList.RemoveSort
            _sorting.Clear()
        End Sub

        Public Function Find(ByVal [property] As PropertyDescriptor, ByVal key As Object) As Integer Implements IBindingList.Find
            EnsureLoaded()
            For i As Integer = 0 To _visible.Count - 1
                If ExpressionEvaluator.ValuesEqual([property].GetValue(_visible(i)), key) Then Return i
            Next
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
            If listAccessors IsNot Nothing AndAlso listAccessors.Length > 0 Then
                Dim t As Type = listAccessors(listAccessors.Length - 1).PropertyType
                If t.IsGenericType Then Return XPPathDescriptor.ForType(t.GetGenericArguments()(0), Nothing)
                Return TypeDescriptor.GetProperties(t)
            End If
            If _descriptors Is Nothing Then _descriptors = XPPathDescriptor.ForType(_objectType, _displayable)
            Return _descriptors
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
#End Region
    End Class

    Public Class XPCollection(Of T)
        Inherits XPCollection
        Implements IEnumerable(Of T)

        Public Sub New()
            MyBase.New(Nothing, GetType(T))
        End Sub

        Public Sub New(ByVal session As Session)
            MyBase.New(session, GetType(T))
        End Sub

        Public Sub New(ByVal session As Session, ByVal theCriteria As CriteriaOperator, ByVal ParamArray sortProperties As SortProperty())
            MyBase.New(session, GetType(T), theCriteria, sortProperties)
        End Sub

        Public Sub New(ByVal theCriteria As CriteriaOperator, ByVal ParamArray sortProperties As SortProperty())
            MyBase.New(Nothing, GetType(T), theCriteria, sortProperties)
        End Sub

        Friend Sub New(ByVal session As Session, ByVal owner As XPBaseObject, ByVal ownerMember As XPMemberInfo)
            MyBase.New(session, owner, ownerMember)
        End Sub

        Default Public Shadows ReadOnly Property Item(ByVal index As Integer) As T
            Get
                Return CType(MyBase.Item(index), T)
            End Get
        End Property

        Public Shadows Function GetEnumerator() As IEnumerator(Of T) Implements IEnumerable(Of T).GetEnumerator
            Return Snapshot().Cast(Of T)().ToList().GetEnumerator()
        End Function

        Public Shadows Function Add(ByVal newObject As T) As Integer
            Return MyBase.Add(newObject)
        End Function
    End Class

    ''' <summary>A bindable column of persistent objects: a member, a dotted path (a.b.c) or a reference key (ref!Key, writable).</summary>
    Friend Class XPPathDescriptor
        Inherits PropertyDescriptor

        Private ReadOnly _path As String
        Private ReadOnly _type As Type
        Private ReadOnly _componentType As Type
        Private ReadOnly _member As XPMemberInfo
        Private ReadOnly _inner As PropertyDescriptor
        ''' <summary>The reference a "ref!Key" path sets: a key written to it sets the object of that key.</summary>
        Private _keyRef As XPMemberInfo

        Private Sub New(ByVal name As String, ByVal componentType As Type, ByVal type As Type, ByVal member As XPMemberInfo, ByVal inner As PropertyDescriptor)
            MyBase.New(name, Nothing)
            _path = name
            _componentType = componentType
            _type = type
            _member = member
            _inner = inner
        End Sub

        ''' <summary>The direct members of a class, each reference's key and one level into it, plus the listed extra paths.</summary>
        Public Shared Function ForType(ByVal t As Type, ByVal displayable As String) As PropertyDescriptorCollection
            Dim list As New List(Of PropertyDescriptor)
            If t Is Nothing Then Return New PropertyDescriptorCollection(list.ToArray())
            Dim names As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
            For Each pd As PropertyDescriptor In TypeDescriptor.GetProperties(t)
                If Not pd.IsBrowsable Then Continue For
                list.Add(New XPPathDescriptor(pd.Name, t, pd.PropertyType, Nothing, pd))
                names.Add(pd.Name)
            Next
            If GetType(XPBaseObject).IsAssignableFrom(t) Then
                Dim ci As XPClassInfo = XPClassInfo.GetClassInfo(t)
                For Each m As XPMemberInfo In ci.PersistentProperties
                    If Not names.Contains(m.Name) Then
                        list.Add(New XPPathDescriptor(m.Name, t, m.MemberType, m, Nothing))
                        names.Add(m.Name)
                    End If
                    If m.IsReference Then
                        Dim kp As String = m.Name & "!Key"
                        If names.Add(kp) Then list.Add(New XPPathDescriptor(kp, t, PathType(t, kp), Nothing, Nothing) With {._keyRef = m})
                        For Each sm As XPMemberInfo In m.ReferenceType.PersistentProperties
                            Dim p As String = m.Name & "." & sm.Name
                            If names.Add(p) Then list.Add(New XPPathDescriptor(p, t, sm.MemberType, Nothing, Nothing))
                        Next
                    End If
                Next
            End If
            If Not String.IsNullOrEmpty(displayable) Then
                ' the displayable properties are the list's only columns
                Dim all As New PropertyDescriptorCollection(list.ToArray())
                list.Clear()
                For Each raw As String In displayable.Split(";"c)
                    Dim p As String = raw.Trim()
                    If p.Length = 0 OrElse list.Any(Function(d) String.Equals(d.Name, p, StringComparison.OrdinalIgnoreCase)) Then Continue For
                    list.Add(If(all.Find(p, True), New XPPathDescriptor(p, t, PathType(t, p), Nothing, Nothing)))
                Next
            End If
            Return New PropertyDescriptorCollection(list.ToArray())
        End Function

        Private Shared Function PathType(ByVal t As Type, ByVal path As String) As Type
            Dim current As Type = t
            For Each rawPart As String In path.Split("."c)
                Dim suffix As String = Nothing
                Dim pd As PropertyDescriptor = TypeDescriptor.GetProperties(current).Find(ExpressionEvaluator.SplitPathStep(rawPart, suffix), True)
                If pd Is Nothing Then Return GetType(Object)
                current = pd.PropertyType
                If suffix = "!Key" AndAlso GetType(XPBaseObject).IsAssignableFrom(current) Then
                    current = If(XPClassInfo.GetClassInfo(current).KeyProperty?.MemberType, GetType(Object))
                End If
            Next
            Return current
        End Function

        Public Overrides ReadOnly Property ComponentType As Type
            Get
                Return _componentType
            End Get
        End Property

        Public Overrides ReadOnly Property PropertyType As Type
            Get
                Return _type
            End Get
        End Property

        Public Overrides ReadOnly Property IsReadOnly As Boolean
            Get
                If _inner IsNot Nothing Then Return _inner.IsReadOnly
                Return _member Is Nothing AndAlso _keyRef Is Nothing
            End Get
        End Property

        Public Overrides Function GetValue(ByVal component As Object) As Object
            If component Is Nothing Then Return Nothing
            If _inner IsNot Nothing Then Return _inner.GetValue(component)
            Return ExpressionEvaluator.GetPathValue(component, _path)
        End Function

        ''' <summary>The member a bound editor or grid writes through a descriptor, while it writes.</summary>
        <ThreadStatic> Friend Shared Writing As String

        Public Overrides Sub SetValue(ByVal component As Object, ByVal value As Object)
            Writing = _path.Split("."c, "!"c)(0)
            Try
                SetMemberValue(component, value)
            Finally
                Writing = Nothing
            End Try
            OnValueChanged(component, EventArgs.Empty)
        End Sub

        Private Sub SetMemberValue(ByVal component As Object, ByVal value As Object)
            If _inner IsNot Nothing Then
                _inner.SetValue(component, value)
            ElseIf _member IsNot Nothing Then
                DirectCast(component, XPBaseObject).SetMemberValue(_member.Name, value)
            ElseIf _keyRef IsNot Nothing Then
                Dim obj As XPBaseObject = DirectCast(component, XPBaseObject)
                Dim empty As Boolean = value Is Nothing OrElse IsDBNull(value) OrElse (TypeOf value Is String AndAlso CStr(value).Length = 0)
                obj.SetMemberValue(_keyRef.Name, If(empty, Nothing, obj.Session.GetObjectByKey(_keyRef.ReferenceType.ClassType, value)))
            Else
                Throw New NotSupportedException("The path " & _path & " is read-only")
            End If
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

End Namespace
