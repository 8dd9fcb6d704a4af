' Persists a unit type as a database-generated integer code plus a label, with no behavior beyond
' the XPO base class.
Imports DevExpress.Xpo

Namespace ORDER
Public Class UNITE_TYPE
    Inherits DevExpress.Xpo.XPBaseObject

    Dim funt_code As Integer
    ''' <summary>
    ''' Because of Key(True) the database assigns the code on first save, so a new unit reads zero
    ''' until then.
    ''' </summary>
    <Key(True)>
    Public Property unt_code() As Integer
        Get
            Return funt_code
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("unt_code", funt_code, value)
        End Set
    End Property

    Dim funt_libelle As String
    Public Property unt_libelle() As String
        Get
            Return funt_libelle
        End Get
        Set(ByVal value As String)
            SetPropertyValue("unt_libelle", funt_libelle, value)
        End Set
    End Property

    Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

End Class
End Namespace
