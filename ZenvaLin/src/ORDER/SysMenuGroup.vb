' A persistent XPO row for a menu group with a code, a label and an order. It is attached to a
' SysMenuModule through the association that fills SysMenuModule.SysMenuGroups.
Imports DevExpress.Xpo
Namespace ORDER
Public Class SysMenuGroup
    Inherits XPBaseObject
    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
    Private fsyg_module As SysMenuModule
    Private fsyg_code As String
    Private fsyg_libelle As String
    Private fsyg_ordre As Integer
    ''' <summary>
    ''' Setting this reference adds the group to that module's SysMenuGroups list. The column stores
    ''' the module's key, which is a code of up to 10 characters.
    ''' </summary>
    <Size(10), Association("SysMenuGroupReferencesSysMenuModule")>
    Public Property syg_module As SysMenuModule
        Get
            Return fsyg_module
        End Get
        Set(ByVal value As SysMenuModule)
            SetPropertyValue("syg_module", fsyg_module, value)
        End Set
    End Property
    ''' <summary>
    ''' The key is a code the caller assigns, up to 10 characters. It is not generated on save, so
    ''' it must be set and unique before the first commit.
    ''' </summary>
    <Key(), Size(10)>
    Public Property syg_code As String
        Get
            Return fsyg_code
        End Get
        Set(ByVal value As String)
            SetPropertyValue("syg_code", fsyg_code, value)
        End Set
    End Property
    <Size(50)>
    Public Property syg_libelle As String
        Get
            Return fsyg_libelle
        End Get
        Set(ByVal value As String)
            SetPropertyValue("syg_libelle", fsyg_libelle, value)
        End Set
    End Property
    ''' <summary>
    ''' A stored order value only; this class does not sort by it.
    ''' </summary>
    Public Property syg_ordre As Integer
        Get
            Return fsyg_ordre
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("syg_ordre", fsyg_ordre, value)
        End Set
    End Property
End Class
End Namespace
