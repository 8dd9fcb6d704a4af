' Stand-in for the XPO persistent base classes (DevExpress.Xpo.XPBaseObject, XPLiteObject): change tracking
' through SetPropertyValue/OnChanged, association collections and the life-cycle hooks 001 overrides.
Imports System.ComponentModel
Imports DevExpress.Xpo.Metadata

Namespace DevExpress.Xpo

    <TypeDescriptionProvider(GetType(XPObjectTypeDescriptionProvider))>
    Public MustInherit Class XPBaseObject
        Implements INotifyPropertyChanged

        Private ReadOnly _session As Session
        Private ReadOnly _collections As New Dictionary(Of String, XPCollection)(StringComparer.OrdinalIgnoreCase)
        Friend IsLoadingFlag As Boolean
        Friend IsDeletedFlag As Boolean
        Friend IsNewObject As Boolean
        ''' <summary>The key the object's row is stored under (Nothing while it is not stored).</summary>
        Friend StoredKey As Object
        ''' <summary>The OptimisticLockField value the row had when read or last written.</summary>
        Friend LockValue As Object

        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

        Public Sub New()
            Me.New(XpoDefault.Session)
        End Sub

        Public Sub New(ByVal session As Session)
            Me.New(session, Nothing)
        End Sub

        ''' <summary>
        ''' The classInfo argument is ignored. ClassInfo is always looked up from the object's
        ''' runtime type, whereas in XPO the class info passed here becomes the object's ClassInfo.
        ''' </summary>
        Public Sub New(ByVal session As Session, ByVal classInfo As XPClassInfo)
            _session = If(session, XpoDefault.Session)
            If Session.TakeLoadingFlag() Then Return
            IsNewObject = True
            _session.RegisterNew(Me)
            AfterConstruction()
        End Sub

        <Browsable(False)>
        Public ReadOnly Property Session As Session
            Get
                Return _session
            End Get
        End Property

        <Browsable(False)>
        Public ReadOnly Property ClassInfo As XPClassInfo
            Get
                Return XPClassInfo.GetClassInfo(Me.GetType())
            End Get
        End Property

        <Browsable(False)>
        Protected ReadOnly Property IsLoading As Boolean
            Get
                Return IsLoadingFlag
            End Get
        End Property

        <Browsable(False)>
        Public ReadOnly Property IsDeleted As Boolean
            Get
                Return IsDeletedFlag
            End Get
        End Property

#Region "Life cycle"
        Public Overridable Sub AfterConstruction()
        End Sub

        Protected Friend Overridable Sub OnSaving()
        End Sub

        Protected Friend Overridable Sub OnSaved()
        End Sub

        Protected Friend Overridable Sub OnDeleting()
        End Sub

        Protected Friend Overridable Sub OnDeleted()
        End Sub

        Protected Friend Overridable Sub OnLoading()
        End Sub

        Protected Friend Overridable Sub OnLoaded()
        End Sub

        Public Overridable Sub Save()
            _session.Save(Me)
        End Sub

        Public Overridable Sub Delete()
            _session.Delete(Me)
        End Sub

        Public Sub Reload()
            _session.Reload(Me)
        End Sub
#End Region

