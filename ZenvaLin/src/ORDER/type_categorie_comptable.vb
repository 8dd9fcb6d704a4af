' Persists an accounting-category type with a label and audit fields, and acts as the one side of
' three associations: accounting categories, their display variant and VAT rates. The TVAs
' collection pairs with TVA.tyc_code through the shared association name, so both ends describe
' the same link. Unlike TVA, nothing here fills tyc_user, tyc_dateCreation or tyc_dateModif, so
' they hold only what callers assign.
Imports DevExpress.Xpo

Namespace ORDER
Public Class TYPE_CATEGORIE_COMPTABLE
    Inherits DevExpress.Xpo.XPBaseObject

    Dim ftyc_code As Integer
    <Key(True)>
    Public Property tyc_code() As Integer
        Get
            Return ftyc_code
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("tyc_code", ftyc_code, value)
        End Set
    End Property

    Dim ftyc_libelle As String
    Public Property tyc_libelle() As String
        Get
            Return ftyc_libelle
        End Get
        Set(ByVal value As String)
            SetPropertyValue("tyc_libelle", ftyc_libelle, value)
        End Set
    End Property

    Dim ftyc_user As String
    Public Property tyc_user() As String
        Get
            Return ftyc_user
        End Get
        Set(ByVal value As String)
            SetPropertyValue("tyc_user", ftyc_user, value)
        End Set
    End Property

    Dim ftyc_dateCreation As Date
    ''' <summary>
    ''' An unassigned date reads as Date.MinValue, since Date is a value type.
    ''' </summary>
    Public Property tyc_dateCreation() As Date
        Get
            Return ftyc_dateCreation
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("tyc_dateCreation", ftyc_dateCreation, value)
        End Set
    End Property

    Dim ftyc_dateModif As Date
    Public Property tyc_dateModif() As Date
        Get
            Return ftyc_dateModif
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("tyc_dateModif", ftyc_dateModif, value)
        End Set
    End Property

    <Association("CATEGORIE_COMPTABLEReferencesTYPE_CATEGORIE_COMPTABLE", GetType(CATEGORIE_COMPTABLE))>
    Public ReadOnly Property CATEGORIE_COMPTABLEs() As XPCollection(Of CATEGORIE_COMPTABLE)
        Get
            Return GetCollection(Of CATEGORIE_COMPTABLE)("CATEGORIE_COMPTABLEs")
        End Get
    End Property

    ''' <summary>
    ''' Entries appear here for each TVA whose tyc_code refers to this object; the association name
    ''' must stay identical on both sides.
    ''' </summary>
    <Association("TVAReferencesTYPE_CATEGORIE_COMPTABLE", GetType(TVA))>
    Public ReadOnly Property TVAs() As XPCollection(Of TVA)
        Get
            Return GetCollection(Of TVA)("TVAs")
        End Get
    End Property

    <Association("CATEGORIE_COMPTABLE_VISUReferencesTYPE_CATEGORIE_COMPTABLE", GetType(CATEGORIE_COMPTABLE_VISU))>
    Public ReadOnly Property CATEGORIE_COMPTABLE_VISUs() As XPCollection(Of CATEGORIE_COMPTABLE_VISU)
        Get
            Return GetCollection(Of CATEGORIE_COMPTABLE_VISU)("CATEGORIE_COMPTABLE_VISUs")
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
