' A persistent XPO row for a menu module with a code, a label and an order, plus the list of
' SysMenuGroup rows that reference it.
Imports DevExpress.Xpo
Namespace ORDER
Public Class SysMenuModule
    Inherits XPBaseObject
    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
    Private fsmd_code As String
    Private fsmd_libelle As String
    Private fsmd_ordre As Integer
    ''' <summary>
    ''' A key the caller assigns, up to 10 characters. SysMenuGroup.syg_module stores this value to
    ''' point at the module.
    ''' </summary>
    <Key(), Size(10)>
    Public Property smd_code As String
        Get
            Return fsmd_code
        End Get
        Set(ByVal value As String)
            SetPropertyValue("smd_code", fsmd_code, value)
        End Set
    End Property
    <Size(50)>
    Public Property smd_libelle As String
        Get
            Return fsmd_libelle
        End Get
        Set(ByVal value As String)
            SetPropertyValue("smd_libelle", fsmd_libelle, value)
        End Set
    End Property
    Public Property smd_ordre As Integer
        Get
            Return fsmd_ordre
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("smd_ordre", fsmd_ordre, value)
        End Set
    End Property

    ''' <summary>
    ''' Loads on first access from the SysMenuGroup rows whose syg_module uses the same association
    ''' name. Adding a group here sets its syg_module to this module.
    ''' </summary>
    <Association("SysMenuGroupReferencesSysMenuModule", GetType(SysMenuGroup))>
    Public ReadOnly Property SysMenuGroups As XPCollection(Of SysMenuGroup)
        Get
            Return GetCollection(Of SysMenuGroup)("SysMenuGroups")
        End Get
    End Property
End Class
End Namespace
