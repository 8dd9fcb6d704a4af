' A row whose only data is its compound key: a group number, a menu group code and a menu item
' code, which together identify the row.
Imports DevExpress.Xpo
Namespace ORDER
Public Class SysGroupeDroits
    Inherits XPBaseObject

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
    ''' <summary>
    ''' XPO maps the structure's members to the named columns. No part of the key is generated, so
    ''' all three must be set before saving.
    ''' </summary>
    <Key(), Persistent()>
    Public CompoundKey1 As CompoundKey1Struct
    Public Structure CompoundKey1Struct
        <Persistent("sgd_utgroupe")>
        Public Property sgd_utgroupe As Integer
        <Size(10), Persistent("sgd_menugroupe")>
        Public Property sgd_menugroupe As String
        <Size(50), Persistent("sgd_menuitem")>
        Public Property sgd_menuitem As String
    End Structure
End Class
End Namespace
