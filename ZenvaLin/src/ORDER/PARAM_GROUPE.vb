' Maps a parameter group keyed by a string code of up to 30 characters, with a designation and a
' domain of up to 150 characters each. It declares no association to PARAM, so any link to
' parameters rests only on equal pag_code text.
Imports DevExpress.Xpo

Namespace ORDER
Partial Public Class PARAM_GROUPE
    Inherits XPBaseObject


    Public Sub New(ByVal session As Session)
        MyBase.New(session)

    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
    Private fpag_code As String
    ''' <summary>
    ''' The key is supplied by the caller, not generated, so each new group needs a unique code
    ''' before commit.
    ''' </summary>
    <KeyAttribute()>
    <SizeAttribute(30)>
    Public Property pag_code() As String
        Get
            Return fpag_code
        End Get
        Set(ByVal value As String)
            SetPropertyValue("pag_code", fpag_code, value)
        End Set
    End Property
    Private fpag_designation As String
    <SizeAttribute(150)>
    Public Property pag_designation() As String
        Get
            Return fpag_designation
        End Get
        Set(ByVal value As String)
            SetPropertyValue("pag_designation", fpag_designation, value)
        End Set
    End Property
    Private fpag_domaine As String
    <SizeAttribute(150)>
    Public Property pag_domaine() As String
        Get
            Return fpag_domaine
        End Get
        Set(ByVal value As String)
            SetPropertyValue("pag_domaine", fpag_domaine, value)
        End Set
    End Property
End Class
End Namespace
