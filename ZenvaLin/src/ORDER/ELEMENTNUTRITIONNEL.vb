Imports DevExpress.Xpo
Namespace ORDER
''' <summary>
''' Nutrition element with a label and a unit. It is the parent of its sub-elements and of the links
''' to articles.
''' </summary>
Public Class ELEMENTNUTRITIONNEL
     Inherits DevExpress.Xpo.XPBaseObject

    Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(session)
        ' This constructor is used when an object is loaded from a persistent storage.
        ' Do not place any code here or place it only when the IsLoading property is false,
        ' or as an alternative, move your initialization code into the AfterConstruction method.
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        ' Place here your initialization code.

    End Sub

    Private felem_code As Integer
    ''' <summary>
    ''' Key(True) makes the key generated on insert, so it is not assigned by code.
    ''' </summary>
    <DevExpress.Xpo.Key(True)>
    Public Property elem_code As Integer
        Get
            Return felem_code
        End Get
        Set(ByVal value As Integer)
            ' SetPropertyValue raises a change notification and marks the object modified only
            ' when the value differs.
            SetPropertyValue(Of Integer)("elem_code", felem_code, value)
        End Set
    End Property

    Private felem_libelle As String
    Public Property elem_libelle As String
        Get
            Return felem_libelle
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("elem_libelle", felem_libelle, value)
        End Set
    End Property

    Private felem_unite As String
    Public Property elem_unite As String
        Get
            Return felem_unite
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("elem_unite", felem_unite, value)
        End Set
    End Property

    ''' <summary>
    ''' The string passed to GetCollection must match this property's name for XPO to resolve the
    ''' association.
    ''' </summary>
    <Association("SOUSELEMENTNUTRITIONNELReferencesELEMENTNUTRITIONNEL", GetType(SOUSELEMENTNUTRITIONNEL))>
    Public ReadOnly Property SOUSELEMENTNUTRITIONNELs() As XPCollection(Of SOUSELEMENTNUTRITIONNEL)
        Get
            Return GetCollection(Of SOUSELEMENTNUTRITIONNEL)("SOUSELEMENTNUTRITIONNELs")
        End Get
    End Property

    ''' <summary>
    ''' This is the collection side of the association with ARTICLE_ELEMNUTRITIONNEL. Its name must
    ''' also match the property name.
    ''' </summary>
    <Association("ARTICLE_ELEMNUTRITIONNELReferencesELEMENTNUTRITIONNEL", GetType(ARTICLE_ELEMNUTRITIONNEL))>
    Public ReadOnly Property ARTICLE_ELEMNUTRITIONNELs() As XPCollection(Of ARTICLE_ELEMNUTRITIONNEL)
        Get
            Return GetCollection(Of ARTICLE_ELEMNUTRITIONNEL)("ARTICLE_ELEMNUTRITIONNELs")
        End Get
    End Property

End Class
End Namespace
