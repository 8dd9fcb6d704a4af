' Stand-in for the mapping attributes (DevExpress.Xpo) and class metadata (DevExpress.Xpo.Metadata) of XPO:
' reads a persistent class into its table, columns, key, references and association collections.
Imports System.Reflection
Imports DevExpress.Xpo.Metadata

Namespace DevExpress.Xpo

    <AttributeUsage(AttributeTargets.Class Or AttributeTargets.Property Or AttributeTargets.Field, Inherited:=True)>
    Public Class PersistentAttribute
        Inherits Attribute
        Public ReadOnly Property MapTo As String
        Public Sub New()
        End Sub
        Public Sub New(ByVal mapTo As String)
            Me.MapTo = mapTo
        End Sub
    End Class

    <AttributeUsage(AttributeTargets.Class Or AttributeTargets.Property Or AttributeTargets.Field, Inherited:=True)>
    Public Class NonPersistentAttribute
        Inherits Attribute
    End Class

    <AttributeUsage(AttributeTargets.Property Or AttributeTargets.Field)>
    Public Class KeyAttribute
        Inherits Attribute
        Public ReadOnly Property AutoGenerate As Boolean
        Public Sub New()
        End Sub
        Public Sub New(ByVal autoGenerate As Boolean)
            Me.AutoGenerate = autoGenerate
        End Sub
    End Class

    <AttributeUsage(AttributeTargets.Property Or AttributeTargets.Field)>
    Public Class SizeAttribute
        Inherits Attribute
        Public Const Unlimited As Integer = -1
        Public ReadOnly Property Size As Integer
        Public Sub New(ByVal size As Integer)
            Me.Size = size
        End Sub
    End Class

    <AttributeUsage(AttributeTargets.Property Or AttributeTargets.Field)>
    Public Class AssociationAttribute
        Inherits Attribute
        Public ReadOnly Property Name As String
        Public ReadOnly Property ElementType As Type
        Public Sub New()
        End Sub
        Public Sub New(ByVal name As String)
            Me.Name = name
        End Sub
        Public Sub New(ByVal name As String, ByVal elementType As Type)
            Me.Name = name
            Me.ElementType = elementType
        End Sub
    End Class

    Public Enum SortDirection
        None
        Ascending
        Descending
    End Enum

    Public Enum CollectionBindingBehavior
        AllowNone = 0
        AllowNew = 1
        AllowRemove = 2
        AllowAll = 3
    End Enum

    ''' <summary>One sort key of a collection or view: a property name ("[x]" or "x") or an expression.</summary>
    Public Class SortProperty
        Public Property [Property] As DevExpress.Data.Filtering.CriteriaOperator
        Public Property Direction As DB.SortingDirection

        Public Sub New()
        End Sub

        Public Sub New(ByVal propertyName As String, ByVal direction As DB.SortingDirection)
            Me.PropertyName = propertyName
            Me.Direction = direction
        End Sub

        Public Sub New(ByVal [property] As DevExpress.Data.Filtering.CriteriaOperator, ByVal direction As DB.SortingDirection)
            Me.Property = [property]
            Me.Direction = direction
        End Sub

        Public Property PropertyName As String
            Get
                If [Property] Is Nothing Then Return Nothing
                Dim op As DevExpress.Data.Filtering.OperandProperty = TryCast([Property], DevExpress.Data.Filtering.OperandProperty)
                If op IsNot Nothing Then Return op.PropertyName
                Return [Property].ToString()
            End Get
            Set(ByVal value As String)
                [Property] = If(String.IsNullOrEmpty(value), Nothing, DevExpress.Data.Filtering.CriteriaOperator.Parse(value))
            End Set
        End Property
    End Class

    Public Class SortingCollection
        Inherits System.Collections.ObjectModel.Collection(Of SortProperty)
        Friend Event Changed As EventHandler

        Public Sub New()
        End Sub

        Public Sub New(ByVal ParamArray properties As SortProperty())
            AddRange(properties)
        End Sub

        Public Sub AddRange(ByVal properties As SortProperty())
            If properties Is Nothing Then Return
            For Each p As SortProperty In properties
                Add(p)
            Next
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As SortProperty)
            MyBase.InsertItem(index, item)
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub RemoveItem(ByVal index As Integer)
            MyBase.RemoveItem(index)
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
    End Class

End Namespace

Namespace DevExpress.Xpo.Metadata

    ''' <summary>One table column of a class: a member, or a property of a struct key member.</summary>
    Friend Class XPColumn
        Public Name As String
        Public Member As XPMemberInfo
        Public SubProperty As PropertyInfo
        Public StorageType As Type
        Public Size As Integer

        Public Function GetValue(ByVal obj As Object) As Object
            Dim v As Object = Member.GetRawValue(obj)
            If SubProperty IsNot Nothing Then Return If(v Is Nothing, Nothing, SubProperty.GetValue(v, Nothing))
            Dim p As XPBaseObject = TryCast(v, XPBaseObject)
            If p IsNot Nothing Then Return p.ClassInfo.GetKeyValue(p)
            Return v
        End Function
    End Class

    Public Class XPMemberInfo
        Private ReadOnly _prop As PropertyInfo
        Private ReadOnly _field As FieldInfo
        Private _referenceInfo As XPClassInfo

        Public ReadOnly Property Owner As XPClassInfo
        Public ReadOnly Property Name As String
        Public ReadOnly Property MemberType As Type
        Public ReadOnly Property MappingField As String
        Public ReadOnly Property Size As Integer
        Public ReadOnly Property IsKey As Boolean
        Public ReadOnly Property IsAutoGenerate As Boolean
        Public ReadOnly Property IsPersistent As Boolean
        Public ReadOnly Property IsAssociationList As Boolean
        Public ReadOnly Property AssociationName As String
        Public ReadOnly Property CollectionElementType As Type
        Public ReadOnly Property IsStruct As Boolean

        Friend Sub New(ByVal owner As XPClassInfo, ByVal member As MemberInfo)
            Me.Owner = owner
            Name = member.Name
            _prop = TryCast(member, PropertyInfo)
            _field = TryCast(member, FieldInfo)
            MemberType = If(_prop IsNot Nothing, _prop.PropertyType, _field.FieldType)
            Dim pa As PersistentAttribute = member.GetCustomAttribute(Of PersistentAttribute)(True)
            MappingField = If(pa IsNot Nothing AndAlso Not String.IsNullOrEmpty(pa.MapTo), pa.MapTo, Name)
            Dim sa As SizeAttribute = member.GetCustomAttribute(Of SizeAttribute)(True)
            Size = If(sa IsNot Nothing, sa.Size, 100)
            Dim ka As KeyAttribute = member.GetCustomAttribute(Of KeyAttribute)(True)
            IsKey = ka IsNot Nothing
            IsAutoGenerate = ka IsNot Nothing AndAlso ka.AutoGenerate
            Dim aa As AssociationAttribute = member.GetCustomAttribute(Of AssociationAttribute)(True)
            AssociationName = aa?.Name
            If GetType(XPCollection).IsAssignableFrom(MemberType) Then
                IsAssociationList = aa IsNot Nothing
                CollectionElementType = If(aa?.ElementType, If(MemberType.IsGenericType, MemberType.GetGenericArguments()(0), Nothing))
            ElseIf member.GetCustomAttribute(Of NonPersistentAttribute)(True) Is Nothing Then
                ' A property with no public setter counts as not persistent here even when it
                ' carries Persistent, while XPO persists a read-only property marked with that
                ' attribute.
                Dim writable As Boolean = _field IsNot Nothing OrElse (_prop.CanWrite AndAlso _prop.GetSetMethod() IsNot Nothing AndAlso _prop.GetIndexParameters().Length = 0)
                IsStruct = MemberType.IsValueType AndAlso Not MemberType.IsPrimitive AndAlso Not MemberType.IsEnum AndAlso
                           Nullable.GetUnderlyingType(MemberType) Is Nothing AndAlso Type.GetTypeCode(MemberType) = TypeCode.Object AndAlso
                           MemberType IsNot GetType(Guid) AndAlso MemberType IsNot GetType(TimeSpan)
                IsPersistent = writable AndAlso (IsStruct OrElse IsStorable(MemberType) OrElse IsReference)
            End If
        End Sub

        Friend Shared Function IsStorable(ByVal t As Type) As Boolean
            t = If(Nullable.GetUnderlyingType(t), t)
            If t.IsEnum OrElse t Is GetType(Byte()) OrElse t Is GetType(Guid) OrElse t Is GetType(TimeSpan) Then Return True
            Select Case Type.GetTypeCode(t)
                Case TypeCode.Object, TypeCode.Empty, TypeCode.DBNull
                    Return False
            End Select
            Return True
        End Function

        Public ReadOnly Property IsReference As Boolean
            Get
                Return GetType(XPBaseObject).IsAssignableFrom(MemberType)
            End Get
        End Property

        ''' <summary>The class a reference member points to.</summary>
        Public ReadOnly Property ReferenceType As XPClassInfo
            Get
                If Not IsReference Then Return Nothing
                If _referenceInfo Is Nothing Then _referenceInfo = XPClassInfo.GetClassInfo(MemberType)
                Return _referenceInfo
            End Get
        End Property

        Public ReadOnly Property IsCollection As Boolean
            Get
                Return IsAssociationList
            End Get
        End Property

        Friend Function GetRawValue(ByVal obj As Object) As Object
            If _prop IsNot Nothing Then Return _prop.GetValue(obj, Nothing)
            Return _field.GetValue(obj)
        End Function

        Public Function GetValue(ByVal obj As Object) As Object
            Return GetRawValue(obj)
        End Function

        Public Sub SetValue(ByVal obj As Object, ByVal value As Object)
            Dim v As Object = ConvertTo(value, MemberType)
            If _prop IsNot Nothing Then
                If Not _prop.CanWrite Then Throw New InvalidOperationException("Member " & Name & " is read-only")
                _prop.SetValue(obj, v, Nothing)
            Else
                _field.SetValue(obj, v)
            End If
        End Sub

        ''' <summary>Converts a stored or given value to a member type.</summary>
        Friend Shared Function ConvertTo(ByVal value As Object, ByVal t As Type) As Object
            If value Is Nothing OrElse TypeOf value Is DBNull Then
                If t.IsValueType AndAlso Nullable.GetUnderlyingType(t) Is Nothing Then Return Activator.CreateInstance(t)
                Return Nothing
            End If
            If t.IsInstanceOfType(value) Then Return value
            Dim u As Type = If(Nullable.GetUnderlyingType(t), t)
            If u.IsEnum Then
                If TypeOf value Is String Then Return [Enum].Parse(u, CStr(value))
                Return [Enum].ToObject(u, Convert.ToInt64(value))
            End If
            If u Is GetType(Date) AndAlso TypeOf value Is String Then
                Return Date.Parse(CStr(value), Globalization.CultureInfo.InvariantCulture)
            End If
            If u Is GetType(Boolean) AndAlso TypeOf value Is String Then
                Dim s As String = CStr(value)
                If s = "1" OrElse s = "0" Then Return s = "1"
            End If
            If u Is GetType(Guid) Then Return New Guid(value.ToString())
            If u Is GetType(TimeSpan) Then Return TimeSpan.Parse(value.ToString(), Globalization.CultureInfo.InvariantCulture)
            If u Is GetType(Byte()) Then Return value
            If TypeOf value Is IConvertible AndAlso GetType(IConvertible).IsAssignableFrom(u) Then
                Return Convert.ChangeType(value, u, Globalization.CultureInfo.InvariantCulture)
            End If
            Return value
        End Function

        Public Overrides Function ToString() As String
            Return Name
        End Function
    End Class

    Public Class XPClassInfo
        Private Shared ReadOnly _cache As New Dictionary(Of Type, XPClassInfo)
        Private ReadOnly _members As New Dictionary(Of String, XPMemberInfo)(StringComparer.OrdinalIgnoreCase)
        Private ReadOnly _persistent As New List(Of XPMemberInfo)
        Private ReadOnly _collections As New List(Of XPMemberInfo)
        Friend ReadOnly Columns As New List(Of XPColumn)

        Public ReadOnly Property ClassType As Type
        Public ReadOnly Property TableName As String
        Public ReadOnly Property IsPersistent As Boolean
        Public ReadOnly Property KeyProperty As XPMemberInfo
        ''' <summary>XPBaseObject classes carry the OptimisticLockField column; XPLiteObject classes do not.</summary>
        Public ReadOnly Property OptimisticLocking As Boolean

        Friend Const LockField As String = "OptimisticLockField"

        Public Shared Function GetClassInfo(ByVal t As Type) As XPClassInfo
            SyncLock _cache
                Dim ci As XPClassInfo = Nothing
                If Not _cache.TryGetValue(t, ci) Then
                    ci = New XPClassInfo(t)
                    _cache(t) = ci
                    ci.Build()
                End If
                Return ci
            End SyncLock
        End Function

        Private Sub New(ByVal t As Type)
            ClassType = t
            Dim pa As PersistentAttribute = t.GetCustomAttribute(Of PersistentAttribute)(False)
            TableName = If(pa IsNot Nothing AndAlso Not String.IsNullOrEmpty(pa.MapTo), pa.MapTo, t.Name)
            IsPersistent = t.GetCustomAttribute(Of NonPersistentAttribute)(False) Is Nothing AndAlso Not t.IsAbstract
            OptimisticLocking = Not GetType(XPLiteObject).IsAssignableFrom(t)
        End Sub

        Private Sub Build()
            ' Only public instance members are collected, so a non-public field marked Persistent
            ' is never mapped in this stub, while XPO maps such fields as columns.
            Dim flags As BindingFlags = BindingFlags.Public Or BindingFlags.Instance
            Dim found As New List(Of MemberInfo)
            Dim seen As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
            Dim level As Type = ClassType
            Dim levels As New List(Of Type)
            While level IsNot Nothing AndAlso level IsNot GetType(XPBaseObject) AndAlso level IsNot GetType(XPLiteObject)
                levels.Insert(0, level)
                level = level.BaseType
            End While
            For Each lt As Type In levels
                For Each m As MemberInfo In lt.GetMembers(flags Or BindingFlags.DeclaredOnly)
                    If (m.MemberType = MemberTypes.Property OrElse m.MemberType = MemberTypes.Field) AndAlso seen.Add(m.Name) Then found.Add(m)
                Next
            Next
            For Each m As MemberInfo In found
                Dim mi As New XPMemberInfo(Me, m)
                _members(mi.Name) = mi
                If mi.IsAssociationList Then
                    _collections.Add(mi)
                ElseIf mi.IsPersistent Then
                    _persistent.Add(mi)
                    If mi.IsKey AndAlso KeyProperty Is Nothing Then _KeyProperty = mi
                End If
            Next
            For Each mi As XPMemberInfo In _persistent
                If mi.IsStruct Then
                    For Each sp As PropertyInfo In mi.MemberType.GetProperties(flags)
                        If sp.GetCustomAttribute(Of NonPersistentAttribute)(True) IsNot Nothing Then Continue For
                        Dim spa As PersistentAttribute = sp.GetCustomAttribute(Of PersistentAttribute)(True)
                        Dim ssa As SizeAttribute = sp.GetCustomAttribute(Of SizeAttribute)(True)
                        Columns.Add(New XPColumn With {.Name = If(spa IsNot Nothing AndAlso spa.MapTo IsNot Nothing, spa.MapTo, sp.Name), .Member = mi,
                                    .SubProperty = sp, .StorageType = sp.PropertyType, .Size = If(ssa IsNot Nothing, ssa.Size, 100)})
                    Next
                Else
                    Columns.Add(New XPColumn With {.Name = mi.MappingField, .Member = mi, .StorageType = mi.MemberType, .Size = mi.Size})
                End If
            Next
        End Sub

        Public ReadOnly Property PersistentProperties As IList(Of XPMemberInfo)
            Get
                Return _persistent.AsReadOnly()
            End Get
        End Property

        Public ReadOnly Property CollectionProperties As IList(Of XPMemberInfo)
            Get
                Return _collections.AsReadOnly()
            End Get
        End Property

        Public ReadOnly Property Members As ICollection(Of XPMemberInfo)
            Get
                Return _members.Values
            End Get
        End Property

        Public Function FindMember(ByVal name As String) As XPMemberInfo
            Dim m As XPMemberInfo = Nothing
            _members.TryGetValue(name, m)
            Return m
        End Function

        Public Function GetMember(ByVal name As String) As XPMemberInfo
            Dim m As XPMemberInfo = FindMember(name)
            If m Is Nothing Then Throw New Exceptions.PropertyMissingException(ClassType.FullName, name)
            Return m
        End Function

        Friend ReadOnly Property KeyColumns As List(Of XPColumn)
            Get
                Return Columns.Where(Function(c) c.Member Is KeyProperty).ToList()
            End Get
        End Property

        Friend ReadOnly Property IsIdentity As Boolean
            Get
                If KeyProperty Is Nothing OrElse Not KeyProperty.IsAutoGenerate Then Return False
                Dim t As Type = KeyProperty.MemberType
                Return t Is GetType(Integer) OrElse t Is GetType(Long) OrElse t Is GetType(Short)
            End Get
        End Property

        ''' <summary>The key of an object (a struct for compound keys); its identity in a session.</summary>
        Public Function GetKeyValue(ByVal obj As Object) As Object
            If KeyProperty Is Nothing Then Return Nothing
            Return KeyProperty.GetRawValue(obj)
        End Function

        ''' <summary>The association list of this class named by an association, or the reference on the other side.</summary>
        Friend Function FindAssociationReference(ByVal associationName As String, ByVal ownerType As Type) As XPMemberInfo
            For Each m As XPMemberInfo In _persistent
                If m.IsReference AndAlso associationName IsNot Nothing AndAlso String.Equals(m.AssociationName, associationName, StringComparison.Ordinal) Then Return m
            Next
            For Each m As XPMemberInfo In _persistent
                If m.IsReference AndAlso m.MemberType.IsAssignableFrom(ownerType) AndAlso m.AssociationName IsNot Nothing Then Return m
            Next
            Return Nothing
        End Function

        Friend Function FindAssociationList(ByVal reference As XPMemberInfo) As XPMemberInfo
            For Each m As XPMemberInfo In _collections
                If String.Equals(m.AssociationName, reference.AssociationName, StringComparison.Ordinal) Then Return m
            Next
            Return Nothing
        End Function

        Public Overrides Function ToString() As String
            Return ClassType.FullName
        End Function
    End Class

End Namespace

Namespace DevExpress.Xpo.Exceptions
    Public Class PropertyMissingException
        Inherits Exception
        Public Sub New(ByVal className As String, ByVal propertyName As String)
            MyBase.New("The '" & className & "' type does not contain the '" & propertyName & "' property.")
        End Sub
    End Class

    Public Class KeyPropertyAbsentException
        Inherits Exception
        Public Sub New(ByVal className As String)
            MyBase.New("The '" & className & "' class has no key property and cannot be stored.")
        End Sub
    End Class
End Namespace
