' Persistent XPO lookup entity keyed by a string code that the caller chooses. It is referenced
' from both CLIENT_MODELE_REGLEMENT and CONDITION_MODELE_REGLEMENT and exposes one collection for
' each of them. The user and creation time are set for new instances, and each save refreshes the
' user and modification time.
Imports DevExpress.Xpo

Namespace ORDER
Public Class CONDITION_TYPE
    Inherits XPBaseObject

    Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        ' Vous pouvez entrer ici du code d'initialisation
        ' de vos instances persistantes
        cte_user = System.Environment.UserName
        cte_dateCreation = Now
    End Sub

    Private fcte_code As String
    ''' <summary>
    ''' KeyAttribute(False) means XPO does not generate the key. The string code must be set and
    ''' unique before the first save, and referencing rows store this same string.
    ''' </summary>
    <DevExpress.Xpo.KeyAttribute(False)>
    Public Property cte_code() As String
        Get
            Return fcte_code
        End Get
        Set(ByVal value As String)
            SetPropertyValue("cte_code", fcte_code, value)
        End Set
    End Property
    '/////////////////
    Private fcte_libelle As String
    ''' <summary>
    ''' No SizeAttribute is set, so the label uses XPO's default string column size.
    ''' </summary>
    Public Property cte_libelle() As String
        Get
            Return fcte_libelle
        End Get
        Set(ByVal value As String)
            SetPropertyValue("cte_libelle", fcte_libelle, value)
        End Set
    End Property
    '/////////////////
    Private fcte_user As String
    Public Property cte_user() As String
        Get
            Return fcte_user
        End Get
        Set(ByVal value As String)
            SetPropertyValue("cte_user", fcte_user, value)
        End Set
    End Property
    '/////////////////
    Private fcte_dateCreation As Date
    Public Property cte_dateCreation() As Date
        Get
            Return fcte_dateCreation
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("cte_dateCreation", fcte_dateCreation, value)
        End Set
    End Property
    '/////////////////
    Private fcte_dateModif As Date
    Public Property cte_dateModif() As Date
        Get
            Return fcte_dateModif
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("cte_dateModif", fcte_dateModif, value)
        End Set
    End Property
    '/////////////////
    <DevExpress.Xpo.Association("CLIENT_MODELE_REGLEMENTReferencesCONDITION_TYPE", GetType(CLIENT_MODELE_REGLEMENT))>
    Public ReadOnly Property CLIENT_MODELE_REGLEMENTs() As DevExpress.Xpo.XPCollection(Of CLIENT_MODELE_REGLEMENT)
        Get
            ' This pairs with CLIENT_MODELE_REGLEMENT.cte_code, and the collection loads lazily on
            ' first access.
            Return GetCollection(Of CLIENT_MODELE_REGLEMENT)("CLIENT_MODELE_REGLEMENTs")
        End Get
    End Property
    '/////////////////
    <DevExpress.Xpo.Association("CONDITION_MODELE_REGLEMENTReferencesCONDITION_TYPE", GetType(CONDITION_MODELE_REGLEMENT))>
    Public ReadOnly Property CONDITION_MODELE_REGLEMENTs() As DevExpress.Xpo.XPCollection(Of CONDITION_MODELE_REGLEMENT)
        Get
            ' This pairs with CONDITION_MODELE_REGLEMENT.cte_code. It loads independently of the
            ' other collection, so reading one does not fetch the other.
            Return GetCollection(Of CONDITION_MODELE_REGLEMENT)("CONDITION_MODELE_REGLEMENTs")
        End Get
    End Property
    '/////////////////
    Protected Overrides Sub OnSaving()
        cte_user = System.Environment.UserName
        cte_dateModif = Now
    End Sub
End Class
End Namespace
