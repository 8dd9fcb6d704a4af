' Persists one dated entry with its year, a label of up to 50 characters and a type of up to 20
' through XPO. Each setter goes through SetPropertyValue, so the session registers the change and
' saves it on the next commit.
Imports DevExpress.Xpo

Namespace ORDER
Public Class DOSSIER_JOURFERIE
    Inherits XPBaseObject

    Private fpjf_code As Integer
    Private fpfj_annee As Integer
    Private fpjf_date As Date
    Private fpjf_libelle As String
    Private fpjf_type As String

    ''' <summary>
    ''' Key(True) makes XPO generate pjf_code when the object is first saved, so a new instance
    ''' holds zero until that commit.
    ''' </summary>
    <Key(True)>
    Public Property pjf_code() As Integer
        Get
            Return fpjf_code
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)("pjf_code", fpjf_code, value)
        End Set
    End Property

    ''' <summary>
    ''' The year is kept in its own column. Nothing in this class derives it from pjf_date or checks
    ''' that the two agree, so whoever fills the record has to set both.
    ''' </summary>
    Public Property pfj_annee() As Integer
        Get
            Return fpfj_annee
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)("pfj_annee", fpfj_annee, value)
        End Set
    End Property

    Public Property pjf_date() As Date
        Get
            Return fpjf_date
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(Of Date)("pjf_date", fpjf_date, value)
        End Set
    End Property

    <Size(50)>
    Public Property pjf_libelle() As String
        Get
            Return fpjf_libelle
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("pjf_libelle", fpjf_libelle, value)
        End Set
    End Property

    <Size(20)>
    Public Property pjf_type() As String
        Get
            Return fpjf_type
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("pjf_type", fpjf_type, value)
        End Set
    End Property

    Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        ' Vous pouvez placer ici le code d'initialisation
    End Sub


End Class
End Namespace
