' Holds one accessory row with an ordering number and the creating user. Key(True) makes the
' database generate ztmp_code, so a new object reads zero until its first save.
Imports DevExpress.Xpo

Namespace ORDER
Public Class ZTMP_ACCESSOIRE
    Inherits DevExpress.Xpo.XPLiteObject

    Dim fztmp_code As Integer
    <Key(True)>
    Public Property ztmp_code() As Integer
        Get
            Return fztmp_code
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("ztmp_code", fztmp_code, value)
        End Set
    End Property

    Dim fztmp_accessoire As String
    Public Property ztmp_accessoire() As String
        Get
            Return fztmp_accessoire
        End Get
        Set(ByVal value As String)
            SetPropertyValue("ztmp_accessoire", fztmp_accessoire, value)
        End Set
    End Property

    Dim fztmp_ordre As Integer
    ''' <summary>
    ''' ztmp_ordre is a plain integer with no uniqueness or range check here; any sorting by it is
    ''' up to the caller.
    ''' </summary>
    Public Property ztmp_ordre() As Integer
        Get
            Return fztmp_ordre
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("ztmp_ordre", fztmp_ordre, value)
        End Set
    End Property

    Dim fuser_creation As String
    ''' <summary>
    ''' user_creation is never filled automatically, since AfterConstruction only calls the base, so
    ''' callers must set it themselves.
    ''' </summary>
    Public Property user_creation() As String
        Get
            Return fuser_creation
        End Get
        Set(ByVal value As String)
            SetPropertyValue("user_creation", fuser_creation, value)
        End Set
    End Property

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()

    End Sub


End Class

End Namespace
