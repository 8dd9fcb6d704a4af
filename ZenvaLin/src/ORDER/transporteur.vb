' Persists a carrier with a label, an integer web identifier and a validity window given by two
' dates, and exposes the articles that point at it. ARTICLEs is the many side of the
' ARTICLE_ReferencesTRANSPORTEUR association; XPO fills it from ARTICLE objects whose reference
' property carries the same association name.
Imports DevExpress.Xpo

Namespace ORDER
Public Class TRANSPORTEUR
    Inherits DevExpress.Xpo.XPBaseObject

    Dim ftra_code As Integer
    <Key(True)>
    Public Property tra_code() As Integer
        Get
            Return ftra_code
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("tra_code", ftra_code, value)
        End Set
    End Property

    Dim ftra_libelle As String
    Public Property tra_libelle() As String
        Get
            Return ftra_libelle
        End Get
        Set(ByVal value As String)
            SetPropertyValue("tra_libelle", ftra_libelle, value)
        End Set
    End Property

    Dim ftra_idWeb As Integer
    Public Property tra_idWeb() As Integer
        Get
            Return ftra_idWeb
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("tra_idWeb", ftra_idWeb, value)
        End Set
    End Property

    Dim ftra_dateDeb As Date
    ''' <summary>
    ''' Date is a value type, so an unset start or end date reads as Date.MinValue rather than
    ''' Nothing; nothing here keeps tra_dateDeb before tra_dateFin.
    ''' </summary>
    Public Property tra_dateDeb() As Date
        Get
            Return ftra_dateDeb
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("tra_dateDeb", ftra_dateDeb, value)
        End Set
    End Property

    Dim ftra_dateFin As Date
    Public Property tra_dateFin() As Date
        Get
            Return ftra_dateFin
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("tra_dateFin", ftra_dateFin, value)
        End Set
    End Property

    <Association("ARTICLE_ReferencesTRANSPORTEUR", GetType(ARTICLE))>
    Public ReadOnly Property ARTICLEs() As XPCollection(Of ARTICLE)
        Get
            ' The string passed to GetCollection must match the property name, or XPO cannot
            ' resolve the association.
            Return GetCollection(Of ARTICLE)("ARTICLEs")
        End Get
    End Property

    Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
End Class
End Namespace