#Region "Values"
        ''' <summary>Stores a new property value; a change marks the object modified. False when the value is the same.</summary>
        Protected Function SetPropertyValue(Of T)(ByVal propertyName As String, ByRef propertyValueHolder As T, ByVal newValue As T) As Boolean
            If Object.Equals(propertyValueHolder, newValue) Then Return False
            Dim oldValue As T = propertyValueHolder
            propertyValueHolder = newValue
            OnChanged(propertyName, oldValue, newValue)
            Return True
        End Function

        ''' <summary>Tells the lists that hold the object (a delete: "IsDeleted").</summary>
        Friend Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub

        Protected Sub OnChanged(ByVal propertyName As String)
            OnChanged(propertyName, Nothing, Nothing)
        End Sub

        ''' <summary>Records a change: the unit of work will write the object, and association collections follow a reference change.</summary>
        Protected Overridable Sub OnChanged(ByVal propertyName As String, ByVal oldValue As Object, ByVal newValue As Object)
            If IsLoadingFlag Then Return
            Dim m As XPMemberInfo = ClassInfo.FindMember(propertyName)
            If m IsNot Nothing AndAlso m.IsReference AndAlso m.AssociationName IsNot Nothing Then
                Dim oldOwner As XPBaseObject = TryCast(oldValue, XPBaseObject)
                Dim newOwner As XPBaseObject = TryCast(newValue, XPBaseObject)
                If oldOwner IsNot Nothing AndAlso oldOwner IsNot newOwner Then oldOwner.RemoveFromAssociation(m, Me)
                If newOwner IsNot Nothing Then newOwner.AddToAssociation(m, Me)
            End If
            If m Is Nothing OrElse m.IsPersistent Then _session.MarkDirty(Me)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub

        Public Function GetMemberValue(ByVal propertyName As String) As Object
            Dim m As XPMemberInfo = ClassInfo.FindMember(propertyName)
            If m Is Nothing Then Throw New Exceptions.PropertyMissingException(Me.GetType().FullName, propertyName)
            Return m.GetValue(Me)
        End Function

        Public Sub SetMemberValue(ByVal propertyName As String, ByVal newValue As Object)
            Dim m As XPMemberInfo = ClassInfo.FindMember(propertyName)
            If m Is Nothing Then Throw New Exceptions.PropertyMissingException(Me.GetType().FullName, propertyName)
            m.SetValue(Me, newValue)
            If m.IsPersistent AndAlso Not IsLoadingFlag Then _session.MarkDirty(Me)
        End Sub

        ''' <summary>Sets a generated key after insert or on rollback, without counting it as a change.</summary>
        Friend Sub SetKeyQuietly(ByVal key As Object)
            Dim was As Boolean = IsLoadingFlag
            IsLoadingFlag = True
            Try
                ClassInfo.KeyProperty.SetValue(Me, key)
            Finally
                IsLoadingFlag = was
            End Try
        End Sub
#End Region

#Region "Associations"
        ''' <summary>The objects on the other side of an association, kept for the life of this object.</summary>
        Protected Function GetCollection(Of T)(ByVal propertyName As String) As XPCollection(Of T)
            Dim coll As XPCollection = Nothing
            If Not _collections.TryGetValue(propertyName, coll) Then
                Dim m As XPMemberInfo = ClassInfo.GetMember(propertyName)
                coll = New XPCollection(Of T)(_session, Me, m)
                _collections(propertyName) = coll
            End If
            Return DirectCast(coll, XPCollection(Of T))
        End Function

        Friend Function GetAssociationCollection(ByVal m As XPMemberInfo) As XPCollection
            Return DirectCast(m.GetValue(Me), XPCollection)
        End Function

        Private Function LoadedCollectionFor(ByVal reference As XPMemberInfo) As XPCollection
            Dim listMember As XPMemberInfo = ClassInfo.FindAssociationList(reference)
            If listMember Is Nothing Then Return Nothing
            Dim coll As XPCollection = Nothing
            _collections.TryGetValue(listMember.Name, coll)
            Return coll
        End Function

        Friend Sub RemoveFromAssociation(ByVal reference As XPMemberInfo, ByVal child As XPBaseObject)
            LoadedCollectionFor(reference)?.RemoveFromAssociation(child)
        End Sub

        Friend Sub AddToAssociation(ByVal reference As XPMemberInfo, ByVal child As XPBaseObject)
            LoadedCollectionFor(reference)?.AddFromAssociation(child)
        End Sub
#End Region

    End Class

    Public MustInherit Class XPLiteObject
        Inherits XPBaseObject

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub

        Public Sub New(ByVal session As Session, ByVal classInfo As XPClassInfo)
            MyBase.New(session, classInfo)
        End Sub
    End Class

End Namespace
