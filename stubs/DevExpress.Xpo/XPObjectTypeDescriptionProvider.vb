' Stand-in for the property view XPO gives a persistent object (DevExpress.Xpo): besides its members, each reference's
' key as "ref!Key", read and written as the key of the referenced object.
Imports System.Collections.Concurrent
Imports System.ComponentModel

Namespace DevExpress.Xpo

    ''' <summary>
    ''' The properties of one persistent object, as a WinForms binding asks for them (Mono's Binding reads and writes
    ''' through TypeDescriptor.GetProperties of the current object): its members plus "ref!Key" of each reference, so an
    ''' editor bound to "doe_tiers!Key" shows and sets the key of the referenced client.
    ''' </summary>
    Friend Class XPObjectTypeDescriptionProvider
        Inherits TypeDescriptionProvider

        Private Shared ReadOnly _byType As New ConcurrentDictionary(Of Type, PropertyDescriptorCollection)()

        Public Sub New()
            MyBase.New(TypeDescriptor.GetProvider(GetType(Object)))
        End Sub

        Public Overrides Function GetTypeDescriptor(objectType As Type, instance As Object) As ICustomTypeDescriptor
            Dim inner As ICustomTypeDescriptor = MyBase.GetTypeDescriptor(objectType, instance)
            If instance Is Nothing Then Return inner
            Return New ObjectDescriptor(inner, objectType)
        End Function

        Private Class ObjectDescriptor
            Inherits CustomTypeDescriptor

            Private ReadOnly _type As Type

            Public Sub New(parent As ICustomTypeDescriptor, type As Type)
                MyBase.New(parent)
                _type = type
            End Sub

            Public Overrides Function GetProperties() As PropertyDescriptorCollection
                Return _byType.GetOrAdd(_type, Function(t) New PropertyDescriptorCollection(XPPathDescriptor.ForType(t, Nothing).Cast(Of PropertyDescriptor)().Where(Function(p) Not p.Name.Contains(".")).ToArray()))
            End Function

            Public Overrides Function GetProperties(attributes As Attribute()) As PropertyDescriptorCollection
                If attributes Is Nothing OrElse attributes.Length = 0 Then Return GetProperties()
                Return MyBase.GetProperties(attributes)
            End Function
        End Class
    End Class

End Namespace
