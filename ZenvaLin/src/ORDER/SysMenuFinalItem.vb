' A persistent XPO row that pairs a menu group code and an item code, each up to 10 characters,
' with an ordering number.
Imports DevExpress.Xpo

Namespace ORDER
Public Class SysMenuFinalItem
    Inherits XPBaseObject
    Sub New(session As Session)
        MyBase.New(session)
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
    Private fsmi_ordre As Integer
    ''' <summary>
    ''' The group and item columns together identify a row, so the same item can appear under
    ''' several groups. Both must be set before saving.
    ''' </summary>
    <Key(), Persistent()>
    Public CompoundKey1 As CompoundKey1Struct
    ''' <summary>
    ''' A plain stored integer; this class does not sort by it.
    ''' </summary>
    Public Property smi_ordre As Integer
        Get
            Return fsmi_ordre
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("smi_ordre", fsmi_ordre, value)
        End Set
    End Property
    Public Structure CompoundKey1Struct
        <Size(10), Persistent("smi_groupe")>
        Public Property smi_groupe As String
        <Size(10), Persistent("smi_item")>
        Public Property smi_item As String
    End Structure
End Class
End Namespace
