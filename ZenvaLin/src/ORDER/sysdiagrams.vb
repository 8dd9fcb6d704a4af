' A persistent XPO row that XPO maps by class name onto a table named sysdiagrams. It holds a
' named binary definition with an owner id and a version number.
Imports DevExpress.Xpo

Namespace ORDER
Public Class sysdiagrams
    Inherits XPBaseObject

    Sub New(session As Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

    Private fname As String
    Private fprincipal_id As Integer
    Private fdiagram_id As Integer
    Private fversion As Integer
    Private fdefinition As Byte()

    ''' <summary>
    ''' Size caps the name at 128 characters. The other string-free members are plain integers whose
    ''' meaning this class does not interpret.
    ''' </summary>
    <Size(128)>
    Public Property name As String
        Get
            Return fname
        End Get
        Set(ByVal value As String)
            SetPropertyValue("name", fname, value)
        End Set
    End Property

    Public Property principal_id As Integer
        Get
            Return fprincipal_id
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("principal_id", fprincipal_id, value)
        End Set
    End Property

    ''' <summary>
    ''' Key(True) makes diagram_id database-generated, so it reads 0 on a new object until the first
    ''' save, even though it is declared after two other properties.
    ''' </summary>
    <Key(True)>
    Public Property diagram_id As Integer
        Get
            Return fdiagram_id
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("diagram_id", fdiagram_id, value)
        End Set
    End Property

    Public Property version As Integer
        Get
            Return fversion
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("version", fversion, value)
        End Set
    End Property

    ''' <summary>
    ''' Size(SizeAttribute.Unlimited) maps the byte array to an unbounded binary column. The bytes
    ''' are stored as given and are not read or checked here.
    ''' </summary>
    <Size(SizeAttribute.Unlimited)>
    Public Property definition As Byte()
        Get
            Return fdefinition
        End Get
        Set(ByVal value As Byte())
            SetPropertyValue("definition", fdefinition, value)
        End Set
    End Property

End Class
End Namespace
