' A persistent XPO row for a group with a label, a default flag and a first-module code, keyed by
' a database-generated integer.
Imports DevExpress.Xpo

Namespace ORDER
Public Class SysGroupe
    Inherits XPBaseObject
    Sub New(session As Session)
        MyBase.New(session)
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
    Private fsgr_code As Integer
    Private fsgr_libelle As String
    Private fsgr_defaut As Boolean
    Private fsgr_premiermodule As String
    ''' <summary>
    ''' Key(True) lets the database assign the code on first save, so a new group reads 0 until
    ''' then.
    ''' </summary>
    <Key(True)>
    Public Property sgr_code As Integer
        Get
            Return fsgr_code
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("sgr_code", fsgr_code, value)
        End Set
    End Property
    <Size(50)>
    Public Property sgr_libelle As String
        Get
            Return fsgr_libelle
        End Get
        Set(ByVal value As String)
            SetPropertyValue("sgr_libelle", fsgr_libelle, value)
        End Set
    End Property
    ''' <summary>
    ''' A stored flag only; nothing in this class limits it to a single group.
    ''' </summary>
    Public Property sgr_defaut As Boolean
        Get
            Return fsgr_defaut
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("sgr_defaut", fsgr_defaut, value)
        End Set
    End Property
    ''' <summary>
    ''' Holds up to 10 characters, the same Size as SysMenuModule.smd_code.
    ''' </summary>
    <Size(10)>
    Public Property sgr_premiermodule As String
        Get
            Return fsgr_premiermodule
        End Get
        Set(ByVal value As String)
            SetPropertyValue("sgr_premiermodule", fsgr_premiermodule, value)
        End Set
    End Property
End Class
End Namespace
