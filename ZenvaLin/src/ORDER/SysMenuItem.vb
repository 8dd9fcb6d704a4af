' A persistent XPO row that names a menu item, keyed by a code the caller assigns.
Imports DevExpress.Xpo
Namespace ORDER
Public Class SysMenuItem
    Inherits XPBaseObject
    Sub New(session As Session)
        MyBase.New(session)
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
    Private fsmi_code As String
    Private fsmi_nom As String
    ''' <summary>
    ''' The key is not generated on save: the code, up to 10 characters, must be set and unique
    ''' before the first commit. The name holds up to 50 characters.
    ''' </summary>
    <Key(), Size(10)>
    Public Property smi_code As String
        Get
            Return fsmi_code
        End Get
        Set(ByVal value As String)
            SetPropertyValue("smi_code", fsmi_code, value)
        End Set
    End Property
    <Size(50)>
    Public Property smi_nom As String
        Get
            Return fsmi_nom
        End Get
        Set(ByVal value As String)
            SetPropertyValue("smi_nom", fsmi_nom, value)
        End Set
    End Property
End Class
End Namespace
